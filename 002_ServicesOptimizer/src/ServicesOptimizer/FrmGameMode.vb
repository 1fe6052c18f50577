Namespace ServicesOptimizer
''' <summary>
''' Game mode: one check box for each GM* setting, saved to My.Settings as it changes; Close goes
''' back to the main panel.
''' </summary>
Public Class FrmGameMode

    ' Each box's Tag names its setting, which Load reads and OptionChanged writes.
    Private Sub FrmGameMode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each box As CheckBox In {ChkPrinter, ChkScanner, ChkTabletPC, ChkThemes, ChkAero, ChkNetwork, ChkWinSearch,
                                     ChkMediaCntr, ChkWinUpdate, ChkDefrag, ChkDiagnostics, ChkOther, ChkMemDefrag, ChkTasks}
            box.Checked = CBool(My.Settings(CStr(box.Tag)))
        Next
    End Sub

    Private Sub OptionChanged(sender As Object, e As EventArgs) Handles ChkPrinter.CheckedChanged, ChkScanner.CheckedChanged, ChkTabletPC.CheckedChanged, ChkThemes.CheckedChanged, ChkAero.CheckedChanged, _
        ChkNetwork.CheckedChanged, ChkWinSearch.CheckedChanged, ChkMediaCntr.CheckedChanged, ChkWinUpdate.CheckedChanged, ChkDefrag.CheckedChanged, _
        ChkDiagnostics.CheckedChanged, ChkOther.CheckedChanged, ChkMemDefrag.CheckedChanged, ChkTasks.CheckedChanged
        My.Settings(CStr(CType(sender, CheckBox).Tag)) = CType(sender, CheckBox).Checked
        My.Settings.Save()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        My.Forms.FrmMain.HomeButton.PerformClick()
    End Sub
End Class
End Namespace
