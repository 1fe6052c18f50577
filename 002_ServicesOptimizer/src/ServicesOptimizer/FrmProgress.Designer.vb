Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProgress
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProgress))
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.ProgressLabel = New System.Windows.Forms.Label()
        Me.IconPicture = New System.Windows.Forms.PictureBox()
        Me.ProgressTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ServiceReportLink = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.DividerEdge = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        CType(Me.IconPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(79, 48)
        Me.ProgressBar.Name = "PBProgress"
        Me.ProgressBar.Size = New System.Drawing.Size(274, 8)
        Me.ProgressBar.TabIndex = 0
        '
        'ProgressLabel
        '
        Me.ProgressLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressLabel.Location = New System.Drawing.Point(79, 23)
        Me.ProgressLabel.Name = "LblProgress"
        Me.ProgressLabel.Size = New System.Drawing.Size(274, 18)
        Me.ProgressLabel.TabIndex = 0
        '
        'IconPicture
        '
        Me.IconPicture.ErrorImage = Nothing
        Me.IconPicture.InitialImage = Nothing
        Me.IconPicture.Location = New System.Drawing.Point(14, 14)
        Me.IconPicture.Name = "PicProgress"
        Me.IconPicture.Size = New System.Drawing.Size(48, 48)
        Me.IconPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IconPicture.TabIndex = 0
        Me.IconPicture.TabStop = False
        '
        'ProgressTimer
        '
        Me.ProgressTimer.Interval = 800
        '
        'ServiceReportLink
        '
        Me.ServiceReportLink.LinkBehavior = ComponentFactory.Krypton.Toolkit.KryptonLinkBehavior.HoverUnderline
        Me.ServiceReportLink.Location = New System.Drawing.Point(10, 94)
        Me.ServiceReportLink.Name = "LnkSrvcReport"
        Me.ServiceReportLink.OverrideFocus.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ServiceReportLink.OverrideNotVisited.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.ServiceReportLink.OverridePressed.ShortText.Color1 = System.Drawing.Color.RoyalBlue
        Me.ServiceReportLink.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.ServiceReportLink.Size = New System.Drawing.Size(180, 20)
        Me.ServiceReportLink.StateNormal.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.ServiceReportLink.TabIndex = 0
        Me.ServiceReportLink.TabStop = False
        Me.ServiceReportLink.Values.Image = CType(resources.GetObject("LnkSrvcReport.Values.Image"), System.Drawing.Image)
        Me.ServiceReportLink.Values.Text = "See service report"
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Location = New System.Drawing.Point(277, 92)
        Me.OkButton.Name = "BtnOK"
        Me.OkButton.Size = New System.Drawing.Size(80, 25)
        Me.OkButton.TabIndex = 1
        Me.OkButton.Text = "&OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'DividerEdge
        '
        Me.DividerEdge.Location = New System.Drawing.Point(-16, 78)
        Me.DividerEdge.Name = "LinProgress"
        Me.DividerEdge.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.DividerEdge.Size = New System.Drawing.Size(400, 1)
        '
        'FrmProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(369, 131)
        Me.ControlBox = False
        Me.Controls.Add(Me.DividerEdge)
        Me.Controls.Add(Me.ServiceReportLink)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.ProgressLabel)
        Me.Controls.Add(Me.IconPicture)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(385, 165)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(385, 165)
        Me.Name = "FrmProgress"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Service profile"
        CType(Me.IconPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents IconPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressTimer As System.Windows.Forms.Timer
    Friend WithEvents ServiceReportLink As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents DividerEdge As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
End Class
End Namespace
