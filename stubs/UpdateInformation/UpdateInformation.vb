' Stand-in for UpdateInformation.exe, the program that 003 UpdateAgent starts when its notice is
' clicked, which can't be had here: a plain window that says what it stands for.
Imports System.Windows.Forms

Module UpdateInformation

    Sub Main()
        Dim window As New Form()
        window.Text = "UpdateInformation"
        window.Controls.Add(New Label() With {.Text = "Update information", .Dock = DockStyle.Fill})
        Application.Run(window)
    End Sub

End Module
