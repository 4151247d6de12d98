' Converts a whole saved configuration between a ClassSetData object and a flat byte stream, and
' normalises its scene and paging data. A CMainUnit holds the main settings and a per-slot type
' code, and those codes decide which module class fills each of the eight module slots. Loading
' must therefore read the main unit before any module, on both the set-data and the byte-array
' path. The public methods return 0 on success and 1 when an exception is caught.
Option Strict Off
Option Explicit On

Public Class CSaveData
    ''' <summary>
    ''' Main unit; its Modules(i) type code selects the class built for slot i.
    ''' </summary>
    Private m_Main As CMainUnit
    ''' <summary>
    ''' One entry per slot; Nothing marks a slot with no recognised module.
    ''' </summary>
    Private m_Modules() As IModule

    Public Sub New()
        m_Main = New CMainUnit
        ' Upper bound 7 gives eight slots, numbered 1 to 8 in SlotNo and in the byte stream.
        ReDim m_Modules(7)
    End Sub

    Public ReadOnly Property Main() As CMainUnit
        Get
            Return m_Main
        End Get
    End Property
    ''' <summary>
    ''' Default indexer, so a caller can write saveData(i); an empty slot yields Nothing.
    ''' </summary>
    Default Public ReadOnly Property Modules(ByVal idx As Integer) As IModule
        Get
            Return m_Modules(idx)
        End Get
    End Property

    Public Function FromSetData(ByRef src As ClassSetData) As Integer
        Try
            m_Main.FromSetData(src)
            For i As Integer = 0 To m_Modules.Length - 1
                ' Type codes 3 and 14 share one class; any code not listed leaves the slot empty.
                Select Case m_Main.Modules(i)
                    Case 1
                        m_Modules(i) = New CT001T
                    Case 2
                        m_Modules(i) = New CD001T
                    Case 4
                        m_Modules(i) = New CC001T
                    Case 7
                        m_Modules(i) = New CAN001T
                    Case 3, 14
                        m_Modules(i) = New CZP001T
                    Case 15
                        m_Modules(i) = New CRC001
                    Case Else
                        m_Modules(i) = Nothing
                End Select
                If m_Modules(i) IsNot Nothing Then
                    ' SlotNo is one-based, so index 0 becomes slot 1.
                    m_Modules(i).SlotNo = CUShort(i + 1)
                    m_Modules(i).FromSetData(src)
                End If
            Next
        Catch ex As Exception
            Return 1
        End Try
    End Function
    Public Function ToSetData(ByRef dest As ClassSetData) As Integer
        Try
            m_Main.ToSetData(dest)
            For i As Integer = 0 To m_Modules.Length - 1
                If m_Modules(i) IsNot Nothing Then m_Modules(i).ToSetData(dest)
            Next
            ' Paging data is written after every module has written its own data.
            m_Main.ToSetDataPaging(dest)
            ' A SettingVersion of 1 is stored as 0; other values pass through unchanged.
            If dest.SettingVersion = 1 Then dest.SettingVersion = 0
        Catch ex As Exception
            Return 1
        End Try
    End Function
    Public Function ToByteArray() As Byte()
        Dim data() As Byte
        Dim moduleData() As Byte
        Dim al As New ArrayList
        Dim ba(3) As Byte

        Try
            ' Layout: the main block, then four zero bytes, then one record per slot in slot
            ' order.
            al.AddRange(m_Main.ToByteArray)
            al.AddRange(ba)
            For i As Integer = 0 To m_Modules.Length - 1
                If m_Modules(i) Is Nothing Then
                    ' An empty slot is written as a four-byte record: its slot number high byte
                    ' first, then a zero length. GetModuleData reads that as an empty block and
                    ' advances four bytes.
                    moduleData = System.BitConverter.GetBytes(CUShort(i + 1))
                    al.Add(moduleData(1))
                    al.Add(moduleData(0))
                    al.Add(CByte(0))
                    al.Add(CByte(0))
                Else
                    al.AddRange(m_Modules(i).ToByteArray)
                    al.AddRange(ba)
                End If
            Next
        Catch ex As Exception
            ' data is never assigned, so a failure yields Nothing.
            Return data
        End Try
        Return CType(al.ToArray(GetType(Byte)), Byte())
    End Function
    Public Function FromByteArray(ByVal datas() As Byte) As Integer
        Dim pos As Integer
        Dim sPos As Integer
        Dim moduleData() As Byte

        Try
            pos = 0
            sPos = 0
            ' The main block must be read first, because its type codes decide how each later
            ' block is parsed.
            moduleData = GetModuleData(datas, pos)
            m_Main.FromByteArray(moduleData, sPos)
            For i As Integer = 0 To m_Modules.Length - 1
                Select Case m_Main.Modules(i)
                    Case 1
                        m_Modules(i) = New CT001T
                    Case 2
                        m_Modules(i) = New CD001T
                    Case 4
                        m_Modules(i) = New CC001T
                    Case 7
                        m_Modules(i) = New CAN001T
                    Case 3, 14
                        m_Modules(i) = New CZP001T
                    Case 15
                        m_Modules(i) = New CRC001
                    Case Else
                        m_Modules(i) = Nothing
                End Select
                ' The next block is taken even for an empty or unknown slot, so pos stays aligned
                ' with the following records.
                moduleData = GetModuleData(datas, pos)
                If m_Modules(i) IsNot Nothing Then
                    sPos = 0
                    m_Modules(i).FromByteArray(moduleData, sPos)
                End If
            Next
        Catch ex As Exception
            Return 1
        End Try
    End Function
    ''' <summary>
    ''' Reads a big-endian id and length at pos and returns length bytes counted from pos itself, so
    ''' the header is part of the result. pos then advances by length + 4, skipping the four
    ''' trailing bytes. Example: header 00 03 00 10 at pos 0 returns bytes 0 to 15 and leaves pos at
    ''' 20. A length of 0 returns an empty array.
    ''' </summary>
    Public Function GetModuleData(ByVal datas() As Byte, ByRef pos As Integer) As Byte()
        Dim bytes() As Byte
        Dim id As UShort
        Dim length As UShort

        id = CUShort(datas(pos))
        id = CUShort((id << 8) + datas(pos + 1))
        length = CUShort(datas(pos + 2))
        length = CUShort((length << 8) + datas(pos + 3))
        ReDim bytes(length - 1)
        System.Array.Copy(datas, pos, bytes, 0, length)
        pos += length + 4
        Return bytes
    End Function

    Public Sub ReadAdjustment(ByVal bA9000 As Boolean)
        Dim i As Integer
        Dim j As Integer
        Dim pl As Integer

        ' A PowerOnLoad of 32 sends every scene to the LastScene branch below.
        pl = m_Main.PowerOnLoad
        Adjustment()
        For i = 0 To 31
            For j = 0 To 7
                If bA9000 = True And pl <> 32 Then ' A9000で31はパワーオン保存されないので，最終シーンを見に行く．
                    ' The power-on scene is the source, so it is not copied onto itself.
                    If pl <> i Then
                        m_Main.Scenes(i).Duckers(j).SW = m_Main.Scenes(pl).Duckers(j).SW
                        m_Main.Scenes(i).Duckers(j).Half = m_Main.Scenes(pl).Duckers(j).Half
                        m_Main.Scenes(i).Duckers(j).Level = m_Main.Scenes(pl).Duckers(j).Level
                    End If
                Else
                    m_Main.Scenes(i).Duckers(j).SW = m_Main.LastScene.Duckers(j).SW
                    m_Main.Scenes(i).Duckers(j).Half = m_Main.LastScene.Duckers(j).Half
                    m_Main.Scenes(i).Duckers(j).Level = m_Main.LastScene.Duckers(j).Level
                End If
            Next
        Next
        ' The live ducker levels in InputChDucker are taken from the same source the scenes were
        ' aligned to.
        For j = 0 To 7
            If bA9000 = True And pl <> 32 Then
                m_Main.LastScene.Duckers(j).SW = m_Main.Scenes(pl).Duckers(j).SW
                m_Main.LastScene.Duckers(j).Half = m_Main.Scenes(pl).Duckers(j).Half
                m_Main.LastScene.Duckers(j).Level = m_Main.Scenes(pl).Duckers(j).Level
                m_Main.InputChDucker(j) = m_Main.Scenes(pl).Duckers(j).Level
            Else
                m_Main.InputChDucker(j) = m_Main.LastScene.Duckers(j).Level
            End If
        Next j
    End Sub

    Public Sub WriteAdjustment()
        Dim i As Integer
        Dim j As Integer

        ' Every one of the 32 scenes gets the current LastScene ducker settings, so the stored
        ' scenes agree before saving.
        Adjustment()
        For i = 0 To 31
            For j = 0 To 7
                m_Main.Scenes(i).Duckers(j).SW = m_Main.LastScene.Duckers(j).SW
                m_Main.Scenes(i).Duckers(j).Half = m_Main.LastScene.Duckers(j).Half
                m_Main.Scenes(i).Duckers(j).Level = m_Main.LastScene.Duckers(j).Level
            Next
        Next
    End Sub

    '差し分調整
    Private Sub Adjustment()
        Dim i As Integer
        Dim j As Integer

        '同じものをまとめる
        For i = 0 To 31
            ' Only the earliest enabled event keeps a given BusyIn value. Example: if events 2, 5
            ' and 9 are enabled with Value 7, then 5 and 9 get SW and Value set to 0.
            If m_Main.PagingEvents(i).BusyIn.SW = 1 Then
                For j = i + 1 To 31
                    If m_Main.PagingEvents(j).BusyIn.SW = 1 And _
                        (m_Main.PagingEvents(i).BusyIn.Value = m_Main.PagingEvents(j).BusyIn.Value) Then
                        m_Main.PagingEvents(j).BusyIn.SW = 0
                        m_Main.PagingEvents(j).BusyIn.Value = 0
                    End If
                Next j
            End If
        Next i

        'トリガが外部制御信号入力だった時
        For i = 0 To 31
            Select Case m_Main.PagingEvents(i).TriggerKind
                Case 0
                Case 1
                Case 2
                Case 3
                Case 4
            End Select
            ' A trigger kind of 4 names an external control input through TriggerNo1. If that
            ' input's Kind is not 9, both the input and the paging event are cleared.
            If m_Main.PagingEvents(i).TriggerKind = 4 AndAlso m_Main.ExtCtrlInputs(m_Main.PagingEvents(i).TriggerNo1).Kind <> 9 Then
                m_Main.ExtCtrlInputs(m_Main.PagingEvents(i).TriggerNo1).Clear()
                m_Main.PagingEvents(i).Clear()
            End If
        Next i
    End Sub
End Class
