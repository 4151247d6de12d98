' Runs serial-port operations such as backup, restore, automatic communication setting and manual
' communication test on worker threads through CommMng, and reports each result as an event on the
' thread that started it. Each start method stores SynchronizationContext.Current in
' m_SyncContext, packs its arguments and starts a thread that calls into CommMng. The public
' On...End methods can be called from any thread: each one Posts its status to the stored context,
' and the matching OnSync... method or Object overload raises the event there. The constructor
' passes this object to CommMng through ClassSet, and the port and cancel calls go straight
' through to CommMng.
Imports System.Threading

Public Class ClassCommA9kCtrl
    Private CommMng As New ClassCommMng()

    Private m_Form As Object
    ''' <summary>
    ''' Set on the thread that starts an operation and read by every On...End method. Each new start
    ''' overwrites it, so if operations overlap, all results are posted to the most recent caller's
    ''' context. It is used without a null check, so start methods must be called from a thread that
    ''' has a synchronization context.
    ''' </summary>
    Private m_SyncContext As System.Threading.SynchronizationContext

    Private m_SpEqFilePath As String = ""
    Private m_SpEqPresetNum As Integer = 0

    Event BackupEnd(ByVal sender As Object, ByVal e As System.EventArgs, ByVal status As Integer)
    Event RestoreEnd(ByVal sender As Object, ByVal e As System.EventArgs, ByVal status As Integer)

    Event ControlEnd(ByVal sender As Object, ByVal e As System.EventArgs, ByVal status As Integer)
    Event ControlGetEnd(ByVal sender As Object, ByVal e As System.EventArgs, ByVal status As Integer, ByVal ReferenceLevel As Integer)

    Event AutoCommSettingEnd(ByVal sender As Object, ByVal e As System.EventArgs, ByVal status As Integer)
    Event ManualCommTestEnd(ByVal sender As Object, ByVal e As System.EventArgs, ByVal status As Integer)

    ''' <summary>
    ''' Puts the three operation arguments into one object, because a thread started with a
    ''' parameter receives a single Object.
    ''' </summary>
    Private Class ClassA9kParam
        Public Filename As String
        Public Mode As Integer
        Public ComMode As Byte

        Sub New(ByVal fname As String, ByVal md As Integer, ByVal cmd As Byte)
            Filename = fname
            Mode = md
            ComMode = cmd
        End Sub
    End Class

    ''' <summary>
    ''' Holds the status and the reference level together, because Post carries only one state
    ''' object.
    ''' </summary>
    Private Class ClassControlEndParam
        Public Status As Integer
        Public ReferenceLevel As Integer

        Sub New(ByVal sts As Integer, ByVal lbl As Integer)
            Status = sts
            ReferenceLevel = lbl
        End Sub
    End Class

    Sub New()
        ' Gives CommMng a reference to this instance before any operation can start.
        InitCommA9k()
    End Sub

    Public Sub SetCommPort(ByVal port As String, ByVal baudrate As Integer, ByVal bitSize As Byte, ByVal parity As System.IO.Ports.Parity, ByVal stopBit As System.IO.Ports.StopBits)
        CommMng.SetCommPort(port, baudrate, bitSize, parity, stopBit)
    End Sub

    Public Function OpenCommPort() As Integer
        Return CommMng.OpenCommPort
    End Function

    Public Sub CloseCommPort()
        CommMng.CloseCommPort()
    End Sub

    Public Sub CommCancel()
        CommMng.CommCancel()
    End Sub

    ''' <summary>
    ''' Turns a hex string into bytes and sends them through CommMng. It returns -1 for an odd
    ''' length or a pair that is not hex, and 0 otherwise. For "0A1B", strLen 4 gives len 2, so only
    ''' bytes 0x0A and 0x1B are traced and sent, although the array has three elements.
    ''' </summary>
    Public Function StrSendData(ByVal strData As String) As Integer
        Dim byteData As Byte()
        Dim len As Integer
        Dim i As Integer
        Dim strLen As Integer

        Dim idx As Integer = 0

        m_SyncContext = System.Threading.SynchronizationContext.Current

        Trace.WriteLine("StrSendData:" & strData)

        strLen = strData.Length
        ' The / operator divides as floating point and the result is converted to Integer. Odd
        ' lengths never reach Send, because StrToNum rejects them.
        len = strLen / 2
        ReDim byteData(160)
        idx = StrToNum(strData, byteData)

        If (idx <> 0) Then
            Return -1
        End If

        For i = 0 To len - 1
            ' Hex drops leading zeros, so 0x0A is traced as "A".
            Trace.Write(Hex(byteData(i)) & " ")
        Next i
        Trace.Write(vbCrLf)

        CommMng.Send(byteData, len)
        Return 0
    End Function
    ''' <summary>
    ''' Returns at once; completion comes back as BackupEnd on the context stored here.
    ''' </summary>
    Public Sub Backup(ByVal strFilePath As String, ByVal mode As Integer, ByVal comMode As Byte)
        Dim th As Thread

        m_SyncContext = System.Threading.SynchronizationContext.Current

        ' A new Thread is a foreground thread by default, so the process stays alive until
        ' CommMng.Backup returns.
        th = New Thread(AddressOf DoBackup)
        th.Start(New ClassA9kParam(strFilePath, mode, comMode))
        Exit Sub
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. data must be a ClassA9kParam, or CType throws
    ''' InvalidCastException.
    ''' </summary>
    Public Sub DoBackup(ByVal data As Object)
        Dim param As ClassA9kParam

        param = CType(data, ClassA9kParam)
        CommMng.Backup(param.Filename, param.Mode, param.ComMode)
        Exit Sub
    End Sub

    Public Sub Restore(ByVal strFilePath As String, ByVal mode As Integer, ByVal comMode As Byte)
        Dim th As Thread

        m_SyncContext = System.Threading.SynchronizationContext.Current

        th = New Thread(AddressOf DoRestore)
        th.Start(New ClassA9kParam(strFilePath, mode, comMode))
        Exit Sub
    End Sub

    Public Sub DoRestore(ByVal data As Object)
        Dim param As ClassA9kParam

        param = CType(data, ClassA9kParam)
        CommMng.Restore(param.Filename, param.Mode, param.ComMode)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Sets the scene number on CommMng before the worker starts, so the worker sees it. The
    ''' three-argument overload leaves whatever value is already there.
    ''' </summary>
    Public Sub Restore(ByVal strFilePath As String, ByVal mode As Integer, ByVal comMode As Byte, ByVal sceneNo As Byte)
        Dim th As Thread

        CommMng.SceneNoSet = sceneNo

        m_SyncContext = System.Threading.SynchronizationContext.Current

        th = New Thread(AddressOf DoRestore)
        th.Start(New ClassA9kParam(strFilePath, mode, comMode))
        Exit Sub
    End Sub

    Public Sub AutoCommSetting()
        Dim th As Thread

        m_SyncContext = System.Threading.SynchronizationContext.Current

        th = New Thread(AddressOf DoAutoCommSetting)
        th.Start()
    End Sub

    Public Sub DoAutoCommSetting()
        CommMng.AutoCommSetting()
    End Sub

    Public Sub ManualCommTest()
        Dim th As Thread

        m_SyncContext = System.Threading.SynchronizationContext.Current

        th = New Thread(AddressOf DoManualCommTest)
        th.Start()
    End Sub

    Public Sub DoManualCommTest()
        CommMng.ManualCommTest()
    End Sub

    Public Sub OnBackupEnd(ByVal status As Integer)
        ' Post queues the callback and returns without waiting for the handler.
        m_SyncContext.Post(New SendOrPostCallback(AddressOf OnSyncBackupEnd), status)
        Exit Sub
    End Sub
    Public Sub OnSyncBackupEnd(ByVal status As Object)
        ' status arrives as a boxed Integer. CByte accepts only 0 to 255 and throws
        ' OverflowException on the context thread for any other value.
        RaiseEvent BackupEnd(Me, New System.EventArgs, CByte(status))
        Exit Sub
    End Sub

    Public Sub OnRestoreEnd(ByVal status As Integer)
        m_SyncContext.Post(New SendOrPostCallback(AddressOf OnSyncRestoreEnd), status)
        Exit Sub
    End Sub
    Public Sub OnSyncRestoreEnd(ByVal status As Object)
        RaiseEvent RestoreEnd(Me, New System.EventArgs, CByte(status))
        Exit Sub
    End Sub

    Public Sub OnControlEnd(ByVal status As Integer)
        m_SyncContext.Post(New SendOrPostCallback(AddressOf OnSyncControlEnd), status)
        Exit Sub
    End Sub
    Public Sub OnSyncControlEnd(ByVal status As Object)
        RaiseEvent ControlEnd(Me, New System.EventArgs, CByte(status))
        Exit Sub
    End Sub

    Public Sub OnControlEnd(ByVal status As Integer, ByVal ReferenceLevel As Integer)
        ' This two-argument overload raises ControlGetEnd, not ControlEnd, and passes its status
        ' without the CByte narrowing.
        m_SyncContext.Post(New SendOrPostCallback(AddressOf OnSyncControlGetEnd), New ClassControlEndParam(status, ReferenceLevel))
        Exit Sub
    End Sub

    Public Sub OnSyncControlGetEnd(ByVal obj As Object)
        Dim param As ClassControlEndParam

        param = CType(obj, ClassControlEndParam)
        RaiseEvent ControlGetEnd(Me, New System.EventArgs, param.Status, param.ReferenceLevel)
        Exit Sub
    End Sub

    Public Sub OnAutoCommSettingEnd(ByVal status As Integer)
        ' CommMng.CloseCommPort has already been called by the time the event is posted.
        CommMng.CloseCommPort()
        ' AddressOf picks the Object overload below, because it is the only one that matches the
        ' SendOrPostCallback signature.
        m_SyncContext.Post(New SendOrPostCallback(AddressOf OnAutoCommSettingEnd), status)
        Exit Sub
    End Sub

    Public Sub OnAutoCommSettingEnd(ByVal status As Object)
        RaiseEvent AutoCommSettingEnd(Me, New System.EventArgs, CByte(status))
        Exit Sub
    End Sub

    Public Sub OnManualCommTestEnd(ByVal status As Integer)
        CommMng.CloseCommPort()
        ' Like the automatic setting path, this resolves to the Object overload after the port is
        ' closed.
        m_SyncContext.Post(New SendOrPostCallback(AddressOf OnManualCommTestEnd), status)
        Exit Sub
    End Sub

    Public Sub OnManualCommTestEnd(ByVal status As Object)
        RaiseEvent ManualCommTestEnd(Me, New System.EventArgs, CByte(status))
        Exit Sub
    End Sub

    Private Sub InitCommA9k()
        CommMng.ClassSet = Me
        Exit Sub
    End Sub

    ''' <summary>
    ''' Parses pairs of hex digits from left to right into byteData and returns 0, or returns -1 for
    ''' an odd length or any conversion failure.
    ''' </summary>
    Private Function StrToNum(ByVal strData As String, ByRef byteData() As Byte) As Integer
        Dim strLen As Integer
        Dim byteLen As Integer
        Dim i As Integer
        Dim strTmp As String
        Dim num As Integer
        Dim ex As Exception

        Try
            strLen = strData.Length

            If (strLen Mod 2 <> 0) Then
                Return -1
            End If

            byteLen = strLen / 2
            ' ReDim replaces the caller's array through ByRef and makes byteLen + 1 elements, so
            ' the last element stays zero. An empty string gives a one-element array and returns
            ' 0.
            ReDim byteData(byteLen)
            Array.Clear(byteData, 0, byteData.Length)
            num = 0
            i = 0
            For i = 0 To byteLen - 1
                strTmp = strData.Substring(num, 2)
                num = num + 2
                ' CByte("&H7F") gives 127. A pair such as "G1" throws, and the Catch returns -1.
                byteData(i) = CByte("&H" & strTmp)
            Next i
            Return 0
        Catch ex
            Return -1
        End Try
    End Function

    Public Property FormSetting() As Object
        Set(ByVal Value As Object)
            m_Form = Value
        End Set
        Get
            Return m_Form
        End Get
    End Property

    Public Property SpEqFilePath() As String
        Set(ByVal Value As String)
            m_SpEqFilePath = Value
        End Set
        Get
            Return m_SpEqFilePath
        End Get
    End Property

    Public Property SpEqPresetNum() As Integer
        Set(ByVal Value As Integer)
            m_SpEqPresetNum = Value
        End Set
        Get
            Return m_SpEqPresetNum
        End Get
    End Property
End Class
