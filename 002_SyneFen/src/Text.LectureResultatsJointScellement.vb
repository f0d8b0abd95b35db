' Reads a plain-text results file and copies four of its sections into grids and labels on
' FrmPrincipale. Each Read_Text_ID_* sub opens the file on its own and skips lines until one
' equals its section marker. It then reads line by line until the marker repeats or the file ends,
' and does the same for any later section with that marker. Inside a section, a line that matches
' a grid's current column header, or that passes a String_comparation test against one of the
' shared arrays, starts a block. That block consumes a fixed run of following lines, one per cell
' or header, each with its first two (in one place three) tab characters removed. Which grid a
' block fills can depend on a counter kept across the whole file, so blocks must come in the
' expected order, and label text is only ever appended to here.
Partial Module Text
    ''' <summary>
    ''' Fills the seven Data_JointdescellementCollageVEC grids and the three
    ''' Label_JointdescellementCollageVEC labels from the Mod_Joint_Scellm_Collage_VEC section, plus
    ''' the column headers of VEC10.
    ''' </summary>
    Public Sub Read_Text_ID_Mod_Joint_Scellm_Collage_VEC(ByVal sFileName As String)
        Dim ligne As String
        Dim i As Short
        Dim j As Short
        Dim Vitree As Short

        ' Vitree counts temperature lines across the whole file, not per section. The first one
        ' picks VEC10, the second VEC11, and so on up to the seventh for VEC32; an eighth or later
        ' one is ignored.
        Vitree = 0
        Using sr As New IO.StreamReader(sFileName)
            ligne = sr.ReadLine
            Do Until ligne Is Nothing
                If ligne = "Mod_Joint_Scellm_Collage_VEC" Then
                    Do
                        ' Each block below ends holding the next unread line, and this ReadLine
                        ' replaces it. That line is therefore only tested as the end marker and
                        ' never parsed. A section ends at a repeat of its own marker line, or at
                        ' the end of the file.
                        ligne = sr.ReadLine
                        If ligne Is Nothing Then Exit Do
                        If ligne <> "Mod_Joint_Scellm_Collage_VEC" Then

                            ' A header block starts when the raw line, tabs included, equals
                            ' column 1's header. That line and the ones after it go to columns 1
                            ' to ColumnCount-1, so column 0 keeps its header and column 1 gets the
                            ' same text again; at least two columns are needed.
                            If FrmPrincipale.Data_JointdescellementCollageVEC10.Columns.Item(1).HeaderText = ligne Then
                                For j = 1 To FrmPrincipale.Data_JointdescellementCollageVEC10.ColumnCount - 1
                                    FrmPrincipale.Data_JointdescellementCollageVEC10.Columns.Item(j).HeaderText = ligne
                                    ligne = sr.ReadLine
                                Next j
                            ElseIf String_comparation(Array_Temperatures, ligne) = True Then
                                Vitree = Vitree + 1
                                If Vitree = 1 Then
                                    ' Rows 1 to RowCount-2 are filled, leaving row 0 and the last
                                    ' row untouched, and the temperature line itself lands in row
                                    ' 1, column 0. With 4 columns and RowCount 10 that is rows 1
                                    ' to 8, up to 32 cells.
                                    For i = 1 To FrmPrincipale.Data_JointdescellementCollageVEC10.RowCount - 2
                                        For j = 0 To FrmPrincipale.Data_JointdescellementCollageVEC10.ColumnCount - 1
                                            ligne = Replace(ligne, Chr(9), "", 1, 2)
                                            FrmPrincipale.Data_JointdescellementCollageVEC10.Rows(i).Cells(j).Value = ligne
                                            ' Any of the four localized "Current part (1)" lines
                                            ' ends the block early. Its cell is blanked and both
                                            ' counters are set to their limits so that both Next
                                            ' statements exit; the line is not consumed and stays
                                            ' as the held line.
                                            If ligne = "Current part (1)" Or ligne = "Partie courante (1)" Or ligne = "Aktueller Teil (1)" Or ligne = "Parte corriente (1)" Then
                                                FrmPrincipale.Data_JointdescellementCollageVEC10.Rows(i).Cells(j).Value = ""
                                                j = FrmPrincipale.Data_JointdescellementCollageVEC10.ColumnCount - 1
                                                i = FrmPrincipale.Data_JointdescellementCollageVEC10.RowCount - 2
                                            Else
                                                ligne = sr.ReadLine
                                            End If
                                        Next j
                                    Next i
                                ElseIf Vitree = 2 Then
                                    ' Every cell of rows 0 to RowCount-3 consumes a line, but from
                                    ' row 2 on each cell is blanked right after being set. With
                                    ' RowCount 6 and 3 columns, 12 lines are read and only the 6
                                    ' in rows 0 and 1 are kept.
                                    For i = 0 To FrmPrincipale.Data_JointdescellementCollageVEC11.RowCount - 3
                                        For j = 0 To FrmPrincipale.Data_JointdescellementCollageVEC11.ColumnCount - 1
                                            ligne = Replace(ligne, Chr(9), "", 1, 2)
                                            FrmPrincipale.Data_JointdescellementCollageVEC11.Rows(i).Cells(j).Value = ligne
                                            If i > 1 Then
                                                FrmPrincipale.Data_JointdescellementCollageVEC11.Rows(i).Cells(j).Value = ""
                                            End If
                                            ligne = sr.ReadLine
                                        Next j
                                    Next i
                                ElseIf Vitree = 3 Then
                                    For i = 0 To FrmPrincipale.Data_JointdescellementCollageVEC12.RowCount - 3
                                        ' Only columns 0 to 2 are filled, whatever ColumnCount is.
                                        For j = 0 To 2
                                            ligne = Replace(ligne, Chr(9), "", 1, 2)
                                            FrmPrincipale.Data_JointdescellementCollageVEC12.Rows(i).Cells(j).Value = ligne
                                            ligne = sr.ReadLine
                                        Next j
                                    Next i
                                    ' The nine lines after the grid are appended to the label,
                                    ' each followed by CR LF. Nothing here clears the label first,
                                    ' so reading the file twice repeats the text.
                                    For i = 0 To 8
                                        ligne = Replace(ligne, Chr(9), "", 1, 2)
                                        FrmPrincipale.Label_JointdescellementCollageVEC1.Text = FrmPrincipale.Label_JointdescellementCollageVEC1.Text & ligne & Chr(13) & Chr(10)
                                        ligne = sr.ReadLine
                                    Next i
                                ElseIf Vitree = 4 Then
                                    ' Same layout as VEC11 but without blanking: every cell of
                                    ' rows 0 to RowCount-3 keeps its line.
                                    For i = 0 To FrmPrincipale.Data_JointdescellementCollageVEC21.RowCount - 3
                                        For j = 0 To FrmPrincipale.Data_JointdescellementCollageVEC21.ColumnCount - 1
                                            ligne = Replace(ligne, Chr(9), "", 1, 2)
                                            FrmPrincipale.Data_JointdescellementCollageVEC21.Rows(i).Cells(j).Value = ligne
                                            ligne = sr.ReadLine
                                        Next j
                                    Next i
                                ElseIf Vitree = 5 Then
                                    ' VEC22 and label 2 follow the VEC12 layout: three columns,
                                    ' then nine label lines.
                                    For i = 0 To FrmPrincipale.Data_JointdescellementCollageVEC22.RowCount - 3
                                        For j = 0 To 2
                                            ligne = Replace(ligne, Chr(9), "", 1, 2)
                                            FrmPrincipale.Data_JointdescellementCollageVEC22.Rows(i).Cells(j).Value = ligne
                                            ligne = sr.ReadLine
                                        Next j
                                    Next i
                                    For i = 0 To 8
                                        ligne = Replace(ligne, Chr(9), "", 1, 2)
                                        FrmPrincipale.Label_JointdescellementCollageVEC2.Text = FrmPrincipale.Label_JointdescellementCollageVEC2.Text & ligne & Chr(13) & Chr(10)
                                        ligne = sr.ReadLine
                                    Next i
                                ElseIf Vitree = 6 Then
                                    ' VEC31 and VEC32 with label 3 repeat the fourth and fifth
                                    ' layouts.
                                    For i = 0 To FrmPrincipale.Data_JointdescellementCollageVEC31.RowCount - 3
                                        For j = 0 To FrmPrincipale.Data_JointdescellementCollageVEC31.ColumnCount - 1
                                            ligne = Replace(ligne, Chr(9), "", 1, 2)
                                            FrmPrincipale.Data_JointdescellementCollageVEC31.Rows(i).Cells(j).Value = ligne
                                            ligne = sr.ReadLine
                                        Next j
                                    Next i
                                ElseIf Vitree = 7 Then
                                    For i = 0 To FrmPrincipale.Data_JointdescellementCollageVEC32.RowCount - 3
                                        For j = 0 To 2
                                            ligne = Replace(ligne, Chr(9), "", 1, 2)
                                            FrmPrincipale.Data_JointdescellementCollageVEC32.Rows(i).Cells(j).Value = ligne
                                            ligne = sr.ReadLine
                                        Next j
                                    Next i
                                    For i = 0 To 8
                                        ligne = Replace(ligne, Chr(9), "", 1, 2)
                                        FrmPrincipale.Label_JointdescellementCollageVEC3.Text = FrmPrincipale.Label_JointdescellementCollageVEC3.Text & ligne & Chr(13) & Chr(10)
                                        ligne = sr.ReadLine
                                    Next i
                                End If

                            End If
                        End If
                    Loop Until ligne = "Mod_Joint_Scellm_Collage_VEC"
                End If
                ' After a section ends, the search resumes for another marker; a later section
                ' with the same marker continues the same counter, which is not reset.
                ligne = sr.ReadLine
            Loop
        End Using


    End Sub
    ''' <summary>
    ''' Fills Data_Jointdescellement, Data_Jointdescellement1 and Label_Jointdescellement from the
    ''' Mod_Joint_scellmt section.
    ''' </summary>
    Public Sub Read_Text_ID_Mod_Joint_scellmt(ByVal sFileName As String)
        Dim ligne As String
        Dim i As Short
        Dim j As Short
        Dim Temp As Short
        Dim k As Integer
        ' Temp selects the block, 1 for the first grid and 2 for the second. It is never reset, so
        ' once it passes 2, later temperature lines do nothing.
        Temp = 0
        Using sr As New IO.StreamReader(sFileName)
            ligne = sr.ReadLine
            Do Until ligne Is Nothing
                If ligne = "Mod_Joint_scellmt" Then
                    Do
                        ligne = sr.ReadLine
                        If ligne Is Nothing Then Exit Do
                        If ligne <> "Mod_Joint_scellmt" Then
                            ' ligne_V, the line without its first two tabs, is used only for the
                            ' second grid's header test; the first grid's test compares the raw
                            ' line.
                            Dim ligne_V As String = Replace(ligne, Chr(9), "", 1, 2)


                            If FrmPrincipale.Data_Jointdescellement.Columns.Item(1).HeaderText = ligne Then
                                For j = 1 To FrmPrincipale.Data_Jointdescellement.ColumnCount - 1
                                    ligne = Replace(ligne, Chr(9), "", 1, 2)
                                    FrmPrincipale.Data_Jointdescellement.Columns.Item(j).HeaderText = ligne
                                    ligne = sr.ReadLine
                                Next j
                            ElseIf FrmPrincipale.Data_Jointdescellement1.Columns.Item(1).HeaderText = ligne_V Then
                                For j = 1 To FrmPrincipale.Data_Jointdescellement1.ColumnCount - 1
                                    ligne = Replace(ligne, Chr(9), "", 1, 2)
                                    FrmPrincipale.Data_Jointdescellement1.Columns.Item(j).HeaderText = ligne
                                    ligne = sr.ReadLine
                                Next
                            ElseIf String_comparation(Array_Temperatures, ligne) Then
                                Temp = Temp + 1
                                If Temp = 1 Then 'on rempli le premier tableau  des valeurs de T°C et T intérieur de CTA et de chauffage avec les valeurs  d'été 
                                    ' Rows 1 to RowCount-2 are filled until a line passes the
                                    ' Array_Tempe test. That line is left unread, both loops are
                                    ' forced to end and Temp becomes 2, so the same line becomes
                                    ' the first column header of Data_Jointdescellement1 just
                                    ' below.
                                    For i = 1 To FrmPrincipale.Data_Jointdescellement.RowCount - 2

                                        For j = 0 To FrmPrincipale.Data_Jointdescellement.ColumnCount - 1
                                            ligne = Replace(ligne, Chr(9), "", 1, 2)
                                            If Not String_comparation(Array_Tempe, ligne) Then
                                                ligne = Replace(ligne, Chr(9), "", 1, 2)
                                                FrmPrincipale.Data_Jointdescellement.Rows(i).Cells(j).Value = ligne
                                                ligne = sr.ReadLine
                                            Else
                                                j = FrmPrincipale.Data_Jointdescellement.ColumnCount - 1
                                                i = FrmPrincipale.Data_Jointdescellement.RowCount - 2
                                                Temp = 2
                                            End If
                                        Next j
                                    Next i

                                End If


                                ' Also reached when the first grid filled without meeting an
                                ' Array_Tempe line: the next temperature line raises Temp from 1
                                ' to 2 and becomes the first header here.
                                If Temp = 2 Then
                                    'on rempli le seconde tableau  des valeurs de T°C, T°CTA(min/max) et T intérieur chauffage quelque soit la température extèrieure avec les valeurs  d'été 
                                    For k = 0 To FrmPrincipale.Data_Jointdescellement1.ColumnCount - 1
                                        ligne = Replace(ligne, Chr(9), "", 1, 2)
                                        FrmPrincipale.Data_Jointdescellement1.Columns.Item(k).HeaderText = ligne
                                        ligne = sr.ReadLine
                                    Next k

                                    For i = 0 To FrmPrincipale.Data_Jointdescellement1.RowCount - 2
                                        For j = 0 To FrmPrincipale.Data_Jointdescellement1.ColumnCount - 1
                                            ligne = Replace(ligne, Chr(9), "", 1, 2)
                                            If Not String_comparation(Array_ValueTempe, ligne) Then
                                                ' In row 0 only a "T(°C)" line is consumed, and no
                                                ' cell is written. Any other line met in row 0 is
                                                ' left for the next cell, so row 0 keeps its
                                                ' existing values.
                                                If i = 0 And ligne = "T(°C)" Then
                                                    ligne = Replace(ligne, Chr(9), "", 1, 2)
                                                    ligne = sr.ReadLine
                                                ElseIf i > 0 Then
                                                    ligne = Replace(ligne, Chr(9), "", 1, 2)
                                                    FrmPrincipale.Data_Jointdescellement1.Rows(i).Cells(j).Value = ligne
                                                    ligne = sr.ReadLine
                                                End If
                                            Else
                                                ' A line passing the Array_ValueTempe test blanks
                                                ' the cell and is dropped. The literal French
                                                ' heading takes its place in ligne and goes through
                                                ' the same test for the next cell.
                                                FrmPrincipale.Data_Jointdescellement1.Rows(i).Cells(j).Value = ""
                                                ligne = "Valeurs maximales obtenues sur l'ensemble des orientations:"
                                                Temp = 2
                                            End If
                                        Next j
                                    Next i
                                    ' Reads 4*N-1 label lines, where N is cboNbVerre.Text
                                    ' converted by CDbl; for N=2, i runs from 1 to 7, giving seven
                                    ' lines. CDbl throws InvalidCastException when the text is not
                                    ' numeric.
                                    For i = 1 To 4 * CDbl(FrmPrincipale.cboNbVerre.Text) - 1
                                        ligne = Replace(ligne, Chr(9), "", 1, 2)
                                        FrmPrincipale.Label_Jointdescellement.Text = FrmPrincipale.Label_Jointdescellement.Text & ligne & Chr(13) & Chr(10)
                                        ligne = sr.ReadLine
                                    Next i
                                Else
                                End If
                            End If
                        End If
                    Loop Until ligne = "Mod_Joint_scellmt"
                End If
                ligne = sr.ReadLine
            Loop

        End Using




    End Sub
    ''' <summary>
    ''' Fills Resultats_Temperature, Label_Resultats_Temperature and Label_Resultats_Temperature1
    ''' from the Mod_Tmax section.
    ''' </summary>
    Public Sub Read_Text_ID_Mod_Tmax(ByVal sFileName As String)
        Dim ligne As String
        Dim i As Short
        Dim j As Short
        Using sr As New IO.StreamReader(sFileName)
            ligne = sr.ReadLine
            Do Until ligne Is Nothing
                If ligne = "Mod_Tmax" Then
                    Do
                        ligne = sr.ReadLine
                        If ligne Is Nothing Then Exit Do
                        If ligne <> "Mod_Tmax" Then
                            Dim ligne_V As String = Replace(ligne, Chr(9), "", 1, 2)


                            If FrmPrincipale.Resultats_Temperature.Columns.Item(1).HeaderText = ligne_V Then

                                For j = 1 To FrmPrincipale.Resultats_Temperature.ColumnCount - 1

                                    ligne = Replace(ligne, Chr(9), "", 1, 2)
                                    ' Headers here also lose their first colon, unlike the other
                                    ' header blocks in this module.
                                    ligne = Replace(ligne, ":", "", 1, 1)
                                    FrmPrincipale.Resultats_Temperature.Columns.Item(j).HeaderText = ligne
                                    ligne = sr.ReadLine

                                Next j


                            ElseIf String_comparation(Array_Temperatures, ligne) Then
                                ' The temperature test is repeated for each row, and a row is
                                ' filled only if its leading line still passes. A failing row
                                ' reads nothing, so every later row is skipped too; the fill stops
                                ' at the first non-temperature line, which then goes to the label.
                                For i = 1 To FrmPrincipale.Resultats_Temperature.RowCount - 2
                                    If String_comparation(Array_Temperatures, ligne) = True Then

                                        For j = 0 To FrmPrincipale.Resultats_Temperature.ColumnCount - 1

                                            ligne = Replace(ligne, Chr(9), "", 1, 2)
                                            FrmPrincipale.Resultats_Temperature.Rows(i).Cells(j).Value = ligne
                                            ligne = sr.ReadLine

                                        Next j
                                    End If
                                Next i
                                ' And binds tighter than Or, so this is (N <= 4 And cboGaz01 =
                                ' TradText162) Or cboGaz00 = TradText162 Or cboGaz02 =
                                ' TradText162. And and Or do not short-circuit, so CDbl runs in
                                ' every case.
                                If CDbl(FrmPrincipale.cboNbVerre.Text) <= 4 And FrmPrincipale.cboGaz01.Text = TradText162 Or FrmPrincipale.cboGaz00.Text = TradText162 Or FrmPrincipale.cboGaz02.Text = TradText162 Then
                                    ' This branch reads N+1 lines with two tabs removed each,
                                    ' while the other branch reads N lines with up to three tabs
                                    ' removed; with N=3 that is four lines against three.
                                    For i = 0 To CDbl(FrmPrincipale.cboNbVerre.Text)

                                        ligne = Replace(ligne, Chr(9), "", 1, 2)

                                        FrmPrincipale.Label_Resultats_Temperature.Text = FrmPrincipale.Label_Resultats_Temperature.Text & ligne & Chr(13) & Chr(10)

                                        ligne = sr.ReadLine

                                    Next i
                                Else
                                    For i = 0 To CDbl(FrmPrincipale.cboNbVerre.Text) - 1
                                        ligne = Replace(ligne, Chr(9), "", 1, 3)

                                        FrmPrincipale.Label_Resultats_Temperature.Text = FrmPrincipale.Label_Resultats_Temperature.Text & ligne & Chr(13) & Chr(10)

                                        ligne = sr.ReadLine

                                    Next i
                                End If

                                ' The frame subsection is read only when it directly follows the
                                ' label lines. Every line up to the repeated marker (or the end of
                                ' the file) is appended to Label_Resultats_Temperature1.
                                If ligne = "Existance_chassis_coul" Then
                                    Do
                                        ligne = sr.ReadLine
                                        If ligne Is Nothing Then Exit Do
                                        If ligne <> "Existance_chassis_coul" Then

                                            ligne = Replace(ligne, Chr(9), "", 1, 2)
                                            FrmPrincipale.Label_Resultats_Temperature1.Text = FrmPrincipale.Label_Resultats_Temperature1.Text & ligne & Chr(13) & Chr(10)

                                        End If
                                    Loop Until ligne = "Existance_chassis_coul"
                                Else
                                End If


                            End If
                        End If
                    Loop Until ligne = "Mod_Tmax"
                End If
                ligne = sr.ReadLine
            Loop
        End Using


    End Sub
    ''' <summary>
    ''' Fills the two Data__FacteurSolairedeBaie grids from the Mod_Fs_Baie section, each as four
    ''' rows of three cells followed by four rows of two.
    ''' </summary>
    Public Sub Read_Text_ID_Mod_Fs_Baie(ByVal sFileName As String)
        Dim ligne As String
        Dim i As Short
        Dim j As Short
        Using sr As New IO.StreamReader(sFileName)
            ligne = sr.ReadLine
            Do Until ligne Is Nothing
                If ligne = "Mod_Fs_Baie" Then
                    Do
                        ligne = sr.ReadLine
                        If ligne Is Nothing Then Exit Do
                        If ligne <> "Mod_Fs_Baie" Then
                            If String_comparation(Array_FacteurSolairedeBaie, ligne) Then
                                ligne = Replace(ligne, Chr(9), "", 1, 2)
                                ' Rows 0 to 3 take twelve lines unconditionally, the matched line
                                ' first.
                                For i = 0 To 3
                                    For j = 0 To 2
                                        ligne = Replace(ligne, Chr(9), "", 1, 2)
                                        FrmPrincipale.Data__FacteurSolairedeBaie.Rows(i).Cells(j).Value = ligne
                                        ligne = sr.ReadLine
                                    Next j
                                Next i
                                For i = 4 To 7
                                    For j = 0 To 1
                                        ' Rows 4 to 7 stop taking lines once the current line
                                        ' passes the Array_FacteurSolairedeBaie1 test, and the
                                        ' remaining cells keep their old values. That line stays
                                        ' in ligne until the ReadLine at the start of the section
                                        ' loop replaces it, so the ElseIf below never tests it.
                                        If Not String_comparation(Array_FacteurSolairedeBaie1, ligne) Then
                                            ligne = Replace(ligne, Chr(9), "", 1, 2)
                                            FrmPrincipale.Data__FacteurSolairedeBaie.Rows(i).Cells(j).Value = ligne
                                            ligne = sr.ReadLine
                                        End If
                                    Next j
                                Next i
                            ElseIf String_comparation(Array_FacteurSolairedeBaie1, ligne) = True Then
                                ' The second grid reads all twenty lines with no stop test,
                                ' starting with the matched line.
                                For i = 0 To 3
                                    For j = 0 To 2

                                        ligne = Replace(ligne, Chr(9), "", 1, 2)
                                        FrmPrincipale.Data__FacteurSolairedeBaie1.Rows(i).Cells(j).Value = ligne
                                        ligne = sr.ReadLine
                                    Next j
                                Next i
                                For i = 4 To 7
                                    For j = 0 To 1

                                        ligne = Replace(ligne, Chr(9), "", 1, 2)
                                        FrmPrincipale.Data__FacteurSolairedeBaie1.Rows(i).Cells(j).Value = ligne
                                        ligne = sr.ReadLine
                                    Next j
                                Next i
                            End If
                        End If
                    Loop Until ligne = "Mod_Fs_Baie"
                End If
                ligne = sr.ReadLine
            Loop
        End Using


    End Sub

End Module
