<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPreview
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPreview))
    Me.lstPreview = New System.Windows.Forms.ListView()
    Me.ColService = New System.Windows.Forms.ColumnHeader()
    Me.ColSetting = New System.Windows.Forms.ColumnHeader()
    Me.ImgStatus = New System.Windows.Forms.ImageList(Me.components)
    Me.BtnClose = New System.Windows.Forms.Button()
    Me.SuspendLayout()
    '
    'lstPreview
    '
    Me.lstPreview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lstPreview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColService, Me.ColSetting})
    Me.lstPreview.FullRowSelect = True
    Me.lstPreview.HideSelection = False
    Me.lstPreview.Location = New System.Drawing.Point(12, 12)
    Me.lstPreview.Name = "lstPreview"
    Me.lstPreview.Size = New System.Drawing.Size(440, 300)
    Me.lstPreview.SmallImageList = Me.ImgStatus
    Me.lstPreview.TabIndex = 0
    Me.lstPreview.UseCompatibleStateImageBehavior = False
    Me.lstPreview.View = System.Windows.Forms.View.Details
    '
    'ColService
    '
    Me.ColService.Text = "Service"
    Me.ColService.Width = 290
    '
    'ColSetting
    '
    Me.ColSetting.Text = "Setting"
    Me.ColSetting.Width = 125
    '
    'ImgStatus
    '
    Me.ImgStatus.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
    Me.ImgStatus.ImageSize = New System.Drawing.Size(16, 16)
    Me.ImgStatus.Images.Add("Low", CType(resources.GetObject("ImgStatus.Low"), System.Drawing.Image))
    Me.ImgStatus.Images.Add("Normal", CType(resources.GetObject("ImgStatus.Normal"), System.Drawing.Image))
    Me.ImgStatus.Images.Add("ManualStartup", CType(resources.GetObject("ImgStatus.ManualStartup"), System.Drawing.Image))
    Me.ImgStatus.Images.Add("High", CType(resources.GetObject("ImgStatus.High"), System.Drawing.Image))
    '
    'BtnClose
    '
    Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.BtnClose.Location = New System.Drawing.Point(367, 320)
    Me.BtnClose.Name = "BtnClose"
    Me.BtnClose.Size = New System.Drawing.Size(85, 25)
    Me.BtnClose.TabIndex = 1
    Me.BtnClose.Text = "Close"
    Me.BtnClose.UseVisualStyleBackColor = True
    '
    'FrmPreview
    '
    Me.AcceptButton = Me.BtnClose
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.BackColor = System.Drawing.Color.WhiteSmoke
    Me.CancelButton = Me.BtnClose
    Me.ClientSize = New System.Drawing.Size(464, 357)
    Me.Controls.Add(Me.lstPreview)
    Me.Controls.Add(Me.BtnClose)
    Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MinimizeBox = False
    Me.Name = "FrmPreview"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Snapshot Preview"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents lstPreview As System.Windows.Forms.ListView
  Friend WithEvents ColService As System.Windows.Forms.ColumnHeader
  Friend WithEvents ColSetting As System.Windows.Forms.ColumnHeader
  Friend WithEvents ImgStatus As System.Windows.Forms.ImageList
  Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
