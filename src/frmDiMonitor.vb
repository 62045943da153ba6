' Shows 24 digital-input displays laid out in a two-column table, each made of a header, value and
' name text box grouped into a clsCtrlDi. UpdateCtrl binds entries of frmMain.dataCfg.DiRefreshs
' to the displays in list order, and RefreshDisplay then writes monitored values or a placeholder.
' A user close hides the form and raises Ev_HideEvent rather than disposing it.
Option Explicit On
Option Strict On
Public Class frmDiMonitor
    Public Event Ev_HideEvent()
    Private m_CtrlDis As New List(Of clsCtrlDi)

    Public Sub New()
        InitializeComponent()
        Me.Text = "Digital Input - " & frmMain.ProgramName
        Dim txtVal(0 To 23) As TextBox
        Dim txtHead(0 To 23) As TextBox
        Dim txtCfg(0 To 23) As TextBox
        Dim i As Integer

        'Retrieve all textboxes
        i = 0
        ' Rows repeat in groups of three (header, value, name), so r = 0, 3, …, 33 gives 12 rows ×
        ' 2 columns = 24 boxes; i fills left then right, e.g. i=0 is (0,0), i=1 is (1,0), i=2 is
        ' (0,3).
        For r As Integer = 0 To 35 Step 3 'Header row
            txtHead(i) = CType(tlp1.GetControlFromPosition(0, r), TextBox)
            i = (i + 1)
            txtHead(i) = CType(tlp1.GetControlFromPosition(1, r), TextBox)
            i = (i + 1)
        Next

        i = 0
        For r As Integer = 1 To 35 Step 3 'Value row
            txtVal(i) = CType(tlp1.GetControlFromPosition(0, r), TextBox)
            i = (i + 1)
            txtVal(i) = CType(tlp1.GetControlFromPosition(1, r), TextBox)
            i = (i + 1)
        Next

        i = 0
        For r As Integer = 2 To 35 Step 3 'Name row
            txtCfg(i) = CType(tlp1.GetControlFromPosition(0, r), TextBox)
            i = (i + 1)
            txtCfg(i) = CType(tlp1.GetControlFromPosition(1, r), TextBox)
            i = (i + 1)
        Next

        For i = 0 To 23
            m_CtrlDis.Add(New clsCtrlDi(txtVal(i), txtHead(i), txtCfg(i)))
        Next
    End Sub

    Public Sub UpdateCtrl()
        'Update Control
        For Each ctrl As clsCtrlDi In m_CtrlDis
            ' Clearing every binding first leaves displays beyond the DiRefreshs count with no
            ' stale reference.
            ctrl.Refer = Nothing
        Next
        ' Entry r binds to display r, so at most 24 entries fit.
        For r As Integer = 0 To frmMain.dataCfg.DiRefreshs.Count - 1
            m_CtrlDis(r).Refer = frmMain.dataCfg.DiRefreshs(r)
        Next
        For Each ctrl As clsCtrlDi In m_CtrlDis
            ctrl.UpdateCtrl()
        Next
    End Sub
    Public ReadOnly Property CtrlDis() As List(Of clsCtrlDi)
        Get
            Return m_CtrlDis
        End Get
    End Property

    Private Sub frmDiMonitor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the Monitor window asks its MDI children first; they close with it.
        If e.CloseReason = CloseReason.MdiFormClosing Then Exit Sub
        ' Cancelling and hiding keeps this instance and its bindings alive for reuse.
        e.Cancel = True
        Me.Hide()
        RaiseEvent Ev_HideEvent()
    End Sub

    Public Sub RefreshDisplay(ByVal RdMonSuccess As Boolean)
        'Update display value from refersh Monitoring
        For Each ctrl As clsCtrlDi In m_CtrlDis
            ' Displays after the first hidden one are left unchanged.
            If Not ctrl.Visible Then
                Exit For
            End If
            If RdMonSuccess Then
                ctrl.RefreshDisplay()
            Else
                ctrl.txtVal.Text = " - "
            End If
        Next

    End Sub

    Private Sub frmDiMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Binds the displays before the form is first shown.
        UpdateCtrl()
    End Sub
End Class
