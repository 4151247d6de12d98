''' <summary>
''' Lets the user pick a firmware file and sends it to the m_FirmUpdate object over a serial port,
''' with a modal progress dialog shown while the update runs. The update object reports back through
''' three events wired in the constructor. Messages are appended to the list box, and percentages go
''' to the progress dialog while it is visible. The completion status is turned into a resource
''' error message before the progress dialog is closed. Start is enabled only while the text box
''' holds the path of an existing file, and cancelling the progress dialog forwards to the update
''' object's cancel call.
''' </summary>
Public Class FormFirmUpdate
	Private m_FirmUpdate As New ClassFirmUpdate
	Private m_ProgressDlg As FormProgress = Nothing

#Region "Form Method"

	''' <summary>
	''' ファームアップデートフォーム：初期化
	''' </summary>
	''' <remarks></remarks>
	Public Sub New()

		' この呼び出しはデザイナで必要です。
		InitializeComponent()

		' InitializeComponent() 呼び出しの後で初期化を追加します。
		InitFormControls()

		'イベント処理登録
		AddHandler m_FirmUpdate.FirmUpdateMessage, AddressOf FirmUpdateMessage
		AddHandler m_FirmUpdate.FirmUpdateProgress, AddressOf FirmUpdateProgress
		AddHandler m_FirmUpdate.FirmUpdateComplete, AddressOf FirmUpdateComplete

	End Sub

	''' <summary>
	''' 開く/フォルダ選択/参照クリックイベント
	''' </summary>
	''' <param name="sender">イベントを発生させたオブジェクト</param>
	''' <param name="e">イベントデータ</param>
	''' <remarks></remarks>
	Private Sub ButtonBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
		Dim sTitle As String = My.Resources.Key_FileOpenDialogFirmware
		Dim sFilterKey As String = My.Resources.Key_FileFirmwareUpdateFilter
		Dim sResPath As String
		' An empty result leaves the current path untouched.
		sResPath = ShowOpenDialog(sTitle, sFilterKey, Me)
		If sResPath <> "" Then
			' Setting the text raises TextChanged, which decides whether Start becomes enabled.
			TextBoxDownloadFile.Text = sResPath			' ダウンロードファイルセット
		End If
	End Sub

	''' <summary>
	''' ファームアップデート：スタートクリック
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e" ></param>
	''' <remarks></remarks>
	Private Sub ButtonStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonStart.Click
		' Disabled first so the update cannot be started twice while this handler runs; both exit
		' paths re-enable it.
		ButtonStart.Enabled = False

		ListBoxMessage.Items.Clear()

		' 入力ファイル名のﾁｪｯｸ
		If String.IsNullOrEmpty(TextBoxDownloadFile.Text) Then
			Dim sMsg As String = My.Resources.Key_FirmupInputErr
			MessageBox.Show(sMsg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			ButtonStart.Enabled = True
			Exit Sub
		End If

		' ポート設定をする
		m_FirmUpdate.PortName = String.Format("COM{0}", m_SetData.Comm.PortNo + 1)
		' The port name adds one to the stored port number, so PortNo 2 gives "COM3"; the baud
		' rate is fixed at 57600.
		m_FirmUpdate.BaudRate = 57600

		' ファームアップデートスタート
		m_FirmUpdate.FirmwareUpdate(TextBoxDownloadFile.Text)

		'プログレスダイアログ表示
		If m_ProgressDlg Is Nothing Then m_ProgressDlg = New FormProgress(False)
		m_ProgressDlg.MinValue = 0
		m_ProgressDlg.MaxValue = 100
		m_ProgressDlg.Value = 0
		m_ProgressDlg.ButtonCancel.Visible = False
		AddHandler m_ProgressDlg.ProgressCancel, AddressOf ProgressCancel
		' Kept in a local because FirmUpdateComplete sets the field to Nothing while ShowDialog is
		' still blocking here.
		Dim dlg As FormProgress = m_ProgressDlg
		' Blocks until FirmUpdateComplete calls FormClose on the dialog.
		dlg.ShowDialog()
		dlg.Dispose()

		ButtonStart.Enabled = True
	End Sub

	''' <summary>
	''' ファームアップデート：閉じる
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e" ></param>
	''' <remarks></remarks>
	Private Sub ButtonClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
		Me.Close()
	End Sub

	''' <summary>
	''' ダウンロードファイル入力：変更
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e" ></param>
	''' <remarks></remarks>
	Private Sub TextBoxDownloadFile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxDownloadFile.TextChanged
		Dim tb As TextBox = DirectCast(sender, TextBox)
		' Both checks are needed: an empty or missing path keeps Start disabled.
		If Not String.IsNullOrEmpty(tb.Text) AndAlso IO.File.Exists(tb.Text) Then
			ButtonStart.Enabled = True
		Else
			ButtonStart.Enabled = False
		End If
	End Sub

	'-----------------------------------------------------------------------------
	'フォームオブジェクト
	'-----------------------------------------------------------------------------
	''' <summary>
	''' フォームオブジェクトの初期化
	''' </summary>
	''' <remarks></remarks>
	Private Sub InitFormControls()
		'最大サイズ固定
		If Me.Width > SCREEN_WIDTH Then
			' The form is clamped to the screen size and moved to the edge so it fits.
			Me.Width = SCREEN_WIDTH
			Me.Left = 0
		End If
		If Me.Height > SCREEN_HEIGHT Then
			Me.Height = SCREEN_HEIGHT
			Me.Top = 0
		End If

		Me.Text = My.Resources.Key_TitleFirmUpload

		'各コントロールのテキスト
		ButtonBrowse.Text = My.Resources.Key_ButtonBrowse
		ButtonStart.Text = My.Resources.Key_ButtonStart
		ButtonClose.Text = My.Resources.key_ButtonClose
		GroupBoxDownloadFile.Text = My.Resources.Key_FirmwareDownloadFile
		GroupBoxMessage.Text = My.Resources.Key_FirmwareMessage

		TextBoxDownloadFile.Text = ""

		'スタートボタン: 操作禁止
		ButtonStart.Enabled = False
	End Sub
#End Region

#Region "Firmware Updateイベント"
	Public Sub FirmUpdateMessage(ByVal sender As Object, ByVal sts As Boolean, ByVal msg As String)
		ListBoxMessage.Items.Add(msg)
	End Sub

	Public Sub FirmUpdateProgress(ByVal sender As Object, ByVal progress As Integer)
		' Ignores progress when no dialog exists or it is not yet shown.
		If m_ProgressDlg IsNot Nothing AndAlso m_ProgressDlg.Visible Then
			m_ProgressDlg.Value = progress
		End If
	End Sub

	Public Sub FirmUpdateComplete(ByVal sender As Object, ByVal status As ClassFirmUpdate.enumFIRMUPSTATUS)
		Dim errs As String = ""
		Dim mboxIcon As MessageBoxIcon = MessageBoxIcon.Exclamation

		Select Case status
			Case ClassFirmUpdate.enumFIRMUPSTATUS.Normal
				'Nop
			Case ClassFirmUpdate.enumFIRMUPSTATUS.PortOpenError '// ポートオープン時のエラー
				errs = My.Resources.Key_FirmupPortOpenErr
			Case ClassFirmUpdate.enumFIRMUPSTATUS.FirmReadError '// ファーム読込みエラー
				errs = My.Resources.Key_FirmupReadErr
			Case ClassFirmUpdate.enumFIRMUPSTATUS.DataSendError '// ファーム書込み時のＩＮＴ１応答エラー
				errs = My.Resources.Key_FirmupSendErr
			Case ClassFirmUpdate.enumFIRMUPSTATUS.NoResponse '// ROMデータクリア時、スレーブからの応答無し
				errs = My.Resources.Key_FirmupNoResponse
			Case ClassFirmUpdate.enumFIRMUPSTATUS.RomClearRequestError '// ROMデータクリア時、スレーブの異常応答
				errs = My.Resources.Key_FirmupRomClrReqErr
			Case ClassFirmUpdate.enumFIRMUPSTATUS.RomClearError '// ROMデータクリア終了時、スレーブの異常応答
				errs = My.Resources.Key_FirmupRomClrErr
			Case ClassFirmUpdate.enumFIRMUPSTATUS.RomWriteRequestError '// ROMデータ書込指令応答エラー
				errs = My.Resources.Key_FirmupRomWriteReqErr
			Case ClassFirmUpdate.enumFIRMUPSTATUS.RomWriteError '// ROMデータ書込み時、スレーブの異常応答
				errs = My.Resources.Key_FirmupRomWriteErr
			Case ClassFirmUpdate.enumFIRMUPSTATUS.RomVerifyError '// ROMデータベリファイ完了時のエラー応答
				errs = My.Resources.Key_FirmupRomVerifyErr
			Case ClassFirmUpdate.enumFIRMUPSTATUS.UserCanceled
				' A user cancel returns here, so no message is shown and the progress dialog is
				' neither closed nor released by this handler.
				Return
		End Select

		' Normal leaves errs empty, so no message box appears.
		If Not String.IsNullOrEmpty(errs) Then
			MessageBox.Show(errs, Me.Text, MessageBoxButtons.OK, mboxIcon)
		End If

		'プログレス閉じる
		If m_ProgressDlg IsNot Nothing Then
			m_ProgressDlg.FormClose()
			' Clearing the field makes the next Start create a fresh FormProgress, since the old
			' one is disposed after ShowDialog returns.
			m_ProgressDlg = Nothing
		End If
	End Sub

	''' <summary>
	''' プログレスクローズ
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Public Sub ProgressCancel(ByVal sender As Object, ByVal e As EventArgs)
		' ファームアップデートキャンセル
		m_FirmUpdate.FirmwareUpdateCancel()
	End Sub

#End Region

End Class
