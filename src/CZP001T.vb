' Holds one slot's per-scene settings for 32 scenes, plus a LastScene record that mirrors the
' channel's entry in the set data's Inputs list. It converts these to and from a fixed byte block
' and the shared ClassSetData model. The byte methods write and read the header, the reserved
' bytes, the 32 scene records, LastScene and the padding in one fixed order, so the two methods
' must change together. The set-data methods find this slot's single input channel through
' SlotSetInputChIndex and copy that channel's settings for each scene.
Option Strict On
Option Explicit On

''' <summary>
''' CZP001Tｱｸｾｽｸﾗｽ
''' </summary>
Public Class CZP001T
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

    Private m_Size As UShort = 512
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

    Private m_Reserved(13) As Byte
    ''' <summary>
    ''' The constructor fills these thirty-two scene records, while LastScene is created by its own
    ''' initializer. Each record is eight bytes, so the 33 records take 264 bytes of the block.
    ''' </summary>
    Private m_Scenes(31) As CZP001TScene

    Default Public Property Scenes(ByVal idx As Integer) As CZP001TScene
        Get
            If idx >= 0 And idx < m_Scenes.Length Then
                Return m_Scenes(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As CZP001TScene)
            If idx >= 0 And idx < m_Scenes.Length Then
                m_Scenes(idx) = Value
            End If
        End Set
    End Property

    Private m_LastScene As New CZP001TScene
    Public Property LastScene() As CZP001TScene
        Get
            Return m_LastScene
        End Get
        Set(ByVal Value As CZP001TScene)
            m_LastScene = Value
        End Set
    End Property

    ''' <summary>
    ''' These 212 padding bytes are written as zeros and skipped on read.
    ''' </summary>
    Private m_Dummy(211) As Byte

    Public Sub New()
        Dim i As Integer
        For i = 0 To m_Scenes.Length - 1
            m_Scenes(i) = New CZP001TScene
        Next
    End Sub

    Public Overrides Function ToByteArray() As Byte() Implements IModule.ToByteArray
        Dim al As New ArrayList
        al.AddRange(GetByteData(m_SlotNo))
        al.AddRange(GetByteData(m_Size))
        ' Only the first 16 characters of Version are converted to ASCII bytes.
        al.AddRange(System.Text.Encoding.ASCII.GetBytes(CType(m_Version, Char()), 0, 16))
        al.Add(m_APIMode)
        al.Add(m_PowerStat)
        al.AddRange(m_Reserved)

        For i As Integer = 0 To m_Scenes.Length - 1
            al.AddRange(m_Scenes(i).ToByteArray)
        Next

        al.AddRange(m_LastScene.ToByteArray)
        al.AddRange(m_Dummy)

        Return CType(al.ToArray(GetType(Byte)), Byte())
    End Function

    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer) Implements IModule.FromByteArray
        SetByteData(m_SlotNo, datas, pos)
        SetByteData(m_Size, datas, pos)
        SetByteData(m_Version, datas, pos, 16)
        SetByteData(m_APIMode, datas, pos)
        SetByteData(m_PowerStat, datas, pos)
        SetByteData(m_Reserved, datas, pos)

        For i As Integer = 0 To m_Scenes.Length - 1
            m_Scenes(i).FromByteArray(datas, pos)
        Next

        m_LastScene.FromByteArray(datas, pos)

        pos += m_Dummy.Length
    End Sub

    Public Sub FromSetData(ByRef src As ClassSetData) Implements IModule.FromSetData
        ' Only one input channel belongs to this module, so the start index must lie between 0 and
        ' 7; a larger index returns without changing anything.
        Dim inputStart As Integer = src.SlotSetInputChIndex(SlotNo - 1)
        If (inputStart + 0) > 7 Then Exit Sub

        For Scn As Integer = 0 To 31
            ' Copies scene Scn's entry for this channel. For example, with inputStart 2,
            ' src.Scenes.Item(5)(2) fills m_Scenes(5).
            m_Scenes(Scn).FromSetData(src.Scenes.Item(Scn)(inputStart))
        Next

        ' LastScene comes from the channel's entry in Inputs rather than from any scene.
        m_LastScene.FromSetData(src.Inputs.Item(inputStart))
    End Sub

    Public Sub ToSetData(ByRef dest As ClassSetData) Implements IModule.ToSetData
        ' Performs the same mapping in reverse, with the same index check.
        Dim inputStart As Integer = dest.SlotSetInputChIndex(SlotNo - 1)
        If (inputStart + 0) > 7 Then Exit Sub

        For Scn As Integer = 0 To 31
            m_Scenes(Scn).ToSetData(dest.Scenes.Item(Scn)(inputStart))
        Next

        m_LastScene.ToSetData(dest.Inputs.Item(inputStart))
    End Sub

    Public Sub Adjustment() Implements IModule.Adjustment

    End Sub
End Class
