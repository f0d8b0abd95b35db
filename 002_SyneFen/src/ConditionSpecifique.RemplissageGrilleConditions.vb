Option Strict Off
Option Explicit On
Partial Module ConditionSpecifique
    ''' <summary>
    ''' Fills the conditions grid with headers and labels on every call, and with default values
    ''' only on the first successful load. All values are written as strings.
    ''' </summary>
    Public Sub InitialFlexGrid2()
        ' Scrolling and a taller header are switched on only when ratioDPI differs from 1. At a
        ' ratio of exactly 1, the designer settings of these containers and of the header height
        ' stay as they are.
        If Declarations.ratioDPI <> 1 Then
            ' Nothing in this method sets AutoScroll back to False. Once a call has run with a
            ' ratio other than 1, these three containers keep the setting, even if a later call
            ' finds a ratio of exactly 1. The header height set below also stays at 50.
            FrmPrincipale.TabControlPanel_exposition.AutoScroll = True
            FrmPrincipale.fraThermique10.AutoScroll = True
            FrmPrincipale.GroupPanel_exposition.AutoScroll = True
            ' Every header from column 3 on is split over two lines with vbNewLine. The header row
            ' therefore gets a fixed height of 50. This number is not multiplied by ratioDPI.
            FrmPrincipale.T_MSFlexGridCondition.ColumnHeadersHeight = 50
        End If

        ' Initialisation de la Flexgrid des Conditions
        Try
            ' Nom des Lignes - Colonne 1
            FrmPrincipale.T_MSFlexGridCondition.RowCount = 77
            ' RowCount is set to 77 just above, and every row index used below (0 to 76) depends
            ' on it. The rows form four blocks: 5 single rows (0 to 4), 9 groups of 4 (5 to 40),
            ' one group of 4 (41 to 44) and 8 groups of 4 (45 to 76), giving 5 + 36 + 4 + 32 = 77.
            ' Changing the count means shifting every hard-coded index below. Columns(0) to
            ' Columns(8) are also addressed directly. Any failure on these lines jumps to the
            ' Catch, which ends the method and leaves the grid partly filled.
            FrmPrincipale.T_MSFlexGridCondition.Columns(0).HeaderText = TradText277
            ' Columns 1 and 2 take their captions from TradText278 and TradText279. The same holds
            ' for column 0 and for every label in columns 0 to 2 below. All of this is written
            ' before the flagFirstLoad test, so calling the method again after those variables
            ' change refreshes the captions and labels. User values in columns 3 to 6 are not
            ' touched.
            FrmPrincipale.T_MSFlexGridCondition.Columns(1).HeaderText = TradText278
            FrmPrincipale.T_MSFlexGridCondition.Columns(2).HeaderText = TradText279
            ' Columns 0 to 2 take translated header text. Columns 3 to 8 use fixed text with
            ' units, shown the same in every language.
            FrmPrincipale.T_MSFlexGridCondition.Columns(3).HeaderText = "Flux" & vbNewLine & "(W/m²)"
            ' The he and hi captions share the same unit line, so only their first line tells the
            ' two columns apart. Cells are addressed by index 3 to 8 everywhere in this method,
            ' not by caption text. Rewording a caption does not change which values land in which
            ' column.
            FrmPrincipale.T_MSFlexGridCondition.Columns(4).HeaderText = "he" & vbNewLine & "(W/m².K)"
            FrmPrincipale.T_MSFlexGridCondition.Columns(5).HeaderText = "hi" & vbNewLine & "(W/m².K)"
            FrmPrincipale.T_MSFlexGridCondition.Columns(6).HeaderText = "Te Max" & vbNewLine & " (°C)"
            FrmPrincipale.T_MSFlexGridCondition.Columns(7).HeaderText = "Ti" & vbNewLine & "(°C)"
            ' Column 8 is the highest index addressed, and this method never sets a column count.
            ' The grid must already have at least nine columns. Otherwise indexing Columns(8)
            ' throws, control goes to the Catch, and no row label is written.
            FrmPrincipale.T_MSFlexGridCondition.Columns(8).HeaderText = "Te Min" & vbNewLine & "(°C)"
            ' 
            FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(0).Value = TradText281
            ' Rows 3 and 4 share the label TradText284. They are told apart only by column 2,
            ' which holds TradText298 and TradText300.
            FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(0).Value = TradText282
            ' Rows 0 to 2 each have their own column 0 label, TradText281 to TradText283. Columns
            ' 1 and 2 hold " - " for them, so each of these rows stands alone and is not part of a
            ' group of four.
            FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(0).Value = TradText283
            FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(0).Value = TradText284
            FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(0).Value = TradText284
            ' Every row from 5 to 40 gets the same column 0 text, TradText285, so this column
            ' alone cannot identify a row in the block. A row is found by its column 1 label,
            ' which gives the group, and its column 2 label, which gives the position in the
            ' group. For example, row 22 reads TradText285 / TradText292 / TradText298, because
            ' (22 - 5) \ 4 = 4 gives 292 and (22 - 5) Mod 4 = 1 gives 298.
            FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(0).Value = TradText285
            FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(0).Value = TradText285
            ''''''''''''
            FrmPrincipale.T_MSFlexGridCondition.Rows(41).Cells(0).Value = TradText286
            ' TradText286 labels a single group of four, rows 41 to 44, placed between the two
            ' larger blocks. Its defaults in columns 3 to 6 are written value by value further
            ' down and follow neither neighbouring block exactly.
            FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(0).Value = TradText286
            FrmPrincipale.T_MSFlexGridCondition.Rows(43).Cells(0).Value = TradText286
            FrmPrincipale.T_MSFlexGridCondition.Rows(44).Cells(0).Value = TradText286



            ' Rows 45 to 76 are eight groups of four under TradText287. They have one group fewer
            ' than rows 5 to 40.
            FrmPrincipale.T_MSFlexGridCondition.Rows(45).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(47).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(48).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(49).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(51).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(52).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(53).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(55).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(56).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(57).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(59).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(60).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(61).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(63).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(64).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(65).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(67).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(68).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(69).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(71).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(72).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(73).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(75).Cells(0).Value = TradText287
            FrmPrincipale.T_MSFlexGridCondition.Rows(76).Cells(0).Value = TradText287

            ' Column 1 labels follow the groups of four. For rows 5 to 40 the label is
            ' TradText(288 + (r - 5) \ 4), so rows 21 to 24 get 288 + 16 \ 4 = 292. For rows 45 to
            ' 76 it is TradText(288 + (r - 45) \ 4), so rows 49 to 52 get 289. The second block
            ' has only eight groups, so TradText296 appears only in rows 37 to 40. Rows 0 to 4 and
            ' 41 to 44 show " - ".
            FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(1).Value = " - "
            ' The placeholder " - " is a three-character string with a space on each side. The
            ' same text is used in column 2 for rows 0 to 2 and in column 8 for rows 0 to 40.
            ' Anything that recognises these cells by their value has to match that exact text,
            ' spaces included.
            FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(1).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(1).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(1).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(1).Value = " - "
            ' More worked cases for the formula: rows 5 to 8 give (r - 5) \ 4 = 0, so 288, and
            ' rows 37 to 40 give 32 \ 4 = 8, so 296. Integer division keeps all four rows of a
            ' group on one label. Inserting a row anywhere in 5 to 40 would shift every later
            ' group by one row.
            FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(1).Value = TradText288
            FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(1).Value = TradText288
            FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(1).Value = TradText288
            FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(1).Value = TradText288
            FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(1).Value = TradText289
            FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(1).Value = TradText289
            FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(1).Value = TradText289
            FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(1).Value = TradText289
            FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(1).Value = TradText290
            FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(1).Value = TradText290
            FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(1).Value = TradText290
            FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(1).Value = TradText290
            FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(1).Value = TradText291
            FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(1).Value = TradText291
            FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(1).Value = TradText291
            FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(1).Value = TradText291
            FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(1).Value = TradText292
            FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(1).Value = TradText292
            FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(1).Value = TradText292
            FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(1).Value = TradText292
            FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(1).Value = TradText293
            FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(1).Value = TradText293
            FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(1).Value = TradText293
            FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(1).Value = TradText293
            FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(1).Value = TradText294
            FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(1).Value = TradText294
            FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(1).Value = TradText294
            FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(1).Value = TradText294
            FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(1).Value = TradText295
            FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(1).Value = TradText295
            FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(1).Value = TradText295
            FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(1).Value = TradText295
            FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(1).Value = TradText296
            FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(1).Value = TradText296
            FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(1).Value = TradText296
            FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(1).Value = TradText296
            ' Rows 41 to 44 carry no column 1 label, but they still take the four column 2 labels
            ' in turn.
            FrmPrincipale.T_MSFlexGridCondition.Rows(41).Cells(1).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(1).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(43).Cells(1).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(44).Cells(1).Value = " - "
            ' The second block restarts the label sequence at TradText288. Row r in 45 to 76
            ' therefore shares its column 1 text with row r - 40: row 45 matches row 5, and row 76
            ' matches row 36, both 295. The Te Max defaults further down follow this same pairing.
            FrmPrincipale.T_MSFlexGridCondition.Rows(45).Cells(1).Value = TradText288
            FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(1).Value = TradText288
            FrmPrincipale.T_MSFlexGridCondition.Rows(47).Cells(1).Value = TradText288
            FrmPrincipale.T_MSFlexGridCondition.Rows(48).Cells(1).Value = TradText288
            FrmPrincipale.T_MSFlexGridCondition.Rows(49).Cells(1).Value = TradText289
            FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(1).Value = TradText289
            FrmPrincipale.T_MSFlexGridCondition.Rows(51).Cells(1).Value = TradText289
            FrmPrincipale.T_MSFlexGridCondition.Rows(52).Cells(1).Value = TradText289
            FrmPrincipale.T_MSFlexGridCondition.Rows(53).Cells(1).Value = TradText290
            FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(1).Value = TradText290
            FrmPrincipale.T_MSFlexGridCondition.Rows(55).Cells(1).Value = TradText290
            FrmPrincipale.T_MSFlexGridCondition.Rows(56).Cells(1).Value = TradText290
            FrmPrincipale.T_MSFlexGridCondition.Rows(57).Cells(1).Value = TradText291
            FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(1).Value = TradText291
            FrmPrincipale.T_MSFlexGridCondition.Rows(59).Cells(1).Value = TradText291
            FrmPrincipale.T_MSFlexGridCondition.Rows(60).Cells(1).Value = TradText291
            FrmPrincipale.T_MSFlexGridCondition.Rows(61).Cells(1).Value = TradText292
            FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(1).Value = TradText292
            FrmPrincipale.T_MSFlexGridCondition.Rows(63).Cells(1).Value = TradText292
            FrmPrincipale.T_MSFlexGridCondition.Rows(64).Cells(1).Value = TradText292
            FrmPrincipale.T_MSFlexGridCondition.Rows(65).Cells(1).Value = TradText293
            FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(1).Value = TradText293
            FrmPrincipale.T_MSFlexGridCondition.Rows(67).Cells(1).Value = TradText293
            FrmPrincipale.T_MSFlexGridCondition.Rows(68).Cells(1).Value = TradText293
            FrmPrincipale.T_MSFlexGridCondition.Rows(69).Cells(1).Value = TradText294
            FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(1).Value = TradText294
            FrmPrincipale.T_MSFlexGridCondition.Rows(71).Cells(1).Value = TradText294
            FrmPrincipale.T_MSFlexGridCondition.Rows(72).Cells(1).Value = TradText294
            ' The last group, rows 73 to 76, gives (73 - 45) \ 4 = 7, so TradText295.
            FrmPrincipale.T_MSFlexGridCondition.Rows(73).Cells(1).Value = TradText295
            FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(1).Value = TradText295
            FrmPrincipale.T_MSFlexGridCondition.Rows(75).Cells(1).Value = TradText295
            FrmPrincipale.T_MSFlexGridCondition.Rows(76).Cells(1).Value = TradText295

            ' From row 5 to row 76, column 2 cycles through four labels: TradText(297 + (r - 5)
            ' Mod 4). Row 41 gives 36 Mod 4 = 0, which is 297. Row 76 gives 71 Mod 4 = 3, which is
            ' 300. Several value columns below key on this position inside each group of four.
            ' Rows 3 and 4 take 298 and 300 individually, and rows 0 to 2 show " - ".
            FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(2).Value = " - "
            ' Rows 3 and 4 take the second and fourth column 2 labels. Row 4 carries TradText300,
            ' the label that marks the rows with blank flux, he and Te Max in rows 5 to 40. Yet
            ' row 4 gets a flux of 300, an he of 25 and a Te Max of 5, so a column 2 label alone
            ' does not tell whether a row is blank.
            FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(2).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(2).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(2).Value = TradText300
            ' The cycle is anchored at row 5, not at row 0. Row 5 gives (5 - 5) Mod 4 = 0, so 297,
            ' and row 45 gives 40 Mod 4 = 0, so 297 again. The pattern therefore runs on without a
            ' break across the block boundaries at rows 40/41 and 44/45.
            FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(2).Value = TradText300
            ' Row 41 continues the cycle with TradText297 even though column 1 switches to " - "
            ' here. Columns 1 and 2 are independent lists, each with its own index rule.
            FrmPrincipale.T_MSFlexGridCondition.Rows(41).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(43).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(44).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(45).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(47).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(48).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(49).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(51).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(52).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(53).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(55).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(56).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(57).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(59).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(60).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(61).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(63).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(64).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(65).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(67).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(68).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(69).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(71).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(72).Cells(2).Value = TradText300
            FrmPrincipale.T_MSFlexGridCondition.Rows(73).Cells(2).Value = TradText297
            FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(2).Value = TradText298
            FrmPrincipale.T_MSFlexGridCondition.Rows(75).Cells(2).Value = TradText299
            FrmPrincipale.T_MSFlexGridCondition.Rows(76).Cells(2).Value = TradText300

            ' Te Min is set to " - " on rows 0 to 40 only. Rows 41 to 76 of this column are not
            ' written by this method. Because this runs on every call, anything typed into column
            ' 8 of rows 0 to 40 is reset.
            FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(8).Value = " - "
            FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(8).Value = " - "

            ' Default values for columns 3 to 6 are written only while flagFirstLoad is False.
            ' Everything above this test runs on every call. Labels in columns 0 to 2 are
            ' rewritten, and column 8 of rows 0 to 40 is reset to " - ". Values the user typed in
            ' columns 3 to 6 are kept on later calls. Column 7 (Ti) is never written by this
            ' method.
            If flagFirstLoad = False Then
                ' Rows 0 to 4 are single cases, each with its own flux. Row 1 has a flux of 0, and
                ' its Te Max below is also 0.
                FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(3).Value = "750"
                ' All defaults in columns 3 to 6 are assigned as string literals, not numbers.
                ' "0", "" and "-12" are different strings in these cells, and the blank "" is not
                ' the same as the " - " placeholder used in the label columns and in column 8.
                FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(3).Value = "0"
                ' Row 1 is the only single row whose flux and Te Max are both "0". Its he is 25,
                ' and its hi is overridden to "7.7" after the loop below.
                FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(3).Value = "792"
                ' Rows 3 and 4, the two rows that share TradText284, differ in every default
                ' column. Flux is 500 and 300, he is 14 and 25, hi is 8 and 8, and Te Max is 25
                ' and 5.
                FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(3).Value = "500"
                FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(3).Value = "300"
                ''''
                FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(3).Value = "160"
                ' Within each group of rows 5 to 40, the first and third rows share the same flux
                ' and the second row differs, as in rows 5 to 7 with 160, 200, 160. he follows the
                ' same shape (11, 13, 11), and so does Te Max (22, 27, 22). The exception is rows
                ' 37 to 39, where all three rows are equal in every column.
                FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(3).Value = "200"
                FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(3).Value = "160"
                ' In rows 5 to 40, the fourth row of each group (rows 8, 12, ... 40, where column
                ' 2 is TradText300) gets "" for flux. The same rows also get "" for he and Te Max.
                ' These blanks are deliberate string values, not missing entries.
                FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(3).Value = ""
                ' Fluxes in rows 5 to 40 mirror around the middle group, rows 21 to 23 (760, 480,
                ' 760). Rows 9 to 11 and 33 to 35 both hold 376, 696, 376. Rows 13 to 15 and 29 to
                ' 31 both hold 640, 800, 640. Rows 17 to 19 and 25 to 27 both hold 776, 640, 776.
                ' Changing one row of a pair leaves its partner as it was.
                FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(3).Value = "376"
                FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(3).Value = "696"
                FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(3).Value = "376"
                FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(3).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(3).Value = "640"
                FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(3).Value = "800"
                FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(3).Value = "640"
                ''''
                FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(3).Value = ""
                ' Groups are rows 5 to 8, 9 to 12, 13 to 16 and so on, as fixed by (r - 5) \ 4.
                ' The separator comment lines in this block do not fall on those boundaries. Row
                ' 16 closes the third group with a blank, and row 17 opens the fourth.
                FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(3).Value = "776"
                FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(3).Value = "640"
                FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(3).Value = "776"
                FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(3).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(3).Value = "760"
                FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(3).Value = "480"
                FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(3).Value = "760"
                FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(3).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(3).Value = "776"
                FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(3).Value = "640"
                FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(3).Value = "776"
                FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(3).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(3).Value = "640"
                FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(3).Value = "800"
                FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(3).Value = "640"
                FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(3).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(3).Value = "376"
                FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(3).Value = "696"
                FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(3).Value = "376"
                '''''''
                FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(3).Value = ""
                ' The ninth group, rows 37 to 39, uses 800 for all three rows, and row 40 is
                ' blank. 800 is the highest flux in rows 5 to 40 and also appears in rows 14 and
                ' 30.
                FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(3).Value = "800"
                FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(3).Value = "800"
                FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(3).Value = "800"
                FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(3).Value = ""
                ' Rows 41 to 44 all share a flux of 800. Their Te Max values are 12, 35, 23 and 0,
                ' which follow neither the pattern of rows 5 to 40 nor that of rows 45 to 76.
                FrmPrincipale.T_MSFlexGridCondition.Rows(41).Cells(3).Value = "800"
                ' Unlike the fourth rows of rows 5 to 40, row 44 is fully filled: flux 800, he 11,
                ' and Te Max 0. hi for rows 41 to 44 comes only from the loop below, which writes
                ' "9".
                FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(3).Value = "800"
                FrmPrincipale.T_MSFlexGridCondition.Rows(43).Cells(3).Value = "800"
                FrmPrincipale.T_MSFlexGridCondition.Rows(44).Cells(3).Value = "800"
                ' Unlike rows 5 to 40, the fourth row of each group in rows 45 to 76 carries
                ' values. Its flux is 80 or 439, its he is 11 and its Te Max is -12.
                FrmPrincipale.T_MSFlexGridCondition.Rows(45).Cells(3).Value = "118"
                ' Fluxes in rows 45 to 76 mirror the same way as in the first block. Rows 49 to 52
                ' and 73 to 76 both hold 353, 621, 353, 80. Rows 53 to 56 and 69 to 72 both hold
                ' 642, 803, 642, 439. Rows 57 to 60 and 65 to 68 both hold 803, 653, 803, 717.
                ' Rows 45 to 48 (118, 214, 118, 80) have no partner.
                FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(3).Value = "214"
                FrmPrincipale.T_MSFlexGridCondition.Rows(47).Cells(3).Value = "118"
                FrmPrincipale.T_MSFlexGridCondition.Rows(48).Cells(3).Value = "80"
                FrmPrincipale.T_MSFlexGridCondition.Rows(49).Cells(3).Value = "353"
                FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(3).Value = "621"
                FrmPrincipale.T_MSFlexGridCondition.Rows(51).Cells(3).Value = "353"
                FrmPrincipale.T_MSFlexGridCondition.Rows(52).Cells(3).Value = "80"
                FrmPrincipale.T_MSFlexGridCondition.Rows(53).Cells(3).Value = "642"
                FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(3).Value = "803"
                FrmPrincipale.T_MSFlexGridCondition.Rows(55).Cells(3).Value = "642"
                FrmPrincipale.T_MSFlexGridCondition.Rows(56).Cells(3).Value = "439"


                ''''''

                FrmPrincipale.T_MSFlexGridCondition.Rows(57).Cells(3).Value = "803"
                ' Rows 57 to 60 form one group, and row 60 with 717 closes it even though a
                ' separator line comes just before row 60. Its column 2 label is TradText300,
                ' since (60 - 5) Mod 4 = 3.
                FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(3).Value = "653"
                FrmPrincipale.T_MSFlexGridCondition.Rows(59).Cells(3).Value = "803"
                '''''''''''''''''"
                FrmPrincipale.T_MSFlexGridCondition.Rows(60).Cells(3).Value = "717"
                ' The middle group, rows 61 to 64, holds 803, 492, 803, 803. Across the eight
                ' groups the fourth-row fluxes run 80, 80, 439, 717, 803, 717, 439, 80, and only
                ' this group has a fourth row equal to its first.
                FrmPrincipale.T_MSFlexGridCondition.Rows(61).Cells(3).Value = "803"
                FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(3).Value = "492"
                FrmPrincipale.T_MSFlexGridCondition.Rows(63).Cells(3).Value = "803"

                ''
                FrmPrincipale.T_MSFlexGridCondition.Rows(64).Cells(3).Value = "803"
                ' Row 64 is the fourth row of the group that starts at row 61, not the start of a
                ' new group. Rows 65 to 68 follow as the sixth group of the block.
                FrmPrincipale.T_MSFlexGridCondition.Rows(65).Cells(3).Value = "803"
                FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(3).Value = "653"
                FrmPrincipale.T_MSFlexGridCondition.Rows(67).Cells(3).Value = "803"

                '''
                FrmPrincipale.T_MSFlexGridCondition.Rows(68).Cells(3).Value = "717"
                ' Row 68 with 717 closes the sixth group, the same as row 60. Rows 69 and 70 open
                ' the seventh group, which repeats the fluxes of rows 53 to 55.
                FrmPrincipale.T_MSFlexGridCondition.Rows(69).Cells(3).Value = "642"
                FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(3).Value = "803"
                '
                FrmPrincipale.T_MSFlexGridCondition.Rows(71).Cells(3).Value = "642"
                ' Row 72 closes the seventh group with 439, the same as row 56, its mirror
                ' partner.
                FrmPrincipale.T_MSFlexGridCondition.Rows(72).Cells(3).Value = "439"
                ''''''''''''''
                FrmPrincipale.T_MSFlexGridCondition.Rows(73).Cells(3).Value = "353"
                ' Rows 73 to 76 repeat rows 49 to 52 in flux (353, 621, 353, 80) and in he (11,
                ' 13, 11, 11). Their Te Max differs (0, 29, 24, -12 against 0, 23, 18, -12),
                ' because each follows the group of rows 5 to 40 with the same column 1 label.
                FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(3).Value = "621"
                FrmPrincipale.T_MSFlexGridCondition.Rows(75).Cells(3).Value = "353"
                FrmPrincipale.T_MSFlexGridCondition.Rows(76).Cells(3).Value = "80"

                ''''''''''''''
                FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(4).Value = "23"
                FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(4).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(4).Value = "14"
                FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(4).Value = "25"
                ' 
                FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(4).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(4).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(4).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(4).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(4).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(4).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(4).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(4).Value = ""
                ' Rows 37 to 39 are the only group with 13 in its first and third rows. Every
                ' other group in rows 5 to 40 uses 11, 13, 11.
                FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(4).Value = ""
                ' Rows 41 to 44 take the he pattern 11, 13, 11, 11. Every group in rows 45 to 76
                ' repeats that pattern, so column 4 has no blank from row 41 to row 76.
                FrmPrincipale.T_MSFlexGridCondition.Rows(41).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(43).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(44).Cells(4).Value = "11"

                ' In each group of rows 45 to 76, the fourth row gets 11 here, where rows 8, 12,
                ' ... 40 get "" in the first block. Only the second row of a group uses 13.
                FrmPrincipale.T_MSFlexGridCondition.Rows(45).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(47).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(48).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(49).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(51).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(52).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(53).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(55).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(56).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(57).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(59).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(60).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(61).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(63).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(64).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(65).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(67).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(68).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(69).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(71).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(72).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(73).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(4).Value = "13"
                FrmPrincipale.T_MSFlexGridCondition.Rows(75).Cells(4).Value = "11"
                FrmPrincipale.T_MSFlexGridCondition.Rows(76).Cells(4).Value = "11"
                ''''''''''''''

                For cpt As Short = 1 To 77
                    ' cpt runs from 1 to 77 and addresses Rows(cpt - 1), which covers indices 0 to
                    ' 76, the whole grid. hi becomes "9" on every row, including rows 8, 12, ...
                    ' 40, whose flux, he and Te Max are left blank. This loop must stay before the
                    ' five lines that follow, or it would reset rows 0 to 4 back to "9".
                    FrmPrincipale.T_MSFlexGridCondition.Rows(cpt - 1).Cells(5).Value = "9"
                Next cpt

                ' Rows 0 to 4 override the "9" written by the loop above. Values are stored as
                ' text, and "7.7" uses a dot as the decimal separator, whatever the current
                ' culture.
                FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(5).Value = "8"
                FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(5).Value = "7.7"
                ' Row 2 is written "9" again, the value the loop has just stored. This line
                ' therefore changes nothing on the first call. Only rows 0, 3 and 4 (8) and row 1
                ' (7.7) differ from the loop value.
                FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(5).Value = "9"
                FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(5).Value = "8"
                FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(5).Value = "8"

                ''''''''''''''
                FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(6).Value = "35"
                FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(6).Value = "0"
                FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(6).Value = "15"
                FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(6).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(6).Value = "5"
                ''
                FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(6).Value = "22"
                FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(6).Value = "27"
                FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(6).Value = "22"
                FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(6).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(6).Value = "18"
                FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(6).Value = "23"
                FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(6).Value = "18"
                FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(6).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(6).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(6).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(6).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(6).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(6).Value = "22"
                FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(6).Value = "27"
                FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(6).Value = "22"
                FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(6).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(6).Value = "26"
                FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(6).Value = "31"
                FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(6).Value = "26"
                FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(6).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(6).Value = "30"
                FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(6).Value = "35"
                FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(6).Value = "30"
                FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(6).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(6).Value = "26"
                FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(6).Value = "31"
                FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(6).Value = "26"
                FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(6).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(6).Value = "24"
                FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(6).Value = "29"
                FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(6).Value = "24"
                FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(6).Value = ""
                ' The ninth group (rows 37 to 39) has 35 in all three rows, with no +5 step. Rows
                ' 45 to 76 hold only eight groups, so this group has no counterpart in the second
                ' block.
                FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(6).Value = "35"
                FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(6).Value = "35"
                FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(6).Value = "35"
                FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(6).Value = ""
                FrmPrincipale.T_MSFlexGridCondition.Rows(41).Cells(6).Value = "12"
                FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(6).Value = "35"
                FrmPrincipale.T_MSFlexGridCondition.Rows(43).Cells(6).Value = "23"
                FrmPrincipale.T_MSFlexGridCondition.Rows(44).Cells(6).Value = "0"


                ' Rows 45 to 76 repeat a fixed Te Max pattern in each group of four: 0, a peak,
                ' the peak minus 5, then -12. For example, rows 49 to 52 hold 0, 23, 18, -12. The
                ' peaks (27, 23, 25, 27, 31, 35, 31, 29) equal the second-row values of the groups
                ' with the same column 1 label in rows 5 to 40. Editing one block without the
                ' other breaks that match.
                FrmPrincipale.T_MSFlexGridCondition.Rows(45).Cells(6).Value = "0"
                FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(6).Value = "27"
                ' The third row of each group in rows 45 to 76 equals the first and third rows of
                ' its partner group in rows 5 to 40. Row 47 holds 22 like rows 5 and 7, and row 51
                ' holds 18 like rows 9 and 11.
                FrmPrincipale.T_MSFlexGridCondition.Rows(47).Cells(6).Value = "22"
                ' Every fourth row in rows 45 to 76 gets "-12". These are the only negative
                ' defaults in the grid, and they sit on the rows whose column 2 label is
                ' TradText300.
                FrmPrincipale.T_MSFlexGridCondition.Rows(48).Cells(6).Value = "-12"
                FrmPrincipale.T_MSFlexGridCondition.Rows(49).Cells(6).Value = "0"
                FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(6).Value = "23"
                FrmPrincipale.T_MSFlexGridCondition.Rows(51).Cells(6).Value = "18"
                FrmPrincipale.T_MSFlexGridCondition.Rows(52).Cells(6).Value = "-12"
                FrmPrincipale.T_MSFlexGridCondition.Rows(53).Cells(6).Value = "0"
                FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(6).Value = "25"
                FrmPrincipale.T_MSFlexGridCondition.Rows(55).Cells(6).Value = "20"
                FrmPrincipale.T_MSFlexGridCondition.Rows(56).Cells(6).Value = "-12"

                ' Rows 57 to 60 repeat the Te Max of rows 45 to 48 (0, 27, 22, -12), because both
                ' groups pair with a first-block group whose peak is 27. Their fluxes differ: 803,
                ' 653, 803, 717 against 118, 214, 118, 80.
                FrmPrincipale.T_MSFlexGridCondition.Rows(57).Cells(6).Value = "0"
                FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(6).Value = "27"
                FrmPrincipale.T_MSFlexGridCondition.Rows(59).Cells(6).Value = "22"
                FrmPrincipale.T_MSFlexGridCondition.Rows(60).Cells(6).Value = "-12"
                FrmPrincipale.T_MSFlexGridCondition.Rows(61).Cells(6).Value = "0"
                FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(6).Value = "31"
                FrmPrincipale.T_MSFlexGridCondition.Rows(63).Cells(6).Value = "26"
                FrmPrincipale.T_MSFlexGridCondition.Rows(64).Cells(6).Value = "-12"
                FrmPrincipale.T_MSFlexGridCondition.Rows(65).Cells(6).Value = "0"
                ' Row 66 holds the highest peak of the second block, 35, matching row 26. Its
                ' third row, row 67, holds 30, matching rows 25 and 27.
                FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(6).Value = "35"
                FrmPrincipale.T_MSFlexGridCondition.Rows(67).Cells(6).Value = "30"
                FrmPrincipale.T_MSFlexGridCondition.Rows(68).Cells(6).Value = "-12"
                FrmPrincipale.T_MSFlexGridCondition.Rows(69).Cells(6).Value = "0"
                FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(6).Value = "31"
                FrmPrincipale.T_MSFlexGridCondition.Rows(71).Cells(6).Value = "26"
                FrmPrincipale.T_MSFlexGridCondition.Rows(72).Cells(6).Value = "-12"
                FrmPrincipale.T_MSFlexGridCondition.Rows(73).Cells(6).Value = "0"
                FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(6).Value = "29"
                FrmPrincipale.T_MSFlexGridCondition.Rows(75).Cells(6).Value = "24"
                FrmPrincipale.T_MSFlexGridCondition.Rows(76).Cells(6).Value = "-12"
                ''''''''''''''
                ' Homogeniser les saisies

                CondSpecTemin()
                ' flagFirstLoad is set only after CondSpecTemin returns, as the last step of the
                ' first-load path. The Catch below swallows every exception without a message. So
                ' if any earlier step throws, the flag stays False and the next call writes all
                ' the defaults again, over whatever the user has entered. On this path
                ' CondSpecTemin is called only after all defaults in columns 3 to 6 are in place.
                flagFirstLoad = True
            End If
        Catch ex As Exception

        End Try




    End Sub





End Module
