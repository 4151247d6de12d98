' Designer half of a partial user control: it declares the child controls the form designer builds
' (paging and page-volume buttons, eight priority buttons, a cross-points label, a menu item and a
' timer) and releases the designer's component container on disposal. Bitmap and size fields for
' the matrix graphic are shared with the rest of the class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserControlFishBoneMix
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, not during finalization, and
        ' is skipped when the designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths, after the container.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere bind to these fields, and assigning a new object
    ''' moves those handlers to it.
    ''' </summary>
    Friend WithEvents MenuItemPut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonPaging As System.Windows.Forms.Button
    Friend WithEvents LabelCrossPoints As System.Windows.Forms.Label
    Friend WithEvents ButtonPriority1 As System.Windows.Forms.Button
    Friend WithEvents ButtonPriority2 As System.Windows.Forms.Button
    Friend WithEvents ButtonPriority4 As System.Windows.Forms.Button
    Friend WithEvents ButtonPriority3 As System.Windows.Forms.Button
    Friend WithEvents ButtonPriority7 As System.Windows.Forms.Button
    Friend WithEvents ButtonPriority8 As System.Windows.Forms.Button
    Friend WithEvents ButtonPriority5 As System.Windows.Forms.Button
    Friend WithEvents ButtonPriority6 As System.Windows.Forms.Button
    Friend WithEvents ButtonPageVol As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

#Region "変数宣言"

    '==================================================================================
    'コピー処理の定義
    '==================================================================================

    '----------------------------------------------------------------------------------
    'Matrixデータ(グラフィック）
    '----------------------------------------------------------------------------------
    Dim m_BmpMatrix As Bitmap
    Dim m_BmpMatrixInit As Bitmap
    ''' <summary>
    ''' As a Size structure, this starts at 0 by 0 until assigned.
    ''' </summary>
    Dim m_SizePicMatrix As Size

    '------------------------------------------
    '　選択チャンネルNo
    '------------------------------------------

    '-----------------------------------
    'ページング処理用定数
    '-----------------------------------

    '-----------------------------------
    'グリッドリサイズ時の再描画フラグ
    '1:再描画する
    '0:再描画しない
    '-----------------------------------

    '------------------------------
    'マトリックス参照用内部変数
    '------------------------------
#End Region
End Class
