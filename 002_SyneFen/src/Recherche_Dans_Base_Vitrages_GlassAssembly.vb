' Loads glass records from the tab-separated .vdd files in the Base Utilisateur\Vitrages folder
' into the form grid T_grdBase, keeping only records that match what is selected in that form's
' supplier, glass and designation lists. Remplir_Base_util_GlassAssembly walks the folder with Dir
' and hands each file path to RemplirTable_GlassAssembly. RemplirTable_frmGlassAssembly parses a
' single file the same way but with a filter depth the caller chooses. Both fillers build the same
' 21-cell row, number new rows after those already in the grid, and keep a record only if its
' field 19 code fits the FlagSpectra mode. Trouver is a separate linear lookup in a string array.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module Recherche_Dans_Base_Vitrages_GlassAssembly
      Private Index As Short
    Private Structure Feuil
        Dim Nb_Comp As Byte
        Dim Ep_Comp As Single
    End Structure

    Public Structure Crit_Rech
        Dim Gamme As Boolean
        Dim Composition As Boolean
        Dim Nature_Support As Boolean
        Dim Couche As Boolean
    End Structure


    ''' <summary>
    ''' Handles each folder entry whose name contains .vdd, compared case-insensitively, one file
    ''' after another. Rows from later files are therefore appended after earlier ones, and their
    ''' numbering continues.
    ''' </summary>
    Public Sub Remplir_Base_util_GlassAssembly()
        Dim Fichier As String
        Dim Fichiers_to_open As String
        Dim Ligne As String = ""
        Dim NumLigne As Short = 1
        Dim Signal As Short


        ' Dir with a pattern starts the enumeration, and Dir() at the end of the loop returns the
        ' next match until it returns an empty string. Nothing between these two calls may call
        ' Dir with a pattern, or the enumeration would restart.
        Fichier = Dir(Declarations.PATHTEMP & "\Base Utilisateur\Vitrages\" & "*.vdd")

        ' Signal adds up the line counts of all files together and is not reset between files.
        Signal = 0
        Do While Fichier <> ""
            If InStr(Fichier, ".vdd", CompareMethod.Text) > 0 Then
                ' This handle stays open while RemplirTable_GlassAssembly opens the same path
                ' again under another FreeFile number. Both opens request shared read access.
                Dim Num_Fic_Glass As Short = CShort(VB.FreeFile())

                Fichiers_to_open = Declarations.PATHTEMP & "\Base Utilisateur\Vitrages\" & Fichier
                FileOpen(Num_Fic_Glass, Fichiers_to_open, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                ' This pass only counts lines and leaves the handle at end of file. The records
                ' themselves are parsed from a fresh open in the called function.
                While Not EOF(Num_Fic_Glass)    'Comptage du nombre de lignes
                    Ligne = LineInput(Num_Fic_Glass)
                    Signal = CShort(Signal + 1)
                End While

                ' The returned value is the grid's row count after this file. The callee numbers
                ' its rows from T_grdBase.RowCount, not from the NumLigne it receives.
                NumLigne = RemplirTable_GlassAssembly(Fichiers_to_open, NumLigne)
                FileClose(Num_Fic_Glass)
            End If
            Fichier = Dir()
        Loop

    End Sub

    ''' <summary>
    ''' Adds a grid row for each record of NomFic whose supplier (field 18) and glass (field 1)
    ''' equal the items selected in ListRechercheFournisseur and ListRechercheVerre, with tabs
    ''' stripped from the selected text. Returns the grid's row count afterwards, or 0 if any
    ''' exception occurs.
    ''' </summary>
    Private Function RemplirTable_GlassAssembly(ByRef NomFic As String, ByRef NumLigne As Short) As Short
        Dim i As Integer
        Dim Ligne As String
        Dim Enreg As Object
        Dim signal As Short
        Dim RemplirTable As Short
        Dim Num As Integer

        ' Both branches give RowCount, so numbering continues after the existing rows. For
        ' example, with 3 rows already present, the first added row gets number 4.
        If frmRechercheVerre_GlassAssemblyUtil.T_grdBase.RowCount = 0 Then
            Num = 0
        Else
            Num = frmRechercheVerre_GlassAssemblyUtil.T_grdBase.RowCount
        End If
        ' A single 21-element buffer (indices 0 to 20) is refilled for each accepted record before
        ' Rows.Add.
        Dim Figure(20) As String
        Ligne = ""

        signal = CShort(FreeFile())
        FileOpen(signal, NomFic, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        Try
            While Not EOF(signal)
                Ligne = LineInput(signal)

                ' i counts every physical line, including skipped short ones, so Figure(19) holds
                ' the record's real line number in the file.
                i = i + 1
                Enreg = Split(Ligne, vbTab)

                ' Records with fewer than 21 tab-separated fields are skipped, because field 20 is
                ' read below.
                If Enreg.Length < 21 Then
                Else

                    ' Enreg holds the strings produced by Split, so these are string comparisons.
                    ' If either list has no selected item, SelectedItem is Nothing, and the
                    ' resulting exception ends processing of the whole file through the Catch.
                    If Enreg(18) = Replace(frmRechercheVerre_GlassAssemblyUtil.ListRechercheFournisseur.SelectedItem.ToString, vbTab, "") And _
                        Enreg(1) = Replace(frmRechercheVerre_GlassAssemblyUtil.ListRechercheVerre.SelectedItem.ToString, vbTab, "") Then

                        If Declarations.FlagSpectra Then
                            ' Builds the composition label from fields 3 to 7. A zero in field 4
                            ' gives field 3 alone. Otherwise fields 3 and 4 are joined with a dot,
                            ' and each of fields 5 to 7 is appended only when it is non-zero. For
                            ' example, 4,16,4,0,0 gives 4.16.4 and 6,0,4,0,0 gives 6. A tested
                            ' field that CDbl cannot parse throws and stops the file.
                            Dim EP_1 As String = Ligne.Split(ControlChars.Tab)(3)
                            Dim EP_2 As String = Ligne.Split(ControlChars.Tab)(4)
                            Dim EP_3 As String = Ligne.Split(ControlChars.Tab)(5)
                            Dim EP_4 As String = Ligne.Split(ControlChars.Tab)(6)
                            Dim EP_5 As String = Ligne.Split(ControlChars.Tab)(7)
                            Dim str As String
                            If CDbl(EP_2) = 0 Then
                                str = EP_1
                            Else
                                str = EP_1 & "." & EP_2
                                If CDbl(EP_3) <> 0 Then
                                    str = str & "." & EP_3
                                End If
                                If CDbl(EP_4) <> 0 Then
                                    str = str & "." & EP_4
                                End If
                                If CDbl(EP_5) <> 0 Then
                                    str = str & "." & EP_5
                                End If
                            End If

                            ' In FlagSpectra mode only records whose field 19, passed through
                            ' getNum, is 1 or 2 are shown. The other mode accepts 0 or 1, so code
                            ' 1 appears in both modes.
                            If getNum(Enreg(19)) = "1" Or getNum(Enreg(19)) = "2" Then

                                Num += 1
                                ' Column 0 holds the running row number and column 1 the selected
                                ' supplier text.
                                Figure(0) = CStr(Num)
                                Figure(1) = Replace(frmRechercheVerre_GlassAssemblyUtil.ListRechercheFournisseur.SelectedItem.ToString, vbTab, "")

                                Figure(2) = Enreg(0)
                                Figure(3) = Enreg(2)
                                Figure(4) = Enreg(8)
                                Figure(5) = Enreg(9)
                                ' Enreg is an Object, so 100 - Enreg(8) converts the field text to
                                ' a number late-bound, using the current culture. The result is
                                ' rounded to one decimal, and a comma separator is turned into a
                                ' dot. For example, field 8 = 70 and field 9 = 12.5 give 100 - 70
                                ' - 12.5 = 17.5.
                                Figure(6) = CStr(System.Math.Round((100 - Enreg(8)) - Enreg(9), 1)).Replace(",", ".")
                                Figure(7) = Enreg(10)
                                ' Columns 8, 11 and 14 follow the same rule. They hold 100 minus
                                ' fields 8 and 10, 100 minus fields 11 and 12, and 100 minus
                                ' fields 11 and 14, respectively.
                                Figure(8) = CStr(Math.Round((100 - Enreg(8)) - Enreg(10), 1)).Replace(",", ".")
                                Figure(9) = Enreg(11)
                                Figure(10) = Enreg(12)
                                Figure(11) = CStr(Math.Round((100 - Enreg(11)) - Enreg(12), 1)).Replace(",", ".")
                                Figure(12) = Enreg(13)
                                Figure(13) = Enreg(14)
                                Figure(14) = CStr(Math.Round((100 - Enreg(11)) - Enreg(14), 1)).Replace(",", ".")
                                Figure(15) = Enreg(15)
                                Figure(16) = Enreg(20)
                                ' Columns 17 to 20 keep the source path, the raw field 19 code,
                                ' the line number and the composition label.
                                Figure(17) = NomFic
                                Figure(18) = Enreg(19)
                                Figure(19) = CStr(i)
                                Figure(20) = str
                                ' Rows.Add takes the array as the cell values of one new row, in
                                ' column order.
                                frmRechercheVerre_GlassAssemblyUtil.T_grdBase.Rows.Add(Figure)
                            End If

                        Else
                            Dim EP_1 As String = Ligne.Split(ControlChars.Tab)(3)
                            Dim EP_2 As String = Ligne.Split(ControlChars.Tab)(4)
                            Dim EP_3 As String = Ligne.Split(ControlChars.Tab)(5)
                            Dim EP_4 As String = Ligne.Split(ControlChars.Tab)(6)
                            Dim EP_5 As String = Ligne.Split(ControlChars.Tab)(7)
                            Dim str As String

                            If CDbl(EP_2) = 0 Then
                                str = EP_1
                            Else
                                str = EP_1 & "." & EP_2
                                If CDbl(EP_3) <> 0 Then
                                    str = str & "." & EP_3
                                End If
                                If CDbl(EP_4) <> 0 Then
                                    str = str & "." & EP_4
                                End If
                                If CDbl(EP_5) <> 0 Then
                                    str = str & "." & EP_5
                                End If
                            End If

                            ' Without FlagSpectra, only field 19 codes 0 or 1 are accepted. The
                            ' row layout is the same as in the branch above.
                            If getNum(Enreg(19)) = "0" Or getNum(Enreg(19)) = "1" Then
                                Num += 1
                                Figure(0) = CStr(Num)
                                Figure(1) = Replace(frmRechercheVerre_GlassAssemblyUtil.ListRechercheFournisseur.SelectedItem.ToString, vbTab, "")
                                Figure(2) = Enreg(0)
                                Figure(3) = Enreg(2)
                                Figure(4) = Enreg(8)
                                Figure(5) = Enreg(9)
                                Figure(6) = CStr(Math.Round((100 - Enreg(8)) - Enreg(9), 1)).Replace(",", ".")
                                Figure(7) = Enreg(10)
                                Figure(8) = CStr(Math.Round((100 - Enreg(8)) - Enreg(10), 1)).Replace(",", ".")
                                Figure(9) = Enreg(11)
                                Figure(10) = Enreg(12)
                                Figure(11) = CStr(Math.Round((100 - Enreg(11)) - Enreg(12), 1)).Replace(",", ".")
                                Figure(12) = Enreg(13)
                                Figure(13) = Enreg(14)
                                Figure(14) = CStr(Math.Round((100 - Enreg(11)) - Enreg(14), 1)).Replace(",", ".")
                                Figure(15) = Enreg(15)
                                Figure(16) = Enreg(20)
                                Figure(17) = NomFic
                                Figure(18) = Enreg(19)
                                Figure(19) = CStr(i)
                                Figure(20) = str
                                frmRechercheVerre_GlassAssemblyUtil.T_grdBase.Rows.Add(Figure)
                            End If


                        End If
                    End If
                End If
            End While

            ' FileClose sits inside the Try. After an exception the file number is not closed,
            ' RemplirTable keeps its default of 0, and rows already added stay in the grid.
            FileClose(signal)
            RemplirTable = CShort(Num)
        Catch ex As Exception
        End Try
        Return RemplirTable
    End Function


    ''' <summary>
    ''' Builds rows the same way as RemplirTable_GlassAssembly, but NumLigne sets how many list
    ''' selections must match. A value of 1 tests the supplier (field 18) only, 2 adds the glass
    ''' (field 1), and 3 also adds the designation (field 0). Any other value matches no record.
    ''' Returns the grid's row count afterwards, or 0 on exception.
    ''' </summary>
    Public Function RemplirTable_frmGlassAssembly(ByRef NomFic As String, ByRef NumLigne As Short) As Short
        Dim i As Integer
        Dim Ligne As String
        Dim Enreg As Object
        Dim Trouve As Boolean
        Dim signal As Short
        Dim RemplirTable As Short
        Dim Num As Integer

        ' Row numbers continue from the current grid count, as in RemplirTable_GlassAssembly.
        If frmRechercheVerre_GlassAssemblyUtil.T_grdBase.RowCount = 0 Then
            Num = 0
        Else
            Num = frmRechercheVerre_GlassAssemblyUtil.T_grdBase.RowCount
        End If

        Dim Figure(20) As String
        Ligne = ""

        signal = CShort(FreeFile())
        FileOpen(signal, NomFic, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        Try
            While Not EOF(signal)
                Ligne = LineInput(signal)
                i = i + 1
                Enreg = Split(Ligne, vbTab)
                If Enreg.Length < 21 Then
                Else
                    ' Trouve is reset for each record so that a match on an earlier line cannot
                    ' carry over.
                    Trouve = False

                    If NumLigne = 1 Then
                        If Enreg(18) = Replace(frmRechercheVerre_GlassAssemblyUtil.ListRechercheFournisseur.SelectedItem.ToString, vbTab, "") Then
                            Trouve = True
                        Else
                            Trouve = False
                        End If
                    ElseIf NumLigne = 2 Then
                        If Enreg(18) = Replace(frmRechercheVerre_GlassAssemblyUtil.ListRechercheFournisseur.SelectedItem.ToString, vbTab, "") And _
                        Enreg(1) = Replace(frmRechercheVerre_GlassAssemblyUtil.ListRechercheVerre.SelectedItem.ToString, vbTab, "") Then
                            Trouve = True
                        Else
                            Trouve = False
                        End If
                    ElseIf NumLigne = 3 Then
                        If Enreg(18) = Replace(frmRechercheVerre_GlassAssemblyUtil.ListRechercheFournisseur.SelectedItem.ToString, vbTab, "") And _
                        Enreg(1) = Replace(frmRechercheVerre_GlassAssemblyUtil.ListRechercheVerre.SelectedItem.ToString, vbTab, "") And _
                        Enreg(0) = Replace(frmRechercheVerre_GlassAssemblyUtil.ListRechercheDesignation.SelectedItem.ToString, vbTab, "") Then
                            Trouve = True
                        Else
                            Trouve = False
                        End If
                    End If

                    If Trouve Then
                        If Declarations.FlagSpectra Then
                            ' The composition label and the field 19 filter are built exactly as
                            ' in RemplirTable_GlassAssembly. In this FlagSpectra branch, codes 1
                            ' or 2 are accepted.
                            Dim EP_1 As String = Ligne.Split(ControlChars.Tab)(3)
                            Dim EP_2 As String = Ligne.Split(ControlChars.Tab)(4)
                            Dim EP_3 As String = Ligne.Split(ControlChars.Tab)(5)
                            Dim EP_4 As String = Ligne.Split(ControlChars.Tab)(6)
                            Dim EP_5 As String = Ligne.Split(ControlChars.Tab)(7)

                            Dim str As String
                            If CDbl(EP_2) = 0 Then
                                str = EP_1
                            Else
                                str = EP_1 & "." & EP_2
                                If CDbl(EP_3) <> 0 Then
                                    str = str & "." & EP_3
                                End If
                                If CDbl(EP_4) <> 0 Then
                                    str = str & "." & EP_4
                                End If
                                If CDbl(EP_5) <> 0 Then
                                    str = str & "." & EP_5
                                End If
                            End If

                            If getNum(Enreg(19)) = "1" Or getNum(Enreg(19)) = "2" Then
                                Num += 1
                                Figure(0) = CStr(Num)
                                Figure(1) = Replace(frmRechercheVerre_GlassAssemblyUtil.ListRechercheFournisseur.SelectedItem.ToString, vbTab, "")
                                Figure(2) = Enreg(0)
                                Figure(3) = Enreg(2)
                                Figure(4) = Enreg(8)
                                Figure(5) = Enreg(9)
                                Figure(6) = CStr(Math.Round((100 - Enreg(8)) - Enreg(9), 1)).Replace(",", ".")
                                Figure(7) = Enreg(10)
                                Figure(8) = CStr(Math.Round((100 - Enreg(8)) - Enreg(10), 1)).Replace(",", ".")
                                Figure(9) = Enreg(11)
                                Figure(10) = Enreg(12)
                                Figure(11) = CStr(Math.Round((100 - Enreg(11)) - Enreg(12), 1)).Replace(",", ".")
                                Figure(12) = Enreg(13)
                                Figure(13) = Enreg(14)
                                Figure(14) = CStr(Math.Round((100 - Enreg(11)) - Enreg(14), 1)).Replace(",", ".")
                                Figure(15) = Enreg(15)
                                Figure(16) = Enreg(20)
                                Figure(17) = NomFic
                                Figure(18) = Enreg(19)
                                Figure(19) = CStr(i)
                                Figure(20) = str

                                frmRechercheVerre_GlassAssemblyUtil.T_grdBase.Rows.Add(Figure)
                            End If

                        Else

                            ' Without FlagSpectra, field 19 codes 0 or 1 are accepted.
                            Dim EP_1 As String = Ligne.Split(ControlChars.Tab)(3)
                            Dim EP_2 As String = Ligne.Split(ControlChars.Tab)(4)
                            Dim EP_3 As String = Ligne.Split(ControlChars.Tab)(5)
                            Dim EP_4 As String = Ligne.Split(ControlChars.Tab)(6)
                            Dim EP_5 As String = Ligne.Split(ControlChars.Tab)(7)

                            Dim str As String
                            If CDbl(EP_2) = 0 Then
                                str = EP_1
                            Else
                                str = EP_1 & "." & EP_2
                                If CDbl(EP_3) <> 0 Then
                                    str = str & "." & EP_3
                                End If
                                If CDbl(EP_4) <> 0 Then
                                    str = str & "." & EP_4
                                End If
                                If CDbl(EP_5) <> 0 Then
                                    str = str & "." & EP_5
                                End If
                            End If

                            If getNum(Enreg(19)) = "0" Or getNum(Enreg(19)) = "1" Then

                                Num += 1
                                Figure(0) = CStr(Num)
                                Figure(1) = Replace(frmRechercheVerre_GlassAssemblyUtil.ListRechercheFournisseur.SelectedItem.ToString, vbTab, "")
                                Figure(2) = Enreg(0)
                                Figure(3) = Enreg(2)
                                Figure(4) = Enreg(8)
                                Figure(5) = Enreg(9)
                                Figure(6) = CStr(Math.Round((100 - Enreg(8)) - Enreg(9), 1)).Replace(",", ".")
                                Figure(7) = Enreg(10)
                                Figure(8) = CStr(Math.Round((100 - Enreg(8)) - Enreg(10), 1)).Replace(",", ".")
                                Figure(9) = Enreg(11)
                                Figure(10) = Enreg(12)
                                Figure(11) = CStr(Math.Round((100 - Enreg(11)) - Enreg(12), 1)).Replace(",", ".")
                                Figure(12) = Enreg(13)
                                Figure(13) = Enreg(14)
                                Figure(14) = CStr(Math.Round((100 - Enreg(11)) - Enreg(14), 1)).Replace(",", ".")
                                Figure(15) = Enreg(15)
                                Figure(16) = Enreg(20)
                                Figure(17) = NomFic
                                Figure(18) = Enreg(19)
                                Figure(19) = CStr(i)
                                Figure(20) = str

                                frmRechercheVerre_GlassAssemblyUtil.T_grdBase.Rows.Add(Figure)
                            End If

                        End If
                    End If
                End If
            End While

            FileClose(signal)
            ' Clearing the selection in both grids leaves no row highlighted after loading. This
            ' step is reached only when the loop finishes without an exception.
            frmRechercheVerre_GlassAssemblyUtil.T_grdBase.ClearSelection()
            frmRechercheVerre_GlassAssemblyUtil.T_grdSelection.ClearSelection()
            RemplirTable = CShort(Num)
        Catch ex As Exception
        End Try

        Return RemplirTable
    End Function


    ''' <summary>
    ''' Returns True as soon as an element equals chaine; otherwise it returns the function's
    ''' default value, False. An array with no elements has UBound -1, so the loop does not run and
    ''' the result is False.
    ''' </summary>
    Public Function Trouver(ByRef Tab_Gamme() As String, ByRef chaine As String) As Boolean
        Dim i As Short

        ' The counter is a Short, so the array's upper bound must fit in a Short (at most 32767)
        ' for CShort to succeed.
        For i = 0 To CShort(UBound(Tab_Gamme))
            If Tab_Gamme(i) = chaine Then
                Trouver = True
                Exit Function
            End If
        Next i
    End Function


End Module
