' An upgrade dialog that reads a per-user registry flag on load to set its hide checkbox and
' writes that flag back as a DWORD whenever the box changes. The link, the image and the upgrade
' button each open a web page. The image and the button also set the dialog result to OK.
Namespace ServicesOptimizer
Public Class FrmUpgrade

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub FrmUpgrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When the value is missing it defaults to 0, so the box is checked only when the stored
        ' flag equals exactly 1.
        If CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\NORLAFEN Software\Services Optimizer", "Do not show upgrade dlg", 0)) = 1 Then
            Me.ChkHideDlg.Checked = True
        Else
            Me.ChkHideDlg.Checked = False
        End If

        Me.Opacity = 1.0
    End Sub

    Private Sub FrmUpgrade_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.BtnUpgrade.Focus()
    End Sub

    Private Sub FrmUpgrade_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Opacity = 0% ' Forces the form to seem as it disappears as it might seem like it hangs before the main form is in focus
    End Sub

    ''' <summary>
    ''' This also fires when Load checks the box, which rewrites the value 1 it just read.
    ''' </summary>
    Private Sub ChkHideDlg_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkHideDlg.CheckedChanged
        If Me.ChkHideDlg.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\NORLAFEN Software\Services Optimizer", "Do not show upgrade dlg", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\NORLAFEN Software\Services Optimizer", "Do not show upgrade dlg", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
    End Sub

    Private Sub LnkSecurity_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LnkSecurity.Click
        ' Any failure to launch the browser is silently ignored.
        Try
            Process.Start("https://github.com/FendaRa/ServicesOptimizer")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PicPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicPayment.Click, BtnUpgrade.Click
        Try
            Process.Start("https://www.5bsoftware.example/shop/services-optimizer-advanced-edition")
            ' OK is set only after the launch returns without throwing, so a failed launch leaves
            ' the dialog result unchanged.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
