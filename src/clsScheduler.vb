''' <summary>
''' Holds one schedule's settings: a mode, a repeat interval, start and stop times and a byte of bit
''' flags, and range checks that show bad values in a message box and keep the old value. Start and
''' stop times are stored as DateTime and also exposed as packed Int32 values through intStartTime
''' and intStopTime. Those two properties convert with DateToIntScd and IntScdToDate on every get
''' and set, so both views share the same two fields. The default Item property reads and writes
''' single bits of DayOfWork, and strErrTitle is the caption of every error message box.
''' </summary>
Public Class clsScheduler
    Inherits System.Object
    '------
    Protected strErrTitle As String = "Error!  Obj " & Me.ToString & " - " & frmMain.ProgramName
    Public Enum enmSchedulerMode As Byte
        Continuous = 0
        Scheduler = 1
        Appointment = 2
    End Enum
    Private m_SchedulerMode As enmSchedulerMode

    ''' <summary>
    ''' Bit flags addressed by index through the default Item property, so setting DayOfWork
    ''' replaces all of them at once.
    ''' </summary>
    Private m_DayOfWork As Byte = 0
    Private m_RepeatingTime As UInt16 = 60
    Private m_StartTime As DateTime = clsDataCfg.s_MinDate
    Private m_StopTime As DateTime = clsDataCfg.s_MinDate
    '-------
    Public Property intStartTime() As Int32
        Get
            Return DateToIntScd(m_StartTime)
        End Get
        Set(ByVal Value As Int32)
            m_StartTime = IntScdToDate(Value)
        End Set
    End Property

    Public Property intStopTime() As Int32
        Get
            Return DateToIntScd(m_StopTime)
        End Get
        Set(ByVal Value As Int32)
            m_StopTime = IntScdToDate(Value)
        End Set
    End Property


    '  Second : 6 bit            (00-63)      0x0000003F
    '  Minute : 6 bit            (00-63)      0x00000FC0
    '  Hour   : 5 bit            (00-31)      0x0001F000
    '  Day    : 5 bit            (00-31)      0x003E0000
    '  Month  : 4 bit            (00-15)      0x03C00000
    '  Year   : 6 bit            (00-63)      0xFC000000
    Private Function DateToIntScd(ByVal dtmIn As Date) As Int32
        ' Fields are ORed into disjoint bit ranges. For seconds 45, minutes 30, hour 10, day 15,
        ' month 3 and year 2024 the parts are 45, 1920, 40960, 1966080, 12582912 and 24 << 26 =
        ' 1610612736, which sum to 1625204653.
        Dim savTime, savHour, savDay, savMonth, savYear As Int32
        '--
        ' bit 0 - 11
        savTime = dtmIn.Second
        savTime = savTime Or (dtmIn.Minute << 6)
        '-
        savHour = dtmIn.Hour << 12 ' bit 12 - 16
        savDay = dtmIn.Day << 17 ' bit 17 - 21
        savMonth = dtmIn.Month << 22 ' bit 22 - 25
        ' The year is kept as an offset from 2000 in the top 6 bits. From offset 32 on, this
        ' reaches bit 31, so the packed value is negative.
        savYear = (dtmIn.Year - 2000) << 26
        '----
        Return savTime Or savHour Or savDay Or savMonth Or savYear
        '----

    End Function

    ''' <summary>
    ''' Reverses DateToIntScd.
    ''' </summary>
    Private Function IntScdToDate(ByVal scdTime As Int32) As DateTime
        Dim ScdSec As Int32 = &H3F
        Dim ScdMin As Int32 = &HFC0
        Dim ScdHour As Int32 = &H1F000
        Dim ScdDay As Int32 = &H3E0000
        Dim ScdMonth As Int32 = &H3C00000
        Dim ScdYear As Int32 = &HFC000000
        '---
        ScdSec = ScdSec And scdTime
        '--
        ScdMin = (ScdMin And scdTime) >> 6
        ScdHour = (ScdHour And scdTime) >> 12
        ScdDay = (ScdDay And scdTime) >> 17
        ScdMonth = (ScdMonth And scdTime) >> 22
        ' &HFC000000 is a negative Int32, so the arithmetic right shift copies the sign bit down.
        ' And &H3F keeps only the 6 year bits before 2000 is added back.
        ScdYear = (((ScdYear And scdTime) >> 26) And &H3F) + 2000
        ' Fields that form no valid date make the Date constructor throw, such as the month 0 and
        ' day 0 decoded from a packed value of 0.
        Return New Date(ScdYear, ScdMonth, ScdDay, ScdHour, ScdMin, ScdSec, 0)
    End Function

    Public Property StopTime() As DateTime
        Get
            Return m_StopTime
        End Get
        Set(ByVal value As DateTime)
            m_StopTime = value
        End Set
    End Property

    Public Property StartTime() As DateTime
        Get
            Return m_StartTime
        End Get
        Set(ByVal Value As DateTime)
            m_StartTime = Value
        End Set
    End Property

    Public Property RepeatingTime() As UInt16
        Get
            Return m_RepeatingTime
        End Get
        Set(ByVal Value As UInt16)
            ' The upper bound always holds for a UInt16, so only 0 is rejected and the previous
            ' interval stays.
            If Value >= 1 And Value <= UInt16.MaxValue Then
                m_RepeatingTime = Value
            Else
                MessageBox.Show("Error! Property RepeatingTime : " & "set value out of range = " & Value.ToString, strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property

    Public Property DayOfWork() As Byte
        Get
            Return m_DayOfWork
        End Get
        Set(ByVal Value As Byte)
            m_DayOfWork = Value
        End Set
    End Property

    Default Public Property Item(ByVal index As Integer) As Boolean
        Get
            ' index picks one bit of DayOfWork, so index 3 tests mask 8. An index of 8 or more
            ' yields 256 or more, which CByte cannot hold, so it throws.
            If (m_DayOfWork And CByte(2 ^ index)) = CByte(2 ^ index) Then
                Return True
            End If
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                m_DayOfWork = m_DayOfWork Or CType((2 ^ index), Byte)
            ElseIf Not Value Then
                ' Not on the Byte mask clears only that bit, so index 3 ANDs with 247.
                m_DayOfWork = m_DayOfWork And (Not CType((2 ^ index), Byte))
            End If
        End Set
    End Property

    Public Property SchedulerMode() As enmSchedulerMode
        Get
            Return m_SchedulerMode
        End Get
        Set(ByVal Value As enmSchedulerMode)
            ' The enum's underlying type is Byte, so a value above 2 cast into it lands in the
            ' Else branch and leaves the mode unchanged.
            If Value >= enmSchedulerMode.Continuous And Value <= enmSchedulerMode.Appointment Then
                m_SchedulerMode = Value
            Else
                MessageBox.Show("Error! Property SchedulerMode : Set value Out Of Range = " & Value.ToString, strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property

End Class
