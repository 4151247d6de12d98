''' <summary>
''' RC-001: one remote controller's input record, 82 bytes: for each of its 8 switches a factor
''' byte and RC001_SW_DETAIL_SIZE detail bytes, then the volume select byte, RM_VOLUME_MAX channel
''' allocation bytes and the volume LED byte. The bytes are built by ModuleSetFile's switch
''' helpers (CheckRmSw, ChangeRmSwFactor, GetRmSw*) and read back as ModuleSetFile's ReadMixRmSw
''' and ReadMixRmVolume read them.
''' </summary>
Public Class CRC001RMInput
    Inherits CBaseData

    Private Const SW_SIZE As Integer = 1 + RC001_SW_DETAIL_SIZE
    ' Detail offsets of the scene, the C-out and the contact mode, and the allocation byte of a
    ' selected channel, as ModuleSetFile writes them (DATA_ZM901x_SW_*_IDX, ZM_9012_ALLOC_ON).
    Private Const SW_SCENE_IDX As Integer = 0
    Private Const SW_CH_IDX As Integer = 0
    Private Const SW_POINT_IDX As Integer = 1
    Private Const ALLOC_ON As Integer = 1

    Private m_Switches(SW_SIZE * RM_SW_MAX - 1) As Byte
    Private m_InOutVolumeSelect As Byte
    Private m_AllocVols(RM_VOLUME_MAX - 1) As Byte
    Private m_AllocVolLed As Byte

    Public Overrides Function ToByteArray() As Byte()
        Dim al As New ArrayList
        al.AddRange(m_Switches)
        al.Add(m_InOutVolumeSelect)
        al.AddRange(m_AllocVols)
        al.Add(m_AllocVolLed)
        Return CType(al.ToArray(GetType(Byte)), Byte())
    End Function

    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        SetByteData(m_Switches, datas, pos)
        SetByteData(m_InOutVolumeSelect, datas, pos)
        SetByteData(m_AllocVols, datas, pos)
        SetByteData(m_AllocVolLed, datas, pos)
    End Sub

    ''' <summary>
    ''' rm is entry idx of the remote list; a paging switch stores the first event of evts that it
    ''' triggers.
    ''' </summary>
    Public Sub FromSetData(ByRef rm As ClassRmData, ByVal idx As Integer, ByRef evts As ClassEventsData)
        Dim rms As New ClassRmsData
        Dim detail(RC001_SW_DETAIL_SIZE - 1) As Byte
        Dim sw As Integer
        Dim i As Integer

        ' The switch helpers take the remote list and the entry's index.
        rms(idx) = rm
        For sw = 0 To RM_SW_IDX_MAX
            If CheckRmSw(idx, sw, rms) = False Then
                m_Switches(sw * SW_SIZE) = FACTOR_NONE
                GetRmSwNone(idx, sw, rms, detail)
            Else
                m_Switches(sw * SW_SIZE) = CByte(ChangeRmSwFactor(idx, sw, rms))
                Select Case m_Switches(sw * SW_SIZE)
                    Case FACTOR_SCENE_CHANGE
                        GetRmSwSceneNo(idx, sw, rms, detail)
                    Case FACTOR_CROSS_POINT_CHANGE
                        GetRmSwCrossPointOnOff(idx, sw, rms, detail)
                    Case FACTOR_PAGING_SWITCH
                        GetRmSwPagingEventNoIdx(idx, sw, evts, detail)
                    Case FACTOR_POINT_CONTACT_SWITCH
                        GetRmSwCout(idx, sw, rms, detail)
                End Select
            End If
            Array.Copy(detail, 0, m_Switches, sw * SW_SIZE + 1, RC001_SW_DETAIL_SIZE)
        Next

        ' Only ZM-9012 and ZM-9014 have volumes; the others keep zeros.
        With rm.RmType
            Select Case .Type
                Case RM_TYPE_ZM_9012
                    m_InOutVolumeSelect = CByte(.Zm9012.InOutVolumeSelect)
                    For i = 0 To ZM_9012_VOLUME_CH_IDX_MAX
                        If .Zm9012.Volume(i) Then m_AllocVols(i) = ALLOC_ON
                    Next
                    m_AllocVolLed = CByte(.Zm9012.AllocVolLed)
                Case RM_TYPE_ZM_9014
                    m_InOutVolumeSelect = CByte(.Zm9014.InOutVolumeSelect)
                    For i = 0 To ZM_9014_VOLUME_CH_IDX_MAX
                        If .Zm9014.AllocVolSel(i) <> 0 Then m_AllocVols(i) = ALLOC_ON
                    Next
                    m_AllocVolLed = CByte(.Zm9014.AllocVolLed)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Writes the switches and volumes into rm, whose RmType.Type must already be set. Paging
    ''' switches keep no detail: the events hold them.
    ''' </summary>
    Public Sub ToSetData(ByRef rm As ClassRmData, ByVal idx As Integer)
        Dim sw As Integer
        Dim i As Integer
        Dim factor As Integer
        Dim valid As Boolean
        Dim pos As Integer

        With rm.RmType
            For sw = 0 To RM_SW_IDX_MAX
                pos = sw * SW_SIZE + 1
                ' Device factor codes to the editor's: scene 0, cross point 1, paging 2, point
                ' contact 3; none counts as scene.
                Select Case m_Switches(sw * SW_SIZE)
                    Case FACTOR_CROSS_POINT_CHANGE
                        factor = 1
                    Case FACTOR_PAGING_SWITCH
                        factor = 2
                    Case FACTOR_POINT_CONTACT_SWITCH
                        factor = 3
                    Case Else
                        factor = 0
                End Select
                valid = False
                Select Case .Type
                    Case RM_TYPE_ZM_9011
                        If sw <= ZM_9011_SWITCH_IDX_MAX Then
                            valid = True
                            .Zm9011(sw) = factor
                            If factor = 0 Then .Zm9011.SceneNo(sw) = m_Switches(pos + SW_SCENE_IDX)
                            If factor = 3 Then .Zm9011.CoutNo(sw) = m_Switches(pos + SW_CH_IDX)
                            If factor = 3 Then .Zm9011.PointContactSw(sw) = m_Switches(pos + SW_POINT_IDX)
                        End If
                    Case RM_TYPE_ZM_9013
                        If sw <= ZM_9013_SWITCH_IDX_MAX Then
                            valid = True
                            .Zm9013(sw) = factor
                            If factor = 0 Then .Zm9013.SceneNo(sw) = m_Switches(pos + SW_SCENE_IDX)
                            If factor = 3 Then .Zm9013.CoutNo(sw) = m_Switches(pos + SW_CH_IDX)
                            If factor = 3 Then .Zm9013.PointContactSw(sw) = m_Switches(pos + SW_POINT_IDX)
                        End If
                    Case RM_TYPE_ZM_9014
                        If sw <= ZM_9014_SWITCH_IDX_MAX Then
                            valid = True
                            .Zm9014(sw) = factor
                            If factor = 0 Then .Zm9014.SceneNo(sw) = m_Switches(pos + SW_SCENE_IDX)
                            If factor = 3 Then .Zm9014.CoutNo(sw) = m_Switches(pos + SW_CH_IDX)
                            If factor = 3 Then .Zm9014.PointContactSw(sw) = m_Switches(pos + SW_POINT_IDX)
                        End If
                End Select
                ' Detail byte j holds input j's cross points, bit k for output k.
                If valid And factor = 1 Then
                    For i = 0 To CH_IN_IDX_MAX
                        For k As Integer = 0 To OUTPUT_CH_NO_MAX
                            rm(sw)(i)(k) = (m_Switches(pos + i) And (1 << k)) <> 0
                        Next
                    Next
                End If
            Next

            Select Case .Type
                Case RM_TYPE_ZM_9012
                    .Zm9012.InOutVolumeSelect = m_InOutVolumeSelect
                    For i = 0 To ZM_9012_VOLUME_CH_IDX_MAX
                        .Zm9012.Volume(i) = (m_AllocVols(i) = ALLOC_ON)
                    Next
                    .Zm9012.AllocVolLed = m_AllocVolLed
                Case RM_TYPE_ZM_9014
                    .Zm9014.InOutVolumeSelect = m_InOutVolumeSelect
                    For i = 0 To ZM_9014_VOLUME_CH_IDX_MAX
                        .Zm9014.AllocVolSel(i) = CInt(m_AllocVols(i) = ALLOC_ON)
                    Next
                    .Zm9014.AllocVolLed = m_AllocVolLed
            End Select
        End With
    End Sub

    Public Sub Adjustment()
    End Sub
End Class
