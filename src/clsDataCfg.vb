' Holds the complete configuration of an I/O module with two digital and four analog channels. It
' moves that configuration between four places: the module itself through frmMain.CropSendCommand,
' an indented XML file, a fixed 4096-byte binary file, and the properties the forms edit.
' WriteModuleConfig and ReadModuleConfig send or fetch nine blocks in a fixed order, and each
' eight-hex-digit command argument ends in that block's byte count. SaveHexFile and ReadHexFile
' lay the same fields out in 32 rows of 128 bytes, where a row's byte position equals the address
' used for that block in the module commands. SaveFileCfg and OpenFileCfg keep a named-element
' text copy that is checked against a header before loading. Every path goes through the same
' properties and the channel, scheduler and address objects built by the constructor, so setter
' truncation and range checks apply to all of them.
Imports System.ComponentModel

Public Class clsDataCfg
    Public Const DlmRead As String = vbCrLf & vbCrLf & "+OK" & vbCrLf & vbCrLf
    Public Shared TmOut As Integer
    ''' <summary>
    ''' Invariant culture, used wherever this class formats or parses text that must read the same
    ''' on every machine: MAC hex digits, the version numbers in the XML header, and the scheduler
    ''' dates and appointment times.
    ''' </summary>
    Private ReadOnly f_Cul As Globalization.CultureInfo
    ''' <summary>
    ''' Base date for the 24 appointment times. Only the hour and minute of each entry carry
    ''' meaning, and values set through ushtValidTmNums always get this date as their date part.
    ''' </summary>
    Public Shared ReadOnly s_MinDate As Date

#Region "Obj public"
    ''' <summary>
    ''' Writer that exists only while SaveFileCfg runs; that method opens it and closes it in its
    ''' Finally block.
    ''' </summary>
    Private xtw As Xml.XmlTextWriter
    ''' <summary>
    ''' Document loaded by LoadFileXML and searched by ReadTag and IsAvailableTag. Each load
    ''' replaces the previous document.
    ''' </summary>
    Private xmlDoc As Xml.XmlDocument
#End Region

#Region "Variable private shared"
    Public Shared ReadOnly UsbKey As String = "SYSTEM\CurrentControlSet\Enum\USB\VID_FFFF&PID_0028"

#End Region

#Region "Constructor Destructor public shared"
    ''' <summary>
    ''' Runs once before the first instance is built, so s_MinDate already holds 1900-01-01 when the
    ''' instance constructor fills the appointment list with it.
    ''' </summary>
    Shared Sub New()
        s_MinDate = New Date(1900, 1, 1, 0, 0, 0)
    End Sub
    ''' <summary>
    ''' The module's 4 analog and 2 digital inputs, 6 tag numbers, 24 appointment times and four
    ''' schedulers; addresses 0.0.0.0, strings empty.
    ''' </summary>
    Public Sub New()
        f_Cul = Globalization.CultureInfo.InvariantCulture
        ' The counts are fixed here: four analog and two digital channels. The 64-byte records in
        ' the module and binary layouts add up to 256 and 128 bytes only with these counts. Each
        ' channel receives its index and a reference to this object.
        m_Ais = New List(Of clsAi)
        For i As Byte = 0 To 3
            m_Ais.Add(New clsAi(i, Me))
        Next
        m_Dis = New List(Of clsDi)
        For i As Byte = 0 To 1
            m_Dis.Add(New clsDi(i, Me))
        Next
        m_AiRefreshs = New List(Of clsAi)
        m_DiRefreshs = New List(Of clsDi)
        ' A list of six zero bytes built from a six-element array. Every reader and writer indexes
        ' TagNumbers 0 to 5, so the list must keep this size.
        m_TagNumbers = New List(Of Byte)(New Byte(5) {})
        ' Twenty-four entries at 1900-01-01 00:00. Through ushtValidTmNums each one packs to 0
        ' until it is read, loaded or set.
        m_ValidTmNums = New List(Of Date)
        For i As Integer = 1 To 24
            m_ValidTmNums.Add(s_MinDate)
        Next
        ' The array sizes matter. The byte-array setters accept only these lengths, and
        ' Array.ConstrainedCopy in the readers copies into these same arrays in place, through the
        ' getters.
        m_MacAddress = New Byte(5) {}
        m_LocalIP = New Byte(3) {} : m_DefaultGateway = New Byte(3) {} : m_Netmask = New Byte(3) {}
        m_PrimaryDNSServer = New Byte(3) {} : m_SecondaryDNSServer = New Byte(3) {} : m_RemoteIP = New Byte(3) {}
        m_LocalIPSta = New Byte(3) {} : m_DefaultGatewaySta = New Byte(3) {} : m_NetmaskSta = New Byte(3) {}
        m_PrimaryDNSServerSta = New Byte(3) {} : m_SecondaryDNSServerSta = New Byte(3) {}
        m_ScdAverageAi = New clsScheduler
        m_ScdRecord = New clsScheduler
        m_ScdUpload = New clsScheduler
        m_ScdSyncTime = New clsScheduler
        ' Empty strings rather than Nothing, so the hex, binary and XML writers have text to
        ' encode even before anything has been read or loaded.
        m_Version = "" : m_SerialNumber = "" : m_LocalHostName = ""
        m_DatabasePath = "" : m_DeviceName = "" : m_GroupName = "" : m_GroupKey = "" : m_TableName = ""
        m_UploadDataScript = "" : m_StepTestScript = "" : m_SyncTimeScript = "" : m_FutureAppScript = ""
        m_RemoteHostName = ""
    End Sub
#End Region

#Region "Variable private"
    'Module identity
    Private Shared s_Model As String
    Private m_Version As String
    Private m_SerialNumber As String
    Private m_MacAddress() As Byte
    'Network config
    Private m_LocalHostName As String
    Private m_LocalIP() As Byte
    Private m_DefaultGateway() As Byte
    Private m_Netmask() As Byte
    Private m_PrimaryDNSServer() As Byte
    Private m_SecondaryDNSServer() As Byte
    ''' <summary>
    ''' Holds enmEnable values. The setters accept only 0 and 1 and show a message for anything
    ''' else.
    ''' </summary>
    Private m_EnableDHCP As enmEnable
    Private m_EnableDNS As enmEnable
    Private m_EnableUserDNS As enmEnable
    'Link and socket status
    Private m_PhyEthernetLnkStatus As enmLinkStatus
    ''' <summary>
    ''' Raw socket state as enmStatusSocket. StatusSocket in Display mode reduces it to 0 or 1.
    ''' </summary>
    Private m_StatusSocket As enmStatusSocket
    'Database
    Private m_DatabasePath As String
    Private m_DeviceName As String
    Private m_GroupName As String
    Private m_GroupKey As String
    ''' <summary>
    ''' When this is non-zero, WriteModuleConfig clears TableName before it sends, so the module
    ''' receives an empty table name together with the flag.
    ''' </summary>
    Private m_AutoTableName As Byte
    Private m_TableName As String
    Private m_TagNumbers As List(Of Byte)
    'Scripts
    Private m_MaxTransferPerConnect As UInt32
    Private m_UploadDataScript As String
    Private m_StepTestScript As String
    Private m_SyncTimeScript As String
    Private m_FutureAppScript As String
    'Remote host
    Private m_RemoteHostName As String
    Private m_RemoteIP() As Byte
    Private m_RemotePort As UInt16
    'Schedulers and channels
    Private m_ScdAverageAi As clsScheduler
    Private m_ScdRecord As clsScheduler
    Private m_ScdUpload As clsScheduler
    Private m_ScdSyncTime As clsScheduler
    ''' <summary>
    ''' Bit mask for the appointment times: bit n belongs to entry n of m_ValidTmNums. It is sent to
    ''' the module and stored in the binary file as one 4-byte value.
    ''' </summary>
    Private m_CtrlAppointLst As Integer
    ''' <summary>
    ''' The appointment times, held as dates on s_MinDate. The module and the binary file store each
    ''' one as a 16-bit hour/minute value.
    ''' </summary>
    Private m_ValidTmNums As List(Of Date)
    Private m_Ais As List(Of clsAi)
    Private m_Dis As List(Of clsDi)

    ''' <summary>
    ''' Copied from the transfer form's AbortAccept, but only at the end of a WriteModuleConfig in
    ''' which every block was accepted.
    ''' </summary>
    Private m_Abort As Boolean
    'Monitor
    Private m_AiRefreshs As List(Of clsAi)
    Private m_DiRefreshs As List(Of clsDi)
    'Config Monitor
    Private m_SizeFrmMainMonitor As Size
    Private m_SizeFrmAiMonitor As Size
    Private m_SizeFrmDiMonitor As Size
    Private m_LocationFrmAiMonitor As Drawing.Point
    Private m_LocationFrmDiMonitor As Drawing.Point
    Private m_MonitorAi As Boolean
    Private m_MonitorDi As Boolean
    Private m_ReadModeMonitor As String
    ''' <summary>
    ''' Refresh interval. RfhItvMonitor ignores any value below 1.
    ''' </summary>
    Private m_RfhItvMonitor As Single
    'Network status
    Private m_LocalIPSta() As Byte
    Private m_DefaultGatewaySta() As Byte
    Private m_NetmaskSta() As Byte
    Private m_PrimaryDNSServerSta() As Byte
    Private m_SecondaryDNSServerSta() As Byte
#End Region

#Region "Property public"

#Region "Property public - Module"

    Private m_RTC As Date

    Public ReadOnly Property AbortAccept() As Boolean
        Get
            Return m_Abort
        End Get
    End Property


    'cfg Monitor - Property
    Public Property RfhItvMonitor() As Single
        Get
            Return m_RfhItvMonitor
        End Get
        Set(ByVal value As Single)
            ' Values below 1, including 0 and negative values, are dropped without a message, and
            ' the previous interval stays.
            If value < 1 Then Exit Property
            m_RfhItvMonitor = value
        End Set
    End Property
    Public Property ReadModeMonitor() As String
        Get
            Return m_ReadModeMonitor
        End Get
        Set(ByVal value As String)
            ' Only these two exact strings are stored. Any other text, including a difference in
            ' letter case, leaves the old mode, which is Nothing until a valid mode is first set.
            Select Case value
                Case "Auto Read", "Read Once"
                    m_ReadModeMonitor = value
            End Select
        End Set
    End Property
    Public Property MonitorAi() As Boolean
        Get
            Return m_MonitorAi
        End Get
        Set(ByVal value As Boolean)
            m_MonitorAi = value
        End Set
    End Property
    Public Property MonitorDi() As Boolean
        Get
            Return m_MonitorDi
        End Get
        Set(ByVal value As Boolean)
            m_MonitorDi = value
        End Set
    End Property
    Public Property LocationFrmAiMonitor() As Drawing.Point
        Get
            Return m_LocationFrmAiMonitor
        End Get
        Set(ByVal value As Drawing.Point)
            m_LocationFrmAiMonitor = value
        End Set
    End Property
    Public Property LocationFrmDiMonitor() As Drawing.Point
        Get
            Return m_LocationFrmDiMonitor
        End Get
        Set(ByVal value As Drawing.Point)
            m_LocationFrmDiMonitor = value
        End Set
    End Property
    Public Property SizeFrmMainMonitor() As Size
        Get
            Return m_SizeFrmMainMonitor
        End Get
        Set(ByVal value As Size)
            m_SizeFrmMainMonitor = value
        End Set
    End Property
    Public Property SizeFrmAiMonitor() As Size
        Get
            Return m_SizeFrmAiMonitor
        End Get
        Set(ByVal value As Size)
            m_SizeFrmAiMonitor = value
        End Set
    End Property
    Public Property SizeFrmDiMonitor() As Size
        Get
            Return m_SizeFrmDiMonitor
        End Get
        Set(ByVal value As Size)
            m_SizeFrmDiMonitor = value
        End Set
    End Property


    'Modul - Function
    Public Property RTC As Date
        Get
            Return Me.m_RTC
        End Get
        Set(ByVal value As Date)
            Me.m_RTC = value
        End Set
    End Property
    ''' <summary>
    ''' Sends the whole configuration to the module as nine write commands in a fixed order, each
    ''' built as one hex string. A block counts as written only if the reply is exactly "OK". The
    ''' first other reply returns False at once, so earlier blocks stay written and later ones are
    ''' never sent. Any exception also returns False without a message. The Finally block closes the
    ''' progress form on every path.
    ''' </summary>
    Public Function WriteModuleConfig() As Boolean  'Lưu cấu hình
        ' Nine progress steps, one for each block below.
        Dim myFrmTransfer = New frmTransfer("Write", 9) 'Hiển thị thanh trạng thái(Status progress bar)
        Try
#Region "View Status Progress Bar"
            myFrmTransfer.Show()
            ' The short delay and DoEvents let the form paint before the first send blocks the
            ' thread.
            frmMain.Delay(100, False)
            Application.DoEvents()
#End Region
            Dim strValue As String 'String use for Write
            Dim strRespond As String  'String store Respond respone switch
            Dim i As Integer

            strRespond = ""
#Region "Writing And Checking Transfer"    'Ghi giá trị vào module và kiểm tra tín hiệu phản hồi
            strValue = Nothing
            ' Network block, whose count is 0x27 = 39 bytes: a 16-byte host name, five 4-byte
            ' addresses (20 bytes), then the DHCP, DNS and user-DNS flags as one byte each, 16 +
            ' 20 + 3 = 39. ReadModuleConfig parses the same layout back.
            strValue = StrToHex(LocalHostName, 16)
            strValue = strValue & BytArrToHex(LocalIPBytArr, False)
            strValue = strValue & BytArrToHex(DefaultGatewayBytArr, False)
            strValue = strValue & BytArrToHex(NetmaskBytArr, False)
            strValue = strValue & BytArrToHex(PrimaryDNSServerBytArr, False)
            strValue = strValue & BytArrToHex(SecondaryDNSServerBytArr, False)
            strValue = strValue & BytToHex(EnableDHCP)
            strValue = strValue & BytToHex(EnableDNS)
            strValue = strValue & BytToHex(EnableUserDNS)

            strRespond = frmMain.CropSendCommand("W", "00800027" & strValue, 50)
            ' Any reply other than exactly "OK", including an empty one, ends the method here. On
            ' this path m_Abort keeps whatever value it had before.
            If strRespond <> "OK" Then
                Return False
            Else
                myFrmTransfer.pgbStatus.PerformStep()   'Thực thi thanh trạng thái(tăng thanh trạng thái)
                frmMain.Delay(100, False)
                Application.DoEvents()
            End If

            ' Digital records come first, then analog records, all in a single command.
            i = 0
            strValue = ""
            ' Each digital record is 64 bytes: name 16, unit 12, then point, type, enable and a
            ' fixed FF (4 bytes together), a 4-byte multiplier, on and off labels of 12 bytes
            ' each, and four FF bytes. That gives 16 + 12 + 4 + 4 + 24 + 4 = 64.
            For Each ctrlDi As clsDi In Me.Dis
                With ctrlDi
                    strValue = strValue & StrToHex(.Name, 16)
                    strValue = strValue & StrToHex(.Unit, 12)
                    strValue = strValue & BytToHex(.Point)
                    strValue = strValue & BytToHex(.Type(clsDi.enmTypeMode.Module_))
                    strValue = strValue & BolToHex(.Enable)
                    strValue = strValue & "FF"      'Hệ số kênh modul - constant
                    strValue = strValue & SngToHex(.Multiply)
                    strValue = strValue & StrToHex(.OnLabel, 12)
                    strValue = strValue & StrToHex(.OffLabel, 12)
                    strValue = strValue & "FFFFFFFF"    ' Dự trữ - constant
                End With
            Next
            ' Each analog record is also 64 bytes: the same 32-byte head as a digital record,
            ' followed by eight 4-byte floats. Two digital and four analog records give 6 × 64 =
            ' 384 = 0x180, the count at the end of the command.
            For Each ctrlAi As clsAi In Me.Ais
                With ctrlAi
                    strValue = strValue & StrToHex(.Name, 16)
                    strValue = strValue & StrToHex(.Unit, 12)
                    strValue = strValue & BytToHex(.Point)
                    strValue = strValue & BytToHex(.Type(clsAi.enmTypeMode.Module_))
                    strValue = strValue & BolToHex(.Enable)
                    strValue = strValue & "FF"      'Hệ số kênh modul - constant
                    ' MaxIn and MinIn are always taken with the argument True, in this method and
                    ' in every other path of this class.
                    strValue = strValue & SngToHex(.MaxIn(True))
                    strValue = strValue & SngToHex(.MinIn(True))
                    strValue = strValue & SngToHex(.MaxScal)
                    strValue = strValue & SngToHex(.MinScal)
                    strValue = strValue & SngToHex(.Rterminator)
                    strValue = strValue & SngToHex(.Span)
                    strValue = strValue & SngToHex(.Zero)
                    strValue = strValue & SngToHex(.Bias)
                End With
            Next

            strRespond = frmMain.CropSendCommand("W", "81800180" & strValue, 50)
            If strRespond <> "OK" Then
                Return False
            Else
                myFrmTransfer.pgbStatus.PerformStep()
                frmMain.Delay(100, False)
                Application.DoEvents()
            End If
            ' Database block of 0x66 = 102 bytes: path 64, device name 32, then six single-byte
            ' tag numbers.
            strValue = StrToHex(DatabasePath, 64)
            strValue = strValue & StrToHex(DeviceName, 32)
            For i = 0 To 5
                strValue = strValue & BytToHex(TagNumbers(i))
            Next

            strRespond = frmMain.CropSendCommand("W", "06800066" & strValue, 50)
            If strRespond <> "OK" Then
                Return False
            Else
                myFrmTransfer.pgbStatus.PerformStep()
                frmMain.Delay(100, False)
                Application.DoEvents()
            End If

            ' Four 32-byte script slots, 4 × 32 = 128 = 0x80 bytes.
            strValue = StrToHex(UploadDataScript, 32)
            strValue = strValue & StrToHex(StepTestScript, 32)
            strValue = strValue & StrToHex(SyncTimeScript, 32)
            strValue = strValue & StrToHex(FutureAppScript, 32)

            strRespond = frmMain.CropSendCommand("W", "07000080" & strValue, 50)
            If strRespond <> "OK" Then
                Return False
            Else
                myFrmTransfer.pgbStatus.PerformStep()
                frmMain.Delay(100, False)
                Application.DoEvents()
            End If

            ' Host name 32 plus IP 4 gives 0x24 = 36 bytes. The port goes out in a separate
            ' command to 0x07C0, which is 64 bytes past 0x0780. That is where ReadModuleConfig
            ' finds the port in its 66-byte read of this block.
            strValue = StrToHex(RemoteHostName, 32)
            strValue = strValue & BytArrToHex(RemoteIPBytArr, False)

            strRespond = frmMain.CropSendCommand("W", "07800024" & strValue, 50)
            If strRespond <> "OK" Then
                Return False
            Else
                myFrmTransfer.pgbStatus.PerformStep()
                frmMain.Delay(100, False)
                Application.DoEvents()
            End If

            strValue = UShortToHex(RemotePort)

            strRespond = frmMain.CropSendCommand("W", "07C00002" & strValue, 50)
            If strRespond <> "OK" Then
                Return False
            Else
                myFrmTransfer.pgbStatus.PerformStep()
                frmMain.Delay(100, False)
                Application.DoEvents()
            End If

            ' This clears the property on this object, not only the value being sent. After a
            ' write with AutoTableName set, TableName stays empty here as well.
            If AutoTableName <> 0 Then TableName = ""

            ' 32 + 16 + 32 + 1 = 81 = 0x51 bytes: group name, group key, table name, then the
            ' auto-name flag.
            strValue = StrToHex(GroupName, 32)
            strValue = strValue & StrToHex(GroupKey, 16)
            strValue = strValue & StrToHex(TableName, 32)
            strValue = strValue & BytToHex(AutoTableName, 2)

            strRespond = frmMain.CropSendCommand("W", "08000051" & strValue, 50)
            If strRespond <> "OK" Then
                Return False
            Else
                myFrmTransfer.pgbStatus.PerformStep()
                frmMain.Delay(100, False)
            End If

            ' Four scheduler records of 12 bytes each (mode, day, 2-byte repeat, 4-byte start,
            ' 4-byte stop), 4 × 12 = 48 = 0x30. The order is average, record, upload, sync time,
            ' which is also the order used by ReadModuleConfig and the binary file.
            strValue = ""
            With Me.ScdAverageAi
                strValue = strValue & BytToHex(.SchedulerMode)
                strValue = strValue & BytToHex(.DayOfWork)
                strValue = strValue & UShortToHex(.RepeatingTime)
                strValue = strValue & IntToHex(.intStartTime)
                strValue = strValue & IntToHex(.intStopTime)
            End With
            With Me.ScdRecord
                strValue = strValue & BytToHex(.SchedulerMode)
                strValue = strValue & BytToHex(.DayOfWork)
                strValue = strValue & UShortToHex(.RepeatingTime)
                strValue = strValue & IntToHex(.intStartTime)
                strValue = strValue & IntToHex(.intStopTime)
            End With
            With Me.ScdUpload
                strValue = strValue & BytToHex(.SchedulerMode)
                strValue = strValue & BytToHex(.DayOfWork)
                strValue = strValue & UShortToHex(.RepeatingTime)
                strValue = strValue & IntToHex(.intStartTime)
                strValue = strValue & IntToHex(.intStopTime)
            End With
            With Me.ScdSyncTime
                strValue = strValue & BytToHex(.SchedulerMode)
                strValue = strValue & BytToHex(.DayOfWork)
                strValue = strValue & UShortToHex(.RepeatingTime)
                strValue = strValue & IntToHex(.intStartTime)
                strValue = strValue & IntToHex(.intStopTime)
            End With

            strRespond = frmMain.CropSendCommand("W", "09000030" & strValue, 50)
            If strRespond <> "OK" Then
                Return False
            Else
                myFrmTransfer.pgbStatus.PerformStep()
                frmMain.Delay(100, False)
                Application.DoEvents()
            End If

            ' The 4-byte mask followed by 24 packed times, 4 + 24 × 2 = 52 bytes. ReadModuleConfig
            ' finds them at offsets 72 and 76 of its scheduler reply.
            strValue = IntToHex(CtrlAppointLst)
            ' Each time is sent with the hour in the high byte and the minute in the low byte, as
            ' DtmToUShtScd packs it.
            For i = 0 To 23
                strValue = strValue & UShortToHex(Me.ushtValidTmNums(i))
            Next
            strRespond = frmMain.CropSendCommand("W", "09480034" & strValue, 50)
            If strRespond <> "OK" Then
                Return False
            Else
                myFrmTransfer.pgbStatus.PerformStep()
                frmMain.Delay(100, False)
                Application.DoEvents()
            End If

            ' m_Abort is reset only here, after every block was accepted, and then takes the
            ' transfer form's AbortAccept value.
            m_Abort = False
            If myFrmTransfer.AbortAccept = True Then m_Abort = True

            Return True
#End Region
        Catch ex As Exception
            ' Exceptions give False with no message. The Finally block still closes the form.
            Return False
        Finally
#Region "Close"
            myFrmTransfer.Close()
#End Region
        End Try
    End Function
    ''' <summary>
    ''' Fetches the same nine blocks and stores each field through its property, so string setters
    ''' truncate and flag setters check ranges as usual. An empty reply returns False at once, and
    ''' blocks read before it stay applied. Digital and analog records come from two separate reads,
    ''' and the identity block is read last.
    ''' </summary>
    Public Function ReadModuleConfig() As Boolean 'Đọc cấu hình từ module
        Dim myFrmTransfer = New frmTransfer("Read", 9)
        Try
#Region "View Status Progress Bar"
            myFrmTransfer.Show()
            frmMain.Delay(100, False)
            Application.DoEvents()
#End Region
            Dim strRespond As String  'Store strRespond Reponse
            Dim i, intPosition As Integer
            Dim strModelName As String

#Region "Network Config"
            With Me
                ' Reads the 39-byte network block in the layout WriteModuleConfig sends.
                strRespond = frmMain.CropSendCommand("R", "00800027", 50) 'Request Respond 

                ' For reads, an empty reply is the only failure signal. No "OK" is compared as in
                ' WriteModuleConfig.
                If strRespond = "" Then Return False    'check Failed Respond

                .LocalHostName = HexSubStr(strRespond, 0, 16)  'Receive strRespond
                ' ConstrainedCopy writes into the array that the getter returns, which is the
                ' field itself. The address therefore changes in place and never passes through
                ' the length-checking setter.
                Array.ConstrainedCopy(HexSubBytArr(strRespond, 16, 4), 0, .LocalIPBytArr, 0, 4)
                Array.ConstrainedCopy(HexSubBytArr(strRespond, 20, 4), 0, .DefaultGatewayBytArr, 0, 4)
                Array.ConstrainedCopy(HexSubBytArr(strRespond, 24, 4), 0, .NetmaskBytArr, 0, 4)

                Array.ConstrainedCopy(HexSubBytArr(strRespond, 28, 4), 0, .PrimaryDNSServerBytArr, 0, 4)
                Array.ConstrainedCopy(HexSubBytArr(strRespond, 32, 4), 0, .SecondaryDNSServerBytArr, 0, 4)

                ' The flag bytes go through the setters. A value other than 0 or 1 shows a
                ' message, and the previous setting is kept.
                .EnableDHCP = HexSubByte(strRespond, 36, 1)
                .EnableDNS = HexSubByte(strRespond, 37, 1)
                .EnableUserDNS = HexSubByte(strRespond, 38, 1)
            End With
            myFrmTransfer.pgbStatus.PerformStep()
            frmMain.Delay(100, False)
            Application.DoEvents()
#End Region

#Region "Config IO Read" 'Read Di - Ai setting
            i = 0
            ' Reads 0x80 = 128 bytes, which holds the two 64-byte digital records.
            strRespond = frmMain.CropSendCommand("R", "01800080", 50)
            If strRespond = "" Then Return False
            For Each ctrlDi As clsDi In Me.Dis

#Region "Read Di"
                ' Record i starts at 64 × i: offset 0 for the first digital channel and 64 for the
                ' second.
                intPosition = 64 * i
                With ctrlDi
                    .Name = HexSubStr(strRespond, intPosition, 16)
                    .Unit = HexSubStr(strRespond, intPosition + 16, 12)
                    .Point = HexSubByte(strRespond, intPosition + 28, 1)
                    .Type(clsDi.enmTypeMode.Module_) = HexSubByte(strRespond, intPosition + 29, 1)
                    ' Offset 31, the fixed FF written by WriteModuleConfig, is skipped, so the
                    ' multiplier is read from offset 32.
                    .Enable = HexSubBoolean(strRespond, intPosition + 30, 1)
                    .Multiply = HexSubSng(strRespond, intPosition + 32, 4)
                    .OnLabel = HexSubStr(strRespond, intPosition + 36, 12)
                    .OffLabel = HexSubStr(strRespond, intPosition + 48, 12)
                    'Skip "FF FF FF FF" in module.
                    'Skip 4 Bytes at the end
                End With
#End Region
                i += 1
            Next

            myFrmTransfer.pgbStatus.PerformStep()
            Application.DoEvents()

            'Read Ai
            i = 0
            ' Reads 0x100 = 256 bytes, which holds the four 64-byte analog records.
            strRespond = frmMain.CropSendCommand("R", "02000100", 50)
            If strRespond = "" Then Return False
            For Each ctrlAi As clsAi In Me.Ais

#Region "Read Ai"

                intPosition = 64 * i
                With ctrlAi
                    ' Type is assigned before every other field, the same order ReadHexFile uses
                    ' for analog channels.
                    .Type(clsAi.enmTypeMode.Module_) = HexSubByte(strRespond, intPosition + 29, 1)
                    .Name = HexSubStr(strRespond, intPosition, 16)
                    .Unit = HexSubStr(strRespond, intPosition + 16, 12)
                    .Point = HexSubByte(strRespond, intPosition + 28, 1)
                    .Enable = HexSubBoolean(strRespond, intPosition + 30, 1)
                    .MaxIn(True) = HexSubSng(strRespond, intPosition + 32, 4)
                    .MinIn(True) = HexSubSng(strRespond, intPosition + 36, 4)
                    .MaxScal = HexSubSng(strRespond, intPosition + 40, 4)
                    .MinScal = HexSubSng(strRespond, intPosition + 44, 4)
                    .Rterminator = HexSubSng(strRespond, intPosition + 48, 4)
                    .Span = HexSubSng(strRespond, intPosition + 52, 4)
                    .Zero = HexSubSng(strRespond, intPosition + 56, 4)
                    .Bias = HexSubSng(strRespond, intPosition + 60, 4)
                End With            'ctrlAi
#End Region

                i += 1
            Next

            myFrmTransfer.pgbStatus.PerformStep()
            Application.DoEvents()

#End Region

#Region "Database Information Config"
            ' Asks for 0x68 = 104 bytes but uses only the first 102: path at 0, device name at 64,
            ' and the tag numbers at 96 to 101.
            strRespond = frmMain.CropSendCommand("R", "06800068", 50)
            If strRespond = "" Then Return False
            With Me
                .DatabasePath = HexSubStr(strRespond, 0, 64)
                .DeviceName = HexSubStr(strRespond, 64, 32)
                For i = 0 To 5
                    .TagNumbers(i) = HexSubByte(strRespond, 96 + i, 1)
                Next
            End With
            myFrmTransfer.pgbStatus.PerformStep()
            Application.DoEvents()
#End Region

#Region "Script Information"
            strRespond = frmMain.CropSendCommand("R", "07000080", 50)
            If strRespond = "" Then Return False

            With Me
                .UploadDataScript = HexSubStr(strRespond, 0, 32)
                .StepTestScript = HexSubStr(strRespond, 32, 32)
                .SyncTimeScript = HexSubStr(strRespond, 64, 32)
                .FutureAppScript = HexSubStr(strRespond, 96, 32)
            End With

            myFrmTransfer.pgbStatus.PerformStep()
            Application.DoEvents()
#End Region

#Region "Remote Internet Server" 'tcp client config
            ' Reads 0x42 = 66 bytes: name at 0, IP at 32 and port at 64, where WriteModuleConfig's
            ' separate port write put it. Bytes 36 to 63 are not read.
            strRespond = frmMain.CropSendCommand("R", "07800042", 50)
            If strRespond = "" Then Return False
            With Me

                .RemoteHostName = HexSubStr(strRespond, 0, 32)

                Array.ConstrainedCopy(HexSubBytArr(strRespond, 32, 4), 0, .RemoteIPBytArr, 0, 4)
                .RemotePort = HexSubUShort(strRespond, 64, 2)
            End With
            myFrmTransfer.pgbStatus.PerformStep()
            Application.DoEvents()
#End Region

#Region "Group And TableName" 'username password
            ' Same 81-byte layout as the write: the flag sits at offset 80, after 32 + 16 + 32
            ' bytes of text.
            strRespond = frmMain.CropSendCommand("R", "08000051", 50)
            If strRespond = "" Then Return False
            With Me
                .GroupName = HexSubStr(strRespond, 0, 32)
                .GroupKey = HexSubStr(strRespond, 32, 16)
                .TableName = HexSubStr(strRespond, 48, 32)
                .AutoTableName = HexSubByte(strRespond, 80, 1)
            End With
            myFrmTransfer.pgbStatus.PerformStep()
            Application.DoEvents()
#End Region

#Region "Scheduler"
            ' Reads 0x7C = 124 bytes: four 12-byte records at offsets 0, 12, 24 and 36, the mask
            ' at 72, and 24 two-byte times that end at 76 + 48 = 124.
            strRespond = frmMain.CropSendCommand("R", "0900007C", 50)
            If strRespond = "" Then Return False

            With Me.ScdAverageAi
                .SchedulerMode = HexSubByte(strRespond, 0, 1)
                .DayOfWork = HexSubByte(strRespond, 1, 1)
                .RepeatingTime = HexSubUShort(strRespond, 2, 2)
                .intStartTime = HexSubInt(strRespond, 4, 4)
                .intStopTime = HexSubInt(strRespond, 8, 4)
            End With

            With Me.ScdRecord
                .SchedulerMode = HexSubByte(strRespond, 12, 1)
                .DayOfWork = HexSubByte(strRespond, 13, 1)
                .RepeatingTime = HexSubUShort(strRespond, 14, 2)
                .intStartTime = HexSubInt(strRespond, 16, 4)
                .intStopTime = HexSubInt(strRespond, 20, 4)
            End With

            With Me.ScdUpload
                .SchedulerMode = HexSubByte(strRespond, 24, 1)
                .DayOfWork = HexSubByte(strRespond, 25, 1)
                .RepeatingTime = HexSubUShort(strRespond, 26, 2)
                .intStartTime = HexSubInt(strRespond, 28, 4)
                .intStopTime = HexSubInt(strRespond, 32, 4)
            End With

            With Me.ScdSyncTime
                .SchedulerMode = HexSubByte(strRespond, 36, 1)
                .DayOfWork = HexSubByte(strRespond, 37, 1)
                .RepeatingTime = HexSubUShort(strRespond, 38, 2)
                .intStartTime = HexSubInt(strRespond, 40, 4)
                .intStopTime = HexSubInt(strRespond, 44, 4)
            End With

            ' The same reply carries the mask at offset 72 (0x0948) and the 24 times at 76 + 2 ×
            ' index, after the four 12-byte scheduler records and 24 unused bytes.
            Me.CtrlAppointLst = HexSubInt(strRespond, 72, 4) 'Doc khai bao thoi gian

            For i = 0 To 23
                Me.ushtValidTmNums(i) = HexSubUShort(strRespond, 76 + i * 2, 2)
            Next

            myFrmTransfer.pgbStatus.PerformStep()
            Application.DoEvents()
#End Region

#Region "Static Information"
            ' Identity block of 0x24 = 36 bytes: model 16, version 8, serial 4, and the MAC as six
            ' bytes at offset 28. The model text goes only into the local strModelName.
            strRespond = frmMain.CropSendCommand("R", "00000024", 50)
            If strRespond = "" Then Return False

            With Me
                strModelName = HexSubStr(strRespond, 0, 16)
                .Version = HexSubStr(strRespond, 16, 8)
                .SerialNumber = HexSubStr(strRespond, 24, 4)

                Array.ConstrainedCopy(HexSubBytArr(strRespond, 28, 6), 0, .MacAddressBytArr, 0, 6)
            End With

            myFrmTransfer.pgbStatus.PerformStep()
#End Region

            Return True
        Catch ex As Exception When Err.Number = 57
            MessageBox.Show("Error! Func ReadModuleConfig : Error Connection.", "Error! - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Catch ex As Exception
            MessageBox.Show("Error! Func ReadModuleConfig : " & ex.ToString, "Error! - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
#Region "Close"
            myFrmTransfer.Close()
#End Region
        End Try
    End Function

#Region "Data Type: Enum public"
    Public Enum enmEnable As Byte
        Disable = 0
        Enable = 1
    End Enum
    ''' <summary>
    ''' Values 0 to 10. In Direct mode, the StatusSocket setter accepts exactly this range.
    ''' </summary>
    Public Enum enmStatusSocket As Byte
        Unuse = 0
        Allocate = 1
        Waiting_connection = 2
        SYN_frame_receive = 3
        SYN_packet_sent = 4
        Tcp_close = 5
        Our_FIN_ack = 6
        Received_FIN = 7
        Waiting_last_ACK = 8
        Timed_waiting = 9
        Establish = 10
    End Enum
    Public Enum enmLinkStatus As Byte
        Down = 0
        On_ = 1
    End Enum
    ''' <summary>
    ''' Chooses whether StatusSocket works on the raw enmStatusSocket value or on a 0/1 connected
    ''' flag.
    ''' </summary>
    Public Enum enmPropertyMode As Byte
        Direct = 0
        Display = 1
    End Enum

#End Region

#Region "Property public - File .xml"
    ''' <summary>
    ''' Fixed four-character strings. No field or method in this class changes them.
    ''' </summary>
    Public ReadOnly Property AisValueStartAddress() As String
        Get
            Return "0160"
        End Get
    End Property

    Public ReadOnly Property DisValueStartAddress() As String
        Get
            Return "0170"
        End Get
    End Property

    'Monitor
    Public ReadOnly Property DiRefreshs As List(Of clsDi)
        Get
            Return Me.m_DiRefreshs
        End Get
    End Property
    Public ReadOnly Property AiRefreshs As List(Of clsAi)
        Get
            Return Me.m_AiRefreshs
        End Get
    End Property
    'data

    Public ReadOnly Property Ais() As List(Of clsAi)
        Get
            Return Me.m_Ais
        End Get
    End Property
    Public ReadOnly Property Dis() As List(Of clsDi)
        Get
            Return Me.m_Dis
        End Get
    End Property

    ''' <summary>
    ''' Reads or changes one bit of the mask. CInt turns the Double 2 ^ index into the bit value, so
    ''' index 5 gives 32. For example, with a mask of 36 (32 + 4), index 5 reads True and index 3
    ''' (36 And 8 = 0) reads False. Every caller in this class passes 0 to 23.
    ''' </summary>
    Public Property CtrlAppointLst(ByVal index As Integer) As Boolean
        Get
            If (Me.m_CtrlAppointLst And CInt(2 ^ index)) = CInt(2 ^ index) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            ' True sets the bit with Or, and False clears it with And Not. Setting the same value
            ' twice changes nothing.
            If value = True Then
                Me.m_CtrlAppointLst = Me.m_CtrlAppointLst Or CInt(2 ^ index)
            ElseIf value = False Then
                Me.m_CtrlAppointLst = Me.m_CtrlAppointLst And Not CInt(2 ^ index)
            End If

        End Set
    End Property
    ''' <summary>
    ''' The whole mask as one Integer, as sent to the module and stored in the binary file. Bit n
    ''' pairs with appointment time n.
    ''' </summary>
    Public Property CtrlAppointLst() As Integer
        Get
            Return Me.m_CtrlAppointLst
        End Get
        Set(ByVal value As Integer)
            Me.m_CtrlAppointLst = value
        End Set
    End Property

    Public ReadOnly Property ScdAverageAi() As clsScheduler
        Get
            Return Me.m_ScdAverageAi
        End Get
    End Property
    Public ReadOnly Property ScdRecord() As clsScheduler
        Get
            Return Me.m_ScdRecord
        End Get
    End Property
    Public ReadOnly Property ScdUpload() As clsScheduler
        Get
            Return Me.m_ScdUpload
        End Get
    End Property
    Public ReadOnly Property ScdSyncTime() As clsScheduler
        Get
            Return Me.m_ScdSyncTime
        End Get
    End Property

    ''' <summary>
    ''' Appointment time n as a packed 16-bit value. Getting packs the stored Date, and setting
    ''' unpacks the value into a Date on s_MinDate, so seconds and any other date part are lost in
    ''' the round trip.
    ''' </summary>
    Public Property ushtValidTmNums(ByVal index As Integer) As UInt16
        Get
            Return DtmToUShtScd(m_ValidTmNums(index))
        End Get
        Set(ByVal value As UInt16)
            m_ValidTmNums(index) = UShtScdToDtm(value)
        End Set
    End Property
    ''' <summary>
    ''' Packs the hour into the high byte and the minute into the low byte. For 13:45, 13 &lt;&lt; 8
    ''' = 3328, and 3328 Or 45 = 3373 (0x0D2D). Seconds and the date are dropped.
    ''' </summary>
    Private Function DtmToUShtScd(ByVal dtmIn As Date) As UInt16
        Dim ushtMinutes As UInt16, ushtHours As UInt16
        ushtMinutes = CUShort(dtmIn.Minute)
        ushtHours = CUShort(dtmIn.Hour) << 8
        Return ushtMinutes Or ushtHours
    End Function
    ''' <summary>
    ''' Reverses DtmToUShtScd by masking. For 3373: 3373 And 255 = 45 minutes, and (3373 And 65280)
    ''' &gt;&gt; 8 = 13 hours, giving 1900-01-01 13:45. Out-of-clock values are not rejected but
    ''' carried over by TimeSpan: 0x1900 (hour 25) gives 2 January 1900 at 01:00.
    ''' </summary>
    Private Function UShtScdToDtm(ByVal scdTime As UInt16) As Date
        Dim ushtMinutes As UInt16 = Convert.ToUInt16(255), ushtHours As UInt16 = Convert.ToUInt16(255 << 8), tspTime As System.TimeSpan

        ushtMinutes = ushtMinutes And scdTime
        ushtHours = (ushtHours And scdTime) >> 8
        tspTime = New System.TimeSpan(ushtHours, ushtMinutes, 0)
        Return s_MinDate + tspTime
    End Function

    ''' <summary>
    ''' Returns the list itself, not a copy. OpenFileCfg writes its entries directly through the
    ''' indexer.
    ''' </summary>
    Public ReadOnly Property ValidTmNums() As List(Of Date)
        Get
            Return Me.m_ValidTmNums
        End Get
    End Property

    ''' <summary>
    ''' Port 0 is refused with a message and the old port is kept. The upper test always holds for a
    ''' UInt16.
    ''' </summary>
    Public Property RemotePort() As UInt16
        Get
            Return m_RemotePort
        End Get
        Set(ByVal value As UInt16)
            If value >= 1 AndAlso value <= 65535 Then
                m_RemotePort = value
            Else
                MessageBox.Show("Error! Property RemotePort : Value Out Of Range = " & value.ToString, strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
        End Set
    End Property

    ''' <summary>
    ''' Accepts only a four-element array and stores that array itself, so later changes the caller
    ''' makes to it show here. Any other length shows a message and keeps the old array.
    ''' </summary>
    Public Property RemoteIPBytArr() As Byte()
        Get
            Return m_RemoteIP
        End Get
        Set(ByVal value As Byte())
            If value.Length = 4 Then
                m_RemoteIP = value
            Else
                MessageBox.Show("Error! Property RemoteIP : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    Public Property RemoteIP() As String
        Get
            Return m_RemoteIP(0).ToString & "." & m_RemoteIP(1).ToString & "." & m_RemoteIP(2).ToString & "." & m_RemoteIP(3).ToString
        End Get
        Set(ByVal value As String)
            Dim arrValue() As String = value.Split(".")
            If arrValue.Length > 4 Then
                MessageBox.Show("Error! Property RemoteIP : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
            Dim i As Integer = 0
            For Each Num As String In arrValue
                Dim myNum As Integer
                If IsNumeric(Num) Then
                    myNum = Integer.Parse(Num)
                    If myNum >= 0 And myNum <= 255 Then
                        m_RemoteIP(i) = CByte(myNum)
                    End If
                Else
                    MessageBox.Show("Error! Property RemoteIP : Set value Incorrect(Input isn't Numeric).", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                i += 1
            Next
        End Set
    End Property
    Public Property RemoteHostName() As String
        Get
            Return Me.m_RemoteHostName
        End Get
        Set(ByVal value As String)
            ' Truncates to 32 characters, the width of the host-name slot in the module and in the
            ' binary file. The value must not be Nothing, because its Length is read first. The
            ' other string setters below follow the same pattern with their own slot widths.
            If value.Length > 32 Then
                m_RemoteHostName = value.Substring(0, 32)
            Else
                m_RemoteHostName = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Only the binary file carries this value: SaveHexFile writes it and ReadHexFile sets it. No
    ''' module command or XML element in this class includes it.
    ''' </summary>
    Public Property MaxTransferPerConnect() As UInt32
        Get
            Return m_MaxTransferPerConnect
        End Get
        Set(ByVal value As UInt32)
            m_MaxTransferPerConnect = value
        End Set
    End Property

    Public Property UploadDataScript() As String
        Get
            Return Me.m_UploadDataScript
        End Get
        Set(ByVal value As String)
            If value.Length > 32 Then
                m_UploadDataScript = value.Substring(0, 32)
            Else
                m_UploadDataScript = value
            End If
        End Set
    End Property
    Public Property StepTestScript() As String
        Get
            Return Me.m_StepTestScript
        End Get
        Set(ByVal value As String)
            If value.Length > 32 Then
                m_StepTestScript = value.Substring(0, 32)
            Else
                m_StepTestScript = value
            End If
        End Set
    End Property
    Public Property SyncTimeScript() As String
        Get
            Return Me.m_SyncTimeScript
        End Get
        Set(ByVal value As String)
            If value.Length > 32 Then
                m_SyncTimeScript = value.Substring(0, 32)
            Else
                m_SyncTimeScript = value
            End If
        End Set
    End Property
    Public Property FutureAppScript() As String
        Get
            Return Me.m_FutureAppScript
        End Get
        Set(ByVal value As String)
            If value.Length > 32 Then
                m_FutureAppScript = value.Substring(0, 32)
            Else
                m_FutureAppScript = value
            End If
        End Set
    End Property

    'Database - Property
    Public Property DatabasePath() As String
        Get
            Return Me.m_DatabasePath
        End Get
        Set(ByVal value As String)
            ' The 64-character limit matches the path slot of the database block.
            If value.Length > 64 Then
                m_DatabasePath = value.Substring(0, 64)
            Else
                m_DatabasePath = value
            End If
        End Set
    End Property
    Public Property DeviceName() As String
        Get
            Return Me.m_DeviceName
        End Get
        Set(ByVal value As String)
            If value.Length > 32 Then
                m_DeviceName = value.Substring(0, 32)
            Else
                m_DeviceName = value
            End If
        End Set
    End Property
    Public Property GroupName() As String
        Get
            Return Me.m_GroupName
        End Get
        Set(ByVal value As String)
            If value.Length > 32 Then
                m_GroupName = value.Substring(0, 32)
            Else
                m_GroupName = value
            End If
        End Set
    End Property
    Public Property GroupKey() As String
        Get
            Return Me.m_GroupKey
        End Get
        Set(ByVal value As String)
            ' Sixteen characters, the key slot width in the group block.
            If value.Length > 16 Then
                m_GroupKey = value.Substring(0, 16)
            Else
                m_GroupKey = value
            End If
        End Set
    End Property
    Public Property TableName() As String
        Get
            Return Me.m_TableName
        End Get
        Set(ByVal value As String)
            If value.Length > 32 Then
                m_TableName = value.Substring(0, 32)
            Else
                m_TableName = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' ToString is not overridden in this class, so the title names the type.
    ''' </summary>
    Public ReadOnly Property strErrTitle() As String
        Get
            Return "Error!  Obj " & ToString() & " - " & frmMain.ProgramName
        End Get
    End Property
    'Static Information - Property
    Public Shared ReadOnly Property Model() As String
        Get
            ' Nothing in this class assigns s_Model. SaveFileCfg writes it into the header, and
            ' OpenFileCfg refuses a file whose Model text differs from it.
            Return clsDataCfg.s_Model
        End Get
    End Property
    Public Property Version() As String
        Get
            Return Me.m_Version
        End Get
        Set(ByVal value As String)
            ' Eight characters, the version slot in the identity block and in row 0 of the binary
            ' file.
            If value.Length > 8 Then
                m_Version = value.Substring(0, 8)
            Else
                m_Version = value
            End If
        End Set
    End Property
    Public Property SerialNumber() As String
        Get
            Return Me.m_SerialNumber
        End Get
        Set(ByVal value As String)
            ' Four characters, the serial slot that follows the version in both layouts.
            If value.Length > 4 Then
                m_SerialNumber = value.Substring(0, 4)
            Else
                m_SerialNumber = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same rules as the address arrays, but the length must be 6. ReadModuleConfig and ReadHexFile
    ''' copy into the returned array in place.
    ''' </summary>
    Public Property MacAddressBytArr() As Byte()
        Get
            Return m_MacAddress
        End Get
        Set(ByVal value As Byte())
            If value.Length = 6 Then
                m_MacAddress = value
            Else
                MessageBox.Show("Error! Property MacAddressBytArr : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    Public Property MacAddress() As String
        Get
            ' Each byte is shown as hex through BytToHex, and the six are joined with colons.
            Return BytToHex(m_MacAddress(0)) & ":" & BytToHex(m_MacAddress(1)) & ":" & BytToHex(m_MacAddress(2)) & ":" & _
                BytToHex(m_MacAddress(3)) & ":" & BytToHex(m_MacAddress(4)) & ":" & BytToHex(m_MacAddress(5))
        End Get
        Set(ByVal value As String)
            ' Parts are parsed as hex with the invariant culture, so "0a" and "0A" both give 10.
            ' Up to six parts are allowed, and out-of-range or non-hex parts follow the same
            ' keep-or-stop rules as the IP setters.
            Dim arrValue() As String = value.Split(":")
            If arrValue.Length > 6 Then
                MessageBox.Show("Error! Property MacAddress : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
            Dim i As Integer = 0
            For Each Num As String In arrValue
                Dim myNum As Integer
                If Integer.TryParse(Num, Globalization.NumberStyles.HexNumber, Me.f_Cul, myNum) Then
                    If myNum >= 0 And myNum <= 255 Then
                        m_MacAddress(i) = CByte(myNum)
                    End If
                Else
                    MessageBox.Show("Error! Property MacAddress : Set value Incorrect(Input isn't Numeric).", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                i += 1
            Next
        End Set
    End Property

    'Network Config - Property
    Public Property LocalHostName() As String
        Get
            Return Me.m_LocalHostName
        End Get
        Set(ByVal value As String)
            ' Sixteen characters, the first slot of the network block.
            If value.Length > 16 Then
                m_LocalHostName = value.Substring(0, 16)
            Else
                m_LocalHostName = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Four-byte address rules as for RemoteIPBytArr. The gateway, netmask and DNS properties below
    ''' repeat them for their own fields.
    ''' </summary>
    Public Property LocalIPBytArr() As Byte()
        Get
            Return m_LocalIP
        End Get
        Set(ByVal value As Byte())
            If value.Length = 4 Then
                m_LocalIP = value
            Else
                MessageBox.Show("Error! Property LocalIP : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    Public Property LocalIP() As String
        Get
            Return m_LocalIP(0).ToString & "." & m_LocalIP(1).ToString & "." & m_LocalIP(2).ToString & "." & m_LocalIP(3).ToString
        End Get
        Set(ByVal value As String)
            Dim arrValue() As String = value.Split(".")
            If arrValue.Length > 4 Then
                MessageBox.Show("Error! Property LocalIP : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
            Dim i As Integer = 0
            For Each Num As String In arrValue
                Dim myNum As Integer
                If IsNumeric(Num) Then
                    myNum = Integer.Parse(Num)
                    If myNum >= 0 And myNum <= 255 Then
                        m_LocalIP(i) = CByte(myNum)
                    End If
                Else
                    MessageBox.Show("Error! Property LocalIP : Set value Incorrect(Input isn't Numeric).", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                i += 1
            Next
        End Set
    End Property

    Public Property DefaultGatewayBytArr() As Byte()
        Get
            Return m_DefaultGateway
        End Get
        Set(ByVal value As Byte())
            If value.Length = 4 Then
                m_DefaultGateway = value
            Else
                MessageBox.Show("Error! Property DefaultGatewayBytArr : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
        End Set
    End Property
    Public Property DefaultGateway() As String
        Get
            Return m_DefaultGateway(0).ToString & "." & m_DefaultGateway(1).ToString & "." & m_DefaultGateway(2).ToString & "." & m_DefaultGateway(3).ToString
        End Get
        Set(ByVal value As String)
            Dim arrValue() As String = value.Split(".")
            If arrValue.Length > 4 Then
                MessageBox.Show("Error! Property DefaultGateway : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
            Dim i As Integer = 0
            For Each Num As String In arrValue
                Dim myNum As Integer
                If IsNumeric(Num) Then
                    myNum = Integer.Parse(Num)
                    If myNum >= 0 And myNum <= 255 Then
                        m_DefaultGateway(i) = CByte(myNum)
                    End If
                Else
                    MessageBox.Show("Error! Property DefaultGateway : Set value Incorrect(Input isn't Numeric).", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                i += 1
            Next
        End Set
    End Property

    Public Property NetmaskBytArr() As Byte()
        Get
            Return m_Netmask
        End Get
        Set(ByVal value As Byte())
            If value.Length = 4 Then
                m_Netmask = value
            Else
                MessageBox.Show("Error! Property NetmaskBytArr : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    Public Property Netmask() As String
        Get
            Return m_Netmask(0).ToString & "." & m_Netmask(1).ToString & "." & m_Netmask(2).ToString & "." & m_Netmask(3).ToString
        End Get
        Set(ByVal value As String)
            Dim arrValue() As String = value.Split(".")
            If arrValue.Length > 4 Then
                MessageBox.Show("Error! Property Netmask : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
            Dim i As Integer = 0
            For Each Num As String In arrValue
                Dim myNum As Integer
                If IsNumeric(Num) Then
                    myNum = Integer.Parse(Num)
                    If myNum >= 0 And myNum <= 255 Then
                        m_Netmask(i) = CByte(myNum)
                    End If
                Else
                    MessageBox.Show("Error! Property Netmask : Set value Incorrect(Input isn't Numeric).", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                i += 1
            Next
        End Set
    End Property

    Public Property PrimaryDNSServerBytArr() As Byte()
        Get
            Return m_PrimaryDNSServer
        End Get
        Set(ByVal value As Byte())
            If value.Length = 4 Then
                m_PrimaryDNSServer = value
            Else
                MessageBox.Show("Error! Property PrimaryDNSServerBytArr : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    Public Property PrimaryDNSServer() As String
        Get
            Return m_PrimaryDNSServer(0).ToString & "." & m_PrimaryDNSServer(1).ToString & "." & m_PrimaryDNSServer(2).ToString & "." & m_PrimaryDNSServer(3).ToString
        End Get
        Set(ByVal value As String)
            Dim arrValue() As String = value.Split(".")
            If arrValue.Length > 4 Then
                MessageBox.Show("Error! Property PrimaryDNSServer : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
            Dim i As Integer = 0
            For Each Num As String In arrValue
                Dim myNum As Integer
                If IsNumeric(Num) Then
                    myNum = Integer.Parse(Num)
                    If myNum >= 0 And myNum <= 255 Then
                        m_PrimaryDNSServer(i) = CByte(myNum)
                    End If
                Else
                    MessageBox.Show("Error! Property PrimaryDNSServer : Set value Incorrect(Input isn't Numeric).", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                i += 1
            Next
        End Set
    End Property

    Public Property SecondaryDNSServerBytArr() As Byte()
        Get
            Return m_SecondaryDNSServer
        End Get
        Set(ByVal value As Byte())
            If value.Length = 4 Then
                m_SecondaryDNSServer = value
            Else
                MessageBox.Show("Error! Property SecondaryDNSServerBytArr : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property

    Public Property SecondaryDNSServer() As String
        Get
            Return m_SecondaryDNSServer(0).ToString & "." & m_SecondaryDNSServer(1).ToString & "." & m_SecondaryDNSServer(2).ToString & "." & m_SecondaryDNSServer(3).ToString
        End Get
        Set(ByVal value As String)
            Dim arrValue() As String = value.Split(".")
            If arrValue.Length > 4 Then
                MessageBox.Show("Error! Property SecondaryDNSServer : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
            Dim i As Integer = 0
            For Each Num As String In arrValue
                Dim myNum As Integer
                If IsNumeric(Num) Then
                    myNum = Integer.Parse(Num)
                    If myNum >= 0 And myNum <= 255 Then
                        m_SecondaryDNSServer(i) = CByte(myNum)
                    End If
                Else
                    MessageBox.Show("Error! Property SecondaryDNSServer : Set value Incorrect(Input isn't Numeric).", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                i += 1
            Next
        End Set
    End Property
    ''' <summary>
    ''' No range check. WriteModuleConfig treats any non-zero value as the flag that empties
    ''' TableName.
    ''' </summary>
    Public Property AutoTableName() As Byte
        Get
            Return Me.m_AutoTableName
        End Get
        Set(ByVal value As Byte)
            m_AutoTableName = value
        End Set
    End Property
    Public Property EnableDHCP() As enmEnable
        Get
            Return m_EnableDHCP
        End Get
        Set(ByVal value As enmEnable)
            ' Values outside 0 to 1 show a message and keep the old setting. ReadModuleConfig,
            ' OpenFileCfg and ReadHexFile all assign through here.
            If value >= enmEnable.Disable And value <= enmEnable.Enable Then
                Me.m_EnableDHCP = value
            Else
                MessageBox.Show("Error! Property EnableDHCP : Set value Incorrect.", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    Public Property EnableDNS() As enmEnable
        Get
            Return Me.m_EnableDNS
        End Get
        Set(ByVal value As enmEnable)
            If value >= enmEnable.Disable And value <= enmEnable.Enable Then
                Me.m_EnableDNS = value
            Else
                MessageBox.Show("Error! Property EnableDNS : Set value Incorrect.", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    Public Property EnableUserDNS() As enmEnable
        Get
            Return Me.m_EnableUserDNS
        End Get
        Set(ByVal value As enmEnable)
            If value >= enmEnable.Disable And value <= enmEnable.Enable Then
                Me.m_EnableUserDNS = value
            Else
                MessageBox.Show("Error! Property EnableUserDNS : Set value Incorrect.", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    Public Property PhyEthernetLnkStatus() As enmLinkStatus
        Get
            Return Me.m_PhyEthernetLnkStatus
        End Get
        Set(ByVal value As enmLinkStatus)
            If value >= enmLinkStatus.Down And value <= enmLinkStatus.On_ Then
                Me.m_PhyEthernetLnkStatus = value
            Else
                MessageBox.Show("Error! Property PhyEthernetLnkStatus : Set value Incorrect.", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    ''' <summary>
    ''' In Direct mode the byte is the raw enmStatusSocket value. In Display mode it is a connected
    ''' flag: 1 only for Establish and 0 for every other state.
    ''' </summary>
    Public Property StatusSocket(ByVal Mode As enmPropertyMode) As Byte
        Get
            Select Case Mode
                Case enmPropertyMode.Direct
                    Return Me.m_StatusSocket
                Case enmPropertyMode.Display

                    ' Ten named states, and any unnamed value, all display as 0.
                    Select Case Me.m_StatusSocket
                        Case enmStatusSocket.Unuse, enmStatusSocket.Allocate, enmStatusSocket.Waiting_connection, enmStatusSocket.SYN_frame_receive, enmStatusSocket.SYN_packet_sent, enmStatusSocket.Tcp_close, enmStatusSocket.Our_FIN_ack, enmStatusSocket.Received_FIN, enmStatusSocket.Waiting_last_ACK, enmStatusSocket.Timed_waiting
                            Return 0
                        Case enmStatusSocket.Establish
                            Return 1
                        Case Else
                            Return 0
                    End Select

                Case Else
                    MessageBox.Show("Error! Property StatusSocket : Mode Incorrect.", strErrTitle, MessageBoxButtons.OK)
                    Return 0
            End Select

        End Get
        Set(ByVal value As Byte)
            ' Direct accepts 0 to 10. Display maps 0 to Unuse and 1 to Establish, so writing back
            ' a Display value loses which non-established state was stored.
            Select Case Mode
                Case enmPropertyMode.Direct
                    If value >= enmStatusSocket.Unuse And value <= enmStatusSocket.Establish Then
                        Me.m_StatusSocket = value
                    Else
                        MessageBox.Show("Error! Property StatusSocket : Set value Incorrect.", strErrTitle, MessageBoxButtons.OK)
                    End If
                Case enmPropertyMode.Display
                    Select Case value
                        Case 0
                            Me.m_StatusSocket = value
                        Case 1
                            Me.m_StatusSocket = enmStatusSocket.Establish
                        Case Else
                            MessageBox.Show("Error! Property StatusSocket : Set value Incorrect.", strErrTitle, MessageBoxButtons.OK)
                    End Select
                Case Else
                    MessageBox.Show("Error! Property StatusSocket : Mode Incorrect.", strErrTitle, MessageBoxButtons.OK)
            End Select
        End Set
    End Property
    ''' <summary>
    ''' The six-entry list itself, sized by the constructor. Readers replace its entries but never
    ''' add or remove any.
    ''' </summary>
    Public ReadOnly Property TagNumbers() As List(Of Byte)
        Get
            Return Me.m_TagNumbers
        End Get
    End Property

#End Region

#End Region

#End Region

#Region "Function public:"

#Region "Function public: File .xml"
    ''' <summary>
    ''' Writes one element with text content at the writer's current position. The caller must
    ''' already have the parent element open.
    ''' </summary>
    Private Sub AddXmlNode(ByVal strElement As String, ByVal strText As String)
        Me.xtw.WriteStartElement(strElement)
        Me.xtw.WriteString(strText)
        Me.xtw.WriteEndElement()
    End Sub
    ''' <summary>
    ''' Writes the configuration as indented UTF-8 XML under an ZALDEDOR element, with a HeaderFile
    ''' block that OpenFileCfg checks. Returns False on any failure, and the file may then be left
    ''' partly written. MaxTransferPerConnect and EnableDNS are not written.
    ''' </summary>
    Public Function SaveFileCfg(ByVal FileName As String) As Boolean
        Try
            ' The writer is opened in its own Try, so a bad path returns False before the Finally
            ' below, which calls Close on xtw.
            Me.xtw = New Xml.XmlTextWriter(FileName, System.Text.Encoding.UTF8)
        Catch ex As Exception
            Return False
        End Try

        Try

            ' Four-space indentation keeps the file readable, and ReadTag trims each element's
            ' text when it is read back.
            Me.xtw.Formatting = Xml.Formatting.Indented
            Me.xtw.Indentation = 4
            'start document
            Me.xtw.WriteStartDocument(True)

            ' Root element. OpenFileCfg first checks that a ZALDEDOR element exists, then reads
            ' every value through a path that starts with it.
            Me.xtw.WriteStartElement("ZALDEDOR")
            ' header file
            Me.xtw.WriteStartElement("HeaderFile")
            Me.AddXmlNode("ProgramName", frmMain.ProgramName)
            Me.AddXmlNode("ProgramVersion", frmMain.ProgramVersion)
            Me.AddXmlNode("Model", clsDataCfg.s_Model)

            ' Fixed header values. OpenFileCfg parses FileVersion and FirmwareVersion as
            ' major.minor and refuses anything above 1.
            Me.AddXmlNode("FirmwareVersion", "1.0") ' use for các phiên bản module
            Me.AddXmlNode("FileType", "FileConfig")         'them  FileConfig  - hoặc FileValue - kiểm tra tránh lưu nhầm file
            Me.AddXmlNode("FileVersion", "1.0")         ' của file (để tương lai sử dụng)
            Me.xtw.WriteEndElement()

            With Me
                ' Network Config
                Me.xtw.WriteStartElement("LocalNetwork")
                Me.AddXmlNode("LocalHostName", .LocalHostName)
                ' Addresses are written as dotted text from the string properties, the same form
                ' the string setters parse back on load.
                Me.AddXmlNode("LocalIP", .LocalIP)

                Me.AddXmlNode("DefaultGateway", .DefaultGateway)
                Me.AddXmlNode("Netmask", .Netmask)

                Me.AddXmlNode("PrimaryDNSServer", .PrimaryDNSServer)
                Me.AddXmlNode("SecondaryDNSServer", .SecondaryDNSServer)
                ' Enum ToString writes the member name, such as Enable, which Enum.Parse turns
                ' back into the value on load.
                Me.AddXmlNode("EnableDHCP", .EnableDHCP.ToString)
                Me.AddXmlNode("EnableUserDNS", .EnableUserDNS.ToString)
                Me.xtw.WriteEndElement()

                ' Config IO
                Me.xtw.WriteStartElement("IO_Config")

                'save to file Di config
                Me.xtw.WriteStartElement("Dis")
                For Each ctrlDi As clsDi In Me.Dis
                    With ctrlDi
                        Me.xtw.WriteStartElement("Di")

                        ' BaseNameShow is the key: OpenFileCfg finds each channel's element by
                        ' this attribute, not by its position. A file whose attribute differs from
                        ' a channel's current base name has no match for that channel.
                        Me.xtw.WriteAttributeString(Nothing, "BaseName", Nothing, .BaseNameShow)
                        ' The XML keeps Type in Direct mode, while the module and binary paths use
                        ' Module_ mode.
                        Me.AddXmlNode("Type", CType(.Type(clsDi.enmTypeMode.Direct), clsDi.enmDiType).ToString)
                        Me.AddXmlNode("Enable", .Enable.ToString)
                        Me.AddXmlNode("Name", .Name)
                        Me.AddXmlNode("Unit", .Unit)
                        Me.AddXmlNode("Point", .Point.ToString)

                        Me.AddXmlNode("Onlabel", .OnLabel)
                        Me.AddXmlNode("Offlabel", .OffLabel)
                        ' Single.ToString uses the current culture, and OpenFileCfg's Single.Parse
                        ' uses it too, so the decimal separator follows the machine's settings.
                        Me.AddXmlNode("Multiply", .Multiply.ToString)

                        Me.xtw.WriteEndElement()

                    End With            'ctrlDi
                Next
                Me.xtw.WriteEndElement()

                'data ai
                Me.xtw.WriteStartElement("Ais")
                For Each ctrlAi As clsAi In Me.Ais
                    With ctrlAi
                        Me.xtw.WriteStartElement("Ai")

                        Me.xtw.WriteAttributeString(Nothing, "BaseName", Nothing, .BaseNameShow)
                        Me.AddXmlNode("Type", CType(.Type(clsAi.enmTypeMode.Direct), clsAi.enmAiType).ToString)
                        Me.AddXmlNode("Enable", .Enable.ToString)
                        Me.AddXmlNode("Name", .Name)
                        Me.AddXmlNode("Unit", .Unit)
                        Me.AddXmlNode("Point", .Point.ToString)

                        ' The calibration and scaling floats are written in the same order
                        ' OpenFileCfg reads them, each under its own element name.
                        Me.AddXmlNode("MaxIn", .MaxIn(True).ToString)
                        Me.AddXmlNode("MinIn", .MinIn(True).ToString)

                        Me.AddXmlNode("MaxScale", .MaxScal.ToString)
                        Me.AddXmlNode("MinScale", .MinScal.ToString)
                        Me.AddXmlNode("Span", .Span.ToString)
                        Me.AddXmlNode("Zero", .Zero.ToString)
                        Me.AddXmlNode("Bias", .Bias.ToString)
                        Me.AddXmlNode("Rterminator", .Rterminator.ToString)
                        Me.xtw.WriteEndElement()

                    End With            'ctrlAi
                Next
                Me.xtw.WriteEndElement()

                Me.xtw.WriteEndElement()

                'Database
                Me.xtw.WriteStartElement("DataBaseInformation") 'Database config
                Me.AddXmlNode("DatabasePath", .DatabasePath)
                Me.AddXmlNode("DeviceName", .DeviceName)
                Me.AddXmlNode("GroupName", .GroupName)
                Me.AddXmlNode("GroupKey", .GroupKey)
                Me.AddXmlNode("TableName", .TableName)
                Me.AddXmlNode("AutoTableName", .AutoTableName.ToString)

                Me.xtw.WriteStartElement("TagNumbers") 'TagName
                ' Elements TagNumber1 to TagNumber6, numbered from 1, one for each list entry.
                For i As Integer = 0 To Me.TagNumbers.Count - 1
                    Me.AddXmlNode("TagNumber" & (i + 1).ToString, .TagNumbers(i).ToString)
                Next
                Me.xtw.WriteEndElement() 'end tagname

                Me.xtw.WriteEndElement() 'end database

                'script
                Me.xtw.WriteStartElement("ScriptInformation")
                Me.AddXmlNode("UploadData", .UploadDataScript)
                Me.AddXmlNode("StepTest", .StepTestScript)
                Me.AddXmlNode("SynchronizeTime", .SyncTimeScript)
                Me.AddXmlNode("FutureApplication", .FutureAppScript)
                Me.xtw.WriteEndElement()

                'Remote Host
                Me.xtw.WriteStartElement("RemoteHostInformation")
                ' Only the name and port are stored in this block. The remote IP is not written.
                Me.AddXmlNode("RemoteHostName", .RemoteHostName)
                Me.AddXmlNode("RemotePort", .RemotePort.ToString)
                Me.xtw.WriteEndElement()

                'scheduler
                Me.xtw.WriteStartElement("Scheduler")
                With .ScdAverageAi
                    Me.xtw.WriteStartElement("AverageAnalogInputApplication")
                    Me.AddXmlNode("SchedulerMode", .SchedulerMode.ToString)
                    Me.AddXmlNode("DayOfWork", .DayOfWork.ToString)
                    Me.AddXmlNode("RepeatingTime", .RepeatingTime.ToString)
                    ' Dates use the fixed pattern dd/MM/yyyy HH:mm:ss with the invariant culture.
                    ' OpenFileCfg passes this text to Func.StrDateTimeToDate.
                    Me.AddXmlNode("StartTime", .StartTime.ToString("dd/MM/yyyy HH:mm:ss", Me.f_Cul))
                    Me.AddXmlNode("StopTime", .StopTime.ToString("dd/MM/yyyy HH:mm:ss", Me.f_Cul))

                    Me.xtw.WriteEndElement()
                End With
                With .ScdRecord
                    Me.xtw.WriteStartElement("RecordApplication")
                    Me.AddXmlNode("SchedulerMode", .SchedulerMode.ToString)
                    Me.AddXmlNode("DayOfWork", .DayOfWork.ToString)
                    Me.AddXmlNode("RepeatingTime", .RepeatingTime.ToString)
                    Me.AddXmlNode("StartTime", .StartTime.ToString("dd/MM/yyyy HH:mm:ss", Me.f_Cul))
                    Me.AddXmlNode("StopTime", .StopTime.ToString("dd/MM/yyyy HH:mm:ss", Me.f_Cul))
                    Me.xtw.WriteEndElement()
                End With
                With .ScdUpload
                    Me.xtw.WriteStartElement("UploadDataApplication")
                    Me.AddXmlNode("SchedulerMode", .SchedulerMode.ToString)
                    Me.AddXmlNode("DayOfWork", .DayOfWork.ToString)
                    Me.AddXmlNode("RepeatingTime", .RepeatingTime.ToString)
                    Me.AddXmlNode("StartTime", .StartTime.ToString("dd/MM/yyyy HH:mm:ss", Me.f_Cul))
                    Me.AddXmlNode("StopTime", .StopTime.ToString("dd/MM/yyyy HH:mm:ss", Me.f_Cul))
                    Me.xtw.WriteEndElement()
                End With
                With .ScdSyncTime
                    Me.xtw.WriteStartElement("SynchronizeTimeApplication")
                    Me.AddXmlNode("SchedulerMode", .SchedulerMode.ToString)
                    Me.AddXmlNode("DayOfWork", .DayOfWork.ToString)
                    Me.AddXmlNode("RepeatingTime", .RepeatingTime.ToString)
                    Me.AddXmlNode("StartTime", .StartTime.ToString("dd/MM/yyyy HH:mm:ss", Me.f_Cul))
                    Me.AddXmlNode("StopTime", .StopTime.ToString("dd/MM/yyyy HH:mm:ss", Me.f_Cul))
                    Me.xtw.WriteEndElement()
                End With
                Me.xtw.WriteStartElement("ValidTmNums")
                For i As Integer = 0 To .ValidTmNums.Count - 1
                    ' Only hour, minute and second are saved. On load the date part comes from
                    ' s_MinDate.
                    Me.AddXmlNode("ValidTmNum" & (i + 1).ToString, .ValidTmNums(i).ToString("HH:mm:ss", Me.f_Cul))
                Next
                Me.xtw.WriteEndElement()
                Me.xtw.WriteStartElement("CtrlAppointLsts")
                ' One element per appointment time, holding the matching mask bit as True or
                ' False. The loop uses the count of ValidTmNums (24), so higher mask bits are not
                ' saved.
                For i As Integer = 0 To .ValidTmNums.Count - 1
                    Me.AddXmlNode("CtrlAppointLst" & (i + 1).ToString, .CtrlAppointLst(i).ToString)
                Next
                Me.xtw.WriteEndElement()

                Me.xtw.WriteEndElement()

            End With

            Me.xtw.WriteEndElement() 'Root end Element 

            ' True only after the root element is closed. The Finally block closes the writer
            ' either way, which flushes the file.
            Return True
        Catch ex As Exception
            Return False
        Finally
            Me.xtw.Close()
        End Try

    End Function

    ''' <summary>
    ''' Loads the file into xmlDoc for ReadTag and IsAvailableTag. XmlResolver is cleared so that
    ''' external DTDs and entities are not fetched. A missing file or malformed XML shows a message
    ''' and returns False.
    ''' </summary>
    Private Function LoadFileXML(ByVal filename As String) As Boolean

        ' the path is not valid so alert the user
        Try
            Dim strFormat As String = "The file '{0}' was not found."

            ' Checked before loading so that a missing path gets its own message. Other load
            ' failures fall to the Catch blocks below.
            If Not My.Computer.FileSystem.FileExists(filename) Then
                MessageBox.Show(String.Format(strFormat, filename), "Error - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' the path to the file is valid so load the XML data
            Me.xmlDoc = New System.Xml.XmlDocument
            Me.xmlDoc.XmlResolver = Nothing
            Me.xmlDoc.Load(filename)

            Return True

        Catch ex As System.Xml.XmlException
            ' Malformed XML shows a warning and puts the same text in the status strip. Other
            ' errors show the exception message.
            Dim strError As String = "Invalid XML File: " & filename

            MessageBox.Show(strError, "Warning - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            frmMain.ShowTssl(strError) 'status text
            Return False

        Catch ex As Exception
            Dim strError As String = "Error! Func LoadFileXML: " & ControlChars.NewLine & "Filename: " & filename & ControlChars.NewLine & ex.Message
            MessageBox.Show(strError)
            frmMain.ShowTssl(strError)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' True when an element with this name exists anywhere in the document, because the XPath "//"
    ''' searches at any depth.
    ''' </summary>
    Private Function IsAvailableTag(ByVal strTag As String) As Boolean
        Dim xmlNode As System.Xml.XmlNode = Me.xmlDoc.SelectSingleNode("//" & strTag)

        ' And does not short-circuit here, but TypeOf on Nothing is False, so a missing node
        ' simply yields False.
        If Not xmlNode Is Nothing And TypeOf xmlNode Is System.Xml.XmlElement Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Follows a path of element names: the first is found anywhere in the document, and each next
    ''' one must be a child of the previous. Returns the trimmed text of the last element, or
    ''' Nothing if any later step is missing. Returns an empty string if the first name is missing
    ''' or only one name is given. Example: ("ZALDEDOR", "LocalNetwork", "LocalIP") gives that
    ''' LocalIP's text.
    ''' </summary>
    Private Function ReadTag(ByVal ParamArray strTags() As String) As String
        ' create the string to store the text of the XML node in
        Dim acc As IO.StringWriter
        acc = New IO.StringWriter
        ' get the node selected

        Dim xmlNode As System.Xml.XmlNode = Me.xmlDoc.SelectSingleNode("//" & strTags(0))
        If Not xmlNode Is Nothing And TypeOf xmlNode Is System.Xml.XmlElement Then
            ' scan thourgh the passed string array
            Dim index As UInt32 = 0
            Dim str As String
            For Each str In strTags
                If index > 0 Then
                    ' The name is an XPath step, so a predicate such as Di[@BaseName='...'] works
                    ' here. Only the first matching child is taken.
                    Dim xmlNodeRead As System.Xml.XmlNode = xmlNode.SelectSingleNode(strTags(index))
                    'Doc toi Tag con cuoi cung
                    If Not xmlNodeRead Is Nothing And TypeOf xmlNodeRead Is System.Xml.XmlElement Then
                        ' Only the last name's text is written, and Trim on return removes the
                        ' line break WriteLine adds.
                        If index = UBound(strTags) Then
                            acc.WriteLine(xmlNodeRead.InnerText)
                        Else 'se doc dung vi tri su dung thu muc ben trogn xml
                            'gan node = xmlNodeRead tuc la bat dau tu vi tri tagName = xmlNode (nhu kieu chuyen nhanh) luc dau bang vi tri 0 sau do chuyen hanh den vi tri xmlNodeRead cai nay se thay doi lien tuc ban dau la 1 sau do 0 roi 1 roi 2......
                            xmlNode = xmlNodeRead
                        End If
                    Else 'neu khong tim thay Tag nao thi tra gia tri bi loi

                        acc.Close()
                        Return Nothing
                    End If
                End If
                index = CUInt(index + 1)
            Next
        End If

        ' close the string accumulator
        acc.Close()
        ' return the accumulated string
        Return acc.ToString.Trim
    End Function
    ''' <summary>
    ''' Replaces one element and returns the same array. Arrays are references, so the caller's
    ''' array changes too. OpenFileCfg relies on this to reuse one path and swap only its last name.
    ''' </summary>
    Private Function EditArr(ByRef arrEdit As String(), ByVal EditIndex As Integer, ByVal strEdit As String) As String()
        arrEdit(EditIndex) = strEdit
        Return arrEdit
    End Function
    ''' <summary>
    ''' Loads a file written by SaveFileCfg. The header is checked first, in this order: ZALDEDOR,
    ''' Model, ProgramName, FileType, FileVersion, FirmwareVersion. A mismatch returns False before
    ''' any property changes, mostly with a warning. After the header, any parse error is caught and
    ''' returns False, but the properties already read stay changed.
    ''' </summary>
    Public Function OpenFileCfg(ByVal FileName As String) As Boolean
        Try

            ' LoadFileXML already showed a message on failure, so this returns quietly.
            If Not LoadFileXML(FileName) Then
                Return False
            End If

            ' The search uses "//", so ZALDEDOR is found at any depth, not only as the root.
            If Not IsAvailableTag("ZALDEDOR") Then
                MessageBox.Show("This file isn't Zaldedor File.", "Warning - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                frmMain.ShowTssl("This file isn't Zaldedor File.")
                Return False
            End If

            Dim strValueIn As String
            strValueIn = ""
            strValueIn = Me.ReadTag("ZALDEDOR", "HeaderFile", "Model")
            ' A file made for another model is refused before any field changes.
            If Not Model = strValueIn Then
                MessageBox.Show("This file isn't compatible with " & Model & ".", "Warning - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            strValueIn = Me.ReadTag("ZALDEDOR", "HeaderFile", "ProgramName")
            If Not frmMain.ProgramName = strValueIn Then
                MessageBox.Show("This program isn't support with file(" & strValueIn & ").", "Warning - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            strValueIn = Me.ReadTag("ZALDEDOR", "HeaderFile", "FileType")
            If Not strValueIn = "FileConfig" Then
                MessageBox.Show("This file isn't FileConfig.", "Warning - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            Dim i As Integer = 0
            strValueIn = Me.ReadTag("ZALDEDOR", "HeaderFile", "FileVersion")
            ' Only the first two parts count. "1.0" and "1.0.3" both give 1.0 and pass, "1.1"
            ' gives 1.1 and is refused, and "1" has a single part and returns False with no
            ' message.
            Dim strArrResult() As String = strValueIn.Split(".")
            If strArrResult Is Nothing Then Return False
            If strArrResult.Length < 2 Then Return False
            Dim dblResult As Double = Double.Parse(strArrResult(0) & "." & strArrResult(1), Me.f_Cul)

            If dblResult > 1 Then
                MessageBox.Show("This program isn't support file version " & strValueIn & " .", "Warning - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Same major.minor rule as the file version, applied to FirmwareVersion.
            strValueIn = Me.ReadTag("ZALDEDOR", "HeaderFile", "FirmwareVersion")
            strArrResult = strValueIn.Split(".")
            If strArrResult Is Nothing Then Return False
            If strArrResult.Length < 2 Then Return False
            dblResult = Double.Parse(strArrResult(0) & "." & strArrResult(1), Me.f_Cul)

            If dblResult > 1 Then
                MessageBox.Show("This program isn't support firmware version " & strValueIn & " .", "Warning - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

#Region "Network Config"
            ' One array is reused. Each EditArr call replaces its last name, so every read below
            ' follows ZALDEDOR, then LocalNetwork, then the field.
            Dim arrtag() As String = {"ZALDEDOR", "LocalNetwork", "LocalHostName"}
            With Me

                ' A missing element makes ReadTag return Nothing. The setter or Parse that
                ' receives it then throws, and the outer Catch returns False with the earlier
                ' fields already changed.
                .LocalHostName = Me.ReadTag(arrtag)
                .LocalIP = Me.ReadTag(Me.EditArr(arrtag, 2, "LocalIP"))

                .DefaultGateway = Me.ReadTag(Me.EditArr(arrtag, 2, "DefaultGateway"))
                .Netmask = Me.ReadTag(Me.EditArr(arrtag, 2, "Netmask"))

                .PrimaryDNSServer = Me.ReadTag(Me.EditArr(arrtag, 2, "PrimaryDNSServer"))
                .SecondaryDNSServer = Me.ReadTag(Me.EditArr(arrtag, 2, "SecondaryDNSServer"))
                .EnableDHCP = CType([System].Enum.Parse(GetType(enmEnable), Me.ReadTag(Me.EditArr(arrtag, 2, "EnableDHCP"))), enmEnable)
                .EnableUserDNS = CType([System].Enum.Parse(GetType(enmEnable), Me.ReadTag(Me.EditArr(arrtag, 2, "EnableUserDNS"))), enmEnable)
            End With
#End Region

            'IO Config
            For Each ctrlDi As clsDi In Me.Dis
#Region "Read Di"
                With ctrlDi

                    ' Each channel's element is found by its BaseName attribute, and index 4 is
                    ' then swapped field by field.
                    arrtag = {"ZALDEDOR", "IO_Config", "Dis", "Di[@BaseName='" & .BaseNameShow & "']", "Type"}
                    .Type(clsDi.enmTypeMode.Direct) = CType([System].Enum.Parse(GetType(clsDi.enmDiType), Me.ReadTag(Me.EditArr(arrtag, 4, "Type"))), clsDi.enmDiType)
                    ' Boolean.Parse expects the "True" or "False" text that SaveFileCfg wrote.
                    .Enable = Boolean.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "Enable")))
                    .Name = Me.ReadTag(Me.EditArr(arrtag, 4, "Name"))
                    .Unit = Me.ReadTag(Me.EditArr(arrtag, 4, "Unit"))
                    .Point = Byte.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "Point")))
                    .OnLabel = Me.ReadTag(Me.EditArr(arrtag, 4, "Onlabel"))
                    .OffLabel = Me.ReadTag(Me.EditArr(arrtag, 4, "Offlabel"))
                    .Multiply = Single.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "Multiply")))

                End With
#End Region
            Next
            For Each ctrlAi As clsAi In Me.Ais
#Region "Read Ai"
                With ctrlAi

                    arrtag = {"ZALDEDOR", "IO_Config", "Ais", "Ai[@BaseName='" & .BaseNameShow & "']", "Type"}
                    ' The analog type is loaded only when frmMain.RunningMode is "debug". In any
                    ' other mode each channel keeps its current type, and only the remaining
                    ' fields come from the file.
                    If frmMain.RunningMode = "debug" Then
                        .Type(clsAi.enmTypeMode.Direct) = CType([System].Enum.Parse(GetType(clsAi.enmAiType), Me.ReadTag(Me.EditArr(arrtag, 4, "Type"))), clsAi.enmAiType)
                    End If

                    .Enable = Boolean.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "Enable")))
                    .Name = Me.ReadTag(Me.EditArr(arrtag, 4, "Name"))
                    .Unit = Me.ReadTag(Me.EditArr(arrtag, 4, "Unit"))
                    .Point = Byte.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "Point")))
                    .MaxIn(True) = Single.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "MaxIn")))
                    .MinIn(True) = Single.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "MinIn")))

                    .MaxScal = Single.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "MaxScale")))
                    .MinScal = Single.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "MinScale")))
                    .Span = Single.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "Span")))
                    .Zero = Single.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "Zero")))
                    .Bias = Single.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "Bias")))
                    .Rterminator = Single.Parse(Me.ReadTag(Me.EditArr(arrtag, 4, "Rterminator")))

                End With
#End Region
            Next

#Region "Database Config"
            arrtag = {"ZALDEDOR", "DataBaseInformation", "DatabasePath"}
            With Me
                .DatabasePath = Me.ReadTag(arrtag)
                .DeviceName = Me.ReadTag(Me.EditArr(arrtag, 2, "DeviceName"))
                .GroupName = Me.ReadTag(Me.EditArr(arrtag, 2, "GroupName"))
                .GroupKey = Me.ReadTag(Me.EditArr(arrtag, 2, "GroupKey"))
                .TableName = Me.ReadTag(Me.EditArr(arrtag, 2, "TableName"))
                .AutoTableName = Byte.Parse(Me.ReadTag(Me.EditArr(arrtag, 2, "AutoTableName")))
            End With

            With Me
                ' Tag elements are read by number, so the count comes from this object's list
                ' (six), not from the file.
                arrtag = {"ZALDEDOR", "DataBaseInformation", "TagNumbers", "TagNumber1"}
                For i = 0 To Me.TagNumbers.Count - 1
                    .TagNumbers(i) = Byte.Parse(Me.ReadTag(Me.EditArr(arrtag, 3, "TagNumber" & (i + 1).ToString)))
                Next
            End With
#End Region

#Region "ScriptInformation"
            arrtag = {"ZALDEDOR", "ScriptInformation", "UploadData"}
            With Me
                .UploadDataScript = Me.ReadTag(arrtag)
                .StepTestScript = Me.ReadTag(Me.EditArr(arrtag, 2, "StepTest"))
                .SyncTimeScript = Me.ReadTag(Me.EditArr(arrtag, 2, "SynchronizeTime"))
                .FutureAppScript = Me.ReadTag(Me.EditArr(arrtag, 2, "FutureApplication"))
            End With

#End Region

#Region "Remote Internet Server"
            ' Only the name and port are read here, so the remote IP keeps its current value.
            arrtag = {"ZALDEDOR", "RemoteHostInformation", "RemoteHostName"}
            With Me
                .RemoteHostName = Me.ReadTag(arrtag)
                .RemotePort = UShort.Parse(Me.ReadTag(Me.EditArr(arrtag, 2, "RemotePort")))

            End With

#End Region

#Region "Scheduler"
            'scheduler
            arrtag = {"ZALDEDOR", "Scheduler", "AverageAnalogInputApplication", "SchedulerMode"}
            With Me.ScdAverageAi
                ' Enum.Parse accepts the member name SaveFileCfg wrote, and also a plain number.
                .SchedulerMode = CType([System].Enum.Parse(GetType(clsScheduler.enmSchedulerMode), Me.ReadTag(Me.EditArr(arrtag, 3, "SchedulerMode"))), clsScheduler.enmSchedulerMode)
                .DayOfWork = Byte.Parse(Me.ReadTag(Me.EditArr(arrtag, 3, "DayOfWork")))
                .RepeatingTime = UShort.Parse(Me.ReadTag(Me.EditArr(arrtag, 3, "RepeatingTime")))
                .StartTime = Func.StrDateTimeToDate(Me.ReadTag(Me.EditArr(arrtag, 3, "StartTime")))
                .StopTime = Func.StrDateTimeToDate(Me.ReadTag(Me.EditArr(arrtag, 3, "StopTime")))
            End With

            arrtag = {"ZALDEDOR", "Scheduler", "RecordApplication", "SchedulerMode"}
            With Me.ScdRecord
                .SchedulerMode = CType([System].Enum.Parse(GetType(clsScheduler.enmSchedulerMode), Me.ReadTag(Me.EditArr(arrtag, 3, "SchedulerMode"))), clsScheduler.enmSchedulerMode)
                .DayOfWork = Byte.Parse(Me.ReadTag(Me.EditArr(arrtag, 3, "DayOfWork")))
                .RepeatingTime = UShort.Parse(Me.ReadTag(Me.EditArr(arrtag, 3, "RepeatingTime")))
                .StartTime = Func.StrDateTimeToDate(Me.ReadTag(Me.EditArr(arrtag, 3, "StartTime")))
                .StopTime = Func.StrDateTimeToDate(Me.ReadTag(Me.EditArr(arrtag, 3, "StopTime")))

            End With

            arrtag = {"ZALDEDOR", "Scheduler", "UploadDataApplication", "SchedulerMode"}
            With Me.ScdUpload
                .SchedulerMode = CType([System].Enum.Parse(GetType(clsScheduler.enmSchedulerMode), Me.ReadTag(Me.EditArr(arrtag, 3, "SchedulerMode"))), clsScheduler.enmSchedulerMode)
                .DayOfWork = Byte.Parse(Me.ReadTag(Me.EditArr(arrtag, 3, "DayOfWork")))
                .RepeatingTime = UShort.Parse(Me.ReadTag(Me.EditArr(arrtag, 3, "RepeatingTime")))
                .StartTime = Func.StrDateTimeToDate(Me.ReadTag(Me.EditArr(arrtag, 3, "StartTime")))
                .StopTime = Func.StrDateTimeToDate(Me.ReadTag(Me.EditArr(arrtag, 3, "StopTime")))
            End With

            arrtag = {"ZALDEDOR", "Scheduler", "SynchronizeTimeApplication", "SchedulerMode"}
            With Me.ScdSyncTime
                .SchedulerMode = CType([System].Enum.Parse(GetType(clsScheduler.enmSchedulerMode), Me.ReadTag(Me.EditArr(arrtag, 3, "SchedulerMode"))), clsScheduler.enmSchedulerMode)
                .DayOfWork = Byte.Parse(Me.ReadTag(Me.EditArr(arrtag, 3, "DayOfWork")))
                .RepeatingTime = UShort.Parse(Me.ReadTag(Me.EditArr(arrtag, 3, "RepeatingTime")))
                .StartTime = Func.StrDateTimeToDate(Me.ReadTag(Me.EditArr(arrtag, 3, "StartTime")))
                .StopTime = Func.StrDateTimeToDate(Me.ReadTag(Me.EditArr(arrtag, 3, "StopTime")))
            End With

            With Me
                arrtag = {"ZALDEDOR", "Scheduler", "ValidTmNums", "ValidTmNum1"}
                For i = 0 To Me.ValidTmNums.Count - 1
                    ' Times are parsed with the invariant culture onto s_MinDate, matching the
                    ' HH:mm:ss text SaveFileCfg writes.
                    .ValidTmNums(i) = Func.StrTimeToDate(Me.ReadTag(Me.EditArr(arrtag, 3, "ValidTmNum" & (i + 1).ToString)), Me.f_Cul, clsDataCfg.s_MinDate)
                Next
            End With

            With Me
                arrtag = {"ZALDEDOR", "Scheduler", "CtrlAppointLsts", "CtrlAppointLst1"}
                For i = 0 To Me.ValidTmNums.Count - 1
                    ' Each bit is set or cleared through the indexed property, so bits 0 to 23 end
                    ' up exactly as saved, and bits 24 and above keep their current values.
                    .CtrlAppointLst(i) = Boolean.Parse(Me.ReadTag(Me.EditArr(arrtag, 3, "CtrlAppointLst" & (i + 1).ToString)))
                Next
            End With

#End Region

            Return True
        Catch ex As Exception
            ' Every parse or missing-element failure after the header checks ends here, with no
            ' message.
            Return False
        End Try

    End Function

#End Region

#Region "Function public: File .hex"

    'Network status

    Public Property LocalIPStaBytArr() As Byte()
        Get
            ' The status arrays follow the same setter rules as the configured addresses.
            ' ReadNetworkStatus copies into them in place.
            Return m_LocalIPSta
        End Get
        Set(ByVal value As Byte())
            If value.Length = 4 Then
                m_LocalIPSta = value
            Else
                MessageBox.Show("Error! Property LocalIPSta : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    Public Property LocalIPSta() As String
        Get
            Return m_LocalIPSta(0).ToString & "." & m_LocalIPSta(1).ToString & "." & m_LocalIPSta(2).ToString & "." & m_LocalIPSta(3).ToString
        End Get
        Set(ByVal value As String)
            Dim arrValue() As String = value.Split(".")
            If arrValue.Length > 4 Then
                MessageBox.Show("Error! Property LocalIPSta : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
            Dim i As Integer = 0
            For Each Num As String In arrValue
                Dim myNum As Integer
                If IsNumeric(Num) Then
                    myNum = Integer.Parse(Num)
                    If myNum >= 0 And myNum <= 255 Then
                        m_LocalIPSta(i) = CByte(myNum)
                    End If
                Else
                    MessageBox.Show("Error! Property LocalIPSta : Set value Incorrect(Input isn't Numeric).", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                i += 1
            Next
        End Set
    End Property

    Public Property DefaultGatewayStaBytArr() As Byte()
        Get
            Return m_DefaultGatewaySta
        End Get
        Set(ByVal value As Byte())
            If value.Length = 4 Then
                m_DefaultGatewaySta = value
            Else
                MessageBox.Show("Error! Property DefaultGatewayStaBytArr : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
        End Set
    End Property
    Public Property DefaultGatewaySta() As String
        Get
            Return m_DefaultGatewaySta(0).ToString & "." & m_DefaultGatewaySta(1).ToString & "." & m_DefaultGatewaySta(2).ToString & "." & m_DefaultGatewaySta(3).ToString
        End Get
        Set(ByVal value As String)
            Dim arrValue() As String = value.Split(".")
            If arrValue.Length > 4 Then
                MessageBox.Show("Error! Property DefaultGatewaySta : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
            Dim i As Integer = 0
            For Each Num As String In arrValue
                Dim myNum As Integer
                If IsNumeric(Num) Then
                    myNum = Integer.Parse(Num)
                    If myNum >= 0 And myNum <= 255 Then
                        m_DefaultGatewaySta(i) = CByte(myNum)
                    End If
                Else
                    MessageBox.Show("Error! Property DefaultGatewaySta : Set value Incorrect(Input isn't Numeric).", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                i += 1
            Next
        End Set
    End Property

    Public Property NetmaskStaBytArr() As Byte()
        Get
            Return m_NetmaskSta
        End Get
        Set(ByVal value As Byte())
            If value.Length = 4 Then
                m_NetmaskSta = value
            Else
                MessageBox.Show("Error! Property NetmaskStaBytArr : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    Public Property NetmaskSta() As String
        Get
            Return m_NetmaskSta(0).ToString & "." & m_NetmaskSta(1).ToString & "." & m_NetmaskSta(2).ToString & "." & m_NetmaskSta(3).ToString
        End Get
        Set(ByVal value As String)
            Dim arrValue() As String = value.Split(".")
            If arrValue.Length > 4 Then
                MessageBox.Show("Error! Property NetmaskSta : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
            Dim i As Integer = 0
            For Each Num As String In arrValue
                Dim myNum As Integer
                If IsNumeric(Num) Then
                    myNum = Integer.Parse(Num)
                    If myNum >= 0 And myNum <= 255 Then
                        m_NetmaskSta(i) = CByte(myNum)
                    End If
                Else
                    MessageBox.Show("Error! Property NetmaskSta : Set value Incorrect(Input isn't Numeric).", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                i += 1
            Next
        End Set
    End Property

    Public Property PrimaryDNSServerStaBytArr() As Byte()
        Get
            Return m_PrimaryDNSServerSta
        End Get
        Set(ByVal value As Byte())
            If value.Length = 4 Then
                m_PrimaryDNSServerSta = value
            Else
                MessageBox.Show("Error! Property PrimaryDNSServerStaBytArr : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    Public Property PrimaryDNSServerSta() As String
        Get
            Return m_PrimaryDNSServerSta(0).ToString & "." & m_PrimaryDNSServerSta(1).ToString & "." & m_PrimaryDNSServerSta(2).ToString & "." & m_PrimaryDNSServerSta(3).ToString
        End Get
        Set(ByVal value As String)
            Dim arrValue() As String = value.Split(".")
            If arrValue.Length > 4 Then
                MessageBox.Show("Error! Property PrimaryDNSServerSta : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
            Dim i As Integer = 0
            For Each Num As String In arrValue
                Dim myNum As Integer
                If IsNumeric(Num) Then
                    myNum = Integer.Parse(Num)
                    If myNum >= 0 And myNum <= 255 Then
                        m_PrimaryDNSServerSta(i) = CByte(myNum)
                    End If
                Else
                    MessageBox.Show("Error! Property PrimaryDNSServerSta : Set value Incorrect(Input isn't Numeric).", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                i += 1
            Next
        End Set
    End Property

    Public Property SecondaryDNSServerStaBytArr() As Byte()
        Get
            Return m_SecondaryDNSServerSta
        End Get
        Set(ByVal value As Byte())
            If value.Length = 4 Then
                m_SecondaryDNSServerSta = value
            Else
                MessageBox.Show("Error! Property SecondaryDNSServerStaBytArr : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    Public Property SecondaryDNSServerSta() As String
        Get
            Return m_SecondaryDNSServerSta(0).ToString & "." & m_SecondaryDNSServerSta(1).ToString & "." & m_SecondaryDNSServerSta(2).ToString & "." & m_SecondaryDNSServerSta(3).ToString
        End Get
        Set(ByVal value As String)
            Dim arrValue() As String = value.Split(".")
            If arrValue.Length > 4 Then
                MessageBox.Show("Error! Property SecondaryDNSServerSta : Set value Incorrect(Dimension incorrect).", strErrTitle, MessageBoxButtons.OK)
                Exit Property
            End If
            Dim i As Integer = 0
            For Each Num As String In arrValue
                Dim myNum As Integer
                If IsNumeric(Num) Then
                    myNum = Integer.Parse(Num)
                    If myNum >= 0 And myNum <= 255 Then
                        m_SecondaryDNSServerSta(i) = CByte(myNum)
                    End If
                Else
                    MessageBox.Show("Error! Property SecondaryDNSServerSta : Set value Incorrect(Input isn't Numeric).", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                i += 1
            Next
        End Set
    End Property



    ''' <summary>
    ''' Reads 0x14 = 20 bytes: the five addresses the module reports, 4 bytes each, copied into the
    ''' status arrays. An empty reply returns False. Errors show messages the same way
    ''' ReadModuleConfig does.
    ''' </summary>
    Public Function ReadNetworkStatus() As Boolean 'Đọc cấu hình từ module
        Try
            Dim strRespond As String 'Store strRespond Reponse

            With Me
                strRespond = frmMain.CropSendCommand("R", "00C00014", 50) 'Request Respond 

                If strRespond = "" Then Return False    'check Failed Respond

                ' Copying into the getter's array changes the status field in place, and the
                ' configured addresses are left untouched.
                Array.ConstrainedCopy(HexSubBytArr(strRespond, 0, 4), 0, .LocalIPStaBytArr, 0, 4)
                Array.ConstrainedCopy(HexSubBytArr(strRespond, 4, 4), 0, .DefaultGatewayStaBytArr, 0, 4)
                Array.ConstrainedCopy(HexSubBytArr(strRespond, 8, 4), 0, .NetmaskStaBytArr, 0, 4)
                Array.ConstrainedCopy(HexSubBytArr(strRespond, 12, 4), 0, .PrimaryDNSServerStaBytArr, 0, 4)
                Array.ConstrainedCopy(HexSubBytArr(strRespond, 16, 4), 0, .SecondaryDNSServerStaBytArr, 0, 4)
            End With

            Return True
        Catch ex As Exception When Err.Number = 57
            MessageBox.Show("Error! Func ReadNetworkStatus : Error Connection.", "Error! - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Catch ex As Exception
            MessageBox.Show("Error! Func ReadNetworkStatus : " & ex.ToString, "Error! - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Writes 32 rows of 128 bytes, 4096 in total. Row n starts at byte n × 128, the number the
    ''' module commands use as that block's address: network 0x0080 is row 1, digital 0x0180 row 3,
    ''' analog 0x0200 rows 4 and 5, database 0x0680 row 13, scripts row 14, remote host row 15,
    ''' group row 16, scheduler 0x0900 row 18. Gaps and unused rows hold FF. FileMode.Create
    ''' replaces any existing file.
    ''' </summary>
    Public Function SaveHexFile(ByVal FileName As String) As Boolean ' luu gia tri vao db
        Dim ifsOut As IO.FileStream = Nothing
        Try
            ifsOut = IO.File.Open(FileName, IO.FileMode.Create)
            ' A single 128-byte row buffer is reused. The offset a counts bytes within the current
            ' row and is reset after each write.
            Dim arrTmp(127) As Byte 'temporary Array
            Dim bytArrTmp() As Byte
            Dim i, j, k As Integer  'Index of Array bytArrTmp() del
            Dim a As Integer  'Index of Array bytArrTmp()  Add

            '1. Header File
            a = 0
            i = 0
            ' Row 0: label 16, version 8, serial 4, MAC 6, 8 FF, the label again, 6 FF, then 64
            ' FF, which is 16 + 8 + 4 + 6 + 8 + 16 + 6 + 64 = 128. ReadHexFile takes the version
            ' from 16, the serial from 24 and the MAC from 28.
            Array.ConstrainedCopy(GetBytes("CL28", 16), 0, arrTmp, a, 16)
            a = a + 16
            i = i + 16  'Label file Identifier record typeID
            Array.ConstrainedCopy(GetBytes(Version, 8), 0, arrTmp, a, 8)
            a = a + 8
            i = i + 8
            Array.ConstrainedCopy(GetBytes(SerialNumber, 4), 0, arrTmp, a, 4)
            a = a + 4
            i = i + 4
            Array.ConstrainedCopy(MacAddressBytArr, 0, arrTmp, a, 6)
            a = a + 6
            i = i + 6

            bytArrTmp = {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
            Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 8)
            a = a + 8
            i = i + 8
            '// phai de stream co kich thuoc 128 byte de fill ky tu vao dai vi tri trong

            Array.ConstrainedCopy(GetBytes("CL28", 16), 0, arrTmp, a, 16)
            a = a + 16
            i = i + 16  'Label file Identifier record typeID

            bytArrTmp = {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
            Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 6)
            a = a + 6
            i = i + 6

            bytArrTmp = {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
            For k = 1 To 8
                Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 8)
                a = a + 8
                i = i + 8
            Next
            ' The fixed count of 128 writes the full row whatever a has reached. Array.Clear then
            ' zeroes the buffer for the next row.
            ifsOut.Write(arrTmp, 0, 128)   '128 (Dia chi fix)
            Array.Clear(arrTmp, 0, 128)
            a = 0

            '2. Dong 2 Network config
            Array.ConstrainedCopy(GetBytes("CL28", 16), 0, arrTmp, a, 16)
            a = a + 16
            i = i + 16  'Label file Identifier record typeID
            ' Row 1: the label fills the first 16 bytes, where the module's network block holds
            ' the host name, so the host name is not stored in this file. Then come five addresses
            ' at 16 to 35, the flags at 36 to 38, one FF, and 88 FF bytes: 16 + 20 + 3 + 1 + 88 =
            ' 128.
            Array.ConstrainedCopy(LocalIPBytArr, 0, arrTmp, a, 4)
            a = a + 4
            i = i + 4
            Array.ConstrainedCopy(DefaultGatewayBytArr, 0, arrTmp, a, 4)
            a = a + 4
            i = i + 4
            Array.ConstrainedCopy(NetmaskBytArr, 0, arrTmp, a, 4)
            a = a + 4
            i = i + 4
            Array.ConstrainedCopy(PrimaryDNSServerBytArr, 0, arrTmp, a, 4)
            a = a + 4
            i = i + 4
            Array.ConstrainedCopy(SecondaryDNSServerBytArr, 0, arrTmp, a, 4)
            a = a + 4
            i = i + 4

            ' Any value other than Disable is stored as 1.
            If Me.EnableDHCP = enmEnable.Disable Then
                arrTmp(a) = 0
            Else
                arrTmp(a) = 1
            End If
            a = a + 1
            i = i + 1
            If Me.EnableDNS = enmEnable.Disable Then
                arrTmp(a) = 0
            Else
                arrTmp(a) = 1
            End If
            a = a + 1
            i = i + 1
            If Me.EnableUserDNS = enmEnable.Disable Then
                arrTmp(a) = 0
            Else
                arrTmp(a) = 1
            End If
            a = a + 1
            i = i + 1

            bytArrTmp = {&HFF}
            Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 1)
            a = a + 1
            i = i + 1

            bytArrTmp = {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
            For k = 1 To 11
                Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 8)
                a = a + 8
                i = i + 8
            Next
            ifsOut.Write(arrTmp, 0, 128)   '128 (Dia chi fix)
            Array.Clear(arrTmp, 0, 128)
            a = 0
            ' Row 2 is all FF.
            bytArrTmp = {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
            For k = 1 To 16
                Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 8)
                a = a + 8
                i = i + 8
            Next
            ifsOut.Write(arrTmp, 0, 128)
            Array.Clear(arrTmp, 0, 128)
            a = 0 'reset arr Value

            ' Row 3 holds the two 64-byte digital records, in the same layout as the module write.
            ' Each record is written separately, so two records fill the row.
            For Each ctrlDi As clsDi In Me.Dis
                With ctrlDi
                    Array.ConstrainedCopy(GetBytes(.Name, 16), 0, arrTmp, a, 16)
                    a = a + 16
                    i = i + 16
                    Array.ConstrainedCopy(GetBytes(.Unit, 12), 0, arrTmp, a, 12)
                    a = a + 12
                    i = i + 12
                    arrTmp(a) = .Point
                    a = a + 1
                    i = i + 1
                    arrTmp(a) = .Type(clsDi.enmTypeMode.Module_)
                    a = a + 1
                    i = i + 1
                    ' Enable is stored as 1 or 0, followed by the fixed FF at offset 31.
                    If .Enable = True Then arrTmp(a) = &H1 Else arrTmp(a) = &H0
                    a = a + 1
                    i = i + 1
                    arrTmp(a) = &HFF
                    a = a + 1
                    i = i + 1
                    Array.ConstrainedCopy(GetBytes(.Multiply), 0, arrTmp, a, 4)
                    a = a + 4
                    i = i + 4
                    Array.ConstrainedCopy(GetBytes(.OnLabel, 12), 0, arrTmp, a, 12)
                    a = a + 12
                    i = i + 12
                    Array.ConstrainedCopy(GetBytes(.OffLabel, 12), 0, arrTmp, a, 12)
                    a = a + 12
                    i = i + 12

                    bytArrTmp = {&HFF, &HFF, &HFF, &HFF}
                    Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 4)
                    a = a + 4
                    i = i + 4

                End With            'ctrlDi
                ' Clearing all 128 bytes, though only 64 were used, gives each record a zeroed
                ' buffer.
                ifsOut.Write(arrTmp, 0, 64)
                Array.Clear(arrTmp, 0, 128)
                a = 0 'reset arr Value
            Next            ' Move sang ARR tiep theo

            ' Rows 4 and 5 hold the four 64-byte analog records, two per row.
            For Each ctrlAi As clsAi In Me.Ais
                With ctrlAi
                    Array.ConstrainedCopy(GetBytes(.Name, 16), 0, arrTmp, a, 16)
                    a = a + 16
                    i = i + 16
                    Array.ConstrainedCopy(GetBytes(.Unit, 12), 0, arrTmp, a, 12)
                    a = a + 12
                    i = i + 12
                    arrTmp(a) = .Point
                    a = a + 1
                    i = i + 1
                    arrTmp(a) = .Type(clsAi.enmTypeMode.Module_)
                    a = a + 1
                    i = i + 1
                    If .Enable = True Then arrTmp(a) = &H1 Else arrTmp(a) = &H0
                    a = a + 1
                    i = i + 1
                    arrTmp(a) = &HFF
                    a = a + 1
                    i = i + 1

                    Array.ConstrainedCopy(GetBytes(.MaxIn(True)), 0, arrTmp, a, 4)
                    a = a + 4
                    i = i + 4
                    Array.ConstrainedCopy(GetBytes(.MinIn(True)), 0, arrTmp, a, 4)
                    a = a + 4
                    i = i + 4
                    Array.ConstrainedCopy(GetBytes(.MaxScal), 0, arrTmp, a, 4)
                    a = a + 4
                    i = i + 4
                    Array.ConstrainedCopy(GetBytes(.MinScal), 0, arrTmp, a, 4)
                    a = a + 4
                    i = i + 4
                    Array.ConstrainedCopy(GetBytes(.Rterminator), 0, arrTmp, a, 4)
                    a = a + 4
                    i = i + 4
                    Array.ConstrainedCopy(GetBytes(.Span), 0, arrTmp, a, 4)
                    a = a + 4
                    i = i + 4
                    Array.ConstrainedCopy(GetBytes(.Zero), 0, arrTmp, a, 4)
                    a = a + 4
                    i = i + 4
                    Array.ConstrainedCopy(GetBytes(.Bias), 0, arrTmp, a, 4)
                    a = a + 4
                    i = i + 4

                End With        'ctrlAi
                ifsOut.Write(arrTmp, 0, 64)
                Array.Clear(arrTmp, 0, 128)
                a = 0 'reset arr Value
            Next        'Move sang ARR tiep theo

            '7. Dong 13 -> 19 Byte FF (16 Bytes FF)  (Name Di trong Modul - Khong lay)
            For k = 6 To 12
                ' The loop runs for k = 6 to 12, writing seven FF rows that cover bytes 768 to
                ' 1663, up to the database row at 1664 (0x0680).
                bytArrTmp = {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
                For j = 1 To 16
                    Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 8)
                    a = a + 8
                    i = i + 8
                Next
                ifsOut.Write(arrTmp, 0, 128)   '128 Dia chi fix
                Array.Clear(arrTmp, 0, 128)
                a = 0
            Next
            '8. Database Information
            Array.ConstrainedCopy(GetBytes(DatabasePath, 64), 0, arrTmp, a, 64)
            a = a + 64
            i = i + 64
            Array.ConstrainedCopy(GetBytes(DeviceName, 32), 0, arrTmp, a, 32)
            a = a + 32
            i = i + 32

            ' Row 13 so far: path 64 and device name 32. Then come six tag bytes, 2 FF, the 4-byte
            ' MaxTransferPerConnect and 20 FF bytes: 64 + 32 + 6 + 2 + 4 + 20 = 128.
            For j = 0 To 5
                arrTmp(a) = Me.TagNumbers(j)
                a = a + 1
                i = i + 1
            Next
            bytArrTmp = {&HFF, &HFF}  '2  byte
            Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 2)
            a = a + 2
            i = i + 2

            ' MaxTransferPerConnect starts at byte 104 of the row, the offset ReadHexFile reads it
            ' from.
            Array.ConstrainedCopy(GetBytes(MaxTransferPerConnect), 0, arrTmp, a, 4)
            a = a + 4
            i = i + 4

            bytArrTmp = {&HFF, &HFF, &HFF, &HFF} '4  byte
            For j = 1 To 5
                Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 4)
                a = a + 4
                i = i + 4
            Next

            ifsOut.Write(arrTmp, 0, 128)   '128 Dia chi fix
            Array.Clear(arrTmp, 0, 128)
            a = 0

            'Script 
            For Each strScript As String In {UploadDataScript, StepTestScript, SyncTimeScript, FutureAppScript}
                ' Row 14: four 32-byte script slots in the module order (upload, step test, sync
                ' time, future), 4 × 32 = 128.
                Array.ConstrainedCopy(GetBytes(strScript, 32), 0, arrTmp, a, 32)
                a = a + 32
                i = i + 32
            Next

            ifsOut.Write(arrTmp, 0, 128)   '128 Dia chi fix
            Array.Clear(arrTmp, 0, 128)
            a = 0
            'Remote Host
            Array.ConstrainedCopy(GetBytes(RemoteHostName, 32), 0, arrTmp, a, 32)
            a = a + 32
            i = i + 32

            ' Row 15 continues after the 32-byte host name. The 4-byte IP is repeated eight times
            ' (32 bytes), the 2-byte port eight times (16 bytes), then 48 FF: 32 + 32 + 16 + 48 =
            ' 128. ReadHexFile uses only the first copy of each.
            For j = 1 To 8
                Array.ConstrainedCopy(RemoteIPBytArr, 0, arrTmp, a, 4)
                a = a + 4
                i = i + 4
            Next
            For j = 1 To 8
                Array.ConstrainedCopy(GetBytes(RemotePort), 0, arrTmp, a, 2)
                a = a + 2
                i = i + 2
            Next

            bytArrTmp = {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
            For j = 1 To 6
                Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 8)
                a = a + 8
                i = i + 8
            Next
            ifsOut.Write(arrTmp, 0, 128)   '128 Dia chi fix
            Array.Clear(arrTmp, 0, 128)
            a = 0

            'dis enable khi = 1 cho phep dk du lieu vao bang
            Array.ConstrainedCopy(GetBytes(GroupName, 32), 0, arrTmp, a, 32)
            a = a + 32
            i = i + 32

            ' Row 16 continues after the 32-byte group name: key 16, table name 32, flag 1, then 7
            ' and 40 FF bytes, 32 + 16 + 32 + 1 + 47 = 128. TableName is stored as it is, even
            ' when AutoTableName is set.
            Array.ConstrainedCopy(GetBytes(GroupKey, 16), 0, arrTmp, a, 16)
            a = a + 16
            i = i + 16
            Array.ConstrainedCopy(GetBytes(TableName, 32), 0, arrTmp, a, 32)
            a = a + 32
            i = i + 32
            ' The auto-name flag at offset 80, the same offset as in the module's group block.
            arrTmp(a) = AutoTableName
            a = a + 1
            i = i + 1

            bytArrTmp = {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}  '7  byte
            Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 7)
            a = a + 7
            i = i + 7

            bytArrTmp = {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
            For j = 1 To 5
                Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 8)
                a = a + 8
                i = i + 8
            Next

            ifsOut.Write(arrTmp, 0, 128)   '128 Dia chi fix
            Array.Clear(arrTmp, 0, 128)
            a = 0

            'scheduler
            bytArrTmp = {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
            ' Row 17 is all FF.
            For j = 1 To 16
                Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 8)
                a = a + 8
                i = i + 8
            Next
            ifsOut.Write(arrTmp, 0, 128)   '128 Dia chi fix
            Array.Clear(arrTmp, 0, 128)
            a = 0

            ' Row 18: four 12-byte scheduler records at 0 to 47, 24 FF, the mask at 72, 24 packed
            ' times at 76 to 123, and 4 FF: 48 + 24 + 4 + 48 + 4 = 128. These are the offsets of
            ' the module's scheduler block.
            With Me.ScdAverageAi
                arrTmp(a) = .SchedulerMode
                a = a + 1
                i = i + 1
                arrTmp(a) = .DayOfWork
                a = a + 1
                i = i + 1

                Array.ConstrainedCopy(GetBytes(.RepeatingTime), 0, arrTmp, a, 2)
                a = a + 2
                i = i + 2
                Array.ConstrainedCopy(GetBytes(.intStartTime), 0, arrTmp, a, 4)
                a = a + 4
                i = i + 4
                Array.ConstrainedCopy(GetBytes(.intStopTime), 0, arrTmp, a, 4)
                a = a + 4
                i = i + 4

            End With

            With Me.ScdRecord
                arrTmp(a) = .SchedulerMode
                a = a + 1
                i = i + 1
                arrTmp(a) = .DayOfWork
                a = a + 1
                i = i + 1

                Array.ConstrainedCopy(GetBytes(.RepeatingTime), 0, arrTmp, a, 2)
                a = a + 2
                i = i + 2
                Array.ConstrainedCopy(GetBytes(.intStartTime), 0, arrTmp, a, 4)
                a = a + 4
                i = i + 4
                Array.ConstrainedCopy(GetBytes(.intStopTime), 0, arrTmp, a, 4)
                a = a + 4
                i = i + 4

            End With

            With Me.ScdUpload

                arrTmp(a) = .SchedulerMode
                a = a + 1
                i = i + 1
                arrTmp(a) = .DayOfWork
                a = a + 1
                i = i + 1

                Array.ConstrainedCopy(GetBytes(.RepeatingTime), 0, arrTmp, a, 2)
                a = a + 2
                i = i + 2
                Array.ConstrainedCopy(GetBytes(.intStartTime), 0, arrTmp, a, 4)
                a = a + 4
                i = i + 4
                Array.ConstrainedCopy(GetBytes(.intStopTime), 0, arrTmp, a, 4)
                a = a + 4
                i = i + 4

            End With

            With Me.ScdSyncTime
                arrTmp(a) = .SchedulerMode
                a = a + 1
                i = i + 1
                arrTmp(a) = .DayOfWork
                a = a + 1
                i = i + 1

                Array.ConstrainedCopy(GetBytes(.RepeatingTime), 0, arrTmp, a, 2)
                a = a + 2
                i = i + 2
                Array.ConstrainedCopy(GetBytes(.intStartTime), 0, arrTmp, a, 4)
                a = a + 4
                i = i + 4
                Array.ConstrainedCopy(GetBytes(.intStopTime), 0, arrTmp, a, 4)
                a = a + 4
                i = i + 4

            End With
            bytArrTmp = {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
            For j = 1 To 3
                Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 8)
                a = a + 8
                i = i + 8
            Next

            ' After 48 record bytes and 24 FF bytes, a is 72 here, matching the mask offset in the
            ' module block.
            Array.ConstrainedCopy(GetBytes(Me.CtrlAppointLst), 0, arrTmp, a, 4)
            a = a + 4
            i = i + 4

            'validtime
            For j = 0 To 23
                ' Each time is packed by DtmToUShtScd and takes two bytes, so the last time ends
                ' at 76 + 48 = 124.
                Array.ConstrainedCopy(GetBytes(Me.ushtValidTmNums(j)), 0, arrTmp, a, 2)
                a = a + 2
                i = i + 2
            Next

            bytArrTmp = {&HFF, &HFF, &HFF, &HFF}  '4  byte
            Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 4)
            a = a + 4
            i = i + 4
            ifsOut.Write(arrTmp, 0, 128)   '128 Dia chi fix
            Array.Clear(arrTmp, 0, 128)
            a = 0
            ' Rows 19 to 31, thirteen FF rows, bring the file to 32 × 128 = 4096 bytes.
            For k = 19 To 31
                bytArrTmp = {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
                For j = 1 To 16
                    Array.ConstrainedCopy(bytArrTmp, 0, arrTmp, a, 8)
                    a = a + 8
                    i = i + 8
                Next
                ifsOut.Write(arrTmp, 0, 128)   '128 Dia chi fix
                Array.Clear(arrTmp, 0, 128)
                a = 0
            Next

            ' The stream is closed before returning True, so the file is complete on success.
            ifsOut.Close()

            ifsOut = Nothing
            Return True
        Catch ex As Exception
            ' Closing here releases the file, and any bytes already written stay in it.
            If Not IsNothing(ifsOut) Then
                ifsOut.Close()
            End If
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Reads a file in SaveHexFile's layout row by row into one 128-byte buffer, reading past the
    ''' FF rows to skip them. Values go through the properties, so strings are truncated and flags
    ''' checked as in the other readers. Any exception, such as a missing file, closes the stream
    ''' and returns False, and fields already set stay changed.
    ''' </summary>
    Public Function ReadHexFile(ByVal FileName As String) As Boolean 'Tra ve value
        Dim ifsIn As IO.FileStream = Nothing
        Try
            ifsIn = IO.File.Open(FileName, IO.FileMode.Open, IO.FileAccess.Read)
            Dim arrTmp(127) As Byte
            Dim i As Integer = 0

            ' Row 0. Each later Read overwrites the same buffer from its start.
            ifsIn.Read(arrTmp, 0, 128)
            i = 0
            'Header File 28Byte (Cai nay da cong vao header file khong can)
            i = i + 16
            ' The 16-byte label is skipped without being checked.
            Me.Version = Func.ToStr(arrTmp, i, 8)
            i = i + 8
            Me.SerialNumber = Func.ToStr(arrTmp, i, 4)
            i = i + 4
            ' The MAC is copied into the array the getter returns, which is the field itself.
            Array.ConstrainedCopy(arrTmp, i, Me.MacAddressBytArr, 0, 6)
            i = i + 6
            ifsIn.Read(arrTmp, 0, 128)
            i = 0
            '1. Dong 2 Network Config 32byte 
            i = i + 16
            ' Row 1: the label is skipped, so the addresses start at offset 16.
            Array.ConstrainedCopy(arrTmp, i, Me.LocalIPBytArr, 0, 4)
            i = i + 4
            Array.ConstrainedCopy(arrTmp, i, Me.DefaultGatewayBytArr, 0, 4)
            i = i + 4
            Array.ConstrainedCopy(arrTmp, i, Me.NetmaskBytArr, 0, 4)
            i = i + 4
            Array.ConstrainedCopy(arrTmp, i, Me.PrimaryDNSServerBytArr, 0, 4)
            i = i + 4
            Array.ConstrainedCopy(arrTmp, i, Me.SecondaryDNSServerBytArr, 0, 4)
            i = i + 4
            ' 0 means Disable, and any other byte, FF included, means Enable.
            If arrTmp(i) = 0 Then
                Me.EnableDHCP = enmEnable.Disable
            Else
                Me.EnableDHCP = enmEnable.Enable
            End If
            i = i + 1
            If arrTmp(i) = 0 Then
                Me.EnableDNS = enmEnable.Disable
            Else
                Me.EnableDNS = enmEnable.Enable
            End If
            i = i + 1
            If arrTmp(i) = 0 Then
                Me.EnableUserDNS = enmEnable.Disable
            Else
                Me.EnableUserDNS = enmEnable.Enable
            End If
            i = i + 1

            ' Row 2, all FF, is read and thrown away.
            ifsIn.Read(arrTmp, 0, 128)
            Dim j As Integer

            For Each ctrlDi As clsDi In Me.Dis ' & byte type
                ' Each digital record is read as 64 bytes into the start of the buffer, so the two
                ' reads use up row 3.
                ifsIn.Read(arrTmp, 0, 64)
                i = 0
                With ctrlDi
                    .Name = Func.ToStr(arrTmp, i, 16)
                    i = i + 16
                    .Unit = Func.ToStr(arrTmp, i, 12)
                    i = i + 12
                    .Point = arrTmp(i)
                    i = i + 1
                    .Type(clsDi.enmTypeMode.Module_) = arrTmp(i)
                    i = i + 1
                    ' Only the byte value 1 enables the channel. A 0, an FF or any other value
                    ' disables it.
                    If arrTmp(i) = 1 Then
                        .Enable = True
                    Else
                        .Enable = False
                    End If
                    ' Skips the enable byte and the fixed FF at offset 31, so the multiplier is
                    ' read from 32.
                    i = i + 2
                    .Multiply = Func.ToSng(arrTmp, i)
                    i = i + 4
                    .OnLabel = Func.ToStr(arrTmp, i, 12)
                    i = i + 12
                    .OffLabel = Func.ToStr(arrTmp, i, 12)
                    i = i + 12
                    '// train 4 byte ff ko can doc
                End With            'ctrlDi

            Next
            For Each ctrlAi As clsAi In Me.Ais
                ' Four 64-byte reads use up rows 4 and 5.
                ifsIn.Read(arrTmp, 0, 64)
                i = 0
                With ctrlAi
                    ' Type first: setting it resets the channel's other fields to the type's defaults.
                    .Type(clsAi.enmTypeMode.Module_) = arrTmp(29)
                    .Name = Func.ToStr(arrTmp, i, 16)
                    i = i + 16
                    .Unit = Func.ToStr(arrTmp, i, 12)
                    i = i + 12
                    .Point = arrTmp(i)
                    i = i + 1
                    ' Skips the type byte, which was already taken from offset 29 above.
                    i = i + 1
                    If arrTmp(i) = 1 Then
                        .Enable = True
                    Else
                        .Enable = False
                    End If
                    i = i + 2
                    .MaxIn(True) = Func.ToSng(arrTmp, i)
                    i = i + 4
                    .MinIn(True) = Func.ToSng(arrTmp, i)
                    i = i + 4
                    .MaxScal = Func.ToSng(arrTmp, i)
                    i = i + 4
                    .MinScal = Func.ToSng(arrTmp, i)
                    i = i + 4
                    .Rterminator = Func.ToSng(arrTmp, i)
                    i = i + 4
                    .Span = Func.ToSng(arrTmp, i)
                    i = i + 4
                    .Zero = Func.ToSng(arrTmp, i)
                    i = i + 4
                    .Bias = Func.ToSng(arrTmp, i)
                    i = i + 4
                    '//train 4 byte ff ko can doc

                End With            'ctrlAi
            Next
            '7. Dong 13 -> 19 Byte FF (16 Bytes FF)  (Name Di trong Modul - Khong lay)
            Dim k As Integer
            For k = 6 To 12
                ' Rows 6 to 12 are read and thrown away.
                ifsIn.Read(arrTmp, 0, 128)
            Next
            'Doc database
            ifsIn.Read(arrTmp, 0, 128)
            i = 0
            ' Row 13 has the same field offsets SaveHexFile wrote: path 0, device 32, tags 96 to
            ' 101.
            Me.DatabasePath = Func.ToStr(arrTmp, i, 64)
            i = i + 64
            Me.DeviceName = Func.ToStr(arrTmp, i, 32)
            i = i + 32
            For j = 0 To 5
                Me.TagNumbers(j) = arrTmp(i)
                i = i + 1
            Next
            i = i + 2 'bo qua 2 byte FF
            ' Read from offset 104, after 64 + 32 + 6 + 2 bytes. No other reader in this class
            ' sets MaxTransferPerConnect.
            Me.MaxTransferPerConnect = Func.ToUInt32(arrTmp, i)
            i = i + 4

            ' Four 32-byte slots: the upload, step-test, sync-time and future scripts.
            ifsIn.Read(arrTmp, 0, 128)
            i = 0
            Me.UploadDataScript = Func.ToStr(arrTmp, i, 32)
            i = i + 32
            Me.StepTestScript = Func.ToStr(arrTmp, i, 32)
            Me.SyncTimeScript = Func.ToStr(arrTmp, i + 32, 32)
            Me.FutureAppScript = Func.ToStr(arrTmp, i + 64, 32)

            ifsIn.Read(arrTmp, 0, 128)
            i = 0
            Me.RemoteHostName = Func.ToStr(arrTmp, i, 32)
            i = i + 32
            ' Only the first of the eight IP copies is read. The loop then steps past all eight,
            ' to offset 64, where the first port copy is read.
            Array.ConstrainedCopy(arrTmp, i, Me.RemoteIPBytArr, 0, 4)
            For j = 1 To 8
                i = i + 4
            Next
            ' The port goes through its setter, so a stored 0 shows a message and the old port is
            ' kept.
            Me.RemotePort = Func.ToUInt16(arrTmp, i)
            For j = 1 To 8
                i = i + 2
            Next
            ifsIn.Read(arrTmp, 0, 128)
            i = 0
            Me.GroupName = Func.ToStr(arrTmp, i, 32)
            i = i + 32

            Me.GroupKey = Func.ToStr(arrTmp, i, 16)
            i = i + 16
            Me.TableName = Func.ToStr(arrTmp, i, 32)
            i = i + 32
            Me.AutoTableName = arrTmp(i)
            i = i + 1
            ' Row 17, all FF, is read and skipped.
            ifsIn.Read(arrTmp, 0, 128)

            'doc schedule
            ifsIn.Read(arrTmp, 0, 128) 'reset lai dia chi
            ' Row 18: the scheduler records are at offsets 0, 12, 24 and 36, in the order written.
            i = 0
            With Me.ScdAverageAi

                .SchedulerMode = CType(arrTmp(i), clsScheduler.enmSchedulerMode)
                i = i + 1
                .DayOfWork = arrTmp(i)
                i = i + 1
                .RepeatingTime = Func.ToUInt16(arrTmp, i)
                i = i + 2
                ' Start and stop are read as unsigned 4-byte values and converted to Integer for
                ' intStartTime and intStopTime.
                .intStartTime = CType(Func.ToUInt32(arrTmp, i), Integer)
                i = i + 4
                .intStopTime = CType(Func.ToUInt32(arrTmp, i), Integer)
                i = i + 4
            End With

            With Me.ScdRecord

                .SchedulerMode = CType(arrTmp(i), clsScheduler.enmSchedulerMode)
                i = i + 1
                .DayOfWork = arrTmp(i)
                i = i + 1
                .RepeatingTime = Func.ToUInt16(arrTmp, i)
                i = i + 2
                .intStartTime = CType(Func.ToUInt32(arrTmp, i), Integer)
                i = i + 4
                .intStopTime = CType(Func.ToUInt32(arrTmp, i), Integer)
                i = i + 4
            End With

            With Me.ScdUpload

                .SchedulerMode = CType(arrTmp(i), clsScheduler.enmSchedulerMode)
                i = i + 1
                .DayOfWork = arrTmp(i)
                i = i + 1
                .RepeatingTime = Func.ToUInt16(arrTmp, i)
                i = i + 2
                .intStartTime = CType(Func.ToUInt32(arrTmp, i), Integer)
                i = i + 4
                .intStopTime = CType(Func.ToUInt32(arrTmp, i), Integer)
                i = i + 4
            End With

            With Me.ScdSyncTime
                .SchedulerMode = CType(arrTmp(i), clsScheduler.enmSchedulerMode)
                i = i + 1
                .DayOfWork = arrTmp(i)
                i = i + 1
                .RepeatingTime = Func.ToUInt16(arrTmp, i)
                i = i + 2
                .intStartTime = CType(Func.ToUInt32(arrTmp, i), Integer)
                i = i + 4
                .intStopTime = CType(Func.ToUInt32(arrTmp, i), Integer)
                i = i + 4
            End With

            ' After four 12-byte records i is 48. Skipping the 24 FF bytes brings it to 72, the
            ' offset of the mask.
            i = i + 24 'chinh lai - cu the: 3 unsigned integer bo qua ffffffff

            'reset flag sync time
            arrTmp(i) = CByte(0)
            ' The byte at offset 72 was zeroed in the buffer just before this conversion, so the
            ' bits stored in that byte of the file always read as cleared.
            Me.CtrlAppointLst = CType(Func.ToUInt32(arrTmp, i), Integer)
            i = i + 4

            'valid count
            For j = 0 To 23
                ' Times come from 76 + 2 × j and are unpacked onto s_MinDate by the indexed
                ' setter.
                Me.ushtValidTmNums(j) = Func.ToUInt16(arrTmp, i)
                i = i + 2
            Next
            ifsIn.Close()
            ifsIn = Nothing
            Return True
        Catch ex As Exception
            ' The stream is closed before returning False, and fields already assigned keep their
            ' values.
            If Not IsNothing(ifsIn) Then
                ifsIn.Close()
            End If
            Return False
        End Try

    End Function


#End Region

#End Region

End Class
