' Binds a DataGrid to a DataView over the result of a query run on Conexion. Any error is shown in
' a message box.
Imports System.Data.OleDb
Public Class CLlenarDataGrid


    Public Shared Sub LlenaDataGrid(ByVal Sql As String, ByVal Tabla As String, ByVal DataGrid As System.Windows.Forms.DataGrid)
        Try
            Dim Adaptador As New OleDb.OleDbDataAdapter(Sql, Conexion)

            Dim Dataset As New DataSet
            ' If Fill throws, the grid keeps its previous DataSource.
            Adaptador.Fill(Dataset, Tabla)
            Dim dt As DataTable
            dt = Dataset.Tables(Tabla)

            Dim dv As DataView
            dv = New DataView(dt)

            DataGrid.DataSource = dv

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Informacion del Sistema")
        Finally

        End Try
    End Sub
End Class
