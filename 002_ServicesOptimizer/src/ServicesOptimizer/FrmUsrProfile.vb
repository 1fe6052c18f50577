Imports System.ComponentModel
Imports ComponentFactory.Krypton.Toolkit

Namespace ServicesOptimizer
''' <summary>
''' The Dialogue to Change the User Profile settings
''' </summary>
''' <remarks></remarks>
Public Class FrmUsrProfile
    'VarInit
    Dim ExpandHeight As Integer
    ''' <summary>
    ''' ExpandHeight and MaxGrpClpHgt stay 0 until Shown measures the expanded group. The group handlers
    ''' rely on both.
    ''' </summary>
    Dim MaxGrpClpHgt As Integer

#Region "Constructor"
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region

#Region "DialogueHandling"
    ''' <summary>
    ''' Load Form (as in 'Show as':Show Dialog)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FrmUsrProfile_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Load Settings
        If My.Settings.Printer = 1 Then
            ' Stored values map 1 to item 0 (enabled) and 2 to item 1 (disabled). Any other value
            ' leaves the combo with no selection, so Save refuses until the user picks one. The
            ' same mapping repeats for every setting below.
            CboPrinter.SelectedIndex = 0
        ElseIf My.Settings.Printer = 2 Then
            CboPrinter.SelectedIndex = 1
        Else
            CboPrinter.SelectedIndex = -1
        End If
        If My.Settings.Scanner = 1 Then
            CboScanner.SelectedIndex = 0
        ElseIf My.Settings.Scanner = 2 Then
            CboScanner.SelectedIndex = 1
        Else
            CboScanner.SelectedIndex = -1
        End If
        If My.Settings.TabletPC = 1 Then
            CboTabletPC.SelectedIndex = 0
        ElseIf My.Settings.TabletPC = 2 Then
            CboTabletPC.SelectedIndex = 1
        Else
            CboTabletPC.SelectedIndex = -1
        End If

        If My.Settings.WinDefender = 1 Then
            CboWinDefender.SelectedIndex = 0
        ElseIf My.Settings.WinDefender = 2 Then
            CboWinDefender.SelectedIndex = 1
        Else
            CboWinDefender.SelectedIndex = -1
        End If
        If My.Settings.WinFirewall = 1 Then
            CboWinFirewall.SelectedIndex = 0
        ElseIf My.Settings.WinFirewall = 2 Then
            CboWinFirewall.SelectedIndex = 1
        Else
            CboWinFirewall.SelectedIndex = -1
        End If
        If My.Settings.WinBackup = 1 Then
            CboWinBackup.SelectedIndex = 0
        ElseIf My.Settings.WinBackup = 2 Then
            CboWinBackup.SelectedIndex = 1
        Else
            CboWinBackup.SelectedIndex = -1
        End If

        ' Internet must be loaded before Network and WirelessNet. Setting it fires
        ' CboInternet_SelectedIndexChanged, which overwrites those two combos. The loads that
        ' follow then put their stored values back.
        If My.Settings.Internet = 1 Then
            CboInternet.SelectedIndex = 0
        ElseIf My.Settings.Internet = 2 Then
            CboInternet.SelectedIndex = 1
        Else
            CboInternet.SelectedIndex = -1
        End If
        If My.Settings.Network = 1 Then
            CboNetwork.SelectedIndex = 0
        ElseIf My.Settings.Network = 2 Then
            CboNetwork.SelectedIndex = 1
        Else
            CboNetwork.SelectedIndex = -1
        End If
        If My.Settings.WirelessNet = 1 Then
            CboWirelessNet.SelectedIndex = 0
        ElseIf My.Settings.WirelessNet = 2 Then
            CboWirelessNet.SelectedIndex = 1
        Else
            CboWirelessNet.SelectedIndex = -1
        End If

        If My.Settings.WinAero = 1 Then
            CboWinAero.SelectedIndex = 0
        ElseIf My.Settings.WinAero = 2 Then
            CboWinAero.SelectedIndex = 1
        Else
            CboWinAero.SelectedIndex = -1
        End If
        If My.Settings.Compatibility = 1 Then
            CboCompatibility.SelectedIndex = 0
        ElseIf My.Settings.Compatibility = 2 Then
            CboCompatibility.SelectedIndex = 1
        Else
            CboCompatibility.SelectedIndex = -1
        End If
        If My.Settings.MediaCntr = 1 Then
            CboMediaCntr.SelectedIndex = 0
        ElseIf My.Settings.MediaCntr = 2 Then
            CboMediaCntr.SelectedIndex = 1
        Else
            CboMediaCntr.SelectedIndex = -1
        End If
        If My.Settings.WinUpdate = 1 Then
            CboWinUpdate.SelectedIndex = 0
        ElseIf My.Settings.WinUpdate = 2 Then
            CboWinUpdate.SelectedIndex = 1
        Else
            CboWinUpdate.SelectedIndex = -1
        End If
    End Sub
    ''' <summary>
    ''' This Shown Event prepares the loading animation (its sensible).
    ''' The shown Event is the Very first Form Surface apears
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FrmUsrProfile_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Init Animation
        If BtnColHardware.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            ' Exactly one group's button shows RibbonMinimize, and that group is the expanded one.
            ' Its panel height is what expanding adds (ExpandHeight), and the box height minus that
            ' panel is the collapsed height. For example, a 150 high box with a 120 high panel
            ' gives ExpandHeight 120 and MaxGrpClpHgt 30.
            ExpandHeight = BoxHardware.Panel.Height
            MaxGrpClpHgt = BoxHardware.Size.Height - ExpandHeight
        ElseIf BtnColSecurity.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            ExpandHeight = BoxSecurity.Panel.Height
            MaxGrpClpHgt = BoxSecurity.Size.Height - ExpandHeight
        ElseIf BtnColNetwork.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            ExpandHeight = BoxNetwork.Panel.Height
            MaxGrpClpHgt = BoxNetwork.Size.Height - ExpandHeight
        Else
            ' The Functions box holds a fourth row, so it stands 30 taller than the others when
            ' expanded. Taking 30 off ExpandHeight keeps the standard expansion right for the three-row
            ' groups. The collapsed height comes out as Size minus Panel height, the same as in
            ' the other branches, and the Functions handlers add the 30 back.
            ExpandHeight = BoxFunctions.Panel.Height - 30
            MaxGrpClpHgt = BoxFunctions.Size.Height - 30 - ExpandHeight
        End If

        'Animate Gui
        Me.Opacity = 1
    End Sub
#End Region


#Region "UserInteraction"
    ''' <summary>
    ''' F1 Key gets pressed on this form
    ''' </summary>
    ''' <param name="Sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FrmUsrProfile_KeyDown(ByVal Sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            ' KeyPreview is set on the form, so F1 arrives here whichever control has focus.
            ' Handled stops the key from going on to that control.
            Help.ShowHelp(Me, Application.StartupPath & "\Tool.chm", HelpNavigator.Topic, "Profiles.htm")
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Help Button of the form gets clicked
    ''' </summary>
    ''' <param name="Sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FrmUsrProfile_HelpButtonClicked(ByVal Sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
        e.Cancel = True ' the help is shown here; no context-help pointer
        ' The help button checks for the file and shows a message when it is missing. F1 calls
        ' ShowHelp without this check.
        If IO.File.Exists(Application.StartupPath & "\Tool.chm") Then
            Help.ShowHelp(Me, Application.StartupPath & "\Tool.chm", HelpNavigator.Topic, "Profiles.htm")
        Else
            MessageBox.Show("I could not find the Help Files, Press F1 and let my developer chase bugs again.. ;)", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
        End If
    End Sub
    ''' <summary>
    ''' This helps the application to close quiet fast, (at least fast for human standards)
    ''' </summary>
    ''' <param name="Sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub HideFormOnClose(ByVal Sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Opacity 0 hides the window as soon as closing starts. Shown sets it back to 1.
        Opacity = 0
    End Sub
    ''' <summary>
    ''' Parent changedHandle
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CboInternet_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CboInternet.SelectedIndexChanged
        'hardcoded
        If CboInternet.SelectedIndex = 1 Then
            ' Disabling Internet forces Wireless and Network to disabled and locks them, so they
            ' cannot be enabled without it.
            CboWirelessNet.Enabled = False
            CboWirelessNet.SelectedIndex = 1
            CboNetwork.Enabled = False
            CboNetwork.SelectedIndex = 1
        Else
            ' Re-enabling Internet clears both dependents to no selection rather than keeping the
            ' forced value. Save then makes the user decide each of them again.
            CboWirelessNet.Enabled = True
            CboWirelessNet.SelectedIndex = -1
            CboNetwork.Enabled = True
            CboNetwork.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Warns that a setting is missing and shows its group
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="BtnColGrp"></param>
    ''' <remarks></remarks>
    Private Sub WarnWhenCmBoxEmpty(sender As ComboBox, ByRef BtnColGrp As ButtonSpecHeaderGroup)
        MessageBox.Show("All Settings for this group must be Enabled or Disabled or under Security set to Disabled", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, 0, False)
        ' RibbonExpand means the group is collapsed. PerformClick runs that group's Click handler,
        ' which expands it so the focused combo is visible. An already expanded group is left
        ' alone.
        If BtnColGrp.Type = PaletteButtonSpecStyle.RibbonExpand Then BtnColGrp.PerformClick() 'Click Btn or leave as is
        sender.Focus()
    End Sub

    ''' <summary>
    ''' The User Selected the Save Button (OK Button)
    ''' </summary>
    ''' <param name="Sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnOK_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        'Save Settings
        'Check Box Entrys
        'Hardware Group
        If CboPrinter.SelectedIndex = 0 Then
            ' Checks run in group order and stop at the first combo without a choice. Values
            ' assigned before that point stay on the settings object, but Save is only reached
            ' when all twelve combos have a choice. BtnOK has no DialogResult of its own. The
            ' dialog therefore closes only when DialogResult is set to OK after saving, and a
            ' failed check leaves it open.
            My.Settings.Printer = 1
        ElseIf CboPrinter.SelectedIndex = 1 Then
            My.Settings.Printer = 2
        Else
            WarnWhenCmBoxEmpty(CboPrinter, BtnColHardware)
            Exit Sub
        End If
        If CboScanner.SelectedIndex = 0 Then
            My.Settings.Scanner = 1
        ElseIf CboScanner.SelectedIndex = 1 Then
            My.Settings.Scanner = 2
        Else
            WarnWhenCmBoxEmpty(CboScanner, BtnColHardware)
            Exit Sub
        End If
        If CboTabletPC.SelectedIndex = 0 Then
            My.Settings.TabletPC = 1
        ElseIf CboTabletPC.SelectedIndex = 1 Then
            My.Settings.TabletPC = 2
        Else
            WarnWhenCmBoxEmpty(CboTabletPC, BtnColHardware)
            Exit Sub
        End If
        'Security Group
        If CboWinDefender.SelectedIndex = 0 Then
            My.Settings.WinDefender = 1
        ElseIf CboWinDefender.SelectedIndex = 1 Then
            My.Settings.WinDefender = 2
        Else
            WarnWhenCmBoxEmpty(CboWinDefender, BtnColSecurity)
            Exit Sub
        End If
        If CboWinFirewall.SelectedIndex = 0 Then
            My.Settings.WinFirewall = 1
        ElseIf CboWinFirewall.SelectedIndex = 1 Then
            My.Settings.WinFirewall = 2
        Else
            WarnWhenCmBoxEmpty(CboWinFirewall, BtnColSecurity)
            Exit Sub
        End If
        If CboWinBackup.SelectedIndex = 0 Then
            My.Settings.WinBackup = 1
        ElseIf CboWinBackup.SelectedIndex = 1 Then
            My.Settings.WinBackup = 2
        Else
            WarnWhenCmBoxEmpty(CboWinBackup, BtnColSecurity)
            Exit Sub
        End If
        'Network Group
        If CboInternet.SelectedIndex = 0 Then
            My.Settings.Internet = 1
        ElseIf CboInternet.SelectedIndex = 1 Then
            My.Settings.Internet = 2
        Else
            WarnWhenCmBoxEmpty(CboInternet, BtnColNetwork)
            Exit Sub
        End If
        If CboNetwork.SelectedIndex = 0 Then
            My.Settings.Network = 1
        ElseIf CboNetwork.SelectedIndex = 1 Then
            My.Settings.Network = 2
        Else
            WarnWhenCmBoxEmpty(CboNetwork, BtnColNetwork)
            Exit Sub
        End If
        If CboWirelessNet.SelectedIndex = 0 Then
            My.Settings.WirelessNet = 1
        ElseIf CboWirelessNet.SelectedIndex = 1 Then
            My.Settings.WirelessNet = 2
        Else
            WarnWhenCmBoxEmpty(CboWirelessNet, BtnColNetwork)
            Exit Sub
        End If
        'Function Group
        If CboWinAero.SelectedIndex = 0 Then
            My.Settings.WinAero = 1
        ElseIf CboWinAero.SelectedIndex = 1 Then
            My.Settings.WinAero = 2
        Else
            WarnWhenCmBoxEmpty(CboWinAero, BtnColFunctions)
            Exit Sub
        End If
        If CboCompatibility.SelectedIndex = 0 Then
            My.Settings.Compatibility = 1
        ElseIf CboCompatibility.SelectedIndex = 1 Then
            My.Settings.Compatibility = 2
        Else
            WarnWhenCmBoxEmpty(CboCompatibility, BtnColFunctions)
            Exit Sub
        End If
        If CboMediaCntr.SelectedIndex = 0 Then
            My.Settings.MediaCntr = 1
        ElseIf CboMediaCntr.SelectedIndex = 1 Then
            My.Settings.MediaCntr = 2
        Else
            WarnWhenCmBoxEmpty(CboMediaCntr, BtnColFunctions)
            Exit Sub
        End If
        If CboWinUpdate.SelectedIndex = 0 Then
            My.Settings.WinUpdate = 1
        ElseIf CboWinUpdate.SelectedIndex = 1 Then
            My.Settings.WinUpdate = 2
        Else
            WarnWhenCmBoxEmpty(CboWinUpdate, BtnColFunctions)
            Exit Sub
        End If

        'save Settings
        My.Settings.Save()
        'Refresh the main window's status
        My.Forms.FrmMain.UpdateStatus()
        'Set Dialogue Result to OK
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
#End Region

#Region "GroupsOpenCloseAnimation"
    ''' <summary>
    ''' Event - minimize the group go large
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BoxHardwareCl_Click(sender As System.Object, e As System.EventArgs) Handles BoxHardware.Click, BtnColHardware.Click
        ' Clicking the box itself also toggles, not only its header button. PnlMain flows
        ' top-down, so resizing one group moves the groups below it. RibbonMinimize means this
        ' group is the expanded one. Collapsing it hands the expansion to the next group,
        ' Security, so exactly one group stays open.
        If BtnColHardware.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            BoxHardware.Size = New Size(BoxHardware.Size.Width, MaxGrpClpHgt)
            BoxSecurity.Size = New Size(BoxSecurity.Size.Width, BoxSecurity.Size.Height + ExpandHeight)
            BtnColHardware.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColSecurity.Type = PaletteButtonSpecStyle.RibbonMinimize
            BtnColNetwork.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColFunctions.Type = PaletteButtonSpecStyle.RibbonExpand
        Else
            ' This group is collapsed here, so adding ExpandHeight brings it from the collapsed height
            ' to full height. All other groups shrink to the collapsed height first, whatever
            ' their state.
            BoxSecurity.Size = New Size(BoxSecurity.Size.Width, MaxGrpClpHgt)
            BoxNetwork.Size = New Size(BoxNetwork.Size.Width, MaxGrpClpHgt)
            BoxFunctions.Size = New Size(BoxFunctions.Size.Width, MaxGrpClpHgt)
            BoxHardware.Size = New Size(BoxHardware.Size.Width, BoxHardware.Size.Height + ExpandHeight)
            BtnColHardware.Type = PaletteButtonSpecStyle.RibbonMinimize
            BtnColSecurity.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColNetwork.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColFunctions.Type = PaletteButtonSpecStyle.RibbonExpand
        End If
    End Sub
    ''' <summary>
    ''' Event - minimize the group go large
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BoxSecurityCl_Click(sender As System.Object, e As System.EventArgs) Handles BoxSecurity.Click, BtnColSecurity.Click
        If BtnColSecurity.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            BoxSecurity.Size = New Size(BoxSecurity.Size.Width, MaxGrpClpHgt)
            ' Collapsing Security passes the expansion on to Network. Network grows by ExpandHeight from
            ' its collapsed height.
            BoxNetwork.Size = New Size(BoxNetwork.Size.Width, BoxNetwork.Size.Height + ExpandHeight)
            BtnColHardware.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColSecurity.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColNetwork.Type = PaletteButtonSpecStyle.RibbonMinimize
            BtnColFunctions.Type = PaletteButtonSpecStyle.RibbonExpand
        Else
            ' Expanding Security collapses the other three and adds ExpandHeight to this group. This is
            ' only correct while Security sits at the collapsed height.
            BoxHardware.Size = New Size(BoxHardware.Size.Width, MaxGrpClpHgt)
            BoxNetwork.Size = New Size(BoxNetwork.Size.Width, MaxGrpClpHgt)
            BoxFunctions.Size = New Size(BoxFunctions.Size.Width, MaxGrpClpHgt)
            BoxSecurity.Size = New Size(BoxSecurity.Size.Width, BoxSecurity.Size.Height + ExpandHeight)
            BtnColHardware.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColSecurity.Type = PaletteButtonSpecStyle.RibbonMinimize
            BtnColNetwork.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColFunctions.Type = PaletteButtonSpecStyle.RibbonExpand
        End If
    End Sub
    ''' <summary>
    ''' Event - minimize the group go large
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BoxNetworkCl_Click(sender As System.Object, e As System.EventArgs) Handles BoxNetwork.Click, BtnColNetwork.Click
        If BtnColNetwork.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            BoxNetwork.Size = New Size(BoxNetwork.Size.Width, MaxGrpClpHgt)
            ' Functions gets the extra 30 for its fourth row that Shown took off ExpandHeight.
            BoxFunctions.Size = New Size(BoxFunctions.Size.Width, BoxFunctions.Size.Height + ExpandHeight + 30)
            BtnColHardware.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColSecurity.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColNetwork.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColFunctions.Type = PaletteButtonSpecStyle.RibbonMinimize
        Else
            ' Expanding Network collapses the other three and adds ExpandHeight to this group.
            BoxHardware.Size = New Size(BoxHardware.Size.Width, MaxGrpClpHgt)
            BoxSecurity.Size = New Size(BoxSecurity.Size.Width, MaxGrpClpHgt)
            BoxFunctions.Size = New Size(BoxFunctions.Size.Width, MaxGrpClpHgt)
            BoxNetwork.Size = New Size(BoxNetwork.Size.Width, BoxNetwork.Size.Height + ExpandHeight)
            BtnColHardware.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColSecurity.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColNetwork.Type = PaletteButtonSpecStyle.RibbonMinimize
            BtnColFunctions.Type = PaletteButtonSpecStyle.RibbonExpand
        End If
    End Sub
    ''' <summary>
    ''' Event - minimize the group go large
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BoxFunctionsCl_Click(sender As System.Object, e As System.EventArgs) Handles BoxFunctions.Click, BtnColFunctions.Click
        If BtnColFunctions.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            BoxFunctions.Size = New Size(BoxFunctions.Size.Width, MaxGrpClpHgt)
            BoxHardware.Size = New Size(BoxHardware.Size.Width, BoxHardware.Size.Height + ExpandHeight)
            ' Collapsing Functions wraps the expansion round to Hardware, the first group.
            BtnColHardware.Type = PaletteButtonSpecStyle.RibbonMinimize
            BtnColSecurity.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColNetwork.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColFunctions.Type = PaletteButtonSpecStyle.RibbonExpand
        Else
            BoxHardware.Size = New Size(BoxHardware.Size.Width, MaxGrpClpHgt)
            BoxSecurity.Size = New Size(BoxSecurity.Size.Width, MaxGrpClpHgt)
            BoxNetwork.Size = New Size(BoxNetwork.Size.Width, MaxGrpClpHgt)
            ' Functions is the only group that expands by ExpandHeight plus 30, to fit its fourth row.
            BoxFunctions.Size = New Size(BoxFunctions.Size.Width, BoxFunctions.Size.Height + ExpandHeight + 30)
            BtnColHardware.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColSecurity.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColNetwork.Type = PaletteButtonSpecStyle.RibbonExpand
            BtnColFunctions.Type = PaletteButtonSpecStyle.RibbonMinimize
        End If
    End Sub
#End Region

End Class
End Namespace
