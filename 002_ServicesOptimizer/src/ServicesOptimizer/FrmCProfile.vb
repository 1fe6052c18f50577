' Collects a profile name and description, checks them with AppDirectories.IsCorrect, then writes
' a text snapshot under AppDirectories.SnapshotsPath. The snapshot holds a header line, the
' description, the current local time and one line per service combo box read from FrmManual.
' Shown clears both text boxes and sets Opacity to 1. The profiles-manager link sets Opacity to 0,
' hands off to FrmMain and closes with Cancel. F1 and the title-bar help button open the same help
' topic, but only the help button checks that the help file exists first.
Imports System.IO
Imports System.Text
Imports ComponentFactory.Krypton.Toolkit

Namespace ServicesOptimizer
Public Class FrmCProfile
    ''' <summary>
    ''' The fields are reset on every showing, so a reused instance opens empty instead of keeping
    ''' the previous profile's text.
    ''' </summary>
    Private Sub FrmCProfile_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        TxtProfileName.Text = String.Empty
        TxtProfileDescription.Text = String.Empty
        Opacity = 1
        TxtProfileName.Focus()
    End Sub

    Private Sub FrmCProfile_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            Help.ShowHelp(Me, Application.StartupPath & ResourceStrings.GetResourceString(-182629506), HelpNavigator.Topic, ResourceStrings.GetResourceString(-182626081))
            ' Marking the key handled stops the focused control from also processing F1.
            e.Handled = True
        End If
    End Sub

    Private Sub FrmCProfile_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        e.Cancel = True ' the help is shown here; no context-help pointer
        ' This check must build the same path that ShowHelp receives: both append the same
        ' resource string to the startup path.
        If IO.File.Exists(Application.StartupPath & ResourceStrings.GetResourceString(-182629506)) Then
            Help.ShowHelp(Me, Application.StartupPath & ResourceStrings.GetResourceString(-182629506), HelpNavigator.Topic, ResourceStrings.GetResourceString(-182626081))
        Else
            MessageBox.Show("Help File is missing or renamed, Reinstall the program again to fix this problem.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
        End If
    End Sub

    Private Sub openProfilesManager(ByVal sender As Object, ByVal e As EventArgs) Handles LnkProfilesMngr.LinkClicked
        ' The form is hidden before the click so the profiles manager opens without this dialog
        ' visible behind it.
        Opacity = 0
        FrmMain.ProfilesButton.PerformClick()
        ' Setting DialogResult closes the dialog when it was shown with ShowDialog.
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub createProfile(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        ' Nothing is written unless the check passes. On failure the dialog stays open and its
        ' DialogResult is left unchanged.
        If AppDirectories.IsCorrect(TxtProfileName, TxtProfileDescription, 1) Then
            ' The typed name goes straight into the file name, between the snapshot folder and a
            ' resource suffix.
            Dim path As String = AppDirectories.SnapshotsPath & TxtProfileName.Text & ResourceStrings.GetResourceString(-182626053)

            ' Passing False overwrites any existing snapshot with the same name. Encoding.Default
            ' uses the system's default code page.
            Dim swr As New StreamWriter(path, False, Encoding.Default)
            With swr
                .WriteLine(ResourceStrings.GetResourceString(-182626300))
                ' The description line and the timestamp line each end with the same resource
                ' suffix, added before the line break.
                .WriteLine(String.Concat(TxtProfileDescription.Text, ResourceStrings.GetResourceString(-182626287)))
                .WriteLine(String.Concat(My.Computer.Clock.LocalTime.ToString, ResourceStrings.GetResourceString(-182626287)))
                ' Each following line is CreateProfile's result for one FrmManual combo box. The
                ' line order is the file's layout, so reordering or inserting calls moves where
                ' each service's entry sits.
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboThemes))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboWinAero))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboMediaCntr))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboMediaShare))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboWinSearch))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboCompatibility))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboDiagnostics))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboPrinter))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboScanner))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboTabletPC))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboSystemEvent))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboSecondLogon))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboErrReport))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboDefrag))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboBlueTooth))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboDiskSpot))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboHyperV))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboSecCntr))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboWinUpdate))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboWinDefender))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboWinFirewall))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboWinBackup))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboRmtReg))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboIPSec))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboDHCP))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboDNS))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboWorkstation))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboComputerBrowser))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboFunctionDiscovery))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboServer))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboNetBIOSHelper))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboTerminal))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboUPnP))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboOfflineFiles))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboIPv6))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboWebClient))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboWinTime))
                .WriteLine(FrmManual.CreateProfile(FrmManual.CboWirelessNet))
                ' Close flushes the buffered text to disk.
                .Close()
            End With

            ' OK is reported only after the file has been fully written and closed.
            DialogResult = DialogResult.OK
        End If
    End Sub
End Class
End Namespace
