' Drives the scene list: it redraws one page of scene rows from m_SetData, highlights rows on
' hover, and moves settings between the live inputs, outputs and paging zones and a stored scene.
' Scene indexes run from 0 to 31, while each set of row controls holds 16 entries. A scene's row
' is therefore its index Mod m_SceneDispMax, and the page shown comes from m_ScenePageNo.
' UpdateDisplay and UpdatePage walk the rows of the current page, call the per-row Update helpers
' in turn, then set the Load and Save buttons from m_SceneIndex. Deletion marks live in
' m_DelScene, indexed by full scene index, and are mirrored into the row checkboxes, while
' IsSpEqWithinLimit separately checks whether the speaker EQ numbers in use fit within
' SPEQ_PRESET_COMM_MAX.
Partial Public Class UserControlScene
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Sets the power-on radio button on the row of scene idx, checked only when
    ''' m_SetData.Scenes.PowerOn equals idx. The row is idx Mod m_SceneDispMax, so with
    ''' m_SceneDispMax at 16, scene 20 lands on the fifth button (index 4).
    ''' </summary>
    Private Sub UpdatePowerOnScene(ByVal idx As Integer)
        Dim radios() As RadioButton = {RadioButtonPowerOnScene1, _
                                       RadioButtonPowerOnScene2, _
                                       RadioButtonPowerOnScene3, _
                                       RadioButtonPowerOnScene4, _
                                       RadioButtonPowerOnScene5, _
                                       RadioButtonPowerOnScene6, _
                                       RadioButtonPowerOnScene7, _
                                       RadioButtonPowerOnScene8, _
                                       RadioButtonPowerOnScene9, _
                                       RadioButtonPowerOnScene10, _
                                       RadioButtonPowerOnScene11, _
                                       RadioButtonPowerOnScene12, _
                                       RadioButtonPowerOnScene13, _
                                       RadioButtonPowerOnScene14, _
                                       RadioButtonPowerOnScene15, _
                                       RadioButtonPowerOnScene16}
        Dim num As Object
        num = idx Mod m_SceneDispMax
        If m_SetData.Scenes.PowerOn = idx Then
            radios(num).Checked = True
        Else
            radios(num).Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Applies stored scene idx to the live settings by overwriting the 8 inputs, 8 outputs and 4
    ''' paging zones from the scene. Indexes outside 0..31 do nothing.
    ''' </summary>
    Private Sub LoadScene(ByVal idx As Integer)
        ' Check index
        If idx < 0 Or idx > 31 Then
            Exit Sub
        End If

        ' Holds each input's current Ducker so that loading a scene leaves the live ducking
        ' settings as they were.
        Dim savedDuckers(7) As ClassDuckerData

        ' IN
        For ii As Integer = 0 To 7 Step 1
            savedDuckers(ii) = New ClassDuckerData

            savedDuckers(ii).Copy(m_SetData.Inputs(ii).Ducker)
            ' Copying the whole input from the scene also overwrites its Ducker, and the next line
            ' puts the saved one back, so the order save, copy, restore must be kept.
            m_SetData.Inputs(ii).Copy(m_SetData.Scenes.Item(idx)(ii))
            m_SetData.Inputs(ii).Ducker.Copy(savedDuckers(ii))
        Next

        ' OUT
        For ii As Integer = 0 To 7 Step 1
            m_SetData.Outputs(ii).Copy(m_SetData.Scenes.Item(idx).Output(ii))
        Next

        ' Paging
        For ii As Integer = 0 To 3 Step 1
            m_SetData.Paging.PagingZone(ii).Copy(m_SetData.Scenes.Item(idx).PagingZone(ii))
        Next
    End Sub

    ''' <summary>
    ''' Reverse of LoadScene: stores the live inputs, outputs and paging zones into scene idx. The
    ''' whole input is copied, Ducker included, although LoadScene keeps the live Ducker instead of
    ''' taking the stored one.
    ''' </summary>
    Private Sub SaveScene(ByVal idx As Integer)
        If idx < 0 Or idx > 31 Then
            Exit Sub
        End If

        ' IN
        For ii As Integer = 0 To 7 Step 1
            m_SetData.Scenes.Item(idx)(ii).Copy(m_SetData.Inputs(ii))
        Next

        ' OUT
        For ii As Integer = 0 To 7 Step 1
            m_SetData.Scenes.Item(idx).Output(ii).Copy(m_SetData.Outputs(ii))
        Next

        ' Paging
        For ii As Integer = 0 To 3 Step 1
            m_SetData.Scenes.Item(idx).PagingZone(ii).Copy(m_SetData.Paging.PagingZone(ii))
        Next
    End Sub

    ''' <summary>
    ''' Hover highlight for the row of scene idx. The selected scene (m_SceneIndex) is left alone so
    ''' its own background is not replaced. Other rows get one of two highlight images chosen by the
    ''' parity of idx, matching the alternating backgrounds that MouseLeaveScene restores.
    ''' </summary>
    Private Sub MouseEnterScene(ByVal idx As Integer)
        If idx < 0 Or idx > 31 Then
            Exit Sub
        End If

        Dim Panel() As Panel = {PanelScene1, _
                                PanelScene2, _
                                PanelScene3, _
                                PanelScene4, _
                                PanelScene5, _
                                PanelScene6, _
                                PanelScene7, _
                                PanelScene8, _
                                PanelScene9, _
                                PanelScene10, _
                                PanelScene11, _
                                PanelScene12, _
                                PanelScene13, _
                                PanelScene14, _
                                PanelScene15, _
                                PanelScene16}
        Dim num As Object

        num = idx Mod m_SceneDispMax
        If m_SceneIndex <> idx Then
            If idx Mod 2 = 0 Then
                Panel(num).BackgroundImage = My.Resources.Back_SelScene1
            Else
                Panel(num).BackgroundImage = My.Resources.Back_SelScene2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Undoes MouseEnterScene by putting back the plain alternating background, Scene1Back for even
    ''' scenes and Scene2Back for odd ones, again skipping the selected scene.
    ''' </summary>
    Private Sub MouseLeaveScene(ByVal idx As Integer)
        If idx < 0 Or idx > 31 Then
            Exit Sub
        End If

        Dim Panel() As Panel = {PanelScene1, _
                                PanelScene2, _
                                PanelScene3, _
                                PanelScene4, _
                                PanelScene5, _
                                PanelScene6, _
                                PanelScene7, _
                                PanelScene8, _
                                PanelScene9, _
                                PanelScene10, _
                                PanelScene11, _
                                PanelScene12, _
                                PanelScene13, _
                                PanelScene14, _
                                PanelScene15, _
                                PanelScene16}
        Dim num As Object

        num = idx Mod m_SceneDispMax
        If m_SceneIndex <> idx Then
            If idx Mod 2 = 0 Then
                Panel(num).BackgroundImage = My.Resources.Scene1Back
            Else
                Panel(num).BackgroundImage = My.Resources.Scene2Back
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the selected scene in the header labels as a 1-based number plus its stored name, so
    ''' SceneIndex 0 shows "1". Any index outside 0..31 shows the Key_SceneNoSelect text and an
    ''' empty name.
    ''' </summary>
    Private Sub UpdateSelectSceneName()
        On Error GoTo ERROR_HANDLE

        Dim bError As Boolean = False

        LabelSceneNo.Text = ""
        LabelSceneName.Text = ""

        If (m_SetData.SceneIndex >= 0) And (m_SetData.SceneIndex <= 31) Then
            LabelSceneNo.Text = (m_SetData.SceneIndex + 1).ToString()
            LabelSceneName.Text = m_SetData.Scenes.Name(m_SetData.SceneIndex)
        Else
            LabelSceneNo.Text = My.Resources.Key_SceneNoSelect
            LabelSceneName.Text = ""
        End If
        Exit Sub
' Any runtime error above jumps here and is reported in a message box with the index and name
' rather than being raised to the caller.
ERROR_HANDLE:
        MsgBox("ERROR:UpdateSelectSceneName" & _
               " scene index=" & m_SetData.SceneIndex & _
               ", name=" & m_SetData.Scenes.Name(m_SetData.SceneIndex))
    End Sub

    ''' <summary>
    ''' Mirrors the deletion mark m_DelScene(idx) into the checkbox of the row that idx maps to.
    ''' m_DelScene is indexed by full scene index, the checkbox array by row.
    ''' </summary>
    Private Sub UpdateDelScene(ByVal idx As Integer)
        Dim checks() As CheckBox = {CheckBoxDeleteScene1, _
                                    CheckBoxDeleteScene2, _
                                    CheckBoxDeleteScene3, _
                                    CheckBoxDeleteScene4, _
                                    CheckBoxDeleteScene5, _
                                    CheckBoxDeleteScene6, _
                                    CheckBoxDeleteScene7, _
                                    CheckBoxDeleteScene8, _
                                    CheckBoxDeleteScene9, _
                                    CheckBoxDeleteScene10, _
                                    CheckBoxDeleteScene11, _
                                    CheckBoxDeleteScene12, _
                                    CheckBoxDeleteScene13, _
                                    CheckBoxDeleteScene14, _
                                    CheckBoxDeleteScene15, _
                                    CheckBoxDeleteScene16}

        Dim num As Object
        num = idx Mod m_SceneDispMax

        If m_DelScene(idx) = True Then
            checks(num).Checked = True
        Else
            checks(num).Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Clears every deletion mark across the full bounds of m_DelScene and disables the Delete
    ''' button, since nothing is marked afterwards.
    ''' </summary>
    Private Sub ClearDelSceneData()
        For ii As Integer = LBound(m_DelScene) To UBound(m_DelScene) Step 1
            m_DelScene(ii) = False
        Next
        ButtonDelete.Enabled = False
    End Sub

    ' Paging name of scene
    Private Sub UpdateSceneNameEnabled(ByVal sceneIdx As Integer)
        ' Makes only the name textbox of scene sceneIdx editable, and only when that scene is on
        ' the page being shown; every other box is disabled. Page numbers other than 1 and 2 leave
        ' all textboxes unchanged.
        If (m_ScenePageNo < 1) Or (m_ScenePageNo > 2) Then
            Exit Sub
        End If

        Dim textboxScene() As TextBox = {TextBoxSceneName1, _
                                         TextBoxSceneName2, _
                                         TextBoxSceneName3, _
                                         TextBoxSceneName4, _
                                         TextBoxSceneName5, _
                                         TextBoxSceneName6, _
                                         TextBoxSceneName7, _
                                         TextBoxSceneName8, _
                                         TextBoxSceneName9, _
                                         TextBoxSceneName10, _
                                         TextBoxSceneName11, _
                                         TextBoxSceneName12, _
                                         TextBoxSceneName13, _
                                         TextBoxSceneName14, _
                                         TextBoxSceneName15, _
                                         TextBoxSceneName16}
        Dim iPage As Integer
        Dim iNum As Integer
        Dim iLine As Integer

        iPage = 0
        iNum = 0
        iLine = 0

        ' An index outside 0..31 means no scene, so every name box is disabled.
        If (sceneIdx < 0) Or (sceneIdx > 31) Then
            For iLine = LBound(textboxScene) To UBound(textboxScene) Step 1
                textboxScene(iLine).Enabled = False
            Next
        Else
            ' Page is 1-based and row 0-based. With m_SceneDispMax at 16, sceneIdx 20 gives
            ' Floor(1.25)+1 = page 2 and row 4, so on page 2 the fifth box is enabled and on page
            ' 1 none are.
            iPage = Math.Floor(sceneIdx / m_SceneDispMax) + 1
            iNum = sceneIdx Mod m_SceneDispMax

            For iLine = LBound(textboxScene) To UBound(textboxScene) Step 1
                If m_ScenePageNo = iPage And iLine = iNum Then
                    textboxScene(iLine).Enabled = True
                Else
                    textboxScene(iLine).Enabled = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Redraws all rows of the current page from m_SetData, doing nothing while m_SetData is
    ''' Nothing. Unlike UpdateDisplay it does not reload m_SceneIndex from m_SetData, so it relies
    ''' on the value already held.
    ''' </summary>
    Private Sub UpdatePage()

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim checks() As CheckBox = {CheckBoxDeleteScene1, _
                                    CheckBoxDeleteScene2, _
                                    CheckBoxDeleteScene3, _
                                    CheckBoxDeleteScene4, _
                                    CheckBoxDeleteScene5, _
                                    CheckBoxDeleteScene6, _
                                    CheckBoxDeleteScene7, _
                                    CheckBoxDeleteScene8, _
                                    CheckBoxDeleteScene9, _
                                    CheckBoxDeleteScene10, _
                                    CheckBoxDeleteScene11, _
                                    CheckBoxDeleteScene12, _
                                    CheckBoxDeleteScene13, _
                                    CheckBoxDeleteScene14, _
                                    CheckBoxDeleteScene15, _
                                    CheckBoxDeleteScene16}
        Dim sceneIdx As Integer = 0

        UpdateSelectSceneName()

        For iCount As Integer = 0 To m_SceneDispMax - 1 Step 1
            ' Row iCount on page m_ScenePageNo maps to scene m_SceneDispMax*(page-1)+iCount; with
            ' 16 rows, row 3 of page 2 is scene 19.
            sceneIdx = m_SceneDispMax * (m_ScenePageNo - 1) + iCount
            UpdateSceneLine(sceneIdx)
            UpdateSceneNo(sceneIdx)
            UpdateSceneName(sceneIdx)
            UpdatePowerOnScene(sceneIdx)
            UpdateDelScene(sceneIdx)
        Next

        UpdatePowerOnLast()

        ' Load and Save need a selected scene, so they are enabled only while m_SceneIndex is in
        ' 0..31.
        If (m_SceneIndex >= 0) And (m_SceneIndex <= 31) Then
            ButtonLoad.Enabled = True
            ButtonSave.Enabled = True
        Else
            ButtonLoad.Enabled = False
            ButtonSave.Enabled = False
        End If
    End Sub

#Region "SpEq"
    ' Validate SpEq
    Private Function IsSpEqWithinLimit() As Boolean
        ' Returns True when the speaker EQ numbers would fit within SPEQ_PRESET_COMM_MAX. The
        ' total is the count GetSpEqNumber reports plus every number used by an enabled output
        ' that is not already in the list it fills.
        Dim bFound As Boolean

        Dim idx As Integer
        Dim ii As Integer
        Dim jj As Integer

        Dim lstSpEq(9) As Integer
        Dim curCode(10) As Integer
        Dim curEnabled As Integer
        Dim curCount As Integer
        Dim curMax As Integer

        idx = 0
        curCount = 0

        ' SpEq No
        curEnabled = GetSpEqNumber(lstSpEq)

        ' Check All channel
        For ii = 1 To 35 Step 1
            ' For each EQ number 1..35, enabled outputs are scanned. The first one using the
            ' number records it once in curCode and breaks to the next number, so curCode holds
            ' distinct numbers in ascending order.
            For jj = 0 To 7 Step 1
                ' Available outputch
                If m_SetData.EnabledOutputCh(jj, True) = True Then
                    ' Check SpEq No
                    If m_SetData.Outputs.Item(jj).SpeakerEq = ii Then
                        ' Add SpEq No
                        curCode(idx) = ii
                        idx = idx + 1
                        ' Both Exit For statements leave only the inner loop; the check after that
                        ' loop stops the outer loop once more distinct numbers than the limit have
                        ' been found.
                        If idx > SPEQ_PRESET_COMM_MAX Then
                            Exit For
                        End If

                        ' Goto next no
                        Exit For
                    End If
                End If
            Next

            If idx > SPEQ_PRESET_COMM_MAX Then
                Exit For
            End If
        Next

        ' More distinct numbers in use than the limit fails at once, whatever GetSpEqNumber
        ' reported.
        If idx > SPEQ_PRESET_COMM_MAX Then
            Return False
        End If

        ' Current count
        curMax = curEnabled

        ' Check new No
        If curEnabled <> 0 And idx <> 0 Then
            ' Counts in-use numbers missing from lstSpEq. For example, if lstSpEq holds 2, 5 and 7
            ' (curEnabled 3) and the outputs use 5 and 9, then 9 is new and curMax becomes 4. When
            ' curEnabled is 0 this block is skipped, curMax stays 0 and the result is True.
            For ii = 0 To idx - 1 Step 1
                ' Add loop
                bFound = False

                ' Check Valid
                For jj = 0 To curEnabled - 1 Step 1
                    If curCode(ii) = lstSpEq(jj) Then
                        bFound = True
                        Exit For
                    End If
                Next

                ' Add ?
                If bFound = False Then
                    curMax = curMax + 1
                End If
            Next
        End If

        ' Check
        If curMax > SPEQ_PRESET_COMM_MAX Then
            Return False
        Else
            Return True
        End If

    End Function

#End Region

    ''' <summary>
    ''' Public refresh that takes the selected scene from m_SetData.SceneIndex into m_SceneIndex. It
    ''' then redraws the header, the rows of the current page and the Load/Save buttons in the same
    ''' order as UpdatePage.
    ''' </summary>
    Public Sub UpdateDisplay()

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        ' Must run before the Load/Save check below, which reads m_SceneIndex.
        m_SceneIndex = m_SetData.SceneIndex

        Dim checks() As CheckBox = {CheckBoxDeleteScene1, _
                                    CheckBoxDeleteScene2, _
                                    CheckBoxDeleteScene3, _
                                    CheckBoxDeleteScene4, _
                                    CheckBoxDeleteScene5, _
                                    CheckBoxDeleteScene6, _
                                    CheckBoxDeleteScene7, _
                                    CheckBoxDeleteScene8, _
                                    CheckBoxDeleteScene9, _
                                    CheckBoxDeleteScene10, _
                                    CheckBoxDeleteScene11, _
                                    CheckBoxDeleteScene12, _
                                    CheckBoxDeleteScene13, _
                                    CheckBoxDeleteScene14, _
                                    CheckBoxDeleteScene15, _
                                    CheckBoxDeleteScene16}
        Dim sceneIdx As Integer = 0

        UpdateSelectSceneName()

        For iCount As Integer = 0 To m_SceneDispMax - 1 Step 1
            sceneIdx = m_SceneDispMax * (m_ScenePageNo - 1) + iCount
            UpdateSceneLine(sceneIdx)
            UpdateSceneNo(sceneIdx)
            UpdateSceneName(sceneIdx)
            UpdatePowerOnScene(sceneIdx)
            UpdateDelScene(sceneIdx)
        Next

        UpdatePowerOnLast()

        If (m_SceneIndex >= 0) And (m_SceneIndex <= 31) Then
            ButtonLoad.Enabled = True
            ButtonSave.Enabled = True
        Else
            ButtonLoad.Enabled = False
            ButtonSave.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Setting this redraws nothing. UpdateDisplay later overwrites it from m_SetData.SceneIndex,
    ''' while UpdatePage uses it as set.
    ''' </summary>
    Public Property SceneIndex() As Integer
        Get
            Return m_SceneIndex
        End Get
        Set(ByVal value As Integer)
            m_SceneIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Only stores the flag in m_bEditing, with no other effect in this code.
    ''' </summary>
    Public Property Editing() As Boolean
        Get
            Return m_bEditing
        End Get
        Set(ByVal value As Boolean)
            m_bEditing = value
        End Set
    End Property

    ''' <summary>
    ''' Changing the page only stores it, so UpdatePage or UpdateDisplay must be called to redraw
    ''' the rows. UpdateSceneNameEnabled ignores any value other than 1 or 2.
    ''' </summary>
    Public Property ScenePageNo() As Integer
        Get
            Return m_ScenePageNo
        End Get
        Set(ByVal value As Integer)
            m_ScenePageNo = value
        End Set
    End Property
End Class
