' 002 ServicesOptimizer: the services manager (FrmSrvcMngr) with adding a service (FrmSrvcAdd) and
' the backup (FrmCSnapshot), and the diagnostics (FrmDiagnostics), on the service-manager and sc.exe
' stand-ins. Texts read through ResourceStrings are the stand-in's: the number as text.
Imports ComponentFactory.Krypton.Toolkit
Imports Microsoft.Win32
Imports ServicesOptimizer
Imports Msg = ServicesOptimizer.Messages

Public Class ServicesManagerTests

    ''' <summary>
    ''' Full key path with the hive name, as Registry.GetValue requires.
    ''' </summary>
    Private Const Services As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\"
    ''' <summary>
    ''' Settings that some tests change and put back before they end.
    ''' </summary>
    Private ReadOnly Settings As My.MySettings = My.MySettings.Default

    ''' <summary>
    ''' Uses the default instance of My.Forms; the list counts as loaded once the wait timer has
    ''' stopped and the list is visible.
    ''' </summary>
    Private Function OpenManager() As FrmSrvcMngr
        Dim manager As FrmSrvcMngr = My.MyProject.Forms.FrmSrvcMngr
        manager.Show()
        Check(WaitFor(Function() Not manager.WaitTimer.Enabled AndAlso manager.ServicesList.Visible), "services listed")
        Return manager
    End Function

    Private Function Row(ByVal manager As FrmSrvcMngr, ByVal service As String) As ListViewItem
        ' Matches on the service-name column (SubItems(1)) and returns Nothing when no row has it,
        ' which the delete test relies on.
        Return manager.ServicesList.Items.Cast(Of ListViewItem)().FirstOrDefault(Function(item) item.SubItems(1).Text = service)
    End Function

    Private Function Choose(ByVal manager As FrmSrvcMngr, ByVal service As String) As ListViewItem
        ' Selecting the row fires the form's selection handling, which sets the buttons and
        ' start-type marks that the tests then read.
        Choose = Row(manager, service)
        Choose.Selected = True
    End Function

    ''' <summary>Puts a service of the stand-in's table in the state a test starts from.</summary>
    Private Sub SetService(ByVal service As String, ByVal type As String, ByVal running As Boolean)
        ' The start type is written first, so a disabled service can be started below.
        Dim controller As New ServiceControllerEx.ServiceControllerEx() With {.ServiceName = service}
        controller.StartupType = type
        ' A paused service is continued first, so it can then be handled as running: kept, or
        ' stopped.
        If controller.Status = ServiceProcess.ServiceControllerStatus.Paused Then controller.Continue()
        ' Only the Stopped and Running states are acted on; any other state is left as it is.
        If running AndAlso controller.Status = ServiceProcess.ServiceControllerStatus.Stopped Then controller.Start()
        If Not running AndAlso controller.Status = ServiceProcess.ServiceControllerStatus.Running Then controller.Stop()
    End Sub

    Private Sub RunSc(ByVal arguments As String)
        ' Output is redirected and never read; the call only waits for sc.exe to exit.
        Process.Start(New ProcessStartInfo("sc.exe", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}).WaitForExit()
    End Sub

    ''' <summary>Takes services out of the stand-in's table; the returned action puts them back.</summary>
    Private Function TakeOut(ByVal names As IEnumerable(Of String)) As Action
        ' Empty action, so Delegate.Combine always has a base and the result can be called even
        ' when no key was taken out.
        Dim restore As Action = Sub()
                                End Sub
        For Each name As String In names
            Dim path As String = "SYSTEM\CurrentControlSet\Services\" & name
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(path)
                ' A name that has no key is skipped, so the returned action neither recreates nor
                ' touches it.
                If key Is Nothing Then Continue For
                ' Each value is saved with its kind and without expanding environment names, so
                ' expandable strings are written back exactly as stored.
                Dim values = key.GetValueNames().Select(Function(v) Tuple.Create(v, key.GetValue(v, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames), key.GetValueKind(v))).ToList()
                ' Every key adds its own rebuild to the chain; calling restore recreates the keys
                ' in the order they were taken out.
                restore = [Delegate].Combine(restore, New Action(Sub()
                    Using back As RegistryKey = Registry.LocalMachine.CreateSubKey(path)
                        values.ForEach(Sub(v) back.SetValue(v.Item1, v.Item2, v.Item3))
                    End Using
                End Sub))
            End Using
            ' DeleteSubKeyTree removes the key together with its subkeys, while the restore
            ' rebuilds only the key's own values.
            Registry.LocalMachine.DeleteSubKeyTree(path)
        Next
        Return restore
    End Function

    ''' <summary>
    ''' Works the dialog of type T, once shown, one step at a time from its own message loop, so
    ''' that the message box of a step is answered before the next.
    ''' </summary>
    Private Sub Steps(Of T As Form)(ParamArray ByVal actions() As Action(Of T))
        ' Shared by the handler's closure across calls: done counts the actions already run, and
        ' busy and seen gate the next step.
        Dim done As Integer = 0, busy As Boolean = False, seen As Boolean = False
        OnDialog = Sub(f)
            ' Other forms, hidden forms, a step still running or a finished list all leave the
            ' dialog untouched.
            If Not TypeOf f Is T OrElse Not f.Visible OrElse busy OrElse done = actions.Length Then Return
            ' The first sight only lets its Shown handler run.
            If Not seen Then seen = True : Return
            busy = True
            ' The step runs on the form's own thread inside its modal loop; busy is cleared only
            ' after the step returns, that is after its message box is answered.
            f.BeginInvoke(New MethodInvoker(Sub()
                actions(done)(CType(f, T))
                done += 1
                busy = False
            End Sub))
        End Sub
    End Sub

    Public Sub ManagerFromTheMenuListsEveryServiceWithStatusAndStartType()
        SetService("Spooler", "Automatic", True)
        SetService("wuauserv", "Manual", False)
        SetService("Browser", "Disabled", False)
        ' FrmMain is started as the program starts it, using its default instance.
        Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)
        Dim manager As FrmSrvcMngr = Nothing
        OnDialog = Sub(f)
            ' The manager is kept and closed only once its wait timer has stopped, so the list is
            ' complete when it is read.
            If TypeOf f Is FrmSrvcMngr AndAlso f.Visible AndAlso Not CType(f, FrmSrvcMngr).WaitTimer.Enabled Then manager = CType(f, FrmSrvcMngr) : f.Close()
        End Sub
        ' Calls the menu handler directly; the manager shows modally and returns when the handler
        ' above closes it.
        Invoke(main, "OnServicesManagerClick", main, EventArgs.Empty)
        Check(manager IsNot Nothing, "services manager shown from the menu")
        Dim count As Integer = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services").SubKeyCount
        CheckEqual(count, manager.ServicesList.Items.Count, "every service listed")
        ' The label must be the resource text with the service count appended to it directly.
        CheckEqual("-182634212" & count, manager.ServiceCountLabel.Text, "count shown")
        For Each expected As String In {"Print Spooler|Spooler|Running|Automatic", "Windows Update|wuauserv|Stopped|Manual", "Computer Browser|Browser|Stopped|Disabled"}
            Dim item As ListViewItem = Row(manager, expected.Split("|"c)(1))
            ' First four columns: display name, service name, status, start type.
            CheckEqual(expected, String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(4).Select(Function(s) s.Text)), "row")
        Next
        ' Once loading is done, exactly one row is selected.
        CheckEqual(1, manager.ServicesList.SelectedItems.Count, "a row selected")
    End Sub

    Public Sub SelectedRowSetsTheButtonsAndStartupMarks()
        SetService("LanmanServer", "Automatic", True)
        SetService("PlugPlay", "Manual", True)
        SetService("Browser", "Disabled", False)
        Dim manager As FrmSrvcMngr = OpenManager()
        Choose(manager, "LanmanServer")
        ' LanmanServer accepts pause, PlugPlay does not, and Browser is stopped, so each row
        ' enables a different set of buttons.
        Check(manager.StopButton.Enabled = ButtonEnabled.True AndAlso manager.PauseButton.Enabled = ButtonEnabled.True AndAlso manager.StartButton.Enabled = ButtonEnabled.False, "running, can pause: stop and pause")
        Check(manager.AutomaticMenuItem.Checked AndAlso Not manager.ManualMenuItem.Checked, "automatic marked")
        Choose(manager, "PlugPlay")
        Check(manager.StopButton.Enabled = ButtonEnabled.True AndAlso manager.PauseButton.Enabled = ButtonEnabled.False, "running, cannot pause: no pause")
        Check(manager.ManualMenuItem.Checked AndAlso Not manager.AutomaticMenuItem.Checked, "manual marked")
        Choose(manager, "Browser")
        Check(manager.StartButton.Enabled = ButtonEnabled.True AndAlso manager.StopButton.Enabled = ButtonEnabled.False AndAlso Not manager.ResumeMenuItem.Enabled, "stopped: start only")
        Check(manager.DisabledMenuItem.Checked, "disabled marked")
    End Sub

    Public Sub ButtonsPauseResumeRestartStopAndStartTheService()
        SetService("LanmanServer", "Automatic", True)
        SetService("W32Time", "Manual", False)
        Dim manager As FrmSrvcMngr = OpenManager()
        Dim item As ListViewItem = Choose(manager, "LanmanServer")
        manager.PauseButton.PerformClick()
        Check(WaitFor(Function() item.SubItems(2).Text = "Paused") AndAlso manager.ResumeMenuItem.Enabled, "paused, resume offered")
        manager.ResumeMenuItem.PerformClick()
        Check(WaitFor(Function() item.SubItems(2).Text = "Running"), "resumed")
        manager.RestartMenuItem.PerformClick()
        ' While restarting, the status column shows the resource text instead of a service state.
        CheckEqual("-182638658", item.SubItems(2).Text, "restarting")
        ' Another row chosen while the service restarts doesn't take over the restart.
        Check(WaitFor(Function() StartAndStatus("LanmanServer") = "2 Stopped"), "stopped for the restart")
        Choose(manager, "W32Time")
        Check(WaitFor(Function() item.SubItems(2).Text = "Running"), "restarted")
        ' "3 Stopped" shows that W32Time was left Manual and stopped while the restart finished on
        ' LanmanServer.
        CheckEqual("2 Running|3 Stopped", StartAndStatus("LanmanServer") & "|" & StartAndStatus("W32Time"), "the restarted service, the one chosen meanwhile")
        Choose(manager, "LanmanServer")
        manager.StopButton.PerformClick()
        Check(WaitFor(Function() item.SubItems(2).Text = "Stopped") AndAlso manager.StartButton.Enabled = ButtonEnabled.True, "stopped, start offered")
        ' Start or resume is chosen by comparing the row's status with a hidden text: with the
        ' stand-in's text a stopped service is resumed, which it refuses.
        manager.StartButton.PerformClick()
        Check(WaitFor(Function() item.SubItems(2).Text = "Stopped"), "start refused")
        ' The refused start leaves LanmanServer stopped, so it is started again for later tests.
        SetService("LanmanServer", "Automatic", True)
    End Sub

    Public Sub StopAfterASortStopsTheSelectedService()
        SetService("Dnscache", "Automatic", True)
        Dim manager As FrmSrvcMngr = OpenManager()
        Dim item As ListViewItem = Choose(manager, "Dnscache")
        ' Two clicks on the first column sort the rows and then reverse them, so Dnscache's row
        ' moves while it stays selected.
        For Each column As Integer In {0, 0}
            Invoke(manager, "ClickedColumn", manager.ServicesList, New ColumnClickEventArgs(column))
        Next
        manager.StopButton.PerformClick()
        Check(WaitFor(Function() item.SubItems(2).Text = "Stopped"), "the selected row stopped")
        ' Reads the service itself as well as the row, so stopping some other service at the old
        ' position would fail here.
        CheckEqual(ServiceProcess.ServiceControllerStatus.Stopped, New ServiceControllerEx.ServiceControllerEx() With {.ServiceName = "Dnscache"}.Status, "the selected service stopped")
        ' Dnscache is started again so later tests find it running.
        SetService("Dnscache", "Automatic", True)
    End Sub

    Public Sub StartupTypeIsSetShownAndHighlighted()
        SetService("W32Time", "Manual", False)
        Dim manager As FrmSrvcMngr = OpenManager()
        ' Highlighting is switched on before a row is chosen; Manual rows get LemonChiffon and
        ' Disabled rows MistyRose.
        manager.HighlightButton.PerformClick()
        Dim item As ListViewItem = Choose(manager, "W32Time")
        CheckEqual(Color.LemonChiffon, item.BackColor, "manual highlighted")
        manager.AutomaticMenuItem.PerformClick()
        ' Start 2 in the registry and "Automatic" in the row's start-type column.
        CheckEqual("2 Automatic", StartType("W32Time") & " " & item.SubItems(3).Text, "automatic saved and shown")
        manager.DisabledMenuItem.PerformClick()
        CheckEqual("4 Disabled", StartType("W32Time") & " " & item.SubItems(3).Text, "disabled saved and shown")
        Check(manager.DisabledMenuItem.Checked AndAlso Not manager.AutomaticMenuItem.Checked AndAlso item.BackColor = Color.MistyRose, "disabled marked and highlighted")
        manager.ManualMenuItem.PerformClick()
        CheckEqual(3, StartType("W32Time"), "manual saved")
        ' W32Time is removed from the service table, and the Finally puts it back whatever the
        ' check below does.
        Dim restore As Action = TakeOut({"W32Time"})
        Try
            manager.AutomaticMenuItem.PerformClick()
            ' One message only, with the resource text for a service that cannot be changed.
            CheckEqual("-182639102", String.Join(",", Support.Messages), "a service that is gone cannot be changed")
        Finally
            restore()
        End Try
    End Sub

    Public Sub DeleteAsksAndRemovesTheServiceThroughSc()
        ' A new service created through sc.exe, which reads as Start 3 when the delete test checks
        ' it.
        RunSc("create Doomed9 binPath= C:\doomed.exe DisplayName= Doomed service")
        Dim manager As FrmSrvcMngr = OpenManager()
        Choose(manager, "Doomed9")
        ' No for the first confirmation, so the service and its row must survive the click.
        Answers.Enqueue(DialogResult.No)
        manager.DeleteButton.PerformClick()
        Check(Row(manager, "Doomed9") IsNot Nothing AndAlso StartType("Doomed9") = 3, "kept when not confirmed")
        Answers.Enqueue(DialogResult.Yes)
        manager.DeleteButton.PerformClick()
        ' Both clicks ask the same question, and no error message follows.
        CheckEqual("-182638639,-182638639", String.Join(",", Support.Messages), "asked twice, no error")
        Check(Registry.GetValue(Services & "Doomed9", "Start", Nothing) Is Nothing AndAlso Row(manager, "Doomed9") Is Nothing, "removed from the table and the list")
    End Sub

    Public Sub AddCreatesTheServiceThroughScAndListsIt()
        Dim manager As FrmSrvcMngr = OpenManager()
        ' The step is registered before the click, because NewButton shows FrmSrvcAdd modally.
        Steps(Of FrmSrvcAdd)(Sub(add)
            add.TxtSrvcName.Text = "Added Service9"
            add.TxtSrvcDisplay.Text = "Added by the test"
            add.TxtSrvcFile.Text = Application.ExecutablePath
            ' Index 0 of the startup list gives the Automatic start type that the row check
            ' expects.
            add.CboSrvcStartup.SelectedIndex = 0
            add.BtnOK.PerformClick()
        End Sub)
        manager.NewButton.PerformClick()
        Try
            CheckEqual(0, Support.Messages.Count, "no error")
            ' The row is looked up as "addedservice9": lowercase and without the space typed in
            ' the name box.
            Dim item As ListViewItem = Row(manager, "addedservice9")
            Check(item IsNot Nothing, "new service listed")
            CheckEqual("Added by the test|Stopped|Automatic", item.Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text, "its row")
            CheckEqual(Application.ExecutablePath, Registry.GetValue(Services & "addedservice9", "ImagePath", Nothing), "its program file")
        Finally
            ' The created service is deleted through sc.exe even when a check fails.
            RunSc("delete addedservice9")
        End Try
    End Sub

    Public Sub AddRefusesEachWrongInput()
        Dim manager As FrmSrvcMngr = OpenManager()
        Dim file As String = Application.ExecutablePath
        ' Inputs in message order: blank name, existing name, blank display name, missing file,
        ' name containing "/"; a final Cancel closes the dialog.
        Dim inputs As String()() = {({" ", "x", file}), ({"Spooler", "x", file}), ({"new9", " ", file}), ({"new9", "x", file & ".missing"}), ({"a/b", "x", file})}
        Steps(inputs.Select(Function(input) New Action(Of FrmSrvcAdd)(Sub(add)
            add.TxtSrvcName.Text = input(0)
            add.TxtSrvcDisplay.Text = input(1)
            add.TxtSrvcFile.Text = input(2)
            add.BtnOK.PerformClick()
        End Sub)).Concat({New Action(Of FrmSrvcAdd)(Sub(add) add.BtnCancel.PerformClick())}).ToArray())
        manager.NewButton.PerformClick()
        ' Each message is the resource text named in Messages; five inputs give five messages, one
        ' each.
        CheckEqual(String.Join(",", {Msg.Srvc_Name_Is_Empty, Msg.Srvc_Name_Is_Invalid, Msg.Srvc_Display_Name_Is_Empty, Msg.Srvc_File_Not_Exists, Msg.Srvc_Add_Error}), String.Join(",", Support.Messages), "each input refused")
        Check(Registry.GetValue(Services & "new9", "Start", Nothing) Is Nothing, "nothing created")
    End Sub

    Public Sub BackupSavesASnapshotThatTheProfilesManagerLists()
        SetService("Spooler", "Automatic", True)
        SetService("wuauserv", "Manual", False)
        SetService("Browser", "Disabled", False)
        Dim manager As FrmSrvcMngr = OpenManager()
        Steps(Of FrmCSnapshot)(Sub(backup)
            backup.TxtShotName.Text = "Backup9"
            backup.TxtShotDescription.Text = "Before the changes"
            backup.BtnOK.PerformClick()
        End Sub)
        manager.BackupButton.PerformClick()
        ' Backups are written to AppDirectories.SnapshotsPath as name.ssp.
        Dim saved As String = IO.File.ReadAllText(AppDirectories.SnapshotsPath & "Backup9.ssp")
        ' The format starts with version 1.2 and the description; its digits are 2 for Automatic,
        ' 1 for Manual and 0 for Disabled.
        Check(saved.StartsWith("1.2!Before the changes!") AndAlso saved.Contains("!Spooler2!") AndAlso saved.Contains("!wuauserv1!") AndAlso saved.Contains("!Browser0!"), "start types saved: " & saved)
        Dim profiles As FrmProfiles = My.MyProject.Forms.FrmProfiles
        profiles.Show()
        Check(WaitFor(Function() profiles.ProfileList.Items.Cast(Of ListViewItem)().Any(Function(p) p.Text = "Backup9")), "listed by the profiles manager")
    End Sub

    ''' <summary>
    ''' Runs the diagnostics' analysis. Its first group looks each installed service up in the usage
    ''' profile under a hidden setting name, which the stand-in's text is not: those services are
    ''' taken out of the service table for the run (the returned action puts them back).
    ''' </summary>
    Private Function Analyse(ByVal diagnostics As FrmDiagnostics) As Action
        ' The service names in SubItems(2) of rows 0 to 16 are collected before the analysis runs;
        ' their services are taken out of the table for it.
        Analyse = TakeOut(Enumerable.Range(0, 17).Select(Function(i) diagnostics.LstServices.Items(i).SubItems(2).Text).ToList())
        OnDialog = Sub(f)
            ' The progress form is closed as soon as its OK button is enabled, so the analysis is
            ' not left waiting.
            If TypeOf f Is FrmProgress AndAlso CType(f, FrmProgress).OkButton.Enabled Then f.Close()
        End Sub
        diagnostics.BtnDiagnose.PerformClick()
        ' The analysis runs on the BWDiagnostics background worker; its rows are final only once
        ' the worker is no longer busy.
        Check(WaitFor(Function() Not diagnostics.BWDiagnostics.IsBusy), "analysed")
    End Function

    Public Sub DiagnosticsAnalyseAndOptimiseTheServices()
        ' Both settings are saved here and put back in the Finally.
        Dim autoSnapshots As Boolean = Settings.AutoSnapshots, wait As Integer = Settings.WaitInterval
        Settings("WaitInterval") = 0
        Settings.AutoSnapshots = False
        SetService("UmRdpService", "Automatic", True)
        SetService("BITS", "Disabled", False)
        SetService("WlanSvc", "Manual", False)
        ' A service that the analysis is expected to flag for change; row 30 shows it after the
        ' optimisation.
        RunSc("create HomeGroupListener binPath= C:\homegroup.exe DisplayName= Gruppo home")
        Dim diagnostics As FrmDiagnostics = My.MyProject.Forms.FrmDiagnostics
        diagnostics.Show()
        Dim restore As Action = Analyse(diagnostics)
        Try
            ' A row's status text, with "+" appended when the row is checked for optimisation.
            Dim status As Func(Of Integer, String) = Function(i) diagnostics.LstServices.Items(i).SubItems(1).Text & If(diagnostics.LstServices.Items(i).Checked, "+", "")
            ' Row 1 (Spooler, taken out) is not found, row 17 (BITS, Disabled) is already
            ' optimised, and rows 28 and 25 are flagged and checked.
            CheckEqual("Non Trovato|Ottimizzato|Ottimizzabile+|-182627372+", String.Join("|", {status(1), status(17), status(28), status(25)}), "Spooler (taken out), BITS, UmRdpService, WlanSvc")
            CheckEqual("Ottimizza", diagnostics.BtnDiagnose.Text, "optimise offered")
            ' A service removed before the optimisation can't be changed: its row stays flagged.
            TakeOut({"HomeGroupListener"})
            diagnostics.BtnDiagnose.PerformClick()
            ' A second press of BtnDiagnose, now captioned "Ottimizza", runs the BWFix worker.
            Check(WaitFor(Function() Not diagnostics.BWFix.IsBusy), "optimised")
            ' After the optimisation BITS stays Disabled, UmRdpService becomes Manual, and WlanSvc
            ' becomes Disabled.
            CheckEqual("4,3,4", StartType("BITS") & "," & StartType("UmRdpService") & "," & StartType("WlanSvc"), "start types after the optimisation")
            CheckEqual("Ottimizzato|Ottimizzato|-182627372+", status(28) & "|" & status(25) & "|" & status(30), "rows optimised, the removed one's flagged")
        Finally
            restore()
            ' Removes HomeGroupListener if it is still in the table; if it is already gone, the
            ' missing key is skipped.
            TakeOut({"HomeGroupListener"})
            SetService("BITS", "Manual", False)
            SetService("WlanSvc", "Manual", False)
            SetService("UmRdpService", "Manual", False)
            SetService("TermService", "Manual", False)
            Settings.AutoSnapshots = autoSnapshots
            Settings("WaitInterval") = wait
        End Try
    End Sub

    Public Sub DiagnosticsExportWritesTheLog()
        Dim wait As Integer = Settings.WaitInterval
        Settings("WaitInterval") = 0
        Dim diagnostics As FrmDiagnostics = My.MyProject.Forms.FrmDiagnostics
        diagnostics.Show()
        ' The restore runs right after the analysis, since the export needs only the rows.
        Analyse(diagnostics)()
        Settings("WaitInterval") = wait
        ' Files present before the export, or none if the folder does not exist yet, so the new
        ' log can be told apart.
        Dim before As String() = If(IO.Directory.Exists(AppDirectories.BackupPath), IO.Directory.GetFiles(AppDirectories.BackupPath, "ServiceLog_*.txt"), New String() {})
        diagnostics.BtnExport.PerformClick()
        ' Except leaves only the files written by this export.
        Dim written As String() = IO.Directory.GetFiles(AppDirectories.BackupPath, "ServiceLog_*.txt").Except(before).ToArray()
        CheckEqual(1, written.Length, "one log written")
        Dim log As String = IO.File.ReadAllText(written(0))
        ' Each list row is a tab-indented line in the log; the list has 31 rows.
        CheckEqual(31, log.Split(CChar(vbLf)).Count(Function(line) line.StartsWith(vbTab)), "a line for each row")
        ' A line reads service, display name and status, separated by " --- ", followed by the
        ' resource text.
        Check(log.Contains(vbTab & "BITS --- Trasferimento intelligente in background --- " & diagnostics.LstServices.Items(17).SubItems(1).Text & "-182627803"), "service, name and result: " & log)
    End Sub

End Class
