' Collects a new service's name, display name, executable path and startup type, checks them, then
' runs an external service-creation program with those values as its arguments. The Shown handler
' resets the fields. The OK handler checks the name, then the display name, then the file,
' stopping at the first problem and putting focus back on that field. Two shared helpers support
' the checks: one looks for the name in the service manager form's list, and one strips quotes and
' arguments from the path so the file can be found. Only a successful run sets DialogResult to OK;
' every failure leaves the dialog open.
#Region " Imports "

Imports System.ServiceProcess

#End Region

Namespace ServicesOptimizer
Public Class FrmSrvcAdd

#Region " Form Events "

    Private Sub FrmSrvcAdd_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Me.TxtSrvcName.Text       = String.Empty
        Me.TxtSrvcDisplay.Text    = String.Empty
        Me.TxtSrvcFile.Text       = String.Empty
        ' Index 1 maps to the manual start type in BtnOK_Click (0 is auto, 1 is manual, anything
        ' else is disabled).
        Me.CboSrvcStartup.SelectedIndex = 1
        Me.TxtSrvcName.Focus()

    End Sub

    Private Sub FrmSrvcAdd_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F1 Then

            Help.ShowHelp(Me, Application.StartupPath & FileIO.Help, HelpNavigator.Topic, Help_Keys.Add_Service)
            ' Marking the key handled stops F1 from being processed any further after the help
            ' topic opens.
            e.Handled = True

        End If

    End Sub

    Private Sub FrmSrvcAdd_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        e.Cancel = True ' the help is shown here; no context-help pointer

        If IO.File.Exists(Application.StartupPath & FileIO.Help) Then

            Help.ShowHelp(Me, Application.StartupPath & FileIO.Help, HelpNavigator.Topic, Help_Keys.Add_Service)

        Else

            MessageBox.Show(Messages.Help_Not_Found, My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click

        If Me.OpenFileDlg.ShowDialog(Me) = DialogResult.OK Then

            Me.TxtSrvcFile.Text = OpenFileDlg.FileName

        End If

    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click

        If String.IsNullOrWhiteSpace(Me.TxtSrvcName.Text) Then

            MessageBox.Show(Messages.Srvc_Name_Is_Empty, My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TxtSrvcName.Focus()

            Exit Sub

        Else

            ' The normalized name is written back to the textbox, so both the duplicate check and
            ' the creation command use it; for example, "My Service" becomes "myservice".
            Me.TxtSrvcName.Text = Me.TxtSrvcName.Text.Replace(" ", String.Empty).ToLower

            If FrmSrvcAdd.Service_Exists(Me.TxtSrvcName.Text) Then

                MessageBox.Show(Messages.Srvc_Name_Is_Invalid, My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.TxtSrvcName.Focus()

                Exit Sub

            End If

        End If

        If String.IsNullOrWhiteSpace(Me.TxtSrvcDisplay.Text) Then

            MessageBox.Show(Messages.Srvc_Display_Name_Is_Empty, My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TxtSrvcDisplay.Focus()

            Exit Sub

        End If

        If String.IsNullOrWhiteSpace(Me.TxtSrvcFile.Text) Then

            MessageBox.Show(Messages.Srvc_File_Is_Empty, My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TxtSrvcFile.Focus()

            Exit Sub

        Else

            ' Only the existence check uses the resolved path; the raw text, including any quotes
            ' or arguments, is what gets passed as the binary path.
            If Not IO.File.Exists(FrmSrvcAdd.Get_File_With_Extension(Me.TxtSrvcFile.Text)) Then

                MessageBox.Show(Messages.Srvc_File_Not_Exists, My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.TxtSrvcFile.Focus()

                Exit Sub

            End If

        End If

        Dim SrvcStartup As String

        If Me.CboSrvcStartup.SelectedIndex = 0 Then

            SrvcStartup = Services_Keys.Start_Auto

        ElseIf Me.CboSrvcStartup.SelectedIndex = 1 Then

            SrvcStartup = Services_Keys.Start_Manual

        Else

            SrvcStartup = Services_Keys.Start_Disabled

        End If

        Try

            Dim CreateSrvcProc    As New System.Diagnostics.Process

            With CreateSrvcProc

                .StartInfo.FileName  = FileIO.Services_Createw
                ' Joins the fixed key fragments with the user values in this order: name, binary
                ' path, display name, start type.
                .StartInfo.Arguments = Services_Keys.Create & Me.TxtSrvcName.Text & Services_Keys.Binpath & Me.TxtSrvcFile.Text & Services_Keys.DisplayName & Me.TxtSrvcDisplay.Text & Services_Keys.Start_Property & SrvcStartup

                ' Shell execution must be off to redirect standard output; CreateNoWindow hides
                ' the console of the creation program.
                .StartInfo.UseShellExecute        = False
                .StartInfo.CreateNoWindow         = True
                .StartInfo.RedirectStandardOutput = True

                .Start()
                .WaitForExit()

                ' Success is judged only by the error keyword being absent from the lowercased
                ' output; the exit code is not examined.
                If .StandardOutput.ReadToEnd().ToLower.Contains(Services_Keys.Error) Then

                    MessageBox.Show(Messages.Srvc_Add_Error, My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    .Close()

                    Exit Sub

                Else

                    .Close()
                    ' Setting DialogResult closes the modal dialog and returns OK to the caller.
                    Me.DialogResult = DialogResult.OK

                End If

            End With

        Catch Ex As Exception

            ' A failure to start or read the process shows the same message as a reported error,
            ' and the dialog stays open.
            MessageBox.Show(Messages.Srvc_Add_Error, My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

#End Region

#Region " Private Shared "

    ''' <summary>
    ''' FindItemWithText searches subitems too, from index 0, as a whole-text match rather than a
    ''' prefix match. Any exception counts as "not found", so the add goes ahead.
    ''' </summary>
    Private Shared Function Service_Exists(ByVal SrvcName As String) As Boolean

        Try

            Dim SrvcItem As ListViewItem

            SrvcItem = My.Forms.FrmSrvcMngr.ServicesList.FindItemWithText(SrvcName, True, 0, False)

            If SrvcItem IsNot Nothing Then

                Service_Exists = True

            Else

                Service_Exists = False

            End If

        Catch Ex As Exception

            Service_Exists = False

        End Try

    End Function

    ''' <summary>
    ''' Returns the first candidate that exists. The candidates, in order, are: the path as given;
    ''' the path unquoted with anything after a space in the extension dropped (for "C:\a\svc.exe"
    ''' -k, this gives C:\a\svc.exe); and the unquoted text before the first "/", trimmed. If none
    ''' exists, it returns the input.
    ''' </summary>
    Private Shared Function Get_File_With_Extension(ByVal FilePath As String) As String

        Try

            If IO.File.Exists(FilePath) Then

                Get_File_With_Extension = FilePath

            Else

                Dim FilePathWithoutQuotes As String = FilePath.Replace("""", String.Empty)
                Dim FileExtension              As String = IO.Path.GetExtension(FilePathWithoutQuotes)
                Dim FileExtensionArr()         As String = FileExtension.Split(" "c)
                Dim NewFile                    As String = IO.Path.Combine(IO.Path.GetDirectoryName(FilePathWithoutQuotes), IO.Path.GetFileNameWithoutExtension(FilePathWithoutQuotes) & FileExtensionArr(0))
                ' A "/" argument such as "svc.exe /start" counts as a directory separator, which
                ' hides the extension from GetExtension, so the text before the slash is tried
                ' separately.
                Dim FilePathArr()              As String = FilePathWithoutQuotes.Split("/"c)

                If IO.File.Exists(NewFile) Then

                    Get_File_With_Extension = NewFile

                ElseIf IO.File.Exists(FilePathArr(0).Trim) Then

                    Get_File_With_Extension = FilePathArr(0).Trim

                Else

                    Get_File_With_Extension = FilePath

                End If

            End If

        Catch Ex As Exception

            ' On any exception, such as invalid path characters, the input is returned unchanged,
            ' and the caller's File.Exists check then decides.
            Get_File_With_Extension = FilePath

        End Try

    End Function

#End Region

End Class
End Namespace
