' Runs an automatic tune-up that changes the startup type of a fixed list of Windows services and
' can also start or stop each service. A button click optionally takes a snapshot, may ask for a
' restore point, writes a log header, starts a background worker and shows a modal progress
' dialog. The worker calls one of two AutoTuneUpChanges overloads for each service in a set order,
' and the completion handler finishes the progress dialog and hands the log on. LogBuilder,
' EnableLog and the single CtrlSvc instance are shared by these steps, and CtrlSvc is pointed at
' one service at a time.
Namespace ServicesOptimizer
Public Class FrmAuto

    ''' <summary>
    ''' Collects the run's log text, which is written first on the UI thread, then by the worker,
    ''' then by the completion handler.
    ''' </summary>
    Dim LogBuilder As New System.Text.StringBuilder
    ''' <summary>
    ''' Holds the ExportDetails value captured at click time, so every log write in the same run
    ''' follows one value.
    ''' </summary>
    Dim EnableLog As Boolean
    ''' <summary>
    ''' One controller reused for every service: each AutoTuneUpChanges call assigns ServiceName and
    ''' then closes it, so the calls must not overlap.
    ''' </summary>
    Dim CtrlSvc As New ServiceControllerEx.ServiceControllerEx

    'Change the Exstyle of main form to give a smooth appearance
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' The flag is ORed in so the extended styles from the base class are kept.
            cp.ExStyle = cp.ExStyle Or &H2000000 ' WS_EX_COMPOSITED
            Return cp
        End Get
    End Property

    'When the Automatic Tune-Up is shown to the user
    Private Sub FrmAuto_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        ' Selecting minimum on every Shown makes it the default each time the form appears.
        Me.MinOptimizeRadio.Checked = True
        Me.OptimizeButton.Focus()
    End Sub

    ''' <summary>
    ''' Work happens only when no tuning is busy; the header is written before the worker starts, so
    ''' the worker's entries follow it in order.
    ''' </summary>
    Private Sub OptimizeButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptimizeButton.Click
        ' When IsTuningBusy returns True, no snapshot, log or change is made and only the
        ' message is shown.
        If Not AppDirectories.IsTuningBusy() Then
            ' The restore point prompt is only reached when automatic snapshots are on and the
            ' registry value read here, which defaults to 0 when absent, is anything other than 1.
            If My.Settings.AutoSnapshots Then
                AppDirectories.TakeSnapshot()
                If CInt(My.Computer.Registry.GetValue(ResourceStrings.GetResourceString(-182632294), ResourceStrings.GetResourceString(-182632221), 0)) <> 1 Then
                    My.Forms.FrmRestorePoint.ShowDialog(Me)
                End If
            End If
            'Start logging system changes
            EnableLog = My.Settings.ExportDetails
            If EnableLog Then
                ' Clearing first keeps entries from an earlier run out of this report.
                LogBuilder.Clear()
                LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182632199))
                LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182632327))
                LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182632060))
                LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182632002))
                ' The running application version is put between two resource strings on one
                ' header line.
                LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182631987) + My.Application.Info.Version.ToString + ResourceStrings.GetResourceString(-182631953))
                LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182632171))
                LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182632157))
                LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182632148))
                LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182632081))
                LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182631762))
                LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182631701))
                LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182631897))
            End If
            ' The label is set before the dialog opens so the first text the user sees is the
            ' running message.
            My.Forms.FrmProgress.ProgressLabel.Text = ResourceStrings.GetResourceString(-182631885)
            ' The worker must start before ShowDialog, because ShowDialog blocks this handler
            ' until the dialog closes.
            AutoTuneWorker.RunWorkerAsync()
            'show progress dialog
            My.Forms.FrmProgress.ShowDialog(My.Forms.FrmMain)
        Else
            MessageBox.Show(ResourceStrings.GetResourceString(-182631839), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
        End If
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        ' Closing is done by triggering the main form's HomeButton rather than by closing this
        ' form.
        My.Forms.FrmMain.HomeButton.PerformClick()
    End Sub

    Private Sub ProfileLink_LinkClicked(ByVal sender As Object, ByVal e As EventArgs) Handles ProfileLink.LinkClicked
        My.Forms.FrmUsrProfile.ShowDialog(My.Forms.FrmMain)
    End Sub

    Private Sub ManualTuneLink_LinkClicked(ByVal sender As Object, ByVal e As EventArgs) Handles ManualTuneLink.LinkClicked
        My.Forms.FrmMain.ManualButton.PerformClick()
    End Sub

    Private Sub RescueCenterLink_LinkClicked(ByVal sender As Object, ByVal e As EventArgs) Handles RescueCenterLink.LinkClicked
        Try
            ' The PDF path is built from the startup folder; any failure to open it, such as a
            ' missing file, shows the error message instead.
            Process.Start(Application.StartupPath + "\Documentation\6. Automatic Tune-Up.pdf")
        Catch ex As Exception
            MessageBox.Show(ResourceStrings.GetResourceString(-182631495), My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
        End Try
    End Sub

    'Continue with changes in the background thread
    Private Sub AutoTuneWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles AutoTuneWorker.DoWork

        ' Each call names a service and the settings key that decides its startup type; calls run
        ' one after another on the worker thread.
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631446), ResourceStrings.GetResourceString(-182631432))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631674), ResourceStrings.GetResourceString(-182631659))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631645), ResourceStrings.GetResourceString(-182631622))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631605), ResourceStrings.GetResourceString(-182631596))
        ' This call and its neighbours pass the same settings key, so one setting drives several
        ' services.
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631579), ResourceStrings.GetResourceString(-182631596))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631566), ResourceStrings.GetResourceString(-182631596))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631286), ResourceStrings.GetResourceString(-182631265))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631251), ResourceStrings.GetResourceString(-182631265))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631237), ResourceStrings.GetResourceString(-182631265))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631224), ResourceStrings.GetResourceString(-182631265))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631210), ResourceStrings.GetResourceString(-182631196))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631178), ResourceStrings.GetResourceString(-182631422))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631408), ResourceStrings.GetResourceString(-182631394))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631378), ResourceStrings.GetResourceString(-182631365))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631349), ResourceStrings.GetResourceString(-182631365))
        ' Compatibility 1 lets a setting decide this service, 2 always disables it, and any other
        ' value leaves it untouched.
        If My.Settings.Compatibility = 1 Then
            AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631336), ResourceStrings.GetResourceString(-182631321))
        ElseIf My.Settings.Compatibility = 2 Then
            AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631336), True)
        End If
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631301), ResourceStrings.GetResourceString(-182631029))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631011), ResourceStrings.GetResourceString(-182631000))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182630982), ResourceStrings.GetResourceString(-182630967))
        AutoTuneUpChanges(ResourceStrings.GetResourceString(-182630951), ResourceStrings.GetResourceString(-182630967))

        'Applied only when maximum optimization is chosen
        If MaxOptimizeRadio.Checked = True Then
            ' Here True sets the service to Disabled and False sets it to Manual, whatever the
            ' per-service settings say.
            AutoTuneUpChanges(ResourceStrings.GetResourceString(-182630939), True)
            AutoTuneUpChanges(ResourceStrings.GetResourceString(-182630925), False)
            AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631168), True)
            AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631145), False)
            AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631127), False)
            AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631112), False)
            AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631096), False)
            AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631082), False)
            AutoTuneUpChanges(ResourceStrings.GetResourceString(-182631067), False)
        End If

        ' The pause of WaitInterval milliseconds delays RunWorkerCompleted; a value of 0 adds no
        ' delay.
        System.Threading.Thread.Sleep(My.Settings.WaitInterval)

    End Sub

    'Background thread completed
    Private Sub AutoTuneWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles AutoTuneWorker.RunWorkerCompleted

        ' This handler updates the progress form directly because the completed event is raised
        ' back on the UI thread.
        My.Forms.FrmProgress.Text = ResourceStrings.GetResourceString(-182631045)
        My.Forms.FrmProgress.IconPicture.Image = Resources2.Complete
        My.Forms.FrmProgress.ProgressLabel.Text = ResourceStrings.GetResourceString(-182630776)
        My.Forms.FrmProgress.ProgressBar.Value = 100
        If EnableLog Then
            ' The closing lines are added after all service entries, so they end the report.
            LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182630731))
            LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182630718))
            LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182630704))
            ' The finished log is handed over through AppDirectories.ReportText. The closing
            ' lines are added only when logging is on.
            AppDirectories.ReportText = LogBuilder.ToString
            ' The report link is shown only when a report was built for this run.
            My.Forms.FrmProgress.ServiceReportLink.Visible = True
        Else
            My.Forms.FrmProgress.ServiceReportLink.Visible = False
        End If
        'Enable close button in progress indicator
        My.Forms.FrmProgress.OkButton.Enabled = True
    End Sub

    'Set Service Startup Type
    Private Sub AutoTuneUpChanges(ByVal ServName As String, ByVal SettingName As String)
        ' Any exception from assigning the name or reading this property ends the method before a
        ' change is made, and CtrlSvc.Close is then not reached.
        Dim CanPauseAndContinue As Boolean
        Try
            CtrlSvc.ServiceName = ServName
            CanPauseAndContinue = CtrlSvc.CanPauseAndContinue
        Catch ex As Exception
            Exit Sub
        End Try
        ' A setting value of 1 means Automatic and 2 means Manual; any other value changes
        ' nothing. For example, with 2 and a running service the type becomes Manual, Stop is
        ' called and the code waits up to two seconds for Stopped.
        If CByte(My.Settings.Item(SettingName)) = 1 Then
            Try
                CtrlSvc.StartupType = "Automatic"
                ' A service that is stopped or stopping is started so that it runs along with its
                ' new Automatic type.
                If CtrlSvc.Status = ServiceProcess.ServiceControllerStatus.Stopped _
                    OrElse CtrlSvc.Status = ServiceProcess.ServiceControllerStatus.StopPending Then
                    CtrlSvc.Start()
                    'wait until the service status is running
                    CtrlSvc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromSeconds(2))
                End If
                ' The log line is reached only when everything above in this Try succeeds; any
                ' exception, including one from the wait, skips it silently.
                If EnableLog Then LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182630674) + ServName + ResourceStrings.GetResourceString(-182630657) + CtrlSvc.DisplayName + ResourceStrings.GetResourceString(-182630897))
            Catch ex As Exception
            End Try
        ElseIf CByte(My.Settings.Item(SettingName)) = 2 Then
            Try
                CtrlSvc.StartupType = "Manual"
                ' A service that is already stopped only gets its startup type changed and is
                ' still logged.
                If CtrlSvc.Status = ServiceProcess.ServiceControllerStatus.Running _
                    OrElse CtrlSvc.Status = ServiceProcess.ServiceControllerStatus.StartPending Then
                    CtrlSvc.Stop()
                    CtrlSvc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(2))
                End If
                If EnableLog Then LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182630674) + ServName + ResourceStrings.GetResourceString(-182630657) + CtrlSvc.DisplayName + ResourceStrings.GetResourceString(-182630840))
            Catch ex As Exception
            End Try
        End If
        ' Closing after each service lets the next call assign a fresh ServiceName to the same
        ' instance.
        CtrlSvc.Close()
    End Sub

    'Set Service Startup Type Option 2
    Private Sub AutoTuneUpChanges(ByVal ServName As String, ByVal Disable As Boolean)
        ' As in the other overload, a failure here exits before any change is made.
        Dim CanPauseAndContinue As Boolean
        Try
            CtrlSvc.ServiceName = ServName
            CanPauseAndContinue = CtrlSvc.CanPauseAndContinue
        Catch ex As Exception
            Exit Sub
        End Try
        ' False gives the same Manual handling as a setting value of 2; True disables the service
        ' and stops it if it is running or starting.
        If Disable = False Then
            Try
                CtrlSvc.StartupType = "Manual"
                If CtrlSvc.Status = ServiceProcess.ServiceControllerStatus.Running _
                    OrElse CtrlSvc.Status = ServiceProcess.ServiceControllerStatus.StartPending Then
                    CtrlSvc.Stop()
                    CtrlSvc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(2))
                End If
                If EnableLog Then LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182630674) + ServName + ResourceStrings.GetResourceString(-182630657) + CtrlSvc.DisplayName + ResourceStrings.GetResourceString(-182630840))
            Catch ex As Exception
            End Try
        Else
            Try
                CtrlSvc.StartupType = "Disabled"
                If CtrlSvc.Status = ServiceProcess.ServiceControllerStatus.Running _
                    OrElse CtrlSvc.Status = ServiceProcess.ServiceControllerStatus.StartPending Then
                    CtrlSvc.Stop()
                    CtrlSvc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(2))
                End If
                ' The Disabled entry uses its own closing string, so the log tells disabled
                ' services apart from manual ones.
                If EnableLog Then LogBuilder.AppendLine(ResourceStrings.GetResourceString(-182630674) + ServName + ResourceStrings.GetResourceString(-182630657) + CtrlSvc.DisplayName + ResourceStrings.GetResourceString(-182630526))
            Catch ex As Exception
            End Try
        End If
        ' The controller is released so the next call can reuse it.
        CtrlSvc.Close()
    End Sub

End Class
End Namespace
