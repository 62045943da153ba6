''' <summary>
''' Calibrates one analog-input channel whose clsAi object is passed to the constructor and is used
''' by every handler. On load it sets the decimal places and step of the zero, span, bias and
''' increment boxes from the channel, then starts a timer that polls the channel value. Each zero,
''' span or bias change writes the number to the device through frmMain.SendCommand and stores it in
''' the clsAi only on an "OK" reply. Otherwise the box is reloaded from the clsAi. Closing stops
''' polling and sends a save command before the form closes.
''' </summary>
Public Class frmAiCalibrate

    Private m_clsAiParent As clsAi 'store Ai form data

    Private Sub frmAiCalibrate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With m_clsAiParent
            lblType.Text = .TypeStr
            m_clsAiParent.RefreshNudZeSpBi()

            ' While the tag is "Edit", nudInc_ValueChanged returns at once, so the three
            ' increments below are set only once here and not again by the handler.
            nudInc.Tag = "Edit"
            nudInc.DecimalPlaces = .BasePointRdOnly
            nudBias.DecimalPlaces = .BasePointRdOnly
            nudSpan.DecimalPlaces = .BasePointRdOnly
            nudZero.DecimalPlaces = .BasePointRdOnly
            ' The step is 10 to the minus number of decimal places. For example, 2 places gives
            ' 0.01, which becomes nudInc's value and the step of the other three boxes.
            nudInc.Increment = (1 / ((10) ^ (.BasePointRdOnly)))
            nudInc.Value = nudInc.Increment
            nudBias.Increment = nudInc.Value
            nudSpan.Increment = nudInc.Value
            nudZero.Increment = nudInc.Value
            nudInc.Tag = "EndEdit"

            tmrValue.Enabled = True
        End With
    End Sub

    Private Sub nudZero_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudZero.ValueChanged
        ' A tag of "Edit" marks a change made from code, which must not be written back to the
        ' device.
        If nudZero.Tag = "Edit" Then Exit Sub
        Try
            ' Disabling the form blocks further edits, and so nested writes, until the reply
            ' arrives. Finally re-enables it even after an error.
            Me.Enabled = False
            With m_clsAiParent
                Dim iAdd As UInt32
                Dim strReturn As String
                strReturn = ""
                iAdd = .AddressWrZero
                ' Adding 32768 sets the top bit of the 16-bit address. For example, 0x0010 is sent
                ' as "8010", followed by the fixed "0004" field and the value as hex.
                iAdd = iAdd + 32768
                strReturn = frmMain.SendCommand("W", UShortToHex(iAdd) & "0004" & SngToHex(nudZero.Value), -1, -1)
                ' On any reply but "OK", the box is refreshed from the clsAi, so it never shows a
                ' value the device did not accept.
                If strReturn = "OK" Then .Zero = nudZero.Value Else .RefreshNudZero()
            End With
        Catch ex As Exception
            ShowTssl("Error! " & ex.ToString)
        Finally
            Me.Enabled = True
        End Try
    End Sub

    Private Sub nudSpan_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSpan.ValueChanged
        If nudSpan.Tag = "Edit" Then Exit Sub
        Try
            Me.Enabled = False
            With m_clsAiParent
                Dim iAdd As UInt32
                Dim strReturn As String
                strReturn = ""
                iAdd = .AddressWrSpan
                iAdd = iAdd + 32768
                ' Same write and commit pattern as the zero box, using the span address.
                strReturn = frmMain.SendCommand("W", UShortToHex(iAdd) & "0004" & SngToHex(nudSpan.Value), -1, -1)
                If strReturn = "OK" Then .Span = nudSpan.Value Else .RefreshNudSpan()
            End With
        Catch ex As Exception
            ShowTssl("Error! " & ex.ToString)
        Finally
            Me.Enabled = True
        End Try
    End Sub

    Private Sub nudBias_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudBias.ValueChanged
        If nudBias.Tag = "Edit" Then Exit Sub
        Try
            Me.Enabled = False
            With m_clsAiParent
                Dim iAdd As UInt32
                Dim strReturn As String
                strReturn = ""
                iAdd = .AddressWrBias
                iAdd = iAdd + 32768
                ' Same pattern again, using the bias address.
                strReturn = frmMain.SendCommand("W", UShortToHex(iAdd) & "0004" & SngToHex(nudBias.Value), -1, -1)
                If strReturn = "OK" Then .Bias = nudBias.Value Else .RefreshNudBias()
            End With
        Catch ex As Exception
            ShowTssl("Error! " & ex.ToString)
        Finally
            Me.Enabled = True
        End Try
    End Sub

    Public Function ReadValueAiCh() As Boolean
        Try
            Dim strReceive As String = ""
            ' The start address is sent as four upper-case hex digits, so 100 becomes "0064".
            strReceive = frmMain.SendCommand("R", Convert.ToString(m_clsAiParent.StartValueAddress, 16).ToUpper.PadLeft(4, "0") & "0004", -1, -1)
            ' An empty reply counts as a failed read and leaves the stored Value unchanged.
            If strReceive <> "" Then
                m_clsAiParent.Value = HexSubSng(strReceive, 0, 4)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ShowTssl("Error! Func ReadValueAiCh : " & ex.ToString)
            Return False
        End Try
    End Function

#Region "ShowTssl"
    Public Sub ShowTssl(ByVal strDisplay As String)
        ' Restarting tmrClr keeps each new message on screen for a full interval before
        ' tmrClr_Tick clears it.
        tmrClr.Enabled = False
        ToolStripStatusLabel3.Text = strDisplay
        tmrClr.Enabled = True
    End Sub

    Private Sub tmrClr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClr.Tick
        ToolStripStatusLabel3.Text = ""
        tmrClr.Enabled = False
    End Sub
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        btnClose.Enabled = False
        Try
            ' Polling stops first, so no read is sent while the save command is waiting for its
            ' reply.
            tmrValue.Enabled = False
            Dim strReturn As String
            strReturn = frmMain.SendCommand("WS+SVCFG", -1, clsDataCfg.DlmRead, vbCr)
            ' The save counts as done only when the reply equals clsDataCfg.DlmRead. The form
            ' closes either way.
            If strReturn = clsDataCfg.DlmRead Then
                frmMain.ShowTssl("Save Setting OK")
                Me.Close()
            Else
                frmMain.ShowTssl("Save Setting Not Successful")
                Me.Close()
            End If
        Catch ex As Exception
            frmMain.ShowTssl("Save Setting Not Successful : " & ex.Message)
        Finally
            btnClose.Enabled = True
            Me.Close()
        End Try
    End Sub
    Public Sub New(ByRef clsAiParent As clsAi)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_clsAiParent = clsAiParent
    End Sub

    'read ai ch value 
    Private Sub tmrValue_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrValue.Tick
        ' " - " marks a failed or empty read instead of showing a stale value.
        If ReadValueAiCh() Then txtValue.Text = m_clsAiParent.ValueStr Else txtValue.Text = " - "
    End Sub

    Private Sub nudInc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudInc.ValueChanged
        ' The new step is copied to the zero, span and bias boxes, so all three move by the same
        ' amount.
        If nudInc.Tag = "Edit" Then Exit Sub
        nudBias.Increment = nudInc.Value
        nudSpan.Increment = nudInc.Value
        nudZero.Increment = nudInc.Value
    End Sub
End Class
