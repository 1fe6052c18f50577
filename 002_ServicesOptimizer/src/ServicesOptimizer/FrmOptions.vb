' Shows the persisted user settings as check boxes and combo boxes when the dialog loads, and
' writes them back only when OK is clicked, then saves them and asks the main form to refresh its
' status. Two settings are numbers rather than flags: a day count for snapshot deletion and a 1 to
' 3 code for the network query choice, each mapped to a combo index. Each check box gates a combo
' box, so its change handler also picks a default index. Opacity is set to zero on closing and
' back to one on Shown.
Namespace ServicesOptimizer
Public Class FrmOptions

    Private Sub FrmOptions_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        e.Cancel = True ' the help is shown here; no context-help pointer

        'Open help file and go to the corresponding page or show a popup warning message if help file is missing
        If IO.File.Exists(Application.StartupPath & "\Help.chm") Then
            Help.ShowHelp(Me, Application.StartupPath & "\Help.chm", HelpNavigator.Topic, "Using_the_program/Options.htm")
        Else
            MessageBox.Show("Missing Help.chm file", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub


    'change opacity before closing so closing animation is handled by the right settings
    Private Sub FrmOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Shown sets opacity back to 1, so the dialog is visible again the next time it opens.
        Me.Opacity = 0
    End Sub


    ''' <summary>
    ''' Checking enables the combo and selects entry 0, which OK saves as QueryNet 1. Unchecking
    ''' clears the selection to -1, which OK saves as QueryNet 0, meaning off.
    ''' </summary>
    Private Sub ChkQueryNet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkQueryNet.CheckedChanged

        If Me.ChkQueryNet.Checked = True Then
            Me.CboQueryNet.SelectedIndex = 0
            Me.CboQueryNet.Enabled = True
        Else
            Me.CboQueryNet.SelectedIndex = -1
            Me.CboQueryNet.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The default entry is index 4, which OK maps to 14 days. Unchecking sets the index to -1,
    ''' which OK stores as Time 0.
    ''' </summary>
    Private Sub ChkDelSnapshots_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkDelSnapshots.CheckedChanged

        If Me.ChkDelSnapshots.Checked = True Then
            Me.CboTime.SelectedIndex = 4
            Me.CboTime.Enabled = True
        Else
            Me.CboTime.SelectedIndex = -1
            Me.CboTime.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Deletion can only be on while automatic snapshots are on. Checking it here runs
    ''' ChkDelSnapshots_CheckedChanged, which enables the time combo and selects 14 days.
    ''' </summary>
    Private Sub ChkAutoSnapshots_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkAutoSnapshots.CheckedChanged
        If Me.ChkAutoSnapshots.Checked = True Then
            Me.ChkDelSnapshots.Enabled = True
            Me.ChkDelSnapshots.Checked = True
        Else
            Me.ChkDelSnapshots.Enabled = False
            Me.ChkDelSnapshots.Checked = False
        End If
    End Sub

    Private Sub FrmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set the checkbox depending on the setting
        If My.Settings.AutoUpdate = True Then
            Me.ChkAutoUpdate.Checked = True
        Else
            Me.ChkAutoUpdate.Checked = False
        End If

        If My.Settings.AutoSnapshots = True Then
            Me.ChkAutoSnapshots.Checked = True

            ' Time holds a day count. Only 2, 3, 4, 7, 14, 30, 60 and 90 map to combo entries 0 to
            ' 7; for example, 30 gives index 5. If setting Checked changes the box, its handler
            ' first selects index 4, and the next line overrides it.
            If My.Settings.Time = 2 Then
                Me.ChkDelSnapshots.Checked = True
                Me.CboTime.SelectedIndex = 0
            ElseIf My.Settings.Time = 3 Then
                Me.ChkDelSnapshots.Checked = True
                Me.CboTime.SelectedIndex = 1
            ElseIf My.Settings.Time = 4 Then
                Me.ChkDelSnapshots.Checked = True
                Me.CboTime.SelectedIndex = 2
            ElseIf My.Settings.Time = 7 Then
                Me.ChkDelSnapshots.Checked = True
                Me.CboTime.SelectedIndex = 3
            ElseIf My.Settings.Time = 14 Then
                Me.ChkDelSnapshots.Checked = True
                Me.CboTime.SelectedIndex = 4
            ElseIf My.Settings.Time = 30 Then
                Me.ChkDelSnapshots.Checked = True
                Me.CboTime.SelectedIndex = 5
            ElseIf My.Settings.Time = 60 Then
                Me.ChkDelSnapshots.Checked = True
                Me.CboTime.SelectedIndex = 6
            ElseIf My.Settings.Time = 90 Then
                Me.ChkDelSnapshots.Checked = True
                Me.CboTime.SelectedIndex = 7
            Else
                ' Any other value, including 0, leaves deletion off, and its handler clears and
                ' disables the time combo when the box changes.
                Me.ChkDelSnapshots.Checked = False
            End If

        Else
            ' Setting Checked to False raises no event if the box is already unchecked. That is
            ' why the deletion box is disabled and cleared here rather than left to
            ' ChkAutoSnapshots_CheckedChanged.
            Me.ChkAutoSnapshots.Checked = False
            Me.ChkDelSnapshots.Enabled = False
            Me.ChkDelSnapshots.Checked = False
        End If

        If My.Settings.ShowSrvcInfo = True Then
            Me.ChkShowSrvcInfo.Checked = True
        Else
            Me.ChkShowSrvcInfo.Checked = False
        End If

        If My.Settings.UseBlackViper = True Then
            Me.ChkUseBlackViper.Checked = True
        Else
            Me.ChkUseBlackViper.Checked = False
        End If

        If My.Settings.ExportDetails = True Then
            Me.ChkExportDetails.Checked = True
        Else
            Me.ChkExportDetails.Checked = False
        End If

        ' Codes 1 to 3 map to combo entries 0 to 2. Zero or any other value leaves network
        ' querying unchecked.
        If My.Settings.QueryNet = 1 Then
            Me.ChkQueryNet.Checked = True
            Me.CboQueryNet.SelectedIndex = 0
        ElseIf My.Settings.QueryNet = 2 Then
            Me.ChkQueryNet.Checked = True
            Me.CboQueryNet.SelectedIndex = 1
        ElseIf My.Settings.QueryNet = 3 Then
            Me.ChkQueryNet.Checked = True
            Me.CboQueryNet.SelectedIndex = 2
        Else
            Me.ChkQueryNet.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Settings change only here, so closing the dialog any other way leaves My.Settings as they
    ''' were.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click

        'Assign on/off to setting depening if the checkbox is checked
        If Me.ChkAutoUpdate.Checked = True Then
            My.Settings.AutoUpdate = True
        Else
            My.Settings.AutoUpdate = False
        End If

        If Me.ChkAutoSnapshots.Checked = True Then
            My.Settings.AutoSnapshots = True
        Else
            My.Settings.AutoSnapshots = False
        End If

        ' Reverses Load's mapping; for example, index 3 stores 7 days. With deletion off the index
        ' is -1, which stores 0, and Load reads 0 back as deletion unchecked.
        If Me.CboTime.SelectedIndex = 0 Then
            My.Settings.Time = 2
        ElseIf Me.CboTime.SelectedIndex = 1 Then
            My.Settings.Time = 3
        ElseIf Me.CboTime.SelectedIndex = 2 Then
            My.Settings.Time = 4
        ElseIf Me.CboTime.SelectedIndex = 3 Then
            My.Settings.Time = 7
        ElseIf Me.CboTime.SelectedIndex = 4 Then
            My.Settings.Time = 14
        ElseIf Me.CboTime.SelectedIndex = 5 Then
            My.Settings.Time = 30
        ElseIf Me.CboTime.SelectedIndex = 6 Then
            My.Settings.Time = 60
        ElseIf Me.CboTime.SelectedIndex = 7 Then
            My.Settings.Time = 90
        Else
            My.Settings.Time = 0
        End If

        If Me.ChkShowSrvcInfo.Checked = True Then
            My.Settings.ShowSrvcInfo = True
        Else
            My.Settings.ShowSrvcInfo = False
        End If

        If Me.ChkUseBlackViper.Checked = True Then
            My.Settings.UseBlackViper = True
        Else
            My.Settings.UseBlackViper = False
        End If

        If Me.ChkExportDetails.Checked = True Then
            My.Settings.ExportDetails = True
        Else
            My.Settings.ExportDetails = False
        End If

        ' Reverses Load's mapping, so index 2 stores 3. A cleared selection of -1 stores 0.
        If Me.CboQueryNet.SelectedIndex = 0 Then
            My.Settings.QueryNet = 1
        ElseIf Me.CboQueryNet.SelectedIndex = 1 Then
            My.Settings.QueryNet = 2
        ElseIf Me.CboQueryNet.SelectedIndex = 2 Then
            My.Settings.QueryNet = 3
        Else
            My.Settings.QueryNet = 0
        End If

        'Save settings and refresh the main window
        My.Settings.Save()

        ' Runs after Save so the main form reflects the values just stored.
        My.Forms.FrmMain.UpdateStatus()

    End Sub

    ''' <summary>
    ''' Runs after the form is first displayed. Focusing OK lets Enter confirm the dialog at once.
    ''' </summary>
    Private Sub FrmOptions_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        'Set focus on OK button
        Me.BtnOK.Focus()

        'reset opacity after closing animation
        Me.Opacity = 1

    End Sub

    ''' <summary>
    ''' Opens the same help topic as the title-bar help button. Marking the key handled stops
    ''' further processing of F1.
    ''' </summary>
    Private Sub FrmOptions_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        'Open help file and go to the corresponding page
        If e.KeyCode = Keys.F1 Then
            Help.ShowHelp(Me, Application.StartupPath & "\Help.chm", HelpNavigator.Topic, "Using_the_program/Options.htm")
            e.Handled = True
        End If

    End Sub
End Class
End Namespace
