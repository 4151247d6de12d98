Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's code on one UI thread with a message loop, as the program itself does, and
''' answers its modal dialogs. My.Forms default instances belong to that thread.
''' </summary>
Public Module Ui

    Private m_Thread As Thread
    Private m_Host As Control
    Private ReadOnly m_Answers As New List(Of Func(Of Form, Boolean))

    Private Sub Start()
        If m_Host IsNot Nothing Then Exit Sub
        Dim ready As New ManualResetEvent(False)
        Dim host As Control = Nothing, err As Exception = Nothing
        m_Thread = New Thread(Sub()
                                  Try
                                      host = New Control()
                                      host.CreateControl()
                                      Dim h As IntPtr = host.Handle
                                      Dim t As New System.Windows.Forms.Timer() With {.Interval = 50}
                                      AddHandler t.Tick, AddressOf AnswerTick
                                      t.Start()
                                  Catch ex As Exception
                                      err = ex
                                  End Try
                                  ready.Set()
                                  If err Is Nothing Then Application.Run()
                              End Sub)
        m_Thread.SetApartmentState(ApartmentState.STA)
        m_Thread.IsBackground = True
        m_Thread.Start()
        If Not ready.WaitOne(60000) Then Throw New TimeoutException("the UI thread did not start")
        If err IsNot Nothing Then Throw New Exception("the UI thread did not start: " & err.ToString(), err)
        m_Host = host
        AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf [Stop]
    End Sub

    ''' <summary>
    ''' Ends the UI thread as the tests' domain goes. Mono aborts a thread that is left, and an abort
    ''' inside drawing makes WinForms close every form, which can hold the run for good.
    ''' </summary>
    Private Sub [Stop](sender As Object, e As EventArgs)
        AddHandler Application.ThreadException, Sub(s, a) Return
        m_Host.BeginInvoke(New MethodInvoker(Sub()
                                                 Try
                                                     Application.ExitThread()
                                                 Catch ex As Exception
                                                 End Try
                                             End Sub))
        m_Thread.Join(10000)
    End Sub

    ''' <summary>
    ''' Runs the action on the UI thread and waits; an exception is thrown here. A dialog that no answer
    ''' closes fails the test after two minutes instead of holding the run: the open forms are named and closed.
    ''' </summary>
    Public Sub Run(action As Action)
        Start()
        Dim err As Exception = Nothing
        Dim r = m_Host.BeginInvoke(New MethodInvoker(Sub()
                                                         Try
                                                             action()
                                                         Catch ex As Exception
                                                             err = ex
                                                         End Try
                                                     End Sub))
        If Not r.AsyncWaitHandle.WaitOne(120000) Then
            Dim names = "the UI thread does not answer"
            Dim closed = m_Host.BeginInvoke(New MethodInvoker(Sub()
                                                                  Dim fs = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).Reverse().ToArray()
                                                                  names = "still open: " & String.Join(", ", fs.Select(Function(f) f.GetType().Name & " """ & f.Text & """"))
                                                                  For Each f In fs
                                                                      f.Close()
                                                                  Next
                                                              End Sub))
            closed.AsyncWaitHandle.WaitOne(5000)
            Throw New TimeoutException("the UI thread's work did not end; " & names)
        End If
        If err IsNot Nothing Then Throw New Exception("on the UI thread: " & err.Message, err)
    End Sub

    Public Function Run(Of T)(f As Func(Of T)) As T
        Dim r As T = Nothing
        Run(Sub() r = f())
        Return r
    End Function

    ''' <summary>
    ''' Arms an answer for the next open form of type T (modal dialogs included): the handler runs
    ''' on the UI thread inside the dialog's loop. Returns a flag set once it has answered.
    ''' </summary>
    Public Function Answer(Of T As Form)(handler As Action(Of T), Optional which As Func(Of Form, Boolean) = Nothing) As ManualResetEvent
        Start()
        Dim done As New ManualResetEvent(False)
        SyncLock m_Answers
            m_Answers.Add(Function(f As Form)
                              Dim tf As T = TryCast(f, T)
                              If tf Is Nothing OrElse Not tf.Visible Then Return False
                              If which IsNot Nothing AndAlso Not which(tf) Then Return False
                              handler(tf)
                              done.Set()
                              Return True
                          End Function)
        End SyncLock
        Return done
    End Function

    ''' <summary>Answers the next MessageBox with the result; its text goes into texts when given.</summary>
    Public Function AnswerMessageBox(result As DialogResult, Optional texts As List(Of String) = Nothing) As ManualResetEvent
        Return Answer(Of Form)(Sub(f)
                                   ' Mono paints the message itself: its text is a string field of the form.
                                   If texts IsNot Nothing Then texts.Add(String.Join(" ", f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                   f.DialogResult = result
                                   f.Close()
                               End Sub, Function(f) f.GetType().Name.Contains("MessageBox"))
    End Function

    Private Sub AnswerTick(sender As Object, e As EventArgs)
        Dim fs = Application.OpenForms.Cast(Of Form)().ToArray()
        SyncLock m_Answers
            If m_Answers.Count = 0 Then Exit Sub
            For Each f In fs.Reverse()
                If m_Answers(0)(f) Then
                    m_Answers.RemoveAt(0)
                    Exit Sub
                End If
            Next
        End SyncLock
    End Sub

    ''' <summary>The panel that ClassWindowManager keeps under T's name for a screen area.</summary>
    Public Function Panel(Of T As Control)(idx As Integer) As T
        Dim uc As Control = Nothing
        ClassWindowManager.GetInstance().GetUserControl(GetType(T).Name, idx, uc)
        Return DirectCast(uc, T)
    End Function

    ''' <summary>Clicks a routing-panel button and returns the panel it opens below.</summary>
    Public Function Open(Of T As Control)(button As String) As T
        DirectCast(Panel(Of UserControlFishBoneMix)(1).Controls.Find(button, True)(0), Button).PerformClick()
        Dim uc = Panel(Of T)(2)
        Assert.True(uc.Visible, GetType(T).Name & " is not shown")
        Return uc
    End Function

    ''' <summary>On the UI thread: saves the setting through the main form, clears it and opens the file again.</summary>
    Public Sub SaveAndOpen(f As FormBase, name As String)
        Dim file = Path.Combine(Path.GetTempPath(), name)
        Assert.Equal(0, f.WriteSetFile(file))
        m_SetData.Clear()
        Assert.Equal(0, f.ReadSetFile(file))
    End Sub

    ''' <summary>Raises a control's event the way the mouse does (OnClick, OnMouseDown...).</summary>
    Public Sub Raise(c As Control, name As String, e As EventArgs)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    Public Function Mouse(b As MouseButtons, x As Integer, y As Integer) As MouseEventArgs
        Return New MouseEventArgs(b, 1, x, y, 0)
    End Function

    Private m_StartMenuShown As Boolean

    ''' <summary>
    ''' The program's main form (My.Forms.FormBase), shown once as the program starts it; the start
    ''' menu that its timer brings up is closed and noted.
    ''' </summary>
    Public Function MainForm() As FormBase
        Dim f As FormBase = Run(Function() A9000M2.My.MyProject.Forms.FormBase)
        If Not Run(Function() f.Visible) Then
            Dim menu = Answer(Of FormStartMenu)(Sub(m) m.Close())
            Run(Sub() f.Show())
            m_StartMenuShown = menu.WaitOne(20000)
        End If
        Return f
    End Function

    Public ReadOnly Property StartMenuShown As Boolean
        Get
            Return m_StartMenuShown
        End Get
    End Property

    ''' <summary>Waits until the condition, checked on the UI thread, holds.</summary>
    Public Function WaitFor(cond As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim limit = DateTime.Now.AddSeconds(seconds)
        While DateTime.Now < limit
            If Run(cond) Then Return True
            Thread.Sleep(50)
        End While
        Return False
    End Function

End Module
