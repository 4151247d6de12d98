''' <summary>
''' Holds the settings of a scene and of a bank of scenes as fixed-size arrays created once in each
''' constructor. ClassSceneData owns eight input slots, eight output slots and four paging-zone
''' slots, while ClassScenesData owns 32 scene names, 32 ClassSceneData items and a power-on value.
''' The indexed properties ignore out-of-range indexes on write and return Nothing on read. Clear,
''' Copy and Equal walk every slot and delegate to the same-named methods of each element, so the
''' bank's versions cascade down into every scene.
''' </summary>
<Serializable()>
Public Class ClassSceneData
    ''' <summary>
    ''' Indexes 0 to 7; most properties and loops below take their range from these array bounds
    ''' rather than from literals.
    ''' </summary>
    Dim m_Input(7) As ClassInputData    'ingresso (con remoto)
    Dim m_Output(7) As ClassOutputData    'uscita (con altre uscite)
    Dim m_PagingZone(3) As ClassPagingZoneData  'paging Zone
    ''' <summary>
    ''' Each slot gets its own object here, so Clear, Copy and Equal can call straight into every
    ''' element without a null check.
    ''' </summary>
    Public Sub New()
        Dim i As Integer
        'SOURCE Input
        For i = LBound(m_Input) To UBound(m_Input)
            m_Input(i) = New ClassInputData
        Next i

        'SOURCE Output
        For i = LBound(m_Output) To UBound(m_Output)
            m_Output(i) = New ClassOutputData
        Next i

        For i = LBound(m_PagingZone) To UBound(m_PagingZone)
            m_PagingZone(i) = New ClassPagingZoneData
        Next i

    End Sub
    'SOURCE INPUT
    Default Public Property Input(ByVal idx As Integer) As ClassInputData
        Get
            ' An index outside the array reads as Nothing instead of throwing, and the setter
            ' below silently drops such writes.
            If idx >= LBound(m_Input) And idx <= UBound(m_Input) Then Return m_Input(idx)
            Return Nothing
        End Get
        Set(ByVal Value As ClassInputData)
            If idx >= LBound(m_Input) And idx <= UBound(m_Input) Then m_Input(idx) = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes the same m_Input storage as the default Input property, under another name.
    ''' </summary>
    Public Property Inputs(ByVal idx As Integer) As ClassInputData
        Get
            Return Input(idx)
        End Get
        Set(ByVal Value As ClassInputData)
            Input(idx) = Value
        End Set
    End Property

    Public Property Output(ByVal idx As Integer) As ClassOutputData
        Get
            If idx >= LBound(m_Output) And idx <= UBound(m_Output) Then Return m_Output(idx)
            Return Nothing
        End Get
        Set(ByVal Value As ClassOutputData)
            If idx >= LBound(m_Output) And idx <= UBound(m_Output) Then m_Output(idx) = Value
        End Set
    End Property

    Public Property PagingZone(ByVal idx As Integer) As ClassPagingZoneData
        Get
            If idx >= LBound(m_PagingZone) And idx <= UBound(m_PagingZone) Then Return m_PagingZone(idx)
            Return Nothing
        End Get
        Set(ByVal Value As ClassPagingZoneData)
            If idx >= LBound(m_PagingZone) And idx <= UBound(m_PagingZone) Then m_PagingZone(idx) = Value
        End Set
    End Property

    Public Sub Clear()
        Dim i As Integer
        'SOURCE Input
        For i = LBound(m_Input) To UBound(m_Input)
            ' Inputs are cleared with the argument 7, while outputs and paging zones are cleared
            ' with no argument.
            m_Input(i).Clear(7)
        Next i
        'SOURCE Output
        For i = LBound(m_Output) To UBound(m_Output)
            m_Output(i).Clear()
        Next i
        ' The literal 0 To 3 matches the four-slot m_PagingZone array, and Copy and Equal repeat
        ' it, so resizing that array means editing all three loops.
        For i = 0 To 3
            m_PagingZone(i).Clear()
        Next
    End Sub

    ''' <summary>
    ''' Copies into the objects this scene already holds, element by element, so the two scenes
    ''' never end up sharing element instances.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassSceneData)
        Dim i As Integer
        With from
            'SOURCE Input
            For i = LBound(m_Input) To UBound(m_Input)
                m_Input(i).Copy(.Input(i))
            Next i
            'SOURCE Output
            For i = LBound(m_Output) To UBound(m_Output)
                m_Output(i).Copy(.Output(i))
            Next i
            For i = 0 To 3
                m_PagingZone(i).Copy(.PagingZone(i))
            Next
        End With
    End Sub

    Public Function Equal(ByRef [op] As ClassSceneData) As Boolean
        Dim ret As Boolean = True
        Dim i As Integer
        With [op]
            'SOURCE Input
            For i = LBound(m_Input) To UBound(m_Input)
                ' The first mismatch sets ret to False and jumps to the label, skipping all
                ' remaining comparisons.
                If Not (m_Input(i).Equal(.Input(i))) Then ret = False : GoTo ret
            Next i
            'SOURCE Output
            For i = LBound(m_Output) To UBound(m_Output)
                If Not (m_Output(i).Equal(.Output(i))) Then ret = False : GoTo ret
            Next i
            'PagingZone
            For i = 0 To 3
                If Not (m_PagingZone(i).Equal(.PagingZone(i))) Then ret = False : GoTo ret
            Next
        End With
ret:
        Return ret
    End Function
End Class

<Serializable()>
Public Class ClassScenesData

    ''' <summary>
    ''' The setter stores any integer with no range check against the 32 scenes.
    ''' </summary>
    Dim m_PowerOn As Integer  'Scene Attivata all'accensione
    Dim m_Name(32 - 1) As String
    Dim m_Item(32 - 1) As ClassSceneData
    Public Sub New()
        Dim idx As Integer
        For idx = LBound(m_Item) To UBound(m_Item)
            m_Item(idx) = New ClassSceneData
        Next idx
    End Sub

    Public Property PowerOn() As Integer
        Get
            Return m_PowerOn
        End Get
        Set(ByVal Value As Integer)
            m_PowerOn = Value
        End Set
    End Property

    Default Public Property Name(ByVal idx As Integer) As String 'Nome della Scene
        Get
            If idx >= LBound(m_Name) And idx <= UBound(m_Name) Then Return m_Name(idx)
            Return Nothing
        End Get
        Set(ByVal Value As String)
            If idx >= LBound(m_Name) And idx <= UBound(m_Name) Then m_Name(idx) = Value
        End Set
    End Property

    Public Property Item(ByVal idx As Integer) As ClassSceneData
        Get
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then Return m_Item(idx)
            Return Nothing
        End Get
        Set(ByVal Value As ClassSceneData)
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then m_Item(idx) = Value
        End Set
    End Property

    Public Sub Clear()
        Dim idx As Integer
        ' 32 is one past the last scene index, 31.
        m_PowerOn = 32
        For idx = 0 To 31
            Clear(idx)
        Next idx
    End Sub

    Public Sub Clear(ByVal idx As Integer)
        If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
            ' Default names are one-based: index 0 becomes SCENE1 and index 31 becomes SCENE32.
            m_Name(idx) = "SCENE" + (idx + 1).ToString
            m_Item(idx).Clear()
        End If
    End Sub

    ''' <summary>
    ''' Only names and scene contents are copied; m_PowerOn keeps its current value.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassScenesData)
        Dim i As Integer
        With from
            For i = LBound(m_Name) To UBound(m_Name)
                m_Name(i) = .Name(i)
            Next i
            For i = LBound(m_Item) To UBound(m_Item)
                m_Item(i).Copy(.Item(i))
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Names are compared first, then scenes, and m_PowerOn takes no part in the result.
    ''' </summary>
    Public Function Equal(ByRef [op] As ClassScenesData) As Boolean
        Dim ret As Boolean = True
        Dim i As Integer
        With [op]
            For i = LBound(m_Name) To UBound(m_Name)
                If m_Name(i) <> .Name(i) Then ret = False : GoTo ret
            Next i
            For i = LBound(m_Item) To UBound(m_Item)
                If Not (m_Item(i).Equal(.Item(i))) Then ret = False : GoTo ret
            Next i
        End With
ret:
        Return ret
    End Function

End Class
