' Fills the fixed text of the conditions grid on the main form: the column headers, a row title in
' column 0, a type label in column 1, a value label in column 2, and placeholder strings in
' columns 3, 6, 7 and 8. Every cell is reached by a fixed index, so the grid must already hold at
' least 9 columns and 77 rows (indices 0 to 76) before the call. The translated labels come from
' TradText277 to TradText300 and are read when the function runs, while the headers of columns 4
' to 8 are fixed unit strings. The rows form two repeating sections built from four-row groups,
' rows 5 to 40 and rows 45 to 76. The four rows 41 to 44 separate them and are the only rows whose
' column 8 cell is left empty instead of showing a dash.
Option Strict Off
Option Explicit On
Imports System.Data.SQLite

Partial Module ConditionSpecifique

    '----------------------------------------------------
    'Initialisation des libéllés du FlexGrid des conditions spéciales
    '----------------------------------------------------
    Public Function InitialFlexGrid()

        ' Every statement sits in one Try with an empty Catch. Any exception, such as an index
        ' past the grid's row or column count, ends the filling at that statement with no message,
        ' and the cells already written keep their new text. The function has no As clause and no
        ' Return, so under Option Strict Off it hands back Nothing as Object.
        Try
            ' All writes go to T_MSFlexGridCondition on FrmPrincipale. Columns.Item and Rows.Item
            ' only index into existing columns and rows and add none, so the grid's shape has to
            ' be set up before this runs.
            With FrmPrincipale
                'Utilisation du modele comme libellé dans le F.Grid
                .T_MSFlexGridCondition.Columns.Item(0).HeaderText = TradText277
                ' Columns 0 to 3 take their headers from TradText277 to TradText280 in order, as
                ' those variables stand at call time. A later change to them reaches the headers
                ' only if this function runs again.
                .T_MSFlexGridCondition.Columns.Item(1).HeaderText = TradText278
                .T_MSFlexGridCondition.Columns.Item(2).HeaderText = TradText279
                .T_MSFlexGridCondition.Columns.Item(3).HeaderText = TradText280

                'Choix des libéllés directs pour le F.Grid
                .T_MSFlexGridCondition.Columns.Item(4).HeaderText = "he (W/m².K)"
                ' With the column 4 header above, columns 4 to 8 get fixed headers that carry
                ' their units, the same in every language: he and hi in W/m².K, the three
                ' temperatures in °C. Columns 4 and 5 get no cell text anywhere below, so their
                ' cells keep whatever they already held.
                .T_MSFlexGridCondition.Columns.Item(5).HeaderText = "hi (W/m².K)"
                .T_MSFlexGridCondition.Columns.Item(6).HeaderText = "Te Max (°C)"
                .T_MSFlexGridCondition.Columns.Item(7).HeaderText = "Ti (°C)"
                ' Column 8 is filled further down with the dash in every row except 41 to 44,
                ' which the last loop sets to an empty string.
                .T_MSFlexGridCondition.Columns.Item(8).HeaderText = "Te Min (°C)"
                'Titres des lignes
                .T_MSFlexGridCondition.Rows.Item(0).Cells.Item(0).Value = TradText281
                ' With row 0 above, rows 0, 1 and 2 each get a title of their own in column 0.
                .T_MSFlexGridCondition.Rows.Item(1).Cells.Item(0).Value = TradText282
                .T_MSFlexGridCondition.Rows.Item(2).Cells.Item(0).Value = TradText283
                ' Rows 3 and 4 both get TradText284, so the two rows show the same title and
                ' differ only by their column 2 labels, TradText298 and TradText300.
                .T_MSFlexGridCondition.Rows.Item(3).Cells.Item(0).Value = TradText284
                .T_MSFlexGridCondition.Rows.Item(4).Cells.Item(0).Value = TradText284
                ' Rows 5 to 40 inclusive, 36 rows, all get TradText285. That is nine groups of
                ' four, matching the nine type labels TradText288 to TradText296 that column 1
                ' gives the same rows.
                For compteur As Short = 5 To 40
                    ' The Short counter is used directly as the row index here, unlike the loops
                    ' at the end, which subtract one.
                    .T_MSFlexGridCondition.Rows.Item(compteur).Cells.Item(0).Value = TradText285
                Next
                ' Rows 41 to 44 share TradText286. They sit between the two repeating sections,
                ' and they get the dash in column 1 and an empty string in column 8.
                .T_MSFlexGridCondition.Rows.Item(41).Cells.Item(0).Value = TradText286
                .T_MSFlexGridCondition.Rows.Item(42).Cells.Item(0).Value = TradText286
                .T_MSFlexGridCondition.Rows.Item(43).Cells.Item(0).Value = TradText286
                .T_MSFlexGridCondition.Rows.Item(44).Cells.Item(0).Value = TradText286

                ' Rows 45 to 76 inclusive, 32 rows, all get TradText287. That is eight groups of
                ' four, one group fewer than the first section, so column 1 stops at TradText295
                ' for these rows.
                For compteur As Short = 45 To 76
                    .T_MSFlexGridCondition.Rows.Item(compteur).Cells.Item(0).Value = TradText287
                Next

                'Colonne des Types
                .T_MSFlexGridCondition.Rows.Item(0).Cells.Item(1).Value = " - "
                ' With row 0 above, rows 0 to 4 show " - " (space, dash, space) in column 1. These
                ' rows lie before the four-row groups and carry no type label.
                .T_MSFlexGridCondition.Rows.Item(1).Cells.Item(1).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(2).Cells.Item(1).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(3).Cells.Item(1).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(4).Cells.Item(1).Value = " - "
                ' From row 5 on, each type label fills four consecutive rows. Row r between 5 and
                ' 40 gets TradText(288 + (r - 5) \ 4), so row 5 gives 288, row 9 gives 289, and
                ' row 40 gives 288 + 35 \ 4 = 296.
                .T_MSFlexGridCondition.Rows.Item(5).Cells.Item(1).Value = TradText288
                .T_MSFlexGridCondition.Rows.Item(6).Cells.Item(1).Value = TradText288
                .T_MSFlexGridCondition.Rows.Item(7).Cells.Item(1).Value = TradText288
                .T_MSFlexGridCondition.Rows.Item(8).Cells.Item(1).Value = TradText288
                .T_MSFlexGridCondition.Rows.Item(9).Cells.Item(1).Value = TradText289
                .T_MSFlexGridCondition.Rows.Item(10).Cells.Item(1).Value = TradText289
                .T_MSFlexGridCondition.Rows.Item(11).Cells.Item(1).Value = TradText289
                .T_MSFlexGridCondition.Rows.Item(12).Cells.Item(1).Value = TradText289
                .T_MSFlexGridCondition.Rows.Item(13).Cells.Item(1).Value = TradText290
                .T_MSFlexGridCondition.Rows.Item(14).Cells.Item(1).Value = TradText290
                .T_MSFlexGridCondition.Rows.Item(15).Cells.Item(1).Value = TradText290
                .T_MSFlexGridCondition.Rows.Item(16).Cells.Item(1).Value = TradText290
                .T_MSFlexGridCondition.Rows.Item(17).Cells.Item(1).Value = TradText291
                .T_MSFlexGridCondition.Rows.Item(18).Cells.Item(1).Value = TradText291
                .T_MSFlexGridCondition.Rows.Item(19).Cells.Item(1).Value = TradText291
                .T_MSFlexGridCondition.Rows.Item(20).Cells.Item(1).Value = TradText291
                .T_MSFlexGridCondition.Rows.Item(21).Cells.Item(1).Value = TradText292
                .T_MSFlexGridCondition.Rows.Item(22).Cells.Item(1).Value = TradText292
                .T_MSFlexGridCondition.Rows.Item(23).Cells.Item(1).Value = TradText292
                .T_MSFlexGridCondition.Rows.Item(24).Cells.Item(1).Value = TradText292
                .T_MSFlexGridCondition.Rows.Item(25).Cells.Item(1).Value = TradText293
                .T_MSFlexGridCondition.Rows.Item(26).Cells.Item(1).Value = TradText293
                .T_MSFlexGridCondition.Rows.Item(27).Cells.Item(1).Value = TradText293
                .T_MSFlexGridCondition.Rows.Item(28).Cells.Item(1).Value = TradText293
                .T_MSFlexGridCondition.Rows.Item(29).Cells.Item(1).Value = TradText294
                .T_MSFlexGridCondition.Rows.Item(30).Cells.Item(1).Value = TradText294
                .T_MSFlexGridCondition.Rows.Item(31).Cells.Item(1).Value = TradText294
                .T_MSFlexGridCondition.Rows.Item(32).Cells.Item(1).Value = TradText294
                .T_MSFlexGridCondition.Rows.Item(33).Cells.Item(1).Value = TradText295
                .T_MSFlexGridCondition.Rows.Item(34).Cells.Item(1).Value = TradText295
                .T_MSFlexGridCondition.Rows.Item(35).Cells.Item(1).Value = TradText295
                .T_MSFlexGridCondition.Rows.Item(36).Cells.Item(1).Value = TradText295
                ' Rows 37 to 40 close the first section with TradText296, a label the second
                ' section never uses.
                .T_MSFlexGridCondition.Rows.Item(37).Cells.Item(1).Value = TradText296
                .T_MSFlexGridCondition.Rows.Item(38).Cells.Item(1).Value = TradText296
                .T_MSFlexGridCondition.Rows.Item(39).Cells.Item(1).Value = TradText296
                .T_MSFlexGridCondition.Rows.Item(40).Cells.Item(1).Value = TradText296
                ' Rows 41 to 44 get the dash in column 1, which marks the break between the two
                ' sections.
                .T_MSFlexGridCondition.Rows.Item(41).Cells.Item(1).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(42).Cells.Item(1).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(43).Cells.Item(1).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(44).Cells.Item(1).Value = " - "
                ' The second section restarts the grouping at TradText288. Row r between 45 and 76
                ' gets TradText(288 + (r - 45) \ 4), so row 45 gives 288, row 60 gives 288 + 15 \
                ' 4 = 291, and row 76 gives 288 + 31 \ 4 = 295.
                .T_MSFlexGridCondition.Rows.Item(45).Cells.Item(1).Value = TradText288
                .T_MSFlexGridCondition.Rows.Item(46).Cells.Item(1).Value = TradText288
                .T_MSFlexGridCondition.Rows.Item(47).Cells.Item(1).Value = TradText288
                .T_MSFlexGridCondition.Rows.Item(48).Cells.Item(1).Value = TradText288
                .T_MSFlexGridCondition.Rows.Item(49).Cells.Item(1).Value = TradText289
                .T_MSFlexGridCondition.Rows.Item(50).Cells.Item(1).Value = TradText289
                .T_MSFlexGridCondition.Rows.Item(51).Cells.Item(1).Value = TradText289
                .T_MSFlexGridCondition.Rows.Item(52).Cells.Item(1).Value = TradText289
                .T_MSFlexGridCondition.Rows.Item(53).Cells.Item(1).Value = TradText290
                .T_MSFlexGridCondition.Rows.Item(54).Cells.Item(1).Value = TradText290
                .T_MSFlexGridCondition.Rows.Item(55).Cells.Item(1).Value = TradText290
                .T_MSFlexGridCondition.Rows.Item(56).Cells.Item(1).Value = TradText290
                .T_MSFlexGridCondition.Rows.Item(57).Cells.Item(1).Value = TradText291
                .T_MSFlexGridCondition.Rows.Item(58).Cells.Item(1).Value = TradText291
                .T_MSFlexGridCondition.Rows.Item(59).Cells.Item(1).Value = TradText291
                .T_MSFlexGridCondition.Rows.Item(60).Cells.Item(1).Value = TradText291
                .T_MSFlexGridCondition.Rows.Item(61).Cells.Item(1).Value = TradText292
                .T_MSFlexGridCondition.Rows.Item(62).Cells.Item(1).Value = TradText292
                .T_MSFlexGridCondition.Rows.Item(63).Cells.Item(1).Value = TradText292
                .T_MSFlexGridCondition.Rows.Item(64).Cells.Item(1).Value = TradText292
                .T_MSFlexGridCondition.Rows.Item(65).Cells.Item(1).Value = TradText293
                .T_MSFlexGridCondition.Rows.Item(66).Cells.Item(1).Value = TradText293
                .T_MSFlexGridCondition.Rows.Item(67).Cells.Item(1).Value = TradText293
                .T_MSFlexGridCondition.Rows.Item(68).Cells.Item(1).Value = TradText293
                .T_MSFlexGridCondition.Rows.Item(69).Cells.Item(1).Value = TradText294
                .T_MSFlexGridCondition.Rows.Item(70).Cells.Item(1).Value = TradText294
                .T_MSFlexGridCondition.Rows.Item(71).Cells.Item(1).Value = TradText294
                .T_MSFlexGridCondition.Rows.Item(72).Cells.Item(1).Value = TradText294
                ' Rows 73 to 76 take TradText295, the last group. Row 76 is the highest index
                ' written in the whole function, which sets the minimum row count at 77.
                .T_MSFlexGridCondition.Rows.Item(73).Cells.Item(1).Value = TradText295
                .T_MSFlexGridCondition.Rows.Item(74).Cells.Item(1).Value = TradText295
                .T_MSFlexGridCondition.Rows.Item(75).Cells.Item(1).Value = TradText295
                .T_MSFlexGridCondition.Rows.Item(76).Cells.Item(1).Value = TradText295

                'Colonne des Valeurs
                .T_MSFlexGridCondition.Rows.Item(0).Cells.Item(2).Value = " - "
                ' With row 0 above, column 2 shows the dash in rows 0, 1 and 2 only. Rows 3 and 4
                ' take TradText298 and TradText300, the second and fourth of the four value
                ' labels.
                .T_MSFlexGridCondition.Rows.Item(1).Cells.Item(2).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(2).Cells.Item(2).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(3).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(4).Cells.Item(2).Value = TradText300
                ' From row 5 on, the four value labels TradText297 to TradText300 cycle with
                ' period four, in step with the type groups of column 1. Row r gets TradText(297 +
                ' (r - 5) Mod 4), so row 5 gives 297, row 8 gives 300, and row 9 starts again at
                ' 297. Each type label in column 1 is therefore paired once with each value label.
                .T_MSFlexGridCondition.Rows.Item(5).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(6).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(7).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(8).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(9).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(10).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(11).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(12).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(13).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(14).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(15).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(16).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(17).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(18).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(19).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(20).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(21).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(22).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(23).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(24).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(25).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(26).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(27).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(28).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(29).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(30).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(31).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(32).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(33).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(34).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(35).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(36).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(37).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(38).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(39).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(40).Cells.Item(2).Value = TradText300
                ' Unlike column 1, this cycle runs through the separator rows 41 to 44 without a
                ' break. Row 41 gives 297 + 36 Mod 4 = 297, and row 45 gives 297 + 40 Mod 4 = 297,
                ' so both sections start their groups on the same label.
                .T_MSFlexGridCondition.Rows.Item(41).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(42).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(43).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(44).Cells.Item(2).Value = TradText300
                ' Row 45 opens the second section on TradText297, level with TradText288 in column
                ' 1. Each group of the second section lines up with the matching group of the
                ' first.
                .T_MSFlexGridCondition.Rows.Item(45).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(46).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(47).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(48).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(49).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(50).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(51).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(52).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(53).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(54).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(55).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(56).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(57).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(58).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(59).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(60).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(61).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(62).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(63).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(64).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(65).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(66).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(67).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(68).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(69).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(70).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(71).Cells.Item(2).Value = TradText299
                .T_MSFlexGridCondition.Rows.Item(72).Cells.Item(2).Value = TradText300
                .T_MSFlexGridCondition.Rows.Item(73).Cells.Item(2).Value = TradText297
                .T_MSFlexGridCondition.Rows.Item(74).Cells.Item(2).Value = TradText298
                .T_MSFlexGridCondition.Rows.Item(75).Cells.Item(2).Value = TradText299
                ' Row 76 gives 297 + 71 Mod 4 = 300, so the last four-row group of the grid is
                ' complete in column 2.
                .T_MSFlexGridCondition.Rows.Item(76).Cells.Item(2).Value = TradText300


                'Colonne Te Min
                .T_MSFlexGridCondition.Rows.Item(0).Cells.Item(8).Value = " - "
                ' With row 0 above, column 8 gets the dash in rows 0 to 40 and 45 to 76. Rows 41
                ' to 44 are skipped here and get an empty string from the final loop instead.
                .T_MSFlexGridCondition.Rows.Item(1).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(2).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(3).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(4).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(5).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(6).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(7).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(8).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(9).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(10).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(11).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(12).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(13).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(14).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(15).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(16).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(17).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(18).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(19).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(20).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(21).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(22).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(23).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(24).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(25).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(26).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(27).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(28).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(29).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(30).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(31).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(32).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(33).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(34).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(35).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(36).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(37).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(38).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(39).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(40).Cells.Item(8).Value = " - "
                ' The jump from row 40 to row 45 leaves rows 41 to 44 open. Even if a dash were
                ' written there, the final loop runs later and would replace it.
                .T_MSFlexGridCondition.Rows.Item(45).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(46).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(47).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(48).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(49).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(50).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(51).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(52).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(53).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(54).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(55).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(56).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(57).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(58).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(59).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(60).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(61).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(62).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(63).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(64).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(65).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(66).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(67).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(68).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(69).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(70).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(71).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(72).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(73).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(74).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(75).Cells.Item(8).Value = " - "
                .T_MSFlexGridCondition.Rows.Item(76).Cells.Item(8).Value = " - "


                'Initialisation des champs éditables du F.Grid
                For Compteur As Short = 1 To 77
                    ' Compteur runs from 1 to 77 and the index is Compteur - 1, so this covers
                    ' rows 0 to 76, the same range as the fixed blocks above. Column 3 gets a
                    ' single space in every row, a value distinct from both the " - " marker and
                    ' the empty string.
                    .T_MSFlexGridCondition.Rows.Item(Compteur - 1).Cells.Item(3).Value = " "
                    ' Columns 6 (Te Max) and 7 (Ti) get the same single space. No earlier block
                    ' writes to columns 3, 6 or 7, so this loop sets their only starting text.
                    .T_MSFlexGridCondition.Rows.Item(Compteur - 1).Cells.Item(6).Value = " "
                    .T_MSFlexGridCondition.Rows.Item(Compteur - 1).Cells.Item(7).Value = " "
                Next
                'Initialisation de la colonne Te Min
                For compteur As Short = 42 To 45
                    ' compteur runs from 42 to 45 and the index is compteur - 1, so rows 41 to 44
                    ' get the empty string in column 8. This is the only place an empty string is
                    ' written, and it makes these four rows the only ones where column 8 differs
                    ' from the dash.
                    .T_MSFlexGridCondition.Rows.Item(compteur - 1).Cells.Item(8).Value = ""
                Next

            End With
        Catch ex As Exception

        End Try

    End Function

End Module
