' 001 RescueCenter: FrmMain as the program builds it, on the service-manager stand-in's table and the
' snapshots in MyDocuments\RescueCenter. The command line is the program's own
' My.Application.CommandLineArgs, filled as My.Application.Run fills it from Main's arguments.
Imports RescueCenter
Imports Svc = ServiceControllerEx.ServiceControllerEx

Public Class RescueCenterTests

    ''' <summary>
    ''' Snapshot folder that the tests fill and that FrmMain is expected to list; the constructor
    ''' empties it, and the Runner builds a new instance for each test, so no test sees another's
    ''' files.
    ''' </summary>
    Private ReadOnly SnapDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "RescueCenter")

    ''' <summary>
    ''' Deleting and then recreating the folder means every test starts from an empty snapshot list,
    ''' whatever an earlier test or run left behind.
    ''' </summary>
    Public Sub New()
        If Directory.Exists(SnapDir) Then Directory.Delete(SnapDir, True)
        Directory.CreateDirectory(SnapDir)
    End Sub

    ''' <summary>
    ''' Writes name.rescue whose content is "!"-separated: version, description, date, then one
    ''' entry per service (service name followed by a start-type digit).
    ''' </summary>
    Private Sub Snapshot(ByVal name As String, ByVal content As String)
        File.WriteAllText(Path.Combine(SnapDir, name & ".rescue"), content)
    End Sub

    ''' <summary>Opens FrmMain as the program starts it, with these command-line arguments.</summary>
    Private Function Open(ByVal ParamArray args() As String) As FrmMain
        ' A new FrmMain each time, so forms from earlier calls in the same test keep their own
        ' state.
        Return StartMain(RescueCenter.My.MyProject.Application, New FrmMain(), args)
    End Function

    Private Function OpenSnapshots() As FrmMain
        Dim frm As FrmMain = Open()
        ' Index 1 is the Snapshots tab, the same tab the "-snapshots" argument selects.
        frm.TabMain.SelectedIndex = 1
        Return frm
    End Function

    Private Function Names(ByVal frm As FrmMain) As String
        ' Item texts in their current display order, so the sort tests can compare the order as a
        ' single string such as "a,b,c".
        Return String.Join(",", frm.LstSnapshots.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
    End Function

    Private Function Row(ByVal frm As FrmMain, ByVal name As String) As ListViewItem
        ' First throws when no row has that text, so a missing snapshot fails the calling check
        ' with an exception rather than with a Nothing.
        Return frm.LstSnapshots.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = name)
    End Function

    ''' <summary>
    ''' Sets the service to the requested start type and running state, touching its status only
    ''' when it differs from the one asked for.
    ''' </summary>
    Private Sub SetService(ByVal name As String, ByVal startupType As String, ByVal running As Boolean)
        Dim s As New Svc() With {.ServiceName = name}
        ' Example: W32Time asked as Manual and not running while it runs, so it is stopped; if it
        ' is already stopped, only the start type is written.
        If (s.Status = ServiceProcess.ServiceControllerStatus.Running) <> running Then
            If running Then s.StartupType = startupType : s.Start() Else s.Stop()
        End If
        ' Written again after the Start/Stop, so the final start type is the requested one on the
        ' stop path too, where the single-line If sets nothing.
        s.StartupType = startupType
    End Sub

    ''' <summary>Presses FrmApply's button once the work is done; returns the status caption then.</summary>
    Private Function CloseApplyWhenDone() As Func(Of String)
        ' Captured by the handler's closure and read later through the returned function; it stays
        ' Nothing if FrmApply never reaches an enabled OK button.
        Dim caption As String = Nothing
        OnDialog = Sub(f)
                       Dim dlg As FrmApply = TryCast(f, FrmApply)
                       ' The handler may see FrmApply while its OK button is still disabled; it
                       ' does nothing until the button is enabled, so the caption it reads is the
                       ' final one.
                       If dlg IsNot Nothing AndAlso dlg.BtnOK.Enabled Then
                           caption = dlg.LblStatus.Text
                           dlg.BtnOK.PerformClick()
                       End If
                   End Sub
        ' A function rather than a string, because the caption only exists after the caller's
        ' click has run the modal dialog to its end.
        Return Function() caption
    End Function

    Public Sub StartsOnHomeAndWithSnapshotsArgumentOnSnapshots()
        ' Starts the real executable under mono: if it is still running after 3000 ms, WaitForExit
        ' returns False and the check passes; the process is then killed.
        Dim program As Process = Process.Start(New ProcessStartInfo("mono", "RescueCenter.exe") With {.UseShellExecute = False})
        Check(Not program.WaitForExit(3000), "RescueCenter.exe starts and stays open")
        program.Kill()
        CheckEqual(0, Open().TabMain.SelectedIndex, "no argument: Home tab")
        CheckEqual(1, Open("-snapshots").TabMain.SelectedIndex, "-snapshots: Snapshots tab")
    End Sub

    Public Sub ListsSnapshotsWithDefaultOnesArchivedAndF5Reloads()
        ' Description "DEFAULT" is what sends the second snapshot to the archived group, as the
        ' check on Factory expects.
        Snapshot("Mine", "2!My own!01/02/2024 10:00:00!Spooler1")
        Snapshot("Factory", "2!DEFAULT!01/01/2024 09:00:00!Spooler1")
        Dim frm As FrmMain = OpenSnapshots()
        Dim mine As ListViewItem = Row(frm, "Mine")
        ' Columns: SubItems(1) is the date, SubItems(2) the description, both as written in the
        ' file.
        CheckEqual("01/02/2024 10:00:00|My own", mine.SubItems(1).Text & "|" & mine.SubItems(2).Text, "date and description")
        CheckEqual("Running Snapshots", mine.Group.Header, "own snapshot's group")
        CheckEqual("Archived Snapshots", Row(frm, "Factory").Group.Header, "default snapshot's group")
        Snapshot("Later", "2!x!01/03/2024 10:00:00")
        ' Calls the form's KeyDown handler directly with F5; the file added just before must then
        ' appear, giving 2 + 1 = 3 rows.
        Invoke(frm, "FrmMain_KeyDown", frm, New KeyEventArgs(Keys.F5))
        CheckEqual(3, frm.LstSnapshots.Items.Count, "F5 reloads")
    End Sub

    Public Sub SortsByColumnAndReversesOnSecondClick()
        ' Dates are written with the current culture's ToString, and the names are chosen so that
        ' order by name (a,b,c) differs from order by date (b,c,a).
        Snapshot("b", "2!x!" & New Date(2023, 10, 1).ToString())
        Snapshot("a", "2!x!" & New Date(2024, 9, 1).ToString())
        Snapshot("c", "2!x!" & New Date(2024, 1, 1).ToString())
        Dim frm As FrmMain = OpenSnapshots()
        Invoke(frm, "LstSnapshots_ColumnClick", frm.LstSnapshots, New ColumnClickEventArgs(0))
        ' The header text gains "->" for ascending order and "<-" for descending, so the header
        ' alone shows the sort direction.
        CheckEqual("Snapshot->|a,b,c", frm.ColSnapshot.Text & "|" & Names(frm), "first click")
        Invoke(frm, "LstSnapshots_ColumnClick", frm.LstSnapshots, New ColumnClickEventArgs(0))
        CheckEqual("Snapshot<-|c,b,a", frm.ColSnapshot.Text & "|" & Names(frm), "second click")
        Invoke(frm, "LstSnapshots_ColumnClick", frm.LstSnapshots, New ColumnClickEventArgs(1))
        ' Clicking the Date column drops the arrow from Snapshot and sorts by date: b 2023-10-01,
        ' c 2024-01-01, a 2024-09-01.
        CheckEqual("Snapshot|Date->|b,c,a", frm.ColSnapshot.Text & "|" & frm.ColDate.Text & "|" & Names(frm), "date column, by date")
    End Sub

    Public Sub CreatesSnapshotOfEveryServiceAfterRejectingBadInput()
        ' An existing "Taken" snapshot makes the third input a duplicate name.
        Snapshot("Taken", "2!x!d!Spooler1")
        SetService("Spooler", "Automatic", True)
        SetService("W32Time", "Manual", False)
        SetService("RemoteRegistry", "Disabled", False)
        Dim frm As FrmMain = OpenSnapshots()
        ' Each pair is name and description, in the same order as the expected messages; the last
        ' pair is valid, and its OK saves and closes the dialog.
        Dim inputs As String()() = {({"", "d"}), ({"a/b", "d"}), ({"Taken", "d"}), ({"New", " "}), ({"New", "say ""hi"""}), ({"New", "Now!"}), ({"New", "Before the update"})}
        Dim tried As Integer, busy As Boolean
        ' One input at a time, from the dialog's own message loop, so that its message box is
        ' answered before the next.
        OnDialog = Sub(f)
                       Dim dlg As FrmCSnapshot = TryCast(f, FrmCSnapshot)
                       ' busy keeps the next input from being posted while the previous one's
                       ' message box is still open; nothing more is posted once all inputs are
                       ' used.
                       If dlg Is Nothing OrElse busy OrElse tried = inputs.Length Then Return
                       busy = True
                       ' BeginInvoke queues the input on the modal dialog's own loop, so
                       ' PerformClick runs inside that loop and its message box has been answered
                       ' when busy is cleared.
                       dlg.BeginInvoke(New MethodInvoker(Sub()
                                                             dlg.TxtShotName.Text = inputs(tried)(0)
                                                             dlg.TxtShotDescription.Text = inputs(tried)(1)
                                                             tried += 1
                                                             dlg.BtnOK.PerformClick()
                                                             busy = False
                                                         End Sub))
                   End Sub
        ' Shows FrmCSnapshot modally; the call returns only after the valid last input has closed
        ' it.
        frm.BtnNew.PerformClick()
        Dim expected As String() = {"name first", "cannot contain", "already exists", "description first", "double quotation", "exclamation marks (!)"}
        CheckEqual(expected.Length, Messages.Count, "messages")
        For i As Integer = 0 To expected.Length - 1
            Check(Messages(i).Contains(expected(i)), "message " & i & ": " & Messages(i))
        Next
        ' Split on "!": field 0 is the version, 1 the description, 2 the date, and the rest are
        ' the service entries.
        Dim saved As String() = File.ReadAllText(Path.Combine(SnapDir, "New.rescue")).Split("!"c)
        CheckEqual("2|Before the update", saved(0) & "|" & saved(1), "layout")
        Check(IsDate(saved(2)), "date field")
        ' The three header fields are left out of the count, so exactly one entry per installed
        ' service is required.
        CheckEqual(Svc.GetServices().Length, saved.Length - 3, "one entry per service")
        ' The digits recorded are 1 for Automatic, 2 for Manual and 3 for Disabled.
        Check(saved.Contains("Spooler1") AndAlso saved.Contains("W32Time2") AndAlso saved.Contains("RemoteRegistry3"), "start types as digits")
        CheckEqual("Before the update", Row(frm, "New").SubItems(2).Text, "new snapshot listed")
    End Sub

    Public Sub PreviewShowsWhatEachEntryWouldDo()
        ' Entry digits follow the same scheme as creation; NoSuchService is not installed, so it
        ' gets its own row.
        Snapshot("Look", "2!x!d!Spooler3!NoSuchService1!W32Time1!BITS2")
        Dim frm As FrmMain = OpenSnapshots()
        Dim rows As String = Nothing
        OnDialog = Sub(f)
                       If TypeOf f Is FrmPreview Then
                           rows = String.Join("|", DirectCast(f, FrmPreview).lstPreview.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & ": " & i.SubItems(1).Text))
                           f.Close()
                       End If
                   End Sub
        frm.BtnPreview.PerformClick()
        ' Rows show the display name with the service name in parentheses, except the service that
        ' is not installed, which shows its name alone.
        CheckEqual("Print Spooler (Spooler): To Disable|NoSuchService: Not Installed|Windows Time (W32Time): To Enable|" &
                   "Background Intelligent Transfer Service (BITS): Manual Startup", rows, "preview rows")
    End Sub

    Public Sub PreviewRejectsOldVersionAndUnreadableFile()
        ' Version 1 in the first field must be refused with the incompatible-version message.
        Snapshot("Old", "1!x!d!Spooler3")
        Dim frm As FrmMain = OpenSnapshots()
        frm.BtnPreview.PerformClick()
        ' The file is removed while its row is still listed and selected, so the second preview
        ' fails to read it.
        File.Delete(Path.Combine(SnapDir, "Old.rescue"))
        frm.BtnPreview.PerformClick()
        CheckEqual(2, Messages.Count, "messages")
        Check(Messages(0).Contains("incompatible version") AndAlso Messages(1).Contains("Could not read"), String.Join(" / ", Messages))
    End Sub

    Public Sub ApplyChangesTheServicesAfterConfirmation()
        SetService("Spooler", "Automatic", True)
        SetService("W32Time", "Manual", False)
        SetService("BITS", "Disabled", False)
        ' Expected result: Spooler ends Disabled and stopped, W32Time Automatic and running, BITS
        ' Manual and stopped; the entry for the service that is not installed still lets the run
        ' report success.
        Snapshot("Apply", "2!x!d!Spooler3!W32Time1!BITS2!NoSuchService1")
        Dim frm As FrmMain = OpenSnapshots()
        Answers.Enqueue(DialogResult.Yes)
        Dim caption As Func(Of String) = CloseApplyWhenDone()
        frm.BtnApply.PerformClick()
        Check(caption().StartsWith("Snapshot Application Successful"), "progress dialog completed")
        ' Start values as in the registry: 2 Automatic, 3 Manual, 4 Disabled.
        CheckEqual("4 Stopped|2 Running|3 Stopped", StartAndStatus("Spooler") & "|" & StartAndStatus("W32Time") & "|" & StartAndStatus("BITS"), "services")
        ' Fax needs the Print Spooler, which the same snapshot disables: it can't start, the dialog
        ' says so, and the entries after it are still applied.
        Snapshot("Conflict", "2!x!d!Spooler3!Fax1!W32Time2")
        ' F5 lists the new file; the loop then leaves only Conflict selected, so Apply uses that
        ' snapshot.
        Invoke(frm, "FrmMain_KeyDown", frm, New KeyEventArgs(Keys.F5))
        For Each item As ListViewItem In frm.LstSnapshots.Items
            item.Selected = item.Text = "Conflict"
        Next
        Answers.Enqueue(DialogResult.Yes)
        caption = CloseApplyWhenDone()
        frm.BtnApply.PerformClick()
        Check(caption().StartsWith("Snapshot Application Failed") AndAlso caption().Contains("Fax"), "failure shown: " & caption())
        ' W32Time2 means Manual, so Start 3 shows that the entry after the failing Fax entry was
        ' still applied.
        CheckEqual(3, StartType("W32Time"), "later entry applied")
    End Sub

    Public Sub RescueArgumentAppliesThatFileAndCloses()
        SetService("Spooler", "Automatic", True)
        ' A file outside the snapshot folder, given by its path as the only argument.
        Dim given As String = Path.Combine(WorkDir, "given.rescue")
        File.WriteAllText(given, "2!x!d!Spooler3")
        Answers.Enqueue(DialogResult.Yes)
        ' The returned function is not needed; the call only sets the handler that closes
        ' FrmApply.
        CloseApplyWhenDone()
        Dim frm As FrmMain = Open(given)
        ' With a .rescue path as argument, the form applies that file and disposes itself while it
        ' opens.
        Check(frm.IsDisposed, "closed after applying")
        CheckEqual("4 Stopped", StartAndStatus("Spooler"), "Spooler")
    End Sub

    Public Sub RestoresDefaultsFromRescueCenterOld()
        ' The defaults file is expected to put Spooler back to Automatic and running, and wuauserv
        ' to Manual while leaving it running: "2 Running|3 Running".
        SetService("Spooler", "Disabled", False)
        SetService("wuauserv", "Automatic", True)
        Dim frm As FrmMain = Open()
        Answers.Enqueue(DialogResult.Yes)
        Dim caption As Func(Of String) = CloseApplyWhenDone()
        Invoke(frm, "LnkDefaults_LinkClicked", frm.LnkDefaults, EventArgs.Empty)
        Check(caption().StartsWith("Default Restoration Successful"), "progress dialog completed")
        CheckEqual("2 Running|3 Running", StartAndStatus("Spooler") & "|" & StartAndStatus("wuauserv"), "services")
        ' Windows Audio can't start while the service it needs is disabled: the dialog says so,
        ' and the defaults after it are still restored.
        SetService("AudioEndpointBuilder", "Disabled", False)
        SetService("RemoteRegistry", "Manual", False)
        Answers.Enqueue(DialogResult.Yes)
        caption = CloseApplyWhenDone()
        Invoke(frm, "LnkDefaults_LinkClicked", frm.LnkDefaults, EventArgs.Empty)
        ' Re-enabled before the checks, so a failing check does not leave AudioEndpointBuilder
        ' disabled for later tests.
        SetService("AudioEndpointBuilder", "Automatic", True)
        Check(caption().StartsWith("Default Restoration Failed") AndAlso caption().Contains("AudioSrv"), "failure shown: " & caption())
        ' Start 4: RemoteRegistry's default is Disabled, and it was applied after the failing
        ' AudioSrv entry.
        CheckEqual(4, StartType("RemoteRegistry"), "later entry restored")
    End Sub

    Public Sub RestoreDefaultsWithoutRescueCenterOldSaysSo()
        ' RescueCenter.old sits beside the executable; it is renamed for the test, and the Finally
        ' renames it back even when a check fails.
        Dim old As String = Path.Combine(Application.StartupPath, "RescueCenter.old")
        File.Move(old, old & ".away")
        Try
            Dim frm As FrmMain = Open()
            Answers.Enqueue(DialogResult.Yes)
            Invoke(frm, "LnkDefaults_LinkClicked", frm.LnkDefaults, EventArgs.Empty)
            ' The error must be the second message, after the confirmation that the queued Yes
            ' answers.
            CheckEqual(2, Messages.Count, "messages")
            Check(Messages(1).Contains("Could not find default setting information"), Messages(1))
        Finally
            File.Move(old & ".away", old)
        End Try
    End Sub

    Public Sub DeleteKeyRemovesTheSelectedSnapshots()
        Snapshot("One", "2!x!d")
        Snapshot("Two", "2!x!d")
        Snapshot("Three", "2!x!d")
        Dim frm As FrmMain = OpenSnapshots()
        ' Two rows selected at once, so a single Delete must remove both rows and both files.
        Row(frm, "One").Selected = True
        Row(frm, "Two").Selected = True
        Answers.Enqueue(DialogResult.Yes)
        Invoke(frm, "FrmMain_KeyDown", frm, New KeyEventArgs(Keys.Delete))
        CheckEqual("Three", Names(frm), "list")
        ' Only Three.rescue may remain in the folder.
        CheckEqual("Three.rescue", String.Join(",", Directory.GetFiles(SnapDir).Select(Function(f) Path.GetFileName(f))), "files")
    End Sub

    Public Sub EditOfAVanishedSnapshotReloadsTheList()
        Snapshot("Gone", "2!x!d")
        Dim frm As FrmMain = OpenSnapshots()
        ' The row is still listed, but its file is gone when Edit is pressed.
        File.Delete(Path.Combine(SnapDir, "Gone.rescue"))
        frm.BtnEdit.PerformClick()
        CheckEqual(0, frm.LstSnapshots.Items.Count, "list reloaded")
        ' Krypton buttons report their state as ButtonEnabled, not Boolean; with the list reloaded
        ' empty, nothing is selected to edit.
        CheckEqual(ComponentFactory.Krypton.Toolkit.ButtonEnabled.False, frm.BtnEdit.Enabled, "Edit disabled")
    End Sub

    Public Sub HelpWithoutChmSaysSoAndColumnsFollowAResize()
        Dim frm As FrmMain = Open()
        frm.BtnHelp.PerformClick()
        Check(Messages.Count = 1 AndAlso Messages(0).Contains("RescueCenter.chm"), "help message")
        ' The resize handlers are called around the width change, and after 100 more pixels the
        ' columns must measure 170 and 230.
        Invoke(frm, "FrmMain_ResizeBegin", frm, EventArgs.Empty)
        frm.Width += 100
        Invoke(frm, "FrmMain_ResizeEnd", frm, EventArgs.Empty)
        CheckEqual("170|230", frm.ColSnapshot.Width & "|" & frm.ColDescription.Width, "column widths")
        ' Exit must close and dispose the form, not just hide it.
        frm.BtnExit.PerformClick()
        Check(frm.IsDisposed, "Exit closes")
    End Sub

End Class
