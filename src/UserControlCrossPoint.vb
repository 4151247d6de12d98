' Edits an 8x8 input-to-output cross point matrix and the gain of one selected point, and builds
' the commands that carry those gains. Each grid cell is a picture box whose back color doubles as
' its state, so a click reads the color, updates m_SetData, and UpdateCrossPoint then repaints the
' cell from m_SetData. The selected point is held in m_SettingNo as a two-digit number.
' UpdateCrossPointGain shows the gain panel for it, and the tick drag and panel click handlers
' change its level, which DisplaySetLevel turns into a tick position and dB text. Load, the grid
' click, the tick move and the panel click return early while m_SetData is Nothing.
Option Strict Off

Imports System.Math
Imports System.Drawing
Imports System.Drawing.Point
Imports System.Windows.Forms
Imports System.Windows.Forms.ControlStyles

Public Class UserControlCrossPoint

#Region "Declarations"
    ' Program control
    Private COLOR_CHECK_OFF As Color = Color.White
    ''' <summary>
    ''' Together with COLOR_CHECK_OFF above, these colors are both the look of a grid cell and its
    ''' state. PictureBoxInOut_Click compares a cell's BackColor against them to choose the next
    ''' state, so changing one value changes the look and the state test alike.
    ''' </summary>
    Private COLOR_CHECK_ON As Color = Color.Orange
    Private COLOR_CHECK_SET As Color = Color.Red

    ''' <summary>
    ''' Tick Y range. 94 is the top, reached at the highest fader value 161, and 238 is the bottom
    ''' end, approached at fader 0, which lands on 237. The MIN and MAX names follow the level, not
    ''' the coordinate. SET_LEVEL_X keeps the tick on a fixed column.
    ''' </summary>
    Private Const SET_LEVEL_Y_MIN As Integer = 238
    Private Const SET_LEVEL_Y_MAX As Integer = 94
    Private Const SET_LEVEL_X As Integer = 39

    ''' <summary>
    ''' Indexed by the fader value 0 to 161, so it holds 162 entries. AdjustCrossPointGain sends the
    ''' entry, not the raw fader value, as the last command byte.
    ''' </summary>
    Private TBL_FADER_CROSSPOINT() As Integer = New Integer() {0, 1, 2, 2, 3, 3, 4, 4, 5, 5, 6, 6, _
                                                               7, 7, 8, 8, 9, 9, 10, 10, 11, 11, 12, 12, _
                                                               13, 13, 14, 14, 15, 15, 16, 16, 17, 17, 18, 18, _
                                                               19, 19, 20, 20, 21, 21, 22, 22, 23, 23, 24, 24, _
                                                               25, 25, 26, 26, 27, 27, 28, 28, 29, 29, 30, 30, _
                                                               31, 31, 32, 32, 33, 33, 34, 34, 35, 35, 36, 36, _
                                                               37, 37, 38, 38, 39, 39, 40, 40, 41, 41, 42, 42, _
                                                               43, 43, 44, 44, 45, 45, 46, 46, 47, 47, 48, 48, _
                                                               49, 49, 50, 50, 51, 51, 52, 52, 53, 53, 54, 54, _
                                                               55, 55, 56, 56, 57, 57, 58, 58, 59, 59, 60, 60, _
                                                               61, 61, 62, 62, 63, 63, 64, 64, 65, 65, 66, 66, _
                                                               67, 67, 68, 68, 69, 69, 70, 70, 71, 71, 71, 72, _
                                                               72, 73, 73, 74, 74, 75, 75, 76, 76, 77, 77, 78, _
                                                               78, 79, 79, 80, 80, 81}

    ''' <summary>
    ''' Command list rebuilt on each Adjust click and handed to FormBase.Send.
    ''' </summary>
    Private m_AdjustData As New ClassAdjustsData

    ''' <summary>
    ''' True between a left press and a left release on the tick. Only while it is set does
    ''' MouseMove change the level.
    ''' </summary>
    Private m_IsDragging As Boolean
    ''' <summary>
    ''' Last press point, shared by two handlers in different coordinate spaces. The tick's
    ''' MouseDown stores it relative to the tick, for the drag offset, and the panel's MouseDown
    ''' stores it relative to the panel, for the step direction in GetClickSetLevelValue.
    ''' </summary>
    Private m_MousePoint As Point
    ''' <summary>
    ''' Selected cross point as (input + 1) * 10 + (output + 1), for example 35 for input index 2
    ''' and output index 4. 0 means nothing is selected and decodes to -1, -1, which the range
    ''' checks in UpdateCrossPoint and UpdateCrossPointGain reject.
    ''' </summary>
    Private m_SettingNo As Integer
#End Region

#Region "Load Process"
    ''' <summary>
    ''' Draws the whole grid once the control loads, provided m_SetData exists.
    ''' </summary>
    Private Sub UserControlCrossPoint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If m_SetData Is Nothing Then
            Exit Sub
        End If
        UpdateDisplay()
    End Sub
#End Region

#Region "Initialize Form"
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitFormControls()
        ' The MouseDown handlers are wired here with AddHandler, after InitializeComponent has
        ' created the controls; the other handlers use Handles clauses.
        AddHandler PanelCrossPointGain.MouseDown, AddressOf PanelCrossPointGain_MouseDown
        AddHandler PictureBoxSetTick.MouseDown, AddressOf PictureBoxSetTick_MouseDown
    End Sub

    ''' <summary>
    ''' Turns on double buffering with user painting and sets all caption text from resources,
    ''' numbering the eight input and eight output labels from 1. It also hides the gain panel until
    ''' a point is selected.
    ''' </summary>
    Private Sub InitFormControls()
        Dim LabelInCh() As Label = New Label() {LabelInputCh1, LabelInputCh2, LabelInputCh3, LabelInputCh4, _
                                                LabelInputCh5, LabelInputCh6, LabelInputCh7, LabelInputCh8}

        Dim LabelOutCh() As Label = New Label() {LabelOutputCh1, LabelOutputCh2, LabelOutputCh3, LabelOutputCh4, _
                                                 LabelOutputCh5, LabelOutputCh6, LabelOutputCh7, LabelOutputCh8}
        Dim Index As Integer

        SetStyle(DoubleBuffer, True)
        SetStyle(UserPaint, True)
        SetStyle(AllPaintingInWmPaint, True)

        'Static Text Display
        LabelOutput.Text = My.Resources.key_Output
        LabelInput.Text = My.Resources.key_Input
        LabelCrossPointGain.Text = My.Resources.key_CrossPointGain
        For Index = 0 To 7
            LabelInCh(Index).Text = My.Resources.key_Ch + (Index + 1).ToString
        Next
        For Index = 0 To 7
            LabelOutCh(Index).Text = My.Resources.key_Ch + (Index + 1).ToString
        Next
        ButtonAdjust.Text = My.Resources.key_ButtonAdjust

        ' Init Panel Visible (Invisible)
        PanelCrossPointGain.Visible = False
    End Sub
#End Region

#Region "Adjust Process"
    ''' <summary>
    ''' Collects one cross point gain command for every cell UpdateCrossPoint would show and sends
    ''' them together. That means an enabled input that is not a paging channel, paired with an
    ''' enabled output that is not the monitor output. Neither the selection nor the on/off flag of
    ''' a point filters the list; each level goes out as stored.
    ''' </summary>
    Private Sub ButtonAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdjust.Click
        Dim Index1, Index2 As Integer
        Dim MInIndex, MOutIndex As Integer
        Dim IsPagingMode As Boolean

        ' -1 matches no output index, so when no monitor output is found every enabled output is
        ' included.
        MInIndex = -1
        MOutIndex = -1
        IsPagingMode = False

        ' Cleared first so commands from an earlier click are not sent again.
        m_AdjustData.Clear()

        ' The monitor output comes from the first input with an AN001 module that is on and whose
        ' OutputCh is not 8. The loop stops at that match, so later AN001 inputs are ignored.
        For Index1 = 0 To 7
            If m_SetData.InputSetModule(Index1) = enumMODULE.AN001 And m_SetData.Inputs.Item(Index1).An001.OnOff And m_SetData.Inputs.Item(Index1).An001.OutputCh <> 8 Then
                MOutIndex = m_SetData.Inputs.Item(Index1).An001.MonitorOut - 0
                Exit For
            End If
        Next
        With m_SetData.Inputs
            ' Paging Module の判定
            For Index1 = 0 To 7
                ' Recomputed for each input only while paging is on; with paging off IsPagingMode
                ' keeps its initial False.
                If m_SetData.Paging.OnOff = True Then
                    'Set Out Module Condition
                    IsPagingMode = m_SetData.EnabledPagingCh(Index1)
                End If

                If m_SetData.EnabledInputCh(Index1, True, False, True, True) = True And Not IsPagingMode Then
                    For Index2 = 0 To 7
                        If m_SetData.EnabledOutputCh(Index2, True) = True And Index2 <> MOutIndex Then
                            AdjustCrossPointGain(Index1, Index2, .Item(Index1).CrossPoint.Level(Index2))
                        End If
                    Next
                End If
            Next
        End With
        ' This control is recorded first, then the whole command list is passed to FormBase.Send
        ' in one call.
        m_AdjustForm = Me

        FormBase.Send(m_AdjustData, Me)
    End Sub

    ''' <summary>
    ''' Appends one 5-byte command: 0, input index, 1, output index, then the table entry for the
    ''' level. An index outside 0 to 7 or a level outside 0 to 161 adds nothing, which also keeps
    ''' the table lookup in range. Example: input 2, output 4, level 143 gives 0, 2, 1, 4,
    ''' TBL_FADER_CROSSPOINT(143).
    ''' </summary>
    Private Sub AdjustCrossPointGain(ByVal inidx As Integer, ByVal outidx As Integer, ByVal ival As Integer)
        If inidx < 0 Or inidx > 7 Then
            Exit Sub
        End If
        If outidx < 0 Or outidx > 7 Then
            Exit Sub
        End If
        If ival < 0 Or ival > 161 Then
            Exit Sub
        End If
        Dim AdjustData As New ClassAdjustData
        AdjustData.Command = COMM_CMD_CROSSPOINT
        AdjustData.DataLength = 5
        AdjustData(0) = &H0
        AdjustData(1) = inidx
        AdjustData(2) = &H1
        AdjustData(3) = outidx
        AdjustData(4) = TBL_FADER_CROSSPOINT(ival)

        m_AdjustData.AddData(AdjustData)
    End Sub
#End Region

#Region "Button CrossPoint Gain"
    ''' <summary>
    ''' Cycles a grid cell through three states, read from its back color. White (off) becomes on,
    ''' orange (on) stays on and becomes the selected point, and red (selected) becomes off with the
    ''' selection cleared. The number GetStringNumber takes from the box name is split into tens for
    ''' the input and units for the output, so 35 gives input index 2, output index 4. This must
    ''' match the grid layout built in UpdateCrossPoint.
    ''' </summary>
    Private Sub PictureBoxInOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxInOut88.Click, _
                                                                                                    PictureBoxInOut87.Click, _
                                                                                                    PictureBoxInOut86.Click, _
                                                                                                    PictureBoxInOut85.Click, _
                                                                                                    PictureBoxInOut84.Click, _
                                                                                                    PictureBoxInOut83.Click, _
                                                                                                    PictureBoxInOut82.Click, _
                                                                                                    PictureBoxInOut81.Click, _
                                                                                                    PictureBoxInOut78.Click, _
                                                                                                    PictureBoxInOut77.Click, _
                                                                                                    PictureBoxInOut76.Click, _
                                                                                                    PictureBoxInOut75.Click, _
                                                                                                    PictureBoxInOut74.Click, _
                                                                                                    PictureBoxInOut73.Click, _
                                                                                                    PictureBoxInOut72.Click, _
                                                                                                    PictureBoxInOut71.Click, _
                                                                                                    PictureBoxInOut68.Click, _
                                                                                                    PictureBoxInOut67.Click, _
                                                                                                    PictureBoxInOut66.Click, _
                                                                                                    PictureBoxInOut65.Click, _
                                                                                                    PictureBoxInOut64.Click, _
                                                                                                    PictureBoxInOut63.Click, _
                                                                                                    PictureBoxInOut62.Click, _
                                                                                                    PictureBoxInOut61.Click, _
                                                                                                    PictureBoxInOut58.Click, _
                                                                                                    PictureBoxInOut57.Click, _
                                                                                                    PictureBoxInOut56.Click, _
                                                                                                    PictureBoxInOut55.Click, _
                                                                                                    PictureBoxInOut54.Click, _
                                                                                                    PictureBoxInOut53.Click, _
                                                                                                    PictureBoxInOut52.Click, _
                                                                                                    PictureBoxInOut51.Click, _
                                                                                                    PictureBoxInOut48.Click, _
                                                                                                    PictureBoxInOut47.Click, _
                                                                                                    PictureBoxInOut46.Click, _
                                                                                                    PictureBoxInOut45.Click, _
                                                                                                    PictureBoxInOut44.Click, _
                                                                                                    PictureBoxInOut43.Click, _
                                                                                                    PictureBoxInOut42.Click, _
                                                                                                    PictureBoxInOut41.Click, _
                                                                                                    PictureBoxInOut38.Click, _
                                                                                                    PictureBoxInOut37.Click, _
                                                                                                    PictureBoxInOut36.Click, _
                                                                                                    PictureBoxInOut35.Click, _
                                                                                                    PictureBoxInOut34.Click, _
                                                                                                    PictureBoxInOut33.Click, _
                                                                                                    PictureBoxInOut32.Click, _
                                                                                                    PictureBoxInOut31.Click, _
                                                                                                    PictureBoxInOut28.Click, _
                                                                                                    PictureBoxInOut27.Click, _
                                                                                                    PictureBoxInOut26.Click, _
                                                                                                    PictureBoxInOut25.Click, _
                                                                                                    PictureBoxInOut24.Click, _
                                                                                                    PictureBoxInOut23.Click, _
                                                                                                    PictureBoxInOut22.Click, _
                                                                                                    PictureBoxInOut21.Click, _
                                                                                                    PictureBoxInOut18.Click, _
                                                                                                    PictureBoxInOut17.Click, _
                                                                                                    PictureBoxInOut16.Click, _
                                                                                                    PictureBoxInOut15.Click, _
                                                                                                    PictureBoxInOut14.Click, _
                                                                                                    PictureBoxInOut13.Click, _
                                                                                                    PictureBoxInOut12.Click, _
                                                                                                    PictureBoxInOut11.Click

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim DeviceIn As PictureBox = CType(sender, PictureBox)
        Dim Number As Integer
        Dim InIndex As Integer
        Dim OutIndex As Integer
        Dim PreInIndex As Integer
        Dim PreOutIndex As Integer

        Number = GetStringNumber(DeviceIn.Name)
        InIndex = Number \ 10 - 1
        OutIndex = Number Mod 10 - 1
        ' Decoded before m_SettingNo changes, so the previously selected cell can be repainted
        ' afterwards.
        PreInIndex = m_SettingNo \ 10 - 1
        PreOutIndex = m_SettingNo Mod 10 - 1

        'If Now Setting, Next Setting is same In Point,Out Point -> This Set Point Release
        'Else Set New Point Setting
        If DeviceIn.BackColor.Equals(COLOR_CHECK_OFF) Then
            m_SetData.Inputs.Item(InIndex).CrossPoint(OutIndex) = True
            ' Setting 0 also deselects any other point, whose red cell is repainted below; a
            ' second click on this cell then selects it.
            m_SettingNo = 0
        ElseIf DeviceIn.BackColor.Equals(COLOR_CHECK_ON) Then
            m_SetData.Inputs.Item(InIndex).CrossPoint(OutIndex) = True
            m_SettingNo = Number
        ElseIf DeviceIn.BackColor.Equals(COLOR_CHECK_SET) Then
            m_SetData.Inputs.Item(InIndex).CrossPoint(OutIndex) = False
            m_SettingNo = 0
        End If

        'Update Control 
        UpdateCrossPointGain(m_SettingNo)
        ' The clicked cell is repainted to its new state, and this BackColor is what the next
        ' click on it reads.
        UpdateCrossPoint(InIndex, OutIndex)
        'Previous Set Point Update When Release this Point
        If InIndex <> PreInIndex Or OutIndex <> PreOutIndex Then
            ' With no earlier selection the previous indices are -1 and UpdateCrossPoint returns
            ' at once. A previously selected point turns from red back to orange here, since its
            ' cross point flag is still on.
            UpdateCrossPoint(PreInIndex, PreOutIndex)
        End If
    End Sub
#End Region

#Region "Tick Mouse Event"
    Private Sub PictureBoxSetTick_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A left press on the tick starts the drag; the press point is tick-relative, as in MouseMove.
        If e.Button = MouseButtons.Left Then
            m_IsDragging = True
            m_MousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    ''' <summary>
    ''' While dragging, converts the tick's new position into a level, stores it on the point named
    ''' by m_SettingNo and moves the tick there.
    ''' </summary>
    Private Sub PictureBoxSetTick_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxSetTick.MouseMove
        If m_SetData Is Nothing Then
            Exit Sub
        End If
        Dim InIndex As Integer
        Dim OutIndex As Integer

        InIndex = m_SettingNo \ 10 - 1
        OutIndex = m_SettingNo Mod 10 - 1

        If m_IsDragging = True Then
            ' The stored level is always 0 or odd, because GetDragSetLevelValue lowers even values
            ' by one.
            m_SetData.Inputs.Item(InIndex).CrossPoint.Level(OutIndex) = GetDragSetLevelValue(New Point(e.X, e.Y))
            DisplaySetLevel(m_SetData.Inputs.Item(InIndex).CrossPoint.Level(OutIndex))
        End If
    End Sub

    ''' <summary>
    ''' Only the left button ends a drag, matching MouseDown, which only starts one for the left
    ''' button.
    ''' </summary>
    Private Sub PictureBoxSetTick_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxSetTick.MouseUp
        If e.Button = MouseButtons.Left Then
            m_IsDragging = False
        End If
    End Sub
#End Region

#Region "CrossPoint Gain Mouse Event"
    Private Sub PanelCrossPointGain_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The press point in panel coordinates, read by GetClickSetLevelValue on the Click that follows.
        m_MousePoint = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Steps the selected point's level by one notch toward the click. Below the tick lowers it, at
    ''' or above the tick raises it, and clicks beside the tick column leave it unchanged.
    ''' </summary>
    Private Sub PanelCrossPointGain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelCrossPointGain.Click
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim InIndex As Integer
        Dim OutIndex As Integer

        InIndex = m_SettingNo \ 10 - 1
        OutIndex = m_SettingNo Mod 10 - 1
        'Click Level
        m_SetData.Inputs.Item(InIndex).CrossPoint.Level(OutIndex) = GetClickSetLevelValue(m_SetData.Inputs.Item(InIndex).CrossPoint.Level(OutIndex))
        DisplaySetLevel(m_SetData.Inputs.Item(InIndex).CrossPoint.Level(OutIndex))
    End Sub
#End Region

#Region "Update Display"
    ''' <summary>
    ''' Shows the gain panel with the tick and dB text for point no when no decodes to indices in 0
    ''' to 7, and hides the panel otherwise, so passing 0 hides it.
    ''' </summary>
    Private Sub UpdateCrossPointGain(ByVal no As Integer)
        ' Any run-time error in the body jumps to L0, which reports the indices in a message box
        ' instead of raising the error.
        On Error GoTo L0
        Dim InIndex As Integer
        Dim OutIndex As Integer
        Dim IsVisible As Boolean

        InIndex = no \ 10 - 1
        OutIndex = no Mod 10 - 1
        IsVisible = False

        If InIndex >= 0 And InIndex <= 7 And OutIndex >= 0 And OutIndex <= 7 Then
            DisplaySetLevel(m_SetData.Inputs.Item(InIndex).CrossPoint.Level(OutIndex))
            IsVisible = True
        End If
        PanelCrossPointGain.Visible = IsVisible
        ' Leaves before L0 on the normal path, so the report is only shown after an error.
        Exit Sub
L0:
        MsgBox("ERROR:UpdateCrossPointGain input index=" & InIndex.ToString & _
               ", output index=" & OutIndex.ToString & _
               ", cross point level =" & _
               m_SetData.Inputs.Item(InIndex).CrossPoint.Level(OutIndex).ToString _
               )
    End Sub

    ''' <summary>
    ''' Repaints one grid cell from m_SetData. The cell is hidden unless its input is enabled and
    ''' not a paging channel, its output is enabled, and it is not the monitor output. When shown,
    ''' it is red for the selected point, white with no image when the cross point is off, and
    ''' orange when it is on. Out-of-range indices, including the -1 from an empty selection, do
    ''' nothing.
    ''' </summary>
    Private Sub UpdateCrossPoint(ByVal inidx As Integer, ByVal outidx As Integer)
        If inidx < 0 Or inidx > 7 Then
            Exit Sub
        End If
        If outidx < 0 Or outidx > 7 Then
            Exit Sub
        End If
        ' Row is the input index and column the output index, matching the tens and units digits
        ' that PictureBoxInOut_Click decodes from the box names.
        Dim PictureBoxInOut As PictureBox(,) = New PictureBox(7, 7) {{PictureBoxInOut11, PictureBoxInOut12, PictureBoxInOut13, PictureBoxInOut14, _
                                                                      PictureBoxInOut15, PictureBoxInOut16, PictureBoxInOut17, PictureBoxInOut18}, _
                                                                     {PictureBoxInOut21, PictureBoxInOut22, PictureBoxInOut23, PictureBoxInOut24, _
                                                                      PictureBoxInOut25, PictureBoxInOut26, PictureBoxInOut27, PictureBoxInOut28}, _
                                                                     {PictureBoxInOut31, PictureBoxInOut32, PictureBoxInOut33, PictureBoxInOut34, _
                                                                      PictureBoxInOut35, PictureBoxInOut36, PictureBoxInOut37, PictureBoxInOut38}, _
                                                                     {PictureBoxInOut41, PictureBoxInOut42, PictureBoxInOut43, PictureBoxInOut44, _
                                                                      PictureBoxInOut45, PictureBoxInOut46, PictureBoxInOut47, PictureBoxInOut48}, _
                                                                     {PictureBoxInOut51, PictureBoxInOut52, PictureBoxInOut53, PictureBoxInOut54, _
                                                                      PictureBoxInOut55, PictureBoxInOut56, PictureBoxInOut57, PictureBoxInOut58}, _
                                                                     {PictureBoxInOut61, PictureBoxInOut62, PictureBoxInOut63, PictureBoxInOut64, _
                                                                      PictureBoxInOut65, PictureBoxInOut66, PictureBoxInOut67, PictureBoxInOut68}, _
                                                                     {PictureBoxInOut71, PictureBoxInOut72, PictureBoxInOut73, PictureBoxInOut74, _
                                                                      PictureBoxInOut75, PictureBoxInOut76, PictureBoxInOut77, PictureBoxInOut78}, _
                                                                     {PictureBoxInOut81, PictureBoxInOut82, PictureBoxInOut83, PictureBoxInOut84, _
                                                                      PictureBoxInOut85, PictureBoxInOut86, PictureBoxInOut87, PictureBoxInOut88}}
        Dim IsVisible As Boolean
        Dim MOutIndex As Integer
        Dim IsPagingMode As Boolean
        Dim Index As Integer

        IsVisible = False
        MOutIndex = -1
        IsPagingMode = False

        If m_SetData.Paging.OnOff = True Then
            'Set Out Module Condition
            IsPagingMode = m_SetData.EnabledPagingCh(inidx)
        End If

        'Get Monitor Channel
        For Index = 0 To 7
            ' Same monitor output search as in ButtonAdjust_Click. The two must stay in step so
            ' the cells shown and the cells sent agree.
            If m_SetData.InputSetModule(Index) = enumMODULE.AN001 And m_SetData.Inputs.Item(Index).An001.OnOff And m_SetData.Inputs.Item(Index).An001.OutputCh <> 8 Then
                MOutIndex = m_SetData.Inputs.Item(Index).An001.MonitorOut - 0
                Exit For
            End If
        Next

        If m_SetData.EnabledInputCh(inidx, True, False, True, True) = True And Not IsPagingMode And _
        m_SetData.EnabledOutputCh(outidx, True) = True And outidx <> MOutIndex Then
            ' Selection is tested before the on/off flag, so the selected cell is red whatever its
            ' cross point flag.
            If (inidx + 1) * 10 + outidx + 1 = m_SettingNo Then
                'Setting Module
                PictureBoxInOut(inidx, outidx).BackColor = COLOR_CHECK_SET
                PictureBoxInOut(inidx, outidx).Image = My.Resources.InOut_Red
            ElseIf m_SetData.Inputs.Item(inidx).CrossPoint(outidx) = False Then
                PictureBoxInOut(inidx, outidx).BackColor = COLOR_CHECK_OFF
                PictureBoxInOut(inidx, outidx).Image = Nothing
            Else
                PictureBoxInOut(inidx, outidx).BackColor = COLOR_CHECK_ON
                PictureBoxInOut(inidx, outidx).Image = My.Resources.InOut_Orange
            End If
            IsVisible = True
        End If
        PictureBoxInOut(inidx, outidx).Visible = IsVisible
    End Sub

    ''' <summary>
    ''' Places the tick for a fader value from 0 to 161 and writes its dB text; values outside that
    ''' range change nothing. Each step moves the tick 144 / 162 of a pixel, about 0.89, putting 161
    ''' at Y 94 and 0 at Y 237 after rounding. Odd values read in whole dB: 1 is -70, 3 is -69 and
    ''' 161 is 10, while 0 shows the infinity text.
    ''' </summary>
    Public Sub DisplaySetLevel(ByVal fader As Integer)
        If fader < 0 Or fader > 161 Then
            Exit Sub
        End If
        Dim value As Single
        Dim Pos As Integer
        Dim fk As Double

        'Division Set
        fk = (SET_LEVEL_Y_MIN - SET_LEVEL_Y_MAX) / 162
        Pos = CInt((161 - fader) * fk + SET_LEVEL_Y_MAX)
        PictureBoxSetTick.Location = New Point(SET_LEVEL_X, Pos)
        If fader = 0 Then
            LabelSetDb.Text = My.Resources.key_Infinity
        Else
            ' Even values give a half dB, which CInt rounds to the nearest even whole number; 4
            ' gives -68.5 and shows -68.
            value = CInt(-70 + (fader - 1) * 0.5)
            LabelSetDb.Text = value.ToString & My.Resources.key_Db
        End If
    End Sub

    ''' <summary>
    ''' Inverts DisplaySetLevel for a drag. pt and m_MousePoint are both tick-relative, so the
    ''' tick's top plus their Y difference is where the tick should now sit. That position's offset
    ''' from 94, divided by the step size, is how far the level lies below 161. Example: tick at 94
    ''' and mouse moved 16 px down gives 16 / 0.889 = 18, so the level is 161 - 18 = 143.
    ''' </summary>
    Public Function GetDragSetLevelValue(ByVal pt As Point) As Integer
        Dim position As Integer
        Dim fk As Double

        fk = (SET_LEVEL_Y_MIN - SET_LEVEL_Y_MAX) / 162
        position = 161 - CInt((PictureBoxSetTick.Location.Y + pt.Y - m_MousePoint.Y - SET_LEVEL_Y_MAX) / fk)
        ' Clamped so a drag past either end of the scale stops at 0 or 161.
        If position < 0 Then
            position = 0
        ElseIf position > 161 Then
            position = 161
        End If

        ' Even values drop to the odd value below, so a drag only yields 0 or odd levels, which
        ' DisplaySetLevel shows in whole dB; 152 becomes 151.
        If position <> 0 And position Mod 2 = 0 Then
            position -= 1
        End If
        Return position
    End Function

    ''' <summary>
    ''' Returns fader moved by one notch toward the panel click stored in m_MousePoint. It returns
    ''' fader unchanged when the click is outside the tick's horizontal span, or outside the Y range
    ''' from 94 down to 238 plus the tick height.
    ''' </summary>
    Public Function GetClickSetLevelValue(ByVal fader As Integer) As Integer
        Dim Setx As Integer = PictureBoxSetTick.Left
        Dim Setx2 As Integer = PictureBoxSetTick.Left + PictureBoxSetTick.Width
        Dim Sety As Integer = PictureBoxSetTick.Top
        Dim Sizey As Integer = PictureBoxSetTick.Height
        Dim Ret As Integer = fader

        If m_MousePoint.X < Setx Or m_MousePoint.X > Setx2 Then
            Return Ret
        End If

        If m_MousePoint.Y < SET_LEVEL_Y_MAX Or m_MousePoint.Y > (SET_LEVEL_Y_MIN + Sizey) Then
            Return Ret
        End If

        ' A click below the tick's top lowers the level and anything else raises it. Steps of 2
        ' keep odd values odd, and the steps of 1 bridge 0 and 1: 3 goes down to 1, 1 down to 0,
        ' and 0 up to 1.
        If m_MousePoint.Y > Sety Then
            If fader = 1 Then
                fader -= 1
            Else
                fader -= 2
            End If
        Else
            If fader = 0 Then
                fader += 1
            Else
                fader += 2
            End If
        End If
        ' Catches overshoots at the ends: 0 stepped down to -2 returns 0, and 161 stepped up to
        ' 163 returns 161.
        If fader < 0 Then
            fader = 0
        ElseIf fader > 161 Then
            fader = 161
        End If
        Ret = fader
        Return Ret
    End Function
#End Region

#Region "Send Refresh"
    ''' <summary>
    ''' Repaints all 64 cells from the current settings, input by input.
    ''' </summary>
    Public Sub UpdateDisplay()
        If m_SetData Is Nothing Then
            Exit Sub
        End If
        Dim INCh, OUTCh As Integer
        For INCh = 0 To 7
            For OUTCh = 0 To 7
                UpdateCrossPoint(INCh, OUTCh)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Turns the given cross point on in m_SetData. If it is the selected point, it also clears the
    ''' selection and hides the gain panel. The cell itself is not repainted here; that is left to
    ''' UpdateCrossPoint or UpdateDisplay.
    ''' </summary>
    Public Sub UpdateCrossPointOn(ByVal inidx As Integer, ByVal outidx As Integer)
        Dim InIndex As Integer
        Dim OutIndex As Integer

        InIndex = m_SettingNo \ 10 - 1
        OutIndex = m_SettingNo Mod 10 - 1
        m_SetData.Inputs.Item(inidx).CrossPoint(outidx) = True

        If inidx = InIndex AndAlso outidx = OutIndex Then
            m_SettingNo = 0
            UpdateCrossPointGain(m_SettingNo)
        End If
    End Sub

    ''' <summary>
    ''' Clears the selection and hides the gain panel only when the given point is the selected one.
    ''' The cross point flag is left as it is.
    ''' </summary>
    Public Sub UpdateCrossPointGainOff(ByVal inidx As Integer, ByVal outidx As Integer)
        Dim InIndex As Integer
        Dim OutIndex As Integer

        InIndex = m_SettingNo \ 10 - 1
        OutIndex = m_SettingNo Mod 10 - 1

        If inidx = InIndex AndAlso outidx = OutIndex Then
            m_SettingNo = 0
            UpdateCrossPointGain(m_SettingNo)
        End If

    End Sub
#End Region
End Class
