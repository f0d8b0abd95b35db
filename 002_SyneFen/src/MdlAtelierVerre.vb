' Prepares input files for external glazing calculations and copies their results back into the
' forms. Most calculations combine three procedures: a builder that writes labelled records from
' row 0 of a form's grids into PATHTEMP\Temp, a Spectral builder for inversion flags and glass
' IDs, and a Lancement runner. Each runner starts an executable from the application folder with
' Shell, waits for it to exit, then reads one to four comma-separated lines from a fixed .out file
' in the same Temp folder. Four runners disable cmdVerreFilm03 and cmdVerreFilm05 when a checked
' value is out of range, and enable them otherwise.
Imports System.Runtime.InteropServices
Module MdlAtelierVerre
    ''' <summary>
    ''' Writes the general input file for changing the thickness of a single glass. The initial
    ''' glass comes from row 0 of frmModifEpaisseurVerre's grids 03, and the new name and thickness
    ''' come from TXTVerreFilm00 and TXTVerreFilm01. Records go out in a fixed order: seven header
    ''' records, the two names, the 13-field Verre_Ini record, then the initial and the new
    ''' thickness. Nom_Fich_In is only used as a file name under PATHTEMP\Temp and is never
    ''' assigned.
    ''' </summary>
    Sub Creation_fich_entree_Modif_Ep_Verre(ByRef Nom_Fich_In As String)
        Dim DateCalcul As String
        Dim HeureCalcul As Date
        Dim Langue As String
        Dim flag As Boolean
        ' The date is formatted with the short date pattern of the culture object used here, so
        ' its day, month and separator layout follows that culture's pattern.
        DateCalcul = Today.ToString(culture.DateTimeFormat.ShortDatePattern, culture)
        ' The long-time string is converted back into a Date on assignment. Only its hour, minute
        ' and second are used later, when the time record formats it as 24-hour HH:mm:ss, so
        ' 2:05:09 PM is written as 14:05:09.
        HeureCalcul = Date.Now.ToString(culture.DateTimeFormat.LongTimePattern, culture)

        Langue = Declarations.Langage

        ' Called first, before txtInformations00 and txtInformations02 are read into C_Projet and
        ' C_Descrip; keep this order if either read is moved.
        FrmPrincipale.txtProjet_Infos()
        C_Projet = CType(FrmPrincipale.txtInformations00, TextBox).Text
        C_Descrip = CType(FrmPrincipale.txtInformations02, TextBox).Text
        ' The glazing label joins the initial glass name (cell 0) and its thickness (cell 1) with
        ' one space, so "A" and "6" give "A 6". This label only feeds the Vitrage record.
        C_Vitrage = CType(frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value + " " + frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value, String)

        'Destruction du fichier temporaire dont le nom est porté par la variable Nom_Fich_In s'il existe déjà
        If (Dir(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In) <> "") Then
            ' Deleting the existing file first means none of a previous run's records remain under
            ' this name before the Write_in calls below.
            Kill(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In)
        End If

        'Ecriture du fichier d'entree

        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"VD4.0", "VD4.0"}, 2)
        ' Every Write_in call in this module passes an Object array together with that array's
        ' length: 2 here, 13 for the optical records. Adding or removing a value means changing
        ' the count as well.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Date de lancement du calcul", DateCalcul}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Heure de lancement du calcul", Format(HeureCalcul, "HH:mm:ss")}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Langue", Langue}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Projet/Référence", C_Projet}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Vitrage", C_Vitrage}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Description", C_Descrip}, 2)
        ' The name is the raw cell value, not passed through Val, so it keeps its text; the
        ' numeric fields below all go through Val.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom du verre Ini", _
                         frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom Nouveau verre", _
                         CType(frmModifEpaisseurVerre.TXTVerreFilm00.Text, String)}, 2)
        ' The label is followed by 12 numbers: energy cells 2 to 8 of T_grdCarEne_Vitrages03, then
        ' light cells 0 to 4 of T_grdCarLum_Vitrages03. Val turns empty or non-numeric cells into
        ' 0 and reads only a leading number with a period decimal, so "0,85" becomes 0 while
        ' "0.85" stays 0.85.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre_Ini", _
                         Val(frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value), _
                         Val(frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value), _
                         Val(frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value), _
                         Val(frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value), _
                         Val(frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value), _
                         Val(frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value), _
                         Val(frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value), _
                         Val(frmModifEpaisseurVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value), _
                         Val(frmModifEpaisseurVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value), _
                         Val(frmModifEpaisseurVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value), _
                         Val(frmModifEpaisseurVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value), _
                         Val(frmModifEpaisseurVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value)}, 13)
        ' The initial thickness comes from cell 1 of the same grid row whose cell 0 gave the
        ' initial name.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Ep_Verre_Ini", _
                         Val(frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value)}, 2)
        ' The new thickness is typed text. Val reads "6.5" as 6.5 but "6,5" as 6, because it stops
        ' at the comma.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Ep_Nouveau_verre", _
                        Val(frmModifEpaisseurVerre.TXTVerreFilm01.Text)}, 2)

    End Sub

    ''' <summary>
    ''' Writes the spectral input file for the single-glass thickness change. It contains the
    ''' spectral index, four face-inversion flags, a header row and a data row with glass count 1,
    ''' the values 300 and 2500 under the LAMDA_TOP and LAMDA_BOT columns, and the one glass ID. ID
    ''' is passed ByRef but only read.
    ''' </summary>
    Sub Creation_fich_entree_Spectral_Modif_Ep_Verre(ByRef Nom_Fich_In As String, ByRef ID As Integer)
        ' Variables
        Dim flag As Boolean

        ' Destruction du fichier temporaire dont le nom est porté par la variable Nom_Fich_In s'il existe déjà
        If (Dir(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In) <> "") Then
            Kill(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In)
        End If

        ' Ecriture du fichier d'entree
        If flagSpectra Then
            ' flagSpectra selects 1 when True and 0 otherwise; the label is the same in both
            ' branches, so only the number differs between runs.
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Spectral index", 1}, 2)
        Else
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Spectral index", 0}, 2)
        End If

        ' Only the first flag comes from arrModule1_Inverse. The other three are padded with 0, so
        ' the record has the same five fields as the multi-glass variants.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Inverse the face glasses", arrModule1_Inverse(0), 0, 0, 0}, 5)
        ' A one-field record holding the column names for the row that follows. In every spectral
        ' builder, the number of names in this header equals the field count of the next row.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"NbVitrage, LAMDA_TOP, LAMDA_BOT, IDglass"}, 1)
        ' The first number is the glass count and matches the number of IDs that follow: 1 here,
        ' with one ID. Val turns the Integer ID into a Double before it is written.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {1, 300, 2500, Val(ID)}, 4)
    End Sub





    Sub Lancement_Couple_Verre_Film()

        Dim i As Short
        Dim k As Integer
        ' Variables
        Dim InformationSplit() As String
        Dim InformationSplit2() As String
        Dim content1, content2 As String
        Dim flagNegativeValues As Boolean = False

        ' Lancement du processus externe
        Call Shell(Chr(34) & My.Application.Info.DirectoryPath & "\Couple_Ver_Film.exe" & Chr(34), AppWinStyle.Hide, True)
        ' Ouverture du fichier résultat
        k = FreeFile()
        'Récupération des données de sortie
        FileOpen(k, Declarations.PATHTEMP & "\Temp\Couple_Verre_Film.out", OpenMode.Input)
        ' Shell was called with Wait set to True, so the program has exited before the .out file
        ' is opened. FileOpen sits before this Try, so a missing output file throws to the caller
        ' with nothing open. The Finally closes the file if either LineInput fails, for example on
        ' a one-line file.
        Try
        content1 = LineInput(k)
        content2 = LineInput(k)
        Finally
            FileClose(k)
        End Try

        ' Fields are comma-separated, and index 0 is never read. Indexes 1 to 7 go to energy cells
        ' 2 to 8 as the text read, with no conversion. A line with fewer than 13 fields raises
        ' IndexOutOfRangeException at the first missing index, after the earlier cells have
        ' already been updated.
        InformationSplit = Split(content1, ",")
        frmCoupleVerreFilmColle.grdVitrageInitEnrg05.Rows(0).Cells(2).Value = InformationSplit(1)
        frmCoupleVerreFilmColle.grdVitrageInitEnrg05.Rows(0).Cells(3).Value = InformationSplit(2)
        frmCoupleVerreFilmColle.grdVitrageInitEnrg05.Rows(0).Cells(4).Value = InformationSplit(3)
        frmCoupleVerreFilmColle.grdVitrageInitEnrg05.Rows(0).Cells(5).Value = InformationSplit(4)
        frmCoupleVerreFilmColle.grdVitrageInitEnrg05.Rows(0).Cells(6).Value = InformationSplit(5)
        frmCoupleVerreFilmColle.grdVitrageInitEnrg05.Rows(0).Cells(7).Value = InformationSplit(6)
        frmCoupleVerreFilmColle.grdVitrageInitEnrg05.Rows(0).Cells(8).Value = InformationSplit(7)
        ' Indexes 8 to 12 fill light cells 0 to 4 of grid Lum05.
        frmCoupleVerreFilmColle.grdVitrageInitLum05.Rows(0).Cells(0).Value = InformationSplit(8)
        frmCoupleVerreFilmColle.grdVitrageInitLum05.Rows(0).Cells(1).Value = InformationSplit(9)
        frmCoupleVerreFilmColle.grdVitrageInitLum05.Rows(0).Cells(2).Value = InformationSplit(10)
        frmCoupleVerreFilmColle.grdVitrageInitLum05.Rows(0).Cells(3).Value = InformationSplit(11)
        frmCoupleVerreFilmColle.grdVitrageInitLum05.Rows(0).Cells(4).Value = InformationSplit(12)

        'VerreFilmEnergTr
        Dim ep1, ep2, ep3, ep4 As String
        ' Cell 1 of the energy grid is not read from the output file. It is the checkEpsilon
        ' result for entries 0 and 2 of arrModule3_Epsilon and a middle value.
        ep1 = arrModule3_Epsilon(0)
        ' The middle argument is the fixed text "3" here, where the other runners pass entry 1 of
        ' their own epsilon array.
        ep2 = "3"
        ep4 = arrModule3_Epsilon(2)
        ep3 = checkEpsilon(ep1, ep2, ep4)
        frmCoupleVerreFilmColle.grdVitrageInitEnrg05.Rows(0).Cells(1).Value = ep3

        'Message 460 Energy Transfert negatif !
        For i = 1 To UBound(InformationSplit)
            ' A negative field such as "-0.02" gives a Val below zero, shows one message and stops
            ' the loop. Text fields give Val 0 and never trigger it. The scan covers every field
            ' from index 1 to the last, including any beyond index 12, but not the checkEpsilon
            ' value.
            If Val(InformationSplit(i)) < 0 And flagNegativeValues = False Then
                System.Windows.Forms.MessageBox.Show(TradText460, textVersion, System.Windows.Forms.MessageBoxButtons.OK)
                flagNegativeValues = True
                frmCoupleVerreFilmColle.cmdVerreFilm03.Enabled = False
                frmCoupleVerreFilmColle.cmdVerreFilm05.Enabled = False
                Exit For
            End If
        Next i

        ' Field 1 of the second line becomes the name in cell 0 with every double-quote character
        ' removed, so a quoted "A" is shown as A.
        InformationSplit2 = Split(content2, ",")
        frmCoupleVerreFilmColle.grdVitrageInitEnrg05.Rows(0).Cells(0).Value = _
            Replace(CType(InformationSplit2(1), String), """", "", 1, , CompareMethod.Binary)
        ' Reached only when no negative field was found. It re-enables buttons that an earlier run
        ' with negative values may have disabled.
        If flagNegativeValues = False Then
            frmCoupleVerreFilmColle.cmdVerreFilm03.Enabled = True ' Calcul effectue !
            frmCoupleVerreFilmColle.cmdVerreFilm05.Enabled = True ' Calcul effectue !
        End If

    End Sub

    ''' <summary>
    ''' Writes the general input file for changing a symmetric laminated glass. The initial
    ''' laminated glass comes from grids 03 and one of its component glasses from grids 02. The
    ''' final component name, component thickness and laminated name come from text boxes
    ''' TXTVerreFilm00, 01 and 02.
    ''' </summary>
    Sub Creation_fich_entree_Modif_Ep_Feuil_Sym(ByRef Nom_Fich_In As String)
        Dim DateCalcul As String
        Dim HeureCalcul As Date
        Dim Langue As String
        Dim flag As Boolean
        DateCalcul = Today.ToString(culture.DateTimeFormat.ShortDatePattern, culture)
        HeureCalcul = Date.Now.ToString(culture.DateTimeFormat.LongTimePattern, culture)

        Langue = Declarations.Langage

        FrmPrincipale.txtProjet_Infos()
        C_Projet = CType(FrmPrincipale.txtInformations00, TextBox).Text
        C_Descrip = CType(FrmPrincipale.txtInformations02, TextBox).Text
        ' The label is the laminated name and thickness, then " + ", then the component name and
        ' thickness, for example "L 8 + G 4".
        C_Vitrage = CType(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value _
                            + " " + frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value _
                            + " + " + frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value _
                            + " " + frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value, String)
        'Destruction du fichier temporaire dont le nom est porté par la variable Nom_Fich_In s'il existe déjà
        If (Dir(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In) <> "") Then
            Kill(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In)
        End If

        'Ecriture du fichier d'entree

        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"VD4.0", "VD4.0"}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Date de lancement du calcul", DateCalcul}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Heure de lancement du calcul", Format(HeureCalcul, "HH:mm:ss")}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Langue", Langue}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Projet/Référence", C_Projet}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Vitrage", C_Vitrage}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Description", C_Descrip}, 2)
        ' The component records come before the laminated records: a name, a thickness through
        ' Val, then the 13-field optical record, all from grid 02.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom des verres composants feuilleté initial", _
                             frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Epaisseur composants feuilleté initial", _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value)}, 2)
        ' The label plus 12 numbers: energy cells 2 to 8 of T_grdCarEne_Vitrages02 and light cells
        ' 0 to 4 of T_grdCarLum_Vitrages02, each through Val.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Carac_energ_lum entrée composants feuilleté", _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(7).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(8).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value)}, 13)
        ' The laminated glass records use grid 03 in the same layout: name from cell 0, thickness
        ' from cell 1 through Val, then the 13-field optical record.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom feuilleté initial", _
                         frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Epaisseur feuilleté initial", _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value)}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Carac_energ_lum entrée feuilleté", _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value), _
                         Val(frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value)}, 13)

        ' The final component name and laminated name are written as raw text. The final component
        ' thickness goes through Val, so "4,5" would be written as 4.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom des verres composants feuilleté final", _
                        CType(frmModifEpaisseurVerreFeuil.TXTVerreFilm00.Text, String)}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Epaisseur composants feuilleté final", _
                        Val(frmModifEpaisseurVerreFeuil.TXTVerreFilm01.Text)}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom feuilleté final", _
                        CType(frmModifEpaisseurVerreFeuil.TXTVerreFilm02.Text, String)}, 2)


    End Sub

    ''' <summary>
    ''' Writes the spectral input for the symmetric laminated case. It has two inversion flags from
    ''' arrModule2_Inverse padded with two zeros, and a data row with glass count 2. ID1 fills the
    ''' ID_Laminated_Glass column and ID2 the ID_Glass_Of_Laminated_Glass column.
    ''' </summary>
    Sub Creation_fich_entree_Spectral_Modif_Ep_Feuil_Sym(ByRef Nom_Fich_In As String, ByRef ID1 As Integer, ByRef ID2 As Integer)
        ' Variables
        Dim flag As Boolean

        ' Destruction du fichier temporaire dont le nom est porté par la variable Nom_Fich_In s'il existe déjà
        If (Dir(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In) <> "") Then
            Kill(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In)
        End If

        ' Ecriture du fichier d'entree
        If flagSpectra Then
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Spectral index", 1}, 2)
        Else
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Spectral index", 0}, 2)
        End If

        ' Five fields: the label, entries 0 and 1 of arrModule2_Inverse, then two zeros.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Inverse the face glasses", _
                                                                                      arrModule2_Inverse(0), _
                                                                                      arrModule2_Inverse(1), _
                                                                                      0, _
                                                                                      0}, 5)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"NbVitrage, LAMDA_TOP, LAMDA_BOT,ID_Laminated_Glass, ID_Glass_Of_Laminated_Glass"}, 1)
        ' Count 2 matches the two IDs, and the row's five fields match the five column names in
        ' the header above.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {2, 300, 2500, Val(ID1), Val(ID2)}, 5)
    End Sub
    Sub Lancement_Modif_Ep_Feuil_Sym()

        Dim k As Integer
        ' Variables
        Dim InformationSplit As Object
        Dim content1 As String
        Dim flagNegativeValues As Boolean = False

        ' Lancement du processus
        Call Shell(Chr(34) & My.Application.Info.DirectoryPath & "\Modif_Ep_Feuil_Sym.exe" & Chr(34), AppWinStyle.Hide, True)

        ' Ouverture du fichier résultat
        k = FreeFile()
        'Récupération des données de sortie

        If (Dir(Declarations.PATHTEMP & "\Temp\Modif_Ep_Feuil_Sym.out", FileAttribute.Normal) = "") Then

            ' When the output file is missing, the sub shows a fixed message and returns before
            ' opening anything. The grids and both buttons stay as they were.
            MsgBox("Le fichier 'Modif_Ep_Feuil_Sym.out' n'existe pas !", MsgBoxStyle.OkOnly, "VD5.2")
            Exit Sub
        End If

        FileOpen(k, Declarations.PATHTEMP & "\Temp\Modif_Ep_Feuil_Sym.out", OpenMode.Input)
        ' The Try covers all four reads and the grid updates but has no Catch. A missing or short
        ' line is raised to the caller after the Finally closes the file, and the button re-enable
        ' below is then skipped.
        Try
        content1 = LineInput(k)
        InformationSplit = Split(content1, ",")

        'Encrg feuillete Ini
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages01.Rows(0).Cells(0).Value = InformationSplit(1)
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages01.Rows(0).Cells(1).Value = InformationSplit(2)
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages01.Rows(0).Cells(2).Value = InformationSplit(3)
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages01.Rows(0).Cells(3).Value = InformationSplit(4)
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages01.Rows(0).Cells(4).Value = InformationSplit(5)
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages01.Rows(0).Cells(5).Value = InformationSplit(6)
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages01.Rows(0).Cells(6).Value = InformationSplit(7)

        ' Short loop counters, one for each of the two negative-value scans.
        Dim laml, lamt As Short

        frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages01.Rows(0).Cells(0).Value = InformationSplit(8)
        frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages01.Rows(0).Cells(1).Value = InformationSplit(9)
        frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages01.Rows(0).Cells(2).Value = InformationSplit(10)
        frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages01.Rows(0).Cells(3).Value = InformationSplit(11)
        frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages01.Rows(0).Cells(4).Value = InformationSplit(12)

        For laml = 1 To UBound(InformationSplit)
            If Val(InformationSplit(laml)) < 0 And flagNegativeValues = False Then
                System.Windows.Forms.MessageBox.Show(TradText460, textVersion, System.Windows.Forms.MessageBoxButtons.OK)
                flagNegativeValues = True
                frmModifEpaisseurVerreFeuil.cmdVerreFilm03.Enabled = False
                frmModifEpaisseurVerreFeuil.cmdVerreFilm05.Enabled = False
                Exit For
            End If
        Next laml

        content1 = LineInput(k)
        InformationSplit = Split(content1, ",")

        'EnergTr Verre support
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages00.Rows(0).Cells(2).Value = InformationSplit(1)
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages00.Rows(0).Cells(3).Value = InformationSplit(2)
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages00.Rows(0).Cells(4).Value = InformationSplit(3)
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages00.Rows(0).Cells(5).Value = InformationSplit(4)
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages00.Rows(0).Cells(6).Value = InformationSplit(5)
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages00.Rows(0).Cells(7).Value = InformationSplit(6)
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages00.Rows(0).Cells(8).Value = InformationSplit(7)
        'lum Verre support
        frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages00.Rows(0).Cells(0).Value = InformationSplit(8)
        frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages00.Rows(0).Cells(1).Value = InformationSplit(9)
        frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages00.Rows(0).Cells(2).Value = InformationSplit(10)
        frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages00.Rows(0).Cells(3).Value = InformationSplit(11)
        frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages00.Rows(0).Cells(4).Value = InformationSplit(12)

        For lamt = 1 To UBound(InformationSplit)
            If Val(InformationSplit(lamt)) < 0 And flagNegativeValues = False Then
                System.Windows.Forms.MessageBox.Show(TradText460, textVersion, System.Windows.Forms.MessageBoxButtons.OK)
                flagNegativeValues = True
                frmModifEpaisseurVerreFeuil.cmdVerreFilm03.Enabled = False
                frmModifEpaisseurVerreFeuil.cmdVerreFilm05.Enabled = False
                Exit For
            End If
        Next lamt

        content1 = LineInput(k)
        InformationSplit = Split(content1, ",")
        'Nom Verre Final
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages00.Rows(0).Cells(1).Value = InformationSplit(1)
        'Check Nom verre Final
        If Val(InformationSplit(1)) <= 0 And flagNegativeValues = False Then
            System.Windows.Forms.MessageBox.Show(TradText454, textVersion, System.Windows.Forms.MessageBoxButtons.OK)
            flagNegativeValues = True
            frmModifEpaisseurVerreFeuil.cmdVerreFilm03.Enabled = False
            frmModifEpaisseurVerreFeuil.cmdVerreFilm05.Enabled = False
        End If
        'Nom Verre initial.
        content1 = LineInput(k)
        InformationSplit = Split(content1, ",")
        frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value = _
            Replace(CType(InformationSplit(1), String), """", "", 1, , CompareMethod.Binary)
        Finally
            FileClose(k)
        End Try
        ' Outside the Try, so it runs only when all four lines were read and placed. It re-enables
        ' the buttons after an earlier run that disabled them.
        If flagNegativeValues = False Then
            frmModifEpaisseurVerreFeuil.cmdVerreFilm03.Enabled = True ' Calcul effectue !
            frmModifEpaisseurVerreFeuil.cmdVerreFilm05.Enabled = True ' Calcul effectue !
        End If

    End Sub


    ''' <summary>
    ''' Writes the general input file for the film-on-glass calculation from
    ''' frmCoupleVerreFilmColle. Grids 03 feed the Verre_clair+Film record, grids 02 Verre_clair,
    ''' grids 01 Verre_support and grids 00 Verre_support_base. The last of these holds real values
    ''' only when Declarations.Existance_Couche is True.
    ''' </summary>
    Sub Creation_fich_entree_Couple_Verre_Film(ByRef Nom_Fich_In As String)
        Dim DateCalcul As String
        Dim HeureCalcul As Date
        Dim Langue As String
        Dim flag As Boolean

        ' The date and time values are built the same way as in the single-glass builder and are
        ' written as the second and third header records.
        DateCalcul = Today.ToString(culture.DateTimeFormat.ShortDatePattern, culture)
        HeureCalcul = Date.Now.ToString(culture.DateTimeFormat.LongTimePattern, culture)

        Langue = Declarations.Langage

        FrmPrincipale.txtProjet_Infos()
        C_Projet = CType(FrmPrincipale.txtInformations00, TextBox).Text
        C_Descrip = CType(FrmPrincipale.txtInformations02, TextBox).Text

        ' The label lists grids 03, 02 and 01 as name-space-thickness pairs joined by " + ", for
        ' example "A 4 + B 4 + C 6".
        C_Vitrage = CType(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value _
                  + " " + frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value _
                  + " + " + frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value _
                  + " " + frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value _
                  + " + " + frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(0).Value _
                  + " " + frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(1).Value, String)
        ' When a base glass exists, its pair from grids 00 is appended as a fourth part; otherwise
        ' the Vitrage record names three glasses.
        If Declarations.Existance_Couche Then
            C_Vitrage = CType(C_Vitrage + (" + " + frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value _
                        + " " + frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(1).Value), String)
        End If
        'Destruction du fichier temporaire dont le nom est porté par la variable Nom_Fich_In s'il existe déjà
        If (Dir(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In) <> "") Then
            Kill(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In)
        End If

        'Ecriture du fichier d'entree
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"VD4.0", "VD4.0"}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Date de lancement du calcul", DateCalcul}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Heure de lancement du calcul", Format(HeureCalcul, "HH:mm:ss")}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Langue", Langue}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Projet/Référence", C_Projet}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Vitrage", C_Vitrage}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Description", C_Descrip}, 2)
        ' The film name comes from TxtNomFilm, written as typed.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom du Film", CType(frmCoupleVerreFilmColle.TxtNomFilm.Text, String)}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom du verre support Ini", frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom Nouveau verre", frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(0).Value}, 2)
        ' The base glass name is written whether or not Existance_Couche is set. Its optical
        ' record further down is replaced by zeros when the flag is not set.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom Verre base", frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value}, 2)
        ' The label plus energy cells 2 to 8 and light cells 0 to 4 of grids 03, each through Val.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre_clair+Film", Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value)}, 13)

        ' The same 13-field layout, taken from grids 02.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre_clair", Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(7).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(8).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value)}, 13)
        ' The film positions are written exactly as Pos_film_ini and Pos_film_fin hold them.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Position_film_initiale", Pos_film_ini}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Position_film_finale", Pos_film_fin}, 2)
        ' The presence flag and the coating position each get their own record, placed before the
        ' support and base optical records.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Existance_couche_verre_support", Existance_Couche}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Position_couche_verre_support", Pos_Couche_verre_supp}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre_support", _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(4).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(5).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(6).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(7).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(8).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages01.Rows(0).Cells(0).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages01.Rows(0).Cells(1).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages01.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages01.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages01.Rows(0).Cells(4).Value)}, 13)

        ' Existance_Couche chooses between the base glass values and a zero record. Either way a
        ' 13-field Verre_support_base record is written, so the file layout does not depend on the
        ' flag.
        If Declarations.Existance_Couche Then
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre_support_base", _
                              Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(2).Value), _
                              Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(3).Value), _
                              Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(4).Value), _
                              Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(5).Value), _
                              Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(6).Value), _
                              Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(7).Value), _
                              Val(frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(8).Value), _
                              Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages00.Rows(0).Cells(0).Value), _
                              Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages00.Rows(0).Cells(1).Value), _
                              Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages00.Rows(0).Cells(2).Value), _
                              Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages00.Rows(0).Cells(3).Value), _
                              Val(frmCoupleVerreFilmColle.T_grdCarLum_Vitrages00.Rows(0).Cells(4).Value)}, 13)
        Else
            ' Twelve zeros after the label keep the same 13-field shape as the branch above.
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre_support_base", 0, 0, 0, 0, 0, 0, _
                             0, 0, 0, 0, 0, 0}, 13)
        End If
    End Sub
    ''' <summary>
    ''' Writes the spectral input for the film-on-glass calculation. It has four inversion flags
    ''' from arrModule3_Inverse and a row with glass count 4. The four IDs follow in the header's
    ''' order: film glass, glass of the film glass, support glass, base glass.
    ''' </summary>
    Sub Creation_fich_entree_Spectral_Couple_Verre_Film(ByRef Nom_Fich_In As String, ByRef ID_Glass_Film As Integer, ByRef ID_Glass_Of_Glass_Film As Integer, ByRef ID_Glass_Support As Integer, ByRef ID_Glass_Base As Integer)
        Dim flag As Boolean

        ' Destruction du fichier temporaire dont le nom est porté par la variable Nom_Fich_In s'il existe déjà
        If (Dir(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In) <> "") Then
            Kill(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In)
        End If

        ' Ecriture du fichier d'entree
        If flagSpectra Then
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Spectral index", 1}, 2)
        Else
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Spectral index", 0}, 2)
        End If

        ' All four entries of arrModule3_Inverse are written; none are padded.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Inverse the face glasses", _
                                                                                      arrModule3_Inverse(0), _
                                                                                      arrModule3_Inverse(1), _
                                                                                      arrModule3_Inverse(2), _
                                                                                      arrModule3_Inverse(3)}, 5)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"NbVitrage, LAMDA_TOP, LAMDA_BOT, ID_Glass_Film, ID_Glass_Of_Glass_Film, ID_Glass_Support, ID_Glass_Base"}, 1)
        ' Seven fields: count 4, the two LAMDA values, then the four IDs converted by Val.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {4, 300, 2500, Val(ID_Glass_Film), _
                                                                                      Val(ID_Glass_Of_Glass_Film), _
                                                                                      Val(ID_Glass_Support), _
                                                                                      Val(ID_Glass_Base)}, 7)
    End Sub

    ''' <summary>
    ''' Runs Modif_Ep_Mono.exe and copies one result line into grids 02 of frmModifEpaisseurVerre.
    ''' No negative-value check is made, and the buttons are not touched.
    ''' </summary>
    Sub Lancement_Modif_Ep_Verre()

        Dim k As Integer
        ' Variables
        Dim InformationSplit() As String
        Dim content1 As String


        ' Lancement du processus

        Call Shell(Chr(34) & My.Application.Info.DirectoryPath & "\Modif_Ep_Mono.exe" & Chr(34), AppWinStyle.Hide, True)

        ' Ouverture du fichier résultat
        k = FreeFile()
        'Récupération des données de sortie
        FileOpen(k, Declarations.PATHTEMP & "\Temp\Modif_Ep_Mono.out", OpenMode.Input)
        ' Only the read is inside the Try. FileOpen before it raises to the caller if the output
        ' file is missing, and the Finally closes the file if LineInput fails.
        Try
        content1 = LineInput(k)
        Finally
            FileClose(k)
        End Try
        ' Indexes 1 to 7 go to energy cells 0 to 6 of grid 02, so cells 7 and 8 keep their
        ' previous values. A line with fewer than 13 fields throws at the first missing index.
        InformationSplit = Split(content1, ",")

        frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value = InformationSplit(1)
        frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value = InformationSplit(2)
        frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value = InformationSplit(3)
        frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value = InformationSplit(4)
        frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value = InformationSplit(5)
        frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value = InformationSplit(6)
        frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value = InformationSplit(7)

        ' Indexes 8 to 12 fill light cells 0 to 4 of grid 02.
        frmModifEpaisseurVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value = InformationSplit(8)
        frmModifEpaisseurVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value = InformationSplit(9)
        frmModifEpaisseurVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value = InformationSplit(10)
        frmModifEpaisseurVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value = InformationSplit(11)
        frmModifEpaisseurVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value = InformationSplit(12)


    End Sub

    ''' <summary>
    ''' Writes the general input file for gluing a known coating from
    ''' frmCoupleVerreFilmCoucheConnue. Grids 03 feed the Verre+Couche record, grids 02 Verre
    ''' support and grids 01 Nouveau_Verre_support. The coating name comes from TxtCouche.
    ''' </summary>
    Sub Creation_fich_entree_Collage_Couche(ByRef Nom_Fich_In As String)
        Dim DateCalcul As String
        Dim HeureCalcul As Date
        Dim Langue As String
        Dim flag As Boolean
        DateCalcul = Today.ToString(culture.DateTimeFormat.ShortDatePattern, culture)
        HeureCalcul = Date.Now.ToString(culture.DateTimeFormat.LongTimePattern, culture)

        Langue = Declarations.Langage

        FrmPrincipale.txtProjet_Infos()
        C_Projet = CType(FrmPrincipale.txtInformations00, TextBox).Text
        C_Descrip = CType(FrmPrincipale.txtInformations02, TextBox).Text
        ' The label joins grids 03, 02 and 01 as name-space-thickness pairs separated by " + ";
        ' this builder has no optional fourth glass.
        C_Vitrage = CType(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value _
                        + " " + frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value _
                        + " + " + frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value _
                        + " " + frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value _
                        + " + " + frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(0).Value _
                        + " " + frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(1).Value, String)
        'Destruction du fichier temporaire dont le nom est porté par la variable Nom_Fich_In s'il existe déjà
        If (Dir(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In) <> "") Then
            Kill(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In)
        End If

        'Ecriture du fichier d'entree
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"VD4.0", "VD4.0"}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Date de lancement du calcul", DateCalcul}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Heure de lancement du calcul", Format(HeureCalcul, "HH:mm:ss")}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Langue", Langue}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Projet/Référence", C_Projet}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Vitrage", C_Vitrage}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Description", C_Descrip}, 2)
        ' The coating name typed in TxtCouche comes first, then the three glass names from cell 0
        ' of grids 03, 02 and 01, in that order.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom de la couche", _
                        CType(frmCoupleVerreFilmCoucheConnue.TxtCouche.Text, String)}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom du verre à couche", _
                         frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom du verre support Ini", _
                         frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom Nouveau verre", _
                         frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(0).Value}, 2)
        ' 13 fields: the label plus energy cells 2 to 8 and light cells 0 to 4 of grids 03, each
        ' through Val.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre+Couche", Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value)}, 13)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre support", _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(7).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(8).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value)}, 13)
        ' The two coating positions sit between the Verre support record and the
        ' Nouveau_Verre_support record.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Position_couche_initiale", Pos_Couche_extraite_ini}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Position_couche_finale", Pos_Couche_extraite_fin}, 2)
        ' The final record uses grids 01 in the same 13-field layout.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nouveau_Verre_support", _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(4).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(5).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(6).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(7).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(8).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages01.Rows(0).Cells(0).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages01.Rows(0).Cells(1).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages01.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages01.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages01.Rows(0).Cells(4).Value)}, 13)

    End Sub

    ''' <summary>
    ''' Writes the spectral input for gluing a known coating. It has four inversion flags from
    ''' arrModule4_Inverse and a row with glass count 3. The IDs of the coating glass, the glass of
    ''' the coating glass and the support glass follow.
    ''' </summary>
    Sub Creation_fich_entree_Spectral_Collage_Couche(ByRef Nom_Fich_In As String, ByRef ID_Glass_Coating As Integer, ByRef ID_Glass_Of_Glass_Coating As Integer, ByRef ID_Glass_Support As Integer)
        ' Variables
        Dim flag As Boolean

        ' Destruction du fichier temporaire dont le nom est porté par la variable Nom_Fich_In s'il existe déjà
        If (Dir(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In) <> "") Then
            Kill(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In)
        End If

        ' Ecriture du fichier d'entree
        If flagSpectra Then
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Spectral index", 1}, 2)
        Else
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Spectral index", 0}, 2)
        End If

        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Inverse the face glasses", _
                                                                                      arrModule4_Inverse(0), _
                                                                                      arrModule4_Inverse(1), _
                                                                                      arrModule4_Inverse(2), _
                                                                                      arrModule4_Inverse(3)}, 5)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"NbVitrage, LAMDA_TOP, LAMDA_BOT, ID_Glass_Coating, ID_Glass_Of_Glass_Coating, ID_Glass_Support"}, 1)
        ' Six fields: count 3, the two LAMDA values and three IDs, matching the six names in the
        ' header row above.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {3, 300, 2500, Val(ID_Glass_Coating), _
                                                                                      Val(ID_Glass_Of_Glass_Coating), _
                                                                                      Val(ID_Glass_Support)}, 6)
    End Sub

    ''' <summary>
    ''' Runs Collage_couche.exe and loads two result lines into frmCoupleVerreFilmCoucheConnue. Cell
    ''' 1 of T_grdVitrageInitEnrg05 is set from checkEpsilon on entries 0, 1 and 2 of
    ''' arrModule4_Epsilon.
    ''' </summary>
    Sub Lancement_Collage_Couche()

        Dim i As Short
        Dim k As Integer
        ' Variables
        Dim flagNegativeValues As Boolean = False
        Dim InformationSplit() As String
        Dim InformationSplit2() As String
        Dim content1, content2 As String
        Dim ep1, ep2, ep3, ep4 As String

        ' Lancement du processus externe
        Call Shell(Chr(34) & My.Application.Info.DirectoryPath & "\Collage_couche.exe" & Chr(34), AppWinStyle.Hide, True)
        ' Any failure inside this block ends the routine with a message, for example a missing
        ' output file or a line with fewer than 13 fields. Cells set before the failure keep their
        ' new values, and both buttons keep their previous state.
        Try
            ' Ouverture du fichier résultat
            k = FreeFile()
            'Récupération des données de sortie
            FileOpen(k, Declarations.PATHTEMP & "\Temp\Collage_couche.out", OpenMode.Input)
            ' Both lines are read before any cell changes, so a one-line file fails here and
            ' leaves the grids untouched.
            content1 = LineInput(k)
            content2 = LineInput(k)

            ' The file is closed right after the reads; the FileClose in the Catch covers failures
            ' that happen before this point.
            FileClose(k)

            InformationSplit = Split(content1, ",")


            ' Indexes 1 to 7 fill energy cells 2 to 8, and indexes 8 to 12 fill light cells 0 to
            ' 4; index 0 is not read.
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitEnrg05.Rows(0).Cells(2).Value = InformationSplit(1)
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitEnrg05.Rows(0).Cells(3).Value = InformationSplit(2)
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitEnrg05.Rows(0).Cells(4).Value = InformationSplit(3)
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitEnrg05.Rows(0).Cells(5).Value = InformationSplit(4)
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitEnrg05.Rows(0).Cells(6).Value = InformationSplit(5)
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitEnrg05.Rows(0).Cells(7).Value = InformationSplit(6)
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitEnrg05.Rows(0).Cells(8).Value = InformationSplit(7)


            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitLum05.Rows(0).Cells(0).Value = InformationSplit(8)
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitLum05.Rows(0).Cells(1).Value = InformationSplit(9)
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitLum05.Rows(0).Cells(2).Value = InformationSplit(10)
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitLum05.Rows(0).Cells(3).Value = InformationSplit(11)
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitLum05.Rows(0).Cells(4).Value = InformationSplit(12)

            ' The first negative field shows TradText460 and disables both buttons. The epsilon
            ' cell and the name below are still filled in that case.
            For i = 1 To UBound(InformationSplit)
                If Val(InformationSplit(i)) < 0 And flagNegativeValues = False Then
                    System.Windows.Forms.MessageBox.Show(TradText460, textVersion, System.Windows.Forms.MessageBoxButtons.OK)
                    flagNegativeValues = True
                    frmCoupleVerreFilmCoucheConnue.cmdVerreFilm03.Enabled = False
                    frmCoupleVerreFilmCoucheConnue.cmdVerreFilm05.Enabled = False
                    Exit For
                End If
            Next i
            ' All three epsilon inputs come from arrModule4_Epsilon, entries 0, 1 and 2, and
            ' checkEpsilon's result goes to cell 1.
            ep1 = arrModule4_Epsilon(0)
            ep2 = arrModule4_Epsilon(1)
            ep4 = arrModule4_Epsilon(2)

            ep3 = checkEpsilon(ep1, ep2, ep4)
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitEnrg05.Rows(0).Cells(1).Value = ep3


            InformationSplit2 = Split(content2, ",")
            frmCoupleVerreFilmCoucheConnue.T_grdVitrageInitEnrg05.Rows(0).Cells(0).Value = _
                Replace(CType(InformationSplit2(1), String), """", "", 1, , CompareMethod.Binary)
            ' Reached only after every step above succeeded. An exception goes to the Catch and
            ' skips this re-enable.
            If flagNegativeValues = False Then
                frmCoupleVerreFilmCoucheConnue.cmdVerreFilm03.Enabled = True
                frmCoupleVerreFilmCoucheConnue.cmdVerreFilm05.Enabled = True
            End If

        Catch ex As Exception
            ' Closes file k and shows the exception message with textVersion as the title; the sub
            ' then returns normally to its caller.
            FileClose(k)
            System.Windows.Forms.MessageBox.Show(ex.Message, textVersion, System.Windows.Forms.MessageBoxButtons.OK)

        End Try
    End Sub


    ''' <summary>
    ''' Writes the general input file for replacing a glass in a laminate, from
    ''' frmCoupleVerreFilmRemplacerVerre. Grids 03 feed Verre_feuill_ini, grids 02
    ''' Verre_support_ini, grids 01 Verre_support_final and grids 00 Verre_support_base. The last
    ''' holds real values only when Existance_Couche_Feuill is True.
    ''' </summary>
    Sub Creation_fich_entree_Feuil_Chgt_Verre(ByRef Nom_Fich_In As String)
        Dim DateCalcul As String
        Dim HeureCalcul As Date
        Dim Langue As String
        Dim flag As Boolean

        DateCalcul = Today.ToString(culture.DateTimeFormat.ShortDatePattern, culture)
        HeureCalcul = Date.Now.ToString(culture.DateTimeFormat.LongTimePattern, culture)

        Langue = Declarations.Langage

        FrmPrincipale.txtProjet_Infos()
        C_Projet = CType(FrmPrincipale.txtInformations00, TextBox).Text
        C_Descrip = CType(FrmPrincipale.txtInformations02, TextBox).Text

        ' The label reads grid 03, then " - " and grid 02, then " + " and grid 01, for example "L
        ' 8 - A 4 + B 4". The minus sign separates the first two parts.
        C_Vitrage = CType(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value _
                       + " " + frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value _
                        + " - " + frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value _
                        + " " + frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value _
                        + " + " + frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(0).Value _
                        + " " + frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(1).Value, String)
        ' With Existance_Couche_Feuill set, the base glass pair from grids 00 is appended after
        ' another " + ".
        If Declarations.Existance_Couche_Feuill Then
            C_Vitrage = CType(C_Vitrage + (" + " + frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value _
                            + " " + frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(1).Value), String)
        End If
        'Destruction du fichier temporaire dont le nom est porté par la variable Nom_Fich_In s'il existe déjà
        If (Dir(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In) <> "") Then
            Kill(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In)
        End If

        'Ecriture du fichier d'entree
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"VD4.0", "VD4.0"}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Date de lancement du calcul", DateCalcul}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Heure de lancement du calcul", Format(HeureCalcul, "HH:mm:ss")}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Langue", Langue}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Projet/Référence", C_Projet}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Vitrage", C_Vitrage}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Description", C_Descrip}, 2)
        ' The name of the glass to keep comes from Txt_Pressage_Feuill, written as typed. The four
        ' glass names from cell 0 of grids 03, 02, 01 and 00 follow, the last one whatever the
        ' flag.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom du verre à conserver", _
                        CType(frmCoupleVerreFilmRemplacerVerre.Txt_Pressage_Feuill.Text, String)}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom feuilleté ini", _
                         frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom du verre support Ini", _
                         frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom Nouveau verre", _
                         frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(0).Value}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom Verre base", _
                         frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value}, 2)
        ' 13 fields: the label plus energy cells 2 to 8 and light cells 0 to 4 of grids 03, each
        ' through Val.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre_feuill_ini", Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value)}, 13)

        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre_support_ini", Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(7).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(8).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value)}, 13)
        ' Four scalar records, from Pos_Feuill_ini, Pos_Feuill_fin, Existance_Couche_Feuill and
        ' Pos_Couche_Feuill_verre_supp, sit between the initial and the final support records.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Position_verre_extrait_cons_initiale", Pos_Feuill_ini}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Position_verre_extrait_cons_finale", Pos_Feuill_fin}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Existance_couche_verre_support", Existance_Couche_Feuill}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Position_couche_verre_support", Pos_Couche_Feuill_verre_supp}, 2)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre_support_final", _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(4).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(5).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(6).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(7).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(8).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages01.Rows(0).Cells(0).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages01.Rows(0).Cells(1).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages01.Rows(0).Cells(2).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages01.Rows(0).Cells(3).Value), _
                         Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages01.Rows(0).Cells(4).Value)}, 13)
        ' Existance_Couche_Feuill picks the real base glass values or a zero record. Both branches
        ' write a 13-field Verre_support_base record, so the layout is fixed.
        If Declarations.Existance_Couche_Feuill Then
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre_support_base", _
                              Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(2).Value), _
                              Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(3).Value), _
                              Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(4).Value), _
                              Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(5).Value), _
                              Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(6).Value), _
                              Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(7).Value), _
                              Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(8).Value), _
                              Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages00.Rows(0).Cells(0).Value), _
                              Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages00.Rows(0).Cells(1).Value), _
                              Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages00.Rows(0).Cells(2).Value), _
                              Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages00.Rows(0).Cells(3).Value), _
                              Val(frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages00.Rows(0).Cells(4).Value)}, 13)
        Else
            ' The label plus twelve zeros, the same field count as the branch above.
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Verre_support_base", 0, 0, 0, 0, _
                                          0, 0, 0, 0, 0, 0, 0, 0}, 13)
        End If

    End Sub
    ''' <summary>
    ''' Writes the spectral input for the laminate glass replacement. It has four flags from
    ''' arrModule5_Inverse and a row with glass count 4. IDs for the laminated glass, the replaced
    ''' glass, the support glass and the base glass follow, in the header's order.
    ''' </summary>
    Sub Creation_fich_entree_Spectral_Feuil_Chgt_Verre(ByRef Nom_Fich_In As String, ByRef ID_Laminated_Glass As Integer, ByRef ID_Glass_Replace As Integer, ByRef ID_Support_Glass As Integer, ByRef IDg_Glass_Base As Integer)
        Dim flag As Boolean

        ' Destruction du fichier temporaire dont le nom est porté par la variable Nom_Fich_In s'il existe déjà
        If (Dir(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In) <> "") Then
            Kill(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In)
        End If

        ' Ecriture du fichier d'entree
        If flagSpectra Then
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Spectral index", 1}, 2)
        Else
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Spectral index", 0}, 2)
        End If

        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Inverse the face glasses", _
                                                                                      arrModule5_Inverse(0), _
                                                                                      arrModule5_Inverse(1), _
                                                                                      arrModule5_Inverse(2), _
                                                                                      arrModule5_Inverse(3)}, 5)
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"NbVitrage, LAMDA_TOP, LAMDA_BOT, ID_Laminated_Glass, ID_Glass_Replace, ID_Support_Glass, IDg_Glass_Base"}, 1)
        ' Seven fields matching the seven header names; count 4 matches the four IDs.
        flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {4, 300, 2500, Val(ID_Laminated_Glass), Val(ID_Glass_Replace), Val(ID_Support_Glass), Val(IDg_Glass_Base)}, 7)
    End Sub

    ''' <summary>
    ''' Runs Nouv_Feuil_Chgt_Verre.exe and reads two lines into frmCoupleVerreFilmRemplacerVerre.
    ''' Nothing is caught here: a missing file or a short line raises an exception to the caller.
    ''' </summary>
    Sub Lancement_Feuil_Chgt_Verre()

        Dim i As Short
        Dim k As Integer
        ' Variables
        Dim InformationSplit() As String
        Dim InformationSplit2() As String
        Dim content1, content2 As String
        Dim ep1, ep2, ep3, ep4 As String
        Dim flagNegativeValues As Boolean = False
        ' Lancement du processus
        Call Shell(Chr(34) & My.Application.Info.DirectoryPath & "\Nouv_Feuil_Chgt_Verre.exe" & Chr(34), AppWinStyle.Hide, True)
        ' Ouverture du fichier résultat
        k = FreeFile()
        'Récupération des données de sortie
        FileOpen(k, Declarations.PATHTEMP & "\Temp\Nouv_Feuil_chgt_verre.out", OpenMode.Input)
        ' Both reads finish, and the file is closed, before any grid cell changes, so a one-line
        ' file leaves the form as it was.
        Try
        content1 = LineInput(k)
        content2 = LineInput(k)
        Finally
            FileClose(k)
        End Try

        InformationSplit = Split(content1, ",")

        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitEnrg05.Rows(0).Cells(2).Value = InformationSplit(1)
        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitEnrg05.Rows(0).Cells(3).Value = InformationSplit(2)
        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitEnrg05.Rows(0).Cells(4).Value = InformationSplit(3)
        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitEnrg05.Rows(0).Cells(5).Value = InformationSplit(4)
        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitEnrg05.Rows(0).Cells(6).Value = InformationSplit(5)
        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitEnrg05.Rows(0).Cells(7).Value = InformationSplit(6)
        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitEnrg05.Rows(0).Cells(8).Value = InformationSplit(7)


        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitLum05.Rows(0).Cells(0).Value = InformationSplit(8)
        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitLum05.Rows(0).Cells(1).Value = InformationSplit(9)
        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitLum05.Rows(0).Cells(2).Value = InformationSplit(10)
        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitLum05.Rows(0).Cells(3).Value = InformationSplit(11)
        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitLum05.Rows(0).Cells(4).Value = InformationSplit(12)

        ' The first negative field shows TradText460 and disables both buttons; processing still
        ' continues with the epsilon and name cells.
        For i = 1 To UBound(InformationSplit)
            If Val(InformationSplit(i)) < 0 And flagNegativeValues = False Then
                System.Windows.Forms.MessageBox.Show(TradText460, textVersion, System.Windows.Forms.MessageBoxButtons.OK)
                flagNegativeValues = True
                frmCoupleVerreFilmRemplacerVerre.cmdVerreFilm03.Enabled = False
                frmCoupleVerreFilmRemplacerVerre.cmdVerreFilm05.Enabled = False
                Exit For
            End If
        Next i
        ' The epsilon inputs are entries 0, 1 and 2 of arrModule5_Epsilon, and checkEpsilon's
        ' result fills cell 1.
        ep1 = arrModule5_Epsilon(0)
        ep2 = arrModule5_Epsilon(1)
        ep4 = arrModule5_Epsilon(2)

        ep3 = checkEpsilon(ep1, ep2, ep4)
        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitEnrg05.Rows(0).Cells(1).Value = ep3

        InformationSplit2 = Split(content2, ",")
        frmCoupleVerreFilmRemplacerVerre.T_grdVitrageInitEnrg05.Rows(0).Cells(0).Value = _
             Replace(CType(InformationSplit2(1), String), """", "", 1, , CompareMethod.Binary)
        ' Without a negative field, both buttons are enabled again, even if an earlier run
        ' disabled them.
        If flagNegativeValues = False Then
            frmCoupleVerreFilmRemplacerVerre.cmdVerreFilm03.Enabled = True
            frmCoupleVerreFilmRemplacerVerre.cmdVerreFilm05.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Writes the input file for the glass assembly calculation from frmGlassAssembly. Unlike the
    ''' other builders, it starts with the glass count and one row per glass (kind code, glass ID,
    ''' Emn1, Emn2). The VD5.2 header records, the new name and total thickness, ten inversion flags
    ''' and one name record per glass follow.
    ''' </summary>
    Sub Creation_fich_entree_Module6(ByRef Nom_Fich_In As String)
        Dim DateCalcul As String
        Dim HeureCalcul As Date
        Dim Langue As String
        Dim i As Short
        Dim Epaisseur As Double
        Dim flag As Boolean
        ' The Catch is empty, so any exception ends the sub silently. The file keeps whatever
        ' records were written before the failure, and if the failure comes before the deletion,
        ' the previous run's file stays in place.
        Try
            Dim Nb_Verre As Integer
            ' The glass count is read from cboNbVerre.Value and bounds every loop below. With 0,
            ' no glass rows or name records are written and the label stays empty.
            Nb_Verre = Convert.ToInt16(frmGlassAssembly.cboNbVerre.Value)

            DateCalcul = Today.ToString(culture.DateTimeFormat.ShortDatePattern, culture)
            HeureCalcul = Date.Now.ToString(culture.DateTimeFormat.LongTimePattern, culture)

            Langue = Declarations.Langage

            FrmPrincipale.txtProjet_Infos()
            C_Projet = CType(FrmPrincipale.txtInformations00, TextBox).Text
            C_Descrip = CType(FrmPrincipale.txtInformations02, TextBox).Text

            ' The label always gets the last glass. Earlier glasses are added, each followed by "
            ' + ", only when their cboVerre SelectedIndex is 0. With three glasses whose first two
            ' indexes are 0 and 1, the label is "A 4 + C 4" and the second glass is left out.
            C_Vitrage = ""
            For i = 0 To Nb_Verre - 1
                If i = Nb_Verre - 1 Then
                    C_Vitrage = C_Vitrage + frmGlassAssembly.lblDesignation(i).Text + " " + frmGlassAssembly.lblEpaisseurDeVerre(i).Text
                Else
                    If frmGlassAssembly.cboVerre(i).SelectedIndex = 0 Then
                        C_Vitrage = C_Vitrage + frmGlassAssembly.lblDesignation(i).Text + " " + frmGlassAssembly.lblEpaisseurDeVerre(i).Text _
                                    + " + "
                    End If
                End If
            Next

            'Destruction du fichier temporaire dont le nom est porté par la variable Nom_Fich_In s'il existe déjà
            If (Dir(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In) <> "") Then
                ' The deletion happens only after the count and the label were built, so an
                ' exception in either leaves an older file with this name untouched.
                Kill(Declarations.PATHTEMP & "\Temp\" & Nom_Fich_In)
            End If

            ' The glass count comes first, then a one-field column header, then one 4-field row
            ' per glass.
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Number glass", Nb_Verre}, 2)

            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Kind of glass  glass_id    Emn1    Emn2"}, 1)
            For i = 0 To Nb_Verre - 1
                ' The kind code is 1 when selectIndexCboVerre(i) is 1, and 3 for any other value,
                ' so 0 or 2 give 3. The glass ID, Emn1 and Emn2 come from the form's arrays at the
                ' same index.
                flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {IIf(frmGlassAssembly.selectIndexCboVerre(i) = 1, 1, 3), frmGlassAssembly.arrGlassID_Module6(i), _
                                                   frmGlassAssembly.valueEmn1(i), frmGlassAssembly.valueEmn2(i)}, 4)
                ' Epaisseur starts at 0 on each call and adds the Val of getNum's result for every
                ' glass thickness label, including glasses left out of the label. Thicknesses 4,
                ' 16 and 4 give 24, which is written later as Ep_Nouveau_verre.
                Epaisseur = Epaisseur + Val(getNum(frmGlassAssembly.lblEpaisseurDeVerre(i).Text))
            Next
            'Ecriture du fichier d'entree
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"VD5.2", "VD5.2"}, 2)
            ' The VD5.2 header, date, time, language, project, label and description records come
            ' after the glass rows, unlike the other builders, which open their files with these
            ' records.
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Date de lancement du calcul", DateCalcul}, 2)
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Heure de lancement du calcul", Format(HeureCalcul, "HH:mm:ss")}, 2)
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Langue", Langue}, 2)
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Projet/Référence", C_Projet}, 2)
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Vitrage", C_Vitrage}, 2)
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Description", C_Descrip}, 2)

            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Nom Nouveau verre", CType(frmGlassAssembly.TXTVerreFilm00.Text, String)}, 2)
            ' The total thickness is the Double summed in the glass loop above.
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Ep_Nouveau_verre", Epaisseur}, 2)

            ' Ten flags, entries 0 to 9 of arrModule6_Inverse, are written whatever the glass
            ' count. If the array has fewer entries, the resulting exception is swallowed by the
            ' empty Catch and the file stays partial.
            flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"Inverse the face glasses", _
                                                                                      arrModule6_Inverse(0), _
                                                                                      arrModule6_Inverse(1), _
                                                                                      arrModule6_Inverse(2), _
                                                                                      arrModule6_Inverse(3), _
                                                                                      arrModule6_Inverse(4), _
                                                                                      arrModule6_Inverse(5), _
                                                                                      arrModule6_Inverse(6), _
                                                                                      arrModule6_Inverse(7), _
                                                                                      arrModule6_Inverse(8), _
                                                                                      arrModule6_Inverse(9)}, 11)
            For i = 0 To Nb_Verre - 1
                ' One name record per glass, labelled glass1, glass2 and so on from i + 1, each
                ' carrying the designation text.
                flag = Write_in(Declarations.PATHTEMP + "\Temp\" + Nom_Fich_In, New Object() {"glass" + (i + 1).ToString, frmGlassAssembly.lblDesignation(i).Text}, 2)
            Next

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Runs Glass_assembly.exe and loads one line into grid 03 of frmGlassAssembly. Any exception
    ''' is caught and its message shown.
    ''' </summary>
    Sub Lancement_Module6()
        ' The outer Try also covers Shell, FreeFile and FileOpen, so a missing output file ends in
        ' the message box rather than reaching the caller.
        Try

            ' Variables
            Dim InformationSplit() As String
            Dim content1 As String
            Dim Epaisseur As Double

            ' Lancement du processus
            Call Shell(Chr(34) & My.Application.Info.DirectoryPath & "\Glass_assembly.exe" & Chr(34), AppWinStyle.Hide, True)
            ' Ouverture du fichier résultat
            Dim k As Integer = FreeFile()

            'Récupération des données de sortie
            FileOpen(k, Declarations.PATHTEMP & "\Temp\Glass_assembly.out", OpenMode.Input)
            ' The inner Try closes the file when the read fails, and the exception then passes to
            ' the outer Catch.
            Try
            content1 = LineInput(k)
            Finally
                FileClose(k)
            End Try

            ' Indexes 1 to 7 fill energy cells 2 to 8 of grid 03, and indexes 8 to 12 fill light
            ' cells 0 to 4; index 0 is not read.
            InformationSplit = Split(content1, ",")
            ' Cell 0 takes the new name typed in TXTVerreFilm00, not a value from the output file.
            frmGlassAssembly.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value = frmGlassAssembly.TXTVerreFilm00.Text
            frmGlassAssembly.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value = InformationSplit(1)
            frmGlassAssembly.T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value = InformationSplit(2)
            frmGlassAssembly.T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value = InformationSplit(3)
            frmGlassAssembly.T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value = InformationSplit(4)
            frmGlassAssembly.T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value = InformationSplit(5)
            frmGlassAssembly.T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value = InformationSplit(6)
            frmGlassAssembly.T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value = InformationSplit(7)

            frmGlassAssembly.T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value = InformationSplit(8)
            frmGlassAssembly.T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value = InformationSplit(9)
            frmGlassAssembly.T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value = InformationSplit(10)
            frmGlassAssembly.T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value = InformationSplit(11)
            frmGlassAssembly.T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value = InformationSplit(12)

            Dim Nb_Verre As Integer
            ' The count is read again from cboNbVerre at this point. If it changed since the input
            ' file was written, the sum below covers a different set of glasses than the file did.
            Nb_Verre = Convert.ToInt16(frmGlassAssembly.cboNbVerre.Value)
            Epaisseur = 0
            For i As Integer = 0 To Nb_Verre - 1
                Epaisseur = Epaisseur + Convert.ToDouble(frmGlassAssembly.lblEpaisseurDeVerre(i).Text)
            Next
            ' The summed thickness fills cell 1 as text, so 4, 16 and 4 give "24".
            frmGlassAssembly.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value = Epaisseur.ToString

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, textVersion, System.Windows.Forms.MessageBoxButtons.OK)

        End Try

    End Sub

End Module
