Imports Xunit

''' <summary>
''' Each test drives the Agenda windows through a Programa, which starts the program on a newly
''' deleted Diabetes.mdb, so the only rows are the ones the test's own Guardar steps store.
''' </summary>
Public Class AgendaTests
    Private ReadOnly P As New Programa()
    ''' <summary>
    ''' Three days after today, so visits made through the window fall on a different date from the
    ''' rows Guardar stores for today.
    ''' </summary>
    Private ReadOnly Dia As Date = Date.Today.AddDays(3)

    ''' <summary>
    ''' Returns a step rather than inserting at once, because the insert must run inside Ejecutar,
    ''' after the database file has been recreated. The values go in column order: IdVisita, type,
    ''' Concepto, date as current-culture text, time.
    ''' </summary>
    Private Shared Function Guardar(ByVal Id As Integer, ByVal Concepto As String) As Action
        Return Sub() Call New Datos().InsertarDatos("insert into Agenda values (" & Id & ",'Visita medica','" & Concepto & "','" & CStr(Date.Today) & "','09:00:00')")
    End Function

    Private Shared Function Rejilla(ByVal Formulario As Form) As DataView
        Return CType(Programa.Buscar(Of DataGrid)(Formulario, "LisCita").DataSource, DataView)
    End Function

    ''' <summary>
    ''' Fills the single open frmAltaAgenda as a medical visit on Dia, at Dia plus 10.5 hours, that
    ''' is 10:30, and then presses Aceptar.
    ''' </summary>
    Private Function Alta(ByVal Concepto As String) As Action
        Return Sub()
                   Dim F = Programa.Ventana(Of frmAltaAgenda)()
                   Programa.Buscar(Of RadioButton)(F, "VMedica").Checked = True
                   Programa.Buscar(Of TextBox)(F, "txtConcepto").Text = Concepto
                   Programa.Buscar(Of MonthCalendar)(F, "Calendario").SetDate(Dia)
                   Programa.Buscar(Of DateTimePicker)(F, "Reloj").Value = Dia.AddHours(10.5)
                   Programa.Pulsar(F, "cmdAceptar")
               End Sub
    End Function

    <Fact>
    Public Sub AltaVisitaStoresTheVisitAndListsIt()
        Dim Antes As String() = Nothing
        P.Ejecutar(Guardar(4, "Analitica"),
                   Sub()
                       ' Menu 1 is Agenda, and its entry 0 opens frmAltaAgenda.
                       P.Principal.Menu.MenuItems(1).MenuItems(0).PerformClick()
                       Dim F = Programa.Ventana(Of frmAltaAgenda)()
                       Antes = Rejilla(F).Table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray()
                       Assert.Equal(1, Rejilla(F).Count)
                       Programa.Buscar(Of RadioButton)(F, "VEnfermera").Checked = True
                       Assert.True(Programa.Buscar(Of TextBox)(F, "txtConcepto").Visible)
                       Assert.Equal(675, F.Width)
                   End Sub,
                   Alta("Revision"),
                   Sub() Assert.Equal(2, Rejilla(Programa.Ventana(Of frmAltaAgenda)()).Count))
        Assert.Equal({"Concepto", "Fecha", "Hora"}, Antes)
        Assert.Equal({"Conexion con Base de Datos realizada", "Datos almacenados"}, P.Mensajes)
        ' The new visit gets IdVisita 5, one past the 4 that Guardar stored, and its time comes
        ' back as 10:30:00.
        Assert.Equal("5|Visita medica|Revision|" & CStr(Dia) & "|10:30:00", String.Join("|", Programa.Consulta("Select * From Agenda Where IdVisita=5").Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub AltaVisitaAsksBeforeASecondVisitOfTheSameTypeOnTheSameDate()
        ' Answers the two Yes/No questions in order: No for the "No" visit, Yes for the "Si"
        ' visit.
        P.Responder(DialogResult.No, DialogResult.Yes)
        P.Ejecutar(Sub() P.Principal.Menu.MenuItems(1).MenuItems(0).PerformClick(), Alta("Primera"), Alta("No"), Alta("Si"))
        ' Index 2, because the connection message and the Datos almacenados of the first visit
        ' come first.
        Assert.Equal("Ya tiene una visita del mismo tipo y en la misma fecha introducida" & vbCrLf & "¿Desea continuar?", P.Mensajes(2))
        Assert.Equal({"Primera", "Si"}, Programa.Consulta("Select Concepto From Agenda Order By IdVisita").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    <Fact>
    Public Sub EliminarVisitaDeletesTheClickedRow()
        P.Responder(DialogResult.Yes)
        Dim Registros As String() = Nothing
        P.Ejecutar(Guardar(1, "Uno"), Guardar(2, "Dos"),
                   Sub()
                       ' Entry 1 of the Agenda menu opens frmBajaAgenda.
                       P.Principal.Menu.MenuItems(1).MenuItems(1).PerformClick()
                       Dim F = Programa.Ventana(Of frmBajaAgenda)()
                       Dim Lista = Programa.Buscar(Of DataGrid)(F, "LisCita")
                       ' Row 1, column 0 is the second row, which holds visit 2; Clic then raises
                       ' Click as a mouse would, before Eliminar is pressed.
                       Lista.CurrentCell = New DataGridCell(1, 0)
                       Programa.Clic(Lista)
                       Programa.Pulsar(F, "cmdEliminar")
                       Registros = Rejilla(F).Cast(Of DataRowView)().Select(Function(r) CStr(r("Registro"))).ToArray()
                   End Sub)
        Assert.Equal({"Conexion con Base de Datos realizada", "Se dispone a eliminar registros. ¿Desea continuar?", "Elementos eliminados"}, P.Mensajes)
        ' After the single queued Yes, only visit 1 is left, both in the grid and in the table.
        Assert.Equal({"1"}, Registros)
        Assert.Equal({"Uno"}, Programa.Consulta("Select Concepto From Agenda").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub
End Class
