''' <summary>
''' Runs test code on one STA thread with a message loop, the thread that owns the program's
''' default form instances (My.Forms keeps one set per thread).
''' </summary>
Friend Module Ui
    Private ReadOnly m_Ready As New Threading.ManualResetEvent(False)
    Private m_Control As Control
    Private m_Thread As Threading.Thread

    Private Sub Start()
        m_Thread = New Threading.Thread(Sub()
                                            m_Control = New Control
                                            m_Control.CreateControl()
                                            m_Ready.Set()
                                            Application.Run()
                                        End Sub)
        m_Thread.SetApartmentState(Threading.ApartmentState.STA)
        m_Thread.IsBackground = True
        m_Thread.Start()
        m_Ready.WaitOne()
    End Sub

    ''' <summary>
    ''' Ends the message loop, so that the runner's exit finds no window thread to abort.
    ''' </summary>
    Public Sub [Stop]()
        If m_Control Is Nothing Then Return
        m_Control.BeginInvoke(New Action(AddressOf Application.ExitThread))
        m_Thread.Join(10000)
    End Sub

    Public Sub Run(ByVal work As Action)
        SyncLock m_Ready
            If m_Control Is Nothing Then Start()
        End SyncLock
        Dim err As Exception = Nothing
        Dim ar As IAsyncResult = m_Control.BeginInvoke(New Action(Sub()
                                                                      Try
                                                                          work()
                                                                      Catch ex As Exception
                                                                          err = ex
                                                                      End Try
                                                                  End Sub))
        If Not ar.AsyncWaitHandle.WaitOne(180000) Then Throw New TimeoutException("The window thread did not come back; a dialog may be open.")
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>
    ''' The program's main window, shown once so that its Load has run.
    ''' </summary>
    Public ReadOnly Property Main() As frmMain
        Get
            Dim frm As frmMain = Global.CL28.My.MyProject.Forms.frmMain
            If Not frm.Visible Then frm.Show()
            Return frm
        End Get
    End Property

    ''' <summary>
    ''' Calls a private member of the program, as the control or menu that it handles would.
    ''' </summary>
    Public Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Try
            Return target.GetType.GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(target, args)
        Catch ex As Reflection.TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A private field of the program; a WithEvents field is a property.
    ''' </summary>
    Public Function Field(Of T)(ByVal target As Object, ByVal name As String) As T
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Dim fld As Reflection.FieldInfo = target.GetType.GetField(name, flags)
        If fld IsNot Nothing Then Return CType(fld.GetValue(target), T)
        Return CType(target.GetType.GetProperty(name, flags).GetValue(target), T)
    End Function

    ''' <summary>
    ''' Opens the module's port the way Connect does, past its dialogs.
    ''' </summary>
    Public Function Connect() As frmMain
        Dim frm As frmMain = Main
        If Not frm.SerialPort1.IsOpen Then
            clsDataCfg.TmOut = Integer.Parse(frm.tsptxtTmOut.Text)
            Assert.True(CBool(Invoke(frm, "OpenPortUSB")))
            frm.DisplayConON(True)
        End If
        Return frm
    End Function

    ''' <summary>
    ''' Runs work while a timer hands each modal window that opens to answer, which closes it as
    ''' the user would; gives back the texts of the message boxes among them.
    ''' </summary>
    Public Function Answering(ByVal answer As Action(Of Form), ByVal work As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim met As New HashSet(Of Form)
        Using tmr As New Timer With {.Interval = 50}
            AddHandler tmr.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                         If Not f.Modal OrElse Not f.Visible OrElse Not met.Add(f) Then Continue For
                                         If f.GetType.Name = "MessageBoxForm" Then texts.Add(Field(Of String)(f, "msgbox_text"))
                                         answer(f)
                                     Next
                                 End Sub
            tmr.Start()
            work()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' The same, answering each window with this button.
    ''' </summary>
    Public Function Answering(ByVal result As DialogResult, ByVal work As Action) As List(Of String)
        Return Answering(Sub(f) f.DialogResult = result, work)
    End Function

    ''' <summary>
    ''' Runs work under the named culture, as on a machine set to it.
    ''' </summary>
    Public Sub InCulture(ByVal name As String, ByVal work As Action)
        Dim before As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(name)
        Try
            work()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = before
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the message loop going until the condition holds or the time runs out.
    ''' </summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal ms As Integer = 10000) As Boolean
        Dim sw As Stopwatch = Stopwatch.StartNew
        While Not condition()
            If sw.ElapsedMilliseconds > ms Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return True
    End Function
End Module

''' <summary>
''' Puts every test class that uses the window thread in one collection, which stops the thread
''' after its last test.
''' </summary>
<CollectionDefinition("Ui")>
Public Class UiCollection
    Implements ICollectionFixture(Of UiFixture)
End Class

Public Class UiFixture
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Stop()
    End Sub
End Class
