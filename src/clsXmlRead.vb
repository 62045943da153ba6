' Loads one XML file into an XmlDocument when constructed and answers lookups against it.
' IsAvailableTag checks whether an element of a given name exists anywhere in the document.
' ReadTag walks from the first such element down a chain of child names and returns one element's
' text. Load failures are shown in a message box rather than thrown.
Imports System.Xml
Imports System.IO
Public Class clsXmlRead
    '-------
    Private m_xmlDoc As XmlDocument

    '-------
    Public ReadOnly Property xmlDoc() As XmlDocument
        Get
            Return m_xmlDoc
        End Get
    End Property

    '---********---
    Sub New(ByVal PathFile As String)
        ' xmlDoc stays Nothing when the file is missing or fails to load, and IsAvailableTag and
        ' ReadTag then throw.
        m_xmlDoc = LoadFileXML(PathFile)
    End Sub

    '----
    Private Function LoadFileXML(ByVal filename As String) As XmlDocument
        '---
        Dim xml As XmlDocument
        If Not My.Computer.FileSystem.FileExists(filename) Then
            Return Nothing
        End If
        '----
        xml = New XmlDocument
        ' With no resolver, external DTDs or entities that the file references are not fetched
        ' while it loads.
        xml.XmlResolver = Nothing
        Try
            xml.Load(filename)
            Return xml
        Catch ex1 As System.Xml.XmlException
            MessageBox.Show("Invalid XML File: " & filename, "Error! Func LoadFileXML - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        Catch ex2 As System.Exception
            MessageBox.Show("Error! Func LoadFileXML: " & ex2.Message, "Error! Func LoadFileXML - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try ' end sub
    End Function

    '----
    Public Function IsAvailableTag(ByVal strTag As String) As Boolean
        Dim XNode As XmlNode
        XNode = m_xmlDoc.SelectSingleNode("//" & strTag)
        If Not XNode Is Nothing And TypeOf XNode Is XmlElement Then
            Return True
        End If
        Return False
    End Function

    '----***---
    Public Function ReadTag(ByVal ParamArray strTags As String()) As String
        Dim strTemp As String
        Dim intIndex As UInt32 = 0
        '------
        Dim OutFile As New StringWriter
        Dim XNode As XmlNode
        Dim XNodeSub As XmlNode
        '=-----------
        XNode = m_xmlDoc.SelectSingleNode("//" & strTags(0))
        If Not XNode Is Nothing And TypeOf XNode Is XmlElement Then
            If UBound(strTags) = 0 Then OutFile.WriteLine(XNode.InnerText)
            For Each strTemp In strTags
                If intIndex > 0 Then
                    XNodeSub = XNode.SelectSingleNode(strTags(intIndex))
                    If Not XNodeSub Is Nothing And TypeOf XNodeSub Is XmlElement Then
                        If intIndex = UBound(strTags) Then
                            OutFile.WriteLine(XNodeSub.InnerText)
                        Else
                            XNode = XNodeSub
                        End If
                    Else
                        ' A missing link in the chain returns Nothing, whereas a missing first
                        ' element falls through and returns an empty string.
                        OutFile.Close()
                        Return Nothing
                    End If
                End If
                intIndex += 1
            Next
        End If
        OutFile.Close()
        ' Trim removes the newline that WriteLine added, along with any whitespace around the
        ' element text.
        Return OutFile.ToString.Trim
    End Function

    '----
    Public Function EditArr(ByRef arrEdit() As String, ByVal EditIndex As Integer, ByVal strEdit As String) As String()
        ' Writes into the caller's array and returns that same array. An index outside its bounds
        ' throws.
        arrEdit(EditIndex) = strEdit
        Return arrEdit
    End Function

End Class
