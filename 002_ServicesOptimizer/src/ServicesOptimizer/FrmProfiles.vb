' Lists the .ssp profile files found in AppDirectories.SnapshotsPath and lets the user preview,
' apply, validate, edit, delete, import or create them. Selecting a row stores that file's full
' path in ProFile. Each action handler then rereads the file from that path instead of using the
' list contents. A profile is plain text split on "!": field 0 is a format version that must be at
' least 1.2, fields 1 and 2 are shown as columns, field 2 is checked as a date, and fields from 3
' on are service entries. Applying runs AppDirectories.SetProfile on ProfileWorker while
' FrmProgress is shown modally, and the completion handler finishes that dialog.
Imports System.IO
Imports System.ComponentModel

Namespace ServicesOptimizer
Partial Public Class FrmProfiles

#Region "Declarations"
    ''' <summary>
    ''' Full path of the selected profile, built in ProfileList_SelectedIndexChanged and read by
    ''' every action handler; it keeps its last value when the selection is cleared.
    ''' </summary>
    Private ProFile As String
    ''' <summary>
    ''' Widths captured around a user resize so that ResizeEnd can hand the difference to the
    ''' Description column.
    ''' </summary>
    Private NewWidth As Integer
    Private OldWidth As Integer
    ''' <summary>
    ''' Header that currently carries the " ▲" or " ▼" marker; it is Nothing until the first column
    ''' click.
    ''' </summary>
    Private LastSortedColumn As ColumnHeader
    ''' <summary>
    ''' One controller is reused for every preview row: ServiceName is reassigned for each entry and
    ''' Close is called after each row.
    ''' </summary>
    Private SvcController As New ServiceControllerEx.ServiceControllerEx
    ''' <summary>
    ''' Light green background used for rows whose setting is Disable.
    ''' </summary>
    Private LTGreen As Color = Color.FromArgb(192, 255, 192)
#End Region

#Region "Form"
    Private Sub FrmProfiles_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Profiles are loaded before Opacity is raised to 1, so the form becomes visible with its
        ' list already filled.
        LoadProfiles()
        Opacity = 1
        ProfileList.Focus()
    End Sub

    Private Sub FrmProfiles_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            ' F1 opens the same help topic as the help button, and F5 rereads the folder, for
            ' example after a profile was changed in Notepad.
            Help.ShowHelp(Me, Application.StartupPath & "\ServicesOptimizer.chm", HelpNavigator.Topic, "Profiles.htm")
            e.Handled = True
        ElseIf e.KeyCode = Keys.F5 Then
            LoadProfiles()
            e.Handled = True
        End If
    End Sub

    Private Sub FrmProfiles_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        e.Cancel = True ' the help is shown here; no context-help pointer
        If IO.File.Exists(Application.StartupPath & "\ServicesOptimizer.chm") Then
            Help.ShowHelp(Me, Application.StartupPath & "\ServicesOptimizer.chm", HelpNavigator.Topic, "Profiles.htm")
        Else
            MessageBox.Show("Help file not found.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub FrmProfiles_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        ' Width at the start of the drag, which ResizeEnd compares against.
        OldWidth = Me.Size.Width
    End Sub

    Private Sub FrmProfiles_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        NewWidth = Me.Size.Width
        If NewWidth > OldWidth Then
            ' The Description column takes the whole width change. For example, going from 700 to
            ' 800 widens it by 100, and both branches equal Width + (NewWidth - OldWidth).
            DescriptionColumn.Width = DescriptionColumn.Width + (NewWidth - OldWidth)
        Else
            DescriptionColumn.Width = DescriptionColumn.Width - (OldWidth - NewWidth)
        End If
    End Sub

    Private Sub FrmProfiles_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Opacity drops back to 0 on close, matching the 1 set in Shown.
        Opacity = 0
    End Sub

#End Region

#Region "Profiles list"
    Private Sub ProfileList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ProfileList.SelectedIndexChanged
        Dim X As Integer
        ' With several rows selected, the loop keeps overwriting ProFile, so the last selected
        ' item wins. The row text is concatenated directly onto SnapshotsPath, which relies on
        ' that path ending in a separator; a row "Gaming" gives SnapshotsPath & "Gaming.ssp".
        For X = 0 To ProfileList.SelectedItems.Count - 1
            ProFile = AppDirectories.SnapshotsPath & ProfileList.Items(ProfileList.SelectedItems(X).Index).Text.Trim(" "c) & ".ssp"
        Next X
    End Sub

    Private Sub ProfileList_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ProfileList.ColumnClick
        Dim NewSort As ColumnHeader = Me.ProfileList.Columns(e.Column)
        Dim NewOrder As System.Windows.Forms.SortOrder
        ' On the first click there is no marker to remove, so the order is simply Ascending.
        If Me.LastSortedColumn Is Nothing Then
            NewOrder = System.Windows.Forms.SortOrder.Ascending
        Else
            ' See if this is the same column.
            If NewSort.Equals(Me.LastSortedColumn) Then
                ' Same column.
                ' Reverse the current sort direction of this column.
                If (Me.LastSortedColumn.Text.EndsWith(" ▲")) Then
                    ' The current direction is read back from the header text, so the marker must
                    ' be exactly two characters for this test and for the Remove below to work.
                    ' Clicking "Name ▲" again yields Descending, and the header becomes "Name ▼".
                    NewOrder = System.Windows.Forms.SortOrder.Descending
                Else
                    NewOrder = System.Windows.Forms.SortOrder.Ascending
                End If
            Else
                ' New column. Sort ascending.
                NewOrder = System.Windows.Forms.SortOrder.Ascending
            End If
            ' Remove the old sort indicator.
            Me.LastSortedColumn.Text = Me.LastSortedColumn.Text.Remove(Me.LastSortedColumn.Text.Length - 2, 2)
        End If
        ' Display the new sort order.
        Me.LastSortedColumn = NewSort
        ' The marker is appended to the newly sorted header, which is remembered for the next
        ' click.
        If NewOrder = System.Windows.Forms.SortOrder.Ascending Then
            Me.LastSortedColumn.Text &= " ▲"
        Else
            Me.LastSortedColumn.Text &= " ▼"
        End If
        ' Create a comparer.
        Me.ProfileList.ListViewItemSorter = New ListViewItemComparer(e.Column, NewOrder)
        ' Sort.
        Me.ProfileList.Sort()
    End Sub

#End Region

#Region "Context menu"
    Private Sub NewItem_Click(sender As Object, e As EventArgs) Handles NewItem.Click, NewButton.Click
        ' The list is reloaded only when the snapshot dialog returns OK.
        If FrmCSnapshot.ShowDialog(Me) = DialogResult.OK Then
            LoadProfiles()
        End If
    End Sub

    Private Sub PreviewItem_Click(sender As Object, e As EventArgs) Handles PreviewItem.Click, PreviewButton.Click
        Dim ProfileInfo() As String
        Dim X As Integer
        Try
            ' A missing file, a non-numeric version field or a file that is too short throws, and
            ' the error lands in the generic message box below.
            Dim SReader As New StreamReader(ProFile, System.Text.Encoding.Default)
            Dim ProfileText As String = SReader.ReadToEnd
            ProfileInfo = ProfileText.Split("!"c)
            SReader.Close()
            ' Version gate: field 0 must parse as a number of at least 1.2, so "1.2" or "1.3" pass
            ' while "1.1" gets the old-format message.
            If CDbl(ProfileInfo(0).Trim) >= 1.2 Then
                FrmProfilesView.ListServices.BeginUpdate()
                FrmProfilesView.ListServices.Items.Clear()
                ' Fields 0 to 2 hold header data, so service entries start at index 3. Each entry
                ' is trimmed so that line breaks around the separators do not become part of the
                ' name.
                For X = 3 To ProfileInfo.Length - 1
                    AddPreviewItem(ProfileInfo(X).Trim)
                Next X
                FrmProfilesView.ListServices.EndUpdate()
                FrmProfilesView.ShowDialog(Me)
            Else
                MessageBox.Show("Either one or more profiles files were saved in an old file format or they are already converted to the current profiles file format." & vbCrLf & vbCrLf & "Unable to apply the profile(s).", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show("An error occured. Action aborted.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ApplyItem_Click(sender As Object, e As EventArgs) Handles ApplyItem.Click, ApplyButton.Click
        ' Nothing runs while AppDirectories reports another operation in progress.
        If Not AppDirectories.IsTuningBusy() Then
            ' With AutoSnapshots on, a snapshot is taken before anything changes. The restore
            ' point dialog is then shown unless the registry value AutoSnapshot is 1, and a
            ' missing value reads as 0.
            If My.Settings.AutoSnapshots Then
                AppDirectories.TakeSnapshot()
                If CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\ServicesOptimizer", "AutoSnapshot", 0)) <> 1 Then
                    FrmRestorePoint.ShowDialog(Me)
                End If
            End If
            Dim ProfileInfo() As String
            Try
                Dim SReader As New StreamReader(ProFile, System.Text.Encoding.Default)
                Dim ProfileText As String = SReader.ReadToEnd
                ProfileInfo = ProfileText.Split("!"c)
                SReader.Close()
                If CDbl(ProfileInfo(0).Trim) >= 1.2 Then
                    FrmProgress.ProgressLabel.Text = "Ready to apply " & Path.GetFileNameWithoutExtension(ProFile) & "."
                    ' The worker is started before ShowDialog because ShowDialog blocks.
                    ' RunWorkerCompleted then updates FrmProgress while it is open.
                    ProfileWorker.RunWorkerAsync()
                    FrmProgress.ShowDialog(Me)
                Else
                    MessageBox.Show("Either one or more profiles files were saved in an old file format or they are already converted to the current profiles file format." & vbCrLf & vbCrLf & "Unable to apply the profile(s).", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                MessageBox.Show("An error occured. Action aborted.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            MessageBox.Show("Please wait for the current action to finish.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub DeleteItem_Click(sender As Object, e As EventArgs) Handles DeleteItem.Click, DeleteButton.Click
        ' The name in the prompt comes from ProFile, which is the last selected row.
        If MessageBox.Show("Are you sure you wish to delete the selected profile?" & vbCrLf & Path.GetFileNameWithoutExtension(ProFile), My.Application.Info.Description, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Try
                ' Attributes are reset first so that a read-only file can be deleted. Any failure
                ' is ignored and the list is reloaded either way, so a file that could not be
                ' deleted simply reappears.
                IO.File.SetAttributes(ProFile, FileAttributes.Normal)
                IO.File.Delete(ProFile)
            Catch ex As Exception
            End Try
            LoadProfiles()
        End If
    End Sub

    Private Sub EditItem_Click(sender As Object, e As EventArgs) Handles EditItem.Click, EditButton.Click
        Try
            ' The same reset lets Notepad save over a read-only profile. Process.Start returns at
            ' once, so edits show in the list only after F5 or another reload.
            IO.File.SetAttributes(ProFile, FileAttributes.Normal)
            Diagnostics.Process.Start("notepad.exe", ProFile)
        Catch ex As Exception
            LoadProfiles()
        End Try
    End Sub

    Private Sub ValidateItem_Click(sender As Object, e As EventArgs) Handles ValidateItem.Click, ValidateButton.Click
        Try
            Dim SReader As New StreamReader(ProFile, System.Text.Encoding.Default)
            ' Here the whole text is trimmed before splitting, unlike in Preview and Apply.
            Dim ProfileText As String = SReader.ReadToEnd.Trim
            Dim ProfileInfo() As String = ProfileText.Split("!"c)
            SReader.Close()
            If CDbl(ProfileInfo(0).Trim) >= 1.2 Then
                Try
                    ' ProfileInfo(2) is the date field. A file with fewer than three fields
                    ' throws, and the inner Catch reports that the same way as an unparsable date.
                    If Not IsDate(ProfileInfo(2).Trim) Then
                        MessageBox.Show("The profile date appears to be not valid." & vbCrLf & "The profile will be discarded.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Catch ex As Exception
                    MessageBox.Show("The profile date appears to be not valid." & vbCrLf & "The profile will be discarded.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End Try
                MessageBox.Show("Profile tested successfully.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Either one or more profiles files were saved in an old file format or they are already converted to the current profiles file format." & vbCrLf & vbCrLf & "Unable to apply the profile(s).", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Catch exc As Exception
            ' Read errors, including a non-numeric version, also reload the list, so a file that
            ' has disappeared drops out.
            MessageBox.Show("An error occured. Action aborted.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            LoadProfiles()
            Exit Sub
        End Try
    End Sub

    Private Sub ImportItem_Click(sender As Object, e As EventArgs) Handles ImportItem.Click, ImportButton.Click
        If ImportDialog.ShowDialog(Me) = DialogResult.OK Then
            ' Only the file name part is checked against SnapshotsPath, and an import whose name
            ' is already present is refused before any copying.
            If File.Exists(AppDirectories.SnapshotsPath & ImportDialog.SafeFileName) Then
                MessageBox.Show("A profile with the same file name already exists. Action aborted.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                Try
                    IO.File.Copy(ImportDialog.FileName, AppDirectories.SnapshotsPath & ImportDialog.SafeFileName, True)
                Catch ex As Exception
                    MessageBox.Show("Unable to import the profile.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                LoadProfiles()
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub LoadProfiles()
        ' The folder is created on demand so that GetFiles does not throw on first use.
        If Not Directory.Exists(AppDirectories.SnapshotsPath) Then Directory.CreateDirectory(AppDirectories.SnapshotsPath)
        Dim DirInfo As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(AppDirectories.SnapshotsPath)
        ProfileList.BeginUpdate()
        ProfileList.Items.Clear()
        ' Only top-level *.ssp files are listed. The row text is the file name without its
        ' extension, which ProfileList_SelectedIndexChanged turns back into a path.
        For Each fil As System.IO.FileInfo In DirInfo.GetFiles("*.ssp", SearchOption.TopDirectoryOnly)
            Dim readitem As New ListViewItem(Path.GetFileNameWithoutExtension(fil.FullName))
            Dim SReader As New StreamReader(fil.FullName, System.Text.Encoding.Default)
            Dim ProfileText As String = SReader.ReadToEnd
            Dim ProfileInfo() As String = ProfileText.Split("!"c)
            SReader.Close()
            ' Subitems are added in the order field 0, field 2, field 1, giving the columns
            ' version, date, then field 1. Each add has its own Try, so a file with too few fields
            ' is still listed.
            Try
                readitem.SubItems.Add(ProfileInfo(0).Trim)
            Catch ex As Exception
            End Try
            Try
                readitem.SubItems.Add(ProfileInfo(2).Trim)
            Catch ex As Exception
            End Try
            Try
                readitem.SubItems.Add(ProfileInfo(1).Trim)
            Catch ex As Exception
            End Try
            ProfileList.Items.Add(readitem)
        Next fil
        ProfileList.EndUpdate()
        Try
            ' On an empty folder Items(0) throws, and the Catch path disables the per-profile
            ' buttons and removes the context menu. Otherwise, selecting the first row fires
            ' SelectedIndexChanged, which sets ProFile.
            ProfileList.Items(0).Selected = True
            PreviewButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
            ApplyButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
            DeleteButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
            EditButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
            ValidateButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
            ProfileList.ContextMenuStrip = MainMenu
        Catch exce As Exception
            PreviewButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
            ApplyButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
            DeleteButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
            EditButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
            ValidateButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
            ProfileList.ContextMenuStrip = Nothing
        End Try
        CountLabel.Text = "Profiles: " & ProfileList.Items.Count.ToString
    End Sub

    Private Sub AddPreviewItem(ByVal Service As String)
        ' Entries of length 0 or 1 are skipped, since an entry needs at least one name character
        ' plus one setting digit.
        If Not Service.Length - 1 <= 0 Then
            Dim PrevItem As New ListViewItem
            ' The last character is the setting code and the rest is the service short name, so
            ' "Spooler2" gives "Spooler" with code 2.
            Dim shortname As String = Service.Substring(0, Service.Length - 1)
            Try
                ' Any exception from setting the name or reading CanPauseAndContinue is taken to
                ' mean the service is not installed. In that case the row is added in grey and the
                ' method returns early.
                SvcController.ServiceName = shortname
                Dim canPauseAndContinue As Boolean = SvcController.CanPauseAndContinue
            Catch ex As Exception
                PrevItem.Text = shortname
                PrevItem.SubItems.Add("Not installed.")
                PrevItem.BackColor = Color.Gainsboro
                PrevItem.ImageKey = "Disabled"
                FrmProfilesView.ListServices.Items.Add(PrevItem)
                SvcController.Close()
                Exit Sub
            End Try
            PrevItem.Text = SvcController.DisplayName & " (" & shortname & ")"
            ' The full entry is compared, ignoring case, with shortname plus each digit, so a code
            ' other than 0, 1 or 2 falls through to "No change". For example, "Spooler2" becomes a
            ' MistyRose Automatic row with image key SetA.
            If String.Compare(Service, shortname & "0", True) = 0 Then
                PrevItem.SubItems.Add("Disable")
                PrevItem.BackColor = LTGreen
                PrevItem.ImageKey = "Set0"
            ElseIf String.Compare(Service, shortname & "1", True) = 0 Then
                PrevItem.SubItems.Add("Manual")
                PrevItem.BackColor = Color.LemonChiffon
                PrevItem.ImageKey = "Set1"
            ElseIf String.Compare(Service, shortname & "2", True) = 0 Then
                PrevItem.SubItems.Add("Automatic")
                PrevItem.BackColor = Color.MistyRose
                PrevItem.ImageKey = "SetA"
            Else
                PrevItem.SubItems.Add("No change")
                PrevItem.BackColor = Color.Gainsboro
                PrevItem.ImageKey = "Disabled"
            End If
            FrmProfilesView.ListServices.Items.Add(PrevItem)
            SvcController.Close()
        End If
    End Sub

#End Region

#Region "Background worker"
    Private Sub ProfileWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ProfileWorker.DoWork
        ' Runs on the worker thread; an exception from SetProfile is not caught here and reaches
        ' RunWorkerCompleted as e.Error.
        AppDirectories.SetProfile(ProFile)
    End Sub

    Private Sub ProfileWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles ProfileWorker.RunWorkerCompleted
        ' Both outcomes fill the bar and enable OK, and enabling OK is what lets the user close
        ' the modal FrmProgress.
        If e.Error IsNot Nothing Then
            FrmProgress.Text = "Operation failed"
            FrmProgress.ProgressLabel.Text = "Unable to apply the profile." & vbCrLf & e.Error.Message
        Else
            FrmProgress.Text = "Operation completed"
            FrmProgress.IconPicture.Image = Resources2.Complete
            FrmProgress.ProgressLabel.Text = "Operation completed. The profile has been applied."
        End If
        FrmProgress.ProgressBar.Value = 100
        FrmProgress.OkButton.Enabled = True
    End Sub
#End Region

End Class
End Namespace
