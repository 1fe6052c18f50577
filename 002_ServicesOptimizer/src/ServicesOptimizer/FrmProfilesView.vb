' Shows help on F1, keeps the Name column tracking the form's width through a user resize, and
' sorts the services list by whichever column header is clicked. The width captured in ResizeBegin
' is consumed in ResizeEnd, so the two events work as a pair. The last sorted column is remembered
' between clicks to toggle direction and move the ▲/▼ marker from one header to the next.
Imports MdiClientController
Imports System.Drawing.Drawing2D

Namespace ServicesOptimizer
Public Class FrmProfilesView

    Private me_LastSortedColumn As ColumnHeader
    Private me_InitialSize As Integer
    Private me_FinalSize As Integer

    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
    End Sub


    Private Sub FrmProfilesView_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F1 Then
            Help.ShowHelp(Me, Application.StartupPath & GuidePath, HelpNavigator.Topic, "6")
            e.Handled = True
        End If
    End Sub

#Region "Resize auto adjust - event"

    Private Sub FrmProfilesView_ResizeBegin(sender As Object, e As System.EventArgs) Handles MyBase.ResizeBegin
        me_InitialSize = Me.Size.Width
    End Sub

    Private Sub FrmProfilesView_ResizeEnd(sender As Object, e As System.EventArgs) Handles MyBase.ResizeEnd
        ' Both branches add the signed width change to the column, e.g. 600→700 widens it by 100
        ' and 700→650 narrows it by 50.
        me_FinalSize = Me.Size.Width
        If me_FinalSize > me_InitialSize Then
            Me.ColumnName.Width += (me_FinalSize - me_InitialSize)
        Else : Me.ColumnName.Width -= (me_InitialSize - me_FinalSize)
        End If
    End Sub

#End Region

#Region "Column sort routine"

    Private Sub ListServices_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListServices.ColumnClick
        Dim clickedCol As ColumnHeader = Me.ListServices.Columns(e.Column), sortDirection As System.Windows.Forms.SortOrder

        ' The first click on any column sorts ascending and has no earlier marker to strip.
        If (me_LastSortedColumn Is Nothing) Then
            sortDirection = SortOrder.Ascending
        Else
            If clickedCol.Equals(me_LastSortedColumn) Then
                ' Only a repeat click on the column already showing ▲ turns descending; a repeat
                ' on ▼, or a different column, goes back to ascending.
                If me_LastSortedColumn.Text.EndsWith(" " & ChrW(&H25B2)) Then
                    sortDirection = SortOrder.Descending
                Else : sortDirection = SortOrder.Ascending
                End If
            Else
                sortDirection = SortOrder.Ascending
            End If
            ' Remove ▲▼ symbols.
            me_LastSortedColumn.Text = me_LastSortedColumn.Text.Remove(me_LastSortedColumn.Text.Length - 2, 2)
        End If

        ' Stored only after the old header is trimmed, because the trim removes exactly the two
        ' characters (space plus arrow) appended below, so the next click can compare against it
        ' and strip them.
        me_LastSortedColumn = clickedCol

        If (sortDirection = SortOrder.Ascending) Then
            me_LastSortedColumn.Text = me_LastSortedColumn.Text & " " & ChrW(&H25B2)
        Else
            me_LastSortedColumn.Text = me_LastSortedColumn.Text & " " & ChrW(&H25BC)
        End If

        ' A new comparer carries the column index and direction, and Sort reorders the items with
        ' it.
        Me.ListServices.ListViewItemSorter = New ListViewItemComparer(e.Column, sortDirection)
        Me.ListServices.Sort()

    End Sub

#End Region

End Class
End Namespace
