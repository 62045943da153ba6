''' <summary>
''' The module's other jobs against the stand-in: status, records, log, clock, monitor,
''' calibration, the debug console and the database sync.
''' </summary>
<Collection("Ui")>
Public Class ModuleJobsTests
    Private Const DlmRead As String = clsDataCfg.DlmRead

    ''' <summary>
    ''' The number in a "+XXX: n" reply, as the handlers cut it out.
    ''' </summary>
    Private Shared Function Count(ByVal reply As String) As Integer
        Assert.EndsWith(DlmRead, reply)
        ' Takes the text between ": " and the terminator. For "+BINFL: 12" followed by DlmRead, ":
        ' " is at 6, so the number starts at 8 and runs 2 characters up to the terminator at 10,
        ' giving 12.
        Return Integer.Parse(reply.Substring(reply.IndexOf(": ") + 2, reply.IndexOf(DlmRead) - reply.IndexOf(": ") - 2))
    End Function

    <Fact>
    Public Sub ReadNetworkStatusShowsAddressesAndRecordCounts()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Connect()
                   ' Ui.Invoke calls the form's handler by its name, with the sender and arguments
                   ' a click would pass.
                   Ui.Invoke(frm, "btnRdNetSta_Click", frm.btnRdNetSta, EventArgs.Empty)
                   Assert.NotEqual("0.0.0.0", frm.ipdIPSta.Text)
                   Assert.Equal(frm.dataCfg.LocalIPSta, frm.ipdIPSta.Text)
                   Dim stored As Integer = Count(frm.SendCommand("WS+BINFL=?", 1000, DlmRead, vbCr))
                   ' The window's record count must lie between 0 and the count the module gives
                   ' for WS+BINFL=?.
                   Assert.InRange(Integer.Parse(frm.txtNumRec.Text), 0, stored)
                   ' The total shown may not be lower than the record count shown.
                   Assert.True(Integer.Parse(frm.txtTotalRec.Text) >= Integer.Parse(frm.txtNumRec.Text))
               End Sub)
    End Sub

    ''' <summary>
    ''' Save File Data's and Clear's commands past their dialogs: the records come as CSV lines,
    ''' and after the clear the status shows none.
    ''' </summary>
    <Fact>
    Public Sub RecordsComeAsCsvAndClear()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Connect()
                   ' Polls the record count for up to 30 s, because the test needs at least one
                   ' record before it can read and clear.
                   Assert.True(Ui.WaitFor(Function() Count(frm.SendCommand("WS+BINFL=?", 1000, DlmRead, vbCr)) > 0, 30000))
                   Dim n As Integer = Count(frm.SendCommand("WS+BINFL=?", 1000, DlmRead, vbCr))
                   ' The count n is read once and used for both the read and the clear; for n = 12
                   ' the command is "WS+BINFL=0,12".
                   Dim data As String = frm.SendCommand("WS+BINFL=0," & n, -1, DlmRead, vbCr)
                   Assert.StartsWith("+BINFL:" & vbCrLf, data)
                   ' Skips the 9 characters of "+BINFL:" and CR LF, cuts at the terminator, and
                   ' splits into non-empty CSV lines.
                   Dim lines() As String = data.Substring(9, data.IndexOf(DlmRead) - 9).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                   Assert.Equal(n, lines.Length)
                   ' Only the first record's field count of 7 is checked.
                   Assert.Equal(7, lines(0).Split(","c).Length)
                   ' A successful clear answers with the bare terminator and nothing before it.
                   Assert.Equal(DlmRead, frm.SendCommand("WS+BINFM=" & n, 1000, DlmRead, vbCr))
                   Ui.Invoke(frm, "btnRdNetSta_Click", frm.btnRdNetSta, EventArgs.Empty)
                   ' Re-reading the status after clearing all n records shows a count of 0.
                   Assert.Equal("0", frm.txtNumRec.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Clear Records, Read Log and Clear Log stop at their warning when the count query gets no
    ''' answer, here with the port closed.
    ''' </summary>
    <Fact>
    Public Sub RecordAndLogButtonsStopWhenTheCountQueryFails()
        Ui.Run(Sub()
                   ' Ui.Main is used without connecting, and ClosePort makes every count query
                   ' fail.
                   Dim frm As frmMain = Ui.Main
                   Ui.Invoke(frm, "ClosePort")
                   For Each handler As String In {"btnClrRec_Click", "btnRdLog_Click", "btnClrLog_Click"}
                       ' Each handler's confirmation is answered Yes, so that it reaches its count
                       ' query.
                       Dim texts As List(Of String) = Ui.Answering(DialogResult.Yes, Sub() Ui.Invoke(frm, handler, Nothing, EventArgs.Empty))
                       Assert.Equal("Can't check data record.", texts.Last)
                       ' The warning must appear exactly once, so a handler that went on and
                       ' warned again would fail.
                       Assert.Single(texts.Where(Function(t) t = texts.Last))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub LogEntriesComeOneAtATimeAndClear()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Connect()
                   ' The log must already hold entries, as the read and clear below need at least
                   ' one.
                   Dim n As Integer = Count(frm.SendCommand("WS+LOGFL=?", 1000, DlmRead, vbCr))
                   Assert.True(n > 0)
                   Dim entry As String = frm.SendCommand("WS+LOGFL=0,1", 1000, DlmRead, vbCr)
                   ' One entry is a day/month/year time stamp, then text, a blank line and +OK.
                   Assert.Matches("^\+LOGFL:\r\n\d\d/\d\d/\d{4} \d\d:\d\d:\d\d .+\r\n\r\n\+OK", entry)
                   Assert.Equal(DlmRead, frm.SendCommand("WS+LOGFM=" & n, 1000, DlmRead, vbCr))
                   ' The check is less than n rather than 0, so an entry written after the clear
                   ' still passes.
                   Assert.True(Count(frm.SendCommand("WS+LOGFL=?", 1000, DlmRead, vbCr)) < n)
               End Sub)
    End Sub

    ''' <summary>
    ''' Real Time Clock: read, Write from the picker, Sync from the PC, OK keeps the schedule.
    ''' </summary>
    <Fact>
    Public Sub ClockIsReadWrittenAndItsSyncScheduleKept()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Connect()
                   Using rtc As New frmRTC
                       ' saveFrmControl writes the given time to the module and returns whether
                       ' that worked.
                       Assert.True(CBool(Ui.Invoke(rtc, "saveFrmControl", New Date(2030, 1, 2, 3, 4, 5))))
                       Assert.True(frmRTC.ReadRTC())
                       ' The 10 s upper bound allows for the clock running between the write and
                       ' ReadRTC.
                       Assert.InRange(frm.dataCfg.RTC, New Date(2030, 1, 2, 3, 4, 5), New Date(2030, 1, 2, 3, 4, 15))
                       Ui.Invoke(rtc, "btnRTCSync_Click", rtc.btnRTCSync, EventArgs.Empty)
                       Assert.True(frmRTC.ReadRTC())
                       ' After Sync from the PC, the module's time must be within 10 s of Now
                       ' either way.
                       Assert.InRange(frm.dataCfg.RTC, Now.AddSeconds(-10), Now.AddSeconds(10))
                       rtc.Show()
                       ' Selects weekly sync on list index 3, at 6:15 measured from the picker's
                       ' MinDate.
                       rtc.radSynTmEvW.Checked = True : rtc.cmbSynTmEvW.SelectedIndex = 3
                       rtc.dtpSynTm.Value = rtc.dtpSynTm.MinDate.AddHours(6).AddMinutes(15)
                       Ui.Invoke(rtc, "btnOK_Click", rtc.btnOK, EventArgs.Empty)
                   End Using
                   ' The test expects index 3 to become the single bit value 8, that is 2^3, in
                   ' ScdSyncTime.DayOfWork.
                   Assert.Equal(CByte(8), frm.dataCfg.ScdSyncTime.DayOfWork)
                   Assert.Equal(New TimeSpan(6, 15, 0), frm.dataCfg.ScdSyncTime.StartTime.TimeOfDay)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClockYearsOutsideTheModuleRangeAreRefused()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Main
                   Using rtc As New frmRTC
                       frm.dataCfg.RTC = New Date(1999, 12, 31)
                       ' DateTimeInRange checks frm.dataCfg.RTC and writes its reason to the
                       ' status label; 1999 and 2064 fail, the last day of 2063 passes.
                       Assert.False(CBool(Ui.Invoke(rtc, "DateTimeInRange")))
                       Assert.Contains("Less than 2000", rtc.tsslRTC.Text)
                       frm.dataCfg.RTC = New Date(2064, 1, 1)
                       Assert.False(CBool(Ui.Invoke(rtc, "DateTimeInRange")))
                       Assert.Contains("More than 2063", rtc.tsslRTC.Text)
                       frm.dataCfg.RTC = New Date(2063, 12, 31)
                       Assert.True(CBool(Ui.Invoke(rtc, "DateTimeInRange")))
                   End Using
                   ' DateTimeToStr writes a two-digit year, and StrDateTimeToDate adds the given
                   ' 2000 back, so the upper bound 2063 round-trips.
                   Assert.Equal("63/12/31,23:59:58", Func.DateTimeToStr(New Date(2063, 12, 31, 23, 59, 58)))
                   Assert.Equal(New Date(2063, 12, 31, 23, 59, 58), Func.StrDateTimeToDate("63/12/31,23:59:58", 2000))
               End Sub)
    End Sub

    ''' <summary>
    ''' Monitor: Read once fills both windows, Setup chooses the channels each shows, with their
    ''' values, Auto Read runs until Stop, and Arrange sizes the windows. An inner window's close
    ''' only hides it, and closing the Monitor window closes it with both windows still checked.
    ''' </summary>
    <Fact>
    Public Sub MonitorShowsLiveValuesOfTheChosenChannels()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Connect()
                   ' Reads the configuration so that Ais and Dis hold the module's channels before
                   ' they are put in the refresh lists.
                   Assert.True(frm.dataCfg.ReadModuleConfig())
                   ' All four analog channels go in AiRefreshs, so the first window slot shows
                   ' channel 1.
                   frm.dataCfg.AiRefreshs.Clear() : frm.dataCfg.AiRefreshs.AddRange(frm.dataCfg.Ais)
                   Using mon As New frmMainMonitor
                       mon.tsmiAi.Checked = True : mon.tsmiDi.Checked = True
                       mon.tspcmbAutoRd.Text = "Read Once"
                       mon.Show()
                       Ui.Invoke(mon, "tsbtnRead_Click", mon.tsbtnRead, EventArgs.Empty)
                       Assert.Equal("AI 1", mon.frmAiMonitor1.txtHead1.Text)
                       ' After Read Once, the slot's text must equal the channel's ValueStr and
                       ' differ from " - ".
                       Assert.Equal(frm.dataCfg.Ais(0).ValueStr, mon.frmAiMonitor1.txtVal1.Text)
                       Assert.NotEqual(" - ", mon.frmAiMonitor1.txtVal1.Text)

                       For i As Integer = 0 To 1
                           ' The two digital channels are made counters with values 1 and 2, set
                           ' in memory without a read.
                           frm.dataCfg.Dis(i).Type(clsDi.enmTypeMode.Direct) = clsDi.enmDiType.Counter : frm.dataCfg.Dis(i).Value = i + 1
                       Next
                       frm.dataCfg.DiRefreshs.Clear() : frm.dataCfg.DiRefreshs.AddRange(frm.dataCfg.Dis)
                       ' UpdateCtrl builds the window's controls from DiRefreshs, and
                       ' RefreshDisplay(True) fills in their values.
                       mon.frmDiMonitor1.UpdateCtrl() : mon.frmDiMonitor1.RefreshDisplay(True)
                       ' Casting the first element to Form gives the array literal the element
                       ' type Form.
                       For Each setup As Form In {CType(New frmCustomMonAi(mon.frmAiMonitor1), Form), New frmCustomMonDi(mon.frmDiMonitor1)}
                           Using setup
                               setup.Show()
                               ' Ui.Field reaches the dialog's private list; its first current
                               ' item is selected and removed.
                               Ui.Field(Of ListView)(setup, "lsvCur").Items(0).Selected = True
                               Ui.Invoke(setup, "btnRemove_Click", Nothing, EventArgs.Empty)
                               setup.Close()
                           End Using
                       Next
                       ' After both dialogs, AiRefreshs holds channels 2 to 4 in order, and the
                       ' first slots show the next channel.
                       Assert.Equal({frm.dataCfg.Ais(1), frm.dataCfg.Ais(2), frm.dataCfg.Ais(3)}, frm.dataCfg.AiRefreshs.ToArray)
                       Assert.Equal("AI 2", mon.frmAiMonitor1.txtHead1.Text)
                       Assert.Equal(frm.dataCfg.Dis(1).ValueStr, mon.frmDiMonitor1.CtrlDis(0).txtVal.Text)

                       mon.tspcmbAutoRd.Text = "Auto Read"
                       ' Clicking Read in Auto Read mode turns the button into Stop and starts
                       ' tmrAutoRead.
                       Ui.Invoke(mon, "tsbtnRead_Click", mon.tsbtnRead, EventArgs.Empty)
                       Assert.Equal("Stop", mon.tsbtnRead.Text) : Assert.True(mon.tmrAutoRead.Enabled)
                       ' -1 marks the value as not yet refreshed; the wait passes only once a
                       ' timer read puts a value of 0 or more back.
                       frm.dataCfg.Dis(0).Value = -1
                       Assert.True(Ui.WaitFor(Function() frm.dataCfg.Dis(0).Value >= 0, 5000))
                       Ui.Invoke(mon, "tsbtnRead_Click", mon.tsbtnRead, EventArgs.Empty)
                       Assert.Equal("Read", mon.tsbtnRead.Text) : Assert.False(mon.tmrAutoRead.Enabled)

                       ' Vertical arrangement puts the DI window's left edge at the AI window's
                       ' width.
                       Ui.Invoke(mon, "VerticalToolStripMenuItem_Click", mon.VerticalToolStripMenuItem, EventArgs.Empty)
                       Assert.Equal(mon.frmAiMonitor1.Width, mon.frmDiMonitor1.Left)

                       ' Closing an inner window hides it and unchecks its menu item, and clicking
                       ' the item shows it again.
                       mon.frmDiMonitor1.Close()
                       Assert.False(mon.tsmiDi.Checked) : Assert.False(mon.frmDiMonitor1.Visible)
                       mon.tsmiDi.PerformClick()
                       Assert.True(mon.frmDiMonitor1.Visible)
                       ' Closing the Monitor window disposes it, while the menu checks and
                       ' AiRefreshs keep what the test set.
                       mon.Close()
                       Assert.True(mon.IsDisposed)
                       Assert.True(mon.tsmiAi.Checked AndAlso mon.tsmiDi.Checked)
                       Assert.Equal({frm.dataCfg.Ais(1), frm.dataCfg.Ais(2), frm.dataCfg.Ais(3)}, frm.dataCfg.AiRefreshs.ToArray)
                   End Using
                   ' Module > Monitor keeps the interval it had when the box is left with no number.
                   frm.dataCfg.RfhItvMonitor = 2
                   ' This Answering overload runs the action on the form that tsmiMonitor_Click
                   ' shows, so the test can type into it and close it.
                   Ui.Answering(Sub(f)
                                    CType(f, frmMainMonitor).tstxtRfhItv.Text = "two"
                                    f.Close()
                                End Sub, Sub() Ui.Invoke(frm, "tsmiMonitor_Click", frm.tsmiMonitor, EventArgs.Empty))
                   Assert.Equal(2.0F, frm.dataCfg.RfhItvMonitor)
               End Sub)
    End Sub

    ''' <summary>
    ''' Calibration: zero, span and bias are written as they change, the live value read, and
    ''' Close saves.
    ''' </summary>
    <Fact>
    Public Sub CalibrationWritesEachValueAsItChanges()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Connect()
                   Assert.True(frm.dataCfg.ReadModuleConfig())
                   Dim ai As clsAi = frm.dataCfg.Ais(0)
                   ' If the module's block differs from the channel in any field, WrBeforeCal
                   ' writes the channel first.
                   If Not ai.IsSameAi(False) Then Assert.True(ai.WrBeforeCal())
                   Dim cal As frmAiCalibrate = ai.frmAdvCbr
                   cal.Show()
                   ' Only the calls below talk to the module; the form's value timer would interleave.
                   cal.tmrValue.Enabled = False
                   ' Each numeric box writes its value as it changes, so the channel's Zero, Span
                   ' and Bias follow at once.
                   cal.nudZero.Value = 0.5D : cal.nudSpan.Value = 1.25D : cal.nudBias.Value = -0.25D
                   Assert.Equal(0.5F, ai.Zero) : Assert.Equal(1.25F, ai.Span) : Assert.Equal(-0.25F, ai.Bias)
                   ' IsSameAi(False) being true shows that the three values reached the module,
                   ' not just the channel.
                   Assert.True(ai.IsSameAi(False))
                   Assert.True(cal.ReadValueAiCh())
                   ' The channel's live value, read once, must not be 0.
                   Assert.NotEqual(0.0F, ai.Value)
                   Ui.Invoke(cal, "btnClose_Click", cal.btnClose, EventArgs.Empty)
                   ' Closing saves, and the main window's status label reports the result.
                   Assert.Equal("Save Setting OK", frm.ToolStripStatusLabel3.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Debug tab: a WS command and a register command typed into the console get their answers.
    ''' Inner tab and About: the serial and MAC writes that Write Serial and Write MAC send.
    ''' </summary>
    <Fact>
    Public Sub DebugConsoleAndSerialAndMacWrites()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Connect()
                   ' Typing a command and clicking Send appends the module's reply to txtRead.
                   frm.txtSend.Text = "WS+CCLK?"
                   Ui.Invoke(frm, "btnSend_Click", frm.btnSend, EventArgs.Empty)
                   Assert.Contains("+CCLK: """, frm.txtRead.Text)
                   frm.txtSend.Text = "RREG00000004"
                   Ui.Invoke(frm, "btnSend_Click", frm.btnSend, EventArgs.Empty)
                   ' A register read through the console answers with a REG> line.
                   Assert.Contains("REG>434C3238", frm.txtRead.Text)

                   ' Writes "0042" with the same register command Write Serial sends, and expects
                   ' OK.
                   Assert.Equal("OK", frm.SendCommand("W", "80180004" & Func.StrToHex("0042", 4), -1, -1))
                   ' Writes a MAC that differs from the one in ConfigFileTests.Sample by its last
                   ' byte.
                   Assert.Equal("OK", frm.CropSendCommand("W", "801C0006" & Func.BytArrToHex(New Byte() {2, 0, 0, &HAB, &H28, 9}, False), 50))
                   ' WS+SVCFG saves the configuration, and Restart then reboots the module, so the
                   ' later read shows only what was saved.
                   Assert.Equal(DlmRead, frm.SendCommand("WS+SVCFG", -1, DlmRead, vbCr))
                   ModuleTests.Restart(frm)
                   Assert.True(frm.dataCfg.ReadModuleConfig())
                   Assert.Equal("0042", frm.dataCfg.SerialNumber)
                   Assert.Equal(New Byte() {2, 0, 0, &HAB, &H28, 9}, frm.dataCfg.MacAddressBytArr)
               End Sub)
    End Sub

    ''' <summary>
    ''' Sync Database: Start Command sends +TCPA, and the module's progress lines, handed to the
    ''' program's DataReceived handler (Mono never raises it), end the test with the stage they
    ''' reach: all of them with a server listening, the server stage without one.
    ''' </summary>
    <Theory>
    <InlineData(True, "OK! Create database succeeded.")>
    <InlineData(False, "Can't connect to the server.")>
    Public Sub SyncDatabaseFollowsTheModuleProgress(ByVal serverUp As Boolean, ByVal result As String)
        ' Port 0 lets the system pick a free port, and the chosen number is read back from
        ' LocalEndpoint.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        If serverUp Then
            ' Accepts one client, reads one block of up to 1024 bytes, answers a minimal HTTP 200
            ' with the body "ok", and closes.
            probe.BeginAcceptTcpClient(Sub(ar)
                                           Using client As Net.Sockets.TcpClient = probe.EndAcceptTcpClient(ar)
                                               Dim buf(1023) As Byte
                                               client.GetStream.Read(buf, 0, buf.Length)
                                               Dim answer() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & vbCrLf & "ok")
                                               client.GetStream.Write(answer, 0, answer.Length)
                                           End Using
                                       End Sub, Nothing)
        Else
            ' Stopping the listener at once leaves nothing listening on the port, for the
            ' no-server case.
            probe.Stop()
        End If
        Try
            Ui.Run(Sub()
                       Dim frm As frmMain = Ui.Connect()
                       ' Points the module's remote host at the loopback listener: the host text
                       ' first, then the value that follows it.
                       Assert.Equal("OK", frm.CropSendCommand("W", "07800024" & Func.StrToHex("127.0.0.1", 32) & "7F000001", 50))
                       ' Writes the listener's port as an unsigned 16-bit value.
                       Assert.Equal("OK", frm.CropSendCommand("W", "07C00002" & Func.UShortToHex(CUShort(port)), 50))
                       frm.cmbSynData.SelectedIndex = 0 : frm.radNewTab.Checked = True
                       ' btnTest is enabled by hand so that its click handler runs.
                       frm.btnTest.Enabled = True
                       Ui.Invoke(frm, "btnTest_Click", frm.btnTest, EventArgs.Empty)
                       ' While the sync runs, the test button and the menu are disabled and
                       ' tmrFnhTest is on.
                       Assert.False(frm.btnTest.Enabled) : Assert.False(frm.msp1.Enabled) : Assert.True(frm.tmrFnhTest.Enabled)
                       Assert.True(Ui.WaitFor(Function()
                                                  ' Any bytes waiting on the port are handed to the
                                                  ' DataReceived handler, and the wait ends when the
                                                  ' handler or the timer enables btnTest again.
                                                  If frm.SerialPort1.BytesToRead > 0 Then Ui.Invoke(frm, "SerialPort1_DataReceived", frm.SerialPort1, Nothing)
                                                  Return frm.btnTest.Enabled
                                              End Function, 20000))
                       Assert.Contains("+ETH: INITIAL THE CONNECTION.", frm.txtSTest.Text)
                       ' The last line in txtSTest is the stage reached: full success with a
                       ' server, or the connect failure without one.
                       Assert.EndsWith(result & vbCrLf, frm.txtSTest.Text)
                       Assert.True(frm.msp1.Enabled) : Assert.False(frm.tmrFnhTest.Enabled)
                       Assert.NotNull(frm.picStNetwork.Image)
                   End Sub)
        Finally
            ' Stop is called again here so that the listener is closed in both cases, even when an
            ' assertion fails.
            probe.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub SyncTestEndsOnSilenceOrOnItsLastStep()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Main
                   ' Sets the state that a running sync has, so that one tick of tmrFnhTest must
                   ' undo it.
                   frm.btnTest.Enabled = False : frm.msp1.Enabled = False : frm.tmrFnhTest.Enabled = True
                   Ui.Invoke(frm, "tmrFnhTest_Tick", frm.tmrFnhTest, EventArgs.Empty)
                   Assert.True(frm.btnTest.Enabled) : Assert.True(frm.msp1.Enabled) : Assert.False(frm.tmrFnhTest.Enabled)
                   ' A line after the last step, in the same read, is passed over.
                   Dim msg As New clsMsgTest(frm) : frm.cmbSynData.SelectedIndex = 0
                   ' Feeds every progress line in turn, ending with an empty line that comes after
                   ' the final step.
                   For Each line As String In {"+ETH: INITIAL THE CONNECTION.", "+DHCP: MODULE'S IP IS 10.0.0.9", "+DNS: QUERY IP FROM HOST NAME h", "+TCP: CONNECTION IS ESTABLISHED.", "+HTTP: SEND DATA TO THE SERVER.", "+HTTP: COMPLETE TO h", "+CL28: END OF SYNCHRONIZE.", ""}
                       msg.strInBuff = line & vbCrLf
                       ' Each line is passed with its length plus 2 for the CR LF added to
                       ' strInBuff.
                       msg.Package(line, line.Length + 2)
                   Next
                   ' The success text is still the last one, so the trailing empty line added
                   ' nothing.
                   Assert.EndsWith("OK! Create database succeeded." & vbCrLf, frm.txtSTest.Text)
               End Sub)
    End Sub
End Class
