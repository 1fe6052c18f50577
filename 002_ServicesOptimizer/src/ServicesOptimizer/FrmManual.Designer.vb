Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmManual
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
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182618732), "Среднее")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182618653), "Информатично")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182618837), "Среднее")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182618774), "Низкое")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182618436), "Информатично")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182618370), "Среднее")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182618566), "Среднее")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182618506), "Среднее")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182618200), "Среднее")
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182618153), "Среднее")
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182618359), "Среднее")
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182618302), "Среднее")
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646656), "Информатично")
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646595), "Среднее")
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646548), "Среднее")
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646744), "Низкое")
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646687), "Низкое")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmManual))
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646368), "Среднее")
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646308), "Информатично")
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646496), "Информатично")
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646430), "Информатично")
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646101), "Низкое")
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646046), "Информатично")
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646232), "Низкое")
        Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182646174), "Информатично")
        Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645871), "Информатично")
        Dim ListViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645822), "Информатично")
        Dim ListViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645770), "Среднее")
        Dim ListViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645969), "Среднее")
        Dim ListViewItem30 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645903), "Среднее")
        Dim ListViewItem31 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645604), "Среднее")
        Dim ListViewItem32 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645544), "Низкое")
        Dim ListViewItem33 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645731), "Среднее")
        Dim ListViewItem34 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645670), "Низкое")
        Dim ListViewItem35 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645353), "Среднее")
        Dim ListViewItem36 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645311), "Низкое")
        Dim ListViewItem37 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645496), "Низкое")
        Dim ListViewItem38 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(ResourceStrings.GetResourceString(-182645438), "Информатично")
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.BoxInfo = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.TxtSrvcPath = New System.Windows.Forms.TextBox()
        Me.TxtSrvcDescription = New System.Windows.Forms.TextBox()
        Me.TxtSrvcStatus = New System.Windows.Forms.TextBox()
        Me.TxtSrvcName = New System.Windows.Forms.TextBox()
        Me.TxtSrvcDisplay = New System.Windows.Forms.TextBox()
        Me.LblSrvcDescription = New System.Windows.Forms.Label()
        Me.LblSrvcStatus = New System.Windows.Forms.Label()
        Me.LblSrvcPath = New System.Windows.Forms.Label()
        Me.LblSrvcDisplay = New System.Windows.Forms.Label()
        Me.LblSrvcName = New System.Windows.Forms.Label()
        Me.TabMain = New System.Windows.Forms.TabControl()
        Me.TabPerformance = New System.Windows.Forms.TabPage()
        Me.CboHyperV = New System.Windows.Forms.ComboBox()
        Me.CboDiskSpot = New System.Windows.Forms.ComboBox()
        Me.CboBlueTooth = New System.Windows.Forms.ComboBox()
        Me.LstPerformance = New System.Windows.Forms.ListView()
        Me.ImgLstImpact = New System.Windows.Forms.ImageList(Me.components)
        Me.CboDefrag = New System.Windows.Forms.ComboBox()
        Me.CboErrReport = New System.Windows.Forms.ComboBox()
        Me.CboSecondLogon = New System.Windows.Forms.ComboBox()
        Me.CboSystemEvent = New System.Windows.Forms.ComboBox()
        Me.CboTabletPC = New System.Windows.Forms.ComboBox()
        Me.CboScanner = New System.Windows.Forms.ComboBox()
        Me.CboPrinter = New System.Windows.Forms.ComboBox()
        Me.CboDiagnostics = New System.Windows.Forms.ComboBox()
        Me.CboCompatibility = New System.Windows.Forms.ComboBox()
        Me.CboWinSearch = New System.Windows.Forms.ComboBox()
        Me.CboMediaShare = New System.Windows.Forms.ComboBox()
        Me.CboMediaCntr = New System.Windows.Forms.ComboBox()
        Me.CboWinAero = New System.Windows.Forms.ComboBox()
        Me.CboThemes = New System.Windows.Forms.ComboBox()
        Me.TabSecurity = New System.Windows.Forms.TabPage()
        Me.LstSecurity = New System.Windows.Forms.ListView()
        Me.CboIPSec = New System.Windows.Forms.ComboBox()
        Me.CboRmtReg = New System.Windows.Forms.ComboBox()
        Me.CboWinBackup = New System.Windows.Forms.ComboBox()
        Me.CboWinFirewall = New System.Windows.Forms.ComboBox()
        Me.CboWinDefender = New System.Windows.Forms.ComboBox()
        Me.CboWinUpdate = New System.Windows.Forms.ComboBox()
        Me.CboSecCntr = New System.Windows.Forms.ComboBox()
        Me.TabNetwork = New System.Windows.Forms.TabPage()
        Me.LstNetwork = New System.Windows.Forms.ListView()
        Me.CboWirelessNet = New System.Windows.Forms.ComboBox()
        Me.CboWinTime = New System.Windows.Forms.ComboBox()
        Me.CboWebClient = New System.Windows.Forms.ComboBox()
        Me.CboIPv6 = New System.Windows.Forms.ComboBox()
        Me.CboOfflineFiles = New System.Windows.Forms.ComboBox()
        Me.CboUPnP = New System.Windows.Forms.ComboBox()
        Me.CboTerminal = New System.Windows.Forms.ComboBox()
        Me.CboNetBIOSHelper = New System.Windows.Forms.ComboBox()
        Me.CboServer = New System.Windows.Forms.ComboBox()
        Me.CboFunctionDiscovery = New System.Windows.Forms.ComboBox()
        Me.CboComputerBrowser = New System.Windows.Forms.ComboBox()
        Me.CboDNS = New System.Windows.Forms.ComboBox()
        Me.CboWorkstation = New System.Windows.Forms.ComboBox()
        Me.CboDHCP = New System.Windows.Forms.ComboBox()
        Me.BtnOptimize = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BWManTuneUp = New System.ComponentModel.BackgroundWorker()
        Me.HdrMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.BtnLock = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.BtnSearch = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.MnuSearch = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ItmSearchEngine = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItmBlackViper = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnDefaults = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.BtnCProfile = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.PnlMain.SuspendLayout()
        CType(Me.BoxInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BoxInfo.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BoxInfo.Panel.SuspendLayout()
        Me.BoxInfo.SuspendLayout()
        Me.TabMain.SuspendLayout()
        Me.TabPerformance.SuspendLayout()
        Me.TabSecurity.SuspendLayout()
        Me.TabNetwork.SuspendLayout()
        Me.MnuSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlMain.Controls.Add(Me.BoxInfo)
        Me.PnlMain.Controls.Add(Me.TabMain)
        Me.PnlMain.Location = New System.Drawing.Point(-2, 35)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(663, 515)
        Me.PnlMain.TabIndex = 1
        '
        'BoxInfo
        '
        Me.BoxInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BoxInfo.Location = New System.Drawing.Point(14, 421)
        Me.BoxInfo.Name = "BoxInfo"
        Me.BoxInfo.PaletteMode = CType(7, ComponentFactory.Krypton.Toolkit.PaletteMode)
        '
        'BoxInfo.Panel
        '
        Me.BoxInfo.Panel.AutoScroll = True
        Me.BoxInfo.Panel.Controls.Add(Me.TxtSrvcPath)
        Me.BoxInfo.Panel.Controls.Add(Me.TxtSrvcDescription)
        Me.BoxInfo.Panel.Controls.Add(Me.TxtSrvcStatus)
        Me.BoxInfo.Panel.Controls.Add(Me.TxtSrvcName)
        Me.BoxInfo.Panel.Controls.Add(Me.TxtSrvcDisplay)
        Me.BoxInfo.Panel.Controls.Add(Me.LblSrvcDescription)
        Me.BoxInfo.Panel.Controls.Add(Me.LblSrvcStatus)
        Me.BoxInfo.Panel.Controls.Add(Me.LblSrvcPath)
        Me.BoxInfo.Panel.Controls.Add(Me.LblSrvcDisplay)
        Me.BoxInfo.Panel.Controls.Add(Me.LblSrvcName)
        Me.BoxInfo.Size = New System.Drawing.Size(630, 80)
        Me.BoxInfo.TabIndex = 0
        '
        'TxtSrvcPath
        '
        Me.TxtSrvcPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSrvcPath.BackColor = System.Drawing.Color.White
        Me.TxtSrvcPath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSrvcPath.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TxtSrvcPath.ForeColor = System.Drawing.Color.Black
        Me.TxtSrvcPath.Location = New System.Drawing.Point(110, 100)
        Me.TxtSrvcPath.Name = "TxtSrvcPath"
        Me.TxtSrvcPath.ReadOnly = True
        Me.TxtSrvcPath.ShortcutsEnabled = False
        Me.TxtSrvcPath.Size = New System.Drawing.Size(474, 16)
        Me.TxtSrvcPath.TabIndex = 0
        Me.TxtSrvcPath.TabStop = False
        Me.TxtSrvcPath.WordWrap = False
        '
        'TxtSrvcDescription
        '
        Me.TxtSrvcDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSrvcDescription.BackColor = System.Drawing.Color.White
        Me.TxtSrvcDescription.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSrvcDescription.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TxtSrvcDescription.ForeColor = System.Drawing.Color.Black
        Me.TxtSrvcDescription.Location = New System.Drawing.Point(110, 78)
        Me.TxtSrvcDescription.Name = "TxtSrvcDescription"
        Me.TxtSrvcDescription.ReadOnly = True
        Me.TxtSrvcDescription.ShortcutsEnabled = False
        Me.TxtSrvcDescription.Size = New System.Drawing.Size(474, 16)
        Me.TxtSrvcDescription.TabIndex = 0
        Me.TxtSrvcDescription.TabStop = False
        Me.TxtSrvcDescription.WordWrap = False
        '
        'TxtSrvcStatus
        '
        Me.TxtSrvcStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSrvcStatus.BackColor = System.Drawing.Color.White
        Me.TxtSrvcStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSrvcStatus.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TxtSrvcStatus.ForeColor = System.Drawing.Color.Black
        Me.TxtSrvcStatus.Location = New System.Drawing.Point(110, 56)
        Me.TxtSrvcStatus.Name = "TxtSrvcStatus"
        Me.TxtSrvcStatus.ReadOnly = True
        Me.TxtSrvcStatus.ShortcutsEnabled = False
        Me.TxtSrvcStatus.Size = New System.Drawing.Size(474, 16)
        Me.TxtSrvcStatus.TabIndex = 0
        Me.TxtSrvcStatus.TabStop = False
        Me.TxtSrvcStatus.WordWrap = False
        '
        'TxtSrvcName
        '
        Me.TxtSrvcName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSrvcName.BackColor = System.Drawing.Color.White
        Me.TxtSrvcName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSrvcName.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TxtSrvcName.ForeColor = System.Drawing.Color.Black
        Me.TxtSrvcName.Location = New System.Drawing.Point(110, 12)
        Me.TxtSrvcName.Name = "TxtSrvcName"
        Me.TxtSrvcName.ReadOnly = True
        Me.TxtSrvcName.ShortcutsEnabled = False
        Me.TxtSrvcName.Size = New System.Drawing.Size(474, 16)
        Me.TxtSrvcName.TabIndex = 0
        Me.TxtSrvcName.TabStop = False
        Me.TxtSrvcName.WordWrap = False
        '
        'TxtSrvcDisplay
        '
        Me.TxtSrvcDisplay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSrvcDisplay.BackColor = System.Drawing.Color.White
        Me.TxtSrvcDisplay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSrvcDisplay.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TxtSrvcDisplay.ForeColor = System.Drawing.Color.Black
        Me.TxtSrvcDisplay.Location = New System.Drawing.Point(110, 34)
        Me.TxtSrvcDisplay.Name = "TxtSrvcDisplay"
        Me.TxtSrvcDisplay.ReadOnly = True
        Me.TxtSrvcDisplay.ShortcutsEnabled = False
        Me.TxtSrvcDisplay.Size = New System.Drawing.Size(474, 16)
        Me.TxtSrvcDisplay.TabIndex = 0
        Me.TxtSrvcDisplay.TabStop = False
        Me.TxtSrvcDisplay.WordWrap = False
        '
        'LblSrvcDescription
        '
        Me.LblSrvcDescription.AutoSize = True
        Me.LblSrvcDescription.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSrvcDescription.Location = New System.Drawing.Point(15, 78)
        Me.LblSrvcDescription.Name = "LblSrvcDescription"
        Me.LblSrvcDescription.Size = New System.Drawing.Size(74, 15)
        Me.LblSrvcDescription.TabIndex = 0
        Me.LblSrvcDescription.Text = "Описание:"
        '
        'LblSrvcStatus
        '
        Me.LblSrvcStatus.AutoSize = True
        Me.LblSrvcStatus.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSrvcStatus.Location = New System.Drawing.Point(15, 56)
        Me.LblSrvcStatus.Name = "LblSrvcStatus"
        Me.LblSrvcStatus.Size = New System.Drawing.Size(45, 15)
        Me.LblSrvcStatus.TabIndex = 0
        Me.LblSrvcStatus.Text = "Статус:"
        '
        'LblSrvcPath
        '
        Me.LblSrvcPath.AutoSize = True
        Me.LblSrvcPath.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSrvcPath.Location = New System.Drawing.Point(15, 100)
        Me.LblSrvcPath.Name = "LblSrvcPath"
        Me.LblSrvcPath.Size = New System.Drawing.Size(35, 15)
        Me.LblSrvcPath.TabIndex = 0
        Me.LblSrvcPath.Text = "Путь:"
        '
        'LblSrvcDisplay
        '
        Me.LblSrvcDisplay.AutoSize = True
        Me.LblSrvcDisplay.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSrvcDisplay.Location = New System.Drawing.Point(15, 34)
        Me.LblSrvcDisplay.Name = "LblSrvcDisplay"
        Me.LblSrvcDisplay.Size = New System.Drawing.Size(83, 15)
        Me.LblSrvcDisplay.TabIndex = 0
        Me.LblSrvcDisplay.Text = "Отображение:"
        '
        'LblSrvcName
        '
        Me.LblSrvcName.AutoSize = True
        Me.LblSrvcName.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSrvcName.Location = New System.Drawing.Point(15, 12)
        Me.LblSrvcName.Name = "LblSrvcName"
        Me.LblSrvcName.Size = New System.Drawing.Size(86, 15)
        Me.LblSrvcName.TabIndex = 0
        Me.LblSrvcName.Text = "Имя службы:"
        '
        'TabMain
        '
        Me.TabMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabMain.Controls.Add(Me.TabPerformance)
        Me.TabMain.Controls.Add(Me.TabSecurity)
        Me.TabMain.Controls.Add(Me.TabNetwork)
        Me.TabMain.Location = New System.Drawing.Point(14, 15)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.SelectedIndex = 0
        Me.TabMain.Size = New System.Drawing.Size(630, 400)
        Me.TabMain.TabIndex = 1
        '
        'TabPerformance
        '
        Me.TabPerformance.AutoScroll = True
        Me.TabPerformance.BackColor = System.Drawing.Color.White
        Me.TabPerformance.Controls.Add(Me.CboHyperV)
        Me.TabPerformance.Controls.Add(Me.CboDiskSpot)
        Me.TabPerformance.Controls.Add(Me.CboBlueTooth)
        Me.TabPerformance.Controls.Add(Me.LstPerformance)
        Me.TabPerformance.Controls.Add(Me.CboDefrag)
        Me.TabPerformance.Controls.Add(Me.CboErrReport)
        Me.TabPerformance.Controls.Add(Me.CboSecondLogon)
        Me.TabPerformance.Controls.Add(Me.CboSystemEvent)
        Me.TabPerformance.Controls.Add(Me.CboTabletPC)
        Me.TabPerformance.Controls.Add(Me.CboScanner)
        Me.TabPerformance.Controls.Add(Me.CboPrinter)
        Me.TabPerformance.Controls.Add(Me.CboDiagnostics)
        Me.TabPerformance.Controls.Add(Me.CboCompatibility)
        Me.TabPerformance.Controls.Add(Me.CboWinSearch)
        Me.TabPerformance.Controls.Add(Me.CboMediaShare)
        Me.TabPerformance.Controls.Add(Me.CboMediaCntr)
        Me.TabPerformance.Controls.Add(Me.CboWinAero)
        Me.TabPerformance.Controls.Add(Me.CboThemes)
        Me.TabPerformance.Location = New System.Drawing.Point(4, 24)
        Me.TabPerformance.Name = "TabPerformance"
        Me.TabPerformance.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPerformance.Size = New System.Drawing.Size(622, 372)
        Me.TabPerformance.TabIndex = 0
        Me.TabPerformance.Text = ResourceStrings.GetResourceString(-182644804)
        Me.TabPerformance.UseVisualStyleBackColor = True
        '
        'CboHyperV
        '
        Me.CboHyperV.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboHyperV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboHyperV.FormattingEnabled = True
        Me.CboHyperV.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboHyperV.Location = New System.Drawing.Point(440, 501)
        Me.CboHyperV.Name = "CboHyperV"
        Me.CboHyperV.Size = New System.Drawing.Size(155, 23)
        Me.CboHyperV.TabIndex = 18
        Me.CboHyperV.Tag = ResourceStrings.GetResourceString(-182631067)
        '
        'CboDiskSpot
        '
        Me.CboDiskSpot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboDiskSpot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDiskSpot.FormattingEnabled = True
        Me.CboDiskSpot.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboDiskSpot.Location = New System.Drawing.Point(440, 472)
        Me.CboDiskSpot.Name = "CboDiskSpot"
        Me.CboDiskSpot.Size = New System.Drawing.Size(155, 23)
        Me.CboDiskSpot.TabIndex = 17
        Me.CboDiskSpot.Tag = ResourceStrings.GetResourceString(-182644919)
        '
        'CboBlueTooth
        '
        Me.CboBlueTooth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboBlueTooth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBlueTooth.FormattingEnabled = True
        Me.CboBlueTooth.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboBlueTooth.Location = New System.Drawing.Point(440, 443)
        Me.CboBlueTooth.Name = "CboBlueTooth"
        Me.CboBlueTooth.Size = New System.Drawing.Size(155, 23)
        Me.CboBlueTooth.TabIndex = 16
        Me.CboBlueTooth.Tag = ResourceStrings.GetResourceString(-182644890)
        '
        'LstPerformance
        '
        Me.LstPerformance.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LstPerformance.BackColor = System.Drawing.Color.White
        Me.LstPerformance.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstPerformance.ForeColor = System.Drawing.Color.Black
        ListViewItem1.Tag = ResourceStrings.GetResourceString(-182644876)
        ListViewItem1.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem2.Tag = ResourceStrings.GetResourceString(-182648682)
        ListViewItem2.ToolTipText = ResourceStrings.GetResourceString(-182648670)
        ListViewItem3.Tag = ResourceStrings.GetResourceString(-182631408)
        ListViewItem3.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem4.Tag = ResourceStrings.GetResourceString(-182648649)
        ListViewItem4.ToolTipText = ResourceStrings.GetResourceString(-182648629)
        ListViewItem5.Tag = ResourceStrings.GetResourceString(-182630939)
        ListViewItem5.ToolTipText = ResourceStrings.GetResourceString(-182648670)
        ListViewItem6.Tag = ResourceStrings.GetResourceString(-182631336)
        ListViewItem6.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem7.Tag = ResourceStrings.GetResourceString(-182648611)
        ListViewItem7.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem8.Tag = ResourceStrings.GetResourceString(-182631446)
        ListViewItem8.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem9.Tag = ResourceStrings.GetResourceString(-182631674)
        ListViewItem9.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem10.Tag = ResourceStrings.GetResourceString(-182631645)
        ListViewItem10.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem11.Tag = ResourceStrings.GetResourceString(-182648601)
        ListViewItem11.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem12.Tag = ResourceStrings.GetResourceString(-182630925)
        ListViewItem12.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem13.Tag = ResourceStrings.GetResourceString(-182648592)
        ListViewItem13.ToolTipText = ResourceStrings.GetResourceString(-182648670)
        ListViewItem14.Tag = ResourceStrings.GetResourceString(-182648577)
        ListViewItem14.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem15.Tag = ResourceStrings.GetResourceString(-182644890)
        ListViewItem15.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem16.Tag = ResourceStrings.GetResourceString(-182644919)
        ListViewItem16.ToolTipText = ResourceStrings.GetResourceString(-182648629)
        ListViewItem17.Tag = ResourceStrings.GetResourceString(-182631067)
        ListViewItem17.ToolTipText = ResourceStrings.GetResourceString(-182648629)
        Me.LstPerformance.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17})
        Me.LstPerformance.LabelWrap = False
        Me.LstPerformance.LargeImageList = Me.ImgLstImpact
        Me.LstPerformance.Location = New System.Drawing.Point(15, 20)
        Me.LstPerformance.MultiSelect = False
        Me.LstPerformance.Name = "LstPerformance"
        Me.LstPerformance.Scrollable = False
        Me.LstPerformance.ShowItemToolTips = True
        Me.LstPerformance.Size = New System.Drawing.Size(400, 520)
        Me.LstPerformance.TabIndex = 1
        Me.LstPerformance.TileSize = New System.Drawing.Size(380, 30)
        Me.LstPerformance.UseCompatibleStateImageBehavior = False
        Me.LstPerformance.View = System.Windows.Forms.View.Tile
        '
        'ImgLstImpact
        '
        Me.ImgLstImpact.ImageStream = CType(resources.GetObject("ImgLstImpact.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgLstImpact.TransparentColor = System.Drawing.Color.White
        Me.ImgLstImpact.Images.SetKeyName(0, "Низкое")
        Me.ImgLstImpact.Images.SetKeyName(1, "Среднее")
        Me.ImgLstImpact.Images.SetKeyName(2, "Информатично")
        '
        'CboDefrag
        '
        Me.CboDefrag.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboDefrag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDefrag.FormattingEnabled = True
        Me.CboDefrag.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboDefrag.Location = New System.Drawing.Point(440, 414)
        Me.CboDefrag.Name = "CboDefrag"
        Me.CboDefrag.Size = New System.Drawing.Size(155, 23)
        Me.CboDefrag.TabIndex = 15
        Me.CboDefrag.Tag = ResourceStrings.GetResourceString(-182648577)
        '
        'CboErrReport
        '
        Me.CboErrReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboErrReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboErrReport.FormattingEnabled = True
        Me.CboErrReport.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboErrReport.Location = New System.Drawing.Point(440, 382)
        Me.CboErrReport.Name = "CboErrReport"
        Me.CboErrReport.Size = New System.Drawing.Size(155, 23)
        Me.CboErrReport.TabIndex = 14
        Me.CboErrReport.Tag = ResourceStrings.GetResourceString(-182648592)
        '
        'CboSecondLogon
        '
        Me.CboSecondLogon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboSecondLogon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSecondLogon.FormattingEnabled = True
        Me.CboSecondLogon.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboSecondLogon.Location = New System.Drawing.Point(440, 352)
        Me.CboSecondLogon.Name = "CboSecondLogon"
        Me.CboSecondLogon.Size = New System.Drawing.Size(155, 23)
        Me.CboSecondLogon.TabIndex = 13
        Me.CboSecondLogon.Tag = ResourceStrings.GetResourceString(-182630925)
        '
        'CboSystemEvent
        '
        Me.CboSystemEvent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboSystemEvent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSystemEvent.FormattingEnabled = True
        Me.CboSystemEvent.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboSystemEvent.Location = New System.Drawing.Point(440, 322)
        Me.CboSystemEvent.Name = "CboSystemEvent"
        Me.CboSystemEvent.Size = New System.Drawing.Size(155, 23)
        Me.CboSystemEvent.TabIndex = 12
        Me.CboSystemEvent.Tag = ResourceStrings.GetResourceString(-182648601)
        '
        'CboTabletPC
        '
        Me.CboTabletPC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboTabletPC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTabletPC.FormattingEnabled = True
        Me.CboTabletPC.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboTabletPC.Location = New System.Drawing.Point(440, 292)
        Me.CboTabletPC.Name = "CboTabletPC"
        Me.CboTabletPC.Size = New System.Drawing.Size(155, 23)
        Me.CboTabletPC.TabIndex = 11
        Me.CboTabletPC.Tag = ResourceStrings.GetResourceString(-182631645)
        '
        'CboScanner
        '
        Me.CboScanner.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboScanner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboScanner.FormattingEnabled = True
        Me.CboScanner.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboScanner.Location = New System.Drawing.Point(440, 262)
        Me.CboScanner.Name = "CboScanner"
        Me.CboScanner.Size = New System.Drawing.Size(155, 23)
        Me.CboScanner.TabIndex = 10
        Me.CboScanner.Tag = ResourceStrings.GetResourceString(-182631674)
        '
        'CboPrinter
        '
        Me.CboPrinter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPrinter.FormattingEnabled = True
        Me.CboPrinter.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboPrinter.Location = New System.Drawing.Point(440, 232)
        Me.CboPrinter.Name = "CboPrinter"
        Me.CboPrinter.Size = New System.Drawing.Size(155, 23)
        Me.CboPrinter.TabIndex = 9
        Me.CboPrinter.Tag = ResourceStrings.GetResourceString(-182631446)
        '
        'CboDiagnostics
        '
        Me.CboDiagnostics.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboDiagnostics.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDiagnostics.FormattingEnabled = True
        Me.CboDiagnostics.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboDiagnostics.Location = New System.Drawing.Point(440, 202)
        Me.CboDiagnostics.Name = "CboDiagnostics"
        Me.CboDiagnostics.Size = New System.Drawing.Size(155, 23)
        Me.CboDiagnostics.TabIndex = 8
        Me.CboDiagnostics.Tag = ResourceStrings.GetResourceString(-182648611)
        '
        'CboCompatibility
        '
        Me.CboCompatibility.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboCompatibility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCompatibility.FormattingEnabled = True
        Me.CboCompatibility.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboCompatibility.Location = New System.Drawing.Point(440, 172)
        Me.CboCompatibility.Name = "CboCompatibility"
        Me.CboCompatibility.Size = New System.Drawing.Size(155, 23)
        Me.CboCompatibility.TabIndex = 7
        Me.CboCompatibility.Tag = ResourceStrings.GetResourceString(-182631336)
        '
        'CboWinSearch
        '
        Me.CboWinSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboWinSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWinSearch.FormattingEnabled = True
        Me.CboWinSearch.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboWinSearch.Location = New System.Drawing.Point(440, 142)
        Me.CboWinSearch.Name = "CboWinSearch"
        Me.CboWinSearch.Size = New System.Drawing.Size(155, 23)
        Me.CboWinSearch.TabIndex = 6
        Me.CboWinSearch.Tag = ResourceStrings.GetResourceString(-182630939)
        '
        'CboMediaShare
        '
        Me.CboMediaShare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboMediaShare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMediaShare.FormattingEnabled = True
        Me.CboMediaShare.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboMediaShare.Location = New System.Drawing.Point(440, 112)
        Me.CboMediaShare.Name = "CboMediaShare"
        Me.CboMediaShare.Size = New System.Drawing.Size(155, 23)
        Me.CboMediaShare.TabIndex = 5
        Me.CboMediaShare.Tag = ResourceStrings.GetResourceString(-182648649)
        '
        'CboMediaCntr
        '
        Me.CboMediaCntr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboMediaCntr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMediaCntr.FormattingEnabled = True
        Me.CboMediaCntr.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboMediaCntr.Location = New System.Drawing.Point(440, 82)
        Me.CboMediaCntr.Name = "CboMediaCntr"
        Me.CboMediaCntr.Size = New System.Drawing.Size(155, 23)
        Me.CboMediaCntr.TabIndex = 4
        Me.CboMediaCntr.Tag = ResourceStrings.GetResourceString(-182631408)
        '
        'CboWinAero
        '
        Me.CboWinAero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboWinAero.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWinAero.FormattingEnabled = True
        Me.CboWinAero.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboWinAero.Location = New System.Drawing.Point(440, 52)
        Me.CboWinAero.Name = "CboWinAero"
        Me.CboWinAero.Size = New System.Drawing.Size(155, 23)
        Me.CboWinAero.TabIndex = 3
        Me.CboWinAero.Tag = ResourceStrings.GetResourceString(-182648682)
        '
        'CboThemes
        '
        Me.CboThemes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboThemes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboThemes.FormattingEnabled = True
        Me.CboThemes.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboThemes.Location = New System.Drawing.Point(440, 22)
        Me.CboThemes.Name = "CboThemes"
        Me.CboThemes.Size = New System.Drawing.Size(155, 23)
        Me.CboThemes.TabIndex = 2
        Me.CboThemes.Tag = ResourceStrings.GetResourceString(-182644876)
        '
        'TabSecurity
        '
        Me.TabSecurity.AutoScroll = True
        Me.TabSecurity.BackColor = System.Drawing.Color.White
        Me.TabSecurity.Controls.Add(Me.LstSecurity)
        Me.TabSecurity.Controls.Add(Me.CboIPSec)
        Me.TabSecurity.Controls.Add(Me.CboRmtReg)
        Me.TabSecurity.Controls.Add(Me.CboWinBackup)
        Me.TabSecurity.Controls.Add(Me.CboWinFirewall)
        Me.TabSecurity.Controls.Add(Me.CboWinDefender)
        Me.TabSecurity.Controls.Add(Me.CboWinUpdate)
        Me.TabSecurity.Controls.Add(Me.CboSecCntr)
        Me.TabSecurity.Location = New System.Drawing.Point(4, 24)
        Me.TabSecurity.Name = "TabSecurity"
        Me.TabSecurity.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSecurity.Size = New System.Drawing.Size(622, 372)
        Me.TabSecurity.TabIndex = 1
        Me.TabSecurity.Text = ResourceStrings.GetResourceString(-182648483)
        Me.TabSecurity.UseVisualStyleBackColor = True
        '
        'LstSecurity
        '
        Me.LstSecurity.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LstSecurity.BackColor = System.Drawing.Color.White
        Me.LstSecurity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstSecurity.ForeColor = System.Drawing.Color.Black
        Me.LstSecurity.HideSelection = False
        ListViewItem18.Tag = ResourceStrings.GetResourceString(-182648470)
        ListViewItem18.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem19.Tag = ResourceStrings.GetResourceString(-182631349)
        ListViewItem19.ToolTipText = ResourceStrings.GetResourceString(-182648670)
        ListViewItem20.Tag = ResourceStrings.GetResourceString(-182631301)
        ListViewItem20.ToolTipText = ResourceStrings.GetResourceString(-182648670)
        ListViewItem21.Tag = ResourceStrings.GetResourceString(-182631011)
        ListViewItem21.ToolTipText = ResourceStrings.GetResourceString(-182648670)
        ListViewItem22.Tag = ResourceStrings.GetResourceString(-182630982)
        ListViewItem22.ToolTipText = ResourceStrings.GetResourceString(-182648629)
        ListViewItem23.Tag = ResourceStrings.GetResourceString(-182631168)
        ListViewItem23.ToolTipText = ResourceStrings.GetResourceString(-182648670)
        ListViewItem24.Tag = ResourceStrings.GetResourceString(-182631145)
        ListViewItem24.ToolTipText = ResourceStrings.GetResourceString(-182648629)
        Me.LstSecurity.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24})
        Me.LstSecurity.LabelWrap = False
        Me.LstSecurity.LargeImageList = Me.ImgLstImpact
        Me.LstSecurity.Location = New System.Drawing.Point(15, 20)
        Me.LstSecurity.MultiSelect = False
        Me.LstSecurity.Name = "LstSecurity"
        Me.LstSecurity.Scrollable = False
        Me.LstSecurity.ShowItemToolTips = True
        Me.LstSecurity.Size = New System.Drawing.Size(400, 220)
        Me.LstSecurity.TabIndex = 1
        Me.LstSecurity.TileSize = New System.Drawing.Size(380, 30)
        Me.LstSecurity.UseCompatibleStateImageBehavior = False
        Me.LstSecurity.View = System.Windows.Forms.View.Tile
        '
        'CboIPSec
        '
        Me.CboIPSec.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboIPSec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboIPSec.FormattingEnabled = True
        Me.CboIPSec.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboIPSec.Location = New System.Drawing.Point(440, 202)
        Me.CboIPSec.Name = "CboIPSec"
        Me.CboIPSec.Size = New System.Drawing.Size(155, 23)
        Me.CboIPSec.TabIndex = 8
        Me.CboIPSec.Tag = ResourceStrings.GetResourceString(-182631145)
        '
        'CboRmtReg
        '
        Me.CboRmtReg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboRmtReg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboRmtReg.FormattingEnabled = True
        Me.CboRmtReg.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboRmtReg.Location = New System.Drawing.Point(440, 172)
        Me.CboRmtReg.Name = "CboRmtReg"
        Me.CboRmtReg.Size = New System.Drawing.Size(155, 23)
        Me.CboRmtReg.TabIndex = 7
        Me.CboRmtReg.Tag = ResourceStrings.GetResourceString(-182631168)
        '
        'CboWinBackup
        '
        Me.CboWinBackup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboWinBackup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWinBackup.FormattingEnabled = True
        Me.CboWinBackup.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboWinBackup.Location = New System.Drawing.Point(440, 142)
        Me.CboWinBackup.Name = "CboWinBackup"
        Me.CboWinBackup.Size = New System.Drawing.Size(155, 23)
        Me.CboWinBackup.TabIndex = 6
        Me.CboWinBackup.Tag = ResourceStrings.GetResourceString(-182630982)
        '
        'CboWinFirewall
        '
        Me.CboWinFirewall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboWinFirewall.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWinFirewall.Enabled = False
        Me.CboWinFirewall.FormattingEnabled = True
        Me.CboWinFirewall.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboWinFirewall.Location = New System.Drawing.Point(440, 112)
        Me.CboWinFirewall.Name = "CboWinFirewall"
        Me.CboWinFirewall.Size = New System.Drawing.Size(155, 23)
        Me.CboWinFirewall.TabIndex = 5
        Me.CboWinFirewall.Tag = ResourceStrings.GetResourceString(-182631011)
        '
        'CboWinDefender
        '
        Me.CboWinDefender.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboWinDefender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWinDefender.Enabled = False
        Me.CboWinDefender.FormattingEnabled = True
        Me.CboWinDefender.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboWinDefender.Location = New System.Drawing.Point(440, 82)
        Me.CboWinDefender.Name = "CboWinDefender"
        Me.CboWinDefender.Size = New System.Drawing.Size(155, 23)
        Me.CboWinDefender.TabIndex = 4
        Me.CboWinDefender.Tag = ResourceStrings.GetResourceString(-182631301)
        '
        'CboWinUpdate
        '
        Me.CboWinUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboWinUpdate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWinUpdate.Enabled = False
        Me.CboWinUpdate.FormattingEnabled = True
        Me.CboWinUpdate.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboWinUpdate.Location = New System.Drawing.Point(440, 52)
        Me.CboWinUpdate.Name = "CboWinUpdate"
        Me.CboWinUpdate.Size = New System.Drawing.Size(155, 23)
        Me.CboWinUpdate.TabIndex = 3
        Me.CboWinUpdate.Tag = ResourceStrings.GetResourceString(-182631349)
        '
        'CboSecCntr
        '
        Me.CboSecCntr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboSecCntr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSecCntr.Enabled = False
        Me.CboSecCntr.FormattingEnabled = True
        Me.CboSecCntr.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboSecCntr.Location = New System.Drawing.Point(440, 22)
        Me.CboSecCntr.Name = "CboSecCntr"
        Me.CboSecCntr.Size = New System.Drawing.Size(155, 23)
        Me.CboSecCntr.TabIndex = 2
        Me.CboSecCntr.Tag = ResourceStrings.GetResourceString(-182648470)
        '
        'TabNetwork
        '
        Me.TabNetwork.AutoScroll = True
        Me.TabNetwork.BackColor = System.Drawing.Color.White
        Me.TabNetwork.Controls.Add(Me.LstNetwork)
        Me.TabNetwork.Controls.Add(Me.CboWirelessNet)
        Me.TabNetwork.Controls.Add(Me.CboWinTime)
        Me.TabNetwork.Controls.Add(Me.CboWebClient)
        Me.TabNetwork.Controls.Add(Me.CboIPv6)
        Me.TabNetwork.Controls.Add(Me.CboOfflineFiles)
        Me.TabNetwork.Controls.Add(Me.CboUPnP)
        Me.TabNetwork.Controls.Add(Me.CboTerminal)
        Me.TabNetwork.Controls.Add(Me.CboNetBIOSHelper)
        Me.TabNetwork.Controls.Add(Me.CboServer)
        Me.TabNetwork.Controls.Add(Me.CboFunctionDiscovery)
        Me.TabNetwork.Controls.Add(Me.CboComputerBrowser)
        Me.TabNetwork.Controls.Add(Me.CboWorkstation)
        Me.TabNetwork.Controls.Add(Me.CboDNS)
        Me.TabNetwork.Controls.Add(Me.CboDHCP)
        Me.TabNetwork.Location = New System.Drawing.Point(4, 24)
        Me.TabNetwork.Name = "TabNetwork"
        Me.TabNetwork.Size = New System.Drawing.Size(622, 372)
        Me.TabNetwork.TabIndex = 2
        Me.TabNetwork.Text = ResourceStrings.GetResourceString(-182648294)
        Me.TabNetwork.UseVisualStyleBackColor = True
        '
        'LstNetwork
        '
        Me.LstNetwork.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LstNetwork.BackColor = System.Drawing.Color.White
        Me.LstNetwork.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstNetwork.ForeColor = System.Drawing.Color.Black
        Me.LstNetwork.HideSelection = False
        ListViewItem25.Tag = ResourceStrings.GetResourceString(-182631605)
        ListViewItem25.ToolTipText = ResourceStrings.GetResourceString(-182648670)
        ListViewItem26.Tag = ResourceStrings.GetResourceString(-182631579)
        ListViewItem26.ToolTipText = ResourceStrings.GetResourceString(-182648670)
        ListViewItem27.Tag = ResourceStrings.GetResourceString(-182631566)
        ListViewItem27.ToolTipText = ResourceStrings.GetResourceString(-182648670)
        ListViewItem28.Tag = ResourceStrings.GetResourceString(-182631251)
        ListViewItem28.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem29.Tag = ResourceStrings.GetResourceString(-182631237)
        ListViewItem29.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem30.Tag = ResourceStrings.GetResourceString(-182631286)
        ListViewItem30.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem31.Tag = ResourceStrings.GetResourceString(-182631224)
        ListViewItem31.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem32.Tag = ResourceStrings.GetResourceString(-182648268)
        ListViewItem32.ToolTipText = ResourceStrings.GetResourceString(-182648629)
        ListViewItem33.Tag = ResourceStrings.GetResourceString(-182648250)
        ListViewItem33.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem34.Tag = ResourceStrings.GetResourceString(-182631127)
        ListViewItem34.ToolTipText = ResourceStrings.GetResourceString(-182648629)
        ListViewItem35.Tag = ResourceStrings.GetResourceString(-182648233)
        ListViewItem35.ToolTipText = ResourceStrings.GetResourceString(-182648701)
        ListViewItem36.Tag = ResourceStrings.GetResourceString(-182631112)
        ListViewItem36.ToolTipText = ResourceStrings.GetResourceString(-182648629)
        ListViewItem37.Tag = ResourceStrings.GetResourceString(-182631096)
        ListViewItem37.ToolTipText = ResourceStrings.GetResourceString(-182648629)
        ListViewItem38.Tag = ResourceStrings.GetResourceString(-182631210)
        ListViewItem38.ToolTipText = ResourceStrings.GetResourceString(-182648670)
        Me.LstNetwork.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem25, ListViewItem26, ListViewItem27, ListViewItem28, ListViewItem29, ListViewItem30, ListViewItem31, ListViewItem32, ListViewItem33, ListViewItem34, ListViewItem35, ListViewItem36, ListViewItem37, ListViewItem38})
        Me.LstNetwork.LabelWrap = False
        Me.LstNetwork.LargeImageList = Me.ImgLstImpact
        Me.LstNetwork.Location = New System.Drawing.Point(15, 20)
        Me.LstNetwork.MultiSelect = False
        Me.LstNetwork.Name = "LstNetwork"
        Me.LstNetwork.Scrollable = False
        Me.LstNetwork.ShowItemToolTips = True
        Me.LstNetwork.Size = New System.Drawing.Size(400, 425)
        Me.LstNetwork.TabIndex = 1
        Me.LstNetwork.TileSize = New System.Drawing.Size(380, 30)
        Me.LstNetwork.UseCompatibleStateImageBehavior = False
        Me.LstNetwork.View = System.Windows.Forms.View.Tile
        '
        'CboWirelessNet
        '
        Me.CboWirelessNet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboWirelessNet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWirelessNet.FormattingEnabled = True
        Me.CboWirelessNet.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboWirelessNet.Location = New System.Drawing.Point(440, 412)
        Me.CboWirelessNet.Name = "CboWirelessNet"
        Me.CboWirelessNet.Size = New System.Drawing.Size(155, 23)
        Me.CboWirelessNet.TabIndex = 15
        Me.CboWirelessNet.Tag = ResourceStrings.GetResourceString(-182631210)
        '
        'CboWinTime
        '
        Me.CboWinTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboWinTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWinTime.FormattingEnabled = True
        Me.CboWinTime.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboWinTime.Location = New System.Drawing.Point(440, 382)
        Me.CboWinTime.Name = "CboWinTime"
        Me.CboWinTime.Size = New System.Drawing.Size(155, 23)
        Me.CboWinTime.TabIndex = 14
        Me.CboWinTime.Tag = ResourceStrings.GetResourceString(-182631096)
        '
        'CboWebClient
        '
        Me.CboWebClient.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboWebClient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWebClient.FormattingEnabled = True
        Me.CboWebClient.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboWebClient.Location = New System.Drawing.Point(440, 352)
        Me.CboWebClient.Name = "CboWebClient"
        Me.CboWebClient.Size = New System.Drawing.Size(155, 23)
        Me.CboWebClient.TabIndex = 13
        Me.CboWebClient.Tag = ResourceStrings.GetResourceString(-182631112)
        '
        'CboIPv6
        '
        Me.CboIPv6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboIPv6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboIPv6.FormattingEnabled = True
        Me.CboIPv6.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboIPv6.Location = New System.Drawing.Point(440, 322)
        Me.CboIPv6.Name = "CboIPv6"
        Me.CboIPv6.Size = New System.Drawing.Size(155, 23)
        Me.CboIPv6.TabIndex = 12
        Me.CboIPv6.Tag = ResourceStrings.GetResourceString(-182648233)
        '
        'CboOfflineFiles
        '
        Me.CboOfflineFiles.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboOfflineFiles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboOfflineFiles.FormattingEnabled = True
        Me.CboOfflineFiles.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboOfflineFiles.Location = New System.Drawing.Point(440, 292)
        Me.CboOfflineFiles.Name = "CboOfflineFiles"
        Me.CboOfflineFiles.Size = New System.Drawing.Size(155, 23)
        Me.CboOfflineFiles.TabIndex = 11
        Me.CboOfflineFiles.Tag = ResourceStrings.GetResourceString(-182631127)
        '
        'CboUPnP
        '
        Me.CboUPnP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboUPnP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboUPnP.FormattingEnabled = True
        Me.CboUPnP.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboUPnP.Location = New System.Drawing.Point(440, 262)
        Me.CboUPnP.Name = "CboUPnP"
        Me.CboUPnP.Size = New System.Drawing.Size(155, 23)
        Me.CboUPnP.TabIndex = 10
        Me.CboUPnP.Tag = ResourceStrings.GetResourceString(-182648250)
        '
        'CboTerminal
        '
        Me.CboTerminal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboTerminal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTerminal.FormattingEnabled = True
        Me.CboTerminal.Items.AddRange(New Object() {"Автозапуск", "Ручной запуск", "Отключено"})
        Me.CboTerminal.Location = New System.Drawing.Point(440, 232)
        Me.CboTerminal.Name = "CboTerminal"
        Me.CboTerminal.Size = New System.Drawing.Size(155, 23)
        Me.CboTerminal.TabIndex = 9
        Me.CboTerminal.Tag = ResourceStrings.GetResourceString(-182648268)
        '
        'CboNetBIOSHelper
        '
        Me.CboNetBIOSHelper.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboNetBIOSHelper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboNetBIOSHelper.FormattingEnabled = True
        Me.CboNetBIOSHelper.Items.AddRange(New Object() {ResourceStrings.GetResourceString(-182647822), ResourceStrings.GetResourceString(-182648054), ResourceStrings.GetResourceString(-182648031)})
        Me.CboNetBIOSHelper.Location = New System.Drawing.Point(440, 202)
        Me.CboNetBIOSHelper.Name = "CboNetBIOSHelper"
        Me.CboNetBIOSHelper.Size = New System.Drawing.Size(155, 23)
        Me.CboNetBIOSHelper.TabIndex = 8
        Me.CboNetBIOSHelper.Tag = ResourceStrings.GetResourceString(-182631224)
        '
        'CboServer
        '
        Me.CboServer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboServer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboServer.FormattingEnabled = True
        Me.CboServer.Items.AddRange(New Object() {ResourceStrings.GetResourceString(-182647822), ResourceStrings.GetResourceString(-182648054), ResourceStrings.GetResourceString(-182648031)})
        Me.CboServer.Location = New System.Drawing.Point(440, 172)
        Me.CboServer.Name = "CboServer"
        Me.CboServer.Size = New System.Drawing.Size(155, 23)
        Me.CboServer.TabIndex = 7
        Me.CboServer.Tag = ResourceStrings.GetResourceString(-182631286)
        '
        'CboFunctionDiscovery
        '
        Me.CboFunctionDiscovery.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboFunctionDiscovery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFunctionDiscovery.FormattingEnabled = True
        Me.CboFunctionDiscovery.Items.AddRange(New Object() {ResourceStrings.GetResourceString(-182647822), ResourceStrings.GetResourceString(-182648054), ResourceStrings.GetResourceString(-182648031)})
        Me.CboFunctionDiscovery.Location = New System.Drawing.Point(440, 142)
        Me.CboFunctionDiscovery.Name = "CboFunctionDiscovery"
        Me.CboFunctionDiscovery.Size = New System.Drawing.Size(155, 23)
        Me.CboFunctionDiscovery.TabIndex = 6
        Me.CboFunctionDiscovery.Tag = ResourceStrings.GetResourceString(-182631237)
        '
        'CboComputerBrowser
        '
        Me.CboComputerBrowser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboComputerBrowser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboComputerBrowser.FormattingEnabled = True
        Me.CboComputerBrowser.Items.AddRange(New Object() {ResourceStrings.GetResourceString(-182647822), ResourceStrings.GetResourceString(-182648054), ResourceStrings.GetResourceString(-182648031)})
        Me.CboComputerBrowser.Location = New System.Drawing.Point(440, 112)
        Me.CboComputerBrowser.Name = "CboComputerBrowser"
        Me.CboComputerBrowser.Size = New System.Drawing.Size(155, 23)
        Me.CboComputerBrowser.TabIndex = 5
        Me.CboComputerBrowser.Tag = ResourceStrings.GetResourceString(-182631251)
        '
        'CboWorkstation
        '
        Me.CboWorkstation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboWorkstation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWorkstation.Enabled = False
        Me.CboWorkstation.FormattingEnabled = True
        Me.CboWorkstation.Items.AddRange(New Object() {ResourceStrings.GetResourceString(-182647822), ResourceStrings.GetResourceString(-182648054), ResourceStrings.GetResourceString(-182648031)})
        Me.CboWorkstation.Location = New System.Drawing.Point(440, 82)
        Me.CboWorkstation.Name = "CboWorkstation"
        Me.CboWorkstation.Size = New System.Drawing.Size(155, 23)
        Me.CboWorkstation.TabIndex = 4
        Me.CboWorkstation.Tag = ResourceStrings.GetResourceString(-182631566)
        '
        'CboDNS
        '
        Me.CboDNS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboDNS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDNS.Enabled = False
        Me.CboDNS.FormattingEnabled = True
        Me.CboDNS.Items.AddRange(New Object() {ResourceStrings.GetResourceString(-182647822), ResourceStrings.GetResourceString(-182648054), ResourceStrings.GetResourceString(-182648031)})
        Me.CboDNS.Location = New System.Drawing.Point(440, 52)
        Me.CboDNS.Name = "CboDNS"
        Me.CboDNS.Size = New System.Drawing.Size(155, 23)
        Me.CboDNS.TabIndex = 3
        Me.CboDNS.Tag = ResourceStrings.GetResourceString(-182631579)
        '
        'CboDHCP
        '
        Me.CboDHCP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboDHCP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDHCP.Enabled = False
        Me.CboDHCP.FormattingEnabled = True
        Me.CboDHCP.Items.AddRange(New Object() {ResourceStrings.GetResourceString(-182647822), ResourceStrings.GetResourceString(-182648054), ResourceStrings.GetResourceString(-182648031)})
        Me.CboDHCP.Location = New System.Drawing.Point(440, 22)
        Me.CboDHCP.Name = "CboDHCP"
        Me.CboDHCP.Size = New System.Drawing.Size(155, 23)
        Me.CboDHCP.TabIndex = 2
        Me.CboDHCP.Tag = ResourceStrings.GetResourceString(-182631605)
        '
        'BtnOptimize
        '
        Me.BtnOptimize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOptimize.Location = New System.Drawing.Point(471, 560)
        Me.BtnOptimize.Name = "BtnOptimize"
        Me.BtnOptimize.Size = New System.Drawing.Size(85, 25)
        Me.BtnOptimize.TabIndex = 2
        Me.BtnOptimize.Text = "Оптимизация"
        Me.BtnOptimize.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(562, 560)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(85, 25)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.Text = "Закрыть"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BWManTuneUp
        '
        Me.BWManTuneUp.WorkerSupportsCancellation = True
        '
        'HdrMain
        '
        Me.HdrMain.AllowButtonSpecToolTips = True
        Me.HdrMain.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.BtnLock, Me.BtnSearch, Me.BtnDefaults, Me.BtnCProfile})
        Me.HdrMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.HdrMain.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.HdrMain.Location = New System.Drawing.Point(0, 0)
        Me.HdrMain.Name = "HdrMain"
        Me.HdrMain.PaletteMode = CType(7, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.HdrMain.Size = New System.Drawing.Size(659, 38)
        Me.HdrMain.StateNormal.Back.ColorStyle = CType(33, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.HdrMain.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.HdrMain.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI Semibold", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrMain.TabIndex = 0
        Me.HdrMain.TabStop = False
        Me.HdrMain.Values.Description = String.Empty
        Me.HdrMain.Values.Heading = "Оптимизируем службы"
        Me.HdrMain.Values.Image = Nothing
        '
        'BtnLock
        '
        Me.BtnLock.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Unchecked
        Me.BtnLock.Image = CType(resources.GetObject("BtnLock.Image"), System.Drawing.Image)
        Me.BtnLock.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.BtnLock.Text = ResourceStrings.GetResourceString(-182647574)
        Me.BtnLock.ToolTipBody = ResourceStrings.GetResourceString(-182647562)
        Me.BtnLock.UniqueName = String.Empty
        '
        'BtnSearch
        '
        Me.BtnSearch.ContextMenuStrip = Me.MnuSearch
        Me.BtnSearch.Image = CType(resources.GetObject("BtnSearch.Image"), System.Drawing.Image)
        Me.BtnSearch.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.BtnSearch.Text = ResourceStrings.GetResourceString(-182647735)
        Me.BtnSearch.ToolTipBody = ResourceStrings.GetResourceString(-182647721)
        Me.BtnSearch.UniqueName = String.Empty
        '
        'MnuSearch
        '
        Me.MnuSearch.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.MnuSearch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItmSearchEngine, Me.ItmBlackViper})
        Me.MnuSearch.Name = "MnuSearch"
        Me.MnuSearch.Size = New System.Drawing.Size(156, 48)
        '
        'ItmSearchEngine
        '
        Me.ItmSearchEngine.Name = "ItmSearchEngine"
        Me.ItmSearchEngine.Size = New System.Drawing.Size(155, 22)
        '
        'ItmBlackViper
        '
        Me.ItmBlackViper.Name = "ItmBlackViper"
        Me.ItmBlackViper.Size = New System.Drawing.Size(155, 22)
        Me.ItmBlackViper.Text = ResourceStrings.GetResourceString(-182647359)
        '
        'BtnDefaults
        '
        Me.BtnDefaults.Image = CType(resources.GetObject("BtnDefaults.Image"), System.Drawing.Image)
        Me.BtnDefaults.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.BtnDefaults.Text = ResourceStrings.GetResourceString(-182647316)
        Me.BtnDefaults.ToolTipBody = ResourceStrings.GetResourceString(-182647300)
        Me.BtnDefaults.UniqueName = String.Empty
        '
        'BtnCProfile
        '
        Me.BtnCProfile.Image = CType(resources.GetObject("BtnCProfile.Image"), System.Drawing.Image)
        Me.BtnCProfile.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.BtnCProfile.Text = ResourceStrings.GetResourceString(-182647483)
        Me.BtnCProfile.ToolTipBody = ResourceStrings.GetResourceString(-182647466)
        Me.BtnCProfile.UniqueName = String.Empty
        '
        'FrmManual
        '
        Me.AcceptButton = Me.BtnOptimize
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(659, 596)
        Me.ControlBox = False
        Me.Controls.Add(Me.HdrMain)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnOptimize)
        Me.Controls.Add(Me.PnlMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmManual"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ручная настройка"
        Me.PnlMain.ResumeLayout(False)
        CType(Me.BoxInfo.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BoxInfo.Panel.ResumeLayout(False)
        Me.BoxInfo.Panel.PerformLayout()
        CType(Me.BoxInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BoxInfo.ResumeLayout(False)
        Me.TabMain.ResumeLayout(False)
        Me.TabPerformance.ResumeLayout(False)
        Me.TabSecurity.ResumeLayout(False)
        Me.TabNetwork.ResumeLayout(False)
        Me.MnuSearch.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents TabMain As System.Windows.Forms.TabControl
    Friend WithEvents TabSecurity As System.Windows.Forms.TabPage
    Friend WithEvents TabNetwork As System.Windows.Forms.TabPage
    Friend WithEvents TabPerformance As System.Windows.Forms.TabPage
    Friend WithEvents BWManTuneUp As System.ComponentModel.BackgroundWorker
    Friend WithEvents BtnOptimize As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents HdrMain As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents CboThemes As System.Windows.Forms.ComboBox
    Friend WithEvents CboTabletPC As System.Windows.Forms.ComboBox
    Friend WithEvents CboScanner As System.Windows.Forms.ComboBox
    Friend WithEvents CboPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents CboDiagnostics As System.Windows.Forms.ComboBox
    Friend WithEvents CboCompatibility As System.Windows.Forms.ComboBox
    Friend WithEvents CboWinSearch As System.Windows.Forms.ComboBox
    Friend WithEvents CboMediaShare As System.Windows.Forms.ComboBox
    Friend WithEvents CboMediaCntr As System.Windows.Forms.ComboBox
    Friend WithEvents CboWinAero As System.Windows.Forms.ComboBox
    Friend WithEvents CboDefrag As System.Windows.Forms.ComboBox
    Friend WithEvents CboErrReport As System.Windows.Forms.ComboBox
    Friend WithEvents CboSecondLogon As System.Windows.Forms.ComboBox
    Friend WithEvents CboSystemEvent As System.Windows.Forms.ComboBox
    Friend WithEvents CboSecCntr As System.Windows.Forms.ComboBox
    Friend WithEvents CboIPSec As System.Windows.Forms.ComboBox
    Friend WithEvents CboRmtReg As System.Windows.Forms.ComboBox
    Friend WithEvents CboWinBackup As System.Windows.Forms.ComboBox
    Friend WithEvents CboWinFirewall As System.Windows.Forms.ComboBox
    Friend WithEvents CboWinDefender As System.Windows.Forms.ComboBox
    Friend WithEvents CboWinUpdate As System.Windows.Forms.ComboBox
    Friend WithEvents CboDHCP As System.Windows.Forms.ComboBox
    Friend WithEvents CboWorkstation As System.Windows.Forms.ComboBox
    Friend WithEvents CboDNS As System.Windows.Forms.ComboBox
    Friend WithEvents CboComputerBrowser As System.Windows.Forms.ComboBox
    Friend WithEvents CboFunctionDiscovery As System.Windows.Forms.ComboBox
    Friend WithEvents CboServer As System.Windows.Forms.ComboBox
    Friend WithEvents CboNetBIOSHelper As System.Windows.Forms.ComboBox
    Friend WithEvents CboWebClient As System.Windows.Forms.ComboBox
    Friend WithEvents CboIPv6 As System.Windows.Forms.ComboBox
    Friend WithEvents CboOfflineFiles As System.Windows.Forms.ComboBox
    Friend WithEvents CboUPnP As System.Windows.Forms.ComboBox
    Friend WithEvents CboTerminal As System.Windows.Forms.ComboBox
    Friend WithEvents CboWirelessNet As System.Windows.Forms.ComboBox
    Friend WithEvents CboWinTime As System.Windows.Forms.ComboBox
    Friend WithEvents BtnDefaults As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents LstSecurity As System.Windows.Forms.ListView
    Friend WithEvents BtnSearch As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents LstPerformance As System.Windows.Forms.ListView
    Friend WithEvents LstNetwork As System.Windows.Forms.ListView
    Friend WithEvents BtnLock As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents BtnCProfile As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents MnuSearch As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ItmSearchEngine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItmBlackViper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImgLstImpact As System.Windows.Forms.ImageList
    Friend WithEvents CboHyperV As System.Windows.Forms.ComboBox
    Friend WithEvents CboDiskSpot As System.Windows.Forms.ComboBox
    Friend WithEvents CboBlueTooth As System.Windows.Forms.ComboBox
    Friend WithEvents BoxInfo As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents LblSrvcDescription As System.Windows.Forms.Label
    Friend WithEvents LblSrvcStatus As System.Windows.Forms.Label
    Friend WithEvents LblSrvcPath As System.Windows.Forms.Label
    Friend WithEvents LblSrvcDisplay As System.Windows.Forms.Label
    Friend WithEvents LblSrvcName As System.Windows.Forms.Label
    Friend WithEvents TxtSrvcDisplay As System.Windows.Forms.TextBox
    Friend WithEvents TxtSrvcName As System.Windows.Forms.TextBox
    Friend WithEvents TxtSrvcStatus As System.Windows.Forms.TextBox
    Friend WithEvents TxtSrvcDescription As System.Windows.Forms.TextBox
    Friend WithEvents TxtSrvcPath As System.Windows.Forms.TextBox
End Class
End Namespace
