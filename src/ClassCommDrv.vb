' Drives a framed serial link. Outgoing packets are wrapped as DLE STX, then the payload with
' every DLE doubled, then DLE ETX and a two-byte sum; incoming bytes are unwrapped by a byte-level
' state machine. The port's DataReceived handler appends raw bytes to a shared list under a lock
' and signals an event. A BackgroundWorker drains that list one byte at a time, and when a frame's
' sum matches it loads the frame into CommCmdData and passes it to the ClassCommMng given through
' ClassSet. Callers use SetPort and ClassSet, then OpenPort, then SendData, and finally ClosePort.
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel


Public Class ClassCommDrv

    ' 制御文字
    Private Const DLE As Byte = &H10
    ''' <summary>
    ''' STX and ETX act as markers only right after a DLE, which is why a payload byte equal to DLE
    ''' is sent twice.
    ''' </summary>
    Private Const STX As Byte = &H2
    Private Const ETX As Byte = &H3

    ' 既定値
    Private Const NORMAL_COM As String = "COM1"
    Private Const NORMAL_BAUDRATE As Integer = 9600
    Private Const NORMAL_BIT_SIZE As Byte = 8
    Private Const NORMAL_WRITE_BUF_SIZE As Integer = 4096
    Private Const NORMAL_READ_BUF_SIZE As Integer = 4096
    Private Const NORMAL_TIMEOUT_COUNT As Integer = 500
    Private Const RCV_DATA_MAX As Integer = 4096

    ' 通信データ
    Private CommCmdData As New ClassCommCmdData

    ' 通信管理
    Private CommMng As ClassCommMng

    ' 受信状態
    Private m_RcvState As enumRcvState

    ' 送信タイムアウト
    Private m_SendTimeOut As Boolean

    ' 受信データ
    Private m_RcvData(160) As Byte

    ' 送信データ
    Private m_SndData(160) As Byte

    ' 受信データ長
    Private m_RcvLen As UShort

    ' 送信データ長
    Private m_SndLen As UShort

    ' 加算値
    Private m_AddData As Integer

    ' チェックサム値
    Private m_CheckSum As UShort

    ' エラーフラグ
    Private m_ErrorFlgs As Integer

    ' シリアル通信クラス
    Private m_SerialPort As SafeSerialPort

    ' 処理用ワーカー
    Private m_Worker As New System.ComponentModel.BackgroundWorker

    ' データ処理用イベント
    Private m_Event As New AutoResetEvent(False)

    ' 受信データリスト
    Private m_RcvDataList As New ArrayList

    ' 送信排他ロック
    Private m_SendLock As New Object

    ' シリアルポート共通設定
    ' ポート名
    Private m_PortName As String = NORMAL_COM
    ' ボーレート
    Private m_BaudRate As Integer = NORMAL_BAUDRATE
    ' データビット
    Private m_DataBits As Integer = NORMAL_BIT_SIZE
    ' パリティ
    Private m_Parity As Parity = Parity.None
    ' ストップビット
    Private m_StopBits As StopBits = StopBits.One

    ' ポートを開いた時点のスレッドコンテキスト
    Private m_PortOpenContext As SynchronizationContext

    ' 初期化
    Public Sub New()
        ' Cancellation support is needed because ClosePort calls CancelAsync. OpenPort replaces
        ' this worker with a fresh one each time it opens the port.
        m_Worker.WorkerSupportsCancellation = True
        AddHandler m_Worker.DoWork, AddressOf DoWork
    End Sub

    ' データを受信した時の処理
    Private Sub SerialPort_DataReceived(ByVal sender As Object, _
                                      ByVal e As EventArgs)
        ' Any exception is swallowed, so a failed read drops those bytes without notice.
        Try
            Dim bytes(4096) As Byte
            If m_SerialPort Is Nothing Then Return
            If m_SerialPort.IsOpen = False Then Return

            ' 受信データを読み取る
            Dim n As Integer = m_SerialPort.BytesToRead

            If n > 0 Then

                ' Reads only what is buffered now and trims the array to the count actually
                ' returned, so a short read adds no zero padding to the list.
                ReDim bytes(n - 1)
                Dim ret As Integer = m_SerialPort.Read(bytes, 0, n)
                ReDim Preserve bytes(ret - 1)

                ' 受信データリストに追加する
                SyncLock m_RcvDataList

                    ' DoWork removes bytes under the same lock. The event set afterwards wakes the
                    ' worker before its 100 ms wait ends.
                    m_RcvDataList.AddRange(bytes)

                End SyncLock
                ' 受信データ処理イベント通知
                m_Event.Set()

            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Only stores the values. They reach the port in InitCommPort, so they take effect at the next
    ''' OpenPort on a port that is not open.
    ''' </summary>
    Public Sub SetPort(ByVal port As String, ByVal baudrate As Integer, ByVal bitSize As Byte, ByVal parity As Parity, ByVal stopBit As StopBits)
        Try

            m_PortName = port
            m_BaudRate = baudrate
            m_DataBits = bitSize
            m_Parity = parity
            m_StopBits = stopBit
        Catch ex As Exception

        End Try
    End Sub


    ' ポートを開く
    Public Function OpenPort() As Boolean
        Dim ret As Boolean
        Try

            ' The context is captured only when the port object is created, which happens again
            ' after each ClosePort. This lets ClosePort marshal back to the thread that opened the
            ' port.
            If m_SerialPort Is Nothing Then
                m_SerialPort = New SafeSerialPort
                AddHandler m_SerialPort.DataReceived, AddressOf SerialPort_DataReceived
                ' ポートを開いた時点のコンテキストを取得
                m_PortOpenContext = SynchronizationContext.Current
            End If

            ' ポートを開いていない時のみ
            If m_SerialPort.IsOpen = True Then
                ' An already open port is left as it is, and its settings are not reapplied.
                Return True
            End If
            ' 初期化
            InitCommPort()

            ' 通信ポートを開く
            m_SerialPort.Open()

            ' Stale bytes in the driver buffers and in the shared list are dropped, so the new
            ' worker starts from a clean stream.
            m_SerialPort.DiscardInBuffer()
            m_SerialPort.DiscardOutBuffer()
            ' 受信データのクリア
            m_RcvDataList.Clear()
            ' 通信データ処理スレッドの開始
            m_Worker = New System.ComponentModel.BackgroundWorker
            m_Worker.WorkerSupportsCancellation = True
            AddHandler m_Worker.DoWork, AddressOf DoWork
            m_Worker.RunWorkerAsync()
            ret = True

        Catch ex As Exception
            ' Any failure while creating, configuring or opening the port, including the rethrow
            ' from InitCommPort, is reported as False.
            ret = False
        End Try
        Return ret
    End Function




    ' ポートを閉じる
    Public Sub ClosePort()
        Try
            ' メインスレッド以外からの呼び出しに対応するため、コンテキストを切り替える
            If m_PortOpenContext Is Nothing = False Then
                ' When called from another context, or from a thread without one, the close runs
                ' synchronously on the opening context. ClosePortCallBack reenters ClosePort there
                ' and passes this check.
                If SynchronizationContext.Current Is Nothing OrElse Not SynchronizationContext.Current.Equals(m_PortOpenContext) Then
                    m_PortOpenContext.Send(AddressOf ClosePortCallBack, Nothing)
                    Return
                End If
            End If

            ' 通信データ処理スレッドの終了
            m_Worker.CancelAsync()
            ' Setting the event lets the worker see the cancel without waiting out its 100 ms
            ' timeout.
            m_Event.Set()
            If m_SerialPort Is Nothing = False Then
                m_SerialPort.Close()
                m_SerialPort.Dispose()
                ' Clearing the field makes the next OpenPort build a new port, attach the handler
                ' and capture the context again.
                m_SerialPort = Nothing
            End If

        Catch ex As Exception

        End Try
    End Sub

    ' ポートを閉じる（コンテキスト切り替え用）
    Public Sub ClosePortCallBack(ByVal state As Object)
        ClosePort()
    End Sub


    ' データを送信する
    Public Function SendData(ByVal buffer() As Byte, ByVal len As Integer) As Boolean
        Dim ret As Boolean = False

        ' The lock keeps bytes of concurrent frames from interleaving, since each frame is written
        ' one byte per call.
        SyncLock m_SendLock

            ret = SendSettingData(buffer, len)

        End SyncLock

        Return ret
    End Function


    ' ポートの初期化
    Public Sub InitCommPort()
        ' m_SerialPort must already exist, and OpenPort creates it before calling here. Errors are
        ' rethrown so OpenPort can return False. The receive state is also reset to IDLE, which
        ' discards any partly received frame.
        Try

            m_SerialPort.PortName = m_PortName
            m_SerialPort.BaudRate = m_BaudRate
            m_SerialPort.DataBits = m_DataBits
            m_SerialPort.Parity = m_Parity
            m_SerialPort.StopBits = m_StopBits

            ' 受信状態
            m_RcvState = enumRcvState.IDLE

            ' 送信タイムオウト有効フラグ
            m_SendTimeOut = False

            'デフォルトタイムアウト設定
            m_SerialPort.ReadTimeout = NORMAL_TIMEOUT_COUNT
            m_SerialPort.WriteTimeout = NORMAL_TIMEOUT_COUNT


            m_SerialPort.DtrEnable = True
            m_SerialPort.RtsEnable = True


            ' 通信データ初期化
            CommCmdData.Clear()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ' データ送信
    Private Function SendSettingData(ByVal buffer() As Byte, ByVal len As Integer) As Boolean

        ' Example with buffer {0x30, 0x10}: the bytes sent are 10 02 30 10 10 10 03 00 50. Each
        ' payload byte is summed, and a doubled DLE adds 0x10 a second time, so the sum is 0x30 +
        ' 0x10 + 0x10 = 0x0050. Framing bytes are not summed, and the high byte of the sum goes
        ' out first.
        Dim sendData(0) As Byte
        Dim index As Integer
        Dim checksum As UShort

        m_SendTimeOut = False

        sendData(0) = DLE
        ' Each write failure returns False at once. Bytes already written stay sent, so the peer
        ' may see a partial frame.
        If SendByte(sendData) = False Then
            Return False
        End If

        sendData(0) = STX
        If SendByte(sendData) = False Then
            Return False
        End If
        checksum = 0
        For index = 0 To len - 1
            sendData(0) = buffer(index)
            If SendByte(sendData) = False Then
                Return False
            End If
            checksum += (sendData(0) And &HFF)
            If sendData(0) = DLE Then
                checksum += DLE
                If SendByte(sendData) = False Then
                    Return False
                End If
            End If
        Next
        sendData(0) = DLE
        If SendByte(sendData) = False Then
            Return False
        End If
        sendData(0) = ETX
        If SendByte(sendData) = False Then
            Return False
        End If

        sendData(0) = (checksum >> 8) And &HFF
        If SendByte(sendData) = False Then
            Return False
        End If

        sendData(0) = checksum And &HFF
        If SendByte(sendData) = False Then
            Return False
        End If

        ' Logs only the low sum byte, in hex.
        Trace.WriteLine("send data check sum = " & Convert.ToString(sendData(0), 16))

        Return True

    End Function

    ' バイト送信関数
    Private Function SendByte(ByVal buffer() As Byte) As Boolean

        m_SendTimeOut = True
        Dim ret As Boolean = WritePort(buffer, 1)
        If ret = False Then
            Return False
        End If
        Return True
    End Function

    ' ポートへの書き込み
    Private Function WritePort(ByVal buffer() As Byte, ByVal len As Integer) As Boolean

        ' Returns False without throwing when the port is missing or closed, on a write timeout
        ' (500, set in InitCommPort), or on any other exception, which is traced.
        Dim rcvlen As Integer = 0
        Try
            ' ポートが無い、または閉じている場合は送信しない
            If m_SerialPort Is Nothing Then
                Return False
            End If
            If m_SerialPort.IsOpen = False Then
                Return False
            End If
            m_SerialPort.Write(buffer, 0, len)

            Return True
        Catch ex As TimeoutException
            Trace.WriteLine("WritePort TimeoutError")
            Return False
        Catch ex As Exception
            Trace.WriteLine("WritePort Error")
            Trace.WriteLine(ex)
            Return False
        End Try
    End Function


    ' 受信処理
    Private Sub RcvProc(ByVal rcvByte() As Byte, ByVal size As Integer)
        Dim index As Integer

        For index = 0 To size - 1

            RcvSettingData(rcvByte(index))
        Next

    End Sub

    ' データ受信処理(1バイト毎)
    Private Sub RcvSettingData(ByVal rcvByte As Byte)

        ' One step of the receive state machine. IDLE moves to WAIT_STX on DLE, then to WAIT_DATA
        ' after STX, to WAIT_NEXT_DLE after a payload DLE, and to WAIT_L_CHK and WAIT_H_CHK after
        ' DLE ETX. m_RcvLen counts unstuffed payload bytes, and m_AddData holds their running sum.
        Select Case m_RcvState

            Case enumRcvState.IDLE       ' 受信待機中

                If rcvByte = DLE Then

                    m_RcvState = enumRcvState.WAIT_STX

                End If

            Case enumRcvState.WAIT_STX   ' STX待ち

                If rcvByte = STX Then

                    m_RcvState = enumRcvState.WAIT_DATA
                    ' A new frame resets the length and the sum. m_RcvData is reused and not
                    ' cleared.
                    m_AddData = 0
                    m_RcvLen = 0

                Else

                    ' Any byte other than STX after a DLE quietly abandons the frame start,
                    ' without setting error flags.
                    m_RcvState = enumRcvState.IDLE

                End If

            Case enumRcvState.WAIT_DATA  ' データ部

                If rcvByte = DLE Then

                    m_RcvState = enumRcvState.WAIT_NEXT_DLE

                ElseIf m_RcvLen >= m_RcvData.Length Then ' 受信バッファ超過

                    ' m_RcvData has 161 slots (upper index 160). A longer payload drops the frame.
                    m_RcvState = enumRcvState.IDLE
                    m_ErrorFlgs = m_ErrorFlgs Or &H40000000
                    ' 受信エラー時の処理
                    RcvError()

                Else ' DLEコード以外

                    m_RcvData(m_RcvLen) = rcvByte
                    m_RcvLen += 1
                    m_AddData += rcvByte And &HFF
                    ' Keeps the sum to 16 bits. Each step adds at most 0xFF to a value below
                    ' 0x10000, so only bit 16 can appear; for example 0xFFFF + 0x02 = 0x10001
                    ' becomes 0x0001.
                    If (m_AddData And &HF0000) Then
                        m_AddData = m_AddData And Not &HF0000
                    End If

                End If


            Case enumRcvState.WAIT_NEXT_DLE  ' DLE下１バイト待ち

                Select Case rcvByte

                    Case DLE   ' DLEコード２個続き

                        If m_RcvLen >= m_RcvData.Length Then
                            ' 受信バッファ超過
                            m_RcvState = enumRcvState.IDLE
                            m_ErrorFlgs = m_ErrorFlgs Or &H40000000
                            ' 受信エラー時の処理
                            RcvError()
                        Else
                            m_RcvData(m_RcvLen) = rcvByte
                            m_RcvState = enumRcvState.WAIT_DATA
                            m_RcvLen += 1
                            ' A doubled DLE stores one 0x10 but adds 0x10 twice to the sum, which
                            ' matches how SendSettingData sums it.
                            m_AddData += DLE
                            m_AddData += rcvByte And &HFF

                            If (m_AddData And &HF0000) Then
                                m_AddData = m_AddData And Not &HF0000
                            End If
                        End If

                    Case ETX  ' DLEコード＋ETXコード

                        m_RcvState = enumRcvState.WAIT_L_CHK
                        ' The sum bytes are ORed into m_CheckSum, so it must be zeroed before they
                        ' arrive.
                        m_CheckSum = 0

                    Case Else

                        ' A DLE followed by anything other than DLE or ETX is a framing error and
                        ' drops the frame.
                        m_RcvState = enumRcvState.IDLE
                        m_ErrorFlgs = m_ErrorFlgs Or &H40000000
                        ' 受信エラー時の処理
                        RcvError()

                End Select

            Case enumRcvState.WAIT_L_CHK     ' チェックサムL

                ' The first byte after DLE ETX is taken as the low byte and the second as the high
                ' byte.
                m_CheckSum = m_CheckSum Or CUShort(rcvByte And &HFF)
                m_RcvState = enumRcvState.WAIT_H_CHK

            Case enumRcvState.WAIT_H_CHK     ' チェックサムH

                m_CheckSum = m_CheckSum Or (CUShort(rcvByte) << 8)
                ' The state returns to IDLE before the check, so the next DLE starts a new frame
                ' whatever the result. The received sum is compared with the low 16 bits of
                ' m_AddData: a mismatch sets 0x10000000, and a match hands the frame on.
                m_RcvState = enumRcvState.IDLE

                ' チェックサムチェック
                If m_CheckSum <> CUShort(&HFFFF And m_AddData) Then
                    m_ErrorFlgs = m_ErrorFlgs Or &H10000000

                    ' 受信エラー時の処理
                    RcvError()

                Else

                    ' 正常受信
                    EndRcvData()

                End If


            Case Else
                m_RcvState = enumRcvState.IDLE
        End Select
    End Sub

    ' 受信完了処理
    Public Sub EndRcvData()

        ' When reached from DoWork, this runs on the worker thread, so CommMng.Receive runs there
        ' too. The frame is copied into the single reused CommCmdData, capped at 139 bytes, so
        ' bytes past this frame keep values from earlier frames. An exception is swallowed and
        ' leaves the error flags unchanged.
        Try
            '---------------------------------------------------------------------
            ' 受信データの処理
            Dim ClassCommMng As New ClassCommMng

            ' コマンドデータを登録
            CommCmdData.SetPacket(m_RcvData, m_RcvLen)

            ' データ判定処理
            CommMng.Receive(CommCmdData)

            ' エラーフラグクリア
            m_ErrorFlgs = &H0

        Catch ex As Exception


        End Try

    End Sub

    ' 受信エラー時処理
    Private Sub RcvError()

        ' Flags are cleared unless at least 160 payload bytes were taken. The error bits just set
        ' therefore remain only for frames that reached that length.
        If m_RcvLen < 160 Then
            m_ErrorFlgs = &H0
        End If
    End Sub

    ' データ処理スレッド
    Private Sub DoWork(ByVal sender As Object, _
                       ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        ' Loops until ClosePort cancels it. It drains the shared list one byte per lock, so
        ' DataReceived can keep appending, then waits up to 100 ms for the next signal. A cancel
        ' also stops draining partway through the list.
        While Not worker.CancellationPending
            ' 受信データの処理
            While m_RcvDataList.Count <> 0

                ' 中断命令があれば抜ける
                If worker.CancellationPending = True Then
                    Exit While
                End If

                If m_RcvDataList.Count <> 0 Then
                    Dim rcvData As Byte

                    ' 受信データリストからデータを取得
                    SyncLock m_RcvDataList

                        rcvData = m_RcvDataList(0)
                        m_RcvDataList.RemoveAt(0)

                    End SyncLock

                    ' データ処理
                    RcvSettingData(rcvData)
                End If

            End While

            ' イベント待機
            m_Event.WaitOne(100, False)

        End While
    End Sub

    ' ClassCommMngの参照。初期化時に指定している。
    Public WriteOnly Property ClassSet() As ClassCommMng
        Set(ByVal value As ClassCommMng)
            ' Must be set before frames arrive, since EndRcvData passes each completed frame to
            ' this instance.
            CommMng = value
        End Set
    End Property

    ' ボーレート取得
    Public ReadOnly Property GetBaudrate() As Integer
        Get
            ' Returns the value stored by SetPort. An open port keeps its old setting until it is
            ' closed and opened again.
            Return m_BaudRate
        End Get
    End Property

    ' データビット
    Public ReadOnly Property GetBitSize() As Byte
        Get
            Return m_DataBits
        End Get
    End Property


    ' パリティ
    Public ReadOnly Property GetParity() As Parity
        Get
            Return m_Parity
        End Get
    End Property


    ' ストップビット
    Public ReadOnly Property GetStopBit() As StopBits
        Get
            Return m_StopBits
        End Get
    End Property

End Class
