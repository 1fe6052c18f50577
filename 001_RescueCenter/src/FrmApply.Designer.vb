<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmApply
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
    Me.PicStatus = New System.Windows.Forms.PictureBox()
    Me.LblStatus = New System.Windows.Forms.Label()
    Me.PgBar = New System.Windows.Forms.ProgressBar()
    Me.BtnOK = New System.Windows.Forms.Button()
    CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PicStatus
    '
    Me.PicStatus.Location = New System.Drawing.Point(15, 15)
    Me.PicStatus.Name = "PicStatus"
    Me.PicStatus.Size = New System.Drawing.Size(32, 32)
    Me.PicStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
    Me.PicStatus.TabIndex = 0
    Me.PicStatus.TabStop = False
    '
    'LblStatus
    '
    Me.LblStatus.Location = New System.Drawing.Point(60, 15)
    Me.LblStatus.Name = "LblStatus"
    Me.LblStatus.Size = New System.Drawing.Size(290, 45)
    Me.LblStatus.TabIndex = 1
    '
    'PgBar
    '
    Me.PgBar.Location = New System.Drawing.Point(15, 66)
    Me.PgBar.Name = "PgBar"
    Me.PgBar.Size = New System.Drawing.Size(335, 18)
    Me.PgBar.TabIndex = 2
    '
    'BtnOK
    '
    Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.BtnOK.Enabled = False
    Me.BtnOK.Location = New System.Drawing.Point(265, 96)
    Me.BtnOK.Name = "BtnOK"
    Me.BtnOK.Size = New System.Drawing.Size(85, 25)
    Me.BtnOK.TabIndex = 3
    Me.BtnOK.Text = "OK"
    Me.BtnOK.UseVisualStyleBackColor = True
    '
    'FrmApply
    '
    Me.AcceptButton = Me.BtnOK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(365, 150)
    Me.ControlBox = False
    Me.Controls.Add(Me.PicStatus)
    Me.Controls.Add(Me.LblStatus)
    Me.Controls.Add(Me.PgBar)
    Me.Controls.Add(Me.BtnOK)
    Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Name = "FrmApply"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Please wait..."
    CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents PicStatus As System.Windows.Forms.PictureBox
  Friend WithEvents LblStatus As System.Windows.Forms.Label
  Friend WithEvents PgBar As System.Windows.Forms.ProgressBar
  Friend WithEvents BtnOK As System.Windows.Forms.Button
End Class
