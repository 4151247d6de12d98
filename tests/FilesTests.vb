''' <summary>
''' The setting-file jobs through FormBase's own menu handlers: open, save, exit, CSV export, and
''' the scene and speaker-EQ files the uploads send.
''' </summary>
Public Class FilesTests

    Private Shared ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "files-tests")

    ''' <summary>The main form, shown once with the start menu it brings up closed.</summary>
    Private Shared Function Base() As FormBase
        Directory.CreateDirectory(Dir)
        Return Ui.MainForm()
    End Function

    ''' <summary>
    ''' A setting as the wizard and the panels leave it: D001T in slot 1, ZP001T in slot 2, names, a
    ''' crosspoint switched off, scene 1 named and stored with phantom power on input 1.
    ''' </summary>
    Private Shared Sub MakeSetting()
        Ui.Run(Sub()
                   m_SetData.Clear()
                   m_SetData(0) = SLOT_D001T
                   m_SetData(1) = SLOT_ZP001T
                   m_SetData.DevelopSlotSetModule()
                   m_SetData.Inputs.Name(0) = "MIC1"
                   m_SetData.Outputs.Name(0) = "SPK"
                   m_SetData.Inputs.Item(0).CrossPoint(1) = False
                   m_SetData.Scenes(0) = "MORNING"
                   m_SetData.Scenes.Item(0)(0).D001.PhantomPower = True
                   ' As the wizard's Finish does.
                   For i = 0 To 7
                       UpdatePagingCh(i)
                   Next
                   A9000M2.My.MyProject.Forms.FormBase.UpdateDisplay()
                   SerializeSetDataNoEdit(m_SetData)
                   If m_PreScene IsNot Nothing Then SetPreEditScenesData()
               End Sub)
    End Sub

    ''' <summary>Answers the next file dialog (a form under Mono) with the path.</summary>
    Private Shared Function AnswerFileDialog(file As String) As Threading.ManualResetEvent
        Return Ui.Answer(Of Form)(Sub(f)
                                      f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                      f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                                  End Sub, Function(f) f.GetType().Name = "DialogForm")
    End Function

    ''' <summary>Answers the next message box with OK; its text (Mono keeps it in msgbox_text) goes into texts.</summary>
    Private Shared Function AnswerMessage(texts As List(Of String)) As Threading.ManualResetEvent
        Return Ui.Answer(Of Form)(Sub(f)
                                      texts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                      f.Close()
                                  End Sub, Function(f) f.GetType().Name = "MessageBoxForm")
    End Function

    ''' <summary>File > Open reads a saved setting back into the program and onto the main screen.</summary>
    <Fact>
    Public Sub OpenShowsTheSavedSetting()
        Dim f = Base()
        Dim file = Path.Combine(Dir, "open.A9M")
        MakeSetting()
        Assert.Equal(0, Ui.Run(Function() f.WriteSetFile(file)))
        Ui.Run(Sub()
                   m_SetData.Clear()
                   SerializeSetDataNoEdit(m_SetData)
               End Sub)

        Dim dialog = AnswerFileDialog(file)
        Ui.Run(Sub() f.MenuItemOpen.PerformClick())
        Assert.True(dialog.WaitOne(0), "no open dialog")
        Ui.Run(Sub()
                   Assert.Equal(SLOT_D001T, m_SetData(0))
                   Assert.Equal(SLOT_ZP001T, m_SetData(1))
                   Assert.Equal("MIC1", m_SetData.Inputs.Name(0))
                   Assert.Equal("SPK", m_SetData.Outputs.Name(0))
                   Assert.True(m_SetData.Inputs.Item(0).CrossPoint(0))
                   Assert.False(m_SetData.Inputs.Item(0).CrossPoint(1))
                   Assert.Equal("MORNING", m_SetData.Scenes(0))
                   Assert.True(m_SetData.Scenes.Item(0)(0).D001.PhantomPower)
                   Assert.Equal("MIC1", Ui.Panel(Of UserControlFishBoneMix)(1).LabelInName1.Text)
                   Assert.Equal(file, f.SetFileName)
                   Assert.False(CBool(CheckSerializeSetDataNoEdit(m_SetData)), "the opened setting is not the new baseline")
               End Sub)
    End Sub

    ''' <summary>A damaged or foreign file gives the read-error message and the program goes on with its setting.</summary>
    <Fact>
    Public Sub OpenOfBadFileShowsReadError()
        Dim f = Base()
        Dim good = Path.Combine(Dir, "good.A9M")
        MakeSetting()
        Ui.Run(Sub() f.WriteSetFile(good))
        Dim bytes = IO.File.ReadAllBytes(good)
        Dim damaged = Path.Combine(Dir, "damaged.A9M")
        IO.File.WriteAllBytes(damaged, bytes.Take(9000).ToArray())
        Dim foreign = Path.Combine(Dir, "foreign.A9M")
        IO.File.WriteAllText(foreign, "not a setting file")
        Ui.Run(Sub() f.SetFileName = good)

        For Each bad In {damaged, foreign}
            Ui.Run(Sub() SerializeSetDataNoEdit(m_SetData))
            Dim texts As New List(Of String)
            AnswerFileDialog(bad)
            Dim box = AnswerMessage(texts)
            Ui.Run(Sub() f.MenuItemOpen.PerformClick())
            Assert.True(box.WaitOne(0), "no message for " & bad)
            Assert.Contains(A9000M2.My.Resources.key_MessageReadFileError, texts(0))
            Assert.True(Ui.Run(Function() f.Visible))
            Assert.Equal(good, Ui.Run(Function() f.SetFileName))
            ' The setting made before the bad open is kept.
            Assert.Equal("MIC1", Ui.Run(Function() m_SetData.Inputs.Name(0)))
            Assert.Equal(SLOT_D001T, Ui.Run(Function() m_SetData(0)))
        Next
    End Sub

    ''' <summary>File > Save As writes the file; title, registry and the unsaved-edits baseline follow.</summary>
    <Fact>
    Public Sub SaveAsWritesTheFile()
        Dim f = Base()
        Dim file = Path.Combine(Dir, "saveas.A9M")
        IO.File.Delete(file)
        MakeSetting()
        Ui.Run(Sub() m_SetData.Inputs.Name(1) = "EDIT")

        Dim dialog = AnswerFileDialog(file)
        Ui.Run(Sub() f.MenuItemSaveAs.PerformClick())
        Assert.True(dialog.WaitOne(0), "no save dialog")
        ' Main unit, D001T and ZP001T blocks, six empty slots.
        Assert.Equal(16388 + 3204 + 516 + 6 * 4, New FileInfo(file).Length)
        Assert.Contains("EDIT", System.Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(file)))
        Ui.Run(Sub()
                   Assert.EndsWith("saveas.A9M", f.Text)
                   Assert.Equal(file, f.GetRegistrySetFileName())
                   Assert.False(CBool(CheckSerializeSetDataNoEdit(m_SetData)), "saving left unsaved edits")
               End Sub)
    End Sub

    ''' <summary>Exit with unsaved edits asks first, and No keeps the program open.</summary>
    <Fact>
    Public Sub ExitWithUnsavedEditsAsks()
        Dim f = Base()
        MakeSetting()
        Ui.Run(Sub() m_SetData.Outputs.Name(1) = "EDIT")

        Dim asked = Ui.Answer(Of FormWarning)(Sub(w) If w.btnNo1.Visible Then w.btnNo1.PerformClick() Else w.btnNo2.PerformClick())
        Ui.Run(Sub() f.MenuItemExit.PerformClick())
        Assert.True(asked.WaitOne(0), "no question was asked")
        Assert.True(Ui.Run(Function() f.Visible), "No closed the program")
        Ui.Run(Sub() SerializeSetDataNoEdit(m_SetData))
    End Sub

    ''' <summary>File > Excel CSV Format writes the setting's values (Shift_JIS).</summary>
    <Fact>
    Public Sub CsvExportWritesTheSetting()
        Dim f = Base()
        Dim file = Path.Combine(Dir, "export.csv")
        IO.File.Delete(file)
        MakeSetting()

        Dim dialog = AnswerFileDialog(file)
        Ui.Run(Sub() f.MenuItemExcelCsvFormat.PerformClick())
        Assert.True(dialog.WaitOne(0), "no save dialog")
        Dim lines = IO.File.ReadAllLines(file, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Dim after = Function(head As String) lines(Array.FindIndex(lines, Function(l) l.StartsWith(head)) + 1)
        Assert.Equal("0,2,14,16,16,16,16,16,16,", after(";mainframe,Slot#1"))
        Assert.StartsWith("MIC1,IN2,", after(";INPUT1 CHANNEL NAME"))
        Assert.StartsWith("MORNING,", after(";Scene Name1,"))
        Assert.Contains(";[MODULE D001T 1]", lines)
    End Sub

    ''' <summary>
    ''' The scene file the scene upload sends: one block per slot, the main unit's and the D001T's
    ''' part laid out as the same scene in the setting file (CScene, CD001TScene).
    ''' </summary>
    <Fact>
    Public Sub SceneFileHoldsTheScene()
        Dim f = Base()
        Dim file = Path.Combine(Dir, "scene.bin")
        MakeSetting()

        Assert.Equal(0, Ui.Run(Function() f.WriteSceneSetFile(file, 1)))
        Dim d = IO.File.ReadAllBytes(file)
        Dim sizes As New List(Of Integer)
        Dim pos = 0
        While pos < d.Length
            Assert.Equal(sizes.Count, d(pos) * 256 + d(pos + 1))
            sizes.Add(d(pos + 2) * 256 + d(pos + 3))
            pos += 4 + sizes.Last()
        End While
        Assert.Equal({321, 102, 26, 0, 0, 0, 0, 0, 0}, sizes.ToArray())

        Dim scene As New CScene
        scene.FromSetData(m_SetData, 0)
        Assert.Equal(scene.ToByteArray(), d.Skip(4 + 18).Take(303).ToArray())
        Dim d001 As New CD001TScene
        d001.FromSetData(m_SetData.Scenes.Item(0)(0), m_SetData.Scenes.Item(0)(1))
        Assert.Equal(d001.ToByteArray(), d.Skip(325 + 4 + 18).Take(84).ToArray())
    End Sub

    ''' <summary>The speaker-EQ file the full upload sends: one 384-byte preset block with its checksum.</summary>
    <Fact>
    Public Sub SpeakerEqFileHoldsThePreset()
        Dim f = Base()
        Dim file = Path.Combine(Dir, "speq.bin")
        MakeSetting()
        Ui.Run(Sub() m_SetData.Scenes.Item(0).Output(0).SpeakerEq = enumSPEAKEREQ.H1)

        Dim n As Integer
        Assert.Equal(0, Ui.Run(Function() f.WriteSpEqFile(file, n)))
        Assert.Equal(1, n)
        Dim d = IO.File.ReadAllBytes(file)
        Assert.Equal(384, d.Length)
        Assert.Equal(New Byte() {1, CByte(enumSPEAKEREQ.H1)}, d.Take(2).ToArray())
        Dim sum = d.Take(64 + 256).Sum(Function(b) CInt(b)) And &HFFFF
        Assert.Equal(sum, d(320) + d(321) * 256)
    End Sub

End Class
