''' <summary>
''' Lets the user configure twelve control outputs. Each output has a use dropdown (none, power,
''' load bank, channel on) and a second dropdown for a channel or scene, and the choices are written
''' into m_SetData.Couts. The constructor fills the labels and the item arrays. UpdateDisplay
''' refreshes both dropdowns for each index 0 to 11, while the change handlers turn the selected
''' text back into a position in those arrays and store it. ExclusiveControl passes each channel-on
''' output's selected output channel to m_SetData. The handlers and UpdateDisplay do nothing while
''' m_SetData is Nothing.
''' </summary>
Public Class UserControlCout

#Region "Member Data"
    ''' <summary>
    ''' Display texts for the use dropdown; UpdateUse indexes this array by the stored Use value, so
    ''' a text's position equals that value.
    ''' </summary>
    Private m_UseMixerItems() As String
    ''' <summary>
    ''' Sixteen channel texts: slots 0-7 are inputs and 8-15 are outputs, and the slot equals the
    ''' stored Selection in channel-on mode. UpdateSelection overwrites them with configured channel
    ''' names.
    ''' </summary>
    Private m_ChSelectionItems() As String
    ''' <summary>
    ''' Thirty-two scene texts; the slot equals the stored Selection in load-bank mode.
    ''' </summary>
    Private m_BankSelectionItems() As String
#End Region

#Region "Public Methods"
    ' New
    Public Sub New()

        InitializeComponent()
        ' Must follow InitializeComponent, because it writes text into designer-created labels and
        ' builds the arrays every later update reads.
        InitFormControls()

    End Sub

#End Region

#Region "Private Methods: Event handler"
    ' UserControl: Load
    Private Sub UserControlCout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Load can fire before data is assigned; UpdateDisplay runs later once it is.
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        UpdateDisplay()

    End Sub
    ' ComboBox Use : Selected Index Changed
    Private Sub ComboBoxUse_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxUse1.SelectedIndexChanged, ComboBoxUse12.SelectedIndexChanged, ComboBoxUse11.SelectedIndexChanged, ComboBoxUse10.SelectedIndexChanged, ComboBoxUse9.SelectedIndexChanged, ComboBoxUse8.SelectedIndexChanged, ComboBoxUse7.SelectedIndexChanged, ComboBoxUse6.SelectedIndexChanged, ComboBoxUse5.SelectedIndexChanged, ComboBoxUse4.SelectedIndexChanged, ComboBoxUse3.SelectedIndexChanged, ComboBoxUse2.SelectedIndexChanged

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)

        Dim input As Integer
        ' The number taken from the control name is one-based, so subtracting 1 gives the Couts
        ' index.
        Dim index As Integer = GetStringNumber(cmb.Name)
        Dim use_new As Integer
        Dim idx As Integer = index - 1

        ' SelectedIndex is -1 while the list is cleared during a refresh or nothing is chosen;
        ' skipping it avoids storing a bogus use.
        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' Looks the text up in the full array so the stored value is the array position rather
        ' than the combo position.
        use_new = Array.IndexOf(m_UseMixerItems, cmb.SelectedItem) ' real number decrecemented by 1

        ' Refreshes that set SelectedItem to the current value also raise this event; comparing
        ' first leaves the data untouched in that case.
        If m_SetData.Couts(idx).Use <> use_new Then
            m_SetData.Couts(idx).Use = use_new
            m_SetData.Couts(idx).Selection = 0

            ' update selected channel : user_new value is always less than eq. 3
            Select Case m_SetData.Couts(idx).Use

                ' Picks the first input that EnabledInputCh accepts; if inputs 0 and 1 fail and 2
                ' passes, Selection becomes 2. If none pass it stays 8, the first output slot.
                Case enumCOUTUSE.CHON
                    ' should be first item that can be changed to MixerPlay
                    m_SetData.Couts(idx).Selection = 8
                    For input = 0 To 7
                        If m_SetData.EnabledInputCh(input, True, False, True, True) Then
                            m_SetData.Couts(idx).Selection = input + 0
                            Exit For
                        End If
                    Next

                Case enumCOUTUSE.LOADBANK
                    ' Scene 1 is the default bank.
                    m_SetData.Couts(idx).Selection = 0

            End Select
            ' Only the selection dropdown is rebuilt, since its item list depends on the new use.
            UpdateSelection(idx)
        End If
    End Sub
    ' ComboBox Ch&Bank : Selected Index Changed
    Private Sub ComboBoxChBank_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxChBank1.SelectedIndexChanged, ComboBoxChBank2.SelectedIndexChanged, ComboBoxChBank3.SelectedIndexChanged, ComboBoxChBank4.SelectedIndexChanged, ComboBoxChBank5.SelectedIndexChanged, ComboBoxChBank6.SelectedIndexChanged, ComboBoxChBank7.SelectedIndexChanged, ComboBoxChBank8.SelectedIndexChanged, ComboBoxChBank9.SelectedIndexChanged, ComboBoxChBank10.SelectedIndexChanged, ComboBoxChBank11.SelectedIndexChanged, ComboBoxChBank12.SelectedIndexChanged

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)
        Dim index As Integer = GetStringNumber(cmb.Name)
        Dim idx As Integer = index - 1
        Dim chbank_new As Integer

        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' One dropdown serves both modes, so the array searched depends on the current use.
        If m_SetData.Couts(idx).Use = enumCOUTUSE.LOADBANK Then
            chbank_new = Array.IndexOf(m_BankSelectionItems, cmb.SelectedItem)
        Else
            chbank_new = Array.IndexOf(m_ChSelectionItems, cmb.SelectedItem)
        End If

        ' Only a differing value is written, so refresh-triggered events change nothing.
        If m_SetData.Couts(idx).Selection <> chbank_new Then
            ' new channel selected
            m_SetData.Couts(idx).Selection = chbank_new
        End If

    End Sub

#End Region

#Region "Private Methods: functions"
    ' initialize form controls
    Private Sub InitFormControls()

        ' Clamps the control to the screen-size constants and moves it to that edge.
        If Me.Width > SCREEN_WIDTH Then
            Me.Width = SCREEN_WIDTH
            Me.Left = 0
        End If
        If Me.Height > SCREEN_HEIGHT Then
            Me.Height = SCREEN_HEIGHT
            Me.Top = 0
        End If

        ' common label
        Me.LabelUse.Text = My.Resources.key_Parameter
        Me.LabelChBank.Text = My.Resources.key_ChBank

        ' initialize COut array label
        Dim labels() As Label = New Label() {Me.LabelCOut1, Me.LabelCOut2, Me.LabelCOut3, Me.LabelCOut4, Me.LabelCOut5, Me.LabelCOut6, Me.LabelCOut7, Me.LabelCOut8, Me.LabelCOut9, Me.LabelCOut10, Me.LabelCOut11, Me.LabelCOut12}
        Dim idx As Integer
        For idx = 0 To 12 - 1
            ' Labels read the Cout prefix plus 1 through 12.
            labels(idx).Text = My.Resources.Key_Cout & (idx + 1).ToString
        Next

        ' initialize dropdown list items array

        ReDim m_UseMixerItems(3)
        ' Four slots; UpdateUse indexes them directly by Use, so Use must stay within 0-3.
        m_UseMixerItems(0) = My.Resources.key_None
        m_UseMixerItems(1) = My.Resources.key_Power
        m_UseMixerItems(2) = My.Resources.key_LoadBank
        m_UseMixerItems(3) = My.Resources.key_ChOn

        ' Output texts are numbered from 1, e.g. slot 8 becomes Out1.
        ReDim m_ChSelectionItems(15)
        For idx = 0 To 7
            m_ChSelectionItems(idx) = My.Resources.Key_In & (idx + 1).ToString
        Next
        For idx = 8 To 15
            m_ChSelectionItems(idx) = My.Resources.Key_Out & (idx + 1 - 8).ToString
        Next

        ReDim m_BankSelectionItems(31) ' 00-31=SCENE1-32
        For idx = 0 To 31
            m_BankSelectionItems(idx) = My.Resources.key_Scene & (idx + 1).ToString
        Next

    End Sub
    ' Update COut use by index
    Private Sub UpdateUse(ByVal idx As Integer)

        ' Only twelve outputs exist; other indexes are ignored.
        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        ' Any runtime error, such as a Use value outside the item array, jumps to the message box
        ' showing the index and value.
        On Error GoTo ErrHandle

        Dim cmbs() As ComboBox = New ComboBox() {Me.ComboBoxUse1, Me.ComboBoxUse2, Me.ComboBoxUse3, Me.ComboBoxUse4, Me.ComboBoxUse5, Me.ComboBoxUse6, Me.ComboBoxUse7, Me.ComboBoxUse8, Me.ComboBoxUse9, Me.ComboBoxUse10, Me.ComboBoxUse11, Me.ComboBoxUse12}

        Dim isup As Boolean = False

        ' disable second mixer play
        If m_SetData.EnabledCoutCh(idx, True) Then
            ' Only outputs that EnabledCoutCh accepts get items and a visible dropdown; the rest
            ' are hidden by isup staying False.
            SetUseMixerComboBox(idx, cmbs(idx))
            ' Assigning SelectedItem raises the change handler, which finds the same Use and
            ' stores nothing.
            cmbs(idx).SelectedItem = m_UseMixerItems(m_SetData.Couts(idx).Use)
            isup = True
        End If

        ' Hides the dropdown for disabled outputs.
        cmbs(idx).Visible = isup

        Exit Sub

ErrHandle:
        MsgBox("ERROR:UpdateUse cout index=" & idx.ToString & ", use=" & m_SetData.Couts(idx).Use.ToString)

    End Sub
    ' Update Select
    Private Sub UpdateSelection(ByVal idx As Integer)

        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        ' Errors such as an out-of-range Selection land in the message box below.
        On Error GoTo ErrHandle

        Dim cmbs() As ComboBox = New ComboBox() {Me.ComboBoxChBank1, Me.ComboBoxChBank2, Me.ComboBoxChBank3, Me.ComboBoxChBank4, Me.ComboBoxChBank5, Me.ComboBoxChBank6, Me.ComboBoxChBank7, Me.ComboBoxChBank8, Me.ComboBoxChBank9, Me.ComboBoxChBank10, Me.ComboBoxChBank11, Me.ComboBoxChBank12}
        Dim input As Integer

        Dim isup As Boolean = False

        ' disable second mixer play
        If m_SetData.EnabledCoutCh(idx, True) Then
            ' Uses other than load bank and channel on leave isup False, which hides the second
            ' dropdown.
            Select Case (m_SetData.Couts(idx).Use)

                Case enumCOUTUSE.LOADBANK
                    ' Load Bank
                    SetBankSelectionComboBox(idx, cmbs(idx))
                    ' Selection is the scene slot 0-31.
                    cmbs(idx).SelectedItem = m_BankSelectionItems(m_SetData.Couts(idx).Selection)
                    isup = True

                Case enumCOUTUSE.CHON
                    ' Mixer/Play
                    For input = 0 To 7
                        ' Names are refreshed on every update so renamed channels appear; blank
                        ' names fall back to In or Out numbering.
                        If Not String.IsNullOrEmpty(m_SetData.Inputs.Name(input).ToString) Then
                            m_ChSelectionItems(0 + input) = m_SetData.Inputs.Name(input).ToString
                        Else
                            m_ChSelectionItems(0 + input) = My.Resources.Key_In & (input + 1).ToString
                        End If
                    Next
                    For input = 0 To 7
                        If Not String.IsNullOrEmpty(m_SetData.Outputs.Name(input).ToString) Then
                            m_ChSelectionItems(8 + input) = m_SetData.Outputs.Name(input).ToString
                        Else
                            m_ChSelectionItems(8 + input) = My.Resources.Key_Out & (input + 1).ToString
                        End If
                    Next
                    ' The dropdown lists only enabled channels, so its positions differ from array
                    ' slots. For this reason selection is by text here and by IndexOf in the
                    ' handler.
                    SetChSelectionComboBox(idx, cmbs(idx))
                    cmbs(idx).SelectedItem = m_ChSelectionItems(m_SetData.Couts(idx).Selection)
                    isup = True

            End Select
        End If
        cmbs(idx).Visible = isup

        Exit Sub

ErrHandle:
        MsgBox("ERROR:UpdateSelection cout index=" & idx.ToString & ", ch/bank selection=" & m_SetData.Couts(idx).Selection.ToString)

    End Sub
    ' set use mixer combo box items
    Private Sub SetUseMixerComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)

        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        ' BeginUpdate and EndUpdate suppress redrawing while the list is rebuilt.
        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_UseMixerItems)
            .EndUpdate()
        End With

    End Sub
    ' set Ch or Bank selection of MixerPlay combo box items
    Private Sub SetChSelectionComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)

        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        Dim i As Integer

        With cmb
            .BeginUpdate()
            .Items.Clear()

            For i = 0 To 7
                ' Subtracting the slot base turns an array slot into a channel number, e.g. slot
                ' 10 becomes output 2 counting from zero.
                If m_SetData.EnabledInputCh(i - 0, True, False, True, True) Then
                    .Items.Add(m_ChSelectionItems(i))
                End If
            Next
            For i = 8 To 15
                If m_SetData.EnabledOutputCh(i - 8, True) Then
                    .Items.Add(m_ChSelectionItems(i))
                End If
            Next
            .EndUpdate()

        End With

    End Sub
    ' set Bank selection of LoadBank combo box items
    Private Sub SetBankSelectionComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)

        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            ' All thirty-two scenes are always offered.
            .Items.AddRange(m_BankSelectionItems)
            .EndUpdate()
        End With

    End Sub
#End Region

#Region "Public Methods: functions"
    ' update display
    Public Sub UpdateDisplay()

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        ' Makes the heading and its picture visible, since they label the selection column for
        ' every output.
        LabelChBank.Visible = True
        PictureBoxChBank.Visible = True

        Dim i As Integer
        For i = 0 To 11
            ' UpdateUse runs before UpdateSelection for each output, so the use dropdown is set
            ' before the dropdown that depends on it.
            UpdateUse(i)
            UpdateSelection(i)
        Next

    End Sub
    ' To show second Mixer play
    Public Sub ExclusiveControl()
        Dim i As Integer
        Dim chsel As Integer ' selected cin/cout
        For i = 0 To 11

            If (m_SetData.EnabledCoutCh(i, True)) Then
                Select Case (m_SetData.Couts(i).Use)
                    Case enumCOUTUSE.CHON
                        chsel = m_SetData.Couts(i).Selection
                        ' Only output slots 8-15 qualify; a Selection of 11 passes output 3.
                        If chsel >= 8 AndAlso chsel <= 15 Then
                            ExclusiveControlOutput(m_SetData.Couts(i).Selection - 8)
                        End If
                End Select

            End If
        Next

    End Sub
    '   Exclusive control output
    Private Sub ExclusiveControlOutput(ByVal outidx As Integer)

        ' Output numbers outside 0-7 are ignored.
        If outidx < 0 Or outidx > 7 Then
            Exit Sub
        End If

        ' m_SetData performs the exclusive handling for that output number.
        m_SetData.ExclusiveControlOutInputMonitorOut(outidx)

    End Sub

#End Region

End Class
