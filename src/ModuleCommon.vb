' Holds the editor's shared state and helpers: the live setting data in m_SetData, the serial link
' object with its connected flag, screen and drawing sizes, protocol and range constants, and the
' enumerations whose ordinal values the helpers use as array indexes and loop bounds. Change
' detection works in two steps. A Serialize routine first writes a BinaryFormatter baseline into
' m_FolderTmp. A later CheckSerialize routine then writes the current state to a scratch file,
' compares the two byte by byte through FileCompare, and deletes the scratch copy. Deserialize
' routines read a baseline back, and DeleteTemporaryFile clears every such file, so m_SetData must
' be assigned before most helpers run.
Imports System.Runtime.Serialization.Formatters.Binary

Module ModuleCommon

    ''' <summary>
    ''' Every baseline and scratch .bin file below is placed at this folder plus the directory
    ''' separator plus the file name. The folder is read once, when the module initializes.
    ''' </summary>
    Public m_FolderTmp As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
    Public Const m_RegistryKey As String = "SOFTWARE\\MELDARIA\\A9000M2\\"

    ''' <summary>
    ''' Baseline that SerializeSetDataNoEdit writes, DeserializeSetDataNoEdit reads back and
    ''' CheckSerializeSetDataNoEdit compares against.
    ''' </summary>
    Public Const CMPSETDATAFILE_NOEDIT As String = "CmpSetDataNoEdit.bin"
    ''' <summary>
    ''' Baseline for SerializeSetData, DeserializeSetData and CheckSerializeSetData. It holds
    ''' whichever part of m_SetData the enumSetDataSaveType argument chose, so a check only makes
    ''' sense with the same type as the last save.
    ''' </summary>
    Public Const SETDATAFILE_NOEDIT As String = "SetDataNoEdit.bin"
    ''' <summary>
    ''' Baseline for the crosspoints of one remote switch, shared by SerializeRmCrosspointsData,
    ''' DeserializeRmCrosspointsData and CheckSerializeRmCrosspointsData.
    ''' </summary>
    Public Const RMCROSSPOINTSDATAFILE_NOEDIT As String = "RmCrosspointsDataNoEdit.bin"
    ''' <summary>
    ''' Within this module, this name, SETDATAFILE_SCENE and SPEQDATAFILE are referenced only by
    ''' DeleteTemporaryFile, which removes them from m_FolderTmp.
    ''' </summary>
    Public Const SETDATAFILE_ALL As String = "SetDataAll.bin"
    Public Const SETDATAFILE_SCENE As String = "SetDataScene.bin"
    ''' <summary>
    ''' Scratch file shared by CheckSerializeSetDataNoEdit and CheckSerializeSetData. Each call
    ''' creates, compares and deletes it, so the two checks must not overlap.
    ''' </summary>
    Public Const SETDATAFILE_BIN_TMP As String = "SetData_Temporary.bin"
    ''' <summary>
    ''' Scratch file of CheckSerializeRmCrosspointsData, created and deleted within each call.
    ''' </summary>
    Public Const RMCROSSPOINTSDATAFILE_BIN_TMP As String = "RmCrosspointsData_Temporary.bin"
    Public Const SPEQDATAFILE As String = "SpEqData.bin"

    '2015/06/18 Add Start
    Public Const FISHBORN_MATRIX_NABE As String = "PictureBoxMatrix"
    '2015/06/18 Add End

    'SpEqDataプロトコル
    Public Const SPEQ_PRESET_COMM_MAX As Integer = 10
    Public Const SPEQ_PRESET_NAME_MAX As Integer = 12           'プリセット名12文字
    ''' <summary>
    ''' The three areas below add up to this size: 64 + 256 + 64 = 384.
    ''' </summary>
    Public Const SPEQ_PRESET_AREA_SIZE As Long = 384
    Public Const SPEQ_PRESET_AREA_INDEX_SIZE As Long = 64       'プリセットインデックス領域
    Public Const SPEQ_PRESET_AREA_DSP_SIZE As Long = 256        'DSP領域
    Public Const SPEQ_PRESET_AREA_CHKSUM_SIZE As Long = 64      'LCHK HCHK + DEAD

    'リストア
    Public Enum enumRestoreProc
        ''' <summary>
        ''' Ordinals 0, 1 and 2. The chosen value is kept in m_RestoreProc.
        ''' </summary>
        PROC_RESTORE = 0                                        '通常リストア
        PROC_RESTORE_SCENE                                      'シーンリストア
        PROC_RESTORE_SPEQ                                       'SpEqリストア
    End Enum

    'リターン値
    Public Const RET_RD_OK As Integer = 0                       '読込み成功
    ''' <summary>
    ''' ReadFileError takes its member values from these read codes, so renumbering one renumbers
    ''' the other.
    ''' </summary>
    Public Const RET_RD_NG_FILE As Integer = 1                  'ファイル読み込み失敗
    Public Const RET_RD_NG_APLMOD As Integer = 2                'この機種での利用不可の設定データ
    Public Const RET_RD_NG_VERSION As Integer = 3               'バージョンが異なる

    'リターン値
    Public Const RET_WT_OK As Integer = 0                       '書込み成功
    ''' <summary>
    ''' A nonzero write result is not always a failure: 2 is a separate outcome from RET_WT_NG.
    ''' </summary>
    Public Const RET_WT_NG As Integer = 1                       '書込み失敗
    Public Const RET_WT_SPEQ_NONE As Integer = 2                'SpEqなしのため書込みスキップ

    '2015/06/19 Upd Start
    Private ver() As String = Application.ProductVersion.Split("."c)
    ''' <summary>
    ''' Module fields initialize in declaration order, so ver must stay above this line. The minor
    ''' part is padded to two digits, so major 3 and minor 4 would give 9000M2_V3.04Data.
    ''' </summary>
    Public A9000_IDENTIFIER As String = String.Format("{0}{1}.{2:00}{3}", "9000M2_V", CInt(ver(0)), CInt(ver(1)), "Data")
    Public Const SETDATA_VERSION0 As Integer = 0
    Public Const SETDATA_VERSION1 As Integer = 1
    Public A9000_MAJOR_VERSION As Integer = 1
    Public A9000_MINOR_VERSION As Integer = 0
    ''' <summary>
    ''' Starts as the same text as A9000_IDENTIFIER but is a separate field, so assigning it later
    ''' leaves A9000_IDENTIFIER unchanged.
    ''' </summary>
    Public A9000DataVersion As String = A9000_IDENTIFIER
    '2015/06/19 Upd End

    Public m_SetData As ClassSetData = Nothing
    ''' <summary>
    ''' SetPreEditScenesData fills this object and CheckEditingScenesData compares against it. It
    ''' starts as Nothing and must be constructed before SetPreEditScenesData runs; while it is
    ''' Nothing, CheckEditingScenesData returns False.
    ''' </summary>
    Public m_PreScene As ClassSceneData = Nothing               'シーン編集前バックアップ
    Public m_SelRightLowWindowControl As Control = Nothing
    Public m_SelRightLowWindowButtonBImg As Image = Nothing
    Public m_StartMenuFrom As Integer = enumStartMenuFrom.INIT
    Public m_InitWizardFrom As Integer = enumInitWizardFrom.STARTMENU
    Public m_ModuleSetting As Integer = enumModuleSetting.INITWIZARD
    ''' <summary>
    ''' Has no initializer, so it starts at PROC_RESTORE (0).
    ''' </summary>
    Public m_RestoreProc As enumRestoreProc
    Public m_RectSelColor As Color = Color.White
    Public ReadOnly m_PagingVolButtonSelColor As Color = Color.Red
    Public m_RectPenW As Integer = 2

    'バイトオーダー
    Public Const BIG_ENDIAN As Integer = 0
    Public Const LITTLE_ENDIAN As Integer = 1
    ''' <summary>
    ''' Equals BIG_ENDIAN (0), which is the order value for which ConvLong2Byte puts the high byte
    ''' first.
    ''' </summary>
    Public Const BYTE_ORDER As Integer = BIG_ENDIAN

    ''' <summary>
    ''' Read once at module initialization from the primary screen, minus 10 and 45 pixels. A later
    ''' change of resolution does not update these fields.
    ''' </summary>
    Public SCREEN_WIDTH As Integer = Screen.PrimaryScreen.Bounds.Width - 10
    'ウィンドウ表示時サイズ固定：タスクバーを表示する為
    Public SCREEN_HEIGHT As Integer = Screen.PrimaryScreen.Bounds.Height - 45
    Public BTN_OUTLINE_POINT As Integer = 2 'ボタン枠線サイズ
    ''' <summary>
    ''' Resource strings are fetched once when the module initializes, in the UI culture current at
    ''' that moment.
    ''' </summary>
    Public RESERVED As String = My.Resources.Key_Reserved
    Public RESERVED_CIN As String = My.Resources.Key_ReservedCIN
    Public RESERVED_ZMIN As String = My.Resources.Key_ReservedZIN
    Public RESERVED_EVENT As String = My.Resources.Key_ReservedEVENT
    Public RESERVED_PAGING As String = My.Resources.Key_ReservedPAGING
    Public RESERVED_BUSYIN As String = My.Resources.Key_ReservedBUSYIN
    ''' <summary>
    ''' enumINPUT numbers channels from 1 with NONE as 0, so this starts with no input channel.
    ''' </summary>
    Public INPUT As Integer = enumINPUT.NONE
    Public OUTPUT As Integer = 1
    ''' <summary>
    ''' Names of user controls and panels. Lookups such as FindControl compare a control's Name
    ''' exactly, so renaming a control means renaming its string here too.
    ''' </summary>
    Public Const UCL_NAME_SCENE As String = "UserControlScene"
    Public Const UCL_NAME_FISHBORN As String = "UserControlFishBoneMix"
    Public Const UCL_NAME_VOLIN As String = "UserControlVolIn"
    Public Const UCL_NAME_VOLOUT As String = "UserControlVolOut"
    Public Const UCL_NAME_EQIN As String = "UserControlEqIn"
    Public Const UCL_NAME_EQOUT As String = "UserControlEqOut"
    Public Const UCL_NAME_COMPIN As String = "UserControlCompIn"
    Public Const UCL_NAME_COMPOUT As String = "UserControlCompOut"
    Public Const UCL_NAME_DELAY As String = "UserControlDelay"
    Public Const UCL_NAME_GATE As String = "UserControlGate"
    Public Const UCL_NAME_AN As String = "UserControlAn"
    Public Const UCL_NAME_ZP As String = "UserControlZp"
    Public Const UCL_NAME_CROSSPOINT As String = "UserControlCrossPoint"
    Public Const UCL_NAME_PAGINGVOL As String = "UserControlPagingVol"
    Public Const UCL_NAME_PAGING As String = "UserControlPaging"
    Public Const UCL_NAME_PRIORITY As String = "UserControlPagingInput"
    Public Const UCL_NAME_MODULE As String = "UserControlModuleSetting"
    Public Const UCL_NAME_REMOTE_CTL As String = "UserControlRemoteController"
    Public Const UCL_NAME_REMOTE As String = "UserControlRemote"
    ''' <summary>
    ''' Same string as UCL_NAME_REMOTE_CTL, so either constant finds the same control.
    ''' </summary>
    Public Const UCL_NAME_RMMAIN As String = "UserControlRemoteController"
    Public Const UCL_NAME_ZM9011 As String = "UserControlZm9011"
    Public Const UCL_NAME_ZM9012 As String = "UserControlZm9012"
    Public Const UCL_NAME_ZM9013 As String = "UserControlZm9013"
    Public Const UCL_NAME_ZM9014 As String = "UserControlZm9014"
    Public Const UCL_NAME_COMMWIZARD1 As String = "UserControlCommWizard1"
    Public Const UCL_NAME_COMMWIZARD2 As String = "UserControlCommWizard2"
    Public Const UCL_NAME_COMMWIZARD3 As String = "UserControlCommWizard3"
    Public Const UCL_NAME_COMMWIZARD4 As String = "UserControlCommWizard4"
    Public Const PANEL_VOL As String = "PanelVol"
    Public Const PANEL_COMP As String = "PanelComp"
    Public Const PANEL_GATE As String = "PanelGate"
    Public Const BUTTON_OUT_VOL As String = "ButtonOutVol"
    Public Const BUTTON_PAGE_VOL As String = "ButtonPageVol"
    Public Const PRIORITY_SETTING_BTN As String = "ButtonPriority"

    '2015/03/31 Add Start
    'リモコン用追加
    Public RM_NUM_MAX As Integer = ModuleCommon.IDENTIFIER_MAX '識別番号の最大数（16）
    ''' <summary>
    ''' RM_NUM_MAX above must already be set when this line runs, which declaration order
    ''' guarantees. These limits are fields rather than constants, so changing a maximum at run time
    ''' does not refresh the _IDX_MAX values or RM_SW_ALL_MAX derived from it.
    ''' </summary>
    Public RM_NUM_IDX_MAX As Integer = RM_NUM_MAX - 1       '識別番号のインデックス最大数（15）
    Public RM_NUM_INI As Integer = 4                        '識別番号の初期値（レガシー4）
    Public RM_SEL_SYSTEM_INI As Integer = 0                 '相互切換方式の初期化（同時）
    Public RM_SW_MAX As Integer = 8                         'リモコンスイッチの最大数
    Public RM_SW_IDX_MAX As Integer = RM_SW_MAX - 1         'リモコンスイッチのインデックス最大数
    Public RM_SW_ALL_MAX As Integer = RM_NUM_MAX * RM_SW_MAX        'リモコンスイッチの全最大数（16*8=128）
    Public RM_SW_ALL_IDX_MAX As Integer = RM_SW_ALL_MAX - 1         'リモコンスイッチの全インデックス最大数（127）
    Public RM_VOLUME_MAX As Integer = 8                     'リモコンボリュームの最大数

    'リモコン品番追加
    Public ZM_9011_SWITCH_MAX As Integer = 4                'ZM-9011のスイッチ数
    ''' <summary>
    ''' Per-remote-type counts. GetRmSwCount returns one of them for each enumRmTypeItem value, and
    ''' UpdatePagingCh loops up to the matching _IDX_MAX.
    ''' </summary>
    Public ZM_9011_SWITCH_IDX_MAX As Integer = ZM_9011_SWITCH_MAX - 1 'ZM-9011のスイッチ数のインデックス最大数（３）
    Public ZM_FACTOR_SELECT_MAX As Integer = 4              'ファクター選択の最大数（4項目）
    Public ZM_FACTOR_SELECT_IDX_MAX As Integer = ZM_FACTOR_SELECT_MAX - 1 'ファクター選択のインデックス最大数（３）
    Public ZM_POINT_CONTACT_SW_MAX As Integer = 2           'ポイントコンタクトスイッチの最大数（2項目）
    Public ZM_POINT_CONTACT_SW_IDX_MAX As Integer = ZM_POINT_CONTACT_SW_MAX - 1 'ポイントコンタクトスイッチのインデックス最大数（１）
    ''' <summary>
    ''' GetRmSwCount reports this volume channel count as the entry count for
    ''' enumRmTypeItem.ZM_9012.
    ''' </summary>
    Public ZM_9012_VOLUME_CH_MAX As Integer = 8             'ZM-9012のボリューム数（8項目）
    Public ZM_9012_VOLUME_CH_IDX_MAX As Integer = ZM_9012_VOLUME_CH_MAX - 1 'ZM-9012のボリュム数のインデックス最大数（７）
    Public ZM_9013_SWITCH_MAX As Integer = 8                'ZM-9013のスイッチ数（8項目）
    Public ZM_9013_SWITCH_IDX_MAX As Integer = ZM_9013_SWITCH_MAX - 1 'ZM-9013のスイッチ数のインデックス最大数（7）
    Public ZM_9014_SWITCH_MAX As Integer = 4                'ZM-9014のスイッチ数（4項目）
    Public ZM_9014_SWITCH_IDX_MAX As Integer = ZM_9014_SWITCH_MAX - 1 'ZM-9014のスイッチ数のインデックス最大数（3）
    Public ZM_9014_VOLUME_CH_MAX As Integer = 8             'ZM-9014のボリューム数（8項目）
    Public ZM_9014_VOLUME_CH_IDX_MAX As Integer = ZM_9014_VOLUME_CH_MAX - 1 'ZM-9014のボリューム数のインデックス最大数（7）
    '2015/03/31 Add End

    'ページングモード追加
    Public PAGING_MODE_GROUP_MAX As Integer = 8         'ページングモードのグループ数（8項目）
    Public PAGING_MODE_GROUP_IDX_MAX As Integer = PAGING_MODE_GROUP_MAX - 1 'ページングモードのグループ数のインデックス最大数（7）

    'コマンド定数
    Public Const COMM_CMD_PHANTOMPOWER As Byte = &H87                       ' ファンタムパワー
    ''' <summary>
    ''' Single-byte command codes. They are fixed values; nothing in this module derives them.
    ''' </summary>
    Public Const COMM_CMD_CHFADER As Byte = &H91                            ' Chファダー
    Public Const COMM_CMD_CHFADER_PERDB As Byte = &H96                      ' ChファダーPer dB 
    Public Const COMM_CMD_CROSSPOINT As Byte = &H95                         ' クロスポイント 
    Public Const COMM_CMD_EQ As Byte = &HA1                                 ' EQ
    Public Const COMM_CMD_FILTER As Byte = &HA2                             ' HPF/LPF
    Public Const COMM_CMD_TONE As Byte = &HAA                               ' サブウーハー
    Public Const COMM_CMD_LOUDNESS As Byte = &HAB                           ' ラウドネス 
    Public Const COMM_CMD_SENSITIVITY As Byte = &HAC                        ' センシティビティー 
    Public Const COMM_CMD_SPEAKEREQ As Byte = &HAD                          ' スピーカーEQ 
    Public Const COMM_CMD_ANC_SETTING As Byte = &HAE
    Public Const COMM_CMD_ANC_REQUEST As Byte = &HF3
    'コマンド値定数
    Public Const COMM_VALUE_OFF As Byte = 0                                 ' オフ
    Public Const COMM_VALUE_ON As Byte = 1                                  ' オン
    '入出力定数
    Public Const COMM_INOUT_INPUT As Byte = 0                               ' 入力
    Public Const COMM_INOUT_OUTPUT As Byte = 1                              ' 出力
    'トーン・サブウーハー定数
    Public Const COMM_TONE_BASS As Byte = 0                                 ' トーン-ベース
    Public Const COMM_TONE_TREBLE As Byte = 1                               ' トーン-トレブル
    'フィルター定数
    Public Const COMM_FILTER_HPF As Byte = 0                                ' ハイパスフィルター
    Public Const COMM_FILTER_LPF As Byte = 1                                ' ローパスフィルター
    'シリアル関数戻り値定数
    Public Const COM_PORT_MAX As Integer = 12                               ' 最大通信ポート数 
    ''' <summary>
    ''' Port indexes run from 0 to COM_PORT_IDX_MAX. GetCommComNo turns index 0 into the port name
    ''' with number 1.
    ''' </summary>
    Public Const COM_PORT_IDX_MAX As Integer = COM_PORT_MAX - 1             ' 最大通信ポート数インデックス 
    Public Const MSG_MAX As Integer = 160
    Public Const SLOT_SET_MAX As Byte = 9                                   ' 設定を含むスロットの数
    Public Const EEP_DATA_MAX As Integer = 128
    Public Const SLOT_DATA_MAX As Integer = 64
    Public Const CTRL_DATA_MAX As Integer = 128
    Public Const SND_DATA_MAX As Integer = 256
    Public Const COM_DATA_MAX As Integer = 327680
    Public Const SPEQ_DATA_MAX As Integer = 64

    ''' <summary>
    ''' Flags in the top four bits of an Integer. CE_OVER is 1 &lt;&lt; 31, the sign bit, so its
    ''' value is Integer.MinValue. Test it with And, not with a greater-than comparison.
    ''' </summary>
    Public Const CE_CHECK As Integer = 1 << 28
    Public Const CE_T3 As Integer = 1 << 29
    Public Const CE_NEXT As Integer = 1 << 30
    Public Const CE_OVER As Integer = 1 << 31

    ''' <summary>
    ''' Values 1 to 3. SETTIMG_MODE_SCENE and SETTIMG_MODE_SPEQ keep that spelling, so search for it
    ''' when tracing them.
    ''' </summary>
    Public Const SETTING_MODE_ALL As Integer = 1
    Public Const SETTIMG_MODE_SCENE As Integer = 2
    Public Const SETTIMG_MODE_SPEQ As Integer = 3

    ''' <summary>
    ''' OpenCommPort sets this True after a successful open and CloseCommPort sets it False. Both
    ''' read it first to skip a redundant open or close.
    ''' </summary>
    Public m_Connect As Boolean = False
    Public m_Communication As Boolean = False
    Public m_ConnectAuto As Boolean = True
    ''' <summary>
    ''' Created at module initialization and shared by every caller. WithEvents lets methods handle
    ''' its events with a Handles clause.
    ''' </summary>
    Public WithEvents CommA9k As New ClassCommA9kCtrl
    Public m_AdjustForm As Object
    Public m_AdjustData As ClassAdjustsData

    'スロット・各種最大数
    Public Const MODULE_SLOT_MAX As Integer = 9
    Public Const ANC_MAX As Integer = 4
    Public Const ZONE_MAX As Integer = 4
    ''' <summary>
    ''' One more than EVENT_MAX and SCENE_MAX. The extra entry is the LAST member of enumEVENT and
    ''' enumSCENE (ordinal 32), so arrays sized by these hold 33 items, indexes 0 to 32.
    ''' </summary>
    Public Const EVENTS_MAX As Integer = 33
    Public Const STLINK_CH_MAX As Integer = 8
    Public Const SCENES_MAX As Integer = 33
    ''' <summary>
    ''' MODULE_SLOT_MAX counts eight plug-in slots plus the internal one, matching enumSLOT NO1 to
    ''' NO8 and INTERNAL (ordinal 8). Here the index maximum is 8.
    ''' </summary>
    Public Const MODULE_SLOT_IDX_MAX As Integer = MODULE_SLOT_MAX - 1
    Public Const ANC_IDX_MAX As Integer = ANC_MAX - 1
    Public Const ZONE_IDX_MAX As Integer = ZONE_MAX - 1
    Public Const EVENTS_IDX_MAX As Integer = EVENTS_MAX - 1
    Public Const STLINK_CH_IDX_MAX As Integer = STLINK_CH_MAX - 1
    Public Const SCENES_IDX_MAX As Integer = SCENES_MAX - 1
    Public Const IDENTIFIER_MAX As Integer = 16
    Public Const NAME_MAX As Integer = 7
    Public Const PASSWORD_MAX As Integer = 4
    Public Const IDENTIFIER_IDX_MAX As Integer = IDENTIFIER_MAX - 1
    Public Const NAME_IDX_MAX As Integer = NAME_MAX - 1
    Public Const PASSWORD_IDX_MAX As Integer = PASSWORD_MAX - 1
    ''' <summary>
    ''' Each _IDX_MAX below is its MAX minus one, for use as an inclusive For upper bound.
    ''' </summary>
    Public Const SLOT_MAX As Integer = 8
    Public Const CH_IN_MAX As Integer = 8
    Public Const CH_OUT_MAX As Integer = 8
    Public Const CTRL_IN_MAX As Integer = 12
    Public Const CTRL_OUT_MAX As Integer = 12
    Public Const ZM_IN_MAX As Integer = 12
    Public Const EVENT_MAX As Integer = 32
    Public Const EVENT_SEL_MAX As Integer = 4
    Public Const EQ_MAX As Integer = 10
    Public Const SCENE_MAX As Integer = 32
    Public Const REMOTE_MAX As Integer = 2
    Public Const EQ_ITEM_MAX As Integer = 12
    Public Const SLOT_IDX_MAX As Integer = SLOT_MAX - 1
    Public Const CH_IN_IDX_MAX As Integer = CH_IN_MAX - 1
    Public Const CH_OUT_IDX_MAX As Integer = CH_OUT_MAX - 1
    Public Const CTRL_IN_IDX_MAX As Integer = CTRL_IN_MAX - 1
    Public Const CTRL_OUT_IDX_MAX As Integer = CTRL_OUT_MAX - 1
    Public Const ZM_IN_IDX_MAX As Integer = ZM_IN_MAX - 1
    Public Const EVENT_IDX_MAX As Integer = EVENT_MAX - 1
    Public Const EVENT_SEL_IDX_MAX As Integer = EVENT_SEL_MAX - 1
    Public Const EQ_IDX_MAX As Integer = EQ_MAX - 1
    Public Const SCENE_IDX_MAX As Integer = SCENE_MAX - 1
    Public Const REMOTE_IDX_MAX As Integer = REMOTE_MAX - 1
    Public Const EQ_ITEM_IDX_MAX As Integer = EQ_ITEM_MAX - 1
    ''' <summary>
    ''' Per-module-type limits. The CH_IN_, CH_OUT_, CTRL_IN_ and CTRL_OUT_ values agree with what
    ''' GetInputChCount, GetOutputChCount, GetCinChCount and GetCoutChCount return, so a change to
    ''' one calls for the same change to the other.
    ''' </summary>
    Public Const D001_MAX As Integer = 4
    Public Const AN001_MAX As Integer = 2
    Public Const ZP001_MAX As Integer = 1
    Public Const M900_MAX As Integer = 8
    Public Const T001_MAX As Integer = 3
    Public Const C001_MAX As Integer = 1
    Public Const RC001_MAX As Integer = 1
    Public Const CH_IN_D001_MAX As Integer = 2
    Public Const CH_IN_AN001_MAX As Integer = 2
    Public Const CH_IN_ZP001_MAX As Integer = 1
    Public Const CH_IN_M900_MAX As Integer = 1
    Public Const CH_IN_D001_IDX_MAX As Integer = CH_IN_D001_MAX - 1
    Public Const CH_IN_AN001_IDX_MAX As Integer = CH_IN_AN001_MAX - 1
    Public Const CH_OUT_INT_MAX As Integer = 2
    Public Const CH_OUT_INT_S_MAX As Integer = 1
    Public Const CH_OUT_T001_MAX As Integer = 2
    Public Const CH_OUT_INT_IDX_MAX As Integer = CH_OUT_INT_MAX - 1
    Public Const CH_OUT_T001_IDX_MAX As Integer = CH_OUT_T001_MAX - 1
    Public Const CTRL_IN_INT_MAX As Integer = 4
    Public Const CTRL_IN_C001_MAX As Integer = 8
    Public Const CTRL_IN_INT_IDX_MAX As Integer = CTRL_IN_INT_MAX - 1
    Public Const CTRL_IN_C001_IDX_MAX As Integer = CTRL_IN_C001_MAX - 1
    Public Const CTRL_OUT_INT_MAX As Integer = 4
    Public Const CTRL_OUT_C001_MAX As Integer = 8
    Public Const CTRL_OUT_INT_IDX_MAX As Integer = CTRL_OUT_INT_MAX - 1
    Public Const CTRL_OUT_C001_IDX_MAX As Integer = CTRL_OUT_C001_MAX - 1
    ''' <summary>
    ''' GetZmInChCount returns these two counts for enumREMOTEUSE.ZM9001 and ZM9002.
    ''' </summary>
    Public Const ZM_IN_ZM9001_MAX As Integer = 6
    Public Const ZM_IN_ZM9002_MAX As Integer = 4
    Public Const ZM_IN_ZM9001_IDX_MAX As Integer = ZM_IN_ZM9001_MAX - 1
    Public Const ZM_IN_ZM9002_IDX_MAX As Integer = ZM_IN_ZM9002_MAX - 1

    ' Other names of the values above, as the setting files and panels use them.
    ' SLOT_*: the editor's slot kinds (enumMODULE, the order CMainUnit.ToSetData gives).
    Public Const SLOT_D001T As Integer = enumMODULE.D001
    Public Const SLOT_AN001T As Integer = enumMODULE.AN001
    Public Const SLOT_ZP001T As Integer = enumMODULE.ZP001
    Public Const SLOT_ANALOG_IN As Integer = enumMODULE.M900
    Public Const SLOT_C001T As Integer = enumMODULE.C001
    Public Const SLOT_T001T As Integer = enumMODULE.T001
    Public Const SLOT_RC001 As Integer = enumMODULE.RC001
    ''' <summary>
    ''' SLOT_NONE takes 7 from enumMODULE, while enumSLOT.NONE is 9. INTERNAL is 8 in both, so a
    ''' NONE value must be read with the enumeration it came from.
    ''' </summary>
    Public Const SLOT_NONE As Integer = enumMODULE.NONE
    Public Const SLOT_A9000 As Integer = enumMODULE.INTERNAL
    ''' <summary>
    ''' Scene numbers run from 1 to 32 for display, while enumSCENE indexes run from 0 to 31.
    ''' </summary>
    Public Const SCENE_NO_MIN As Integer = 1
    Public Const SCENE_NO_MAX As Integer = SCENE_MAX
    Public Const INPUT_CH_NO_MAX As Integer = CH_IN_IDX_MAX          'an index: (chidx + 1) > MAX, as CD001T's "chIdx + 1 > 7"
    Public Const OUTPUT_CH_NO_MAX As Integer = CH_OUT_IDX_MAX         'used as "For i = 0 To"
    Public Const InputNo As Integer = CH_IN_MAX
    Public Const SyncOutNo As Integer = CTRL_OUT_MAX
    Public Const CIN_USE_NONE As Integer = enumCINUSE_MIXER.NONE
    Public Const CIN_USE_LOADBANK As Integer = enumCINUSE_MIXER.LOADBANK
    Public Const CIN_USE_PAGINGDISABLE As Integer = enumCINUSE_MIXER.PAGING_DISABLE
    Public Const CIN_USE_BUSY_IN_A As Integer = enumCINUSE_MIXER.BUSYIN
    Public Const CIN_REMOTE_USE_ZM9001 As Integer = enumREMOTEUSE.ZM9001
    Public Const CIN_REMOTE_USE_ZM9002 As Integer = enumREMOTEUSE.ZM9002
    Public Const EQITEM_TYPE_THR As Integer = enumEQTYPE.THROUGH
    Public Const EQITEM_TYPE_PEQ As Integer = enumEQTYPE.PEQ
    Public Const EQITEM_TYPE_HPF As Integer = enumEQTYPE.HPF
    Public Const EQITEM_TYPE_LPF As Integer = enumEQTYPE.LPF
    ''' <summary>
    ''' Shares the value 0 with RM_TYPE_ZM_9011, because enumRmTypeItem starts at ZM_9011 = 0.
    ''' </summary>
    Public Const RM_TYPE_NONE As Integer = 0                          'type byte of an absent remote in the file
    Public Const RM_TYPE_ZM_9011 As Integer = enumRmTypeItem.ZM_9011
    Public Const RM_TYPE_ZM_9012 As Integer = enumRmTypeItem.ZM_9012
    Public Const RM_TYPE_ZM_9013 As Integer = enumRmTypeItem.ZM_9013
    Public Const RM_TYPE_ZM_9014 As Integer = enumRmTypeItem.ZM_9014
    ''' <summary>
    ''' Two sets of names for the same enumRmFactorSelect ordinals, 0 to 3.
    ''' </summary>
    Public Const FACTOR_SELECT_IDX_SCENE_CHANGE As Integer = enumRmFactorSelect.SCENE_CHANGE
    Public Const FACTOR_SELECT_IDX_CROSS_POINT_CHANGE As Integer = enumRmFactorSelect.CROSS_POINT_CHANGE
    Public Const FACTOR_SELECT_IDX_PAGING_SW As Integer = enumRmFactorSelect.PAGING_SWITCH
    Public Const FACTOR_SELECT_IDX_POINT_CONTACT_SW As Integer = enumRmFactorSelect.POINT_CONTACT_SWITCH
    Public Const ZM_FACTOR_SELECT_IDX_SCENE_CHANGE As Integer = enumRmFactorSelect.SCENE_CHANGE
    Public Const ZM_FACTOR_SELECT_IDX_CROSS_POINT_CHANGE As Integer = enumRmFactorSelect.CROSS_POINT_CHANGE
    Public Const ZM_FACTOR_SELECT_IDX_PAGING_SWITCH As Integer = enumRmFactorSelect.PAGING_SWITCH
    Public Const ZM_FACTOR_SELECT_IDX_POINT_CONTACT_SW As Integer = enumRmFactorSelect.POINT_CONTACT_SWITCH
    Public Const ZM_POINT_CONTACT_SW_IDX_LEVEL As Integer = enumRmPointContactSw.LEVEL
    Public Const ZM_POINT_CONTACT_SW_IDX_TOGGLE As Integer = enumRmPointContactSw.TOGGLE

    ''' <summary>
    ''' インプットサイズスロット毎
    ''' </summary>
    ''' <param name="mdl"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetInputChCount(ByVal mdl As Integer) As Integer
        ' Input channels per module kind. The results match CH_IN_D001_MAX, CH_IN_AN001_MAX,
        ' CH_IN_ZP001_MAX and CH_IN_M900_MAX. A value outside enumMODULE matches no Case and
        ' returns the Integer default 0.
        Select Case mdl
            Case ModuleCommon.enumMODULE.D001   '整合性対策
                Return 2
            Case ModuleCommon.enumMODULE.AN001  '整合性対策
                Return 2
            Case ModuleCommon.enumMODULE.ZP001  '整合性対策
                Return 1
            Case ModuleCommon.enumMODULE.M900   '整合性対策
                Return 1
            Case ModuleCommon.enumMODULE.C001   '整合性対策
                Return 0
            Case ModuleCommon.enumMODULE.T001   '整合性対策
                Return 0
            Case ModuleCommon.enumMODULE.RC001  '整合性対策
                Return 0
            Case ModuleCommon.enumMODULE.NONE   '整合性対策
                Return 0
            Case ModuleCommon.enumMODULE.INTERNAL  '整合性対策
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' アウトプットサイズスロット毎
    ''' </summary>
    ''' <param name="mdl"></param>
    ''' <param name="mode"></param>
    ''' <param name="smode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetOutputChCount(ByVal mdl As Integer, ByVal mode As Integer, ByVal smode As Integer) As Integer
        ' Only T001 and INTERNAL have outputs, 2 each, as CH_OUT_T001_MAX and CH_OUT_INT_MAX
        ' state. Every other kind, and any value the Select does not list, gives 0.
        Select Case mdl
            Case ModuleCommon.enumMODULE.D001    '出力なし
                Return 0
            Case ModuleCommon.enumMODULE.AN001   '出力なし
                Return 0
            Case ModuleCommon.enumMODULE.ZP001   '出力なし
                Return 0
            Case ModuleCommon.enumMODULE.M900    '出力なし
                Return 0
            Case ModuleCommon.enumMODULE.C001   '2015/06/26 Add
                Return 0
            Case ModuleCommon.enumMODULE.T001    '整合性対策
                Return 2
            Case ModuleCommon.enumMODULE.RC001   '整合性対策
                Return 0
            Case ModuleCommon.enumMODULE.NONE    '整合性対策
                Return 0
            Case ModuleCommon.enumMODULE.INTERNAL    '内部出力
                Return 2
        End Select
    End Function
    ''' <summary>
    ''' Cinの数スロット毎
    ''' </summary>
    ''' <param name="mdl"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '2015/03/24 CIN仕様変更対応 Start
    Public Function GetCinChCount(ByVal mdl As Integer) As Integer
        ' C001 gives CTRL_IN_C001_MAX (8) and INTERNAL gives CTRL_IN_INT_MAX (4). All other kinds
        ' and unknown values give 0.
        Select Case mdl
            Case ModuleCommon.enumMODULE.D001
                Return 0
            Case ModuleCommon.enumMODULE.AN001
                Return 0
            Case ModuleCommon.enumMODULE.ZP001
                Return 0
            Case ModuleCommon.enumMODULE.M900
                Return 0
            Case ModuleCommon.enumMODULE.C001
                Return ModuleCommon.CTRL_IN_C001_MAX '2015/06/27 Add
            Case ModuleCommon.enumMODULE.T001  '2015/11/25 T001 Add
                Return 0  '2015/11/25 T001 Add
            Case ModuleCommon.enumMODULE.RC001  '2015/06/27 Add
                Return 0 '2015/06/27 変更
            Case ModuleCommon.enumMODULE.NONE
                Return 0
            Case ModuleCommon.enumMODULE.INTERNAL
                Return ModuleCommon.CTRL_IN_INT_MAX
        End Select
    End Function
    Public Function GetCoutChCount(ByVal mdl As Integer) As Integer
        ' Mirrors GetCinChCount for control outputs: C001 gives 8, INTERNAL gives 4, and
        ' everything else gives 0.
        Select Case mdl
            Case ModuleCommon.enumMODULE.D001   '内部バスなし
                Return 0
            Case ModuleCommon.enumMODULE.AN001  '内部バスなし
                Return 0
            Case ModuleCommon.enumMODULE.ZP001  '内部バスなし
                Return 0
            Case ModuleCommon.enumMODULE.M900   '内部バスなし
                Return 0
            Case ModuleCommon.enumMODULE.C001
                Return ModuleCommon.CTRL_OUT_C001_MAX '2015/06/27 Add
            Case ModuleCommon.enumMODULE.T001   '内部バスなし
                Return 0
            Case ModuleCommon.enumMODULE.RC001   '2015/06/27 Mod
                Return 0
            Case ModuleCommon.enumMODULE.NONE   '内部バスなし
                Return 0
            Case ModuleCommon.enumMODULE.INTERNAL
                Return ModuleCommon.CTRL_OUT_INT_MAX
        End Select
    End Function
    'ZMinの数スロット毎
    Public Function GetZmInChCount(ByVal mdl As Integer) As Integer
        ' The cases are enumREMOTEUSE values, not enumMODULE. ZM9001 (ordinal 2) gives 6 inputs
        ' and ZM9002 (ordinal 3) gives 4. OFF, REMOTEVOLUME and anything else give 0.
        Select Case mdl
            Case ModuleCommon.enumREMOTEUSE.ZM9001
                Return ModuleCommon.ZM_IN_ZM9001_MAX
            Case ModuleCommon.enumREMOTEUSE.ZM9002
                Return ModuleCommon.ZM_IN_ZM9002_MAX
            Case Else
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' Returns the number formed by the run of digits at the end of sdat.
    ''' </summary>
    Public Function GetStringNumber(ByVal sdat As String) As Integer
        Dim i As Integer
        Dim cnt As Integer

        cnt = 0
        If Len(sdat) <> 0 Then

            ' Scans from the last character backwards. cnt ends at the position of the last
            ' non-digit, or stays 0 when every character is a digit, in which case all of 123 is
            ' parsed. For CH12 the scan stops at H, position 2, and the Mid call below takes 12.
            For i = Len(sdat) To 1 Step -1
                If Not CStr(Mid(sdat, i, 1)) Like "[0-9]" Then
                    cnt = i
                    Exit For
                End If
            Next
            ' When no digit trails, as in ABC, cnt is 3 and Mid returns an empty string, which Val
            ' turns into 0. An empty input skips this block and returns the Integer default 0.
            GetStringNumber = CInt(Val(Mid(sdat, cnt + 1, Len(sdat) - cnt)))
        End If
    End Function
    ''' <summary>
    ''' Uppercases sName, then deletes every character other than digits, A to Z and the eighteen
    ''' symbols listed. sName is ByRef, so the caller's variable receives the result.
    ''' </summary>
    Public Sub CheckName(ByRef sName As String)
        Dim i As Integer
        Dim sChar As String = ""
        sName = sName.ToUpper()

        For i = 0 To sName.Length - 1
            ' The For bound is fixed at the original length while removals shorten sName. This
            ' exit stops the loop once i reaches the shortened end.
            If i >= sName.Length Then Exit For
            sChar = sName.Substring(i, 1)

            Select Case sChar
                Case "0"
                Case "1"
                Case "2"
                Case "3"
                Case "4"
                Case "5"
                Case "6"
                Case "7"
                Case "8"
                Case "9"
                Case "A"
                Case "B"
                Case "C"
                Case "D"
                Case "E"
                Case "F"
                Case "G"
                Case "H"
                Case "I"
                Case "J"
                Case "K"
                Case "L"
                Case "M"
                Case "N"
                Case "O"
                Case "P"
                Case "Q"
                Case "R"
                Case "S"
                Case "T"
                Case "U"
                Case "V"
                Case "W"
                Case "X"
                Case "Y"
                Case "Z"

                Case """"
                Case "$"
                Case "&"
                Case "'"
                Case "("
                Case ")"
                Case "*"
                Case "+"
                Case "-"
                Case "/"
                Case "<"
                Case "="
                Case ">"
                Case "?"
                Case "["
                Case "\"
                Case "]"
                Case "_"
                ' Replace removes every occurrence of the character at once. Then i -= 1 makes the
                ' loop examine the same index again, because the next character has moved into it.
                ' For AB C, the space at index 2 is removed and i goes back to 1. The next pass
                ' checks C at index 2, and then i = 3 hits the exit above.
                Case Else
                    ' 無効文字を取り除く
                    sName = Replace(sName, sChar, "")
                    i -= 1
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Keeps only the digits 1 to 8, using the same remove-and-step-back loop as CheckName. For
    ''' 1290, the 9 and then the 0 are removed, and the caller's string becomes 12.
    ''' </summary>
    Public Sub CheckPassword(ByRef sPass As String)
        Dim i As Integer
        Dim sChar As String = ""
        For i = 0 To sPass.Length - 1
            If i >= sPass.Length Then Exit For
            sChar = sPass.Substring(i, 1)

            Select Case sChar
                Case "1"
                Case "2"
                Case "3"
                Case "4"
                Case "5"
                Case "6"
                Case "7"
                Case "8"
                Case Else
                    ' 無効文字を取り除く
                    sPass = Replace(sPass, sChar, "")
                    i -= 1
            End Select
        Next
    End Sub

    ''' <summary>
    ''' 指定アドレスにある2バイトをロングに変換する関数（UL16共通関数）
    ''' </summary>
    ''' <param name="bdats">[in/out] 入力データ(2バイト)</param>
    ''' <returns>2バイトから変換した値(long)</returns>
    ''' <remarks></remarks>
    Public Function Conv2ByteLong(ByRef bdats() As Byte) As Long
        'MSB、LSBの順番でデータが配置されている想定.
        Dim MSB As Long = bdats(0)
        Dim LSB As Long = bdats(1)

        ' Shifts the high byte left 8 bits and adds the low byte: &H12 and &H34 give &H1234 =
        ' 4660. Only the first two elements are read, and the result is never negative.
        Return (MSB << 8) + LSB
    End Function
    ''' <summary>
    ''' 数値データオクテット(2byte)変換：Long->データ配列->Byte 使用する方はByte上位、下位を意識する
    ''' </summary>
    ''' <param name="ldat"></param>
    ''' <param name="bdats"></param>
    ''' <remarks></remarks>
    Public Sub ConvLong2Byte(ByVal ldat As Long, ByRef bdats() As Byte)
        ' Writes the high byte to bdats(0) and the low byte to bdats(1), so bdats needs at least
        ' two elements. ldat must lie in 0 to 65535 so that both halves fit their Byte variables.
        ' For example, 4660 gives {&H12, &H34}.
        Dim MSB As Byte
        Dim LSB As Byte

        ' 上位8bitと下位8bitに分ける
        MSB = (ldat >> 8) ' 上位バイト
        LSB = (ldat And &HFF) ' 下位バイト

        'MSB、LSBの順番でデータを配置する．
        bdats(0) = MSB
        bdats(1) = LSB

    End Sub
    ''' <summary>
    ''' ConvLong2Byte()関数の機能拡張関数.
    ''' 格納順が指定できる．
    ''' </summary>
    ''' <param name="order">格納順，[in] </param>
    ''' <param name="ldat">long値，[in] </param>
    ''' <param name="bdats">byte値，[out] </param>
    ''' <remarks></remarks>
    '''
    Public Sub ConvLong2Byte(ByVal order As Integer, ByVal ldat As Long, ByRef bdats() As Byte)
        Dim MSB As Byte
        Dim LSB As Byte

        ' 上位8bitと下位8bitに分ける
        MSB = (ldat >> 8) ' 上位バイト
        LSB = (ldat And &HFF) ' 下位バイト

        ' Order 0 writes the high byte first; any other order writes the low byte first. So 4660
        ' gives {&H12, &H34} for order 0 and {&H34, &H12} otherwise. BYTE_ORDER (0) selects the
        ' first layout, and the same 0 to 65535 range applies.
        Select Case order
            Case 0
                'MSB、LSBの順番でデータを配置する．
                bdats(0) = MSB
                bdats(1) = LSB
            Case Else
                'LSB、MSBの順番でデータを配置する．
                bdats(1) = MSB
                bdats(0) = LSB
        End Select

    End Sub
    ''' <summary>
    ''' 文字列データをバイト配列へ変換する関数
    ''' </summary>
    ''' <param name="sdat">[in] 入力データ</param>
    ''' <param name="bdats">[out] 出力データ</param>
    ''' <param name="siz">[in] バイト配列のサイズ</param>
    ''' <remarks></remarks>
    Public Sub ConvStringBytes(ByVal sdat As String, ByRef bdats() As Byte, ByVal siz As Integer)
        ' Copies one character per byte into bdats, up to the smaller of siz and the array length.
        ' Elements past the copied characters keep their previous values.
        Dim i As Integer
        Dim Length As Integer

        '文字列のバイト数取得
        Length = Len(sdat)
        '一旦、呼ばれてきたところのバッファの数が0の場合は無視
        If siz = 0 Then
            Exit Sub
        End If
        'バイト配列のサイズを超えていたらサイズを配列に合わせる
        If siz - 1 > UBound(bdats) Then
            siz = UBound(bdats) + 1
        End If
        'サイズを越えていたら、サイズの分だけをいれる
        If Length > siz Then
            Length = siz
        End If

        ' データあり
        For i = 0 To Length - 1
            ' Asc gives the character code, which is stored in a single byte.
            bdats(i) = Asc(Mid$(sdat, i + 1, 1))
        Next i
    End Sub
    ''' <summary>
    ''' 指定アドレスにあるバイトデータを文字列へ変換する関数（UL16共通関数）
    ''' </summary>
    ''' <param name="sdat">[out] 出力データ</param>
    ''' <param name="bdats">[in] 入力データ</param>
    ''' <param name="siz">[in] バイト数データ</param>
    ''' <remarks></remarks>
    Public Sub ConvBytesString(ByRef sdat As String, ByVal bdats() As Byte, ByVal siz As Integer)
        ' Turns every element of bdats, from index 0 to UBound, into one character with Chr, and
        ' appends it to whatever sdat already holds. sdat is ByRef, so the caller sees the longer
        ' string.
        Dim i As Integer
        Dim ReadSiz As Integer
        ReadSiz = UBound(bdats)
        For i = 0 To ReadSiz
            sdat = sdat & Chr(bdats(i))
        Next
    End Sub

    ''' <summary>
    ''' Shows FormWarning modally for the given code, returns the button the user chose, and
    ''' disposes the form once it closes.
    ''' </summary>
    Public Function ShowWarning(ByVal Code As FormWarning.enumWarning, ByRef owner As IWin32Window) As DialogResult
        Dim WarningForm As New FormWarning
        WarningForm.WarningCode = Code
        ShowWarning = WarningForm.ShowDialog(owner)
        WarningForm.Dispose()
    End Function
    ''' <summary>
    ''' PictureBox上に矩形を描く
    ''' </summary>
    ''' <param name="pic">PictureBox</param>
    ''' <param name="siz">矩形サイズ</param>
    ''' <param name="p">ペン</param>
    ''' <remarks></remarks>
    Public Sub DrawRectPic(ByVal pic As PictureBox, ByVal siz As Size, ByVal p As Pen)
        ' Draws on the PictureBox's Image bitmap, not on the screen, so pic.Image must be set;
        ' Invalidate then repaints the control with the changed bitmap. The rectangle starts at
        ' the client origin (0, 0) and is siz reduced by the pen width. Siz 100 by 40 with a
        ' 2-pixel pen draws a 98 by 38 outline.
        Dim g As Graphics = Nothing
        Dim rect As New Rectangle
        Dim rps As New Rectangle '矩形を収める領域

        '描画対象のImageオブジェクトのGraphicsオブジェクトを作成する
        g = Graphics.FromImage(pic.Image)
        ' 実際に描く矩形を作成する
        rect = pic.ClientRectangle
        rps.X = rect.X
        rps.Y = rect.Y
        rps.Width = siz.Width - p.Width
        rps.Height = siz.Height - p.Width
        ' ペン、矩形から
        g.DrawRectangle(p, rps)

        If Not g Is Nothing Then
            g.Dispose()
        End If

        pic.Invalidate()
    End Sub
    ''' <summary>
    ''' Panel上に矩形を描く
    ''' </summary>
    ''' <param name="pnl">Panel</param>
    ''' <param name="p">ペン</param>
    ''' <remarks></remarks>
    Public Sub DrawRectPanel(ByVal pnl As Panel, ByVal p As Pen)
        ' Same steps as DrawRectPic, but on the panel's BackgroundImage. The outline is sized from
        ' that image rather than from a size argument, so it follows the bitmap whatever size the
        ' panel has.
        Dim g As Graphics = Nothing
        Dim rect As New Rectangle
        Dim rps As New Rectangle '矩形を収める領域

        ' 描画対象のImageオブジェクトのGraphicsオブジェクトを作成する
        g = Graphics.FromImage(pnl.BackgroundImage)
        ' 実際に描く矩形を作成する
        rect = pnl.ClientRectangle
        rps.X = rect.X
        rps.Y = rect.Y
        rps.Width = pnl.BackgroundImage.Width - p.Width
        rps.Height = pnl.BackgroundImage.Height - p.Width
        ' ペン、矩形から
        g.DrawRectangle(p, rps)

        If Not g Is Nothing Then
            g.Dispose()
        End If
        pnl.Invalidate()
    End Sub
    ''' <summary>
    ''' Button上に矩形を描く
    ''' </summary>
    ''' <param name="btn">Button</param>
    ''' <param name="p">ペン</param>
    ''' <param name="btnOutline">ボタン枠線サイズ</param>
    ''' <remarks></remarks>
    Public Sub DrawRectBtn(ByVal btn As Button, ByVal p As Pen, ByVal btnOutline As Integer)
        ' Draws on the button's BackgroundImage but sizes the rectangle from the client area. It
        ' is inset by btnOutline at the top and left, and each dimension loses the pen width plus
        ' btnOutline. An 80 by 30 button with a 2-pixel pen and btnOutline 2 gets a rectangle at
        ' (2, 2) sized 76 by 26.
        Dim g As Graphics = Nothing
        Dim rect As New Rectangle
        Dim rps As New Rectangle '矩形を収める領域

        ' 描画対象のImageオブジェクトのGraphicsオブジェクトを作成する
        g = Graphics.FromImage(btn.BackgroundImage)
        ' 実際に描く矩形を作成する
        rect = btn.ClientRectangle
        rps.X = rect.X + btnOutline
        rps.Y = rect.Y + btnOutline
        rps.Width = rect.Width - p.Width - btnOutline
        rps.Height = rect.Height - p.Width - btnOutline
        ' ペン、矩形から
        g.DrawRectangle(p, rps)

        If Not g Is Nothing Then
            g.Dispose()
        End If
        btn.Invalidate()
    End Sub
    ''' <summary>
    ''' コントロールを取得
    ''' </summary>
    ''' <param name="hParent">取得するコントロールのある親コントロール</param>
    ''' <param name="stName">取得するコントロール名</param>
    ''' <returns>取得したコントロール</returns>
    ''' <remarks></remarks>
    Public Function FindControl(ByVal hParent As Control, ByVal stName As String) As Control
        ' Searches only the direct children of hParent, not nested controls. Returns the first
        ' child whose Name matches exactly, or Nothing.
        Dim hControl As Control
        Dim hControlFind As Control = Nothing
        For Each hControl In hParent.Controls '全てのコントロールをサーチ
            If (hControl.Name = stName) Then
                hControlFind = hControl
                Exit For
            End If
        Next
        Return hControlFind
    End Function
    ''' <summary>
    ''' 指定したコントロールを表示
    ''' </summary>
    ''' <param name="hParent"></param>
    ''' <param name="stName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ShowControl(ByVal hParent As Control, ByVal stName As String) As Boolean
        ' Finds a direct child named stName, makes it visible, and then shows hParent itself as a
        ' modal dialog. hParent must therefore be a Form, and the call does not return until that
        ' dialog closes. When the child is not found, it shows an error message box and returns
        ' False.
        Dim hControl As Control
        Dim ccl As Control.ControlCollection = Nothing
        Dim bRet As Boolean = True

        ccl = hParent.Controls

        hControl = Nothing
        If ccl IsNot Nothing Then
            For Each c As Control In ccl
                If c.Name = stName Then
                    hControl = c
                    Exit For
                End If
            Next
        End If

        If hControl IsNot Nothing Then
            hControl.Visible = True
            DirectCast(hParent, Form).ShowDialog()
        Else
            MessageBox.Show(" コントロールが登録されてない!", "ERROR")
            bRet = False
        End If

        Return bRet

    End Function
    ''' <summary>
    ''' Number of per-switch entries for a remote type, used as a loop size. Unknown types give 0.
    ''' </summary>
    Public Function GetRmSwCount(ByVal rmType As Integer) As Integer
        Select Case rmType
            Case enumRmTypeItem.ZM_9011
                Return ZM_9011_SWITCH_MAX
            Case enumRmTypeItem.ZM_9012
                Return ZM_9012_VOLUME_CH_MAX
            Case enumRmTypeItem.ZM_9013
                Return ZM_9013_SWITCH_MAX
            Case enumRmTypeItem.ZM_9014
                Return ZM_9014_SWITCH_MAX
            Case Else
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' テンポラリファイルを削除する
    ''' </summary>
    ''' <param name="fName">[in]ファイル名(ファイル名単体)</param>
    ''' <returns>[out]True/False:完了が成功したかどうか</returns>
    ''' <remarks></remarks>
    Private Function DeleteTemporaryFile(ByVal fName As String) As Boolean
        ' Deletes one file under m_FolderTmp. Returns True only when the file existed and was
        ' deleted. An empty or Nothing name returns False at once, and an exception from
        ' File.Delete reaches the caller.
        Dim result As Boolean = False
        Dim file As String = ""

        If fName Is Nothing OrElse fName.Length <= 0 Then
            Return False
        End If
        file = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & fName
        If IO.File.Exists(file) Then
            IO.File.Delete(file)
            result = True
        Else
            result = False
        End If
        Return result
    End Function

    ''' <summary>
    ''' テンポラリのバイナリデータファイルを削除する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteTemporaryFile()
        ' Removes all eight .bin files named at the top of this module from m_FolderTmp, whether
        ' or not each one exists.
        DeleteTemporaryFile(CMPSETDATAFILE_NOEDIT)
        DeleteTemporaryFile(SETDATAFILE_NOEDIT)
        DeleteTemporaryFile(RMCROSSPOINTSDATAFILE_NOEDIT)
        DeleteTemporaryFile(SETDATAFILE_ALL)
        DeleteTemporaryFile(SETDATAFILE_SCENE)
        DeleteTemporaryFile(SETDATAFILE_BIN_TMP)
        DeleteTemporaryFile(RMCROSSPOINTSDATAFILE_BIN_TMP)
        DeleteTemporaryFile(SPEQDATAFILE)
    End Sub
    ''' <summary>
    ''' Does nothing when already connected. Port settings come from m_SetData.Comm, with the port
    ''' index turned into a name by GetCommComNo. m_Connect becomes True only when OpenCommPort
    ''' returns 0. Any exception is caught and discarded, so a failed open simply leaves m_Connect
    ''' False.
    ''' </summary>
    Public Sub OpenCommPort()
        If m_Connect Then Exit Sub
        Try
            With m_SetData.Comm
                ' Stop bits are always One. Baud rate, byte size and parity come from the stored
                ' settings.
                CommA9k.SetCommPort(ModuleCommon.GetCommComNo(.PortNo), .BaudrateValue, .ByteSizeValue, .ParityValue, IO.Ports.StopBits.One)
            End With
            If CommA9k.OpenCommPort = 0 Then
                m_Connect = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' m_Connect is cleared even when CloseCommPort throws, because the exception is swallowed and
    ''' the assignment follows the Try.
    ''' </summary>
    Public Sub CloseCommPort()
        If Not m_Connect Then Exit Sub
        Try
            CommA9k.CloseCommPort()
        Catch ex As Exception
        End Try
        m_Connect = False
    End Sub
    ''' <summary>
    ''' Writes setData with BinaryFormatter to the CMPSETDATAFILE_NOEDIT baseline, replacing any
    ''' earlier file. Returns False on any exception.
    ''' </summary>
    Public Function SerializeSetDataNoEdit(ByVal setData As ClassSetData) As Boolean
        Dim result As Boolean = True

        Dim file As String = ""
        Dim formatter As New BinaryFormatter()

        file = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & CMPSETDATAFILE_NOEDIT
        Try
            'バイナリファイルに書き込む
            '（上書きされる）
            Using fs As New System.IO.FileStream(file, System.IO.FileMode.Create)
                formatter.Serialize(fs, setData)
            End Using
        Catch ex As Exception
            result = False
        Finally
        End Try

        Return result
    End Function
    ''' <summary>
    ''' Saves the part of m_SetData chosen by type to SETDATAFILE_NOEDIT: the whole object, Cins,
    ''' Couts or Keylock. Any other value saves the whole object. Each call overwrites the single
    ''' baseline, so only the most recent save is kept.
    ''' </summary>
    Public Function SerializeSetData(ByVal type As enumSetDataSaveType) As Boolean
        Dim result As Boolean = True

        Dim file As String = ""
        Dim formatter As New BinaryFormatter()

        file = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & SETDATAFILE_NOEDIT
        Try
            'バイナリファイルに書き込む
            '（上書きされる）
            Using fs As New System.IO.FileStream(file, System.IO.FileMode.Create)
                Select Case type
                    Case enumSetDataSaveType.SETDATA
                        formatter.Serialize(fs, m_SetData)
                    Case enumSetDataSaveType.CIN
                        formatter.Serialize(fs, m_SetData.Cins)
                    Case enumSetDataSaveType.COUT
                        formatter.Serialize(fs, m_SetData.Couts)
                    Case enumSetDataSaveType.KEYLOCK
                        formatter.Serialize(fs, m_SetData.Keylock)
                    Case Else
                        formatter.Serialize(fs, m_SetData)
                End Select
            End Using
        Catch ex As Exception
            result = False
        Finally
        End Try

        Return result
    End Function
    ''' <summary>
    ''' Same pattern for one ClassRmCrossPoints object, saved to RMCROSSPOINTSDATAFILE_NOEDIT. The
    ''' next call overwrites this baseline whatever remote and switch it came from, so only one
    ''' remote switch is held at a time.
    ''' </summary>
    Public Function SerializeRmCrosspointsData(ByVal setData As ClassRmCrossPoints) As Boolean
        Dim result As Boolean = True

        Dim file As String = ""
        Dim formatter As New BinaryFormatter()

        file = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & RMCROSSPOINTSDATAFILE_NOEDIT
        Try
            'バイナリファイルに書き込む
            Using fs As New System.IO.FileStream(file, System.IO.FileMode.Create)
                formatter.Serialize(fs, setData)
            End Using
        Catch ex As Exception
            result = False
        Finally
        End Try

        Return result
    End Function
    ''' <summary>
    ''' Puts the baseline written by SerializeRmCrosspointsData back into
    ''' m_SetData.Rms(rmNo - 1)(swNo - 1) (both numbers 1-based). False when it cannot be read.
    ''' </summary>
    Public Function DeserializeRmCrosspointsData(ByVal rmNo As Integer, ByVal swNo As Integer) As Boolean
        Dim result As Boolean = True

        Dim file As String = ""
        Dim formatter As New BinaryFormatter()

        file = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & RMCROSSPOINTSDATAFILE_NOEDIT
        Try
            Using fs As New System.IO.FileStream(file, System.IO.FileMode.Open)
                ' The object read from the file is handed to Copy on the existing entry, so the
                ' entry in m_SetData.Rms is filled in rather than replaced. For example, rmNo 1
                ' and swNo 3 address Rms(0)(2). A missing file, a different stored type or a bad
                ' index all end in the Catch and return False.
                m_SetData.Rms(rmNo - 1)(swNo - 1).Copy(DirectCast(formatter.Deserialize(fs), ClassRmCrossPoints))
            End Using
        Catch ex As Exception
            result = False
        End Try

        Return result
    End Function
    ''' <summary>
    ''' Replaces m_SetData with a new object read from the CMPSETDATAFILE_NOEDIT baseline. Any
    ''' references to the old object held elsewhere keep the old data. Returns False, leaving
    ''' m_SetData unchanged, when the file is missing or cannot be read.
    ''' </summary>
    Public Function DeserializeSetDataNoEdit() As Boolean
        Dim result As Boolean = True

        Dim file As String = ""
        Dim formatter As New BinaryFormatter()

        file = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & CMPSETDATAFILE_NOEDIT
        Try
            '逆シリアル化して、復元する
            Using fs As New System.IO.FileStream( _
                file, System.IO.FileMode.Open)
                m_SetData = DirectCast(formatter.Deserialize(fs), _
                    ClassSetData)
            End Using
        Catch ex As Exception
            result = False
        Finally
        End Try

        Return result
    End Function
    Public Function DeserializeSetData(ByVal type As enumSetDataSaveType) As Boolean
        Dim result As Boolean = True

        Dim file As String = ""
        Dim formatter As New BinaryFormatter()

        file = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & SETDATAFILE_NOEDIT
        Try
            '逆シリアル化して、復元する
            Using fs As New System.IO.FileStream(file, System.IO.FileMode.Open)
                ' Only the SETDATA case reads the stream and replaces m_SetData. For any type, the
                ' file must exist, or the result is False.
                Select Case type
                    Case enumSetDataSaveType.SETDATA
                        m_SetData = DirectCast(formatter.Deserialize(fs), ClassSetData)
                End Select
            End Using
        Catch ex As Exception
            result = False
        Finally
        End Try

        Return result
    End Function
    ''' <summary>
    ''' Returns True when setData differs from the CMPSETDATAFILE_NOEDIT baseline. It serializes
    ''' setData to SETDATAFILE_BIN_TMP, compares the two files byte by byte, and deletes the scratch
    ''' file. Any failure, including a baseline that is not there, also counts as changed, so call
    ''' SerializeSetDataNoEdit first.
    ''' </summary>
    Public Function CheckSerializeSetDataNoEdit(ByVal setData As ClassSetData)
        '参照元
        ' http://www.bookpub.jp/upimg/file/20080905/20080905133852100218.pdf
        Dim result As Boolean = False

        Dim file As String = ""
        Dim fileTmp As String = ""
        Dim formatter As New BinaryFormatter()

        file = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & CMPSETDATAFILE_NOEDIT
        fileTmp = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & SETDATAFILE_BIN_TMP
        Try
            'まず、オブジェクトをテンポラリへ書き込む
            Using fs As New System.IO.FileStream(fileTmp, System.IO.FileMode.Create)
                formatter.Serialize(fs, setData)
            End Using

            ' Equal BinaryFormatter output is taken as unchanged data, so any difference in any
            ' serialized field counts as a change.
            If FileCompare(file, fileTmp) = False Then
                'ファイルが異なる（ClassSetDataのデータが変更された）
                result = True
            End If
            'テンポラリは削除する
            System.IO.File.Delete(fileTmp)

        Catch ex As Exception
            result = True
        Finally
        End Try

        Return result
    End Function
    ''' <summary>
    ''' Same check against SETDATAFILE_NOEDIT for the part chosen by type, with the same mapping as
    ''' SerializeSetData. Checking a type other than the one last saved compares different content
    ''' and reports a change.
    ''' </summary>
    Public Function CheckSerializeSetData(ByVal type As enumSetDataSaveType)
        '参照元
        ' http://www.bookpub.jp/upimg/file/20080905/20080905133852100218.pdf
        Dim result As Boolean = False

        Dim file As String = ""
        Dim fileTmp As String = ""
        Dim formatter As New BinaryFormatter()

        file = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & SETDATAFILE_NOEDIT
        fileTmp = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & SETDATAFILE_BIN_TMP

        Try
            'まず、オブジェクトをテンポラリへ書き込む
            Using fs As New System.IO.FileStream(fileTmp, System.IO.FileMode.Create)
                Select Case type
                    Case enumSetDataSaveType.SETDATA
                        formatter.Serialize(fs, m_SetData)
                    Case enumSetDataSaveType.CIN
                        formatter.Serialize(fs, m_SetData.Cins)
                    Case enumSetDataSaveType.COUT
                        formatter.Serialize(fs, m_SetData.Couts)
                    Case enumSetDataSaveType.KEYLOCK
                        formatter.Serialize(fs, m_SetData.Keylock)
                    Case Else
                        formatter.Serialize(fs, m_SetData)
                End Select
            End Using

            If FileCompare(file, fileTmp) = False Then
                'ファイルが異なる（ClassSetDataのデータが変更された）
                result = True
            End If
            'テンポラリは削除する
            System.IO.File.Delete(fileTmp)

        Catch ex As Exception
            result = True
        Finally
        End Try

        Return result
    End Function
    ''' <summary>
    ''' Same check for one ClassRmCrossPoints object against the RMCROSSPOINTSDATAFILE_NOEDIT
    ''' baseline, using its own scratch file.
    ''' </summary>
    Public Function CheckSerializeRmCrosspointsData(ByVal setData As ClassRmCrossPoints)
        '参照元
        ' http://www.bookpub.jp/upimg/file/20080905/20080905133852100218.pdf
        Dim result As Boolean = False

        Dim file As String = ""
        Dim fileTmp As String = ""
        Dim formatter As New BinaryFormatter()

        file = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & RMCROSSPOINTSDATAFILE_NOEDIT
        fileTmp = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & RMCROSSPOINTSDATAFILE_BIN_TMP
        Try
            'まず、オブジェクトをテンポラリへ書き込む
            Using fs As New System.IO.FileStream(fileTmp, System.IO.FileMode.Create)
                formatter.Serialize(fs, setData)
            End Using

            If FileCompare(file, fileTmp) = False Then
                'ファイルが異なる（ClassRmCrossPointsのデータが変更された）
                result = True
            End If

            'テンポラリは削除する
            System.IO.File.Delete(fileTmp)
        Catch ex As Exception
            result = True
        Finally

        End Try

        Return result
    End Function
    '参照元 http://www.bookpub.jp/upimg/file/20080905/20080905133852100218.pdf
    Public Function FileCompare(ByVal file1 As String, ByVal file2 As String) As Boolean
        ' True when both files hold the same bytes. Equal path strings count as the same file and
        ' nothing is opened. Different lengths return False before any byte is read, and any
        ' exception, such as a file that cannot be opened, also gives False.
        Dim result As Boolean = True 'file1 = file2の場合True

        Dim fs1 As System.IO.FileStream = Nothing
        Dim fs2 As System.IO.FileStream = Nothing
        Dim b1 As Integer
        Dim b2 As Integer
        Dim pos As Integer = -1

        Try
            'パス名が同じ時は、同じファイルとみなす
            If file1 = file2 Then Exit Try

            '読込用でファイルを開く
            fs1 = New System.IO.FileStream(file1, IO.FileMode.Open)
            ' The FileStream(path, FileMode) constructor requests read and write access, so a file
            ' that cannot be opened for writing also ends in the Catch.
            fs2 = New System.IO.FileStream(file2, IO.FileMode.Open)
            'サイズが異なればfalse
            If fs1.Length <> fs2.Length Then
                result = False
                Exit Try
            End If
            Do
                pos += 1
                '１バイト読み込む
                b1 = fs1.ReadByte()
                b2 = fs2.ReadByte()
            Loop While b1 = b2 And b1 <> -1 'ファイルの終端に達するか、異なるまで繰り返す
            ' The lengths are already equal, so both reads reach -1 together at the end. Identical
            ' files end the loop there with b1 - b2 = 0 and give True. A first differing pair,
            ' such as 5 and 7, stops the loop and gives False.
            result = (b1 - b2 = 0)
        Catch ex As Exception
            result = False
        Finally
            ' Closing in Finally releases both streams on every path, including the early exits
            ' from the Try.
            If fs1 IsNot Nothing Then fs1.Close()
            If fs2 IsNot Nothing Then fs2.Close()
        End Try

        Return result
    End Function
    ''' <summary>
    ''' Formats Key_ZmLItem with the display name for rmType, rmNo and the remote count RmNum.
    ''' Returns Nothing while m_SetData is Nothing. rm has one slot per enumRmTypeItem value (0 to
    ''' 3), so any other rmType raises an index error.
    ''' </summary>
    Public Function GetZmTitle(ByVal rmType As enumRmTypeItem, ByVal rmNo As Integer) As String
        If m_SetData Is Nothing Then Return Nothing
        Dim resultNo As Integer
        Dim resultMaxNo As Integer
        Dim rm() As String
        ReDim rm(enumRmTypeItem.ZM_9014)
        rm(enumRmTypeItem.ZM_9011) = My.Resources.Key_Zm9011
        rm(enumRmTypeItem.ZM_9012) = My.Resources.Key_Zm9012
        rm(enumRmTypeItem.ZM_9013) = My.Resources.Key_Zm9013
        rm(enumRmTypeItem.ZM_9014) = My.Resources.Key_Zm9014
        resultNo = m_SetData.Rms.RmNum - rmNo           'リモコン識別番号は昇順
        resultMaxNo = m_SetData.Rms.RmNum

        Return String.Format(My.Resources.Key_ZmLItem, rm(rmType), rmNo, resultMaxNo)

    End Function
    Public Function GetZmAdrCurrent(ByVal rmNo As Integer) As String
        If m_SetData Is Nothing Then Return Nothing

        ' rmNo is 1-based: rmNo 1 reads Rms(0), and an RmId of 5 is formatted as 4.
        Return String.Format(My.Resources.Key_ZmAdrCurrent, m_SetData.Rms(rmNo - 1).RmId - 1) 'ID=0入れる際は、-1してナサイ
    End Function
    ''' <summary>
    ''' Lists the crosspoints that are on for remote rmNo, switch SwNo (both 1-based), as 1-based
    ''' input and output numbers joined by single spaces. It visits only inputs that EnabledInputCh
    ''' accepts and that are not paging channels, and only outputs that EnabledOutputCh accepts, the
    ''' same filter as IsValidRmCrosspoints. Input 1 routed to outputs 2 and 3 yields the formatted
    ''' pairs for (1, 2) and (1, 3); no match yields an empty string.
    ''' </summary>
    Public Function GetRmCrosspointsOnData(ByVal rmNo As Integer, ByVal SwNo As Integer) As String
        Dim cntCrosspointOn As Integer = 0
        Dim strCrosspoint As String
        Dim strDelimit As String = " "
        Dim sb As New System.Text.StringBuilder

        For i As Integer = 0 To 7
            If m_SetData.EnabledInputCh(i, True, False, True, True) = True Then
                If m_SetData.EnabledPagingCh(i) = False Then
                    For j As Integer = 0 To 7
                        If m_SetData.EnabledOutputCh(j, True) = True Then
                            If m_SetData.Rms(rmNo - 1)(SwNo - 1)(i)(j) = True Then
                                If cntCrosspointOn > 0 Then
                                    sb.Append(strDelimit)
                                End If
                                strCrosspoint = String.Format(My.Resources.Key_CrossPointOnString, i + 1, j + 1)
                                sb.Append(strCrosspoint)
                                cntCrosspointOn += 1
                            End If
                        End If
                    Next
                End If
            End If
        Next

        Return sb.ToString
    End Function
    ''' <summary>
    ''' Returns True at the first on crosspoint that passes the same filter as
    ''' GetRmCrosspointsOnData. It is therefore True whenever that function would return a non-empty
    ''' list.
    ''' </summary>
    Public Function IsValidRmCrosspoints(ByVal rmNo As Integer, ByVal SwNo As Integer) As Boolean
        For i As Integer = 0 To 7
            If m_SetData.EnabledInputCh(i, True, False, True, True) = True Then
                If m_SetData.EnabledPagingCh(i) = False Then
                    For j As Integer = 0 To 7
                        If m_SetData.EnabledOutputCh(j, True) = True Then
                            If m_SetData.Rms(rmNo - 1)(SwNo - 1)(i)(j) = True Then
                                Return True
                            End If
                        End If
                    Next
                End If
            End If
        Next

        Return False
    End Function
    ''' <summary>
    ''' Captures the state before a scene edit into m_PreScene, which must already exist. With
    ''' SceneIndex -1 it copies the eight live inputs, the eight live outputs and paging zones 0 to
    ''' ZONE_IDX_MAX one by one. Otherwise it copies the stored scene at SceneIndex as a whole.
    ''' </summary>
    Public Sub SetPreEditScenesData()
        Dim i As Integer
        If m_SetData.SceneIndex = -1 Then
            'シーン編集前バックアップ
            For i = 0 To 7
                m_PreScene(i).Copy(m_SetData.Inputs.Item(i))
            Next
            For i = 0 To 7
                m_PreScene.Output(i).Copy(m_SetData.Outputs.Item(i))
            Next
            For i = 0 To ZONE_IDX_MAX
                m_PreScene.PagingZone(i).Copy(m_SetData.Paging.PagingZone(i))
            Next
        Else
            'シーン編集前バックアップ
            m_PreScene.Copy(m_SetData.Scenes.Item(m_SetData.SceneIndex))
        End If
    End Sub
    ''' <summary>
    ''' Compares m_PreScene with the live Inputs, Outputs and paging zones, in that order, and
    ''' returns True at the first group with a difference. Call SetPreEditScenesData before the
    ''' edit. Returns False when m_PreScene is Nothing or nothing differs.
    ''' </summary>
    Public Function CheckEditingScenesData() As Boolean
        Dim i As Integer
        If m_PreScene Is Nothing Then Return False

        '2015/04/02 Add Start
        Dim ret As Boolean = False
        For i = 0 To 7
            If m_PreScene(i).Equal(m_SetData.Inputs.Item(i)) = False Then
                ret = True
                Exit For
            End If
        Next
        If ret = True Then Return True

        For i = 0 To 7
            If m_PreScene.Output(i).Equal(m_SetData.Outputs.Item(i)) = False Then
                ret = True
                Exit For
            End If
        Next
        If ret = True Then Return True

        For i = 0 To ZONE_IDX_MAX
            If m_PreScene.PagingZone(i).Equal(m_SetData.Paging.PagingZone(i)) = False Then
                ret = True
                Exit For
            End If
        Next
        Return ret
        '2015/04/02 Add End
    End Function
    ''' <summary>
    ''' Forwards to DrawRectSelectCh on the ClassWindowManager singleton.
    ''' </summary>
    Public Sub SelectCh(ByVal uc As String, ByVal panel As String, _
                        ByVal chNo As Integer, ByVal sel As Boolean)
        ClassWindowManager.GetInstance().DrawRectSelectCh(uc, panel, chNo, sel)
    End Sub
    ''' <summary>
    ''' Forwards with sel False. Channel numbers start at 1, so 0 or a negative number is ignored.
    ''' </summary>
    Public Sub ResetCh(ByVal uc As String, ByVal panel As String, _
                       ByVal chNo As Integer)
        If chNo < 1 Then Exit Sub
        ClassWindowManager.GetInstance().DrawRectSelectCh(uc, panel, chNo, False)
    End Sub
    ''' <summary>
    ''' Forwards to DrawRectButton on the same ClassWindowManager singleton.
    ''' </summary>
    Public Sub DrawButton(ByVal uc As String, ByVal btn As String, _
                          ByVal drwBtn As String, ByVal selColor As System.Drawing.Color, _
                          ByVal draw As Boolean)
        ClassWindowManager.GetInstance().DrawRectButton(uc, btn, drwBtn, selColor, draw)
    End Sub
    ''' <summary>
    ''' Returns the chosen path, or an empty string when the dialog is cancelled. RestoreDirectory
    ''' keeps the process's current directory as it was, and the dialog is disposed before
    ''' returning.
    ''' </summary>
    Public Function ShowOpenDialog(ByVal title As String, ByVal filter As String, _
                                   ByRef owner As IWin32Window) As String
        Dim tName As String = ""

        'OpenFileDialogクラスのインスタンスを作成
        Dim dialog As New OpenFileDialog()
        With dialog
            .Title = title
            .Filter = filter                            'フィルタを設定
            .RestoreDirectory = True                    'ダイアログを閉じるとき、カレントディレクトリを元に戻す
            If .ShowDialog(owner) = DialogResult.OK Then '[OK]ボタンがクリックされたとき
                tName = .FileName                       '選択されたファイル名を取得する
            End If
            .Dispose()
        End With
        Return tName
    End Function
    ''' <summary>
    ''' Same as ShowOpenDialog but with a SaveFileDialog. It only returns a path; nothing is written
    ''' here.
    ''' </summary>
    Public Function ShowSaveDialog(ByVal title As String, ByVal filter As String, _
                                   ByRef owner As IWin32Window) As String
        Dim tName As String = ""

        'SaveFileDialogクラスのインスタンスを作成
        Dim dialog As New SaveFileDialog()
        With dialog
            .Title = title
            .Filter = filter                            'フィルタを設定
            .RestoreDirectory = True                     'ダイアログを閉じるとき、カレントディレクトリを元に戻す
            If .ShowDialog(owner) = DialogResult.OK Then '[OK]ボタンがクリックされたとき
                tName = .FileName                       '選択されたファイル名を取得する
            End If
            .Dispose()
        End With
        Return tName
    End Function
    ''' <summary>
    ''' Turns a 0-based slot index into the 1-based text from Key_ZmSlotNo, so index 0 formats as 1.
    ''' Returns Nothing until m_SetData is assigned.
    ''' </summary>
    Public Function GetZmSlotNo(ByVal slNo As Integer) As String
        If m_SetData Is Nothing Then Return Nothing

        Return String.Format(My.Resources.Key_ZmSlotNo, slNo + 1)
    End Function
    ''' <summary>
    ''' Port index 0 becomes the Key_CommCOM text with 1. OpenCommPort passes the result to
    ''' SetCommPort as the port name, and it is Nothing while m_SetData is Nothing.
    ''' </summary>
    Public Function GetCommComNo(ByVal comNo As Integer) As String
        If m_SetData Is Nothing Then Return Nothing

        Return String.Format(My.Resources.Key_CommCOM, comNo + 1)
    End Function
    '  Paging CH切替時の処理を行う（OnOffの状態に寄らず処理を行う）
    Public Sub UpdatePagingCh(ByVal idx As Integer)
        Dim i As Integer
        Dim nCleared As Integer = 0
        ' Brings the data in line after paging is toggled for input idx. An input in a ZP001 slot
        ' whose trigger is still MAX gets ZP. While EnabledPagingCh(idx) is True, every crosspoint
        ' from input idx to an enabled output is turned off, first in the live input and then in
        ' each remote switch set to SIMULTANEOUS. ALTERNATIVE switches, and remotes of type
        ' ZM_9012, which the Select does not list, keep theirs. The last step copies
        ' EnabledPagingCh into Paging.OnOff.
        If m_SetData.InputSetModule(idx) = enumMODULE.ZP001 AndAlso m_SetData.Pagings(idx) = enumPAGINGTRIGGER.MAX Then
            m_SetData.Pagings(idx) = enumPAGINGTRIGGER.ZP
        End If

        ' idx、EnabledInputChとEnabledPagingChの両方を満たすところは、すべてのクロスポイントをOFFにする
        If m_SetData.EnabledPagingCh(idx) = True Then
            For i = 0 To 7
                ' The input test depends only on idx, so when input idx is not enabled, nothing is
                ' cleared.
                If m_SetData.EnabledInputCh(idx, True, False, True, True) = True AndAlso _
                    m_SetData.EnabledOutputCh(i, True) = True Then
                    If m_SetData.Inputs.Item(idx).CrossPoint(i) Then
                        nCleared = nCleared + 1
                    End If
                    m_SetData.Inputs.Item(idx).CrossPoint(i) = False
                End If
            Next
        End If

        ' Pagingチェック中のみリモコンのページングスイッチセレクトの影響を受けるので
        If m_SetData.EnabledPagingCh(idx) = True Then
            ' Visits all RM_NUM_IDX_MAX + 1 remote slots, whatever RmNum holds.
            For rmCount As Integer = 0 To RM_NUM_IDX_MAX
                Select Case m_SetData.Rms(rmCount).RmType.Type
                    Case enumRmTypeItem.ZM_9011
                        For swCount As Integer = 0 To ZM_9011_SWITCH_IDX_MAX
                            If m_SetData.Rms(rmCount).RmType.Zm9011(swCount) = enumRmSelectionSystemItem.SIMULTANEOUS Then
                                For i = 0 To 7
                                    If m_SetData.EnabledInputCh(idx, True, False, True, True) = True AndAlso _
                                       m_SetData.EnabledOutputCh(i, True) = True Then
                                        If m_SetData.Rms(rmCount)(swCount)(idx)(i) Then
                                            nCleared = nCleared + 1
                                        End If
                                        m_SetData.Rms(rmCount)(swCount)(idx)(i) = False
                                    End If
                                Next
                            End If
                        Next
                    Case enumRmTypeItem.ZM_9013
                        For swCount As Integer = 0 To ZM_9013_SWITCH_IDX_MAX
                            If m_SetData.Rms(rmCount).RmType.Zm9013(swCount) = enumRmSelectionSystemItem.SIMULTANEOUS Then
                                For i = 0 To 7
                                    If m_SetData.EnabledInputCh(idx, True, False, True, True) = True AndAlso _
                                       m_SetData.EnabledOutputCh(i, True) = True Then
                                        If m_SetData.Rms(rmCount)(swCount)(idx)(i) Then
                                            nCleared = nCleared + 1
                                        End If
                                        m_SetData.Rms(rmCount)(swCount)(idx)(i) = False
                                    End If
                                Next
                            End If
                        Next
                    Case enumRmTypeItem.ZM_9014
                        For swCount As Integer = 0 To ZM_9014_SWITCH_IDX_MAX
                            If m_SetData.Rms(rmCount).RmType.Zm9014(swCount) = enumRmSelectionSystemItem.SIMULTANEOUS Then
                                For i = 0 To 7
                                    If m_SetData.EnabledInputCh(idx, True, False, True, True) = True AndAlso _
                                       m_SetData.EnabledOutputCh(i, True) = True Then
                                        If m_SetData.Rms(rmCount)(swCount)(idx)(i) Then
                                            nCleared = nCleared + 1
                                        End If
                                        m_SetData.Rms(rmCount)(swCount)(idx)(i) = False
                                    End If
                                Next
                            End If
                        Next
                End Select
            Next
        End If
        ' Paging CH切替中はOnOffの状態を同調
        m_SetData.Paging.OnOff = m_SetData.EnabledPagingCh
    End Sub

    ''' <summary>
    ''' SpEqに含まれる不揮発チェック
    ''' </summary>
    ''' <param name="clsSpEqFixData">SpEq用クラス</param>
    ''' <param name="idx"></param>
    ''' <returns>SpEqのものだったらそのインデックス。該当なしの場合０</returns>
    ''' <remarks></remarks>
    Public Function isSpEqFixData(ByVal clsSpEqFixData As ClassSpEqFixData, _
                                   ByVal idx As Integer) As Integer
        ' Looks up the SpEq preset number for output idx in clsSpEqFixData. ALLFLAT, and a lookup
        ' that GetSpEqItemNumber reports as not found, both give 0.
        Dim ret As Boolean = False
        Dim number As Integer
        Dim presetIdx As Integer = 0
        number = 0

        Dim spNo As Integer = m_SetData.Outputs.Item(idx).SpeakerEq

        If spNo <> enumSPEAKEREQ.ALLFLAT Then
            ret = clsSpEqFixData.GetSpEqItemNumber(spNo, number)
            If ret = True Then
                presetIdx = number
            End If
        End If

        Return presetIdx
    End Function
    ''' <summary>
    ''' SpEqに含まれる不揮発チェック
    ''' </summary>
    ''' <param name="speakerEq">判定するSpeakerEQ</param>
    ''' <returns>SpEqのものだったらそのインデックス。該当なしの場合０</returns>
    ''' <remarks></remarks>
    Public Function isSpEqFixData(ByVal speakerEq As Integer) As Integer
        ' Same lookup for a given speakerEq, using the SpEqFixData of the UserControlEqOut that
        ' ClassWindowManager returns for the right lower window.
        Dim ret As Boolean = False
        Dim number As Integer
        Dim presetIdx As Integer = 0

        Dim spEqItem As Control = Nothing
        Dim spEqItemFound As Boolean = False
        number = 0

        spEqItemFound = ClassWindowManager.GetInstance().GetUserControl(UCL_NAME_EQOUT, enumMainScreenPanel.RIGHT_LOWER_WINDOW, spEqItem)
        If speakerEq <> enumSPEAKEREQ.ALLFLAT Then
            ret = DirectCast(spEqItem, UserControlEqOut).SpEqFixData.GetSpEqItemNumber(speakerEq, number)
            If ret = True Then
                presetIdx = number
            End If
        End If

        Return presetIdx
    End Function
    ''' <summary>
    ''' スコープ(グローバル用)：シーン用処理
    ''' </summary>
    ''' <param name="spEqPreset"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSpEqNumber(ByRef spEqPreset() As Integer) As Integer
        ' Fills spEqPreset with up to SPEQ_PRESET_COMM_MAX (10) distinct speaker EQ values, in
        ' ascending enum order, that some enabled output uses in scenes 0 to LAST - 1 (31), and
        ' returns how many it found. ReDim gives the caller a new zeroed array on each call.
        ' ALLFLAT (0) is never counted, because the loop starts at F122.
        Dim cntSpEq As Integer
        Dim scn As Integer
        Dim ch As Integer

        cntSpEq = 0
        ReDim spEqPreset(SPEQ_PRESET_COMM_MAX - 1)

        For spEq As Integer = enumSPEAKEREQ.F122 To enumSPEAKEREQ.MAX - 1
            For scn = 0 To enumSCENE.LAST - 1
                For ch = 0 To enumOUTPUT.CH8
                    If m_SetData.EnabledOutputCh(ch, True) = True Then
                        If m_SetData.Scenes.Item(scn).Output(ch).SpeakerEq = spEq Then
                            spEqPreset(cntSpEq) = spEq
                            cntSpEq += 1
                            ' Each value is recorded once: after its first use, the jump to
                            ' GETSPEQNUMBER_CONTINUE moves on to the next value, and reaching 10
                            ' leaves all the loops. If the scenes use H1 and F122, the array
                            ' begins F122 (1), H1 (3), and the return value is 2.
                            If cntSpEq >= SPEQ_PRESET_COMM_MAX Then
                                GoTo GETSPEQNUMBER_LOOP_EXIT
                            Else
                                GoTo GETSPEQNUMBER_CONTINUE
                            End If
                        End If
                    End If
                Next  'ch
            Next 'scn
GETSPEQNUMBER_CONTINUE:
        Next 'spEq
GETSPEQNUMBER_LOOP_EXIT:

        Return cntSpEq
    End Function

    ''' <summary>
    ''' Reads and writes m_SetData directly. OpenCommPort, UpdatePagingCh, GetSpEqNumber and the
    ''' crosspoint helpers dereference it, so it must be assigned before they run. GetZmTitle,
    ''' GetZmSlotNo and GetCommComNo return Nothing until then.
    ''' </summary>
    Public Property SetData As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal value As ClassSetData)
            m_SetData = value
        End Set
    End Property

    ''' <summary>
    ''' Ordinals 0 to 20, with PM0 at 10 and ten members on each side. MAX is 21.
    ''' </summary>
    Public Enum enumANCADJUST
        M10
        M09
        M08
        M07
        M06
        M05
        M04
        M03
        M02
        M01
        PM0
        P01
        P02
        P03
        P04
        P05
        P06
        P07
        P08
        P09
        P10
        MAX
    End Enum
    ''' <summary>
    ''' OFF is 0, so CINn has ordinal n, unlike enumCIN, where CH1 is 0.
    ''' </summary>
    Public Enum enumBUSYIN
        OFF
        CIN1
        CIN2
        CIN3
        CIN4
        CIN5
        CIN6
        CIN7
        CIN8
        CIN9
        CIN10
        CIN11
        CIN12
        MAX
    End Enum
    Public Enum enumCIN
        CH1
        CH2
        CH3
        CH4
        CH5
        CH6
        CH7
        CH8
        CH9
        CH10
        CH11
        CH12
        MAX
    End Enum
    ''' <summary>
    ''' Twenty steps, ordinals 0 to 19. MAX is 20.
    ''' </summary>
    Public Enum enumCINSTEP
        P00_5
        P01_0
        P01_5
        P02_0
        P02_5
        P03_0
        P03_5
        P04_0
        P04_5
        P05_0
        P05_5
        P06_0
        P06_5
        P07_0
        P07_5
        P08_0
        P08_5
        P09_0
        P09_5
        P10_0
        MAX
    End Enum
    ''' <summary>
    ''' The matrix and mixer lists share names but not ordinals. VOLUMEUP is 1 here but 2 in
    ''' enumCINUSE_MIXER, so a stored value must be read with the enumeration for its mode.
    ''' </summary>
    Public Enum enumCINUSE_MATRIX
        NONE
        VOLUMEUP
        VOLUMEDOWN
        MUTE
        POWER
        EMERGENCYMUTE
        BGMEND
        MAX
    End Enum
    ''' <summary>
    ''' NONE is 0 and BUSYIN is 9. The CIN_USE_ constants are drawn from this list.
    ''' </summary>
    Public Enum enumCINUSE_MIXER
        NONE
        LOADBANK
        VOLUMEUP
        VOLUMEDOWN
        CHON
        CHMUTE
        EMERGENCYMUTE
        POWER
        PAGING_DISABLE
        BUSYIN
        MAX
    End Enum
    ''' <summary>
    ''' Starts at OK = 1, so an unset Integer (0) matches no member.
    ''' </summary>
    Public Enum enumCOMMRESULT
        OK = 1
        NG
        NORES
        CANCEL
        NG_MODE
        NG_DATA
        COMPOSITION_NG
        NG_A9000
    End Enum
    Public Enum enumCOMPDEPTH
        OFF
        P01
        P02
        P03
        P04
        P05
    End Enum
    ''' <summary>
    ''' Eight named ports, while COM_PORT_MAX allows twelve indexes.
    ''' </summary>
    Public Enum enumCOMPORT
        NO1
        NO2
        NO3
        NO4
        NO5
        NO6
        NO7
        NO8
        MAX
    End Enum
    Public Enum enumCOUT
        CH1
        CH2
        CH3
        CH4
        CH5
        CH6
        CH7
        CH8
        CH9
        CH10
        CH11
        CH12
        MAX
    End Enum
    Public Enum enumCOUTUSE
        NONE
        POWER
        LOADBANK
        CHON
        MAX
    End Enum
    ''' <summary>
    ''' Has no MAX member. INFINITY is 0, M70 is 1, PM0 is 71 and P10 is 81.
    ''' </summary>
    Public Enum enumCROSSPOINTGAIN
        INFINITY
        M70
        M69
        M68
        M67
        M66
        M65
        M64
        M63
        M62
        M61
        M60
        M59
        M58
        M57
        M56
        M55
        M54
        M53
        M52
        M51
        M50
        M49
        M48
        M47
        M46
        M45
        M44
        M43
        M42
        M41
        M40
        M39
        M38
        M37
        M36
        M35
        M34
        M33
        M32
        M31
        M30
        M29
        M28
        M27
        M26
        M25
        M24
        M23
        M22
        M21
        M20
        M19
        M18
        M17
        M16
        M15
        M14
        M13
        M12
        M11
        M10
        M09
        M08
        M07
        M06
        M05
        M04
        M03
        M02
        M01
        PM0
        P01
        P02
        P03
        P04
        P05
        P06
        P07
        P08
        P09
        P10
    End Enum
    ''' <summary>
    ''' NONE is 0, so OUTn has ordinal n, one more than the same output in enumOUTPUT.
    ''' </summary>
    Public Enum enumCinPagingDisableOut
        NONE
        OUT1
        OUT2
        OUT3
        OUT4
        OUT5
        OUT6
        OUT7
        OUT8
        MAX
    End Enum
    ''' <summary>
    ''' PM0 to P40 are ordinals 0 to 40, then OFF is 41 and MAX is 42. OFF is at the top end, not at
    ''' 0.
    ''' </summary>
    Public Enum enumDELAYTIME
        PM0
        P01
        P02
        P03
        P04
        P05
        P06
        P07
        P08
        P09
        P10
        P11
        P12
        P13
        P14
        P15
        P16
        P17
        P18
        P19
        P20
        P21
        P22
        P23
        P24
        P25
        P26
        P27
        P28
        P29
        P30
        P31
        P32
        P33
        P34
        P35
        P36
        P37
        P38
        P39
        P40
        OFF
        MAX
    End Enum
    Public Enum enumDUCKDEPTH
        OFF
        M50
        M40
        M30
        M20
        M10
        PM0
        MAX
    End Enum
    Public Enum enumDUCKPRIORITY
        OFF
        P00
        P01
        P02
        MAX
    End Enum
    ''' <summary>
    ''' Ordinals 0 to 3, also exposed as the EQITEM_TYPE_ constants.
    ''' </summary>
    Public Enum enumEQTYPE
        THROUGH
        PEQ
        HPF
        LPF
        MAX
    End Enum
    ''' <summary>
    ''' NO1 to NO32 are 0 to 31. LAST is 32 and MAX is 33, equal to EVENTS_MAX.
    ''' </summary>
    Public Enum enumEVENT
        NO1
        NO2
        NO3
        NO4
        NO5
        NO6
        NO7
        NO8
        NO9
        NO10
        NO11
        NO12
        NO13
        NO14
        NO15
        NO16
        NO17
        NO18
        NO19
        NO20
        NO21
        NO22
        NO23
        NO24
        NO25
        NO26
        NO27
        NO28
        NO29
        NO30
        NO31
        NO32
        LAST
        MAX
    End Enum
    ''' <summary>
    ''' NONE is 0, so a selection value is the enumEVENT index plus one: NO1 is 1 here, where
    ''' enumEVENT.NO1 is 0.
    ''' </summary>
    Public Enum enumEVENTSELECTION
        NONE
        NO1
        NO2
        NO3
        NO4
        NO5
        NO6
        NO7
        NO8
        NO9
        NO10
        NO11
        NO12
        NO13
        NO14
        NO15
        NO16
        NO17
        NO18
        NO19
        NO20
        NO21
        NO22
        NO23
        NO24
        NO25
        NO26
        NO27
        NO28
        NO29
        NO30
        NO31
        NO32
        MAX
    End Enum
    Public Enum enumEVENTUSE
        NONE
        ROUTE
        BGMEND
        BASE
        MAX
    End Enum
    ''' <summary>
    ''' INFINITY is 0, M70_0 to M00_5 fill 1 to 140, and PM0_0 is 141. P00_5 to P10_0 are 142 to
    ''' 161, and MAX is 162.
    ''' </summary>
    Public Enum enumFADER
        INFINITY
        M70_0
        M69_5
        M69_0
        M68_5
        M68_0
        M67_5
        M67_0
        M66_5
        M66_0
        M65_5
        M65_0
        M64_5
        M64_0
        M63_5
        M63_0
        M62_5
        M62_0
        M61_5
        M61_0
        M60_5
        M60_0
        M59_5
        M59_0
        M58_5
        M58_0
        M57_5
        M57_0
        M56_5
        M56_0
        M55_5
        M55_0
        M54_5
        M54_0
        M53_5
        M53_0
        M52_5
        M52_0
        M51_5
        M51_0
        M50_5
        M50_0
        M49_5
        M49_0
        M48_5
        M48_0
        M47_5
        M47_0
        M46_5
        M46_0
        M45_5
        M45_0
        M44_5
        M44_0
        M43_5
        M43_0
        M42_5
        M42_0
        M41_5
        M41_0
        M40_5
        M40_0
        M39_5
        M39_0
        M38_5
        M38_0
        M37_5
        M37_0
        M36_5
        M36_0
        M35_5
        M35_0
        M34_5
        M34_0
        M33_5
        M33_0
        M32_5
        M32_0
        M31_5
        M31_0
        M30_5
        M30_0
        M29_5
        M29_0
        M28_5
        M28_0
        M27_5
        M27_0
        M26_5
        M26_0
        M25_5
        M25_0
        M24_5
        M24_0
        M23_5
        M23_0
        M22_5
        M22_0
        M21_5
        M21_0
        M20_5
        M20_0
        M19_5
        M19_0
        M18_5
        M18_0
        M17_5
        M17_0
        M16_5
        M16_0
        M15_5
        M15_0
        M14_5
        M14_0
        M13_5
        M13_0
        M12_5
        M12_0
        M11_5
        M11_0
        M10_5
        M10_0
        M09_5
        M09_0
        M08_5
        M08_0
        M07_5
        M07_0
        M06_5
        M06_0
        M05_5
        M05_0
        M04_5
        M04_0
        M03_5
        M03_0
        M02_5
        M02_0
        M01_5
        M01_0
        M00_5
        PM0_0
        P00_5
        P01_0
        P01_5
        P02_0
        P02_5
        P03_0
        P03_5
        P04_0
        P04_5
        P05_0
        P05_5
        P06_0
        P06_5
        P07_0
        P07_5
        P08_0
        P08_5
        P09_0
        P09_5
        P10_0
        MAX
    End Enum
    ''' <summary>
    ''' P20 to P20K are 0 to 30, and MAX is 31.
    ''' </summary>
    Public Enum enumFREQ
        P20
        P25
        P31_5
        P40
        P50
        P63
        P80
        P100
        P125
        P160
        P200
        P250
        P315
        P400
        P500
        P630
        P800
        P1K
        P1_25K
        P1_6K
        P2K
        P2_5K
        P3_15K
        P4K
        P5K
        P6_3K
        P8K
        P10K
        P12_5K
        P16K
        P20K
        MAX
    End Enum
    Public Enum enumFormCloseFrom
        NONE
        OK
        CANCEL
        FINISH
        START
        CLOSE
    End Enum
    ''' <summary>
    ''' PM0 is 12, with twelve members below it and twelve above. MAX is 25.
    ''' </summary>
    Public Enum enumGAIN
        M12
        M11
        M10
        M09
        M08
        M07
        M06
        M05
        M04
        M03
        M02
        M01
        PM0
        P01
        P02
        P03
        P04
        P05
        P06
        P07
        P08
        P09
        P10
        P11
        P12
        MAX
    End Enum
    Public Enum enumGAINRATIO
        M3_6
        M3_5
        M3_4
        M3_3
        M4_3
        M5_3
        M6_3
        P3_6
        P3_5
        P3_4
        P3_3
        P4_3
        P5_3
        P6_3
        MAX
    End Enum
    ''' <summary>
    ''' OFF comes first, so each frequency here is one more than in enumFREQ: P20 is 1 and P20K is
    ''' 31.
    ''' </summary>
    Public Enum enumHPF
        OFF
        P20
        P25
        P31_5
        P40
        P50
        P63
        P80
        P100
        P125
        P160
        P200
        P250
        P315
        P400
        P500
        P630
        P800
        P1K
        P1_25K
        P1_6K
        P2K
        P2_5K
        P3_15K
        P4K
        P5K
        P6_3K
        P8K
        P10K
        P12_5K
        P16K
        P20K
        MAX
    End Enum
    ''' <summary>
    ''' IN1 to IN8 are 0 to 7 and OUT1 to OUT8 are 8 to 15, so output n has ordinal 7 + n.
    ''' </summary>
    Public Enum enumINOUT
        IN1
        IN2
        IN3
        IN4
        IN5
        IN6
        IN7
        IN8
        OUT1
        OUT2
        OUT3
        OUT4
        OUT5
        OUT6
        OUT7
        OUT8
        MAX
    End Enum
    ''' <summary>
    ''' NONE is 0, so CHn has ordinal n, unlike enumOUTPUT, where CH1 is 0. The module field INPUT
    ''' starts at NONE.
    ''' </summary>
    Public Enum enumINPUT
        NONE
        CH1
        CH2
        CH3
        CH4
        CH5
        CH6
        CH7
        CH8
        MAX
    End Enum
    ''' <summary>
    ''' FROM_START is another name for STARTMENU (0), so the two compare equal.
    ''' </summary>
    Public Enum enumInitWizardFrom
        STARTMENU
        MENU
        FROM_START = STARTMENU
    End Enum
    ''' <summary>
    ''' Same order as enumFREQ (P20 is 0 to P20K is 30) with OFF appended at 31. LPF values
    ''' therefore line up with enumFREQ directly, while enumHPF values are offset by one.
    ''' </summary>
    Public Enum enumLPF
        P20
        P25
        P31_5
        P40
        P50
        P63
        P80
        P100
        P125
        P160
        P200
        P250
        P315
        P400
        P500
        P630
        P800
        P1K
        P1_25K
        P1_6K
        P2K
        P2_5K
        P3_15K
        P4K
        P5K
        P6_3K
        P8K
        P10K
        P12_5K
        P16K
        P20K
        OFF
        MAX
    End Enum
    Public Enum enumMAXMUM
        M15
        M12
        M09
        M06
        M03
        PM0
        MAX
    End Enum
    Public Enum enumMINIMUM
        M18
        M15
        M12
        M09
        M06
        M03
        MAX
    End Enum
    Public Enum enumMODE
        MATRIX
        MIXER
    End Enum
    ''' <summary>
    ''' Ordinals 0 to 8, with NONE at 7 and INTERNAL at 8. The SLOT_ constants and the per-slot
    ''' channel count functions use these values.
    ''' </summary>
    Public Enum enumMODULE
        D001
        AN001
        ZP001
        M900
        C001
        T001
        RC001
        NONE
        INTERNAL
    End Enum
    ''' <summary>
    ''' OUT1 to OUT8 are 0 to 7, and OFF is 8.
    ''' </summary>
    Public Enum enumMONITOROUT
        OUT1
        OUT2
        OUT3
        OUT4
        OUT5
        OUT6
        OUT7
        OUT8
        OFF
        MAX
    End Enum
    ''' <summary>
    ''' The second isSpEqFixData overload looks up the equalizer control in RIGHT_LOWER_WINDOW (2).
    ''' </summary>
    Public Enum enumMainScreenPanel
        LEFT_WINDOW
        RIGHT_UPPER_WINDOW
        RIGHT_LOWER_WINDOW
        MAX
    End Enum
    Public Enum enumModuleSetting
        INITWIZARD
        MODULESETTING
    End Enum
    Public Enum enumNOMATTENUATION
        PM0
        P01
        P02
        P03
        P04
        P05
        P06
        P07
        P08
        P09
        P10
        P11
        P12
        P13
        P14
        P15
        P16
        P17
        P18
        P19
        P20
        MAX
    End Enum
    Public Enum enumOPERATIONMODE
        RINGSIGNAL
        PAGINGPORT
        MAX
    End Enum
    ''' <summary>
    ''' CH1 to CH8 are 0 to 7. GetSpEqNumber loops from 0 to CH8.
    ''' </summary>
    Public Enum enumOUTPUT
        CH1
        CH2
        CH3
        CH4
        CH5
        CH6
        CH7
        CH8
        MAX
    End Enum
    Public Enum enumPAGINGCIN
        NONE
        CIN1
        CIN2
        CIN3
        CIN4
        CIN5
        CIN6
        CIN7
        CIN8
        CIN9
        CIN10
        CIN11
        CIN12
        MAX
    End Enum
    ''' <summary>
    ''' UpdatePagingCh replaces MAX with ZP for an input in a ZP001 slot.
    ''' </summary>
    Public Enum enumPAGINGTRIGGER
        VOX
        ZP
        CIN
        MAX
    End Enum
    ''' <summary>
    ''' Has no MAX member. INFINITY is 0, PM0_0 is 106 and P10_0 is 126.
    ''' </summary>
    Public Enum enumPOSITIONGAIN
        INFINITY
        M70_0
        M68_0
        M66_0
        M64_0
        M62_0
        M60_0
        M59_0
        M58_0
        M57_0
        M56_0
        M55_0
        M54_0
        M53_0
        M52_0
        M51_0
        M50_0
        M49_0
        M48_0
        M47_0
        M46_0
        M45_0
        M44_0
        M43_0
        M42_0
        M41_0
        M40_0
        M39_5
        M39_0
        M38_5
        M38_0
        M37_5
        M37_0
        M36_5
        M36_0
        M35_5
        M35_0
        M34_5
        M34_0
        M33_5
        M33_0
        M32_5
        M32_0
        M31_5
        M31_0
        M30_5
        M30_0
        M29_5
        M29_0
        M28_5
        M28_0
        M27_5
        M27_0
        M26_5
        M26_0
        M25_5
        M25_0
        M24_5
        M24_0
        M23_5
        M23_0
        M22_5
        M22_0
        M21_5
        M21_0
        M20_5
        M20_0
        M19_5
        M19_0
        M18_5
        M18_0
        M17_5
        M17_0
        M16_5
        M16_0
        M15_5
        M15_0
        M14_5
        M14_0
        M13_5
        M13_0
        M12_5
        M12_0
        M11_5
        M11_0
        M10_5
        M10_0
        M09_5
        M09_0
        M08_5
        M08_0
        M07_5
        M07_0
        M06_5
        M06_0
        M05_5
        M05_0
        M04_5
        M04_0
        M03_5
        M03_0
        M02_5
        M02_0
        M01_5
        M01_0
        M00_5
        PM0_0
        P00_5
        P01_0
        P01_5
        P02_0
        P02_5
        P03_0
        P03_5
        P04_0
        P04_5
        P05_0
        P05_5
        P06_0
        P06_5
        P07_0
        P07_5
        P08_0
        P08_5
        P09_0
        P09_5
        P10_0
    End Enum
    Public Enum enumPOWEROFF
        DELETE
        SAVE
        MAX
    End Enum
    Public Enum enumPRIORITYLEVEL
        FIFO
        LIFO
        MIX
        MAX
    End Enum
    Public Enum enumPRIORITYPAGING
        P01
        P02
        P03
        NONE
        MAX
    End Enum
    Public Enum enumQ
        P0_3
        P0_5
        P0_7
        P1
        P1_5
        P2
        P3
        P5
        MAX
    End Enum
    Public Enum enumREMOTE
        NO1
        NO2
        NONE
    End Enum
    ''' <summary>
    ''' ZM9001 and ZM9002 are 2 and 3. GetZmInChCount and the CIN_REMOTE_USE_ constants use them.
    ''' </summary>
    Public Enum enumREMOTEUSE
        OFF
        REMOTEVOLUME
        ZM9001
        ZM9002
        MAX
    End Enum
    Public Enum enumREMOTEVALIDFOR
        ALL
        BGM
        MAX
    End Enum
    ''' <summary>
    ''' Five baud rate choices, ordinals 0 to 4.
    ''' </summary>
    Public Enum enumRS232C
        BAUDRATE_9600
        BAUDRATE_19200
        BAUDRATE_38400
        BAUDRATE_57600
        BAUDRATE_115200
        MAX
    End Enum
    Public Enum enumRcvState
        IDLE
        WAIT_STX
        WAIT_DATA
        WAIT_NEXT_DLE
        WAIT_L_CHK
        WAIT_H_CHK
    End Enum
    Public Enum enumRmFactorSelect
        SCENE_CHANGE
        CROSS_POINT_CHANGE
        PAGING_SWITCH
        POINT_CONTACT_SWITCH
    End Enum
    Public Enum enumRmInOutVolumeSelect
        IN_VOLUME
        OUT_VOLUME
    End Enum
    Public Enum enumRmPointContactSw
        LEVEL
        TOGGLE
    End Enum
    ''' <summary>
    ''' ALTERNATIVE is 0 and SIMULTANEOUS is 1. UpdatePagingCh clears paging crosspoints only for
    ''' switches set to SIMULTANEOUS.
    ''' </summary>
    Public Enum enumRmSelectionSystemItem
        ALTERNATIVE
        SIMULTANEOUS
    End Enum
    ''' <summary>
    ''' Ordinals 0 to 3, which index the rm array in GetZmTitle. There is no member for an absent
    ''' remote, and RM_TYPE_NONE reuses 0.
    ''' </summary>
    Public Enum enumRmTypeItem
        ZM_9011
        ZM_9012
        ZM_9013
        ZM_9014
    End Enum
    Public Enum enumSAMPLETIME
        P10
        P15
        P20
        P30
        P60
        P120
        P180
        P300
        MAX
    End Enum
    ''' <summary>
    ''' NO1 to NO32 are 0 to 31, LAST is 32 and MAX is 33. Start and [End] are extra names for 0 and
    ''' 31; the brackets are needed because End is a keyword. GetSpEqNumber stops before LAST.
    ''' </summary>
    Public Enum enumSCENE
        NO1
        NO2
        NO3
        NO4
        NO5
        NO6
        NO7
        NO8
        NO9
        NO10
        NO11
        NO12
        NO13
        NO14
        NO15
        NO16
        NO17
        NO18
        NO19
        NO20
        NO21
        NO22
        NO23
        NO24
        NO25
        NO26
        NO27
        NO28
        NO29
        NO30
        NO31
        NO32
        LAST
        MAX
        Start = NO1
        [End] = NO32
    End Enum
    Public Enum enumSENSITIVITY
        M10
        M18
        M24
        M30
        M36
        M42
        M48
        M54
        M60
        MAX
    End Enum
    Public Enum enumSIGNAL
        LEVEL
        PULSE
        MAX
    End Enum
    ''' <summary>
    ''' NO1 to NO8 are 0 to 7, INTERNAL is 8 and NONE is 9. So NONE differs from enumMODULE.NONE
    ''' (7), while INTERNAL matches.
    ''' </summary>
    Public Enum enumSLOT
        NO1
        NO2
        NO3
        NO4
        NO5
        NO6
        NO7
        NO8
        INTERNAL
        NONE
    End Enum
    ''' <summary>
    ''' ALLFLAT is 0 and is skipped by GetSpEqNumber and isSpEqFixData. F122 is 1, H1 is 3, and MAX
    ''' is 36.
    ''' </summary>
    Public Enum enumSPEAKEREQ
        ALLFLAT
        F122
        F122LOWCUT
        H1
        H1LOWCUT
        H2
        H2LOWCUT
        H3
        H3LOWCUT
        HB1
        FB100
        SWFORF122
        SRS4
        HX5
        HX5LOWCUT
        FB120
        NOTUSED16
        F1522
        F2322
        F2352
        F2852
        SRH2S
        NOTUSED22
        SRH2L
        NOTUSED24
        SRH3S
        NOTUSED26
        SRH3L
        NOTUSED28
        HS1200
        HS1500
        HS120
        HS150
        F1000LOWCUT
        F1300LOWCUT
        F2000LOWCUT
        MAX
    End Enum
    Public Enum enumSUBMODE
        NORMAL
        SINGLEOUT
        BGMPAGE
    End Enum
    Public Enum enumSYNCOUT
        COUT1
        COUT2
        COUT3
        COUT4
        COUT5
        COUT6
        COUT7
        COUT8
        COUT9
        COUT10
        COUT11
        COUT12
        OFF
        MAX
    End Enum
    ''' <summary>
    ''' Selects which part of m_SetData SerializeSetData and CheckSerializeSetData write: the whole
    ''' object, Cins, Couts or Keylock.
    ''' </summary>
    Public Enum enumSetDataSaveType
        SETDATA
        CIN
        COUT
        KEYLOCK
    End Enum
    ''' <summary>
    ''' FORMBASE is another name for MENU (1).
    ''' </summary>
    Public Enum enumStartMenuFrom
        INIT
        MENU
        UNUSED
        FORMBASE = MENU
    End Enum
    ''' <summary>
    ''' NONE is 0 and VOX is 1, ZP_MANUAL is 2 and ZP_AUTO is 3. ZP_GROUP1 to 8 are 4 to 11, CIN1 to
    ''' 12 are 12 to 23, ZMIN1 to 12 are 24 to 35, and RMnSWm is 36 + (n - 1) * 8 + (m - 1). For
    ''' example, RM3SW5 is 36 + 16 + 4 = 56 and RM16SW8 is 163, so MAX is 164. The 128 RM members
    ''' match RM_SW_ALL_MAX.
    ''' </summary>
    Public Enum enumTRIGGER
        NONE
        VOX
        ZP_MANUAL
        ZP_AUTO
        ZP_GROUP1
        ZP_GROUP2
        ZP_GROUP3
        ZP_GROUP4
        ZP_GROUP5
        ZP_GROUP6
        ZP_GROUP7
        ZP_GROUP8
        CIN1
        CIN2
        CIN3
        CIN4
        CIN5
        CIN6
        CIN7
        CIN8
        CIN9
        CIN10
        CIN11
        CIN12
        ZMIN1
        ZMIN2
        ZMIN3
        ZMIN4
        ZMIN5
        ZMIN6
        ZMIN7
        ZMIN8
        ZMIN9
        ZMIN10
        ZMIN11
        ZMIN12
        RM1SW1
        RM1SW2
        RM1SW3
        RM1SW4
        RM1SW5
        RM1SW6
        RM1SW7
        RM1SW8
        RM2SW1
        RM2SW2
        RM2SW3
        RM2SW4
        RM2SW5
        RM2SW6
        RM2SW7
        RM2SW8
        RM3SW1
        RM3SW2
        RM3SW3
        RM3SW4
        RM3SW5
        RM3SW6
        RM3SW7
        RM3SW8
        RM4SW1
        RM4SW2
        RM4SW3
        RM4SW4
        RM4SW5
        RM4SW6
        RM4SW7
        RM4SW8
        RM5SW1
        RM5SW2
        RM5SW3
        RM5SW4
        RM5SW5
        RM5SW6
        RM5SW7
        RM5SW8
        RM6SW1
        RM6SW2
        RM6SW3
        RM6SW4
        RM6SW5
        RM6SW6
        RM6SW7
        RM6SW8
        RM7SW1
        RM7SW2
        RM7SW3
        RM7SW4
        RM7SW5
        RM7SW6
        RM7SW7
        RM7SW8
        RM8SW1
        RM8SW2
        RM8SW3
        RM8SW4
        RM8SW5
        RM8SW6
        RM8SW7
        RM8SW8
        RM9SW1
        RM9SW2
        RM9SW3
        RM9SW4
        RM9SW5
        RM9SW6
        RM9SW7
        RM9SW8
        RM10SW1
        RM10SW2
        RM10SW3
        RM10SW4
        RM10SW5
        RM10SW6
        RM10SW7
        RM10SW8
        RM11SW1
        RM11SW2
        RM11SW3
        RM11SW4
        RM11SW5
        RM11SW6
        RM11SW7
        RM11SW8
        RM12SW1
        RM12SW2
        RM12SW3
        RM12SW4
        RM12SW5
        RM12SW6
        RM12SW7
        RM12SW8
        RM13SW1
        RM13SW2
        RM13SW3
        RM13SW4
        RM13SW5
        RM13SW6
        RM13SW7
        RM13SW8
        RM14SW1
        RM14SW2
        RM14SW3
        RM14SW4
        RM14SW5
        RM14SW6
        RM14SW7
        RM14SW8
        RM15SW1
        RM15SW2
        RM15SW3
        RM15SW4
        RM15SW5
        RM15SW6
        RM15SW7
        RM15SW8
        RM16SW1
        RM16SW2
        RM16SW3
        RM16SW4
        RM16SW5
        RM16SW6
        RM16SW7
        RM16SW8
        MAX
    End Enum
    ''' <summary>
    ''' Each member takes its value from a RET_RD_ constant, so the two stay equal.
    ''' </summary>
    Public Enum ReadFileError
        ERR_NORMAL = RET_RD_OK
        ERR_OPEN_FILE = RET_RD_NG_FILE
        ERR_OPEN_FILE_MODE = RET_RD_NG_APLMOD
        ERR_USE_NEW_VERSION = RET_RD_NG_VERSION
    End Enum
    Public Enum enumVOXRELEASETIME
        P01
        P02
        P03
        P04
        P05
        P06
        P07
        P08
        MAX
    End Enum
    Public Enum enumVOXSENSITIVITY
        M05
        M10
        M15
        M20
        M25
        M30
        M35
        M40
        MAX
    End Enum
    ''' <summary>
    ''' MANUAL is 0, AUTO is 1, GROUP is 2 and MAX is 3.
    ''' </summary>
    Public Enum enumZpModeSelect
        MANUAL
        AUTO
        GROUP
        MAX
    End Enum
    ''' <summary>
    ''' Two choices, ordinals 0 and 1, with MAX at 2.
    ''' </summary>
    Public Enum enumZpPagingTime
        M30SEC
        M10MIN
        MAX
    End Enum
End Module
