' An About dialog that shows the application version, opens a help topic from F1 or the title-bar
' help button, and starts external targets from three links and an upgrade button. Both help paths
' build the file path from Application.StartupPath plus a resource string. Only the help button
' checks that the file exists, showing an error box if it is missing. Opacity is set to 1 on load
' and 0 on closing.
Imports System.IO
Imports System.ComponentModel
Imports System.Drawing.Text
Namespace ServicesOptimizer
Public Class FrmAbout

    Private Sub FrmAbout_Load(sender As Object, e As EventArgs) Handles Me.Load
		LblVersion.Text = ResourceStrings.GetResourceString(-182629522) + My.Application.Info.Version.ToString
		Opacity = 1
    End Sub

	Private Sub FrmAbout_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
		If e.KeyCode = Keys.F1 Then
			Help.ShowHelp(Me, Application.StartupPath + ResourceStrings.GetResourceString(-182629506), HelpNavigator.Topic, ResourceStrings.GetResourceString(-182629234))
			' Marking the key handled stops further processing of this F1 press.
			e.Handled = True
		End If
	End Sub

	Private Sub FrmAbout_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
		e.Cancel = True ' the help is shown here; no context-help pointer
		' The path is StartupPath joined to the resource text with no separator inserted, so that
		' text must supply any leading separator.
		If IO.File.Exists(Application.StartupPath + ResourceStrings.GetResourceString(-182629506)) Then
			Help.ShowHelp(Me, Application.StartupPath + ResourceStrings.GetResourceString(-182629506), HelpNavigator.Topic, ResourceStrings.GetResourceString(-182629234))
		Else
			MessageBox.Show(ResourceStrings.GetResourceString(-182629216), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
		End If
	End Sub

	Private Sub FrmAbout_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		Opacity = 0
	End Sub

	Private Sub LnkWebsite_Click(sender As Object, e As EventArgs) Handles LnkWebsite.Click
        Try
            ' Process.Start passes the resource text to the shell, and a Win32Exception from a
            ' failed launch is caught with nothing shown.
            Process.Start(ResourceStrings.GetResourceString(-182629158))
        Catch ex As ComponentModel.Win32Exception
        End Try
    End Sub

    Private Sub LnkSupport_Click(sender As Object, e As EventArgs) Handles LnkSupport.Click
        Try
            Process.Start(ResourceStrings.GetResourceString(-182629376))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LnkLicense_Click(sender As Object, e As EventArgs) Handles LnkLicense.Click
        Try
            Process.Start(ResourceStrings.GetResourceString(-182629323))
        Catch ex As Exception
        End Try
    End Sub

	Private Sub BtnUpgrade_Click(sender As Object, e As EventArgs) Handles BtnUpgrade.Click
		Try
            ' As with the links, any exception from the launch is caught and no message appears.
            Process.Start(ResourceStrings.GetResourceString(-182629282))
        Catch ex As Exception
        End Try
	End Sub
End Class
End Namespace
