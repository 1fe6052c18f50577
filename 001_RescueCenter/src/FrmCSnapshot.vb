' Collects a name and description for a snapshot of Windows service startup settings and saves it
' as a ".rescue" file in a RescueCenter folder under My Documents. Clicking OK runs CheckTxts
' first, and only when every check passes does SaveSnapshot write the file and the form set
' DialogResult to OK. SaveSnapshot lists the services and gets each one's registry Start value
' through ServiceStartupType, which calls ServiceStartupInt. It writes everything as one
' "!"-separated line. F1 and the title-bar help button both open the same help topic.
Imports System.IO
Public Class FrmCSnapshot

    'Variables
    Private ReadOnly _snapshotFolder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\RescueCenter\"

    ''' <summary>
    ''' Both boxes are cleared every time the form is shown, so a reused instance never carries over
    ''' the previous entry.
    ''' </summary>
    Private Sub FrmCSnapshot_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        TxtShotName.Text = String.Empty
        TxtShotDescription.Text = String.Empty
        TxtShotName.Focus()
    End Sub

    Private Sub FrmCSnapshot_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            ' Unlike the help-button handler, this path opens the help file without first checking
            ' that it exists.
            Help.ShowHelp(Me, Application.StartupPath + "\Rescue Center.chm",
                          HelpNavigator.Topic, "CreateSS.htm")
            e.Handled = True
        End If
    End Sub

    Private Sub FrmCSnapshot_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        e.Cancel = True ' the help is shown here; no context-help pointer
        If File.Exists(Application.StartupPath + "\Rescue Center.chm") Then
            Help.ShowHelp(Me, Application.StartupPath + "\Rescue Center.chm",
                          HelpNavigator.Topic, "CreateSS.htm")
        Else
            MessageBox.Show("Help file is missing! Please reinstall the application.",
                            My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' When a check fails, DialogResult is left unchanged and the form stays open with focus on
        ' the faulty box.
        If CheckTxts(TxtShotName, TxtShotDescription) Then
            SaveSnapshot(TxtShotName.Text & ".rescue", TxtShotDescription.Text)
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Function CheckTxts(shotName As TextBox, shotDescription As TextBox) As Boolean
        If Not Directory.Exists(_snapshotFolder) Then Directory.CreateDirectory(_snapshotFolder)
        'Check TxtShotName
        If String.IsNullOrWhiteSpace(shotName.Text) Then
            MessageBox.Show("Please enter a snapshot name first.",
                            My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            shotName.Focus()
            Return False
        End If
        ' These nine characters are the ones a Windows file name cannot contain, so the name can
        ' be used directly as the file name.
        If shotName.Text.Contains("\") OrElse
           shotName.Text.Contains("/") OrElse
           shotName.Text.Contains(":") OrElse
           shotName.Text.Contains("*") OrElse
           shotName.Text.Contains("?") OrElse
           shotName.Text.Contains("""") OrElse
           shotName.Text.Contains("<") OrElse
           shotName.Text.Contains(">") OrElse
           shotName.Text.Contains("|") Then
            'Yes, I did check what characters
            'are allowed to be in a filename
            MessageBox.Show("Snapshot names cannot contain any of the following:" + vbCrLf +
                            "\/:*?""<>| (backslash, slash, colon, asterisk, questionmark" + vbCrLf +
                            "double quotation mark, less than symbol, greater than symbol, pipe.)",
                            My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            shotName.Focus()
            Return False
        End If
        ' The path is built the same way SaveSnapshot builds it, so a name such as "Before update"
        ' is checked against "...\RescueCenter\Before update.rescue". Because SaveSnapshot
        ' overwrites existing files, this check is what keeps an existing snapshot from being
        ' replaced.
        Dim snapshotPath As String = _snapshotFolder & shotName.Text & ".rescue"
        If File.Exists(snapshotPath) Then
            MessageBox.Show("The snapshot you are trying to create already exists.",
                            My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            shotName.Focus()
            Return False
        End If
        'Check TxtShotDescription
        If String.IsNullOrWhiteSpace(shotDescription.Text) Then
            MessageBox.Show("Please enter a snapshot description first.",
                            My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            shotDescription.Focus()
            Return False
        End If
        ' "!" separates the fields of the saved snapshot.
        If shotDescription.Text.Contains(Chr(34)) OrElse shotDescription.Text.Contains("!") Then
            MessageBox.Show("Snapshot descriptions cannot contain double quotation marks or exclamation marks (!).",
                            My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            shotDescription.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub SaveSnapshot(fileName As String, description As String)
        'Set up saving of file
        If Not Directory.Exists(_snapshotFolder) Then Directory.CreateDirectory(_snapshotFolder)
        ' The False argument truncates any existing file, and Encoding.Default writes in the
        ' system's ANSI code page.
        Dim sw As New StreamWriter(_snapshotFolder & fileName, False, System.Text.Encoding.Default)
        'Write the file
        With sw
            ' FrmMain's layout: version 2, description, date, then one entry per service.
            .Write("2!" & description & "!" & My.Computer.Clock.LocalTime.ToString)
            For Each service As ServiceControllerEx.ServiceControllerEx In ServiceControllerEx.ServiceControllerEx.GetServices()
                ' Each entry is the name and the startup digit, such as "Spooler1".
                If ServiceStartupType(service.ServiceName) <> "" Then .Write("!" & service.ServiceName & ServiceStartupType(service.ServiceName))
            Next
            ' Closing the writer flushes the buffered text to disk.
            .Close()
        End With
        sw = Nothing
    End Sub

    Private Shared Function ServiceStartupType(serviceName As String) As String
        ' Start values 2, 3 and 4 map to Auto, Manual and Disabled; anything else, including the 0
        ' returned on failure, has no digit (1, 2, 3) and is left out.
        If ServiceStartupInt(serviceName) = 2 Then Return "1"
        ' Each comparison reads the registry again; a Start value of 3 fails the first test and
        ' returns "2" here.
        If ServiceStartupInt(serviceName) = 3 Then Return "2"
        If ServiceStartupInt(serviceName) = 4 Then Return "3"
        Return ""
    End Function

    Private Shared Function ServiceStartupInt(serviceName As String) As Byte
        Try
            ' GetValue returns the default 0 when the "Start" value is absent and Nothing when the
            ' key is absent, and CByte turns Nothing into 0. A value above 255, or one that cannot
            ' be converted, throws and is caught below.
            Return CByte(My.Computer.Registry.GetValue(
                         "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\services\" & serviceName, "Start", 0))
        Catch ex As Exception
            Return 0
        End Try
    End Function
End Class
