' 004 WebUpdate: the check of the installed myApplication.exe against the update descriptor that the
' local update server serves (http_proxy points the program's fixed address at it), the download
' and start of a newer package, the error paths and Retry.

Public Class WebUpdateTests

    ''' <summary>
    ''' Folder the tests run from; it holds the installed myApplication.exe that WebUpdate checks,
    ''' which MissingOrForeignMyApplicationIsBroken moves away and later restores.
    ''' </summary>
    Private ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Where the downloaded package lands; download tests delete it first, so the byte comparison
    ''' proves a fresh download.
    ''' </summary>
    Private ReadOnly Package As String = Path.Combine(Path.GetTempPath(), "myApplication.exe")

    ''' <summary>Serves the descriptor (none when Nothing) and starts the window.</summary>
    Private Function Start(ByVal descriptor As String) As WebUpdate.FrmMain
        Dim file As String = Path.Combine(ServerDir, "updategm.txt")
        ' Deleting the descriptor makes the server's answer fail, which gives the
        ' unreachable-descriptor case.
        If descriptor Is Nothing Then IO.File.Delete(file) Else IO.File.WriteAllText(file, descriptor)
        Dim form As New WebUpdate.FrmMain()
        form.Show()
        Return form
    End Function

    ''' <summary>Waits until the check stops (result shown and its worker done, or window closed).</summary>
    Private Sub Finish(ByVal form As WebUpdate.FrmMain)
        ' IsDisposed covers the path where the window closes itself after starting a package;
        ' otherwise both the stopped animation and an idle worker are needed before results are
        ' read.
        Check(WaitFor(Function() form.IsDisposed OrElse (form.IsAnimStopped AndAlso Not form.BWChkUpdate.IsBusy)), "check finished")
    End Sub

    ''' <summary>
    ''' An error is shown as OrangeRed text on the given label, with Retry enabled.
    ''' </summary>
    Private Sub CheckError(ByVal form As WebUpdate.FrmMain, ByVal label As Label, ByVal text As String)
        CheckEqual(text, label.Text, label.Name)
        CheckEqual(Color.OrangeRed, label.ForeColor, label.Name & " colour")
        Check(form.BtnRetry.Enabled, "Retry enabled")
    End Sub

    ''' <summary>
    ''' Kills every started copy, so a later test's wait does not find a leftover process.
    ''' </summary>
    Private Sub KillStarted()
        Check(WaitFor(Function() Running("myApplication.exe").Count > 0), "myApplication.exe started")
        For Each pid As Integer In Running("myApplication.exe")
            Process.GetProcessById(pid).Kill()
        Next
    End Sub

    Public Sub SameVersionIsUpToDate()
        ' With the shipped myApplication.exe, version 3 in the descriptor counts as up to date and
        ' 4 as newer.
        Dim form As WebUpdate.FrmMain = Start("x!3!http://updates.example/pkg/myApplication.exe")
        Finish(form)
        CheckEqual("Up to date", form.LblLatestVer.Text, "latest version")
        CheckEqual(Color.Green, form.LblCurrentVer.ForeColor, "installed version read")
        Check(Not form.IsDisposed AndAlso Not form.PBDownload.Visible, "nothing downloaded")
        Check(File.Exists(Path.Combine(Path.GetTempPath(), "~updateDownload.tmp")), "descriptor kept in the temp folder")
    End Sub

    Public Sub NewerVersionIsDownloadedWithProgressStartedAndClosesTheWindow()
        File.Delete(Package)
        File.Copy(Path.Combine(Here, "myApplication.exe"), Path.Combine(ServerDir, "myApplication.exe"), True)
        Dim form As WebUpdate.FrmMain = Start("x!4!http://updates.example/pkg/myApplication.exe")
        ' The window closes after starting the package; its controls can still be read after
        ' disposal.
        Check(WaitFor(Function() form.IsDisposed), "window closed")
        CheckEqual("Update available, downloading", form.LblLatestVer.Text, "latest version")
        CheckEqual(100, form.PBDownload.Value, "progress")
        Check(File.ReadAllBytes(Package).SequenceEqual(File.ReadAllBytes(Path.Combine(ServerDir, "myApplication.exe"))), "package downloaded")
        KillStarted()
    End Sub

    ''' <summary>
    ''' A proxy that answers every request with the server folder's file of that name, with no
    ''' length, as a server that streams its answer does; its port.
    ''' </summary>
    Private Function ServeWithoutLength() As Integer
        ' Port 0 lets the system pick a free port; the port is read from LocalEndpoint after
        ' Start.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim serve As New Threading.Thread(Sub()
            Do
                ' One request per connection: leaving Using closes it, and with no Content-Length
                ' that close marks the end of the body.
                Using client As Net.Sockets.TcpClient = listener.AcceptTcpClient(), stream As Net.Sockets.NetworkStream = client.GetStream()
                    Dim reader As New StreamReader(stream)
                    Dim target As String = reader.ReadLine().Split(" "c)(1)
                    ' Skips the headers up to the blank line; at end of stream ReadLine returns
                    ' Nothing, which VB compares equal to "", so the loop also ends there.
                    Do While reader.ReadLine() <> ""
                    Loop
                    Dim answer As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf).Concat(File.ReadAllBytes(Path.Combine(ServerDir, target.Substring(target.LastIndexOf("/"c) + 1)))).ToArray()
                    stream.Write(answer, 0, answer.Length)
                End Using
            Loop
        End Sub) With {.IsBackground = True}
        ' The thread loops forever and the listener is never stopped; IsBackground keeps it from
        ' holding the test process open.
        serve.Start()
        Return CType(listener.LocalEndpoint, Net.IPEndPoint).Port
    End Function

    Public Sub PackageOfUnknownLengthIsDownloadedAndStarted()
        File.Delete(Package)
        File.Copy(Path.Combine(Here, "myApplication.exe"), Path.Combine(ServerDir, "myApplication.exe"), True)
        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        ' Every WebRequest without its own proxy now goes to the local listener; the Finally
        ' restores the old proxy for the other tests.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & ServeWithoutLength())
        Try
            Dim form As WebUpdate.FrmMain = Start("x!4!http://updates.example/pkg/myApplication.exe")
            ' Waiting for either outcome lets a failed download report its label text instead of a
            ' timeout.
            Check(WaitFor(Function() form.IsDisposed OrElse form.BtnRetry.Enabled), "check finished")
            Check(form.IsDisposed, "window closed after the download: " & form.LblLatestVer.Text)
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
        Check(File.ReadAllBytes(Package).SequenceEqual(File.ReadAllBytes(Path.Combine(ServerDir, "myApplication.exe"))), "package downloaded")
        KillStarted()
    End Sub

    Public Sub MissingOrForeignMyApplicationIsBroken()
        Dim app As String = Path.Combine(Here, "myApplication.exe")
        File.Move(app, app & ".bak")
        Try
            Dim form As WebUpdate.FrmMain = Start("x!3!http://updates.example/pkg/myApplication.exe")
            Finish(form)
            CheckError(form, form.LblCurrentVer, "Broken, reinstall")
            ' A file is present but it is not myApplication, so it is still reported as broken
            ' after Retry.
            File.Copy(Path.Combine(Here, "WebUpdate.exe"), app)
            form.BtnRetry.PerformClick()
            Check(WaitFor(Function() form.BtnRetry.Enabled), "checked again")
            CheckError(form, form.LblCurrentVer, "Broken, reinstall")
            ' The latest-version label keeps its reset text: with a broken install no update check
            ' is made.
            CheckEqual("Checking for updates", form.LblLatestVer.Text, "no update check")
        Finally
            File.Delete(app)
            File.Move(app & ".bak", app)
        End Try
    End Sub

    Public Sub UnreachableDescriptorShowsErrorAndRetryChecksAgain()
        Dim form As WebUpdate.FrmMain = Start(Nothing)
        Finish(form)
        CheckError(form, form.LblLatestVer, "Error connecting to server")
        ' A valid descriptor is served before Retry, so the second check succeeds.
        File.WriteAllText(Path.Combine(ServerDir, "updategm.txt"), "x!3!http://updates.example/pkg/myApplication.exe")
        form.BtnRetry.PerformClick()
        ' Read right after the click, before the worker ends: Retry resets the label and disables
        ' itself at once.
        CheckEqual("Checking for updates", form.LblLatestVer.Text, "reset")
        Check(Not form.BtnRetry.Enabled, "Retry disabled while checking")
        Finish(form)
        CheckEqual("Up to date", form.LblLatestVer.Text, "checked again")
    End Sub

    Public Sub BadDescriptorShowsConnectionError()
        ' A descriptor without a version gives the same error as an unreachable one.
        Dim form As WebUpdate.FrmMain = Start("no version here")
        Finish(form)
        CheckError(form, form.LblLatestVer, "Error connecting to server")
    End Sub

    Public Sub FailedPackageDownloadShowsDownloadFailed()
        ' missing.exe is not in the server folder, so the package download fails after a newer
        ' version is found.
        Dim form As WebUpdate.FrmMain = Start("x!4!http://updates.example/pkg/missing.exe")
        Check(WaitFor(Function() form.BtnRetry.Enabled), "download failed")
        CheckError(form, form.LblLatestVer, "Error connecting to server")
        Check(Not form.PBDownload.Visible AndAlso Not form.IsDisposed, "progress hidden, window open")
    End Sub

    ' /tray can't be shown by Mono (Minimized + ShowInTaskbar hangs): the hidden flag that Load sets
    ' for it is set here, and the window is not shown; the check runs the same.
    Public Sub TrayAsksBeforeInstallingTheNewerVersion()
        File.Copy(Path.Combine(Here, "myApplication.exe"), Path.Combine(ServerDir, "myApplication.exe"), True)
        File.WriteAllText(Path.Combine(ServerDir, "updategm.txt"), "x!4!http://updates.example/pkg/myApplication.exe")
        Dim form As New WebUpdate.FrmMain With {.IsHidden = True}
        ' Reading Handle creates the window without showing it; the test expects the check to run
        ' from there.
        Dim handle As IntPtr = form.Handle
        ' The queued Yes answers the install question, so the package is started and KillStarted
        ' finds it.
        Answers.Enqueue(DialogResult.Yes)
        Check(WaitFor(Function() Messages.Count > 0), "asked")
        Check(Messages(0).Contains("install the latest version"), "asks to install: " & Messages(0))
        KillStarted()
    End Sub

    Public Sub F1KeepsTheWindowAndAltF4ClosesIt()
        Dim form As WebUpdate.FrmMain = Start("x!3!http://updates.example/pkg/myApplication.exe")
        Dim f1 As New KeyEventArgs(Keys.F1)
        Invoke(form, "FrmMain_KeyDown", form, f1)
        Check(f1.Handled AndAlso Not form.IsDisposed, "F1 handled, the window kept")
        ' Or combines the key and modifier into the KeyData for Alt+F4.
        Invoke(form, "FrmMain_KeyDown", form, New KeyEventArgs(Keys.F4 Or Keys.Alt))
        Check(WaitFor(Function() form.IsDisposed), "Alt+F4 closed")
    End Sub

End Class
