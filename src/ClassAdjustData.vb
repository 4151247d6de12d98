''********************************************************************************
''	Class Name	: ClassAdjustData
''	Description	: ADJコマンド
''********************************************************************************

Public Class ClassAdjustData

    Private m_Command As Byte
    Private m_DataLength As Byte
    Private m_Data As Byte()

    ' コンストラクタ
    ' 
    ' 機能	: 	ADJコマンドのデータサイズをメモリに確保、０クリア
    '
    ' 性質	:	Public 
    '
    ' 備考	:	デフォルトデータサイズは16
    ' 

    Public Sub New()
        ' Fixed 16 bytes, indices 0 to 15, all zero at start; DataLength does not resize this
        ' array.
        ReDim m_Data(15)
    End Sub

    ' Command : ADJコマンドのプロパティ

    Public Property Command() As Byte
        Get
            Command = m_Command
        End Get

        Set(ByVal Value As Byte)
            m_Command = Value
        End Set
    End Property

    ' DataLength : ADJコマンドのデータ数プロパティ

    Public Property DataLength() As Byte
        Get
            DataLength = m_DataLength
        End Get

        Set(ByVal Value As Byte)
            m_DataLength = Value
        End Set
    End Property

    ' Data : ADJコマンドのデータ部プロパティ
    '
    ' 機能	:   データ部のプロパティです
    '
    ' 引数	:   idx  ： インデックス（ 0 から）
    '
    ' 性質	:   Public 

    Default Public Property Data(ByVal idx As Integer) As Byte
        Get
            ' Indices outside 0 to 15 read as 0 instead of throwing, so a DataLength above 16
            ' yields trailing zero bytes.
            If idx >= LBound(m_Data) And idx <= UBound(m_Data) Then
                Data = m_Data(idx)
            Else
                Dim dummy As Byte
                Data = dummy
            End If
        End Get

        Set(ByVal Value As Byte)
            ' Writes outside 0 to 15 are dropped without any error.
            If idx >= LBound(m_Data) And idx <= UBound(m_Data) Then
                m_Data(idx) = Value
            End If
        End Set
    End Property
    Public Property Item(ByVal idx As Integer) As Byte
        Get
            Return Data(idx)
        End Get
        Set(ByVal Value As Byte)
            Data(idx) = Value
        End Set
    End Property

    ' Packet {cmd, len, cls, ch, val...}: Cls and Ch are data bytes 0 and 1, value k is byte 2 + k.
    Public Property Cls() As Byte
        Get
            Return Data(0)
        End Get
        Set(ByVal Value As Byte)
            Data(0) = Value
        End Set
    End Property

    Public Property Ch() As Byte
        Get
            Return Data(1)
        End Get
        Set(ByVal Value As Byte)
            Data(1) = Value
        End Set
    End Property

    Public Sub SetVal(ByVal idx As Integer, ByVal Value As Byte)
        Data(2 + idx) = Value
    End Sub

    ' Clear :  0クリア
    '
    ' 機能	:  各変数を 0 クリアする
    '
    ' 引数	:  なし
    '
    ' 性質	:  Public 

    Public Sub Clear()
        Dim i As Integer

        ' After Clear, DataLength is 0, so the queued string for this command is only "0000".
        m_Command = 0
        m_DataLength = 0
        For i = LBound(m_Data) To UBound(m_Data)
            m_Data(i) = 0
        Next
    End Sub

    ' Copy  : クラスデータをコピー
    '
    ' 機能	:	このデータクラスの内容と同じデータを、指定されたデータクラスに
    ' 	     	コピーする（ディープコピー）
    '
    ' 引数	:   from  ： コピー元のデータクラス
    '
    ' 性質	:   Public 

    Public Sub Copy(ByRef from As ClassAdjustData)
        Dim i As Integer

        ' Copies all 16 data bytes, not just DataLength of them, so stale bytes past the length
        ' are copied too.
        With from
            m_Command = .Command
            m_DataLength = .DataLength
            For i = LBound(m_Data) To UBound(m_Data)
                m_Data(i) = .Data(i)
            Next
        End With
    End Sub

End Class
