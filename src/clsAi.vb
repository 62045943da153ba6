''' <summary>
''' Models one analog input channel of a device: its signal type, decimal places, input and scale
''' ranges, terminating resistance, enable flag, zero, span and bias calibration, and last reading.
''' A shared table, refilled by every constructor, supplies each type's default unit, decimals and
''' limits, and every accepted change through the Type property reapplies them via SetDefault. Each
''' channel owns a 64-byte block at 512 + 64 × Order; WrBeforeCal writes bytes 28 to 63 of it and
''' IsSameAi reads the block back to compare. Zero, span and bias spinners come from the channel's
''' calibration form, while point and enable controls must be supplied through the Define methods
''' before their Refresh methods run.
''' </summary>
Public Class clsAi

    ''' <summary>
    ''' Field initializers run before the constructor sets m_OrderShow, so OrderShowStr yields "0"
    ''' here; the constructor rebuilds this title once the order is known.
    ''' </summary>
    Protected strErrTitle As String = "Error!  Obj " & Me.ToString & OrderShowStr & " - " & frmMain.ProgramName

    ''' <summary>
    ''' Shared lookup of per-type defaults indexed by enmAiType, 27 rows from NotUse (0) to
    ''' Gain_1_Type (26); it holds only zeros and Nothing until the first constructor fills it, so
    ''' BaseMaxIn, BaseMinIn and SetDefault give real values only after an instance exists.
    ''' </summary>
    Public Shared SelectAiCmb(enmAiType.Gain_1_Type) As stcAlgSelect
    ''' <summary>
    ''' One table row: display name, its own enum value, default unit, default decimal places for
    ''' range and calibration values (used as BasePoint), and default upper and lower limits.
    ''' </summary>
    Public Structure stcAlgSelect
        Dim name As String
        Dim type As enmAiType
        Dim unit As String
        Dim point As Byte
        Dim max As Single
        Dim min As Single
    End Structure
    ''' <summary>
    ''' Values are contiguous and grouped: thermocouples 1–7, copper and platinum 8–10, resistance
    ''' 11–13, millivolt and volt 14–19, current 20–22, gain 23–26. The constructor's For loops and
    ''' the range cases in Type and SetDefault depend on this order, and TypeStr turns these names
    ''' into display text.
    ''' </summary>
    Public Enum enmAiType As Byte
        NotUse = 0
        TC_Type_R = 1
        TC_Type_S = 2
        TC_Type_K = 3
        TC_Type_E = 4
        TC_Type_J = 5
        TC_Type_T = 6
        TC_Type_B = 7
        Cu_10 = 8
        Pt_100 = 9
        Pt_1000 = 10
        _0q600_Ohm = 11
        _0q1200_Ohm = 12
        _0q4000_Ohm = 13
        _0q80mV = 14
        _0q150mV = 15
        _0q1V = 16
        _0q5V = 17
        _0q15V = 18
        _0q30V = 19
        _4q20mA = 20
        _0q20mA = 21
        _0q40mA = 22
        Gain_8_Type = 23
        Gain_4_Type = 24
        Gain_2_Type = 25
        Gain_1_Type = 26
    End Enum
    ''' <summary>
    ''' Picks the numbering the Type property reads or writes: the Display index, the plain enum
    ''' value, or the Module_ code stored in the device block.
    ''' </summary>
    Public Enum enmTypeMode As Byte
        Display
        Direct
        Module_
    End Enum

    Protected m_Order As Byte      ' number order in disp
    Protected m_OrderShow As Byte  ' number order for show in interface
    Protected m_Name As String
    Protected m_Unit As String

    ''' <summary>
    ''' Byte address of this channel's 64-byte configuration block, set to 512 + 64 × Order in the
    ''' constructor.
    ''' </summary>
    Dim m_StartAddress As UInt16
    ''' <summary>
    ''' Address of the channel's 4-byte value slot, 352 + 4 × Order.
    ''' </summary>
    Dim m_StartValueAddress As UInt16


    Protected m_BasePoint As Byte    ' Max Point for Max-Min
    ''' <summary>
    ''' Decimal places for the displayed reading and the scale limits, kept within 0 to 4 by Point.
    ''' </summary>
    Protected m_Point As Byte
    Protected m_Type As enmAiType

    ''' <summary>
    ''' Input range limits; writing them through MaxIn or MinIn with SetDirect False also clears the
    ''' calibration.
    ''' </summary>
    Protected m_MaxIn As Single
    Protected m_MinIn As Single
    ''' <summary>
    ''' Scaled output range, formatted with m_Point decimals.
    ''' </summary>
    Protected m_MaxScal As Single
    Protected m_MinScal As Single
    ''' <summary>
    ''' Terminating resistance; SetDefault makes it 250 for the current types and 0 for all others,
    ''' and RterStr shows it only where IsVisibleRter is True.
    ''' </summary>
    Protected m_Rterminator As Single

    ''' <summary>
    ''' Last reading; ValueStr turns magnitudes of 9999900 or more into OVR or UDR.
    ''' </summary>
    Protected m_Value As Single
    ''' <summary>
    ''' Calibration values, stored at block offsets 56, 52 and 60 and cleared whenever the type or
    ''' input range is changed through the setters.
    ''' </summary>
    Protected m_Zero As Single
    Protected m_Span As Single
    Protected m_Bias As Single
    Protected m_Enable As Boolean

    Protected m_BaseName As String
    Protected m_BaseNameShow As String
    Protected m_DataConfigRef As clsDataCfg

    ''' <summary>
    ''' The point and enable controls are assigned only by the Define methods; the zero, span and
    ''' bias spinners are taken from the calibration form in the constructor.
    ''' </summary>
    Protected nudPoint As NumericUpDown
    Protected nudPoint2 As NumericUpDown
    Protected nudZero As NumericUpDown
    Protected nudSpan As NumericUpDown
    Protected nudBias As NumericUpDown
    Protected chkEnb As CheckBox
    Protected chkEnb2 As CheckBox

    ''' <summary>
    ''' One calibration form per channel, built in the constructor with this object and exposed
    ''' through frmAdvCbr.
    ''' </summary>
    Dim m_frmAdvCbr As frmAiCalibrate

    ''' <summary>
    ''' Layout shared by all channels: configuration blocks start at 512 and are 64 bytes each,
    ''' value slots start at 352.
    ''' </summary>
    Private Shared s_StartAddress As UInt16 = 512
    Private Shared s_SizeAddress As UInt16 = 64
    Private Shared s_StartValueAddress As UInt16 = 352

    ''' <summary>
    ''' Sets neutral defaults, derives names and addresses from Order, refills the shared type table
    ''' and binds the calibration spinners; Order 2 gives OrderShow 3, BaseName "Ai2" and
    ''' BaseNameShow "Ai3".
    ''' </summary>
    Public Sub New(ByVal Order As Byte, ByRef DataConfigRef As clsDataCfg)
        m_Name = ""
        m_Unit = ""

        m_BasePoint = 0
        m_Point = 0

        m_Type = enmAiType.NotUse
        m_MaxIn = 0
        m_MinIn = 0
        m_MaxScal = 0
        m_MinScal = 0
        m_Rterminator = 0

        m_Value = 0
        m_Zero = 0
        m_Span = 0
        m_Bias = 0
        m_Enable = False

        m_BaseName = "Ai"
        m_BaseNameShow = "Ai"
        m_StartAddress = s_StartAddress
        m_StartValueAddress = s_StartValueAddress
        ' Created before the With block further down, which reads this form's spinners.
        m_frmAdvCbr = New frmAiCalibrate(Me)

        m_Order = Order
        ' Numbering shown to users starts at 1, so channel Order 0 appears as Ai1.
        m_OrderShow = Order + 1
        strErrTitle = "Error!  Obj " & Me.ToString & OrderShowStr & " - " & frmMain.ProgramName
        m_BaseName = "Ai" & Order.ToString
        m_BaseNameShow = "Ai" & m_OrderShow.ToString
        m_DataConfigRef = DataConfigRef


        ' Every instance rewrites the whole shared table with the same constants, so creating
        ' another channel leaves the values seen by earlier ones unchanged.
        SelectAiCmb(enmAiType.NotUse).name = "Not Use"
        SelectAiCmb(enmAiType.TC_Type_R).name = "TC Type R"
        SelectAiCmb(enmAiType.TC_Type_S).name = "TC Type S"
        SelectAiCmb(enmAiType.TC_Type_K).name = "TC Type K"
        SelectAiCmb(enmAiType.TC_Type_E).name = "TC Type E"
        SelectAiCmb(enmAiType.TC_Type_J).name = "TC Type J"
        SelectAiCmb(enmAiType.TC_Type_T).name = "TC Type T"
        SelectAiCmb(enmAiType.TC_Type_B).name = "TC Type B"
        SelectAiCmb(enmAiType.Cu_10).name = "Cu 10"
        SelectAiCmb(enmAiType.Pt_100).name = "Pt 100"
        SelectAiCmb(enmAiType.Pt_1000).name = "Pt 1000"
        SelectAiCmb(enmAiType._0q600_Ohm).name = "0 - 600 Ohm"
        SelectAiCmb(enmAiType._0q1200_Ohm).name = "0 - 1.2K Ohm"
        SelectAiCmb(enmAiType._0q4000_Ohm).name = "0 - 4K Ohm"
        SelectAiCmb(enmAiType._0q80mV).name = "0 - 80mV"
        SelectAiCmb(enmAiType._0q150mV).name = "0 - 150mV"
        SelectAiCmb(enmAiType._0q1V).name = "0 - 1V"
        SelectAiCmb(enmAiType._0q5V).name = "0 - 5V"
        SelectAiCmb(enmAiType._0q15V).name = "0 - 15V"
        SelectAiCmb(enmAiType._0q30V).name = "0 - 30V"
        SelectAiCmb(enmAiType._4q20mA).name = "4 - 20mA"
        SelectAiCmb(enmAiType._0q20mA).name = "0 - 20mA"
        SelectAiCmb(enmAiType._0q40mA).name = "0 - 40mA"
        SelectAiCmb(enmAiType.Gain_8_Type).name = "Gain 8 Type"
        SelectAiCmb(enmAiType.Gain_4_Type).name = "Gain 4 Type"
        SelectAiCmb(enmAiType.Gain_2_Type).name = "Gain 2 Type"
        SelectAiCmb(enmAiType.Gain_1_Type).name = "Gain 1 Type"

        ' Each row's type field receives its own index, 0 through 26.
        For i = enmAiType.NotUse To enmAiType.Gain_1_Type
            SelectAiCmb(i).type = i
        Next

        SelectAiCmb(enmAiType.NotUse).unit = ""
        ' Relies on the enum order: TC_Type_R through Pt_1000 (1 to 10) all use degrees "C".
        For i = enmAiType.TC_Type_R To enmAiType.Pt_1000
            SelectAiCmb(i).unit = "C"
        Next
        For i = enmAiType._0q600_Ohm To enmAiType._0q4000_Ohm
            SelectAiCmb(i).unit = "Ohm"
        Next
        SelectAiCmb(enmAiType._0q80mV).unit = "mV"
        SelectAiCmb(enmAiType._0q150mV).unit = "mV"

        For i = enmAiType._0q1V To enmAiType._0q30V
            SelectAiCmb(i).unit = "V"
        Next
        For i = enmAiType._4q20mA To enmAiType._0q40mA
            SelectAiCmb(i).unit = "mA"
        Next
        For i = enmAiType.Gain_8_Type To enmAiType.Gain_1_Type
            SelectAiCmb(i).unit = "Unit"
        Next

        ' The point column is the decimal count for range values, e.g. 0 - 1V gets 4, so its
        ' spinners step by 0.0001, while thermocouples R, S, B and Cu 10 get 0.
        For i = enmAiType.NotUse To enmAiType.TC_Type_S
            SelectAiCmb(i).point = 0
        Next
        For i = enmAiType.TC_Type_K To enmAiType.TC_Type_T
            SelectAiCmb(i).point = 1
        Next
        SelectAiCmb(enmAiType.TC_Type_B).point = 0
        SelectAiCmb(enmAiType.Cu_10).point = 0
        For i = enmAiType.Pt_100 To enmAiType.Pt_1000
            SelectAiCmb(i).point = 1
        Next
        SelectAiCmb(enmAiType._0q600_Ohm).point = 2
        SelectAiCmb(enmAiType._0q1200_Ohm).point = 1
        SelectAiCmb(enmAiType._0q4000_Ohm).point = 1
        SelectAiCmb(enmAiType._0q80mV).point = 3
        SelectAiCmb(enmAiType._0q150mV).point = 2
        SelectAiCmb(enmAiType._0q1V).point = 4
        SelectAiCmb(enmAiType._0q5V).point = 3
        SelectAiCmb(enmAiType._0q15V).point = 3
        SelectAiCmb(enmAiType._0q30V).point = 2
        SelectAiCmb(enmAiType._4q20mA).point = 3
        SelectAiCmb(enmAiType._0q20mA).point = 3
        SelectAiCmb(enmAiType._0q40mA).point = 3
        SelectAiCmb(enmAiType.Gain_8_Type).point = 3
        SelectAiCmb(enmAiType.Gain_4_Type).point = 3
        SelectAiCmb(enmAiType.Gain_2_Type).point = 3
        SelectAiCmb(enmAiType.Gain_1_Type).point = 3

        ' The max and min columns feed BaseMaxIn, BaseMinIn and SetDefault's input and scale
        ' ranges; 4 - 20mA is the only signal type whose lower limit is above 0.
        SelectAiCmb(enmAiType.NotUse).max = 0
        SelectAiCmb(enmAiType.TC_Type_R).max = 1700
        SelectAiCmb(enmAiType.TC_Type_S).max = 1700
        SelectAiCmb(enmAiType.TC_Type_K).max = 1300
        SelectAiCmb(enmAiType.TC_Type_E).max = 1000
        SelectAiCmb(enmAiType.TC_Type_J).max = 700
        SelectAiCmb(enmAiType.TC_Type_T).max = 400
        SelectAiCmb(enmAiType.TC_Type_B).max = 1800
        SelectAiCmb(enmAiType.Cu_10).max = 150
        SelectAiCmb(enmAiType.Pt_100).max = 800
        SelectAiCmb(enmAiType.Pt_1000).max = 800
        SelectAiCmb(enmAiType._0q600_Ohm).max = 600
        SelectAiCmb(enmAiType._0q1200_Ohm).max = 1200
        SelectAiCmb(enmAiType._0q4000_Ohm).max = 4000
        SelectAiCmb(enmAiType._0q80mV).max = 80
        SelectAiCmb(enmAiType._0q150mV).max = 150
        SelectAiCmb(enmAiType._0q1V).max = 1
        SelectAiCmb(enmAiType._0q5V).max = 5
        SelectAiCmb(enmAiType._0q15V).max = 15
        SelectAiCmb(enmAiType._0q30V).max = 30
        SelectAiCmb(enmAiType._4q20mA).max = 20
        SelectAiCmb(enmAiType._0q20mA).max = 20
        SelectAiCmb(enmAiType._0q40mA).max = 40
        SelectAiCmb(enmAiType.Gain_8_Type).max = 32767
        SelectAiCmb(enmAiType.Gain_4_Type).max = 32767
        SelectAiCmb(enmAiType.Gain_2_Type).max = 32767
        SelectAiCmb(enmAiType.Gain_1_Type).max = 32767

        SelectAiCmb(enmAiType.NotUse).min = 0
        SelectAiCmb(enmAiType.TC_Type_R).min = 0
        SelectAiCmb(enmAiType.TC_Type_S).min = 0
        SelectAiCmb(enmAiType.TC_Type_K).min = -250
        SelectAiCmb(enmAiType.TC_Type_E).min = 0
        SelectAiCmb(enmAiType.TC_Type_J).min = -200
        SelectAiCmb(enmAiType.TC_Type_T).min = -250
        SelectAiCmb(enmAiType.TC_Type_B).min = 0
        SelectAiCmb(enmAiType.Cu_10).min = 0
        SelectAiCmb(enmAiType.Pt_100).min = -200
        SelectAiCmb(enmAiType.Pt_1000).min = -200
        SelectAiCmb(enmAiType._0q600_Ohm).min = 0
        SelectAiCmb(enmAiType._0q1200_Ohm).min = 0
        SelectAiCmb(enmAiType._0q4000_Ohm).min = 0
        SelectAiCmb(enmAiType._0q80mV).min = 0
        SelectAiCmb(enmAiType._0q150mV).min = 0
        SelectAiCmb(enmAiType._0q1V).min = 0
        SelectAiCmb(enmAiType._0q5V).min = 0
        SelectAiCmb(enmAiType._0q15V).min = 0
        SelectAiCmb(enmAiType._0q30V).min = 0
        SelectAiCmb(enmAiType._4q20mA).min = 4
        SelectAiCmb(enmAiType._0q20mA).min = 0
        SelectAiCmb(enmAiType._0q40mA).min = 0
        SelectAiCmb(enmAiType.Gain_8_Type).min = 0
        SelectAiCmb(enmAiType.Gain_4_Type).min = 0
        SelectAiCmb(enmAiType.Gain_2_Type).min = 0
        SelectAiCmb(enmAiType.Gain_1_Type).min = 0

        ' Each channel gets its own block and value slot: Order 2 gives 512 + 2 × 64 = 640 and 352
        ' + 2 × 4 = 360.
        m_StartAddress = s_StartAddress + Order * s_SizeAddress
        m_StartValueAddress = s_StartValueAddress + Order * 4

        ' The spinners belong to the calibration form; holding them here lets BasePoint and the
        ' Refresh methods update them directly.
        With frmAdvCbr
            nudZero = .nudZero
            nudSpan = .nudSpan
            nudBias = .nudBias
        End With
        ' They start in the EndEdit state; the Refresh methods switch a control to Edit only while
        ' they assign its value.
        nudZero.Tag = "EndEdit"
        nudSpan.Tag = "EndEdit"
        nudBias.Tag = "EndEdit"

        frmAdvCbr.Text = "Calibration Analog Input " & OrderShowStr & " - " & frmMain.ProgramName
    End Sub
    Public ReadOnly Property frmAdvCbr() As frmAiCalibrate
        Get
            Return m_frmAdvCbr
        End Get
    End Property

    ''' <summary>
    ''' Bias, span and zero are singles at offsets 60, 52 and 56 of the block, matching
    ''' WrBeforeCal's layout; for Order 1 the bias lies at 576 + 60 = 636.
    ''' </summary>
    Public Function AddressWrBias() As UInt16
        Return m_StartAddress + 60
    End Function

    Public Function AddressWrSpan() As UInt16
        Return m_StartAddress + 52
    End Function
    Public Function AddressWrZero() As UInt16
        Return m_StartAddress + 56
    End Function

    ''' <summary>
    ''' Default limits for the current type, read from the shared table; Pt_100 gives 800 and,
    ''' below, -200.
    ''' </summary>
    Public ReadOnly Property BaseMaxIn() As Single
        Get
            Return SelectAiCmb(m_Type).max
        End Get
    End Property
    Public ReadOnly Property BaseMinIn() As Single
        Get
            Return SelectAiCmb(m_Type).min
        End Get
    End Property
    Public ReadOnly Property BaseNameShow() As String
        Get
            Return m_BaseNameShow
        End Get
    End Property
    ''' <summary>
    ''' Public read-only view of BasePoint, whose setter is protected.
    ''' </summary>
    Public ReadOnly Property BasePointRdOnly() As Byte
        Get
            Return m_BasePoint
        End Get
    End Property
    ''' <summary>
    ''' Decimal places for input limits and calibration values. Setting it also sets DecimalPlaces
    ''' and Increment of the three calibration spinners, e.g. 2 gives an increment of 1 / 10 ^ 2 =
    ''' 0.01; values above 4 only show an error and leave field and spinners unchanged.
    ''' </summary>
    Protected Property BasePoint() As Byte
        Set(ByVal value As Byte)
            If value >= 0 AndAlso value <= 4 Then
                m_BasePoint = value
                nudZero.DecimalPlaces = m_BasePoint
                nudSpan.DecimalPlaces = m_BasePoint
                nudBias.DecimalPlaces = m_BasePoint
                nudZero.Increment = 1 / 10 ^ m_BasePoint
                nudSpan.Increment = 1 / 10 ^ m_BasePoint
                nudBias.Increment = 1 / 10 ^ m_BasePoint
            Else
                MessageBox.Show("Error! Property m_BasePoint : Value Out Of Range = " & value.ToString, strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
        Get
            Return m_BasePoint
        End Get
    End Property

    ''' <summary>
    ''' NaN is rejected with a message and the old value kept. Unlike MaxIn, writing it does not
    ''' touch the spinner, so RefreshNudBias is needed to show it.
    ''' </summary>
    Public Property Bias() As Single
        Set(ByVal value As Single)
            If Single.IsNaN(value) Then
                MessageBox.Show("Error! Property clsAiData.Bias(Set) : value is IsNaN.", strErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                m_Bias = value
            End If
        End Set
        Get
            Return m_Bias
        End Get
    End Property
    ''' <summary>
    ''' Formatted with BasePoint decimals and no digit grouping, e.g. 1234.5 at 2 decimals gives
    ''' "1234.50".
    ''' </summary>
    Public ReadOnly Property BiasStr() As String
        Get
            Return FormatNumber(m_Bias, BasePoint, , , TriState.False)
        End Get
    End Property

    ''' <summary>
    ''' The Define methods bind controls owned by a form; they must run before RefreshChkEnb,
    ''' RefreshChkEnb2, RefreshNudPoint, RefreshNudPoint2 and RefreshAllNud, which use these fields
    ''' without a Nothing check.
    ''' </summary>
    Public Sub DefineChkEnb(ByRef chkAiEnb As CheckBox)
        chkEnb = chkAiEnb
        chkEnb.Tag = "EndEdit"
    End Sub
    Public Sub DefineChkEnb2(ByRef chkAiEnb2 As CheckBox)
        chkEnb2 = chkAiEnb2
        chkEnb2.Tag = "EndEdit"
    End Sub

    Public Sub DefineNudPoint(ByRef nudAiPoint As NumericUpDown)
        nudPoint = nudAiPoint
        nudPoint.Tag = "EndEdit"
    End Sub
    Public Sub DefineNudPoint2(ByRef nudAiPoint2 As NumericUpDown)
        nudPoint2 = nudAiPoint2
        nudPoint2.Tag = "EndEdit"
    End Sub
    ''' <summary>
    ''' Returns 1 for an enabled channel and 2 for a disabled one.
    ''' </summary>
    Public ReadOnly Property ImageStatus() As Integer
        Get
            If Enable Then
                Return 1
            Else
                Return 2
            End If
        End Get
    End Property

    ''' <summary>
    ''' Plain flag; no control follows it, so RefreshChkEnb or RefreshChkEnb2 shows a change.
    ''' </summary>
    Public Property Enable() As Boolean
        Set(ByVal value As Boolean)
            m_Enable = value
        End Set
        Get
            Return m_Enable
        End Get
    End Property
    ''' <summary>
    ''' Reads the channel's 64-byte block back and compares it with this object. With chkOnlySpZeBi
    ''' True only span, zero and bias are compared; otherwise type, point, enable, input and scale
    ''' limits, calibration and Rterminator must all match. An empty reply counts as a mismatch, and
    ''' singles are compared for exact equality.
    ''' </summary>
    Public Function IsSameAi(ByVal chkOnlySpZeBi As Boolean) As Boolean
        Dim answDisp As String = ""
        Dim Point As Byte
        Dim AiType As Byte
        Dim Ena As Boolean
        Dim MaxIn As Single
        Dim MinIn As Single
        Dim MaxScal As Single
        Dim MinScal As Single
        Dim Span As Single
        Dim Zero As Single
        Dim Bias As Single
        Dim Rter As Single

        ' The request carries the block's start address and its size, 64, in hex.
        answDisp = frmMain.SendCommand("R", Func.UInt16ToHex(StartAddress, 4) & Func.UShortToHex(s_SizeAddress), 50, 100)

        If answDisp = "" Then
            Return False
        End If
        ' The readers take the byte offset k of the channel block, as everywhere else. These
        ' offsets must stay equal to the layout WrBeforeCal writes.
        AiType = Func.HexSubByte(answDisp, 29, 1)
        Point = Func.HexSubByte(answDisp, 28, 1)
        Ena = Func.HexSubBoolean(answDisp, 30, 1)
        MaxIn = Func.HexSubSng(answDisp, 32, 4)
        MinIn = Func.HexSubSng(answDisp, 36, 4)
        MaxScal = Func.HexSubSng(answDisp, 40, 4)
        MinScal = Func.HexSubSng(answDisp, 44, 4)
        Span = Func.HexSubSng(answDisp, 52, 4)
        Zero = Func.HexSubSng(answDisp, 56, 4)
        Bias = Func.HexSubSng(answDisp, 60, 4)
        Rter = Func.HexSubSng(answDisp, 48, 4)

        With Me
            If chkOnlySpZeBi Then
                Return Span = .Span AndAlso Zero = .Zero AndAlso Bias = .Bias
            End If
            ' Type is compared as the Module_ code, since that is what the block holds at offset
            ' 29, e.g. _4q20mA is stored as 60.
            Return AiType = .Type(enmTypeMode.Module_) AndAlso Point = .Point AndAlso Ena = .Enable AndAlso _
             MaxIn = .MaxIn(True) AndAlso MinIn = .MinIn(True) AndAlso MaxScal = .MaxScal AndAlso _
             MinScal = .MinScal AndAlso Span = .Span AndAlso Zero = .Zero AndAlso Bias = .Bias AndAlso Rter = .Rterminator
        End With
    End Function

    ''' <summary>
    ''' True for the three current types and the four gain types; RterStr shows a resistance only
    ''' for these.
    ''' </summary>
    Public ReadOnly Property IsVisibleRter() As Boolean
        Get
            Select Case Type(enmTypeMode.Direct)
                Case enmAiType._4q20mA, enmAiType._0q20mA, enmAiType._0q40mA, _
                    enmAiType.Gain_8_Type, enmAiType.Gain_4_Type, enmAiType.Gain_2_Type, _
                    enmAiType.Gain_1_Type
                    Return True
                Case Else
                    Return False
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Default property, so obj(True) means MaxIn(True). SetDirect True stores the value only;
    ''' False also clears zero, span and bias and pushes those zeros to the spinners. NaN is
    ''' rejected with a message.
    ''' </summary>
    Default Public Property MaxIn(ByVal SetDirect As Boolean) As Single
        Set(ByVal value As Single)
            If Single.IsNaN(value) Then
                MessageBox.Show("Error! Property clsAiData.MaxIn(Set) : value is IsNaN.", strErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                m_MaxIn = value
                If SetDirect = False Then
                    m_Zero = 0
                    m_Span = 0
                    m_Bias = 0
                    RefreshNudZeSpBi()
                End If
            End If
        End Set
        Get
            Return m_MaxIn
        End Get
    End Property
    ''' <summary>
    ''' Input limits use BasePoint decimals, while the scale limits use Point.
    ''' </summary>
    Public ReadOnly Property MaxInStr() As String
        Get
            Return FormatNumber(m_MaxIn, m_BasePoint, , , TriState.False)
        End Get
    End Property
    Public Property MaxScal() As Single
        Set(ByVal value As Single)
            If Single.IsNaN(value) Then
                MessageBox.Show("Error! Property clsAiData.MaxScal(Set) : value is IsNaN.", strErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                m_MaxScal = value
            End If
        End Set
        Get
            Return m_MaxScal
        End Get
    End Property
    ''' <summary>
    ''' Scale limits share Point with ValueStr, e.g. 800 at Point 1 gives "800.0".
    ''' </summary>
    Public ReadOnly Property MaxScalStr() As String
        Get
            Return FormatNumber(m_MaxScal, m_Point, , , TriState.False)
        End Get
    End Property

    ''' <summary>
    ''' Same rules as MaxIn: SetDirect False clears zero, span and bias and refreshes the spinners.
    ''' </summary>
    Public Property MinIn(ByVal SetDirect As Boolean) As Single
        Set(ByVal value As Single)
            If Single.IsNaN(value) Then
                MessageBox.Show("Error! Property clsAiData.MinIn(Set) : value is IsNaN.", strErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                m_MinIn = value
                If SetDirect = False Then
                    m_Zero = 0
                    m_Span = 0
                    m_Bias = 0
                    RefreshNudZeSpBi()
                End If
            End If
        End Set
        Get
            Return m_MinIn
        End Get
    End Property
    Public ReadOnly Property MinInStr() As String
        Get
            Return FormatNumber(m_MinIn, m_BasePoint, , , TriState.False)
        End Get
    End Property
    Public Property MinScal() As Single
        Set(ByVal value As Single)
            If Single.IsNaN(value) Then
                MessageBox.Show("Error! Property clsAiData.MinScal(Set) : value is IsNaN.", strErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                m_MinScal = value
            End If
        End Set
        Get
            Return m_MinScal
        End Get
    End Property
    Public ReadOnly Property MinScalStr() As String
        Get
            Return FormatNumber(m_MinScal, m_Point, , , TriState.False)
        End Get
    End Property
    ''' <summary>
    ''' Longer names are cut to their first 16 characters; a Nothing value fails at value.Length.
    ''' </summary>
    Public Property Name() As String
        Set(ByVal value As String)
            If value.Length > 16 Then
                m_Name = value.Substring(0, 16)
            Else
                m_Name = value
            End If
        End Set
        Get
            Return m_Name
        End Get
    End Property
    Public ReadOnly Property Order() As Byte
        Get
            Return m_Order
        End Get
    End Property
    Public ReadOnly Property OrderShowStr() As String
        Get
            Return m_OrderShow.ToString
        End Get
    End Property
    ''' <summary>
    ''' Display decimals, 0 to 4; larger values show an error and keep the old value. Unlike
    ''' BasePoint it updates no control, so RefreshNudPoint or RefreshNudPoint2 shows it.
    ''' </summary>
    Public Property Point() As Byte
        Set(ByVal value As Byte)
            If value >= 0 AndAlso value <= 4 Then
                m_Point = value
            Else
                MessageBox.Show("Error! Property Point : Value Out Of Range = " & value.ToString, strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
        Get
            Return m_Point
        End Get
    End Property

    ''' <summary>
    ''' Needs DefineNudPoint and DefineNudPoint2 to have run first.
    ''' </summary>
    Public Sub RefreshAllNud()
        RefreshNudPoint()
        RefreshNudPoint2()
        RefreshNudZeSpBi()
    End Sub
    ''' <summary>
    ''' Each Refresh marks the control with Tag "Edit" while assigning and restores "EndEdit"
    ''' afterwards; setting Checked or Value raises the control's change event at once, so a handler
    ''' that reads the Tag can tell this update from a user edit.
    ''' </summary>
    Public Sub RefreshChkEnb()
        chkEnb.Tag = "Edit"
        chkEnb.Checked = Enable
        chkEnb.Tag = "EndEdit"
    End Sub
    Public Sub RefreshChkEnb2()
        chkEnb2.Tag = "Edit"
        chkEnb2.Checked = Enable
        chkEnb2.Tag = "EndEdit"
    End Sub
    ''' <summary>
    ''' NumericUpDown.Value takes a Decimal, and the assignment throws if the value lies outside the
    ''' spinner's Minimum and Maximum.
    ''' </summary>
    Public Sub RefreshNudBias()
        nudBias.Tag = "Edit"
        nudBias.Value = m_Bias
        nudBias.Tag = "EndEdit"
    End Sub
    Public Sub RefreshNudPoint()
        nudPoint.Tag = "Edit"
        nudPoint.Value = m_Point
        nudPoint.Tag = "EndEdit"
    End Sub
    Public Sub RefreshNudPoint2()
        nudPoint2.Tag = "Edit"
        nudPoint2.Value = m_Point
        nudPoint2.Tag = "EndEdit"
    End Sub
    Public Sub RefreshNudSpan()
        nudSpan.Tag = "Edit"
        nudSpan.Value = m_Span
        nudSpan.Tag = "EndEdit"
    End Sub
    Public Sub RefreshNudZero()
        nudZero.Tag = "Edit"
        nudZero.Value = m_Zero
        nudZero.Tag = "EndEdit"
    End Sub
    ''' <summary>
    ''' Combined form of RefreshNudZero, RefreshNudSpan and RefreshNudBias, used by MaxIn and MinIn
    ''' after they clear the calibration.
    ''' </summary>
    Public Sub RefreshNudZeSpBi()
        nudZero.Tag = "Edit"
        nudZero.Value = m_Zero
        nudZero.Tag = "EndEdit"
        nudSpan.Tag = "Edit"
        nudSpan.Value = m_Span
        nudSpan.Tag = "EndEdit"
        nudBias.Tag = "Edit"
        nudBias.Value = m_Bias
        nudBias.Tag = "EndEdit"
    End Sub

    ''' <summary>
    ''' NaN is rejected; any other Single, including negatives, is stored.
    ''' </summary>
    Public Property Rterminator() As Single
        Set(ByVal value As Single)
            If Single.IsNaN(value) Then
                MessageBox.Show("Error! Property clsAiData.Rterminator(Set) : value is IsNaN.", strErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                m_Rterminator = value
            End If
        End Set
        Get
            Return m_Rterminator
        End Get
    End Property
    ''' <summary>
    ''' Shown with 2 decimals, e.g. 250 gives "250.00"; types without a terminating resistance show
    ''' " - ".
    ''' </summary>
    Public ReadOnly Property RterStr() As String
        Get
            If IsVisibleRter Then
                Return FormatNumber(m_Rterminator, 2, , , TriState.False)
            Else
                Return " - "
            End If
        End Get
    End Property
    ''' <summary>
    ''' Applies the type's defaults; the Type setter calls it after every accepted change. Point
    ''' becomes 0 for NotUse and 1 otherwise, and BasePoint takes the table's point through its
    ''' property so the spinners follow. Example for Pt_100: Rterminator 0, unit "C", Point 1,
    ''' BasePoint 1, input and scale ranges -200 to 800, calibration 0.
    ''' </summary>
    Public Sub SetDefault()
        ' Rterminator
        If m_Type >= enmAiType._4q20mA And m_Type <= enmAiType._0q40mA Then
            ' Only the three current types get 250; the gain types get 0 even though IsVisibleRter
            ' shows their resistance.
            m_Rterminator = 250
        Else
            m_Rterminator = 0
        End If

        ' Unit
        m_Unit = SelectAiCmb(m_Type).unit
        ' Points Display
        Point = IIf(m_Type = enmAiType.NotUse, 0, 1)
        ' Points MinMax
        BasePoint = SelectAiCmb(m_Type).point
        ' Max/Min In
        m_MaxIn = SelectAiCmb(m_Type).max
        ' Input limits are written to the fields directly, so the MaxIn and MinIn setters' spinner
        ' refresh does not run here.
        m_MinIn = SelectAiCmb(m_Type).min
        ' Max/Min Scale
        MaxScal = SelectAiCmb(m_Type).max
        MinScal = SelectAiCmb(m_Type).min

        ' Cleared in the fields only; the spinners keep their old values until a Refresh call.
        m_Zero = 0
        m_Span = 0
        m_Bias = 0
    End Sub
    Public Property Span() As Single
        Set(ByVal value As Single)
            If Single.IsNaN(value) Then
                MessageBox.Show("Error! Property clsAiData.Span(Set) : value is IsNaN.", strErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                m_Span = value
            End If
        End Set
        Get
            Return m_Span
        End Get
    End Property
    Public ReadOnly Property SpanStr() As String
        Get
            Return FormatNumber(m_Span, BasePoint, , , TriState.False)
        End Get
    End Property
    Public ReadOnly Property StartAddress() As UInt16
        Get
            Return m_StartAddress
        End Get
    End Property
    Public ReadOnly Property StartValueAddress() As UInt16
        Get
            Return m_StartValueAddress
        End Get
    End Property

    ''' <summary>
    ''' Reads or writes the type in the numbering chosen by Mode. A set that passes the range checks
    ''' stores m_Type and calls SetDefault, replacing unit, decimals, ranges, Rterminator and
    ''' calibration; a rejected value shows an error and leaves everything unchanged.
    ''' </summary>
    Public Property [Type](ByVal Mode As enmTypeMode) As Byte
        Set(ByVal value As Byte)
            ' The Display index is reduced by 0 to 6 according to its range, e.g. 15 falls in 14
            ' to 17 and gives 15 - 3 = 12 (_0q1200_Ohm).
            With Mode
                If Mode = .Display Then
                    Select Case value
                        Case 0 To 1
                            m_Type = value
                        Case 2 To 9
                            m_Type = value - 1
                        Case 10 To 13
                            m_Type = value - 2
                        Case 14 To 17
                            m_Type = value - 3
                        Case 18 To 24
                            m_Type = value - 4
                        Case 25 To 28
                            m_Type = value - 5
                        Case 29 To 32
                            m_Type = value - 6
                        Case Else
                            MessageBox.Show("Error! Property Ai.Type : Set value (DisplayMode) Out Of Range = " & value.ToString, strErrTitle, MessageBoxButtons.OK)
                            Exit Property
                    End Select
                ElseIf Mode = .Direct Then
                    If value >= enmAiType.NotUse And value <= enmAiType.Gain_1_Type Then
                        m_Type = value
                    Else
                        MessageBox.Show("Error! Property Ai.Type : Set value (DirectMode) Out Of Range = " & value.ToString, strErrTitle, MessageBoxButtons.OK)
                        Exit Property
                    End If
                ElseIf Mode = .Module_ Then
                    ' Module codes are grouped in tens per signal family; subtracting the group's
                    ' offset gives the enum value, e.g. code 61 gives 61 - 40 = 21 (_0q20mA) and
                    ' code 71 gives 71 - 47 = 24 (Gain_4_Type).
                    Select Case value
                        Case 0 To 7     ' NotUse, TC -> B
                            m_Type = value
                        Case 20 To 22   ' Cu -> Pt1000
                            m_Type = value - 12
                        Case 30 To 32   ' 0q600 -> 0q4000
                            m_Type = value - 19
                        Case 40 To 45   ' 0q80mv -> 0q30v
                            m_Type = value - 26
                        Case 60 To 62   ' 4q20mA -> 0q40mA
                            m_Type = value - 40
                        Case 70 To 73   ' Gain 8 -> 1
                            m_Type = value - 47
                        Case Else
                            MessageBox.Show("Error! Property Ai.Type : Set value (ModuleMode) Out Of Range = " & value.ToString, strErrTitle, MessageBoxButtons.OK)
                            Exit Property
                    End Select
                Else
                    MessageBox.Show("Error! Property Ai.Type : Set Mode Parameter Incorrect.", strErrTitle, MessageBoxButtons.OK)
                    Exit Property
                End If
                SetDefault()
            End With
        End Set
        Get
            With Mode
                If Mode = .Display Then
                    ' Adds 1 for thermocouples up to 6 for gain types, e.g. Pt_100 (9) reads as 9
                    ' + 2 = 11.
                    Select Case m_Type
                        Case enmAiType.NotUse
                            Return m_Type
                        Case enmAiType.TC_Type_R To enmAiType.TC_Type_B
                            Return m_Type + 1
                        Case enmAiType.Cu_10 To enmAiType.Pt_1000
                            Return m_Type + 2
                        Case enmAiType._0q600_Ohm To enmAiType._0q4000_Ohm
                            Return m_Type + 3
                        Case enmAiType._0q80mV To enmAiType._0q30V
                            Return m_Type + 4
                        Case enmAiType._4q20mA To enmAiType._0q40mA
                            Return m_Type + 5
                        Case enmAiType.Gain_8_Type To enmAiType.Gain_1_Type
                            Return m_Type + 6
                        Case Else
                            MessageBox.Show("Error! Property Ai.Type : Get value (ModuleDisplay) Out Of Range.", strErrTitle, MessageBoxButtons.OK)
                            Return 0
                    End Select
                ElseIf Mode = .Direct Then
                    If m_Type >= enmAiType.NotUse And m_Type <= enmAiType.Gain_1_Type Then
                        Return m_Type
                    Else
                        MessageBox.Show("Error! Property Ai.Type : Get value (DirectMode) Out Of Range.", strErrTitle, MessageBoxButtons.OK)
                        Return 0
                    End If
                ElseIf Mode = .Module_ Then
                    ' Reverse of the Module_ setter: _0q5V (17) reads as 17 + 26 = 43, the code
                    ' WrBeforeCal stores at offset 29.
                    Select Case m_Type
                        Case enmAiType.NotUse, enmAiType.TC_Type_R To enmAiType.TC_Type_B
                            Return m_Type
                        Case enmAiType.Cu_10 To enmAiType.Pt_1000
                            Return m_Type + 12
                        Case enmAiType._0q600_Ohm To enmAiType._0q4000_Ohm
                            Return m_Type + 19
                        Case enmAiType._0q80mV To enmAiType._0q30V
                            Return m_Type + 26
                        Case enmAiType._4q20mA To enmAiType._0q40mA
                            Return m_Type + 40
                        Case enmAiType.Gain_8_Type To enmAiType.Gain_1_Type
                            Return m_Type + 47
                        Case Else
                            MessageBox.Show("Error! Property Ai.Type : Get value (ModuleMode) Out Of Range.", strErrTitle, MessageBoxButtons.OK)
                            Return 0
                    End Select
                Else
                    MessageBox.Show("Error! Property Ai.Type : Get Mode Parameter Incorrect.", strErrTitle, MessageBoxButtons.OK)
                    Return 0
                End If
            End With
        End Get
    End Property
    ''' <summary>
    ''' Builds text from the enum name: underscores become spaces, "q" becomes "-" and a leading
    ''' space is trimmed, e.g. _4q20mA gives "4-20mA" and TC_Type_K gives "TC Type K".
    ''' </summary>
    Public ReadOnly Property TypeStr() As String
        Get
            Return CType(Type(enmTypeMode.Direct), enmAiType).ToString.Replace("_"c, " "c).Replace("q"c, "-"c).TrimStart
        End Get
    End Property

    ''' <summary>
    ''' Longer units are cut to their first 12 characters.
    ''' </summary>
    Public Property Unit() As String
        Set(ByVal value As String)
            If value.Length > 12 Then
                m_Unit = value.Substring(0, 12)
            Else
                m_Unit = value
            End If
        End Set
        Get
            Return m_Unit
        End Get
    End Property
    ''' <summary>
    ''' Stored as given, with no NaN check.
    ''' </summary>
    Public Property Value() As Single
        Set(ByVal value As Single)
            m_Value = value
        End Set
        Get
            Return m_Value
        End Get
    End Property
    ''' <summary>
    ''' Readings of 9999900 or more show as OVR and of -9999900 or less as UDR; others use Point
    ''' decimals, e.g. 12.345 at Point 1 gives "12.3".
    ''' </summary>
    Public ReadOnly Property ValueStr() As String
        Get
            If m_Value >= 9999900 Then
                Return "OVR"
            End If
            If m_Value <= -9999900 Then
                Return "UDR"
            End If
            Return FormatNumber(m_Value, m_Point, , , TriState.False)
        End Get
    End Property

    ''' <summary>
    ''' Writes bytes 28 to 63 of the channel block as one hex string in the layout IsSameAi reads:
    ''' point, Module_ type code, enable, a fixed FF byte, then eight singles (input max and min,
    ''' scale max and min, Rterminator, span, zero, bias). Returns False on an empty reply or any
    ''' exception.
    ''' </summary>
    Public Function WrBeforeCal() As Boolean
        Try
            Dim StrTx As String = ""
            Dim answ As String = ""
            StrTx = Func.BytToHex(Point)
            StrTx &= Func.BytToHex(Type(enmTypeMode.Module_))
            StrTx &= Func.BolToHex(Enable)
            ' Byte 31; without it every following single would shift one byte against the offsets
            ' IsSameAi and the AddressWr functions use.
            StrTx &= "FF"
            StrTx &= Func.SngToHex(MaxIn(True))
            StrTx &= Func.SngToHex(MinIn(True))
            StrTx &= Func.SngToHex(MaxScal)
            StrTx &= Func.SngToHex(MinScal)
            StrTx &= Func.SngToHex(Rterminator)
            StrTx &= Func.SngToHex(Span)
            StrTx &= Func.SngToHex(Zero)
            StrTx &= Func.SngToHex(Bias)

            ' Length is 64 - 28 = 36 bytes, three flag bytes plus FF and eight 4-byte singles; for
            ' Order 2 the write starts at 640 + 28 = 668.
            answ = frmMain.CropSendCommand("W", Func.UShortToHex(m_StartAddress + 28) & Func.UShortToHex(s_SizeAddress - 28) & StrTx, 60)
            If answ = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' NaN is rejected; no range check, and the spinner is not updated until RefreshNudZero.
    ''' </summary>
    Public Property Zero() As Single
        Set(ByVal value As Single)
            If Single.IsNaN(value) Then
                MessageBox.Show("Error! Property clsAiData.Zero(Set) : value is IsNaN.", strErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                m_Zero = value
            End If
        End Set
        Get
            Return m_Zero
        End Get
    End Property
    ''' <summary>
    ''' Uses BasePoint decimals, like SpanStr and BiasStr.
    ''' </summary>
    Public ReadOnly Property ZeroStr() As String
        Get
            Return FormatNumber(m_Zero, BasePoint, , , TriState.False)
        End Get
    End Property

End Class
