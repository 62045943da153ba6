''' <summary>
''' Shows the connected module's product version, serial number and six-byte MAC address from
''' frmMain.dataCfg, and lets the user write a new serial number or MAC address back to it. Both
''' write handlers run the same chain through frmMain: a "W" command carrying the hex-encoded value,
''' then "WS+SVCFG", then "WS+REST". Each step runs only if the one before returned the expected
''' reply. Once the reboot request is accepted, the shared SerialPort1 is closed, a 20-second delay
''' runs, and the port is reopened with one retry. The dataCfg fields are set before sending, so
''' they keep the new values even when the write fails.
''' </summary>
Public Class frmAbout
    ''' <summary>
    ''' Holds the six MAC text boxes in byte order, with index 0 as the first byte, so that Load and
    ''' btnWrMac_Click can loop over them by index.
    ''' </summary>
    Private m_txtMacs() As TextBox
    ''' <summary>
    ''' Returns the array itself, so a caller that replaces an element changes which box this form
    ''' reads and writes.
    ''' </summary>
    Public ReadOnly Property txtMacs() As TextBox()
        Get
            Return m_txtMacs
        End Get
    End Property


    Public Sub New()
        InitializeComponent()
        ' The link covers characters 0 to 14 of the label, and its LinkData is the string that
        ' llbWeb_LinkClicked passes to Process.Start.
        llbWeb.Links.Add(0, 15, "www.xyz.example")
        ' This must come after InitializeComponent, because the text box fields are Nothing until
        ' then.
        Me.m_txtMacs = New TextBox() {Me.txtMac1, Me.txtMac2, Me.txtMac3, Me.txtMac4, Me.txtMac5, Me.txtMac6}
    End Sub


    'คิลพบลิ้งค์ที่สั่งให้เปิดอิ้นเตอร์เน็ต
    Private Sub llbWeb_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbWeb.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString)
    End Sub

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "About " & frmMain.ProgramName
        Dim i As Integer
        With frmMain.dataCfg
            lblProductver.Text = "Product Version : " & .Version
            txtSerial.Text = .SerialNumber
            ' Assumes MacAddressBytArr has at least six elements, since indices 0 to 5 are read
            ' whether or not it does.
            For i = 0 To 5
                m_txtMacs(i).Text = BytToHex(.MacAddressBytArr(i))
            Next
        End With

    End Sub

    Private Sub btnWrSerial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrSerial.Click
        ' The button stays disabled until the whole chain, including the 20-second wait, has
        ' finished. Every branch of the If chain falls through to the restore at the end.
        Me.Cursor = Cursors.WaitCursor
        btnWrSerial.Enabled = False

        ' The stored serial changes here, before anything is sent, so it stays changed even if the
        ' module rejects it.
        frmMain.dataCfg.SerialNumber = txtSerial.Text
        Dim response As String
        Dim StrHex As String = StrToHex(frmMain.dataCfg.SerialNumber, 4)

        ' Anything other than exactly "OK" stops the chain here, so the save and reboot commands
        ' are never sent after a failed write.
        If frmMain.CropSendCommand("W", "80180004" & StrHex, 50) <> "OK" Then
            MessageBox.Show("Can't write serialnumber.", "Write SerialNumber  - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The reply must equal clsDataCfg.DlmRead exactly. Any other text, including an empty
            ' reply, counts as a failed save.
            response = frmMain.SendCommand("WS+SVCFG", -1, clsDataCfg.DlmRead, vbCr)
            If response <> clsDataCfg.DlmRead Then
                MessageBox.Show("Can't Save to flash.", "Write SerialNumber  - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                frmMain.ShowTssl("Can't Save to flash.")
            Else
                response = frmMain.SendCommand("WS+REST", -1, clsDataCfg.DlmRead, vbCr)
                If response <> clsDataCfg.DlmRead Then
                    MessageBox.Show("Can't Reboot Module.", "Write SerialNumber  - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    frmMain.ShowTssl("Can't Reboot Module.")
                Else
                    ' The port is closed before the reboot wait. An error with Err.Number 57 gets
                    ' one more Close attempt. Any other error is only shown in the status bar, and
                    ' the sequence still continues to the wait and the success message.
                    Try
                        frmMain.SerialPort1.Close()
                    Catch ex As Exception When Err.Number = 57
                        frmMain.SerialPort1.Close()
                    Catch ex As Exception
                        frmMain.ShowTssl("Error! Sub btnWrSerial_Click : " & ex.Message)
                    End Try
                    frmMain.ToolStripStatusLabel3.Text = clsDataCfg.Model & " is Rebootting. Please Wait ."
                    ' The success message appears only after this 20000 ms wait, not when the
                    ' module confirms it has rebooted.
                    frmMain.Delay(20000, True)
                    MessageBox.Show("Write SerialNumber succeeded.", "Write SerialNumber  - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    frmMain.ShowTssl("Write SerialNumber succeeded.")

                    ' Open is tried twice. If the second try also fails, the connection is shown
                    ' as off through DisplayConON(False).
                    Try
                        frmMain.SerialPort1.Open()
                    Catch ex As Exception
                        Try
                            frmMain.SerialPort1.Open()
                        Catch ex2 As Exception
                            frmMain.DisplayConON(False)
                            MessageBox.Show("Can't Open Port. Please Check Connection Cable.", "Error! Open Port - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            frmMain.ShowTssl("Can't Open Port.")
                        End Try
                    End Try
                End If
            End If
        End If
        btnWrSerial.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnWrMac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrMac.Click
        Me.Cursor = Cursors.WaitCursor
        btnWrMac.Enabled = False

        ' New Byte(5) gives six elements, indices 0 to 5, which match the six text boxes.
        Dim bytMac() As Byte = New Byte(5) {}

        Dim tmp As Integer
        Try
            ' Whatever HexToInt returns is turned into decimal text and parsed by Byte.Parse. A
            ' result of 256, for example, throws OverflowException and lands in the Catch below.
            For tmp = 0 To 5
                ' Each box's hex text becomes one byte; text that isn't hex or a value outside 0
                ' to 255 stops the write before anything is sent.
                bytMac(tmp) = Byte.Parse(CStr(HexToInt(m_txtMacs(tmp).Text)))
            Next
        Catch ex As Exception
            ' This path restores the button and cursor itself, because Exit Sub skips the restore
            ' at the end of the method.
            MessageBox.Show("Each MacAddress box takes one byte in hex (00 to FF).", "Write MaxAddress  - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            btnWrMac.Enabled = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        ' The stored array is replaced before sending, so a rejected write still leaves the new
        ' bytes in dataCfg.
        frmMain.dataCfg.MacAddressBytArr = bytMac

        Dim response As String
        Dim StrHex As String = BytArrToHex(frmMain.dataCfg.MacAddressBytArr, False)
        ' Uses the same "OK" check as the serial write. The save, reboot and port steps that
        ' follow repeat btnWrSerial_Click step for step.
        If frmMain.CropSendCommand("W", "801C0006" & StrHex, 50) <> "OK" Then
            MessageBox.Show("Can't write MaxAddress.", "Write MaxAddress  - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            response = frmMain.SendCommand("WS+SVCFG", -1, clsDataCfg.DlmRead, vbCr)
            If response <> clsDataCfg.DlmRead Then
                MessageBox.Show("Can't Save to flash.", "Write MaxAddress  - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                frmMain.ShowTssl("Can't Save to flash.")
            Else
                response = frmMain.SendCommand("WS+REST", -1, clsDataCfg.DlmRead, vbCr)
                If response <> clsDataCfg.DlmRead Then
                    MessageBox.Show("Can't Reboot Module.", "Write MaxAddress  - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    frmMain.ShowTssl("Can't Reboot Module.")
                Else
                    Try
                        frmMain.SerialPort1.Close()
                    Catch ex As Exception When Err.Number = 57
                        frmMain.SerialPort1.Close()
                    Catch ex As Exception
                        frmMain.ShowTssl("Error! Sub btnWrMac_Click : " & ex.Message)
                    End Try
                    frmMain.ToolStripStatusLabel3.Text = clsDataCfg.Model & " is Rebootting. Please Wait ."
                    frmMain.Delay(20000, True)
                    MessageBox.Show("Write MaxAddress succeeded.", "Write MaxAddress  - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    frmMain.ShowTssl("Write MaxAddress succeeded.")

                    Try
                        frmMain.SerialPort1.Open()
                    Catch ex As Exception
                        Try
                            frmMain.SerialPort1.Open()
                        Catch ex2 As Exception
                            frmMain.DisplayConON(False)
                            MessageBox.Show("Can't Open Port. Please Check Connection Cable.", "Error! Open Port - " & frmMain.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            frmMain.ShowTssl("Can't Open Port.")
                        End Try
                    End Try
                End If
            End If
        End If
        btnWrMac.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub
End Class
