''' <summary>
''' Stores an on/off flag and an integer sensitivity, with Clear, Copy and Equal working on the
''' pair. Equal is True only when both fields match.
''' </summary>
<System.Serializable()> _
Public Class ClassVoxData
    Private m_OnOff As Boolean
    Property OnOff() As Boolean
        Get
            Return Me.m_OnOff
        End Get
        Set(ByVal value As Boolean)
            Me.m_OnOff = value
        End Set
    End Property

    Private m_Sensitivity As Integer
    Property Sensitivity() As Integer
        Get
            Return Me.m_Sensitivity
        End Get
        Set(ByVal value As Integer)
            Me.m_Sensitivity = value
        End Set
    End Property

    Public Sub Clear()
        Me.OnOff = False
        ' The enumVOXSENSITIVITY member is stored as its Integer value. A new instance holds 0
        ' here until Clear runs, because there is no constructor.
        Me.m_Sensitivity = enumVOXSENSITIVITY.M30
    End Sub

    Public Sub Copy(ByRef from As ClassVoxData)
        Me.m_OnOff = from.OnOff
        Me.m_Sensitivity = from.Sensitivity
    End Sub

    Public Function Equal(ByRef op As ClassVoxData) As Boolean
        If (Me.OnOff = op.OnOff) And (Me.Sensitivity = op.Sensitivity) Then Return True

        Return False
    End Function
End Class
