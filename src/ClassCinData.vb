''********************************************************************************
''	Class Name	: ClassCinData
''	Description	: CIN100(コントロール入力モジュール)モジュール用データ
''********************************************************************************
<Serializable()> _
Public Class ClassCinData

    '第１世代 CIN100既存定義
    Private m_Use As Integer            ' 使用/不使用
    ''' <summary>
    ''' All four fields are Integers stored as given, and the setters apply no range checks.
    ''' </summary>
    Private m_Selection As Integer      ' WB,BUT(2,1)/SLD(0),BNK1(3),BNK2(4)
    Private m_Step As Integer           ' @step/2step/4step(0,1,2)
    Private m_SyncOut As Integer        ' SYNC OUT端子選択


    Public Property Use() As Integer
        Get
            Use = m_Use
        End Get
        Set(ByVal Value As Integer)
            m_Use = Value
        End Set
    End Property
    Public Property Selection() As Integer
        Get
            Selection = m_Selection
        End Get
        Set(ByVal Value As Integer)
            m_Selection = Value
        End Set
    End Property
    ''' <summary>
    ''' Exposed as VolStep although the field is m_Step. Copy and Equal read it through this name.
    ''' </summary>
    Public Property VolStep() As Integer
        Get
            VolStep = m_Step
        End Get
        Set(ByVal Value As Integer)
            m_Step = Value
        End Set
    End Property
    Public Property SyncOut() As Integer
        Get
            SyncOut = m_SyncOut
        End Get
        Set(ByVal Value As Integer)
            m_SyncOut = Value
        End Set
    End Property

    ''' <summary>
    ''' Zeros Use, Selection and VolStep, but sets SyncOut to enumSYNCOUT.OFF, so two cleared
    ''' objects are equal whatever that enum's numeric value is.
    ''' </summary>
    Public Sub Clear()
        m_Use = 0
        m_Selection = 0
        m_Step = 0
        m_SyncOut = enumSYNCOUT.OFF
    End Sub

    Public Sub Copy(ByRef from As ClassCinData)
        With from
            m_Use = .Use
            m_Selection = .Selection
            m_Step = .VolStep
            m_SyncOut = .SyncOut
        End With
    End Sub

    ''' <summary>
    ''' True only when all four fields match. And evaluates each comparison, and a Copy from op just
    ''' before guarantees True.
    ''' </summary>
    Public Function Equal(ByRef op As ClassCinData) As Boolean
        With op
            If m_Use = .Use And _
            m_Selection = .Selection And _
            m_Step = .VolStep And _
            m_SyncOut = .SyncOut Then
                Equal = True
            Else
                Equal = False
            End If
        End With
    End Function

End Class
