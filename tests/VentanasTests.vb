Imports System.Reflection
Imports Xunit

''' <summary>
''' Tests the print windows, the web page links, the help window, the about window, and the rule of
''' one window per menu option.
''' </summary>
Public Class VentanasTests
    Private ReadOnly P As New Programa()

    ''' <summary>
    ''' Exports, then prints, the report of the Imprimir entry given, each time from a new window;
    ''' the third window, with neither box ticked, stays open.
    ''' </summary>
    Private Sub Informe(Of T As Form)(ByVal Entrada As Integer, ByVal Nombre As String)
        ' Set by each print step and checked by the next one: whether the window was still open
        ' after Aceptar.
        Dim Abierta As Boolean
        ' Builds a step that opens the given Imprimir entry, sets the two date bounds, ticks the
        ' named box unless the name is empty, and presses Aceptar.
        Dim Pedir = Function(Casilla As String) As Action
                        Return Sub()
                                   P.Principal.Menu.MenuItems(2).MenuItems(Entrada).PerformClick()
                                   Dim F = Programa.Ventana(Of T)()
                                   Programa.Buscar(Of DateTimePicker)(F, "FechaUno").Value = #3/5/2026#
                                   Programa.Buscar(Of DateTimePicker)(F, "FechaDos").Value = #4/17/2026#
                                   If Casilla <> "" Then Programa.Buscar(Of CheckBox)(F, Casilla).Checked = True
                                   Programa.Pulsar(F, "cmdAceptar")
                                   Abierta = Programa.Abiertos().Contains(F)
                               End Sub
                    End Function
        ' The print steps alternate with checks, because Abierta is only read after the step that
        ' set it.
        P.Ejecutar(Pedir("Exportar"), Sub() Assert.False(Abierta), Pedir("Imprimir"), Sub() Assert.False(Abierta), Pedir(""))
        Assert.True(Abierta)
        ' Both runs open the same fixed database path, whatever the program's own folder is.
        Dim Base = "Access: OpenCurrentDatabase C:\Archivos de programa\Servicios Informaticos Ralnotec\Gestion Diabetes\Diabetes.mdb"
        ' The two pickers' bounds come back as Jet #month/day/year# literals in the report filter.
        Dim Donde = " where Fecha>=#3/5/2026# and Fecha<=#4/17/2026#"
        ' Exporting opens a preview, outputs it with autostart 1 and quits saving; printing opens
        ' the normal view and quits; the third window writes nothing.
        Assert.Equal({Base, "Access: OpenReport " & Nombre & " acViewPreview" & Donde, "Access: OutputTo acOutputReport autostart 1", "Access: Quit acQuitSaveAll",
                      Base, "Access: OpenReport " & Nombre & " acViewNormal" & Donde, "Access: Quit acQuitSaveAll"},
                     P.Salida.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
    End Sub

    <Fact>
    Public Sub ImprimirLecturasAsksAccessForTheLecturaReport()
        ' Imprimir entry 0 belongs to frmSelecImMoviProd and the Lectura report.
        Informe(Of frmSelecImMoviProd)(0, "Lectura")
    End Sub

    <Fact>
    Public Sub ImprimirAgendaAsksAccessForTheAgendaReport()
        ' Imprimir entry 1 belongs to frmSelecImMoviAgenda and the Agenda report.
        Informe(Of frmSelecImMoviAgenda)(1, "Agenda")
    End Sub

    <Fact>
    Public Sub PaginasHandsEachAddressToTheShell()
        P.Ejecutar(Sub()
                       ' Menu 3 has no entries of its own; clicking it opens frmPaginas.
                       P.Principal.Menu.MenuItems(3).PerformClick()
                       Dim F = Programa.Ventana(Of frmPaginas)()
                       For Each Nombre In {"Programas", "Creamos", "ss", "Portal"}
                           Dim Enlace = Programa.Buscar(Of LinkLabel)(F, Nombre)
                           ' OnLinkClicked is protected, so it is invoked directly with each
                           ' label's first link, as a click on the link would do.
                           GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Enlace, {New LinkLabelLinkClickedEventArgs(Enlace.Links(0))})
                       Next
                   End Sub)
        ' There is one shell line per label, in the order the labels were clicked, and nothing
        ' else is written.
        Assert.Equal({"Shell: open www.desarrollosoftware.example", "Shell: open www.estudiodiseno.example", "Shell: open www.seg-social.es", "Shell: open www.portalprogramas.com"},
                     P.Salida.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
    End Sub

    <Fact>
    Public Sub AyudaShowsTheStepsOfTheLecturasWindow()
        Dim Texto As String = Nothing
        P.Ejecutar(Sub()
                       P.Principal.Menu.MenuItems(0).PerformClick()
                       Dim F = Programa.Ventana(Of frmProveedores)()
                       ' Posted with BeginInvoke so the click runs after this step returns, and
                       ' the next step finds the help window already open.
                       P.Principal.BeginInvoke(Sub() Programa.Pulsar(F, "cmdAyuda"))
                   End Sub,
                   Sub()
                       Dim Ayuda = Programa.Ventana(Of frmAyudaLectura)()
                       Texto = Programa.Buscar(Of TextBox)(Ayuda, "txtAyuda").Text
                       Ayuda.Close()
                   End Sub)
        ' Each of the three sections, Alta, Modificación and Eliminar, must appear together with
        ' one of its steps.
        For Each Paso In {"Alta Lectura :", "Pulse sobre Añadir a la rejilla", "Modificación Lectura :", "Pulse sobre el botón Aceptar nuevos valores", "Eliminar Lectura :", "El registro se borrara de la base de datos"}
            Assert.Contains(Paso, Texto)
        Next
    End Sub

    <Fact>
    Public Sub AcercaDeOpensOneMoreWindowAtTheTopLeftEachClick()
        P.Ejecutar(Sub()
                       ' Two clicks open two windows, both at 0,0 and both showing the title label
                       ' and the picture, since this option has no one-window rule.
                       P.Principal.Menu.MenuItems(4).PerformClick()
                       P.Principal.Menu.MenuItems(4).PerformClick()
                       Dim Ventanas = Programa.Abiertos().OfType(Of frmAcerde)().ToList()
                       Assert.Equal(2, Ventanas.Count)
                       For Each F In Ventanas
                           Assert.Equal({0, 0}, {F.Top, F.Left})
                           Assert.Equal("Gestion Diabetes", Programa.Buscar(Of Label)(F, "Label1").Text)
                           Assert.NotNull(Programa.Buscar(Of PictureBox)(F, "PictureBox1").Image)
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub EachOptionOpensOneWindowUntilItCloses()
        P.Ejecutar(Sub()
                       Dim Menus = P.Principal.Menu.MenuItems
                       ' The six options that keep to one window at a time; Acerca de is left out.
                       Dim Opciones = {Menus(0), Menus(1).MenuItems(0), Menus(1).MenuItems(1), Menus(2).MenuItems(0), Menus(2).MenuItems(1), Menus(3)}
                       For Each Opcion In Opciones
                           Opcion.PerformClick()
                           Dim Primera = P.Principal.MdiChildren.Last()
                           Opcion.PerformClick()
                           ' A second click while the first window is open adds no window and
                           ' shows a message instead.
                           Assert.Equal(1, P.Principal.MdiChildren.Count(Function(f) f.GetType() Is Primera.GetType()))
                           Primera.Close()
                           Opcion.PerformClick()
                           ' Once the first window is closed, a click opens a new window of the
                           ' same type.
                           Assert.Equal(1, P.Principal.MdiChildren.Count(Function(f) f.GetType() Is Primera.GetType() And f IsNot Primera))
                       Next
                   End Sub)
        ' Six refusals, one per option, follow the connection message.
        Assert.Equal(Enumerable.Repeat("Ya tiene abierta una ventana con esta opcion", 6), P.Mensajes.Skip(1))
    End Sub
End Class
