''' <summary>
''' Start menu for opening an existing set file, creating a new one, setting up serial communication
''' or starting a backup, reached through one shared instance that GetInstance creates lazily. On
''' Load the last saved set file path is read into the text box, and TextChanged enables the open
''' button only while that path names an existing file. Opening warns about unsaved changes, reads
''' the file through FormBase and refreshes the main window. Creating a new file saves and clears
''' m_SetData before handing it to the initial wizard. The backup button calls back into the owner,
''' which must be a FormBase.
''' </summary>
Public Class FormStartMenu
    Private Shared instance As FormStartMenu = Nothing

    Public Shared Function GetInstance() As FormStartMenu
        ' Only the first call constructs the form; every later call returns that same object.
        If instance Is Nothing Then
            instance = New FormStartMenu()
        End If
        Return instance
    End Function

    'フォームの最初の起動の処理
    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because it writes to designer-created controls; it leaves
        ' ButtonExist disabled until a valid path arrives.
        InitFormControls()
    End Sub

    ''' <summary>
    ''' Replaces the blank path set in the constructor; the TextChanged handler then decides whether
    ''' this remembered file can be opened.
    ''' </summary>
    Private Sub FormStartMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'フォームロード時に前回に保存されていたセットファイルのパスを読み込み表示
        TextBoxFile.Text = FormBase.GetRegistrySetFileName()
    End Sub

    Private Sub ButtonExist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExist.Click
        '指定されたセットファイルを読み込みフォームに反映
        Dim ret As Boolean = True
        Dim strSetFileName As String = TextBoxFile.Text
        If strSetFileName <> "" Then

            'リモートHMIからの起動されていない場合はセットデータの変更チェック
            If m_StartMenuFrom <> enumStartMenuFrom.UNUSED Then
                'SetDataの変更チェック
                ret = CheckSerializeSetDataNoEdit(m_SetData)

                'セットファイル変更確認，キャンセルならここで終了
                If ret = True Then
                    If ShowWarning(FormWarning.enumWarning.Open, Me) <> vbYes Then
                        Exit Sub
                    End If
                End If
            End If

            ' Only ERR_NORMAL updates the main window and closes this menu; each error leaves the
            ' menu open for another try, and unknown codes get the same message as ERR_OPEN_FILE.
            Select Case FormBase.ReadSetFile(strSetFileName, False)
                Case ReadFileError.ERR_NORMAL
                    ' The new file name is stored first, so the title and display updates that
                    ' follow run with it in place.
                    FormBase.SetFileName = strSetFileName
                    FormBase.UpdateTitle()
                    FormBase.UpdateDisplay()

                    'セットファイルが変更された場合はセットファイル名保存してシリアライズ
                    ret = SerializeSetDataNoEdit(m_SetData)

                    'シナリオエディター用SetData作成
                    SetPreEditScenesData()

                    Me.Close()
                Case ReadFileError.ERR_OPEN_FILE
                    Dim strMessage As String = My.Resources.key_MessageReadFileError
                    MessageBox.Show(strMessage, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case ReadFileError.ERR_OPEN_FILE_MODE
                    Dim strMessage As String = My.Resources.key_MessageReadFileErrorMode
                    MessageBox.Show(strMessage, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case ReadFileError.ERR_USE_NEW_VERSION
                    Dim strMessage As String = My.Resources.key_MessageReadFileErrorVersion
                    MessageBox.Show(strMessage, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Else
                    Dim strMessage As String = My.Resources.key_MessageReadFileError
                    MessageBox.Show(strMessage, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Select
        End If
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNew.Click
        'Newセットファイル読み込み
        Dim ret As Boolean = True

        ' With no set data yet there is nothing to confirm or save, so the wizard starts at once.
        If m_SetData IsNot Nothing Then
            'SetDataの変更チェック
            ret = CheckSerializeSetDataNoEdit(m_SetData)

            'セットファイル変更確認，キャンセルならここで終了
            If ret = True Then
                If ShowWarning(FormWarning.enumWarning.Open, Me) <> vbYes Then
                    Exit Sub
                End If
            End If

            ' The current data is saved before Clear, so the wizard receives an emptied object.
            ret = SerializeSetData(enumSetDataSaveType.SETDATA)
            m_SetData.Clear()
        End If

        'ユーザー設定エディタスタート
        m_InitWizardFrom = enumInitWizardFrom.FROM_START
        ' Both mode flags are set before the wizard starts, marking it as launched from this menu.
        m_ModuleSetting = enumModuleSetting.INITWIZARD
        FormInitWizard.StartInitWizard(m_SetData, Me)

    End Sub

    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
        'セットファイルを読み込む
        Dim ret As Boolean = True

        Dim strFileName As String = ShowOpenDialog(My.Resources.Key_FileOpenDialogSetDataTitle, My.Resources.Key_FileSetDataFilter, Me)
        ' An empty result is treated as a cancelled dialog and leaves the current path untouched.
        If strFileName <> "" Then
            TextBoxFile.Text = strFileName
        End If
    End Sub

    Private Sub ButtonSerialSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSerialSetting.Click
        'COM設定エディタスタート
        FormCommWizard.StartInitWizard("UserControlCommWizard1")
    End Sub

    Private Sub ButtonDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDownload.Click
        'BackUp
        Dim frm As FormBase = CType(Me.Owner, FormBase)
        frm.StartBackup()
    End Sub

    Private Sub TextBoxFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxFile.TextChanged
        '読み込みファイル名の有効／無効判断-----------
        Dim tb As TextBox = CType(sender, TextBox)
        ' Existence is checked on every keystroke, for example after each character of a path
        ' being typed; an existing file may still fail to read, which ReadSetFile's error codes
        ' cover.
        If Not String.IsNullOrEmpty(tb.Text) AndAlso IO.File.Exists(tb.Text) Then
            ButtonExist.Enabled = True
        Else
            ButtonExist.Enabled = False
        End If
    End Sub

    '変数を初期化する
    Private Sub InitFormControls()

        '画面サイズを超える場合は画面内に収める
        If Me.Width > SCREEN_WIDTH Then
            ' Moving the left edge to 0 keeps the clamped window fully on screen.
            Me.Width = SCREEN_WIDTH
            Me.Left = 0
        End If
        If Me.Height > SCREEN_HEIGHT Then
            Me.Height = SCREEN_HEIGHT
            Me.Top = 0
        End If

        Me.Text = My.Resources.Key_TitleStartMenu
        ButtonBrowse.Text = My.Resources.Key_ButtonBrowse
        ButtonExist.Text = My.Resources.Key_ButtonExistingFileOnPc
        ButtonNew.Text = My.Resources.Key_ButtonNew
        ButtonSerialSetting.Text = My.Resources.Key_ButtonSerialSetting
        ButtonDownload.Text = My.Resources.Key_ButtonDownload
        ButtonClose.Text = My.Resources.key_ButtonClose

        TextBoxFile.Text = ""
        ButtonExist.Enabled = False

    End Sub

    'FormClose
    Public Sub FormClose()
        ' Mono leaves a modal dialog open on Close() while another modal dialog is on top of it.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private m_ParentWin As Form

    Public Property ParentWin() As Form
        Get
            Return m_ParentWin
        End Get
        Set(ByVal value As Form)
            m_ParentWin = value
        End Set
    End Property

End Class
