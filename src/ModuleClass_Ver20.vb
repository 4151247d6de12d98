' Converts the settings of two-channel slot modules between the in-memory settings model
' (ClassSetData with its ClassInputData and ClassOutputData channel records) and a fixed-order
' byte image. CAN001T and CT001T implement IModule and hold a header (slot number, size,
' 16-character version text, API mode, power status), 32 scene records, one last-scene record and
' trailing padding bytes. ToByteArray joins each part's bytes in declaration order, and
' FromByteArray reads them back in the same order through a shared ByRef position, so the write
' and read orders must match field for field. FromSetData and ToSetData look up the slot's channel
' pair and copy every scene, plus the last scene, into or out of those two channel records.
' CD001TScene and CD001TOrgCh follow the same pattern for D001 input data.
Imports System.Collections.Generic
Imports System.Text

''' <summary>
''' One scene's data for a channel pair of D001 input settings. It holds a common part, an
''' individual part, a gate part and a normalizer flag for each channel, and serializes them in that
''' order.
''' </summary>
Public Class CD001TScene
    Inherits CBaseData

    '□================================================================================
    '■メンバ変数
    '---------------------------------------------------------------------------------
    Private m_ComCh1 As New CSwValue()                  ' 共通部１ch
    ''' <summary>
    ''' The object fields are created with New, so FromByteArray can fill them in place. If a
    ''' property setter replaces one with Nothing, the next ToByteArray or FromByteArray call throws
    ''' a NullReferenceException.
    ''' </summary>
    Private m_ComCh2 As New CSwValue()                  ' 共通部2ch
    Private m_OrgCh1 As New CD001TOrgCh()                ' 個別部１ch
    Private m_OrgCh2 As New CD001TOrgCh()                ' 個別部2ch
    Private m_GateCh1 As New CSwValue()                 ' ゲート部1ch
    Private m_GateCh2 As New CSwValue()
    ''' <summary>
    ''' The normalizer is kept as a raw byte. ToSetData treats any non-zero value as on.
    ''' </summary>
    Private m_NomCh1 As Byte                        ' ノーマライザ1ch
    Private m_NomCh2 As Byte                        ' ノーマライザ2ch

    '□================================================================================
    '■プロパティ
    '---------------------------------------------------------------------------------
    Public Property ComCh1() As CSwValue          ' 共通部１ch
        Get
            Return m_ComCh1
        End Get
        Set(ByVal value As CSwValue)
            ' The setter stores the caller's reference. The scene and the caller then share one
            ' object, and later changes through either one show up in both.
            m_ComCh1 = value
        End Set
    End Property
    Public Property ComCh2() As CSwValue          ' 共通部2ch
        Get
            Return m_ComCh2
        End Get
        Set(ByVal value As CSwValue)
            m_ComCh2 = value
        End Set
    End Property
    Public Property OrgCh1() As CD001TOrgCh   ' 個別部１ch
        Get
            Return m_OrgCh1
        End Get
        Set(ByVal value As CD001TOrgCh)
            m_OrgCh1 = value
        End Set
    End Property
    Public Property OrgCh2() As CD001TOrgCh   ' 個別部2ch
        Get
            Return m_OrgCh2
        End Get
        Set(ByVal value As CD001TOrgCh)
            m_OrgCh2 = value
        End Set
    End Property
    Public Property GateCh1() As CSwValue       ' ゲート部1ch
        Get
            Return m_GateCh1
        End Get
        Set(ByVal value As CSwValue)
            m_GateCh1 = value
        End Set
    End Property
    Public Property GateCh2() As CSwValue
        Get
            Return m_GateCh2
        End Get
        Set(ByVal value As CSwValue)
            m_GateCh2 = value
        End Set
    End Property
    Public Property NomCh1() As Byte              ' ノーマライザ1ch
        Get
            Return m_NomCh1
        End Get
        Set(ByVal value As Byte)
            m_NomCh1 = value
        End Set
    End Property
    Public Property NomCh2() As Byte               ' ノーマライザ2ch
        Get
            Return m_NomCh2
        End Get
        Set(ByVal value As Byte)
            m_NomCh2 = value
        End Set
    End Property

    '□================================================================================
    '■メソッド
    '---------------------------------------------------------------------------------
    ' バイナリ変換関数
    Public Overrides Function ToByteArray() As Byte()
        ' The ArrayList receives whole byte arrays through AddRange and single fields through Add.
        ' ToArray(GetType(Byte)) throws InvalidCastException if any element is not a boxed Byte,
        ' so new single fields must be Byte-typed or converted to Byte before they are added.
        Dim datas As New ArrayList

        ' The byte order is ComCh1, ComCh2, OrgCh1, OrgCh2, GateCh1, GateCh2, NomCh1, NomCh2.
        ' FromByteArray reads in exactly this order, so reordering here without reordering there
        ' shifts every later field.
        datas.AddRange(m_ComCh1.ToByteArray)
        datas.AddRange(m_ComCh2.ToByteArray)
        datas.AddRange(m_OrgCh1.ToByteArray)
        datas.AddRange(m_OrgCh2.ToByteArray)
        datas.AddRange(m_GateCh1.ToByteArray)
        datas.AddRange(m_GateCh2.ToByteArray)
        ' m_NomCh1 is declared Byte, so Add boxes a Byte, which ToArray(GetType(Byte)) accepts.
        datas.Add(m_NomCh1)
        datas.Add(m_NomCh2)


        Return datas.ToArray(GetType(Byte))
    End Function

    ' バイナリから変換
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        ' Each part reads from datas starting at pos and leaves pos after its own bytes. The next
        ' part therefore continues where the previous one stopped, and the caller's pos ends just
        ' past this scene.
        m_ComCh1.FromByteArray(datas, pos)
        m_ComCh2.FromByteArray(datas, pos)
        m_OrgCh1.FromByteArray(datas, pos)
        m_OrgCh2.FromByteArray(datas, pos)
        m_GateCh1.FromByteArray(datas, pos)
        m_GateCh2.FromByteArray(datas, pos)
        ' The two normalizer bytes come last, matching their place in ToByteArray.
        SetByteData(m_NomCh1, datas, pos)
        SetByteData(m_NomCh2, datas, pos)
    End Sub

    ' 設定データから変換
    Public Sub FromSetData(ByRef src1 As ClassInputData, ByRef src2 As ClassInputData)

        ' 共通部
        m_ComCh1.SW = ToByte(src1.D001.PhantomPower)        ' 便宜上ファンタム電源SWに格納
        ' src1 always fills the channel 1 fields and src2 the channel 2 fields. The phantom power
        ' flag goes through ToByte into SW, and the sensitivity goes into Value unchanged.
        m_ComCh1.Value = src1.D001.Sensitivity              ' 便宜上感度に格納
        m_ComCh2.SW = ToByte(src2.D001.PhantomPower)        ' 便宜上ファンタム電源SWに格納
        m_ComCh2.Value = src2.D001.Sensitivity              ' 便宜上感度に格納

        ' 個別部
        m_OrgCh1.FromSetData(src1.D001)
        ' The individual part is filled by CD001TOrgCh from each source's D001 block. Only that
        ' block is passed, not the whole input record.
        m_OrgCh2.FromSetData(src2.D001)

        ' ゲート部
        m_GateCh1.SW = ToByte(src1.D001.Vox.OnOff)
        ' The gate part reuses the switch/value holder for the Vox on/off flag and the Vox
        ' sensitivity.
        m_GateCh1.Value = src1.D001.Vox.Sensitivity
        m_GateCh2.SW = ToByte(src2.D001.Vox.OnOff)
        m_GateCh2.Value = src2.D001.Vox.Sensitivity

        ' その他
        m_NomCh1 = ToByte(src1.Nom.OnOff)
        ' The normalizer is taken from the input record's own Nom block, not from its D001 block.
        m_NomCh2 = ToByte(src2.Nom.OnOff)

    End Sub
    ' 設定データへ変換
    Public Sub ToSetData(ByRef dest1 As ClassInputData, ByRef dest2 As ClassInputData)

        ' 共通部
        dest1.D001.PhantomPower = (m_ComCh1.SW <> 0)         ' 便宜上ファンタム電源SWに格納
        ' This reverses FromSetData. Any non-zero SW byte reads back as True, so the on/off
        ' meaning survives a round trip even if the stored byte was not the one ToByte produced.
        dest1.D001.Sensitivity = m_ComCh1.Value                             ' 便宜上感度に格納
        dest2.D001.PhantomPower = (m_ComCh2.SW <> 0)         ' 便宜上ファンタム電源SWに格納
        dest2.D001.Sensitivity = m_ComCh2.Value                             ' 便宜上感度に格納

        ' 個別部
        m_OrgCh1.ToSetData(dest1.D001)
        ' CD001TOrgCh writes the individual part straight into each destination's D001 block, so
        ' the caller's objects are changed in place.
        m_OrgCh2.ToSetData(dest2.D001)

        ' ゲート部
        dest1.D001.Vox.OnOff = (m_GateCh1.SW <> 0)
        ' The gate SW byte is tested against zero, just like the common part's SW.
        dest1.D001.Vox.Sensitivity = m_GateCh1.Value
        dest2.D001.Vox.OnOff = (m_GateCh2.SW <> 0)
        dest2.D001.Vox.Sensitivity = m_GateCh2.Value

        ' その他
        dest1.Nom.OnOff = (m_NomCh1 <> 0)
        ' Only the on/off meaning of the normalizer byte is carried back to Nom.
        dest2.Nom.OnOff = (m_NomCh2 <> 0)

    End Sub

    ' データ補正
    Public Sub Adjustment()
    End Sub
End Class

''' <summary>
''' The individual channel part for D001 settings: tone, loudness, an EQ switch, ten EQ bands,
''' high-pass and low-pass filter values and a compressor value, laid out one byte per scalar in
''' this order.
''' </summary>
Public Class CD001TOrgCh
    Inherits CBaseData

    '□================================================================================
    '■メンバ変数
    '---------------------------------------------------------------------------------
    Private m_ToneBass As Byte                           ' トーン(LOW)
    Private m_ToneTreble As Byte                         ' トーン(HIGH)
    Private m_Loudness As Byte              ' ラウドネス
    ''' <summary>
    ''' This byte still takes a place in the byte image and is mapped to and from Eq.OnOff. Removing
    ''' it changes the layout of everything after it.
    ''' </summary>
    Private m_EQSW As Byte                           ' 不使用
    ''' <summary>
    ''' In VB, m_EQs(9) declares ten elements, indexes 0 to 9. FromSetData and ToSetData loop over 0
    ''' To 9 as fixed numbers, so changing the array size means changing those loops as well.
    ''' </summary>
    Private m_EQs(9) As CEQ
    Private m_HighPassFilter As Byte        ' ハイパスフィルタ
    Private m_LowPassFilter As Byte         ' ローパスフィルタ
    ''' <summary>
    ''' This field is filled from Compressor.Depth.
    ''' </summary>
    Private m_Compressor As Byte                        ' リミッタ

    '□================================================================================
    '■コンストラクタ
    '---------------------------------------------------------------------------------
    Public Sub New()
        ' Array elements start as Nothing. The loop below creates every band so the serialization
        ' and mapping methods can call into each one without checks.
        Dim iIdx As Integer             ' ループカウンタ

        ' 各インスタンス生成
        For iIdx = 0 To m_EQs.Length - 1
            m_EQs(iIdx) = New CEQ
        Next
    End Sub

    '□================================================================================
    '■プロパティ
    '---------------------------------------------------------------------------------
    Public Property ToneBass() As Byte               ' トーン(LOW)
        Get
            Return m_ToneBass
        End Get
        Set(ByVal value As Byte)
            m_ToneBass = value
        End Set
    End Property
    Public Property ToneTreble() As Byte             ' トーン(HIGH)
        Get
            Return m_ToneTreble
        End Get
        Set(ByVal value As Byte)
            m_ToneTreble = value
        End Set
    End Property
    Public Property Loudness() As Byte  ' ラウドネス
        Get
            Return m_Loudness
        End Get
        Set(ByVal value As Byte)
            m_Loudness = value
        End Set
    End Property
    Public Property EQSW() As Byte                   ' 不使用
        Get
            Return m_EQSW
        End Get
        Set(ByVal value As Byte)
            m_EQSW = value
        End Set
    End Property
    ''' <summary>
    ''' This is the default indexed property, so an instance can be indexed directly, e.g. orgCh(3).
    ''' A read outside 0 to 9 returns Nothing, and a write outside that range is silently ignored.
    ''' For example, idx = 10 gives Nothing. And evaluates both comparisons, which is harmless here.
    ''' </summary>
    Default Public Property EQs(ByVal idx As Integer) As CEQ
        Get
            If idx >= 0 And idx < m_EQs.Length Then
                Return m_EQs(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As CEQ)
            ' An out-of-range write does nothing, without an error. An in-range write replaces the
            ' band object, and the new object must not be Nothing, or serialization fails.
            If idx >= 0 And idx < m_EQs.Length Then
                m_EQs(idx) = value
            End If
        End Set
    End Property
    Public Property HighPassFilter() As Byte
        Get
            Return m_HighPassFilter
        End Get
        Set(ByVal value As Byte)
            m_HighPassFilter = value
        End Set
    End Property
    Public Property LowPassFilter() As Byte
        Get
            Return m_LowPassFilter
        End Get
        Set(ByVal value As Byte)
            m_LowPassFilter = value
        End Set
    End Property
    Public Property Compressor() As Byte                ' リミッタ
        Get
            Return m_Compressor
        End Get
        Set(ByVal value As Byte)
            m_Compressor = value
        End Set
    End Property

    '□================================================================================
    '■メソッド
    '---------------------------------------------------------------------------------
    ' バイナリ変換関数
    Public Overrides Function ToByteArray() As Byte()
        Dim datas As New ArrayList
        Dim iIdx As Integer         ' ループカウンタ

        ' The layout is Bass, Treble, Loudness and EQSW as single bytes, then the ten band images
        ' for indexes 0 to 9, then HPF, LPF and Compressor. That is seven single bytes around the
        ' band block.
        datas.Add(m_ToneBass)
        datas.Add(m_ToneTreble)
        datas.Add(m_Loudness)
        datas.Add(m_EQSW)
        For iIdx = 0 To m_EQs.Length - 1
            ' Bands are appended in index order, and FromByteArray reads them back in the same
            ' order.
            datas.AddRange(m_EQs(iIdx).ToByteArray)
        Next
        datas.Add(m_HighPassFilter)
        datas.Add(m_LowPassFilter)
        datas.Add(m_Compressor)

        Return datas.ToArray(GetType(Byte))
    End Function
    ' バイナリから変換
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        Dim iIdx As Integer         ' ループカウンタ

        ' This mirrors ToByteArray field for field. Each read continues from the pos that the
        ' previous read left.
        SetByteData(m_ToneBass, datas, pos)
        SetByteData(m_ToneTreble, datas, pos)
        SetByteData(m_Loudness, datas, pos)
        SetByteData(m_EQSW, datas, pos)
        For iIdx = 0 To m_EQs.Length - 1
            ' Each CEQ reads its own bytes and advances the shared pos before the next band reads.
            m_EQs(iIdx).FromByteArray(datas, pos)
        Next
        SetByteData(m_HighPassFilter, datas, pos)
        SetByteData(m_LowPassFilter, datas, pos)
        SetByteData(m_Compressor, datas, pos)
    End Sub

    ' 設定データから変換
    Public Sub FromSetData(ByRef src As ClassD001Data)

        Dim iIdx As Integer

        ' Tone values are copied straight into the byte fields with no range check here.
        m_ToneBass = src.Tone.Bass
        m_ToneTreble = src.Tone.Treble
        ' The Boolean switches go through ToByte. ToSetData turns any non-zero byte back into
        ' True.
        m_Loudness = ToByte(src.Loudness.OnOff)
        m_EQSW = ToByte(src.Eq.OnOff)
        ' The fixed upper bound of 9 matches the ten-element m_EQs. src.Eq must also provide
        ' indexes 0 to 9.
        For iIdx = 0 To 9
            m_EQs(iIdx).Gain = src.Eq(iIdx).Gain
            m_EQs(iIdx).Q = src.Eq(iIdx).Q
            m_EQs(iIdx).Freq = src.Eq(iIdx).Freq
        Next
        ' The filter and compressor values are copied as they are, with no adjustment.
        m_HighPassFilter = src.Filter.Hpf
        m_LowPassFilter = src.Filter.Lpf
        m_Compressor = src.Compressor.Depth

    End Sub
    ' 設定データへ変換
    Public Sub ToSetData(ByRef dest As ClassD001Data)

        Dim iIdx As Integer

        ' This reverses FromSetData, writing into the caller's D001 object in place.
        dest.Tone.Bass = m_ToneBass
        dest.Tone.Treble = m_ToneTreble
        ' Non-zero means on for both the loudness switch and the EQ switch.
        dest.Loudness.OnOff = (m_Loudness <> 0)
        dest.Eq.OnOff = (m_EQSW <> 0)
        ' Gain, Q and Freq are copied band by band for indexes 0 to 9, the reverse of FromSetData.
        For iIdx = 0 To 9
            dest.Eq(iIdx).Gain = m_EQs(iIdx).Gain
            dest.Eq(iIdx).Q = m_EQs(iIdx).Q
            dest.Eq(iIdx).Freq = m_EQs(iIdx).Freq
        Next
        dest.Filter.Hpf = m_HighPassFilter
        dest.Filter.Lpf = m_LowPassFilter
        ' The compressor byte goes back to Compressor.Depth.
        dest.Compressor.Depth = m_Compressor

    End Sub

    ' データ補正
    Public Sub Adjustment()
    End Sub
End Class


''' <summary>
''' The IModule implementation for AN001 input slots. It holds a header, 32 scenes, a last scene and
''' 276 padding bytes, and maps each scene onto the slot's input channel pair.
''' </summary>
Public Class CAN001T
    Inherits CBaseData
    Implements IModule

    '□================================================================================
    '定数
    '---------------------------------------------------------------------------------
    Private Const _SCENE_LOOP As Integer = 32       ' シーンループ数

    '□================================================================================
    '■メンバ変数
    '---------------------------------------------------------------------------------
    Private m_SlotNo As UInt16 = 0                              ' スロットNo(1オリジン/0は不定)
    ''' <summary>
    ''' &amp;H400 is 1024. The value is only stored and serialized, and nothing here compares it
    ''' with the length ToByteArray actually produces.
    ''' </summary>
    Private m_Size As UInt16 = &H400                            ' 構造体サイズ(byte指定) debug中は暫定値定
    ''' <summary>
    ''' ToByteArray encodes exactly the first 16 characters of this string. A shorter string makes
    ''' Encoding.ASCII.GetBytes throw ArgumentOutOfRangeException, and a longer one is cut to 16.
    ''' </summary>
    Private m_Version As String = ModuleCommon.A9000DataVersion     ' データバージョン
    Private m_APIMode As Byte = 0                               ' APIモード
    Private m_PowerStat As Byte = 0                             ' パワーステータス NORMAL=0, POWER SAVING=0x49
    ''' <summary>
    ''' _SCENE_LOOP - 1 as the upper bound gives 32 elements, indexes 0 to 31.
    ''' </summary>
    Private m_Scenes(_SCENE_LOOP - 1) As CAN001TScene         ' シーンデータ x32
    Private m_LastScene As New CAN001TScene()                 ' ラストシーン
    ''' <summary>
    ''' m_Dummy(275) declares 276 bytes. They are never assigned, so ToByteArray writes 276 zero
    ''' bytes, and FromByteArray skips that many bytes without reading them.
    ''' </summary>
    Private m_Dummy(275) As Byte                                ' ダミーデータ

    '□================================================================================
    '■コンストラクタ
    '---------------------------------------------------------------------------------
    Public Sub New()
        Dim iIdx As Integer ' 配列イテレータ

        ' This fills every scene slot so the serialization and mapping loops never meet Nothing.
        For iIdx = 0 To m_Scenes.Length - 1
            m_Scenes(iIdx) = New CAN001TScene
        Next

    End Sub
    '□================================================================================
    '■プロパティ
    '---------------------------------------------------------------------------------
    Public Property SlotNo() As UInt16 Implements IModule.SlotNo
        Get
            ' Per the field comment, slot numbers are 1-origin and 0 means undefined. FromSetData
            ' and ToSetData subtract 1 before the index lookup.
            Return m_SlotNo
        End Get
        Set(ByVal value As UInt16)
            m_SlotNo = value
        End Set
    End Property
    Public Property Size() As UInt16 Implements IModule.Size
        Get
            Return m_Size
        End Get
        Set(ByVal value As UInt16)
            m_Size = value
        End Set
    End Property
    Public Property Version() As String Implements IModule.Version
        Get
            Return m_Version
        End Get
        Set(ByVal value As String)
            m_Version = value
        End Set
    End Property
    Public Property APIMode() As Byte Implements IModule.APIMode
        Get
            Return m_APIMode
        End Get
        Set(ByVal value As Byte)
            m_APIMode = value
        End Set
    End Property
    Public Property PowerStat() As Byte Implements IModule.PowerStat
        Get
            Return m_PowerStat
        End Get
        Set(ByVal value As Byte)
            m_PowerStat = value
        End Set
    End Property
    ''' <summary>
    ''' The default indexed property over the 32 scenes. Reads outside 0 to 31 return Nothing, and
    ''' writes outside that range are ignored.
    ''' </summary>
    Default Public Property Scenes(ByVal idx As Integer) As CAN001TScene  ' シーンデータ
        Get
            If idx >= 0 And idx < m_Scenes.Length Then
                Return m_Scenes(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As CAN001TScene)
            If idx >= 0 And idx < m_Scenes.Length Then
                m_Scenes(idx) = value
            End If
        End Set
    End Property
    Public Property LastScene() As CAN001TScene
        Get
            ' The last scene is serialized after the 32 scenes and is mapped to src.Inputs /
            ' dest.Inputs rather than to a scene.
            Return m_LastScene
        End Get
        Set(ByVal value As CAN001TScene)
            m_LastScene = value
        End Set
    End Property

    '□================================================================================
    '■メソッド
    '---------------------------------------------------------------------------------
    ' バイナリ変換関数
    Public Overrides Function ToByteArray() As Byte() Implements IModule.ToByteArray
        Dim datas As New ArrayList
        Dim iIdx As Integer         ' ループカウンタ

        ' The header order is SlotNo, Size, 16 version bytes, APIMode, PowerStat. The byte count
        ' of SlotNo and Size depends on GetByteData.
        datas.AddRange(GetByteData(m_SlotNo))
        datas.AddRange(GetByteData(m_Size))
        ' CType turns the string into a Char array, and GetBytes encodes characters 0 to 15. Any
        ' character outside ASCII is written as '?' by the ASCII encoding.
        datas.AddRange(System.Text.Encoding.ASCII.GetBytes(CType(m_Version, Char()), 0, 16))
        datas.Add(m_APIMode)
        datas.Add(m_PowerStat)
        ' All 32 scenes are written in index order, then the last scene, then the padding.
        For iIdx = 0 To m_Scenes.Length - 1
            datas.AddRange(m_Scenes(iIdx).ToByteArray)
        Next
        datas.AddRange(m_LastScene.ToByteArray)
        ' The padding array is appended as it is, 276 bytes.
        datas.AddRange(m_Dummy)

        Return datas.ToArray(GetType(Byte))
    End Function
    ' バイナリから変換
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer) Implements IModule.FromByteArray
        Dim iIdx As Integer         ' ループカウンタ

        ' The header is read back in the same order and with the same widths as ToByteArray writes
        ' it.
        SetByteData(m_SlotNo, datas, pos)
        SetByteData(m_Size, datas, pos)
        ' The version is read with a fixed length of 16, matching the 16 bytes written.
        SetByteData(m_Version, datas, pos, 16)
        SetByteData(m_APIMode, datas, pos)
        SetByteData(m_PowerStat, datas, pos)
        ' Each scene continues from the pos left by the one before it.
        For iIdx = 0 To m_Scenes.Length - 1
            m_Scenes(iIdx).FromByteArray(datas, pos)
        Next
        m_LastScene.FromByteArray(datas, pos)
        ' The padding is skipped by moving pos forward 276 bytes, so whatever is stored there is
        ' discarded. pos then points just past this module's image for the caller's next read.
        pos += m_Dummy.Length
    End Sub

    ' 設定データから変換
    Public Sub FromSetData(ByRef src As ClassSetData) Implements IModule.FromSetData
        Dim iSceneIdx As Integer                ' ループカウンタ(シーン)
        Dim SlotCh As Integer                   ' スロットch保存用
        Dim SlotCh1 As Integer                  ' スロットch保存用
        Dim SlotCh2 As Integer                  ' スロットch保存用

        ' The result is used directly as the index of the first of two adjacent input channels,
        ' SlotCh and SlotCh + 1.
        SlotCh = src.SlotSetInputChIndex(SlotNo - 1)                ' 2Ch単位で何番目のもの化を取得
        ' The pair must fit into indexes 0 to 7, so any SlotCh above 6 returns early and nothing
        ' in this module changes. For example, SlotCh = 6 uses channels 6 and 7, while SlotCh = 7
        ' exits.
        If SlotCh + 1 > 7 Then Exit Sub                             ' スロット設定が不正の場合RETURN

        ' シーンデータ(Lch)
        For iSceneIdx = 0 To _SCENE_LOOP - 1

            ' 保存ch計算
            SlotCh1 = SlotCh + 0
            ' Both indexes are the same on every pass, so each of the 32 scenes reads the same
            ' channel pair. After the loop, the last scene is filled from src.Inputs at that same
            ' pair, not from a scene.
            SlotCh2 = SlotCh + 1

            ' データセット
            m_Scenes(iSceneIdx).FromSetData(src.Scenes.Item(iSceneIdx)(SlotCh1), src.Scenes.Item(iSceneIdx)(SlotCh2))
        Next

        ' Lastシーンデータ(Lch)
        m_LastScene.FromSetData(src.Inputs.Item(SlotCh + 0), src.Inputs.Item(SlotCh + 1))
    End Sub
    ' 設定データへ変換
    Public Sub ToSetData(ByRef dest As ClassSetData) Implements IModule.ToSetData
        ' Unlike FromSetData, this method first returns when SlotNo is below 1, which is the
        ' undefined slot value, so nothing is written to dest.
        Dim iSceneIdx As Integer                ' ループカウンタ(シーン)
        Dim SlotCh As Integer                   ' スロットch保存用
        Dim SlotCh1 As Integer                  ' スロットch保存用
        Dim SlotCh2 As Integer                  ' スロットch保存用

        ' マニュアルに指定がない為処理中止
        If SlotNo < 1 Then Exit Sub

        ' The same input channel lookup as in FromSetData, so both directions address the same
        ' pair.
        SlotCh = dest.SlotSetInputChIndex(SlotNo - 1)                ' 2Ch単位で何番目のもの化を取得
        ' The same bound as FromSetData: SlotCh must be 6 or less, or dest is left untouched.
        If SlotCh + 1 > 7 Then Exit Sub                              ' スロット設定が不正の場合RETURN

        ' シーンデータ(Lch)
        For iSceneIdx = 0 To _SCENE_LOOP - 1

            ' 保存ch計算
            SlotCh1 = SlotCh + 0
            ' Each scene writes into dest's ClassInputData objects for the pair in place.
            ' Afterwards, the last scene writes into dest.Inputs at the same pair.
            SlotCh2 = SlotCh + 1

            ' データセット
            m_Scenes(iSceneIdx).ToSetData(dest.Scenes.Item(iSceneIdx)(SlotCh1), dest.Scenes.Item(iSceneIdx)(SlotCh2))
        Next

        ' Lastシーンデータ(Lch)
        m_LastScene.ToSetData(dest.Inputs.Item(SlotCh + 0), dest.Inputs.Item(SlotCh + 1))
    End Sub

    ' データ補正
    Public Sub Adjustment() Implements IModule.Adjustment
    End Sub
End Class

''' <summary>
''' One AN001 scene for a channel pair: a common switch/value part and an individual part for each
''' channel. It has no gate or normalizer fields, unlike CD001TScene.
''' </summary>
Public Class CAN001TScene
    Inherits CBaseData

    '□================================================================================
    '■メンバ変数
    '---------------------------------------------------------------------------------
    Private m_ComCh1 As New CSwValue()                 ' 共通部1ch
    ''' <summary>
    ''' Both common parts start as new objects, so FromByteArray can fill them directly.
    ''' </summary>
    Private m_ComCh2 As New CSwValue()                 ' 共通部2ch
    Private m_OrgCh1 As New CAN001OrgCh()              ' 個別部1ch
    Private m_OrgCh2 As New CAN001OrgCh()              ' 個別部2ch

    '□================================================================================
    '■プロパティ
    '---------------------------------------------------------------------------------
    Public Property ComCh1() As CSwValue              ' 共通部1ch
        Get
            Return m_ComCh1
        End Get
        Set(ByVal value As CSwValue)
            m_ComCh1 = value
        End Set
    End Property
    Public Property ComCh2() As CSwValue             ' 共通部2ch
        Get
            Return m_ComCh2
        End Get
        Set(ByVal value As CSwValue)
            m_ComCh2 = value
        End Set
    End Property
    Public Property OrgCh1() As CAN001OrgCh           ' 個別部1ch
        Get
            Return m_OrgCh1
        End Get
        Set(ByVal value As CAN001OrgCh)
            m_OrgCh1 = value
        End Set
    End Property
    Public Property OrgCh2() As CAN001OrgCh           ' 個別部2ch
        Get
            Return m_OrgCh2
        End Get
        Set(ByVal value As CAN001OrgCh)
            m_OrgCh2 = value
        End Set
    End Property

    '□================================================================================
    '■メソッド
    '---------------------------------------------------------------------------------
    ' バイナリ変換関数
    Public Overrides Function ToByteArray() As Byte()
        Dim datas As New ArrayList

        ' The layout is ComCh1, ComCh2, OrgCh1, OrgCh2. FromByteArray reads in the same order.
        datas.AddRange(m_ComCh1.ToByteArray)
        datas.AddRange(m_ComCh2.ToByteArray)
        datas.AddRange(m_OrgCh1.ToByteArray)
        datas.AddRange(m_OrgCh2.ToByteArray)

        Return datas.ToArray(GetType(Byte))
    End Function
    ' バイナリから変換
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        ' Each part advances the shared pos by its own length before the next one reads.
        m_ComCh1.FromByteArray(datas, pos)
        m_ComCh2.FromByteArray(datas, pos)
        m_OrgCh1.FromByteArray(datas, pos)
        m_OrgCh2.FromByteArray(datas, pos)
    End Sub

    ' 設定データから変換
    Public Sub FromSetData(ByRef src1 As ClassInputData, ByRef src2 As ClassInputData)

        ' 共通部
        m_ComCh1.SW = ToByte(src1.An001.PhantomPower)        ' 便宜上ファンタム電源SWに格納
        ' Phantom power goes into SW and sensitivity into Value, both taken from each record's
        ' An001 block. src1 is channel 1 and src2 is channel 2.
        m_ComCh1.Value = src1.An001.Sensitivity              ' 便宜上感度に格納
        m_ComCh2.SW = ToByte(src2.An001.PhantomPower)        ' 便宜上ファンタム電源SWに格納
        ' The channel 2 common part is taken from src2 in the same way.
        m_ComCh2.Value = src2.An001.Sensitivity              ' 便宜上感度に格納

        ' 個別Lch
        m_OrgCh1.FromSetData(src1)

        ' 個別Rch
        m_OrgCh2.FromSetData(src2)

    End Sub
    ' 設定データへ変換
    Public Sub ToSetData(ByRef dest1 As ClassInputData, ByRef dest2 As ClassInputData)
        ' 共通部
        dest1.An001.PhantomPower = (m_ComCh1.SW <> 0)         ' 便宜上ファンタム電源SWに格納
        ' Any non-zero SW byte becomes True for PhantomPower. Value is written back to Sensitivity
        ' unchanged.
        dest1.An001.Sensitivity = m_ComCh1.Value                             ' 便宜上感度に格納
        dest2.An001.PhantomPower = (m_ComCh2.SW <> 0)         ' 便宜上ファンタム電源SWに格納
        ' The channel 2 common part goes back to dest2 in the same way.
        dest2.An001.Sensitivity = m_ComCh2.Value                             ' 便宜上感度に格納

        ' 個別Lch
        m_OrgCh1.ToSetData(dest1)

        ' 個別Rch
        m_OrgCh2.ToSetData(dest2)
    End Sub

    ' データ補正
    Public Sub Adjustment()
    End Sub
End Class

''' <summary>
''' The AN001 individual channel part: nine single-byte settings, serialized in declaration order
''' with no nested objects.
''' </summary>
Public Class CAN001OrgCh
    Inherits CBaseData

    '□================================================================================
    '■メンバ変数
    '---------------------------------------------------------------------------------
    Private m_ANC As Byte                   ' ANC
    ''' <summary>
    ''' Minimum and Maxmum are copied as they are from An001.Minimum and An001.Maxmum, with no range
    ''' check.
    ''' </summary>
    Private m_Minimum As Byte
    Private m_Maxmum As Byte
    ''' <summary>
    ''' Filled from An001.SampleTime.
    ''' </summary>
    Private m_Sampling As Byte                      ' サンプリング
    Private m_GainRatio As Byte             ' ゲイン比率(残響・ARM)
    ''' <summary>
    ''' Filled from An001.OutputCh.
    ''' </summary>
    Private m_EffectOutput As Byte          ' エフェクト出力
    ''' <summary>
    ''' FromSetData always sets this to &amp;HA (10), whatever the source holds, and ToSetData never
    ''' writes it back.
    ''' </summary>
    Private m_SensorLevel As Byte           ' センサーレベル
    ''' <summary>
    ''' MonitorSW and MonitorOutput together encode An001.MonitorOut. See FromSetData for the rule
    ''' that maps 8.
    ''' </summary>
    Private m_MonitorSW As Byte             ' モニター出力SW
    Private m_MonitorOutput As Byte         ' モニター出力

    '□================================================================================
    '■プロパティ
    '---------------------------------------------------------------------------------
    Public Property ANC() As Byte
        Get
            Return m_ANC
        End Get
        Set(ByVal value As Byte)
            m_ANC = value
        End Set
    End Property
    Public Property Minimum() As Byte
        Get
            Return m_Minimum
        End Get
        Set(ByVal value As Byte)
            m_Minimum = value
        End Set
    End Property
    Public Property Maxmum() As Byte
        Get
            Return m_Maxmum
        End Get
        Set(ByVal value As Byte)
            m_Maxmum = value
        End Set
    End Property
    Public Property Sampling() As Byte
        Get
            Return m_Sampling
        End Get
        Set(ByVal value As Byte)
            m_Sampling = value
        End Set
    End Property
    Public Property GainRatio() As Byte     ' ゲイン比率(残響・ARM)
        Get
            Return m_GainRatio
        End Get
        Set(ByVal value As Byte)
            m_GainRatio = value
        End Set
    End Property
    Public Property EffectOutput() As Byte  ' エフェクト出力
        Get
            Return m_EffectOutput
        End Get
        Set(ByVal value As Byte)
            m_EffectOutput = value
        End Set
    End Property
    Public Property SensorLevel() As Byte   ' センサーレベル
        Get
            Return m_SensorLevel
        End Get
        Set(ByVal value As Byte)
            m_SensorLevel = value
        End Set
    End Property
    Public Property MonitorSW() As Byte     ' モニター出力SW
        Get
            Return m_MonitorSW
        End Get
        Set(ByVal value As Byte)
            m_MonitorSW = value
        End Set
    End Property
    Public Property MonitorOutput() As Byte ' モニター出力
        Get
            Return m_MonitorOutput
        End Get
        Set(ByVal value As Byte)
            m_MonitorOutput = value
        End Set
    End Property

    '□================================================================================
    '■メソッド
    '---------------------------------------------------------------------------------
    ' バイナリ変換関数
    Public Overrides Function ToByteArray() As Byte()
        Dim datas As New ArrayList

        ' This always writes exactly nine bytes, in the same order that FromByteArray reads.
        datas.Add(m_ANC)
        datas.Add(m_Minimum)
        datas.Add(m_Maxmum)
        datas.Add(m_Sampling)
        datas.Add(m_GainRatio)
        datas.Add(m_EffectOutput)
        datas.Add(m_SensorLevel)
        datas.Add(m_MonitorSW)
        datas.Add(m_MonitorOutput)

        Return datas.ToArray(GetType(Byte))
    End Function
    ' バイナリから変換
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        ' This mirrors ToByteArray. Each call continues from the pos the previous one left.
        SetByteData(m_ANC, datas, pos)
        SetByteData(m_Minimum, datas, pos)
        SetByteData(m_Maxmum, datas, pos)
        SetByteData(m_Sampling, datas, pos)
        SetByteData(m_GainRatio, datas, pos)
        SetByteData(m_EffectOutput, datas, pos)
        SetByteData(m_SensorLevel, datas, pos)
        SetByteData(m_MonitorSW, datas, pos)
        SetByteData(m_MonitorOutput, datas, pos)
    End Sub

    ' 設定データから変換
    Public Sub FromSetData(ByRef src As ClassInputData)
        ' アクティブノイズコントロール
        If src.An001.OnOff Then
            ' The mapping is inverted: OnOff True stores 0, and False stores 1. ToSetData reverses
            ' it.
            m_ANC = &H0
        Else
            m_ANC = &H1
        End If

        ' ミニマム
        m_Minimum = src.An001.Minimum

        ' マキシマム
        m_Maxmum = src.An001.Maxmum

        ' サンプリング
        m_Sampling = src.An001.SampleTime

        ' ゲイン比率
        m_GainRatio = src.An001.GainRatio

        ' エフェクト出力
        m_EffectOutput = src.An001.OutputCh

        ' センサーレベル
        m_SensorLevel = &HA

        ' モニタースイッチ/モニター出力
        If src.An001.MonitorOut = 8 Then
            ' A MonitorOut of 8 stores switch 0 and output 0. Any other value stores switch 1 and
            ' the value itself. For example, MonitorOut = 3 gives 1/3, and MonitorOut = 8 gives
            ' 0/0.
            m_MonitorSW = 0
        Else
            m_MonitorSW = 1
        End If
        ' This tests the same condition again, so the output byte is cleared whenever the switch
        ' byte is cleared.
        If src.An001.MonitorOut = 8 Then
            m_MonitorOutput = 0
        Else
            m_MonitorOutput = src.An001.MonitorOut
        End If

    End Sub
    ' 設定データへ変換
    Public Sub ToSetData(ByRef dest As ClassInputData)
        ' アクティブノイズコントロール
        Select Case m_ANC
            ' A stored 0 means on and a stored 1 means off. Any other byte value leaves
            ' dest.An001.OnOff as it was.
            Case 0
                dest.An001.OnOff = True
            Case 1
                dest.An001.OnOff = False
        End Select

        ' ミニマム
        dest.An001.Minimum = m_Minimum

        ' マキシマム
        dest.An001.Maxmum = m_Maxmum

        ' サンプリング
        dest.An001.SampleTime = m_Sampling

        ' ゲイン比率
        dest.An001.GainRatio = m_GainRatio

        ' エフェクト出力
        dest.An001.OutputCh = m_EffectOutput

        ' モニタースイッチ/モニター出力
        If m_MonitorSW = 0 Then
            ' When the switch byte is 0, the stored output byte is ignored and MonitorOut becomes
            ' 8. A 0/0 pair from FromSetData therefore comes back as 8.
            dest.An001.MonitorOut = &H8
        Else
            ' Otherwise the stored output byte is copied back unchanged, so 1/3 comes back as 3.
            dest.An001.MonitorOut = m_MonitorOutput
        End If

    End Sub

    ' データ補正
    Public Sub Adjustment()
    End Sub
End Class

''' <summary>
''' The IModule implementation for T001 output slots. It has the same header, 32 scenes, last scene
''' and padding as CAN001T, but maps scenes to output channels through SlotSetOutputChIndex and
''' ClassOutputData.
''' </summary>
Public Class CT001T
    Inherits CBaseData
    Implements IModule

    '□================================================================================
    '定数
    '---------------------------------------------------------------------------------
    Private Const _SCENE_LOOP As Integer = 32       ' シーンループ数

    '□================================================================================
    '■メンバ変数
    '---------------------------------------------------------------------------------
    Private m_SlotNo As UInt16 = 0                              ' スロットNo(1オリジン/0は不定)
    ''' <summary>
    ''' &amp;HC80 is 3200. As in CAN001T, the value is only stored and serialized.
    ''' </summary>
    Private m_Size As UInt16 = &HC80                            ' 構造体サイズ(byte指定) debug中は暫定値定
    Private m_Version As String = ModuleCommon.A9000DataVersion     ' データバージョン
    Private m_APIMode As Byte = 0                               ' APIモード
    Private m_PowerStat As Byte = 0                             ' パワーステータス NORMAL=0, POWER SAVING=0x49
    Private m_Scenes(_SCENE_LOOP - 1) As CT001TScene          ' シーンデータ x32
    Private m_LastScene As New CT001TScene()                  ' ラストシーン
    ''' <summary>
    ''' &amp;H21A is 538, so m_Dummy holds 538 bytes. They are written as zeros and skipped on read.
    ''' </summary>
    Private m_Dummy(&H21A - 1) As Byte                          ' ダミーデータ

    '□================================================================================
    '■コンストラクタ
    '---------------------------------------------------------------------------------
    Public Sub New()
        Dim iIdx As Integer ' 配列イテレータ

        For iIdx = 0 To m_Scenes.Length - 1
            ' This creates all 32 scenes, so no slot is Nothing when serializing or mapping.
            m_Scenes(iIdx) = New CT001TScene
        Next

    End Sub
    '□================================================================================
    '■プロパティ
    '---------------------------------------------------------------------------------
    Public Property SlotNo() As UInt16 Implements IModule.SlotNo
        Get
            Return m_SlotNo
        End Get
        Set(ByVal value As UInt16)
            m_SlotNo = value
        End Set
    End Property
    Public Property Size() As UInt16 Implements IModule.Size
        Get
            Return m_Size
        End Get
        Set(ByVal value As UInt16)
            m_Size = value
        End Set
    End Property
    Public Property Version() As String Implements IModule.Version
        Get
            Return m_Version
        End Get
        Set(ByVal value As String)
            m_Version = value
        End Set
    End Property
    Public Property APIMode() As Byte Implements IModule.APIMode
        Get
            Return m_APIMode
        End Get
        Set(ByVal value As Byte)
            m_APIMode = value
        End Set
    End Property
    Public Property PowerStat() As Byte Implements IModule.PowerStat
        Get
            Return m_PowerStat
        End Get
        Set(ByVal value As Byte)
            m_PowerStat = value
        End Set
    End Property
    Default Public Property Scenes(ByVal idx As Integer) As CT001TScene  ' シーンデータ
        Get
            ' Reads outside 0 to 31 return Nothing, and writes outside that range are ignored.
            If idx >= 0 And idx < m_Scenes.Length Then
                Return m_Scenes(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As CT001TScene)
            If idx >= 0 And idx < m_Scenes.Length Then
                m_Scenes(idx) = value
            End If
        End Set
    End Property
    Public Property LastScene() As CT001TScene
        Get
            Return m_LastScene
        End Get
        Set(ByVal value As CT001TScene)
            m_LastScene = value
        End Set
    End Property

    '□================================================================================
    '■メソッド
    '---------------------------------------------------------------------------------
    ' バイナリ変換関数
    Public Overrides Function ToByteArray() As Byte() Implements IModule.ToByteArray
        Dim datas As New ArrayList
        Dim iIdx As Integer         ' ループカウンタ

        datas.AddRange(GetByteData(m_SlotNo))
        datas.AddRange(GetByteData(m_Size))
        ' As in CAN001T, exactly 16 version characters are encoded, so the string must have at
        ' least 16.
        datas.AddRange(System.Text.Encoding.ASCII.GetBytes(CType(m_Version, Char()), 0, 16))
        datas.Add(m_APIMode)
        datas.Add(m_PowerStat)
        ' Scenes 0 to 31 are written in order, then the last scene, then 538 padding bytes.
        For iIdx = 0 To m_Scenes.Length - 1
            datas.AddRange(m_Scenes(iIdx).ToByteArray)
        Next
        datas.AddRange(m_LastScene.ToByteArray)
        datas.AddRange(m_Dummy)

        Return datas.ToArray(GetType(Byte))
    End Function
    ' バイナリから変換
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer) Implements IModule.FromByteArray
        Dim iIdx As Integer         ' ループカウンタ

        SetByteData(m_SlotNo, datas, pos)
        SetByteData(m_Size, datas, pos)
        ' The same 16-byte version read as in CAN001T.
        SetByteData(m_Version, datas, pos, 16)
        SetByteData(m_APIMode, datas, pos)
        SetByteData(m_PowerStat, datas, pos)
        For iIdx = 0 To m_Scenes.Length - 1
            m_Scenes(iIdx).FromByteArray(datas, pos)
        Next
        m_LastScene.FromByteArray(datas, pos)
        ' Skips 538 bytes of padding without reading them.
        pos += m_Dummy.Length
    End Sub

    ' 設定データから変換
    Public Sub FromSetData(ByRef src As ClassSetData) Implements IModule.FromSetData
        Dim iSceneIdx As Integer                ' ループカウンタ(シーン)
        Dim SlotCh As Integer                   ' スロットch保存用
        Dim SlotCh1 As Integer                  ' スロットch保存用
        Dim SlotCh2 As Integer                  ' スロットch保存用

        ' The result is used directly as the index of the first of two adjacent output channels.
        SlotCh = src.SlotSetOutputChIndex(SlotNo - 1)                ' 2Ch単位で何番目のもの化を取得
        ' SlotCh must be 6 or less, so that SlotCh + 1 stays within 0 to 7. Otherwise nothing is
        ' changed.
        If SlotCh + 1 > 7 Then Exit Sub                              ' スロット設定が不正の場合RETURN

        ' シーンデータ(Lch)
        For iSceneIdx = 0 To _SCENE_LOOP - 1

            ' 保存ch計算
            SlotCh1 = SlotCh
            ' The pair is the same for every scene. Each scene reads Output(SlotCh) and
            ' Output(SlotCh + 1) of scene iSceneIdx, and after the loop the last scene reads
            ' src.Outputs at the same pair.
            SlotCh2 = SlotCh + 1

            ' データセット
            m_Scenes(iSceneIdx).FromSetData(src.Scenes.Item(iSceneIdx).Output(SlotCh1), src.Scenes.Item(iSceneIdx).Output(SlotCh2))
        Next

        ' Lastシーンデータ(Lch)
        m_LastScene.FromSetData(src.Outputs.Item(SlotCh + 0), src.Outputs.Item(SlotCh + 1))
    End Sub
    ' 設定データへ変換
    Public Sub ToSetData(ByRef dest As ClassSetData) Implements IModule.ToSetData
        ' Unlike CAN001T.ToSetData, this method has no early return for SlotNo below 1.
        Dim iSceneIdx As Integer                ' ループカウンタ(シーン)
        Dim SlotCh As Integer                   ' スロットch保存用
        Dim SlotCh1 As Integer                  ' スロットch保存用
        Dim SlotCh2 As Integer                  ' スロットch保存用

        SlotCh = dest.SlotSetOutputChIndex(SlotNo - 1)                ' 2Ch単位で何番目のもの化を取得
        ' The same pair bound as FromSetData. If it fails, dest is left untouched.
        If SlotCh + 1 > 7 Then Exit Sub                               ' スロット設定が不正の場合RETURN

        ' シーンデータ(Lch)
        For iSceneIdx = 0 To _SCENE_LOOP - 1

            ' 保存ch計算
            SlotCh1 = SlotCh
            ' Each scene writes its two channel records into dest's scene outputs in place. The
            ' last scene then writes into dest.Outputs.
            SlotCh2 = SlotCh + 1

            ' データセット
            m_Scenes(iSceneIdx).ToSetData(dest.Scenes.Item(iSceneIdx).Output(SlotCh1), dest.Scenes.Item(iSceneIdx).Output(SlotCh2))
        Next

        ' Lastシーンデータ(Lch)
        m_LastScene.ToSetData(dest.Outputs.Item(SlotCh + 0), dest.Outputs.Item(SlotCh + 1))
    End Sub

    ' データ補正
    Public Sub Adjustment() Implements IModule.Adjustment
    End Sub
End Class

''' <summary>
''' One T001 scene: two output channel parameter blocks, serialized channel 1 first and then channel
''' 2.
''' </summary>
Public Class CT001TScene
    Inherits CBaseData

    '□================================================================================
    '■メンバ変数
    '---------------------------------------------------------------------------------
    Private m_OutputParamCh1 As New COutputChParam  ' 1ch
    ''' <summary>
    ''' Both blocks start as new objects, so FromByteArray can fill them without further setup.
    ''' </summary>
    Private m_OutputParamCh2 As New COutputChParam  ' 2ch

    '□================================================================================
    '■プロパティ
    '---------------------------------------------------------------------------------
    Public Property OutputParamCh1() As COutputChParam
        Get
            Return m_OutputParamCh1
        End Get
        Set(ByVal value As COutputChParam)
            m_OutputParamCh1 = value
        End Set
    End Property
    Public Property OutputParamCh2() As COutputChParam
        Get
            Return m_OutputParamCh2
        End Get
        Set(ByVal value As COutputChParam)
            m_OutputParamCh2 = value
        End Set
    End Property

    '□================================================================================
    '■メソッド
    '---------------------------------------------------------------------------------
    ' バイナリ変換関数
    Public Overrides Function ToByteArray() As Byte()
        Dim datas As New ArrayList

        ' The order must match FromByteArray: channel 1's bytes, then channel 2's.
        datas.AddRange(m_OutputParamCh1.ToByteArray)
        datas.AddRange(m_OutputParamCh2.ToByteArray)

        Return datas.ToArray(GetType(Byte))
    End Function
    ' バイナリから変換
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        ' Channel 2 reads from where channel 1 left the shared pos.
        m_OutputParamCh1.FromByteArray(datas, pos)
        m_OutputParamCh2.FromByteArray(datas, pos)
    End Sub

    ' 設定データから変換
    Public Sub FromSetData(ByRef src1 As ClassOutputData, ByRef src2 As ClassOutputData)

        ' 個別Lch
        m_OutputParamCh1.FromSetData(src1)

        ' 個別Rch
        m_OutputParamCh2.FromSetData(src2)

    End Sub
    ' 設定データへ変換
    Public Sub ToSetData(ByRef dest1 As ClassOutputData, ByRef dest2 As ClassOutputData)

        ' 個別Lch
        m_OutputParamCh1.ToSetData(dest1)

        ' 個別Rch
        m_OutputParamCh2.ToSetData(dest2)

    End Sub

    ' データ補正
    Public Sub Adjustment()
    End Sub
End Class
