
' Copies the store chosen in T_grdSelectionStore onto the main form FrmPrincipale, then recomputes
' the slat characteristics from it. ReturnData reads only row 0 of the selection grid. The index
' of cboStore02 picks which pair of main-form grids receives the energy and light values, and
' index 1 also sets cboStore05 and calls FrmPrincipale.Calculate_CharacteristicOfTheBlind.
' Absorptance values are not read from the selection but derived as 100 minus transmission minus
' reflection. Whichever branch ran, the venetian grids are then read back into shared module
' variables, alongside Position_lame, and Calc_Carac_Store_Venitien runs on those variables.
Partial Friend Class frmRechercheStore
    Inherits System.Windows.Forms.Form
    Public Sub ReturnData()
        ' Any exception ends the method and is passed on to the caller. Values already written to
        ' the main form stay as they are.
        Try
            'décomposition de la ligne sélectionnée----------------------------
            Dim i As Integer
            ' Only the first row of the selection grid is used. If its name cell (index 1) is
            ' Nothing, no loading happens, but the read-back and recalculation below still run on
            ' what the main-form grids already hold. An empty selection grid makes Rows(0) throw.
            If T_grdSelectionStore.Rows(0).Cells(1).Value IsNot Nothing Then

                ' Only indexes 0 and 1 load anything. Any other index, such as -1 with nothing
                ' selected, skips straight to the read-back below.
                If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
                    'ajout du cas où le store soit rapporté et non récupéré.
                    If FrmPrincipale.cboStore03.Text <> Me.T_grdSelectionStore.Rows(0).Cells(1).Value Then

                        ' The loop has no early exit, so duplicate matches just set the flag
                        ' again. When nothing matches, flagTextChange keeps whatever value it
                        ' already had, because it is never reset here. The flag must be set before
                        ' cboStore03.Text is assigned, since that assignment is what raises the
                        ' text-changed event.
                        For i = 0 To FrmPrincipale.cboStore03.Items.Count - 1
                            'si la valeur de cboStore03 est présente dans la BDD Store Guide Soleil
                            If FrmPrincipale.cboStore03.Items.Item(i).ToString() = Me.T_grdSelectionStore.Rows(0).Cells(1).Value Then
                                flagTextChange = True 'on met à True le flagTextChange pour empêcher l'action texteChanged dans frmPrincipale
                            End If
                        Next


                        'Chargement des caractéristiques d'un store------------------------
                        FrmPrincipale.cboStore03.Text = Me.T_grdSelectionStore.Rows(0).Cells(1).Value

                    End If

                    ' Cells 2, 3 and 17 go to txtStore10, txtStore04 and txtStore05 respectively.
                    ' The same mapping is repeated in the index 1 branch.
                    FrmPrincipale.txtStore10.Text = Me.T_grdSelectionStore.Rows(0).Cells(2).Value
                    FrmPrincipale.txtStore04.Text = Me.T_grdSelectionStore.Rows(0).Cells(3).Value
                    FrmPrincipale.txtStore05.Text = Me.T_grdSelectionStore.Rows(0).Cells(17).Value

                    'Récupération des valeurs T_grdSelectionStore---------------------------

                    'Caracteristiques ENERGETIQUES
                    FrmPrincipale.T_grdCarEnerg_Store.Columns(0).HeaderText = "Te(%)"
                    ' Energy columns take Te from cell 10, Re1 from cell 11, Emn1 from cell 13,
                    ' Re2 from cell 14 and Emn2 from cell 16. Ab1 and Ab2 are computed rather than
                    ' read.
                    FrmPrincipale.T_grdCarEnerg_Store.Columns(1).HeaderText = "Re1(%)"
                    FrmPrincipale.T_grdCarEnerg_Store.Columns(2).HeaderText = "Ab1(%)"
                    FrmPrincipale.T_grdCarEnerg_Store.Columns(3).HeaderText = "Emn1(%)"
                    FrmPrincipale.T_grdCarEnerg_Store.Columns(4).HeaderText = "Re2(%)"
                    FrmPrincipale.T_grdCarEnerg_Store.Columns(5).HeaderText = "Ab2(%)"
                    FrmPrincipale.T_grdCarEnerg_Store.Columns(6).HeaderText = "Emn2(%)"

                    FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(0).Value = Me.T_grdSelectionStore.Rows(0).Cells(10).Value
                    FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(1).Value = Me.T_grdSelectionStore.Rows(0).Cells(11).Value
                    ' Ab1 = 100 - Te - Re1; for example, Te 40 and Re1 30 give 30. The first
                    ' difference is wrapped in CStr, so VB converts the string "60" back to a
                    ' number for the second subtraction, and the cell ends up holding a Double.
                    FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(2).Value = CStr(100 - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(10).Value))) - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(11).Value))
                    FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(3).Value = Me.T_grdSelectionStore.Rows(0).Cells(13).Value
                    FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(4).Value = Me.T_grdSelectionStore.Rows(0).Cells(14).Value
                    ' Ab2 = 100 - Te - Re2, both taken from the side-2 reflection column; for
                    ' example, Te 40 and Re2 25 give "35".
                    FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(5).Value = CStr(100 - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(10).Value)) - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(14).Value)))
                    FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(6).Value = Me.T_grdSelectionStore.Rows(0).Cells(16).Value

                    'Caracteristiques LUMINEUSES
                    FrmPrincipale.T_grdCarLum_Store.Columns(0).HeaderText = "Tl(%)"
                    ' Light columns take Tl from cell 5, Rl1 from cell 6 and Rl2 from cell 8. Abl1
                    ' = 100 - Tl - Rl1 and Abl2 = 100 - Tl - Rl2; for example, Tl 20 and Rl2 50
                    ' give "30".
                    FrmPrincipale.T_grdCarLum_Store.Columns(1).HeaderText = "Rl1(%)"
                    FrmPrincipale.T_grdCarLum_Store.Columns(2).HeaderText = "Abl1(%)"
                    FrmPrincipale.T_grdCarLum_Store.Columns(3).HeaderText = "Rl2(%)"
                    FrmPrincipale.T_grdCarLum_Store.Columns(4).HeaderText = "Abl2(%)"

                    FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(0).Value = CStr(Me.T_grdSelectionStore.Rows(0).Cells(5).Value)
                    FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(1).Value = CStr(Me.T_grdSelectionStore.Rows(0).Cells(6).Value)
                    FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(2).Value = CStr(100 - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(5).Value)) - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(6).Value)))
                    FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(3).Value = CStr(Me.T_grdSelectionStore.Rows(0).Cells(8).Value)
                    FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(4).Value = CStr(100 - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(5).Value)) - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(8).Value)))

                    'couleur aussi-------------------------
                    Store_color = ColorTranslator.FromHtml(CStr(Me.T_grdSelectionStore.Rows(0).Cells(19).Value))



                ElseIf FrmPrincipale.cboStore02.SelectedIndex = 1 Then
                    ' Same flag handling as the index 0 branch, applied before cboStore03.Text is
                    ' assigned.
                    If FrmPrincipale.cboStore03.Text <> Me.T_grdSelectionStore.Rows(0).Cells(1).Value Then
                        For i = 0 To FrmPrincipale.cboStore03.Items.Count - 1
                            If FrmPrincipale.cboStore03.Items.Item(i).ToString() = Me.T_grdSelectionStore.Rows(0).Cells(1).Value Then
                                flagTextChange = True
                            End If

                        Next

                        'Chargement des caractéristiques du store----------------------
                        FrmPrincipale.cboStore03.Text = Me.T_grdSelectionStore.Rows(0).Cells(1).Value

                    End If

                    'contenu sur la descente des stores----------------------
                    FrmPrincipale.txtStore10.Text = Me.T_grdSelectionStore.Rows(0).Cells(2).Value
                    FrmPrincipale.txtStore04.Text = Me.T_grdSelectionStore.Rows(0).Cells(3).Value
                    FrmPrincipale.txtStore05.Text = Me.T_grdSelectionStore.Rows(0).Cells(17).Value
                    ' Only this branch sets cboStore05, from cell 4.
                    FrmPrincipale.cboStore05.Text = Me.T_grdSelectionStore.Rows(0).Cells(4).Value

                    'Récupération des valeurs T_grdSelectionStore---------------------------

                    'Caracteristiques ENERGETIQUES
                    FrmPrincipale.T_grdCarEnergVenitVert.Columns(0).HeaderText = "Te(%)"
                    FrmPrincipale.T_grdCarEnergVenitVert.Columns(1).HeaderText = "Re1(%)"
                    FrmPrincipale.T_grdCarEnergVenitVert.Columns(2).HeaderText = "Ab1(%)"
                    FrmPrincipale.T_grdCarEnergVenitVert.Columns(3).HeaderText = "Emn1(%)"
                    FrmPrincipale.T_grdCarEnergVenitVert.Columns(4).HeaderText = "Re2(%)"
                    FrmPrincipale.T_grdCarEnergVenitVert.Columns(5).HeaderText = "Ab2(%)"
                    FrmPrincipale.T_grdCarEnergVenitVert.Columns(6).HeaderText = "Emn2(%)"

                    FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(0).Value = Me.T_grdSelectionStore.Rows(0).Cells(10).Value
                    FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(1).Value = Me.T_grdSelectionStore.Rows(0).Cells(11).Value
                    ' Same Ab1 derivation as in the index 0 branch, with the same CStr placement.
                    FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(2).Value = CStr(100 - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(10).Value))) - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(11).Value))
                    FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(3).Value = Me.T_grdSelectionStore.Rows(0).Cells(13).Value
                    FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(4).Value = Me.T_grdSelectionStore.Rows(0).Cells(14).Value
                    FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(5).Value = CStr(100 - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(10).Value)) - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(14).Value)))
                    FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(6).Value = Me.T_grdSelectionStore.Rows(0).Cells(16).Value

                    'Caracteristiques LUMINEUSES
                    FrmPrincipale.T_grdCarLumiVenitVert.Columns(0).HeaderText = "Tl(%)"
                    FrmPrincipale.T_grdCarLumiVenitVert.Columns(1).HeaderText = "Rl1(%)"
                    FrmPrincipale.T_grdCarLumiVenitVert.Columns(2).HeaderText = "Abl1(%)"
                    FrmPrincipale.T_grdCarLumiVenitVert.Columns(3).HeaderText = "Rl2(%)"
                    FrmPrincipale.T_grdCarLumiVenitVert.Columns(4).HeaderText = "Abl2(%)"

                    FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(0).Value = CStr(Me.T_grdSelectionStore.Rows(0).Cells(5).Value)
                    FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(1).Value = CStr(Me.T_grdSelectionStore.Rows(0).Cells(6).Value)
                    FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(2).Value = CStr(100 - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(5).Value)) - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(6).Value)))
                    FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(3).Value = CStr(Me.T_grdSelectionStore.Rows(0).Cells(8).Value)
                    FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(4).Value = CStr(100 - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(5).Value)) - Val(Récup_Enregistrement_Params.getNum(Me.T_grdSelectionStore.Rows(0).Cells(8).Value)))

                    ' Runs after both venetian grids are filled and before they are read back
                    ' below, so the values read are whatever these grids hold once it returns.
                    FrmPrincipale.Calculate_CharacteristicOfTheBlind()
                    'couleur aussi-------------------------
                    Store_color = ColorTranslator.FromHtml(CStr(Me.T_grdSelectionStore.Rows(0).Cells(19).Value))

                End If
            End If

            'récup de la position
            Position_lame = FrmPrincipale.cboStore06.Text

            'récup des caractéristiques ds les variables devant servir au calcul
            Te_Lame_Store_venitien = Val(getNum((FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(0).Value)))
            Re1_Lame_Store_venitien = Val(getNum((FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(1).Value)))
            Abe1_Lame_Store_venitien = Val(getNum((FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(2).Value)))
            Emn1_Lame_Store_venitien = Val(getNum((FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(3).Value)))
            Re2_Lame_Store_venitien = Val(getNum((FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(4).Value)))
            Abe2_Lame_Store_venitien = Val(getNum((FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(5).Value)))
            Emn2_Lame_Store_venitien = Val(getNum((FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(6).Value)))

            Tl_Lame_Store_venitien = Val(getNum((FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(0).Value)))
            Rl1_Lame_Store_venitien = Val(getNum((FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(1).Value)))
            Abl1_Lame_Store_venitien = Val(getNum((FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(2).Value)))
            Rl2_Lame_Store_venitien = Val(getNum((FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(3).Value)))
            Abl2_Lame_Store_venitien = Val(getNum((FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(4).Value)))

            'calcul des caracteristiques summer/winter
            Calc_Carac_Store_Venitien()

            'affichage des resultats
            FrmPrincipale.T_grdCarEnergVenitVert.Refresh()
            FrmPrincipale.T_grdCarLumiVenitVert.Refresh()

        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
