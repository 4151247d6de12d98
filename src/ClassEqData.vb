''' <summary>
''' Serializable set of ten ClassEqParamData bands plus an on/off flag. The constructor numbers each
''' band by its slot, which ClassEqParamData.Clear uses to pick that slot's default frequency. Copy
''' and Equal then work band by band through the ClassEqParamData methods, which copy and compare
''' values rather than references.
''' </summary>
<Serializable()> _
Public Class ClassEqData
    Private m_OnOff As Boolean
    Private m_Param(9) As ClassEqParamData

    Public Sub New()
        For i As Integer = LBound(m_Param) To UBound(m_Param)
            m_Param(i) = New ClassEqParamData
            m_Param(i).Index = i
        Next
    End Sub

    Public Property OnOff() As Boolean
        Get
            Return m_OnOff
        End Get

        Set(ByVal value As Boolean)
            m_OnOff = value
        End Set
    End Property

    ''' <summary>
    ''' Reading an index outside 0..9 returns Nothing, and writing one is ignored. A set replaces
    ''' the slot's object itself, whose Index stays as the caller left it.
    ''' </summary>
    Default Public Property Param(ByVal idx As Integer) As ClassEqParamData
        Get
            If idx >= LBound(m_Param) And idx <= UBound(m_Param) Then
                Return m_Param(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal value As ClassEqParamData)
            If idx >= LBound(m_Param) And idx <= UBound(m_Param) Then
                m_Param(idx) = value
            End If
        End Set
    End Property
    ''' <summary>Item and Eqs are other names of Param.</summary>
    Public Property Item(ByVal idx As Integer) As ClassEqParamData
        Get
            Return Param(idx)
        End Get
        Set(ByVal value As ClassEqParamData)
            Param(idx) = value
        End Set
    End Property
    Public ReadOnly Property Eqs(ByVal idx As Integer) As ClassEqParamData
        Get
            Return Param(idx)
        End Get
    End Property

    Public Sub Clear()
        m_OnOff = False
        For i As Integer = LBound(m_Param) To UBound(m_Param)
            m_Param(i).Clear()
        Next
    End Sub

    ''' <summary>
    ''' Copies values into the existing band objects, so each band keeps its own Index.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassEqData)
        With from
            m_OnOff = .OnOff
            For i As Integer = LBound(m_Param) To UBound(m_Param)
                m_Param(i).Copy(.Param(i))
            Next
        End With
    End Sub

    ''' <summary>
    ''' The flag is checked first, then bands in order, stopping at the first difference; band Index
    ''' values are never compared.
    ''' </summary>
    Public Function Equal(ByRef op As ClassEqData) As Boolean
        Dim ret As Boolean = True

        With op
            If m_OnOff <> .OnOff Then
                ret = False
            Else
                For i As Integer = LBound(m_Param) To UBound(m_Param)
                    ret = m_Param(i).Equal(.Param(i))
                    If Not ret Then
                        Exit For
                    End If
                Next
            End If
        End With

        Return ret
    End Function

End Class
