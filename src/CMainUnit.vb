' Holds the main-unit block of a device configuration and converts it in three ways: to a flat
' byte image (ToByteArray), back from a byte image (FromByteArray, which advances a shared
' cursor), and to or from a ClassSetData settings model (FromSetData, ToSetData, ToSetDataPaging).
' Nested objects such as the remote volume jacks, the key lock, control inputs and outputs, scenes
' and paging entries convert themselves, and this class calls them in a fixed order that the
' writer and reader must share exactly. Most indexed properties check their bounds and return 0,
' an empty string or Nothing when out of range. ToSetDataPaging reads the SettingVersion that
' ToSetData writes, so ToSetData must run first. Adjustment passes the call down to every nested
' object.
Imports System.Text

Public Class CMainUnit
    Inherits CBaseData
    Implements IModule

    '! ロット番号
    Private m_SlotNo As UInt16 = 0
    '! データサイズ
    Private m_Size As UInt16 = &H4000 '16KB
    '! Version
    Private m_Version As String = ModuleCommon.A9000DataVersion
    '! APIモードスイッチ
    Private m_APIMode As Byte = 0
    '! 電源 ステータス : 通常（0）   スタンバイ（1）
    Private m_PowerStat As Byte = 0
    ''' <summary>
    ''' FromSetData always resets this to 0.
    ''' </summary>
    Private m_MainUnitNo As Byte
    'モジュール構成 : 各スロットに格納されているモジュール種
    Private m_Modules(7) As Byte
    'リモコン接続ジャック1
    Private m_RemoteVolume1 As New CRemoteVolume
    'リモコン接続ジャック2
    Private m_RemoteVolume2 As New CRemoteVolume
    '! キーロック情報
    Private m_Protect As New CProtect
    'RS232C : NoUse
    Private m_RS232C As Byte
    'ボーレート
    Private m_Boarate As Byte
    ''' <summary>
    ''' Eight input channel names. Each is stored in the image as a fixed 7-byte ASCII field.
    ''' </summary>
    Private m_InputChNames(7) As String
    Private m_OutputChNames(7) As String

    Private m_ReleaseTime As Byte

    Private m_AnalogMain As Byte


    ''' <summary>
    ''' Per-slot flag: 1 when the slot kind read in FromSetData was 3, otherwise 0. ToSetData uses
    ''' it to tell apart the two kinds that both map to module code 16.
    ''' </summary>
    Private m_AnalogModules(7) As Byte

    Private m_ANCMonitor As Byte
    Private m_SWInputPin As Byte


    Private m_MonSWPinLink As Byte
    ''' <summary>
    ''' Four pin bytes. They are serialized as a block right after m_MonSWPinLink.
    ''' </summary>
    Private m_MonSWPinLinkPins(3) As Byte


    ''' <summary>
    ''' Four control inputs and four control outputs. The constructor fills them, and the
    ''' serializers and Adjustment assume no element is Nothing.
    ''' </summary>
    Private m_CtrlInputs(3) As CCtrlInput
    Private m_CtrlOutputs(3) As CCtrlOutput


    Private m_PowerOnLoad As Byte
    Private m_Attenation As Byte


    Private m_PagingSW As Byte
    Private m_SourceCh As Byte
    Private m_TriggerKind As Byte
    ''' <summary>
    ''' Four paging trigger bytes, copied one-for-one from src.Paging(0..3).
    ''' </summary>
    Private m_CInTriggers(3) As Byte


    '２つの設定について
    'スタック内部では１つの設定で統合（最終的にはZP-M73/72側の設定値に）
    'リンクしないの設定では常にリンクSW＝=０でSetにもReadにも対応
    Private m_LinkSW As Byte
    ''' <summary>
    ''' Carries the SyncOut value only while m_LinkSW is nonzero. When m_LinkSW is 0, ToSetData
    ''' ignores this byte.
    ''' </summary>
    Private m_LinkSetting As Byte



    Private m_PagingBanSW As Byte '{"する","しない"}
    ''' <summary>
    ''' Eight bytes copied from src.Paging.Output(0..7).
    ''' </summary>
    Private m_PagingBanCIns(7) As Byte


    ''' <summary>
    ''' Each byte covers a pair of channels. Indexes 0–3 cover input pairs (0,1) to (6,7), and
    ''' indexes 4–7 cover output pairs (0,1) to (6,7).
    ''' </summary>
    Private m_StereoLinks(7) As Byte
    ''' <summary>
    ''' Twelve external control inputs, filled from src.Remotes.ZmCins.
    ''' </summary>
    Private m_ExtCtrlInputs(11) As CCtrlInput
    ''' <summary>
    ''' Thirty-two scenes (&amp;H1F is the upper bound, 31).
    ''' </summary>
    Private m_Scenes(&H1F) As CScene

    Private m_LastScene As New CScene

    Private m_MixerApl As Byte
    Private m_Priority As Byte '{4 - 10}

    Private m_InputChPriorites(7) As Byte
    Private m_InputChDucker(7) As Byte

    ''' <summary>
    ''' An 8 by 10 byte grid. It is serialized row by row, and FromSetData zeroes every cell.
    ''' </summary>
    Private m_InputChComs(7, 9) As Byte

    Private m_OutputChSW(7) As CSwValue

    Private m_PagingTime As Byte
    Private m_PagingMode As Byte


    ''' <summary>
    ''' Thirty-two paging events and thirty-two paging control outputs.
    ''' </summary>
    Private m_PagingEvents(&H1F) As CPagingEvent
    Private m_PagingCouts(&H1F) As CPagingCout

    ''' <summary>
    ''' 5300 bytes that nothing in this class ever sets. ToByteArray writes them as trailing zeros,
    ''' and FromByteArray steps over them without reading.
    ''' </summary>
    Private m_Dummy(5299) As Byte


    ''' <summary>
    ''' Creates every element of the object arrays so that the serializers, the set-data conversions
    ''' and Adjustment can call into each slot without a null check.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Dim i As Integer
        For i = 0 To m_CtrlInputs.Length - 1
            m_CtrlInputs(i) = New CCtrlInput
        Next
        For i = 0 To m_CtrlOutputs.Length - 1
            m_CtrlOutputs(i) = New CCtrlOutput
        Next
        'add cins each time instantiate CMaster module
        For i = 0 To m_CtrlInputs.Length - 1
            m_CtrlInputs(i) = New CCtrlInput
        Next
        For i = 0 To m_ExtCtrlInputs.Length - 1
            m_ExtCtrlInputs(i) = New CCtrlInput
        Next
        For i = 0 To m_Scenes.Length - 1
            m_Scenes(i) = New CScene
        Next
        For i = 0 To m_OutputChSW.Length - 1
            m_OutputChSW(i) = New CSwValue
        Next
        For i = 0 To m_PagingEvents.Length - 1
            m_PagingEvents(i) = New CPagingEvent
        Next
        For i = 0 To m_PagingCouts.Length - 1
            m_PagingCouts(i) = New CPagingCout
        Next
    End Sub
    '! ロット番号
    Public Property SlotNo() As UInt16 Implements IModule.SlotNo
        Get
            Return m_SlotNo
        End Get
        Set(ByVal value As UInt16)
            m_SlotNo = value
        End Set
    End Property
    '! データサイズ
    Public Property Size() As UInt16 Implements IModule.Size
        Get
            Return m_Size
        End Get
        Set(ByVal value As UInt16)
            m_Size = value
        End Set
    End Property
    '! データバージョン
    Public Property Version() As String Implements IModule.Version
        Get
            Return m_Version
        End Get
        Set(ByVal value As String)
            m_Version = value
        End Set
    End Property
    '! APIモードスイッチ
    Public Property APIMode() As Byte Implements IModule.APIMode
        Get
            Return m_APIMode
        End Get
        Set(ByVal value As Byte)
            m_APIMode = value
        End Set
    End Property
    '! 電源 ステータス : 通常（0）   スタンバイ（1）
    Public Property PowerStat() As Byte Implements IModule.PowerStat
        Get
            Return m_PowerStat
        End Get
        Set(ByVal value As Byte)
            m_PowerStat = value
        End Set
    End Property
    Public Property MainUnitNo() As Byte
        Get
            Return m_MainUnitNo
        End Get
        Set(ByVal value As Byte)
            m_MainUnitNo = value
        End Set
    End Property
    'モジュール構成 : 各スロットに格納されているモジュール種
    Default Public Property Modules(ByVal idx As Integer) As Byte
        Get
            If (idx >= 0 And idx < m_Modules.Length) Then
                Return m_Modules(idx)
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Byte)
            If (idx >= 0 And idx < m_Modules.Length) Then
                m_Modules(idx) = value
            End If
        End Set
    End Property
    'リモコン接続ジャック1
    Public Property RemoteVolume1() As CRemoteVolume
        Get
            Return m_RemoteVolume1
        End Get
        Set(ByVal value As CRemoteVolume)
            m_RemoteVolume1 = value
        End Set
    End Property
    'リモコン接続ジャック2
    Public Property RemoteVolume2() As CRemoteVolume
        Get
            Return m_RemoteVolume2
        End Get
        Set(ByVal value As CRemoteVolume)
            m_RemoteVolume2 = value
        End Set
    End Property
    '! キーロック情報
    Public Property Protect() As Global.A9000M2.CProtect
        Get
            Return m_Protect
        End Get
        Set(ByVal value As Global.A9000M2.CProtect)
            m_Protect = value
        End Set
    End Property
    'RS232C : NoUse
    Public ReadOnly Property RS232C() As Byte
        Get
            Return m_RS232C
        End Get
    End Property
    'ボーレート
    Public Property Boarate() As Byte
        Get
            Return m_Boarate
        End Get
        Set(ByVal value As Byte)
            m_Boarate = value
        End Set
    End Property
    ''' <summary>
    ''' An index outside 0–7 reads as an empty string and ignores writes. Names that were never set
    ''' stay Nothing, and ToByteArray turns Nothing into seven zero bytes.
    ''' </summary>
    Public Property InputChNames(ByVal idx As Integer) As String
        Get
            If (idx >= 0 And idx < m_InputChNames.Length) Then
                Return m_InputChNames(idx)
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            If (idx >= 0 And idx < m_InputChNames.Length) Then
                m_InputChNames(idx) = value
            End If
        End Set
    End Property
    Public Property OutputChNames(ByVal idx As Integer) As String
        Get
            If (idx >= 0 And idx < m_OutputChNames.Length) Then
                Return m_OutputChNames(idx)
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            If (idx >= 0 And idx < m_OutputChNames.Length) Then
                m_OutputChNames(idx) = value
            End If
        End Set
    End Property
    Public Property ReleaseTime() As Byte
        Get
            Return m_ReleaseTime
        End Get
        Set(ByVal value As Byte)
            m_ReleaseTime = value
        End Set
    End Property
    Public Property AnalogMain() As Byte
        Get
            Return m_AnalogMain
        End Get
        Set(ByVal value As Byte)
            m_AnalogMain = value
        End Set
    End Property
    ''' <summary>
    ''' Returning Nothing from a Byte property yields 0, so an out-of-range index reads the same as
    ''' a stored 0.
    ''' </summary>
    Public Property AnalogModules(ByVal idx As Integer) As Byte
        Get
            If (idx >= 0 And idx < m_AnalogModules.Length) Then
                Return m_AnalogModules(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As Byte)
            If (idx >= 0 And idx < m_AnalogModules.Length) Then
                m_AnalogModules(idx) = value
            End If
        End Set
    End Property
    Public Property ANCMonitor() As Byte
        Get
            Return m_ANCMonitor
        End Get
        Set(ByVal value As Byte)
            m_ANCMonitor = value
        End Set
    End Property
    Public Property SWInputPin() As Byte
        Get
            Return m_SWInputPin
        End Get
        Set(ByVal value As Byte)
            m_SWInputPin = value
        End Set
    End Property
    Public Property MonSWPinLink() As Byte
        Get
            Return m_MonSWPinLink
        End Get
        Set(ByVal value As Byte)
            m_MonSWPinLink = value
        End Set
    End Property
    Public Property MonSWPinLinkPins(ByVal idx As Integer) As Byte
        Get
            If (idx >= 0 And idx < m_MonSWPinLinkPins.Length) Then
                Return m_MonSWPinLinkPins(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As Byte)
            If (idx >= 0 And idx < m_MonSWPinLinkPins.Length) Then
                m_MonSWPinLinkPins(idx) = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Hands out the live object, not a copy, so changes made through it affect what is serialized.
    ''' An out-of-range index returns Nothing.
    ''' </summary>
    Public Property CtrlInputs(ByVal idx As Integer) As CCtrlInput
        Get
            If (idx >= 0 And idx < m_CtrlInputs.Length) Then
                Return m_CtrlInputs(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As CCtrlInput)
            If (idx >= 0 And idx < m_CtrlInputs.Length) Then
                m_CtrlInputs(idx) = value
            End If
        End Set
    End Property
    Public Property CtrlOutputs(ByVal idx As Integer) As CCtrlOutput
        Get
            If (idx >= 0 And idx < m_CtrlOutputs.Length) Then
                Return m_CtrlOutputs(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As CCtrlOutput)
            If (idx >= 0 And idx < m_CtrlOutputs.Length) Then
                m_CtrlOutputs(idx) = value
            End If
        End Set
    End Property
    Public Property PowerOnLoad() As Byte
        Get
            Return m_PowerOnLoad
        End Get
        Set(ByVal value As Byte)
            m_PowerOnLoad = value
        End Set
    End Property
    Public Property Attenation(ByVal idx As Integer) As Byte
        Get
            Return m_Attenation
        End Get
        Set(ByVal value As Byte)
            m_Attenation = value
        End Set
    End Property
    Public Property PagingSW() As Byte
        Get
            Return m_PagingSW
        End Get
        Set(ByVal value As Byte)
            m_PagingSW = value
        End Set
    End Property
    Public Property SourceCh() As Byte
        Get
            Return m_SourceCh
        End Get
        Set(ByVal value As Byte)
            m_SourceCh = value
        End Set
    End Property
    Public Property TriggerKind() As Byte
        Get
            Return m_TriggerKind
        End Get
        Set(ByVal value As Byte)
            m_TriggerKind = value
        End Set
    End Property
    Public Property CInTriggers(ByVal idx As Integer) As Byte
        Get
            If (idx >= 0 And idx < m_CInTriggers.Length) Then
                Return m_CInTriggers(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As Byte)
            If (idx >= 0 And idx < m_CInTriggers.Length) Then
                m_CInTriggers(idx) = value
            End If
        End Set
    End Property
    Public Property LinkSW() As Byte
        Get
            Return m_LinkSW
        End Get
        Set(ByVal value As Byte)
            m_LinkSW = value
        End Set
    End Property
    Public Property LinkSetting() As Byte
        Get
            Return m_LinkSetting
        End Get
        Set(ByVal value As Byte)
            m_LinkSetting = value
        End Set
    End Property
    Public Property PagingBanSW() As Byte
        Get
            Return m_PagingBanSW
        End Get
        Set(ByVal value As Byte)
            m_PagingBanSW = value
        End Set
    End Property
    Public Property PagingBanCIns(ByVal idx As Integer) As Byte
        Get
            If (idx >= 0 And idx < m_PagingBanCIns.Length) Then
                Return m_PagingBanCIns(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As Byte)
            If (idx >= 0 And idx < m_PagingBanCIns.Length) Then
                m_PagingBanCIns(idx) = value
            End If
        End Set
    End Property
    Public Property StereoLinks(ByVal idx As Integer) As Byte
        Get
            If (idx >= 0 And idx < m_PagingBanCIns.Length) Then
                Return m_StereoLinks(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As Byte)
            If (idx >= 0 And idx < m_PagingBanCIns.Length) Then
                m_StereoLinks(idx) = value
            End If
        End Set
    End Property
    Public Property ExtCtrlInputs(ByVal idx As Integer) As CCtrlInput
        Get
            If (idx >= 0 And idx < m_ExtCtrlInputs.Length) Then
                Return m_ExtCtrlInputs(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As CCtrlInput)
            If (idx >= 0 And idx < m_ExtCtrlInputs.Length) Then
                m_ExtCtrlInputs(idx) = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' There is no guard here, so idx must lie in 0–31; any other value raises
    ''' IndexOutOfRangeException. A Nothing assigned here would make ToByteArray and Adjustment fail
    ''' on that slot.
    ''' </summary>
    Public Property Scenes(ByVal idx As Integer) As CScene
        Get
            Return m_Scenes(idx)
        End Get
        Set(ByVal value As CScene)
            m_Scenes(idx) = value
        End Set
    End Property
    Public Property LastScene() As CScene
        Get
            Return m_LastScene
        End Get
        Set(ByVal value As CScene)
            m_LastScene = value
        End Set
    End Property
    Public Property MixerApl() As Byte
        Get
            Return m_MixerApl
        End Get
        Set(ByVal value As Byte)
            m_MixerApl = value
        End Set
    End Property
    Public Property Priority() As Byte
        Get
            Return m_Priority
        End Get
        Set(ByVal value As Byte)
            m_Priority = value
        End Set
    End Property
    Public Property InputChPriorites(ByVal idx As Integer) As Byte
        Get
            If (idx >= 0 And idx < m_InputChPriorites.Length) Then
                Return m_InputChPriorites(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As Byte)
            If (idx >= 0 And idx < m_InputChPriorites.Length) Then
                m_InputChPriorites(idx) = value
            End If
        End Set
    End Property
    Public Property InputChDucker(ByVal idx As Integer) As Byte
        Get
            If (idx >= 0 And idx < m_InputChDucker.Length) Then
                Return m_InputChDucker(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As Byte)
            If (idx >= 0 And idx < m_InputChDucker.Length) Then
                m_InputChDucker(idx) = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Both indices are checked: idx1 must be in 0–7 and idx2 in 0–9, otherwise the read gives 0
    ''' and the write is ignored.
    ''' </summary>
    Public Property InputChComs(ByVal idx1 As Integer, ByVal idx2 As Integer) As Byte
        Get
            If (idx1 >= 0 And idx1 < m_InputChComs.GetLength(0) And idx2 >= 0 And idx2 < m_InputChComs.GetLength(1)) Then
                Return m_InputChComs(idx1, idx2)
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Byte)
            If (idx1 >= 0 And idx1 < m_InputChComs.GetLength(0) And idx2 >= 0 And idx2 < m_InputChComs.GetLength(1)) Then
                m_InputChComs(idx1, idx2) = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Each entry holds a switch and a value. ToSetData copies back only the value.
    ''' </summary>
    Public Property OutputChSW(ByVal idx As Integer) As CSwValue
        Get
            If (idx >= 0 And idx < m_OutputChSW.Length) Then
                Return m_OutputChSW(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As CSwValue)
            If (idx >= 0 And idx < m_OutputChSW.Length) Then
                m_OutputChSW(idx) = value
            End If
        End Set
    End Property
    Public Property PagingTime() As Byte
        Get
            Return m_PagingTime
        End Get
        Set(ByVal value As Byte)
            m_PagingTime = value
        End Set
    End Property
    Public Property PagingMode() As Byte
        Get
            Return m_PagingMode
        End Get
        Set(ByVal value As Byte)
            m_PagingMode = value
        End Set
    End Property
    Public Property PagingEvents(ByVal idx As Integer) As CPagingEvent
        Get
            If (idx >= 0 And idx < m_PagingEvents.Length) Then
                Return m_PagingEvents(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As CPagingEvent)
            If (idx >= 0 And idx < m_PagingEvents.Length) Then
                m_PagingEvents(idx) = value
            End If
        End Set
    End Property
    Public Property PagingCouts(ByVal idx As Integer) As CPagingCout
        Get
            If (idx >= 0 And idx < m_PagingCouts.Length) Then
                Return m_PagingCouts(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As CPagingCout)
            If (idx >= 0 And idx < m_PagingCouts.Length) Then
                m_PagingCouts(idx) = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Builds the image by appending to an ArrayList in the exact order FromByteArray reads. Any
    ''' field added or moved must be changed at the same position in both methods, or every later
    ''' field will shift.
    ''' </summary>
    Public Overrides Function ToByteArray() As Byte() Implements IModule.ToByteArray
        Dim str As Byte()
        Dim res As New ArrayList

        ' GetByteData comes from CBaseData; the same helper family (SetByteData) decodes these
        ' bytes on read.
        res.AddRange(GetByteData(m_SlotNo))
        res.AddRange(GetByteData(m_Size))
        ' Always takes the first 16 characters, so the field is exactly 16 bytes. A version string
        ' shorter than 16 characters makes this call throw instead of padding.
        res.AddRange(Encoding.ASCII.GetBytes(m_Version, 0, 16))
        res.Add(m_APIMode)
        res.Add(m_PowerStat)
        res.Add(m_MainUnitNo)

        ' Appends the eight slot codes as raw bytes. The other fixed byte arrays below work the
        ' same way, so their declared sizes set the image layout.
        res.AddRange(m_Modules)
        res.AddRange(m_RemoteVolume1.ToByteArray)
        res.AddRange(m_RemoteVolume2.ToByteArray)
        res.AddRange(m_Protect.ToByteArray)
        res.Add(m_RS232C)
        res.Add(m_Boarate)

        'input names 
        For i As Integer = 0 To m_InputChNames.Length - 1
            ' A Nothing name becomes an array of seven zero bytes once ReDim Preserve runs below.
            If (m_InputChNames(i) IsNot Nothing) Then
                str = Encoding.ASCII.GetBytes(m_InputChNames(i))
            Else
                str = Nothing
            End If
            ' Forces each name to exactly 7 bytes. For example, a 2-character name gives its 2
            ' bytes followed by 5 zeros, and a 9-character name keeps only its first 7 bytes.
            ReDim Preserve str(6)
            res.AddRange(str)
        Next
        'output names 
        For i As Integer = 0 To m_OutputChNames.Length - 1
            If (m_OutputChNames(i) IsNot Nothing) Then
                str = Encoding.ASCII.GetBytes(m_OutputChNames(i))
            Else
                str = Nothing
            End If
            ReDim Preserve str(6)
            res.AddRange(str)
        Next
        res.Add(m_ReleaseTime)
        res.Add(m_AnalogMain)
        res.AddRange(m_AnalogModules)
        res.Add(m_ANCMonitor)
        res.Add(m_SWInputPin)
        res.Add(m_MonSWPinLink)
        res.AddRange(m_MonSWPinLinkPins)

        ' Each nested object writes its own length, so the offset of every later field depends on
        ' those sizes.
        For i As Integer = 0 To m_CtrlInputs.Length - 1
            res.AddRange(m_CtrlInputs(i).ToByteArray)
        Next
        For i As Integer = 0 To m_CtrlOutputs.Length - 1
            res.AddRange(m_CtrlOutputs(i).ToByteArray)
        Next

        res.Add(m_PowerOnLoad)
        ' A single byte, even though the Attenation property takes an index.
        res.Add(m_Attenation)

        res.Add(m_PagingSW)
        res.Add(m_SourceCh)
        res.Add(m_TriggerKind)
        res.AddRange(m_CInTriggers)
        res.Add(m_LinkSW)
        res.Add(m_LinkSetting)
        res.Add(m_PagingBanSW)
        res.AddRange(m_PagingBanCIns)

        res.AddRange(m_StereoLinks)

        For i As Integer = 0 To m_ExtCtrlInputs.Length - 1
            res.AddRange(m_ExtCtrlInputs(i).ToByteArray)
        Next

        For i As Integer = 0 To m_Scenes.Length - 1
            res.AddRange(m_Scenes(i).ToByteArray)
        Next
        res.AddRange(m_LastScene.ToByteArray)
        res.Add(m_MixerApl)
        res.Add(m_Priority)
        res.AddRange(m_InputChPriorites)
        res.AddRange(m_InputChDucker)
        ' Writes the grid row by row: cell (i, k) lands at offset i*10 + k inside this 80-byte
        ' block, so cell (1, 0) is the eleventh byte.
        For i As Integer = 0 To m_InputChComs.GetLength(0) - 1
            For k As Integer = 0 To m_InputChComs.GetLength(1) - 1
                res.Add(m_InputChComs(i, k))
            Next
        Next

        For i As Integer = 0 To m_OutputChSW.Length - 1
            res.AddRange(m_OutputChSW(i).ToByteArray)
        Next
        res.Add(m_PagingTime)
        res.Add(m_PagingMode)
        For i As Integer = 0 To m_PagingEvents.Length - 1
            res.AddRange(m_PagingEvents(i).ToByteArray)
        Next
        For i As Integer = 0 To m_PagingCouts.Length - 1
            res.AddRange(m_PagingCouts(i).ToByteArray)
        Next
        ' Trailing reserved bytes, always zero here, which keep the image length fixed.
        res.AddRange(m_Dummy)

        ' Every element added must be a Byte. ToArray with the Byte type copies into a typed array
        ' and throws InvalidCastException if any element has another type.
        Return res.ToArray(GetType(Byte))
    End Function

    ''' <summary>
    ''' Mirrors ToByteArray field by field. pos is passed by reference and moved past each field, so
    ''' on return it points just after this block and the caller can go on reading there.
    ''' </summary>
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer) Implements IModule.FromByteArray
        SetByteData(m_SlotNo, datas, pos)
        SetByteData(m_Size, datas, pos)
        ' Reads the same 16-byte width that ToByteArray writes.
        SetByteData(m_Version, datas, pos, 16)
        SetByteData(m_APIMode, datas, pos)
        SetByteData(m_PowerStat, datas, pos)
        SetByteData(m_MainUnitNo, datas, pos)
        ' The array overloads fill the existing array, so the number of bytes consumed equals its
        ' declared size, here 8.
        SetByteData(m_Modules, datas, pos)
        m_RemoteVolume1.FromByteArray(datas, pos)
        m_RemoteVolume2.FromByteArray(datas, pos)
        m_Protect.FromByteArray(datas, pos)
        SetByteData(m_RS232C, datas, pos)
        'ボーレート 0:4800、1:9600 
        SetByteData(m_Boarate, datas, pos)
        'input names 
        For i As Integer = 0 To m_InputChNames.Length - 1
            ' Each name uses a fixed 7-byte width, matching the padding in ToByteArray.
            SetByteData(m_InputChNames(i), datas, pos, 7)
        Next
        'output names 
        For i As Integer = 0 To m_OutputChNames.Length - 1
            SetByteData(m_OutputChNames(i), datas, pos, 7)
        Next
        SetByteData(m_ReleaseTime, datas, pos)
        SetByteData(m_AnalogMain, datas, pos)
        SetByteData(m_AnalogModules, datas, pos)
        SetByteData(m_ANCMonitor, datas, pos)
        SetByteData(m_SWInputPin, datas, pos)
        SetByteData(m_MonSWPinLink, datas, pos)
        SetByteData(m_MonSWPinLinkPins, datas, pos)

        For i As Integer = 0 To m_CtrlInputs.Length - 1
            m_CtrlInputs(i).FromByteArray(datas, pos)
        Next
        For i As Integer = 0 To m_CtrlOutputs.Length - 1
            m_CtrlOutputs(i).FromByteArray(datas, pos)
        Next

        SetByteData(m_PowerOnLoad, datas, pos)
        SetByteData(m_Attenation, datas, pos)
        SetByteData(m_PagingSW, datas, pos)
        SetByteData(m_SourceCh, datas, pos)
        SetByteData(m_TriggerKind, datas, pos)
        SetByteData(m_CInTriggers, datas, pos)
        SetByteData(m_LinkSW, datas, pos)
        SetByteData(m_LinkSetting, datas, pos)
        SetByteData(m_PagingBanSW, datas, pos)
        SetByteData(m_PagingBanCIns, datas, pos)
        SetByteData(m_StereoLinks, datas, pos)

        For i As Integer = 0 To m_ExtCtrlInputs.Length - 1
            m_ExtCtrlInputs(i).FromByteArray(datas, pos)
        Next

        For i As Integer = 0 To m_Scenes.Length - 1
            m_Scenes(i).FromByteArray(datas, pos)
        Next
        m_LastScene.FromByteArray(datas, pos)
        SetByteData(m_MixerApl, datas, pos)
        SetByteData(m_Priority, datas, pos)
        SetByteData(m_InputChPriorites, datas, pos)
        SetByteData(m_InputChDucker, datas, pos)
        ' Reads the grid row by row, in the same order ToByteArray writes it.
        For i As Integer = 0 To m_InputChComs.GetLength(0) - 1
            For k As Integer = 0 To m_InputChComs.GetLength(1) - 1
                SetByteData(m_InputChComs(i, k), datas, pos)
            Next
        Next
        For i As Integer = 0 To m_OutputChSW.Length - 1
            m_OutputChSW(i).FromByteArray(datas, pos)
        Next
        SetByteData(m_PagingTime, datas, pos)
        SetByteData(m_PagingMode, datas, pos)
        For i As Integer = 0 To m_PagingEvents.Length - 1
            m_PagingEvents(i).FromByteArray(datas, pos)
        Next
        For i As Integer = 0 To m_PagingCouts.Length - 1
            m_PagingCouts(i).FromByteArray(datas, pos)
        Next
        ' Moves the cursor past the reserved bytes without reading them, so m_Dummy keeps its
        ' zeros.
        pos += m_Dummy.Length
    End Sub
#Region "set"
    ''' <summary>
    ''' Fills every field from the settings model, except SlotNo and Size, which keep their current
    ''' values. Several bytes are forced to fixed values rather than taken from src.
    ''' </summary>
    Public Sub FromSetData(ByRef src As ClassSetData) Implements IModule.FromSetData
        m_Version = ModuleCommon.A9000_IDENTIFIER
        m_APIMode = 0
        m_PowerStat = 0
        m_MainUnitNo = 0
        For i As Integer = 0 To 7
            ' Maps each settings slot kind to a module code. For example, kind 5 gives 1 and kind
            ' 2 gives 14 (&H8 + 6). Kinds 3 and 7 both give 16, and any unlisted kind gives 17.
            Select Case src.Item(i)
                Case 5
                    m_Modules(i) = 1
                Case 0
                    m_Modules(i) = 2
                Case 2
                    m_Modules(i) = &H8 + 6
                Case 4 ' A9000BUS
                    m_Modules(i) = 4
                Case 1
                    m_Modules(i) = 7
                Case 6
                    m_Modules(i) = 15
                Case 3
                    m_Modules(i) = 16
                Case 7
                    m_Modules(i) = 16
                Case Else
                    m_Modules(i) = 17
            End Select
        Next
        'リモコン接続ジャック1
        m_RemoteVolume1.FromSetData(src.Remotes(0))
        'リモコン接続ジャック2
        m_RemoteVolume2.FromSetData(src.Remotes(1))
        '! キーロック情報
        m_Protect.FromSetData(src.Keylock)
        'RS232C : NoUse
        m_RS232C = 1

        'ボーレート
        m_Boarate = CByte(src.Comm.Baudrate)

        ' Copies names in full. Truncation to 7 bytes happens only when ToByteArray serializes
        ' them.
        For j As Integer = 0 To 7
            m_InputChNames(j) = src.Inputs.Name(j)
        Next
        'output names 
        For j As Integer = 0 To 7
            m_OutputChNames(j) = src.Outputs.Name(j)
        Next
        m_ReleaseTime = CByte(src.Inputs.VoxReleaseTime)

        m_AnalogMain = 0 '必ず０

        ' Records which slots were kind 3, because kinds 3 and 7 both became code 16 above. This
        ' flag is the only thing that lets ToSetData restore the original kind.
        For i As Integer = 0 To 7
            If (src.Item(i) = 3) Then
                m_AnalogModules(i) = 1
            Else
                m_AnalogModules(i) = 0
            End If
        Next

        m_ANCMonitor = 0
        m_SWInputPin = 0
        m_MonSWPinLink = 0

        For i As Integer = 0 To 3
            m_MonSWPinLinkPins(i) = 0
        Next

        For i As Integer = 0 To m_CtrlInputs.Length - 1

            ' Each control input receives its index and the shared event list in addition to its
            ' own settings entry.
            m_CtrlInputs(i).FromSetData(src.Cins.Item(i), i, src.Events)
        Next
        For i As Integer = 0 To m_CtrlOutputs.Length - 1
            m_CtrlOutputs(i).FromSetData(src.Couts.Item(i))
        Next

        m_PowerOnLoad = CByte(src.Scenes.PowerOn)
        m_Attenation = CByte(src.Inputs.NomAttenuation)
        m_PagingSW = ToByte(src.Paging.OnOff)
        m_SourceCh = CByte(src.Paging.Input)
        m_TriggerKind = CByte(src.Paging.Trigger)

        ' Copies four trigger bytes by index from the paging settings.
        For i As Integer = 0 To 3
            m_CInTriggers(i) = CByte(src.Paging(i))
        Next
        '２つの設定について
        'スタック内部では１つの設定で統合（最終的にはZP-M73/72側の設定値に）
        'リンクしない＝＝０でSetにもReadにも対応
        If (src.Paging.SyncOut = enumSYNCOUT.OFF) Then
            ' When SyncOut is OFF, both bytes are 0. Otherwise m_LinkSW is 1 and m_LinkSetting
            ' holds the SyncOut value.
            m_LinkSW = 0
            m_LinkSetting = 0
        Else
            m_LinkSW = 1
            m_LinkSetting = CByte(src.Paging.SyncOut)
        End If

        m_PagingBanSW = CType(src.Paging.Disable, Byte) '{"する","しない"}


        For i As Integer = 0 To 7
            m_PagingBanCIns(i) = CByte(src.Paging.Output(i))
        Next


        ' i = 0–3 gives musicIdx 0, 2, 4 and 6, which are input channels. i = 4–7 gives 8 to 14,
        ' and subtracting 8 turns these into output channels 0, 2, 4 and 6. Only the first channel
        ' of each pair is read.
        For i As Integer = 0 To 7
            Dim musicIdx As Integer = (i * 2)
            If (musicIdx < 7) Then
                m_StereoLinks(i) = ToByte(src.Inputs.StereoLink(musicIdx))
            Else
                musicIdx -= 8
                m_StereoLinks(i) = ToByte(src.Outputs.StereoLink(musicIdx))
            End If
        Next

        For i As Integer = 0 To m_ExtCtrlInputs.Length - 1
            ' External inputs come from the ZmCins list, one for each of the 12 entries, together
            ' with the shared event list.
            m_ExtCtrlInputs(i).FromSetDataZm(src.Remotes.ZmCins.Item(i), i, src.Events)
        Next

        For i As Integer = 0 To m_Scenes.Length - 1
            ' Each scene reads its own data out of the whole settings object using its index.
            m_Scenes(i).FromSetData(src, i)
        Next
        m_LastScene.FromSetData(src)

        ' Forced to 0 here, and ToSetData never writes it back.
        m_MixerApl = 0
        m_Priority = CByte(src.Inputs.PriorityLevel)
        For i As Integer = 0 To 7
            ' Per-input priorities come from src.Pagings(0..7), not from src.Inputs.
            m_InputChPriorites(i) = CByte(src.Pagings(i))
        Next
        For i As Integer = 0 To 7
            m_InputChDucker(i) = CByte(src.Inputs.Item(i).Ducker.Depth)
        Next

        ' The whole 8 by 10 grid is cleared and is not filled from src.
        For i As Integer = 0 To 7
            For k As Integer = 0 To 9
                m_InputChComs(i, k) = 0
            Next
        Next

        ' The switch is always set to 1, and only the level is taken from the settings.
        For i As Integer = 0 To 7
            m_OutputChSW(i).SW = 1
            m_OutputChSW(i).Value = CByte(src.Pagings.Outputs.Item(i).Volume.Level)
        Next
        m_PagingTime = CByte(src.Pagings.Common.ZpModulePaging.PagingTime)
        m_PagingMode = CByte(src.Pagings.Common.ZpModulePaging.PagingMode)
        ' Paging events receive the whole settings object and an index. Paging control outputs
        ' take the matching entry from src.Events.
        For i As Integer = 0 To m_PagingEvents.Length - 1
            m_PagingEvents(i).FromSetData(src, i)
        Next
        For i As Integer = 0 To m_PagingCouts.Length - 1
            m_PagingCouts(i).FromSetData(src.Events.Item(i))
        Next
    End Sub
    ''' <summary>
    ''' Fills the settings model from this unit's fields. Slot kinds are decided before
    ''' DevelopSlotSetModule runs, and SettingVersion is set first so that ToSetDataPaging can read
    ''' it afterwards.
    ''' </summary>
    Public Sub ToSetData(ByRef dest As ClassSetData) Implements IModule.ToSetData
        ' SettingVersion becomes 0 only when the stored version text contains "9000M2_V1"; every
        ' other version gives 1.
        dest.SettingVersion = 1
        If (m_Version.Contains("9000M2_V1")) Then
            dest.SettingVersion = 0
        End If
        For i As Integer = 0 To 7
            ' This mapping reverses the one in FromSetData, but not exactly. Code 0, the default
            ' for an empty slot, becomes kind 8, and codes 3 and 14 both become kind 2. Code 16
            ' becomes kind 3 for now and may be changed below.
            Select Case m_Modules(i)
                Case 0
                    dest.Item(i) = 8
                Case 1
                    dest.Item(i) = 5
                Case 2
                    dest.Item(i) = 0
                Case 3
                    dest.Item(i) = 2
                Case 4
                    dest.Item(i) = 4
                Case 7
                    dest.Item(i) = 1
                Case &H8 + 6
                    dest.Item(i) = 2
                Case 15
                    dest.Item(i) = 6
                Case 16
                    dest.Item(i) = 3
                Case Else
                    dest.Item(i) = 7
            End Select
        Next
        dest.SubMode = 0

        'リモコン接続ジャック1
        m_RemoteVolume1.ToSetData(dest.Remotes(0))
        'リモコン接続ジャック2
        m_RemoteVolume2.ToSetData(dest.Remotes(1))

        ' Called only after both remote jacks have been written into dest.Remotes.
        dest.DevelopRemoteSetModule()

        '! キーロック情報
        m_Protect.ToSetData(dest.Keylock)


        'ボーレート 0:4800、1:9600 

        dest.Comm.Baudrate = m_Boarate

        'input names 
        For j As Integer = 0 To 7
            dest.Inputs.Name(j) = m_InputChNames(j)
        Next
        'output names 
        For j As Integer = 0 To 7
            dest.Outputs.Name(j) = m_OutputChNames(j)
        Next

        dest.Inputs.VoxReleaseTime = m_ReleaseTime

        ' Completes the code-16 case. For example, a slot with code 16 and an analog flag of 1
        ' stays kind 3, while code 16 with flag 0 becomes kind 7, which matches the two kinds that
        ' FromSetData merged.
        For i As Integer = 0 To 7
            If (dest.Item(i) = 3) Then
                Select Case m_AnalogModules(i)
                    Case 1
                        dest.Item(i) = 3
                    Case Else
                        dest.Item(i) = 7
                End Select
            End If
        Next
        ' Runs after all eight slot kinds are final and SubMode is set to 0.
        dest.DevelopSlotSetModule()

        '! Cin関連
        For i As Integer = 0 To 3
            m_CtrlInputs(i).ToSetData(dest.Cins.Item(i))
        Next
        '! Cout関連
        For i As Integer = 0 To 3
            m_CtrlOutputs(i).ToSetData(dest.Couts.Item(i))
        Next

        'Scene
        dest.Scenes.PowerOn = m_PowerOnLoad

        'Paging
        dest.Inputs.NomAttenuation = m_Attenation
        ' Any nonzero byte counts as on. The same rule applies to Disable below.
        dest.Paging.OnOff = Not (m_PagingSW = 0)
        dest.Paging.Input = m_SourceCh
        dest.Paging.Trigger = m_TriggerKind
        For i As Integer = 0 To 3
            dest.Paging(i) = m_CInTriggers(i)
        Next
        ' When m_LinkSW is 0, SyncOut becomes OFF and m_LinkSetting is ignored.
        If (m_LinkSW = 0) Then
            dest.Paging.SyncOut = enumSYNCOUT.OFF
        Else
            dest.Paging.SyncOut = m_LinkSetting
        End If
        dest.Paging.Disable = Not (m_PagingBanSW = 0)

        For i As Integer = 0 To 7
            dest.Paging.Output(i) = m_PagingBanCIns(i)
        Next

        ' Uses the same index scheme as FromSetData but sets both channels of each pair. For
        ' example, i = 5 gives musicIdx 10 - 8 = 2, so outputs 2 and 3 both receive link byte 5.
        For i As Integer = 0 To 7
            Dim musicIdx As Integer = (i * 2)
            If (musicIdx < 7) Then
                dest.Inputs.StereoLink(musicIdx + 0) = (m_StereoLinks(i) <> 0)
                dest.Inputs.StereoLink(musicIdx + 1) = (m_StereoLinks(i) <> 0)
            Else
                musicIdx -= 8
                dest.Outputs.StereoLink(musicIdx + 0) = (m_StereoLinks(i) <> 0)
                dest.Outputs.StereoLink(musicIdx + 1) = (m_StereoLinks(i) <> 0)
            End If

        Next
        ' The fixed counts 12 and 31 below match the array sizes declared above.
        For i As Integer = 0 To 11
            m_ExtCtrlInputs(i).ToSetData(dest.Remotes.ZmCins.Item(i))
        Next

        For i As Integer = 0 To 31
            m_Scenes(i).ToSetData(dest.Scenes, i)
        Next
        m_LastScene.ToSetData(dest)
        ' The InputChComs grid, MixerApl and the OutputChSW switches are not copied back to dest.
        dest.Inputs.PriorityLevel = m_Priority

        For i As Integer = 0 To 7
            dest.Pagings(i) = m_InputChPriorites(i)
        Next

        For i As Integer = 0 To 7
            dest.Inputs.Item(i).Ducker.Depth = m_InputChDucker(i)
        Next
        ' Only the level is restored, and the switch byte is dropped.
        For i As Integer = 0 To 7
            dest.Pagings.Outputs.Item(i).Volume.Level = m_OutputChSW(i).Value
        Next
        dest.Pagings.Common.ZpModulePaging.PagingTime = m_PagingTime
        dest.Pagings.Common.ZpModulePaging.PagingMode = m_PagingMode
    End Sub
    ''' <summary>
    ''' Writes the paging events, and the paging control outputs only when dest.SettingVersion is 1.
    ''' Because ToSetData sets that version, it must be called on dest before this method.
    ''' </summary>
    Public Sub ToSetDataPaging(ByRef dest As ClassSetData)

        For i As Integer = 0 To m_PagingEvents.Length - 1
            m_PagingEvents(i).ToSetData(dest, i)
        Next
        If (dest.SettingVersion = 1) Then
            For i As Integer = 0 To 31
                m_PagingCouts(i).ToSetData(dest.Events.Item(i))
            Next
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Passes the call to each nested object in turn. The plain byte fields of this class are left
    ''' unchanged.
    ''' </summary>
    Public Sub Adjustment() Implements IModule.Adjustment
        m_RemoteVolume1.Adjustment()
        m_RemoteVolume2.Adjustment()
        m_Protect.Adjustment()
        For i As Integer = 0 To 3
            m_CtrlInputs(i).Adjustment()
        Next
        For i As Integer = 0 To 3
            m_CtrlOutputs(i).Adjustment()
        Next
        For i As Integer = 0 To 11
            m_ExtCtrlInputs(i).Adjustment()
        Next
        For i As Integer = 0 To 31
            m_Scenes(i).Adjustment()
        Next
        m_LastScene.Adjustment()
        For i As Integer = 0 To 7
            m_OutputChSW(i).Adjustment()
        Next
        For i As Integer = 0 To 31
            m_PagingEvents(i).Adjustment()
        Next
        For i As Integer = 0 To 31
            m_PagingCouts(i).Adjustment()
        Next
    End Sub

End Class
