' Writes CSV text to a file in Shift_JIS encoding, replacing any existing content. Open creates
' the writer, WriteComment and WriteCsvLineData append lines, and Close or Dispose releases it.
' Writing before Open fails because the writer is still Nothing. Comment lines are written with a
' leading ';'.
Imports System
Imports System.IO
Imports System.Text
Imports System.Collections

#Region "CSVファイル書換用クラス"
Public Class ClassCsvOut
    Implements IDisposable

    Private m_cStream As StreamWriter = Nothing
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    Public Sub Open(ByVal filePath As String)
        ' StreamWriter オブジェクトをファイル名を指定して作成
        Dim enc As Encoding = Encoding.GetEncoding("Shift_JIS")

        ' A failed open is logged to the console and rethrown, and the previous writer stays in
        ' place (Nothing on first use).
        Try
            'ファイルを上書きする
            m_cStream = New StreamWriter(filePath, False, enc)
        Catch e As Exception
            ' ファイルを開くのに失敗したときエラーメッセージを表示
            Console.WriteLine("File Open Error {0}", e.Message)
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Does nothing if Open was never called or failed on first use.
    ''' </summary>
    Public Sub Close()
        ' StreamWriter を閉じる
        If m_cStream IsNot Nothing Then
            m_cStream.Close()
        End If
    End Sub
    Public Sub WriteComment(ByRef cmnt As String)
        m_cStream.Write(";")
        m_cStream.Write(cmnt)
        m_cStream.Write(vbCrLf)
    End Sub
    Public Sub WriteHader()

        Console.WriteLine("WriteFile")

    End Sub

    ''' <summary>
    ''' Writes each item as a field followed by a comma, including after the last field, then CRLF;
    ''' comment=True puts ';' first. Example: items a and b,c give a,"b,c", and a line break.
    ''' </summary>
    Public Sub WriteCsvLineData(ByRef data As ArrayList, Optional ByVal comment As Boolean = False)
        Dim field As String
        System.Console.WriteLine("WriteFile")
        If (comment = True) Then
            m_cStream.Write(";")
        End If
        For Each [item] As String In data
            field = [item].ToString

            'カンマ、改行、ダブルクォート、行に含まれていれば、
            '全体を"で囲む
            'ダブルクォートが含まれている場合は""にする
            If (field.IndexOf(""""c) > -1 _
              OrElse field.IndexOf(","c) > -1 _
              OrElse field.IndexOf(ChrW(13)) > -1 _
              OrElse field.IndexOf(ChrW(10)) > -1 _
              OrElse field.StartsWith(" ") _
              OrElse field.StartsWith(vbTab) _
              OrElse field.EndsWith(" ") _
              OrElse field.EndsWith(vbTab)) Then

                ' Quotes are doubled before wrapping, so 5"x becomes "5""x". A field whose only
                ' trigger is a leading or trailing space or tab is just wrapped in quotes.
                If (field.IndexOf(""""c) > -1) Then
                    field = field.Replace("""", """""")
                End If

                field = """" & field & """"
            End If
            'フィールドを書き込む
            m_cStream.Write(field)

            m_cStream.Write(","c)

        Next

        m_cStream.Write(vbCrLf)


    End Sub

    ''' <summary>
    ''' The disposing flag is not consulted; the first call closes the writer and later calls do
    ''' nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            Me.Close()
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Visual Basic によって追加されたコードは、破棄可能パターンを適切に実装するために追加されています
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを Dipose(ByVal disposing As Boolean) に記述します
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
#End Region
