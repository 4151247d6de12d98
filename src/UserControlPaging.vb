' Declares part of a Windows Forms user control that other Partial declarations of
' UserControlPaging join into one class. It holds five String arrays, a Boolean flag and a
' ComboBox array as private state. It also holds 102 PictureBox fields and one Label, all declared
' WithEvents so Handles clauses can bind to them. Teardown goes through the Dispose override,
' which releases the optional components container before the base control cleans up. No method
' here fills the arrays or reads the flag, so they hold their default values until other code in
' the class assigns them.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' These five String arrays are Nothing until assigned. Indexing one, taking its Length or
    ''' binding it as a data source before assignment raises NullReferenceException. Any code that
    ''' reads them must run after they are set, or check for Nothing first.
    ''' </summary>
    Private m_InputItems As String()
    Private m_PriorityItems As String()
    Private m_TriggerItems As String()
    Private m_SyncOutItems As String()
    Private m_PriorityLevelItems As String()

    ''' <summary>
    ''' Starts as False when the control is constructed and keeps whatever value the class last
    ''' stored. Nothing in this part reads or writes it.
    ''' </summary>
    Private m_bUpdate As Boolean

#Region "Windows Form Designer generated code"
    ''' <summary>
    ''' With Just My Code enabled, the debugger steps over this method instead of stopping inside
    ''' it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. On the finalizer path it is False,
        ' and other managed objects may already be finalized there, so the container is released
        ' only in the True case. The IsNot Nothing test covers a control whose components
        ' container was never created, which would otherwise throw here.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths and after the container is released. The base Control disposes the
        ' child controls in its Controls collection and frees the window handle, so this call must
        ' not be skipped or moved ahead of any cleanup that still needs those controls.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Holds components that have no visual parent. Dispose above is the only place it is released,
    ''' and it can stay Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The boxes follow the pattern SyncOutNN_MM. Groups 01 and 13 have MM from 01 to 03, and
    ''' groups 02, 03, 04, 09, 10, 16, 30 and 31 have MM from 01 to 12. The groups are declared out
    ''' of numeric order, so code that walks boxes by position must use the names, not declaration
    ''' order. With WithEvents, a handler with a Handles clause follows whatever instance the field
    ''' holds and moves to a new instance when the field is reassigned. Friend lets other code in
    ''' the same assembly reach each box.
    ''' </summary>
    Friend WithEvents PictureBoxSyncOut01_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut01_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut01_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut04_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut04_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut04_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut04_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut04_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut04_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut04_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut04_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut04_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut04_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut04_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut04_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut03_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut03_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut03_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut03_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut03_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut03_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut03_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut03_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut03_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut03_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut03_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut03_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut02_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut02_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut02_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut02_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut02_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut02_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut02_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut02_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut02_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut02_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut02_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut02_01 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Group 13 matches group 01 with only three boxes. A loop that assumes twelve per group would
    ''' fail with Nothing or a missing name for 13_04 onward.
    ''' </summary>
    Friend WithEvents PictureBoxSyncOut13_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut13_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut13_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut09_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut09_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut09_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut09_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut09_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut09_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut09_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut09_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut09_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut09_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut09_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut09_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut10_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut10_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut10_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut10_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut10_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut10_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut10_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut10_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut10_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut10_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut10_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut10_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut16_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut16_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut16_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut16_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut16_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut16_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut16_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut16_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut16_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut16_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut16_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut16_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut31_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut31_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut31_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut31_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut31_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut31_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut31_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut31_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut31_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut31_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut31_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut31_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut30_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut30_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut30_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut30_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut30_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut30_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut30_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut30_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut30_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut30_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut30_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut30_01 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The only Label declared in this part. It is also WithEvents, so handlers bind through
    ''' Handles the same way as for the picture boxes.
    ''' </summary>
    Friend WithEvents LabelPauseLine2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The parentheses after the name make this an array that stays Nothing until it is sized with
    ''' ReDim or assigned, and every element is Nothing until set. Unlike the fields above it is
    ''' Private and not WithEvents, so Handles clauses cannot bind to its elements. Events on those
    ''' ComboBoxes must be wired with AddHandler, and removed with RemoveHandler if elements are
    ''' replaced.
    ''' </summary>
    Private m_TriggerComboBoxs() As ComboBox
#End Region

End Class
