' Connects the main window's analog-input (Ai) and digital-input (Di) controls to the clsDataCfg
' model. The constructor first checks the command line for a "/u=" switch, which starts an msiexec
' uninstall and ends the process. Otherwise it builds the designer controls, creates dataCfg,
' makes channel 0 current, and groups the per-channel controls into arrays indexed by each
' channel's Order. Each event handler uses Array.IndexOf on one of those arrays to find the
' channel at the same index in dataCfg.Ais or Dis. It writes the edit into that channel and copies
' it to the detail tab when that channel is aiCurrent or diCurrent. It then rewrites the matching
' trvIO node, found by the key BaseNameShow. When a control's Tag is "Edit", its change handler
' does nothing, so code can set values without running the handler.
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    'Declare Variables------------------------------------------------------------------
    Public timeOutFlag As Boolean = False
    'Configuration---------------------------------------------------------------------- 
    Dim intTmrDispDelayNow As Integer = -1
    Dim InitialFileHelp As String = "CL28 Utility.pdf"

    'About------------------------------------------------------------------------------
    Private frmAbout1 As New frmAbout()
    'Selftest--------------------------------------------------------------------------- 
    Private firstTestCmd As Boolean = True
    ''' <summary>
    ''' Field initializers run inside New before the constructor body, so clsMsgTest receives this
    ''' form before InitializeComponent has created any controls.
    ''' </summary>
    Private msgTest1 As New clsMsgTest(Me)
    Private m_RunningMode As String = "release"

    'Load Form Main--------------------------------------------------------------------- 
    Private mClientCnt As Integer = 0
    Public Sub New()
        Dim st As String
        ' The "/u" switch is checked before InitializeComponent, so an uninstall run never builds
        ' the window or the configuration model.
        For Each st In Environment.GetCommandLineArgs()
            ' Only the text before the first "=" is compared, in lower case, so "/U=..." matches
            ' as well; arguments without "=" compare as the whole argument.
            Select Case st.Split("="c)(0).ToLower
                Case "/u"
                    ' Expects the form "/u=value"; only the text between the first and second "="
                    ' is used as the product code.
                    Dim ProductCode As String = st.Split("="c)(1)
                    Dim pathFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.System)
                    ' Runs msiexec from the Windows system folder with the /x switch. Any quotes
                    ' in the value are removed and the value is wrapped in one pair of quotes, so
                    ' "/u=ABC" becomes: msiexec.exe /x "ABC".
                    Dim si As ProcessStartInfo = New ProcessStartInfo(pathFolder & "\msiexec.exe", "/x """ & ProductCode.Replace("""", "") & """")
                    Process.Start(si)
                    ' The End statement after these calls stops the process at once, so the rest
                    ' of the constructor never runs in uninstall mode.
                    Me.Close()
                    Application.Exit()
                    End
            End Select
        Next

        InitializeComponent()
        ' dataCfg must exist before the lines below, which read Ais(0), Dis(0) and loop over both
        ' collections.
        dataCfg = New clsDataCfg
        
        'Reseting default ai & di
        aiCurrent = dataCfg.Ais(0)
        diCurrent = dataCfg.Dis(0)
        ' The day arrays run Sunday first, so index 0 is Sunday, the same order as
        ' System.DayOfWeek.
        chkAvgs = New CheckBox() {Me.chkSunAvg, Me.chkMonAvg, Me.chkTueAvg, Me.chkWedAvg, Me.chkThuAvg, Me.chkFriAvg, Me.chkSatAvg}
        chkRecs = New CheckBox() {Me.chkSunRec, Me.chkMonRec, Me.chkTueRec, Me.chkWedRec, Me.chkThuRec, Me.chkFriRec, Me.chkSatRec}
        chkUps = New CheckBox() {Me.chkSunUp, Me.chkMonUp, Me.chkTueUp, Me.chkWedUp, Me.chkThuUp, Me.chkFriUp, Me.chkSatUp}
        chkSyncs = New CheckBox() {Me.chkSunSync, Me.chkMonSync, Me.chkTueSync, Me.chkWedSync, Me.chkThuSync, Me.chkFriSync, Me.chkSatSync}

        ' 24 enable checkboxes paired by index with the 24 time pickers in dtpTmRecs below.
        chkEnRecs = New CheckBox() {Me.chkEnb1, Me.chkEnb2, Me.chkEnb3, Me.chkEnb4, Me.chkEnb5, Me.chkEnb6, _
            Me.chkEnb7, Me.chkEnb8, Me.chkEnb9, Me.chkEnb10, Me.chkEnb11, Me.chkEnb12, _
            Me.chkEnb13, Me.chkEnb14, Me.chkEnb15, Me.chkEnb16, Me.chkEnb17, Me.chkEnb18, _
            Me.chkEnb19, Me.chkEnb20, Me.chkEnb21, Me.chkEnb22, Me.chkEnb23, Me.chkEnb24}
        dtpTmRecs = New DateTimePicker() {Me.dtpTm1, Me.dtpTm2, Me.dtpTm3, Me.dtpTm4, Me.dtpTm5, Me.dtpTm6, _
            Me.dtpTm7, Me.dtpTm8, Me.dtpTm9, Me.dtpTm10, Me.dtpTm11, Me.dtpTm12, _
            Me.dtpTm13, Me.dtpTm14, Me.dtpTm15, Me.dtpTm16, Me.dtpTm17, Me.dtpTm18, _
            Me.dtpTm19, Me.dtpTm20, Me.dtpTm21, Me.dtpTm22, Me.dtpTm23, Me.dtpTm24}
        nudTgNums = New NumericUpDown() {Me.nudTgNum1, Me.nudTgNum2, Me.nudTgNum3, Me.nudTgNum4, Me.nudTgNum5, Me.nudTgNum6}
        ' Each Ai array has four entries, and the position in the array must equal clsAi.Order.
        ' Both the Define calls below and the Array.IndexOf lookups in the handlers depend on
        ' that.
        chkEnbAis = New CheckBox() {Me.chkEnbAi1, Me.chkEnbAi2, Me.chkEnbAi3, Me.chkEnbAi4}
        gpbInputAis = New GroupBox() {Me.gpbInputAi1, Me.gpbInputAi2, Me.gpbInputAi3, Me.gpbInputAi4}
        txtNameAis = New TextBox() {Me.txtNameAi1, Me.txtNameAi2, Me.txtNameAi3, Me.txtNameAi4}
        txtUnitAis = New TextBox() {Me.txtUnitAi1, Me.txtUnitAi2, Me.txtUnitAi3, Me.txtUnitAi4}
        nudPointAis = New NumericUpDown() {Me.nudPointAi1, Me.nudPointAi2, Me.nudPointAi3, Me.nudPointAi4}
        txtMaxScalAis = New TextBox() {Me.txtMaxScalAi1, Me.txtMaxScalAi2, Me.txtMaxScalAi3, Me.txtMaxScalAi4}
        txtMinScalAis = New TextBox() {Me.txtMinScalAi1, Me.txtMinScalAi2, Me.txtMinScalAi3, Me.txtMinScalAi4}
        lblTypeAis = New Label() {Me.lblTypeAi1, Me.lblTypeAi2, Me.lblTypeAi3, Me.lblTypeAi4}
        ' The Di arrays hold two entries each, indexed by clsDi.Order just like the Ai arrays.
        chkEnbDis = New CheckBox() {Me.chkEnbDi1, Me.chkEnbDi2}
        gpbInputDis = New GroupBox() {Me.gpbInputDi1, Me.gpbInputDi2}
        txtNameDis = New TextBox() {Me.txtNameDi1, Me.txtNameDi2}
        txtUnitDis = New TextBox() {Me.txtUnitDi1, Me.txtUnitDi2}
        nudPointDis = New NumericUpDown() {Me.nudPointDi1, Me.nudPointDi2}
        txtMultiDis = New TextBox() {Me.txtMultiDi1, Me.txtMultiDi2}
        txtOnLabelDis = New TextBox() {Me.txtOnLabelDi1, Me.txtOnLabelDi2}
        txtOffLabelDis = New TextBox() {Me.txtOffLabelDi1, Me.txtOffLabelDi2}
        radCounterDis = New RadioButton() {Me.radCounterDi1, Me.radCounterDi2}
        radStatusDis = New RadioButton() {Me.radStatusDi1, Me.radStatusDi2}
        pnlOnCtDis = New Panel() {Me.pnlOnCtDi1, Me.pnlOnCtDi2}

        'Define Controls NudPoint, ChkEnb.
        For Each ai As clsAi In dataCfg.Ais
            With ai
                ' Entries are added in Ais order, so the calibration combo's SelectedIndex equals
                ' the channel's index in dataCfg.Ais.
                Me.tscmbCalAi.Items.Add("AnalogInput " & .OrderShowStr)
                ' Hands each channel the grid controls at its Order position, so the channel can
                ' refresh them through its Refresh methods.
                .DefineNudPoint2(nudPointAis(.Order))
                .DefineChkEnb2(chkEnbAis(.Order))
            End With
        Next
        'Define Controls NudPoint, RadCounterStatus, ChkEnb.
        For Each di As clsDi In dataCfg.Dis
            With di
                ' Digital channels also receive their counter/status radio pair, besides the point
                ' and enable controls.
                .DefineNudPoint2(nudPointDis(.Order))
                .DefineRadCounterStatus2(radCounterDis(.Order), radStatusDis(.Order))
                .DefineChkEnb2(chkEnbDis(.Order))
            End With
        Next

        ' Setting Tag to "Edit" makes the combo's handler return at once, so choosing entry 0 at
        ' startup does not open the calibration dialog. Tag is then changed to "EndEdit" so later
        ' user choices are handled.
        Me.tscmbCalAi.Tag = "Edit"
        Me.tscmbCalAi.SelectedIndex = 0
        Me.tscmbCalAi.Tag = "EndEdit"
        
        ' Gives the averaging-time combo a starting selection so it is never blank.
        Me.cmbAvrgTm.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Opens calibration for the chosen analog channel. If IsSameAi(False) returns False, the user
    ''' must agree to write the listed settings first, and the dialog opens only if WrBeforeCal
    ''' succeeds. If IsSameAi(False) returns True, the dialog opens directly. The span, zero and
    ''' bias labels are then reloaded in every case.
    ''' </summary>
    Private Sub tscmbCalAi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscmbCalAi.SelectedIndexChanged
        If Me.tscmbCalAi.Tag = "Edit" Then Exit Sub
        Dim ind As Integer

        ' The index maps straight into dataCfg.Ais because the items were added in that order in
        ' New.
        ind = CType(sender, ToolStripComboBox).SelectedIndex

        Dim ai As clsAi = dataCfg.Ais(ind)
        If ai.IsSameAi(False) = False Then
            If MessageBox.Show("Config of Analog Input " & ai.OrderShowStr & " will be written to module before the calibration." & vbCrLf & "Config : Point, Type, Max Input, Min Input, Max Scale, Min Scale, R Terminator, Span, Zero, Bias" & vbCrLf & vbCrLf & "Do you want to continue?", "Question - " & ProgramName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                With ai
                    If .WrBeforeCal() Then
                        ' ShowDialog is modal, so the label refresh below runs only after the
                        ' calibration window closes.
                        .frmAdvCbr.ShowDialog()
                    Else
                        MessageBox.Show("Can't Calibrate because can't write config Analog Input" & ai.OrderShowStr & ".", ProgramName & " - Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End With
            End If
        Else
            ai.frmAdvCbr.ShowDialog()
        End If
        With ai
            ' The labels belong to the detail tab, so they are only updated when the calibrated
            ' channel is the one shown there. Calibrating channel 2 while channel 0 is current
            ' leaves them unchanged.
            If Me.aiCurrent.Order = ind Then
                Me.lblSpan.Text = .SpanStr
                Me.lblZero.Text = .ZeroStr
                Me.lblBias.Text = .BiasStr
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the folder that holds the running assembly's file, not the current working
    ''' directory.
    ''' </summary>
    Public Shared Function GetAppPath() As String
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function
    Private Sub cmbAvgMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAvgMode.SelectedIndexChanged
        With CType(sender, ComboBox)
            ' Index 0 hides the averaging date panel and index 1 shows it. Any other index leaves
            ' the panel as it was.
            If .SelectedIndex = 0 Then
                pnlDtAvg.Visible = False
            ElseIf .SelectedIndex = 1 Then
                pnlDtAvg.Visible = True
            End If
        End With
    End Sub
    Private Sub cmbUpMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUpMode.SelectedIndexChanged
        With CType(sender, ComboBox)
            ' Upload mode works the same way as averaging, but also shows or hides the work-day
            ' group.
            If .SelectedIndex = 0 Then
                pnlDtUp.Visible = False
                gpbWorkDayUp.Visible = False
            ElseIf .SelectedIndex = 1 Then
                pnlDtUp.Visible = True
                gpbWorkDayUp.Visible = True
            End If
        End With
    End Sub
    Private Sub cmbSyncMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSyncMode.SelectedIndexChanged
        With CType(sender, ComboBox)
            ' Index 0 hides the sync date panel and index 1 shows it.
            If .SelectedIndex = 0 Then
                pnlDtSync.Visible = False
            ElseIf .SelectedIndex = 1 Then
                pnlDtSync.Visible = True
            End If
        End With
    End Sub
    Private Sub cmbRecMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRecMode.SelectedIndexChanged
        With CType(sender, ComboBox)
            ' Indexes 0 and 1 both stay on the continuous/schedule tab and differ only in showing
            ' the date panel and work-day group. Index 2 switches to the tbpRecApo tab and hides
            ' the work-day group, but leaves pnlDtRec as it was.
            If .SelectedIndex = 0 Then
                pnlDtRec.Visible = False
                tbcRecMode.SelectTab(Me.tbpRecConScd)
                gpbWorkDayRec.Visible = False
            ElseIf .SelectedIndex = 1 Then
                pnlDtRec.Visible = True
                tbcRecMode.SelectTab(Me.tbpRecConScd)
                gpbWorkDayRec.Visible = True
            ElseIf .SelectedIndex = 2 Then
                tbcRecMode.SelectTab(Me.tbpRecApo)
                gpbWorkDayRec.Visible = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' The selected type index sets which detail fields are editable. Index 0 disables them all. 1
    ''' to 23 enable them with the Rter field hidden. 24 to 32 also show the Rter text box and
    ''' label. For example, index 25 enables every field and shows Rter, while any index above 32
    ''' changes nothing.
    ''' </summary>
    Private Sub cmbAiType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAiType.SelectedIndexChanged
        Select Case Me.cmbAiType.SelectedIndex
            Case 0
                Me.txtAiName.Enabled = False
                Me.txtAiUnit.Enabled = False
                Me.txtAiMaxIn.Enabled = False
                Me.txtAiMinIn.Enabled = False
                Me.txtAiMaxScal.Enabled = False
                Me.txtAiMinScal.Enabled = False
                Me.nudAiPoint.Enabled = False
                Me.txtAiRter.Visible = False
                Me.lblRter.Visible = False
                Me.chkAiEnb.Enabled = False
            Case 1 To 16
                Me.txtAiName.Enabled = True
                Me.txtAiUnit.Enabled = True
                Me.txtAiMaxIn.Enabled = True
                Me.txtAiMinIn.Enabled = True
                Me.txtAiMaxScal.Enabled = True
                Me.txtAiMinScal.Enabled = True
                Me.nudAiPoint.Enabled = True
                Me.txtAiRter.Visible = False
                Me.lblRter.Visible = False
                Me.chkAiEnb.Enabled = True
            Case 17 To 23
                Me.txtAiName.Enabled = True
                Me.txtAiUnit.Enabled = True
                Me.txtAiMaxIn.Enabled = True
                Me.txtAiMinIn.Enabled = True
                Me.txtAiMaxScal.Enabled = True
                Me.txtAiMinScal.Enabled = True
                Me.nudAiPoint.Enabled = True
                Me.txtAiRter.Visible = False
                Me.lblRter.Visible = False
                Me.chkAiEnb.Enabled = True
            Case 24 To 27
                Me.txtAiName.Enabled = True
                Me.txtAiUnit.Enabled = True
                Me.txtAiMaxIn.Enabled = True
                Me.txtAiMinIn.Enabled = True
                Me.txtAiMaxScal.Enabled = True
                Me.txtAiMinScal.Enabled = True
                Me.nudAiPoint.Enabled = True
                Me.txtAiRter.Visible = True
                Me.lblRter.Visible = True
                Me.chkAiEnb.Enabled = True
            Case 28 To 32
                Me.txtAiName.Enabled = True
                Me.txtAiUnit.Enabled = True
                Me.txtAiMaxIn.Enabled = True
                Me.txtAiMinIn.Enabled = True
                Me.txtAiMaxScal.Enabled = True
                Me.txtAiMinScal.Enabled = True
                Me.nudAiPoint.Enabled = True
                Me.txtAiRter.Visible = True
                Me.lblRter.Visible = True
                Me.chkAiEnb.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' Loads aiCurrent into the detail tab. It first binds the detail tab's point and enable
    ''' controls to the channel, then copies every stored value into the text boxes and labels.
    ''' </summary>
    Private Sub RefreshTabAi()
        With Me.aiCurrent
            .DefineNudPoint(Me.nudAiPoint)
            .DefineChkEnb(Me.chkAiEnb)
            ' Order is zero-based, so Order 0 is shown as "Analog Input 1".
            Me.lblAi.Text = "Analog Input " & (.Order + 1).ToString
            ' Setting SelectedIndex raises cmbAiType_SelectedIndexChanged, so the enabled and
            ' visible state of the fields follows the channel's type before its values are filled
            ' in.
            Me.cmbAiType.SelectedIndex = .Type(clsAi.enmTypeMode.Display)
            Me.txtAiName.Text = .Name
            Me.txtAiUnit.Text = .Unit
            ' Refreshes all of the channel's bound NumericUpDown controls after the combo and
            ' names are set.
            .RefreshAllNud()
            Me.txtAiMaxIn.Text = .MaxInStr
            Me.txtAiMinIn.Text = .MinInStr
            Me.txtAiMaxScal.Text = .MaxScalStr
            Me.txtAiMinScal.Text = .MinScalStr
            Me.txtAiRter.Text = .RterStr
            Me.lblSpan.Text = .SpanStr
            Me.lblZero.Text = .ZeroStr
            Me.lblBias.Text = .BiasStr
            .RefreshChkEnb()
        End With

    End Sub
    ''' <summary>
    ''' Stores the edited name in the current channel, then updates its "Name" tree node and the
    ''' matching grid text box. The tree must already contain a node keyed BaseNameShow with a child
    ''' keyed BaseNameShow &amp; ".Name".
    ''' </summary>
    Private Sub txtAiName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAiName.LostFocus
        With Me.aiCurrent
            .Name = Me.txtAiName.Text
            Cursor.Current = Cursors.WaitCursor
            ' BeginUpdate and EndUpdate stop the tree from redrawing until the node text has been
            ' replaced.
            Me.trvIO.BeginUpdate()
            Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Name").Text = "Name : " & .Name
            Cursor.Current = Cursors.Default
            Me.trvIO.EndUpdate()
            Me.txtNameAis(.Order).Text = .Name
        End With
    End Sub
    ''' <summary>
    ''' Grid version of the name edit. The sender's position in txtNameAis gives the channel index.
    ''' Because only these four boxes raise this handler, the index stays between 0 and 3.
    ''' </summary>
    Private Sub txtNameAis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNameAi1.LostFocus, txtNameAi2.LostFocus, txtNameAi3.LostFocus, txtNameAi4.LostFocus
        Dim ind As Integer
        Dim ai As clsAi

        ind = Array.IndexOf(Me.txtNameAis, sender)
        ai = dataCfg.Ais(ind)
        ai.Name = Me.txtNameAis(ind).Text
        ' Is compares references, so the detail tab is updated only when this exact channel object
        ' is the current one.
        If Me.aiCurrent Is ai Then Me.txtAiName.Text = ai.Name

        Cursor.Current = Cursors.WaitCursor
        Me.trvIO.BeginUpdate()
        With ai
            Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Name").Text = "Name : " & .Name
        End With
        Cursor.Current = Cursors.Default
        Me.trvIO.EndUpdate()
    End Sub
    ''' <summary>
    ''' Stores the raw text as the channel's OnLabel. The tree node shows OnLabelStr, which the
    ''' channel may format differently from the raw text.
    ''' </summary>
    Private Sub txtOnLabelDis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOnLabelDi1.LostFocus, txtOnLabelDi2.LostFocus
        Dim ind As Integer
        Dim di As clsDi

        ind = Array.IndexOf(Me.txtOnLabelDis, sender)
        di = dataCfg.Dis(ind)
        di.OnLabel = Me.txtOnLabelDis(ind).Text
        If Me.diCurrent Is di Then Me.txtDiOnlbl.Text = di.OnLabel

        Cursor.Current = Cursors.WaitCursor
        Me.trvIO.BeginUpdate()
        With di
            Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".OnLabel").Text = "OnLabel : " & .OnLabelStr
        End With
        Cursor.Current = Cursors.Default
        Me.trvIO.EndUpdate()
    End Sub
    ''' <summary>
    ''' Same flow as the On label, for the Off label of a digital channel.
    ''' </summary>
    Private Sub txtOffLabelDis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOffLabelDi1.LostFocus, txtOffLabelDi2.LostFocus
        Dim ind As Integer
        Dim di As clsDi

        ind = Array.IndexOf(Me.txtOffLabelDis, sender)
        di = dataCfg.Dis(ind)
        di.OffLabel = Me.txtOffLabelDis(ind).Text
        If Me.diCurrent Is di Then Me.txtDiOfflbl.Text = di.OffLabel

        Cursor.Current = Cursors.WaitCursor
        Me.trvIO.BeginUpdate()
        With di
            Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".OffLabel").Text = "OffLabel : " & .OffLabelStr
        End With
        Cursor.Current = Cursors.Default
        Me.trvIO.EndUpdate()
    End Sub
    ''' <summary>
    ''' Same mapping as the analog name handler, over the two digital channels.
    ''' </summary>
    Private Sub txtNameDis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNameDi1.LostFocus, txtNameDi2.LostFocus
        Dim ind As Integer
        Dim di As clsDi

        ind = Array.IndexOf(Me.txtNameDis, sender)
        di = dataCfg.Dis(ind)
        di.Name = Me.txtNameDis(ind).Text
        If Me.diCurrent Is di Then Me.txtDiName.Text = di.Name

        Cursor.Current = Cursors.WaitCursor
        Me.trvIO.BeginUpdate()
        With di
            Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Name").Text = "Name : " & .Name
        End With
        Cursor.Current = Cursors.Default
        Me.trvIO.EndUpdate()
    End Sub
    ''' <summary>
    ''' After Point is set, the scale strings are read again, so the grid, the detail tab and the
    ''' tree all show the strings the channel gives for its new Point.
    ''' </summary>
    Private Sub nudPointAis_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudPointAi1.ValueChanged, nudPointAi2.ValueChanged, nudPointAi3.ValueChanged, nudPointAi4.ValueChanged
        Dim ind As Integer

        ind = Array.IndexOf(Me.nudPointAis, sender)
        ' A Tag of "Edit" means the value is being set by code, not by the user, so it is ignored
        ' and the handler does not loop back into the model.
        If Me.nudPointAis(ind).Tag = "Edit" Then Exit Sub

        Dim ai As clsAi = dataCfg.Ais(ind)
        With ai
            ' The control's Decimal Value is converted implicitly to the type of .Point.
            .Point = Me.nudPointAis(ind).Value
            Me.txtMaxScalAis(ind).Text = .MaxScalStr
            Me.txtMinScalAis(ind).Text = .MinScalStr
        End With
        If Me.aiCurrent Is ai Then
            With Me.aiCurrent
                ' Only the detail tab's point control needs refreshing here. The grid control is
                ' the one that raised this event.
                .RefreshNudPoint()
                Me.txtAiMaxScal.Text = .MaxScalStr
                Me.txtAiMinScal.Text = .MinScalStr
            End With
        End If

        Cursor.Current = Cursors.WaitCursor
        Me.trvIO.BeginUpdate()
        With ai
            Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Point").Text = "Point : " & .Point.ToString
            Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MaxScale").Text = "MaxScale : " & .MaxScalStr
            Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MinScale").Text = "MinScale : " & .MinScalStr
            Cursor.Current = Cursors.Default
        End With
        Me.trvIO.EndUpdate()
    End Sub
    ''' <summary>
    ''' Same pattern as the analog point handler, but the digital channel has no scale fields to
    ''' refresh.
    ''' </summary>
    Private Sub nudPointDis_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudPointDi1.ValueChanged, nudPointDi2.ValueChanged
        Dim ind As Integer

        ind = Array.IndexOf(Me.nudPointDis, sender)
        If Me.nudPointDis(ind).Tag = "Edit" Then Exit Sub

        Dim di As clsDi = dataCfg.Dis(ind)
        With di
            .Point = Me.nudPointDis(ind).Value
            ' Refreshes the channel's bound point control only when this channel is shown in the
            ' detail tab.
            If Me.diCurrent Is di Then .RefreshNudPoint()
        End With

        Cursor.Current = Cursors.WaitCursor
        Me.trvIO.BeginUpdate()
        With di
            Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Point").Text = "Point : " & .Point.ToString
        End With
        Cursor.Current = Cursors.Default
        Me.trvIO.EndUpdate()
    End Sub
    ''' <summary>
    ''' Applies the text only when IsNumeric accepts it. In every case the box is then rewritten
    ''' from MultiplyStr, so text like "abc" reverts to the stored multiplier, while "2.5" sets
    ''' Multiply to 2.5 and shows the channel's string for it.
    ''' </summary>
    Private Sub txtMultiDis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMultiDi1.LostFocus, txtMultiDi2.LostFocus
        Dim ind As Integer
        Dim di As clsDi
        Dim txt As TextBox

        txt = sender
        ind = Array.IndexOf(Me.txtMultiDis, sender)
        di = dataCfg.Dis(ind)
        With di
            ' Single.Parse uses the current culture, so the decimal separator follows the system
            ' settings.
            If IsNumeric(txt.Text) Then .Multiply = Single.Parse(txt.Text)
            txt.Text = .MultiplyStr
            If Me.diCurrent Is di Then Me.txtDiMulti.Text = .MultiplyStr

            Cursor.Current = Cursors.WaitCursor
            Me.trvIO.BeginUpdate()
            With di
                Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Multiply").Text = "Multiply : " & .MultiplyStr
            End With
            Cursor.Current = Cursors.Default
            Me.trvIO.EndUpdate()
        End With
    End Sub
    ''' <summary>
    ''' Same validate-then-rewrite flow as the multiplier, applied to an analog channel's maximum
    ''' scale.
    ''' </summary>
    Private Sub txtMaxScalAis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxScalAi1.LostFocus, txtMaxScalAi2.LostFocus, txtMaxScalAi3.LostFocus, txtMaxScalAi4.LostFocus
        Dim ind As Integer
        Dim ai As clsAi
        Dim txt As TextBox

        txt = sender
        ind = Array.IndexOf(Me.txtMaxScalAis, sender)
        ai = dataCfg.Ais(ind)
        With ai
            ' Numeric text becomes the new MaxScal. Other text is dropped and replaced by the
            ' stored value on the next line.
            If IsNumeric(txt.Text) Then .MaxScal = Single.Parse(txt.Text)
            txt.Text = .MaxScalStr
            If Me.aiCurrent Is ai Then Me.txtAiMaxScal.Text = .MaxScalStr

            Cursor.Current = Cursors.WaitCursor
            Me.trvIO.BeginUpdate()
            With ai
                Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MaxScale").Text = "MaxScale : " & .MaxScalStr
            End With
            Cursor.Current = Cursors.Default
            Me.trvIO.EndUpdate()
        End With
    End Sub
    ''' <summary>
    ''' Same flow for the minimum scale. The two values are stored separately, and neither is
    ''' checked against the other here.
    ''' </summary>
    Private Sub txtMinScalAis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinScalAi1.LostFocus, txtMinScalAi2.LostFocus, txtMinScalAi3.LostFocus, txtMinScalAi4.LostFocus
        Dim ind As Integer
        Dim ai As clsAi
        Dim txt As TextBox

        txt = sender
        ind = Array.IndexOf(Me.txtMinScalAis, sender)
        ai = dataCfg.Ais(ind)
        With ai
            If IsNumeric(txt.Text) Then .MinScal = Single.Parse(txt.Text)
            txt.Text = .MinScalStr
            If Me.aiCurrent Is ai Then Me.txtAiMinScal.Text = .MinScalStr

            Cursor.Current = Cursors.WaitCursor
            Me.trvIO.BeginUpdate()
            With ai
                Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".MinScale").Text = "MinScale : " & .MinScalStr
            End With
            Cursor.Current = Cursors.Default
            Me.trvIO.EndUpdate()
        End With
    End Sub
    ''' <summary>
    ''' Stores the unit text with no checks, then mirrors it to the detail tab and to the channel's
    ''' "Unit" tree node.
    ''' </summary>
    Private Sub txtUnitAis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitAi1.LostFocus, txtUnitAi2.LostFocus, txtUnitAi3.LostFocus, txtUnitAi4.LostFocus
        Dim ind As Integer
        Dim ai As clsAi

        ind = Array.IndexOf(Me.txtUnitAis, sender)
        ai = dataCfg.Ais(ind)
        ai.Unit = Me.txtUnitAis(ind).Text
        If Me.aiCurrent Is ai Then Me.txtAiUnit.Text = ai.Unit

        Cursor.Current = Cursors.WaitCursor
        Me.trvIO.BeginUpdate()
        With ai
            Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Unit").Text = "Unit : " & .Unit
        End With
        Cursor.Current = Cursors.Default
        Me.trvIO.EndUpdate()
    End Sub
    ''' <summary>
    ''' Digital counterpart of the unit handler. The index comes from txtUnitDis and maps into
    ''' dataCfg.Dis.
    ''' </summary>
    Private Sub txtUnitDis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitDi1.LostFocus, txtUnitDi2.LostFocus
        Dim ind As Integer
        Dim di As clsDi

        ind = Array.IndexOf(Me.txtUnitDis, sender)
        di = dataCfg.Dis(ind)
        di.Unit = Me.txtUnitDis(ind).Text
        If Me.diCurrent Is di Then Me.txtDiUnit.Text = di.Unit

        Cursor.Current = Cursors.WaitCursor
        Me.trvIO.BeginUpdate()
        With di
            Me.trvIO.Nodes(.BaseNameShow).Nodes(.BaseNameShow & ".Unit").Text = "Unit : " & .Unit
        End With
        Cursor.Current = Cursors.Default
        Me.trvIO.EndUpdate()
    End Sub
End Class
