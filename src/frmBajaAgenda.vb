''' <summary>
''' Lists agenda visits in the LisCita grid and deletes the visit the user picks. Clicking a row
''' stores that row's IdVisita in id. The delete button asks for confirmation, removes that record,
''' and reloads the grid. EliAg is set to 1 while the form is open and back to 0 when it closes.
''' </summary>
Public Class frmBajaAgenda
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

#End Region
    ''' <summary>
    ''' IdVisita of the last clicked row. It stays 0 until a row is clicked, so deleting before
    ''' selecting runs the query with IdVisita=0.
    ''' </summary>
    Private id As Integer


    Private Sub cmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminar.Click
        Dim CDel As New CDelete()
        Dim Sql As String

        Dim Resp As Integer
        Resp = MsgBox("Se dispone a eliminar registros. " & "¿Desea continuar?", vbYesNo, "Informacion del Sistema")
        If Resp = vbYes Then
            Sql = "Delete * From Agenda Where IdVisita=" & id
            CDel.Borrar(Sql)

            ' The grid is reloaded only when the delete succeeded, so the user sees the list
            ' without the removed visit.
            If CDel.Correcto = True Then
                MsgBox("Elementos eliminados", MsgBoxStyle.Information, "Informacion del Sistema")
                Call Cita()
            End If
        End If
    End Sub

    Private Sub frmBajaAgenda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0
        EliAg = 1

        Call Cita()
    End Sub

    Private Sub frmBajaAgenda_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        EliAg = 0
    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        Close()
    End Sub

    Private Sub Cita()
        Dim sSql As String

        ' IdVisita is the fourth column, index 3, which the row click reads back under the alias
        ' Registro.
        sSql = "Select Concepto, Fecha, Hora, IdVisita as Registro From Agenda"
        CLlenarDataGrid.LlenaDataGrid(sSql, "Agenda", LisCita)
    End Sub

    Private Sub LisCita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisCita.Click
        Dim fila As Integer
        Try
            fila = LisCita.CurrentCell.RowNumber
            ' A failed read, for example with no current cell, is caught and reported, and id
            ' keeps its previous value.
            id = CInt(LisCita.Item(fila, 3))
        Catch
            MsgBox("No hay elementos seleccionados", MsgBoxStyle.Information, "Informacion del Sistema")
        End Try
    End Sub
End Class
