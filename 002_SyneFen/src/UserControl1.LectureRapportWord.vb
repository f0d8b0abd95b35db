' Builds the report text in rtbDoc by copying chosen parts of one of three result files.
' Read_Text_word first reads three print options from the CLIENT section of Coordonnees.INI
' through INIRead1 and the shared mName, mPath, mSection and mKey fields, then picks the file from
' them. It scans the file for marker lines. Each marker opens a block that runs to the next line
' with the same marker, and its lines are copied as they are or regrouped into tab-separated rows.
' Row and column counts of FrmPrincipale grids and its pane count set the table shapes, so they
' must match the file's layout when this runs.
Imports System.IO

Partial Public Class UserControl1
    Inherits System.Windows.Forms.UserControl

    '----------------------------------------------------------------
    'Choix des options d'impression
    Public Sub Read_Text_word()
        Dim i As Short
        Dim j As Short
        Dim value As String = 0
        Dim VRT As String = 0
        Dim StrInput As String
        Dim Row_Counter As Short
        Dim Row_Counter1 As Short = 0

        Dim null_tbl_cols As Short
        Dim null_tbl_rows As Short
        Dim Test_Temp1 As Short
        Dim Test_Temp2 As Short
        Dim Verif_co2 As Short
        Dim Verif_Co As Short

        Dim Impression_Classique As Short
        Dim Impression_Recap As Short

        Dim verif_ok As Short

        Dim Chemin_Fichier_Impression As String


        null_tbl_cols = 0
        null_tbl_rows = 0
        Test_Temp1 = 0
        Test_Temp2 = 0
        Verif_co2 = 0
        Verif_Co = 0
        verif_ok = 0
        ' Test_Temp1, Row_Counter and Row_Counter1 start at zero once per call and are never
        ' reset, so they number matching table headers over the whole file, not per block.
        Row_Counter = 0

        Impression_Classique = 0
        Impression_Recap = 0

        ' mName, mPath, mSection and mKey are shared fields. Their earlier values are overwritten
        ' here, and they keep the INI location and the last key after this method returns.
        mName = "Coordonnees.INI"
        mPath = PATHTEMP & "\Init"

        'Impression du detail
        mSection = "CLIENT"
        mKey = "ImpressionDetails"
        ' INIRead1 gets 0 as the fallback for each option, and only the value 1 selects a file
        ' below.
        Option_ImpressionDetails = INIRead1(mPath & "\" & mName, mSection, mKey, 0)
        mKey = "ImpressionSynthese"
        Option_ImpressionSynthese = INIRead1(mPath & "\" & mName, mSection, mKey, 0)
        mKey = "ImpressionResultats"
        Option_ImpressionResultats = INIRead1(mPath & "\" & mName, mSection, mKey, 0)

        ' The first option equal to 1 wins, in the order details, summary, results. When none is
        ' 1, the detailed file is used. Example: details 0, summary 1, results 1 gives
        ' Note_Calc.txt.
        If Option_ImpressionDetails = 1 Then
            Chemin_Fichier_Impression = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail.txt"
        ElseIf Option_ImpressionSynthese = 1 Then
            Chemin_Fichier_Impression = PATHTEMP & "\Donnees_Resultats\Note_Calc.txt"
        ElseIf Option_ImpressionResultats = 1 Then
            Chemin_Fichier_Impression = PATHTEMP & "\Donnees_Resultats\Resultats_Simple.txt"
        Else
            Chemin_Fichier_Impression = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail.txt"
        End If


        ' File.OpenText throws if the chosen file does not exist. The Using block closes the
        ' reader on every exit, including exceptions raised while formatting. Text is appended to
        ' whatever rtbDoc already holds, and nothing here clears it.
        Using objReader As StreamReader = File.OpenText(Chemin_Fichier_Impression)
        StrInput = objReader.ReadLine()

        ' Lines outside a recognized marker block are read and discarded, so only block contents
        ' reach rtbDoc.
        While (Not StrInput Is Nothing)

            If StrInput = "I_Carac_energ" Then
                ' A marker line both opens and closes its block. The inner loop copies lines until
                ' the same text appears again, and it stops at end of file if the closing marker
                ' is missing. This block and the next two put a tab before each copied line.
                Do
                    StrInput = objReader.ReadLine()
                    If StrInput Is Nothing Then Exit Do
                    If StrInput <> "I_Carac_energ" Then rtbDoc.Text &= vbTab & StrInput & vbCrLf
                Loop While StrInput <> "I_Carac_energ"
            ElseIf StrInput = "Mod_Carac_lum" Then

                Do
                    StrInput = objReader.ReadLine()
                    If StrInput Is Nothing Then Exit Do
                    If StrInput <> "Mod_Carac_lum" Then rtbDoc.Text &= vbTab & StrInput & vbCrLf
                Loop While StrInput <> "Mod_Carac_lum"

            ElseIf StrInput = "Mod_Fs_Vit" Then
                Do
                    StrInput = objReader.ReadLine()
                    If StrInput Is Nothing Then Exit Do
                    If StrInput <> "Mod_Fs_Vit" Then rtbDoc.Text &= vbTab & StrInput & vbCrLf
                Loop While StrInput <> "Mod_Fs_Vit"
            ElseIf StrInput = "Mod_Fs_Baie" Then


                ' In this block only the two kinds of solar factor table are written. A line that
                ' String_comparation matches against Array_FacteurSolairedeBaie or
                ' Array_FacteurSolairedeBaie1 starts a table, and any other line is dropped.
                Do
                    StrInput = objReader.ReadLine()
                    If StrInput Is Nothing Then Exit Do

                    If StrInput <> "Mod_Fs_Baie" Then
                        If String_comparation(Array_FacteurSolairedeBaie, StrInput) = True Then

                            ' The header line is the first cell of a 20-value table: 4 rows of 3
                            ' values, then 4 rows of 2, with each value on its own line in the
                            ' file and two tabs between values in a row. After the loops StrInput
                            ' holds the line after the table. The loop test checks it for the
                            ' closing marker; if it is not the marker, the next pass reads past it
                            ' without writing it.
                            For j = 0 To 3
                                For i = 0 To 2
                                    If i = 2 Then
                                        rtbDoc.Text &= StrInput & vbCrLf
                                    Else
                                        rtbDoc.Text &= StrInput & vbTab & vbTab
                                    End If
                                    StrInput = objReader.ReadLine()
                                Next
                            Next
                            For j = 4 To 7
                                For i = 0 To 1
                                    If i = 1 Then
                                        rtbDoc.Text &= StrInput & vbCrLf
                                    Else
                                        rtbDoc.Text &= StrInput & vbTab & vbTab
                                    End If
                                    StrInput = objReader.ReadLine()
                                Next


                            Next

                        ElseIf String_comparation(Array_FacteurSolairedeBaie1, StrInput) = True Then
                            ' This table has the same 4×3 then 4×2 shape as the one above, but its
                            ' cells are separated by a single tab.
                            For j = 0 To 3
                                For i = 0 To 2

                                    If i = 2 Then
                                        rtbDoc.Text &= StrInput & vbCrLf
                                    Else


                                        rtbDoc.Text &= StrInput & vbTab
                                    End If
                                    StrInput = objReader.ReadLine()
                                Next
                            Next
                            For j = 4 To 7
                                For i = 0 To 1

                                    If i = 1 Then
                                        rtbDoc.Text &= StrInput & vbCrLf
                                    Else


                                        rtbDoc.Text &= StrInput & vbTab
                                    End If
                                    StrInput = objReader.ReadLine()
                                Next


                            Next
                        End If
                    End If
                Loop While StrInput <> "Mod_Fs_Baie"
            ElseIf StrInput = "Mod_Coeff_U" Then
                ' This block is copied like the first three, but without the leading tab.
                Do
                    StrInput = objReader.ReadLine()
                    If StrInput Is Nothing Then Exit Do
                    If StrInput <> "Mod_Coeff_U" Then rtbDoc.Text &= StrInput & vbCrLf
                Loop While StrInput <> "Mod_Coeff_U"
            ElseIf StrInput = "Mod_Casse_Therm" Then

                Do
                    StrInput = objReader.ReadLine()
                    If StrInput Is Nothing Then Exit Do
                    ' As in the solar factor block, lines that do not start a table are dropped.
                    If StrInput <> "Mod_Casse_Therm" Then

                        ' cboNbVerre.Text is compared and used as a number through implicit
                        ' conversion, so non-numeric text raises InvalidCastException. With fewer
                        ' than four panes, Test_Temp1 counts temperature headers. The first,
                        ' second and third take their row counts from Resultats_CasseThermique1, 2
                        ' and 3, and a fourth or later header is dropped with no table read.
                        If String_comparation(Array_Temperatures, StrInput) = True And FrmPrincipale.cboNbVerre.Text < 4 Then
                            Test_Temp1 += 1

                            If Test_Temp1 = 1 Then
                                ' Each row has 6 values, and the grid's RowCount minus 2 gives the
                                ' number of rows. For example, RowCount 5 reads 3 rows, which is
                                ' 18 lines with the header as the first cell.
                                For j = 1 To FrmPrincipale.Resultats_CasseThermique1.RowCount - 2
                                    For i = 0 To 5
                                        If i = 5 Then
                                            rtbDoc.Text &= StrInput & vbCrLf
                                        Else
                                            rtbDoc.Text &= StrInput & vbTab
                                        End If
                                        StrInput = objReader.ReadLine()
                                    Next
                                Next
                                ' One extra line follows the first table only when there is a
                                ' single pane. With 2 or 3 panes, reading goes straight on to the
                                ' next table.
                                If FrmPrincipale.cboNbVerre.Text = 1 Then
                                    For j = 0 To FrmPrincipale.cboNbVerre.Text - 1
                                        rtbDoc.Text &= StrInput & vbCrLf
                                        StrInput = objReader.ReadLine()
                                    Next
                                End If

                            ElseIf Test_Temp1 = 2 Then

                                For j = 1 To FrmPrincipale.Resultats_CasseThermique2.RowCount - 2
                                    For i = 0 To 5
                                        If i = 5 Then
                                            rtbDoc.Text &= StrInput & vbCrLf
                                        Else
                                            rtbDoc.Text &= StrInput & vbTab
                                        End If
                                        StrInput = objReader.ReadLine()
                                    Next
                                Next
                                If FrmPrincipale.cboNbVerre.Text = 2 Then

                                    For j = 0 To FrmPrincipale.cboNbVerre.Text - 1
                                        ' Each extra line is a line of its own, as with one pane.
                                        rtbDoc.Text &= StrInput & vbCrLf
                                        StrInput = objReader.ReadLine()
                                    Next
                                End If

                            ElseIf Test_Temp1 = 3 Then
                                For j = 1 To FrmPrincipale.Resultats_CasseThermique3.RowCount - 2
                                    For i = 0 To 5
                                        If i = 5 Then
                                            rtbDoc.Text &= StrInput & vbCrLf
                                        Else
                                            rtbDoc.Text &= StrInput & vbTab
                                        End If
                                        StrInput = objReader.ReadLine()
                                    Next
                                Next
                                ' After the third table, one line per pane follows. For example, 3
                                ' panes give 3 extra lines.
                                For j = 0 To FrmPrincipale.cboNbVerre.Text - 1
                                    rtbDoc.Text &= StrInput & vbCrLf
                                    StrInput = objReader.ReadLine()
                                Next

                            End If

                        ElseIf String_comparation(Array_Temperatures, StrInput) = True And FrmPrincipale.cboNbVerre.Text = 4 Then
                            ' With four panes j starts at 0, so the table has RowCount − 1 rows of
                            ' 5 values, followed by exactly 4 single lines. No counter is involved
                            ' here, so every four-pane header triggers this.
                            For j = 0 To FrmPrincipale.Resultats_CasseThermique4.RowCount - 2
                                For i = 0 To 4
                                    If i = 4 Then
                                        rtbDoc.Text &= StrInput & vbCrLf
                                    Else
                                        rtbDoc.Text &= StrInput & vbTab
                                    End If
                                    StrInput = objReader.ReadLine()
                                Next
                            Next
                            For j = 0 To 3
                                rtbDoc.Text &= StrInput & vbCrLf
                                StrInput = objReader.ReadLine()
                            Next
                        ElseIf String_comparation(Array_DTU39P3, StrInput) = True Then

                            ' Row_Counter numbers the Array_DTU39P3 headers. The first two each
                            ' start a table of 16 rows by 2 values, which is 32 lines, and later
                            ' ones are dropped. This test comes after the temperature tests, so a
                            ' line matching both arrays is read as a temperature table.
                            Row_Counter += 1

                            If Row_Counter = 1 Then
                                For j = 0 To 15
                                    For i = 0 To 1
                                        If i = 1 Then
                                            rtbDoc.Text &= StrInput & vbCrLf
                                        Else
                                            rtbDoc.Text &= StrInput & vbTab
                                        End If
                                        StrInput = objReader.ReadLine()
                                    Next
                                Next

                            ElseIf Row_Counter = 2 Then
                                For j = 0 To 15
                                    For i = 0 To 1
                                        If i = 1 Then
                                            rtbDoc.Text &= StrInput & vbCrLf
                                        Else
                                            rtbDoc.Text &= StrInput & vbTab
                                        End If
                                        StrInput = objReader.ReadLine()
                                    Next
                                Next

                            Else

                            End If
                        End If
                    End If
                Loop While StrInput <> "Mod_Casse_Therm"
            ElseIf StrInput = "Mod_Tmax" Then
                Do
                    StrInput = objReader.ReadLine()
                    If StrInput Is Nothing Then Exit Do

                    If StrInput <> "Mod_Tmax" Then

                        ' A line equal to the header text of column 1 of Resultats_Temperature is
                        ' taken as the header row. It reads ColumnCount − 1 lines, one per column
                        ' after the first, and writes them as one output line that starts with two
                        ' tabs.
                        If FrmPrincipale.Resultats_Temperature.Columns(1).HeaderText = StrInput Then
                            For i = 1 To FrmPrincipale.Resultats_Temperature.ColumnCount - 1
                                If i = FrmPrincipale.Resultats_Temperature.ColumnCount - 1 Then
                                    rtbDoc.Text &= StrInput & vbCrLf
                                ElseIf i = 1 Then
                                    rtbDoc.Text &= vbTab & vbTab & StrInput
                                Else
                                    rtbDoc.Text &= vbTab & StrInput
                                End If
                                StrInput = objReader.ReadLine()
                            Next

                        ElseIf String_comparation(Array_Temperatures, StrInput) = True Then
                            ' The temperature table has RowCount − 2 rows of ColumnCount values.
                            ' In row 5, the second value gets an extra tab in front.
                            For j = 1 To FrmPrincipale.Resultats_Temperature.RowCount - 2
                                For i = 0 To FrmPrincipale.Resultats_Temperature.ColumnCount - 1
                                    If i = FrmPrincipale.Resultats_Temperature.ColumnCount - 1 Then
                                        rtbDoc.Text &= StrInput & vbCrLf
                                    ElseIf j = 5 And i = 1 Then
                                        rtbDoc.Text &= vbTab & StrInput & vbTab
                                    Else
                                        rtbDoc.Text &= StrInput & vbTab
                                    End If
                                    StrInput = objReader.ReadLine()
                                Next
                            Next
                            ' And binds tighter than Or, so this is true when cboGaz00 or cboGaz02
                            ' shows TradText162 whatever the pane count, or when cboGaz01 does
                            ' with at most four panes. When true, panes + 1 lines follow the
                            ' table, so 2 panes give 3 lines. Otherwise one line per pane follows.
                            If FrmPrincipale.cboNbVerre.Text <= 4 And FrmPrincipale.cboGaz01.Text = TradText162 Or _
                            FrmPrincipale.cboGaz00.Text = TradText162 Or FrmPrincipale.cboGaz02.Text = TradText162 Then
                                For i = 0 To CDbl(FrmPrincipale.cboNbVerre.Text)

                                    rtbDoc.Text &= StrInput & vbCrLf
                                    StrInput = objReader.ReadLine()
                                Next
                            Else

                                For i = 0 To FrmPrincipale.cboNbVerre.Text - 1

                                    rtbDoc.Text &= StrInput & vbCrLf
                                    StrInput = objReader.ReadLine()
                                Next
                            End If


                            ' An optional nested block may follow, marked by its own line and
                            ' copied line by line. When it ends, StrInput holds that marker, which
                            ' is not Mod_Tmax, so the outer loop keeps reading.
                            If StrInput = "Existance_chassis_coul" Then

                                Do
                                    StrInput = objReader.ReadLine()
                                    If StrInput Is Nothing Then Exit Do
                                    If StrInput <> "Existance_chassis_coul" Then rtbDoc.Text &= StrInput & vbCrLf
                                Loop While StrInput <> "Existance_chassis_coul"

                            Else

                            End If
                        End If
                    End If
                Loop While StrInput <> "Mod_Tmax"
            ElseIf StrInput = "Mod_Joint_scellmt" Then
                Do
                    StrInput = objReader.ReadLine()
                    If StrInput Is Nothing Then Exit Do


                    If StrInput <> "Mod_Joint_scellmt" Then

                        ' The header lines of the two Data_Jointdescellement grids are checked in
                        ' this order. If both grids have the same column 1 header, only the first
                        ' branch runs. Each header value is written on its own line.
                        If FrmPrincipale.Data_Jointdescellement.Columns(1).HeaderText = StrInput Then
                            For i = 1 To FrmPrincipale.Data_Jointdescellement.ColumnCount - 1

                                rtbDoc.Text &= StrInput & vbCrLf
                                StrInput = objReader.ReadLine()
                            Next

                        ElseIf FrmPrincipale.Data_Jointdescellement1.Columns(1).HeaderText = StrInput Then
                            For i = 1 To FrmPrincipale.Data_Jointdescellement1.ColumnCount - 1

                                rtbDoc.Text &= StrInput & vbCrLf
                                StrInput = objReader.ReadLine()
                            Next


                        ElseIf String_comparation(Array_Temperatures, StrInput) = True Then

                            ' Row_Counter1 numbers the temperature headers in this block. The
                            ' first reads a table shaped by Data_Jointdescellement, the second one
                            ' shaped by Data_Jointdescellement1 plus trailing lines, and any later
                            ' header is dropped.
                            Row_Counter1 += 1

                            If Row_Counter1 = 1 Then
                                For j = 1 To FrmPrincipale.Data_Jointdescellement.RowCount - 2
                                    For i = 0 To FrmPrincipale.Data_Jointdescellement.ColumnCount - 1
                                        If i = FrmPrincipale.Data_Jointdescellement.ColumnCount - 1 Then
                                            rtbDoc.Text &= StrInput & vbCrLf
                                        Else
                                            rtbDoc.Text &= StrInput & vbTab
                                        End If
                                        StrInput = objReader.ReadLine()
                                    Next
                                Next

                            ElseIf Row_Counter1 = 2 Then
                                For j = 1 To FrmPrincipale.Data_Jointdescellement1.RowCount - 2
                                    For i = 0 To FrmPrincipale.Data_Jointdescellement1.ColumnCount - 1
                                        If i = FrmPrincipale.Data_Jointdescellement1.ColumnCount - 1 Then
                                            rtbDoc.Text &= StrInput & vbCrLf
                                        Else
                                            rtbDoc.Text &= StrInput & vbTab
                                        End If
                                        StrInput = objReader.ReadLine()
                                    Next
                                Next
                                ' After the second table, 4 × panes − 1 single lines follow. For
                                ' example, 2 panes give 7 lines.
                                For j = 1 To 4 * FrmPrincipale.cboNbVerre.Text - 1
                                    rtbDoc.Text &= StrInput & vbCrLf
                                    StrInput = objReader.ReadLine()

                                Next

                            End If
                        End If
                    End If

                Loop While StrInput <> "Mod_Joint_scellmt"
            ElseIf StrInput = "Mod_Joint_Scellm_Collage_VEC" Then

                ' This block and the last one are copied line by line without a leading tab.
                Do
                    StrInput = objReader.ReadLine()
                    If StrInput Is Nothing Then Exit Do
                    If StrInput <> "Mod_Joint_Scellm_Collage_VEC" Then rtbDoc.Text &= StrInput & vbCrLf
                Loop While StrInput <> "Mod_Joint_Scellm_Collage_VEC"

            ElseIf StrInput = "Mod_Contr_Fleche" Then


                Do
                    StrInput = objReader.ReadLine()
                    If StrInput Is Nothing Then Exit Do
                    If StrInput <> "Mod_Contr_Fleche" Then rtbDoc.Text &= StrInput & vbCrLf
                Loop While StrInput <> "Mod_Contr_Fleche"

            End If

            ' This reads the line after a block's closing marker, or the next line when the
            ' current one was not a marker. Nothing here ends the scan.
            StrInput = objReader.ReadLine()
        End While
        End Using
    End Sub
End Class
