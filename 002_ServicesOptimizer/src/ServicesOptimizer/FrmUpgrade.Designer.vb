Imports ComponentFactory.Krypton.Toolkit

Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUpgrade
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUpgrade))
        Me.LblSupport = New System.Windows.Forms.Label()
        Me.LblUpdates = New System.Windows.Forms.Label()
        Me.LblWin64 = New System.Windows.Forms.Label()
        Me.LblAdsFree = New System.Windows.Forms.Label()
        Me.PicPayment = New System.Windows.Forms.PictureBox()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.LblSourceCode = New System.Windows.Forms.Label()
        Me.BtnNotNow = New System.Windows.Forms.Button()
        Me.BtnUpgrade = New System.Windows.Forms.Button()
        Me.ChkHideDlg = New System.Windows.Forms.CheckBox()
        Me.HdrMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.LnkSecurity = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        CType(Me.PicPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblSupport
        '
        Me.LblSupport.AutoSize = True
        Me.LblSupport.Location = New System.Drawing.Point(17, 48)
        Me.LblSupport.Name = "LblSupport"
        Me.LblSupport.Size = New System.Drawing.Size(297, 15)
        Me.LblSupport.TabIndex = 0
        Me.LblSupport.Text = "- All future updates for the program and its definition files."
        '
        'LblUpdates
        '
        Me.LblUpdates.AutoSize = True
        Me.LblUpdates.Location = New System.Drawing.Point(17, 18)
        Me.LblUpdates.Name = "LblUpdates"
        Me.LblUpdates.Size = New System.Drawing.Size(264, 15)
        Me.LblUpdates.TabIndex = 0
        Me.LblUpdates.Text = "- One-to-one dedicated support by the program developer."
        '
        'LblWin64
        '
        Me.LblWin64.AutoSize = True
        Me.LblWin64.Location = New System.Drawing.Point(17, 78)
        Me.LblWin64.Name = "LblWin64"
        Me.LblWin64.Size = New System.Drawing.Size(304, 15)
        Me.LblWin64.TabIndex = 0
        Me.LblWin64.Text = "- Support for analyzing and managing system services on x64 OS."
        '
        'LblAdsFree
        '
        Me.LblAdsFree.AutoSize = True
        Me.LblAdsFree.Location = New System.Drawing.Point(17, 108)
        Me.LblAdsFree.Name = "LblAdsFree"
        Me.LblAdsFree.Size = New System.Drawing.Size(317, 15)
        Me.LblAdsFree.TabIndex = 0
        Me.LblAdsFree.Text = "- A user-friendly package free of ads, including the source code."
        '
        'PicPayment
        '
        Me.PicPayment.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicPayment.ErrorImage = Nothing
        Me.PicPayment.Image = CType(resources.GetObject("PicPayment.Image"), System.Drawing.Image)
        Me.PicPayment.InitialImage = Nothing
        Me.PicPayment.Location = New System.Drawing.Point(12, 200)
        Me.PicPayment.Name = "PicPayment"
        Me.PicPayment.Size = New System.Drawing.Size(355, 47)
        Me.PicPayment.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicPayment.TabIndex = 0
        Me.PicPayment.TabStop = False
        '
        'PnlMain
        '
        Me.PnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlMain.Controls.Add(Me.LnkSecurity)
        Me.PnlMain.Controls.Add(Me.LblSourceCode)
        Me.PnlMain.Controls.Add(Me.PicPayment)
        Me.PnlMain.Controls.Add(Me.LblSupport)
        Me.PnlMain.Controls.Add(Me.LblUpdates)
        Me.PnlMain.Controls.Add(Me.LblWin64)
        Me.PnlMain.Controls.Add(Me.LblAdsFree)
        Me.PnlMain.Location = New System.Drawing.Point(-2, 38)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(443, 268)
        Me.PnlMain.TabIndex = 0
        '
        'LblSourceCode
        '
        Me.LblSourceCode.AutoSize = True
        Me.LblSourceCode.Location = New System.Drawing.Point(17, 138)
        Me.LblSourceCode.Name = "LblSourceCode"
        Me.LblSourceCode.Size = New System.Drawing.Size(277, 15)
        Me.LblSourceCode.TabIndex = 0
        Me.LblSourceCode.Text = "- Full Visual Studio 2013 C# solution including the source code."
        '
        'BtnNotNow
        '
        Me.BtnNotNow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNotNow.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNotNow.Location = New System.Drawing.Point(337, 317)
        Me.BtnNotNow.Name = "BtnNotNow"
        Me.BtnNotNow.Size = New System.Drawing.Size(90, 28)
        Me.BtnNotNow.TabIndex = 2
        Me.BtnNotNow.Text = "Not Now"
        Me.BtnNotNow.UseVisualStyleBackColor = True
        '
        'BtnUpgrade
        '
        Me.BtnUpgrade.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUpgrade.Location = New System.Drawing.Point(241, 317)
        Me.BtnUpgrade.Name = "BtnUpgrade"
        Me.BtnUpgrade.Size = New System.Drawing.Size(90, 28)
        Me.BtnUpgrade.TabIndex = 1
        Me.BtnUpgrade.Text = "Upgrade NORLAFEN"
        Me.BtnUpgrade.UseVisualStyleBackColor = True
        '
        'ChkHideDlg
        '
        Me.ChkHideDlg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkHideDlg.AutoSize = True
        Me.ChkHideDlg.Location = New System.Drawing.Point(12, 322)
        Me.ChkHideDlg.Name = "ChkHideDlg"
        Me.ChkHideDlg.Size = New System.Drawing.Size(183, 19)
        Me.ChkHideDlg.TabIndex = 0
        Me.ChkHideDlg.TabStop = False
        Me.ChkHideDlg.Text = "Do not show this dialog again"
        Me.ChkHideDlg.UseVisualStyleBackColor = True
        '
        'HdrMain
        '
        Me.HdrMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.HdrMain.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.HdrMain.Location = New System.Drawing.Point(0, 0)
        Me.HdrMain.Name = "HdrMain"
        Me.HdrMain.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.HdrMain.Size = New System.Drawing.Size(439, 44)
        Me.HdrMain.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Rounded
        Me.HdrMain.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.HdrMain.StateNormal.Content.Padding = New System.Windows.Forms.Padding(-1, 4, -1, 4)
        Me.HdrMain.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrMain.TabIndex = 0
        Me.HdrMain.TabStop = False
        Me.HdrMain.Values.Description = String.Empty
        Me.HdrMain.Values.Heading = "Stay updated and ad-free by upgrading to NORLAFEN Advanced."
        Me.HdrMain.Values.Image = Nothing
        '
        'LnkSecurity
        '
        Me.LnkSecurity.LinkBehavior = ComponentFactory.Krypton.Toolkit.KryptonLinkBehavior.HoverUnderline
        Me.LnkSecurity.Location = New System.Drawing.Point(18, 166)
        Me.LnkSecurity.Name = "LnkSecurity"
        Me.LnkSecurity.OverrideFocus.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.LnkSecurity.OverrideNotVisited.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.LnkSecurity.OverridePressed.ShortText.Color1 = System.Drawing.Color.RoyalBlue
        Me.LnkSecurity.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.LnkSecurity.Size = New System.Drawing.Size(201, 20)
        Me.LnkSecurity.StateNormal.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.LnkSecurity.TabIndex = 0
        Me.LnkSecurity.TabStop = False
        Me.LnkSecurity.Values.Text = "Security and under the hood features."
        '
        'FrmUpgrade
        '
        Me.AcceptButton = Me.BtnUpgrade
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(439, 357)
        Me.Controls.Add(Me.HdrMain)
        Me.Controls.Add(Me.ChkHideDlg)
        Me.Controls.Add(Me.BtnUpgrade)
        Me.Controls.Add(Me.BtnNotNow)
        Me.Controls.Add(Me.PnlMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmUpgrade"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NORLAFEN Advanced Edition"
        Me.TopMost = True
        CType(Me.PicPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblSupport As System.Windows.Forms.Label
    Friend WithEvents LblUpdates As System.Windows.Forms.Label
    Friend WithEvents LblWin64 As System.Windows.Forms.Label
    Friend WithEvents LblAdsFree As System.Windows.Forms.Label
    Friend WithEvents PicPayment As System.Windows.Forms.PictureBox
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents BtnUpgrade As System.Windows.Forms.Button
    Friend WithEvents BtnNotNow As System.Windows.Forms.Button
    Friend WithEvents LblSourceCode As System.Windows.Forms.Label
    Friend WithEvents ChkHideDlg As System.Windows.Forms.CheckBox
    Friend WithEvents HdrMain As KryptonHeader
    Friend WithEvents LnkSecurity As KryptonLinkLabel
End Class
End Namespace
