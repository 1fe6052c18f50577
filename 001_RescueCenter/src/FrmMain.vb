Imports System.IO
Imports System.ServiceProcess

Public Class FrmMain

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

  End Sub

  ''' <summary>
  ''' Shared state: set by the selection handler, by the delete loop and by a .rescue path given on
  ''' the command line, and read again by BWSnapshot_DoWork on the worker thread, so it must not
  ''' change while that worker runs.
  ''' </summary>
  Private FilePath As String '<--- current snapshot file
  ''' <summary>
  ''' Width captured at ResizeBegin; ResizeEnd compares the new width against it.
  ''' </summary>
  Private initialWidth As Int32

  Private newWidth As Int32

  ' Create a new instance
  Private sc As New ServiceControllerEx.ServiceControllerEx
  ''' <summary>
  ''' Ends in a backslash, so names are appended directly, as in Snapshotspath + name + ".rescue".
  ''' </summary>
  Private ReadOnly Snapshotspath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\RescueCenter\"
  '###########################################################################################
  '####################################     GUI     ##########################################
  '###########################################################################################
  Private OldColumn As ColumnHeader
  Private LightGreen As Color = System.Drawing.Color.FromArgb(192, 255, 192)

  ''' <summary>
  ''' With no command-line arguments, CommandLineArgs(0) throws and the empty Catch lets the form
  ''' open normally on its first tab.
  ''' </summary>
  Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Try

      If Path.GetExtension(My.Application.CommandLineArgs(0).ToString().ToLower) = ".rescue" Then
        ' The zero size keeps the main form out of sight during the automatic apply, so FrmApply
        ' is put in the taskbar and centred on screen to stand on its own.
        MinimumSize = New System.Drawing.Size(0, 0)
        Size = New System.Drawing.Size(0, 0)
        FrmApply.ShowInTaskbar = True
        FrmApply.StartPosition = FormStartPosition.CenterScreen
        FilePath = My.Application.CommandLineArgs(0)
        ' Goes through the same confirmation, version check and worker as a manual apply; the form
        ' closes once that call returns.
        BtnApply.PerformClick()
        Me.Close()
        Return
      ElseIf My.Application.CommandLineArgs(0).ToString().ToLower = "-snapshots" Then
        ' Changing the tab fires TabMain_SelectedIndexChanged, which loads the list.
        TabMain.SelectedIndex = 1
      End If
    Catch ex As Exception
    End Try
  End Sub


  ''' <summary>
  ''' F5 rereads the folder on either tab, and F1 opens the same help topic as BtnHelp.
  ''' </summary>
  Private Sub FrmMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Keys.F5 Then
      LoadSnapshots()
      e.Handled = True
    ElseIf e.KeyCode = Keys.Delete Then
      ' Delete acts only on the snapshots tab, where BtnDelete still asks for confirmation.
      If TabMain.SelectedIndex = 1 Then
        BtnDelete.PerformClick()
        e.Handled = True
      End If
    ElseIf e.KeyCode = Keys.F1 Then
      Help.ShowHelp(Me, Application.StartupPath + "\RescueCenter.chm", HelpNavigator.Topic, "Deployment_Requirements.htm")
      e.Handled = True
    End If
  End Sub

  Private Sub FrmMain_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
    ' Record the current size.
    initialWidth = Me.Size.Width
  End Sub

  Private Sub FrmMain_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
    newWidth = Me.Size.Width

    ' The change in width is split evenly between the two columns. CInt rounds halves to the even
    ' number, so widening by 101 pixels gives 50.5 and adds 50 to each column, leaving one pixel
    ' unassigned.
    If newWidth > initialWidth Then

      ColSnapshot.Width += CInt((newWidth - initialWidth) / 2)
      ColDescription.Width += CInt((newWidth - initialWidth) / 2)

    Else

      ColSnapshot.Width -= CInt((initialWidth - newWidth) / 2)
      ColDescription.Width -= CInt((initialWidth - newWidth) / 2)

    End If
  End Sub

  Private Sub BtnHelp_Click(sender As Object, e As EventArgs) Handles BtnHelp.Click

    If File.Exists(Application.StartupPath + "\RescueCenter.chm") Then
      Help.ShowHelp(Me, Application.StartupPath + "\RescueCenter.chm", HelpNavigator.Topic, "Deployment_Requirements.htm")
    Else
      MessageBox.Show("Could not find the file required to run this program: RescueCenter.chm" & vbCrLf & vbCrLf &
                      "Reinstalling the software will likely solve this problem.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End If
  End Sub

  Private Sub TabMain_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabMain.SelectedIndexChanged
    ' Index 1 is the snapshots tab; selecting it rereads the folder so the list matches the files
    ' on disk.
    If TabMain.SelectedIndex = 1 Then
      LoadSnapshots()
    End If
  End Sub

  Private Sub LnkSnapshots_LinkClicked(sender As Object, e As EventArgs) Handles LnkSnapshots.LinkClicked
    TabMain.SelectedIndex = 1
  End Sub

  Private Sub LnkDefaults_LinkClicked(sender As Object, e As EventArgs) Handles LnkDefaults.LinkClicked
    If MessageBox.Show("This will restore the default settings and wipe out your modifications." & Environment.NewLine &
                      "Are you sure you would like to proceed?", My.Application.Info.Description, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
      ' The defaults file is looked for next to the executable, not in the snapshots folder.
      If Not File.Exists(Application.StartupPath + "\RescueCenter.old") Then

        MessageBox.Show("Could not find default setting information. Reinstalling the software will likely solve this problem.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)

      Else
        FrmApply.LblStatus.Text = "Restoring default settings"
        ' The worker is started before ShowDialog because ShowDialog blocks until the user closes
        ' FrmApply; the completion handler enables its OK button.
        BWDefaults.RunWorkerAsync()
        FrmApply.ShowDialog(Me)
      End If
    End If
  End Sub

  Private Sub LnkNewSnapshot_LinkClicked(sender As Object, e As EventArgs) Handles LnkNewSnapshot.LinkClicked, BtnNew.Click

    ' The list is reread only when the dialog returns OK, so a cancelled creation leaves it as it
    ' is.
    If FrmCSnapshot.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
      LoadSnapshots()
    End If

  End Sub


  Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
    Close()
  End Sub


  Private Sub LstSnapshots_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstSnapshots.SelectedIndexChanged
    Dim selecteditems As Integer = 0
    Dim lastIndex As Integer

    ' After the loop, lastIndex is Count - 1, which is 0 in the single-selection case used below. With
    ' nothing selected, the buttons and FilePath stay as they were.
    For i = 0 To LstSnapshots.SelectedItems.Count - 1
      lastIndex = i
      selecteditems += 1
    Next

    If selecteditems > 1 Then
      BtnEdit.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
      BtnApply.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
      BtnPreview.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
    ElseIf selecteditems = 1 Then
      BtnEdit.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
      BtnApply.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
      BtnPreview.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
      ' The item text is the file name without its extension, so appending .rescue rebuilds the
      ' path LoadSnapshots found.
      FilePath = Snapshotspath + LstSnapshots.Items.Item(LstSnapshots.SelectedItems.Item(lastIndex).Index).Text + ".rescue"
    End If
  End Sub

  Private Sub LstSnapshots_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LstSnapshots.ColumnClick

    Dim clickedCol As ColumnHeader = Me.LstSnapshots.Columns(e.Column)
    Dim sortord As SortOrder

    ' The sorted column's header carries a two-character marker, "->" for ascending or "<-" for
    ' descending. Clicking the same column while it shows "->" flips to descending; any other
    ' click sorts ascending. For a header "Name": the first click gives "Name->", the next
    ' "Name<-", the next "Name->" again.
    If OldColumn Is Nothing Then
      sortord = SortOrder.Ascending

    Else
      If clickedCol.Equals(OldColumn) Then

        If OldColumn.Text.EndsWith("->") Then
          sortord = SortOrder.Descending
        Else
          sortord = SortOrder.Ascending
        End If

      Else
        sortord = SortOrder.Ascending

      End If

      ' Strips the old marker before a new one is added. This relies on OldColumn always ending in
      ' one of the two markers, which holds because only this handler sets it.
      OldColumn.Text = OldColumn.Text.Remove(OldColumn.Text.Length - 2, 2)

    End If

    OldColumn = clickedCol

    If sortord = SortOrder.Ascending Then
      OldColumn.Text = OldColumn.Text + "->"
    Else
      OldColumn.Text = OldColumn.Text + "<-"
    End If

    ' A new comparer is assigned on each click with the clicked column and chosen order, and Sort
    ' applies it at once.
    LstSnapshots.ListViewItemSorter = New ListViewItemComparer(e.Column, sortord)
    LstSnapshots.Sort()

  End Sub

  Private Sub BtnPreview_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click
    Try

      Dim file As New StreamReader(FilePath, System.Text.Encoding.Default)
      ' Fields 0 to 2 are the header read by LoadSnapshots; entries start at index 3.
      Dim fields As String() = file.ReadToEnd().Split(New Char() {"!"c})
      file.Close()

      ' The string is compared with the number 2 by late conversion, so "2" or "3" passes, "1"
      ' gives the version message, and text that is not a number throws and ends in the read-error
      ' message.
      If fields(0).Trim >= 2 Then

        FrmPreview.lstPreview.Items.Clear()

        For i = 3 To fields.Length - 1
          PreviewEntry(fields(i).Trim)
        Next

        FrmPreview.ShowDialog(Me)

      Else
        MessageBox.Show("The file you are trying to load is an incompatible version." & Environment.NewLine & Environment.NewLine &
                      "Reinstalling the software will likely solve this problem.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If

    Catch ex As Exception
      MessageBox.Show("Could not read the file." & Environment.NewLine & Environment.NewLine &
                      "Reinstalling the software will likely solve this problem.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub
  Private Sub BtnApply_Click(sender As Object, e As EventArgs) Handles BtnApply.Click

    If MessageBox.Show("This will permanently apply the settings via commandline and exiting." & vbCrLf & "Are you sure you would like to proceed with the Snapshot: " & System.IO.Path.GetFileNameWithoutExtension(FilePath), My.Application.Info.Description, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
      Try

        ' The file is read here only to check its version; BWSnapshot_DoWork reads it again from
        ' FilePath.
        Dim file As New StreamReader(FilePath, System.Text.Encoding.Default)
        Dim fields As String() = file.ReadToEnd().Split(New Char() {"!"c})
        file.Close()

        If fields(0).Trim >= 2 Then
          FrmApply.LblStatus.Text = "Applying Snapshot Settings"
          ' FrmApply is modal, so the list cannot change FilePath while the worker still uses it.
          BWSnapshot.RunWorkerAsync()
          FrmApply.ShowDialog(Me)

        Else
          MessageBox.Show("The file you are trying to load is an incompatible version." & Environment.NewLine & Environment.NewLine &
                      "Reinstalling the software will likely solve this problem.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

      Catch ex As Exception
        MessageBox.Show("Could not read the file." & Environment.NewLine & Environment.NewLine &
                        "Reinstalling the software will likely solve this problem.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
    End If
  End Sub

  Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
    Try
      ' Attributes are reset to Normal, clearing read-only, before the file is handed to
      ' explorer.exe to open with its associated program.
      File.SetAttributes(FilePath, FileAttributes.Normal)
      Process.Start("explorer.exe", FilePath)
    Catch ex As Exception
      ' Any failure, such as a file removed since the list was built, just rereads the folder.
      LoadSnapshots()
    End Try
  End Sub
  Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
    If MessageBox.Show("This will remove the listed service(s) from the Snapshot. Once removed, the current state of these services will no longer be monitored. Would you like to proceed?", My.Application.Info.Description, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
      For i = 0 To LstSnapshots.SelectedItems.Count - 1 'remove snapshots 1 by 1
        ' FilePath is overwritten for each item; a file that cannot be deleted is skipped and the
        ' rest are still tried.
        FilePath = Snapshotspath + LstSnapshots.Items.Item(LstSnapshots.SelectedItems.Item(i).Index).Text + ".rescue"
        Try
          File.SetAttributes(FilePath, FileAttributes.Normal)
          File.Delete(FilePath)
        Catch ex As Exception
        End Try
      Next
      ' The rebuilt list selects its first item, which through the selection handler points
      ' FilePath at a file that still exists.
      LoadSnapshots()
    End If
  End Sub


  '###########################################################################################
  '####################################   Workers   ##########################################
  '###########################################################################################

  Private Sub BWDefaults_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BWDefaults.DoWork
    ' The file is read outside any Try, so a missing or unreadable defaults file ends DoWork with
    ' the exception in e.Error.
    Dim file As New StreamReader(Application.StartupPath + "\RescueCenter.old", System.Text.Encoding.Default)
    Dim fields() As String = file.ReadToEnd().Split(New Char() {"!"c})
    file.Close()
    ' The defaults file has no header fields and is applied from field 0. An entry that fails is
    ' kept as the result, and the later entries are still applied.
    For i = 0 To fields.Length - 1
      Try
        ApplyEntry(fields(i).Trim)
      Catch ex As Exception
        e.Result = ex
      End Try
    Next
    ' The pause holds completion back by five seconds after the last entry, so FrmApply stays in
    ' its working state at least that long.
    System.Threading.Thread.Sleep(5000)
  End Sub

  Private Sub BWDefaults_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWDefaults.RunWorkerCompleted
    ' Reading e.Result while e.Error is set throws, so OrElse and the two-argument If both check
    ' e.Error first and touch e.Result only when it is Nothing.
    If e.Error IsNot Nothing OrElse e.Result IsNot Nothing Then
      FrmApply.Text = "Failed!"
      FrmApply.LblStatus.Text = "Default Restoration Failed" & Environment.NewLine & Environment.NewLine & CType(If(e.Error, e.Result), Exception).Message
    Else
      FrmApply.Text = "Complete!"
      FrmApply.PicStatus.Image = My.Resources.Alert_icon_Green_Ctrl
      FrmApply.LblStatus.Text = "Default Restoration Successful" & Environment.NewLine & Environment.NewLine
    End If
    ' Both outcomes end with a full bar and an enabled OK button, which is how the user leaves the
    ' modal FrmApply.
    FrmApply.PgBar.Value = 100
    FrmApply.BtnOK.Enabled = True
  End Sub

  Private Sub BWSnapshot_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BWSnapshot.DoWork
    Dim file As New StreamReader(FilePath, System.Text.Encoding.Default)
    Dim fields() As String = file.ReadToEnd().Split(New Char() {"!"c})
    file.Close()
    ' The three header fields are skipped, as in the preview, and each entry is applied on its own
    ' so one failure does not stop the rest.
    For i = 3 To fields.Length - 1
      Try
        ApplyEntry(fields(i).Trim)
      Catch ex As Exception
        e.Result = ex
      End Try
    Next
    System.Threading.Thread.Sleep(5000)
  End Sub

  Private Sub BWSnapshot_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWSnapshot.RunWorkerCompleted
    ' The error of an unreadable file, or the last entry that could not be applied.
    If e.Error IsNot Nothing OrElse e.Result IsNot Nothing Then
      FrmApply.Text = "Failed!"
      FrmApply.LblStatus.Text = "Snapshot Application Failed" & Environment.NewLine & Environment.NewLine & CType(If(e.Error, e.Result), Exception).Message
    Else
      FrmApply.Text = "Complete!"
      FrmApply.PicStatus.Image = My.Resources.Alert_icon_Green_Ctrl
      FrmApply.LblStatus.Text = "Snapshot Application Successful" & Environment.NewLine & Environment.NewLine
    End If
    FrmApply.PgBar.Value = 100
    FrmApply.BtnOK.Enabled = True
  End Sub


  '###########################################################################################
  '####################################   ENTRIES   ##########################################
  '###########################################################################################
  Private Sub LoadSnapshots()

    ' Creating the folder on first use lets GetFiles below run on a fresh install.
    If Not Directory.Exists(Snapshotspath) Then
      Directory.CreateDirectory(Snapshotspath)
    End If

    ' BeginUpdate and EndUpdate hold off repainting while the list is cleared and refilled.
    LstSnapshots.BeginUpdate()
    LstSnapshots.Items.Clear()
    Dim folder As New DirectoryInfo(Snapshotspath)
    Dim files() As FileInfo = folder.GetFiles("*.rescue", SearchOption.TopDirectoryOnly)
    For Each file As FileInfo In files

      Dim lvi As New ListViewItem()
      lvi.Text = Path.GetFileNameWithoutExtension(file.FullName)

      Dim fileobj As New StreamReader(file.FullName, System.Text.Encoding.Default)
      Dim fields As String() = fileobj.ReadToEnd().Split(New Char() {"!"c})
      fileobj.Close()

      ' Each Try lets a file with too few fields still be listed: the missing subitems are left
      ' out and, without field 1, no group is assigned.
      Try
        lvi.SubItems.Add(fields(2).Trim)
      Catch ex As Exception

      End Try

      Try
        lvi.SubItems.Add(fields(1).Trim)
        ' Only a field 1 of "default", in any case, puts the item in the second group; anything
        ' else goes to the first.
        If fields(1).Trim.ToLower = "default" Then
          lvi.Group = LstSnapshots.Groups(1)
        Else
          lvi.Group = LstSnapshots.Groups(0)
        End If
      Catch ex As Exception
      End Try

      LstSnapshots.Items.Add(lvi)

    Next
    LstSnapshots.EndUpdate()
    Try
      ' An empty folder leaves no item 0, so the index throws and the Catch disables the buttons;
      ' otherwise the first item is selected and they are enabled.
      LstSnapshots.Items(0).Selected = True
      BtnEdit.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
      BtnDelete.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
      BtnApply.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
      BtnPreview.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
    Catch ex As Exception
      BtnEdit.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
      BtnDelete.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
      BtnApply.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
      BtnPreview.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
    End Try
  End Sub

  ''' <summary>
  ''' Builds one preview row per entry using the same name-plus-digit format as ApplyEntry. It
  ''' never changes a service, and a name that cannot be read is listed as Not Installed.
  ''' </summary>
  Private Sub PreviewEntry(config As String)
    ' An entry needs at least two characters, a name and the trailing digit; a field of zero or
    ' one character adds no row.
    If config.Length - 1 > 0 Then
      Dim lvi As New ListViewItem
      Dim serviceName As String = config.Substring(0, config.Length - 1)
      Try
        ' Reading CanPauseAndContinue serves only as a probe: any exception from it lists the name
        ' as Not Installed, and sc is closed before the next entry reuses it.
        sc.ServiceName = serviceName
        Dim x As Boolean = sc.CanPauseAndContinue
      Catch ex As Exception
        lvi.Text = serviceName
        lvi.SubItems.Add("Not Installed")
        lvi.BackColor = Color.Gainsboro
        lvi.ImageKey = "Low"
        FrmPreview.lstPreview.Items.Add(lvi)
        sc.Close()
        Return
      End Try
      ' Names that pass the probe show the display name with the service name in brackets.
      lvi.Text = sc.DisplayName & " (" & serviceName & ")"
      ' The compare ignores case, and because serviceName is config minus its last character, only that
      ' final digit decides the branch.
      If String.Compare(config, serviceName + "1", True) = 0 Then
        lvi.SubItems.Add("To Enable")
        lvi.BackColor = LightGreen
        lvi.ImageKey = "Normal"
      ElseIf String.Compare(config, serviceName + "2", True) = 0 Then
        lvi.SubItems.Add("Manual Startup")
        lvi.BackColor = Color.LemonChiffon
        lvi.ImageKey = "ManualStartup"
      ElseIf String.Compare(config, serviceName + "3", True) = 0 Then
        lvi.SubItems.Add("To Disable")
        lvi.BackColor = Color.MistyRose
        lvi.ImageKey = "High"
      Else
        lvi.SubItems.Add("Not Installed")
        lvi.BackColor = Color.Gainsboro
        lvi.ImageKey = "Low"
      End If
      FrmPreview.lstPreview.Items.Add(lvi)
      sc.Close()
    End If
  End Sub

  ''' <summary>
  ''' Applies one entry: digit 1 sets Automatic and starts a stopped service, 2 sets Manual, 3 sets
  ''' Disabled and stops a running one, and any other digit changes nothing. For "Abc3", serviceName
  ''' is "Abc" and the third branch runs. A name that fails the probe returns quietly and does not
  ''' count as a failure; errors inside a branch reach the caller.
  ''' </summary>
  Private Sub ApplyEntry(ByVal config As String)
    Dim serviceName As String
    If config.Length - 1 > 0 Then
      serviceName = config.Substring(0, config.Length - 1)
      Try
        sc.ServiceName = serviceName
        Dim x As Boolean = sc.CanPauseAndContinue
      Catch ex As Exception
        ' Skipping without an error matches the Not Installed row the preview shows for the same
        ' name.
        sc.Close()
        Return
      End Try
      If String.Compare(config, serviceName + "1", True) = 0 Then
        Try
          sc.StartupType = "Automatic"
          ' Start is called only for Stopped or StopPending; a service already running or starting
          ' just gets the new startup type.
          If sc.Status = ServiceControllerStatus.Stopped OrElse sc.Status = ServiceControllerStatus.StopPending Then
            sc.Start()
            ' If the two-second wait runs out it throws, and the entry counts as failed.
            sc.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromSeconds(2))
          End If
        Catch generalFailure As Exception
          ' sc is closed before rethrowing so the next entry does not find it still open.
          sc.Close()
          Throw
        End Try
      ElseIf String.Compare(config, serviceName + "2", True) = 0 Then
        ' A failure here, as in the other branches, goes to the caller, which notes it for the
        ' entry and goes on with the next.
        sc.StartupType = "Manual"
      ElseIf String.Compare(config, serviceName + "3", True) = 0 Then
        Try
          sc.StartupType = "Disabled"
          ' Only a running or starting service is stopped; the wait allows two seconds to reach
          ' Stopped, and a timeout throws to the caller like any other failure here.
          If sc.Status = ServiceControllerStatus.Running OrElse sc.Status = ServiceControllerStatus.StartPending Then
            sc.Stop()
            sc.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(2))
          End If
        Catch generalFailure As Exception
          sc.Close()
          Throw
        End Try
      End If
      ' Closed after every entry, since the same sc serves all entries one after another.
      sc.Close()
    End If
  End Sub

End Class
