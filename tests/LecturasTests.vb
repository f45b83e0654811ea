Imports Xunit

''' <summary>
''' Tests the reading window frmProveedores, opened from menu 0, in its three modes. Alta adds rows
''' to the grid and stores them, Modificación loads a day's rows and writes the changed one, and
''' Eliminar deletes the selected row.
''' </summary>
Public Class LecturasTests
    Private ReadOnly P As New Programa()
    ''' <summary>
    ''' Set by the Abrir step and used by every later step and helper of the same test.
    ''' </summary>
    Private F As frmProveedores
    Private ReadOnly Hoy As Date = Date.Today
    Private ReadOnly Ayer As Date = Date.Today.AddDays(-1)

    ''' <summary>
    ''' Opens the window, chooses the mode by its button name (cmdAlta, cmdModi or cmdEli), and only
    ''' then sets Fecha to today.
    ''' </summary>
    Private Function Abrir(ByVal Modo As String) As Action
        Return Sub()
                   P.Principal.Menu.MenuItems(0).PerformClick()
                   F = Programa.Ventana(Of frmProveedores)()
                   Programa.Pulsar(F, Modo)
                   Programa.Buscar(Of DateTimePicker)(F, "Fecha").Value = Hoy
               End Sub
    End Function

    ''' <summary>
    ''' In Alta mode cmdAnadir adds a grid row; in Modificación and Eliminar mode the tests press it
    ''' to load the rows of the chosen date.
    ''' </summary>
    Private Sub Anadir(ByVal Concepto As String, ByVal Lectura As String, ByVal Dosis As String, ByVal Notas As String)
        Programa.Buscar(Of ComboBox)(F, "comTiempo").Text = Concepto
        Programa.Buscar(Of TextBox)(F, "txtLectura").Text = Lectura
        Programa.Buscar(Of TextBox)(F, "txtDosis").Text = Dosis
        Programa.Buscar(Of TextBox)(F, "txtNotas").Text = Notas
        Programa.Pulsar(F, "cmdAnadir")
    End Sub

    Private ReadOnly Property Rejilla As ListView
        Get
            Return Programa.Buscar(Of ListView)(F, "Regilla")
        End Get
    End Property

    ''' <summary>
    ''' Joins each row's fields with "|" so that whole rows compare as one string.
    ''' </summary>
    Private Shared Function Filas(ByVal Sql As String) As String()
        Return Programa.Consulta(Sql).Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    ''' <summary>Stores one reading per row, as the screens do, through the program's own Datos.</summary>
    Private Shared Function Guardar(ByVal Id As Integer, ByVal Dia As Date, ByVal Concepto As String, ByVal Notas As String) As Action
        ' Every row gets reading 100 and dose 6, and the date goes in as current-culture text, the
        ' same way the window stores it.
        Return Sub() Call New Datos().InsertarDatos("insert into Lectura values (" & Id & ",'" & CStr(Dia) & "','" & Concepto & "',100,'6','" & Notas & "')")
    End Function

    <Fact>
    Public Sub AltaStoresEachGridRowWithFollowingIds()
        P.Ejecutar(Abrir("cmdAlta"),
                   Sub()
                       Anadir("Desayuno", "120", "8", "antes de correr")
                       Anadir("Cena", "95", "4/10", "")
                       Anadir("Extra", "60", "0", "")
                       ' The third row is checked, and cmdModif removes it, leaving two rows.
                       Rejilla.Items(2).Checked = True
                       Programa.Pulsar(F, "cmdModif")
                       Assert.Equal(2, Rejilla.Items.Count)
                       Programa.Pulsar(F, "cmdAceptar")
                   End Sub)
        Assert.Equal({"Conexion con Base de Datos realizada", "Datos almacenados"}, P.Mensajes)
        ' On the empty table the rows get Ids 1 and 2 in grid order, and the dose "4/10" is stored
        ' as typed.
        Assert.Equal({"1|" & CStr(Hoy) & "|Desayuno|120|8|antes de correr", "2|" & CStr(Hoy) & "|Cena|95|4/10|"},
                     Filas("Select * From Lectura Order By Id"))
    End Sub

    <Fact>
    Public Sub AltaRefusesARowWithoutConceptAndAReadingThatIsNotANumber()
        P.Ejecutar(Abrir("cmdAlta"),
                   Sub()
                       Anadir("", "120", "8", "")
                       Assert.Equal(0, Rejilla.Items.Count)
                       Dim Lectura = Programa.Buscar(Of TextBox)(F, "txtLectura")
                       ' Leaving the reading box with a non-numeric text raises the message, so it
                       ' is moving focus to txtDosis that triggers the check.
                       Lectura.Text = "alta"
                       Lectura.Focus()
                       Programa.Buscar(Of TextBox)(F, "txtDosis").Focus()
                   End Sub)
        Assert.Equal({"Conexion con Base de Datos realizada", "Falta seleccionar un Concepto", "El campo Lectura solo admite valores numericos"}, P.Mensajes)
    End Sub

    <Fact>
    Public Sub AltaAfterAnotherModeStillRemovesTheCheckedRow()
        P.Ejecutar(Abrir("cmdEli"),
                   Sub()
                       ' After switching from Eliminar to Alta the grid must still have check
                       ' boxes, so a checked row can still be removed.
                       Programa.Pulsar(F, "cmdAlta")
                       Anadir("Almuerzo", "110", "5", "")
                       Assert.True(Rejilla.CheckBoxes)
                       Rejilla.Items(0).Checked = True
                       Programa.Pulsar(F, "cmdModif")
                       Assert.Equal(0, Rejilla.Items.Count)
                   End Sub)
        ' There is no message besides the connection one, because removing a checked row asks
        ' nothing.
        Assert.Equal({"Conexion con Base de Datos realizada"}, P.Mensajes)
    End Sub

    <Fact>
    Public Sub ModificacionLoadsTheDayAndWritesTheChangedRow()
        ' Two rows are for today and one for yesterday, with Ids 1, 3 and 2.
        P.Ejecutar(Guardar(1, Hoy, "Desayuno", ""), Guardar(2, Ayer, "Cena", ""), Guardar(3, Hoy, "Cena", "hipo"),
                   Abrir("cmdModi"),
                   Sub()
                       Programa.Pulsar(F, "cmdAnadir")
                       ' Only today's rows load, and SubItems(4) holds the Id, so the list is 1
                       ' and 3.
                       Assert.Equal({"1", "3"}, Rejilla.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(4).Text))
                       ' Selecting a row copies its fields into the boxes; row 1 is Id 3, whose
                       ' notes are hipo.
                       Rejilla.Items(1).Selected = True
                       Assert.Equal("hipo", Programa.Buscar(Of TextBox)(F, "txtNotas").Text)
                       Rejilla.Items(0).Selected = True
                       Assert.Equal({"Desayuno", "100", "6", ""}, {"comTiempo", "txtLectura", "txtDosis", "txtNotas"}.Select(Function(n) Programa.Buscar(Of Control)(F, n).Text))
                       Programa.Buscar(Of TextBox)(F, "txtLectura").Text = "130"
                       ' cmdModif updates the grid row from the boxes (the reading is
                       ' SubItems(2)), and cmdAceptar then writes it, while rows 2 and 3 stay as
                       ' they were stored.
                       Programa.Pulsar(F, "cmdModif")
                       Assert.Equal("130", Rejilla.Items(0).SubItems(2).Text)
                       Programa.Pulsar(F, "cmdAceptar")
                   End Sub)
        Assert.Equal({"Conexion con Base de Datos realizada", "Elemento modificado"}, P.Mensajes)
        Assert.Equal({"1|" & CStr(Hoy) & "|Desayuno|130|6|", "2|" & CStr(Ayer) & "|Cena|100|6|", "3|" & CStr(Hoy) & "|Cena|100|6|hipo"},
                     Filas("Select * From Lectura Order By Id"))
    End Sub

    <Fact>
    Public Sub ModificacionWritesNothingWithoutConceptAndReportsAFailedWrite()
        P.Ejecutar(Guardar(1, Hoy, "Desayuno", ""), Abrir("cmdModi"),
                   Sub()
                       Programa.Pulsar(F, "cmdAnadir")
                       Rejilla.Items(0).Selected = True
                       Programa.Buscar(Of ComboBox)(F, "comTiempo").Text = ""
                       Programa.Pulsar(F, "cmdAceptar")
                       Programa.Buscar(Of ComboBox)(F, "comTiempo").Text = "Cena"
                       Programa.Pulsar(F, "cmdAceptar")
                       ' Renaming the table through a separate connection makes the window's next
                       ' write fail, and SQLite's "no such table" text then shows as the fourth
                       ' message.
                       Programa.Consulta("Alter Table Lectura Rename To Vieja")
                       Programa.Buscar(Of ComboBox)(F, "comTiempo").Text = "Extra"
                       Programa.Pulsar(F, "cmdAceptar")
                   End Sub)
        Assert.Equal({"Conexion con Base de Datos realizada", "Debe seleccionar un Concepto", "Elemento modificado"}, P.Mensajes.Take(3))
        Assert.Equal(4, P.Mensajes.Count)
        Assert.Contains("no such table", P.Mensajes(3))
        ' The row still reads Desayuno: the combo was changed to Cena and then Extra, but cmdModif
        ' never copied either value into the grid row that Aceptar writes.
        Assert.Equal({"1|" & CStr(Hoy) & "|Desayuno|100|6|"}, Filas("Select * From Vieja"))
    End Sub

    <Fact>
    Public Sub EliminarRemovesTheSelectedRowOnlyAfterYes()
        ' No answers the first Aceptar, so both rows stay; Yes answers the second, which deletes
        ' the row with Id 2.
        P.Responder(DialogResult.No, DialogResult.Yes)
        P.Ejecutar(Guardar(1, Hoy, "Desayuno", ""), Guardar(2, Hoy, "Cena", ""), Abrir("cmdEli"),
                   Sub()
                       Programa.Pulsar(F, "cmdAnadir")
                       Rejilla.Items(1).Selected = True
                       Programa.Pulsar(F, "cmdAceptar")
                       Assert.Equal(2, Programa.Consulta("Select * From Lectura").Rows.Count)
                       Programa.Pulsar(F, "cmdAceptar")
                       Assert.Equal(1, Rejilla.Items.Count)
                   End Sub)
        ' The connection message, the two questions and the deletion notice make four messages.
        Assert.Equal(4, P.Mensajes.Count)
        Assert.Equal("Elemento eliminado", P.Mensajes(3))
        Assert.Equal({"1"}, Filas("Select Id From Lectura"))
    End Sub
End Class
