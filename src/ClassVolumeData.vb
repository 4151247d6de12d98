''' <summary>
''' Holds one integer fader level that can be reset by channel type, copied from another instance
''' and compared with one; being Serializable lets the .NET formatters store its private m_Level
''' field.
''' </summary>
<System.Serializable()> _
Public Class ClassVolumeData
    Private m_Level As Integer
    Public Property Level() As Integer
        Get
            Return Me.m_Level
        End Get
        Set(ByVal value As Integer)
            Me.m_Level = value
        End Set
    End Property

    ''' <summary>
    ''' INPUT resets to 141 and OUTPUT to 101. Any other type takes the input default, 141.
    ''' </summary>
    Public Sub Clear(ByVal type As Integer)
        Select Case type
            Case INPUT
                Me.Level = enumFADER.PM0_0
            Case OUTPUT
                Me.Level = enumFADER.M20_0
            Case Else
                Me.Level = enumFADER.PM0_0
        End Select
    End Sub

    ''' <summary>
    ''' Level is the only state, so after Copy the two instances compare Equal; from must not be
    ''' Nothing.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassVolumeData)
        With from
            Me.Level = .Level
        End With
    End Sub

    Public Function Equal(ByRef op As ClassVolumeData) As Boolean
        ' Equality rests on Level alone, and op must not be Nothing or reading op.Level throws.
        If (Me.Level <> op.Level) Then Return False
        Return True
    End Function
End Class
