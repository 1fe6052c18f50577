''' <summary>
''' The progress dialog of an apply or a restore. FrmMain sets its caption, runs the work and, when
''' it completes, fills it in and enables BtnOK, which closes it.
''' </summary>
Public Class FrmApply

  Private Sub FrmApply_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    ' FrmMain shows the default instance each time, so a closed dialog is let go and the next run
    ' starts on a fresh one.
    Dispose()
  End Sub

End Class
