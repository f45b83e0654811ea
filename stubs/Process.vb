' Stand-in for the system shell that opens an address in the browser, as Windows does with a
' "www." address; Mono 6.8 here never hands an address on to xdg-open. It opens nothing: it writes
' one line to standard output naming the address.
Namespace Global.System.Diagnostics

    Public Class Process
        Public Shared Function Start(ByVal fileName As String) As Process
            Console.WriteLine("Shell: open " & fileName)
            Return Nothing
        End Function
    End Class

End Namespace
