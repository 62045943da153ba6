' Lists the USB serials in colUsbAvailable, each paired with the PortName read from its registry
' Device Parameters key under HKLM, and on OK stores the chosen device's PortName in portName for
' the caller.
Imports Microsoft.Win32

Public Class frmSelectUSB


    Dim regUsbBoard As RegistryKey
    Dim regSubKey As RegistryKey
    Public portName As String
    Public colUsbAvailable As New Collection


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' Collection is 1-based while the combo index is 0-based and filled in the same order,
            ' so combo index 1 maps to Item(2).
            regSubKey = regUsbBoard.OpenSubKey(colUsbAvailable.Item(cmbSelect.SelectedIndex + 1))
            regSubKey = regSubKey.OpenSubKey("Device Parameters")
            portName = regSubKey.GetValue("PortName").ToString()
        Catch ex As Exception
            ' Any registry failure yields this text and the result is still OK, so callers must
            ' check portName.
            portName = "Not Open Port"
        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmSelectUSB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Select Module. - " & frmMain.ProgramName
        regUsbBoard = Registry.LocalMachine.OpenSubKey(clsDataCfg.UsbKey)

        For Each usbSn As String In colUsbAvailable
            regSubKey = regUsbBoard.OpenSubKey(usbSn)
            regSubKey = regSubKey.OpenSubKey("Device Parameters")
            portName = regSubKey.GetValue("PortName").ToString()
            Me.cmbSelect.Items.Add(usbSn & " : " & portName)
        Next

        Me.cmbSelect.SelectedIndex = 0
    End Sub
End Class
