''' <summary>
''' Edits the remote-port settings in m_SetData and shows them. Each port has a type, a volume
''' target and a valid-for setting, plus a block of ZM-IN rows that each have a use, a selection and
''' a step. The constructor builds string tables indexed by the stored enum values. UpdateDisplay,
''' reached through UpdateDisplayDirect, refills every combo from m_SetData while m_UpdateFlag is
''' raised. The SelectedIndexChanged handlers turn the picked string back into a value with
''' Array.IndexOf, write it into m_SetData, apply the exclusive-control rules and redraw only the
''' parts that changed. m_SetData must be set before any of this runs.
''' </summary>
Public Class UserControlRemote
    ''' <summary>
    ''' Display strings, each indexed by the value it stands for. Handlers map a picked string back
    ''' to its value with Array.IndexOf, which returns the first match. Two equal strings in one
    ''' array therefore both resolve to the lower index.
    ''' </summary>
    Private m_RemoteUseItems() As String
    Private m_RemoteVolumeItems() As String
    Private m_RemoteValidForItems() As String
    Private m_ZminUseMatrixItems() As String
    Private m_ZminUseMixerItems() As String
    Private m_ZminChSelectionItems() As String
    Private m_ZminBankSelectionItems() As String
    Private m_ZminStepItems() As String
    Private m_ZminBusyInItems() As String
    ''' <summary>
    ''' Raised by UpdateDisplay while it refills the combos. Handlers that test it return at once,
    ''' so selections made by code are not written back into m_SetData and do not start nested
    ''' redraws.
    ''' </summary>
    Private m_UpdateFlag As Boolean = False
    ' This panel's names for ModuleCommon's counts and enums.
    Private Const gInNum As Integer = CH_IN_MAX
    Private Const gOutNum As Integer = CH_OUT_MAX
    Private Const gMaxSceneNum As Integer = SCENE_MAX
    ''' <summary>
    ''' Upper bound for every ridx guard in the Update and Set methods.
    ''' </summary>
    Private m_RemoteNum As Integer = REMOTE_MAX
    ' ZM-IN rows per port (the ZM9001 has the most) and ZM-IN channels over both ports.
    Private m_ZminChMaxNum As Integer = ZM_IN_ZM9001_MAX
    Private m_ZminChNum As Integer = ZM_IN_MAX
    Private Enum eRemoteUse
        eRu_None = enumREMOTEUSE.OFF
        eRu_VolumeInput = enumREMOTEUSE.REMOTEVOLUME
        eRu_9001 = enumREMOTEUSE.ZM9001
        eRu_9002 = enumREMOTEUSE.ZM9002
        ''' <summary>
        ''' eRu_Num sizes m_RemoteUseItems so that each type value has a slot.
        ''' </summary>
        eRu_Num = enumREMOTEUSE.MAX
    End Enum
    ''' <summary>
    ''' One Volume value covers both inputs and outputs as two ranges. Subtracting eRv_Input1 or
    ''' eRv_Output1 gives the 0-based channel passed to EnabledInputCh, EnabledOutputCh and the
    ''' exclusive-control calls.
    ''' </summary>
    Private Enum eRemoteVolume
        eRv_Input1 = enumINOUT.IN1
        eRv_Input8 = enumINOUT.IN8
        eRv_Output1 = enumINOUT.OUT1
        eRv_Output8 = enumINOUT.OUT8
        eRv_Num = enumINOUT.MAX
    End Enum
    Private Enum eValidFor
        eVf_All = enumREMOTEVALIDFOR.ALL
        eVf_BgmOnly = enumREMOTEVALIDFOR.BGM
        eVf_Num = enumREMOTEVALIDFOR.MAX
    End Enum
    ' Use 0 of a ZM-IN is its paging trigger (Selection then holds the busy input), so "none"
    ' and "paging" are one value; the designer's list reads NONE, LOAD BANK, VOLUME UP, VOLUME DOWN.
    Private Enum eZminUseMatrix
        eZm_Paging = enumCINUSE_MATRIX.NONE
        eZm_MicVolumeUp = enumCINUSE_MATRIX.VOLUMEUP
        eZm_MicVolumeDown = enumCINUSE_MATRIX.VOLUMEDOWN
        eZm_Mute = enumCINUSE_MATRIX.MUTE
        eZm_Power = enumCINUSE_MATRIX.POWER
        eZm_EmergencyMute = enumCINUSE_MATRIX.EMERGENCYMUTE
        eZm_BgmEnd = enumCINUSE_MATRIX.BGMEND
        eZm_Num = enumCINUSE_MATRIX.MAX
    End Enum
    Private Enum eZminUseMixer
        eZu_None = enumCINUSE_MIXER.NONE
        eZu_Paging = enumCINUSE_MIXER.NONE
        eZu_LoadBank = enumCINUSE_MIXER.LOADBANK
        eZu_VolumeUpDown = enumCINUSE_MIXER.VOLUMEUP
        ''' <summary>
        ''' eZu_Mute carries VOLUMEDOWN and is labelled key_VolumeDown. Throughout this class it is
        ''' paired with eZu_VolumeUpDown as one of the two uses that take a channel selection and a
        ''' step.
        ''' </summary>
        eZu_Mute = enumCINUSE_MIXER.VOLUMEDOWN
        eZu_ChOnoff = enumCINUSE_MIXER.CHON
        eZu_ChMute = enumCINUSE_MIXER.CHMUTE
        eZu_EmergencyMute = enumCINUSE_MIXER.EMERGENCYMUTE
        eZu_Power = enumCINUSE_MIXER.POWER
        eZu_Num = enumCINUSE_MIXER.MAX
    End Enum
    ' Channel selections are 0..7 for inputs and 8..15 for outputs, as for the C-IN.
    Private Enum eZminSelection
        eZs_None = enumINPUT.NONE
        eZs_CIn1 = enumINOUT.IN1
        eZs_CIn8 = enumINOUT.IN8
        eZs_COut1 = enumINOUT.OUT1
        eZs_COut8 = enumINOUT.OUT8
    End Enum
    Private Enum eZminBankSelection
        eZbs_Scene1 = enumSCENE.NO1
        ''' <summary>
        ''' Bank values start at eZbs_Scene1, and eZbs_Num sizes the scene list.
        ''' </summary>
        eZbs_Num = SCENE_MAX
    End Enum
    Private Enum eZminStep
        ''' <summary>
        ''' Number of step entries; entry i stands for 0.5 + 0.5 * i dB.
        ''' </summary>
        eZs_Num = enumCINSTEP.MAX
    End Enum
    Private Enum eZminBusyIn
        ''' <summary>
        ''' Off, then one value per C-IN. The ChBank handler reaches the C-IN for a busy-input value
        ''' as Cins(value - 1).
        ''' </summary>
        eZb_Off = enumBUSYIN.OFF
        eZb_CIn1 = enumBUSYIN.CIN1
        eZb_CIn12 = enumBUSYIN.CIN12
    End Enum
    Private Enum eSubMode
        ''' <summary>
        ''' Compared with m_SetData.SubMode to decide whether BGM END is offered in matrix mode.
        ''' </summary>
        eSu_Off = enumSUBMODE.NORMAL
    End Enum
    '-----------------------------------------------------------------------------------
    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Runs after InitializeComponent because it writes texts into the designer's labels and
        ' builds the string tables that every later Set call reads.
        InitFormControls()
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub UserControlRemote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Form Initialize

        If (m_SetData Is Nothing) Then : Exit Sub : End If
    End Sub
    '-----------------------------------------------------------------------------------
    'Remote Control
    '-----------------------------------------------------------------------------------
    Private Sub ComboBoxType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxType2.SelectedIndexChanged, ComboBoxType1.SelectedIndexChanged
        ' Handles both type combos. The number taken from the combo's name picks the port, so
        ' ComboBoxType1 gives rch 0 and ComboBoxType2 gives rch 1.
        If (m_SetData Is Nothing) Then : Exit Sub : End If

        If (m_UpdateFlag) Then : Exit Sub : End If

        Dim cmb As ComboBox = CType(sender, ComboBox)

        Dim sp_ch As Integer
        Dim out_ch As Integer
        Dim value As Integer

        Dim num As Integer = GetStringNumber(cmb.Name)
        Dim rch As Integer = num - 1

        If (cmb.SelectedIndex < 0) Then : Exit Sub : End If

        ' SelectedItem is looked up in the full table rather than read as SelectedIndex, so the
        ' stored value is the enum value and not a list position.
        value = Array.IndexOf(m_RemoteUseItems, cmb.SelectedItem)
        ' Nothing happens when the same type is picked again, so an unchanged pick keeps its
        ' current volume target.
        If (m_SetData.Remotes(rch).Use <> value) Then
            m_SetData.Remotes(rch).Use = value
            If (m_SetData.Remotes(rch).Use = eRemoteUse.eRu_VolumeInput Or _
                m_SetData.Remotes(rch).Use = eRemoteUse.eRu_9002) Then
                ' A new volume-capable type first targets the output matching the port: rch 1
                ' gives eRv_Output1 + 1, which is output 2.
                m_SetData.Remotes(rch).Volume = eRemoteVolume.eRv_Output1 + rch
                m_SetData.Remotes(rch).ValidFor = eValidFor.eVf_All
                ' If that output is disabled, the first enabled input is taken instead.
                If (m_SetData.EnabledOutputCh(m_SetData.Remotes(rch).Volume - eRemoteVolume.eRv_Output1, True) = False) Then
                    For sp_ch = 0 To gInNum - 1
                        If (m_SetData.EnabledInputCh(sp_ch, True, False, True, True) = True) Then
                            m_SetData.Remotes(rch).Volume = sp_ch + eRemoteVolume.eRv_Input1
                            Exit For
                        End If
                    Next
                    ' When no input matched, the For loop ran to its end, leaving sp_ch = gInNum.
                    ' The port then falls back to no use.
                    If (sp_ch > gInNum - 1) Then
                        m_SetData.Remotes(rch).Use = eRemoteUse.eRu_None
                    End If
                End If
            End If
            ' Runs once Use and Volume are final, and before the exclusive-control calls that
            ' follow read them.
            m_SetData.DevelopRemoteSetModule()

            ' The chosen target claims its channel for this port through the In or Out
            ' exclusive-control call, picked by which range Volume falls in.
            Select Case (m_SetData.Remotes(rch).Use)
                Case eRemoteUse.eRu_VolumeInput, eRemoteUse.eRu_9002
                    Select Case (m_SetData.Remotes(rch).Volume)
                        Case eRemoteVolume.eRv_Input1 To eRemoteVolume.eRv_Input8
                            out_ch = m_SetData.Remotes(rch).Volume - eRemoteVolume.eRv_Input1
                            m_SetData.ExclusiveControlInRemoteVolume(rch, out_ch)
                        Case eRemoteVolume.eRv_Output1 To eRemoteVolume.eRv_Output8
                            out_ch = m_SetData.Remotes(rch).Volume - eRemoteVolume.eRv_Output1
                            m_SetData.ExclusiveControlOutRemoteVolume(rch, out_ch)
                    End Select
            End Select
            ' Full redraw, since a type change alters which volume controls and ZM-IN rows are
            ' visible.
            UpdateDisplay()
        End If
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub ComboBoxVolume_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxVolume1.SelectedIndexChanged, ComboBoxVolume2.SelectedIndexChanged
        If (m_SetData Is Nothing) Then : Exit Sub : End If

        If (m_UpdateFlag) Then : Exit Sub : End If

        Dim cmb As ComboBox = CType(sender, ComboBox)

        Dim rch As Integer
        Dim value As Integer
        Dim out_ch As Integer
        Dim excl_fl As Boolean

        Dim num As Integer = GetStringNumber(cmb.Name)
        rch = num - 1

        excl_fl = False

        If (cmb.SelectedIndex < 0) Then : Exit Sub : End If

        ' The table is the one UpdateRemoteVolume last filled with channel names, so the pick must
        ' be mapped back before that table is rebuilt.
        value = Array.IndexOf(m_RemoteVolumeItems, cmb.SelectedItem)
        If (m_SetData.Remotes(rch).Volume <> value) Then
            m_SetData.Remotes(rch).Volume = value
            ' Any new target resets valid-for to ALL.
            m_SetData.Remotes(rch).ValidFor = eValidFor.eVf_All
            Select Case (m_SetData.Remotes(rch).Volume)
                Case eRemoteVolume.eRv_Input1 To eRemoteVolume.eRv_Input8
                    out_ch = m_SetData.Remotes(rch).Volume - eRemoteVolume.eRv_Input1
                    If (m_SetData.ExclusiveControlInRemoteVolume(rch, out_ch) = True) Then
                        excl_fl = True
                    End If
                Case eRemoteVolume.eRv_Output1 To eRemoteVolume.eRv_Output8
                    out_ch = m_SetData.Remotes(rch).Volume - eRemoteVolume.eRv_Output1
                    If (m_SetData.ExclusiveControlOutRemoteVolume(rch, out_ch) = True) Then
                        excl_fl = True
                    End If
            End Select
            ' Redraws only when the exclusive-control call returned True; otherwise the combo
            ' already shows the pick.
            If (excl_fl) Then
                UpdateDisplay()
            End If
        End If
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub ComboBoxValidFor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxValidFor1.SelectedIndexChanged, ComboBoxValidFor2.SelectedIndexChanged
        Dim cmb As ComboBox = CType(sender, ComboBox)

        Dim rch As Integer
        Dim value As Integer

        Dim num As Integer = GetStringNumber(cmb.Name)
        rch = num - 1

        If (cmb.SelectedIndex < 0) Then : Exit Sub : End If
        If (m_UpdateFlag) Then : Exit Sub : End If

        ' Stored only when it differs. No redraw follows, because no other control on this panel
        ' depends on valid-for.
        value = Array.IndexOf(m_RemoteValidForItems, cmb.SelectedItem)
        If (m_SetData.Remotes(rch).ValidFor <> value) Then
            m_SetData.Remotes(rch).ValidFor = value
        End If
    End Sub
    '-----------------------------------------------------------------------------------
    'Zmin
    '-----------------------------------------------------------------------------------
    Private Sub ComboBoxZmInUse_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxZmInUse11.SelectedIndexChanged, ComboBoxZmInUse12.SelectedIndexChanged, ComboBoxZmInUse13.SelectedIndexChanged, ComboBoxZmInUse14.SelectedIndexChanged, ComboBoxZmInUse15.SelectedIndexChanged, ComboBoxZmInUse16.SelectedIndexChanged, ComboBoxZmInUse21.SelectedIndexChanged, ComboBoxZmInUse22.SelectedIndexChanged, ComboBoxZmInUse23.SelectedIndexChanged, ComboBoxZmInUse24.SelectedIndexChanged, ComboBoxZmInUse25.SelectedIndexChanged, ComboBoxZmInUse26.SelectedIndexChanged
        If (m_SetData Is Nothing) Then : Exit Sub : End If

        Dim cmb As ComboBox = CType(sender, ComboBox)

        Dim sp_ch As Integer
        Dim rch As Integer
        Dim zch As Integer
        Dim value As Integer

        Dim num As Integer = GetStringNumber(cmb.Name)
        ' The name ends in port digit then row digit. A number of 23 gives rch = 23 \ 10 - 1 = 1
        ' and zch = 23 Mod 10 - 1 = 2.
        rch = (num \ 10) - 1
        zch = (num Mod 10) - 1
        Dim zidx As Integer = m_SetData.RemoteSetZminChIndex(rch) + zch

        If (cmb.SelectedIndex < 0) Then : Exit Sub : End If
        If (m_UpdateFlag) Then : Exit Sub : End If

        ' Indexed against the mixer table even in matrix mode.
        value = Array.IndexOf(m_ZminUseMixerItems, cmb.SelectedItem)
        If (m_SetData.Remotes.ZmCins(zidx).Use <> value) Then
            ' Leaving busy-input use releases the C-IN held in Selection, taking Selection - 1 as
            ' its Cins index.
            If (m_SetData.Remotes.ZmCins(zidx).Use = eZminUseMixer.eZu_None) Then
                If (m_SetData.Remotes.ZmCins(zidx).Selection <> eZminSelection.eZs_None) Then
                    m_SetData.Cins(m_SetData.Remotes.ZmCins(zidx).Selection - 1).Use = eZminUseMixer.eZu_None
                End If
            End If
            ' A new use invalidates both the old selection and the old step, so both are reset
            ' before the defaults below are filled in.
            m_SetData.Remotes.ZmCins(zidx).Use = value
            m_SetData.Remotes.ZmCins(zidx).Selection = eZminSelection.eZs_None
            m_SetData.Remotes.ZmCins(zidx).VolStep = 0

            Select Case (m_SetData.Remotes.ZmCins(zidx).Use)
                ' Volume uses default to the first enabled input channel, else to output 1.
                Case eZminUseMixer.eZu_VolumeUpDown, eZminUseMixer.eZu_Mute
                    m_SetData.Remotes.ZmCins(zidx).Selection = eZminSelection.eZs_COut1
                    For sp_ch = eZminSelection.eZs_CIn1 To eZminSelection.eZs_CIn8
                        If (m_SetData.EnabledInputCh(sp_ch, True, False, True, True) = True) Then
                            m_SetData.Remotes.ZmCins(zidx).Selection = sp_ch
                            Exit For
                        End If
                    Next
                Case eZminUseMixer.eZu_LoadBank
                    ' Load bank starts at scene 1.
                    m_SetData.Remotes.ZmCins(zidx).Selection = eZminBankSelection.eZbs_Scene1
                Case eZminUseMixer.eZu_None
                    ' Busy-input use starts with no C-IN claimed.
                    m_SetData.Remotes.ZmCins(zidx).Selection = eZminBusyIn.eZb_Off
            End Select
            ' Every use other than none or paging goes through the trigger exclusive check for
            ' this zidx, with -1 as its first argument.
            If (m_SetData.Remotes.ZmCins(zidx).Use <> eZminUseMixer.eZu_None) Then
                m_SetData.ExclusiveControlZminEventTrigger(-1, zidx)
            End If
            ' Redraws only this row's three combos.
            UpdateZminUse(rch, zch)
            UpdateZminSelection(rch, zch)
            UpdateZminStep(rch, zch)
        End If
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub ComboBoxZmInChBank_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxZmInChBank21.SelectedIndexChanged, ComboBoxZmInChBank22.SelectedIndexChanged, ComboBoxZmInChBank23.SelectedIndexChanged, ComboBoxZmInChBank24.SelectedIndexChanged, ComboBoxZmInChBank25.SelectedIndexChanged, ComboBoxZmInChBank26.SelectedIndexChanged, ComboBoxZmInChBank11.SelectedIndexChanged, ComboBoxZmInChBank12.SelectedIndexChanged, ComboBoxZmInChBank13.SelectedIndexChanged, ComboBoxZmInChBank14.SelectedIndexChanged, ComboBoxZmInChBank15.SelectedIndexChanged, ComboBoxZmInChBank16.SelectedIndexChanged
        If (m_SetData Is Nothing) Then : Exit Sub : End If
        If (m_UpdateFlag) Then : Exit Sub : End If

        Dim cmb As ComboBox = CType(sender, ComboBox)

        Dim rch As Integer
        Dim zch As Integer
        Dim value As Integer
        Dim old_cin As Integer
        Dim scin As Integer
        Dim max_ch As Integer
        Dim excl_fl As Boolean

        Dim num As Integer = GetStringNumber(cmb.Name)
        rch = (num \ 10) - 1
        zch = (num Mod 10) - 1
        Dim zidx As Integer = m_SetData.RemoteSetZminChIndex(rch) + zch

        excl_fl = False

        If (cmb.SelectedIndex < 0) Then : Exit Sub : End If

        ' This split by use must match UpdateZminSelection, or the picked string would be looked
        ' up in a different table from the one that filled the combo.
        If (m_SetData.Remotes.ZmCins(zidx).Use = eZminUseMixer.eZu_LoadBank) Then
            value = Array.IndexOf(m_ZminBankSelectionItems, cmb.SelectedItem)
        ElseIf (m_SetData.Remotes.ZmCins(zidx).Use = eZminUseMixer.eZu_None) Then
            value = Array.IndexOf(m_ZminBusyInItems, cmb.SelectedItem)
        Else
            value = Array.IndexOf(m_ZminChSelectionItems, cmb.SelectedItem)
        End If
        If (m_SetData.Remotes.ZmCins(zidx).Selection <> value) Then
            ' Kept so the C-IN released below is the one held before this pick.
            old_cin = m_SetData.Remotes.ZmCins(zidx).Selection

            m_SetData.Remotes.ZmCins(zidx).Selection = value
            ' Every event among 0 to 31 whose trigger is this ZM-IN takes the new value as its
            ' busy input. Trigger - ZMIN1 gives the ZM-IN index that is compared with zidx.
            For evt = 0 To 31
                scin = m_SetData.Events(evt).Trigger - enumTRIGGER.ZMIN1
                If (scin = zidx) Then
                    m_SetData.Events(evt).BusyInput = value
                End If
            Next

            ' The C-IN bookkeeping below applies only in busy-input use, where Selection is a C-IN
            ' number.
            If (m_SetData.Remotes.ZmCins(zidx).Use = eZminUseMixer.eZu_None) Then
                If (old_cin <> eZminSelection.eZs_None) Then
                    scin = old_cin - 1
                    m_SetData.Cins(scin).Use = eZminUseMixer.eZu_None
                    m_SetData.Cins(scin).Selection = eZminSelection.eZs_None
                End If
                Select Case (value)
                    ' Claiming a C-IN sets its Use to CIN_USE_BUSY_IN_A. excl_fl records whether
                    ' either exclusive check returned True.
                    Case eZminBusyIn.eZb_CIn1 To eZminBusyIn.eZb_CIn12
                        scin = value - 1
                        m_SetData.Cins(scin).Use = CIN_USE_BUSY_IN_A
                        If (m_SetData.ExclusiveZmCinSelectBusyInput(zidx, scin) = True) Then
                            excl_fl = True
                        End If
                        If (m_SetData.ExclusiveZmCinEventBusyInput(zidx, scin) = True) Then
                            excl_fl = True
                        End If
                        ' Trigger exclusive control for the claimed C-IN runs after both
                        ' busy-input checks.
                        m_SetData.ExclusiveControlCinEventTrigger(31, scin)
                End Select
                If (excl_fl) Then
                    ' Refreshes the selection combos because the exclusive checks may have changed
                    ' other rows. rch, zch and zidx are reused as loop variables here, so after
                    ' this point they no longer name the edited row.
                    For rch = 0 To m_RemoteNum - 1
                        For zch = 0 To m_ZminChMaxNum - 1
                            zidx = m_SetData.RemoteSetZminChIndex(rch)
                            max_ch = GetZmInChCount(m_SetData.Remotes(rch).Use)
                            If (zch < max_ch And m_SetData.EnabledZminCh(zidx, True, True) = True) Then
                                UpdateZminSelection(rch, zch)
                            End If
                        Next
                    Next
                End If
            End If
        End If
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub ComboBoxZmInStep_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxZmInStep11.SelectedIndexChanged, ComboBoxZmInStep12.SelectedIndexChanged, ComboBoxZmInStep13.SelectedIndexChanged, ComboBoxZmInStep14.SelectedIndexChanged, ComboBoxZmInStep15.SelectedIndexChanged, ComboBoxZmInStep16.SelectedIndexChanged, ComboBoxZmInStep21.SelectedIndexChanged, ComboBoxZmInStep22.SelectedIndexChanged, ComboBoxZmInStep23.SelectedIndexChanged, ComboBoxZmInStep24.SelectedIndexChanged, ComboBoxZmInStep25.SelectedIndexChanged, ComboBoxZmInStep26.SelectedIndexChanged
        If (m_SetData Is Nothing) Then : Exit Sub : End If
        If (m_UpdateFlag) Then : Exit Sub : End If

        Dim cmb As ComboBox = CType(sender, ComboBox)

        Dim rch As Integer
        Dim zch As Integer
        Dim value As Integer

        Dim num As Integer = GetStringNumber(cmb.Name)
        rch = (num \ 10) - 1
        zch = (num Mod 10) - 1
        Dim zidx As Integer = m_SetData.RemoteSetZminChIndex(rch) + zch

        If (cmb.SelectedIndex < 0) Then : Exit Sub : End If

        ' The list is shown in reverse order but is mapped by string, so the index is still i,
        ' where the step is 0.5 + 0.5 * i dB.
        value = Array.IndexOf(m_ZminStepItems, cmb.SelectedItem)
        If (m_SetData.Remotes.ZmCins(zidx).VolStep <> value) Then
            m_SetData.Remotes.ZmCins(zidx).VolStep = value
        End If
    End Sub
    '-----------------------------------------------------------------------------------
    'Update Display
    '-----------------------------------------------------------------------------------
    Private Sub InitFormControls()
        ' Double buffering with all painting in WM_PAINT reduces flicker while many combos are
        ' rebuilt at once.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        Me.Text = My.Resources.key_TitleRemote
        LabelCh1.Text = My.Resources.key_RemoteVol1
        LabelCh2.Text = My.Resources.key_RemoteVol2
        '-------------------------------------------------------------------------------
        LabelType1.Text = My.Resources.key_TypeCapital
        LabelType2.Text = My.Resources.key_TypeCapital
        LabelVolume1.Text = My.Resources.key_Volume
        LabelVolume2.Text = My.Resources.key_Volume
        LabelValidFor1.Text = My.Resources.key_ValidFor
        LabelValidFor2.Text = My.Resources.key_ValidFor
        '-------------------------------------------------------------------------------
        ReDim m_RemoteUseItems(eRemoteUse.eRu_Num - 1)
        m_RemoteUseItems(eRemoteUse.eRu_None) = My.Resources.key_None
        m_RemoteUseItems(eRemoteUse.eRu_VolumeInput) = My.Resources.key_RemoteVolume
        m_RemoteUseItems(eRemoteUse.eRu_9001) = My.Resources.key_Zm9001
        m_RemoteUseItems(eRemoteUse.eRu_9002) = My.Resources.key_Zm9002
        '-------------------------------------------------------------------------------
        ReDim m_RemoteVolumeItems(eRemoteVolume.eRv_Num - 1)
        ' Default channel names; UpdateRemoteVolume replaces them with user names whenever a
        ' volume combo is shown.
        For ch As Integer = 0 To gInNum - 1
            m_RemoteVolumeItems(eRemoteVolume.eRv_Input1 + ch) = My.Resources.Key_In & (ch + 1).ToString
        Next ch
        For ch As Integer = 0 To gOutNum - 1
            m_RemoteVolumeItems(eRemoteVolume.eRv_Output1 + ch) = My.Resources.Key_Out & (ch + 1).ToString
        Next ch
        '-------------------------------------------------------------------------------
        ReDim m_RemoteValidForItems(eValidFor.eVf_Num - 1)
        m_RemoteValidForItems(eValidFor.eVf_All) = My.Resources.key_All
        m_RemoteValidForItems(eValidFor.eVf_BgmOnly) = My.Resources.key_Bgm
        '-------------------------------------------------------------------------------
        ReDim m_ZminUseMatrixItems(eZminUseMatrix.eZm_Num - 1)
        ' The paging string is shared by the matrix and mixer tables.
        m_ZminUseMatrixItems(eZminUseMatrix.eZm_Paging) = RESERVED_PAGING
        m_ZminUseMatrixItems(eZminUseMatrix.eZm_MicVolumeUp) = My.Resources.key_VolumeUp
        m_ZminUseMatrixItems(eZminUseMatrix.eZm_MicVolumeDown) = My.Resources.key_VolumeDown
        m_ZminUseMatrixItems(eZminUseMatrix.eZm_Mute) = My.Resources.key_Mute
        m_ZminUseMatrixItems(eZminUseMatrix.eZm_Power) = My.Resources.key_Power
        m_ZminUseMatrixItems(eZminUseMatrix.eZm_EmergencyMute) = My.Resources.key_EmergencyMute
        m_ZminUseMatrixItems(eZminUseMatrix.eZm_BgmEnd) = My.Resources.key_BgmEnd
        '-------------------------------------------------------------------------------
        ReDim m_ZminUseMixerItems(eZminUseMixer.eZu_Num - 1)
        m_ZminUseMixerItems(eZminUseMixer.eZu_Paging) = RESERVED_PAGING
        m_ZminUseMixerItems(eZminUseMixer.eZu_LoadBank) = My.Resources.key_LoadBank
        m_ZminUseMixerItems(eZminUseMixer.eZu_VolumeUpDown) = My.Resources.key_VolumeUp
        m_ZminUseMixerItems(eZminUseMixer.eZu_Mute) = My.Resources.key_VolumeDown
        m_ZminUseMixerItems(eZminUseMixer.eZu_ChOnoff) = My.Resources.key_ChOn
        m_ZminUseMixerItems(eZminUseMixer.eZu_ChMute) = My.Resources.key_ChMute
        m_ZminUseMixerItems(eZminUseMixer.eZu_EmergencyMute) = My.Resources.key_EmergencyMute
        m_ZminUseMixerItems(eZminUseMixer.eZu_Power) = My.Resources.key_Power
        '-------------------------------------------------------------------------------
        ReDim m_ZminChSelectionItems(eZminSelection.eZs_COut8)
        For ch = 0 To gInNum - 1
            m_ZminChSelectionItems(eZminSelection.eZs_CIn1 + ch) = My.Resources.Key_In & (ch + 1).ToString
        Next ch
        For ch = 0 To gOutNum - 1
            m_ZminChSelectionItems(eZminSelection.eZs_COut1 + ch) = My.Resources.Key_Out & (ch + 1).ToString
        Next ch
        ReDim m_ZminBankSelectionItems(eZminBankSelection.eZbs_Num - 1)
        For ch = 0 To gMaxSceneNum - 1
            m_ZminBankSelectionItems(eZminBankSelection.eZbs_Scene1 + ch) = My.Resources.key_Scene & (ch + 1).ToString
        Next ch

        Dim step_db As Double
        ReDim m_ZminStepItems(eZminStep.eZs_Num - 1)
        For i = 0 To eZminStep.eZs_Num - 1
            ' i = 0 gives 0.5 and i = 1 gives 1.0. Only whole values take the added ".0", so the
            ' labels read "0.5", "1.0", "1.5" and so on before the dB unit.
            step_db = i * 0.5 + 0.5
            ' CInt rounds halves to even, so 0.5 and 1.5 leave a nonzero remainder and only whole
            ' values pass this test.
            If ((step_db - CInt(step_db)) = 0) Then
                m_ZminStepItems(i) = step_db.ToString & ".0" & My.Resources.key_Db
            Else
                m_ZminStepItems(i) = step_db.ToString & My.Resources.key_Db
            End If
        Next i

        ReDim m_ZminBusyInItems(eZminBusyIn.eZb_CIn12)
        m_ZminBusyInItems(eZminBusyIn.eZb_Off) = My.Resources.key_Off
        For i = eZminBusyIn.eZb_CIn1 To eZminBusyIn.eZb_CIn12
            ' Since i + 1 - 1 = i, the suffix is the busy-input value itself.
            m_ZminBusyInItems(i) = My.Resources.key_CIn & (i + 1 - 1).ToString
        Next i
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub UpdateRemoteType(ByVal ridx As Integer)
        ' Errors in the body, such as a type value outside m_RemoteUseItems, jump to ErrorHandle
        ' and are reported in a message box instead of being thrown.
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If

        On Error GoTo ErrorHandle

        Dim cmb(1) As ComboBox
        cmb(0) = ComboBoxType1
        cmb(1) = ComboBoxType2

        SetRemoteTypeComboBox(ridx, cmb(ridx), m_SetData.Remotes(ridx).Use)

        Exit Sub
ErrorHandle:
        Const cErr As String = "ERROR:UpdateRemoteType remote index="
        Const cErr2 As String = ", remote type="
        MsgBox(cErr & ridx.ToString & cErr2 & m_SetData.Remotes(ridx).Use.ToString)
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub UpdateRemoteVolume(ByVal ridx As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If

        On Error GoTo ErrorHandle

        Dim lbl(1) As Label
        lbl(0) = LabelVolume1
        lbl(1) = LabelVolume2
        Dim vpic(1) As PictureBox
        vpic(0) = PictureBoxVolume1
        vpic(1) = PictureBoxVolume2
        Dim cmb(1) As ComboBox
        cmb(0) = ComboBoxVolume1
        cmb(1) = ComboBoxVolume2

        Dim ch As Integer
        Dim is_visible As Boolean = False

        ' Only remote-volume and ZM9002 types show a volume target. Every other type hides the
        ' combo, its label and its picture.
        Select Case (m_SetData.Remotes(ridx).Use)
            Case eRemoteUse.eRu_VolumeInput, eRemoteUse.eRu_9002
                For ch = 0 To gInNum - 1
                    ' An empty channel name falls back to the numbered default. The table is
                    ' rebuilt before the combo so that the volume handler maps picks against the
                    ' same strings.
                    If (String.IsNullOrEmpty(m_SetData.Inputs.Name(ch).ToString) = False) Then
                        m_RemoteVolumeItems(eRemoteVolume.eRv_Input1 + ch) = m_SetData.Inputs.Name(ch).ToString
                    Else
                        m_RemoteVolumeItems(eRemoteVolume.eRv_Input1 + ch) = My.Resources.Key_In & (ch + 1).ToString
                    End If
                Next ch
                For ch = 0 To gOutNum - 1
                    If (String.IsNullOrEmpty(m_SetData.Outputs.Name(ch).ToString) = False) Then
                        m_RemoteVolumeItems(eRemoteVolume.eRv_Output1 + ch) = m_SetData.Outputs.Name(ch).ToString
                    Else
                        m_RemoteVolumeItems(eRemoteVolume.eRv_Output1 + ch) = My.Resources.Key_Out & (ch + 1).ToString
                    End If
                Next ch

                SetRemoteVolumeComboBox(ridx, cmb(ridx), m_SetData.Remotes(ridx).Volume)
                is_visible = True
        End Select
        cmb(ridx).Visible = is_visible
        lbl(ridx).Visible = is_visible
        vpic(ridx).Visible = is_visible

        Exit Sub
ErrorHandle:
        Const cErr As String = "ERROR:UpdateRemoteVolume remote index="
        Const cErr2 As String = ", remote volume="
        MsgBox(cErr & ridx.ToString & cErr2 & m_SetData.Remotes(ridx).Volume.ToString)
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub UpdateRemoteValidFor(ByVal ridx As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If

        On Error GoTo ErrorHandle

        Dim lbl(1) As Label
        lbl(0) = LabelValidFor1
        lbl(1) = LabelValidFor2
        Dim vpic(1) As PictureBox
        vpic(0) = PictureBoxValidFor1
        vpic(1) = PictureBoxValidFor2
        Dim cmb(1) As ComboBox
        cmb(0) = ComboBoxValidFor1
        cmb(1) = ComboBoxValidFor2

        ' is_visible is never set to True, so the valid-for combo, label and picture of this port
        ' are hidden on every redraw.
        Dim is_visible As Boolean = False

        cmb(ridx).Visible = is_visible
        lbl(ridx).Visible = is_visible
        vpic(ridx).Visible = is_visible

        Exit Sub
ErrorHandle:
        Const cErr As String = "ERROR:UpdateRemoteValidFor remote index="
        Const cErr2 As String = ", remote valid for="
        MsgBox(cErr & ridx.ToString & cErr2 & m_SetData.Remotes(ridx).ValidFor.ToString)
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub UpdateZmin(ByVal ridx As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If

        ' zidx starts at the port's first global ZM-IN index and moves up one per row.
        Dim zidx As Integer = m_SetData.RemoteSetZminChIndex(ridx)
        ' The port's type sets how many rows it uses; rows from max_ch upward are hidden.
        Dim max_ch As Integer = GetZmInChCount(m_SetData.Remotes(ridx).Use)

        Dim pnl(1, m_ZminChMaxNum - 1) As Panel
        pnl(0, 0) = PanelZmIn11
        pnl(0, 1) = PanelZmIn12
        pnl(0, 2) = PanelZmIn13
        pnl(0, 3) = PanelZmIn14
        pnl(0, 4) = PanelZmIn15
        pnl(0, 5) = PanelZmIn16
        pnl(1, 0) = PanelZmIn21
        pnl(1, 1) = PanelZmIn22
        pnl(1, 2) = PanelZmIn23
        pnl(1, 3) = PanelZmIn24
        pnl(1, 4) = PanelZmIn25
        pnl(1, 5) = PanelZmIn26
        Dim lbl(1, m_ZminChMaxNum - 1) As Label
        lbl(0, 0) = LabelZmIn11
        lbl(0, 1) = LabelZmIn12
        lbl(0, 2) = LabelZmIn13
        lbl(0, 3) = LabelZmIn14
        lbl(0, 4) = LabelZmIn15
        lbl(0, 5) = LabelZmIn16
        lbl(1, 0) = LabelZmIn21
        lbl(1, 1) = LabelZmIn22
        lbl(1, 2) = LabelZmIn23
        lbl(1, 3) = LabelZmIn24
        lbl(1, 4) = LabelZmIn25
        lbl(1, 5) = LabelZmIn26

        For ch = 0 To m_ZminChMaxNum - 1
            If (ch < max_ch And m_SetData.EnabledZminCh(zidx, True, True) = True) Then
                UpdateZminUse(ridx, ch)
                UpdateZminSelection(ridx, ch)
                UpdateZminStep(ridx, ch)
                ' The label shows the global number, so if RemoteSetZminChIndex returns 6 for a
                ' port, its first row reads ZM-IN 7.
                lbl(ridx, ch).Text = My.Resources.Key_Zmin & (zidx + 1).ToString
                pnl(ridx, ch).Visible = True
            Else
                pnl(ridx, ch).Visible = False
            End If
            zidx += 1
        Next ch
    End Sub
    '-----------------------------------------------------------------------------------
    ' Refresh one ZM-IN row (port ridx, row zch) from Remotes.ZmCins(RemoteSetZminChIndex(ridx) + zch).
    Private Sub UpdateZminUse(ByVal ridx As Integer, ByVal zch As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If

        Dim cmb(,) As ComboBox = {{ComboBoxZmInUse11, ComboBoxZmInUse12, ComboBoxZmInUse13, ComboBoxZmInUse14, ComboBoxZmInUse15, ComboBoxZmInUse16}, _
                                  {ComboBoxZmInUse21, ComboBoxZmInUse22, ComboBoxZmInUse23, ComboBoxZmInUse24, ComboBoxZmInUse25, ComboBoxZmInUse26}}
        Dim zidx As Integer = m_SetData.RemoteSetZminChIndex(ridx) + zch

        ' Matrix mode offers the matrix use list; every other mode offers the mixer list.
        If (m_SetData.Mode = enumMODE.MATRIX) Then
            SetZminUseMatrixComboBox(ridx, zch, cmb(ridx, zch), m_SetData.Remotes.ZmCins(zidx).Use)
        Else
            SetZminUseMixerComboBox(ridx, zch, cmb(ridx, zch), m_SetData.Remotes.ZmCins(zidx).Use)
        End If
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub UpdateZminSelection(ByVal ridx As Integer, ByVal zch As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If

        Dim cmb(,) As ComboBox = {{ComboBoxZmInChBank11, ComboBoxZmInChBank12, ComboBoxZmInChBank13, ComboBoxZmInChBank14, ComboBoxZmInChBank15, ComboBoxZmInChBank16}, _
                                  {ComboBoxZmInChBank21, ComboBoxZmInChBank22, ComboBoxZmInChBank23, ComboBoxZmInChBank24, ComboBoxZmInChBank25, ComboBoxZmInChBank26}}
        Dim zidx As Integer = m_SetData.RemoteSetZminChIndex(ridx) + zch

        ' Same split by use as ComboBoxZmInChBank_SelectedIndexChanged.
        Select Case (m_SetData.Remotes.ZmCins(zidx).Use)
            Case eZminUseMixer.eZu_LoadBank
                SetZminBankSelectionComboBox(ridx, zch, cmb(ridx, zch), m_SetData.Remotes.ZmCins(zidx).Selection)
            Case eZminUseMixer.eZu_None
                SetZminBusyInSelectionComboBox(ridx, zch, cmb(ridx, zch), m_SetData.Remotes.ZmCins(zidx).Selection)
            Case Else
                SetZminChSelectionComboBox(ridx, zch, cmb(ridx, zch), m_SetData.Remotes.ZmCins(zidx).Selection)
        End Select
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub UpdateZminStep(ByVal ridx As Integer, ByVal zch As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If

        Dim cmb(,) As ComboBox = {{ComboBoxZmInStep11, ComboBoxZmInStep12, ComboBoxZmInStep13, ComboBoxZmInStep14, ComboBoxZmInStep15, ComboBoxZmInStep16}, _
                                  {ComboBoxZmInStep21, ComboBoxZmInStep22, ComboBoxZmInStep23, ComboBoxZmInStep24, ComboBoxZmInStep25, ComboBoxZmInStep26}}
        Dim zidx As Integer = m_SetData.RemoteSetZminChIndex(ridx) + zch
        Dim is_visible As Boolean = False

        ' Only volume up and down have a step, as on the C-IN panel.
        Select Case (m_SetData.Remotes.ZmCins(zidx).Use)
            ' Only the two volume uses show a step.
            Case eZminUseMixer.eZu_VolumeUpDown, eZminUseMixer.eZu_Mute
                SetZminStepComboBox(ridx, zch, cmb(ridx, zch), m_SetData.Remotes.ZmCins(zidx).VolStep)
                is_visible = True
        End Select
        cmb(ridx, zch).Visible = is_visible
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub SetRemoteTypeComboBox(ByVal ridx As Integer, ByRef cmb As ComboBox, ByVal value As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_RemoteUseItems)
            ' Selecting by string picks the entry for value regardless of its position in the
            ' list.
            .SelectedItem = m_RemoteUseItems(value)
            .EndUpdate()
        End With
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub SetRemoteVolumeComboBox(ByVal ridx As Integer, ByRef cmb As ComboBox, ByVal value As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If

        Dim sch As Integer

        With cmb
            .BeginUpdate()
            .Items.Clear()
            ' Only enabled channels are listed. The stored value is still found by string, so a
            ' disabled target leaves nothing selected in the freshly cleared list.
            For sp_ch = eRemoteVolume.eRv_Input1 To eRemoteVolume.eRv_Input8
                sch = sp_ch - eRemoteVolume.eRv_Input1
                If (m_SetData.EnabledInputCh(sch, True, False, True, True) = True) Then
                    .Items.Add(m_RemoteVolumeItems(sp_ch))
                End If
            Next
            For sp_ch = eRemoteVolume.eRv_Output1 To eRemoteVolume.eRv_Output8
                sch = sp_ch - eRemoteVolume.eRv_Output1
                If (m_SetData.EnabledOutputCh(sch, True) = True) Then
                    .Items.Add(m_RemoteVolumeItems(sp_ch))
                End If
            Next
            .SelectedItem = m_RemoteVolumeItems(value)
            .EndUpdate()
        End With
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub SetRemoteValidForComboBox(ByVal ridx As Integer, ByRef cmb As ComboBox, ByVal value As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_RemoteValidForItems)
            .SelectedItem = m_RemoteValidForItems(value)
            .EndUpdate()
        End With
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub SetZminUseMatrixComboBox(ByVal ridx As Integer, ByVal zidx As Integer, ByRef cmb As ComboBox, ByVal value As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If
        If (zidx < 0 Or zidx > m_ZminChMaxNum - 1) Then : Exit Sub : End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.Add(m_ZminUseMatrixItems(eZminUseMatrix.eZm_Paging))
            .Items.Add(m_ZminUseMatrixItems(eZminUseMatrix.eZm_MicVolumeUp))
            .Items.Add(m_ZminUseMatrixItems(eZminUseMatrix.eZm_MicVolumeDown))
            ' BGM END is offered only when SubMode is not the normal mode.
            If (m_SetData.SubMode <> eSubMode.eSu_Off) Then
                .Items.Add(m_ZminUseMatrixItems(eZminUseMatrix.eZm_BgmEnd))
            End If
            .SelectedItem = m_ZminUseMatrixItems(value)
            .EndUpdate()
        End With
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub SetZminUseMixerComboBox(ByVal ridx As Integer, ByVal zidx As Integer, ByRef cmb As ComboBox, ByVal value As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If
        If (zidx < 0 Or zidx > m_ZminChMaxNum - 1) Then : Exit Sub : End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            ' Four uses are offered here. The handler maps the pick back through the full table,
            ' so the stored value is the enum value, not the list position.
            .Items.Add(m_ZminUseMixerItems(eZminUseMixer.eZu_Paging))
            .Items.Add(m_ZminUseMixerItems(eZminUseMixer.eZu_LoadBank))
            .Items.Add(m_ZminUseMixerItems(eZminUseMixer.eZu_VolumeUpDown))
            .Items.Add(m_ZminUseMixerItems(eZminUseMixer.eZu_Mute))
            .SelectedItem = m_ZminUseMixerItems(value)
            .EndUpdate()
        End With
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub SetZminChSelectionComboBox(ByVal ridx As Integer, ByVal zidx As Integer, ByRef cmb As ComboBox, ByVal value As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If
        If (zidx < 0 Or zidx > m_ZminChMaxNum - 1) Then : Exit Sub : End If

        Dim sch As Integer

        With cmb
            .BeginUpdate()
            .Items.Clear()
            For sp_ch = eZminSelection.eZs_CIn1 To eZminSelection.eZs_CIn8
                sch = sp_ch - eZminSelection.eZs_CIn1
                If (m_SetData.EnabledInputCh(sch, True, False, True, True) = True) Then
                    .Items.Add(m_ZminChSelectionItems(sp_ch))
                End If
            Next
            For sp_ch = eZminSelection.eZs_COut1 To eZminSelection.eZs_COut8
                sch = sp_ch - eZminSelection.eZs_COut1
                If (m_SetData.EnabledOutputCh(sch, True) = True) Then
                    .Items.Add(m_ZminChSelectionItems(sp_ch))
                End If
            Next
            .SelectedItem = m_ZminChSelectionItems(value)
            .EndUpdate()
        End With
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub SetZminBankSelectionComboBox(ByVal ridx As Integer, ByVal zidx As Integer, ByRef cmb As ComboBox, ByVal value As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If
        If (zidx < 0 Or zidx > m_ZminChMaxNum - 1) Then : Exit Sub : End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_ZminBankSelectionItems)
            .SelectedItem = m_ZminBankSelectionItems(value)
            .EndUpdate()
        End With
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub SetZminBusyInSelectionComboBox(ByVal ridx As Integer, ByVal zidx As Integer, ByRef cmb As ComboBox, ByVal value As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If
        If (zidx < 0 Or zidx > m_ZminChMaxNum - 1) Then : Exit Sub : End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.Add(m_ZminBusyInItems(eZminBusyIn.eZb_Off))
            For sp_ch = eZminBusyIn.eZb_CIn1 To eZminBusyIn.eZb_CIn12
                ' C-IN channels are checked 0-based, starting from eZb_CIn1, while Off is always
                ' offered.
                If (m_SetData.EnabledCinCh(sp_ch - eZminBusyIn.eZb_CIn1, True) = True) Then
                    .Items.Add(m_ZminBusyInItems(sp_ch))
                End If
            Next
            .SelectedItem = m_ZminBusyInItems(value)
            .EndUpdate()
        End With
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub SetZminStepComboBox(ByVal ridx As Integer, ByVal zidx As Integer, ByRef cmb As ComboBox, ByVal value As Integer)
        If (ridx < 0 Or ridx > m_RemoteNum - 1) Then : Exit Sub : End If
        If (zidx < 0 Or zidx > m_ZminChMaxNum - 1) Then : Exit Sub : End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            ' Added from the largest step down to 0.5 dB.
            For i = eZminStep.eZs_Num - 1 To 0 Step (-1)
                .Items.Add(m_ZminStepItems(i))
            Next i
            .SelectedItem = m_ZminStepItems(value)
            .EndUpdate()
        End With
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub ExclusiveControl()
        ' Every remote whose volume targets an output hands that output to ExclusiveControlOutput.
        For rch = 0 To m_RemoteNum - 1
            If (m_SetData.Remotes(rch).Use = eRemoteUse.eRu_VolumeInput Or _
                m_SetData.Remotes(rch).Use = eRemoteUse.eRu_9002) Then
                Select Case (m_SetData.Remotes(rch).Volume)
                    Case eRemoteVolume.eRv_Output1 To eRemoteVolume.eRv_Output8
                        ExclusiveControlOutput(m_SetData.Remotes(rch).Volume - eRemoteVolume.eRv_Output1)
                End Select
            End If
        Next

        ' Walks all ZM-IN channels over both ports by global index. An enabled channel with a
        ' volume use that selects an output claims that output the same way as a remote does.
        For zch = 0 To m_ZminChNum - 1
            If (m_SetData.EnabledZminCh(zch, True, True) = True) Then
                If (m_SetData.Remotes.ZmCins(zch).Use = eZminUseMixer.eZu_VolumeUpDown Or _
                    m_SetData.Remotes.ZmCins(zch).Use = eZminUseMixer.eZu_Mute) Then
                    Select Case (m_SetData.Remotes.ZmCins(zch).Selection)
                        Case eZminSelection.eZs_COut1 To eZminSelection.eZs_COut8
                            ExclusiveControlOutput(m_SetData.Remotes.ZmCins(zch).Selection - eZminSelection.eZs_COut1)
                    End Select
                End If
            End If
        Next
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub ExclusiveControlOutput(ByVal outidx As Integer)
        ' Indexes outside the output range are ignored.
        If (outidx < 0 Or outidx > gOutNum - 1) Then : Exit Sub : End If

        m_SetData.ExclusiveControlOutInputMonitorOut(outidx)
    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub UpdateDisplay()
        If (m_SetData Is Nothing) Then : Exit Sub : End If

        ' Raised before any combo is refilled, so the SelectedItem changes below do not reach the
        ' handlers.
        m_UpdateFlag = True

        ' Runs once, before any port is read, so every Update call below sees the settings as they
        ' are after the check.
        m_SetData.CheckSetModule()

        For ridx = 0 To m_RemoteNum - 1
            UpdateRemoteType(ridx)
            UpdateRemoteVolume(ridx)
            UpdateRemoteValidFor(ridx)
            UpdateZmin(ridx)
        Next

        m_UpdateFlag = False
    End Sub
    '-----------------------------------------------------------------------------------
    Public Sub UpdateDisplayDirect()
        ' Public way for callers outside this control to rebuild every combo from m_SetData.
        Call UpdateDisplay()
    End Sub
    '-----------------------------------------------------------------------------------

End Class
