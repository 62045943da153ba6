' Holds the channel-configuration part of the main form, where analog (Ai) and digital (Di) input
' settings are edited. Each edit handler writes the control's value into the selected channel
' object, either aiCurrent or diCurrent. It then rewrites that field's node in trvIO and the
' matching entry in the per-channel control arrays, which are indexed by the channel's Order.
' FillMyTreeView builds the tree with one parent node per channel, keyed by BaseNameShow, and one
' child per field, keyed by BaseNameShow plus "." plus the field name; every handler looks nodes
' up by those same keys. Clicking a node picks the current channel and reloads its tab. Form load
' reads the XML configuration, shows or hides debug-only controls according to the running mode,
' builds the tree and sets combo defaults.
Imports System.Xml
Imports System.IO.Ports
Imports CL28.MyTypeDefine
Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Tab Channel Config"

    'Tab Analog Input

    Private Sub txtAiUnit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAiUnit.LostFocus
        ' Unit is stored first, so the tree node and the overview text box both show the value
        ' read back from aiCurrent.
        With aiCurrent
            .Unit = txtAiUnit.Text
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            ' The string indexer finds nodes by key, so the keys must match exactly the ones
            ' FillMyTreeView created; if a key is not found the indexer returns Nothing and
            ' setting Text throws.
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Unit").Text = "Unit : " & .Unit
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
            ' txtUnitAis is indexed by the channel's Order, which keeps the overview row for this
            ' channel in step with the edit tab.
            txtUnitAis(.Order).Text = .Unit
        End With

    End Sub

    Private Sub nudAiPoint_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudAiPoint.ValueChanged
        ' When the control's Tag is "Edit", the change is ignored, so code that sets this Tag can
        ' change Value without writing it back into aiCurrent.
        If nudAiPoint.Tag = "Edit" Then Return
        With aiCurrent
            .Point = nudAiPoint.Value
            ' The scale text boxes and the MaxScale/MinScale nodes are rewritten after Point is
            ' stored, because their strings are read from aiCurrent after the change.
            txtAiMaxScal.Text = .MaxScalStr
            txtAiMinScal.Text = .MinScalStr
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Point").Text = "Point : " & .Point.ToString
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MaxScale").Text = "MaxScale : " & .MaxScalStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MinScale").Text = "MinScale : " & .MinScalStr
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
            .RefreshNudPoint2()
            txtMaxScalAis(.Order).Text = .MaxScalStr
            txtMinScalAis(.Order).Text = .MinScalStr
        End With

    End Sub

    'Tab Digital Input

    Private Sub nudDiPoint_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudDiPoint.ValueChanged
        ' Same Tag guard as the analog Point handler: a Tag of "Edit" suppresses the write into
        ' diCurrent.
        If nudDiPoint.Tag = "Edit" Then Return

        With diCurrent
            .Point = nudDiPoint.Value
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Point").Text = "Point : " & .Point.ToString
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
            .RefreshNudPoint2()
        End With
    End Sub

    Private Sub txtDiOnlbl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiOnlbl.LostFocus
        ' The On label is stored in diCurrent, then copied to the tree node and to txtOnLabelDis
        ' at this channel's Order.
        With diCurrent
            .OnLabel = txtDiOnlbl.Text
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".OnLabel").Text = "OnLabel : " & .OnLabel
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
            txtOnLabelDis(.Order).Text = .OnLabel
        End With

    End Sub

    Private Sub txtDiOfflbl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiOfflbl.LostFocus
        ' Mirrors the On-label handler for the Off label, updating the OffLabel node and
        ' txtOffLabelDis.
        With diCurrent
            .OffLabel = txtDiOfflbl.Text
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".OffLabel").Text = "OffLabel : " & .OffLabel
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
            txtOffLabelDis(.Order).Text = .OffLabel
        End With

    End Sub

    'Tab TreeView IO Config

    Private Sub chkVsbDetail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVsbDetail.CheckedChanged
        ' Expands or collapses every channel node at once, switching between showing and hiding
        ' the per-field child nodes.
        If chkVsbDetail.Checked Then
            trvIO.ExpandAll()
        Else
            trvIO.CollapseAll()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the whole tree from dataCfg. Each Ai gets a parent node plus 9 field children, and
    ''' each Di gets a parent plus 7 children. For a channel whose BaseNameShow is "Ai1", the Unit
    ''' child has the key "Ai1.Unit". The parent's text is also BaseNameShow, which
    ''' trvIO_NodeMouseClick later parses into an index.
    ''' </summary>
    Private Sub FillMyTreeView()
        Cursor.Current = Cursors.WaitCursor
        trvIO.BeginUpdate()
        ' Clearing first lets the method be called again without leaving old nodes behind.
        trvIO.Nodes.Clear()

        ' The parent node's image and selected image both come from ImageStatus, and every child
        ' uses the imgCfg picture.
        For Each ai As clsAi In dataCfg.Ais
            With ai
                trvIO.Nodes.Add(.BaseNameShow, .BaseNameShow, .ImageStatus, .ImageStatus)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".Name", "Name : " & .Name, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".Unit", "Unit : " & .Unit, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".Point", "Point : " & .Point.ToString, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".Type", "Type : " & .TypeStr, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".MaxIn", "MaxIn : " & .MaxInStr, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".MinIn", "MinIn : " & .MinInStr, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".MaxScale", "MaxScale : " & .MaxScalStr, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".MinScale", "MinScale : " & .MinScalStr, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".R Terminator", "R Terminator : " & .RterStr, enmIOPic.imgCfg, enmIOPic.imgCfg)
            End With
        Next
        ' Digital channels are added after the analog loop, so all Ai nodes come before all Di
        ' nodes at the root.
        For Each di As clsDi In dataCfg.Dis
            With di
                trvIO.Nodes.Add(.BaseNameShow, .BaseNameShow, .ImageStatus, .ImageStatus)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".Name", "Name : " & .Name, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".Unit", "Unit : " & .UnitStr, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".Point", "Point : " & .Point.ToString, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".Type", "Type : " & .TypeStr, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".Multiply", "Multiply : " & .MultiplyStr, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".OnLabel", "OnLabel : " & .OnLabelStr, enmIOPic.imgCfg, enmIOPic.imgCfg)
                trvIO.Nodes(.BaseNameShow).Nodes.Add(.BaseNameShow & ".OffLabel", "OffLabel : " & .OffLabelStr, enmIOPic.imgCfg, enmIOPic.imgCfg)
            End With
        Next
        Cursor.Current = Cursors.Default
        trvIO.EndUpdate()
    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user's choice, not when code sets SelectedIndex. A
    ''' type change can alter almost every derived field, so all Ai fields, the node image and the
    ''' overview controls are refreshed here.
    ''' </summary>
    Private Sub cmbAiType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAiType.SelectionChangeCommitted
        ' Remapping runs before the index is read, so the type stored below is the index after
        ' remapping.
        cmbAiTypeChangeSelectedIndex()
        With aiCurrent
            ' The type is written through the Display mode of the Type property, the same mode
            ' used elsewhere to fill the combo from a channel.
            .Type(clsAi.enmTypeMode.Display) = cmbAiType.SelectedIndex
            txtAiUnit.Text = .Unit
            txtAiMaxIn.Text = .MaxInStr
            txtAiMinIn.Text = .MinInStr
            txtAiMaxScal.Text = .MaxScalStr
            txtAiMinScal.Text = .MinScalStr
            txtAiRter.Text = .RterStr
            .RefreshAllNud()
            .RefreshChkEnb()
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Name").Text = "Name : " & .Name
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Unit").Text = "Unit : " & .Unit
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Point").Text = "Point : " & .Point.ToString
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Type").Text = "Type : " & .TypeStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MaxIn").Text = "MaxIn : " & .MaxInStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MinIn").Text = "MinIn : " & .MinInStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MaxScale").Text = "MaxScale : " & .MaxScalStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MinScale").Text = "MinScale : " & .MinScalStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".R Terminator").Text = "R Terminator : " & .RterStr
            ' The parent node's image follows ImageStatus, which is re-read after the type change.
            trvIO.Nodes(.BaseNameShow).ImageIndex = .ImageStatus
            trvIO.Nodes(.BaseNameShow).SelectedImageIndex = .ImageStatus
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
            ' The span, zero and bias labels are re-read because they come from the channel after
            ' its type is set.
            lblSpan.Text = .SpanStr
            lblZero.Text = .ZeroStr
            lblBias.Text = .BiasStr
            lblTypeAis(.Order).Text = .TypeStr
            .RefreshNudPoint2()
            .RefreshChkEnb2()
            txtNameAis(.Order).Text = .Name
            txtUnitAis(.Order).Text = .Unit
            txtMaxScalAis(.Order).Text = .MaxScalStr
            txtMinScalAis(.Order).Text = .MinScalStr

        End With
    End Sub
    ''' <summary>
    ''' Moves the selection one entry forward when it lands on index 1, 9, 13, 17, 24 or 28. For
    ''' example, picking index 9 leaves 10 selected, and 10 is what the caller stores. Any other
    ''' index is kept as it is.
    ''' </summary>
    Private Sub cmbAiTypeChangeSelectedIndex()
        Select Case cmbAiType.SelectedIndex
            Case 1
                cmbAiType.SelectedIndex = 2
            Case 9
                cmbAiType.SelectedIndex = 10
            Case 13
                cmbAiType.SelectedIndex = 14
            Case 17
                cmbAiType.SelectedIndex = 18
            Case 24
                cmbAiType.SelectedIndex = 25
            Case 28
                cmbAiType.SelectedIndex = 29
        End Select
    End Sub
    Private Sub txtAiRter_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAiRter.LostFocus
        With aiCurrent
            ' Non-numeric text leaves Rterminator unchanged; the next line then writes the stored
            ' value back, so invalid text is replaced.
            If IsNumeric(txtAiRter.Text) Then .Rterminator = Single.Parse(txtAiRter.Text)
            txtAiRter.Text = .RterStr
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".R Terminator").Text = "R Terminator : " & .RterStr
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
        End With

    End Sub
    Private Sub txtAiMaxIn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAiMaxIn.LostFocus
        With aiCurrent
            ' Text that is not numeric skips the write, and the box is reset from MaxInStr below.
            If IsNumeric(txtAiMaxIn.Text) Then
                Dim newValue As Single = Single.Parse(txtAiMaxIn.Text)
                ' The setter MaxIn(False) is called only when the new value differs from what
                ' MaxIn(True) returns, so leaving the box unchanged does not write.
                If .MaxIn(True) <> newValue Then .MaxIn(False) = newValue
            End If
            txtAiMaxIn.Text = .MaxInStr
            ' Span, zero and bias are refreshed after an input-range edit because they are read
            ' from aiCurrent after MaxIn is set.
            lblSpan.Text = .SpanStr
            lblZero.Text = .ZeroStr
            lblBias.Text = .BiasStr
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MaxIn").Text = "MaxIn : " & .MaxInStr
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
        End With

    End Sub
    Private Sub txtAiMinIn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAiMinIn.LostFocus
        With aiCurrent
            If IsNumeric(txtAiMinIn.Text) Then
                Dim newValue As Single = Single.Parse(txtAiMinIn.Text)
                ' Same guard as MaxIn: MinIn(False) is written only when the parsed value differs
                ' from MinIn(True).
                If .MinIn(True) <> newValue Then .MinIn(False) = newValue
            End If
            txtAiMinIn.Text = .MinInStr
            lblSpan.Text = .SpanStr
            lblZero.Text = .ZeroStr
            lblBias.Text = .BiasStr
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MinIn").Text = "MinIn : " & .MinInStr
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
        End With

    End Sub
    Private Sub txtAiMaxScal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAiMaxScal.LostFocus
        With aiCurrent
            ' Invalid text leaves MaxScal untouched; the box, the tree node and the overview entry
            ' all show MaxScalStr afterwards.
            If IsNumeric(txtAiMaxScal.Text) Then .MaxScal = Single.Parse(txtAiMaxScal.Text)
            txtAiMaxScal.Text = .MaxScalStr
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MaxScale").Text = "MaxScale : " & .MaxScalStr
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
            txtMaxScalAis(.Order).Text = .MaxScalStr
        End With

    End Sub
    Private Sub txtAiMinScal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAiMinScal.LostFocus
        With aiCurrent
            ' Same pattern as MaxScal, applied to the minimum scale and txtMinScalAis.
            If IsNumeric(txtAiMinScal.Text) Then .MinScal = Single.Parse(txtAiMinScal.Text)
            txtAiMinScal.Text = .MinScalStr
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MinScale").Text = "MinScale : " & .MinScalStr
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
            txtMinScalAis(.Order).Text = .MinScalStr
        End With

    End Sub
    Private Sub txtDiMulti_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiMulti.LostFocus
        With diCurrent
            ' Non-numeric input is ignored and the box is reset from MultiplyStr; the tree and
            ' txtMultiDis entry show the same string.
            If IsNumeric(txtDiMulti.Text) Then .Multiply = Single.Parse(txtDiMulti.Text)
            txtDiMulti.Text = .MultiplyStr
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Multiply").Text = "Multiply : " & .MultiplyStr
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
            txtMultiDis(.Order).Text = .MultiplyStr
        End With

    End Sub

    'Tab Main
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order of steps matters here. The COM list and picker tags are set first, then the
        ' configuration is loaded. Mode-specific controls come next, and only then are the tree
        ' and controls built from the loaded data.
        Dim iniFile As clsInitialFile
        Me.Text = ProgramName
        RefreshCOMPort()
        'DateTimePicker time-----------
        Dim dtpTime As DateTimePicker
        For Each dtpTime In dtpTmRecs
            ' Every DateTimePicker in dtpTmRecs starts with the Tag "EndEdit".
            dtpTime.Tag = "EndEdit"
        Next

        'Init TreeView---------------------------
        Try
            ' A failed load is reported but does not stop start-up, so the tree below is built
            ' from whatever dataCfg holds.
            dataCfg.OpenFileCfg(GetAppPath() & "\InitialConfig.xml")
        Catch ex As Exception
            MessageBox.Show("Error Sub frmMain_Load : " & ex.Message, "Error - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        iniFile = New clsInitialFile
        iniFile.OpenFile()
        ' In "release" mode four tab pages are removed by key and the About form's serial and MAC
        ' fields become read-only. "debug" shows the time-out items and makes those fields
        ' editable. Any other value leaves the controls as designed.
        If m_RunningMode = "release" Then
            tbcMain.TabPages.RemoveByKey("tbpDebug")
            tbcMain.TabPages.RemoveByKey("tbpInnerCfg")
            tbcMain.TabPages.RemoveByKey("tbpAverage")
            tbcMain.TabPages.RemoveByKey("tbpInputCfg")
            tsplblTmOut.Visible = False
            tsptxtTmOut.Visible = False
            Dim tx As TextBox
            With frmAbout1
                .btnWrSerial.Visible = False
                .btnWrMac.Visible = False
                .txtSerial.ReadOnly = True
                For Each tx In .txtMacs
                    tx.ReadOnly = True
                Next
            End With
        ElseIf m_RunningMode = "debug" Then
            tsplblTmOut.Visible = True
            tsptxtTmOut.Visible = True
            Dim tx As TextBox
            With frmAbout1
                .btnWrSerial.Visible = True
                .btnWrMac.Visible = True
                .txtSerial.ReadOnly = False
                For Each tx In .txtMacs
                    tx.ReadOnly = False
                Next
            End With
        End If
        ' The tree is filled only after OpenFileCfg, so it reflects the loaded channels.
        FillMyTreeView()
        RefreshControl()
        cmbRecMode.SelectedIndex = 0
        cmbUpMode.SelectedIndex = 0
        cmbSynData.SelectedIndex = 0
        ' The delegate is created here and used by SerialPort1_PinChanged through Invoke, so it
        ' exists only once load has finished.
        thdDisplayConOnDelegate = New DisplayConOnDelegate(AddressOf DisplayConON)

    End Sub
    Private Sub tsmiCal_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tsmiCal.Paint
        ' Each repaint of this menu item moves focus to tbcMain. If a text box still has focus,
        ' its LostFocus handler then runs and commits the typed value.
        tbcMain.Focus()
    End Sub
    ''' <summary>
    ''' Lists serial ports from the SERIALCOMM registry map. Each value named with "\Device" holds a
    ''' port name such as "COM3", which is added as "3". If the key is missing, the method exits
    ''' with the list left empty.
    ''' </summary>
    Public Sub RefreshCOMPort()
        Dim regKey As Microsoft.Win32.RegistryKey
        Dim valueName As String
        tscmbPort.Items.Clear()
        regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("HARDWARE\\DEVICEMAP\\SERIALCOMM")
        If regKey Is Nothing Then Exit Sub
        For Each valueName In regKey.GetValueNames
            If valueName.Contains("\Device") Then
                tscmbPort.Items.Add(regKey.GetValue(valueName).ToString(). _
                                            Replace("COM", ""))
            End If
        Next
        regKey.Close()

    End Sub
    ''' <summary>
    ''' SerialPort events are raised on a secondary thread, so the UI change is sent through
    ''' Me.Invoke. The port is closed only when carrier detect drops while connected ("Disconnect"
    ''' shown) and modem mode is checked.
    ''' </summary>
    Private Sub SerialPort1_PinChanged(ByVal sender As Object, ByVal e As System.IO.Ports.SerialPinChangedEventArgs) Handles SerialPort1.PinChanged
        If e.EventType = SerialPinChange.CDChanged Then
            If SerialPort1.CDHolding = False Then
                If tsbCon.Text = "Disconnect" AndAlso tsmiConMdm.Checked Then
                    Me.Invoke(thdDisplayConOnDelegate, False)
                    Try
                        SerialPort1.Close()
                    Catch Exp As Exception When Err.Number = 57
                        SerialPort1.Close()
                    Catch Ex As Exception
                        MessageBox.Show(Ex.Message, "Error! Port Close - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' RTS is cleared in Finally, so it is turned off whether or not Close
                        ' succeeded.
                        SerialPort1.RtsEnable = False
                    End Try
                    MessageBox.Show("Port disconnected.", "Port status - " & ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If


    End Sub


#End Region


    ''' <summary>
    ''' This runs for programmatic changes as well, such as RefreshTabDi setting SelectedIndex, so
    ''' the visible fields always follow the shown type. Index 0 disables the name and hides every
    ''' field. Index 1 shows unit, point, multiply and enable. Index 2 shows the On/Off labels and
    ''' enable. Other indexes leave visibility as it was.
    ''' </summary>
    Private Sub cmbDiType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDiType.SelectedIndexChanged
        Select Case cmbDiType.SelectedIndex
            Case 0
                txtDiName.Enabled = False
                txtDiUnit.Visible = False
                lblDiUnit.Visible = False
                nudDiPoint.Visible = False
                lblDiPoint.Visible = False
                txtDiOnlbl.Visible = False
                lblDiOnlbl.Visible = False
                txtDiOfflbl.Visible = False
                lblDiOfflbl.Visible = False
                chkDiEnb.Visible = False
                txtDiMulti.Visible = False
                lblDiMulti.Visible = False
            Case 1
                txtDiName.Enabled = True
                txtDiUnit.Visible = True
                lblDiUnit.Visible = True
                nudDiPoint.Visible = True
                lblDiPoint.Visible = True
                txtDiOnlbl.Visible = False
                lblDiOnlbl.Visible = False
                txtDiOfflbl.Visible = False
                lblDiOfflbl.Visible = False
                chkDiEnb.Visible = True
                txtDiMulti.Visible = True
                lblDiMulti.Visible = True
            Case 2
                txtDiName.Enabled = True
                txtDiUnit.Visible = False
                lblDiUnit.Visible = False
                nudDiPoint.Visible = False
                lblDiPoint.Visible = False
                txtDiOnlbl.Visible = True
                lblDiOnlbl.Visible = True
                txtDiOfflbl.Visible = True
                lblDiOfflbl.Visible = True
                chkDiEnb.Visible = True
                txtDiMulti.Visible = False
                lblDiMulti.Visible = False
        End Select

    End Sub
    ''' <summary>
    ''' Runs only on a user's choice. It stores the type in Display mode and then refreshes the
    ''' type-dependent tree nodes and overview controls for this channel's Order.
    ''' </summary>
    Private Sub cmbDiType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDiType.SelectionChangeCommitted
        With diCurrent
            .Type(clsDi.enmTypeMode.Display) = cmbDiType.SelectedIndex
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Unit").Text = "Unit : " & .UnitStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Point").Text = "Point : " & .Point.ToString
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Type").Text = "Type : " & .TypeStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Multiply").Text = "Multiply : " & .MultiplyStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".OnLabel").Text = "OnLabel : " & .OnLabelStr
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".OffLabel").Text = "OffLabel : " & .OffLabelStr
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
            .RefreshRadCounterStatus2()
            .RefreshNudPoint2()
            txtNameDis(.Order).Text = .Name
            txtUnitDis(.Order).Text = .Unit
            txtMultiDis(.Order).Text = .MultiplyStr
            txtOnLabelDis(.Order).Text = .OnLabel
            txtOffLabelDis(.Order).Text = .OffLabel
            ' The counter panel is shown only for the Counter type.
            pnlOnCtDis(.Order).Visible = (.Type(clsDi.enmTypeMode.Direct) = clsDi.enmDiType.Counter)
        End With
    End Sub
    ''' <summary>
    ''' Loads diCurrent into the Di tab. The label uses a 1-based number, so Order 2 shows "Digital
    ''' Input 3". Setting cmbDiType.SelectedIndex updates field visibility but does not raise
    ''' SelectionChangeCommitted, so the type is not written back.
    ''' </summary>
    Private Sub RefreshTabDi()
        With diCurrent
            ' nudDiPoint and chkDiEnb are handed to the channel before the later Refresh calls.
            .DefineNudPoint(nudDiPoint)
            .DefineChkEnb(chkDiEnb)
            lblDi.Text = "Digital Input " & (.Order + 1).ToString
            cmbDiType.SelectedIndex = .Type(clsDi.enmTypeMode.Display)
            txtDiName.Text = .Name
            txtDiOnlbl.Text = .OnLabel
            txtDiOfflbl.Text = .OffLabel
            txtDiUnit.Text = .Unit
            txtDiMulti.Text = .MultiplyStr
            .RefreshNudPoint()
            .RefreshChkEnb()
        End With

    End Sub
    Private Sub txtDiName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiName.LostFocus
        With diCurrent
            ' The name is stored, then copied to the Name node and to txtNameDis at this channel's
            ' Order.
            .Name = txtDiName.Text
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Name").Text = "Name : " & .Name
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
            txtNameDis(.Order).Text = .Name
        End With
    End Sub

    Private Sub txtDiUnit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiUnit.LostFocus
        With diCurrent
            ' The tree node here is written from Unit, while FillMyTreeView and the type-change
            ' handler write it from UnitStr.
            .Unit = txtDiUnit.Text
            Cursor.Current = Cursors.WaitCursor
            trvIO.BeginUpdate()
            trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Unit").Text = "Unit : " & .Unit
            Cursor.Current = Cursors.Default
            trvIO.EndUpdate()
            txtUnitDis(.Order).Text = .Unit
        End With
    End Sub


    ''' <summary>
    ''' Makes the channel under the click the current one. A parent node's text, for example "Di3",
    ''' selects dataCfg.Dis(2) and the Di tab. A child's text, such as "Name : x", does not start
    ''' with "Ai" or "Di", so the parent's text is used instead. Any exception is caught and
    ''' ignored, leaving the selection as it was.
    ''' </summary>
    Private Sub trvIO_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trvIO.NodeMouseClick
        Dim strIo As String
        Try
            strIo = ""
            strIo = e.Node.Text
            ' Text shorter than two characters makes Substring throw, and the empty Catch absorbs
            ' it.
            Select Case strIo.Substring(0, 2)
                Case "Ai"
                    tabIOType.SelectedIndex = 0
                    ' The digits after "Ai" are read as a 1-based channel number, so "Ai1" maps to
                    ' dataCfg.Ais(0).
                    aiCurrent = dataCfg.Ais(Integer.Parse(strIo.Substring(2)) - 1)
                    RefreshTabAi()
                    Exit Sub
                Case "Di"
                    tabIOType.SelectedIndex = 1
                    diCurrent = dataCfg.Dis(Integer.Parse(strIo.Substring(2)) - 1)
                    RefreshTabDi()
                    Exit Sub
            End Select
            ' A root node that matched neither prefix has no parent, so Parent is Nothing here and
            ' the resulting exception is caught below.
            strIo = e.Node.Parent.Text
            Select Case strIo.Substring(0, 2)
                Case "Ai"
                    tabIOType.SelectedIndex = 0
                    aiCurrent = dataCfg.Ais(Integer.Parse(strIo.Substring(2)) - 1)
                    RefreshTabAi()
                Case "Di"
                    tabIOType.SelectedIndex = 1
                    diCurrent = dataCfg.Dis(Integer.Parse(strIo.Substring(2)) - 1)
                    RefreshTabDi()
            End Select
        Catch ex As Exception
        End Try


    End Sub



End Class
