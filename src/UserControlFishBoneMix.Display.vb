' Drives the display side of a mixer control that shows eight input and eight output channel
' strips and a matrix picture. InitFormControls fills captions from resources once, and
' UpdateDisplay then refreshes each channel's name label and button visibility and enabled state
' from the shared m_SetData. UpdateDispSelect moves the selection highlight. It restores the
' previously selected control from m_SelRightLowWindowControl and m_SelRightLowWindowButtonBImg,
' then marks the new one. For the matrix picture, DrawRectMatrix switches between the two bitmaps
' that SizeFitMatrix builds.
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class UserControlFishBoneMix
    Inherits UserControl

    ''' <summary>
    ''' Groups the designer controls into eight-slot arrays so that one loop index reaches channel
    ''' N's control on every row, then sets painting styles and fills each caption from the resource
    ''' strings.
    ''' </summary>
    Private Sub InitFormControls()
        Dim Index As Integer
        Dim ctrls As Button()
        Dim ctrlsVol As Button()
        Dim ctrlsEq As Button()
        Dim ctrlsComp As Button()
        Dim ctrlsZp As Button()
        Dim ctrlsGate As Button()
        Dim ctrlsAn As Button()
        Dim ctrlsOutVol As Button()
        Dim ctrlsOutEq As Button()
        Dim ctrlsOutComp As Button()
        Dim ctrlsDelay As Button()
        Dim LabelInNo As Label()
        Dim LabelOutNo As Label()

        ' Slot order must match channel order, because element 0 is treated as channel 1
        ' everywhere in this class.
        LabelInNo = New Label() {Me.LabelPagingCh1, Me.LabelPagingCh2, Me.LabelPagingCh3, Me.LabelPagingCh4, Me.LabelPagingCh5, Me.LabelPagingCh6, Me.LabelPagingCh7, Me.LabelPagingCh8}
        LabelOutNo = New Label() {Me.LabelOutCh1, Me.LabelOutCh2, Me.LabelOutCh3, Me.LabelOutCh4, Me.LabelOutCh5, Me.LabelOutCh6, Me.LabelOutCh7, Me.LabelOutCh8}

        ctrlsVol = New Button() {Me.ButtonInVol1, Me.ButtonInVol2, Me.ButtonInVol3, Me.ButtonInVol4, Me.ButtonInVol5, Me.ButtonInVol6, Me.ButtonInVol7, Me.ButtonInVol8}
        ctrlsEq = New Button() {Me.ButtonInEq1, Me.ButtonInEq2, Me.ButtonInEq3, Me.ButtonInEq4, Me.ButtonInEq5, Me.ButtonInEq6, Me.ButtonInEq7, Me.ButtonInEq8}
        ctrlsComp = New Button() {Me.ButtonInComp1, Me.ButtonInComp2, Me.ButtonInComp3, Me.ButtonInComp4, Me.ButtonInComp5, Me.ButtonInComp6, Me.ButtonInComp7, Me.ButtonInComp8}
        ctrlsAn = New Button() {Me.ButtonInAn1, Me.ButtonInAn2, Me.ButtonInAn3, Me.ButtonInAn4, Me.ButtonInAn5, Me.ButtonInAn6, Me.ButtonInAn7, Me.ButtonInAn8}
        ctrlsZp = New Button() {Me.ButtonInZp1, Me.ButtonInZp2, Me.ButtonInZp3, Me.ButtonInZp4, Me.ButtonInZp5, Me.ButtonInZp6, Me.ButtonInZp7, Me.ButtonInZp8}
        ctrlsGate = New Button() {Me.ButtonInGate1, Me.ButtonInGate2, Me.ButtonInGate3, Me.ButtonInGate4, Me.ButtonInGate5, Me.ButtonInGate6, Me.ButtonInGate7, Me.ButtonInGate8}
        ctrlsOutVol = New Button() {Me.ButtonOutVol1, Me.ButtonOutVol2, Me.ButtonOutVol3, Me.ButtonOutVol4, Me.ButtonOutVol5, Me.ButtonOutVol6, Me.ButtonOutVol7, Me.ButtonOutVol8}
        ctrlsOutEq = New Button() {Me.ButtonOutEq1, Me.ButtonOutEq2, Me.ButtonOutEq3, Me.ButtonOutEq4, Me.ButtonOutEq5, Me.ButtonOutEq6, Me.ButtonOutEq7, Me.ButtonOutEq8}
        ctrlsOutComp = New Button() {Me.ButtonOutComp1, Me.ButtonOutComp2, Me.ButtonOutComp3, Me.ButtonOutComp4, Me.ButtonOutComp5, Me.ButtonOutComp6, Me.ButtonOutComp7, Me.ButtonOutComp8}

        ctrlsDelay = New Button() {Me.ButtonOutDelay1, Me.ButtonOutDelay2, Me.ButtonOutDelay3, Me.ButtonOutDelay4, Me.ButtonOutDelay5, Me.ButtonOutDelay6, Me.ButtonOutDelay7, Me.ButtonOutDelay8}

        ctrls = New Button() {Me.ButtonPriority1, Me.ButtonPriority2, Me.ButtonPriority3, Me.ButtonPriority4, Me.ButtonPriority5, Me.ButtonPriority6, Me.ButtonPriority7, Me.ButtonPriority8}

        ' Together these three styles make the control paint itself into an off-screen buffer
        ' during WM_PAINT only, which keeps redraws from flickering.
        Me.SetStyle(System.Windows.Forms.ControlStyles.DoubleBuffer, True)
        Me.SetStyle(System.Windows.Forms.ControlStyles.UserPaint, True)
        Me.SetStyle(System.Windows.Forms.ControlStyles.AllPaintingInWmPaint, True)

        Me.Text = My.Resources.key_TitleFishBone
        Me.LabelPriority.Text = My.Resources.key_Priority
        Me.LabelCrossPoints.Text = My.Resources.Key_CrossPoints

        ' Channel labels get the resource prefix plus a 1-based number, so Index 0 shows the
        ' prefix followed by "1". Priority buttons start with the "none" caption until
        ' UpdateInPriority sets the real value.
        For Index = 0 To 7

            LabelInNo(Index).Text = My.Resources.key_InChNo & (Index + 1).ToString
            ctrls(Index).Text = My.Resources.Key_PriorityNone
            ctrlsVol(Index).Text = My.Resources.key_ButtonVol
            ctrlsEq(Index).Text = My.Resources.key_ButtonEq
            ctrlsComp(Index).Text = My.Resources.key_ButtonComp
            ctrlsAn(Index).Text = My.Resources.key_ButtonAnSetting
            ctrlsZp(Index).Text = My.Resources.key_ButtonZpSetting
            ctrlsGate(Index).Text = My.Resources.Key_BUttonGate
        Next

        ' Output strips have only volume, EQ, compressor and delay buttons, so this loop sets
        ' fewer captions than the input loop.
        For Index = 0 To 7
            LabelOutNo(Index).Text = My.Resources.key_OutChNo & (Index + 1).ToString
            ctrlsOutVol(Index).Text = My.Resources.key_ButtonVol
            ctrlsOutEq(Index).Text = My.Resources.key_ButtonEq
            ctrlsOutComp(Index).Text = My.Resources.key_ButtonComp
            ctrlsDelay(Index).Text = My.Resources.key_ButtonDelay
        Next

        ' The copy and put items get only their captions here; ShowContextMenu decides whether
        ' they are enabled each time the menu opens.
        Me.MenuItemCopy.Text = My.Resources.key_MenuCopy
        Me.MenuItemPut.Text = My.Resources.key_MenuPut


    End Sub

    ''' <summary>
    '''     Set input position by X, Y.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLocationInput(ByVal iMode As Integer, ByVal iSubMode As Integer)
    End Sub

    ''' <summary>
    '''     Set output position by X, Y.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLocationOutput(ByVal iMode As Integer, ByVal iSubMode As Integer)
        Dim ctrlsVol As Button()
        Dim ctrlsEq As Button()
        Dim ctrlsComp As Button()

        ctrlsVol = New Button() {Me.ButtonOutVol1, Me.ButtonOutVol2, Me.ButtonOutVol3, Me.ButtonOutVol4, Me.ButtonOutVol5, Me.ButtonOutVol6, Me.ButtonOutVol7, Me.ButtonOutVol8}
        ctrlsEq = New Button() {Me.ButtonOutEq1, Me.ButtonOutEq2, Me.ButtonOutEq3, Me.ButtonOutEq4, Me.ButtonOutEq5, Me.ButtonOutEq6, Me.ButtonOutEq7, Me.ButtonOutEq8}
        ctrlsComp = New Button() {Me.ButtonOutComp1, Me.ButtonOutComp2, Me.ButtonOutComp3, Me.ButtonOutComp4, Me.ButtonOutComp5, Me.ButtonOutComp6, Me.ButtonOutComp7, Me.ButtonOutComp8}

    End Sub

    Private Sub UpdatePaging()
    End Sub


    ''' <summary>
    '''     Update input channel name
    ''' </summary>
    ''' <param name="idx">index of input (0 origin)</param>
    ''' <remarks></remarks>
    Private Sub UpdateInName(ByVal idx As Integer)
        ' Copies input channel idx's name into its label, or blanks the label when the channel is
        ' disabled. Indexes outside 0 to 7 are ignored. Any error during the update is reported in
        ' a message box instead of being raised to the caller.
        Dim Index As Integer
        Dim LabelInName As Label()

        ' Every label array here has eight slots, so this check keeps idx inside them before any
        ' indexing.
        If idx < 0 Or idx > 7 Then
            Exit Sub
        End If

        On Error GoTo Err

        LabelInName = New Label() {Me.LabelInName1, Me.LabelInName2, Me.LabelInName3, Me.LabelInName4, Me.LabelInName5, Me.LabelInName6, Me.LabelInName7, Me.LabelInName8}

        If m_SetData.EnabledInputCh(idx) Then
            ' A WinForms label treats a single "&" as a mnemonic marker and hides it, so each "&"
            ' is doubled to show it literally; for example, "A&B" becomes "A&&B". Names without
            ' "&" are assigned unchanged.
            If m_SetData.Inputs.Name(idx).Contains("&") Then
                LabelInName(idx).Text = ""
                For Index = 0 To m_SetData.Inputs.Name(idx).Length - 1
                    If m_SetData.Inputs.Name(idx)(Index) = "&" Then
                        ' Appends the "&" character itself plus one more "&", which produces the
                        ' doubled pair.
                        LabelInName(idx).Text = LabelInName(idx).Text + m_SetData.Inputs.Name(idx)(Index) & "&"
                    Else
                        LabelInName(idx).Text = LabelInName(idx).Text + m_SetData.Inputs.Name(idx)(Index)
                    End If
                Next
            Else
                LabelInName(idx).Text = m_SetData.Inputs.Name(idx)
            End If
        Else
            LabelInName(idx).Text = ""
        End If

        Exit Sub
Err:
        ' Reached through On Error; the message includes the index and the stored name, and the
        ' label keeps whatever text it had when the error occurred.
        MsgBox("ERROR:UpdateInName input index=" & idx & ", name=" & m_SetData.Inputs.Name(idx))
    End Sub


    ''' <summary>
    '''     Update output channel name
    ''' </summary>
    ''' <param name="idx">index of output (0 origin)</param>
    ''' <remarks></remarks>
    Private Sub UpdateOutName(ByVal idx As Integer)
        ' Output counterpart of UpdateInName. It shows output channel idx's name with any "&"
        ' doubled, blanks the label when the output is disabled, and ignores indexes outside 0 to
        ' 7.
        Dim Index As Integer
        Dim LabelOutName As Label()

        If idx < 0 Or idx > 7 Then
            Exit Sub
        End If

        On Error GoTo Err

        LabelOutName = New Label() {Me.LabelOutName1, Me.LabelOutName2, Me.LabelOutName3, Me.LabelOutName4, Me.LabelOutName5, Me.LabelOutName6, Me.LabelOutName7, Me.LabelOutName8}

        If m_SetData.EnabledOutputCh(idx) Then
            ' "&" is doubled here for the same mnemonic reason as on the input side; for example,
            ' "L&R" is shown through the text "L&&R".
            If m_SetData.Outputs.Name(idx).Contains("&") Then
                LabelOutName(idx).Text = ""
                For Index = 0 To m_SetData.Outputs.Name(idx).Length - 1
                    If m_SetData.Outputs.Name(idx)(Index) = "&" Then
                        LabelOutName(idx).Text = LabelOutName(idx).Text + m_SetData.Outputs.Name(idx)(Index) & "&"
                    Else
                        LabelOutName(idx).Text = LabelOutName(idx).Text + m_SetData.Outputs.Name(idx)(Index)
                    End If
                Next
            Else
                LabelOutName(idx).Text = m_SetData.Outputs.Name(idx)
            End If
        Else
            LabelOutName(idx).Text = ""
        End If

        Exit Sub
Err:
        ' Reports the failing output index and name; the label keeps its last text.
        MsgBox("ERROR:UpdateOutName output index=" & idx & ", name=" & m_SetData.Outputs.Name(idx))
    End Sub


    ''' <summary>
    '''     Update input channel priority button.
    ''' </summary>
    ''' <param name="idx">index of input (0 origin). </param>
    ''' <remarks></remarks>
    Private Sub UpdateInPriority(ByVal idx As Integer)
        ' Sets the caption, background image, visibility and enabled state of input channel idx's
        ' priority button from its paging value in m_SetData. It highlights the button when the
        ' paging input window has that channel selected. This method can write to m_SetData, so
        ' calling it changes stored data as well as the display.
        Dim ctrls As Button()
        Dim bEnable As Boolean
        Dim bEnableAFDR As Boolean
        Dim iPaging As Integer
        Dim pagingInput As UserControlPagingInput
        Dim dwPaging As Boolean

        Dim dwStatus As Integer


        If idx < 0 Or idx > 7 Then
            Exit Sub
        End If

        On Error GoTo Err

        ctrls = New Button() {Me.ButtonPriority1, Me.ButtonPriority2, Me.ButtonPriority3, Me.ButtonPriority4, Me.ButtonPriority5, Me.ButtonPriority6, Me.ButtonPriority7, Me.ButtonPriority8}

        iPaging = m_SetData.Pagings(idx)

        bEnable = False
        bEnableAFDR = True
        pagingInput = Nothing
        dwPaging = False
        dwStatus = 0

        ' For a ZP001 input, a NONE paging value is replaced with P02 in m_SetData itself. The
        ' change therefore persists beyond this redraw, and iPaging is re-read so the caption
        ' below uses the new value.
        If (m_SetData.InputSetModule(idx) = enumMODULE.ZP001) AndAlso (m_SetData.Pagings(idx) = enumPRIORITYPAGING.NONE) Then
            m_SetData.Pagings(idx) = enumPRIORITYPAGING.P02
            iPaging = m_SetData.Pagings(idx)
        End If

        ' Paging.OnOff is refreshed from EnabledPagingCh on every call, so it follows the current
        ' channel state whenever any input's priority is redrawn.
        m_SetData.Paging.OnOff = m_SetData.EnabledPagingCh

        ' Only when this check passes can the button be shown; otherwise bEnable stays False and
        ' the button is hidden below.
        If (m_SetData.EnabledInputCh(idx, True, False, True, True)) Then

            ' check paging input window exist
            dwPaging = ClassWindowManager.GetInstance().GetUserControl("UserControlPagingInput", 2, pagingInput)

            If (dwPaging) Then
                ' CompareTo returns 0 for equal strings, so dwStatus is 0 only while slot 2
                ' currently holds the paging input window.
                dwStatus = ClassWindowManager.GetInstance().Item(2).CompareTo("UserControlPagingInput")

                Select Case iPaging
                    Case enumPRIORITYPAGING.NONE
                        ctrls(idx).Text = My.Resources.Key_PriorityNone
                        ' SelectChNo is 1-based, so a selected channel number of 3 highlights idx
                        ' 2. The "none" caption uses BlueSButton when not highlighted, and
                        ' numbered priorities use Button_Priority instead.
                        If ((pagingInput.SelectChNo - 1 = idx) And (dwStatus = 0)) Then
                            ctrls(idx).BackgroundImage = My.Resources.Button_Trig_Long
                        Else
                            ctrls(idx).BackgroundImage = My.Resources.BlueSButton
                        End If
                    Case Else
                        ' The caption is the stored paging value plus one; for example, a stored 3
                        ' shows as "4".
                        ctrls(idx).Text = (iPaging + 1).ToString

                        If ((pagingInput.SelectChNo - 1 = idx) And (dwStatus = 0)) Then
                            ctrls(idx).BackgroundImage = My.Resources.Button_Trig_Long
                        Else
                            ctrls(idx).BackgroundImage = My.Resources.Button_Priority
                        End If
                End Select
            End If

            ' A stereo-linked input keeps its priority button visible but disabled. This check
            ' applies to even and odd indexes alike.
            If (m_SetData.Inputs.StereoLink(idx) = True) Then
                bEnableAFDR = False
            End If

            bEnable = True

        End If

        ' A disabled channel gets Visible False but keeps Enabled True, because bEnableAFDR starts
        ' True and is changed only inside the enabled branch.
        ctrls(idx).Visible = bEnable
        ctrls(idx).Enabled = bEnableAFDR

        Exit Sub
Err:
        ' Reports the index and the stored paging value. Visibility and enabled state are not
        ' updated when this path is taken.
        MsgBox("ERROR:UpdateInPriority input index=" & idx.ToString & ", priority=" & m_SetData.Pagings(idx).ToString)
    End Sub

    ''' <summary>
    '''     Update input channel button.
    ''' </summary>
    ''' <param name="idx">index of input (0 origin)</param>
    ''' <remarks></remarks>
    Private Sub UpdateInputButtons(ByVal idx As Integer)
        ' Chooses which of input channel idx's buttons are visible from the module type in
        ' InputSetModule, then enables or disables them according to stereo linking. UpdateDisplay
        ' calls UpdateInPriority right after this, so the priority button's final Visible and
        ' Enabled values come from that method.
        Dim ctrlsVol As Button()
        Dim ctrlsEq As Button()
        Dim ctrlsComp As Button()
        Dim ctrlsZp As Button()
        Dim ctrlsGate As Button()
        Dim ctrlsAn As Button()
        Dim ctrls As Button()

        If idx < 0 Or idx > 7 Then
            Exit Sub
        End If

        On Error GoTo Err

        ctrlsVol = New Button() {Me.ButtonInVol1, Me.ButtonInVol2, Me.ButtonInVol3, Me.ButtonInVol4, Me.ButtonInVol5, Me.ButtonInVol6, Me.ButtonInVol7, Me.ButtonInVol8}
        ctrlsEq = New Button() {Me.ButtonInEq1, Me.ButtonInEq2, Me.ButtonInEq3, Me.ButtonInEq4, Me.ButtonInEq5, Me.ButtonInEq6, Me.ButtonInEq7, Me.ButtonInEq8}
        ctrlsComp = New Button() {Me.ButtonInComp1, Me.ButtonInComp2, Me.ButtonInComp3, Me.ButtonInComp4, Me.ButtonInComp5, Me.ButtonInComp6, Me.ButtonInComp7, Me.ButtonInComp8}
        ctrlsAn = New Button() {Me.ButtonInAn1, Me.ButtonInAn2, Me.ButtonInAn3, Me.ButtonInAn4, Me.ButtonInAn5, Me.ButtonInAn6, Me.ButtonInAn7, Me.ButtonInAn8}
        ctrlsZp = New Button() {Me.ButtonInZp1, Me.ButtonInZp2, Me.ButtonInZp3, Me.ButtonInZp4, Me.ButtonInZp5, Me.ButtonInZp6, Me.ButtonInZp7, Me.ButtonInZp8}
        ctrlsGate = New Button() {Me.ButtonInGate1, Me.ButtonInGate2, Me.ButtonInGate3, Me.ButtonInGate4, Me.ButtonInGate5, Me.ButtonInGate6, Me.ButtonInGate7, Me.ButtonInGate8}
        ctrls = New Button() {Me.ButtonPriority1, Me.ButtonPriority2, Me.ButtonPriority3, Me.ButtonPriority4, Me.ButtonPriority5, Me.ButtonPriority6, Me.ButtonPriority7, Me.ButtonPriority8}
        ' Set button display
        Select Case m_SetData.InputSetModule(idx)
            ' D001 shows priority, volume, EQ, compressor and gate; AN001 shows only its own
            ' settings button; ZP001 shows priority, volume and its settings button; M900 shows
            ' priority and volume; any other module hides all seven buttons.
            Case enumMODULE.D001
                ctrls(idx).Visible = True
                ctrlsVol(idx).Visible = True
                ctrlsEq(idx).Visible = True
                ctrlsComp(idx).Visible = True
                ctrlsGate(idx).Visible = True
                ctrlsAn(idx).Visible = False
                ctrlsZp(idx).Visible = False
            Case enumMODULE.AN001
                ctrls(idx).Visible = False
                ctrlsVol(idx).Visible = False
                ctrlsEq(idx).Visible = False
                ctrlsComp(idx).Visible = False
                ctrlsGate(idx).Visible = False
                ctrlsAn(idx).Visible = True
                ctrlsZp(idx).Visible = False
            Case enumMODULE.ZP001
                ctrls(idx).Visible = True
                ctrlsVol(idx).Visible = True
                ctrlsEq(idx).Visible = False
                ctrlsComp(idx).Visible = False
                ctrlsGate(idx).Visible = False
                ctrlsAn(idx).Visible = False
                ctrlsZp(idx).Visible = True
            Case enumMODULE.M900
                ctrls(idx).Visible = True
                ctrlsVol(idx).Visible = True
                ctrlsEq(idx).Visible = False
                ctrlsComp(idx).Visible = False
                ctrlsGate(idx).Visible = False
                ctrlsAn(idx).Visible = False
                ctrlsZp(idx).Visible = False
            Case Else
                ctrls(idx).Visible = False
                ctrlsVol(idx).Visible = False
                ctrlsEq(idx).Visible = False
                ctrlsComp(idx).Visible = False
                ctrlsGate(idx).Visible = False
                ctrlsAn(idx).Visible = False
                ctrlsZp(idx).Visible = False
        End Select


        ' Only an odd index with StereoLink set is locked, and only its visible buttons are
        ' disabled; hidden ones keep their previous Enabled value. The AN and ZP buttons are never
        ' disabled or re-enabled here. The Else branch re-enables the other five buttons whether
        ' they are visible or not.
        If (idx Mod 2 <> 0) And (m_SetData.Inputs.StereoLink(idx) = True) Then
            If ctrls(idx).Visible = True Then
                ctrls(idx).Enabled = False
            End If
            If ctrlsVol(idx).Visible = True Then
                ctrlsVol(idx).Enabled = False
            End If
            If ctrlsEq(idx).Visible = True Then
                ctrlsEq(idx).Enabled = False
            End If
            If ctrlsComp(idx).Visible = True Then
                ctrlsComp(idx).Enabled = False
            End If
            If ctrlsGate(idx).Visible = True Then
                ctrlsGate(idx).Enabled = False
            End If
        Else
            ctrls(idx).Enabled = True
            ctrlsVol(idx).Enabled = True
            ctrlsEq(idx).Enabled = True
            ctrlsComp(idx).Enabled = True
            ctrlsGate(idx).Enabled = True
        End If

        Exit Sub
Err:
        MsgBox("ERROR:UpdateInputButtons input index=" & idx.ToString)
    End Sub

    ''' <summary>
    '''     Update output channel button.
    ''' </summary>
    ''' <param name="idx">index of output (0 origin)</param>
    ''' <remarks></remarks>
    Private Sub UpdateOutputButtons(ByVal idx As Integer)
        ' Output counterpart of UpdateInputButtons. The module type decides whether all four of
        ' output channel idx's buttons are shown, and stereo linking on odd indexes decides
        ' whether they are enabled.
        Dim ctrlsVol As Button()
        Dim ctrlsEq As Button()
        Dim ctrlsComp As Button()
        Dim ctrlsDelay As Button()


        If idx < 0 Or idx > 7 Then
            Exit Sub
        End If

        On Error GoTo Err

        ctrlsVol = New Button() {Me.ButtonOutVol1, Me.ButtonOutVol2, Me.ButtonOutVol3, Me.ButtonOutVol4, Me.ButtonOutVol5, Me.ButtonOutVol6, Me.ButtonOutVol7, Me.ButtonOutVol8}
        ctrlsEq = New Button() {Me.ButtonOutEq1, Me.ButtonOutEq2, Me.ButtonOutEq3, Me.ButtonOutEq4, Me.ButtonOutEq5, Me.ButtonOutEq6, Me.ButtonOutEq7, Me.ButtonOutEq8}
        ctrlsComp = New Button() {Me.ButtonOutComp1, Me.ButtonOutComp2, Me.ButtonOutComp3, Me.ButtonOutComp4, Me.ButtonOutComp5, Me.ButtonOutComp6, Me.ButtonOutComp7, Me.ButtonOutComp8}
        ctrlsDelay = New Button() {Me.ButtonOutDelay1, Me.ButtonOutDelay2, Me.ButtonOutDelay3, Me.ButtonOutDelay4, Me.ButtonOutDelay5, Me.ButtonOutDelay6, Me.ButtonOutDelay7, Me.ButtonOutDelay8}
        ' Set all button to be adjusted.
        Select Case m_SetData.OutputSetModule(idx)
            ' T001 and INTERNAL show volume, EQ, compressor and delay. RC001, NONE and every other
            ' module hide all four, so the middle case behaves the same as Case Else.
            Case enumMODULE.T001, enumMODULE.INTERNAL
                ctrlsVol(idx).Visible = True
                ctrlsEq(idx).Visible = True
                ctrlsComp(idx).Visible = True
                ctrlsDelay(idx).Visible = True
            Case enumMODULE.RC001, enumMODULE.NONE
                ctrlsVol(idx).Visible = False
                ctrlsEq(idx).Visible = False
                ctrlsComp(idx).Visible = False
                ctrlsDelay(idx).Visible = False
            Case Else
                ctrlsVol(idx).Visible = False
                ctrlsEq(idx).Visible = False
                ctrlsComp(idx).Visible = False
                ctrlsDelay(idx).Visible = False
        End Select


        ' As on the input side, an odd-indexed stereo-linked output disables only its visible
        ' buttons, and every other case enables all four buttons.
        If (idx Mod 2 <> 0) And (m_SetData.Outputs.StereoLink(idx) = True) Then
            If ctrlsVol(idx).Visible = True Then
                ctrlsVol(idx).Enabled = False
            End If
            If ctrlsEq(idx).Visible = True Then
                ctrlsEq(idx).Enabled = False
            End If
            If ctrlsComp(idx).Visible = True Then
                ctrlsComp(idx).Enabled = False
            End If
            If ctrlsDelay(idx).Visible = True Then
                ctrlsDelay(idx).Enabled = False
            End If
        Else
            ctrlsVol(idx).Enabled = True
            ctrlsEq(idx).Enabled = True
            ctrlsComp(idx).Enabled = True
            ctrlsDelay(idx).Enabled = True
        End If

        Exit Sub
Err:
        MsgBox("ERROR:UpdateOutputButtons output index=" & idx.ToString)
    End Sub

    ''' <summary>
    ''' Enables the copy and put items from the current flags in m_CopyFunc before opening the menu
    ''' at pt. This keeps the menu in step with the copy state at the moment it is shown.
    ''' </summary>
    Private Sub ShowContextMenu(ByVal obj As Object, ByVal pt As Point)

        MenuItemCopy.Enabled = m_CopyFunc.EnabledCopy
        MenuItemPut.Enabled = m_CopyFunc.EnabledPut
        ContextMenuEdit.Show(obj, pt)

    End Sub

    ''' <summary>
    ''' Stores the picture box size, switches it to AutoSize, and creates two copies of its image
    ''' scaled to 60% of the width at full height. For example, 500x200 becomes 300x200. Width is
    ''' read after AutoSize is set, so the box may already have taken the image's size. m_BmpMatrix
    ''' is the copy that gets drawn on, while m_BmpMatrixInit stays unmarked so the selection can be
    ''' undone. The saved width is replaced with the bitmap's width, and the saved height stays that
    ''' of the original box.
    ''' </summary>
    Private Sub SizeFitMatrix()


        m_SizePicMatrix = PictureBoxMatrix.Size
        PictureBoxMatrix.SizeMode = PictureBoxSizeMode.AutoSize

        m_BmpMatrix = New Bitmap(PictureBoxMatrix.Image, CInt(PictureBoxMatrix.Width * 0.6), CInt(PictureBoxMatrix.Height * 1.0))
        m_BmpMatrixInit = New Bitmap(PictureBoxMatrix.Image, CInt(PictureBoxMatrix.Width * 0.6), CInt(PictureBoxMatrix.Height * 1.0))

        PictureBoxMatrix.Image = m_BmpMatrix
        m_SizePicMatrix.Width = m_BmpMatrix.Width

    End Sub

    ''' <summary>
    ''' False puts the unmarked bitmap back and repaints the picture box. True shows m_BmpMatrix and
    ''' has DrawRectPic draw the selection rectangle with the configured color and pen width. SelFlg
    ''' is always True, so any True argument reaches the drawing branch.
    ''' </summary>
    Private Sub DrawRectMatrix(ByVal sel As Boolean)
        Dim SelFlg As Boolean = True
        Dim SelPen As Pen = Nothing

        If (sel = False) Then
            ' Unselect
            PictureBoxMatrix.Image = m_BmpMatrixInit
            PictureBoxMatrix.Invalidate()
        Else
            If (sel = SelFlg) Then
                ' Select
                SelPen = New Pen(m_RectSelColor, CSng(m_RectPenW))
                PictureBoxMatrix.Image = m_BmpMatrix
                DrawRectPic(PictureBoxMatrix, m_SizePicMatrix, SelPen)
                ' The pen is created for each selection and disposed right after drawing, so no
                ' GDI pen handle is held between calls.
                If (SelPen IsNot Nothing) Then
                    SelPen.Dispose()
                End If
            End If
        End If
    End Sub

    Private Sub UserControlFishBoneMix_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    ''' <summary>
    ''' The override adds nothing beyond the base call, so the background is painted the default
    ''' way.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(pevent) 'Don't forget to call the base

    End Sub

    ''' <summary>
    '''     Update this user control
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpdateDisplay()
        ' Refreshes the whole control from m_SetData and does nothing when no settings are
        ' attached. Inputs are handled first, then outputs, and each channel gets its name before
        ' its buttons.
        Dim Index As Integer

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Me.PictureBoxPriority.Visible = True
        Me.LabelPriority.Visible = True

        ' Update paging
        UpdatePaging()

        ' Inputs and outputs are both fixed at eight channels, matching the range checks in the
        ' per-channel update methods.
        For Index = 0 To 7
            ' Update channel name
            UpdateInName(Index)

            ' Set button display
            UpdateInputButtons(Index)
            ' Runs after UpdateInputButtons so that its Visible and Enabled values for the
            ' priority button are the ones that remain.
            UpdateInPriority(Index)

        Next

        For Index = 0 To 7
            ' Update channel name
            UpdateOutName(Index)

            ' Set button display
            UpdateOutputButtons(Index)

        Next

        ' Set input/output location by X, Y.
        SetLocationInput(m_SetData.Mode, m_SetData.SubMode)

        ' Set input/output location by X, Y.
        SetLocationOutput(m_SetData.Mode, m_SetData.SubMode)
    End Sub

    ''' <summary>
    '''     Update display of selecting
    ''' </summary>
    ''' <param name="ctrl">The control which selected newly. </param>
    ''' <remarks></remarks>
    Public Sub UpdateDispSelect(ByVal ctrl As Control)
        ' Removes the highlight from the previously selected control and highlights ctrl, then
        ' records ctrl as the current selection. Any exception is swallowed. For example, when
        ' ctrl is neither the matrix nor a Button, the cast fails and m_SelRightLowWindowControl
        ' keeps its old value because the assignment comes last.
        Dim btn As Button

        btn = Nothing

        Try
            ' Undraw at selecting control
            If (Not m_SelRightLowWindowControl Is Nothing) Then
                ' draw selected control
                If (m_SelRightLowWindowControl.Name.CompareTo("PictureBoxMatrix") = 0) Then
                    ' matrix control
                    DrawRectMatrix(False)

                ElseIf (m_SelRightLowWindowControl.Name.CompareTo(PAGING_VOL_BTN) = 0) And (ctrl.Name.CompareTo(PAGING_VOL_BTN) <> 0) Then

                    ' paging volume button
                    DrawButton("UserControlFishBoneMix", PAGING_VOL_BTN, "ButtonOutVol", m_PagingVolButtonSelColor, False)

                    ' The paging volume button gets back the background image that was saved when
                    ' it was selected.
                    btn = CType(m_SelRightLowWindowControl, Button)
                    btn.BackgroundImage = m_SelRightLowWindowButtonBImg

                ElseIf m_SelRightLowWindowControl.Name.Contains("ButtonPriority") Then
                    ' Priority buttons get their image from their caption instead of the saved
                    ' image: "none" restores BlueSButton and any number restores Button_Priority,
                    ' matching the unhighlighted images UpdateInPriority uses.
                    btn = CType(m_SelRightLowWindowControl, Button)
                    If btn.Text = My.Resources.Key_PriorityNone Then
                        btn.BackgroundImage = My.Resources.BlueSButton
                    Else
                        btn.BackgroundImage = My.Resources.Button_Priority
                    End If
                Else
                    ' Any other button gets back the image saved when it was highlighted.
                    btn = CType(m_SelRightLowWindowControl, Button)
                    btn.BackgroundImage = m_SelRightLowWindowButtonBImg
                End If
            ElseIf (ClassWindowManager.GetInstance().Item(2).CompareTo("UserControlPagingVol") <> 0) Then
                ' draw selected control
                DrawButton("UserControlFishBoneMix", PAGING_VOL_BTN, "ButtonOutVol", m_PagingVolButtonSelColor, False)
            End If

            ' Draw selecting control
            If (ctrl.Name.CompareTo("PictureBoxMatrix") = 0) Then
                ' The matrix is highlighted by drawing a rectangle, so no button image is saved
                ' for it.
                DrawRectMatrix(True)
            Else
                btn = CType(ctrl, Button)
                ' The current image is saved before the highlight is applied so that the next call
                ' can restore this button.
                m_SelRightLowWindowButtonBImg = btn.BackgroundImage
                btn.BackgroundImage = My.Resources.Button_Trig_Long
            End If

            ' Recording ctrl here makes it the control that the next call will un-highlight.
            m_SelRightLowWindowControl = ctrl

        Catch ex As Exception

        End Try
    End Sub

End Class
