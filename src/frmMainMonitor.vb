''' <summary>
''' Monitor window that hosts two MDI child windows, one for Ai values and one for Di values, and
''' fills them with values read from a module. Each read sends an "R" command through
''' frmMain.CropSendCommand, parses the hex reply into the Value fields of the Ais and Dis lists in
''' the shared configuration, and then asks the child windows to redraw. Reads run once per button
''' click or repeatedly on tmrAutoRead, whose interval can never be shorter than a floor that grows
''' with the AiRefreshs count. The tsmiAi and tsmiDi checkmarks decide which reads are sent and how
''' the windows are tiled, and hiding a child window clears its checkmark. Status messages shown
''' through ShowTssl are cleared later by tmrClr.
''' </summary>
Public Class frmMainMonitor
    ''' <summary>
    ''' Read once, when the form is created, from frmMain.dataCfg; ChangeAutoReadTM reads
    ''' frmMain.dataCfg directly instead of using this field.
    ''' </summary>
    Private data As clsDataCfg = frmMain.dataCfg
    ''' <summary>
    ''' Set while a timer-driven read is in progress, so that a tick arriving during a read returns
    ''' at once instead of starting a second read.
    ''' </summary>
    Private bolReadingModule As Boolean = False
    Private m_frmAiMonitor1 As frmAiMonitor
    Public ReadOnly Property frmAiMonitor1() As frmAiMonitor
        Get
            frmAiMonitor1 = m_frmAiMonitor1
        End Get
    End Property
    Private m_frmDiMonitor1 As frmDiMonitor
    Public ReadOnly Property frmDiMonitor1() As frmDiMonitor
        Get
            frmDiMonitor1 = m_frmDiMonitor1
        End Get
    End Property

#Region "Communication Function"
    ''' <summary>
    ''' Returns the result of whichever read it chose. Any exception is caught here, its message
    ''' goes to the status label, and False is returned.
    ''' </summary>
    Private Function Read() As Boolean
        Try
            ' The combined read is used only when both windows are checked. If neither is checked,
            ' nothing is sent and False is returned.
            If tsmiAi.Checked AndAlso tsmiDi.Checked Then
                Return ReadMonitorAiDi()
            ElseIf tsmiAi.Checked Then
                Return ReadMonitorAi()
            ElseIf tsmiDi.Checked Then
                Return ReadMonitorDi()
            End If
        Catch ex As Exception
            ToolStripStatusLabel3.Text = "Error! Read Monitor : " & ex.Message
        End Try
        Return False
    End Function
    Public Function ReadMonitorAi() As Boolean
        Dim strResult As String = ""
        ' An empty reply means the read failed. The address suffix differs for each read: "0010"
        ' here, "0018" for the combined read and "0008" for the Di read.
        strResult = frmMain.CropSendCommand("R", data.AisValueStartAddress & "0010", 128)

        If strResult <> "" Then
            For i As Integer = 0 To data.Ais.Count - 1
                ' Each value takes 4 hex characters, so Ai i starts at character i*4.
                data.Ais(i).Value = Func.HexSubSng(strResult, i * 4, 4)
            Next
            m_frmAiMonitor1.RefreshDisplay(True)
            Return True
        Else
            ShowTssl("Connection Status Fail!. Please check port connection.")
            m_frmAiMonitor1.RefreshDisplay(False)
            Return False
        End If
    End Function
    Public Function ReadMonitorAiDi() As Boolean
        Dim strResult As String = ""
        strResult = frmMain.CropSendCommand("R", data.AisValueStartAddress & "0018", 128)

        If strResult <> "" Then
            For i As Integer = 0 To data.Ais.Count - 1
                data.Ais(i).Value = Func.HexSubSng(strResult, i * 4, 4)
            Next
            For iDi As Integer = 0 To data.Dis.Count - 1
                ' The Di values follow the Ai values in the same reply. For example, with 8 Ais,
                ' Di 0 starts at character 32 and Di 1 at character 36.
                data.Dis(iDi).Value = Func.HexSubSng(strResult, data.Ais.Count * 4 + iDi * 4, 4)
            Next
            m_frmAiMonitor1.RefreshDisplay(True)
            m_frmDiMonitor1.RefreshDisplay(True)
            Return True
        Else
            ShowTssl("Connection Status Fail!. Please check port connection.")
            m_frmAiMonitor1.RefreshDisplay(False)
            m_frmDiMonitor1.RefreshDisplay(False)
            Return False
        End If
    End Function
    ''' <summary>
    ''' The button's Text is used as its state. In Auto Read mode a click toggles between running
    ''' and stopped, and in any other mode it does a single read. The button is disabled while the
    ''' handler runs and is re-enabled in Finally however the handler exits.
    ''' </summary>
    Private Sub tsbtnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnRead.Click
        Try
            tsbtnRead.Enabled = False
            If tspcmbAutoRd.Text = "Auto Read" Then
                If tsbtnRead.Text = "Read" Then
                    tsbtnRead.Text = "Stop"
                    tsbtnRead.Image = My.Resources.pngStop
                    ' While auto read runs, the menu, the mode combo and the interval controls are
                    ' locked, so the timer's interval and mode can't change under it.
                    msp1.Enabled = False
                    tspcmbAutoRd.Enabled = False
                    EnableIntervalControls(False)
                    ' The first read is done at once, so the user doesn't wait a full timer
                    ' interval for the first values.
                    Read()
                    ToolStripStatusLabel3.Text = "Program is reading module."
                    tmrAutoRead.Enabled = True
                ElseIf tsbtnRead.Text = "Stop" Then
                    tsbtnRead.Text = "Read"
                    tsbtnRead.Image = My.Resources.pngPlay
                    msp1.Enabled = True
                    tspcmbAutoRd.Enabled = True
                    ' Stopping sets frmMain.timeOutFlag, as PauseAutoRead does when it pauses.
                    frmMain.timeOutFlag = True
                    tmrAutoRead.Enabled = False
                    EnableIntervalControls(True)
                    ShowTssl("Stop Auto Read succeeded")
                End If
            Else
                If Read() Then ShowTssl("Read module succeeded")
            End If
        Catch ex As Exception
            ' On any error the form is returned to its idle, non-reading state so the user can
            ' start again.
            ToolStripStatusLabel3.Text = "Error! Sub tsbtnRead_Click : " & ex.ToString
            frmMain.timeOutFlag = True
            tmrAutoRead.Enabled = False
            tsbtnRead.Text = "Read"
            msp1.Enabled = True
            tspcmbAutoRd.Enabled = True
            EnableIntervalControls(True)
        Finally
            tsbtnRead.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Disabling and re-enabling tmrClr restarts its countdown. Each new message therefore stays
    ''' for one full tmrClr interval, even if an earlier message was about to be cleared.
    ''' </summary>
    Public Sub ShowTssl(ByVal strDisplay As String)
        tmrClr.Enabled = False
        ToolStripStatusLabel3.Text = strDisplay
        tmrClr.Enabled = True
    End Sub
    Private Sub tmrAutoRead_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAutoRead.Tick
        Try
            ' If the previous tick's read is still running, this tick is skipped. The flag is
            ' cleared on both the normal and the exception path.
            If bolReadingModule Then Exit Sub
            bolReadingModule = True
            Read()
            bolReadingModule = False
        Catch ex As Exception
            ToolStripStatusLabel3.Text = "Error! Sub tmrAutoRead_Tick : " & ex.Message
            bolReadingModule = False
        End Try
    End Sub
    ''' <summary>
    ''' A non-numeric value, or one below 1 second, is replaced with "1". For example, "0.5" becomes
    ''' "1". ChangeAutoReadTM then applies the value and may raise it further.
    ''' </summary>
    Private Sub tstxtRfhItv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstxtRfhItv.LostFocus
        Dim ItvChk As Single
        If Not IsNumeric(tstxtRfhItv.Text) Then
            tstxtRfhItv.Text = "1"
        Else
            ItvChk = Single.Parse(tstxtRfhItv.Text)
            If ItvChk < 1 Then
                tstxtRfhItv.Text = "1"
            End If
        End If
        ChangeAutoReadTM()
    End Sub
    ''' <summary>
    ''' Sets the timer interval to the typed seconds or to a floor of 130 ms per AiRefreshs entry,
    ''' whichever is larger, and writes the chosen value back to the text box in seconds.
    ''' </summary>
    Sub ChangeAutoReadTM()
        Dim AutoRfhMt As Single
        Dim OldIntervalMt As Single
        ' For example, with 10 entries the floor is 1300 ms. A typed "1" gives 1000, which is at
        ' or below the floor, so the interval becomes 1300 and the text "1.3". A typed "2" gives
        ' 2000 and is kept.
        AutoRfhMt = frmMain.dataCfg.AiRefreshs.Count * 130
        If IsNumeric(tstxtRfhItv.Text) Then
            OldIntervalMt = CSng(tstxtRfhItv.Text) * 1000
        Else
            OldIntervalMt = 1000
        End If
        If OldIntervalMt <= AutoRfhMt Then
            tmrAutoRead.Interval = CInt(AutoRfhMt)
            tstxtRfhItv.Text = (AutoRfhMt / 1000).ToString
        Else
            tmrAutoRead.Interval = CInt(OldIntervalMt)
            tstxtRfhItv.Text = (OldIntervalMt / 1000).ToString
        End If

    End Sub
    Private Sub HideEventHandlerFrmAi()
        tsmiAi.Checked = False
    End Sub
    Private Sub HideEventHandlerFrmDi()
        tsmiDi.Checked = False
    End Sub
#End Region
#Region "Form Function"
    ''' <summary>
    ''' ChangeAutoReadTM runs here and again on Load. Subscribing to each child's Ev_HideEvent keeps
    ''' the tsmiAi and tsmiDi checkmarks in step when a child window is hidden.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ChangeAutoReadTM()
        Text = "Monitor - " & frmMain.ProgramName
        m_frmAiMonitor1 = New frmAiMonitor
        AddHandler m_frmAiMonitor1.Ev_HideEvent, AddressOf HideEventHandlerFrmAi
        m_frmAiMonitor1.MdiParent = Me
        m_frmDiMonitor1 = New frmDiMonitor
        AddHandler m_frmDiMonitor1.Ev_HideEvent, AddressOf HideEventHandlerFrmDi
        m_frmDiMonitor1.MdiParent = Me

    End Sub
    Private Sub tsmiSetAi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSetAi.Click
        ' ChangeAutoReadTM runs after this modal dialog closes, so the interval is recomputed from
        ' the AiRefreshs count as it stands then.
        Dim frmcfgAi As New frmCustomMonAi(m_frmAiMonitor1)
        frmcfgAi.ShowDialog()
        ChangeAutoReadTM()

    End Sub
    Private Sub tsmiSetDi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSetDi.Click
        Dim frmCfgDi As New frmCustomMonDi(m_frmDiMonitor1)
        frmCfgDi.ShowDialog()
        ChangeAutoReadTM()
    End Sub
    ''' <summary>
    ''' Acts only while auto read is running, that is, in Auto Read mode with the button showing
    ''' "Stop". True pauses the timer and sets frmMain.timeOutFlag; False resumes the timer and
    ''' clears the status label.
    ''' </summary>
    Sub PauseAutoRead(ByVal State As Boolean)
        If tspcmbAutoRd.Text = "Auto Read" And tsbtnRead.Text = "Stop" Then
            If State Then
                frmMain.timeOutFlag = True
                tmrAutoRead.Enabled = False
            Else
                tmrAutoRead.Enabled = True
                ToolStripStatusLabel3.Text = ""
            End If
        End If
    End Sub
    Private Sub EnableIntervalControls(ByVal Enable As Boolean)
        If Enable Then
            tslbl1.Enabled = True
            tstxtRfhItv.Enabled = True
            tslbl2.Enabled = True
        Else
            tslbl1.Enabled = False
            tstxtRfhItv.Enabled = False
            tslbl2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' One-shot: the timer disables itself after clearing the message, so it fires only once per
    ''' ShowTssl call.
    ''' </summary>
    Private Sub tmrClr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClr.Tick
        ToolStripStatusLabel3.Text = ""
        tmrClr.Enabled = False
    End Sub

    Private Sub frmMainMonitor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stops auto reading so the timer no longer ticks and sends reads after the window has
        ' closed.
        tmrAutoRead.Enabled = False
    End Sub

    Private Sub frmMainMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ChangeAutoReadTM()
        ' The click handlers are called directly so that each child window is shown or hidden to
        ' match its menu item's starting Checked state.
        tsmiAi_Click(Nothing, Nothing)
        tsmiDi_Click(Nothing, Nothing)
    End Sub

    Private Sub tsmiAi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAi.Click
        If tsmiAi.Checked Then
            m_frmAiMonitor1.Show()
        Else
            m_frmAiMonitor1.Hide()
        End If
    End Sub

    Private Sub tsmiDi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDi.Click
        If tsmiDi.Checked Then
            m_frmDiMonitor1.Show()
        Else
            m_frmDiMonitor1.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as ReadMonitorAi, with each Di value at character i*4 of the reply.
    ''' </summary>
    Public Function ReadMonitorDi() As Boolean
        Dim strResult As String = ""
        strResult = frmMain.CropSendCommand("R", data.DisValueStartAddress & "0008", 128)

        If strResult <> "" Then
            For i As Integer = 0 To data.Dis.Count - 1
                data.Dis(i).Value = Func.HexSubSng(strResult, i * 4, 4)
            Next
            m_frmDiMonitor1.RefreshDisplay(True)
            Return True
        Else
            ShowTssl("Connection Status Fail! Please check port connection.")
            m_frmDiMonitor1.RefreshDisplay(False)
            Return False
        End If
    End Function

#End Region

    Private Sub ResizeAiFrm()
        Dim intWidth As Integer = Me.ClientSize.Width - 5
        ' The usable height is the client area minus the menu strip, the tool strip, the status
        ' strip and a 5-pixel margin.
        Dim intHeight As Integer = Me.ClientSize.Height - Me.msp1.Size.Height - Me.tsp1.Size.Height - Me.StatusStrip1.Size.Height - 5
        m_frmAiMonitor1.Size = New System.Drawing.Size(intWidth, intHeight)
        m_frmAiMonitor1.Location = New System.Drawing.Point(0, 0)
    End Sub
    Private Sub ResizeDiFrm()
        Dim intWidth As Integer = Me.ClientSize.Width - 5
        Dim intHeight As Integer = Me.ClientSize.Height - Me.msp1.Size.Height - Me.tsp1.Size.Height - Me.StatusStrip1.Size.Height - 5
        m_frmDiMonitor1.Size = New System.Drawing.Size(intWidth, intHeight)
        m_frmDiMonitor1.Location = New System.Drawing.Point(0, 0)
    End Sub
    Private Sub ResizeAiDiFrm(ByVal strOption As String)
        If strOption = "Ver" Then
            ' "Ver" places the windows side by side at half the width each. For example, a client
            ' width of 805 gives 400 pixels per window, with Di at x=400.
            Dim intWidth As Integer = CInt(Fix((Me.ClientSize.Width - 5) / 2))
            Dim intHeight As Integer = Me.ClientSize.Height - Me.msp1.Size.Height - Me.tsp1.Size.Height - Me.StatusStrip1.Size.Height - 5
            m_frmAiMonitor1.Size = New System.Drawing.Size(intWidth, intHeight)
            m_frmAiMonitor1.Location = New System.Drawing.Point(0, 0)
            m_frmDiMonitor1.Size = New System.Drawing.Size(intWidth, intHeight)
            m_frmDiMonitor1.Location = New System.Drawing.Point(intWidth, 0)
        ElseIf strOption = "Hor" Then
            Dim intWidth As Integer = Me.ClientSize.Width - 5
            ' "Hor" splits the usable height into thirds: Ai gets two thirds on top and Di one
            ' third below. For example, 600 usable pixels gives Ai 400 high and Di 200 high at
            ' y=400.
            Dim intHeight As Integer = CInt(Fix((Me.ClientSize.Height - Me.msp1.Size.Height - Me.tsp1.Size.Height - Me.StatusStrip1.Size.Height - 5) / 3))
            m_frmAiMonitor1.Size = New System.Drawing.Size(intWidth, intHeight + intHeight)
            m_frmAiMonitor1.Location = New System.Drawing.Point(0, 0)
            m_frmDiMonitor1.Location = New System.Drawing.Point(0, m_frmAiMonitor1.Size.Height)
            m_frmDiMonitor1.Size = New System.Drawing.Size(m_frmAiMonitor1.Size.Width, intHeight)
        End If
    End Sub
    ''' <summary>
    ''' Tiles both windows only when both are checked, and otherwise fills the area with whichever
    ''' one is checked. With neither checked, nothing is resized and the form is only repainted.
    ''' </summary>
    Private Sub VerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerticalToolStripMenuItem.Click
        If tsmiAi.Checked Then
            If tsmiDi.Checked Then
                ResizeAiDiFrm("Ver")
            Else
                ResizeAiFrm()
            End If
        Else
            If tsmiDi.Checked Then
                ResizeDiFrm()
            End If
        End If
        Me.Refresh()
    End Sub

    Private Sub HorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HorizontalToolStripMenuItem.Click
        If tsmiAi.Checked Then
            If tsmiDi.Checked Then
                ResizeAiDiFrm("Hor")
            Else
                ResizeAiFrm()
            End If
        Else
            If tsmiDi.Checked Then
                ResizeDiFrm()
            End If
        End If
        Me.Refresh()
    End Sub

    Private Sub tspcmbAutoRd_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tspcmbAutoRd.SelectedIndexChanged
        ' The interval only matters in Auto Read mode, so its controls are enabled only in that
        ' mode.
        If tspcmbAutoRd.Text = "Read Once" Then
            EnableIntervalControls(False)
        ElseIf tspcmbAutoRd.Text = "Auto Read" Then
            EnableIntervalControls(True)
        End If
    End Sub
End Class
