' Lets the user choose a startup mode (Automatic, Manual or Disabled) for a fixed set of Windows
' services, each with its own combo box whose Tag holds the service name, and then applies those
' choices. On show, ListCombo reads each service's current start mode into its combo, and
' BtnOptimize_Click runs the BWManTuneUp worker, which calls AutoTuneCombo for every combo. While
' the worker runs, FrmProgress is shown, and RunWorkerCompleted fills that dialog in when the run
' ends. A single ServiceControllerEx instance is shared and is pointed at each service in turn by
' setting its ServiceName. The list views on the three tabs drive the info panel and the search
' menu items through their selected item's Tag.
Imports System.Text
Imports System.ServiceProcess
Imports System.ComponentModel
Imports ComponentFactory.Krypton.Toolkit

Namespace ServicesOptimizer
Public Class FrmManual
    Private sUrl As String
    ''' <summary>
    ''' Builds the optional export report during a run. BtnOptimize_Click clears it and writes the
    ''' header, AutoTuneCombo adds one line per changed service, and RunWorkerCompleted adds the
    ''' footer and hands it to AppDirectories.ReportText.
    ''' </summary>
    Private ExportText As StringBuilder = New StringBuilder()
    ''' <summary>
    ''' Holds a copy of My.Settings.ExportDetails taken when a run starts, so the worker and the
    ''' completion handler agree on whether to write the report even if the setting changes during
    ''' the run.
    ''' </summary>
    Private ExportDetails As Boolean
    Private ShowSrvcInfo As Boolean
    ''' <summary>
    ''' Base address that ItmBlackViper_Click joins with a per-service suffix chosen by list
    ''' position.
    ''' </summary>
    Private sBlackViperUrl As String = ResourceStrings.GetResourceString(-182619026)

    ''' <summary>
    ''' One controller is reused for every service. Each user reassigns ServiceName before reading
    ''' from it, so no value from an earlier service is relied on.
    ''' </summary>
    Private ServiceController As ServiceControllerEx.ServiceControllerEx = New ServiceControllerEx.ServiceControllerEx()

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Adds the Win32 extended style WS_EX_COMPOSITED (0x02000000), which paints the form
            ' and its child controls double-buffered, bottom to top.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FrmManual_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The search button is shown when at least one of its two menu items can be shown: a
        ' nonzero QueryNet or UseBlackViper turned on.
        If My.Settings.QueryNet = 0 AndAlso My.Settings.UseBlackViper = False Then
            Me.BtnSearch.Visible = False
        Else
            Me.BtnSearch.Visible = True
        End If
        ' QueryNet picks the search URL prefix: 1, 2 or 3 each set sUrl, and any other value hides
        ' the search item.
        If My.Settings.QueryNet = 1 Then
            Me.ItmSearchEngine.Visible = True
            Me.ItmSearchEngine.Text = "Искать через Internet Explorer"
            sUrl = "http://www.google.com/search?q="
        ElseIf My.Settings.QueryNet = 2 Then
            Me.ItmSearchEngine.Visible = True
            Me.ItmSearchEngine.Text = "Искать через Fire Fox"
            sUrl = "http://www.google.com/search?client=firefox-a&rls=org.mozilla:en-US:official&channel=s&q="
        ElseIf My.Settings.QueryNet = 3 Then
            Me.ItmSearchEngine.Visible = True
            Me.ItmSearchEngine.Text = "Искать через встроенный WebBrowser"
            sUrl = ResourceStrings.GetResourceString(-182647269)
        Else
            Me.ItmSearchEngine.Visible = False
        End If

        If My.Settings.UseBlackViper Then
            Me.ItmBlackViper.Visible = True
        Else
            Me.ItmBlackViper.Visible = False
        End If
        If My.Settings.ShowSrvcInfo Then
            Me.ShowSrvcInfo = True
        Else
            Me.ShowSrvcInfo = False
            ' With the info box hidden, TabMain grows by the box's height so the freed space is
            ' used. This happens once per load, so the form must not be loaded again without being
            ' rebuilt.
            Me.BoxInfo.Visible = False
            Me.TabMain.Size = New Size(Me.TabMain.Size.Width, (Me.TabMain.Size.Height + Me.BoxInfo.Size.Height))
        End If
    End Sub

    Private Sub FrmManual_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Combos are filled from the live service state before anything is selected. Selecting the
        ' first list item then raises SelectedIndexChanged, which fills the info panel; each list
        ' must have at least one item.
        Me.ListCombo()
        Me.LstPerformance.Items(0).Selected = True
    End Sub

    Private Sub TabMain_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabMain.SelectedIndexChanged
        ' Selects the first item of the tab that has just become visible, so the search items and
        ' info panel read a service from the visible list and not one left over from another tab.
        If Me.TabMain.SelectedIndex = 0 Then
            Me.LstPerformance.Items(0).Selected = True
        ElseIf Me.TabMain.SelectedIndex = 1 Then
            Me.LstSecurity.Items(0).Selected = True
        Else
            Me.LstNetwork.Items(0).Selected = True
        End If
    End Sub

    Private Sub BtnOptimize_Click(sender As Object, e As EventArgs) Handles BtnOptimize.Click
        ' Only one tuning run may be active at a time. A second click while AppDirectories reports
        ' busy shows a message and starts nothing.
        If Not AppDirectories.IsTuningBusy() Then
            If My.Settings.AutoSnapshots Then
                AppDirectories.TakeSnapshot()
                ' Shows the restore point dialog unless the registry value read here is exactly 1.
                ' A missing value defaults to 0 and so also shows the dialog.
                If CInt(My.Computer.Registry.GetValue(ResourceStrings.GetResourceString(-182632294), ResourceStrings.GetResourceString(-182632221), 0)) <> 1 Then
                    My.Forms.FrmRestorePoint.ShowDialog(Me)
                End If
            End If

            ' The setting is cached here, before the worker starts, because AutoTuneCombo and
            ' RunWorkerCompleted read only this field.
            Me.ExportDetails = My.Settings.ExportDetails
            If Me.ExportDetails Then
                ' Cleared first so a report never contains lines from an earlier run.
                Me.ExportText.Clear()
                Me.ExportText.AppendLine("*** Export registry details in a file by ServicesOptimizer ***")
                Me.ExportText.AppendLine(".WIN7OPT")
                Me.ExportText.AppendLine("Copyright 2010 Example Author. All rights reserved")
                Me.ExportText.AppendLine(ResourceStrings.GetResourceString(-182632002))
                Me.ExportText.AppendLine("Version: " & My.Application.Info.Version.ToString() & " Build 41")
                Me.ExportText.AppendLine(ResourceStrings.GetResourceString(-182632171))
                Me.ExportText.AppendLine(ResourceStrings.GetResourceString(-182632157))
                Me.ExportText.AppendLine(ResourceStrings.GetResourceString(-182632148))
                Me.ExportText.AppendLine(ResourceStrings.GetResourceString(-182632081))
                Me.ExportText.AppendLine(ResourceStrings.GetResourceString(-182631762))
                Me.ExportText.AppendLine(ResourceStrings.GetResourceString(-182631701))
                Me.ExportText.AppendLine(ResourceStrings.GetResourceString(-182631897))
            End If

            My.Forms.FrmProgress.ProgressLabel.Text = "Оптимизация служб в процессе. Пожалуйста ждите !!!"
            ' The worker must start before ShowDialog, because ShowDialog blocks until FrmProgress
            ' closes. RunWorkerCompleted updates that dialog while it is still open.
            Me.BWManTuneUp.RunWorkerAsync()

            My.Forms.FrmProgress.ShowDialog(My.Forms.FrmMain)
        Else
            MessageBox.Show("В процессе оптимизации. Пожалуйста ждите !!!", My.Application.Info.Description, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
        End If
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Closing is delegated to the main form's home button, which decides what is shown next.
        My.Forms.FrmMain.HomeButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Builds a profile entry "Tag|n|n" from a combo's selection. Index 0 gives 2, index 1 gives 3,
    ''' index 2 gives 4, and any other index, including 3 ("No Available") or -1 (no selection),
    ''' gives 1. For example, Tag "Themes" at index 1 yields "Themes|3|3". The Tag must not be
    ''' Nothing.
    ''' </summary>
    Protected Friend Shared Function CreateProfile(ByVal CboCntrl As ComboBox) As String
        If CboCntrl.SelectedIndex = 0 Then
            Return CboCntrl.Tag.ToString() & "|"c & "2" & "|"c & "2"
        ElseIf CboCntrl.SelectedIndex = 1 Then
            Return CboCntrl.Tag.ToString() & "|"c & "3" & "|"c & "3"
        ElseIf CboCntrl.SelectedIndex = 2 Then
            Return CboCntrl.Tag.ToString() & "|"c & "4" & "|"c & "4"
        Else
            Return CboCntrl.Tag.ToString() & "|"c & "1" & "|"c & "1"
        End If
    End Function

    Private Sub BtnLock_Click(sender As Object, e As EventArgs) Handles BtnLock.Click
        ' The lock button guards the seven combos on the security and network side: checked
        ' unlocks them, unchecked locks them.
        If Me.BtnLock.Checked = ButtonCheckState.Checked Then
            Me.CboSecCntr.Enabled = True
            Me.CboWinUpdate.Enabled = True
            Me.CboWinDefender.Enabled = True
            Me.CboWinFirewall.Enabled = True
            Me.CboDHCP.Enabled = True
            Me.CboDNS.Enabled = True
            Me.CboWorkstation.Enabled = True
            Me.BtnLock.ToolTipBody = ResourceStrings.GetResourceString(-182647003)
        Else
            Me.CboSecCntr.Enabled = False
            Me.CboWinUpdate.Enabled = False
            Me.CboWinDefender.Enabled = False
            Me.CboWinFirewall.Enabled = False
            Me.CboDHCP.Enabled = False
            Me.CboDNS.Enabled = False
            Me.CboWorkstation.Enabled = False
            Me.BtnLock.ToolTipBody = ResourceStrings.GetResourceString(-182646956)
        End If
        ' After the lock state changes, each guarded combo is reloaded from the service's current
        ' start mode, so choices made while unlocked but not applied are thrown away.
        ' ComboProfiles also disables any combo whose service has no usable mode, even after it
        ' was just enabled here.
        Me.ComboProfiles(Me.CboSecCntr)
        Me.ComboProfiles(Me.CboWinUpdate)
        Me.ComboProfiles(Me.CboWinDefender)
        Me.ComboProfiles(Me.CboWinFirewall)
        Me.ComboProfiles(Me.CboDHCP)
        Me.ComboProfiles(Me.CboDNS)
        Me.ComboProfiles(Me.CboWorkstation)
    End Sub

    Private Sub ItmSearchEngine_Click(sender As Object, e As EventArgs) Handles ItmSearchEngine.Click
        Dim index As Integer
        If Me.TabMain.SelectedIndex = 0 Then
            ' The loop leaves index at the last selected item. With nothing selected it keeps its
            ' default of 0, so the first service in the list is searched.
            For i As Integer = 0 To Me.LstPerformance.SelectedItems.Count - 1
                index = Me.LstPerformance.SelectedItems.Item(i).Index
            Next
            Try
                ' The display name from the controller is preferred. If binding or reading it
                ' throws, for example for a service not installed here, the Catch searches using
                ' the raw service name from the Tag instead.
                Me.ServiceController.ServiceName = Me.LstPerformance.Items(index).Tag.ToString()
                Process.Start(sUrl & ResourceStrings.GetResourceString(-182642551) & Me.ServiceController.DisplayName & ResourceStrings.GetResourceString(-182642544))
                ' Releases the controller's handle on this service once the display name has been
                ' read. Close is not reached if an exception is thrown first.
                Me.ServiceController.Close()
            Catch ex As Exception
                Process.Start(sUrl & ResourceStrings.GetResourceString(-182642551) & Me.LstPerformance.Items(index).Tag.ToString() & ResourceStrings.GetResourceString(-182642544))
            End Try
        ElseIf Me.TabMain.SelectedIndex = 1 Then
            For i As Integer = 0 To Me.LstSecurity.SelectedItems.Count - 1
                index = Me.LstSecurity.SelectedItems.Item(i).Index
            Next
            Try
                Me.ServiceController.ServiceName = Me.LstSecurity.Items(index).Tag.ToString()
                Process.Start(sUrl & ResourceStrings.GetResourceString(-182642551) & Me.ServiceController.DisplayName & ResourceStrings.GetResourceString(-182642544))
                Me.ServiceController.Close()
            Catch ex As Exception
                Process.Start(sUrl & ResourceStrings.GetResourceString(-182642551) & Me.LstSecurity.Items(index).Tag.ToString() & ResourceStrings.GetResourceString(-182642544))
            End Try
        Else
            For i As Integer = 0 To Me.LstNetwork.SelectedItems.Count - 1
                index = Me.LstNetwork.SelectedItems.Item(i).Index
            Next
            Try
                Me.ServiceController.ServiceName = Me.LstNetwork.Items(index).Tag.ToString()
                Process.Start(sUrl & ResourceStrings.GetResourceString(-182642551) & Me.ServiceController.DisplayName & ResourceStrings.GetResourceString(-182642544))
                Me.ServiceController.Close()
            Catch ex As Exception
                Process.Start(sUrl & ResourceStrings.GetResourceString(-182642551) & Me.LstNetwork.Items(index).Tag.ToString() & ResourceStrings.GetResourceString(-182642544))
            End Try
        End If
    End Sub

    Private Sub ItmBlackViper_Click(sender As Object, e As EventArgs) Handles ItmBlackViper.Click
        Dim index As Integer
        ' Each service's page suffix is chosen only by its position in the list, so reordering or
        ' inserting list items changes which page opens. Positions beyond the last listed case
        ' fall to the final Else. For example, position 16 or higher on the performance tab uses
        ' the same suffix as the last entry.
        If Me.TabMain.SelectedIndex = 0 Then
            For i As Integer = 0 To Me.LstPerformance.SelectedItems.Count - 1
                index = Me.LstPerformance.SelectedItems.Item(i).Index
            Next
            If index = 0 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182644876))
            ElseIf index = 1 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642528))
            ElseIf index = 2 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642481))
            ElseIf index = 3 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642437))
            ElseIf index = 4 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642644))
            ElseIf index = 5 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642621))
            ElseIf index = 6 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642575))
            ElseIf index = 7 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642287))
            ElseIf index = 8 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642267))
            ElseIf index = 9 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642229))
            ElseIf index = 10 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642199))
            ElseIf index = 11 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642415))
            ElseIf index = 12 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642393))
            ElseIf index = 13 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642355))
            ElseIf index = 14 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642331))
            ElseIf index = 15 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642043))
            Else
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642023))
            End If
        ElseIf Me.TabMain.SelectedIndex = 1 Then
            For i As Integer = 0 To Me.LstSecurity.SelectedItems.Count - 1
                index = Me.LstSecurity.SelectedItems.Item(i).Index
            Next
            ' Security tab: positions 0 to 5 have their own suffixes, and 6 and above share the
            ' Else suffix.
            If index = 0 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641987))
            ElseIf index = 1 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641965))
            ElseIf index = 2 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641946))
            ElseIf index = 3 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641921))
            ElseIf index = 4 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642156))
            ElseIf index = 5 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642133))
            Else
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642111))
            End If
        Else
            For i As Integer = 0 To Me.LstNetwork.SelectedItems.Count - 1
                index = Me.LstNetwork.SelectedItems.Item(i).Index
            Next
            ' Network tab: positions 0 to 12 have their own suffixes, and 13 and above share the
            ' Else suffix.
            If index = 0 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642088))
            ElseIf index = 1 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642070))
            ElseIf index = 2 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182642051))
            ElseIf index = 3 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641777))
            ElseIf index = 4 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641756))
            ElseIf index = 5 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641710))
            ElseIf index = 6 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641695))
            ElseIf index = 7 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641667))
            ElseIf index = 8 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641899))
            ElseIf index = 9 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641878))
            ElseIf index = 10 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641858))
            ElseIf index = 11 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182631112))
            ElseIf index = 12 Then
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641842))
            Else
                Process.Start(sBlackViperUrl & ResourceStrings.GetResourceString(-182641821))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only sets the combos to a preset (index 0 or 1). Nothing is applied to the services until
    ''' BtnOptimize is clicked.
    ''' </summary>
    Private Sub BtnDefaults_Click(sender As Object, e As EventArgs) Handles BtnDefaults.Click
        Me.CboThemes.SelectedIndex = 0
        Me.CboWinAero.SelectedIndex = 0
        Me.CboMediaCntr.SelectedIndex = 0
        Me.CboMediaShare.SelectedIndex = 1
        Me.CboWinSearch.SelectedIndex = 0
        Me.CboCompatibility.SelectedIndex = 0
        Me.CboDiagnostics.SelectedIndex = 0
        Me.CboPrinter.SelectedIndex = 0
        Me.CboScanner.SelectedIndex = 0
        Me.CboTabletPC.SelectedIndex = 0
        Me.CboSystemEvent.SelectedIndex = 0
        Me.CboSecondLogon.SelectedIndex = 0
        Me.CboErrReport.SelectedIndex = 0
        Me.CboDefrag.SelectedIndex = 1
        Me.CboBlueTooth.SelectedIndex = 1
        Me.CboDiskSpot.SelectedIndex = 1
        Me.CboHyperV.SelectedIndex = 1
        Me.CboWinBackup.SelectedIndex = 1
        Me.CboRmtReg.SelectedIndex = 1
        Me.CboIPSec.SelectedIndex = 0
        Me.CboComputerBrowser.SelectedIndex = 0
        Me.CboFunctionDiscovery.SelectedIndex = 0
        Me.CboServer.SelectedIndex = 0
        Me.CboNetBIOSHelper.SelectedIndex = 0
        Me.CboTerminal.SelectedIndex = 0
        Me.CboUPnP.SelectedIndex = 0
        Me.CboOfflineFiles.SelectedIndex = 0
        Me.CboIPv6.SelectedIndex = 0
        Me.CboWebClient.SelectedIndex = 0
        Me.CboWinTime.SelectedIndex = 0
        Me.CboWirelessNet.SelectedIndex = 0
        ' The guarded combos are reset only while unlocked, so the defaults never change a locked
        ' service's setting.
        If Me.BtnLock.Checked = ButtonCheckState.Checked Then
            Me.CboSecCntr.SelectedIndex = 0
            Me.CboWinUpdate.SelectedIndex = 0
            Me.CboWinDefender.SelectedIndex = 0
            Me.CboWinFirewall.SelectedIndex = 0
            Me.CboDHCP.SelectedIndex = 0
            Me.CboDNS.SelectedIndex = 0
            Me.CboWorkstation.SelectedIndex = 0
        End If
    End Sub

    Private Sub BtnCProfile_Click(sender As Object, e As EventArgs) Handles BtnCProfile.Click
        My.Forms.FrmCProfile.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Loads the current start mode of every service into its combo. The order matches
    ''' BWManTuneUp_DoWork, which applies the same combos.
    ''' </summary>
    Private Sub ListCombo()
        Me.ComboProfiles(Me.CboThemes)
        Me.ComboProfiles(Me.CboWinAero)
        Me.ComboProfiles(Me.CboMediaCntr)
        Me.ComboProfiles(Me.CboMediaShare)
        Me.ComboProfiles(Me.CboWinSearch)
        Me.ComboProfiles(Me.CboCompatibility)
        Me.ComboProfiles(Me.CboDiagnostics)
        Me.ComboProfiles(Me.CboPrinter)
        Me.ComboProfiles(Me.CboScanner)
        Me.ComboProfiles(Me.CboTabletPC)
        Me.ComboProfiles(Me.CboSystemEvent)
        Me.ComboProfiles(Me.CboSecondLogon)
        Me.ComboProfiles(Me.CboErrReport)
        Me.ComboProfiles(Me.CboDefrag)
        Me.ComboProfiles(Me.CboBlueTooth)
        Me.ComboProfiles(Me.CboDiskSpot)
        Me.ComboProfiles(Me.CboHyperV)
        Me.ComboProfiles(Me.CboSecCntr)
        Me.ComboProfiles(Me.CboWinUpdate)
        Me.ComboProfiles(Me.CboWinDefender)
        Me.ComboProfiles(Me.CboWinFirewall)
        Me.ComboProfiles(Me.CboWinBackup)
        Me.ComboProfiles(Me.CboRmtReg)
        Me.ComboProfiles(Me.CboIPSec)
        Me.ComboProfiles(Me.CboDHCP)
        Me.ComboProfiles(Me.CboDNS)
        Me.ComboProfiles(Me.CboWorkstation)
        Me.ComboProfiles(Me.CboComputerBrowser)
        Me.ComboProfiles(Me.CboFunctionDiscovery)
        Me.ComboProfiles(Me.CboServer)
        Me.ComboProfiles(Me.CboNetBIOSHelper)
        Me.ComboProfiles(Me.CboTerminal)
        Me.ComboProfiles(Me.CboUPnP)
        Me.ComboProfiles(Me.CboOfflineFiles)
        Me.ComboProfiles(Me.CboIPv6)
        Me.ComboProfiles(Me.CboWebClient)
        Me.ComboProfiles(Me.CboWinTime)
        Me.ComboProfiles(Me.CboWirelessNet)
    End Sub

    Private Sub ComboProfiles(ByVal CboCntrl As ComboBox)
        ' GetStartValue may be called up to three times per combo. Only the three known modes map
        ' to indexes 0 to 2, and every combo is expected to already hold those three items in that
        ' order.
        If AppDirectories.GetStartValue(CboCntrl.Tag.ToString()) = ServiceStartMode.Automatic Then
            CboCntrl.SelectedIndex = 0
        ElseIf AppDirectories.GetStartValue(CboCntrl.Tag.ToString()) = ServiceStartMode.Manual Then
            CboCntrl.SelectedIndex = 1
        ElseIf AppDirectories.GetStartValue(CboCntrl.Tag.ToString()) = ServiceStartMode.Disabled Then
            CboCntrl.SelectedIndex = 2
        Else
            ' Any other start mode, including one returned for a service that is missing, disables
            ' the combo and selects a fourth "No Available" item. The Items.Count check adds that
            ' item once, so repeated reloads from BtnLock_Click don't add it again.
            CboCntrl.Enabled = False
            If CboCntrl.Items.Count < 4 Then CboCntrl.Items.Add("No Available")
            CboCntrl.SelectedIndex = 3
        End If
    End Sub

    ''' <summary>
    ''' Applies each combo's choice to its service, one at a time, on the worker thread, then sleeps
    ''' WaitInterval milliseconds before the run counts as finished.
    ''' </summary>
    Private Sub BWManTuneUp_DoWork(sender As Object, e As DoWorkEventArgs) Handles BWManTuneUp.DoWork
        Me.AutoTuneCombo(Me.CboThemes)
        Me.AutoTuneCombo(Me.CboWinAero)
        Me.AutoTuneCombo(Me.CboMediaCntr)
        Me.AutoTuneCombo(Me.CboMediaShare)
        Me.AutoTuneCombo(Me.CboWinSearch)
        Me.AutoTuneCombo(Me.CboCompatibility)
        Me.AutoTuneCombo(Me.CboDiagnostics)
        Me.AutoTuneCombo(Me.CboPrinter)
        Me.AutoTuneCombo(Me.CboScanner)
        Me.AutoTuneCombo(Me.CboTabletPC)
        Me.AutoTuneCombo(Me.CboSystemEvent)
        Me.AutoTuneCombo(Me.CboSecondLogon)
        Me.AutoTuneCombo(Me.CboErrReport)
        Me.AutoTuneCombo(Me.CboDefrag)
        Me.AutoTuneCombo(Me.CboBlueTooth)
        Me.AutoTuneCombo(Me.CboDiskSpot)
        Me.AutoTuneCombo(Me.CboHyperV)
        Me.AutoTuneCombo(Me.CboSecCntr)
        Me.AutoTuneCombo(Me.CboWinUpdate)
        Me.AutoTuneCombo(Me.CboWinDefender)
        Me.AutoTuneCombo(Me.CboWinFirewall)
        Me.AutoTuneCombo(Me.CboWinBackup)
        Me.AutoTuneCombo(Me.CboRmtReg)
        Me.AutoTuneCombo(Me.CboIPSec)
        Me.AutoTuneCombo(Me.CboDHCP)
        Me.AutoTuneCombo(Me.CboDNS)
        Me.AutoTuneCombo(Me.CboWorkstation)
        Me.AutoTuneCombo(Me.CboComputerBrowser)
        Me.AutoTuneCombo(Me.CboFunctionDiscovery)
        Me.AutoTuneCombo(Me.CboServer)
        Me.AutoTuneCombo(Me.CboNetBIOSHelper)
        Me.AutoTuneCombo(Me.CboTerminal)
        Me.AutoTuneCombo(Me.CboUPnP)
        Me.AutoTuneCombo(Me.CboOfflineFiles)
        Me.AutoTuneCombo(Me.CboIPv6)
        Me.AutoTuneCombo(Me.CboWebClient)
        Me.AutoTuneCombo(Me.CboWinTime)
        Me.AutoTuneCombo(Me.CboWirelessNet)
        System.Threading.Thread.Sleep(My.Settings.WaitInterval)
    End Sub

    ''' <summary>
    ''' Runs after DoWork returns, when the progress dialog is still open because it was shown
    ''' modally in BtnOptimize_Click. This handler fills the dialog in and enables its OK button so
    ''' the user can close it.
    ''' </summary>
    Private Sub BWManTuneUp_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BWManTuneUp.RunWorkerCompleted
        My.Forms.FrmProgress.Text = "Оптимизация Завершена"
        My.Forms.FrmProgress.IconPicture.Image = Resources2.Complete
        My.Forms.FrmProgress.ProgressLabel.Text = "Вы можете изменить состояние служб в любое время"
        ' An error, such as a service that can't be set to Manual, ends the run; the dialog says so.
        If e.Error IsNot Nothing Then My.Forms.FrmProgress.ProgressLabel.Text = "Не удалось изменить службу: " & e.Error.Message
        ' The bar is set straight to 100. DoWork reports no progress along the way.
        My.Forms.FrmProgress.ProgressBar.Value = 100
        If Me.ExportDetails = True Then
            Me.ExportText.AppendLine(vbCrLf)
            Me.ExportText.AppendLine("*** The autotuning has been completed. You need now to restart your computer ***")
            Me.ExportText.AppendLine("*** http://www.software-author.example/servicesoptimizer for support")
            ' The finished report is handed to AppDirectories.ReportText, and the report link is
            ' shown only when a report was built for this run.
            AppDirectories.ReportText = Me.ExportText.ToString()
            My.Forms.FrmProgress.ServiceReportLink.Visible = True
        Else
            My.Forms.FrmProgress.ServiceReportLink.Visible = False
        End If
        My.Forms.FrmProgress.OkButton.Enabled = True
        ' Reselecting the first item of the visible list lets the info panel show the service
        ' states after the run.
        If Me.TabMain.SelectedIndex = 0 Then
            Me.LstPerformance.Items(0).Selected = True
        ElseIf Me.TabMain.SelectedIndex = 1 Then
            Me.LstSecurity.Items(0).Selected = True
        Else
            Me.LstNetwork.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Applies one combo's choice to the service named in its Tag and, when exporting, adds a line
    ''' such as "[HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Themes],&lt;display
    ''' name&gt;,"automatic"" to the report.
    ''' </summary>
    Private Sub AutoTuneCombo(ByVal CboCntrl As ComboBox)
        Dim CanPauseAndContinue As Boolean

        ' If pointing the controller at the service or reading from it throws, the combo is
        ' skipped entirely: nothing is changed and no report line is written.
        Try
            Me.ServiceController.ServiceName = CboCntrl.Tag.ToString()
            CanPauseAndContinue = Me.ServiceController.CanPauseAndContinue
        Catch ex As Exception
            Return
        End Try

        ' Index 3 ("No Available") and -1 match no branch, so such a combo changes nothing.
        If CboCntrl.SelectedIndex = 0 Then
            Try
                Me.ServiceController.StartupType = "automatic"
                ' A stopped or stopping service is started after being set to automatic, and the
                ' code waits up to 2 seconds for it to run. If the start fails or the wait times
                ' out, the empty Catch swallows it, and the report line after it is skipped even
                ' though the startup type may already have been changed.
                If Me.ServiceController.Status = ServiceControllerStatus.Stopped OrElse Me.ServiceController.Status = ServiceControllerStatus.StopPending Then
                    Me.ServiceController.Start()
                    Me.ServiceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromSeconds(2))
                End If
                If Me.ExportDetails = True Then Me.ExportText.AppendLine("[HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\" & CboCntrl.Tag.ToString() & "]," & Me.ServiceController.DisplayName & "," & """automatic""")
            Catch ex As Exception
            End Try
        ElseIf CboCntrl.SelectedIndex = 1 Then
            ' Manual changes only the startup type and leaves the service in its current state.
            Me.ServiceController.StartupType = "manual"
            If Me.ExportDetails = True Then Me.ExportText.AppendLine("[HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\" & CboCntrl.Tag.ToString() & "]," & Me.ServiceController.DisplayName & "," & """manual""")
        ElseIf CboCntrl.SelectedIndex = 2 Then
            Try
                Me.ServiceController.StartupType = "disabled"
                ' A running or starting service is stopped after being disabled. As in the
                ' automatic branch, a failure or a wait longer than 2 seconds is swallowed and the
                ' report line is skipped.
                If Me.ServiceController.Status = ServiceControllerStatus.Running OrElse Me.ServiceController.Status = ServiceControllerStatus.StartPending Then
                    Me.ServiceController.Stop()
                    Me.ServiceController.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(2))
                End If
                If Me.ExportDetails = True Then Me.ExportText.AppendLine("[HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\" & CboCntrl.Tag.ToString() & "]," & Me.ServiceController.DisplayName & "," & """disabled""")
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged also fires when an item is deselected. The Exit For takes the first
    ''' selected item, and with nothing selected index stays 0, so the panel then shows the list's
    ''' first service. The other two list handlers follow the same rule.
    ''' </summary>
    Private Sub LstPerformance_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstPerformance.SelectedIndexChanged
        Dim index As Integer
        If Me.ShowSrvcInfo = True Then
            For i As Integer = 0 To Me.LstPerformance.SelectedItems.Count - 1
                index = Me.LstPerformance.SelectedItems.Item(i).Index
                Exit For
            Next
            Me.ShowInfo(Me.LstPerformance.Items(index).Tag.ToString())
        End If
    End Sub

    Private Sub LstNetwork_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstNetwork.SelectedIndexChanged
        Dim index As Integer
        If Me.ShowSrvcInfo = True Then
            For i As Integer = 0 To Me.LstNetwork.SelectedItems.Count - 1
                index = Me.LstNetwork.SelectedItems.Item(i).Index
                Exit For
            Next
            Me.ShowInfo(Me.LstNetwork.Items(index).Tag.ToString())
        End If
    End Sub

    Private Sub LstSecurity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstSecurity.SelectedIndexChanged
        Dim index As Integer
        If Me.ShowSrvcInfo = True Then
            For i As Integer = 0 To Me.LstSecurity.SelectedItems.Count - 1
                index = Me.LstSecurity.SelectedItems.Item(i).Index
                Exit For
            Next
            Me.ShowInfo(Me.LstSecurity.Items(index).Tag.ToString())
        End If
    End Sub

    ''' <summary>
    ''' Fills the info panel for one service name. Status, display name and description come from
    ''' the shared controller, and the executable path comes from the service's ImagePath registry
    ''' value, which is an empty string when that value is missing.
    ''' </summary>
    Private Sub ShowInfo(ByVal sRealname As String)
        Try
            Me.ServiceController.ServiceName = sRealname
            Me.TxtSrvcStatus.Text = Me.ServiceController.Status.ToString()
            Me.TxtSrvcName.Text = sRealname
            Me.TxtSrvcDisplay.Text = Me.ServiceController.DisplayName
            Me.TxtSrvcDescription.Text = Me.ServiceController.Description
            Me.TxtSrvcPath.Text = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\services\" & sRealname, "ImagePath", String.Empty))
        Catch ex As Exception
            ' Any failure while reading, such as a service not present on this machine, replaces
            ' all five fields with the same "no information" text, so no field shows data from the
            ' previous service.
            Me.TxtSrvcName.Text = "Нет информации"
            Me.TxtSrvcDisplay.Text = "Нет информации"
            Me.TxtSrvcStatus.Text = "Нет информации"
            Me.TxtSrvcDescription.Text = "Нет информации"
            Me.TxtSrvcPath.Text = "Нет информации"
        End Try
    End Sub

End Class
End Namespace
