''********************************************************************************
''	Class Name	: ClassAdjustsData
''	Description	: ADJコマンドリスト（順序Queue）
''********************************************************************************

Public Class ClassAdjustsData

    ''' <summary>
    ''' Holds ClassAdjustData references in the order they were added; index 0 is the next command
    ''' taken out.
    ''' </summary>
    Private m_Data As ArrayList

    ' コンストラクタ
    ' 
    ' 機能	: 	順序Queueをメモリ上に確保する
    '
    ' 性質	:	Public
    ' 

    Public Sub New()
        m_Data = New ArrayList
        m_Data.Clear()
    End Sub

    ' コマンド数プロパティ
    '
    ' 機能	：	このクラスにセットされているコマンド数を返します
    '
    ' 性質	:	Public 

    Public ReadOnly Property Count() As Byte
        Get
            ' CByte throws OverflowException once more than 255 commands are queued; Data and
            ' DataString also read Count, so they fail too.
            Count = CByte(m_Data.Count)
        End Get
    End Property

    ' ADJコマンドプロパティ
    '
    ' 機能	：	指定インデックスのデータを返します
    '
    ' 引数	：	idx  ： インデックス（0 から）
    '
    ' 性質	:	Public 

    Default Public ReadOnly Property Data(ByVal idx As Integer) As ClassAdjustData
        Get
            ' An index outside the queue returns Nothing rather than throwing.
            If (idx >= 0) And (idx < Count) Then
                Data = DirectCast(m_Data(idx), ClassAdjustData)
            Else
                Data = Nothing
            End If
        End Get
    End Property

    ' ADJコマンド実行文字列プロパティ
    '
    ' 機能	:	指定インデックスのデータを文字列で返します
    '
    ' 引数	:   idx  ： インデックス（0 から）
    '
    ' 性質	： Public 

    Public ReadOnly Property DataString(ByVal idx As Integer) As String
        Get
            If (idx >= 0) And (idx < Count) Then
                DataString = ConvAdjustDataString(DirectCast(m_Data(idx), ClassAdjustData))
            Else
                DataString = Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' Each byte becomes two uppercase hex digits, in the order command, length, then DataLength
    ''' data bytes. Example: Command 5, DataLength 2, data 1 and 255 gives "050201FF".
    ''' </summary>
    Private Function ConvAdjustDataString(ByVal dat As ClassAdjustData) As String
        Dim tempStr, tempData As String
        Dim i As Integer

        tempStr = ""

        ' command
        tempData = Hex(dat.Command)
        If tempData.Length < 2 Then
            tempData = "0" & tempData
        End If
        tempStr = tempStr & tempData

        ' data length
        tempData = Hex(dat.DataLength)
        If tempData.Length < 2 Then
            tempData = "0" & tempData
        End If
        tempStr = tempStr & tempData

        ' data
        For i = 0 To dat.DataLength - 1
            tempData = Hex(dat.Data(i))
            If tempData.Length < 2 Then
                tempData = "0" & tempData
            End If
            tempStr = tempStr & tempData
        Next

        ConvAdjustDataString = tempStr
    End Function

    ' Clear  : 全てのコマンドを消去
    '
    ' 機能	:  　格納されているコマンドを完全に削除する。
    '	       	　このクラスにコマンドが
    '		     　何も無い状態になります。
    '
    ' 引数	:   なし
    '	
    ' 性質	：　Public

    Public Sub Clear()
        m_Data.Clear()
    End Sub

    ' AddData	: コマンドの渡し
    '
    ' 機能	： 　AddDataで渡されたコマンドを待ち行列に入れます。
    '
    ' 引数	:   dat  ： ADJコマンドデータ
    '
    ' 性質	: 　Public 

    Public Sub AddData(ByRef dat As ClassAdjustData)
        ' Stores the reference, not a copy, so changing dat after adding it changes the queued
        ' command.
        m_Data.Add(dat)
    End Sub

    ' GetData	: コマンドの取り出し
    '
    ' 機能	: 　最もプライオリティのたかいコマンドを取り出し、
    ' 	         　待ち行列から削除する。
    '
    ' 引数	:   なし
    '	
    ' 返値  :  ClassAdjustData  : コマンドデータクラスオブジェクト
    '	
    ' 性質	: 　Public 

    Public Function GetData() As ClassAdjustData
        ' Returns the oldest command first. On an empty queue, index 0 throws
        ' ArgumentOutOfRangeException, so check Count first.
        GetData = DirectCast(m_Data(0), ClassAdjustData)
        m_Data.RemoveAt(0)
    End Function

    ' GetDataString	: コマンドの取り出し
    '
    ' 機能	  :  最もプライオリティのたかいコマンドを文字列で返し、
    '	          	　　　待ち行列から削除する。
    ' 	
    ' 引数    :   なし
    '	
    ' 返値    :   [String]  : コマンド文字列
    '
    ' #注# この後の実行ファイルは文字列で扱われています
    '	
    ' 性質	  : 　Public 

    Public Function GetDataString() As String
        ' Same order and empty-queue rule as GetData; the command is removed once its string is
        ' built.
        GetDataString = ConvAdjustDataString(DirectCast(m_Data(0), ClassAdjustData))
        m_Data.RemoveAt(0)
    End Function

End Class
