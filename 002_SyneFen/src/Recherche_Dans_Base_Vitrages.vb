' Loads glazing records from tab-separated .vdd text files into the T_grdBase grid of
' frmRechercheVerre, keeping only records that match the supplier, glass and designation chosen in
' that form's lists. Remplir_Base_util walks the .vdd files of the user glazing folder and hands
' each one to RemplirTable, which filters on supplier and glass. RemplirTable_FormRechercheverre
' does the same for one file, with a filter depth chosen by the caller. Both fillers number new
' rows after the grid's current row count, so repeated calls append rather than restart. Both also
' choose which records to show from the shared flagSpectra mode, while Trouver is a separate
' exact-match lookup in a string array.
Option Strict Off
Option Explicit On
Module Recherche_Dans_Base_Vitrages
	
	Private Structure Feuil
		Dim Nb_Comp As Byte
		Dim Ep_Comp As Single
	End Structure
	
	Private Index As Short
	''' <summary>
	''' Scans the user glazing folder and appends the matching rows of every .vdd file to the search
	''' grid. Each file is read to its end here. RemplirTable then opens it again by path under its
	''' own file number while this handle is still open, and does the filtering. This handle is
	''' closed only after that call returns.
	''' </summary>
	Public Sub Remplir_Base_util()
		Dim liste As String
		Dim Ligne_Lect As String = ""
		Dim Numligne As Short = 1
		Dim nbtotal As Short = 0
		Dim Nfich As Short
		Dim NomFichier As String
		
		' Dir with a pattern starts the enumeration and returns the first matching name, or an
		' empty string when nothing matches. The argument-less Dir() at the end of the loop
		' returns the next name, so the loop ends when it gets the empty string.
		liste = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\" & "*.vdd")
		Do While liste <> ""
			' CompareMethod.Text makes the extension test ignore case.
			If InStr(liste, ".vdd", CompareMethod.Text) > 0 Then
				Nfich = FreeFile
				NomFichier = PATHTEMP & "\Base Utilisateur\Vitrages\" & liste
				FileOpen(Nfich, NomFichier, OpenMode.Input, OpenAccess.Read)
				Do While Not EOF(Nfich) ' Tant que la fin du fichier n'est pas atteinte.
					Ligne_Lect = LineInput(Nfich)
					nbtotal = nbtotal + 1
				Loop
                ' RemplirTable numbers its rows from the grid's RowCount, not from the value
                ' passed in, and it returns 0 if its read ends in an exception.
                Numligne = RemplirTable(NomFichier, Numligne)
				FileClose(Nfich)
			End If
			liste = Dir()
		Loop
		
	End Sub
    ''' <summary>
    ''' Appends to T_grdBase the records of one file that match the form's selection, and returns
    ''' the running row number after the last added row. NumLigne sets how many lists take part: 1
    ''' compares field 18 with the supplier; 2 also compares field 1 with the glass list; 3 also
    ''' compares field 0 with the designation list. Any other value matches nothing. Each list used
    ''' must have a SelectedItem, otherwise ToString fails on Nothing and the Catch ends the scan.
    ''' </summary>
    Public Function RemplirTable_FormRechercheverre(ByRef NomFic As String, ByRef NumLigne As Short) As Short
        Dim ligne As Integer
        Dim Ligne_Lect As String
        Dim T_verres As Object
        Dim Nfich As Short
        Dim total As Integer
        Dim T_dt() As String
        Dim lambda1 As String


        Dim Vitrage_Spec As String
        Dim l1, l2, l3, l4 As String

        Dim Vitrage_NSpec As String
        Dim ln1, ln2, ln3, ln4 As String


        ' Starting from the current row count keeps the numbering in slot 0 continuous when
        ' several files are loaded into the same grid. For example, with 5 rows already present,
        ' the first row added here is numbered 6.
        If (frmRechercheVerre.T_grdBase.RowCount = 0) Then
            total = 0
        Else
            total = CType(frmRechercheVerre.T_grdBase.RowCount, Integer)
        End If

        ' One buffer of 21 slots (indices 0 to 20) is refilled for each matching record and handed
        ' to Rows.Add.
        ReDim T_dt(20)
        ligne = 0
        Ligne_Lect = ""

        Nfich = FreeFile
        ' The file is opened before the Try, so a failure to open it reaches the caller without
        ' passing through the Catch.
        FileOpen(Nfich, NomFic, OpenMode.Input, OpenAccess.Read)
        Try
            Do While Not EOF(Nfich) ' Tant que la fin du fichier n'est pas atteinte.  loop sur les verres                    

                Ligne_Lect = LineInput(Nfich)
                ligne = ligne + 1

                ' Fields are separated by tabs, and a usable record needs at least 21 fields.
                ' Shorter lines, such as blank ones, are skipped, but ligne still counts them, so
                ' slot 19 holds the physical line number in the file.
                T_verres = Split(Ligne_Lect, Chr(9))

                If T_verres.Length < 21 Then  ' x ligne ou valeur on continues
                Else  ' x ligne valide 

                    Dim Trouve As Boolean = False
                    If NumLigne = 1 Then
                        ' Tabs are removed from the selected list text before it is compared with
                        ' a field, because a field produced by the tab split cannot itself contain
                        ' a tab.
                        If T_verres(18) = Replace(frmRechercheVerre.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "") Then Trouve = True Else Trouve = False
                    ElseIf NumLigne = 2 Then
                        If (T_verres(18) = Replace(frmRechercheVerre.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "")) And (T_verres(1) = Replace(frmRechercheVerre.ListRechercheVerre.SelectedItem.ToString, Chr(9), "")) Then Trouve = True Else Trouve = False
                    ElseIf NumLigne = 3 Then
                        If (T_verres(18) = Replace(frmRechercheVerre.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "")) And (T_verres(1) = Replace(frmRechercheVerre.ListRechercheVerre.SelectedItem.ToString, Chr(9), "")) And (T_verres(0) = Replace(frmRechercheVerre.ListRechercheDesignation.SelectedItem.ToString, Chr(9), "")) Then Trouve = True Else Trouve = False
                    End If

                    If Trouve Then
                        ' flagSpectra decides which records are shown. In spectral mode these are
                        ' records whose field 19 gives 1 or 2 through getNum; otherwise they are
                        ' records giving 0 or 1. A record marked 1 therefore appears in both
                        ' modes.
                        If flagSpectra Then

                            ' Fields 3 to 7 build the label stored in slot 20. If field 4 is zero,
                            ' the label is field 3 alone. Otherwise fields 3 and 4 are joined with
                            ' a dot, and each of fields 5, 6 and 7 that is not zero is appended
                            ' after another dot. For example, 4, 16, 4, 0, 0 gives "4.16.4", and
                            ' 6, 0, 12, 4, 0 gives "6". With Option Strict Off, each comparison
                            ' with 0 converts the text to a number, so a non-numeric field raises
                            ' an exception that ends this file's scan in the Catch.
                            lambda1 = Ligne_Lect.Split(CChar(Chr(9)))(3)
                            Vitrage_Spec = Ligne_Lect.Split(CChar(Chr(9)))(4)
                            l2 = Ligne_Lect.Split(CChar(Chr(9)))(5)
                            l3 = Ligne_Lect.Split(CChar(Chr(9)))(6)
                            l4 = Ligne_Lect.Split(CChar(Chr(9)))(7)
                            If Vitrage_Spec = 0 Then
                                l1 = lambda1
                            Else
                                l1 = lambda1 & "." & Vitrage_Spec
                                If l2 <> 0 Then l1 = l1 & "." & l2
                                If l3 <> 0 Then l1 = l1 & "." & l3
                                If l4 <> 0 Then l1 = l1 & "." & l4
                            End If

                            'En spectro

                            If (getNum(T_verres(19)) = "1") Or (getNum(T_verres(19)) = "2") Then ' Affichage en spectro uniquement

                                ' total rises only for rows actually added, so the returned value
                                ' is the starting row count plus the rows added from this file.
                                total = total + 1
                                T_dt(0) = CStr(total)
                                T_dt(1) = Replace(frmRechercheVerre.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "")
                                T_dt(2) = T_verres(0)
                                T_dt(3) = T_verres(2)
                                T_dt(4) = T_verres(8)
                                T_dt(5) = T_verres(9)
                                ' Slot 6 is 100 minus fields 8 and 9, rounded to one decimal and
                                ' written with a point even where the culture uses a decimal
                                ' comma. For example, 42.3 and 35.1 give "22.6". Slots 8, 11 and
                                ' 14 use the same rule with fields 8 and 10, fields 11 and 12, and
                                ' fields 11 and 14.
                                T_dt(6) = CStr(Math.Round(100 - T_verres(8) - T_verres(9), 1)).Replace(",", ".")
                                T_dt(7) = T_verres(10)
                                T_dt(8) = CStr(Math.Round(100 - T_verres(8) - T_verres(10), 1)).Replace(",", ".")
                                T_dt(9) = T_verres(11)
                                T_dt(10) = T_verres(12)
                                T_dt(11) = CStr(Math.Round(100 - T_verres(11) - T_verres(12), 1)).Replace(",", ".")
                                T_dt(12) = T_verres(13)
                                T_dt(13) = T_verres(14)
                                T_dt(14) = CStr(Math.Round(100 - T_verres(11) - T_verres(14), 1)).Replace(",", ".")

                                T_dt(15) = T_verres(15)    ' epaiseur
                                T_dt(16) = T_verres(20)

                                T_dt(17) = NomFic
                                T_dt(18) = T_verres(19)
                                ' Slots 17 and 19 store the source path and the line number of the
                                ' record with each grid row.
                                T_dt(19) = CStr(ligne)
                                T_dt(20) = l1

                                frmRechercheVerre.T_grdBase.Rows.Add(T_dt)
                            End If
                        Else
                            lambda1 = Ligne_Lect.Split(CChar(Chr(9)))(3)
                            Vitrage_NSpec = Ligne_Lect.Split(CChar(Chr(9)))(4)
                            ln2 = Ligne_Lect.Split(CChar(Chr(9)))(5)
                            ln3 = Ligne_Lect.Split(CChar(Chr(9)))(6)
                            ln4 = Ligne_Lect.Split(CChar(Chr(9)))(7)
                            ' This follows the same label rule as the spectral branch, kept in
                            ' separate variables.
                            If Vitrage_NSpec = 0 Then
                                ln1 = lambda1
                            Else
                                ln1 = lambda1 & "." & Vitrage_NSpec
                                If ln2 <> 0 Then ln1 = ln1 & "." & ln2
                                If ln3 <> 0 Then ln1 = ln1 & "." & ln3
                                If ln4 <> 0 Then ln1 = ln1 & "." & ln4
                            End If

                            'En nanno

                            If (getNum(T_verres(19)) = "0") Or (getNum(T_verres(19)) = "1") Then ' Affichage en nanno

                                ' Slots are filled exactly as in the spectral branch, and only the
                                ' field 19 test above differs.
                                total = total + 1
                                T_dt(0) = CStr(total)
                                T_dt(1) = Replace(frmRechercheVerre.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "")
                                T_dt(2) = T_verres(0)
                                T_dt(3) = T_verres(2)
                                T_dt(4) = T_verres(8)
                                T_dt(5) = T_verres(9)
                                T_dt(6) = CStr(Math.Round(100 - T_verres(8) - T_verres(9), 1)).Replace(",", ".")
                                T_dt(7) = T_verres(10)
                                T_dt(8) = CStr(Math.Round(100 - T_verres(8) - T_verres(10), 1)).Replace(",", ".")
                                T_dt(9) = T_verres(11)
                                T_dt(10) = T_verres(12)
                                T_dt(11) = CStr(Math.Round(100 - T_verres(11) - T_verres(12), 1)).Replace(",", ".")
                                T_dt(12) = T_verres(13)
                                T_dt(13) = T_verres(14)
                                T_dt(14) = CStr(Math.Round(100 - T_verres(11) - T_verres(14), 1)).Replace(",", ".")

                                T_dt(15) = T_verres(15)    ' epaiseur
                                T_dt(16) = T_verres(20)

                                T_dt(17) = NomFic
                                T_dt(18) = T_verres(19)
                                T_dt(19) = CStr(ligne)
                                T_dt(20) = ln1

                                frmRechercheVerre.T_grdBase.Rows.Add(T_dt)
                            End If


                        End If
                    End If
                End If


            Loop

            FileClose(Nfich)
            ' Selection is cleared on both grids only after a complete read, and the exception
            ' path leaves it as it was.
            frmRechercheVerre.T_grdBase.ClearSelection()
            frmRechercheVerre.T_grdSelection.ClearSelection()
            RemplirTable_FormRechercheverre = total

        Catch ex As Exception
            ' On any exception the file is closed and the function returns the Short default 0,
            ' while rows already added from this file stay in the grid.
            FileClose(Nfich)

        End Try

    End Function

        ''' <summary>
        ''' Uses the same row layout and spectral or nanno choice as
        ''' RemplirTable_FormRechercheverre, but always matches on supplier (field 18) and glass
        ''' (field 1) together and leaves grid selections as they are. NumLigne is not read, and
        ''' numbering continues from the grid's RowCount.
        ''' </summary>
        Private Function RemplirTable(ByRef NomFic As String, ByRef NumLigne As Short) As Short
            Dim ligne As Integer
            Dim Ligne_Lect As String
            Dim T_verres As Object
            Dim Nfich As Short
            Dim total As Integer
            Dim T_dt() As String
            Dim lambda1 As String


            Dim Vitrage_Spec As String
            Dim l1, l2, l3, l4 As String

            Dim Vitrage_NSpec As String
            Dim ln1, ln2, ln3, ln4 As String


            If (frmRechercheVerre.T_grdBase.RowCount = 0) Then
                total = 0
            Else
                total = CType(frmRechercheVerre.T_grdBase.RowCount, Integer)
            End If

            ReDim T_dt(20)
            ligne = 0
            Ligne_Lect = ""

            Nfich = FreeFile
            ' As above, the open happens outside the Try, so an open failure goes back to
            ' Remplir_Base_util.
            FileOpen(Nfich, NomFic, OpenMode.Input, OpenAccess.Read)
            Try
                Do While Not EOF(Nfich) ' Tant que la fin du fichier n'est pas atteinte.  loop sur les verres                    

                    Ligne_Lect = LineInput(Nfich)
                    ligne = ligne + 1

                    T_verres = Split(Ligne_Lect, Chr(9))

                    If T_verres.Length < 21 Then  ' x ligne ou valeur on continues
                    Else  ' x ligne valide 

                        ' The designation list plays no part here, so every designation of the
                        ' selected supplier and glass is listed.
                        If (T_verres(18) = Replace(frmRechercheVerre.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "")) And (T_verres(1) = Replace(frmRechercheVerre.ListRechercheVerre.SelectedItem.ToString, Chr(9), "")) Then


                            If flagSpectra Then

                                lambda1 = Ligne_Lect.Split(CChar(Chr(9)))(3)
                                Vitrage_Spec = Ligne_Lect.Split(CChar(Chr(9)))(4)
                                l2 = Ligne_Lect.Split(CChar(Chr(9)))(5)
                                l3 = Ligne_Lect.Split(CChar(Chr(9)))(6)
                                l4 = Ligne_Lect.Split(CChar(Chr(9)))(7)
                                If Vitrage_Spec = 0 Then
                                    l1 = lambda1
                                Else
                                    l1 = lambda1 & "." & Vitrage_Spec
                                    If l2 <> 0 Then l1 = l1 & "." & l2
                                    If l3 <> 0 Then l1 = l1 & "." & l3
                                    If l4 <> 0 Then l1 = l1 & "." & l4
                                End If

                                'En spectro

                                If (getNum(T_verres(19)) = "1") Or (getNum(T_verres(19)) = "2") Then ' Affichage en spectro uniquement

                                    total = total + 1
                                    T_dt(0) = CStr(total)
                                    T_dt(1) = Replace(frmRechercheVerre.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "")
                                    T_dt(2) = T_verres(0)
                                    T_dt(3) = T_verres(2)
                                    T_dt(4) = T_verres(8)
                                    T_dt(5) = T_verres(9)
                                    T_dt(6) = CStr(Math.Round(100 - T_verres(8) - T_verres(9), 1)).Replace(",", ".")
                                    T_dt(7) = T_verres(10)
                                    T_dt(8) = CStr(Math.Round(100 - T_verres(8) - T_verres(10), 1)).Replace(",", ".")
                                    T_dt(9) = T_verres(11)
                                    T_dt(10) = T_verres(12)
                                    T_dt(11) = CStr(Math.Round(100 - T_verres(11) - T_verres(12), 1)).Replace(",", ".")
                                    T_dt(12) = T_verres(13)
                                    T_dt(13) = T_verres(14)
                                    T_dt(14) = CStr(Math.Round(100 - T_verres(11) - T_verres(14), 1)).Replace(",", ".")

                                    T_dt(15) = T_verres(15)    ' epaiseur
                                    T_dt(16) = T_verres(20)

                                    T_dt(17) = NomFic
                                    T_dt(18) = T_verres(19)
                                    T_dt(19) = CStr(ligne)
                                    T_dt(20) = l1

                                    ' Rows from successive files land in the same grid, and each
                                    ' file's numbering starts from the RowCount it finds.
                                    frmRechercheVerre.T_grdBase.Rows.Add(T_dt)
                                End If
                            Else
                                lambda1 = Ligne_Lect.Split(CChar(Chr(9)))(3)
                                Vitrage_NSpec = Ligne_Lect.Split(CChar(Chr(9)))(4)
                                ln2 = Ligne_Lect.Split(CChar(Chr(9)))(5)
                                ln3 = Ligne_Lect.Split(CChar(Chr(9)))(6)
                                ln4 = Ligne_Lect.Split(CChar(Chr(9)))(7)
                                If Vitrage_NSpec = 0 Then
                                    ln1 = lambda1
                                Else
                                    ln1 = lambda1 & "." & Vitrage_NSpec
                                    If ln2 <> 0 Then ln1 = ln1 & "." & ln2
                                    If ln3 <> 0 Then ln1 = ln1 & "." & ln3
                                    If ln4 <> 0 Then ln1 = ln1 & "." & ln4
                                End If

                                'En nanno

                                If (getNum(T_verres(19)) = "0") Or (getNum(T_verres(19)) = "1") Then ' Affichage en nanno

                                    total = total + 1
                                    T_dt(0) = CStr(total)
                                    T_dt(1) = Replace(frmRechercheVerre.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "")
                                    T_dt(2) = T_verres(0)
                                    T_dt(3) = T_verres(2)
                                    T_dt(4) = T_verres(8)
                                    T_dt(5) = T_verres(9)
                                    T_dt(6) = CStr(Math.Round(100 - T_verres(8) - T_verres(9), 1)).Replace(",", ".")
                                    T_dt(7) = T_verres(10)
                                    T_dt(8) = CStr(Math.Round(100 - T_verres(8) - T_verres(10), 1)).Replace(",", ".")
                                    T_dt(9) = T_verres(11)
                                    T_dt(10) = T_verres(12)
                                    T_dt(11) = CStr(Math.Round(100 - T_verres(11) - T_verres(12), 1)).Replace(",", ".")
                                    T_dt(12) = T_verres(13)
                                    T_dt(13) = T_verres(14)
                                    T_dt(14) = CStr(Math.Round(100 - T_verres(11) - T_verres(14), 1)).Replace(",", ".")

                                    T_dt(15) = T_verres(15)    ' epaiseur
                                    T_dt(16) = T_verres(20)

                                    T_dt(17) = NomFic
                                    T_dt(18) = T_verres(19)
                                    T_dt(19) = CStr(ligne)
                                    T_dt(20) = ln1

                                    frmRechercheVerre.T_grdBase.Rows.Add(T_dt)
                                End If


                            End If
                        End If
                    End If


                Loop

                FileClose(Nfich)
                ' On a full read this is the starting row count plus the rows added, while the
                ' Catch path leaves the result at 0.
                RemplirTable = total

            Catch ex As Exception
                FileClose(Nfich)

            End Try

        End Function

        ''' <summary>
        ''' Returns True at the first element exactly equal to chaine and otherwise the Boolean
        ''' default False. An empty array has a UBound of -1, so the loop is skipped and the result
        ''' is False. Text comparison follows the project's Option Compare setting, since this
        ''' module sets none.
        ''' </summary>
        Public Function Trouver(ByRef Tab_Gamme() As String, ByRef chaine As String) As Boolean

            Dim i As Short


            For i = 0 To UBound(Tab_Gamme)
                If Tab_Gamme(i) = chaine Then
                    Trouver = True
                    Exit For
                End If
            Next i
        End Function
End Module
