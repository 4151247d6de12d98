''' <summary>
''' Provides combo box items and a combo box. CmbItem pairs an integer value with display text, and
''' CmbItemPlus appends an extension to the text it displays. Both show through ToString, and their
''' Equals matches a boxed Integer against Value or a String against Text. ExComboBox paints its
''' focused state in the highlight color.
''' </summary>
Public Class CmbItem
    Public Value As Integer
    Public Text As String

    Public Overrides Function ToString() As String
        Return Text
    End Function

    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        If TypeOf obj Is Integer Then
            Return Value.Equals(obj)
        ElseIf TypeOf obj Is String Then
            Return Text.Equals(obj)
        Else
            ' Any other argument falls back to Object.Equals, which is reference equality. For
            ' example, a Long 5 does not match Value 5, because only Integer is tested.
            Return MyBase.Equals(obj)
        End If
    End Function

    Public Sub New(ByVal val As Integer, ByVal txt As String)
        Value = val
        Text = txt
    End Sub
End Class

'   拡張子付き
Public Class CmbItemPlus
    Public Value As Integer
    Public Text As String
    Public Ext As String

    Public Overrides Function ToString() As String
        Return Text & Ext
    End Function

    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        If TypeOf obj Is Integer Then
            Return Value.Equals(obj)
        ElseIf TypeOf obj Is String Then
            ' Only Text is compared, without Ext. With Text "a" and Ext ".b" the item shows "a.b",
            ' yet Equals("a") is True and Equals("a.b") is False.
            Return Text.Equals(obj)
        Else
            Return MyBase.Equals(obj)
        End If
    End Function

    Public Sub New(ByVal val As Integer, ByVal txt As String, Optional ByVal ex As String = "")
        Value = val
        Text = txt
        Ext = ex
    End Sub
End Class
Public Class ExComboBox
    Inherits ComboBox
    Private Const WM_PAINT As Integer = &HF

    '   フォーカスがある場合
    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
        MyBase.OnDrawItem(e)

        ' When the box is focused, the item bounds are filled with the highlight brush after the
        ' base call, covering anything drawn during it.
        If Me.Focused Then
            e.Graphics.FillRectangle(SystemBrushes.Highlight, e.Bounds)
        End If
    End Sub

    <System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        Dim br As SolidBrush = New SolidBrush(Me.ForeColor)
        Dim sf As StringFormat = New StringFormat()
        Dim flags As TextFormatFlags = TextFormatFlags.TextBoxControl Or TextFormatFlags.NoPadding
        Dim text As String
        Dim rect1 As Rectangle = Me.ClientRectangle

        ' The drop-down button is left out by cutting one scroll bar width off the right. For
        ' example, a 120x21 client area with a 17-pixel bar gives rect1 as 103x21, rect2 at (3,3)
        ' sized 97x15, and rect3 at (1,1) sized 101x19.
        rect1.Width = rect1.Width - SystemInformation.VerticalScrollBarWidth
        Dim rect2 As Rectangle = rect1
        rect2.Inflate(-3, -3)
        Dim rect3 As Rectangle = rect1
        rect3.Inflate(-1, -1)

        Select Case m.Msg
            Case WM_PAINT
                ' The normal paint runs first. The focused look is then drawn over it through a
                ' buffer sized to rect2 and rendered in one step.
                MyBase.WndProc(m)
                If Me.Focused Then
                    Dim g As Graphics = Me.CreateGraphics()
                    Dim currentContext As BufferedGraphicsContext = BufferedGraphicsManager.Current
                    Dim VirtualBuffer As BufferedGraphics = currentContext.Allocate(g, rect2)

                    VirtualBuffer.Graphics.FillRectangle(SystemBrushes.Highlight, rect2)
                    ' With no selection the text is empty, so SelectedItem, which is Nothing then,
                    ' is never touched.
                    If Me.SelectedIndex = -1 Then
                        text = ""
                    Else
                        text = Me.SelectedItem.ToString()
                    End If
                    TextRenderer.DrawText(VirtualBuffer.Graphics, text, Me.Font, rect3, _
                        SystemColors.HighlightText, flags)
                    VirtualBuffer.Render(g)
                    VirtualBuffer.Dispose()
                    g.Dispose()
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
        br.Dispose()
        sf.Dispose()

    End Sub
End Class
