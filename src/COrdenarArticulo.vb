''' <summary>
''' Orders ListViewItems by the text of their second column, SubItems(1), ignoring letter case.
''' </summary>
Public Class COrdenarArticulo
    Implements System.Collections.IComparer

    Public Function Compare(ByVal o1 As Object, ByVal o2 As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim X As System.Windows.Forms.ListViewItem = CType(o1, System.Windows.Forms.ListViewItem)
        Dim Y As System.Windows.Forms.ListViewItem = CType(o2, System.Windows.Forms.ListViewItem)

        ' Upper-casing both strings first makes "abc" and "ABC" compare equal.
        If X.SubItems(1).Text.ToUpper > Y.SubItems(1).Text.ToUpper Then Return 1
        If X.SubItems(1).Text.ToUpper < Y.SubItems(1).Text.ToUpper Then Return -1
        Return 0
    End Function

End Class
