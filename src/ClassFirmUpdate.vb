' Runs a firmware update over a serial port on a BackgroundWorker. It reads a Motorola S-record
' file into one contiguous image padded with 0xFF, sends a start request carrying the address,
' length, checksum and version, streams the image in sequenced 128-byte data frames, then waits
' for a final verification frame. Each step returns an enumFIRMUPSTATUS, and the first non-Normal
' one ends the run. Frames are wrapped as DLE STX payload DLE ETX plus a 16-bit sum, with payload
' DLE bytes doubled. Received bytes are queued and fed through a state machine. Progress,
' completion and device text messages reach callers as events on the SynchronizationContext
' captured by FirmwareUpdate.
Imports System.Threading
Imports System.ComponentModel
Imports System.IO
Imports System.Text

Public Class ClassFirmUpdate

#Region "変数定義"
    'ドメインイベント定義
    Public Delegate Sub FirmUpdateMessageHandler(ByVal sender As Object, ByVal sts As Boolean, ByVal msg As String)
    ''' <summary>
    ''' Raised by EventCallback, which runs through m_Context.Post; sts is True when the device
    ''' message's status word equals SER_STS_OK.
    ''' </summary>
    Public Event FirmUpdateMessage As FirmUpdateMessageHandler

    Public Delegate Sub FirmUpdateProgressHandler(ByVal sender As Object, ByVal progress As Integer)
    ''' <summary>
    ''' Progress runs 0–10 while reading the file, jumps to 20 after the start request is accepted,
    ''' runs 20–90 while writing, then reaches 90 and finally 100.
    ''' </summary>
    Public Event FirmUpdateProgress As FirmUpdateProgressHandler

    Public Delegate Sub FirmUpdateCompleteHandler(ByVal sender As Object, ByVal status As enumFIRMUPSTATUS)
    ''' <summary>
    ''' Carries the worker's e.Result, which is Normal or the code of the first step that failed.
    ''' </summary>
    Public Event FirmUpdateComplete As FirmUpdateCompleteHandler

    ''' <summary>
    ''' Zero means success and each negative value names a failure point; NoResponse covers
    ''' exhausted retries and a verification frame that never arrived.
    ''' </summary>
    Public Enum enumFIRMUPSTATUS
        Normal = 0
        PortOpenError = -1
        FirmReadError = -2
        DataSendError = -3
        NoResponse = -4
        RomClearRequestError = -5
        RomClearError = -6
        RomWriteRequestError = -7
        RomWriteError = -8
        RomVerifyError = -9
        UserCanceled = -10
    End Enum


    ''' <summary>
    ''' A new worker is created on every FirmwareUpdate call; FirmwareUpdateCancel acts on the most
    ''' recent one.
    ''' </summary>
    Private m_Worker As BackgroundWorker = Nothing
    ''' <summary>
    ''' The receive routines post device messages here, so it must be the context of the thread that
    ''' should see FirmUpdateMessage.
    ''' </summary>
    Private m_Context As SynchronizationContext = Nothing

    Private m_Serial As SafeSerialPort = Nothing
    Private m_RcvMode As enumRcvState = enumRcvState.IDLE
    ''' <summary>
    ''' Raw bytes read from the port but not yet parsed; bytes after a completed frame stay here for
    ''' the next RcvCommand call.
    ''' </summary>
    Private m_RcvWork As ArrayList
    ''' <summary>
    ''' Payload of the frame being assembled, with DLE escaping already removed.
    ''' </summary>
    Private m_RcvData As ArrayList
    ''' <summary>
    ''' Last complete payload whose checksum matched; rebuilt as a new array for each frame.
    ''' </summary>
    Private m_RcvCmd() As Byte
    ''' <summary>
    ''' Running 16-bit sum of the frame being received, kept so that it matches how SendCommand
    ''' computes its sum.
    ''' </summary>
    Private m_Chksum As UShort
    Private m_RcvChksum As UShort

    Private m_PortName As String
    Private m_Baudrate As Integer

    Private m_Filename As String

    Private m_DataLength As Long
    Private m_SendLength As Long

    ''' <summary>
    ''' Contiguous image from the lowest to the highest data-record address; gaps hold 0xFF.
    ''' </summary>
    Private m_FirmData() As Byte
    Private m_StartAddress As UInteger
    ''' <summary>
    ''' 32-bit wrapping sum of every image byte, padding included, sent in the start request.
    ''' </summary>
    Private m_Checksum As UInteger
    ''' <summary>
    ''' Data frame counter starting at 0; being 16-bit, it limits the image to 65536 frames.
    ''' </summary>
    Private m_Sequence As UShort

    Private m_Progress As Integer

    ''' <summary>
    ''' Taken from two fixed image offsets by ReadFirmware; 0 when the image is too short or the
    ''' bytes read 0xFFFF.
    ''' </summary>
    Private m_FirmVersion As UInteger


    'Timeout定数
    Private Const ResponseTimeout As Integer = 3000

    'ROM書込み定数
    'ワーク定数
    Private Const ONE_WRITE_MAX As Integer = 128

    'マシンI/F定数
    Private Const PortTimeout As Integer = 50
    Private Const DLE As Byte = &H10
    Private Const STX As Byte = &H2
    Private Const ETX As Byte = &H3
    ''' <summary>
    ''' The command code sits in the first little-endian word of a payload, and the length and
    ''' status words at offsets 2 and 4.
    ''' </summary>
    Private Const SER_CMD_START As UShort = &H10
    Private Const SER_CMD_DATA As UShort = &H11
    Private Const SER_CMD_RSP As UShort = &H20
    Private Const SER_CMD_VERUP As UShort = &H21
    Private Const SER_CMD_MSG As UShort = &H25
    Private Const SER_STS_OK As UShort = 1
    Private Const SER_STS_NG As UShort = 0

    ''' <summary>
    ''' PRG_READ scales the read phase to 0–10 and PRG_WRITE scales the write phase to the 70 points
    ''' between 20 and 90.
    ''' </summary>
    Private Const PRG_READ As Integer = 10
    Private Const PRG_CLEAR As Integer = 10
    Private Const PRG_WRITE As Integer = 70
    Private Const PRG_VERIFY As Integer = 10


#End Region


#Region "Propety"
    Public Property PortName() As String
        Get
            Return m_PortName
        End Get
        Set(ByVal value As String)
            m_PortName = value
        End Set
    End Property

    Public Property BaudRate() As Integer
        Get
            Return m_Baudrate
        End Get
        Set(ByVal value As Integer)
            m_Baudrate = value
        End Set
    End Property

#End Region

#Region "Method"
    ''' <summary>
    ''' Returns at once and does the work on the worker thread. PortName and BaudRate must already
    ''' be set, because SerialOpen reads them when the worker starts.
    ''' </summary>
    Public Sub FirmwareUpdate(ByVal filename As String)
        m_Progress = 0
        m_Filename = filename

        ' Captured before the worker starts so device messages found on the worker thread can be
        ' posted back to this thread.
        m_Context = SynchronizationContext.Current
        m_Worker = New BackgroundWorker
        m_Worker.WorkerSupportsCancellation = True
        m_Worker.WorkerReportsProgress = True

        AddHandler m_Worker.DoWork, AddressOf DoWork
        AddHandler m_Worker.RunWorkerCompleted, AddressOf Completed
        AddHandler m_Worker.ProgressChanged, AddressOf ProgressChanged

        m_Worker.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Only raises CancellationPending. The steps poll it between reads, so a cancel can wait out a
    ''' blocking read of up to ResponseTimeout.
    ''' </summary>
    Public Sub FirmwareUpdateCancel()
        If m_Worker Is Nothing Then Exit Sub
        If m_Worker.IsBusy = False Then Exit Sub
        m_Worker.CancelAsync()

    End Sub


    ''' <summary>
    ''' Opens the port, reads the file, sends the start request, writes every chunk in order, then
    ''' waits for verification. Every exit after a successful open closes the port, and e.Result
    ''' holds the first failing status.
    ''' </summary>
    Private Sub DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        Dim sts As enumFIRMUPSTATUS
        Dim prgstart As Integer
        Dim pos As Integer
        Dim sendData() As Byte

        ' Stays Normal unless a step below overwrites it.
        e.Result = enumFIRMUPSTATUS.Normal

        ' A failed open leaves nothing to close, so it exits directly.
        If SerialOpen() = False Then
            e.Result = enumFIRMUPSTATUS.PortOpenError
            Exit Sub
        End If

        'ファームデータ読込
        sts = ReadFirmware()
        If sts <> enumFIRMUPSTATUS.Normal Then
            e.Result = sts
            SerialClose()
            Exit Sub
        End If

        'ローム消去
        sts = RomClear()
        If sts <> enumFIRMUPSTATUS.Normal Then
            e.Result = sts
            SerialClose()
            Exit Sub
        End If

        m_Progress = 20
        m_Worker.ReportProgress(m_Progress)

        'ファームデータ書込み
        m_Sequence = 0
        pos = 0
        While pos < m_FirmData.Length
            ' The last chunk is shorter whenever the image length isn't a multiple of
            ' ONE_WRITE_MAX.
            If m_FirmData.Length < (pos + ONE_WRITE_MAX) Then
                ReDim sendData(m_FirmData.Length - pos - 1)
                Array.Copy(m_FirmData, pos, sendData, 0, m_FirmData.Length - pos)
            Else
                ReDim sendData(ONE_WRITE_MAX - 1)
                Array.Copy(m_FirmData, pos, sendData, 0, ONE_WRITE_MAX)
            End If
            sts = RomWrite(sendData, m_Sequence)
            If sts <> enumFIRMUPSTATUS.Normal Then
                e.Result = sts
                SerialClose()
                Exit Sub
            End If

            pos += sendData.Length
            m_Sequence += 1

            ' VB's / is floating-point division, rounded when stored in the Integer. After the
            ' first chunk of 300 bytes: 20 + 128×70/300 = 49.87, which becomes 50. An event is
            ' raised only when the value changes.
            prgstart = 20 + (pos * PRG_WRITE) / m_FirmData.Length
            If m_Progress <> prgstart Then
                m_Progress = prgstart
                m_Worker.ReportProgress(m_Progress)
            End If
        End While

        m_Progress = 90
        m_Worker.ReportProgress(m_Progress)

        'check sum
        If ReceiveVersionupMessage(ResponseTimeout, sts) Then
            If sts <> enumFIRMUPSTATUS.Normal Then
                e.Result = sts
            End If
        Else
            'キャンセルされた時の処理
            If m_Worker.CancellationPending Then
                e.Result = enumFIRMUPSTATUS.UserCanceled
            Else
                e.Result = enumFIRMUPSTATUS.NoResponse
            End If
        End If

        ' Reported whether or not verification succeeded; the outcome travels in e.Result.
        m_Progress = 100
        m_Worker.ReportProgress(m_Progress)

        Thread.Sleep(1000)
        SerialClose()
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this on the context that was current at RunWorkerAsync, so
    ''' subscribers run there.
    ''' </summary>
    Public Sub ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)
        RaiseEvent FirmUpdateProgress(Me, e.ProgressPercentage)
    End Sub

    Public Sub Completed(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs)
        RaiseEvent FirmUpdateComplete(Me, e.Result)
    End Sub


    '**********************************************************
    '* ファームデータを読込む
    '*   Arg:   
    '*   Ret:   結果
    '*   Remark:
    '**********************************************************
    Private Function ReadFirmware() As enumFIRMUPSTATUS
        ' Parses every line as an S-record and keeps S1/S2/S3 data records while tracking their
        ' lowest and highest byte addresses. It then lays them into a 0xFF-filled image and
        ' computes the checksum and version. A blank line or any type other than S0–S3 and S7–S9
        ' fails SetData and ends with FirmReadError.
        Dim reader As StreamReader = Nothing
        Dim line As String
        Dim mots As ArrayList
        Dim mot As MotData
        Dim lowadr As UInteger
        Dim highadr As UInteger
        Dim i As Integer
        Dim prg As Integer
        Dim linenum As UInteger
        Dim imglen As Long
        Dim sts As enumFIRMUPSTATUS

        ' Starts at the extremes so the first data record sets both bounds.
        lowadr = &HFFFFFFFFUI
        highadr = &H0UI
        mots = New ArrayList
        linenum = 0
        sts = enumFIRMUPSTATUS.Normal

        Try
            reader = New StreamReader(m_Filename)
            While reader.EndOfStream = False
                If m_Worker.CancellationPending Then
                    sts = enumFIRMUPSTATUS.UserCanceled
                    reader.Close()
                    Return sts
                End If
                line = reader.ReadLine
                linenum += 1

                'MOTデータ解析
                mot = New MotData
                If mot.SetData(line) = False Then
                    'データフォーマットエラー
                    reader.Close()
                    sts = enumFIRMUPSTATUS.FirmReadError
                    Return sts
                End If

                If mot.type = "S1" Or mot.type = "S2" Or mot.type = "S3" Then
                    mots.Add(mot)
                    'アドレス下限計算
                    If lowadr > mot.address Then
                        lowadr = mot.address
                    End If

                    'アドレス上限計算
                    If highadr < (mot.address + mot.data.Length - 1) Then
                        highadr = mot.address + mot.data.Length - 1
                    End If

                End If

                'progress
                prg = (reader.BaseStream.Position * PRG_READ) / reader.BaseStream.Length
                If m_Progress <> prg Then
                    m_Progress = prg
                    m_Worker.ReportProgress(m_Progress)
                End If
            End While
        Catch ex As Exception
            sts = enumFIRMUPSTATUS.FirmReadError
        End Try

        If Not reader Is Nothing Then
            reader.Close()
        End If

        If sts = enumFIRMUPSTATUS.Normal Then
            'check line no
            imglen = CLng(highadr) - CLng(lowadr) + 1
            ' The count includes header and termination records, so a file needs at least three
            ' lines.
            If linenum < 3 Then
                '少なくともヘッダ・データ・チェックサムがないとだめ
                sts = enumFIRMUPSTATUS.FirmReadError
            ElseIf mots.Count = 0 OrElse imglen < 1 OrElse imglen > (CLng(UShort.MaxValue) + 1) * ONE_WRITE_MAX Then
                'データ範囲が書込みシーケンスで扱える範囲外
                sts = enumFIRMUPSTATUS.FirmReadError
            Else
                'すべてのデータをメモリ上に存在させる
                ReDim m_FirmData(highadr - lowadr)

                For i = 0 To m_FirmData.Length - 1
                    m_FirmData(i) = &HFF
                Next

                If m_Worker.CancellationPending Then
                    sts = enumFIRMUPSTATUS.UserCanceled
                Else
                    'データ転送
                    For i = 0 To mots.Count - 1
                        If m_Worker.CancellationPending Then
                            sts = enumFIRMUPSTATUS.UserCanceled
                            Return sts
                        End If
                        mot = mots.Item(i)
                        ' Records are copied in file order, so where two records overlap the later
                        ' one wins.
                        Array.Copy(mot.data, 0, m_FirmData, mot.address - lowadr, mot.data.Length)
                    Next
                    If m_Worker.CancellationPending Then
                        sts = enumFIRMUPSTATUS.UserCanceled
                    Else
                        'チェックサム計算
                        m_Checksum = 0
                        For i = 0 To m_FirmData.Length - 1
                            ' Widened to ULong before masking so the 32-bit sum wraps instead of
                            ' overflowing; the 0xFF padding counts too.
                            m_Checksum = (CULng(m_Checksum) + m_FirmData(i)) And &HFFFFFFFFUL
                        Next

                        'スタートアドレス保存
                        m_StartAddress = lowadr

                        If m_FirmData.Length > 5633 Then
                            ' The byte at offset 5632 is the high byte and the byte at 5633 the
                            ' low byte.
                            m_FirmVersion = CUInt((m_FirmData(5632) * &H100) + m_FirmData(5633))
                        Else
                            m_FirmVersion = &HFFFFUI
                        End If
                        If m_FirmVersion = &HFFFF Then
                            m_FirmVersion = &H0UI
                        End If

                    End If
                End If
            End If
        End If

        Return sts

    End Function


    '**********************************************************
    '* ローム消去
    '*   Arg: 
    '*   Ret: 
    '*   Remark:
    '**********************************************************
    Private Function RomClear() As enumFIRMUPSTATUS
        ' Makes up to five attempts, each sending the start request and waiting up to
        ' ResponseTimeout. Any decisive response ends the loop, whether it is OK or not. A send
        ' failure ends the loop at once. Cancellation is checked only after an attempt without a
        ' response. If all attempts fail, NoResponse is returned.
        Dim rtycnt As Integer
        Dim sts As enumFIRMUPSTATUS
        Dim rtn As enumFIRMUPSTATUS

        rtn = enumFIRMUPSTATUS.NoResponse

        'ローム消去リクエスト
        For rtycnt = 1 To 5
            'ローム消去要求
            If SendRomClearRequest() = False Then
                rtn = enumFIRMUPSTATUS.DataSendError
                Exit For
            End If

            'レスポンス処理
            If ReceiveRomClearResponse(ResponseTimeout, sts) Then
                rtn = sts
                Exit For
            End If

            If m_Worker.CancellationPending Then
                rtn = enumFIRMUPSTATUS.UserCanceled
                Exit For
            End If
        Next

        Return rtn

    End Function

    '**********************************************************
    '* ローム消去リクエスト
    '*   Arg: 
    '*   Ret: 送信結果
    '*   Remark:
    '**********************************************************
    Private Function SendRomClearRequest() As Boolean
        ' Builds a 20-byte payload, all little-endian: command, total length 20, a zero word,
        ' version at 6, start address at 8, image length at 12 and checksum at 16.
        Dim sendCmd() As Byte
        Dim rtnsts As Boolean

        'メモリアロケーション
        ReDim sendCmd(15 + 4)

        rtnsts = True

        'レスポンスデータクリア
        ClearReceive()

        'コマンド作成
        SetUShort(sendCmd, 0, SER_CMD_START)
        SetUShort(sendCmd, 2, CUShort(sendCmd.Length))
        SetUShort(sendCmd, 4, &H0)
        SetUShort(sendCmd, 6, CUShort(m_FirmVersion))
        SetUInteger(sendCmd, 8, m_StartAddress)
        SetUInteger(sendCmd, 12, CUInt(m_FirmData.Length))
        SetUInteger(sendCmd, 16, m_Checksum)

        'コマンド送信
        If SendCommand(sendCmd) = False Then
            rtnsts = False
        End If

        Return rtnsts

    End Function

    '**********************************************************
    '* ローム消去レスポンス
    '*   Arg:  timeout: タイムアウト, sts: ステータス
    '*   Ret:  受信結果
    '*   Remark:
    '**********************************************************
    Private Function ReceiveRomClearResponse(ByVal timeout As Integer, ByRef sts As enumFIRMUPSTATUS) As Boolean
        ' Reads frames until one decides. A SER_CMD_RSP frame with length word 8 gives Normal or
        ' RomClearRequestError. A SER_CMD_MSG frame is forwarded, and its NG status ends the wait
        ' with RomClearError. Other frames are skipped. timeout is passed by reference to
        ' RcvCommand, so all frames share one budget.
        Dim rcmd As UShort
        Dim rlen As UShort
        Dim rsts As UShort
        Dim rtnsts As Boolean


        rtnsts = False

        While RcvCommand(timeout)
            ' GetUShort reads up to offset 5, so a payload shorter than 8 bytes ends the wait as
            ' no response.
            If m_RcvCmd.Length < 8 Then
                Exit While
            End If
            rcmd = GetUShort(m_RcvCmd, 0)
            rlen = GetUShort(m_RcvCmd, 2)
            rsts = GetUShort(m_RcvCmd, 4)

            If (rcmd = SER_CMD_RSP And rlen = 8) Then
                If rsts = SER_STS_OK Then
                    sts = enumFIRMUPSTATUS.Normal
                Else
                    sts = enumFIRMUPSTATUS.RomClearRequestError
                End If
                rtnsts = True
                Exit While
            ElseIf rcmd = SER_CMD_MSG Then
                'メッセージを通知
                m_Context.Post(AddressOf EventCallback, m_RcvCmd.Clone)
                'エラー通知があった
                If rsts = SER_STS_NG Then
                    sts = enumFIRMUPSTATUS.RomClearError
                    rtnsts = True
                    Exit While
                End If
            End If
        End While

        Return rtnsts
    End Function


    '**********************************************************
    '* ローム書込み
    '*   Arg: 
    '*   Ret: 
    '*   Remark:
    '**********************************************************
    Private Function RomWrite(ByVal data() As Byte, ByVal seq As UShort) As enumFIRMUPSTATUS
        ' Like RomClear, but the loop bounds 0 To 5 allow six attempts. Each retry resends the
        ' same data and sequence number.
        Dim rtycnt As Integer
        Dim sts As enumFIRMUPSTATUS
        Dim rtn As enumFIRMUPSTATUS

        rtn = enumFIRMUPSTATUS.NoResponse

        'ローム書込み要求
        For rtycnt = 0 To 5
            'ローム書込み要求
            If SendRomWriteRequest(data, seq) = False Then
                rtn = enumFIRMUPSTATUS.DataSendError
                Exit For
            End If

            'レスポンス処理
            If ReceiveRomWriteResponse(ResponseTimeout, sts) Then
                rtn = sts
                Exit For
            End If

            If m_Worker.CancellationPending Then
                rtn = enumFIRMUPSTATUS.UserCanceled
                Exit For
            End If
        Next

        Return rtn

    End Function

    '**********************************************************
    '* ローム書込みリクエスト
    '*   Arg: 
    '*   Ret: 送信結果
    '*   Remark:
    '**********************************************************
    Private Function SendRomWriteRequest(ByVal data() As Byte, ByVal seq As UShort) As Boolean
        Dim sendCmd() As Byte
        Dim rtnsts As Boolean

        'メモリアロケーション
        ReDim sendCmd(data.Length + 7)
        rtnsts = True

        'レスポンスデータクリア
        ClearReceive()

        'コマンド作成
        SetUShort(sendCmd, 0, SER_CMD_DATA)
        SetUShort(sendCmd, 2, CUShort(sendCmd.Length))
        SetUShort(sendCmd, 4, &H0)
        SetUShort(sendCmd, 6, seq)

        Array.Copy(data, 0, sendCmd, 8, data.Length)

        'コマンド送信
        If SendCommand(sendCmd) = False Then
            rtnsts = False
        End If

        Return rtnsts

    End Function

    '**********************************************************
    '* ローム書込みレスポンス
    '*   Arg:  timeout: タイムアウト, sts: ステータス
    '*   Ret:  受信結果
    '*   Remark:
    '**********************************************************
    Private Function ReceiveRomWriteResponse(ByVal timeout As Integer, ByRef sts As enumFIRMUPSTATUS) As Boolean
        ' Same frame handling as ReceiveRomClearResponse. An RSP status other than OK gives
        ' RomWriteRequestError, and an NG message gives RomWriteError.
        Dim rcmd As UShort
        Dim rlen As UShort
        Dim rsts As UShort
        Dim rtnsts As Boolean


        rtnsts = False

        While RcvCommand(timeout)
            If m_RcvCmd.Length < 8 Then
                Exit While
            End If
            rcmd = GetUShort(m_RcvCmd, 0)
            rlen = GetUShort(m_RcvCmd, 2)
            rsts = GetUShort(m_RcvCmd, 4)

            If (rcmd = SER_CMD_RSP And rlen = 8) Then
                If rsts = SER_STS_OK Then
                    sts = enumFIRMUPSTATUS.Normal
                Else
                    sts = enumFIRMUPSTATUS.RomWriteRequestError
                End If
                rtnsts = True
                Exit While
            ElseIf rcmd = SER_CMD_MSG Then
                'メッセージを通知
                m_Context.Post(AddressOf EventCallback, m_RcvCmd.Clone)
                'エラー通知があった
                If rsts = SER_STS_NG Then
                    sts = enumFIRMUPSTATUS.RomWriteError
                    rtnsts = True
                    Exit While
                End If
            End If
        End While

        Return rtnsts
    End Function

    '**********************************************************
    '* チェックサムチェック
    '*   Arg:  timeout: タイムアウト, sts: ステータス
    '*   Ret:  受信結果
    '*   Remark:
    '**********************************************************
    Private Function ReceiveVersionupMessage(ByVal timeout As Integer, ByRef sts As enumFIRMUPSTATUS) As Boolean
        ' Waits for SER_CMD_VERUP rather than SER_CMD_RSP. An NG status on either that frame or a
        ' message frame gives RomVerifyError.
        Dim rcmd As UShort
        Dim rlen As UShort
        Dim rsts As UShort
        Dim rtnsts As Boolean


        rtnsts = False

        While RcvCommand(timeout)
            If m_RcvCmd.Length < 8 Then
                Exit While
            End If
            rcmd = GetUShort(m_RcvCmd, 0)
            rlen = GetUShort(m_RcvCmd, 2)
            rsts = GetUShort(m_RcvCmd, 4)

            If (rcmd = SER_CMD_VERUP And rlen = 8) Then
                If rsts = SER_STS_OK Then
                    sts = enumFIRMUPSTATUS.Normal
                Else
                    sts = enumFIRMUPSTATUS.RomVerifyError
                End If
                rtnsts = True
                Exit While
            ElseIf rcmd = SER_CMD_MSG Then
                'メッセージを通知
                m_Context.Post(AddressOf EventCallback, m_RcvCmd.Clone)
                'エラー通知があった
                If rsts = SER_STS_NG Then
                    sts = enumFIRMUPSTATUS.RomVerifyError
                    rtnsts = True
                    Exit While
                End If
            End If
        End While

        Return rtnsts
    End Function

    ''' <summary>
    ''' Little-endian: 0x1234 is stored as 34 12.
    ''' </summary>
    Private Sub SetUShort(ByRef data() As Byte, ByVal idx As Integer, ByVal sdata As UShort)
        data(idx) = CByte(sdata And &HFFUS)
        data(idx + 1) = CByte((sdata >> 8) And &HFFUS)
    End Sub

    Private Sub SetUInteger(ByRef data() As Byte, ByVal idx As Integer, ByVal idata As UInteger)
        data(idx) = CByte(idata And &HFFUI)
        data(idx + 1) = CByte((idata >> 8) And &HFFUI)
        data(idx + 2) = CByte((idata >> 16) And &HFFUI)
        data(idx + 3) = CByte((idata >> 24) And &HFFUI)
    End Sub

    Private Function GetUShort(ByRef data() As Byte, ByVal idx As Integer) As UShort
        ' Little-endian read; callers ensure idx + 1 lies inside the array.
        GetUShort = CUShort((CUShort(data(idx + 1)) << 8) + data(idx))
    End Function


#Region "シリアル通信関連"
    '**********************************************************
    '* シリアルポートオープン
    '*   Arg: 
    '*   Ret: 
    '*   Remark:
    '**********************************************************
    Public Function SerialOpen() As Boolean

        ' Any port left from an earlier run is closed before a new one is made.
        If Not m_Serial Is Nothing Then
            If m_Serial.IsOpen Then
                m_Serial.Close()
            End If
            m_Serial = Nothing
        End If
        Try
            m_Serial = New SafeSerialPort

            m_Serial.PortName = m_PortName
            m_Serial.BaudRate = m_Baudrate
            m_Serial.DataBits = 8
            m_Serial.Parity = IO.Ports.Parity.None
            m_Serial.StopBits = IO.Ports.StopBits.One
            m_Serial.ReadTimeout = PortTimeout
            m_Serial.WriteTimeout = PortTimeout

            ' The receive queue is created here and dropped in SerialClose, so ClearReceive and
            ' RcvCommand need the port to be open.
            m_RcvWork = New ArrayList

            m_Serial.Open()
            Return True
        Catch ex As Exception
            ' An invalid or busy port name and a failed open all end here as False.
            Return False
        End Try
    End Function

    '**********************************************************
    '* シリアルポートクローズ
    '*   Arg: void
    '*   Ret: void
    '*   Remark:
    '**********************************************************
    Public Sub SerialClose()
        If Not m_Serial Is Nothing Then
            m_Serial.Close()
        End If
        m_Serial = Nothing
        m_RcvWork = Nothing
    End Sub


    '**********************************************************
    '* シリアルポートへのアプリコマンド送信(制御コードの変換)
    '*   Arg: arCmd : 送信データ
    '*   Ret: 送信結果
    '*   Remark:
    '**********************************************************
    Public Function SendCommand(ByVal cmd() As Byte) As Boolean
        ' Frames the payload as DLE STX, the escaped payload, DLE ETX, then the sum high byte
        ' first. The sum counts bytes as sent, so a doubled DLE adds 0x20. The payload 01 10 02 is
        ' sent as 10 02 01 10 10 02 10 03 00 23.
        Dim sendbuf() As Byte
        Dim chksum As UShort
        Dim chkcd As Integer
        Dim i As Integer
        Dim sts As Boolean

        ' Sized for the unescaped case: 2 header, payload, 2 trailer and 2 sum bytes. Each DLE
        ' grows the array by one.
        ReDim sendbuf(cmd.Length + 5)
        chksum = 0
        chkcd = 0
        sts = True

        'データの終了を示すETX(2Byte)が追加される
        sendbuf.SetValue(DLE, 0)
        sendbuf.SetValue(STX, 1)
        chkcd = 2
        For i = 0 To cmd.Length - 1
            sendbuf.SetValue(cmd(i), chkcd)
            chksum += cmd(i)

            'Chkcdが0x10の時,該当バイトを二重に出力
            If cmd(i) = DLE Then
                ReDim Preserve sendbuf(sendbuf.Length)
                chkcd += 1
                sendbuf.SetValue(cmd(i), chkcd)
                chksum = (CUInt(chksum) + cmd(i)) And &HFFFFUL
            End If
            chkcd += 1
        Next

        sendbuf.SetValue(DLE, chkcd)
        chkcd += 1
        sendbuf.SetValue(ETX, chkcd)
        chkcd += 1
        sendbuf.SetValue(CByte((chksum >> 8) And &HFFUS), chkcd)
        chkcd += 1
        sendbuf.SetValue(CByte(chksum And &HFFUS), chkcd)
        chkcd += 1

        Try
            ' Drops unsent output from a previous attempt so frames don't interleave. Any write
            ' exception, including a write timeout, returns False.
            m_Serial.DiscardOutBuffer()
            m_Serial.Write(sendbuf, 0, sendbuf.Length)

        Catch ex As Exception
            sts = False
        End Try


        Return sts
    End Function

    '**********************************************************
    '* 受信バッファをクリアする
    '*   Arg: void
    '*   Ret: void
    '*   Remark:
    '**********************************************************
    Private Sub ClearReceive()
        ' Resets the driver buffer, the queue and the parser together so the next frame is parsed
        ' from a clean IDLE state.
        m_Serial.DiscardInBuffer()
        m_RcvWork.Clear()
        m_RcvData = Nothing
        m_RcvMode = enumRcvState.IDLE
        ReDim m_RcvCmd(0)
    End Sub

    ''' <summary>
    ''' Returns True when AnaRcvCommand completes a frame, which then sits in m_RcvCmd. It returns
    ''' False on cancellation or when the budget runs out. Queued bytes are parsed before any new
    ''' read. Elapsed time is subtracted from the ByRef timeout, so repeated calls share the
    ''' caller's budget.
    ''' </summary>
    Private Function RcvCommand(ByRef timeout As Integer) As Boolean

        Dim rcvByte As Byte
        Dim buf() As Byte
        ReDim buf(0)

        Dim now As Integer
        Dim last As Integer

        Dim rcvflag As Boolean
        rcvflag = False

        last = Environment.TickCount

        Do While rcvflag = False
            While m_RcvWork.Count > 0
                rcvByte = m_RcvWork(0)
                m_RcvWork.RemoveAt(0)

                'キューから取り出した1バイトを処理
                If AnaRcvCommand(rcvByte) = True Then
                    rcvflag = True
                    Exit Do
                End If
            End While

            'キューからに1バイトも取り出せなかったら1バイト受信を待つ
            'キャンセルされた時の処理
            If m_Worker.CancellationPending Then
                Exit Do
            End If

            now = Environment.TickCount
            ' Subtracts time spent parsing or blocked in the last read, so the total wait cannot
            ' exceed the budget the caller started with.
            timeout -= (now - last)
            If timeout <= 0 Then
                Exit Do
            End If
            last = now
            Try
                ' Limits the blocking read to the remaining budget so a silent device returns
                ' control at the deadline.
                m_Serial.ReadTimeout = timeout
                rcvByte = CByte(m_Serial.ReadByte())
                m_RcvWork.Add(rcvByte)
                'キューに追加した後,まだ受信データがあったら全部読み込み追加する
                If m_Serial.BytesToRead <> 0 Then
                    ReDim buf(m_Serial.BytesToRead - 1)
                    m_Serial.Read(buf, 0, buf.Length)
                    m_RcvWork.AddRange(buf)
                End If
            Catch ex As Exception
            End Try
        Loop

        Return rcvflag
    End Function


    '**********************************************************
    '* 1バイト受信処理
    '*   Arg: rcvByte:受信データ　
    '*   Ret: 受信結果
    '*   Remark:
    '**********************************************************
    Private Function AnaRcvCommand(ByVal rcvByte As Byte) As Boolean

        ' Feeds one byte to the frame parser and returns True only when it completes a frame whose
        ' checksum matches. Noise outside a frame is dropped until DLE STX appears.
        AnaRcvCommand = False

        Select Case m_RcvMode
            Case enumRcvState.IDLE
                If rcvByte = DLE Then
                    m_RcvMode = enumRcvState.WAIT_STX
                End If
            Case enumRcvState.WAIT_STX
                If rcvByte = STX Then
                    m_RcvMode = enumRcvState.WAIT_DATA
                    m_RcvData = New ArrayList
                    m_Chksum = 0
                Else
                    m_RcvMode = enumRcvState.IDLE
                End If
            Case enumRcvState.WAIT_DATA
                ' A DLE inside data is never stored directly; the next byte decides whether it was
                ' an escape, an end marker or a restart.
                If rcvByte = DLE Then
                    m_RcvMode = enumRcvState.WAIT_NEXT_DLE
                Else
                    m_RcvData.Add(rcvByte)
                    m_Chksum += rcvByte
                End If
            Case enumRcvState.WAIT_NEXT_DLE
                Select Case rcvByte
                    ' A doubled DLE stands for one 0x10 byte but was summed twice by the sender,
                    ' so 0x20 is added to match SendCommand.
                    Case DLE
                        'Chkcdが0x10の時,該当バイトが二重出力であり,次のバイトがチェックサムになる
                        m_RcvData.Add(rcvByte)
                        m_Chksum += rcvByte
                        m_Chksum += DLE
                        m_RcvMode = enumRcvState.WAIT_DATA
                    Case ETX
                        m_RcvMode = enumRcvState.WAIT_L_CHK
                    ' DLE STX inside a frame restarts it and discards the partial payload.
                    Case STX
                        m_RcvMode = enumRcvState.WAIT_DATA
                        m_RcvData = New ArrayList
                        m_Chksum = 0
                    Case Else
                        m_RcvMode = enumRcvState.IDLE
                End Select
            Case enumRcvState.WAIT_L_CHK
                ' The first trailer byte is used as the high byte, matching the order SendCommand
                ' writes the sum.
                m_RcvChksum = CUShort(rcvByte) << 8
                m_RcvMode = enumRcvState.WAIT_H_CHK
            Case enumRcvState.WAIT_H_CHK
                m_RcvChksum += rcvByte
                m_RcvMode = enumRcvState.IDLE
                ' On a mismatch the frame is dropped silently, and the parser returns to IDLE
                ' either way.
                If m_RcvChksum = m_Chksum Then
                    m_RcvCmd = m_RcvData.ToArray(GetType(Byte))
                    AnaRcvCommand = True
                End If
            Case Else
                m_RcvMode = enumRcvState.IDLE
        End Select

        Return AnaRcvCommand

    End Function
#End Region

    ''' <summary>
    ''' Holds one parsed S-record line: type, byte count, address, data bytes and checksum.
    ''' </summary>
    Private Class MotData
        Public type As String
        Public len As UInteger
        Public address As UInteger
        Public data() As Byte
        Public sum As Byte

        ''' <summary>
        ''' Returns True only when the trailing byte equals the one's complement of the low byte of
        ''' count + address bytes + data bytes. "S1051000AABB85" passes with address 0x1000 and data
        ''' AA BB, since 05+10+00+AA+BB = 0x17A and Not 0x7A = 0x85.
        ''' </summary>
        Public Function SetData(ByVal strdata As String) As Boolean
            Dim i As Integer
            Dim adrlen As Integer
            Dim datalen As Integer
            Dim chksum As Byte

            Dim sts As Boolean

            chksum = 0
            sts = False

            Dim val As UShort
            Dim valpos As Integer

            If strdata.Length < 4 Then
                Exit Function
            End If
            type = strdata.Substring(0, 2)
            len = CType("&H" + strdata.Substring(2, 2), UInteger)
            ' The count covers address, data and checksum bytes, so the line needs that many hex
            ' pairs after the first four characters; any extra characters are ignored.
            If strdata.Length < 4 + len * 2 Then
                Exit Function
            End If

            chksum = CByte(len)
            Select Case type
                Case "S0", "S1", "S9"
                    adrlen = 2
                Case "S2", "S8"
                    adrlen = 3
                Case "S3", "S7"
                    adrlen = 4
                Case Else
                    Exit Function
            End Select
            ' The address is parsed as one number, then added to the checksum one byte at a time.
            address = CType("&H" + strdata.Substring(4, adrlen * 2), UInteger)
            For i = 0 To adrlen - 1
                val = CType("&H" + strdata.Substring(4 + (i * 2), 2), UShort)
                chksum = CByte((val + chksum) And &HFFUS)
            Next

            ' Data length is the count minus the address bytes and the one checksum byte, so S1
            ' with count 5 leaves 2 data bytes.
            datalen = CType(len - (adrlen + 1), Integer)
            valpos = 4 + adrlen * 2
            ReDim data(datalen - 1)
            For i = 0 To datalen - 1
                val = CType("&H" + strdata.Substring(valpos, 2), UShort)
                data(i) = CType(val, Byte)
                chksum = CByte((val + chksum) And &HFFUS)
                valpos += 2
            Next

            sum = CType("&H" + strdata.Substring(4 + (adrlen + datalen) * 2, 2), Byte)
            If sum = CByte(Not chksum) Then
                sts = True
            End If

            SetData = sts

        End Function
    End Class

#End Region

    ''' <summary>
    ''' Runs on the captured context. The device status word is at offset 4 and ASCII text from
    ''' offset 8 to the end; the receive routines pass only payloads of at least 8 bytes.
    ''' </summary>
    Public Sub EventCallback(ByVal state As Object)
        Dim data() As Byte
        Dim msg As String
        Dim sts As Boolean

        ReDim data(0)
        sts = False

        data = CType(state, Byte())
        If GetUShort(data, 4) = SER_STS_OK Then
            sts = True
        End If

        msg = Encoding.ASCII.GetString(data, 8, data.Length - 8)

        RaiseEvent FirmUpdateMessage(Me, sts, msg)

    End Sub

End Class
