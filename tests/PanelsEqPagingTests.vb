Imports System.Drawing
Imports System.Reflection

''' <summary>
''' The EQ and paging panels of the main screen, opened from the routing panel as a user does and
''' edited through their own wired handlers; each edit is checked in m_SetData, on the panel and
''' after the setting is saved and opened again.
''' </summary>
Public Class PanelsEqPagingTests

    ''' <summary>D001T, ZP001T and C001T in slots 1-3; paging priority 1 on input 1, none on 2, 2 on the ZP input 3.</summary>
    Private Shared Function Setting() As FormBase
        Dim f = Ui.MainForm()
        Ui.Run(Sub()
                   m_SetData.Clear()
                   m_SetData(0) = SLOT_D001T
                   m_SetData(1) = SLOT_ZP001T
                   m_SetData(2) = SLOT_C001T
                   m_SetData.DevelopSlotSetModule()
                   m_SetData.Pagings(0) = 0
                   m_SetData.Pagings(1) = 3
                   m_SetData.Pagings(2) = 1
                   f.UpdateDisplay()
               End Sub)
        Return f
    End Function

    ''' <summary>Input EQ: a PEQ band edited on band 1 reaches the set data, the graph and a saved file.</summary>
    <Fact>
    Public Sub InputEqBandEdit()
        Dim f = Setting()
        Ui.Run(Sub()
                   Dim eq = Open(Of UserControlEqIn)("ButtonInEq1")
                   eq.ComboBoxType1.SelectedIndex = enumEQTYPE.PEQ
                   eq.CheckBoxEnable1.Checked = True
                   eq.ComboBoxGain1.SelectedItem = "-6"
                   With m_SetData.Inputs.Item(0).D001.Eq
                       Assert.True(.OnOff)
                       Assert.Equal(6, .Item(0).Gain)
                       ' the unused band 2 is cleared to its own default frequency
                       Assert.Equal(5, .Item(1).Freq)
                   End With
                   ' the curve dips below the 0 dB line in the middle of the graph
                   Dim pts = DirectCast(GetType(UserControlFilterGraph).GetField("m_Pdats", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(eq.ucFilterGraph), Point())
                   Assert.True(pts.Max(Function(p) p.Y) > eq.ucFilterGraph.PictureBoxGraph.Height \ 2 + 10)

                   SaveAndOpen(f, "eqin.A9M")
                   eq.UpdateDisplay()
                   Assert.Equal(CInt(enumEQTYPE.PEQ), eq.ComboBoxType1.SelectedIndex)
                   Assert.Equal("-6", eq.ComboBoxGain1.SelectedItem)
                   Assert.True(eq.CheckBoxEnable1.Checked)
               End Sub)
    End Sub

    ''' <summary>Output EQ: a speaker-EQ choice and an LPF band are stored, shown and kept in the file.</summary>
    <Fact>
    Public Sub OutputEqSpeakerEqAndBand()
        Dim f = Setting()
        Ui.Run(Sub()
                   Dim eq = Open(Of UserControlEqOut)("ButtonOutEq1")
                   eq.ComboBoxSpeakerEq.SelectedItem = A9000M2.My.Resources.Key_SpEq1
                   Assert.Equal(1, m_SetData.Outputs.Item(0).SpeakerEq)
                   eq.ComboBoxType1.SelectedIndex = enumEQTYPE.LPF
                   eq.CheckBoxEnable1.Checked = True
                   eq.ComboBoxFreq1.SelectedItem = "10.0k"
                   Assert.Equal(27, m_SetData.Outputs.Item(0).Filter.Lpf)

                   SaveAndOpen(f, "eqout.A9M")
                   eq.UpdateDisplay()
                   Assert.Equal(A9000M2.My.Resources.Key_SpEq1, eq.ComboBoxSpeakerEq.SelectedItem)
                   Assert.Equal(CInt(enumEQTYPE.LPF), eq.ComboBoxType1.SelectedIndex)
                   Assert.Equal("10.0k", eq.ComboBoxFreq1.SelectedItem)
               End Sub)
    End Sub

    ''' <summary>
    ''' EQ item copy/paste from the right-click menu: a PEQ band pastes into band 2; an HPF band is
    ''' refused where another band already holds the HPF.
    ''' </summary>
    <Fact>
    Public Sub EqItemCopyPaste()
        Setting()
        Ui.Run(Sub()
                   Dim eq = Open(Of UserControlEqIn)("ButtonInEq1")
                   eq.ComboBoxType1.SelectedIndex = enumEQTYPE.PEQ
                   eq.CheckBoxEnable1.Checked = True
                   eq.ComboBoxGain1.SelectedItem = "-6"
                   Raise(eq.ComboBoxType1, "OnMouseUp", Mouse(MouseButtons.Right, 5, 5))
                   eq.MenuItemCopy.PerformClick()
                   eq.ComboBoxSelect.SelectedItem = "2"
                   Raise(eq.ComboBoxType1, "OnMouseUp", Mouse(MouseButtons.Right, 5, 5))
                   eq.MenuItemPut.PerformClick()
                   eq.ContextMenuEdit.Close()
                   Assert.Equal(CInt(enumEQTYPE.PEQ), eq.ComboBoxType1.SelectedIndex)
                   Assert.Equal("-6", eq.ComboBoxGain1.SelectedItem)
                   Assert.Equal(6, m_SetData.Inputs.Item(0).D001.Eq.Item(1).Gain)

                   eq.ComboBoxSelect.SelectedItem = "3"
                   eq.ComboBoxType1.SelectedIndex = enumEQTYPE.HPF
                   eq.CheckBoxEnable1.Checked = True
                   Raise(eq.ComboBoxType1, "OnMouseUp", Mouse(MouseButtons.Right, 5, 5))
                   eq.MenuItemCopy.PerformClick()
                   eq.ComboBoxSelect.SelectedItem = "4"
                   Raise(eq.ComboBoxType1, "OnMouseUp", Mouse(MouseButtons.Right, 5, 5))
                   eq.MenuItemPut.PerformClick()
                   eq.ContextMenuEdit.Close()
                   Assert.Equal(CInt(enumEQTYPE.THROUGH), eq.ComboBoxType1.SelectedIndex)
               End Sub)
    End Sub

    ''' <summary>
    ''' Paging setting: an event's input, trigger, output and sync outputs, and the priority level;
    ''' a sync-out click toggles once, also on rows 30 and 31, which the Handles list joins.
    ''' </summary>
    <Fact>
    Public Sub PagingSettingEdit()
        Dim f = Setting()
        Ui.Run(Sub()
                   Dim pg = Open(Of UserControlPaging)("ButtonPaging")
                   pg.ComboBoxInput1.SelectedIndex = 1
                   Assert.Equal(1, m_SetData.Events(0).Input)
                   pg.ComboBoxTrigger1.SelectedItem = pg.ComboBoxTrigger1.Items.Cast(Of CmbItemPlus)().First(Function(i) i.Value = enumTRIGGER.CIN2)
                   Assert.Equal(CInt(enumTRIGGER.CIN2), m_SetData.Events(0).Trigger)
                   Raise(pg.PictureBoxInOut012, "OnClick", EventArgs.Empty)
                   Raise(pg.PictureBoxSyncOut01_03, "OnClick", EventArgs.Empty)
                   pg.ComboBoxInput30.SelectedIndex = 1
                   Raise(pg.PictureBoxSyncOut30_05, "OnClick", EventArgs.Empty)
                   pg.ComboBoxPriorityLevel.SelectedIndex = 2
                   Assert.True(m_SetData.Events(0)(1))
                   Assert.True(m_SetData.Events(0).SyncOut(2))
                   Assert.True(m_SetData.Events(29).SyncOut(4))
                   Assert.Equal(2, m_SetData.Inputs.PriorityLevel)

                   SaveAndOpen(f, "paging.A9M")
                   pg.UpdateDisplay()
                   Assert.Equal(1, pg.ComboBoxInput1.SelectedIndex)
                   Assert.Equal(CInt(enumTRIGGER.CIN2), DirectCast(pg.ComboBoxTrigger1.SelectedItem, CmbItemPlus).Value)
                   Assert.Equal(Color.Orange, pg.PictureBoxInOut012.BackColor)
                   Assert.Equal(Color.White, pg.PictureBoxInOut011.BackColor)
                   Assert.Equal(Color.Orange, pg.PictureBoxSyncOut01_03.BackColor)
                   Assert.Equal(Color.Orange, pg.PictureBoxSyncOut30_05.BackColor)
                   Assert.Equal(2, pg.ComboBoxPriorityLevel.SelectedIndex)
               End Sub)
    End Sub

    ''' <summary>Paging volume: dragging the tick up and clicking above it raise the level.</summary>
    <Fact>
    Public Sub PagingVolumeDragAndClick()
        Setting()
        Ui.Run(Sub()
                   Dim pv = Open(Of UserControlPagingVol)("ButtonPageVol")
                   Dim level = Function() m_SetData.Pagings.Outputs.Item(0).Volume.Level
                   Dim before = level()
                   Raise(pv.PictureBoxTick1, "OnMouseDown", Mouse(MouseButtons.Left, 5, 5))
                   Raise(pv.PictureBoxTick1, "OnMouseMove", Mouse(MouseButtons.Left, 5, -15))
                   Raise(pv.PictureBoxTick1, "OnMouseUp", Mouse(MouseButtons.Left, 5, -15))
                   Assert.InRange(level() - before, 17, 19)
                   Raise(pv.PictureBoxTick1, "OnMouseMove", Mouse(MouseButtons.None, 5, -40))
                   Dim dragged = level()
                   Assert.InRange(dragged - before, 17, 19)

                   Dim tick = pv.PictureBoxTick1
                   Raise(pv.PanelVol1, "OnMouseDown", Mouse(MouseButtons.Left, tick.Left + 2, tick.Top - 10))
                   Raise(pv.PanelVol1, "OnClick", EventArgs.Empty)
                   Assert.True(level() > dragged)

                   ' At level 0 a click below the tick's top keeps 0.
                   m_SetData.Pagings.Outputs.Item(0).Volume.Level = 0
                   pv.UpdateDisplay()
                   Raise(pv.PanelVol1, "OnMouseDown", Mouse(MouseButtons.Left, tick.Left + 2, tick.Top + 2))
                   Raise(pv.PanelVol1, "OnClick", EventArgs.Empty)
                   Assert.Equal(0, level())
               End Sub)
    End Sub

    ''' <summary>Input paging priority: the priority set on the panel is stored and offered to the paging events.</summary>
    <Fact>
    Public Sub InputPagingPriority()
        Setting()
        Ui.Run(Sub()
                   m_SetData.Pagings(0) = 3
                   Dim pg = Open(Of UserControlPaging)("ButtonPaging")
                   Dim offered = pg.ComboBoxInput1.Items.Count
                   Dim pi = Open(Of UserControlPagingInput)("ButtonPriority1")
                   pi.ComboBoxInPriority1.SelectedItem = "2"
                   Assert.Equal(1, m_SetData.Pagings(0))
                   pg = Open(Of UserControlPaging)("ButtonPaging")
                   Assert.Equal(offered + 1, pg.ComboBoxInput1.Items.Count)

                   ' Input 1 put back to none keeps a cross point switched off after that, when
                   ' another input's priority is edited.
                   pi.ComboBoxInPriority1.SelectedItem = A9000M2.My.Resources.Key_PriorityNone
                   m_SetData.Inputs.Item(0).CrossPoint(0) = False
                   pi.ComboBoxInPriority3.SelectedItem = "3"
                   Assert.False(m_SetData.Inputs.Item(0).CrossPoint(0))
               End Sub)
    End Sub

End Class
