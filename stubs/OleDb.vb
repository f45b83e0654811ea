' Small working replacement of the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which can't be
' had here. It hands the work on to SQLite through Mono.Data.Sqlite, with only the members that the
' program calls. The Data Source names the Windows install folder, which maps to the program's own
' folder; the file keeps its name and is created from Diabetes.sql when it is missing. The given
' SQL is taken in the Jet dialect it uses: #m/d/yyyy# date literals and "Delete * From".
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection

        Public Sub Open()
            Dim Carpeta As String = AppDomain.CurrentDomain.BaseDirectory
            Dim Cadena As New DbConnectionStringBuilder()
            Cadena.ConnectionString = ConnectionString
            Dim Fuente As String = Cadena("Data Source")
            Dim Fichero As String = Path.Combine(Carpeta, Fuente.Substring(Fuente.LastIndexOf("\"c) + 1))
            Dim Nuevo As Boolean = Not File.Exists(Fichero)
            If Sqlite Is Nothing Then Sqlite = New SqliteConnection("Data Source=" & Fichero)
            Sqlite.Open()
            If Nuevo Then
                Using Esquema As New SqliteCommand(File.ReadAllText(Path.Combine(Carpeta, "Diabetes.sql")), Sqlite)
                    Esquema.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Sqlite.BeginTransaction())
        End Function

        ''' <summary>
        ''' Jet reads #m/d/yyyy# month first; the screens store dates as text in the current
        ''' culture's short date, so the literal becomes that text.
        ''' </summary>
        Friend Shared Function Jet(ByVal Sql As String) As String
            Sql = Regex.Replace(Sql, "^\s*Delete\s+\*\s+From\b", "Delete From", RegexOptions.IgnoreCase)
            Return Regex.Replace(Sql, "#(\d{1,2})/(\d{1,2})/(\d{4})#",
                Function(m) "'" & CStr(New Date(CInt(m.Groups(3).Value), CInt(m.Groups(1).Value), CInt(m.Groups(2).Value))) & "'")
        End Function
    End Class

    Public Class OleDbTransaction
        Friend ReadOnly Sqlite As SqliteTransaction

        Friend Sub New(ByVal Transaccion As SqliteTransaction)
            Sqlite = Transaccion
        End Sub

        Public Sub Commit()
            Sqlite.Commit()
        End Sub

        Public Sub Rollback()
            Sqlite.Rollback()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public Property CommandText As String

        Public Function ExecuteNonQuery() As Integer
            Using Comando As New SqliteCommand(OleDbConnection.Jet(CommandText), Connection.Sqlite, Transaction?.Sqlite)
                Return Comando.ExecuteNonQuery()
            End Using
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly Consulta As String
        Private ReadOnly Conexion As OleDbConnection

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Consulta = selectCommandText
            Conexion = selectConnection
        End Sub

        ''' <summary>
        ''' As with OLE DB, a closed connection is opened for the fill and closed again after it.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim Cerrada As Boolean = Conexion.Sqlite Is Nothing OrElse Conexion.Sqlite.State = ConnectionState.Closed
            If Cerrada Then Conexion.Open()
            Try
                Using Adaptador As New SqliteDataAdapter(New SqliteCommand(OleDbConnection.Jet(Consulta), Conexion.Sqlite))
                    Return Adaptador.Fill(dataSet, srcTable)
                End Using
            Finally
                If Cerrada Then Conexion.Close()
            End Try
        End Function
    End Class

End Namespace
