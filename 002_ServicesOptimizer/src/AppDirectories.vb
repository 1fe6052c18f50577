Imports System.ServiceProcess

Module AppDirectories

    Private svcEx As New ServiceControllerEx.ServiceControllerEx()

    Friend CurrentPath As String

    'Make the profile locations available
    Friend ReadOnly AppDocumentsPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ServicesOptimizer\"
    ''' <summary>
    ''' Built once when the module loads. Each path ends in a backslash so callers can append a file
    ''' name directly. Backup sits inside Snapshots.
    ''' </summary>
    Friend ReadOnly CustomizedProfilesPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ServicesOptimizer\Profiles\Customized\"
    Friend ReadOnly SnapshotsPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ServicesOptimizer\Snapshots\"
    Friend ReadOnly BackupPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ServicesOptimizer\Snapshots\Backup\"
    Friend ReadOnly DiagnosticsPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ServicesOptimizer\Diagnostics\"

    'The details of the last tune-up, for the report link of the progress dialog
    Friend ReportText As String

    ''' <summary>
    ''' Automatic snapshots are profiles in SnapshotsPath whose name starts with this text.
    ''' </summary>
    Friend Const AutoSnapshotName As String = "AutoSnapshot "

    ''' <summary>
    ''' True once the usage profile was saved: none of its 13 settings is still 0.
    ''' </summary>
    Friend Function IsConfigured() As Boolean
        With My.Settings
            Return .Printer <> 0 AndAlso .Scanner <> 0 AndAlso .TabletPC <> 0 AndAlso .WinDefender <> 0 AndAlso
                .WinFirewall <> 0 AndAlso .WinBackup <> 0 AndAlso .Internet <> 0 AndAlso .Network <> 0 AndAlso
                .WirelessNet <> 0 AndAlso .WinAero <> 0 AndAlso .Compatibility <> 0 AndAlso .MediaCntr <> 0 AndAlso .WinUpdate <> 0
        End With
    End Function

    ''' <summary>
    ''' True while a tune-up, profile or diagnostics worker runs.
    ''' </summary>
    Friend Function IsTuningBusy() As Boolean
        For Each frm As Form In Application.OpenForms
            If TypeOf frm Is ServicesOptimizer.FrmAuto AndAlso CType(frm, ServicesOptimizer.FrmAuto).AutoTuneWorker.IsBusy Then Return True
            If TypeOf frm Is ServicesOptimizer.FrmManual AndAlso CType(frm, ServicesOptimizer.FrmManual).BWManTuneUp.IsBusy Then Return True
            If TypeOf frm Is ServicesOptimizer.FrmProfiles AndAlso CType(frm, ServicesOptimizer.FrmProfiles).ProfileWorker.IsBusy Then Return True
            If TypeOf frm Is ServicesOptimizer.FrmDiagnostics AndAlso (CType(frm, ServicesOptimizer.FrmDiagnostics).BWDiagnostics.IsBusy OrElse CType(frm, ServicesOptimizer.FrmDiagnostics).BWFix.IsBusy) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' The Start value of a service (2 Automatic, 3 Manual, 4 Disabled); 0 when it cannot be read.
    ''' </summary>
    Friend Function GetStartValue(ByVal serviceName As String) As Byte
        Try
            Return CByte(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\services\" & serviceName, "Start", 0))
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Friend Function GetServiceStartType(ByVal serviceName As String) As ServiceStartMode
        Return CType(GetStartValue(serviceName), ServiceStartMode)
    End Function

    ''' <summary>
    ''' Checks the name and description of a new snapshot (kind 0) or profile (kind 1). The name
    ''' becomes a file name in SnapshotsPath; a snapshot may not replace an existing one.
    ''' </summary>
    Friend Function IsCorrect(ByVal name As TextBox, ByVal description As TextBox, ByVal kind As Integer) As Boolean
        If Not IO.Directory.Exists(SnapshotsPath) Then IO.Directory.CreateDirectory(SnapshotsPath)
        If String.IsNullOrWhiteSpace(name.Text) Then
            MessageBox.Show("Please enter a name first.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            name.Focus()
            Return False
        End If
        If name.Text.IndexOfAny("\/:*?""<>|".ToCharArray()) >= 0 Then
            MessageBox.Show("Names cannot contain any of the following: \ / : * ? "" < > |", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            name.Focus()
            Return False
        End If
        If kind = 0 AndAlso IO.File.Exists(SnapshotsPath & name.Text & ".ssp") Then
            MessageBox.Show("A snapshot with this name already exists.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            name.Focus()
            Return False
        End If
        If String.IsNullOrWhiteSpace(description.Text) OrElse description.Text.Contains("!") OrElse description.Text.Contains(Chr(34)) Then
            MessageBox.Show("Please enter a description without ! or quotation marks.", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            description.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Saves the current start type of every service as a profile in SnapshotsPath, in the
    ''' layout that FrmProfiles lists: 1.2!description!date!, then each service name with its
    ''' digit (0 Disabled, 1 Manual, 2 Automatic) and "!".
    ''' </summary>
    Friend Sub SaveSnapshot(ByVal fileName As String, ByVal description As String)
        If Not IO.Directory.Exists(SnapshotsPath) Then IO.Directory.CreateDirectory(SnapshotsPath)
        Dim profile As New System.Text.StringBuilder("1.2!" & description & "!" & Now.ToString() & "!")
        For Each service As ServiceControllerEx.ServiceControllerEx In ServiceControllerEx.ServiceControllerEx.GetServices()
            Dim startType As Byte = GetStartValue(service.ServiceName)
            If startType >= 2 AndAlso startType <= 4 Then profile.Append(service.ServiceName & (4 - startType).ToString() & "!")
        Next
        IO.File.WriteAllText(SnapshotsPath & IO.Path.ChangeExtension(fileName, ".ssp"), profile.ToString(), System.Text.Encoding.Default)
    End Sub

    'The automatic snapshot, taken before services are changed
    Friend Sub TakeSnapshot()
        SaveSnapshot(AutoSnapshotName & Now.ToString("yyyy-MM-dd HH-mm-ss") & ".ssp", "Automatic snapshot")
    End Sub

    ''' <summary>
    ''' Applies a profile in SaveSnapshot's layout: digit 0, 1 or 2 makes the service Disabled,
    ''' Manual or Automatic. Services that are not installed are skipped; when an installed one
    ''' can't be changed, the others are still applied and its error is thrown at the end.
    ''' </summary>
    Friend Sub SetProfile(ByVal file As String)
        Dim entries() As String = IO.File.ReadAllText(file, System.Text.Encoding.Default).Split("!"c)
        Dim failure As Exception = Nothing
        For X As Integer = 3 To entries.Length - 1
            Dim entry As String = entries(X).Trim()
            If entry.Length > 1 AndAlso "012".Contains(entry.Substring(entry.Length - 1)) Then
                Try
                    svcEx.ServiceName = entry.Substring(0, entry.Length - 1)
                    svcEx.StartupType = {"Disabled", "Manual", "Automatic"}(CInt(entry.Substring(entry.Length - 1)))
                Catch ex As Exception
                    If GetStartValue(svcEx.ServiceName) <> 0 Then failure = ex
                End Try
                svcEx.Close()
            End If
        Next
        If failure IsNot Nothing Then Throw failure
    End Sub

End Module

