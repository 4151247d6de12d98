''' <summary>
''' Holds a Bass and a Treble integer with reset, copy and compare helpers. Clear sets both to 12,
''' Copy takes both from another instance, and Equal is True only when both values match.
''' </summary>
<System.Serializable()> _
Public Class ClassToneData
    Private m_Bass As Integer
    Property Bass() As Integer
        Get
            Return Me.m_Bass
        End Get
        Set(ByVal value As Integer)
            Me.m_Bass = value
        End Set
    End Property

    Private m_Treble As Integer
    Property Treble() As Integer
        Get
            Return Me.m_Treble
        End Get
        Set(ByVal value As Integer)
            Me.m_Treble = value
        End Set
    End Property

    ''' <summary>
    ''' Both values reset to 12. There is no constructor, so a new instance holds 0 in each until
    ''' Clear is called.
    ''' </summary>
    Public Sub Clear()
        Me.Bass = 12
        Me.Treble = 12
    End Sub

    Public Sub Copy(ByRef from As ClassToneData)
        With from
            Me.Bass = .Bass
            Me.Treble = .Treble
        End With
    End Sub

    Public Function Equal(ByRef op As ClassToneData) As Boolean
        Dim bRet As Boolean = True
        With op
            If (Me.Bass <> .Bass) Then bRet = False
            If (Me.Treble <> .Treble) Then bRet = False
        End With
        Return bRet
    End Function
End Class
