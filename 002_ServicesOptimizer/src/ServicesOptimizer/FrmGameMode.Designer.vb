Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGameMode
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HeaderMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.IntroLabel = New System.Windows.Forms.Label()
        Me.ChkPrinter = New System.Windows.Forms.CheckBox()
        Me.ChkScanner = New System.Windows.Forms.CheckBox()
        Me.ChkTabletPC = New System.Windows.Forms.CheckBox()
        Me.ChkThemes = New System.Windows.Forms.CheckBox()
        Me.ChkAero = New System.Windows.Forms.CheckBox()
        Me.ChkNetwork = New System.Windows.Forms.CheckBox()
        Me.ChkWinSearch = New System.Windows.Forms.CheckBox()
        Me.ChkMediaCntr = New System.Windows.Forms.CheckBox()
        Me.ChkWinUpdate = New System.Windows.Forms.CheckBox()
        Me.ChkDefrag = New System.Windows.Forms.CheckBox()
        Me.ChkDiagnostics = New System.Windows.Forms.CheckBox()
        Me.ChkOther = New System.Windows.Forms.CheckBox()
        Me.ChkMemDefrag = New System.Windows.Forms.CheckBox()
        Me.ChkTasks = New System.Windows.Forms.CheckBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderMain
        '
        Me.HeaderMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderMain.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.HeaderMain.Location = New System.Drawing.Point(0, 0)
        Me.HeaderMain.Name = "HeaderMain"
        Me.HeaderMain.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.HeaderMain.Size = New System.Drawing.Size(659, 31)
        Me.HeaderMain.TabIndex = 0
        Me.HeaderMain.Values.Description = String.Empty
        Me.HeaderMain.Values.Heading = "Game Mode"
        Me.HeaderMain.Values.Image = Nothing
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.BackColor = System.Drawing.Color.White
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MainPanel.Controls.Add(Me.IntroLabel)
        Me.MainPanel.Controls.Add(Me.ChkPrinter)
        Me.MainPanel.Controls.Add(Me.ChkScanner)
        Me.MainPanel.Controls.Add(Me.ChkTabletPC)
        Me.MainPanel.Controls.Add(Me.ChkThemes)
        Me.MainPanel.Controls.Add(Me.ChkAero)
        Me.MainPanel.Controls.Add(Me.ChkNetwork)
        Me.MainPanel.Controls.Add(Me.ChkWinSearch)
        Me.MainPanel.Controls.Add(Me.ChkMediaCntr)
        Me.MainPanel.Controls.Add(Me.ChkWinUpdate)
        Me.MainPanel.Controls.Add(Me.ChkDefrag)
        Me.MainPanel.Controls.Add(Me.ChkDiagnostics)
        Me.MainPanel.Controls.Add(Me.ChkOther)
        Me.MainPanel.Controls.Add(Me.ChkMemDefrag)
        Me.MainPanel.Controls.Add(Me.ChkTasks)
        Me.MainPanel.Location = New System.Drawing.Point(-2, 35)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(663, 515)
        Me.MainPanel.TabIndex = 1
        '
        'IntroLabel
        '
        Me.IntroLabel.Location = New System.Drawing.Point(20, 15)
        Me.IntroLabel.Name = "IntroLabel"
        Me.IntroLabel.Size = New System.Drawing.Size(620, 40)
        Me.IntroLabel.TabIndex = 0
        Me.IntroLabel.Text = "Choose what game mode turns off while you play."
        '
        'ChkPrinter
        '
        Me.ChkPrinter.Location = New System.Drawing.Point(30, 65)
        Me.ChkPrinter.Name = "ChkPrinter"
        Me.ChkPrinter.Size = New System.Drawing.Size(280, 24)
        Me.ChkPrinter.TabIndex = 1
        Me.ChkPrinter.Tag = "GMPrinter"
        Me.ChkPrinter.Text = "Printer"
        '
        'ChkScanner
        '
        Me.ChkScanner.Location = New System.Drawing.Point(30, 97)
        Me.ChkScanner.Name = "ChkScanner"
        Me.ChkScanner.Size = New System.Drawing.Size(280, 24)
        Me.ChkScanner.TabIndex = 2
        Me.ChkScanner.Tag = "GMScanner"
        Me.ChkScanner.Text = "Scanner"
        '
        'ChkTabletPC
        '
        Me.ChkTabletPC.Location = New System.Drawing.Point(30, 129)
        Me.ChkTabletPC.Name = "ChkTabletPC"
        Me.ChkTabletPC.Size = New System.Drawing.Size(280, 24)
        Me.ChkTabletPC.TabIndex = 3
        Me.ChkTabletPC.Tag = "GMTabletPC"
        Me.ChkTabletPC.Text = "Tablet PC"
        '
        'ChkThemes
        '
        Me.ChkThemes.Location = New System.Drawing.Point(30, 161)
        Me.ChkThemes.Name = "ChkThemes"
        Me.ChkThemes.Size = New System.Drawing.Size(280, 24)
        Me.ChkThemes.TabIndex = 4
        Me.ChkThemes.Tag = "GMThemes"
        Me.ChkThemes.Text = "Themes"
        '
        'ChkAero
        '
        Me.ChkAero.Location = New System.Drawing.Point(30, 193)
        Me.ChkAero.Name = "ChkAero"
        Me.ChkAero.Size = New System.Drawing.Size(280, 24)
        Me.ChkAero.TabIndex = 5
        Me.ChkAero.Tag = "GMAero"
        Me.ChkAero.Text = "Aero"
        '
        'ChkNetwork
        '
        Me.ChkNetwork.Location = New System.Drawing.Point(30, 225)
        Me.ChkNetwork.Name = "ChkNetwork"
        Me.ChkNetwork.Size = New System.Drawing.Size(280, 24)
        Me.ChkNetwork.TabIndex = 6
        Me.ChkNetwork.Tag = "GMNetwork"
        Me.ChkNetwork.Text = "Network"
        '
        'ChkWinSearch
        '
        Me.ChkWinSearch.Location = New System.Drawing.Point(30, 257)
        Me.ChkWinSearch.Name = "ChkWinSearch"
        Me.ChkWinSearch.Size = New System.Drawing.Size(280, 24)
        Me.ChkWinSearch.TabIndex = 7
        Me.ChkWinSearch.Tag = "GMWinSearch"
        Me.ChkWinSearch.Text = "Windows Search"
        '
        'ChkMediaCntr
        '
        Me.ChkMediaCntr.Location = New System.Drawing.Point(330, 65)
        Me.ChkMediaCntr.Name = "ChkMediaCntr"
        Me.ChkMediaCntr.Size = New System.Drawing.Size(280, 24)
        Me.ChkMediaCntr.TabIndex = 8
        Me.ChkMediaCntr.Tag = "GMMediaCntr"
        Me.ChkMediaCntr.Text = "Media Center"
        '
        'ChkWinUpdate
        '
        Me.ChkWinUpdate.Location = New System.Drawing.Point(330, 97)
        Me.ChkWinUpdate.Name = "ChkWinUpdate"
        Me.ChkWinUpdate.Size = New System.Drawing.Size(280, 24)
        Me.ChkWinUpdate.TabIndex = 9
        Me.ChkWinUpdate.Tag = "GMWinUpdate"
        Me.ChkWinUpdate.Text = "Windows Update"
        '
        'ChkDefrag
        '
        Me.ChkDefrag.Location = New System.Drawing.Point(330, 129)
        Me.ChkDefrag.Name = "ChkDefrag"
        Me.ChkDefrag.Size = New System.Drawing.Size(280, 24)
        Me.ChkDefrag.TabIndex = 10
        Me.ChkDefrag.Tag = "GMDefrag"
        Me.ChkDefrag.Text = "Defragmenter"
        '
        'ChkDiagnostics
        '
        Me.ChkDiagnostics.Location = New System.Drawing.Point(330, 161)
        Me.ChkDiagnostics.Name = "ChkDiagnostics"
        Me.ChkDiagnostics.Size = New System.Drawing.Size(280, 24)
        Me.ChkDiagnostics.TabIndex = 11
        Me.ChkDiagnostics.Tag = "GMDiagnostics"
        Me.ChkDiagnostics.Text = "Diagnostics"
        '
        'ChkOther
        '
        Me.ChkOther.Location = New System.Drawing.Point(330, 193)
        Me.ChkOther.Name = "ChkOther"
        Me.ChkOther.Size = New System.Drawing.Size(280, 24)
        Me.ChkOther.TabIndex = 12
        Me.ChkOther.Tag = "GMOther"
        Me.ChkOther.Text = "Other services"
        '
        'ChkMemDefrag
        '
        Me.ChkMemDefrag.Location = New System.Drawing.Point(330, 225)
        Me.ChkMemDefrag.Name = "ChkMemDefrag"
        Me.ChkMemDefrag.Size = New System.Drawing.Size(280, 24)
        Me.ChkMemDefrag.TabIndex = 13
        Me.ChkMemDefrag.Tag = "GMMemDefrag"
        Me.ChkMemDefrag.Text = "Memory defragmenter"
        '
        'ChkTasks
        '
        Me.ChkTasks.Location = New System.Drawing.Point(330, 257)
        Me.ChkTasks.Name = "ChkTasks"
        Me.ChkTasks.Size = New System.Drawing.Size(280, 24)
        Me.ChkTasks.TabIndex = 14
        Me.ChkTasks.Tag = "GMTasks"
        Me.ChkTasks.Text = "Scheduled tasks"
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.Location = New System.Drawing.Point(552, 561)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(95, 26)
        Me.CloseButton.TabIndex = 2
        Me.CloseButton.Text = "Close"
        '
        'FrmGameMode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(659, 596)
        Me.ControlBox = False
        Me.Controls.Add(Me.HeaderMain)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.MainPanel)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmGameMode"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Game Mode"
        Me.MainPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HeaderMain As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents IntroLabel As System.Windows.Forms.Label
    Friend WithEvents ChkPrinter As System.Windows.Forms.CheckBox
    Friend WithEvents ChkScanner As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTabletPC As System.Windows.Forms.CheckBox
    Friend WithEvents ChkThemes As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAero As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNetwork As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWinSearch As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMediaCntr As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWinUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDefrag As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDiagnostics As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOther As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMemDefrag As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTasks As System.Windows.Forms.CheckBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
End Class
End Namespace
