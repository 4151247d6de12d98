''' <summary>
''' Holds one complete device setting and keeps the references between its parts consistent. The
''' setting is made of eight slot module codes, Mode and SubMode, and sub-objects for inputs,
''' outputs, Cins, Couts, remotes, keylock, events, paging, scenes, Comm, Rms and Pagings. Slot
''' codes decide channel counts and first channel numbers through GetInputChCount and its siblings,
''' and DevelopSlotSetModule and DevelopRemoteSetModule turn these into per-channel SlotNo values.
''' The Enabled* properties read SlotNo back through SlotSetModule, so they follow slot changes only
''' after the Develop methods have run. The ExclusiveControl* and Exclusive* methods free a resource
''' by clearing every other entry that claims it, and the CheckReserved* functions only report such
''' claims. CheckSetModule validates slot placement and then repairs dependent data, and
''' AdjustmentData runs that followed by a fixed sequence of event, ZM Cin and busy-input clean-ups,
''' partly through m_SetData.
''' </summary>
<Serializable()> Public Class ClassSetData
    ''' <summary>
    ''' Eight slot module codes, indexes 0 to 7. Codes 0 to 6 are the kinds checked by the
    ''' CheckSlotSetModule* functions. Clear writes 7 into every slot, and CheckSlotSetModule
    ''' accepts 7 without any check.
    ''' </summary>
    Private m_SlotModule(7) As Integer
    ''' <summary>
    ''' Mode and SubMode are passed to every GetOutputChCount call, so output channel counts and
    ''' output start indexes depend on both. SubMode also decides how CheckDataRemote repairs a
    ''' remote with an invalid volume.
    ''' </summary>
    Private m_Mode As Integer
    Private m_SubMode As Integer
    Private m_Inputs As ClassInputsData
    Private m_Outputs As ClassOutputsData
    Private m_Cins As ClassCinsData
    Private m_Couts As ClassCoutsData
    Private m_Remotes As ClassRemotesData
    Private m_Keylock As ClassKeylockData
    Private m_Events As ClassEventsData
    Private m_Paging As ClassPagingData
    Private m_Scenes As ClassScenesData
    Private m_Comm As ClassCommData

    ''' <summary>
    ''' Creates every sub-object so that none of the object properties starts as Nothing. The slot
    ''' codes keep the Integer default 0 until Clear or Copy sets them.
    ''' </summary>
    Public Sub New()
        m_Mode = 0
        m_SubMode = 0
        m_Inputs = New ClassInputsData
        m_Outputs = New ClassOutputsData
        m_Cins = New ClassCinsData
        m_Couts = New ClassCoutsData
        m_Remotes = New ClassRemotesData
        m_Keylock = New ClassKeylockData
        m_Events = New ClassEventsData
        m_Paging = New ClassPagingData
        m_Scenes = New ClassScenesData
        m_Comm = New ClassCommData
        m_Rms = New ClassRmsData
        m_Pagings = New ClassPagingsData
    End Sub

    Public Property Mode() As Integer
        Get
            Mode = m_Mode
        End Get
        Set(ByVal Value As Integer)
            m_Mode = Value
        End Set
    End Property

    Public Property SubMode() As Integer
        Get
            SubMode = m_SubMode
        End Get
        Set(ByVal Value As Integer)
            m_SubMode = Value
        End Set
    End Property

    ''' <summary>
    ''' An out-of-range idx is tolerated: Get then returns the Integer default 0, and Set does
    ''' nothing. Because this is the default property, obj(i) reads or writes slot i.
    ''' </summary>
    Default Public Property SlotModule(ByVal idx As Integer) As Integer
        Get
            If idx >= LBound(m_SlotModule) And idx <= UBound(m_SlotModule) Then
                SlotModule = m_SlotModule(idx)
            End If
        End Get
        Set(ByVal Value As Integer)
            If idx >= LBound(m_SlotModule) And idx <= UBound(m_SlotModule) Then
                m_SlotModule(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>Item and Modules are other names of SlotModule.</summary>
    Public Property Item(ByVal idx As Integer) As Integer
        Get
            Return SlotModule(idx)
        End Get
        Set(ByVal Value As Integer)
            SlotModule(idx) = Value
        End Set
    End Property
    Public Property Modules(ByVal idx As Integer) As Integer
        Get
            Return SlotModule(idx)
        End Get
        Set(ByVal Value As Integer)
            SlotModule(idx) = Value
        End Set
    End Property

    Public Property Inputs() As ClassInputsData
        Get
            Inputs = m_Inputs
        End Get
        Set(ByVal Value As ClassInputsData)
            m_Inputs = Value
        End Set
    End Property

    Public Property Outputs() As ClassOutputsData
        Get
            Outputs = m_Outputs
        End Get
        Set(ByVal Value As ClassOutputsData)
            m_Outputs = Value
        End Set
    End Property

    Public Property Cins() As ClassCinsData
        Get
            Cins = m_Cins
        End Get
        Set(ByVal Value As ClassCinsData)
            m_Cins = Value
        End Set
    End Property

    Public Property Couts() As ClassCoutsData
        Get
            Couts = m_Couts
        End Get
        Set(ByVal Value As ClassCoutsData)
            m_Couts = Value
        End Set
    End Property

    Public Property Remotes() As ClassRemotesData
        Get
            Remotes = m_Remotes
        End Get
        Set(ByVal Value As ClassRemotesData)
            m_Remotes = Value
        End Set
    End Property

    Public Property Keylock() As ClassKeylockData
        Get
            Keylock = m_Keylock
        End Get
        Set(ByVal Value As ClassKeylockData)
            m_Keylock = Value
        End Set
    End Property

    Public Property Events() As ClassEventsData
        Get
            Events = m_Events
        End Get
        Set(ByVal Value As ClassEventsData)
            m_Events = Value
        End Set
    End Property

    Public Property Paging() As ClassPagingData
        Get
            Paging = m_Paging
        End Get
        Set(ByVal Value As ClassPagingData)
            m_Paging = Value
        End Set
    End Property

    Public Property Scenes() As ClassScenesData
        Get
            Scenes = m_Scenes
        End Get
        Set(ByVal Value As ClassScenesData)
            m_Scenes = Value
        End Set
    End Property

    Public Property Comm() As ClassCommData
        Get
            Comm = m_Comm
        End Get
        Set(ByVal Value As ClassCommData)
            m_Comm = Value
        End Set
    End Property

    ''' <summary>
    ''' Turns a SlotNo value into a module code. Values 0 to 7 read that slot. Value 8 gives code 8,
    ''' the block counted by GetInputChCount(8) and its siblings. Value 9, which
    ''' DevelopSlotSetModule writes for channels no slot covers, gives 7. No other value matches a
    ''' case, so the getter returns 0 for it.
    ''' </summary>
    Public ReadOnly Property SlotSetModule(ByVal no As Integer) As Integer
        Get
            Select Case no
                Case 0 To 7
                    SlotSetModule = m_SlotModule(no)
                Case &H8
                    SlotSetModule = 8
                Case &H9
                    SlotSetModule = 7
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Does the same for ZM Cin entries: 0 and 1 return that remote's Use value, and 2 gives 7.
    ''' DevelopRemoteSetModule writes 2 for uncovered channels. Any other value returns 0.
    ''' </summary>
    Public ReadOnly Property RemoteSetModule(ByVal no As Integer) As Integer
        Get
            Select Case no
                Case 0 To 1
                    RemoteSetModule = m_Remotes(no).Use
                Case &H2
                    RemoteSetModule = 7
            End Select
        End Get
    End Property

    ''' <summary>
    ''' m_Inputs.SlotNo(idx) holds a slot number, so this returns the module code behind input idx.
    ''' </summary>
    Public ReadOnly Property InputSetModule(ByVal idx As Integer) As Integer
        Get
            InputSetModule = SlotSetModule(m_Inputs.SlotNo(idx))
        End Get
    End Property

    Public ReadOnly Property OutputSetModule(ByVal idx As Integer) As Integer
        Get
            OutputSetModule = SlotSetModule(m_Outputs.SlotNo(idx))
        End Get
    End Property

    Public ReadOnly Property CinSetModule(ByVal idx As Integer) As Integer
        Get
            CinSetModule = SlotSetModule(m_Cins.SlotNo(idx))
        End Get
    End Property

    Public ReadOnly Property CoutSetModule(ByVal idx As Integer) As Integer
        Get
            CoutSetModule = SlotSetModule(m_Couts.SlotNo(idx))
        End Get
    End Property

    Public ReadOnly Property ZminSetModule(ByVal idx As Integer) As Integer
        Get
            ' The ZM Cin's remote number goes through RemoteSetModule, so the result is the owning
            ' remote's Use value rather than a slot module code.
            ZminSetModule = RemoteSetModule(m_Remotes.ZmCins.SlotNo(idx))
        End Get
    End Property

    ''' <summary>
    ''' Counts the slots that hold code mdl, including the slot being checked. The
    ''' CheckSlotSetModule* rules use it to cap how many modules of one kind may be fitted.
    ''' </summary>
    Public ReadOnly Property SlotSetModuleCount(ByVal mdl As Integer) As Integer
        Get
            Dim cnt As Integer
            Dim idx As Integer

            cnt = 0
            For idx = 0 To 7
                If mdl = m_SlotModule(idx) Then
                    cnt = cnt + 1
                End If
            Next idx
            SlotSetModuleCount = cnt
        End Get
    End Property

    Public ReadOnly Property SlotSetInputChCount(ByVal d As Boolean, ByVal an As Boolean, ByVal zp As Boolean, ByVal m As Boolean) As Integer
        Get
            Dim cnt As Integer
            Dim mdlch As Integer
            Dim idx As Integer

            ' The code 8 channels are always counted. Each slot then adds its module's channels
            ' only when its code is 0 to 3 and the matching flag is set. For example, with
            ' hypothetical counts of 2 for code 8 and 4 for code 0, slots 0,0,7,... with d set
            ' give 2 + 4 + 4 = 10.
            cnt = GetInputChCount(8)

            For idx = 0 To 7
                mdlch = GetInputChCount(m_SlotModule(idx))
                Select Case m_SlotModule(idx)
                    Case 0
                        If d Then
                            cnt += mdlch
                        End If
                    Case 1
                        If an Then
                            cnt += mdlch
                        End If
                    Case 2
                        If zp Then
                            cnt += mdlch
                        End If
                    Case 3
                        If m Then
                            cnt += mdlch
                        End If
                End Select
            Next idx

            SlotSetInputChCount = cnt
        End Get
    End Property

    Public ReadOnly Property SlotSetOutputChCount(ByVal t As Boolean) As Integer
        Get
            Dim cnt As Integer
            Dim mdlch As Integer
            Dim idx As Integer

            ' Output counterpart. It starts from code 8's output count for the current Mode and
            ' SubMode and adds only code 5 slots, and those only when t is set.
            cnt = GetOutputChCount(8, m_Mode, m_SubMode)

            For idx = 0 To 7
                mdlch = GetOutputChCount(m_SlotModule(idx), m_Mode, m_SubMode)
                Select Case m_SlotModule(idx)
                    Case 5
                        If t Then
                            cnt += mdlch
                        End If
                End Select
            Next idx

            SlotSetOutputChCount = cnt
        End Get
    End Property

    Public ReadOnly Property SlotSetCinChCount(ByVal c As Boolean) As Integer
        Get
            Dim cnt As Integer
            Dim mdlch As Integer
            Dim idx As Integer

            ' Cin counterpart. It starts from code 8's Cin count and adds only code 4 slots, and
            ' those only when c is set.
            cnt = GetCinChCount(8)

            For idx = 0 To 7
                mdlch = GetCinChCount(m_SlotModule(idx))
                Select Case m_SlotModule(idx)
                    Case 4
                        If c Then
                            cnt += mdlch
                        End If
                End Select
            Next idx

            SlotSetCinChCount = cnt
        End Get
    End Property

    Public ReadOnly Property SlotSetCoutChCount(ByVal c As Boolean) As Integer
        Get
            Dim cnt As Integer
            Dim mdlch As Integer
            Dim idx As Integer

            ' Cout counterpart. Code 4 slots are again the only ones added, and only when c is
            ' set.
            cnt = GetCoutChCount(8)

            For idx = 0 To 7
                mdlch = GetCoutChCount(m_SlotModule(idx))
                Select Case m_SlotModule(idx)
                    Case 4
                        If c Then
                            cnt += mdlch
                        End If
                End Select
            Next idx

            SlotSetCoutChCount = cnt
        End Get
    End Property

    Public ReadOnly Property RemoteSetZminChCount(ByVal zm1 As Boolean, ByVal zm2 As Boolean) As Integer
        Get
            Dim cnt As Integer
            Dim mdlch As Integer
            Dim idx As Integer

            ' cnt starts at 0 as a fresh local. Only the two remotes are walked. A remote adds
            ' GetZmInChCount of its Use when Use is 2 with zm1 set, or when Use is 3 with zm2 set.
            For idx = 0 To 1
                mdlch = GetZmInChCount(m_Remotes(idx).Use)
                Select Case m_Remotes(idx).Use
                    Case 2
                        If zm1 Then
                            cnt += mdlch
                        End If
                    Case 3
                        If zm2 Then
                            cnt += mdlch
                        End If
                End Select
            Next idx
            RemoteSetZminChCount = cnt
        End Get
    End Property

    Public ReadOnly Property SlotSetInputChIndex(ByVal idx As Integer) As Integer
        Get
            Dim cnt As Integer
            Dim mdl As Integer
            cnt = 0
            If idx >= 0 And idx <= 7 Then
                ' Returns the first channel of slot idx. Code 8's channels come first, then every
                ' earlier slot's channels in slot order, whatever its code or any flag. With
                ' hypothetical counts of 2 for code 8, 4 for code 0 and 0 for code 7, slots 0,7,0
                ' start at 2, 6 and 6. An idx outside 0 to 7 returns 0.
                cnt = GetInputChCount(8)
                For mdl = 0 To 7
                    If mdl = idx Then
                        Exit For
                    End If
                    cnt += GetInputChCount(m_SlotModule(mdl))
                Next
            End If
            SlotSetInputChIndex = cnt
        End Get
    End Property

    Public ReadOnly Property SlotSetOutputChIndex(ByVal idx As Integer) As Integer
        Get
            Dim cnt As Integer
            Dim mdl As Integer
            cnt = 0
            If idx >= 0 And idx <= 7 Then
                ' Uses the same Mode and SubMode as SlotSetOutputChCount, so the start indexes
                ' line up with the counts used when output channels are developed.
                cnt = GetOutputChCount(8, m_Mode, m_SubMode)
                For mdl = 0 To 7
                    If mdl = idx Then
                        Exit For
                    End If
                    cnt += GetOutputChCount(m_SlotModule(mdl), m_Mode, m_SubMode)
                Next
            End If
            SlotSetOutputChIndex = cnt
        End Get
    End Property

    Public ReadOnly Property SlotSetCinChIndex(ByVal idx As Integer) As Integer
        Get
            Dim cnt As Integer
            Dim mdl As Integer
            cnt = 0
            If idx >= 0 And idx <= 7 Then
                ' Same layout for Cins: code 8's Cins first, then each earlier slot's Cins.
                cnt = GetCinChCount(8)
                For mdl = 0 To 7
                    If mdl = idx Then
                        Exit For
                    End If
                    cnt += GetCinChCount(m_SlotModule(mdl))
                Next
            End If
            SlotSetCinChIndex = cnt
        End Get
    End Property

    Public ReadOnly Property SlotSetCoutChIndex(ByVal idx As Integer) As Integer
        Get
            Dim cnt As Integer
            Dim mdl As Integer
            cnt = 0
            If idx >= 0 And idx <= 7 Then
                ' Same layout for Couts, so Cout channel numbers follow slot order after code 8's
                ' block.
                cnt = GetCoutChCount(8)
                For mdl = 0 To 7
                    If mdl = idx Then
                        Exit For
                    End If
                    cnt += GetCoutChCount(m_SlotModule(mdl))
                Next
            End If
            SlotSetCoutChIndex = cnt
        End Get
    End Property

    Public ReadOnly Property RemoteSetZminChIndex(ByVal idx As Integer) As Integer
        Get
            Dim cnt As Integer
            Dim mdl As Integer
            cnt = 0
            ' No fixed block comes before the remotes. Remote 0 starts at 0, and remote 1 starts
            ' after GetZmInChCount of remote 0's Use. An idx outside 0 to 1 gives 0.
            If idx >= 0 And idx <= 1 Then
                For mdl = 0 To 1
                    If mdl = idx Then
                        Exit For
                    End If
                    cnt += GetZmInChCount(m_Remotes(mdl).Use)
                Next
            End If
            RemoteSetZminChIndex = cnt
        End Get
    End Property

    ''' <summary>
    ''' Fills the per-channel slot numbers from the slot modules: the internal channels (slot 8)
    ''' first, then each slot's channels from its SlotSet*ChIndex on; channels left over get 9.
    ''' </summary>
    Public Sub DevelopSlotSetModule()
        Dim idx As Integer
        Dim ch As Integer

        ' Writing all twelve entries of each list first means a channel no slot reaches keeps 9.
        ' SlotSetModule maps 9 to code 7, so the Enabled* checks reject that channel. Channels
        ' below code 8's count get 8 and are not overwritten afterwards, because every slot's
        ' range starts at or after that count.
        For ch = 0 To 11
            m_Inputs.SlotNo(ch) = If(ch < GetInputChCount(8), 8, 9)
            m_Outputs.SlotNo(ch) = If(ch < GetOutputChCount(8, m_Mode, m_SubMode), 8, 9)
            m_Cins.SlotNo(ch) = If(ch < GetCinChCount(8), 8, 9)
            m_Couts.SlotNo(ch) = If(ch < GetCoutChCount(8), 8, 9)
        Next
        ' The SlotNo setters drop channels past each list's end.
        For idx = 0 To 7
            ' A module with no channels of a kind makes To lower than From, so the loop writes
            ' nothing for that slot.
            For ch = SlotSetInputChIndex(idx) To SlotSetInputChIndex(idx) + GetInputChCount(m_SlotModule(idx)) - 1
                m_Inputs.SlotNo(ch) = idx
            Next
            For ch = SlotSetOutputChIndex(idx) To SlotSetOutputChIndex(idx) + GetOutputChCount(m_SlotModule(idx), m_Mode, m_SubMode) - 1
                m_Outputs.SlotNo(ch) = idx
            Next
            For ch = SlotSetCinChIndex(idx) To SlotSetCinChIndex(idx) + GetCinChCount(m_SlotModule(idx)) - 1
                m_Cins.SlotNo(ch) = idx
            Next
            For ch = SlotSetCoutChIndex(idx) To SlotSetCoutChIndex(idx) + GetCoutChCount(m_SlotModule(idx)) - 1
                m_Couts.SlotNo(ch) = idx
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fills the ZM Cin remote numbers: each remote's channels from its RemoteSetZminChIndex on,
    ''' the rest 2 (none).
    ''' </summary>
    Public Sub DevelopRemoteSetModule()
        Dim idx As Integer
        Dim ch As Integer

        ' Channels no remote covers keep 2, which RemoteSetModule maps to code 7.
        For ch = 0 To 11
            m_Remotes.ZmCins.SlotNo(ch) = 2
        Next
        For idx = 0 To 1
            ' Remote 0 fills channels from 0 up to its count minus one, and remote 1 follows
            ' straight after, matching RemoteSetZminChIndex.
            For ch = RemoteSetZminChIndex(idx) To RemoteSetZminChIndex(idx) + GetZmInChCount(m_Remotes(idx).Use) - 1
                m_Remotes.ZmCins.SlotNo(ch) = idx
            Next
        Next
    End Sub

    ''' <summary>
    ''' Only inputs behind D001, An001, Zp001 or M900 can be enabled, each when its flag is set.
    ''' Inputs mapped to code 8 or to an empty slot are never enabled. A flag left out counts as set.
    ''' </summary>
    Public ReadOnly Property EnabledInputCh(ByVal idx As Integer, Optional ByVal d As Boolean = True, Optional ByVal an As Boolean = True, Optional ByVal zp As Boolean = True, Optional ByVal m As Boolean = True) As Boolean
        Get
            EnabledInputCh = False
            If idx >= 0 And idx <= 7 Then
                ' The module code is taken from the input's SlotNo. After slot codes change, the
                ' result reflects them only once DevelopSlotSetModule has rewritten SlotNo.
                Select Case InputSetModule(idx)
                    Case 0
                        If d Then
                            EnabledInputCh = True
                        End If
                    Case 1
                        If an Then
                            EnabledInputCh = True
                        End If
                    Case 2
                        If zp Then
                            EnabledInputCh = True
                        End If
                    Case 3
                        If m Then
                            EnabledInputCh = True
                        End If
                End Select
            End If
        End Get
    End Property

    ''' <summary>
    ''' Outputs behind code 8 are always enabled, and those behind T001 only when t is set. Any idx
    ''' outside 0 to 7, including the fallback value 8, gives False. t left out counts as set.
    ''' </summary>
    Public ReadOnly Property EnabledOutputCh(ByVal idx As Integer, Optional ByVal t As Boolean = True) As Boolean
        Get
            EnabledOutputCh = False
            If idx >= 0 And idx <= 7 Then
                Select Case OutputSetModule(idx)
                    Case 5
                        If t Then
                            EnabledOutputCh = True
                        End If
                    Case 8
                        EnabledOutputCh = True
                End Select
            End If
        End Get
    End Property

    ''' <summary>
    ''' Cins 0 to 11 behind code 8 are always enabled, and those behind C001 only when c is set
    ''' (c left out counts as set).
    ''' </summary>
    Public ReadOnly Property EnabledCinCh(ByVal idx As Integer, Optional ByVal c As Boolean = True) As Boolean
        Get
            EnabledCinCh = False
            If idx >= 0 And idx <= 11 Then
                Select Case CinSetModule(idx)
                    Case 4
                        If c Then
                            EnabledCinCh = True
                        End If
                    Case 8
                        EnabledCinCh = True
                End Select
            End If
        End Get
    End Property

    ''' <summary>
    ''' Couts 0 to 11 behind code 8 are always enabled, and those behind C001 only when c is set
    ''' (c left out counts as set).
    ''' </summary>
    Public ReadOnly Property EnabledCoutCh(ByVal idx As Integer, Optional ByVal c As Boolean = True) As Boolean
        Get
            EnabledCoutCh = False
            If idx >= 0 And idx <= 11 Then
                Select Case CoutSetModule(idx)
                    Case 4
                        If c Then
                            EnabledCoutCh = True
                        End If
                    Case 8
                        EnabledCoutCh = True
                End Select
            End If
        End Get
    End Property

    Public ReadOnly Property EnabledZminCh(ByVal idx As Integer, ByVal zm1 As Boolean, ByVal zm2 As Boolean) As Boolean
        Get
            Dim cnt As Integer
            Dim remidx As Integer

            cnt = 0
            EnabledZminCh = False
            If idx >= 0 And idx <= 11 Then
                ' Walks the remotes with a running channel total, and the first remote whose total
                ' passes idx owns the channel. With hypothetical counts of 4 per remote, remote 0
                ' on Use 2 and remote 1 on Use 3, idx 5 fails 5 < 4 and then stops at 5 < 8, so
                ' zm2 decides. If no total passes idx, the result stays False.
                For remidx = 0 To 1
                    cnt += GetZmInChCount(m_Remotes(remidx).Use)
                    If idx < cnt Then
                        Select Case m_Remotes(remidx).Use
                            Case 2
                                If zm1 Then
                                    EnabledZminCh = True
                                End If
                            Case 3
                                If zm2 Then
                                    EnabledZminCh = True
                                End If
                        End Select
                        Exit For
                    End If
                Next
            End If
        End Get
    End Property

    Public ReadOnly Property EnabledRmSwNo(ByVal rmIdx As Integer, ByVal swIdx As Integer) As Boolean
        Get
            Dim swMax As Integer

            swMax = 0
            EnabledRmSwNo = False
            ' Reads the Rms data through m_SetData rather than m_Rms. rmIdx must be below RmNum,
            ' and swIdx must be below the count GetRmSwCount gives for that remote's type. An
            ' RmNum of 0 rejects every index.
            If m_SetData.Rms.RmNum > 0 AndAlso rmIdx >= 0 And rmIdx <= m_SetData.Rms.RmNum - 1 Then
                swMax = GetRmSwCount(m_SetData.Rms(rmIdx).RmType.Type)
                If swIdx >= 0 And swIdx <= swMax - 1 Then
                    EnabledRmSwNo = True
                End If
            End If
        End Get
    End Property
    ''' <summary>
    ''' Marked NonSerialized, so it is left out of serialized settings and reads 0 after
    ''' deserialization. Clear sets it to -1 and Copy carries it over.
    ''' </summary>
    <NonSerialized()> Private m_SceneIndex As Integer
    Public Property SceneIndex() As Integer
        Get
            SceneIndex = m_SceneIndex
        End Get
        Set(ByVal Value As Integer)
            m_SceneIndex = Value
        End Set
    End Property
    Private m_Rms As ClassRmsData
    Public Property Rms() As ClassRmsData
        Get
            Rms = m_Rms
        End Get
        Set(ByVal Value As ClassRmsData)
            m_Rms = Value
        End Set
    End Property
    Private m_Pagings As ClassPagingsData
    Public Property Pagings() As ClassPagingsData
        Get
            Pagings = m_Pagings
        End Get
        Set(ByVal Value As ClassPagingsData)
            m_Pagings = Value
        End Set
    End Property


    ''' <summary>
    ''' Clear resets the setting version to 0 and Copy carries it over.
    ''' </summary>
    Private m_SettingVersion As Integer
    Public Property SettingVersion() As Integer
        Get
            SettingVersion = m_SettingVersion
        End Get
        Set(ByVal Value As Integer)
            m_SettingVersion = Value
        End Set
    End Property

    Public Sub Clear()
        Dim idx As Integer

        ' Every slot becomes 7, and each sub-object is cleared through its own Clear. After that
        ' the scene index becomes -1, Mode becomes 1 and SettingVersion becomes 0. SubMode and
        ' Comm are not touched here.
        For idx = LBound(m_SlotModule) To UBound(m_SlotModule)
            m_SlotModule(idx) = 7
        Next
        m_Inputs.Clear()
        m_Outputs.Clear()
        m_Cins.Clear()
        m_Couts.Clear()
        m_Remotes.Clear()
        m_Keylock.Clear()
        m_Events.Clear()
        m_Paging.Clear()
        m_Scenes.Clear()
        m_SceneIndex = -1
        m_Rms.Clear()
        m_Pagings.Clear()
        m_Mode = 1
        m_SettingVersion = 0
    End Sub

    Public Sub Copy(ByRef from As ClassSetData)
        Dim t As ClassSetData
        Dim idx As Integer

        ' This instance keeps its own sub-object references, and their contents come from those of
        ' from through each sub-object's Copy. Slot codes, SceneIndex and SettingVersion are
        ' assigned directly. Mode, SubMode, Comm, Rms and Pagings are not part of this copy.
        t = from
        For idx = LBound(m_SlotModule) To UBound(m_SlotModule)
            m_SlotModule(idx) = t.SlotModule(idx)
        Next
        m_Inputs.Copy(t.Inputs)
        m_Outputs.Copy(t.Outputs)
        m_Cins.Copy(t.Cins)
        m_Couts.Copy(t.Couts)
        m_Remotes.Copy(t.Remotes)
        m_Keylock.Copy(t.Keylock)
        m_Events.Copy(t.Events)
        m_Paging.Copy(t.Paging)
        m_Scenes.Copy(t.Scenes)
        m_SceneIndex = t.SceneIndex
        m_SettingVersion = t.SettingVersion
        t = Nothing
    End Sub

    Public Function CheckSlotSetModule(ByVal idx As Integer) As Boolean
        Dim ret As Boolean

        ret = True
        ' Each code has its own placement rule. A code 7 slot, and any code outside 0 to 7, keeps
        ' ret True. A slot that fails is set to 7 at once, so later checks and channel counts see
        ' it as empty.
        Select Case Me.SlotModule(idx)
            Case 0
                ret = CheckSlotSetModuleD001(idx)
            Case 1
                ret = CheckSlotSetModuleAn001(idx)
            Case 2
                ret = CheckSlotSetModuleZp001(idx)
            Case 3
                ret = CheckSlotSetModuleM900(idx)
            Case 4
                ret = CheckSlotSetModuleC001(idx)
            Case 5
                ret = CheckSlotSetModuleT001(idx)
            Case 6
                ret = CheckSlotSetModuleRC001(idx)
            Case 7
                '正常
        End Select

        If ret = False Then
            Me.SlotModule(idx) = 7
        End If

        CheckSlotSetModule = ret
    End Function

    Public Function CheckSetModule() As Boolean
        Dim idx As Integer

        ' Slots are checked from 0 upward. The rules look at earlier slots and at totals over all
        ' slots, and a failed slot is already 7 when the next slot is checked, so the order
        ' decides which of two conflicting modules survives. Dependent data is repaired only after
        ' every slot code is settled. The function returns True in every case.
        For idx = 0 To 7
            Call CheckSlotSetModule(idx)
        Next

        Call CheckData()

        CheckSetModule = True
    End Function

    Public Sub CheckData()
        Call CheckDataInputs()
        Call CheckDataCins()
        Call CheckDataCouts()
        Call CheckDataRemotes()
    End Sub

    Public Function ExclusiveControlInRemoteVolume(ByVal rmtidx As Integer, ByVal inidx As Integer) As Boolean
        Dim cnt As Integer

        ExclusiveControlInRemoteVolume = False
        ' Frees input inidx for remote rmtidx. Any other remote whose Use is 1 or 3 and whose
        ' Volume equals inidx is switched to Use 0. Volume values 0 to 7 are inputs, as
        ' CheckDataRemote treats them. Returns True if a remote changed, and an inidx outside 0 to
        ' 7 returns False at once.
        If inidx < 0 Or inidx > 7 Then
            Exit Function
        End If
        For cnt = 0 To 1
            If cnt <> rmtidx Then
                With m_Remotes(cnt)
                    Select Case .Use
                        Case 1, 3
                        Case Else
                            GoTo NextRemote
                    End Select

                    If .Volume = inidx Then
                        .Use = 0
                        ExclusiveControlInRemoteVolume = True
                    End If
                End With
            End If
NextRemote:
        Next
    End Function

    '入力の対応する出力を排他制御する。
    Private Sub ExclusiveControlOutputs()
        Dim inidx As Integer
        Dim outidx As Integer

        ' For each input whose An001 settings are on, the monitor output it names is released from
        ' every other use through ExclusiveControlOutput. A MonitorOut outside 0 to 7, such as 8,
        ' is skipped.
        For inidx = 0 To 7
            With m_Inputs.Item(inidx).An001
                If .OnOff = True Then
                    outidx = .MonitorOut
                    If outidx >= 0 AndAlso outidx <= 7 Then
                        ExclusiveControlOutput(.MonitorOut)
                    End If
                End If
            End With
        Next

    End Sub

    Public Sub ExclusiveControlOutput(ByVal outidx As Integer)

        If outidx < 0 Or outidx > 7 Then
            Exit Sub
        End If

        ' Passes -1 as the entry to spare. Since -1 matches no loop index, every event, paging
        ' entry, zone, Cin, Cout, remote and ZM Cin that uses output outidx is released. The calls
        ' go through m_SetData rather than this instance, and an outidx outside 0 to 7 returns
        ' before any call.
        m_SetData.ExclusiveControlOutEventOutput(-1, outidx)
        m_SetData.ExclusiveControlOutPagingOut(outidx)
        m_SetData.ExclusiveControlOutOutputPagingZone(-1, outidx)
        m_SetData.ExclusiveControlOutCinChSelection(-1, outidx)
        m_SetData.ExclusiveControlOutCoutChSelection(-1, outidx)
        m_SetData.ExclusiveControlOutRemoteVolume(-1, outidx)
        m_SetData.ExclusiveControlOutZminChSelection(-1, outidx)

    End Sub

    Public Sub ExclusiveControlOutInputOutputCh(ByVal inidx As Integer, ByVal outidx As Integer)
        Dim cnt As Integer

        If outidx < 0 Or outidx > 7 Then
            Exit Sub
        End If
        For cnt = 0 To 7
            If cnt <> inidx Then
                With m_Inputs.Item(cnt)
                    ' Only inputs whose module code is 1 are considered. A matching input other
                    ' than inidx that routes its An001 output to outidx is switched off, and its
                    ' OutputCh value is left as it was.
                    If InputSetModule(cnt) = 1 And .An001.OnOff AndAlso .An001.OutputCh = outidx Then
                        .An001.OnOff = False
                    End If
                End With
            End If
        Next

    End Sub

    Public Sub ExclusiveControlOutInputMonitorOut(ByVal outidx As Integer)
        Dim cnt As Integer

        If outidx < 0 Or outidx > 7 Then
            Exit Sub
        End If
        For cnt = 0 To 7
            With m_Inputs.Item(cnt)
                ' A clashing MonitorOut is not switched off but set to 8, which lies outside the 0
                ' to 7 output range. No input is spared here, so every matching input is reset.
                If InputSetModule(cnt) = 1 And .An001.OnOff AndAlso .An001.MonitorOut = outidx Then
                    .An001.MonitorOut = 8
                End If
            End With
        Next

    End Sub

    Public Sub ExclusiveControlOutEventOutput(ByVal eidx As Integer, ByVal outidx As Integer)
        Dim cnt As Integer

        If outidx < 0 Or outidx > 7 Then
            Exit Sub
        End If
        ' Each of the 32 events other than eidx loses output outidx. The event's Trigger is not
        ' looked at.
        For cnt = 0 To 31
            If cnt <> eidx Then
                With m_Events(cnt)
                    If .Output(outidx) = True Then
                        .Output(outidx) = False
                    End If
                End With
            End If
        Next

    End Sub

    Public Sub ExclusiveControlOutCinChSelection(ByVal cinidx As Integer, ByVal outidx As Integer)
        Dim cnt As Integer

        If outidx < 0 Or outidx > 7 Then
            Exit Sub
        End If
        For cnt = 0 To 11
            If cnt <> cinidx Then
                With m_Cins.Item(cnt)
                    If EnabledCinCh(cnt, True) = True Then
                        Select Case .Use
                            Case 2
                            Case 3
                            Case 4
                            Case 5
                            Case Else
                                GoTo NextCin
                        End Select
                        ' Selection values 8 to 15 refer to outputs 0 to 7, while CheckDataCin
                        ' treats 0 to 7 as inputs, so Selection - 8 = outidx finds a Cin routed to
                        ' this output. Only enabled Cins with Use 2 to 5 are checked. A match is
                        ' turned off with Use 0, and its Selection stays unchanged.
                        If .Selection - 8 = outidx Then
                            .Use = 0
                        End If
                    End If
                End With
            End If
NextCin:
        Next

    End Sub

    Public Sub ExclusiveControlOutCoutChSelection(ByVal coutidx As Integer, ByVal outidx As Integer)
        Dim cnt As Integer

        If outidx < 0 Or outidx > 7 Then
            Exit Sub
        End If
        For cnt = 0 To 11
            If cnt <> coutidx Then
                With m_Couts.Item(cnt)
                    If EnabledCoutCh(cnt, True) = True Then
                        Select Case .Use
                            ' For Couts only Use 3 carries a Selection that can name an output, so
                            ' every other Use is skipped.
                            Case 3
                                If .Selection - 8 = outidx Then
                                    .Use = 0
                                End If
                            Case Else
                        End Select
                    End If
                End With
            End If
        Next

    End Sub

    Public Sub ExclusiveControlOutZminChSelection(ByVal zminidx As Integer, ByVal outidx As Integer)
        Dim cnt As Integer

        If outidx < 0 Or outidx > 7 Then
            Exit Sub
        End If
        For cnt = 0 To 11
            If cnt <> zminidx Then
                With m_Remotes.ZmCins.Item(cnt)
                    ' Passing True for both flags makes the enabled test depend only on the ZM
                    ' Cin's range and its remote's Use. Of those ZM Cins, only Use 2 or 3 entries
                    ' are checked against the output.
                    If EnabledZminCh(cnt, True, True) = True Then
                        Select Case .Use
                            Case 2
                            Case 3
                            Case Else
                                GoTo NextZmin
                        End Select
                        If .Selection - 8 = outidx Then
                            .Use = 0
                        End If
                    End If
                End With
            End If
NextZmin:
        Next

    End Sub

    Public Function ExclusiveControlOutRemoteVolume(ByVal rmtidx As Integer, ByVal outidx As Integer) As Boolean
        Dim cnt As Integer

        ExclusiveControlOutRemoteVolume = False
        If outidx < 0 Or outidx > 7 Then
            Exit Function
        End If
        For cnt = 0 To 1
            If cnt <> rmtidx Then
                With m_Remotes(cnt)
                    Select Case .Use
                        Case 1
                        Case 3
                        Case Else
                            GoTo NextRemote
                    End Select

                    ' Volume 8 to 15 means outputs 0 to 7, so this releases remotes that control
                    ' the output's volume. ExclusiveControlInRemoteVolume instead compares Volume
                    ' against an input directly.
                    If .Volume - 8 = outidx Then
                        .Use = 0
                        ExclusiveControlOutRemoteVolume = True
                    End If
                End With
            End If
NextRemote:
        Next

    End Function

    Public Sub ExclusiveControlOutPagingOut(ByVal outidx As Integer)
        Dim pa As ClassPagingData

        If outidx < 0 Or outidx > 7 Then
            Exit Sub
        End If
        pa = m_Paging
        ' A nonzero Output entry for this output is zeroed, but only while paging is on and
        ' Disable is set. With either flag off the entry stays.
        If pa.OnOff = True AndAlso pa.Disable = True AndAlso pa.Output(outidx) <> 0 Then
            pa.Output(outidx) = 0
        End If
        pa = Nothing

    End Sub

    Public Sub ExclusiveControlOutOutputPagingZone(ByVal zidx As Integer, ByVal outidx As Integer)
        Dim pa As ClassPagingData
        Dim idx As Integer

        If outidx < 0 Or outidx > 7 Then
            Exit Sub
        End If
        pa = m_Paging
        ' Output outidx is removed from each of the four paging zones except zidx.
        For idx = 0 To 3
            If idx <> zidx Then
                If pa.PagingZone(idx)(outidx) = True Then
                    pa.PagingZone(idx)(outidx) = False
                End If
            End If
        Next
        pa = Nothing

    End Sub

    Public Sub ExclusiveControlCinEventTrigger(ByVal eidx As Integer, ByVal cinidx As Integer)
        Dim cnt As Integer

        If cinidx < 0 Or cinidx > 11 Then
            Exit Sub
        End If
        For cnt = 0 To 31
            If cnt <> eidx Then
                With m_Events(cnt)
                    ' Trigger values 12 to 23 stand for Cins 0 to 11, so Trigger - 12 = cinidx
                    ' finds events triggered by this Cin. Every such event other than eidx falls
                    ' back to Trigger 0.
                    If .Trigger - 12 = cinidx Then
                        .Trigger = 0
                    End If
                End With
            End If
        Next

    End Sub

    Public Sub ExclusiveControlCinEventBusyInput(ByVal eidx As Integer, ByVal cinidx As Integer)
        Dim cnt As Integer

        If cinidx < 0 Or cinidx > 11 Then
            Exit Sub
        End If
        For cnt = 0 To 31
            If cnt <> eidx Then
                With m_Events(cnt)
                    Select Case .Trigger
                        Case 24 To 35
                        Case Else
                            GoTo NextEvent
                    End Select
                    ' Busy inputs are looked at only on events triggered by a ZM Cin, where
                    ' Trigger 24 to 35 means ZM Cin 0 to 11. BusyInput holds a Cin number plus
                    ' one, with 0 meaning none.
                    If .BusyInput - 1 = cinidx Then
                        .BusyInput = 0
                    End If
                End With
            End If
NextEvent:
        Next

    End Sub

    Public Sub ExclusiveControlCinCin(ByVal cinidx As Integer)

        If cinidx < 0 Or cinidx > 11 Then
            Exit Sub
        End If
        With m_Cins.Item(cinidx)
            ' The Cin is released by setting Use to 0, but only if it is enabled. A disabled Cin
            ' is left as it is.
            If EnabledCinCh(cinidx, True) = True Then
                .Use = 0
            End If
        End With

    End Sub

    Public Sub ExclusiveControlCinPagingZone(ByVal zidx As Integer, ByVal cinidx As Integer)
        Dim cnt As Integer
        Dim pa As ClassPagingData

        If cinidx < 0 Or cinidx > 11 Then
            Exit Sub
        End If
        If m_Paging.Trigger = 0 Then
            Exit Sub
        End If
        pa = m_Paging
        For cnt = 0 To 3
            If cnt <> zidx Then
                If pa.OnOff = True Then
                    ' Nothing is done while the paging Trigger is 0. Each zone's default-property
                    ' value is a Cin number plus one. Zones other than zidx that name this Cin are
                    ' set to 0, and only while paging is on.
                    If pa(cnt) - 1 = cinidx Then
                        pa(cnt) = 0
                    End If
                End If
            End If
        Next
        pa = Nothing

    End Sub

    Public Sub ExclusiveControlCinPagingOut(ByVal outidx As Integer, ByVal cinidx As Integer)
        Dim cnt As Integer
        Dim pa As ClassPagingData

        If cinidx < 0 Or cinidx > 11 Then
            Exit Sub
        End If
        If m_Paging.Disable = False Then
            Exit Sub
        End If
        pa = m_Paging
        For cnt = 0 To 7
            If cnt <> outidx Then
                If pa.OnOff = True And pa.Disable = True Then
                    ' Runs only with Disable set. Here Output entries hold a Cin number plus one.
                    ' Outputs other than outidx that name this Cin are zeroed, again only while
                    ' paging is on.
                    If pa.Output(cnt) - 1 = cinidx Then
                        pa.Output(cnt) = 0
                    End If
                End If
            End If
        Next
        pa = Nothing

    End Sub

    Public Sub ExclusiveControlZminEventTrigger(ByVal eidx As Integer, ByVal zminidx As Integer)
        Dim cnt As Integer

        If zminidx < 0 Or zminidx > 11 Then
            Exit Sub
        End If
        For cnt = 0 To 31
            If cnt <> eidx Then
                With m_Events(cnt)
                    ' Trigger 24 + zminidx marks an event triggered by that ZM Cin. Every such
                    ' event other than eidx falls back to Trigger 0.
                    If .Trigger - 24 = zminidx Then
                        .Trigger = 0
                    End If
                End With
            End If
        Next

    End Sub

    Public Sub ExclusiveControlZminZmin(ByVal zminidx As Integer)

        If zminidx < 0 Or zminidx > 11 Then
            Exit Sub
        End If
        With m_Remotes.ZmCins.Item(zminidx)
            If EnabledZminCh(zminidx, True, True) = True Then
                ' The ZM Cin is released by setting Use to 0, and only if EnabledZminCh accepts
                ' it.
                .Use = 0
            End If
        End With

    End Sub

    '「ZMx Cin」のイベントビジー入力を排他制御する。
    '   引数   : zminidx ・・・ ZMx Cin idx(0～11)
    '   引数   : cinidx ・・・ イベントビジー入力idx(0～11)
    Public Function ExclusiveZmCinEventBusyInput(ByVal zminidx As Integer, ByVal cinidx As Integer) As Boolean
        Dim zmi As Integer
        Dim evi As Integer
        Dim ret As Boolean

        ret = False
        If cinidx < 0 Or cinidx > 11 Then
            Exit Function
        End If
        ' A pass over all 32 events runs for each ZM Cin other than zminidx whose Use is 0. The
        ' event test does not depend on that ZM Cin, so one such entry is enough: every
        ' zmin-triggered event not tied to zminidx then loses a busy input equal to cinidx + 1.
        ' Returns True if any event changed.
        For zmi = 0 To 11
            If zmi <> zminidx Then
                Select Case m_SetData.Remotes.ZmCins.Item(zmi).Use
                    Case 0
                        For evi = 0 To 31
                            '対象「ZMx Cin」のイベントに設定されていない　AND　イベントビジー入力 = cinidx
                            '   → イベントビジー入力に未設定とする。
                            Select Case m_Events(evi).Trigger
                                Case 24 To 35
                                    If m_Events(evi).Trigger - 24 <> zminidx AndAlso _
                                       m_Events(evi).BusyInput - 1 = cinidx Then
                                        m_Events(evi).BusyInput = 0
                                        ret = True
                                    End If
                            End Select
                        Next
                    Case Else
                End Select
            End If
        Next

        ExclusiveZmCinEventBusyInput = ret
    End Function

    Public Sub ExclusivePagingEventBusyInput(ByVal eidx As Integer, ByVal cinidx As Integer)
        Dim cnt As Integer

        If cinidx < 0 Or cinidx > 11 Then
            Exit Sub
        End If
        ' Applies the same filter and reset as ExclusiveControlCinEventBusyInput. Among events
        ' other than eidx with Trigger 24 to 35, a BusyInput naming Cin cinidx becomes 0.
        ' AdjustmentData calls this for each event so that a busy input stays on one event.
        For cnt = 0 To 31
            If cnt <> eidx Then
                With m_Events(cnt)
                    Select Case .Trigger
                        Case 24 To 35
                        Case Else
                            GoTo NextEvent
                    End Select
                    If .BusyInput - 1 = cinidx Then
                        .BusyInput = 0
                    End If
                End With
            End If
NextEvent:
        Next

    End Sub

    Public Function ExclusiveZmCinSelectBusyInput(ByVal zminidx As Integer, ByVal cinidx As Integer) As Boolean
        Dim zmi As Integer
        Dim evi As Integer
        Dim ret As Boolean

        ret = False
        If cinidx < 0 Or cinidx > 11 Then
            Exit Function
        End If
        For zmi = 0 To 11
            If zmi <> zminidx Then
                With m_SetData.Remotes.ZmCins.Item(zmi)
                    Select Case .Use
                        Case 0
                            For evi = 0 To 11
                                ' For ZM Cins other than zminidx with Use 0, Selection holds a Cin
                                ' number plus one, the same value AdjustmentData copies from
                                ' BusyInput. An entry that names cinidx is cleared to 0, and ret
                                ' records the change.
                                If .Selection - 1 = cinidx Then
                                    .Selection = 0
                                    ret = True
                                End If
                            Next
                        Case Else
                    End Select
                End With
            End If
        Next

        ExclusiveZmCinSelectBusyInput = ret
    End Function

    Public Sub WriteCinEventBusyInput()
        Dim cidx As Integer
        Dim eidx As Integer

        For cidx = 0 To 11
            With m_SetData.Cins.Item(cidx)
                Select Case .Use
                    Case 9
                        ' 255 marks "not found" during the scan; real event indexes are 0 to 31.
                        ' For example, if Cin 3 has Use 9 and events 5 and 9 both have BusyInput
                        ' 4, Selection becomes 5. A Cin with no matching event is released with
                        ' Use 0 and Selection 0.
                        .Selection = 255
                        For eidx = 0 To 31
                            If m_SetData.Events(eidx).BusyInput - 1 = cidx Then
                                .Selection = eidx
                                Exit For
                            End If
                        Next
                        If .Selection = 255 Then
                            .Use = 0
                            .Selection = 0
                        End If
                    Case Else
                End Select
            End With
        Next
    End Sub

    Public Sub ExclusiveVox()

        Dim Idx As Integer
        Dim i As Integer
        Dim j As Integer

        For Idx = 0 To 7
            ' Only inputs with module code 0 are handled, as the flags are True, False, False,
            ' False. An odd input that is stereo-linked is skipped, so of a linked pair only the
            ' even input is processed.
            If m_SetData.EnabledInputCh(Idx, True, False, False, False) Then
                If Idx Mod 2 <> 0 And m_SetData.Inputs.StereoLink(Idx) Then
                    GoTo NextInput
                End If
                For i = 0 To 31
                    ' Event Input holds an input number plus one. An event with Trigger 1 on this
                    ' input turns the input's Vox off, sets its sensitivity to 5 and switches Nom
                    ' off. This happens in the live input and in all 32 scenes.
                    If m_SetData.Events(i).Input = Idx + 1 Then
                        If m_SetData.Events(i).Trigger = 1 Then
                            m_SetData.Inputs.Item(Idx).D001.Vox.OnOff = False
                            m_SetData.Inputs.Item(Idx).D001.Vox.Sensitivity = 5
                            m_SetData.Inputs.Item(Idx).Nom.OnOff = False
                            For j = 0 To 31
                                m_SetData.Scenes.Item(j)(Idx).D001.Vox.OnOff = False
                                m_SetData.Scenes.Item(j)(Idx).D001.Vox.Sensitivity = 5
                                m_SetData.Scenes.Item(j)(Idx).Nom.OnOff = False
                            Next
                        End If
                    End If
                Next
                ' Afterwards Nom is forced off wherever Vox is off, whether or not an event caused
                ' it, so Nom stays on only alongside Vox.
                If m_SetData.Inputs.Item(Idx).D001.Vox.OnOff = False Then
                    m_SetData.Inputs.Item(Idx).Nom.OnOff = False
                End If
                For j = 0 To 31
                    If m_SetData.Scenes.Item(j)(Idx).D001.Vox.OnOff = False Then
                        m_SetData.Scenes.Item(j)(Idx).Nom.OnOff = False
                    End If
                Next
            End If
NextInput:
        Next
    End Sub

    '「CinX Zmin」の排他制御を行う
    '   引数   : cinidx ・・・ Cin input idx(0～11)
    '   戻り値  ： True・・・排他制御した
    '           ： False・・・排他制御する必要なし
    Public Function ExclusiveControlCinZmCin(ByVal cinidx As Integer)
        Dim cnt As Integer

        ExclusiveControlCinZmCin = False
        ' A ZM Cin Selection holds a Cin number plus one, so cinidx + 1 finds ZM Cins pointing at
        ' this Cin. Every one of them is reset to 0, and the result is True if any matched.
        For cnt = 0 To 11
            If m_Remotes.ZmCins.Item(cnt).Selection = cinidx + 1 Then
                m_Remotes.ZmCins.Item(cnt).Selection = 0
                ExclusiveControlCinZmCin = True
            End If
        Next
    End Function

    '指定されたCinが予約されているかをチェックする。
    '   引数   : cinidx ・・・ Cin input idx(0～11)
    '   戻り値  ： True・・・予約されている
    '           ： False・・・予約されていない
    Public Function CheckReservedCin(ByVal cinidx As Integer) As Boolean

        'Cinがイネーブルでないか、
        '各CinのCinモジュール予約がないか
        CheckReservedCin = False
        If cinidx < 0 Or cinidx > 11 Then
            Exit Function
        End If
        If EnabledCinCh(cinidx, True) = False Then
            Exit Function
        End If
        ' A Cin counts as reserved only when it is enabled and its Use is nonzero. Out-of-range
        ' and disabled Cins report False.
        If m_Cins.Item(cinidx).Use <> 0 Then
            CheckReservedCin = True
            Exit Function
        End If
    End Function

    '指定されたCinイベントトリガが予約されているかをチェックする。
    '   引数   : cinidx ・・・ Cin input idx(0～11)
    Public Function CheckReservedCinEventTrigger(ByVal cinidx As Integer) As Boolean
        Dim cnt1 As Integer

        'Cinがイネーブルでない
        '一致するイベントがある（全てのイベントをチェック）
        CheckReservedCinEventTrigger = False
        If cinidx < 0 Or cinidx > 11 Then
            Exit Function
        End If
        If EnabledCinCh(cinidx, True) = False Then
            Exit Function
        End If

        ' Any of the 32 events with Trigger 12 + cinidx reserves the Cin, and the first match ends
        ' the scan.
        For cnt1 = 0 To 31
            If m_Events(cnt1).Trigger - 12 = cinidx Then
                CheckReservedCinEventTrigger = True
                Exit Function
            End If
        Next
    End Function

    '指定されたCinイベントトリガが予約されているかをチェックする。
    '   引数   : cinidx ・・・ Cin input idx(0～11)
    '          : eventIdx・・・(戻り)イベントidx(0～31)
    Public Function CheckReservedCinEventTrigger(ByVal cinidx As Integer, ByRef eventIdx As Integer) As Boolean
        Dim cnt1 As Integer

        'Cinがイネーブルでない
        '一致するイベントがある（全てのイベントをチェック）
        CheckReservedCinEventTrigger = False
        If cinidx < 0 Or cinidx > 11 Then
            Exit Function
        End If
        If EnabledCinCh(cinidx, True) = False Then
            Exit Function
        End If

        For cnt1 = 0 To 31
            If m_Events(cnt1).Trigger - 12 = cinidx Then
                ' eventIdx is written only on a match, so on False it keeps whatever the caller
                ' passed in.
                eventIdx = cnt1
                CheckReservedCinEventTrigger = True
                Exit Function
            End If
        Next
    End Function

    Public Function CheckReservedCinEventBusyInput(ByVal cinidx As Integer) As Boolean
        Dim cnt1 As Integer

        'Cinがイネーブルでない
        '一致するイベントがある（全てのイベントをチェック）
        CheckReservedCinEventBusyInput = False
        If cinidx < 0 Or cinidx > 11 Then
            Exit Function
        End If
        If EnabledCinCh(cinidx, True) = False Then
            Exit Function
        End If
        For cnt1 = 0 To 31
            '有効なイベント
            '有効な入力
            'トリガがイベントビジー入力 AND イベントビジー入力一致
            If m_SetData.Events(cnt1).Input > 0 AndAlso _
               EnabledInputCh(m_Events(cnt1).Input - 1, True, False, False, True) = True AndAlso _
               (m_Events(cnt1).Trigger >= 24 And m_Events(cnt1).Trigger <= 35) AndAlso _
               m_Events(cnt1).BusyInput - 1 = cinidx Then
                CheckReservedCinEventBusyInput = True
                Exit Function
            End If
        Next

        ' A ZM Cin with Use 0 whose Selection is cinidx + 1 also reserves the Cin. The overload
        ' that reports eventIdx does not make this second scan.
        For cnt1 = 0 To 11
            If m_SetData.Remotes.ZmCins.Item(cnt1).Use = 0 AndAlso _
               m_SetData.Remotes.ZmCins.Item(cnt1).Selection - 1 = cinidx Then
                CheckReservedCinEventBusyInput = True
                Exit Function
            End If
        Next
    End Function

    '指定されたCinイベントビジー入力が予約されているかをチェックする。
    '   引数   : cinidx ・・・ Cin input idx(0～11)
    '          : eventIdx・・・(戻り)イベントidx(0～31)
    Public Function CheckReservedCinEventBusyInput(ByVal cinidx As Integer, ByRef eventIdx As Integer) As Boolean
        Dim cnt1 As Integer

        'Cinがイネーブルでない
        '一致するイベントがある（全てのイベントをチェック）
        CheckReservedCinEventBusyInput = False
        If cinidx < 0 Or cinidx > 11 Then
            Exit Function
        End If
        If EnabledCinCh(cinidx, True) = False Then
            Exit Function
        End If
        For cnt1 = 0 To 31
            '有効なイベント
            '有効な入力
            'トリガがイベントビジー入力 AND イベントビジー入力一致
            If m_SetData.Events(cnt1).Input > 0 AndAlso _
               EnabledInputCh(m_Events(cnt1).Input - 1, True, False, False, True) = True AndAlso _
               (m_Events(cnt1).Trigger >= 24 And m_Events(cnt1).Trigger <= 35) AndAlso _
               m_Events(cnt1).BusyInput - 1 = cinidx Then
                eventIdx = cnt1
                CheckReservedCinEventBusyInput = True
                Exit Function
            End If
        Next
    End Function

    Public Function CheckReservedCinPagingZone(ByVal cinidx As Integer) As Boolean
        Dim cnt1 As Integer

        'Cinがイネーブルでない
        CheckReservedCinPagingZone = False
        If cinidx < 0 Or cinidx > 11 Then
            Exit Function
        End If
        If EnabledCinCh(cinidx, True) = False Then
            Exit Function
        End If
        ' Zones count only while paging is on, the paging input is enabled with code 0 or 3, and
        ' the paging Trigger is 2. m_Paging.Input is passed to EnabledInputCh unchanged, while
        ' event inputs are reduced by one first. Zone values hold a Cin number plus one.
        If m_Paging.OnOff = True AndAlso _
            (EnabledInputCh(m_Paging.Input, True, False, False, True) = True And _
            m_Paging.Trigger = 2) Then
            For cnt1 = 0 To 3
                If m_Paging(cnt1) - 1 = cinidx Then
                    CheckReservedCinPagingZone = True
                    Exit Function
                End If
            Next
        End If
    End Function

    '「Zmin」が予約されているかをチェックする。
    '   引数   : zmindx ・・・ Zmin input idx(0～11)
    Public Function CheckReservedZmin(ByVal zminidx As Integer) As Boolean

        '「Zmin」がイネーブルでない
        '「ZMin」が予約されている
        CheckReservedZmin = False
        If zminidx < 0 Or zminidx > 11 Then
            Exit Function
        End If
        If EnabledZminCh(zminidx, True, True) = False Then
            Exit Function
        End If
        ' A ZM Cin is reserved only when it is enabled and its Use is nonzero.
        If m_Remotes.ZmCins.Item(zminidx).Use <> 0 Then
            CheckReservedZmin = True
            Exit Function
        End If

    End Function

    '「Zminイベントトリガー」が予約されているかをチェックする。
    '   引数   : zminidx ・・・ Zmin input idx(0～11)
    Public Function CheckReservedZminEventTrigger(ByVal zminidx As Integer) As Boolean
        Dim cnt1 As Integer

        '「Zmin」がイネーブルでない
        '一致するイベントがある（全てのイベントをチェック）
        CheckReservedZminEventTrigger = False
        If zminidx < 0 Or zminidx > 11 Then
            Exit Function
        End If
        If EnabledZminCh(zminidx, True, True) = False Then
            Exit Function
        End If
        For cnt1 = 0 To 31
            ' Any event with Trigger 24 + zminidx reserves the ZM Cin as a trigger, and the first
            ' match ends the scan.
            If m_Events(cnt1).Trigger - 24 = zminidx Then
                CheckReservedZminEventTrigger = True
                Exit Function
            End If
        Next
    End Function

    '「Zminイベントトリガー」が予約されているかをチェックする。
    '   引数   : zminidx ・・・ Zmin input idx(0～11)
    '          : eventIdx・・・(戻り)イベントidx(0～31)
    Public Function CheckReservedZminEventTrigger(ByVal zminidx As Integer, ByRef eventIdx As Integer) As Boolean
        Dim cnt1 As Integer

        '「Zmin」がイネーブルでない
        '一致するイベントがある（全てのイベントをチェック）
        CheckReservedZminEventTrigger = False
        If zminidx < 0 Or zminidx > 11 Then
            Exit Function
        End If
        If EnabledZminCh(zminidx, True, True) = False Then
            Exit Function
        End If
        For cnt1 = 0 To 31
            ' eventIdx receives the first matching event's index and is left unchanged when
            ' nothing matches.
            If m_Events(cnt1).Trigger - 24 = zminidx Then
                eventIdx = cnt1
                CheckReservedZminEventTrigger = True
                Exit Function
            End If
        Next
    End Function

    Public Function CheckReservedPagingModeManualTrigger(ByRef eIdx As Integer) As Boolean
        Dim cnt As Integer

        'マニュアルイベントトリガの設定されたイベント
        CheckReservedPagingModeManualTrigger = False
        For cnt = 0 To 31
            ' Reports the first event that has an input and Trigger 2. An event with Input 0 is
            ' ignored even if its Trigger is 2.
            If m_Events(cnt).Input <> 0 AndAlso m_Events(cnt).Trigger = 2 Then
                eIdx = cnt
                CheckReservedPagingModeManualTrigger = True
                Exit Function
            End If
        Next
    End Function

    Public Function CheckReservedPagingModeAutoTrigger(ByRef eIdx As Integer) As Boolean
        Dim cnt As Integer

        'オートイベントトリガの設定されたイベント
        CheckReservedPagingModeAutoTrigger = False
        For cnt = 0 To 31
            ' Same scan for Trigger 3: the first event with an input and that trigger is reported
            ' through eIdx.
            If m_Events(cnt).Input <> 0 AndAlso m_Events(cnt).Trigger = 3 Then
                eIdx = cnt
                CheckReservedPagingModeAutoTrigger = True
                Exit Function
            End If
        Next
    End Function

    Public Function CheckReservedPagingModeGroupTrigger(ByRef num As Integer, ByRef eIdx() As Integer) As Boolean
        Dim cnt As Integer

        'グループイベントトリガの設定されたイベント
        ReDim eIdx(PAGING_MODE_GROUP_IDX_MAX)
        CheckReservedPagingModeGroupTrigger = False
        num = 0
        For cnt = 0 To 31
            ' eIdx is reallocated with PAGING_MODE_GROUP_IDX_MAX + 1 entries on every call. num
            ' counts the events, in index order, that have an input and a Trigger of 4 to 11, and
            ' eIdx(0 to num - 1) hold their indexes. Unlike the single-result overloads, this scan
            ' does not stop at the first match.
            If m_Events(cnt).Input <> 0 AndAlso _
              (m_Events(cnt).Trigger >= 4 AndAlso m_Events(cnt).Trigger <= 11) Then
                eIdx(num) = cnt
                num += 1
                CheckReservedPagingModeGroupTrigger = True
            End If
        Next
    End Function

    Public Function CheckReservedPagingModeGroupTrigger(ByVal groupIdx As Integer, ByRef eIdx As Integer) As Boolean
        Dim cnt As Integer

        'グループイベントトリガの設定されたイベント
        CheckReservedPagingModeGroupTrigger = False
        If groupIdx < 0 Or groupIdx > PAGING_MODE_GROUP_IDX_MAX Then
            Exit Function
        End If
        For cnt = 0 To 31
            ' Group groupIdx corresponds to Trigger 4 + groupIdx, and the first such event that
            ' has an input is reported.
            If m_Events(cnt).Input <> 0 AndAlso m_Events(cnt).Trigger - 4 = groupIdx Then
                eIdx = cnt
                CheckReservedPagingModeGroupTrigger = True
                Exit Function
            End If
        Next
    End Function

    Public Function CheckReservedPagingModeGroupTrigger(ByVal groupIdx As Integer) As Boolean
        Dim cnt As Integer

        'グループイベントトリガの設定されたイベント
        CheckReservedPagingModeGroupTrigger = False
        If groupIdx < 0 Or groupIdx > PAGING_MODE_GROUP_IDX_MAX Then
            Exit Function
        End If
        For cnt = 0 To 31
            ' Same test as the overload above, but only the answer is returned, not the event
            ' index.
            If m_Events(cnt).Input <> 0 AndAlso m_Events(cnt).Trigger - 4 = groupIdx Then
                CheckReservedPagingModeGroupTrigger = True
                Exit Function
            End If
        Next
    End Function

    'R/M ADRESS SW No.トリガが予約されているか
    Public Function CheckReservedRmAddressSwNoTrigger(ByVal idx As Integer) As Boolean
        Dim cnt As Integer

        'Rm Adress Sw No.
        CheckReservedRmAddressSwNoTrigger = False
        If idx < 0 Or idx > RM_SW_ALL_IDX_MAX Then
            Exit Function
        End If
        For cnt = 0 To 31
            ' Trigger 36 + idx names R/M address switch idx. Unlike the paging-mode checks, the
            ' event does not need an input to match.
            If m_Events(cnt).Trigger - 36 = idx Then
                CheckReservedRmAddressSwNoTrigger = True
                Exit Function
            End If
        Next
    End Function
    Public Function CheckReservedRmAddressSwNoTrigger(ByVal idx As Integer, ByRef eIdx As Integer) As Boolean
        Dim cnt As Integer

        'Rm Adress Sw No.
        CheckReservedRmAddressSwNoTrigger = False
        If idx < 0 Or idx > RM_SW_ALL_IDX_MAX Then
            Exit Function
        End If
        For cnt = 0 To 31
            ' Same scan as the overload above, and eIdx is written only when an event matches.
            If m_Events(cnt).Trigger - 36 = idx Then
                eIdx = cnt
                CheckReservedRmAddressSwNoTrigger = True
                Exit Function
            End If
        Next
    End Function

    '「Voxイベントトリガー」が既に使われているかをチェックする。
    '   引数   : voxidx  ・・・ Vox event idx(0～31)
    Public Function CheckReservedVoxEventTrigger(ByVal voxidx As Integer) As Boolean
        Dim cnt As Integer

        'Vox Trigger イベントが存在する
        CheckReservedVoxEventTrigger = False
        If voxidx < 0 Or voxidx > 31 Then
            Exit Function
        End If
        For cnt = 0 To 31
            ' Looks for another event on the same Input with Trigger 1. The Trigger of voxidx
            ' itself is not checked, only its Input.
            If m_Events(cnt).Input = m_Events(voxidx).Input AndAlso (cnt <> voxidx And _
                m_Events(cnt).Trigger = 1) Then
                CheckReservedVoxEventTrigger = True
                Exit Function
            End If
        Next
    End Function

    Public Sub ExclusiveControlPagingModeManualEventTrigger(ByVal eidx As Integer)
        Dim cnt As Integer
        Dim e As ClassEventData

        For cnt = 0 To 31
            If cnt <> eidx Then
                e = m_Events(cnt)
                ' Every event other than eidx whose Trigger is 2 is given Trigger 0 through e.
                If e.Trigger = 2 Then
                    e.Trigger = 0
                End If
            End If
        Next
    End Sub

    Public Sub ExclusiveControlPagingModeAutoEventTrigger(ByVal eidx As Integer)
        Dim cnt As Integer
        Dim e As ClassEventData

        For cnt = 0 To 31
            If cnt <> eidx Then
                e = m_Events(cnt)
                ' Every event other than eidx whose Trigger is 3 is given Trigger 0 through e.
                If e.Trigger = 3 Then
                    e.Trigger = 0
                End If
            End If
        Next
    End Sub

    '   戻り値  ： True・・・排他制御した
    '           ： False・・・排他制御する必要なし
    Public Function ExclusiveControlPagingModeGroupEventTrigger(ByVal eidx As Integer, ByVal groupIdx As Integer, ByRef eIdxChg As Integer) As Boolean
        Dim cnt As Integer
        Dim e As ClassEventData

        ExclusiveControlPagingModeGroupEventTrigger = False
        If groupIdx < 0 Or groupIdx > PAGING_MODE_GROUP_IDX_MAX Then
            Exit Function
        End If
        For cnt = 0 To 31
            If cnt <> eidx Then
                e = m_Events(cnt)
                ' Only the first other event on group groupIdx, meaning Trigger 4 + groupIdx, is
                ' changed. Its Trigger and Input both become 0, its index goes to eIdxChg, and the
                ' function returns True. eIdxChg is untouched when nothing matches.
                If e.Trigger - 4 = groupIdx Then
                    e.Trigger = 0
                    e.Input = 0
                    eIdxChg = cnt
                    ExclusiveControlPagingModeGroupEventTrigger = True
                    Exit Function
                End If
            End If
        Next
    End Function

    Public Sub ExclusiveControlRmAddressSwNoEventTrigger(ByVal eidx As Integer, ByVal idx As Integer)
        Dim cnt As Integer
        Dim e As ClassEventData

        If idx < 0 Or idx > RM_SW_ALL_IDX_MAX Then
            Exit Sub
        End If
        For cnt = 0 To 31
            If cnt <> eidx Then
                e = m_Events(cnt)
                ' Events other than eidx on switch idx, meaning Trigger 36 + idx, fall back to
                ' Trigger 0. Every match is reset, not just the first.
                If e.Trigger - 36 = idx Then
                    e.Trigger = 0
                End If
            End If
        Next
    End Sub

    Public Sub ExclusiveControlVoxEventTrigger(ByVal eidx As Integer)
        Dim cnt As Integer

        For cnt = 0 To 31
            ' Other events on the same Input as eidx that have Trigger 1 lose it. eidx must be 0
            ' to 31, because it indexes m_Events directly.
            If cnt <> eidx AndAlso _
                (m_Events(cnt).Input = m_Events(eidx).Input And _
                m_Events(cnt).Trigger = 1) Then
                m_Events(cnt).Trigger = 0
            End If
        Next

    End Sub

    Public Sub AdjustmentPriorityOFF(ByVal inidx As Integer)
        ' When the input's Pagings value is 3, every event bound to this input (Input = inidx + 1)
        ' is detached by setting Input to 0. Other values leave events unchanged.
        If m_Pagings(inidx) = 3 Then
            Dim cnt As Integer
            For cnt = 0 To 31
                If m_Events(cnt).Input = inidx + 1 Then
                    m_Events(cnt).Input = 0
                End If
            Next
        End If
    End Sub

    Public Sub ValidatedRmCrossPoint()
        ' Runs only when SelectionSystem is 0. For each remote and switch, the 8 by 8 grid of
        ' flags is counted, and more than one True clears the whole switch. So a switch with
        ' [2][5] and [3][5] set counts 2 and is cleared, while one with only [2][5] set is kept.
        If m_Rms.SelectionSystem = 0 Then
            Dim rmIdx As Integer
            Dim swIdx As Integer
            Dim koIdx As Integer
            Dim otIdx As Integer
            Dim onNum As Integer

            For rmIdx = 0 To RM_NUM_IDX_MAX
                For swIdx = 0 To RM_SW_IDX_MAX
                    onNum = 0
                    For koIdx = 0 To 7
                        For otIdx = 0 To 7
                            If m_Rms(rmIdx)(swIdx)(koIdx)(otIdx) = True Then
                                onNum += 1
                            End If
                        Next
                    Next

                    If onNum > 1 Then
                        m_Rms(rmIdx)(swIdx).Clear()
                    End If
                Next
            Next
        End If
    End Sub
    Public Sub AdjustmentData()
        Dim evi As Integer
        Dim remin As Integer
        Dim cin As Integer
        Dim ro As Integer

        ' Slot codes and slot-dependent data are repaired first, so the enable checks used later
        ' see the final modules. The cross-point check runs on both this instance and m_SetData,
        ' and then the vox pass runs.
        CheckSetModule()
        ValidatedRmCrossPoint()
        m_SetData.ValidatedRmCrossPoint()
        Call m_SetData.ExclusiveVox()


        ' For each zmin-triggered event that has a busy input, that busy input is removed from
        ' every other zmin-triggered event. Scanning upward means the lowest-numbered event keeps
        ' it. If events 3 and 7 both have BusyInput 2, pass 3 clears event 7, and by pass 7 event
        ' 7's value is already 0.
        For evi = 0 To 31
            Select Case m_SetData.Events(evi).Trigger
                Case 24 To 35
                    If m_Events(evi).BusyInput <> 0 Then
                        cin = m_Events(evi).BusyInput - 1
                        Call ExclusivePagingEventBusyInput(evi, cin)
                    End If
            End Select
        Next

        For evi = 0 To 31
            Select Case m_SetData.Events(evi).Trigger
                Case 24 To 35
                    If m_Events(evi).BusyInput = 0 Then
                        ' The ZM Cin index is taken from Trigger before the event is cleared,
                        ' since Clear may reset the Trigger. Such an event without a busy input is
                        ' dropped together with its ZM Cin.
                        remin = m_Events(evi).Trigger - 24
                        Me.m_Remotes.ZmCins.Item(remin).Clear()
                        m_Events(evi).Clear()
                    End If
                Case 0
                    ' Events with Trigger 0 are cleared completely. Manual-trigger events, which
                    ' have Trigger 2, keep their trigger but lose all eight output flags.
                    m_Events(evi).Clear()
                Case 2     'マニュアルイベントトリガの設定されたイベントは出力状態をクリア
                    For ro = 0 To 7
                        m_SetData.Events(evi).Output(ro) = False
                    Next

            End Select
        Next

        For remin = 0 To 11
            With m_SetData.Remotes.ZmCins.Item(remin)
                If .Use = 0 Then
                    For evi = 0 To 31
                        If m_SetData.Events(evi).Trigger - 24 = remin Then
                            Exit For
                        End If
                    Next
                    ' ZM Cins with Use 0 that no event's Trigger refers to are cleared. When the
                    ' For loop finishes without Exit For it leaves evi at 32, and evi > 31 detects
                    ' exactly that case.
                    If evi > 31 Then
                        Me.m_Remotes.ZmCins.Item(remin).Clear()
                    End If
                End If
            End With
        Next

        With m_SetData.Events
            For evi = 0 To 31
                If .Item(evi).Trigger = 1 Then
                    ' Among events with Trigger 1 on the same Input, only the lowest-numbered
                    ' keeps it, and each later duplicate is cleared entirely.
                    For cin = evi + 1 To 31
                        If .Item(evi).Input = .Item(cin).Input And _
                            .Item(cin).Trigger = 1 Then
                            .Item(cin).Clear()
                        End If
                    Next
                End If
            Next
        End With

        ' Busy inputs are kept only on zmin-triggered events with Trigger 24 to 35, and all other
        ' events get 0.
        For evi = 0 To 31
            Select Case m_SetData.Events(evi).Trigger
                Case 24 To 35
                Case Else
                    m_SetData.Events(evi).BusyInput = 0
            End Select
        Next

        ' Runs after the busy-input clean-up, so each Cin with Use 9 can point only at an event
        ' that still holds its busy input.
        WriteCinEventBusyInput()
        ' Each ZM Cin's Selection copies the BusyInput of the first event it triggers, so both
        ' ends use the same Cin number plus one. A ZM Cin that triggers no event keeps its
        ' Selection.
        For remin = 0 To 11
            For evi = 0 To 31
                ro = m_SetData.Events(evi).Trigger - 24
                If ro = remin Then
                    m_SetData.Remotes.ZmCins.Item(remin).Selection = m_SetData.Events(evi).BusyInput
                    Exit For
                End If
            Next
        Next

    End Sub

    Private Function CheckSlotSetModuleD001(ByVal idx As Integer) As Boolean
        Dim cnt As Integer

        CheckSlotSetModuleD001 = False
        ' Code 0 is allowed only in slots 0 to 3. The total input channels must stay at 8 or
        ' fewer, and no more than four code 0 modules may be fitted. If slot 0 is code 0, every
        ' slot before idx must be 0, and if slot 0 is code 1 they may be 0 or 1. For example,
        ' slots 0,1,0 fail at slot 2, which becomes 7.
        If idx < 0 Or idx > 3 Then
            Exit Function
        End If
        If SlotSetInputChCount(True, True, True, True) > 8 OrElse _
           SlotSetModuleCount(0) > 4 Then
            Exit Function
        End If
        If Me.SlotModule(0) = 0 Then
            For cnt = 0 To idx - 1
                Select Case Me.SlotModule(cnt)
                    Case 0
                        '正常
                    Case Else
                        Exit Function
                End Select
            Next
        ElseIf Me.SlotModule(0) = 1 Then
            For cnt = 0 To idx - 1
                Select Case Me.SlotModule(cnt)
                    Case 0, 1
                    Case Else
                        Exit Function
                End Select
            Next
        Else
            Exit Function
        End If

        CheckSlotSetModuleD001 = True

    End Function

    Private Function CheckSlotSetModuleAn001(ByVal idx As Integer) As Boolean
        Dim cnt As Integer

        CheckSlotSetModuleAn001 = False
        ' At most two code 1 modules are allowed, in slots 0 to 3. With slot 0 on code 0, earlier
        ' slots may be 0 or 1, and with slot 0 on code 1 they must all be 1. So slots 1,1 pass,
        ' while slots 1,0,1 fail at slot 2 because slot 1 holds code 0.
        If idx < 0 Or idx > 3 Then
            Exit Function
        End If
        If SlotSetInputChCount(True, True, True, True) > 8 OrElse _
           SlotSetModuleCount(1) > 2 Then
            Exit Function
        End If
        If Me.SlotModule(0) = 0 Then
            For cnt = 0 To idx - 1
                Select Case Me.SlotModule(cnt)
                    Case 0, 1
                        '正常
                    Case Else
                        Exit Function
                End Select
            Next
        ElseIf Me.SlotModule(0) = 1 Then
            For cnt = 0 To idx - 1
                Select Case Me.SlotModule(cnt)
                    Case 1
                    Case Else
                        Exit Function
                End Select
            Next
        Else
            Exit Function
        End If

        CheckSlotSetModuleAn001 = True

    End Function
    Private Function CheckSlotSetModuleZp001(ByVal idx As Integer) As Boolean
        Dim cnt As Integer

        CheckSlotSetModuleZp001 = False
        If idx < 0 Or idx > 3 Then
            Exit Function
        End If
        ' Only a single code 2 module is allowed, in slots 0 to 3 and under the same 8-channel
        ' limit. Only codes 0 or 1 may come before it. Slot 0 passes the order test because the
        ' loop is empty.
        If SlotSetInputChCount(True, True, True, True) > 8 OrElse _
           SlotSetModuleCount(2) > 1 Then
            Exit Function
        End If

        For cnt = 0 To idx - 1
            Select Case Me.SlotModule(cnt)
                Case 0, 1
                    '正常
                Case Else
                    Exit Function
            End Select
        Next

        CheckSlotSetModuleZp001 = True
    End Function

    Private Function CheckSlotSetModuleM900(ByVal idx As Integer) As Boolean
        Dim cnt As Integer

        CheckSlotSetModuleM900 = False
        ' Code 3 has no slot range of its own but uses the same channel limit. No empty slot (7)
        ' may come before it. In slots 4 to 7 it fails when the mirrored slot 7 - idx holds code 0
        ' or 1, so slot 5 checks slot 2.
        If SlotSetInputChCount(True, True, True, True) > 8 Then
            Exit Function
        End If
        If SlotSetModuleCount(3) > 8 Then
            Exit Function
        End If
        For cnt = 0 To idx - 1
            If Me.SlotModule(cnt) = 7 Then
                Exit Function
            End If
        Next
        If idx >= 4 And idx <= 7 AndAlso _
            (Me.SlotModule(7 - idx) = 0 Or Me.SlotModule(7 - idx) = 1) Then
            Exit Function
        End If

        CheckSlotSetModuleM900 = True
    End Function

    Private Function CheckSlotSetModuleC001(ByVal idx As Integer) As Boolean

        CheckSlotSetModuleC001 = False
        ' Code 4 may sit in any slot as long as it appears at most once. The count includes the
        ' slot being checked.
        If SlotSetModuleCount(4) <= 1 Then
            CheckSlotSetModuleC001 = True
        End If
    End Function

    Private Function CheckSlotSetModuleT001(ByVal idx As Integer) As Boolean
        Dim ret As Boolean
        Dim cnt As Integer

        ret = False
        ' Code 5 is allowed only in slots 4 to 6, at most three times. Every slot from 4 up to idx
        ' - 1 must also be code 5, so these modules form an unbroken run starting at slot 4.
        If idx < 4 Or idx > 6 Then
            Exit Function
        End If
        If SlotSetModuleCount(5) <= 3 Then
            For cnt = 4 To idx - 1
                Select Case Me.SlotModule(cnt)
                    Case 5
                    Case Else
                        Exit Function
                End Select
            Next
            ret = True
        End If

        CheckSlotSetModuleT001 = ret
    End Function

    Private Function CheckSlotSetModuleRC001(ByVal idx As Integer) As Boolean

        CheckSlotSetModuleRC001 = False
        ' Code 6 may sit in any slot as long as it appears at most once.
        If SlotSetModuleCount(6) <= 1 Then
            CheckSlotSetModuleRC001 = True
        End If
    End Function

    Private Sub CheckDataInputs()
        Dim idx As Integer

        For idx = 0 To 7
            Call CheckDataInput(idx)
        Next

    End Sub

    Private Sub CheckDataInput(ByVal idx As Integer)
        Dim inputmdl As Integer

        inputmdl = InputSetModule(idx)
        With m_Inputs.Item(idx)
            ' An input on code 2 may not keep Pagings value 3, so it is set to 1. The value is
            ' read and written through m_SetData.
            If inputmdl = 2 And m_SetData.Pagings(idx) = 3 Then
                m_SetData.Pagings(idx) = 1
            End If

            ' For a code 1 input, an output channel that is not enabled switches the feature off
            ' and resets OutputCh to 0. A monitor output that is not enabled becomes 8.
            If inputmdl = 1 Then
                If EnabledOutputCh(.An001.OutputCh, True) = False Then
                    .An001.OutputCh = 0
                    .An001.OnOff = False
                End If
                If EnabledOutputCh(.An001.MonitorOut, True) = False Then
                    .An001.MonitorOut = 8
                End If
            End If

            ' An active ducker on a code 2 or 3 input is forced to priority 3.
            If m_Inputs.Item(idx).Ducker.OnOff = True AndAlso _
               (inputmdl = 2 Or inputmdl = 3) Then
                m_Inputs.Item(idx).Ducker.Priority = 3
            End If
        End With

    End Sub

    Private Sub CheckDataCins()
        Dim idx As Integer

        For idx = 0 To 11
            Call CheckDataCin(idx)
        Next

    End Sub

    Private Sub CheckDataCin(ByVal idx As Integer)
        Dim inidx As Integer

        With m_Cins.Item(idx)
            If .Use = 2 Or .Use = 3 Or .Use = 4 Or .Use = 5 Then
                Select Case .Selection
                    Case 0 To 7
                        ' For Use 2 to 5, a Selection of 0 to 7 must be an enabled input with code
                        ' 0, 2 or 3. If it is not, Selection moves to the first such input, or to
                        ' 8 when none exists. A Selection of 8 to 15 must be an enabled output,
                        ' and otherwise it also becomes 8.
                        If Me.EnabledInputCh(.Selection, True, False, True, True) = False Then
                            .Selection = 8
                            For inidx = 0 To 7
                                If EnabledInputCh(inidx, True, False, True, True) Then
                                    .Selection = inidx
                                    Exit For
                                End If
                            Next
                        End If
                    Case 8 To 15
                        If Me.EnabledOutputCh(.Selection - 8, True) = False Then
                            .Selection = 8
                        End If
                    Case Else
                End Select
            End If

            If .Use = 5 Or .Use = 6 Then

                ' For Use 5 or 6, a SyncOut of 0 to 11 must be an enabled Cout, and otherwise it
                ' becomes 12, a value outside the Cout range. Values already outside 0 to 11 are
                ' left alone.
                Select Case .SyncOut
                    Case 0 To 11
                        If Me.EnabledCoutCh(.SyncOut, True) = False Then
                            .SyncOut = 12
                        End If
                    Case Else
                End Select
            End If
        End With

    End Sub

    Private Sub CheckDataCouts()
        Dim idx As Integer

        For idx = 0 To 11
            Call CheckDataCout(idx)
        Next

    End Sub

    Private Sub CheckDataCout(ByVal idx As Integer)
        Dim inidx As Integer

        With m_Couts.Item(idx)
            ' Only Use 3 Couts carry a Selection, and it is repaired with the same input and
            ' output rules as a Cin's.
            If .Use = 3 Then
                Select Case .Selection
                    Case 0 To 7
                        If Me.EnabledInputCh(.Selection, True, False, True, True) = False Then
                            .Selection = 8
                            For inidx = 0 To 7
                                If EnabledInputCh(inidx, True, False, True, True) Then
                                    .Selection = inidx
                                    Exit For
                                End If
                            Next
                        End If
                    Case 8 To 15
                        If Me.EnabledOutputCh(.Selection - 8, True) = False Then
                            .Selection = 8
                        End If
                    Case Else
                End Select
            End If
        End With

    End Sub

    Private Sub CheckDataRemotes()
        Dim idx As Integer

        ' Both remotes are repaired before the twelve ZM Cins.
        For idx = 0 To 1
            Call CheckDataRemote(idx)
        Next

        For idx = 0 To 11
            Call CheckDataZmin(idx)
        Next

    End Sub

    Private Sub CheckDataRemote(ByVal idx As Integer)

        '対象Zminが以下の状態のとき，チェックを行う。
        If idx < 0 Or idx > 1 Then
            Exit Sub
        End If
        With m_Remotes(idx)
            Select Case .Use
                Case 1, 3
                Case Else
                    Exit Sub
            End Select

            ' Only remotes with Use 1 or 3 have a Volume to check. An invalid Volume is either a
            ' disabled input at 0 to 7 or a disabled output at 8 to 15. With SubMode 1 it turns
            ' the remote off, and otherwise the Volume is redirected to 8 + idx, which is output 0
            ' for remote 0 and output 1 for remote 1.
            Select Case .Volume
                Case 0 To 7
                    If Me.EnabledInputCh(.Volume, True, False, True, True) = False Then
                        If m_SubMode = 1 Then
                            .Use = 0
                        Else
                            .Volume = 8 + idx
                        End If
                    End If
                Case 8 To 15
                    If Me.EnabledOutputCh(.Volume - 8, True) = False Then
                        If m_SubMode = 1 Then
                            .Use = 0
                        Else
                            .Volume = 8 + idx
                        End If
                    End If
                Case Else
            End Select
        End With
    End Sub

    Private Sub CheckDataZmin(ByVal idx As Integer)
        Dim inidx As Integer

        '対象Zminが以下の状態のとき，チェックを行う。
        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If
        With m_Remotes.ZmCins.Item(idx)
            Select Case .Use
                Case 2, 3
                Case Else
                    Exit Sub
            End Select

            ' Only ZM Cins with Use 2 or 3 are checked, and their Selection is repaired with the
            ' same rules as a Cin's.
            Select Case .Selection
                Case 0 To 7
                    If Me.EnabledInputCh(.Selection, True, False, True, True) = False Then
                        .Selection = 8
                        For inidx = 0 To 7
                            If EnabledInputCh(inidx, True, False, True, True) Then
                                .Selection = inidx
                                Exit For
                            End If
                        Next
                    End If
                Case 8 To 15
                    If Me.EnabledOutputCh(.Selection - 8, True) = False Then
                        .Selection = 8
                    End If
                Case Else
            End Select
        End With
    End Sub

    Private Sub CheckDataPaging()

        ' Paging is switched off when its input is not enabled with module code 0, 2 or 3.
        If m_Paging.OnOff = True And EnabledInputCh(m_Paging.Input, True, False, True, True) = False Then
            m_Paging.OnOff = False
        End If

        If m_Paging.OnOff = True Then
            Dim pagingmdl As Integer
            Dim idx As Integer

            pagingmdl = InputSetModule(m_Paging.Input)
            ' If the paging input is not code 2 and a trigger is set, each zone entry must name an
            ' enabled Cin or become 0. Zone entries hold a Cin number plus one. SyncOut must be an
            ' enabled Cout or become 12.
            If pagingmdl <> 2 And m_Paging.Trigger <> 0 Then
                For idx = 0 To 3
                    If m_Paging(idx) <> 0 And EnabledCinCh(m_Paging(idx) - 1, True) = False Then
                        m_Paging(idx) = 0
                    End If
                Next

                If m_Paging.SyncOut <> 12 And EnabledCoutCh(m_Paging.SyncOut, True) = False Then
                    m_Paging.SyncOut = 12
                End If
            End If

            ' With Disable set, each output entry must likewise name an enabled Cin, using a Cin
            ' number plus one, or become 0.
            If m_Paging.Disable = True Then
                For idx = 0 To 7
                    If m_Paging.Output(idx) <> 0 And EnabledCinCh(m_Paging.Output(idx) - 1, True) = False Then
                        m_Paging.Output(idx) = 0
                    End If
                Next
            End If

        End If
    End Sub

    Public ReadOnly Property EnabledPagingCh(ByVal idx As Integer) As Boolean
        Get
            EnabledPagingCh = False
            ' An input counts for paging when its Pagings value is 0, 1 or 2. Value 3 does not
            ' count; it is the value CheckDataInput removes from code 2 inputs and that
            ' AdjustmentPriorityOFF reacts to.
            If idx >= 0 And idx <= 7 AndAlso _
                m_SetData.Pagings(idx) >= 0 AndAlso m_SetData.Pagings(idx) <= 2 Then
                EnabledPagingCh = True
            End If
        End Get
    End Property

    Public ReadOnly Property EnabledPagingCh() As Boolean
        Get
            Dim idx As Integer

            EnabledPagingCh = False
            ' True as soon as any of the eight inputs has a Pagings value of 0 to 2, and False
            ' when none does.
            For idx = 0 To 7
                If m_SetData.Pagings(idx) >= 0 AndAlso m_SetData.Pagings(idx) <= 2 Then
                    EnabledPagingCh = True
                    Exit For
                End If
            Next
        End Get
    End Property
End Class
