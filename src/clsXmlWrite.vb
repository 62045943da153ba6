' Writes an XML file through one XmlTextWriter opened in the constructor, UTF-8 encoded and
' indented by four spaces. Callers nest elements with WriteStartElement and WriteEndElement, add
' leaf elements with AddXmlNode, and call Dispose to close the writer and its file.
Imports System.Xml
Imports System.Text
Public Class clsXmlWrite
    Implements IDisposable
    '----------
    Private m_xtw As XmlTextWriter = Nothing

    '----
    Public Sub Dispose() Implements IDisposable.Dispose
        If m_xtw IsNot Nothing Then
            m_xtw.Close()
        End If
    End Sub

    Public Sub WriteStartElement(ByVal strElement As String)
        m_xtw.WriteStartElement(strElement)
    End Sub

    Public Sub WriteEndElement()
        m_xtw.WriteEndElement()
    End Sub

    Sub New(ByVal PathFile As String)
        '---
        m_xtw = CreateFileXML(PathFile)
    End Sub

    ''' <summary>
    ''' Reports a failure and returns Nothing, after which every write method throws.
    ''' </summary>
    Private Function CreateFileXML(ByVal filename As String) As XmlTextWriter
        Dim textWriter As XmlTextWriter = Nothing
        Try
            textWriter = New XmlTextWriter(filename, Encoding.UTF8)
            ' Opens the document
            ' Writes the XML declaration
            textWriter.Formatting = Formatting.Indented
            textWriter.Indentation = 4
            ' Passing True writes standalone="yes" into the XML declaration.
            textWriter.WriteStartDocument(True)
            '----
            Return textWriter
        Catch ex As Exception
            MessageBox.Show("Error! Func CreateFileXML: " & ex.Message, "Error! Func CreateFileXML - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Closes the file when the writer was created but a later setup step threw.
            If textWriter IsNot Nothing Then
                textWriter.Close()
            End If
            Return Nothing
        End Try
    End Function

    Public Sub AddXmlNode(ByVal strElement As String, ByVal strText As String)
        ' Writes one element whose only content is the escaped text, placed inside whichever
        ' element is currently open.
        m_xtw.WriteStartElement(strElement)
        m_xtw.WriteString(strText)
        m_xtw.WriteEndElement()
    End Sub
End Class
