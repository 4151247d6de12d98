''' <summary>
''' Holds one scene as a nested byte record. The parts are a seven-character name, a 4 by 8 grid of
''' paging-zone flags, eight duckers, eight input channels, eight output channels and two
''' output-channel parameter records. ToByteArray and FromByteArray walk these parts in the same
''' fixed order, with each child advancing the shared pos, so one buffer can hold scenes back to
''' back. FromSetData fills the scene from either a stored scene or the current settings of a
''' ClassSetData. The two ToSetData overloads write to the current settings or to a stored scene.
''' </summary>
Public Class CScene
    Inherits CBaseData
    '----------------------------------------------------
    Private m_Name As String                        'シーンの名称
    Private m_Groupings(3, 7) As Byte               'Grouping of CinCoutを保ちます
    Private m_Duckers(7) As CDucker                 'ダッカー
    Private m_InputChannels(7) As CInputChannel     '入力チャネル
    Private m_OutputChannels(7) As CSwValue         '出力チャネル
    Private m_OutputChParams(1) As COutputChParam   '出力チャネルパラメータ
    '----------------------------------------------------
    Public Sub New()
        ' New fills every slot with a fresh object. Serialization and the SetData methods rely on
        ' this, because they call into each element without a null check.
        Dim idx As Integer
        For idx = 0 To m_Duckers.Length - 1
            m_Duckers(idx) = New CDucker
        Next
        For idx = 0 To m_InputChannels.Length - 1
            m_InputChannels(idx) = New CInputChannel
        Next
        For idx = 0 To m_OutputChannels.Length - 1
            m_OutputChannels(idx) = New CSwValue
        Next
        For idx = 0 To m_OutputChParams.Length - 1
            m_OutputChParams(idx) = New COutputChParam
        Next
    End Sub
    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
        End Set
    End Property
    ''' <summary>
    ''' An idx1 outside 0 to 3 or an idx2 outside 0 to 7 reads as NOT_USED, and writes to it are
    ''' ignored.
    ''' </summary>
    Default Public Property Groupings(ByVal idx1 As Integer, ByVal idx2 As Integer) As Byte
        Get
            If idx1 >= 0 And idx1 < m_Groupings.GetLength(0) And _
            (idx2 >= 0 And idx2 < m_Groupings.GetLength(1)) Then
                Return m_Groupings(idx1, idx2)
            Else
                Return NOT_USED
            End If
        End Get
        Set(ByVal value As Byte)
            If idx1 >= 0 And idx1 < m_Groupings.GetLength(0) And _
            (idx2 >= 0 And idx2 < m_Groupings.GetLength(1)) Then
                m_Groupings(idx1, idx2) = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Out-of-range indexes read as Nothing and writes to them are ignored; the element properties
    ''' below follow the same rule.
    ''' </summary>
    Public Property Duckers(ByVal idx As Integer) As CDucker
        Get
            If idx >= 0 And idx < m_Duckers.GetLength(0) Then
                Return m_Duckers(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As CDucker)
            If idx >= 0 And idx < m_Duckers.GetLength(0) Then
                m_Duckers(idx) = value
            End If
        End Set
    End Property
    Public Property InputChannels(ByVal idx As Integer) As CInputChannel
        Get
            If idx >= 0 And idx < m_InputChannels.GetLength(0) Then
                Return m_InputChannels(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As CInputChannel)
            If idx >= 0 And idx < m_InputChannels.GetLength(0) Then
                m_InputChannels(idx) = value
            End If
        End Set
    End Property
    Public Property OutputChannels(ByVal idx As Integer) As CSwValue
        Get
            If idx >= 0 And idx < m_OutputChannels.GetLength(0) Then
                Return m_OutputChannels(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As CSwValue)
            If idx >= 0 And idx < m_OutputChannels.GetLength(0) Then
                m_OutputChannels(idx) = value
            End If
        End Set
    End Property
    Public Property OutputChParams(ByVal idx As Integer) As COutputChParam
        Get
            If idx >= 0 And idx < m_OutputChParams.GetLength(0) Then
                Return m_OutputChParams(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As COutputChParam)
            If idx >= 0 And idx < m_OutputChParams.GetLength(0) Then
                m_OutputChParams(idx) = value
            End If
        End Set
    End Property
    '----------------------------------------------------
    Public Overrides Function ToByteArray() As Byte()
        Dim buf() As Byte
        Dim ret As New ArrayList
        'NAME
        If Not m_Name Is Nothing Then
            buf = System.Text.Encoding.ASCII.GetBytes(m_Name)
        End If
        ' Forces the name to exactly seven bytes. A longer name is cut, a shorter one is padded
        ' with zeros, and a Nothing name leaves buf Nothing, so ReDim Preserve gives seven zeros.
        ReDim Preserve buf(6)
        ret.AddRange(buf)
        'PAGINGS
        For i As Integer = 0 To m_Groupings.GetLength(0) - 1
            For j As Integer = 0 To m_Groupings.GetLength(1) - 1
                ret.Add(m_Groupings(i, j))
            Next
        Next
        'DUCKERS
        For idx As Integer = 0 To m_Duckers.Length - 1
            ret.AddRange(m_Duckers(idx).ToByteArray())
        Next
        'INPUT CHANNELS
        For idx As Integer = 0 To m_InputChannels.Length - 1
            ret.AddRange(m_InputChannels(idx).ToByteArray())
        Next
        'OUTPUT CHANNELS
        For idx As Integer = 0 To m_OutputChannels.Length - 1
            ret.AddRange(m_OutputChannels(idx).ToByteArray())
        Next
        'OUTPUT CHANNEL PARAM
        For idx As Integer = 0 To m_OutputChParams.Length - 1
            ' At this point the record holds 7 + 32 + 24 + 144 + 16 = 223 bytes; the two parameter
            ' records follow.
            ret.AddRange(m_OutputChParams(idx).ToByteArray())
        Next
        Return CType(ret.ToArray(GetType(Byte)), Byte())
    End Function
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        ' Reads the parts in the order ToByteArray wrote them, so changing only one of the two
        ' orders shifts every later field. The name has its NULs trimmed.
        Me.SetByteData(m_Name, datas, pos, 7)
        'PAGINGS
        For i As Integer = 0 To m_Groupings.GetLength(0) - 1
            For j As Integer = 0 To m_Groupings.GetLength(1) - 1
                Me.SetByteData(m_Groupings(i, j), datas, pos)
            Next
        Next
        'DUCKERS
        For idx As Integer = 0 To m_Duckers.Length - 1
            m_Duckers(idx).FromByteArray(datas, pos)
        Next
        'INPUT CHANNELS
        For idx As Integer = 0 To m_InputChannels.Length - 1
            m_InputChannels(idx).FromByteArray(datas, pos)
        Next
        'OUTPUT CHANNELS
        For idx As Integer = 0 To m_OutputChannels.Length - 1
            m_OutputChannels(idx).FromByteArray(datas, pos)
        Next
        'OUTPUT CHANNEL PARAM
        For idx As Integer = 0 To m_OutputChParams.Length - 1
            m_OutputChParams(idx).FromByteArray(datas, pos)
        Next
    End Sub
    '----------------------------------------------------
    Public Sub FromSetData(ByRef src As ClassSetData, ByVal idx As Integer)
        ' The name comes through the default indexer of Scenes, and the settings come through
        ' Scenes.Item(idx).
        m_Name = src.Scenes(idx)
        Dim i, j As Integer
        For i = 0 To 3
            For j = 0 To 7
                ' Each paging flag becomes 1 or 0.
                m_Groupings(i, j) = ToByte(src.Scenes.Item(idx).PagingZone(i)(j))
            Next
        Next
        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        For i1 = 0 To 7
            ' Each ducker comes from the Ducker sub-object of its input, while the input channel
            ' comes from the input itself.
            m_Duckers(i1).FromSetData(src.Scenes.Item(idx).Inputs(i1).Ducker)
        Next
        For i2 = 0 To 7
            m_InputChannels(i2).FromSetData(src.Scenes.Item(idx).Inputs(i2))
        Next
        For i3 = 0 To 7
            ' Output SW is set to 1 regardless of the source; only the volume level is taken.
            m_OutputChannels(i3).SW = 1
            ' CType raises OverflowException if a level is outside 0 to 255.
            m_OutputChannels(i3).Value = CType(src.Scenes.Item(idx).Output(i3).Volume.Level, Byte)
        Next
        ' Only outputs 0 and 1 have parameter records.
        For i = 0 To 1
            m_OutputChParams(i).FromSetData(src.Scenes.Item(idx).Output(i))
        Next
    End Sub
    Public Sub FromSetData(ByRef src As ClassSetData)
        ' A negative SceneIndex leaves the current name as it was. Everything after this reads the
        ' current settings rather than a stored scene.
        If src.SceneIndex >= 0 Then m_Name = src.Scenes(src.SceneIndex)
        Dim i, j As Integer
        For i = 0 To 3
            For j = 0 To 7
                m_Groupings(i, j) = ToByte(src.Paging.PagingZone(i)(j))
            Next
        Next
        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        For i1 = 0 To 7
            ' Same per-channel mapping as the stored-scene overload, but read from src.Inputs and
            ' src.Outputs.
            m_Duckers(i1).FromSetData(src.Inputs.Item(i1).Ducker)
        Next
        For i2 = 0 To 7
            m_InputChannels(i2).FromSetData(src.Inputs.Item(i2))
        Next
        For i3 = 0 To 7
            m_OutputChannels(i3).SW = 1
            m_OutputChannels(i3).Value = CType(src.Outputs.Item(i3).Volume.Level, Byte)
        Next
        For i = 0 To 1
            m_OutputChParams(i).FromSetData(src.Outputs.Item(i))
        Next
    End Sub
    ''' <summary>
    ''' Writes the current settings, but not the name and not output SW, which has no counterpart.
    ''' </summary>
    Public Sub ToSetData(ByRef dest As ClassSetData)
        Dim i, j As Integer
        For i = 0 To 3
            For j = 0 To 7
                ' Any nonzero grid byte becomes True.
                dest.Paging.PagingZone(i)(j) = (m_Groupings(i, j) <> 0)
            Next
        Next
        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        For i1 = 0 To 7
            m_Duckers(i1).ToSetData(dest.Inputs.Item(i1).Ducker)
        Next
        For i2 = 0 To 7
            m_InputChannels(i2).ToSetData(dest.Inputs.Item(i2))
        Next
        For i3 = 0 To 7
            ' Only Value is written back, so Value 40 sets the output level to 40.
            dest.Outputs.Item(i3).Volume.Level = m_OutputChannels(i3).Value
        Next
        For i = 0 To 1
            m_OutputChParams(i).ToSetData(dest.Outputs.Item(i))
        Next
    End Sub
    ''' <summary>
    ''' Writes into stored scene idx, name included: the reverse of FromSetData(src, idx).
    ''' </summary>
    Public Sub ToSetData(ByRef dest As ClassScenesData, ByVal idx As Integer)
        Dim i, j As Integer
        dest(idx) = m_Name
        With dest.Item(idx)
            For i = 0 To 3
                For j = 0 To 7
                    .PagingZone(i)(j) = (m_Groupings(i, j) <> 0)
                Next
            Next
            ' One loop handles the ducker, input channel and output level for each of the eight
            ' channels; output SW is not written.
            For i = 0 To 7
                m_Duckers(i).ToSetData(.Inputs(i).Ducker)
                m_InputChannels(i).ToSetData(.Inputs(i))
                .Output(i).Volume.Level = m_OutputChannels(i).Value
            Next
            For i = 0 To 1
                ' Parameter records again cover only outputs 0 and 1.
                m_OutputChParams(i).ToSetData(.Output(i))
            Next
        End With
    End Sub
    '----------------------------------------------------
    Public Sub Adjustment()
    End Sub
End Class
