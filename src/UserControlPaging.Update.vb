' Builds and refreshes a grid of 32 event rows on this user control. InitFormControls sets the
' localized header and row captions and fills the shared tables m_InputItems, m_PriorityItems and
' m_PriorityLevelItems. Each Update routine then redraws one part of one row from m_SetData: the
' input combo, the priority label, the trigger combo, or one of the row's eight output cells. The
' tables must exist before any Update routine runs, because rows index into them by stored values.
' UpdateInput can reset an event's input and trigger, so running it first keeps UpdatePriority and
' UpdateTrigger consistent with that reset, and every routine hides its control when the row's
' checks fail.
Partial Public Class UserControlPaging
    Inherits UserControl

#Region "  Procedures"

#Region "Form Constants & Variables"

    ''' <summary>
    ''' Sets the localized captions and fills the item tables that the Update routines index by
    ''' stored setting values, so it must run before any of them; it also keeps the 32 trigger
    ''' combos in m_TriggerComboBoxs for use outside this method.
    ''' </summary>
    Private Sub InitFormControls()

        '---------- Initialize ----------
        ' ===== Init Collections =====
        Dim ui() As Label = {LabelUInput, LabelLInput}
        ' Like ui, each of these pairs gets one shared caption for both of its labels in the loop
        ' below.
        Dim up() As Label = {LabelUPriority, LabelLPriority}
        Dim ut() As Label = {LabelUTrigger, LabelLTrigger}
        Dim uo() As Label = {LabelUOutputCh, LabelLOutputCh}
        Dim ua() As Label = {LabelUParameter, LabelLParameter}
        ' Position k must be the label for event row k, because the loop below captions it with k
        ' + 1.
        Dim nums() As Label = _
            {LabelEventNo1, LabelEventNo2, LabelEventNo3, LabelEventNo4, _
             LabelEventNo5, LabelEventNo6, LabelEventNo7, LabelEventNo8, _
             LabelEventNo9, LabelEventNo10, LabelEventNo11, LabelEventNo12, _
             LabelEventNo13, LabelEventNo14, LabelEventNo15, LabelEventNo16, _
             LabelEventNo17, LabelEventNo18, LabelEventNo19, LabelEventNo20, _
             LabelEventNo21, LabelEventNo22, LabelEventNo23, LabelEventNo24, _
             LabelEventNo25, LabelEventNo26, LabelEventNo27, LabelEventNo28, _
             LabelEventNo29, LabelEventNo30, LabelEventNo31, LabelEventNo32}

        ' Only the trigger combos are kept in a field; each Update routine gathers its input
        ' combos and other row controls again locally.
        Dim cmbt() As ComboBox = _
            {ComboBoxTrigger1, ComboBoxTrigger2, ComboBoxTrigger3, ComboBoxTrigger4, _
             ComboBoxTrigger5, ComboBoxTrigger6, ComboBoxTrigger7, ComboBoxTrigger8, _
             ComboBoxTrigger9, ComboBoxTrigger10, ComboBoxTrigger11, ComboBoxTrigger12, _
             ComboBoxTrigger13, ComboBoxTrigger14, ComboBoxTrigger15, ComboBoxTrigger16, _
             ComboBoxTrigger17, ComboBoxTrigger18, ComboBoxTrigger19, ComboBoxTrigger20, _
             ComboBoxTrigger21, ComboBoxTrigger22, ComboBoxTrigger23, ComboBoxTrigger24, _
             ComboBoxTrigger25, ComboBoxTrigger26, ComboBoxTrigger27, ComboBoxTrigger28, _
             ComboBoxTrigger29, ComboBoxTrigger30, ComboBoxTrigger31, ComboBoxTrigger32}

        ' ===== Init Label Items =====
        m_TriggerComboBoxs = cmbt

        ' ===== Set variables =====
        ' --- others --- 
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        ' Together with OptimizedDoubleBuffer, all painting happens in WM_PAINT into an off-screen
        ' buffer, which reduces flicker when many row controls redraw.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        ' ===== Init LanguagesMulti =====
        Me.Text = My.Resources.key_TitlePaging

        ' The range 0 to 1 must match the two-element header arrays above.
        For k As Integer = 0 To 1
            ui(k).Text = My.Resources.key_Input
            up(k).Text = My.Resources.key_Priority
            ut(k).Text = My.Resources.key_Trigger
            uo(k).Text = My.Resources.key_OutputCh
            ua(k).Text = My.Resources.key_SyncOut
        Next k

        ' Each caption is Key_EventNo followed by the one-based row number, e.g. k = 4 gives the
        ' fifth label the suffix "5".
        For k As Integer = 0 To 31
            ' --- Event No. Items ---
            nums(k).Text = My.Resources.Key_EventNo & (k + 1).ToString
        Next k

        ' ===== Init ComboBoxs =====
        ' --- Input Items ---
        ReDim m_InputItems(8)
        ' ReDim m_InputItems(8) gives nine slots, and slot 0 is the None entry, so stored input
        ' values 1 to 8 index straight into this table with no offset.
        m_InputItems(0) = My.Resources.key_None
        For k As Integer = 1 To 8
            ' k + 1 - 1 equals k, so slot 3 gets Key_In followed by "3"; UpdateInput rebuilds this
            ' same default for any channel without a name.
            m_InputItems(k) = My.Resources.Key_In & (k + 1 - 1).ToString()
        Next k
        ' --- Priority Items ---
        ReDim m_PriorityItems(3)
        ' Four entries indexed by a paging priority value; UpdatePriority reads this table with
        ' the value stored in m_SetData.Pagings.
        For k As Integer = 0 To 3
            Select Case k
                Case enumPRIORITYPAGING.NONE
                    ' --- Priority None ---
                    m_PriorityItems(k) = My.Resources.Key_PriorityNone     ' 3 : none
                ' Any index other than the NONE value shows its one-based rank as text, e.g. k = 2
                ' shows "3".
                Case Else
                    m_PriorityItems(k) = (k + 1).ToString
            End Select
        Next k
        ' --- PriorityLevel Items ---
        ReDim m_PriorityLevelItems(2)
        ' Each level's text goes into the slot equal to its enum value, and ReDim (2) allows only
        ' the values 0 to 2.
        m_PriorityLevelItems(enumPRIORITYLEVEL.FIFO) = My.Resources.key_Fifo    ' 0 : fifo
        m_PriorityLevelItems(enumPRIORITYLEVEL.LIFO) = My.Resources.key_Lifo    ' 1 : lifo
        m_PriorityLevelItems(enumPRIORITYLEVEL.MIX) = My.Resources.key_Mix     ' 2 : mix

    End Sub


#End Region

#Region "Private Procedure"

    ''' <summary>
    ''' Refreshes one row's input combo. It copies the current channel names into m_InputItems,
    ''' repopulates the combo through SetInputComboBox, resets the event if its input text is no
    ''' longer offered, and then selects the stored input.
    ''' </summary>
    Private Sub UpdateInput(ByVal eidx As Integer)

        ' Valid rows are 0 to 31; any other index returns before m_bUpdate is touched, so a
        ' rejected call never leaves the flag set.
        If eidx < 0 Or 31 < eidx Then Exit Sub

        ' ===== Disable Events =====
        m_bUpdate = True
#If DEBUG Then
#Else
        ' Only release builds trap errors here and show a message; debug builds let the exception
        ' surface at the failing line.
        On Error GoTo LABEL_ERROR_RETURN
#End If
        ' Position eidx must hold row eidx's input combo, so the order of this array is the row
        ' mapping.
        Dim cmbs() As ComboBox = _
            {ComboBoxInput1, ComboBoxInput2, ComboBoxInput3, ComboBoxInput4, _
             ComboBoxInput5, ComboBoxInput6, ComboBoxInput7, ComboBoxInput8, _
             ComboBoxInput9, ComboBoxInput10, ComboBoxInput11, ComboBoxInput12, _
             ComboBoxInput13, ComboBoxInput14, ComboBoxInput15, ComboBoxInput16, _
             ComboBoxInput17, ComboBoxInput18, ComboBoxInput19, ComboBoxInput20, _
             ComboBoxInput21, ComboBoxInput22, ComboBoxInput23, ComboBoxInput24, _
             ComboBoxInput25, ComboBoxInput26, ComboBoxInput27, ComboBoxInput28, _
             ComboBoxInput29, ComboBoxInput30, ComboBoxInput31, ComboBoxInput32}

        ' --- Event control enabled ---
        Dim bEnabled As Boolean = False
        ' When no qualifying input channel is counted, the combo is hidden and neither
        ' m_InputItems nor the event data changes.
        If 0 < m_SetData.SlotSetInputChCount(True, False, True, True) Then
            ' -------------------- Valid Input channel --------------------
            For k As Integer = 1 To 8
                ' Name(k - 1) is the zero-based name for item k; an empty name falls back to the
                ' default caption, e.g. an unnamed channel 2 becomes Key_In & "2".
                If String.IsNullOrEmpty(m_SetData.Inputs.Name(k - 1).ToString) Then
                    ' --- Name none --> Name change ---
                    m_InputItems(k) = My.Resources.Key_In & (k + 1 - 1).ToString()
                Else
                    ' --- Name setting --> Name copy ---
                    m_InputItems(k) = m_SetData.Inputs.Name(k - 1).ToString()
                End If
            Next k
            ' ========== Input ==========
            SetInputComboBox(eidx, cmbs(eidx))
            ' FindString does a case-insensitive prefix search over the combo's items and returns
            ' -1 when nothing matches; Events(eidx).Input must lie in 0 to 8 to index m_InputItems
            ' here.
            If cmbs(eidx).FindString(m_InputItems(m_SetData.Events(eidx).Input)) < 0 Then
                ' --- Name change Input none --> Initialize ---
                m_SetData.Events(eidx).Input = 0
                ' The trigger is cleared along with the input so that no trigger survives for a
                ' channel that is no longer chosen; the row then selects the None item.
                m_SetData.Events(eidx).Trigger = 0
            End If
            ' --- Set Item ---
            If cmbs(eidx).SelectedItem Is Nothing OrElse cmbs(eidx).SelectedItem <> _
                    m_InputItems(m_SetData.Events(eidx).Input) Then
                ' --- Set Item ---
                cmbs(eidx).SelectedItem = m_InputItems(m_SetData.Events(eidx).Input)
            End If
            bEnabled = True
            ' -------------------- Valid Input channel --------------------
        End If
        ' The selection above is written only when it differs from the current item; when the
        ' channel count check fails, the combo is hidden.
        cmbs(eidx).Visible = bEnabled
        ' ===== Enable Events =====
        m_bUpdate = False
        Exit Sub
' Reached only in release builds. m_bUpdate is cleared here too, so a failed refresh does not
' leave the flag raised.
LABEL_ERROR_RETURN:
        m_bUpdate = False
        MsgBox("ERROR:UpdateInput event index=" & eidx.ToString & _
               ", input=" & m_SetData.Events(eidx).Input.ToString)
    End Sub

    ''' <summary>
    ''' Shows the priority assigned to the event's input channel as label text; it changes no data.
    ''' </summary>
    Private Sub UpdatePriority(ByVal eidx As Integer)

        If eidx < 0 Or 31 < eidx Then Exit Sub

        ' ===== Disable Events =====
        m_bUpdate = True
#If DEBUG Then
#Else
        On Error GoTo LABEL_ERROR_RETURN
#End If
        Dim labs() As Label = _
            {LabelPriority1, LabelPriority2, LabelPriority3, LabelPriority4, _
             LabelPriority5, LabelPriority6, LabelPriority7, LabelPriority8, _
             LabelPriority9, LabelPriority10, LabelPriority11, LabelPriority12, _
             LabelPriority13, LabelPriority14, LabelPriority15, LabelPriority16, _
             LabelPriority17, LabelPriority18, LabelPriority19, LabelPriority20, _
             LabelPriority21, LabelPriority22, LabelPriority23, LabelPriority24, _
             LabelPriority25, LabelPriority26, LabelPriority27, LabelPriority28, _
             LabelPriority29, LabelPriority30, LabelPriority31, LabelPriority32}

        ' --- Event control enabled ---
        Dim bEnabled As Boolean = False
        ' Both the channel count and CheckEventSetting must pass; otherwise the label is hidden
        ' and its old text is left in place.
        If 0 < m_SetData.SlotSetInputChCount(True, False, True, True) AndAlso CheckEventSetting(eidx) Then
            ' -------------------- Valid Input channel --------------------
            ' ========== priority ==========
            ' -option-
            ' 0:1st, 1:2nd, 2:3rd, 3:none
            ' =============================

            ' ========== Priority ==========
            labs(eidx).Text = m_PriorityItems(m_SetData.Pagings(m_SetData.Events(eidx).Input - 1))
            ' The text above reads Pagings at Input - 1 because Pagings is zero-based per channel
            ' while Input 0 means None, e.g. Input 3 reads Pagings(2); that stored value must be 0
            ' to 3 to index m_PriorityItems.
            bEnabled = True
            ' -------------------- Valid Input channel --------------------
        End If
        labs(eidx).Visible = bEnabled
        ' ===== Enable Events =====
        m_bUpdate = False
        Exit Sub
LABEL_ERROR_RETURN:
        m_bUpdate = False
        ' The message repeats the same Pagings lookup so that it reports the stored values behind
        ' the failure.
        MsgBox("ERROR:UpdatePriority event index=" & eidx.ToString & _
               ", event input=" & m_SetData.Events(eidx).Input & _
               ", priority=" & m_SetData.Pagings(m_SetData.Events(eidx).Input - 1).ToString)

    End Sub

    ''' <summary>
    ''' Rebuilds the row's trigger list through UpdateTriggerItems, then selects the stored trigger
    ''' or, when that trigger is not in the list, the first item.
    ''' </summary>
    Private Sub UpdateTrigger(ByVal eidx As Integer)

        If eidx < 0 Or 31 < eidx Then Exit Sub

#If DEBUG Then
#Else
        On Error GoTo LABEL_ERROR_RETURN
#End If
        Dim cmbs() As ComboBox = _
            {ComboBoxTrigger1, ComboBoxTrigger2, ComboBoxTrigger3, ComboBoxTrigger4, _
             ComboBoxTrigger5, ComboBoxTrigger6, ComboBoxTrigger7, ComboBoxTrigger8, _
             ComboBoxTrigger9, ComboBoxTrigger10, ComboBoxTrigger11, ComboBoxTrigger12, _
             ComboBoxTrigger13, ComboBoxTrigger14, ComboBoxTrigger15, ComboBoxTrigger16, _
             ComboBoxTrigger17, ComboBoxTrigger18, ComboBoxTrigger19, ComboBoxTrigger20, _
             ComboBoxTrigger21, ComboBoxTrigger22, ComboBoxTrigger23, ComboBoxTrigger24, _
             ComboBoxTrigger25, ComboBoxTrigger26, ComboBoxTrigger27, ComboBoxTrigger28, _
             ComboBoxTrigger29, ComboBoxTrigger30, ComboBoxTrigger31, ComboBoxTrigger32}

        ' --- Event control enabled ---
        Dim bEnabled As Boolean = False
        ' Same gate as UpdatePriority; when it fails, the combo is only hidden and m_bUpdate is
        ' never raised.
        If 0 < m_SetData.SlotSetInputChCount(True, False, True, True) AndAlso CheckEventSetting(eidx) Then
            ' -------------------- Valid Input channel --------------------
            ' ========== Trigger ==========
            UpdateTriggerItems(eidx)

            ' ===== Disable Events =====
            m_bUpdate = True
            ' ========== Trigger ==========
            Dim i As Integer
            ' UpdateTriggerItems runs before m_bUpdate is raised. IndexOf compares the stored
            ' Trigger value with each item by Equals and returns -1 when none is equal.
            i = cmbs(eidx).Items.IndexOf(m_SetData.Events(eidx).Trigger)
            ' With no match, Items(0) is selected, so the list needs at least one item; an empty
            ' list raises an error, which release builds route to the message below.
            If i = -1 Then
                ' --- No Trigger Name settings ---
                If cmbs(eidx).SelectedItem Is Nothing OrElse _
                    Not cmbs(eidx).SelectedItem.Equals(cmbs(eidx).Items(0)) Then
                    ' --- Select Item ---
                    cmbs(eidx).SelectedItem = cmbs(eidx).Items(0)
                End If
            Else
                ' --- Has Trigger Name settings ---
                If cmbs(eidx).SelectedItem Is Nothing OrElse _
                    Not cmbs(eidx).SelectedItem.Equals(cmbs(eidx).Items(i)) Then
                    ' --- Select Item ---
                    cmbs(eidx).SelectedItem = cmbs(eidx).Items(i)
                End If
            End If
            ' ===== Enable Events =====
            m_bUpdate = False
            bEnabled = True
            ' -------------------- Valid Input channel --------------------
        End If
        cmbs(eidx).Visible = bEnabled
        Exit Sub
LABEL_ERROR_RETURN:
        ' In release builds, an error inside the selection block would otherwise leave m_bUpdate
        ' True, so it is reset here.
        m_bUpdate = False
        MsgBox("ERROR:UpdateTrigger event index=" & eidx.ToString & _
               ", trigger=" & m_SetData.Events(eidx).Trigger.ToString)

    End Sub

    ''' <summary>
    ''' Draws one output cell of the 32 by 8 grid: filled with the orange image when the event
    ''' drives that output, blank when it does not, and hidden when the output is unusable for the
    ''' row.
    ''' </summary>
    Private Sub UpdateOutput(ByVal eidx As Integer, ByVal oidx As Integer)

        If eidx < 0 Or 31 < eidx Then Exit Sub
        ' Output indexes run 0 to 7, matching the eight columns of pcs.
        If oidx < 0 Or 7 < oidx Then Exit Sub

#If DEBUG Then
#Else
        On Error GoTo LABEL_ERROR_RETURN
#End If
        ' pcs(eidx, oidx) is row eidx, column oidx; the digits in each name are the one-based row
        ' and then the column, e.g. PictureBoxInOut053 sits at (4, 2).
        Dim pcs(,) As PictureBox = _
            {{PictureBoxInOut011, PictureBoxInOut012, PictureBoxInOut013, PictureBoxInOut014, _
              PictureBoxInOut015, PictureBoxInOut016, PictureBoxInOut017, PictureBoxInOut018}, _
             {PictureBoxInOut021, PictureBoxInOut022, PictureBoxInOut023, PictureBoxInOut024, _
              PictureBoxInOut025, PictureBoxInOut026, PictureBoxInOut027, PictureBoxInOut028}, _
             {PictureBoxInOut031, PictureBoxInOut032, PictureBoxInOut033, PictureBoxInOut034, _
              PictureBoxInOut035, PictureBoxInOut036, PictureBoxInOut037, PictureBoxInOut038}, _
             {PictureBoxInOut041, PictureBoxInOut042, PictureBoxInOut043, PictureBoxInOut044, _
              PictureBoxInOut045, PictureBoxInOut046, PictureBoxInOut047, PictureBoxInOut048}, _
             {PictureBoxInOut051, PictureBoxInOut052, PictureBoxInOut053, PictureBoxInOut054, _
              PictureBoxInOut055, PictureBoxInOut056, PictureBoxInOut057, PictureBoxInOut058}, _
             {PictureBoxInOut061, PictureBoxInOut062, PictureBoxInOut063, PictureBoxInOut064, _
              PictureBoxInOut065, PictureBoxInOut066, PictureBoxInOut067, PictureBoxInOut068}, _
             {PictureBoxInOut071, PictureBoxInOut072, PictureBoxInOut073, PictureBoxInOut074, _
              PictureBoxInOut075, PictureBoxInOut076, PictureBoxInOut077, PictureBoxInOut078}, _
             {PictureBoxInOut081, PictureBoxInOut082, PictureBoxInOut083, PictureBoxInOut084, _
              PictureBoxInOut085, PictureBoxInOut086, PictureBoxInOut087, PictureBoxInOut088}, _
             {PictureBoxInOut091, PictureBoxInOut092, PictureBoxInOut093, PictureBoxInOut094, _
              PictureBoxInOut095, PictureBoxInOut096, PictureBoxInOut097, PictureBoxInOut098}, _
             {PictureBoxInOut101, PictureBoxInOut102, PictureBoxInOut103, PictureBoxInOut104, _
              PictureBoxInOut105, PictureBoxInOut106, PictureBoxInOut107, PictureBoxInOut108}, _
             {PictureBoxInOut111, PictureBoxInOut112, PictureBoxInOut113, PictureBoxInOut114, _
              PictureBoxInOut115, PictureBoxInOut116, PictureBoxInOut117, PictureBoxInOut118}, _
             {PictureBoxInOut121, PictureBoxInOut122, PictureBoxInOut123, PictureBoxInOut124, _
              PictureBoxInOut125, PictureBoxInOut126, PictureBoxInOut127, PictureBoxInOut128}, _
             {PictureBoxInOut131, PictureBoxInOut132, PictureBoxInOut133, PictureBoxInOut134, _
              PictureBoxInOut135, PictureBoxInOut136, PictureBoxInOut137, PictureBoxInOut138}, _
             {PictureBoxInOut141, PictureBoxInOut142, PictureBoxInOut143, PictureBoxInOut144, _
              PictureBoxInOut145, PictureBoxInOut146, PictureBoxInOut147, PictureBoxInOut148}, _
             {PictureBoxInOut151, PictureBoxInOut152, PictureBoxInOut153, PictureBoxInOut154, _
              PictureBoxInOut155, PictureBoxInOut156, PictureBoxInOut157, PictureBoxInOut158}, _
             {PictureBoxInOut161, PictureBoxInOut162, PictureBoxInOut163, PictureBoxInOut164, _
              PictureBoxInOut165, PictureBoxInOut166, PictureBoxInOut167, PictureBoxInOut168}, _
             {PictureBoxInOut171, PictureBoxInOut172, PictureBoxInOut173, PictureBoxInOut174, _
              PictureBoxInOut175, PictureBoxInOut176, PictureBoxInOut177, PictureBoxInOut178}, _
             {PictureBoxInOut181, PictureBoxInOut182, PictureBoxInOut183, PictureBoxInOut184, _
              PictureBoxInOut185, PictureBoxInOut186, PictureBoxInOut187, PictureBoxInOut188}, _
             {PictureBoxInOut191, PictureBoxInOut192, PictureBoxInOut193, PictureBoxInOut194, _
              PictureBoxInOut195, PictureBoxInOut196, PictureBoxInOut197, PictureBoxInOut198}, _
             {PictureBoxInOut201, PictureBoxInOut202, PictureBoxInOut203, PictureBoxInOut204, _
              PictureBoxInOut205, PictureBoxInOut206, PictureBoxInOut207, PictureBoxInOut208}, _
             {PictureBoxInOut211, PictureBoxInOut212, PictureBoxInOut213, PictureBoxInOut214, _
              PictureBoxInOut215, PictureBoxInOut216, PictureBoxInOut217, PictureBoxInOut218}, _
             {PictureBoxInOut221, PictureBoxInOut222, PictureBoxInOut223, PictureBoxInOut224, _
              PictureBoxInOut225, PictureBoxInOut226, PictureBoxInOut227, PictureBoxInOut228}, _
             {PictureBoxInOut231, PictureBoxInOut232, PictureBoxInOut233, PictureBoxInOut234, _
              PictureBoxInOut235, PictureBoxInOut236, PictureBoxInOut237, PictureBoxInOut238}, _
             {PictureBoxInOut241, PictureBoxInOut242, PictureBoxInOut243, PictureBoxInOut244, _
              PictureBoxInOut245, PictureBoxInOut246, PictureBoxInOut247, PictureBoxInOut248}, _
             {PictureBoxInOut251, PictureBoxInOut252, PictureBoxInOut253, PictureBoxInOut254, _
              PictureBoxInOut255, PictureBoxInOut256, PictureBoxInOut257, PictureBoxInOut258}, _
             {PictureBoxInOut261, PictureBoxInOut262, PictureBoxInOut263, PictureBoxInOut264, _
              PictureBoxInOut265, PictureBoxInOut266, PictureBoxInOut267, PictureBoxInOut268}, _
             {PictureBoxInOut271, PictureBoxInOut272, PictureBoxInOut273, PictureBoxInOut274, _
              PictureBoxInOut275, PictureBoxInOut276, PictureBoxInOut277, PictureBoxInOut278}, _
             {PictureBoxInOut281, PictureBoxInOut282, PictureBoxInOut283, PictureBoxInOut284, _
              PictureBoxInOut285, PictureBoxInOut286, PictureBoxInOut287, PictureBoxInOut288}, _
             {PictureBoxInOut291, PictureBoxInOut292, PictureBoxInOut293, PictureBoxInOut294, _
              PictureBoxInOut295, PictureBoxInOut296, PictureBoxInOut297, PictureBoxInOut298}, _
             {PictureBoxInOut301, PictureBoxInOut302, PictureBoxInOut303, PictureBoxInOut304, _
              PictureBoxInOut305, PictureBoxInOut306, PictureBoxInOut307, PictureBoxInOut308}, _
             {PictureBoxInOut311, PictureBoxInOut312, PictureBoxInOut313, PictureBoxInOut314, _
              PictureBoxInOut315, PictureBoxInOut316, PictureBoxInOut317, PictureBoxInOut318}, _
             {PictureBoxInOut321, PictureBoxInOut322, PictureBoxInOut323, PictureBoxInOut324, _
              PictureBoxInOut325, PictureBoxInOut326, PictureBoxInOut327, PictureBoxInOut328}}

        ' ===== Init =====
        ' --- Event control enabled ---
        Dim bEnabled As Boolean = False
        ' EnabledOutputCh receives the output index and True. When either check fails, the event's
        ' bit for this output is cleared in m_SetData, not just hidden.
        If CheckEventSetting(eidx) AndAlso _
           m_SetData.EnabledOutputCh(oidx, True) Then
            ' --- Visible Output ---
            If CheckOutputVisiblel(eidx) Then
                ' --- Event Output ON OFF ---
                If m_SetData.Events(eidx)(oidx) Then
                    ' --- Event Output ON ---
                    pcs(eidx, oidx).BackColor = COLOR_CHECK_ON
                    ' Back colour and image are set together, so the ON and OFF states differ in
                    ' both fill and picture.
                    pcs(eidx, oidx).Image = My.Resources.InOut_Orange
                Else
                    ' --- Event Output OFF ---
                    pcs(eidx, oidx).BackColor = COLOR_CHECK_OFF
                    pcs(eidx, oidx).Image = Nothing
                End If

                ' When CheckOutputVisiblel fails, bEnabled stays False, so the cell is hidden but
                ' its stored bit is kept, unlike in the outer Else.
                bEnabled = True
            End If
        Else
            ' --- invalid input channel ---
            m_SetData.Events(eidx)(oidx) = False

            ' Only this branch writes to the event data: an output on an unusable event or channel
            ' is switched off.
            bEnabled = False
        End If

        pcs(eidx, oidx).Visible = bEnabled
        Exit Sub
LABEL_ERROR_RETURN:
        ' This routine never raises m_bUpdate, so its handler only reports the row, the column and
        ' the stored bit.
        MsgBox("ERROR:UpdateOutput event index=" & eidx.ToString & _
               ", output index=" & oidx.ToString & _
               ", output=" & m_SetData.Events(eidx)(oidx).ToString)

    End Sub

#End Region

#End Region

End Class
