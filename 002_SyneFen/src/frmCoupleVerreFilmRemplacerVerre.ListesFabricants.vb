' Three combo-box handlers, one per manufacturer list, each send the user to one of three glass
' sources. Each handler shifts the selected index according to FrmPrincipale's chkTypesDeCalculs13
' box, sets the shared Atelier_Vitrage to 300, closes the entry and chooser forms, and then opens
' the entry form (frmSaisieDuVitrageModifEp), the search form (frmRechercheVerre) or the chooser
' form (frmChooseVerre). The search branch fills the search form's list from the user's .vdd files
' and scans each file's tab-separated lines. The handlers differ only in the combo box read, the
' IndexFabVerre_Filme value (0, 1 or 2) and the IndexFabriquant value (3, 2 or 1) they pass on.
Partial Friend Class frmCoupleVerreFilmRemplacerVerre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a choice in the third list, which pairs IndexFabVerre_Filme 0 with IndexFabriquant
    ''' 3.
    ''' </summary>
    Private Sub cboFabricant03_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant03.SelectedIndexChanged

        Dim ligne As Object
        Dim NomVerre As String
        Dim IncrVerre As Short
        Dim FabricVerre As Short
        Dim IncrFabric As Short
        Dim ligneVerre As String
        Dim NomFichVerre As String
        Dim PATHVERRE As String
        Dim IndexFichVerre As Short
        Dim TabFichVerre() As String

        Dim index As Short

        ' When the box is checked, every list position moves up by one, so position 0 reaches case
        ' 1 (search) and position 1 reaches case 2 (chooser). When it is unchecked, position 0
        ' opens the entry form. Example: checked with SelectedIndex 1 gives index 2.
        If FrmPrincipale.chkTypesDeCalculs13.Checked Then
            index = cboFabricant03.SelectedIndex + 1
        Else
            index = cboFabricant03.SelectedIndex
        End If

        ' This is set before any branch runs, so whichever form opens next sees Atelier_Vitrage at
        ' 300.
        Atelier_Vitrage = 300
        ' Closing both forms first dismisses an entry or chooser window left open by any of the
        ' three lists before a new one is shown. The search form is not closed here.
        frmSaisieDuVitrageModifEp.Close()
        frmChooseVerre.Close()


        Select Case index
            Case 0 'Création d'un verre via le code feuilleté 
                ' The entry form gets the list's text through its Tag. IndexFabVerre_Filme is
                ' assigned only after Show returns.
                frmSaisieDuVitrageModifEp.Tag = cboFabricant03.Text
                frmSaisieDuVitrageModifEp.Show()
                IndexFabVerre_Filme = 0
            ' Case 2 and Case Else run the same code: the chooser opens on the Base VD_Vitrages
            ' folder under the application directory, with TypeOfSeach 0 and IndexFabriquant 3 for
            ' this list.
            Case 2
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant03.Text
                ' The chooser control receives the check box state as Flag_Spectral and this form
                ' as CallForm.
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 3
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
            Case 1   'rechercher verre via code 
                ' The search form is shown before its captions are set and its list is cleared.
                ' The list is refilled below from the user's folder under PATHTEMP.
                frmRechercheVerre.Tag = cboFabricant03.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()

                IndexFabVerre_Filme = 0
                ' The counters start at zero on every call, so TabFichVerre starts empty each
                ' time.
                IncrVerre = 0
                IncrFabric = 0
                FabricVerre = 0

                ' Dir with a pattern starts a fresh listing of .vdd files. Dir() at the end of the
                ' loop returns the next match, and an empty string ends the loop, so an empty
                ' folder adds nothing to the list.
                NomFichVerre = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\" & "*.vdd")
                Do While NomFichVerre <> ""
                    ' Each matched file is listed by its name without extension before its content
                    ' is read.
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(NomFichVerre))
                    If InStr(NomFichVerre, ".vdd", CompareMethod.Text) > 0 Then
                        ' FreeFile returns an unused file number. Because the file is closed
                        ' before the next Dir(), each pass takes a number afresh.
                        IndexFichVerre = FreeFile()
                        PATHVERRE = PATHTEMP & "\Base Utilisateur\Vitrages\" & NomFichVerre
                        FileOpen(IndexFichVerre, PATHVERRE, OpenMode.Input, OpenAccess.Read, OpenShare.[Shared])

                        While Not EOF(IndexFichVerre)
                            ligneVerre = LineInput(IndexFichVerre)
                            ligne = Split(ligneVerre, vbTab)
                            ' ReDim Preserve extends ligne to indices 0 to 20 and keeps the split
                            ' fields, so short lines can still be indexed at 18 and 19. The added
                            ' slots are empty and fail the tests below. Example: a line with 5
                            ' fields leaves ligne(19) empty, so NomVerre becomes an empty string.
                            ReDim Preserve ligne(20)

                            ' Field 19 decides whether the name in field 18 is kept. With the box
                            ' checked, codes "1" and "2" pass; unchecked, "0" and "1" pass. Code
                            ' "1" passes in both modes.
                            If FrmPrincipale.chkTypesDeCalculs13.Checked Then
                                If ligne(19) = "1" Or ligne(19) = "2" Then
                                    NomVerre = ligne(18)
                                Else
                                    NomVerre = ""
                                End If
                            Else
                                If ligne(19) = "0" Or ligne(19) = "1" Then
                                    NomVerre = ligne(18)
                                Else
                                    NomVerre = ""
                                End If
                            End If

                            ' Each accepted name grows TabFichVerre by one element through ReDim
                            ' Preserve. A line that passes the code test but has an empty field 18
                            ' adds nothing.
                            If NomVerre <> "" Then
                                IncrVerre = IncrVerre + 1
                                ReDim Preserve TabFichVerre(0 To IncrVerre - 1)
                                TabFichVerre(IncrVerre - 1) = NomVerre
                            End If

                        End While
                        ' Closing inside the loop frees the file number before Dir() moves to the
                        ' next file.
                        FileClose(IndexFichVerre)

                    End If
                    NomFichVerre = Dir()
                Loop
            ' Reached for any index other than 0, 1 or 2, including positions beyond 2 and the -1
            ' of an empty selection when the box is unchecked.
            Case Else
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant03.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 3
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
        End Select

    End Sub

    ''' <summary>
    ''' Same routing as the cboFabricant03 handler, but this list pairs IndexFabVerre_Filme 1 with
    ''' IndexFabriquant 2.
    ''' </summary>
    Private Sub cboFabricant02_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant02.SelectedIndexChanged

        Dim ligne As Object
        Dim NomVerre As String
        Dim IncrVerre As Short
        Dim FabricVerre As Short
        Dim IncrFabric As Short
        Dim ligneVerre As String
        Dim NomFichVerre As String
        Dim PATHVERRE As String
        Dim IndexFichVerre As Short
        Dim TabFichVerre() As String

        Dim index As Short

        If FrmPrincipale.chkTypesDeCalculs13.Checked Then
            ' Example: checked with SelectedIndex 0 gives index 1, which opens the search form
            ' rather than the entry form.
            index = cboFabricant02.SelectedIndex + 1
        Else
            index = cboFabricant02.SelectedIndex
        End If

        Atelier_Vitrage = 300
        frmSaisieDuVitrageModifEp.Close()
        frmChooseVerre.Close()

        Select Case index
            Case 0 'Création d'un verre via le code feuilleté 
                frmSaisieDuVitrageModifEp.Tag = cboFabricant02.Text
                frmSaisieDuVitrageModifEp.Show()
                ' This list writes 1, between the 0 of cboFabricant03 and the 2 of cboFabricant01.
                IndexFabVerre_Filme = 1
            Case 2
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant02.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                ' The chooser is told 2 here, against 3 and 1 from the other two lists.
                frmChooseVerre.ControlVerre.IndexFabriquant = 2
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
            Case 1   'rechercher verre via code 
                frmRechercheVerre.Tag = cboFabricant02.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()

                ' The search form's list is filled from the same user folder whichever list opened
                ' it. Only this value records the origin.
                IndexFabVerre_Filme = 1
                IncrVerre = 0
                IncrFabric = 0
                FabricVerre = 0

                NomFichVerre = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\" & "*.vdd")
                Do While NomFichVerre <> ""
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(NomFichVerre))
                    If InStr(NomFichVerre, ".vdd", CompareMethod.Text) > 0 Then
                        IndexFichVerre = FreeFile()
                        PATHVERRE = PATHTEMP & "\Base Utilisateur\Vitrages\" & NomFichVerre
                        FileOpen(IndexFichVerre, PATHVERRE, OpenMode.Input, OpenAccess.Read, OpenShare.[Shared])

                        While Not EOF(IndexFichVerre)
                            ligneVerre = LineInput(IndexFichVerre)
                            ligne = Split(ligneVerre, vbTab)
                            ' Padding to index 20 plays the same role as in the cboFabricant03
                            ' handler.
                            ReDim Preserve ligne(20)

                            If FrmPrincipale.chkTypesDeCalculs13.Checked Then
                                If ligne(19) = "1" Or ligne(19) = "2" Then
                                    NomVerre = ligne(18)
                                Else
                                    NomVerre = ""
                                End If
                            Else
                                If ligne(19) = "0" Or ligne(19) = "1" Then
                                    NomVerre = ligne(18)
                                Else
                                    NomVerre = ""
                                End If
                            End If

                            If NomVerre <> "" Then
                                IncrVerre = IncrVerre + 1
                                ReDim Preserve TabFichVerre(0 To IncrVerre - 1)
                                TabFichVerre(IncrVerre - 1) = NomVerre
                            End If

                        End While
                        FileClose(IndexFichVerre)

                    End If
                    NomFichVerre = Dir()
                Loop
            ' Any index outside 0 to 2 falls here and opens the chooser exactly as case 2 does.
            Case Else
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant02.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 2
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
        End Select

    End Sub

    ''' <summary>
    ''' Same routing again, with IndexFabVerre_Filme 2 and IndexFabriquant 1.
    ''' </summary>
    Private Sub cboFabricant01_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant01.SelectedIndexChanged

        Dim ligne As Object
        Dim NomVerre As String
        Dim IncrVerre As Short
        Dim FabricVerre As Short
        Dim IncrFabric As Short
        Dim ligneVerre As String
        Dim NomFichVerre As String
        Dim PATHVERRE As String
        Dim IndexFichVerre As Short
        Dim TabFichVerre() As String

        Dim index As Short

        If FrmPrincipale.chkTypesDeCalculs13.Checked Then
            ' Example: unchecked with SelectedIndex 2 gives index 2 and opens the chooser.
            ' Checked, the same position gives 3 and still opens the chooser through Case Else.
            index = cboFabricant01.SelectedIndex + 1
        Else
            index = cboFabricant01.SelectedIndex
        End If

        Atelier_Vitrage = 300
        frmSaisieDuVitrageModifEp.Close()
        frmChooseVerre.Close()

        Select Case index
            Case 0 'Création d'un verre via le code feuilleté 
                frmSaisieDuVitrageModifEp.Tag = cboFabricant01.Text
                frmSaisieDuVitrageModifEp.Show()
                ' Entry-form choices from this list leave IndexFabVerre_Filme at 2.
                IndexFabVerre_Filme = 2
            Case 2
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant01.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                ' IndexFabriquant 1 sets this list's chooser apart from those of cboFabricant02
                ' and cboFabricant03.
                frmChooseVerre.ControlVerre.IndexFabriquant = 1
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
            Case 1   'rechercher verre via code
                frmRechercheVerre.Tag = cboFabricant01.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()

                ' This is set before the scan, so it is already 2 while the file list is being
                ' built.
                IndexFabVerre_Filme = 2
                IncrVerre = 0
                IncrFabric = 0
                FabricVerre = 0

                NomFichVerre = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\" & "*.vdd")
                Do While NomFichVerre <> ""
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(NomFichVerre))
                    If InStr(NomFichVerre, ".vdd", CompareMethod.Text) > 0 Then
                        IndexFichVerre = FreeFile()
                        PATHVERRE = PATHTEMP & "\Base Utilisateur\Vitrages\" & NomFichVerre
                        FileOpen(IndexFichVerre, PATHVERRE, OpenMode.Input, OpenAccess.Read, OpenShare.[Shared])

                        While Not EOF(IndexFichVerre)
                            ligneVerre = LineInput(IndexFichVerre)
                            ligne = Split(ligneVerre, vbTab)
                            ReDim Preserve ligne(20)

                            If FrmPrincipale.chkTypesDeCalculs13.Checked Then
                                ' The same field 19 codes as in the other handlers decide which
                                ' names are collected.
                                If ligne(19) = "1" Or ligne(19) = "2" Then
                                    NomVerre = ligne(18)
                                Else
                                    NomVerre = ""
                                End If
                            Else
                                If ligne(19) = "0" Or ligne(19) = "1" Then
                                    NomVerre = ligne(18)
                                Else
                                    NomVerre = ""
                                End If
                            End If

                            If NomVerre <> "" Then
                                IncrVerre = IncrVerre + 1
                                ReDim Preserve TabFichVerre(0 To IncrVerre - 1)
                                TabFichVerre(IncrVerre - 1) = NomVerre
                            End If

                        End While
                        ' Each file is closed before the next name is fetched, as in the other
                        ' handlers.
                        FileClose(IndexFichVerre)

                    End If
                    NomFichVerre = Dir()
                Loop
            ' Anything other than 0, 1 or 2 opens the chooser for this list with IndexFabriquant
            ' 1.
            Case Else
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant01.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 1
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
        End Select

    End Sub
End Class
