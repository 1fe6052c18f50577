' Runs a progress dialog that cannot be closed while its OK button is disabled. A timer fills the
' bar part way, and the report link saves ReportText to a text file under BackupPath, opens it,
' and closes the dialog with OK.
Imports System.IO
Imports System.Text.Encoding

Namespace ServicesOptimizer
Public Class FrmProgress

    Private Sub FrmProgress_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Service profile"
        Me.IconPicture.Image = Resources2.GetWorkingImage()
        Me.ProgressBar.Value = 0
        Me.ServiceReportLink.Visible = False
        Me.OkButton.Enabled = False
        Me.ProgressTimer.Enabled = True
        Me.Opacity = 1
    End Sub

    Private Sub FrmProgress_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.OkButton.Enabled = False Then
            ' Cancelling here also blocks the window's close box until OK is enabled.
            e.Cancel = True
        Else : Me.Opacity = 0
        End If
    End Sub

    Private Sub ServiceReportLink_LinkClicked(sender As System.Object, e As System.EventArgs) Handles ServiceReportLink.LinkClicked
        If System.IO.Directory.Exists(BackupPath) = False Then System.IO.Directory.CreateDirectory(BackupPath)
        ' The name uses a random number from 0 to 9999, e.g. Report_4821.txt. A clash clears the
        ' file's attributes first so a read-only file can still be deleted and rewritten.
        Dim Random As New Random, ReportFullName As String = BackupPath & "\Report_" & Random.Next(0, 10000).ToString & ".txt"
        If System.IO.File.Exists(ReportFullName) Then System.IO.File.SetAttributes(ReportFullName, IO.FileAttributes.Normal) : System.IO.File.Delete(ReportFullName)
        Dim SW As New StreamWriter(ReportFullName, False, System.Text.Encoding.Default)
        SW.Write(ReportText) : SW.Close()
        Try
            ' A failure to open the report with its associated program is ignored, so the dialog
            ' still closes.
            System.Diagnostics.Process.Start(ReportFullName)
        Catch ex As Exception
        End Try
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ProgressTimer_Tick(sender As System.Object, e As System.EventArgs) Handles ProgressTimer.Tick
        ' Steps of 3 from 0 reach 90 after 30 ticks, and then the timer stops, leaving the bar
        ' short of full.
        If Me.ProgressBar.Value < 90 Then
            Me.ProgressBar.Value += 3
        Else : Me.ProgressTimer.Enabled = False
        End If
    End Sub
End Class
End Namespace
