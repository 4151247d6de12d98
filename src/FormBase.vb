' Main window of the settings editor: it lays out the editing panes, runs the menu commands, reads
' and writes settings files through CSaveData, and drives transfers with the unit through CommA9k.
' Form load creates m_SetData, loads the port settings from the registry, records a baseline that
' later "unsaved changes" checks compare against, and starts a timer that opens the start menu. A
' download (Backup) or an upload (Restore) opens the port, sets m_Communication and shows a modal
' progress dialog. The matching CommA9k end event then closes the dialog, closes the port and
' clears the flag. Adjustment sends work in a loop: Send starts it, and each ControlEnd OK calls
' SendData for the next item until nothing is left.
Option Explicit On

Imports System.IO
Imports Reso = A9000M2.My.Resources.Resources

Public Class FormBase
    ''' <summary>
    ''' Path of the settings file last opened or saved. An empty string means the data has no file
    ''' yet: Save then asks for a path, and UpdateTitle shows the bare title. Download resets it to
    ''' empty, because that data came from the unit.
    ''' </summary>
    Private m_SetFileName As String
    Private m_SelSlotIndex As Integer

    ''' <summary>
    ''' Adjustment items handed over by Send. SendData ends the send loop when Count is zero.
    ''' Otherwise it sends GetDataString and waits for ControlEnd, which calls SendData again on OK.
    ''' </summary>
    Private m_AdjustData As ClassAdjustsData
    ''' <summary>
    ''' One-shot timer started in form load. Its first tick turns it off and opens the start menu,
    ''' about two seconds after load.
    ''' </summary>
    Private m_timer As Timer
    ''' <summary>
    ''' Holds the start menu only while its modal dialog is open, and is Nothing otherwise.
    ''' StartBackup uses it to parent the progress dialog and to close the menu after a successful
    ''' download.
    ''' </summary>
    Private m_StartMenu As FormStartMenu

    ''' <summary>
    ''' Modal progress dialog for downloads and uploads. InitProgress replaces it before each
    ''' transfer, so other code must not keep a reference to an older instance.
    ''' </summary>
    Public progressbar As New FormProgress()

    Public SerialTestprogressbar As New FormSerialTest()

    ''' <summary>
    ''' Status of the last BackupEnd event. StartBackup reads it after the modal progress dialog
    ''' returns, to decide whether to close the start menu.
    ''' </summary>
    Private m_BackupStatus As enumCOMMRESULT


    ''' <summary>
    ''' Re-entry guard for PanelScroll_SizeChanged. Changing SplitContainer1.Dock inside that
    ''' handler can resize PanelScroll again. The flag makes those nested calls return at once until
    ''' the outer call has finished.
    ''' </summary>
    Private m_SizeChangedEventFlg As Boolean = False
    ''' <summary>
    ''' Win32 LockWindowUpdate. Passing a window handle stops drawing for that window, and passing 0
    ''' unlocks it again.
    ''' </summary>
    Public Declare Function LockWindowUpdate Lib "user32" (ByVal hwndLock As Integer) As Integer

    ''' <summary>
    ''' InitializeComponent must run first, because InitFormControls sets text on the menu items it
    ''' creates. InitCommEvents subscribes to the CommA9k events once for this form instance.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitFormControls()
        InitCommEvents()

    End Sub
    ''' <summary>
    ''' Startup order matters here. The data object must exist before the registry values are copied
    ''' into it, and the baseline snapshot must be taken before any editing. The pane controls must
    ''' be added before the window manager initialises its selection, and the minimum size is
    ''' measured only after the fixed size and layout are in place.
    ''' </summary>
    Private Sub FormBase_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim bResult As Boolean = True
        Dim nResult As Integer = 0

        m_SetFileName = ""

        ' GetRegistryCommInfo does nothing while m_SetData is Nothing, so the object is created
        ' and cleared before the stored port number and baud rate are loaded into it.
        m_SetData = New ClassSetData
        m_SetData.Clear()

        m_Connect = False
        m_Communication = False

        GetRegistryCommInfo()

        'VerUp2.00 起動時に一時ファイル削除
        DeleteTemporaryFile()

        ' Records the freshly cleared data as the "no edits" baseline. Closing, Open and Download
        ' call CheckSerializeSetDataNoEdit against it and ask for confirmation when it returns
        ' true.
        bResult = SerializeSetDataNoEdit(m_SetData)

        'ClockEvent start 2015.01.16
        m_timer = New Timer
        ' ClockEvent turns the timer off on its first tick, so the start menu opens only once.
        AddHandler m_timer.Tick, AddressOf ClockEvent
        m_timer.Interval = 2000
        m_timer.Enabled = True
        'ClockEvent end

        Me.Size = New Size(1024, 753)

        ' ウィンドウの自動生成
        AddUserControlToMainScreen()

        '2015/02/04 SM対策 Add start
        Preparation()
        '2015/02/04 SM対策 Add end

        'リモートセットアップウィザードで必要なコントロールを取得
        ClassWindowManager.GetInstance.SelUcInit()

        ' 初期メインフォームからの起動画面レイアウトが崩れないようにする 2013/11/18 Add
        SetMinFormSize()

        ' Gives the start menu singleton this form as its parent window before the timer can open
        ' a start menu.
        FormStartMenu.GetInstance.ParentWin = Me

        ' 2016/02/17 Add SplitContainerの固定部分をセット
        SetFixedPanel()

        Me.Activate()

    End Sub

    ''' <summary>
    ''' Cancel is set while a transfer runs, but the method continues and the prompts below still
    ''' appear. No later step sets Cancel back to False, so a running transfer always blocks the
    ''' close. The registry port settings are written on every path except an early exit after a
    ''' "No" answer to the scene-edit prompt.
    ''' </summary>
    Private Sub FormBase_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim bResult As Boolean = True

        Dim dlgResult As DialogResult
        Dim nWarnSub As Integer
        Dim bChange As Boolean = True

        '2014/12/05 通信中は終了しない Add
        If m_Communication Then
            e.Cancel = True
        End If

        ' The Yes and No branches do nothing here. The result is used only by the next check,
        ' where No cancels the close and any other answer lets the close go on to the next check.
        bChange = CheckEditingScenesData()
        If bChange Then
            nWarnSub = CInt(FormWarning.enumWarning.QUESTION_ClosingEdit)
            dlgResult = ShowWarning(nWarnSub, Me)
            If dlgResult = Windows.Forms.DialogResult.Yes Then
                'Save As...
            ElseIf dlgResult = Windows.Forms.DialogResult.No Then
                'Do nothing
            End If
        End If

        If bChange Then
            If dlgResult = Windows.Forms.DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
        End If


        ' Asks about unsaved settings only when the data differs from the last baseline. Any
        ' answer other than Yes cancels the close.
        bChange = CBool(CheckSerializeSetDataNoEdit(m_SetData))
        If bChange Then
            nWarnSub = CInt(FormWarning.enumWarning.QUESTION_Closing)
            dlgResult = ShowWarning(nWarnSub, Me)
            If Not dlgResult = Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
            End If
        End If

        ' Saves port number, baud rate and auto-connect to the registry so that
        ' GetRegistryCommInfo restores them at the next start. This runs even when an earlier
        ' check has set Cancel.
        SetRegistryCommInfo()
    End Sub

    Private Sub FormBase_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub

    ''' <summary>
    ''' Limits the form to the screen size plus a small border, 5 pixels wide and 10 high. When the
    ''' form is clipped, it moves to the left or top edge so that the whole clipped form stays
    ''' visible.
    ''' </summary>
    Private Sub InitFormControls()

        If Me.Width > SCREEN_WIDTH + 5 Then
            Me.Width = SCREEN_WIDTH + 5
            Me.Left = 0
        End If
        If Me.Height > SCREEN_HEIGHT + 10 Then
            Me.Height = SCREEN_HEIGHT + 10
            Me.Top = 0
        End If

        'OptimizedDoubleBuffer : ちらつきを抑える
        'AllPaintingInWmPaint : 背景を描画する
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        ' フォームタイトル設定
        Me.Text = Reso.Key_TitleBase

        ' メニュー表記
        MenuItemFile.Text = Reso.Key_MenuFile
        MenuItemStartMenu.Text = Reso.Key_MenuStartMenu
        MenuItemOpen.Text = Reso.key_MenuOpen
        MenuItemSave.Text = Reso.key_MenuSave
        MenuItemSaveAs.Text = Reso.key_MenuAltSave
        MenuItemExcelCsvFormat.Text = Reso.Key_MenuExcelCsvFormat
        MenuItemExit.Text = Reso.key_MenuExit
        MenuItemSetting.Text = Reso.Key_MenuSetting
        MenuItemInitialSettingWizard.Text = Reso.Key_MenuInitialSettingWizard
        MenuItemRemoteSettingWizard.Text = Reso.Key_MenuRemoteSettingWizard
        MenuItemModuleSetting.Text = Reso.Key_MenuModuleSetting
        MenuItemKeyLockSetting.Text = Reso.Key_MenuKeyLockSetting
        MenuItemCINSetting.Text = Reso.Key_MenuCINSetting
        MenuItemCOUTSetting.Text = Reso.Key_MenuCOUTSetting
        MenuItemPagingSetting.Text = Reso.Key_MenuPagingSetting
        MenuItemPagingVolumeSetting.Text = Reso.Key_MenuPagingVolumeSetting
        MenuItemInputPagingPrioritySetting.Text = Reso.Key_MenuInputPagingPrioritySetting
        MenuItemOption.Text = Reso.Key_MenuOption
        MenuItemUpdatingFirmware.Text = Reso.Key_MenuUpdateFirmware
        MenuItemCommunication.Text = Reso.key_MenuCommunication
        MenuItemDownload.Text = Reso.key_MenuDownload
        MenuItemUpload.Text = Reso.key_MenuUpload
        MenuItemUpdateAllData.Text = Reso.Key_MenuUpdateAllData
        MenuItemUpdateScene.Text = Reso.Key_MenuUpdateScene
        MenuItemSerialSettingWizard.Text = Reso.Key_MenuSerialSettingWizard
        MenuItemHelp.Text = Reso.key_MenuHelp
        MenuItemAbout.Text = Reso.key_MenuVersion


    End Sub


    ''' <summary>
    ''' Creates every pane once, hidden and at the origin. The three control collections are passed
    ''' to ClassWindowManager first. The rest of the code finds the scene control with UC_LEFT, the
    ''' fishbone mix with UC_MIDDLE_TOP, and all the bottom panes with UC_MIDDLE_BOTTON. It passes
    ''' strings equal to their type names, such as "UserControlVolIn". Only ShowWindow calls later
    ''' make a pane visible.
    ''' </summary>
    Private Sub AddUserControlToMainScreen()
        ' Call : フォームロード時
        ' Retn : なし
        ' Desc : 大分類のウィンドウを生成

        ClassWindowManager.GetInstance.m_oControlArea1 = Me.SplitContainer1.Panel1.Controls
        ClassWindowManager.GetInstance.m_oControlArea2 = Me.SplitContainer2.Panel1.Controls
        ClassWindowManager.GetInstance.m_oControlArea3 = Me.SplitContainer2.Panel2.Controls

        ' シーンリコール
        Dim oScene As New UserControlScene
        oScene.Location = New Point(0, 0)
        oScene.Visible = False
        Me.SplitContainer1.Panel1.Controls.Add(oScene)

        ' ファイッシュボーンミックス
        Dim oFishbone As New UserControlFishBoneMix
        oFishbone.Location = New Point(0, 0)
        oFishbone.Visible = False
        Me.SplitContainer2.Panel1.Controls.Add(oFishbone)

        ' VolIn
        Dim oVolIn As New UserControlVolIn
        oVolIn.Location = New Point(0, 0)
        oVolIn.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oVolIn)

        ' VolOut
        Dim oVolOut As New UserControlVolOut
        oVolOut.Location = New Point(0, 0)
        oVolOut.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oVolOut)

        ' eq in
        Dim oEqIn As New UserControlEqIn
        oEqIn.Location = New Point(0, 0)
        oEqIn.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oEqIn)

        ' eq out
        Dim oEqOut As New UserControlEqOut
        oEqOut.Location = New Point(0, 0)
        oEqOut.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oEqOut)

        ' comp in
        Dim oCompIn As New UserControlCompIn
        oCompIn.Location = New Point(0, 0)
        oCompIn.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oCompIn)

        ' comp out
        Dim oCompOut As New UserControlCompOut
        oCompOut.Location = New Point(0, 0)
        oCompOut.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oCompOut)

        ' delay
        Dim oDelay As New UserControlDelay
        oDelay.Location = New Point(0, 0)
        oDelay.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oDelay)

        ' gate
        Dim oGate As New UserControlGate
        oGate.Location = New Point(0, 0)
        oGate.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oGate)

        ' ansign
        Dim oAnsing As New UserControlAn
        oAnsing.Location = New Point(0, 0)
        oAnsing.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oAnsing)

        ' 1008myr MIC/LINEの優先設定
        ' zoneprior
        Dim oZp As New UserControlZp
        oZp.Location = New Point(0, 0)
        oZp.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oZp)

        ' cross point
        Dim oCross As New UserControlCrossPoint
        oCross.Location = New Point(0, 0)
        oCross.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oCross)

        ' ページング
        ' pagingVol

        Dim oPagingVol As New UserControlPagingVol
        oPagingVol.Location = New Point(0, 0)
        oPagingVol.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oPagingVol)

        ' page
        Dim oPage As New UserControlPaging
        oPage.Location = New Point(0, 0)
        oPage.Visible = False
        ' Only the paging pane is docked to fill Panel2. The other bottom panes keep their
        ' designed size at the top-left corner.
        oPage.Dock = DockStyle.Fill
        Me.SplitContainer2.Panel2.Controls.Add(oPage)

        ' pagingInput
        Dim oPagingInput As New UserControlPagingInput
        oPagingInput.Location = New Point(0, 0)
        oPagingInput.Visible = False
        Me.SplitContainer2.Panel2.Controls.Add(oPagingInput)


    End Sub

    ' 初期メインフォームからの起動画面レイアウトが崩れないようにする関数の追加 2013/11/18 Add
    Private Sub SetMinFormSize()
        Dim nHeight As Integer = 0
        Dim nWidth As Integer = 0

        nHeight = 0
        nWidth = 0

        nHeight = Me.Height - SplitContainer2.Panel2.Height
        nWidth = Me.Width - SplitContainer2.Width

        Me.MinimumSize = New Size(nWidth, nHeight)

    End Sub

    ' 2016/02/17 Add 固定パネルをセット
    Private Sub SetFixedPanel()
        ' FixedPanel Panel1 keeps the first panel of each splitter at its size while the form
        ' resizes. Any extra or lost space goes to Panel2, that is to the right-hand and bottom
        ' panes.
        SplitContainer1.FixedPanel = FixedPanel.Panel1
        SplitContainer2.FixedPanel = FixedPanel.Panel1
    End Sub

    ''' <summary>
    ''' Shows the start menu modally and keeps it in m_StartMenu until it closes. While it is open,
    ''' StartBackup shows its progress dialog over the menu and can close the menu after a
    ''' successful download.
    ''' </summary>
    Private Sub ShowFormStartMenu()
        ' Retn : なし
        ' Desc : スタートメニュー画面を表示
        '        2014/06/13  追加


        Dim oFormStartMenu As FormStartMenu = New FormStartMenu()
        m_StartMenu = oFormStartMenu
        With oFormStartMenu
            .ShowDialog(Me)
        End With
        oFormStartMenu.Dispose()
        m_StartMenu = Nothing
    End Sub
    ''' <summary>
    ''' Records the current settings with SerializeSetData before the wizard starts. It sets
    ''' m_ModuleSetting to INITWIZARD and m_InitWizardFrom to MENU before the call, so both are in
    ''' place when StartInitWizard runs with m_SetData.
    ''' </summary>
    Private Sub ShowFormInitWizard()
        ' Retn : なし
        Dim bResult As Boolean = True

        bResult = SerializeSetData(enumSetDataSaveType.SETDATA)

        m_ModuleSetting = enumModuleSetting.INITWIZARD
        m_InitWizardFrom = enumInitWizardFrom.MENU
        FormInitWizard.StartInitWizard(m_SetData, Me)

    End Sub

    ''' <summary>
    ''' Sets m_ModuleSetting to MODULESETTING, which differs from the INITWIZARD value set by the
    ''' wizard path, and then shows the dialog modally and disposes it.
    ''' </summary>
    Private Sub ShowFormModuleSetting()
        ' Retn : なし
        ' Desc : モジュール設定を表示

        Dim oFormModuleSetting As FormModuleSetting = New FormModuleSetting()

        m_ModuleSetting = enumModuleSetting.MODULESETTING

        With oFormModuleSetting
            .ShowDialog(Me)
        End With

        oFormModuleSetting.Dispose()

    End Sub

    Private Sub ShowFormKeyLock()
        ' Retn : なし
        ' Desc : キーロック設定

        Dim oFormkeyLock As FormKeyLock = New FormKeyLock()

        With oFormkeyLock
            .ShowDialog(Me)
        End With

        oFormkeyLock.Dispose()

    End Sub

    ''' <summary>
    ''' Does nothing, with no message, when CheckSetModule returns False.
    ''' </summary>
    Private Sub ShowFormCin()
        ' Retn : なし
        ' Desc : Cin設定

        If m_SetData.CheckSetModule = False Then
            Exit Sub
        End If

        Dim oFormCin As FormCin = New FormCin()

        With oFormCin
            .ShowDialog(Me)
        End With

        oFormCin.Dispose()

    End Sub

    ''' <summary>
    ''' Same rule as the CIN setting: the COUT dialog opens only when CheckSetModule returns True.
    ''' </summary>
    Private Sub ShowFormCout()
        ' Retn : なし
        ' Desc : COUT設定

        If m_SetData.CheckSetModule = False Then
            Exit Sub
        End If

        Dim oFormCout As FormCout = New FormCout()

        With oFormCout
            .ShowDialog(Me)
        End With

        oFormCout.Dispose()

    End Sub

    Private Sub ShowFormFirmUpdate()
        ' Retn : なし
        ' Desc : ファームアップデートのフォーム起動

        Dim oFormFirmUpdate As FormFirmUpdate = New FormFirmUpdate()
        With oFormFirmUpdate
            .ShowDialog(Me)
        End With
        oFormFirmUpdate.Dispose()

    End Sub

    ''' <summary>
    ''' Writes PortNo, Baudrate and ConnectAuto under the current user's key, creating the key first
    ''' if it is missing. Any failure shows a message box and is not thrown on, so closing can
    ''' continue.
    ''' </summary>
    Private Sub SetRegistryCommInfo()

        ' 2013/09/28 例外処理追加
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim RegName As String = "HKEY_CURRENT_USER\SOFTWARE\\MELDARIA\\A9000M2\\"

        Try
            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\\MELDARIA\\A9000M2\\")
            My.Computer.Registry.SetValue(RegName, "PortNo", m_SetData.Comm.PortNo)
            My.Computer.Registry.SetValue(RegName, "Baudrate", m_SetData.Comm.Baudrate)
            My.Computer.Registry.SetValue(RegName, "ConnectAuto", m_ConnectAuto)
        Catch ex As Exception
            MsgBox("ERROR:SetRegistryCommInfo " & ex.Message)
        End Try
    End Sub

    ' レジストリから通信情報を取得
    Private Sub GetRegistryCommInfo()

        ' 2013/09/28 例外処理追加
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim RegName As String = "HKEY_CURRENT_USER\SOFTWARE\\MELDARIA\\A9000M2\\"

        Try
            If My.Computer.Registry.GetValue(RegName, "PortNo", Nothing) IsNot Nothing Then
                m_SetData.Comm.PortNo = CInt(My.Computer.Registry.GetValue(RegName, "PortNo", Nothing))
            End If
            If My.Computer.Registry.GetValue(RegName, "Baudrate", Nothing) IsNot Nothing Then
                m_SetData.Comm.Baudrate = CInt(My.Computer.Registry.GetValue(RegName, "Baudrate", Nothing))
            End If

            If My.Computer.Registry.GetValue(RegName, "ConnectAuto", Nothing) IsNot Nothing Then
                m_ConnectAuto = CBool(My.Computer.Registry.GetValue(RegName, "ConnectAuto", Nothing))
            End If
        Catch ex As Exception
            MsgBox("ERROR:GetRegistryCommInfo " & ex.Message)
        End Try

    End Sub

    Private Sub MoveToDesktopCenter()

        ' ワークエリアの中央を算出する 
        Dim rect As Rectangle = _
            Screen.FromRectangle(Me.DesktopBounds).WorkingArea

        ' フォームとワークエリアのサイズを取得 
        Dim sub_size As Size = rect.Size - Me.Size

        ' ワークエリア内に画面が収まるように 
        Dim x As Integer = rect.Left + sub_size.Width \ 2
        Dim y As Integer = rect.Top + sub_size.Height \ 2

        Me.SetDesktopLocation(x, y)

    End Sub

    ''' <summary>
    ''' Called during form load before SelUcInit, so the remote wizard singleton is prepared before
    ''' the window manager collects its controls.
    ''' </summary>
    Private Sub Preparation()
        FormRmWizard.Instance.Preparation()
    End Sub

#Region "スクロールバーのサイズ変更時の処理"
    ' 2013/09/25 Add

    ''' <summary>
    ''' パネルのセル幅を本体のサイズに合わせて変更する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PanelScroll_SizeChanged(sender As Object, e As EventArgs) Handles PanelScroll.SizeChanged
        Dim nHeight As Integer = 0
        Dim nWidth As Integer = 0


        nHeight = Me.Size.Height
        nWidth = Me.Size.Width

        ' Nested SizeChanged events, raised by the Dock changes below, return here without locking
        ' or resetting anything.
        If m_SizeChangedEventFlg Then
            Exit Sub
        End If

        m_SizeChangedEventFlg = True
        ' Drawing is locked before the Dock changes so that the panes are not painted in between
        ' layouts. LockWindowUpdate(0) below releases the lock.
        LockWindowUpdate(PanelScroll.Handle.ToInt32)
        LockWindowUpdate(SplitContainer1.Handle.ToInt32)
        LockWindowUpdate(SplitContainer1.Panel1.Handle.ToInt32)       ' 2013/10/22 Add
        LockWindowUpdate(SplitContainer1.Panel2.Handle.ToInt32)       ' 2013/10/22 Add
        LockWindowUpdate(SplitContainer2.Panel1.Handle.ToInt32)       ' 2013/10/22 Add
        LockWindowUpdate(SplitContainer2.Panel2.Handle.ToInt32)       ' 2013/10/22 Add

        If nWidth > 1024 Or nHeight > 780 - MenuStrip1.Size.Height Then      '2013/11/20 Add
            If nWidth > 1024 And nHeight > 780 - MenuStrip1.Size.Height Then      '2013/11/20 Add
                If SplitContainer1.Dock <> DockStyle.Fill Then
                    SplitContainer1.Dock = DockStyle.Fill
                End If
            ElseIf nWidth > 1024 Then
                If SplitContainer1.Dock <> DockStyle.Top Then
                    SplitContainer1.Dock = DockStyle.Top
                End If
            ElseIf nHeight > 780 - MenuStrip1.Size.Height Then      '2013/11/20 Add
                If SplitContainer1.Dock <> DockStyle.Left Then
                    SplitContainer1.Dock = DockStyle.Left
                End If
            End If
        Else
            If SplitContainer1.Dock <> DockStyle.None Then
                SplitContainer1.Dock = DockStyle.None
            End If
        End If

        ' スクロールバーの位置を常に左上に戻す
        With PanelScroll
            ' Scrolls back to the top-left after each layout change, then unlocks drawing and
            ' clears the re-entry flag in that order.
            .AutoScrollPosition = New Point(0, 0)
            LockWindowUpdate(0)
            m_SizeChangedEventFlg = False
        End With


    End Sub

    ''' <summary>
    ''' SplitContainerの位置が変わったときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SplitContainer1_Move(sender As Object, e As EventArgs) Handles SplitContainer1.Move

    End Sub

#End Region


    ''' <summary>
    ''' ResizeBegin turns AutoScroll off for the length of a border drag. Here it is turned back on
    ''' and the view returns to the top-left, so scrollbars are worked out once for the final size.
    ''' </summary>
    Private Sub FormBase_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        PanelScroll.AutoScroll = True
        PanelScroll.AutoScrollPosition = New Point(0, 0)

    End Sub

    Private Sub FormBase_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        PanelScroll.AutoScroll = False
    End Sub

    ''' <summary>
    ''' The timer is turned off before the modal start menu opens. ShowDialog keeps handling
    ''' messages, so a timer still running would tick again and open a second start menu.
    ''' </summary>
    Public Sub ClockEvent(sender As Object, e As EventArgs)
        m_timer.Enabled = False

        ShowFormStartMenu()

    End Sub

    ''' <summary>
    ''' Shows the default panes: scene recall on the left, the fishbone mix at the top and input
    ''' volume at the bottom. The fishbone mix receives m_SetData before it is shown. The Boolean
    ''' results of GetUserControl are not checked, so all three controls must already have been
    ''' registered by AddUserControlToMainScreen.
    ''' </summary>
    Public Sub Start()
        Dim nFlag As Boolean = False

        Dim coTempControl As Control = Nothing

        '2014/10/20 Scene nothing修正
        Dim oScene As UserControlScene = Nothing
        Dim oFishbone As UserControlFishBoneMix = Nothing
        Dim oVolIn As UserControlVolIn = Nothing

        nFlag = ClassWindowManager.GetInstance().GetUserControl("UserControlScene", CInt(ClassWindowManager.enumUcIndex.UC_LEFT), oScene)
        nFlag = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_TOP), oFishbone)
        nFlag = ClassWindowManager.GetInstance().GetUserControl("UserControlVolIn", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), oVolIn)

        '2015/01/25 Add
        oFishbone.SetData = m_SetData

        oVolIn.Visible = False

        ClassWindowManager.GetInstance.ShowWindow("UserControlScene", ClassWindowManager.enumUcIndex.UC_LEFT)
        ClassWindowManager.GetInstance.ShowWindow("UserControlFishBoneMix", ClassWindowManager.enumUcIndex.UC_MIDDLE_TOP)
        'VerUp1.08 Zone Number 表示の削除
        oVolIn.UpdateNoChDisplay()
        ClassWindowManager.GetInstance.ShowWindow("UserControlVolIn", ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON)

    End Sub
#Region "シーンアサイン用フォーム設定"
    ''' <summary>
    ''' These delegates let the methods below call themselves again on the UI thread through Invoke
    ''' when they are called from a communication thread.
    ''' </summary>
    Public Delegate Sub UpdateDisplayDelegate()

    Public Delegate Sub SetFormEnableDelegate()
    Public Delegate Sub AdjustFormEnableDelegate()
    Public Delegate Sub AdjustFormDisableDelegate()


    ''' <summary>
    ''' After a download, the data has no file name, so the title loses its file part and the next
    ''' Save asks for a path. The downloaded data becomes the new "no edits" baseline, and
    ''' SetPreEditScenesData records the scene state for later CheckEditingScenesData calls.
    ''' </summary>
    Public Sub UpdateDataAfterDownload()
        Dim bResult As Boolean = True

        If Me.InvokeRequired Then
            ' フォームのスレッド以外からのアクセスの場合
            Me.Invoke(New UpdateDisplayDelegate(AddressOf UpdateDataAfterDownload))
            Exit Sub
        End If

        m_SetFileName = ""
        UpdateTitle()
        UpdateDisplay()

        bResult = SerializeSetDataNoEdit(m_SetData)

        SetPreEditScenesData()
    End Sub
    ''' <summary>
    ''' Turns the main form back on from any thread. RestoreEnd calls it after an upload finishes or
    ''' fails.
    ''' </summary>
    Public Sub SetFormEnable()
        If Me.InvokeRequired Then
            Me.Invoke(New SetFormEnableDelegate(AddressOf SetFormEnable))
            Exit Sub
        End If

        Me.Enabled = True

    End Sub
    ''' <summary>
    ''' Turns back on the form given to Send as m_AdjustForm and restores its cursor. It is called
    ''' when the send loop ends, whether the loop succeeded or not.
    ''' </summary>
    Public Sub AdjustFormEnable()
        ' スレッドの違いをチェック
        If Me.InvokeRequired Then
            ' フォームのスレッド以外からのアクセスの場合
            Me.Invoke(New AdjustFormEnableDelegate(AddressOf AdjustFormEnable))
            Exit Sub
        End If

        m_AdjustForm.Cursor = Cursors.Default
        m_AdjustForm.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns off the form that asked for the adjustment and shows a wait cursor while each item is
    ''' sent. AdjustFormEnable undoes this.
    ''' </summary>
    Public Sub AdjustFormDesable()
        ' スレッドの違いをチェック
        If Me.InvokeRequired Then
            ' フォームのスレッド以外からのアクセスの場合
            Me.Invoke(New AdjustFormDisableDelegate(AddressOf AdjustFormDesable))
            Exit Sub
        End If

        m_AdjustForm.Cursor = Cursors.WaitCursor
        m_AdjustForm.Enabled = False

    End Sub

#End Region

    ''' <summary>
    ''' Returns 0 on success and 1 on a general failure. The callers treat 2 as a mode error and 3
    ''' as a version error, as returned by FromByteArray or ToSetData. An exception is swallowed,
    ''' and the last value of nReturn is returned, which is 1 if the failure came before parsing.
    ''' Download passes bA9000 = True to ReadAdjustment, while Open uses the default False.
    ''' </summary>
    Public Function ReadSetFile(sFilePath As String, Optional ByVal bA9000 As Boolean = False) As Integer
        Dim cBinData() As Byte
        Dim nReturn As Integer = 1
        Dim cSaveData As New CSaveData

        Try
            Dim oFileStream As New IO.FileStream(sFilePath, IO.FileMode.Open, IO.FileAccess.Read)
            ' The upper bound is Length - 1, so the array holds exactly the file's bytes. For
            ' example, a 512-byte file gives indexes 0 to 511. An empty file gives an empty array
            ' and reads nothing.
            ReDim cBinData(CInt(oFileStream.Length - 1L))
            oFileStream.Read(cBinData, 0, cBinData.Length)
            oFileStream.Close()

            ' The current data is cleared only once the file has been read, so a file that fails
            ' to read leaves the previous settings in m_SetData.
            nReturn = cSaveData.FromByteArray(cBinData)
            If nReturn = 0 Then
                m_SetData.Clear()
                cSaveData.ReadAdjustment(bA9000)
                nReturn = cSaveData.ToSetData(m_SetData)
            End If
            ' AdjustmentData runs even when parsing failed, so it then acts on the previous data
            ' that was left in place.
            m_SetData.AdjustmentData()
        Catch ex As Exception
        End Try

        ReadSetFile = nReturn

    End Function

    ''' <summary>
    ''' Returns 0 when the file was written, and 1 on a conversion failure, an empty byte array or
    ''' an exception. AdjustmentData changes the live m_SetData before the conversion, and
    ''' FileMode.Create replaces any existing file.
    ''' </summary>
    Public Function WriteSetFile(ByVal sFilePath As String) As Integer

        Dim cBinData() As Byte = Nothing
        Dim nReturn As Integer = 1
        Dim cSaveData As New CSaveData

        Try
            ' The file is opened only after the data has been built, so a failed conversion
            ' leaves an existing file as it was.
            m_SetData.AdjustmentData()
            nReturn = cSaveData.FromSetData(m_SetData)

            ' セッティングデータがリトルエンディアンの場合
            If nReturn = 0 Then
                cSaveData.WriteAdjustment()
                cBinData = cSaveData.ToByteArray()
                If cBinData Is Nothing Then
                    nReturn = 1
                End If
            End If
            If nReturn = 0 Then
                Using oFileStream As New IO.FileStream(sFilePath, IO.FileMode.Create, IO.FileAccess.Write)
                    oFileStream.Write(cBinData, 0, cBinData.Length)
                End Using
            End If

        Catch ex As Exception
            nReturn = 1
        End Try

        WriteSetFile = nReturn

    End Function

    ''' <summary>
    ''' Writes the bytes that WriteMixSceneData builds from m_SetData for scene sceneNo. It returns
    ''' that function's code, or 1 on an exception.
    ''' </summary>
    Public Function WriteSceneSetFile(ByVal sFilePath As String, ByVal sceneNo As Integer) As Integer

        Dim cMixSceneData() As Byte = Nothing
        Dim nReturn As Integer = 1

        Try

            Dim oFileStream As New IO.FileStream(sFilePath, IO.FileMode.Create, IO.FileAccess.Write)

            nReturn = WriteMixSceneData(sceneNo, cMixSceneData, m_SetData)
            If nReturn = 0 Then
                oFileStream.Write(cMixSceneData, 0, cMixSceneData.Length)
            End If
            oFileStream.Close()

        Catch ex As Exception
            nReturn = 1
        End Try

        WriteSceneSetFile = nReturn

    End Function

    ''' <summary>
    ''' spEqPresetNum is passed ByRef into WriteSpeakerEqData, so the caller gets back whatever
    ''' value it sets. The full upload passes that value on to CommA9k.SpEqPresetNum. The stream is
    ''' closed in Finally on every path.
    ''' </summary>
    Public Function WriteSpEqFile(ByVal sFilePath As String, ByRef spEqPresetNum As Integer) As Integer

        Dim cSpEqData() As Byte = Nothing
        Dim nReturn As Integer = 1
        Dim oFileStream As IO.FileStream = Nothing

        Try
            oFileStream = New IO.FileStream(sFilePath, IO.FileMode.Create, IO.FileAccess.Write)

            nReturn = WriteSpeakerEqData(cSpEqData, spEqPresetNum)
            If nReturn = 0 Then
                oFileStream.Write(cSpEqData, 0, cSpEqData.Length)
            End If
        Catch ex As Exception
            nReturn = 1
        Finally
            If Not oFileStream Is Nothing Then
                oFileStream.Close()
            End If
        End Try

        WriteSpEqFile = nReturn
    End Function


    ''' <summary>
    ''' Marks FORMBASE as the caller in m_StartMenuFrom before the menu opens, so the start menu can
    ''' tell this menu command apart from other ways of opening it.
    ''' </summary>
    Private Sub MenuItemStartMenu_Click(sender As Object, e As EventArgs) Handles MenuItemStartMenu.Click
        ' Retn : なし
        ' Desc : スタートメニューを起動

        m_StartMenuFrom = CInt(enumStartMenuFrom.FORMBASE)

        ShowFormStartMenu()
    End Sub

    ''' <summary>
    ''' Asks before discarding data that differs from the baseline, and stops on any answer but Yes.
    ''' An empty file name means the dialog was cancelled. On success, the path becomes the current
    ''' file name and the loaded data becomes the new baseline. Each error code shows its own
    ''' message, and unknown codes show the general read error.
    ''' </summary>
    Private Sub MenuItemOpen_Click(sender As Object, e As EventArgs) Handles MenuItemOpen.Click
        Dim bResult As Boolean = True

        Dim sFileName As String
        Dim sTemp As String

        bResult = CBool(CheckSerializeSetDataNoEdit(m_SetData))
        If bResult Then
            Dim nWarnSub As Integer = CInt(FormWarning.enumWarning.QUESTION_Open)

            If Not ShowWarning(nWarnSub, Me) = Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        sFileName = ShowOpenDialog(Reso.Key_FileOpenDialogSetDataTitle, Reso.Key_FileSetDataFilter, Me)
        If Not sFileName = "" Then
            ' 2016/01/20 変更による引数を追加
            Select Case ReadSetFile(sFileName)
                Case 0
                    m_SetFileName = sFileName
                    UpdateTitle()
                    UpdateDisplay()
                    bResult = SerializeSetDataNoEdit(m_SetData)
                    SetPreEditScenesData()
                Case 1
                    sTemp = Reso.key_MessageReadFileError
                    MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case 2
                    sTemp = Reso.key_MessageReadFileErrorMode
                    MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case 3
                    sTemp = Reso.key_MessageReadFileErrorVersion
                    MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Else
                    sTemp = Reso.key_MessageReadFileError
                    MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Writes to the current file, and asks for a path only when the data has none yet.
    ''' SettingVersion is set to 0 before every save. Only a successful write takes a new baseline
    ''' and updates the file name and title. A failed write keeps the old name and baseline.
    ''' </summary>
    Private Sub MenuItemSave_Click(sender As Object, e As EventArgs) Handles MenuItemSave.Click
        Dim bResult As Boolean = True
        Dim sFileName As String
        Dim sTemp As String

        If (m_SetFileName = "") Then
            sFileName = ShowSaveDialog(Reso.Key_FileSaveDialogSetDataTitle, Reso.Key_FileSetDataFilter, Me)
        Else
            sFileName = m_SetFileName
        End If

        If Not sFileName = "" Then
            m_SetData.SettingVersion = 0

            Select Case WriteSetFile(sFileName)
                Case 0
                    bResult = SerializeSetDataNoEdit(m_SetData)
                    m_SetFileName = sFileName
                    UpdateTitle()
                    UpdateDisplay()
                Case 1
                    sTemp = Reso.key_MessageWriteFileError
                    MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Else
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Always asks for a path, even when the data already has a file name. Otherwise it follows the
    ''' same steps as Save, with its own error message.
    ''' </summary>
    Private Sub MenuItemSaveAs_Click(sender As Object, e As EventArgs) Handles MenuItemSaveAs.Click
        Dim bResult As Boolean = True
        Dim sFileName As String
        Dim sTemp As String = ""

        sFileName = ShowSaveDialog(Reso.Key_FileSaveDialogSetDataTitle, Reso.Key_FileSetDataFilter, Me)
        If Not sFileName = "" Then
            m_SetData.SettingVersion = 0

            Select Case CBool(WriteSetFile(sFileName))
                Case 0
                    bResult = SerializeSetDataNoEdit(m_SetData)
                    m_SetFileName = sFileName
                    UpdateTitle()
                    UpdateDisplay()
                Case 1
                    sTemp = Reso.key_MessageSaveFileError
                    MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Else
            End Select
        End If
    End Sub

    ''' <summary>
    ''' An empty path means the user cancelled. The exporter is disposed on both the success path
    ''' and the exception path.
    ''' </summary>
    Private Sub MenuItemExcelCsvFormat_Click(sender As Object, e As EventArgs) Handles MenuItemExcelCsvFormat.Click

        Dim csv As ClassExportCsvFile = Nothing
        Dim filePath As String

        Try
            filePath = ShowSaveDialog(Reso.CsvFileName, Reso.CsvCaption, Me)
            If String.IsNullOrEmpty(filePath) Then
                Return
            End If

            ' Export failures are caught and show a warning message.
            csv = New ClassExportCsvFile(filePath, m_SetData)
            csv.Export()
            csv.Dispose()
        Catch ex As Exception
            Dim errMessage As String = ex.Message
            If Not csv Is Nothing Then
                csv.Dispose()
            End If
            MessageBox.Show(Reso.key_MessageWriteFileError, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    Private Sub MenuItemExit_Click(sender As Object, e As EventArgs) Handles MenuItemExit.Click
        Close()
    End Sub

    Private Sub MenuItemInitialSettingWizard_Click(sender As Object, e As EventArgs) Handles MenuItemInitialSettingWizard.Click
        ShowFormInitWizard()
    End Sub

    Private Sub MenuItemRemoteSettingWizard_Click(sender As Object, e As EventArgs) Handles MenuItemRemoteSettingWizard.Click
        FormRmWizard.Instance.StartRmWizard()
    End Sub

    Private Sub MenuItemModuleSetting_Click(sender As Object, e As EventArgs) Handles MenuItemModuleSetting.Click
        ShowFormModuleSetting()
    End Sub

    Private Sub MenuItemKeyLockSetting_Click(sender As Object, e As EventArgs) Handles MenuItemKeyLockSetting.Click
        ShowFormKeyLock()
    End Sub

    Private Sub MenuItemCINSetting_Click(sender As Object, e As EventArgs) Handles MenuItemCINSetting.Click
        ShowFormCin()
    End Sub

    Private Sub MenuItemCOUTSetting_Click(sender As Object, e As EventArgs) Handles MenuItemCOUTSetting.Click
        'Retn : なし
        'Desc : COUTメニューをクリックしたときの処理
        ShowFormCout()
    End Sub


    ''' <summary>
    ''' Highlights the paging button on the fishbone mix. The bottom pane is switched, and refreshed
    ''' first, only when it is not already showing paging. Item returns the name of the pane that is
    ''' showing in that slot.
    ''' </summary>
    Private Sub MenuItemPagingSetting_Click(sender As Object, e As EventArgs) Handles MenuItemPagingSetting.Click
        Dim coTempControl As Control = Nothing

        Dim bResult As Boolean = False

        Dim oFishbone As UserControlFishBoneMix = Nothing
        Dim oPaging As UserControlPaging = Nothing

        ' フィシュボーンミックス取得
        bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_TOP), oFishbone)

        oFishbone.UpdateDispSelect(oFishbone.ButtonPaging)

        ' ページング非表示の場合
        If ClassWindowManager.GetInstance().Item(CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON)).CompareTo("UserControlPaging") <> 0 Then
            ' ページング取得
            bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlPaging", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), oPaging)
            If bResult Then
                oPaging.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance.ShowWindow("UserControlPaging", ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON)
        End If

    End Sub

    ''' <summary>
    ''' Same rule as the paging command, using the paging volume pane. DrawButton also recolours
    ''' ButtonPageVol against ButtonOutVol, with m_PagingVolButtonSelColor, whenever the pane is
    ''' switched.
    ''' </summary>
    Private Sub MenuItemPagingVolumeSetting_Click(sender As Object, e As EventArgs) Handles MenuItemPagingVolumeSetting.Click
        Dim coTempControl As Control = Nothing

        Dim bResult As Boolean = False

        Dim oFishbone As UserControlFishBoneMix = Nothing
        Dim oPagingVol As UserControlPagingVol = Nothing

        ' フィシュボーンミックス取得
        bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_TOP), oFishbone)

        oFishbone.UpdateDispSelect(oFishbone.ButtonPageVol)

        ' Volume非表示の場合
        If ClassWindowManager.GetInstance().Item(CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON)).CompareTo("UserControlPagingVol") <> 0 Then
            ' ヴォリューム取得
            bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlPagingVol", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), oPagingVol)
            If bResult Then
                oPagingVol.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance.ShowWindow("UserControlPagingVol", ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON)

            DrawButton("UserControlFishBoneMix", "ButtonPageVol", "ButtonOutVol", m_PagingVolButtonSelColor, True)
        End If

    End Sub

    ''' <summary>
    ''' Shows the input paging priority pane when it is not already showing. It then clears the
    ''' fishbone selection, because no fishbone button stands for this pane.
    ''' </summary>
    Private Sub MenuItemInputPagingPrioritySetting_Click(sender As Object, e As EventArgs) Handles MenuItemInputPagingPrioritySetting.Click
        Dim coTempControl As Control = Nothing

        Dim bResult As Boolean = False

        Dim oFishbone As UserControlFishBoneMix = Nothing
        Dim oPagingInput As UserControlPagingInput = Nothing

        ' フィッシュボーンミックス取得
        bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_TOP), oFishbone)

        ' 入力ページング優先設定非表示の場合
        If ClassWindowManager.GetInstance().Item(CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON)).CompareTo("UserControlPagingInput") <> 0 Then
            ' 入力ページング優先設定取得
            bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlPagingInput", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), oPagingInput)
            If bResult Then
                oPagingInput.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance.ShowWindow("UserControlPagingInput", ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON)
        End If

        oFishbone.UpdateDispNoSelect()

    End Sub

    Private Sub MenuItemUpdatingFirmware_Click(sender As Object, e As EventArgs) Handles MenuItemUpdatingFirmware.Click
        ShowFormFirmUpdate()
    End Sub

    Private Sub MenuItemDownload_Click(sender As Object, e As EventArgs) Handles MenuItemDownload.Click
        ' Retn : なし
        ' Desc : ダウンロード
        StartBackup()
    End Sub
    ''' <summary>
    ''' Uploads all settings in two restores. The port is opened and pending scene edits are
    ''' confirmed first. Next, a settings file without speaker EQ and a separate speaker EQ file are
    ''' written to the temporary folder. Restore then sends the first file with PROC_RESTORE.
    ''' RestoreEnd sees that value and chains a second restore for the EQ file. The modal progress
    ''' dialog blocks here until that chain ends.
    ''' </summary>
    Private Sub AllDataAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuItemUpdateAllData.Click
        Dim dlgResult As DialogResult
        Dim bResult As Boolean

        Dim sTemp As String = ""
        Dim sPathSetData As String = ""
        Dim sPathSpEqData As String = ""
        Dim setData As ClassOutputsData

        Dim nRet As Integer
        Dim nResultSetData As Integer
        Dim nResultSpEqData As Integer
        Dim spEqPresetNum As Integer = 0

        Dim nWarnSub As Integer

        ' 通信
        bResult = True

        setData = New ClassOutputsData

        '
        ' ポート開く
        '
        OpenCommPort()

        ' 通信失敗
        If Not m_Connect Then
            sTemp = Reso.key_MessageCommunicationError
            ' 2016/01/20 変更対応による引数変更
            MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        bResult = CheckEditingScenesData()
        If bResult Then
            ' シーン編集中の場合、保存確認のウィンドウを出力
            nWarnSub = CInt(FormWarning.enumWarning.QUESTION_ClosingEdit)
            dlgResult = ShowWarning(nWarnSub, Me)
            If dlgResult = Windows.Forms.DialogResult.Yes Then
                'Save As...
            ElseIf dlgResult = Windows.Forms.DialogResult.No Then
                'Do nothing
            End If
        End If

        ' A "No" to the scene-edit prompt closes the port opened above before leaving.
        If bResult Then
            If dlgResult = Windows.Forms.DialogResult.No Then
                CloseCommPort()
                Exit Sub
            End If
        End If

        sPathSetData = m_FolderTmp & Path.DirectorySeparatorChar & "SetDataAll.bin"
        sPathSpEqData = m_FolderTmp & Path.DirectorySeparatorChar & "SpEqData.bin"

        ' Keeps a copy of the outputs and clears only the speaker EQ before writing, so the main
        ' file carries no EQ data. The copy is then put back right after the write, so the user's
        ' data in memory is unchanged.
        setData.Copy(m_SetData.Outputs)
        m_SetData.Outputs.ClearSpeakerEq()

        nResultSetData = WriteSetFile(sPathSetData)
        m_SetData.Outputs.Copy(setData)

        UpdateDisplay()

        nResultSpEqData = WriteSpEqFile(sPathSpEqData, spEqPresetNum)

        ' If the settings file failed, its code wins. Otherwise the speaker EQ result decides.
        If Not nResultSetData = 0 Then
            nRet = nResultSetData
        Else
            nRet = nResultSpEqData
        End If

        ' Code 2 starts the upload just as 0 does. The form is turned off before the modal
        ' progress dialog opens. RestoreEnd turns it back on and closes the dialog when the chain
        ' finishes.
        Select Case nRet
            Case 0, 2
                m_Communication = True

                InitProgress()

                ' スピーカーEQデータのアップロード
                m_RestoreProc = enumRestoreProc.PROC_RESTORE

                CommA9k.FormSetting = Me
                CommA9k.SpEqFilePath = sPathSpEqData
                CommA9k.SpEqPresetNum = spEqPresetNum

                CommA9k.Restore(sPathSetData, CType(m_SetData.Mode, Short), CByte(SETTING_MODE_ALL))

                Me.Enabled = False

                ' Returns only when RestoreEnd closes the dialog after the last restore step or a
                ' failure. A cancel from the dialog reaches the device through
                ' progressbar_ProgressCancel.
                progressbar.ShowDialog(Me)
            Case 1
                CloseCommPort()
                sTemp = Reso.key_MessageUploadError
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub

    ''' <summary>
    ''' Uses the default instance of FormSendScene and gives it this form, which RestoreEnd later
    ''' turns back on through FormSendScene.SetFormEnable.
    ''' </summary>
    Private Sub SceneSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuItemUpdateScene.Click
        FormSendScene.FormSet = Me
        FormSendScene.ShowDialog()
    End Sub

    Private Sub MenuItemSerialSettingWizard_Click(sender As Object, e As EventArgs) Handles MenuItemSerialSettingWizard.Click
        FormCommWizard.Owner = Me
        FormCommWizard.StartInitWizard("UserControlCommWizard1")
    End Sub
    Private Sub MenuItemAbout_Click(sender As Object, e As EventArgs) Handles MenuItemAbout.Click
        Dim oFormAbout As FormAbout = New FormAbout()
        With oFormAbout
            .ShowDialog(Me)
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' The paging items are enabled only while both the scene and fishbone panes are visible, which
    ''' is after Start or a file load has shown them.
    ''' </summary>
    Private Sub MenuItemSetting_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSetting.DropDownOpening
        Dim bResult As Boolean = False
        Dim oScene As UserControlScene = Nothing
        Dim oFishbone As UserControlFishBoneMix = Nothing

        ' シーンリコール
        bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlScene", CInt(ClassWindowManager.enumUcIndex.UC_LEFT), oScene)

        ' ファイッシュボーンミックス
        bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_TOP), oFishbone)

        If oScene.Visible = False OrElse oFishbone.Visible = False Then
            MenuItemPagingVolumeSetting.Enabled = False
            MenuItemPagingSetting.Enabled = False
        Else
            MenuItemPagingVolumeSetting.Enabled = True
            MenuItemPagingSetting.Enabled = True
        End If

    End Sub

    Public Sub progress() 'progress
        progressbar.ShowDialog()
    End Sub
    Public Sub SerialTestProgress()
        SerialTestprogressbar.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs once, from the constructor. The cancel handler here is attached to the first progress
    ''' dialog only, and InitProgress attaches it to each replacement.
    ''' </summary>
    Private Sub InitCommEvents()
        AddHandler CommA9k.BackupEnd, AddressOf CommA9k_BackupEnd
        AddHandler CommA9k.RestoreEnd, AddressOf CommA9k_RestoreEnd
        AddHandler CommA9k.ControlEnd, AddressOf CommA9k_ControlEnd
        AddHandler progressbar.ProgressCancel, AddressOf progressbar_ProgressCancel
    End Sub

    ''' <summary>
    ''' Each transfer gets a new dialog, and the old one is disposed. The cancel handler must be
    ''' attached again, because the earlier subscription belonged to the disposed instance.
    ''' </summary>
    Public Sub InitProgress()
        If Not progressbar Is Nothing Then
            progressbar.Dispose()
        End If
        progressbar = New FormProgress()
        AddHandler progressbar.ProgressCancel, AddressOf progressbar_ProgressCancel
    End Sub
    ''' <summary>
    ''' Ignored unless a download has set m_Communication. The status is stored for StartBackup,
    ''' which reads it after its modal dialog returns. On OK, the downloaded file is parsed with
    ''' bA9000 = True, and the result picks either UpdateDataAfterDownload or an error message.
    ''' Every branch closes the progress dialog first.
    ''' </summary>
    Private Sub CommA9k_BackupEnd(ByVal sender As Object, ByVal e As EventArgs, ByVal status As Integer)
        Dim sPath As String = ""
        Dim sTemp As String

        If Not m_Communication Then
            Exit Sub
        End If


        m_BackupStatus = CType(status, enumCOMMRESULT)

        Select Case status
            Case enumCOMMRESULT.OK
                sPath = m_FolderTmp & Path.DirectorySeparatorChar & "SetDataAll.bin"
                ' 2016/01/20 変更対応による引数変更
                Dim ret As Integer = ReadSetFile(sPath, True)

                progressbar.FormClose()

                Select Case ret
                    Case 0
                        UpdateDataAfterDownload()
                    Case 1
                        sTemp = Reso.key_MessageDownloadError
                        MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case 2
                        sTemp = Reso.key_MessageReadFileErrorMode
                        MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case 3
                        sTemp = Reso.key_MessageReadFileErrorVersion
                        MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Else
                        sTemp = Reso.key_MessageDownloadError
                        MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Select

            Case enumCOMMRESULT.NG
                progressbar.FormClose()
                sTemp = Reso.key_MessageDownloadError
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case enumCOMMRESULT.NORES
                progressbar.FormClose()
                sTemp = Reso.key_MessageNoResponse
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case enumCOMMRESULT.CANCEL
                progressbar.FormClose()
            Case enumCOMMRESULT.NG_MODE
                progressbar.FormClose()
                sTemp = Reso.key_MessageReadFileErrorMode
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case enumCOMMRESULT.NG_DATA
                progressbar.FormClose()
            Case enumCOMMRESULT.NG_A9000
                progressbar.FormClose()
                sTemp = Reso.key_MessageIllegalA900
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case Else
                progressbar.FormClose()
        End Select
        ' The port is closed and the flag cleared for every status, including CANCEL and NG_DATA,
        ' which show no message.
        CloseCommPort()
        m_Communication = False

    End Sub

    ''' <summary>
    ''' On an OK end of the first step, with m_RestoreProc at PROC_RESTORE, it switches to
    ''' PROC_RESTORE_SPEQ and sends the speaker EQ file, leaving the port and progress dialog open.
    ''' Any other end closes the dialog and port, clears m_Communication, and turns this form and
    ''' FormSendScene back on. These other ends include a failed first step and both results of the
    ''' second step.
    ''' </summary>
    Private Sub CommA9k_RestoreEnd(ByVal sender As Object, ByVal e As EventArgs, ByVal status As Integer)
        'restore to A9000
        Dim sPath As String = ""
        Dim sTemp As String

        sPath = m_FolderTmp & Path.DirectorySeparatorChar & "SpEqData.bin"

        If Not m_Communication Then
            Exit Sub
        End If

        Select Case status
            Case enumCOMMRESULT.OK
            Case enumCOMMRESULT.NG
                sTemp = Reso.key_MessageUploadError
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case enumCOMMRESULT.NORES
                sTemp = Reso.key_MessageNoResponse
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case enumCOMMRESULT.CANCEL
            Case enumCOMMRESULT.NG_MODE
                sTemp = Reso.key_MessageReadFileErrorMode
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case enumCOMMRESULT.NG_DATA
                sTemp = Reso.key_MessageUploadError
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case enumCOMMRESULT.COMPOSITION_NG
                sTemp = Reso.Key_MessageCompositionError
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case enumCOMMRESULT.NG_A9000
                sTemp = Reso.key_MessageIllegalA900
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select


        ' The second restore uses SETTIMG_MODE_SPEQ instead of SETTING_MODE_ALL, and the same
        ' m_SetData.Mode.
        If m_RestoreProc = enumRestoreProc.PROC_RESTORE AndAlso status = enumCOMMRESULT.OK Then
            m_RestoreProc = enumRestoreProc.PROC_RESTORE_SPEQ

            CommA9k.FormSetting = Me
            CommA9k.Restore(sPath, CType(m_SetData.Mode, Short), CByte(SETTIMG_MODE_SPEQ))

        Else
            progressbar.FormClose()
            CloseCommPort()
            m_Communication = False
            SetFormEnable()
            FormSendScene.SetFormEnable()
        End If
    End Sub


    ''' <summary>
    ''' OK means the device took the last adjustment, so SendData sends the next one, or ends the
    ''' loop when none are left. NG and no response show a message. Every non-OK status turns the
    ''' requesting form back on.
    ''' </summary>
    Private Sub CommA9k_ControlEnd(ByVal sender As Object, ByVal e As EventArgs, ByVal status As Integer)
        Dim sTemp As String

        Select Case status
            Case enumCOMMRESULT.OK
                SendData()
            Case enumCOMMRESULT.NG
                AdjustFormEnable()
                sTemp = Reso.key_MessageAdjustError
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case enumCOMMRESULT.NORES
                AdjustFormEnable()
                sTemp = Reso.key_MessageNoResponse
                MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case enumCOMMRESULT.CANCEL, enumCOMMRESULT.NG_MODE, enumCOMMRESULT.NG_DATA
                AdjustFormEnable()
        End Select

        ' Any non-OK status closes the port and re-enables the main form. CANCEL, NG_MODE and
        ' NG_DATA do this without a message.
        If Not status = enumCOMMRESULT.OK Then
            CloseCommPort()
            Me.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Passes a cancel from the progress dialog to CommA9k. The end event that follows, with status
    ''' CANCEL, then closes the dialog and port.
    ''' </summary>
    Private Sub progressbar_ProgressCancel(ByVal sender As Object, ByVal e As EventArgs)
        CommA9k.CommCancel()
    End Sub

    ''' <summary>
    ''' If nothing has been shown yet in the top slot, its name is empty, and Start shows the
    ''' default panes. Otherwise it makes the fishbone and scene panes visible and refreshes them.
    ''' It then refreshes only the bottom pane whose name is in UC_MIDDLE_BOTTON, and any other name
    ''' is left without a refresh.
    ''' </summary>
    Public Sub UpdateDisplay()
        Dim coTempControl As Control = Nothing
        Dim bResult As Boolean = False

        Dim oFishbone As UserControlFishBoneMix = Nothing

        If ClassWindowManager.GetInstance.Item(CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_TOP)).CompareTo("") = 0 Then
            ' 初期状態で一度Project-Aを押した時の処理
            Start()
        Else
            ' ファイッシュボーンミックス取得
            bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_TOP), oFishbone)
            ' ファイッシュボーンミックス表示確認
            If Not oFishbone.Visible Then
                oFishbone.Visible = True
            End If
            ' ファイッシュボーンミックス表示更新
            oFishbone.UpdateDisplay()

            'シーンリコール表示更新
            bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlScene", CInt(ClassWindowManager.enumUcIndex.UC_LEFT), coTempControl)

            ' シーンリコール表示確認
            If Not CType(coTempControl, UserControlScene).Visible Then
                CType(coTempControl, UserControlScene).Visible = True
            End If

            'シーンリコール更新処理をコール
            CType(coTempControl, UserControlScene).UpdateDisplay()

            Select Case ClassWindowManager.GetInstance().Item(CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON))
                Case "UserControlVolIn"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlVolIn", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlVolIn).UpdateDisplay()
                Case "UserControlVolOut"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlVolOut", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlVolOut).UpdateDisplay()
                Case "UserControlPagingVol"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlPagingVol", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlPagingVol).UpdateDisplay()
                Case "UserControlEqIn"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlEqIn", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlEqIn).UpdateDisplay()
                Case "UserControlEqOut"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlEqOut", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlEqOut).UpdateDisplay()
                Case "UserControlCompIn"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlCompIn", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlCompIn).UpdateDisplay()
                Case "UserControlCompOut"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlCompOut", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlCompOut).UpdateDisplay()
                Case "UserControlDelay"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlDelay", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlDelay).UpdateDisplay()
                Case "UserControlGate"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlGate", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlGate).UpdateDisplay()
                Case "UserControlAn"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlAn", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlAn).UpdateDisplay()
                Case "UserControlZp"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlZp", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlZp).UpdateDisplay()
                Case "UserControlCrossPoint"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlCrossPoint", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlCrossPoint).UpdateDisplay()
                Case "UserControlPaging"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlPaging", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlPaging).UpdateDisplay()
                Case "UserControlPagingInput"
                    bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlPagingInput", CInt(ClassWindowManager.enumUcIndex.UC_MIDDLE_BOTTON), coTempControl)
                    CType(coTempControl, UserControlPagingInput).UpdateDisplay()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' When the data has a file name, the title shows only the file's name, and the full path is
    ''' also stored in the registry as SetFileName.
    ''' </summary>
    Public Sub UpdateTitle()

        If m_SetFileName = "" Then
            Text = Reso.Key_TitleBase
        Else
            Text = Reso.Key_TitleBase & " - " & Path.GetFileName(m_SetFileName)
            SetRegistrySetFileName()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing while a download or upload holds m_Communication, or when the port is not
    ''' connected. On Error Resume Next lets the rest of the method go on past any runtime error. An
    ''' empty queue ends the loop: the port is closed and both forms are turned back on.
    ''' </summary>
    Public Sub SendData()
        If m_Communication Then
            Exit Sub
        End If

        If Not m_Connect Then
            Exit Sub
        End If

        On Error Resume Next


        If m_AdjustData.Count = 0 Then
            CloseCommPort()
            Me.Enabled = True
            AdjustFormEnable()
            Exit Sub
        End If

        AdjustFormDesable()
        Dim sData As String = m_AdjustData.GetDataString()
        CommA9k.StrSendData(sData)

    End Sub

    ''' <summary>
    ''' Starts the adjustment send loop. The main form is turned off first and turned back on only
    ''' when the port fails to open, or when SendData or ControlEnd finish the loop. frm is read
    ''' late-bound for its Text, so it must have a Text property. It is kept as m_AdjustForm for the
    ''' enable and disable calls.
    ''' </summary>
    Public Sub Send(ByVal datas As ClassAdjustsData, ByVal frm As Object)
        Dim sTemp As String

        If m_Communication Then
            Exit Sub
        End If

        Me.Enabled = False

        OpenCommPort()
        '
        If Not m_Connect Then
            sTemp = Reso.key_MessageCommunicationError
            ' 2016/01/20 変更対応による引数変更
            MessageBox.Show(sTemp, CStr(frm.Text), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Enabled = True
            Exit Sub
        End If

        m_AdjustData = datas
        ' 2015/02/20 Add
        m_AdjustForm = frm

        SendData()

    End Sub

    ''' <summary>
    ''' The port is opened before the unsaved-data prompt, and a refusal closes it again.
    ''' m_Communication is set before Backup starts, so BackupEnd accepts the result. The modal
    ''' progress dialog returns after BackupEnd has closed it. At that point m_BackupStatus holds
    ''' the result, and on OK an open start menu is closed.
    ''' </summary>
    Public Sub StartBackup()
        Dim bResult As Boolean
        Dim sTemp As String
        Dim sPath As String = ""

        sTemp = ""
        sPath = ""

        '
        ' ポート開く
        '
        OpenCommPort()
        '
        If Not m_Connect Then
            sTemp = Reso.key_MessageCommunicationError
            ' 2016/01/20 変更対応による引数変更
            MessageBox.Show(sTemp, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        bResult = CBool(CheckSerializeSetDataNoEdit(m_SetData))
        If bResult Then
            Dim nWarnSub As Integer
            Dim dlgResult As DialogResult

            nWarnSub = CInt(FormWarning.enumWarning.QUESTION_Open)
            dlgResult = ShowWarning(nWarnSub, Me)
            If Not dlgResult = Windows.Forms.DialogResult.Yes Then
                CloseCommPort()
                Exit Sub
            End If
        End If

        If m_Communication Then
            Exit Sub
        End If
        InitProgress()

        m_Communication = True
        sPath = m_FolderTmp & Path.DirectorySeparatorChar & "SetDataAll.bin"


        CommA9k.FormSetting = Me
        CommA9k.Backup(sPath, CType(m_SetData.Mode, Short), CInt(SETTING_MODE_ALL))


        If (m_StartMenu Is Nothing) Then
            Me.progressbar.ShowDialog(Me)
        Else
            'Download中のエラーCancelは常に表示する
            Me.progressbar.ShowDialog(m_StartMenu)
            If (m_BackupStatus = enumCOMMRESULT.OK) Then
                m_StartMenu.FormClose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the full path of the current settings file as SetFileName. UpdateTitle calls this each
    ''' time a file name is set.
    ''' </summary>
    Public Sub SetRegistrySetFileName()
        Dim RegName As String = "HKEY_CURRENT_USER\SOFTWARE\\MELDARIA\\A9000M2\\"

        Try
            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\\MELDARIA\\A9000M2\\")
            My.Computer.Registry.SetValue(RegName, "SetFileName", m_SetFileName)
        Catch ex As Exception
            MsgBox("ERROR:SetRegistrySetFileInfo " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns an empty string when the value is missing or cannot be read. A read error also shows
    ''' a message box.
    ''' </summary>
    Public Function GetRegistrySetFileName() As String
        Dim RegName As String = "HKEY_CURRENT_USER\SOFTWARE\\MELDARIA\\A9000M2\\"
        Dim SetFileName As String = ""

        Try
            If My.Computer.Registry.GetValue(RegName, "SetFileName", Nothing) IsNot Nothing Then
                SetFileName = CStr(My.Computer.Registry.GetValue(RegName, "SetFileName", Nothing))
            End If
        Catch ex As Exception
            MsgBox("ERROR:GetRegistrySetFileName " & ex.Message)
        End Try

        Return SetFileName
    End Function

    ''' <summary>
    ''' Reads or replaces the current file name directly. Setting it does not update the title or
    ''' the registry; only UpdateTitle does that.
    ''' </summary>
    Public Property SetFileName() As String
        Get
            Return m_SetFileName
        End Get
        Set(value As String)
            m_SetFileName = value
        End Set
    End Property

End Class
