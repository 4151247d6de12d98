' Works out which trigger each of the 32 paging events in m_SetData should use, and redraws the
' control from that data. CountSameTrigger counts the other events already using a trigger.
' CheckInputZp uses that count to find a free trigger for the current ZpModulePaging mode.
' GetTriggerDefault gives the starting trigger for events whose input module is ZP001.
' UpdateDisplay refreshes priority levels once, then every event slot.
Partial Public Class UserControlPaging
    Inherits UserControl

    Private Function CountSameTrigger(ByVal eidx As Integer, ByVal trg As ModuleCommon.enumTRIGGER) As Integer
        '同一トリガーの数え
        Dim ret As Integer = 0
        ' The event at eidx is skipped so it never counts itself, and slots whose Input is zero
        ' are treated as unused.
        For i As Integer = 0 To 31
            If eidx <> i Then
                If m_SetData.Events(i).Input <> Nothing Then
                    If trg = m_SetData.Events(i).Trigger Then
                        ret += 1
                    End If
                End If
            End If
        Next
        Return ret
    End Function

    ''' <summary>
    ''' The chosen trigger is passed back through trg. The result is True only when no other event
    ''' holds that trigger. Any unlisted mode returns True and leaves trg as it was.
    ''' </summary>
    Private Function CheckInputZp(ByVal eidx As Integer, ByRef trg As ModuleCommon.enumTRIGGER) As Boolean
        '有効にするZメインのトリガーをチェック
        Dim ret As Boolean = False
        Dim cnt As Integer
        Select Case m_SetData.Pagings.Common.ZpModulePaging.PagingMode
            Case ModuleCommon.enumZpModeSelect.MANUAL
                '手動
                trg = ModuleCommon.enumTRIGGER.ZP_MANUAL
                cnt = CountSameTrigger(eidx, trg)
                If cnt = 0 Then
                    ret = True
                End If
            Case ModuleCommon.enumZpModeSelect.AUTO
                '自動
                trg = ModuleCommon.enumTRIGGER.ZP_AUTO
                cnt = CountSameTrigger(eidx, trg)
                If cnt = 0 Then
                    ret = True
                End If
            Case ModuleCommon.enumZpModeSelect.GROUP
                'グループ切替モード
                trg = ModuleCommon.enumTRIGGER.ZP_GROUP1
                ' Group mode tries ZP_GROUP1 first and then each next enum value up to ZP_GROUP8,
                ' stopping at the first one no other event uses. If all are taken, the result is
                ' False.
                Do
                    cnt = CountSameTrigger(eidx, trg)
                    If cnt = 0 Then
                        ret = True
                        Exit Do
                    End If
                    trg += 1
                Loop While trg <= ModuleCommon.enumTRIGGER.ZP_GROUP8
            Case Else
                ret = True
        End Select
        Return ret
    End Function

    Private Function GetTriggerDefault(ByVal eIdx As Integer) As Integer
        Dim ret As Integer = 0
        ' Input is 1-based, so input 1 reads InputSetModule(0).
        Dim inMdl As Integer = m_SetData.InputSetModule(m_SetData.Events(eIdx).Input - 1)
        If inMdl = ModuleCommon.enumMODULE.ZP001 Then
            Select Case m_SetData.Pagings.Common.ZpModulePaging.PagingMode
                Case ModuleCommon.enumZpModeSelect.MANUAL
                    '手動モード
                    ret = ModuleCommon.enumTRIGGER.ZP_MANUAL
                Case ModuleCommon.enumZpModeSelect.AUTO
                    '自動モード
                    ret = ModuleCommon.enumTRIGGER.ZP_AUTO
                Case ModuleCommon.enumZpModeSelect.GROUP
                    'グループ切り替えモード
                    ret = ModuleCommon.enumTRIGGER.ZP_GROUP1
                ' Returns 0 for non-ZP001 modules or an unknown mode.
                Case Else
            End Select
        End If
        Return ret
    End Function

    ' 文字列中に数字があればカウントなしで返します
    Private Function GetStringENumber(ByVal sdat As String) As Integer
        Dim i As Integer
        Dim ch As String

        If Len(sdat) = 0 Then
            Return 0
        End If

        Dim Start As Integer

        ' The scan runs from the end to find the last character that is neither a digit nor an
        ' underscore. For "IN12", Start is 2, so ch is "12" and the result is 12. For "34", Start
        ' stays 0, so the whole string is parsed.
        For i = Len(sdat) To 1 Step -1
            If (Mid(sdat, i, 1) Like "[0-9]") = False And (Mid(sdat, i, 1) Like "_") = False Then

                Start = i
                Exit For
            End If
        Next

        ch = Mid(sdat, Start + 1, Len(sdat) - Start)

        Return Val(ch)

    End Function

    Public Sub UpdateDisplay()
        UpdatePriorityLevel()
        For i As Integer = 0 To 31
            UpdateInput(i)
            If m_SetData.Events(i).Input > 0 Then
                UpdatePriority(i)
                ' The trigger combo items are filled for the event before UpdateTrigger shows its
                ' trigger. Each event with an input then refreshes its 8 outputs and 12 sync
                ' outputs.
                SetTriggerComboBoxItems(i)
                UpdateTrigger(i)
                For ii As Integer = 0 To 7
                    UpdateOutput(i, ii)
                Next ii
                For ii As Integer = 0 To 11
                    UpdateSyncOut(i, ii)
                Next ii
            Else
                UpdateInputNone(i)
            End If
        Next i
    End Sub
End Class
