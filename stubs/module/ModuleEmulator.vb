' ModuleEmulator.vb - stand-in for the CL28 data-logger module. The module is a device and is not
' rebuilt: this console program plays it on the module end of a pseudo-terminal pair (made by
' start.sh with socat), so that the CL28 program's own, unchanged code talks to it as to the
' module on its USB serial port.
'
'   mono ModuleEmulator.exe <module-pty> <program-pty> [flash-file]
'
' It registers <program-pty> in Mono's registry the way Windows lists the module's USB serial
' port, then answers the module protocol on <module-pty> until it is killed. The flash file
' (default /tmp/cl28/flash.bin) keeps the register map saved with WS+SVCFG.
Imports Microsoft.Win32

Module Program
    Private Const DLM As String = vbCrLf & vbCrLf & "+OK" & vbCrLf & vbCrLf
    Private Const UsbKey As String = "SYSTEM\CurrentControlSet\Enum\USB\VID_FFFF&PID_0028"
    Private Const RestartSeconds As Integer = 3
    Private ReadOnly Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
    Private ReadOnly s_OutLock As New Object
    Private s_Out As FileStream

    Function Main(ByVal args() As String) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: mono ModuleEmulator.exe <module-pty> <program-pty> [flash-file]")
            Return 2
        End If
        If args.Length > 2 Then FlashPath = args(2)
        Dim serial As String
        SyncLock Lock
            PowerOn()
            serial = GetStr(&H18, 4)
        End SyncLock
        RegisterPort(args(1), serial)

        Dim input As New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 8)
        s_Out = New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 8)
        Dim ticker As New Thread(AddressOf TickLoop) With {.IsBackground = True}
        ticker.Start()
        Console.WriteLine("READY module on " & args(0) & ", program port " & args(1))

        Dim buf(1023) As Byte
        Dim line As New Text.StringBuilder
        Do
            Dim n As Integer
            Try
                n = input.Read(buf, 0, buf.Length)
            Catch ex As IOException
                n = 0
            End Try
            If n <= 0 Then
                Console.WriteLine("the pty was closed")
                Return 1
            End If
            For i As Integer = 0 To n - 1
                If Offline Then
                    line.Clear()
                ElseIf buf(i) = 13 Then
                    Handle(line.ToString)
                    line.Clear()
                ElseIf buf(i) <> 10 Then
                    line.Append(ChrW(buf(i)))
                End If
            Next
        Loop
    End Function

    Private Sub TickLoop()
        Do
            Thread.Sleep(200)
            SyncLock Lock
                If Not Offline Then Tick()
            End SyncLock
        Loop
    End Sub

    Private Sub Send(ByVal message As String)
        Dim b() As Byte = Text.Encoding.ASCII.GetBytes(message)
        SyncLock s_OutLock
            s_Out.Write(b, 0, b.Length)
            s_Out.Flush()
        End SyncLock
    End Sub

    Private Sub Handle(ByVal line As String)
        If line = "" Then Return
        Dim reply As String
        SyncLock Lock
            If line.StartsWith("WS+") Then
                reply = TextCommand(line.Substring(3))
            ElseIf line.Contains("RREG") Then
                reply = ReadReg(line.Substring(line.IndexOf("RREG") + 4))
            ElseIf line.Contains("WREG") Then
                reply = WriteReg(line.Substring(line.IndexOf("WREG") + 4))
            Else
                reply = "REG>ERR" & vbCr
            End If
        End SyncLock
        Console.WriteLine("<< " & Shorten(line) & "   >> " & Shorten(reply))
        Send(reply)
        If line = "WS+REST" Then
            Offline = True
            Dim t As New Thread(AddressOf Restart) With {.IsBackground = True}
            t.Start()
        ElseIf line.StartsWith("WS+TCPA=") AndAlso reply = DLM Then
            Dim t As New Thread(AddressOf Synchronize) With {.IsBackground = True}
            t.Start(line.Substring(8))
        End If
    End Sub

    Private Function Shorten(ByVal text As String) As String
        text = text.Replace(vbCr, "\r").Replace(vbLf, "\n")
        If text.Length > 120 Then text = text.Substring(0, 120) & "..."
        Return text
    End Function

#Region "Registers"
    ' Text after RREG: address (4 hex) and byte count (4 hex).
    Private Function ReadReg(ByVal t As String) As String
        Dim addr, count As Integer
        If t.Length <> 8 OrElse Not ParseHeader(t, addr, count) Then Return "REG>ERR" & vbCr
        Dim hex As New Text.StringBuilder
        For i As Integer = addr To addr + count - 1
            hex.Append(Reg(i).ToString("X2"))
        Next
        Return "REG>" & hex.ToString & CheckSum(hex.ToString) & vbCr
    End Function

    ' Text after WREG: address, count, data (2 hex per byte) and CheckSum of those.
    Private Function WriteReg(ByVal t As String) As String
        Dim addr, count As Integer
        If Not ParseHeader(t, addr, count) OrElse t.Length <> 8 + 2 * count + 2 OrElse Not IsHex(t) Then Return "REG>ERR" & vbCr
        If CheckSum(t.Substring(0, t.Length - 2)) <> t.Substring(t.Length - 2).ToUpper Then Return "REG>ERR" & vbCr
        For i As Integer = 0 To count - 1
            Reg(addr + i) = Convert.ToByte(t.Substring(8 + 2 * i, 2), 16)
        Next
        Return "REG>OK" & vbCr
    End Function

    ' Address (bit 15 only selects the same register) and count; False when out of the map.
    Private Function ParseHeader(ByVal t As String, ByRef addr As Integer, ByRef count As Integer) As Boolean
        If t.Length < 8 OrElse Not IsHex(t.Substring(0, 8)) Then Return False
        addr = Convert.ToInt32(t.Substring(0, 4), 16) And &H7FFF
        count = Convert.ToInt32(t.Substring(4, 4), 16)
        Return count >= 1 AndAlso addr + count <= Reg.Length
    End Function

    Private Function IsHex(ByVal t As String) As Boolean
        For Each c As Char In t
            If Not Uri.IsHexDigit(c) Then Return False
        Next
        Return True
    End Function

    ' Low byte of the sum of the bytes the hex text holds, as 2 uppercase hex characters.
    Private Function CheckSum(ByVal hex As String) As String
        Dim sum As Integer = 0
        For i As Integer = 0 To hex.Length - 2 Step 2
            sum += Convert.ToInt32(hex.Substring(i, 2), 16)
        Next
        Return (sum And &HFF).ToString("X2")
    End Function
#End Region

#Region "Text commands"
    ' Text after "WS+". Unknown or malformed commands get "ERROR" without +OK.
    Private Function TextCommand(ByVal cmd As String) As String
        Const Bad As String = "ERROR" & vbCrLf
        Dim n As Integer
        If cmd = "BINFL=?" Then Return "+BINFL: " & Records.Count & DLM
        If cmd = "BINFL?" Then Return "+BINFL: " & Uploaded & DLM
        If cmd = "LOGFL=?" Then Return "+LOGFL: " & LogLines.Count & DLM
        If cmd.StartsWith("BINFL=") Then Return ListReply("+BINFL:", Records, cmd.Substring(6), True)
        If cmd.StartsWith("LOGFL=") Then Return ListReply("+LOGFL:", LogLines, cmd.Substring(6), False)
        If cmd.StartsWith("BINFM=") Then
            If Not Integer.TryParse(cmd.Substring(6), n) OrElse n < 0 Then Return Bad
            n = Math.Min(n, Records.Count)
            Records.RemoveRange(0, n)
            Uploaded = Math.Max(0, Uploaded - n)
            AddLog("Records cleared (" & n & ")")
            Return DLM
        End If
        If cmd.StartsWith("LOGFM=") Then
            If Not Integer.TryParse(cmd.Substring(6), n) OrElse n < 0 Then Return Bad
            LogLines.RemoveRange(0, Math.Min(n, LogLines.Count))
            Return DLM
        End If
        If cmd = "SVCFG" Then
            SaveFlash()
            AddLog("Config saved")
            Return DLM
        End If
        If cmd = "REST" Then Return DLM
        If cmd = "CCLK?" Then
            Dim now As Date = ModuleNow()
            Return "+CCLK: """ & (now.Year Mod 100).ToString("00") & now.ToString("/MM/dd,HH:mm:ss", Inv) & """" & DLM
        End If
        If cmd.StartsWith("CCLK=") Then
            Dim value As Date
            If Not ParseClock(cmd.Substring(5), value) Then Return "+CME ERROR" & DLM
            ClockOffset = value - Date.Now
            AddLog("Clock set")
            Return DLM
        End If
        If cmd.StartsWith("TCPA=") AndAlso Integer.TryParse(cmd.Substring(5), n) AndAlso n >= 1 AndAlso n <= 6 Then Return DLM
        Return Bad
    End Function

    ' "start,count": header, CR LF, then the items; records each end with CR LF, log entries are
    ' joined with CR LF.
    Private Function ListReply(ByVal header As String, ByVal items As List(Of String), ByVal arg As String, ByVal endEachLine As Boolean) As String
        Dim parts() As String = arg.Split(","c)
        Dim start, count As Integer
        If parts.Length <> 2 OrElse Not Integer.TryParse(parts(0), start) OrElse Not Integer.TryParse(parts(1), count) OrElse start < 0 OrElse count < 0 Then
            Return "ERROR" & vbCrLf
        End If
        Dim lines As New List(Of String)
        For i As Integer = start To Math.Min(start + count, items.Count) - 1
            lines.Add(items(i))
        Next
        Dim body As String = String.Join(vbCrLf, lines)
        If endEachLine AndAlso lines.Count > 0 Then body &= vbCrLf
        Return header & vbCrLf & body & DLM
    End Function

    ' "yy/MM/dd,HH:mm:ss" in double quotes, year 2000 + yy.
    Private Function ParseClock(ByVal arg As String, ByRef value As Date) As Boolean
        Dim yy As Integer, rest As Date
        If arg.Length <> 19 OrElse Not arg.StartsWith("""") OrElse Not arg.EndsWith("""") Then Return False
        If Not Integer.TryParse(arg.Substring(1, 2), Globalization.NumberStyles.None, Inv, yy) Then Return False
        If arg(3) <> "/"c OrElse Not Date.TryParseExact(arg.Substring(4, 14), "MM/dd,HH:mm:ss", Inv, Globalization.DateTimeStyles.None, rest) Then Return False
        If Date.DaysInMonth(2000 + yy, rest.Month) < rest.Day Then Return False
        value = New Date(2000 + yy, rest.Month, rest.Day, rest.Hour, rest.Minute, rest.Second)
        Return True
    End Function

    ' WS+REST: silent for a few seconds, then the registers come back from flash.
    Private Sub Restart()
        Thread.Sleep(RestartSeconds * 1000)
        SyncLock Lock
            PowerOn()
            Offline = False
        End SyncLock
    End Sub

    ' WS+TCPA=n: connects to the remote server and reports progress lines, as the module does.
    Private Sub Synchronize(ByVal kind As Object)
        Dim host, ip, ownIP, device As String, port As Integer
        SyncLock Lock
            host = GetStr(&H780, 32).Trim
            ip = GetIP(&H7A0)
            port = GetU16(&H7C0)
            ownIP = GetIP(&HC0)
            device = GetStr(&H6C0, 32)
            AddLog("Sync started (TCPA=" & CStr(kind) & ")")
        End SyncLock
        Dim target As String = If(host <> "", host, ip)
        Dim ok As Boolean = False
        Progress("+ETH: INITIAL THE CONNECTION.")
        Progress("+DHCP: MODULE'S IP IS " & ownIP)
        Progress("+DNS: QUERY IP FROM HOST NAME " & target)
        Try
            Using client As New Net.Sockets.TcpClient
                Dim ar As IAsyncResult = client.BeginConnect(target, port, Nothing, Nothing)
                If ar.AsyncWaitHandle.WaitOne(3000) Then
                    client.EndConnect(ar)
                    Progress("+TCP: CONNECTION IS ESTABLISHED.")
                    Progress("+HTTP: SEND DATA TO THE SERVER.")
                    Dim stream As Net.Sockets.NetworkStream = client.GetStream
                    Dim request() As Byte = Text.Encoding.ASCII.GetBytes("GET /?device=" & Uri.EscapeDataString(device) & " HTTP/1.0" & vbCrLf & "Host: " & target & vbCrLf & vbCrLf)
                    stream.Write(request, 0, request.Length)
                    stream.ReadTimeout = 3000
                    Dim answer(1023) As Byte
                    stream.Read(answer, 0, answer.Length)
                    Progress("+HTTP: COMPLETE TO " & target)
                    ok = True
                End If
            End Using
        Catch ex As Exception
            Console.WriteLine("sync: " & ex.Message)
        End Try
        Progress("+CL28: END OF SYNCHRONIZE.")
        SyncLock Lock
            If ok Then Uploaded = Records.Count
            AddLog(If(ok, "Sync ended", "Sync failed"))
        End SyncLock
    End Sub

    ' The pause comes first, so the program reads the +OK of WS+TCPA on its own.
    Private Sub Progress(ByVal text As String)
        Thread.Sleep(400)
        Console.WriteLine(">> " & text)
        Send(text & vbCrLf)
    End Sub
#End Region

    ' Lists <portPath> as a USB serial port of a CL28 with this serial number, where the program
    ' looks: HKLM\HARDWARE\DEVICEMAP\SERIALCOMM and HKLM\<UsbKey>\CL28-<serial>\Device Parameters.
    Private Sub RegisterPort(ByVal portPath As String, ByVal serial As String)
        Dim sn As String = ""
        For Each c As Char In serial
            If Char.IsLetterOrDigit(c) Then sn &= c
        Next
        If sn = "" Then sn = "0000"
        Using comm As RegistryKey = Registry.LocalMachine.CreateSubKey("HARDWARE\DEVICEMAP\SERIALCOMM")
            comm.SetValue("\Device\USBSER000", portPath)
        End Using
        Using usb As RegistryKey = Registry.LocalMachine.CreateSubKey(UsbKey)
            For Each name As String In usb.GetSubKeyNames
                ' Mono keeps key names in lower case.
                If Not name.Equals("CL28-" & sn, StringComparison.OrdinalIgnoreCase) Then usb.DeleteSubKeyTree(name)
            Next
            Using params As RegistryKey = usb.CreateSubKey("CL28-" & sn & "\Device Parameters")
                params.SetValue("PortName", portPath)
            End Using
        End Using
        ' Read back the way the program does (its SERIALCOMM path has doubled backslashes).
        Using usb As RegistryKey = Registry.LocalMachine.OpenSubKey(UsbKey)
            Using comm As RegistryKey = Registry.LocalMachine.OpenSubKey("HARDWARE\\DEVICEMAP\\SERIALCOMM")
                Console.WriteLine("registry: " & String.Join(",", usb.GetSubKeyNames) & " -> " & CStr(usb.OpenSubKey("CL28-" & sn).OpenSubKey("Device Parameters").GetValue("PortName")) &
                                  "; SERIALCOMM \Device\USBSER000 = " & CStr(comm.GetValue("\Device\USBSER000")))
            End Using
        End Using
    End Sub
End Module
