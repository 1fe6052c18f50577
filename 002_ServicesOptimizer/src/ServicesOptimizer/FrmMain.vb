' The main window of a Windows services tune-up tool. It hosts the automatic, manual and game-mode
' views as MDI children, sized to fill the area of a home content panel, and opens options,
' profiles and help as dialogs. On Shown, the first command-line argument can open a view, or run
' a task with the window shrunk to nothing and then close. Otherwise a fade timer raises opacity,
' and only at full opacity does background work start. Load measures the sizes that the resize and
' collapse handlers rely on, and many handlers use HomeButton to restore the content panel and
' close the children.
Imports ComponentFactory.Krypton.Toolkit

Namespace ServicesOptimizer
Partial Public Class FrmMain
    Inherits Form

    Friend WithEvents AboutButton As KryptonButton
    Friend WithEvents GameModeButton As KryptonButton
    Friend WithEvents ManualButton As KryptonButton
    Friend WithEvents AutoButton As KryptonButton
    Friend WithEvents OptionsButton As KryptonButton
    Friend WithEvents FirstSeparator As KryptonContextMenuSeparator
    Friend WithEvents SecondSeparator As KryptonContextMenuSeparator
    Friend WithEvents ThirdSeparator As KryptonContextMenuSeparator
    Friend WithEvents SupportSpec As ButtonSpecAny
    Friend WithEvents FadeTimer As System.Windows.Forms.Timer
    Friend WithEvents WebsiteSpec As ButtonSpecAny
    Friend WithEvents LicenseSpec As ButtonSpecAny
    Friend WithEvents HeaderPanel As Panel

    ''' <summary>
    ''' Only the first argument is compared, lowercased, against each resource string. With no
    ''' arguments, indexing CommandLineArgs(0) throws, and the empty Catch falls through to the
    ''' normal startup below. The headless branches Return, so the fade timer never starts for them.
    ''' </summary>
    Private Sub HandleCommandLine(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            If My.Application.CommandLineArgs(0).ToLower() = ResourceStrings.GetResourceString(-182630250) Then
                AutoButton.PerformClick()
            ElseIf My.Application.CommandLineArgs(0).ToLower() = ResourceStrings.GetResourceString(-182630232) Then
                ManualButton.PerformClick()
            ElseIf My.Application.CommandLineArgs(0).ToLower() = ResourceStrings.GetResourceString(-182630212) Then
                GameModeButton.PerformClick()
            ElseIf My.Application.CommandLineArgs(0).ToLower() = ResourceStrings.GetResourceString(-182617659) Then
                ' Clearing MinimumSize before Size lets the form shrink to zero, so only the
                ' progress dialog is seen. A MinimumSize.Width of 0 is also what ConfirmClose
                ' checks to skip its closing dialog.
                Me.MinimumSize = New Size(0, 0)
                Me.Size = New Size(0, 0)
                My.Forms.FrmProgress.ShowInTaskbar = True
                My.Forms.FrmProgress.StartPosition = FormStartPosition.CenterScreen
                ' The automatic view is opened as a child first, then its optimize button is
                ' pressed. Close runs as soon as that click handler returns.
                AutoButton.PerformClick()
                My.Forms.FrmAuto.OptimizeButton.PerformClick()
                Close()
                Return
            ElseIf My.Application.CommandLineArgs(0).ToLower() = ResourceStrings.GetResourceString(-182617639) Then
                Me.MinimumSize = New Size(0, 0)
                Me.Size = New Size(0, 0)
                My.Forms.FrmProgress.ShowInTaskbar = True
                My.Forms.FrmProgress.StartPosition = FormStartPosition.CenterScreen
                ' QuickButton opens the manual view with its default choices and optimizes. See
                ' OnQuickClick.
                QuickButton.PerformClick()
                Close()
                Return
            ElseIf My.Application.CommandLineArgs(0).ToLower() = ResourceStrings.GetResourceString(-182630163) Then
                Me.MinimumSize = New Size(0, 0)
                Me.Size = New Size(0, 0)
                ' The usage profile dialog is modal, so Close waits until the user dismisses it.
                My.Forms.FrmUsrProfile.ShowInTaskbar = True
                My.Forms.FrmUsrProfile.StartPosition = FormStartPosition.CenterScreen
                My.Forms.FrmUsrProfile.ShowDialog(Me)
                Close()
                Return
            ElseIf System.IO.Path.GetExtension(My.Application.CommandLineArgs(0)).ToLower() = ResourceStrings.GetResourceString(-182626053) Then
                Me.MinimumSize = New Size(0, 0)
                Me.Size = New Size(0, 0)
                My.Forms.FrmProgress.ShowInTaskbar = True
                My.Forms.FrmProgress.StartPosition = FormStartPosition.CenterScreen
                ApplyProfile()
                Close()
                Return
            End If
        Catch ex As Exception
        End Try

        ' The fade-in runs only on normal startup. OnFadeTick starts the background work once
        ' opacity reaches 1.
        FadeTimer.Enabled = True
        Try
            ' If a registry key is missing, GetValue returns Nothing and Trim throws. The Catch
            ' then leaves this label and the ones after it unchanged.
            SecondLabel.Text = CStr(My.Computer.Registry.GetValue(ResourceStrings.GetResourceString(-182617621), ResourceStrings.GetResourceString(-182617807), String.Empty)).Trim() & ResourceStrings.GetResourceString(-182617789) & My.Computer.Info.OSVersion & ResourceStrings.GetResourceString(-182617782) & CStr(My.Computer.Registry.GetValue(ResourceStrings.GetResourceString(-182617621), ResourceStrings.GetResourceString(-182617771), String.Empty)).Trim()
            FirstLabel.Text = CStr(My.Computer.Registry.GetValue(ResourceStrings.GetResourceString(-182617756), ResourceStrings.GetResourceString(-182617428), String.Empty)).Trim()
            ' Bytes divided by 1024 twice gives megabytes, and CInt rounds to the nearest whole
            ' number. For example, 8,589,934,592 bytes shows as 8192.
            ThirdLabel.Text = ResourceStrings.GetResourceString(-182617402) & CStr(CInt(My.Computer.Info.TotalPhysicalMemory / 1024 / 1024)) & ResourceStrings.GetResourceString(-182617378)
        Catch ex As Exception
        End Try
        ' Runs even when the labels above failed, so the Settings group is always filled.
        UpdateStatus()
    End Sub

    Private Sub InitializeLayout(sender As Object, e As EventArgs) Handles Me.Load
        ' The form's size minus the content panel's size. A child sized Size minus these offsets
        ' covers the same area as the panel. They are measured in Load, before any collapse is
        ' replayed.
        WidthOffset = Me.Width - ContentPanel.Width
        HeightOffset = Me.Height - ContentPanel.Height
        ' Each group's collapse amount is its panel height plus 2. It must be stored before the
        ' saved collapse state is replayed, because the toggle handler subtracts it.
        StatusHeight = StatusGroup.Panel.Height + 2
        If My.Settings.ColStatus Then
            StatusCollapseButton.PerformClick()
        End If
        SettingsHeight = SettingsGroup.Panel.Height + 2
        If My.Settings.ColSettings Then
            SettingsCollapseButton.PerformClick()
        End If
        TipsHeight = TipsGroup.Panel.Height + 2
        If My.Settings.ColTips Then
            TipsCollapseButton.PerformClick()
        End If
        ' Leaves 90 pixels of the tips group beside the wrapping label. ResizeMdiChildren repeats
        ' this on every resize.
        WrapLabel.Width = TipsGroup.Size.Width - 90
        ' Random.Next excludes its upper bound, so the starting tip is any index from 0 to
        ' Tips.Length - 1.
        TipIndex = New Random().Next(0, Tips.Length)
        ' Timer intervals are in milliseconds, so TipsInterval sets how often OnNextTip advances
        ' the tip.
        RefreshTimer.Interval = My.Settings.TipsInterval
        ShowTip()
    End Sub

    ''' <summary>
    ''' F1 runs the same handler as the help button.
    ''' </summary>
    Private Sub HandleHelpKey(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            HelpSpec.PerformClick()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same size rule used when a child is opened, so open views keep filling the
    ''' client area.
    ''' </summary>
    Private Sub ResizeMdiChildren(sender As Object, e As EventArgs) Handles Me.Resize
        For Each child As Form In MdiChildren
            child.Size = New Size(Size.Width - WidthOffset, Size.Height - HeightOffset)
        Next
        WrapLabel.Width = TipsGroup.Size.Width - 90
    End Sub

    ''' <summary>
    ''' Background work is stopped first. Then the upgrade dialog is shown, unless the registry
    ''' value is 1 or a headless branch shrank the form (MinimumSize.Width of 0).
    ''' </summary>
    Private Sub ConfirmClose(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If UpdateThread.IsAlive Then
            UpdateThread.Abort()
        End If
        If ProgressWorker.IsBusy Then
            ProgressWorker.CancelAsync()
        End If
        ' A missing value gives the default 0, and a missing key gives Nothing, which CInt turns
        ' into 0. Both cases show the dialog.
        If CInt(My.Computer.Registry.GetValue(ResourceStrings.GetResourceString(-182632294), ResourceStrings.GetResourceString(-182617368), 0)) <> 1 Then
            If MinimumSize.Width <> 0 Then
                ' Hides the main window behind the modal dialog while the form is closing.
                Opacity = 0
                My.Forms.FrmUpgrade.ShowDialog(Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick adds 0.2. Starting from 0, five ticks reach 1, and the next tick runs the Else
    ''' branch.
    ''' </summary>
    Private Sub OnFadeTick(sender As Object, e As EventArgs) Handles FadeTimer.Tick
        If Opacity < 1 Then
            Opacity = Opacity + 0.2
        Else
            ' Disabling the timer first makes the startup work below run once.
            FadeTimer.Enabled = False
            ProgressWorker.RunWorkerAsync()
            ' A Time of 0 keeps every automatic snapshot.
            If My.Settings.Time <> 0 Then
                DeleteOldAutoSnapshots()
            End If
            If My.Settings.AutoUpdate Then
                ' A Thread can be started only once. This is the only place that starts
                ' UpdateThread, and it runs at most once per form.
                UpdateThread.Start()
            End If
            ' The social dialog appears while this registry value is anything other than 1,
            ' including when it is missing.
            If CInt(My.Computer.Registry.GetValue(ResourceStrings.GetResourceString(-182632294), ResourceStrings.GetResourceString(-182617349), 0)) <> 1 Then
                My.Forms.FrmSocial.ShowDialog(Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only while a child view covers the home panel. The status is refreshed before the panel
    ''' is shown, and then every child is closed.
    ''' </summary>
    Private Sub ShowMainPanel(sender As Object, e As EventArgs) Handles HomeButton.Click
        If Not ContentPanel.Visible Then
            UpdateStatus()
            ContentPanel.Visible = True
            For Each child As Form In MdiChildren
                child.Close()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns to the home panel first, so the dialog opens over it and the status refresh
    ''' afterwards is visible.
    ''' </summary>
    Private Sub OnOptionsClick(sender As Object, e As EventArgs) Handles OptionsButton.Click
        If Not ContentPanel.Visible Then
            HomeButton.PerformClick()
        End If
        ' AndAlso shows the usage profile dialog only while the usage profile is unset; cancelling it
        ' aborts the options dialog.
        If Not AppDirectories.IsConfigured() AndAlso My.Forms.FrmUsrProfile.ShowDialog(Me) <> DialogResult.OK Then
            Return
        End If
        My.Forms.FrmOptions.ShowDialog(Me)
        UpdateStatus()
    End Sub

    ''' <summary>
    ''' Guarded like the options handler: without a configured usage profile, the user must confirm
    ''' the usage profile dialog before the automatic view opens.
    ''' </summary>
    Private Sub OnAutoClick(sender As Object, e As EventArgs) Handles AutoButton.Click
        If Not My.Forms.FrmAuto.Visible Then
            If Not AppDirectories.IsConfigured() AndAlso My.Forms.FrmUsrProfile.ShowDialog(Me) <> DialogResult.OK Then
                Return
            End If
            ' A hidden content panel means another view is open, and that view is closed before
            ' this one is shown.
            If Not ContentPanel.Visible Then
                For Each child As Form In MdiChildren
                    child.Close()
                Next
            End If
            ' MdiParent is set before Show, so the view opens inside this window at the size the
            ' offsets give.
            My.Forms.FrmAuto.MdiParent = Me
            My.Forms.FrmAuto.Size = New Size(Size.Width - WidthOffset, Size.Height - HeightOffset)
            My.Forms.FrmAuto.Show()
            If ContentPanel.Visible Then
                ContentPanel.Visible = False
            End If
        End If
    End Sub

    Private Sub OnManualClick(sender As Object, e As EventArgs) Handles ManualButton.Click
        If Not My.Forms.FrmManual.Visible Then
            If Not ContentPanel.Visible Then
                For Each child As Form In MdiChildren
                    child.Close()
                Next
            End If
            My.Forms.FrmManual.MdiParent = Me
            My.Forms.FrmManual.Size = New Size(Size.Width - WidthOffset, Size.Height - HeightOffset)
            My.Forms.FrmManual.Show()
            If ContentPanel.Visible Then
                ContentPanel.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the manual view, except that the other children are disposed rather than
    ''' closed.
    ''' </summary>
    Private Sub OnGameModeClick(sender As Object, e As EventArgs) Handles GameModeButton.Click
        If Not My.Forms.FrmGameMode.Visible Then
            If Not ContentPanel.Visible Then
                For Each child As Form In MdiChildren
                    child.Dispose()
                Next
            End If
            My.Forms.FrmGameMode.MdiParent = Me
            My.Forms.FrmGameMode.Size = New Size(Size.Width - WidthOffset, Size.Height - HeightOffset)
            My.Forms.FrmGameMode.Show()
            If ContentPanel.Visible Then
                ContentPanel.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The about dialog opens over the home panel, and the status is refreshed after it closes.
    ''' </summary>
    Private Sub OnAboutClick(sender As Object, e As EventArgs) Handles AboutButton.Click
        If Not ContentPanel.Visible Then
            HomeButton.PerformClick()
        End If
        My.Forms.FrmAbout.ShowDialog(Me)
        UpdateStatus()
    End Sub

    Private Sub OnProfileDemoClick(sender As Object, e As EventArgs) Handles ProfileDemoButton.Click
        If Not ContentPanel.Visible Then
            HomeButton.PerformClick()
        End If
        My.Forms.FrmProfileDemo.ShowDialog(Me)
        UpdateStatus()
    End Sub

    ''' <summary>
    ''' A failure to open the file shows an error box. The web links below ignore failures without a
    ''' message.
    ''' </summary>
    Private Sub OnReadmeClick(sender As Object, e As EventArgs) Handles ReadmeMenuItem.Click
        Try
            Process.Start(Application.StartupPath & ResourceStrings.GetResourceString(-182631519))
        Catch ex As Exception
            MessageBox.Show(ResourceStrings.GetResourceString(-182631495), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
        End Try
    End Sub

    Private Sub OnWebsiteClick(sender As Object, e As EventArgs) Handles WebsiteSpec.Click
        Try
            Process.Start(ResourceStrings.GetResourceString(-182617585))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnSupportClick(sender As Object, e As EventArgs) Handles SupportSpec.Click
        Try
            Process.Start(ResourceStrings.GetResourceString(-182617531))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnLicenseClick(sender As Object, e As EventArgs) Handles LicenseSpec.Click
        My.Forms.FrmUpgrade.ShowDialog(Me)
    End Sub

    Private Sub OnHelpClick(sender As Object, e As EventArgs) Handles HelpSpec.Click
        ' Without the help file, an error box is shown instead of help.
        If System.IO.File.Exists(Application.StartupPath & ResourceStrings.GetResourceString(-182629506)) Then
            ' The open view's title picks the help topic. Return ends the handler after the first
            ' child, whatever its title, so the general topic below is shown only when no child is
            ' open.
            For Each child As Form In MdiChildren
                If child.Text = ResourceStrings.GetResourceString(-182632315) Then
                    Help.ShowHelp(Me, Application.StartupPath & ResourceStrings.GetResourceString(-182629506), HelpNavigator.Topic, ResourceStrings.GetResourceString(-182617489))
                ElseIf child.Text = ResourceStrings.GetResourceString(-182617208) Then
                    Help.ShowHelp(Me, Application.StartupPath & ResourceStrings.GetResourceString(-182629506), HelpNavigator.Topic, ResourceStrings.GetResourceString(-182617188))
                ElseIf child.Text = ResourceStrings.GetResourceString(-182624096) Then
                    Help.ShowHelp(Me, Application.StartupPath & ResourceStrings.GetResourceString(-182629506), HelpNavigator.Topic, ResourceStrings.GetResourceString(-182617164))
                End If
                Return
            Next
            Help.ShowHelp(Me, Application.StartupPath & ResourceStrings.GetResourceString(-182629506), HelpNavigator.Topic, ResourceStrings.GetResourceString(-182629234))
        Else
            MessageBox.Show(ResourceStrings.GetResourceString(-182629216), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
        End If
    End Sub

    Private Sub OnUsageProfileClick(sender As Object, e As EventArgs) Handles UsageProfileButton.Click
        My.Forms.FrmUsrProfile.ShowDialog(Me)
    End Sub

    Private Sub OnServicesManagerClick(sender As Object, e As EventArgs) Handles ServicesManagerMenuItem.Click
        My.Forms.FrmSrvcMngr.ShowDialog(Me)
    End Sub

    Private Sub OnDiagnosticsClick(sender As Object, e As EventArgs) Handles DiagnosticsMenuItem.Click
        My.Forms.FrmDiagnostics.ShowDialog(Me)
    End Sub

    Private Sub OnOpenFolderClick(sender As Object, e As EventArgs) Handles OpenFolderMenuItem.Click
        Try
            Process.Start(Application.StartupPath & ResourceStrings.GetResourceString(-182617142))
        Catch ex As Exception
            MessageBox.Show(ResourceStrings.GetResourceString(-182617119), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
        End Try
    End Sub

    Private Sub OnForumClick(sender As Object, e As EventArgs) Handles ForumMenuItem.Click
        Try
            Process.Start(ResourceStrings.GetResourceString(-182629376))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnCreditsClick(sender As Object, e As EventArgs) Handles CreditsMenuItem.Click
        My.Forms.FrmAbout.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The button's style holds the state: RibbonMinimize means the group is expanded. For example,
    ''' with StatusHeight 120, collapsing takes the group from 200 to 80 pixels high and lifts the
    ''' two groups below it by 120. Expanding reverses each step.
    ''' </summary>
    Private Sub OnToggleStatus(sender As Object, e As EventArgs) Handles StatusCollapseButton.Click
        If StatusCollapseButton.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            StatusGroup.Size = New Size(StatusGroup.Size.Width, StatusGroup.Size.Height - StatusHeight)
            SettingsGroup.Location = New Point(SettingsGroup.Location.X, SettingsGroup.Location.Y - StatusHeight)
            TipsGroup.Location = New Point(TipsGroup.Location.X, TipsGroup.Location.Y - StatusHeight)
            StatusCollapseButton.Type = PaletteButtonSpecStyle.RibbonExpand
            ' Saved so that InitializeLayout replays the collapse on the next start.
            My.Settings.ColStatus = True
        Else
            TipsGroup.Location = New Point(TipsGroup.Location.X, TipsGroup.Location.Y + StatusHeight)
            SettingsGroup.Location = New Point(SettingsGroup.Location.X, SettingsGroup.Location.Y + StatusHeight)
            StatusGroup.Size = New Size(StatusGroup.Size.Width, StatusGroup.Size.Height + StatusHeight)
            StatusCollapseButton.Type = PaletteButtonSpecStyle.RibbonMinimize
            My.Settings.ColStatus = False
        End If
    End Sub

    ' Sizes measured by InitializeLayout: the form's size around the content panel, and the
    ' height each group loses when it is collapsed.
    Private WidthOffset As Integer
    Private HeightOffset As Integer
    Private StatusHeight As Integer
    Private SettingsHeight As Integer
    Private TipsHeight As Integer

    ''' <summary>
    ''' Index of the tip shown in the Tips group; the timer and the arrows move it on and back.
    ''' </summary>
    Friend TipIndex As Integer
    ''' <summary>
    ''' Eight tips. TipIndex wraps modulo this length in both directions.
    ''' </summary>
    Private ReadOnly Tips() As String = {
        "The automatic tune-up sets your services from the usage profile: answer its questions once and optimize with one click.",
        "The manual tune-up lets you choose the start type of each service yourself.",
        "Game mode stops the services you do not need while you play.",
        "A snapshot of the services is saved before each tune-up, so you can always go back.",
        "Profiles keep the start type of your services: create them, preview them and apply them at any time.",
        "The services manager lists every service with its status, start type and dependencies.",
        "The diagnostics compare your services with the usage profile and fix what can be optimized.",
        "In the options you choose automatic updates, automatic snapshots and how long they are kept."}

    ''' <summary>
    ''' Checks for a newer version in the background when AutoUpdate is on (OnFadeTick starts it).
    ''' </summary>
    Private UpdateThread As New Threading.Thread(AddressOf StartUpdateAgent)

    'UpdateAgent.exe, beside the program, shows a notice when a newer version is out
    Private Sub StartUpdateAgent()
        ' A failure to start the agent is ignored, so the update check never interrupts the
        ' program.
        Try
            Process.Start(System.IO.Path.Combine(Application.StartupPath, "UpdateAgent.exe"))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the automatic snapshots older than the days of My.Settings.Time.
    ''' </summary>
    Private Sub DeleteOldAutoSnapshots()
        ' The pattern matches only files whose names begin with the automatic snapshot name, so
        ' other snapshots are kept. With Time = 7, a file last written 8 days ago is deleted, and
        ' one written 6 days ago stays.
        If System.IO.Directory.Exists(AppDirectories.SnapshotsPath) Then
            For Each snapshot As String In System.IO.Directory.GetFiles(AppDirectories.SnapshotsPath, AppDirectories.AutoSnapshotName & "*.ssp")
                If System.IO.File.GetLastWriteTime(snapshot) < Date.Now.AddDays(-My.Settings.Time) Then
                    System.IO.File.Delete(snapshot)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills the status labels of the Settings group: usage profile, automatic snapshots,
    ''' automatic updates and export of details.
    ''' </summary>
    Friend Sub UpdateStatus()
        ' Called after every dialog that can change these settings, and at startup.
        UsageProfileStatusLabel.Text = If(AppDirectories.IsConfigured(), "Configured", "Not configured")
        AutoSnapshotsStatusLabel.Text = If(My.Settings.AutoSnapshots, "On", "Off")
        AutoUpdateStatusLabel.Text = If(My.Settings.AutoUpdate, "On", "Off")
        ExportDetailsStatusLabel.Text = If(My.Settings.ExportDetails, "On", "Off")
    End Sub

    Private Sub ShowTip()
        WrapLabel.Text = Tips(TipIndex)
    End Sub

    Private Sub OnNextTip(sender As Object, e As EventArgs) Handles RefreshTimer.Tick, NextTipButton.Click
        ' Shared by the timer and the next button. With eight tips, index 7 wraps to 0.
        TipIndex = (TipIndex + 1) Mod Tips.Length
        ShowTip()
    End Sub

    Private Sub OnPreviousTip(sender As Object, e As EventArgs) Handles PreviousTipButton.Click
        ' Adding the length before subtracting keeps the value non-negative, because VB's Mod
        ' keeps the sign of the dividend. For example, index 0 gives (0 + 8 - 1) Mod 8 = 7.
        TipIndex = (TipIndex + Tips.Length - 1) Mod Tips.Length
        ShowTip()
    End Sub

    ''' <summary>
    ''' Collapses or expands the Settings group as OnToggleStatus does the status group; only the
    ''' Tips group lies below it.
    ''' </summary>
    Private Sub OnToggleSettings(sender As Object, e As EventArgs) Handles SettingsCollapseButton.Click
        If SettingsCollapseButton.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            SettingsGroup.Size = New Size(SettingsGroup.Size.Width, SettingsGroup.Size.Height - SettingsHeight)
            TipsGroup.Location = New Point(TipsGroup.Location.X, TipsGroup.Location.Y - SettingsHeight)
            SettingsCollapseButton.Type = PaletteButtonSpecStyle.RibbonExpand
            My.Settings.ColSettings = True
        Else
            ' Expanding moves the Tips group back down before the Settings group grows, mirroring
            ' the collapse.
            TipsGroup.Location = New Point(TipsGroup.Location.X, TipsGroup.Location.Y + SettingsHeight)
            SettingsGroup.Size = New Size(SettingsGroup.Size.Width, SettingsGroup.Size.Height + SettingsHeight)
            SettingsCollapseButton.Type = PaletteButtonSpecStyle.RibbonMinimize
            My.Settings.ColSettings = False
        End If
    End Sub

    ''' <summary>
    ''' The Tips group is last, so only its own height changes and nothing needs to move.
    ''' </summary>
    Private Sub OnToggleTips(sender As Object, e As EventArgs) Handles TipsCollapseButton.Click
        If TipsCollapseButton.Type = PaletteButtonSpecStyle.RibbonMinimize Then
            TipsGroup.Size = New Size(TipsGroup.Size.Width, TipsGroup.Size.Height - TipsHeight)
            TipsCollapseButton.Type = PaletteButtonSpecStyle.RibbonExpand
            My.Settings.ColTips = True
        Else
            TipsGroup.Size = New Size(TipsGroup.Size.Width, TipsGroup.Size.Height + TipsHeight)
            TipsCollapseButton.Type = PaletteButtonSpecStyle.RibbonMinimize
            My.Settings.ColTips = False
        End If
    End Sub

    ''' <summary>
    ''' Profiles can change the usage profile state, so the status is refreshed after the dialog
    ''' closes.
    ''' </summary>
    Private Sub OnProfilesClick(sender As Object, e As EventArgs) Handles ProfilesButton.Click
        If Not ContentPanel.Visible Then
            HomeButton.PerformClick()
        End If
        My.Forms.FrmProfiles.ShowDialog(Me)
        UpdateStatus()
    End Sub

    ''' <summary>
    ''' Quick optimisation: the manual tune-up view with its default choices applied. The view
    ''' fills its lists when it is shown, so that is let happen before the defaults are set.
    ''' </summary>
    Private Sub OnQuickClick(sender As Object, e As EventArgs) Handles QuickButton.Click
        ManualButton.PerformClick()
        ' Lets pending messages run, so the manual view has loaded its lists before its buttons
        ' are pressed.
        Application.DoEvents()
        My.Forms.FrmManual.BtnDefaults.PerformClick()
        My.Forms.FrmManual.BtnOptimize.PerformClick()
    End Sub

    ''' <summary>
    ''' Applies the profile file named on the command line, as FrmCProfile writes it: after three
    ''' header lines, one "service|start|start" line a service, start 2, 3 or 4 for Automatic,
    ''' Manual or Disabled and 1 for no change. The progress dialog stays until OK.
    ''' </summary>
    Private Sub ApplyProfile()
        Dim worker As New System.ComponentModel.BackgroundWorker()
        AddHandler worker.DoWork, AddressOf ApplyProfileFile
        AddHandler worker.RunWorkerCompleted, AddressOf ApplyProfileCompleted
        ' The path is passed as the worker's argument. ShowDialog blocks here but keeps pumping
        ' messages, so the completion handler can enable the dialog's OK button.
        worker.RunWorkerAsync(My.Application.CommandLineArgs(0))
        My.Forms.FrmProgress.ShowDialog(Me)
    End Sub

    Private Sub ApplyProfileFile(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Dim service As New ServiceControllerEx.ServiceControllerEx()
        ' Skip(3) drops the header lines. Lines without exactly three fields, or whose second
        ' field is not 2, 3 or 4, leave startType as Nothing and are skipped. For example,
        ' "SomeService|4|2" sets Disabled, and "SomeService|1|1" is left alone. The third field is
        ' not read.
        For Each line As String In System.IO.File.ReadAllLines(CStr(e.Argument), System.Text.Encoding.Default).Skip(3)
            Dim fields() As String = line.Split("|"c)
            Dim startType As String = Nothing
            If fields.Length = 3 Then
                Select Case fields(1)
                    Case "2" : startType = "Automatic"
                    Case "3" : startType = "Manual"
                    Case "4" : startType = "Disabled"
                End Select
            End If
            If startType IsNot Nothing Then
                Try
                    ' Any exception while naming or setting a service is swallowed, so the
                    ' remaining lines are still applied. The controller is closed before the next
                    ' service is named.
                    service.ServiceName = fields(0)
                    service.StartupType = startType
                Catch ex As Exception
                End Try
                service.Close()
            End If
        Next
    End Sub

    Private Sub ApplyProfileCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' The worker was created on the UI thread, so this handler runs there and can update the
        ' progress dialog's controls. It marks completion the same way whether DoWork finished or
        ' threw.
        My.Forms.FrmProgress.IconPicture.Image = Resources2.Complete
        My.Forms.FrmProgress.ProgressBar.Value = 100
        My.Forms.FrmProgress.OkButton.Enabled = True
    End Sub

End Class
End Namespace
