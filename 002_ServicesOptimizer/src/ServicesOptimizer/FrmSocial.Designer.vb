Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSocial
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSocial))
        Me.PicFacebook = New System.Windows.Forms.PictureBox()
        Me.PicBlog = New System.Windows.Forms.PictureBox()
        Me.PicTwitter = New System.Windows.Forms.PictureBox()
        Me.LblHdr = New System.Windows.Forms.Label()
        Me.PicNewsletter = New System.Windows.Forms.PictureBox()
        Me.ChkHideDlg = New System.Windows.Forms.CheckBox()
        Me.TipSocial = New System.Windows.Forms.ToolTip(Me.components)
        Me.TmrFade = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PicFacebook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBlog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTwitter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicNewsletter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicFacebook
        '
        Me.PicFacebook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicFacebook.ErrorImage = Nothing
        Me.PicFacebook.Image = CType(resources.GetObject("PicFacebook.Image"), System.Drawing.Image)
        Me.PicFacebook.InitialImage = Nothing
        Me.PicFacebook.Location = New System.Drawing.Point(32, 55)
        Me.PicFacebook.Name = "PicFacebook"
        Me.PicFacebook.Size = New System.Drawing.Size(64, 63)
        Me.PicFacebook.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicFacebook.TabIndex = 0
        Me.PicFacebook.TabStop = False
        Me.TipSocial.SetToolTip(Me.PicFacebook, "Follow us on Facebook")
        '
        'PicBlog
        '
        Me.PicBlog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBlog.ErrorImage = Nothing
        Me.PicBlog.Image = CType(resources.GetObject("PicBlog.Image"), System.Drawing.Image)
        Me.PicBlog.InitialImage = Nothing
        Me.PicBlog.Location = New System.Drawing.Point(190, 55)
        Me.PicBlog.Name = "PicBlog"
        Me.PicBlog.Size = New System.Drawing.Size(64, 63)
        Me.PicBlog.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicBlog.TabIndex = 0
        Me.PicBlog.TabStop = False
        Me.TipSocial.SetToolTip(Me.PicBlog, "Visit us on the blog")
        '
        'PicTwitter
        '
        Me.PicTwitter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicTwitter.ErrorImage = Nothing
        Me.PicTwitter.Image = CType(resources.GetObject("PicTwitter.Image"), System.Drawing.Image)
        Me.PicTwitter.InitialImage = Nothing
        Me.PicTwitter.Location = New System.Drawing.Point(111, 55)
        Me.PicTwitter.Name = "PicTwitter"
        Me.PicTwitter.Size = New System.Drawing.Size(64, 63)
        Me.PicTwitter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicTwitter.TabIndex = 0
        Me.PicTwitter.TabStop = False
        Me.TipSocial.SetToolTip(Me.PicTwitter, "Follow us on Twitter")
        '
        'LblHdr
        '
        Me.LblHdr.AutoSize = True
        Me.LblHdr.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHdr.Location = New System.Drawing.Point(15, 18)
        Me.LblHdr.Name = "LblHdr"
        Me.LblHdr.Size = New System.Drawing.Size(323, 17)
        Me.LblHdr.TabIndex = 0
        Me.LblHdr.Text = "Done! Thank you for using Services Optimizer!"
        '
        'PicNewsletter
        '
        Me.PicNewsletter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicNewsletter.ErrorImage = Nothing
        Me.PicNewsletter.Image = CType(resources.GetObject("PicNewsletter.Image"), System.Drawing.Image)
        Me.PicNewsletter.InitialImage = Nothing
        Me.PicNewsletter.Location = New System.Drawing.Point(269, 55)
        Me.PicNewsletter.Name = "PicNewsletter"
        Me.PicNewsletter.Size = New System.Drawing.Size(64, 63)
        Me.PicNewsletter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicNewsletter.TabIndex = 0
        Me.PicNewsletter.TabStop = False
        Me.TipSocial.SetToolTip(Me.PicNewsletter, "Sign up to our newsletter")
        '
        'ChkHideDlg
        '
        Me.ChkHideDlg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkHideDlg.AutoSize = True
        Me.ChkHideDlg.Location = New System.Drawing.Point(12, 136)
        Me.ChkHideDlg.Name = "ChkHideDlg"
        Me.ChkHideDlg.Size = New System.Drawing.Size(183, 19)
        Me.ChkHideDlg.TabIndex = 0
        Me.ChkHideDlg.TabStop = False
        Me.ChkHideDlg.Text = "Never show this window again"
        Me.ChkHideDlg.UseVisualStyleBackColor = True
        '
        'TmrFade
        '
        Me.TmrFade.Enabled = True
        Me.TmrFade.Interval = 50
        '
        'FrmSocial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(364, 167)
        Me.Controls.Add(Me.ChkHideDlg)
        Me.Controls.Add(Me.PicNewsletter)
        Me.Controls.Add(Me.LblHdr)
        Me.Controls.Add(Me.PicTwitter)
        Me.Controls.Add(Me.PicBlog)
        Me.Controls.Add(Me.PicFacebook)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSocial"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About Social"
        CType(Me.PicFacebook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBlog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTwitter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicNewsletter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblHdr As System.Windows.Forms.Label
    Friend WithEvents ChkHideDlg As System.Windows.Forms.CheckBox
    Friend WithEvents PicFacebook As System.Windows.Forms.PictureBox
    Friend WithEvents PicBlog As System.Windows.Forms.PictureBox
    Friend WithEvents PicTwitter As System.Windows.Forms.PictureBox
    Friend WithEvents PicNewsletter As System.Windows.Forms.PictureBox
    Friend WithEvents TipSocial As System.Windows.Forms.ToolTip
    Friend WithEvents TmrFade As System.Windows.Forms.Timer
End Class
End Namespace
