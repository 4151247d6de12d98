' Flattens a module's settings into one fixed-order byte image and rebuilds them from that image,
' and also converts them to and from the application's set-data objects. Each class writes its
' fields in ToByteArray and reads them back in FromByteArray in exactly the same order, so the two
' methods must be changed together. In FromByteArray a single position is passed by reference down
' the whole tree, so each nested record starts reading where the previous one stopped. CD001T is
' the outer record: it holds 32 CD001TScene entries plus a last scene, and hands each one the
' set-data it converts. COutputChParam, CEQ, CPagingEvent and CPagingCout are smaller records with
' their own byte layout and set-data mapping.
Imports System.Text


''' <summary>
''' Output-channel parameters laid out as five bytes, then ten CEQ records of three bytes each, then
''' five more bytes, which gives 5 + 30 + 5 = 40 bytes per instance.
''' </summary>
Public Class COutputChParam
  Inherits CBaseData


#Region "メンバー"
  Private m_ToneBass As Byte
  Private m_ToneTreble As Byte
  Private m_Loudness As Byte
  Private m_SpeakerPreset As Byte
  Private m_EQSW As Byte
  ''' <summary>
  ''' Declared with upper bound 9, so it holds ten bands (0 to 9); the constructor fills every slot,
  ''' and the serialization and set-data loops use each element without a null check.
  ''' </summary>
  Private m_EQs(9) As CEQ
  Private m_HighPassFilter As Byte
  Private m_LowPassFilter As Byte
  Private m_Compressor As Byte
  Private m_DelaySW As Byte
  Private m_DelayTime As Byte
#End Region


#Region "プロパティ"
  Public Property ToneBass() As Byte
    Get
      Return m_ToneBass
    End Get
    Set(ByVal Value As Byte)
      m_ToneBass = Value
    End Set
  End Property


  Public Property ToneTreble() As Byte
    Get
      Return m_ToneTreble
    End Get
    Set(ByVal Value As Byte)
      m_ToneTreble = Value
    End Set
  End Property


  Public Property Loudness() As Byte
    Get
      Return m_Loudness
    End Get
    Set(ByVal Value As Byte)
      m_Loudness = Value
    End Set
  End Property


  Public Property SpeakerPreset() As Byte
    Get
      Return m_SpeakerPreset
    End Get
    Set(ByVal Value As Byte)
      m_SpeakerPreset = Value
    End Set
  End Property


  Public Property EQSW() As Byte
    Get
      Return m_EQSW
    End Get
    Set(ByVal Value As Byte)
      m_EQSW = Value
    End Set
  End Property


  ''' <summary>
  ''' Default indexer: an index outside 0 to 9 returns Nothing on read and is ignored on write, so
  ''' callers must check for Nothing.
  ''' </summary>
  Default Public Property EQs(ByVal idx As Integer) As CEQ
    Get
      If idx >= 0 And idx < m_EQs.Length Then
        Return m_EQs(idx)
      Else
        Return Nothing
      End If
    End Get
    Set(ByVal Value As CEQ)
      If idx >= 0 And idx < m_EQs.Length Then
        m_EQs(idx) = Value
      End If
    End Set
  End Property


  Public Property HighPassFilter() As Byte
    Get
      Return m_HighPassFilter
    End Get
    Set(ByVal Value As Byte)
      m_HighPassFilter = Value
    End Set
  End Property


  Public Property LowPassFilter() As Byte
    Get
      Return m_LowPassFilter
    End Get
    Set(ByVal Value As Byte)
      m_LowPassFilter = Value
    End Set
  End Property


  Public Property Compressor() As Byte
    Get
      Return m_Compressor
    End Get
    Set(ByVal Value As Byte)
      m_Compressor = Value
    End Set
  End Property


  Public Property DelaySW() As Byte
    Get
      Return m_DelaySW
    End Get
    Set(ByVal Value As Byte)
      m_DelaySW = Value
    End Set
  End Property


  Public Property DelayTime() As Byte
    Get
      Return m_DelayTime
    End Get
    Set(ByVal Value As Byte)
      m_DelayTime = Value
    End Set
  End Property
#End Region


#Region "コンストラクタ"
  ''' <summary>
  ''' Creating all ten CEQ objects here is what lets ToByteArray, FromByteArray and FromSetData call
  ''' into each band directly.
  ''' </summary>
  Public Sub New()
    MyBase.New()

    For i As Integer = 0 To m_EQs.Length - 1
      m_EQs(i) = New CEQ
    Next i
  End Sub

#End Region


#Region "パブリックメソッド"
  ''' <summary>
  ''' The Add order is the wire layout, and FromByteArray reads in the same order;
  ''' ToArray(GetType(Byte)) works only because every element added is a Byte.
  ''' </summary>
  Public Overrides Function ToByteArray() As Byte()
    Dim lst As New ArrayList()
    lst.Add(m_ToneBass)
    lst.Add(m_ToneTreble)
    lst.Add(m_Loudness)
    lst.Add(m_SpeakerPreset)
    lst.Add(m_EQSW)
    For i As Integer = 0 To m_EQs.Length - 1
      lst.AddRange(m_EQs(i).ToByteArray())
    Next i
    lst.Add(m_HighPassFilter)
    lst.Add(m_LowPassFilter)
    lst.Add(m_Compressor)
    lst.Add(m_DelaySW)
    lst.Add(m_DelayTime)


    Return CType(lst.ToArray(GetType(Byte)), Byte())
  End Function


  ''' <summary>
  ''' pos is ByRef and is handed on to every read, including the ten nested CEQ reads, so after this
  ''' call it points just past the 40-byte block.
  ''' </summary>
  Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
    SetByteData(m_ToneBass, datas, pos)
    SetByteData(m_ToneTreble, datas, pos)
    SetByteData(m_Loudness, datas, pos)
    SetByteData(m_SpeakerPreset, datas, pos)
    SetByteData(m_EQSW, datas, pos)
    For i As Integer = 0 To m_EQs.Length - 1
      m_EQs(i).FromByteArray(datas, pos)
    Next i
    SetByteData(m_HighPassFilter, datas, pos)
    SetByteData(m_LowPassFilter, datas, pos)
    SetByteData(m_Compressor, datas, pos)
    SetByteData(m_DelaySW, datas, pos)
    SetByteData(m_DelayTime, datas, pos)
  End Sub


  ''' -------------------------------------------------------------------
  ''' <summary>
  '''   SetDataからデータ変換して取り込む</summary>
  ''' -------------------------------------------------------------------
  Public Sub FromSetData(ByRef src As ClassOutputData)
    ' Copies the set-data fields into bytes one group at a time; the ten EQ bands are walked with
    ' a fixed 0 to 9 loop that matches the size of m_EQs.
    Dim outputData As ClassOutputData = src


    '---------------------------------------------------------------
    'Tone
    '---------------------------------------------------------------
    m_ToneBass = CType(outputData.Tone.Bass, Byte)
    m_ToneTreble = CType(outputData.Tone.Treble, Byte)


    '---------------------------------------------------------------
    'Loudness
    '---------------------------------------------------------------
    m_Loudness = ToByte(outputData.Loudness.OnOff)


    '---------------------------------------------------------------
    'SpeakerPreset
    '---------------------------------------------------------------
    m_SpeakerPreset = CType(outputData.SpeakerEq, Byte)


    '---------------------------------------------------------------
    'EQ
    '---------------------------------------------------------------
    m_EQSW = ToByte(outputData.Eq.OnOff)


    ' Band j of the set-data EQ goes into m_EQs(j), which keeps the same band order in the byte
    ' image.
    For j As Integer = 0 To 9
      m_EQs(j).Gain = CType(outputData.Eq(j).Gain, Byte)
      m_EQs(j).Q = CType(outputData.Eq(j).Q, Byte)
      m_EQs(j).Freq = CType(outputData.Eq(j).Freq, Byte)
    Next j


    '---------------------------------------------------------------
    'Filter
    '---------------------------------------------------------------
    m_HighPassFilter = CType(outputData.Filter.Hpf, Byte)
    m_LowPassFilter = CType(outputData.Filter.Lpf, Byte)


    '---------------------------------------------------------------
    'Compressor
    '---------------------------------------------------------------
    m_Compressor = CType(outputData.Compressor.Depth, Byte)


    '---------------------------------------------------------------
    'Delay
    '41msは OFF
    '---------------------------------------------------------------
    If outputData.Delay.Time = enumDELAYTIME.OFF Then
      ' An OFF delay is stored as switch 0 with time 0, so the time byte has no meaning while the
      ' switch is 0.
      m_DelaySW = 0
      m_DelayTime = 0
    Else
      ' Any other delay value turns the switch on and stores that enum's numeric value as the time
      ' byte.
      m_DelaySW = 1
      m_DelayTime = CType(outputData.Delay.Time, Byte)
    End If

  End Sub


  ''' -------------------------------------------------------------------
  ''' <summary>
  '''   SetDataへデータ変換して渡す</summary>
  ''' -------------------------------------------------------------------
  Public Sub ToSetData(ByRef dest As ClassOutputData)
    ' The reverse of FromSetData: each stored byte is assigned back to the matching set-data
    ' field.
    Dim outputData As ClassOutputData = dest


    '---------------------------------------------------------------
    'Tone
    '---------------------------------------------------------------
    outputData.Tone.Bass = m_ToneBass
    outputData.Tone.Treble = m_ToneTreble


    '---------------------------------------------------------------
    'Loudness
    '---------------------------------------------------------------
    outputData.Loudness.OnOff = m_Loudness


    '---------------------------------------------------------------
    'SpeakerPreset
    '---------------------------------------------------------------
    outputData.SpeakerEq = m_SpeakerPreset


    '---------------------------------------------------------------
    'EQ
    '---------------------------------------------------------------
    outputData.Eq.OnOff = m_EQSW

    For j As Integer = 0 To 9
      outputData.Eq(j).Gain = m_EQs(j).Gain
      outputData.Eq(j).Q = m_EQs(j).Q
      outputData.Eq(j).Freq = m_EQs(j).Freq
    Next j

    '---------------------------------------------------------------
    'Filter
    '---------------------------------------------------------------
    outputData.Filter.Hpf = m_HighPassFilter
    outputData.Filter.Lpf = m_LowPassFilter


    '---------------------------------------------------------------
    'Compressor
    '---------------------------------------------------------------
    outputData.Compressor.Depth = m_Compressor


    '---------------------------------------------------------------
    'Delay
    '41msは OFF
    '---------------------------------------------------------------
    If m_DelaySW = 0 Then
      ' With the switch at 0 the stored time is ignored and OFF is written, so an OFF delay comes
      ' back as OFF after a round trip.
      outputData.Delay.Time = enumDELAYTIME.OFF
    Else
      outputData.Delay.Time = m_DelayTime
    End If


  End Sub


  ''' -------------------------------------------------------------------
  ''' <summary>
  '''   パラメータ値の調整</summary>
  ''' -------------------------------------------------------------------
  Public Sub Adjustment()
    '調整項目無
  End Sub

#End Region

End Class


''' <summary>
''' One EQ band stored as three bytes in the order gain, Q, frequency; ToByteArray and FromByteArray
''' share that order.
''' </summary>
Public Class CEQ
  Inherits CBaseData


#Region "メンバー"
  Private m_Gain As Byte
  Private m_Q As Byte
  Private m_Freq As Byte
#End Region


#Region "プロパティ"
  Public Property Gain() As Byte
    Get
      Return m_Gain
    End Get
    Set(ByVal Value As Byte)
      m_Gain = Value
    End Set
  End Property


  Public Property Q() As Byte
    Get
      Return m_Q
    End Get
    Set(ByVal Value As Byte)
      m_Q = Value
    End Set
  End Property


  Public Property Freq() As Byte
    Get
      Return m_Freq
    End Get
    Set(ByVal Value As Byte)
      m_Freq = Value
    End Set
  End Property
#End Region


#Region "パブリックメソッド"
  Public Overrides Function ToByteArray() As Byte()
    Dim lst As New ArrayList()
    lst.Add(m_Gain)
    lst.Add(m_Q)
    lst.Add(m_Freq)

    Return CType(lst.ToArray(GetType(Byte)), Byte())
  End Function


  Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
    SetByteData(m_Gain, datas, pos)
    SetByteData(m_Q, datas, pos)
    SetByteData(m_Freq, datas, pos)
  End Sub


  ''' -------------------------------------------------------------------
  ''' <summary>
  '''   パラメータ値の調整</summary>
  ''' -------------------------------------------------------------------
  Public Sub Adjustment()

  End Sub

#End Region

End Class


Public Class CPagingEvent
  Inherits CBaseData


#Region "定数"
  ''' <summary>
  ''' Trigger kinds stored in m_TriggerKind. FromSetData folds the set-data trigger code ranges into
  ''' these values plus two sub-numbers, and ToSetData rebuilds the code from them.
  ''' </summary>
  Public Const TRIGGER_NONE As Integer = 0     '無効（ボリュームウェイクアップ＆アサインスイッチでキャンセル不可）
  Public Const TRIGGER_VOX As Integer = 1      'VOX（ボリュームウェイクアップでキャンセル不可）
  Public Const TRIGGER_ZP As Integer = 2       'ZP（ボリュームウェイクアップ＆アサインスイッチでキャンセル可）
  Public Const TRIGGER_CIN As Integer = 3      'ZP-CIN（ボリュームウェイクアップ＆アサインスイッチ＆接点入力トリガーでキャンセル可）
  Public Const TRIGGER_ZM9001_ZM9002 As Integer = 4   'トリガースイッチ
  Public Const TRIGGER_ZM9011_ZM9014 As Integer = 5   'RM用スイッチ

#End Region

#Region "メンバー"
  Private m_Switch As Byte             'スイッチ状態
  Private m_SoundSource As Byte        'サウンドソース
  Private m_TriggerKind As Byte        'トリガー種別
  Private m_TriggerNo1 As Byte         '種別NO1
  Private m_TriggerNo2 As Byte         '種別NO2
  ''' <summary>
  ''' Eight assign-switch bytes, written as one block by AddRange and read as one block by the array
  ''' SetByteData call.
  ''' </summary>
  Private m_AssignSwitches(7) As Byte   'アサインスイッチ
  ''' <summary>
  ''' Both CSwValue objects are created when the field is initialized, so FromSetData can set their
  ''' SW and Value without creating them first.
  ''' </summary>
  Private m_COut As New CSwValue         'シンクロ出力
  Private m_BusyIn As New CSwValue       'Busyトリガー

#End Region

#Region "プロパティ"
  Public Property [Switch]() As Byte
    Get
      Return m_Switch
    End Get
    Set(ByVal Value As Byte)
      m_Switch = Value
    End Set
  End Property

  Public Property SoundSource() As Byte
    Get
      Return m_SoundSource
    End Get
    Set(ByVal Value As Byte)
      m_SoundSource = Value
    End Set
  End Property

  Public Property TriggerKind() As Byte
    Get
      Return m_TriggerKind
    End Get
    Set(ByVal Value As Byte)
      m_TriggerKind = Value
    End Set
  End Property

  Public Property TriggerNo1() As Byte
    Get
      Return m_TriggerNo1
    End Get
    Set(ByVal Value As Byte)
      m_TriggerNo1 = Value
    End Set
  End Property

  Public Property TriggerNo2() As Byte
    Get
      Return m_TriggerNo2
    End Get
    Set(ByVal Value As Byte)
      m_TriggerNo2 = Value
    End Set
  End Property

  ''' <summary>
  ''' An out-of-range index reads as 0 and writes nothing.
  ''' </summary>
  Default Public Property AssignSwitches(ByVal idx As Integer) As Byte
    Get
      If idx >= 0 And idx < m_AssignSwitches.Length Then
        Return m_AssignSwitches(idx)
      Else
        Return 0
      End If
    End Get
    Set(ByVal Value As Byte)
      If idx >= 0 And idx < m_AssignSwitches.Length Then
        m_AssignSwitches(idx) = Value
      End If
    End Set
  End Property

  Public Property COut() As CSwValue
    Get
      Return m_COut
    End Get
    Set(ByVal Value As CSwValue)
      m_COut = Value
    End Set
  End Property

  Public Property BusyIn() As CSwValue
    Get
      Return m_BusyIn
    End Get
    Set(ByVal Value As CSwValue)
      m_BusyIn = Value
    End Set
  End Property
#End Region

#Region "パブリックメソッド"

  ''' <summary>
  ''' Layout: switch, sound source, trigger kind, two trigger numbers, eight assign bytes, then the
  ''' COut bytes and the BusyIn bytes; FromByteArray reads the same sequence.
  ''' </summary>
  Public Overrides Function ToByteArray() As Byte()
    Dim lst As New ArrayList()

    lst.Add(m_Switch)
    lst.Add(m_SoundSource)
    lst.Add(m_TriggerKind)
    lst.Add(m_TriggerNo1)
    lst.Add(m_TriggerNo2)
    lst.AddRange(m_AssignSwitches)
    lst.AddRange(m_COut.ToByteArray)
    lst.AddRange(m_BusyIn.ToByteArray)

    Return CType(lst.ToArray(GetType(Byte)), Byte())
  End Function

  Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
    SetByteData(m_Switch, datas, pos)
    SetByteData(m_SoundSource, datas, pos)
    SetByteData(m_TriggerKind, datas, pos)
    SetByteData(m_TriggerNo1, datas, pos)
    SetByteData(m_TriggerNo2, datas, pos)
    SetByteData(m_AssignSwitches, datas, pos)
    m_COut.FromByteArray(datas, pos)
    m_BusyIn.FromByteArray(datas, pos)
  End Sub

  ''' ----------------------------------------------------------------------
  ''' <summary>
  '''    イベントスイッチデータからデータ変換して取り込む</summary>
  ''' ----------------------------------------------------------------------
  Public Sub FromSetData(ByRef src As ClassSetData, ByVal idx As Integer)


    ' Input 0 means the event is off. Every field is cleared and the method returns, so the
    ' trigger, sync and busy settings of an off event are not kept.
    If src.Events(idx).Input = 0 Then
      '----------------------------------
      'OFFの場合
      '----------------------------------
      m_Switch = 0
      ' Input is known to be 0 here, so the sound source byte becomes 0.
      m_SoundSource = CType(src.Events(idx).Input, Byte)
      m_TriggerKind = TRIGGER_NONE
      m_TriggerNo1 = 0
      m_TriggerNo2 = 0
      For i As Integer = 0 To 7
        m_AssignSwitches(i) = 0
      Next
      m_COut.SW = 0
      m_COut.Value = 0
      m_BusyIn.SW = 0
      m_BusyIn.Value = 0

      Exit Sub
    End If

    '----------------------------------
    'ONの場合
    '----------------------------------
    m_Switch = 1
    'サウンドソース
    'セットデータは0->OFF 1->1 2->2 3->3 4->1+2・・・・8->1+2+3+4+5+6+7+8
    '※OFFは除く
    'バイナリは00->1 01->2 02->1+2 ・・・0C->1+2+3+4+5+6+7+8
    'IDは0->1 1->2 2->1+2 ・・・11->1+2+3+4+5+6+7+8
    m_SoundSource = CType((src.Events(idx).Input - 1), Byte)


    'トリガー種別
    Dim zmIdx As Integer


    ' Set-data trigger codes map as follows: 0 to 3 are single kinds; 4 to 11 become ZP with
    ' sub-number 2 and the switch number in No2; 12 to 23 become CIN; 24 to 35 become ZM; 36 to
    ' 163 become RM. A code outside these ranges matches no case and leaves the trigger fields as
    ' they were.
    Select Case src.Events(idx).Trigger
      Case 0      '無効 VOL WakeUp & Assign Inhibit
        m_TriggerKind = TRIGGER_NONE
        m_TriggerNo1 = 0
        m_TriggerNo2 = 0

      Case 1      'VOX VOL WakeUp Inhibit
        m_TriggerKind = TRIGGER_VOX

        '接点No、閾値取得
        'ソースインデックス（０ベース）
        zmIdx = m_SoundSource

        '接点のON/OFF
        If src.Pagings.TriggerOnOff(zmIdx) = False Then
          ' For VOX, No1 records whether the Pagings trigger for this source is on (0 or 1) and
          ' No2 records its threshold. The source index is the 0-based sound source, so Input 3
          ' reads Pagings entry 2.
          m_TriggerNo1 = 0
        Else
          m_TriggerNo1 = 1
        End If
        '閾値
        m_TriggerNo2 = CType(src.Pagings.TriggerThreshold(zmIdx), Byte)


      ' Plain ZP has no sub-numbers; code 2 also forces the assign switches to 0 below.
      Case 2      'ZP VOL WakeUp & Assign Enable
        m_TriggerKind = TRIGGER_ZP
        m_TriggerNo1 = 0
        m_TriggerNo2 = 0


      ' Code 3 is stored as TRIGGER_ZP with No1 = 1, not as TRIGGER_CIN, and ToSetData's ZP branch
      ' turns No1 = 1 back into 3.
      Case 3      'ZP-CIN VOL WakeUp & Assign Enable & 接点入力
        m_TriggerKind = TRIGGER_ZP
        m_TriggerNo1 = 1
        m_TriggerNo2 = 0

      ' For example, code 7 gives kind ZP, No1 = 2 and No2 = 3; ToSetData adds 4 back to get 7.
      Case 4 To 11    'ZP-IN VOL WakeUp & Assign Enable & SW入力

        m_TriggerKind = TRIGGER_ZP
        m_TriggerNo1 = 2
        m_TriggerNo2 = CType((src.Events(idx).Trigger - 4), Byte)


      ' For example, code 15 gives kind CIN with No1 = 3; ToSetData adds 12 back.
      Case 12 To 23   'ZP-CIN VOL WakeUp & Assign Enable & 接点入力
        m_TriggerKind = TRIGGER_CIN
        m_TriggerNo1 = CType((src.Events(idx).Trigger - 12), Byte)
        m_TriggerNo2 = 0

      Case 24 To 35   'ZM9001 & ZM9002

        m_TriggerKind = TRIGGER_ZM9001_ZM9002
        ' Code minus 24 (0 to 11) is a combined contact index across the two remotes; GetZmNoSwNo
        ' splits it into the remote number and the switch offset. The Byte fields go into Integer
        ' ByRef parameters, so VB copies the results back with a conversion.
        GetZmNoSwNo(src, src.Events(idx).Trigger - 24, m_TriggerNo1, m_TriggerNo2)


      ' Writing the code as 36 + k * RM_SW_MAX + s, integer division gives the RM array index k
      ' and Mod gives the switch s. No1 stores RmId - 1 of RM k, which ToSetData searches for to
      ' recover k.
      Case 36 To 163  'RM用スイッチ

        '種別
        m_TriggerKind = TRIGGER_ZM9011_ZM9014
        'RM ID（０ベース）
        m_TriggerNo1 = CType((m_SetData.Rms(CType(Math.Floor((src.Events(idx).Trigger - 36) / RM_SW_MAX), Integer)).RmId - 1), Byte)
        m_TriggerNo2 = CType(((src.Events(idx).Trigger - 36) Mod RM_SW_MAX), Byte)

    End Select

    ' The assign switches follow the event's eight Boolean flags converted with ToByte, except for
    ' plain ZP (code 2), which always stores zeros.
    For i As Integer = 0 To 7
      '※ZPの時は固定で０を入れる
      If src.Events(idx).Trigger = 2 Then 'ZP VOL WakeUp & Assign Enable
        m_AssignSwitches(i) = 0
      Else
        m_AssignSwitches(i) = ToByte(src.Events(idx)(i))
      End If
    Next

    ' Only the first enabled sync output among the twelve is kept. If outputs at indexes 2 and 4
    ' are both on, SW becomes 1 and Value becomes 2; CPagingCout keeps all of them as bit masks
    ' instead.
    m_COut.SW = 0
    m_COut.Value = 0
    For i As Integer = 0 To 11
      If src.Events(idx).SyncOut(i) = True Then
        m_COut.SW = 1
        m_COut.Value = CType(i, Byte)
        Exit For
      End If
    Next i

    ' BusyIn is cleared first and set only for ZM codes 24 to 35 whose ZmCins entry has Use 0.
    ' BusyInput 1 to 12 is stored 0-based (5 becomes 4), and BusyInput 0 turns it back off.
    m_BusyIn.SW = 0
    m_BusyIn.Value = 0
    '24-35 &Remote ZmCin Useが0
    If src.Events(idx).Trigger >= 24 And src.Events(idx).Trigger <= 35 Then
      If src.Remotes.ZmCins.Item(src.Events(idx).Trigger - 24).Use = 0 Then
        m_BusyIn.SW = 1
      Else
        m_BusyIn.SW = 0
      End If
      If m_BusyIn.SW = 1 Then
        Select Case src.Events(idx).BusyInput
          Case 0
            m_BusyIn.SW = 0
            m_BusyIn.Value = 0
          Case 1 To 12
            m_BusyIn.Value = CType((src.Events(idx).BusyInput - 1), Byte)
        End Select

      Else
        m_BusyIn.SW = 0
        m_BusyIn.Value = 0
      End If

    End If


  End Sub

  ''' -------------------------------------------------------------------
  ''' <summary>
  '''   ZM9001 & ZM9002から取れる接点とSW番号を逆引きする</summary>
  '''     <param name="src">移し元のセットデータ</param>
  '''     <param name="zmIdx">引き元の値</param>
  '''     <param name="zmNoIdx">ZM No idx:0 or 1(0:ZM9001 or 1:ZM9002) </param>
  '''     <param name="swNoIdx">SW No idx</param>
  ''' -------------------------------------------------------------------
  Private Sub GetZmNoSwNo(ByRef src As ClassSetData, _
                      ByVal zmIdx As Integer, _
                      ByRef zmNoIdx As Integer, _
                      ByRef swNoIdx As Integer)


    'ZM No. ZM9001 or ZM9002 1つの時に接点 最小値と最大値を格納するテーブル
    '以降すべて配列の大きさは２になっており、０番目はZM9001,1番目はZM9002を示す。 
    Dim zmNoSwNo(1, 1) As Integer

    Dim zmArrayIdx As Integer   'ZM配列インデックス
    Dim remoteIdx As Integer    'Remote配列インデックス

    'Init
    zmArrayIdx = 0
    ' Zeroing the outputs first means an index that falls in neither remote's range comes back as
    ' remote 0, switch 0.
    remoteIdx = 0
    zmNoIdx = 0
    swNoIdx = 0

    ' Each remote gets a run of contact indexes in turn: Use 2 gets six and Use 3 gets four. With
    ' remote 0 at Use 2 and remote 1 at Use 3, the runs are 0 to 5 and 6 to 9, so index 8 gives
    ' remote 1, switch 2. For any other Use value the run stays at the table default of 0 to 0 and
    ' the start index does not advance.
    For remoteIdx = 0 To 1
      Select Case src.Remotes(remoteIdx).Use
        Case 2    'ZM9014/ZM9013 (Remote.Use値は２ ZM数は1)
          zmNoSwNo(remoteIdx, 0) = zmArrayIdx
          zmNoSwNo(remoteIdx, 1) = zmArrayIdx + 5
          zmArrayIdx = zmArrayIdx + 5 + 1
        Case 3    'ZM9002( Remote.Use値は3 ZM数は1)
          zmNoSwNo(remoteIdx, 0) = zmArrayIdx
          zmNoSwNo(remoteIdx, 1) = zmArrayIdx + 3
          zmArrayIdx = zmArrayIdx + 3 + 1
      End Select

      If zmIdx >= zmNoSwNo(remoteIdx, 0) AndAlso _
         zmIdx <= zmNoSwNo(remoteIdx, 1) Then
        zmNoIdx = remoteIdx
        swNoIdx = zmIdx - zmNoSwNo(remoteIdx, 0)
        Exit For
      End If
    Next
  End Sub

  ''' ----------------------------------------------------------------------
  ''' <summary>
  '''    EventデータへSETデータから変換し渡す</summary>
  ''' ----------------------------------------------------------------------
  Public Sub ToSetData(ByRef dest As ClassSetData, ByVal idx As Integer)


    ' For an off event this writes Input 0, stores the raw trigger-kind constant in Trigger,
    ' copies the assign flags, and returns without touching the pagings, sync outputs or busy
    ' input.
    If m_Switch = 0 Then
      '----------------------------------
      'OFFの場合
      '----------------------------------
      dest.Events(idx).Input = 0
      dest.Events(idx).Trigger = m_TriggerKind
      For i As Integer = 0 To 7
        dest.Events(idx)(i) = CBool(m_AssignSwitches(i))
      Next
      Exit Sub
    End If


    '----------------------------------
    'ONの場合
    '----------------------------------
    'サウンドソース
    'セットデータは0->OFF 1->1 2->2 3->3 4->1+2・・・・8->1+2+3+4+5+6+7+8
    '※OFFは除く
    'バイナリは00->1 01->2 02->1+2 ・・・0C->1+2+3+4+5+6+7+8
    'IDは0->1 1->2 2->1+2 ・・・11->1+2+3+4+5+6+7+8
    dest.Events(idx).Input = m_SoundSource + 1

    'ソースインデックス（０ベース）
    Dim zmIdx As Integer

    'トリガー種別
    Select Case m_TriggerKind
      Case TRIGGER_NONE    '無効 VOL WakeUp & Assign Inhibit
        dest.Events(idx).Trigger = 0

      ' VOX uses the 0-based sound source again as the Pagings index, matching FromSetData.
      Case TRIGGER_VOX    'VOX VOL WakeUp Inhibit
        dest.Events(idx).Trigger = 1

        '接点No、閾値取得
        'ソースインデックス（０ベース）
        zmIdx = m_SoundSource + 1 - 1

        '接点のON/OFF
        If m_TriggerNo1 = 1 Then
          ' When No1 is 1, an already-enabled Pagings trigger keeps its threshold; only a disabled
          ' one is switched on and given No2 as its threshold. Any other No1 disables the trigger
          ' and sets the threshold to 5.
          If dest.Pagings.TriggerOnOff(zmIdx) = False Then
            dest.Pagings.TriggerOnOff(zmIdx) = True
            '閾値
            dest.Pagings.TriggerThreshold(zmIdx) = m_TriggerNo2
          End If
        Else
          dest.Pagings.TriggerOnOff(zmIdx) = False
          '閾値
          dest.Pagings.TriggerThreshold(zmIdx) = 5
        End If

      ' No1 values 0, 1 and 2 become codes 2, 3 and No2 + 4; any other No1 leaves Trigger
      ' unchanged.
      Case TRIGGER_ZP    'ZP VOL WakeUp & Assign Enable
        Select Case m_TriggerNo1
          Case 0    'ZP
            dest.Events(idx).Trigger = 2
          Case 1    'ZP-CIN
            dest.Events(idx).Trigger = 3
          Case 2    'ZP-IN
            dest.Events(idx).Trigger = m_TriggerNo2 + 4
        End Select

      Case TRIGGER_CIN    'ZP-CIN VOL WakeUp & Assign Enable & 接点入力
        dest.Events(idx).Trigger = m_TriggerNo1 + 12

      ' For remote 1 the switch number is shifted by the size of remote 0's run: 6 for Use 2 and 4
      ' for Use 3, as in GetZmNoSwNo. With remote 0 at Use 3, No1 = 1 and No2 = 2, the code is 4 +
      ' 2 + 24 = 30, and reading it back gives index 6, which is switch 2 of remote 1.
      Case TRIGGER_ZM9001_ZM9002    'ZM9001 & ZM9002
        Select Case m_TriggerNo1
          Case 0
            dest.Events(idx).Trigger = m_TriggerNo2 + 24
          Case 1
            Select Case dest.Remotes(0).Use
              Case 2
                dest.Events(idx).Trigger = 6 + m_TriggerNo2 + 24
              Case 3
                dest.Events(idx).Trigger = 4 + m_TriggerNo2 + 24
              Case Else
                dest.Events(idx).Trigger = m_TriggerNo2 + 24
            End Select
        End Select

      ' Looks for the RM whose RmId - 1 equals No1 and rebuilds the code as index * RM_SW_MAX +
      ' switch + 36, the inverse of FromSetData's division. If no RM matches, Trigger is left as
      ' it was.
      Case TRIGGER_ZM9011_ZM9014  'RM用スイッチ
        Dim rmIdx As Integer
        For rmIdx = 0 To RM_NUM_IDX_MAX
          If dest.Rms(rmIdx).RmId - 1 = m_TriggerNo1 Then
            dest.Events(idx).Trigger = rmIdx * RM_SW_MAX + m_TriggerNo2 + 36
            Exit For
          End If
        Next rmIdx

    End Select


    ' Any nonzero assign byte becomes True.
    For i As Integer = 0 To 7
      dest.Events(idx)(i) = CBool(m_AssignSwitches(i))
    Next


    '-----------------------------------
    'シンクロ出力。まず全てを対象としてOFF
    '-----------------------------------
    For i As Integer = 0 To 11
      ' All twelve outputs are cleared first, so at most one sync output, the one in COut.Value,
      ' is on after this call.
      dest.Events(idx).SyncOut(i) = False
    Next i

    If m_COut.SW = 1 Then
      '-----------------------------------------
      'ONである場合0～11で当該番号の出力をON
      '-----------------------------------------
      dest.Events(idx).SyncOut(m_COut.Value) = True
    End If

    '前提としてリモートUSEが0
    Select Case m_BusyIn.SW
      ' SW 0 clears the busy input, and SW 1 writes Value + 1, undoing FromSetData's 0-based
      ' shift. Any other SW value leaves BusyInput unchanged.
      Case 0   '接点No.もしUSEが0ならBusyTriggerは常にOFF
        dest.Events(idx).BusyInput = 0
      Case 1
        dest.Events(idx).BusyInput = m_BusyIn.Value + 1
    End Select

  End Sub

  ''' <summary>
  ''' Neither Adjustment nor Clear changes any field.
  ''' </summary>
  Public Sub Adjustment()

  End Sub

  Public Sub Clear()

  End Sub

#End Region
End Class


''' <summary>
''' Sync-output record stored as three bytes: an any-on flag, a mask for outputs 1 to 4 in bits 0 to
''' 3, and a mask for outputs 5 to 12 in bits 0 to 7.
''' </summary>
Public Class CPagingCout
  Inherits CBaseData


#Region "メンバー"
  Private m_SW As Byte
  Private m_COut1 As Byte
  Private m_COut2 As Byte

#End Region


#Region "プロパティ"

  Public Property [SW]() As Byte
    Get
      Return m_SW
    End Get
    Set(ByVal Value As Byte)
      m_SW = Value
    End Set
  End Property


  Public Property COut1() As Byte
    Get
      Return m_COut1
    End Get
    Set(ByVal Value As Byte)
      m_COut1 = Value
    End Set
  End Property

  Public Property COut2() As Byte
    Get
      Return m_COut2
    End Get
    Set(ByVal Value As Byte)
      m_COut2 = Value
    End Set
  End Property

#End Region


#Region "パブリックメソッド"
  Public Overrides Function ToByteArray() As Byte()
    Dim lst As New ArrayList()

    lst.Add(m_SW)
    lst.Add(m_COut1)
    lst.Add(m_COut2)

    Return CType(lst.ToArray(GetType(Byte)), Byte())
  End Function


  Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
    SetByteData(m_SW, datas, pos)
    SetByteData(m_COut1, datas, pos)
    SetByteData(m_COut2, datas, pos)
  End Sub


  ''' ----------------------------------------------------------------------
  ''' <summary>
  '''    イベントスイッチデータからデータ変換して取り込む</summary>
  ''' ----------------------------------------------------------------------
  Public Sub FromSetData(ByRef src As ClassEventData)


    ' An off event (Input 0) clears the flag and both masks.
    If src.Input = 0 Then
      '----------------------------------
      'OFFの場合
      '----------------------------------
      m_SW = 0
      m_COut1 = 0
      m_COut2 = 0
      Exit Sub
    End If


    '----------------------------------
    'ONの場合
    '----------------------------------
    '-----------------------------------------
    'ON/OFF
    '-----------------------------------------
    m_SW = 0
    ' SW is 1 when at least one of the twelve sync outputs is on.
    For i_top As Integer = 0 To 11
      If src.SyncOut(i_top) = True Then
        m_SW = 1
        Exit For
      End If
    Next

    '-----------------------------------------
    'シンクロアウト1-4
    '-----------------------------------------
    For i_out1 As Integer = 0 To 3
      ' Bit i is set or cleared to match output i; bits 4 to 7 of the first mask are never
      ' touched. With outputs 1 and 3 on, the mask becomes 1 + 4 = 5. Math.Pow returns a Double,
      ' so CLng and CType turn the result back into a Byte.
      If src.SyncOut(i_out1) = True Then
        m_COut1 = CType((m_COut1 Or CLng(Math.Pow(2, i_out1))), Byte)
      Else
        m_COut1 = CType((m_COut1 And (Not CLng(Math.Pow(2, i_out1)))), Byte)
      End If
    Next

    '-----------------------------------------
    'シンクロアウト5-12
    '-----------------------------------------
    For i_out2 As Integer = 0 To 7
      ' Output index i + 4 maps to bit i of the second mask, so output 12 (index 11) sets bit 7,
      ' which is 128.
      If src.SyncOut(i_out2 + 4) = True Then
        m_COut2 = CType((m_COut2 Or CLng(Math.Pow(2, (i_out2)))), Byte)
      Else
        m_COut2 = CType((m_COut2 And (Not CLng(Math.Pow(2, (i_out2))))), Byte)
      End If
    Next

  End Sub
  ''' ----------------------------------------------------------------------
  ''' <summary>
  '''    EventデータへSETデータから変換し渡す</summary>
  ''' ----------------------------------------------------------------------
  Public Sub ToSetData(ByRef dest As ClassEventData)

    Dim syncData(11) As Boolean
    For i As Integer = 0 To 11
      syncData(i) = False
    Next i

    Dim firstIdx As Integer


    ' When SW is 0 the stored masks are ignored and the method returns after the loop below.
    If m_SW = 0 Then
      '----------------------------------
      'OFFの場合
      '----------------------------------
      For i1 As Integer = 0 To 11
        If dest.SyncOut(i1) = True Then
          Exit For
        End If
        dest.SyncOut(i1) = False
      Next
      Exit Sub
    End If
    '----------------------------------
    'ONの場合決定したものから有効にする
    '----------------------------------
    '-----------------------------------------
    'シンクロアウト1-4
    '-----------------------------------------
    For i_out1 As Integer = 0 To 3
      ' Decodes both masks into twelve flags; a first mask of 5 turns on flags 0 and 2.
      If (m_COut1 And CLng(Math.Pow(2, i_out1))) <> 0 Then
        syncData(i_out1) = True
      Else
        syncData(i_out1) = False
      End If
    Next
    '-----------------------------------------
    'シンクロアウト5-12
    '-----------------------------------------
    For i_out2 As Integer = 0 To 7
      If (m_COut2 And CLng(Math.Pow(2, i_out2))) <> 0 Then
        syncData(i_out2 + 4) = True
      Else
        syncData(i_out2 + 4) = False
      End If
    Next

    ' firstIdx is the first output already on in dest, or 0 when none is on.
    firstIdx = 0
    For i_top As Integer = 0 To 11
      If dest.SyncOut(i_top) Then
        firstIdx = i_top
        Exit For
      End If
    Next
    ' Stops at the first decoded output that is on. If its index equals firstIdx, the copy goes
    ' ahead; otherwise the method returns and dest is left unchanged. For example, dest's first
    ' output at 2 with decoded flags 0 and 2 leaves dest as it was. If no decoded flag is on, the
    ' loop ends and the copy clears every output.
    For i_top As Integer = 0 To 11
      If syncData(i_top) Then
        If i_top = firstIdx Then
          'コレ以上決めなくていい
          Exit For
        Else
          Exit Sub
        End If
      End If
    Next
    ' Replaces all twelve outputs with the decoded flags.
    For i_top As Integer = 0 To 11
      dest.SyncOut(i_top) = syncData(i_top)
    Next
  End Sub

  Public Sub Adjustment()

  End Sub

#End Region

End Class


Public Class CD001T
  Inherits CBaseData
  Implements IModule


#Region "メンバー"
  Private m_SlotNo As UShort = 0
  ''' <summary>
  ''' Written and read as stored; nothing here derives it from the actual byte count.
  ''' </summary>
  Private m_Size As UShort = 3200
  Private m_Version As String = A9000DataVersion

  Private m_APIMode As Byte = 0
  Private m_PowerStat As Byte = 0

  ''' <summary>
  ''' Thirty-two scene records (0 to 31), each filled by the constructor; the last scene is kept
  ''' separately and is written after them.
  ''' </summary>
  Private m_Scenes(31) As CD001TScene
  Private m_LastScene As New CD001TScene

  ''' <summary>
  ''' Padding of 406 bytes written at the end of the image; FromByteArray skips it by moving pos
  ''' forward without reading it.
  ''' </summary>
  Private m_Dummy(405) As Byte

#End Region


#Region "プロパティ"
  Public Property SlotNo() As UShort Implements IModule.SlotNo
    Get
      Return m_SlotNo
    End Get
    Set(ByVal Value As UShort)
      m_SlotNo = Value
    End Set
  End Property


  Public Property Size() As UShort Implements IModule.Size
    Get
      Return m_Size
    End Get
    Set(ByVal Value As UShort)
      m_Size = Value
    End Set
  End Property


  Public Property Version() As String Implements IModule.Version
    Get
      Return m_Version
    End Get
    Set(ByVal Value As String)
      m_Version = Value
    End Set
  End Property


  Public Property APIMode() As Byte Implements IModule.APIMode
    Get
      Return m_APIMode
    End Get
    Set(ByVal Value As Byte)
      m_APIMode = Value
    End Set
  End Property


  Public Property PowerStat() As Byte Implements IModule.PowerStat
    Get
      Return m_PowerStat
    End Get
    Set(ByVal Value As Byte)
      m_PowerStat = Value
    End Set
  End Property


  ''' <summary>
  ''' An out-of-range index reads as Nothing and writes nothing.
  ''' </summary>
  Default Public Property Scenes(ByVal idx As Integer) As CD001TScene
    Get
      If idx >= 0 And idx < m_Scenes.Length Then
        Return m_Scenes(idx)
      Else
        Return Nothing
      End If
    End Get
    Set(ByVal Value As CD001TScene)
      If idx >= 0 And idx < m_Scenes.Length Then
        m_Scenes(idx) = Value
      End If
    End Set
  End Property


  Public Property LastScene() As CD001TScene
    Get
      Return m_LastScene
    End Get
    Set(ByVal Value As CD001TScene)
      m_LastScene = Value
    End Set
  End Property


#End Region


#Region "コンストラクタ"
  Public Sub New()
    MyBase.New()

    For i As Integer = 0 To m_Scenes.Length - 1
      m_Scenes(i) = New CD001TScene
    Next i
  End Sub
#End Region


#Region "パブリックメソッド"
  ''' <summary>
  ''' Layout: slot and size through GetByteData, 16 version characters, API mode, power state, the
  ''' 32 scenes, the last scene, then the padding.
  ''' </summary>
  Public Overrides Function ToByteArray() As Byte() Implements IModule.ToByteArray
    Dim lst As New ArrayList()

    lst.AddRange(GetByteData(m_SlotNo))
    lst.AddRange(GetByteData(m_Size))
    ' Exactly 16 ASCII characters are written; GetBytes with count 16 throws if Version is
    ' shorter, and anything past 16 characters is dropped.
    lst.AddRange(Encoding.ASCII.GetBytes(CType(m_Version, Char()), 0, 16))
    lst.Add(m_APIMode)
    lst.Add(m_PowerStat)
    For i As Integer = 0 To m_Scenes.Length - 1
      lst.AddRange(m_Scenes(i).ToByteArray())
    Next i
    lst.AddRange(m_LastScene.ToByteArray())
    lst.AddRange(m_Dummy)
    Return CType(lst.ToArray(GetType(Byte)), Byte())
  End Function


  Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer) Implements IModule.FromByteArray
    SetByteData(m_SlotNo, datas, pos)
    SetByteData(m_Size, datas, pos)
    SetByteData(m_Version, datas, pos, 16)
    SetByteData(m_APIMode, datas, pos)
    SetByteData(m_PowerStat, datas, pos)
    For i As Integer = 0 To m_Scenes.Length - 1
      m_Scenes(i).FromByteArray(datas, pos)
    Next i
    m_LastScene.FromByteArray(datas, pos)
    ' The padding is skipped rather than read, so m_Dummy keeps its existing contents.
    pos += m_Dummy.Length
  End Sub


  '-------------------------------------------------------------------
  ''' <summary>
  '''         SETデータからデータ変換して取り込む</summary>
  ''' <param name="src">移し元のセットデータ</param>
  '-------------------------------------------------------------------
  Public Sub FromSetData(ByRef src As ClassSetData) Implements IModule.FromSetData


    Dim chIdx As Integer      'チャンネルインデックス

    '---------------------------------------------------------------
    'チャンネルの利用状況から取り込み先のインデックスに変換
    '---------------------------------------------------------------
    chIdx = src.SlotSetInputChIndex(SlotNo - 1)
    ' Each scene takes two adjacent channels, chIdx and chIdx + 1, so the method returns without
    ' changes when chIdx + 1 exceeds INPUT_CH_NO_MAX.
    If chIdx + 1 > INPUT_CH_NO_MAX Then Exit Sub


    '---------------------------------------------------------------
    '現在のシーンに移し変える
    '---------------------------------------------------------------
    For i As Integer = 0 To 31
      ' Scene i converts channels chIdx and chIdx + 1 of set-data scene i; the last scene then
      ' uses the same pair from Inputs.
      m_Scenes(i).FromSetData(src.Scenes.Item(i)(chIdx), src.Scenes.Item(i)(chIdx + 1))
    Next i

    '---------------------------------------------------------------
    'LASTシーンに移し変える
    '---------------------------------------------------------------
    m_LastScene.FromSetData(src.Inputs.Item(chIdx), src.Inputs.Item(chIdx + 1))


  End Sub


  '-------------------------------------------------------------------
  ''' <summary>
  '''         SETデータへデータ変換して渡す</summary>
  ''' <param name="dest">移し先のセットデータ</param>
  '-------------------------------------------------------------------
  Public Sub ToSetData(ByRef dest As ClassSetData) Implements IModule.ToSetData


    Dim chIdx As Integer      'チャンネルインデックス

    '---------------------------------------------------------------
    'チャンネルの利用状況から取り込み先のインデックスに変換
    '---------------------------------------------------------------
    chIdx = dest.SlotSetInputChIndex(SlotNo - 1)
    ' Uses the same two-channel guard as FromSetData, so an out-of-range slot writes nothing.
    If chIdx + 1 > INPUT_CH_NO_MAX Then Exit Sub


    '---------------------------------------------------------------
    '現在のシーンに移し変える
    '---------------------------------------------------------------
    For i As Integer = 0 To 31
      ' Writes each scene back to channels chIdx and chIdx + 1 of the matching set-data scene,
      ' mirroring FromSetData.
      m_Scenes(i).ToSetData(dest.Scenes.Item(i)(chIdx), dest.Scenes.Item(i)(chIdx + 1))
    Next i


    '---------------------------------------------------------------
    'LASTシーンに移し変える
    '---------------------------------------------------------------
    m_LastScene.ToSetData(dest.Inputs.Item(chIdx), dest.Inputs.Item(chIdx + 1))


  End Sub


  ''' -------------------------------------------------------------------
  ''' <summary>
  '''   パラメータ値の調整</summary>
  ''' -------------------------------------------------------------------
  Public Sub Adjustment() Implements IModule.Adjustment

  End Sub
#End Region

End Class
