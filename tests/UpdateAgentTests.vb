' 003 UpdateAgent: the update check, the notice and its click. Where the program ends itself
' (End), it runs as its own process, as a user starts it.
Imports Microsoft.Win32

Public Class UpdateAgentTests

    Private Sub Serve(ByVal info As String)
        File.WriteAllText(Path.Combine(ServerDir, "updateinfo.txt"), info)
        ' Flushed, so that the agent's own process reads them.
        Using run As RegistryKey = Registry.LocalMachine.CreateSubKey("software\Microsoft\Windows\CurrentVersion\Run")
            run.Flush()
        End Using
        Using versionKey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\Updateinfo")
            versionKey.SetValue("Version", 5)
            versionKey.Flush()
        End Using
    End Sub

    ''' <summary>Starts UpdateAgent.exe with its update-info address set in its config file.</summary>
    Private Function StartAgent(ByVal url As String, Optional ByVal registryPath As String = Nothing) As Process
        Dim dir As String = Path.Combine(WorkDir, "agent")
        Directory.CreateDirectory(dir)
        For Each file As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.dll").Append("UpdateAgent.exe")
            IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, file), Path.Combine(dir, Path.GetFileName(file)), True)
        Next
        File.WriteAllText(Path.Combine(dir, "UpdateAgent.exe.config"), File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateAgent.exe.config")).Replace("file url here", url))
        Dim start As New ProcessStartInfo("mono", "UpdateAgent.exe") With {.WorkingDirectory = dir, .UseShellExecute = False}
        If registryPath IsNot Nothing Then start.EnvironmentVariables("MONO_REGISTRY_PATH") = registryPath
        Return Process.Start(start)
    End Function

    Private Sub CheckExits(ByVal agent As Process, ByVal what As String)
        Check(agent.WaitForExit(15000), what & ": exited")
        CheckEqual(0, agent.ExitCode, what & ": exit code")
    End Sub

    Public Sub NewerVersionShowsTheNoticeAndItsClickStartsUpdateInformation()
        Serve("Fixes!7")
        UpdateAgent.My.MySettings.Default("UpdateInfo") = ServerUrl & "updateinfo.txt"
        Dim agent As New UpdateAgent.FrmMain()
        agent.Show()
        Check(WaitFor(Function() agent.TimClose.Enabled), "close timer started")
        Check(agent.NIcon.Visible, "notice icon shown")
        Invoke(agent, "NIcon_BalloonTipClicked", agent.NIcon, EventArgs.Empty)
        Check(WaitFor(Function() Running("UpdateInformation.exe").Count > 0), "UpdateInformation.exe started")
        For Each pid As Integer In Running("UpdateInformation.exe")
            Process.GetProcessById(pid).Kill()
        Next
        agent.NIcon.Dispose()
    End Sub

    Public Sub SameVersionExitsWithoutNotice()
        Serve("Nothing new!5")
        CheckExits(StartAgent(ServerUrl & "updateinfo.txt"), "same version")
    End Sub

    Public Sub UnreachableOrUnreadableInfoExits()
        Serve("no version here")
        CheckExits(StartAgent(ServerUrl & "missing.txt"), "missing file")
        CheckExits(StartAgent(ServerUrl & "updateinfo.txt"), "file without version")
    End Sub

    Public Sub MissingRunKeyExits()
        Serve("Fixes!7")
        ' That registry holds the installed version 5 alone: without the Run key a newer version is
        ' served, and only the Run-key check ends the agent.
        Dim versionKey As String = Path.Combine(WorkDir, "emptyreg", "LocalMachine", "software", "updateinfo")
        Directory.CreateDirectory(versionKey)
        File.WriteAllText(Path.Combine(versionKey, "values.xml"), "<values><value name=""Version"" type=""int"">5</value></values>")
        CheckExits(StartAgent(ServerUrl & "updateinfo.txt", Path.Combine(WorkDir, "emptyreg")), "no Run key")
    End Sub

End Class
