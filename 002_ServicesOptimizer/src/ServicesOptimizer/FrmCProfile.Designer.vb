Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCProfile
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

    Private components As System.ComponentModel.IContainer

    'Required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.LnkProfilesMngr = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.LblProfileDescription = New System.Windows.Forms.Label()
        Me.LblProfileName = New System.Windows.Forms.Label()
        Me.TxtProfileDescription = New System.Windows.Forms.TextBox()
        Me.TxtProfileName = New System.Windows.Forms.TextBox()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.HdrMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.PnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlMain.Controls.Add(Me.LnkProfilesMngr)
        Me.PnlMain.Controls.Add(Me.LblProfileDescription)
        Me.PnlMain.Controls.Add(Me.LblProfileName)
        Me.PnlMain.Controls.Add(Me.TxtProfileDescription)
        Me.PnlMain.Controls.Add(Me.TxtProfileName)
        Me.PnlMain.Location = New System.Drawing.Point(-3, 36)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(395, 218)
        Me.PnlMain.TabIndex = 1
        '
        'LnkProfilesMngr
        '
        Me.LnkProfilesMngr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LnkProfilesMngr.LinkBehavior = ComponentFactory.Krypton.Toolkit.KryptonLinkBehavior.HoverUnderline
        Me.LnkProfilesMngr.Location = New System.Drawing.Point(13, 178)
        Me.LnkProfilesMngr.Name = "LnkProfilesMngr"
        Me.LnkProfilesMngr.OverrideFocus.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.LnkProfilesMngr.OverrideNotVisited.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.LnkProfilesMngr.OverridePressed.ShortText.Color1 = System.Drawing.Color.RoyalBlue
        Me.LnkProfilesMngr.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.LnkProfilesMngr.Size = New System.Drawing.Size(145, 20)
        Me.LnkProfilesMngr.StateNormal.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.LnkProfilesMngr.TabIndex = 0
        Me.LnkProfilesMngr.TabStop = False
        Me.LnkProfilesMngr.Values.Text = "Profiles Manager"
        '
        'LblProfileDescription
        '
        Me.LblProfileDescription.AutoSize = True
        Me.LblProfileDescription.Location = New System.Drawing.Point(15, 72)
        Me.LblProfileDescription.Name = "LblProfileDescription"
        Me.LblProfileDescription.Size = New System.Drawing.Size(106, 15)
        Me.LblProfileDescription.TabIndex = 3
        Me.LblProfileDescription.Text = "Profile Description:"
        '
        'LblProfileName
        '
        Me.LblProfileName.AutoSize = True
        Me.LblProfileName.Location = New System.Drawing.Point(15, 15)
        Me.LblProfileName.Name = "LblProfileName"
        Me.LblProfileName.Size = New System.Drawing.Size(77, 15)
        Me.LblProfileName.TabIndex = 1
        Me.LblProfileName.Text = "Profile Name:"
        '
        'TxtProfileDescription
        '
        Me.TxtProfileDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtProfileDescription.Location = New System.Drawing.Point(18, 92)
        Me.TxtProfileDescription.MaxLength = 500
        Me.TxtProfileDescription.Multiline = True
        Me.TxtProfileDescription.Name = "TxtProfileDescription"
        Me.TxtProfileDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtProfileDescription.Size = New System.Drawing.Size(358, 58)
        Me.TxtProfileDescription.TabIndex = 4
        '
        'TxtProfileName
        '
        Me.TxtProfileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtProfileName.Location = New System.Drawing.Point(18, 35)
        Me.TxtProfileName.MaxLength = 50
        Me.TxtProfileName.Name = "TxtProfileName"
        Me.TxtProfileName.Size = New System.Drawing.Size(358, 23)
        Me.TxtProfileName.TabIndex = 2
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(201, 260)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(85, 25)
        Me.BtnOK.TabIndex = 2
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(292, 260)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(85, 25)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'HdrMain
        '
        Me.HdrMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.HdrMain.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.HdrMain.Location = New System.Drawing.Point(0, 0)
        Me.HdrMain.Name = "HdrMain"
        Me.HdrMain.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.HdrMain.Size = New System.Drawing.Size(389, 38)
        Me.HdrMain.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.QuarterPhase
        Me.HdrMain.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.HdrMain.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrMain.TabIndex = 0
        Me.HdrMain.TabStop = False
        Me.HdrMain.Values.Description = String.Empty
        Me.HdrMain.Values.Heading = "Create Profile"
        Me.HdrMain.Values.Image = Nothing
        '
        'FrmCProfile
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(389, 297)
        Me.Controls.Add(Me.HdrMain)
        Me.Controls.Add(Me.PnlMain)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.BtnCancel)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCProfile"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Profile Manager :: Create Profile"
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents LnkProfilesMngr As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents LblProfileDescription As Label
    Friend WithEvents LblProfileName As Label
    Friend WithEvents TxtProfileDescription As TextBox
    Friend WithEvents TxtProfileName As TextBox
    Friend WithEvents BtnOK As Button
    Friend WithEvents BtnCancel As Button
    Friend WithEvents HdrMain As ComponentFactory.Krypton.Toolkit.KryptonHeader
End Class
End Namespace
