''' <summary>
''' Orders ListView rows by one subitem's text, multiplying String.Compare by 1, -1 or 0 from the
''' sort order; bad casts or column indexes compare as equal.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer
    Private Col As Integer
    Private Ordre As Integer

    Public Sub New(Column As Integer, Order As SortOrder)

        Col = Column

        Select Case Order
            Case SortOrder.Ascending
                Ordre = 1
            Case SortOrder.Descending
                Ordre = -1
            ' Ordre 0 makes every pair equal, so rows stay unsorted.
            Case SortOrder.None
                Ordre = 0
        End Select

    End Sub

    Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare

        Try
            Return Ordre * String.Compare(DirectCast(x, ListViewItem).SubItems(Col).Text, DirectCast(y, ListViewItem).SubItems(Col).Text)
        Catch
            Return 0
        End Try

    End Function

End Class
