' Runs the main form's commands for a module on a serial port: connect and disconnect, typed
' commands, reboot, writing a serial number, reading the clock, saving configuration and data
' files, and starting a database synchronization test. Most handlers show a wait cursor or disable
' controls, call SendCommand, and compare the reply with "OK" or clsDataCfg.DlmRead. They restore
' the controls in a Finally block or at a GoTo label. The Text of tsbCon doubles as connection
' state: "Connect" while closed, "Disconnect" while open. The sync test attaches
' SerialPort1_DataReceived, and ShowMessage and RfhStepTest marshal progress onto the UI thread
' through delegates the test creates.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button's caption is the only connection state checked here, so DisplayConON is expected
    ''' to flip it between "Connect" and "Disconnect".
    ''' </summary>
    Private Sub tsbCon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCon.Click
        ' Every exit path, including the early Return after a failed OpenPortUSB, passes through
        ' the Finally that re-enables the form and resets the cursor.
        Try
            Cursor = Cursors.WaitCursor
            EnableFrm(False)
            If tsbCon.Text = "Connect" Then
                ' A bad timeout entry does not stop the connect. The text box is reset to the
                ' value still held in clsDataCfg.TmOut, and the port is opened with that value.
                Try
                    clsDataCfg.TmOut = Int32.Parse(tsptxtTmOut.Text)
                Catch ex As Exception
                    tsptxtTmOut.Text = clsDataCfg.TmOut.ToString
                    MessageBox.Show(ex.Message, "Error! - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ShowTssl("Error : " & ex.Message)
                End Try
                If OpenPortUSB() = False Then
                    Return
                Else
                    DisplayConON(True)
                End If
                ' When the configuration read returns False, the port stays open and shown as
                ' connected, but no success message appears.
                If dataCfg.ReadModuleConfig = True Then
                    RefreshControl()
                    MessageBox.Show("Connect module succeeded.", "Connect module - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ShowTssl("Connect module succeeded.")
                End If
            ElseIf tsbCon.Text = "Disconnect" Then
                ClosePort()
                DisplayConON(False)
            End If

        Catch ex As Exception
            ' Any exception while connecting or disconnecting closes the port and shows the
            ' disconnected state, so the display does not claim a connection that failed halfway.
            ClosePort()
            DisplayConON(False)
            MessageBox.Show(ex.Message, "Error! - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ShowTssl("Error : " & ex.Message)
        Finally
            EnableFrm(True)
            Cursor = Cursors.Default
        End Try
    End Sub
    'Hàm Sering lệnh CropSend
    Function CropSendCommand(ByVal strMode As String, ByVal strInput As String, ByVal intCrop As Integer) As String
        ' Splits a read or write of intNumData items, starting at a hex index, into several
        ' SendCommand calls of at most intCrop items each. strInput is four hex digits of start
        ' index, four hex digits of count, then for "W" two hex characters per item. For "R" it
        ' returns all replies joined. For "W" it returns the last "OK". It returns "" on any
        ' failed chunk, a length mismatch, or any other mode. intCrop must be at least 1 because
        ' it is the divisor.
        Dim i As Integer
        Dim intSldInx, intRem, intNumSend, intNumData As Integer
        Dim Send As String
        Dim RecStr As String
        Dim DataDefine As String = ""
        'Kiểm tra chuỗi đầu vào có đủ thông số Quet và Ghi không
        'Lay ra data cần ghi
        Send = ""
        RecStr = ""
        DataDefine = ""
        CropSendCommand = ""
        ' Only write mode carries a data part after the first eight characters.
        If strMode = "W" Then : DataDefine = strInput.Substring(8) : End If
        intSldInx = Convert.ToInt32(strInput.Substring(0, 4), 16)
        intNumData = Convert.ToInt32(strInput.Substring(4, 4), 16)
        If strMode = "W" Then
            i = strInput.Length - 8
            ' Each item is two hex characters, so for example a count of 10 requires exactly 20
            ' characters after the header.
            If i <> intNumData * 2 Then
                MessageBox.Show("Error! CropSendCommand : Size DataReal isn't math Size DataDefine.")
                Return ""
            End If
        End If
        ' A chunk larger than the whole request is reduced to the request size, which gives a
        ' single send.
        If intCrop > intNumData Then intCrop = intNumData
        ' Tính số lần gửi
        intRem = intNumData Mod intCrop
        ' Example: 10 items with intCrop 4 give intRem 2 and Fix(2.5) = 2, raised to 3 sends of 4,
        ' 4 and 2 items.
        intNumSend = CInt(Fix(intNumData / intCrop))
        If intRem <> 0 Then intNumSend += 1
        If strMode = "R" Then
            For i = 1 To intNumSend
                ' Only the last chunk uses the remainder as its count, and only when the division
                ' was not exact.
                If i = intNumSend And intRem <> 0 Then
                    ' Each chunk's start is the base index plus intCrop times the number of
                    ' earlier chunks, padded to four hex digits. With base 16 and intCrop 4, the
                    ' starts are 0010, 0014 and 0018.
                    Send = SendCommand(strMode, Hex(intSldInx + intCrop * (i - 1)).PadLeft(4, "0"c) & Hex(intRem).PadLeft(4, "0"c), -1, -1)
                Else
                    Send = SendCommand(strMode, Hex(intSldInx + intCrop * (i - 1)).PadLeft(4, "0"c) & Hex(intCrop).PadLeft(4, "0"c), -1, -1)
                End If
                ' One empty reply discards everything already gathered.
                If Send = "" Then Return ""
                RecStr &= Send
            Next
        ElseIf strMode = "W" Then
            For i = 1 To intNumSend
                If i = intNumSend And intRem <> 0 Then
                    ' The data slice starts at (i - 1) * intCrop * 2 characters. In the 10-item
                    ' example, the last chunk takes 4 characters from offset 16.
                    Send = Hex(intSldInx + intCrop * (i - 1)).PadLeft(4, "0"c) & _
                    Hex(intRem).PadLeft(4, "0"c) & _
                    DataDefine.Substring((i - 1) * intCrop * 2, intRem * 2)
                    Send = SendCommand(strMode, Send, -1, -1)
                Else
                    Send = Hex(intSldInx + intCrop * (i - 1)).PadLeft(4, "0"c) & _
                    Hex(intCrop).PadLeft(4, "0"c) & _
                    DataDefine.Substring((i - 1) * intCrop * 2, intCrop * 2)
                    Send = SendCommand(strMode, Send, -1, -1)
                End If
                ' Writes stop at the first chunk not answered with "OK", and chunks already sent
                ' are not rolled back.
                If Send <> "OK" Then Return ""
                RecStr = Send
            Next
        End If
        Return RecStr
    End Function

    Private Sub tsmiAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAbout.Click
        frmAbout1.ShowDialog()
    End Sub

    Private Sub tsbReboot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbReboot.Click
        tsmiReboot_Click(Nothing, Nothing)
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' Text starting with "WS" or "ws" goes through the command overload that waits for
        ' clsDataCfg.DlmRead. Any other text is passed as data with an empty mode.
        If txtSend.Text.StartsWith("WS") Or txtSend.Text.StartsWith("ws") Then
            SendCommand(txtSend.Text, -1, clsDataCfg.DlmRead, vbCr)
        Else
            SendCommand("", txtSend.Text, -1, -1)
        End If
    End Sub

    Private Sub txtSend_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSend.KeyPress
        ' Enter sends only while connected. KeyPress fires before KeyUp, so the text is sent here
        ' before txtSend_KeyUp clears it.
        Select Case Asc(e.KeyChar)
            Case 13
                If tsbCon.Text = "Connect" Then Return
                If tsbCon.Text = "Disconnect" Then btnSend_Click(Nothing, Nothing)
        End Select
    End Sub

    Private Sub txtSend_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSend.KeyUp
        Select Case e.KeyCode
            Case Keys.Return
                If tsbCon.Text = "Connect" Then Return
                ' The box is cleared only while connected, matching the send in txtSend_KeyPress,
                ' so text typed while disconnected stays in place.
                If tsbCon.Text = "Disconnect" Then txtSend.Clear()
        End Select
    End Sub

    Private Sub tsmiReboot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReboot.Click
        'Send Lệnh Reboot
        Dim strRead As String
        Cursor = Cursors.WaitCursor
        pnlBase.Enabled = False
        ' The reboot counts as accepted only when the reply equals clsDataCfg.DlmRead exactly.
        ' Otherwise the port is left untouched and the method jumps to the cleanup label.
        strRead = SendCommand("WS+REST", -1, clsDataCfg.DlmRead, vbCr)
        If strRead <> clsDataCfg.DlmRead Then
            MessageBox.Show("Can't Reboot Module.", "Reboot Module  - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ShowTssl("Can't Reboot Module.")
            GoTo OUT
        End If
        ' The port is closed before the module restarts, and reopened after the wait below.
        Try
            SerialPort1.Close()
        Catch ex As Exception When Err.Number = 57
            SerialPort1.Close()
        Catch ex As Exception
            ShowTssl("Error! Sub tsmiReboot_Click : " & ex.Message)
        End Try
        ToolStripStatusLabel3.Text = clsDataCfg.Model & " is Rebootting. Please Wait ."
        ' The form shows its waiting text and pauses through Delay before it tries to reach the
        ' restarted module.
        Delay(20000, True)
        MessageBox.Show("Successfully. Reboot Module.", "Reboot Module  - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ShowTssl("Successfully. Reboot Module.")
        ' Reopening is tried twice. If both tries fail, the form shows disconnected and asks the
        ' user to check the cable.
        Try
            SerialPort1.Open()
        Catch ex As Exception
            Try
                SerialPort1.Open()
            Catch ex1 As Exception
                DisplayConON(False)
                MessageBox.Show("Can't Open Port. Please Check Connection Cable.", "Error! Open Port - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ShowTssl("Can't Open Port.")
            End Try
        Finally
            ' The configuration is read again through tsmiRead_Click only when the port really
            ' ended up open, whichever branch ran.
            If SerialPort1.IsOpen Then tsmiRead_Click(Nothing, Nothing)
        End Try
OUT:
        pnlBase.Enabled = True
        Cursor = Cursors.Default
    End Sub

    Private Sub tsmiMonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMonitor.Click
        ' Stored monitor settings are copied into a new dialog, and after the modal ShowDialog
        ' returns, the dialog's final values are copied back into dataCfg.
        With New frmMainMonitor
            .tsmiAi.Checked = dataCfg.MonitorAi
            .tsmiDi.Checked = dataCfg.MonitorDi
            .Size = dataCfg.SizeFrmMainMonitor
            .frmAiMonitor1.Size = dataCfg.SizeFrmAiMonitor
            .frmDiMonitor1.Size = dataCfg.SizeFrmDiMonitor
            .frmAiMonitor1.Location = dataCfg.LocationFrmAiMonitor
            .frmDiMonitor1.Location = dataCfg.LocationFrmDiMonitor
            .tspcmbAutoRd.Text = dataCfg.ReadModeMonitor
            .tstxtRfhItv.Text = dataCfg.RfhItvMonitor.ToString
            .ShowDialog()

            dataCfg.MonitorAi = .tsmiAi.Checked
            dataCfg.MonitorDi = .tsmiDi.Checked
            dataCfg.SizeFrmMainMonitor = .Size
            dataCfg.SizeFrmAiMonitor = .frmAiMonitor1.Size
            dataCfg.SizeFrmDiMonitor = .frmDiMonitor1.Size
            dataCfg.LocationFrmAiMonitor = .frmAiMonitor1.Location
            dataCfg.LocationFrmDiMonitor = .frmDiMonitor1.Location
            dataCfg.ReadModeMonitor = .tspcmbAutoRd.Text
            ' This runs after the dialog closes. A non-numeric interval keeps the one stored.
            If IsNumeric(.tstxtRfhItv.Text) Then dataCfg.RfhItvMonitor = Single.Parse(.tstxtRfhItv.Text)
        End With
    End Sub

    Private Sub tsbRTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRTC.Click
        tsmiRTC_Click(Nothing, Nothing)
    End Sub

    Private Sub tsmiRTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRTC.Click
        ' The year warnings only inform the user. The clock dialog opens in every case, including
        ' after a failed read.
        If frmRTC.ReadRTC = False Then
            MessageBox.Show("Cann't Read RealTimeClock. Please Try Again.", "Error! - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf dataCfg.RTC.Year < 2000 Then
            ' The accepted range is 2000 to 2063. The alternate figures shown when the PC calendar
            ' is not Christian are the same limits plus 543.
            MessageBox.Show("Program can't Support  Year Less than " & IIf(Func.CalendarPC = Func.enmCalendar.Christian, "2000", "2543") & ". Please Set Date & Time Again.", "Warning! - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf dataCfg.RTC.Year > 2063 Then
            MessageBox.Show("Program can't Support  Year More than " & IIf(Func.CalendarPC = Func.enmCalendar.Christian, "2063", "2606") & ". Please Set Date & Time Again.", "Warning! - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        With New frmRTC
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Exit Sub inside the Try still runs the Finally, so a False from SaveFrmControl leaves the
    ''' form enabled without saving.
    ''' </summary>
    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        Cursor = Cursors.WaitCursor
        EnableFrm(False)
        Try
            ' The filter label carries the model name, and only .xml files are offered.
            sfdCfg.Filter = clsDataCfg.Model & " Config Files ( *.xml )|*.xml"
            If sfdCfg.ShowDialog = Windows.Forms.DialogResult.OK Then
                If SaveFrmControl() = False Then Exit Sub
                If dataCfg.SaveFileCfg(sfdCfg.FileName) = True Then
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

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtRead.Text = ""
    End Sub

    Private Sub tsmiAdv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdv.Click
        With New frmAdvSet(dataCfg)
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Writes the serial number, saves the configuration, then reboots. Each step must succeed
    ''' before the next one is sent, and a failure jumps to Out with the port still open.
    ''' </summary>
    Private Sub btnWriteSerial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteSerial.Click
        Dim ReturnStr As String
        Dim HEXSerialString As String
        btnWriteSerial.Enabled = False
        ' dataCfg.SerialNumber is updated before the module confirms the write, so it keeps the
        ' new text even if the write fails.
        dataCfg.SerialNumber = txtSerialNum.Text
        HEXSerialString = Func.StrToHex(dataCfg.SerialNumber, 4)
        ' The payload uses the same layout that CropSendCommand builds for write mode: four hex
        ' digits, four more hex digits, then the data from Func.StrToHex.
        ReturnStr = SendCommand("W", "80180004" & HEXSerialString, -1, -1)
        If ReturnStr <> "OK" Then
            MessageBox.Show("Can't write SerialNumber.", "Write SerialNumber - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ShowTssl("Can't save module.")
            GoTo Out
        End If
        ReturnStr = SendCommand("WS+SVCFG", -1, clsDataCfg.DlmRead, vbCr)
        If ReturnStr <> clsDataCfg.DlmRead Then
            MessageBox.Show("Can't save module.", "Write SerialNumber - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ShowTssl("Can't save module.")
            GoTo Out
        End If
        ReturnStr = SendCommand("WS+REST", -1, clsDataCfg.DlmRead, vbCr)
        If ReturnStr <> clsDataCfg.DlmRead Then
            MessageBox.Show("Can't reboot module.", "Write SerialNumber - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ShowTssl("Can't reboot module.")
            GoTo Out
        End If
        ' tsbCon stays disabled while the port is closed and the module restarts, and the Finally
        ' below turns it back on whether or not the reopen worked.
        tsbCon.Enabled = False
        ClosePort()
        ToolStripStatusLabel3.Text = clsDataCfg.Model & " is rebootting. Please wait..."
        Delay(20000, True)
        MessageBox.Show("Successfully. Write SerialNumber.", "Write SerialNumber - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ShowTssl("Successfully. Write SerialNumber.")
        ' Unlike tsmiReboot_Click, a successful reopen here does not read the configuration back.
        Try
            SerialPort1.Open()
        Catch ex As Exception
            Try
                SerialPort1.Open()
            Catch ex1 As Exception
                DisplayConON(False)
                MessageBox.Show("Can't Open Port. Please Check Connection Cable.", "Error! Open Port - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ShowTssl("Can't Open Port.")
            End Try
        Finally
            tsbCon.Enabled = True
        End Try
Out:
        btnWriteSerial.Enabled = True
    End Sub
    ''' <summary>
    ''' Callable from any thread. Off the UI thread it re-enters itself through threadSafeDelegate,
    ''' which btnTest_Click must have created first.
    ''' </summary>
    Public Sub ShowMessage(ByVal msg As String)
        If Me.InvokeRequired Then
            Me.Invoke(Me.threadSafeDelegate, New Object() {msg})
        Else
            ' Turning the timer off and on again restarts its interval, so tmrFnhTest fires only
            ' after a full interval passes with no new message.
            tmrFnhTest.Enabled = False
            tmrFnhTest.Enabled = True
            txtSTest.Text &= msg
            ' Moving the caret to the end and scrolling keeps the newest text in view.
            txtSTest.SelectionStart = Len(txtSTest.Text)
            txtSTest.ScrollToCaret()
            Me.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Maps a numeric step code to a status picture or a final message on the UI thread. Codes come
    ''' in pairs per stage: 1 to 6 set image 0 or 1, and 8 to 13 set image 2 and finish the test.
    ''' Codes outside 0 to 13 only refresh the form.
    ''' </summary>
    Public Sub RfhStepTest(ByVal inxTask As Integer)
        If Me.InvokeRequired Then
            ' Uses threadRfhStepTest, which btnTest_Click assigns before the data handler is
            ' attached.
            Me.Invoke(Me.threadRfhStepTest, New Object() {inxTask})
        Else
            Select Case inxTask
                Case 0
                    FinishStepTest("Receive Data is incorrect!")
                Case 1
                    picStNetwork.Image = imlStTest.Images.Item(0)
                Case 2
                    picStNetwork.Image = imlStTest.Images.Item(1)
                Case 3
                    picStServ.Image = imlStTest.Images.Item(0)
                Case 4
                    picStServ.Image = imlStTest.Images.Item(1)
                Case 5
                    picStUp.Image = imlStTest.Images.Item(0)
                Case 6
                    picStUp.Image = imlStTest.Images.Item(1)
                Case 7
                    ' The success message depends on which sync option was chosen when the test
                    ' started.
                    If cmbSynData.SelectedIndex = 0 Then
                        FinishStepTest("OK! Create database succeeded.")
                    ElseIf cmbSynData.SelectedIndex = 1 Then
                        FinishStepTest("OK! Edit database succeeded.")
                    Else
                        FinishStepTest("OK! Upload data succeeded.")
                    End If
                Case 8, 9
                    picStNetwork.Image = imlStTest.Images.Item(2)
                    FinishStepTest("Can't connect to network.")

                Case 10, 11
                    picStServ.Image = imlStTest.Images.Item(2)
                    FinishStepTest("Can't connect to the server.")
                Case 12, 13
                    picStUp.Image = imlStTest.Images.Item(2)
                    FinishStepTest("Can't send data to the server.")
            End Select
            Me.Refresh()
        End If
    End Sub
    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        Dim ReturnStr As String
        ' "WS+TCPA=1" is also what gets sent when no option matches, for example option 0 with
        ' neither radio button checked, or no selection at all.
        Dim CommandNDVC As String = "WS+TCPA=1"

        Cursor = Cursors.WaitCursor
        txtSTest.Cursor = Cursors.WaitCursor
        btnTest.Enabled = False
        tspTool.Enabled = False
        msp1.Enabled = False
        txtSTest.Clear()
        picStNetwork.Image = Nothing
        picStServ.Image = Nothing
        picStUp.Image = Nothing
        Try
            If cmbSynData.SelectedIndex = 0 Then
                If radNewTab.Checked = True Then
                    If chkBackup.Checked = True Then
                        CommandNDVC = "WS+TCPA=3"
                    Else
                        CommandNDVC = "WS+TCPA=1"
                    End If
                ElseIf radUseOld.Checked = True Then
                    CommandNDVC = "WS+TCPA=6"
                End If
            ElseIf cmbSynData.SelectedIndex = 1 Then
                If chkRemain.Checked = True Then
                    CommandNDVC = "WS+TCPA=4"
                Else
                    CommandNDVC = "WS+TCPA=5"
                End If
            ElseIf cmbSynData.SelectedIndex = 2 Then
                CommandNDVC = "WS+TCPA=2"
            End If
            ' The module must accept the chosen command, replying with exactly clsDataCfg.DlmRead,
            ' before any result handling is set up.
            ReturnStr = SendCommand(CommandNDVC, -1, clsDataCfg.DlmRead, vbCr)
            If ReturnStr <> clsDataCfg.DlmRead Then
                MessageBox.Show("Can not synchronize database.", "Synchronize database - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                GoTo OUT
            End If
            ToolStripStatusLabel3.Text = "Module is synchronizing database. Please wait."
            ' Both delegates are created before the DataReceived handler is attached, so the
            ' handler's calls into ShowMessage and RfhStepTest can marshal to the UI thread.
            threadSafeDelegate = New ShowMessageDelegate(AddressOf ShowMessage)
            threadRfhStepTest = New RfhStepTestDelegate(AddressOf RfhStepTest)
            msgTest1 = New clsMsgTest(Me)
            AddHandler SerialPort1.DataReceived, AddressOf SerialPort1_DataReceived
            tmrFnhTest.Enabled = True
            ' On success the controls stay disabled and the wait cursors stay in place, because
            ' this method returns before the restore block.
            Exit Sub
' Reached only by the GoTo after a refused command, and it restores the controls that were
' disabled above.
OUT:
            msp1.Enabled = True
            tspTool.Enabled = True
            btnTest.Enabled = True
            txtSTest.Cursor = Cursors.Default
            Cursor = Cursors.Default
        Catch ex As Exception
            FinishStepTest("Error! Sub btnTest_Click : " & ex.Message)
            ShowTssl("Error! Sub btnTest_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Handles both the menu item and btnSvRec, so both share this wrapper around SaveData.
    ''' </summary>
    Private Sub tsmiLdData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLdData.Click, btnSvRec.Click
        Cursor = Cursors.WaitCursor
        EnableFrm(False)
        Try
            SaveData()
        Catch ex As Exception
            ShowTssl("Error! Sub tsmiLdData_Click : " & ex.Message)
        Finally
            EnableFrm(True)
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Asks the module how many records it holds with "WS+BINFL=?", requests them with
    ''' "WS+BINFL=0,&lt;count&gt;", and writes the reply body to the chosen CSV file. It returns
    ''' True on success, on a count of "0", or when the file is written, and False when the user
    ''' cancels or on any error.
    ''' </summary>
    Private Function SaveData() As Boolean
        Dim Data_Com, DataReceived, DataReceivedTemp, StrTMP, CodeHead As String
        Try
            'SetUp using SaveFileDialog control
            sfdl1.Filter = clsDataCfg.Model & " Data Files ( *.CSV )|*.csv"
            If sfdl1.ShowDialog <> Windows.Forms.DialogResult.OK Then
                ShowTssl("Cancel by user.")
                Return False
            End If

            CodeHead = "+BINFL"
            StrTMP = CodeHead & ": "
            DataReceived = SendCommand("WS" & CodeHead & "=?", 1000, clsDataCfg.DlmRead, vbCr)
            ' The first reply must start with "+BINFL: " and end with the delimiter. Example:
            ' "+BINFL: 25" followed by the delimiter yields "25" after both are stripped.
            If DataReceived.EndsWith(clsDataCfg.DlmRead) = False Then
                MessageBox.Show("Can't save data.", "Save Data - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If DataReceived.StartsWith(StrTMP) = False Then
                MessageBox.Show("Can't save data.", "Save Data - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            DataReceived = DataReceived.Remove(0, StrTMP.Count)
            ' Remove cuts from the first delimiter onward, so only the text between the header and
            ' the delimiter remains.
            DataReceived = DataReceived.Remove(DataReceived.IndexOf(clsDataCfg.DlmRead))
            'Test So mau du lieu
            If DataReceived = "0" Then
                MessageBox.Show("Data unavailable", "Load data - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            End If
            'Receive data
            StrTMP = CodeHead & ":" & vbCrLf
            Data_Com = "WS" & CodeHead & "=0," & DataReceived
            DataReceivedTemp = ""
            ' The data request is written straight to the port rather than through SendCommand, so
            ' the long reply can be collected below with its own progress display.
            SerialPort1.Write(Data_Com & vbCr)
            txtRead.AppendText(vbCrLf & "(" & Format(Now, "HH:mm:ss:fffffff") & ")  >> " & Data_Com)
            ' Commands longer than 100 characters are shortened before they go on the status
            ' label.
            If Data_Com.Length > 100 Then
                DataReceivedTemp = Data_Com.Substring(1, 100)
            Else
                DataReceivedTemp = Data_Com
            End If
            ToolStripStatusLabel3.Text = "Send(" & DataReceivedTemp & ") => "

            tmrTmOut.Interval = clsDataCfg.TmOut
            timeOutFlag = False
            tmrTmOut.Enabled = True
            DataReceived = ""
            ' The loop ends when timeOutFlag is set or the delimiter appears. The timer is stopped
            ' whenever data arrives and started again on the next empty read, so the timeout
            ' measures silence since the last chunk, not total transfer time.
            Do While timeOutFlag = False
                DataReceivedTemp = SerialPort1.ReadExisting()
                DataReceived &= DataReceivedTemp
                If DataReceivedTemp = "" Then
                    tmrTmOut.Enabled = True
                Else
                    tmrTmOut.Enabled = False
                    ShowTssl("Get data = " & DataReceived.Length & " characters")
                    Me.Refresh()
                End If
                If DataReceived.Contains(clsDataCfg.DlmRead) Then
                    Exit Do
                End If
                ' DoEvents lets pending window messages, including timer ticks, be handled while
                ' this loop runs on the UI thread.
                Application.DoEvents()
            Loop
            tmrTmOut.Enabled = False
            ' The data reply must end with the delimiter and start with "+BINFL:" and a CRLF. Data
            ' received after the delimiter makes the end check fail.
            If DataReceived.EndsWith(clsDataCfg.DlmRead) = False Then
                MessageBox.Show("Can't save data.", "Save Data - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If DataReceived.StartsWith(StrTMP) = False Then
                MessageBox.Show("Can't save data.", "Save Data - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            DataReceived = DataReceived.Remove(0, StrTMP.Count)
            DataReceived = DataReceived.Remove(DataReceived.IndexOf(clsDataCfg.DlmRead))
            ' FileMode.Create overwrites an existing file. The writer is closed in the inner
            ' Finally on both the success and the error return.
            With New System.IO.StreamWriter(New System.IO.FileStream(sfdl1.FileName, System.IO.FileMode.Create))
                Try
                    .Write(DataReceived)
                    MessageBox.Show("File '" & sfdl1.FileName & "' save succeeded.", "Save Data - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ShowTssl("Save Data succeeded")
                    Return True
                Catch ex As Exception
                    MessageBox.Show("Error! Func SaveData : " & ex.Message, "Save Data - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Finally
                    .Close()
                End Try
            End With
        Catch ex As Exception When Err.Number = 57
            MessageBox.Show("Error! Func SaveData : Error Connection.", "Error! - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Catch ex As Exception
            MessageBox.Show("Error! Func SaveData : " & ex.Message, "Error! - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

End Class
