''' <summary>
''' Conversions shared by the module protocol, the .cfg file and the date fields. Hex text holds
''' two characters per byte, and multi-byte values go most significant byte first, in the hex text
''' as in the file bytes. Offsets and counts of the HexSub readers are in bytes.
''' </summary>
Public Module Func
    Public Enum enmCalendar
        Christian = 0
        ' Years run 543 ahead of the Christian calendar.
        Buddhist = 1
    End Enum

#Region "Hex text"
    Public Function BytToHex(ByVal value As Byte, Optional ByVal digits As Integer = 2) As String
        Return Hex(value).PadLeft(digits, "0"c)
    End Function

    Public Function BolToHex(ByVal value As Boolean) As String
        Return IIf(value, "01", "00")
    End Function

    ''' <summary>
    ''' The text cut or padded with zero bytes to byteCount bytes.
    ''' </summary>
    Public Function StrToHex(ByVal value As String, ByVal byteCount As Integer) As String
        Return BytArrToHex(GetBytes(value, byteCount), False)
    End Function

    Public Function BytArrToHex(ByVal values() As Byte, ByVal bolReverse As Boolean) As String
        Dim sb As New System.Text.StringBuilder
        Dim arr() As Byte = CType(values.Clone, Byte())
        If bolReverse Then Array.Reverse(arr)
        For Each b As Byte In arr
            sb.Append(BytToHex(b))
        Next
        Return sb.ToString
    End Function

    Public Function SngToHex(ByVal value As Single) As String
        Return BytArrToHex(GetBytes(value), False)
    End Function

    Public Function UShortToHex(ByVal value As UInt16) As String
        Return UInt16ToHex(value, 4)
    End Function

    Public Function UInt16ToHex(ByVal value As UInt16, ByVal digits As Integer) As String
        Return Hex(value).PadLeft(digits, "0"c)
    End Function

    Public Function IntToHex(ByVal value As Integer) As String
        Return Hex(value).PadLeft(8, "0"c)
    End Function

    Public Function HexToInt(ByVal value As String) As Integer
        Return Convert.ToInt32(value, 16)
    End Function

    Public Function HexSubBytArr(ByVal hex As String, ByVal offset As Integer, ByVal count As Integer) As Byte()
        Dim arr(count - 1) As Byte
        For i As Integer = 0 To count - 1
            arr(i) = Convert.ToByte(hex.Substring((offset + i) * 2, 2), 16)
        Next
        Return arr
    End Function

    Public Function HexSubStr(ByVal hex As String, ByVal offset As Integer, ByVal count As Integer) As String
        Return ToStr(HexSubBytArr(hex, offset, count), 0, count)
    End Function

    Public Function HexSubByte(ByVal hex As String, ByVal offset As Integer, ByVal count As Integer) As Byte
        Return HexSubBytArr(hex, offset, count)(count - 1)
    End Function

    Public Function HexSubBoolean(ByVal hex As String, ByVal offset As Integer, ByVal count As Integer) As Boolean
        Return HexSubByte(hex, offset, count) <> 0
    End Function

    Public Function HexSubSng(ByVal hex As String, ByVal offset As Integer, ByVal count As Integer) As Single
        Return ToSng(HexSubBytArr(hex, offset, count), 0)
    End Function

    Public Function HexSubUShort(ByVal hex As String, ByVal offset As Integer, ByVal count As Integer) As UInt16
        Return ToUInt16(HexSubBytArr(hex, offset, count), 0)
    End Function

    Public Function HexSubInt(ByVal hex As String, ByVal offset As Integer, ByVal count As Integer) As Integer
        Return BitConverter.ToInt32(BigEndian(HexSubBytArr(hex, offset, count)), 0)
    End Function

    ''' <summary>
    ''' The low byte of the sum of the bytes that the hex text holds, as two hex characters.
    ''' </summary>
    Public Function CheckSum(ByVal hex As String) As String
        Dim intSum As Integer = 0
        For Each b As Byte In HexSubBytArr(hex, 0, hex.Length \ 2)
            intSum += b
        Next
        Return BytToHex(CByte(intSum And &HFF))
    End Function

    ''' <summary>
    ''' True when the last two characters are the CheckSum of the text before them.
    ''' </summary>
    Public Function TestCheckSum(ByVal hexAndSum As String) As Boolean
        If hexAndSum.Length < 2 Then Return False
        Return CheckSum(hexAndSum.Substring(0, hexAndSum.Length - 2)) = hexAndSum.Substring(hexAndSum.Length - 2).ToUpper
    End Function
#End Region

#Region "Bytes"
    ''' <summary>
    ''' The text in the system's encoding, cut or padded with zero bytes to byteCount bytes.
    ''' </summary>
    Public Function GetBytes(ByVal value As String, ByVal byteCount As Integer) As Byte()
        Dim arr(byteCount - 1) As Byte
        Dim src() As Byte = System.Text.Encoding.Default.GetBytes(value)
        Array.Copy(src, arr, Math.Min(src.Length, byteCount))
        Return arr
    End Function

    Public Function GetBytes(ByVal value As Single) As Byte()
        Return BigEndian(BitConverter.GetBytes(value))
    End Function

    Public Function GetBytes(ByVal value As UInt16) As Byte()
        Return BigEndian(BitConverter.GetBytes(value))
    End Function

    Public Function GetBytes(ByVal value As Integer) As Byte()
        Return BigEndian(BitConverter.GetBytes(value))
    End Function

    Public Function GetBytes(ByVal value As UInt32) As Byte()
        Return BigEndian(BitConverter.GetBytes(value))
    End Function

    ''' <summary>
    ''' The text up to the first zero byte of the count bytes from start.
    ''' </summary>
    Public Function ToStr(ByVal values() As Byte, ByVal start As Integer, ByVal count As Integer) As String
        Dim intLen As Integer = Array.IndexOf(values, CByte(0), start, count) - start
        If intLen < 0 Then intLen = count
        Return System.Text.Encoding.Default.GetString(values, start, intLen)
    End Function

    Public Function ToSng(ByVal values() As Byte, ByVal start As Integer) As Single
        Return BitConverter.ToSingle(BigEndian(values, start, 4), 0)
    End Function

    Public Function ToUInt16(ByVal values() As Byte, ByVal start As Integer) As UInt16
        Return BitConverter.ToUInt16(BigEndian(values, start, 2), 0)
    End Function

    Public Function ToUInt32(ByVal values() As Byte, ByVal start As Integer) As UInt32
        Return BitConverter.ToUInt32(BigEndian(values, start, 4), 0)
    End Function

    ''' <summary>
    ''' Turns bytes between the machine's order and most significant first, both ways.
    ''' </summary>
    Private Function BigEndian(ByVal values() As Byte, Optional ByVal start As Integer = 0, Optional ByVal count As Integer = -1) As Byte()
        If count < 0 Then count = values.Length
        Dim arr(count - 1) As Byte
        Array.Copy(values, start, arr, 0, count)
        If BitConverter.IsLittleEndian Then Array.Reverse(arr)
        Return arr
    End Function
#End Region

#Region "Dates"
    ''' <summary>
    ''' Reads the "dd/MM/yyyy HH:mm:ss" text that SaveFileCfg writes.
    ''' </summary>
    Public Function StrDateTimeToDate(ByVal value As String) As Date
        Return Date.ParseExact(value, "dd/MM/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Reads the module clock text "yy/MM/dd,HH:mm:ss", the year counted from baseYear.
    ''' </summary>
    Public Function StrDateTimeToDate(ByVal value As String, ByVal baseYear As Integer) As Date
        Dim dtm As Date = Date.ParseExact(value.Substring(3), "MM/dd,HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        Return New Date(baseYear + Integer.Parse(value.Substring(0, 2)), dtm.Month, dtm.Day, dtm.Hour, dtm.Minute, dtm.Second)
    End Function

    ''' <summary>
    ''' The module clock text that StrDateTimeToDate(text, 2000) reads.
    ''' </summary>
    Public Function DateTimeToStr(ByVal value As Date) As String
        Return (value.Year Mod 100).ToString("00") & value.ToString("/MM/dd,HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The "HH:mm:ss" time of day on the date of baseDate.
    ''' </summary>
    Public Function StrTimeToDate(ByVal value As String, ByVal culture As Globalization.CultureInfo, ByVal baseDate As Date) As Date
        Return baseDate.Date + Date.ParseExact(value, "HH:mm:ss", culture).TimeOfDay
    End Function

    Public Function CalendarPC() As enmCalendar
        If TypeOf Globalization.CultureInfo.CurrentCulture.Calendar Is Globalization.ThaiBuddhistCalendar Then Return enmCalendar.Buddhist
        Return enmCalendar.Christian
    End Function
#End Region
End Module
