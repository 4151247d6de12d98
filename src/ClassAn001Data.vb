''********************************************************************************
''	Class Name	: ClassAn001Data
''	Description	: AN001(一般入力モジュール)モジュール用データ
''********************************************************************************
<Serializable()> _
Public Class ClassAn001Data

    '第１世代 AN001既存定義
    Private m_OnOff As Boolean              'ON/OFF
    ''' <summary>
    ''' Nine settings make up the whole state, and each is a value type, so serialization, Copy and
    ''' Equal work on plain values and instances share nothing. Until Clear runs, every field holds
    ''' False or 0, which differs from what Clear sets.
    ''' </summary>
    Private m_PhantomPower As Boolean       '[ A ]PHANTON POWER ON/OFF
    Private m_Sensitivity As Integer        '[ A ]入力感度
    Private m_Maxmum As Integer             '[ G ]GAIN(MAX)
    Private m_Minimum As Integer            '[ G ]GAIN(MIN)
    Private m_SampleTime As Integer         '[ G ]サンプルタイム
    Private m_GainRatio As Integer          '[ G ]傾き
    Private m_OutputCh As Integer           '[ C ]アナログ出力先（出力チャンネル）
    Private m_MonitorOut As Integer         '[ C ]モニター出力源

    ''' <summary>
    ''' The accessors below store and return values exactly as given, with no range checks.
    ''' </summary>
    Public Property OnOff() As Boolean
        Get
            OnOff = m_OnOff
        End Get
        Set(ByVal Value As Boolean)
            m_OnOff = Value
        End Set
    End Property
    Public Property PhantomPower() As Boolean
        Get
            PhantomPower = m_PhantomPower
        End Get
        Set(ByVal Value As Boolean)
            m_PhantomPower = Value
        End Set
    End Property
    Public Property Sensitivity() As Integer
        Get
            Sensitivity = m_Sensitivity
        End Get
        Set(ByVal Value As Integer)
            m_Sensitivity = Value
        End Set
    End Property
    Public Property Maxmum() As Integer
        Get
            Maxmum = m_Maxmum
        End Get
        Set(ByVal Value As Integer)
            m_Maxmum = Value
        End Set
    End Property
    Public Property Minimum() As Integer
        Get
            Minimum = m_Minimum
        End Get
        Set(ByVal Value As Integer)
            m_Minimum = Value
        End Set
    End Property
    Public Property SampleTime() As Integer
        Get
            SampleTime = m_SampleTime
        End Get
        Set(ByVal Value As Integer)
            m_SampleTime = Value
        End Set
    End Property
    Public Property GainRatio() As Integer
        Get
            GainRatio = m_GainRatio
        End Get
        Set(ByVal Value As Integer)
            m_GainRatio = Value
        End Set
    End Property
    Public Property OutputCh() As Integer
        Get
            OutputCh = m_OutputCh
        End Get
        Set(ByVal Value As Integer)
            m_OutputCh = Value
        End Set
    End Property
    Public Property MonitorOut() As Integer
        Get
            MonitorOut = m_MonitorOut
        End Get
        Set(ByVal Value As Integer)
            m_MonitorOut = Value
        End Set
    End Property

    ''' <summary>
    ''' Resets to fixed defaults rather than all zeros. Only OnOff, PhantomPower, Sensitivity and
    ''' OutputCh become False or 0, while Maxmum becomes 5, Minimum 4, SampleTime 2, GainRatio 10
    ''' and MonitorOut 8.
    ''' </summary>
    Public Sub Clear()
        m_OnOff = False
        m_PhantomPower = False
        m_Sensitivity = 0
        m_Maxmum = 5
        m_Minimum = 4
        m_SampleTime = 2
        m_GainRatio = 10
        m_OutputCh = 0
        m_MonitorOut = 8
    End Sub

    ''' <summary>
    ''' Copies all nine fields from the argument one by one. Because they are value types, later
    ''' changes to either object do not affect the other. ByRef is never used to replace the
    ''' caller's reference.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassAn001Data)
        With from
            m_OnOff = .OnOff
            m_PhantomPower = .PhantomPower
            m_Sensitivity = .Sensitivity
            m_Maxmum = .Maxmum
            m_Minimum = .Minimum
            m_SampleTime = .SampleTime
            m_GainRatio = .GainRatio
            m_OutputCh = .OutputCh
            m_MonitorOut = .MonitorOut
        End With
    End Sub

    ''' <summary>
    ''' Returns True only when all nine fields match, so an object just filled by Copy compares
    ''' equal to its source. And does not short-circuit, so every comparison runs, and a Nothing
    ''' argument fails at the first member access.
    ''' </summary>
    Public Function Equal(ByRef op As ClassAn001Data) As Boolean
        With op
            If _
                m_OnOff = .OnOff _
                And m_PhantomPower = .PhantomPower _
                And m_Sensitivity = .Sensitivity _
                And m_Maxmum = .Maxmum _
                And m_Minimum = .Minimum _
                And m_SampleTime = .SampleTime _
                And m_GainRatio = .GainRatio _
                And m_OutputCh = .OutputCh _
                And m_MonitorOut = .MonitorOut _
            Then
                Equal = True
            Else
                Equal = False
            End If
        End With
    End Function
End Class
