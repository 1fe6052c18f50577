Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProfilesView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProfilesView))
        Me.ListServices = New System.Windows.Forms.ListView()
        Me.ColumnName = New System.Windows.Forms.ColumnHeader()
        Me.ColumnSettings = New System.Windows.Forms.ColumnHeader()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'ListServices
        '
        Me.ListServices.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.ListServices.BackColor = System.Drawing.Color.White
        Me.ListServices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnName, Me.ColumnSettings})
        Me.ListServices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListServices.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListServices.ForeColor = System.Drawing.Color.Black
        Me.ListServices.FullRowSelect = True
        Me.ListServices.GridLines = True
        Me.ListServices.LabelWrap = False
        Me.ListServices.Location = New System.Drawing.Point(0, 0)
        Me.ListServices.MultiSelect = False
        Me.ListServices.Name = "LstServices"
        Me.ListServices.Size = New System.Drawing.Size(629, 404)
        Me.ListServices.SmallImageList = Me.ImageList
        Me.ListServices.TabIndex = 1
        Me.ListServices.UseCompatibleStateImageBehavior = False
        Me.ListServices.View = System.Windows.Forms.View.Details
        '
        'ColumnName
        '
        Me.ColumnName.Text = "Service name (internal nomenclature)"
        Me.ColumnName.Width = 350
        '
        'ColumnSettings
        '
        Me.ColumnSettings.Text = "Service set"
        Me.ColumnSettings.Width = 250
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImgLst.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.White
        Me.ImageList.Images.SetKeyName(0, "profile_add_b.png")
        Me.ImageList.Images.SetKeyName(1, "profile_rem_b.png")
        Me.ImageList.Images.SetKeyName(2, "profile_def_b.png")
        Me.ImageList.Images.SetKeyName(3, "profile_user_b.png")
        '
        'FrmProfilesView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(629, 404)
        Me.Controls.Add(Me.ListServices)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(645, 442)
        Me.Name = "FrmProfilesView"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Profile List"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListServices As System.Windows.Forms.ListView
    Friend WithEvents ColumnName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnSettings As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
End Class
End Namespace
