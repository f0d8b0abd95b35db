' Fills the control's rtbDoc text box with a report text file chosen by print options stored in an
' INI file, and copies part of that report into grids on frmPrincipale. The one method reads the
' report line by line. Only lines between a pair of identical marker lines, such as Mod_Tmax or
' Mod_Coeff_U, are used, and every other line is skipped. Inside several sections, a line accepted
' by String_comparation or equal to a grid column header starts a block. That block's length in
' lines comes from the row and column counts of a grid on frmPrincipale or from the glazing count
' in cboNbVerre, so the text file and those grids must agree in size. Counters declared once per
' call record how many times each kind of block has been met, and that rank selects which grid's
' size applies.
Imports System.Diagnostics.Debug
Imports System.IO

Partial Public Class UserControl1
    Inherits System.Windows.Forms.UserControl


    '///Fonction permettant de lire le fichier text et d'afficher son contenu dans  richtextbox 
    Public Sub Read_Text_ID232344444444444444()

        ' Loop counters reused by every fixed-size block below. Each For statement resets them, so
        ' no value carries from one block to the next.
        Dim Caractere, Caractere1 As Short
        Dim sMand As String = 0
        Dim sKeys As String = 0

        ' These counters are declared once per call and never reset, so each one counts matches
        ' across every section with the same marker in the file. The rank a counter reaches
        ' decides which grid's size, and which extra lines, apply to the block that starts at that
        ' match.
        Dim Indice_mod_Joint_scellement As Short = 0
        Dim Indice_Contr_Fleche_Valeurs As Short = 0
        Dim Indice_mod_Joint_Scellm_Collage_VEC As Short = 0
        Dim Indice_Mod_Casse_Therm As Short = 0
        Dim Indice_Mod_Tmax As Short = 0

        Dim Indice_I_Carac_energ As Short = 0
        Dim Indice_Mod_Carac_lum As Short = 0
        Dim Indice_Mod_Fs_Vit As Short = 0
        Dim Indice_DTU39P3 As Short = 0
        Dim Indice_Contr_Fleche As Short = 0
        Dim Caractere2 As Short = 0


        '////Lecture et transfert des options d'impressions 

        ReadWriteINI.mName = "Coordonnees.INI"
        ' ReadWriteINI is driven through shared fields. mPath and mName are joined into the path
        ' passed to INIRead1, and only mKey changes between the three reads, so all three options
        ' come from the same section of the same file.
        ReadWriteINI.mPath = PATHTEMP & "\Init"
        ReadWriteINI.mSection = "CLIENT"
        ReadWriteINI.mKey = "ImpressionDetails"
        Option_ImpressionDetails = ReadWriteINI.INIRead1(ReadWriteINI.mPath & "\" & ReadWriteINI.mName, ReadWriteINI.mSection, ReadWriteINI.mKey, 0)
        ReadWriteINI.mKey = "ImpressionSynthese"
        Option_ImpressionSynthese = ReadWriteINI.INIRead1(ReadWriteINI.mPath & "\" & ReadWriteINI.mName, ReadWriteINI.mSection, ReadWriteINI.mKey, 0)
        ReadWriteINI.mKey = "ImpressionResultats"
        Option_ImpressionResultats = ReadWriteINI.INIRead1(ReadWriteINI.mPath & "\" & ReadWriteINI.mName, ReadWriteINI.mSection, ReadWriteINI.mKey, 0)


        '//// Impression par defaut 
        '//// Si Apercu cocher "Détails

        Dim Bufferfichier As String
        ' The first option equal to 1 wins, in the order details, summary, simple results. For
        ' example, Details 0, Synthese 1 and Resultats 1 opens Note_Calc.txt. When none equals 1,
        ' the detail file is opened, the same file as the first branch.
        If Option_ImpressionDetails = 1 Then
            Bufferfichier = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail.txt"
        ElseIf Option_ImpressionSynthese = 1 Then
            Bufferfichier = PATHTEMP & "\Donnees_Resultats\Note_Calc.txt"
        ElseIf Option_ImpressionResultats = 1 Then
            Bufferfichier = PATHTEMP & "\Donnees_Resultats\Resultats_Simple.txt"
        Else
            Bufferfichier = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail.txt"
        End If

        Dim fs As System.IO.StreamReader
        ' The file is opened before the Try, so if OpenText throws, for example on a missing file,
        ' the exception leaves the method and Finally never calls Close on an unassigned reader.
        fs = System.IO.File.OpenText(Bufferfichier)
        Try

        Dim sContenu As String
        ' sContenu always holds the line under examination. ReadLine returns Nothing at end of
        ' file, which ends the outer loop.
        sContenu = fs.ReadLine()

        ' Outside a section, a line is only compared with the section markers. A line that matches
        ' none is replaced by the read at the bottom of the loop and is never shown.
        Do While Not sContenu Is Nothing

            ' Each section runs from a marker line to the next line equal to that same marker.
            ' Every section below appends to rtbDoc, except Mod_Contr_Fleche, which writes into
            ' grids instead.
            If sContenu = "I_Carac_energ" Then
                Do
                    sContenu = fs.ReadLine()
                    If sContenu Is Nothing Then Exit Do
                    ' The closing marker itself is not appended. Each opening marker is
                    ' followed later by the same line, which closes the section; the end of
                    ' the file ends it too.
                    If sContenu <> "I_Carac_energ" Then
                        ' This counter is never reset, so a second I_Carac_energ section continues
                        ' the numbering where the first stopped. All branches append the same
                        ' text, so every line inside the section is shown in order whatever its
                        ' number.
                        Indice_I_Carac_energ += 1
                        If Indice_I_Carac_energ = 1 Or Indice_I_Carac_energ = 2 Then
                            rtbDoc.Text += sContenu & vbCrLf
                        ElseIf Indice_I_Carac_energ = 3 Then
                            rtbDoc.Text += sContenu & vbCrLf
                        ElseIf Indice_I_Carac_energ = 4 Or Indice_I_Carac_energ = 5 Or Indice_I_Carac_energ = 6 Then
                            rtbDoc.Text += sContenu & vbCrLf
                        Else
                            rtbDoc.Text += sContenu & vbCrLf
                        End If
                    End If
                Loop Until sContenu = "I_Carac_energ"

            ElseIf sContenu = "Mod_Carac_lum" Then
                ' Same marker-to-marker pattern as I_Carac_energ. The three branches append
                ' identically, so the counter does not change what is shown.
                Do
                    sContenu = fs.ReadLine()
                    If sContenu Is Nothing Then Exit Do
                    If sContenu <> "Mod_Carac_lum" Then
                        Indice_Mod_Carac_lum += 1
                        If Indice_Mod_Carac_lum = 1 Or Indice_Mod_Carac_lum = 2 Then
                            rtbDoc.Text += sContenu & vbCrLf
                        ElseIf Indice_Mod_Carac_lum = 3 Then
                            rtbDoc.Text += sContenu & vbCrLf
                        Else
                            rtbDoc.Text += sContenu & vbCrLf
                        End If
                    End If
                Loop Until sContenu = "Mod_Carac_lum"

            ElseIf sContenu = "Mod_Fs_Vit" Then
                ' The counter only separates the first line from the rest, and both branches
                ' append the same way.
                Do
                    sContenu = fs.ReadLine()
                    If sContenu Is Nothing Then Exit Do
                    If sContenu <> "Mod_Fs_Vit" Then
                        Indice_Mod_Fs_Vit += 1
                        If Indice_Mod_Fs_Vit = 1 Then
                            rtbDoc.Text += sContenu & vbCrLf
                        Else
                            rtbDoc.Text += sContenu & vbCrLf
                        End If
                    End If
                Loop Until sContenu = "Mod_Fs_Vit"

            ElseIf sContenu = "Mod_Fs_Baie" Then
                ' Lines here are shown only when String_comparation returns True for one of the
                ' two arrays. That line and the lines after it are then copied as one block, and
                ' any other line is skipped.
                Do
                    sContenu = fs.ReadLine()
                    If sContenu Is Nothing Then Exit Do
                    If sContenu <> "Mod_Fs_Baie" Then
                        If String_comparation(Array_FacteurSolairedeBaie, sContenu) = True Then
                            ' Four groups of three lines, then four groups of two, give 12 + 8 =
                            ' 20 lines appended, starting with the matched line. Afterwards
                            ' sContenu holds the 21st line. The Loop Until test only checks that
                            ' line against the closing marker, and if it is not the marker, the
                            ' read at the top of the loop replaces it without showing it.
                            For Caractere1 = 0 To 3
                                For Caractere = 0 To 2
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            Next
                            For Caractere1 = 4 To 7
                                For Caractere = 0 To 1
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            Next
                        ElseIf String_comparation(Array_FacteurSolairedeBaie1, sContenu) = True Then
                            ' The second array leads to the same 20-line block as the first.
                            For Caractere1 = 0 To 3
                                For Caractere = 0 To 2
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            Next
                            For Caractere1 = 4 To 7
                                For Caractere = 0 To 1
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            Next
                        End If
                    End If
                Loop Until sContenu = "Mod_Fs_Baie"

            ElseIf sContenu = "Mod_Coeff_U" Then
                ' Every line up to the closing marker is appended unchanged.
                Do
                    sContenu = fs.ReadLine()
                    If sContenu Is Nothing Then Exit Do
                    If sContenu <> "Mod_Coeff_U" Then
                        rtbDoc.Text += sContenu & vbCrLf
                    End If
                Loop Until sContenu = "Mod_Coeff_U"

            ElseIf sContenu = "Mod_Casse_Therm" Then
                Do
                    sContenu = fs.ReadLine()
                    If sContenu Is Nothing Then Exit Do
                    If sContenu <> "Mod_Casse_Therm" Then
                        ' cboNbVerre.Text is a String compared with a number, so Visual Basic
                        ' converts it to Double at run time, and text that is not numeric raises
                        ' an exception. And does not short-circuit, so the conversion happens even
                        ' for lines that String_comparation rejects.
                        If String_comparation(Array_Temperatures, sContenu) = True And frmPrincipale.cboNbVerre.Text < 4 Then
                            ' Below four glazings, the first, second and third temperature blocks
                            ' take their sizes from Resultats_CasseThermique1, 2 and 3. A fourth
                            ' or later match only raises the counter and copies nothing.
                            Indice_Mod_Casse_Therm += 1
                            If Indice_Mod_Casse_Therm = 1 Then
                                ' Rows 1 to RowCount - 2 give RowCount - 2 groups of six lines.
                                ' With RowCount 5, that is 3 × 6 = 18 lines.
                                For Caractere1 = 1 To frmPrincipale.Resultats_CasseThermique1.RowCount - 2
                                    For Caractere = 0 To 5
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                                ' A trailer follows only the block whose rank equals the glazing
                                ' count: one line after the first block when cboNbVerre is 1, and
                                ' two lines after the second block when it is 2.
                                If frmPrincipale.cboNbVerre.Text = 1 Then
                                    For Caractere1 = 0 To frmPrincipale.cboNbVerre.Text - 1
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                End If
                            ElseIf Indice_Mod_Casse_Therm = 2 Then
                                For Caractere1 = 1 To frmPrincipale.Resultats_CasseThermique2.RowCount - 2
                                    For Caractere = 0 To 5
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                                If frmPrincipale.cboNbVerre.Text = 2 Then
                                    For Caractere1 = 0 To frmPrincipale.cboNbVerre.Text - 1
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                End If
                            ElseIf Indice_Mod_Casse_Therm = 3 Then
                                For Caractere1 = 1 To frmPrincipale.Resultats_CasseThermique3.RowCount - 2
                                    For Caractere = 0 To 5
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                                ' After the third block, cboNbVerre lines are copied with no
                                ' condition.
                                For Caractere1 = 0 To frmPrincipale.cboNbVerre.Text - 1
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            End If
                        ElseIf String_comparation(Array_Temperatures, sContenu) = True And frmPrincipale.cboNbVerre.Text = 4 Then
                            ' With four glazings there is no rank counter. Each match copies
                            ' RowCount - 1 groups of five lines (rows 0 to RowCount - 2) sized on
                            ' Resultats_CasseThermique4, then four more lines. For RowCount 4,
                            ' that is 3 × 5 + 4 = 19 lines.
                            For Caractere1 = 0 To frmPrincipale.Resultats_CasseThermique4.RowCount - 2
                                For Caractere = 0 To 4
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            Next
                            For Caractere1 = 0 To 3
                                rtbDoc.Text += sContenu & vbCrLf
                                sContenu = fs.ReadLine()
                            Next
                        ElseIf String_comparation(Array_DTU39P3, sContenu) = True Then
                            ' The first two matches each copy 16 pairs, which is 32 lines. A third
                            ' match raises the counter but copies nothing.
                            Indice_DTU39P3 += 1
                            If Indice_DTU39P3 = 1 Then
                                For Caractere1 = 0 To 15
                                    For Caractere = 0 To 1
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                            ElseIf Indice_DTU39P3 = 2 Then
                                For Caractere1 = 0 To 15
                                    For Caractere = 0 To 1
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                            Else

                            End If
                        End If
                    End If
                Loop Until sContenu = "Mod_Casse_Therm"

            ElseIf sContenu = "Mod_Tmax" Then
                Do
                    sContenu = fs.ReadLine()
                    If sContenu Is Nothing Then Exit Do
                    If sContenu <> "Mod_Tmax" Then
                        ' A line equal to the column 1 header of Resultats_Temperature starts the
                        ' header row. Columns 1 to ColumnCount - 1 give ColumnCount - 1 lines,
                        ' which is the grid without its column 0.
                        If frmPrincipale.Resultats_Temperature.Columns(1).HeaderText = sContenu Then
                            For Caractere = 1 To frmPrincipale.Resultats_Temperature.ColumnCount - 1
                                rtbDoc.Text += sContenu & vbCrLf
                                sContenu = fs.ReadLine()
                            Next
                        ElseIf String_comparation(Array_Temperatures, sContenu) = True Then
                            ' Data rows give RowCount - 2 rows of ColumnCount lines each. With
                            ' RowCount 6 and ColumnCount 4, that is 4 × 4 = 16 lines.
                            For Caractere1 = 1 To frmPrincipale.Resultats_Temperature.RowCount - 2
                                For Caractere = 0 To frmPrincipale.Resultats_Temperature.ColumnCount - 1
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            Next

                            ' And binds tighter than Or, so this reads as (cboNbVerre <= 4 And
                            ' cboGaz01 = TradText162) Or cboGaz00 = TradText162 Or cboGaz02 =
                            ' TradText162. Either of the last two comparisons alone makes it true,
                            ' whatever the glazing count.
                            If frmPrincipale.cboNbVerre.Text <= 4 And frmPrincipale.cboGaz01.Text = TradText162 Or frmPrincipale.cboGaz00.Text = TradText162 Or frmPrincipale.cboGaz02.Text = TradText162 Then
                                ' 0 To cboNbVerre is inclusive, so one line more than the glazing
                                ' count is copied. With 2 glazings, that is 3 lines here against 2
                                ' in the Else branch.
                                For Caractere1 = 0 To CDbl(frmPrincipale.cboNbVerre.Text)
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            Else
                                For Caractere1 = 0 To frmPrincipale.cboNbVerre.Text - 1
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            End If


                            ' The line left after the block is tested here for a nested section.
                            ' If present, everything up to its closing marker is appended, the
                            ' marker stays in sContenu, and the Mod_Tmax loop goes on. If absent,
                            ' that leftover line is replaced by the next read without being shown.
                            If sContenu = "Existance_chassis_coul" Then
                                Do
                                    sContenu = fs.ReadLine()
                                    If sContenu Is Nothing Then Exit Do
                                    If sContenu <> "Existance_chassis_coul" Then
                                        rtbDoc.Text += sContenu & vbCrLf
                                    End If
                                Loop Until sContenu = "Existance_chassis_coul"
                            Else
                            End If
                        End If
                    End If
                Loop Until sContenu = "Mod_Tmax"

            ElseIf sContenu = "Mod_Joint_scellmt" Then
                Do
                    sContenu = fs.ReadLine()
                    If sContenu Is Nothing Then Exit Do
                    If sContenu <> "Mod_Joint_scellmt" Then
                        ' The header tests run before the temperature test, so a line equal to
                        ' either grid's column 1 header is treated as a header row even if
                        ' String_comparation would also accept it. Each header row copies
                        ' ColumnCount - 1 lines.
                        If frmPrincipale.Data_Jointdescellement.Columns(1).HeaderText = sContenu Then
                            For Caractere = 1 To frmPrincipale.Data_Jointdescellement.ColumnCount - 1
                                rtbDoc.Text += sContenu & vbCrLf
                                sContenu = fs.ReadLine()
                            Next
                        ElseIf frmPrincipale.Data_Jointdescellement1.Columns(1).HeaderText = sContenu Then
                            For Caractere = 1 To frmPrincipale.Data_Jointdescellement1.ColumnCount - 1
                                rtbDoc.Text += sContenu & vbCrLf
                                sContenu = fs.ReadLine()
                            Next
                        ElseIf String_comparation(Array_Temperatures, sContenu) = True Then
                            ' The first temperature block is sized on Data_Jointdescellement and
                            ' the second on Data_Jointdescellement1. Any later match only raises
                            ' the counter.
                            Indice_mod_Joint_scellement += 1
                            If Indice_mod_Joint_scellement = 1 Then
                                For Caractere1 = 1 To frmPrincipale.Data_Jointdescellement.RowCount - 2
                                    For Caractere = 0 To frmPrincipale.Data_Jointdescellement.ColumnCount - 1
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                            ElseIf Indice_mod_Joint_scellement = 2 Then
                                For Caractere1 = 1 To frmPrincipale.Data_Jointdescellement1.RowCount - 2
                                    For Caractere = 0 To frmPrincipale.Data_Jointdescellement1.ColumnCount - 1
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                                ' After the second block, 4 × cboNbVerre - 1 more lines are
                                ' copied. With 3 glazings, 1 To 11 gives 11 lines.
                                For Caractere1 = 1 To 4 * frmPrincipale.cboNbVerre.Text - 1
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            End If
                        End If
                    End If
                Loop Until sContenu = "Mod_Joint_scellmt"

            ElseIf sContenu = "Mod_Joint_Scellm_Collage_VEC" Then
                Do
                    sContenu = fs.ReadLine()
                    If sContenu Is Nothing Then Exit Do
                    If sContenu <> "Mod_Joint_Scellm_Collage_VEC" Then
                        ' Only the column 1 header of VEC10 is tested here. A line equal to a
                        ' header of another collage grid goes on to the temperature test.
                        If frmPrincipale.Data_JointdescellementCollageVEC10.Columns(1).HeaderText = sContenu Then
                            For Caractere = 1 To frmPrincipale.Data_JointdescellementCollageVEC10.ColumnCount - 1
                                rtbDoc.Text += sContenu & vbCrLf
                                sContenu = fs.ReadLine()
                            Next
                        ElseIf String_comparation(Array_Temperatures, sContenu) = True Then
                            ' The rank of the temperature block picks the grid. Ranks 1, 2, 4 and
                            ' 6 copy full rows sized on VEC10, VEC11, VEC21 and VEC31. Ranks 3, 5
                            ' and 7 copy three lines per row of VEC12, VEC22 and VEC32, followed
                            ' by nine more lines. An eighth match copies nothing.
                            Indice_mod_Joint_Scellm_Collage_VEC += 1
                            If Indice_mod_Joint_Scellm_Collage_VEC = 1 Then
                                ' Rows 1 to RowCount - 2 here, and rows 0 to RowCount - 3 below,
                                ' both run RowCount - 2 times. With RowCount 5 and ColumnCount 3,
                                ' that is 3 × 3 = 9 lines.
                                For Caractere1 = 1 To frmPrincipale.Data_JointdescellementCollageVEC10.RowCount - 2
                                    For Caractere = 0 To frmPrincipale.Data_JointdescellementCollageVEC10.ColumnCount - 1
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                            ElseIf Indice_mod_Joint_Scellm_Collage_VEC = 2 Then
                                For Caractere1 = 0 To frmPrincipale.Data_JointdescellementCollageVEC11.RowCount - 3
                                    For Caractere = 0 To frmPrincipale.Data_JointdescellementCollageVEC11.ColumnCount - 1
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                            ElseIf Indice_mod_Joint_Scellm_Collage_VEC = 3 Then
                                For Caractere1 = 0 To frmPrincipale.Data_JointdescellementCollageVEC12.RowCount - 3
                                    For Caractere = 0 To 2
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                                ' The fixed trailer 0 To 8 is nine lines, appended after the
                                ' three-line rows.
                                For Caractere1 = 0 To 8
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            ElseIf Indice_mod_Joint_Scellm_Collage_VEC = 4 Then
                                For Caractere1 = 0 To frmPrincipale.Data_JointdescellementCollageVEC21.RowCount - 3
                                    For Caractere = 0 To frmPrincipale.Data_JointdescellementCollageVEC21.ColumnCount - 1
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                            ElseIf Indice_mod_Joint_Scellm_Collage_VEC = 5 Then
                                For Caractere1 = 0 To frmPrincipale.Data_JointdescellementCollageVEC22.RowCount - 3
                                    For Caractere = 0 To 2
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                                For Caractere1 = 0 To 8
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            ElseIf Indice_mod_Joint_Scellm_Collage_VEC = 6 Then
                                For Caractere1 = 0 To frmPrincipale.Data_JointdescellementCollageVEC31.RowCount - 3
                                    For Caractere = 0 To frmPrincipale.Data_JointdescellementCollageVEC31.ColumnCount - 1
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                            ElseIf Indice_mod_Joint_Scellm_Collage_VEC = 7 Then
                                For Caractere1 = 0 To frmPrincipale.Data_JointdescellementCollageVEC32.RowCount - 3
                                    For Caractere = 0 To 2
                                        rtbDoc.Text += sContenu & vbCrLf
                                        sContenu = fs.ReadLine()
                                    Next
                                Next
                                For Caractere1 = 0 To 8
                                    rtbDoc.Text += sContenu & vbCrLf
                                    sContenu = fs.ReadLine()
                                Next
                            End If
                        End If
                    End If
                Loop Until sContenu = "Mod_Joint_Scellm_Collage_VEC"

            ElseIf sContenu = "Mod_Contr_Fleche" Then
                ' Nothing in this section reaches rtbDoc. Its lines are written as strings into
                ' cell values and column headers of the grids on frmPrincipale.
                Do
                    sContenu = fs.ReadLine()
                    If sContenu Is Nothing Then Exit Do
                    If sContenu <> "Mod_Contr_Fleche" Then
                        ' The three tests are separate Ifs, not ElseIf, so the line left after one
                        ' block is tested by the next. This lets a VN00 block, a header block and
                        ' a value block follow one another in a single pass. A line accepted for
                        ' Array_Data_ContraintesetflechesVN00 fills five rows of three cells, 15
                        ' lines, row by row.
                        If String_comparation(Array_Data_ContraintesetflechesVN00, sContenu) = True Then
                            For Caractere1 = 0 To 4
                                For Caractere = 0 To 2
                                    frmPrincipale.Data_ContraintesetflechesVN00.Rows(Caractere1).Cells(Caractere).Value = sContenu
                                    sContenu = fs.ReadLine()
                                Next
                            Next
                        End If
                        ' The first, second and third header matches rename the columns of VN10,
                        ' VN20 and VN30.
                        If String_comparation(Array_VentNV65, sContenu) = True Then
                            Indice_Contr_Fleche += 1
                            If Indice_Contr_Fleche = 1 Then
                                For Caractere = 0 To frmPrincipale.Data_ContraintesetflechesVN10.ColumnCount - 1
                                    If Caractere = 4 Or Caractere = 6 Or Caractere = 8 Then
                                        ' Columns 4, 6 and 8 take two lines joined by two spaces.
                                        ' sContenu is evaluated before the inner ReadLine, so the
                                        ' header is the current line followed by the next one.
                                        ' With 10 columns, 10 + 3 = 13 lines are consumed and
                                        ' sContenu ends on the 14th.
                                        frmPrincipale.Data_ContraintesetflechesVN10.Columns(Caractere).HeaderText = sContenu & "  " & fs.ReadLine
                                        sContenu = fs.ReadLine()
                                    Else
                                        frmPrincipale.Data_ContraintesetflechesVN10.Columns(Caractere).HeaderText = sContenu
                                        sContenu = fs.ReadLine()
                                    End If
                                Next
                            ElseIf Indice_Contr_Fleche = 2 Then
                                For Caractere = 0 To frmPrincipale.Data_ContraintesetflechesVN20.ColumnCount - 1
                                    If Caractere = 4 Or Caractere = 6 Or Caractere = 8 Then
                                        frmPrincipale.Data_ContraintesetflechesVN20.Columns(Caractere).HeaderText = sContenu & "  " & fs.ReadLine
                                        sContenu = fs.ReadLine()
                                    Else
                                        frmPrincipale.Data_ContraintesetflechesVN20.Columns(Caractere).HeaderText = sContenu
                                        sContenu = fs.ReadLine()
                                    End If
                                Next
                            ElseIf Indice_Contr_Fleche = 3 Then
                                ' Same layout as VN10 and VN20, with the read moved after the If.
                                ' The number of lines consumed is the same.
                                For Caractere = 0 To frmPrincipale.Data_ContraintesetflechesVN30.ColumnCount - 1
                                    If Caractere = 4 Or Caractere = 6 Or Caractere = 8 Then
                                        frmPrincipale.Data_ContraintesetflechesVN30.Columns(Caractere).HeaderText = sContenu & "  " & fs.ReadLine
                                    Else
                                        frmPrincipale.Data_ContraintesetflechesVN30.Columns(Caractere).HeaderText = sContenu
                                    End If
                                    sContenu = fs.ReadLine()
                                Next
                            End If
                        End If

                        ' Value blocks alternate between a first row and five cells of a companion
                        ' grid. Ranks 1, 3 and 5 write as many cells as VN10 has columns into row
                        ' 0 of VN10, VN20 and VN30. Ranks 2, 4 and 6 fill cells 0 to 4 of row 0 in
                        ' VN11, VN21 and VN31.
                        If String_comparation(Array_VentNV65_1, sContenu) = True Then
                            Indice_Contr_Fleche_Valeurs += 1
                            If Indice_Contr_Fleche_Valeurs = 1 Then
                                For Caractere = 0 To frmPrincipale.Data_ContraintesetflechesVN10.ColumnCount - 1
                                    frmPrincipale.Data_ContraintesetflechesVN10.Rows(0).Cells(Caractere).Value = sContenu
                                    sContenu = fs.ReadLine()
                                Next
                            ElseIf Indice_Contr_Fleche_Valeurs = 2 Then
                                For Caractere = 0 To 4
                                    frmPrincipale.Data_ContraintesetflechesVN11.Rows(0).Cells(Caractere).Value = sContenu
                                    sContenu = fs.ReadLine()
                                Next
                            ElseIf Indice_Contr_Fleche_Valeurs = 3 Then
                                For Caractere = 0 To frmPrincipale.Data_ContraintesetflechesVN10.ColumnCount - 1
                                    frmPrincipale.Data_ContraintesetflechesVN20.Rows(0).Cells(Caractere).Value = sContenu
                                    sContenu = fs.ReadLine()
                                Next
                            ElseIf Indice_Contr_Fleche_Valeurs = 4 Then
                                For Caractere = 0 To 4
                                    frmPrincipale.Data_ContraintesetflechesVN21.Rows(0).Cells(Caractere).Value = sContenu
                                    sContenu = fs.ReadLine()
                                Next
                            ElseIf Indice_Contr_Fleche_Valeurs = 5 Then
                                For Caractere = 0 To frmPrincipale.Data_ContraintesetflechesVN10.ColumnCount - 1
                                    frmPrincipale.Data_ContraintesetflechesVN30.Rows(0).Cells(Caractere).Value = sContenu
                                    sContenu = fs.ReadLine()
                                Next
                            ElseIf Indice_Contr_Fleche_Valeurs = 6 Then
                                For Caractere = 0 To 4
                                    frmPrincipale.Data_ContraintesetflechesVN31.Rows(0).Cells(Caractere).Value = sContenu
                                    sContenu = fs.ReadLine()
                                Next
                            End If
                        End If
                    End If
                Loop Until sContenu = "Mod_Contr_Fleche"

            End If

            ' Moves past the closing marker of a finished section, or past a line outside any
            ' section. At end of file this returns Nothing and the outer loop ends. A section cut
            ' off by end of file also lands here, and the repeated read still yields Nothing.
            sContenu = fs.ReadLine()

        Loop

        Finally
            ' Close runs whether the loop finishes or a block throws, for instance on cboNbVerre
            ' text that is not a number or on a cell index past the end of a grid.
            fs.Close()
        End Try

    End Sub

End Class
