''' <summary>
''' Tracks a test sequence by matching received text packets against an ordered list of expected
''' message fragments. Text arrives through the strInBuff setter and builds up in m_strIn, and
''' Package drops the handled prefix of that text and reports a step number to the form through
''' RfhStepTest. m_inxStep advances only when the expected fragment matches.
''' </summary>
Public Class clsMsgTest

    Private m_strInBuff As String = ""
    Private m_strIn As String = ""

    Private colTxtTest As Collection

    Private m_inxStep As Integer = 1
    Private m_frmMain As frmMain

    Public Sub Package(ByVal StrPack As String, ByVal inxTerminate As Integer)
        Console.WriteLine("StrPack: " & StrPack)
        Console.WriteLine("strIn Bef: " & m_strIn)

        ' Drops the handled characters from the front of the accumulated text, which throws if
        ' inxTerminate is negative or longer than m_strIn.
        m_strIn = m_strIn.Remove(0, inxTerminate)

        Console.WriteLine("strIn Aff: " & m_strIn)


        ' The expected step is tested first, so "+CL28: END OF " counts as a normal step when it
        ' is the 7th expected message. Collection is 1-based; after the 7th step, m_inxStep is 8
        ' and no step is expected.
        If m_inxStep <= colTxtTest.Count AndAlso StrPack.Contains(colTxtTest.Item(m_inxStep).ToString) Then
            Console.WriteLine("Invoke!!! : " & StrPack)
            ' Invoke runs RfhStepTest on the form's thread and waits for it to finish.
            m_frmMain.Invoke(New frmMain.RfhStepTestDelegate(AddressOf m_frmMain.RfhStepTest), m_inxStep)
            m_inxStep += 1
        ElseIf StrPack.Contains("+CL28: END OF ") Then
            Console.WriteLine("Invoke!!! : " & StrPack)
            ' An early end is reported offset by the list size, e.g. with step 3 expected, 3 + 7 =
            ' 10.
            m_frmMain.Invoke(New frmMain.RfhStepTestDelegate(AddressOf m_frmMain.RfhStepTest), m_inxStep + colTxtTest.Count)
        ElseIf StrPack.Contains("+CL28: NO RECORD TO UPLOAD") Then
            Console.WriteLine("Invoke!!! : " & StrPack)
            m_frmMain.Invoke(New frmMain.RfhStepTestDelegate(AddressOf m_frmMain.RfhStepTest), 12)
        ElseIf StrPack.Contains("+CL28: MODULE IS UPLOADING, ") Then
            Console.WriteLine("Invoke!!! : " & StrPack)
            m_frmMain.Invoke(New frmMain.RfhStepTestDelegate(AddressOf m_frmMain.RfhStepTest), 12)
        End If

    End Sub

    Public Property strInBuff() As String
        Get
            Return m_strInBuff
        End Get
        Set(ByVal value As String)
            m_strInBuff = value
            ' m_strInBuff keeps only the latest chunk, while m_strIn keeps all text not yet
            ' removed by Package.
            m_strIn += value
        End Set
    End Property

    Public ReadOnly Property strIn() As String
        Get
            Return m_strIn
        End Get
    End Property

    Public Sub New(ByVal frmMain1 As frmMain)
        m_frmMain = frmMain1

        ' Insertion order sets the step order, so item 1 is step 1.
        colTxtTest = New Collection
        With colTxtTest
            .Add("+ETH: INITIAL THE CONNECTION.", "ConNetwork")
            .Add("+DHCP: MODULE'S IP IS ", "ResNetwork")
            .Add("+DNS: QUERY IP FROM HOST NAME ", "ConServ")
            .Add("+TCP: CONNECTION IS ESTABLISHED.", "ResServ")
            .Add("+HTTP: SEND DATA TO THE SERVER.", "UpCFG")
            .Add("+HTTP: COMPLETE TO ", "ResUpCFG")
            .Add("+CL28: END OF ", "Finish")
        End With

    End Sub

End Class
