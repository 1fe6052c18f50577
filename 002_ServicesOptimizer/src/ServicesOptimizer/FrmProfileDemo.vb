' Pressing F1 on this form opens the profiles topic of the manual in the application's startup
' folder.
Namespace ServicesOptimizer

Public Class FrmProfileDemo

    Private Sub FrmProfileDemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim myHelpFile As String = Application.StartupPath + "\" + ManualFileName

        If e.KeyCode = Keys.F1 Then
            Help.ShowHelp(Me, myHelpFile, HelpNavigator.Topic, HelpTopics.ProfilesHelp)
            ' Marks F1 handled so it goes no further.
            e.Handled = True
        End If
    End Sub

End Class
End Namespace
