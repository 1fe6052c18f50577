' 002 ServicesOptimizer, the automatic and the manual tune-up views (FrmAuto, FrmManual), opened
' from the main window as its users open them, and the progress dialog they share. The views name
' their services (and FrmAuto its usage-profile keys) through hidden texts: with the stand-in these
' are the numbers as text, so the tests enter stand-in services (and settings) under those numbers.
Imports Microsoft.Win32
Imports ServicesOptimizer

''' <summary>
''' Each test writes services into the registry under the names the views use, drives a view from
''' the main window, and reads back each service's Start value and status through
''' Support.StartAndStatus.
''' </summary>
Public Class TuneUpTests

    Private ReadOnly Settings As My.MySettings = My.MySettings.Default

    ''' <summary>Starts the main window (My.Forms.FrmMain) with the given command line, the usage profile answered.</summary>
    Private Function StartMain(ParamArray args() As String) As FrmMain
        ' All 13 profile settings are answered with 1, so Auto and Options open without the
        ' profile dialog.
        For Each name As String In {"Printer", "Scanner", "TabletPC", "WinDefender", "WinFirewall", "WinBackup", "Internet", "Network", "WirelessNet", "WinAero", "Compatibility", "MediaCntr", "WinUpdate"}
            Settings(name) = CByte(1)
        Next
        ' AutoOptimize and UnattendedAutoOptimisation expect this value to disable the
        ' compatibility service.
        Settings.Compatibility = 2
        ' With AutoSnapshots off, FrmAuto takes no snapshot.
        ' AutomaticSnapshotIsTakenBeforeTheNoticeFlagIsRead turns it back on after start.
        Settings.AutoSnapshots = False
        Settings.ExportDetails = True
        ' WaitInterval 0 keeps runs short. SecondRunWhileTuningIsRefused raises it to 1500 after
        ' start so that a run lasts long enough to be overlapped.
        Settings("WaitInterval") = 0
        Return Support.StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain, args)
    End Function

    ''' <summary>Enters a service into the stand-in's table (the registry), or resets it.</summary>
    Private Sub AddService(ByVal name As String, ByVal start As Integer, ByVal running As Boolean)
        ServiceControllerEx.ServiceControllerEx.GetServices()
        ' CreateSubKey also opens an existing key, so calling AddService again for a name
        ' overwrites its three values.
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Services\" & name)
            key.SetValue("DisplayName", "Service " & name)
            ' The value is stored as a DWord, which StartType reads back with CInt.
            key.SetValue("Start", start, RegistryValueKind.DWord)
            ' 4 and 1 follow the Win32 service states running and stopped, and StartAndStatus
            ' shows them as Running and Stopped.
            key.SetValue("StandInStatus", If(running, 4, 1), RegistryValueKind.DWord)
        End Using
    End Sub

    ''' <summary>
    ''' Waits for the progress dialog to complete, then presses its report link (which writes the
    ''' report and closes it) or its OK button. Returns the report's text, or Nothing.
    ''' </summary>
    Private Function CompleteProgress(ByVal useReport As Boolean) As Func(Of String)
        ' Both variables are captured by the two closures: the dialog handler writes them, and the
        ' returned function reads them.
        Dim report As String = Nothing
        Dim closed As Boolean
        OnDialog = Sub(f)
                       Dim progress As FrmProgress = TryCast(f, FrmProgress)
                       ' An enabled OK button marks a completed run. Until then, the dialog is
                       ' skipped on each watcher tick.
                       If progress Is Nothing OrElse Not progress.Visible OrElse Not progress.OkButton.Enabled Then Return
                       If useReport Then
                           Check(progress.ServiceReportLink.Visible, "report link shown")
                           ' The backup files are listed before the click so that the one new file
                           ' is the report. Single throws if the click wrote no file or more than
                           ' one.
                           Dim before As String() = If(Directory.Exists(AppDirectories.BackupPath), Directory.GetFiles(AppDirectories.BackupPath), New String() {})
                           ' The link's OnClick is raised through reflection, as a user's click
                           ' would raise it.
                           Invoke(progress.ServiceReportLink, "OnClick", EventArgs.Empty)
                           Dim written As String = Directory.GetFiles(AppDirectories.BackupPath).Except(before).Single()
                           report = File.ReadAllText(written, System.Text.Encoding.Default)
                       Else
                           progress.OkButton.PerformClick()
                       End If
                       ' closed is set only after the report or OK step, so the returned function
                       ' cannot succeed before that step has happened.
                       closed = True
                   End Sub
        ' The caller must call CompleteProgress before starting the run, because the modal dialog
        ' blocks the click until it closes. The order is CompleteProgress(True), then the optimize
        ' click, then finish().
        Return Function()
                   ' The check looks at My.Forms.FrmProgress, so it requires the views to show the
                   ' default instance of the dialog.
                   Check(WaitFor(Function() closed AndAlso Not My.Forms.FrmProgress.Visible), "progress dialog completed and closed")
                   Return report
               End Function
    End Function

    Public Sub ManualViewShowsStartTypesInfoUnlockAndDefaults()
        AddService("-182644876", 4, False)   ' CboThemes, first in the Performance list
        AddService("-182648649", 2, True)    ' CboMediaShare
        AddService("-182648470", 3, False)   ' CboSecCntr, locked
        Dim main As FrmMain = StartMain()
        main.ManualButton.PerformClick()
        Dim view As FrmManual = CType(main.MdiChildren.Single(), FrmManual)
        ' The view fills its combos after it shows, so the first one is waited for. Index 2 is
        ' Disabled, with 0 Automatic and 1 Manual, as the next two checks show.
        Check(WaitFor(Function() view.CboThemes.SelectedIndex = 2), "disabled service shown as Disabled")
        CheckEqual(0, view.CboMediaShare.SelectedIndex, "automatic service")
        CheckEqual(1, view.CboSecCntr.SelectedIndex, "manual service")
        ' CboWinAero's service was never added, so its combo is disabled at index 3.
        Check(Not view.CboWinAero.Enabled AndAlso view.CboWinAero.SelectedIndex = 3, "service not installed: not available")
        CheckEqual("-182644876", view.TxtSrvcName.Text, "info box: first service")
        CheckEqual("Service -182644876", view.TxtSrvcDisplay.Text, "info box: display name")
        CheckEqual("Stopped", view.TxtSrvcStatus.Text, "info box: status")
        Check(Not view.CboSecCntr.Enabled, "locked")
        ' BtnLock enables the locked combos but leaves the combos of missing services disabled.
        view.BtnLock.PerformClick()
        Check(view.CboSecCntr.Enabled, "unlocked")
        Check(Not view.CboWinUpdate.Enabled, "unlocking keeps a missing service unavailable")
        view.BtnDefaults.PerformClick()
        ' Defaults must give Themes 0, MediaShare 1 and SecCntr 0, including SecCntr, which is
        ' unlocked. The expected text reads "0 1 0".
        CheckEqual("0 1 0", view.CboThemes.SelectedIndex & " " & view.CboMediaShare.SelectedIndex & " " & view.CboSecCntr.SelectedIndex, "defaults, the unlocked ones too")
    End Sub

    Public Sub ManualOptimizeChangesServicesAndWritesTheReport()
        AddService("-182644876", 4, False)   ' CboThemes
        AddService("-182648649", 2, True)    ' CboMediaShare
        AddService("-182648470", 2, True)    ' CboSecCntr
        Dim main As FrmMain = StartMain()
        main.ManualButton.PerformClick()
        Dim view As FrmManual = CType(main.MdiChildren.Single(), FrmManual)
        Check(WaitFor(Function() view.CboThemes.SelectedIndex = 2), "view filled")
        ' The changes are Themes from Disabled to Automatic, MediaShare from Automatic to
        ' Disabled, and, once unlocked, SecCntr from Automatic to Manual.
        view.CboThemes.SelectedIndex = 0
        view.CboMediaShare.SelectedIndex = 2
        view.BtnLock.PerformClick()
        view.CboSecCntr.SelectedIndex = 1
        Dim finish As Func(Of String) = CompleteProgress(True)
        view.BtnOptimize.PerformClick()
        Dim report As String = finish()
        CheckEqual("2 Running", StartAndStatus("-182644876"), "automatic and started")
        CheckEqual("4 Stopped", StartAndStatus("-182648649"), "disabled and stopped")
        ' Setting Manual changes the Start value but leaves the running service running.
        CheckEqual("3 Running", StartAndStatus("-182648470"), "manual, left running")
        ' The report lists each changed service with its registry key, its display name and its
        ' new start type.
        Check(report.Contains("[HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\-182644876],Service -182644876,""automatic"""), "report: automatic line")
        Check(report.Contains("[HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\-182648470],Service -182648470,""manual"""), "report: manual line")
        Check(report.Contains("[HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\-182648649],Service -182648649,""disabled"""), "report: disabled line")
    End Sub

    Public Sub AutoOptimizeAppliesTheUsageProfileAtBothLevels()
        ' The usage profile as FrmAuto reads it: under hidden keys, here the stand-in's numbers
        ' (all entered before the first is set: a new one reloads the values).
        Dim profile As New Dictionary(Of String, Byte) From {{"-182631432", 1}, {"-182631659", 2}}
        ' Only keys that are not yet in Settings.Properties are added. Each copies the Printer
        ' property as its template, so it takes that setting's type and default.
        For Each key As String In profile.Keys.Where(Function(k) Settings.Properties(k) Is Nothing).ToList()
            Settings.Properties.Add(New Configuration.SettingsProperty(Settings.Properties("Printer")) With {.Name = key})
        Next
        For Each key As String In profile.Keys
            Settings(key) = profile(key)
        Next
        AddService("-182631446", 3, False)   ' read under -182631432: 1 = automatic
        AddService("-182631674", 2, True)    ' read under -182631659: 2 = manual
        AddService("-182631336", 2, True)    ' the compatibility service
        AddService("-182630939", 2, True)    ' disabled at the maximum level only
        Dim main As FrmMain = StartMain()
        main.AutoButton.PerformClick()
        Dim view As FrmAuto = CType(main.MdiChildren.Single(), FrmAuto)
        ' The view checks the minimum level after it shows, so the check waits for it.
        Check(WaitFor(Function() view.MinOptimizeRadio.Checked), "minimum level chosen at start")
        Dim finish As Func(Of String) = CompleteProgress(False)
        view.OptimizeButton.PerformClick()
        ' With OK pressed, no report is written and the returned text is not needed.
        finish()
        CheckEqual("2 Running", StartAndStatus("-182631446"), "automatic and started")
        CheckEqual("3 Stopped", StartAndStatus("-182631674"), "manual and stopped")
        CheckEqual("4 Stopped", StartAndStatus("-182631336"), "compatibility 2: disabled")
        CheckEqual("2 Running", StartAndStatus("-182630939"), "minimum level leaves it")
        ' The second run uses the same view with the maximum level and writes a report.
        view.MaxOptimizeRadio.Checked = True
        finish = CompleteProgress(True)
        view.OptimizeButton.PerformClick()
        Dim report As String = finish()
        CheckEqual("4 Stopped", StartAndStatus("-182630939"), "maximum level disables it")
        ' The service name and its display name appear between resource texts in the log line.
        Check(report.Contains("-182630674-182630939-182630657Service -182630939-182630526"), "log line of the maximum level in the report")
        Check(report.Contains("-182630674-182631446-182630657Service -182631446-182630897"), "log line of the automatic service in the report")
    End Sub

    Public Sub SecondRunWhileTuningIsRefused()
        AddService("-182644876", 3, False)
        Dim main As FrmMain = StartMain()
        ' This is raised after StartMain, which writes 0, so that the first run lasts long enough
        ' for a second click to land during it.
        Settings("WaitInterval") = 1500
        main.ManualButton.PerformClick()
        Dim view As FrmManual = CType(main.MdiChildren.Single(), FrmManual)
        Check(WaitFor(Function() view.CboThemes.SelectedIndex = 1), "view filled")
        Dim tried As Boolean
        OnDialog = Sub(f)
                       If TypeOf f Is FrmProgress AndAlso f.Visible Then
                           If Not tried Then
                               ' tried is set before posting, so the second click is made only
                               ' once.
                               tried = True
                               ' Posted, so that its message box is answered like any other.
                               view.BeginInvoke(Sub() Invoke(view, "BtnOptimize_Click", view.BtnOptimize, EventArgs.Empty))
                           ElseIf CType(f, FrmProgress).OkButton.Enabled Then
                               ' On later ticks, the first run's dialog is closed once its OK
                               ' button is enabled.
                               CType(f, FrmProgress).OkButton.PerformClick()
                           End If
                       End If
                   End Sub
        ' The click returns after the modal progress dialog has closed, so tried and Messages are
        ' complete by then.
        view.BtnOptimize.PerformClick()
        Check(tried, "second run tried while the first ran")
        ' The refusal must be the only message box shown during the whole run.
        CheckEqual("В процессе оптимизации. Пожалуйста ждите !!!", String.Join(",", Support.Messages), "refused with a message")
    End Sub

    Public Sub AutomaticSnapshotIsTakenBeforeTheNoticeFlagIsRead()
        AddService("-182631336", 2, True)
        Dim main As FrmMain = StartMain()
        ' This is turned on after StartMain, which writes False.
        Settings.AutoSnapshots = True
        main.AutoButton.PerformClick()
        Dim view As FrmAuto = CType(main.MdiChildren.Single(), FrmAuto)
        ' Only automatic-snapshot files are counted, and the count is 0 when the folder does not
        ' exist yet.
        Dim before As Integer = If(Directory.Exists(AppDirectories.SnapshotsPath), Directory.GetFiles(AppDirectories.SnapshotsPath, AppDirectories.AutoSnapshotName & "*.ssp").Length, 0)
        Dim failed As Boolean
        Try
            ' The click handler runs on this thread, so its exception comes out of PerformClick.
            view.OptimizeButton.PerformClick()
        Catch ex As ArgumentException
            ' The notice's flag sits under a hidden registry path, which the stand-in's text is not.
            failed = True
        End Try
        Check(failed, "hidden registry path read")
        CheckEqual(before + 1, Directory.GetFiles(AppDirectories.SnapshotsPath, AppDirectories.AutoSnapshotName & "*.ssp").Length, "automatic snapshot saved")
        ' The worker never started, so the snapshot is taken before the read that throws, and the
        ' tune-up would have come after it.
        Check(Not view.AutoTuneWorker.IsBusy, "no change started")
    End Sub

    Public Sub LinksAndCloseButtonsGoWhereTheySay()
        Dim main As FrmMain = StartMain()
        Dim seen As New List(Of String)
        ' Each visible modal dialog is recorded and closed.
        OnDialog = Sub(f)
                       If f.Visible Then
                           seen.Add(f.GetType().Name)
                           f.Close()
                       End If
                   End Sub
        main.AutoButton.PerformClick()
        Dim auto As FrmAuto = CType(main.MdiChildren.Single(), FrmAuto)
        ' ProfileLink opens the profile dialog. ManualTuneLink replaces the automatic view with
        ' the manual one.
        Invoke(auto.ProfileLink, "OnClick", EventArgs.Empty)
        Invoke(auto.ManualTuneLink, "OnClick", EventArgs.Empty)
        Check(WaitFor(Function() main.MdiChildren.Length = 1 AndAlso TypeOf main.MdiChildren(0) Is FrmManual), "manual view instead of the automatic one")
        Dim manual As FrmManual = CType(main.MdiChildren(0), FrmManual)
        ' BtnCProfile opens FrmCProfile, which the handler closes.
        manual.BtnCProfile.PerformClick()
        manual.BtnClose.PerformClick()
        Check(main.ContentPanel.Visible AndAlso WaitFor(Function() main.MdiChildren.Length = 0), "manual view closed to the main panel")
        main.AutoButton.PerformClick()
        CType(main.MdiChildren.Single(), FrmAuto).CloseButton.PerformClick()
        Check(main.ContentPanel.Visible AndAlso WaitFor(Function() main.MdiChildren.Length = 0), "automatic view closed to the main panel")
        CheckEqual("FrmUsrProfile,FrmCProfile", String.Join(",", seen), "dialogs of the links")
    End Sub

    Public Sub QuickOptimisationAppliesTheManualDefaults()
        AddService("-182644876", 4, False)   ' CboThemes: default automatic
        AddService("-182648577", 2, True)    ' CboDefrag: default manual
        Dim main As FrmMain = StartMain()
        ' The handler must be in place before the click, because Quick shows the modal progress
        ' dialog.
        Dim finish As Func(Of String) = CompleteProgress(False)
        main.QuickButton.PerformClick()
        finish()
        CheckEqual("2 Running", StartAndStatus("-182644876"), "automatic and started")
        ' The manual default leaves a running service running.
        CheckEqual("3 Running", StartAndStatus("-182648577"), "manual")
    End Sub

    Public Sub UnattendedAutoOptimisationRunsToTheEnd()
        AddService("-182631336", 2, True)    ' the compatibility service
        ' Errors in the window's messages are recorded, as Windows' exception dialog would let
        ' the program go on; without a handler Mono answers them with Application.Exit.
        Dim errors As New List(Of Exception)
        Dim record As Threading.ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception)
        AddHandler Application.ThreadException, record
        Try
            Dim finish As Func(Of String) = CompleteProgress(False)
            ' With a switch, StartMain does not wait for start-up, and the run goes on by itself
            ' to the progress dialog, which finish waits for.
            StartMain("-182617659")
            finish()
            CheckEqual("4 Stopped", StartAndStatus("-182631336"), "compatibility 2: disabled")
            ' The closing at the end reads the licence notice's flag under a hidden registry path.
            Check(WaitFor(Function() errors.Any(Function(x) TypeOf x Is ArgumentException AndAlso x.StackTrace.Contains("ConfirmClose"))), "closed, up to the hidden registry path")
        Finally
            ' Removing the handler in Finally keeps it from outliving this test even when a check
            ' throws.
            RemoveHandler Application.ThreadException, record
        End Try
    End Sub

End Class
