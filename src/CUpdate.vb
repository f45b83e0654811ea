Public Class CUpdate

    ''' <summary>
    ''' This flag is shared across the program. It is set True on success and False on failure.
    ''' </summary>
    Public Shared Correcto As Boolean
    Public Shared Sub Update(ByVal Sql As String)
        ' Open is outside the Try, so the connection must be closed on entry.
        Conexion.Open()
        Dim SqlComandoInstruccion As New OleDb.OleDbCommand()
        SqlComandoInstruccion.Connection = Conexion
        SqlComandoInstruccion.Transaction = Conexion.BeginTransaction()
        Try
            SqlComandoInstruccion.CommandText = Sql
            SqlComandoInstruccion.ExecuteNonQuery()
            SqlComandoInstruccion.Transaction.Commit()
            Correcto = True
            Return
        Catch ex As Exception
            SqlComandoInstruccion.Transaction.Rollback()
            Correcto = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Informacion del Sistema")
        Finally
            Conexion.Close()
        End Try
    End Sub

End Class
