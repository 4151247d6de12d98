''' <summary>
''' RC-001: one remote controller's input record, 82 bytes: for each of its 8 switches a factor
''' byte and RC001_SW_DETAIL_SIZE detail bytes, then the volume select byte, RM_VOLUME_MAX channel
''' allocation bytes and the volume LED byte, as ModuleSetFile's WriteMixRmIn writes one remote
''' and ReadMixRmIn reads it.
''' </summary>
Public Class CRC001RMInput
    Inherits CBaseData

    Private m_Datas(RM_SW_MAX * (1 + RC001_SW_DETAIL_SIZE) + 1 + RM_VOLUME_MAX + 1 - 1) As Byte

    Public Overrides Function ToByteArray() As Byte()
        Return CType(m_Datas.Clone(), Byte())
    End Function

    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        SetByteData(m_Datas, datas, pos)
    End Sub

    ''' <summary>
    ''' rm is entry idx of the remote list; a paging switch stores the first event of evts that it
    ''' triggers.
    ''' </summary>
    Public Sub FromSetData(ByRef rm As ClassRmData, ByVal idx As Integer, ByRef evts As ClassEventsData)
        Dim sdat As New ClassSetData
        Dim ms As New IO.MemoryStream

        ' The file's helpers take the whole setting and the entry's index.
        sdat.Rms(idx) = rm
        sdat.Events = evts
        WriteMixRmIn(idx, New IO.BinaryWriter(ms), sdat)
        m_Datas = ms.ToArray()
    End Sub

    ''' <summary>
    ''' Writes the switches and volumes into rm, whose RmType.Type must already be set. Paging
    ''' switches keep no detail: the events hold them.
    ''' </summary>
    Public Sub ToSetData(ByRef rm As ClassRmData, ByVal idx As Integer)
        Dim sdat As New ClassSetData

        sdat.Rms(idx) = rm
        ReadMixRmIn(idx, New IO.BinaryReader(New IO.MemoryStream(m_Datas)), sdat)
    End Sub

    Public Sub Adjustment()
    End Sub
End Class
