''' <summary>
''' Connect, Read, Write and Reboot against the module stand-in, through the program's own code
''' past each handler's dialogs.
''' </summary>
<Collection("Ui")>
Public Class ModuleTests
    Private Const DlmRead As String = clsDataCfg.DlmRead

    ''' <summary>
    ''' Reboot's and Write's restart: the port closes while the module restarts, then reopens.
    ''' </summary>
    Friend Shared Sub Restart(ByVal frm As frmMain)
        ' WS+REST answers with the bare terminator before the module restarts.
        Assert.Equal(DlmRead, frm.SendCommand("WS+REST", -1, DlmRead, vbCr))
        ' The port is closed before the 5 s wait and reopened after it, so nothing is sent while
        ' the module restarts.
        frm.SerialPort1.Close()
        frm.Delay(5000, True)
        frm.SerialPort1.Open()
    End Sub

    <Fact>
    Public Sub ConnectFindsTheModuleThroughTheRegistryAndReadsIt()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Main
                   ' A connection left open by an earlier test is closed first, so OpenPortUSB has
                   ' to find the port again.
                   If frm.tsbCon.Text = "Disconnect" Then Ui.Invoke(frm, "tsbCon_Click", frm.tsbCon, EventArgs.Empty)
                   Assert.False(frm.SerialPort1.IsOpen)
                   ' TmOut is taken from the toolbar box, the timeout the window shows.
                   clsDataCfg.TmOut = Integer.Parse(frm.tsptxtTmOut.Text)
                   ' Ui.Invoke returns the private method's result, which must be true.
                   Assert.True(CBool(Ui.Invoke(frm, "OpenPortUSB")))
                   frm.DisplayConON(True)
                   Assert.Equal("/tmp/cl28/ttyCL28", frm.SerialPort1.PortName)
                   ' Version and SerialNumber are already filled by OpenPortUSB, before
                   ' ReadModuleConfig runs.
                   Assert.Equal("1.00", frm.dataCfg.Version)
                   Assert.Equal(4, frm.dataCfg.SerialNumber.Length)
                   Assert.True(frm.dataCfg.ReadModuleConfig())
                   Assert.True(frm.RefreshControl())
                   Assert.Equal("Disconnect", frm.tsbCon.Text) : Assert.True(frm.tsmiWrite.Enabled)
                   Assert.Equal(clsAi.enmAiType._4q20mA, CType(frm.dataCfg.Ais(0).Type(clsAi.enmTypeMode.Direct), clsAi.enmAiType))
                   ' A second click on the same button disconnects, closes the port and sets its
                   ' text back to Connect.
                   Ui.Invoke(frm, "tsbCon_Click", frm.tsbCon, EventArgs.Empty)
                   Assert.False(frm.SerialPort1.IsOpen) : Assert.Equal("Connect", frm.tsbCon.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadModuleShowsTheModuleRegisters()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Connect()
                   ' Writes "readme" with a bare register write and no save, which Read Module
                   ' then shows as the local host name.
                   Assert.Equal("OK", frm.SendCommand("W", "00800010" & Func.StrToHex("readme", 16)))
                   Ui.Invoke(frm, "tsmiRead_Click", frm.tsmiRead, EventArgs.Empty)
                   Assert.Equal("readme", frm.txtLocalHostName.Text)
                   ' Analog channel 1's name is "Ai1" unless a test has written another one.
                   Assert.Equal("Ai1", frm.txtNameAi1.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Write Module: records cleared, the nine blocks, save, restart, and the window read back.
    ''' </summary>
    <Fact>
    Public Sub WrittenConfigurationReadsBackAfterRestart()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Connect()
                   Dim resp As String = frm.SendCommand("WS+BINFL=?", 1000, DlmRead, vbCr)
                   Assert.StartsWith("+BINFL: ", resp)
                   ' "+BINFL: " is 8 characters, so the count runs from 8 up to the terminator and
                   ' is sent back unchanged to clear exactly that many records.
                   Dim count As String = resp.Substring(8, resp.IndexOf(DlmRead) - 8)
                   Assert.Equal(DlmRead, frm.SendCommand("WS+BINFM=" & count, 1000, DlmRead, vbCr))

                   WindowTests.FillWindow(frm)
                   frm.txtNameAi1.Text = "Tank"
                   ' The LostFocus handler is what copies the typed name into the channel, so it
                   ' is called before the write.
                   Ui.Invoke(frm, "txtNameAis_LostFocus", frm.txtNameAi1, EventArgs.Empty)
                   Assert.True(frm.dataCfg.WriteModuleConfig())
                   ' After the write, both forms of IsSameAi must be true for every channel.
                   Assert.True(frm.dataCfg.Ais.All(Function(ai) ai.IsSameAi(False)))
                   Assert.True(frm.dataCfg.Ais.All(Function(ai) ai.IsSameAi(True)))
                   ' The configuration is saved before Restart; unsaved writes are lost on reboot,
                   ' as RebootLosesWhatWasNotSaved shows.
                   Assert.Equal(DlmRead, frm.SendCommand("WS+SVCFG", -1, DlmRead, vbCr))
                   Restart(frm)

                   ' The window is changed before reading, so only Read Module can bring the
                   ' written values back.
                   WindowTests.ChangeWindow(frm)
                   Ui.Invoke(frm, "tsmiRead_Click", frm.tsmiRead, EventArgs.Empty)
                   WindowTests.AssertWindowFilled(frm, True)
                   Assert.Equal("Tank", frm.txtNameAi1.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' IsSameAi compares the module's block with the channel: any field for Calibration, only
    ''' span, zero and bias for Write.
    ''' </summary>
    <Fact>
    Public Sub IsSameAiComparesTheModuleBlock()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Connect()
                   Dim ai As clsAi = frm.dataCfg.Ais(1)
                   ' WrBeforeCal writes the channel to the module and returns true on success.
                   Assert.True(ai.WrBeforeCal())
                   Assert.True(ai.IsSameAi(False))
                   ' A MaxScal change breaks the full comparison but not the span, zero and bias
                   ' one.
                   ai.MaxScal += 1
                   Assert.False(ai.IsSameAi(False)) : Assert.True(ai.IsSameAi(True))
                   ' A Bias change breaks the span, zero and bias comparison too.
                   ai.Bias += 1
                   Assert.False(ai.IsSameAi(True))
                   ' Writing again brings the module's block back to the channel.
                   Assert.True(ai.WrBeforeCal())
                   Assert.True(ai.IsSameAi(False))
               End Sub)
    End Sub

    <Fact>
    Public Sub RebootLosesWhatWasNotSaved()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Connect()
                   Assert.True(frm.dataCfg.ReadModuleConfig())
                   Dim saved As String = frm.dataCfg.LocalHostName
                   ' The host name is written but not saved, so the restart should drop it.
                   Assert.Equal("OK", frm.SendCommand("W", "00800010" & Func.StrToHex("unsaved", 16)))
                   Restart(frm)
                   Ui.Invoke(frm, "tsmiRead_Click", frm.tsmiRead, EventArgs.Empty)
                   ' Read Module after the restart shows the host name that ReadModuleConfig read
                   ' before the unsaved write.
                   Assert.Equal(saved, frm.txtLocalHostName.Text)
               End Sub)
    End Sub
End Class
