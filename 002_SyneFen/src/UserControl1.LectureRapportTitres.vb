' Reads one of three plain-text result reports, chosen by flags stored in an INI file, and
' rebuilds it line by line in the rtbDoc rich text box, using tabs to line up columns. Section
' headings are copied flush left on their own lines. Recognised row labels pull a fixed number of
' following lines from the same reader and place them on the label's line, so the layout depends
' on the source file keeping those counts. When all the text is assembled, the title and heading
' strings are passed to PositionCenter_text and Write_text with a color and font.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports Tao.OpenGl
Imports Tao.Platform.Windows
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.IO
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.ScrollBarAdv
Imports DevComponents.Editors
Imports DevComponents.Tree

Partial Public Class UserControl1
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Appends to rtbDoc.Text without clearing it first, so any text already in the box stays in
    ''' front of the report. The main loop reads one line per pass, but many branches read further
    ''' lines from the same reader before the next pass.
    ''' </summary>
    Public Sub Read_text1()
        Dim i As Integer
        ' These counters are declared as String but are used as numbers. Under implicit
        ' conversion, "0" + 1 gives 1, and the comparison with 1 works the same way. They are
        ' local, so the count restarts at zero on each call.
        Dim Verre1 As String = 0
        Dim Verre2 As String = 0
        ' The ReadWriteINI fields are set before each read. Only mKey changes between the three
        ' reads, so all three flags come from section CLIENT of Init\Coordonnees.INI under
        ' PATHTEMP.
        ReadWriteINI.mName = "Coordonnees.INI"
        ReadWriteINI.mPath = Declarations.PATHTEMP & "\Init"
        ReadWriteINI.mSection = "CLIENT"
        ReadWriteINI.mKey = "ImpressionDetails"
        ' INIRead1 receives the full file path, section, key and a trailing 0, and its result is
        ' stored in an Option_ field that is later compared with 1.
        Option_ImpressionDetails = ReadWriteINI.INIRead1(ReadWriteINI.mPath + "\" + ReadWriteINI.mName, ReadWriteINI.mSection, ReadWriteINI.mKey, 0)
        ReadWriteINI.mKey = "ImpressionSynthese"
        Option_ImpressionSynthese = ReadWriteINI.INIRead1(ReadWriteINI.mPath + "\" + ReadWriteINI.mName, ReadWriteINI.mSection, ReadWriteINI.mKey, 0)
        ReadWriteINI.mKey = "ImpressionResultats"
        Option_ImpressionResultats = ReadWriteINI.INIRead1(ReadWriteINI.mPath + "\" + ReadWriteINI.mName, ReadWriteINI.mSection, ReadWriteINI.mKey, 0)
        Dim NOM2 As String

        ' The flags are checked in order: details first, then synthesis, then results. For
        ' example, Details=0, Synthese=1 and Resultats=1 select Note_Calc.txt. If none of the
        ' flags equals 1, the detailed file is used, as in the first branch.
        If Option_ImpressionDetails = 1 Then
            NOM2 = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail.txt"
        ElseIf Option_ImpressionSynthese = 1 Then
            NOM2 = PATHTEMP & "\Donnees_Resultats\Note_Calc.txt"
        ElseIf Option_ImpressionResultats = 1 Then
            NOM2 = PATHTEMP & "\Donnees_Resultats\Resultats_Simple.txt"
        Else
            NOM2 = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail.txt"
        End If

        Dim data As String
        ' File.OpenText reads the file as UTF-8 and throws if the file is missing, and nothing
        ' here catches that. The accented labels compared below only match if the file's bytes
        ' decode to the same characters.
        Dim sr As StreamReader = File.OpenText(NOM2)
        data = sr.ReadLine
        ' ReadLine returns Nothing at end of file, which ends the loop. If an inner read loop
        ' reaches end of file, Nothing is appended as empty text, and the read at the bottom of
        ' the loop then returns Nothing again.
        Do Until data Is Nothing
            ' These eight headings skip every label branch and go to the final Else, where they
            ' are written unindented on their own line. The same eight strings are styled later by
            ' Write_text, so a heading added here also needs a matching Write_text call.
            If data <> "Calculs réalisés:" And data <> "Compositions" And data <> "Dimensions / Mise en œuvre" And data <> "Store" And data <> "Localisation" And data <> "Thermique" And data <> "Exposition:" And data <> "Allège / Obstacles / Radiateur" Then
                ' Header cells are written on the current line without a line break. Only "Ti max
                ' (°C)" ends the header row. For example, the sequence he, hi, Te max, Flux, Ti
                ' max gives Tab he Tab hi Tab Te max, then four tabs and Flux, then Tab Ti max and
                ' CRLF.
                If (data = "he (W/m².K)" Or data = "hi (W/m².K)" Or data = "Te max (°C)") Then
                    rtbDoc.Text &= vbTab & data
                ElseIf (data = "Flux (W/m²)") Then
                    rtbDoc.Text &= vbTab & vbTab & vbTab & vbTab & data
                ElseIf (data = "Ti max (°C)") Then
                    rtbDoc.Text &= vbTab & data & vbCrLf
                ElseIf data = "Nord - Printemps" Then
                    ' Each orientation/season branch writes its label and then reads exactly four
                    ' more lines. Each value gets a tab before and after it. For example, the
                    ' label followed by a, b, c, d becomes Tab label Tab Tab a Tab Tab b Tab Tab c
                    ' Tab Tab d Tab. No vbCrLf is added, so the next label continues the same text
                    ' line.
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Nord - Eté" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Nord - Automne" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Nord- Est - Eté" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Nord- Est - Automne" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Est - Printemps" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Est - Eté" Then
                    ' "Est - Eté" gets one extra tab after its label compared with its neighbours,
                    ' which moves its four values one tab stop to the right.
                    rtbDoc.Text &= vbTab & data & vbTab & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Est - Automne" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Nord- Est - Printemps" Then
                    ' This label has no trailing tab, so its values start one tab stop earlier
                    ' than in the branches that add one. The Sud- Ouest Printemps and Automne
                    ' labels and the Nord- Ouest Printemps and Automne labels follow the same
                    ' pattern. Their hyphen spacing must match the file text exactly.
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Sud - Printemps" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Sud - Eté" Then
                    rtbDoc.Text &= vbTab & data & vbTab & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Sud - Automne" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Sud- Ouest - Printemps" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next

                ElseIf data = "Sud- Ouest - Eté" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next

                ElseIf data = "Sud- Ouest - Automne" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Ouest - Printemps" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Sud- Est - Printemps" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Sud- Est - Eté" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Ouest - Printemps" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Sud- Est - Automne" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Ouest - Eté" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Ouest - Automne" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Nord- Ouest - Printemps" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Nord- Ouest - Eté" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Nord- Ouest - Automne" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Châssis coulissant:" Then
                    rtbDoc.SelectionColor = Color.Blue
                    ' Like the orientation rows, this label takes the next four lines as values on
                    ' the same output line, each framed by tabs.
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 4
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Verre 1:" Then
                    ' On the first "Verre 1:" of the file, the label is written flush, followed by
                    ' the next 11 lines, each with a leading tab, and no line break. Each later
                    ' occurrence is indented four tabs and reads only 2 lines, each after two
                    ' tabs. So the first occurrence consumes 12 lines and each later one consumes
                    ' 3.
                    Verre1 = Verre1 + 1
                    If Verre1 = 1 Then
                        rtbDoc.Text &= data
                        For i = 1 To 11
                            data = sr.ReadLine
                            rtbDoc.Text &= vbTab & data
                        Next
                    Else
                        rtbDoc.Text &= vbTab & vbTab & vbTab & vbTab & data
                        For i = 1 To 2
                            data = sr.ReadLine
                            rtbDoc.Text &= vbTab & vbTab & data
                        Next
                    End If

                ElseIf data = "Verre 2:" Then
                    ' Same scheme as "Verre 1:", but with its own counter. A first "Verre 2:"
                    ' therefore reads 11 lines even if "Verre 1:" has already appeared.
                    Verre2 = Verre2 + 1
                    If Verre2 = 1 Then
                        rtbDoc.Text &= data
                        For i = 1 To 11
                            data = sr.ReadLine
                            rtbDoc.Text &= vbTab & data
                        Next
                    Else
                        rtbDoc.Text &= vbTab & vbTab & vbTab & vbTab & data
                        For i = 1 To 2
                            data = sr.ReadLine
                            rtbDoc.Text &= vbTab & vbTab & data
                        Next
                    End If

                ElseIf data = "Verre 4:" Then
                    ' "Verre 4:" reads no extra lines. It only adds two tabs before the label and
                    ' ends the line.
                    rtbDoc.Text &= vbTab & vbTab & data & vbCrLf

                ElseIf data = "4 Verre(s) - soleil Tmax(°C)" Then
                    ' Each temperature row reads exactly three following lines, each wrapped in
                    ' tabs. The label has no trailing tab, except for "Ecart max de T(°C)" below,
                    ' which adds one before its values.
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 3
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "4 Verre(s) - ombre Tmin(°C)" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 3
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "4 Feuillure(s) - ombre Tmin(°C)" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 3
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next
                ElseIf data = "Ecart max de T(°C)" Then
                    rtbDoc.Text &= vbTab & data & vbTab
                    For i = 1 To 3
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next

                ElseIf data = "4 Verre(s) - ombre Tmax(°C)" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 3
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next

                ElseIf data = "2 Verre(s) - ombre Tmin(°C)" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 3
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next

                ElseIf data = "2 Feuillure(s) - ombre Tmin(°C)" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 3
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & data & vbTab

                    Next

                ElseIf data = "Ecart T(°C) admissible" Then
                    ' Ten tabs push this label far to the right before the line ends. The same
                    ' string is colored red by Write_text at the end.
                    rtbDoc.Text &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & data & vbCrLf

                ElseIf data = "Monolithique façonné" Then
                    ' Each glass-type row reads exactly one following line. The value is placed
                    ' after a run of tabs (eight, seven or four depending on the branch) and then
                    ' the line ends. For example, this label and a value v give Tab label, eight
                    ' tabs, v and CRLF.
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 1
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & data & vbCrLf

                    Next

                ElseIf data = "Feuilleté symétrique façonné avec tous les composants >=4 mm" Then
                    ' The long laminated-glass labels use only four tabs before the value.
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 1
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & vbTab & vbTab & vbTab & data & vbCrLf

                    Next

                ElseIf data = "Monolithique brut de coupe" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 1
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & data & vbCrLf

                    Next

                ElseIf data = "Feuilleté symétrique brut de coupe avec tous les composants >=4 mm" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 1
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & vbTab & vbTab & vbTab & data & vbCrLf

                    Next

                ElseIf data = "Feuilleté symétrique façonné avec un des composants <=3 mm" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 1
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & vbTab & vbTab & vbTab & data & vbCrLf

                    Next
                ElseIf data = "Feuilleté non symétrique façonné" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 1
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & data & vbCrLf

                    Next
                ElseIf data = "Imprimé brut de coupe ou façonné" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 1
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & data & vbCrLf

                    Next
                ElseIf data = "Feuilleté non symétrique brut de coupe" Then
                    rtbDoc.Text &= vbTab & data
                    For i = 1 To 1
                        data = sr.ReadLine
                        rtbDoc.Text &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & data & vbCrLf

                    Next
                Else
                    ' Any line that matches no label is indented by one tab and ends its own line.
                    ' This includes the red heading strings styled later, when they appear as
                    ' whole lines.
                    rtbDoc.Text &= vbTab & data & vbCrLf
                End If
            Else
                ' The eight section headings excluded above are written unindented, each on its
                ' own line.
                rtbDoc.Text &= data & vbCrLf
            End If

            ' After a branch that consumed extra lines, this read returns the line right after the
            ' last one consumed. That is why the fixed counts above must match the file layout.
            data = sr.ReadLine
        Loop
        ' The reader is closed only after the whole file has been read into rtbDoc.Text.
        sr.Close()

        ' Styling comes only after the text is complete, because assigning rtbDoc.Text again would
        ' replace the box content and lose formatting applied earlier. The title is passed in blue
        ' 20-point Times New Roman, and a new Font object is created for each call.
        PositionCenter_text(rtbDoc, "Vitrages Décision 4.05a - Rapport d'étude", Color.Blue, New Font("Times New Roman", 20, FontStyle.Regular))

        ' The eight headings excluded from the label branches are passed to Write_text in blue
        ' 20-point Times New Roman, with 0 and 0 as the two numeric arguments. Each string must
        ' match the file text exactly, accents included.
        Write_text(rtbDoc, "Calculs réalisés:", 0, 0, Color.Blue, New Font("Times New Roman", 20, FontStyle.Regular))
        Write_text(rtbDoc, "Compositions", 0, 0, Color.Blue, New Font("Times New Roman", 20, FontStyle.Regular))
        Write_text(rtbDoc, "Dimensions / Mise en œuvre", 0, 0, Color.Blue, New Font("Times New Roman", 20, FontStyle.Regular))
        Write_text(rtbDoc, "Store", 0, 0, Color.Blue, New Font("Times New Roman", 20, FontStyle.Regular))
        Write_text(rtbDoc, "Localisation", 0, 0, Color.Blue, New Font("Times New Roman", 20, FontStyle.Regular))
        Write_text(rtbDoc, "Thermique", 0, 0, Color.Blue, New Font("Times New Roman", 20, FontStyle.Regular))
        Write_text(rtbDoc, "Exposition:", 0, 0, Color.Blue, New Font("Times New Roman", 20, FontStyle.Regular))
        Write_text(rtbDoc, "Allège / Obstacles / Radiateur", 0, 0, Color.Blue, New Font("Times New Roman", 20, FontStyle.Regular))
        ' These strings are not excluded above, so they reach the box through the generic branch
        ' with a one-tab indent, or through the "Ecart T(°C) admissible" branch. Here they are
        ' passed to Write_text in red 12-point Times New Roman.
        Write_text(rtbDoc, "Châssis totalement replié - Températures et écarts", 0, 0, Color.Red, New Font("Times New Roman", 12, FontStyle.Regular))
        Write_text(rtbDoc, "Châssis partiellement replié - Températures et écarts", 0, 0, Color.Red, New Font("Times New Roman", 12, FontStyle.Regular))
        Write_text(rtbDoc, "Calcul réalisé selon la proposition CEBTP", 0, 0, Color.Red, New Font("Times New Roman", 12, FontStyle.Regular))
        Write_text(rtbDoc, "Températures Maximales - Joint de Scellement", 0, 0, Color.Red, New Font("Times New Roman", 12, FontStyle.Regular))
        Write_text(rtbDoc, "Casse thermique régime permanent - Châssis coulissant:", 0, 0, Color.Red, New Font("Times New Roman", 12, FontStyle.Regular))
        Write_text(rtbDoc, "Conditions climatiques forfaitaires", 0, 0, Color.Red, New Font("Times New Roman", 12, FontStyle.Regular))
        Write_text(rtbDoc, "Présence d'une allège d'un obstacle intérieur ou d'un radiateur:", 0, 0, Color.Red, New Font("Times New Roman", 12, FontStyle.Regular))
        Write_text(rtbDoc, "Ecart T(°C) admissible", 0, 0, Color.Red, New Font("Times New Roman", 12, FontStyle.Regular))

    End Sub
End Class
