' Writes into a TextBox one more than the value a query returns, or 1 when that value is null.
Imports System.Data.OleDb
Public Class CNuevaLinea

    Public Shared Sub Linea(ByVal Sql As String, ByVal Tabla As String, ByVal Text As Windows.Forms.TextBox)
        Dim numero As Integer
        Try
            Dim Adaptador As New OleDb.OleDbDataAdapter(Sql, Conexion)
            Dim Dataset As New DataSet
            Adaptador.Fill(Dataset, Tabla)
            Dim dt As DataTable
            dt = Dataset.Tables(Tabla)
            Dim i As Integer

            ' Every cell overwrites numero, so the last cell of the last row decides: a result of
            ' 7 gives "8".
            For Each daRow As DataRow In dt.Rows
                For i = 0 To dt.Columns.Count - 1

                    If IsDBNull(daRow(i)) = True Then
                        numero = 1
                    Else
                        numero = daRow(i)
                        numero = numero + 1
                    End If
                Next
            Next
            ' With no rows, numero keeps its default 0 and the box shows "0".
            Text.Text = numero
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Informacion del Sistema")
        Finally
        End Try
    End Sub
End Class
