' Checks a fixed set of Windows services against target start modes, then applies those modes,
' with each service shown as a row of LstServices. BtnDiagnose drives a two-step cycle keyed on
' its own caption. "Elabora" runs BWDiagnostics, which labels and checks each row. "Ottimizza"
' runs BWFix, which changes only the checked rows and relabels them. Both workers run while
' FrmProgress is shown modally, and their completion handlers enable its OK button so the click
' handler can carry on. The status labels written by the check methods are the same strings that
' the fix methods and the ItemChecked handler compare against, so they must stay in step.
Imports ComponentFactory.Krypton.Toolkit, Microsoft.Win32, System.ComponentModel, System.IO, System.ServiceProcess, System.Text, System.Threading
Imports ServiceControllerEx

Namespace ServicesOptimizer
Public Class FrmDiagnostics

    ''' <summary>
    ''' One controller is shared by the check and fix methods. Each method sets ServiceName before
    ''' using it, and both workers handle rows one after another.
    ''' </summary>
    Private ServiceController As New ServiceControllerEx.ServiceControllerEx()
    ''' <summary>
    ''' Light green background for rows whose start mode already matches the target.
    ''' </summary>
    Private OptimizedBackColor As Color = Color.FromArgb(192, 255, 192)

    Private Sub FrmDiagnostics_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Export stays off until an analysis has filled the list. BtnProfile also reads this state
        ' to tell whether results exist.
        BtnExport.Enabled = ButtonEnabled.False
        TabMain.SelectedIndex = 0
        ' The caption is the form's state: "Elabora" means the next click analyzes, and
        ' "Ottimizza" means it applies fixes.
        BtnDiagnose.Text = "Elabora"
        BtnDiagnose.Enabled = True
        LstServices.Visible = False
    End Sub

    Private Sub FrmDiagnostics_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Shown makes the form fully visible and FormClosing sets opacity back to 0, so the form
        ' vanishes before it closes.
        Me.Opacity = 1
        BtnDiagnose.Focus()
    End Sub

    Private Sub FrmDiagnostics_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            ' Opens the same help topic as the title-bar help button, but without first checking
            ' that the help file exists.
            Help.ShowHelp(Me, Application.StartupPath & "\HelpFile.chm", HelpNavigator.Topic, "/doc/optimization.htm")
            e.Handled = True
        End If
    End Sub

    Private Sub FrmDiagnostics_HelpButtonClicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
        e.Cancel = True ' the help is shown here; no context-help pointer
        If File.Exists(Application.StartupPath & "\HelpFile.chm") Then
            Help.ShowHelp(Me, Application.StartupPath & "\HelpFile.chm", HelpNavigator.Topic, "/doc/optimization.htm")
        Else
            MessageBox.Show("Impossibile individuare il file di guida. Potrebbe essere stato eliminato. Reinstallare il programma per ripristinarlo.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
        End If
    End Sub

    Private Sub FrmDiagnostics_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Opacity = 0
    End Sub

    Private Sub BtnDiagnose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDiagnose.Click
        ' No analysis or fix starts while other background work reported by AppDirectories is
        ' still running.
        If Not (AppDirectories.IsTuningBusy()) Then
            TabMain.SelectedIndex = 0

            If BtnDiagnose.Text = "Elabora" Then
                FrmProgress.ProgressLabel.Text = "Analisi file in corso..."
                BWDiagnostics.RunWorkerAsync()
            Else
                If My.Settings.AutoSnapshots Then
                    AppDirectories.TakeSnapshot()
                    ' With automatic snapshots on, a snapshot is taken before any service changes.
                    ' The restore-point dialog is offered unless the registry value read here
                    ' equals 1, and a missing value defaults to 0, so the dialog then appears.
                    If CInt(My.Computer.Registry.GetValue(ResourceStrings.GetResourceString(-182632294), ResourceStrings.GetResourceString(-182632221), 0)) <> 1 Then
                        FrmRestorePoint.ShowDialog(Me)
                    End If
                End If
                FrmProgress.ProgressLabel.Text = "Ottimizzazione in corso..."
                BWFix.RunWorkerAsync()
            End If
            ' ShowDialog blocks until the user closes FrmProgress, and the RunWorkerCompleted
            ' handlers enable its OK button. The lines below therefore run after the worker has
            ' finished.
            FrmProgress.ShowDialog(Me)

            LstServices.Visible = True
            TabMain.SelectedIndex = 1
            BtnExport.Enabled = ButtonEnabled.True

            ' A caption still reading "Elabora" here means an analysis just ran. With at least one
            ' row checked, the next click optimizes. With none checked, or after an optimization,
            ' the cycle returns to analysis.
            If BtnDiagnose.Text = "Elabora" AndAlso LstServices.CheckedItems.Count > 0 Then
                BtnDiagnose.Text = "Ottimizza"
            Else
                BtnDiagnose.Text = "Elabora"
            End If
        Else
            MessageBox.Show("Uno o più elementi sono ancora elaborati in background. Attendere il completamento dell'operazione in corso.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
        End If
    End Sub

    Private Sub BtnProfile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnProfile.Click
        If FrmUsrProfile.ShowDialog(Me) = DialogResult.OK Then
            ' An enabled export button means results are on screen, so the new profile's targets
            ' are applied through a fresh analysis rather than by fixing rows with stale labels.
            If BtnExport.Enabled = ButtonEnabled.True Then
                If BtnDiagnose.Text <> "Elabora" Then
                    BtnDiagnose.Text = "Elabora"
                End If
                BtnDiagnose.PerformClick()
            End If
        End If
    End Sub

    Private Sub BtnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExport.Click

        'creazione e richiamo file txt
        If Not (Directory.Exists(AppDirectories.BackupPath)) Then
            Directory.CreateDirectory(AppDirectories.BackupPath)
        End If

        Dim Random As New Random()
        ' The name uses a random number from 0 to 9999, so a new export can land on an earlier
        ' file's name, which is then replaced.
        Dim LogFile As String = AppDirectories.BackupPath & "\ServiceLog_" & Random.Next(0, 10000).ToString() & ".txt"

        If File.Exists(LogFile) Then
            ' Attributes are reset first because File.Delete fails on a read-only file.
            File.SetAttributes(LogFile, FileAttributes.Normal)
            File.Delete(LogFile)
        End If

        ' Encoding.Default writes in the system's ANSI code page.
        Dim LogWriter As New StreamWriter(LogFile, False, Encoding.Default)
        With LogWriter
            .WriteLine(ResourceStrings.GetResourceString(-182632199))
            .WriteLine(ResourceStrings.GetResourceString(-182632327))
            .WriteLine(ResourceStrings.GetResourceString(-182627980))
            .WriteLine(ResourceStrings.GetResourceString(-182632002))
            .WriteLine("Windows7bloatware " & My.Application.Info.Version.ToString & ", rilasciato da Marco Verdi.")
            .WriteLine(ResourceStrings.GetResourceString(-182632171))
            .WriteLine(ResourceStrings.GetResourceString(-182632157))
            .WriteLine(ResourceStrings.GetResourceString(-182632148))
            .WriteLine(ResourceStrings.GetResourceString(-182632081))
            .WriteLine(ResourceStrings.GetResourceString(-182627620))
            .WriteLine(ResourceStrings.GetResourceString(-182631897))
            For i As Integer = 0 To LstServices.Items.Count - 1
                ' Each row becomes a tab-indented line: the service name from column 2, the row
                ' text, then the status label from column 1, followed by a fixed resource suffix.
                .WriteLine("	" & LstServices.Items.Item(i).SubItems(2).Text & " --- " & LstServices.Items.Item(i).Text & " --- " & LstServices.Items.Item(i).SubItems(1).Text & ResourceStrings.GetResourceString(-182627803))
            Next
            .WriteLine(" ")
            .WriteLine("#")
            .WriteLine("#[Fine_Elaborazione]")
            .Close()
        End With

        'lancio riepilogo su txt
        Try
            ' Opens the log with the program associated with .txt files. Any failure to launch is
            ' ignored and the file stays on disk.
            Process.Start(LogFile)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BWDiagnostics_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWDiagnostics.DoWork
        ' Rows 0-16 are the "Servizi normali" group and 17-30 the "Servizi supplementari" group,
        ' in the order the designer adds them. Adding or moving a list item means changing these
        ' bounds here and in BWFix_DoWork. The rows are read and marked on the UI thread.
        For i As Byte = 0 To 16
            ' Invoke is synchronous, so rows are checked strictly in order and the worker waits
            ' for each one.
            Me.Invoke(New Action(Of Byte)(AddressOf CheckStatus), i)
        Next

        For k As Byte = 17 To 30
            Me.Invoke(New Action(Of Byte)(AddressOf CheckStartup), k)
        Next

        ' Keeps the progress dialog up for WaitInterval milliseconds after the checks, even when
        ' they finish at once.
        Thread.Sleep(My.Settings.WaitInterval)
    End Sub

    Private Sub BWDiagnostics_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BWDiagnostics.RunWorkerCompleted
        ' Runs on the UI thread. Enabling OK is what lets the user close the modal FrmProgress and
        ' resume BtnDiagnose_Click.
        FrmProgress.Text = "Operazione Completata"
        FrmProgress.IconPicture.Image = Resources2.Complete
        FrmProgress.ProgressLabel.Text = "Elaborazione delle direttive completata."
        FrmProgress.ProgressBar.Value = 100
        FrmProgress.OkButton.Enabled = True
    End Sub

    Private Sub CheckStatus(ByVal i As Byte)
        ' Column 2 holds the service name. Column 3 holds the name of a setting whose value
        ' chooses the target.
        Dim ServiceName As String = LstServices.Items.Item(CInt(i)).SubItems.Item(2).Text

        ' Reading CanPauseAndContinue makes the controller look up the service, so a service
        ' absent on this machine throws here. The row is then labelled "Non Trovato" and skipped,
        ' and ItemChecked refuses to check it.
        Try
            ServiceController.ServiceName = ServiceName
            Dim CanPauseAndContinue As Boolean = ServiceController.CanPauseAndContinue
            ServiceController.Close()
        Catch Ex As Exception
            LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Non Trovato"
            LstServices.Items.Item(CInt(i)).SubItems.Item(1).ForeColor = Color.Gray
            LstServices.Items.Item(CInt(i)).SubItems.Item(1).BackColor = Color.Gainsboro
            Exit Sub
        End Try

        Dim SettingName As String = LstServices.Items.Item(CInt(i)).SubItems.Item(3).Text

        ' Setting value 1 means the service should start Automatic. Value 2 means it should not,
        ' and both Manual and Disabled are accepted. Any other value leaves the row untouched.
        ' Example: value 2 with a service set to Automatic gives "Non Ottimizzato" and a check
        ' mark, which FixStatus later turns into Disabled.
        If CByte(My.Settings.Item(SettingName)) = 1 Then
            If AppDirectories.GetServiceStartType(ServiceName) = ServiceStartMode.Automatic Then
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Ottimizzato"
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).ForeColor = Color.ForestGreen
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).BackColor = OptimizedBackColor
                ' Changing Checked raises LstServices_ItemChecked. While the caption is "Elabora",
                ' that handler only unchecks "Ottimizzato" and "Non Trovato" rows.
                LstServices.Items.Item(CInt(i)).Checked = False
            Else
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Ottimizzabile"
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).ForeColor = Color.DarkOrange
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).BackColor = Color.LemonChiffon
                LstServices.Items.Item(CInt(i)).Checked = True
            End If
        ElseIf CByte(My.Settings.Item(SettingName)) = 2 Then
            If AppDirectories.GetServiceStartType(ServiceName) = ServiceStartMode.Manual OrElse AppDirectories.GetServiceStartType(ServiceName) = ServiceStartMode.Disabled Then
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Ottimizzato"
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).ForeColor = Color.ForestGreen
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).BackColor = OptimizedBackColor
                LstServices.Items.Item(CInt(i)).Checked = False
            Else
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Non Ottimizzato"
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).ForeColor = Color.DarkOrange
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).BackColor = Color.LemonChiffon
                LstServices.Items.Item(CInt(i)).Checked = True
            End If
        End If
    End Sub

    Private Sub CheckStartup(ByVal i As Byte)
        Dim ServiceName As String = LstServices.Items.Item(CInt(i)).SubItems.Item(2).Text

        Try
            ServiceController.ServiceName = ServiceName
            Dim CanPauseAndContinue As Boolean = ServiceController.CanPauseAndContinue
            ServiceController.Close()
        Catch Ex As Exception
            LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Non Trovato"
            LstServices.Items.Item(CInt(i)).SubItems.Item(1).ForeColor = Color.Gray
            LstServices.Items.Item(CInt(i)).SubItems.Item(1).BackColor = Color.Gainsboro
            Exit Sub
        End Try

        ' Here column 3 holds the directive text itself, "Manuale" or "Disabilitato", instead of a
        ' setting name. Any other text leaves the row unchanged.
        Dim ServiceStart As String = LstServices.Items.Item(CInt(i)).SubItems.Item(3).Text
        If ServiceStart = "Manuale" Then
            ' Only an exact match counts: a Disabled service under the "Manuale" directive is
            ' still "Ottimizzabile".
            If AppDirectories.GetServiceStartType(ServiceName) = ServiceStartMode.Manual Then
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Ottimizzato"
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).ForeColor = Color.ForestGreen
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).BackColor = OptimizedBackColor
                LstServices.Items.Item(CInt(i)).Checked = False
            Else
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Ottimizzabile"
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).ForeColor = Color.OrangeRed
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).BackColor = Color.MistyRose
                LstServices.Items.Item(CInt(i)).Checked = True
            End If
        ElseIf ServiceStart = "Disabilitato" Then
            If AppDirectories.GetServiceStartType(ServiceName) = ServiceStartMode.Disabled Then
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Ottimizzato"
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).ForeColor = Color.ForestGreen
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).BackColor = OptimizedBackColor
                LstServices.Items.Item(CInt(i)).Checked = False
            Else
                ' The label for a service that should be disabled comes from a resource string.
                ' FixStartup compares against the same call, so both must keep reading the same
                ' key.
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = ResourceStrings.GetResourceString(-182627372)
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).ForeColor = Color.OrangeRed
                LstServices.Items.Item(CInt(i)).SubItems.Item(1).BackColor = Color.MistyRose
                LstServices.Items.Item(CInt(i)).Checked = True
            End If
        End If
    End Sub

    Private Sub BWFix_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWFix.DoWork
        For i As Byte = 0 To 16
            ' Only checked rows are fixed. The ItemChecked handler keeps "Ottimizzato" and "Non
            ' Trovato" rows unchecked. The check mark is read on the UI thread.
            If CBool(Me.Invoke(New Func(Of Integer, Boolean)(Function(row) LstServices.Items.Item(row).Checked), CInt(i))) Then
                ' FixStatus runs on this worker thread and marshals only its final row update to
                ' the UI thread.
                FixStatus(i)
            End If
        Next

        For k As Byte = 17 To 30
            If CBool(Me.Invoke(New Func(Of Integer, Boolean)(Function(row) LstServices.Items.Item(row).Checked), CInt(k))) Then
                FixStartup(k)
            End If
        Next

        ' The same minimum display delay as in the analysis.
        Thread.Sleep(My.Settings.WaitInterval)
    End Sub

    Private Sub BWFix_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BWFix.RunWorkerCompleted
        FrmProgress.Text = "Operazione Completata"
        FrmProgress.IconPicture.Image = Resources2.Complete
        ' Runs on the UI thread after every checked row has been processed or skipped.
        FrmProgress.ProgressLabel.Text = "Ottimizzazione servizi completata."
        FrmProgress.ProgressBar.Value = 100
        FrmProgress.OkButton.Enabled = True
    End Sub

    Private Sub FixStatus(ByVal i As Byte)
        Dim ServiceName As String = LstServices.Items.Item(CInt(i)).SubItems.Item(2).Text
        ServiceController.ServiceName = ServiceName

        ' The label set by CheckStatus decides the action. "Ottimizzabile" (target Automatic) sets
        ' Automatic and starts the service. "Non Ottimizzato" (target not Automatic) sets Disabled
        ' and stops the service.
        If LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Ottimizzabile" Then

            Try
                ServiceController.StartupType = "Automatic"
                ServiceController.Start()
                ' Waits at most two seconds. When the change, the start or the wait throws, the
                ' row stays as it is unless the start type was changed.
                ServiceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromSeconds(2))
            Catch ex As Exception
                ' Example: Start succeeds but the service needs three seconds to reach Running, so
                ' the wait throws. The start type is already Automatic, so the row is still
                ' marked.
                If AppDirectories.GetServiceStartType(ServiceName) <> ServiceStartMode.Automatic Then Exit Sub
            End Try

        ElseIf LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Non Ottimizzato" Then

            Try
                ' Disabled is chosen here even though the analysis also accepts Manual for this
                ' target.
                ServiceController.StartupType = "Disabled"
                ServiceController.Stop()
                ServiceController.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(2))
            Catch ex As Exception
                If AppDirectories.GetServiceStartType(ServiceName) <> ServiceStartMode.Disabled Then Exit Sub
            End Try

        End If

        ' The row is marked optimized and unchecked, on the UI thread, once the start type that
        ' the analysis checks is the one set above.
        Me.Invoke(New MethodInvoker(Sub()
            LstServices.Items.Item(CInt(i)).BackColor = Color.White
            LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Ottimizzato"
            LstServices.Items.Item(CInt(i)).SubItems.Item(1).ForeColor = Color.ForestGreen
            LstServices.Items.Item(CInt(i)).SubItems.Item(1).BackColor = OptimizedBackColor
            LstServices.Items.Item(CInt(i)).Checked = False
        End Sub))
        ' Close is reached only on the path that marks the row. The early exits return before it.
        ServiceController.Close()
    End Sub

    Private Sub FixStartup(ByVal i As Byte)
        Dim ServiceName As String = LstServices.Items.Item(CInt(i)).SubItems.Item(2).Text
        ServiceController.ServiceName = ServiceName

        If LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Ottimizzabile" Then

            ' These rows carry the "Manuale" directive: the service is set to Manual.
            Try
                ServiceController.StartupType = "Manual"
                ' The service is also started and given two seconds to reach Running. A failure
                ' there still counts as done when the start type is now Manual.
                ServiceController.Start()
                ServiceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromSeconds(2))
            Catch ex As Exception
                If AppDirectories.GetServiceStartType(ServiceName) <> ServiceStartMode.Manual Then Exit Sub
            End Try

        ElseIf LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = ResourceStrings.GetResourceString(-182627372) Then

            Try
                ' For the "Disabilitato" directive only the start type changes, and a running
                ' service is not stopped. Any exception leaves the row unchanged, without
                ' rechecking the start type.
                ServiceController.StartupType = "Disabled"
            Catch ex As Exception
                Exit Sub
            End Try

        End If

        Me.Invoke(New MethodInvoker(Sub()
            LstServices.Items.Item(CInt(i)).BackColor = Color.White
            LstServices.Items.Item(CInt(i)).SubItems.Item(1).Text = "Ottimizzato"
            LstServices.Items.Item(CInt(i)).SubItems.Item(1).ForeColor = Color.ForestGreen
            LstServices.Items.Item(CInt(i)).SubItems.Item(1).BackColor = OptimizedBackColor
            LstServices.Items.Item(CInt(i)).Checked = False
        End Sub))
        ' As in FixStatus, only the marking path closes the controller.
        ServiceController.Close()
    End Sub

    Private Sub LstServices_ItemChecked(ByVal sender As Object, ByVal e As ItemCheckedEventArgs) Handles LstServices.ItemChecked
        ' Rows that already match or were not found can never stay checked: checking one is undone
        ' at once.
        If e.Item.SubItems.Item(1).Text = "Ottimizzato" OrElse e.Item.SubItems.Item(1).Text = "Non Trovato" Then
            e.Item.Checked = False
        ElseIf BtnDiagnose.Text = "Ottimizza" AndAlso LstServices.CheckedItems.Count > 0 Then
            BtnDiagnose.Enabled = True
        ElseIf BtnDiagnose.Text = "Ottimizza" AndAlso LstServices.CheckedItems.Count <= 0 Then
            BtnDiagnose.Enabled = False
        End If
    End Sub
End Class
End Namespace
