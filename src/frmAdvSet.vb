' A dialog that edits four script strings kept on the clsDataCfg object given to the constructor.
' Load copies those strings into the text boxes. The boxes keep out the '#' character. OK writes
' the text back to that object and closes, while Cancel closes without writing anything.
Imports System.Windows.Forms

Public Class frmAdvSet

    Private m_DataCfg As clsDataCfg
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK

        With m_DataCfg
            .UploadDataScript = txtUpData.Text
            .StepTestScript = txtStepTest.Text
            .SyncTimeScript = txtSynTM.Text
            .FutureAppScript = txtFutureApp.Text
        End With

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub txtScript_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStepTest.KeyPress, txtFutureApp.KeyPress, txtSynTM.KeyPress, txtUpData.KeyPress
        Dim intKeyAscII As Integer

        intKeyAscII = Asc(e.KeyChar)
        Select Case intKeyAscII
            ' Code 35 is '#'. Setting KeyChar to a null character discards the keystroke, so '#'
            ' cannot be typed.
            Case 35
                e.KeyChar = vbNullChar
        End Select
    End Sub

    Private Sub txtScript_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFutureApp.Leave, txtSynTM.Leave, txtUpData.Leave, txtStepTest.Leave
        Dim txtbox As TextBox
        Dim intKeyAscII As Integer
        Dim chr As Char

        txtbox = CType(sender, TextBox)
        txtbox.Text = txtbox.Text.Trim

        ' Pasted text can still hold '#'. If any is found, the whole box is emptied rather than
        ' only that character.
        For Each chr In txtbox.Text.ToCharArray
            intKeyAscII = Asc(chr)
            Select Case intKeyAscII
                Case 35
                    txtbox.Text = ""
                    Exit For
            End Select
        Next

    End Sub

    Private Sub frmAdvSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "WisServ Script - " & frmMain.ProgramName

        With m_DataCfg
            txtUpData.Text = .UploadDataScript
            txtStepTest.Text = .StepTestScript
            txtSynTM.Text = .SyncTimeScript
            txtFutureApp.Text = .FutureAppScript
        End With

    End Sub

    Public Sub New(ByVal dataCfg As clsDataCfg)
        MyBase.New()
        InitializeComponent()

        ' Load reads this reference and OK writes through it.
        m_DataCfg = dataCfg

    End Sub

End Class
