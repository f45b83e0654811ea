''' <summary>
''' Strips commas from a TextBox and records, in two shared flags, whether digits followed a comma.
''' </summary>
Public Class CComa


    Public Shared Existen2 As Boolean = False
    Public Shared Existen1 As Boolean = False
    Public Shared Sub CambioFormato(ByVal Text As System.Windows.Forms.TextBox)
        Try
            Dim Valor As Integer = 0
            ' Eleven passes, each removing at most one comma; a comma at index 0 blocks all
            ' removal, because IndexOf must exceed 0.
            Do
                Dim posi As Short
                If Text.Text.IndexOf(",") > 0 Then
                    posi = (Text.Text.IndexOf(","))
                    ' Mid is one-based, so for "12,50" both flags become True; this method never
                    ' resets them.
                    If IsNumeric(Mid(Text.Text, posi + 3, 1)) = True Then Existen2 = True
                    If IsNumeric(Mid(Text.Text, posi + 2, 1)) = True Then Existen1 = True
                    Text.Text = Text.Text.Remove(posi, 1)
                End If
                Valor = Valor + 1
            Loop Until Valor > 10
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Informacion del Sistema")
        End Try
    End Sub
End Class
