Namespace ServicesOptimizer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDiagnostics
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDiagnostics))
        Dim listViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Servizi normali", System.Windows.Forms.HorizontalAlignment.Left)
        Dim listViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Servizi supplementari", System.Windows.Forms.HorizontalAlignment.Left)
        Dim listViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"ASP.NET State Service", String.Empty, "aspnet_state", ResourceStrings.GetResourceString(-182631432)}, -1)
        Dim listViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Coda di stampa", String.Empty, "Spooler", ResourceStrings.GetResourceString(-182631659)}, -1)
        Dim listViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Componenti Media Center", String.Empty, ResourceStrings.GetResourceString(-182631645), ResourceStrings.GetResourceString(-182631622)}, -1)
        Dim listViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Configurazione desktop remoto", String.Empty, ResourceStrings.GetResourceString(-182631605), ResourceStrings.GetResourceString(-182631596)}, -1)
        Dim listViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Connessioni Desktop remoto", String.Empty, "TermService", ResourceStrings.GetResourceString(-182631596)}, -1)
        Dim listViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Controllore telecomando IR Media Center", String.Empty, ResourceStrings.GetResourceString(-182631566), ResourceStrings.GetResourceString(-182631596)}, -1)
        Dim listViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Dispositivo di supporto punto a punto Media Center", String.Empty, "Ehstart", ResourceStrings.GetResourceString(-182631265)}, -1)
        Dim listViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Download dei certificati principali", String.Empty, "RootCertSvc", ResourceStrings.GetResourceString(-182631265)}, -1)
        Dim listViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Enumeratore dispositivo Plug-and-Play", String.Empty, "PlugPlay", ResourceStrings.GetResourceString(-182631265)}, -1)
        Dim listViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Gestione connessione automatica RAS", String.Empty, "RasAuto", ResourceStrings.GetResourceString(-182631265)}, -1)
        Dim listViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Gestione periferiche mobili", String.Empty, "WcesComm", ResourceStrings.GetResourceString(-182631196)}, -1)
        Dim listViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Gestione utenti e password Windows", String.Empty, "Vaultsvc", ResourceStrings.GetResourceString(-182631422)}, -1)
        Dim listViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Gestore autenticazione di rete", String.Empty, "Netman", ResourceStrings.GetResourceString(-182631365)}, -1)
        Dim listViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Gestore connessioni di accesso remoto", String.Empty, "RasMan", ResourceStrings.GetResourceString(-182631321)}, -1)
        Dim listViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Parental Controls", String.Empty, "WPCSvc", ResourceStrings.GetResourceString(-182631000)}, -1)
        Dim listViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Pianificazione attività", String.Empty, "Schedule", ResourceStrings.GetResourceString(-182631029)}, -1)
        Dim listViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Routing e accesso remoto", String.Empty, "RemoteAccess", ResourceStrings.GetResourceString(-182630967)}, -1)
        Dim listViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Trasferimento intelligente in background", String.Empty, "BITS", "Disabilitato"}, -1)
        Dim listViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Android Debug Bridge Service", String.Empty, ResourceStrings.GetResourceString(-182625273), "Manuale"}, -1)
        Dim listViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Virtualizzazione accesso rete utente", String.Empty, "Uxsms", "Manuale"}, -1)
        Dim listViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Windows Media Player Network Sharing Service", String.Empty, ResourceStrings.GetResourceString(-182625184), "Manuale"}, -1)
        Dim listViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Agente per avvio ora di rete", String.Empty, "wudfsvc", "Manuale"}, -1)
        Dim listViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Charge and Offer Subscription Service", String.Empty, "AELS", "Manuale"}, -1)
        Dim listViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Condivisione connessione Internet (ICS)", String.Empty, "SharedAccess", "Disabilitato"}, -1)
        Dim listViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Condivisione protetta Windows Media Player", String.Empty, ResourceStrings.GetResourceString(-182625015), "Manuale"}, -1)
        Dim listViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Configurazione automatica WLAN", String.Empty, "WlanSvc", "Disabilitato"}, -1)
        Dim listViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Configurazione automatica WWAN", String.Empty, "WwanSvc", "Disabilitato"}, -1)
        Dim listViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Configurazione servizi desktop remoto", String.Empty, ResourceStrings.GetResourceString(-182624601), "Disabilitato"}, -1)
        Dim listViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Connessione desktop remoto", String.Empty, "UmRdpService", "Manuale"}, -1)
        Dim listViewItem30 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Desktop Window Manager Session Manager", String.Empty, "UxSms", "Manuale"}, -1)
        Dim listViewItem31 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Gruppo home", String.Empty, "HomeGroupListener", "Disabilitato"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, Nothing)
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TabMain = New System.Windows.Forms.TabControl()
        Me.TabHome = New System.Windows.Forms.TabPage()
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.TabResults = New System.Windows.Forms.TabPage()
        Me.LstServices = New System.Windows.Forms.ListView()
        Me.ColSrvc = CType((New System.Windows.Forms.ColumnHeader()), System.Windows.Forms.ColumnHeader)
        Me.ColAction = CType((New System.Windows.Forms.ColumnHeader()), System.Windows.Forms.ColumnHeader)
        Me.BWDiagnostics = New System.ComponentModel.BackgroundWorker()
        Me.BtnDiagnose = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BWFix = New System.ComponentModel.BackgroundWorker()
        Me.HdrMain = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.BtnProfile = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.BtnExport = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.PnlMain.SuspendLayout()
        Me.TabMain.SuspendLayout()
        Me.TabHome.SuspendLayout()
        Me.TabResults.SuspendLayout()
        Me.SuspendLayout()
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
        Me.PnlMain.Size = New System.Drawing.Size(698, 452)
        Me.PnlMain.TabIndex = 1
        '
        'TabMain
        '
        Me.TabMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabMain.Controls.Add(Me.TabHome)
        Me.TabMain.Controls.Add(Me.TabResults)
        Me.TabMain.Location = New System.Drawing.Point(12, 18)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.SelectedIndex = 0
        Me.TabMain.Size = New System.Drawing.Size(670, 412)
        Me.TabMain.TabIndex = 1
        '
        'TabHome
        '
        Me.TabHome.BackColor = System.Drawing.Color.White
        Me.TabHome.Controls.Add(Me.LblInfo)
        Me.TabHome.Location = New System.Drawing.Point(4, 24)
        Me.TabHome.Name = "TabHome"
        Me.TabHome.Padding = New System.Windows.Forms.Padding(3)
        Me.TabHome.Size = New System.Drawing.Size(662, 384)
        Me.TabHome.TabIndex = 0
        Me.TabHome.Text = "Home"
        '
        'LblInfo
        '
        Me.LblInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfo.Location = New System.Drawing.Point(16, 25)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(630, 120)
        Me.LblInfo.TabIndex = 0
        Me.LblInfo.Text = resources.GetString("LblInfo.Text")
        '
        'TabResults
        '
        Me.TabResults.BackColor = System.Drawing.Color.White
        Me.TabResults.Controls.Add(Me.LstServices)
        Me.TabResults.Location = New System.Drawing.Point(4, 24)
        Me.TabResults.Name = "TabResults"
        Me.TabResults.Padding = New System.Windows.Forms.Padding(3)
        Me.TabResults.Size = New System.Drawing.Size(662, 384)
        Me.TabResults.TabIndex = 1
        Me.TabResults.Text = "Risultati"
        Me.TabResults.UseVisualStyleBackColor = True
        '
        'LstServices
        '
        Me.LstServices.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstServices.CheckBoxes = True
        Me.LstServices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColSrvc, Me.ColAction})
        Me.LstServices.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstServices.FullRowSelect = True
        listViewGroup1.Header = "Servizi normali"
        listViewGroup1.Name = ResourceStrings.GetResourceString(-182624342)
        listViewGroup2.Header = "Servizi supplementari"
        listViewGroup2.Name = ResourceStrings.GetResourceString(-182624323)
        Me.LstServices.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {listViewGroup1, listViewGroup2})
        Me.LstServices.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        listViewItem1.Group = listViewGroup1
        listViewItem1.StateImageIndex = 0
        listViewItem1.UseItemStyleForSubItems = False
        listViewItem2.Group = listViewGroup1
        listViewItem2.StateImageIndex = 0
        listViewItem2.UseItemStyleForSubItems = False
        listViewItem3.Group = listViewGroup1
        listViewItem3.StateImageIndex = 0
        listViewItem3.UseItemStyleForSubItems = False
        listViewItem4.Group = listViewGroup1
        listViewItem4.StateImageIndex = 0
        listViewItem4.UseItemStyleForSubItems = False
        listViewItem5.Group = listViewGroup1
        listViewItem5.StateImageIndex = 0
        listViewItem5.UseItemStyleForSubItems = False
        listViewItem6.Group = listViewGroup1
        listViewItem6.StateImageIndex = 0
        listViewItem6.UseItemStyleForSubItems = False
        listViewItem7.Group = listViewGroup1
        listViewItem7.StateImageIndex = 0
        listViewItem7.UseItemStyleForSubItems = False
        listViewItem8.Group = listViewGroup1
        listViewItem8.StateImageIndex = 0
        listViewItem8.UseItemStyleForSubItems = False
        listViewItem9.Group = listViewGroup1
        listViewItem9.StateImageIndex = 0
        listViewItem9.UseItemStyleForSubItems = False
        listViewItem10.Group = listViewGroup1
        listViewItem10.StateImageIndex = 0
        listViewItem10.UseItemStyleForSubItems = False
        listViewItem11.Group = listViewGroup1
        listViewItem11.StateImageIndex = 0
        listViewItem11.UseItemStyleForSubItems = False
        listViewItem12.Group = listViewGroup1
        listViewItem12.StateImageIndex = 0
        listViewItem12.UseItemStyleForSubItems = False
        listViewItem13.Group = listViewGroup1
        listViewItem13.StateImageIndex = 0
        listViewItem13.UseItemStyleForSubItems = False
        listViewItem14.Group = listViewGroup1
        listViewItem14.StateImageIndex = 0
        listViewItem14.UseItemStyleForSubItems = False
        listViewItem15.Group = listViewGroup1
        listViewItem15.StateImageIndex = 0
        listViewItem15.UseItemStyleForSubItems = False
        listViewItem16.Group = listViewGroup1
        listViewItem16.StateImageIndex = 0
        listViewItem16.UseItemStyleForSubItems = False
        listViewItem17.Group = listViewGroup1
        listViewItem17.StateImageIndex = 0
        listViewItem17.UseItemStyleForSubItems = False
        listViewItem18.Group = listViewGroup2
        listViewItem18.StateImageIndex = 0
        listViewItem18.UseItemStyleForSubItems = False
        listViewItem19.Group = listViewGroup2
        listViewItem19.StateImageIndex = 0
        listViewItem19.UseItemStyleForSubItems = False
        listViewItem20.Group = listViewGroup2
        listViewItem20.StateImageIndex = 0
        listViewItem20.UseItemStyleForSubItems = False
        listViewItem21.Group = listViewGroup2
        listViewItem21.StateImageIndex = 0
        listViewItem21.UseItemStyleForSubItems = False
        listViewItem22.Group = listViewGroup2
        listViewItem22.StateImageIndex = 0
        listViewItem22.UseItemStyleForSubItems = False
        listViewItem23.Group = listViewGroup2
        listViewItem23.StateImageIndex = 0
        listViewItem23.UseItemStyleForSubItems = False
        listViewItem24.Group = listViewGroup2
        listViewItem24.StateImageIndex = 0
        listViewItem24.UseItemStyleForSubItems = False
        listViewItem25.Group = listViewGroup2
        listViewItem25.StateImageIndex = 0
        listViewItem25.UseItemStyleForSubItems = False
        listViewItem26.Group = listViewGroup2
        listViewItem26.StateImageIndex = 0
        listViewItem26.UseItemStyleForSubItems = False
        listViewItem27.Group = listViewGroup2
        listViewItem27.StateImageIndex = 0
        listViewItem27.UseItemStyleForSubItems = False
        listViewItem28.Group = listViewGroup2
        listViewItem28.StateImageIndex = 0
        listViewItem28.UseItemStyleForSubItems = False
        listViewItem29.Group = listViewGroup2
        listViewItem29.StateImageIndex = 0
        listViewItem29.UseItemStyleForSubItems = False
        listViewItem30.Group = listViewGroup2
        listViewItem30.StateImageIndex = 0
        listViewItem30.UseItemStyleForSubItems = False
        listViewItem31.Group = listViewGroup2
        listViewItem31.StateImageIndex = 0
        listViewItem31.UseItemStyleForSubItems = False
        Me.LstServices.Items.AddRange(New System.Windows.Forms.ListViewItem() {listViewItem1, listViewItem2, listViewItem3, listViewItem4, listViewItem5, listViewItem6, listViewItem7, listViewItem8, listViewItem9, listViewItem10, listViewItem11, listViewItem12, listViewItem13, listViewItem14, listViewItem15, listViewItem16, listViewItem17, listViewItem18, listViewItem19, listViewItem20, listViewItem21, listViewItem22, listViewItem23, listViewItem24, listViewItem25, listViewItem26, listViewItem27, listViewItem28, listViewItem29, listViewItem30, listViewItem31})
        Me.LstServices.LabelWrap = False
        Me.LstServices.Location = New System.Drawing.Point(11, 10)
        Me.LstServices.MultiSelect = False
        Me.LstServices.Name = "LstServices"
        Me.LstServices.Size = New System.Drawing.Size(640, 363)
        Me.LstServices.TabIndex = 1
        Me.LstServices.UseCompatibleStateImageBehavior = False
        Me.LstServices.View = System.Windows.Forms.View.Details
        Me.LstServices.Visible = False
        '
        'ColSrvc
        '
        Me.ColSrvc.Text = "Servizi"
        Me.ColSrvc.Width = 265
        '
        'ColAction
        '
        Me.ColAction.Text = "Direttiva"
        Me.ColAction.Width = 340
        '
        'BWDiagnostics
        '
        Me.BWDiagnostics.WorkerSupportsCancellation = True
        '
        'BtnDiagnose
        '
        Me.BtnDiagnose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDiagnose.Location = New System.Drawing.Point(506, 507)
        Me.BtnDiagnose.Name = "BtnDiagnose"
        Me.BtnDiagnose.Size = New System.Drawing.Size(85, 25)
        Me.BtnDiagnose.TabIndex = 2
        Me.BtnDiagnose.Text = "Elabora"
        Me.BtnDiagnose.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnClose.Location = New System.Drawing.Point(597, 507)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(85, 25)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.Text = "Chiudi"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BWFix
        '
        Me.BWFix.WorkerSupportsCancellation = True
        '
        'HdrMain
        '
        Me.HdrMain.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.BtnProfile, Me.BtnExport})
        Me.HdrMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.HdrMain.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.HdrMain.Location = New System.Drawing.Point(0, 0)
        Me.HdrMain.Name = "HdrMain"
        Me.HdrMain.PaletteMode = CType(7, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.HdrMain.Size = New System.Drawing.Size(694, 49)
        Me.HdrMain.StateNormal.Back.ColorStyle = CType(33, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.HdrMain.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom
        Me.HdrMain.StateNormal.Content.Padding = New System.Windows.Forms.Padding(10, 5, -1, 3)
        Me.HdrMain.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrMain.TabIndex = 0
        Me.HdrMain.TabStop = False
        Me.HdrMain.Values.Description = String.Empty
        Me.HdrMain.Values.Heading = "Rimozione bloatware e ottimizzazione al riavvio di Windows 7"
        Me.HdrMain.Values.Image = CType(resources.GetObject("HdrMain.Values.Image"), System.Drawing.Image)
        '
        'BtnProfile
        '
        Me.BtnProfile.Image = CType(resources.GetObject("BtnProfile.Image"), System.Drawing.Image)
        Me.BtnProfile.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.BtnProfile.Text = "Profili"
        Me.BtnProfile.ToolTipBody = "Visualizza o modifica le direttive per i servizi da Windows7bloatware.xml."
        Me.BtnProfile.UniqueName = String.Empty
        '
        'BtnExport
        '
        Me.BtnExport.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.BtnExport.Image = CType(resources.GetObject("BtnExport.Image"), System.Drawing.Image)
        Me.BtnExport.Style = CType(12, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
        Me.BtnExport.Text = "Esporta"
        Me.BtnExport.ToolTipBody = "Mostra o esporta un file di log contenente le operazioni eseguite e l'esito."
        Me.BtnExport.UniqueName = String.Empty
        '
        'FrmDiagnostics
        '
        Me.AcceptButton = Me.BtnDiagnose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(694, 544)
        Me.Controls.Add(Me.HdrMain)
        Me.Controls.Add(Me.BtnDiagnose)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.PnlMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(710, 580)
        Me.Name = "FrmDiagnostics"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Windows7bloatware"
        Me.PnlMain.ResumeLayout(False)
        Me.TabMain.ResumeLayout(False)
        Me.TabHome.ResumeLayout(False)
        Me.TabResults.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents BWDiagnostics As System.ComponentModel.BackgroundWorker
    Friend WithEvents BtnDiagnose As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents TabMain As System.Windows.Forms.TabControl
    Friend WithEvents TabHome As System.Windows.Forms.TabPage
    Friend WithEvents TabResults As System.Windows.Forms.TabPage
    Friend WithEvents LblInfo As System.Windows.Forms.Label
    Friend WithEvents LstServices As System.Windows.Forms.ListView
    Friend WithEvents ColSrvc As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColAction As System.Windows.Forms.ColumnHeader
    Friend WithEvents BWFix As System.ComponentModel.BackgroundWorker
    Friend WithEvents HdrMain As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents BtnProfile As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents BtnExport As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
End Class
End Namespace
