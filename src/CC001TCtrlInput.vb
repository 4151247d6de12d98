''' <summary>
''' CC001Tｱｸｾｽｸﾗｽ
''' </summary>
Public Class CC001TCtrlInput
    Inherits CBaseData

    Private m_CtrlInput As New CCtrlInput
    Public Property CtrlInput() As CCtrlInput
        Get
            Return m_CtrlInput
        End Get
        Set(ByVal Value As CCtrlInput)
            m_CtrlInput = Value
        End Set
    End Property

    ''' <summary>
    ''' Each record holds the CCtrlInput bytes, then nine reserved bytes, then Boundary; neither the
    ''' reserved bytes nor Boundary are touched by the set-data methods.
    ''' </summary>
    Private m_Reserved(8) As Byte
    Private m_Boundary As Byte
    Public Property Boundary() As Byte
        Get
            Return m_Boundary
        End Get
        Set(ByVal Value As Byte)
            m_Boundary = Value
        End Set
    End Property

    Public Overrides Function ToByteArray() As Byte()
        Dim al As New ArrayList
        al.AddRange(m_CtrlInput.ToByteArray)
        al.AddRange(m_Reserved)
        al.Add(m_Boundary)
        Return CType(al.ToArray(GetType(Byte)), Byte())
    End Function

    ''' <summary>
    ''' Reads in the same order ToByteArray writes, advancing the shared pos through the nested
    ''' CCtrlInput first.
    ''' </summary>
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        m_CtrlInput.FromByteArray(datas, pos)
        SetByteData(m_Reserved, datas, pos)
        SetByteData(m_Boundary, datas, pos)
    End Sub

    ''' <summary>
    ''' For kinds 0, 1, 6, 7 and 9, Selection lands in Scene, and otherwise in Ch; the field not
    ''' chosen keeps its earlier value. A SyncOut other than OFF sets Link to 1 and copies its
    ''' numeric value into LinkOut.
    ''' </summary>
    Public Sub FromSetData(ByRef src As ClassCinData)
        m_CtrlInput.Kind = CByte(src.Use)
        Select Case m_CtrlInput.Kind
            Case 0, 1, 6, 7, 9
                m_CtrlInput.Scene = CByte(src.Selection)
            Case Else
                m_CtrlInput.Ch = CByte(src.Selection)
        End Select
        m_CtrlInput.Vol = CByte(src.VolStep)
        If src.SyncOut = enumSYNCOUT.OFF Then
            m_CtrlInput.Link = 0
        Else
            m_CtrlInput.Link = 1
        End If
        If src.SyncOut = enumSYNCOUT.OFF Then
            m_CtrlInput.LinkOut = 0
        Else
            m_CtrlInput.LinkOut = CByte(src.SyncOut)
        End If
    End Sub

    ''' <summary>
    ''' CC001T calls this overload, passing idx as the channel's position within the module and evts
    ''' as the event list. Unlike the two-argument overload, it sets the unused Scene or Ch to 0,
    ''' and for kinds 6 and 7 it drops Selection entirely.
    ''' </summary>
    Public Sub FromSetData(ByRef src As ClassCinData, ByVal idx As Integer, ByRef evts As ClassEventsData)
        Dim i As Integer
        Select Case src.Use
            Case 1, 9   '連番取得信号、ディスクリート信号取得信号
                '通話W集約機能の順番、ディスクリート信号に対応
                m_CtrlInput.Kind = CByte(src.Use)   '使用用途
                m_CtrlInput.Scene = CByte(src.Selection)    'シーン1～16、シーン17～32、シーン33～48、シーン49～64、（ﾃﾞｨｽｸﾘｰﾄは16×4-1）
                m_CtrlInput.Ch = 0

            Case 0  'イベント信号取得機能
                '通話W集約機能のイベント信号に対応
                m_CtrlInput.Kind = CByte(src.Use)   '使用用途
                m_CtrlInput.Scene = 0
                m_CtrlInput.Ch = 0  '未対応
                ' Scene takes the index of the first of 32 events whose Trigger minus 16 equals
                ' idx. For example, with idx 3 and evts(5).Trigger = 19, Scene becomes 5; with no
                ' match, Scene stays 0.
                For i = 0 To 31
                    If evts(i).Trigger - 16 = idx Then
                        m_CtrlInput.Scene = CByte(i)
                        Exit For
                    End If
                Next i
            Case 6, 7
                '自動フェーダー機能
                m_CtrlInput.Kind = CByte(src.Use)   '使用用途
                m_CtrlInput.Scene = 0   'ﾌｪｰﾄﾞｲﾝ・ﾌｪｰﾄﾞｱｳﾄ減衰量
                m_CtrlInput.Ch = 0      'ﾌｪｰﾄﾞ処理実行時間

            Case Else
                m_CtrlInput.Kind = CByte(src.Use)   '使用用途
                m_CtrlInput.Scene = 0
                m_CtrlInput.Ch = CByte(src.Selection)
        End Select
        m_CtrlInput.Vol = CByte(src.VolStep)
        If src.SyncOut = enumSYNCOUT.OFF Then
            m_CtrlInput.Link = 0
            m_CtrlInput.LinkOut = 0
        Else
            m_CtrlInput.Link = 1
            m_CtrlInput.LinkOut = CByte(src.SyncOut)
        End If
    End Sub

    ''' <summary>
    ''' Reverses the mapping, choosing Scene or Ch by Kind with the same kind list. Not every value
    ''' round-trips: for kinds 6 and 7 FromSetData stored 0, so Selection comes back as 0, and for
    ''' kind 0 it comes back as the matched event index.
    ''' </summary>
    Public Sub ToSetData(ByRef dest As ClassCinData)
        dest.Use = m_CtrlInput.Kind
        Select Case m_CtrlInput.Kind
            Case 0, 1, 6, 7, 9
                '通話W集約機能の順番、ディスクリート信号に対応
                dest.Selection = m_CtrlInput.Scene  'シーン1～16、シーン17～32、シーン33～48、シーン49～64、（ﾃﾞｨｽｸﾘｰﾄは16×4-1）
            Case Else   '一覧に記載のない次の機能に対応
                ' 3     ポーズ抑止時間ﾂｰﾙ
                dest.Selection = m_CtrlInput.Ch
        End Select
        dest.VolStep = m_CtrlInput.Vol
        '音声端子に同期出力時音声のリンクを対応「 0：リンク無し 1：リンク有り」
        If m_CtrlInput.Link = 0 Then
            dest.SyncOut = enumSYNCOUT.OFF
        Else
            dest.SyncOut = m_CtrlInput.LinkOut  '同期出力時音声
        End If
    End Sub
    Public Sub Adjustment()
    End Sub

End Class
