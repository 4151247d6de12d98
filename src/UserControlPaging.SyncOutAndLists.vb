' Keeps one paging control's per-event display in step with the settings object m_SetData: output
' indicator pictures, input combo lists and trigger combo items. UpdateSyncOut finds one picture
' in a grid of events by 12 outputs and shows or hides it from the stored SyncOut flag. When the
' event or output is unusable, it also clears that flag in m_SetData. SetInputComboBox rebuilds an
' event's input list from each channel's module, enable state and paging priority, while
' UpdateTriggerItems only rewrites the Ext mark of trigger items that already exist.
' ExclusiveControl and CheckUsedZmin are thin loops and checks over the m_SetData reservation and
' exclusive-control calls.
Option Explicit On

Partial Public Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Valid calls have eidx from 0 to SET_EVENT_MAX - 1 and oidx from 0 to 11. Only rows 0 to 31
    ''' of the grid are filled below. Real work therefore happens only when SET_EVENT_MAX is at
    ''' least 32 and eidx is at most 31. Any other case raises an error that ends at NOT_EXIST.
    ''' </summary>
    Private Sub UpdateSyncOut(ByVal eidx As Integer, ByVal oidx As Integer)

        ' Out-of-range indices return at once and change neither the picture nor m_SetData. For
        ' example, oidx = 12 exits on the next line.
        If eidx < 0 Or eidx > SET_EVENT_MAX - 1 Then Exit Sub
        If oidx < 0 Or oidx > 11 Then Exit Sub
        ' From here on, any error jumps to NOT_EXIST. That includes a grid row beyond the ReDim
        ' bound, an empty grid cell or a failing m_SetData call. The error shows a message box and
        ' is not raised to the caller.
        On Error GoTo NOT_EXIST

        ' The table is rebuilt on every call: the row is the event and the column is the output.
        ' PictureBoxSyncOutEE_OO sits at (EE - 1, OO - 1), so PictureBoxSyncOut03_05 is pic(2, 4).
        Dim pic(,) As PictureBox
        Dim flgVisible As Boolean

        ReDim pic(SET_EVENT_MAX - 1, 11)
        pic(0, 0) = PictureBoxSyncOut01_01
        pic(0, 1) = PictureBoxSyncOut01_02
        pic(0, 2) = PictureBoxSyncOut01_03
        pic(0, 3) = PictureBoxSyncOut01_04
        pic(0, 4) = PictureBoxSyncOut01_05
        pic(0, 5) = PictureBoxSyncOut01_06
        pic(0, 6) = PictureBoxSyncOut01_07
        pic(0, 7) = PictureBoxSyncOut01_08
        pic(0, 8) = PictureBoxSyncOut01_09
        pic(0, 9) = PictureBoxSyncOut01_10
        pic(0, 10) = PictureBoxSyncOut01_11
        pic(0, 11) = PictureBoxSyncOut01_12
        pic(1, 0) = PictureBoxSyncOut02_01
        pic(1, 1) = PictureBoxSyncOut02_02
        pic(1, 2) = PictureBoxSyncOut02_03
        pic(1, 3) = PictureBoxSyncOut02_04
        pic(1, 4) = PictureBoxSyncOut02_05
        pic(1, 5) = PictureBoxSyncOut02_06
        pic(1, 6) = PictureBoxSyncOut02_07
        pic(1, 7) = PictureBoxSyncOut02_08
        pic(1, 8) = PictureBoxSyncOut02_09
        pic(1, 9) = PictureBoxSyncOut02_10
        pic(1, 10) = PictureBoxSyncOut02_11
        pic(1, 11) = PictureBoxSyncOut02_12
        pic(2, 0) = PictureBoxSyncOut03_01
        pic(2, 1) = PictureBoxSyncOut03_02
        pic(2, 2) = PictureBoxSyncOut03_03
        pic(2, 3) = PictureBoxSyncOut03_04
        pic(2, 4) = PictureBoxSyncOut03_05
        pic(2, 5) = PictureBoxSyncOut03_06
        pic(2, 6) = PictureBoxSyncOut03_07
        pic(2, 7) = PictureBoxSyncOut03_08
        pic(2, 8) = PictureBoxSyncOut03_09
        pic(2, 9) = PictureBoxSyncOut03_10
        pic(2, 10) = PictureBoxSyncOut03_11
        pic(2, 11) = PictureBoxSyncOut03_12
        pic(3, 0) = PictureBoxSyncOut04_01
        pic(3, 1) = PictureBoxSyncOut04_02
        pic(3, 2) = PictureBoxSyncOut04_03
        pic(3, 3) = PictureBoxSyncOut04_04
        pic(3, 4) = PictureBoxSyncOut04_05
        pic(3, 5) = PictureBoxSyncOut04_06
        pic(3, 6) = PictureBoxSyncOut04_07
        pic(3, 7) = PictureBoxSyncOut04_08
        pic(3, 8) = PictureBoxSyncOut04_09
        pic(3, 9) = PictureBoxSyncOut04_10
        pic(3, 10) = PictureBoxSyncOut04_11
        pic(3, 11) = PictureBoxSyncOut04_12
        pic(4, 0) = PictureBoxSyncOut05_01
        pic(4, 1) = PictureBoxSyncOut05_02
        pic(4, 2) = PictureBoxSyncOut05_03
        pic(4, 3) = PictureBoxSyncOut05_04
        pic(4, 4) = PictureBoxSyncOut05_05
        pic(4, 5) = PictureBoxSyncOut05_06
        pic(4, 6) = PictureBoxSyncOut05_07
        pic(4, 7) = PictureBoxSyncOut05_08
        pic(4, 8) = PictureBoxSyncOut05_09
        pic(4, 9) = PictureBoxSyncOut05_10
        pic(4, 10) = PictureBoxSyncOut05_11
        pic(4, 11) = PictureBoxSyncOut05_12
        pic(5, 0) = PictureBoxSyncOut06_01
        pic(5, 1) = PictureBoxSyncOut06_02
        pic(5, 2) = PictureBoxSyncOut06_03
        pic(5, 3) = PictureBoxSyncOut06_04
        pic(5, 4) = PictureBoxSyncOut06_05
        pic(5, 5) = PictureBoxSyncOut06_06
        pic(5, 6) = PictureBoxSyncOut06_07
        pic(5, 7) = PictureBoxSyncOut06_08
        pic(5, 8) = PictureBoxSyncOut06_09
        pic(5, 9) = PictureBoxSyncOut06_10
        pic(5, 10) = PictureBoxSyncOut06_11
        pic(5, 11) = PictureBoxSyncOut06_12
        pic(6, 0) = PictureBoxSyncOut07_01
        pic(6, 1) = PictureBoxSyncOut07_02
        pic(6, 2) = PictureBoxSyncOut07_03
        pic(6, 3) = PictureBoxSyncOut07_04
        pic(6, 4) = PictureBoxSyncOut07_05
        pic(6, 5) = PictureBoxSyncOut07_06
        pic(6, 6) = PictureBoxSyncOut07_07
        pic(6, 7) = PictureBoxSyncOut07_08
        pic(6, 8) = PictureBoxSyncOut07_09
        pic(6, 9) = PictureBoxSyncOut07_10
        pic(6, 10) = PictureBoxSyncOut07_11
        pic(6, 11) = PictureBoxSyncOut07_12
        pic(7, 0) = PictureBoxSyncOut08_01
        pic(7, 1) = PictureBoxSyncOut08_02
        pic(7, 2) = PictureBoxSyncOut08_03
        pic(7, 3) = PictureBoxSyncOut08_04
        pic(7, 4) = PictureBoxSyncOut08_05
        pic(7, 5) = PictureBoxSyncOut08_06
        pic(7, 6) = PictureBoxSyncOut08_07
        pic(7, 7) = PictureBoxSyncOut08_08
        pic(7, 8) = PictureBoxSyncOut08_09
        pic(7, 9) = PictureBoxSyncOut08_10
        pic(7, 10) = PictureBoxSyncOut08_11
        pic(7, 11) = PictureBoxSyncOut08_12
        pic(8, 0) = PictureBoxSyncOut09_01
        pic(8, 1) = PictureBoxSyncOut09_02
        pic(8, 2) = PictureBoxSyncOut09_03
        pic(8, 3) = PictureBoxSyncOut09_04
        pic(8, 4) = PictureBoxSyncOut09_05
        pic(8, 5) = PictureBoxSyncOut09_06
        pic(8, 6) = PictureBoxSyncOut09_07
        pic(8, 7) = PictureBoxSyncOut09_08
        pic(8, 8) = PictureBoxSyncOut09_09
        pic(8, 9) = PictureBoxSyncOut09_10
        pic(8, 10) = PictureBoxSyncOut09_11
        pic(8, 11) = PictureBoxSyncOut09_12
        pic(9, 0) = PictureBoxSyncOut10_01
        pic(9, 1) = PictureBoxSyncOut10_02
        pic(9, 2) = PictureBoxSyncOut10_03
        pic(9, 3) = PictureBoxSyncOut10_04
        pic(9, 4) = PictureBoxSyncOut10_05
        pic(9, 5) = PictureBoxSyncOut10_06
        pic(9, 6) = PictureBoxSyncOut10_07
        pic(9, 7) = PictureBoxSyncOut10_08
        pic(9, 8) = PictureBoxSyncOut10_09
        pic(9, 9) = PictureBoxSyncOut10_10
        pic(9, 10) = PictureBoxSyncOut10_11
        pic(9, 11) = PictureBoxSyncOut10_12
        pic(10, 0) = PictureBoxSyncOut11_01
        pic(10, 1) = PictureBoxSyncOut11_02
        pic(10, 2) = PictureBoxSyncOut11_03
        pic(10, 3) = PictureBoxSyncOut11_04
        pic(10, 4) = PictureBoxSyncOut11_05
        pic(10, 5) = PictureBoxSyncOut11_06
        pic(10, 6) = PictureBoxSyncOut11_07
        pic(10, 7) = PictureBoxSyncOut11_08
        pic(10, 8) = PictureBoxSyncOut11_09
        pic(10, 9) = PictureBoxSyncOut11_10
        pic(10, 10) = PictureBoxSyncOut11_11
        pic(10, 11) = PictureBoxSyncOut11_12
        pic(11, 0) = PictureBoxSyncOut12_01
        pic(11, 1) = PictureBoxSyncOut12_02
        pic(11, 2) = PictureBoxSyncOut12_03
        pic(11, 3) = PictureBoxSyncOut12_04
        pic(11, 4) = PictureBoxSyncOut12_05
        pic(11, 5) = PictureBoxSyncOut12_06
        pic(11, 6) = PictureBoxSyncOut12_07
        pic(11, 7) = PictureBoxSyncOut12_08
        pic(11, 8) = PictureBoxSyncOut12_09
        pic(11, 9) = PictureBoxSyncOut12_10
        pic(11, 10) = PictureBoxSyncOut12_11
        pic(11, 11) = PictureBoxSyncOut12_12
        pic(12, 0) = PictureBoxSyncOut13_01
        pic(12, 1) = PictureBoxSyncOut13_02
        pic(12, 2) = PictureBoxSyncOut13_03
        pic(12, 3) = PictureBoxSyncOut13_04
        pic(12, 4) = PictureBoxSyncOut13_05
        pic(12, 5) = PictureBoxSyncOut13_06
        pic(12, 6) = PictureBoxSyncOut13_07
        pic(12, 7) = PictureBoxSyncOut13_08
        pic(12, 8) = PictureBoxSyncOut13_09
        pic(12, 9) = PictureBoxSyncOut13_10
        pic(12, 10) = PictureBoxSyncOut13_11
        pic(12, 11) = PictureBoxSyncOut13_12
        pic(13, 0) = PictureBoxSyncOut14_01
        pic(13, 1) = PictureBoxSyncOut14_02
        pic(13, 2) = PictureBoxSyncOut14_03
        pic(13, 3) = PictureBoxSyncOut14_04
        pic(13, 4) = PictureBoxSyncOut14_05
        pic(13, 5) = PictureBoxSyncOut14_06
        pic(13, 6) = PictureBoxSyncOut14_07
        pic(13, 7) = PictureBoxSyncOut14_08
        pic(13, 8) = PictureBoxSyncOut14_09
        pic(13, 9) = PictureBoxSyncOut14_10
        pic(13, 10) = PictureBoxSyncOut14_11
        pic(13, 11) = PictureBoxSyncOut14_12
        pic(14, 0) = PictureBoxSyncOut15_01
        pic(14, 1) = PictureBoxSyncOut15_02
        pic(14, 2) = PictureBoxSyncOut15_03
        pic(14, 3) = PictureBoxSyncOut15_04
        pic(14, 4) = PictureBoxSyncOut15_05
        pic(14, 5) = PictureBoxSyncOut15_06
        pic(14, 6) = PictureBoxSyncOut15_07
        pic(14, 7) = PictureBoxSyncOut15_08
        pic(14, 8) = PictureBoxSyncOut15_09
        pic(14, 9) = PictureBoxSyncOut15_10
        pic(14, 10) = PictureBoxSyncOut15_11
        pic(14, 11) = PictureBoxSyncOut15_12
        pic(15, 0) = PictureBoxSyncOut16_01
        pic(15, 1) = PictureBoxSyncOut16_02
        pic(15, 2) = PictureBoxSyncOut16_03
        pic(15, 3) = PictureBoxSyncOut16_04
        pic(15, 4) = PictureBoxSyncOut16_05
        pic(15, 5) = PictureBoxSyncOut16_06
        pic(15, 6) = PictureBoxSyncOut16_07
        pic(15, 7) = PictureBoxSyncOut16_08
        pic(15, 8) = PictureBoxSyncOut16_09
        pic(15, 9) = PictureBoxSyncOut16_10
        pic(15, 10) = PictureBoxSyncOut16_11
        pic(15, 11) = PictureBoxSyncOut16_12
        pic(16, 0) = PictureBoxSyncOut17_01
        pic(16, 1) = PictureBoxSyncOut17_02
        pic(16, 2) = PictureBoxSyncOut17_03
        pic(16, 3) = PictureBoxSyncOut17_04
        pic(16, 4) = PictureBoxSyncOut17_05
        pic(16, 5) = PictureBoxSyncOut17_06
        pic(16, 6) = PictureBoxSyncOut17_07
        pic(16, 7) = PictureBoxSyncOut17_08
        pic(16, 8) = PictureBoxSyncOut17_09
        pic(16, 9) = PictureBoxSyncOut17_10
        pic(16, 10) = PictureBoxSyncOut17_11
        pic(16, 11) = PictureBoxSyncOut17_12
        pic(17, 0) = PictureBoxSyncOut18_01
        pic(17, 1) = PictureBoxSyncOut18_02
        pic(17, 2) = PictureBoxSyncOut18_03
        pic(17, 3) = PictureBoxSyncOut18_04
        pic(17, 4) = PictureBoxSyncOut18_05
        pic(17, 5) = PictureBoxSyncOut18_06
        pic(17, 6) = PictureBoxSyncOut18_07
        pic(17, 7) = PictureBoxSyncOut18_08
        pic(17, 8) = PictureBoxSyncOut18_09
        pic(17, 9) = PictureBoxSyncOut18_10
        pic(17, 10) = PictureBoxSyncOut18_11
        pic(17, 11) = PictureBoxSyncOut18_12
        pic(18, 0) = PictureBoxSyncOut19_01
        pic(18, 1) = PictureBoxSyncOut19_02
        pic(18, 2) = PictureBoxSyncOut19_03
        pic(18, 3) = PictureBoxSyncOut19_04
        pic(18, 4) = PictureBoxSyncOut19_05
        pic(18, 5) = PictureBoxSyncOut19_06
        pic(18, 6) = PictureBoxSyncOut19_07
        pic(18, 7) = PictureBoxSyncOut19_08
        pic(18, 8) = PictureBoxSyncOut19_09
        pic(18, 9) = PictureBoxSyncOut19_10
        pic(18, 10) = PictureBoxSyncOut19_11
        pic(18, 11) = PictureBoxSyncOut19_12
        pic(19, 0) = PictureBoxSyncOut20_01
        pic(19, 1) = PictureBoxSyncOut20_02
        pic(19, 2) = PictureBoxSyncOut20_03
        pic(19, 3) = PictureBoxSyncOut20_04
        pic(19, 4) = PictureBoxSyncOut20_05
        pic(19, 5) = PictureBoxSyncOut20_06
        pic(19, 6) = PictureBoxSyncOut20_07
        pic(19, 7) = PictureBoxSyncOut20_08
        pic(19, 8) = PictureBoxSyncOut20_09
        pic(19, 9) = PictureBoxSyncOut20_10
        pic(19, 10) = PictureBoxSyncOut20_11
        pic(19, 11) = PictureBoxSyncOut20_12
        pic(20, 0) = PictureBoxSyncOut21_01
        pic(20, 1) = PictureBoxSyncOut21_02
        pic(20, 2) = PictureBoxSyncOut21_03
        pic(20, 3) = PictureBoxSyncOut21_04
        pic(20, 4) = PictureBoxSyncOut21_05
        pic(20, 5) = PictureBoxSyncOut21_06
        pic(20, 6) = PictureBoxSyncOut21_07
        pic(20, 7) = PictureBoxSyncOut21_08
        pic(20, 8) = PictureBoxSyncOut21_09
        pic(20, 9) = PictureBoxSyncOut21_10
        pic(20, 10) = PictureBoxSyncOut21_11
        pic(20, 11) = PictureBoxSyncOut21_12
        pic(21, 0) = PictureBoxSyncOut22_01
        pic(21, 1) = PictureBoxSyncOut22_02
        pic(21, 2) = PictureBoxSyncOut22_03
        pic(21, 3) = PictureBoxSyncOut22_04
        pic(21, 4) = PictureBoxSyncOut22_05
        pic(21, 5) = PictureBoxSyncOut22_06
        pic(21, 6) = PictureBoxSyncOut22_07
        pic(21, 7) = PictureBoxSyncOut22_08
        pic(21, 8) = PictureBoxSyncOut22_09
        pic(21, 9) = PictureBoxSyncOut22_10
        pic(21, 10) = PictureBoxSyncOut22_11
        pic(21, 11) = PictureBoxSyncOut22_12
        pic(22, 0) = PictureBoxSyncOut23_01
        pic(22, 1) = PictureBoxSyncOut23_02
        pic(22, 2) = PictureBoxSyncOut23_03
        pic(22, 3) = PictureBoxSyncOut23_04
        pic(22, 4) = PictureBoxSyncOut23_05
        pic(22, 5) = PictureBoxSyncOut23_06
        pic(22, 6) = PictureBoxSyncOut23_07
        pic(22, 7) = PictureBoxSyncOut23_08
        pic(22, 8) = PictureBoxSyncOut23_09
        pic(22, 9) = PictureBoxSyncOut23_10
        pic(22, 10) = PictureBoxSyncOut23_11
        pic(22, 11) = PictureBoxSyncOut23_12
        pic(23, 0) = PictureBoxSyncOut24_01
        pic(23, 1) = PictureBoxSyncOut24_02
        pic(23, 2) = PictureBoxSyncOut24_03
        pic(23, 3) = PictureBoxSyncOut24_04
        pic(23, 4) = PictureBoxSyncOut24_05
        pic(23, 5) = PictureBoxSyncOut24_06
        pic(23, 6) = PictureBoxSyncOut24_07
        pic(23, 7) = PictureBoxSyncOut24_08
        pic(23, 8) = PictureBoxSyncOut24_09
        pic(23, 9) = PictureBoxSyncOut24_10
        pic(23, 10) = PictureBoxSyncOut24_11
        pic(23, 11) = PictureBoxSyncOut24_12
        pic(24, 0) = PictureBoxSyncOut25_01
        pic(24, 1) = PictureBoxSyncOut25_02
        pic(24, 2) = PictureBoxSyncOut25_03
        pic(24, 3) = PictureBoxSyncOut25_04
        pic(24, 4) = PictureBoxSyncOut25_05
        pic(24, 5) = PictureBoxSyncOut25_06
        pic(24, 6) = PictureBoxSyncOut25_07
        pic(24, 7) = PictureBoxSyncOut25_08
        pic(24, 8) = PictureBoxSyncOut25_09
        pic(24, 9) = PictureBoxSyncOut25_10
        pic(24, 10) = PictureBoxSyncOut25_11
        pic(24, 11) = PictureBoxSyncOut25_12
        pic(25, 0) = PictureBoxSyncOut26_01
        pic(25, 1) = PictureBoxSyncOut26_02
        pic(25, 2) = PictureBoxSyncOut26_03
        pic(25, 3) = PictureBoxSyncOut26_04
        pic(25, 4) = PictureBoxSyncOut26_05
        pic(25, 5) = PictureBoxSyncOut26_06
        pic(25, 6) = PictureBoxSyncOut26_07
        pic(25, 7) = PictureBoxSyncOut26_08
        pic(25, 8) = PictureBoxSyncOut26_09
        pic(25, 9) = PictureBoxSyncOut26_10
        pic(25, 10) = PictureBoxSyncOut26_11
        pic(25, 11) = PictureBoxSyncOut26_12
        pic(26, 0) = PictureBoxSyncOut27_01
        pic(26, 1) = PictureBoxSyncOut27_02
        pic(26, 2) = PictureBoxSyncOut27_03
        pic(26, 3) = PictureBoxSyncOut27_04
        pic(26, 4) = PictureBoxSyncOut27_05
        pic(26, 5) = PictureBoxSyncOut27_06
        pic(26, 6) = PictureBoxSyncOut27_07
        pic(26, 7) = PictureBoxSyncOut27_08
        pic(26, 8) = PictureBoxSyncOut27_09
        pic(26, 9) = PictureBoxSyncOut27_10
        pic(26, 10) = PictureBoxSyncOut27_11
        pic(26, 11) = PictureBoxSyncOut27_12
        pic(27, 0) = PictureBoxSyncOut28_01
        pic(27, 1) = PictureBoxSyncOut28_02
        pic(27, 2) = PictureBoxSyncOut28_03
        pic(27, 3) = PictureBoxSyncOut28_04
        pic(27, 4) = PictureBoxSyncOut28_05
        pic(27, 5) = PictureBoxSyncOut28_06
        pic(27, 6) = PictureBoxSyncOut28_07
        pic(27, 7) = PictureBoxSyncOut28_08
        pic(27, 8) = PictureBoxSyncOut28_09
        pic(27, 9) = PictureBoxSyncOut28_10
        pic(27, 10) = PictureBoxSyncOut28_11
        pic(27, 11) = PictureBoxSyncOut28_12
        pic(28, 0) = PictureBoxSyncOut29_01
        pic(28, 1) = PictureBoxSyncOut29_02
        pic(28, 2) = PictureBoxSyncOut29_03
        pic(28, 3) = PictureBoxSyncOut29_04
        pic(28, 4) = PictureBoxSyncOut29_05
        pic(28, 5) = PictureBoxSyncOut29_06
        pic(28, 6) = PictureBoxSyncOut29_07
        pic(28, 7) = PictureBoxSyncOut29_08
        pic(28, 8) = PictureBoxSyncOut29_09
        pic(28, 9) = PictureBoxSyncOut29_10
        pic(28, 10) = PictureBoxSyncOut29_11
        pic(28, 11) = PictureBoxSyncOut29_12
        pic(29, 0) = PictureBoxSyncOut30_01
        pic(29, 1) = PictureBoxSyncOut30_02
        pic(29, 2) = PictureBoxSyncOut30_03
        pic(29, 3) = PictureBoxSyncOut30_04
        pic(29, 4) = PictureBoxSyncOut30_05
        pic(29, 5) = PictureBoxSyncOut30_06
        pic(29, 6) = PictureBoxSyncOut30_07
        pic(29, 7) = PictureBoxSyncOut30_08
        pic(29, 8) = PictureBoxSyncOut30_09
        pic(29, 9) = PictureBoxSyncOut30_10
        pic(29, 10) = PictureBoxSyncOut30_11
        pic(29, 11) = PictureBoxSyncOut30_12
        pic(30, 0) = PictureBoxSyncOut31_01
        pic(30, 1) = PictureBoxSyncOut31_02
        pic(30, 2) = PictureBoxSyncOut31_03
        pic(30, 3) = PictureBoxSyncOut31_04
        pic(30, 4) = PictureBoxSyncOut31_05
        pic(30, 5) = PictureBoxSyncOut31_06
        pic(30, 6) = PictureBoxSyncOut31_07
        pic(30, 7) = PictureBoxSyncOut31_08
        pic(30, 8) = PictureBoxSyncOut31_09
        pic(30, 9) = PictureBoxSyncOut31_10
        pic(30, 10) = PictureBoxSyncOut31_11
        pic(30, 11) = PictureBoxSyncOut31_12
        pic(31, 0) = PictureBoxSyncOut32_01
        pic(31, 1) = PictureBoxSyncOut32_02
        pic(31, 2) = PictureBoxSyncOut32_03
        pic(31, 3) = PictureBoxSyncOut32_04
        pic(31, 4) = PictureBoxSyncOut32_05
        pic(31, 5) = PictureBoxSyncOut32_06
        pic(31, 6) = PictureBoxSyncOut32_07
        pic(31, 7) = PictureBoxSyncOut32_08
        pic(31, 8) = PictureBoxSyncOut32_09
        pic(31, 9) = PictureBoxSyncOut32_10
        pic(31, 10) = PictureBoxSyncOut32_11
        pic(31, 11) = PictureBoxSyncOut32_12

        ' The picture starts out hidden. Only the branch where both the event and the output pass
        ' their checks makes it visible.
        flgVisible = False
        ' The first check is CheckEventSetting for the event. The second is EnabledCoutCh for the
        ' output, with its second argument True. AndAlso skips the channel test when the event
        ' check already fails.
        If CheckEventSetting(eidx) = True AndAlso m_SetData.EnabledCoutCh(oidx, True) = True Then
            ' A set flag shows the ON colour with the green image. A cleared flag shows the OFF
            ' colour and removes the image. The picture is visible in both cases, so the user can
            ' toggle it.
            If m_SetData.Events(eidx).SyncOut(oidx) = True Then
                pic(eidx, oidx).BackColor = COLOR_CHECK_ON
                pic(eidx, oidx).Image = My.Resources.InOut_Green
            Else
                pic(eidx, oidx).BackColor = COLOR_CHECK_OFF
                pic(eidx, oidx).Image = Nothing
            End If
            flgVisible = True
        Else
            ' When either check fails, the stored flag is forced to False, so a hidden output
            ' never keeps an active SyncOut. Calling this method can therefore change m_SetData,
            ' not only the display.
            m_SetData.Events(eidx).SyncOut(oidx) = False
            flgVisible = False
        End If
        ' Visibility is applied last, after the colour and image, and uses the single flag set by
        ' whichever branch ran.
        pic(eidx, oidx).Visible = flgVisible
        Exit Sub
NOT_EXIST:
        ' The message reports both indices and the stored flag, then the method returns. The
        ' picture keeps whatever state it had reached before the error.
        MsgBox("ERROR:UpdateSyncOut event index=" & eidx.ToString & ", output index=" & oidx.ToString & ", output=" & m_SetData.Events(eidx).SyncOut(oidx).ToString)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Rebuilds the list for event eidx. The leading item is always m_InputItems(0), and input
    ''' channel c (0-based) adds m_InputItems(c + 1). m_InputItems therefore needs SET_CIN_MAX + 1
    ''' entries. Only the combo's contents change, not which combo cmb refers to.
    ''' </summary>
    Private Sub SetInputComboBox(ByVal eidx As Integer, ByRef cmb As ComboBox)

        ' An out-of-range event index returns before Items.Clear, so the combo keeps its old
        ' items.
        If eidx < 0 Or eidx > SET_EVENT_MAX - 1 Then Exit Sub

        Dim i As Integer
        Dim j As Integer
        Dim ret As Boolean
        Dim mode As Integer

        With cmb
            ' Redraw is suspended while the list is cleared and refilled, and resumed by the
            ' matching EndUpdate after the loop.
            .BeginUpdate()
            .Items.Clear()
            ' This first entry is added whatever the channel states are. When no input qualifies,
            ' the list holds just this one item rather than being empty.
            .Items.Add(m_InputItems(0))
            ' The loop counter i is 1-based. i - 1 is the 0-based channel for the m_SetData
            ' arrays, and i - 1 + 1 skips the leading entry in m_InputItems. For example, i = 3
            ' tests channel 2 and adds m_InputItems(3).
            For i = 1 To SET_CIN_MAX
                ' The module fitted to the channel decides the path: only ZP001 channels need the
                ' extra CheckInputZp test for this event.
                j = m_SetData.InputSetModule(i - 1)
                Select Case j
                    Case enumMODULE.ZP001
                        ' Both Select branches use the same EnabledInputCh flags and the same P01
                        ' to P03 range. The ZP001 branch differs only by the CheckInputZp call.
                        If m_SetData.EnabledInputCh(i - 1, True, False, True, True) = True Then
                            ' Any mode whose value lies between P01 and P03
                            ' qualifies, including any enum members placed between them.
                            If m_SetData.Pagings(i - 1) >= enumPRIORITYPAGING.P01 AndAlso _
                               m_SetData.Pagings(i - 1) <= enumPRIORITYPAGING.P03 Then
                                ' Inputs on the ZP module also need CheckInputZp to pass for this
                                ' event. The call does not take i, so it gives the same answer for
                                ' every ZP input in one pass.
                                ret = CheckInputZp(eidx, mode)
                                ' Only the Boolean result decides the item. The mode variable is
                                ' not read again.
                                If ret = True Then
                                    .Items.Add(m_InputItems(i - 1 + 1))
                                End If
                            End If
                        End If
                    ' Inputs on any module other than ZP001 are listed as soon as they are enabled
                    ' and their paging priority lies in the P01 to P03 range.
                    Case Else
                        If m_SetData.EnabledInputCh(i - 1, True, False, True, True) = True Then
                            If m_SetData.Pagings(i - 1) >= enumPRIORITYPAGING.P01 AndAlso _
                               m_SetData.Pagings(i - 1) <= enumPRIORITYPAGING.P03 Then
                                .Items.Add(m_InputItems(i - 1 + 1))
                            End If
                        End If
                End Select
            Next
            .EndUpdate()
        End With
    End Sub
    Private Sub SetTriggerComboBox(ByVal eidx As Integer, ByRef cmb As ComboBox)

    End Sub
    ''' <summary>
    ''' Visits every pair of event i and output j. When the output channel is enabled and the
    ''' event's indexed value at j is True, output j goes to ExclusiveControlOutput. An output set
    ''' by several events is passed once per event: three events setting output 4 mean three calls
    ''' for 4.
    ''' </summary>
    Private Sub ExclusiveControl()

        Dim i As Integer
        Dim j As Integer

        With m_SetData.Events
            'Event index1
            For i = 0 To SET_EVENT_MAX - 1
                'Output index2
                For j = 0 To SET_OUTPUT_MAX - 1
                    ' And does not short-circuit, so Events(i)(j) is read even for a disabled
                    ' output channel.
                    If m_SetData.EnabledOutputCh(j, True) And m_SetData.Events(i)(j) Then
                        ExclusiveControlOutput(j)
                    End If
                Next j
            Next i
        End With
    End Sub
    ''' <summary>
    ''' Checks the output index range, then hands the output to
    ''' m_SetData.ExclusiveControlOutInputMonitorOut. An index outside 0 to SET_OUTPUT_MAX - 1 is
    ''' ignored without any message.
    ''' </summary>
    Private Sub ExclusiveControlOutput(ByVal outidx As Integer)

        If outidx < 0 Or outidx > SET_OUTPUT_MAX - 1 Then Exit Sub

        m_SetData.ExclusiveControlOutInputMonitorOut(outidx)

    End Sub
    ''' <summary>
    ''' Returns True only for a Zmin channel that is in range and passes EnabledZminCh with both
    ''' flags True. The channel must also be reserved, either directly or as some event's trigger.
    ''' The range is bounded by SET_COUT_MAX.
    ''' </summary>
    Private Function CheckUsedZmin(ByVal zminidx As Integer) As Boolean

        ' False is set first, so every early Exit Function returns False.
        CheckUsedZmin = False

        If zminidx < 0 Or zminidx > SET_COUT_MAX - 1 Then Exit Function
        If m_SetData.EnabledZminCh(zminidx, True, True) = False Then Exit Function

        ' The direct reservation is tested first. The event-trigger test runs only when that one
        ' fails. Either one alone makes the result True.
        If m_SetData.CheckReservedZmin(zminidx) = True Then
            CheckUsedZmin = True
        ElseIf m_SetData.CheckReservedZminEventTrigger(zminidx) = True Then
            CheckUsedZmin = True
        End If

    End Function
    ''' <summary>
    ''' Updates only the Ext mark of the items already in event idx's trigger combo, and adds or
    ''' removes none. Each item is checked only when it is not this event's own current trigger, so
    ''' the event's own trigger always shows a blank Ext.
    ''' </summary>
    Private Sub UpdateTriggerItems(ByVal idx As Integer)

        If idx < 0 Or idx > SET_EVENT_MAX - 1 Then Exit Sub

        Dim i As Integer
        Dim oItem As CmbItemPlus
        Dim cb As ComboBox

        ' Event Trigger
        cb = m_TriggerComboBoxs(idx)
        ' m_bUpdate stays True for the whole rewrite and is then set to False, not back to an
        ' earlier value. A caller that had it True finds it False on return.
        m_bUpdate = True
        With cb
            .BeginUpdate()
            ' Every item is visited. An item whose Value falls in none of the Case ranges keeps
            ' the blank Ext set just below.
            For i = 0 To .Items.Count - 1
                oItem = .Items(i)
                ' Ext is cleared before testing, so a mark from an earlier call disappears once
                ' the reservation behind it is gone.
                oItem.Ext = ""
                ' The Case ranges compare the numeric enum values, so each range covers every
                ' member whose value lies between its two ends.
                Select Case oItem.Value
                    Case enumTRIGGER.VOX
                        ' Unlike the channel ranges below, the VOX reservation test is given the
                        ' event index idx rather than an offset taken from the item's value.
                        If m_SetData.Events(idx).Trigger <> enumTRIGGER.VOX Then
                            If m_SetData.CheckReservedVoxEventTrigger(idx) = True Then
                                oItem.Ext = RESERVED
                            End If
                        End If
                    Case enumTRIGGER.CIN1 To enumTRIGGER.CIN12
                        If m_SetData.Events(idx).Trigger <> oItem.Value Then
                            ' The channel index is the offset from CIN1, so the CIN members
                            ' must be consecutive, and the first member gives channel 0. A direct
                            ' CIN reservation takes precedence and shows RESERVED_CIN. Use as
                            ' another event's trigger or as a busy input shows only RESERVED.
                            If m_SetData.CheckReservedCin(oItem.Value - enumTRIGGER.CIN1) = True Then
                                oItem.Ext = RESERVED_CIN
                            ElseIf m_SetData.CheckReservedCinEventTrigger(oItem.Value - enumTRIGGER.CIN1) = True Then
                                oItem.Ext = RESERVED
                            ElseIf m_SetData.CheckReservedCinEventBusyInput(oItem.Value - enumTRIGGER.CIN1) = True Then
                                oItem.Ext = RESERVED
                            End If
                        End If
                    Case enumTRIGGER.ZMIN1 To enumTRIGGER.ZMIN12
                        If m_SetData.Events(idx).Trigger <> oItem.Value Then
                            ' The index is the offset from ZMIN1. A direct Zmin reservation
                            ' shows RESERVED_ZMIN and wins over use as another event's trigger.
                            If m_SetData.CheckReservedZmin(oItem.Value - enumTRIGGER.ZMIN1) = True Then
                                oItem.Ext = RESERVED_ZMIN
                            ElseIf m_SetData.CheckReservedZminEventTrigger(oItem.Value - enumTRIGGER.ZMIN1) = True Then
                                oItem.Ext = RESERVED
                            End If
                        End If
                    Case enumTRIGGER.ZP_GROUP1 To enumTRIGGER.ZP_GROUP8
                        If m_SetData.Events(idx).Trigger <> oItem.Value Then
                            ' The group index is the offset from ZP_GROUP1, so the first
                            ' group gives 0.
                            If m_SetData.CheckReservedPagingModeGroupTrigger(oItem.Value - enumTRIGGER.ZP_GROUP1) = True Then
                                oItem.Ext = RESERVED
                            End If
                        End If
                    Case enumTRIGGER.RM1SW1 To enumTRIGGER.RM16SW8
                        If m_SetData.Events(idx).Trigger <> oItem.Value Then
                            ' This is one flat index across all remote channels and switches,
                            ' counted from RM1SW1. An enum member inserted inside the range
                            ' shifts every later index.
                            If m_SetData.CheckReservedRmAddressSwNoTrigger(oItem.Value - enumTRIGGER.RM1SW1) = True Then
                                oItem.Ext = RESERVED
                            End If

                        End If
                End Select
                ' Writing oItem back at index i keeps the edit in the list even if CmbItemPlus is
                ' a structure, since a structure read from Items would be a copy.
                .Items(i) = oItem
            Next
            ' Redraw resumes only after every item has its new Ext, so the list shows all marks
            ' together.
            .EndUpdate()
        End With
        m_bUpdate = False
    End Sub
End Class
