''' <summary>
''' Clears the text of TextBoxes on a form.
''' </summary>
Public Class CLimpiar

    Public Shared Sub Formulario(ByVal Formu As System.Windows.Forms.Form)
        Dim Control As Object
        With Formu
            ' Only top-level controls are visited, so TextBoxes inside containers keep their text.
            For Each Control In Formu.Controls
                If TypeOf Control Is System.Windows.Forms.TextBox Then
                    Control.Text = ""
                End If
            Next
        End With

    End Sub

End Class
