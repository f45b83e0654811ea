''' <summary>
''' Orders ListViewItems by their ToString text, ignoring letter case, rather than by a chosen
''' column.
''' </summary>
Public Class COrdenarProveedor
    Implements System.Collections.IComparer

    Public Function Compare(ByVal o1 As Object, ByVal o2 As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim X As System.Windows.Forms.ListViewItem = CType(o1, System.Windows.Forms.ListViewItem)
        Dim Y As System.Windows.Forms.ListViewItem = CType(o2, System.Windows.Forms.ListViewItem)

        ' Equal upper-cased strings fall through both tests and return 0.
        If X.ToString.ToUpper > Y.ToString.ToUpper Then Return 1
        If X.ToString.ToUpper < Y.ToString.ToUpper Then Return -1
        Return 0
    End Function
End Class
