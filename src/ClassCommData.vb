' Holds the serial settings the user picks as two indexes, a zero-based port number and a
' baud-rate index, and converts them into line values. Data bits, parity, stop bits and parity
' check are fixed values. Clear sets the defaults, and Copy moves the two indexes from another
' instance. The Serializable attribute lets a serializer persist instances.
Imports System.IO.Ports


<Serializable()> _
Public Class ClassCommData

    ' 初期化
    Public Sub New()
        Clear()
    End Sub


    ' ポートNo
    Private m_PortNo As Integer
    Public Property PortNo() As Integer
        Set(ByVal value As Integer)
            m_PortNo = value
        End Set
        Get
            Return m_PortNo
        End Get
    End Property

    ' ボーレート
    Private m_Baudrate As Integer
    Public Property Baudrate() As Integer
        Set(ByVal value As Integer)
            m_Baudrate = value
        End Set
        Get
            Return m_Baudrate
        End Get
    End Property

    ''' <summary>
    ''' Turns the zero-based index into a one-based number, so 0 gives 1.
    ''' </summary>
    Public ReadOnly Property PortNoValue() As Integer
        Get
            Return m_PortNo + 1
        End Get
    End Property

    ''' <summary>
    ''' Maps index 0 to 4 onto 9600, 19200, 38400, 57600 and 115200. Any other index leaves ret at
    ''' its default and returns 0.
    ''' </summary>
    Public ReadOnly Property BaudrateValue() As Long
        Get
            Dim ret As Integer
            Select Case m_Baudrate
                Case 0
                    ret = 9600
                Case 1
                    ret = 19200
                Case 2
                    ret = 38400
                Case 3
                    ret = 57600
                Case 4
                    ret = 115200
            End Select
            Return ret
        End Get
    End Property


    Public ReadOnly Property ByteSizeValue() As Integer
        Get
            Return 8
        End Get
    End Property

    Public ReadOnly Property ParityValue() As Integer
        Get
            Return Parity.None
        End Get
    End Property

    Public ReadOnly Property StopBitValue() As Integer
        Get
            Return StopBits.None
        End Get
    End Property

    Public ReadOnly Property ParityCheckValue() As Boolean
        Get
            Return False
        End Get
    End Property

    Private m_Auto As Boolean
    Public Property Auto() As Boolean
        Set(ByVal value As Boolean)
            m_Auto = value
        End Set
        Get
            Return m_Auto
        End Get
    End Property


    ' エリアのクリア
    Public Sub Clear()
        m_PortNo = 0
        ' Index 3 gives 57600 in BaudrateValue. Auto is not reset here.
        m_Baudrate = 3
    End Sub

    'データコピー
    Public Sub Copy(ByRef from As ClassCommData)
        ' Copies only PortNo and Baudrate, not Auto. Setting me2 to Nothing clears only the local
        ' reference, not the caller's variable.
        Dim me2 As ClassCommData = from
        m_PortNo = me2.PortNo
        m_Baudrate = me2.Baudrate
        me2 = Nothing
    End Sub

End Class
