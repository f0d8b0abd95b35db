' Copies the first row of T_grdSelectionStore back into the frmXPP50 form: cell 1 goes to the
' reference combo, cells 2, 3 and 17 go to three text boxes, and the energy and light figures fill
' two characteristic grids. The branch taken depends on cboStore02.SelectedIndex. Indices 0 and 2
' fill T_grdCarEnerg_Store and T_grdCarLum_Store. Index 1 fills the VenitVert grids instead, also
' sets the slat tint combo, and then calls Calculate_CharacteristicOfTheBlind. The absorption
' columns are never read from the source row; each is derived as 100 minus a transmission minus a
' reflection, and the shared fields flagTextChange and Store_color are written along the way.
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports VB = Microsoft.VisualBasic
Imports SyneFen.clsVitrage
Imports SyneFen.Classe_Store

Partial Public Class frmRechercheStore_XPP50
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads only row 0 of the selection grid, so whatever row the search left first is the one
    ''' returned. Column indices into that row are fixed: 1, 2, 3, 4, 5, 6, 8, 10, 11, 13, 14, 16,
    ''' 17 and 19 are read, and any change to the search grid's column order must be mirrored here.
    ''' </summary>
    Sub ReturnData()
        Dim j As Integer
        Dim k As Integer

        ' Every exception is shown to the user in a message, but a failure partway leaves the
        ' earlier fields written and the later ones untouched. The colour is parsed last in each branch,
        ' so an unreadable colour in cell 19 keeps the grids filled but leaves Store_color
        ' unchanged.
        Try
            ' Only cell 1 is checked for Nothing; the other cells are used as they are. If the
            ' grid has no rows at all, Rows(0) throws and the catch below shows the message. A
            ' SelectedIndex of -1 or above 2 matches no branch, so nothing is written, yet the
            ' refreshes after the If still run.
            If (T_grdSelectionStore.Rows(0).Cells(1).Value IsNot Nothing) Then
                'Informations du store selectionné
                If frmXPP50.cboStore02.SelectedIndex = 0 Then
                    'Ref store
                    If frmXPP50.cboStore03.text <> T_grdSelectionStore.Rows(0).Cells(1).Value Then
                        ' The scan does not stop at the first match, so duplicate items only set
                        ' the flag again. The flag is only ever turned on here, never cleared, so
                        ' a value left from an earlier call survives when no item matches.
                        For k = 0 To frmXPP50.cboStore03.Items.Count - 1
                            If frmXPP50.cboStore03.Items(k).ToString = T_grdSelectionStore.Rows(0).Cells(1).Value Then
                                ' Set before the combo text is assigned below, so code that runs
                                ' when that text changes already sees the flag.
                                flagTextChange = True
                            End If
                        Next
                        ' The text is written whether or not a matching item was found, so a
                        ' reference absent from the list still ends up in the combo as free text.
                        frmXPP50.cboStore03.text = T_grdSelectionStore.Rows(0).Cells(1).Value
                    End If

                    'Nom du store
                    frmXPP50.txtStore10.Text = T_grdSelectionStore.Rows(0).Cells(2).Value
                    'Largeur du tissu store
                    frmXPP50.txtStore04.Text = T_grdSelectionStore.Rows(0).Cells(3).Value

                    'Type de store
                    frmXPP50.txtStore05.Text = T_grdSelectionStore.Rows(0).Cells(17).Value

                    'Carac Energ de la F1 ------------------------------------------------------------------------------------
                    'En-tete
                    frmXPP50.T_grdCarEnerg_Store.Columns(0).HeaderText = "Te(%)"
                    ' The headers are rewritten on every call. Columns 0 to 6 then take source
                    ' cells 10, 11, derived, 13, 14, derived, 16, and these cells are copied as
                    ' they are, without CStr.
                    frmXPP50.T_grdCarEnerg_Store.Columns(1).HeaderText = "Re1(%)"
                    ' Ab1 is 100 minus Te (cell 10) minus Re1 (cell 11). For example, Te 30 and
                    ' Re1 25 give 100 - 30 - 25 = 45. Val reads only a leading number with a
                    ' period as decimal point, so text it cannot read counts as 0, and Re1 then
                    ' gives Ab1 = 100 - 30 - 0 = 70.
                    frmXPP50.T_grdCarEnerg_Store.Columns(2).HeaderText = "Ab1(%)"
                    frmXPP50.T_grdCarEnerg_Store.Columns(3).HeaderText = "Emn1(%)"
                    frmXPP50.T_grdCarEnerg_Store.Columns(4).HeaderText = "Re2(%)"
                    ' Ab2 reuses Te from cell 10 with Re2 from cell 14. For example, Te 30 and Re2
                    ' 50 give 100 - 30 - 50 = 20. A reflection above 100 - Te yields a negative
                    ' absorption, since nothing clamps the result.
                    frmXPP50.T_grdCarEnerg_Store.Columns(5).HeaderText = "Ab2(%)"
                    frmXPP50.T_grdCarEnerg_Store.Columns(6).HeaderText = "Emn2(%)"

                    'Repere
                    'Te(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(0).Value = T_grdSelectionStore.Rows(0).Cells(10).Value

                    'Re1(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(1).Value = T_grdSelectionStore.Rows(0).Cells(11).Value
                    'Ab1(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(2).Value = CStr(100 - Val(getNum(T_grdSelectionStore.Rows(0).Cells(10).Value))) - Val(getNum(T_grdSelectionStore.Rows(0).Cells(11).Value))

                    'Emn1(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(3).Value = T_grdSelectionStore.Rows(0).Cells(13).Value
                    'Re2(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(4).Value = T_grdSelectionStore.Rows(0).Cells(14).Value
                    'Ab2(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(5).Value = CStr(100 - Val(getNum(T_grdSelectionStore.Rows(0).Cells(10).Value)) - Val(getNum(T_grdSelectionStore.Rows(0).Cells(14).Value)))

                    'Emn2(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(6).Value = T_grdSelectionStore.Rows(0).Cells(16).Value

                    'Carac Lum de la F1 ---------------------------------------------------------------------------------------
                    'En-tete
                    frmXPP50.T_grdCarLum_Store.Columns(0).HeaderText = "Tl(%)"
                    ' The light grid has five columns. They take cell 5, cell 6, derived, cell 8,
                    ' derived, and each copied cell passes through CStr.
                    frmXPP50.T_grdCarLum_Store.Columns(1).HeaderText = "Rl1(%)"
                    ' Abl1 is 100 minus Tl (cell 5) minus Rl1 (cell 6). For example, Tl 40 and Rl1
                    ' 35 give 25.
                    frmXPP50.T_grdCarLum_Store.Columns(2).HeaderText = "Abl1(%)"
                    frmXPP50.T_grdCarLum_Store.Columns(3).HeaderText = "Rl2(%)"
                    ' Abl2 pairs the same Tl with Rl2 from cell 8. For example, Tl 40 and Rl2 10
                    ' give 100 - 40 - 10 = 50.
                    frmXPP50.T_grdCarLum_Store.Columns(4).HeaderText = "Abl2(%)"
                    'Repere
                    'Tl(%)
                    frmXPP50.T_grdCarLum_Store.Rows(0).Cells(0).Value = CStr(T_grdSelectionStore.Rows(0).Cells(5).Value)
                    'Rl1(%)
                    frmXPP50.T_grdCarLum_Store.Rows(0).Cells(1).Value = CStr(T_grdSelectionStore.Rows(0).Cells(6).Value)
                    'Abl1(%)
                    frmXPP50.T_grdCarLum_Store.Rows(0).Cells(2).Value = CStr(100 - Val(getNum(T_grdSelectionStore.Rows(0).Cells(5).Value)) - Val(getNum(T_grdSelectionStore.Rows(0).Cells(6).Value)))
                    'Rl2()
                    frmXPP50.T_grdCarLum_Store.Rows(0).Cells(3).Value = CStr(T_grdSelectionStore.Rows(0).Cells(8).Value)
                    'Abl2(%)
                    frmXPP50.T_grdCarLum_Store.Rows(0).Cells(4).Value = CStr(100 - Val(getNum(T_grdSelectionStore.Rows(0).Cells(5).Value)) - Val(getNum(T_grdSelectionStore.Rows(0).Cells(8).Value)))

                    'Color du store selectionné
                    Store_color = ColorTranslator.FromHtml(T_grdSelectionStore.Rows(0).Cells(19).Value)

                ElseIf frmXPP50.cboStore02.SelectedIndex = 1 Then
                    'U30
                    'Ref store
                    If frmXPP50.cboStore03.text <> T_grdSelectionStore.Rows(0).Cells(1).Value Then
                        ' The same reference scan as in branch 0, using its own counter j. This
                        ' branch then differs in three ways: it also copies cell 4 into
                        ' cbo_ProtectionMobile_TeinteDesLames, it fills the VenitVert grids, and
                        ' it runs the calculation before the colour.
                        For j = 0 To frmXPP50.cboStore03.Items.Count - 1
                            If frmXPP50.cboStore03.Items(j).ToString = T_grdSelectionStore.Rows(0).Cells(1).Value Then
                                flagTextChange = True
                            End If
                        Next
                        frmXPP50.cboStore03.text = T_grdSelectionStore.Rows(0).Cells(1).Value
                    End If

                    'Nom du store
                    frmXPP50.txtStore10.Text = T_grdSelectionStore.Rows(0).Cells(2).Value
                    'Largeur du tissu store
                    frmXPP50.txtStore04.Text = T_grdSelectionStore.Rows(0).Cells(3).Value
                    'Type de store
                    frmXPP50.txtStore05.Text = T_grdSelectionStore.Rows(0).Cells(17).Value

                    'Teinte des lames
                    frmXPP50.cbo_ProtectionMobile_TeinteDesLames.Text = T_grdSelectionStore.Rows(0).Cells(4).Value


                    'Carac Energ de la F1 ------------------------------------------------------------------------------------
                    'En-tete
                    frmXPP50.T_grdCarEnergVenitVert.Columns(0).HeaderText = "Te(%)"
                    ' Same seven-column layout and source cells as the T_grdCarEnerg_Store grid in
                    ' branch 0, so a change to one layout has to be repeated here.
                    frmXPP50.T_grdCarEnergVenitVert.Columns(1).HeaderText = "Re1(%)"
                    frmXPP50.T_grdCarEnergVenitVert.Columns(2).HeaderText = "Ab1(%)"
                    frmXPP50.T_grdCarEnergVenitVert.Columns(3).HeaderText = "Emn1(%)"
                    frmXPP50.T_grdCarEnergVenitVert.Columns(4).HeaderText = "Re2(%)"
                    frmXPP50.T_grdCarEnergVenitVert.Columns(5).HeaderText = "Ab2(%)"
                    frmXPP50.T_grdCarEnergVenitVert.Columns(6).HeaderText = "Emn2(%)"

                    'Repere
                    'Te(%)
                    frmXPP50.T_grdCarEnergVenitVert.Rows(0).Cells(0).Value = T_grdSelectionStore.Rows(0).Cells(10).Value

                    'Re1(%)
                    frmXPP50.T_grdCarEnergVenitVert.Rows(0).Cells(1).Value = T_grdSelectionStore.Rows(0).Cells(11).Value
                    'Ab1(%)
                    frmXPP50.T_grdCarEnergVenitVert.Rows(0).Cells(2).Value = CStr(100 - Val(getNum(T_grdSelectionStore.Rows(0).Cells(10).Value))) - Val(getNum(T_grdSelectionStore.Rows(0).Cells(11).Value))

                    'Emn1(%)
                    frmXPP50.T_grdCarEnergVenitVert.Rows(0).Cells(3).Value = T_grdSelectionStore.Rows(0).Cells(13).Value
                    'Re2(%)
                    frmXPP50.T_grdCarEnergVenitVert.Rows(0).Cells(4).Value = T_grdSelectionStore.Rows(0).Cells(14).Value
                    'Ab2(%)
                    frmXPP50.T_grdCarEnergVenitVert.Rows(0).Cells(5).Value = CStr(100 - Val(getNum(T_grdSelectionStore.Rows(0).Cells(10).Value)) - Val(getNum(T_grdSelectionStore.Rows(0).Cells(14).Value)))

                    'Emn2(%)
                    frmXPP50.T_grdCarEnergVenitVert.Rows(0).Cells(6).Value = T_grdSelectionStore.Rows(0).Cells(16).Value

                    'Carac Lum de la F1 ------------------------------------------------------------------------------------
                    'En-tete
                    frmXPP50.T_grdCarLumiVenitVert.Columns(0).HeaderText = "Tl(%)"
                    ' Same five-column light layout as in branch 0, with Abl1 and Abl2 derived
                    ' from cells 5, 6 and 8 in the same way.
                    frmXPP50.T_grdCarLumiVenitVert.Columns(1).HeaderText = "Rl1(%)"
                    frmXPP50.T_grdCarLumiVenitVert.Columns(2).HeaderText = "Abl1(%)"
                    frmXPP50.T_grdCarLumiVenitVert.Columns(3).HeaderText = "Rl2(%)"
                    frmXPP50.T_grdCarLumiVenitVert.Columns(4).HeaderText = "Abl2(%)"
                    'Repere
                    'Tl(%)
                    frmXPP50.T_grdCarLumiVenitVert.Rows(0).Cells(0).Value = CStr(T_grdSelectionStore.Rows(0).Cells(5).Value)
                    'Rl1(%)
                    frmXPP50.T_grdCarLumiVenitVert.Rows(0).Cells(1).Value = CStr(T_grdSelectionStore.Rows(0).Cells(6).Value)
                    'Abl1(%)
                    frmXPP50.T_grdCarLumiVenitVert.Rows(0).Cells(2).Value = CStr(100 - Val(getNum(T_grdSelectionStore.Rows(0).Cells(5).Value)) - Val(getNum(T_grdSelectionStore.Rows(0).Cells(6).Value)))
                    'Rl2()
                    frmXPP50.T_grdCarLumiVenitVert.Rows(0).Cells(3).Value = CStr(T_grdSelectionStore.Rows(0).Cells(8).Value)
                    'Abl2(%)
                    frmXPP50.T_grdCarLumiVenitVert.Rows(0).Cells(4).Value = CStr(100 - Val(getNum(T_grdSelectionStore.Rows(0).Cells(5).Value)) - Val(getNum(T_grdSelectionStore.Rows(0).Cells(8).Value)))

                    ' Called only in this branch, after both VenitVert grids and the text boxes
                    ' are filled and before Store_color is parsed. An exception from it therefore
                    ' leaves Store_color unchanged.
                    frmXPP50.Calculate_CharacteristicOfTheBlind()

                    'Color du store selectionné
                    Store_color = ColorTranslator.FromHtml(T_grdSelectionStore.Rows(0).Cells(19).Value)

                ElseIf frmXPP50.cboStore02.SelectedIndex = 2 Then
                    'LUXA
                    'Ref store
                    frmXPP50.cboStore03.text = T_grdSelectionStore.Rows(0).Cells(1).Value
                    'Nom du store
                    frmXPP50.txtStore10.Text = T_grdSelectionStore.Rows(0).Cells(2).Value
                    'Largeur tissu
                    frmXPP50.txtStore04.Text = T_grdSelectionStore.Rows(0).Cells(3).Value

                    'Type de store
                    frmXPP50.txtStore05.Text = T_grdSelectionStore.Rows(0).Cells(17).Value

                    'Carac Energ de la F1 ------------------------------------------------------------------------------------
                    'En-tete
                    frmXPP50.T_grdCarEnerg_Store.Columns(0).HeaderText = "Te(%)"
                    ' In this branch the reference was written to the combo without scanning its
                    ' items, so flagTextChange keeps whatever value it already had. The grids and
                    ' their layout are the same ones branch 0 fills.
                    frmXPP50.T_grdCarEnerg_Store.Columns(1).HeaderText = "Re1(%)"
                    frmXPP50.T_grdCarEnerg_Store.Columns(2).HeaderText = "Ab1(%)"
                    frmXPP50.T_grdCarEnerg_Store.Columns(3).HeaderText = "Emn1(%)"
                    frmXPP50.T_grdCarEnerg_Store.Columns(4).HeaderText = "Re2(%)"
                    frmXPP50.T_grdCarEnerg_Store.Columns(5).HeaderText = "Ab2(%)"
                    frmXPP50.T_grdCarEnerg_Store.Columns(6).HeaderText = "Emn2(%)"

                    'Repere
                    'Te(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(0).Value = T_grdSelectionStore.Rows(0).Cells(10).Value

                    'Re1(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(1).Value = T_grdSelectionStore.Rows(0).Cells(11).Value
                    'Ab1(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(2).Value = CStr(100 - Val(getNum(T_grdSelectionStore.Rows(0).Cells(10).Value))) - Val(getNum(T_grdSelectionStore.Rows(0).Cells(11).Value))

                    'Emn1(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(3).Value = T_grdSelectionStore.Rows(0).Cells(13).Value
                    'Re2(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(4).Value = T_grdSelectionStore.Rows(0).Cells(14).Value
                    'Ab2(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(5).Value = CStr(100 - Val(getNum(T_grdSelectionStore.Rows(0).Cells(10).Value)) - Val(getNum(T_grdSelectionStore.Rows(0).Cells(14).Value)))

                    'Emn2(%)
                    frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(6).Value = T_grdSelectionStore.Rows(0).Cells(16).Value

                    'Carac Lum de la F1 ---------------------------------------------------------------------------------------
                    'En-tete
                    frmXPP50.T_grdCarLum_Store.Columns(0).HeaderText = "Tl(%)"
                    ' Light columns as in branch 0. For example, Tl 60 (cell 5) and Rl1 15 (cell
                    ' 6) give Abl1 100 - 60 - 15 = 25.
                    frmXPP50.T_grdCarLum_Store.Columns(1).HeaderText = "Rl1(%)"
                    frmXPP50.T_grdCarLum_Store.Columns(2).HeaderText = "Abl1(%)"
                    frmXPP50.T_grdCarLum_Store.Columns(3).HeaderText = "Rl2(%)"
                    frmXPP50.T_grdCarLum_Store.Columns(4).HeaderText = "Abl2(%)"
                    'Repere
                    'Tl(%)
                    frmXPP50.T_grdCarLum_Store.Rows(0).Cells(0).Value = CStr(T_grdSelectionStore.Rows(0).Cells(5).Value)
                    'Rl1(%)
                    frmXPP50.T_grdCarLum_Store.Rows(0).Cells(1).Value = CStr(T_grdSelectionStore.Rows(0).Cells(6).Value)
                    'Abl1(%)
                    frmXPP50.T_grdCarLum_Store.Rows(0).Cells(2).Value = CStr(100 - Val(getNum(T_grdSelectionStore.Rows(0).Cells(5).Value)) - Val(getNum(T_grdSelectionStore.Rows(0).Cells(6).Value)))
                    'Rl2()
                    frmXPP50.T_grdCarLum_Store.Rows(0).Cells(3).Value = CStr(T_grdSelectionStore.Rows(0).Cells(8).Value)
                    'Abl2(%)
                    frmXPP50.T_grdCarLum_Store.Rows(0).Cells(4).Value = CStr(100 - Val(getNum(T_grdSelectionStore.Rows(0).Cells(5).Value)) - Val(getNum(T_grdSelectionStore.Rows(0).Cells(8).Value)))


                    'Color du store selectionné
                    Store_color = ColorTranslator.FromHtml(T_grdSelectionStore.Rows(0).Cells(19).Value)

                End If
            End If

            ' These refreshes run on every path that does not throw, including when the guard
            ' fails or no branch matches. Only the two VenitVert grids are refreshed; the _Store
            ' grids written by branches 0 and 2 are not.
            frmXPP50.T_grdCarEnergVenitVert.Refresh()
            frmXPP50.T_grdCarLumiVenitVert.Refresh()
        Catch ex As Exception
            ' The dialog uses this form's caption as its title. The exception is not rethrown, so
            ' the caller cannot tell whether the copy finished.
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub
End Class
