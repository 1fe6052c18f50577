' Lists the services returned by ServiceControllerEx.GetServices in a grouped ListView with
' display name, service name, status, startup type and company, and lets the user start, stop,
' pause, resume, restart, delete, retype, search for and export them. LoadSrvc builds the list:
' first from a one-shot timer after the form is shown, then again after an add, a delete or a
' refresh. Selecting a row sets LastSelect, SrvcName and SrvcDispName, and the menu handlers read
' these. The start, stop, pause and restart handlers write a pending text into the status column
' and start a new thread. That thread reads LastSelect again and posts its result back through the
' captured UI context. Startup type changes go through the shared Service controller and are
' confirmed with ReadStartupType before the row or the check marks change.
Imports ComponentFactory.Krypton.Toolkit
Imports System.Threading
Imports System.ServiceProcess
Imports System.ComponentModel

Namespace ServicesOptimizer
Public Class FrmSrvcMngr

#Region " Variables and Constructor "

    '-------------------------------------------------------------------
    'Variables
    '-------------------------------------------------------------------
    Private LastSelect As Integer = -1
    ''' <summary>
    ''' Reused for the details panel text; ClickedItem clears it before each rebuild, so no text
    ''' from an earlier selection remains.
    ''' </summary>
    Private Ssb As New System.Text.StringBuilder
    ''' <summary>
    ''' Width at the start of a resize drag; ResizeEnd compares it with NewWidth and splits the
    ''' difference between the two name columns.
    ''' </summary>
    Private OldWidth As Integer
    Private NewWidth As Integer
    ''' <summary>
    ''' Column that was sorted last. Its header carries the order marker that ClickedColumn
    ''' appended, and ClickedColumn removes the last two characters of its text before placing the
    ''' marker on the next column.
    ''' </summary>
    Private SortByLast As ColumnHeader
    ''' <summary>
    ''' Service name (second column) of the row handled by the last selection change; the startup
    ''' type and delete handlers act on it.
    ''' </summary>
    Private SrvcName As String
    ''' <summary>
    ''' Display name of that row; SearchSrvc escapes it into the search address.
    ''' </summary>
    Private SrvcDispName As String
    ''' <summary>
    ''' Search prefix chosen in LoadForm; it stays empty when the search commands are hidden.
    ''' </summary>
    Private SearchUrl As String
    ''' <summary>
    ''' Result of the last GetServices call. Only LoadSrvc reads it, while it fills the list.
    ''' </summary>
    Private ListedSrvc As ServiceControllerEx.ServiceControllerEx()
    ''' <summary>
    ''' One ServiceControllerEx instance is shared by the UI handlers; each worker thread has its
    ''' own. Every user sets ServiceName right before its calls and calls Close when finished.
    ''' </summary>
    Dim Service As ServiceControllerEx.ServiceControllerEx = New ServiceControllerEx.ServiceControllerEx()
    ''' <summary>
    ''' The worker threads change the rows and buttons on the UI thread through its context, which
    ''' is still there when the dialog has been closed in the meantime.
    ''' </summary>
    Private ReadOnly UiThread As SynchronizationContext = SynchronizationContext.Current
    ''' <summary>
    ''' Light green for Automatic rows. LoadSrvc, ShowHighlight and SrvcAtmtc all use it, next to
    ''' LemonChiffon for Manual and MistyRose for every other startup type.
    ''' </summary>
    Private ColorAutomatic As System.Drawing.Color = Drawing.Color.FromArgb(192, 255, 192)

    '-------------------------------------------------------------------
    'Constructor
    '-------------------------------------------------------------------
    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region " Form Procedures "

    '-------------------------------------------------------------------
    'Form - LoadForm
    '-------------------------------------------------------------------
    Private Sub LoadForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' QueryNet values 1 to 3 each pick a lookup site. Any other value hides the search
        ' commands and leaves SearchUrl empty.
        If My.Settings.QueryNet = 1 OrElse My.Settings.QueryNet = 2 OrElse My.Settings.QueryNet = 3 Then
            SearchButton.Visible = True
            SearchMenuItem.Visible = True
        Else
            SearchButton.Visible = False
            SearchMenuItem.Visible = False
        End If
        ' The prefix picked here is joined with the escaped display name in SearchSrvc.
        If My.Settings.QueryNet = 1 Then
            SearchUrl = "http://www.tasklist.it/search?query="
        ElseIf My.Settings.QueryNet = 2 Then
            SearchUrl = "http://www.computerhope.com/jargon.htm#"
        ElseIf My.Settings.QueryNet = 3 Then
            SearchUrl = "http://www.liutilities.com/products/wintaskspro/processlibrary/search.aspx?find="
        Else
            SearchUrl = String.Empty
        End If
        ' The list stays hidden until the first LoadSrvc fills it, so an empty list is not shown
        ' while the timer is waiting.
        ServicesList.Visible = False
        ' With ShowSrvcInfo off, the details panel is collapsed and ClickedItem skips the registry
        ' and dependency reads for the details text.
        If My.Settings.ShowSrvcInfo = False Then
            SplitPanel.Panel2Collapsed = True
        Else
            SplitPanel.Panel2Collapsed = False
        End If
    End Sub
    '-------------------------------------------------------------------
    'Form - ShowForm
    '-------------------------------------------------------------------
    Private Sub ShowForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' LastSelect is reset so that LoadSrvc cannot select a stale index and falls back to the
        ' first item of group 0.
        LastSelect = -1
        ' Opacity is set back to 1 here because CloseForm sets it to 0, and the same form instance
        ' can be shown again through My.Forms.
        Me.Opacity = 1
        ' The service list loads from the timer tick and not from Load, so the form is already on
        ' screen while the query runs; TimerTick turns the timer off after one load.
        WaitTimer.Enabled = True
    End Sub
    '-------------------------------------------------------------------
    'Form - KeyDown
    '-------------------------------------------------------------------
    Private Sub KeyPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown
        ' F1 opens the help file in the startup folder at a fixed topic; e.Handled marks the key
        ' as processed.
        If e.KeyCode = Keys.F1 Then
            Help.ShowHelp(Me, Application.StartupPath & ResourceStrings.GetResourceString(-182629506), HelpNavigator.Topic, ResourceStrings.GetResourceString(-182636897))
            e.Handled = True
        End If
    End Sub
    '-------------------------------------------------------------------
    'Form - HelpButtonClicked 
    '-------------------------------------------------------------------
    Private Sub ShowHelp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles Me.HelpButtonClicked
        e.Cancel = True ' the help is shown here; no context-help pointer
        ' The help file is opened only when it exists; otherwise an error message is shown.
        If System.IO.File.Exists(Application.StartupPath & ResourceStrings.GetResourceString(-182629506)) Then
            Help.ShowHelp(Me, Application.StartupPath & ResourceStrings.GetResourceString(-182629506), HelpNavigator.Topic, ResourceStrings.GetResourceString(-182636897))
        Else
            MessageBox.Show(ResourceStrings.GetResourceString(-182629216), My.Application.Info.Description, MessageBoxButtons.OK, _
                            MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
        End If
    End Sub

    '-------------------------------------------------------------------
    'Form - On Resize 
    '-------------------------------------------------------------------
    Private Sub FrmSrvcMngr_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        OldWidth = Me.Size.Width
    End Sub

    ''' <summary>
    ''' Grows or shrinks the display name and service name columns by half of the change in form
    ''' width each. Example: 800 to 901 gives a difference of 101, and 101 / 2 = 50.5. CInt rounds
    ''' half to even, so each column grows by 50.
    ''' </summary>
    Private Sub FrmSrvcMngr_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        NewWidth = Me.Size.Width
        ' The shrinking branch subtracts OldWidth - NewWidth, so the difference is positive before
        ' it is taken away. If the width did not change (for example, after a plain move), both
        ' columns change by zero.
        If NewWidth > OldWidth Then
            DisplayNameColumn.Width = DisplayNameColumn.Width + CInt((NewWidth - OldWidth) / 2)
            NameColumn.Width = NameColumn.Width + CInt((NewWidth - OldWidth) / 2)
        Else
            DisplayNameColumn.Width = DisplayNameColumn.Width - CInt((OldWidth - NewWidth) / 2)
            NameColumn.Width = NameColumn.Width - CInt((OldWidth - NewWidth) / 2)
        End If
    End Sub

    '-------------------------------------------------------------------
    'Form - ClosingForm
    '-------------------------------------------------------------------
    Private Sub CloseForm(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles Me.FormClosing
        ' The form becomes invisible while it closes; ShowForm brings the opacity back the next
        ' time it is shown.
        Me.Opacity = 0
    End Sub
    '-------------------------------------------------------------------
    'Button - Highlight
    '-------------------------------------------------------------------
    Private Sub ShowHighlight(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles HighlightButton.Click
        ' Colors every row from the startup type text in the fourth column, using the same three
        ' colors as LoadSrvc. Unchecking paints every row white.
        If HighlightButton.Checked = ButtonCheckState.Checked Then
            Dim i As Integer = 0
            Do Until i > Me.ServicesList.Items.Count - 1
                ' The comparison uses the literal texts written by ReadStartupType, so any text
                ' other than Automatic or Manual gets MistyRose.
                If Me.ServicesList.Items(i).SubItems(3).Text = "Automatic" Then
                    Me.ServicesList.Items(i).BackColor = ColorAutomatic
                ElseIf Me.ServicesList.Items(i).SubItems(3).Text = "Manual" Then
                    Me.ServicesList.Items(i).BackColor = Drawing.Color.LemonChiffon
                Else
                    Me.ServicesList.Items(i).BackColor = Drawing.Color.MistyRose
                End If
                i = i + 1
            Loop
        Else
            Dim i As Integer = 0
            Do Until i > Me.ServicesList.Items.Count - 1
                Me.ServicesList.Items(i).BackColor = Drawing.Color.White
                i = i + 1
            Loop
        End If
    End Sub
    '-------------------------------------------------------------------
    'ListView - Item clicked
    '-------------------------------------------------------------------
    Private Sub ClickedItem(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    ServicesList.SelectedIndexChanged
        ' The loop leaves LastSelect at the index of the last selected item. When the event fires
        ' for a deselection with nothing selected, the loop does not run and LastSelect keeps its
        ' previous value.
        Dim i As Integer = 0
        Do Until i > Me.ServicesList.SelectedItems.Count - 1
            LastSelect = Me.ServicesList.SelectedItems(i).Index
            i = i + 1
        Loop
        ' Both names are read from the row and not from ListedSrvc, so they follow the row after
        ' the list has been sorted.
        SrvcDispName = Me.ServicesList.Items(LastSelect).Text
        SrvcName = Me.ServicesList.Items(LastSelect).SubItems(1).Text
        ' The whole update is inside a Try with an empty Catch. A failure part way through leaves
        ' the controls updated up to that point, with no message.
        Try
            Service.ServiceName = SrvcName
            ' Button states follow the live status. Running or StartPending enables Stop and
            ' Restart, and enables Pause when the service allows it. Stopped or StopPending
            ' enables only Start. Paused or PausePending enables the Start button and Resume. Any
            ' other status, such as ContinuePending, leaves the controls as they were.
            If Service.Status = ServiceProcess.ServiceControllerStatus.Running _
            OrElse Service.Status = ServiceProcess.ServiceControllerStatus.StartPending Then
                StopButton.Enabled = ButtonEnabled.True
                StartButton.Enabled = ButtonEnabled.False
                StartMenuItem.Enabled = False
                StopMenuItem.Enabled = True
                ResumeMenuItem.Enabled = False
                RestartMenuItem.Enabled = True
                If Service.CanPauseAndContinue = True Then
                    PauseButton.Enabled = ButtonEnabled.True
                    PauseMenuItem.Enabled = True
                Else
                    PauseButton.Enabled = ButtonEnabled.False
                    PauseMenuItem.Enabled = False
                End If
            ElseIf Service.Status = ServiceProcess.ServiceControllerStatus.Stopped _
            OrElse Service.Status = ServiceProcess.ServiceControllerStatus.StopPending Then
                StopButton.Enabled = ButtonEnabled.False
                StartButton.Enabled = ButtonEnabled.True
                PauseButton.Enabled = ButtonEnabled.False
                StartMenuItem.Enabled = True
                StopMenuItem.Enabled = False
                ResumeMenuItem.Enabled = False
                RestartMenuItem.Enabled = False
                PauseMenuItem.Enabled = False
            ElseIf Service.Status = ServiceProcess.ServiceControllerStatus.Paused _
            OrElse Service.Status = ServiceProcess.ServiceControllerStatus.PausePending Then
                StopButton.Enabled = ButtonEnabled.False
                StartButton.Enabled = ButtonEnabled.True
                PauseButton.Enabled = ButtonEnabled.False
                StartMenuItem.Enabled = False
                StopMenuItem.Enabled = False
                ResumeMenuItem.Enabled = True
                RestartMenuItem.Enabled = False
                PauseMenuItem.Enabled = False
            End If
            ' This mapping (2 Automatic, 3 Manual, anything else Disabled) must stay the same as
            ' ReadStartupType. Otherwise the check marks and the Startup Type column disagree.
            If AppDirectories.GetStartValue(SrvcName) = ServiceStartMode.Automatic Then
                AutomaticMenuItem.Checked = True
                ManualMenuItem.Checked = False
                DisabledMenuItem.Checked = False
            ElseIf AppDirectories.GetStartValue(SrvcName) = ServiceStartMode.Manual Then
                AutomaticMenuItem.Checked = False
                ManualMenuItem.Checked = True
                DisabledMenuItem.Checked = False
            Else
                AutomaticMenuItem.Checked = False
                ManualMenuItem.Checked = False
                DisabledMenuItem.Checked = True
            End If
            ' The details text is built only when the panel is visible, which saves the extra
            ' registry and dependency queries when it is collapsed.
            If Not SplitPanel.Panel2Collapsed = True Then
                Ssb.Clear()
                Ssb.AppendLine()
                ' The Description section is left out when the description is empty or whitespace.
                If Not String.IsNullOrWhiteSpace(Service.Description) Then
                    Ssb.Append("Description: ")
                    Ssb.Append(Service.Description)
                    Ssb.AppendLine()
                    Ssb.AppendLine()
                End If
                ' This is the same registry value that ReadCompany uses to locate the
                ' executable.
                If Not String.IsNullOrWhiteSpace(CStr(My.Computer.Registry.GetValue(ResourceStrings.GetResourceString(-182641449) _
                & SrvcName, ResourceStrings.GetResourceString(-182641645), String.Empty))) Then
                    ' The value is read a second time here and trimmed before it is shown.
                    Ssb.Append("Notes: ")
                    Ssb.Append(CStr(My.Computer.Registry.GetValue(ResourceStrings.GetResourceString(-182641449) & SrvcName, _
                    ResourceStrings.GetResourceString(-182641645), String.Empty)).Trim)
                    Ssb.AppendLine()
                    Ssb.AppendLine()
                End If
                Ssb.AppendLine("Dependencies:")
                ' The dependency lists come from a separate ServiceControllerEx, closed once
                ' the text is built. Every name is followed by " | ", including the last one.
                Dim sc As New ServiceControllerEx.ServiceControllerEx()
                sc.ServiceName = SrvcName
                If sc.ServicesDependedOn.Length > 0 Then
                    Dim k As Integer = 0
                    Do Until k > sc.ServicesDependedOn.Length - 1
                        Ssb.Append(sc.ServicesDependedOn(k).DisplayName & " | ")
                        k = k + 1
                    Loop
                Else
                    Ssb.Append("<none>")
                End If
                Ssb.AppendLine()
                Ssb.AppendLine()
                ' The same format is used for the services that depend on this one.
                Ssb.AppendLine("Depended by:")
                If sc.DependentServices.Length > 0 Then
                    Dim m As Integer = 0
                    Do Until m > sc.DependentServices.Length - 1
                        Ssb.Append(sc.DependentServices(m).DisplayName & " | ")
                        m = m + 1
                    Loop
                Else
                    Ssb.Append("<none>")
                End If
                Ssb.AppendLine()
                ' The text is assigned only after both lists are complete, so the panel never
                ' shows half of them.
                ServiceInfoText.Text = Ssb.ToString
                sc.Close()
            End If
            Service.Close()
        Catch ex As Exception
        End Try
    End Sub
    '-------------------------------------------------------------------
    'ListView - ColumnClick
    '-------------------------------------------------------------------
    Private Sub ClickedColumn(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
    Handles ServicesList.ColumnClick
        ' Example with clicks on the Status column. First click: SortByLast is Nothing, so the
        ' order is Ascending and the ascending marker is appended. Second click: the header ends
        ' with the ascending marker, so the order becomes Descending and the marker is swapped.
        ' Clicking another column afterwards sorts it ascending and strips the marker from Status.
        Dim newCol As ColumnHeader = Me.ServicesList.Columns(e.Column)
        Dim newOrder As SortOrder
        If SortByLast Is Nothing Then
            newOrder = SortOrder.Ascending
        Else
            If newCol.Equals(SortByLast) Then
                If SortByLast.Text.EndsWith(ResourceStrings.GetResourceString(-182642973)) Then
                    newOrder = SortOrder.Descending
                Else
                    newOrder = SortOrder.Ascending
                End If
            Else
                newOrder = SortOrder.Ascending
            End If
            ' The old marker is removed before SortByLast is replaced, so only one header ever
            ' shows a marker.
            SortByLast.Text = SortByLast.Text.Remove(SortByLast.Text.Length - 2, 2)
        End If
        SortByLast = newCol
        If newOrder = SortOrder.Ascending Then
            SortByLast.Text = SortByLast.Text & ResourceStrings.GetResourceString(-182642973)
        Else
            SortByLast.Text = SortByLast.Text & ResourceStrings.GetResourceString(-182642964)
        End If
        ' A new comparer holds the column index and the order; Sort applies it to the items
        ' straight away.
        Me.ServicesList.ListViewItemSorter = New ListViewItemComparer(e.Column, newOrder)
        Me.ServicesList.Sort()
        ' The rows have moved: the actions use LastSelect, so it follows the selected row.
        For Each Item As ListViewItem In Me.ServicesList.SelectedItems
            LastSelect = Item.Index
        Next
    End Sub
    '-------------------------------------------------------------------
    'Timer - Tick
    '-------------------------------------------------------------------
    Private Sub TimerTick(ByVal sender As Object, ByVal e As System.EventArgs) Handles WaitTimer.Tick
        ' LoadSrvc runs on the UI thread inside the tick, and the timer is then disabled so the
        ' list loads only once per Show.
        LoadSrvc()
        WaitTimer.Enabled = False
    End Sub
    '-------------------------------------------------------------------
    'Menu - New
    '-------------------------------------------------------------------
    Private Sub ClickedNew(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles NewMenuItem.Click, NewButton.Click
        ' The list is reloaded only when the add dialog returns OK.
        If My.Forms.FrmSrvcAdd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            LoadSrvc()
        End If
    End Sub
    '-------------------------------------------------------------------
    'Menu - Start
    '-------------------------------------------------------------------
    Private Sub StartSrvc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartMenuItem.Click _
    , StartButton.Click, ResumeMenuItem.Click
        ' Start and Resume share this handler. The text written here is what StartThrd reads back:
        ' when the current status matches the first resource string, the row gets the text that
        ' StartThrd treats as a start; otherwise it gets a text that leads StartThrd to call
        ' Continue.
        If Me.ServicesList.Items(LastSelect).SubItems(2).Text = ResourceStrings.GetResourceString(-182638940) Then
            Me.ServicesList.Items(LastSelect).SubItems(2).Text = ResourceStrings.GetResourceString(-182638926)
        Else
            Me.ServicesList.Items(LastSelect).SubItems(2).Text = ResourceStrings.GetResourceString(-182638906)
        End If
        ' The work runs on a new thread so that waiting up to two seconds for the new status does
        ' not freeze the form. The thread copies LastSelect when it starts.
        Dim ThrdStart As New System.Threading.Thread(AddressOf StartThrd)
        ThrdStart.Start()
    End Sub
    ''' <summary>
    ''' Shows a pending text in the status column, then stops the service on a worker thread.
    ''' </summary>
    Private Sub StopSrvc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopMenuItem.Click _
    , StopButton.Click
        ' This pending text stays until StopThrd writes the real status back through UiThread.
        Me.ServicesList.Items(LastSelect).SubItems(2).Text = ResourceStrings.GetResourceString(-182638883)
        Dim ThrdStop As New System.Threading.Thread(AddressOf StopThrd)
        ThrdStop.Start()
    End Sub
    '-------------------------------------------------------------------
    'Menu - Pause
    '-------------------------------------------------------------------
    Private Sub PauseSrvc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseButton.Click _
    , PauseMenuItem.Click
        ' Shows a pending text, then pauses on a worker thread; PauseThrd writes back the final
        ' status.
        Me.ServicesList.Items(LastSelect).SubItems(2).Text = ResourceStrings.GetResourceString(-182638866)
        Dim Thrdpause As New Thread(AddressOf PauseThrd)
        Thrdpause.Start()
    End Sub

    ''' <summary>
    ''' Shows a pending text, then runs the stop-and-start sequence of RestartThrd on a worker
    ''' thread.
    ''' </summary>
    Private Sub RstrtSrvc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartMenuItem.Click
        Me.ServicesList.Items(LastSelect).SubItems(2).Text = ResourceStrings.GetResourceString(-182638658)
        Dim ThrdRestart As New Thread(AddressOf RestartThrd)
        ThrdRestart.Start()
    End Sub
    '-------------------------------------------------------------------
    'Menu - Automatic
    '-------------------------------------------------------------------
    Private Sub SrvcAtmtc(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutomaticMenuItem.Click
        ' Clicking the item that is already checked does nothing, so the startup type is written
        ' only when it changes.
        If Not AutomaticMenuItem.Checked = True Then
            Try
                Service.ServiceName = SrvcName
                ' The startup type is written through the shared controller's StartupType string
                ' property, and the controller is closed at once, as the field requires.
                Service.StartupType = "Automatic"
                Service.Close()
                ' The menu and the row change only after the stored value reads back as Automatic.
                ' If it does not, nothing changes and no message is shown.
                If ReadStartupType(SrvcName) = "Automatic" Then
                    AutomaticMenuItem.Checked = True
                    ManualMenuItem.Checked = False
                    DisabledMenuItem.Checked = False
                    Me.ServicesList.Items(LastSelect).SubItems(3).Text = "Automatic"
                    If Me.HighlightButton.Checked = ButtonCheckState.Checked Then
                        ' The row is recolored only while highlighting is on; otherwise it keeps
                        ' its white background.
                        Me.ServicesList.Items(LastSelect).BackColor = ColorAutomatic
                    End If
                End If
            Catch ex As Exception
                ' Any exception while setting or rereading the type shows this error, and the menu
                ' and row stay unchanged.
                MessageBox.Show(ResourceStrings.GetResourceString(-182639102), My.Application.Info.Description, MessageBoxButtons.OK, _
                                MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), _
                                False)
                Exit Sub
            End Try
        End If
    End Sub
    '-------------------------------------------------------------------
    'Menu - Manual
    '-------------------------------------------------------------------
    Private Sub SrvcManual(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManualMenuItem.Click
        ' Same sequence as SrvcAtmtc: write the new type, read it back, and only then update the
        ' check marks, the row text and the color.
        If Not ManualMenuItem.Checked = True Then
            Try
                Service.ServiceName = SrvcName
                Service.StartupType = "Manual"
                Service.Close()
                ' The confirmation compares against the text produced by ReadStartupType, so it
                ' must match that function's "Manual" exactly.
                If ReadStartupType(SrvcName) = "Manual" Then
                    AutomaticMenuItem.Checked = False
                    ManualMenuItem.Checked = True
                    DisabledMenuItem.Checked = False
                    Me.ServicesList.Items(LastSelect).SubItems(3).Text = "Manual"
                    If Me.HighlightButton.Checked = ButtonCheckState.Checked Then
                        Me.ServicesList.Items(LastSelect).BackColor = Drawing.Color.LemonChiffon
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ResourceStrings.GetResourceString(-182639038), My.Application.Info.Description, MessageBoxButtons.OK, _
                                MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), _
                                False)
                Exit Sub
            End Try
        End If
    End Sub
    '-------------------------------------------------------------------
    'Menu - Disabled
    '-------------------------------------------------------------------
    Private Sub SrvcDsbld(ByVal sender As Object, ByVal e As System.EventArgs) Handles DisabledMenuItem.Click
        ' Same sequence for Disabled. Because ReadStartupType maps every unknown start value to
        ' "Disabled", this read-back accepts any value that is neither Automatic nor Manual.
        If Not DisabledMenuItem.Checked = True Then
            Try
                Service.ServiceName = SrvcName
                Service.StartupType = "Disabled"
                Service.Close()
                If ReadStartupType(SrvcName) = "Disabled" Then
                    AutomaticMenuItem.Checked = False
                    ManualMenuItem.Checked = False
                    DisabledMenuItem.Checked = True
                    Me.ServicesList.Items(LastSelect).SubItems(3).Text = "Disabled"
                    If Me.HighlightButton.Checked = ButtonCheckState.Checked Then
                        Me.ServicesList.Items(LastSelect).BackColor = Drawing.Color.MistyRose
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ResourceStrings.GetResourceString(-182638719), My.Application.Info.Description, MessageBoxButtons.OK, _
                                MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), _
                                False)
                Exit Sub
            End Try
        End If
    End Sub
    '-------------------------------------------------------------------
    'Menu - Delete
    '-------------------------------------------------------------------
    Private Sub DeleteSrvc(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click, _
    DeleteButton.Click
        ' The confirmation defaults to No (Button2), so pressing Enter does not delete.
        If MessageBox.Show(ResourceStrings.GetResourceString(-182638639), My.Application.Info.Description, MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2, CType(0, MessageBoxOptions), _
                           False) = DialogResult.Yes Then
            ' A running or starting service is first asked to stop, with a wait of up to two
            ' seconds. Errors in this step are ignored, so the delete is still attempted.
            Try
                Service.ServiceName = SrvcName
                If Service.Status = ServiceProcess.ServiceControllerStatus.Running OrElse Service.Status = _
                ServiceProcess.ServiceControllerStatus.StartPending Then
                    Service.Stop()
                    Service.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds _
                                          (2000))
                End If
                Service.Close()
            Catch ex As Exception
            End Try
            Try
                ' The service is removed by running sc.exe with the name quoted, without a console
                ' window, and with its output captured.
                Dim StartInfo As New ProcessStartInfo()
                Dim ScProcess As New Process
                StartInfo.FileName = "sc.exe"
                StartInfo.Arguments = "delete " & """" & SrvcName & """"
                StartInfo.UseShellExecute = False
                StartInfo.CreateNoWindow = True
                StartInfo.RedirectStandardOutput = True
                ScProcess.StartInfo = StartInfo
                ScProcess.Start()
                ' The process must exit before its output is read. Any occurrence of "error" in
                ' the lowercased output counts as a failure and shows a message, but the list is
                ' still reloaded.
                ScProcess.WaitForExit()
                If ScProcess.StandardOutput.ReadToEnd().ToLower().Contains("error") Then
                    MessageBox.Show(ResourceStrings.GetResourceString(-182638821), My.Application.Info.Description, MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), _
                                    False)
                End If
                ScProcess.Close()
                ' After the reload, LastSelect may point past the end of the shorter list;
                ' LoadSrvc then falls back to the first item of group 0.
                LoadSrvc()
            Catch ex As Exception
                MessageBox.Show(ResourceStrings.GetResourceString(-182638821), My.Application.Info.Description, MessageBoxButtons.OK, _
                                MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), _
                                False)
                Exit Sub
            End Try
        End If
    End Sub
    '-------------------------------------------------------------------
    'Menu - Search
    '------------------------------------------------------------------- 
    Private Sub SearchSrvc(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchMenuItem.Click, _
    SearchButton.Click
        Try
            ' The address is built as SearchUrl, a fixed prefix, the escaped display name (empty
            ' when SrvcDispName is Nothing) and a fixed suffix. A Win32Exception from opening it
            ' is swallowed, so a missing handler shows nothing.
            Process.Start(SearchUrl & ResourceStrings.GetResourceString(-182642551) & Uri.EscapeDataString(If(SrvcDispName, String.Empty)) & _
                          ResourceStrings.GetResourceString(-182638776))
        Catch win32 As System.ComponentModel.Win32Exception
        End Try
    End Sub
    '-------------------------------------------------------------------
    'Menu - Backup
    '-------------------------------------------------------------------
    Private Sub ClickedBackup(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackupMenuItem.Click, BackupButton.Click
        ' The snapshot dialog is modal and the list is not reloaded afterwards.
        My.Forms.FrmCSnapshot.ShowDialog(Me)
    End Sub
    '-------------------------------------------------------------------
    'Menu - Export
    '-------------------------------------------------------------------
    Private Sub ClickedExport(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportMenuItem.Click
        ' The backup folder is created on first use.
        If Not System.IO.Directory.Exists(AppDirectories.BackupPath) Then System.IO.Directory.CreateDirectory(AppDirectories.BackupPath)
        Dim SaveFile As String
        Dim rnd As Random = New Random
        Dim RndOutput As Integer
        ' The file name gets a random number from 0 to 9999, so repeated exports usually produce
        ' new files. A file that already has the same name has its attributes reset to Normal,
        ' which clears read-only, and is then deleted.
        RndOutput = rnd.Next(0, 10000)
        SaveFile = AppDirectories.BackupPath & ResourceStrings.GetResourceString(-182638757) & RndOutput.ToString & ResourceStrings.GetResourceString(-182627992)
        If System.IO.File.Exists(SaveFile) Then
            System.IO.File.SetAttributes(SaveFile, System.IO.FileAttributes.Normal)
            System.IO.File.Delete(SaveFile)
        End If
        ' The file is written with the system's default code page; the header lines come from
        ' resource strings, and the program version is inserted on one of them.
        With New System.IO.StreamWriter(SaveFile, False, System.Text.Encoding.Default)
            .WriteLine(ResourceStrings.GetResourceString(-182632199))
            .WriteLine(ResourceStrings.GetResourceString(-182632327))
            .WriteLine(ResourceStrings.GetResourceString(-182638738))
            .WriteLine(ResourceStrings.GetResourceString(-182632002))
            .WriteLine(ResourceStrings.GetResourceString(-182631987) & My.Application.Info.Version.ToString & ResourceStrings.GetResourceString(-182634330))
            .WriteLine(ResourceStrings.GetResourceString(-182632171))
            .WriteLine(ResourceStrings.GetResourceString(-182632157))
            .WriteLine(ResourceStrings.GetResourceString(-182634294))
            .WriteLine(ResourceStrings.GetResourceString(-182634483))
            .WriteLine(ResourceStrings.GetResourceString(-182634417))
            .WriteLine(ResourceStrings.GetResourceString(-182634104))
            .WriteLine(ResourceStrings.GetResourceString(-182634044))
            .WriteLine(ResourceStrings.GetResourceString(-182631897))
            Dim i As Integer = 0
            ' One line per row in the list's current display order: all five columns joined by the
            ' same separator, between a fixed prefix and suffix.
            Do Until i > Me.ServicesList.Items.Count - 1
                .WriteLine(ResourceStrings.GetResourceString(-182630674) & Me.ServicesList.Items(i).Text & ResourceStrings. _
                GetResourceString(-182630657) & Me.ServicesList.Items(i).SubItems(1).Text & ResourceStrings.GetResourceString(-182630657) & _
                           Me.ServicesList.Items(i).SubItems(2).Text & ResourceStrings.GetResourceString(-182630657) & Me.ServicesList. _
                           Items(i).SubItems(3).Text & ResourceStrings.GetResourceString(-182630657) & Me.ServicesList.Items(i) _
                           .SubItems(4).Text & ResourceStrings.GetResourceString(-182627803))
                i = i + 1
            Loop
            ' Closing lines that end the document after the last row.
            .WriteLine(ResourceStrings.GetResourceString(-182630731))
            .WriteLine(ResourceStrings.GetResourceString(-182630718))
            .WriteLine(ResourceStrings.GetResourceString(-182630704))
            .Close()
        End With
        Try
            ' The finished file is opened with its associated program; a failure to open it is
            ' ignored.
            Process.Start(SaveFile)
        Catch ex As Exception
        End Try
    End Sub
    '-------------------------------------------------------------------
    'Menu - Refresh
    '-------------------------------------------------------------------
    Private Sub ClickRefreshAll(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshMenuItem.Click
        ' A full reload, which also re-reads every startup type and company.
        LoadSrvc()
    End Sub
    '-------------------------------------------------------------------
    'Thrd - Start Service
    '-------------------------------------------------------------------
    Private Sub StartThrd()
        ' Each worker creates its own controller, so it never touches the shared Service field
        ' that the UI handlers use.
        Dim Service As New ServiceControllerEx.ServiceControllerEx()
        ' The index is copied once, so a later selection change does not move this operation to
        ' another row.
        Dim i As Integer = LastSelect
        ' The pending text written by StartSrvc decides whether this is a start or a resume.
        Dim currAction As String = Me.ServicesList.Items(i).SubItems(2).Text
        Try
            Service.ServiceName = Me.ServicesList.Items(i).SubItems(1).Text
            If currAction = ResourceStrings.GetResourceString(-182638926) Then
                Service.Start()
            Else
                Service.Continue()
            End If
            ' The wait lasts up to two seconds. If the call or the wait throws, the Catch writes
            ' whatever status the controller then reports.
            Service.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(2000))
            ' Send blocks this thread until the delegate has run on the UI thread. The row text
            ' always changes there, but the buttons change only if the same row is still selected.
            UiThread.Send(Sub(state)
                Me.ServicesList.Items(i).SubItems(2).Text = Service.Status.ToString
                If LastSelect = i Then
                    If Service.Status = ServiceProcess.ServiceControllerStatus.Running OrElse Service.Status = _
                    ServiceProcess.ServiceControllerStatus.StartPending Then
                        StopButton.Enabled = ButtonEnabled.True
                        StartButton.Enabled = ButtonEnabled.False
                        StartMenuItem.Enabled = False
                        StopMenuItem.Enabled = True
                        ResumeMenuItem.Enabled = False
                        RestartMenuItem.Enabled = True
                        If Service.CanPauseAndContinue = True Then
                            PauseButton.Enabled = ButtonEnabled.True
                            PauseMenuItem.Enabled = True
                        Else
                            PauseButton.Enabled = ButtonEnabled.False
                            PauseMenuItem.Enabled = False
                        End If
                    End If
                End If
            End Sub, Nothing)
        Catch ex As Exception
            ' On failure, only the status text is refreshed and the buttons are left alone.
            UiThread.Send(Sub(state) Me.ServicesList.Items(i).SubItems(2).Text = Service.Status.ToString, Nothing)
        End Try
        Service.Close()
    End Sub
    '-------------------------------------------------------------------
    'Thrd - Stop Service
    '-------------------------------------------------------------------
    Private Sub StopThrd()
        ' Same pattern as StartThrd: own controller, index copied at start, and a two-second wait
        ' for Stopped.
        Dim Service As New ServiceControllerEx.ServiceControllerEx()
        Dim i As Integer = LastSelect
        Try
            Service.ServiceName = Me.ServicesList.Items(i).SubItems(1).Text
            Service.Stop()
            Service.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(2000))
            UiThread.Send(Sub(state)
                Me.ServicesList.Items(i).SubItems(2).Text = Service.Status.ToString
                ' The buttons change only when this row is still the selection and the service
                ' reports Stopped or StopPending.
                If LastSelect = i Then
                    If Service.Status = ServiceProcess.ServiceControllerStatus.Stopped OrElse Service.Status = _
                    ServiceProcess.ServiceControllerStatus.StopPending Then
                        StopButton.Enabled = ButtonEnabled.False
                        StartButton.Enabled = ButtonEnabled.True
                        PauseButton.Enabled = ButtonEnabled.False
                        StartMenuItem.Enabled = True
                        StopMenuItem.Enabled = False
                        ResumeMenuItem.Enabled = False
                        RestartMenuItem.Enabled = False
                        PauseMenuItem.Enabled = False
                    End If
                End If
            End Sub, Nothing)
        Catch ex As Exception
            ' On failure, the row shows the status the controller reports at that moment.
            UiThread.Send(Sub(state) Me.ServicesList.Items(i).SubItems(2).Text = Service.Status.ToString, Nothing)
        End Try
        Service.Close()
    End Sub
    '-------------------------------------------------------------------
    'Thrd - Pause Service
    '-------------------------------------------------------------------
    Private Sub PauseThrd()
        ' Same pattern for Pause, with a two-second wait for Paused.
        Dim Service As New ServiceControllerEx.ServiceControllerEx()
        Dim i As Integer = LastSelect
        Try
            Service.ServiceName = Me.ServicesList.Items(i).SubItems(1).Text
            Service.Pause()
            Service.WaitForStatus(ServiceProcess.ServiceControllerStatus.Paused, TimeSpan.FromMilliseconds(2000))
            UiThread.Send(Sub(state)
                Me.ServicesList.Items(i).SubItems(2).Text = Service.Status.ToString
                ' A paused service gets the Start button and Resume enabled, the same states that
                ' ClickedItem sets for Paused.
                If LastSelect = i Then
                    If Service.Status = ServiceProcess.ServiceControllerStatus.Paused OrElse Service.Status = _
                    ServiceProcess.ServiceControllerStatus.PausePending Then
                        StopButton.Enabled = ButtonEnabled.False
                        StartButton.Enabled = ButtonEnabled.True
                        PauseButton.Enabled = ButtonEnabled.False
                        StartMenuItem.Enabled = False
                        StopMenuItem.Enabled = False
                        ResumeMenuItem.Enabled = True
                        RestartMenuItem.Enabled = False
                        PauseMenuItem.Enabled = False
                    End If
                End If
            End Sub, Nothing)
        Catch ex As Exception
            UiThread.Send(Sub(state) Me.ServicesList.Items(i).SubItems(2).Text = Service.Status.ToString, Nothing)
        End Try
        Service.Close()
    End Sub
    '--------------------------------------------------
    'Restart Services
    '-------------------------------------------------
    Private Sub RestartThrd()
        ' Restart is stop, wait up to two seconds, sleep two seconds, start, wait up to two
        ' seconds, so it can take about six seconds. An exception in the stop step skips the
        ' start.
        Dim Service As New ServiceControllerEx.ServiceControllerEx()
        Dim i As Integer = LastSelect
        Try
            Service.ServiceName = Me.ServicesList.Items(i).SubItems(1).Text
            Service.Stop()
            Service.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(2000))
            System.Threading.Thread.Sleep(2000)
            Service.Start()
            Service.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(2000))
            UiThread.Send(Sub(state)
                Me.ServicesList.Items(i).SubItems(2).Text = Service.Status.ToString
                ' After the restart, the button states are those of a running service, with Pause
                ' enabled only when the service allows it.
                If LastSelect = i Then
                    If Service.Status = ServiceProcess.ServiceControllerStatus.Running OrElse Service.Status = _
                    ServiceProcess.ServiceControllerStatus.StartPending Then
                        StopButton.Enabled = ButtonEnabled.True
                        StartButton.Enabled = ButtonEnabled.False
                        StartMenuItem.Enabled = False
                        StopMenuItem.Enabled = True
                        ResumeMenuItem.Enabled = False
                        RestartMenuItem.Enabled = True
                        If Service.CanPauseAndContinue = True Then
                            PauseButton.Enabled = ButtonEnabled.True
                            PauseMenuItem.Enabled = True
                        Else
                            PauseButton.Enabled = ButtonEnabled.False
                            PauseMenuItem.Enabled = False
                        End If
                    End If
                End If
            End Sub, Nothing)
        Catch ex As Exception
            ' On failure, the row shows the status the controller reports at that moment.
            UiThread.Send(Sub(state) Me.ServicesList.Items(i).SubItems(2).Text = Service.Status.ToString, Nothing)
        End Try
        Service.Close()
    End Sub
    '-------------------------------------------------------------------
    'Load Services
    '-------------------------------------------------------------------
    Private Sub LoadSrvc()
        ' The list is hidden and cleared while it is filled, so it is not drawn after each added
        ' item.
        ServicesList.Visible = False
        ServicesList.Items.Clear()
        ' Each row is built from this array. The startup type and company of each service are read
        ' separately, so the load can take time for many services.
        ListedSrvc = ServiceControllerEx.ServiceControllerEx.GetServices()
        Dim i As Integer = 0
        Do Until i > ListedSrvc.Length - 1
            Dim GetName As String
            Dim Company As String
            Dim GetStart As String
            GetName = ListedSrvc(i).ServiceName
            Company = ReadCompany(GetName)
            GetStart = ReadStartupType(GetName)
            ' Dim Srvc(4) gives five elements, indices 0 to 4, which become the five columns.
            Dim Srvc(4) As String
            Srvc(0) = ListedSrvc(i).DisplayName
            Srvc(1) = GetName
            Srvc(2) = ListedSrvc(i).Status.ToString
            Srvc(3) = GetStart
            ' The fifth column holds the company name returned by ReadCompany. LoadSrvc's
            ' grouping below depends on it.
            Srvc(4) = Company
            Dim LvwSrvc As New ListViewItem(Srvc)
            ' Rows are colored as they are created only when highlighting is on; otherwise they
            ' keep the default background.
            If Me.HighlightButton.Checked = ButtonCheckState.Checked Then
                If GetStart = "Automatic" Then
                    LvwSrvc.BackColor = ColorAutomatic
                ElseIf GetStart = "Manual" Then
                    LvwSrvc.BackColor = Drawing.Color.LemonChiffon
                Else
                    LvwSrvc.BackColor = Drawing.Color.MistyRose
                End If
            End If
            ' Rows whose company equals the resource string go to group 0; all others go to group
            ' 1, including rows where ReadCompany returned an empty string.
            If Company = ResourceStrings.GetResourceString(-182634240) Then
                LvwSrvc.Group = ServicesList.Groups(0)
                ServicesList.Items.Add(LvwSrvc)
            Else
                LvwSrvc.Group = ServicesList.Groups(1)
                ServicesList.Items.Add(LvwSrvc)
            End If
            i = i + 1
        Loop
        ServicesList.Visible = True
        ServicesList.Focus()
        ' The count label shows how many rows were added.
        ServiceCountLabel.Text = ResourceStrings.GetResourceString(-182634212) & ServicesList.Items.Count
        Try
            ' LastSelect is -1 after the form is shown and can be past the end after a delete. In
            ' both cases the fallback selects the first item of group 0, or of the list when group 0
            ' is empty (no service of its company).
            ServicesList.Items(LastSelect).Selected = True
        Catch ex As Exception
            ' Group 0 is checked first because its items can be empty; ServicesList.Items(0) would
            ' then still fail on an empty list.
            If ServicesList.Groups.Item(0).Items.Count = 0 Then ServicesList.Items(0).Selected = True Else ServicesList.Groups.Item(0).Items.Item(0).Selected = True
        End Try
    End Sub
    '-------------------------------------------------------------------
    'Function - Get Startup Method
    '-------------------------------------------------------------------
    Private Shared Function ReadStartupType(ByVal Srvc As String) As String
        ' Automatic and Manual map to their names. Any other start value, including Boot or
        ' System, reads as "Disabled", and the selection handler and the startup type handlers
        ' rely on that same mapping.
        Select Case AppDirectories.GetStartValue(Srvc)
            Case ServiceStartMode.Automatic
                Return "Automatic"
            Case ServiceStartMode.Manual
                Return "Manual"
            Case Else
                Return "Disabled"
        End Select
    End Function
    '-------------------------------------------------------------------
    'Reader - Company Info
    '-------------------------------------------------------------------
    Private Shared Function ReadCompany(ByVal Srvc As String) As String
        ' The executable path is read from the registry key for the service, resolved by
        ' ReadAbsPath, and its file version info supplies CompanyName. Any exception along the way
        ' gives an empty string, which puts the row in group 1.
        Dim Brand As String
        Try
            Dim VersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(ReadAbsPath(CStr(My.Computer. _
            Registry.GetValue(ResourceStrings.GetResourceString(-182641449) & Srvc, ResourceStrings.GetResourceString(-182641645), String.Empty)).Trim))
            Brand = VersionInfo.CompanyName
        Catch ex As Exception
            Brand = String.Empty
        End Try
        Return Brand
    End Function
    '-------------------------------------------------------------------
    'Function - Get Service Path
    '-------------------------------------------------------------------
    Private Shared Function ReadAbsPath(ByVal ImgPath As String) As String
        ' Tries three candidates in order and returns the first one that exists, or the input
        ' unchanged. Example: "C:\Dir\svc.exe" -k arg is not a file. Without quotes, its extension
        ' is ".exe -k arg"; splitting on spaces keeps ".exe", which is joined with "C:\Dir" and
        ' "svc" to give C:\Dir\svc.exe.
        Try
            If System.IO.File.Exists(ImgPath) Then
                Return ImgPath
            Else
                Dim UnquotedPath As String = ImgPath.Replace("""", String.Empty)
                Dim SplitParaFilePath() As String = System.IO.Path.GetExtension(UnquotedPath).Split(" "c)
                Dim ExePath As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(UnquotedPath), System.IO. _
                                         Path.GetFileNameWithoutExtension(UnquotedPath) & SplitParaFilePath(0))
                If System.IO.File.Exists(ExePath) Then
                    Return ExePath
                Else
                    ' The third candidate is for switches that start with a slash. Because
                    ' GetExtension treats '/' as a separator, C:\Dir\svc.exe /run fails the second
                    ' check, but its text before the first '/', trimmed, gives C:\Dir\svc.exe.
                    Dim SplitParaFile() As String = UnquotedPath.Split("/"c)
                    If System.IO.File.Exists(SplitParaFile(0).Trim) Then
                        Return SplitParaFile(0).Trim
                    Else
                        Return ImgPath
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception while building the candidates returns the input unchanged, so
            ' ReadCompany receives the raw registry value.
            Return ImgPath
        End Try
    End Function
#End Region

End Class
End Namespace
