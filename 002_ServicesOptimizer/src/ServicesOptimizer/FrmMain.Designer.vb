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
        Me.ButtonSpec = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.MdiController = New SelneTo.Components.MdiClientController()
        Me.Manager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.ProgressWorker = New System.ComponentModel.BackgroundWorker()
        Me.MainContextMenu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.ContextMenuItems = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.SixthMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.FirstSeparator = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.ThirdMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.FourthMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.SecondSeparator = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.FirstMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.FifthMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.SecondMenuItem = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SecondWorker = New System.ComponentModel.BackgroundWorker()
        Me.ThirdWorker = New System.ComponentModel.BackgroundWorker()
        Me.SecondGroup = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.SixthButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SeventhButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.AboutButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GameModeButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ManualButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.AutoButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OptionsButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FifthButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.Group = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.DropButton = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.HeaderGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HeaderButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.FirstTracker = New Tracker.Tracker()
        Me.SecondTracker = New Tracker.Tracker()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.FifthLabel = New System.Windows.Forms.Label()
        Me.SixthLabel = New System.Windows.Forms.Label()
        Me.ThirdTracker = New Tracker.Tracker()
        Me.SecondHeaderGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SecondHeaderButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.SeventhLabel = New System.Windows.Forms.Label()
        Me.EighthLabel = New System.Windows.Forms.Label()
        Me.NinthLabel = New System.Windows.Forms.Label()
        Me.TenthLabel = New System.Windows.Forms.Label()
        Me.EleventhLabel = New System.Windows.Forms.Label()
        Me.TwelfthLabel = New System.Windows.Forms.Label()
        Me.ThirteenthLabel = New System.Windows.Forms.Label()
        Me.FourteenthLabel = New System.Windows.Forms.Label()
        Me.FirstButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SecondButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ThirdButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FourthButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ThirdHeaderGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ThirdHeaderButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.FourthHeaderButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.FifthHeaderButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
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
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.Panel.SuspendLayout()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.SecondHeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondHeaderGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondHeaderGroup.Panel.SuspendLayout()
        Me.SecondHeaderGroup.SuspendLayout()
        CType(Me.ThirdHeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdHeaderGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThirdHeaderGroup.Panel.SuspendLayout()
        Me.ThirdHeaderGroup.SuspendLayout()
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Header
        '
        Me.Header.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.WebsiteSpec, Me.SupportSpec, Me.LicenseSpec, Me.ButtonSpec})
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
        'ButtonSpec
        '
        Me.ButtonSpec.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623673)), System.Drawing.Image)
        Me.ButtonSpec.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Gallery
        Me.ButtonSpec.Text = ResourceStrings.GetResourceString(-182623653)
        Me.ButtonSpec.UniqueName = String.Empty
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
        Me.ContextMenuItems.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.SixthMenuItem, Me.FirstSeparator, Me.ThirdMenuItem, Me.FourthMenuItem, Me.SecondSeparator, Me.FirstMenuItem, Me.FifthMenuItem, Me.SecondMenuItem})
        '
        'SixthMenuItem
        '
        Me.SixthMenuItem.Text = ResourceStrings.GetResourceString(-182623641)
        '
        'ThirdMenuItem
        '
        Me.ThirdMenuItem.Text = ResourceStrings.GetResourceString(-182623624)
        '
        'FourthMenuItem
        '
        Me.FourthMenuItem.Text = ResourceStrings.GetResourceString(-182623346)
        '
        'FirstMenuItem
        '
        Me.FirstMenuItem.Text = ResourceStrings.GetResourceString(-182623324)
        '
        'FifthMenuItem
        '
        Me.FifthMenuItem.Text = ResourceStrings.GetResourceString(-182623300)
        '
        'SecondMenuItem
        '
        Me.SecondMenuItem.Text = ResourceStrings.GetResourceString(-182623276)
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
        Me.SecondGroup.Panel.Controls.Add(Me.SixthButton)
        Me.SecondGroup.Panel.Controls.Add(Me.SeventhButton)
        Me.SecondGroup.Panel.Controls.Add(Me.AboutButton)
        Me.SecondGroup.Panel.Controls.Add(Me.GameModeButton)
        Me.SecondGroup.Panel.Controls.Add(Me.ManualButton)
        Me.SecondGroup.Panel.Controls.Add(Me.AutoButton)
        Me.SecondGroup.Panel.Controls.Add(Me.OptionsButton)
        Me.SecondGroup.Panel.Controls.Add(Me.FifthButton)
        Me.SecondGroup.Size = New System.Drawing.Size(275, 588)
        Me.SecondGroup.StateNormal.Back.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623250)), System.Drawing.Image)
        Me.SecondGroup.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.SecondGroup.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right
        Me.SecondGroup.TabIndex = 1
        '
        'SixthButton
        '
        Me.SixthButton.Location = New System.Drawing.Point(15, 518)
        Me.SixthButton.Name = ResourceStrings.GetResourceString(-182628870)
        Me.SixthButton.OverrideFocus.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.SixthButton.OverrideFocus.Border.Color1 = System.Drawing.Color.DimGray
        Me.SixthButton.OverrideFocus.Border.Color2 = System.Drawing.Color.DimGray
        Me.SixthButton.OverrideFocus.Border.Rounding = 3
        Me.SixthButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SixthButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.SixthButton.Size = New System.Drawing.Size(245, 58)
        Me.SixthButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.SixthButton.StateNormal.Border.Color1 = System.Drawing.Color.DimGray
        Me.SixthButton.StateNormal.Border.Color2 = System.Drawing.Color.DimGray
        Me.SixthButton.StateNormal.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassBottom
        Me.SixthButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.SixthButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.SixthButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthButton.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.SixthButton.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.SixthButton.StatePressed.Border.Color1 = System.Drawing.Color.DimGray
        Me.SixthButton.StatePressed.Border.Color2 = System.Drawing.Color.DimGray
        Me.SixthButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.SixthButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.SixthButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthButton.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.SixthButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.SixthButton.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.SixthButton.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.SixthButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.SixthButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.SixthButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.SixthButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthButton.StateTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.SixthButton.TabIndex = 8
        Me.SixthButton.Values.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182629106)), System.Drawing.Image)
        Me.SixthButton.Values.Text = ResourceStrings.GetResourceString(-182623467)
        '
        'SeventhButton
        '
        Me.SeventhButton.Location = New System.Drawing.Point(15, 446)
        Me.SeventhButton.Name = ResourceStrings.GetResourceString(-182623444)
        Me.SeventhButton.OverrideFocus.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.SeventhButton.OverrideFocus.Border.Color1 = System.Drawing.Color.DimGray
        Me.SeventhButton.OverrideFocus.Border.Color2 = System.Drawing.Color.DimGray
        Me.SeventhButton.OverrideFocus.Border.Rounding = 3
        Me.SeventhButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.SeventhButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.SeventhButton.Size = New System.Drawing.Size(245, 58)
        Me.SeventhButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.SeventhButton.StateNormal.Border.Color1 = System.Drawing.Color.DimGray
        Me.SeventhButton.StateNormal.Border.Color2 = System.Drawing.Color.DimGray
        Me.SeventhButton.StateNormal.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassBottom
        Me.SeventhButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.SeventhButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.SeventhButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhButton.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.SeventhButton.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.SeventhButton.StatePressed.Border.Color1 = System.Drawing.Color.DimGray
        Me.SeventhButton.StatePressed.Border.Color2 = System.Drawing.Color.DimGray
        Me.SeventhButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.SeventhButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.SeventhButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhButton.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.SeventhButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.SeventhButton.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.SeventhButton.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.SeventhButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.SeventhButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.SeventhButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.SeventhButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhButton.StateTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.SeventhButton.TabIndex = 7
        Me.SeventhButton.Values.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182623425)), System.Drawing.Image)
        Me.SeventhButton.Values.Text = ResourceStrings.GetResourceString(-182623395)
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
        'FifthButton
        '
        Me.FifthButton.Location = New System.Drawing.Point(15, 14)
        Me.FifthButton.Name = ResourceStrings.GetResourceString(-182622974)
        Me.FifthButton.OverrideFocus.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.FifthButton.OverrideFocus.Border.Color1 = System.Drawing.Color.DimGray
        Me.FifthButton.OverrideFocus.Border.Color2 = System.Drawing.Color.DimGray
        Me.FifthButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FifthButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.FifthButton.Size = New System.Drawing.Size(245, 58)
        Me.FifthButton.StateNormal.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.FifthButton.StateNormal.Border.Color1 = System.Drawing.Color.DimGray
        Me.FifthButton.StateNormal.Border.Color2 = System.Drawing.Color.DimGray
        Me.FifthButton.StateNormal.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassBottom
        Me.FifthButton.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.FifthButton.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.FifthButton.StateNormal.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthButton.StateNormal.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.FifthButton.StatePressed.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.FifthButton.StatePressed.Border.Color1 = System.Drawing.Color.DimGray
        Me.FifthButton.StatePressed.Border.Color2 = System.Drawing.Color.DimGray
        Me.FifthButton.StatePressed.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.FifthButton.StatePressed.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.FifthButton.StatePressed.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthButton.StatePressed.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.FifthButton.StateTracking.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.GlassSimpleFull
        Me.FifthButton.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.FifthButton.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.FifthButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.FifthButton.StateTracking.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.FifthButton.StateTracking.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
        Me.FifthButton.StateTracking.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthButton.StateTracking.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.FifthButton.TabIndex = 1
        Me.FifthButton.Values.Image = CType(resources.GetObject(ResourceStrings.GetResourceString(-182622960)), System.Drawing.Image)
        Me.FifthButton.Values.Text = ResourceStrings.GetResourceString(-182622931)
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.White
        Me.ContentPanel.Controls.Add(Me.Group)
        Me.ContentPanel.Controls.Add(Me.HeaderGroup)
        Me.ContentPanel.Controls.Add(Me.SecondHeaderGroup)
        Me.ContentPanel.Controls.Add(Me.ThirdHeaderGroup)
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
        'HeaderGroup
        '
        Me.HeaderGroup.AllowButtonSpecToolTips = True
        Me.HeaderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.HeaderButton})
        Me.HeaderGroup.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.HeaderGroup.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.HeaderGroup.HeaderVisibleSecondary = False
        Me.HeaderGroup.Location = New System.Drawing.Point(12, 112)
        Me.HeaderGroup.Name = ResourceStrings.GetResourceString(-182622471)
        Me.HeaderGroup.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'HeaderGroup.Panel
        '
        Me.HeaderGroup.Panel.Controls.Add(Me.FirstTracker)
        Me.HeaderGroup.Panel.Controls.Add(Me.SecondTracker)
        Me.HeaderGroup.Panel.Controls.Add(Me.FourthLabel)
        Me.HeaderGroup.Panel.Controls.Add(Me.FifthLabel)
        Me.HeaderGroup.Panel.Controls.Add(Me.SixthLabel)
        Me.HeaderGroup.Panel.Controls.Add(Me.ThirdTracker)
        Me.HeaderGroup.Size = New System.Drawing.Size(635, 170)
        Me.HeaderGroup.StateNormal.Border.Rounding = 2
        Me.HeaderGroup.StateNormal.HeaderPrimary.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OneNote
        Me.HeaderGroup.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.HeaderGroup.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderGroup.TabIndex = 0
        Me.HeaderGroup.ValuesPrimary.Heading = ResourceStrings.GetResourceString(-182622711)
        Me.HeaderGroup.ValuesPrimary.Image = Nothing
        '
        'HeaderButton
        '
        Me.HeaderButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Form
        Me.HeaderButton.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonMinimize
        Me.HeaderButton.UniqueName = String.Empty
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
        'SecondHeaderGroup
        '
        Me.SecondHeaderGroup.AllowButtonSpecToolTips = True
        Me.SecondHeaderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondHeaderGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.SecondHeaderButton})
        Me.SecondHeaderGroup.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.SecondHeaderGroup.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.SecondHeaderGroup.HeaderVisibleSecondary = False
        Me.SecondHeaderGroup.Location = New System.Drawing.Point(12, 289)
        Me.SecondHeaderGroup.Name = ResourceStrings.GetResourceString(-182622277)
        Me.SecondHeaderGroup.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'SecondHeaderGroup.Panel
        '
        Me.SecondHeaderGroup.Panel.Controls.Add(Me.SeventhLabel)
        Me.SecondHeaderGroup.Panel.Controls.Add(Me.EighthLabel)
        Me.SecondHeaderGroup.Panel.Controls.Add(Me.NinthLabel)
        Me.SecondHeaderGroup.Panel.Controls.Add(Me.TenthLabel)
        Me.SecondHeaderGroup.Panel.Controls.Add(Me.EleventhLabel)
        Me.SecondHeaderGroup.Panel.Controls.Add(Me.TwelfthLabel)
        Me.SecondHeaderGroup.Panel.Controls.Add(Me.ThirteenthLabel)
        Me.SecondHeaderGroup.Panel.Controls.Add(Me.FourteenthLabel)
        Me.SecondHeaderGroup.Panel.Controls.Add(Me.FirstButton)
        Me.SecondHeaderGroup.Panel.Controls.Add(Me.SecondButton)
        Me.SecondHeaderGroup.Panel.Controls.Add(Me.ThirdButton)
        Me.SecondHeaderGroup.Panel.Controls.Add(Me.FourthButton)
        Me.SecondHeaderGroup.Size = New System.Drawing.Size(635, 175)
        Me.SecondHeaderGroup.StateNormal.Border.Rounding = 2
        Me.SecondHeaderGroup.StateNormal.HeaderPrimary.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OneNote
        Me.SecondHeaderGroup.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.SecondHeaderGroup.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondHeaderGroup.TabIndex = 0
        Me.SecondHeaderGroup.ValuesPrimary.Heading = ResourceStrings.GetResourceString(-182622259)
        Me.SecondHeaderGroup.ValuesPrimary.Image = Nothing
        '
        'SecondHeaderButton
        '
        Me.SecondHeaderButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Form
        Me.SecondHeaderButton.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonMinimize
        Me.SecondHeaderButton.UniqueName = String.Empty
        '
        'SeventhLabel
        '
        Me.SeventhLabel.BackColor = System.Drawing.Color.Transparent
        Me.SeventhLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182622235), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.SeventhLabel.Location = New System.Drawing.Point(477, 115)
        Me.SeventhLabel.Name = ResourceStrings.GetResourceString(-182622224)
        Me.SeventhLabel.Size = New System.Drawing.Size(120, 18)
        Me.SeventhLabel.TabIndex = 0
        Me.SeventhLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EighthLabel
        '
        Me.EighthLabel.BackColor = System.Drawing.Color.Transparent
        Me.EighthLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182622235), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.EighthLabel.Location = New System.Drawing.Point(329, 115)
        Me.EighthLabel.Name = ResourceStrings.GetResourceString(-182622451)
        Me.EighthLabel.Size = New System.Drawing.Size(120, 18)
        Me.EighthLabel.TabIndex = 0
        Me.EighthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'ThirteenthLabel
        '
        Me.ThirteenthLabel.BackColor = System.Drawing.Color.Transparent
        Me.ThirteenthLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182622235), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirteenthLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.ThirteenthLabel.Location = New System.Drawing.Point(180, 115)
        Me.ThirteenthLabel.Name = ResourceStrings.GetResourceString(-182617936)
        Me.ThirteenthLabel.Size = New System.Drawing.Size(120, 18)
        Me.ThirteenthLabel.TabIndex = 0
        Me.ThirteenthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FourteenthLabel
        '
        Me.FourteenthLabel.BackColor = System.Drawing.Color.Transparent
        Me.FourteenthLabel.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182622235), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourteenthLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.FourteenthLabel.Location = New System.Drawing.Point(35, 115)
        Me.FourteenthLabel.Name = ResourceStrings.GetResourceString(-182617909)
        Me.FourteenthLabel.Size = New System.Drawing.Size(120, 18)
        Me.FourteenthLabel.TabIndex = 0
        Me.FourteenthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FirstButton
        '
        Me.FirstButton.Location = New System.Drawing.Point(501, 15)
        Me.FirstButton.Name = ResourceStrings.GetResourceString(-182617881)
        Me.FirstButton.OverrideDefault.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.OverrideDefault.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.OverrideDefault.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.OverrideFocus.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.OverrideFocus.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.FirstButton.Size = New System.Drawing.Size(70, 70)
        Me.FirstButton.StateDisabled.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.StateDisabled.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.StateDisabled.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.StateNormal.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.StatePressed.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.StatePressed.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.StateTracking.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.StateTracking.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.StateTracking.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FirstButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.FirstButton.TabIndex = 0
        Me.FirstButton.TabStop = False
        Me.FirstButton.Values.Text = String.Empty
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
        'FourthButton
        '
        Me.FourthButton.Location = New System.Drawing.Point(57, 15)
        Me.FourthButton.Name = ResourceStrings.GetResourceString(-182618082)
        Me.FourthButton.OverrideDefault.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.OverrideDefault.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.OverrideDefault.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.OverrideFocus.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.OverrideFocus.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.OverrideFocus.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.FourthButton.Size = New System.Drawing.Size(70, 70)
        Me.FourthButton.StateDisabled.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.StateDisabled.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.StateDisabled.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.StateNormal.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.StateNormal.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.StateNormal.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.StatePressed.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.StatePressed.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.StatePressed.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.StateTracking.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.StateTracking.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.StateTracking.Content.DrawFocus = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.FourthButton.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Light
        Me.FourthButton.TabIndex = 0
        Me.FourthButton.TabStop = False
        Me.FourthButton.Values.Text = String.Empty
        '
        'ThirdHeaderGroup
        '
        Me.ThirdHeaderGroup.AllowButtonSpecToolTips = True
        Me.ThirdHeaderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ThirdHeaderGroup.AutoCollapseArrow = False
        Me.ThirdHeaderGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ThirdHeaderButton, Me.FourthHeaderButton, Me.FifthHeaderButton})
        Me.ThirdHeaderGroup.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.ThirdHeaderGroup.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.ThirdHeaderGroup.HeaderVisibleSecondary = False
        Me.ThirdHeaderGroup.Location = New System.Drawing.Point(12, 472)
        Me.ThirdHeaderGroup.Name = ResourceStrings.GetResourceString(-182618059)
        Me.ThirdHeaderGroup.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'ThirdHeaderGroup.Panel
        '
        Me.ThirdHeaderGroup.Panel.Controls.Add(Me.Picture)
        Me.ThirdHeaderGroup.Panel.Controls.Add(Me.WrapLabel)
        Me.ThirdHeaderGroup.Size = New System.Drawing.Size(635, 100)
        Me.ThirdHeaderGroup.StateNormal.Border.Rounding = 2
        Me.ThirdHeaderGroup.StateNormal.HeaderPrimary.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.OneNote
        Me.ThirdHeaderGroup.StateNormal.HeaderPrimary.Border.Rounding = 2
        Me.ThirdHeaderGroup.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font(ResourceStrings.GetResourceString(-182629740), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdHeaderGroup.TabIndex = 0
        Me.ThirdHeaderGroup.ValuesPrimary.Heading = ResourceStrings.GetResourceString(-182618045)
        Me.ThirdHeaderGroup.ValuesPrimary.Image = Nothing
        '
        'ThirdHeaderButton
        '
        Me.ThirdHeaderButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Form
        Me.ThirdHeaderButton.ToolTipBody = ResourceStrings.GetResourceString(-182618025)
        Me.ThirdHeaderButton.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowLeft
        Me.ThirdHeaderButton.UniqueName = String.Empty
        '
        'FourthHeaderButton
        '
        Me.FourthHeaderButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Form
        Me.FourthHeaderButton.ToolTipBody = ResourceStrings.GetResourceString(-182618008)
        Me.FourthHeaderButton.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowRight
        Me.FourthHeaderButton.UniqueName = String.Empty
        '
        'FifthHeaderButton
        '
        Me.FifthHeaderButton.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Form
        Me.FifthHeaderButton.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonMinimize
        Me.FifthHeaderButton.UniqueName = String.Empty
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
        CType(Me.HeaderGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.Panel.ResumeLayout(False)
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        CType(Me.SecondHeaderGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondHeaderGroup.Panel.ResumeLayout(False)
        Me.SecondHeaderGroup.Panel.PerformLayout()
        CType(Me.SecondHeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondHeaderGroup.ResumeLayout(False)
        CType(Me.ThirdHeaderGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThirdHeaderGroup.Panel.ResumeLayout(False)
        CType(Me.ThirdHeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThirdHeaderGroup.ResumeLayout(False)
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Header As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents MdiController As SelneTo.Components.MdiClientController
    Friend WithEvents Manager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents ProgressWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ButtonSpec As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents MainContextMenu As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents ContextMenuItems As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents FirstMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents SecondMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents ThirdMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents FourthMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents FifthMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents SecondWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ThirdWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents SixthMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents Group As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents DropButton As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents HeaderButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents FirstTracker As Tracker.Tracker
    Friend WithEvents SecondTracker As Tracker.Tracker
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents SixthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdTracker As Tracker.Tracker
    Friend WithEvents SecondHeaderGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SecondHeaderButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents SeventhLabel As System.Windows.Forms.Label
    Friend WithEvents EighthLabel As System.Windows.Forms.Label
    Friend WithEvents NinthLabel As System.Windows.Forms.Label
    Friend WithEvents TenthLabel As System.Windows.Forms.Label
    Friend WithEvents EleventhLabel As System.Windows.Forms.Label
    Friend WithEvents TwelfthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FourteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FirstButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SecondButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ThirdButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FourthButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ThirdHeaderGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ThirdHeaderButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents FourthHeaderButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents FifthHeaderButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents Picture As System.Windows.Forms.PictureBox
    Friend WithEvents WrapLabel As ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
    Friend WithEvents SecondGroup As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents FifthButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SixthButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SeventhButton As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
End Namespace
