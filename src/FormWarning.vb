''' <summary>
''' Shows a warning or notice whose icon, buttons, three message lines and title are chosen by a
''' numeric code. Callers set WarningCode first. The VisibleChanged handler then reads the stored
''' code each time the form becomes visible and lays out the dialog through one Select Case, so the
''' code must be set before the form is shown. Many enum names are aliases of the same numbers and
''' so produce identical dialogs.
''' </summary>
Public Class FormWarning

    ''' <summary>
    ''' Holds the code as a plain Integer that the property converts to and from enumWarning. A
    ''' value that matches no Case below leaves the dialog's controls as they already were.
    ''' </summary>
    Private m_WarningCode As Integer
    ''' <summary>
    ''' None is 0 and the base codes run from 601 to 615. Every later member equals one of these
    ''' values, so a new dialog needs a new base value here and a matching Case in the
    ''' VisibleChanged handler.
    ''' </summary>
    Public Enum enumWarning
        None = 0
        AppClose = 601
        Open = 602
        Download = 603
        Model = 604
        Mode = 605
        SubMode = 606
        IOConfClose = 607
        EQClose = 608
        SceneLoad = 609
        SceneLoadComplete = 610         '20170207
        SceneSaveComplete = 611         '20170207
        PagingMode = 612                '20170810
        SceneSpEqOver = 613             '20200109
        SelectExclusiveMode = 614   'Warning Add Menu
        NotSelectAsignedValue = 615
        ' Names the callers use for the codes above; each shares its code's Case.
        QUESTION_Closing = AppClose
        QUESTION_ClosingEdit = AppClose
        QUESTION_Open = Open
        W609_ConfirmLoadScene = SceneLoad
        W610_LoadedScene = SceneLoadComplete
        W611_SavedScene = SceneSaveComplete
        W613_BeyondSplineNoSpec = SceneSpEqOver
        ''' <summary>
        ''' Four separate names resolve to 612, so whichever one a caller passes, the handler sees
        ''' 612 and shows the PagingMode prompt.
        ''' </summary>
        W00612_CLEAR_TRIGGER = PagingMode
        ST_W_ERR_612 = PagingMode
        WARNING_IDX_RM_PAGING_SW_ERROR = PagingMode
        wngRmTriggerClear = PagingMode
        ConfirmChangeRmCrosspointSet = SelectExclusiveMode
        ErrInvalidInputValueAllClear = NotSelectAsignedValue
        ' Yes/No "close the setting view?" asked when a settings dialog is closed with edits.
        warning_Caption_101 = IOConfClose
        WARNING_CLOSING_ANSWERLESS = IOConfClose
        SETTING_SAVE_QUESTION = IOConfClose
        SETTING_SAVE_WARN = IOConfClose
        WarningAbandonEdit = IOConfClose
        ConfirmCloseRmWizard = IOConfClose
    End Enum

    ''' <summary>
    ''' Only records the code. Setting it while the form is already visible changes nothing on
    ''' screen until the form is hidden and shown again, because the layout is applied only when the
    ''' form is shown.
    ''' </summary>
    Property WarningCode() As enumWarning
        Get
            Return m_WarningCode
        End Get
        Set(ByVal Value As enumWarning)
            m_WarningCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Raised on both show and hide, but the layout for the current code is applied only on show.
    ''' </summary>
    Private Sub FormWarning_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Skipping the hide case leaves the labels and buttons untouched while the form goes away.
        If Me.Visible = True Then
            ' Cases match by numeric value. For example, WarningCode = W609_ConfirmLoadScene
            ' stores 609 and runs the SceneLoad branch.
            Select Case m_WarningCode
                ' These branches only ever make buttons visible and never hide them, so a button
                ' shown for one code stays shown if the same instance is reused for another code.
                ' None gives a blank Yes/No dialog.
                Case enumWarning.None
                    Me.PictureBox1.Visible = True
                    Me.btnYes1.Visible = True
                    Me.btnNo1.Visible = True
                    ' Enter triggers No, so pressing the key declines the action rather than
                    ' confirming it.
                    Me.AcceptButton = btnNo1
                    Me.Label1.Text = ""
                    Me.Label2.Text = ""
                    Me.Label3.Text = ""
                    Me.Text = ""
                Case enumWarning.AppClose
                    Me.PictureBox1.Visible = True
                    Me.btnYes1.Visible = True
                    Me.btnNo1.Visible = True
                    Me.AcceptButton = btnNo1
                    Me.Label1.Text = My.Resources.key_WarningAppClose1
                    Me.Label2.Text = My.Resources.key_WarningAppClose2
                    Me.Label3.Text = My.Resources.key_WarningAppClose3
                    Me.Text = My.Resources.key_WarningAppCloseTitle
                Case enumWarning.Open
                    Me.PictureBox1.Visible = True
                    Me.btnYes1.Visible = True
                    Me.btnNo1.Visible = True
                    Me.AcceptButton = btnNo1
                    Me.Label1.Text = My.Resources.key_WarningOpen1
                    Me.Label2.Text = My.Resources.key_WarningOpen2
                    Me.Label3.Text = My.Resources.key_WarningOpen3
                    Me.Text = My.Resources.key_WarningOpenTitle
                Case enumWarning.Download
                    Me.PictureBox1.Visible = True
                    Me.btnYes1.Visible = True
                    Me.btnNo1.Visible = True
                    Me.AcceptButton = btnNo1
                    Me.Label1.Text = My.Resources.key_WarningDownload1
                    Me.Label2.Text = My.Resources.key_WarningDownload2
                    Me.Label3.Text = My.Resources.key_WarningDownload3
                    Me.Text = My.Resources.key_WarningDownloadTitle
                Case enumWarning.Model
                    Me.PictureBox1.Visible = True
                    Me.btnYes1.Visible = True
                    Me.btnNo1.Visible = True
                    Me.AcceptButton = btnNo1
                    Me.Label1.Text = My.Resources.key_WarningModel1
                    Me.Label2.Text = My.Resources.key_WarningModel2
                    Me.Label3.Text = My.Resources.key_WarningModel3
                    Me.Text = My.Resources.key_WarningModelTitle
                Case enumWarning.Mode
                    Me.PictureBox1.Visible = True
                    Me.btnYes1.Visible = True
                    Me.btnNo1.Visible = True
                    Me.AcceptButton = btnNo1
                    Me.Label1.Text = My.Resources.key_WarningMode1
                    Me.Label2.Text = My.Resources.key_WarningMode2
                    Me.Label3.Text = My.Resources.key_WarningMode3
                    Me.Text = My.Resources.key_WarningModeTitle
                Case enumWarning.SubMode
                    Me.PictureBox1.Visible = True
                    Me.btnYes1.Visible = True
                    Me.btnNo1.Visible = True
                    Me.AcceptButton = btnNo1
                    Me.Label1.Text = My.Resources.key_WarningSubMode1
                    Me.Label2.Text = My.Resources.key_WarningSubMode2
                    Me.Label3.Text = My.Resources.key_WarningAppClose3
                    Me.Text = My.Resources.key_WarningSubModeTitle
                Case enumWarning.IOConfClose
                    Me.PictureBox1.Visible = True
                    Me.btnYes1.Visible = True
                    Me.btnNo1.Visible = True
                    Me.AcceptButton = btnNo1
                    Me.Label1.Text = My.Resources.key_WarningIOConfClose1
                    Me.Label2.Text = My.Resources.key_WarningIOConfClose2
                    Me.Label3.Text = My.Resources.key_WarningIOConfClose3
                    Me.Text = My.Resources.key_WarningIOConfCloseTitle
                ' This is the only three-way dialog. It uses the second Yes/No pair plus btnOK
                ' relabelled as Save, where the ampersand makes S its access key (Alt+S). Enter
                ' falls to btnNo2.
                Case enumWarning.EQClose
                    Me.PictureBox1.Visible = True
                    Me.btnYes2.Visible = True
                    Me.btnOK.Text = "Save(&S)"
                    Me.btnOK.Visible = True
                    Me.btnNo2.Visible = True
                    Me.AcceptButton = btnNo2
                    Me.Label1.Text = My.Resources.key_WarningEQClose1
                    Me.Label2.Text = My.Resources.key_WarningEQClose2
                    Me.Label3.Text = My.Resources.key_WarningEQClose3
                    Me.Text = My.Resources.key_WarningEQCloseTitle
                Case enumWarning.SceneLoad
                    Me.PictureBox1.Visible = True
                    Me.btnYes1.Visible = True
                    Me.btnNo1.Visible = True
                    Me.AcceptButton = btnNo1
                    Me.Label1.Text = My.Resources.key_WarningSceneLoad1
                    Me.Label2.Text = My.Resources.key_WarningSceneLoad2
                    Me.Label3.Text = My.Resources.key_WarningSceneLoad3
                    Me.Text = My.Resources.key_WarningSceneLoadTitle

                ' Plain notices drop the icon, show only OK with Enter bound to it, and put the
                ' single message in Label2. Label1 and Label3 are cleared so text from an earlier
                ' dialog on the same instance does not remain.
                Case enumWarning.SceneLoadComplete
                    Me.PictureBox1.Visible = False
                    Me.btnOK.Visible = True
                    Me.AcceptButton = Me.btnOK
                    Me.Label1.Text = ""
                    Me.Label2.Text = My.Resources.key_WarningSceneLoadComplete2
                    Me.Label3.Text = ""
                    Me.Text = My.Resources.key_WarningSceneLoadCompleteTitle
                Case enumWarning.SceneSaveComplete
                    Me.PictureBox1.Visible = False
                    Me.btnOK.Visible = True
                    Me.AcceptButton = Me.btnOK
                    Me.Label1.Text = ""
                    Me.Label2.Text = My.Resources.key_WarningSceneSaveComplete2
                    Me.Label3.Text = ""
                    Me.Text = My.Resources.key_WarningSceneSaveCompleteTitle
                ' No AcceptButton is assigned here or for SelectExclusiveMode, so Enter acts on
                ' whatever AcceptButton the form already had.
                Case enumWarning.PagingMode
                    Me.PictureBox1.Visible = True
                    Me.btnYes1.Visible = True
                    Me.btnNo1.Visible = True
                    Me.Label1.Text = ""
                    Me.Label2.Text = My.Resources.Key_WarningPagingMode
                    Me.Label3.Text = ""
                    Me.Text = My.Resources.Key_WarningPagingModeTitle
                ' Keeps the warning icon but offers only OK, and reuses the scene-saved title.
                Case enumWarning.SceneSpEqOver
                    Me.PictureBox1.Visible = True
                    Me.btnOK.Visible = True
                    Me.AcceptButton = Me.btnOK
                    Me.Label1.Text = ""
                    Me.Label2.Text = My.Resources.key_WarningSceneSaveSpEqOver
                    Me.Label3.Text = ""
                    Me.Text = My.Resources.key_WarningSceneSaveCompleteTitle
                ' A Yes/No question with its message only in Label2 and the scene-saved title
                ' reused.
                Case enumWarning.SelectExclusiveMode
                    Me.PictureBox1.Visible = True
                    Me.btnYes1.Visible = True
                    Me.btnNo1.Visible = True
                    Me.Label1.Text = ""
                    Me.Label2.Text = My.Resources.Key_WarningSelectExclusiveMode
                    Me.Label3.Text = ""
                    Me.Text = My.Resources.key_WarningSceneSaveCompleteTitle
                ' The same OK-only layout as SceneSpEqOver, differing only in the message
                ' resource.
                Case enumWarning.NotSelectAsignedValue
                    Me.PictureBox1.Visible = True
                    Me.btnOK.Visible = True
                    Me.AcceptButton = Me.btnOK
                    Me.Label1.Text = ""
                    Me.Label2.Text = My.Resources.Key_WarningNotSelectAsignedValue
                    Me.Label3.Text = ""
                    Me.Text = My.Resources.key_WarningSceneSaveCompleteTitle

            End Select

        End If
    End Sub

End Class
