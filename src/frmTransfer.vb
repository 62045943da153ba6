''' <summary>
''' Shows a transfer dialog for a read from or a write to the device, with a progress bar and an
''' arrow animated from the source picture to the destination picture. The constructor sets the
''' direction and the progress maximum, Shown starts the timer, and Cancel stops it, sets the abort
''' flags and hides the form.
''' </summary>
Public Class frmTransfer
    Dim m_Abort As Boolean
    Public ReadOnly Property AbortAccept() As Boolean
        Get
            Return Me.m_Abort
        End Get
    End Property
    Public Sub New(ByVal strIn As String, ByVal NumberOfStatus As Integer)
        InitializeComponent()

        Me.pgbStatus.Maximum = NumberOfStatus

        If strIn = "Read" Then
            Me.Text = "Reading...  - " & frmMain.ProgramName
            Me.ptbDes.Location = New Point(Me.ptbDes.Location.X + 16, Me.ptbSource.Location.Y - 10)
            Me.ptbArrow.Location = New Point(Me.ptbArrow.Location.X, Me.ptbArrow.Location.Y - 10)
            Me.ptbSource.Image = My.Resources.CL28
            Me.ptbDes.Image = My.Resources.Computer
        ElseIf strIn = "Write" Then
            Me.m_Abort = False
            Me.Text = "Writing...  - " & frmMain.ProgramName
            Me.ptbSource.Image = My.Resources.Computer
            Me.ptbDes.Image = My.Resources.CL28
        End If

    End Sub

    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        ' Moves the arrow 4 pixels per tick and snaps it back to the source X once it reaches the
        ' destination; from X 20 to a destination at 100, one sweep takes 20 ticks.
        If Me.ptbArrow.Location.X >= Me.ptbDes.Location.X Then
            Me.ptbArrow.Location = New Point(Me.ptbSource.Location.X, Me.ptbArrow.Location.Y)
        Else
            Me.ptbArrow.Location = New Point(Me.ptbArrow.Location.X + 4, Me.ptbArrow.Location.Y)
        End If
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Timer1.Enabled = False
        ' Both frmMain.timeOutFlag and AbortAccept are set, and the form is hidden, not closed,
        ' while reporting OK.
        frmMain.timeOutFlag = True
        Me.m_Abort = True
        DialogResult = Windows.Forms.DialogResult.OK
        Me.btnCancel.Text = "Aborting"
        Me.Hide()
    End Sub

    Private Sub frmTransfer_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer is not among the form's components, so the form's close releases it.
    ''' </summary>
    Private Sub frmTransfer_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Timer1.Dispose()
    End Sub
End Class
