Option Explicit On
''' <summary>
''' Edits one input channel's EQ as EQ_PARA_MAX slots held in m_EqWork. Each edit is written to
''' m_SetData at once through SaveEqData, and ButtonAdjust sends the whole set to the device. One
''' set of field controls shows the slot chosen by m_EqItemNo.
''' </summary>
Public Class UserControlEqIn

#Region "Constructor"
    ''' <summary>
    ''' InitFormControls sets text on designer controls and reads the m_EqWork value tables, so it
    ''' must run after InitializeComponent.
    ''' </summary>
    Sub New()

        '            
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        '                
        InitializeComponent()

        '           
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '                
        InitFormControls()

    End Sub
#End Region

#Region "Load Form - UserContorolEqIn"
    Private Sub UserControlEqIn_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '''''''''''''''''''''''
        ' check for form data 
        '''''''''''''''''''''''
        If m_SetData Is Nothing Then
            Return
        End If

    End Sub
#End Region

#Region "Member Variable"
    ' max number of cells
    Private Const VER_CELL_MAX As Integer = 5

    ' private constant
    Private Const CELL_HEIGHT_SIZE As Integer = 22

    ' ranges and command bytes (values as in UserControlEqOut and ModuleCommon)
    Private Const EQ_PARA_MAX As Integer = EQ_ITEM_MAX          ' 12 slots
    Private Const EQPEQ_TOTAL_MIN As Integer = 0
    Private Const EQPEQ_TOTAL_MAX As Integer = EQ_IDX_MAX       ' device bands 0-9
    Private Const CBO_TYPE_MAX As Integer = enumEQTYPE.MAX
    Private Const CBO_FREQ_MIN As Integer = 0
    Private Const CBO_FREQ_MAX As Integer = enumFREQ.MAX
    Private Const CBO_GAIN_MIN As Integer = 0
    Private Const CBO_GAIN_MAX As Integer = enumGAIN.MAX
    Private Const CBO_Q_MIN As Integer = 0
    Private Const CBO_Q_MAX As Integer = enumQ.MAX
    Private Const FILTER_VALUE_MIN As Integer = 0
    Private Const FILTER_VALUE_MAX As Integer = 16              ' filter values 0-31, 31 = LPF off
    Private Const EQ_IN_CH_MIN As Integer = 0
    Private Const EQ_IN_CH_MAX As Integer = CH_IN_IDX_MAX
    Private Const CMD_D001 As Byte = COMM_CMD_EQ
    Private Const CMD_D001_LENGTH As Byte = 7
    Private Const CMD_D002 As Byte = COMM_CMD_FILTER
    Private Const CMD_D002_LENGTH As Byte = 4
    Private Const EQ_EQDATA As Byte = COMM_VALUE_ON
    Private Const EQ_OFF As Byte = COMM_VALUE_OFF
    Private Const FIL_HPF As Byte = COMM_FILTER_HPF
    Private Const FIL_LPF As Byte = COMM_FILTER_LPF

    ' work member variable
    Private m_Index As Integer              ' index of input channele
    ''' <summary>
    ''' This is 1-based; every use subtracts 1 to get the slot index. UpdateData() does nothing
    ''' while it lies outside 1 to EQ_PARA_MAX.
    ''' </summary>
    Private m_EqItemNo As Integer = 1       ' EqItemNo (1-12)

    ' work class flow
    Private m_AdjustData As New ClassAdjustsData         ' class of adjust data
    Private m_EqWork As New ClassEqWorksData             ' class of work(parametric eq) 
    Private m_CopyFunc As New ClassEqCopyFunction        ' class of copy function

    ' strring list
    Private m_TypeItems() As String                       ' type list 
    Private m_FreqItems() As String                       ' freq list
    Private m_GainItems() As String                       ' gain list
    Private m_QItems() As String                          ' q list
    Private m_EqItemNoItems() As String                   ' EqNo list

    ' preset (work copy)
    Private m_PreEqWork As New ClassEqWorksData           ' class of pre-setting_data

    ' for all bypass
    Private m_AllBypassToggle As Boolean = False
#End Region

#Region "Handles - Button Control"
    ''' <summary>
    ''' Handles of ButtonFlatSet.Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonFlatSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonFlatSet.Click

        '''''''''''''''''''''''
        ' all bypass toggle 
        '''''''''''''''''''''''
        m_EqWork.SetAllEnable(m_AllBypassToggle)

        ' reset eq user control
        UpdateData()

        ' reset eq graph
        UpdateGraph()

        ' save eq data
        SaveEqData()

        ' for toggle of all bypass
        m_AllBypassToggle = Not m_AllBypassToggle

    End Sub
    ''' <summary>
    ''' Handles of ButtonAdjust.Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonAdjust_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAdjust.Click

        ' counter
        Dim peq_On_cnt As Integer = 0
        Dim hpf_On_cnt As Integer = 0
        Dim lpf_On_cnt As Integer = 0
        Dim i As Integer

        ' default eq data
        Dim peq_off As New ClassEqParamData

        ' clear adjust data
        m_AdjustData.Clear()

        ''''''''''''''''''''''''''''
        ' caliculation adjust data 
        ''''''''''''''''''''''''''''
        With m_EqWork
            ' Slots are walked in order from 0 to EQ_PARA_MAX - 1. THR slots send nothing.
            For i = 0 To EQ_PARA_MAX - 1
                Select Case .Item(i).Type

                    Case EQITEM_TYPE_PEQ
                        ' This test must match the one in SetEqData, or the device would receive a
                        ' band that the set data does not contain.
                        If .Item(i).Enable And (.Item(i).Gain <> enumGAIN.PM0) Then
                            ' The band number is the running count of enabled PEQ slots, not the
                            ' slot number. Bands are therefore packed from 0 in slot order,
                            ' exactly as SetEqData packs them into Eq.Item.
                            AdjustEqSetting(m_Index, peq_On_cnt,
                                            .Item(i).Gain, .Item(i).Q, .Item(i).Freq)
                            peq_On_cnt = peq_On_cnt + 1
                        End If

                    Case EQITEM_TYPE_HPF
                        If .Item(i).Enable Then
                            ' Uses the same +1 offset as SetEqData, so the value sent matches the
                            ' value saved, and 0 stays free for the no-HPF message below.
                            AdjustFilterSettingHpf(m_Index, .Item(i).Freq + 1)
                            hpf_On_cnt = hpf_On_cnt + 1
                        End If

                    Case EQITEM_TYPE_LPF
                        If .Item(i).Enable Then
                            AdjustFilterSettingLpf(m_Index, .Item(i).Freq)
                            lpf_On_cnt = lpf_On_cnt + 1
                        End If

                End Select
            Next
        End With

        ' PEQを使用していない場合に0設定
        With peq_off
            ' Every band from the first unused one through EQPEQ_TOTAL_MAX gets a message with
            ' cleared values, so bands left from an earlier adjust are overwritten. When no PEQ is
            ' enabled at all, the EQ_OFF sub command is sent for every band instead of EQ_EQDATA.
            If (peq_On_cnt = 0) Then
                For i = peq_On_cnt To EQPEQ_TOTAL_MAX
                    .Index = i
                    ' Clear supplies the values sent. They must fall inside the CBO_* ranges
                    ' checked in AdjustEqOffSetting and AdjustEqSetting, or those messages are
                    ' dropped without notice.
                    .Clear()
                    AdjustEqOffSetting(m_Index, i, .Gain, .Q, .Freq)
                Next
            Else
                For i = peq_On_cnt To EQPEQ_TOTAL_MAX
                    .Index = i
                    .Clear()
                    AdjustEqSetting(m_Index, i, .Gain, .Q, .Freq)
                Next
            End If
        End With

        ' HPF/LPFを0設定
        If (hpf_On_cnt = 0) Then
            ' An HPF message is still sent when no HPF slot is enabled, with 0, which GetEqData
            ' reads as no HPF.
            AdjustFilterSettingHpf(m_Index, 0)
        End If
        If (lpf_On_cnt = 0) Then
            ' Likewise an LPF message is always sent; with no enabled LPF slot it carries the top
            ' of the range accepted by AdjustFilterSettingLpf.
            AdjustFilterSettingLpf(m_Index, FILTER_VALUE_MAX * 2 - 1)
        End If

        ''''''''''''''''''''''''''
        ' show adjust data dialog
        ''''''''''''''''''''''''''
        ' set context data
        m_AdjustForm = Me

        ' Everything queued above goes out in one Send. m_AdjustData was cleared at the start, so
        ' nothing from an earlier click is sent again.
        FormBase.Send(m_AdjustData, Me)

    End Sub
#End Region

#Region "Handles - ComboBox Control"
    ''' <summary>
    ''' Handles of Type.SelectedIndexChanged
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxType1.SelectedIndexChanged

        ' test code 
        Dim cmb As ComboBox = CType(sender, ComboBox)

        ' index of user conrol
        Dim wkchidx As Integer      ' work of index of user conrol
        Dim selidx As Integer          ' selected index of list

        ' index of eq data
        Dim idx As Integer          ' index of eq data
        Dim wcnt As Integer         ' work of count
        Dim tcnt As Integer         ' word of count

        ' Handlers can fire while controls are being filled before m_SetData is assigned, so all
        ' of them return until it is set.
        If (m_SetData Is Nothing) Then
            Return
        End If

        ''''''''''''''''''''''''''
        ' set variable for index
        ''''''''''''''''''''''''''
        ' of user control
        wkchidx = m_EqItemNo - 1

        ''''''''''''''''''''''''''''''
        ' check for list-items element 
        ''''''''''''''''''''''''''''''
        If (cmb.SelectedIndex < 0) Then
            Return
        End If

        '''''''''''''''''''''''''''
        ' get selected list-indexd
        '''''''''''''''''''''''''''
        ' selected type 
        selidx = Array.IndexOf(m_TypeItems, cmb.SelectedItem)

        '''''''''''''''''''''''''''''
        ' check for changing selected
        '''''''''''''''''''''''''''''
        If (m_EqWork.Item(wkchidx).Type = selidx) Then
            ' UpdateType sets SelectedItem by code, which raises this handler again. Returning
            ' when nothing changed keeps that from saving a second time.
            Return
        End If

        '''''''''''''''''''''''
        ' check for data rimit
        '''''''''''''''''''''''
        ' of user control
        wcnt = GetTypeCount(selidx, wkchidx)
        ' GetTypeCount counts only the other slots. PEQ is accepted while fewer than 10 other
        ' slots hold PEQ, and HPF or LPF only while no other slot has that type.
        tcnt = GetTypeMax(selidx)

        ''''''''''''''''''''''''''''''''''
        ' set eq data for selected changed
        ''''''''''''''''''''''''''''''''''
        ' work index = wkcnt
        idx = wkchidx
        ' If the type limit is already reached, the stored type stays as it was. UpdateData(idx)
        ' below then reselects the stored type, so the combo snaps back without any message.
        With m_EqWork.Item(idx)
            Select Case selidx
                    ' THR
                Case EQITEM_TYPE_THR
                    .Type = selidx

                    ' PEQ
                Case EQITEM_TYPE_PEQ
                    If (wcnt < tcnt) Then
                        ' Index becomes the number of other PEQ slots; for example, it is 3 when
                        ' three other slots already hold PEQ.
                        .Index = wcnt
                        .Type = selidx
                    End If

                    ' HPF,LPF
                Case EQITEM_TYPE_HPF, EQITEM_TYPE_LPF
                    If (wcnt < tcnt) Then
                        .Type = selidx
                    End If

            End Select
        End With

        ''''''''''''''''''''''''''
        ' eq graph for changed type 
        ''''''''''''''''''''''''''
        ' update eq user control
        UpdateData(idx)

        ' update eq graph 
        UpdateGraph()

        '''''''''''''''''
        ' save eq data
        '''''''''''''''''
        SaveEqData()

    End Sub
    ''' <summary>
    ''' Handles of Freq.SelectedIndexChanged
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxFreq_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxFreq1.SelectedIndexChanged

        ' test code 
        Dim cmb As ComboBox = CType(sender, ComboBox)

        ' index of user conrol
        Dim wkchidx As Integer      ' work of index of user conrol
        Dim selidx As Integer       ' selected index of list

        ' index of eq data
        Dim idx As Integer          ' index of eq data

        If (m_SetData Is Nothing) Then
            Return
        End If

        ''''''''''''''''''''''''''
        ' set variable for index
        ''''''''''''''''''''''''''
        ' of user control
        wkchidx = m_EqItemNo - 1

        ''''''''''''''''''''''''''''''
        ' check for list-items element 
        ''''''''''''''''''''''''''''''
        If (cmb.SelectedIndex < 0) Then
            Return
        End If

        '''''''''''''''''''''''''''
        ' get selected list-indexd
        '''''''''''''''''''''''''''
        ' selected type 
        selidx = Array.IndexOf(m_FreqItems, cmb.SelectedItem)

        '''''''''''''''''''''''''''''
        ' check for changing selected
        '''''''''''''''''''''''''''''
        If (m_EqWork.Item(wkchidx).Freq = selidx) Then
            ' UpdateFreq sets SelectedItem by code; this return keeps that from saving again.
            Return
        End If

        ''''''''''''''''''''''''''''''''''
        ' set eq data for selected changed
        ''''''''''''''''''''''''''''''''''
        ' work index = wkcnt
        idx = wkchidx

        With m_EqWork.Item(idx)
            .Freq = selidx
        End With

        ''''''''''''''''''''''''''
        ' eq graph for changed type 
        ''''''''''''''''''''''''''
        ' update eq graph 
        UpdateGraph()

        '''''''''''''''''''
        ' save eq data
        '''''''''''''''''
        SaveEqData()

    End Sub
    ''' <summary>
    ''' Handles of Gain.SelectedIndexChanged
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxGain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxGain1.SelectedIndexChanged

        ' test code 
        Dim cmb As ComboBox = CType(sender, ComboBox)

        ' index of user conrol
        Dim wkchidx As Integer      ' work of index of user conrol
        Dim selidx As Integer       ' selected index of list

        ' index of eq data
        Dim idx As Integer          ' index of eq data

        If (m_SetData Is Nothing) Then
            Return
        End If

        ''''''''''''''''''''''''''
        ' set variable for index
        ''''''''''''''''''''''''''
        ' of user control
        wkchidx = m_EqItemNo - 1

        ''''''''''''''''''''''''''''''
        ' check for list-items element 
        ''''''''''''''''''''''''''''''
        If (cmb.SelectedIndex < 0) Then
            Return
        End If

        '''''''''''''''''''''''''''
        ' get selected list-indexd
        '''''''''''''''''''''''''''
        ' selected type 
        selidx = Array.IndexOf(m_GainItems, cmb.SelectedItem)

        '''''''''''''''''''''''''''''
        ' check for changing selected
        '''''''''''''''''''''''''''''
        If (m_EqWork.Item(wkchidx).Gain = selidx) Then
            Return
        End If

        ''''''''''''''''''''''''''''''''''
        ' set eq data for selected changed
        ''''''''''''''''''''''''''''''''''
        ' work index = wkcnt
        idx = wkchidx
        With m_EqWork.Item(idx)
            .Gain = selidx
        End With

        ''''''''''''''''''''''''''
        ' eq graph for changed type 
        ''''''''''''''''''''''''''
        ' update eq graph 
        UpdateGraph()

        '''''''''''''''''
        ' save eq data
        '''''''''''''''''
        SaveEqData()

    End Sub
    ''' <summary>
    ''' Handles of Q.SelectedIndexchanged
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxQ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxQ1.SelectedIndexChanged

        ' test code 
        Dim cmb As ComboBox = CType(sender, ComboBox)

        ' index of user conrol
        Dim wkchidx As Integer      ' work of index of user conrol
        Dim selidx As Integer       ' selected index of list

        ' index of eq data
        Dim idx As Integer          ' index of eq data

        If (m_SetData Is Nothing) Then
            Return
        End If

        ''''''''''''''''''''''''''
        ' set variable for index
        ''''''''''''''''''''''''''
        ' of user control
        wkchidx = m_EqItemNo - 1

        ''''''''''''''''''''''''''''''
        ' check for list-items element 
        ''''''''''''''''''''''''''''''
        If (cmb.SelectedIndex < 0) Then
            Return
        End If

        '''''''''''''''''''''''''''
        ' get selected list-indexd
        '''''''''''''''''''''''''''
        ' selected type 
        selidx = Array.IndexOf(m_QItems, cmb.SelectedItem)

        '''''''''''''''''''''''''''''
        ' check for changing selected
        '''''''''''''''''''''''''''''
        If (m_EqWork.Item(wkchidx).Q = selidx) Then
            Return
        End If

        ''''''''''''''''''''''''''''''''''
        ' set eq data for selected changed
        ''''''''''''''''''''''''''''''''''
        ' work index = wkcnt
        idx = wkchidx
        With m_EqWork.Item(idx)
            .Q = selidx
        End With

        ''''''''''''''''''''''''''
        ' eq graph for changed type 
        ''''''''''''''''''''''''''
        ' update eq graph 
        UpdateGraph()

        '''''''''''''''''
        ' save eq data
        '''''''''''''''''
        SaveEqData()

    End Sub
#End Region

#Region "Handles - CheckBox Control"
    ''' <summary>
    ''' Handles of CheckBox.SelectedIndexchanged
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckBoxEnable_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxEnable1.CheckedChanged

        ' test code 
        Dim chk As CheckBox = CType(sender, CheckBox)

        ' index of user conrol
        Dim wkchidx As Integer      ' work of index of user conrol

        ' index of eq data
        Dim idx As Integer          ' index of eq data

        If (m_SetData Is Nothing) Then
            Return
        End If

        ''''''''''''''''''''''''''
        ' set variable for index
        ''''''''''''''''''''''''''
        ' of user control
        wkchidx = m_EqItemNo - 1

        '''''''''''''''''''''''''''''
        ' check for changing selected
        '''''''''''''''''''''''''''''
        ' work index = wkcnt
        idx = wkchidx
        ' UpdateEnable sets Checked by code, which raises CheckedChanged; this check keeps that
        ' from saving again.
        If (m_EqWork.Item(idx).Enable = chk.Checked) Then
            Return
        End If

        ''''''''''''''''''''''''''''''''''
        ' set eq data for selected changed
        ''''''''''''''''''''''''''''''''''
        With m_EqWork.Item(idx)
            .Enable = chk.Checked
        End With

        ''''''''''''''''''''''''''
        ' eq graph for changed type 
        ''''''''''''''''''''''''''
        ' update eq graph 
        UpdateGraph()

        '''''''''''''''''
        ' save eq data
        '''''''''''''''''
        SaveEqData()

    End Sub
#End Region

#Region "Handles - Mouse Control"
    ''' <summary>
    ''' Handles of Type.Mouse Control
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxType_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxType1.MouseUp

        ' test code
        Dim cmb As ComboBox = CType(sender, ComboBox)

        ' index of user conrol
        Dim wkchidx As Integer      ' work of index of user conrol

        ''''''''''''''''''''''''''
        ' set variable for index
        ''''''''''''''''''''''''''
        ' of user control
        wkchidx = m_EqItemNo - 1

        ''''''''''''''''''''''''''''
        ' set context data for cross channel copy
        ''''''''''''''''''''''''''''
        If (e.Button = Windows.Forms.MouseButtons.Right) Then

            ' set work data of cross channel copy
            m_CopyFunc.Index = wkchidx
            ' m_CopyFunc.Index is the 0-based slot the menu was opened on, and MenuItemPut_Click
            ' pastes into that slot.
            m_CopyFunc.WorkData = m_EqWork

            ' show context menu
            ShowContextMenu(sender, New Point(e.X, e.Y))

        End If

    End Sub
    ''' <summary>
    ''' Handles of MeunItemCopy.Control
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MenuItemCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemCopy.Click
        ' copy 
        m_CopyFunc.Copy()
    End Sub
    ''' <summary>
    ''' Handels of MenuItemPut.Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MenuItemPut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemPut.Click

        Dim tcnt As Integer         ' count of cell - raw
        Dim tcmax As Integer        ' max count of cell - raw
        Dim applied As Boolean = False                  ' applied to put

        ' work variable 
        tcnt = GetTypeCount(m_CopyFunc.CopyType, m_CopyFunc.Index)
        ' The limits are the same as for a type change. THR is always accepted, PEQ while fewer
        ' than 10 other slots hold PEQ, and HPF and LPF only when no other slot has that type.
        tcmax = GetTypeMax(m_CopyFunc.CopyType)

        '''''''''''''''''''''''
        ' check for put oppotunity
        '''''''''''''''''''''''
        Select Case m_CopyFunc.CopyType

            ' EQ-OFF
            Case EQITEM_TYPE_THR
                applied = True

                ' PEQ
            Case EQITEM_TYPE_PEQ
                If (tcnt < tcmax) Then
                    applied = True
                End If

                ' HPF,LPF
            Case EQITEM_TYPE_HPF, EQITEM_TYPE_LPF
                If (tcnt < tcmax) Then
                    applied = True
                End If
        End Select

        ' When the paste is refused, nothing happens and no message is shown. Otherwise fields,
        ' graph and set data are refreshed in the same order as a type change.
        If (applied) Then
            ' put copy function
            m_CopyFunc.Put()

            ' update eq user control
            UpdateData(m_CopyFunc.Index)

            ' update eq graph 
            UpdateGraph()

            '''''''''''''''''
            ' save eq data
            '''''''''''''''''
            SaveEqData()
        End If

    End Sub
    ''' <summary>
    ''' Handels of Type.SelectedIndexchanged
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxSelect_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSelect.SelectedIndexChanged

        ' test code 
        Dim cmb As ComboBox = CType(sender, ComboBox)

        ' index of user conrol
        Dim selidx As Integer       ' seelcted index of list

        If (m_SetData Is Nothing) Then
            Return
        End If

        ''''''''''''''''''''''''''''''
        ' check for list-items element 
        ''''''''''''''''''''''''''''''
        If (cmb.SelectedIndex < 0) Then
            Return
        End If

        '''''''''''''''''''''''''''
        ' get selected list-indexd
        '''''''''''''''''''''''''''
        ' selected type 
        selidx = CInt(cmb.SelectedItem)

        '''''''''''''''''''''''''''''
        ' check for changing selected
        '''''''''''''''''''''''''''''
        If (m_EqItemNo = selidx) Then
            ' UpdateEqItemNo also sets SelectedItem by code; this return keeps that from reloading
            ' the fields.
            Return
        End If

        ''''''''''''''''''''''''''''''''''
        ' set eq data for selected changed
        ''''''''''''''''''''''''''''''''''
        m_EqItemNo = selidx

        ''''''''''''''''''''''''
        ' set user control 
        ''''''''''''''''''''''''
        ' update eq user control
        UpdateData(selidx - 1)

    End Sub
#End Region

#Region "User Defined Member"
    ''' <summary>
    ''' Init form controls
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitFormControls()

        Dim idx As Integer          ' working of index

        ''''''''''''''''''''
        ' initialize control
        ''''''''''''''''''''
        ' form control
        Me.Text = My.Resources.key_TitleEq

        ' bottun control
        ButtonFlatSet.Text = My.Resources.key_ButtonFlatSet
        ButtonAdjust.Text = My.Resources.key_ButtonAdjust

        ' label control
        LabelSelect.Text = My.Resources.Key_EqDataSelect
        LabelType1.Text = My.Resources.key_Type
        LabelFreq1.Text = My.Resources.key_FreqHz
        LabelGain1.Text = My.Resources.key_GainDb
        LabelQ1.Text = My.Resources.key_Q
        LabelEnable1.Text = My.Resources.key_Enable

        ' menu control
        MenuItemCopy.Text = My.Resources.key_MenuCopy
        MenuItemPut.Text = My.Resources.key_MenuPut

        '''''''''''''''''''''''''''
        ' set value to string list 
        '''''''''''''''''''''''''''
        ' type items
        ReDim m_TypeItems(CBO_TYPE_MAX - 1)
        ' Each string is placed at the index of its type constant, so a list position equals the
        ' type code. The type handler and UpdateType rely on this.
        m_TypeItems(EQITEM_TYPE_THR) = My.Resources.key_Through
        m_TypeItems(EQITEM_TYPE_PEQ) = My.Resources.key_Peq
        m_TypeItems(EQITEM_TYPE_HPF) = My.Resources.key_Hpf6dB
        m_TypeItems(EQITEM_TYPE_LPF) = My.Resources.key_Lpf6dB

        ' freq items
        ReDim m_FreqItems(CBO_FREQ_MAX - 1)
        For idx = 0 To CBO_FREQ_MAX - 1
            ' These lists are built once from the value tables of m_EqWork. Stored Freq, Gain and
            ' Q values are indexes into them, so they must stay below CBO_FREQ_MAX, CBO_GAIN_MAX
            ' and CBO_Q_MAX.
            m_FreqItems(idx) = GetFreqString(m_EqWork.FreqValue(idx))
        Next

        ' gain items
        ReDim m_GainItems(CBO_GAIN_MAX - 1)
        For idx = 0 To CBO_GAIN_MAX - 1
            ' Only positive gains get the plus prefix. Zero is shown as "0", and negative values
            ' keep their own minus sign.
            If (m_EqWork.GainValue(idx) > 0) Then
                m_GainItems(idx) = My.Resources.Key_Plus + m_EqWork.GainValue(idx).ToString()
            Else
                m_GainItems(idx) = m_EqWork.GainValue(idx).ToString()
            End If

        Next

        ' Q items
        ReDim m_QItems(CBO_Q_MAX - 1)
        For idx = 0 To CBO_Q_MAX - 1
            m_QItems(idx) = GetQString(m_EqWork.QValue(idx))
        Next

        ' EqItemNo item
        ReDim m_EqItemNoItems(EQ_PARA_MAX - 1)
        For idx = LBound(m_EqItemNoItems) To UBound(m_EqItemNoItems)
            ' Items are 1-based text, and UpdateEqItemNo selects by the same text.
            m_EqItemNoItems(idx) = (idx + 1).ToString()
        Next

    End Sub
    ''' <summary>
    ''' Update form controls
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateData()

        ' index of eq data
        Dim idx As Integer          ' index of eq data

        ''''''''''''''''''''''''''''''''''
        ' caliulation index of eq data
        ''''''''''''''''''''''''''''''''''
        idx = m_EqItemNo - 1

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            ' This overload also rebuilds and reselects the select list. Single-slot changes call
            ' UpdateData(idx) instead.
            Return
        End If

        ''''''''''''
        ' update eq
        ''''''''''''
        ' update eq item no control
        UpdateEqItemNo(idx)

        ' update eq user control
        UpdateData(idx)

    End Sub
    ''' <summary>
    ''' Update form controls
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateData(ByVal idx As Integer)

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            Return
        End If

        '''''''''''''
        ' update eq
        '''''''''''''
        ' update type control
        UpdateType(idx)

        ' update type picture box control
        UpdateTypePicture(idx)

        ' update freq control
        UpdateFreq(idx)

        ' update gain control
        UpdateGain(idx)

        ' update q control
        UpdateQ(idx)

        ' update enable control
        UpdateEnable(idx)

    End Sub
    ''' <summary>
    ''' Update type comboxbox
    ''' </summary>
    ''' <param name="idx"></param>
    ''' <remarks></remarks>
    Private Sub UpdateType(ByVal idx As Integer)

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            Return
        End If

        ''''''''''''''''''''''
        ' update ComboBox Type
        ''''''''''''''''''''''
        On Error GoTo ERROR_HANDLER
        ' The list is rebuilt on every update. A stored type outside m_TypeItems ends in the
        ' message box below instead of an exception.
        SetTypeComboBox(idx, ComboBoxType1)
        ' Setting SelectedItem raises SelectedIndexChanged, and the handler returns because the
        ' stored type already matches.
        ComboBoxType1.SelectedItem = m_TypeItems(m_EqWork.Item(idx).Type)
        Exit Sub

        '''''''''''''''''
        ' error handler
        '''''''''''''''''
ERROR_HANDLER:
        MsgBox("ERROR:UpdateType index=" + idx.ToString() + ", type=" + m_EqWork.Item(idx).Type.ToString())

    End Sub
    ''' <summary>
    ''' Update type pictute control
    ''' </summary>
    ''' <param name="idx"></param>
    ''' <remarks></remarks>
    Private Sub UpdateTypePicture(ByVal idx As Integer)

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            Return
        End If

        '''''''''''''''''''''''''''''
        ' update PictureBox Type Graph
        '''''''''''''''''''''''''''''
        On Error GoTo ERROR_HANDLER
        Select Case m_EqWork.Item(idx).Type
            Case EQITEM_TYPE_PEQ
                PictureBoxType1.BackgroundImage = My.Resources.PEQ
                PictureBoxType1.Visible = True

            Case EQITEM_TYPE_HPF
                PictureBoxType1.BackgroundImage = My.Resources.HPF6dB
                PictureBoxType1.Visible = True

            Case EQITEM_TYPE_LPF
                PictureBoxType1.BackgroundImage = My.Resources.Lpf6dB
                PictureBoxType1.Visible = True

            Case Else
                PictureBoxType1.Visible = False

        End Select

        Exit Sub

        '''''''''''''''''
        ' error handler
        '''''''''''''''''
ERROR_HANDLER:
        MsgBox("ERROR:UpdateTypePicture index=" + idx.ToString())

    End Sub
    ''' <summary>
    ''' Update freq control
    ''' </summary>
    ''' <param name="idx"></param>
    ''' <remarks></remarks>
    Private Sub UpdateFreq(ByVal idx As Integer)

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            Return
        End If

        '''''''''''''''''''''''''''''
        ' update CombBox Freq
        '''''''''''''''''''''''''''''
        On Error GoTo ERROR_HANDLER
        Select Case m_EqWork.Item(idx).Type
            ' Frequency is shown for all three filter types, but gain and Q only for PEQ (see
            ' UpdateGain and UpdateQ). THR hides them all.
            Case EQITEM_TYPE_PEQ, EQITEM_TYPE_HPF, EQITEM_TYPE_LPF
                SetFreqComboBox(idx, ComboBoxFreq1)
                ComboBoxFreq1.SelectedItem = m_FreqItems(m_EqWork.Item(idx).Freq)
                ComboBoxFreq1.Visible = True

            Case Else
                ComboBoxFreq1.Visible = False

        End Select
        Exit Sub

        '''''''''''''''''
        ' error handler
        '''''''''''''''''
ERROR_HANDLER:
        MsgBox("ERROR:UpdateFreq index=" + idx.ToString() + ", freq=" + m_EqWork.Item(idx).Freq.ToString())

    End Sub
    ''' <summary>
    ''' Update gain control
    ''' </summary>
    ''' <param name="idx"></param>
    ''' <remarks></remarks>
    Private Sub UpdateGain(ByVal idx As Integer)

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            Return
        End If

        '''''''''''''''''''''''''''''
        ' update CombBox Gain
        '''''''''''''''''''''''''''''
        On Error GoTo ERROR_HANDLER
        Select Case m_EqWork.Item(idx).Type
            Case EQITEM_TYPE_PEQ
                SetGainComboBox(idx, ComboBoxGain1)
                ComboBoxGain1.SelectedItem = m_GainItems(m_EqWork.Item(idx).Gain)
                ComboBoxGain1.Visible = True

            Case Else
                ComboBoxGain1.Visible = False
        End Select
        Exit Sub

        '''''''''''''''''
        ' error handler
        '''''''''''''''''
ERROR_HANDLER:
        MsgBox("ERROR:UpdateGain index=" + idx.ToString() + ", gain=" + m_EqWork.Item(idx).Gain.ToString())

    End Sub
    ''' <summary>
    ''' Update Q control
    ''' </summary>
    ''' <param name="idx"></param>
    ''' <remarks></remarks>
    Private Sub UpdateQ(ByVal idx As Integer)

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            Return
        End If

        '''''''''''''''''''''''''''''
        ' update CombBox Q
        '''''''''''''''''''''''''''''
        On Error GoTo ERROR_HANDLER
        Select Case m_EqWork.Item(idx).Type
            Case EQITEM_TYPE_PEQ
                SetQComboBox(idx, ComboBoxQ1)
                ComboBoxQ1.SelectedItem = m_QItems(m_EqWork.Item(idx).Q)
                ComboBoxQ1.Visible = True

            Case Else
                ComboBoxQ1.Visible = False
        End Select
        Exit Sub

        '''''''''''''''''
        ' error handler
        '''''''''''''''''
ERROR_HANDLER:
        MsgBox("ERROR:UpdateQ index=" + idx.ToString() + ", q=" + m_EqWork.Item(idx).Q.ToString())

    End Sub
    ''' <summary>
    ''' Update Enable control
    ''' </summary>
    ''' <param name="idx"></param>
    ''' <remarks></remarks>
    Private Sub UpdateEnable(ByVal idx As Integer)

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            Return
        End If

        '''''''''''''''''''''''''''''
        ' update CombBox Enable
        '''''''''''''''''''''''''''''
        On Error GoTo ERROR_HANDLER
        Select Case m_EqWork.Item(idx).Type
            Case EQITEM_TYPE_PEQ, EQITEM_TYPE_HPF, EQITEM_TYPE_LPF
                CheckBoxEnable1.Checked = m_EqWork.Item(idx).Enable
                CheckBoxEnable1.Visible = True

            Case Else
                CheckBoxEnable1.Visible = False
        End Select
        Exit Sub

        '''''''''''''''''
        ' error handler
        '''''''''''''''''
ERROR_HANDLER:
        MsgBox("ERROR:UpdateEnable index=" + idx.ToString() + ", enable=" + m_EqWork.Item(idx).Enable.ToString())

    End Sub
    ''' <summary>
    ''' Update eq graph
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateGraph()

        ' SpEqFixData is cleared before EQData is set, so the graph draws only this control's work
        ' data.
        ucFilterGraph.SpEqFixData = Nothing

        ' set Eq data 
        ucFilterGraph.EQData = m_EqWork

        ' update graph
        ucFilterGraph.UpdateGraph()

    End Sub
    Private Sub SetTypeComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            Return
        End If

        ''''''''''''''''''
        ' set type string 
        ''''''''''''''''''
        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_TypeItems)
            .EndUpdate()
        End With

    End Sub
    Private Sub SetFreqComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)

        ' working
        Dim widx As Integer

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            Return
        End If

        ''''''''''''''''''
        ' set freq string 
        ''''''''''''''''''
        With cmb
            .BeginUpdate()
            .Items.Clear()

            ' THR leaves the list empty; UpdateFreq hides this combo for THR.
            Select Case m_EqWork.Item(idx).Type
                ' THR
                Case EQITEM_TYPE_THR
                    ' PEQ
                Case EQITEM_TYPE_PEQ
                    ' The list is filled from the highest index down, so the combo position runs
                    ' opposite to the data index. With CBO_FREQ_MAX items, position p is data
                    ' index CBO_FREQ_MAX - 1 - p. For that reason the handler maps back with
                    ' Array.IndexOf on m_FreqItems and does not use SelectedIndex.
                    For widx = CBO_FREQ_MAX - 1 To 0 Step -1
                        .Items.Add(m_FreqItems(widx))
                    Next
                    ' HPF
                Case EQITEM_TYPE_HPF
                    For widx = CBO_FREQ_MAX - 1 To 0 Step -1
                        .Items.Add(m_FreqItems(widx))
                    Next
                    ' LPF
                Case EQITEM_TYPE_LPF
                    For widx = CBO_FREQ_MAX - 1 To 0 Step -1
                        .Items.Add(m_FreqItems(widx))
                    Next
            End Select
            .EndUpdate()
        End With

    End Sub
    Private Sub SetGainComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        Dim widx As Integer

        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            Return
        End If

        ''''''''''''''''''
        ' set gain string 
        ''''''''''''''''''
        With cmb
            .BeginUpdate()
            .Items.Clear()

            ' Same reversed order as the frequency list, so ComboBoxGain_SelectedIndexChanged maps
            ' the selection back through m_GainItems.
            For widx = CBO_GAIN_MAX - 1 To 0 Step -1
                .Items.Add(m_GainItems(widx))
            Next
            .EndUpdate()
        End With
    End Sub
    Private Sub SetQComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        Dim widx As Integer
        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            Return
        End If

        ''''''''''''''''''
        ' set q string 
        ''''''''''''''''''
        With cmb
            .BeginUpdate()
            .Items.Clear()

            ' Same reversed order as the frequency list, so ComboBoxQ_SelectedIndexChanged maps
            ' the selection back through m_QItems.
            For widx = CBO_Q_MAX - 1 To 0 Step -1
                .Items.Add(m_QItems(widx))
            Next
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Get eq data from set data
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetEqData()

        ' index of eq data
        Dim idx As Integer          ' index of eq data
        Dim widx As Integer         ' work of eq data index

        ''''''''''''''''''''''
        ' initialize variable
        ''''''''''''''''''''''
        ' class of eq work data 
        m_EqWork.Clear()

        ' pointer of eq data
        idx = 0

        ' The work list is rebuilt in a fixed order: PEQ bands first, then HPF, then LPF. Slot
        ' positions can therefore differ from what was edited, while Index keeps the device band
        ' number of each PEQ.
        With m_SetData.Inputs.Item(m_Index).D001

            ''''''''''''''''''''''''''''''''''''''''''
            ' get eq data from input channel
            ''''''''''''''''''''''''''''''''''''''''''
            ' eeq PEQ data
            If (.Eq.OnOff) Then

                ' Bands are read only when Eq.OnOff is set. With it off, no PEQ slot is loaded
                ' whatever the band data holds.
                For widx = EQPEQ_TOTAL_MIN To EQPEQ_TOTAL_MAX
                    ' check for gain flat
                    If (.Eq.Item(widx).Gain <> enumGAIN.PM0) Then
                        ' index = idx
                        m_EqWork.Item(idx).Index = widx             ' index ported from PEQ
                        m_EqWork.Item(idx).Type = EQITEM_TYPE_PEQ
                        m_EqWork.Item(idx).Freq = .Eq.Item(widx).Freq
                        m_EqWork.Item(idx).Gain = .Eq.Item(widx).Gain
                        m_EqWork.Item(idx).Q = .Eq.Item(widx).Q
                        ' Everything loaded is marked enabled, because SetEqData never writes a
                        ' disabled slot.
                        m_EqWork.Item(idx).Enable = True

                        ' increment of index
                        idx = idx + 1
                    End If

                Next
            End If

            ' eq HPF data
            If (.Filter.Hpf <> enumHPF.OFF) Then
                m_EqWork.Item(idx).Type = EQITEM_TYPE_HPF
                ' This undoes the +1 applied in SetEqData and ButtonAdjust, so device value 5
                ' becomes frequency index 4.
                m_EqWork.Item(idx).Freq = .Filter.Hpf - 1
                m_EqWork.Item(idx).Enable = True

                ' increment of index
                idx = idx + 1
            End If

            ' eq LPF data
            If (.Filter.Lpf <> enumLPF.OFF) Then
                m_EqWork.Item(idx).Type = EQITEM_TYPE_LPF
                m_EqWork.Item(idx).Freq = .Filter.Lpf
                m_EqWork.Item(idx).Enable = True

                ' increment of index
                idx = idx + 1

            End If


        End With

    End Sub
    ''' <summary>
    ''' Put eq data to set data
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetEqData()

        ' index of eq data
        Dim idx As Integer          ' index of eq data
        Dim widx As Integer         ' work of eq data index

        ''''''''''''''''''''''
        ' initialize variable
        ''''''''''''''''''''''
        With m_SetData.Inputs.Item(m_Index).D001

            ' clear eq data
            .Eq.Clear()

            .Filter.Clear()

            ' pointer od eq data 
            idx = 0

            ' Eq and Filter are cleared first, so a band removed from the work data also
            ' disappears from the set data. PEQ bands go into Eq.Item packed from 0 in slot order,
            ' skipping disabled slots and gain index 12. Such a slot is therefore gone after the
            ' next GetEqData.
            For widx = 0 To EQ_PARA_MAX - 1
                '''''''''''''''''''''''''''''''''''''''''''''
                ' copy th eq data from class of eq work data
                '''''''''''''''''''''''''''''''''''''''''''''
                Select Case m_EqWork.Item(widx).Type
                    Case EQITEM_TYPE_PEQ
                        ' check for gain flat
                        If (m_EqWork.Item(widx).Enable) And (m_EqWork.Item(widx).Gain <> enumGAIN.PM0) Then
                            .Eq.Item(idx).Freq = m_EqWork.Item(widx).Freq
                            .Eq.Item(idx).Gain = m_EqWork.Item(widx).Gain
                            .Eq.Item(idx).Q = m_EqWork.Item(widx).Q
                            ' OnOff is only set here, once at least one band has been written.
                            .Eq.OnOff = True

                            ' increment of pointer
                            idx = idx + 1
                        End If

                    Case EQITEM_TYPE_HPF
                        If (m_EqWork.Item(widx).Enable) Then
                            ' The device HPF value is the frequency index plus one, because
                            ' GetEqData reads 0 as no HPF. For example, index 4 is stored as 5 and
                            ' read back as 4.
                            .Filter.Hpf = m_EqWork.Item(widx).Freq + 1
                        End If

                    Case EQITEM_TYPE_LPF
                        If (m_EqWork.Item(widx).Enable) Then
                            ' If two slots held the same filter type, the later slot would win.
                            ' GetTypeMax limits HPF and LPF to one slot each.
                            .Filter.Lpf = m_EqWork.Item(widx).Freq
                        End If


                End Select

            Next widx
        End With

        ' stereo link
        If (m_SetData.Inputs.StereoLink(m_Index) = True) Then
            ' After writing, a stereo-linked channel copies its EQ and filter data to the next
            ' input, so the pair stays identical after every save.
            m_SetData.Inputs.Item(m_Index + 1).D001.Eq.Copy(m_SetData.Inputs.Item(m_Index).D001.Eq)
            m_SetData.Inputs.Item(m_Index + 1).D001.Filter.Copy(m_SetData.Inputs.Item(m_Index).D001.Filter)
        End If

    End Sub
    ''' <summary>
    ''' Get frequency string
    ''' </summary>
    ''' <param name="freq"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetFreqString(ByVal freq As Double) As String

        '''''''''''''''''''''''''''''''''
        ' get string of frequency value
        '''''''''''''''''''''''''''''''''
        If (freq >= 10000) Then
            ' From 10000 Hz the value is shown in kHz with one decimal. For example, 10000 gives
            ' "10", which becomes "10.0k", and 12500 gives "12.5k".
            Dim buf As String = (freq / 1000).ToString()

            If buf.Length = 2 Then
                buf = buf + ".0"
            End If

            GetFreqString = buf + "k"

        ElseIf (freq >= 1000) Then

            ' Between 1000 and 9999 Hz the value is padded to two decimals. 1000 gives "1.00k",
            ' 1500 gives "1.50k", and 1250 stays "1.25k".
            Dim buf As String = (freq / 1000).ToString()

            If buf.Length = 1 Then
                buf = buf + ".00"
            ElseIf buf.Length = 3 Then
                buf = buf + "0"
            End If

            GetFreqString = buf + "k"

        ElseIf (freq >= 100) Then
            ' From 100 to 999 Hz the plain number is shown, for example "250".
            Dim buf As String = freq.ToString()
            GetFreqString = buf

        Else
            Dim buf As String = freq.ToString()
            ' Below 100 Hz a whole two-digit value gets ".0", so 20 gives "20.0", while 31.5 is
            ' left as it is.
            If buf.Length = 2 Then
                buf = buf + ".0"
            End If
            GetFreqString = buf

        End If

    End Function
    ''' <summary>
    ''' Get q-value string
    ''' </summary>
    ''' <param name="q"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetQString(ByVal q As Double) As String

        ' return value
        Dim buf As String

        ''''''''''''''''''''''''''
        ' get string of q-value
        ''''''''''''''''''''''''''
        buf = q.ToString()
        ' A whole single-digit Q gets ".0", so 2 gives "2.0", while 0.7 and 10 are left as they
        ' are.
        If buf.Length = 1 Then
            buf = buf + ".0"
        End If
        GetQString = buf

    End Function
    ''' <summary>
    ''' Get count of specific type
    ''' </summary>
    ''' <param name="iType"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetTypeCount(ByVal iType As Integer, ByVal idx As Integer) As Integer

        ' count of Type
        Dim cnt As Integer          ' count of type
        Dim i As Integer            ' work of loop

        ''''''''''''''''''
        ' get count of type
        ''''''''''''''''''
        cnt = 0
        For i = 0 To EQ_PARA_MAX - 1
            ' The slot at idx is left out so callers can check whether that slot may take the
            ' type. Passing an index outside 0 to EQ_PARA_MAX - 1 counts every slot.
            If i <> idx Then
                If m_EqWork.Item(i).Type = iType Then
                    cnt = cnt + 1
                End If
            End If
        Next
        GetTypeCount = cnt

    End Function
    ''' <summary>
    ''' Get max count of specific type
    ''' </summary>
    ''' <param name="iType"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetTypeMax(ByVal iType As Integer) As Integer

        ' max count of type
        Dim cnt As Integer          ' count of type

        ''''''''''''''''''
        ' get count of type
        ''''''''''''''''''
        cnt = 0
        ' Any type not listed gets 0, and no count is below 0, so an unknown type is never
        ' accepted.
        Select Case iType
            ' THR
            Case EQITEM_TYPE_THR
                cnt = EQ_PARA_MAX

                ' PEQ
            Case EQITEM_TYPE_PEQ
                ' At most 10 slots may hold PEQ at once.
                cnt = EQ_MAX
                Return cnt

                ' HPF,LPF
            Case EQITEM_TYPE_HPF, EQITEM_TYPE_LPF
                cnt = 1
        End Select

        GetTypeMax = cnt

    End Function
    ''' <summary>
    ''' Show context menu 
    ''' </summary>
    ''' <param name="obj"></param>
    ''' <param name="pt"></param>
    ''' <remarks></remarks>
    Private Sub ShowContextMenu(ByVal obj As Object, ByVal pt As Point)

        MenuItemCopy.Enabled = m_CopyFunc.EnabledCopy
        MenuItemPut.Enabled = m_CopyFunc.EnabledPut

        ContextMenuEdit.Show(CType(obj, Control), pt)

    End Sub
    ''' <summary>
    ''' Queues adjust data of peq setting
    ''' </summary>
    ''' <param name="chidx">channel index</param>
    ''' <param name="bandidx">peq band index</param>
    ''' <param name="igval">gain value</param>
    ''' <param name="iqval">q value</param>
    ''' <param name="ifval">freq value</param>
    Private Sub AdjustEqSetting(ByVal chidx As Integer, ByVal bandidx As Integer, ByVal igval As Integer, ByVal iqval As Integer, ByVal ifval As Integer)

        ' adjust data 
        Dim adj_data As ClassAdjustData

        ''''''''''''''''''''''''''    
        ' check for channel index
        ''''''''''''''''''''''''''    
        If (chidx < EQ_IN_CH_MIN) Or (chidx > EQ_IN_CH_MAX) Then
            ' A value outside its range queues nothing for that band, and no message is shown.
            Return
        End If

        ''''''''''''''''''''''''''    
        ' check for band index
        ''''''''''''''''''''''''''    
        If (bandidx < EQPEQ_TOTAL_MIN) Or (bandidx > EQPEQ_TOTAL_MAX) Then
            Return
        End If

        '''''''''''''''''''''''
        ' check for gain value
        '''''''''''''''''''''''
        If (igval < CBO_GAIN_MIN) Or (igval > CBO_GAIN_MAX - 1) Then
            Return
        End If

        '''''''''''''''''''''''
        ' check for freq value
        '''''''''''''''''''''''
        If (ifval < CBO_FREQ_MIN) Or (ifval > CBO_FREQ_MAX - 1) Then
            Return
        End If

        '''''''''''''''''''''''
        ' check for q value
        '''''''''''''''''''''''
        If (iqval < CBO_Q_MIN) Or (iqval > CBO_Q_MAX - 1) Then
            Return
        End If

        ''''''''''''''''
        ' create a class 
        ''''''''''''''''
        adj_data = New ClassAdjustData

        ' set command and its length 
        adj_data.Command = CMD_D001
        adj_data.DataLength = CMD_D001_LENGTH

        ' set data
        adj_data.Item(0) = 0                    ' sub command of eq on-off 
        ' Byte 0 is 0, byte 1 the channel, byte 2 EQ_EQDATA and byte 3 the band, followed by the
        ' gain, Q and frequency indexes in that order.
        adj_data.Item(1) = CByte(chidx)          ' input channel
        adj_data.Item(2) = EQ_EQDATA            ' sub command of eq data 
        adj_data.Item(3) = CByte(bandidx)        'TYPE PEQ
        adj_data.Item(4) = CByte(igval)
        adj_data.Item(5) = CByte(iqval)
        adj_data.Item(6) = CByte(ifval)

        ' Enqueue object
        m_AdjustData.AddData(adj_data)

    End Sub
    Private Sub AdjustEqOffSetting(ByVal chidx As Integer, ByVal bandidx As Integer, ByVal igval As Integer, ByVal iqval As Integer, ByVal ifval As Integer)

        ' adjust data 
        Dim adj_data As ClassAdjustData

        ''''''''''''''''''''''''''    
        ' check for channel index
        ''''''''''''''''''''''''''    
        If (chidx < EQ_IN_CH_MIN) Or (chidx > EQ_IN_CH_MAX) Then
            Return
        End If

        ''''''''''''''''''''''''''    
        ' check for band index
        ''''''''''''''''''''''''''    
        If (bandidx < EQPEQ_TOTAL_MIN) Or (bandidx > EQPEQ_TOTAL_MAX) Then
            Return
        End If

        '''''''''''''''''''''''
        ' check for gain value
        '''''''''''''''''''''''
        If (igval < CBO_GAIN_MIN) Or (igval > CBO_GAIN_MAX - 1) Then
            Return
        End If

        '''''''''''''''''''''''
        ' check for freq value
        '''''''''''''''''''''''
        If (ifval < CBO_FREQ_MIN) Or (ifval > CBO_FREQ_MAX - 1) Then
            Return
        End If

        '''''''''''''''''''''''
        ' check for q value
        '''''''''''''''''''''''
        If (iqval < CBO_Q_MIN) Or (iqval > CBO_Q_MAX - 1) Then
            Return
        End If

        ''''''''''''''''
        ' create a class 
        ''''''''''''''''
        adj_data = New ClassAdjustData

        ' set command and its length 
        adj_data.Command = CMD_D001
        adj_data.DataLength = CMD_D001_LENGTH

        ' set data
        adj_data.Item(0) = 0                    ' sub command of eq on-off 
        adj_data.Item(1) = CByte(chidx)          ' input channel
        ' The only difference from AdjustEqSetting is EQ_OFF in byte 2.
        adj_data.Item(2) = EQ_OFF				' sub command of eq data 
        adj_data.Item(3) = CByte(bandidx)
        adj_data.Item(4) = CByte(igval)
        adj_data.Item(5) = CByte(iqval)
        adj_data.Item(6) = CByte(ifval)

        ' Enqueue object
        m_AdjustData.AddData(adj_data)

    End Sub
    ''' <summary>
    ''' Queues adjust data of HPF setting
    ''' </summary>
    ''' <param name="chidx">channel index</param>
    ''' <param name="ival">freq value</param>
    Private Sub AdjustFilterSettingHpf(ByVal chidx As Integer, ByVal ival As Integer)

        ' adjust data 
        Dim adj_data As ClassAdjustData

        ''''''''''''''''''''''''''    
        ' check for channel index
        ''''''''''''''''''''''''''    
        If (chidx < EQ_IN_CH_MIN) Or (chidx > EQ_IN_CH_MAX) Then
            Return
        End If

        '''''''''''''''''''''''
        ' check for i value
        '''''''''''''''''''''''
        If (ival < FILTER_VALUE_MIN) Or (ival > FILTER_VALUE_MAX * 2 - 1) Then
            ' HPF and LPF share this range. ButtonAdjust sends 0 for no HPF and the top of the
            ' range for no LPF.
            Return
        End If

        ''''''''''''''''
        ' create a class 
        ''''''''''''''''
        adj_data = New ClassAdjustData

        ' set command and its length 
        adj_data.Command = CMD_D002
        adj_data.DataLength = CMD_D002_LENGTH

        ' set data
        adj_data.Item(0) = 0					' sub command of filter
        adj_data.Item(1) = CByte(chidx)			' input channel
        adj_data.Item(2) = FIL_HPF				' sub command of hpf 
        adj_data.Item(3) = CByte(ival)

        ' Enqueue object
        m_AdjustData.AddData(adj_data)

    End Sub
    ''' <summary>
    ''' Queues adjust data of LPF setting
    ''' </summary>
    ''' <param name="chidx">channel index</param>
    ''' <param name="ival">freq value</param>
    Private Sub AdjustFilterSettingLpf(ByVal chidx As Integer, ByVal ival As Integer)

        ' adjust data 
        Dim adj_data As ClassAdjustData

        ''''''''''''''''''''''''''    
        ' check for channel index
        ''''''''''''''''''''''''''    
        If (chidx < EQ_IN_CH_MIN) Or (chidx > EQ_IN_CH_MAX) Then
            Return
        End If

        '''''''''''''''''''''''
        ' check for i value
        '''''''''''''''''''''''
        If (ival < FILTER_VALUE_MIN) Or (ival > FILTER_VALUE_MAX * 2 - 1) Then
            Return
        End If

        ''''''''''''''''
        ' create a class 
        ''''''''''''''''
        adj_data = New ClassAdjustData

        ' set command and its length 
        adj_data.Command = CMD_D002
        adj_data.DataLength = CMD_D002_LENGTH

        ' set data
        adj_data.Item(0) = 0                    ' sub command of filter
        adj_data.Item(1) = CByte(chidx)          ' input channel
        adj_data.Item(2) = FIL_LPF              ' sub command of lpf 
        adj_data.Item(3) = CByte(ival)

        ' Enqueue object
        m_AdjustData.AddData(adj_data)

    End Sub
    ''' <summary>
    ''' Set EqItemNo for string list
    ''' </summary>
    ''' <param name="cmb"></param>
    ''' <remarks></remarks>
    Private Sub SetEqItemNoComboBox(ByRef cmb As ComboBox)

        '''''''''''''''''
        ' set EqItemNo 
        '''''''''''''''''
        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_EqItemNoItems)
            .EndUpdate()
        End With

    End Sub
    ''' <summary>
    ''' Update EqItemNo for string list
    ''' </summary>
    ''' <param name="idx"></param>
    ''' <remarks></remarks>
    Private Sub UpdateEqItemNo(ByVal idx As Integer)

        '''''''''''''''''''''
        ' check for data limit
        '''''''''''''''''''''
        If (idx < 0) Or (idx > EQ_PARA_MAX - 1) Then
            Return
        End If

        ''''''''''''''''''''''
        ' update ComboBox Type
        ''''''''''''''''''''''
        On Error GoTo ERROR_HANDLER
        SetEqItemNoComboBox(ComboBoxSelect)
        ' Setting SelectedItem raises ComboBoxSelect_SelectedIndexChanged, which returns because
        ' m_EqItemNo already matches.
        ComboBoxSelect.SelectedItem = (idx + 1).ToString()
        Exit Sub

        '''''''''''''''''
        ' error handler
        '''''''''''''''''
ERROR_HANDLER:
        MsgBox("ERROR:UpdateEqItemNo index=" + idx.ToString())

    End Sub
    ''' <summary>
    ''' Save eq data
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveEqData()

        '''''''''''''''''''
        ' send message 
        '''''''''''''''''''
        ' set data to data
        SetEqData()

        ' save work-data to pre-data
        m_PreEqWork.Copy(m_EqWork)

    End Sub
#End Region

#Region "For Other User Control"
    ''' <summary>
    ''' Update list of input channel
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpdateDisplay()

        If (m_SetData Is Nothing) Then
            Return
        End If

        Dim P_Volin As UserControlVolIn = Nothing
        Dim P_FisBon As UserControlFishBoneMix = Nothing
        Dim bResult As Boolean

        '''''''''''''''''''''''''''''
        ' is not eq-enable input ch
        '''''''''''''''''''''''''''''
        If (m_SetData.EnabledInputCh(m_Index, True, False, True, True)) Then
            ' get data to control data 
            GetEqData()
            ' Loading replaces m_EqWork from the set data, refreshes the fields for the current
            ' m_EqItemNo and the graph, and takes a snapshot in m_PreEqWork. Nothing is written
            ' back until the next edit. The bypass toggle is reset, so the next ALL Bypass click
            ' passes False first.
            TextBoxInfo.Text = My.Resources.Key_In + (m_Index + 1).ToString() + "  : " + m_SetData.Inputs.Name(m_Index)
            UpdateData()

            ' update eq graph
            UpdateGraph()

            ' save work-data to pre-data
            m_PreEqWork.Copy(m_EqWork)

            ' for toggle of all bypass
            m_AllBypassToggle = False

        Else
            ' For a channel without EQ, the view switches to the UserControlVolIn window and Index
            ' is reset to 0.
            bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlVolIn", 2, P_Volin)
            If bResult = True Then
                P_Volin.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlVolIn", 2)

            bResult = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", 1, P_FisBon)
            If bResult Then
                P_FisBon.UpdateDispNoSelect()
            End If

            ' set member variable
            Index = 0

        End If


    End Sub
#End Region

#Region "Property"
    ''' <summary>
    ''' Get or set index of eq setting target
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Index() As Integer

        Get
            Index = m_Index
        End Get

        Set(ByVal Value As Integer)
            ' Setting Index does not reload anything; UpdateDisplay must run before the fields
            ' show the new channel.
            m_Index = Value
        End Set

    End Property
    Public Property EqItemNo() As Integer

        Get
            EqItemNo = m_EqItemNo
        End Get

        Set(ByVal value As Integer)
            ' There is no range check here. A value outside 1 to EQ_PARA_MAX makes UpdateData()
            ' return without changing the fields.
            m_EqItemNo = value
        End Set

    End Property
#End Region

End Class
