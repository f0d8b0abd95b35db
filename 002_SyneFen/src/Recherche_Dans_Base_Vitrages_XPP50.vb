''' <summary>
''' Fills the grid T_grdBase of frmRechercheVerre_XPP50 from tab-separated *.vdd files found under
''' PATHTEMP\Base Utilisateur\Vitrages. Remplir_Base_util_XPP50 enumerates the files with Dir and
''' passes each path to RemplirTable_XPP50, then feeds the returned row count into the next call.
''' RemplirTable_frmXPP50 reads one file with the same column layout, but its NumLigne argument
''' chooses how many list selections a line must match. Both fill functions read the current
''' selections of the form's list boxes and the shared flag flagSpectra, so the lists need a
''' selected item or no row is added. Both also number new rows from the grid's current row count.
''' Trouver is a separate linear search in a string array.
''' </summary>
Module Recherche_Dans_Base_Vitrages_XPP50

#Region "Structure utilisateur"
    ''' <summary>
    ''' Pairs a Byte count with a Single value; being a Byte, Nb_Comp can only hold 0 to 255.
    ''' </summary>
    Private Structure Feuil
        Dim Nb_Comp As Byte
        Dim Ep_Comp As Single
    End Structure

    ''' <summary>
    ''' Public structure of four independent Boolean flags, each False in a newly declared variable
    ''' of this type.
    ''' </summary>
    Public Structure Crit_Rech
        Dim Gamme As Boolean
        Dim Composition As Boolean
        Dim Nature_Support As Boolean
        Dim Couche As Boolean
    End Structure

#End Region

    Private Index As Short

    ' === FONCTIONS RECHERCHE BASE PERSO =========================================================
#Region "Fonctions Recherche Base VDD V.0.0.0"
    '*** Recherche les fichiers *.vdd pour initialiser la base utilisateur (usage XPP50) ***
    Public Sub Remplir_Base_util_XPP50()

        ' *** Déclaration des variables locales ***
        Dim NomFic As String
        Dim Ligne_Lue As String = ""
        Dim Num_Ligne As Short = 1
        Dim F_Num As Short
        Dim Nb_Ligne_Lue As Integer = 0

        ' Dir with a pattern starts a new enumeration and returns the first matching name without
        ' its folder, or an empty string when nothing matches; each later Dir() call continues
        ' that same enumeration.
        NomFic = Dir(PATHTEMP + "\Base Utilisateur\Vitrages\*.vdd")
        Do While NomFic <> ""
            ' The wildcard match is checked again here with a case-insensitive search for ".vdd"
            ' anywhere in the name.
            If InStr(NomFic, ".vdd", CompareMethod.Text) > 0 Then

                Dim NomFicLoc As String
                ' FreeFile gives a file number not in use; this handle stays open while
                ' RemplirTable_XPP50 opens the same file again under its own number, which the
                ' shared read mode allows.
                F_Num = FreeFile()
                NomFicLoc = PATHTEMP + "\Base Utilisateur\Vitrages\" + NomFic
                ' *** Ouverture du fichier [zzzz.vdd] ***
                FileOpen(F_Num, NomFicLoc, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                ' *** Lecture de toutes les lignes du fichier [zzzz.vdd] ***
                Do While Not (EOF(F_Num))
                    ' Reads this handle to the end of the file and counts lines in Nb_Ligne_Lue
                    ' across all files; the fill reopens the file, so this read position does not
                    ' affect it.
                    Ligne_Lue = LineInput(F_Num)
                    Nb_Ligne_Lue = Nb_Ligne_Lue + 1
                Loop
                ' *** Remplissage de la table <tblBase> dans la base PERSO pour chaque fichier de la base utilisateur
                Num_Ligne = RemplirTable_XPP50(NomFicLoc, Num_Ligne)
                ' *** Fermeture du fichier [zzzz.vdd] ***
                FileClose(F_Num)
            End If
            NomFic = Dir()   ' *** Recherche des autres fichiers *.vdd ***

        Loop

    End Sub

    '*** Remplissage de la table <tblBase> dans la base PERSO ***
    '*** La transaction s'effectue à partir d'un fichier *.vdd (ASCII) ***
    Private Function RemplirTable_XPP50(ByRef NomFic As String, ByRef NumLigne As Short) As Short
        ' Appends to T_grdBase each line of NomFic whose field 18 equals the selected text of
        ' ListRechercheFournisseur and whose field 1 equals that of ListRechercheVerre, with tabs
        ' removed from the list texts. It returns the grid row count after the fill; here the
        ' filter does not depend on NumLigne.
        Dim Ligne_Lue As String

        ' Declared as Object so its elements are late-bound: comparing or subtracting them
        ' converts the text to numbers at run time, and non-numeric text raises an exception.
        Dim Tab_Chaine As Object

        Dim Num_Vitrage As Short
        Dim Ind_Ligne_Lue As Integer
        Dim Nb_Enreg_Tble As Integer

        ' *** Compte le nombre d'enregistrements déjà présents dans la table ***
        If frmRechercheVerre_XPP50.T_grdBase.RowCount = 0 Then
            Nb_Enreg_Tble = 0
        Else
            ' Both branches give the current row count, so the numbering in column 0 continues
            ' after rows left by earlier files.
            Nb_Enreg_Tble = frmRechercheVerre_XPP50.T_grdBase.RowCount
        End If

        ' *** Remplissage des enregistrements de la table ***
        Dim TabTemp(20) As String

        ' TabTemp has 21 slots, one per grid column, and is refilled for each accepted line before
        ' being passed to Rows.Add.
        Ligne_Lue = ""
        Num_Vitrage = FreeFile()
        ' *** Ouverture du fichier [zzzz.vdd] ***
        FileOpen(Num_Vitrage, NomFic, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

        ' Any exception in the loop, such as a non-numeric thickness field or a list with no
        ' selected item, ends the scan of the whole file. Rows already added stay, Finally closes
        ' the file, and the function returns 0.
        Try
            Do While Not (EOF(Num_Vitrage))
                Dim Epaiss1_1, Epaiss1_2, Epaiss1_3, Epaiss1_4, Epaiss1_5 As String
                Dim Epaiss6_1 As String

                ' *** Lecture d'un enregistrement du fichier <zzzz.vdd> ***
                Ligne_Lue = LineInput(Num_Vitrage)
                ' *** Incrémente le compteur d'enregistrements ***
                Ind_Ligne_Lue = Ind_Ligne_Lue + 1

                ' Ind_Ligne_Lue has already counted this line, skipped lines included, so it holds
                ' the 1-based position of the line in the file.
                Tab_Chaine = Split(Ligne_Lue, Chr(9))
                ' Lines with fewer than 21 tab-separated fields are skipped, which guarantees that
                ' indexes 0 to 20 exist in the code below.
                If Tab_Chaine.Length < 21 Then
                Else
                    If (Tab_Chaine(18) = Replace(frmRechercheVerre_XPP50.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "") _
                        And Tab_Chaine(1) = Replace(frmRechercheVerre_XPP50.ListRechercheVerre.SelectedItem.ToString, Chr(9), "")) Then
                        ' With flagSpectra set, only lines whose field 19 gives "1" or "2" through
                        ' getNum are kept; otherwise only "0" or "1" are kept, so "1" passes in
                        ' both modes.
                        If flagSpectra = True Then
                            Epaiss1_1 = Ligne_Lue.Split(Chr(9))(3)
                            Epaiss1_2 = Ligne_Lue.Split(Chr(9))(4)
                            Epaiss1_3 = Ligne_Lue.Split(Chr(9))(5)
                            Epaiss1_4 = Ligne_Lue.Split(Chr(9))(6)
                            Epaiss1_5 = Ligne_Lue.Split(Chr(9))(7)

                            ' Fields 3 to 7 are joined with dots into one label. A 0 in field 4
                            ' gives field 3 alone; otherwise fields 5 to 7 are each appended only
                            ' when non-zero. For example 4, 16, 4, 0, 0 gives "4.16.4", and 6, 0,
                            ' 12, 0, 0 gives "6". The comparisons with 0 convert the text to a
                            ' number, so an empty or non-numeric field throws.
                            If Epaiss1_2 = 0 Then
                                Epaiss6_1 = Epaiss1_1
                            Else
                                Epaiss6_1 = Epaiss1_1 + "." + Epaiss1_2
                                If Epaiss1_3 <> 0 Then
                                    Epaiss6_1 = Epaiss6_1 + "." + Epaiss1_3
                                End If
                                If Epaiss1_4 <> 0 Then
                                    Epaiss6_1 = Epaiss6_1 + "." + Epaiss1_4
                                End If
                                If Epaiss1_5 <> 0 Then
                                    Epaiss6_1 = Epaiss6_1 + "." + Epaiss1_5
                                End If
                            End If

                            If getNum(Tab_Chaine(19)) = "1" Or getNum(Tab_Chaine(19)) = "2" Then
                                ' Nb_Enreg_Tble serves both as the running number written to
                                ' column 0 and as the count the function returns.
                                Nb_Enreg_Tble = Nb_Enreg_Tble + 1

                                ' *** Formatage de la ligne à lire ***
                                TabTemp(0) = Nb_Enreg_Tble
                                TabTemp(1) = Replace(frmRechercheVerre_XPP50.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "")
                                TabTemp(2) = Tab_Chaine(0)
                                TabTemp(3) = Tab_Chaine(2)
                                TabTemp(4) = Tab_Chaine(8)
                                TabTemp(5) = Tab_Chaine(9)
                                ' Columns 6, 8, 11 and 14 are derived as 100 minus two fields,
                                ' rounded to one decimal, with a comma decimal separator turned
                                ' into a dot. For example, field 8 = 80 and field 9 = 12 give "8"
                                ' in column 6. Fields 8 and 11 are each used in two of these
                                ' columns.
                                TabTemp(6) = Math.Round(100 - Tab_Chaine(8) - Tab_Chaine(9), 1).ToString.Replace(",", ".")
                                TabTemp(7) = Tab_Chaine(10)
                                TabTemp(8) = Math.Round(100 - Tab_Chaine(8) - Tab_Chaine(10), 1).ToString.Replace(",", ".")
                                TabTemp(9) = Tab_Chaine(11)
                                TabTemp(10) = Tab_Chaine(12)
                                TabTemp(11) = Math.Round(100 - Tab_Chaine(11) - Tab_Chaine(12), 1).ToString.Replace(",", ".")
                                TabTemp(12) = Tab_Chaine(13)
                                TabTemp(13) = Tab_Chaine(14)
                                TabTemp(14) = Math.Round(100 - Tab_Chaine(11) - Tab_Chaine(14), 1).ToString.Replace(",", ".")
                                TabTemp(15) = Tab_Chaine(15)
                                TabTemp(16) = Tab_Chaine(20)
                                ' Columns 17 and 19 hold the file path and the line number, so a
                                ' grid row can be traced back to its source line; column 18 keeps
                                ' field 19 as read.
                                TabTemp(17) = NomFic
                                TabTemp(18) = Tab_Chaine(19)
                                TabTemp(19) = Ind_Ligne_Lue
                                TabTemp(20) = Epaiss6_1

                                ' Rows.Add takes the 21 values as the cells of one new row, in
                                ' column order.
                                frmRechercheVerre_XPP50.T_grdBase.Rows.Add(TabTemp)
                                '*** Nom du fichier correspondant , Numéro de ligne du fichier
                            End If
                        Else ' si fichiers non spectralisés

                            ' Same thickness label and column layout as the spectral branch; only
                            ' the accepted field 19 values differ.
                            Epaiss1_1 = Ligne_Lue.Split(Chr(9))(3)
                            Epaiss1_2 = Ligne_Lue.Split(Chr(9))(4)
                            Epaiss1_3 = Ligne_Lue.Split(Chr(9))(5)
                            Epaiss1_4 = Ligne_Lue.Split(Chr(9))(6)
                            Epaiss1_5 = Ligne_Lue.Split(Chr(9))(7)

                            If Epaiss1_2 = 0 Then
                                Epaiss6_1 = Epaiss1_1
                            Else
                                Epaiss6_1 = Epaiss1_1 + "." + Epaiss1_2
                                If Epaiss1_3 <> 0 Then
                                    Epaiss6_1 = Epaiss6_1 + "." + Epaiss1_3
                                End If
                                If Epaiss1_4 <> 0 Then
                                    Epaiss6_1 = Epaiss6_1 + "." + Epaiss1_4
                                End If
                                If Epaiss1_5 <> 0 Then
                                    Epaiss6_1 = Epaiss6_1 + "." + Epaiss1_5
                                End If
                            End If

                            If getNum(Tab_Chaine(19)) = "0" Or getNum(Tab_Chaine(19)) = "1" Then
                                Nb_Enreg_Tble = Nb_Enreg_Tble + 1

                                ' *** Formatage de la ligne à lire ***

                                TabTemp(0) = Nb_Enreg_Tble
                                TabTemp(1) = Replace(frmRechercheVerre_XPP50.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "")
                                TabTemp(2) = Tab_Chaine(0)
                                TabTemp(3) = Tab_Chaine(2)
                                TabTemp(4) = Tab_Chaine(8)
                                TabTemp(5) = Tab_Chaine(9)
                                TabTemp(6) = Math.Round(100 - Tab_Chaine(8) - Tab_Chaine(9), 1).ToString.Replace(",", ".")
                                TabTemp(7) = Tab_Chaine(10)
                                TabTemp(8) = Math.Round(100 - Tab_Chaine(8) - Tab_Chaine(10), 1).ToString.Replace(",", ".")
                                TabTemp(9) = Tab_Chaine(11)
                                TabTemp(10) = Tab_Chaine(12)
                                TabTemp(11) = Math.Round(100 - Tab_Chaine(11) - Tab_Chaine(12), 1).ToString.Replace(",", ".")
                                TabTemp(12) = Tab_Chaine(13)
                                TabTemp(13) = Tab_Chaine(14)
                                TabTemp(14) = Math.Round(100 - Tab_Chaine(11) - Tab_Chaine(14), 1).ToString.Replace(",", ".")
                                TabTemp(15) = Tab_Chaine(15)
                                TabTemp(16) = Tab_Chaine(20)
                                TabTemp(17) = NomFic
                                TabTemp(18) = Tab_Chaine(19)
                                TabTemp(19) = Ind_Ligne_Lue
                                TabTemp(20) = Epaiss6_1

                                frmRechercheVerre_XPP50.T_grdBase.Rows.Add(TabTemp)
                                '*** Nom du fichier correspondant , Numéro de ligne du fichier
                            End If
                        End If
                    End If
                End If
            Loop
            ' Reached only when the whole file was read without an exception.
            RemplirTable_XPP50 = Nb_Enreg_Tble

        Catch ex As Exception
        Finally
            ' *** Fermeture du fichier [zzzz.vdd] ***
            FileClose(Num_Vitrage)
        End Try

    End Function

    '*** Remplissage de la table <tblBase> dans la base PERSO ***
    '*** La transaction s'effectue à partir d'un fichier *.vdd (ASCII) ***
    Public Function RemplirTable_frmXPP50(ByRef NomFic As String, ByRef NumLigne As Short) As Short
        ' Reads a file and builds rows exactly as RemplirTable_XPP50 does, but NumLigne sets how
        ' many list selections a line must match. With 1, only field 18 is checked; 2 adds field
        ' 1, and 3 also checks field 0 against ListRechercheDesignation. Any other value leaves
        ' row_file_ok False, so no row is added.
        Dim Ligne_Lue As String

        Dim Tab_Chaine As Object

        Dim Num_Vitrage As Short
        Dim Ind_Ligne_Lue As Integer
        Dim Nb_Enreg_Tble As Integer

        ' *** Compte le nombre d'enregistrements déjà présents dans la table ***
        If frmRechercheVerre_XPP50.T_grdBase.RowCount = 0 Then
            Nb_Enreg_Tble = 0
        Else
            Nb_Enreg_Tble = frmRechercheVerre_XPP50.T_grdBase.RowCount
        End If

        ' *** Remplissage des enregistrements de la table ***
        Dim TabTemp(20) As String

        Ligne_Lue = ""
        Num_Vitrage = FreeFile()
        ' *** Ouverture du fichier [zzzz.vdd] ***
        FileOpen(Num_Vitrage, NomFic, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

        ' The outer Catch only sees errors outside the per-line handler, such as from reading the
        ' file, clearing the selections or converting the count to Short; in that case the
        ' function returns 0.
        Try
            Do While Not (EOF(Num_Vitrage))
                Dim Epaiss1_1, Epaiss1_2, Epaiss1_3, Epaiss1_4, Epaiss1_5 As String
                Dim Epaiss6_1 As String
                Dim row_file_ok As Boolean

                ' *** Lecture d'un enregistrement du fichier <zzzz.vdd> ***
                Ligne_Lue = LineInput(Num_Vitrage)
                ' *** Incrémente le compteur d'enregistrements ***
                Ind_Ligne_Lue = Ind_Ligne_Lue + 1

                Tab_Chaine = Split(Ligne_Lue, Chr(9))
                ' This inner Try makes a failure on one line skip only that line and go on with
                ' the next, whereas in RemplirTable_XPP50 a failure ends the whole scan.
                Try
                If Tab_Chaine.Length < 21 Then
                Else
                    ' Reset for each line, because in Visual Basic a local declared inside a loop
                    ' body keeps its value from the previous iteration.
                    row_file_ok = False

                    ' Each level repeats the checks of the level before it, so level 3 is the
                    ' strictest filter.
                    If NumLigne = 1 Then
                        If (Tab_Chaine(18) = Replace(frmRechercheVerre_XPP50.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "")) Then row_file_ok = True Else row_file_ok = False

                    ElseIf NumLigne = 2 Then
                        If (Tab_Chaine(18) = Replace(frmRechercheVerre_XPP50.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "") _
                            And Tab_Chaine(1) = Replace(frmRechercheVerre_XPP50.ListRechercheVerre.SelectedItem.ToString, Chr(9), "")) Then row_file_ok = True Else row_file_ok = False

                    ElseIf NumLigne = 3 Then
                        If (Tab_Chaine(18) = Replace(frmRechercheVerre_XPP50.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "") _
                             And Tab_Chaine(1) = Replace(frmRechercheVerre_XPP50.ListRechercheVerre.SelectedItem.ToString, Chr(9), "") _
                             And Tab_Chaine(0) = Replace(frmRechercheVerre_XPP50.ListRechercheDesignation.SelectedItem.ToString, Chr(9), "")) Then row_file_ok = True Else row_file_ok = False

                    End If

                    If row_file_ok = True Then
                        If flagSpectra = True Then
                            Epaiss1_1 = Ligne_Lue.Split(Chr(9))(3)
                            Epaiss1_2 = Ligne_Lue.Split(Chr(9))(4)
                            Epaiss1_3 = Ligne_Lue.Split(Chr(9))(5)
                            Epaiss1_4 = Ligne_Lue.Split(Chr(9))(6)
                            Epaiss1_5 = Ligne_Lue.Split(Chr(9))(7)

                            If Epaiss1_2 = 0 Then
                                Epaiss6_1 = Epaiss1_1
                            Else
                                Epaiss6_1 = Epaiss1_1 + "." + Epaiss1_2
                                If Epaiss1_3 <> 0 Then
                                    Epaiss6_1 = Epaiss6_1 + "." + Epaiss1_3
                                End If
                                If Epaiss1_4 <> 0 Then
                                    Epaiss6_1 = Epaiss6_1 + "." + Epaiss1_4
                                End If
                                If Epaiss1_5 <> 0 Then
                                    Epaiss6_1 = Epaiss6_1 + "." + Epaiss1_5
                                End If
                            End If

                            ' Spectral mode keeps lines whose field 19 gives "1" or "2".
                            If getNum(Tab_Chaine(19)) = "1" Or getNum(Tab_Chaine(19)) = "2" Then
                                Nb_Enreg_Tble = Nb_Enreg_Tble + 1

                                ' *** Formatage de la ligne à lire ***
                                TabTemp(0) = Nb_Enreg_Tble
                                TabTemp(1) = Replace(frmRechercheVerre_XPP50.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "")
                                TabTemp(2) = Tab_Chaine(0)
                                TabTemp(3) = Tab_Chaine(2)
                                TabTemp(4) = Tab_Chaine(8)
                                TabTemp(5) = Tab_Chaine(9)
                                TabTemp(6) = Math.Round(100 - Tab_Chaine(8) - Tab_Chaine(9), 1).ToString.Replace(",", ".")
                                TabTemp(7) = Tab_Chaine(10)
                                TabTemp(8) = Math.Round(100 - Tab_Chaine(8) - Tab_Chaine(10), 1).ToString.Replace(",", ".")
                                TabTemp(9) = Tab_Chaine(11)
                                TabTemp(10) = Tab_Chaine(12)
                                TabTemp(11) = Math.Round(100 - Tab_Chaine(11) - Tab_Chaine(12), 1).ToString.Replace(",", ".")
                                TabTemp(12) = Tab_Chaine(13)
                                TabTemp(13) = Tab_Chaine(14)
                                TabTemp(14) = Math.Round(100 - Tab_Chaine(11) - Tab_Chaine(14), 1).ToString.Replace(",", ".")
                                TabTemp(15) = Tab_Chaine(15)
                                TabTemp(16) = Tab_Chaine(20)
                                TabTemp(17) = NomFic
                                TabTemp(18) = Tab_Chaine(19)
                                TabTemp(19) = Ind_Ligne_Lue
                                TabTemp(20) = Epaiss6_1

                                frmRechercheVerre_XPP50.T_grdBase.Rows.Add(TabTemp)
                                '*** Nom du fichier correspondant , Numéro de ligne du fichier
                            End If
                        Else ' si fichiers non spectralisés

                            Epaiss1_1 = Ligne_Lue.Split(Chr(9))(3)
                            Epaiss1_2 = Ligne_Lue.Split(Chr(9))(4)
                            Epaiss1_3 = Ligne_Lue.Split(Chr(9))(5)
                            Epaiss1_4 = Ligne_Lue.Split(Chr(9))(6)
                            Epaiss1_5 = Ligne_Lue.Split(Chr(9))(7)

                            If Epaiss1_2 = 0 Then
                                Epaiss6_1 = Epaiss1_1
                            Else
                                Epaiss6_1 = Epaiss1_1 + "." + Epaiss1_2
                                If Epaiss1_3 <> 0 Then
                                    Epaiss6_1 = Epaiss6_1 + "." + Epaiss1_3
                                End If
                                If Epaiss1_4 <> 0 Then
                                    Epaiss6_1 = Epaiss6_1 + "." + Epaiss1_4
                                End If
                                If Epaiss1_5 <> 0 Then
                                    Epaiss6_1 = Epaiss6_1 + "." + Epaiss1_5
                                End If
                            End If

                            ' Outside spectral mode, lines whose field 19 gives "0" or "1" are
                            ' kept.
                            If getNum(Tab_Chaine(19)) = "0" Or getNum(Tab_Chaine(19)) = "1" Then
                                Nb_Enreg_Tble = Nb_Enreg_Tble + 1

                                ' *** Formatage de la ligne à lire ***

                                TabTemp(0) = Nb_Enreg_Tble
                                TabTemp(1) = Replace(frmRechercheVerre_XPP50.ListRechercheFournisseur.SelectedItem.ToString, Chr(9), "")
                                TabTemp(2) = Tab_Chaine(0)
                                TabTemp(3) = Tab_Chaine(2)
                                TabTemp(4) = Tab_Chaine(8)
                                TabTemp(5) = Tab_Chaine(9)
                                TabTemp(6) = Math.Round(100 - Tab_Chaine(8) - Tab_Chaine(9), 1).ToString.Replace(",", ".")
                                TabTemp(7) = Tab_Chaine(10)
                                TabTemp(8) = Math.Round(100 - Tab_Chaine(8) - Tab_Chaine(10), 1).ToString.Replace(",", ".")
                                TabTemp(9) = Tab_Chaine(11)
                                TabTemp(10) = Tab_Chaine(12)
                                TabTemp(11) = Math.Round(100 - Tab_Chaine(11) - Tab_Chaine(12), 1).ToString.Replace(",", ".")
                                TabTemp(12) = Tab_Chaine(13)
                                TabTemp(13) = Tab_Chaine(14)
                                TabTemp(14) = Math.Round(100 - Tab_Chaine(11) - Tab_Chaine(14), 1).ToString.Replace(",", ".")
                                TabTemp(15) = Tab_Chaine(15)
                                TabTemp(16) = Tab_Chaine(20)
                                TabTemp(17) = NomFic
                                TabTemp(18) = Tab_Chaine(19)
                                TabTemp(19) = Ind_Ligne_Lue
                                TabTemp(20) = Epaiss6_1

                                frmRechercheVerre_XPP50.T_grdBase.Rows.Add(TabTemp)
                                '*** Nom du fichier correspondant , Numéro de ligne du fichier
                            End If
                        End If
                    End If
                End If
                Catch
                End Try
            Loop

            ' Clears the selection so that no row is preselected after the fill. This runs only
            ' when the scan of the file was not ended by an exception.
            frmRechercheVerre_XPP50.T_grdBase.ClearSelection()
            frmRechercheVerre_XPP50.T_grdSelection.ClearSelection()
            ' The result equals the rows present before the call plus the rows this file added.
            RemplirTable_frmXPP50 = Nb_Enreg_Tble

        Catch ex As Exception
        Finally
            ' *** Fermeture du fichier [zzzz.vdd] ***
            FileClose(Num_Vitrage)
        End Try
    End Function

    ''' <summary>
    ''' Linear search that returns True at the first element equal to chaine and False when none
    ''' matches; an empty array has UBound -1, so the loop does not run and the result is False.
    ''' </summary>
    Public Function Trouver(ByRef Tab_Gamme As String(), ByRef chaine As String) As Boolean
        Dim a As Short

        Trouver = False
        For a = 0 To UBound(Tab_Gamme, 1)
            ' Uses the = operator on strings, so the match follows the Option Compare setting in
            ' effect for this module.
            If Tab_Gamme(a) = chaine Then
                Trouver = True
                Exit For
            End If
        Next

    End Function

#End Region

End Module
