' Stand-in for Microsoft Access, the host program that prints the reports; there is no COM here.
' It opens no database and draws no report: each call writes one line to standard output saying
' what Access was asked. The enum values are those of Access's own type library.
Namespace Access

    Public Enum AcView
        acViewNormal = 0
        acViewPreview = 2
    End Enum

    Public Enum AcOutputObjectType
        acOutputReport = 3
    End Enum

    Public Enum AcQuitOption
        acQuitPrompt = 0
        acQuitSaveAll = 1
    End Enum

    Public Class Application
        Private ReadOnly Comandos As New DoCmd()

        Public Sub OpenCurrentDatabase(ByVal filepath As String, Optional ByVal Exclusive As Boolean = False)
            Console.WriteLine("Access: OpenCurrentDatabase " & filepath)
        End Sub

        Public ReadOnly Property DoCmd() As DoCmd
            Get
                Return Comandos
            End Get
        End Property

        Public ReadOnly Property Application() As Application
            Get
                Return Me
            End Get
        End Property

        Public Sub Quit(Optional ByVal [Option] As AcQuitOption = AcQuitOption.acQuitSaveAll)
            Console.WriteLine("Access: Quit " & [Option].ToString())
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class DoCmd
        Public Sub OpenReport(ByVal ReportName As Object, Optional ByVal View As AcView = AcView.acViewNormal, Optional ByVal FilterName As Object = Nothing, Optional ByVal WhereCondition As Object = Nothing)
            Console.WriteLine("Access: OpenReport " & ReportName & " " & View.ToString() & " where " & WhereCondition)
        End Sub

        Public Sub OutputTo(ByVal ObjectType As AcOutputObjectType, Optional ByVal ObjectName As Object = Nothing, Optional ByVal OutputFormat As Object = Nothing, Optional ByVal OutputFile As Object = Nothing, Optional ByVal AutoStart As Object = Nothing)
            Console.WriteLine("Access: OutputTo " & ObjectType.ToString() & " autostart " & AutoStart)
        End Sub
    End Class

End Namespace
