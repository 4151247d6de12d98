''' <summary>
''' CRC001ｱｸｾｽｸﾗｽ
''' </summary>
Public Class CRC001
    Inherits CBaseData
    Implements IModule

    Private m_SlotNo As UShort = 0
    Public Property SlotNo() As UShort Implements IModule.SlotNo
        Get
            Return m_SlotNo
        End Get
        Set(ByVal Value As UShort)
            m_SlotNo = Value
        End Set
    End Property

    Private m_Size As UShort = 3200
    Public Property Size() As UShort Implements IModule.Size
        Get
            Return m_Size
        End Get
        Set(ByVal Value As UShort)
            m_Size = Value
        End Set
    End Property

    Private m_Version As String = A9000DataVersion
    Public Property Version() As String Implements IModule.Version
        Get
            Return m_Version
        End Get
        Set(ByVal Value As String)
            m_Version = Value
        End Set
    End Property

    Private m_APIMode As Byte = 0
    Public Property APIMode() As Byte Implements IModule.APIMode
        Get
            Return m_APIMode
        End Get
        Set(ByVal Value As Byte)
            m_APIMode = Value
        End Set
    End Property

    Private m_PowerStat As Byte = 0
    Public Property PowerStat() As Byte Implements IModule.PowerStat
        Get
            Return m_PowerStat
        End Get
        Set(ByVal Value As Byte)
            m_PowerStat = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds one connection record per remote-unit index, from 0 to RM_NUM_IDX_MAX inclusive.
    ''' FromSetData stores each entry by its unit ID rather than by its list position.
    ''' </summary>
    Private m_RMs(ModuleCommon.RM_NUM_IDX_MAX) As CRC001RM
    Default Public Property RMs(ByVal idx As Integer) As CRC001RM
        Get
            If idx >= 0 And idx < m_RMs.Length Then
                Return m_RMs(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As CRC001RM)
            If idx >= 0 And idx < m_RMs.Length Then
                m_RMs(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' These input records are paired by index with m_RMs.
    ''' </summary>
    Private m_RMInputs(ModuleCommon.RM_NUM_IDX_MAX) As CRC001RMInput
    Public Property RMInputs(ByVal idx As Integer) As CRC001RMInput
        Get
            If idx >= 0 And idx < m_RMInputs.Length Then
                Return m_RMInputs(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As CRC001RMInput)
            If idx >= 0 And idx < m_RMInputs.Length Then
                m_RMInputs(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' These 1818 padding bytes are always written as zeros and are skipped by FromByteArray.
    ''' </summary>
    Private m_Dummy(1817) As Byte

    Public Sub New()
        Dim i As Integer

        For i = 0 To m_RMs.Length - 1
            m_RMs(i) = New CRC001RM
        Next

        For i = 0 To m_RMInputs.Length - 1
            m_RMInputs(i) = New CRC001RMInput
        Next
    End Sub

    ''' <summary>
    ''' Unlike the other module blocks, there are no reserved header bytes: the header is followed
    ''' directly by every RM record and then every RMInput record.
    ''' </summary>
    Public Overrides Function ToByteArray() As Byte() Implements IModule.ToByteArray
        Dim al As New ArrayList
        al.AddRange(GetByteData(m_SlotNo))
        al.AddRange(GetByteData(m_Size))
        al.AddRange(System.Text.Encoding.ASCII.GetBytes(m_Version, 0, 16))
        al.Add(m_APIMode)
        al.Add(m_PowerStat)

        For i As Integer = 0 To m_RMs.Length - 1
            al.AddRange(m_RMs(i).ToByteArray)
        Next

        For i As Integer = 0 To m_RMInputs.Length - 1
            al.AddRange(m_RMInputs(i).ToByteArray)
        Next

        al.AddRange(m_Dummy)

        Return CType(al.ToArray(GetType(Byte)), Byte())
    End Function

    ''' <summary>
    ''' Follows ToByteArray's order field for field; the padding is skipped by advancing pos.
    ''' </summary>
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer) Implements IModule.FromByteArray
        SetByteData(m_SlotNo, datas, pos)
        SetByteData(m_Size, datas, pos)
        SetByteData(m_Version, datas, pos, 16)
        SetByteData(m_APIMode, datas, pos)
        SetByteData(m_PowerStat, datas, pos)

        For i As Integer = 0 To m_RMs.Length - 1
            m_RMs(i).FromByteArray(datas, pos)
        Next

        For i As Integer = 0 To m_RMInputs.Length - 1
            m_RMInputs(i).FromByteArray(datas, pos)
        Next

        pos += m_Dummy.Length
    End Sub

    Public Sub FromSetData(ByRef src As ClassSetData) Implements IModule.FromSetData
        Dim realIdx As Integer
        ' realIdx is the unit ID minus one, so list entry i lands in the record for its ID. For
        ' example, if src.Rms(0) has RmId 3 and type 0 and RmNum is at least 1, then m_RMs(2) gets
        ' Connect 1 and Address 2. Entries at or beyond RmNum are stored with Connect 0.
        For i As Integer = 0 To ModuleCommon.RM_NUM_IDX_MAX
            realIdx = src.Rms(i).RmId - 1
            If i < src.Rms.RmNum Then
                m_RMs(realIdx).Connect = CByte(src.Rms(i).RmType.Type + 1)
            Else
                m_RMs(realIdx).Connect = 0
            End If
            m_RMs(realIdx).Address = CByte(src.Rms(i).RmId - 1)

            ' Every record gets the same Switch value: 1 when SelectionSystem is 0, and otherwise
            ' 0.
            Select Case src.Rms.SelectionSystem
                Case 0
                    m_RMs(realIdx).Switch = 1
                Case Else
                    m_RMs(realIdx).Switch = 0
            End Select

            m_RMInputs(realIdx).FromSetData(src.Rms(i), i, src.Events)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the list in two passes, so connected units come first, in index order, and RmNum
    ''' counts only them. The second pass appends the unconnected records after them. Because each
    ''' Connect is either nonzero or zero, every index is written exactly once and every list
    ''' position is filled.
    ''' </summary>
    Public Sub ToSetData(ByRef dest As ClassSetData) Implements IModule.ToSetData
        Dim v As Integer = 0
        If SlotNo < 1 Then Exit Sub
        dest.Rms.RmNum = 0
        For i As Integer = 0 To ModuleCommon.RM_NUM_IDX_MAX
            ' Any nonzero Connect counts as connected. The type is recovered by subtracting the 1
            ' that FromSetData added, and the ID is taken from Address.
            If m_RMs(i).Connect Then
                dest.Rms(v).RmType.Type = m_RMs(i).Connect - 1
                dest.Rms(v).RmId = m_RMs(i).Address + 1
                m_RMInputs(i).ToSetData(dest.Rms(v), v)
                v += 1
            End If
        Next i
        dest.Rms.RmNum = v
        For i As Integer = 0 To ModuleCommon.RM_NUM_IDX_MAX
            If m_RMs(i).Connect = 0 Then
                dest.Rms(v).RmType.Type = 0
                m_RMInputs(i).ToSetData(dest.Rms(v), v)
                ' Unconnected units take their ID from the record index instead of from Address.
                dest.Rms(v).RmId = i + 1
                v += 1
            End If
        Next i
        ' SelectionSystem is read back from the first record only, since FromSetData gives all
        ' records the same Switch.
        Select Case m_RMs(0).Switch
            Case 1
                dest.Rms.SelectionSystem = 0
            Case Else
                dest.Rms.SelectionSystem = 1
        End Select
    End Sub

    Public Sub Adjustment() Implements IModule.Adjustment

    End Sub
End Class
