''' <summary>
''' Checks three kinds of dialog behaviour: every FormWarning code sets buttons and a title, closing
''' FormKeyLock with an edit asks Yes/No, and each status passed to CommA9k.OnSyncBackupEnd shows
''' its own message. All form work runs on the UI thread through Ui.Run. Each dialog is answered by
''' a Ui.Answer handler armed before the action that opens it, and the returned event tells whether
''' the dialog appeared. If a dialog never comes, the test opens one itself so the armed answer is
''' used up and cannot answer a later test's dialog.
''' </summary>
Public Class NamesTests

    ''' <summary>Every warning code a caller may pass reaches a Case that shows buttons and a title.</summary>
    <Fact>
    Public Sub EveryWarningCodeShowsButtonsAndText()
        ' Walks every value of the enum, so a new code without its own Case fails here; None is
        ' skipped.
        For Each code As FormWarning.enumWarning In [Enum].GetValues(GetType(FormWarning.enumWarning))
            If code = FormWarning.enumWarning.None Then Continue For
            Dim shown = Ui.Run(Function()
                                   ' plain is never given a code, so its Text is the designer's
                                   ' title; f must end up with a different, non-empty title.
                                   Using f As New FormWarning, plain As New FormWarning
                                       f.WarningCode = code
                                       f.Show()
                                       ' Any one of three layouts counts: Yes1 with No1, OK alone,
                                       ' or Yes2 with No2.
                                       Dim buttons = (f.btnYes1.Visible AndAlso f.btnNo1.Visible) OrElse f.btnOK.Visible OrElse (f.btnYes2.Visible AndAlso f.btnNo2.Visible)
                                       Dim text = f.Text <> "" AndAlso f.Text <> plain.Text AndAlso f.Label2.Text <> ""
                                       f.Close()
                                       Return buttons AndAlso text
                                   End Using
                               End Function)
            Assert.True(shown, code.ToString() & " shows no buttons or no text")
        Next
    End Sub

    ''' <summary>Closing a settings dialog with edits asks Yes/No: No keeps it open, Yes restores and closes.</summary>
    <Fact>
    Public Sub ClosingKeyLockWithEditsAsksYesNo()
        m_FolderTmp = Path.Combine(Path.GetTempPath(), "names-tests")
        Directory.CreateDirectory(m_FolderTmp)
        m_SetData = New ClassSetData()
        m_SetData.Clear()
        Dim f As FormKeyLock = Ui.Run(Function()
                                          Dim k As New FormKeyLock()
                                          k.Show()
                                          Return k
                                      End Function)
        ' Flipping the key-lock flag makes an edit; edited keeps the flipped value so both answers
        ' can be checked against it.
        Ui.Run(Sub() m_SetData.Keylock.All = Not m_SetData.Keylock.All)
        Dim edited = m_SetData.Keylock.All

        ' No runs first so the form is still open for the Yes pass; Yes puts back the value from
        ' before the edit and closes the form.
        For Each yes In {False, True}
            Dim asked = Ui.Answer(Of FormWarning)(Sub(w)
                                                      Dim b = If(yes, w.btnYes1, w.btnNo1)
                                                      ' A missing button closes the warning instead, so
                                                      ' the test fails on its assertions rather than
                                                      ' waiting on an open dialog.
                                                      If b.Visible Then b.PerformClick() Else w.Close()
                                                  End Sub)
            Ui.Run(Sub() f.Close())
            Dim wasAsked = asked.WaitOne(0)
            ' Shows a warning itself so the still-armed answer is used here.
            If Not wasAsked Then Ui.Run(Sub() ShowWarning(FormWarning.enumWarning.AppClose, Nothing)) ' takes the armed answer
            Assert.True(wasAsked, "no question was asked")
            Assert.Equal(Not yes, Ui.Run(Function() f.Visible))
            Assert.Equal(If(yes, Not edited, edited), m_SetData.Keylock.All)
        Next
    End Sub

    ''' <summary>Each status ClassCommMng posts at the end of a download shows its own message.</summary>
    <Fact>
    Public Sub DownloadEndStatusShowsItsMessage()
        Dim base As FormBase = Ui.Run(Function() A9000M2.My.MyProject.Forms.FormBase)
        ' Each case pairs a status code with the resource text its message must contain.
        Dim cases = {New Object() {ClassCommMng.COM_NG, A9000M2.My.Resources.key_MessageDownloadError},
                     New Object() {ClassCommMng.COM_NORES, A9000M2.My.Resources.key_MessageNoResponse},
                     New Object() {ClassCommMng.COM_NG_A9000, A9000M2.My.Resources.key_MessageIllegalA900}}
        For Each c In cases
            Dim texts As New List(Of String)
            ' Mono's message box paints its text, so it is read from the box's string fields.
            Dim box = Ui.Answer(Of Form)(Sub(m)
                                             ' Joins every private string field, since no one
                                             ' field is named here.
                                             texts.Add(String.Join(" ", m.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(m)))))
                                             m.Close()
                                         End Sub, Function(m) m.GetType().Name.Contains("MessageBox"))
            Ui.Run(Sub()
                       base.InitProgress()
                       m_Communication = True
                       CommA9k.OnSyncBackupEnd(c(0))
                   End Sub)
            ' Waits up to 5 s, so a message box that opens only after the call has returned still
            ' counts.
            Dim shown = box.WaitOne(5000)
            ' An empty box here takes the armed answer, as in the key-lock test.
            If Not shown Then Ui.Run(Sub() MessageBox.Show("")) ' takes the armed answer
            Assert.True(shown, "no message for status " & c(0).ToString())
            Assert.Contains(CStr(c(1)), texts(0))
        Next
    End Sub

End Class
