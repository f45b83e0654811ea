' Runs one SQL statement on Conexion inside a transaction. It commits on success, rolls back on
' failure, and reports the outcome in the instance field Correcto.
Imports System.data.oledb
Public Class CDelete

    Public Correcto As Boolean
    Public Sub Borrar(ByVal Sql As String)

        ' Open and BeginTransaction sit outside the Try, so a failure here propagates to the
        ' caller and Correcto keeps its previous value.
        Conexion.Open()
        Dim Transaccion As System.Data.OleDb.OleDbTransaction = Conexion.BeginTransaction()
        Dim SqlComandoInstruccion As New OleDb.OleDbCommand()
        SqlComandoInstruccion.Connection = Conexion
        SqlComandoInstruccion.Transaction = Transaccion
        Try
            SqlComandoInstruccion.CommandText = Sql
            SqlComandoInstruccion.ExecuteNonQuery()
            SqlComandoInstruccion.Transaction.Commit()
            Correcto = True
            Return
        Catch ex As Exception
            SqlComandoInstruccion.Transaction.Rollback()
            Conexion.Close()
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Informacion del Sistema")
            Correcto = False
        Finally
            Conexion.Close()
        End Try

    End Sub
End Class
