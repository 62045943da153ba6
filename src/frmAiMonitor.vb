Option Explicit On
Option Strict On
Public Class frmAiMonitor
    Public Event Ev_HideEvent()
    ''' <summary>
    ''' Slots are added row group by row group, left column first, so slot 2 is the left channel of
    ''' the second group.
    ''' </summary>
    Private m_CtrlAis As New List(Of clsCtrlAi)

    Public Sub New()
        InitializeComponent()
        Me.Text = "Analog Input - " & frmMain.ProgramName
        ' Each channel spans three grid rows (header, value, name), and the two columns alternate,
        ' as in frmDiMonitor.
        For r As Integer = 0 To tlp1.RowCount - 1 Step 3
            For c As Integer = 0 To 1
                ' The value box is at row r+1, the header at r and the name at r+2.
                m_CtrlAis.Add(New clsCtrlAi(CType(tlp1.GetControlFromPosition(c, r + 1), TextBox), _
                    CType(tlp1.GetControlFromPosition(c, r), TextBox), CType(tlp1.GetControlFromPosition(c, r + 2), TextBox)))
            Next
        Next
    End Sub

    Public Sub UpdateCtrl()
        For Each ctrl As clsCtrlAi In m_CtrlAis
            ' Every slot is cleared first, so slots past the AiRefreshs count keep Nothing.
            ' AiRefreshs must not have more entries than there are slots.
            ctrl.Refer = Nothing
        Next
        For r As Integer = 0 To frmMain.dataCfg.AiRefreshs.Count - 1
            m_CtrlAis(r).Refer = frmMain.dataCfg.AiRefreshs(r)
        Next
        For Each ctrl As clsCtrlAi In m_CtrlAis
            ctrl.UpdateCtrl()
        Next
    End Sub

    Private Sub frmAiMonitor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the Monitor window asks its MDI children first; they close with it.
        If e.CloseReason = CloseReason.MdiFormClosing Then Exit Sub
        ' The close is cancelled and the form only hidden, so it can be shown again.
        e.Cancel = True
        Me.Hide()
        RaiseEvent Ev_HideEvent()
    End Sub

    Public Sub RefreshDisplay(ByVal RdMonSuccess As Boolean)
        For Each ctrl As clsCtrlAi In m_CtrlAis
            If Not ctrl.Visible Then
                ' The loop stops at the first slot that is not Visible, so slots after it are
                ' skipped.
                Exit For
            End If
            If RdMonSuccess Then
                ctrl.RefreshDisplay()
            Else
                ' A failed read shows " - " in place of the value.
                ctrl.txtVal.Text = " - "
            End If
        Next
    End Sub

    Private Sub frmAiMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        UpdateCtrl()
    End Sub
End Class
