' Clears the selection highlight in the lower-right window area and exposes the shared setting
' data. UpdateDispNoSelect returns the control held in m_SelRightLowWindowControl to its
' unselected look, redraws the paging-volume button depending on window manager entry 2, then
' forgets the selection.
Partial Public Class UserControlFishBoneMix
    Inherits System.Windows.Forms.UserControl

    Public Sub UpdateDispNoSelect()
        Dim selButton As Button = Nothing

        Try
            If m_SelRightLowWindowControl IsNot Nothing Then
                If m_SelRightLowWindowControl.Name.CompareTo("PictureBoxMatrix") = 0 Then
                    DrawRectMatrix(False)
                Else
                    ' Any selection other than the matrix picture box is handled as a Button, and
                    ' its saved background image is put back.
                    selButton = DirectCast(m_SelRightLowWindowControl, Button)

                    selButton.BackgroundImage = m_SelRightLowWindowButtonBImg

                    If m_SelRightLowWindowControl.Name.CompareTo(PAGING_VOL_BTN) = 0 Then
                        If ClassWindowManager.GetInstance.Item(2).CompareTo("UserControlPagingVol") <> 0 Then
                            DrawButton("UserControlFishBoneMix", PAGING_VOL_BTN, "ButtonOutVol", m_PagingVolButtonSelColor, False)
                        End If
                    End If

                End If
            Else
                If ClassWindowManager.GetInstance.Item(2).CompareTo("UserControlPagingVol") = 0 Then
                    DrawButton("UserControlFishBoneMix", PAGING_VOL_BTN, "ButtonOutVol", m_PagingVolButtonSelColor, False)
                End If
            End If

            ' This is skipped if any earlier step throws, because the empty Catch receives
            ' control.
            m_SelRightLowWindowControl = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Public Property SetData() As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal value As ClassSetData)
            m_SetData = value
        End Set
    End Property
End Class
