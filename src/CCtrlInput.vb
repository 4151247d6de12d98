''' <summary>
''' Holds one control-input setting as a six-byte record and converts it to and from a ClassCinData.
''' FromSetData and FromSetDataZm store Use as Kind and put Selection into Scene or Ch, depending on
''' Use. For Use 0 they instead recover the scene from the event table. They also turn SyncOut into
''' a link flag plus a number. ToSetData unpacks the same fields back.
''' </summary>
Public Class CCtrlInput
    Inherits CBaseData
    '----------------------------------------------------
    Private m_Kind As Byte                  '分類
    Private m_Scene As Byte                 'シーン番号
    Private m_Ch As Byte                    'Ch番号
    Private m_Vol As Byte
    Private m_Link As Byte                  'SyncOutLink
    Private m_LinkOut As Byte               'SyncOut番号
    '----------------------------------------------------
    Public Property Kind() As Byte
        Get
            Return m_Kind
        End Get
        Set(ByVal value As Byte)
            m_Kind = value
        End Set
    End Property
    Public Property Scene() As Byte
        Get
            Return m_Scene
        End Get
        Set(ByVal value As Byte)
            m_Scene = value
        End Set
    End Property
    Public Property Ch() As Byte
        Get
            Return m_Ch
        End Get
        Set(ByVal value As Byte)
            m_Ch = value
        End Set
    End Property
    Public Property Vol() As Byte
        Get
            Return m_Vol
        End Get
        Set(ByVal value As Byte)
            m_Vol = value
        End Set
    End Property
    Public Property Link() As Byte
        Get
            Return m_Link
        End Get
        Set(ByVal value As Byte)
            m_Link = value
        End Set
    End Property
    Public Property LinkOut() As Byte
        Get
            Return m_LinkOut
        End Get
        Set(ByVal value As Byte)
            m_LinkOut = value
        End Set
    End Property
    '----------------------------------------------------
    Public Overrides Function ToByteArray() As Byte()
        ' The byte order Kind, Scene, Ch, Vol, Link, LinkOut must match FromByteArray.
        Dim ret As New ArrayList
        ret.Add(m_Kind)
        ret.Add(m_Scene)
        ret.Add(m_Ch)
        ret.Add(m_Vol)
        ret.Add(m_Link)
        ret.Add(m_LinkOut)
        Return CType(ret.ToArray(GetType(Byte)), Byte())
    End Function
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        ' Reads six bytes starting at pos and leaves pos six bytes further on.
        Me.SetByteData(m_Kind, datas, pos)
        Me.SetByteData(m_Scene, datas, pos)
        Me.SetByteData(m_Ch, datas, pos)
        Me.SetByteData(m_Vol, datas, pos)
        Me.SetByteData(m_Link, datas, pos)
        Me.SetByteData(m_LinkOut, datas, pos)
    End Sub
    '----------------------------------------------------
    Public Sub FromSetData(ByRef src As ClassCinData, ByVal idx As Integer, ByRef evts As ClassEventsData)
        Dim n As Integer
        ' Use decides where Selection goes: 1 and 9 go to Scene, 6 and 7 keep neither, 0 derives
        ' Scene from evts, and any other value goes to Ch. CType to Byte raises OverflowException
        ' for values outside 0 to 255.
        Select Case src.Use
            Case 1, 9
                '"Use, Byte"
                'Close | Recall | Scene
                m_Kind = CType(src.Use, Byte)
                m_Scene = CType(src.Selection, Byte)
                m_Ch = 0
            Case 0
                '"Use, Byte"
                'Close | Recall | Scene
                m_Kind = CType(src.Use, Byte)
                m_Scene = 0
                m_Ch = 0
                'リコールシーン指定の逆算
                For n = 0 To 31
                    ' The first of events 0 to 31 whose Trigger minus 12 equals idx gives the
                    ' scene. For example, idx 2 with evts(5).Trigger = 14 gives Scene 5. If no
                    ' event matches, Scene stays 0.
                    If evts(n).Trigger - 12 = idx Then
                        m_Scene = CType(n, Byte)
                        Exit For
                    End If
                Next
            Case 6, 7
                '"Use, Byte"
                'Close | Recall | Scene
                m_Kind = CType(src.Use, Byte)
                m_Scene = 0
                m_Ch = 0
            Case Else
                '"Use, Byte"
                'Close | Recall | Scene
                m_Kind = CType(src.Use, Byte)
                m_Scene = 0
                ' Use 4 with Selection 5 gives Kind 4, Scene 0 and Ch 5.
                m_Ch = CType(src.Selection, Byte)
        End Select
        '"VolStep, Byte"
        m_Vol = CType(src.VolStep, Byte)
        '"SyncOut, Byte"
        If src.SyncOut = 12 Then
            ' SyncOut 12 means no link. Any other value sets Link 1 and copies the number, so
            ' SyncOut 3 gives Link 1 and LinkOut 3.
            m_Link = 0
            m_LinkOut = 0
        Else
            m_Link = 1
            m_LinkOut = CType(src.SyncOut, Byte)
        End If
    End Sub
    Public Sub FromSetDataZm(ByRef src As ClassCinData, ByVal idx As Integer, ByRef evts As ClassEventsData)
        Dim n As Integer
        ' Same mapping as FromSetData, with two differences. Use 9 falls into Case Else, so its
        ' Selection goes to Ch. The Use 0 lookup offsets triggers by 24 instead of 12.
        Select Case src.Use
            Case 1
                '"Use, Byte"
                'Close | Recall | Scene
                m_Kind = CType(src.Use, Byte)
                m_Scene = CType(src.Selection, Byte)
                m_Ch = 0
            Case 0
                '"Use, Byte"
                'Close | Recall | Scene
                m_Kind = CType(src.Use, Byte)
                m_Scene = 0
                m_Ch = 0
                'リコールシーン指定の逆算
                For n = 0 To 31
                    ' Here idx 2 matches an event whose Trigger is 26.
                    If evts(n).Trigger - 24 = idx Then
                        m_Scene = CType(n, Byte)
                        Exit For
                    End If
                Next
            Case 6, 7
                '"Use, Byte"
                'Close | Recall | Scene
                m_Kind = CType(src.Use, Byte)
                m_Scene = 0
                m_Ch = 0
            Case Else
                '"Use, Byte"
                'Close | Recall | Scene
                m_Kind = CType(src.Use, Byte)
                m_Scene = 0
                m_Ch = CType(src.Selection, Byte)
        End Select
        '"VolStep, Byte"
        m_Vol = CType(src.VolStep, Byte)
        '"SyncOut, Byte"
        If src.SyncOut = 12 Then
            m_Link = 0
            m_LinkOut = 0
        Else
            m_Link = 1
            m_LinkOut = CType(src.SyncOut, Byte)
        End If
    End Sub
    Public Sub ToSetData(ByRef dest As ClassCinData)
        dest.Use = m_Kind
        ' For Use 0 this writes back the event index that FromSetData found, not a stored
        ' selection. For Use 6 and 7 it writes 0.
        Select Case dest.Use
            Case 0, 1, 6, 7
                '"Use, Byte"
                'Close | Recall | Scene
                dest.Selection = m_Scene
            Case 9
                ' FromSetData keeps it in Scene, FromSetDataZm in Ch; the other field is 0.
                dest.Selection = m_Scene Or m_Ch
            Case Else
                ' Kind 4 with Ch 5 gives Selection 5.
                dest.Selection = m_Ch
        End Select
        '"VolStep, Byte"
        dest.VolStep = m_Vol
        '"SyncOut, Byte"
        If m_Link = 0 Then
            dest.SyncOut = 12
        Else
            dest.SyncOut = m_LinkOut
        End If
    End Sub
    '----------------------------------------------------
    Public Sub Adjustment()
    End Sub
    Public Sub Clear()
    End Sub
End Class
