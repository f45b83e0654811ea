''' <summary>
''' Helpers that reshape text for display or SQL: swapping the decimal separator, stripping
''' separators, padding to two decimals and doubling apostrophes.
''' </summary>
Public Class CFormato

    Public Shared Sub CambioFormato(ByVal Text As System.Windows.Forms.TextBox)
        Try
            Dim i As Integer
            ' A dot after the first character becomes a comma and the method returns, so dash and
            ' slash removal runs only on text without one.
            If Text.Text.IndexOf(".") > 0 Then
                Dim posi As Short = (Text.Text.IndexOf("."))
                Text.Text = Text.Text.Remove(posi, 1).Insert(posi, ",")
                Return
            End If
            ' Each loop removes up to 11 occurrences; a leading separator blocks removal of that
            ' character. "1-2/3" becomes "123".
            For i = 0 To 10 'Para borrar (-)
                If Text.Text.IndexOf("-") > 0 Then
                    Dim posi As Short = (Text.Text.IndexOf("-"))
                    Text.Text = Text.Text.Remove(posi, 1)
                End If
            Next
            For i = 0 To 10 'Para borrar (/)
                If Text.Text.IndexOf("/") > 0 Then
                    Dim posi As Short = (Text.Text.IndexOf("/"))
                    Text.Text = Text.Text.Remove(posi, 1)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Informacion del Sistema")
        End Try
    End Sub
    Public Shared Sub EliminarCaracter(ByVal Text As System.Windows.Forms.TextBox)
        ' Removes index 5 and then index 4, so "abcdefg" becomes "abcdg"; shorter text throws
        ' uncaught.
        Text.Text = Text.Text.Remove(5, 1).Remove(4, 1)
    End Sub
    Public Shared Function Comas(ByVal Numero As String) As String
        If Numero.IndexOf(",") >= 0 Then
            Dim posi As Short = (Numero.IndexOf(","))
            Dim tam As Short = Numero.Length
            ' A difference of 2 means one digit after the comma: "3,5" gives "3,50", "7" gives
            ' "7,00".
            If tam - posi = 2 Then Comas = Numero & "0" Else Comas = Numero
        Else
            Comas = Numero & ",00"
        End If
    End Function
    Public Shared Function Apostros(ByVal Texto As String)
        If Texto.IndexOf("'") >= 0 Then
            ' Doubling apostrophes lets the text sit inside a quoted SQL literal.
            Texto = Texto.Replace("'", "''")
            Apostros = Texto
        Else
            Apostros = Texto
        End If
    End Function
    Private Function FixString(ByVal SourceString As String, ByVal StringToReplace As String, ByVal StringReplacement As String)
        SourceString = SourceString.Replace(StringToReplace, StringReplacement)
        Return SourceString
    End Function
End Class
