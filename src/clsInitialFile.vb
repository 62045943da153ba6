' Saves and restores program settings in Initial.xml in the application folder, as one ZALDEDOR
' root holding HeaderFile, Connection and MornitorConfig sections. SaveFile writes values taken
' from frmMain and its dataCfg through the xtw writer, using AddXmlNode. OpenFile loads the file
' into xmlDoc with LoadFileXML and checks root, model, file type and version. It then reads each
' value with ReadTag and writes it back into frmMain. IsAvailableTag and ReadTag use xmlDoc, so
' LoadFileXML must succeed first, and element names, spellings included, must match between saving
' and loading.
Imports System
Imports System.IO
Imports System.Xml
Public Class clsInitialFile
    Private xtw As XmlTextWriter = Nothing
    Private xmlDoc As XmlDocument = Nothing
    Private InitialFileName As String = "Initial.xml"
    ''' <summary>
    ''' Writes one leaf element, so ("Model", "CL28") gives &lt;Model&gt;CL28&lt;/Model&gt;; it only
    ''' works while SaveFile has xtw open.
    ''' </summary>
    Private Sub AddXmlNode(ByVal strElement As String, ByVal strText As String)
        xtw.WriteStartElement(strElement)
        xtw.WriteString(strText)
        xtw.WriteEndElement()
    End Sub
    Private Function LoadFileXML(ByVal filename As String) As Boolean
        Try
            Dim strMsg As String = "The file '{0}' was not found."
            ' A missing file is reported, and xmlDoc keeps whatever it held before.
            If My.Computer.FileSystem.FileExists(filename) = False Then
                MessageBox.Show(String.Format(strMsg, filename), "Error - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            xmlDoc = New XmlDocument
            ' With no resolver, external DTDs and entities referenced by the file are not fetched
            ' while loading.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(filename)
            Return True
        Catch ex As XmlException
            Dim strMsg As String = "Invalid XML File: " & filename
            MessageBox.Show(strMsg, "Warning - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            frmMain.ShowTssl(strMsg)
            Return False
        Catch ex As Exception
            Dim strMsg As String = "Error! Func LoadFileXML: " & vbNewLine & "Filename: " & filename & vbNewLine & ex.Message
            MessageBox.Show(strMsg)
            frmMain.ShowTssl(strMsg)
            Return False
        End Try
    End Function
    Private Function IsAvailableTag(ByVal strTag As String) As Boolean
        ' The "//" path matches the tag at any depth, not only as the root.
        Dim xnStatus As XmlNode = xmlDoc.SelectSingleNode("//" & strTag)
        If xnStatus Is Nothing = False And TypeOf xnStatus Is XmlElement Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Finds the first tag anywhere in the document, then each later tag as a child of the one
    ''' before, and returns the last one's inner text trimmed. For example, ("ZALDEDOR",
    ''' "HeaderFile", "Model") returns "CL28" from a saved file. A missing later tag returns
    ''' Nothing, while a missing first tag, or a call with a single tag, returns an empty string.
    ''' </summary>
    Private Function ReadTag(ByVal ParamArray strTags As String()) As String
        Dim sw As New StringWriter
        Dim xnStatus As XmlNode = xmlDoc.SelectSingleNode("//" & strTags(0))
        If xnStatus Is Nothing = False And TypeOf xnStatus Is XmlElement Then
            Dim j As UInteger = 0
            For Each strTag As String In strTags
                If j > 0 Then
                    Dim xn As XmlNode = xnStatus.SelectSingleNode(strTags(j))
                    If xn Is Nothing = False And TypeOf xn Is XmlElement Then
                        ' The newline added by WriteLine is removed by the Trim at the end.
                        If j = UBound(strTags) Then
                            sw.WriteLine(xn.InnerText)
                        Else
                            xnStatus = xn
                        End If
                    Else
                        sw.Close()
                        Return Nothing
                    End If
                End If
                j += 1
            Next
        End If
        sw.Close()
        Return sw.ToString.Trim
    End Function
    ''' <summary>
    ''' Changes the passed array in place and returns that same array, so OpenFile's strTags keeps
    ''' each new last tag for the next call.
    ''' </summary>
    Private Function EditArr(ByRef arrEdit() As String, ByVal EditIndex As Integer, ByVal strEdit As String) As String()
        arrEdit(EditIndex) = strEdit
        Return arrEdit
    End Function

    Public Function SaveFile() As Boolean
        Dim strPath As String = frmMain.GetAppPath & "\" & InitialFileName
        Try
            xtw = New XmlTextWriter(strPath, System.Text.Encoding.UTF8)
            Try
                'Opens the document
                xtw.Formatting = Formatting.Indented
                xtw.Indentation = 4
                ' True writes standalone="yes" in the XML declaration.
                xtw.WriteStartDocument(True)
                'write nodes

                'head file
                xtw.WriteStartElement("ZALDEDOR")
                xtw.WriteStartElement("HeaderFile")
                AddXmlNode("Program", frmMain.ProgramName)
                ' OpenFile refuses a file unless Model is exactly "CL28", FileType is
                ' "InitialFile" and FileVersion parses to 1.
                AddXmlNode("Model", "CL28")
                AddXmlNode("FileType", "InitialFile")
                AddXmlNode("FileVersion", "1.0")
                AddXmlNode("ModuleVersion", "1.0")
                AddXmlNode("ProgramVersion", "1.0")
                AddXmlNode("RunningMode", frmMain.RunningMode)
                xtw.WriteEndElement() 'closes file

                'connection
                xtw.WriteStartElement("Connection")
                AddXmlNode("TmOut", frmMain.tsptxtTmOut.Text)
                xtw.WriteEndElement() 'closes file

                'monitor
                xtw.WriteStartElement("MornitorConfig")
                Dim strAisRefresh As String = ""
                ' Orders are joined with commas and the trailing comma is trimmed, so orders 0, 3
                ' and 5 give "0,3,5"; an empty list gives an empty element.
                For Each ai As clsAi In frmMain.dataCfg.AiRefreshs
                    strAisRefresh = strAisRefresh & ai.Order.ToString & ","
                Next
                strAisRefresh = strAisRefresh.TrimEnd(",")
                AddXmlNode("AisRefresh", strAisRefresh)
                Dim strDisRefresh As String = ""
                For Each di As clsDi In frmMain.dataCfg.DiRefreshs
                    strDisRefresh = strDisRefresh & di.Order.ToString & ","
                Next
                strDisRefresh = strDisRefresh.TrimEnd(",")
                AddXmlNode("DisRefresh", strDisRefresh)
                ' Written as the text "True" or "False" so that Boolean.Parse in OpenFile can read
                ' it back.
                AddXmlNode("MornitorAi", IIf(frmMain.dataCfg.MonitorAi, "True", "False"))
                AddXmlNode("MornitorDi", IIf(frmMain.dataCfg.MonitorDi, "True", "False"))
                ' Sizes and locations are stored as comma-separated pairs such as "800,600" and
                ' split on the comma when loading.
                AddXmlNode("SizeFrmMainMonitor", frmMain.dataCfg.SizeFrmMainMonitor.Width.ToString & "," & frmMain.dataCfg.SizeFrmMainMonitor.Height.ToString)
                AddXmlNode("SizeFrmAiMonitor", frmMain.dataCfg.SizeFrmAiMonitor.Width.ToString & "," & frmMain.dataCfg.SizeFrmAiMonitor.Height.ToString)
                AddXmlNode("SizeFrmDiMonitor", frmMain.dataCfg.SizeFrmDiMonitor.Width.ToString & "," & frmMain.dataCfg.SizeFrmDiMonitor.Height.ToString)
                AddXmlNode("LocationFrmAiMonitor", frmMain.dataCfg.LocationFrmAiMonitor.X.ToString & "," & frmMain.dataCfg.LocationFrmAiMonitor.Y.ToString)
                AddXmlNode("LocationFrmDiMonitor", frmMain.dataCfg.LocationFrmDiMonitor.X.ToString & "," & frmMain.dataCfg.LocationFrmDiMonitor.Y.ToString)
                AddXmlNode("ReadModeMornitor", frmMain.dataCfg.ReadModeMonitor)
                AddXmlNode("RfhItvMornitor", frmMain.dataCfg.RfhItvMonitor.ToString)
                xtw.WriteEndElement() 'closes file

                xtw.WriteEndElement() 'closes file
                ' The Finally still closes the writer after this Return. An error inside returns
                ' False with no message, and the outer Catch covers a failure to create the file
                ' itself.
                Return True
            Catch ex As Exception
                Return False
            Finally
                xtw.Close() 'closes the document        
            End Try
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function OpenFile() As Boolean
        Try
            Dim strPath As String = frmMain.GetAppPath & "\" & InitialFileName
            If LoadFileXML(strPath) = False Then
                Return False
            End If
            ' Only checks that a ZALDEDOR element exists somewhere; the header reads below need it
            ' on the path ZALDEDOR/HeaderFile.
            If IsAvailableTag("ZALDEDOR") = False Then
                MessageBox.Show("This file isn't Zaldedor File.", "Warning - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                frmMain.ShowTssl("This file isn't Zaldedor File.")
                Return False
            End If
            Dim strValue As String = ""
            strValue = ReadTag("ZALDEDOR", "HeaderFile", "Model")
            ' A missing Model comes back as Nothing, which VB compares as an empty string, so that
            ' file is refused here too.
            If strValue <> "CL28" Then
                MessageBox.Show("This file isn't compatible with CL28.", "Warning - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            strValue = ReadTag("ZALDEDOR", "HeaderFile", "FileType")
            If strValue <> "InitialFile" Then
                MessageBox.Show("This file isn't Initial File.", "Warning - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Return False
            End If
            strValue = ReadTag("ZALDEDOR", "HeaderFile", "FileVersion")
            ' A missing tag gives Nothing and Parse throws. The outer Catch reports it and returns
            ' False.
            Dim dblVersion As Double = Double.Parse(strValue, Globalization.CultureInfo.InvariantCulture)
            ' With the invariant culture "1.0" parses to 1 and passes, while "1.1" or "2" are
            ' refused.
            If dblVersion <> 1 Then
                MessageBox.Show("This program isn't support File version " & dblVersion.ToString & ".", "Warning - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            frmMain.RunningMode = ReadTag("ZALDEDOR", "HeaderFile", "RunningMode")
            Dim strTags As String() = {"ZALDEDOR", "Connection", "TmOut"}
            frmMain.tsptxtTmOut.Text = ReadTag(strTags)
            strTags = {"ZALDEDOR", "MornitorConfig", "AisRefresh"}
            strValue = ReadTag(strTags)
            ' An empty list splits into one empty string, which IsNumeric rejects, so the list
            ' ends up empty. Each number is used directly as the index into Ais, matching the
            ' orders SaveFile wrote; an index out of range throws and reaches the Catch.
            Dim arr() As String = strValue.Split(",")
            ' The list is cleared before parsing, so a failure later in the loop leaves it partly
            ' filled.
            frmMain.dataCfg.AiRefreshs.Clear()
            Dim num As Integer
            For Each strNumber As String In arr
                If IsNumeric(strNumber) Then
                    num = Integer.Parse(strNumber)
                    frmMain.dataCfg.AiRefreshs.Add(frmMain.dataCfg.Ais(num))
                End If
            Next
            strTags = {"ZALDEDOR", "MornitorConfig", "DisRefresh"}
            strValue = ReadTag(strTags)
            arr = strValue.Split(",")
            frmMain.dataCfg.DiRefreshs.Clear()
            For Each strNumber As String In arr
                If IsNumeric(strNumber) Then
                    num = Integer.Parse(strNumber)
                    frmMain.dataCfg.DiRefreshs.Add(frmMain.dataCfg.Dis(num))
                End If
            Next
            strTags = {"ZALDEDOR", "MornitorConfig", "MornitorAi"}
            frmMain.dataCfg.MonitorAi = Boolean.Parse(ReadTag(strTags))
            ' EditArr swaps only the last tag, so this read and the ones after it all look under
            ' ZALDEDOR/MornitorConfig.
            frmMain.dataCfg.MonitorDi = Boolean.Parse(ReadTag(EditArr(strTags, 2, "MornitorDi")))
            strValue = ReadTag(EditArr(strTags, 2, "SizeFrmMainMonitor"))
            Dim arrSplit As String() = strValue.Split(",")
            Dim iWidth, iHeight As Integer
            ' A value with no comma leaves arrSplit with one element, so arrSplit(1) throws.
            iWidth = Integer.Parse(arrSplit(0))
            iHeight = Integer.Parse(arrSplit(1))
            frmMain.dataCfg.SizeFrmMainMonitor = New Size(iWidth, iHeight)
            strValue = ReadTag(EditArr(strTags, 2, "SizeFrmAiMonitor"))
            arrSplit = strValue.Split(",")
            iWidth = Integer.Parse(arrSplit(0))
            iHeight = Integer.Parse(arrSplit(1))
            frmMain.dataCfg.SizeFrmAiMonitor = New Size(iWidth, iHeight)
            strValue = ReadTag(EditArr(strTags, 2, "SizeFrmDiMonitor"))
            arrSplit = strValue.Split(",")
            iWidth = Integer.Parse(arrSplit(0))
            iHeight = Integer.Parse(arrSplit(1))
            frmMain.dataCfg.SizeFrmDiMonitor = New Size(iWidth, iHeight)
            strValue = ReadTag(EditArr(strTags, 2, "LocationFrmAiMonitor"))
            arrSplit = strValue.Split(",")
            Dim iX, iY As Integer
            iX = Integer.Parse(arrSplit(0))
            iY = Integer.Parse(arrSplit(1))
            frmMain.dataCfg.LocationFrmAiMonitor = New Point(iX, iY)
            strValue = ReadTag(EditArr(strTags, 2, "LocationFrmDiMonitor"))
            arrSplit = strValue.Split(",")
            iX = Integer.Parse(arrSplit(0))
            iY = Integer.Parse(arrSplit(1))
            frmMain.dataCfg.LocationFrmDiMonitor = New Point(iX, iY)
            strValue = ReadTag(EditArr(strTags, 2, "ReadModeMornitor"))
            frmMain.dataCfg.ReadModeMonitor = strValue
            strValue = ReadTag(EditArr(strTags, 2, "RfhItvMornitor"))
            frmMain.dataCfg.RfhItvMonitor = Single.Parse(strValue)
            Return True
        Catch ex As Exception
            ' Values assigned before the exception stay applied to frmMain and dataCfg; only the
            ' rest of the file is skipped, and False is returned.
            MessageBox.Show("Error! Func OpenFile : " & ex.Message, "Error - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
End Class
