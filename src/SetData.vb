''' <summary>
''' Holds configuration data. ClassCinsData keeps twelve slot numbers with twelve ClassCinData
''' items. ClassCmpData combines eight slot-module values with sections for inputs, outputs, Cins,
''' Couts, remotes, keylock, events, paging, scenes and comm. Both classes follow one pattern: Clear
''' resets to defaults, Copy takes values member by member from another object, and Equal compares
''' member by member, handing each section to its own Clear, Copy or Equal. Indexed properties check
''' the index against the array bounds and ignore writes that are out of range.
''' </summary>
<Serializable()> _
Public Class ClassCinsData
    ''' <summary>
    ''' Indices 0 to 11 give twelve entries, the same as m_Item, and every loop walks both arrays
    ''' with the bounds of m_Item.
    ''' </summary>
    Dim m_SlotNo(11) As Integer
    Dim m_Item(11) As ClassCinData

    ''' <summary>
    ''' Creates every item up front so that Clear, Copy and Equal can call into m_Item directly.
    ''' Slot numbers stay 0 until Clear runs.
    ''' </summary>
    Sub New()
        Dim i As Integer

        For i = LBound(m_Item) To UBound(m_Item)
            m_Item(i) = New ClassCinData()
        Next i
    End Sub

    ''' <summary>
    ''' For an out-of-range index, Get falls through and returns the Integer default 0, and Set does
    ''' nothing.
    ''' </summary>
    Public Property SlotNo(ByVal idx As Integer) As Integer
        Get
            If idx >= LBound(m_SlotNo) And idx <= UBound(m_SlotNo) Then
                Return m_SlotNo(idx)
            End If
        End Get
        Set(ByVal Value As Integer)
            If idx >= LBound(m_SlotNo) And idx <= UBound(m_SlotNo) Then
                m_SlotNo(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' The default property, so cins(i) reads an item. An out-of-range index returns Nothing on Get
    ''' and is ignored on Set.
    ''' </summary>
    Default Public Property Item(ByVal idx As Integer) As ClassCinData
        Get
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                Return m_Item(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As ClassCinData)
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                m_Item(idx) = Value
            End If
        End Set
    End Property

    Public Sub Clear()
        Dim i As Integer
        For i = LBound(m_Item) To UBound(m_Item)
            ' Indices 0 to 3 get slot number 8 and indices 4 to 11 get 9; for example, i = 3 gives
            ' 8 and i = 4 gives 9.
            If i <= 3 Then
                m_SlotNo(i) = 8
            Else
                m_SlotNo(i) = 9
            End If
            Clear(i)
        Next i

    End Sub
    Public Sub Clear(ByVal idx As Integer)
        If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
            m_Item(idx).Clear()
        End If
    End Sub

    ''' <summary>
    ''' Keeps this object's own item instances and calls Copy on each one with the source item at
    ''' the same index.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassCinsData)
        Dim cins As ClassCinsData
        Dim i As Integer

        cins = from
        For i = LBound(m_Item) To UBound(m_Item)
            m_SlotNo(i) = cins.SlotNo(i)
            m_Item(i).Copy(cins.Item(i))
        Next i
        cins = Nothing
    End Sub

    Public Function Equal(ByRef op As ClassCinsData) As Boolean
        Dim equal_flag As Boolean = True
        Dim i As Integer
        Dim op_cins As ClassCinsData

        op_cins = op

        For i = LBound(m_Item) To UBound(m_Item)
            ' Or evaluates both sides, so the item's Equal runs even when the slot numbers already
            ' differ. The loop stops at the first index that does not match.
            If (m_SlotNo(i) <> op_cins.SlotNo(i)) Or Not (m_Item(i).Equal(op_cins.Item(i))) Then
                equal_flag = False
                Exit For
            End If
        Next i

        op_cins = Nothing
        Return equal_flag
    End Function
End Class

Public Class ClassCmpData
    Dim m_Mode As Integer
    Dim m_SubMode As Integer
    ''' <summary>
    ''' Eight entries, indices 0 to 7, reached through the default indexed property SlotModule.
    ''' </summary>
    Dim m_SlotModule(7) As Integer
    Dim m_Inputs As ClassInputsData
    Dim m_Outputs As ClassOutputsData
    Dim m_Cins As ClassCinsData
    Dim m_Couts As ClassCoutsData
    Dim m_Remotes As ClassRemotesData
    Dim m_Keylock As ClassKeylockData
    Dim m_Events As ClassEventsData
    Dim m_Paging As ClassPagingData
    Dim m_Scenes As ClassScenesData
    Dim m_Comm As ClassCommData
    ''' <summary>
    ''' Holds 0 after construction and becomes -1 only when Clear runs.
    ''' </summary>
    Dim m_SceneIndex As Integer

    Sub New()
        m_Mode = 0
        m_SubMode = 0
        m_Inputs = New ClassInputsData()
        m_Outputs = New ClassOutputsData()
        m_Cins = New ClassCinsData()
        m_Couts = New ClassCoutsData()
        m_Remotes = New ClassRemotesData()
        m_Keylock = New ClassKeylockData()
        m_Events = New ClassEventsData()
        m_Paging = New ClassPagingData()
        m_Scenes = New ClassScenesData()
        m_Comm = New ClassCommData()
    End Sub

    Public Property Mode() As Integer
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As Integer)
            m_Mode = Value
        End Set
    End Property
    Public Property SubMode() As Integer
        Get
            Return m_SubMode
        End Get
        Set(ByVal Value As Integer)
            m_SubMode = Value
        End Set
    End Property
    Default Public Property SlotModule(ByVal idx As Integer) As Integer
        Get
            If idx >= LBound(m_SlotModule) And idx <= UBound(m_SlotModule) Then
                ' For an out-of-range index, Get falls through to the Integer default 0.
                Return m_SlotModule(idx)
            End If
        End Get
        Set(ByVal Value As Integer)
            If idx >= LBound(m_SlotModule) And idx <= UBound(m_SlotModule) Then
                m_SlotModule(idx) = Value
            End If
        End Set
    End Property
    Public Property Inputs() As ClassInputsData
        Get
            Return m_Inputs
        End Get
        Set(ByVal Value As ClassInputsData)
            m_Inputs = Value
        End Set
    End Property
    Public Property Outputs() As ClassOutputsData
        Get
            Return m_Outputs
        End Get
        Set(ByVal Value As ClassOutputsData)
            m_Outputs = Value
        End Set
    End Property
    Public Property Cins() As ClassCinsData
        Get
            Return m_Cins
        End Get
        Set(ByVal Value As ClassCinsData)
            m_Cins = Value
        End Set
    End Property

    Public Property Couts() As ClassCoutsData
        Get
            Return m_Couts
        End Get
        Set(ByVal Value As ClassCoutsData)
            m_Couts = Value
        End Set
    End Property

    Public Property Remotes() As ClassRemotesData
        Get
            Return m_Remotes
        End Get
        Set(ByVal Value As ClassRemotesData)
            m_Remotes = Value
        End Set
    End Property
    Public Property Keylock() As ClassKeylockData
        Get
            Return m_Keylock
        End Get
        Set(ByVal Value As ClassKeylockData)
            m_Keylock = Value
        End Set
    End Property
    Public Property Events() As ClassEventsData
        Get
            Return m_Events
        End Get
        Set(ByVal Value As ClassEventsData)
            m_Events = Value
        End Set
    End Property
    Public Property Paging() As ClassPagingData
        Get
            Return m_Paging
        End Get
        Set(ByVal Value As ClassPagingData)
            m_Paging = Value
        End Set
    End Property
    Public Property Scenes() As ClassScenesData
        Get
            Return m_Scenes
        End Get
        Set(ByVal Value As ClassScenesData)
            m_Scenes = Value
        End Set
    End Property
    Public Property Comm() As ClassCommData
        Get
            Return m_Comm
        End Get
        Set(ByVal Value As ClassCommData)
            m_Comm = Value
        End Set
    End Property
    Public Property SceneIndex() As Integer
        Get
            SceneIndex = m_SceneIndex
        End Get
        Set(ByVal Value As Integer)
            m_SceneIndex = Value
        End Set
    End Property

    ''' <summary>
    ''' Sets mode and submode to 0, every slot module to 7 and SceneIndex to -1, and clears each
    ''' section except m_Comm.
    ''' </summary>
    Public Sub Clear()
        Dim i As Integer

        m_Mode = 0
        m_SubMode = 0
        For i = LBound(m_SlotModule) To UBound(m_SlotModule)
            m_SlotModule(i) = 7
        Next i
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
    End Sub

    ''' <summary>
    ''' Takes a ClassSetData rather than a ClassCmpData and reads Mode, SubMode, the eight slot
    ''' modules, each section and SceneIndex from it. Comm is not copied.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassSetData)
        Dim i As Integer
        Dim setData As ClassSetData

        setData = from
        m_Mode = setData.Mode
        m_SubMode = setData.SubMode
        For i = LBound(m_SlotModule) To UBound(m_SlotModule)
            m_SlotModule(i) = setData.SlotModule(i)
        Next i

        m_Inputs.Copy(setData.Inputs)
        m_Outputs.Copy(setData.Outputs)
        m_Cins.Copy(setData.Cins)
        m_Couts.Copy(setData.Couts)
        m_Remotes.Copy(setData.Remotes)
        m_Keylock.Copy(setData.Keylock)
        m_Events.Copy(setData.Events)
        m_Paging.Copy(setData.Paging)
        m_Scenes.Copy(setData.Scenes)
        m_SceneIndex = setData.SceneIndex
        setData = Nothing
    End Sub

    ''' <summary>
    ''' Compares the slot modules, each section and SceneIndex; Mode, SubMode and Comm are not part
    ''' of the comparison. It returns False at the first slot module that differs.
    ''' </summary>
    Public Function Equal(ByRef op As ClassSetData) As Boolean
        Dim equal_flag As Boolean = True
        Dim i As Integer


        For i = LBound(m_SlotModule) To UBound(m_SlotModule)
            If (m_SlotModule(i) <> op.SlotModule(i)) Then
                equal_flag = False
                GoTo NOT_EQUAL
            End If
        Next i

        ' Or evaluates every Equal call, even after one has already returned False.
        If (Not (m_Inputs.Equal(op.Inputs)) Or _
            Not (m_Outputs.Equal(op.Outputs)) Or _
            Not (m_Cins.Equal(op.Cins)) Or _
            Not (m_Couts.Equal(op.Couts)) Or _
            Not (m_Remotes.Equal(op.Remotes)) Or _
            Not (m_Keylock.Equal(op.Keylock)) Or _
            Not (m_Events.Equal(op.Events)) Or _
            Not (m_Paging.Equal(op.Paging)) Or _
            Not (m_Scenes.Equal(op.Scenes)) Or _
            (m_SceneIndex <> op.SceneIndex)) Then
            equal_flag = False
            GoTo NOT_EQUAL
        End If
' Both GoTo jumps and the normal fall-through arrive here with equal_flag already set.
NOT_EQUAL:
        Return equal_flag
    End Function
End Class
