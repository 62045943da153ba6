<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A configuration goes to a file and back into a fresh clsDataCfg, as File > Save/Open and
''' Export/Import Hex do.
''' </summary>
<Collection("Ui")>
Public Class ConfigFileTests
    ''' <summary>
    ''' Fills every field that a file keeps, with values away from the defaults.
    ''' </summary>
    Friend Shared Function Sample() As clsDataCfg
        ' Sample starts from a new clsDataCfg, so fields it does not set keep their defaults.
        ' Analog channels 0, 1 and 3 are among them, and the comparisons check that those defaults
        ' survive the file as well.
        Dim cfg As New clsDataCfg
        With cfg
            .Version = "2.15" : .SerialNumber = "0042" : .MacAddressBytArr = New Byte() {2, 0, 0, &HAB, &H28, 1}
            .LocalHostName = "logger7" : .LocalIP = "10.1.2.3" : .DefaultGateway = "10.1.2.254" : .Netmask = "255.255.0.0"
            .PrimaryDNSServer = "10.1.2.5" : .SecondaryDNSServer = "10.1.2.6"
            .EnableDHCP = clsDataCfg.enmEnable.Disable : .EnableDNS = clsDataCfg.enmEnable.Enable : .EnableUserDNS = clsDataCfg.enmEnable.Enable
            ' Digital channel 0 is a counter and channel 1 a status input, so the fields of both
            ' types (unit, point and multiplier; on and off labels) carry values other than the
            ' defaults.
            With .Dis(0)
                .Type(clsDi.enmTypeMode.Direct) = clsDi.enmDiType.Counter
                .Enable = True : .Name = "Flow" : .Unit = "m3" : .Point = 2 : .Multiply = 0.25
            End With
            With .Dis(1)
                .Type(clsDi.enmTypeMode.Direct) = clsDi.enmDiType.Status
                .Enable = True : .Name = "Door" : .OnLabel = "Open" : .OffLabel = "Shut"
            End With
            ' Only analog channel 2 is filled. Its fractions such as 19.5, 1.25, 0.125 and 249.5
            ' are exact in binary, so an exact Assert.Equal after the round trip is meaningful.
            With .Ais(2)
                .Type(clsAi.enmTypeMode.Direct) = clsAi.enmAiType._4q20mA
                .Enable = True : .Name = "Level" : .Unit = "cm" : .Point = 3
                .MaxIn(True) = 19.5 : .MinIn(True) = 4.5 : .MaxScal = 250 : .MinScal = -10
                .Span = 1.25 : .Zero = -0.5 : .Bias = 0.125 : .Rterminator = 249.5
            End With
            .DatabasePath = "/db/logger" : .DeviceName = "north" : .GroupName = "plant" : .GroupKey = "k3y" : .TableName = "t1" : .AutoTableName = 1
            For i As Integer = 0 To 5
                ' Gives the tag numbers 16, 26, 36, 46, 56 and 66 for i = 0 to 5.
                .TagNumbers(i) = CByte(16 + i * 10)
            Next
            .UploadDataScript = "up.php" : .StepTestScript = "step.php" : .SyncTimeScript = "time.php" : .FutureAppScript = "next.php" : .RemoteHostName = "example.invalid" : .RemotePort = 8081 : .MaxTransferPerConnect = 500
            ' The array literal lets one loop give ScdAverageAi and ScdUpload the same start and
            ' stop times; their mode, days and repeat keep the defaults.
            For Each scd As clsScheduler In {.ScdAverageAi, .ScdUpload}
                scd.StartTime = New Date(2026, 6, 1) : scd.StopTime = New Date(2026, 6, 2)
            Next
            With .ScdRecord
                ' DayOfWork &H41 is 65, with bits 0 and 6 set. Both times carry seconds, so a
                ' format that dropped seconds would fail the comparison.
                .SchedulerMode = clsScheduler.enmSchedulerMode.Scheduler : .RepeatingTime = 90 : .DayOfWork = &H41
                .StartTime = New Date(2027, 3, 4, 5, 6, 7) : .StopTime = New Date(2030, 12, 31, 23, 59, 58)
            End With
            With .ScdSyncTime
                ' ScdSyncTime has start equal to stop, and DayOfWork 255 sets all eight bits.
                .SchedulerMode = clsScheduler.enmSchedulerMode.Appointment : .RepeatingTime = 3600 : .DayOfWork = 255
                .StartTime = New Date(2026, 1, 2, 3, 4, 0) : .StopTime = New Date(2026, 1, 2, 3, 4, 0)
            End With
            For i As Integer = 0 To 23
                ' Each of the 24 times is s_MinDate plus i hours and 2·i minutes; i = 5 gives 5:10
                ' past s_MinDate, so every entry differs and a shifted list fails.
                .ValidTmNums(i) = clsDataCfg.s_MinDate.AddHours(i).AddMinutes(i * 2)
                ' True for i = 0, 3, 6 … 21 and for 23, false elsewhere, so a reversed or shifted
                ' list does not match.
                .CtrlAppointLst(i) = (i Mod 3 = 0) OrElse i = 23
            Next
        End With
        Return cfg
    End Function

    ''' <summary>
    ''' Asserts the fields that both file formats keep.
    ''' </summary>
    Friend Shared Sub AssertSameConfig(ByVal exp As clsDataCfg, ByVal act As clsDataCfg)
        ' LocalHostName, Version, SerialNumber, the MAC, MaxTransferPerConnect and the analog
        ' types are left out here; each test below checks the ones its own format keeps.
        Assert.Equal(exp.LocalIP, act.LocalIP) : Assert.Equal(exp.DefaultGateway, act.DefaultGateway) : Assert.Equal(exp.Netmask, act.Netmask)
        Assert.Equal(exp.PrimaryDNSServer, act.PrimaryDNSServer) : Assert.Equal(exp.SecondaryDNSServer, act.SecondaryDNSServer)
        Assert.Equal(exp.EnableDHCP, act.EnableDHCP) : Assert.Equal(exp.EnableUserDNS, act.EnableUserDNS)
        ' Only digital channels 0 and 1 are compared, the two that Sample sets; the analog loop
        ' covers channels 0 to 3.
        For i As Integer = 0 To 1
            Dim e As clsDi = exp.Dis(i), a As clsDi = act.Dis(i)
            Assert.Equal(e.Type(clsDi.enmTypeMode.Direct), a.Type(clsDi.enmTypeMode.Direct))
            Assert.Equal(e.Enable, a.Enable) : Assert.Equal(e.Name, a.Name) : Assert.Equal(e.Unit, a.Unit)
            Assert.Equal(e.Point, a.Point) : Assert.Equal(e.Multiply, a.Multiply)
            Assert.Equal(e.OnLabel, a.OnLabel) : Assert.Equal(e.OffLabel, a.OffLabel)
        Next
        For i As Integer = 0 To 3
            Dim e As clsAi = exp.Ais(i), a As clsAi = act.Ais(i)
            Assert.Equal(e.Enable, a.Enable) : Assert.Equal(e.Name, a.Name) : Assert.Equal(e.Unit, a.Unit) : Assert.Equal(e.Point, a.Point)
            Assert.Equal(e.MaxIn(True), a.MaxIn(True)) : Assert.Equal(e.MinIn(True), a.MinIn(True))
            Assert.Equal(e.MaxScal, a.MaxScal) : Assert.Equal(e.MinScal, a.MinScal) : Assert.Equal(e.Rterminator, a.Rterminator)
            Assert.Equal(e.Span, a.Span) : Assert.Equal(e.Zero, a.Zero) : Assert.Equal(e.Bias, a.Bias)
        Next
        Assert.Equal(exp.DatabasePath, act.DatabasePath) : Assert.Equal(exp.DeviceName, act.DeviceName)
        Assert.Equal(exp.GroupName, act.GroupName) : Assert.Equal(exp.GroupKey, act.GroupKey)
        Assert.Equal(exp.TableName, act.TableName) : Assert.Equal(exp.AutoTableName, act.AutoTableName)
        Assert.Equal(exp.TagNumbers, act.TagNumbers)
        Assert.Equal(exp.UploadDataScript, act.UploadDataScript) : Assert.Equal(exp.StepTestScript, act.StepTestScript)
        Assert.Equal(exp.SyncTimeScript, act.SyncTimeScript) : Assert.Equal(exp.FutureAppScript, act.FutureAppScript)
        Assert.Equal(exp.RemoteHostName, act.RemoteHostName) : Assert.Equal(exp.RemotePort, act.RemotePort)
        ' Each element is a two-item array with the expected scheduler first, so one loop compares
        ' all four schedulers field by field.
        For Each pair In {({exp.ScdAverageAi, act.ScdAverageAi}), ({exp.ScdRecord, act.ScdRecord}), ({exp.ScdUpload, act.ScdUpload}), ({exp.ScdSyncTime, act.ScdSyncTime})}
            Assert.Equal(pair(0).SchedulerMode, pair(1).SchedulerMode) : Assert.Equal(pair(0).DayOfWork, pair(1).DayOfWork)
            Assert.Equal(pair(0).RepeatingTime, pair(1).RepeatingTime)
            Assert.Equal(pair(0).StartTime, pair(1).StartTime) : Assert.Equal(pair(0).StopTime, pair(1).StopTime)
        Next
        ' The arrays are compared element by element, in order.
        Assert.Equal(exp.ValidTmNums, act.ValidTmNums)
        Assert.Equal(exp.CtrlAppointLst, act.CtrlAppointLst)
    End Sub

    ''' <summary>
    ''' Also on a machine whose culture writes a decimal comma.
    ''' </summary>
    <Fact>
    Public Sub XmlFileGivesBackTheConfiguration()
        Ui.Run(Sub()
                   ' Under de-DE, 0.25 is written "0,25", so a save or open that used the current
                   ' culture for numbers would not give back Multiply, Span, Zero or Bias.
                   Ui.InCulture("de-DE", Sub()
                                             Dim cfg As clsDataCfg = Sample()
                                             ' GetTempFileName creates an empty file and returns
                                             ' its path; SaveFileCfg then writes into it.
                                             Dim path As String = IO.Path.GetTempFileName
                                             Assert.True(cfg.SaveFileCfg(path))
                                             Dim back As New clsDataCfg
                                             ' Answering replies OK to each message box raised
                                             ' inside and returns their texts; Assert.Empty
                                             ' requires that opening showed none.
                                             Assert.Empty(Ui.Answering(DialogResult.OK, Sub() Assert.True(back.OpenFileCfg(path))))
                                             AssertSameConfig(cfg, back)
                                             Assert.Equal(cfg.LocalHostName, back.LocalHostName)
                                         End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub HexFileGivesBackTheConfiguration()
        Ui.Run(Sub()
                   Dim cfg As clsDataCfg = Sample()
                   Dim path As String = IO.Path.GetTempFileName
                   Assert.True(cfg.SaveHexFile(path))
                   Dim back As New clsDataCfg
                   ' ReadHexFile is called without Answering around it.
                   Assert.True(back.ReadHexFile(path))
                   AssertSameConfig(cfg, back)
                   ' The analog type is checked only here, because AssertSameConfig compares no
                   ' analog types.
                   Assert.Equal(cfg.Ais(2).Type(clsAi.enmTypeMode.Direct), back.Ais(2).Type(clsAi.enmTypeMode.Direct))
                   Assert.Equal(cfg.Version, back.Version) : Assert.Equal(cfg.SerialNumber, back.SerialNumber)
                   Assert.Equal(cfg.MacAddressBytArr, back.MacAddressBytArr) : Assert.Equal(cfg.MaxTransferPerConnect, back.MaxTransferPerConnect)
               End Sub)
    End Sub
End Class
