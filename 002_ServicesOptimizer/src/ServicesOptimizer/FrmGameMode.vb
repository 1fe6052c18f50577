Namespace ServicesOptimizer
''' <summary>
''' Game mode: one check box for each GM* setting, saved to My.Settings as it changes; Close goes
''' back to the main panel.
''' </summary>
Public Class FrmGameMode

    Private Sub FrmGameMode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ChkPrinter.Checked = SettingsAccess.GetSettings().GMPrinter
        ChkScanner.Checked = SettingsAccess.GetSettings().GMScanner
        ChkTabletPC.Checked = SettingsAccess.GetSettings().GMTabletPC
        ChkThemes.Checked = SettingsAccess.GetSettings().GMThemes
        ChkAero.Checked = SettingsAccess.GetSettings().GMAero
        ChkNetwork.Checked = SettingsAccess.GetSettings().GMNetwork
        ChkWinSearch.Checked = SettingsAccess.GetSettings().GMWinSearch
        ChkMediaCntr.Checked = SettingsAccess.GetSettings().GMMediaCntr
        ChkWinUpdate.Checked = SettingsAccess.GetSettings().GMWinUpdate
        ChkDefrag.Checked = SettingsAccess.GetSettings().GMDefrag
        ChkDiagnostics.Checked = SettingsAccess.GetSettings().GMDiagnostics
        ChkOther.Checked = SettingsAccess.GetSettings().GMOther
        ChkMemDefrag.Checked = SettingsAccess.GetSettings().GMMemDefrag
        ChkTasks.Checked = SettingsAccess.GetSettings().GMTasks
    End Sub

    Private Sub OptionChanged(sender As Object, e As EventArgs) Handles ChkPrinter.CheckedChanged, ChkScanner.CheckedChanged, ChkTabletPC.CheckedChanged, ChkThemes.CheckedChanged, ChkAero.CheckedChanged, _
        ChkNetwork.CheckedChanged, ChkWinSearch.CheckedChanged, ChkMediaCntr.CheckedChanged, ChkWinUpdate.CheckedChanged, ChkDefrag.CheckedChanged, _
        ChkDiagnostics.CheckedChanged, ChkOther.CheckedChanged, ChkMemDefrag.CheckedChanged, ChkTasks.CheckedChanged
        ' Each box's Tag names its setting.
        SettingsAccess.GetSettings()(CStr(CType(sender, CheckBox).Tag)) = CType(sender, CheckBox).Checked
        SettingsAccess.GetSettings().Save()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        My.Forms.FrmMain.FifthButton.PerformClick()
    End Sub
End Class
End Namespace
