Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAbout))
        Me.LblWebsite = New System.Windows.Forms.Label()
        Me.LblSupport = New System.Windows.Forms.Label()
        Me.LblVersion = New System.Windows.Forms.Label()
        Me.LblProduct = New System.Windows.Forms.Label()
        Me.LblLicense = New System.Windows.Forms.Label()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.LnkWebsite = New System.Windows.Forms.Label()
        Me.LnkSupport = New System.Windows.Forms.Label()
        Me.LnkLicense = New System.Windows.Forms.Label()
        Me.BtnUpgrade = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblSupport
        '
        Me.LblSupport.AutoSize = True
        Me.LblSupport.BackColor = System.Drawing.Color.Transparent
        Me.LblSupport.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSupport.Location = New System.Drawing.Point(33, 130)
        Me.LblSupport.Name = ResourceStrings.GetResourceString(-182629723)
        Me.LblSupport.Size = New System.Drawing.Size(55, 15)
        Me.LblSupport.TabIndex = 0
        Me.LblSupport.Text = ResourceStrings.GetResourceString(-182629708)
        '
        'LblWebsite
        '
        Me.LblWebsite.AutoSize = True
        Me.LblWebsite.BackColor = System.Drawing.Color.Transparent
        Me.LblWebsite.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWebsite.Location = New System.Drawing.Point(33, 105)
        Me.LblWebsite.Name = ResourceStrings.GetResourceString(-182629691)
        Me.LblWebsite.Size = New System.Drawing.Size(61, 15)
        Me.LblWebsite.TabIndex = 0
        Me.LblWebsite.Text = ResourceStrings.GetResourceString(-182629676)
        '
        'LblVersion
        '
        Me.LblVersion.AutoSize = True
        Me.LblVersion.BackColor = System.Drawing.Color.Transparent
        Me.LblVersion.Location = New System.Drawing.Point(30, 65)
        Me.LblVersion.Name = ResourceStrings.GetResourceString(-182629660)
        Me.LblVersion.Size = New System.Drawing.Size(0, 15)
        Me.LblVersion.TabIndex = 0
        '
        'LblProduct
        '
        Me.LblProduct.AutoSize = True
        Me.LblProduct.BackColor = System.Drawing.Color.Transparent
        Me.LblProduct.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProduct.Location = New System.Drawing.Point(15, 16)
        Me.LblProduct.Name = ResourceStrings.GetResourceString(-182629641)
        Me.LblProduct.Size = New System.Drawing.Size(346, 45)
        Me.LblProduct.TabIndex = 0
        Me.LblProduct.Text = ResourceStrings.GetResourceString(-182629882)
        '
        'LblLicense
        '
        Me.LblLicense.AutoSize = True
        Me.LblLicense.BackColor = System.Drawing.Color.Transparent
        Me.LblLicense.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLicense.Location = New System.Drawing.Point(33, 155)
        Me.LblLicense.Name = ResourceStrings.GetResourceString(-182629854)
        Me.LblLicense.Size = New System.Drawing.Size(51, 15)
        Me.LblLicense.TabIndex = 0
        Me.LblLicense.Text = ResourceStrings.GetResourceString(-182629835)
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOk.ForeColor = System.Drawing.Color.Black
        Me.BtnOk.Location = New System.Drawing.Point(377, 265)
        Me.BtnOk.Name = ResourceStrings.GetResourceString(-182629822)
        Me.BtnOk.Size = New System.Drawing.Size(85, 25)
        Me.BtnOk.TabIndex = 2
        Me.BtnOk.Text = ResourceStrings.GetResourceString(-182629810)
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'LnkWebsite
        '
        Me.LnkWebsite.AutoSize = True
        Me.LnkWebsite.BackColor = System.Drawing.Color.Transparent
        Me.LnkWebsite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LnkWebsite.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkWebsite.Location = New System.Drawing.Point(100, 105)
        Me.LnkWebsite.Name = ResourceStrings.GetResourceString(-182629800)
        Me.LnkWebsite.Size = New System.Drawing.Size(145, 15)
        Me.LnkWebsite.TabIndex = 0
        Me.LnkWebsite.Text = ResourceStrings.GetResourceString(-182629781)
        '
        'LnkSupport
        '
        Me.LnkSupport.AutoSize = True
        Me.LnkSupport.BackColor = System.Drawing.Color.Transparent
        Me.LnkSupport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LnkSupport.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkSupport.Location = New System.Drawing.Point(100, 130)
        Me.LnkSupport.Name = ResourceStrings.GetResourceString(-182629496)
        Me.LnkSupport.Size = New System.Drawing.Size(219, 15)
        Me.LnkSupport.TabIndex = 0
        Me.LnkSupport.Text = ResourceStrings.GetResourceString(-182629477)
        '
        'LnkLicense
        '
        Me.LnkLicense.AutoSize = True
        Me.LnkLicense.BackColor = System.Drawing.Color.Transparent
        Me.LnkLicense.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LnkLicense.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkLicense.Location = New System.Drawing.Point(100, 155)
        Me.LnkLicense.Name = ResourceStrings.GetResourceString(-182629433)
        Me.LnkLicense.Size = New System.Drawing.Size(168, 15)
        Me.LnkLicense.TabIndex = 0
        Me.LnkLicense.Text = ResourceStrings.GetResourceString(-182629418)
        '
        'BtnUpgrade
        '
        Me.BtnUpgrade.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUpgrade.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnUpgrade.ForeColor = System.Drawing.Color.Black
        Me.BtnUpgrade.Location = New System.Drawing.Point(262, 265)
        Me.BtnUpgrade.Name = ResourceStrings.GetResourceString(-182629382)
        Me.BtnUpgrade.Size = New System.Drawing.Size(109, 25)
        Me.BtnUpgrade.TabIndex = 1
        Me.BtnUpgrade.Text = ResourceStrings.GetResourceString(-182629619)
        Me.BtnUpgrade.UseVisualStyleBackColor = True
        '
        'FrmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImage = CType(resources.GetObject(ResourceStrings.GetResourceString(-182629597)), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(474, 302)
        Me.Controls.Add(Me.BtnUpgrade)
        Me.Controls.Add(Me.LnkLicense)
        Me.Controls.Add(Me.LnkSupport)
        Me.Controls.Add(Me.LnkWebsite)
        Me.Controls.Add(Me.LblLicense)
        Me.Controls.Add(Me.LblProduct)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.LblSupport)
        Me.Controls.Add(Me.LblVersion)
        Me.Controls.Add(Me.LblWebsite)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.GetResourceString(-182629569)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ResourceStrings.GetResourceString(-182629556)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents LblWebsite As System.Windows.Forms.Label
	Friend WithEvents LblSupport As System.Windows.Forms.Label
	Friend WithEvents LblVersion As System.Windows.Forms.Label
	Friend WithEvents LblProduct As System.Windows.Forms.Label
    Friend WithEvents LblLicense As System.Windows.Forms.Label
	Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents LnkWebsite As System.Windows.Forms.Label
    Friend WithEvents LnkSupport As System.Windows.Forms.Label
    Friend WithEvents LnkLicense As System.Windows.Forms.Label
    Friend WithEvents BtnUpgrade As System.Windows.Forms.Button
End Class
End Namespace
