' Handles clicks on the store search form: opening the spectral viewer for the current store,
' treating a selection-grid click as OK, and refilling the store list when a supplier is picked.
' The supplier handler picks a tab-separated .vdd file from cboStore02 and the selected base. It
' keeps each distinct store name from rows of that supplier whose field 18 suits the active
' calculation mode. Then it clears both grids and hands the same file path to
' RemplirTablefrmStore.
Imports SyneFen.Declarations
Partial Friend Class frmRechercheStore
    Inherits System.Windows.Forms.Form

    Private Sub cmdViewSpectraStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewSpectraStore.Click
        ' With no positive storeID the click does nothing.
        If storeID > 0 Then
            TradText406 = "Ref1"
            TradText407 = "Ref2"
            ' These shared values and the FrmSpectra properties are all set before Show(), so they
            ' are in place when the spectral form appears.
            strNameTableSQL = "spectral_store"
            FrmSpectra.ID = storeID
            FrmSpectra.Text = FrmPrincipale.chkTypesDeCalculs13.Text
            flagSpectraGlobal = False
            FrmSpectra.gbxMenu.Visible = False
            FrmSpectra.Flag_Inverse = inverse_the_face_store
            FrmSpectra.Show()

        End If
    End Sub
    Private Sub T_grdSelectionStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_grdSelectionStore.Click
        ' A grid click reuses the OK handler, so both paths behave the same way.
        cmdOkRecherche_Click(Me.cmdOkRecherche, New System.EventArgs())
    End Sub
    Private Sub listRechercheFournisseur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listRechercheFournisseur.Click

        ' With no supplier selected the method leaves before clearing, so the existing lists stay
        ' as they were.
        If listRechercheFournisseur.SelectedIndex = -1 Then
            Exit Sub
        End If
        listRechercheStore.Items.Clear()
        ListRechercheDesignation.Items.Clear()

        Dim Texte As String
        Dim TempVar As Short
        Dim FileNum As Short
        Dim tmp As String
        Dim chaine As String
        ' Application starts empty. If cboStore02 is neither 0 nor 1, no file is read and
        ' RemplirTablefrmStore receives an empty path.
        Dim Application As String = ""
        Dim Resultat As Object

        If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
            'Récupère le nom de la base et le path
            Texte = ListRechercheBase.SelectedItem.ToString
            FileNum = FreeFile()
            Application = PATHTEMP + "\Base Utilisateur\Stores\Toile\" + Texte + ".vdd"
            ' Index 0 reads from the Toile folder. The file is opened read-only and shared, and it
            ' is closed after the loop.
            FileOpen(FileNum, Application, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

            Do While Not EOF(FileNum)
                chaine = LineInput(FileNum)
                Resultat = Split(chaine, vbTab)
                ' Padding the array to 20 slots lets indexes 0, 1 and 18 be read even on short
                ' lines. Any fields past index 19 are dropped.
                ReDim Preserve Resultat(19)
                ' Any error on a row is swallowed, and reading moves on to the next line.
                Try
                    If Resultat(0) = listRechercheFournisseur.SelectedItem.ToString Then
                        tmp = Resultat(18)
                        ' In spectral store mode, rows with field 18 equal to "1" or "2" are kept;
                        ' otherwise "1" or "0" are kept. For example, a "1" row shows in both
                        ' modes, while a "2" row shows only in spectral mode.
                        If (SyneFen.FrmPrincipale.chkTypesDeCalculs13.Checked And
                     SyneFen.FrmPrincipale.chkStore00.Checked And
                     SyneFen.FrmPrincipale.chkSpectralStore.Checked And
                     SyneFen.FrmPrincipale.chkSpectralStore.Enabled = True) Then
                            If tmp = "1" Or tmp = "2" Then
                                ' Several rows can share a store name, so Trouver keeps each name
                                ' in the list once.
                                If Trouver(listRechercheStore, Resultat(1)) = False Then
                                    listRechercheStore.Items.Add(Resultat(1))
                                End If
                            End If
                        Else
                            If tmp = "1" Or tmp = "0" Then
                                If Trouver(listRechercheStore, Resultat(1)) = False Then
                                    listRechercheStore.Items.Add(Resultat(1))
                                End If
                            End If
                        End If
                    End If
                Catch
                End Try
            Loop
            FileClose(FileNum)
        ElseIf FrmPrincipale.cboStore02.SelectedIndex = 1 Then
            'Récupère le nom de la base et le path
            Texte = ListRechercheBase.SelectedItem.ToString
            FileNum = FreeFile()
            ' Index 1 runs the same filter on the Venitien folder.
            Application = PATHTEMP + "\Base Utilisateur\Stores\Venitien\" + Texte + ".vdd"
            FileOpen(FileNum, Application, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

            Do While Not EOF(FileNum)
                chaine = LineInput(FileNum)
                Resultat = Split(chaine, vbTab)
                ReDim Preserve Resultat(19)
                Try
                    If Resultat(0) = listRechercheFournisseur.SelectedItem.ToString Then
                        tmp = Resultat(18)
                        If (SyneFen.FrmPrincipale.chkTypesDeCalculs13.Checked And
                     SyneFen.FrmPrincipale.chkStore00.Checked And
                     SyneFen.FrmPrincipale.chkSpectralStore.Checked And
                     SyneFen.FrmPrincipale.chkSpectralStore.Enabled = True) Then
                            If tmp = "1" Or tmp = "2" Then
                                If Trouver(listRechercheStore, Resultat(1)) = False Then
                                    listRechercheStore.Items.Add(Resultat(1))
                                End If
                            End If
                        Else
                            If tmp = "1" Or tmp = "0" Then
                                If Trouver(listRechercheStore, Resultat(1)) = False Then
                                    listRechercheStore.Items.Add(Resultat(1))
                                End If
                            End If
                        End If
                    End If
                Catch
                End Try
            Loop
            FileClose(FileNum)
        End If
        ' Both grids are emptied before RemplirTablefrmStore refills them from the file just read.
        T_grdBaseStore.Rows.Clear()
        T_grdSelectionStore.Rows.Clear()

        TempVar = 1
        RemplirTablefrmStore(Application, TempVar)

    End Sub
    Function Trouver(ByRef list As System.Windows.Forms.ListBox, ByVal chaine As String) As Boolean
        Dim i As Short
        ' An empty name returns False without scanning the list.
        If chaine = "" Then
            Trouver = False
            Exit Function
        End If
        ' A linear scan compares each item's ToString with chaine and stops at the first match.
        For i = 0 To list.Items.Count - 1
            If list.Items(i).ToString = chaine Then
                Trouver = True
                Exit Function
            End If
        Next i
        Trouver = False
    End Function
End Class
