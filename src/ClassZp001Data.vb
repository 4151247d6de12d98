''' <summary>
''' Holds two settings, a Boolean PrepageTone and an integer OperationMode, with Clear, Copy and
''' Equal working over both. Equal is True only when both fields match.
''' </summary>
<System.Serializable()> _
Public Class ClassZp001Data
    ' Key(=1)
    '*********************************************************************************************
    '*  2005.02.07
    '*      コンソールモードの新しい基板が追加されたので機能をZP-001に移す
    '*         @Source Improvement program 1 Output of the beige tone during phaser block splitting
    '*         @Operation display after restart improvement program
    '*         @Support processing of the 2-point contact control
    '*********************************************************************************************
    '   ブロック分割中のPhaserの Tone音をモジュール優先に
    Private m_PrepageTone As Boolean
    Public Property PrepageTone() As Boolean
        Get
            Return Me.m_PrepageTone
        End Get
        Set(ByVal value As Boolean)
            Me.m_PrepageTone = value
        End Set
    End Property

    '   再起動後のオペレーション表示の改善プログラム
    Private m_OperationMode As Integer
    Public Property OperationMode() As Integer
        Get
            Return Me.m_OperationMode
        End Get
        Set(ByVal value As Integer)
            Me.m_OperationMode = value
        End Set
    End Property
    '*********************************************************************************************

    Public Sub Clear()
        Me.m_PrepageTone = False
        ' There is no constructor, so a new instance has OperationMode 0 until Clear sets it to 1.
        ' Comparing a fresh object with a cleared one therefore gives False from Equal.
        Me.m_OperationMode = 1
    End Sub

    Public Sub Copy(ByRef from As ClassZp001Data)
        With from
            ' Copies field values only; from itself is not reassigned despite being ByRef.
            Me.m_PrepageTone = .PrepageTone
            Me.m_OperationMode = .OperationMode
        End With
    End Sub

    Public Function Equal(ByRef op As ClassZp001Data) As Boolean
        With op
            ' And does not short-circuit here, so both properties of op are read every time.
            If (Me.m_PrepageTone = .PrepageTone And Me.m_OperationMode = .OperationMode) Then Return True
        End With
        Return False
    End Function
End Class
