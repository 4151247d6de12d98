' Holds a settings model as serializable classes: paging settings, remote settings and RM
' crosspoint data, each built on fixed-size arrays behind bounds-checked indexed properties, plus
' a SerialPort subclass. Container classes create their child objects in their constructors and
' own them. Clear resets values to defaults by calling Clear down through the children. Where
' present, Copy writes values into the existing children rather than sharing references, and Equal
' compares the same fields that Copy writes. SafeSerialPort wraps Open and Close so it can
' remember the base stream, and it re-raises DataReceived, which it also polls for on Mono.
Option Explicit On
Option Strict On

Imports System.IO.Ports

#Region "Settings"

#Region "Paging"


''' <summary>
''' Paging data class
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class ClassPagingData
    Private m_OnOff As Boolean
    Private m_Input As Integer
    Private m_Trigger As Integer
    ''' <summary>
    ''' Four zone values (indexes 0 to 3). Clear fills them with 1 to 4. Binary serialization of
    ''' this class also needs every field type, including ClassPagingZoneData, to be serializable.
    ''' </summary>
    Private m_Zone(3) As Integer
    Private m_SyncOut As Integer
    Private m_Disable As Boolean
    ''' <summary>
    ''' Eight output values (indexes 0 to 7), all set to 0 by Clear.
    ''' </summary>
    Private m_Output(7) As Integer
    Private m_PagingZone(3) As ClassPagingZoneData

    Public Property OnOff() As Boolean
        Get
            Return (m_OnOff)
        End Get
        Set(ByVal Value As Boolean)
            m_OnOff = Value
        End Set
    End Property

    Public Property Input() As Integer
        Get
            Return (m_Input)
        End Get
        Set(ByVal Value As Integer)
            m_Input = Value
        End Set
    End Property

    Public Property Trigger() As Integer
        Get
            Return (m_Trigger)
        End Get
        Set(ByVal Value As Integer)
            m_Trigger = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the default property, so data(i) reads zone i. An index outside 0 to 3 is ignored on
    ''' set. On get, the getter falls off its end without a Return, so it yields 0.
    ''' </summary>
    Default Public Property Zone(ByVal idx As Integer) As Integer
        Get
            If ((idx >= LBound(m_Zone)) And (idx <= UBound(m_Zone))) Then
                Return (m_Zone(idx))
            End If
        End Get
        Set(ByVal Value As Integer)
            If ((idx >= LBound(m_Zone)) And (idx <= UBound(m_Zone))) Then
                m_Zone(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>The C-in trigger of zone idx: another name of Zone.</summary>
    Public ReadOnly Property cinTrigger(ByVal idx As Integer) As Integer
        Get
            Return Zone(idx)
        End Get
    End Property

    Public Property SyncOut() As Integer
        Get
            Return (m_SyncOut)
        End Get
        Set(ByVal Value As Integer)
            m_SyncOut = Value
        End Set
    End Property

    Public Property Disable() As Boolean
        Get
            Return (m_Disable)
        End Get
        Set(ByVal Value As Boolean)
            m_Disable = Value
        End Set
    End Property

    Public Property Output(ByVal idx As Integer) As Integer
        Get
            If ((idx >= LBound(m_Output)) And (idx <= UBound(m_Output))) Then
                Return (m_Output(idx))
            End If
        End Get
        Set(ByVal Value As Integer)
            If ((idx >= LBound(m_Output)) And (idx <= UBound(m_Output))) Then
                m_Output(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the integer getters, an out-of-range index here explicitly returns Nothing. A caller
    ''' that chains .OnOff(...) onto the result would then fail.
    ''' </summary>
    Public Property PagingZone(ByVal idx As Integer) As ClassPagingZoneData
        Get
            If ((idx >= LBound(m_PagingZone)) And (idx <= UBound(m_PagingZone))) Then
                Return (m_PagingZone(idx))
            End If
            Return (Nothing)
        End Get
        Set(ByVal Value As ClassPagingZoneData)
            If ((idx >= LBound(m_PagingZone)) And (idx <= UBound(m_PagingZone))) Then
                m_PagingZone(idx) = Value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Only the zone objects are created here; Clear is not called. Until Clear runs, the scalars
    ''' and arrays hold 0 and False, for example Zone(0) is 0 rather than the 1 that Clear sets.
    ''' </summary>
    Public Sub New()

        For idx As Integer = LBound(m_PagingZone) To UBound(m_PagingZone)
            m_PagingZone(idx) = New ClassPagingZoneData
        Next

    End Sub

    ''' <summary>
    ''' Sets the defaults Input 1, Trigger 2 and SyncOut 12. Zones get 1 + idx, so indexes 0, 1, 2
    ''' and 3 hold 1, 2, 3 and 4.
    ''' </summary>
    Public Sub Clear()
        Dim idx As Integer

        m_OnOff = False
        m_Input = 1
        m_Trigger = 2
        For idx = 0 To UBound(m_Zone)
            m_Zone(idx) = 1 + idx
        Next
        m_SyncOut = 12
        m_Disable = False
        For idx = 0 To UBound(m_Output)
            m_Output(idx) = 0
        Next
        For idx = 0 To UBound(m_PagingZone)
            m_PagingZone(idx).Clear()
        Next
    End Sub

    ''' <summary>
    ''' Copies values field by field, so afterwards the two objects share no array or zone object.
    ''' from must not be Nothing because its properties are read directly. ByRef does not matter
    ''' here, since from is never reassigned.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassPagingData)
        Dim idx As Integer
        Dim src As ClassPagingData

        src = from
        m_OnOff = src.OnOff
        m_Input = src.Input
        m_Trigger = src.Trigger
        For idx = 0 To UBound(m_Zone)
            m_Zone(idx) = src.Zone(idx)
        Next
        m_SyncOut = src.SyncOut
        m_Disable = src.Disable
        For idx = 0 To UBound(m_Output)
            m_Output(idx) = src.Output(idx)
        Next
        For idx = 0 To UBound(m_PagingZone)
            ' Copies into the zone object this instance already owns, rather than taking the
            ' source's reference. This keeps the two trees independent.
            m_PagingZone(idx).Copy(src.PagingZone(idx))
        Next
        src = Nothing
    End Sub

    ''' <summary>
    ''' Compares in stages (the scalars, then the zones, then SyncOut and Disable, then the outputs,
    ''' then the paging zones). A mismatch in one stage stops any later stage from running. The
    ''' result is True only when every field matches. op must not be Nothing.
    ''' </summary>
    Public Function Equal(ByRef op As ClassPagingData) As Boolean
        Dim comp As ClassPagingData
        Dim ret, fail As Boolean
        Dim idx As Integer

        ret = True
        comp = op
        fail = False
        If m_OnOff <> comp.OnOff Then fail = True
        If m_Input <> comp.Input Then fail = True
        If m_Trigger <> comp.Trigger Then fail = True
        If fail Then
            ret = False
        Else
            fail = False
            For idx = 0 To UBound(m_Zone)
                If m_Zone(idx) <> comp.Zone(idx) Then
                    fail = True
                    Exit For
                End If
            Next
            If fail Then
                ret = False
            Else
                If m_SyncOut <> comp.SyncOut Then fail = True
                If m_Disable <> comp.Disable Then fail = True
                If fail Then
                    ret = False
                Else
                    fail = False
                    For idx = 0 To UBound(m_Output)
                        If m_Output(idx) <> comp.Output(idx) Then
                            fail = True
                            Exit For
                        End If
                    Next
                    If fail Then
                        ret = False
                    Else
                        fail = False
                        For idx = 0 To UBound(m_PagingZone)
                            ' Equality is decided by the nested zone's flag-by-flag comparison,
                            ' not by reference.
                            If Not m_PagingZone(idx).Equal(comp.PagingZone(idx)) Then
                                fail = True
                                Exit For
                            End If
                        Next
                        If fail = True Then
                            ret = False
                        End If
                    End If
                End If
                    comp = Nothing
            End If
        End If
        Return (ret)
    End Function

End Class


''' <summary>
''' The Paging data class
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class ClassPagingsData
    Private m_Outputs As ClassOutputsData
    Private m_Common As ClassPagingCommonData
    ''' <summary>
    ''' Priority, trigger on/off and trigger threshold are parallel eight-entry arrays that share
    ''' indexes 0 to 7.
    ''' </summary>
    Private m_Priority(7) As Integer
    Private m_TriggerOnOff(7) As Boolean
    Private m_TriggerThreshold(7) As Integer

    Public Property Outputs() As ClassOutputsData
        Get
            Return (m_Outputs)
        End Get
        Set(ByVal Value As ClassOutputsData)
            m_Outputs = Value
        End Set
    End Property

    Public Property Common() As ClassPagingCommonData
        Get
            Return (m_Common)
        End Get
        Set(ByVal Value As ClassPagingCommonData)
            m_Common = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the default property, so pagings(i) reads priority i. Item exposes the same storage
    ''' under another name. An out-of-range index reads as 0 and writes nothing.
    ''' </summary>
    Default Public Property Priority(ByVal idx As Integer) As Integer
        Get
            If ((idx >= LBound(m_Priority)) And (idx <= UBound(m_Priority))) Then
                Return (m_Priority(idx))
            End If
        End Get
        Set(ByVal Value As Integer)
            If ((idx >= LBound(m_Priority)) And (idx <= UBound(m_Priority))) Then
                m_Priority(idx) = Value
            End If
        End Set
    End Property
    Public Property Item(ByVal idx As Integer) As Integer
        Get
            Return Priority(idx)
        End Get
        Set(ByVal Value As Integer)
            Priority(idx) = Value
        End Set
    End Property

    Public Property TriggerOnOff(ByVal idx As Integer) As Boolean
        Get
            If ((idx >= LBound(m_TriggerOnOff)) And (idx <= UBound(m_TriggerOnOff))) Then
                Return (m_TriggerOnOff(idx))
            End If
        End Get
        Set(ByVal Value As Boolean)
            If ((idx >= LBound(m_TriggerOnOff)) And (idx <= UBound(m_TriggerOnOff))) Then
                m_TriggerOnOff(idx) = Value
            End If
        End Set
    End Property

    Public Property TriggerThreshold(ByVal idx As Integer) As Integer
        Get
            If ((idx >= LBound(m_TriggerThreshold)) And (idx <= UBound(m_TriggerThreshold))) Then
                Return (m_TriggerThreshold(idx))
            End If
        End Get
        Set(ByVal Value As Integer)
            If ((idx >= LBound(m_TriggerThreshold)) And (idx <= UBound(m_TriggerThreshold))) Then
                m_TriggerThreshold(idx) = Value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Only the two child objects are created here. The arrays stay at 0 and False until Clear sets
    ''' priority 3 and threshold 5.
    ''' </summary>
    Public Sub New()
        m_Outputs = New ClassOutputsData
        m_Common = New ClassPagingCommonData
    End Sub

    Public Sub Clear()
        Dim idx As Integer
        ' The children must exist before these calls, so Clear depends on the constructor having
        ' run first.
        m_Outputs.Clear()
        m_Common.Clear()
        For idx = LBound(m_Priority) To UBound(m_Priority)
            m_Priority(idx) = 3
        Next
        For idx = 0 To UBound(m_TriggerOnOff)
            m_TriggerOnOff(idx) = False
            m_TriggerThreshold(idx) = 5
        Next
    End Sub

End Class

''' <summary>
''' Paging zone data class
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class ClassPagingZoneData
    ''' <summary>
    ''' Eight on/off flags with indexes 0 to 7. An out-of-range get returns False.
    ''' </summary>
    Private m_OnOff(7) As Boolean

    Default Public Property OnOff(ByVal idx As Integer) As Boolean
        Get
            If ((idx >= LBound(m_OnOff)) And (idx <= UBound(m_OnOff))) Then
                Return (m_OnOff(idx))
            End If
        End Get
        Set(ByVal Value As Boolean)
            If ((idx >= LBound(m_OnOff)) And (idx <= UBound(m_OnOff))) Then
                m_OnOff(idx) = Value
            End If
        End Set
    End Property

    Public Sub Clear()
        Dim idx As Integer
        For idx = 0 To UBound(m_OnOff)
            m_OnOff(idx) = False
        Next
    End Sub

    ''' <summary>
    ''' Writes each flag into this instance's own array. Its owner's Copy relies on this to avoid
    ''' sharing arrays.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassPagingZoneData)
        Dim idx As Integer
        Dim src As ClassPagingZoneData

        src = from
        For idx = 0 To UBound(m_OnOff)
            m_OnOff(idx) = src.OnOff(idx)
        Next
        src = Nothing
    End Sub

    ''' <summary>
    ''' Stops at the first differing flag. For example, if only flag 3 differs, indexes 4 to 7 are
    ''' never checked and the result is False.
    ''' </summary>
    Public Function Equal(ByRef op As ClassPagingZoneData) As Boolean
        Dim comp As ClassPagingZoneData
        Dim ret, fail As Boolean
        Dim idx As Integer

        ret = True
        comp = op
        fail = False
        For idx = 0 To UBound(m_OnOff)
            If m_OnOff(idx) <> comp.OnOff(idx) Then
                fail = True
                Exit For
            End If
        Next
        If fail Then
            ret = False
        End If
        comp = Nothing
        Return (ret)
    End Function

End Class

#End Region

#Region "Remote"

''' <summary>
''' The Remote data
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class ClassRemoteData
    ''' <summary>
    ''' The index is set by the owning collection and is used only by Clear to derive the volume.
    ''' Copy and Equal skip it, so a copy keeps its own index.
    ''' </summary>
    Private m_Index As Integer
    Private m_Use As Integer
    Private m_Volume As Integer
    Private m_ValidFor As Integer

    Public Property Index() As Integer
        Get
            Return (m_Index)
        End Get
        Set(ByVal Value As Integer)
            m_Index = Value
        End Set
    End Property

    Public Property Use() As Integer
        Get
            Return (m_Use)
        End Get
        Set(ByVal Value As Integer)
            m_Use = Value
        End Set
    End Property

    Public Property Volume() As Integer
        Get
            Return (m_Volume)
        End Get
        Set(ByVal Value As Integer)
            m_Volume = Value
        End Set
    End Property

    Public Property ValidFor() As Integer
        Get
            Return (m_ValidFor)
        End Get
        Set(ByVal Value As Integer)
            m_ValidFor = Value
        End Set
    End Property


    Public Sub Clear()
        m_Use = 1
        ' The default volume depends on the index. In ClassRemotesData, item 0 gets 8 and item 1
        ' gets 9. This only holds if Index was set before Clear.
        m_Volume = 8 + m_Index
        m_ValidFor = 0
    End Sub

    ''' <summary>
    ''' Copies Use, Volume and ValidFor but leaves Index alone, so copying item 1 into item 0 keeps
    ''' item 0's index at 0.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassRemoteData)
        Dim src As ClassRemoteData
        src = from
        m_Use = src.Use
        m_Volume = src.Volume
        m_ValidFor = src.ValidFor
        src = Nothing
    End Sub

    Public Function Equal(ByRef op As ClassRemoteData) As Boolean
        Dim comp As ClassRemoteData
        Dim ret As Boolean
        comp = op
        ' And evaluates all three comparisons, with no short-circuit. Equality ignores Index.
        If (m_Use = comp.Use) And _
            (m_Volume = comp.Volume) And _
            (m_ValidFor = comp.ValidFor) Then
            ret = True
        Else
            ret = False
        End If
        comp = Nothing
        Return (ret)
    End Function

End Class

''' <summary>
''' The Remotes data
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class ClassRemotesData
    ''' <summary>
    ''' Two remote entries, indexes 0 and 1.
    ''' </summary>
    Private m_Item(1) As ClassRemoteData
    Private m_ZmCins As ClassZmCinsData


    Default Public Property Item(ByVal idx As Integer) As ClassRemoteData
        Get
            If ((idx >= LBound(m_Item)) And (idx <= UBound(m_Item))) Then
                Return (m_Item(idx))
            End If
            Return (Nothing)
        End Get
        Set(ByVal Value As ClassRemoteData)
            If ((idx >= LBound(m_Item)) And (idx <= UBound(m_Item))) Then
                m_Item(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Returns the same entry object that Item returns, not just its volume.
    ''' </summary>
    Public ReadOnly Property remoteVol(ByVal idx As Integer) As ClassRemoteData
        Get
            Return Item(idx)
        End Get
    End Property

    Public Property ZmCins() As ClassZmCinsData
        Get
            Return (m_ZmCins)
        End Get
        Set(ByVal Value As ClassZmCinsData)
            m_ZmCins = Value
        End Set
    End Property

    ''' <summary>
    ''' Sets each entry's Index right after creating it and before any Clear. This order gives the
    ''' per-entry default volumes.
    ''' </summary>
    Public Sub New()
        For idx = 0 To UBound(m_Item)
            m_Item(idx) = New ClassRemoteData
            m_Item(idx).Index = idx
        Next
        m_ZmCins = New ClassZmCinsData()
    End Sub

    Public Sub Clear()
        Dim idx As Integer
        For idx = LBound(m_Item) To UBound(m_Item)
            m_Item(idx).Clear()
        Next
        m_ZmCins.Clear()
    End Sub

    Public Sub Copy(ByRef from As ClassRemotesData)
        Dim idx As Integer
        Dim src As ClassRemotesData
        src = from
        For idx = LBound(m_Item) To UBound(m_Item)
            m_Item(idx).Copy(src.Item(idx))
        Next
        m_ZmCins.Copy(src.ZmCins)
        src = Nothing
    End Sub

    ''' <summary>
    ''' Returns False as soon as an entry differs, so ZmCins is compared only when both entries
    ''' match.
    ''' </summary>
    Public Function Equal(ByRef op As ClassRemotesData) As Boolean
        Dim comp As ClassRemotesData
        Dim ret As Boolean
        Dim idx As Integer

        ret = True
        comp = op
        For idx = LBound(m_Item) To UBound(m_Item)
            If Not m_Item(idx).Equal(comp.Item(idx)) Then
                ret = False
                Return (ret)
            End If
        Next

        If Not m_ZmCins.Equal(comp.ZmCins) Then
            ret = False
        End If

        comp = Nothing
        Return (ret)
    End Function

End Class

#End Region

#End Region

#Region "COMMON"

#Region "RM"

''' <summary>
''' The RM's Crosspoint data class
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class ClassRmCrossPoint
    Private m_OnOff(7) As Boolean

    ''' <summary>
    ''' This is the default property, so crossPoint(i) reads flag i (0 to 7). An out-of-range get
    ''' yields False.
    ''' </summary>
    Default Public Property OnOff(ByVal idx As Integer) As Boolean
        Get
            If ((idx >= LBound(m_OnOff)) And (idx <= UBound(m_OnOff))) Then
                Return (m_OnOff(idx))
            End If
        End Get
        Set(ByVal Value As Boolean)
            If ((idx >= LBound(m_OnOff)) And (idx <= UBound(m_OnOff))) Then
                ' The flag is written only when its value changes. Reads see the same result
                ' either way.
                If (m_OnOff(idx) <> Value) Then
                    m_OnOff(idx) = Value
                End If
            End If
        End Set
    End Property


    Public Sub Clear()
        Dim idx As Integer
        For idx = 0 To UBound(m_OnOff)
            Clear(idx)
        Next
    End Sub

    ''' <summary>
    ''' An index outside 0 to 7 returns without doing anything, so the loop in Clear() never goes
    ''' out of range.
    ''' </summary>
    Public Sub Clear(ByVal idx As Integer)
        If (idx < 0) Or (idx > UBound(m_OnOff)) Then
            Return
        End If
        m_OnOff(idx) = False
    End Sub

    Public Sub Copy(ByRef from As ClassRmCrossPoint)
        Dim src As ClassRmCrossPoint
        Dim idx As Integer

        src = from
        For idx = 0 To UBound(m_OnOff)
            m_OnOff(idx) = src.OnOff(idx)
        Next
        src = Nothing
    End Sub

    Public Function Equal(ByRef op As ClassRmCrossPoint) As Boolean
        Dim comp As ClassRmCrossPoint
        Dim ret As Boolean
        Dim idx As Integer

        ret = True
        comp = op
        For idx = 0 To UBound(m_OnOff)
            If m_OnOff(idx) <> comp.OnOff(idx) Then
                ret = False
                Exit For
            End If
        Next
        comp = Nothing
        Return (ret)
    End Function

End Class

''' <summary>
''' The set of RMs  Crosspoint data class
''' </summary>
''' <remarks></remarks>
<Serializable()>
Public Class ClassRmCrossPoints
    ''' <summary>
    ''' Eight crosspoint sets, each holding eight flags, for 8 × 8 switches in all.
    ''' </summary>
    Private m_RmCrossPoints(7) As ClassRmCrossPoint

    Default Public Property RmCrossPoints(ByVal idx As Integer) As ClassRmCrossPoint
        Get
            If ((idx >= LBound(m_RmCrossPoints)) And (idx <= UBound(m_RmCrossPoints))) Then
                Return (m_RmCrossPoints(idx))
            End If
            Return (Nothing)
        End Get
        Set(ByVal Value As ClassRmCrossPoint)
            If ((idx >= LBound(m_RmCrossPoints)) And (idx <= UBound(m_RmCrossPoints))) Then
                m_RmCrossPoints(idx) = Value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Scans all 64 flags without stopping early. It returns True only when none is on, so a single
    ''' set flag such as (2, 5) makes it False.
    ''' </summary>
    Public ReadOnly Property IsAllOff() As Boolean
        Get
            Dim Idx, Idy As Integer
            Dim flg As Boolean = True

            For Idx = LBound(m_RmCrossPoints) To UBound(m_RmCrossPoints)
                ' The fixed bound 7 matches the upper bound of each ClassRmCrossPoint's eight-flag
                ' array.
                For Idy = 0 To 7
                    If m_RmCrossPoints(Idx).OnOff(Idy) Then
                        flg = False
                    End If
                Next
            Next

            Return (flg)
        End Get
    End Property


    Public Sub New()
        Dim idx As Integer
        For idx = LBound(m_RmCrossPoints) To UBound(m_RmCrossPoints)
            m_RmCrossPoints(idx) = New ClassRmCrossPoint()
        Next
    End Sub

    Public Sub Clear()
        Dim idx As Integer

        For idx = LBound(m_RmCrossPoints) To UBound(m_RmCrossPoints)
            ' Each set is cleared through the bounds-checked overload, which turns all eight of
            ' its flags off.
            Clear(idx, 7)
        Next
    End Sub

    Public Sub Clear(ByVal idx As Integer, ByVal mdl As Integer)
        If ((idx >= LBound(m_RmCrossPoints)) And (idx <= UBound(m_RmCrossPoints))) Then
            m_RmCrossPoints(idx).Clear()
        End If
    End Sub

    Public Sub Copy(ByRef from As ClassRmCrossPoints)
        Dim src As ClassRmCrossPoints
        Dim idx As Integer

        src = from
        For idx = LBound(m_RmCrossPoints) To UBound(m_RmCrossPoints)
            ' Copies flags into this instance's own crosspoint objects. Both instances must
            ' therefore have been built by the constructor, with all slots filled.
            m_RmCrossPoints(idx).Copy(src.RmCrossPoints(idx))
        Next
        src = Nothing
    End Sub

    Public Function Equal(ByRef op As ClassRmCrossPoints) As Boolean
        Dim comp As ClassRmCrossPoints
        Dim ret As Boolean
        Dim idx As Integer

        ret = True
        comp = op
        ' Compares set by set and stops at the first set that differs.
        For idx = LBound(m_RmCrossPoints) To UBound(m_RmCrossPoints)
            If Not m_RmCrossPoints(idx).Equal(comp.RmCrossPoints(idx)) Then
                ret = False
                Exit For
            End If
        Next
        comp = Nothing
        Return (ret)
    End Function

End Class

''' <summary>
''' The set of RM data class
''' </summary>
''' <remarks></remarks>
<Serializable()>
Public Class ClassRmData
    Private m_RmId As Integer
    Private m_RmType As ClassRmTypeData
    ''' <summary>
    ''' The array's upper bound is the constant RM_SW_IDX_MAX and is inclusive, so it holds
    ''' RM_SW_IDX_MAX + 1 crosspoint collections.
    ''' </summary>
    Private m_RmCrossPoints(RM_SW_IDX_MAX) As ClassRmCrossPoints

    Public Property RmId() As Integer
        Get
            Return (m_RmId)
        End Get
        Set(ByVal Value As Integer)
            m_RmId = Value
        End Set
    End Property

    Public Property RmType() As ClassRmTypeData
        Get
            Return (m_RmType)
        End Get
        Set(ByVal Value As ClassRmTypeData)
            m_RmType = Value
        End Set
    End Property


    Default Public Property RmCrossPoints(ByVal idx As Integer) As ClassRmCrossPoints
        Get
            If ((idx >= LBound(m_RmCrossPoints)) And (idx <= UBound(m_RmCrossPoints))) Then
                Return (m_RmCrossPoints(idx))
            End If
            Return (Nothing)
        End Get
        Set(ByVal Value As ClassRmCrossPoints)
            If ((idx >= LBound(m_RmCrossPoints)) And (idx <= UBound(m_RmCrossPoints))) Then
                m_RmCrossPoints(idx) = Value
            End If
        End Set
    End Property
    Public ReadOnly Property Rms(ByVal idx As Integer) As ClassRmCrossPoints
        Get
            Return RmCrossPoints(idx)
        End Get
    End Property


    ''' <summary>
    ''' Creates every crosspoint collection and the type object. Clear dereferences all of them.
    ''' </summary>
    Public Sub New()
        For idx = LBound(m_RmCrossPoints) To UBound(m_RmCrossPoints)
            m_RmCrossPoints(idx) = New ClassRmCrossPoints()
        Next

        m_RmType = New ClassRmTypeData()
    End Sub

    ''' <summary>
    ''' Derives a one-based id from the zero-based slot index, so slot 0 gets RmId 1. It then resets
    ''' the type data and every crosspoint collection.
    ''' </summary>
    Public Sub Clear(ByVal idx As Integer, ByVal rm As Integer)
        Dim idy As Integer

        m_RmId = idx + 1
        idy = 0
        m_RmType.Clear()
        For idy = LBound(m_RmCrossPoints) To UBound(m_RmCrossPoints)
            m_RmCrossPoints(idy).Clear()
        Next
    End Sub
End Class


''' <summary>
''' The set of RMs data class
''' </summary>
''' <remarks></remarks>
<Serializable()>
Public Class ClassRmsData
    Private m_RmNum As Integer
    Private m_SelectionSystem As Integer
    ''' <summary>
    ''' Slots 0 to RM_NUM_IDX_MAX inclusive. The constructor fills each one so Clear can call into
    ''' it.
    ''' </summary>
    Private m_Rm(RM_NUM_IDX_MAX) As ClassRmData

    Public Property RmNum() As Integer
        Get
            Return (m_RmNum)
        End Get
        Set(ByVal Value As Integer)
            m_RmNum = Value
        End Set
    End Property

    Public Property SelectionSystem() As Integer
        Get
            Return (m_SelectionSystem)
        End Get
        Set(ByVal Value As Integer)
            m_SelectionSystem = Value
        End Set
    End Property

    Default Public Property Rm(ByVal idx As Integer) As ClassRmData
        Get
            If ((idx >= LBound(m_Rm)) And (idx <= UBound(m_Rm))) Then
                Return (m_Rm(idx))
            End If
            Return (Nothing)
        End Get
        Set(ByVal Value As ClassRmData)
            If ((idx >= LBound(m_Rm)) And (idx <= UBound(m_Rm))) Then
                m_Rm(idx) = Value
            End If
        End Set
    End Property
    Public ReadOnly Property Item(ByVal idx As Integer) As ClassRmData
        Get
            Return Rm(idx)
        End Get
    End Property

    Public Sub New()
        Dim idx As Integer

        For idx = LBound(m_Rm) To UBound(m_Rm)
            m_Rm(idx) = New ClassRmData()
        Next

    End Sub

    Public Sub Clear()
        Dim idx As Integer

        ' RmNum and SelectionSystem go back to their named initial constants. Each slot is then
        ' cleared with its own index, which renumbers the RmIds to 1, 2 and so on.
        m_RmNum = RM_NUM_INI
        m_SelectionSystem = RM_SEL_SYSTEM_INI
        For idx = LBound(m_Rm) To UBound(m_Rm)
            Clear(idx, 0)
        Next
    End Sub

    '初期化
    Public Sub Clear(ByVal idx As Integer, ByVal rm As Integer)
        ' Out-of-range slot indexes are ignored. A valid index is passed to the slot's Clear,
        ' which uses it to set RmId.
        If (idx >= LBound(m_Rm)) And (idx <= UBound(m_Rm)) Then
            m_Rm(idx).Clear(idx, rm)
        End If
    End Sub
End Class

''' <summary>
''' The set of RM's TYPE data class
''' </summary>
''' <remarks></remarks>
<Serializable()>
Public Class ClassRmTypeData
    Private m_RmType As Integer
    Private m_Zm9011 As ClassZm9011Data
    Private m_Zm9012 As ClassZm9012Data
    Private m_Zm9013 As ClassZm9013Data
    Private m_Zm9014 As ClassZm9014Data

    Public Property Type() As Integer
        Get
            Return (m_RmType)
        End Get
        Set(ByVal Value As Integer)
            m_RmType = Value
        End Set
    End Property


    Public Property Zm9011() As ClassZm9011Data
        Get
            Return (m_Zm9011)
        End Get
        Set(ByVal Value As ClassZm9011Data)
            m_Zm9011 = Value
        End Set
    End Property

    Public Property Zm9012() As ClassZm9012Data
        Get
            Return (m_Zm9012)
        End Get
        Set(ByVal Value As ClassZm9012Data)
            m_Zm9012 = Value
        End Set
    End Property

    Public Property Zm9013() As ClassZm9013Data
        Get
            Return (m_Zm9013)
        End Get
        Set(ByVal Value As ClassZm9013Data)
            m_Zm9013 = Value
        End Set
    End Property

    Public Property Zm9014() As ClassZm9014Data
        Get
            Return (m_Zm9014)
        End Get
        Set(ByVal Value As ClassZm9014Data)
            m_Zm9014 = Value
        End Set
    End Property

    ''' <summary>
    ''' The four child objects must be created before Clear, because Clear calls Clear on each one.
    ''' A new instance therefore starts with type 0.
    ''' </summary>
    Public Sub New()
        m_Zm9011 = New ClassZm9011Data()
        m_Zm9012 = New ClassZm9012Data()
        m_Zm9013 = New ClassZm9013Data()
        m_Zm9014 = New ClassZm9014Data()
        Clear()
    End Sub

    Public Sub Clear()
        m_RmType = 0
        m_Zm9011.Clear()
        m_Zm9012.Clear()
        m_Zm9013.Clear()
        m_Zm9014.Clear()
    End Sub

End Class

#End Region

#Region "SERIALPORT"

''' <summary>
''' 本クラスは、SDCardの読み書き中に不定期に出力されるハードフロー信号により、SerialPort.BaseStream.Flush()が
''' InvalidOperationExceptionとなる旨のMicrosoft社からの通知（ FIX: BaseStream.Flush can throw an InvalidOperationException error）を
''' 受けSerialPortオブジェクトの処理を一部変更したものである。
''' </summary>
''' <remarks></remarks>
Public Class SafeSerialPort
    Inherits SerialPort

    ' keep track of whether or not the user wanted the port initially opened
    Private userOpen As Boolean = False

    ' save a reference to the BaseStream
    Private SafeBaseStream As IO.Stream = Nothing

    ' Mono never raises SerialPort.DataReceived, so subscribers get it from here: passed on from
    ' the base event, and on Mono raised by a thread that polls the open port.
    Public Shadows Event DataReceived As SerialDataReceivedEventHandler

    ''' <summary>
    ''' Forwards the base class event through the shadowing event with this port as sender, so
    ''' handlers attached to SafeSerialPort receive it.
    ''' </summary>
    Public Sub New()
        AddHandler MyBase.DataReceived, Sub(s, e) RaiseEvent DataReceived(Me, e)
    End Sub

    ''' <summary>
    ''' Runs on a background thread while the port is open and Close has not been called through
    ''' this class. Any exception, such as from reading BytesToRead after the port drops, silently
    ''' ends the loop.
    ''' </summary>
    Private Sub PollReceived()
        Try
            While userOpen AndAlso IsOpen
                ' Raised with Nothing as the event arguments, so handlers must not read
                ' e.EventType. It repeats every 2 ms for as long as unread bytes remain.
                If BytesToRead > 0 Then RaiseEvent DataReceived(Me, Nothing)
                Threading.Thread.Sleep(2)
            End While
        Catch ex As Exception
        End Try
    End Sub

    ' new method, calls standard Open and saves the BaseStream reference
    Public Overloads Sub Open()
        ' If the base Open throws, userOpen stays False and no stream is saved or thread started.
        ' This keeps Dispose from acting on a port that never opened.
        MyBase.Open()
        userOpen = True
        SafeBaseStream = Me.BaseStream
        ' DataReceivedEvent is the backing field of the shadowed event, so it is set only if a
        ' handler was attached before Open. The poll thread starts only under the Mono runtime.
        ' IsBackground keeps the thread from holding the process open.
        If DataReceivedEvent IsNot Nothing AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
            Dim poll As New Threading.Thread(AddressOf PollReceived)
            poll.IsBackground = True
            poll.Start()
        End If
    End Sub

    ' new method, just calls standard Close and clears the BaseStream reference
    Public Overloads Sub Close()
        ' Because this method hides the base Close instead of overriding it, calling Close through
        ' a SerialPort-typed reference bypasses it and leaves userOpen True. Clearing userOpen
        ' here also ends the poll loop on its next check.
        MyBase.Close()
        userOpen = False
        SafeBaseStream = Nothing
    End Sub


    ' override the Dispose method so that we can close our BaseStream
    ' only if the IsOpen property goes bad
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' only if the user had opened the port but it's now closed due to the error
        If (userOpen And Not IsOpen) Then

            ' Runs only when the port was opened through this class but is no longer open.
            ' Exceptions from closing the saved stream are swallowed, so disposal still continues.
            Try
                ' keep track of whether we've closed the port
                userOpen = False

                ' if the user is closing, make sure the BaseStream gets closed
                If disposing Then SafeBaseStream.Close()

            Catch ex As Exception
            End Try

        End If

        ' Always runs last, whether or not the saved stream was closed above.
        MyBase.Dispose(disposing)

    End Sub


End Class


#End Region

#End Region
