''' <summary>
''' Works like the analog control, but also colours the value box for Status channels.
''' </summary>
Public Class clsCtrlDi
    Private m_ColorDefaultValue As System.Drawing.Color
    Private m_txtVal As TextBox
    Private m_txtCfg As TextBox
    Private m_txtHead As TextBox

    Private m_Visible As Boolean = False
    Private m_Di As clsDi
    Public Property Refer() As clsDi
        Get
            Return m_Di
        End Get
        Set(ByVal value As clsDi)
            m_Di = value
        End Set
    End Property

    Public Sub New(ByVal txtVal As TextBox, ByVal txtHead As TextBox, ByVal txtCfg As TextBox)
        m_txtVal = txtVal
        m_txtHead = txtHead
        m_txtCfg = txtCfg
        ' Taken from the box passed here, so a box set later through txtVal gets this colour
        ' restored instead of its own.
        m_ColorDefaultValue = m_txtVal.BackColor
    End Sub
    Public Property Visible() As Boolean
        Get
            Return m_Visible
        End Get
        Set(ByVal value As Boolean)
            m_Visible = value
            m_txtVal.Visible = value
            m_txtCfg.Visible = value
            m_txtHead.Visible = value
        End Set
    End Property
    Public Sub UpdateCtrl()
        If m_Di Is Nothing Then
            Visible = False
        Else
            m_txtHead.Text = "DI " & m_Di.OrderShowStr & " [" & m_Di.TypeStr & "]"
            m_txtVal.Text = m_Di.ValueStr

            ' Only a Status channel colours the value box; the other modes reset it, since an earlier
            ' channel may have coloured it.
            Select Case m_Di(clsDi.enmTypeMode.Direct)
                Case clsDi.enmDiType.Status
                    m_txtCfg.Text = m_Di.Name
                    m_txtVal.BackColor = m_Di.ColorValue
                Case clsDi.enmDiType.Counter
                    m_txtCfg.Text = m_Di.Name & " [" & m_Di.Unit & "]"
                    m_txtVal.BackColor = m_ColorDefaultValue
                Case Else
                    m_txtCfg.Text = m_Di.Name
                    m_txtVal.BackColor = m_ColorDefaultValue
            End Select
            Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Needs Refer set, as Nothing is not checked here; the colour changes only for Status.
    ''' </summary>
    Public Sub RefreshDisplay()
        m_txtVal.Text = m_Di.ValueStr
        If m_Di(clsDi.enmTypeMode.Direct) = clsDi.enmDiType.Status Then
            m_txtVal.BackColor = m_Di.ColorValue
        End If
    End Sub


    Public Property txtVal() As TextBox
        Get
            Return m_txtVal
        End Get
        Set(ByVal value As TextBox)
            m_txtVal = value
        End Set
    End Property
    Public Property txtHead() As TextBox
        Get
            Return m_txtHead
        End Get
        Set(ByVal value As TextBox)
            m_txtHead = value
        End Set
    End Property
    Public Property txtCfg() As TextBox
        Get
            Return m_txtCfg
        End Get
        Set(ByVal value As TextBox)
            m_txtCfg = value
        End Set
    End Property
End Class
