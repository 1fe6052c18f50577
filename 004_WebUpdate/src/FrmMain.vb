''' <summary>
''' Checks for and installs a newer build of myApplication.exe, driven by a one-shot start timer and
''' two background workers. TmrStart_Tick confirms the network and the installed executable, stores
''' its build number as the current version and starts BWChkUpdate, which downloads a '!'-separated
''' descriptor to a temp file. When that worker completes, the UI thread parses the descriptor's
''' version and link, and a higher version starts BWDownload, which streams the package through
''' DownloadFile and reports percentages via ProgBar. Worker threads reach the form only through
''' Invoke with InvokeDelegate or ProgressDelegate. Each error shown in the labels stops the
''' animation and enables BtnRetry, whose handler resets the shared fields and restarts the timer.
''' </summary>
Public Class FrmMain

#Region " Declarations "

    ' Declarations
    Private LatestVer As Integer, CurrentVer As Integer ' Versions
    ''' <summary>
    ''' Filled from the descriptor's third field in BWChkUpdate_RunWorkerCompleted and read by
    ''' BWDownload_DoWork, so it must be set before BWDownload starts.
    ''' </summary>
    Private updateDownloadLink As String ' Update package download link

    ' Protected Declarations
    Protected Friend IsHidden As Boolean ' If the window is hidden
    ''' <summary>
    ''' Set on the worker thread when the descriptor download throws; RunWorkerCompleted reads it to
    ''' skip parsing a file that was never written.
    ''' </summary>
    Protected Friend IsFailedBefore As Boolean ' If the update download failed before
    ''' <summary>
    ''' Read by TmrAnim_Tick only on the frame where all four images are visible, so the animation
    ''' always halts fully drawn.
    ''' </summary>
    Protected Friend IsAnimStopped As Boolean ' If the animation is stopped

    ' Temporary File
    Private ReadOnly tempFile As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\~updateDownload.tmp"

#End Region

#Region " Methods "

    ' Hide window if system tray arg was executed.
    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As EventArgs) _
                             Handles Me.Load
        ' With no command-line arguments, Item(0) throws and the empty Catch leaves the window
        ' visible and normal.
        Try
            ' The comparison ignores case, so "/TRAY" also hides the window.
            If My.Application.CommandLineArgs.Item(0).ToLower = "/tray" Then
                Me.Opacity = 0
                Me.WindowState = FormWindowState.Minimized
                Me.Size = New Size(0, 0)
                Me.ShowInTaskbar = False
                ' Later handlers check IsHidden to call Close where a visible window would show a
                ' status label.
                Me.IsHidden = True
            End If
        Catch
        End Try
    End Sub

    ' Key press event.
    Private Sub FrmMain_KeyDown(ByVal sender As Object,
                                ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Only F1 and Alt+F4 are handled; other keys pass through untouched.
        Select Case e.KeyCode
            Case Keys.F1
                Help.ShowHelp(Me, Application.StartupPath & "\MyOS.chm",
                              HelpNavigator.Topic, "directX.htm#Top")
                e.Handled = True
            Case Keys.F4
                ' Plain F4 without Alt does nothing here.
                If e.Alt Then
                    Me.Close()
                    e.Handled = True
                End If
        End Select
    End Sub

    ' Closing operations.
    Private Sub FrmMain_FormClosing(ByVal sender As Object,
                                    ByVal e As FormClosingEventArgs) _
                                    Handles MyBase.FormClosing
        ' CancelAsync only sets CancellationPending; DownloadFile's read loop polls it to stop the
        ' package download.
        If BWChkUpdate.IsBusy Then _
            BWChkUpdate.CancelAsync()
        If BWDownload.IsBusy Then _
            BWDownload.CancelAsync()
    End Sub

    ' Do a few prep tasks and start the worker methods.
    Private Sub TmrStart_Tick(ByVal sender As Object,
                              ByVal e As EventArgs) _
                              Handles TmrStart.Tick
        ' The timer fires once per run; BtnRetry_Click turns it back on to repeat all the checks.
        TmrStart.Enabled = False

        'Delete the temp file if it exists.
        Try
            ' A stale descriptor is removed first; the Normal attribute clears read-only so Delete
            ' can succeed.
            If System.IO.File.Exists(tempFile) Then
                System.IO.File.SetAttributes(tempFile, System.IO.FileAttributes.Normal)
                System.IO.File.Delete(tempFile)
            End If
        Catch ex As Exception
            ' If the temp file cannot be deleted, the form closes.
            Me.Close()
        End Try

        ' Check for network connection availability.
        If My.Computer.Network.IsAvailable Then
            LblChkNet.ForeColor = System.Drawing.Color.Green
            LblChkNet.Image = My.Resources.Ricon_check
            LblCurrentVer.Image = My.Resources.Ricon_id
        Else
            ' When hidden, the form closes; otherwise the labels show the offline state and
            ' BtnRetry waits for another attempt.
            If IsHidden Then _
                Me.Close()
            LblChkNet.Text = "Network offline"
            LblChkNet.ForeColor = System.Drawing.Color.OrangeRed
            LblChkNet.Image = My.Resources.Ricon_error
            LblCurrentVer.Image = My.Resources.Ricon_error
            LblLatestVer.Image = My.Resources.Ricon_error
            IsAnimStopped = True
            BtnRetry.Enabled = True
            BtnRetry.Focus()
            Exit Sub
        End If

        ' Check package integrity, set current version and start the worker methods. 
        Try
            Dim myApp As String = Application.StartupPath & "\myApplication.exe"

            ' Both conditions must hold; FileBuildPart, the third part of the file version,
            ' becomes CurrentVer, so a build of 5 gives CurrentVer = 5.
            If (System.IO.File.Exists(myApp)) AndAlso
               (System.Diagnostics.FileVersionInfo.GetVersionInfo(myApp).ProductName = "myApplication") _
                Then

                ' Set current version.
                CurrentVer = System.Diagnostics.FileVersionInfo.GetVersionInfo(myApp).FileBuildPart
                LblCurrentVer.ForeColor = System.Drawing.Color.Green
                LblCurrentVer.Image = My.Resources.Ricon_check
                LblLatestVer.Image = My.Resources.Ricon_id

                ' Check for update.
                BWChkUpdate.RunWorkerAsync()
            Else
                If IsHidden Then _
                    Me.Close()
                ' Raising an error routes the missing or wrong executable into the same Catch
                ' block that reports a broken install.
                Err.Raise(52)
            End If
        Catch
            If IsHidden Then _
                Me.Close()
            LblCurrentVer.Text = "Broken, reinstall"
            LblCurrentVer.ForeColor = Color.OrangeRed
            LblCurrentVer.Image = My.Resources.Ricon_error
            LblLatestVer.Image = My.Resources.Ricon_error
            IsAnimStopped = True
            BtnRetry.Enabled = True
            BtnRetry.Focus()
        End Try
    End Sub

    ' Common reset settings.
    Private Sub BtnRetry_Click(ByVal sender As Object, ByVal e As EventArgs) _
                               Handles BtnRetry.Click
        ' Zeroing both versions and clearing IsFailedBefore lets the next run start from the same
        ' state as a fresh launch.
        LatestVer = 0
        CurrentVer = 0
        updateDownloadLink = String.Empty
        IsFailedBefore = False
        PicAnim1.Visible = False
        PicAnim2.Visible = False
        PicAnim3.Visible = False
        PicAnim4.Visible = False
        ' Resetting animFrame restarts the animation at its empty frame.
        animFrame = 0
        IsAnimStopped = False
        TmrAnim.Enabled = True

        ' Any worker still running is asked to cancel before TmrStart launches a new check.
        If BWChkUpdate.IsBusy Then _
            BWChkUpdate.CancelAsync()
        If BWDownload.IsBusy Then _
            BWDownload.CancelAsync()

        LblChkNet.Text = "Checking network connection"
        LblChkNet.ForeColor = Color.Black
        LblChkNet.Image = My.Resources.Ricon_id

        LblCurrentVer.Text = "Checking onboard version"
        LblCurrentVer.ForeColor = Color.Black
        LblCurrentVer.Image = My.Resources.Ricon_help

        LblLatestVer.Text = "Checking for updates"
        LblLatestVer.ForeColor = Color.Black
        LblLatestVer.Image = My.Resources.Ricon_help

        PBDownload.Value = 0
        PBDownload.Visible = False
        BtnRetry.Enabled = False
        TmrStart.Enabled = True
    End Sub

    ' Exit.
    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As EventArgs) _
                              Handles BtnExit.Click
        Me.Close()
    End Sub

    ' Download update descriptor.
    Private Sub BWChkUpdate_DoWork(ByVal sender As Object,
                                   ByVal e As System.ComponentModel.DoWorkEventArgs) _
                                   Handles BWChkUpdate.DoWork
        Try
            My.Computer.Network.DownloadFile(
                "http://updates.example/repo/winf5/updategm.txt",
                tempFile)
        Catch ex As Exception
            ' The window shows the error on its own thread.
            IsFailedBefore = True
            ' Labels belong to the UI thread, so DownloadFailed runs through Invoke instead of
            ' being called from DoWork.
            Me.Invoke(New InvokeDelegate(AddressOf DownloadFailed))
        End Try
    End Sub

    ' Check if the latest package version is available for download.
    Private Sub BWChkUpdate_RunWorkerCompleted(ByVal sender As Object,
                                               ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
                                               Handles BWChkUpdate.RunWorkerCompleted
        ' When the descriptor download failed, DownloadFailed has already updated the labels, so
        ' nothing more is done.
        If Me.IsFailedBefore = False Then
            Try
                Dim objReader As New System.IO.StreamReader(tempFile, System.Text.Encoding.Default)
                Dim descContent As String = objReader.ReadToEnd()
                ' The descriptor is split on '!': the second field is the version, the third the
                ' package link. Content "a!7!link" gives LatestVer 7 and link "link"; fewer fields
                ' or a non-numeric version throw and are reported as a server error.
                Dim arrDescCont() As String = descContent.Split("!"c)

                'close temp file reader.
                objReader.Close()

                ' get version and download info from desc content.
                LatestVer = CInt(arrDescCont(1).Trim)
                updateDownloadLink = arrDescCont(2).Trim
            Catch ex As Exception
                If IsHidden Then _
                    Me.Close()
                LblLatestVer.Text = "Error connecting to server"
                LblLatestVer.ForeColor = Color.OrangeRed
                LblLatestVer.Image = My.Resources.Ricon_error
                IsAnimStopped = True
                BtnRetry.Enabled = True
                BtnRetry.Focus()
                Exit Sub
            End Try

            ' Only a strictly higher number triggers a download; with CurrentVer 5, LatestVer 7
            ' downloads while 5 or lower reports up to date.
            If LatestVer > CurrentVer Then
                LblLatestVer.Text = "Update available, downloading"
                PBDownload.Visible = True
                BWDownload.RunWorkerAsync()
            Else
                If IsHidden Then _
                    Me.Close()
                LblLatestVer.ForeColor = Color.Green
                LblLatestVer.Image = My.Resources.Ricon_check
                LblLatestVer.Text = "Up to date"
                IsAnimStopped = True
            End If
        Else
            Exit Sub
        End If
    End Sub

    ' Download update package and run installer.
    Private Sub BWDownload_DoWork(ByVal sender As Object,
                                  ByVal e As System.ComponentModel.DoWorkEventArgs) _
                                  Handles BWDownload.DoWork

        Try
            ' The package is saved as myApplication.exe in the temp folder, overwriting any
            ' earlier download there.
            Dim packageDestPath As String = My.Computer.FileSystem.SpecialDirectories.Temp

            ' Download latest package from update link.
            If DownloadFile(updateDownloadLink, packageDestPath & "\myApplication.exe") Then

                ' A visible window launches the installer straight away; a hidden one asks first
                ' with a message box.
                If Me.IsHidden = False Then
                    System.Diagnostics.Process.Start(packageDestPath & "\myApplication.exe")
                    ' Close must run on the UI thread, so it goes through Invoke like the other
                    ' form calls from this worker.
                    Me.Invoke(New InvokeDelegate(AddressOf Close))
                Else
                    Dim answer As DialogResult = MessageBox.Show("Latest package successfully downloaded." &
                        ControlChars.NewLine & "Do you want to install the latest version?", My.Application.Info.Description,
                                               MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, 0, False)

                    'install the latest version.
                    If answer = Windows.Forms.DialogResult.Yes Then
                        System.Diagnostics.Process.Start(packageDestPath & "\myApplication.exe")
                        Me.Invoke(New InvokeDelegate(AddressOf Close))

                        'exit form.
                    Else
                        Me.Invoke(New InvokeDelegate(AddressOf Close))
                    End If
                End If
            Else
                ' A False result covers both a failed request and a cancelled download.
                Me.Invoke(New InvokeDelegate(AddressOf DownloadFailed))
            End If
        Catch ex As Exception
            Me.Invoke(New InvokeDelegate(AddressOf DownloadFailed))
        End Try
    End Sub

    ' Downloader method.
    Private Function DownloadFile(ByVal URL As String, ByVal FilePathName As String) As Boolean
        ' The URL variable is the URL to the remote file.
        ' The FilePathName variable is where the file is downloaded to locally

        Dim objWRequest As System.Net.WebRequest
        Dim objWResponse As System.Net.WebResponse
        Try
            ' A failure to create the request or get a response returns False before any file is
            ' created.
            objWRequest = System.Net.WebRequest.Create(URL)
            objWResponse = objWRequest.GetResponse()
        Catch ex As Exception
            Return False
        End Try

        Dim buffer As Byte()
        Dim bytesRead As Integer
        Dim totalBytesRead As Integer
        ' ContentLength is -1 when the server sends no length; the progress check below skips that
        ' case.
        Dim fileLength As Long = objWResponse.ContentLength
        Dim percentDone As Short

        Dim progressDelegate As New ProgressDelegate(AddressOf ProgBar)
        ' reset progress.
        Me.Invoke(progressDelegate, 0)

        ' FileMode.Create truncates any existing file at the destination.
        Dim objFStream As New System.IO.FileStream(FilePathName, IO.FileMode.Create)

        ' Track total bytes to estimate download speed.
        Dim speedWatch As New Stopwatch
        Dim bytesPerSecond As Double
        ' Stays -1 until five chunks have been written.
        bytesPerSecond = -1

        Dim n As Integer ' Counter to calculate average bytes per second.
        ' Download:
        Try
            ' The loop stops when cancellation is requested or when a read returns 0 bytes at end
            ' of stream.
            Do Until Me.BWDownload.CancellationPending
                ' Initialize stopwatch to begin sampling download speed.
                speedWatch.Start()

                ' Each read asks for at most 4096 bytes; bytesRead may be fewer, so only that many
                ' are written.
                ReDim buffer(4095)
                bytesRead = objWResponse.GetResponseStream().Read(buffer, 0, 4096)
                totalBytesRead += bytesRead

                ' A length that the server does not send (-1), or 0, gets no progress.
                If fileLength > 0 Then
                    ' The product is taken as Long to avoid overflow before dividing; 8192 bytes
                    ' of 16384 gives 819200 / 16384 = 50 percent.
                    percentDone = CShort((CLng(totalBytesRead) * 100) / fileLength)
                    Me.Invoke(progressDelegate, percentDone)
                End If

                ' A zero-byte read marks the end of the response stream.
                If bytesRead = 0 Then
                    ' The function ends here.
                    Exit Do
                Else
                    objFStream.Write(buffer, 0, bytesRead)
                    speedWatch.Stop()
                    n += 1
                    If n >= 5 Then
                        ' Calculate the bytes per second.
                        bytesPerSecond = 20480 / (speedWatch.ElapsedMilliseconds / 1000)
                        speedWatch.Reset()
                        n = 0
                    End If
                End If
            Loop
        Finally
            ' The Finally block closes the response stream and the file even when a read or write
            ' throws.
            objWResponse.GetResponseStream().Close()
            objFStream.Close()
        End Try

        ' A cancelled download leaves a partial file, which is deleted; a delete failure is
        ' ignored and False is still returned.
        If Me.BWDownload.CancellationPending Then
            Try
                System.IO.File.Delete(FilePathName)
            Catch ex As Exception
            End Try
            Return False
        Else
            Return True
        End If
    End Function

    ' Delegate method for asynchronous progress feedback.
    Private Delegate Sub ProgressDelegate(ByVal val As Integer)

    ' Report progress to the UI.
    Private Sub ProgBar(ByVal val As Integer)
        ' val comes from DownloadFile and lies between 0 and 100 when the server length matches
        ' the bytes read.
        PBDownload.Value = val
    End Sub

    ' Delegate method for asynchronous connectivity feedback.
    Friend Delegate Sub InvokeDelegate()

    ' Notify upon failure to connect to server.
    Friend Sub DownloadFailed()
        ' Reached only through Invoke from the workers, so the label and progress bar updates run
        ' on the UI thread.
        If IsHidden Then _
            Me.Close()
        LblLatestVer.Text = "Error connecting to server"
        LblLatestVer.ForeColor = Color.OrangeRed
        LblLatestVer.Image = My.Resources.Ricon_error
        ' Hiding and zeroing the progress bar lets a retry start from an empty bar.
        PBDownload.Value = 0
        PBDownload.Visible = False
        IsAnimStopped = True
        BtnRetry.Enabled = True
        BtnRetry.Focus()
    End Sub

    ' Animation timer
    Private animFrame As Byte

    ''' <summary>
    ''' Frames 0 to 3 each show one more image, filling PicAnim4 first and PicAnim1 last; frame 4
    ''' clears them all and cycles back to 0.
    ''' </summary>
    Private Sub TmrAnim_Tick(ByVal sender As Object, ByVal e As EventArgs) _
                             Handles TmrAnim.Tick
        If animFrame = 0 Then
            PicAnim1.Visible = False
            PicAnim2.Visible = False
            PicAnim3.Visible = False
            PicAnim4.Visible = True
            animFrame = 1
        ElseIf animFrame = 1 Then
            PicAnim1.Visible = False
            PicAnim2.Visible = False
            PicAnim3.Visible = True
            PicAnim4.Visible = True
            animFrame = 2
        ElseIf animFrame = 2 Then
            PicAnim1.Visible = False
            PicAnim2.Visible = True
            PicAnim3.Visible = True
            PicAnim4.Visible = True
            animFrame = 3
        ElseIf animFrame = 3 Then
            PicAnim1.Visible = True
            PicAnim2.Visible = True
            PicAnim3.Visible = True
            PicAnim4.Visible = True
            animFrame = 4
            ' Stopping here freezes the display with all four images visible.
            If IsAnimStopped Then _
                TmrAnim.Stop()
        Else
            PicAnim1.Visible = False
            PicAnim2.Visible = False
            PicAnim3.Visible = False
            PicAnim4.Visible = False
            animFrame = 0
        End If
    End Sub

#End Region

End Class
