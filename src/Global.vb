Module [Global]
    Public Conexion As OleDb.OleDbConnection
    Public Const strProv As String = "Provider=Microsoft.Jet.OLEDB.4.0"
    Public db As String

    'Variables de seguridad. Solo se pueden abrir 1 de cada
    'Globar variables para saber si la ventana esta abierta
    Public Lectura, Listado, AltaAg, EliAg, ListadoAgenda, Pagina As Integer

    Public Sub main()
        Dim Respuesta As Integer
        Try
            Conexion = New OleDb.OleDbConnection
            Conexion.ConnectionString = strProv & ";" & _
            "Data Source=C:\Archivos de programa\Servicios Informaticos Ralnotec\Gestion Diabetes\Diabetes.mdb;Persist Security Info=False"
            Respuesta = MsgBox("Conexion con Base de Datos realizada", MsgBoxStyle.Information, "Informacion del Sistema")
            ' This must name the same file as the Data Source above, because the report dialog
            ' opens it in Access by this path.
            db = "C:\Archivos de programa\Servicios Informaticos Ralnotec\Gestion Diabetes\Diabetes.mdb"
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Respuesta stays 0 if the setup throws. Pressing OK opens the main window.
        If Respuesta = MsgBoxResult.Ok Then
            Dim frm As New Mdi()
            frm.ShowDialog()
        End If
    End Sub
End Module
