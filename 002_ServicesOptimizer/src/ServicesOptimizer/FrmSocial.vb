' Shows clickable pictures that open pages and a checkbox saved as the DontShowSocial DWord under
' HKEY_CURRENT_USER\Software\Servicesoptimizer. Load copies the stored flag into the checkbox, and
' each later change to the box writes it back. TmrFade raises the form's opacity while it runs,
' and closing sets the opacity to 0.
Imports Microsoft.Win32

Namespace ServicesOptimizer
Public Class FrmSocial
    Private Sub FrmSocial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any value other than 1 leaves the box unchecked, including a missing value (default 0)
        ' or a missing key (Nothing, which CInt turns into 0).
        If CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Servicesoptimizer", "DontShowSocial", 0)) = 1 Then
            ' Changing Checked here raises CheckedChanged, which writes the same value back.
            ChkHideDlg.Checked = True
        Else
            ChkHideDlg.Checked = False
        End If
    End Sub

    Private Sub FrmSocial_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Opacity = 0
    End Sub

    Private Sub PicFacebook_Click(sender As Object, e As System.EventArgs) Handles PicFacebook.Click
        ' Launch failures are swallowed, so a click that cannot open its page does nothing.
        Try
            System.Diagnostics.Process.Start(FacebookPage)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PicTwitter_Click(sender As System.Object, e As System.EventArgs) Handles PicTwitter.Click
        Try
            System.Diagnostics.Process.Start(TwitterPage)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PicBlog_Click(sender As System.Object, e As System.EventArgs) Handles PicBlog.Click
        Try
            System.Diagnostics.Process.Start(BlogPage)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PicNewsletter_Click(sender As Object, e As System.EventArgs) Handles PicNewsletter.Click
        Try
            System.Diagnostics.Process.Start(NewsletterPage)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkHideDlg_CheckedChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles ChkHideDlg.CheckedChanged
        If ChkHideDlg.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Servicesoptimizer", "DontShowSocial", 1, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Servicesoptimizer", "DontShowSocial", 0, RegistryValueKind.DWord)
        End If
    End Sub

    Private Sub TmrFade_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrFade.Tick
        ' Starting from 0, each tick adds 0.2, so about five ticks reach full opacity and the next
        ' tick stops the timer.
        If Me.Opacity < 1 Then
            Me.Opacity = Me.Opacity + 0.2
        Else
            TmrFade.Enabled = False
        End If
    End Sub
End Class
End Namespace
