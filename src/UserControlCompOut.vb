' Shows and edits a compressor ratio for each of eight outputs, and each output has a panel, a
' name label and a ratio combo box. UpdateDisplay refreshes all eight outputs from m_SetData
' through UpdateName and UpdateRatio, then restores or clears the selected channel. Choosing an
' item in a combo box writes Compressor.Depth back into m_SetData, copies it to the next output
' when that output is stereo-linked, and selects the channel. Clicks on panels or channel labels
' only select. The selection is kept in SelectChNo, which is 1-based with values below 1 meaning
' none, and is mirrored on the UserControlFishBoneMix instance obtained from ClassWindowManager.
Imports System.Windows.Forms
Public Class UserControlCompOut
    ''' <summary>
    ''' Six display strings indexed by compressor depth: 0 is the Off text and 1 to 5 are the preset
    ''' names, used both to fill the combo boxes and to map a chosen item back to a depth.
    ''' </summary>
    Private m_RatioItems() As String
    ''' <summary>
    ''' Starts at -1, and UpdateDisplay treats any value below 1 as no channel selected.
    ''' </summary>
    Private m_SelectChNo As Integer = -1

    Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitFormControls()

    End Sub

    Private Sub UserControlCompOut_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Nothing is drawn on load while m_SetData is Nothing, and UpdateDisplay can be called
        ' again later.
        If (m_SetData Is Nothing) Then
            Return
        End If
        UpdateDisplay()
    End Sub

    Private Sub ComboBoxRatio_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ComboBoxRatio8.SelectedIndexChanged, ComboBoxRatio7.SelectedIndexChanged, ComboBoxRatio6.SelectedIndexChanged, ComboBoxRatio5.SelectedIndexChanged, _
        ComboBoxRatio4.SelectedIndexChanged, ComboBoxRatio3.SelectedIndexChanged, ComboBoxRatio2.SelectedIndexChanged, ComboBoxRatio1.SelectedIndexChanged
        If (m_SetData Is Nothing) Then
            Return
        End If

        Dim box As ComboBox = CType(sender, ComboBox)

        ' Control names carry a 1-based channel number, and the output index is one less, so
        ' ComboBoxRatio3 maps to output index 2.
        Dim StringOutputNo As Integer = GetStringNumber(box.Name)
        Dim OutputIndex As Integer = StringOutputNo - 1

        ' Clearing the items in SetRatioComboBox can raise this event with no selection, and
        ' returning here keeps that from being treated as a depth.
        If (box.SelectedIndex < 0) Then
            Return
        End If

        Dim Ratio As Integer

        ' The depth is the item's position in m_RatioItems, not in the reversed combo list: the
        ' top entry (combo index 0, m_RatioItems(5)) gives depth 5, and the bottom entry, Off,
        ' gives 0.
        Ratio = Array.IndexOf(m_RatioItems, box.SelectedItem)

        ' UpdateRatio sets SelectedItem in code, which re-enters this handler, and this equality
        ' check stops that from writing data or changing the selection again.
        If (m_SetData.Outputs.Item(OutputIndex).Compressor.Depth <> Ratio) Then
            m_SetData.Outputs.Item(OutputIndex).Compressor.Depth = Ratio
            ' A linked output pushes the same depth to the output at the next index and refreshes
            ' that output's box.
            If (m_SetData.Outputs.StereoLink(OutputIndex) = True) Then
                m_SetData.Outputs.Item(OutputIndex + 1).Compressor.Depth = Ratio
                UpdateRatio(OutputIndex + 1)
            End If
            UpdateSelectCh(StringOutputNo)
        End If
    End Sub

    Private Sub PanelComp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        PanelComp8.Click, PanelComp7.Click, PanelComp6.Click, PanelComp5.Click, PanelComp4.Click, _
        PanelComp3.Click, PanelComp2.Click, PanelComp1.Click
        If (m_SetData Is Nothing) Then
            Return
        End If

        Dim panel As Panel = CType(sender, Panel)
        Dim StringOutputNo As Integer = GetStringNumber(panel.Name)
        Dim OutputIndex As Integer = StringOutputNo - 1

        ' Disabled outputs ignore clicks, so a masked channel cannot become the selected one.
        If (m_SetData.EnabledOutputCh(OutputIndex)) Then
            UpdateSelectCh(StringOutputNo)
        End If
    End Sub

    Private Sub LabelCh1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        LabelCh8.Click, LabelCh7.Click, LabelCh6.Click, LabelCh5.Click, LabelCh4.Click, _
        LabelCh3.Click, LabelCh2.Click, LabelCh1.Click
        If (m_SetData Is Nothing) Then
            Return
        End If

        Dim box As Label = CType(sender, Label)

        Dim StringOutputNo As Integer = GetStringNumber(box.Name)
        Dim OutputIndex As Integer = StringOutputNo - 1

        If (m_SetData.EnabledOutputCh(OutputIndex)) Then
            UpdateSelectCh(StringOutputNo)
        End If
    End Sub

    Private Sub InitFormControls()
        Dim LabelCh() As Label = {LabelCh1, LabelCh2, LabelCh3, LabelCh4, LabelCh5, LabelCh6, LabelCh7, LabelCh8}
        Dim LabelRatio() As Label = {LabelRatio1, LabelRatio2, LabelRatio3, LabelRatio4, LabelRatio5, LabelRatio6, LabelRatio7, LabelRatio8}
        Dim PresetLevel() As String = {My.Resources.key_Compressor1, My.Resources.key_Compressor2, My.Resources.key_Compressor3, _
                                       My.Resources.key_Compressor4, My.Resources.key_Compressor5}
        Dim i As Integer

        Me.Text = My.Resources.key_TitleComp

        ' All eight ratio labels get the same presets caption.
        For i = LBound(LabelRatio) To UBound(LabelRatio)
            LabelRatio(i).Text = My.Resources.key_Presets
        Next

        For i = 0 To 7
            LabelCh(i).Text = My.Resources.key_Ch & (i + 1).ToString
        Next

        ' ReDim with an upper bound of 5 gives six slots, 0 through 5, one per depth.
        ReDim m_RatioItems(5)
        m_RatioItems(0) = My.Resources.key_Off
        For i = 1 To 5
            m_RatioItems(i) = PresetLevel(i - 1)
        Next


    End Sub

    Private Sub UpdateName(ByVal idx As Integer)
        If ((idx < 0) Or (idx > 7)) Then
            Return
        End If

        ' Any runtime error below jumps to L0 and is reported in a message box instead of reaching
        ' the caller.
        On Error GoTo L0

        Dim PanelComp() As Panel = {PanelComp1, PanelComp2, PanelComp3, PanelComp4, PanelComp5, PanelComp6, PanelComp7, PanelComp8}
        Dim LabelName() As Label = {LabelName1, LabelName2, LabelName3, LabelName4, LabelName5, LabelName6, LabelName7, LabelName8}

        Dim bEnabled As Boolean

        bEnabled = False
        If (m_SetData.EnabledOutputCh(idx)) Then
            PanelComp(idx).BackgroundImage = My.Resources.VoxPanel
            ' A label treats a single ampersand as an access-key marker, so each one is doubled to
            ' show literally: a name "A&B" becomes "A&&B".
            If (m_SetData.Outputs.Name(idx).Contains("&")) Then
                LabelName(idx).Text = ""
                Dim i As Integer

                For i = 0 To m_SetData.Outputs.Name(idx).Length - 1
                    If (CStr(m_SetData.Outputs.Name(idx)(i)) = "&") Then
                        LabelName(idx).Text = LabelName(idx).Text & CStr(m_SetData.Outputs.Name(idx)(i)) & "&"
                    Else
                        LabelName(idx).Text = LabelName(idx).Text & CStr(m_SetData.Outputs.Name(idx)(i))
                    End If
                Next
            Else
                LabelName(idx).Text = m_SetData.Outputs.Name(idx)
            End If
            bEnabled = True
        Else
            PanelComp(idx).BackgroundImage = My.Resources.VoxPanelMask
        End If

        ' The name label is hidden for disabled outputs, whose panel shows the mask image instead.
        LabelName(idx).Visible = bEnabled

        Exit Sub
L0:
        MsgBox("ERROR:UpdateName output index=" & idx.ToString & ", presets=" & m_SetData.Outputs.Name(idx))
    End Sub

    Private Sub UpdateRatio(ByVal idx As Integer)
        If ((idx < 0) Or (idx > 7)) Then
            Return
        End If

        On Error GoTo L0

        Dim ComboBoxRatio() As ComboBox = {ComboBoxRatio1, ComboBoxRatio2, ComboBoxRatio3, ComboBoxRatio4, ComboBoxRatio5, ComboBoxRatio6, ComboBoxRatio7, ComboBoxRatio8}
        Dim LabelRatio() As Label = {LabelRatio1, LabelRatio2, LabelRatio3, LabelRatio4, LabelRatio5, LabelRatio6, LabelRatio7, LabelRatio8}

        Dim bEnabled As Boolean
        Dim bCbEnable As Boolean

        bEnabled = False
        bCbEnable = True
        If (m_SetData.EnabledOutputCh(idx)) Then
            SetRatioComboBox(idx, ComboBoxRatio(idx))
            ' The stored depth indexes m_RatioItems directly, so a depth outside 0 to 5 raises an
            ' error that is handled at L0.
            ComboBoxRatio(idx).SelectedItem = m_RatioItems(m_SetData.Outputs.Item(idx).Compressor.Depth)
            bEnabled = True
            ' For an odd index with stereo link on, the box stays visible but disabled, and its
            ' value follows the preceding output through the change handler.
            If ((idx Mod 2) <> 0) And (m_SetData.Outputs.StereoLink(idx) = True) Then
                bCbEnable = False
            End If
        End If

        ComboBoxRatio(idx).Visible = bEnabled
        ComboBoxRatio(idx).Enabled = bCbEnable
        LabelRatio(idx).Visible = bEnabled

        Exit Sub
L0:
        MsgBox("ERROR:UpdateRatio output index=" & idx.ToString & ", presets=" & m_SetData.Outputs.Item(idx).Compressor.Depth)
    End Sub


    ''' <summary>
    ''' Rebuilds the list on every refresh in reverse order, highest preset first and Off last, with
    ''' BeginUpdate and EndUpdate suppressing repaints during the rebuild.
    ''' </summary>
    Private Sub SetRatioComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        If ((idx < 0) Or (idx > 7)) Then
            Return
        End If
        With cmb
            Dim i As Integer

            .BeginUpdate()
            .Items.Clear()
            For i = 5 To 0 Step -1
                .Items.Add(m_RatioItems(i))
            Next
            .EndUpdate()
        End With
    End Sub

    Private Sub UpdateSelectCh(ByVal chNo As Integer)
        Dim ButtonOutComp() As Button
        Dim fishBoneMix As UserControlFishBoneMix = Nothing
        Dim bRet As Boolean = False
        bRet = ClassWindowManager.GetInstance.GetUserControl("UserControlFishBoneMix", 1, fishBoneMix)

        ButtonOutComp = _
            New Button() {fishBoneMix.ButtonOutComp1, fishBoneMix.ButtonOutComp2, fishBoneMix.ButtonOutComp3, fishBoneMix.ButtonOutComp4, _
                            fishBoneMix.ButtonOutComp5, fishBoneMix.ButtonOutComp6, fishBoneMix.ButtonOutComp7, fishBoneMix.ButtonOutComp8}

        ' Nothing happens when chNo is already selected, so repeated clicks neither reset
        ' highlights nor notify the mix control.
        If (Me.SelectChNo <> chNo) Then
            Dim OldChNo As Integer

            OldChNo = Me.SelectChNo
            Me.SelectChNo = chNo
            ' The old highlight is cleared before the new one is set, and because chNo is 1-based,
            ' chNo 3 picks ButtonOutComp3 at array index 2.
            ResetCh("UserControlCompOut", "PanelComp", OldChNo)
            SelectCh("UserControlCompOut", "PanelComp", chNo, True)
            fishBoneMix.UpdateDispSelect(ButtonOutComp(chNo - 1))
        End If
    End Sub

    Public Sub UpdateDisplay()
        If (m_SetData Is Nothing) Then
            Return
        End If
        Dim fishBoneMix As UserControlFishBoneMix = Nothing
        Dim bRet As Boolean = False
        Dim i As Integer

        For i = 0 To 7
            UpdateName(i)
            UpdateRatio(i)
        Next
        ' A selection is restored only for a channel that is still enabled, and otherwise
        ' SelectChNo drops to 0 and the mix control is told to show no selection.
        If (SelectChNo > 0) Then
            If (m_SetData.EnabledOutputCh(SelectChNo - 1) = True) Then
                SelectCh("UserControlCompOut", "PanelComp", SelectChNo, True)
            Else
                SelectChNo = 0
                bRet = ClassWindowManager.GetInstance.GetUserControl("UserControlFishBoneMix", 1, fishBoneMix)
                If bRet Then
                    fishBoneMix.UpdateDispNoSelect()
                End If
            End If
        End If
    End Sub

    '----------------------------------------------
    Public Property SelectChNo() As Integer
        Get
            Return m_SelectChNo
        End Get
        Set(ByVal Value As Integer)
            m_SelectChNo = Value
        End Set
    End Property


End Class
