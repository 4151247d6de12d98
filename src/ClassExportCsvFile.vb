' Writes the settings held in a ClassSetData object to a CSV file through ClassCsvOut. Each
' section is built by AddDataTable calls, which fill two parallel buffers: one holds column
' captions and the other holds values. Write then emits them as a caption row followed by a value
' row and clears both buffers. Export drives the run: it writes the header, then the mainframe
' block through MainframeData, then walks slots 1 to 8 and sends the first slot of each module
' type to that type's routine. Those routines share helpers for tone, EQ, channel, control and
' remote blocks. The writer is opened in the constructor and closed by Dispose, so one instance
' serves one export.
Option Explicit On

''' <summary>
''' Holds the open CSV writer, the source settings and the two row buffers for the whole export; it
''' implements IDisposable so the writer can be closed with a Using block or an explicit Dispose.
''' </summary>
Public Class ClassExportCsvFile

    Implements System.IDisposable

    ''' <summary>
    ''' Source of every exported value, set once in the constructor and read by every section
    ''' routine.
    ''' </summary>
    Private m_cSetData As ClassSetData

    ''' <summary>
    ''' Value buffer; entry n is the value for caption n in m_ArCommentDataAllay, so the two lists
    ''' must grow together through AddDataTable and be emptied together by Write, or captions and
    ''' values would shift against each other.
    ''' </summary>
    Private m_ArDataAllay As ArrayList = New ArrayList
    Private m_ArCommentDataAllay As ArrayList = New ArrayList
    ''' <summary>
    ''' Created with the instance, opened on the target path in the constructor and disposed in
    ''' Dispose(Boolean).
    ''' </summary>
    Private m_cCsvOut As ClassCsvOut = New ClassCsvOut

    ''' <summary>
    ''' The file is opened before the settings are stored, so if Open throws the constructor fails
    ''' and no instance is returned; the caller then owns the writer through this object until
    ''' Dispose.
    ''' </summary>
    Public Sub New(ByVal filePath As String, ByRef sdat As ClassSetData)

        m_cCsvOut.Open(filePath)
        Me.m_cSetData = sdat

    End Sub


    '設定ファイル一覧に合わせて呼び出し----------------------------------------
    Function Export()

        Dim a As Long
        Dim Bret As Long

        Dim StrW(1) As Byte
        Dim ChkSum(1) As Byte

        Dim alocate As Integer
        ' One flag per module code 0 to 7, all cleared below; once a module type has been
        ' exported, later slots holding the same type only get their Slot No and Size columns, so
        ' each type's detail block appears once and the code read from a slot must lie within 0 to
        ' 7.
        Dim sumflg(7) As Boolean
        Dim mx As Integer

        Dim j As Long
        Dim m As Integer


        ' The file header and format comment come first, then slot 0, the mainframe, writes its
        ' own short row and the whole mainframe block, and only then are slots 1 to 8 visited.
        m_cCsvOut.WriteHader()
        m_cCsvOut.WriteComment("Data CSV Format")

        alocate = 0

        'モジュール有無チェックフラグを初期化
        For mx = 0 To 7
            sumflg(mx) = False
        Next
        Bret = 0
        ' j = 0 stands for the mainframe; j = 1 to 8 are the expansion slots, read from
        ' SlotSetModule at j - 1 and passed as a 1-based slot number to the module routines, which
        ' subtract 1 again to index per-slot channel tables.
        For j = 0 To 8
            If j = 0 Then
                AddDataTable(j, "Slot No")
                a = ModuleSetFile.GetSlotAreaSize(SLOT_A9000)
                AddDataTable(a, "Size")
                ' Flushes the mainframe's Slot No and Size as their own two-column row before
                ' MainframeData starts writing its sections.
                Write()
                Call MainframeData()

            Else
                ' For slots 1 to 8 no Write follows these two columns, so Slot No and Size stay
                ' buffered and go out at the front of the next row written, normally the first row
                ' of the module routine; a slot whose type was already exported or has no case
                ' below carries them into the following slot's row.
                m = m_cSetData.SlotSetModule(CInt(j - 1))
                a = ModuleSetFile.GetSlotAreaSize(m)
                AddDataTable(j, "Slot No")
                AddDataTable(a, "Size")
                ' Each module routine returns 1 when it stopped early on a slot number below 1 or
                ' an out-of-range channel index, and 0 when it wrote its whole block; that result
                ' goes into alocate, and a module code without a case leaves alocate unchanged.
                If sumflg(m) = False Then
                    '設定データの有効／無効チェック
                    Select Case m
                        Case SLOT_D001T
                            alocate = CInt(D001tData(CInt(j)))
                        Case SLOT_AN001T
                            alocate = CInt(An001tData(CInt(j)))
                        Case SLOT_T001T
                            alocate = CInt(T001tData(CInt(j)))
                        Case SLOT_C001T
                            alocate = CInt(C001tData(CInt(j)))
                        Case SLOT_ZP001T
                            alocate = CInt(Zp001tData(CInt(j)))
                        Case SLOT_RC001
                            alocate = CInt(Rc001tData(CInt(j)))
                    End Select
                    sumflg(m) = True
                End If
            End If
        Next
        ' Each routine result overwrites the previous one, so this is the result of the last
        ' module routine run, or 0 when no slot held a handled module type.
        Return alocate
    End Function

    ''' <summary>
    ''' Appends one column: val goes to the value buffer and commentStrg to the caption buffer,
    ''' keeping both lists the same length so that Write can pair them by position.
    ''' </summary>
    Private Sub AddDataTable(ByVal val As Object, ByVal commentStrg As String)

        'データテーブルに追加
        m_ArDataAllay.Add(val)
        'コメントテーブルに追加
        m_ArCommentDataAllay.Add(commentStrg)
    End Sub

    ''' <summary>
    ''' Writes the buffered caption row with the flag True, then the value row with the flag False,
    ''' and clears both buffers; each call therefore ends one caption/value record pair, and the
    ''' sections below depend on that to keep their columns apart.
    ''' </summary>
    Private Sub Write()

        '書き込み
        ' コメント行 
        m_cCsvOut.WriteCsvLineData(m_ArCommentDataAllay, True)
        ' データ行
        m_cCsvOut.WriteCsvLineData(m_ArDataAllay, False)

        ' Clearing here lets the next section start again from its first column; without it every
        ' later row would repeat all the columns written before it.
        m_ArDataAllay.Clear()
        m_ArCommentDataAllay.Clear()

    End Sub

    ''' <summary>
    ''' Writes the mainframe sections in a fixed order, each as a bracketed comment line followed by
    ''' one or more caption/value row pairs; the order of calls is the file layout, so moving a call
    ''' moves its columns. The function value is preset to 1 and replaced by 0 at the end.
    ''' </summary>
    Private Function MainframeData()

        Dim bret As Byte
        Dim i As Integer
        Dim it As Integer
        Dim str As String = Nothing
        Dim sceneName As String = Nothing
        Dim ver() As String

        'Return(Object)
        MainframeData = CObj(1)
        With m_cCsvOut
            .WriteComment("[MAINFRAME]")

            'アプリケーションバージョン
            ver = Application.ProductVersion.Split("."c)
            AddDataTable(String.Format("{0} {1}.{2:00}", My.Resources.key_Version, CInt(ver(0)), CInt(ver(1))), "version")
            Write()

            '---------------------------------------------------------------------------
            'モジュール情報
            '---------------------------------------------------------------------------
            .WriteComment("[MODULE SETTING]")
            ' Nine columns: the mainframe's code first, then one for each of slots 1 to 8, each
            ' converted by ChangeModuleW.
            AddDataTable(ModuleSetFile.ChangeModuleW(SLOT_A9000), "mainframe")
            For i = 0 To (8 - 1)
                str = String.Format("Slot#{0}", i + 1)
                AddDataTable(ModuleSetFile.ChangeModuleW(m_cSetData.SlotSetModule(i)), str)
            Next
            Write()
            '------------------------------------------------------------------------
            '   リモートボリュームセッティング
            '------------------------------------------------------------------------

            .WriteComment("[REMOTE VOLUME SETTING]")

            With m_cSetData.Remotes
                ' Two remote volumes, index 0 and 1, each giving three columns in the order Use,
                ' Volume, ValidFor.
                For i = 0 To (1)
                    str = String.Format("Volume {0} USE", i)
                    AddDataTable(.remoteVol(i).Use, str)
                    str = String.Format("Volume {0} Volume", i)
                    AddDataTable(.remoteVol(i).Volume, str)
                    str = String.Format("Volume {0} Remote", i)
                    AddDataTable(.remoteVol(i).ValidFor, str)
                Next
            End With
            Write()
            '------------------------------------------------------------------------
            '   ロックセッティング
            '------------------------------------------------------------------------

            .WriteComment("[KEYLOCK SETTING]")

            Dim Lockary(3) As Byte
            With m_cSetData.Keylock
                AddDataTable(.All, "Protect All")
                ' INPUT ALL is derived, not stored: it starts at 1 and drops to 0 at the first
                ' input lock found False, so locks True for inputs 1 to 7 and False for input 8
                ' give 0, while all eight True give 1; the eight individual flags follow it.
                bret = 1
                For it = 0 To (8 - 1)
                    If .Input(it) = False Then
                        bret = 0
                        Exit For
                    End If
                Next
                AddDataTable(bret, "INPUT ALL")
                For it = 0 To (8 - 1)
                    str = String.Format("INPUT {0}", it + 1)
                    AddDataTable(.Input(it), str)
                Next

                ' The same derivation for the outputs, reset to 1 first so that the input result
                ' does not carry over.
                bret = 1
                For it = 0 To (8 - 1)
                    If .Output(it) = False Then
                        bret = 0
                        Exit For
                    End If
                Next
                AddDataTable(bret, "OUTPUT ALL")
                For it = 0 To (8 - 1)
                    str = String.Format("OUTPUT {0}", it + 1)
                    AddDataTable(.Output(it), str)
                Next

                AddDataTable(.Utility, "Utility")
                AddDataTable(.Power, "Power")

                AddDataTable(.Password, "Password")
            End With
            Write()

            '------------------------------------------------------------------------
            '   ＲＳ２３２Ｃセッティング
            '------------------------------------------------------------------------
            .WriteComment("[RS-232C SETTING]")

            With m_cSetData.Comm
                AddDataTable(.PortNoValue, "PortNo")
                ' Baudrate is converted with CByte, so its value must lie within 0 to 255 or the
                ' conversion throws an OverflowException.
                AddDataTable(CByte(.Baudrate), "Baudrate")
            End With
            Write()

            '------------------------------------------------------------------------
            '　 入力チャンネルネーム
            '------------------------------------------------------------------------
            .WriteComment("[INPUT CHANNEL NAME]")
            With m_cSetData.Inputs
                For i = 0 To (8 - 1)
                    str = String.Format("INPUT{0} CHANNEL NAME", i + 1)
                    AddDataTable(.Name(i), str)
                Next
            End With
            Write()

            '------------------------------------------------------------------------
            '　 出力チャンネルネーム
            '------------------------------------------------------------------------
            .WriteComment("[OUTPUT CHANNNEL NAME]")
            With m_cSetData.Outputs
                For i = 0 To (8 - 1)
                    str = String.Format("OUTPUT{0} CHANNEL NAME", i + 1)
                    AddDataTable(.Name(i), str)
                Next
            End With
            Write()

            '------------------------------------------------------------------------
            '　 VOXリリースタイム
            '------------------------------------------------------------------------
            .WriteComment("[VOX SETTING]")
            AddDataTable(m_cSetData.Inputs.VoxReleaseTime, "VOX Release Time")
            Write()

            '------------------------------------------------------------------------
            '   モジュールセッティング（アナログのみ）
            '------------------------------------------------------------------------
            .WriteComment("[900 MODULE SETTING]")

            ' dcs is only a second name for m_cSetData; here the module codes pass through
            ' ChangeAnalogModuleW instead of ChangeModuleW, giving a second nine-column list for
            ' the mainframe and slots 1 to 8.
            Dim dcs As ClassSetData = m_cSetData
            AddDataTable(ModuleSetFile.ChangeAnalogModuleW(SLOT_A9000), "Mainframe")
            For i = 0 To (8 - 1)
                str = String.Format("Slot#{0}", i + 1)
                AddDataTable(ModuleSetFile.ChangeAnalogModuleW(dcs.SlotSetModule(i)), str)
            Next
            Write()

            '------------------------------------------------------------------------
            '   コントロールインコネクタセッティング
            '------------------------------------------------------------------------
            .WriteComment("[C-IN SETTING]")
            ' The first four control-in entries are written through CtrlIn into one row; each
            ' entry adds a different number of columns depending on its Use value, so this row's
            ' length varies.
            For i = 0 To (4 - 1)
                CtrlIn(i, m_cSetData.Cins.Item(i))
            Next
            Write()

            '------------------------------------------------------------------------
            '   パワーオンシーン
            '------------------------------------------------------------------------
            .WriteComment("[SCENE SETTING]")
            AddDataTable(m_cSetData.Scenes.PowerOn, "POWER ON SCENE Setting")
            Write()

            '------------------------------------------------------------------------
            '   NOMセッティング
            '------------------------------------------------------------------------

            .WriteComment("[NOM SETTING]")
            AddDataTable(m_cSetData.Inputs.NomAttenuation(), "NOM")

            Write()

            '------------------------------------------------------------------------
            '   PAGINOセッティング
            '------------------------------------------------------------------------

            .WriteComment("[PAGING SETTING]")

            With m_cSetData.Paging
                AddDataTable(.OnOff, "Paging ON/OFF")
                AddDataTable(.Input, "Paging source Ch")
                AddDataTable(.Trigger, "Trigger Kinds")
                ' The four C-in trigger flags, and further down the eight inhibit flags, each
                ' share one caption, so their columns can be told apart only by position.
                For i = 0 To (4 - 1)
                    AddDataTable(.cinTrigger(i), "C-in Trigger")
                Next

                ' The single SyncOut value is split by two converters into a switch column and a
                ' channel column, the same pair that CtrlIn writes.
                AddDataTable(ModuleSetFile.ChangeSyncOutSwW(.SyncOut), "syncout On/Off")
                AddDataTable(ModuleSetFile.ChangeSyncOutChW(.SyncOut), "synkout Setting")
                AddDataTable(.Disable, "Paging Inhibit On/OFF")
                For i = 0 To (8 - 1)
                    AddDataTable(.output(i), "Paging Inhibit Cin")
                Next
            End With
            Write()

            '------------------------------------------------------------------------
            'ステレオリンクセッティング
            '------------------------------------------------------------------------

            .WriteComment("[STEREO LINK SETTING]")
            ' Only the even channel indices 0, 2, 4 and 6 are read, one link flag for each channel
            ' pair; the captions number them 0 to 3 for inputs and 4 to 7 for outputs.
            With m_cSetData
                AddDataTable(.Inputs.StereoLink(0), "StereoLink(0)")
                AddDataTable(.Inputs.StereoLink(2), "StereoLink(1)")
                AddDataTable(.Inputs.StereoLink(4), "StereoLink(2)")
                AddDataTable(.Inputs.StereoLink(6), "StereoLink(3)")
                AddDataTable(.Outputs.StereoLink(0), "StereoLink(4)")
                AddDataTable(.Outputs.StereoLink(2), "StereoLink(5)")
                AddDataTable(.Outputs.StereoLink(4), "StereoLink(6)")
                AddDataTable(.Outputs.StereoLink(6), "StereoLink(7)")
            End With
            Write()

            '------------------------------------------------------------------------
            'SCENE
            '------------------------------------------------------------------------
            .WriteComment("[SCENE INFORMATION]")

            ' Each of the 32 scenes gets a comment line and two row pairs. The first row holds the
            ' name, then for each of eight inputs its level, eight cross-point flags and eight
            ' cross-point levels, then two columns per output: 1 + 8 × 17 + 8 × 2 = 153 columns.
            For i = 0 To (32 - 1)
                '' Scene No
                str = String.Format("SCENE No{0}", i + 1)
                m_cCsvOut.WriteComment(str)

                ' Scene Name 
                str = String.Format("Scene Name{0}", i + 1)
                AddDataTable(m_cSetData.Scenes(i), str)
                ' Scene In

                For cnt As Integer = 0 To (8 - 1)
                    With m_cSetData.Scenes.Item(i).Input(cnt)

                        str = String.Format("Scene InCh Vol Level Scene{0}Ch{1}", i + 1, cnt + 1)
                        AddDataTable(.Volume.Level, str)
                        ' Scene In クロスポイント
                        For ccnt = 0 To (8 - 1)
                            str = String.Format("Scene InCh CrossPoint ON/OFF Scene{0}Ch{1}outCh{2}", i + 1, cnt + 1, ccnt + 1)
                            AddDataTable(.CrossPoint.Bus(ccnt), str)
                        Next

                        ' Scene In クロスポイント レベル
                        For ccnt = 0 To (8 - 1)
                            str = String.Format("Scene InCh CrossPoint ON/OFF Level Scene{0}Ch{1}outCh{2}", i + 1, cnt + 1, ccnt + 1)
                            AddDataTable(.CrossPoint.Level(ccnt), str)
                        Next

                    End With
                Next

                ' Scene Out 
                For cnt = 0 To (8 - 1)
                    With m_cSetData.Scenes.Item(i).Output(cnt)

                        str = String.Format("Scene OutCh On/Off Scene{0}Ch{1}", i + 1, cnt + 1)
                        ' The On/Off column is written as the fixed value 1 for every output of
                        ' every scene.
                        AddDataTable(1, str)
                        str = String.Format("Scene OutCh Level Scene{0}Ch{1}", i + 1, cnt + 1)
                        AddDataTable(.Volume.Level, str)

                    End With
                Next
                Write()
                'Out
                str = String.Format("[Scene OutChannel Setting]")
                m_cCsvOut.WriteComment(str)
                'Out
                For cnt = 0 To (2 - 1)
                    With m_cSetData.Scenes.Item(i).Output(cnt)
                        Call AudTone(.Tone)

                        str = String.Format("Scene OutCh Loudbess Scene{0}Ch{1}", i + 1, cnt + 1)
                        AddDataTable(.Loudness.OnOff, str)
                        str = String.Format("Scene OutCh SpPreseteq Scene{0}Ch{1}", i + 1, cnt + 1)
                        AddDataTable(.SpeakerEq, str)

                        Call AudPeq(.Eq)

                        str = String.Format("Scene OutCh HPF Scene{0}Ch{1}", i + 1, cnt + 1)
                        AddDataTable(.Filter.Hpf, str)
                        str = String.Format("Scene OutCh LPF Scene{0}Ch{1}", i + 1, cnt + 1)
                        AddDataTable(.Filter.Lpf, str)
                        str = String.Format("Scene OutCh COMP Scene{0}Ch{1}", i + 1, cnt + 1)
                        AddDataTable(.Compressor.Depth, str)

                        str = String.Format("Scene OutCh DELAY On/Off Scene{0}Ch{1}", i + 1, cnt + 1)
                        ' The delay time is split by two converters into an on/off column and a
                        ' time column.
                        AddDataTable(ModuleSetFile.ChangeDelayTimeSwW(.Delay.Time), str)
                        str = String.Format("Scene OutCh DELAY TIME Scene{0}Ch{1}", i + 1, cnt + 1)
                        AddDataTable(ModuleSetFile.ChangeDealyTimeTimeW(.Delay.Time), str)

                    End With
                Next
                Write()

            Next


            '------------------------------------------------------------------------
            'SCENE(Last)
            '------------------------------------------------------------------------

            .WriteComment("[SCENE(LAST) SETTING]")

            '' Scene Name 
            sceneName = ""
            ' A negative SceneIndex leaves the name column blank; otherwise the name of the scene
            ' at that index is written.
            If m_cSetData.SceneIndex >= 0 Then
                sceneName = m_cSetData.Scenes(m_cSetData.SceneIndex)
            End If

            str = String.Format("Scene(Last) Name ")
            AddDataTable(sceneName, str)
            Write()
            '------------------------------------------------------------------------
            'PRIORITY
            '------------------------------------------------------------------------
            .WriteComment("[PRIORITY SETTING]")
            str = String.Format("Priority Level")
            AddDataTable(m_cSetData.Inputs.PriorityLevel, str)
            Write()
            '------------------------------------------------------------------------
            'PAGING PRIORITY
            '------------------------------------------------------------------------
            .WriteComment("[PAGING PRIORITY 3=MIX]")
            For i = 0 To (8 - 1)
                str = String.Format("InputCh[{0}]", i + 1)
                ' Eight paging priority entries, one per input channel and numbered 1 to 8 in the
                ' captions; the section comment states that 3 means mix.
                AddDataTable(m_cSetData.Pagings.Item(i), str)
            Next
            Write()

            '' VOX ON/OFF 
            .WriteComment("[VOX ON/OFF]")
            For i = 0 To (8 - 1)
                str = String.Format("InputCh[{0}]", i + 1)
                ' VOX switch, threshold, ducker depth and paging level below follow the same
                ' pattern: one section of eight columns per input channel, each flushed as its own
                ' row.
                AddDataTable(m_cSetData.Pagings.TriggerOnOff(i), str)
            Next
            Write()

            '' VOX THRESHOLD
            .WriteComment("[VOX THRESHOLD]")
            For i = 0 To (8 - 1)
                str = String.Format("InputCh[{0}]", i + 1)
                AddDataTable(m_cSetData.Pagings.TriggerThreshold(i), str)
            Next
            Write()

            '' DUCKER
            .WriteComment("[DUCKER]")
            For i = 0 To (8 - 1)
                str = String.Format("InputCh[{0}]", i + 1)
                AddDataTable(m_cSetData.Inputs.Item(i).Ducker.Depth, str)
            Next
            Write()

            '' PAGING VOLUME LEVEL
            .WriteComment("[PAGING VOLUME LEVEL]")
            For i = 0 To (8 - 1)
                str = String.Format("InputCh[{0}]", i + 1)
                AddDataTable(m_cSetData.Pagings.Outputs.Item(i).Volume.Level, str)
            Next
            Write()

            '' ZP SETTEING
            .WriteComment("[ZP SETTEING]")
            str = String.Format("PagingTime(30s/10min)")
            ' The ZP paging time and mode; their captions list the choices the values select from.
            AddDataTable(m_cSetData.Pagings.Common.ZpModulePaging.PagingTime, str)
            str = String.Format("PagingMode(MANUAL/AUTO/GROUP)")
            AddDataTable(m_cSetData.Pagings.Common.ZpModulePaging.PagingMode, str)
            Write()

            .WriteComment("[PAGING SETTING]")
            ' Events 0 to 31 each get their own comment and row through PagingEventData and are
            ' numbered 1 to 32 in the comment.
            For i = 0 To (32 - 1)

                Call PagingEventData(m_cSetData.Events(i), i)

            Next

        End With

        Return CObj(0)

    End Function

    'イベント情報
    Private Function PagingEventData(ByRef sdat As ClassEventData, ByVal num As Integer)

        Dim i As Integer

        Dim chino As Integer = 0
        Dim group As Integer = 0


        Dim zm As Integer = 0
        Dim busyi As Integer = 0
        Dim busyiNo As Integer = 0
        Dim rm As Integer = 0
        Dim cinno As Integer = 0
        Dim zmN As Integer = 0
        Dim bret As Integer = 0

        Dim str As String = Nothing
        ' A paging event is written as a comment and one row pair whose columns depend on the
        ' event. An Input of 0 gives a single NONE column. Otherwise the row holds the input
        ' number, the trigger description with a number column for ranged triggers, eight output
        ' flags, twelve sync-out flags and, for ZM triggers only, two busy-in columns.
        str = String.Format("[PAGING NO {0}]", num + 1)
        m_cCsvOut.WriteComment(str)


        With sdat
            ' Input is 1-based and 0 means unassigned; chino converts it to 0-based, and adding 1
            ' back writes the same number as Input.
            If (.Input = 0) Then
                str = String.Format("InputCh")
                AddDataTable("NONE", str)

            Else
                str = String.Format("InputCh")
                chino = .Input - 1
                AddDataTable(chino + 1, str)

                '-----------------------------------------------------------
                'トリガー処理
                '-----------------------------------------------------------
                str = String.Format("Trigger")
                ' Trigger packs the kind and number into one value: 0 none, 1 VOX, 2 and 3 ZP
                ' manual and auto, 4 to 11 ZP group 1 to 8, 12 to 23 C-in 1 to 12, 24 to 35 ZM 1
                ' to 12, 36 to 163 RM 1 to 128. For example, Trigger 30 writes ZM and ZM No 7 (30
                ' - 24 + 1); a value above 163 writes no Trigger column.
                Select Case .Trigger
                    Case 0
                        AddDataTable("NONE", str)
                    Case 1
                        AddDataTable("VOX", str)
                    Case 2
                        AddDataTable("ZP=MANUAL", str)
                    Case 3
                        AddDataTable("ZP=AUTO", str)
                    Case 4 To 11
                        AddDataTable("ZP=GROUP", str)
                        str = String.Format("GroupNo")
                        group = .Trigger - 4
                        AddDataTable(group + 1, str)

                    Case 12 To 23
                        AddDataTable("C-IN", str)
                        cinno = .Trigger - 12
                        str = String.Format("C-INNo")
                        AddDataTable(cinno + 1, str)

                    Case 24 To 35
                        AddDataTable("ZM", str)
                        str = String.Format("ZM No")
                        zm = .Trigger - 24
                        AddDataTable(zm + 1, str)
                    Case 36 To 163
                        AddDataTable("RM", str)
                        str = String.Format("RM No")
                        rm = .Trigger - 36
                        AddDataTable(rm + 1, str)
                End Select

                '-----------------------------------------------------------
                '出力チャンネル
                '-----------------------------------------------------------
                For i = 0 To (8 - 1)
                    str = String.Format("Output Ch {0}", i + 1)
                    AddDataTable(.Output(i), str)
                Next


                '-----------------------------------------------------------
                'シンクアウト
                '-----------------------------------------------------------
                For i = 0 To (12 - 1)
                    str = String.Format("SyncOut {0}", i + 1)
                    AddDataTable(.SyncOut(i), str)
                Next


                ' Only ZM triggers carry busy-in data; zmN is the 0-based ZM index, for example 30
                ' gives 6, and it selects which ZM C-in assignment is checked.
                If (.Trigger >= 24) And (.Trigger <= 35) Then
                    zmN = .Trigger - 24
                    '-------------------------------------------------------
                    '現在のZMにタリーインがアサインされているか確認
                    '-------------------------------------------------------
                    bret = ModuleSetFile.GetBusyInOnOff(m_cSetData.Remotes.ZmCins.Item(zmN).Use)

                    ' When that ZM has no tally-in assignment, both columns read off whatever
                    ' BusyInput holds.
                    If bret = 0 Then
                        AddDataTable("off", "BusyIn")
                        AddDataTable("off", "C-INNo")

                    Else
                        'ZMにタリーインがアサインされている場合、ビジイン情報を取得
                        Select Case .BusyInput
                            Case 0
                                AddDataTable("off", "BusyIn")
                                AddDataTable("off", "C-INNo")

                            ' BusyInput 1 to 12 writes the GetBusyInOnOff result and the C-in
                            ' number minus one, so BusyInput 5 gives 4; this is zero-based, unlike
                            ' the C-INNo written for C-in triggers. Values above 12 write neither
                            ' column.
                            Case 1 To 12

                                AddDataTable(bret, "BusyIn")
                                cinno = .BusyInput - 1
                                AddDataTable(cinno, "C-INNo")

                        End Select
                    End If
                End If

            End If
        End With
        ' Each event ends with its own Write, so events never share a row.
        Write()

        'Return(省略可)
        Return CObj(0)

    End Function

    ''' <summary>
    ''' Exports a two-channel input module in the 1-based slot no: a comment, then 32 scene rows and
    ''' a last-scene row taken from the live input settings. It returns 1 when no is below 1 or when
    ''' the slot's channel index leaves no room for two channels, and 0 once all rows are written.
    ''' </summary>
    Private Function D001tData(ByVal no As Integer)

        Dim i As Integer
        Dim cnt As Integer
        Dim str As String
        Dim alloc As Integer

        'Return(Object)
        D001tData = CObj(1)

        If no < 1 Then

            Exit Function
        End If
        str = String.Format("[MODULE D001T {0}]", no)
        m_cCsvOut.WriteComment(str)
        ' alloc is the first input channel the slot occupies. The module uses alloc and alloc + 1,
        ' so the check below rejects alloc above 6 to keep both channels within 0 to 7; alloc 6
        ' passes and uses channels 6 and 7, while alloc 7 exits after the comment with no rows.
        alloc = m_cSetData.SlotSetInputChIndex(no - 1)
        If (alloc + 1 > 7) Then

            Exit Function
        End If
        For i = 0 To (32 - 1)
            str = String.Format("[SCENE {0}]", i + 1)
            m_cCsvOut.WriteComment(str)
            ' Columns are grouped by parameter rather than by channel: phantom and sensitivity for
            ' both channels, then both channels' input processing, then VOX, then NOM. That gives
            ' 2 × (2 + 37 + 2 + 1) = 84 columns per row.
            For cnt = 0 To (2 - 1)
                Call DAnCmnD001(m_cSetData.Scenes.Item(i).Input(cnt + alloc))
            Next

            For cnt = 0 To (2 - 1)
                Call InPrm(m_cSetData.Scenes.Item(i).Input(cnt + alloc))
            Next

            'Vox
            For cnt = 0 To (2 - 1)
                Call Vox(m_cSetData.Scenes.Item(i).Input(cnt + alloc))
            Next

            'Nom
            For cnt = 0 To (2 - 1)
                Call Nom(m_cSetData.Scenes.Item(i).Input(cnt + alloc))
            Next

            Write()

        Next
        str = String.Format("[LAST SCENE]")
        m_cCsvOut.WriteComment(str)
        ' The last-scene row reads the same fields from Inputs, the current settings, in the same
        ' order as the scene rows so the two layouts match.
        For cnt = 0 To (2 - 1)
            Call DAnCmnD001(m_cSetData.Inputs.Item(cnt + alloc))
        Next

        For cnt = 0 To (2 - 1)
            Call InPrm(m_cSetData.Inputs.Item(cnt + alloc))
        Next
        'Vox
        For cnt = 0 To (2 - 1)
            Call Vox(m_cSetData.Inputs.Item(cnt + alloc))
        Next
        'Nom
        For cnt = 0 To (2 - 1)
            Call Nom(m_cSetData.Inputs.Item(cnt + alloc))
        Next

        Write()

        Return CObj(0)

    End Function

    ''' <summary>
    ''' Same structure and guards as D001tData, but reads the AN001 part. Each channel gives phantom
    ''' and sensitivity, then the nine An001tPrm columns, so every row has 2 × 2 + 2 × 9 = 22
    ''' columns.
    ''' </summary>
    Private Function An001tData(ByVal no As Integer)

        Dim alloc As Integer
        Dim i As Integer
        Dim cnt As Integer
        Dim str As String

        'Return(Object)
        An001tData = CObj(1)

        If no < 1 Then

            Exit Function
        End If
        str = String.Format("[MODULE AN001T {0}]", no)
        m_cCsvOut.WriteComment(str)

        alloc = m_cSetData.SlotSetInputChIndex(no - 1)
        If (alloc + 1 > 7) Then
            Exit Function
        End If

        For i = 0 To (32 - 1)

            str = String.Format("[SCENE {0}]", i + 1)
            m_cCsvOut.WriteComment(str)

            For cnt = 0 To (2 - 1)
                Call DAnCmnAN001(m_cSetData.Scenes.Item(i).Input(cnt + alloc))
            Next

            For cnt = 0 To (2 - 1)
                Call An001tPrm(m_cSetData.Scenes.Item(i).Input(cnt + alloc))
            Next

            Write()

        Next

        str = String.Format("[LAST SCENE]")
        m_cCsvOut.WriteComment(str)

        For cnt = 0 To (2 - 1)
            Call DAnCmnAN001(m_cSetData.Inputs.Item(cnt + alloc))
        Next

        For cnt = 0 To (2 - 1)
            Call An001tPrm(m_cSetData.Inputs.Item(cnt + alloc))
        Next

        Write()

        Return CObj(0)

    End Function

    ''' <summary>
    ''' Output module: the channel index comes from SlotSetOutputChIndex under the same alloc ≤ 6
    ''' rule, and every scene row and the last-scene row hold two OutPrm blocks of 40 columns each.
    ''' </summary>
    Private Function T001tData(ByVal no As Integer)

        'Return(Object)
        T001tData = CObj(1)


        Dim alloc As Integer
        Dim i As Integer
        Dim cnt As Integer
        Dim str As String

        If no < 1 Then
            Exit Function
        End If
        str = String.Format("[MODULE T001T {0}]", no)
        m_cCsvOut.WriteComment(str)
        alloc = m_cSetData.SlotSetOutputChIndex(no - 1)

        If (alloc + 1 > 7) Then
            Exit Function
        End If

        For i = 0 To (32 - 1)
            str = String.Format("[SCENE {0}]", i + 1)
            m_cCsvOut.WriteComment(str)

            For cnt = 0 To (2 - 1)
                Call OutPrm(m_cSetData.Scenes.Item(i).Output(cnt + alloc))
            Next
            Write()
        Next

        str = String.Format("[LAST SCENE]")
        m_cCsvOut.WriteComment(str)

        For cnt = 0 To (2 - 1)
            Call OutPrm(m_cSetData.Outputs.Item(cnt + alloc))
        Next
        Write()

        Return CObj(0)

    End Function

    ''' <summary>
    ''' Control module with eight C-in and eight C-out entries. Both indexes must be at most 4 so
    ''' that index + 7 stays within 0 to 11; alloc 4, for example, uses C-ins 4 to 11. There is no
    ''' scene loop, so everything goes into one row, with captions numbering the entries 1 to 8
    ''' relative to the slot.
    ''' </summary>
    Private Function C001tData(ByVal no As Integer)

        Dim alloc As Integer
        Dim allocout As Integer

        'Return(Object)
        C001tData = CObj(1)

        If no < 1 Then
            Exit Function
        End If

        Dim str As String = String.Format("[MODULE C001T {0}]", no)
        m_cCsvOut.WriteComment(str)

        alloc = m_cSetData.SlotSetCinChIndex(no - 1)

        If (alloc + 7 > 11) Then
            Exit Function
        End If

        allocout = m_cSetData.SlotSetCoutChIndex(no - 1)
        If (allocout + 7 > 11) Then
            Exit Function
        End If

        For cnt As Integer = 0 To (8 - 1)
            Call CtrlIn(cnt, m_cSetData.Cins.Item(cnt + alloc))
        Next

        For cnt As Integer = 0 To (8 - 1)
            Call CtrlOut(cnt, m_cSetData.Couts.Item(cnt + allocout))
        Next
        Write()
        Return CObj(0)
    End Function


    ''' <summary>
    ''' Paging module with a single input channel, so the sceChno loops run once and alloc up to 7
    ''' is accepted; each scene row and the last-scene row have two columns.
    ''' </summary>
    Private Function Zp001tData(ByVal no As Integer)

        Dim ch As Integer
        Dim sceChno As Integer
        Dim alloc As Integer
        Dim str As String


        'Return(省略可)
        Zp001tData = CObj(1)

        If no < 1 Then
            Exit Function
        End If

        str = String.Format("[MODULE ZP001T {0}]", no)
        m_cCsvOut.WriteComment(str)

        alloc = m_cSetData.SlotSetInputChIndex(no - 1)
        If (alloc > 7) Then
            Exit Function
        End If

        For ch = 0 To (32 - 1)
            str = String.Format("[SCENE {0}]", ch + 1)
            m_cCsvOut.WriteComment(str)

            For sceChno = 0 To (1 - 1)
                Call Zp001tPrm(m_cSetData.Scenes.Item(ch).Input(sceChno + alloc))
            Next
            Write()
        Next
        str = String.Format("[LAST SCENE]")
        m_cCsvOut.WriteComment(str)

        For sceChno = 0 To (1 - 1)
            Call Zp001tPrm(m_cSetData.Inputs.Item(sceChno + alloc))
        Next
        Write()
        Return CObj(0)

    End Function
    ''' <summary>
    ''' rmInfoTable has RM_NUM_IDX_MAX + 1 rows filled by MakeRmInfoTable; RmCmn reads an RM number
    ''' from column 0 and an in-use flag from column 1. All common rows are written first, then the
    ''' switch and volume blocks for each RM number in table order. There is no early exit, and the
    ''' function returns 0 once done.
    ''' </summary>
    Private Function Rc001tData(ByVal no As Integer)

        Dim rmInfoTable(ModuleCommon.RM_NUM_IDX_MAX, 1) As Integer
        Dim i As Integer
        Dim rm As Integer

        Dim str As String

        'ID取得
        Call ModuleSetFile.MakeRmInfoTable(rmInfoTable)

        str = String.Format("[REMOTE CONTROLLER]")
        m_cCsvOut.WriteComment(str)

        '書き込み
        Write()
        For i = 0 To ModuleCommon.RM_NUM_IDX_MAX
            Call RmCmn(i, rmInfoTable, m_cSetData.Rms)
        Next

        For i = 0 To ModuleCommon.RM_NUM_IDX_MAX
            rm = rmInfoTable(i, 0)
            Call RmIn(rm, m_cSetData)
        Next
        Return CObj(0)

    End Function

    ''' <summary>
    ''' Writes one three-column row per table index. An entry whose in-use flag is not 1 writes 0
    ''' under RM ON; a flagged entry writes RmType.Type + 1, so type 2 gives 3. The address is RmId
    ''' - 1 in both cases, and the switch setting always comes from the SelectionSystem shared by
    ''' all RMs.
    ''' </summary>
    Private Sub RmCmn(ByVal rmNoIdx As Integer, ByVal arry(,) As Integer, ByRef sdat As ClassRmsData)

        Dim rmno As Integer = arry(rmNoIdx, 0)
        Dim rmInUse As Integer = arry(rmNoIdx, 1)
        Dim rm As ClassRmData
        Dim str As String


        rm = sdat.Rm(rmno)
        With sdat

            If rmInUse <> 1 Then
                str = String.Format("RM ON ({0})", CObj(rmNoIdx))
                AddDataTable(CObj(0), str)

                'No
                str = String.Format("RM ADR ({0})", CObj(rmNoIdx))
                AddDataTable(CObj(rm.RmId - 1), str)

                str = String.Format("RM SW SETTING ({0})", CObj(rmNoIdx))
                AddDataTable(ModuleSetFile.ChangeRmSwSelectionSystem(.SelectionSystem), str)
            Else

                ' ON
                str = String.Format("RM ON ({0})", CObj(rmNoIdx))
                AddDataTable(CObj(rm.RmType.Type + 1), str)

                '' No
                str = String.Format("RM ADR ({0})", CObj(rmNoIdx))
                AddDataTable(CObj(rm.RmId - 1), str)

                '' Sw
                str = String.Format("RM SW SETTING ({0})", CObj(rmNoIdx))
                AddDataTable(ModuleSetFile.ChangeRmSwSelectionSystem(.SelectionSystem), str)

            End If

            Write()
        End With
    End Sub
    ''' <summary>
    ''' For one RM number, writes the switch settings and then the volume settings, each under its
    ''' own comment line.
    ''' </summary>
    Private Sub RmIn(ByVal rmNoIdx As Integer, ByRef sdat As ClassSetData)
        Dim str As String = String.Format("[REMOTE CONTROLLER SW SETTING]")

        m_cCsvOut.WriteComment(str)
        Call RmSw(rmNoIdx, sdat)

        str = String.Format("[REMOTE CONTROLLER VOLUME SETTING]")
        m_cCsvOut.WriteComment(str)
        Call RmVolume(rmNoIdx, sdat.Rms)
    End Sub

    ''' <summary>
    ''' Writes one row per switch index from 0 to RM_SW_IDX_MAX: a kind column, then the eight bytes
    ''' of arry as RM DETAIL columns. A switch that fails CheckRmSw is written as SW NONE with
    ''' detail from GetRmSwNone; otherwise the factor chooses the description and the helper that
    ''' fills arry.
    ''' </summary>
    Private Sub RmSw(ByVal rmNoIdx As Integer, ByRef sdat As ClassSetData)

        Dim arry(7) As Byte
        Dim i As Integer
        Dim kinds As Integer
        Dim str As String
        Dim rm As ClassRmData
        Dim j As Integer
        rm = sdat.Rms.Rm(rmNoIdx)

        For i = 0 To ModuleCommon.RM_SW_IDX_MAX

            If Not ModuleSetFile.CheckRmSw(rmNoIdx, i, sdat.Rms) Then
                str = String.Format("RM KINDS ")
                AddDataTable("SW NONE", str)

                Call ModuleSetFile.GetRmSwNone(rmNoIdx, i, sdat.Rms, arry)
            Else

                kinds = ModuleSetFile.ChangeRmSwFactor(rmNoIdx, i, sdat.Rms)
                str = String.Format("RM KINDS ")
                Select Case kinds
                    Case FACTOR_SCENE_CHANGE
                        AddDataTable("CHANGE SCENE", str)
                        Call ModuleSetFile.GetRmSwSceneNo(rmNoIdx, i, sdat.Rms, arry)

                    Case FACTOR_CROSS_POINT_CHANGE
                        AddDataTable("CHANGE CROSS POINT", str)
                        Call ModuleSetFile.GetRmSwCrossPointOnOff(rmNoIdx, i, sdat.Rms, arry)

                    Case FACTOR_PAGING_SWITCH
                        AddDataTable("INITIATE PAGING", str)
                        Call ModuleSetFile.GetRmSwPagingEventNoIdx(rmNoIdx, i, sdat.Events, arry)

                    Case FACTOR_POINT_CONTACT_SWITCH
                        AddDataTable("CHANGE C-OUT", str)
                        Call ModuleSetFile.GetRmSwCout(rmNoIdx, i, sdat.Rms, arry)
                End Select
            End If
            ' arry is reused across switches and not cleared, so a factor matching none of the
            ' four cases writes no kind column, and its detail columns repeat the bytes left by
            ' the previous switch.
            For j = LBound(arry) To UBound(arry)
                str = String.Format("RM DETAIL")
                AddDataTable(arry(j), str)
            Next

            Write()
        Next

    End Sub

    ''' <summary>
    ''' Writes one row for an RM. Types RM_TYPE_ZM_9011 and RM_TYPE_ZM_9013 write only VOL NONE. The
    ''' other two types write the in/out selection, an ON or OFF for each volume index, and the LED
    ''' setting; an AllocVolSel of -1 means ON. Any other type leaves the row empty.
    ''' </summary>
    Sub RmVolume(ByVal rmNoIdx As Integer, ByRef sdat As ClassRmsData)

        Dim i As Integer
        Dim str As String
        Dim rm As ClassRmData

        rm = sdat.Rm(rmNoIdx)
        ''kinds
        Select Case rm.RmType.Type
            Case RM_TYPE_ZM_9011 'zm-9011
                str = String.Format("RM KINDS:(ZM-9011)")
                AddDataTable("VOL NONE", str)
            Case RM_TYPE_ZM_9012 'zm-9012
                str = String.Format("RM KINDS:(ZM-9012)  IN/OUT")
                AddDataTable(rm.RmType.Zm9012.InOutVolumeSelect, str)

                For i = 0 To (ModuleCommon.RM_VOLUME_MAX - 1)
                    ' The loop covers RM_VOLUME_MAX indices, but only those up to the type's
                    ' channel index maximum produce a column, so the smaller of the two bounds
                    ' sets the row length.
                    If i <= ModuleCommon.ZM_9012_VOLUME_CH_IDX_MAX Then
                        str = String.Format("VOL {0}", CObj(i))
                        If rm.RmType.Zm9012.AllocVolSel(i) = -1 Then
                            AddDataTable("ON", str)
                        Else

                            AddDataTable("OFF", str)
                        End If

                    End If

                Next
                str = String.Format("LED DISP")
                AddDataTable(rm.RmType.Zm9012.AllocVolLed, str)

            Case RM_TYPE_ZM_9013 'zm-9013
                str = String.Format("RM KINDS(ZM-9013)")
                AddDataTable("VOL NONE", str)

            Case RM_TYPE_ZM_9014 'zm-9014
                str = String.Format("RM KINDS(ZM-9014)  IN/OUT")
                AddDataTable(rm.RmType.Zm9014.InOutVolumeSelect, str)

                For i = 0 To (ModuleCommon.RM_VOLUME_MAX - 1)
                    If (i <= ModuleCommon.ZM_9014_VOLUME_CH_IDX_MAX) Then
                        str = String.Format("VOL {0}", CObj(i))
                        If rm.RmType.Zm9014.AllocVolSel(i) = -1 Then
                            AddDataTable("ON", str)
                        Else

                            AddDataTable("OFF", str)
                        End If

                    End If
                Next
                str = String.Format("LED DISP")
                AddDataTable(rm.RmType.Zm9014.AllocVolLed, str)

        End Select

        Write()

    End Sub

    ''' <summary>
    ''' Two columns, bass then treble, appended to the caller's current row.
    ''' </summary>
    Sub AudTone(ByRef sdat As ClassToneData)

        'リストの速度を速くするため

        With sdat
            AddDataTable(.Bass, "BASS")
            AddDataTable(.Treble, "Treble")
        End With

    End Sub

    ''' <summary>
    ''' The EQ switch, then ten bands of Gain, Q and Freq: 31 columns, with band captions numbered 1
    ''' to 10.
    ''' </summary>
    Sub AudPeq(ByRef sdat As ClassEqData)

        Dim i As Integer
        Dim str As String

        With sdat
            AddDataTable(.OnOff, "EQ Enable")
            For i = 0 To (10 - 1)
                str = String.Format("Gain {0}", i + 1)
                AddDataTable(.Eqs(i).Gain, str)
                str = String.Format("Q {0}", i + 1)
                AddDataTable(.Eqs(i).Q, str)
                str = String.Format("Freq {0}", i + 1)
                AddDataTable(.Eqs(i).Freq, str)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Two columns, phantom power and sensitivity, from the D001 part of the input.
    ''' </summary>
    Sub DAnCmnD001(ByRef sdat As ClassInputData)

        Dim Local As ClassD001Data = sdat.D001

        '' Phantom
        AddDataTable(Local.PhantomPower, "PHANTOM")

        '' Sensitivity
        AddDataTable(Local.Sensitivity, "Sensitivity")

    End Sub


    ''' <summary>
    ''' The same two columns as DAnCmnD001, taken from the AN001 part of the input.
    ''' </summary>
    Sub DAnCmnAN001(ByRef sdat As ClassInputData)

        Dim Local As ClassAN001Data = sdat.An001

        '' Phantom
        AddDataTable(Local.PhantomPower, "PHANTOM")

        '' Sensitivity
        AddDataTable(Local.Sensitivity, "Sensitivity")

    End Sub
    ''' <summary>
    ''' Nine columns. Sensor Level is always the constant 10, OnOff passes through ChangeAnOnW, and
    ''' MonitorOut is split by two converters into a switch column and a channel column.
    ''' </summary>
    Sub An001tPrm(ByRef sdat As ClassInputData)

        Dim local As ClassAn001Data = sdat.An001

        AddDataTable(ModuleSetFile.ChangeAnOnW(Local.OnOff), "AN Setting")
        AddDataTable(Local.Minimum, "AN Min")
        AddDataTable(Local.Maxmum, "AN MAX")
        AddDataTable(Local.SampleTime, "sampTime")
        AddDataTable(Local.GainRatio, "GainRatio")
        AddDataTable(Local.OutputCh, "OutputCh")

        AddDataTable(10, "Sensor Level")
        AddDataTable(ModuleSetFile.ChangeMonitorOutSwW(Local.MonitorOut), "AN MON ON/OFF")
        AddDataTable(ModuleSetFile.ChangeMonitorOutChW(Local.MonitorOut), "MON OUT")


    End Sub

    ''' <summary>
    ''' Two columns, pre-announce tone and operation mode, from the Zp001 part.
    ''' </summary>
    Sub Zp001tPrm(ByRef sdat As ClassInputData)

        Dim local As ClassZp001Data = sdat.Zp001
        AddDataTable(Local.PrepageTone, "Pre announce tone")
        AddDataTable(Local.OperationMode, "OpeMode")

    End Sub

    ''' <summary>
    ''' Always starts with the Use column and ends with Vol Step and the two SyncOut columns; the
    ''' columns in between depend on Use.
    ''' </summary>
    Sub CtrlIn(ByVal cinidx As Integer, ByRef sdat As ClassCinData)

        Dim Local As ClassCinData = sdat
        Dim str As String
        Dim indx As Integer = 0
        str = String.Format("Cin No{0} Use Kinds", CObj(cinidx + 1))
        AddDataTable(CObj(Local.Use), str)

        ' Use 1 adds SceneNo. CIN_USE_NONE adds eventIdx and CH No when the C-in is reserved as an
        ' event trigger, BusyIn, eventIdx and CH No when it is reserved as a busy input, and only
        ' CH No otherwise. The trigger check is tried first, and any other Use adds nothing here.
        Select Case Local.Use
            Case 1
                AddDataTable(CObj(Local.Selection), "SceneNo")
            Case CIN_USE_NONE
                If m_cSetData.CheckReservedCinEventTrigger(cinidx, indx) = True Then
                    AddDataTable(CObj(indx), "eventIdx")
                    AddDataTable(CObj(Local.Selection), "CH No")
                Else
                    If m_cSetData.CheckReservedCinEventBusyInput(cinidx, indx) = True Then
                        '' Busy In
                        AddDataTable(ModuleCommon.enumCINUSE_MIXER.BUSYIN, "BusyIn")
                        AddDataTable(CObj(indx), "eventIdx")
                        AddDataTable(CObj(Local.Selection), "CH No")
                    Else
                        AddDataTable(CObj(Local.Selection), "CH No")
                    End If
                End If


        End Select

        AddDataTable(CObj(Local.VolStep), "Vol Step")
        AddDataTable(ModuleSetFile.ChangeSyncOutSwW(Local.SyncOut), "SyncOut ON/OFF")
        AddDataTable(ModuleSetFile.ChangeSyncOutChW(Local.SyncOut), "SyncOut Setting")


    End Sub

    ''' <summary>
    ''' Two columns: the Use value, then Selection captioned as Scene No when Use is 2 and as CH No
    ''' for any other value.
    ''' </summary>
    Sub CtrlOut(ByVal idx As Integer, ByRef sdat As ClassCoutData)
        Dim str As String

        Dim Local As ClassCoutData = sdat

        str = String.Format("Cout No{0} Use Kinds", (CObj(idx + 1)))
        AddDataTable(CObj(Local.Use), str)

        Select Case Local.Use
            Case 2
                AddDataTable(CObj(Local.Selection), "Scene No")
            Case Else
                AddDataTable(CObj(Local.Selection), "CH No")
        End Select

    End Sub

    ''' <summary>
    ''' Reads the D001 part of the input and writes 37 columns: tone 2, loudness 1, EQ 31, then HPF,
    ''' LPF and compressor.
    ''' </summary>
    Sub InPrm(ByRef sdat As ClassInputData)

        Dim Local As ClassD001Data = sdat.D001

        'ToneCtrl
        Call AudTone(Local.Tone)

        'Loudness
        AddDataTable(Local.Loudness.OnOff, "LOUDNESS")

        'Peq
        Call AudPeq(Local.Eq)

        'Input
        AddDataTable((Local.Filter.Hpf), "HPF")
        AddDataTable((Local.Filter.Lpf), "LPF")
        AddDataTable(Local.Compressor.Depth, "COMP")


    End Sub


    ''' <summary>
    ''' Writes 40 columns in the same order as the scene output detail block in MainframeData: tone,
    ''' loudness, speaker preset, EQ, filters, compressor, and delay split into on/off and time.
    ''' </summary>
    Sub OutPrm(ByRef sdat As ClassOutputData)

        Dim Local As ClassOutputData = sdat

        Call AudTone(Local.Tone)

        'Loudness
        AddDataTable(Local.Loudness.OnOff, "LOUDNESS")

        'Out8 PresetEQ
        AddDataTable(Local.SpeakerEq, "Sp Preset")

        'Peq
        Call AudPeq(Local.Eq)
        'Input
        AddDataTable(Local.Filter.Hpf, "HPF")
        AddDataTable(Local.Filter.Lpf, "LPF")
        AddDataTable(Local.Compressor.Depth, "COMP")


        AddDataTable(ModuleSetFile.ChangeDelayTimeSwW(Local.Delay.Time), "DELAY ON/OFF")
        AddDataTable(ModuleSetFile.ChangeDealyTimeTimeW(Local.Delay.Time), "DELAY TIME")


    End Sub
    ''' <summary>
    ''' VOX switch and threshold from the D001 part, two columns.
    ''' </summary>
    Sub Vox(ByRef sdat As ClassInputData)
        Dim Local As ClassD001Data = sdat.D001

        AddDataTable(Local.Vox.OnOff, "VOX ON/OFF")
        AddDataTable(Local.Vox.Sensitivity, "VOX Threshold")

    End Sub

    ''' <summary>
    ''' One column, read from the input's own Nom setting rather than from a module part.
    ''' </summary>
    Sub Nom(ByRef sdat As ClassInputData)

        Dim Local As ClassInputData = sdat

        AddDataTable(Local.Nom.OnOff, "NOM ON/OFF")

    End Sub

#Region "IDisposable Support"
    ''' <summary>
    ''' Set once Dispose(Boolean) has run.
    ''' </summary>
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        ' Disposing the writer sits outside the disposedValue check, so it runs on each call; the
        ' flag only records that disposal has happened.
        m_cCsvOut.Dispose()

        Me.disposedValue = True
    End Sub

#Region " IDisposable Support"
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Releases the writer, then tells the runtime not to finalize this instance.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

End Class
