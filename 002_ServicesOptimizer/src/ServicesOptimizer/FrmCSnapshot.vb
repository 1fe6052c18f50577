#Region " Imports Directives "

Imports System.IO

Imports ComponentFactory.Krypton.Toolkit

#End Region

Namespace ServicesOptimizer
#Region " Frm Add Snapshot "
Public Class FrmCSnapshot

#Region " Form's Events "

    ''' <summary>
    ''' This runs on every Show. The form may be reused, so both fields are cleared and Opacity is
    ''' restored after FormClosing set it to 0.
    ''' </summary>
    Private Sub FrmCSnapshot_Shown(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) _
                               Handles MyBase.Shown

        ' // Reset some controls to their default behaviour.

        Me.TxtShotName.Text = String.Empty
        Me.TxtShotDescription.Text = String.Empty

        ' // Reset the Opacity Value to default as the Window has been activated to be shown for the 1st time.

        MyBase.Opacity = 1

        ' // Set the focus to the first Textbox.

        Me.TxtShotName.Focus()

    End Sub

    ''' <summary>
    ''' KeyPreview is True, so F1 reaches this handler whichever control has focus.
    ''' </summary>
    Private Sub FrmCSnapshot_KeyDown(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.KeyEventArgs) _
                                 Handles Me.KeyDown

        ' // Check if the pressed Key is "F1".

        If e.KeyCode = Keys.F1 Then

            ' // Display the Window's Help File.

            Help.ShowHelp(Me, (Application.StartupPath & "\Help\Help.chm"), HelpNavigator.Topic, "SnapshotsManager.html")

            ' // Cancel this Action.

            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' The help button only appears because MinimizeBox and MaximizeBox are both False.
    ''' </summary>
    Private Sub FrmCSnapshot_HelpButtonClicked(ByVal sender As Object, _
                                           ByVal e As System.ComponentModel.CancelEventArgs) _
                                       Handles MyBase.HelpButtonClicked
        e.Cancel = True ' the help is shown here; no context-help pointer

        ' // Check if the Window's Help File Exists.

        If File.Exists(Application.StartupPath & _
                       "\Help\Help.chm") Then

            ' // Display the Window's Help File.

            Help.ShowHelp(Me, (Application.StartupPath & "\Help\Help.chm"), HelpNavigator.Topic, "SnapshotsManager.html")

        Else

            ' // Inform the User the the Window's Help File doesn't Exist.

            MessageBox.Show("No Help File Found.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)

        End If


    End Sub

    Private Sub FrmCSnapshot_FormClosing(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                     Handles MyBase.FormClosing

        ' // Set the Opacity-Property to the Value "0" to avoid the Flickering-Effect before the Window closes.

        MyBase.Opacity = 0

    End Sub

    Private Sub LnkShotsMngr_LinkClicked(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) _
                                     Handles LnkShotsMngr.LinkClicked

        ' Any failure to start the process is reported as the manager not being found.
        Try

            ' // Start the WinServices.exe Process and display the Services Snapshots Manager.

            System.Diagnostics.Process.Start((Application.StartupPath & "\WinServices.exe"), "-v")

        Catch Ex As Exception

            ' // An Error occured while trying to start the "WinServices.exe" Process, display a MessageBox and Inform the User about this.

            MessageBox.Show("Couldn't find the Services Snapshot Manager." & vbCrLf & _
                            "Make sure that it should be located in the Application Directory and restart this Application.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)

        End Try

    End Sub

    ''' <summary>
    ''' BtnOK has no DialogResult in the designer, so a failed validation leaves the form open.
    ''' Enter also lands here because BtnOK is the AcceptButton.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, _
                            ByVal e As System.EventArgs) _
                        Handles BtnOK.Click

        ' // If the Value of the 'TxtShotName" Control is valid then we break this Sub and notice that OK have been clicked on and the needed information are ready to be used.

        If AppDirectories.IsCorrect(Me.TxtShotName, Me.TxtShotDescription, 0) Then

            ' Written only after IsCorrect accepts the input, so a rejected name creates no
            ' file. SaveSnapshot gives the name the extension ".ssp", so "Default" becomes
            ' "Default.ssp". DialogResult is set after this call, so if it throws, the dialog
            ' stays open.
            AppDirectories.SaveSnapshot((Me.TxtShotName.Text & ".snp"), Me.TxtShotDescription.Text)

            ' // Set the "FrmCSnapshot" Window's DialogResult as "DialogResult.OK" when everything's valid and the User have clicked "OK"

            Me.DialogResult = Windows.Forms.DialogResult.OK

        End If

    End Sub

#End Region

End Class
#End Region
End Namespace
