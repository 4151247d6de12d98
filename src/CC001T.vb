' Holds one slot's settings for a module with eight control inputs and eight control outputs, and
' converts them to and from a fixed-layout byte block and the shared ClassSetData model.
' ToByteArray and FromByteArray walk the same field order and hand each channel to its
' CC001TCtrlInput or CC001TCtrlOutput record, so a field added to one must be added to the other
' at the same place. The set-data methods use SlotNo to find where this slot's eight channels
' start in the set data's channel lists.
Option Strict Off
Option Explicit On

''' <summary>
''' CC001Tｱｸｾｽｸﾗｽ
''' </summary>
Public Class CC001T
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

    ''' <summary>
    ''' These fourteen bytes are filled by FromByteArray and written back unchanged by ToByteArray,
    ''' which keeps the block's layout intact.
    ''' </summary>
    Private m_Reserved(13) As Byte
    ''' <summary>
    ''' The constructor fills all eight entries, and the byte and set-data methods use each one
    ''' without a null check.
    ''' </summary>
    Private m_CtrlInputs(7) As CC001TCtrlInput

    ''' <summary>
    ''' Out-of-range indexes read as Nothing, and writes to them are ignored.
    ''' </summary>
    Default Public Property CtrlInputs(ByVal idx As Integer) As CC001TCtrlInput
        Get
            If idx >= 0 And idx < m_CtrlInputs.Length Then
                Return m_CtrlInputs(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As CC001TCtrlInput)
            If idx >= 0 And idx < m_CtrlInputs.Length Then
                m_CtrlInputs(idx) = Value
            End If
        End Set
    End Property

    Private m_CtrlOutputs(7) As CC001TCtrlOutput
    Public Property CtrlOutputs(ByVal idx As Integer) As CC001TCtrlOutput
        Get
            If idx >= 0 And idx < m_CtrlOutputs.Length Then
                Return m_CtrlOutputs(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As CC001TCtrlOutput)
            If idx >= 0 And idx < m_CtrlOutputs.Length Then
                m_CtrlOutputs(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' These 220 padding bytes end the block; nothing assigns them, so they are always written as
    ''' zeros.
    ''' </summary>
    Private m_Dummy(219) As Byte

    Public Sub New()
        Dim i As Integer
        For i = 0 To m_CtrlInputs.Length - 1
            m_CtrlInputs(i) = New CC001TCtrlInput
        Next

        For i = 0 To m_CtrlOutputs.Length - 1
            m_CtrlOutputs(i) = New CC001TCtrlOutput
        Next
    End Sub

    Public Overrides Function ToByteArray() As Byte() Implements IModule.ToByteArray
        Dim al As New ArrayList
        al.AddRange(GetByteData(m_SlotNo))
        al.AddRange(GetByteData(m_Size))
        ' A Version shorter than 16 characters is padded with NUL characters. Only the first 16
        ' are written, as ASCII, so any non-ASCII character becomes '?'.
        al.AddRange(System.Text.Encoding.ASCII.GetBytes(m_Version.PadRight(16, ChrW(0)), 0, 16))
        al.Add(m_APIMode)
        al.Add(m_PowerStat)
        al.AddRange(m_Reserved)
        For i As Integer = 0 To m_CtrlInputs.Length - 1
            al.AddRange(m_CtrlInputs(i).ToByteArray)
        Next
        For i As Integer = 0 To m_CtrlOutputs.Length - 1
            al.AddRange(m_CtrlOutputs(i).ToByteArray)
        Next
        al.AddRange(m_Dummy)
        Return CType(al.ToArray(GetType(Byte)), Byte())
    End Function

    ''' <summary>
    ''' Reads in exactly the order ToByteArray writes, with each SetByteData call and child record
    ''' advancing pos, so pos ends just past this module's block; the padding is skipped rather than
    ''' read.
    ''' </summary>
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer) Implements IModule.FromByteArray
        SetByteData(m_SlotNo, datas, pos)
        SetByteData(m_Size, datas, pos)
        SetByteData(m_Version, datas, pos, 16)
        SetByteData(m_APIMode, datas, pos)
        SetByteData(m_PowerStat, datas, pos)
        SetByteData(m_Reserved, datas, pos)
        For i As Integer = 0 To m_CtrlInputs.Length - 1
            m_CtrlInputs(i).FromByteArray(datas, pos)
        Next
        For i As Integer = 0 To m_CtrlOutputs.Length - 1
            m_CtrlOutputs(i).FromByteArray(datas, pos)
        Next
        pos += m_Dummy.Length
    End Sub

    Public Sub FromSetData(ByRef src As ClassSetData) Implements IModule.FromSetData
        ' Slot 0 is left untouched, since SlotNo - 1 indexes the per-slot start tables.
        If SlotNo < 1 Then Exit Sub

        Dim startCin As Integer = src.SlotSetCinChIndex(SlotNo - 1)
        ' Eight channels must fit in indexes 0 to 11, so a start above 4 returns early: a start of
        ' 4 maps channels 4 to 11, while a start of 5 would need index 12. Both starts are checked
        ' before either loop runs, so a bad output start also leaves the inputs unchanged.
        If (startCin + 7) > 11 Then Exit Sub
        Dim startCout As Integer = src.SlotSetCoutChIndex(SlotNo - 1)
        If (startCout + 7) > 11 Then Exit Sub

        Dim i As Integer

        For i = 0 To 7
            ' i is the channel's position in this module, and the input record matches it against
            ' the event triggers.
            m_CtrlInputs(i).FromSetData(src.Cins.Item(i + startCin), i, src.Events)
        Next

        For i = 0 To 7
            m_CtrlOutputs(i).FromSetData(src.Couts.Item(i + startCout))
        Next
    End Sub

    ''' <summary>
    ''' Mirrors FromSetData with the same guards, copying each record back to the channel lists at
    ''' the slot's offsets.
    ''' </summary>
    Public Sub ToSetData(ByRef dest As ClassSetData) Implements IModule.ToSetData
        If SlotNo < 1 Then Exit Sub

        Dim startCin As Integer = dest.SlotSetCinChIndex(SlotNo - 1)
        If (startCin + 7) > 11 Then Exit Sub
        Dim startCout As Integer = dest.SlotSetCoutChIndex(SlotNo - 1)
        If (startCout + 7) > 11 Then Exit Sub

        Dim i As Integer

        For i = 0 To 7
            m_CtrlInputs(i).ToSetData(dest.Cins.Item(i + startCin))
        Next

        For i = 0 To 7
            m_CtrlOutputs(i).ToSetData(dest.Couts.Item(i + startCout))
        Next
    End Sub

    Public Sub Adjustment() Implements IModule.Adjustment

    End Sub
End Class
