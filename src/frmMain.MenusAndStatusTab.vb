' Event handlers for the main form's menus, toolbar and several tabs. They keep the controls in
' step with the shared dataCfg object and with the selected aiCurrent/diCurrent channel, redrawing
' the matching trvIO tree nodes. They also talk to a device over SerialPort1 with text commands
' that begin with "WS+". Counts come back from a "=?" query; each is parsed by stripping the
' echoed "+NAME: " prefix and cutting at a terminator, and the clear handlers send that number
' back in a follow-up command. File handlers disable the form and show a wait cursor, then restore
' both in Finally.
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Xml
Imports System.Xml.XPath
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.IO.Compression
Imports httpClient
Imports System.Linq

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '---- Public Variable ----

    Public Delegate Sub RfhStepTestDelegate(ByVal inxTask As Integer)
    Public Delegate Sub DisplayConOnDelegate(ByVal IsOn As Boolean)
    Public Delegate Sub ShowMessageDelegate(ByVal msg As String)

    '---- End Public Variable ----

#Region "Event"


#Region "Tab Basic Config"

    ''' <summary>
    ''' When checked, the table name is fixed to "wsv_log_CL28_" followed by the configured serial
    ''' number and cannot be typed. When unchecked, the label shows the typed text, and
    ''' txtTableName_TextChanged keeps it current from then on.
    ''' </summary>
    Private Sub chkAutoName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoName.CheckedChanged
        If chkAutoName.Checked Then
            txtTableName.Enabled = False
            lblTabName.Text = "wsv_log_CL28_" & dataCfg.SerialNumber
        Else
            txtTableName.Enabled = True
            lblTabName.Text = txtTableName.Text
        End If
    End Sub

    ''' <summary>
    ''' Turning averaging on rebuilds the averaging choices from the current record interval.
    ''' Turning it off leaves a single 0 entry, so the combo always holds a valid selection.
    ''' </summary>
    Private Sub chkAvrgEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAvrgEn.CheckedChanged
        If chkAvrgEn.Checked Then
            cmbAvrgTm.Enabled = True
            CheckAvg(dtpRecInv.Value.TimeOfDay.TotalSeconds)
        Else
            cmbAvrgTm.Enabled = False
            cmbAvrgTm.Items.Clear()
            cmbAvrgTm.Items.Add(0)
            cmbAvrgTm.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Fills cmbAvrgTm with every divisor of the interval in seconds, in ascending order, so any
    ''' averaging time chosen divides the storage interval evenly. Example: 12 s gives 1, 2, 3, 4,
    ''' 6, 12 with 1 selected; 0 gives only 0. The loop runs once per second of interval.
    ''' </summary>
    Private Sub CheckAvg(ByVal intStoTM As Integer)
        cmbAvrgTm.Items.Clear()
        If intStoTM = 0 Then
            cmbAvrgTm.Items.Add(0)
        Else
            ' Input comes from TimeOfDay.TotalSeconds, so it lies between 0 and 86399. The
            ' Double-to-Integer conversion rounds rather than truncates.
            For i As Integer = 1 To intStoTM
                If intStoTM Mod i = 0 Then
                    cmbAvrgTm.Items.Add(i)
                End If
            Next
        End If
        ' For non-negative input the list holds at least one item, so index 0 is valid: it selects
        ' the smallest divisor, 1, or the lone 0.
        cmbAvrgTm.SelectedIndex = 0
    End Sub

#End Region

#Region "Menu and Toolbar"
    ''' <summary>
    ''' File Menu
    ''' </summary>
    Private Sub tsbOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOpen.Click
        ' The inner Try reports load and refresh errors to the status bar. The outer Finally
        ' re-enables the form and restores the cursor on every path, including cancel.
        Try
            Cursor = Cursors.WaitCursor
            EnableFrm(False)
            ' The filter label is built from clsDataCfg.Model.
            ofdl1.Filter = clsDataCfg.Model + " Config Files ( *.xml )|*.xml"
            If ofdl1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' OpenFileCfg reports success with its return value, not by throwing.
                    ' RefreshControl is only reached on success, where it pushes the loaded values
                    ' into the controls.
                    If dataCfg.OpenFileCfg(ofdl1.FileName) Then
                        RefreshControl()
                        MessageBox.Show("Successful Load File Complete.", "Information - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Can't Open File", "Error - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Catch ex As Exception
                    ShowTssl("Error! Func OpenFile : " & ex.ToString)
                Finally
                End Try
            Else
                ShowTssl("Cancel by user")
            End If
        Catch ex As Exception
            ShowTssl("Error! Func OpenFile : " & ex.ToString)
        Finally
            EnableFrm(True)
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The status strip and its third label track the form width minus fixed margins, so long
        ' status text stays visible after a resize.
        StatusStrip1.Size = New Size(Me.Size.Width - 8, 22)
        ToolStripStatusLabel3.Size = New Size(Me.Size.Width - 166, 17)
    End Sub

    Private Sub tsmiOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOpen.Click
        ' The menu item reuses the toolbar handler. Nothing is passed for sender and e because
        ' that handler ignores both.
        tsbOpen_Click(Nothing, Nothing)
    End Sub

    Private Sub tsmiSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSave.Click
        tsbSave_Click(Nothing, Nothing)
    End Sub

    Private Sub tsmiExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExit.Click
        ' Calls the closing handler directly with e = Nothing, which is why that handler checks e
        ' before cancelling. Answering No from this menu simply returns.
        frmMain_FormClosing(Nothing, Nothing)
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The default button is No, so pressing Enter keeps the program open.
        Dim res As DialogResult = MessageBox.Show("Do you want to exit?", "Close Program - " & ProgramName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If res = System.Windows.Forms.DialogResult.No Then
            ' Setting Cancel is only possible for a real FormClosing event; a call from the Exit
            ' menu has no event args.
            If e IsNot Nothing Then e.Cancel = True
        Else
            Try
                If SerialPort1.IsOpen Then SerialPort1.Close()
            Catch Excep As Exception
                ' When the Err object reports number 57, the close is retried once. Any other
                ' exception is only written to the status bar.
                If Err.Number = 57 Then
                    Try
                        If (SerialPort1.IsOpen) Then
                            SerialPort1.Close()
                        End If
                    Catch ex As Exception
                        ShowTssl("Error! Sub frmMain_FormClosing : " & ex.Message)
                    End Try
                Else
                    ShowTssl("Error! Sub frmMain_FormClosing : " & Excep.Message)
                End If
            Finally
                ' Runs whether or not the port closed cleanly, so the initial settings are saved
                ' on every exit. The End statement after it stops the application at once instead
                ' of returning to the normal close sequence.
                Dim InFlSv As New clsInitialFile
                InFlSv.SaveFile()
            End Try
            End
        End If
    End Sub

#End Region

#Region "Digital IO"
    ''' <summary>
    ''' Handles both DI counter radio buttons. Changes are ignored unless the button's Tag is
    ''' "EndEdit", so setting the buttons while the tag holds another value does not write back into
    ''' dataCfg.
    ''' </summary>
    Private Sub radCounterDis_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radCounterDi1.CheckedChanged, radCounterDi2.CheckedChanged
        Dim rad As RadioButton = sender
        If rad.Tag <> ("EndEdit") Then
            Return
        End If

        ' The sender's position in radCounterDis selects the same slot in pnlOnCtDis and
        ' dataCfg.Dis, so these arrays must stay in the same order.
        Dim inx As Integer = Array.IndexOf(radCounterDis, sender)
        pnlOnCtDis(inx).Visible = rad.Checked

        Dim di As clsDi = dataCfg.Dis(inx)
        With di
            ' Checked stores 1 in the Direct type slot and unchecked stores 2. The tree text below
            ' is then rebuilt from the channel's derived strings.
            If rad.Checked Then
                .Type(clsDi.enmTypeMode.Direct) = 1
            Else
                .Type(clsDi.enmTypeMode.Direct) = 2
            End If

            ' Only when this DI is the one shown in the detail panel is its type combo resynced,
            ' from the Display slot.
            If di Is diCurrent Then
                cmbDiType.SelectedIndex = di.Type(clsDi.enmTypeMode.Display)
            End If
            Cursor.Current = Cursors.WaitCursor
            ' Child nodes are looked up by BaseNameShow plus a suffix such as ".Unit". If a key is
            ' missing the indexer yields Nothing and the assignment throws. BeginUpdate and
            ' EndUpdate batch the six text changes into one redraw.
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Unit").Text = "Unit : " & .UnitStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Point").Text = "Point : " & .Point.ToString
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Type").Text = "Type : " & .TypeStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Multiply").Text = "Multiply : " & .MultiplyStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".OnLabel").Text = "OnLabel : " & .OnLabelStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".OffLabel").Text = "OffLabel : " & .OffLabelStr
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
        End With
    End Sub

    Private Sub tsbMonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMonitor.Click
        tsmiMonitor_Click(Nothing, Nothing)
    End Sub
#End Region

#End Region

#Region "Function Input"

    ''' <summary>
    ''' The group box always follows the checkbox. The AI's Enable flag and tree icon change only
    ''' when the checkbox Tag is not "Edit".
    ''' </summary>
    Private Sub chkEnbAis_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkEnbAi1.CheckedChanged, chkEnbAi2.CheckedChanged, chkEnbAi3.CheckedChanged, chkEnbAi4.CheckedChanged
        Dim inx As Integer = Array.IndexOf(chkEnbAis, sender)
        gpbInputAis(inx).Enabled = chkEnbAis(inx).Checked

        If chkEnbAis(inx).Tag = "Edit" Then
            Return
        End If

        ' After Enable changes, ImageStatus supplies both the normal and the selected icon of the
        ' channel's tree node. RefreshChkEnb runs only when this AI is also the one in the detail
        ' panel.
        Dim ai As clsAi = dataCfg.Ais(inx)
        With ai
            .Enable = chkEnbAis(inx).Checked
            If ai Is aiCurrent Then
                .RefreshChkEnb()
            End If
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).ImageIndex = .ImageStatus
            trvIO.Nodes(.BaseNameShow).SelectedImageIndex = .ImageStatus
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Mirrors the AI handler for the two DI checkboxes, using chkEnbDis, gpbInputDis and
    ''' dataCfg.Dis, which are indexed in the same order.
    ''' </summary>
    Private Sub chkEnbDis_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkEnbDi1.CheckedChanged, chkEnbDi2.CheckedChanged
        Dim inx As Integer = Array.IndexOf(chkEnbDis, sender)
        gpbInputDis(inx).Enabled = chkEnbDis(inx).Checked

        If chkEnbDis(inx).Tag = "Edit" Then
            Return
        End If

        Dim di As clsDi = dataCfg.Dis(inx)
        With di
            .Enable = chkEnbDis(inx).Checked
            If di Is diCurrent Then
                .RefreshChkEnb()
            End If
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).ImageIndex = .ImageStatus
            trvIO.Nodes(.BaseNameShow).SelectedImageIndex = .ImageStatus
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' The detail-panel checkbox acts on aiCurrent, so a channel must be selected before it can
    ''' fire. The tree icon is updated first, then RefreshChkEnb2 is called.
    ''' </summary>
    Private Sub chkAiEnb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAiEnb.CheckedChanged
        If chkAiEnb.Tag = "Edit" Then
            Return
        End If
        With aiCurrent
            .Enable = chkAiEnb.Checked

            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).ImageIndex = .ImageStatus
            trvIO.Nodes(.BaseNameShow).SelectedImageIndex = .ImageStatus
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()

            .RefreshChkEnb2()
        End With
    End Sub

    ''' <summary>
    ''' Same sequence as the AI detail checkbox, applied to diCurrent.
    ''' </summary>
    Private Sub chkDiEnb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDiEnb.CheckedChanged
        If chkDiEnb.Tag = "Edit" Then
            Return
        End If
        With diCurrent
            .Enable = chkDiEnb.Checked
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).ImageIndex = .ImageStatus
            trvIO.Nodes(.BaseNameShow).SelectedImageIndex = .ImageStatus
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()

            .RefreshChkEnb2()
        End With
    End Sub

#End Region

#Region "Network"

    Private Sub btnRdNetSta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRdNetSta.Click
        Cursor = Cursors.WaitCursor
        pnlBase.Enabled = False
        Try
            ipdIPSta.Text = "0.0.0.0"
            ipdNetSta.Text = "0.0.0.0"
            ipdDefgSta.Text = "0.0.0.0"
            ipdPriDNSSta.Text = "0.0.0.0"
            ipdSeconDNSSta.Text = "0.0.0.0"
            With dataCfg
                If .ReadNetworkStatus() Then
                    ipdIPSta.Text = .LocalIPSta
                    ' Netmask, gateway and DNS fields are filled only when the device reports an
                    ' IP other than 0.0.0.0.
                    If ipdIPSta.Text <> "0.0.0.0" Then
                        ipdNetSta.Text = .NetmaskSta
                        ipdDefgSta.Text = .DefaultGatewaySta
                        ipdPriDNSSta.Text = .PrimaryDNSServerSta
                        ipdSeconDNSSta.Text = .SecondaryDNSServerSta
                    End If
                    ShowTssl("Read Network Status succeeded.")
                Else
                    ShowTssl("Can not read Network Status.")
                    ' Throwing skips the record-count reads below. Catch then shows the message in
                    ' both the status bar and a message box.
                    Throw New Exception("Can not read network status")
                End If

                Dim RecStatus As String
                Dim ans As Integer = 0
                ' The reply must contain "OK". Its value is cut out by removing the 8-character
                ' "+BINFL: " prefix and everything from the first carriage return. Example:
                ' "+BINFL: 25" followed by CR and "OK" yields "25".
                RecStatus = SendCommand("WS+BINFL=?", 1000, clsDataCfg.DlmRead, vbCr)
                If Not RecStatus.Contains("OK") Then
                    Throw New Exception("Read number of record fail")
                End If

                RecStatus = RecStatus.Remove(0, "+BINFL: ".Count())
                RecStatus = RecStatus.Remove(RecStatus.IndexOf(vbCr))
                ' Convert.ToInt32 throws on a non-numeric value, and that exception lands in the
                ' same Catch.
                ans = Convert.ToInt32(RecStatus)
                txtNumRec.Text = RecStatus


                ' The second query has no "=". Its value is added to the first, and txtTotalRec
                ' shows the sum while txtNumRec shows the first value alone. Example: 25 and 75
                ' display as 25 and 100.
                RecStatus = SendCommand("WS+BINFL?", 1000, clsDataCfg.DlmRead, vbCr)
                If Not RecStatus.Contains("OK") Then
                    Throw New Exception("Read number of record fail")
                End If

                RecStatus = RecStatus.Remove(0, "+BINFL: ".Count())
                RecStatus = RecStatus.Remove(RecStatus.IndexOf(vbCr))
                ans = ans + Convert.ToInt32(RecStatus)

                txtTotalRec.Text = ans

            End With

        Catch ex As Exception
            ShowTssl("Error! Sub btnRdNetSta_Click : " & ex.Message)
            MessageBox.Show(ex.Message)
        Finally
            pnlBase.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Setup Application"

    Private Sub dtpRecInv_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpRecInv.ValueChanged
        ' Divisors are recomputed on each interval change only while averaging is on; otherwise
        ' the combo keeps its single 0.
        If chkAvrgEn.Checked = True Then
            CheckAvg(dtpRecInv.Value.TimeOfDay.TotalSeconds)
        End If
    End Sub

    Private Sub cmbSynData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSynData.SelectedIndexChanged
        ' Any index other than 0 or 1, including -1 when nothing is selected, hides both the panel
        ' and the checkbox.
        If cmbSynData.SelectedIndex = 0 Then 'Create New Database
            pnlCreate.Visible = True
            chkRemain.Visible = False
        ElseIf cmbSynData.SelectedIndex = 1 Then ' Send Remaining
            pnlCreate.Visible = False
            chkRemain.Visible = True
        Else 'No Synchronize
            pnlCreate.Visible = False
            chkRemain.Visible = False
        End If
    End Sub

    Private Sub radNewTab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNewTab.CheckedChanged
        ' The backup option is enabled only while a new table is selected.
        chkBackup.Enabled = radNewTab.Checked
    End Sub

    Private Sub txtTableName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTableName.TextChanged
        If chkAutoName.Checked = False Then
            lblTabName.Text = txtTableName.Text
        End If
    End Sub

    ''' <summary>
    ''' Clearing takes two steps. First the count is queried with "WS+BINFL=?", then
    ''' "WS+BINFM=&lt;count&gt;" is sent, so the clear command carries the number the device just
    ''' reported.
    ''' </summary>
    Private Sub btnClrRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClrRec.Click
        Dim RecStatus As String
        Dim CMDClear As String = ""
        Dim StaClear As String = ""
        RecStatus = ""

        If MsgBox("Do you want to clear all records?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If

        CMDClear = "+BINFL"
        StaClear = CMDClear & ": "
        RecStatus = SendCommand("WS" & CMDClear & "=?", 1000, clsDataCfg.DlmRead, vbCr)
        ' The reply must both end with DlmRead and start with the "+BINFL: " echo before it is
        ' parsed; otherwise nothing is sent.
        If Not RecStatus.EndsWith(clsDataCfg.DlmRead) Then
            MessageBox.Show("Can't check data record.")
            Return
        End If
        If Not RecStatus.StartsWith(StaClear) Then
            MessageBox.Show("Can't check data record.")
            Return
        End If

        ' Example: "+BINFL: 42" followed by DlmRead leaves "42", which is sent as "WS+BINFM=42".
        RecStatus = RecStatus.Remove(0, StaClear.Count)
        RecStatus = RecStatus.Remove(RecStatus.IndexOf(clsDataCfg.DlmRead))

        'Set data base operating status to zero
        'Set Existing Record to zero
        CMDClear = "+BINFM"
        StaClear = CMDClear & ":" & vbCrLf
        RecStatus = SendCommand("WS" & CMDClear & "=" & RecStatus, 1000, clsDataCfg.DlmRead, vbCr)
        ' Success is judged only by the reply ending with DlmRead. On success the on-screen count
        ' is set to 0 without reading it back.
        If Not RecStatus.EndsWith(clsDataCfg.DlmRead) Then
            MessageBox.Show("Can't clear data record.")
            Return
        Else
            txtNumRec.Text = 0
        End If


    End Sub

#End Region


    '-------- Setup Logger -------

    Private Sub btnRdLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRdLog.Click
        ' Reads the logger in two steps. A "WS+LOGFL=?" query gives the entry count, then
        ' "WS+LOGFL=i,1" is sent for i from 0 to count-1. These replies are read straight from
        ' SerialPort1 rather than through SendCommand.
        Dim RecStatus As String
        Dim CMDRead As String = ""
        Dim StaRead As String = ""
        Dim strSend As String = ""
        Dim strRec As String = ""
        Dim strTmp As String = ""

        txtLogger.Text = ""

        CMDRead = "+LOGFL"
        StaRead = CMDRead & ": "
        RecStatus = SendCommand("WS" & CMDRead & "=?", 1000, clsDataCfg.DlmRead, vbCr)
        If Not RecStatus.EndsWith(clsDataCfg.DlmRead) Then
            MessageBox.Show("Can't check data record.")
            Return
        End If
        If Not RecStatus.StartsWith(StaRead) Then
            MessageBox.Show("Can't check data record.")
            Return
        End If

        RecStatus = RecStatus.Remove(0, StaRead.Count)
        RecStatus = RecStatus.Remove(RecStatus.IndexOf(clsDataCfg.DlmRead))

        ' A count of "0" ends the read before any entry is requested.
        If RecStatus = "0" Then
            MessageBox.Show("Logger state is empty.")
            Return
        End If

        StaRead = CMDRead & ":" & vbCrLf

        Dim Ans_int As Integer

        ' The trimmed reply string is converted to Integer implicitly.
        Ans_int = RecStatus

        Dim i As Integer

        strSend = ""
        strRec = ""
        strTmp = ""

        ' With the port closed no entries are read, and the save prompt below still appears.
        If SerialPort1.IsOpen Then
            Try
                For i = 0 To (Ans_int - 1)
                    strSend = "WS" & CMDRead & "=" & i & ",1"
                    SerialPort1.Write(strSend & vbCr)
                    ' The status label echoes at most the first 100 characters of the command.
                    If strSend.Length > 100 Then
                        strTmp = strSend.Substring(0, 100)
                    Else
                        strTmp = strSend
                    End If
                    ToolStripStatusLabel3.Text = "Send(" & strTmp & ") => "
                    tmrTmOut.Interval = 1000 'For TimeOut Accuracy 1 second
                    ' Each entry gets a fresh wait. The loop runs until timeOutFlag turns True or
                    ' a full reply arrives. The timer is re-enabled while no data comes in and
                    ' disabled whenever a chunk arrives.
                    timeOutFlag = False
                    tmrTmOut.Enabled = True

                    Dim flagLoopWh As Boolean = False
                    strRec = ""
                    strTmp = ""
                    Do While timeOutFlag = False
                        strRec = SerialPort1.ReadExisting()
                        strTmp = strTmp + strRec
                        If (strRec = "") Then
                            tmrTmOut.Enabled = True
                        Else
                            tmrTmOut.Enabled = False
                        End If
                        ' Once the delimiter shows up, the "+LOGFL:" plus CRLF echo and everything
                        ' from the delimiter on are removed. What remains is appended to txtLogger
                        ' as one line and scrolled into view.
                        If strTmp.Contains(clsDataCfg.DlmRead) Then
                            If strTmp.Contains(StaRead) Then
                                strTmp = strTmp.Remove(strTmp.IndexOf(StaRead), StaRead.Length)
                            End If
                            strTmp = strTmp.Remove(strTmp.IndexOf(clsDataCfg.DlmRead))
                            flagLoopWh = True
                            txtLogger.Text += strTmp
                            txtLogger.Text += vbCrLf
                            txtLogger.SelectionStart = Len(txtLogger.Text)
                            txtLogger.ScrollToCaret()
                            Refresh()
                            strTmp = ""
                        End If
                        If flagLoopWh = True Then
                            Exit Do
                        Else
                            ' DoEvents lets pending UI messages, such as timer ticks, be processed
                            ' while waiting for more data.
                            Application.DoEvents()
                        End If
                    Loop
                Next

                ' The status text after the loop reflects only the final exchange: timeout, or
                ' whatever strTmp holds at that point.
                tmrTmOut.Enabled = False
                If timeOutFlag = True Then
                    ToolStripStatusLabel3.Text &= "Receive(Time Out or Not Response) "
                Else
                    If strTmp.Length < 100 Then
                        ToolStripStatusLabel3.Text &= "Recieve(" & strTmp & ") "
                    Else
                        ToolStripStatusLabel3.Text &= "Recieve(" & strTmp.Substring(0, 100) & "...) "
                    End If
                End If
                tmrClr.Enabled = True
            Catch ex As Exception
                ShowTssl("Error! SendCommand : " & ex.Message)
            End Try
        End If

        ' Offered whatever txtLogger holds, even when nothing was read.
        If (MsgBox("Read logger state completely. Do you want to save it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
            Try
                Cursor = Cursors.WaitCursor
                sfdTest.Filter = "Text Files ( *.txt )|*.txt"
                If sfdTest.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim sw As System.IO.StreamWriter
                    ' Passing False overwrites an existing file instead of appending to it.
                    sw = My.Computer.FileSystem.OpenTextFileWriter(sfdTest.FileName, False)
                    sw.Write(txtLogger.Text)
                    sw.Close()

                    MsgBox("Save file completely")
                End If
            Catch ex As Exception
                MsgBox("Error! " & ex.Message)
            Finally
                Cursor = Cursors.Default
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Follows the same query-then-clear pattern as btnClrRec: the count from "WS+LOGFL=?" is sent
    ''' back in "WS+LOGFM=&lt;count&gt;".
    ''' </summary>
    Private Sub btnClrLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClrLog.Click
        Dim RecStatus As String
        Dim CMDClear As String = ""
        Dim StaClear As String = ""
        RecStatus = ""

        If MsgBox("Do you want to clear log state?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If

        CMDClear = "+LOGFL"
        StaClear = CMDClear & ": "
        RecStatus = SendCommand("WS" & CMDClear & "=?", 1000, clsDataCfg.DlmRead, vbCr)
        If Not RecStatus.EndsWith(clsDataCfg.DlmRead) Then
            MessageBox.Show("Can't check data record.")
            Return
        End If
        If Not RecStatus.StartsWith(StaClear) Then
            MessageBox.Show("Can't check data record.")
            Return
        End If

        ' The value is cut at DlmRead, not at a carriage return as in the network-status read.
        RecStatus = RecStatus.Remove(0, StaClear.Count)
        RecStatus = RecStatus.Remove(RecStatus.IndexOf(clsDataCfg.DlmRead))

        'Set Existing Record to zero
        CMDClear = "+LOGFM"
        StaClear = CMDClear & ":" & vbCrLf
        RecStatus = SendCommand("WS" & CMDClear & "=" & RecStatus, 1000, clsDataCfg.DlmRead, vbCr)
        If Not RecStatus.EndsWith(clsDataCfg.DlmRead) Then
            MessageBox.Show("Can't clear data record.")
            Return
        Else
            ' On a reply ending with DlmRead, only the on-screen text is cleared; the logger is
            ' not re-read.
            txtLogger.Text = ""
        End If

    End Sub

    Private Sub tsmiExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiExport.Click
        Cursor = Cursors.WaitCursor
        EnableFrm(False)
        Try
            svHex.Filter = "CL27 Config Files (*.cfg)|*.cfg"
            If svHex.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' SaveFrmControl must succeed before dataCfg is written to the file. Returning
                ' here still runs Finally, so the form is re-enabled.
                If SaveFrmControl() = False Then Return

                ' SaveHexFile reports failure through its return value, shown in both a message
                ' box and the status bar. Exceptions go only to the status bar.
                If dataCfg.SaveHexFile(svHex.FileName) Then
                    MessageBox.Show("Save File Successfully.", "Information - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ShowTssl("Save File Successfully.")
                Else
                    MessageBox.Show("Not Successful Save File. Please Try Again.", "Information - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ShowTssl("Not Successful Save File. Please Try Again.")
                End If

            End If
        Catch ex As Exception
            ShowTssl("Error! Sub tsmiSave_Click : " & ex.Message)
        Finally
            EnableFrm(True)
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub tsmiImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiImport.Click
        Cursor = Cursors.WaitCursor
        EnableFrm(False)
        Try
            opnHex.Filter = "CL27 Config File (*.cfg)|*.cfg"
            If opnHex.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The success message appears only when both ReadHexFile and RefreshControl return
                ' True. If RefreshControl returns False, no message is shown at all.
                If dataCfg.ReadHexFile(opnHex.FileName) Then
                    If RefreshControl() Then
                        MessageBox.Show("Read File Successfully.", "Information - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ShowTssl("Read File Successfully.")
                    End If
                Else
                    MessageBox.Show("Not Successful Read File. Please Try Again.", "Information - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ShowTssl("Not Successful Read File. Please Try Again.")
                End If
            End If
        Catch ex As Exception
            ShowTssl("Error! Sub tsmiSave_Click : " & ex.Message)
        Finally
            EnableFrm(True)
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub clearInstanceNumber()
        ' Passed to the Client as its callback, so resetting the counter lets the remote window be
        ' opened again.
        mClientCnt = 0
    End Sub

    Private Sub tsmRemote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmRemote.Click
        Dim cli As Client = Nothing

        ' mClientCnt limits the remote window to a single instance. It is set to 1 once
        ' construction succeeds and reset to 0 if the constructor throws.
        If mClientCnt = 0 Then
            Try
                cli = New Client(txtRemoteHostName.Text, txtDatabasePath.Text, nudRemPort.Value.ToString, "CL28", txtGroupName.Text, txtGroupKey.Text, False, True, True)
                mClientCnt = 1
            Catch ex As Exception
                mClientCnt = 0
                MessageBox.Show("Error! Sub tsmRemote_Click : " & ex.Message, "Error! - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            ' The client gets this form through its Tag, and the main form is disabled before Run
            ' starts. The local reference is then dropped.
            cli.Tag = Me
            Me.Enabled = False
            cli.Run(New httpClient.clearInstanceNumber(AddressOf clearInstanceNumber))
            cli = Nothing
        End If
    End Sub

    Private Sub tsmiViewHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiViewHelp.Click
        Try
            Dim proc As New System.Diagnostics.Process()
            ' Opens the help file named by InitialFileHelp in the Help folder under the
            ' application path. Any failure to start it shows an error box.
            proc.StartInfo.FileName = GetAppPath() & "\Help\" & InitialFileHelp
            proc.Start()
        Catch ex As Exception
            MessageBox.Show("Can't open Help File.", ProgramName & " - Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub tsmiHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiHelp.Click

    End Sub


    Private Sub Panel15_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel15.Paint

    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' clearObj runs once the form has fully closed.
        clearObj()
    End Sub
End Class
