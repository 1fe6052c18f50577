Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSrvcMngr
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
        Me.components = New System.ComponentModel.Container
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup(":::RUNNING:::", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup(":::OTHER:::", System.Windows.Forms.HorizontalAlignment.Left)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSrvcMngr))
        Me.MainContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator
        Me.StartMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PauseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResumeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestartMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SearchMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator3 = New System.Windows.Forms.ToolStripSeparator
        Me.BackupMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartupMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AutomaticMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManualMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DisabledMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MainHeader = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.HighlightButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny
        Me.MainHeaderGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.BackupButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.SearchButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.Separator2Button = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.DeleteButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.StartupButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.PauseButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.StopButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.StartButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.Separator1Button = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.NewButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
        Me.SplitPanel = New System.Windows.Forms.SplitContainer
        Me.ServicesList = New System.Windows.Forms.ListView
        Me.DisplayNameColumn = New System.Windows.Forms.ColumnHeader
        Me.NameColumn = New System.Windows.Forms.ColumnHeader
        Me.StatusColumn = New System.Windows.Forms.ColumnHeader
        Me.StartupColumn = New System.Windows.Forms.ColumnHeader
        Me.CompanyColumn = New System.Windows.Forms.ColumnHeader
        Me.ServiceInfoText = New System.Windows.Forms.TextBox
        Me.ServiceInfoHeader = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.WaitTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ServicesStatusBar = New System.Windows.Forms.StatusStrip
        Me.ServiceCountLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.MainContextMenu.SuspendLayout()
        Me.StartupMenu.SuspendLayout()
        CType(Me.MainHeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainHeaderGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainHeaderGroup.Panel.SuspendLayout()
        Me.MainHeaderGroup.SuspendLayout()
        CType(Me.SplitPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitPanel.Panel1.SuspendLayout()
        Me.SplitPanel.Panel2.SuspendLayout()
        Me.SplitPanel.SuspendLayout()
        Me.ServicesStatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainContextMenu
        '
        Me.MainContextMenu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MainContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewMenuItem, Me.Separator1, Me.StartMenuItem, Me.StopMenuItem, Me.PauseMenuItem, Me.ResumeMenuItem, Me.RestartMenuItem, Me.DeleteMenuItem, Me.Separator2, Me.SearchMenuItem, Me.ExportMenuItem, Me.RefreshMenuItem, Me.Separator3, Me.BackupMenuItem})
        Me.MainContextMenu.Name = "MainContextMenu"
        Me.MainContextMenu.Size = New System.Drawing.Size(182, 264)
        '
        'NewMenuItem
        '
        Me.NewMenuItem.Name = "NewMenuItem"
        Me.NewMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.NewMenuItem.Text = "New Backup"
        '
        'Separator1
        '
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Size = New System.Drawing.Size(178, 6)
        '
        'StartMenuItem
        '
        Me.StartMenuItem.Name = "StartMenuItem"
        Me.StartMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.StartMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.StartMenuItem.Text = ResourceStrings.GetResourceString(-182640393)
        '
        'StopMenuItem
        '
        Me.StopMenuItem.Name = "StopMenuItem"
        Me.StopMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.StopMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.StopMenuItem.Text = ResourceStrings.GetResourceString(-182640623)
        '
        'PauseMenuItem
        '
        Me.PauseMenuItem.Name = "PauseMenuItem"
        Me.PauseMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PauseMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.PauseMenuItem.Text = ResourceStrings.GetResourceString(-182640597)
        '
        'ResumeMenuItem
        '
        Me.ResumeMenuItem.Name = "ResumeMenuItem"
        Me.ResumeMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ResumeMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ResumeMenuItem.Text = ResourceStrings.GetResourceString(-182640569)
        '
        'RestartMenuItem
        '
        Me.RestartMenuItem.Name = "RestartMenuItem"
        Me.RestartMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.RestartMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.RestartMenuItem.Text = ResourceStrings.GetResourceString(-182640539)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.DeleteMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.DeleteMenuItem.Text = ResourceStrings.GetResourceString(-182644026)
        '
        'Separator2
        '
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Size = New System.Drawing.Size(178, 6)
        '
        'SearchMenuItem
        '
        Me.SearchMenuItem.Name = "SearchMenuItem"
        Me.SearchMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SearchMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.SearchMenuItem.Text = ResourceStrings.GetResourceString(-182640253)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Name = "ExportMenuItem"
        Me.ExportMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExportMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ExportMenuItem.Text = ResourceStrings.GetResourceString(-182640226)
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Name = "RefreshMenuItem"
        Me.RefreshMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.RefreshMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.RefreshMenuItem.Text = ResourceStrings.GetResourceString(-182640196)
        '
        'Separator3
        '
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Size = New System.Drawing.Size(178, 6)
        '
        'BackupMenuItem
        '
        Me.BackupMenuItem.Name = "BackupMenuItem"
        Me.BackupMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BackupMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.BackupMenuItem.Text = ResourceStrings.GetResourceString(-182640166)
        '
        'StartupMenu
        '
        Me.StartupMenu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.StartupMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutomaticMenuItem, Me.ManualMenuItem, Me.DisabledMenuItem})
        Me.StartupMenu.Name = "StartupMenu"
        Me.StartupMenu.Size = New System.Drawing.Size(131, 70)
        '
        'AutomaticMenuItem
        '
        Me.AutomaticMenuItem.Name = "AutomaticMenuItem"
        Me.AutomaticMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.AutomaticMenuItem.Text = "Automatic"
        '
        'ManualMenuItem
        '
        Me.ManualMenuItem.Name = "ManualMenuItem"
        Me.ManualMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.ManualMenuItem.Text = "Manual"
        '
        'DisabledMenuItem
        '
        Me.DisabledMenuItem.Name = "DisabledMenuItem"
        Me.DisabledMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.DisabledMenuItem.Text = "Disabled"
        '
        'MainHeader
        '
        Me.MainHeader.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.HighlightButton})
        Me.MainHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainHeader.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.MainHeader.Location = New System.Drawing.Point(0, 0)
        Me.MainHeader.Name = "MainHeader"
        Me.MainHeader.PaletteMode = CType(7, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.MainHeader.Size = New System.Drawing.Size(694, 47)
        Me.MainHeader.StateNormal.Back.ColorStyle = CType(33, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.MainHeader.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.MainHeader.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 3, -1, 3)
        Me.MainHeader.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainHeader.TabIndex = 0
        Me.MainHeader.TabStop = False
        Me.MainHeader.Values.Description = String.Empty
        Me.MainHeader.Values.Heading = ResourceStrings.GetResourceString(-182640337)
        Me.MainHeader.Values.Image = CType(resources.GetObject("HdrMain.Values.Image"), System.Drawing.Image)
        '
        'HighlightButton
        '
        Me.HighlightButton.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Unchecked
        Me.HighlightButton.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182640313)), System.Drawing.Image)
        Me.HighlightButton.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.HighlightButton.Text = ResourceStrings.GetResourceString(-182640290)
        Me.HighlightButton.UniqueName = String.Empty
        '
        'MainHeaderGroup
        '
        Me.MainHeaderGroup.AllowButtonSpecToolTips = True
        Me.MainHeaderGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainHeaderGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.BackupButton, Me.SearchButton, Me.Separator2Button, Me.DeleteButton, Me.StartupButton, Me.PauseButton, Me.StopButton, Me.StartButton, Me.Separator1Button, Me.NewButton})
        Me.MainHeaderGroup.GroupBackStyle = CType(35, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.MainHeaderGroup.GroupBorderStyle = CType(23, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.MainHeaderGroup.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.MainHeaderGroup.HeaderVisibleSecondary = False
        Me.MainHeaderGroup.Location = New System.Drawing.Point(12, 55)
        Me.MainHeaderGroup.Name = "MainHeaderGroup"
        Me.MainHeaderGroup.PaletteMode = CType(7, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.MainHeaderGroup.Panel.Controls.Add(Me.SplitPanel)
        Me.MainHeaderGroup.Size = New System.Drawing.Size(670, 498)
        Me.MainHeaderGroup.StateNormal.Back.ColorStyle = CType(29, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.MainHeaderGroup.StateNormal.Border.DrawBorders = CType(((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.MainHeaderGroup.StateNormal.Border.Rounding = 2
        Me.MainHeaderGroup.StateNormal.HeaderPrimary.Back.ColorStyle = CType(11, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.MainHeaderGroup.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.MainHeaderGroup.TabIndex = 1
        Me.MainHeaderGroup.ValuesPrimary.Heading = String.Empty
        Me.MainHeaderGroup.ValuesPrimary.Image = Nothing
        '
        'BackupButton
        '
        Me.BackupButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.BackupButton.Image = CType(resources.GetObject("BtnBackup.Image"), System.Drawing.Image)
        Me.BackupButton.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.BackupButton.Text = ResourceStrings.GetResourceString(-182639996)
        Me.BackupButton.ToolTipBody = ResourceStrings.GetResourceString(-182639979)
        Me.BackupButton.UniqueName = String.Empty
        '
        'SearchButton
        '
        Me.SearchButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.SearchButton.Image = CType(resources.GetObject("BtnSearch.Image"), System.Drawing.Image)
        Me.SearchButton.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.SearchButton.Text = ResourceStrings.GetResourceString(-182639939)
        Me.SearchButton.ToolTipBody = ResourceStrings.GetResourceString(-182639926)
        Me.SearchButton.UniqueName = String.Empty
        '
        'Separator2Button
        '
        Me.Separator2Button.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.Separator2Button.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.Separator2Button.Text = "S1"
        Me.Separator2Button.UniqueName = String.Empty
        '
        'DeleteButton
        '
        Me.DeleteButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.DeleteButton.Image = CType(resources.GetObject("BtnDelete.Image"), System.Drawing.Image)
        Me.DeleteButton.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.DeleteButton.Text = ResourceStrings.GetResourceString(-182643491)
        Me.DeleteButton.ToolTipBody = ResourceStrings.GetResourceString(-182640128)
        Me.DeleteButton.UniqueName = String.Empty
        '
        'StartupButton
        '
        Me.StartupButton.ContextMenuStrip = Me.StartupMenu
        Me.StartupButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.StartupButton.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182640079)), System.Drawing.Image)
        Me.StartupButton.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.StartupButton.Text = "Set selected service startup type"
        Me.StartupButton.ToolTipBody = "Click here and hold mouse button down to select startup type."
        Me.StartupButton.UniqueName = String.Empty
        '
        'PauseButton
        '
        Me.PauseButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.PauseButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.PauseButton.Image = CType(resources.GetObject("BtnPause.Image"), System.Drawing.Image)
        Me.PauseButton.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.PauseButton.Text = "Pause selected service"
        Me.PauseButton.ToolTipBody = "Pause selected service."
        Me.PauseButton.UniqueName = String.Empty
        '
        'StopButton
        '
        Me.StopButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.StopButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.StopButton.Image = CType(resources.GetObject("BtnStop.Image"), System.Drawing.Image)
        Me.StopButton.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.StopButton.Text = ResourceStrings.GetResourceString(-182639629)
        Me.StopButton.ToolTipBody = ResourceStrings.GetResourceString(-182639618)
        Me.StopButton.UniqueName = String.Empty
        '
        'StartButton
        '
        Me.StartButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.StartButton.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.StartButton.Image = CType(resources.GetObject("BtnStart.Image"), System.Drawing.Image)
        Me.StartButton.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.StartButton.Text = ResourceStrings.GetResourceString(-182639801)
        Me.StartButton.ToolTipBody = ResourceStrings.GetResourceString(-182639787)
        Me.StartButton.UniqueName = String.Empty
        '
        'Separator1Button
        '
        Me.Separator1Button.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.Separator1Button.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.Separator1Button.Text = "S1"
        Me.Separator1Button.UniqueName = String.Empty
        '
        'NewButton
        '
        Me.NewButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.NewButton.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.NewButton.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.NewButton.Text = ResourceStrings.GetResourceString(-182639474)
        Me.NewButton.ToolTipBody = ResourceStrings.GetResourceString(-182639454)
        Me.NewButton.UniqueName = String.Empty
        '
        'SplitPanel
        '
        Me.SplitPanel.BackColor = System.Drawing.Color.White
        Me.SplitPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitPanel.Location = New System.Drawing.Point(0, 0)
        Me.SplitPanel.Name = "SplitPanel"
        Me.SplitPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitPanel.Panel1
        '
        Me.SplitPanel.Panel1.Controls.Add(Me.ServicesList)
        Me.SplitPanel.Panel1MinSize = 250
        '
        'SplitPanel.Panel2
        '
        Me.SplitPanel.Panel2.Controls.Add(Me.ServiceInfoText)
        Me.SplitPanel.Panel2.Controls.Add(Me.ServiceInfoHeader)
        Me.SplitPanel.Size = New System.Drawing.Size(666, 461)
        Me.SplitPanel.SplitterDistance = 333
        Me.SplitPanel.SplitterWidth = 2
        Me.SplitPanel.TabIndex = 1
        Me.SplitPanel.TabStop = False
        '
        'ServicesList
        '
        Me.ServicesList.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.ServicesList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ServicesList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DisplayNameColumn, Me.NameColumn, Me.StatusColumn, Me.StartupColumn, Me.CompanyColumn})
        Me.ServicesList.ContextMenuStrip = Me.MainContextMenu
        Me.ServicesList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServicesList.FullRowSelect = True
        Me.ServicesList.GridLines = True
        ListViewGroup1.Header = ":::RUNNING:::"
        ListViewGroup1.Name = "LvgRunning"
        ListViewGroup2.Header = ":::OTHER:::"
        ListViewGroup2.Name = "LvgOther"
        Me.ServicesList.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2})
        Me.ServicesList.LabelWrap = False
        Me.ServicesList.Location = New System.Drawing.Point(0, 0)
        Me.ServicesList.MultiSelect = False
        Me.ServicesList.Name = "ServicesList"
        Me.ServicesList.Size = New System.Drawing.Size(666, 333)
        Me.ServicesList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ServicesList.TabIndex = 1
        Me.ServicesList.UseCompatibleStateImageBehavior = False
        Me.ServicesList.View = System.Windows.Forms.View.Details
        '
        'DisplayNameColumn
        '
        Me.DisplayNameColumn.Text = "Service Name"
        Me.DisplayNameColumn.Width = 220
        '
        'NameColumn
        '
        Me.NameColumn.Text = "Program"
        Me.NameColumn.Width = 110
        '
        'StatusColumn
        '
        Me.StatusColumn.Text = "Status"
        Me.StatusColumn.Width = 80
        '
        'StartupColumn
        '
        Me.StartupColumn.Text = "Startup Type"
        Me.StartupColumn.Width = 85
        '
        'CompanyColumn
        '
        Me.CompanyColumn.Text = "Company"
        Me.CompanyColumn.Width = 110
        '
        'ServiceInfoText
        '
        Me.ServiceInfoText.BackColor = System.Drawing.Color.White
        Me.ServiceInfoText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ServiceInfoText.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ServiceInfoText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServiceInfoText.ForeColor = System.Drawing.Color.Black
        Me.ServiceInfoText.Location = New System.Drawing.Point(0, 26)
        Me.ServiceInfoText.Multiline = True
        Me.ServiceInfoText.Name = "ServiceInfoText"
        Me.ServiceInfoText.ReadOnly = True
        Me.ServiceInfoText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ServiceInfoText.Size = New System.Drawing.Size(666, 100)
        Me.ServiceInfoText.TabIndex = 0
        Me.ServiceInfoText.TabStop = False
        '
        'ServiceInfoHeader
        '
        Me.ServiceInfoHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.ServiceInfoHeader.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.ServiceInfoHeader.Location = New System.Drawing.Point(0, 0)
        Me.ServiceInfoHeader.Name = "ServiceInfoHeader"
        Me.ServiceInfoHeader.PaletteMode = CType(7, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.ServiceInfoHeader.Size = New System.Drawing.Size(666, 26)
        Me.ServiceInfoHeader.StateNormal.Back.ColorStyle = CType(11, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.ServiceInfoHeader.StateNormal.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.ServiceInfoHeader.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServiceInfoHeader.TabIndex = 0
        Me.ServiceInfoHeader.TabStop = False
        Me.ServiceInfoHeader.Values.Description = String.Empty
        Me.ServiceInfoHeader.Values.Heading = "Selected Service Information"
        Me.ServiceInfoHeader.Values.Image = Nothing
        '
        'WaitTimer
        '
        Me.WaitTimer.Interval = 500
        '
        'ServicesStatusBar
        '
        Me.ServicesStatusBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ServicesStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ServiceCountLabel})
        Me.ServicesStatusBar.Location = New System.Drawing.Point(0, 565)
        Me.ServicesStatusBar.Name = "ServicesStatusBar"
        Me.ServicesStatusBar.Size = New System.Drawing.Size(694, 22)
        Me.ServicesStatusBar.SizingGrip = False
        Me.ServicesStatusBar.TabIndex = 0
        '
        'ServiceCountLabel
        '
        Me.ServiceCountLabel.BackColor = System.Drawing.SystemColors.Control
        Me.ServiceCountLabel.Name = "ServiceCountLabel"
        Me.ServiceCountLabel.Size = New System.Drawing.Size(113, 17)
        Me.ServiceCountLabel.Text = "Services in list: 0"
        '
        'FrmSrvcMngr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(694, 587)
        Me.Controls.Add(Me.ServicesStatusBar)
        Me.Controls.Add(Me.MainHeaderGroup)
        Me.Controls.Add(Me.MainHeader)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(710, 625)
        Me.Name = "FrmSrvcMngr"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Services Optimizer"
        Me.MainContextMenu.ResumeLayout(False)
        Me.StartupMenu.ResumeLayout(False)
        CType(Me.MainHeaderGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainHeaderGroup.Panel.ResumeLayout(False)
        CType(Me.MainHeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainHeaderGroup.ResumeLayout(False)
        Me.SplitPanel.Panel1.ResumeLayout(False)
        Me.SplitPanel.Panel2.ResumeLayout(False)
        Me.SplitPanel.Panel2.PerformLayout()
        CType(Me.SplitPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitPanel.ResumeLayout(False)
        Me.ServicesStatusBar.ResumeLayout(False)
        Me.ServicesStatusBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StartupMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AutomaticMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManualMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisabledMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StartMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MainHeader As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents MainHeaderGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents StartButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents StopButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents StartupButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents DeleteButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents SearchButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents BackupButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents NewButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents PauseButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents SplitPanel As System.Windows.Forms.SplitContainer
    Friend WithEvents ServicesList As System.Windows.Forms.ListView
    Friend WithEvents DisplayNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents NameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents StartupColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents CompanyColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ServiceInfoText As System.Windows.Forms.TextBox
    Friend WithEvents ServiceInfoHeader As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents Separator2Button As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents Separator1Button As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents NewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WaitTimer As System.Windows.Forms.Timer
    Friend WithEvents ServicesStatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents ServiceCountLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents HighlightButton As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents PauseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResumeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestartMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
