' Fills result grids on the main form from a text report. Title_Resultats_Temperature sizes the
' temperature grid from the pane count and gas choice, and sets its column-1 title in the current
' language. Read_data picks a report file from print options in an INI file and scans it line by
' line. When a line equals a known grid title or first-cell label, it copies the lines after it
' into the temperature, thermal-break or DTU39P3 grids. The title routine must run first, because
' Read_data matches file lines against the headers and labels already in those grids.
Option Strict Off
Option Explicit On

Imports System.Data.SQLite
Imports System.Runtime.InteropServices
Imports System.IO
Imports Tao.OpenGl
Imports Tao.FreeGlut

Partial Module Text

Public Sub Title_Resultats_Temperature()

    'ajout d'une ligne
    FrmPrincipale.Resultats_Temperature.Rows.Add()

    ' If any of the three gas boxes shows the TradText162 choice, one extra column is added. For
    ' example, cboNbVerre "2" gives 2*2+2 = 6 columns, or 7 with that choice; Option Strict Off
    ' lets the text convert to a number.
    If FrmPrincipale.cboGaz01.Text = TradText162 Or FrmPrincipale.cboGaz00.Text = TradText162 Or FrmPrincipale.cboGaz02.Text = TradText162 Then
        FrmPrincipale.Resultats_Temperature.ColumnCount = (2 * (FrmPrincipale.cboNbVerre.Text) + 3)
    Else
        FrmPrincipale.Resultats_Temperature.ColumnCount = (2 * (FrmPrincipale.cboNbVerre.Text) + 2)
    End If

    'titre col 0
    FrmPrincipale.Resultats_Temperature.Columns(0).HeaderText = " "

    ' Read_data later looks for this exact word as a line in the report file. If Langage matches
    ' none of these values, the header keeps its previous text.
    If Langage = "Français" Then
        FrmPrincipale.Resultats_Temperature.Columns(1).HeaderText = "Store"
    ElseIf Langage = "Anglais" Then
        FrmPrincipale.Resultats_Temperature.Columns(1).HeaderText = "Blind"
    ElseIf Langage = "Allemand" Then
        FrmPrincipale.Resultats_Temperature.Columns(1).HeaderText = "Blende"
    ElseIf Langage = "Espagnol" Then
        FrmPrincipale.Resultats_Temperature.Columns(1).HeaderText = "Store"
    End If

    ' Any display scaling other than 1 turns on scrolling so the enlarged grid stays reachable.
    If ratioDPI <> 1 Then
        FrmPrincipale.TabControlPanel8.AutoScroll = True
    End If

End Sub

Public Sub Title_Resultats_CasseThermique1()  'cas double vitre
End Sub

Public Sub Title_Resultats_CasseThermique2() 'cas 3 vitres
End Sub

Public Sub Title_Resultats_CasseThermique3()  'cas 4 vitres
End Sub

Public Sub Title_Resultats_CasseThermique4()  'cas 5 vitres
End Sub

Public Sub Title_Resultats_DTU39P3()

End Sub

Public Sub Title_Resultats_DTU39P3_1()

End Sub

Public Sub Read_data()
    Dim i_4V_reader, count_Temp4V, count_Temp5V As Short
    Dim iColumn As Integer
    Dim line As String
    ' Reset on each call; each counter records how many times its marker line has appeared in the
    ' file so far.
    count_Temp4V = 0
    count_Temp5V = 0
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'ouvrir le fichier de resultats et remplir les grilles
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    'options d'impressions
    ReadWriteINI.mName = "Coordonnees.INI"
    ReadWriteINI.mPath = PATHTEMP & "\" & "Init"
    ReadWriteINI.mSection = "CLIENT"
    ReadWriteINI.mKey = "ImpressionDetails"
    ' A missing key gives "0", so that option counts as off.
    Option_ImpressionDetails = ReadWriteINI.INIRead1(ReadWriteINI.mPath & "\" & ReadWriteINI.mName, ReadWriteINI.mSection, ReadWriteINI.mKey, CStr(0))
    ReadWriteINI.mKey = "ImpressionSynthese"
    Option_ImpressionSynthese = ReadWriteINI.INIRead1(ReadWriteINI.mPath & "\" & ReadWriteINI.mName, ReadWriteINI.mSection, ReadWriteINI.mKey, CStr(0))
    ReadWriteINI.mKey = "ImpressionResultats"
    Option_ImpressionResultats = ReadWriteINI.INIRead1(ReadWriteINI.mPath & "\" & ReadWriteINI.mName, ReadWriteINI.mSection, ReadWriteINI.mKey, CStr(0))

    Dim Fichier As String
    ' Detail takes precedence over synthesis, which takes precedence over simple results; with no
    ' option set, the detail report is used.
    If Option_ImpressionDetails = 1 Then
        Fichier = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail.txt"
    ElseIf Option_ImpressionSynthese = 1 Then
        Fichier = PATHTEMP & "\Donnees_Resultats\Note_Calc.txt"
    ElseIf Option_ImpressionResultats = 1 Then
        Fichier = PATHTEMP & "\Donnees_Resultats\Resultats_Simple.txt"
    Else
        Fichier = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail.txt"
    End If

    Using monFlux As New StreamReader(Fichier)
        line = monFlux.ReadLine()
        While Not line Is Nothing
            If FrmPrincipale.Resultats_Temperature.Columns(1).HeaderText = line Then
                'Read Title Temperature
                count_Temp4V = count_Temp4V + 1
                ' Only the third occurrence of the title line holds the column headers. The
                ' matched line itself becomes the column-1 header, and each following line becomes
                ' the next header.
                If count_Temp4V = 3 Then
                    For iColumn = 1 To FrmPrincipale.Resultats_Temperature.ColumnCount - 1
                        ' Removes at most the first two tab characters from the start of the line.
                        line = Replace(line, vbTab, "", 1, 2)
                        FrmPrincipale.Resultats_Temperature.Columns(iColumn).HeaderText = line
                        line = monFlux.ReadLine()
                    Next
                End If
            ElseIf FrmPrincipale.Resultats_Temperature.Rows(1).Cells(0).Value = line Then  'TEMPERATURE 
                count_Temp5V = count_Temp5V + 1
                ' In VB, And binds tighter than Or. So this means 4 panes on the third occurrence,
                ' or 1 to 3 panes on the second. That block reads 6 rows of ColumnCount cells,
                ' starting with the matched line.
                If FrmPrincipale.cboNbVerre.Text = 4 And count_Temp5V = 3 Or _
                        ((FrmPrincipale.cboNbVerre.Text = 1 Or FrmPrincipale.cboNbVerre.Text = 2 Or _
                          FrmPrincipale.cboNbVerre.Text = 3) And count_Temp5V = 2) Then
                    'cas double vitrage, triple vitrage (ou quadruple vitrage) pas de store'ou double fenetre
                    For i_4V_reader = 1 To 6
                        For iColumn = 0 To (FrmPrincipale.Resultats_Temperature.ColumnCount - 1)
                            line = Replace(line, vbTab, "", 1, 2)
                            FrmPrincipale.Resultats_Temperature.Rows(i_4V_reader).Cells(iColumn).Value = line
                            line = monFlux.ReadLine()
                        Next
                    Next
                ElseIf FrmPrincipale.cboNbVerre.Text = 4 And count_Temp5V = 4 Then
                    'cas quadruple vitrage avec store et  lames d'air standards

                    For i_4V_reader = 1 To 8
                        ' Reads and discards 8×5 = 40 lines, a block not shown in any grid.
                        For iColumn = 0 To 4
                            line = monFlux.ReadLine()
                        Next
                    Next
                ElseIf (FrmPrincipale.cboNbVerre.Text = 1 Or FrmPrincipale.cboNbVerre.Text = 2 Or _
                          FrmPrincipale.cboNbVerre.Text = 3) And count_Temp5V = 3 Then
                    'cas simple ou double vitrage avec store et lames d'air standards
                    For i_4V_reader = 1 To 8
                        ' Reads and discards 8×6 = 48 lines in the same way for 1 to 3 panes.
                        For iColumn = 0 To 5
                            line = monFlux.ReadLine()
                        Next
                    Next
                ElseIf FrmPrincipale.cboNbVerre.Text = 4 And count_Temp5V = 5 Then
                    'cas quadruple vitrage avec store et lames d'air remplis de gaz
                    For i_4V_reader = 1 To 8
                        For iColumn = 0 To 4
                            line = Replace(line, vbTab, "", 1, 2)
                            ' For 4 panes, the fifth occurrence fills 8 rows of 5 cells in the
                            ' first thermal-break grid.
                            FrmPrincipale.Resultats_CasseThermique1.Rows(i_4V_reader).Cells(iColumn).Value = line
                            line = monFlux.ReadLine()
                        Next
                    Next
                ElseIf (FrmPrincipale.cboNbVerre.Text = 1 Or FrmPrincipale.cboNbVerre.Text = 2 Or _
                          FrmPrincipale.cboNbVerre.Text = 3) And count_Temp5V = 4 Then
                    'cas double vitrage: resultat avec store et lames d'air remplis de gaz
                    For i_4V_reader = 1 To 8
                        For iColumn = 0 To 5
                            line = Replace(line, vbTab, "", 1, 2)
                            ' For 1 to 3 panes, the fourth occurrence fills 8 rows of 6 cells in
                            ' the second thermal-break grid.
                            FrmPrincipale.Resultats_CasseThermique2.Rows(i_4V_reader).Cells(iColumn).Value = line
                            line = monFlux.ReadLine()
                        Next
                    Next
                End If
            ElseIf FrmPrincipale.Resultats_DTU39P3.Rows(0).Cells(0).Value = line Then  'DTU39P3
                ' Copies 16 rows of 2 cells, 32 lines in all, starting with the matched label
                ' line.
                For i_4V_reader = 0 To 15
                    For iColumn = 0 To 1
                        line = Replace(line, vbTab, "", 1, 2)
                        FrmPrincipale.Resultats_DTU39P3.Rows(i_4V_reader).Cells(iColumn).Value = line
                        line = monFlux.ReadLine()
                    Next
                Next
            End If
            ' Reads the next line for the loop. After a block, this also passes over the line that
            ' the block's last ReadLine returned.
            line = monFlux.ReadLine()
        End While
    End Using

End Sub

End Module
