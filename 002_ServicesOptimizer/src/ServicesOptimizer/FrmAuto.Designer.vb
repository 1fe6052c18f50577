Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAuto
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAuto))
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.AutoTuneHeaderGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RescueCenterLink = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.ManualTuneLink = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.ProfileLink = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.TaskLabel = New System.Windows.Forms.Label()
        Me.MinOptimizeRadio = New System.Windows.Forms.RadioButton()
        Me.MaxOptimizeRadio = New System.Windows.Forms.RadioButton()
        Me.IntroLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.OptimizeButton = New System.Windows.Forms.Button()
        Me.AutoTuneWorker = New System.ComponentModel.BackgroundWorker()
        Me.HeaderMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.MainPanel.SuspendLayout()
        CType(Me.AutoTuneHeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoTuneHeaderGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AutoTuneHeaderGroup.Panel.SuspendLayout()
        Me.AutoTuneHeaderGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.BackColor = System.Drawing.Color.White
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MainPanel.Controls.Add(Me.AutoTuneHeaderGroup)
        Me.MainPanel.Controls.Add(Me.IntroLabel)
        Me.MainPanel.Location = New System.Drawing.Point(-2, 35)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(663, 515)
        Me.MainPanel.TabIndex = 1
        '
        'AutoTuneHeaderGroup
        '
        Me.AutoTuneHeaderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AutoTuneHeaderGroup.GroupBackStyle = CType(35, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.AutoTuneHeaderGroup.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.AutoTuneHeaderGroup.HeaderVisibleSecondary = False
        Me.AutoTuneHeaderGroup.Location = New System.Drawing.Point(29, 130)
        Me.AutoTuneHeaderGroup.Name = "AutoTuneHeaderGroup"
        Me.AutoTuneHeaderGroup.PaletteMode = CType(7, ComponentFactory.Krypton.Toolkit.PaletteMode)
        '
        'AutoTuneHeaderGroup.Panel
        '
        Me.AutoTuneHeaderGroup.Panel.Controls.Add(Me.RescueCenterLink)
        Me.AutoTuneHeaderGroup.Panel.Controls.Add(Me.ManualTuneLink)
        Me.AutoTuneHeaderGroup.Panel.Controls.Add(Me.ProfileLink)
        Me.AutoTuneHeaderGroup.Panel.Controls.Add(Me.TaskLabel)
        Me.AutoTuneHeaderGroup.Panel.Controls.Add(Me.MinOptimizeRadio)
        Me.AutoTuneHeaderGroup.Panel.Controls.Add(Me.MaxOptimizeRadio)
        Me.AutoTuneHeaderGroup.Size = New System.Drawing.Size(600, 260)
        Me.AutoTuneHeaderGroup.StateNormal.HeaderPrimary.Back.ColorStyle = CType(11, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.AutoTuneHeaderGroup.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoTuneHeaderGroup.TabIndex = 1
        Me.AutoTuneHeaderGroup.ValuesPrimary.Heading = "Auto Rescue Center"
        Me.AutoTuneHeaderGroup.ValuesPrimary.Image = Nothing
        '
        'RescueCenterLink
        '
        Me.RescueCenterLink.LinkBehavior = ComponentFactory.Krypton.Toolkit.KryptonLinkBehavior.HoverUnderline
        Me.RescueCenterLink.Location = New System.Drawing.Point(26, 186)
        Me.RescueCenterLink.Name = "RescueCenterLink"
        Me.RescueCenterLink.OverrideNotVisited.Padding = New System.Windows.Forms.Padding(5, -1, -1, -1)
        Me.RescueCenterLink.OverrideNotVisited.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.RescueCenterLink.OverridePressed.Padding = New System.Windows.Forms.Padding(5, -1, -1, -1)
        Me.RescueCenterLink.OverridePressed.ShortText.Color1 = System.Drawing.Color.RoyalBlue
        Me.RescueCenterLink.PaletteMode = CType(6, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.RescueCenterLink.Size = New System.Drawing.Size(224, 27)
        Me.RescueCenterLink.StateNormal.Padding = New System.Windows.Forms.Padding(5, -1, -1, -1)
        Me.RescueCenterLink.StateNormal.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.RescueCenterLink.TabIndex = 5
        Me.RescueCenterLink.Values.Image = CType(resources.GetObject("LnkRescueCntr.Values.Image"), System.Drawing.Image)
        Me.RescueCenterLink.Values.Text = "Open Rescue Center"
        '
        'ManualTuneLink
        '
        Me.ManualTuneLink.LinkBehavior = ComponentFactory.Krypton.Toolkit.KryptonLinkBehavior.HoverUnderline
        Me.ManualTuneLink.Location = New System.Drawing.Point(26, 152)
        Me.ManualTuneLink.Name = "ManualTuneLink"
        Me.ManualTuneLink.OverrideNotVisited.Padding = New System.Windows.Forms.Padding(5, -1, -1, -1)
        Me.ManualTuneLink.OverrideNotVisited.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.ManualTuneLink.OverridePressed.Padding = New System.Windows.Forms.Padding(5, -1, -1, -1)
        Me.ManualTuneLink.OverridePressed.ShortText.Color1 = System.Drawing.Color.RoyalBlue
        Me.ManualTuneLink.PaletteMode = CType(6, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.ManualTuneLink.Size = New System.Drawing.Size(243, 27)
        Me.ManualTuneLink.StateNormal.Padding = New System.Windows.Forms.Padding(5, -1, -1, -1)
        Me.ManualTuneLink.StateNormal.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.ManualTuneLink.TabIndex = 4
        Me.ManualTuneLink.Values.Image = CType(resources.GetObject("LnkManTuneUp.Values.Image"), System.Drawing.Image)
        Me.ManualTuneLink.Values.Text = "Only Recommended Optimizations"
        '
        'ProfileLink
        '
        Me.ProfileLink.LinkBehavior = ComponentFactory.Krypton.Toolkit.KryptonLinkBehavior.HoverUnderline
        Me.ProfileLink.Location = New System.Drawing.Point(26, 118)
        Me.ProfileLink.Name = "ProfileLink"
        Me.ProfileLink.OverrideNotVisited.Padding = New System.Windows.Forms.Padding(5, -1, -1, -1)
        Me.ProfileLink.OverrideNotVisited.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.ProfileLink.OverridePressed.Padding = New System.Windows.Forms.Padding(5, -1, -1, -1)
        Me.ProfileLink.OverridePressed.ShortText.Color1 = System.Drawing.Color.RoyalBlue
        Me.ProfileLink.PaletteMode = CType(6, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.ProfileLink.Size = New System.Drawing.Size(196, 27)
        Me.ProfileLink.StateNormal.Padding = New System.Windows.Forms.Padding(5, -1, -1, -1)
        Me.ProfileLink.StateNormal.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.ProfileLink.TabIndex = 3
        Me.ProfileLink.Values.Image = CType(resources.GetObject("LnkProfile.Values.Image"), System.Drawing.Image)
        Me.ProfileLink.Values.Text = "Optimization Profile"
        '
        'TaskLabel
        '
        Me.TaskLabel.AutoSize = True
        Me.TaskLabel.BackColor = System.Drawing.Color.Transparent
        Me.TaskLabel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaskLabel.ForeColor = System.Drawing.Color.DimGray
        Me.TaskLabel.Location = New System.Drawing.Point(23, 19)
        Me.TaskLabel.Name = "TaskLabel"
        Me.TaskLabel.Size = New System.Drawing.Size(310, 17)
        Me.TaskLabel.TabIndex = 0
        Me.TaskLabel.Text = "Choose the optimization option to be applied to Windows 7:"
        '
        'MinOptimizeRadio
        '
        Me.MinOptimizeRadio.AutoSize = True
        Me.MinOptimizeRadio.BackColor = System.Drawing.Color.Transparent
        Me.MinOptimizeRadio.Checked = True
        Me.MinOptimizeRadio.Location = New System.Drawing.Point(32, 55)
        Me.MinOptimizeRadio.Name = "MinOptimizeRadio"
        Me.MinOptimizeRadio.Size = New System.Drawing.Size(305, 19)
        Me.MinOptimizeRadio.TabIndex = 1
        Me.MinOptimizeRadio.TabStop = True
        Me.MinOptimizeRadio.Text = "Minimum Optimization (Not Recommended Optimizations will not be applied)"
        Me.MinOptimizeRadio.UseVisualStyleBackColor = True
        '
        'MaxOptimizeRadio
        '
        Me.MaxOptimizeRadio.AutoSize = True
        Me.MaxOptimizeRadio.BackColor = System.Drawing.Color.Transparent
        Me.MaxOptimizeRadio.Location = New System.Drawing.Point(32, 78)
        Me.MaxOptimizeRadio.Name = "MaxOptimizeRadio"
        Me.MaxOptimizeRadio.Size = New System.Drawing.Size(397, 19)
        Me.MaxOptimizeRadio.TabIndex = 2
        Me.MaxOptimizeRadio.TabStop = True
        Me.MaxOptimizeRadio.Text = "Maximum Optimization (Recommended Optimizations)"
        Me.MaxOptimizeRadio.UseVisualStyleBackColor = True
        '
        'IntroLabel
        '
        Me.IntroLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IntroLabel.Location = New System.Drawing.Point(16, 23)
        Me.IntroLabel.Name = "IntroLabel"
        Me.IntroLabel.Size = New System.Drawing.Size(620, 90)
        Me.IntroLabel.TabIndex = 0
        Me.IntroLabel.Text = resources.GetString("LblIntro.Text")
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Location = New System.Drawing.Point(562, 560)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(85, 25)
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.Text = "&Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'OptimizeButton
        '
        Me.OptimizeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptimizeButton.Location = New System.Drawing.Point(471, 560)
        Me.OptimizeButton.Name = "OptimizeButton"
        Me.OptimizeButton.Size = New System.Drawing.Size(85, 25)
        Me.OptimizeButton.TabIndex = 2
        Me.OptimizeButton.Text = "&Optimize"
        Me.OptimizeButton.UseVisualStyleBackColor = True
        '
        'AutoTuneWorker
        '
        Me.AutoTuneWorker.WorkerSupportsCancellation = True
        '
        'HeaderMain
        '
        Me.HeaderMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderMain.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.HeaderMain.Location = New System.Drawing.Point(0, 0)
        Me.HeaderMain.Name = "HeaderMain"
        Me.HeaderMain.PaletteMode = CType(7, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.HeaderMain.Size = New System.Drawing.Size(659, 38)
        Me.HeaderMain.StateNormal.Back.ColorStyle = CType(33, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.HeaderMain.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.HeaderMain.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderMain.TabIndex = 0
        Me.HeaderMain.TabStop = False
        Me.HeaderMain.Values.Description = String.Empty
        Me.HeaderMain.Values.Heading = "Automatic Tune-Up"
        Me.HeaderMain.Values.Image = Nothing
        '
        'FrmAuto
        '
        Me.AcceptButton = Me.OptimizeButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(659, 596)
        Me.ControlBox = False
        Me.Controls.Add(Me.HeaderMain)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.OptimizeButton)
        Me.Controls.Add(Me.MainPanel)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmAuto"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Service Optimization"
        Me.MainPanel.ResumeLayout(False)
        CType(Me.AutoTuneHeaderGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AutoTuneHeaderGroup.Panel.ResumeLayout(False)
        Me.AutoTuneHeaderGroup.Panel.PerformLayout()
        CType(Me.AutoTuneHeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AutoTuneHeaderGroup.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents OptimizeButton As System.Windows.Forms.Button
    Friend WithEvents AutoTuneWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents HeaderMain As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents IntroLabel As System.Windows.Forms.Label
    Friend WithEvents MaxOptimizeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents MinOptimizeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AutoTuneHeaderGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents TaskLabel As System.Windows.Forms.Label
    Friend WithEvents RescueCenterLink As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents ManualTuneLink As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents ProfileLink As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
End Class
End Namespace
