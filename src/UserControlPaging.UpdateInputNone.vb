Partial Public Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Clears one event's settings and hides its controls. eidx is the zero-based event index. For
    ''' that event it resets the stored trigger to 0, sets every output and sync-output flag to
    ''' False, and hides the priority label, the trigger combo box and every input and sync-output
    ''' picture in that row.
    ''' </summary>
    Private Sub UpdateInputNone(ByVal eidx As Integer)
        ' The one counter i serves both clearing loops at the end of the method. Each For
        ' statement assigns its own start value, so whatever i holds before a loop has no effect
        ' on which cells are cleared.
        Dim i As Integer

        ' These tables are local and are built again by ReDim on every call, so nothing is kept
        ' from one call to the next. The first index is always the event and the second the input
        ' or output.
        Dim PictureBoxInOut(,) As PictureBox
        ' Declaring the table with (,) fixes it at two dimensions with no size yet. The later
        ' ReDim can set the bounds but cannot change the number of dimensions, so it must keep the
        ' event-by-output shape.
        Dim PictureBoxSyncOut(,) As PictureBox

        ' A single dimension is enough here because each event row has exactly one priority label,
        ' and the method reads only the entry at eidx.
        Dim LabelPriority() As Label
        ' There is one combo box per event row, indexed like LabelPriority, so the same eidx picks
        ' the matching label and combo box in one row.
        Dim ComboBoxTrigger() As ComboBox
        Dim AssignLine As Boolean

        ' An index below 0 or above MaxEvent - 1 leaves the method with no change to the data or
        ' the screen. This check must stay ahead of the indexing at the end, because every table
        ' is indexed by eidx there.
        If eidx < 0 Or eidx > MaxEvent - 1 Then
            ' Nothing has been built or written yet at this point, so a rejected index leaves
            ' every control and every stored flag untouched. The bound here comes from MaxEvent,
            ' while the Update methods compare against the literal 31. The two agree only while
            ' MaxEvent is 32.
            Exit Sub
        End If

        ' This table maps the zero-based event index to its priority label. LabelPriority1 is
        ' event index 0 and LabelPriority32 is index 31. The list stops at index 31, so MaxEvent
        ' has to be 32. With a smaller value the last assignments throw. With a larger one the
        ' upper entries stay Nothing, and an eidx in that range would reach them below.
        ReDim LabelPriority(MaxEvent - 1)
        ' Every entry is filled even though only LabelPriority(eidx) is read below, so the table
        ' is complete whatever index passed the check. The references are dropped when the method
        ' returns.
        LabelPriority(0) = LabelPriority1
        LabelPriority(1) = LabelPriority2
        LabelPriority(2) = LabelPriority3
        LabelPriority(3) = LabelPriority4
        LabelPriority(4) = LabelPriority5
        LabelPriority(5) = LabelPriority6
        LabelPriority(6) = LabelPriority7
        LabelPriority(7) = LabelPriority8
        LabelPriority(8) = LabelPriority9
        LabelPriority(9) = LabelPriority10
        LabelPriority(10) = LabelPriority11
        LabelPriority(11) = LabelPriority12
        LabelPriority(12) = LabelPriority13
        LabelPriority(13) = LabelPriority14
        LabelPriority(14) = LabelPriority15
        ' Halfway down, the pattern still holds: index 15 holds LabelPriority16, one less than the
        ' number in the name, the same offset as every other line here.
        LabelPriority(15) = LabelPriority16
        LabelPriority(16) = LabelPriority17
        LabelPriority(17) = LabelPriority18
        LabelPriority(18) = LabelPriority19
        LabelPriority(19) = LabelPriority20
        LabelPriority(20) = LabelPriority21
        LabelPriority(21) = LabelPriority22
        LabelPriority(22) = LabelPriority23
        LabelPriority(23) = LabelPriority24
        LabelPriority(24) = LabelPriority25
        LabelPriority(25) = LabelPriority26
        LabelPriority(26) = LabelPriority27
        LabelPriority(27) = LabelPriority28
        LabelPriority(28) = LabelPriority29
        LabelPriority(29) = LabelPriority30
        LabelPriority(30) = LabelPriority31
        ' This fills index 31, the top index when MaxEvent is 32, so every eidx the guard lets
        ' through, from 0 to 31, finds a label.
        LabelPriority(31) = LabelPriority32

        ' The combo boxes follow the same numbering as the labels: ComboBoxTrigger1 is event index
        ' 0 and ComboBoxTrigger32 is index 31. The same requirement that MaxEvent be 32 applies.
        ReDim ComboBoxTrigger(MaxEvent - 1)
        ' The combo boxes are filled in the same order and with the same offset as the labels, so
        ' ComboBoxTrigger(eidx) and LabelPriority(eidx) always belong to one row.
        ComboBoxTrigger(0) = ComboBoxTrigger1
        ComboBoxTrigger(1) = ComboBoxTrigger2
        ComboBoxTrigger(2) = ComboBoxTrigger3
        ComboBoxTrigger(3) = ComboBoxTrigger4
        ComboBoxTrigger(4) = ComboBoxTrigger5
        ComboBoxTrigger(5) = ComboBoxTrigger6
        ComboBoxTrigger(6) = ComboBoxTrigger7
        ComboBoxTrigger(7) = ComboBoxTrigger8
        ComboBoxTrigger(8) = ComboBoxTrigger9
        ComboBoxTrigger(9) = ComboBoxTrigger10
        ComboBoxTrigger(10) = ComboBoxTrigger11
        ComboBoxTrigger(11) = ComboBoxTrigger12
        ComboBoxTrigger(12) = ComboBoxTrigger13
        ComboBoxTrigger(13) = ComboBoxTrigger14
        ComboBoxTrigger(14) = ComboBoxTrigger15
        ' Index 15 holds ComboBoxTrigger16, so the number in the name is again the index plus one.
        ComboBoxTrigger(15) = ComboBoxTrigger16
        ComboBoxTrigger(16) = ComboBoxTrigger17
        ComboBoxTrigger(17) = ComboBoxTrigger18
        ComboBoxTrigger(18) = ComboBoxTrigger19
        ComboBoxTrigger(19) = ComboBoxTrigger20
        ComboBoxTrigger(20) = ComboBoxTrigger21
        ComboBoxTrigger(21) = ComboBoxTrigger22
        ComboBoxTrigger(22) = ComboBoxTrigger23
        ComboBoxTrigger(23) = ComboBoxTrigger24
        ComboBoxTrigger(24) = ComboBoxTrigger25
        ComboBoxTrigger(25) = ComboBoxTrigger26
        ComboBoxTrigger(26) = ComboBoxTrigger27
        ComboBoxTrigger(27) = ComboBoxTrigger28
        ComboBoxTrigger(28) = ComboBoxTrigger29
        ComboBoxTrigger(29) = ComboBoxTrigger30
        ComboBoxTrigger(30) = ComboBoxTrigger31
        ' Index 31 is the last entry, so both one-dimensional tables now cover the same 32 rows.
        ComboBoxTrigger(31) = ComboBoxTrigger32


        ' Each row of this table is one event and each column is one input. Rows follow MaxEvent
        ' and columns follow ModuleCommon.InputNo. The assignments below fill rows 0 to 31 and
        ' columns 0 to 7, so these constants must be 32 and 8. A smaller value makes an assignment
        ' throw IndexOutOfRangeException. A larger one leaves cells as Nothing, and the loop at
        ' the end reads them.
        ReDim PictureBoxInOut(MaxEvent - 1, ModuleCommon.InputNo - 1)

        ' Each control name is PictureBoxInOut, then a two-digit 1-based event number, then a
        ' one-digit 1-based input number. Both numbers are lowered by one to get the array
        ' position. For example, PictureBoxInOut213 is event 21, input 3, and is stored at (20,
        ' 2). With a single input digit, this naming only covers inputs 1 to 9.
        PictureBoxInOut(0, 0) = PictureBoxInOut011
        ' The event part of the name is padded to two digits, so PictureBoxInOut011 reads as event
        ' 01, input 1, and lands at (0, 0).
        PictureBoxInOut(0, 1) = PictureBoxInOut012
        PictureBoxInOut(0, 2) = PictureBoxInOut013
        PictureBoxInOut(0, 3) = PictureBoxInOut014
        PictureBoxInOut(0, 4) = PictureBoxInOut015
        PictureBoxInOut(0, 5) = PictureBoxInOut016
        PictureBoxInOut(0, 6) = PictureBoxInOut017
        ' Input 8 is stored in column 7, the top column when InputNo is 8, and the next line
        ' starts a new row.
        PictureBoxInOut(0, 7) = PictureBoxInOut018
        ' Each row is written out in full before the next one begins, eight cells per row, so the
        ' lines run in row-major order and (1, 0) follows (0, 7).
        PictureBoxInOut(1, 0) = PictureBoxInOut021
        PictureBoxInOut(1, 1) = PictureBoxInOut022
        PictureBoxInOut(1, 2) = PictureBoxInOut023
        PictureBoxInOut(1, 3) = PictureBoxInOut024
        PictureBoxInOut(1, 4) = PictureBoxInOut025
        PictureBoxInOut(1, 5) = PictureBoxInOut026
        PictureBoxInOut(1, 6) = PictureBoxInOut027
        PictureBoxInOut(1, 7) = PictureBoxInOut028
        PictureBoxInOut(2, 0) = PictureBoxInOut031
        PictureBoxInOut(2, 1) = PictureBoxInOut032
        PictureBoxInOut(2, 2) = PictureBoxInOut033
        PictureBoxInOut(2, 3) = PictureBoxInOut034
        PictureBoxInOut(2, 4) = PictureBoxInOut035
        PictureBoxInOut(2, 5) = PictureBoxInOut036
        PictureBoxInOut(2, 6) = PictureBoxInOut037
        PictureBoxInOut(2, 7) = PictureBoxInOut038
        PictureBoxInOut(3, 0) = PictureBoxInOut041
        PictureBoxInOut(3, 1) = PictureBoxInOut042
        PictureBoxInOut(3, 2) = PictureBoxInOut043
        PictureBoxInOut(3, 3) = PictureBoxInOut044
        PictureBoxInOut(3, 4) = PictureBoxInOut045
        PictureBoxInOut(3, 5) = PictureBoxInOut046
        PictureBoxInOut(3, 6) = PictureBoxInOut047
        PictureBoxInOut(3, 7) = PictureBoxInOut048
        PictureBoxInOut(4, 0) = PictureBoxInOut051
        PictureBoxInOut(4, 1) = PictureBoxInOut052
        PictureBoxInOut(4, 2) = PictureBoxInOut053
        PictureBoxInOut(4, 3) = PictureBoxInOut054
        PictureBoxInOut(4, 4) = PictureBoxInOut055
        PictureBoxInOut(4, 5) = PictureBoxInOut056
        PictureBoxInOut(4, 6) = PictureBoxInOut057
        PictureBoxInOut(4, 7) = PictureBoxInOut058
        PictureBoxInOut(5, 0) = PictureBoxInOut061
        PictureBoxInOut(5, 1) = PictureBoxInOut062
        PictureBoxInOut(5, 2) = PictureBoxInOut063
        PictureBoxInOut(5, 3) = PictureBoxInOut064
        PictureBoxInOut(5, 4) = PictureBoxInOut065
        PictureBoxInOut(5, 5) = PictureBoxInOut066
        PictureBoxInOut(5, 6) = PictureBoxInOut067
        PictureBoxInOut(5, 7) = PictureBoxInOut068
        PictureBoxInOut(6, 0) = PictureBoxInOut071
        PictureBoxInOut(6, 1) = PictureBoxInOut072
        PictureBoxInOut(6, 2) = PictureBoxInOut073
        PictureBoxInOut(6, 3) = PictureBoxInOut074
        PictureBoxInOut(6, 4) = PictureBoxInOut075
        PictureBoxInOut(6, 5) = PictureBoxInOut076
        PictureBoxInOut(6, 6) = PictureBoxInOut077
        PictureBoxInOut(6, 7) = PictureBoxInOut078
        PictureBoxInOut(7, 0) = PictureBoxInOut081
        PictureBoxInOut(7, 1) = PictureBoxInOut082
        PictureBoxInOut(7, 2) = PictureBoxInOut083
        PictureBoxInOut(7, 3) = PictureBoxInOut084
        PictureBoxInOut(7, 4) = PictureBoxInOut085
        PictureBoxInOut(7, 5) = PictureBoxInOut086
        PictureBoxInOut(7, 6) = PictureBoxInOut087
        PictureBoxInOut(7, 7) = PictureBoxInOut088
        PictureBoxInOut(8, 0) = PictureBoxInOut091
        PictureBoxInOut(8, 1) = PictureBoxInOut092
        PictureBoxInOut(8, 2) = PictureBoxInOut093
        PictureBoxInOut(8, 3) = PictureBoxInOut094
        PictureBoxInOut(8, 4) = PictureBoxInOut095
        PictureBoxInOut(8, 5) = PictureBoxInOut096
        PictureBoxInOut(8, 6) = PictureBoxInOut097
        PictureBoxInOut(8, 7) = PictureBoxInOut098
        ' From row 9 on, the event part has no leading zero. PictureBoxInOut101 splits as event
        ' 10, input 1, and is stored at (9, 0). The digits must be split two plus one, not read as
        ' the single number 101.
        PictureBoxInOut(9, 0) = PictureBoxInOut101
        PictureBoxInOut(9, 1) = PictureBoxInOut102
        PictureBoxInOut(9, 2) = PictureBoxInOut103
        PictureBoxInOut(9, 3) = PictureBoxInOut104
        PictureBoxInOut(9, 4) = PictureBoxInOut105
        PictureBoxInOut(9, 5) = PictureBoxInOut106
        PictureBoxInOut(9, 6) = PictureBoxInOut107
        PictureBoxInOut(9, 7) = PictureBoxInOut108
        PictureBoxInOut(10, 0) = PictureBoxInOut111
        PictureBoxInOut(10, 1) = PictureBoxInOut112
        PictureBoxInOut(10, 2) = PictureBoxInOut113
        PictureBoxInOut(10, 3) = PictureBoxInOut114
        PictureBoxInOut(10, 4) = PictureBoxInOut115
        PictureBoxInOut(10, 5) = PictureBoxInOut116
        PictureBoxInOut(10, 6) = PictureBoxInOut117
        PictureBoxInOut(10, 7) = PictureBoxInOut118
        PictureBoxInOut(11, 0) = PictureBoxInOut121
        PictureBoxInOut(11, 1) = PictureBoxInOut122
        PictureBoxInOut(11, 2) = PictureBoxInOut123
        PictureBoxInOut(11, 3) = PictureBoxInOut124
        PictureBoxInOut(11, 4) = PictureBoxInOut125
        PictureBoxInOut(11, 5) = PictureBoxInOut126
        PictureBoxInOut(11, 6) = PictureBoxInOut127
        PictureBoxInOut(11, 7) = PictureBoxInOut128
        PictureBoxInOut(12, 0) = PictureBoxInOut131
        PictureBoxInOut(12, 1) = PictureBoxInOut132
        PictureBoxInOut(12, 2) = PictureBoxInOut133
        PictureBoxInOut(12, 3) = PictureBoxInOut134
        PictureBoxInOut(12, 4) = PictureBoxInOut135
        PictureBoxInOut(12, 5) = PictureBoxInOut136
        PictureBoxInOut(12, 6) = PictureBoxInOut137
        PictureBoxInOut(12, 7) = PictureBoxInOut138
        PictureBoxInOut(13, 0) = PictureBoxInOut141
        PictureBoxInOut(13, 1) = PictureBoxInOut142
        PictureBoxInOut(13, 2) = PictureBoxInOut143
        PictureBoxInOut(13, 3) = PictureBoxInOut144
        PictureBoxInOut(13, 4) = PictureBoxInOut145
        PictureBoxInOut(13, 5) = PictureBoxInOut146
        PictureBoxInOut(13, 6) = PictureBoxInOut147
        PictureBoxInOut(13, 7) = PictureBoxInOut148
        PictureBoxInOut(14, 0) = PictureBoxInOut151
        PictureBoxInOut(14, 1) = PictureBoxInOut152
        PictureBoxInOut(14, 2) = PictureBoxInOut153
        PictureBoxInOut(14, 3) = PictureBoxInOut154
        PictureBoxInOut(14, 4) = PictureBoxInOut155
        PictureBoxInOut(14, 5) = PictureBoxInOut156
        PictureBoxInOut(14, 6) = PictureBoxInOut157
        PictureBoxInOut(14, 7) = PictureBoxInOut158
        PictureBoxInOut(15, 0) = PictureBoxInOut161
        PictureBoxInOut(15, 1) = PictureBoxInOut162
        PictureBoxInOut(15, 2) = PictureBoxInOut163
        PictureBoxInOut(15, 3) = PictureBoxInOut164
        PictureBoxInOut(15, 4) = PictureBoxInOut165
        PictureBoxInOut(15, 5) = PictureBoxInOut166
        PictureBoxInOut(15, 6) = PictureBoxInOut167
        PictureBoxInOut(15, 7) = PictureBoxInOut168
        PictureBoxInOut(16, 0) = PictureBoxInOut171
        PictureBoxInOut(16, 1) = PictureBoxInOut172
        PictureBoxInOut(16, 2) = PictureBoxInOut173
        PictureBoxInOut(16, 3) = PictureBoxInOut174
        PictureBoxInOut(16, 4) = PictureBoxInOut175
        PictureBoxInOut(16, 5) = PictureBoxInOut176
        PictureBoxInOut(16, 6) = PictureBoxInOut177
        PictureBoxInOut(16, 7) = PictureBoxInOut178
        PictureBoxInOut(17, 0) = PictureBoxInOut181
        PictureBoxInOut(17, 1) = PictureBoxInOut182
        PictureBoxInOut(17, 2) = PictureBoxInOut183
        PictureBoxInOut(17, 3) = PictureBoxInOut184
        PictureBoxInOut(17, 4) = PictureBoxInOut185
        PictureBoxInOut(17, 5) = PictureBoxInOut186
        PictureBoxInOut(17, 6) = PictureBoxInOut187
        PictureBoxInOut(17, 7) = PictureBoxInOut188
        PictureBoxInOut(18, 0) = PictureBoxInOut191
        PictureBoxInOut(18, 1) = PictureBoxInOut192
        PictureBoxInOut(18, 2) = PictureBoxInOut193
        PictureBoxInOut(18, 3) = PictureBoxInOut194
        PictureBoxInOut(18, 4) = PictureBoxInOut195
        PictureBoxInOut(18, 5) = PictureBoxInOut196
        PictureBoxInOut(18, 6) = PictureBoxInOut197
        PictureBoxInOut(18, 7) = PictureBoxInOut198
        ' The split matters here as well: PictureBoxInOut201 is event 20, input 1, stored at (19,
        ' 0), and not event 2, input 01.
        PictureBoxInOut(19, 0) = PictureBoxInOut201
        PictureBoxInOut(19, 1) = PictureBoxInOut202
        PictureBoxInOut(19, 2) = PictureBoxInOut203
        PictureBoxInOut(19, 3) = PictureBoxInOut204
        PictureBoxInOut(19, 4) = PictureBoxInOut205
        PictureBoxInOut(19, 5) = PictureBoxInOut206
        PictureBoxInOut(19, 6) = PictureBoxInOut207
        PictureBoxInOut(19, 7) = PictureBoxInOut208
        PictureBoxInOut(20, 0) = PictureBoxInOut211
        PictureBoxInOut(20, 1) = PictureBoxInOut212
        PictureBoxInOut(20, 2) = PictureBoxInOut213
        PictureBoxInOut(20, 3) = PictureBoxInOut214
        PictureBoxInOut(20, 4) = PictureBoxInOut215
        PictureBoxInOut(20, 5) = PictureBoxInOut216
        PictureBoxInOut(20, 6) = PictureBoxInOut217
        PictureBoxInOut(20, 7) = PictureBoxInOut218
        PictureBoxInOut(21, 0) = PictureBoxInOut221
        PictureBoxInOut(21, 1) = PictureBoxInOut222
        PictureBoxInOut(21, 2) = PictureBoxInOut223
        PictureBoxInOut(21, 3) = PictureBoxInOut224
        PictureBoxInOut(21, 4) = PictureBoxInOut225
        PictureBoxInOut(21, 5) = PictureBoxInOut226
        PictureBoxInOut(21, 6) = PictureBoxInOut227
        PictureBoxInOut(21, 7) = PictureBoxInOut228
        PictureBoxInOut(22, 0) = PictureBoxInOut231
        PictureBoxInOut(22, 1) = PictureBoxInOut232
        PictureBoxInOut(22, 2) = PictureBoxInOut233
        PictureBoxInOut(22, 3) = PictureBoxInOut234
        PictureBoxInOut(22, 4) = PictureBoxInOut235
        PictureBoxInOut(22, 5) = PictureBoxInOut236
        PictureBoxInOut(22, 6) = PictureBoxInOut237
        PictureBoxInOut(22, 7) = PictureBoxInOut238
        PictureBoxInOut(23, 0) = PictureBoxInOut241
        PictureBoxInOut(23, 1) = PictureBoxInOut242
        PictureBoxInOut(23, 2) = PictureBoxInOut243
        PictureBoxInOut(23, 3) = PictureBoxInOut244
        PictureBoxInOut(23, 4) = PictureBoxInOut245
        PictureBoxInOut(23, 5) = PictureBoxInOut246
        PictureBoxInOut(23, 6) = PictureBoxInOut247
        PictureBoxInOut(23, 7) = PictureBoxInOut248
        PictureBoxInOut(24, 0) = PictureBoxInOut251
        PictureBoxInOut(24, 1) = PictureBoxInOut252
        PictureBoxInOut(24, 2) = PictureBoxInOut253
        PictureBoxInOut(24, 3) = PictureBoxInOut254
        PictureBoxInOut(24, 4) = PictureBoxInOut255
        PictureBoxInOut(24, 5) = PictureBoxInOut256
        PictureBoxInOut(24, 6) = PictureBoxInOut257
        PictureBoxInOut(24, 7) = PictureBoxInOut258
        PictureBoxInOut(25, 0) = PictureBoxInOut261
        PictureBoxInOut(25, 1) = PictureBoxInOut262
        PictureBoxInOut(25, 2) = PictureBoxInOut263
        PictureBoxInOut(25, 3) = PictureBoxInOut264
        PictureBoxInOut(25, 4) = PictureBoxInOut265
        PictureBoxInOut(25, 5) = PictureBoxInOut266
        PictureBoxInOut(25, 6) = PictureBoxInOut267
        PictureBoxInOut(25, 7) = PictureBoxInOut268
        PictureBoxInOut(26, 0) = PictureBoxInOut271
        PictureBoxInOut(26, 1) = PictureBoxInOut272
        PictureBoxInOut(26, 2) = PictureBoxInOut273
        PictureBoxInOut(26, 3) = PictureBoxInOut274
        PictureBoxInOut(26, 4) = PictureBoxInOut275
        PictureBoxInOut(26, 5) = PictureBoxInOut276
        PictureBoxInOut(26, 6) = PictureBoxInOut277
        PictureBoxInOut(26, 7) = PictureBoxInOut278
        PictureBoxInOut(27, 0) = PictureBoxInOut281
        PictureBoxInOut(27, 1) = PictureBoxInOut282
        PictureBoxInOut(27, 2) = PictureBoxInOut283
        PictureBoxInOut(27, 3) = PictureBoxInOut284
        PictureBoxInOut(27, 4) = PictureBoxInOut285
        PictureBoxInOut(27, 5) = PictureBoxInOut286
        PictureBoxInOut(27, 6) = PictureBoxInOut287
        PictureBoxInOut(27, 7) = PictureBoxInOut288
        PictureBoxInOut(28, 0) = PictureBoxInOut291
        PictureBoxInOut(28, 1) = PictureBoxInOut292
        PictureBoxInOut(28, 2) = PictureBoxInOut293
        PictureBoxInOut(28, 3) = PictureBoxInOut294
        PictureBoxInOut(28, 4) = PictureBoxInOut295
        PictureBoxInOut(28, 5) = PictureBoxInOut296
        PictureBoxInOut(28, 6) = PictureBoxInOut297
        PictureBoxInOut(28, 7) = PictureBoxInOut298
        PictureBoxInOut(29, 0) = PictureBoxInOut301
        PictureBoxInOut(29, 1) = PictureBoxInOut302
        PictureBoxInOut(29, 2) = PictureBoxInOut303
        PictureBoxInOut(29, 3) = PictureBoxInOut304
        PictureBoxInOut(29, 4) = PictureBoxInOut305
        PictureBoxInOut(29, 5) = PictureBoxInOut306
        PictureBoxInOut(29, 6) = PictureBoxInOut307
        PictureBoxInOut(29, 7) = PictureBoxInOut308
        PictureBoxInOut(30, 0) = PictureBoxInOut311
        PictureBoxInOut(30, 1) = PictureBoxInOut312
        PictureBoxInOut(30, 2) = PictureBoxInOut313
        PictureBoxInOut(30, 3) = PictureBoxInOut314
        PictureBoxInOut(30, 4) = PictureBoxInOut315
        PictureBoxInOut(30, 5) = PictureBoxInOut316
        PictureBoxInOut(30, 6) = PictureBoxInOut317
        PictureBoxInOut(30, 7) = PictureBoxInOut318
        ' Row 31 holds event 32, the last event, and its cells are PictureBoxInOut321 to
        ' PictureBoxInOut328.
        PictureBoxInOut(31, 0) = PictureBoxInOut321
        PictureBoxInOut(31, 1) = PictureBoxInOut322
        PictureBoxInOut(31, 2) = PictureBoxInOut323
        PictureBoxInOut(31, 3) = PictureBoxInOut324
        PictureBoxInOut(31, 4) = PictureBoxInOut325
        PictureBoxInOut(31, 5) = PictureBoxInOut326
        PictureBoxInOut(31, 6) = PictureBoxInOut327
        ' This fills the last cell, (31, 7), so all 256 cells of the 32-by-8 table hold a control
        ' when MaxEvent is 32 and InputNo is 8.
        PictureBoxInOut(31, 7) = PictureBoxInOut328

        ' Rows follow MaxEvent and columns follow ModuleCommon.SyncOutNo. The assignments fill
        ' rows 0 to 31 and columns 0 to 11, so SyncOutNo has to be 12. Only then does every cell
        ' the loop below reads hold a control.
        ReDim PictureBoxSyncOut(MaxEvent - 1, ModuleCommon.SyncOutNo - 1)

        ' Each control name is PictureBoxSyncOut, then a two-digit 1-based event number, an
        ' underscore, and a two-digit 1-based output number. Both numbers are lowered by one for
        ' the array. For example, PictureBoxSyncOut05_11 is event 5, output 11, and is stored at
        ' (4, 10).
        PictureBoxSyncOut(0, 0) = PictureBoxSyncOut01_01
        ' Here both parts of the name are two digits and are separated by an underscore, so no
        ' splitting rule is needed. PictureBoxSyncOut01_02 is event 1, output 2, at (0, 1).
        PictureBoxSyncOut(0, 1) = PictureBoxSyncOut01_02
        PictureBoxSyncOut(0, 2) = PictureBoxSyncOut01_03
        PictureBoxSyncOut(0, 3) = PictureBoxSyncOut01_04
        PictureBoxSyncOut(0, 4) = PictureBoxSyncOut01_05
        PictureBoxSyncOut(0, 5) = PictureBoxSyncOut01_06
        PictureBoxSyncOut(0, 6) = PictureBoxSyncOut01_07
        PictureBoxSyncOut(0, 7) = PictureBoxSyncOut01_08
        PictureBoxSyncOut(0, 8) = PictureBoxSyncOut01_09
        PictureBoxSyncOut(0, 9) = PictureBoxSyncOut01_10
        PictureBoxSyncOut(0, 10) = PictureBoxSyncOut01_11
        ' Output 12 goes to column 11, the top column when SyncOutNo is 12. Each sync-output row
        ' therefore has twelve cells, four more than an input row.
        PictureBoxSyncOut(0, 11) = PictureBoxSyncOut01_12
        ' Row 1 begins only after all twelve cells of row 0 are set, so these lines also run in
        ' row-major order and (1, 0) follows (0, 11).
        PictureBoxSyncOut(1, 0) = PictureBoxSyncOut02_01
        PictureBoxSyncOut(1, 1) = PictureBoxSyncOut02_02
        PictureBoxSyncOut(1, 2) = PictureBoxSyncOut02_03
        PictureBoxSyncOut(1, 3) = PictureBoxSyncOut02_04
        PictureBoxSyncOut(1, 4) = PictureBoxSyncOut02_05
        PictureBoxSyncOut(1, 5) = PictureBoxSyncOut02_06
        PictureBoxSyncOut(1, 6) = PictureBoxSyncOut02_07
        PictureBoxSyncOut(1, 7) = PictureBoxSyncOut02_08
        PictureBoxSyncOut(1, 8) = PictureBoxSyncOut02_09
        PictureBoxSyncOut(1, 9) = PictureBoxSyncOut02_10
        PictureBoxSyncOut(1, 10) = PictureBoxSyncOut02_11
        PictureBoxSyncOut(1, 11) = PictureBoxSyncOut02_12
        PictureBoxSyncOut(2, 0) = PictureBoxSyncOut03_01
        PictureBoxSyncOut(2, 1) = PictureBoxSyncOut03_02
        PictureBoxSyncOut(2, 2) = PictureBoxSyncOut03_03
        PictureBoxSyncOut(2, 3) = PictureBoxSyncOut03_04
        PictureBoxSyncOut(2, 4) = PictureBoxSyncOut03_05
        PictureBoxSyncOut(2, 5) = PictureBoxSyncOut03_06
        PictureBoxSyncOut(2, 6) = PictureBoxSyncOut03_07
        PictureBoxSyncOut(2, 7) = PictureBoxSyncOut03_08
        PictureBoxSyncOut(2, 8) = PictureBoxSyncOut03_09
        PictureBoxSyncOut(2, 9) = PictureBoxSyncOut03_10
        PictureBoxSyncOut(2, 10) = PictureBoxSyncOut03_11
        PictureBoxSyncOut(2, 11) = PictureBoxSyncOut03_12
        PictureBoxSyncOut(3, 0) = PictureBoxSyncOut04_01
        PictureBoxSyncOut(3, 1) = PictureBoxSyncOut04_02
        PictureBoxSyncOut(3, 2) = PictureBoxSyncOut04_03
        PictureBoxSyncOut(3, 3) = PictureBoxSyncOut04_04
        PictureBoxSyncOut(3, 4) = PictureBoxSyncOut04_05
        PictureBoxSyncOut(3, 5) = PictureBoxSyncOut04_06
        PictureBoxSyncOut(3, 6) = PictureBoxSyncOut04_07
        PictureBoxSyncOut(3, 7) = PictureBoxSyncOut04_08
        PictureBoxSyncOut(3, 8) = PictureBoxSyncOut04_09
        PictureBoxSyncOut(3, 9) = PictureBoxSyncOut04_10
        PictureBoxSyncOut(3, 10) = PictureBoxSyncOut04_11
        PictureBoxSyncOut(3, 11) = PictureBoxSyncOut04_12
        PictureBoxSyncOut(4, 0) = PictureBoxSyncOut05_01
        PictureBoxSyncOut(4, 1) = PictureBoxSyncOut05_02
        PictureBoxSyncOut(4, 2) = PictureBoxSyncOut05_03
        PictureBoxSyncOut(4, 3) = PictureBoxSyncOut05_04
        PictureBoxSyncOut(4, 4) = PictureBoxSyncOut05_05
        PictureBoxSyncOut(4, 5) = PictureBoxSyncOut05_06
        PictureBoxSyncOut(4, 6) = PictureBoxSyncOut05_07
        PictureBoxSyncOut(4, 7) = PictureBoxSyncOut05_08
        PictureBoxSyncOut(4, 8) = PictureBoxSyncOut05_09
        PictureBoxSyncOut(4, 9) = PictureBoxSyncOut05_10
        PictureBoxSyncOut(4, 10) = PictureBoxSyncOut05_11
        PictureBoxSyncOut(4, 11) = PictureBoxSyncOut05_12
        PictureBoxSyncOut(5, 0) = PictureBoxSyncOut06_01
        PictureBoxSyncOut(5, 1) = PictureBoxSyncOut06_02
        PictureBoxSyncOut(5, 2) = PictureBoxSyncOut06_03
        PictureBoxSyncOut(5, 3) = PictureBoxSyncOut06_04
        PictureBoxSyncOut(5, 4) = PictureBoxSyncOut06_05
        PictureBoxSyncOut(5, 5) = PictureBoxSyncOut06_06
        PictureBoxSyncOut(5, 6) = PictureBoxSyncOut06_07
        PictureBoxSyncOut(5, 7) = PictureBoxSyncOut06_08
        PictureBoxSyncOut(5, 8) = PictureBoxSyncOut06_09
        PictureBoxSyncOut(5, 9) = PictureBoxSyncOut06_10
        PictureBoxSyncOut(5, 10) = PictureBoxSyncOut06_11
        PictureBoxSyncOut(5, 11) = PictureBoxSyncOut06_12
        PictureBoxSyncOut(6, 0) = PictureBoxSyncOut07_01
        PictureBoxSyncOut(6, 1) = PictureBoxSyncOut07_02
        PictureBoxSyncOut(6, 2) = PictureBoxSyncOut07_03
        PictureBoxSyncOut(6, 3) = PictureBoxSyncOut07_04
        PictureBoxSyncOut(6, 4) = PictureBoxSyncOut07_05
        PictureBoxSyncOut(6, 5) = PictureBoxSyncOut07_06
        PictureBoxSyncOut(6, 6) = PictureBoxSyncOut07_07
        PictureBoxSyncOut(6, 7) = PictureBoxSyncOut07_08
        PictureBoxSyncOut(6, 8) = PictureBoxSyncOut07_09
        PictureBoxSyncOut(6, 9) = PictureBoxSyncOut07_10
        PictureBoxSyncOut(6, 10) = PictureBoxSyncOut07_11
        PictureBoxSyncOut(6, 11) = PictureBoxSyncOut07_12
        PictureBoxSyncOut(7, 0) = PictureBoxSyncOut08_01
        PictureBoxSyncOut(7, 1) = PictureBoxSyncOut08_02
        PictureBoxSyncOut(7, 2) = PictureBoxSyncOut08_03
        PictureBoxSyncOut(7, 3) = PictureBoxSyncOut08_04
        PictureBoxSyncOut(7, 4) = PictureBoxSyncOut08_05
        PictureBoxSyncOut(7, 5) = PictureBoxSyncOut08_06
        PictureBoxSyncOut(7, 6) = PictureBoxSyncOut08_07
        PictureBoxSyncOut(7, 7) = PictureBoxSyncOut08_08
        PictureBoxSyncOut(7, 8) = PictureBoxSyncOut08_09
        PictureBoxSyncOut(7, 9) = PictureBoxSyncOut08_10
        PictureBoxSyncOut(7, 10) = PictureBoxSyncOut08_11
        PictureBoxSyncOut(7, 11) = PictureBoxSyncOut08_12
        PictureBoxSyncOut(8, 0) = PictureBoxSyncOut09_01
        PictureBoxSyncOut(8, 1) = PictureBoxSyncOut09_02
        PictureBoxSyncOut(8, 2) = PictureBoxSyncOut09_03
        PictureBoxSyncOut(8, 3) = PictureBoxSyncOut09_04
        PictureBoxSyncOut(8, 4) = PictureBoxSyncOut09_05
        PictureBoxSyncOut(8, 5) = PictureBoxSyncOut09_06
        PictureBoxSyncOut(8, 6) = PictureBoxSyncOut09_07
        PictureBoxSyncOut(8, 7) = PictureBoxSyncOut09_08
        PictureBoxSyncOut(8, 8) = PictureBoxSyncOut09_09
        PictureBoxSyncOut(8, 9) = PictureBoxSyncOut09_10
        PictureBoxSyncOut(8, 10) = PictureBoxSyncOut09_11
        PictureBoxSyncOut(8, 11) = PictureBoxSyncOut09_12
        ' Row 9 is event 10. PictureBoxSyncOut10_01 goes to (9, 0), the same row that
        ' PictureBoxInOut101 fills in the input table, so both tables agree on the row for each
        ' event.
        PictureBoxSyncOut(9, 0) = PictureBoxSyncOut10_01
        PictureBoxSyncOut(9, 1) = PictureBoxSyncOut10_02
        PictureBoxSyncOut(9, 2) = PictureBoxSyncOut10_03
        PictureBoxSyncOut(9, 3) = PictureBoxSyncOut10_04
        PictureBoxSyncOut(9, 4) = PictureBoxSyncOut10_05
        PictureBoxSyncOut(9, 5) = PictureBoxSyncOut10_06
        PictureBoxSyncOut(9, 6) = PictureBoxSyncOut10_07
        PictureBoxSyncOut(9, 7) = PictureBoxSyncOut10_08
        PictureBoxSyncOut(9, 8) = PictureBoxSyncOut10_09
        PictureBoxSyncOut(9, 9) = PictureBoxSyncOut10_10
        PictureBoxSyncOut(9, 10) = PictureBoxSyncOut10_11
        PictureBoxSyncOut(9, 11) = PictureBoxSyncOut10_12
        PictureBoxSyncOut(10, 0) = PictureBoxSyncOut11_01
        PictureBoxSyncOut(10, 1) = PictureBoxSyncOut11_02
        PictureBoxSyncOut(10, 2) = PictureBoxSyncOut11_03
        PictureBoxSyncOut(10, 3) = PictureBoxSyncOut11_04
        PictureBoxSyncOut(10, 4) = PictureBoxSyncOut11_05
        PictureBoxSyncOut(10, 5) = PictureBoxSyncOut11_06
        PictureBoxSyncOut(10, 6) = PictureBoxSyncOut11_07
        PictureBoxSyncOut(10, 7) = PictureBoxSyncOut11_08
        PictureBoxSyncOut(10, 8) = PictureBoxSyncOut11_09
        PictureBoxSyncOut(10, 9) = PictureBoxSyncOut11_10
        PictureBoxSyncOut(10, 10) = PictureBoxSyncOut11_11
        PictureBoxSyncOut(10, 11) = PictureBoxSyncOut11_12
        PictureBoxSyncOut(11, 0) = PictureBoxSyncOut12_01
        PictureBoxSyncOut(11, 1) = PictureBoxSyncOut12_02
        PictureBoxSyncOut(11, 2) = PictureBoxSyncOut12_03
        PictureBoxSyncOut(11, 3) = PictureBoxSyncOut12_04
        PictureBoxSyncOut(11, 4) = PictureBoxSyncOut12_05
        PictureBoxSyncOut(11, 5) = PictureBoxSyncOut12_06
        PictureBoxSyncOut(11, 6) = PictureBoxSyncOut12_07
        PictureBoxSyncOut(11, 7) = PictureBoxSyncOut12_08
        PictureBoxSyncOut(11, 8) = PictureBoxSyncOut12_09
        PictureBoxSyncOut(11, 9) = PictureBoxSyncOut12_10
        PictureBoxSyncOut(11, 10) = PictureBoxSyncOut12_11
        PictureBoxSyncOut(11, 11) = PictureBoxSyncOut12_12
        PictureBoxSyncOut(12, 0) = PictureBoxSyncOut13_01
        PictureBoxSyncOut(12, 1) = PictureBoxSyncOut13_02
        PictureBoxSyncOut(12, 2) = PictureBoxSyncOut13_03
        PictureBoxSyncOut(12, 3) = PictureBoxSyncOut13_04
        PictureBoxSyncOut(12, 4) = PictureBoxSyncOut13_05
        PictureBoxSyncOut(12, 5) = PictureBoxSyncOut13_06
        PictureBoxSyncOut(12, 6) = PictureBoxSyncOut13_07
        PictureBoxSyncOut(12, 7) = PictureBoxSyncOut13_08
        PictureBoxSyncOut(12, 8) = PictureBoxSyncOut13_09
        PictureBoxSyncOut(12, 9) = PictureBoxSyncOut13_10
        PictureBoxSyncOut(12, 10) = PictureBoxSyncOut13_11
        PictureBoxSyncOut(12, 11) = PictureBoxSyncOut13_12
        PictureBoxSyncOut(13, 0) = PictureBoxSyncOut14_01
        PictureBoxSyncOut(13, 1) = PictureBoxSyncOut14_02
        PictureBoxSyncOut(13, 2) = PictureBoxSyncOut14_03
        PictureBoxSyncOut(13, 3) = PictureBoxSyncOut14_04
        PictureBoxSyncOut(13, 4) = PictureBoxSyncOut14_05
        PictureBoxSyncOut(13, 5) = PictureBoxSyncOut14_06
        PictureBoxSyncOut(13, 6) = PictureBoxSyncOut14_07
        PictureBoxSyncOut(13, 7) = PictureBoxSyncOut14_08
        PictureBoxSyncOut(13, 8) = PictureBoxSyncOut14_09
        PictureBoxSyncOut(13, 9) = PictureBoxSyncOut14_10
        PictureBoxSyncOut(13, 10) = PictureBoxSyncOut14_11
        PictureBoxSyncOut(13, 11) = PictureBoxSyncOut14_12
        PictureBoxSyncOut(14, 0) = PictureBoxSyncOut15_01
        PictureBoxSyncOut(14, 1) = PictureBoxSyncOut15_02
        PictureBoxSyncOut(14, 2) = PictureBoxSyncOut15_03
        PictureBoxSyncOut(14, 3) = PictureBoxSyncOut15_04
        PictureBoxSyncOut(14, 4) = PictureBoxSyncOut15_05
        PictureBoxSyncOut(14, 5) = PictureBoxSyncOut15_06
        PictureBoxSyncOut(14, 6) = PictureBoxSyncOut15_07
        PictureBoxSyncOut(14, 7) = PictureBoxSyncOut15_08
        PictureBoxSyncOut(14, 8) = PictureBoxSyncOut15_09
        PictureBoxSyncOut(14, 9) = PictureBoxSyncOut15_10
        PictureBoxSyncOut(14, 10) = PictureBoxSyncOut15_11
        PictureBoxSyncOut(14, 11) = PictureBoxSyncOut15_12
        PictureBoxSyncOut(15, 0) = PictureBoxSyncOut16_01
        PictureBoxSyncOut(15, 1) = PictureBoxSyncOut16_02
        PictureBoxSyncOut(15, 2) = PictureBoxSyncOut16_03
        PictureBoxSyncOut(15, 3) = PictureBoxSyncOut16_04
        PictureBoxSyncOut(15, 4) = PictureBoxSyncOut16_05
        PictureBoxSyncOut(15, 5) = PictureBoxSyncOut16_06
        PictureBoxSyncOut(15, 6) = PictureBoxSyncOut16_07
        PictureBoxSyncOut(15, 7) = PictureBoxSyncOut16_08
        PictureBoxSyncOut(15, 8) = PictureBoxSyncOut16_09
        PictureBoxSyncOut(15, 9) = PictureBoxSyncOut16_10
        PictureBoxSyncOut(15, 10) = PictureBoxSyncOut16_11
        PictureBoxSyncOut(15, 11) = PictureBoxSyncOut16_12
        PictureBoxSyncOut(16, 0) = PictureBoxSyncOut17_01
        PictureBoxSyncOut(16, 1) = PictureBoxSyncOut17_02
        PictureBoxSyncOut(16, 2) = PictureBoxSyncOut17_03
        PictureBoxSyncOut(16, 3) = PictureBoxSyncOut17_04
        PictureBoxSyncOut(16, 4) = PictureBoxSyncOut17_05
        PictureBoxSyncOut(16, 5) = PictureBoxSyncOut17_06
        PictureBoxSyncOut(16, 6) = PictureBoxSyncOut17_07
        PictureBoxSyncOut(16, 7) = PictureBoxSyncOut17_08
        PictureBoxSyncOut(16, 8) = PictureBoxSyncOut17_09
        PictureBoxSyncOut(16, 9) = PictureBoxSyncOut17_10
        PictureBoxSyncOut(16, 10) = PictureBoxSyncOut17_11
        PictureBoxSyncOut(16, 11) = PictureBoxSyncOut17_12
        PictureBoxSyncOut(17, 0) = PictureBoxSyncOut18_01
        PictureBoxSyncOut(17, 1) = PictureBoxSyncOut18_02
        PictureBoxSyncOut(17, 2) = PictureBoxSyncOut18_03
        PictureBoxSyncOut(17, 3) = PictureBoxSyncOut18_04
        PictureBoxSyncOut(17, 4) = PictureBoxSyncOut18_05
        PictureBoxSyncOut(17, 5) = PictureBoxSyncOut18_06
        PictureBoxSyncOut(17, 6) = PictureBoxSyncOut18_07
        PictureBoxSyncOut(17, 7) = PictureBoxSyncOut18_08
        PictureBoxSyncOut(17, 8) = PictureBoxSyncOut18_09
        PictureBoxSyncOut(17, 9) = PictureBoxSyncOut18_10
        PictureBoxSyncOut(17, 10) = PictureBoxSyncOut18_11
        PictureBoxSyncOut(17, 11) = PictureBoxSyncOut18_12
        PictureBoxSyncOut(18, 0) = PictureBoxSyncOut19_01
        PictureBoxSyncOut(18, 1) = PictureBoxSyncOut19_02
        PictureBoxSyncOut(18, 2) = PictureBoxSyncOut19_03
        PictureBoxSyncOut(18, 3) = PictureBoxSyncOut19_04
        PictureBoxSyncOut(18, 4) = PictureBoxSyncOut19_05
        PictureBoxSyncOut(18, 5) = PictureBoxSyncOut19_06
        PictureBoxSyncOut(18, 6) = PictureBoxSyncOut19_07
        PictureBoxSyncOut(18, 7) = PictureBoxSyncOut19_08
        PictureBoxSyncOut(18, 8) = PictureBoxSyncOut19_09
        PictureBoxSyncOut(18, 9) = PictureBoxSyncOut19_10
        PictureBoxSyncOut(18, 10) = PictureBoxSyncOut19_11
        PictureBoxSyncOut(18, 11) = PictureBoxSyncOut19_12
        ' Event 20 is row 19 in both tables. Here PictureBoxSyncOut20_01 is stored at (19, 0),
        ' matching PictureBoxInOut201.
        PictureBoxSyncOut(19, 0) = PictureBoxSyncOut20_01
        PictureBoxSyncOut(19, 1) = PictureBoxSyncOut20_02
        PictureBoxSyncOut(19, 2) = PictureBoxSyncOut20_03
        PictureBoxSyncOut(19, 3) = PictureBoxSyncOut20_04
        PictureBoxSyncOut(19, 4) = PictureBoxSyncOut20_05
        PictureBoxSyncOut(19, 5) = PictureBoxSyncOut20_06
        PictureBoxSyncOut(19, 6) = PictureBoxSyncOut20_07
        PictureBoxSyncOut(19, 7) = PictureBoxSyncOut20_08
        PictureBoxSyncOut(19, 8) = PictureBoxSyncOut20_09
        PictureBoxSyncOut(19, 9) = PictureBoxSyncOut20_10
        PictureBoxSyncOut(19, 10) = PictureBoxSyncOut20_11
        PictureBoxSyncOut(19, 11) = PictureBoxSyncOut20_12
        PictureBoxSyncOut(20, 0) = PictureBoxSyncOut21_01
        PictureBoxSyncOut(20, 1) = PictureBoxSyncOut21_02
        PictureBoxSyncOut(20, 2) = PictureBoxSyncOut21_03
        PictureBoxSyncOut(20, 3) = PictureBoxSyncOut21_04
        PictureBoxSyncOut(20, 4) = PictureBoxSyncOut21_05
        PictureBoxSyncOut(20, 5) = PictureBoxSyncOut21_06
        PictureBoxSyncOut(20, 6) = PictureBoxSyncOut21_07
        PictureBoxSyncOut(20, 7) = PictureBoxSyncOut21_08
        PictureBoxSyncOut(20, 8) = PictureBoxSyncOut21_09
        PictureBoxSyncOut(20, 9) = PictureBoxSyncOut21_10
        PictureBoxSyncOut(20, 10) = PictureBoxSyncOut21_11
        PictureBoxSyncOut(20, 11) = PictureBoxSyncOut21_12
        PictureBoxSyncOut(21, 0) = PictureBoxSyncOut22_01
        PictureBoxSyncOut(21, 1) = PictureBoxSyncOut22_02
        PictureBoxSyncOut(21, 2) = PictureBoxSyncOut22_03
        PictureBoxSyncOut(21, 3) = PictureBoxSyncOut22_04
        PictureBoxSyncOut(21, 4) = PictureBoxSyncOut22_05
        PictureBoxSyncOut(21, 5) = PictureBoxSyncOut22_06
        PictureBoxSyncOut(21, 6) = PictureBoxSyncOut22_07
        PictureBoxSyncOut(21, 7) = PictureBoxSyncOut22_08
        PictureBoxSyncOut(21, 8) = PictureBoxSyncOut22_09
        PictureBoxSyncOut(21, 9) = PictureBoxSyncOut22_10
        PictureBoxSyncOut(21, 10) = PictureBoxSyncOut22_11
        PictureBoxSyncOut(21, 11) = PictureBoxSyncOut22_12
        PictureBoxSyncOut(22, 0) = PictureBoxSyncOut23_01
        PictureBoxSyncOut(22, 1) = PictureBoxSyncOut23_02
        PictureBoxSyncOut(22, 2) = PictureBoxSyncOut23_03
        PictureBoxSyncOut(22, 3) = PictureBoxSyncOut23_04
        PictureBoxSyncOut(22, 4) = PictureBoxSyncOut23_05
        PictureBoxSyncOut(22, 5) = PictureBoxSyncOut23_06
        PictureBoxSyncOut(22, 6) = PictureBoxSyncOut23_07
        PictureBoxSyncOut(22, 7) = PictureBoxSyncOut23_08
        PictureBoxSyncOut(22, 8) = PictureBoxSyncOut23_09
        PictureBoxSyncOut(22, 9) = PictureBoxSyncOut23_10
        PictureBoxSyncOut(22, 10) = PictureBoxSyncOut23_11
        PictureBoxSyncOut(22, 11) = PictureBoxSyncOut23_12
        PictureBoxSyncOut(23, 0) = PictureBoxSyncOut24_01
        PictureBoxSyncOut(23, 1) = PictureBoxSyncOut24_02
        PictureBoxSyncOut(23, 2) = PictureBoxSyncOut24_03
        PictureBoxSyncOut(23, 3) = PictureBoxSyncOut24_04
        PictureBoxSyncOut(23, 4) = PictureBoxSyncOut24_05
        PictureBoxSyncOut(23, 5) = PictureBoxSyncOut24_06
        PictureBoxSyncOut(23, 6) = PictureBoxSyncOut24_07
        PictureBoxSyncOut(23, 7) = PictureBoxSyncOut24_08
        PictureBoxSyncOut(23, 8) = PictureBoxSyncOut24_09
        PictureBoxSyncOut(23, 9) = PictureBoxSyncOut24_10
        PictureBoxSyncOut(23, 10) = PictureBoxSyncOut24_11
        PictureBoxSyncOut(23, 11) = PictureBoxSyncOut24_12
        PictureBoxSyncOut(24, 0) = PictureBoxSyncOut25_01
        PictureBoxSyncOut(24, 1) = PictureBoxSyncOut25_02
        PictureBoxSyncOut(24, 2) = PictureBoxSyncOut25_03
        PictureBoxSyncOut(24, 3) = PictureBoxSyncOut25_04
        PictureBoxSyncOut(24, 4) = PictureBoxSyncOut25_05
        PictureBoxSyncOut(24, 5) = PictureBoxSyncOut25_06
        PictureBoxSyncOut(24, 6) = PictureBoxSyncOut25_07
        PictureBoxSyncOut(24, 7) = PictureBoxSyncOut25_08
        PictureBoxSyncOut(24, 8) = PictureBoxSyncOut25_09
        PictureBoxSyncOut(24, 9) = PictureBoxSyncOut25_10
        PictureBoxSyncOut(24, 10) = PictureBoxSyncOut25_11
        PictureBoxSyncOut(24, 11) = PictureBoxSyncOut25_12
        PictureBoxSyncOut(25, 0) = PictureBoxSyncOut26_01
        PictureBoxSyncOut(25, 1) = PictureBoxSyncOut26_02
        PictureBoxSyncOut(25, 2) = PictureBoxSyncOut26_03
        PictureBoxSyncOut(25, 3) = PictureBoxSyncOut26_04
        PictureBoxSyncOut(25, 4) = PictureBoxSyncOut26_05
        PictureBoxSyncOut(25, 5) = PictureBoxSyncOut26_06
        PictureBoxSyncOut(25, 6) = PictureBoxSyncOut26_07
        PictureBoxSyncOut(25, 7) = PictureBoxSyncOut26_08
        PictureBoxSyncOut(25, 8) = PictureBoxSyncOut26_09
        PictureBoxSyncOut(25, 9) = PictureBoxSyncOut26_10
        PictureBoxSyncOut(25, 10) = PictureBoxSyncOut26_11
        PictureBoxSyncOut(25, 11) = PictureBoxSyncOut26_12
        PictureBoxSyncOut(26, 0) = PictureBoxSyncOut27_01
        PictureBoxSyncOut(26, 1) = PictureBoxSyncOut27_02
        PictureBoxSyncOut(26, 2) = PictureBoxSyncOut27_03
        PictureBoxSyncOut(26, 3) = PictureBoxSyncOut27_04
        PictureBoxSyncOut(26, 4) = PictureBoxSyncOut27_05
        PictureBoxSyncOut(26, 5) = PictureBoxSyncOut27_06
        PictureBoxSyncOut(26, 6) = PictureBoxSyncOut27_07
        PictureBoxSyncOut(26, 7) = PictureBoxSyncOut27_08
        PictureBoxSyncOut(26, 8) = PictureBoxSyncOut27_09
        PictureBoxSyncOut(26, 9) = PictureBoxSyncOut27_10
        PictureBoxSyncOut(26, 10) = PictureBoxSyncOut27_11
        PictureBoxSyncOut(26, 11) = PictureBoxSyncOut27_12
        PictureBoxSyncOut(27, 0) = PictureBoxSyncOut28_01
        PictureBoxSyncOut(27, 1) = PictureBoxSyncOut28_02
        PictureBoxSyncOut(27, 2) = PictureBoxSyncOut28_03
        PictureBoxSyncOut(27, 3) = PictureBoxSyncOut28_04
        PictureBoxSyncOut(27, 4) = PictureBoxSyncOut28_05
        PictureBoxSyncOut(27, 5) = PictureBoxSyncOut28_06
        PictureBoxSyncOut(27, 6) = PictureBoxSyncOut28_07
        PictureBoxSyncOut(27, 7) = PictureBoxSyncOut28_08
        PictureBoxSyncOut(27, 8) = PictureBoxSyncOut28_09
        PictureBoxSyncOut(27, 9) = PictureBoxSyncOut28_10
        PictureBoxSyncOut(27, 10) = PictureBoxSyncOut28_11
        PictureBoxSyncOut(27, 11) = PictureBoxSyncOut28_12
        PictureBoxSyncOut(28, 0) = PictureBoxSyncOut29_01
        PictureBoxSyncOut(28, 1) = PictureBoxSyncOut29_02
        PictureBoxSyncOut(28, 2) = PictureBoxSyncOut29_03
        PictureBoxSyncOut(28, 3) = PictureBoxSyncOut29_04
        PictureBoxSyncOut(28, 4) = PictureBoxSyncOut29_05
        PictureBoxSyncOut(28, 5) = PictureBoxSyncOut29_06
        PictureBoxSyncOut(28, 6) = PictureBoxSyncOut29_07
        PictureBoxSyncOut(28, 7) = PictureBoxSyncOut29_08
        PictureBoxSyncOut(28, 8) = PictureBoxSyncOut29_09
        PictureBoxSyncOut(28, 9) = PictureBoxSyncOut29_10
        PictureBoxSyncOut(28, 10) = PictureBoxSyncOut29_11
        PictureBoxSyncOut(28, 11) = PictureBoxSyncOut29_12
        PictureBoxSyncOut(29, 0) = PictureBoxSyncOut30_01
        PictureBoxSyncOut(29, 1) = PictureBoxSyncOut30_02
        PictureBoxSyncOut(29, 2) = PictureBoxSyncOut30_03
        PictureBoxSyncOut(29, 3) = PictureBoxSyncOut30_04
        PictureBoxSyncOut(29, 4) = PictureBoxSyncOut30_05
        PictureBoxSyncOut(29, 5) = PictureBoxSyncOut30_06
        PictureBoxSyncOut(29, 6) = PictureBoxSyncOut30_07
        PictureBoxSyncOut(29, 7) = PictureBoxSyncOut30_08
        PictureBoxSyncOut(29, 8) = PictureBoxSyncOut30_09
        PictureBoxSyncOut(29, 9) = PictureBoxSyncOut30_10
        PictureBoxSyncOut(29, 10) = PictureBoxSyncOut30_11
        PictureBoxSyncOut(29, 11) = PictureBoxSyncOut30_12
        PictureBoxSyncOut(30, 0) = PictureBoxSyncOut31_01
        PictureBoxSyncOut(30, 1) = PictureBoxSyncOut31_02
        PictureBoxSyncOut(30, 2) = PictureBoxSyncOut31_03
        PictureBoxSyncOut(30, 3) = PictureBoxSyncOut31_04
        PictureBoxSyncOut(30, 4) = PictureBoxSyncOut31_05
        PictureBoxSyncOut(30, 5) = PictureBoxSyncOut31_06
        PictureBoxSyncOut(30, 6) = PictureBoxSyncOut31_07
        PictureBoxSyncOut(30, 7) = PictureBoxSyncOut31_08
        PictureBoxSyncOut(30, 8) = PictureBoxSyncOut31_09
        PictureBoxSyncOut(30, 9) = PictureBoxSyncOut31_10
        PictureBoxSyncOut(30, 10) = PictureBoxSyncOut31_11
        PictureBoxSyncOut(30, 11) = PictureBoxSyncOut31_12
        ' Row 31 is event 32, the last row, and its twelve cells are PictureBoxSyncOut32_01 to
        ' PictureBoxSyncOut32_12.
        PictureBoxSyncOut(31, 0) = PictureBoxSyncOut32_01
        PictureBoxSyncOut(31, 1) = PictureBoxSyncOut32_02
        PictureBoxSyncOut(31, 2) = PictureBoxSyncOut32_03
        PictureBoxSyncOut(31, 3) = PictureBoxSyncOut32_04
        PictureBoxSyncOut(31, 4) = PictureBoxSyncOut32_05
        PictureBoxSyncOut(31, 5) = PictureBoxSyncOut32_06
        PictureBoxSyncOut(31, 6) = PictureBoxSyncOut32_07
        PictureBoxSyncOut(31, 7) = PictureBoxSyncOut32_08
        PictureBoxSyncOut(31, 8) = PictureBoxSyncOut32_09
        PictureBoxSyncOut(31, 9) = PictureBoxSyncOut32_10
        PictureBoxSyncOut(31, 10) = PictureBoxSyncOut32_11
        ' This fills the last cell, (31, 11), so all 384 cells of the 32-by-12 table hold a
        ' control when MaxEvent is 32 and SyncOutNo is 12.
        PictureBoxSyncOut(31, 11) = PictureBoxSyncOut32_12

        AssignLine = False

        i = 0
        ' Only the row for eidx is changed. Every other event keeps its stored settings and its
        ' visible controls.
        LabelPriority(eidx).Visible = False
        ' Trigger is reset only in the shared settings held in ModuleCommon.m_SetData. Hiding the
        ' combo box on the next line does not change its selected item, so the box still shows its
        ' old choice if it is made visible again without being set from Trigger.
        ModuleCommon.m_SetData.Events(eidx).Trigger = enumTRIGGER.NONE
        ' Only Visible changes here, for this box and for the priority label hidden above.
        ' UpdateTrigger sets this box's Visible from its own checks, after it rebuilds the items
        ' and chooses the selection. UpdatePriority sets the label's Visible the same way, after
        ' writing its text.
        ComboBoxTrigger(eidx).Visible = False

        ' This loop clears the event's output flags Events(eidx)(0 to InputNo - 1), as the other
        ' pieces do. Each stored flag and its picture are cleared in the same pass,
        ' which keeps the stored settings and the screen matched input by input.
        For i = 0 To ModuleCommon.InputNo - 1
            ' The method has no error trap, so if an exception is raised partway through, the
            ' flags already cleared stay cleared and the rest keep their old values. For each i
            ' the stored flag is written before its picture is hidden.
            ModuleCommon.m_SetData.Events(eidx)(i) = False
            ' Only Visible changes here. The BackColor and Image that UpdateOutput last gave this
            ' box stay on it. UpdateOutput assigns both again before it makes the box visible,
            ' using the off color and no image when the event's flag is off.
            PictureBoxInOut(eidx, i).Visible = False
        Next i

        ' This loop writes indices 0 to SyncOutNo - 1 of Events(eidx).SyncOut, so that array must
        ' hold at least SyncOutNo entries. As with the inputs, each flag and its picture are
        ' cleared together for each output.
        For i = 0 To ModuleCommon.SyncOutNo - 1
            ' With SyncOutNo at 12, this runs for i = 0 to 11. For eidx = 4 it clears SyncOut(0)
            ' to SyncOut(11) of event index 4 and hides PictureBoxSyncOut05_01 to
            ' PictureBoxSyncOut05_12.
            ModuleCommon.m_SetData.Events(eidx).SyncOut(i) = False
            ' The input combo box of this row is in none of the tables here, so it keeps its
            ' visibility and selection. UpdateInput is the method that sets those.
            PictureBoxSyncOut(eidx, i).Visible = False
        Next
    End Sub

End Class
