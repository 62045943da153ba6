#Region "Imports"

Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Math
Imports System.Security.Permissions
Imports Microsoft.Win32
#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Variable"


    Public Shared ReadOnly defStation As String
#End Region


    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiWrite.Click, tsbWrite.Click
        If MessageBox.Show("Do you want to write data?", "Write Module - " & ProgramName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
        Dim bytCount As Byte
        Dim strCmd As String = ""
        Dim strReplyHead As String = ""
        Dim strAiDifference As String = ""

        Dim strRtn As String = ""

        Dim strResp As String = ""

        strCmd = "+BINFL"
        strReplyHead = strCmd & ": "
        strResp = SendCommand("WS" & strCmd & "=?", 1000, clsDataCfg.DlmRead, vbCr)
        If Not strResp.EndsWith(clsDataCfg.DlmRead) Then
            MessageBox.Show("Can't check data record.")
            Exit Sub
        End If
        If Not strResp.StartsWith(strReplyHead) Then
            MessageBox.Show("Can't check data record.")
            Exit Sub
        End If
        strResp = strResp.Remove(0, strReplyHead.Count)
        strResp = strResp.Remove(strResp.IndexOf(clsDataCfg.DlmRead))
        If strResp <> "0" Then
            Dim msg As MsgBoxResult = MsgBox("There are some record data. Do you want to clear these data before writing config? If you want to save these data, please click cancel.", MsgBoxStyle.YesNoCancel)
            If msg = MsgBoxResult.Cancel Then
                Exit Sub
            ElseIf msg = MsgBoxResult.Yes Then
                strCmd = "+BINFM"
                strReplyHead = strCmd & ":" & vbCrLf
                strResp = SendCommand("WS" & strCmd & "=" & strResp, 1000, clsDataCfg.DlmRead, vbCr)
                If Not strResp.EndsWith(clsDataCfg.DlmRead) Then
                    MessageBox.Show("Can't clear data record.")
                    Exit Sub
                End If
                txtNumRec.Text = 0
            End If
        End If


        bytCount = 1


        Dim intSecond, intMinute, intHour As Integer
        intHour = dtpUpInv.Value.Hour * 3600
        intMinute = dtpUpInv.Value.Minute * 60
        intSecond = dtpUpInv.Value.Second
        Dim tmpSecond As Integer = intHour + intMinute + intSecond
        If tmpSecond < 300 Then
            If MsgBox("Are you sure to set upload interval less than 5 Minutes? If so, you can't send command manaully to database.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                dtpUpInv.Value = New DateTime(Date.Now.Year, Date.Now.Month, Date.Now.Day, 0, 5, 0)
                btnTest.Enabled = True
            Else
                btnTest.Enabled = False
            End If
        Else
            btnTest.Enabled = True
        End If


        Me.Cursor = Cursors.WaitCursor
        pnlBase.Enabled = False
        If Not SaveFrmControl() Then
            MessageBox.Show("Can't save form.", "Write Module - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ShowTssl("Can't save form. Write Module.")
            GoTo goExit
        End If
        bytCount = 1
        For Each ai In dataCfg.Ais
            If Not ai.IsSameAi(True) Then
                strAiDifference &= bytCount.ToString & ", "
            End If
            bytCount += 1
        Next
        If strAiDifference <> "" Then
            strAiDifference = strAiDifference.Substring(0, strAiDifference.Length - 2)
            If MessageBox.Show("Config of Analog Input " & strAiDifference & " ""Span, Zero, Bias"" is changed new values." & vbCrLf & vbCrLf & "Would you like to replace the existing value?", "Question - " & ProgramName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                MessageBox.Show("Abort by user.", "Write Module - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ShowTssl("Abort by user. Write Module.")

                GoTo goExit
            End If
        End If

        If Not dataCfg.WriteModuleConfig Then
            MessageBox.Show("Can't write module.", "Write Module - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ShowTssl("Can't write module. Write Module.")

            GoTo goExit
        End If
        If dataCfg.AbortAccept Then GoTo goExit

        strRtn = SendCommand("WS+SVCFG", , clsDataCfg.DlmRead, vbCr)
        If Not strRtn.Contains(clsDataCfg.DlmRead) Then
            MessageBox.Show("Can't save module.", "Write Module - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ShowTssl("Can't save module.")

            GoTo goExit
        End If

        strRtn = SendCommand("WS+REST", , clsDataCfg.DlmRead, vbCr)
        If Not strRtn.Contains(clsDataCfg.DlmRead) Then
            MessageBox.Show("Can't reboot module.", "Write Module - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ShowTssl("Can't reboot module.")
            GoTo goExit
        End If

        tsbCon.Enabled = False
        Try
            SerialPort1.Close()
        Catch ex As Exception When Err.Number = 57
            SerialPort1.Close()
        Catch ex As Exception
            ShowTssl("Error! Sub WriteModuleToolStripMenuItem_Click : " & ex.Message)

        End Try


        ToolStripStatusLabel3.Text = clsDataCfg.Model & " is rebootting. Please wait..."

        Delay(20000, True)

        MessageBox.Show("Successfully. Write Module.", "Write Module - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)

        ShowTssl("Successfully. Write Module.")

        Try
            SerialPort1.Open()
        Catch ex As Exception
            Try
                SerialPort1.Open()
            Catch exx As Exception

                DisplayConON(False)
                MessageBox.Show("Can't Open Port. Please Check Connection Cable.", "Error! Open Port - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ShowTssl("Can't Open Port.")


            End Try

        Finally

            If SerialPort1.IsOpen Then
                tsmiRead_Click(Nothing, Nothing)
            End If
            tsbCon.Enabled = True
        End Try

goExit:
        pnlBase.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub EnableFrm(ByVal bolEnable As Boolean)
        If Not bolEnable Then
            msp1.Enabled = False
            tspTool.Enabled = False
            pnlBase.Enabled = False
        Else
            pnlBase.Enabled = True
            msp1.Enabled = True
            tspTool.Enabled = True
        End If

    End Sub

    Public Function ReadPort() As String
        Try

            Dim frmUsbAvailable As New frmSelectUSB
            Dim regUsbBoard As Microsoft.Win32.RegistryKey
            Dim regCommPort As Microsoft.Win32.RegistryKey

            Dim strUsbAvailable As New List(Of String)
            Dim strComAvailable As New List(Of String)

            regUsbBoard = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(clsDataCfg.UsbKey)
            For Each item As String In regUsbBoard.GetSubKeyNames
                If item.Contains(clsDataCfg.Model & "-") Then strUsbAvailable.Add(item)
            Next
            regCommPort = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("HARDWARE\\DEVICEMAP\\SERIALCOMM")
            If regCommPort Is Nothing Then
                Return "Can't Open Port"
            End If

            For Each item As String In regCommPort.GetValueNames
                If item.Contains("\Device\USBSER") Then
                    strComAvailable.Add(regCommPort.GetValue(item).ToString)
                End If
            Next

            For Each usbItem As String In strUsbAvailable
                Try
                    Dim regBase1 As Microsoft.Win32.RegistryKey
                    Dim regBase2 As Microsoft.Win32.RegistryKey
                    Dim strCom As String


                    regBase1 = regUsbBoard.OpenSubKey(usbItem)
                    regBase2 = regBase1.OpenSubKey("Device Parameters")
                    strCom = regBase2.GetValue("PortName").ToString
                    For Each comItem As String In strComAvailable
                        If strCom = comItem Then
                            frmUsbAvailable.colUsbAvailable.Add(usbItem)
                            strComAvailable.Remove(comItem)
                            Exit For
                        End If
                    Next

                Catch ex As Exception

                End Try
            Next
            Dim strSelectedPort As String
            If frmUsbAvailable.colUsbAvailable.Count = 0 Then
                strSelectedPort = "Module can't available"
            ElseIf frmUsbAvailable.colUsbAvailable.Count = 1 Then

                Dim regBase1 As Microsoft.Win32.RegistryKey
                Dim regBase2 As Microsoft.Win32.RegistryKey

                regBase1 = regUsbBoard.OpenSubKey(frmUsbAvailable.colUsbAvailable(1))
                regBase2 = regBase1.OpenSubKey("Device Parameters")
                strSelectedPort = regBase2.GetValue("PortName").ToString
            Else
                If frmUsbAvailable.ShowDialog = Windows.Forms.DialogResult.OK Then
                    strSelectedPort = frmUsbAvailable.portName
                Else
                    strSelectedPort = "Abort by User"
                End If
                frmUsbAvailable.Close()
            End If
            Return strSelectedPort

        Catch ex As Exception
            ShowTssl("Error can't scan CommPort : " & ex.Message)

            Return "Can't Open Port"
        End Try
    End Function

    ''' <returns>Return True if open port and get data success</returns>
    Private Function OpenPortUSB() As Boolean
        Try

            Dim strRead As String             'Variable for return value in Send Command function
            Dim strPortFound As String        'Variable for return value in ReadPort
            strPortFound = ReadPort()
            If strPortFound = "Module can't available" Or strPortFound = "Can't Open Port" Or strPortFound = "Abort by User" Then
                ShowTssl("Can't Open Port  (" & strPortFound & ")")
                Return False
            End If

            SerialPort1.PortName = strPortFound

            Try
                SerialPort1.Open()
                SerialPort1.RtsEnable = True
            Catch ex As Exception

                ShowTssl("Can't Open Port.")
                Return False
            End Try

            strRead = SendCommand("R", "00000024")
            If strRead = "" Then
                MessageBox.Show("Module is not response.", "Error! - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ClosePort()
                Return False
            End If
            With dataCfg
                .Version = HexSubStr(strRead, 16, 8)
                .SerialNumber = HexSubStr(strRead, 24, 4)
                Array.ConstrainedCopy(HexSubBytArr(strRead, 28, 6), 0, .MacAddressBytArr, 0, 6)
            End With

            ShowTssl("Connect Module Successful.")
            Return True

        Catch ex As Exception

            MessageBox.Show("Error! Func OpenPortUSB : " & ex.Message, "Error! - " & ProgramName, MessageBoxButtons.OK)
            ShowTssl("Error! Function OpenPortUSB." & ex.Message)
            Return False
        End Try
    End Function

    Private Sub tmrTmOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTmOut.Tick
        timeOutFlag = True

    End Sub

    ''' <param name="TmOut">In short mode, if TmOut = -1 , this function work under Timeout (in formSetting), 
    ''' TmOut = Othher , this funtion do not work under Timeout.
    ''' In long mode, please use standard timeout (in formSetting).</param>
    ''' <remarks>Short Mode</remarks>
    Public Function SendCommand(ByVal strOut As String, _
                                Optional ByVal TmOut As Integer = -1,
                                Optional ByVal strReadEnd As String = clsDataCfg.DlmRead,
                                Optional ByVal strSendEnd As String = vbCr) As String
        Dim strTemp As String = ""
        Dim strReadAll As String = ""
        Console.WriteLine(SerialPort1.PortName & " : " & SerialPort1.BaudRate.ToString)

        If SerialPort1.IsOpen Then
            Try
                strTemp = SerialPort1.ReadExisting
                SerialPort1.Write(strOut & strSendEnd)
                txtRead.AppendText(vbNewLine & "(" & Format(Now, "HH:mm:ss:fffffff") & ")  >> " & strOut)

                If strOut.Length > 100 Then
                    strTemp = strOut.Substring(0, 100)
                Else
                    strTemp = strOut
                End If
                ToolStripStatusLabel3.Text = "Send(" & strTemp & ") => "

                'SendCommandTimeOut Set Interval

                If TmOut = -1 Then
                    tmrTmOut.Interval = clsDataCfg.TmOut
                Else
                    tmrTmOut.Interval = TmOut
                End If


                timeOutFlag = False
                tmrTmOut.Enabled = True

                'Reading data until timeOutFlage = True

                While Not timeOutFlag

                    strTemp = SerialPort1.ReadExisting
                    strReadAll &= strTemp

                    If strTemp = "" Then
                        tmrTmOut.Enabled = True
                    Else
                        tmrTmOut.Enabled = False
                    End If
                    If strReadAll.Contains(strReadEnd) Then Exit While
                    Application.DoEvents()

                End While

                tmrTmOut.Enabled = False

                If timeOutFlag Then
                    ToolStripStatusLabel3.Text &= "Receive(Time Out or Not Response) "

                ElseIf strReadAll.Length < 100 Then
                    ToolStripStatusLabel3.Text &= "Recieve(" & strReadAll & ") "
                Else
                    ToolStripStatusLabel3.Text &= "Recieve(" & strReadAll.Substring(0, 100) & "...) "
                End If

                tmrClr.Enabled = True


            Catch ex As Exception When Err.Number = 57
                ShowTssl("Connection Status Fail! Please check port connection.")
                Return ""
            Catch ex As Exception
                ShowTssl("Error! SendCommand : " & ex.Message) ' Do not change messagebox
                Return ""

            Finally

                'UPDATE RECEIVE DATA

                Try
                    txtRead.AppendText(vbNewLine & "(" & Format(Now, "HH:mm:ss:fffffff") & ")  << " & strReadAll)
                    Dim max As Integer = Len(txtRead.Text)
                    If max > 65535 Then
                        txtRead.Text = txtRead.Text.Substring(max - 32768)
                    End If
                Catch ex As Exception
                    txtRead.Text = ""
                End Try
            End Try


        Else
            ShowTssl("Device port not open")


        End If


        Return strReadAll

    End Function

    ''' <param name="intStation">If station in Command, please set "0"</param>
    ''' <param name="intTmOut"> -1 = Send Command Timeout TmOut (in FormSetting) , 0 = Do not wait response</param>
    Public Function SendCommand(ByVal strType As String,
                                ByVal strOut As String,
                                Optional ByVal intStation As Integer = -1,
                                Optional ByVal intTmOut As Integer = -1) As String
        Dim strReceive As String = ""   'Receive String from comPort
        Dim strTemp As String = ""      'Part of String

        Dim strEndChar As String = ""   'char by ending command
        If SerialPort1.IsOpen Then
            strEndChar = vbCr


            'AddCheckSum
            If strType = "R" Then
                strOut = defStation & "RREG" & strOut
            ElseIf strType = "W" Then
                strOut = defStation & "WREG" & strOut & CheckSum(strOut)
            Else
                If strOut.Substring(0, 1) = "W" Then
                    strOut = defStation & strOut & CheckSum(strOut.Substring(4))
                Else
                    strOut = defStation & strOut
                End If
            End If

            Try

                strTemp = SerialPort1.ReadExisting

                SerialPort1.Write(strOut & strEndChar)
                If strOut.Length > 100 Then
                    strTemp = strOut.Substring(0, 100)
                Else
                    strTemp = strOut
                End If
                txtRead.Text &= vbNewLine & "(" & Format(Now, "HH:mm:ss:fffffff") & ")  << " & strOut
                ToolStripStatusLabel3.Text = ""


                'SendCommandTimeOut Set Interval

                If intTmOut = -1 Then
                    tmrTmOut.Interval = clsDataCfg.TmOut
                    timeOutFlag = False
                    tmrTmOut.Enabled = True
                ElseIf intTmOut = 0 Then
                    timeOutFlag = True
                    tmrTmOut.Enabled = False
                Else
                    tmrTmOut.Interval = intTmOut
                    timeOutFlag = False
                    tmrTmOut.Enabled = True
                End If

                'Reading data until timeOutFlage = True
                While Not timeOutFlag

                    strTemp = SerialPort1.ReadExisting

                    strReceive &= strTemp

                    If strTemp = "" Then
                        tmrTmOut.Enabled = True
                    Else
                        tmrTmOut.Enabled = False
                    End If
                    If strTemp.EndsWith(strEndChar) Then
                        Exit While
                    End If
                    Application.DoEvents()

                End While

                tmrTmOut.Enabled = False


                If timeOutFlag AndAlso intTmOut <> 0 Then
                    Err.Raise(5000, , "TimeOut Error")
                    ToolStripStatusLabel3.Text &= "Receive(Time Out or Not Response) "

                ElseIf intTmOut = 0 Then
                    ' No reply was awaited, so there is none to check.
                    strTemp = ""
                Else

                    strReceive = strReceive.Substring(0, strReceive.Length - 1)

                    If strType = "R" Then
                        If strReceive.IndexOf("REG>", 0) = -1 Then
                            ToolStripStatusLabel3.Text &= "Receive(Data Incorrect) "
                            Err.Raise(5001, , "Data Incorrect")
                        Else
                            strTemp = strReceive.Substring(strReceive.IndexOf(">", 0) + 1)
                            If Not TestCheckSum(strTemp) Then
                                ToolStripStatusLabel3.Text &= "Receive(CheckSum Incorrect) "
                                Err.Raise(5002, , "Check Sum Fail")
                            Else
                                strTemp = strTemp.Substring(0, strTemp.Length - 2)
                            End If

                        End If

                    ElseIf strType = "W" Then

                        If strReceive.IndexOf("REG>OK", 0) = -1 Then
                            ToolStripStatusLabel3.Text &= "Send(Data Incorrect) "
                            Err.Raise(5001, , "Data Incorrect")
                        End If
                        strTemp = strReceive.Substring(strReceive.IndexOf(">", 0) + 1)


                    Else    'strType = "OTHER"
                        strTemp = strReceive.Substring(strReceive.IndexOf(">", 0) + 1)

                    End If


                    If strReceive.Length < 100 Then
                        ToolStripStatusLabel3.Text &= "Recieve(" & strReceive & ") "
                    Else
                        ToolStripStatusLabel3.Text &= "Recieve(" & strReceive.Substring(0, 100) & "...) "
                    End If

                End If

            Catch ex As Exception When Err.Number = 57
                ShowTssl("Connection Status Fail!. Please check port connection.")
                Return ""
            Catch ex As Exception
                ShowTssl("Error! SendCommand : " & ex.Message) 'Do not edit for beginInvoke
                Return ""
            Finally

                Try
                    txtRead.AppendText(vbNewLine & "(" & Format(Now, "HH:mm:ss:fffffff") & ")  >> " & strReceive)
                    Dim max As Integer = Len(txtRead.Text)
                    If max > 65535 Then
                        txtRead.Text = txtRead.Text.Substring(max - 32768)
                    End If
                Catch ex As Exception
                    txtRead.Text = ""
                End Try

            End Try
        Else
            ShowTssl("Device port not open")

        End If

        Return strTemp

    End Function

    Private Sub ClosePort()
        Try
            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If

        Catch ex As Exception When Err.Number = 57

            SerialPort1.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error! Port Close - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            SerialPort1.RtsEnable = False
        End Try
    End Sub


    Public Sub DisplayConON(ByVal bolStatus As Boolean)
        If Me.InvokeRequired Then
            Me.Invoke(thdDisplayConOnDelegate, bolStatus)
        Else
            If bolStatus Then      '***** Connection On                *****
                tsbCon.Text = "Disconnect"
                tsmiRead.Enabled = True
                tsmiWrite.Enabled = True
                tsbWrite.Enabled = True
                tsbRead.Enabled = True
                tsmiReboot.Enabled = True
                tsbReboot.Enabled = True
                tsbCon.Image = My.Resources.PngCon
                frmAbout1.btnWrSerial.Enabled = True
                frmAbout1.btnWrMac.Enabled = True

                pnlSetSerial.Enabled = True
                pnlInner.Enabled = True
                tsmiRTC.Enabled = True
                tsbRTC.Enabled = True
                tsmiLdData.Enabled = True
                tsddbSelCon.Enabled = False
                tsmiCal.Enabled = True
                tsmiMonitor.Enabled = True
                tsbMonitor.Enabled = True

                btnSend.Enabled = True
                btnTest.Enabled = True
                tsplblTmOut.Enabled = False
                tsptxtTmOut.Enabled = False

                btnRdNetSta.Enabled = True
                btnClrRec.Enabled = True
                btnSvRec.Enabled = True
                btnRdLog.Enabled = True
                btnClrLog.Enabled = True

            ElseIf bolStatus = False Then    '***** Connection off *****

                tsbCon.Text = "Connect"
                tsmiRead.Enabled = False
                tsmiWrite.Enabled = False
                tsbWrite.Enabled = False
                tsbRead.Enabled = False
                tsmiReboot.Enabled = False
                tsbReboot.Enabled = False
                tsbCon.Image = My.Resources.PngDiscon
                frmAbout1.btnWrSerial.Enabled = False
                frmAbout1.btnWrMac.Enabled = False

                pnlSetSerial.Enabled = False
                pnlInner.Enabled = False
                tsmiRTC.Enabled = False
                tsbRTC.Enabled = False
                tsmiLdData.Enabled = False
                tsddbSelCon.Enabled = True

                btnTest.Enabled = False
                tsbChkMdm.Enabled = False
                tsmiMonitor.Enabled = False
                tsbMonitor.Enabled = False
                tsmiCal.Enabled = False


                btnSend.Enabled = False
                tsplblTmOut.Enabled = True
                tsptxtTmOut.Enabled = True

                btnRdNetSta.Enabled = False
                btnClrRec.Enabled = False
                btnSvRec.Enabled = False
                btnRdLog.Enabled = False
                btnClrLog.Enabled = False

            End If
            Me.Refresh()
        End If
    End Sub

End Class
