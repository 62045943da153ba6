''' <summary>
''' Four boxes of one byte each, read and set as a byte array or as dotted text.
''' </summary>
Public Class IPAddress
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Box i holds part i of the dotted text and element i of ByteArray, so box 0 is the leftmost
    ''' part.
    ''' </summary>
    Private m_txtBytes(3) As TextBox

    Public Sub New()
        ' Boxes sit 26 px apart and are 20 px wide. Each dot label fills the 6 px gap after its
        ' box; box 1 spans x 26 to 46, and its dot starts at 46.
        Dim intWidth As Integer = 26
        For i As Integer = 0 To 3
            m_txtBytes(i) = New TextBox
            With m_txtBytes(i)
                .BorderStyle = System.Windows.Forms.BorderStyle.None
                ' Three typed digits allow at most 999, which ToByte reduces to 255.
                .MaxLength = 3
                .TextAlign = HorizontalAlignment.Center
                .Text = "0"
                .Location = New Point(i * intWidth, 2)
                .Width = intWidth - 6
            End With
            Controls.Add(m_txtBytes(i))
            If i < 3 Then
                Controls.Add(New Label With {.Text = ".", .AutoSize = True, .Location = New Point(i * intWidth + intWidth - 6, 2)})
            End If
        Next
        BackColor = SystemColors.Window
    End Sub

    Public Property ByteArray() As Byte()
        Get
            Dim arr(3) As Byte
            For i As Integer = 0 To 3
                ' Each box goes through ToByte, so "300" reads as 255 and "abc" or an empty box
                ' reads as 0.
                arr(i) = ToByte(m_txtBytes(i).Text)
            Next
            Return arr
        End Get
        Set(ByVal value As Byte())
            For i As Integer = 0 To 3
                ' The array needs at least four entries; entries past index 3 are ignored.
                m_txtBytes(i).Text = value(i).ToString
            Next
        End Set
    End Property

    Public Property IsReadOnly() As Boolean
        Get
            ' Only box 0 is read, which is enough because the setter gives all four boxes the same
            ' value.
            Return m_txtBytes(0).ReadOnly
        End Get
        Set(ByVal value As Boolean)
            For Each txt As TextBox In m_txtBytes
                txt.ReadOnly = value
            Next
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Public Overrides Property Text() As String
        Get
            Dim arr() As Byte = ByteArray
            Return arr(0) & "." & arr(1) & "." & arr(2) & "." & arr(3)
        End Get
        Set(ByVal value As String)
            Dim arrParts() As String = value.Split("."c)
            For i As Integer = 0 To 3
                ' Missing parts become 0, parts past the fourth are ignored, and each part is
                ' clamped, so "10.300.x" shows 10.255.0.0.
                If i < arrParts.Length Then m_txtBytes(i).Text = ToByte(arrParts(i)).ToString Else m_txtBytes(i).Text = "0"
            Next
        End Set
    End Property

    ''' <summary>
    ''' The number the box holds, 0 when it holds none and 255 above that.
    ''' </summary>
    Private Function ToByte(ByVal value As String) As Byte
        Dim intValue As Integer
        If Not Integer.TryParse(value, intValue) OrElse intValue < 0 Then Return 0
        Return CByte(Math.Min(intValue, 255))
    End Function
End Class
