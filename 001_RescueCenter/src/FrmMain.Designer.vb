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
    Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Running Snapshots", System.Windows.Forms.HorizontalAlignment.Left)
    Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Archived Snapshots", System.Windows.Forms.HorizontalAlignment.Left)
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
    Me.TabMain = New System.Windows.Forms.TabControl()
    Me.TabHome = New System.Windows.Forms.TabPage()
    Me.LnkNewSnapshot = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
    Me.LblTasks = New System.Windows.Forms.Label()
    Me.LblIntro = New System.Windows.Forms.Label()
    Me.LnkSnapshots = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
    Me.LnkDefaults = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
    Me.TabSnapshots = New System.Windows.Forms.TabPage()
    Me.LstSnapshots = New System.Windows.Forms.ListView()
    Me.ColSnapshot = New System.Windows.Forms.ColumnHeader()
    Me.ColDate = New System.Windows.Forms.ColumnHeader()
    Me.ColDescription = New System.Windows.Forms.ColumnHeader()
    Me.HdrSnapshots = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
    Me.BtnDelete = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
    Me.BtnEdit = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
    Me.BtnSprtr2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
    Me.BtnApply = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
    Me.BtnPreview = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
    Me.BtnSprtr1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
    Me.BtnNew = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
    Me.HdrMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
    Me.BtnHelp = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
    Me.BtnExit = New System.Windows.Forms.Button()
    Me.PnlMain = New System.Windows.Forms.Panel()
    Me.KMngr = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
    Me.BWSnapshot = New System.ComponentModel.BackgroundWorker()
    Me.BWDefaults = New System.ComponentModel.BackgroundWorker()
    Me.TabMain.SuspendLayout()
    Me.TabHome.SuspendLayout()
    Me.TabSnapshots.SuspendLayout()
    Me.PnlMain.SuspendLayout()
    Me.SuspendLayout()
    '
    'TabMain
    '
    Me.TabMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TabMain.Controls.Add(Me.TabHome)
    Me.TabMain.Controls.Add(Me.TabSnapshots)
    Me.TabMain.Location = New System.Drawing.Point(13, 18)
    Me.TabMain.Name = "TabMain"
    Me.TabMain.SelectedIndex = 0
    Me.TabMain.Size = New System.Drawing.Size(468, 339)
    Me.TabMain.TabIndex = 1
    '
    'TabHome
    '
    Me.TabHome.BackColor = System.Drawing.Color.White
    Me.TabHome.Controls.Add(Me.LnkNewSnapshot)
    Me.TabHome.Controls.Add(Me.LblTasks)
    Me.TabHome.Controls.Add(Me.LblIntro)
    Me.TabHome.Controls.Add(Me.LnkSnapshots)
    Me.TabHome.Controls.Add(Me.LnkDefaults)
    Me.TabHome.Location = New System.Drawing.Point(4, 24)
    Me.TabHome.Name = "TabHome"
    Me.TabHome.Padding = New System.Windows.Forms.Padding(3)
    Me.TabHome.Size = New System.Drawing.Size(460, 311)
    Me.TabHome.TabIndex = 0
    Me.TabHome.Text = "Home"
    Me.TabHome.UseVisualStyleBackColor = True
    '
    'LnkNewSnapshot
    '
    Me.LnkNewSnapshot.LinkBehavior = ComponentFactory.Krypton.Toolkit.KryptonLinkBehavior.HoverUnderline
    Me.LnkNewSnapshot.Location = New System.Drawing.Point(20, 175)
    Me.LnkNewSnapshot.Name = "LnkNewSnapshot"
    Me.LnkNewSnapshot.OverridePressed.ShortText.Color1 = System.Drawing.Color.DodgerBlue
    Me.LnkNewSnapshot.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
    Me.LnkNewSnapshot.Size = New System.Drawing.Size(183, 20)
    Me.LnkNewSnapshot.StateNormal.ShortText.Color1 = System.Drawing.Color.MediumBlue
    Me.LnkNewSnapshot.TabIndex = 3
    Me.LnkNewSnapshot.Values.Text = "Add New Snapshot to Quickly Change Settings"
    '
    'LblTasks
    '
    Me.LblTasks.AutoSize = True
    Me.LblTasks.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblTasks.ForeColor = System.Drawing.Color.Black
    Me.LblTasks.Location = New System.Drawing.Point(15, 75)
    Me.LblTasks.Name = "LblTasks"
    Me.LblTasks.Size = New System.Drawing.Size(306, 20)
    Me.LblTasks.TabIndex = 0
    Me.LblTasks.Text = "Within this program, you can do the following:"
    '
    'LblIntro
    '
    Me.LblIntro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblIntro.Location = New System.Drawing.Point(15, 18)
    Me.LblIntro.Name = "LblIntro"
    Me.LblIntro.Size = New System.Drawing.Size(420, 40)
    Me.LblIntro.TabIndex = 0
    Me.LblIntro.Text = "RescueCenter also comes with a set of default states. You are free to remove, mod" & _
    "ify, or reinstate them at anytime."
    '
    'LnkSnapshots
    '
    Me.LnkSnapshots.LinkBehavior = ComponentFactory.Krypton.Toolkit.KryptonLinkBehavior.HoverUnderline
    Me.LnkSnapshots.Location = New System.Drawing.Point(20, 109)
    Me.LnkSnapshots.Name = "LnkSnapshots"
    Me.LnkSnapshots.OverridePressed.ShortText.Color1 = System.Drawing.Color.DodgerBlue
    Me.LnkSnapshots.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
    Me.LnkSnapshots.Size = New System.Drawing.Size(291, 20)
    Me.LnkSnapshots.StateNormal.ShortText.Color1 = System.Drawing.Color.MediumBlue
    Me.LnkSnapshots.TabIndex = 1
    Me.LnkSnapshots.Values.Text = "Manage Existing Snapshots"
    '
    'LnkDefaults
    '
    Me.LnkDefaults.LinkBehavior = ComponentFactory.Krypton.Toolkit.KryptonLinkBehavior.HoverUnderline
    Me.LnkDefaults.Location = New System.Drawing.Point(20, 142)
    Me.LnkDefaults.Name = "LnkDefaults"
    Me.LnkDefaults.OverridePressed.ShortText.Color1 = System.Drawing.Color.DodgerBlue
    Me.LnkDefaults.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
    Me.LnkDefaults.Size = New System.Drawing.Size(275, 20)
    Me.LnkDefaults.StateNormal.ShortText.Color1 = System.Drawing.Color.MediumBlue
    Me.LnkDefaults.TabIndex = 2
    Me.LnkDefaults.Values.Text = "Restore Default Settings"
    '
    'TabSnapshots
    '
    Me.TabSnapshots.BackColor = System.Drawing.Color.White
    Me.TabSnapshots.Controls.Add(Me.LstSnapshots)
    Me.TabSnapshots.Controls.Add(Me.HdrSnapshots)
    Me.TabSnapshots.Location = New System.Drawing.Point(4, 24)
    Me.TabSnapshots.Name = "TabSnapshots"
    Me.TabSnapshots.Padding = New System.Windows.Forms.Padding(3)
    Me.TabSnapshots.Size = New System.Drawing.Size(460, 311)
    Me.TabSnapshots.TabIndex = 1
    Me.TabSnapshots.Text = "Snapshots"
    Me.TabSnapshots.UseVisualStyleBackColor = True
    '
    'LstSnapshots
    '
    Me.LstSnapshots.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColSnapshot, Me.ColDate, Me.ColDescription})
    Me.LstSnapshots.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LstSnapshots.FullRowSelect = True
    ListViewGroup1.Header = "Running Snapshots"
    ListViewGroup1.Name = "Applied"
    ListViewGroup2.Header = "Archived Snapshots"
    ListViewGroup2.Name = "Default"
    Me.LstSnapshots.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2})
    Me.LstSnapshots.LabelWrap = False
    Me.LstSnapshots.Location = New System.Drawing.Point(3, 38)
    Me.LstSnapshots.Name = "LstSnapshots"
    Me.LstSnapshots.Size = New System.Drawing.Size(454, 270)
    Me.LstSnapshots.TabIndex = 1
    Me.LstSnapshots.UseCompatibleStateImageBehavior = False
    Me.LstSnapshots.View = System.Windows.Forms.View.Details
    '
    'ColSnapshot
    '
    Me.ColSnapshot.Text = "Snapshot"
    Me.ColSnapshot.Width = 120
    '
    'ColDate
    '
    Me.ColDate.Text = "Date"
    Me.ColDate.Width = 135
    '
    'ColDescription
    '
    Me.ColDescription.Text = "Short Description"
    Me.ColDescription.Width = 180
    '
    'HdrSnapshots
    '
    Me.HdrSnapshots.AllowButtonSpecToolTips = True
    Me.HdrSnapshots.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.BtnDelete, Me.BtnEdit, Me.BtnSprtr2, Me.BtnApply, Me.BtnPreview, Me.BtnSprtr1, Me.BtnNew})
    Me.HdrSnapshots.Dock = System.Windows.Forms.DockStyle.Top
    Me.HdrSnapshots.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
    Me.HdrSnapshots.Location = New System.Drawing.Point(3, 3)
    Me.HdrSnapshots.Name = "HdrSnapshots"
    Me.HdrSnapshots.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
    Me.HdrSnapshots.Size = New System.Drawing.Size(454, 35)
    Me.HdrSnapshots.StateNormal.Back.ColorStyle = CType(11, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
    Me.HdrSnapshots.StateNormal.Border.DrawBorders = CType(((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
    Me.HdrSnapshots.TabIndex = 0
    Me.HdrSnapshots.TabStop = False
    Me.HdrSnapshots.Values.Description = ""
    Me.HdrSnapshots.Values.Heading = ""
    Me.HdrSnapshots.Values.Image = Nothing
    '
    'BtnDelete
    '
    Me.BtnDelete.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
    Me.BtnDelete.Image = CType(resources.GetObject("BtnDelete.Image"), System.Drawing.Image)
    Me.BtnDelete.Text = "Archive Snapshot"
    Me.BtnDelete.ToolTipBody = "Remove from RescueCenter. You can always re-open it via file explorer, but will n" & _
    "o longer be monitored." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    Me.BtnDelete.UniqueName = ""
    '
    'BtnEdit
    '
    Me.BtnEdit.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
    Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
    Me.BtnEdit.Text = "Edit"
    Me.BtnEdit.ToolTipBody = "Remove any services that don't pertain to your Snapshot. Once removed, the curren" & _
    "t state of the service will no longer be monitored."
    Me.BtnEdit.UniqueName = ""
    '
    'BtnSprtr2
    '
    Me.BtnSprtr2.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
    Me.BtnSprtr2.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
    Me.BtnSprtr2.Text = "|"
    Me.BtnSprtr2.UniqueName = ""
    '
    'BtnApply
    '
    Me.BtnApply.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
    Me.BtnApply.Image = CType(resources.GetObject("BtnApply.Image"), System.Drawing.Image)
    Me.BtnApply.Text = "Apply Snapshot"
    Me.BtnApply.ToolTipBody = "Apply the settings of the selected Snapshot."
    Me.BtnApply.UniqueName = ""
    '
    'BtnPreview
    '
    Me.BtnPreview.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
    Me.BtnPreview.Image = CType(resources.GetObject("BtnPreview.Image"), System.Drawing.Image)
    Me.BtnPreview.Text = "Preview"
    Me.BtnPreview.ToolTipBody = "Preview what the current Snapshot will do." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    Me.BtnPreview.UniqueName = ""
    '
    'BtnSprtr1
    '
    Me.BtnSprtr1.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
    Me.BtnSprtr1.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
    Me.BtnSprtr1.Text = "|"
    Me.BtnSprtr1.UniqueName = ""
    '
    'BtnNew
    '
    Me.BtnNew.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
    Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
    Me.BtnNew.Text = "New Snapshot"
    Me.BtnNew.ToolTipBody = "Create a new Snapshot."
    Me.BtnNew.UniqueName = ""
    '
    'HdrMain
    '
    Me.HdrMain.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.BtnHelp})
    Me.HdrMain.Dock = System.Windows.Forms.DockStyle.Top
    Me.HdrMain.Location = New System.Drawing.Point(0, 0)
    Me.HdrMain.Name = "HdrMain"
    Me.HdrMain.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
    Me.HdrMain.Size = New System.Drawing.Size(494, 51)
    Me.HdrMain.StateNormal.Back.ColorStyle = CType(17, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
    Me.HdrMain.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
    Me.HdrMain.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 5, -1, -1)
    Me.HdrMain.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.HdrMain.TabIndex = 0
    Me.HdrMain.TabStop = False
    Me.HdrMain.Values.Description = ""
    Me.HdrMain.Values.Heading = "Quick Toggle"
    Me.HdrMain.Values.Image = CType(resources.GetObject("HdrMain.Values.Image"), System.Drawing.Image)
    '
    'BtnHelp
    '
    Me.BtnHelp.Image = CType(resources.GetObject("BtnHelp.Image"), System.Drawing.Image)
    Me.BtnHelp.Text = "Help"
    Me.BtnHelp.UniqueName = ""
    '
    'BtnExit
    '
    Me.BtnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.BtnExit.Location = New System.Drawing.Point(396, 426)
    Me.BtnExit.Name = "BtnExit"
    Me.BtnExit.Size = New System.Drawing.Size(85, 25)
    Me.BtnExit.TabIndex = 2
    Me.BtnExit.Text = "Exit"
    Me.BtnExit.UseVisualStyleBackColor = True
    '
    'PnlMain
    '
    Me.PnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.PnlMain.BackColor = System.Drawing.Color.White
    Me.PnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.PnlMain.Controls.Add(Me.TabMain)
    Me.PnlMain.Location = New System.Drawing.Point(-2, 45)
    Me.PnlMain.Name = "PnlMain"
    Me.PnlMain.Size = New System.Drawing.Size(498, 375)
    Me.PnlMain.TabIndex = 1
    '
    'KMngr
    '
    Me.KMngr.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
    '
    'BWSnapshot
    '
    Me.BWSnapshot.WorkerSupportsCancellation = True
    '
    'BWDefaults
    '
    Me.BWDefaults.WorkerSupportsCancellation = True
    '
    'FrmMain
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.BackColor = System.Drawing.Color.WhiteSmoke
    Me.ClientSize = New System.Drawing.Size(494, 462)
    Me.Controls.Add(Me.HdrMain)
    Me.Controls.Add(Me.BtnExit)
    Me.Controls.Add(Me.PnlMain)
    Me.DoubleBuffered = True
    Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ForeColor = System.Drawing.Color.Black
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.MinimumSize = New System.Drawing.Size(510, 500)
    Me.Name = "FrmMain"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "RescueCenter"
    Me.TabMain.ResumeLayout(False)
    Me.TabHome.ResumeLayout(False)
    Me.TabHome.PerformLayout()
    Me.TabSnapshots.ResumeLayout(False)
    Me.TabSnapshots.PerformLayout()
    Me.PnlMain.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents HdrMain As ComponentFactory.Krypton.Toolkit.KryptonHeader
  Friend WithEvents TabMain As System.Windows.Forms.TabControl
  Friend WithEvents TabHome As System.Windows.Forms.TabPage
  Friend WithEvents TabSnapshots As System.Windows.Forms.TabPage
  Friend WithEvents LblIntro As System.Windows.Forms.Label
  Friend WithEvents LnkDefaults As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
  Friend WithEvents LnkSnapshots As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
  Friend WithEvents BtnExit As System.Windows.Forms.Button
  Friend WithEvents LblTasks As System.Windows.Forms.Label
  Friend WithEvents PnlMain As System.Windows.Forms.Panel
  Friend WithEvents LnkNewSnapshot As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
  Friend WithEvents HdrSnapshots As ComponentFactory.Krypton.Toolkit.KryptonHeader
  Friend WithEvents BtnDelete As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
  Friend WithEvents BtnEdit As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
  Friend WithEvents BtnApply As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
  Friend WithEvents BtnPreview As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
  Friend WithEvents KMngr As ComponentFactory.Krypton.Toolkit.KryptonManager
  Friend WithEvents LstSnapshots As System.Windows.Forms.ListView
  Friend WithEvents ColSnapshot As System.Windows.Forms.ColumnHeader
  Friend WithEvents ColDate As System.Windows.Forms.ColumnHeader
  Friend WithEvents ColDescription As System.Windows.Forms.ColumnHeader
  Friend WithEvents BWSnapshot As System.ComponentModel.BackgroundWorker
  Friend WithEvents BWDefaults As System.ComponentModel.BackgroundWorker
  Friend WithEvents BtnHelp As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
  Friend WithEvents BtnSprtr2 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
  Friend WithEvents BtnSprtr1 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
  Friend WithEvents BtnNew As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
End Class
