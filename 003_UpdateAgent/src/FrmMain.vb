Public Class FrmMain
    Dim strTempDirectory As String = Environ("temp") & "\"
    Dim strUpdateInfo As String = My.Settings.UpdateInfo
    Dim intLastVersion As Integer
    Dim intThisVersion As Integer
    Dim strDescription As String

    Private Sub FrmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Visible = False
        CheckUpdates()
    End Sub

    Private Sub NIcon_BalloonTipClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NIcon.BalloonTipClicked
        ' Finally exits even when UpdateInformation.exe cannot be started.
        Try
            System.Diagnostics.Process.Start(Application.StartupPath & "\UpdateInformation.exe")
        Catch ex As Exception
        Finally
            Application.Exit()
        End Try
    End Sub

    Private Sub NIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NIcon.Click
        Try
            System.Diagnostics.Process.Start(Application.StartupPath & "\UpdateInformation.exe")
        Catch ex As Exception
        Finally
            Application.Exit()
        End Try
    End Sub

    Private Sub TimClose_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimClose.Tick
        'Just for a condition of a timer 
        Application.Exit()
    End Sub

    Private Sub CheckUpdates()
        'Delete just made updateinfo.txt
        Try
            ' A missing file does not throw; only a locked or inaccessible file ends the app here.
            IO.File.Delete(strTempDirectory & "updateinfo.txt")
        Catch ex As Exception
            End
        End Try

        'End app while not connected internet
        If My.Computer.Network.IsAvailable = False Then
            End
        End If

        'Checks if the registry key is set 
        If RegKeyExists("HKLM:\", "software\Microsoft\Windows\CurrentVersion\Run") = False Then
            'if not set then close this app 
            End
        End If

        'Checks if last time is updated 
        Try
            ' If the key is absent GetValue returns Nothing, which converts to 0. If only the
            ' value is absent, the "&HFFFFFF" default converts to 16777215, so a notice needs a
            ' version above that.
            intLastVersion = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Updateinfo", "Version", "&HFFFFFF")
        Catch ex As Exception
            End
        End Try

        'Downloads the update file 
        Try
            My.Computer.Network.DownloadFile(strUpdateInfo, strTempDirectory & "updateinfo.txt")
        Catch ex As Exception
            End
        End Try

        'Read the just downloaded updateinfo file 
        Dim strStream As String
        Dim strBuffer() As String
        Dim readStream As IO.StreamReader
        Try
            readStream = New IO.StreamReader(strTempDirectory & "updateinfo.txt")
            strStream = readStream.ReadToEnd
            readStream.Close()

            strBuffer = strStream.Split("!")

            'put infos in vars 
            strDescription = strBuffer(0).Trim
            ' The file must read "description!version", with no "!" inside the description. A
            ' missing or non-integer version throws and ends the app.
            intThisVersion = strBuffer(1).Trim
        Catch ex As Exception
            End
        End Try
        'Compare last version with this version 
        If intThisVersion > intLastVersion Then
            'if thisversion is bigger than lastversion 
            NIcon.Visible = True
            ' The balloon lasts 15000 ms, and TimClose fires at 20000 ms, so an unclicked notice
            ' exits 5 s after it fades.
            NIcon.ShowBalloonTip(15000, "Updateinfo", "A new update is avaible to download: " & strDescription & vbCrLf & "Please click here to see all the updates", ToolTipIcon.Info)
            TimClose.Enabled = True
        Else
            'Close the app, not updates are avaible
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' True only for "HKLM:\" when the subkey exists. It is only read, so a user without
    ''' administrator rights passes too.
    ''' </summary>
    Private Function RegKeyExists(ByVal root As String, ByVal subKey As String) As Boolean
        Select Case root
            Case "HKLM:\"
                Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(subKey, False)
                If key IsNot Nothing Then
                    key.Close()
                    Return True
                End If
            Case Else
                Return False
        End Select
        Return False
    End Function

End Class
