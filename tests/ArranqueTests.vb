Imports System.IO
Imports Xunit

Public Class ArranqueTests
    <Fact>
    Public Sub MainOpensTheMainWindowAndTheFirstQueryCreatesTheDatabase()
        ' A new Programa deletes Diabetes.mdb first, so the query run by Agenda's first entry is
        ' what makes the file.
        Dim P As New Programa()
        Dim Menus As String() = Nothing
        P.Ejecutar(Sub()
                       ' Captions are trimmed before they are compared.
                       Menus = P.Principal.Menu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text.Trim()).ToArray()
                       P.Principal.Menu.MenuItems(1).MenuItems(0).PerformClick()
                   End Sub)
        Assert.Equal({"Conexion con Base de Datos realizada"}, P.Mensajes)
        Assert.Equal({"Lecturas", "Agenda", "Imprimir", "Paginas Web de interes", "Acerca de..."}, Menus)
        Assert.True(File.Exists(Path.Combine(Programa.Carpeta, "Diabetes.mdb")))
        ' The file is an SQLite database that holds exactly the Agenda and Lectura tables.
        Assert.Equal({"Agenda", "Lectura"}, Programa.Consulta("Select name From sqlite_master Where type='table' Order By name").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub
End Class
