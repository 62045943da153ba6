' ModuleState.vb - part of the stand-in for the CL28 data-logger module (the module is a device
' and is not rebuilt). Holds what the module keeps: its 4 KB register map and the flash copy of
' it, its clock, its records and its event log, and computes its live input values.
'
' Registers use the program's conventions: multi-byte numbers most significant byte first,
' Singles IEEE-754 big-endian, strings padded with zero bytes. Everything here is used under
' SyncLock Lock.
Module ModuleState
    Public ReadOnly Lock As New Object
    Public ReadOnly Reg(&HFFF) As Byte
    Public ReadOnly Records As New List(Of String)
    Public ReadOnly LogLines As New List(Of String)
    ' Records already uploaded by a sync (reply of WS+BINFL?).
    Public Uploaded As Integer
    ' The module clock is the PC clock plus this offset.
    Public ClockOffset As TimeSpan
    ' True while the module restarts: it answers nothing and drops what it receives.
    Public Offline As Boolean
    Public FlashPath As String = "/tmp/cl28/flash.bin"

    Private Const MaxRecords As Integer = 10000
    Private Const MaxLogLines As Integer = 1000
    Private ReadOnly Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
    Private s_PowerOn As Date
    Private s_NextRecord As Date

    Public Function ModuleNow() As Date
        Return Date.Now + ClockOffset
    End Function

    Public Sub AddLog(ByVal text As String)
        LogLines.Add(ModuleNow().ToString("dd/MM/yyyy HH:mm:ss", Inv) & " " & text)
        If LogLines.Count > MaxLogLines Then LogLines.RemoveAt(0)
        Console.WriteLine("log: " & text)
    End Sub

    ''' <summary>
    ''' Start (or restart) of the module: registers from the flash file (defaults when there is
    ''' none), the network status it uses, fresh live values and record timer.
    ''' </summary>
    Public Sub PowerOn()
        If File.Exists(FlashPath) AndAlso New FileInfo(FlashPath).Length = Reg.Length Then
            Array.Copy(File.ReadAllBytes(FlashPath), Reg, Reg.Length)
        Else
            LoadDefaults()
        End If
        If Reg(&HA4) <> 0 Then
            ' DHCP on: addresses a DHCP server could have given.
            PutBytes(&HC0, New Byte() {192, 168, 1, 123, 192, 168, 1, 1, 255, 255, 255, 0, 192, 168, 1, 1, 0, 0, 0, 0})
        Else
            ' IP, gateway, netmask, DNS1, DNS2 of the network config, in the same order.
            Array.Copy(Reg, &H90, Reg, &HC0, 20)
        End If
        s_PowerOn = Date.Now
        s_NextRecord = s_PowerOn.AddSeconds(RecordInterval())
        Tick()
        AddLog("Power on")
    End Sub

    Public Sub SaveFlash()
        Directory.CreateDirectory(Path.GetDirectoryName(FlashPath))
        File.WriteAllBytes(FlashPath, Reg)
    End Sub

    ''' <summary>
    ''' Updates the live values and appends a record when the record interval has passed.
    ''' </summary>
    Public Sub Tick()
        Dim t As Double = (Date.Now - s_PowerOn).TotalSeconds
        For i As Integer = 0 To 3
            Dim a As Integer = &H200 + 64 * i
            Dim v As Single = 0
            If Reg(a + 30) <> 0 Then
                Dim maxScale As Single = GetSng(a + 40), minScale As Single = GetSng(a + 44)
                v = CSng(minScale + (maxScale - minScale) * (0.5 + 0.5 * Math.Sin(2 * Math.PI * t / 120 + i * Math.PI / 2)))
            End If
            PutSng(&H160 + 4 * i, v)
        Next
        For i As Integer = 0 To 1
            Dim a As Integer = &H180 + 64 * i
            Dim v As Single = 0
            If Reg(a + 30) <> 0 AndAlso Reg(a + 29) = 1 Then
                v = CSng(Math.Floor(t) * GetSng(a + 32))
            ElseIf Reg(a + 30) <> 0 AndAlso Reg(a + 29) = 2 Then
                v = CSng(Math.Floor(t / 5) Mod 2)
            End If
            PutSng(&H170 + 4 * i, v)
        Next
        If Date.Now >= s_NextRecord Then
            s_NextRecord = Date.Now.AddSeconds(RecordInterval())
            Dim line As String = ModuleNow().ToString("dd/MM/yyyy HH:mm:ss", Inv)
            For i As Integer = 0 To 3
                line &= "," & GetSng(&H160 + 4 * i).ToString("F" & Math.Min(CInt(Reg(&H200 + 64 * i + 28)), 4), Inv)
            Next
            For i As Integer = 0 To 1
                line &= "," & GetSng(&H170 + 4 * i).ToString("F" & Math.Min(CInt(Reg(&H180 + 64 * i + 28)), 4), Inv)
            Next
            Records.Add(line)
            If Records.Count > MaxRecords Then Records.RemoveAt(0)
        End If
    End Sub

    ' Repeating time of the record scheduler, in seconds.
    Private Function RecordInterval() As Integer
        Return Math.Max(1, CInt(GetU16(&H90E)))
    End Function

    Private Sub LoadDefaults()
        Array.Clear(Reg, 0, Reg.Length)
        ' Static block: model, version, serial, MAC.
        PutStr(&H0, "CL28", 16) : PutStr(&H10, "1.00", 8) : PutStr(&H18, "0001", 4)
        PutBytes(&H1C, New Byte() {2, 0, 0, 0, &H28, 1})
        ' Network: host name, IP, gateway, netmask; DNS 0, DHCP off.
        PutStr(&H80, "CL28", 16)
        PutBytes(&H90, New Byte() {192, 168, 1, 100, 192, 168, 1, 1, 255, 255, 255, 0})
        ' Di1 counter, Di2 status; point 0, enabled, multiply 1.
        For i As Integer = 0 To 1
            Dim a As Integer = &H180 + 64 * i
            PutStr(a, "Di" & (i + 1), 16)
            PutStr(a + 16, If(i = 0, "count", ""), 12)
            Reg(a + 29) = CByte(i + 1) : Reg(a + 30) = 1 : Reg(a + 31) = &HFF
            PutSng(a + 32, 1)
            If i = 1 Then PutStr(a + 36, "ON", 12) : PutStr(a + 48, "OFF", 12)
            PutBytes(a + 60, New Byte() {&HFF, &HFF, &HFF, &HFF})
        Next
        ' Ai1-Ai4: 4-20 mA (type 60), enabled, point 1, scaled 0-100, 250 ohm terminator.
        For i As Integer = 0 To 3
            Dim a As Integer = &H200 + 64 * i
            PutStr(a, "Ai" & (i + 1), 16) : PutStr(a + 16, "mA", 12)
            Reg(a + 28) = 1 : Reg(a + 29) = 60 : Reg(a + 30) = 1 : Reg(a + 31) = &HFF
            PutSng(a + 32, 20) : PutSng(a + 36, 4) : PutSng(a + 40, 100) : PutSng(a + 44, 0) : PutSng(a + 48, 250)
        Next
        ' Remote server.
        PutStr(&H780, "127.0.0.1", 32) : PutBytes(&H7A0, New Byte() {127, 0, 0, 1}) : PutU16(&H7C0, 80)
        ' Schedulers: mode 0, repeating 60 s (record 10 s), start and stop 2026-01-01 00:00:00.
        Dim packed As Integer = (26 << 26) Or (1 << 22) Or (1 << 17)
        For i As Integer = 0 To 3
            Dim a As Integer = &H900 + 12 * i
            PutU16(a + 2, If(i = 1, 10, 60)) : PutInt(a + 4, packed) : PutInt(a + 8, packed)
        Next
        ' Appointment mask 0 and 24 times 00:00 stay 0.
    End Sub

#Region "Register fields"
    Public Function GetStr(ByVal addr As Integer, ByVal size As Integer) As String
        Dim n As Integer = Array.IndexOf(Reg, CByte(0), addr, size) - addr
        If n < 0 Then n = size
        Return Text.Encoding.UTF8.GetString(Reg, addr, n)
    End Function

    Public Sub PutStr(ByVal addr As Integer, ByVal value As String, ByVal size As Integer)
        Dim b() As Byte = Text.Encoding.UTF8.GetBytes(value)
        Array.Clear(Reg, addr, size)
        Array.Copy(b, 0, Reg, addr, Math.Min(b.Length, size))
    End Sub

    Public Sub PutBytes(ByVal addr As Integer, ByVal values() As Byte)
        Array.Copy(values, 0, Reg, addr, values.Length)
    End Sub

    Public Function GetIP(ByVal addr As Integer) As String
        Return Reg(addr) & "." & Reg(addr + 1) & "." & Reg(addr + 2) & "." & Reg(addr + 3)
    End Function

    Public Function GetU16(ByVal addr As Integer) As Integer
        Return Reg(addr) * 256 + Reg(addr + 1)
    End Function

    Public Sub PutU16(ByVal addr As Integer, ByVal value As Integer)
        Reg(addr) = CByte((value >> 8) And &HFF) : Reg(addr + 1) = CByte(value And &HFF)
    End Sub

    Public Sub PutInt(ByVal addr As Integer, ByVal value As Integer)
        PutBigEndian(addr, BitConverter.GetBytes(value))
    End Sub

    Public Function GetSng(ByVal addr As Integer) As Single
        Dim b(3) As Byte
        Array.Copy(Reg, addr, b, 0, 4)
        If BitConverter.IsLittleEndian Then Array.Reverse(b)
        Return BitConverter.ToSingle(b, 0)
    End Function

    Public Sub PutSng(ByVal addr As Integer, ByVal value As Single)
        PutBigEndian(addr, BitConverter.GetBytes(value))
    End Sub

    Private Sub PutBigEndian(ByVal addr As Integer, ByVal machineOrder() As Byte)
        If BitConverter.IsLittleEndian Then Array.Reverse(machineOrder)
        PutBytes(addr, machineOrder)
    End Sub
#End Region
End Module
