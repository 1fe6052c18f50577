Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCSnapshot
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
        Me.PnlMain = New System.Windows.Forms.Panel
        Me.LnkShotsMngr = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.TxtShotDescription = New System.Windows.Forms.TextBox
        Me.LblShotDescription = New System.Windows.Forms.Label
        Me.TxtShotName = New System.Windows.Forms.TextBox
        Me.LblShotName = New System.Windows.Forms.Label
        Me.BtnOK = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.HdrMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.PnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlMain.Controls.Add(Me.LnkShotsMngr)
        Me.PnlMain.Controls.Add(Me.TxtShotDescription)
        Me.PnlMain.Controls.Add(Me.LblShotDescription)
        Me.PnlMain.Controls.Add(Me.TxtShotName)
        Me.PnlMain.Controls.Add(Me.LblShotName)
        Me.PnlMain.Location = New System.Drawing.Point(-3, 36)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(395, 218)
        Me.PnlMain.TabIndex = 1
        '
        'LnkShotsMngr
        '
        Me.LnkShotsMngr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LnkShotsMngr.LinkBehavior = ComponentFactory.Krypton.Toolkit.KryptonLinkBehavior.HoverUnderline
        Me.LnkShotsMngr.Location = New System.Drawing.Point(13, 178)
        Me.LnkShotsMngr.Name = "LnkShotsMngr"
        Me.LnkShotsMngr.OverrideFocus.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.LnkShotsMngr.OverrideNotVisited.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.LnkShotsMngr.OverridePressed.ShortText.Color1 = System.Drawing.Color.RoyalBlue
        Me.LnkShotsMngr.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.LnkShotsMngr.Size = New System.Drawing.Size(161, 20)
        Me.LnkShotsMngr.StateNormal.ShortText.Color1 = System.Drawing.Color.MediumBlue
        Me.LnkShotsMngr.TabIndex = 0
        Me.LnkShotsMngr.TabStop = False
        Me.LnkShotsMngr.Values.Text = "Services Snapshots Manager"
        '
        'TxtShotDescription
        '
        Me.TxtShotDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TxtShotDescription.Location = New System.Drawing.Point(18, 92)
        Me.TxtShotDescription.MaxLength = 500
        Me.TxtShotDescription.Multiline = True
        Me.TxtShotDescription.Name = "TxtShotDescription"
        Me.TxtShotDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtShotDescription.Size = New System.Drawing.Size(358, 58)
        Me.TxtShotDescription.TabIndex = 4
        '
        'LblShotDescription
        '
        Me.LblShotDescription.AutoSize = True
        Me.LblShotDescription.Location = New System.Drawing.Point(15, 72)
        Me.LblShotDescription.Name = "LblShotDescription"
        Me.LblShotDescription.Size = New System.Drawing.Size(121, 15)
        Me.LblShotDescription.TabIndex = 3
        Me.LblShotDescription.Text = "Snapshot Description"
        '
        'TxtShotName
        '
        Me.TxtShotName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtShotName.Location = New System.Drawing.Point(18, 35)
        Me.TxtShotName.MaxLength = 50
        Me.TxtShotName.Name = "TxtShotName"
        Me.TxtShotName.Size = New System.Drawing.Size(358, 23)
        Me.TxtShotName.TabIndex = 2
        Me.TxtShotName.WordWrap = False
        '
        'LblShotName
        '
        Me.LblShotName.AutoSize = True
        Me.LblShotName.Location = New System.Drawing.Point(15, 15)
        Me.LblShotName.Name = "LblShotName"
        Me.LblShotName.Size = New System.Drawing.Size(92, 15)
        Me.LblShotName.TabIndex = 1
        Me.LblShotName.Text = "Snapshot Name"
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
        Me.HdrMain.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrMain.TabIndex = 0
        Me.HdrMain.TabStop = False
        Me.HdrMain.Values.Description = String.Empty
        Me.HdrMain.Values.Heading = "Services Snapshots Manager - Add Snapshot"
        Me.HdrMain.Values.Image = Nothing
        '
        'FrmCSnapshot
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(389, 297)
        Me.Controls.Add(Me.HdrMain)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.PnlMain)
        Me.Controls.Add(Me.BtnOK)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCSnapshot"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Snapshot"
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#Region " Protected _ Declarations "

    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents TxtShotDescription As System.Windows.Forms.TextBox
    Friend WithEvents LblShotDescription As System.Windows.Forms.Label
    Friend WithEvents TxtShotName As System.Windows.Forms.TextBox
    Friend WithEvents LblShotName As System.Windows.Forms.Label
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents HdrMain As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents LnkShotsMngr As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel

#End Region

End Class
End Namespace
