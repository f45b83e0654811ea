' Lets the user pick a date range and then either export or print the Agenda report of an Access
' database through Access automation. cmdAceptar_Click starts a new Access instance and opens the
' database whose path is in db. It runs the report filtered to Fecha between the two pickers,
' quits Access and closes the form. Exportar is tested before Imprimir, so if both are checked
' only the export runs, and if neither is checked nothing happens. ListadoAgenda is 1 from load
' until closing.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Partial Public Class frmSelecImMoviAgenda
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the Access instance created on each click, so the Catch block can quit it if a later
    ''' step fails.
    ''' </summary>
    Dim oAccess As Access.Application
    'Coneccion con la base de datos
    Dim IdRe As New System.Windows.Forms.TextBox
    Dim IdProv As New System.Windows.Forms.TextBox

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    Private Sub frmSelecImMoviAgenda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0
        ListadoAgenda = 1

    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        Me.Close()
    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click

        Try

            If Exportar.Checked Then
                oAccess = New Access.Application
                oAccess.OpenCurrentDatabase(db, False)
                ' The filter builds Access date literals in month/day/year order between # signs,
                ' so day 3 of month 2 becomes 2/3/ followed by the year. Both ends of the range
                ' are inclusive. Preview mode leaves the report open as the active object for
                ' OutputTo.
                oAccess.DoCmd.OpenReport("Agenda", Access.AcView.acViewPreview, , "Fecha>=#" & FechaUno.Value.Month & "/" & FechaUno.Value.Day & "/" & FechaUno.Value.Year & "# and Fecha<=#" & FechaDos.Value.Month & "/" & FechaDos.Value.Day & "/" & FechaDos.Value.Year & "#")
                ' With the object name, format and file omitted, Access exports the active object,
                ' the previewed report, and asks for the missing details.
                oAccess.DoCmd.OutputTo(Access.AcOutputObjectType.acOutputReport, , , , 1)
                ' Quits Access and saves all objects; Exit Sub then stops the print branch from
                ' also running.
                oAccess.Application.Quit(Access.AcQuitOption.acQuitSaveAll)
                Me.Close()
                Exit Sub
            End If
            If Imprimir.Checked Then
                oAccess = New Access.Application
                oAccess.OpenCurrentDatabase(db, False)
                ' Normal view sends the report straight to the printer, using the same date filter
                ' as the export.
                oAccess.DoCmd.OpenReport("Agenda", Access.AcView.acViewNormal, , "Fecha>=#" & FechaUno.Value.Month & "/" & FechaUno.Value.Day & "/" & FechaUno.Value.Year & "# and Fecha<=#" & FechaDos.Value.Month & "/" & FechaDos.Value.Day & "/" & FechaDos.Value.Year & "#")
                oAccess.Application.Quit(Access.AcQuitOption.acQuitSaveAll)
                Me.Close()
                Exit Sub
            End If

        Catch exc As Exception
            MsgBox(exc.ToString, MsgBoxStyle.Critical, "Informacion del Sistema")
            ' Quits only if an instance was created; acQuitPrompt lets Access ask about unsaved
            ' changes.
            If Not oAccess Is Nothing Then oAccess.Quit(Access.AcQuitOption.acQuitPrompt)
            Exit Sub
        End Try

    End Sub
    Private Sub frmSelecImMoviAgenda_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Resets ListadoAgenda to 0, undoing the 1 set at load.
        ListadoAgenda = 0
    End Sub
End Class
