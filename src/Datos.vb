' Executes one SQL statement on Conexion inside a transaction, committing or rolling back, and
' records the result in Correcto.
Imports System.Data.OleDb
Public Class Datos
    Public Correcto As Boolean
    Public Sub InsertarDatos(ByVal Sql As String)

        Conexion.Open()

        Dim SqlComandoInstruccion As New OleDb.OleDbCommand()
        SqlComandoInstruccion.Connection = Conexion
        SqlComandoInstruccion.Transaction = Conexion.BeginTransaction()
        Try
            SqlComandoInstruccion.CommandText = Sql
            SqlComandoInstruccion.ExecuteNonQuery()

            SqlComandoInstruccion.Transaction.Commit()
            Correcto = True
            ' Return still passes through Finally, so the connection is closed after a commit as
            ' well.
            Return
        Catch ex As Exception
            SqlComandoInstruccion.Transaction.Rollback()
            Conexion.Close()
            Correcto = False
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Informacion del Sistema")
        Finally
            Conexion.Close()
        End Try

    End Sub

End Class
