' Adapts the glass/film/adhesive form to the calculation mode set by
' FrmPrincipale.chkTypesDeCalculs13, and opens a glass source when the manufacturer combo box
' changes. ReSizeSpectral switches between a narrow layout that shows pnlSpectral and a wide
' layout that shows the full grids and labels. Titles fills the column headers of one pair of
' energy and luminous grids from the TradText strings. The combo handler reads the same checkbox
' to shift the selected index. It closes the entry and chooser forms, then opens the entry form,
' the glass chooser, or the user-base search form, and for the user base it lists and scans the
' .vdd files.
Option Strict Off
Option Explicit On

Partial Friend Class frmCoupleVerreFilmColle
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks one of two fixed layouts from the checkbox state. Nothing is stored here, so the
    ''' layout follows the checkbox only when this method runs again.
    ''' </summary>
    Private Sub ReSizeSpectral()
        heso = 0
        'frmCoupleVerreFilmColle
        If FrmPrincipale.chkTypesDeCalculs13.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' Width grows by 20 from the current width, while the unchecked branch sets an
            ' absolute 1024, so two checked calls in a row widen the form by 40 in total.
            Me.Size = New System.Drawing.Size(Me.Width + 20, Me.Height)
            ' Frames shrink from the 994 used in the unchecked branch to 575, and pnlSpectral is
            ' placed at x = 580 with size 440 x 389.
            FraVerreFilme00.Size = New System.Drawing.Size(575, 206)
            FraVerreFilme04.Size = New System.Drawing.Size(575, 185)
            pnlSpectral.Visible = True
            pnlSpectral.Location = New System.Drawing.Point(580, 173)
            pnlSpectral.Size = New System.Drawing.Size(440, 389)
            ' These labels are hidden here and shown again in the unchecked branch; the spectral
            ' buttons below follow the opposite rule.
            LblVerreFilm08.Visible = False
            LblVerreFilm09.Visible = False
            LblVerreFilm19.Visible = False
            LblVerreFilm18.Visible = False
            LblVerreFilm20.Visible = False
            LblVerreFilm21.Visible = False
            LblVerreFilm22.Visible = False
            LblVerreFilm23.Visible = False

            btnViewSpectral1.Visible = True
            btnViewSpectral2.Visible = True
            btnViewSpectral3.Visible = True
            btnViewSpectral4.Visible = True
            btnViewSpectral5.Visible = True
            btnViewSpectralGrid.Visible = True

            ' Each energy grid is narrowed from 544 to 350 and keeps only columns 0, 1, 5 and 8
            ' visible; every grid, including 00 to 02, takes its height from
            ' T_grdCarEne_Vitrages03.
            T_grdCarEne_Vitrages03.Size = New System.Drawing.Size(350, T_grdCarEne_Vitrages03.Height)
            T_grdCarEne_Vitrages03.Columns(2).Visible = False
            T_grdCarEne_Vitrages03.Columns(3).Visible = False
            T_grdCarEne_Vitrages03.Columns(4).Visible = False
            T_grdCarEne_Vitrages03.Columns(6).Visible = False
            T_grdCarEne_Vitrages03.Columns(7).Visible = False

            ' Same hidden indices 2, 3, 4, 6, 7 as grid 03; the Else branch must show the same
            ' indices, or columns stay hidden after leaving spectral mode.
            T_grdCarEne_Vitrages02.Size = New System.Drawing.Size(350, T_grdCarEne_Vitrages03.Height)
            T_grdCarEne_Vitrages02.Columns(2).Visible = False
            T_grdCarEne_Vitrages02.Columns(3).Visible = False
            T_grdCarEne_Vitrages02.Columns(4).Visible = False
            T_grdCarEne_Vitrages02.Columns(6).Visible = False
            T_grdCarEne_Vitrages02.Columns(7).Visible = False

            T_grdCarEne_Vitrages01.Size = New System.Drawing.Size(350, T_grdCarEne_Vitrages03.Height)
            T_grdCarEne_Vitrages01.Columns(2).Visible = False
            T_grdCarEne_Vitrages01.Columns(3).Visible = False
            T_grdCarEne_Vitrages01.Columns(4).Visible = False
            T_grdCarEne_Vitrages01.Columns(6).Visible = False
            T_grdCarEne_Vitrages01.Columns(7).Visible = False

            T_grdCarEne_Vitrages00.Size = New System.Drawing.Size(350, T_grdCarEne_Vitrages03.Height)
            T_grdCarEne_Vitrages00.Columns(2).Visible = False
            T_grdCarEne_Vitrages00.Columns(3).Visible = False
            T_grdCarEne_Vitrages00.Columns(4).Visible = False
            T_grdCarEne_Vitrages00.Columns(6).Visible = False
            T_grdCarEne_Vitrages00.Columns(7).Visible = False
        Else
            ' Unchecked layout uses absolute sizes only, so repeated calls give the same result.
            Me.Size = New System.Drawing.Size(1024, Me.Height)
            FraVerreFilme00.Size = New System.Drawing.Size(994, 206)
            FraVerreFilme04.Size = New System.Drawing.Size(994, 185)
            pnlSpectral.Visible = False
            LblVerreFilm08.Visible = True
            LblVerreFilm09.Visible = True
            LblVerreFilm19.Visible = True
            LblVerreFilm18.Visible = True
            LblVerreFilm20.Visible = True
            LblVerreFilm21.Visible = True
            LblVerreFilm22.Visible = True
            LblVerreFilm23.Visible = True

            btnViewSpectral1.Visible = False
            btnViewSpectral2.Visible = False
            btnViewSpectral3.Visible = False
            btnViewSpectral4.Visible = False
            btnViewSpectral5.Visible = False
            btnViewSpectralGrid.Visible = False

            ' Restores width 544 and the five columns hidden in spectral mode, again using grid
            ' 03's height for all four grids.
            T_grdCarEne_Vitrages03.Size = New System.Drawing.Size(544, T_grdCarEne_Vitrages03.Height)
            T_grdCarEne_Vitrages03.Columns(2).Visible = True
            T_grdCarEne_Vitrages03.Columns(3).Visible = True
            T_grdCarEne_Vitrages03.Columns(4).Visible = True
            T_grdCarEne_Vitrages03.Columns(6).Visible = True
            T_grdCarEne_Vitrages03.Columns(7).Visible = True

            T_grdCarEne_Vitrages02.Size = New System.Drawing.Size(544, T_grdCarEne_Vitrages03.Height)
            T_grdCarEne_Vitrages02.Columns(2).Visible = True
            T_grdCarEne_Vitrages02.Columns(3).Visible = True
            T_grdCarEne_Vitrages02.Columns(4).Visible = True
            T_grdCarEne_Vitrages02.Columns(6).Visible = True
            T_grdCarEne_Vitrages02.Columns(7).Visible = True

            T_grdCarEne_Vitrages01.Size = New System.Drawing.Size(544, T_grdCarEne_Vitrages03.Height)
            T_grdCarEne_Vitrages01.Columns(2).Visible = True
            T_grdCarEne_Vitrages01.Columns(3).Visible = True
            T_grdCarEne_Vitrages01.Columns(4).Visible = True
            T_grdCarEne_Vitrages01.Columns(6).Visible = True
            T_grdCarEne_Vitrages01.Columns(7).Visible = True

            T_grdCarEne_Vitrages00.Size = New System.Drawing.Size(544, T_grdCarEne_Vitrages03.Height)
            T_grdCarEne_Vitrages00.Columns(2).Visible = True
            T_grdCarEne_Vitrages00.Columns(3).Visible = True
            T_grdCarEne_Vitrages00.Columns(4).Visible = True
            T_grdCarEne_Vitrages00.Columns(6).Visible = True
            T_grdCarEne_Vitrages00.Columns(7).Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Sets the headers of one energy grid (nine columns) and its luminous grid (five columns). x
    ''' picks the pair in reverse order: 0 gives grids 03, 1 gives 02, 2 gives 01, 3 gives 00, and 5
    ''' gives the grdVitrageInit grids. x is ByRef but never written.
    ''' </summary>
    Private Sub Titles(ByRef x As Short)


        Select Case x

            Case 0

                T_grdCarEne_Vitrages03.Columns(0).HeaderText = TradText012
                T_grdCarEne_Vitrages03.Columns(1).HeaderText = TradText084
                T_grdCarEne_Vitrages03.Columns(2).HeaderText = TradText013
                T_grdCarEne_Vitrages03.Columns(3).HeaderText = TradText014
                T_grdCarEne_Vitrages03.Columns(4).HeaderText = TradText015
                T_grdCarEne_Vitrages03.Columns(5).HeaderText = TradText016
                T_grdCarEne_Vitrages03.Columns(6).HeaderText = TradText017
                ' Column 7 takes TradText019 and column 8 takes TradText018, and every case below
                ' keeps the same order.
                T_grdCarEne_Vitrages03.Columns(7).HeaderText = TradText019
                T_grdCarEne_Vitrages03.Columns(8).HeaderText = TradText018

                ' The luminous grid is filled for columns 0 to 4 only.
                T_grdCarLum_Vitrages03.Columns(0).HeaderText = TradText020
                T_grdCarLum_Vitrages03.Columns(1).HeaderText = TradText021
                T_grdCarLum_Vitrages03.Columns(2).HeaderText = TradText022
                T_grdCarLum_Vitrages03.Columns(3).HeaderText = TradText023
                T_grdCarLum_Vitrages03.Columns(4).HeaderText = TradText024

            Case 1

                T_grdCarEne_Vitrages02.Columns(0).HeaderText = TradText012
                T_grdCarEne_Vitrages02.Columns(1).HeaderText = TradText084
                T_grdCarEne_Vitrages02.Columns(2).HeaderText = TradText013
                T_grdCarEne_Vitrages02.Columns(3).HeaderText = TradText014
                T_grdCarEne_Vitrages02.Columns(4).HeaderText = TradText015
                T_grdCarEne_Vitrages02.Columns(5).HeaderText = TradText016
                T_grdCarEne_Vitrages02.Columns(6).HeaderText = TradText017
                T_grdCarEne_Vitrages02.Columns(7).HeaderText = TradText019
                T_grdCarEne_Vitrages02.Columns(8).HeaderText = TradText018

                T_grdCarLum_Vitrages02.Columns(0).HeaderText = TradText020
                T_grdCarLum_Vitrages02.Columns(1).HeaderText = TradText021
                T_grdCarLum_Vitrages02.Columns(2).HeaderText = TradText022
                T_grdCarLum_Vitrages02.Columns(3).HeaderText = TradText023
                T_grdCarLum_Vitrages02.Columns(4).HeaderText = TradText024

            Case 2

                T_grdCarEne_Vitrages01.Columns(0).HeaderText = TradText012
                T_grdCarEne_Vitrages01.Columns(1).HeaderText = TradText084
                T_grdCarEne_Vitrages01.Columns(2).HeaderText = TradText013
                T_grdCarEne_Vitrages01.Columns(3).HeaderText = TradText014
                T_grdCarEne_Vitrages01.Columns(4).HeaderText = TradText015
                T_grdCarEne_Vitrages01.Columns(5).HeaderText = TradText016
                T_grdCarEne_Vitrages01.Columns(6).HeaderText = TradText017
                T_grdCarEne_Vitrages01.Columns(7).HeaderText = TradText019
                T_grdCarEne_Vitrages01.Columns(8).HeaderText = TradText018

                T_grdCarLum_Vitrages01.Columns(0).HeaderText = TradText020
                T_grdCarLum_Vitrages01.Columns(1).HeaderText = TradText021
                T_grdCarLum_Vitrages01.Columns(2).HeaderText = TradText022
                T_grdCarLum_Vitrages01.Columns(3).HeaderText = TradText023
                T_grdCarLum_Vitrages01.Columns(4).HeaderText = TradText024

            Case 3

                T_grdCarEne_Vitrages00.Columns(0).HeaderText = TradText012
                T_grdCarEne_Vitrages00.Columns(1).HeaderText = TradText084
                T_grdCarEne_Vitrages00.Columns(2).HeaderText = TradText013
                T_grdCarEne_Vitrages00.Columns(3).HeaderText = TradText014
                T_grdCarEne_Vitrages00.Columns(4).HeaderText = TradText015
                T_grdCarEne_Vitrages00.Columns(5).HeaderText = TradText016
                T_grdCarEne_Vitrages00.Columns(6).HeaderText = TradText017
                T_grdCarEne_Vitrages00.Columns(7).HeaderText = TradText019
                T_grdCarEne_Vitrages00.Columns(8).HeaderText = TradText018

                T_grdCarLum_Vitrages00.Columns(0).HeaderText = TradText020
                T_grdCarLum_Vitrages00.Columns(1).HeaderText = TradText021
                T_grdCarLum_Vitrages00.Columns(2).HeaderText = TradText022
                T_grdCarLum_Vitrages00.Columns(3).HeaderText = TradText023
                T_grdCarLum_Vitrages00.Columns(4).HeaderText = TradText024

            ' There is no Case 4: that value, like any other unlisted one, leaves all headers
            ' unchanged.
            Case 5

                grdVitrageInitEnrg05.Columns(0).HeaderText = TradText012
                grdVitrageInitEnrg05.Columns(1).HeaderText = TradText084
                grdVitrageInitEnrg05.Columns(2).HeaderText = TradText013
                grdVitrageInitEnrg05.Columns(3).HeaderText = TradText014
                grdVitrageInitEnrg05.Columns(4).HeaderText = TradText015
                grdVitrageInitEnrg05.Columns(5).HeaderText = TradText016
                grdVitrageInitEnrg05.Columns(6).HeaderText = TradText017
                grdVitrageInitEnrg05.Columns(7).HeaderText = TradText019
                grdVitrageInitEnrg05.Columns(8).HeaderText = TradText018

                grdVitrageInitLum05.Columns(0).HeaderText = TradText020
                grdVitrageInitLum05.Columns(1).HeaderText = TradText021
                grdVitrageInitLum05.Columns(2).HeaderText = TradText022
                grdVitrageInitLum05.Columns(3).HeaderText = TradText023
                grdVitrageInitLum05.Columns(4).HeaderText = TradText024

        End Select
    End Sub
    ''' <summary>
    ''' Clicking the image acts like clicking cmdVerreFilm01; the button, not the image, is passed
    ''' as sender, and a fresh EventArgs replaces the original.
    ''' </summary>
    Private Sub imgVerreFilm01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        cmdVerreFilm01_Click(cmdVerreFilm01, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Same forwarding for the second image and its button.
    ''' </summary>
    Private Sub imgVerreFilm02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        cmdVerreFilm02_Click(cmdVerreFilm02, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Opens the glass source that matches the chosen entry. In spectral mode the index is shifted
    ''' by one, so the first entry leads to the user base (Case 1) instead of manual entry. For
    ''' example, spectral mode with SelectedIndex 1 gives Index 2, the chooser.
    ''' </summary>
    Private Sub cboFabricant03_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant03.SelectedIndexChanged
        Dim Index As Short
        ' With no selection SelectedIndex is -1: non-spectral mode keeps -1 and falls to Case
        ' Else, while spectral mode gives 0 and opens manual entry.
        If FrmPrincipale.chkTypesDeCalculs13.Checked Then
            Index = cboFabricant03.SelectedIndex + 1
        Else
            Index = cboFabricant03.SelectedIndex
        End If

        ' Atelier_Vitrage is set to 100 before any branch, so it holds that value whichever source
        ' is picked.
        Atelier_Vitrage = 100

        ' Both forms are closed before the new choice is opened, so an earlier entry or chooser
        ' window does not stay open beside it.
        Call frmSaisieDuVitrageModifEp.Close()
        Call frmChooseVerre.Close()
        Dim tabLigne As Object
        Dim FichierATraitement As String
        Dim compt As Short
        Dim sLigneDuFichier As String
        Dim IndexFichier As Short
        Dim MotRecherche As String
        Dim tab_motrechercher() As String

        Select Case Index

            Case 0 'Saisie verre

                frmSaisieDuVitrageModifEp.Tag = cboFabricant03.Text
                ' Saisie du vitrage
                frmSaisieDuVitrageModifEp.Show()
                ' Manual entry resets IndexFabVerre_Filme to 0, as does the user-base branch; the
                ' chooser branches leave it unchanged.
                IndexFabVerre_Filme = 0

            Case 2 'Recherche verre

                ' The chooser is fully set up before Show: search type 0, the Base VD_Vitrages
                ' folder under the application directory, the combo text as Tag, the spectral flag
                ' copied from the main form, manufacturer index 3, and this form as caller.
                frmChooseVerre.ControlVerre.TypeOfSeach = 0 '  Charge la Base PPV par défaut


                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027    ' Choix verre
                frmChooseVerre.Tag = cboFabricant03.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 3
                ' CallForm gives the chooser a reference back to this form.
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()

            Case 1 'Base Utilisateur

                ' The Tag carries the combo text; the form is shown first, then its captions are
                ' set and its list is cleared and refilled.
                frmRechercheVerre.Tag = cboFabricant03.Text

                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerre.Text = TradText026

                frmRechercheVerre.lblRechercheVerre00.Text = TradText028

                frmRechercheVerre.ListRechercheBase.Items.Clear()

                IndexFabVerre_Filme = 0


                Dim FichierCible As String

                compt = 0
                ' Dir$ with a pattern starts the enumeration, Dir$() with no argument returns the
                ' next match, and "" ends it; no other Dir call runs inside the loop, where it
                ' would restart the enumeration.
                FichierCible = Dir$(PATHTEMP & "\Base Utilisateur\Vitrages\*.vdd")
                While FichierCible <> ""
                    ' Every matched file name, without its extension, goes into the list before
                    ' the file is read.
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(FichierCible))

                    If InStr(FichierCible, ".vdd", CompareMethod.Text) > 0 Then

                        ' FreeFile gives an unused file number; the file is opened read-only and
                        ' shared, and it is closed after its last line.
                        IndexFichier = FreeFile()
                        FichierATraitement = PATHTEMP & "\Base Utilisateur\Vitrages\" & FichierCible
                        FileOpen(IndexFichier, FichierATraitement, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                        Do While Not EOF(IndexFichier) = True

                            sLigneDuFichier = LineInput(IndexFichier)
                            tabLigne = Split(sLigneDuFichier, vbTab)
                            ' Padding the split result to 21 entries lets indices 18 and 19 be
                            ' read on short lines; a line with more than 21 fields loses the extra
                            ' ones.
                            ReDim Preserve tabLigne(20)
                            ' Field 19 decides which lines count: spectral mode accepts "1" or
                            ' "2", and non-spectral mode accepts "0" or "1", so "1" counts in
                            ' both. A line whose field 19 is "2" gives its field 18 only in
                            ' spectral mode.
                            If FrmPrincipale.chkTypesDeCalculs13.Checked Then
                                If tabLigne(19) = "1" Or tabLigne(19) = "2" Then
                                    MotRecherche = tabLigne(18)
                                Else
                                    MotRecherche = ""
                                End If
                            Else
                                If tabLigne(19) = "0" Or tabLigne(19) = "1" Then
                                    MotRecherche = tabLigne(18)
                                Else
                                    MotRecherche = ""
                                End If
                            End If
                            ' Empty words are skipped. compt counts accepted words across all
                            ' files, and the array grows by one slot per word, so it holds exactly
                            ' compt entries.
                            If MotRecherche <> "" Then
                                compt = compt + 1
                                ReDim Preserve tab_motrechercher(compt - 1)
                                tab_motrechercher(compt - 1) = MotRecherche
                            End If

                        Loop

                        FileClose(IndexFichier)


                    End If

                    ' Next file name; "" ends the While loop.
                    FichierCible = Dir$()

                End While

            ' Any index other than 0, 1 or 2, including -1 and 3 or above, sets up the chooser
            ' exactly as Case 2 does.
            Case Else

                'Cas 3

                frmChooseVerre.ControlVerre.TypeOfSeach = 0 ' Charge la Base PPV par défaut


                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027    ' Choix verre
                frmChooseVerre.Tag = cboFabricant03.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 3
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()

        End Select

    End Sub


End Class
