' 002 ServicesOptimizer, the main window: start-up layout, groups, tips, command-line switches,
' the sidebar, the menu and the dialogs it opens. The main window is the program's own default
' instance (My.Forms.FrmMain), as its views and dialogs call it. Texts read through ResourceStrings
' are the stand-in's: the number as text.
Imports System.Reflection
Imports ComponentFactory.Krypton.Toolkit
Imports ServicesOptimizer

''' <summary>
''' Each public Sub is a test that starts the shared default main window through Support.StartMain,
''' acts on it through its controls or its handlers called by name, and checks the settings, layout,
''' registry, message texts and dialogs that Support's watcher records. Settings a test depends on
''' are written before StartMain, because the window reads them while it starts.
''' </summary>
Public Class ServicesOptimizerTests

    ''' <summary>
    ''' This is the shared default settings instance, so the values written here are the ones the
    ''' program reads. Each test writes what it relies on rather than trusting earlier values.
    ''' </summary>
    Private ReadOnly Settings As My.MySettings = My.MySettings.Default

    ''' <summary>The 13 settings of the usage profile (0 = not answered yet).</summary>
    Private Sub SetUsageProfile(ByVal value As Byte)
        For Each name As String In {"Printer", "Scanner", "TabletPC", "WinDefender", "WinFirewall", "WinBackup", "Internet", "Network", "WirelessNet", "WinAero", "Compatibility", "MediaCntr", "WinUpdate"}
            ' Tests write 1 so that Auto and Options open without asking for the profile, and 0 to
            ' make them ask.
            Settings(name) = value
        Next
    End Sub

    ''' <summary>Closes each modal dialog of the program as it shows and records its type.</summary>
    Private Function CloseDialogs() As List(Of String)
        ' The caller gets this list back before any dialog shows. The watcher fills it later, so
        ' after its clicks the caller reads the dialogs in the order they appeared.
        Dim seen As New List(Of String)
        ' This replaces any earlier handler. The watcher passes each open modal form on every
        ' tick, so the Visible test skips forms that are not shown, and closing each form keeps it
        ' from being recorded again.
        OnDialog = Sub(f)
                       If Not f.Visible Then Return
                       ' The services manager lists the services on a timer once shown; it is closed before.
                       If TypeOf f Is FrmSrvcMngr Then
                           ' Until its WaitTimer is enabled, the form is skipped and offered again
                           ' on a later tick. Once the timer is enabled, it is turned off so the
                           ' listing never runs, and then the form is recorded and closed.
                           If Not CType(f, FrmSrvcMngr).WaitTimer.Enabled Then Return
                           CType(f, FrmSrvcMngr).WaitTimer.Enabled = False
                       End If
                       seen.Add(f.GetType().Name)
                       f.Close()
                   End Sub
        Return seen
    End Function

    ''' <summary>
    ''' This calls the fade timer's handler once, directly, instead of waiting for the timer that
    ''' StartMain held at Integer.MaxValue. It returns True only when the handler throws an
    ''' ArgumentException; any other exception propagates to the test.
    ''' </summary>
    Private Function FadeTickFails(ByVal main As FrmMain) As Boolean
        ' Full opacity makes this single tick the last step of the fade-in.
        main.Opacity = 1
        Try
            ' Invoke goes through MethodInfo.Invoke, so an exception in the handler arrives
            ' wrapped in a TargetInvocationException, and the filter looks at the inner one.
            Invoke(main, "OnFadeTick", main.FadeTimer, EventArgs.Empty)
        Catch ex As TargetInvocationException When TypeOf ex.InnerException Is ArgumentException
            ' The welcome flag's hidden registry path (stand-in text) is no registry key.
            Return True
        End Try
        ' This is reached when the end step finishes without throwing.
        Return False
    End Function

    ''' <summary>
    ''' Status starts expanded while Settings and Tips start collapsed. The layout checks are bounds
    ''' rather than exact pixels: they only require Tips to have moved up and shrunk.
    ''' </summary>
    Public Sub SavedCollapsedGroupsAreReplayedAtStart()
        Settings.ColStatus = False
        Settings.ColSettings = True
        Settings.ColTips = True
        Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)
        ' The style of each collapse button shows its group's state: RibbonMinimize when expanded,
        ' RibbonExpand when collapsed.
        CheckEqual(PaletteButtonSpecStyle.RibbonMinimize, main.StatusCollapseButton.Type, "status group expanded")
        CheckEqual(PaletteButtonSpecStyle.RibbonExpand, main.SettingsCollapseButton.Type, "settings group collapsed")
        CheckEqual(PaletteButtonSpecStyle.RibbonExpand, main.TipsCollapseButton.Type, "tips group collapsed")
        Check(main.TipsGroup.Top < main.SettingsGroup.Top + 175, "tips group moved up under the collapsed settings group")
        Check(main.TipsGroup.Height < 100, "tips group shrunk")
    End Sub

    Public Sub CollapsingAGroupMovesTheOthersAndIsRemembered()
        Settings.ColStatus = False
        Settings.ColSettings = False
        Settings.ColTips = False
        Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)
        ' The baseline is taken with all three groups expanded, and every later position is
        ' compared with it.
        Dim height As Integer = main.StatusGroup.Height, settingsTop As Integer = main.SettingsGroup.Top, tipsTop As Integer = main.TipsGroup.Top
        main.StatusCollapseButton.PerformClick()
        Check(Settings.ColStatus, "collapse saved")
        ' The shrink is the height Status lost. For example, going from 120 to 30 gives a shrink
        ' of 90, and both lower groups must rise by exactly 90 so the stack keeps its gaps.
        Dim shrink As Integer = height - main.StatusGroup.Height
        Check(shrink > 0, "status group shrunk")
        CheckEqual(settingsTop - shrink, main.SettingsGroup.Top, "settings group moved up")
        CheckEqual(tipsTop - shrink, main.TipsGroup.Top, "tips group moved up")
        ' Expanding again must restore Status' height and Tips' top to the baseline.
        main.StatusCollapseButton.PerformClick()
        Check(Not Settings.ColStatus, "expand saved")
        CheckEqual(height, main.StatusGroup.Height, "status group height back")
        CheckEqual(tipsTop, main.TipsGroup.Top, "tips group back")
    End Sub

    Public Sub TipsRotateWithTheTimerAndTheArrows()
        Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)
        Dim first As Integer = main.TipIndex
        Dim firstText As String = main.WrapLabel.Text
        Check(first >= 0 AndAlso first < 8 AndAlso firstText <> String.Empty, "a tip is shown at start")
        main.NextTipButton.PerformClick()
        ' With 8 tips, the index wraps: from 7, (7 + 1) Mod 8 = 0.
        CheckEqual((first + 1) Mod 8, main.TipIndex, "next tip")
        Check(main.WrapLabel.Text <> firstText, "next tip's text")
        ' Two Previous clicks from first + 1 land on first − 1. The test adds 7 rather than
        ' subtracting 1 to keep the Mod positive, so first = 0 gives 7.
        main.PreviousTipButton.PerformClick()
        main.PreviousTipButton.PerformClick()
        CheckEqual((first + 7) Mod 8, main.TipIndex, "previous tip, wrapping round")
        ' The index now stands at first − 1, so one timer tick brings it back to first, which is
        ' the condition waited for.
        main.RefreshTimer.Interval = 50
        Check(WaitFor(Function() main.TipIndex = first), "the timer shows the next tip")
    End Sub

    Public Sub ViewSwitchesOpenTheirViews()
        ' An answered profile lets the Auto switch open its view without asking first.
        SetUsageProfile(1)
        For Each switch As KeyValuePair(Of String, Type) In {New KeyValuePair(Of String, Type)("-182630250", GetType(FrmAuto)), New KeyValuePair(Of String, Type)("-182630232", GetType(FrmManual)), New KeyValuePair(Of String, Type)("-182630212", GetType(FrmGameMode))}
            ' My.Forms creates a new default instance once the old one is disposed, so each switch
            ' starts a fresh window. With a switch present, StartMain does not wait for start-up.
            Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain, switch.Key)
            CheckEqual(1, main.MdiChildren.Length, switch.Key & ": one view")
            CheckEqual(switch.Value, main.MdiChildren(0).GetType(), switch.Key & ": its view")
            Check(Not main.ContentPanel.Visible, switch.Key & ": main panel hidden")
            ' The window is disposed so that the next iteration's StartMain gets a new instance.
            main.Dispose()
        Next
    End Sub

    Public Sub HomeClosesTheViewAndViewsFollowTheWindowSize()
        SetUsageProfile(1)
        Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)
        main.GameModeButton.PerformClick()
        Dim view As Form = main.MdiChildren(0)
        Dim before As Size = view.Size
        ' The view must grow by the same 40×30 as the window, so a 600×400 view becomes 640×430.
        main.Size = New Size(main.Width + 40, main.Height + 30)
        CheckEqual(New Size(before.Width + 40, before.Height + 30), view.Size, "view resized with the window")
        main.HomeButton.PerformClick()
        Check(main.ContentPanel.Visible, "main panel shown")
        ' The panel is checked at once, but the closing of the view is waited for while pending
        ' messages run.
        Check(WaitFor(Function() main.MdiChildren.Length = 0), "view closed")
    End Sub

    Public Sub HelpWithoutTheHelpFileSaysSo()
        Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)
        main.HelpSpec.PerformClick()
        ' F1 is delivered by calling the key handler through reflection, as the key event would.
        Invoke(main, "HandleHelpKey", main, New KeyEventArgs(Keys.F1))
        ' Both the header button and F1 must show the same message, once each, in that order.
        CheckEqual("-182629216,-182629216", String.Join(",", Support.Messages), "help file missing, from the header and from F1")
    End Sub

    Public Sub OptionsAreSavedAndTheStatusRefreshed()
        SetUsageProfile(1)
        Settings.AutoUpdate = True
        Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)
        CheckEqual("On", main.AutoUpdateStatusLabel.Text, "automatic updates shown on")
        ' The options dialog is modal, so OptionsButton.PerformClick returns only after this
        ' handler has pressed OK and the dialog has closed. That is why the checks after the click
        ' already see the saved value.
        OnDialog = Sub(f)
                       If TypeOf f Is FrmOptions AndAlso f.Visible Then
                           CType(f, FrmOptions).ChkAutoUpdate.Checked = False
                           CType(f, FrmOptions).BtnOK.PerformClick()
                       End If
                   End Sub
        main.OptionsButton.PerformClick()
        Check(Not Settings.AutoUpdate, "automatic updates saved off")
        CheckEqual("Off", main.AutoUpdateStatusLabel.Text, "status refreshed")
    End Sub

    Public Sub UsageProfileIsAskedBeforeAutoAndOptionsWhileUnset()
        SetUsageProfile(0)
        Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)
        CheckEqual("Not configured", main.UsageProfileStatusLabel.Text, "status of the usage profile")
        ' CloseDialogs closes the profile dialog without an answer, so the profile stays unset. An
        ' FrmOptions entry in the list, or an open view, would show that a button went on
        ' regardless.
        Dim seen As List(Of String) = CloseDialogs()
        main.AutoButton.PerformClick()
        main.OptionsButton.PerformClick()
        CheckEqual("FrmUsrProfile,FrmUsrProfile", String.Join(",", seen), "usage profile asked, and nothing more when cancelled")
        CheckEqual(0, main.MdiChildren.Length, "no view opened")
    End Sub

    Public Sub SidebarAndMenuOpenTheirDialogs()
        Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)
        Dim seen As List(Of String) = CloseDialogs()
        main.AboutButton.PerformClick()
        main.ProfileDemoButton.PerformClick()
        main.ProfilesButton.PerformClick()
        main.UsageProfileButton.PerformClick()
        main.LicenseSpec.PerformClick()
        ' The menu's handlers are called by name with the window as sender.
        For Each handler As String In {"OnServicesManagerClick", "OnDiagnosticsClick", "OnCreditsClick", "OnReadmeClick", "OnOpenFolderClick"}
            Invoke(main, handler, main, EventArgs.Empty)
        Next
        ' The order follows the calls. LicenseSpec opens FrmUpgrade, and Credits opens FrmAbout,
        ' which is why FrmAbout appears twice.
        CheckEqual("FrmAbout,FrmProfileDemo,FrmProfiles,FrmUsrProfile,FrmUpgrade,FrmSrvcMngr,FrmDiagnostics,FrmAbout", String.Join(",", seen), "dialogs in order")
        ' Readme and Open Folder show message boxes instead of dialogs, so they appear only in
        ' Messages.
        CheckEqual("-182631495,-182617119", String.Join(",", Support.Messages), "readme and folder missing")
    End Sub

    Public Sub LicenceDialogRemembersDoNotShow()
        Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)
        OnDialog = Sub(f)
                       If TypeOf f Is FrmUpgrade AndAlso f.Visible Then
                           ' The box is ticked before closing, so the close is what must save the
                           ' choice.
                           CType(f, FrmUpgrade).ChkHideDlg.Checked = True
                           f.Close()
                       End If
                   End Sub
        main.LicenseSpec.PerformClick()
        ' GetValue returns the default 0 when the value is absent, so reading 1 proves that the
        ' dialog wrote it.
        CheckEqual(1, CInt(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\NORLAFEN Software\Services Optimizer", "Do not show upgrade dlg", 0)), "choice saved")
    End Sub

    Public Sub OldAutomaticSnapshotsAreDeletedAfterTheirDays()
        Settings.Time = 14
        Settings.AutoUpdate = False
        Directory.CreateDirectory(AppDirectories.SnapshotsPath)
        Dim oldAuto As String = AppDirectories.SnapshotsPath & AppDirectories.AutoSnapshotName & "old.ssp"
        Dim newAuto As String = AppDirectories.SnapshotsPath & AppDirectories.AutoSnapshotName & "new.ssp"
        Dim oldOwn As String = AppDirectories.SnapshotsPath & "Mine.ssp"
        For Each file As String In {oldAuto, newAuto, oldOwn}
            ' Identical contents leave the name and the last-write time as the only differences
            ' between the files.
            IO.File.WriteAllText(file, "1.2!x!" & Date.Now.ToString() & "!")
        Next
        ' Fifteen days is past the 14 set above. Mine.ssp has the same age but lacks the
        ' automatic-snapshot prefix, so only oldAuto may go.
        IO.File.SetLastWriteTime(oldAuto, Date.Now.AddDays(-15))
        IO.File.SetLastWriteTime(oldOwn, Date.Now.AddDays(-15))
        ' The file checks run after the end step has thrown, so the deletion must happen before
        ' that point.
        Check(FadeTickFails(StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)), "end of the fade-in reads the hidden welcome flag")
        Check(Not IO.File.Exists(oldAuto), "old automatic snapshot deleted")
        Check(IO.File.Exists(newAuto), "recent automatic snapshot kept")
        Check(IO.File.Exists(oldOwn), "own profile kept")
    End Sub

    Public Sub UpdateCheckStartsUpdateAgentWhenAutoUpdateIsOn()
        Settings.Time = 0
        Settings.AutoUpdate = True
        Check(FadeTickFails(StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)), "end of the fade-in reads the hidden welcome flag")
        ' The wait is shortened to 5000 ms. Running finds the process by scanning the command
        ' lines under /proc.
        Check(WaitFor(Function() Running("UpdateAgent.exe").Count > 0, 5000), "UpdateAgent.exe started")
        ' The started processes are killed so they do not outlive the test. A process that exits
        ' between the scan and Kill makes Kill throw, and that is ignored.
        For Each pid As Integer In Running("UpdateAgent.exe")
            Try
                Process.GetProcessById(pid).Kill()
            Catch ex As Exception
            End Try
        Next
    End Sub

    Public Sub GameModeOptionsAreSaved()
        Settings.GMPrinter = False
        Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)
        main.GameModeButton.PerformClick()
        Dim view As FrmGameMode = CType(main.MdiChildren(0), FrmGameMode)
        ' Ticking the box must save the setting immediately, with no save step.
        view.ChkPrinter.Checked = True
        Check(Settings.GMPrinter, "printer option saved")
        ' Closing the view must return to the main panel.
        view.CloseButton.PerformClick()
        Check(main.ContentPanel.Visible, "back on the main panel")
    End Sub

End Class
