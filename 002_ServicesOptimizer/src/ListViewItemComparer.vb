''' <summary>
''' Orders ListView rows by one column. It tries dates first, then numbers, then plain text.
''' </summary>
Friend NotInheritable Class ListViewItemComparer
    Implements System.Collections.IComparer

    Private SortOrderModifier As SortOrder
    Private SortColumn As Integer

    Protected Friend Sub New(ByVal SortColumn As Integer, ByVal SortOrder As SortOrder)

        Me.SortColumn = SortColumn

        Me.SortOrderModifier = SortOrder

    End Sub

    Protected Friend Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

        'Cast control types as ListViewItem
        Dim ListViewItemX As ListViewItem = CType(x, ListViewItem)
        Dim ListViewItemY As ListViewItem = CType(y, ListViewItem)
        Dim ItemText1 As String
        Dim ItemText2 As String

        'Get ListViewItem SubItem text
        If ListViewItemX.SubItems.Count <= Me.SortColumn Then
            ' A row with no cell in this column counts as empty text, so it falls through to the
            ' text comparison.
            ItemText1 = String.Empty
        Else
            ItemText1 = ListViewItemX.SubItems(SortColumn).Text
        End If

        If ListViewItemY.SubItems.Count <= Me.SortColumn Then
            ItemText2 = String.Empty
        Else
            ItemText2 = ListViewItemY.SubItems(Me.SortColumn).Text
        End If

        Select Case Me.SortOrderModifier
            Case SortOrder.Ascending
                'Perform type check if strings are date, numbers, or just regular strings
                If IsDate(ItemText1) AndAlso IsDate(ItemText2) Then
                    ' Both cells must parse as dates. If only one does, the pair is compared as
                    ' text.
                    Return DateTime.Compare(CType(ItemText1, Date), CType(ItemText2, Date))
                ElseIf IsNumeric(ItemText1) AndAlso IsNumeric(ItemText2) Then
                    ' Compared as Double, so fractions such as "1.2" and large values keep their
                    ' order.
                    Return CType(ItemText1, Double).CompareTo(CType(ItemText2, Double))
                Else
                    ' Culture-sensitive and case-sensitive.
                    Return String.Compare(ItemText1, ItemText2)
                End If
            ' Any order other than Ascending, including None, sorts descending by swapping the
            ' operands.
            Case Else
                'Perform type check if strings are date, numbers, or just regular strings
                If IsDate(ItemText1) AndAlso IsDate(ItemText2) Then
                    Return DateTime.Compare(CType(ItemText2, Date), CType(ItemText1, Date))
                ElseIf IsNumeric(ItemText1) AndAlso IsNumeric(ItemText2) Then
                    Return CType(ItemText2, Double).CompareTo(CType(ItemText1, Double))
                Else
                    Return String.Compare(ItemText2, ItemText1)
                End If
        End Select
    End Function

End Class
