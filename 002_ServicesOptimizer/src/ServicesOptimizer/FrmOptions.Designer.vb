Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOptions))
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.LblHdrSnapshots = New System.Windows.Forms.Label()
        Me.LblHdrSrvcInfo = New System.Windows.Forms.Label()
        Me.LblHdrStartup = New System.Windows.Forms.Label()
        Me.LinSrvcInfo = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.ChkExportDetails = New System.Windows.Forms.CheckBox()
        Me.ChkUseBlackViper = New System.Windows.Forms.CheckBox()
        Me.ChkShowSrvcInfo = New System.Windows.Forms.CheckBox()
        Me.CboQueryNet = New System.Windows.Forms.ComboBox()
        Me.ChkQueryNet = New System.Windows.Forms.CheckBox()
        Me.LinSnapshots = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.ChkDelSnapshots = New System.Windows.Forms.CheckBox()
        Me.CboTime = New System.Windows.Forms.ComboBox()
        Me.ChkAutoSnapshots = New System.Windows.Forms.CheckBox()
        Me.ChkAutoUpdate = New System.Windows.Forms.CheckBox()
        Me.LinStartup = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.HdrMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.PnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(352, 407)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(85, 25)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "&Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(261, 407)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(85, 25)
        Me.BtnOK.TabIndex = 2
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'PnlMain
        '
        Me.PnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlMain.Controls.Add(Me.LblHdrSrvcInfo)
        Me.PnlMain.Controls.Add(Me.LblHdrSnapshots)
        Me.PnlMain.Controls.Add(Me.LblHdrStartup)
        Me.PnlMain.Controls.Add(Me.LinSrvcInfo)
        Me.PnlMain.Controls.Add(Me.ChkExportDetails)
        Me.PnlMain.Controls.Add(Me.ChkUseBlackViper)
        Me.PnlMain.Controls.Add(Me.ChkShowSrvcInfo)
        Me.PnlMain.Controls.Add(Me.CboQueryNet)
        Me.PnlMain.Controls.Add(Me.ChkQueryNet)
        Me.PnlMain.Controls.Add(Me.LinSnapshots)
        Me.PnlMain.Controls.Add(Me.ChkDelSnapshots)
        Me.PnlMain.Controls.Add(Me.CboTime)
        Me.PnlMain.Controls.Add(Me.ChkAutoSnapshots)
        Me.PnlMain.Controls.Add(Me.ChkAutoUpdate)
        Me.PnlMain.Controls.Add(Me.LinStartup)
        Me.PnlMain.Location = New System.Drawing.Point(-3, 45)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(455, 350)
        Me.PnlMain.TabIndex = 1
        '
        'LblHdrSnapshots
        '
        Me.LblHdrSnapshots.AutoSize = True
        Me.LblHdrSnapshots.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHdrSnapshots.Location = New System.Drawing.Point(10, 95)
        Me.LblHdrSnapshots.Name = "LblHdrSnapshots"
        Me.LblHdrSnapshots.Size = New System.Drawing.Size(113, 15)
        Me.LblHdrSnapshots.TabIndex = 0
        Me.LblHdrSnapshots.Text = "System snapshots"
        '
        'LblHdrSrvcInfo
        '
        Me.LblHdrSrvcInfo.AutoSize = True
        Me.LblHdrSrvcInfo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHdrSrvcInfo.Location = New System.Drawing.Point(10, 195)
        Me.LblHdrSrvcInfo.Name = "LblHdrSrvcInfo"
        Me.LblHdrSrvcInfo.Size = New System.Drawing.Size(124, 15)
        Me.LblHdrSrvcInfo.TabIndex = 0
        Me.LblHdrSrvcInfo.Text = "Services Analysis"
        '
        'LblHdrStartup
        '
        Me.LblHdrStartup.AutoSize = True
        Me.LblHdrStartup.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHdrStartup.Location = New System.Drawing.Point(10, 20)
        Me.LblHdrStartup.Name = "LblHdrStartup"
        Me.LblHdrStartup.Size = New System.Drawing.Size(100, 15)
        Me.LblHdrStartup.TabIndex = 0
        Me.LblHdrStartup.Text = "General settings"
        '
        'LinSrvcInfo
        '
        Me.LinSrvcInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinSrvcInfo.Location = New System.Drawing.Point(139, 204)
        Me.LinSrvcInfo.Name = "LinSrvcInfo"
        Me.LinSrvcInfo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.LinSrvcInfo.Size = New System.Drawing.Size(294, 1)
        '
        'ChkExportDetails
        '
        Me.ChkExportDetails.AutoSize = True
        Me.ChkExportDetails.Location = New System.Drawing.Point(30, 280)
        Me.ChkExportDetails.Name = "ChkExportDetails"
        Me.ChkExportDetails.Size = New System.Drawing.Size(277, 19)
        Me.ChkExportDetails.TabIndex = 7
        Me.ChkExportDetails.Text = "Include service details on exported configuration"
        Me.ChkExportDetails.UseVisualStyleBackColor = True
        '
        'ChkUseBlackViper
        '
        Me.ChkUseBlackViper.AutoSize = True
        Me.ChkUseBlackViper.Location = New System.Drawing.Point(30, 255)
        Me.ChkUseBlackViper.Name = "ChkUseBlackViper"
        Me.ChkUseBlackViper.Size = New System.Drawing.Size(356, 19)
        Me.ChkUseBlackViper.TabIndex = 6
        Me.ChkUseBlackViper.Text = "Use my processing settings when ""Load safe settings"" is invoked"
        Me.ChkUseBlackViper.UseVisualStyleBackColor = True
        '
        'ChkShowSrvcInfo
        '
        Me.ChkShowSrvcInfo.AutoSize = True
        Me.ChkShowSrvcInfo.Location = New System.Drawing.Point(30, 230)
        Me.ChkShowSrvcInfo.Name = "ChkShowSrvcInfo"
        Me.ChkShowSrvcInfo.Size = New System.Drawing.Size(292, 19)
        Me.ChkShowSrvcInfo.TabIndex = 5
        Me.ChkShowSrvcInfo.Text = "Show windows services info menu when possible"
        Me.ChkShowSrvcInfo.UseVisualStyleBackColor = True
        '
        'CboQueryNet
        '
        Me.CboQueryNet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboQueryNet.Enabled = False
        Me.CboQueryNet.FormattingEnabled = True
        Me.CboQueryNet.Items.AddRange(New Object() {"Basic", "Intermediate", "Advanced"})
        Me.CboQueryNet.Location = New System.Drawing.Point(291, 303)
        Me.CboQueryNet.Name = "CboQueryNet"
        Me.CboQueryNet.Size = New System.Drawing.Size(100, 23)
        Me.CboQueryNet.TabIndex = 9
        '
        'ChkQueryNet
        '
        Me.ChkQueryNet.AutoSize = True
        Me.ChkQueryNet.Location = New System.Drawing.Point(30, 305)
        Me.ChkQueryNet.Name = "ChkQueryNet"
        Me.ChkQueryNet.Size = New System.Drawing.Size(255, 19)
        Me.ChkQueryNet.TabIndex = 8
        Me.ChkQueryNet.Text = "Connect to the Internet to query services"
        Me.ChkQueryNet.UseVisualStyleBackColor = True
        '
        'LinSnapshots
        '
        Me.LinSnapshots.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinSnapshots.Location = New System.Drawing.Point(129, 103)
        Me.LinSnapshots.Name = "LinSnapshots"
        Me.LinSnapshots.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.LinSnapshots.Size = New System.Drawing.Size(304, 1)
        '
        'ChkDelSnapshots
        '
        Me.ChkDelSnapshots.AutoSize = True
        Me.ChkDelSnapshots.Location = New System.Drawing.Point(30, 155)
        Me.ChkDelSnapshots.Name = "ChkDelSnapshots"
        Me.ChkDelSnapshots.Size = New System.Drawing.Size(266, 19)
        Me.ChkDelSnapshots.TabIndex = 3
        Me.ChkDelSnapshots.Text = "Delete snapshots created automatically every"
        Me.ChkDelSnapshots.UseVisualStyleBackColor = True
        '
        'CboTime
        '
        Me.CboTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTime.Enabled = False
        Me.CboTime.FormattingEnabled = True
        Me.CboTime.Items.AddRange(New Object() {"2 days", "3 days", "4 days", "7 days", "14 days", "30 days", "60 days", "90 days"})
        Me.CboTime.Location = New System.Drawing.Point(300, 153)
        Me.CboTime.Name = "CboTime"
        Me.CboTime.Size = New System.Drawing.Size(100, 23)
        Me.CboTime.TabIndex = 4
        '
        'ChkAutoSnapshots
        '
        Me.ChkAutoSnapshots.AutoSize = True
        Me.ChkAutoSnapshots.Location = New System.Drawing.Point(30, 130)
        Me.ChkAutoSnapshots.Name = "ChkAutoSnapshots"
        Me.ChkAutoSnapshots.Size = New System.Drawing.Size(309, 19)
        Me.ChkAutoSnapshots.TabIndex = 2
        Me.ChkAutoSnapshots.Text = "Automatically create snapshots before any optimization"
        Me.ChkAutoSnapshots.UseVisualStyleBackColor = True
        '
        'ChkAutoUpdate
        '
        Me.ChkAutoUpdate.AutoSize = True
        Me.ChkAutoUpdate.Location = New System.Drawing.Point(30, 55)
        Me.ChkAutoUpdate.Name = "ChkAutoUpdate"
        Me.ChkAutoUpdate.Size = New System.Drawing.Size(301, 19)
        Me.ChkAutoUpdate.TabIndex = 1
        Me.ChkAutoUpdate.Text = "Automatically search for updates when program starts"
        Me.ChkAutoUpdate.UseVisualStyleBackColor = True
        '
        'LinStartup
        '
        Me.LinStartup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinStartup.Location = New System.Drawing.Point(115, 28)
        Me.LinStartup.Name = "LinStartup"
        Me.LinStartup.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.LinStartup.Size = New System.Drawing.Size(320, 1)
        '
        'HdrMain
        '
        Me.HdrMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.HdrMain.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.HdrMain.Location = New System.Drawing.Point(0, 0)
        Me.HdrMain.Name = "HdrMain"
        Me.HdrMain.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.HdrMain.Size = New System.Drawing.Size(449, 51)
        Me.HdrMain.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassFade
        Me.HdrMain.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.HdrMain.StateNormal.Content.Padding = New System.Windows.Forms.Padding(8, 5, -1, 5)
        Me.HdrMain.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrMain.TabIndex = 0
        Me.HdrMain.TabStop = False
        Me.HdrMain.Values.Description = String.Empty
        Me.HdrMain.Values.Heading = "Options"
        Me.HdrMain.Values.Image = CType(resources.GetObject("HdrMain.Values.Image"), System.Drawing.Image)
        '
        'FrmOptions
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(449, 444)
        Me.Controls.Add(Me.HdrMain)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.PnlMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents ChkExportDetails As System.Windows.Forms.CheckBox
    Friend WithEvents ChkUseBlackViper As System.Windows.Forms.CheckBox
    Friend WithEvents ChkShowSrvcInfo As System.Windows.Forms.CheckBox
    Friend WithEvents CboQueryNet As System.Windows.Forms.ComboBox
    Friend WithEvents ChkQueryNet As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDelSnapshots As System.Windows.Forms.CheckBox
    Friend WithEvents CboTime As System.Windows.Forms.ComboBox
    Friend WithEvents ChkAutoSnapshots As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAutoUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents LblHdrSrvcInfo As System.Windows.Forms.Label
    Friend WithEvents LblHdrSnapshots As System.Windows.Forms.Label
    Friend WithEvents LblHdrStartup As System.Windows.Forms.Label
    Friend WithEvents HdrMain As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents LinSrvcInfo As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents LinSnapshots As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents LinStartup As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
End Class
End Namespace
