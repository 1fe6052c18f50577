Namespace ServicesOptimizer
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
        Me.Header = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.WebsiteSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.SupportSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.LicenseSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.HelpSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.MdiController = New SelneTo.Components.MdiClientController()
        Me.Manager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.ProgressWorker = New System.ComponentModel.BackgroundWorker()
        Me.MainContextMenu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.ContextMenuItems = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.ServicesManagerMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.FirstSeparator = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.DiagnosticsMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.OpenFolderMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.SecondSeparator = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.ReadmeMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.ForumMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.CreditsMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SecondWorker = New System.ComponentModel.BackgroundWorker()
        Me.ThirdWorker = New System.ComponentModel.BackgroundWorker()
        Me.SecondGroup = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.ProfilesButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ProfileDemoButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.AboutButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GameModeButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ManualButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.AutoButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OptionsButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.HomeButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.Group = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.DropButton = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.StatusGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.StatusCollapseButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.FirstTracker = New Tracker.Tracker()
        Me.SecondTracker = New Tracker.Tracker()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.FifthLabel = New System.Windows.Forms.Label()
        Me.SixthLabel = New System.Windows.Forms.Label()
        Me.ThirdTracker = New Tracker.Tracker()
        Me.SettingsGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SettingsCollapseButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ExportDetailsStatusLabel = New System.Windows.Forms.Label()
        Me.AutoUpdateStatusLabel = New System.Windows.Forms.Label()
        Me.NinthLabel = New System.Windows.Forms.Label()
        Me.TenthLabel = New System.Windows.Forms.Label()
        Me.EleventhLabel = New System.Windows.Forms.Label()
        Me.TwelfthLabel = New System.Windows.Forms.Label()
        Me.AutoSnapshotsStatusLabel = New System.Windows.Forms.Label()
        Me.UsageProfileStatusLabel = New System.Windows.Forms.Label()
        Me.QuickButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SecondButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ThirdButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.UsageProfileButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TipsGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.PreviousTipButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.NextTipButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.TipsCollapseButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.Picture = New System.Windows.Forms.PictureBox()
        Me.WrapLabel = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel()
        Me.ThirdSeparator = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.FadeTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondGroup.Panel.SuspendLayout()
        Me.SecondGroup.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.Group, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group.Panel.SuspendLayout()
        Me.Group.SuspendLayout()
        Me.HeaderPanel.SuspendLayout()
        CType(Me.StatusGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusGroup.Panel.SuspendLayout()
        Me.StatusGroup.SuspendLayout()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsGroup.Panel.SuspendLayout()
        Me.SettingsGroup.SuspendLayout()
        CType(Me.TipsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipsGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TipsGroup.Panel.SuspendLayout()
        Me.TipsGroup.SuspendLayout()
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Header
        '
        Me.Header.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.WebsiteSpec, Me.SupportSpec, Me.LicenseSpec, Me.HelpSpec})
        Me.Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header.Location = New System.Drawing.Point(0, 0)
        Me.Header.Name = ResourceStrings.GetResourceString(-182628527)
        Me.Header.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.Header.Size = New System.Drawing.Size(934, 56)
        Me.Header.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear50
        Me.Header.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.Header.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 5, -1, 5)
        Me.Header.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Header.TabIndex = 0
        Me.Header.TabStop = False
        Me.Header.Values.Description = String.Empty
        Me.Header.Values.Heading = ResourceStrings.GetResourceString(-182623564)
        Me.Header.Values.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182624433)), System.Drawing.Image)
        '
        'WebsiteSpec
        '
        Me.WebsiteSpec.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623533)), System.Drawing.Image)
        Me.WebsiteSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Gallery
        Me.WebsiteSpec.Text = ResourceStrings.GetResourceString(-182623509)
        Me.WebsiteSpec.UniqueName = String.Empty
        '
        'SupportSpec
        '
        Me.SupportSpec.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623493)), System.Drawing.Image)
        Me.SupportSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Gallery
        Me.SupportSpec.Text = ResourceStrings.GetResourceString(-182623728)
        Me.SupportSpec.UniqueName = String.Empty
        '
        'LicenseSpec
        '
        Me.LicenseSpec.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623711)), System.Drawing.Image)
        Me.LicenseSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Gallery
        Me.LicenseSpec.Text = ResourceStrings.GetResourceString(-182623690)
        Me.LicenseSpec.UniqueName = String.Empty
        '
        'HelpSpec
        '
        Me.HelpSpec.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623673)), System.Drawing.Image)
        Me.HelpSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Gallery
        Me.HelpSpec.Text = ResourceStrings.GetResourceString(-182623653)
        Me.HelpSpec.UniqueName = String.Empty
        '
        'MdiController
        '
        Me.MdiController.AutoScroll = False
        Me.MdiController.BackColor = System.Drawing.Color.White
        Me.MdiController.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MdiController.ParentForm = Me
        '
        'Manager
        '
        Me.Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
        '
        'ProgressWorker
        '
        Me.ProgressWorker.WorkerReportsProgress = True
        Me.ProgressWorker.WorkerSupportsCancellation = True
        '
        'ContextMenu
        '
        Me.MainContextMenu.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.ContextMenuItems})
        Me.MainContextMenu.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'ContextMenuItems
        '
        Me.ContextMenuItems.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.ServicesManagerMenuItem, Me.FirstSeparator, Me.DiagnosticsMenuItem, Me.OpenFolderMenuItem, Me.SecondSeparator, Me.ReadmeMenuItem, Me.ForumMenuItem, Me.CreditsMenuItem})
        '
        'ServicesManagerMenuItem
        '
        Me.ServicesManagerMenuItem.Text = ResourceStrings.GetResourceString(-182623641)
        '
        'DiagnosticsMenuItem
        '
        Me.DiagnosticsMenuItem.Text = ResourceStrings.GetResourceString(-182623624)
        '
        'OpenFolderMenuItem
        '
        Me.OpenFolderMenuItem.Text = ResourceStrings.GetResourceString(-182623346)
        '
        'ReadmeMenuItem
        '
        Me.ReadmeMenuItem.Text = ResourceStrings.GetResourceString(-182623324)
        '
        'ForumMenuItem
        '
        Me.ForumMenuItem.Text = ResourceStrings.GetResourceString(-182623300)
        '
        'CreditsMenuItem
        '
        Me.CreditsMenuItem.Text = ResourceStrings.GetResourceString(-182623276)
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Enabled = True
        Me.RefreshTimer.Interval = 8000
        '
        'ThirdWorker
        '
        Me.ThirdWorker.WorkerSupportsCancellation = True
        '
        'SecondGroup
        '
        Me.SecondGroup.Dock = System.Windows.Forms.DockStyle.Left
        Me.SecondGroup.Location = New System.Drawing.Point(0, 56)
        Me.SecondGroup.Name = ResourceStrings.GetResourceString(-182623264)
        Me.SecondGroup.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        '
        'SecondGroup.Panel
        '
        Me.SecondGroup.Panel.Controls.Add(Me.ProfilesButton)
        Me.SecondGroup.Panel.Controls.Add(Me.ProfileDemoButton)
        Me.SecondGroup.Panel.Controls.Add(Me.AboutButton)
        Me.SecondGroup.Panel.Controls.Add(Me.GameModeButton)
        Me.SecondGroup.Panel.Controls.Add(Me.ManualButton)
        Me.SecondGroup.Panel.Controls.Add(Me.AutoButton)
        Me.SecondGroup.Panel.Controls.Add(Me.OptionsButton)
        Me.SecondGroup.Panel.Controls.Add(Me.HomeButton)
        Me.SecondGroup.Size = New System.Drawing.Size(275, 588)
        Me.SecondGroup.StateNormal.Back.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623250)), System.Drawing.Image)
        Me.SecondGroup.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.SecondGroup.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right
        Me.SecondGroup.TabIndex = 1
        '
        'ProfilesButton
        '
        Me.ProfilesButton.Location = New System.Drawing.Point(15, 518)
        Me.ProfilesButton.Name = ResourceStrings.GetResourceString(-182628870)
        Me.ProfilesButton.OverrideFocus.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.ProfilesButton.OverrideFocus.Border.Color1 = System.Drawing.Color.DimGray
        Me.ProfilesButton.OverrideFocus.Border.Color2 = System.Drawing.Color.DimGray
        Me.ProfilesButton.OverrideFocus.Border.Rounding = 3
        Me.ProfilesButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ProfilesButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.ProfilesButton.Size = New System.Drawing.Size(245, 58)
        Me.ProfilesButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.ProfilesButton.StateNormal.Border.Color1 = System.Drawing.Color.DimGray
        Me.ProfilesButton.StateNormal.Border.Color2 = System.Drawing.Color.DimGray
        Me.ProfilesButton.StateNormal.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassBottom
        Me.ProfilesButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ProfilesButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.ProfilesButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfilesButton.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ProfilesButton.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.ProfilesButton.StatePressed.Border.Color1 = System.Drawing.Color.DimGray
        Me.ProfilesButton.StatePressed.Border.Color2 = System.Drawing.Color.DimGray
        Me.ProfilesButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ProfilesButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.ProfilesButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfilesButton.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ProfilesButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.ProfilesButton.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.ProfilesButton.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.ProfilesButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.ProfilesButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ProfilesButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.ProfilesButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfilesButton.StateTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ProfilesButton.TabIndex = 8
        Me.ProfilesButton.Values.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182629106)), System.Drawing.Image)
        Me.ProfilesButton.Values.Text = ResourceStrings.GetResourceString(-182623467)
        '
        'ProfileDemoButton
        '
        Me.ProfileDemoButton.Location = New System.Drawing.Point(15, 446)
        Me.ProfileDemoButton.Name = ResourceStrings.GetResourceString(-182623444)
        Me.ProfileDemoButton.OverrideFocus.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.ProfileDemoButton.OverrideFocus.Border.Color1 = System.Drawing.Color.DimGray
        Me.ProfileDemoButton.OverrideFocus.Border.Color2 = System.Drawing.Color.DimGray
        Me.ProfileDemoButton.OverrideFocus.Border.Rounding = 3
        Me.ProfileDemoButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ProfileDemoButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.ProfileDemoButton.Size = New System.Drawing.Size(245, 58)
        Me.ProfileDemoButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.ProfileDemoButton.StateNormal.Border.Color1 = System.Drawing.Color.DimGray
        Me.ProfileDemoButton.StateNormal.Border.Color2 = System.Drawing.Color.DimGray
        Me.ProfileDemoButton.StateNormal.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassBottom
        Me.ProfileDemoButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ProfileDemoButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.ProfileDemoButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileDemoButton.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ProfileDemoButton.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.ProfileDemoButton.StatePressed.Border.Color1 = System.Drawing.Color.DimGray
        Me.ProfileDemoButton.StatePressed.Border.Color2 = System.Drawing.Color.DimGray
        Me.ProfileDemoButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ProfileDemoButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.ProfileDemoButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileDemoButton.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ProfileDemoButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.ProfileDemoButton.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.ProfileDemoButton.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.ProfileDemoButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.ProfileDemoButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ProfileDemoButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.ProfileDemoButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileDemoButton.StateTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ProfileDemoButton.TabIndex = 7
        Me.ProfileDemoButton.Values.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623425)), System.Drawing.Image)
        Me.ProfileDemoButton.Values.Text = ResourceStrings.GetResourceString(-182623395)
        '
        'AboutButton
        '
        Me.AboutButton.Location = New System.Drawing.Point(15, 374)
        Me.AboutButton.Name = ResourceStrings.GetResourceString(-182623370)
        Me.AboutButton.OverrideFocus.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.AboutButton.OverrideFocus.Border.Color1 = System.Drawing.Color.DimGray
        Me.AboutButton.OverrideFocus.Border.Color2 = System.Drawing.Color.DimGray
        Me.AboutButton.OverrideFocus.Border.Rounding = 3
        Me.AboutButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.AboutButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.AboutButton.Size = New System.Drawing.Size(245, 58)
        Me.AboutButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.AboutButton.StateNormal.Border.Color1 = System.Drawing.Color.DimGray
        Me.AboutButton.StateNormal.Border.Color2 = System.Drawing.Color.DimGray
        Me.AboutButton.StateNormal.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassBottom
        Me.AboutButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.AboutButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.AboutButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AboutButton.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.AboutButton.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.AboutButton.StatePressed.Border.Color1 = System.Drawing.Color.DimGray
        Me.AboutButton.StatePressed.Border.Color2 = System.Drawing.Color.DimGray
        Me.AboutButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.AboutButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.AboutButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AboutButton.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.AboutButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.AboutButton.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.AboutButton.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.AboutButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.AboutButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.AboutButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.AboutButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AboutButton.StateTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.AboutButton.TabIndex = 6
        Me.AboutButton.Values.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623096)), System.Drawing.Image)
        Me.AboutButton.Values.Text = ResourceStrings.GetResourceString(-182623063)
        '
        'GameModeButton
        '
        Me.GameModeButton.Location = New System.Drawing.Point(15, 302)
        Me.GameModeButton.Name = ResourceStrings.GetResourceString(-182623036)
        Me.GameModeButton.OverrideFocus.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.GameModeButton.OverrideFocus.Border.Color1 = System.Drawing.Color.DimGray
        Me.GameModeButton.OverrideFocus.Border.Color2 = System.Drawing.Color.DimGray
        Me.GameModeButton.OverrideFocus.Border.Rounding = 3
        Me.GameModeButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.GameModeButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.GameModeButton.Size = New System.Drawing.Size(245, 58)
        Me.GameModeButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.GameModeButton.StateNormal.Border.Color1 = System.Drawing.Color.DimGray
        Me.GameModeButton.StateNormal.Border.Color2 = System.Drawing.Color.DimGray
        Me.GameModeButton.StateNormal.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassBottom
        Me.GameModeButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.GameModeButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.GameModeButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GameModeButton.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.GameModeButton.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.GameModeButton.StatePressed.Border.Color1 = System.Drawing.Color.DimGray
        Me.GameModeButton.StatePressed.Border.Color2 = System.Drawing.Color.DimGray
        Me.GameModeButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.GameModeButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.GameModeButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GameModeButton.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.GameModeButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.GameModeButton.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.GameModeButton.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.GameModeButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.GameModeButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.GameModeButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.GameModeButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GameModeButton.StateTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.GameModeButton.TabIndex = 5
        Me.GameModeButton.Values.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623018)), System.Drawing.Image)
        Me.GameModeButton.Values.Text = ResourceStrings.GetResourceString(-182622985)
        '
        'ManualButton
        '
        Me.ManualButton.Location = New System.Drawing.Point(15, 230)
        Me.ManualButton.Name = ResourceStrings.GetResourceString(-182623220)
        Me.ManualButton.OverrideFocus.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.ManualButton.OverrideFocus.Border.Color1 = System.Drawing.Color.DimGray
        Me.ManualButton.OverrideFocus.Border.Color2 = System.Drawing.Color.DimGray
        Me.ManualButton.OverrideFocus.Border.Rounding = 3
        Me.ManualButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ManualButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.ManualButton.Size = New System.Drawing.Size(245, 58)
        Me.ManualButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.ManualButton.StateNormal.Border.Color1 = System.Drawing.Color.DimGray
        Me.ManualButton.StateNormal.Border.Color2 = System.Drawing.Color.DimGray
        Me.ManualButton.StateNormal.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassBottom
        Me.ManualButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ManualButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.ManualButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManualButton.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ManualButton.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.ManualButton.StatePressed.Border.Color1 = System.Drawing.Color.DimGray
        Me.ManualButton.StatePressed.Border.Color2 = System.Drawing.Color.DimGray
        Me.ManualButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ManualButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.ManualButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManualButton.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ManualButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.ManualButton.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.ManualButton.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.ManualButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.ManualButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ManualButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.ManualButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManualButton.StateTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.ManualButton.TabIndex = 4
        Me.ManualButton.Values.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623198)), System.Drawing.Image)
        Me.ManualButton.Values.Text = ResourceStrings.GetResourceString(-182623161)
        '
        'AutoButton
        '
        Me.AutoButton.Location = New System.Drawing.Point(15, 158)
        Me.AutoButton.Name = ResourceStrings.GetResourceString(-182623137)
        Me.AutoButton.OverrideFocus.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.AutoButton.OverrideFocus.Border.Color1 = System.Drawing.Color.DimGray
        Me.AutoButton.OverrideFocus.Border.Color2 = System.Drawing.Color.DimGray
        Me.AutoButton.OverrideFocus.Border.Rounding = 3
        Me.AutoButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.AutoButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.AutoButton.Size = New System.Drawing.Size(245, 58)
        Me.AutoButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.AutoButton.StateNormal.Border.Color1 = System.Drawing.Color.DimGray
        Me.AutoButton.StateNormal.Border.Color2 = System.Drawing.Color.DimGray
        Me.AutoButton.StateNormal.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassBottom
        Me.AutoButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.AutoButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.AutoButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoButton.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.AutoButton.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.AutoButton.StatePressed.Border.Color1 = System.Drawing.Color.DimGray
        Me.AutoButton.StatePressed.Border.Color2 = System.Drawing.Color.DimGray
        Me.AutoButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.AutoButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.AutoButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoButton.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.AutoButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.AutoButton.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.AutoButton.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.AutoButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.AutoButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.AutoButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.AutoButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoButton.StateTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.AutoButton.TabIndex = 3
        Me.AutoButton.Values.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623117)), System.Drawing.Image)
        Me.AutoButton.Values.Text = ResourceStrings.GetResourceString(-182622830)
        '
        'OptionsButton
        '
        Me.OptionsButton.Location = New System.Drawing.Point(15, 86)
        Me.OptionsButton.Name = ResourceStrings.GetResourceString(-182622801)
        Me.OptionsButton.OverrideFocus.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.OptionsButton.OverrideFocus.Border.Color1 = System.Drawing.Color.DimGray
        Me.OptionsButton.OverrideFocus.Border.Color2 = System.Drawing.Color.DimGray
        Me.OptionsButton.OverrideFocus.Border.Rounding = 3
        Me.OptionsButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.OptionsButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.OptionsButton.Size = New System.Drawing.Size(245, 58)
        Me.OptionsButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.OptionsButton.StateNormal.Border.Color1 = System.Drawing.Color.DimGray
        Me.OptionsButton.StateNormal.Border.Color2 = System.Drawing.Color.DimGray
        Me.OptionsButton.StateNormal.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassBottom
        Me.OptionsButton.StateNormal.Border.Rounding = 3
        Me.OptionsButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.OptionsButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.OptionsButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionsButton.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.OptionsButton.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.OptionsButton.StatePressed.Border.Color1 = System.Drawing.Color.DimGray
        Me.OptionsButton.StatePressed.Border.Color2 = System.Drawing.Color.DimGray
        Me.OptionsButton.StatePressed.Border.Rounding = 3
        Me.OptionsButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.OptionsButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.OptionsButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionsButton.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.OptionsButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.OptionsButton.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.OptionsButton.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.OptionsButton.StateTracking.Border.Rounding = 3
        Me.OptionsButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.OptionsButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.OptionsButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.OptionsButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionsButton.StateTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.OptionsButton.TabIndex = 2
        Me.OptionsButton.Values.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182622782)), System.Drawing.Image)
        Me.OptionsButton.Values.Text = ResourceStrings.GetResourceString(-182622748)
        '
        'HomeButton
        '
        Me.HomeButton.Location = New System.Drawing.Point(15, 14)
        Me.HomeButton.Name = ResourceStrings.GetResourceString(-182622974)
        Me.HomeButton.OverrideFocus.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.HomeButton.OverrideFocus.Border.Color1 = System.Drawing.Color.DimGray
        Me.HomeButton.OverrideFocus.Border.Color2 = System.Drawing.Color.DimGray
        Me.HomeButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.HomeButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.HomeButton.Size = New System.Drawing.Size(245, 58)
        Me.HomeButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.HomeButton.StateNormal.Border.Color1 = System.Drawing.Color.DimGray
        Me.HomeButton.StateNormal.Border.Color2 = System.Drawing.Color.DimGray
        Me.HomeButton.StateNormal.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassBottom
        Me.HomeButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.HomeButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.HomeButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HomeButton.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.HomeButton.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.HomeButton.StatePressed.Border.Color1 = System.Drawing.Color.DimGray
        Me.HomeButton.StatePressed.Border.Color2 = System.Drawing.Color.DimGray
        Me.HomeButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.HomeButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.HomeButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HomeButton.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.HomeButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.HomeButton.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.HomeButton.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.HomeButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.HomeButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.HomeButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.HomeButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HomeButton.StateTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.HomeButton.TabIndex = 1
        Me.HomeButton.Values.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182622960)), System.Drawing.Image)
        Me.HomeButton.Values.Text = ResourceStrings.GetResourceString(-182622931)
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.White
        Me.ContentPanel.Controls.Add(Me.Group)
        Me.ContentPanel.Controls.Add(Me.StatusGroup)
        Me.ContentPanel.Controls.Add(Me.SettingsGroup)
        Me.ContentPanel.Controls.Add(Me.TipsGroup)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(275, 56)
        Me.ContentPanel.Name = ResourceStrings.GetResourceString(-182622910)
        Me.ContentPanel.Size = New System.Drawing.Size(659, 588)
        Me.ContentPanel.TabIndex = 2
        '
        'Group
        '
        Me.Group.Dock = System.Windows.Forms.DockStyle.Top
        Me.Group.Location = New System.Drawing.Point(0, 0)
        Me.Group.Name = ResourceStrings.GetResourceString(-182622896)
        Me.Group.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'Group.Panel
        '
        Me.Group.Panel.Controls.Add(Me.HeaderPanel)
        Me.Group.Panel.Controls.Add(Me.FirstLabel)
        Me.Group.Panel.Controls.Add(Me.SecondLabel)
        Me.Group.Panel.Controls.Add(Me.ThirdLabel)
        Me.Group.Size = New System.Drawing.Size(659, 105)
        Me.Group.StateNormal.Back.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182622881)), System.Drawing.Image)
        Me.Group.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.Group.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.Group.TabIndex = 1
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.Transparent
        Me.HeaderPanel.Controls.Add(Me.DropButton)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.HeaderPanel.Location = New System.Drawing.Point(487, 0)
        Me.HeaderPanel.Name = ResourceStrings.GetResourceString(-182622589)
        Me.HeaderPanel.Size = New System.Drawing.Size(172, 104)
        Me.HeaderPanel.TabIndex = 1
        '
        'DropButton
        '
        Me.DropButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DropButton.KryptonContextMenu = Me.MainContextMenu
        Me.DropButton.Location = New System.Drawing.Point(20, 38)
        Me.DropButton.Name = ResourceStrings.GetResourceString(-182622576)
        Me.DropButton.OverrideDefault.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassNormalStump
        Me.DropButton.OverrideDefault.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182622555), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.DropButton.Size = New System.Drawing.Size(140, 28)
        Me.DropButton.Splitter = False
        Me.DropButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassNormalStump
        Me.DropButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182622555), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropButton.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassNormalStump
        Me.DropButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182622555), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassNormalStump
        Me.DropButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182622555), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropButton.TabIndex = 1
        Me.DropButton.Values.Text = ResourceStrings.GetResourceString(-182622543)
        '
        'FirstLabel
        '
        Me.FirstLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.BackColor = System.Drawing.Color.Transparent
        Me.FirstLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstLabel.ForeColor = System.Drawing.Color.White
        Me.FirstLabel.Location = New System.Drawing.Point(15, 40)
        Me.FirstLabel.Name = ResourceStrings.GetResourceString(-182622524)
        Me.FirstLabel.Size = New System.Drawing.Size(0, 17)
        Me.FirstLabel.TabIndex = 0
        '
        'SecondLabel
        '
        Me.SecondLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.BackColor = System.Drawing.Color.Transparent
        Me.SecondLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondLabel.ForeColor = System.Drawing.Color.White
        Me.SecondLabel.Location = New System.Drawing.Point(14, 14)
        Me.SecondLabel.Name = ResourceStrings.GetResourceString(-182622505)
        Me.SecondLabel.Size = New System.Drawing.Size(0, 17)
        Me.SecondLabel.TabIndex = 0
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ThirdLabel.AutoSize = True
        Me.ThirdLabel.BackColor = System.Drawing.Color.Transparent
        Me.ThirdLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdLabel.ForeColor = System.Drawing.Color.White
        Me.ThirdLabel.Location = New System.Drawing.Point(15, 66)
        Me.ThirdLabel.Name = ResourceStrings.GetResourceString(-182622490)
        Me.ThirdLabel.Size = New System.Drawing.Size(0, 17)
        Me.ThirdLabel.TabIndex = 0
        '
        'StatusGroup
        '
        Me.StatusGroup.AllowButtonSpecToolTips = True
        Me.StatusGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.StatusCollapseButton})
        Me.StatusGroup.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.StatusGroup.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.StatusGroup.HeaderVisibleSecondary = False
        Me.StatusGroup.Location = New System.Drawing.Point(12, 112)
        Me.StatusGroup.Name = ResourceStrings.GetResourceString(-182622471)
        Me.StatusGroup.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'StatusGroup.Panel
        '
        Me.StatusGroup.Panel.Controls.Add(Me.FirstTracker)
        Me.StatusGroup.Panel.Controls.Add(Me.SecondTracker)
        Me.StatusGroup.Panel.Controls.Add(Me.FourthLabel)
        Me.StatusGroup.Panel.Controls.Add(Me.FifthLabel)
        Me.StatusGroup.Panel.Controls.Add(Me.SixthLabel)
        Me.StatusGroup.Panel.Controls.Add(Me.ThirdTracker)
        Me.StatusGroup.Size = New System.Drawing.Size(635, 170)
        Me.StatusGroup.StateNormal.Border.Rounding = 2
        Me.StatusGroup.StateNormal.HeaderPrimary.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OneNote
        Me.StatusGroup.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.StatusGroup.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusGroup.TabIndex = 0
        Me.StatusGroup.ValuesPrimary.Heading = ResourceStrings.GetResourceString(-182622711)
        Me.StatusGroup.ValuesPrimary.Image = Nothing
        '
        'StatusCollapseButton
        '
        Me.StatusCollapseButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Form
        Me.StatusCollapseButton.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonMinimize
        Me.StatusCollapseButton.UniqueName = String.Empty
        '
        'FirstTracker
        '
        Me.FirstTracker.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FirstTracker.Grid = 15
        Me.FirstTracker.Location = New System.Drawing.Point(54, 12)
        Me.FirstTracker.Name = ResourceStrings.GetResourceString(-182622692)
        Me.FirstTracker.Size = New System.Drawing.Size(150, 90)
        Me.FirstTracker.TabIndex = 0
        Me.FirstTracker.TabStop = False
        '
        'SecondTracker
        '
        Me.SecondTracker.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SecondTracker.Grid = 15
        Me.SecondTracker.Location = New System.Drawing.Point(430, 12)
        Me.SecondTracker.Name = ResourceStrings.GetResourceString(-182622676)
        Me.SecondTracker.Size = New System.Drawing.Size(150, 90)
        Me.SecondTracker.TabIndex = 0
        Me.SecondTracker.TabStop = False
        '
        'FourthLabel
        '
        Me.FourthLabel.BackColor = System.Drawing.Color.Transparent
        Me.FourthLabel.Location = New System.Drawing.Point(51, 110)
        Me.FourthLabel.Name = ResourceStrings.GetResourceString(-182622660)
        Me.FourthLabel.Size = New System.Drawing.Size(152, 20)
        Me.FourthLabel.TabIndex = 0
        Me.FourthLabel.Text = ResourceStrings.GetResourceString(-182622644)
        '
        'FifthLabel
        '
        Me.FifthLabel.BackColor = System.Drawing.Color.Transparent
        Me.FifthLabel.Location = New System.Drawing.Point(427, 110)
        Me.FifthLabel.Name = ResourceStrings.GetResourceString(-182622620)
        Me.FifthLabel.Size = New System.Drawing.Size(152, 20)
        Me.FifthLabel.TabIndex = 0
        Me.FifthLabel.Text = ResourceStrings.GetResourceString(-182622604)
        '
        'SixthLabel
        '
        Me.SixthLabel.BackColor = System.Drawing.Color.Transparent
        Me.SixthLabel.Location = New System.Drawing.Point(239, 110)
        Me.SixthLabel.Name = ResourceStrings.GetResourceString(-182622329)
        Me.SixthLabel.Size = New System.Drawing.Size(152, 20)
        Me.SixthLabel.TabIndex = 0
        Me.SixthLabel.Text = ResourceStrings.GetResourceString(-182622313)
        '
        'ThirdTracker
        '
        Me.ThirdTracker.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ThirdTracker.Grid = 15
        Me.ThirdTracker.Location = New System.Drawing.Point(242, 12)
        Me.ThirdTracker.Name = ResourceStrings.GetResourceString(-182622293)
        Me.ThirdTracker.Size = New System.Drawing.Size(150, 90)
        Me.ThirdTracker.TabIndex = 0
        Me.ThirdTracker.TabStop = False
        '
        'SettingsGroup
        '
        Me.SettingsGroup.AllowButtonSpecToolTips = True
        Me.SettingsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SettingsGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.SettingsCollapseButton})
        Me.SettingsGroup.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.SettingsGroup.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.SettingsGroup.HeaderVisibleSecondary = False
        Me.SettingsGroup.Location = New System.Drawing.Point(12, 289)
        Me.SettingsGroup.Name = ResourceStrings.GetResourceString(-182622277)
        Me.SettingsGroup.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'SettingsGroup.Panel
        '
        Me.SettingsGroup.Panel.Controls.Add(Me.ExportDetailsStatusLabel)
        Me.SettingsGroup.Panel.Controls.Add(Me.AutoUpdateStatusLabel)
        Me.SettingsGroup.Panel.Controls.Add(Me.NinthLabel)
        Me.SettingsGroup.Panel.Controls.Add(Me.TenthLabel)
        Me.SettingsGroup.Panel.Controls.Add(Me.EleventhLabel)
        Me.SettingsGroup.Panel.Controls.Add(Me.TwelfthLabel)
        Me.SettingsGroup.Panel.Controls.Add(Me.AutoSnapshotsStatusLabel)
        Me.SettingsGroup.Panel.Controls.Add(Me.UsageProfileStatusLabel)
        Me.SettingsGroup.Panel.Controls.Add(Me.QuickButton)
        Me.SettingsGroup.Panel.Controls.Add(Me.SecondButton)
        Me.SettingsGroup.Panel.Controls.Add(Me.ThirdButton)
        Me.SettingsGroup.Panel.Controls.Add(Me.UsageProfileButton)
        Me.SettingsGroup.Size = New System.Drawing.Size(635, 175)
        Me.SettingsGroup.StateNormal.Border.Rounding = 2
        Me.SettingsGroup.StateNormal.HeaderPrimary.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OneNote
        Me.SettingsGroup.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.SettingsGroup.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsGroup.TabIndex = 0
        Me.SettingsGroup.ValuesPrimary.Heading = ResourceStrings.GetResourceString(-182622259)
        Me.SettingsGroup.ValuesPrimary.Image = Nothing
        '
        'SettingsCollapseButton
        '
        Me.SettingsCollapseButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Form
        Me.SettingsCollapseButton.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonMinimize
        Me.SettingsCollapseButton.UniqueName = String.Empty
        '
        'ExportDetailsStatusLabel
        '
        Me.ExportDetailsStatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.ExportDetailsStatusLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182622235), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportDetailsStatusLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.ExportDetailsStatusLabel.Location = New System.Drawing.Point(477, 115)
        Me.ExportDetailsStatusLabel.Name = ResourceStrings.GetResourceString(-182622224)
        Me.ExportDetailsStatusLabel.Size = New System.Drawing.Size(120, 18)
        Me.ExportDetailsStatusLabel.TabIndex = 0
        Me.ExportDetailsStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AutoUpdateStatusLabel
        '
        Me.AutoUpdateStatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.AutoUpdateStatusLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182622235), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoUpdateStatusLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.AutoUpdateStatusLabel.Location = New System.Drawing.Point(329, 115)
        Me.AutoUpdateStatusLabel.Name = ResourceStrings.GetResourceString(-182622451)
        Me.AutoUpdateStatusLabel.Size = New System.Drawing.Size(120, 18)
        Me.AutoUpdateStatusLabel.TabIndex = 0
        Me.AutoUpdateStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NinthLabel
        '
        Me.NinthLabel.AutoSize = True
        Me.NinthLabel.BackColor = System.Drawing.Color.Transparent
        Me.NinthLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NinthLabel.Location = New System.Drawing.Point(481, 95)
        Me.NinthLabel.Name = ResourceStrings.GetResourceString(-182622425)
        Me.NinthLabel.Size = New System.Drawing.Size(113, 17)
        Me.NinthLabel.TabIndex = 0
        Me.NinthLabel.Text = ResourceStrings.GetResourceString(-182622404)
        '
        'TenthLabel
        '
        Me.TenthLabel.AutoSize = True
        Me.TenthLabel.BackColor = System.Drawing.Color.Transparent
        Me.TenthLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenthLabel.Location = New System.Drawing.Point(327, 95)
        Me.TenthLabel.Name = ResourceStrings.GetResourceString(-182622379)
        Me.TenthLabel.Size = New System.Drawing.Size(130, 17)
        Me.TenthLabel.TabIndex = 0
        Me.TenthLabel.Text = ResourceStrings.GetResourceString(-182622357)
        '
        'EleventhLabel
        '
        Me.EleventhLabel.AutoSize = True
        Me.EleventhLabel.BackColor = System.Drawing.Color.Transparent
        Me.EleventhLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EleventhLabel.Location = New System.Drawing.Point(196, 95)
        Me.EleventhLabel.Name = ResourceStrings.GetResourceString(-182617979)
        Me.EleventhLabel.Size = New System.Drawing.Size(92, 17)
        Me.EleventhLabel.TabIndex = 0
        Me.EleventhLabel.Text = ResourceStrings.GetResourceString(-182624096)
        '
        'TwelfthLabel
        '
        Me.TwelfthLabel.AutoSize = True
        Me.TwelfthLabel.BackColor = System.Drawing.Color.Transparent
        Me.TwelfthLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TwelfthLabel.Location = New System.Drawing.Point(33, 95)
        Me.TwelfthLabel.Name = ResourceStrings.GetResourceString(-182617960)
        Me.TwelfthLabel.Size = New System.Drawing.Size(126, 17)
        Me.TwelfthLabel.TabIndex = 0
        Me.TwelfthLabel.Text = ResourceStrings.GetResourceString(-182628319)
        '
        'AutoSnapshotsStatusLabel
        '
        Me.AutoSnapshotsStatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.AutoSnapshotsStatusLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182622235), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoSnapshotsStatusLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.AutoSnapshotsStatusLabel.Location = New System.Drawing.Point(180, 115)
        Me.AutoSnapshotsStatusLabel.Name = ResourceStrings.GetResourceString(-182617936)
        Me.AutoSnapshotsStatusLabel.Size = New System.Drawing.Size(120, 18)
        Me.AutoSnapshotsStatusLabel.TabIndex = 0
        Me.AutoSnapshotsStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UsageProfileStatusLabel
        '
        Me.UsageProfileStatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.UsageProfileStatusLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182622235), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsageProfileStatusLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.UsageProfileStatusLabel.Location = New System.Drawing.Point(35, 115)
        Me.UsageProfileStatusLabel.Name = ResourceStrings.GetResourceString(-182617909)
        Me.UsageProfileStatusLabel.Size = New System.Drawing.Size(120, 18)
        Me.UsageProfileStatusLabel.TabIndex = 0
        Me.UsageProfileStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QuickButton
        '
        Me.QuickButton.Location = New System.Drawing.Point(501, 15)
        Me.QuickButton.Name = ResourceStrings.GetResourceString(-182617881)
        Me.QuickButton.OverrideDefault.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.OverrideDefault.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.OverrideDefault.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.OverrideFocus.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.OverrideFocus.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.QuickButton.Size = New System.Drawing.Size(70, 70)
        Me.QuickButton.StateDisabled.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.StateDisabled.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.StateDisabled.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.StateNormal.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.StatePressed.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.StatePressed.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.StateTracking.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.StateTracking.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.StateTracking.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.QuickButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.QuickButton.TabIndex = 0
        Me.QuickButton.TabStop = False
        Me.QuickButton.Values.Text = String.Empty
        '
        'SecondButton
        '
        Me.SecondButton.Location = New System.Drawing.Point(353, 15)
        Me.SecondButton.Name = ResourceStrings.GetResourceString(-182617861)
        Me.SecondButton.OverrideDefault.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.OverrideDefault.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.OverrideDefault.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.OverrideFocus.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.OverrideFocus.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.SecondButton.Size = New System.Drawing.Size(70, 70)
        Me.SecondButton.StateDisabled.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.StateDisabled.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.StateDisabled.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.StateNormal.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.StatePressed.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.StatePressed.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.StateTracking.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.StateTracking.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.StateTracking.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SecondButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.SecondButton.TabIndex = 0
        Me.SecondButton.TabStop = False
        Me.SecondButton.Values.Text = String.Empty
        '
        'ThirdButton
        '
        Me.ThirdButton.Location = New System.Drawing.Point(205, 15)
        Me.ThirdButton.Name = ResourceStrings.GetResourceString(-182618100)
        Me.ThirdButton.OverrideDefault.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.OverrideDefault.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.OverrideDefault.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.OverrideFocus.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.OverrideFocus.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.ThirdButton.Size = New System.Drawing.Size(70, 70)
        Me.ThirdButton.StateDisabled.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.StateDisabled.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.StateDisabled.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.StateNormal.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.StatePressed.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.StatePressed.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.StateTracking.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.StateTracking.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.StateTracking.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.ThirdButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.ThirdButton.TabIndex = 0
        Me.ThirdButton.TabStop = False
        Me.ThirdButton.Values.Text = String.Empty
        '
        'UsageProfileButton
        '
        Me.UsageProfileButton.Location = New System.Drawing.Point(57, 15)
        Me.UsageProfileButton.Name = ResourceStrings.GetResourceString(-182618082)
        Me.UsageProfileButton.OverrideDefault.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.OverrideDefault.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.OverrideDefault.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.OverrideFocus.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.OverrideFocus.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.UsageProfileButton.Size = New System.Drawing.Size(70, 70)
        Me.UsageProfileButton.StateDisabled.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.StateDisabled.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.StateDisabled.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.StateNormal.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.StatePressed.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.StatePressed.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.StateTracking.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.StateTracking.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.StateTracking.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.UsageProfileButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.UsageProfileButton.TabIndex = 0
        Me.UsageProfileButton.TabStop = False
        Me.UsageProfileButton.Values.Text = String.Empty
        '
        'TipsGroup
        '
        Me.TipsGroup.AllowButtonSpecToolTips = True
        Me.TipsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TipsGroup.AutoCollapseArrow = False
        Me.TipsGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.PreviousTipButton, Me.NextTipButton, Me.TipsCollapseButton})
        Me.TipsGroup.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.TipsGroup.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.TipsGroup.HeaderVisibleSecondary = False
        Me.TipsGroup.Location = New System.Drawing.Point(12, 472)
        Me.TipsGroup.Name = ResourceStrings.GetResourceString(-182618059)
        Me.TipsGroup.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'TipsGroup.Panel
        '
        Me.TipsGroup.Panel.Controls.Add(Me.Picture)
        Me.TipsGroup.Panel.Controls.Add(Me.WrapLabel)
        Me.TipsGroup.Size = New System.Drawing.Size(635, 100)
        Me.TipsGroup.StateNormal.Border.Rounding = 2
        Me.TipsGroup.StateNormal.HeaderPrimary.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OneNote
        Me.TipsGroup.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.TipsGroup.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipsGroup.TabIndex = 0
        Me.TipsGroup.ValuesPrimary.Heading = ResourceStrings.GetResourceString(-182618045)
        Me.TipsGroup.ValuesPrimary.Image = Nothing
        '
        'PreviousTipButton
        '
        Me.PreviousTipButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Form
        Me.PreviousTipButton.ToolTipBody = ResourceStrings.GetResourceString(-182618025)
        Me.PreviousTipButton.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowLeft
        Me.PreviousTipButton.UniqueName = String.Empty
        '
        'NextTipButton
        '
        Me.NextTipButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Form
        Me.NextTipButton.ToolTipBody = ResourceStrings.GetResourceString(-182618008)
        Me.NextTipButton.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowRight
        Me.NextTipButton.UniqueName = String.Empty
        '
        'TipsCollapseButton
        '
        Me.TipsCollapseButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Form
        Me.TipsCollapseButton.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonMinimize
        Me.TipsCollapseButton.UniqueName = String.Empty
        '
        'Picture
        '
        Me.Picture.BackColor = System.Drawing.Color.Transparent
        Me.Picture.ErrorImage = Nothing
        Me.Picture.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182617991)), System.Drawing.Image)
        Me.Picture.InitialImage = Nothing
        Me.Picture.Location = New System.Drawing.Point(15, 14)
        Me.Picture.Name = ResourceStrings.GetResourceString(-182617718)
        Me.Picture.Size = New System.Drawing.Size(42, 42)
        Me.Picture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture.TabIndex = 0
        Me.Picture.TabStop = False
        '
        'WrapLabel
        '
        Me.WrapLabel.AutoSize = False
        Me.WrapLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.0!)
        Me.WrapLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.WrapLabel.Location = New System.Drawing.Point(68, 19)
        Me.WrapLabel.Name = ResourceStrings.GetResourceString(-182617703)
        Me.WrapLabel.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.WrapLabel.Size = New System.Drawing.Size(530, 40)
        Me.WrapLabel.StateNormal.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.0!)
        Me.WrapLabel.UseMnemonic = False
        '
        'FadeTimer
        '
        Me.FadeTimer.Interval = 50
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(934, 644)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.SecondGroup)
        Me.Controls.Add(Me.Header)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject(ResourceStrings.GetResourceString(-182617692)), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(950, 682)
        Me.Name = ResourceStrings.GetResourceString(-182617673)
        Me.Opacity = 0R
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.GetResourceString(-182629882)
        CType(Me.SecondGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondGroup.Panel.ResumeLayout(False)
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondGroup.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.Group.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group.Panel.ResumeLayout(False)
        Me.Group.Panel.PerformLayout()
        CType(Me.Group, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group.ResumeLayout(False)
        Me.HeaderPanel.ResumeLayout(False)
        CType(Me.StatusGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusGroup.Panel.ResumeLayout(False)
        CType(Me.StatusGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusGroup.ResumeLayout(False)
        CType(Me.SettingsGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroup.Panel.ResumeLayout(False)
        Me.SettingsGroup.Panel.PerformLayout()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroup.ResumeLayout(False)
        CType(Me.TipsGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TipsGroup.Panel.ResumeLayout(False)
        CType(Me.TipsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TipsGroup.ResumeLayout(False)
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Header As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents MdiController As SelneTo.Components.MdiClientController
    Friend WithEvents Manager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents ProgressWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents HelpSpec As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents MainContextMenu As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents ContextMenuItems As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents ReadmeMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents CreditsMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents DiagnosticsMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents OpenFolderMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents ForumMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents SecondWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ThirdWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ServicesManagerMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents Group As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents DropButton As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents StatusGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents StatusCollapseButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents FirstTracker As Tracker.Tracker
    Friend WithEvents SecondTracker As Tracker.Tracker
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents SixthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdTracker As Tracker.Tracker
    Friend WithEvents SettingsGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SettingsCollapseButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ExportDetailsStatusLabel As System.Windows.Forms.Label
    Friend WithEvents AutoUpdateStatusLabel As System.Windows.Forms.Label
    Friend WithEvents NinthLabel As System.Windows.Forms.Label
    Friend WithEvents TenthLabel As System.Windows.Forms.Label
    Friend WithEvents EleventhLabel As System.Windows.Forms.Label
    Friend WithEvents TwelfthLabel As System.Windows.Forms.Label
    Friend WithEvents AutoSnapshotsStatusLabel As System.Windows.Forms.Label
    Friend WithEvents UsageProfileStatusLabel As System.Windows.Forms.Label
    Friend WithEvents QuickButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SecondButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ThirdButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents UsageProfileButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TipsGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents PreviousTipButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents NextTipButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents TipsCollapseButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents Picture As System.Windows.Forms.PictureBox
    Friend WithEvents WrapLabel As ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
    Friend WithEvents SecondGroup As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents HomeButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ProfilesButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ProfileDemoButton As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
End Namespace
