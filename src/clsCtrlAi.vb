''' <summary>
''' Binds one clsAi object to three text boxes: a header, a value box and a configuration box.
''' UpdateCtrl fills all three from the bound object, or hides them when none is bound.
''' RefreshDisplay then rewrites only the value text, so it needs Refer set. Visible shows or hides
''' the three boxes together.
''' </summary>
Public Class clsCtrlAi
    Private m_txtVal As TextBox
    Private m_txtCfg As TextBox
    Private m_txtHead As TextBox

    Private m_Visible As Boolean = False
    Private m_Ai As clsAi
    Public Property Refer() As clsAi
        Get
            Return m_Ai
        End Get
        Set(ByVal value As clsAi)
            m_Ai = value
        End Set
    End Property

    Public Sub New(ByVal txtVal As TextBox, ByVal txtHead As TextBox, ByVal txtCfg As TextBox)
        m_txtVal = txtVal
        m_txtHead = txtHead
        m_txtCfg = txtCfg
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
        If m_Ai Is Nothing Then
            ' Going through the property hides all three boxes, but their old texts stay in place.
            Visible = False
        Else
            m_txtHead.Text = "AI " & m_Ai.OrderShowStr
            m_txtVal.Text = m_Ai.ValueStr
            ' Shows the name followed by the unit in square brackets.
            m_txtCfg.Text = m_Ai.Name & " [" & m_Ai.Unit & "]"
            Visible = True
        End If

    End Sub
    Public Sub RefreshDisplay()
        ' Refer is not checked for Nothing here, so call this only while an object is bound.
        m_txtVal.Text = m_Ai.ValueStr
    End Sub
    ''' <summary>
    ''' A box swapped in through these setters keeps its own text and visibility until UpdateCtrl or
    ''' Visible is called again.
    ''' </summary>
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
