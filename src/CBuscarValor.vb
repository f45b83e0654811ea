' Runs a query through an OleDb data adapter on Conexion and writes one value of the result into a
' TextBox; errors appear in a message box.
Imports System.Data.OleDb
Imports System.Data

Public Class CBuscarValor

    Public Shared Sub BuscarValor(ByVal Sql As String, ByVal Tabla As String, ByVal Variable As System.Windows.Forms.TextBox)

        ' Cleared first, so a query with no rows leaves the box empty.
        Variable.Text = ""
        Try
            Dim Adaptador As System.Data.OleDb.OleDbDataAdapter = New Data.OleDb.OleDbDataAdapter(Sql, Conexion)
            Dim Conjunto As System.Data.DataSet = New System.Data.DataSet()
            Adaptador.Fill(Conjunto, Tabla)
            Dim TablaDatos As System.Data.DataTable = Conjunto.Tables(Tabla)
            ' Each cell overwrites the text, so the last column of the last row wins; a null cell
            ' shows "No Consta".
            For Each Fila As System.Data.DataRow In TablaDatos.Rows
                Dim Valor As Integer
                For Valor = 0 To TablaDatos.Columns.Count - 1
                    If IsDBNull(Fila(Valor)) = True Then
                        Variable.Text = "No Consta"
                    Else
                        Variable.Text = Fila(Valor)
                    End If
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Informacion del Sistema")
        Finally

        End Try

    End Sub

End Class
