<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.PBDownload = New System.Windows.Forms.ProgressBar()
        Me.LblLine = New System.Windows.Forms.Label()
        Me.PicAnim4 = New System.Windows.Forms.PictureBox()
        Me.PicAnim3 = New System.Windows.Forms.PictureBox()
        Me.PicAnim2 = New System.Windows.Forms.PictureBox()
        Me.PicAnim1 = New System.Windows.Forms.PictureBox()
        Me.PicClient = New System.Windows.Forms.PictureBox()
        Me.PicRemote = New System.Windows.Forms.PictureBox()
        Me.LblLatestVer = New System.Windows.Forms.Label()
        Me.LblCurrentVer = New System.Windows.Forms.Label()
        Me.LblChkNet = New System.Windows.Forms.Label()
        Me.BWChkUpdate = New System.ComponentModel.BackgroundWorker()
        Me.TmrAnim = New System.Windows.Forms.Timer(Me.components)
        Me.BtnRetry = New System.Windows.Forms.Button()
        Me.TmrStart = New System.Windows.Forms.Timer(Me.components)
        Me.BWDownload = New System.ComponentModel.BackgroundWorker()
        Me.PnlMain.SuspendLayout()
        CType(Me.PicAnim4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAnim3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAnim2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAnim1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRemote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnExit
        '
        Me.BtnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExit.Location = New System.Drawing.Point(287, 255)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(85, 25)
        Me.BtnExit.TabIndex = 2
        Me.BtnExit.Text = "&Exit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'PnlMain
        '
        Me.PnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlMain.Controls.Add(Me.PBDownload)
        Me.PnlMain.Controls.Add(Me.LblLine)
        Me.PnlMain.Controls.Add(Me.PicAnim4)
        Me.PnlMain.Controls.Add(Me.PicAnim3)
        Me.PnlMain.Controls.Add(Me.PicAnim2)
        Me.PnlMain.Controls.Add(Me.PicAnim1)
        Me.PnlMain.Controls.Add(Me.PicClient)
        Me.PnlMain.Controls.Add(Me.PicRemote)
        Me.PnlMain.Controls.Add(Me.LblLatestVer)
        Me.PnlMain.Controls.Add(Me.LblCurrentVer)
        Me.PnlMain.Controls.Add(Me.LblChkNet)
        Me.PnlMain.Location = New System.Drawing.Point(-3, -2)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(390, 251)
        Me.PnlMain.TabIndex = 0
        '
        'PBDownload
        '
        Me.PBDownload.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBDownload.Location = New System.Drawing.Point(29, 222)
        Me.PBDownload.Name = "PBDownload"
        Me.PBDownload.Size = New System.Drawing.Size(333, 8)
        Me.PBDownload.TabIndex = 0
        Me.PBDownload.Visible = False
        '
        'LblLine
        '
        Me.LblLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblLine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLine.Location = New System.Drawing.Point(-2, 88)
        Me.LblLine.Name = "LblLine"
        Me.LblLine.Size = New System.Drawing.Size(390, 1)
        Me.LblLine.TabIndex = 0
        '
        'PicAnim4
        '
        Me.PicAnim4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PicAnim4.ErrorImage = Nothing
        Me.PicAnim4.Image = Global.WebUpdate.My.Resources.Resources.rofflineSyncTransferScreenAnimation
        Me.PicAnim4.InitialImage = Nothing
        Me.PicAnim4.Location = New System.Drawing.Point(222, 28)
        Me.PicAnim4.Name = "PicAnim4"
        Me.PicAnim4.Size = New System.Drawing.Size(30, 30)
        Me.PicAnim4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAnim4.TabIndex = 0
        Me.PicAnim4.TabStop = False
        Me.PicAnim4.Visible = False
        '
        'PicAnim3
        '
        Me.PicAnim3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PicAnim3.ErrorImage = Nothing
        Me.PicAnim3.Image = Global.WebUpdate.My.Resources.Resources.rofflineSyncTransferScreenAnimation
        Me.PicAnim3.InitialImage = Nothing
        Me.PicAnim3.Location = New System.Drawing.Point(193, 28)
        Me.PicAnim3.Name = "PicAnim3"
        Me.PicAnim3.Size = New System.Drawing.Size(30, 30)
        Me.PicAnim3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAnim3.TabIndex = 0
        Me.PicAnim3.TabStop = False
        Me.PicAnim3.Visible = False
        '
        'PicAnim2
        '
        Me.PicAnim2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PicAnim2.ErrorImage = Nothing
        Me.PicAnim2.Image = Global.WebUpdate.My.Resources.Resources.rofflineSyncTransferScreenAnimation
        Me.PicAnim2.InitialImage = Nothing
        Me.PicAnim2.Location = New System.Drawing.Point(164, 28)
        Me.PicAnim2.Name = "PicAnim2"
        Me.PicAnim2.Size = New System.Drawing.Size(30, 30)
        Me.PicAnim2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAnim2.TabIndex = 0
        Me.PicAnim2.TabStop = False
        Me.PicAnim2.Visible = False
        '
        'PicAnim1
        '
        Me.PicAnim1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PicAnim1.ErrorImage = Nothing
        Me.PicAnim1.Image = Global.WebUpdate.My.Resources.Resources.rofflineSyncTransferScreenAnimation
        Me.PicAnim1.InitialImage = Nothing
        Me.PicAnim1.Location = New System.Drawing.Point(135, 28)
        Me.PicAnim1.Name = "PicAnim1"
        Me.PicAnim1.Size = New System.Drawing.Size(30, 30)
        Me.PicAnim1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAnim1.TabIndex = 0
        Me.PicAnim1.TabStop = False
        Me.PicAnim1.Visible = False
        '
        'PicClient
        '
        Me.PicClient.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PicClient.ErrorImage = Nothing
        Me.PicClient.Image = CType(resources.GetObject("PicClient.Image"), System.Drawing.Image)
        Me.PicClient.InitialImage = Nothing
        Me.PicClient.Location = New System.Drawing.Point(61, 15)
        Me.PicClient.Name = "PicClient"
        Me.PicClient.Size = New System.Drawing.Size(60, 60)
        Me.PicClient.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicClient.TabIndex = 0
        Me.PicClient.TabStop = False
        '
        'PicRemote
        '
        Me.PicRemote.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PicRemote.ErrorImage = Nothing
        Me.PicRemote.Image = CType(resources.GetObject("PicRemote.Image"), System.Drawing.Image)
        Me.PicRemote.InitialImage = Nothing
        Me.PicRemote.Location = New System.Drawing.Point(266, 15)
        Me.PicRemote.Name = "PicRemote"
        Me.PicRemote.Size = New System.Drawing.Size(60, 60)
        Me.PicRemote.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicRemote.TabIndex = 0
        Me.PicRemote.TabStop = False
        '
        'LblLatestVer
        '
        Me.LblLatestVer.AutoSize = True
        Me.LblLatestVer.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLatestVer.Image = Global.WebUpdate.My.Resources.Resources.Ricon_help
        Me.LblLatestVer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblLatestVer.Location = New System.Drawing.Point(25, 185)
        Me.LblLatestVer.Name = "LblLatestVer"
        Me.LblLatestVer.Size = New System.Drawing.Size(189, 20)
        Me.LblLatestVer.TabIndex = 0
        Me.LblLatestVer.Text = "Checking for updates"
        '
        'LblCurrentVer
        '
        Me.LblCurrentVer.AutoSize = True
        Me.LblCurrentVer.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCurrentVer.Image = Global.WebUpdate.My.Resources.Resources.Ricon_help
        Me.LblCurrentVer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCurrentVer.Location = New System.Drawing.Point(25, 146)
        Me.LblCurrentVer.Name = "LblCurrentVer"
        Me.LblCurrentVer.Size = New System.Drawing.Size(169, 20)
        Me.LblCurrentVer.TabIndex = 0
        Me.LblCurrentVer.Text = "Checking onboard version"
        '
        'LblChkNet
        '
        Me.LblChkNet.AutoSize = True
        Me.LblChkNet.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChkNet.Image = Global.WebUpdate.My.Resources.Resources.Ricon_id
        Me.LblChkNet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblChkNet.Location = New System.Drawing.Point(25, 107)
        Me.LblChkNet.Name = "LblChkNet"
        Me.LblChkNet.Size = New System.Drawing.Size(198, 20)
        Me.LblChkNet.TabIndex = 0
        Me.LblChkNet.Text = "Checking network connection"
        '
        'BWChkUpdate
        '
        Me.BWChkUpdate.WorkerSupportsCancellation = True
        '
        'TmrAnim
        '
        Me.TmrAnim.Enabled = True
        Me.TmrAnim.Interval = 250
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.Enabled = False
        Me.BtnRetry.Location = New System.Drawing.Point(196, 255)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.Size = New System.Drawing.Size(85, 25)
        Me.BtnRetry.TabIndex = 1
        Me.BtnRetry.Text = "&Retry"
        Me.BtnRetry.UseVisualStyleBackColor = True
        '
        'TmrStart
        '
        Me.TmrStart.Enabled = True
        Me.TmrStart.Interval = 2000
        '
        'BWDownload
        '
        Me.BWDownload.WorkerReportsProgress = True
        Me.BWDownload.WorkerSupportsCancellation = True
        '
        'FrmMain
        '
        Me.AcceptButton = Me.BtnRetry
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(384, 292)
        Me.Controls.Add(Me.BtnRetry)
        Me.Controls.Add(Me.PnlMain)
        Me.Controls.Add(Me.BtnExit)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Package Update Assistant"
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        CType(Me.PicAnim4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAnim3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAnim2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAnim1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRemote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents LblChkNet As System.Windows.Forms.Label
    Friend WithEvents LblLatestVer As System.Windows.Forms.Label
    Friend WithEvents LblCurrentVer As System.Windows.Forms.Label
    Friend WithEvents BWChkUpdate As System.ComponentModel.BackgroundWorker
    Friend WithEvents PicAnim4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicAnim3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicAnim2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicAnim1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicClient As System.Windows.Forms.PictureBox
    Friend WithEvents PicRemote As System.Windows.Forms.PictureBox
    Friend WithEvents TmrAnim As System.Windows.Forms.Timer
    Friend WithEvents LblLine As System.Windows.Forms.Label
    Friend WithEvents BtnRetry As System.Windows.Forms.Button
    Friend WithEvents TmrStart As System.Windows.Forms.Timer
    Friend WithEvents PBDownload As System.Windows.Forms.ProgressBar
    Friend WithEvents BWDownload As System.ComponentModel.BackgroundWorker

End Class
