''' <summary>
''' The setting dialogs and wizards, opened from the main form's Setting menu and answered through
''' their own controls and buttons.
''' </summary>
Public Class DialogsTests

    ''' <summary>A cleared setting with D001 in slot 1, RC001 in slot 2 and one remote, as the wizard leaves it.</summary>
    Private Shared Sub MakeSetting()
        Ui.Run(Sub()
                   m_SetData.Clear()
                   ' m_SetData is indexed from 0, so index 0 holds slot 1 and index 1 holds slot
                   ' 2. The tests read the same indexes back, for example m_SetData(4) for the
                   ' Module 5 combo box.
                   m_SetData(0) = SLOT_D001T
                   m_SetData(1) = SLOT_RC001
                   m_SetData.DevelopSlotSetModule()
                   ' RmNum = 1 gives the crosspoint test below a first remote, Rms(0), to edit.
                   m_SetData.Rms.RmNum = 1
               End Sub)
    End Sub

    ''' <summary>A click on a control that has no PerformClick (picture boxes, check boxes).</summary>
    Private Shared Sub Click(c As Control)
        ' Control.OnClick is protected, so it is found by reflection with the NonPublic and
        ' Instance flags and invoked with EventArgs.Empty. This raises the control's Click
        ' handlers without mouse input.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Setting > Initial Setting Wizard: modules, a name and remote types reach the main screen and a file.</summary>
    <Fact>
    Public Sub InitWizardMakesNewSetting()
        Dim f = Ui.MainForm()
        Ui.Run(Sub() m_SetData.Clear())
        ' The answer is set up before the menu click that opens the wizard. done is then checked
        ' with WaitOne(0), which does not wait, so the test fails at once if the handler had not
        ' run by the time the click returned.
        Dim done = Ui.Answer(Of FormInitWizard)(
            Sub(w)
                Dim ms = DirectCast(FindControl(w, "UserControlModuleSetting"), UserControlModuleSetting)
                ' The Module 1 and Module 2 combo boxes map to slots 1 and 2, checked below as
                ' m_SetData(0) = SLOT_D001T and m_SetData(1) = SLOT_RC001.
                ms.ComboBoxModule1.SelectedItem = A9000M2.My.Resources.key_D001
                ms.ComboBoxModule2.SelectedItem = A9000M2.My.Resources.Key_RC001
                ms.TextBoxInName1.Text = "MIC"
                ' An RC001 adds the remote controller page.
                w.ButtonNext.PerformClick()
                Dim rc = DirectCast(FindControl(w, "UserControlRemoteController"), UserControlRemoteController)
                ' Index 2 of the remote number list comes back as RmNum = 2 below, so the index
                ' equals the remote count, and rows 1 and 2 then take one type each.
                rc.ComboBoxRmNumber.SelectedIndex = 2
                rc.ComboBoxRmType1.SelectedItem = A9000M2.My.Resources.Key_Zm9012
                rc.ComboBoxRmType2.SelectedItem = A9000M2.My.Resources.Key_Zm9014
                w.ButtonFinish.PerformClick()
            End Sub)
        Ui.Run(Sub() f.MenuItemInitialSettingWizard.PerformClick())
        Assert.True(done.WaitOne(0), "the wizard did not come up")

        Ui.Run(Sub() Ui.SaveAndOpen(f, "wizard.A9M"))
        Ui.Run(Sub()
                   Assert.Equal(SLOT_D001T, m_SetData(0))
                   Assert.Equal(SLOT_RC001, m_SetData(1))
                   Assert.Equal("MIC", m_SetData.Inputs.Name(0))
                   ' Each row keeps its own address, so both remotes come back.
                   Assert.Equal(2, m_SetData.Rms.RmNum)
                   ' Rms(0) and Rms(1) follow the wizard's rows 1 and 2. The enum is cast with
                   ' CInt because RmType.Type is compared as an integer.
                   Assert.Equal(CInt(enumRmTypeItem.ZM_9012), m_SetData.Rms(0).RmType.Type)
                   Assert.Equal(CInt(enumRmTypeItem.ZM_9014), m_SetData.Rms(1).RmType.Type)
                   Assert.Equal("MIC", Ui.Panel(Of UserControlFishBoneMix)(1).LabelInName1.Text)
               End Sub)

        ' Cancel gives back the setting the wizard started from.
        done = Ui.Answer(Of FormInitWizard)(
            Sub(w)
                ' Module 1 is set to None before Cancel, so the assert below shows whether the
                ' slot change is undone: slot 1 must still hold SLOT_D001T from the first run.
                DirectCast(FindControl(w, "UserControlModuleSetting"), UserControlModuleSetting).ComboBoxModule1.SelectedItem = A9000M2.My.Resources.key_None
                w.ButtonCancel.PerformClick()
            End Sub)
        Ui.Run(Sub() f.MenuItemInitialSettingWizard.PerformClick())
        Assert.True(done.WaitOne(0), "the wizard did not come up")
        Assert.Equal(SLOT_D001T, Ui.Run(Function() m_SetData(0)))
    End Sub

    ''' <summary>Setting > Module Setting: OK keeps a module change, Cancel undoes one.</summary>
    <Fact>
    Public Sub ModuleSettingOkKeepsCancelRestores()
        Dim f = Ui.MainForm()
        MakeSetting()
        For Each ok In {True, False}
            Dim pick = If(ok, A9000M2.My.Resources.key_T001, A9000M2.My.Resources.key_None)
            Dim edited As Integer
            ' The loop runs OK first. The True pass puts T001 into slot 5, and the False pass then
            ' picks None and cancels, so reading SLOT_T001T at the end of that pass shows the
            ' change was undone; swapping the order would leave nothing to restore.
            Dim done = Ui.Answer(Of FormModuleSetting)(Sub(d)
                                                           d.UserControlModuleSetting1.ComboBoxModule5.SelectedItem = pick
                                                           ' edited is read before OK or Cancel. It shows the
                                                           ' combo box writes into m_SetData at once (SLOT_NONE
                                                           ' in the Cancel pass), so the value after Cancel
                                                           ' proves a restore and not a change that never
                                                           ' happened.
                                                           edited = m_SetData(4)
                                                           If ok Then d.ButtonOk.PerformClick() Else d.ButtonCancel.PerformClick()
                                                       End Sub)
            Ui.Run(Sub() f.MenuItemModuleSetting.PerformClick())
            Assert.True(done.WaitOne(0), "the dialog did not come up")
            Assert.Equal(If(ok, SLOT_T001T, SLOT_NONE), edited)
            Assert.Equal(SLOT_T001T, Ui.Run(Function() m_SetData(4)))
        Next
    End Sub

    ''' <summary>Setting > KeyLock Setting: OK keeps the lock and password, Cancel undoes a change.</summary>
    <Fact>
    Public Sub KeyLockOkKeepsCancelRestores()
        Dim f = Ui.MainForm()
        MakeSetting()
        Dim done = Ui.Answer(Of FormKeyLock)(Sub(d)
                                                 d.UserControlKeyLock1.CheckBoxKeyPower.Checked = True
                                                 ' The password is typed with a letter in it, and the
                                                 ' assert expects "1234", so the letter is dropped on
                                                 ' the way into Keylock.Password.
                                                 d.UserControlKeyLock1.TextBoxPassword.Text = "12a34"
                                                 d.ButtonOk.PerformClick()
                                             End Sub)
        Ui.Run(Sub() f.MenuItemKeyLockSetting.PerformClick())
        Assert.True(done.WaitOne(0), "the dialog did not come up")
        Ui.Run(Sub()
                   Assert.True(m_SetData.Keylock.Power)
                   Assert.Equal("1234", m_SetData.Keylock.Password)
               End Sub)

        done = Ui.Answer(Of FormKeyLock)(Sub(d)
                                             ' Only Power is cleared before Cancel, so Power still
                                             ' being True afterwards shows the change was undone.
                                             d.UserControlKeyLock1.CheckBoxKeyPower.Checked = False
                                             d.ButtonCancel.PerformClick()
                                         End Sub)
        Ui.Run(Sub() f.MenuItemKeyLockSetting.PerformClick())
        Assert.True(done.WaitOne(0), "the dialog did not come up")
        Assert.True(Ui.Run(Function() m_SetData.Keylock.Power))
    End Sub

    ''' <summary>Setting > C-IN Setting: OK keeps a load-bank C-IN, Cancel undoes a change.</summary>
    <Fact>
    Public Sub CinOkKeepsCancelRestores()
        Dim f = Ui.MainForm()
        MakeSetting()
        Dim done = Ui.Answer(Of FormCin)(Sub(d)
                                             d.UserControlCin1.ComboBoxUse1.SelectedIndex = CIN_USE_LOADBANK
                                             ' key_Scene & "3" is stored as Selection 2, one less
                                             ' than the number shown in the list.
                                             d.UserControlCin1.ComboBoxChSel1.SelectedItem = A9000M2.My.Resources.key_Scene & "3"
                                             d.ButtonOk.PerformClick()
                                         End Sub)
        Ui.Run(Sub() f.MenuItemCINSetting.PerformClick())
        Assert.True(done.WaitOne(0), "the dialog did not come up")
        Ui.Run(Sub()
                   Assert.Equal(CIN_USE_LOADBANK, m_SetData.Cins(0).Use)
                   Assert.Equal(2, m_SetData.Cins(0).Selection)
               End Sub)

        done = Ui.Answer(Of FormCin)(Sub(d)
                                         ' Any other use index serves here; after Cancel,
                                         ' Cins(0).Use must still be CIN_USE_LOADBANK from the OK
                                         ' pass.
                                         d.UserControlCin1.ComboBoxUse1.SelectedIndex = 7
                                         d.ButtonCancel.PerformClick()
                                     End Sub)
        Ui.Run(Sub() f.MenuItemCINSetting.PerformClick())
        Assert.True(done.WaitOne(0), "the dialog did not come up")
        Assert.Equal(CIN_USE_LOADBANK, Ui.Run(Function() m_SetData.Cins(0).Use))

        ' A C-IN of an absent module may hold paging disable, as a file can. Picking an output
        ' for paging disable on another C-IN still works.
        Ui.Run(Sub() m_SetData.Cins(11).Use = CIN_USE_PAGINGDISABLE)
        done = Ui.Answer(Of FormCin)(Sub(d)
                                         ' ComboBoxUse2 and ComboBoxChSel2 belong to the second
                                         ' C-IN, read back as Cins(1), while Cins(11) set above
                                         ' still holds paging disable when OK is pressed.
                                         d.UserControlCin1.ComboBoxUse2.SelectedIndex = CIN_USE_PAGINGDISABLE
                                         d.UserControlCin1.ComboBoxChSel2.SelectedIndex = 1
                                         d.ButtonOk.PerformClick()
                                     End Sub)
        Ui.Run(Sub() f.MenuItemCINSetting.PerformClick())
        Assert.True(done.WaitOne(0), "the dialog did not come up")
        Assert.Equal(CIN_USE_PAGINGDISABLE, Ui.Run(Function() m_SetData.Cins(1).Use))
    End Sub

    ''' <summary>Setting > C-OUT Setting: OK keeps a load-bank C-OUT, Cancel undoes a change.</summary>
    <Fact>
    Public Sub CoutOkKeepsCancelRestores()
        Dim f = Ui.MainForm()
        MakeSetting()
        Dim done = Ui.Answer(Of FormCout)(Sub(d)
                                              d.UserControlCout1.ComboBoxUse1.SelectedItem = A9000M2.My.Resources.key_LoadBank
                                              ' In the C-OUT dialog, key_LoadBank is stored as Use
                                              ' 2 and key_Scene & "5" as Selection 4, again one
                                              ' less than the shown number.
                                              d.UserControlCout1.ComboBoxChBank1.SelectedItem = A9000M2.My.Resources.key_Scene & "5"
                                              d.ButtonOk.PerformClick()
                                          End Sub)
        Ui.Run(Sub() f.MenuItemCOUTSetting.PerformClick())
        Assert.True(done.WaitOne(0), "the dialog did not come up")
        Ui.Run(Sub()
                   Assert.Equal(2, m_SetData.Couts(0).Use)
                   Assert.Equal(4, m_SetData.Couts(0).Selection)
               End Sub)

        done = Ui.Answer(Of FormCout)(Sub(d)
                                          ' Switching the use to key_Power and cancelling must
                                          ' leave Use at 2.
                                          d.UserControlCout1.ComboBoxUse1.SelectedItem = A9000M2.My.Resources.key_Power
                                          d.ButtonCancel.PerformClick()
                                      End Sub)
        Ui.Run(Sub() f.MenuItemCOUTSetting.PerformClick())
        Assert.True(done.WaitOne(0), "the dialog did not come up")
        Assert.Equal(2, Ui.Run(Function() m_SetData.Couts(0).Use))
    End Sub

    ''' <summary>
    ''' Setting > Remote Setting Wizard, once per ZM type: a ZM-9001 port with a volume-up ZM-IN, one
    ''' remote of the type with a switch set on its page (for the ZM-9011 a crosspoint through its
    ''' dialog), Finish; each survives Save and Open.
    ''' </summary>
    <Fact>
    Public Sub RemoteWizardSetsEachZmType()
        Dim f = Ui.MainForm()
        MakeSetting()
        For Each type In {enumRmTypeItem.ZM_9011, enumRmTypeItem.ZM_9012, enumRmTypeItem.ZM_9013, enumRmTypeItem.ZM_9014}
            ' chBank and stepShown are filled inside the handler, while the ZM-IN row is on
            ' screen, and are asserted after the menu click returns.
            Dim chBank As Object = Nothing, stepShown As Boolean
            Dim pages = Ui.Answer(Of FormRmWizard)(
                Sub(w)
                    Dim r = DirectCast(FindControl(w, "UserControlRemote"), UserControlRemote)
                    r.ComboBoxType1.SelectedItem = A9000M2.My.Resources.key_Zm9001
                    r.ComboBoxZmInUse11.SelectedItem = A9000M2.My.Resources.key_VolumeUp
                    chBank = r.ComboBoxZmInChBank11.SelectedItem
                    ' Row 11 has Volume Up and row 12 is untouched, so the step list should show
                    ' on the first row and not on the second.
                    stepShown = r.ComboBoxZmInStep11.Visible AndAlso Not r.ComboBoxZmInStep12.Visible
                    w.ButtonNext.PerformClick()
                    Dim rc = DirectCast(FindControl(w, "UserControlRemoteController"), UserControlRemoteController)
                    ' Index 1 means one remote. The type list is then set by index, with the enum
                    ' value used as that index.
                    rc.ComboBoxRmNumber.SelectedIndex = 1
                    rc.ComboBoxRmType1.SelectedIndex = type
                    w.ButtonNext.PerformClick()
                    Select Case type
                        Case enumRmTypeItem.ZM_9011
                            Dim zm = DirectCast(FindControl(w, "UserControlZm9011"), UserControlZm9011)
                            zm.ComboBoxFunction1.SelectedIndex = enumRmFactorSelect.CROSS_POINT_CHANGE
                            ' BeginInvoke queues the crosspoint button's click on the wizard's
                            ' message loop, so it runs after this handler returns rather than
                            ' inside it; the FormRmCrosspoint answer below handles that dialog.
                            w.BeginInvoke(New MethodInvoker(AddressOf zm.ButtonRmCrosspoint1.PerformClick))
                        Case enumRmTypeItem.ZM_9012
                            ' A check box has no PerformClick, so the Click helper raises its
                            ' OnClick.
                            Click(DirectCast(FindControl(w, "UserControlZm9012"), UserControlZm9012).CheckBoxAlloc1)
                        Case enumRmTypeItem.ZM_9013
                            DirectCast(FindControl(w, "UserControlZm9013"), UserControlZm9013).ComboBoxFunction1.SelectedIndex = enumRmFactorSelect.POINT_CONTACT_SWITCH
                        Case Else
                            DirectCast(FindControl(w, "UserControlZm9014"), UserControlZm9014).ComboBoxFunction1.SelectedIndex = enumRmFactorSelect.PAGING_SWITCH
                    End Select
                End Sub)
            ' For the other types no crosspoint dialog is answered, so cross reuses pages and the
            ' WaitOne check below needs no special case.
            Dim cross = If(type <> enumRmTypeItem.ZM_9011, pages, Ui.Answer(Of FormRmCrosspoint)(Sub(d)
                                                                                                      ' PictureBoxInOut12 is In1-Out2 of the switch, read
                                                                                                      ' back below as Rms(0)(0)(0)(1).
                                                                                                      Click(d.UserControlRmCrosspoint1.PictureBoxInOut12)
                                                                                                      d.ButtonOk.PerformClick()
                                                                                                  End Sub))
            ' pages stops on the ZM page without pressing Finish, so a second handler for the same
            ' form type presses it.
            Dim finish = Ui.Answer(Of FormRmWizard)(Sub(w) w.ButtonFinish.PerformClick())
            Ui.Run(Sub() f.MenuItemRemoteSettingWizard.PerformClick())
            ' Each handle is tested with WaitOne(0), and AndAlso stops at the first one that is
            ' not signalled.
            Assert.True(pages.WaitOne(0) AndAlso cross.WaitOne(0) AndAlso finish.WaitOne(0), "a page of " & type.ToString() & " was not answered")
            ' The ZM-IN row shows the channel and step lists of a volume use.
            Assert.Equal(A9000M2.My.Resources.Key_In & "1", chBank)
            Assert.True(stepShown, "a step list only for volume up")

            Ui.Run(Sub() Ui.SaveAndOpen(f, "remote.A9M"))
            Ui.Run(Sub()
                       Assert.Equal(CInt(enumREMOTEUSE.ZM9001), m_SetData.Remotes(0).Use)
                       ' The ZM-IN entry of the first ZM-9001 port is reached through
                       ' RemoteSetZminChIndex(0) rather than ZmCins(0).
                       Assert.Equal(CInt(enumCINUSE_MIXER.VOLUMEUP), m_SetData.Remotes.ZmCins(m_SetData.RemoteSetZminChIndex(0)).Use)
                       Assert.Equal(CInt(type), m_SetData.Rms(0).RmType.Type)
                       Select Case type
                           Case enumRmTypeItem.ZM_9011
                               Assert.Equal(CInt(enumRmFactorSelect.CROSS_POINT_CHANGE), m_SetData.Rms(0).RmType.Zm9011(0))
                               ' Indexes run remote, switch, input, output, all from 0, so
                               ' (0)(0)(0)(1) is In1-Out2 of switch 1 on the first remote.
                               Assert.True(m_SetData.Rms(0)(0)(0)(1), "the crosspoint In1-Out2 of switch 1 is lost")
                           Case enumRmTypeItem.ZM_9012
                               Assert.True(m_SetData.Rms(0).RmType.Zm9012.Volume(0))
                           Case enumRmTypeItem.ZM_9013
                               Assert.Equal(CInt(enumRmFactorSelect.POINT_CONTACT_SWITCH), m_SetData.Rms(0).RmType.Zm9013(0))
                           Case Else
                               Assert.Equal(CInt(enumRmFactorSelect.PAGING_SWITCH), m_SetData.Rms(0).RmType.Zm9014(0))
                       End Select
                   End Sub)
        Next
    End Sub

    ''' <summary>The ZM pages' crosspoint dialog: Cancel, and the close box answered Yes, put the switch back.</summary>
    <Fact>
    Public Sub RmCrosspointCancelRestores()
        Ui.MainForm()
        MakeSetting()
        ' Crosspoint In1-Out1 of switch 1 is set first, so the end check shows whether both this
        ' point and In2-Out2 return to their starting state.
        Ui.Run(Sub() m_SetData.Rms(0)(0)(0)(0) = True)
        For Each byCancel In {True, False}
            Dim edited As Boolean
            Dim done = Ui.Answer(Of FormRmCrosspoint)(Sub(d)
                                                          Click(d.UserControlRmCrosspoint1.PictureBoxInOut11)
                                                          Click(d.UserControlRmCrosspoint1.PictureBoxInOut22)
                                                          ' edited reads In2-Out2, Rms(0)(0)(1)(1), after the
                                                          ' clicks. True shows the click writes to m_SetData
                                                          ' at once, so False at the end shows a restore.
                                                          edited = m_SetData.Rms(0)(0)(1)(1)
                                                          ' Close is queued with BeginInvoke so it runs after
                                                          ' this handler returns, as the close box would. That
                                                          ' path is expected to ask through FormWarning,
                                                          ' answered Yes below.
                                                          If byCancel Then d.ButtonCancel.PerformClick() Else d.BeginInvoke(New MethodInvoker(AddressOf d.Close))
                                                      End Sub)
            ' In the Cancel pass asked stays Nothing, so its check below is skipped.
            Dim asked = If(byCancel, Nothing, Ui.Answer(Of FormWarning)(Sub(w) w.btnYes1.PerformClick()))
            Ui.Run(Sub()
                       ' The dialog is opened straight from its default form instance with RmNo
                       ' and SwNo both 1, the 1-based numbers for the first remote's first switch,
                       ' Rms(0)(0).
                       With A9000M2.My.MyProject.Forms.FormRmCrosspoint
                           .UserControlRmCrosspoint1.RmNo = 1
                           .UserControlRmCrosspoint1.SwNo = 1
                           .ShowDialog()
                       End With
                   End Sub)
            Assert.True(done.WaitOne(0) AndAlso edited, "the dialog did not come up or take the click")
            If asked IsNot Nothing Then Assert.True(asked.WaitOne(0), "the close box asked nothing")
            Ui.Run(Sub()
                       Assert.True(m_SetData.Rms(0)(0)(0)(0))
                       Assert.False(m_SetData.Rms(0)(0)(1)(1))
                   End Sub)
        Next
    End Sub

End Class
