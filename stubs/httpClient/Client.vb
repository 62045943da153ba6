' Stand-in for the maker's remote client (namespace httpClient), which no registry serves. It
' holds only what CL28 calls: a window that asks http://host:port/path with the model, group and
' key, shows the answer, and on closing enables the form in its Tag again and calls back.

''' <summary>
''' Called when the client window closes, so the caller can open another one.
''' </summary>
Public Delegate Sub clearInstanceNumber()

Public Class Client
    Inherits Form

    Private ReadOnly m_Url As String
    Private ReadOnly m_txtAnswer As TextBox
    Private m_Closed As clearInstanceNumber

    Public Sub New(ByVal host As String, ByVal path As String, ByVal port As String, ByVal model As String, _
                   ByVal group As String, ByVal key As String, ByVal bolHttps As Boolean, ByVal bolTopMost As Boolean, ByVal bolShowInTaskbar As Boolean)
        Dim ub As New UriBuilder(If(bolHttps, "https", "http"), host, Integer.Parse(port), path)
        ub.Query = "model=" & Uri.EscapeDataString(model) & "&group=" & Uri.EscapeDataString(group) & "&key=" & Uri.EscapeDataString(key)
        m_Url = ub.Uri.AbsoluteUri
        m_txtAnswer = New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
        Controls.Add(m_txtAnswer)
        Text = "Remote " & model & " - " & m_Url
        Size = New Drawing.Size(600, 400)
        TopMost = bolTopMost
        ShowInTaskbar = bolShowInTaskbar
    End Sub

    Public Sub Run(ByVal closed As clearInstanceNumber)
        m_Closed = closed
        Show()
        m_txtAnswer.Text = "Asking " & m_Url & " ..."
        Dim wc As New Net.WebClient
        AddHandler wc.DownloadStringCompleted, AddressOf Answered
        wc.DownloadStringAsync(New Uri(m_Url))
    End Sub

    Private Sub Answered(ByVal sender As Object, ByVal e As Net.DownloadStringCompletedEventArgs)
        If IsDisposed Then Return
        If e.Error Is Nothing Then m_txtAnswer.Text = e.Result Else m_txtAnswer.Text = e.Error.Message
        CType(sender, Net.WebClient).Dispose()
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        MyBase.OnFormClosed(e)
        If TypeOf Tag Is Control Then CType(Tag, Control).Enabled = True
        If m_Closed IsNot Nothing Then m_Closed()
    End Sub
End Class
