Imports System.IO
Imports System.Text
Imports ComponentFactory.Krypton.Toolkit

Namespace ServicesOptimizer
Public Class FrmCProfile
    Private Sub defaultSettings(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Fields are cleared on every Shown, so a reused instance never keeps the previous name or
        ' description.
        TxtProfileName.Text = String.Empty
        TxtProfileDescription.Text = String.Empty
        ' Opacity is reset here because openProfilesManager sets it to 0; without this, showing
        ' the same instance again would leave it invisible.
        Opacity = 1
        TxtProfileName.Focus()
    End Sub

    ''' <summary>
    ''' KeyPreview is on, so F1 reaches the form even while a text box has focus.
    ''' </summary>
    Private Sub helpRequested(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            Help.ShowHelp(Me, Application.StartupPath & ResourceStrings.GetResourceString(-182629506), HelpNavigator.Topic, ResourceStrings.GetResourceString(-182626081))
            ' Marking the key handled stops the focused control from processing F1 as well.
            e.Handled = True
        End If
    End Sub

    Private Sub helpRequestedButton(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        e.Cancel = True ' the help is shown here; no context-help pointer
        If IO.File.Exists(Application.StartupPath & ResourceStrings.GetResourceString(-182629506)) Then
            Help.ShowHelp(Me, Application.StartupPath & ResourceStrings.GetResourceString(-182629506), HelpNavigator.Topic, ResourceStrings.GetResourceString(-182626081))
        Else
            MessageBox.Show("Help File is missing or renamed, Reinstall the program again to fix this problem.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
        End If
    End Sub

    Private Sub openProfilesManager(ByVal sender As Object, ByVal e As EventArgs) Handles LnkProfilesMngr.LinkClicked
        ' The dialog is hidden before the main form's button is triggered, then closed with
        ' Cancel, so no profile is written on this path.
        Opacity = 0
        FrmMain.SixthButton.PerformClick()
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub createProfile(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        If AppDirectories.IsCorrect(TxtProfileName, TxtProfileDescription, 1) Then
            Dim path As String = AppDirectories.DocumentPath3 & TxtProfileName.Text & ResourceStrings.GetResourceString(-182626053)

            ' Append is False, so a profile with the same name is overwritten. Encoding.Default is
            ' the system ANSI code page.
            Dim swr As New StreamWriter(path, False, Encoding.Default)
            With swr
                ' The line order is the file layout: a fixed first line, the description, the save
                ' time, then one line per service from 01 to 38.
                .WriteLine(ResourceStrings.GetResourceString(-182626300))
                .WriteLine(String.Concat(TxtProfileDescription.Text, ResourceStrings.GetResourceString(-182626287)))
                ' The timestamp uses the current culture's date format.
                .WriteLine(String.Concat(My.Computer.Clock.LocalTime.ToString, ResourceStrings.GetResourceString(-182626287)))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service01))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service02))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service03))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service04))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service05))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service06))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service07))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service08))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service09))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service10))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service11))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service12))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service13))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service14))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service15))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service16))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service17))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service18))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service19))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service20))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service21))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service22))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service23))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service24))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service25))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service26))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service27))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service28))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service29))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service30))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service31))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service32))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service33))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service34))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service35))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service36))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service37))
                .WriteLine(FrmManual.CreateProfile(FrmManual.Service38))
                .Close()
            End With

            ' The dialog closes with OK only after the file is written; if validation fails it
            ' stays open.
            DialogResult = DialogResult.OK
        End If
    End Sub
End Class
End Namespace
