' Event handlers for a form that combines a glass with a film when a glass is replaced. A combo
' box picks where the base glass comes from: free entry, a scan of user glass files, or the
' standard glass database. Radio-button handlers keep each pair of options exclusive, and they
' recompute which of options 04 to 11 are enabled from the coating combo, the pane pair (00/01)
' and the face pair (02/03). The spectral buttons set the shared fields glassID, flagDrawWithSql
' and flagInverse_Module before calling Refresh, and pnlSpectral_Paint reads those fields to
' choose its data source.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmCoupleVerreFilmRemplacerVerre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the combo position into a case number. When chkTypesDeCalculs13 is checked, positions
    ''' shift up by one, so position 0 maps to case 1. Both picker forms are closed first so that
    ''' only the one chosen here stays open.
    ''' </summary>
    Private Sub cboFabricant00_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant00.SelectedIndexChanged
        Dim index As Short
        ' Worked example: with the box checked, SelectedIndex 0 becomes index 1 (the user glass
        ' scan). With it unchecked, 0 stays 0 (free entry) and no selection (-1) falls to Case
        ' Else.
        If FrmPrincipale.chkTypesDeCalculs13.Checked Then
            index = cboFabricant00.SelectedIndex + 1
        Else
            index = cboFabricant00.SelectedIndex
        End If
        ' Set on every selection, whichever case follows.
        Atelier_Vitrage = 300

        frmSaisieDuVitrageModifEp.Close()

        frmChooseVerre.Close()
        Dim F As String
        Select Case index
            ' Free entry: the entry form gets the combo text in its Tag, and IndexFabVerre_Filme
            ' is set to 3 as in the user-glass case.
            Case 0
                'Verre ou couche autre
                frmSaisieDuVitrageModifEp.Tag = cboFabricant00.Text
                frmSaisieDuVitrageModifEp.Show()
                IndexFabVerre_Filme = 3

            ' Standard database, rooted under the application folder. Case Else repeats these
            ' steps exactly. CallForm passes this form to the picker control, and the spectral
            ' flag follows chkTypesDeCalculs13.
            Case 2 'verre standard
                frmChooseVerre.ControlVerre.TypeOfSeach = 0 'verreStandard
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant00.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 0 'numero de l'onglet de la VSF
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()

            ' User glasses: the search form is shown and its list is cleared, then every .vdd file
            ' in the user Vitrages folder is listed and read line by line.
            Case 1 'verre utilisateur
                '2007_06_09
                frmRechercheVerre.Tag = cboFabricant00.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()

                'Verre ou couche
                IndexFabVerre_Filme = 3
                Dim nbverre As Short = 0
                Dim pked As Short = 0
                Dim Fr As Short = 0
                Dim tabverre() As String
                ' Dir with a pattern returns the first match. Dir() with no argument returns the
                ' next one, and an empty string ends the scan.
                F = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\*.vdd")
                Dim chemin, Line As String
                Dim chaine As String
                Dim ff As Short
                Dim vIndex As Object


                Do While Not F = ""
                    ' Each matched file name goes into the list without its extension, before its
                    ' lines are read.
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(F))

                    If InStr(F, ".vdd", CompareMethod.Text) > 0 Then
                        ff = FreeFile()
                        chemin = PATHTEMP & "\Base Utilisateur\Vitrages\" & F
                        ' FreeFile supplies an unused file number. The file is opened read-only in
                        ' shared mode and closed before the next Dir() call.
                        FileOpen(ff, chemin, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                        Do While Not EOF(ff)
                            Line = LineInput(ff)

                            ' Lines are split on tabs. ReDim Preserve grows the array to 21 slots
                            ' (0 to 20), so fields 18 and 19 can be read even on shorter lines.
                            ' Missing fields compare as empty strings and fail every test below.
                            vIndex = Split(Line, vbTab)
                            ReDim Preserve vIndex(20)
                            ' Field 19 decides whether a line counts, and field 18 is its name.
                            ' Spectral mode accepts "1" or "2", otherwise "0" or "1", so "1"
                            ' counts in both modes.
                            If FrmPrincipale.chkTypesDeCalculs13.Checked Then
                                If vIndex(19) = "1" Or vIndex(19) = "2" Then
                                    chaine = vIndex(18)
                                Else
                                    chaine = ""
                                End If
                            Else
                                If vIndex(19) = "0" Or vIndex(19) = "1" Then
                                    chaine = vIndex(18)
                                Else
                                    chaine = ""
                                End If
                            End If
                            ' Skips lines whose flag did not match or whose field 18 is empty.
                            ' SkipForm is the end of the loop body.
                            If chaine = "" Then GoTo SkipForm
                            nbverre = nbverre + 1
                            ' The array grows by one for each accepted line. For example, the
                            ' third accepted name lands in tabverre(2).
                            ReDim Preserve tabverre(nbverre - 1)
                            tabverre(nbverre - 1) = chaine
SkipForm:
                        Loop

                        FileClose(ff)
                    End If
                    F = Dir()

                Loop

            ' Reached for indices above 2 and for -1 when the box is unchecked. It opens the
            ' standard database exactly as in Case 2.
            Case Else
                frmChooseVerre.ControlVerre.TypeOfSeach = 0 'verreStandard
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant00.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 0 'numero de l'onglet de la VSF
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
        End Select

    End Sub
    ' A coating on the new support ("Oui", index 1) enables its face (02/03, 02 checked), the base
    ' glass list, its labels and grids 00; then the pane choice, which reads it, is re-applied.
    Private Sub CbExistCouche_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbExistCouche.SelectedIndexChanged
        Existance_Couche_Feuill = (CbExistCouche.SelectedIndex = 1)
        OptVerreFilm02.Enabled = Existance_Couche_Feuill
        OptVerreFilm03.Enabled = Existance_Couche_Feuill
        lblVerreFilm20.Enabled = Existance_Couche_Feuill
        lblVerreFilm41.Enabled = Existance_Couche_Feuill
        lblVerreFilm39.Enabled = Existance_Couche_Feuill
        cboFabricant00.Enabled = Existance_Couche_Feuill
        T_grdCarEne_Vitrages00.Enabled = Existance_Couche_Feuill
        T_grdCarLum_Vitrages00.Enabled = Existance_Couche_Feuill
        ' Checking 02 runs its own handler, which sets options 08 to 11. With no coating, both
        ' face options end up unchecked and disabled.
        OptVerreFilm02.Checked = Existance_Couche_Feuill
        OptVerreFilm03.Checked = False
        If OptVerreFilm00.Checked Then OptVerreFilm00_CheckedChanged(OptVerreFilm00, e)
        If OptVerreFilm01.Checked Then OptVerreFilm01_CheckedChanged(OptVerreFilm01, e)
    End Sub
    ''' <summary>
    ''' Pane 00. The handler also fires on uncheck, so it only acts when the sender is checked;
    ''' Checked is read late-bound. Setting both buttons keeps the pair exclusive.
    ''' </summary>
    Private Sub OptVerreFilm00_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm00.CheckedChanged

        If eventSender.Checked Then

            OptVerreFilm00.Checked = True
            OptVerreFilm01.Checked = False


            ' No coating: the 04/05 choice is offered with 04 as the default, and the coated-face
            ' options are disabled.
            If CbExistCouche.SelectedIndex = 0 Then


                OptVerreFilm04.Enabled = True
                OptVerreFilm04.Checked = True
                OptVerreFilm05.Enabled = True
                OptVerreFilm08.Enabled = False

                OptVerreFilm10.Enabled = False

            End If
            ' Coating present: 04/05 are disabled. The face picks the option: 02 gives 10 and 03
            ' gives 08. If neither face is checked, both keep their previous state.
            If CbExistCouche.SelectedIndex = 1 Then
                OptVerreFilm04.Enabled = False
                OptVerreFilm05.Enabled = False

                '2008_03_19

                If OptVerreFilm02.Checked Then
                    OptVerreFilm08.Enabled = False
                    OptVerreFilm10.Enabled = True
                    OptVerreFilm10.Checked = True

                End If

                If OptVerreFilm03.Checked Then
                    OptVerreFilm08.Enabled = True
                    OptVerreFilm08.Checked = True
                    OptVerreFilm10.Enabled = False

                End If
            End If

            ' Options 06, 07, 09 and 11 belong to pane 01, so choosing pane 00 always disables
            ' them. If the coating combo is -1, only these lines run.
            OptVerreFilm06.Enabled = False
            OptVerreFilm07.Enabled = False


            OptVerreFilm09.Enabled = False
            OptVerreFilm11.Enabled = False

        End If

    End Sub
    ''' <summary>
    ''' Mirror of pane 00 for pane 01. Its own options are 06/07 without a coating, and 11 (face 02)
    ''' or 09 (face 03) with one. Pane 00 options are always disabled.
    ''' </summary>
    Private Sub OptVerreFilm01_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm01.CheckedChanged

        If eventSender.Checked Then
            OptVerreFilm00.Checked = False
            OptVerreFilm01.Checked = True
            OptVerreFilm04.Enabled = False
            OptVerreFilm05.Enabled = False
            OptVerreFilm08.Enabled = False

            OptVerreFilm10.Enabled = False


            If CbExistCouche.SelectedIndex = 0 Then
                OptVerreFilm06.Enabled = True
                OptVerreFilm06.Checked = True
                OptVerreFilm07.Enabled = True
                OptVerreFilm09.Enabled = False
                OptVerreFilm11.Enabled = False
            End If

            If CbExistCouche.SelectedIndex = 1 Then
                OptVerreFilm06.Enabled = False
                OptVerreFilm07.Enabled = False

                If OptVerreFilm02.Checked Then
                    OptVerreFilm09.Enabled = False
                    OptVerreFilm11.Enabled = True
                    OptVerreFilm11.Checked = True
                End If

                If OptVerreFilm03.Checked Then
                    OptVerreFilm09.Enabled = True
                    OptVerreFilm09.Checked = True
                    OptVerreFilm11.Enabled = False
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Face 02 disables 04 to 07 and picks the coated option for the current pane: 10 for pane 00
    ''' or 11 for pane 01. 08 and 09 are always disabled.
    ''' </summary>
    Private Sub OptVerreFilm02_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm02.CheckedChanged

        If eventSender.Checked Then
            OptVerreFilm02.Checked = True
            OptVerreFilm03.Checked = False
            OptVerreFilm04.Enabled = False
            OptVerreFilm05.Enabled = False
            OptVerreFilm06.Enabled = False
            OptVerreFilm07.Enabled = False

            If OptVerreFilm00.Checked Then
                OptVerreFilm11.Enabled = False
                OptVerreFilm11.Checked = False
                OptVerreFilm10.Enabled = True
                OptVerreFilm10.Checked = True
            End If
            '2008_03_20
            If OptVerreFilm01.Checked Then
                OptVerreFilm11.Enabled = True
                OptVerreFilm11.Checked = True
                OptVerreFilm10.Enabled = False
                OptVerreFilm10.Checked = False
            End If
            OptVerreFilm08.Enabled = False
            OptVerreFilm09.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Face 03 mirrors face 02. It picks 08 for pane 00 or 09 for pane 01, and always disables 10
    ''' and 11.
    ''' </summary>
    Private Sub OptVerreFilm03_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm03.CheckedChanged

        If eventSender.Checked Then
            OptVerreFilm02.Checked = False
            OptVerreFilm03.Checked = True
            OptVerreFilm04.Enabled = False
            OptVerreFilm05.Enabled = False
            OptVerreFilm06.Enabled = False
            OptVerreFilm07.Enabled = False

            If OptVerreFilm00.Checked Then
                OptVerreFilm09.Enabled = False
                OptVerreFilm09.Checked = False
                OptVerreFilm08.Enabled = True
                OptVerreFilm08.Checked = True
            End If
            '2008_03_20
            If OptVerreFilm01.Checked Then
                OptVerreFilm09.Enabled = True
                OptVerreFilm09.Checked = True
                OptVerreFilm08.Enabled = False
                OptVerreFilm08.Checked = False
            End If
            OptVerreFilm10.Enabled = False
            OptVerreFilm11.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Keeps 04 and 05 exclusive; 06 and 07 below follow the same pattern.
    ''' </summary>
    Private Sub OptVerreFilm04_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm04.CheckedChanged

        If eventSender.Checked Then
            OptVerreFilm04.Checked = True
            OptVerreFilm05.Checked = False
        End If
    End Sub
    Private Sub OptVerreFilm05_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm05.CheckedChanged

        If eventSender.Checked Then
            OptVerreFilm04.Checked = False
            OptVerreFilm05.Checked = True
        End If
    End Sub
    Private Sub OptVerreFilm06_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm06.CheckedChanged

        If eventSender.Checked Then
            OptVerreFilm06.Checked = True
            OptVerreFilm07.Checked = False
        End If
    End Sub
    Private Sub OptVerreFilm07_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm07.CheckedChanged

        If eventSender.Checked Then
            OptVerreFilm06.Checked = False
            OptVerreFilm07.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on every repaint, so data is re-read each time. flagDrawWithSql picks between the SQL
    ''' record for glassID and the energy output text file. heso is reset to 10 before each draw.
    ''' </summary>
    Private Sub pnlSpectral_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlSpectral.Paint

        heso = 10
        If flagDrawWithSql = True Then
            ReadFile_Sql("spectral_energy", glassID)
        Else
            ReadFile_Text(PATHTEMP & "\Temp\Spectral_Nouv_Feuil_chgt_verre_Energy_Final.out")
        End If

        Draw_Trains(e, pnlSpectral, glassID)
    End Sub

    ''' <summary>
    ''' Buttons 1 to 4 use slots 0 to 3 of arrGlassID_CoupleVerreFilmRemplacerVerre and
    ''' arrModule5_Inverse. Both flags change even when the ID is 0 or less, but only a positive ID
    ''' updates glassID and repaints.
    ''' </summary>
    Private Sub btnViewSpectral1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewSpectral1.Click
        flagDrawWithSql = True
        flagInverse_Module = arrModule5_Inverse(0)

        If arrGlassID_CoupleVerreFilmRemplacerVerre(0) > 0 Then
            glassID = arrGlassID_CoupleVerreFilmRemplacerVerre(0)
            Me.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Same as button 1, using slot 1.
    ''' </summary>
    Private Sub btnViewSpectral2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewSpectral2.Click
        flagDrawWithSql = True
        flagInverse_Module = arrModule5_Inverse(1)

        If arrGlassID_CoupleVerreFilmRemplacerVerre(1) > 0 Then
            glassID = arrGlassID_CoupleVerreFilmRemplacerVerre(1)
            Me.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Same as button 1, using slot 2.
    ''' </summary>
    Private Sub btnViewSpectral3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewSpectral3.Click
        flagDrawWithSql = True
        flagInverse_Module = arrModule5_Inverse(2)

        If arrGlassID_CoupleVerreFilmRemplacerVerre(2) > 0 Then
            glassID = arrGlassID_CoupleVerreFilmRemplacerVerre(2)
            Me.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Same as button 1, using slot 3.
    ''' </summary>
    Private Sub btnViewSpectral4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewSpectral4.Click
        flagDrawWithSql = True
        flagInverse_Module = arrModule5_Inverse(3)

        If arrGlassID_CoupleVerreFilmRemplacerVerre(3) > 0 Then
            glassID = arrGlassID_CoupleVerreFilmRemplacerVerre(3)
            Me.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Switches painting to the text output file and repaints at once, without checking that the
    ''' file exists.
    ''' </summary>
    Private Sub btnViewSpectral5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewSpectral5.Click
        flagDrawWithSql = False
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Loads the same output file as button 5 into the grid and records its path in
    ''' pathCalculSpectral.
    ''' </summary>
    Private Sub btnViewSpectralGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewSpectralGrid.Click
        LoadDataSpectral(PATHTEMP & "\Temp\Spectral_Nouv_Feuil_chgt_verre_Energy_Final.out")
        pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Nouv_Feuil_chgt_verre_Energy_Final.out"

    End Sub

    ''' <summary>
    ''' Fenetre_Ver_Film is reset to False each time this form starts closing.
    ''' </summary>
    Private Sub Module5_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Fenetre_Ver_Film = False
    End Sub
End Class
