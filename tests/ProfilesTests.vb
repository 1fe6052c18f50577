' 002 ServicesOptimizer, the profiles: the profiles manager (FrmProfiles, opened by the main window's
' ProfilesButton) with its preview (FrmProfilesView) and its New (FrmCSnapshot), FrmManual's
' save-as-profile dialog (FrmCProfile) and the profile file that the main window applies (ApplyProfile). The manager's profiles are *.ssp files in
' AppDirectories.SnapshotsPath: "1.2!description!date!" and then a service name with a digit
' (0 Disabled, 1 Manual, 2 Automatic) and "!" for each service. FrmCProfile's extension, first line
' and the service names of FrmManual's combos are hidden texts: the stand-in's numbers.
Imports System.Reflection
Imports ServicesOptimizer

''' <summary>
''' Each test writes its own *.ssp files, drives the forms through their buttons, and uses the
''' OnDialog handler to act on the forms that come up. The test then compares what was recorded with
''' one expected string.
''' </summary>
Public Class ProfilesTests

    ''' <summary>
    ''' SetStartType uses this one controller for every change. It sets ServiceName first, then
    ''' StartupType, so the name picks the table entry before the start type is written.
    ''' </summary>
    Private ReadOnly Service As New ServiceControllerEx.ServiceControllerEx()
    ''' <summary>
    ''' This is the date field for every profile written here. A date in this format passes
    ''' Validate, as the Good profile shows, while "someday" is refused.
    ''' </summary>
    Private ReadOnly Today As String = Date.Now.ToString()

    ''' <summary>Empties the profiles folder and writes the profiles given as name, text, name, text...</summary>
    Private Sub WriteProfiles(ParamArray nameAndText() As String)
        ' Deleting the whole folder removes profiles left by earlier tests. Called with no
        ' arguments, it leaves the folder empty.
        If Directory.Exists(AppDirectories.SnapshotsPath) Then Directory.Delete(AppDirectories.SnapshotsPath, True)
        Directory.CreateDirectory(AppDirectories.SnapshotsPath)
        ' Arguments come in pairs: even index is the file name, odd index is the text. For
        ' example, ("Beta", "1.2!Mike!...") writes Beta.ssp. The path is built by plain
        ' concatenation, so SnapshotsPath must end with a separator.
        For i As Integer = 0 To nameAndText.Length - 1 Step 2
            File.WriteAllText(AppDirectories.SnapshotsPath & nameAndText(i) & ".ssp", nameAndText(i + 1))
        Next
    End Sub

    ''' <summary>The profiles manager that the main window shows, here modeless so that the test can drive it.</summary>
    Private Function OpenProfiles() As FrmProfiles
        ' This is the project's default instance, the same form other code reaches through
        ' My.MyProject.Forms. Show keeps it modeless. The wait needs at least one profile on disk,
        ' so every caller writes one first.
        Dim manager As FrmProfiles = My.MyProject.Forms.FrmProfiles
        manager.Show()
        Check(WaitFor(Function() manager.ProfileList.Items.Count > 0), "profiles listed")
        Return manager
    End Function

    Private Sub SelectProfile(ByVal manager As FrmProfiles, ByVal name As String)
        ' First throws when no row has that text, which stops a test that names a missing profile.
        manager.ProfileList.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = name).Selected = True
    End Sub

    Private Function Column(ByVal list As ListView, ByVal index As Integer) As String
        ' SubItems(0) is the item's own text, so index 0 yields the names in displayed order, for
        ' example "Alpha,Beta,Gamma".
        Return String.Join(",", list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(index).Text))
    End Function

    Private Sub SetStartType(ByVal name As String, ByVal startType As String)
        Service.ServiceName = name
        Service.StartupType = startType
    End Sub

    ''' <summary>
    ''' The profiles are written out of name order, so the expected ascending list proves the
    ''' manager sorts. Column 1 holds the version and column 3 the description.
    ''' </summary>
    Public Sub NewProfileLinkOpensTheManagerThatListsAndSortsTheProfiles()
        WriteProfiles("Beta", "1.2!Mike!" & Today & "!Spooler1!", "Alpha", "1.2!Zulu!" & Today & "!", "Gamma", "1.3!Echo!" & Today & "!")
        StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain)
        Dim seen As New List(Of String)
        OnDialog = Sub(f)
                       ' The handler records only once, and only after the list is filled, so a
                       ' repeat call or an empty manager adds nothing.
                       If seen.Count > 0 OrElse Not TypeOf f Is FrmProfiles OrElse CType(f, FrmProfiles).ProfileList.Items.Count = 0 Then Return
                       Dim manager As FrmProfiles = CType(f, FrmProfiles)
                       seen.Add(manager.CountLabel.Text & " " & String.Join(",", manager.ProfileList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "/" & i.SubItems(1).Text & "/" & i.SubItems(3).Text).OrderBy(Function(s) s)))
                       ' The first click on column 0 sorts ascending (▲). The second reverses it
                       ' (▼). The click on column 3 sorts by description, so Mike, Zulu, Echo
                       ' becomes Echo, Mike, Zulu, and the mark moves to DescriptionColumn.
                       For Each index As Integer In {0, 0, 3}
                           Invoke(manager, "ProfileList_ColumnClick", manager.ProfileList, New ColumnClickEventArgs(index))
                           seen.Add(Column(manager.ProfileList, index) & " " & manager.ProfilesColumn.Text & "/" & manager.DescriptionColumn.Text)
                       Next
                       f.Close()
                   End Sub
        Dim create As FrmCProfile = My.MyProject.Forms.FrmCProfile
        create.Show()
        ' The manager is reached through FrmCProfile's link by calling its handler by name, not
        ' through the main window.
        Invoke(create, "openProfilesManager", create.LnkProfilesMngr, EventArgs.Empty)
        CheckEqual("Profiles: 3 Alpha/1.2/Zulu,Beta/1.2/Mike,Gamma/1.3/Echo|Alpha,Beta,Gamma Profile ▲/Description|Gamma,Beta,Alpha Profile ▼/Description|Echo,Mike,Zulu Profile/Description ▲",
                   String.Join("|", seen), "listed, then sorted by name, reversed, then by description")
    End Sub

    ''' <summary>
    ''' FrmManual's Save-as-profile writes its choices through FrmCProfile; ApplyProfile (the main window's
    ''' profile-file switch) applies that file. The combos' services are hidden names, not installed: while the
    ''' file is applied, the stand-in's table holds a service under the first combo's name.
    ''' </summary>
    Public Sub ProfileSavedFromTheManualViewIsAppliedByApplyProfile()
        WriteProfiles()
        ' This is the profile file that StartMain passes to the main window and that ApplyProfile
        ' later reads.
        Dim file As String = AppDirectories.SnapshotsPath & "Mine-182626053"
        Dim main As FrmMain = StartMain(My.MyProject.Application, My.MyProject.Forms.FrmMain, file)
        main.ManualButton.PerformClick()
        Dim manual As FrmManual = My.MyProject.Forms.FrmManual
        ' The combos are filled after the form shows, so changing SelectedIndex before this wait
        ' would be overwritten or fail.
        Check(WaitFor(Function() manual.CboThemes.SelectedIndex >= 0), "choices shown")
        ' By the expected lines below, index 2 of the first combo writes Disabled (4|4) and index
        ' 1 of the last writes Manual (3|3).
        manual.CboThemes.SelectedIndex = 2
        manual.CboWirelessNet.SelectedIndex = 1
        Dim seen As New List(Of String)
        OnDialog = Sub(f)
                       ' The FrmCProfile branch runs once. The FrmProgress branch waits until
                       ' OkButton is enabled, which is when the work has finished.
                       If TypeOf f Is FrmCProfile AndAlso f.Visible AndAlso seen.Count = 0 Then
                           seen.Add("new")
                           CType(f, FrmCProfile).TxtProfileName.Text = "Mine"
                           CType(f, FrmCProfile).TxtProfileDescription.Text = "Quiet"
                           CType(f, FrmCProfile).BtnOK.PerformClick()
                       ElseIf TypeOf f Is FrmProgress AndAlso f.Visible AndAlso CType(f, FrmProgress).OkButton.Enabled Then
                           seen.Add("done")
                           CType(f, FrmProgress).OkButton.PerformClick()
                       End If
                   End Sub
        manual.BtnCProfile.PerformClick()
        Dim lines() As String = IO.File.ReadAllLines(file)
        ' Three header lines come first, so lines(3) is the first combo's service and lines(40)
        ' the last. Each service line is the combo's Tag, then two numbers.
        CheckEqual(41, lines.Length, "three header lines and 38 services")
        CheckEqual("-182626300|Quiet-182626287", lines(0) & "|" & lines(1), "header")
        CheckEqual(manual.CboThemes.Tag & "|4|4", lines(3), "first combo: Disabled")
        CheckEqual(manual.CboWirelessNet.Tag & "|3|3", lines(40), "last combo: Manual")
        CheckEqual(manual.CboWinAero.Tag & "|1|1", lines(4), "a service that is not installed: left alone")
        ' EnsureSeeded enters the seed list only when the Services key has no subkey. Creating the
        ' key below before any table use would leave that key alone and skip the seed list.
        ServiceControllerEx.ServiceControllerEx.GetServices() ' the stand-in fills its table on first use, before a service is added
        Dim serviceKey As String = "SYSTEM\CurrentControlSet\Services\" & CStr(manual.CboThemes.Tag)
        ' Start 2 is Automatic, so a later value of 4 can only come from applying the profile.
        ' Without StandInName, ServiceNames lists this entry under its key name.
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey(serviceKey).SetValue("Start", 2)
        Try
            ' ApplyProfile is private and is called by name. It reads the file given to StartMain.
            Invoke(main, "ApplyProfile")
            CheckEqual("new,done", String.Join(",", seen), "profile saved, then applied with the progress dialog")
            CheckEqual(4, StartType(CStr(manual.CboThemes.Tag)), "first combo's service")
        Finally
            ' The key is removed even when a check fails, so later tests see only the seeded
            ' table.
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(serviceKey)
        End Try
    End Sub

    Public Sub NewFromTheManagerWritesAProfileThatIsListedAndPreviewed()
        WriteProfiles("Old", "1.2!o!" & Today & "!")
        ' The new profile records current start types, so this value is what the preview must show
        ' for Spooler.
        SetStartType("Spooler", "Automatic")
        Dim manager As FrmProfiles = OpenProfiles()
        Dim rows As String = Nothing
        ' Any other dialog is closed, so that a wrong one fails the test and does not hold it.
        OnDialog = Sub(f)
                       Dim create As FrmCSnapshot = TryCast(f, FrmCSnapshot)
                       If create IsNot Nothing Then
                           ' The name box is empty only on the first call. Once "Fresh" is typed,
                           ' later calls for the same dialog return at once.
                           If Not create.Visible OrElse create.TxtShotName.Text <> "" Then Return
                           create.TxtShotName.Text = "Fresh"
                           create.TxtShotDescription.Text = "Before the tune-up"
                           create.BtnOK.PerformClick()
                       ElseIf f.Visible Then
                           If TypeOf f Is FrmProfilesView Then rows = String.Join(",", CType(f, FrmProfilesView).ListServices.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & ": " & i.SubItems(1).Text))
                           f.Close()
                       End If
                   End Sub
        manager.NewButton.PerformClick()
        ' Rows are read right after NewButton, with no refresh, and ordered so the check does not
        ' depend on the list's sort.
        CheckEqual("Fresh/Before the tune-up,Old/o", String.Join(",", manager.ProfileList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "/" & i.SubItems(3).Text).OrderBy(Function(t) t)), "listed at once")
        SelectProfile(manager, "Fresh")
        manager.PreviewButton.PerformClick()
        Check(rows.Contains("Print Spooler (Spooler): Automatic"), "previewed: " & rows)
    End Sub

    Public Sub PreviewShowsEachServiceWithItsSetting()
        ' Digits map 0 to Disable, 1 to Manual, 2 to Automatic. W32Time7 falls outside that range
        ' and shows "No change". A name missing from the table shows "Not installed." with no
        ' display name.
        WriteProfiles("Mine", "1.2!Mine!" & Today & "!Spooler0!BITS1!Themes2!NoSuchService2!W32Time7!")
        Dim manager As FrmProfiles = OpenProfiles()
        Dim rows As String = Nothing
        OnDialog = Sub(f)
                       If TypeOf f Is FrmProfilesView AndAlso f.Visible Then
                           rows = String.Join(",", CType(f, FrmProfilesView).ListServices.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & ": " & i.SubItems(1).Text))
                           f.Close()
                       End If
                   End Sub
        manager.PreviewButton.PerformClick()
        CheckEqual("Print Spooler (Spooler): Disable,Background Intelligent Transfer Service (BITS): Manual,Themes (Themes): Automatic,NoSuchService: Not installed.,Windows Time (W32Time): No change", rows, "preview rows")
    End Sub

    Public Sub ApplyTakesASnapshotFirstThenChangesTheServices()
        ' With AutoSnapshots on, Apply saves a snapshot first and shows FrmRestorePoint before the
        ' progress dialog.
        My.MySettings.Default.AutoSnapshots = True
        SetStartType("Spooler", "Automatic")
        SetStartType("W32Time", "Manual")
        ' Spooler0 asks for Disabled (Start 4) and W32Time2 for Automatic (Start 2), hence the
        ' expected "4 2". NoSuchService1 matches no entry.
        WriteProfiles("Mine", "1.2!Mine!" & Today & "!Spooler0!W32Time2!NoSuchService1!")
        Dim manager As FrmProfiles = OpenProfiles()
        Dim seen As New List(Of String)
        OnDialog = Sub(f)
                       If TypeOf f Is FrmRestorePoint AndAlso f.Visible Then
                           seen.Add("notice")
                           CType(f, FrmRestorePoint).BtnOK.PerformClick()
                       ElseIf TypeOf f Is FrmProgress AndAlso f.Visible AndAlso CType(f, FrmProgress).OkButton.Enabled Then
                           seen.Add(CType(f, FrmProgress).ProgressLabel.Text)
                           CType(f, FrmProgress).OkButton.PerformClick()
                       End If
                   End Sub
        Try
            manager.ApplyButton.PerformClick()
            CheckEqual("notice,Operation completed. The profile has been applied.", String.Join(",", seen), "snapshot notice, then the progress dialog to its end")
            CheckEqual("4 2", StartType("Spooler") & " " & StartType("W32Time"), "services changed")
            ' F5 reloads the list so the automatic snapshot, written during Apply, appears.
            Invoke(manager, "FrmProfiles_KeyDown", manager, New KeyEventArgs(Keys.F5))
            Dim snapshot As ListViewItem = manager.ProfileList.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text.StartsWith(AppDirectories.AutoSnapshotName))
            Dim saved As String = File.ReadAllText(AppDirectories.SnapshotsPath & snapshot.Text & ".ssp")
            ' In profile digits, Automatic is 2 and Manual is 1, so these are the start types set
            ' before Apply.
            Check(saved.Contains("!Spooler2!") AndAlso saved.Contains("!W32Time1!"), "the snapshot holds the start types from before: " & saved)
        Finally
            ' Back to the stand-in's first state, which other tests expect.
            SetStartType("Spooler", "Automatic")
            SetStartType("W32Time", "Manual")
        End Try
    End Sub

    Public Sub DeleteRemovesTheSelectedProfileWhenConfirmed()
        WriteProfiles("Keep", "1.2!k!" & Today & "!", "Drop", "1.2!d!" & Today & "!")
        Dim manager As FrmProfiles = OpenProfiles()
        SelectProfile(manager, "Drop")
        ' Each queued answer is used by the next question box. No keeps the file; Yes deletes it.
        Answers.Enqueue(DialogResult.No)
        manager.DeleteButton.PerformClick()
        Check(File.Exists(AppDirectories.SnapshotsPath & "Drop.ssp"), "kept when not confirmed")
        Answers.Enqueue(DialogResult.Yes)
        manager.DeleteButton.PerformClick()
        CheckEqual("Keep Profiles: 1", Column(manager.ProfileList, 0) & " " & manager.CountLabel.Text, "deleted and the list reloaded")
        ' After the reload only Keep is listed, and this Yes deletes it, leaving the folder empty.
        Answers.Enqueue(DialogResult.Yes)
        manager.DeleteButton.PerformClick()
        CheckEqual(0, Directory.GetFiles(AppDirectories.SnapshotsPath).Length, "last one deleted")
        Check(manager.ApplyButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False] AndAlso manager.ProfileList.ContextMenuStrip Is Nothing, "nothing left to act on")
        ' Messages(0) is the first question, asked for Drop.
        Check(Messages(0).EndsWith("Drop"), "the profile named in the question")
    End Sub

    Public Sub ValidateAcceptsAGoodProfileAndReportsABadDateAnOldVersionAndABrokenFile()
        WriteProfiles("Good", "1.2!g!" & Today & "!Spooler1!", "BadDate", "1.2!b!someday!", "Old", "1.1!o!" & Today & "!", "Broken", "nonsense")
        Dim manager As FrmProfiles = OpenProfiles()
        ' The checks run in this order, so the messages line up: Good passes, BadDate fails on its
        ' date, Old on version 1.1, and Broken has no fields.
        For Each name As String In {"Good", "BadDate", "Old", "Broken"}
            SelectProfile(manager, name)
            manager.ValidateButton.PerformClick()
        Next
        ' Only the text before the first carriage return of each message is compared.
        CheckEqual("Profile tested successfully.|The profile date appears to be not valid.|Either one or more profiles files were saved in an old file format or they are already converted to the current profiles file format.|An error occured. Action aborted.",
                   String.Join("|", Messages.Select(Function(m) m.Split(ChrW(13))(0))), "messages")
    End Sub

    ''' <summary>Mono's open-file dialog: the file name is typed and Open pressed.</summary>
    Private Sub ChooseFile(ByVal dialog As FileDialog, ByVal file As String)
        OnDialog = Sub(f)
                       ' The handler acts only on this dialog's own form, read from the private
                       ' field "form", and only while it is visible. It must be set before the
                       ' click that opens the dialog.
                       If f Is GetType(CommonDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog) AndAlso f.Visible Then
                           CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), ComboBox).Text = file
                           CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Button).PerformClick()
                       End If
                   End Sub
    End Sub

    Public Sub ImportCopiesANewProfileAndRefusesAnExistingName()
        WriteProfiles("Mine", "1.2!Mine!" & Today & "!")
        ' The import folder is outside SnapshotsPath, so the copy is what makes Friend appear.
        Dim outside As String = Path.Combine(WorkDir, "import")
        Directory.CreateDirectory(outside)
        File.WriteAllText(Path.Combine(outside, "Friend.ssp"), "1.2!From a friend!" & Today & "!Spooler1!")
        File.WriteAllText(Path.Combine(outside, "Mine.ssp"), "1.2!Other!" & Today & "!")
        Dim manager As FrmProfiles = OpenProfiles()
        ChooseFile(manager.ImportDialog, Path.Combine(outside, "Friend.ssp"))
        manager.ImportButton.PerformClick()
        CheckEqual("Friend,Mine", String.Join(",", Column(manager.ProfileList, 0).Split(","c).OrderBy(Function(s) s)), "imported and listed")
        ChooseFile(manager.ImportDialog, Path.Combine(outside, "Mine.ssp"))
        manager.ImportButton.PerformClick()
        ' The join covers every message, so the refusal must be the only one shown.
        CheckEqual("A profile with the same file name already exists. Action aborted.", String.Join("|", Messages), "existing name refused")
        ' The file still holds "!Mine!", not the outside copy's "!Other!", so it was not
        ' overwritten.
        Check(File.ReadAllText(AppDirectories.SnapshotsPath & "Mine.ssp").Contains("!Mine!"), "own profile kept")
    End Sub

End Class
