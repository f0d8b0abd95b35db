' Turns the choices made on the glass-and-film couple form into the dialog or drawing they call
' for. Each of the three manufacturer combo boxes opens a free-entry form, a list built from the
' user's own glass files, or the shared glass database picker. Before any of them opens, the
' handler records which combo asked through the shared values IndexFabVerre_Filme and
' IndexFabriquant, and sets Atelier_Vitrage. The spectral buttons set the shared flags
' flagDrawWithSql, flagInverse_Module and glassID, then call Refresh. The repaint that follows
' reaches the pnlSpectral Paint handler, which reads either the database or the text result file
' and draws the curve.
Option Strict Off
Option Explicit On
Partial Friend Class frmCoupleVerreFilmCoucheConnue
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the dialog for the third manufacturer combo. This combo passes 0 in
    ''' IndexFabVerre_Filme and 3 in IndexFabriquant; the other two combos use the same values in
    ''' reverse order.
    ''' </summary>
    Private Sub cboFabricant03_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant03.SelectedIndexChanged

        Dim Index As Short
        Dim BaseLine As Object
        Dim LineRecord As String
        Dim rep As String
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim FileGlass As String
        Dim FileGlassBase As String
        Dim fileNumber As Short
        Dim tab() As String

        ' When the spectral option on the main form is ticked, the list position is shifted up by
        ' one. Position 0 then lands on case 1 (User), so case 0 (Other) is reached only when
        ' nothing is selected. Trace: with the box unticked, SelectedIndex -1 gives -1 and falls
        ' to Case Else; with it ticked, -1 + 1 = 0 and opens Other.
        If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
            Index = cboFabricant03.SelectedIndex + 1
        Else
            Index = cboFabricant03.SelectedIndex
        End If

        ' Set before either dialog opens, so whichever one is shown below reads the same value.
        Atelier_Vitrage = 200

        ' Both pickers are closed first, so only the one chosen below stays open and any earlier
        ' copy is shut before it is shown again.
        frmSaisieDuVitrageModifEp.Close()
        frmChooseVerre.Close()

        Select Case Index
            Case 0 'Other
                frmSaisieDuVitrageModifEp.Tag = cboFabricant03.Text 'Vitrage Ajout
                frmSaisieDuVitrageModifEp.Show()
                IndexFabVerre_Filme = 0
            ' Configures the picker exactly as Case Else does: same folder, caption and spectral
            ' flag. CallForm = Me lets the picker know which form to return its result to.
            Case 2 'VDD
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027 '"VDA - Base de données Verre - Verres & Vitrages "
                frmChooseVerre.Tag = cboFabricant03.Text 'Vitrage Ajout
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 3
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
            Case 1 'User
                frmRechercheVerre.Tag = cboFabricant03.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025 '"VDA - Base de données Utilisateur - Verres & Vitrages"
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()
                IndexFabVerre_Filme = 0
                i = 0 'Initialisation Index pour base User
                j = 0
                k = 0
                ' Dir with a wildcard returns the first matching file name. Each later Dir() call
                ' with no argument returns the next match, and an empty string ends the loop.
                FileGlassBase = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\" & "*.vdd")

                While FileGlassBase <> ""
                    ' Every file name found is listed without its extension, before the file
                    ' itself is read.
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension((FileGlassBase)))
                    ' CompareMethod.Text makes this check case-insensitive, so a name ending in
                    ' .VDD also passes.
                    If InStr(FileGlassBase, ".vdd", CompareMethod.Text) > 0 Then
                        ' FreeFile supplies an unused file number. FileClose below releases it, so
                        ' the next file in the loop can be opened.
                        fileNumber = FreeFile()
                        FileGlass = (PATHTEMP & "\Base Utilisateur\Vitrages\" & FileGlassBase)

                        FileOpen(fileNumber, FileGlass, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                        While Not EOF(fileNumber)

                            LineRecord = LineInput(fileNumber)          'utilise à la place de read
                            BaseLine = Split(LineRecord, vbTab)         'recupere la ligne dans un tableau de caractère

                            ' Pads or cuts the split line to 21 entries (0 to 20), so a line with
                            ' fewer tab-separated fields can still be read at indexes 18 and 19
                            ' without an out-of-range error.
                            ReDim Preserve BaseLine(20)

                            ' Field 19 decides whether the line's field 18 is kept, and the
                            ' accepted codes depend on the spectral option. Spectral ticked
                            ' accepts "1" or "2"; unticked accepts "0" or "1". Trace: a line whose
                            ' field 19 is "1" is kept in both modes; "2" is kept only when ticked,
                            ' and "0" only when unticked.
                            If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
                                If BaseLine(19) = "1" Or BaseLine(19) = "2" Then ' Cas d'un film passé en 18-19-20
                                    rep = BaseLine(18)
                                Else
                                    rep = ""
                                End If
                            Else
                                If BaseLine(19) = "0" Or BaseLine(19) = "1" Then ' Cas d'un film passé en 18-19-20
                                    rep = BaseLine(18)
                                Else
                                    rep = ""
                                End If
                            End If


                            ' Each kept value grows tab by one slot with ReDim Preserve. After
                            ' three kept lines, i is 3 and tab holds indexes 0 to 2 in file order,
                            ' continuing across every file in the folder.
                            If rep <> "" Then

                                i = i + 1
                                ReDim Preserve tab(i - 1)
                                tab(i - 1) = rep
                            End If
                        End While

                        FileClose(fileNumber)
                    End If

                    FileGlassBase = Dir()
                End While

            ' Any other position, including -1 when the spectral option is unticked, opens the
            ' shared database picker.
            Case Else 'VDA
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027 '"VDA - Base de données Verre - Verres & Vitrages "
                frmChooseVerre.Tag = cboFabricant03.Text 'Vitrage Ajout
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 3
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
        End Select

    End Sub
    ''' <summary>
    ''' Same routing as the third combo, but this box passes 1 in IndexFabVerre_Filme and 2 in
    ''' IndexFabriquant.
    ''' </summary>
    Private Sub cboFabricant02_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant02.SelectedIndexChanged

        Dim Index As Short
        Dim BaseLine As Object
        Dim LineRecord As String
        Dim rep As String
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim FileGlass As String
        Dim FileGlassBase As String
        Dim fileNumber As Short
        Dim tab() As String

        ' Same one-step shift as the other combos when the main form's spectral option is ticked.
        If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
            Index = cboFabricant02.SelectedIndex + 1
        Else
            Index = cboFabricant02.SelectedIndex
        End If

        ' Set before the dialogs are closed and reopened, as in the other combos.
        Atelier_Vitrage = 200

        frmSaisieDuVitrageModifEp.Close()
        frmChooseVerre.Close()

        Select Case Index
            Case 0 'Other
                frmSaisieDuVitrageModifEp.Tag = cboFabricant02.Text 'Vitrage Ajout
                frmSaisieDuVitrageModifEp.Show()
                IndexFabVerre_Filme = 1
            Case 2 'VDD
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027 '"VDA - Base de données Verre - Verres & Vitrages "
                frmChooseVerre.Tag = cboFabricant02.Text 'Vitrage Ajout
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 2
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
            Case 1 'User
                frmRechercheVerre.Tag = cboFabricant02.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025 '"VDA - Base de données Utilisateur - Verres & Vitrages"
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()
                IndexFabVerre_Filme = 1
                i = 0 'Initialisation Index pour base User
                j = 0
                k = 0
                ' Same user-folder scan as the third combo: list every .vdd name, then read each
                ' file line by line.
                FileGlassBase = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\" & "*.vdd")

                While FileGlassBase <> ""
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension((FileGlassBase)))
                    If InStr(FileGlassBase, ".vdd", CompareMethod.Text) > 0 Then
                        fileNumber = FreeFile()
                        FileGlass = (PATHTEMP & "\Base Utilisateur\Vitrages\" & FileGlassBase)

                        FileOpen(fileNumber, FileGlass, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                        While Not EOF(fileNumber)

                            LineRecord = LineInput(fileNumber)          'utilise à la place de read
                            BaseLine = Split(LineRecord, vbTab)         'recupere la ligne dans un tableau de caractère

                            ' Pads each line to 21 fields, so indexes 18 and 19 exist even on
                            ' short lines.
                            ReDim Preserve BaseLine(20)

                            ' The accepted values of field 19 depend on the spectral option, as in
                            ' the third combo.
                            If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
                                If BaseLine(19) = "1" Or BaseLine(19) = "2" Then ' Cas d'un film passé en 18-19-20
                                    rep = BaseLine(18)
                                Else
                                    rep = ""
                                End If
                            Else
                                If BaseLine(19) = "0" Or BaseLine(19) = "1" Then ' Cas d'un film passé en 18-19-20
                                    rep = BaseLine(18)
                                Else
                                    rep = ""
                                End If
                            End If


                            If rep <> "" Then

                                i = i + 1
                                ReDim Preserve tab(i - 1)
                                tab(i - 1) = rep
                            End If
                        End While

                        FileClose(fileNumber)
                    End If

                    FileGlassBase = Dir()
                End While

            ' The fallback picker setup, identical to case 2, with manufacturer index 2.
            Case Else 'VDA
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027 '"VDA - Base de données Verre - Verres & Vitrages "
                frmChooseVerre.Tag = cboFabricant02.Text 'Vitrage Ajout
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 2
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
        End Select
    End Sub
    ''' <summary>
    ''' First manufacturer combo: passes 2 in IndexFabVerre_Filme and 1 in IndexFabriquant.
    ''' </summary>
    Private Sub cboFabricant01_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant01.SelectedIndexChanged

        Dim Index As Short
        Dim BaseLine As Object
        Dim LineRecord As String
        Dim rep As String
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim FileGlass As String
        Dim FileGlassBase As String
        Dim fileNumber As Short
        Dim tab() As String

        ' Same one-step shift when the spectral option is ticked.
        If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
            Index = cboFabricant01.SelectedIndex + 1
        Else
            Index = cboFabricant01.SelectedIndex
        End If

        Atelier_Vitrage = 200

        frmSaisieDuVitrageModifEp.Close()
        frmChooseVerre.Close()

        Select Case Index
            Case 0 'Other
                frmSaisieDuVitrageModifEp.Tag = cboFabricant01.Text 'Vitrage Ajout
                frmSaisieDuVitrageModifEp.Show()
                IndexFabVerre_Filme = 2
            Case 2 'VDD
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027 '"VDA - Base de données Verre - Verres & Vitrages "
                frmChooseVerre.Tag = cboFabricant01.Text 'Vitrage Ajout
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 1
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
            Case 1 'User
                frmRechercheVerre.Tag = cboFabricant01.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025 '"VDA - Base de données Utilisateur - Verres & Vitrages"
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()
                IndexFabVerre_Filme = 2
                i = 0 'Initialisation Index pour base User
                j = 0
                k = 0
                ' Same user-folder scan; the file list and tab are rebuilt from scratch on each
                ' selection change.
                FileGlassBase = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\" & "*.vdd")

                While FileGlassBase <> ""
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension((FileGlassBase)))
                    If InStr(FileGlassBase, ".vdd", CompareMethod.Text) > 0 Then
                        fileNumber = FreeFile()
                        FileGlass = (PATHTEMP & "\Base Utilisateur\Vitrages\" & FileGlassBase)

                        FileOpen(fileNumber, FileGlass, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                        While Not EOF(fileNumber)

                            LineRecord = LineInput(fileNumber)          'utilise à la place de read
                            BaseLine = Split(LineRecord, vbTab)         'recupere la ligne dans un tableau de caractère

                            ' Pads each line to 21 fields before fields 18 and 19 are read.
                            ReDim Preserve BaseLine(20)

                            ' The spectral option decides which field-19 codes keep the line's
                            ' field 18.
                            If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
                                If BaseLine(19) = "1" Or BaseLine(19) = "2" Then ' Cas d'un film passé en 18-19-20
                                    rep = BaseLine(18)
                                Else
                                    rep = ""
                                End If
                            Else
                                If BaseLine(19) = "0" Or BaseLine(19) = "1" Then ' Cas d'un film passé en 18-19-20
                                    rep = BaseLine(18)
                                Else
                                    rep = ""
                                End If
                            End If


                            If rep <> "" Then

                                i = i + 1
                                ReDim Preserve tab(i - 1)
                                tab(i - 1) = rep
                            End If
                        End While

                        FileClose(fileNumber)
                    End If

                    FileGlassBase = Dir()
                End While

            ' The fallback picker setup, identical to case 2, with manufacturer index 1.
            Case Else 'VDA
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027 '"VDA - Base de données Verre - Verres & Vitrages "
                frmChooseVerre.Tag = cboFabricant01.Text 'Vitrage Ajout
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 1
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
        End Select
    End Sub
    ''' <summary>
    ''' Keeps OptVerreFilm00 and OptVerreFilm01 exclusive of each other. Unticking the partner
    ''' raises its own handler, which does nothing because that button is then not checked.
    ''' eventSender.Checked is read through late binding, which Option Strict Off allows.
    ''' </summary>
    Private Sub OptVerreFilm00_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm00.CheckedChanged
        If eventSender.Checked Then
            OptVerreFilm00.Checked = True
            OptVerreFilm01.Checked = False
        End If
    End Sub
    Private Sub OptVerreFilm01_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm01.CheckedChanged
        If eventSender.Checked Then
            OptVerreFilm01.Checked = True
            OptVerreFilm00.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Same exclusive pairing for OptVerreFilm02 and OptVerreFilm03, apart from the first pair.
    ''' </summary>
    Private Sub OptVerreFilm02_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm02.CheckedChanged
        If eventSender.Checked Then
            OptVerreFilm02.Checked = True
            OptVerreFilm03.Checked = False
        End If
    End Sub
    Private Sub OptVerreFilm03_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm03.CheckedChanged
        If eventSender.Checked Then
            OptVerreFilm03.Checked = True
            OptVerreFilm02.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Each of the first three view buttons selects its own slot (0, 1 or 2) in the inverse and
    ''' glass-ID arrays. It redraws from the database only when that slot holds an ID above zero.
    ''' With an ID of 0, flagDrawWithSql is still set to True but no refresh happens, so the next
    ''' repaint uses the previously chosen glassID.
    ''' </summary>
    Private Sub btnViewSpectral1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewSpectral1.Click
        flagDrawWithSql = True
        flagInverse_Module = arrModule4_Inverse(0)
        If arrGlassID_CoupleVerreFilmCoucheConnue(0) > 0 Then
            glassID = arrGlassID_CoupleVerreFilmCoucheConnue(0)
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Slot 1 of both arrays; same rule that an ID of zero leaves glassID unchanged and skips the
    ''' refresh.
    ''' </summary>
    Private Sub btnViewSpectral2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewSpectral2.Click
        flagDrawWithSql = True
        flagInverse_Module = arrModule4_Inverse(1)
        If arrGlassID_CoupleVerreFilmCoucheConnue(1) > 0 Then
            glassID = arrGlassID_CoupleVerreFilmCoucheConnue(1)
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Slot 2 of both arrays; same zero-ID rule.
    ''' </summary>
    Private Sub btnViewSpectral3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewSpectral3.Click
        flagDrawWithSql = True
        flagInverse_Module = arrModule4_Inverse(2)
        If arrGlassID_CoupleVerreFilmCoucheConnue(2) > 0 Then
            glassID = arrGlassID_CoupleVerreFilmCoucheConnue(2)
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Switches the drawing to the text result file. glassID keeps its last value, which is still
    ''' passed to Draw_Trains.
    ''' </summary>
    Private Sub btnViewSpectral4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewSpectral4.Click
        flagDrawWithSql = False
        Refresh()
    End Sub

    ''' <summary>
    ''' Runs on every repaint, including the ones triggered by the Refresh calls above, so the data
    ''' is read again each time the panel is drawn. heso is reset to 0 before each read.
    ''' flagDrawWithSql chooses between database data for glassID and the fixed text file in the
    ''' Temp folder.
    ''' </summary>
    Private Sub pnlSpectral_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlSpectral.Paint
        heso = 0
        If flagDrawWithSql Then
            ReadFile_Sql("spectral_energy", glassID)
        Else
            ReadFile_Text(PATHTEMP & "\Temp\Spectral_Collage_couche_Energy_Final.out")
        End If

        Draw_Trains(e, pnlSpectral, glassID)
    End Sub
    ''' <summary>
    ''' Loads the grid from the same text result file the panel draws in file mode, then stores that
    ''' path in pathCalculSpectral.
    ''' </summary>
    Private Sub btnViewSpectralGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewSpectralGrid.Click
        LoadDataSpectral(PATHTEMP & "\Temp\Spectral_Collage_couche_Energy_Final.out")
        pathCalculSpectral = (PATHTEMP & "\Temp\Spectral_Collage_couche_Energy_Final.out")
    End Sub
    ''' <summary>
    ''' Clears Fenetre_Ver_Film whenever the form closes, whatever the reason for closing.
    ''' </summary>
    Private Sub Module4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Fenetre_Ver_Film = False
    End Sub

End Class
