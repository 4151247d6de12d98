Imports System.Reflection

''' <summary>
''' The scene panel, the routing panel and the editing panels it opens below, driven through their
''' wired handlers on the main screen; each edit is checked in m_SetData, on the panel and after
''' the setting is saved and opened again.
''' </summary>
Public Class PanelsMainTests

    ''' <summary>D001 (inputs 1-2), AN001 (3-4), ZP001 (5) and M900 (6) in slots 1-4; outputs 1-2 on the main body.</summary>
    Private Shared Function Setting() As FormBase
        Dim f = Ui.MainForm()
        Ui.Run(Sub()
                   m_SetData.Clear()
                   m_SetData(0) = SLOT_D001T
                   m_SetData(1) = SLOT_AN001T
                   m_SetData(2) = SLOT_ZP001T
                   m_SetData(3) = SLOT_ANALOG_IN
                   m_SetData.DevelopSlotSetModule()
                   f.UpdateDisplay()
               End Sub)
        Return f
    End Function

    ''' <summary>Answers the next warning dialog with Yes.</summary>
    Private Shared Function Yes() As Threading.ManualResetEvent
        Return Ui.Answer(Of FormWarning)(Sub(w) w.DialogResult = DialogResult.Yes)
    End Function

    ''' <summary>
    ''' A name typed into the selected scene's box is stored (upper-cased) and kept in the file;
    ''' the designer's text of a new panel and the panel's own refresh leave the names alone.
    ''' </summary>
    <Fact>
    Public Sub SceneNameTyped()
        Dim f = Setting()
        Ui.Run(Sub()
                   Dim sc = Panel(Of UserControlScene)(ClassWindowManager.enumUcIndex.UC_LEFT)
                   Raise(sc.PanelScene2, "OnClick", EventArgs.Empty)
                   Assert.True(sc.TextBoxSceneName2.Focus())
                   sc.TextBoxSceneName2.Text = "hall2"
                   Assert.Equal("HALL2", m_SetData.Scenes.Name(1))
                   Assert.Equal("HALL2", sc.TextBoxSceneName2.Text)
                   sc.ButtonLoad.Focus()
                   Using other As New UserControlScene
                   End Using
                   Assert.Equal("HALL2", m_SetData.Scenes.Name(1))

                   SaveAndOpen(f, "scene.A9M")
                   sc.UpdateDisplay()
                   Assert.Equal("HALL2", sc.TextBoxSceneName2.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Save stores the live channels in the selected scene, Load brings them back after the edit
    ''' warning, Delete clears it; the power-on choice moves between a scene and Last.
    ''' </summary>
    <Fact>
    Public Sub SceneSaveLoadDeletePowerOn()
        Setting()
        Ui.Run(Sub()
                   Dim sc = Panel(Of UserControlScene)(ClassWindowManager.enumUcIndex.UC_LEFT)
                   Raise(sc.PanelScene3, "OnClick", EventArgs.Empty)
                   m_SetData.Inputs.Item(0).Volume.Level = 101
                   m_SetData.Outputs.Item(1).Delay.Time = 7
                   Dim saved = Yes()
                   sc.ButtonSave.PerformClick()
                   Assert.True(saved.WaitOne(0))
                   Assert.Equal(2, m_SetData.SceneIndex)
                   Assert.Equal(101, m_SetData.Scenes.Item(2)(0).Volume.Level)
                   Assert.Equal(7, m_SetData.Scenes.Item(2).Output(1).Delay.Time)

                   m_SetData.Inputs.Item(0).Volume.Level = 50
                   Dim asked = Yes(), loaded = Yes()
                   sc.ButtonLoad.PerformClick()
                   Assert.True(asked.WaitOne(0) AndAlso loaded.WaitOne(0))
                   Assert.Equal(101, m_SetData.Inputs.Item(0).Volume.Level)

                   sc.CheckBoxDeleteScene3.Checked = True
                   sc.ButtonDelete.PerformClick()
                   Dim blank As New ClassSceneData
                   blank.Clear()
                   Assert.True(m_SetData.Scenes.Item(2).Equal(blank))
                   Assert.False(sc.CheckBoxDeleteScene3.Checked)

                   sc.RadioButtonPowerOnScene3.Checked = True
                   Assert.Equal(2, m_SetData.Scenes.PowerOn)
                   Assert.False(sc.RadioButtonPowerOnLast.Checked)
                   sc.RadioButtonPowerOnLast.Checked = True
                   Assert.Equal(CInt(enumSCENE.LAST), m_SetData.Scenes.PowerOn)
                   Assert.False(sc.RadioButtonPowerOnScene3.Checked)
               End Sub)
    End Sub

    ''' <summary>Input volume: a drag on the tick follows the mouse until it is released, and a click on the track below the tick steps the level down.</summary>
    <Fact>
    Public Sub InputVolumeDragAndTrackClick()
        Dim f = Setting()
        Ui.Run(Sub()
                   Dim vi = Open(Of UserControlVolIn)("ButtonInVol1")
                   Dim level = Function() m_SetData.Inputs.Item(0).Volume.Level
                   Dim before = level()
                   Raise(vi.PictureBoxTick1, "OnMouseDown", Mouse(MouseButtons.Left, 5, 5))
                   Raise(vi.PictureBoxTick1, "OnMouseMove", Mouse(MouseButtons.Left, 5, -15))
                   Raise(vi.PictureBoxTick1, "OnMouseUp", Mouse(MouseButtons.Left, 5, -15))
                   Assert.InRange(level() - before, 17, 19)
                   Raise(vi.PictureBoxTick1, "OnMouseMove", Mouse(MouseButtons.None, 5, -40))
                   Dim dragged = level()
                   Assert.InRange(dragged - before, 17, 19)

                   Dim tick = vi.PictureBoxTick1
                   Raise(vi.PanelVol1, "OnMouseDown", Mouse(MouseButtons.Left, tick.Left + 2, tick.Bottom + 10))
                   Raise(vi.PanelVol1, "OnClick", EventArgs.Empty)
                   Assert.True(level() < dragged)
                   Dim shown = vi.LabelVol1.Text
                   Assert.NotEqual("OFF", shown)

                   SaveAndOpen(f, "volin.A9M")
                   vi.UpdateDisplay()
                   Assert.Equal(shown, vi.LabelVol1.Text)

                   ' At level 0 a click below the tick's top keeps 0.
                   m_SetData.Inputs.Item(0).Volume.Level = 0
                   vi.UpdateDisplay()
                   Raise(vi.PanelVol1, "OnMouseDown", Mouse(MouseButtons.Left, tick.Left + 2, tick.Top + 2))
                   Raise(vi.PanelVol1, "OnClick", EventArgs.Empty)
                   Assert.Equal(0, level())
               End Sub)
    End Sub

    ''' <summary>Output volume: the same drag and track click on an output fader.</summary>
    <Fact>
    Public Sub OutputVolumeDragAndTrackClick()
        Dim f = Setting()
        Ui.Run(Sub()
                   Dim vo = Open(Of UserControlVolOut)("ButtonOutVol1")
                   Dim level = Function() m_SetData.Outputs.Item(0).Volume.Level
                   Dim before = level()
                   Raise(vo.PictureBoxTick1, "OnMouseDown", Mouse(MouseButtons.Left, 5, 5))
                   Raise(vo.PictureBoxTick1, "OnMouseMove", Mouse(MouseButtons.Left, 5, 16))
                   Raise(vo.PictureBoxTick1, "OnMouseUp", Mouse(MouseButtons.Left, 5, 16))
                   Assert.InRange(before - level(), 9, 11)
                   Dim dragged = level()

                   Dim tick = vo.PictureBoxTick1
                   Raise(vo.PanelVol1, "OnMouseDown", Mouse(MouseButtons.Left, tick.Left + 2, tick.Bottom + 10))
                   Raise(vo.PanelVol1, "OnClick", EventArgs.Empty)
                   Assert.True(level() < dragged)
                   Dim stored = level()

                   SaveAndOpen(f, "volout.A9M")
                   Assert.Equal(stored, m_SetData.Outputs.Item(0).Volume.Level)
               End Sub)
    End Sub

    ''' <summary>
    ''' Crosspoint: a click switches a point on, a second click selects it for its gain, whose tick
    ''' drags from where it is pressed and whose track click steps it; a third click switches it off.
    ''' </summary>
    <Fact>
    Public Sub CrosspointPointAndGain()
        Dim f = Setting()
        Ui.Run(Sub()
                   Dim fish = Panel(Of UserControlFishBoneMix)(1)
                   m_SetData.Inputs.Item(0).CrossPoint(1) = False
                   Raise(fish.PictureBoxMatrix, "OnMouseClick", Mouse(MouseButtons.Left, 5, 5))
                   Dim cp = Panel(Of UserControlCrossPoint)(2)
                   Assert.True(cp.Visible)
                   Raise(cp.PictureBoxInOut12, "OnClick", EventArgs.Empty)
                   Assert.True(m_SetData.Inputs.Item(0).CrossPoint(1))
                   Raise(cp.PictureBoxInOut12, "OnClick", EventArgs.Empty)
                   Assert.True(cp.PanelCrossPointGain.Visible)

                   Dim gain = Function() m_SetData.Inputs.Item(0).CrossPoint.Level(1)
                   Dim before = gain()
                   ' pressed off the tick's diagonal, so a mix-up of X and Y would move it
                   Raise(cp.PictureBoxSetTick, "OnMouseDown", Mouse(MouseButtons.Left, 20, 3))
                   Raise(cp.PictureBoxSetTick, "OnMouseMove", Mouse(MouseButtons.Left, 20, 3))
                   Assert.True(Math.Abs(gain() - before) <= 1, $"pressed without moving: {before} -> {gain()}")
                   Raise(cp.PictureBoxSetTick, "OnMouseMove", Mouse(MouseButtons.Left, 20, 21))
                   Raise(cp.PictureBoxSetTick, "OnMouseUp", Mouse(MouseButtons.Left, 20, 21))
                   Assert.InRange(before - gain(), 19, 21)
                   Dim dragged = gain()
                   Dim shown = cp.LabelSetDb.Text
                   Dim tick = cp.PictureBoxSetTick
                   Raise(cp.PanelCrossPointGain, "OnMouseDown", Mouse(MouseButtons.Left, tick.Left + 2, tick.Top - 5))
                   Raise(cp.PanelCrossPointGain, "OnClick", EventArgs.Empty)
                   Assert.Equal(dragged + 2, gain())
                   Assert.NotEqual(shown, cp.LabelSetDb.Text)

                   SaveAndOpen(f, "cross.A9M")
                   cp.UpdateDisplay()
                   Assert.True(m_SetData.Inputs.Item(0).CrossPoint(1))
                   Assert.Equal(dragged + 2, m_SetData.Inputs.Item(0).CrossPoint.Level(1))
                   ' At level 0 a click below the tick's top keeps 0.
                   m_SetData.Inputs.Item(0).CrossPoint.Level(1) = 0
                   cp.DisplaySetLevel(0)
                   Raise(cp.PanelCrossPointGain, "OnMouseDown", Mouse(MouseButtons.Left, tick.Left + 2, tick.Top + 2))
                   Raise(cp.PanelCrossPointGain, "OnClick", EventArgs.Empty)
                   Assert.Equal(0, gain())
                   Raise(cp.PictureBoxInOut12, "OnClick", EventArgs.Empty)
                   Assert.False(m_SetData.Inputs.Item(0).CrossPoint(1))
                   Assert.False(cp.PanelCrossPointGain.Visible)
               End Sub)
    End Sub

    ''' <summary>Delay: a time set on output 2 that takes the pair past 40 ms shortens output 1.</summary>
    <Fact>
    Public Sub OutputDelay()
        Dim f = Setting()
        Ui.Run(Sub()
                   Dim dl = Open(Of UserControlDelay)("ButtonOutDelay1")
                   dl.ComboBoxDelayTime1.SelectedItem = "30" & A9000M2.My.Resources.key_Msec
                   dl.ComboBoxDelayTime2.SelectedItem = "25" & A9000M2.My.Resources.key_Msec
                   Assert.Equal(25, m_SetData.Outputs.Item(1).Delay.Time)
                   Assert.Equal(15, m_SetData.Outputs.Item(0).Delay.Time)
                   Assert.Equal("15" & A9000M2.My.Resources.key_Msec, dl.ComboBoxDelayTime1.SelectedItem)

                   SaveAndOpen(f, "delay.A9M")
                   dl.UpdateDisplay()
                   Assert.Equal("25" & A9000M2.My.Resources.key_Msec, dl.ComboBoxDelayTime2.SelectedItem)
               End Sub)
    End Sub

    ''' <summary>Input and output compressor presets are stored and come back from the file.</summary>
    <Fact>
    Public Sub Compressor()
        Dim f = Setting()
        Ui.Run(Sub()
                   Dim ci = Open(Of UserControlCompIn)("ButtonInComp2")
                   ci.ComboBoxRatio2.SelectedItem = A9000M2.My.Resources.key_Compressor3
                   Assert.Equal(3, m_SetData.Inputs.Item(1).D001.Compressor.Depth)
                   Dim co = Open(Of UserControlCompOut)("ButtonOutComp1")
                   co.ComboBoxRatio1.SelectedItem = A9000M2.My.Resources.key_Compressor5
                   Assert.Equal(5, m_SetData.Outputs.Item(0).Compressor.Depth)

                   SaveAndOpen(f, "comp.A9M")
                   ci.UpdateDisplay()
                   co.UpdateDisplay()
                   Assert.Equal(A9000M2.My.Resources.key_Compressor3, ci.ComboBoxRatio2.SelectedItem)
                   Assert.Equal(A9000M2.My.Resources.key_Compressor5, co.ComboBoxRatio1.SelectedItem)
               End Sub)
    End Sub

    ''' <summary>Gate: VOX on with a sensitivity, and NOM on, for input 1; a VOX paging event on the input turns its VOX off.</summary>
    <Fact>
    Public Sub GateVoxAndNom()
        Dim f = Setting()
        Ui.Run(Sub()
                   Dim g = Open(Of UserControlGate)("ButtonInGate1")
                   g.CheckBoxVox1.Checked = True
                   g.ComboBoxVoxA1.SelectedIndex = 2
                   g.CheckBoxNom1.Checked = True
                   Assert.True(m_SetData.Inputs.Item(0).D001.Vox.OnOff)
                   Assert.True(m_SetData.Inputs.Item(0).Nom.OnOff)
                   Dim sens = m_SetData.Inputs.Item(0).D001.Vox.Sensitivity
                   Assert.Equal(g.ComboBoxVoxA1.SelectedItem, g.ComboBoxVoxA1.Items(2))

                   SaveAndOpen(f, "gate.A9M")
                   g.UpdateDisplay()
                   Assert.True(g.CheckBoxVox1.Checked)
                   Assert.True(g.CheckBoxNom1.Checked)
                   Assert.Equal(sens, m_SetData.Inputs.Item(0).D001.Vox.Sensitivity)

                   m_SetData.Events(0).Input = 1
                   m_SetData.Events(0).Trigger = enumTRIGGER.VOX
                   g.UpdateDisplay()
                   Assert.False(m_SetData.Inputs.Item(0).D001.Vox.OnOff)
                   Assert.False(g.CheckBoxVox1.Enabled)
               End Sub)
    End Sub

    ''' <summary>AN001: switching the noise canceller on takes a free output channel; its level is kept in the file.</summary>
    <Fact>
    Public Sub An001()
        Dim f = Setting()
        Ui.Run(Sub()
                   Dim an = Open(Of UserControlAn)("ButtonInAn3")
                   an.CheckBoxAnOn.Checked = True
                   Assert.True(m_SetData.Inputs.Item(2).An001.OnOff)
                   Assert.InRange(m_SetData.Inputs.Item(2).An001.OutputCh, 0, 1)
                   an.ComboBoxAncLevel.SelectedIndex = 1
                   Dim lvl = m_SetData.Inputs.Item(2).An001.Sensitivity

                   SaveAndOpen(f, "an.A9M")
                   an.UpdateDisplay()
                   Assert.True(an.CheckBoxAnOn.Checked)
                   Assert.Equal(lvl, m_SetData.Inputs.Item(2).An001.Sensitivity)
               End Sub)
    End Sub

    ''' <summary>ZP001: the operation mode is stored; a paging-mode change asks before moving a manual paging event to the auto trigger.</summary>
    <Fact>
    Public Sub Zp001()
        Dim f = Setting()
        Ui.Run(Sub()
                   Dim zp = Open(Of UserControlZp)("ButtonInZp5")
                   zp.ComboBoxMode.SelectedIndex = 1
                   m_SetData.Events(0).Input = 5
                   m_SetData.Events(0).Trigger = 2
                   Dim asked = Yes()
                   zp.RadioButtonPagingMode2.Checked = True
                   Assert.True(asked.WaitOne(0))
                   Assert.Equal(1, m_SetData.Pagings.Common.ZpModulePaging.PagingMode)
                   Assert.Equal(3, m_SetData.Events(0).Trigger)
                   Dim mode = m_SetData.Inputs.Item(4).Zp001.OperationMode

                   SaveAndOpen(f, "zp.A9M")
                   zp.UpdateDisplay()
                   Assert.Equal(mode, m_SetData.Inputs.Item(4).Zp001.OperationMode)
                   Assert.Equal(zp.ComboBoxMode.Items(1), zp.ComboBoxMode.SelectedItem)
                   Assert.True(zp.RadioButtonPagingMode2.Checked)
               End Sub)
    End Sub

    ''' <summary>Channel copy/paste from the routing panel's right-click menu: input 1 onto input 2 (same module), output 1 onto output 2.</summary>
    <Fact>
    Public Sub ChannelCopyPaste()
        Setting()
        Ui.Run(Sub()
                   Dim fish = Panel(Of UserControlFishBoneMix)(1)
                   m_SetData.Inputs.Item(0).Volume.Level = 120
                   m_SetData.Inputs.Item(0).D001.Compressor.Depth = 4
                   m_SetData.Outputs.Item(0).Delay.Time = 12
                   Raise(fish.LabelPagingCh1, "OnMouseUp", Mouse(MouseButtons.Right, 3, 3))
                   fish.MenuItemCopy.PerformClick()
                   Raise(fish.LabelPagingCh2, "OnMouseUp", Mouse(MouseButtons.Right, 3, 3))
                   fish.MenuItemPut.PerformClick()
                   Raise(fish.LabelOutCh1, "OnMouseUp", Mouse(MouseButtons.Right, 3, 3))
                   fish.MenuItemCopy.PerformClick()
                   Raise(fish.LabelOutCh2, "OnMouseUp", Mouse(MouseButtons.Right, 3, 3))
                   fish.MenuItemPut.PerformClick()
                   fish.ContextMenuEdit.Close()
                   Assert.Equal(120, m_SetData.Inputs.Item(1).Volume.Level)
                   Assert.Equal(4, m_SetData.Inputs.Item(1).D001.Compressor.Depth)
                   Assert.Equal(12, m_SetData.Outputs.Item(1).Delay.Time)
               End Sub)
    End Sub

End Class
