Imports System.Net.Sockets
Imports System.Math
Imports System.IO
Imports System.Reflection
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Shared ReadOnly ProgramName As String
    Public Shared ReadOnly ProgramVersion As String = My.Application.Info.Version.ToString

#Region "Function read config and save Control"

    ''' <summary>
    ''' Handles both the menu item and the toolbar button. The panel is disabled and the wait cursor
    ''' shown while the module is read, and the Finally block restores both even after an exception.
    ''' The controls are refreshed only after a successful read, and exceptions are reported only in
    ''' the status strip, not in a dialog.
    ''' </summary>
    Private Sub tsmiRead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiRead.Click, tsbRead.Click
        Cursor = Cursors.WaitCursor : pnlBase.Enabled = False
        Try
            If dataCfg.ReadModuleConfig Then
                ShowTssl("Successfully. Load Config Module.")
                RefreshControl()
            Else
                MessageBox.Show("Not Successfully. Load Config Module", "Load Config Module - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ShowTssl("Not Successfully. Load Config Module")
            End If
        Catch ex As Exception : ShowTssl("Error! Sub tsmiRead_Click : " & ex.Message)
        Finally : pnlBase.Enabled = True : Cursor = Cursors.Default : End Try
    End Sub

    ''' <summary>
    ''' Copies the form controls into dataCfg and returns True. Any exception returns False, and the
    ''' fields assigned before the failing step stay changed in dataCfg.
    ''' </summary>
    Private Function SaveFrmControl() As Boolean
        Try
            Dim idx As Integer
#Region "Turn to dataCfg"
            With dataCfg
                .LocalHostName = txtLocalHostName.Text
                ' With DHCP on, LocalIP, Netmask and DefaultGateway are not written, so dataCfg
                ' keeps its previous static addresses.
                If radOnDhcp.Checked Then
                    .EnableDHCP = clsDataCfg.enmEnable.Enable
                Else : .EnableDHCP = clsDataCfg.enmEnable.Disable : .LocalIP = ipdIP.Text : .Netmask = ipdNet.Text : .DefaultGateway = ipdDefg.Text
                End If
                ' In this single-line If, every statement between Then and Else belongs to the
                ' Then part, so both DNS servers are stored only when user DNS is on.
                If radOnUserDNS.Checked Then .EnableUserDNS = clsDataCfg.enmEnable.Enable : .PrimaryDNSServer = ipdPriDNS.Text : .SecondaryDNSServer = ipdSeconDNS.Text Else .EnableUserDNS = clsDataCfg.enmEnable.Disable
                ' AutoTableName receives the CheckState number. RefreshControl treats 0 as a
                ' manual name and any other value as an automatic one.
                .DeviceName = txtDevName.Text : .GroupName = txtGroupName.Text : .GroupKey = txtGroupKey.Text : .TableName = txtTableName.Text : .AutoTableName = chkAutoName.CheckState
                .RemoteHostName = txtRemoteHostName.Text : .DatabasePath = txtDatabasePath.Text : .RemotePort = nudRemPort.Value
                'TimeRecord
                With .ScdRecord
                    .SchedulerMode = cmbRecMode.SelectedIndex
                    ' The interval is the picker's time of day in seconds, so 00:15:00 gives 900.
                    .RepeatingTime = dtpRecInv.Value.TimeOfDay.TotalSeconds
                    ' Start and stop are each built from two pickers: the date from one and the
                    ' time of day from the other.
                    .StartTime = dtpSrDtRec.Value.Date + dtpSrTmRec.Value.TimeOfDay
                    .StopTime = dtpSpDtRec.Value.Date + dtpSpTmRec.Value.TimeOfDay
                    ' Each day checkbox is written through the schedule's indexer. Index 0 is
                    ' Sunday, matching the chkRecs order.
                    idx = 0 : For Each Rec As CheckBox In chkRecs : dataCfg.ScdRecord(idx) = Rec.Checked : idx += 1 : Next
                End With
                'TimeAverageAi
                With .ScdAverageAi
                    ' The averaging schedule copies mode, start, stop and work days from the
                    ' record schedule, so those fields must be set first. Only its interval can
                    ' differ.
                    .SchedulerMode = dataCfg.ScdRecord.SchedulerMode
                    ' With averaging off, the interval equals the record interval. Otherwise the
                    ' record interval is divided by the number in cmbAvrgTm and truncated, so 900
                    ' with "4" gives 225. Text that Integer.Parse rejects throws, and the function
                    ' returns False.
                    If chkAvrgEn.Checked = False Then
                        .RepeatingTime = dataCfg.ScdRecord.RepeatingTime
                    Else : .RepeatingTime = Fix(dataCfg.ScdRecord.RepeatingTime / (Integer.Parse(cmbAvrgTm.Text)))
                    End If
                    .StartTime = dataCfg.ScdRecord.StartTime
                    .StopTime = dataCfg.ScdRecord.StopTime
                    .DayOfWork = dataCfg.ScdRecord.DayOfWork
                End With

                'TimeUpload
                With .ScdUpload
                    ' The upload schedule is filled the same way as the record schedule, but from
                    ' its own pickers and day boxes.
                    .SchedulerMode = cmbUpMode.SelectedIndex
                    .RepeatingTime = dtpUpInv.Value.TimeOfDay.TotalSeconds
                    .StartTime = dtpSrDtUp.Value.Date + dtpSrTmUp.Value.TimeOfDay
                    .StopTime = dtpSpDtUp.Value.Date + dtpSpTmUp.Value.TimeOfDay
                    idx = 0 : For Each Up As CheckBox In chkUps : dataCfg.ScdUpload(idx) = Up.Checked : idx += 1 : Next
                End With

                'TimeSyncTime
                idx = 0 : For Each En As CheckBox In chkEnRecs : dataCfg.CtrlAppointLst(idx) = En.Checked : idx += 1 : Next

                ' Each appointment keeps the picker's full DateTime. RefreshControl reads back
                ' only its TimeOfDay.
                idx = 0 : For Each dtpa As DateTimePicker In dtpTmRecs
                    .ValidTmNums(idx) = dtpa.Value : idx += 1
                Next

                idx = 0 : For Each nud As NumericUpDown In nudTgNums
                    .TagNumbers(idx) = nud.Value : idx += 1
                Next
            End With
#End Region
            Return True
        Catch ex As Exception : Return False : End Try
    End Function
#End Region

#Region "Function refresh Control"
    ''' <summary>
    ''' Pushes dataCfg into every view: the network and name fields, the detail tabs, the schedules,
    ''' the I/O tree and the channel grids. It always returns True, and exceptions go to the caller.
    ''' </summary>
    Public Function RefreshControl() As Boolean
        Dim idx As Integer
#Region "Refresh from dataCfg to Control"
        'Check status button Test. if time upload < 5 minute disable button 
        If dataCfg.ScdUpload.RepeatingTime < 300 Then
            ' An upload interval under 300 seconds always disables btnTest.
            btnTest.Enabled = False
        Else
            ' firstTestCmd starts True. The first refresh with an interval of 300 seconds or more
            ' still disables the button and clears the flag, so with an interval of 600 the button
            ' is enabled only from the second refresh on.
            If firstTestCmd Then
                btnTest.Enabled = False : firstTestCmd = False
            Else : btnTest.Enabled = True
            End If
        End If
        With dataCfg
            'TabGSM + Network
            txtLocalHostName.Text = .LocalHostName
            If .EnableDHCP = clsDataCfg.enmEnable.Enable Then
                ' With DHCP on, the address boxes show 0.0.0.0. SaveFrmControl skips them in this
                ' mode, so the stored addresses are not overwritten.
                radOnDhcp.Checked = True : gpbOffDHCP.Enabled = False : ipdIP.Text = "0.0.0.0" : ipdNet.Text = "0.0.0.0" : ipdDefg.Text = "0.0.0.0"
            Else : radOffDhcp.Checked = True : gpbOffDHCP.Enabled = True : ipdIP.Text = .LocalIP : ipdNet.Text = .Netmask : ipdDefg.Text = .DefaultGateway
            End If
            If .EnableUserDNS = clsDataCfg.enmEnable.Enable Then
                radOnUserDNS.Checked = True : ipdPriDNS.Text = .PrimaryDNSServer : ipdSeconDNS.Text = .SecondaryDNSServer : gpbOnUserDNS.Enabled = True
            Else : radOffUserDNS.Checked = True : ipdPriDNS.Text = "0.0.0.0" : ipdSeconDNS.Text = "0.0.0.0" : gpbOnUserDNS.Enabled = False
            End If
            'TabDevice Name
            txtDevName.Text = .DeviceName : txtGroupName.Text = .GroupName : txtGroupKey.Text = .GroupKey
            If .AutoTableName = 0 Then
                txtTableName.Enabled = True
                chkAutoName.Checked = False
                lblTabName.Text = txtTableName.Text
            Else
                txtTableName.Enabled = False
                chkAutoName.Checked = True
                ' In automatic mode the label shows a fixed prefix followed by the serial number.
                lblTabName.Text = "wsv_log_CL28_" & .SerialNumber
            End If
            txtTableName.Text = .TableName
            'DataBase+Path
            txtRemoteHostName.Text = .RemoteHostName : txtDatabasePath.Text = .DatabasePath : nudRemPort.Value = .RemotePort
        End With
        'Tab TreeIO 
        RefreshTabAi() : RefreshTabDi()
        'TimeAverage
        With dataCfg.ScdAverageAi
            cmbAvgMode.SelectedIndex = .SchedulerMode
            ' The stored interval in seconds is shown as a time past the picker's MinDate, so 900
            ' appears as 00:15:00. This is the inverse of the TotalSeconds conversion in
            ' SaveFrmControl.
            dtpRepAvg.Value = dtpRepAvg.MinDate + New TimeSpan(0, 0, .RepeatingTime)
            ' Each schedule uses separate time-only and date-only pickers. Time pickers get only
            ' TimeOfDay, and date pickers get only Date.
            dtpSrTmAvg.Value = dtpSrTmAvg.MinDate + .StartTime.TimeOfDay
            dtpSpTmAvg.Value = dtpSpTmAvg.MinDate + .StopTime.TimeOfDay
            dtpSrDtAvg.Value = .StartTime.Date : dtpSpDtAvg.Value = .StopTime.Date
            idx = 0 : For Each Avg As CheckBox In chkAvgs : Avg.Checked = dataCfg.ScdAverageAi(idx) : idx += 1 : Next
        End With
        'TimeRecord
        With dataCfg.ScdRecord
            cmbRecMode.SelectedIndex = .SchedulerMode
            dtpRecInv.Value = dtpRecInv.MinDate + New TimeSpan(0, 0, .RepeatingTime)
            dtpSrTmRec.Value = dtpSrTmRec.MinDate + .StartTime.TimeOfDay
            dtpSpTmRec.Value = dtpSpTmRec.MinDate + .StopTime.TimeOfDay
            dtpSrDtRec.Value = .StartTime.Date : dtpSpDtRec.Value = .StopTime.Date
            idx = 0 : For Each Rec As CheckBox In chkRecs : Rec.Checked = dataCfg.ScdRecord(idx) : idx += 1 : Next
        End With
        'TimeUpload
        With dataCfg.ScdUpload
            cmbUpMode.SelectedIndex = .SchedulerMode
            dtpUpInv.Value = dtpUpInv.MinDate + New TimeSpan(0, 0, .RepeatingTime)
            dtpSrTmUp.Value = dtpSrTmUp.MinDate + .StartTime.TimeOfDay
            dtpSpTmUp.Value = dtpSpTmUp.MinDate + .StopTime.TimeOfDay
            dtpSrDtUp.Value = .StartTime.Date : dtpSpDtUp.Value = .StopTime.Date
            idx = 0
            For Each Up As CheckBox In chkUps : Up.Checked = dataCfg.ScdUpload(idx) : idx += 1 : Next
        End With
        'TimeSyncTime
        With dataCfg.ScdSyncTime
            cmbSyncMode.SelectedIndex = .SchedulerMode
            ' The sync interval goes into a NumericUpDown as a plain number, not as a time.
            nudRepSync.Value = .RepeatingTime
            dtpSrTmSync.Value = dtpSrTmSync.MinDate + .StartTime.TimeOfDay
            dtpSpTmSync.Value = dtpSpTmSync.MinDate + .StopTime.TimeOfDay
            dtpSrDtSync.Value = .StartTime.Date : dtpSpDtSync.Value = .StopTime.Date
            idx = 0
            For Each SyncT As CheckBox In chkSyncs : SyncT.Checked = dataCfg.ScdSyncTime(idx) : idx += 1 : Next
        End With

        With dataCfg
            'TabSyncTime
            idx = 0
            For Each En As CheckBox In chkEnRecs : En.Checked = dataCfg.CtrlAppointLst(idx) : idx += 1 : Next
            idx = 0
            For Each dtpa As DateTimePicker In dtpTmRecs
                ' All 24 pickers are offset from dtpTm1.MinDate, and only the stored time of day
                ' is kept.
                dtpa.Value = dtpTm1.MinDate + .ValidTmNums(idx).TimeOfDay
                idx += 1
            Next
            idx = 0
            For Each nud As NumericUpDown In nudTgNums : nud.Value = .TagNumbers(idx) : idx += 1 : Next
            'TabStatus
            txtSerialNum.Text = .SerialNumber
            ' This reverses the interval division in SaveFrmControl. Record 900 and average 225
            ' give 4, and record 900 and average 200 give 4.5, which Fix truncates to 4. When the
            ' record interval is not larger than the averaging interval, averaging is shown as off
            ' with "0".
            If .ScdRecord.RepeatingTime <= .ScdAverageAi.RepeatingTime Then chkAvrgEn.Checked = False : cmbAvrgTm.Text = "0" Else chkAvrgEn.Checked = True : cmbAvrgTm.Text = Fix(.ScdRecord.RepeatingTime / .ScdAverageAi.RepeatingTime).ToString
        End With
#End Region

#Region "Refresh TreeIO"
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' BeginUpdate holds tree redraws until EndUpdate, after all node texts are set.
        trvIO.BeginUpdate()
        'Name 
        For Each ai As clsAi In dataCfg.Ais
            With ai
                ' Each child node is found by the parent key plus a suffix, and the suffix text
                ' must match the tree's keys exactly, including ".R Terminator" with its space.
                trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".Name").Text = "Name : " & .Name
                trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".Unit").Text = "Unit : " & .Unit : trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".Point").Text = "Point : " & .Point.ToString
                trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".Type").Text = "Type : " & .TypeStr : trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".MaxIn").Text = "MaxIn : " & .MaxInStr
                trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".MinIn").Text = "MinIn : " & .MinInStr : trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".MaxScale").Text = "MaxScale : " & .MaxScalStr
                trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".MinScale").Text = "MinScale : " & .MinScalStr : trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".R Terminator").Text = "R Terminator : " & .RterStr
                ' The parent node's normal and selected icons both follow the channel's
                ' ImageStatus.
                trvIO.Nodes.Item(.BaseNameShow).ImageIndex = .ImageStatus : trvIO.Nodes.Item(.BaseNameShow).SelectedImageIndex = .ImageStatus
            End With
        Next
        'Name Di
        For Each di As clsDi In dataCfg.Dis
            With di
                trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".Name").Text = "Name : " & .Name
                ' The tree shows UnitStr for a digital input, while the grid shows the raw Unit.
                trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".Unit").Text = "Unit : " & .UnitStr
                trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".Point").Text = "Point : " & .Point.ToString
                trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".Type").Text = "Type : " & .TypeStr
                trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".Multiply").Text = "Multiply : " & .MultiplyStr
                trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".OnLabel").Text = "OnLabel : " & .OnLabelStr
                trvIO.Nodes.Item(.BaseNameShow).Nodes.Item(.BaseNameShow & ".OffLabel").Text = "OffLabel : " & .OffLabelStr
                trvIO.Nodes.Item(.BaseNameShow).ImageIndex = .ImageStatus
                trvIO.Nodes.Item(.BaseNameShow).SelectedImageIndex = .ImageStatus
            End With
        Next
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        trvIO.EndUpdate()
#End Region

#Region "Refresh TabAi+TabDi"
        'TabAi 
        For Each ai As clsAi In dataCfg.Ais
            With ai
                ' The grid row is chosen by Order. The RefreshChkEnb2 and RefreshNudPoint2 calls
                ' act on the grid controls bound to the channel in the constructor.
                .RefreshChkEnb2() : lblTypeAis(.Order).Text = .TypeStr : txtNameAis(.Order).Text = .Name : txtUnitAis(.Order).Text = .Unit
                txtMaxScalAis(.Order).Text = .MaxScalStr : txtMinScalAis(.Order).Text = .MinScalStr
                ai.RefreshNudPoint2()
            End With
        Next
        'TabDi
        For Each di As clsDi In dataCfg.Dis
            With di
                .RefreshChkEnb2()
                .RefreshRadCounterStatus2()
                txtNameDis(.Order).Text = .Name : txtUnitDis(.Order).Text = .Unit : txtMultiDis(.Order).Text = .MultiplyStr
                di.RefreshNudPoint2()
                txtOnLabelDis(.Order).Text = .OnLabel : txtOffLabelDis(.Order).Text = .OffLabel
                ' The counter panel is shown only when the channel's Direct-mode type is Counter.
                pnlOnCtDis(.Order).Visible = (di(clsDi.enmTypeMode.Direct) = clsDi.enmDiType.Counter)
            End With
        Next
#End Region

        Return True
    End Function
#End Region


End Class
