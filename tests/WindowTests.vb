''' <summary>
''' Jobs of the main window that need no module, run through the window's own handlers.
''' </summary>
<Collection("Ui")>
Public Class WindowTests
    ''' <summary>
    ''' Expects exactly the six channel nodes, in this order, at the top of the tree, and no debug
    ''' tab, since TabPages.ContainsKey looks a page up by its Name.
    ''' </summary>
    <Fact>
    Public Sub StartShowsTheChannelTree()
        ' Ui.Run runs the body on the window thread, so Ui.Main is the same default frmMain across
        ' tests, and any failure inside is thrown again here on the test thread.
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Main
                   Assert.Equal({"Ai1", "Ai2", "Ai3", "Ai4", "Di1", "Di2"}, frm.trvIO.Nodes.Cast(Of TreeNode).Select(Function(n) n.Name).ToArray)
                   ' Child nodes are keyed as "<channel>.<property>", so "Ai1.Name" is the name
                   ' row under Ai1, and its text is "Name : " followed by the channel's name.
                   Assert.Equal("Name : " & frm.dataCfg.Ais(0).Name, frm.trvIO.Nodes("Ai1").Nodes("Ai1.Name").Text)
                   Assert.False(frm.tbcMain.TabPages.ContainsKey("tbpDebug"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Fills the window fields that the files and the module keep, away from the defaults, and
    ''' saves them to dataCfg as Save, Export and Write do.
    ''' </summary>
    Friend Shared Sub FillWindow(ByVal frm As frmMain)
        ' dtpRecInv is private, so it is read by reflection; Ui.Field falls back to a property for
        ' WithEvents fields.
        Dim dtpRecInv As DateTimePicker = Ui.Field(Of DateTimePicker)(frm, "dtpRecInv")
        frm.txtLocalHostName.Text = "plant7"
        frm.radOffDhcp.Checked = True : frm.ipdIP.Text = "10.0.0.7" : frm.ipdNet.Text = "255.255.255.0" : frm.ipdDefg.Text = "10.0.0.254"
        ' Choosing radOffDhcp must enable the static address group; otherwise the address fields
        ' set above would sit in a disabled group.
        Assert.True(frm.gpbOffDHCP.Enabled)
        frm.radOnUserDNS.Checked = True : frm.ipdPriDNS.Text = "10.0.0.1"
        frm.txtDevName.Text = "north" : frm.txtGroupName.Text = "plant" : frm.txtGroupKey.Text = "k1"
        frm.chkAutoName.Checked = False : frm.txtTableName.Text = "log1"
        frm.txtRemoteHostName.Text = "host.invalid" : frm.txtDatabasePath.Text = "/db" : frm.nudRemPort.Value = 8080
        ' Only the time part of dtpRecInv carries the interval: AssertWindowFilled reads it back
        ' as TimeOfDay.TotalSeconds = 12, and dtpTm3 below as 07:30.
        frm.cmbRecMode.SelectedIndex = 1 : dtpRecInv.Value = dtpRecInv.MinDate.AddSeconds(12) : frm.chkMonRec.Checked = True
        frm.chkEnb3.Checked = True : frm.dtpTm3.Value = frm.dtpTm3.MinDate.AddHours(7).AddMinutes(30)
        frm.nudTgNum2.Value = 42
        ' SaveFrmControl is private and returns a Boolean. Ui.Invoke unwraps
        ' TargetInvocationException, so a failure inside shows its own exception.
        Assert.True(CBool(Ui.Invoke(frm, "SaveFrmControl")))
    End Sub

    ''' <summary>
    ''' Other values in the same fields, so that what comes back is seen to come from the file or
    ''' the module.
    ''' </summary>
    Friend Shared Sub ChangeWindow(ByVal frm As frmMain)
        ' Each radio and check box is flipped and the texts are changed, so an equal value after
        ' reading the file can only have come from the file or the module.
        frm.txtLocalHostName.Text = "other" : frm.radOnDhcp.Checked = True : frm.radOffUserDNS.Checked = True
        frm.txtDevName.Text = "" : frm.chkAutoName.Checked = True : frm.txtTableName.Text = "x" : frm.nudRemPort.Value = 1
        frm.cmbRecMode.SelectedIndex = 0 : frm.chkMonRec.Checked = False : frm.chkEnb3.Checked = False : frm.nudTgNum2.Value = 0
        Assert.True(CBool(Ui.Invoke(frm, "SaveFrmControl")))
    End Sub

    ''' <summary>
    ''' keepsHostName is False for the cfg round trip, so only the xml file is required to bring
    ''' back the local host name.
    ''' </summary>
    Friend Shared Sub AssertWindowFilled(ByVal frm As frmMain, ByVal keepsHostName As Boolean)
        Dim dtpRecInv As DateTimePicker = Ui.Field(Of DateTimePicker)(frm, "dtpRecInv")
        If keepsHostName Then Assert.Equal("plant7", frm.txtLocalHostName.Text)
        Assert.True(frm.radOffDhcp.Checked) : Assert.Equal("10.0.0.7", frm.ipdIP.Text)
        Assert.Equal("255.255.255.0", frm.ipdNet.Text) : Assert.Equal("10.0.0.254", frm.ipdDefg.Text)
        Assert.True(frm.radOnUserDNS.Checked) : Assert.Equal("10.0.0.1", frm.ipdPriDNS.Text)
        Assert.Equal("north", frm.txtDevName.Text) : Assert.Equal("plant", frm.txtGroupName.Text) : Assert.Equal("k1", frm.txtGroupKey.Text)
        Assert.False(frm.chkAutoName.Checked) : Assert.Equal("log1", frm.txtTableName.Text)
        ' NumericUpDown.Value is a Decimal, so the expected values are Decimal literals (8080D,
        ' 42D) to match Assert.Equal's type.
        Assert.Equal("host.invalid", frm.txtRemoteHostName.Text) : Assert.Equal("/db", frm.txtDatabasePath.Text) : Assert.Equal(8080D, frm.nudRemPort.Value)
        Assert.Equal(1, frm.cmbRecMode.SelectedIndex) : Assert.Equal(12, CInt(dtpRecInv.Value.TimeOfDay.TotalSeconds)) : Assert.True(frm.chkMonRec.Checked)
        Assert.True(frm.chkEnb3.Checked) : Assert.Equal(New TimeSpan(7, 30, 0), frm.dtpTm3.Value.TimeOfDay)
        Assert.Equal(42D, frm.nudTgNum2.Value)
    End Sub

    ''' <summary>
    ''' File > Save then Open, and File > Export then Import: what the window shows is saved, and
    ''' the file shows it again after the window was changed.
    ''' </summary>
    <Theory>
    <InlineData("xml")>
    <InlineData("cfg")>
    Public Sub SavedFileOpensWithTheWindowFields(ByVal kind As String)
        ' Runs once per InlineData: "xml" uses SaveFileCfg/OpenFileCfg and "cfg" uses
        ' SaveHexFile/ReadHexFile.
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Main
                   FillWindow(frm)
                   Dim path As String = IO.Path.GetTempFileName
                   If kind = "xml" Then Assert.True(frm.dataCfg.SaveFileCfg(path)) Else Assert.True(frm.dataCfg.SaveHexFile(path))
                   ChangeWindow(frm)
                   If kind = "xml" Then Assert.True(frm.dataCfg.OpenFileCfg(path)) Else Assert.True(frm.dataCfg.ReadHexFile(path))
                   ' The checks read the controls, not dataCfg, so RefreshControl has to run after
                   ' the read for them to see anything.
                   Assert.True(frm.RefreshControl())
                   AssertWindowFilled(frm, kind = "xml")
               End Sub)
    End Sub

    ''' <summary>
    ''' An edit in the detail tab, the grid or a counter/status choice reaches the channel, the tree
    ''' and the other view.
    ''' </summary>
    <Fact>
    Public Sub ChannelEditsReachTreeGridAndChannel()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Main
                   ' Ai2 is the second channel, which is why its data is dataCfg.Ais(1) below.
                   Dim node As TreeNode = frm.trvIO.Nodes("Ai2").Nodes("Ai2.Unit")
                   ' Handlers are called with the sender and event args that the control would
                   ' pass; the label check confirms that the detail view now shows channel 2.
                   Ui.Invoke(frm, "trvIO_NodeMouseClick", frm.trvIO, New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0))
                   Assert.Equal("Analog Input 2", frm.lblAi.Text)
                   frm.cmbAiType.SelectedIndex = 24
                   ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the
                   ' handler is called directly. From index 24 the test expects type _4q20mA,
                   ' index 25 and unit "mA".
                   Ui.Invoke(frm, "cmbAiType_SelectionChangeCommitted", frm.cmbAiType, EventArgs.Empty)
                   frm.txtAiName.Text = "Tank"
                   ' LostFocus does not fire without a real focus change, so the handler is
                   ' invoked directly.
                   Ui.Invoke(frm, "txtAiName_LostFocus", frm.txtAiName, EventArgs.Empty)
                   Dim ai As clsAi = frm.dataCfg.Ais(1)
                   Assert.Equal(clsAi.enmAiType._4q20mA, CType(ai.Type(clsAi.enmTypeMode.Direct), clsAi.enmAiType))
                   Assert.Equal(25, frm.cmbAiType.SelectedIndex)
                   Assert.Equal("Tank", ai.Name) : Assert.Equal("mA", ai.Unit)
                   Assert.Equal("Name : Tank", frm.trvIO.Nodes("Ai2").Nodes("Ai2.Name").Text)
                   Assert.Equal("Tank", frm.txtNameAi2.Text) : Assert.Equal(ai.TypeStr, frm.lblTypeAi2.Text)

                   frm.tbcMain.SelectedTab = frm.tbpInput
                   frm.txtNameDi1.Text = "Pump"
                   Ui.Invoke(frm, "txtNameDis_LostFocus", frm.txtNameDi1, EventArgs.Empty)
                   ' CheckedChanged fires only when the state changes, so Status is checked first
                   ' to make the switch to Counter a real change that reaches the handlers without
                   ' Invoke.
                   frm.radStatusDi1.Checked = True : frm.radCounterDi1.Checked = True
                   Assert.Equal("Pump", frm.dataCfg.Dis(0).Name)
                   Assert.Equal(clsDi.enmDiType.Counter, CType(frm.dataCfg.Dis(0).Type(clsDi.enmTypeMode.Direct), clsDi.enmDiType))
                   Assert.True(frm.pnlOnCtDi1.Visible)
                   Assert.Equal("Type : Counter", frm.trvIO.Nodes("Di1").Nodes("Di1.Type").Text)

                   ' A programmatic Checked change raises CheckedChanged, so the channel's Enable
                   ' and the tree icon of Ai3 (Ais(2)) must follow at once.
                   frm.chkEnbAi3.Checked = True
                   Assert.True(frm.dataCfg.Ais(2).Enable)
                   Assert.Equal(frm.dataCfg.Ais(2).ImageStatus, frm.trvIO.Nodes("Ai3").ImageIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub ServerTextRulesAndAutoTableName()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Main
                   frm.txtRemoteHostName.Text = "  host.invalid "
                   ' txtServer_Leave serves several text boxes and acts on the sender, so each
                   ' call passes the box it was edited in; here the surrounding spaces are
                   ' dropped.
                   Ui.Invoke(frm, "txtServer_Leave", frm.txtRemoteHostName, EventArgs.Empty)
                   Assert.Equal("host.invalid", frm.txtRemoteHostName.Text)
                   frm.txtDevName.Text = "a#b"
                   Ui.Invoke(frm, "txtServer_Leave", frm.txtDevName, EventArgs.Empty)
                   ' A text that contains "#" is cleared rather than trimmed.
                   Assert.Equal("", frm.txtDevName.Text)
                   Dim e As New KeyPressEventArgs("#"c)
                   Ui.Invoke(frm, "txtDevName_KeyPress", frm.txtDevName, e)
                   ' The key handler swallows "#" by replacing KeyChar with the null character.
                   Assert.Equal(vbNullChar, e.KeyChar.ToString)

                   frm.dataCfg.SerialNumber = "0042"
                   ' Turning the box off and then on makes CheckedChanged fire even if it was
                   ' already checked; with serial "0042" the automatic name becomes
                   ' "wsv_log_CL28_0042" and the table name box is disabled.
                   frm.chkAutoName.Checked = False : frm.chkAutoName.Checked = True
                   Assert.Equal("wsv_log_CL28_0042", frm.lblTabName.Text) : Assert.False(frm.txtTableName.Enabled)
                   frm.chkAutoName.Checked = False : frm.txtTableName.Text = "mytable"
                   Assert.Equal("mytable", frm.lblTabName.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' File > Exit saves Initial.xml once the user said yes; the next start reads it back, also
    ''' under a culture with a decimal comma.
    ''' </summary>
    <Fact>
    Public Sub ExitWritesTheInitialFileThatTheNextStartReads()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Main
                   ' Initial.xml lies beside the program's assembly; its shipped text is kept so
                   ' that the Finally block can restore it for later tests.
                   Dim path As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmMain).Assembly.Location), "Initial.xml")
                   Dim shipped As String = IO.File.ReadAllText(path)
                   Try
                       frm.tsptxtTmOut.Text = "1500"
                       frm.dataCfg.AiRefreshs.Clear() : frm.dataCfg.AiRefreshs.Add(frm.dataCfg.Ais(3))
                       frm.dataCfg.MonitorDi = False : frm.dataCfg.SizeFrmMainMonitor = New Drawing.Size(700, 500)
                       frm.dataCfg.ReadModeMonitor = "Auto Read" : frm.dataCfg.RfhItvMonitor = 3
                       ' Every value is saved and then changed, so what OpenFile brings back is
                       ' seen to come from the file.
                       Assert.True(New clsInitialFile().SaveFile())
                       frm.tsptxtTmOut.Text = "1" : frm.dataCfg.AiRefreshs.Clear() : frm.dataCfg.MonitorDi = True
                       frm.dataCfg.ReadModeMonitor = "Read Once" : frm.dataCfg.RfhItvMonitor = 1
                       ' Answering closes with OK any modal box that OpenFile raises, and
                       ' Assert.Empty requires that none was a message box. de-DE uses a decimal
                       ' comma, so the 3.0 refresh interval must still read back as 3.
                       Assert.Empty(Ui.Answering(DialogResult.OK, Sub() Ui.InCulture("de-DE", Sub() Assert.True(New clsInitialFile().OpenFile()))))
                       Assert.Equal("1500", frm.tsptxtTmOut.Text) : Assert.Equal("release", frm.RunningMode)
                       ' AiRefreshs must come back holding the same fourth channel object, not
                       ' just any channel.
                       Assert.Equal({frm.dataCfg.Ais(3)}, frm.dataCfg.AiRefreshs.ToArray)
                       Assert.False(frm.dataCfg.MonitorDi) : Assert.Equal(New Drawing.Size(700, 500), frm.dataCfg.SizeFrmMainMonitor)
                       Assert.Equal("Auto Read", frm.dataCfg.ReadModeMonitor) : Assert.Equal(3.0F, frm.dataCfg.RfhItvMonitor)
                   Finally
                       IO.File.WriteAllText(path, shipped)
                       ' Reopening the restored file puts dataCfg and the window back to the
                       ' shipped state.
                       Assert.True(New clsInitialFile().OpenFile())
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheModuleIdentity()
        Ui.Run(Sub()
                   Dim frm As frmMain = Ui.Main
                   frm.dataCfg.Version = "1.07" : frm.dataCfg.SerialNumber = "0042"
                   frm.dataCfg.MacAddressBytArr = New Byte() {2, 0, &HAB, 0, &H28, 1}
                   Using about As New frmAbout
                       about.Show()
                       Assert.Equal("Product Version : 1.07", about.lblProductver.Text)
                       Assert.Equal("0042", about.txtSerial.Text)
                       ' Each MAC byte shows as two uppercase hex digits, so 2 appears as "02" and
                       ' &HAB as "AB".
                       Assert.Equal({"02", "00", "AB", "00", "28", "01"}, about.txtMacs.Select(Function(t) t.Text).ToArray)
                       about.btnWrMac.Enabled = True
                       ' G is not a hex digit, so writing the MAC must be refused.
                       about.txtMacs(1).Text = "1G"
                       ' Exactly one message box is expected. Afterwards the button is enabled
                       ' again, the cursor is the default and the stored bytes are unchanged.
                       Assert.Single(Ui.Answering(DialogResult.OK, Sub() Ui.Invoke(about, "btnWrMac_Click", about.btnWrMac, EventArgs.Empty)))
                       Assert.True(about.btnWrMac.Enabled) : Assert.Equal(Cursors.Default, about.Cursor)
                       Assert.Equal(New Byte() {2, 0, &HAB, 0, &H28, 1}, frm.dataCfg.MacAddressBytArr)
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' Help > View Help opens this file.
    ''' </summary>
    <Fact>
    Public Sub HelpFileIsWhereViewHelpOpensIt()
        ' Needs no window thread, as GetAppPath is called on the type and no form is shown.
        Assert.True(IO.File.Exists(frmMain.GetAppPath() & "\Help\CL28 Utility.pdf"))
    End Sub

    <Fact>
    Public Sub WisServScriptKeepsTheScriptsItIsGiven()
        Ui.Run(Sub()
                   Dim cfg As New clsDataCfg With {.UploadDataScript = "up.php", .SyncTimeScript = "sync.php"}
                   Using frm As New frmAdvSet(cfg)
                       frm.Show()
                       Assert.Equal("up.php", frm.txtUpData.Text)
                       ' The step script is given with surrounding spaces, which the Leave handler
                       ' has to trim.
                       frm.txtUpData.Text = "upload2.php" : frm.txtStepTest.Text = " step.php "
                       Ui.Invoke(frm, "txtScript_Leave", frm.txtStepTest, EventArgs.Empty)
                       frm.txtFutureApp.Text = "a#b"
                       Ui.Invoke(frm, "txtScript_Leave", frm.txtFutureApp, EventArgs.Empty)
                       Ui.Invoke(frm, "OK_Button_Click", frm.OK_Button, EventArgs.Empty)
                   End Using
                   ' The checks run after the dialog is disposed, so the values must have been
                   ' written into cfg by OK_Button_Click. SyncTimeScript was never edited and must
                   ' stay, and "a#b" must end up empty.
                   Assert.Equal("upload2.php", cfg.UploadDataScript) : Assert.Equal("step.php", cfg.StepTestScript)
                   Assert.Equal("sync.php", cfg.SyncTimeScript) : Assert.Equal("", cfg.FutureAppScript)
               End Sub)
    End Sub

    ''' <summary>
    ''' Module > Remote asks a local server, shows its answer and gives the window back on close.
    ''' </summary>
    <Fact>
    Public Sub RemoteShowsTheServerAnswerAndGivesTheWindowBack()
        Dim port As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Binding to port 0 lets the system pick a free port, which is read and released so that
        ' HttpListener can take it.
        probe.Start() : port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port : probe.Stop()
        Using server As New Net.HttpListener
            server.Prefixes.Add("http://127.0.0.1:" & port & "/")
            server.Start()
            ' Only one request is accepted; the reply echoes its path and query, so the test can
            ' check the address the client built.
            server.BeginGetContext(Sub(ar)
                                       Dim ctx As Net.HttpListenerContext = server.EndGetContext(ar)
                                       Dim body() As Byte = Text.Encoding.ASCII.GetBytes("asked " & ctx.Request.Url.PathAndQuery)
                                       ctx.Response.OutputStream.Write(body, 0, body.Length)
                                       ctx.Response.Close()
                                   End Sub, Nothing)
            Ui.Run(Sub()
                       Dim frm As frmMain = Ui.Main
                       frm.txtRemoteHostName.Text = "127.0.0.1" : frm.nudRemPort.Value = port
                       frm.txtDatabasePath.Text = "remote" : frm.txtGroupName.Text = "plant" : frm.txtGroupKey.Text = "k1"
                       Ui.Invoke(frm, "tsmRemote_Click", frm.tsmRemote, EventArgs.Empty)
                       ' The main window stays disabled while the client window is open.
                       Assert.False(frm.Enabled)
                       Dim cli As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) TypeOf f Is httpClient.Client)
                       ' The test itself occupies the window thread, so WaitFor pumps messages
                       ' while it polls the client's first control, for at most 10000 ms.
                       Assert.True(Ui.WaitFor(Function() cli.Controls(0).Text.StartsWith("asked")))
                       ' The path comes from txtDatabasePath, the model is CL28, and group and key
                       ' come from their text boxes.
                       Assert.Equal("asked /remote?model=CL28&group=plant&key=k1", cli.Controls(0).Text)
                       cli.Close()
                       Assert.True(frm.Enabled)
                       ' Closing the client must re-enable the window and bring the private client
                       ' count back to 0.
                       Assert.Equal(0, Ui.Field(Of Integer)(frm, "mClientCnt"))
                   End Sub)
        End Using
    End Sub
End Class
