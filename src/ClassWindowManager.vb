''' <summary>
''' Shared manager for three control collections, called areas 0 to 2, which callers assign to
''' m_oControlArea1 to m_oControlArea3 before use. ShowWindow hides an area's controls and shows the
''' one with a given name, recording that name in SelUc, while GetUserControl only looks the control
''' up. DrawRectSelectCh and DrawRectButton find a named user control in the area 2 or area 1
''' collection. They then draw a selection frame on numbered panels or buttons inside it, or restore
''' their default backgrounds.
''' </summary>
Public Class ClassWindowManager
    Public m_oControlArea1 As Control.ControlCollection
    Public m_oControlArea2 As Control.ControlCollection
    Public m_oControlArea3 As Control.ControlCollection

    ''' <summary>
    ''' Filled once by GetInstance. Both Draw methods read the area collections of this shared
    ''' object rather than those of Me.
    ''' </summary>
    Shared instance As ClassWindowManager = Nothing

#Region " シングルトン "
    Public Sub New()

    End Sub
    Public Shared Function GetInstance() As ClassWindowManager
        ' Made on the first call and reused afterwards. New is public, so objects made with New
        ' are separate from this one.
        If instance Is Nothing Then instance = New ClassWindowManager
        Return instance
    End Function
#End Region

    ''' <summary>
    ''' Resets slots 0 to 2, so no area records a shown window.
    ''' </summary>
    Public Sub SelUcInit()
        Dim i As Integer = 0
        Dim lower As Integer = LBound(m_SelUc)
        Dim upper As Integer = UBound(m_SelUc)

        For i = lower To upper
            SelUc(i) = ""
        Next
    End Sub

#Region "メンバー"

    ''' <summary>
    ''' One name per area 0 to 2, written by ShowWindow only when it succeeds. Any other index
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Private m_SelUc(2) As String
    Default Public Property SelUc(ByVal pnlNo As Integer) As String
        Get
            Return m_SelUc(pnlNo)
        End Get
        Set(ByVal Value As String)
            m_SelUc(pnlNo) = Value
        End Set
    End Property
    Public ReadOnly Property Item(ByVal pnlNo As Integer) As String
        Get
            Return SelUc(pnlNo)
        End Get
    End Property

    ' The three areas, numbered as enumMainScreenPanel.
    Public Enum enumUcIndex
        UC_LEFT = enumMainScreenPanel.LEFT_WINDOW
        UC_MIDDLE_TOP = enumMainScreenPanel.RIGHT_UPPER_WINDOW
        UC_MIDDLE_BOTTON = enumMainScreenPanel.RIGHT_LOWER_WINDOW
    End Enum

#End Region

#Region "インターフェース"

    ''' <summary>
    ''' Returns False with an error box when the area is not 0 to 2, when its collection is Nothing,
    ''' or when no control has the name. In the last case the area's controls have still all been
    ''' hidden.
    ''' </summary>
    Public Function ShowWindow(ByVal windowName As String, ByVal area As Integer) As Boolean
        Dim bResult As Boolean = True
        Dim controls As Control.ControlCollection = Nothing
        Dim uc As Control = Nothing

        '制御のコントロールの選択
        Select Case area
            Case 0
                controls = m_oControlArea1
            Case 1
                controls = m_oControlArea2
            Case 2
                controls = m_oControlArea3
            Case Else
                controls = Nothing
        End Select
        If controls IsNot Nothing Then
            ' The match is hidden too and shown again below. If several controls share the name,
            ' the last one wins.
            For Each obj As Control In controls
                If obj.Name = windowName Then
                    uc = obj
                End If
                obj.Hide()
            Next
        End If
        If uc IsNot Nothing Then
            SelUc(area) = uc.Name
            uc.Show()
        Else
            MessageBox.Show(" ウインドウが登録されてない!", "ERROR")
            bResult = False
        End If
        Return bResult
    End Function

    ''' <summary>
    ''' Uses the same area lookup as ShowWindow but changes no visibility. uc gets the first match
    ''' and is left untouched on failure.
    ''' </summary>
    Public Function GetUserControl(ByVal windowName As String, ByVal area As Integer, ByRef uc As Control) As Boolean
        Dim bResult As Boolean = True
        Dim controls As Control.ControlCollection = Nothing
        Dim found As Control = Nothing

        '制御のコントロールの選択
        Select Case area
            Case 0
                controls = m_oControlArea1
            Case 1
                controls = m_oControlArea2
            Case 2
                controls = m_oControlArea3
            Case Else
                controls = Nothing
        End Select
        If controls IsNot Nothing Then
            For Each obj As Control In controls
                If obj.Name = windowName Then
                    found = obj
                    Exit For
                End If
            Next
        End If
        If found IsNot Nothing Then
            uc = found
        Else
            MessageBox.Show(" ウインドウが登録されてない!", "ERROR")
            bResult = False
        End If
        Return bResult
    End Function

    ''' <summary>
    ''' Returns at once when m_SetData is Nothing, and m_oControlArea3 must be set. The panel
    ''' searched, through all nested controls of the user control named uc, is panel followed by
    ''' chNo, so "PanelGate" and 3 give "PanelGate3".
    ''' </summary>
    Public Sub DrawRectSelectCh(ByVal uc As String, ByVal panel As String, ByVal chNo As Integer, ByVal sel As Boolean)
        Dim bResult As Boolean = True
        Dim rectPen As Pen = Nothing
        Dim ctrl As Control = Nothing
        Dim arObj() As Control

        '   設定データがnull
        If m_SetData Is Nothing Then Exit Sub

        '   制御のコントロールの選択
        For Each obj As Control In GetInstance.m_oControlArea3
            If obj.Name = uc Then
                ctrl = obj
                Exit For
            End If
        Next

        If ctrl IsNot Nothing Then
            arObj = ctrl.Controls.Find(panel & CStr(chNo), True)

            If sel = False Then
                '   描画消し（パネルのデフォルトを描画）
                '   '               スライダー
                Select Case panel
                    Case "PanelVol"
                        CType(arObj(0), Panel).BackgroundImage = My.Resources.Back_Slider
                    Case "PanelComp"
                        CType(arObj(0), Panel).BackgroundImage = My.Resources.VoxPanel
                    Case "PanelGate"
                        '                       チャンネルが有効なら描画   有効でなければComp OFFと同レベル、ただし描画　2008.07.23
                        If (m_SetData.EnabledInputCh(chNo - 1, True, False, True, True) = True) Then
                            CType(arObj(0), Panel).BackgroundImage = My.Resources.VoxPanel

                        Else
                            CType(arObj(0), Panel).BackgroundImage = My.Resources.VoxPanelMask

                        End If

                End Select
                Exit Sub
            ElseIf sel = bResult Then
                '   描画
                rectPen = New Pen(m_RectSelColor, m_RectPenW)

                '   描画
                If arObj.Length > 0 Then
                    ' Reached only when sel is True, since bResult stays True. The pen is disposed
                    ' after the outer If.
                    DrawRectPanel(CType(arObj(0), Panel), rectPen)
                End If
            End If


        End If
        If rectPen IsNot Nothing Then rectPen.Dispose()

    End Sub
    ''' <summary>
    ''' Only btn "ButtonPageVol" does anything. It works in the user control named uc from
    ''' m_oControlArea2 and handles buttons named drwBtn plus 1 to 8, either framing them or
    ''' restoring the BlueSButton background.
    ''' </summary>
    Public Sub DrawRectButton(ByVal uc As String, ByVal btn As String, ByVal drwBtn As String, ByVal selColor As Color, ByVal draw As Boolean)
        Dim rectPen As Pen = Nothing
        Dim ctrl As Control = Nothing
        Dim arObj() As Control

        '   制御のコントロールの選択
        '   ボタン操作の場合
        For Each obj As Control In GetInstance.m_oControlArea2
            If obj.Name = uc Then
                ctrl = obj
                Exit For
            End If
        Next

        If ctrl IsNot Nothing Then
            Select Case btn
                Case "ButtonPageVol"
                    For i As Integer = 0 To 7
                        arObj = ctrl.Controls.Find(drwBtn & CStr(i + 1), True)
                        If draw = True Then
                            ' One pen in selColor is made on first need and shared by all eight
                            ' buttons.
                            If rectPen Is Nothing Then rectPen = New Pen(selColor, m_RectPenW)
                            If arObj.Length > 0 Then
                                DrawRectBtn(CType(arObj(0), Button), rectPen, BTN_OUTLINE_POINT)
                            End If
                        Else
                            CType(arObj(0), Button).BackgroundImage = My.Resources.BlueSButton
                        End If
                    Next
            End Select
        End If
        If rectPen IsNot Nothing Then rectPen.Dispose()
    End Sub
#End Region
End Class
