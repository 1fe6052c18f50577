Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProfiles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProfiles))
        Me.MainMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.PreviewItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApplyItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ValidateItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfileWorker = New System.ComponentModel.BackgroundWorker()
        Me.HeaderMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.ImportDialog = New System.Windows.Forms.OpenFileDialog()
        Me.ProfileBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ImportButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ThirdSeparatorButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ValidateButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.EditButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.DeleteButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.SecondSeparatorButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ApplyButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.PreviewButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.FirstSeparatorButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.NewButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ProfileList = New System.Windows.Forms.ListView()
        Me.ProfilesColumn = New System.Windows.Forms.ColumnHeader()
        Me.VersionColumn = New System.Windows.Forms.ColumnHeader()
        Me.DateColumn = New System.Windows.Forms.ColumnHeader()
        Me.DescriptionColumn = New System.Windows.Forms.ColumnHeader()
        Me.LblIntro = New System.Windows.Forms.Label()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.CountLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MainMenu.SuspendLayout()
        CType(Me.ProfileBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProfileBox.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProfileBox.Panel.SuspendLayout()
        Me.ProfileBox.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewItem, Me.FirstSeparator, Me.PreviewItem, Me.ApplyItem, Me.SecondSeparator, Me.DeleteItem, Me.EditItem, Me.ValidateItem, Me.ThirdSeparator, Me.ImportItem})
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(179, 176)
        '
        'NewItem
        '
        Me.NewItem.Name = "NewItem"
        Me.NewItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewItem.Size = New System.Drawing.Size(178, 22)
        Me.NewItem.Text = "&New"
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "FirstSeparator"
        Me.FirstSeparator.Size = New System.Drawing.Size(175, 6)
        '
        'PreviewItem
        '
        Me.PreviewItem.Name = "PreviewItem"
        Me.PreviewItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PreviewItem.Size = New System.Drawing.Size(178, 22)
        Me.PreviewItem.Text = "P&review"
        '
        'ApplyItem
        '
        Me.ApplyItem.Name = "ApplyItem"
        Me.ApplyItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ApplyItem.Size = New System.Drawing.Size(178, 22)
        Me.ApplyItem.Text = "A&pply"
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "SecondSeparator"
        Me.SecondSeparator.Size = New System.Drawing.Size(175, 6)
        '
        'DeleteItem
        '
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.DeleteItem.Size = New System.Drawing.Size(178, 22)
        Me.DeleteItem.Text = "&Delete..."
        '
        'EditItem
        '
        Me.EditItem.Name = "EditItem"
        Me.EditItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.EditItem.Size = New System.Drawing.Size(178, 22)
        Me.EditItem.Text = "&Edit..."
        '
        'ValidateItem
        '
        Me.ValidateItem.Name = "ValidateItem"
        Me.ValidateItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ValidateItem.Size = New System.Drawing.Size(178, 22)
        Me.ValidateItem.Text = "&Validate"
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = "ThirdSeparator"
        Me.ThirdSeparator.Size = New System.Drawing.Size(175, 6)
        '
        'ImportItem
        '
        Me.ImportItem.Name = "ImportItem"
        Me.ImportItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ImportItem.Size = New System.Drawing.Size(178, 22)
        Me.ImportItem.Text = "&Import..."
        '
        'ProfileWorker
        '
        Me.ProfileWorker.WorkerSupportsCancellation = True
        '
        'HeaderMain
        '
        Me.HeaderMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderMain.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.HeaderMain.Location = New System.Drawing.Point(0, 0)
        Me.HeaderMain.Name = "HeaderMain"
        Me.HeaderMain.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.HeaderMain.Size = New System.Drawing.Size(684, 47)
        Me.HeaderMain.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.ExpertTracking
        Me.HeaderMain.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.HeaderMain.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 3, -1, 3)
        Me.HeaderMain.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderMain.TabIndex = 0
        Me.HeaderMain.TabStop = False
        Me.HeaderMain.Values.Description = String.Empty
        Me.HeaderMain.Values.Heading = "Profiles"
        Me.HeaderMain.Values.Image = CType(resources.GetObject("HdrMain.Values.Image"), System.Drawing.Image)
        '
        'ImportDialog
        '
        Me.ImportDialog.DefaultExt = "ssp"
        Me.ImportDialog.Filter = "ServicesOptimizer profiles (*.ssp)|*.ssp|All files (*.*)|*.*"
        Me.ImportDialog.Title = "Select a profile file for import"
        '
        'ProfileBox
        '
        Me.ProfileBox.AllowButtonSpecToolTips = True
        Me.ProfileBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ProfileBox.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ImportButton, Me.ThirdSeparatorButton, Me.ValidateButton, Me.EditButton, Me.DeleteButton, Me.SecondSeparatorButton, Me.ApplyButton, Me.PreviewButton, Me.FirstSeparatorButton, Me.NewButton})
        Me.ProfileBox.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient
        Me.ProfileBox.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.ControlClient
        Me.ProfileBox.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.ProfileBox.HeaderVisibleSecondary = False
        Me.ProfileBox.Location = New System.Drawing.Point(22, 150)
        Me.ProfileBox.Name = "ProfileBox"
        Me.ProfileBox.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        '
        'ProfileBox.Panel
        '
        Me.ProfileBox.Panel.Controls.Add(Me.ProfileList)
        Me.ProfileBox.Size = New System.Drawing.Size(640, 370)
        Me.ProfileBox.StateNormal.Border.Rounding = 2
        Me.ProfileBox.StateNormal.HeaderPrimary.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.QuarterPhase
        Me.ProfileBox.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.ProfileBox.TabIndex = 1
        Me.ProfileBox.ValuesPrimary.Heading = String.Empty
        Me.ProfileBox.ValuesPrimary.Image = Nothing
        '
        'ImportButton
        '
        Me.ImportButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.ImportButton.Image = CType(resources.GetObject("BtnImport.Image"), System.Drawing.Image)
        Me.ImportButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.InputControl
        Me.ImportButton.Text = "Import..."
        Me.ImportButton.ToolTipBody = "Import a profile [Ctrl + I]."
        Me.ImportButton.UniqueName = String.Empty
        '
        'ThirdSeparatorButton
        '
        Me.ThirdSeparatorButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.ThirdSeparatorButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.ThirdSeparatorButton.Text = " │ "
        Me.ThirdSeparatorButton.UniqueName = String.Empty
        '
        'ValidateButton
        '
        Me.ValidateButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.ValidateButton.Image = CType(resources.GetObject("BtnValidate.Image"), System.Drawing.Image)
        Me.ValidateButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.InputControl
        Me.ValidateButton.Text = "Validate"
        Me.ValidateButton.ToolTipBody = "Validate the selected profile."
        Me.ValidateButton.UniqueName = String.Empty
        '
        'EditButton
        '
        Me.EditButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.EditButton.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.EditButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.InputControl
        Me.EditButton.Text = "Edit..."
        Me.EditButton.ToolTipBody = "Edit the selected profile [Ctrl + E]." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It's recomme" & _
            "nded to make a snapshot before editing."
        Me.EditButton.UniqueName = String.Empty
        '
        'DeleteButton
        '
        Me.DeleteButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.DeleteButton.Image = CType(resources.GetObject("BtnDelete.Image"), System.Drawing.Image)
        Me.DeleteButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.InputControl
        Me.DeleteButton.Text = "Delete..."
        Me.DeleteButton.ToolTipBody = "Delete the selected profile [Ctrl + V]."
        Me.DeleteButton.UniqueName = String.Empty
        '
        'SecondSeparatorButton
        '
        Me.SecondSeparatorButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.SecondSeparatorButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.SecondSeparatorButton.Text = " │ "
        Me.SecondSeparatorButton.UniqueName = String.Empty
        '
        'ApplyButton
        '
        Me.ApplyButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.ApplyButton.Image = CType(resources.GetObject("BtnApply.Image"), System.Drawing.Image)
        Me.ApplyButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.InputControl
        Me.ApplyButton.Text = "Apply"
        Me.ApplyButton.ToolTipBody = "Apply the selected profile [Ctrl + A]."
        Me.ApplyButton.UniqueName = String.Empty
        '
        'PreviewButton
        '
        Me.PreviewButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.PreviewButton.Image = CType(resources.GetObject("BtnPreview.Image"), System.Drawing.Image)
        Me.PreviewButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.InputControl
        Me.PreviewButton.Text = "Preview"
        Me.PreviewButton.ToolTipBody = "Preview the selected profile [Ctrl + P]."
        Me.PreviewButton.UniqueName = String.Empty
        '
        'FirstSeparatorButton
        '
        Me.FirstSeparatorButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.FirstSeparatorButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.FirstSeparatorButton.Text = " │ "
        Me.FirstSeparatorButton.UniqueName = String.Empty
        '
        'NewButton
        '
        Me.NewButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.NewButton.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.NewButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.InputControl
        Me.NewButton.Text = "New..."
        Me.NewButton.ToolTipBody = "Create a new profile [Ctrl + N]."
        Me.NewButton.UniqueName = String.Empty
        '
        'ProfileList
        '
        Me.ProfileList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProfileList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ProfilesColumn, Me.VersionColumn, Me.DateColumn, Me.DescriptionColumn})
        Me.ProfileList.ContextMenuStrip = Me.MainMenu
        Me.ProfileList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProfileList.FullRowSelect = True
        Me.ProfileList.GridLines = True
        Me.ProfileList.Location = New System.Drawing.Point(0, 0)
        Me.ProfileList.MultiSelect = False
        Me.ProfileList.Name = "ProfileList"
        Me.ProfileList.Size = New System.Drawing.Size(636, 333)
        Me.ProfileList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ProfileList.TabIndex = 1
        Me.ProfileList.UseCompatibleStateImageBehavior = False
        Me.ProfileList.View = System.Windows.Forms.View.Details
        '
        'ProfilesColumn
        '
        Me.ProfilesColumn.Text = "Profile"
        Me.ProfilesColumn.Width = 135
        '
        'VersionColumn
        '
        Me.VersionColumn.Text = "Version"
        Me.VersionColumn.Width = 90
        '
        'DateColumn
        '
        Me.DateColumn.Text = "Last modified"
        Me.DateColumn.Width = 135
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Text = "Description"
        Me.DescriptionColumn.Width = 260
        '
        'LblIntro
        '
        Me.LblIntro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIntro.Location = New System.Drawing.Point(18, 65)
        Me.LblIntro.Name = "LblIntro"
        Me.LblIntro.Size = New System.Drawing.Size(645, 70)
        Me.LblIntro.TabIndex = 0
        Me.LblIntro.Text = resources.GetString("LblIntro.Text")
        '
        'StatusBar
        '
        Me.StatusBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CountLabel})
        Me.StatusBar.Location = New System.Drawing.Point(0, 542)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(684, 22)
        Me.StatusBar.SizingGrip = False
        Me.StatusBar.TabIndex = 0
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.SystemColors.Control
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(103, 17)
        Me.CountLabel.Text = "Profiles: 0 / 0"
        '
        'FrmProfiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(684, 564)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.ProfileBox)
        Me.Controls.Add(Me.LblIntro)
        Me.Controls.Add(Me.HeaderMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(700, 600)
        Me.Name = "FrmProfiles"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Profiles"
        Me.MainMenu.ResumeLayout(False)
        CType(Me.ProfileBox.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProfileBox.Panel.ResumeLayout(False)
        CType(Me.ProfileBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProfileBox.ResumeLayout(False)
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProfileWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents HeaderMain As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents ImportDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MainMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PreviewItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApplyItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ValidateItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProfileBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ImportButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ThirdSeparatorButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ValidateButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents EditButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents DeleteButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents SecondSeparatorButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ApplyButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents PreviewButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents FirstSeparatorButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents NewButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ProfileList As System.Windows.Forms.ListView
    Friend WithEvents ProfilesColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents VersionColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DescriptionColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents LblIntro As System.Windows.Forms.Label
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents CountLabel As System.Windows.Forms.ToolStripStatusLabel
End Class
End Namespace
