''' <summary>
''' Holds the key-lock settings as a 25-byte record. It contains an all flag, an all-inputs summary,
''' eight input flags, an all-outputs summary, eight output flags, utility and power flags, and a
''' four-character password. FromSetData converts the boolean ClassKeylockData into bytes and
''' derives the two summary bytes from the per-channel flags. ToSetData converts the bytes back but
''' leaves the summaries out.
''' </summary>
Public Class CProtect
    Inherits CBaseData
    '----------------------------------------------------
    Private m_All As Byte                       'All
    Private m_InputAll As Byte                  'Input All
    Private m_Inputs(7) As Byte                 'Input 1-8
    Private m_OutputAll As Byte                 'Output All
    Private m_Outputs(7) As Byte                'Output 1-8
    Private m_Utility As Byte                   'Utility:Push rock
    Private m_Power As Byte                     'Power:Off
    Private m_Password As String                '4文字
    '----------------------------------------------------
    Public Property All() As Byte
        Get
            Return m_All
        End Get
        Set(ByVal value As Byte)
            m_All = value
        End Set
    End Property
    Public Property InputAll() As Byte
        Get
            Return m_InputAll
        End Get
        Set(ByVal value As Byte)
            m_InputAll = value
        End Set
    End Property
    ''' <summary>
    ''' An index outside 0 to 7 reads as NOT_USED, and writes to it are ignored.
    ''' </summary>
    Default Public Property Inputs(ByVal idx As Integer) As Byte
        Get
            If idx >= 0 And idx < m_Inputs.Length Then
                Return m_Inputs(idx)
            Else
                Return NOT_USED
            End If
        End Get
        Set(ByVal value As Byte)
            If idx >= 0 And idx < m_Inputs.Length Then
                m_Inputs(idx) = value
            End If
        End Set
    End Property
    Public Property OutputAll() As Byte
        Get
            Return m_OutputAll
        End Get
        Set(ByVal value As Byte)
            m_OutputAll = value
        End Set
    End Property
    ''' <summary>
    ''' Same bounds rule as Inputs.
    ''' </summary>
    Public Property Output(ByVal idx As Integer) As Byte
        Get
            If idx >= 0 And idx < m_Outputs.Length Then
                Return m_Outputs(idx)
            Else
                Return NOT_USED
            End If
        End Get
        Set(ByVal value As Byte)
            If idx >= 0 And idx < m_Outputs.Length Then
                m_Outputs(idx) = value
            End If
        End Set
    End Property
    Public Property Utility() As Byte
        Get
            Return m_Utility
        End Get
        Set(ByVal value As Byte)
            m_Utility = value
        End Set
    End Property
    Public Property Power() As Byte
        Get
            Return m_Power
        End Get
        Set(ByVal value As Byte)
            m_Power = value
        End Set
    End Property
    Public Property Password() As String
        Get
            Return m_Password
        End Get
        Set(ByVal value As String)
            m_Password = value
        End Set
    End Property
    '----------------------------------------------------
    Public Overrides Function ToByteArray() As Byte()
        Dim ret As New ArrayList
        ' Layout is All, InputAll, Inputs 0 to 7, OutputAll, Outputs 0 to 7, Utility, Power, then
        ' four password bytes; FromByteArray reads the same order.
        ret.Add(m_All)
        ret.Add(m_InputAll)
        ret.AddRange(m_Inputs)
        ret.Add(m_OutputAll)
        ret.AddRange(m_Outputs)
        ret.Add(m_Utility)
        ret.Add(m_Power)
        Dim word As Byte()
        If Not m_Password Is Nothing Then
            word = System.Text.Encoding.ASCII.GetBytes(m_Password)
        End If
        ' ReDim Preserve forces the field to exactly four bytes. A longer password is cut to its
        ' first four characters, a shorter one is padded with zero bytes, and a Nothing password
        ' gives four zeros. ASCII encoding turns non-ASCII characters into '?'.
        ReDim Preserve word(3)
        ret.AddRange(word)
        Return CType(ret.ToArray(GetType(Byte)), Byte())
    End Function
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        Me.SetByteData(m_All, datas, pos)
        Me.SetByteData(m_InputAll, datas, pos)
        Me.SetByteData(m_Inputs, datas, pos)
        Me.SetByteData(m_OutputAll, datas, pos)
        Me.SetByteData(m_Outputs, datas, pos)
        Me.SetByteData(m_Utility, datas, pos)
        Me.SetByteData(m_Power, datas, pos)
        ' Reads the four password bytes and trims NULs, so "AB" padded with two zeros reads back
        ' as "AB".
        Me.SetByteData(m_Password, datas, pos, 4)
    End Sub
    '----------------------------------------------------
    Public Sub FromSetData(ByRef src As ClassKeylockData)
        m_All = ToByte(src.All)
        ' InputAll starts at 1 and drops to 0 as soon as any input flag is False, so it is 1 only
        ' when all eight are locked. For example, inputs 0 to 6 True and input 7 False give 0.
        m_InputAll = 1
        For idx As Integer = 0 To 7
            m_Inputs(idx) = ToByte(src.Inputs(idx))
            If Not src.Inputs(idx) Then m_InputAll = 0
        Next
        ' OutputAll follows the same rule over the eight outputs.
        m_OutputAll = 1
        For idx As Integer = 0 To 7
            m_Outputs(idx) = ToByte(src.Output(idx))
            If Not src.Output(idx) Then m_OutputAll = 0
        Next
        m_Utility = ToByte(src.Utility)
        m_Power = ToByte(src.Power)
        m_Password = src.Password
    End Sub
    Public Sub ToSetData(ByRef dest As ClassKeylockData)
        ' InputAll and OutputAll are not written back; the next FromSetData rebuilds them from the
        ' per-channel flags.
        dest.All = (m_All <> 0)
        For idx As Integer = 0 To 7
            dest.Inputs(idx) = (m_Inputs(idx) <> 0)
        Next
        For idx As Integer = 0 To 7
            dest.Output(idx) = (m_Outputs(idx) <> 0)
        Next
        dest.Utility = (m_Utility <> 0)
        dest.Power = (m_Power <> 0)
        dest.Password = m_Password
    End Sub
    '----------------------------------------------------
    Public Sub Adjustment()
    End Sub
End Class
