Imports Xunit

Public Class AyudantesTests
    ''' <summary>
    ''' Runs a TextBox handler on a new box holding Texto and returns what the box holds afterwards.
    ''' </summary>
    Private Shared Function Formato(ByVal Cambio As Action(Of TextBox), ByVal Texto As String) As String
        Dim Caja As New TextBox With {.Text = Texto}
        Cambio(Caja)
        Return Caja.Text
    End Function

    <Fact>
    Public Sub HelperCallsFollowTheirComments()
        ' Points become commas and date separators are dropped, yet a text that starts with "/" is
        ' expected back unchanged.
        Assert.Equal({"3,5", "12052014", "12052014", "/5"}, {"3.5", "12/05/2014", "12-05-2014", "/5"}.Select(Function(t) Formato(AddressOf CFormato.CambioFormato, t)))
        Assert.Equal("abcdg", Formato(AddressOf CFormato.EliminarCaracter, "abcdefg"))
        ' Comas pads to two decimals after the comma: "7" becomes "7,00" and "7,5" becomes "7,50".
        Assert.Equal({"7,00", "7,50", "7,25"}, {"7", "7,5", "7,25"}.Select(Function(t) CFormato.Comas(t)))
        Assert.Equal("it''s", CFormato.Apostros("it's"))
        ' Commas are dropped, except a leading one as in ",5".
        Assert.Equal({"123", ",5"}, {"1,2,3", ",5"}.Select(Function(t) Formato(AddressOf CComa.CambioFormato, t)))
        Dim A As New ListViewItem({"2", "b"}), B As New ListViewItem({"1", "A"})
        ' COrdenarProveedor is expected to treat "a" and "A" as equal.
        Assert.Equal({1, -1, 0}, {New COrdenarArticulo().Compare(A, B), New COrdenarProveedor().Compare(B, A), New COrdenarProveedor().Compare(New ListViewItem("a"), New ListViewItem("A"))})
        Dim Formulario As New Form(), Panel As New Panel(), Suelta As New TextBox With {.Text = "x"}, Dentro As New TextBox With {.Text = "y"}
        Panel.Controls.Add(Dentro)
        Formulario.Controls.AddRange({Suelta, Panel})
        ' Only the text box placed directly on the form is cleared; the one inside the Panel keeps
        ' its text.
        CLimpiar.Formulario(Formulario)
        Assert.Equal({"", "y"}, {Suelta.Text, Dentro.Text})
        Dim P As New Programa()
        Dim Valor As New TextBox(), Nulo As New TextBox(), Combo As New ComboBox(), Lista As New ListBox()
        ' These helpers query the database, so they run as a step inside the program.
        P.Ejecutar(Sub()
                       Call New Datos().InsertarDatos("insert into Lectura values (1,'x','Cena',90,'4',NULL)")
                       CBuscarValor.BuscarValor("Select Concepto From Lectura", "Lectura", Valor)
                       CBuscarValor.BuscarValor("Select Notas From Lectura", "Lectura", Nulo)
                       CCargaCombos.Cargar("Select Id, Concepto From Lectura", "Lectura", Combo)
                       CCargaCombos.Cargar("Select Id, Concepto From Lectura", "Lectura", Lista)
                   End Sub)
        ' A NULL Notas field fills the box with "No Consta".
        Assert.Equal({"Cena", "No Consta"}, {Valor.Text, Nulo.Text})
        ' Both fields of the one row, Id and Concepto, become items, in the combo and in the list
        ' alike.
        Assert.Equal({"1", "Cena"}, Combo.Items.Cast(Of Object)().Select(Function(o) CStr(o)))
        Assert.Equal({"1", "Cena"}, Lista.Items.Cast(Of Object)().Select(Function(o) CStr(o)))
    End Sub
End Class
