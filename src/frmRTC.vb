''' <summary>
''' Reads and sets a device's real-time clock and edits the schedule for automatic clock syncing. A
''' one-second timer shows the PC time and, unless the user is editing the module picker, queries
''' the device with "WS+CCLK?" and copies the parsed value into frmMain.dataCfg.RTC and the picker.
''' Manual writes and sync-to-PC writes send "WS+CCLK=" through saveFrmControl. The timer's Tag
''' string "Reading" is a shared guard: the tick handler and both write buttons set it so polling
''' never overlaps a write. Load and OK move frmMain.dataCfg.ScdSyncTime to and from the radio
''' buttons, combo and time picker.
''' </summary>
Public Class frmRTC

    Public Shared Function ReadRTC() As Boolean
        Dim strTemp As String
        Try
            strTemp = frmMain.SendCommand("WS+CCLK?", 1000, clsDataCfg.DlmRead, vbCr)
            ' If the reply has no double quote, Split returns a single element, so index (1)
            ' throws and the Catch returns False.
            strTemp = strTemp.Split(New [Char]() {""""c})(1)
            If strTemp.Length > 0 Then
                ' Only a non-empty quoted field replaces the shared dataCfg.RTC; an empty one
                ' returns False and keeps the old value.
                frmMain.dataCfg.RTC = Func.StrDateTimeToDate(strTemp, 2000)
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Private Sub tmrOneSec_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOneSec.Tick
        ' Updated before the guard, so the PC clock keeps ticking even while a read or write holds
        ' the Tag.
        dtpPC.Value = Now

        ' Finally resets the Tag to "", so a failed read cannot leave polling locked out.
        If Me.tmrOneSec.Tag = "Reading" Then Exit Sub
        Try
            Me.tmrOneSec.Tag = "Reading"
            ' Skipping the read while the module picker has focus stops polling from overwriting a
            ' value the user is typing.
            If Not dtpModule.Focused Then
                If ReadRTC() Then
                    ' DateTimeInRange is True when the year is within 2000..2063, so only
                    ' an in-range clock value reaches the picker.
                    If DateTimeInRange() Then
                        dtpModule.Value = frmMain.dataCfg.RTC
                    Else
                        ' Focusing the picker also pauses polling updates through the focus check
                        ' until the user leaves it; DateTimeInRange has already set the status
                        ' text.
                        dtpModule.Focus()
                    End If
                Else
                    Me.tsslRTC.Text = "Can't read Real Time Clock"
                End If
            End If
        Catch ex As Exception
            Me.tsslRTC.Text = "Can't read Real Time Clock"
        Finally
            Me.tmrOneSec.Tag = ""

        End Try
    End Sub

    Private Sub frmRTC_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' This toggles instead of setting, so it relies on show and hide events alternating and on
        ' the timer being off before the first show.
        Me.tmrOneSec.Enabled = Not Me.tmrOneSec.Enabled
    End Sub

    Private Sub dtpPC_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpPC.KeyDown
        Select Case e.KeyCode
            ' Together with KeyPress, this makes the PC picker display-only.
            Case Keys.Home, Keys.End, Keys.Up, Keys.Down
                e.Handled = True
                Exit Select
        End Select
    End Sub

    Private Sub dtpPC_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtpPC.KeyPress
        e.Handled = True
    End Sub

#Region "Save Function"
    Private Function saveFrmControl(ByVal dtmSetup As System.DateTime) As Boolean
        Dim strReceived As String
        Try
            ' Success requires the reply to equal DlmRead exactly; RTC then takes the written
            ' value without reading it back.
            strReceived = frmMain.SendCommand("WS+CCLK=""" & Func.DateTimeToStr(dtmSetup) & """", -1, clsDataCfg.DlmRead, vbCr)
            If strReceived = clsDataCfg.DlmRead Then
                frmMain.dataCfg.RTC = dtmSetup
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

    Private Function DateTimeInRange() As Boolean
        ' Assigning the function name makes True the default result, and each out-of-range branch
        ' returns False. The non-Christian limits are the same years shifted by 543: 2000+543=2543
        ' and 2063+543=2606.
        DateTimeInRange = True
        If frmMain.dataCfg.RTC.Year < 2000 Then
            Me.tsslRTC.Text = "Program can't Support  Year Less than " & IIf(Func.CalendarPC() = Func.enmCalendar.Christian, "2000", "2543") & ". Please Set Date & Time Again."
            Return False
        ElseIf frmMain.dataCfg.RTC.Year > 2063 Then
            Me.tsslRTC.Text = "Program can't Support  Year More than " & IIf(Func.CalendarPC() = Func.enmCalendar.Christian, "2063", "2606") & ". Please Set Date & Time Again."
            Return False
        End If
    End Function

    Private Sub RefreshControl()
        If Not DateTimeInRange() Then Return
        dtpModule.Value = frmMain.dataCfg.RTC
    End Sub

    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            frmMain.timeOutFlag = True
            ' The guard is set and the timer stopped before the 200 ms Delay, so no tick can start
            ' a device read during the delay or the write.
            Me.tmrOneSec.Tag = "Reading"
            Me.tmrOneSec.Enabled = False
            frmMain.Delay(200, False)
            If saveFrmControl(dtpModule.Value) Then
                ShowTssl("Successful. Set Time & Date.")
            Else
                ShowTssl("Not Successful. Set Time & Date. Please Try Again.")
            End If
        Catch ex As Exception
            ShowTssl("Error! Not Successful. Set Time & Date.  " & ex.ToString)
        Finally
            Me.tmrOneSec.Tag = ""
            ' The timer is re-enabled even when the write fails or throws.
            Me.tmrOneSec.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub frmRTC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "Set RealTimeClock - " & frmMain.ProgramName
        With frmMain.dataCfg.ScdSyncTime
            ' A DayOfWork of 255 means every day; any other value means weekly.
            If .DayOfWork = 255 Then Me.radSynTmEvD.Checked = True Else Me.radSynTmEvW.Checked = True
            Dim i As Integer
            ' Selects the first set Item in 0..7; if none is set, the combo keeps index 0 from the
            ' constructor.
            For i = 0 To 7
                If .Item(i) Then
                    Me.cmbSynTmEvW.SelectedIndex = i
                    Exit For
                End If
            Next
            ' Only the time of day is kept, placed on the picker's MinDate so the date part stays
            ' fixed.
            Me.dtpSynTm.Value = Me.dtpSynTm.MinDate + .StartTime.TimeOfDay
        End With

    End Sub

    Private Sub btnRTCSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRTCSync.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            frmMain.timeOutFlag = True
            Me.tmrOneSec.Tag = "Reading"
            Me.tmrOneSec.Enabled = False
            frmMain.Delay(200, False)
            If saveFrmControl(Now) Then
                ' Now is read again here, so the picker can differ from the written time by the
                ' length of the command.
                Me.dtpModule.Value = Now
                Me.ShowTssl("Successful. Sync Time & Date.")
            Else
                Me.ShowTssl("Can't Sync Time & Date.")
            End If

        Catch ex As Exception
            Me.ShowTssl("Error! Can't Sync Time & Date. " & ex.ToString)
        Finally
            Me.tmrOneSec.Tag = ""
            Me.tmrOneSec.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ShowTssl(ByVal strShow As String)
        ' Restarting tmrClr clears the message one full interval after the latest call, not the
        ' first.
        Me.tmrClr.Enabled = False
        Me.tsslRTC.Text = strShow
        Me.tmrClr.Enabled = True
    End Sub

    Private Sub tmrClr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClr.Tick
        Me.tsslRTC.Text = ""
        Me.tmrClr.Enabled = False
    End Sub

    Private Sub dtpModule_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpModule.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter runs the same write path as the button. Moving focus off the picker then
                ' lets polling update it again.
                btnWrite_Click(sender, e)
                btnWrite.Focus()
        End Select
    End Sub
    Private Sub dtpModule_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtpModule.KeyPress
        ' Only the digit characters 0 to 9 (codes 48 to 57) get through; all other keys are
        ' swallowed.
        Select Case Asc(e.KeyChar)
            Case 48 To 57
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub radSynTmEvW_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radSynTmEvW.CheckedChanged
        Me.cmbSynTmEvW.Enabled = radSynTmEvW.Checked
    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        With frmMain.dataCfg.ScdSyncTime
            ' The sync is stored as a continuous schedule whose start and stop are the same time
            ' of day on MinDate.
            .SchedulerMode = clsScheduler.enmSchedulerMode.Continuous
            .RepeatingTime = 60
            .StartTime = Me.dtpSynTm.MinDate + Me.dtpSynTm.Value.TimeOfDay
            .StopTime = .StartTime
            If Me.radSynTmEvD.Checked Then
                .DayOfWork = CByte(255)
            ElseIf radSynTmEvW.Checked Then
                Dim i As Integer
                ' Only the combo's index is left True, and Items 0..7 are all rewritten. DayOfWork
                ' is set only in the every-day branch.
                For i = 0 To 7
                    If Me.cmbSynTmEvW.SelectedIndex = i Then
                        .Item(i) = True
                    Else
                        .Item(i) = False
                    End If
                Next
            End If
        End With
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting SelectedIndex to 0 gives the combo a selection before Load, which may keep it if no
    ''' schedule Item is set.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.cmbSynTmEvW.SelectedIndex = 0
    End Sub

End Class
