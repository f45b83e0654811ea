''' <summary>
''' Prints or exports the "Lectura" report for the date range picked in FechaUno and FechaDos, by
''' driving Access through automation on the database path held in the global db. Loading the form
''' sets the global Listado flag to 1, and closing it sets the flag back to 0. Accepting starts a
''' new Access instance, opens the report filtered on Fecha, then quits Access and closes the form.
''' </summary>
Public Class frmSelecImMoviProd
    Private oAccess As Access.Application
    Private IdRe, IdProv As New TextBox

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub frmSelecImMoviProd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0
        ' Listado stays 1 while this window is open.
        Listado = 1
    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        Me.Close()
    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        Try
            If Exportar.Checked = True Then
                oAccess = New Access.ApplicationClass
                oAccess.OpenCurrentDatabase(db)
                ' The filter is built from Access date literals in month/day/year order, so month
                ' 3, day 5, year Y becomes #3/5/Y#.
                oAccess.DoCmd.OpenReport("Lectura", Access.AcView.acViewPreview,,
                "Fecha>=#" & FechaUno.Value.Month & "/" & FechaUno.Value.Day & "/" & FechaUno.Value.Year & "# and Fecha<=#" & FechaDos.Value.Month & "/" & FechaDos.Value.Day & "/" & FechaDos.Value.Year & "#")
                ' With no object name given, the output applies to the report just opened in
                ' preview.
                oAccess.DoCmd.OutputTo(Access.AcOutputObjectType.acOutputReport,,,, 1)
                oAccess.Application.Quit(Access.AcQuitOption.acQuitSaveAll)
                Me.Close()
            ElseIf Imprimir.Checked = True Then
                oAccess = New Access.ApplicationClass
                oAccess.OpenCurrentDatabase(db)
                oAccess.DoCmd.OpenReport("Lectura", Access.AcView.acViewNormal,,
                "Fecha>=#" & FechaUno.Value.Month & "/" & FechaUno.Value.Day & "/" & FechaUno.Value.Year & "# and Fecha<=#" & FechaDos.Value.Month & "/" & FechaDos.Value.Day & "/" & FechaDos.Value.Year & "#")
                oAccess.Application.Quit(Access.AcQuitOption.acQuitSaveAll)
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Informacion del Sistema")
            ' On failure, any Access instance already started is asked to quit rather than left
            ' running.
            If Not oAccess Is Nothing Then oAccess.Quit(Access.AcQuitOption.acQuitPrompt)
        End Try
    End Sub
    Private Sub frmSelecImMoviProd_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Listado = 0
    End Sub
End Class
