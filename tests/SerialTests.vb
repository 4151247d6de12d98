Imports System.Threading

''' <summary>
''' The serial jobs, each run from the main form's menu or panel against the mixer's stand-in
''' (SimHarness): the program's own comm classes talk to it over a pty opened as COM1.
''' </summary>
Public Class SerialTests

    ''' <summary>
    ''' COM1 at the baud index given (4 = 115200, the stand-in's rate in most tests), with the
    ''' scene-edit baseline taken, so that no question about edits left by other tests comes first.
    ''' </summary>
    Private Shared Sub UseCom1(Optional baud As Integer = 4)
        m_SetData.Comm.PortNo = 0
        m_SetData.Comm.Baudrate = baud
        If m_PreScene IsNot Nothing Then SetPreEditScenesData()
    End Sub

    ''' <summary>The main form's setting as an image file, written the way Save writes it.</summary>
    Private Shared Function Seed(main As FormBase) As Byte()
        Dim file = Path.GetTempFileName()
        Assert.Equal(0, Ui.Run(Function() main.WriteSetFile(file)))
        Return IO.File.ReadAllBytes(file)
    End Function

    <Fact>
    Public Sub SerialWizardManualTestSaysOk()
        Dim main = Ui.MainForm()
        Using sim As New SimHarness()
            Ui.Run(Sub() UseCom1())
            m_ConnectAuto = True
            ' The message-box answerer appends each box's text here, so index 0 holds the first
            ' test's result and index 1 the failed retry's message.
            Dim texts As New List(Of String)
            ' steps 1 and 2, then "Select manually" on step 3 and Next, which runs the test
            Dim wizard = Ui.Answer(Of FormCommWizard)(Sub(w) w.BeginInvoke(New MethodInvoker(
                Sub()
                    ' The clicks are posted with BeginInvoke so they run in the wizard's own
                    ' message loop once it is shown; the first two clicks pass steps 1 and 2.
                    w.ButtonNext.PerformClick()
                    w.ButtonNext.PerformClick()
                    ' SelectUc is cast to the step-3 control, so the cast only succeeds if the two
                    ' clicks really reached step 3.
                    CType(w.SelectUc, UserControlCommWizard3).RadioButtonManual.Checked = True
                    w.ButtonNext.PerformClick()
                End Sub)))
            ' The answerer is armed before the menu click so it is already waiting when the test
            ' result box appears; it answers OK and records the text.
            Dim box = Ui.AnswerMessageBox(DialogResult.OK, texts)
            ' then back to step 3 and the test again on COM5, a port that does not exist
            Dim step4 As Func(Of Form, Boolean) = Function(w) CType(w, FormCommWizard).SelectUc.Name = "UserControlCommWizard4"
            Dim retry = Ui.Answer(Of FormCommWizard)(Sub(w) w.BeginInvoke(New MethodInvoker(
                Sub()
                    w.ButtonBack.PerformClick()
                    ' Port number 0 is COM1, so index 4 in the list is the fifth port.
                    CType(w.SelectUc, UserControlCommWizard3).ComboBoxPort.SelectedIndex = 4
                    w.ButtonNext.PerformClick()
                End Sub)), step4)
            ' Later queues the click and returns at once, because the menu handler opens the
            ' wizard modally and would hold this thread until the wizard closed.
            SimHarness.Later(Sub() main.MenuItemSerialSettingWizard.PerformClick())
            Assert.True(box.WaitOne(20000), "the test showed no result")
            Assert.Contains(A9000M2.My.Resources.Key_CommTestOK, texts(0))
            Assert.True(retry.WaitOne(10000), "the wizard did not reach its last step")
            ' One message only, also once the reply timeout (2 s) has passed.
            Dim boxes As Func(Of Integer) = Function() Application.OpenForms.Cast(Of Form)().Count(Function(f) f.GetType().Name.Contains("MessageBox"))
            ' No answerer is armed at this point, so the failed test's box stays open and can be
            ' counted.
            Assert.True(Ui.WaitFor(Function() boxes() = 1), "the failed test showed no message")
            ' Sleeping past the 2 s reply timeout gives a late timeout the chance to raise a
            ' second box before the count is taken again.
            Thread.Sleep(3000)
            ' The count is taken through Ui.Run so that Application.OpenForms is read on the UI
            ' thread.
            Assert.Equal(1, Ui.Run(boxes))
            Dim failed = Ui.AnswerMessageBox(DialogResult.OK, texts)
            ' The answerers are armed only after the count check, so the open box is answered now,
            ' and Finish is clicked once the wizard shows step 4 again.
            Dim finish = Ui.Answer(Of FormCommWizard)(Sub(w) w.ButtonFinish.PerformClick(), step4)
            Assert.True(failed.WaitOne(10000), "the message was not answered")
            Assert.Contains(A9000M2.My.Resources.key_MessageConnectError, texts(1))
            Assert.True(finish.WaitOne(10000), "the wizard did not reach its last step")
            ' m_ConnectAuto was set to True at the start, so a False value here can only come from
            ' the wizard run.
            Assert.False(m_ConnectAuto)
            ' "TEST011": port 01, 5 - baud index 4
            Assert.Contains("TX E0 07 54 45 53 54 30 31 31", sim.Log())
        End Using
    End Sub

    <Fact>
    Public Sub UpdateAllDataLeavesTheSettingsImageInTheMixer()
        Dim main = Ui.MainForm()
        Using sim As New SimHarness()
            Ui.Run(Sub()
                       UseCom1()
                       ' one speaker EQ preset in use, for the second stage
                       m_SetData.Scenes.Item(0).Output(0).SpeakerEq = enumSPEAKEREQ.F122
                   End Sub)
            ' Later queues the click because the upload handler keeps the UI thread busy until it
            ' ends.
            SimHarness.Later(Sub() main.MenuItemUpdateAllData.PerformClick())
            Assert.True(sim.WaitLog("RX 54 00 08 00 00 00 01 00"), "the speaker EQ stage did not start")
            ' The upload counts as over once m_Communication is cleared and the main form is
            ' enabled again.
            Assert.True(Ui.WaitFor(Function() Not m_Communication AndAlso main.Enabled), "the upload did not end")
            Assert.Equal(File.ReadAllBytes(Path.Combine(m_FolderTmp, "SetDataAll.bin")), File.ReadAllBytes(sim.Image))
            Assert.Equal(File.ReadAllBytes(Path.Combine(m_FolderTmp, "SpEqData.bin")), File.ReadAllBytes(sim.Image & ".speq"))
            ' Setting the preset back to flat keeps it out of later tests that share m_SetData.
            Ui.Run(Sub() m_SetData.Scenes.Item(0).Output(0).SpeakerEq = enumSPEAKEREQ.ALLFLAT)
            ' a restore file that can't be read ends the restore with NG
            Dim status = 0
            ' status stays 0 until RestoreEnd fires, which lets the wait below detect the end of
            ' the restore.
            Dim restoreEnd As ClassCommA9kCtrl.RestoreEndEventHandler = Sub(s, e, st) status = st
            Ui.Run(Sub()
                       AddHandler CommA9k.RestoreEnd, restoreEnd
                       CommA9k.FormSetting = main
                       ' none.bin is never created in the harness's fresh folder, so the restore
                       ' can't read its file.
                       CommA9k.Restore(Path.Combine(sim.Dir, "none.bin"), CType(m_SetData.Mode, Short), CByte(SETTING_MODE_ALL))
                   End Sub)
            ' The wait result is not checked; if RestoreEnd never fires, status stays 0 and fails
            ' the equality below.
            Ui.WaitFor(Function() status <> 0, 5)
            ' The handler is removed so that restores in later tests don't write to this closure.
            Ui.Run(Sub() RemoveHandler CommA9k.RestoreEnd, restoreEnd)
            Assert.Equal(CInt(enumCOMMRESULT.NG), status)
            ' an EEPROM write reply has no data
            Dim reply As New ClassCommCmdData With {.Command = ClassCommCmdData.CMD_EEPWT_REP, .Length = ClassCommCmdData.CMD_SIZE_EEPWT_REP}
            Assert.Equal(0, CInt(reply.DataSize))
        End Using
    End Sub

    <Fact>
    Public Sub DownloadShowsTheMixersSettingInTheMainScreen()
        Dim main = Ui.MainForm()
        ' The name is set before Seed so that the image holds it; it is then set to OUT1, so
        ' MIXER1 on screen can only come from the download.
        Ui.Run(Sub() m_SetData.Outputs.Name(0) = "MIXER1")
        Dim image = Seed(main)
        Ui.Run(Sub()
                   UseCom1()
                   m_SetData.Outputs.Name(0) = "OUT1"
                   main.UpdateDisplay()
                   SerializeSetDataNoEdit(m_SetData)
               End Sub)
        Using sim As New SimHarness(image)
            SimHarness.Later(Sub() main.MenuItemDownload.PerformClick())
            Assert.True(sim.WaitLog("RX 30 00 0A 00 00 00 00 00 08 00"), "slot 8 was not asked for")
            Assert.True(Ui.WaitFor(Function() Not m_Communication AndAlso main.Enabled), "the download did not end")
            ' The first output label on panel 1 must show the name that came back from the mixer.
            Assert.Equal("MIXER1", Ui.Run(Function() Ui.Panel(Of UserControlFishBoneMix)(1).LabelOutName1.Text))
            ' a download whose file can't be written ends with NG, not as a success
            Dim file = Path.Combine(m_FolderTmp, "SetDataAll.bin")
            Dim status = 0
            Dim backupEnd As ClassCommA9kCtrl.BackupEndEventHandler = Sub(s, e, st) status = st
            IO.File.Delete(file)
            ' A folder under the file's name makes the download's write to that path fail.
            Directory.CreateDirectory(file)
            Try
                Ui.Run(Sub()
                           AddHandler CommA9k.BackupEnd, backupEnd
                           SerializeSetDataNoEdit(m_SetData)
                       End Sub)
                ' The answerer is armed before the click so that the error message gets closed.
                Dim box = Ui.AnswerMessageBox(DialogResult.OK)
                SimHarness.Later(Sub() main.MenuItemDownload.PerformClick())
                Assert.True(box.WaitOne(30000), "the failed download showed no message")
                Ui.WaitFor(Function() status <> 0, 5)
                Ui.Run(Sub() RemoveHandler CommA9k.BackupEnd, backupEnd)
                Assert.Equal(CInt(enumCOMMRESULT.NG), status)
            Finally
                ' The folder is removed in Finally, even after a failed assertion, so the path is
                ' free for later tests.
                Directory.Delete(file)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UpdateSceneReachesTheMixersSceneStore()
        Dim main = Ui.MainForm()
        Using sim As New SimHarness()
            Ui.Run(Sub() UseCom1())
            Dim started = Ui.Answer(Of FormSendScene)(Sub(f) f.BeginInvoke(New MethodInvoker(
                Sub()
                    f.ComboBoxSceneNo.SelectedIndex = 2
                    f.ButtonStart.PerformClick()
                End Sub)))
            SimHarness.Later(Sub() main.MenuItemUpdateScene.PerformClick())
            Assert.True(started.WaitOne(20000), "the scene dialog did not come up")
            Assert.True(sim.WaitLog("RX 52 00 12 00 00 00 02 00"), "scene 3 was not announced")
            Assert.True(Ui.WaitFor(Function() Not m_Communication), "the upload did not end")
            ' The dialog is closed through its default instance, since the test holds no reference
            ' to it.
            Ui.Run(Sub() A9000M2.My.MyProject.Forms.FormSendScene.Close())
            ' Records splits each file into per-slot payloads, dropping the slot and length
            ' headers.
            Dim sent = SimHarness.Records(File.ReadAllBytes(Path.Combine(m_FolderTmp, "SetDataScene.bin")))
            Dim stored = SimHarness.Records(File.ReadAllBytes(sim.Image & ".scene2"))
            Assert.Equal(9, stored.Count)
            For i = 0 To 8
                ' each slot goes in 64-byte packets, the last one padded with zeros
                Dim padded = Math.Max(1, (sent(i).Length + 63) \ 64) * 64
                ' New Byte(n - 1) {} holds n zero bytes, so the sent data plus the padding zeros
                ' must equal the stored record.
                Assert.Equal(sent(i).Concat(New Byte(padded - sent(i).Length - 1) {}).ToArray(), stored(i))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AdjustReachesTheMixerAndGetLevelShowsItsAnswer()
        Dim main = Ui.MainForm()
        Using sim As New SimHarness(level:=37)
            Dim panel As UserControlAn = Nothing
            Ui.Run(Sub()
                       UseCom1()
                       ' AN001 in the first slot, applied through DevelopSlotSetModule and
                       ' redrawn, gives the main screen the analog input button that Ui.Open
                       ' presses.
                       m_SetData.Modules(0) = enumMODULE.AN001
                       m_SetData.DevelopSlotSetModule()
                       main.UpdateDisplay()
                       panel = Ui.Open(Of UserControlAn)("ButtonInAn1")
                   End Sub)
            Ui.Run(Sub() panel.ButtonAdjust.PerformClick())
            Assert.True(sim.WaitLog("TX AE 02 00"), "the adjust was not answered")
            ' The adjust has ended once the main form is enabled and m_Connect is cleared.
            Assert.True(Ui.WaitFor(Function() main.Enabled AndAlso Not m_Connect), "the adjust did not end")
            Ui.Run(Sub() panel.ButtonGetLevel.PerformClick())
            Assert.True(Ui.WaitFor(Function() panel.LabelLevel.Text = "-13"), "the level 37 did not show")
            Assert.Contains("RX F3 01 00", sim.Log())
        End Using
    End Sub

    <Fact>
    Public Sub CancelStopsADownload()
        Dim main = Ui.MainForm()
        Dim image = Seed(main)
        Ui.Run(Sub()
                   UseCom1(0)
                   SerializeSetDataNoEdit(m_SetData)
               End Sub)
        ' at 9600 bps the image takes some 17 s
        Using sim As New SimHarness(image, 9600)
            SimHarness.Later(Sub() main.MenuItemDownload.PerformClick())
            Assert.True(sim.WaitLog("TX 40 00 8A 00 00 00 02 00"), "the download did not start")
            ' The cancel goes through the progress bar's own button, as a user would press it.
            Ui.Run(Sub() main.progressbar.ButtonCancel.PerformClick())
            Assert.True(sim.WaitLog("TX 61"), "the cancel was not answered")
            Assert.True(Ui.WaitFor(Function() Not m_Communication AndAlso main.Enabled, 10), "the download did not stop")
            ' The pause lets any frame already under way reach the log before the log is checked.
            Thread.Sleep(500)
            Dim log = sim.Log()
            Assert.DoesNotContain(log.SkipWhile(Function(l) Not l.StartsWith("TX 61")), Function(l) l.StartsWith("TX 40"))
            ' Exactly one RX 30 line shows the program did not ask again after the cancel.
            Assert.Single(log, Function(l) l.StartsWith("RX 30"))
        End Using
    End Sub

    ''' <summary>An S-record line with a 2-byte address.</summary>
    Private Shared Function SRecord(type As String, address As Integer, data As Byte()) As String
        ' The address goes first, high byte then low byte, ahead of the data.
        Dim body = {CByte(address >> 8), CByte(address And 255)}.Concat(data).ToArray()
        ' The sum covers the count byte (body plus one checksum byte) and every body byte.
        Dim sum = body.Length + 1 + body.Sum(Function(b) CInt(b))
        ' The checksum is the low byte of the sum's ones' complement; for S9 at &H1000 with no
        ' data, the sum is 3 + 16 + 0 = 19, giving EC and the line S9031000EC.
        Return type & (body.Length + 1).ToString("X2") & BitConverter.ToString(body).Replace("-", "") & ((Not sum) And 255).ToString("X2")
    End Function

    <Fact>
    Public Sub FirmwareUpdateSendsTheFileAndTheMixerVerifiesIt()
        Dim main = Ui.MainForm()
        ' 300 bytes at &H1000 in two records with a 20-byte gap, which goes as &HFF; the &H10 bytes are framed doubled
        Dim data = Enumerable.Range(0, 300).Select(Function(i) CByte((i * 7) And 255)).ToArray()
        ' image is a copy of data, with the unsent bytes replaced by &HFF below.
        Dim image = data.ToArray()
        For i = 140 To 159
            image(i) = &HFF
        Next
        Dim mot = Path.GetTempFileName()
        ' There are four records: an S0 header, two S1 records leaving offsets 140 to 159 unsent,
        ' and an S9 end record.
        File.WriteAllLines(mot, {SRecord("S0", 0, {}), SRecord("S1", &H1000, data.Take(140).ToArray()),
                                 SRecord("S1", &H1000 + 160, data.Skip(160).ToArray()), SRecord("S9", &H1000, {})})
        Using sim As New SimHarness(Nothing, 57600)
            Ui.Run(Sub() UseCom1())
            Dim form As FormFirmUpdate = Nothing
            Dim started = Ui.Answer(Of FormFirmUpdate)(Sub(f)
                                                           form = f
                                                           f.BeginInvoke(New MethodInvoker(Sub()
                                                                                               f.TextBoxDownloadFile.Text = mot
                                                                                               f.ButtonStart.PerformClick()
                                                                                           End Sub))
                                                       End Sub)
            SimHarness.Later(Sub() main.MenuItemUpdatingFirmware.PerformClick())
            Assert.True(started.WaitOne(20000), "the firmware dialog did not come up")
            ' The update is done once Start is enabled again and the message list holds two
            ' entries; the limit is 30 s.
            Assert.True(Ui.WaitFor(Function() form.ButtonStart.Enabled AndAlso form.ListBoxMessage.Items.Count = 2, 30), "the update did not end")
            Dim messages = Ui.Run(Function() form.ListBoxMessage.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray())
            Ui.Run(Sub() form.Close())
            Assert.StartsWith("Verify OK", messages(1))
            Assert.Equal(image, File.ReadAllBytes(sim.Image & ".fw"))
        End Using
    End Sub

End Class
