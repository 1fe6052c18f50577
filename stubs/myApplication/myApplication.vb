' Stand-in for myApplication.exe, the program that 004 WebUpdate keeps up to date, which can't be
' had here: a plain window that shows its product name and file version (WebUpdate reads the
' build part of that version as the installed version).
Imports System.Diagnostics
Imports System.Reflection
Imports System.Windows.Forms

Module myApplication

    Sub Main()
        Dim info As FileVersionInfo = FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly().Location)
        Dim window As New Form()
        window.Text = info.ProductName & " " & info.FileVersion
        window.Controls.Add(New Label() With {.Text = window.Text, .Dock = DockStyle.Fill})
        Application.Run(window)
    End Sub

End Module
