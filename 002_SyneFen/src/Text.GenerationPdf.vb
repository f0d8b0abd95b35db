#Region "Imports"

Imports DevComponents.DotNetBar
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Runtime.InteropServices

#End Region

Partial Module Text

#Region "Run_pdf"

    Sub Run_pdf1()

        FrmPrincipale.cboResultat.Visible = False

        Dim chemin_PDF As String
        Dim chemin_PDF_Fichier As String
        Dim Attente2 As Double

        Dim Path_exe As Object
        Dim ID_Princ As Object
        Path_exe = My.Application.Info.DirectoryPath & "\" & "main.exe"

        Dim i As Object

        ' Créer les fichiers binaires et les données binaires
        FrmPrincipale.performStepbar(5)
        ' This is saved before validation, so it is written even when a check below stops the run.
        FrmPrincipale.Sauvegarde_Carac_Verres()

        ' LECTURE DES CHOIX D'IMPRESSION FAITS OU NON PAR L'OPERATEUR
        mName = "Coordonnees.INI" ' NOM DU FICHIER D'ACTIVATION
        mPath = PATHTEMP & "\" & "Init" ' CHEMIN DU FICHIER D'ACTIVATION
        mSection = "CLIENT"

        ' LECTURE DE L'ETAT D'ACTIVATION DES OPTIONS IMPRESSIONS
        mKey = "ImpressionDetails" ' Clef ImpressionDetails dans la Section CLIENT
        ' A missing key reads as 0, meaning the option is off. A non-numeric value makes CShort
        ' throw, and this happens outside the Try.
        Option_ImpressionDetails = CShort(INIRead1(mPath & "\" & mName, mSection, mKey, CStr(0)))
        mKey = "ImpressionSynthese" ' Clef ImpressionSynthese dans la Section CLIENT
        Option_ImpressionSynthese = CShort(INIRead1(mPath & "\" & mName, mSection, mKey, CStr(0)))

        mKey = "ImpressionResultats" ' Clef ImpressionResultats dans la Section CLIENT
        Option_ImpressionResultats = CShort(INIRead1(mPath & "\" & mName, mSection, mKey, CStr(0)))

        '******************************************************************************
        ' CONSTRUCTION DU FICHIER PROJET
        '******************************************************************************
        FrmPrincipale.txtProjet_Infos()

        FrmPrincipale.performStepbar(5)

        ' OPTION IMPRESSION RESULTATS 
        If Option_ImpressionDetails = 1 Then

            FrmPrincipale.cboResultat.Items.Clear()
            ' Details gives a single combined entry instead of two separate ones.
            FrmPrincipale.cboResultat.Items.Add(TradText197 & " & " & TradText198) ' RESULTATS DETAIL

        ElseIf Option_ImpressionSynthese = 1 Then

            FrmPrincipale.cboResultat.Items.Clear()
            FrmPrincipale.cboResultat.Items.Add(TradText215) ' NOTES DE CALCUL

        ElseIf Option_ImpressionResultats = 1 Then

            FrmPrincipale.cboResultat.Items.Clear()
            FrmPrincipale.cboResultat.Items.Add(TradText216) ' RESULTATS
        Else
            'Pour tous les changements de langue
            FrmPrincipale.cboResultat.Items.Clear()
            ' The default case fills two entries, and the code later selects index 1, which is
            ' TradText198.
            FrmPrincipale.cboResultat.Items.Add(TradText197) ' RESULTATS DETAIL
            FrmPrincipale.cboResultat.Items.Add(TradText198) ' DONNEES & RESULTATS DETAIL

        End If


        FrmPrincipale.Verification_fichier_in_out()

        ' Avant de calculer les résultats, on s'assure que l'opérateur a entré toutes les données nécessaires :
        ' - au moins une température intérieure de consigne par type de calculs demandé
        ' - au moins une température extérieure de consigne par type de calculs demandé
        '

        If FrmPrincipale.chkTypesDeCalculs03.CheckState = CheckState.Checked Or FrmPrincipale.chkTypesDeCalculs08.CheckState = CheckState.Checked Or FrmPrincipale.chkTypesDeCalculs10.CheckState = CheckState.Checked Or FrmPrincipale.chkTypesDeCalculs11.CheckState = CheckState.Checked Then
            ' For type 08, the thermal check is skipped when chkDisposition04 is checked. The
            ' other types always need at least one of chkThermique00 to 08.
            If FrmPrincipale.chkTypesDeCalculs08.CheckState = CheckState.Checked Then
                If FrmPrincipale.chkDisposition04.CheckState = CheckState.Unchecked Then
                    ' Leaving here exits after Sauvegarde_Carac_Verres and txtProjet_Infos have
                    ' already run, so their output stays in place.
                    If (FrmPrincipale.chkThermique00.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique01.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique02.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique03.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique04.CheckState = CheckState.Unchecked _
                       And FrmPrincipale.chkThermique05.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique06.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique07.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique08.CheckState = CheckState.Unchecked) Then
                        MsgBox(TradText217, , TradText030)
                        Exit Sub
                    End If
                End If
            Else
                If (FrmPrincipale.chkThermique00.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique01.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique02.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique03.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique04.CheckState = CheckState.Unchecked _
                    And FrmPrincipale.chkThermique05.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique06.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique07.CheckState = CheckState.Unchecked And FrmPrincipale.chkThermique08.CheckState = CheckState.Unchecked) Then
                    MsgBox(TradText217, , TradText030)
                    Exit Sub
                End If

            End If
        End If


        ' PERMET D'ASSURER QUE L'UTILISATEUR A BIEN DONNE LES BONNES INFOS
        If FrmPrincipale.ChkPresence_Obst.CheckState = CheckState.Checked Then
            ' Vérification des caractéristiques de l'allège
            If FrmPrincipale.OptObstacle00.Checked = True Then

                ' Only empty text is rejected here. A space or a non-numeric entry passes this
                ' check.
                If (FrmPrincipale.TxtHauteurAllege.Text = "") Or (FrmPrincipale.txtLargeurAllege.Text = "") Or (FrmPrincipale.txtDistanceAllege.Text = "") Or (FrmPrincipale.txtEspace_HautAllege.Text = "") Or (FrmPrincipale.txtEspace_BasAllege.Text = "") Or (FrmPrincipale.txtEspace_LatAllege.Text = "") Or (FrmPrincipale.txtResist_ThermObstacle00.Text = "") Or (FrmPrincipale.txtTe_Allege.Text = "") Or (FrmPrincipale.txtRe_Allege.Text = "") Or (FrmPrincipale.txtEm_Allege.Text = "") Then
                    MsgBox(TradText218, , TradText030)
                    Exit Sub
                End If

            ElseIf FrmPrincipale.OptObstacle01.Checked = True Then
                ' Vérification des caractéristiques des obstacles
                For i = 0 To 4

                    If i = 0 Then

                        If FrmPrincipale.chkObstacles00.CheckState = CheckState.Checked Then
                            ' Obstacle n is paired with txtResist_ThermObstacle(n+1), because
                            ' txtResist_ThermObstacle00 belongs to the allège. For example,
                            ' obstacle 00 uses 01 and obstacle 04 uses 05.
                            If (FrmPrincipale.TxtHauteurObstacle00.Text = "") Or (FrmPrincipale.txtLargeurObstacle00.Text = "") Or (FrmPrincipale.txtDistanceObstacle00.Text = "") Or (FrmPrincipale.txtEspace_HautObstacle00.Text = "") Or (FrmPrincipale.txtEspace_BasObstacle00.Text = "") Or (FrmPrincipale.txtEspace_LatObstacle00.Text = "") Or (FrmPrincipale.txtResist_ThermObstacle01.Text = "") Or (FrmPrincipale.txtTe_obstacle00.Text = "") Or (FrmPrincipale.txtRe_obstacle00.Text = "") Or (FrmPrincipale.txtEm_obstacle00.Text = "") Then
                                MsgBox(TradText218, , TradText318)
                                Exit Sub
                            End If
                        End If
                    ElseIf i = 1 Then

                        If FrmPrincipale.chkObstacles01.CheckState = CheckState.Checked Then
                            If (FrmPrincipale.TxtHauteurObstacle01.Text = "") Or (FrmPrincipale.txtLargeurObstacle01.Text = "") Or (FrmPrincipale.txtDistanceObstacle01.Text = "") Or (FrmPrincipale.txtEspace_HautObstacle01.Text = "") Or (FrmPrincipale.txtEspace_BasObstacle01.Text = "") Or (FrmPrincipale.txtEspace_LatObstacle01.Text = "") Or (FrmPrincipale.txtResist_ThermObstacle02.Text = "") Or (FrmPrincipale.txtTe_obstacle01.Text = "") Or (FrmPrincipale.txtRe_obstacle01.Text = "") Or (FrmPrincipale.txtEm_obstacle01.Text = "") Then
                                MsgBox(TradText218, , TradText318)
                                Exit Sub
                            End If
                        End If
                    ElseIf i = 2 Then

                        If FrmPrincipale.chkObstacles02.CheckState = CheckState.Checked Then
                            If (FrmPrincipale.TxtHauteurObstacle02.Text = "") Or (FrmPrincipale.txtLargeurObstacle02.Text = "") Or (FrmPrincipale.txtDistanceObstacle02.Text = "") Or (FrmPrincipale.txtEspace_HautObstacle02.Text = "") Or (FrmPrincipale.txtEspace_BasObstacle02.Text = "") Or (FrmPrincipale.txtEspace_LatObstacle02.Text = "") Or (FrmPrincipale.txtResist_ThermObstacle03.Text = "") Or (FrmPrincipale.txtTe_obstacle02.Text = "") Or (FrmPrincipale.txtRe_obstacle02.Text = "") Or (FrmPrincipale.txtEm_obstacle02.Text = "") Then
                                MsgBox(TradText218, , TradText318)
                                Exit Sub
                            End If
                        End If
                    ElseIf i = 3 Then

                        If FrmPrincipale.chkObstacles03.CheckState = CheckState.Checked Then
                            If (FrmPrincipale.TxtHauteurObstacle03.Text = "") Or (FrmPrincipale.txtLargeurObstacle03.Text = "") Or (FrmPrincipale.txtDistanceObstacle03.Text = "") Or (FrmPrincipale.txtEspace_HautObstacle03.Text = "") Or (FrmPrincipale.txtEspace_BasObstacle03.Text = "") Or (FrmPrincipale.txtEspace_LatObstacle03.Text = "") Or (FrmPrincipale.txtResist_ThermObstacle04.Text = "") Or (FrmPrincipale.txtTe_obstacle03.Text = "") Or (FrmPrincipale.txtRe_obstacle03.Text = "") Or (FrmPrincipale.txtEm_obstacle03.Text = "") Then
                                MsgBox(TradText218, , TradText318)
                                Exit Sub
                            End If
                        End If
                    ElseIf i = 4 Then

                        If FrmPrincipale.chkObstacles04.CheckState = CheckState.Checked Then
                            If (FrmPrincipale.TxtHauteurObstacle04.Text = "") Or (FrmPrincipale.txtLargeurObstacle04.Text = "") Or (FrmPrincipale.txtDistanceObstacle04.Text = "") Or (FrmPrincipale.txtEspace_HautObstacle04.Text = "") Or (FrmPrincipale.txtEspace_BasObstacle04.Text = "") Or (FrmPrincipale.txtEspace_LatObstacle04.Text = "") Or (FrmPrincipale.txtResist_ThermObstacle05.Text = "") Or (FrmPrincipale.txtTe_obstacle04.Text = "") Or (FrmPrincipale.txtRe_obstacle04.Text = "") Or (FrmPrincipale.txtEm_obstacle04.Text = "") Then
                                MsgBox(TradText218, , TradText318)
                                Exit Sub
                            End If
                        End If
                    End If

                Next i

                ' Vérification des caractéristiques du radiateur
                If FrmPrincipale.chkObstacles05.CheckState = CheckState.Checked Then
                    ' The radiator is checked only in obstacle mode, after the five obstacles.
                    ' Unchecked obstacles are skipped entirely.
                    If (FrmPrincipale.txtRadiateur00.Text = "" Or FrmPrincipale.txtRadiateur01.Text = "" Or FrmPrincipale.txtRadiateur02.Text = "" Or FrmPrincipale.txtRadiateur03.Text = "" Or FrmPrincipale.txtRadiateur04.Text = "") Then
                        MsgBox(TradText218, , TradText318)
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Créer les fichiers binaires et les données binaires

        FrmPrincipale.performStepbar(3)
        FrmPrincipale.cboResultat.Visible = False 'permet de changer sans risque de plantage

        ' Formatted with the short date pattern of the active culture, so the text depends on the
        ' selected language.
        Dim [Date] As String = Today.ToString(culture.DateTimeFormat.ShortDatePattern, culture) ' Date du jour
        ' Fixed at midnight rather than the current time, so the same time value is passed to Init
        ' on every run.
        Dim Heure As Date = CDate("00:00:00") ' Heure
        Dim Langage As String = Declarations.Langage ' Version de la langue utilisée

        Dim Chem As String
        Chem = PATHTEMP & "\" & "VD.Tmp"

        Dim Path As String = PATHTEMP & "\" & "Cdt_Clim_Specifiques"
        Dim NomFichier As String = Path & "\" & "Cdt_Clim_Ut.Tmp"

        ' Any exception from here on is caught and ends the procedure with its message and no
        ' result shown.
        Try

            ' The snapshots must be taken before Init is handed VD.Tmp, so that the comparison
            ' below reflects what Init wrote. A file not yet written has no snapshot, so the
            ' comparison fails and the full generation runs.
            If System.IO.File.Exists(Chem) Then FileCopy(Chem, PATHTEMP & "\" & "VD_temp.Tmp")
            If System.IO.File.Exists(NomFichier) Then FileCopy(NomFichier, Path & "\" & "Cdt_Clim_Ut_temp.Tmp")
            Récup_Enregistrement_Params.Init(Chem, [Date], Heure, Langage)

            ' Only when both files equal their snapshots are the existing results shown, and
            ' main.exe is not run. If either file differs, the full generation follows.
            If (FileCompare(Chem, PATHTEMP & "\" & "VD_temp.Tmp") = True) And (FileCompare(NomFichier, Path & "\" & "Cdt_Clim_Ut_temp.Tmp") = True) Then

                ' On the unchanged path the progress bar is hidden here, because none of the later
                ' steps run.
                FrmPrincipale.prgLongProcess.Visible = False
                ' This mirrors the list built above: index 0 when one option filled a single
                ' entry, index 1 otherwise.
                If (Option_ImpressionDetails = 1) Then

                    FrmPrincipale.cboResultat.SelectedIndex = 0

                ElseIf (Option_ImpressionSynthese = 1) Then

                    FrmPrincipale.cboResultat.SelectedIndex = 0

                ElseIf (Option_ImpressionResultats = 1) Then

                    FrmPrincipale.cboResultat.SelectedIndex = 0
                Else
                    FrmPrincipale.cboResultat.SelectedIndex = 1
                End If

                ' Setting SelectedIndex to the index it already has raises no SelectedIndexChanged
                ' event, so the handler is called directly to make sure the report is displayed.
                FrmPrincipale.cboResultat_SelectedIndexChanged(FrmPrincipale.cboResultat, New System.EventArgs())
                Exit Sub
            End If

            ' Impression des PDF
            FrmPrincipale.performStepbar(15)

            ' The path is wrapped in quotes so a folder name with spaces still launches. Wait is
            ' True with no timeout, so this blocks until main.exe exits. A report still missing
            ' after that will not be written, so the waits below stop the run with a message.
            ID_Princ = Shell(Chr(34) & Path_exe & Chr(34), AppWinStyle.NormalFocus, True)       ' PY : Module Princ

            FrmPrincipale.performStepbar(10)
            flagPDF = True
            '*********************************************************************************************
            '* PASSAGE POUR LA MODIFICATION DES UNICODES POUR LES CARACTERES SPECIAUX
            changeto_unicode()
            ' OPTION IMPRESSION RESULTATS
            '*********************************************************************************************
            If (Option_ImpressionDetails = 1) Then

                chemin_PDF = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail1.pdf"

                Attente2 = Attente2 + 1

                ' Attente jusqu'à la fin de la création du fichier
                While Dir(chemin_PDF) = ""
                    Application.DoEvents()
                    If (Dir(chemin_PDF) <> "") Then
                        Exit While
                    End If
                    Attente2 = Attente2 + 1
                    Throw New FileNotFoundException(TradText304 & " " & chemin_PDF)
                End While

            ElseIf (Option_ImpressionSynthese = 1) Then
                chemin_PDF = PATHTEMP & "\Donnees_Resultats\Note_Calc1.pdf"

                Attente2 = Attente2 + 1

                ' Attente jusqu'à la fin de la création du fichier
                While Dir(chemin_PDF) = ""
                    Application.DoEvents()
                    If (Dir(chemin_PDF) <> "") Then
                        Exit While
                    End If
                    Attente2 = Attente2 + 1
                    Throw New FileNotFoundException(TradText304 & " " & chemin_PDF)
                End While

            ElseIf (Option_ImpressionResultats = 1) Then

                chemin_PDF = PATHTEMP & "\Donnees_Resultats\Resultats_Simple1.pdf"

                Attente2 = Attente2 + 1

                ' Attente jusqu'à la fin de la création du fichier
                While Dir(chemin_PDF) = ""
                    Application.DoEvents()
                    If (Dir(chemin_PDF) <> "") Then
                        Exit While
                    End If
                    Attente2 = Attente2 + 1
                    Throw New FileNotFoundException(TradText304 & " " & chemin_PDF)
                End While

            Else

                chemin_PDF = PATHTEMP & "\Donnees_Resultats\Donnees1.pdf"
                chemin_PDF_Fichier = PATHTEMP & "\Donnees_Resultats\Resultats_detail1.pdf"
                Attente2 = Attente2 + 1
                ' Attente jusqu'à la fin de la création des fichiers
                While (Dir(chemin_PDF) = "") Or (Dir(chemin_PDF_Fichier) = "")
                    Application.DoEvents()
                    If (Dir(chemin_PDF) <> "") And (Dir(chemin_PDF_Fichier) <> "") Then
                        Exit While
                    End If
                    Attente2 = Attente2 + 1
                    Throw New FileNotFoundException(TradText304 & " " & If(Dir(chemin_PDF) = "", chemin_PDF, chemin_PDF_Fichier))
                End While
            End If

            ' The result list is enabled and printing is disabled before Calcul runs.
            FrmPrincipale.cboResultat.Enabled = True
            FrmPrincipale.mnuImprimer.Enabled = False

            'CALCUL DES RESULTATS
            Calcul()

            FrmPrincipale.performStepbar(2)

            If (Option_ImpressionDetails = 1) Then

                FrmPrincipale.cboResultat.SelectedIndex = 0

            ElseIf (Option_ImpressionSynthese = 1) Then

                FrmPrincipale.cboResultat.SelectedIndex = 0

            ElseIf (Option_ImpressionResultats = 1) Then

                FrmPrincipale.cboResultat.SelectedIndex = 0
            Else
                ' The same index rule applies as on the unchanged path, so both paths display the
                ' same entry.
                FrmPrincipale.cboResultat.SelectedIndex = 1
            End If

            FrmPrincipale.cboResultat_SelectedIndexChanged(FrmPrincipale.cboResultat, New System.EventArgs)
            FrmPrincipale.performStepbar(2)

        Catch ex As Exception
            MsgBox(ex.Message, , TradText070)
        End Try
    End Sub

#End Region

End Module
