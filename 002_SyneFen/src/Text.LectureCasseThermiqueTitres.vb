' Fills the main form's CasseThermique and DTU39P3 result grids and labels from a results text
' file, and sets column titles, rows and visibility for its other grids.
' Read_Text_ID_Mod_Casse_Therm scans the file for sections bracketed by "Mod_Casse_Therm" lines.
' Inside them it dispatches on header lines and writes one value per line, with tabs removed, into
' grid cells or label text. The glass count chosen in cboNbVerre decides which grids are filled,
' how many label lines are read and how many columns some title grids get. Read_with_string and
' ShellandWait are standalone helpers: one reads lines into a label, the other runs a program to
' completion.
Option Strict Off
Option Explicit On

Imports System.IO
Partial Module Text
    Public Sub Read_Text_ID_Mod_Casse_Therm(ByVal sFileName As String)
        Using sr As StreamReader = New StreamReader(sFileName)

            Dim j As Short
            Dim i As Short
            Dim Temp As String
            ' k counts temperature headers and h counts DTU39P3 headers over the whole file;
            ' neither is reset when a new section opens, so the third temperature header in the
            ' file fills grid 3 even if it sits in a later section.
            Dim k As Short = 0
            Dim h As Short = 0

            Temp = sr.ReadLine
            ' The outer loop only looks for the opening marker; lines outside a section are read
            ' and skipped.
            Do While (Not Temp Is Nothing)
                If Temp = "Mod_Casse_Therm" Then
                    Do
                        ' Each pass starts with a fresh line, so after a block has been filled,
                        ' the line it stopped on is only checked by the Loop While marker test and
                        ' is then overwritten here, never checked as a header.
                        Temp = sr.ReadLine

                        ' Ends the section at end of file or on the closing marker; that marker is
                        ' then consumed by the ReadLine at the bottom of the outer loop, so it is
                        ' not taken as a new opening.
                        If Temp Is Nothing OrElse Temp = "Mod_Casse_Therm" Then Exit Do
                        ' Under Option Strict Off the combo text is converted to a number, so
                        ' non-numeric text throws; And does not short-circuit, so this conversion
                        ' runs on every line of a section.
                        If Check_ShowTab.String_comparation(Check_ShowTab.Array_Temperatures, Temp) = True And FrmPrincipale.cboNbVerre.Text < 4 Then
                            k = k + 1

                            ' k picks the grid: the first header fills grid 1, the second grid 2,
                            ' the third grid 3, and later ones are ignored.
                            If k = 1 Then
                                ' Fills rows 1 to RowCount-2 with six cells each, one line per
                                ' cell; on the first pass Temp still holds the header, so the
                                ' header text lands in row 1, cell 0. Example: RowCount 5 gives
                                ' rows 1 to 3, 18 lines consumed including the header.
                                For i = 1 To FrmPrincipale.Resultats_CasseThermique1.RowCount - 2
                                    For j = 0 To 5
                                        Temp = Replace(Temp, Chr(9), "")
                                        FrmPrincipale.Resultats_CasseThermique1.Rows(i).Cells(j).Value = Temp
                                        Temp = sr.ReadLine
                                    Next j
                                Next i

                                ' Label lines follow grid 1 only when one glass is chosen; with
                                ' other counts the lines after the grid go back to the normal
                                ' header scan.
                                If FrmPrincipale.cboNbVerre.Text = 1 Then
                                    ' Reads as many label lines as glasses, which here is exactly
                                    ' one.
                                    For i = 0 To FrmPrincipale.cboNbVerre.Text - 1
                                        Temp = Replace(Temp, Chr(9), "")
                                        FrmPrincipale.Label_CaseThermique.Text = FrmPrincipale.Label_CaseThermique.Text & Temp & vbCrLf
                                        Temp = sr.ReadLine
                                    Next

                                End If

                            ElseIf k = 2 Then

                                For i = 1 To FrmPrincipale.Resultats_CasseThermique2.RowCount - 2
                                    For j = 0 To 5
                                        Temp = Replace(Temp, Chr(9), "")
                                        FrmPrincipale.Resultats_CasseThermique2.Rows(i).Cells(j).Value = Temp
                                        Temp = sr.ReadLine
                                    Next j
                                Next i
                                ' Same rule for grid 2: two label lines are appended only when two
                                ' glasses are chosen.
                                If FrmPrincipale.cboNbVerre.Text = 2 Then
                                    For i = 0 To FrmPrincipale.cboNbVerre.Text - 1
                                        Temp = Replace(Temp, Chr(9), "")
                                        FrmPrincipale.Label_CaseThermique.Text = FrmPrincipale.Label_CaseThermique.Text & Temp & vbCrLf
                                        Temp = sr.ReadLine
                                    Next
                                End If

                            ElseIf k = 3 Then

                                For i = 1 To FrmPrincipale.Resultats_CasseThermique3.RowCount - 2
                                    For j = 0 To 5
                                        Temp = Replace(Temp, Chr(9), "")
                                        FrmPrincipale.Resultats_CasseThermique3.Rows(i).Cells(j).Value = Temp
                                        Temp = sr.ReadLine
                                    Next j
                                Next i
                                ' After grid 3 the label lines are read without a glass-count
                                ' test, one per glass; three glasses read three lines, and a count
                                ' of 0 reads none.
                                For i = 0 To FrmPrincipale.cboNbVerre.Text - 1
                                    Temp = Replace(Temp, Chr(9), "")
                                    FrmPrincipale.Label_CaseThermique.Text = FrmPrincipale.Label_CaseThermique.Text & Temp & vbCrLf
                                    Temp = sr.ReadLine
                                Next

                            End If
                        ElseIf Check_ShowTab.String_comparation(Check_ShowTab.Array_Temperatures, Temp) = True And FrmPrincipale.cboNbVerre.Text = 4 Then

                            ' Four-glass layout: a single grid starting at row 0 with five cells
                            ' per row, then four label lines; with no counter, each matching
                            ' header refills the same grid and appends more text to
                            ' Label_CasseThermique4.
                            For i = 0 To FrmPrincipale.Resultats_CasseThermique4.RowCount - 2
                                For j = 0 To 4
                                    Temp = Replace(Temp, Chr(9), "")
                                    FrmPrincipale.Resultats_CasseThermique4.Rows(i).Cells(j).Value = Temp
                                    Temp = sr.ReadLine
                                Next j
                            Next i

                            For i = 0 To 3
                                Temp = Replace(Temp, Chr(9), "")
                                FrmPrincipale.Label_CasseThermique4.Text = FrmPrincipale.Label_CasseThermique4.Text & Temp & vbCrLf
                                Temp = sr.ReadLine
                            Next i

                        ElseIf Check_ShowTab.String_comparation(Check_ShowTab.Array_DTU39P3, Temp) = True Then


                            ' h picks the DTU39P3 grid: the first header fills Resultats_DTU39P3,
                            ' the second Resultats_DTU39P3_1, and later ones fall into the empty
                            ' Else.
                            h = h + 1


                            If h = 1 Then

                                ' 16 rows of 2 cells take up to 32 lines, the header going into
                                ' row 0, cell 0; once the closing marker is read, the remaining
                                ' cells keep their old values and no more lines are read, so the
                                ' marker stays in Temp for the Loop While test.
                                For i = 0 To 15

                                    For j = 0 To 1
                                        If Not Temp = "Mod_Casse_Therm" Then
                                            Temp = Replace(Temp, Chr(9), "")
                                            FrmPrincipale.Resultats_DTU39P3.Rows(i).Cells(j).Value = Temp
                                            Temp = sr.ReadLine
                                        End If
                                    Next

                                Next

                            ElseIf h = 2 Then


                                For i = 0 To 15
                                    For j = 0 To 1
                                        If Not Temp = "Mod_Casse_Therm" Then
                                            Temp = Replace(Temp, Chr(9), "")
                                            FrmPrincipale.Resultats_DTU39P3_1.Rows(i).Cells(j).Value = Temp
                                            Temp = sr.ReadLine
                                        End If
                                    Next
                                Next
                            Else


                            End If
                        End If
                    Loop While Temp <> "Mod_Casse_Therm"
                End If
                ' Moves past the closing marker, or past a line outside any section, so the outer
                ' test sees the next line.
                Temp = sr.ReadLine

            Loop


        End Using
    End Sub

    Public Sub Data_Check_visible()

        ' The second DTU39P3 grid and its label are shown only for four glasses with
        ' chkTypesDeCalculs12 ticked; in every other case both are hidden.
        If FrmPrincipale.cboNbVerre.Text = 4 And FrmPrincipale.chkTypesDeCalculs12.Checked = True Then
            FrmPrincipale.Resultats_DTU39P3_1.Visible = True
            FrmPrincipale.Label_DTU39P3_1.Visible = True
        Else
            FrmPrincipale.Resultats_DTU39P3_1.Visible = False
            FrmPrincipale.Label_DTU39P3_1.Visible = False
        End If
    End Sub


    Public Sub Title_Resultats_FacteurSolairedeBaie()

    End Sub

    Public Sub Title_Resultats_FacteurSolairedeBaie1()

    End Sub

    Public Sub Title_Data_Jointdescellement()
        ' Each call adds one more row; no columns are set here, so the grid must already have
        ' them.
        FrmPrincipale.Data_Jointdescellement.Rows.Add()


    End Sub

    Public Sub Title_Data_Jointdescellement1()
        FrmPrincipale.Data_Jointdescellement1.Rows.Add()


    End Sub

    Public Sub Title_Data_Jointdescellement2()
        FrmPrincipale.Data_Jointdescellement2.Rows.Add()


    End Sub

    Public Sub Title_Data_ContraintesetflechesVN00()

        ' Setting ColumnCount creates or removes columns, so that the Columns indexes used below
        ' exist.
        FrmPrincipale.Data_ContraintesetflechesVN00.ColumnCount = 3

        FrmPrincipale.Data_ContraintesetflechesVN00.Columns(0).HeaderText = "Type de verre"
        FrmPrincipale.Data_ContraintesetflechesVN00.Columns(1).HeaderText = "CD"
        FrmPrincipale.Data_ContraintesetflechesVN00.Columns(2).HeaderText = "LD"

    End Sub

    Public Sub Title_Data_ContraintesetflechesVN10()
        ' Two columns per glass plus three, e.g. 3 glasses give 9 columns; only the first header
        ' is set, and the combo text must convert to a number.
        FrmPrincipale.Data_ContraintesetflechesVN10.ColumnCount = 2 * FrmPrincipale.cboNbVerre.Text + 3

        FrmPrincipale.Data_ContraintesetflechesVN10.Columns(0).HeaderText = "Cas de charge"


    End Sub

    Public Sub Title_Data_ContraintesetflechesVN11()
        FrmPrincipale.Data_ContraintesetflechesVN11.ColumnCount = 5

        FrmPrincipale.Data_ContraintesetflechesVN11.Columns(0).HeaderText = "Cas de charge"
        FrmPrincipale.Data_ContraintesetflechesVN11.Columns(1).HeaderText = "Type"
        FrmPrincipale.Data_ContraintesetflechesVN11.Columns(2).HeaderText = "Pression à ELS (Pa)"
        FrmPrincipale.Data_ContraintesetflechesVN11.Columns(3).HeaderText = "Flèche du verre extérieur"
        FrmPrincipale.Data_ContraintesetflechesVN11.Columns(4).HeaderText = "Flèche du verre intérieur"

    End Sub

    Public Sub Title_Data_ContraintesetflechesVN20()
        FrmPrincipale.Data_ContraintesetflechesVN20.ColumnCount = 2 * FrmPrincipale.cboNbVerre.Text + 3

        FrmPrincipale.Data_ContraintesetflechesVN20.Columns(0).HeaderText = "Cas de charge"

    End Sub

    Public Sub Title_Data_ContraintesetflechesVN21()

        FrmPrincipale.Data_ContraintesetflechesVN21.ColumnCount = 5

        FrmPrincipale.Data_ContraintesetflechesVN21.Columns(0).HeaderText = "Cas de charge"
        FrmPrincipale.Data_ContraintesetflechesVN21.Columns(1).HeaderText = "Type"
        FrmPrincipale.Data_ContraintesetflechesVN21.Columns(2).HeaderText = "Pression à ELS (Pa)"
        FrmPrincipale.Data_ContraintesetflechesVN21.Columns(3).HeaderText = "Flèche du verre extérieur"
        FrmPrincipale.Data_ContraintesetflechesVN21.Columns(4).HeaderText = "Flèche du verre intérieur"

    End Sub

    Public Sub Title_Data_ContraintesetflechesVN30()
        FrmPrincipale.Data_ContraintesetflechesVN30.ColumnCount = 2 * FrmPrincipale.cboNbVerre.Text + 3

        FrmPrincipale.Data_ContraintesetflechesVN30.Columns(0).HeaderText = "Cas de charge"
    End Sub

    Public Sub Title_Data_ContraintesetflechesVN31()
        FrmPrincipale.Data_ContraintesetflechesVN31.ColumnCount = 5

        FrmPrincipale.Data_ContraintesetflechesVN31.Columns(0).HeaderText = "Cas de charge"
        FrmPrincipale.Data_ContraintesetflechesVN31.Columns(1).HeaderText = "Type"
        FrmPrincipale.Data_ContraintesetflechesVN31.Columns(2).HeaderText = "Pression à ELS (Pa)"
        FrmPrincipale.Data_ContraintesetflechesVN31.Columns(3).HeaderText = "Flèche du verre extérieur"
        FrmPrincipale.Data_ContraintesetflechesVN31.Columns(4).HeaderText = "Flèche du verre intérieur"
    End Sub

    Public Sub Title_Data_JointdescellementCollageVEC10()

    End Sub


    Public Sub Title_Data_JointdescellementCollageVEC11()

    End Sub


    Public Sub Title_Data_JointdescellementCollageVEC12()
        FrmPrincipale.Data_JointdescellementCollageVEC12.ColumnCount = 3

        FrmPrincipale.Data_JointdescellementCollageVEC12.Columns(0).HeaderText = " "
        FrmPrincipale.Data_JointdescellementCollageVEC12.Columns(1).HeaderText = "sous variation de température (daN/cm)"
        FrmPrincipale.Data_JointdescellementCollageVEC12.Columns(2).HeaderText = "sous variation de pression de vent normal (daN/cm)"

    End Sub


    Public Sub Title_Data_JointdescellementCollageVEC21()
        ' Five columns, where columns 1 and 3 get the same header text.
        FrmPrincipale.Data_JointdescellementCollageVEC21.ColumnCount = 5

        FrmPrincipale.Data_JointdescellementCollageVEC21.Columns(0).HeaderText = " "
        FrmPrincipale.Data_JointdescellementCollageVEC21.Columns(1).HeaderText = "Hauteur (mm)"
        FrmPrincipale.Data_JointdescellementCollageVEC21.Columns(2).HeaderText = "Epaisseur (mm):"
        FrmPrincipale.Data_JointdescellementCollageVEC21.Columns(3).HeaderText = "Hauteur (mm)"
        FrmPrincipale.Data_JointdescellementCollageVEC21.Columns(4).HeaderText = "T(°C)"


    End Sub

    Public Sub Title_Data_JointdescellementCollageVEC22()
        FrmPrincipale.Data_JointdescellementCollageVEC22.ColumnCount = 3

        FrmPrincipale.Data_JointdescellementCollageVEC22.Columns(0).HeaderText = " "
        FrmPrincipale.Data_JointdescellementCollageVEC22.Columns(1).HeaderText = "sous variation de température (daN/cm)"
        FrmPrincipale.Data_JointdescellementCollageVEC22.Columns(2).HeaderText = "sous variation de pression de vent normal (daN/cm)"

    End Sub


    Public Sub Title_Data_JointdescellementCollageVEC31()
        FrmPrincipale.Data_JointdescellementCollageVEC31.ColumnCount = 5

        FrmPrincipale.Data_JointdescellementCollageVEC31.Columns(0).HeaderText = " "
        FrmPrincipale.Data_JointdescellementCollageVEC31.Columns(1).HeaderText = "Hauteur (mm)"
        FrmPrincipale.Data_JointdescellementCollageVEC31.Columns(2).HeaderText = "Epaisseur (mm)"
        FrmPrincipale.Data_JointdescellementCollageVEC31.Columns(3).HeaderText = "Hauteur (mm)"
        FrmPrincipale.Data_JointdescellementCollageVEC31.Columns(4).HeaderText = "T(°C)"

    End Sub

    Public Sub Title_Data_JointdescellementCollageVEC32()
        FrmPrincipale.Data_JointdescellementCollageVEC32.ColumnCount = 3

        FrmPrincipale.Data_JointdescellementCollageVEC32.Columns(0).HeaderText = " "
        FrmPrincipale.Data_JointdescellementCollageVEC32.Columns(1).HeaderText = "sous variation de température (daN/cm)"
        FrmPrincipale.Data_JointdescellementCollageVEC32.Columns(2).HeaderText = "sous variation de pression de vent normal (daN/cm)"

    End Sub
    ''' <summary>
    ''' Appends lines to the label until a line equals S or is empty. At end of file ReadLine
    ''' gives Nothing, which VB compares equal to "", so the loop also stops there.
    ''' </summary>
    Public Sub Read_with_string(ByVal lable As Label, ByVal Temp As String, ByVal S As String, ByVal srFileReader As StreamReader)
        ' Temp is passed ByVal, so the caller's variable is not updated; only the reader's
        ' position carries over, and it ends just past the line that stopped the loop.
        Do
            Temp = srFileReader.ReadLine
            ' A line equal to S is left out, but an empty stopping line is appended, which adds a
            ' blank line to the label.
            If Not Temp = S Then
                lable.Text = lable.Text & Temp & vbCrLf
            End If
        Loop While Not Temp = S And Not Temp = ""

    End Sub
    ''' <summary>
    ''' Runs the program named by ProcessPath and returns only once it has exited.
    ''' </summary>
    Public Sub ShellandWait(ByVal ProcessPath As String)
        Dim Proc As Process = New Process
        ' WaitForExit blocks the calling thread until the program ends; if starting or waiting
        ' throws, only a message box is shown and the caller gets no sign of the failure.
        Try
            Proc.StartInfo.FileName = ProcessPath
            Proc.StartInfo.WindowStyle = ProcessWindowStyle.Normal

            Proc.Start()
            Proc.WaitForExit()
            Proc.Close()
        Catch
            MessageBox.Show("Could not start process " & ProcessPath, "Error")
        End Try
    End Sub


End Module
