''' <summary>
''' Holds the settings and latest reading of one numbered digital input and turns them into display
''' text and colour. The constructor fixes the order and the names derived from it. Setters truncate
''' text and refuse out-of-range or NaN input with a message box, keeping the old value. The type
''' (Counter, Status or NotUse) decides whether the *Str properties return the unit, the on/off
''' labels, the formatted number or " - ". Controls are handed in by the Define methods and later
''' filled by the matching Refresh methods, so each Define must run before its Refresh.
''' </summary>
Public Class clsDi
    'Interface With Configuration
    Protected m_DataConfigRef As clsDataCfg

    'General
    Protected strErrTitle As String
    ''' <summary>
    ''' NotUse, Counter and Status are the only values the Type property accepts, and its range
    ''' checks rely on them being 0 to 2.
    ''' </summary>
    Enum enmDiType As Byte
        NotUse = 0      'Not Use
        Counter = 1     'Counter
        Status = 2      'Status
    End Enum
    Enum enmTypeMode As Byte
        Display = 0
        Direct = 1
        Module_ = 2
    End Enum

    'Variable
    Protected m_Order As Byte                       '0-based number
    ''' <summary>
    ''' Always m_Order + 1, set in the constructor, so order 0 shows as 1.
    ''' </summary>
    Protected m_OrderShow As Byte                   '1-based number
    Protected m_BaseName As String = "Di"           'Base Name
    Protected m_BaseNameShow As String = "Di"       'Show Base-Name
    Protected m_Name As String = ""                 'Name Of Di 
    Protected m_Unit As String = ""                 'Unit
    ''' <summary>
    ''' Kept in 0 to 4 by the Point setter and used as the decimal count in ValueStr.
    ''' </summary>
    Protected m_Point As Byte = 1                   'Number Of Digit After Point
    Protected m_Type As enmDiType = enmDiType.NotUse  'Counter Or Status
    Protected m_OnLabel As String = ""              'On Text (status mode)
    Protected m_OffLabel As String = ""             'Off Text (status mode)
    Protected ReadOnly m_OnColor As Color = Color.Red  'On Color (status mode)
    Protected ReadOnly m_OffColor As Color = Color.Gray 'Off Color (status mode)
    Protected m_Enable As Boolean = False           'Flag Enable/Disable Di
    Protected m_Multiply As Single = 1              'Multiply
    Protected m_Value As Single                     'Value Of Di
    Public Property Multiply() As Single
        Get
            Return m_Multiply
        End Get
        Set(ByVal Multiplyvalue As Single)
            ' NaN is refused with a message and the previous factor is kept; every other Single,
            ' infinities included, is stored.
            If Single.IsNaN(Multiplyvalue) = True Then
                MessageBox.Show("Error! Property clsDiData.Multiply(Set) : value is IsNaN.", strErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Property
            End If
            m_Multiply = Multiplyvalue
        End Set
    End Property
    ReadOnly Property MultiplyStr() As String
        Get
            Return m_Multiply.ToString
        End Get
    End Property

    'Interface
    Protected nudPoint As NumericUpDown
    Protected nudPoint2 As NumericUpDown
    Protected chkEnb As CheckBox
    Protected chkEnb2 As CheckBox
    Protected radCounter2 As RadioButton
    Protected radStatus2 As RadioButton
    ''' <summary>
    ''' Tag reads "Edit" only while Checked is being set from Enable here, then goes back to
    ''' "EndEdit"; chkEnb must already have been set by DefineChkEnb.
    ''' </summary>
    Sub RefreshChkEnb()
        chkEnb.Tag = "Edit"
        chkEnb.Checked = Enable
        chkEnb.Tag = "EndEdit"
    End Sub
    ''' <summary>
    ''' Same Tag bracketing as RefreshChkEnb, on the control given to DefineChkEnb2.
    ''' </summary>
    Sub RefreshChkEnb2()
        chkEnb2.Tag = "Edit"
        chkEnb2.Checked = Enable
        chkEnb2.Tag = "EndEdit"
    End Sub
    Sub DefineRadCounterStatus2(ByRef radDiCounter2 As RadioButton, ByRef radDiStatus2 As RadioButton)
        radCounter2 = radDiCounter2
        radStatus2 = radDiStatus2
        ' Only radCounter2 carries the Edit/EndEdit Tag; radStatus2's Tag is left as it is.
        radCounter2.Tag = "EndEdit"
    End Sub
    Sub RefreshRadCounterStatus2()
        radCounter2.Tag = "Edit"
        ' For NotUse neither button is touched, so whichever was checked before stays checked.
        Select Case m_Type
            Case enmDiType.Counter
                radCounter2.Checked = True
            Case enmDiType.Status
                radStatus2.Checked = True
        End Select
        radCounter2.Tag = "EndEdit"
    End Sub
    Sub DefineChkEnb(ByRef chkDiEnb As CheckBox)
        chkEnb = chkDiEnb
        chkEnb.Tag = "EndEdit"
    End Sub
    Sub DefineChkEnb2(ByRef chkDiEnb2 As CheckBox)
        chkEnb2 = chkDiEnb2
        chkEnb2.Tag = "EndEdit"
    End Sub
    ReadOnly Property OrderShowStr() As String
        Get
            Return m_OrderShow.ToString
        End Get
    End Property
    ReadOnly Property ImageStatus() As Integer
        Get
            ' Depends only on Enable: disabled gives 4 and enabled gives 3.
            If Enable = False Then
                Return 4
            Else
                Return 3
            End If
        End Get
    End Property
    Property Enable() As Boolean
        Get
            Return m_Enable
        End Get
        Set(ByVal enb As Boolean)
            m_Enable = enb
        End Set
    End Property
    Property Value() As Single
        Get
            Return m_Value
        End Get
        Set(ByVal value As Single)
            m_Value = value
        End Set
    End Property
    Sub DefineNudPoint(ByRef nudDiPoint As NumericUpDown)
        nudPoint = nudDiPoint
        nudPoint.Tag = "EndEdit"
    End Sub
    Sub DefineNudPoint2(ByRef nudDiPoint2 As NumericUpDown)
        nudPoint2 = nudDiPoint2
        nudPoint2.Tag = "EndEdit"
    End Sub
    ''' <summary>
    ''' Requires DefineNudPoint first; m_Point can be up to 4, so the control's range must cover 0
    ''' to 4 or setting Value throws.
    ''' </summary>
    Sub RefreshNudPoint()
        nudPoint.Tag = "Edit"
        nudPoint.Value = m_Point
        nudPoint.Tag = "EndEdit"
    End Sub
    Sub RefreshNudPoint2()
        nudPoint2.Tag = "Edit"
        nudPoint2.Value = m_Point
        nudPoint2.Tag = "EndEdit"
    End Sub
    ReadOnly Property Order() As Byte
        Get
            Return m_Order
        End Get
    End Property
    ReadOnly Property BaseNameShow() As String
        Get
            Return m_BaseNameShow
        End Get
    End Property
    Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal name As String)
            ' Keeps the first 16 characters, so a 20-character name loses its last 4; shorter
            ' names are stored unchanged.
            If name.Length > 16 Then m_Name = name.Substring(0, 16) Else m_Name = name
        End Set
    End Property
    Property Unit() As String
        Get
            Return m_Unit
        End Get
        Set(ByVal unit As String)
            ' Unit is cut to 12 characters the same way, and OnLabel and OffLabel below use the
            ' same limit.
            If unit.Length > 12 Then m_Unit = unit.Substring(0, 12) Else m_Unit = unit
        End Set
    End Property
    ReadOnly Property UnitStr() As String
        Get
            If m_Type = enmDiType.Counter Then
                Return m_Unit
            Else
                Return " - "
            End If
        End Get
    End Property
    ReadOnly Property OnLabelStr() As String
        Get
            If m_Type = enmDiType.Status Then
                Return m_OnLabel
            Else
                Return " - "
            End If
        End Get
    End Property
    ReadOnly Property OffLabelStr() As String
        Get
            If m_Type = enmDiType.Status Then
                Return m_OffLabel
            Else
                Return " - "
            End If
        End Get
    End Property
    Property Point() As Byte
        Get
            Return m_Point
        End Get
        Set(ByVal point As Byte)
            ' Only values above 4 can fail this test; they show a message and m_Point keeps its
            ' old value.
            If (point >= 0 And point <= 4) Then
                m_Point = point
            Else
                MessageBox.Show("Error! Property Point : Value Out Of Range = " & point.ToString, strErrTitle, MessageBoxButtons.OK)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Default indexed property: Mode appears only in the error messages, so Type(Display) and
    ''' Type(Direct) read and write the same m_Type. Valid values are 0 to 2; setting 3 shows a
    ''' message and leaves m_Type unchanged.
    ''' </summary>
    Default Property Type(ByVal Mode As enmTypeMode) As Byte
        Get
            If (m_Type >= enmDiType.NotUse And m_Type <= enmDiType.Status) Then Return m_Type Else MessageBox.Show("Error! Property Di.Type : Get value (" & Mode.ToString & "Mode) Out Of Range.", strErrTitle, MessageBoxButtons.OK)
            Return 0
        End Get
        Set(ByVal Value As Byte)
            If (Value >= enmDiType.NotUse And Value <= enmDiType.Status) Then m_Type = Value Else MessageBox.Show("Error! Property Di.Type : Set value (" & Mode.ToString & "Mode) Out Of Range = " & Value.ToString, strErrTitle, MessageBoxButtons.OK) : Exit Property
        End Set
    End Property
    ReadOnly Property TypeStr() As String
        Get
            ' The replacements leave the current enum names untouched, so the result is "NotUse",
            ' "Counter" or "Status".
            Return m_Type.ToString.Replace("_"c, " "c).Replace("q"c, "-"c).TrimStart
        End Get
    End Property
    ReadOnly Property ColorValue() As Color
        Get
            ' Exactly 0 gives the gray off colour; any other value, negative ones included, gives
            ' red.
            If (m_Value = 0) Then Return m_OffColor Else Return m_OnColor
        End Get
    End Property
    Property OffLabel() As String
        Get
            Return m_OffLabel
        End Get
        Set(ByVal OffLabel As String)
            If OffLabel.Length > 12 Then m_OffLabel = OffLabel.Substring(0, 12) Else m_OffLabel = OffLabel
        End Set
    End Property
    Property OnLabel() As String
        Get
            Return m_OnLabel
        End Get
        Set(ByVal OnLabel As String)
            If OnLabel.Length > 12 Then m_OnLabel = OnLabel.Substring(0, 12) Else m_OnLabel = OnLabel
        End Set
    End Property
    Private ReadOnly Property LabelValue() As String
        Get
            ' Only a value of exactly 0 shows OffLabel; any other value, negative ones included,
            ' shows OnLabel.
            If m_Value = 0 Then Return OffLabel Else Return OnLabel
        End Get
    End Property
    ReadOnly Property ValueStr() As String
        Get
            Select Case m_Type
                Case clsDi.enmDiType.Status
                    Return LabelValue
                Case clsDi.enmDiType.Counter
                    ' Fixed m_Point decimals with no digit grouping: 1234.567 with Point 1 gives
                    ' "1234.6", and with Point 0 gives "1235".
                    Return FormatNumber(m_Value, m_Point, , , TriState.False)
                Case Else
                    Return " - "
            End Select
        End Get
    End Property

    Public Sub New(ByVal Order As Byte, ByRef DataConfigRef As clsDataCfg)
        ' Joins the type name from Me.ToString with the order, so for order 2 the title ends in
        ' "clsDi2 - " followed by the program name.
        strErrTitle = "Error!  Obj " & Me.ToString & Order.ToString + " - " & frmMain.ProgramName
        m_Order = Order
        ' Order 2 gives m_OrderShow 3, base name "Di2" and shown name "Di3".
        m_OrderShow = m_Order + 1
        m_BaseName = "Di" & m_Order.ToString
        m_BaseNameShow = "Di" & m_OrderShow.ToString
        m_DataConfigRef = DataConfigRef
    End Sub
End Class
