' Runs the serial exchanges with the device as a state machine keyed on m_Proc. The exchanges are
' backup, restore (all data, one scene, or SP-EQ presets), single control commands, and the search
' for a working port and baud rate. Each public entry point refuses to start unless m_Proc is
' idle, then sets the new mode, sends a first request and starts CommTimer. Each reply comes in
' through Receive, which hands it to the Rcv* handler for the current mode; that handler either
' sends the next request and rearms the timer, or returns to idle and reports through a CommA9k
' callback. Every request except the cancel request is kept in m_RetryData, so ComTimeOut can
' resend it twice before reporting no response. Backup fills m_CommData from the replies and
' restore sends it back out, using m_CommDataCount as the cursor and m_CommDataSize as the bound.
Imports System.IO.Ports

Public Class ClassCommMng

#Region "定数定義"
    Public Const SND_TIMEOUT As Integer = 500      'SND報告未受信時のタイムアウト[ms]
    ''' <summary>
    ''' Used for every data-phase wait and for each retry in all modes except the two port tests.
    ''' </summary>
    Public Const RCV_TIMEOUT As Integer = 3000      'RCV応答未受信時のタイムアウト[ms]
    ''' <summary>
    ''' Armed by SndCancelReq, and rearmed by Receive whenever a reply other than the cancel answer
    ''' arrives while cancelling.
    ''' </summary>
    Public Const CANCEL_RCV_TIMEOUT As Integer = 5000      'キャンセルレスポンス未受信時のタイムアウト[ms]
    ''' <summary>
    ''' Used for the port-test exchanges; ComTimeOut doubles it to 1000 ms for the second retry.
    ''' </summary>
    Public Const RCV_TIMEOUT_AUTO_SETTING As Integer = 500      '応答未受信時のタイムアウト[ms]

    '#########################################################################
    '通信端末からA-9000本体に対する通信結果を表す定数
    Public Const COM_NEXT As Byte = &H0         '通常応答後の継続   
    Public Const COM_END As Byte = &H1          '通常応答
    Public Const COM_NG As Byte = &H2           '異常応答
    Public Const COM_NORES As Byte = &H3        '応答なし
    Public Const COM_CANCEL As Byte = &H4       'キャンセル応答
    Public Const COM_NGMODE As Byte = &H5       '設定対象データNG通知
    Public Const COM_NGFILE As Byte = &H6       '設定ファイル読込失敗通知
    Public Const COM_COMPOSITION_NG As Byte = &H7   'データ通信構成ミス発生
    ''' <summary>
    ''' Reported by RcvSettingDataCommStart when the start reply fails its status, total-count,
    ''' length or version checks.
    ''' </summary>
    Public Const COM_NG_A9000 As Byte = &H8
    '#########################################################################

    Private Const STS_NEXT As Byte = &H0
    ''' <summary>
    ''' Compared with the high byte of a reply's Status: 0 means more sequences follow in the
    ''' current slot, and any other value ends the slot. The Rcv handlers also reuse STS_LAST as the
    ''' local "finished" classification in errChecker.
    ''' </summary>
    Private Const STS_LAST As Byte = &H1

    Private Const STS_OK As Byte = &H0
    Private Const STS_NG As Byte = &H1
    ''' <summary>
    ''' errChecker can also hold COM_COMPOSITION_NG (7) or COM_NG_A9000 (8); these are distinct from
    ''' 0 to 2, so each Select Case can tell the classifications apart.
    ''' </summary>
    Private Const STS_COMPOSITION_NG As Byte = &H2

    ''' <summary>
    ''' Passed in as comMode. SndSettingDataCommStartReqMsg accepts only 1 and 2, which is why
    ''' Restore sends mode 3 down the separate RestoreSpEq path.
    ''' </summary>
    Private Const MODE_ALL As Byte = &H1        '全データ
    Private Const MODE_SCENE As Byte = &H2      'シーンデータ
    Private Const MODE_SPEQ As Byte = &H3       'SP EQデータ

#End Region

#Region "内部クラス定義"

    '*****************************************************************************************
    ' クラス名 ：AutoSetting
    ' 機能     ：通信方式自動判別用クラス
    '*****************************************************************************************
    Private Class AutoSetting
        ''' <summary>
        ''' One candidate port and baud index for the port search; Baudrateno is the 0-to-4 index
        ''' that GetBaudrate maps to a rate.
        ''' </summary>
        Public PortName As String
        Public Baudrateno As Integer
        Public Command As String

        ''' <summary>
        ''' Builds the test text that the device must echo back, from the digits after the first
        ''' three characters of the port name and from the baud index.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal baudno As Integer)
            PortName = name
            Baudrateno = baudno

            Dim portNo As Integer

            ' Names shorter than three characters leave portNo at 0. A name of exactly three
            ' characters gives an empty Substring, so TryParse fails and portNo is also 0.
            If name.Length >= 3 Then
                If Not Integer.TryParse(name.Substring(3), portNo) Then
                    portNo = 0
                End If
            End If

            ' Example: "COM3" with index 4 gives "TEST" & "03" & "1" = "TEST031", and index 0
            ' would end in 5. The result is seven characters only while the port number is below
            ' 100 and the index is 0 to 4; the seven-byte compare buffer and the nine-byte test
            ' message both assume that length.
            Command = String.Format("{0}{1:d2}{2}", "TEST", portNo, 5 - baudno)

        End Sub

    End Class


    '*****************************************************************************************
    ' 列挙体名 ：enumProc
    ' 機能     ：通信動作モード
    '*****************************************************************************************
    Private Enum enumProc
        ''' <summary>
        ''' PROC_RESPONSE marks a single control command sent by Send. PROC_CANCEL marks a wait for
        ''' the cancel answer, while m_PreCancelProc keeps the mode that was interrupted.
        ''' </summary>
        PROC_IDLE = 0
        PROC_BACKUP
        PROC_RESTORE
        PROC_RESTORE_SCENE
        PROC_RESTORE_SPEQ
        PROC_RESPONSE
        PROC_AUTO_COMM_SETTING
        PROC_MANUAL_COMM_TEST
        PROC_CANCEL
    End Enum

#End Region

#Region "メンバ変数定義"
    '*****************************************************************************************
    ' クラス    ：CommDrv
    ' 機能      ：シリアル通信を行います。
    '*****************************************************************************************
    Private CommDrv As New ClassCommDrv

    '***************************************************************************************************
    ' 変数名    ：CommTimer
    ' 機能      ：通信用タイマーを格納する変数
    '***************************************************************************************************
    Dim CommTimer As New System.Timers.Timer

    '***************************************************************************************************
    ' 変数名    ：m_PreCancelProc
    ' 機能      ：キャンセル処理前の状態（キャンセル処理中かどうかの判定に使用する）
    '***************************************************************************************************
    Private m_PreCancelProc As enumProc

    'A-9000コントロールクラス
    '結果をコールバックするために必要
    Private CommA9kCtrl As ClassCommA9kCtrl

    '***************************************************************************************************
    ' 変数名    ：m_Proc
    ' 機能      ：動作モードを格納する変数（通信プロセス）
    '***************************************************************************************************
    Private m_Proc As enumProc

    '***************************************************************************************************
    ' 変数名    ：m_A9kMode
    ' 機能      ：しようするA-9000の機種を格納する変数
    '***************************************************************************************************
    Private m_A9kMode As Integer

    '***************************************************************************************************
    ' 変数名    ：m_BackUpFilePath
    ' 機能      ：EEPROMデータの文字列（バックアップファイルへのパス）
    '***************************************************************************************************
    Private m_BackUpFilePath As String
    '***************************************************************************************************
    ' 変数名    ：m_RestoreFilePath
    ' 機能      ：EEPROMデータの文字列（リストア元のバックアップファイルへのパス）
    '***************************************************************************************************
    Private m_RestoreFilePath As String

    '***************************************************************************************************
    ' 変数名    ：m_CommData
    ' 機能      ：EEPROM, SP-EQデータを格納する領域
    '***************************************************************************************************
    Private m_CommData(327679) As Byte

    '***************************************************************************************************
    ' 変数名    ：m_CommDataSize
    ' 機能      ：EEPROM, SP-EQデータサイズを格納する変数
    '***************************************************************************************************
    Private m_CommDataSize As Integer
    '***************************************************************************************************
    ' 変数名    ：m_CommDataCount
    ' 機能      ：EEPROM, SP-EQデータカウンタを格納する変数
    '***************************************************************************************************
    Private m_CommDataCount As Integer

    '***************************************************************************************************
    ' 変数名    ：m_SlotNo
    ' 機能      ：EEPROMスロットNoを格納する変数
    '***************************************************************************************************
    Private m_SlotNo As UShort
    '***************************************************************************************************
    ' 変数名    ：m_SlotDataSize
    ' 機能      ：EEPROMスロットサイズを格納する変数
    '***************************************************************************************************
    Private m_SlotDataSize As Integer

    '***************************************************************************************************
    ' 変数名    ：m_SeqNo
    ' 機能      ：SEQ NO（0起算）を格納する変数
    '***************************************************************************************************
    Private m_SeqNo As Integer

    '***************************************************************************************************
    ' 変数名    ：m_SendData
    ' 機能      ：送信データバッファ
    '***************************************************************************************************
    Private m_SendData(255) As Byte         'A-9000側の制約により、256バイトにする必要あり

    'リトライ時に使用
    Private m_RetryData(327679) As Byte
    ''' <summary>
    ''' The byte count of the last request. ComTimeOut resends this many bytes of m_RetryData, and
    ''' RcvA9kControl compares this many reply bytes. SndCancelReq sets it to 0.
    ''' </summary>
    Private m_RetryDataSize As UShort

    '送信後のリトライカウント
    Private m_RetryCounter As Byte

    '1シーンのみについてのシーン番号を記録
    'シーン番号は0から始まることが前提となっているので、
    '''本クラスの公開メソッドのシーン番号はかならず0起算で設定のこと
    Private m_SceneNo As Byte = 0


    '***************************************************************************************************
    ' 変数名    ：m_ComPortNum
    ' 機能      ：自動設定用ポート数を格納する変数
    '***************************************************************************************************
    Private m_ComPortNum As Integer

    '***************************************************************************************************
    ' 変数名    ：m_ComPortCount
    ' 機能      ：自動設定用ポートカウンタを格納する変数
    '***************************************************************************************************
    Private m_ComPortCount As Integer

    '***************************************************************************************************
    ' 変数名    ：m_ComPorts
    ' 機能      ：自動設定用ポート番号を格納する変数
    '***************************************************************************************************
    Private m_ComPorts() As String

    '***************************************************************************************************
    ' 変数名    ：m_ComBaudrate
    ' 機能      ：設定用ボーレートを格納する変数
    '***************************************************************************************************
    Private m_ComBaudrate As Integer

    '***************************************************************************************************
    ' 変数名    ：m_AutoSettingCount
    ' 機能      ：自動設定用Countを格納する変数
    '***************************************************************************************************
    Private m_AutoSettingCount As Integer

    '***************************************************************************************************
    ' 変数名    ：m_SendSeqNo
    ' 機能      ：送信時seq_noを格納する変数
    '***************************************************************************************************
    Private m_SendSeqNo As UShort

    '***************************************************************************************************
    ' 変数名    ：m_WaitRecvCmd
    ' 機能      ：受信待ちコマンドを格納する変数
    '***************************************************************************************************
    Private m_WaitRecvCmd As Integer


    '***************************************************************************************************
    ' 変数名    ：m_AutoSettingList
    ' 機能      ：通信方式自動設定用リスト
    '***************************************************************************************************
    Private m_AutoSettingList As ArrayList
    '***************************************************************************************************
    ' 変数名    ：m_SpEqSeqNo
    ' 機能      ：SEQ NO（0起算）を格納する変数
    '***************************************************************************************************
    Private m_SpEqSeqNo As UShort

    '***************************************************************************************************
    ' 変数名    ：m_SpEqDataSize
    ' 機能      ：SP-EQデータサイズを格納する変数
    '***************************************************************************************************
    Private m_SpEqDataSize As Integer


    '***************************************************************************************************
    ' 変数名    ：m_CommDataSizeSetData
    ' 機能      ：EEPROMデータのReadしたサイズ
    '***************************************************************************************************
    Private m_CommDataSizeSetData As Integer


#End Region

#Region "外部設定変数定義"

    '***************************************************************************************************
    ' プロパティ名 ：SceneNoSet
    ' 機能         ：シーン番号を設定する変数
    '***************************************************************************************************
    Public Property SceneNoSet()
        Get
            ' The value is sent as FreeData of the one-scene start request and is expected to be
            ' zero-based. The property is untyped, so Set converts the value to Byte on
            ' assignment.
            Return m_SceneNo
        End Get
        Set(ByVal Value)
            m_SceneNo = Value
        End Set
    End Property

    '***************************************************************************************************
    ' プロパティ名 ：ClassSet
    ' 機能         ：定数を設定する（コマンドクラス）変数
    '***************************************************************************************************
    Public WriteOnly Property ClassSet() As ClassCommA9kCtrl
        Set(ByVal Value As ClassCommA9kCtrl)
            CommA9kCtrl = Value
        End Set
    End Property


#End Region

#Region "初期化処理"
    ''' <summary>
    ''' InitComm must run before any port use, so that the timer handler is attached and the driver
    ''' holds a back-reference for delivering received data.
    ''' </summary>
    Public Sub New()
        InitComm()
    End Sub
#End Region


#Region "公開メソッド定義"

    '***************************************************************************************************
    '   関  数  名 ：SetTimer
    '   機      能 ：タイマーの設定
    '   備      考 ：
    '   引  数  1   ： (In) インターバル（ミリ秒）
    '   復帰  値    ： None
    '***************************************************************************************************
    Public Sub SetTimer(ByVal interval As Integer)
        ' The interval is set before Start, so a restart replaces the previous wait. Any
        ' exception, such as a non-positive interval, is swallowed and leaves the timer as it was.
        Try

            'タイマーの設定をして有効化
            CommTimer.Interval = interval
            CommTimer.Start()

        Catch ex As Exception

        End Try
    End Sub

    '***************************************************************************************************
    '   関  数  名 ：KillTimer
    '   機      能 ：タイマーの停止
    '   備      考 ：
    '   引  数  1   ： None
    '   復帰  値    ： None
    '***************************************************************************************************
    Public Sub KillTimer()
        ' Every timeout and reply path calls this first, so a late Elapsed event cannot act on a
        ' mode that has already moved on.
        Try

            'タイマーの無効化
            CommTimer.Stop()

        Catch ex As Exception

        End Try
    End Sub

    '***************************************************************************************************
    '   関  数  名 ：OnTimer
    '   機      能 ：タイマー発生時の処理
    '   備      考 ：
    '   引  数  1   ： (In) sender
    '   引  数  2   ： (In) e
    '   復帰  値    ： None
    '***************************************************************************************************
    Public Sub OnTimer(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)

        'コムタイムアウト時の処理へ
        Call ComTimeOut()

    End Sub

    '***************************************************************************************************
    '   関  数  名 ：SetPort(ByVal port As String, ByVal baudrate As Integer, _
    '              :            ByVal bitSize As Byte, ByVal parity As Parity, ByVal stopBit As StopBits)
    '   機      能 ：通信を行うポートの設定
    '   備      考 ：
    '   引  数  1   ： (In) port    : 通信を行うポート名
    '   引  数  2   ： (In) rate    : 通信のボーレート
    '   引  数  3   ： (In) bitSize : データビットサイズ
    '   引  数  4   ： (In) parity  : パリティビットの設定
    '   引  数  5   ： (In) stopBit : ストップビットサイズ
    '   復帰  戻り値： None
    '***************************************************************************************************
    Public Sub SetCommPort(ByVal port As String, ByVal baudrate As Integer, ByVal bitSize As Byte, ByVal parity As Parity, ByVal stopBit As StopBits)
        'ポートデータを設定する
        CommDrv.SetPort(port, baudrate, bitSize, parity, stopBit)
    End Sub

    '***************************************************************************************************
    '   関  数  名 ：OpenComPort
    '   機      能 ：通信ポートをオープンする
    '   備      考 ：
    '   引  数  1   ： None
    '   復帰  値    ： 0    成功
    '               ： -1   失敗
    '***************************************************************************************************
    Public Function OpenCommPort() As Integer
        ' Maps the driver's Boolean to the 0 / -1 convention that ManualCommTest checks.
        Dim result As Integer

        result = -1

        '通信ポート設定の開始（既にオープンしている場合はクローズする）
        If CommDrv.OpenPort() Then
            '通信ポート設定に成功した場合
            result = 0
        Else
            '通信ポート設定に失敗した場合
        End If

        OpenCommPort = result

    End Function

    '***************************************************************************************************
    '   関  数  名 ：CloseCommPort
    '   機      能 ：通信ポートをクローズする
    '   備      考 ：
    '   引  数  1   ： None
    '   復帰  戻り値： None
    '***************************************************************************************************
    Public Sub CloseCommPort()
        ' Called when the port search moves to the next candidate and after a successful test, so
        ' each candidate is opened fresh.
        CommDrv.ClosePort()
    End Sub


    '***************************************************************************************************
    '   関  数  名 ：CommCancel
    '   機      能 ：通信のキャンセル処理
    '   備      考 ：
    '   引  数  1   ： None
    '   復帰  戻り値： None
    '***************************************************************************************************
    Public Sub CommCancel()

        'タイマーを無効化
        KillTimer()

        ' The timer is stopped before the mode changes. For data transfers the device is asked to
        ' stop; the test modes and control commands end locally without any message to the device.
        Select Case m_Proc
            Case enumProc.PROC_IDLE
                '何もせず

            Case enumProc.PROC_BACKUP, enumProc.PROC_RESTORE, enumProc.PROC_RESTORE_SCENE, enumProc.PROC_RESTORE_SPEQ
                'キャンセル処理中の結果をコールバックするため、引き継いどく
                m_PreCancelProc = m_Proc
                'キャンセル開始
                m_Proc = enumProc.PROC_CANCEL
                'キャンセル要求
                SndCancelReq()

            ' During the port search, cancelling ends at once with COM_CANCEL and leaves the
            ' current test port open.
            Case enumProc.PROC_AUTO_COMM_SETTING

                '通信方式自動設定中
                m_Proc = enumProc.PROC_IDLE
                Call CommA9k.OnAutoCommSettingEnd(COM_CANCEL)

            Case enumProc.PROC_MANUAL_COMM_TEST

                '通信方式マニュアル設定中
                m_Proc = enumProc.PROC_IDLE
                Call CommA9k.OnManualCommTestEnd(COM_CANCEL)

            ' A pending control command is abandoned without any callback.
            Case enumProc.PROC_RESPONSE

                m_Proc = enumProc.PROC_IDLE
                '関数を抜ける
                Exit Sub

            ' This includes PROC_CANCEL, so a second cancel while waiting for the cancel answer
            ' drops to idle without any CancelEnd callback.
            Case Else
                m_Proc = enumProc.PROC_IDLE
        End Select
    End Sub

    '***************************************************************************************************
    '   関  数  名 ：ComTimeOut
    '   機      能 ：タイムアウト時の処理
    '   備      考 ：
    '   引  数  1   ： None
    '   復帰  戻り値： None
    '***************************************************************************************************
    Public Sub ComTimeOut()

        'タイマーを無効化
        KillTimer()

        ' Guards against a late Elapsed event that arrives after a reply or a cancel has already
        ' returned the mode to idle.
        If m_Proc = enumProc.PROC_IDLE Then

            Exit Sub

        End If

        ' m_RetryCounter goes from 0 to 1 on the first resend and from 1 to 2 on the second; at 2
        ' the failure is reported. A request is therefore sent at most three times. SndCancelReq
        ' presets the counter to 2 so that cancellation is never resent.
        If m_RetryCounter < 2 Then

            m_RetryCounter = m_RetryCounter + 1
            CommDrv.SendData(m_RetryData, m_RetryDataSize)

            ' In the test modes the first resend waits 500 ms and the second waits 1000 ms. With
            ' the initial 500 ms wait, a candidate gets 2000 ms in all before the search moves on.
            If m_Proc = enumProc.PROC_AUTO_COMM_SETTING Or m_Proc = enumProc.PROC_MANUAL_COMM_TEST Then

                'リトライだけは、前回よりもタイムアウトを延ばす
                If m_RetryCounter = 2 Then

                    'リトライ時間を送信後、応答
                    SetTimer(RCV_TIMEOUT_AUTO_SETTING * 2)

                Else

                    'リトライ時間
                    SetTimer(RCV_TIMEOUT_AUTO_SETTING)

                End If

            Else

                ' Data transfers and control commands wait the full 3000 ms after each resend.
                SetTimer(RCV_TIMEOUT)

            End If

        Else

            ' Retries are used up, so each mode reports COM_NORES through its own callback and
            ' returns to idle; the port search is the exception.
            Select Case m_Proc

                Case enumProc.PROC_IDLE

                    '何もせず

                Case enumProc.PROC_BACKUP

                    m_Proc = enumProc.PROC_IDLE
                    Call CommA9k.OnBackupEnd(COM_NORES)

                    Trace.WriteLine("Backup Nores")


                Case enumProc.PROC_RESTORE

                    m_Proc = enumProc.PROC_IDLE
                    Call CommA9k.OnRestoreEnd(COM_NORES)

                Case enumProc.PROC_RESTORE_SPEQ

                    m_Proc = enumProc.PROC_IDLE
                    Call CommA9k.OnRestoreEnd(COM_NORES)

                Case enumProc.PROC_RESTORE_SCENE

                    m_Proc = enumProc.PROC_IDLE
                    Call CommA9k.OnRestoreEnd(COM_NORES)

                ' A silent candidate does not end the search; AutoCommSettingNext tries the next
                ' port and baud pair and leaves the mode as it is.
                Case enumProc.PROC_AUTO_COMM_SETTING

                    'リトライ数だけ繰り返し処理を行う
                    'リトライ後の処理として、次のポートのtest送信処理を行う
                    AutoCommSettingNext()

                Case enumProc.PROC_MANUAL_COMM_TEST

                    m_Proc = enumProc.PROC_IDLE
                    Call CommA9k.OnManualCommTestEnd(COM_NORES)


                Case enumProc.PROC_RESPONSE

                    m_Proc = enumProc.PROC_IDLE
                    ' m_RetryData still holds the control command that was sent. When its first
                    ' byte is COMM_CMD_ANC_REQUEST, the callback gets the extra argument 0,
                    ' matching the two-argument form RcvA9kControl uses for &HC2 replies.
                    If m_RetryData(0) = COMM_CMD_ANC_REQUEST Then
                        Call CommA9k.OnControlEnd(COM_NORES, 0)
                    Else
                        Call CommA9k.OnControlEnd(COM_NORES)
                    End If

                ' An unanswered cancel request still ends as a normal cancellation, through
                ' CancelEnd with COM_CANCEL.
                Case enumProc.PROC_CANCEL

                    m_Proc = enumProc.PROC_IDLE
                    Call CancelEnd()

                Case Else

                    m_Proc = enumProc.PROC_IDLE

            End Select

        End If

    End Sub

    '***************************************************************************************************
    '   関  数  名：Sub ComErr()
    '   機      能：エラー発生時の処理
    '   備      考：
    '   引  数  1 ： None
    '   復帰  戻り値：None
    '***************************************************************************************************
    Public Sub ComErr()

        'タイマーを無効化
        KillTimer()

        ' Modes not listed here, which are the port search, the manual test and cancellation, fall
        ' into Case Else and go idle without any callback.
        Select Case m_Proc
            Case enumProc.PROC_IDLE
                '何もしない
            Case enumProc.PROC_BACKUP
                '通信モードの初期化
                m_Proc = enumProc.PROC_IDLE
                Call CommA9k.OnBackupEnd(COM_NG)
                Trace.WriteLine("Backup COM ERR")
            Case enumProc.PROC_RESTORE
                '通信モードの初期化
                m_Proc = enumProc.PROC_IDLE
                Call CommA9k.OnRestoreEnd(COM_NG)
            Case enumProc.PROC_RESTORE_SPEQ
                '通信モードの初期化
                m_Proc = enumProc.PROC_IDLE
                Call CommA9k.OnRestoreEnd(COM_NG)
            Case enumProc.PROC_RESTORE_SCENE
                '通信モードの初期化
                m_Proc = enumProc.PROC_IDLE
                Call CommA9k.OnRestoreEnd(COM_NG)
            Case enumProc.PROC_RESPONSE
                m_Proc = enumProc.PROC_IDLE
                Call CommA9k.OnControlEnd(COM_NG)
            Case Else
                m_Proc = enumProc.PROC_IDLE
        End Select
    End Sub

    '***************************************************************************************************
    '   関  数  名 ：Function Backup(ByVal filePath As String, ByVal mode as integer) As Boolean
    '   機      能 ：A-9000のバックアップ（アップロード）処理開始（EEPROMライト要求送信へ)
    '   備      考 ：
    '   引  数  1  ： (in) filePath          :パラメータ保存用ファイルのフルパス
    '   引  数  2  ： (in) mode              :機種(1:A-9300 2:A-9500 3:A-9800)
    '   引  数  3  ： (in) comMode           :通信モード(1:all 2:1scene 3:SPEQ)
    '   復帰  値 ： TRUE
    '***************************************************************************************************
    Public Function Backup(ByVal filePath As String, ByVal mode As Integer, ByVal comMode As Byte) As Boolean

        ' Stays False only on the busy path; once started, the function returns True whatever the
        ' first send returned.
        Backup = False

        'デバッグログ
        Trace.WriteLine("Backup():Start")

        'A-9000に処理保留中の処理がないかを確認する
        If m_Proc <> enumProc.PROC_IDLE Then
            'COM NGの場合
            Call CommA9k.OnBackupEnd(COM_NG)
            'デバッグログ
            Trace.WriteLine("Backup COM NG")
            Exit Function
        End If

        '処理を開始
        m_Proc = enumProc.PROC_BACKUP

        'ファイルパスを保存
        m_BackUpFilePath = filePath
        '機種を保存
        m_A9kMode = mode

        ' Clears the buffer, cursor, sizes, slot number and sequence counters before the first
        ' reply, because SetRcvEepReadData appends from position 0.
        InitCommBuf()

        '設定データ通信開始要求を行う
        Backup = ReqSettingDataCommStart(comMode)

        'タイマを発動
        SetTimer(RCV_TIMEOUT)

        ' The rest of the backup is driven by replies through Receive, RcvSettingDataCommStart and
        ' RcvEepRead.
        Return True

    End Function

    '***************************************************************************************************
    '   関  数  名 ：Function Restore(ByVal filePath As String, ByVal mode As Integer) As Boolean
    '   機      能 ：A-9000のリストア（ダウンロード)処理開始（EEPROMリード要求送信へ)
    '   備      考 ：
    '   引  数  1  ： (in) filePath          :パラメータ保存用ファイルのフルパス
    '   引  数  2  ： (in) mode              :機種(1:A-9300 2:A-9500 3:A-9800)
    '   引  数  3  ： (in) comMode           :通信モード(1:all 2:1scene 3:SPEQ)
    '   復帰値     ： TRUE                   :処理終了
    '***************************************************************************************************
    Public Function Restore(ByVal filePath As String, ByVal mode As Integer, ByVal comMode As Byte)

        ' Declared without As, so the function returns Object, holding the Boolean result or
        ' RestoreSpEq's result.
        Dim result As Boolean
        ' Filled only to learn the SP-EQ file length for the progress bar maximum; the SP-EQ bytes
        ' are loaded again later by RestoreSpEq.
        Dim spEqData(327679) As Byte
        Dim spEqSize As Integer

        Restore = False

        ' The SP-EQ mode is handed off before the busy check, because RestoreSpEq performs its own
        ' check.
        If comMode = MODE_SPEQ Then

            'SPEQプリセットデータをコマンドで指定した数だけリストア
            Dim spEqPresetNum As Integer = CommA9k.SpEqPresetNum

            result = RestoreSpEq(filePath, spEqPresetNum, mode, comMode)
            Return result

        End If


        ' A second restore while anything is running is refused with COM_NG, and the running
        ' exchange is left untouched.
        If m_Proc <> enumProc.PROC_IDLE Then

            Call CommA9k.OnRestoreEnd(COM_NG)
            Return Restore

        End If

        ' Any comMode other than MODE_ALL reaching this point is treated as the one-scene restore.
        If comMode = MODE_ALL Then
            m_Proc = enumProc.PROC_RESTORE
        Else
            m_Proc = enumProc.PROC_RESTORE_SCENE
        End If

        'ファイルパスを保存
        m_RestoreFilePath = filePath
        '機種を保存
        m_A9kMode = mode

        InitCommBuf()

        ' ReadEepFile loads the whole backup file into m_CommData and sets m_CommDataSize to its
        ' length, which later bounds the writes in CheckSndEepWriteData.
        Restore = ReadEepFile()

        Select Case m_Proc
            Case enumProc.PROC_RESTORE
                'EEPROM+SP-EQファイル読込み
                Restore = Restore And ReadBinaryFile(CommA9k.SpEqFilePath, spEqData, spEqSize)

                'プログレスバーの最大目盛を合わせる　EEPROM Write & SP-EQ Write
                CType(CommA9k.FormSetting, FormBase).progressbar.MaxValue = m_CommDataSize + spEqSize
                ' Keeps the EEPROM byte count so that RcvSpEqWrite can continue the same progress
                ' bar from where the EEPROM stage ended.
                m_CommDataSizeSetData = m_CommDataSize

            Case enumProc.PROC_RESTORE_SCENE
                'プログレスバーの最大目盛を合わせる　EEPROM Write
                CType(CommA9k.FormSetting, FormSendScene).FormGet.progressbar.MaxValue = m_CommDataSize

        End Select


        ' VB's And does not short-circuit, so the SP-EQ file is read even when the EEPROM file
        ' failed; either failure lands here.
        If Restore Then

            '設定データ通信開始要求を行う
            Restore = ReqSettingDataCommStart(comMode)

            'タイマを発動
            SetTimer(RCV_TIMEOUT)

        Else

            m_Proc = enumProc.PROC_IDLE
            Call CommA9k.OnRestoreEnd(COM_NG)

        End If

        Return Restore

    End Function

    '***************************************************************************************************
    ' 関 数 名     ：Function RestoreSpEq(ByVal filePath As String, ByVal mode As Integer) As Boolean
    ' 機    能     ：A-9000のSP-EQリストア（ダウンロード)処理開始（SP-EQリード要求送信へ)
    ' 備    考     ：
    ' 引 数    1  ： (in) filePath                :パラメータ保存用ファイルのフルパス
    ' 引 数    2  ： (in) spEqPresetTotal         :SP-EQプリセット数
    ' 引 数    3  ： (in) mode                    :機種(1:A-9300 2:A-9500 3:A-9800)
    ' 引 数    4  ： (in) comMode                 :通信モード(1:all 2:1scene 3:SPEQ)
    ' 復 帰 値     ： TRUE                        :処理終了
    '***************************************************************************************************
    Public Function RestoreSpEq(ByVal filePath As String, ByVal spEqPresetTotal As Integer, _
    ByVal mode As Integer, ByVal comMode As Byte) As Boolean


        ' Follows the same pattern as Restore, but talks to the device with the SP-EQ start and
        ' write commands.
        RestoreSpEq = False

        If m_Proc <> enumProc.PROC_IDLE Then

            Call CommA9k.OnRestoreEnd(COM_NG)
            Return RestoreSpEq

        End If

        ' Only MODE_SPEQ selects PROC_RESTORE_SPEQ.
        Select Case comMode
            Case MODE_SPEQ
                m_Proc = enumProc.PROC_RESTORE_SPEQ
            Case Else
        End Select

        'ファイルパスを保存
        m_RestoreFilePath = filePath
        '機種を保存
        m_A9kMode = mode

        InitCommBuf()

        ' The SP-EQ file named by filePath is loaded into m_CommData through the same path as the
        ' EEPROM file. Its length becomes m_CommDataSize, which CheckSndSpEqWriteData uses to
        ' decide when the last chunk has gone.
        RestoreSpEq = ReadEepFile()

        If RestoreSpEq Then
            ' The preset total travels in the start request's FreeData; RcvSpEqCommStart checks
            ' CommA9k.SpEqPresetNum separately.
            RestoreSpEq = ReqSpEqCommStart(spEqPresetTotal)
            SetTimer(RCV_TIMEOUT)
        Else
            m_Proc = enumProc.PROC_IDLE
            Call CommA9k.OnRestoreEnd(COM_NG)
        End If

        Return RestoreSpEq

    End Function

    '***************************************************************************************************
    '   関  数  名 ：Function AutoCommSetting() As Boolean
    '   機      能 ：通信方式自動設定の開始
    '   備      考 ：
    '   引  数  1  ： None
    '   復帰  値   ： TRUE: 開始    FALSE: 開始できず
    '***************************************************************************************************
    Public Function AutoCommSetting() As Boolean

        ' Set to True up front; only the two refusal paths below return False.
        AutoCommSetting = True

        If m_Proc <> enumProc.PROC_IDLE Then

            Call CommA9k.OnAutoCommSettingEnd(COM_NG)
            Return False

        End If

        If m_Proc = enumProc.PROC_IDLE Then

            '試行するポートとボーレートの一覧を作成
            InitAutoCommSetting()

            ' m_ComPortCount indexes m_AutoSettingList. SndAutoCommSettingStartReqMsg and
            ' RcvAutoCommSettingStart both read the current candidate through it.
            m_ComPortCount = 0

            '試行できるポートがない場合
            If m_AutoSettingList Is Nothing OrElse m_AutoSettingList.Count = 0 Then
                Call CommA9k.OnAutoCommSettingEnd(COM_NG)
                Return False
            End If

            ' Only the first candidate is opened here; AutoCommSettingNext opens each later one
            ' after closing the previous one.
            Dim setting As AutoSetting = CType(m_AutoSettingList.Item(m_ComPortCount), AutoSetting)
            Call SetCommPort(setting.PortName, GetBaudrate(setting.Baudrateno), _
                                CommDrv.GetBitSize, CommDrv.GetParity, CommDrv.GetStopBit)
            OpenCommPort()

        End If

        ' Set only after the port is opened, so the first test send and its timer belong to the
        ' search mode.
        m_Proc = enumProc.PROC_AUTO_COMM_SETTING
        m_AutoSettingCount = 0

        'リクエスト送信
        ReqAutoCommSettingStart()

        'タイマー開始
        SetTimer(RCV_TIMEOUT_AUTO_SETTING)

    End Function

    '***************************************************************************************************
    '   関  数  名 ：Function ManualCommTest() As Boolean
    '   機      能 ：設定済みの通信方式での通信テスト開始
    '   備      考 ：
    '   引  数  1  ： None
    '   復帰  値   ： TRUE: 開始    FALSE: 開始できず
    '***************************************************************************************************
    Public Function ManualCommTest() As Boolean

        ManualCommTest = True

        If m_Proc <> enumProc.PROC_IDLE Then

            Call CommA9k.OnManualCommTestEnd(COM_NG)
            Return False

        End If

        ' The manual test builds a one-entry list, so the shared send and receive code can read
        ' index 0 in the same way as the auto search does.
        m_ComPortCount = 0

        '現在の設定のみをリストに登録
        m_AutoSettingList = New ArrayList
        ' The AutoSetting keeps the saved baud index, which becomes the last character of the
        ' expected echo text.
        m_AutoSettingList.Add(New AutoSetting(ModuleCommon.GetCommComNo(m_SetData.Comm.PortNo), m_SetData.Comm.Baudrate))

        ' The port itself is opened at the saved BaudrateValue rather than through GetBaudrate.
        Call SetCommPort(ModuleCommon.GetCommComNo(m_SetData.Comm.PortNo), CInt(m_SetData.Comm.BaudrateValue), _
                            CommDrv.GetBitSize, CommDrv.GetParity, CommDrv.GetStopBit)

        ' A port that cannot be opened ends the test at once with COM_NG, and the mode stays idle.
        If OpenCommPort() = -1 Then
            Call CommA9k.OnManualCommTestEnd(COM_NG)
            Return False
        End If

        m_Proc = enumProc.PROC_MANUAL_COMM_TEST

        'テスト送信
        SndAutoCommSettingStartReqMsg()

        'タイマー開始
        SetTimer(RCV_TIMEOUT_AUTO_SETTING)

    End Function

    '***************************************************************************************************
    '   関  数  名 ：Function Send(ByVal data() as Byte, ByVal size as UShort) As Boolean
    '   機      能 ：A-9000へのコマンド送信
    '   備      考 ：
    '   引  数  1  ： (in) data(   ) as Byte    :送信データ
    '   引  数  2  ： (in) size         as UShort  :サイズ
    '   復帰  値   ：
    '***************************************************************************************************
    Public Function Send(ByVal data() As Byte, ByVal size As UShort) As Boolean

        ' Sends one control command and waits for its reply in PROC_RESPONSE. m_Proc is
        ' overwritten without an idle check, so callers must not use Send during a backup or
        ' restore.
        Send = False

        ' Zeroes the buffer so that bytes past size are 0. size must not exceed 256 or the length
        ' of data, or Array.Copy throws.
        System.Array.Clear(m_SendData, 0, m_SendData.Length)

        '送信バッファ配列にデータをコピー（明示的に指定して配列の値をコピー)
        System.Array.Copy(data, m_SendData, size)

        'コマンドクラスへ状態通知
        m_Proc = enumProc.PROC_RESPONSE

        ' SndA9kControlMsg also copies the bytes into m_RetryData, which RcvA9kControl then uses
        ' as the expected echo.
        Send = SndA9kControlMsg(m_SendData, size)

        If Send Then
            SetTimer(RCV_TIMEOUT)
        End If

    End Function

    '***************************************************************************************************
    '   関  数  名 ：Receive(ByVal cmdData As ClassCommCmdData) As Boolean
    '   機      能 ：A-9000からのレスポンスメッセージ受信処理
    '   備      考 ：
    '   引  数  1  ： (in) cmdData      as ClassCommCmdData :受信データ
    '   復帰  値   ： True: update       False: not update
    '***************************************************************************************************
    Public Function Receive(ByVal cmdData As ClassCommCmdData) As Boolean

        Receive = False

        ' Each branch accepts only the replies its mode can expect; in idle mode everything is
        ' ignored.
        Select Case m_Proc

            Case enumProc.PROC_IDLE

                'nop

            Case enumProc.PROC_BACKUP

                ' A reply with a command other than the one awaited is dropped without stopping
                ' the timer, so a retry or a timeout report still follows.
                If m_WaitRecvCmd <> cmdData.Command Then

                    'コマンド不一致
                    Exit Function

                Else

                    '正常なコマンド

                End If

                ' The data-phase replies are &H40 for an EEPROM read, &H41 for an EEPROM write and
                ' &H42 for an SP-EQ write. The start replies are &H51 for setting data, &H53 for
                ' one scene and &H55 for SP-EQ. Each pairs with the request sent just before it.
                If cmdData.Command = &H40 Then

                    'EEPROMリード応答(64)
                    Receive = RcvEepRead(cmdData)

                ElseIf cmdData.Command = &H51 Then

                    '設定データ通信開始応答(81)
                    Receive = RcvSettingDataCommStart(cmdData)

                End If

            Case enumProc.PROC_RESTORE

                If m_WaitRecvCmd <> cmdData.Command Then

                    'コマンド不一致
                    Exit Function

                Else

                    '正常なコマンド

                End If

                If cmdData.Command = &H41 Then

                    'EEPROMライト(65)応答
                    Receive = RcvEepWrite(cmdData)

                ElseIf cmdData.Command = &H51 Then

                    '設定データ通信開始応答(81)
                    Receive = RcvSettingDataCommStart(cmdData)

                End If

            Case enumProc.PROC_RESTORE_SCENE

                If m_WaitRecvCmd <> cmdData.Command Then

                    'コマンド不一致
                    Exit Function

                Else

                    '正常なコマンド

                End If

                If cmdData.Command = &H41 Then

                    'EEPROMライト(65)応答
                    Receive = RcvEepWrite(cmdData)

                ElseIf cmdData.Command = &H51 Then

                    '設定データ通信開始応答(81)
                    Receive = RcvSettingDataCommStart(cmdData)

                ElseIf cmdData.Command = &H53 Then

                    '1シーン通信開始応答(83)
                    Receive = Rcv1SceneCommStart(cmdData)

                End If

            Case enumProc.PROC_RESTORE_SPEQ

                If m_WaitRecvCmd <> cmdData.Command Then

                    'コマンド不一致
                    Exit Function

                Else

                    '正常なコマンド

                End If

                If cmdData.Command = &H42 Then

                    'SP-EQライト（66)応答
                    Receive = RcvSpEqWrite(cmdData)

                ElseIf cmdData.Command = &H55 Then

                    'SP EQ通信開始応答(85)
                    Receive = RcvSpEqCommStart(cmdData)

                End If

            ' The test reply is a raw frame whose first byte is &HE0, so Packet(0) is checked here
            ' instead of Command.
            Case enumProc.PROC_AUTO_COMM_SETTING

                'テスト応答のみ
                If cmdData.Packet(0) = &HE0 Then

                    '通信方式自動設定開始応答(&HE0)
                    Receive = RcvAutoCommSettingStart(cmdData)

                End If

            Case enumProc.PROC_MANUAL_COMM_TEST

                'テスト応答のみ
                If cmdData.Packet(0) = &HE0 Then

                    '通信方式自動設定開始応答(&HE0)
                    Receive = RcvAutoCommSettingStart(cmdData)

                End If


            ' No command filter applies here; RcvA9kControl decides success from the reply type or
            ' from an echo comparison.
            Case enumProc.PROC_RESPONSE

                '基本コマンド応答
                Receive = RcvA9kControl(cmdData)

            ' While cancelling, unrelated replies restart the full cancel wait, and only the
            ' awaited &H61 answer finishes through CancelEnd.
            Case enumProc.PROC_CANCEL

                'タイマーを無効化
                KillTimer()

                If m_WaitRecvCmd <> cmdData.Command Then

                    SetTimer(CANCEL_RCV_TIMEOUT)
                    Exit Function

                Else
                    'キャンセル応答の受信の場合
                    CancelEnd()

                End If

        End Select


        'デバッグ用
        Dim ostr As String

        ' The log is reached only when the reply was not dropped by a command mismatch. It lists
        ' every Packet byte in hex and does not change the return value.
        ostr = "RCV:"

        For i As Integer = 0 To cmdData.Packet.Length - 1
            ostr = ostr & String.Format(" {0:X2}", cmdData.Packet(i))
        Next

        Trace.WriteLine(ostr)


    End Function


#End Region

#Region "内部処理"


    '***************************************************************************************************
    '   関  数  名 ：InitComm()
    '   機      能 ：通信の初期化処理
    '   備      考 ：
    '   引  数  1   ： None
    '   復帰  戻り値： None
    '***************************************************************************************************
    Private Sub InitComm()

        'モード変数に、通信していないことを示すステータスを格納
        m_Proc = enumProc.PROC_IDLE

        'コントロールタイマーの初期化
        InitCommTimer()

        'シリアル制御クラスに対して、本クラスの動作を通知（シリアルデータ受信時）
        CommDrv.ClassSet = Me

    End Sub

    '***************************************************************************************************
    '   関  数  名 ：InitCommTimer()
    '   機      能 ：コントロールタイマーの初期化処理
    '   備      考 ：
    '   引  数  1   ： None
    '   復帰  戻り値： None
    '***************************************************************************************************
    Private Sub InitCommTimer()
        'タイマーインスタンスの初期設定
        CommTimer.AutoReset = True          '自動的にカウントをリセット
        ' CommTimer has no SynchronizingObject, so Elapsed, and with it ComTimeOut, runs on a
        ' thread-pool thread, apart from whichever thread calls Receive.
        AddHandler CommTimer.Elapsed, AddressOf OnTimer     'タイマー発生時の処理を設定
    End Sub

    '***************************************************************************************************
    '   関  数  名 ：InitCommBuf()
    '   機      能 ：バッファ等の初期化
    '   備      考 ：
    '   引  数  1   ： None
    '   復帰  値    ： None
    '***************************************************************************************************
    Private Sub InitCommBuf()

        ' m_SendSeqNo and m_RetryCounter are not reset here; each Snd* method sets them when it
        ' sends.
        System.Array.Clear(m_CommData, 0, m_CommData.Length)
        m_CommDataSize = 0          '初期化
        m_CommDataCount = 0         '初期化
        m_SlotNo = 0                '初期化
        m_SlotDataSize = 0          '初期化
        m_SeqNo = 0                 '初期化
        m_SpEqSeqNo = 0             '初期化

    End Sub

#Region "Receiveの下請け関数"

    ''' <summary>
    ''' Handles one EEPROM read reply. The low byte of Status must be 0, and FreeData must equal
    ''' m_SeqNo, which counts from 0 within each slot. A high Status byte other than STS_NEXT closes
    ''' the slot and advances m_SlotNo. Slots 0 to 8 are read; when slot 8 closes, m_SlotNo reaches
    ''' 9 and the backup finishes.
    ''' </summary>
    Private Function RcvEepRead(ByVal cmdData As ClassCommCmdData) As Boolean
        '目的:EEPROMリード応答受信

        '処理結果戻り値を設定(初期値:解析成功)
        RcvEepRead = True

        'エラーチェッカー(ローカル変数)の初期化
        Dim errChecker As Byte = &H0

        'デバッグ記録
        Trace.WriteLine("RcvEepRead：「EEPROMリード応答」受信")

        'タイマーを無効化
        KillTimer()

        'STSチェック(8bitの情報をチェック)
        If errChecker = STS_OK And (cmdData.Status And &HFF) <> STS_OK Then

            '分類:通信構成ミス
            errChecker = STS_COMPOSITION_NG

        End If

        'STSチェック(16bitの情報をチェック)
        If errChecker = STS_OK And ((cmdData.Status >> 8) And &HFF) <> STS_NEXT Then

            'チェック終了フラグ更新
            m_SlotNo = m_SlotNo + 1

            'スロット番号チェック
            If m_SlotNo > &H8 Then

                '分類:最終応答
                errChecker = STS_LAST

            End If

        End If

        'シーケンス番号チェック
        If cmdData.FreeData <> m_SeqNo Then

            '分類:通信構成ミス発生
            errChecker = STS_COMPOSITION_NG

        End If

        ' Counts even after an error; SndEepReadReqMsg resets it to 0 for each new slot, so
        ' replies 0, 1, 2 are expected in every slot.
        m_SeqNo = m_SeqNo + 1

        'プログレスバー更新
        CType(CommA9k.FormSetting, FormBase).progressbar.Value = m_CommDataCount

        'with句
        With cmdData

            '分類毎に場合分け
            Select Case errChecker

                ' The payload is Length minus the 10-byte header. A closing high byte of 1
                ' requests the next slot; otherwise the next sequence of the same slot is awaited.
                Case STS_OK

                    '通常応答
                    'デバイスデータのセット
                    Call SetRcvEepReadData(.Status, .FreeData, .SlotNo, .Data, .Length - 10)

                    'スロットの終端なら次のスロットのリードコマンド送信
                    If ((.Status >> 8) And &HFF) = STS_LAST Then
                        ' m_SlotNo was already incremented above, so this requests the next slot.
                        ReqEepRead()
                    End If

                    '再度タイマーを有効化
                    SetTimer(RCV_TIMEOUT)

                ' The final payload is stored before the file is written, so the file holds all
                ' nine slots in the layout SetRcvEepReadData builds.
                Case STS_LAST

                    '処理の終了
                    m_Proc = enumProc.PROC_IDLE

                    '通常応答
                    'デバイスデータのセット
                    Call SetRcvEepReadData(.Status, .FreeData, .SlotNo, .Data, .Length - 10)
                    'プログレスバー更新
                    CType(CommA9k.FormSetting, FormBase).progressbar.Value = m_CommDataSize

                    ' The file receives exactly m_CommDataSize bytes, which equals the sum of each
                    ' slot's 4-byte header plus its data.
                    If WriteEepFile() Then
                        '終了をA-9000コントロールへ通知
                        Call CommA9k.OnBackupEnd(COM_END)
                    Else
                        Call CommA9k.OnBackupEnd(COM_NG)
                    End If


                    'デバッグ記録
                    Trace.WriteLine("Backup END!!")

                ' A status or sequence mismatch ends the backup without writing any file.
                Case STS_COMPOSITION_NG

                    '通信構成ミス発生
                    '処理の終了
                    m_Proc = enumProc.PROC_IDLE

                    '終了をA-9000コントロールへ通知
                    Call CommA9k.OnBackupEnd(COM_NG)

                    'デバッグ記録
                    Trace.WriteLine("Backup END!!")

                    '処理結果戻り値を設定（解析失敗/通信構成ミス発生）
                    RcvEepRead = False

            End Select


        End With

    End Function

    ''' <summary>
    ''' Handles one EEPROM write reply. The next chunk is sent only after the previous one is
    ''' acknowledged, so at most one write is pending at a time.
    ''' </summary>
    Private Function RcvEepWrite(ByVal cmdData As ClassCommCmdData) As Boolean

        '目的:EEPROMライト応答受信

        '処理結果戻り値を設定(初期値:解析成功)
        RcvEepWrite = True

        'エラーチェッカー(ローカル変数)の初期化
        Dim errChecker As Byte = &H0

        ' Exceptions, for example from the form casts, are swallowed and leave the result True
        ' with the timer stopped or still running.
        Try

            'デバッグ記録
            Trace.WriteLine("RcvEepWrite：「EEPROMライト応答」受信")

            'シーケンスNoチェック
            '1シーン用のリストアで使用する、シーンごとのシーケンスNoが1であるため　STS_LAST以降にくる応答のシーケンスに対応する。
            If m_SendSeqNo <> cmdData.FreeData Then
                ' A reply whose FreeData does not match the sequence number of the last write is
                ' ignored and the timer keeps running. This covers replies arriving after the last
                ' chunk of a one-scene restore.
                Exit Function
            End If

            'タイマーを無効化
            KillTimer()

            'STSチェック(8bitの情報をチェック)
            If errChecker = STS_OK And (cmdData.Status And &HFF) <> STS_OK Then

                '分類:通信構成ミス
                errChecker = STS_COMPOSITION_NG

            End If

            '送信データ残量チェック
            If errChecker = STS_OK And Not CheckSndEepWriteData() Then

                '分類:最終応答（全データ送信済み）
                errChecker = STS_LAST

            End If

            'プログレスバー更新
            If m_Proc = enumProc.PROC_RESTORE Then
                ' The full restore updates the progress bar on the FormBase form.
                CType(CommA9k.FormSetting, FormBase).progressbar.Value = m_CommDataCount
            Else
                ' The one-scene restore updates the progress bar through the FormSendScene form.
                CType(CommA9k.FormSetting, FormSendScene).FormGet.progressbar.Value = m_CommDataCount
            End If

            '分類毎に場合分け
            Select Case errChecker

                ' More bytes remain, so the next chunk is taken from the current cursor position.
                Case STS_OK

                    '通常応答
                    '応答OKの検出の為、追加のイベント設定はしない
                    'ライトコマンド送信
                    ReqEepWrite()

                    '再度タイマーを有効化
                    SetTimer(RCV_TIMEOUT)

                ' The cursor has reached the end of the loaded file, so the restore completes with
                ' this acknowledgement.
                Case STS_LAST

                    '通常応答
                    '終了をA-9000コントロールへ通知
                    m_Proc = enumProc.PROC_IDLE
                    Call CommA9k.OnRestoreEnd(COM_END)

                ' A nonzero low status byte ends the restore with COM_NG, leaving any remaining
                ' chunks unsent.
                Case STS_COMPOSITION_NG

                    '通信構成ミス発生
                    '処理の終了
                    m_Proc = enumProc.PROC_IDLE

                    '終了をA-9000コントロールへ通知
                    Call CommA9k.OnRestoreEnd(COM_NG)

                    '処理結果戻り値を設定（解析失敗/通信構成ミス発生）
                    RcvEepWrite = False

            End Select

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Handles one SP-EQ write reply. It follows RcvEepWrite step for step, but sends the next
    ''' preset chunk and reports progress after the EEPROM count.
    ''' </summary>
    Private Function RcvSpEqWrite(ByVal cmdData As ClassCommCmdData) As Boolean

        '目的:SP EQライト応答受信

        '処理結果戻り値を設定(初期値:解析成功)
        RcvSpEqWrite = True

        'エラーチェッカー(ローカル変数)の初期化
        Dim errChecker As Byte = &H0

        ' Exceptions are swallowed in the same way as in RcvEepWrite.
        Try

            'デバッグ記録
            Trace.WriteLine("RcvSpEqWrite：「SP EQライト応答」受信")

            'シーケンスNoチェック
            '1シーン用のリストアで使用する、シーンごとのシーケンスNoが1であるため　STS_LAST以降にくる応答のシーケンスに対応する。
            If m_SendSeqNo <> cmdData.FreeData Then
                ' Same sequence match as in RcvEepWrite, against the sequence number stored by
                ' ReqSpEqWrite.
                Exit Function
            End If

            'タイマーを無効化
            KillTimer()

            'STSチェック(8bitの情報をチェック)
            If errChecker = STS_OK And (cmdData.Status And &HFF) <> STS_OK Then

                '分類:通信構成ミス
                errChecker = STS_COMPOSITION_NG

            End If

            '送信データ残量チェック
            If errChecker = STS_OK And Not CheckSndSpEqWriteData() Then

                '分類:最終応答（全データ送信済み）
                errChecker = STS_LAST

            End If

            'プログレスバー更新（機種選択以降の完了数EEPROM+SP-EQ )
            CType(CommA9k.FormSetting, FormBase).progressbar.Value = m_CommDataSizeSetData + m_CommDataCount

            '分類毎に場合分け
            Select Case errChecker

                ' Data remains in m_CommData, so the next 64-byte chunk or the preset remainder is
                ' sent.
                Case STS_OK

                    '通常応答
                    '応答OKの検出の為、追加のイベント設定はしない
                    'ライトコマンド送信
                    ReqSpEqWrite()

                    '再度タイマーを有効化
                    SetTimer(RCV_TIMEOUT)

                ' Every byte of the SP-EQ file has been acknowledged.
                Case STS_LAST

                    '通常応答
                    '終了をA-9000コントロールへ通知
                    m_Proc = enumProc.PROC_IDLE
                    Call CommA9k.OnRestoreEnd(COM_END)

                ' A nonzero low status byte ends the SP-EQ restore with COM_NG.
                Case STS_COMPOSITION_NG

                    '通信構成ミス発生
                    '処理の終了
                    m_Proc = enumProc.PROC_IDLE
                    '終了をA-9000コントロールへ通知
                    Call CommA9k.OnRestoreEnd(COM_NG)

                    '処理結果戻り値を設定（解析失敗/通信構成ミス発生）
                    RcvSpEqWrite = False
            End Select
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Checks the reply to the setting-data start request and then opens the data phase for the
    ''' current mode. Any failure reports COM_NG_A9000 through the backup or restore callback.
    ''' </summary>
    Private Function RcvSettingDataCommStart(ByVal cmdData As ClassCommCmdData) As Boolean
        '目的:設定データ通信開始応答受信

        'ローカル変数の宣言
        Dim errChecker As Byte      'エラーチェッカー
        ' m_Proc is set to idle before the callback, so the old value is kept here to choose
        ' between the backup and restore callbacks.
        Dim preProc As enumProc     '終了通知先の判定用（処理終了前の動作モード）

        '処理結果戻り値を設定(初期値:解析成功)
        RcvSettingDataCommStart = True

        'エラーチェッカーの初期化
        errChecker = STS_OK

        'デバッグ記録
        Trace.WriteLine("RcvSettingDataCommStart：「設定データ通信開応答」受信")

        'タイマーを無効化
        KillTimer()

        'エラーの判定
        'STSチェック[b15:b8]
        If errChecker = STS_OK And (cmdData.Status And &HFF) <> STS_OK Then

            '分類:通信構成ミス発生
            errChecker = STS_COMPOSITION_NG

        End If

        '設定データ総数チェック
        If cmdData.FreeData <= 2 Then

            '分類：異常応答
            errChecker = COM_NG_A9000

        End If

        '応答データチェック
        If cmdData.Length <> cmdData.CmdSizeSetDataStartRep _
        OrElse cmdData.VersionMajorData <> ModuleCommon.A9000_MAJOR_VERSION _
        OrElse cmdData.VersionMinorData <> ModuleCommon.A9000_MINOR_VERSION _
        OrElse cmdData.VersionSetData <> 0 Then

            '分類：異常応答
            errChecker = COM_NG_A9000

        End If

        'バージョン保存
        ModuleCommon.m_SetData.SettingVersion = cmdData.VersionSetData


        '分類毎に場合分け
        Select Case errChecker

            ' The later checks overwrite the earlier ones, so a version mismatch replaces a status
            ' error; both lead to the same failure case. The setting version has already been
            ' stored either way.
            Case STS_OK
                '次のシーケンスを送る

                Select Case m_Proc

                    ' A backup continues by reading EEPROM slot 0.
                    Case enumProc.PROC_BACKUP

                        ' FreeData carries the total the device reported and becomes the bar
                        ' maximum; RcvEepRead then sets the bar from m_CommDataCount.
                        CType(CommA9k.FormSetting, FormBase).progressbar.MaxValue = cmdData.FreeData

                        'EEPROM Read
                        RcvSettingDataCommStart = ReqEepRead()

                        'タイマーを有効化
                        SetTimer(RCV_TIMEOUT)

                    ' A full restore writes the first chunk straight away.
                    Case enumProc.PROC_RESTORE

                        ' The first write reads the 4-byte slot header at cursor 0 of the loaded
                        ' file.
                        RcvSettingDataCommStart = ReqEepWrite()

                        'タイマーを有効化
                        SetTimer(RCV_TIMEOUT)

                    ' A scene restore first sends the one-scene start request, and the writes
                    ' begin after its reply.
                    Case enumProc.PROC_RESTORE_SCENE

                        '１シーン通信開始コマンド送信
                        '開始シーン番号を往復させる
                        RcvSettingDataCommStart = Req1SceneCommStart(m_SceneNo)

                        'タイマーを有効化
                        SetTimer(RCV_TIMEOUT)

                    ' Other modes send nothing further and start no timer.
                    Case Else

                End Select

            ' Both failure classifications end the exchange with the same device-side error code.
            Case STS_COMPOSITION_NG, COM_NG_A9000

                '通信構成ミス発生・異常応答
                '処理の終了
                preProc = m_Proc
                m_Proc = enumProc.PROC_IDLE

                '終了をA-9000コントロールへ通知
                Select Case preProc

                    Case enumProc.PROC_BACKUP
                        Call CommA9k.OnBackupEnd(COM_NG_A9000)

                    Case Else
                        Call CommA9k.OnRestoreEnd(COM_NG_A9000)

                End Select

                '処理結果戻り値を設定（解析失敗/通信構成ミス発生）
                RcvSettingDataCommStart = False

            ' Not reached with the values errChecker can take here, but it still returns False.
            Case Else
                'すべての分類に当てはまらなかった場合
                RcvSettingDataCommStart = False

        End Select


    End Function

    ''' <summary>
    ''' Checks the reply to the one-scene start request before any scene data is written. A full
    ''' Status of exactly 2 is reported as COM_COMPOSITION_NG, separately from other status errors.
    ''' </summary>
    Private Function Rcv1SceneCommStart(ByVal cmdData As ClassCommCmdData) As Boolean
        '目的: 1シーン通信開始応答受信

        'ローカル変数の宣言
        Dim errChecker As Byte      'エラーチェッカー

        '処理結果戻り値を設定(初期値:解析成功)
        Rcv1SceneCommStart = True

        'エラーチェッカーの初期化
        errChecker = STS_OK

        'デバッグ記録
        Trace.WriteLine("Rcv1SceneCommStart: 「1シーン通信開始応答」受信")

        'タイマーを無効化
        KillTimer()

        'エラーの判定
        'STSチェック[b15:b8]
        If errChecker = STS_OK And (cmdData.Status And &HFF) <> STS_OK Then

            ' The full 16-bit Status is matched here, not just the low byte. For example, &H0002
            ' gives COM_COMPOSITION_NG, while &H0102 has low byte 2 and gives STS_COMPOSITION_NG.
            Select Case cmdData.Status

                Case 2
                    '再開始だとシーンデータ対象外なので他の非対応機種と合わせておく
                    errChecker = COM_COMPOSITION_NG
                Case Else
                    '分類:通信構成ミス発生
                    errChecker = STS_COMPOSITION_NG

            End Select

        End If

        '分類毎に場合分け
        Select Case errChecker

            ' The scene data goes out as ordinary EEPROM writes, starting at cursor 0 of the
            ' loaded file.
            Case STS_OK
                '次のシーケンスを送る（シーン分のEEPROM Write開始）
                Rcv1SceneCommStart = ReqEepWrite()

                'タイマーを有効化
                SetTimer(RCV_TIMEOUT)

            Case STS_COMPOSITION_NG

                '通信構成ミス発生
                '処理の終了
                m_Proc = enumProc.PROC_IDLE

                '終了をA-9000コントロールへ通知
                Call CommA9k.OnRestoreEnd(COM_NG)

                '処理結果戻り値を設定（解析失敗/通信構成ミス発生）
                Rcv1SceneCommStart = False

            ' Reported with its own code, so the callback can tell this case apart from a general
            ' COM_NG.
            Case COM_COMPOSITION_NG

                '処理の終了
                m_Proc = enumProc.PROC_IDLE

                '終了をA-9000コントロールへ通知
                Call CommA9k.OnRestoreEnd(COM_COMPOSITION_NG)

                '処理結果戻り値を設定（解析失敗）
                Rcv1SceneCommStart = False

            Case Else
                'すべての分類に当てはまらなかった場合
                Rcv1SceneCommStart = False

        End Select

    End Function

    ''' <summary>
    ''' Checks the SP-EQ start reply. A preset count of zero or less ends the restore as a success,
    ''' with nothing sent.
    ''' </summary>
    Private Function RcvSpEqCommStart(ByVal cmdData As ClassCommCmdData) As Boolean
        '目的:SP EQ通信開始応答受信

        'ローカル変数の宣言
        Dim errChecker As Byte      'エラーチェッカー

        '処理結果戻り値を設定(初期値:解析成功)
        RcvSpEqCommStart = True

        'エラーチェッカーの初期化
        errChecker = STS_OK

        'デバッグ記録
        Trace.WriteLine("RcvSpEqCommStart：「SP EQ通信開応答」受信")

        'タイマーを無効化
        KillTimer()

        'エラーの判定
        'STSチェック[b15:b8]
        If errChecker = STS_OK And (cmdData.Status And &HFF) <> STS_OK Then

            '分類:通信構成ミス発生
            errChecker = STS_COMPOSITION_NG

        End If

        'SP EQ設定データの総数がゼロ（0)ならSP EQの設定データなしと判定
        If CommA9k.SpEqPresetNum <= 0 Then

            '分類：送信データなし
            errChecker = STS_NG

        End If


        '分類毎に場合分け
        Select Case errChecker

            ' Only PROC_RESTORE_SPEQ goes on to the writes.
            Case STS_OK
                '次のシーケンスを送る(SP EQはデータ送信)

                Select Case m_Proc

                    Case enumProc.PROC_RESTORE_SPEQ

                        ' The first SP-EQ write starts at cursor 0 with preset number 0.
                        RcvSpEqCommStart = ReqSpEqWrite()

                        'タイマーを有効化
                        SetTimer(RCV_TIMEOUT)

                    Case Else

                End Select

            ' Nothing to send, so the restore is reported as complete.
            Case STS_NG

                '処理の終了
                m_Proc = enumProc.PROC_IDLE

                '終了をA-9000コントロールへ通知（送るデータなし）
                Call CommA9k.OnRestoreEnd(COM_END)

            Case STS_COMPOSITION_NG

                '通信構成ミス発生
                '処理の終了
                m_Proc = enumProc.PROC_IDLE

                '終了をA-9000コントロールへ通知
                Call CommA9k.OnRestoreEnd(COM_NG)

                '処理結果戻り値を設定（解析失敗/通信構成ミス発生）
                RcvSpEqCommStart = False

            Case Else
                'すべての分類に当てはまらなかった場合
                RcvSpEqCommStart = False

        End Select

    End Function

    ''' <summary>
    ''' Compares the echoed test text with the Command of the current candidate. A match in the auto
    ''' search saves that port and baud index; a mismatch keeps waiting so that ComTimeOut can retry
    ''' or move on.
    ''' </summary>
    Private Function RcvAutoCommSettingStart(ByVal cmdData As ClassCommCmdData) As Boolean
        '目的:自動設定の受信処理

        RcvAutoCommSettingStart = True

        Dim asci As String = ""
        Dim strCmd As String = "TEST"


        ' Seven bytes, matching the seven-character test text built by AutoSetting.
        Dim data_byte(6) As Byte

        'タイマーを無効化
        KillTimer()

        '比較コマンドストリング（ボーレート、ポート名で作成する)
        Dim setting As AutoSetting = CType(m_AutoSettingList.Item(m_ComPortCount), AutoSetting)
        ' The expected text depends only on the candidate at m_ComPortCount, so the reply is
        ' matched against the port that was tested.
        strCmd = setting.Command

        Select Case m_Proc

            ' The text starts at Packet(2), after the &HE0 type byte and the length byte.
            Case enumProc.PROC_AUTO_COMM_SETTING

                'テスト応答のデータを取り出し
                System.Array.Copy(cmdData.Packet, 2, data_byte, 0, data_byte.Length)

                'ASCIIを文字列へ
                Call ModuleCommon.ConvBytesString(asci, data_byte, strCmd.Length)

                ' Only the first strCmd.Length characters are converted, so the two strings
                ' compare at the same length.
                If asci = strCmd Then

                    '通信ポート設定
                    CloseCommPort()

                    '通信設定セーブ
                    ModuleCommon.m_SetData.Comm.PortNo = GetStringNumber(setting.PortName) - 1
                    ' PortNo is stored as one less than the value GetStringNumber returns for the
                    ' port name, and Baudrate keeps the 0-to-4 index.
                    ModuleCommon.m_SetData.Comm.Baudrate = setting.Baudrateno

                    ' The port was closed just before this, so a finished search leaves no test
                    ' port open.
                    m_Proc = enumProc.PROC_IDLE

                    Call CommA9k.OnAutoCommSettingEnd(COM_END)
                    RcvAutoCommSettingStart = True

                Else
                    'asci と　strCmdの文字列が異なっていたら
                    'タイマー待ち
                    SetTimer(RCV_TIMEOUT_AUTO_SETTING)
                    RcvAutoCommSettingStart = False

                End If

            ' A manual test always ends after one reply, matching or not, and never retries on a
            ' mismatch.
            Case enumProc.PROC_MANUAL_COMM_TEST

                'テスト応答のデータを取り出し
                System.Array.Copy(cmdData.Packet, 2, data_byte, 0, data_byte.Length)

                'ASCIIを文字列へ
                Call ModuleCommon.ConvBytesString(asci, data_byte, strCmd.Length)

                'プログレスバー更新（要求１応答１で終わるので完了)
                CType(CommA9k.FormSetting, FormCommWizard).progressbar.Value = 100

                ' Set before the callback, so the callback can start a new exchange.
                m_Proc = enumProc.PROC_IDLE

                If asci = strCmd Then

                    Call CommA9k.OnManualCommTestEnd(COM_END)
                    RcvAutoCommSettingStart = True

                Else

                    Call CommA9k.OnManualCommTestEnd(COM_NG)
                    RcvAutoCommSettingStart = False

                End If

            Case Else
                '次のコムへ

                AutoCommSettingNext()
                RcvAutoCommSettingStart = False

        End Select

    End Function

    ''' <summary>
    ''' Decides the outcome of a control command. For &amp;HC1 and &amp;HC2 reply types, a third
    ''' byte of &amp;HFF means COM_NG. For any other type, the reply must repeat the sent bytes
    ''' exactly.
    ''' </summary>
    Private Function RcvA9kControl(ByVal cmdData As ClassCommCmdData) As Boolean
        '目的:基本コマンドに対する応答受信

        Dim i As Integer, statusA9kControl As Integer

        RcvA9kControl = True

        statusA9kControl = COM_END

        ' A call outside PROC_RESPONSE returns False but still finishes the reply and sends a
        ' callback.
        If m_Proc <> enumProc.PROC_RESPONSE Then

            '異常発生
            RcvA9kControl = False

        End If

        'タイマーを無効化
        KillTimer()

        Select Case cmdData.Packet(0)

            Case &HC1

                If cmdData.Packet(2) = &HFF Then

                    statusA9kControl = COM_NG

                End If

                '終了をA-9000コントロールへ通知
                m_Proc = enumProc.PROC_IDLE
                Call CommA9k.OnControlEnd(statusA9kControl)

            ' The third reply byte is passed on, so the caller receives the value the device
            ' returned.
            Case &HC2

                If cmdData.Packet(2) = &HFF Then

                    statusA9kControl = COM_NG

                End If

                '終了をA-9000コントロールへ通知
                m_Proc = enumProc.PROC_IDLE
                Call CommA9k.OnControlEnd(statusA9kControl, cmdData.Packet(2))


            ' Echo check: the first m_RetryDataSize bytes must match. For example, a 5-byte
            ' command whose reply differs at index 3 ends with COM_NG, and the compare stops at
            ' the first difference.
            Case Else

                For i = 0 To m_RetryDataSize - 1

                    '送信リトライデータと応答データが受信データを比較
                    If m_RetryData(i) <> cmdData.Packet(i) Then

                        statusA9kControl = COM_NG
                        Exit For

                    End If

                Next

                '終了をA-9000コントロールへ通知
                m_Proc = enumProc.PROC_IDLE
                Call CommA9k.OnControlEnd(statusA9kControl)

        End Select

    End Function

#End Region

#Region "RcvEepRead下請け"
    ''' <summary>
    ''' Appends one read payload to m_CommData. Each slot is stored as [slot high][slot low][size
    ''' high][size low][data...]. m_CommDataCount marks the write position, and m_CommDataSize
    ''' trails it, pointing at the size field of the current slot until the slot closes.
    ''' </summary>
    Private Function SetRcvEepReadData(ByVal status As UShort, ByVal seqNo As UShort, _
                                   ByVal slotNo As UShort, ByVal data() As Byte, ByVal size As Byte) As Boolean

        ' Any exception, such as overrunning m_CommData, leaves the function's default of False.
        Try

            ' Sequence 0 opens a slot. The slot number is written here and two bytes are reserved
            ' for the size, which is filled in once the slot closes.
            If seqNo = 0 Then
                m_CommData(m_CommDataCount) = slotNo >> 8
                m_CommDataCount = m_CommDataCount + 1          '保存先を増やす
                m_CommData(m_CommDataCount) = slotNo
                m_CommDataCount = m_CommDataCount + 1          '保存先を増やす

                '############################################
                'SEQ番号0の時に番号とデータの数を初期化
                m_CommDataCount = m_CommDataCount + 2          'スロットのデータサイズを記録する領域を空ける

                ' For example, slot 0 arriving as 64 + 36 bytes: sequence 0 writes bytes 0 to 1,
                ' moves the count to 4 and the size to 2, then copies 64 bytes to reach a count of
                ' 68.
                m_SlotDataSize = 0                          'スロットのデータサイズを初期化
                m_CommDataSize = m_CommDataSize + 2
            End If

            'データの保存
            System.Array.Copy(data, 0, m_CommData, m_CommDataCount, size)
            ' Continuing the example, sequence 1 adds 36 bytes, giving a count of 104 and a slot
            ' size of 100.
            m_CommDataCount = m_CommDataCount + size       '保存先を増やす
            m_SlotDataSize = m_SlotDataSize + size       'スロットのデータ数を増やす

            ' When the slot closes, the size goes into bytes 2 to 3 as 00 64 and the size becomes
            ' 2 + 2 + 100 = 104, equal to the count again. GetSndEepWriteData reads this same
            ' layout back.
            If ((status >> 8) And &HFF) <> STS_NEXT Then
                m_CommData(m_CommDataSize) = m_SlotDataSize >> 8
                m_CommDataSize = m_CommDataSize + 1
                m_CommData(m_CommDataSize) = m_SlotDataSize And &HFF
                m_CommDataSize = m_CommDataSize + 1
                m_CommDataSize = m_CommDataSize + m_SlotDataSize

            End If

            Return True
        Catch ex As Exception
        End Try


    End Function

#End Region

#Region "RcvEepWrite下請け"

    ''' <summary>
    ''' Returns True while unsent bytes remain. The cursor moves in whole chunks, so it reaches
    ''' m_CommDataSize exactly when the file has been fully sent.
    ''' </summary>
    Private Function CheckSndEepWriteData() As Boolean

        CheckSndEepWriteData = True

        '全てのデータを出し切っているかの確認
        If m_CommDataCount >= m_CommDataSize Then

            CheckSndEepWriteData = False

        End If


    End Function

#End Region

#Region "RcvSpEqWrite下請け"

    ''' <summary>
    ''' Same test for the SP-EQ file, whose bytes have no slot headers.
    ''' </summary>
    Private Function CheckSndSpEqWriteData() As Boolean

        CheckSndSpEqWriteData = True

        '全てのデータを出し切っているかの確認
        If m_CommDataCount >= m_CommDataSize Then
            CheckSndSpEqWriteData = False
        End If

    End Function
#End Region

#Region "Backupの下請け"
    ''' <summary>
    ''' m_SlotNo is advanced by RcvEepRead, so each call asks for the slot after the one just
    ''' finished.
    ''' </summary>
    Private Function ReqEepRead() As Boolean
        '目的: EEPROMリード要求の設定及び送信

        ReqEepRead = False

        ReqEepRead = SndEepReadReqMsg(m_SlotNo)

    End Function

#End Region

#Region "Restoreの下請け"

    ''' <summary>
    ''' Takes the next chunk from m_CommData, sends it, and records its sequence number for matching
    ''' the reply. It returns False if either step fails.
    ''' </summary>
    Private Function ReqEepWrite() As Boolean
        '目的: EEPROMライト要求の設定及び送信

        'ローカル変数の宣言
        Dim seqSize As Byte   '送信するデータの数
        Dim seqNo As UShort     '送信するシーケンスNo
        Dim statusSendData As UShort 'ステータスコマンド送信用データ
        Dim seqData(255) As Byte    '送信するシーケンスデータの中身

        ReqEepWrite = True
        Dim SlotNo As UShort

        ReqEepWrite = GetSndEepWriteData(statusSendData, seqNo, SlotNo, seqData, seqSize)

        If ReqEepWrite = False Then

            '処理失敗、関数を終了
            Exit Function

        End If

        '送信メッセージの設定
        ReqEepWrite = SndEepWriteReqMsg(statusSendData, seqNo, SlotNo, seqData, seqSize)



        If ReqEepWrite = False Then

            '送信失敗、関数を終了
            Exit Function

        End If

        m_SlotNo = CByte(m_SlotNo)
        ' RcvEepWrite accepts only a reply whose FreeData equals this value.
        m_SendSeqNo = seqNo


    End Function

    ''' <summary>
    ''' Same as ReqEepWrite, except that the chunk comes from GetSndSpEqWriteData and carries the
    ''' preset number.
    ''' </summary>
    Private Function ReqSpEqWrite() As Boolean
        '目的: SP-EQライト要求の設定及び送信

        'ローカル変数の宣言
        Dim seqSize As Byte   '送信するデータの数
        Dim seqNo As UShort     '送信するシーケンスNo
        Dim statusSendData As UShort 'ステータスコマンド送信用データ
        Dim seqData(255) As Byte    '送信するシーケンスデータの中身

        ReqSpEqWrite = True
        Dim spEqNo As UShort

        ReqSpEqWrite = GetSndSpEqWriteData(statusSendData, seqNo, spEqNo, seqData, seqSize)

        If ReqSpEqWrite = False Then

            '処理失敗、関数を終了
            Exit Function

        End If

        '送信メッセージの設定
        ReqSpEqWrite = SndSpEqWriteReqMsg(statusSendData, seqNo, spEqNo, seqData, seqSize)

        If ReqSpEqWrite = False Then

            '送信失敗、関数を終了
            Exit Function

        End If

        ' Stored only after a successful send; RcvSpEqWrite matches reply FreeData against it.
        m_SendSeqNo = seqNo

    End Function
#End Region

#Region "StartComm共通の下請け"

    ''' <summary>
    ''' Thin wrapper; refusal of modes other than 1 and 2 happens in SndSettingDataCommStartReqMsg.
    ''' </summary>
    Private Function ReqSettingDataCommStart(ByVal mode As Byte) As Boolean      '引数に通信モードが定義されれば良い。
        '目的：設定データ通信開始要求を行う

        ReqSettingDataCommStart = True

        ReqSettingDataCommStart = SndSettingDataCommStartReqMsg(mode)


    End Function

    ''' <summary>
    ''' Passes the zero-based scene number through to the request.
    ''' </summary>
    Private Function Req1SceneCommStart(ByVal sceneNo As Byte) As Boolean      '引数に通信モードが定義されれば良い。
        '目的：1シーン通信開始要求を行う

        Req1SceneCommStart = True

        Req1SceneCommStart = Snd1SceneCommStartReqMsg(sceneNo)


    End Function

    ''' <summary>
    ''' Passes the preset total through to the SP-EQ start request.
    ''' </summary>
    Private Function ReqSpEqCommStart(ByVal spEqPresetTotal As Integer) As Boolean      '引数に通信モードが定義されれば良い。
        '目的：SP EQ通信開始要求を行う

        ReqSpEqCommStart = True

        ReqSpEqCommStart = SndSpEqCommStartReqMsg(spEqPresetTotal)

    End Function

#End Region

#Region "通信方式自動設定の下請け"

    ''' <summary>
    ''' Starts the test for the candidate at m_ComPortCount, which must already be open.
    ''' </summary>
    Private Function ReqAutoCommSettingStart() As Boolean
        '目的：通信方式自動設定要求を行う

        'ローカル変数の宣言
        Dim result As Boolean = True

        result = SndAutoCommSettingStartReqMsg()

    End Function

#End Region

#Region "送信部分の下請け"

    ''' <summary>
    ''' Builds a 10-byte read request for one slot and sets up the retry copy and the awaited reply
    ''' before sending it.
    ''' </summary>
    Private Function SndEepReadReqMsg(ByVal slotNo As UShort) As Boolean

        'ローカル変数の宣言
        Dim cmdData As ClassCommCmdData '送信データ格納用変数

        SndEepReadReqMsg = True

        cmdData = New ClassCommCmdData


        'cmdDataへの代入
        With cmdData

            ' Request &H30 is answered by &H40, which is set as m_WaitRecvCmd below.
            .Command = &H30
            .Length = 10
            .Status = 0 '一旦0
            .FreeData = 0 '一旦0
            .SlotNo = slotNo

        End With

        'データの送信
        '送信リトライ用に保管
        System.Array.Copy(cmdData.Packet, m_RetryData, cmdData.Length)
        m_RetryDataSize = cmdData.Length

        ' Each new request resets the retry count, and m_SeqNo goes back to 0 so that the first
        ' reply of the slot must carry sequence 0.
        m_RetryCounter = 0

        'リトライコマンドの設定
        m_WaitRecvCmd = &H40

        'RCV待ちのシーケンスNo
        m_SeqNo = 0

        'シリアルドライバに送信を依頼
        CommDrv.SendData(cmdData.Packet, cmdData.Length)


        Trace.Write("SND:")
        Trace.WriteLine("MSGID=0x" & Hex(cmdData.Command) & "LEN=0x" & Hex(cmdData.Length))

    End Function

    ''' <summary>
    ''' Builds and sends one EEPROM write chunk after a 10-byte header. The reply is awaited as
    ''' &amp;H41 with the same FreeData sequence number.
    ''' </summary>
    Private Function SndEepWriteReqMsg(ByVal status As UShort, ByVal seqNo As UShort, _
                                             ByVal slotNo As UShort, ByVal data() As Byte, ByVal size As Byte) As Boolean

        'ローカル変数の宣言

        Dim cmdData As ClassCommCmdData '送信データ格納用変数
        Dim result As Boolean = False   '送信結果
        SndEepWriteReqMsg = False

        cmdData = New ClassCommCmdData

        Try
            ' Chunks larger than 128 bytes are refused; GetSndEepWriteData never hands over more
            ' than 64.
            If size > &H80 Then
                Exit Function
            End If
            'cmdDataへの代入
            With cmdData

                .Command = &H31
                ' A full restore sends exactly the header plus the chunk.
                If m_Proc = enumProc.PROC_RESTORE Then
                    .Length = size + 10
                Else
                    ' A one-scene restore always sends &H4A (74) bytes, the 10-byte header plus
                    ' 64. A shorter final chunk leaves the bytes after size unfilled by this
                    ' method.
                    .Length = &H4A
                End If
                .Status = status            'シーケンス制御データ
                .FreeData = seqNo            'シーケンス制御データ
                .SlotNo = slotNo            'スロットNo
                ' The payload starts at Packet offset 10, right after the header fields set above.
                System.Array.Copy(data, 0, .Packet, 10, size)    'スロットデータの残り

            End With

            'データの送信
            '送信リトライ用に保管
            System.Array.Copy(cmdData.Packet, m_RetryData, cmdData.Length)
            ' A timeout resends exactly this packet, so the same sequence number goes out again.
            m_RetryDataSize = cmdData.Length

            m_RetryCounter = 0

            'リトライコマンドの設定
            m_WaitRecvCmd = &H41
            result = CommDrv.SendData(cmdData.Packet, cmdData.Length)

            'デバッグログ
            Trace.Write("SND:")
            Trace.WriteLine("MSGID=0x" & Hex(cmdData.Command) & " LEN=0x" & Hex(cmdData.Length) _
            & " STS=0x" & Hex(cmdData.Status) & " FRE=0x" & Hex(cmdData.FreeData) _
           & " SLOT=0x" & Hex(cmdData.SlotNo))
            Trace.Write("Data= " & Hex(cmdData.DataByte(0)) & " " & Hex(cmdData.DataByte(1)) & " " & Hex(cmdData.DataByte(2)) & " " & Hex(cmdData.DataByte(3)))
            Trace.Write(vbCrLf)

            Dim ostr As String

            ostr = "SND:"

            ' The hex dump covers the whole packet that was sent, header included.
            For i As Integer = 0 To cmdData.Length - 1
                ostr = ostr & String.Format(" {0:X2}", cmdData.Packet(i))
            Next

            Trace.WriteLine(ostr)


            SndEepWriteReqMsg = True

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Builds one SP-EQ write chunk; the SlotNo field carries the preset number instead of an
    ''' EEPROM slot.
    ''' </summary>
    Private Function SndSpEqWriteReqMsg(ByVal status As UShort, ByVal seqNo As UShort, _
                                            ByVal spEqNo As UShort, ByVal data() As Byte, ByVal size As Byte) As Boolean

        'ローカル変数の宣言
        Dim cmdData As ClassCommCmdData
        Dim result As Boolean = False   '送信結果

        SndSpEqWriteReqMsg = False

        cmdData = New ClassCommCmdData

        Try
            ' Chunks above 64 bytes are refused, matching the 64-byte split in
            ' GetSndSpEqWriteData.
            If size > &H40 Then
                Exit Function
            End If

            'cmdDataへの代入
            With cmdData

                .Command = &H32
                ' The length always follows the chunk size, including a short final chunk.
                .Length = size + 10
                .Status = status            'シーケンス制御データ
                .FreeData = seqNo            'シーケンス制御データ
                .SlotNo = spEqNo            'SP-EQ  NO
                System.Array.Copy(data, 0, .Packet, 10, size)    '設定データ

            End With

            'データの送信
            '送信リトライ用に保管
            System.Array.Copy(cmdData.Packet, m_RetryData, cmdData.Length)
            m_RetryDataSize = cmdData.Length

            m_RetryCounter = 0

            'リトライコマンドの設定
            m_WaitRecvCmd = &H42
            result = CommDrv.SendData(cmdData.Packet, cmdData.Length)

            'デバッグログ
            Trace.Write("SND:")
            Trace.WriteLine("MSGID=0x" & Hex(cmdData.Command) & " LEN=0x" & Hex(cmdData.Length) _
            & " STS=0x" & Hex(cmdData.Status) & " FRE=0x" & Hex(cmdData.FreeData) _
           & " SPEQNO=0x" & Hex(cmdData.SlotNo))
            Trace.Write("Data= " & Hex(cmdData.DataByte(0)) & " " & Hex(cmdData.DataByte(1)) & " " & Hex(cmdData.DataByte(2)) & " " & Hex(cmdData.DataByte(3)))
            Trace.Write(vbCrLf)

            SndSpEqWriteReqMsg = True

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Builds the one-scene start request, which carries the scene number in FreeData and the model
    ''' data in the payload.
    ''' </summary>
    Private Function Snd1SceneCommStartReqMsg(ByVal sceneNo As Byte) As Boolean
        'ローカル変数の宣言
        Dim cmdData As ClassCommCmdData             'cmdDataの実体
        Dim i, j As Integer

        Snd1SceneCommStartReqMsg = False

        'CommDataにシーン番号と機種情報を入れる。

        cmdData = New ClassCommCmdData

        If sceneNo < 0 And sceneNo > &H20 Then
            Exit Function
        End If

        'cmdDataへの代入
        With cmdData

            ' The reply is awaited as &H53 through m_WaitRecvCmd below.
            .Command = &H52             'コマンド：１シーン通信開始要求
            .Length = &H12              'サイズ：全体の長さ　１８ 

            .Status = 0 '一旦0
            .FreeData = sceneNo         'シーン番号
            'セットデータ(総サイズ１６バイト)
            j = 0
            ' The payload begins with a 0 byte, followed by eight bytes made from m_SetData(0) to
            ' m_SetData(7) through ModuleSetFile.ChangeModuleW.
            .DataByte(j) = &H0
            j = j + 1
            For i = 0 To 7
                .DataByte(j) = ModuleSetFile.ChangeModuleW(m_SetData(i))
                j = j + 1
            Next

        End With

        '送信リトライ用に保管
        System.Array.Copy(cmdData.Packet, m_RetryData, cmdData.Length)
        ' Kept for ComTimeOut, which resends this request unchanged.
        m_RetryDataSize = cmdData.Length

        '送信リトライ回数クリア
        m_RetryCounter = 0

        'リトライコマンドの設定
        m_WaitRecvCmd = &H53
        Snd1SceneCommStartReqMsg = CommDrv.SendData(cmdData.Packet, cmdData.Length)

        Trace.Write("SND:")
        Trace.WriteLine("MSGID=0x" & Hex(cmdData.Command) & _
                        ", LEN=0x" & Hex(cmdData.Length))
    End Function

    ''' <summary>
    ''' Builds the 8-byte setting-data start request, which carries the mode in FreeData; the reply
    ''' is awaited as &amp;H51.
    ''' </summary>
    Private Function SndSettingDataCommStartReqMsg(ByVal mode As Byte) As Boolean
        'ローカル変数の宣言
        Dim cmdData As ClassCommCmdData             'cmdDataの実体

        SndSettingDataCommStartReqMsg = False

        'CommDataにＡ－９０００のバージョンと機種情報の取得とm_SetDataへの格納を行うコマンドを入れる。

        cmdData = New ClassCommCmdData

        ' Only MODE_ALL and MODE_SCENE pass; other modes return False before anything is stored or
        ' sent.
        If (mode <> MODE_ALL) And (mode <> MODE_SCENE) Then

            Exit Function

        End If


        'cmdDataへの代入
        With cmdData

            .Command = &H50             'コマンド：設定データ通信開始要求
            .Length = &H8               'サイズ：全体の長さ

            .Status = 0 '一旦0
            .FreeData = mode            '通信モード

        End With

        '送信リトライ用に保管
        System.Array.Copy(cmdData.Packet, m_RetryData, cmdData.Length)
        m_RetryDataSize = cmdData.Length

        '送信リトライ回数クリア
        m_RetryCounter = 0


        'リトライコマンドの設定
        m_WaitRecvCmd = &H51
        ' The result is the driver's send result.
        SndSettingDataCommStartReqMsg = CommDrv.SendData(cmdData.Packet, cmdData.Length)

        Trace.Write("SND:")
        Trace.WriteLine("MSGID=0x" & Hex(cmdData.Command) & _
                        ", LEN=0x" & Hex(cmdData.Length))


    End Function

    ''' <summary>
    ''' Builds the 8-byte SP-EQ start request, which carries the preset total in FreeData; the reply
    ''' is awaited as &amp;H55.
    ''' </summary>
    Private Function SndSpEqCommStartReqMsg(ByVal spEqPresetTotal As Integer) As Boolean
        'ローカル変数の宣言
        Dim cmdData As ClassCommCmdData             'cmdDataの実体

        SndSpEqCommStartReqMsg = False


        cmdData = New ClassCommCmdData

        'cmdDataへの代入
        With cmdData

            .Command = &H54             'コマンド：SP-EQ通信開始要求
            .Length = &H8               'サイズ：全体の長さ

            .Status = 0 '一旦0
            ' The Integer total is converted to FreeData's type on assignment.
            .FreeData = spEqPresetTotal   'SP-EQプリセット数

        End With

        '送信リトライ用に保管
        System.Array.Copy(cmdData.Packet, m_RetryData, cmdData.Length)
        m_RetryDataSize = cmdData.Length

        '送信リトライ回数クリア
        m_RetryCounter = 0

        'リトライコマンドの設定
        m_WaitRecvCmd = &H55
        SndSpEqCommStartReqMsg = CommDrv.SendData(cmdData.Packet, cmdData.Length)

        Trace.Write("SND:")
        Trace.WriteLine("MSGID=0x" & Hex(cmdData.Command) & _
                        ", LEN=0x" & Hex(cmdData.Length))


    End Function


    ''' <summary>
    ''' Sends a raw 9-byte frame rather than a ClassCommCmdData packet. The frame is &amp;HE0, then
    ''' &amp;H7, then the seven ASCII characters of the current candidate's Command.
    ''' </summary>
    Private Function SndAutoCommSettingStartReqMsg() As Boolean
        '目的: 通信方式自動設定開始要求の送信処理
        '　　　他の関数と全く異なり、定形のコマンドセットを送信するだけ
        '設定の保存は応答を待って行う

        'ローカル変数の宣言
        Dim cmdData As ClassCommCmdData 'comm_mngに渡す送信データ実体
        Dim char_byte() As Byte
        Dim Data_byte() As Byte
        Dim i As Integer


        SndAutoCommSettingStartReqMsg = False

        cmdData = New ClassCommCmdData

        Dim setting As AutoSetting
        Dim strCmd As String = ""

        ' Sized 9 bytes for the two header bytes plus a seven-character test text.
        Data_byte = New Byte(8) {}

        setting = CType(m_AutoSettingList.Item(m_ComPortCount), AutoSetting)

        char_byte = System.Text.Encoding.ASCII.GetBytes(setting.Command)

        Data_byte(0) = &HE0
        Data_byte(1) = &H7

        ' For "TEST031", indexes 2 to 8 receive the characters T, E, S, T, 0, 3, 1.
        For i = 0 To char_byte.Length - 1

            Data_byte(i + 2) = char_byte(i)

        Next


        ' The whole frame is kept, so a retry resends the same text to the same port.
        System.Array.Copy(Data_byte, m_RetryData, Data_byte.Length)

        m_RetryDataSize = Data_byte.Length

        '送信リトライ回数クリア
        m_RetryCounter = 0


        'リトライコマンドの設定
        m_WaitRecvCmd = &HE0


        ' Receive does not compare Command in the test modes; the reply is recognised by Packet(0)
        ' = &HE0 instead.
        SndAutoCommSettingStartReqMsg = CommDrv.SendData(Data_byte, Data_byte.Length)

    End Function

    ''' <summary>
    ''' Sends the caller's bytes. m_RetryData doubles as the retry copy and as the reference for
    ''' RcvA9kControl's echo check.
    ''' </summary>
    Private Function SndA9kControlMsg(ByVal data() As Byte, ByVal size As UShort) As Boolean
        'ローカル変数宣言
        Dim i As Integer

        SndA9kControlMsg = True

        '送信リトライ用に保管
        System.Array.Copy(data, m_RetryData, size)
        ' This size limits both the retry resend and the echo comparison.
        m_RetryDataSize = size

        '送信リトライ回数クリア
        m_RetryCounter = 0

        '送信要求
        SndA9kControlMsg = CommDrv.SendData(m_RetryData, size)

        'デバッグメッセージを出力
        Trace.Write("SndA9kControlMsg:")
        For i = 1 To size
            Trace.Write("0x" & Hex(m_SendData(i)) & " ")
        Next


        Trace.Write(vbCrLf)

    End Function

    ''' <summary>
    ''' Hands out the next write chunk. At sequence 0 it reads the 4-byte slot header that
    ''' SetRcvEepReadData stored. Chunks are 64 bytes, with status 0 meaning more follow; the
    ''' remainder goes out with status &amp;H100, whose high byte 1 closes the slot and resets
    ''' m_SeqNo.
    ''' </summary>
    Private Function GetSndEepWriteData(ByRef status As UShort, ByRef seqNo As UShort, ByRef slotNo As UShort, ByRef data() As Byte, _
                                                                               ByRef size As Byte) As Boolean
        '目的: EEPROMライトデータの決定

        Try
            'スロットNoとスロットデータサイズの取得
            If m_SeqNo = 0 Then

                'スロットNoとスロットデータサイズの取得
                Dim slotNoTemp1 As UShort = m_CommData(m_CommDataCount)     '一旦変数に格納される
                m_CommDataCount = m_CommDataCount + 1
                Dim slotNoTemp2 As UShort = m_CommData(m_CommDataCount)     '一旦変数に格納される
                m_CommDataCount = m_CommDataCount + 1

                ' CByte throws OverflowException for slot numbers above 255; the Catch then leaves
                ' the result False, so ReqEepWrite stops.
                m_SlotNo = CByte((slotNoTemp1 << 8) Or slotNoTemp2)

                slotNoTemp1 = m_CommData(m_CommDataCount)
                m_CommDataCount = m_CommDataCount + 1
                slotNoTemp2 = m_CommData(m_CommDataCount)
                m_CommDataCount = m_CommDataCount + 1

                ' The slot size counts only data bytes. A slot of 150 bytes goes out as 64, 64 and
                ' 22, with sequence numbers 0, 1 and 2.
                m_SlotDataSize = (slotNoTemp1 << 8) Or slotNoTemp2

            End If

            slotNo = m_SlotNo

            ' m_SeqNo returns to 0 after the last chunk of a slot, so the next call reads the
            ' following slot header.
            seqNo = m_SeqNo
            m_SeqNo = m_SeqNo + 1

            '残りのデータが64バイト以下かの判定
            If m_SlotDataSize > &H40 Then

                'ステータスコマンド送信用設定(まだ続きがある)
                status = 0

                '規定数データをセット
                size = &H40


            Else

                'ステータスコマンド送信用設定(すべて送信し終わった)
                status = &H100

                '残りの分をセット

                '*****EEPROMの場合は以下の分岐処理は不要*****
                '処理とサイズに応じた変数への格納
                If m_Proc = enumProc.PROC_RESTORE Then

                    size = m_SlotDataSize

                Else

                    size = m_SlotDataSize

                End If

                'セッティング数値初期化
                m_SeqNo = 0


            End If

            'スロットサイズを更新（セットサイズ、リセット位置)
            m_SlotDataSize = m_SlotDataSize - size


            ' The cursor moves past the copied chunk, so CheckSndEepWriteData sees it reach
            ' m_CommDataSize after the last slot.
            System.Array.Copy(m_CommData, m_CommDataCount, data, 0, size)
            m_CommDataCount = m_CommDataCount + size

            '処理成功
            GetSndEepWriteData = True
        Catch ex As Exception
        End Try


    End Function

    ''' <summary>
    ''' Splits each SP-EQ preset area into 64-byte chunks. The file has no headers, so each preset
    ''' is simply the next SPEQ_PRESET_AREA_SIZE bytes, and spEqNo counts the presets from 0.
    ''' </summary>
    Private Function GetSndSpEqWriteData(ByRef status As UShort, ByRef seqNo As UShort, ByRef spEqNo As UShort, ByRef data() As Byte, _
                                                                               ByRef size As Byte) As Boolean
        '目的: SP-EQライトデータの決定

        Try

            'スロットサイズを取得
            'このコマンドであつかっているslotNoがデバイスの種類に置き換わる
            If m_SeqNo = 0 Then
                ' Every preset uses the same fixed area size. An area of 130 bytes, for example,
                ' would go out as 64, 64 and 2.
                m_SpEqDataSize = SPEQ_PRESET_AREA_SIZE
            End If

            spEqNo = m_SpEqSeqNo
            seqNo = m_SeqNo
            m_SeqNo = m_SeqNo + 1

            '残りのデータが64バイト以下かの判定
            If m_SpEqDataSize > &H40 Then

                'ステータスコマンド送信用設定(まだ続きがある)
                status = 0

                '規定数データをセット
                size = &H40

            Else

                'ステータスコマンド送信用設定(すべて送信し終わった)
                status = &H100

                '残りの分をセット
                size = m_SpEqDataSize

                'セッティング数値初期化
                m_SeqNo = 0
                ' The preset number advances only after a preset's last chunk, so every chunk of
                ' one preset carries the same number.
                m_SpEqSeqNo = m_SpEqSeqNo + 1


            End If

            'スロットサイズを更新(とるデータ分を減らす　）
            m_SpEqDataSize = m_SpEqDataSize - size


            ' The cursor moves past each chunk, so the transfer ends when it reaches the file
            ' length.
            System.Array.Copy(m_CommData, m_CommDataCount, data, 0, size)
            m_CommDataCount = m_CommDataCount + size

            '処理成功
            GetSndSpEqWriteData = True
        Catch ex As Exception
        End Try


    End Function

    ''' <summary>
    ''' Gives up on the current candidate, then either opens the next one and tests it, or ends the
    ''' search with COM_NG once the list is exhausted.
    ''' </summary>
    Private Sub AutoCommSettingNext()

        ' Closed first, so the next candidate, which may be the same port at another baud rate,
        ' can be reopened.
        CloseCommPort()

        m_AutoSettingCount = m_AutoSettingCount + 1

        'プログレスバーアップ
        CType(CommA9k.FormSetting, FormCommWizard).progressbar.Value = m_AutoSettingCount

        '次のポートへのカウンタ
        m_ComPortCount = m_ComPortCount + 1

        ' After the last candidate fails, the search reports COM_NG and returns to idle.
        If m_ComPortCount >= m_AutoSettingList.Count Then

            m_Proc = enumProc.PROC_IDLE

            CommA9k.OnAutoCommSettingEnd(COM_NG)

        Else

            Dim setting As AutoSetting

            setting = CType(m_AutoSettingList.Item(m_ComPortCount), AutoSetting)
            ' The driver keeps its current data bits, parity and stop bits; only the port and baud
            ' rate change between candidates.
            Call SetCommPort(setting.PortName, GetBaudrate(setting.Baudrateno), _
                                CommDrv.GetBitSize, CommDrv.GetParity, CommDrv.GetStopBit)
            OpenCommPort()

            'リクエスト送信
            ReqAutoCommSettingStart()

            'タイマー開始
            SetTimer(RCV_TIMEOUT_AUTO_SETTING)

        End If

    End Sub

    ''' <summary>
    ''' Lists every port and baud pair to try, starting with the saved port at its saved baud index
    ''' when that port exists. Port indexes then continue in order, wrapping at COM_PORT_IDX_MAX.
    ''' Only names found by SerialPort.GetPortNames are added.
    ''' </summary>
    Private Sub InitAutoCommSetting()

        Dim ComNo As Integer
        Dim Baudrate As Integer
        Dim itemString As String
        Dim ports() As String

        Dim starts As Integer
        Dim startb As Integer

        ' When the saved port is missing, the search starts at port index 0 and baud index 0.
        starts = 0
        startb = 0


        Try

            '現在PORT Listの取得
            '　　参考：SerialPort.GetPortNames()：指定されたシリアル ポート名の配列を返します。
            ports = SerialPort.GetPortNames()

            '現在選択されているポートを最初に試す
            If Array.IndexOf(ports, ModuleCommon.GetCommComNo(m_SetData.Comm.PortNo)) >= 0 Then
                starts = m_SetData.Comm.PortNo
                startb = m_SetData.Comm.Baudrate
            End If

            ' Rebuilt on every search, so ports added or removed since the last search are taken
            ' into account.
            m_AutoSettingList = New ArrayList

            ComNo = starts

            ' The loop stops when the port index wraps back to starts, so each index is visited
            ' exactly once.
            Do

                Baudrate = startb

                '一旦文字列の状態でアイテムを取り出す
                itemString = ModuleCommon.GetCommComNo(ComNo)

                '↓取り出してきたアイテムがポート一覧に合致するかを調べる
                If Array.IndexOf(ports, itemString) >= 0 Then

                    'ピックアップポートに登録していく（ボーレートは高い方から一巡）
                    Do
                        ' Five entries per present port. Starting at index 2 gives 2, 1, 0, 4, 3,
                        ' and starting at 4 gives 4, 3, 2, 1, 0.
                        m_AutoSettingList.Add(New AutoSetting(itemString, Baudrate))

                        If Baudrate = 0 Then
                            Baudrate = 4
                        Else
                            Baudrate = Baudrate - 1
                        End If
                    Loop While Baudrate <> startb

                End If

                '2ポート目以降は最高速から試す
                startb = 4

                ' Only the first port uses its saved baud index; startb is 4 for every later port.
                ComNo = ComNo + 1
                If ComNo > COM_PORT_IDX_MAX Then
                    ComNo = 0
                End If

            Loop While ComNo <> starts

            ' One progress step per candidate; AutoCommSettingNext advances the bar by one for
            ' each failed candidate.
            CType(CommA9k.FormSetting, FormCommWizard).progressbar.MaxValue = m_AutoSettingList.Count

        Catch ex As Exception
            ' On an exception the list may be Nothing or incomplete; AutoCommSetting checks for
            ' Nothing and for an empty list.
            MsgBox(ex.Message)

        Finally

        End Try


    End Sub

    ''' <summary>
    ''' Maps the indexes 0 to 4 to rates from 9600 to 115200; any other index gives 0.
    ''' </summary>
    Private Function GetBaudrate(ByVal idxBaudrate As Integer) As Integer
        Dim Baudrate As Integer
        Select Case idxBaudrate
            Case 0
                Baudrate = 9600
            Case 1
                Baudrate = 19200
            Case 2
                Baudrate = 38400
            Case 3
                Baudrate = 57600
            Case 4
                Baudrate = 115200
        End Select

        GetBaudrate = Baudrate

    End Function


#End Region

#Region "ファイルの読み書きの下請け"

    Private Function ReadEepFile() As Boolean
        '入力したデータはm_CommDataと同じ配列にして返還される
        '配列データをそのまま流す仕様

        'リストアファイル読込み
        ReadEepFile = False


        ' m_CommDataSize receives the file length, which bounds the restore writes.
        ReadEepFile = ReadBinaryFile(m_RestoreFilePath, m_CommData, m_CommDataSize)

    End Function


    Private Function WriteEepFile() As Boolean
        WriteEepFile = False

        ' Writes the first m_CommDataSize bytes, which is the slot-by-slot image built by
        ' SetRcvEepReadData.
        WriteEepFile = WriteBinaryFile(m_BackUpFilePath, m_CommData, m_CommDataSize)


    End Function
#End Region

#Region "バイナリファイル読み書き関数"

    ''' <summary>
    ''' Reads the whole file in blocks of up to 1024 bytes. data must be at least as large as the
    ''' file; the callers pass 327680-byte buffers.
    ''' </summary>
    Private Function ReadBinaryFile(ByVal fileName As String, ByRef data() As Byte, ByRef size As Integer) As Boolean
        'バイナリファイルを読込み

        ReadBinaryFile = False

        Dim strm As System.IO.FileStream = Nothing
        Dim strmlen As Integer = 0
        ' A temporary block buffer; each block read is copied into data at the running total
        ' sumLen.
        Dim data2(1024) As Byte
        Dim readLen As Integer = 0
        Dim sumLen As Integer = 0
        Dim start As Integer = 0

        ' An empty file skips the loop and returns True with size 0.
        Try
            'ファイルオープン
            strm = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            'サイズを求める
            strmlen = strm.Length
            'データがなくなるまで読む
            While (strmlen > 0)
                'データ読み込み
                readLen = strm.Read(data2, start, Math.Min(1024, strmlen))
                Array.Copy(data2, 0, data, sumLen, readLen)
                strmlen = strmlen - readLen
                sumLen = sumLen + readLen

            End While

        Catch ex As Exception
            ' size keeps its previous value on failure.
            Return False

        Finally
            'ファイルクローズ
            If strm IsNot Nothing Then
                strm.Close()
            End If
        End Try

        ' Errors while opening or reading are caught and give False. size is the number of bytes
        ' read.
        size = sumLen
        Return True

    End Function

    ''' <summary>
    ''' Returns True only when the stream was created and all size bytes were written without an
    ''' exception.
    ''' </summary>
    Private Function WriteBinaryFile(ByVal fileName As String, ByVal data() As Byte, ByVal size As Integer) As Boolean
        'バイナリファイルを書込み
        '既存ファイルは上書き

        WriteBinaryFile = False
        Dim strm As System.IO.FileStream = Nothing
        WriteBinaryFile = True

        Try

            ' FileMode.Create truncates an existing file, so a failed write after this point can
            ' leave the file empty.
            strm = New System.IO.FileStream(fileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            'バイナリファイル　作成
            strm.Write(data, 0, size)

            '成功した場合
            WriteBinaryFile = True

        Catch ex As Exception

            WriteBinaryFile = False

        Finally
            'ファイルクローズ
            If strm IsNot Nothing Then
                strm.Close()
            End If
        End Try
    End Function

#End Region

#Region "キャンセル処理下請け"

    ''' <summary>
    ''' Reports COM_CANCEL to the callback that belongs to the mode interrupted by CommCancel. Both
    ''' the cancel answer and the cancel timeout end here.
    ''' </summary>
    Private Sub CancelEnd()
        'キャンセル終了処理

        Select Case m_PreCancelProc

            Case enumProc.PROC_BACKUP

                CommA9k.OnBackupEnd(COM_CANCEL)

            Case enumProc.PROC_RESTORE

                CommA9k.OnRestoreEnd(COM_CANCEL)

            Case enumProc.PROC_RESTORE_SPEQ

                CommA9k.OnRestoreEnd(COM_CANCEL)

            Case enumProc.PROC_RESTORE_SCENE

                CommA9k.OnRestoreEnd(COM_CANCEL)

        End Select

        ' m_PreCancelProc is not cleared; the next CommCancel overwrites it before any use.
        m_Proc = enumProc.PROC_IDLE

    End Sub

    ''' <summary>
    ''' Asks the device to stop with request &amp;H60 and waits 5000 ms for &amp;H61. Retries are
    ''' disabled, so either the answer or the timeout reaches CancelEnd.
    ''' </summary>
    Private Sub SndCancelReq()

        'キャンセルリクエスト送信
        'ローカル変数の宣言
        Dim cmdData As ClassCommCmdData '送信データ格納用変数

        cmdData = New ClassCommCmdData

        'リトライコマンドの設定
        m_WaitRecvCmd = &H61

        'cmdDataへの代入
        With cmdData

            .Command = &H60
            .Length = &H8
            .Status = 0 '一旦0
            .FreeData = 0 '一旦0

        End With

        'データの送信
        '送信リトライ用に保管
        System.Array.Clear(m_RetryData, 0, m_RetryData.Length)
        ' The retry data is cleared and its size set to 0; with m_RetryCounter at 2, ComTimeOut
        ' never resends anything.
        m_RetryDataSize = 0

        'キャンセルのリトライについては、行わない
        m_RetryCounter = 2

        'リトライコマンドの設定
        m_WaitRecvCmd = &H61
        CommDrv.SendData(cmdData.Packet, cmdData.Length)

        ' When this wait expires, ComTimeOut goes straight to CancelEnd, because the counter is
        ' already at its limit.
        SetTimer(CANCEL_RCV_TIMEOUT)

    End Sub

#End Region

#End Region

End Class
