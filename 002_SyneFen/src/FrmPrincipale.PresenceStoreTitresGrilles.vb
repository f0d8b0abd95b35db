' Keeps the main form's store, obstacle and pane-count inputs consistent with each other. Toggling
' chkStore00 shows or hides the two store frames and decides whether the obstacle tabs and
' chkSpectralStore may be used. It then refreshes the project text, the store layout and the
' glazing drawing. The pane-count combo is checked on every text change: empty, non-numeric or
' out-of-range input falls back to 2, and the count drives the warning button and a French-only
' label. Titles and Nb_Verre size, label and hide rows of the optical grids from the same count,
' so the combo text must be numeric before they run.
Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    Dim Index As Short

    ''' <summary>
    ''' Its checked state decides, when the store is checked, whether chkSpectralStore ends enabled.
    ''' While it is unchecked, lblVitrage20 may appear for 3 or 4 panes.
    ''' </summary>
    Friend WithEvents chkTypesDeCalculs13 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Shown by cboNbVerre_TextChanged when the pane count is 2, 3 or 4, and hidden for any other
    ''' value.
    ''' </summary>
    Friend WithEvents btnAttention As DevComponents.DotNetBar.ButtonX
	''' <summary>
	''' Shown only for 3 or 4 panes, with chkTypesDeCalculs13 unchecked and Langage equal to
	''' "Français".
	''' </summary>
	Public WithEvents lblVitrage20 As System.Windows.Forms.Label
    ''' <summary>
    ''' Can stay checked only while chkStore00 is checked, because unchecking the store also clears
    ''' this box.
    ''' </summary>
    Friend WithEvents chkSpectralStore As DevComponents.DotNetBar.Controls.CheckBoxX


    ''' <summary>
    ''' Runs the same store state through two passes: pass 0 handles fraStore00, and pass 1 handles
    ''' fraStore01 and the store characteristics tab. Pass 1 runs last, so its settings win wherever
    ''' both passes touch the same control. An Indeterminate check state matches neither branch in
    ''' either pass, so only the refresh calls after the loop run.
    ''' </summary>
    Private Sub chkStore00_CheckValueChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkStore00.CheckValueChanged

        Dim i As Int16

        For i = 0 To 1


            Select Case i
                Case 0

                    If chkStore00.CheckState = CheckState.Checked Then

                        '---------------------------
                        ' **** Modif 29-05-2014 ****
                        '---------------------------

                        chkSpectralStore.Enabled = True
                        fraStore00.Visible = True

                        ' Obstacle tabs stay usable with a store only when all of these hold:
                        ' calculation types 00, 01, 02, 04, 05, 07, 09, 10, 11 and 12 are
                        ' unchecked, 03 or 08 is checked, some gas combo sits at index 2, and
                        ' Declarations.Mod_Obst is True. VB And/Or evaluate every operand, so
                        ' every control is read each time.
                        If chkTypesDeCalculs00.CheckState = CheckState.Unchecked And chkTypesDeCalculs01.CheckState = CheckState.Unchecked And chkTypesDeCalculs05.CheckState = CheckState.Unchecked And chkTypesDeCalculs02.CheckState = CheckState.Unchecked And chkTypesDeCalculs07.CheckState = CheckState.Unchecked And chkTypesDeCalculs04.CheckState = CheckState.Unchecked And chkTypesDeCalculs10.CheckState = CheckState.Unchecked And chkTypesDeCalculs09.CheckState = CheckState.Unchecked And chkTypesDeCalculs11.CheckState = CheckState.Unchecked And chkTypesDeCalculs12.CheckState = CheckState.Unchecked And (chkTypesDeCalculs03.CheckState = CheckState.Checked Or chkTypesDeCalculs08.CheckState = CheckState.Checked) And (cboGaz02.SelectedIndex = 2 Or cboGaz01.SelectedIndex = 2 Or cboGaz00.SelectedIndex = 2) And Declarations.Mod_Obst = True Then
                            No_Obstade.Enabled = True
                            No_Obstade_AllegeOpaque.Enabled = True
                            No_Obstade_horisontaux.Enabled = True

                        Else
                            No_Obstade.Enabled = False
                            No_Obstade_AllegeOpaque.Enabled = False
                            No_Obstade_horisontaux.Enabled = False
                        End If
                        ' With a store present, the presence obstacle tab is disabled whatever the
                        ' test above gave.
                        No_Obstade_Presence.Enabled = False
                    ElseIf chkStore00.CheckState = CheckState.Unchecked Then

                        chkSpectralStore.Enabled = False
                        chkSpectralStore.CheckState = CheckState.Unchecked

                        fraStore00.Visible = False
                        ' Without a store, all four obstacle tabs are re-enabled with no further
                        ' test.
                        No_Obstade.Enabled = True
                        No_Obstade_AllegeOpaque.Enabled = True
                        No_Obstade_horisontaux.Enabled = True
                        No_Obstade_Presence.Enabled = True
                    End If

                Case 1

                    If chkStore00.CheckState = CheckState.Checked Then

                        fraStore01.Visible = True
                        No_Store_CaracteristiquesduStore.Enabled = True

                        ' The characteristics tab simply mirrors the current visibility of the
                        ' disposition tab.
                        If Tap_DispositionduStore.Visible = False Then
                            Tap_CaracteristiquesduStore.Visible = False
                        Else
                            Tap_CaracteristiquesduStore.Visible = True
                        End If


                        ' This replaces the True set in pass 0. For example, store checked and
                        ' chkTypesDeCalculs13 unchecked leaves chkSpectralStore disabled.
                        If chkTypesDeCalculs13.Checked = True Then
                            chkSpectralStore.Enabled = True
                        Else
                            chkSpectralStore.Enabled = False
                        End If


                        ' Modif 09-04-2008

                        If chkTypesDeCalculs00.CheckState = CheckState.Unchecked And chkTypesDeCalculs01.CheckState = CheckState.Unchecked And chkTypesDeCalculs05.CheckState = CheckState.Unchecked And chkTypesDeCalculs02.CheckState = CheckState.Unchecked And chkTypesDeCalculs07.CheckState = CheckState.Unchecked And chkTypesDeCalculs04.CheckState = CheckState.Unchecked And chkTypesDeCalculs10.CheckState = CheckState.Unchecked And chkTypesDeCalculs09.CheckState = CheckState.Unchecked And chkTypesDeCalculs11.CheckState = CheckState.Unchecked And chkTypesDeCalculs12.CheckState = CheckState.Unchecked And (chkTypesDeCalculs03.CheckState = CheckState.Checked Or chkTypesDeCalculs08.CheckState = CheckState.Checked) And (cboGaz02.SelectedIndex = 2 Or cboGaz01.SelectedIndex = 2 Or cboGaz00.SelectedIndex = 2) And Declarations.Mod_Obst = True Then
                            No_Obstade.Enabled = True
                            No_Obstade_AllegeOpaque.Enabled = True
                            No_Obstade_horisontaux.Enabled = True

                        Else
                            No_Obstade.Enabled = False
                            No_Obstade_AllegeOpaque.Enabled = False
                            No_Obstade_horisontaux.Enabled = False
                        End If
                        No_Obstade_Presence.Enabled = False
                    ElseIf chkStore00.CheckState = CheckState.Unchecked Then
                        chkSpectralStore.Enabled = False
                        chkSpectralStore.CheckState = CheckState.Unchecked
                        fraStore01.Visible = False
                        No_Store_CaracteristiquesduStore.Enabled = False
                        Tap_CaracteristiquesduStore.Visible = False
                        No_Obstade.Enabled = True
                        No_Obstade_AllegeOpaque.Enabled = True
                        No_Obstade_horisontaux.Enabled = True
                        No_Obstade_Presence.Enabled = True
                    End If

            End Select
        Next

        ' These run once, after both passes, on every check-state change including Indeterminate.
        ' The drawing call picks the 3D variant when nFlag_DarwCompositioonVitrage_3D is set.
        Call Outils_Calcul.Test_Allege_Obst()

        'Appel de la Fonction
        Call txtProjet_Infos()
        Call resizeFormSaisieDuStoreToile()

        If nFlag_DarwCompositioonVitrage_3D Then
            Call Draw_frmCompositionVitrage_Virtage3D()
        Else
            Call Draw_frmCompositionVitrage_Virtage()
        End If
        Call addValueStore()

    End Sub

    Private Sub cmd_Vitrage_Click(ByRef Index As Short)
        '--->Appel de frmDefinitionFeuillete
        frmDefinitionFeuillete.Show()
        frmDefinitionFeuillete.Close()
        frmDefinitionFeuillete.Show()

    End Sub

    ''' <summary>
    ''' Sets the sizes, column headers and row labels of the optical grids and the mechanics grid
    ''' from the pane count. cboNbVerre.Text must be numeric here, because CDbl throws otherwise.
    ''' </summary>
    Private Sub Titles()
        Dim iCode As Short

        ' iCode is the pane count plus one. For example, "3" gives 4, so rows 0 to 2 get
        ' TradText145 followed by 1, 2 and 3. A count of 0 gives 1 and labels no row.
        iCode = Int(CDbl(cboNbVerre.Text)) + 1

        ' The text is compared to doubles through late conversion, so "2" and "2.0" both match
        ' 2.0#. A count of 0 or a fraction keeps the previous grid size.
        If cboNbVerre.Text = 1.0# Then
            T_grdCarEne_Vitrages.Size = New Size(535, 42)
            T_grdCarLum_Vitrages.Size = New Size(380, 42)
        ElseIf cboNbVerre.Text = 2.0# Then
            T_grdCarEne_Vitrages.Size = New Size(535, 62)
            T_grdCarLum_Vitrages.Size = New Size(380, 62)
        ElseIf cboNbVerre.Text = 3.0# Then
            T_grdCarEne_Vitrages.Size = New Size(535, 84)
            T_grdCarLum_Vitrages.Size = New Size(380, 84)
        ElseIf cboNbVerre.Text = 4.0# Then
            T_grdCarEne_Vitrages.Size = New Size(535, 105)
            T_grdCarLum_Vitrages.Size = New Size(380, 105)
        End If

        ' On a scaled display, the sizes set above are replaced with scaled ones built from
        ' slightly smaller base heights. For example, 3 panes at ratioDPI 1.25 give
        ' CInt(535*1.25)=669 by CInt(80*1.25)=100. Fill lets columns stretch over the scaled
        ' width, and the auto-scroll and auto-size settings let panels grow instead of clipping.
        If ratioDPI <> 1 Then

            TabControlPanel8.AutoScroll = True
            fraProjet01.Anchor = AnchorStyles.Left Or AnchorStyles.Top

            fraProjet00.AutoSize = True
            fraProjet01.AutoSize = True
            TabControlPanel_imformations.AutoScroll = True

            T_grdCarEne_Vitrages.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            T_grdCarLum_Vitrages.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            fraObstacle02.Dock = DockStyle.None
            fraObstacle02.AutoSize = True
            fraObstacle03.Dock = DockStyle.None
            fraObstacle03.AutoSize = True


            If cboNbVerre.Text = 1.0# Then
                T_grdCarEne_Vitrages.Size = New Size(CInt(535 * ratioDPI), CInt(42 * ratioDPI))
                T_grdCarLum_Vitrages.Size = New Size(CInt(380 * ratioDPI), CInt(42 * ratioDPI))
            ElseIf cboNbVerre.Text = 2.0# Then
                T_grdCarEne_Vitrages.Size = New Size(CInt(535 * ratioDPI), CInt(60 * ratioDPI))
                T_grdCarLum_Vitrages.Size = New Size(CInt(380 * ratioDPI), CInt(60 * ratioDPI))
            ElseIf cboNbVerre.Text = 3.0# Then
                T_grdCarEne_Vitrages.Size = New Size(CInt(535 * ratioDPI), CInt(80 * ratioDPI))
                T_grdCarLum_Vitrages.Size = New Size(CInt(380 * ratioDPI), CInt(80 * ratioDPI))
            ElseIf cboNbVerre.Text = 4.0# Then
                T_grdCarEne_Vitrages.Size = New Size(CInt(535 * ratioDPI), CInt(99 * ratioDPI))
                T_grdCarLum_Vitrages.Size = New Size(CInt(380 * ratioDPI), CInt(99 * ratioDPI))
            End If
        End If

        T_grdCarEne_Vitrages.Columns(0).HeaderText = ""
        T_grdCarEne_Vitrages.Columns(1).HeaderText = "Te %"
        T_grdCarEne_Vitrages.Columns(2).HeaderText = "Re1 %"
        T_grdCarEne_Vitrages.Columns(3).HeaderText = "Abe1 %"
        T_grdCarEne_Vitrages.Columns(4).HeaderText = "Emn1 %"
        T_grdCarEne_Vitrages.Columns(5).HeaderText = "Re2 %"
        T_grdCarEne_Vitrages.Columns(6).HeaderText = "Abe2 %"
        T_grdCarEne_Vitrages.Columns(7).HeaderText = "Emn2 %"

        T_grdCarLum_Vitrages.Columns(0).HeaderText = "Tl %"
        T_grdCarLum_Vitrages.Columns(1).HeaderText = "Rl1 %"
        T_grdCarLum_Vitrages.Columns(2).HeaderText = "Abl1 %"
        T_grdCarLum_Vitrages.Columns(3).HeaderText = "Rl2 %"
        T_grdCarLum_Vitrages.Columns(4).HeaderText = "Abl2 %"

        ' Writing Rows(1) to Rows(3) needs the grid to hold that many rows; Nb_Verre sets RowCount
        ' to 4.
        Select Case iCode

            Case 5
                T_grdCarEne_Vitrages.Rows(0).Cells(0).Value = TradText145 & "1"
                T_grdCarEne_Vitrages.Rows(1).Cells(0).Value = TradText145 & "2"
                T_grdCarEne_Vitrages.Rows(2).Cells(0).Value = TradText145 & "3"
                T_grdCarEne_Vitrages.Rows(3).Cells(0).Value = TradText145 & "4"

            Case 4
                T_grdCarEne_Vitrages.Rows(0).Cells(0).Value = TradText145 & "1"
                T_grdCarEne_Vitrages.Rows(1).Cells(0).Value = TradText145 & "2"
                T_grdCarEne_Vitrages.Rows(2).Cells(0).Value = TradText145 & "3"

            Case 3
                T_grdCarEne_Vitrages.Rows(0).Cells(0).Value = TradText145 & "1"
                T_grdCarEne_Vitrages.Rows(1).Cells(0).Value = TradText145 & "2"

            Case 2
                T_grdCarEne_Vitrages.Rows(0).Cells(0).Value = TradText145 & "1"

        End Select


        T_grdCarEnerg_Store.Columns(0).HeaderText = "Te %"
        T_grdCarEnerg_Store.Columns(1).HeaderText = "Re1 %"
        T_grdCarEnerg_Store.Columns(2).HeaderText = "Abe1 %"
        T_grdCarEnerg_Store.Columns(3).HeaderText = "Emn1 %"
        T_grdCarEnerg_Store.Columns(4).HeaderText = "Re2 %"
        T_grdCarEnerg_Store.Columns(5).HeaderText = "Abe2 %"
        T_grdCarEnerg_Store.Columns(6).HeaderText = "Emn2 %"

        T_grdCarLum_Store.Columns(0).HeaderText = "Tl %"
        T_grdCarLum_Store.Columns(1).HeaderText = "Rl1 %"
        T_grdCarLum_Store.Columns(2).HeaderText = "Abl1 %"
        T_grdCarLum_Store.Columns(3).HeaderText = "Rl2 %"
        T_grdCarLum_Store.Columns(4).HeaderText = "Abl2 %"


        T_grdCarEnergVenitVert.Columns(0).HeaderText = "Te %"
        T_grdCarEnergVenitVert.Columns(1).HeaderText = "Re1 %"
        T_grdCarEnergVenitVert.Columns(2).HeaderText = "Abe1 %"
        T_grdCarEnergVenitVert.Columns(3).HeaderText = "Emn1 %"
        T_grdCarEnergVenitVert.Columns(4).HeaderText = "Re2 %"
        T_grdCarEnergVenitVert.Columns(5).HeaderText = "Abe2 %"
        T_grdCarEnergVenitVert.Columns(6).HeaderText = "Emn2 %"

        T_grdCarLumiVenitVert.Columns(0).HeaderText = "Tl %"
        T_grdCarLumiVenitVert.Columns(1).HeaderText = "Rl1 %"
        T_grdCarLumiVenitVert.Columns(2).HeaderText = "Abl1 %"
        T_grdCarLumiVenitVert.Columns(3).HeaderText = "Rel2 %"
        T_grdCarLumiVenitVert.Columns(4).HeaderText = "Abl2 %"

        ' The row count is fixed at three. The ten header assignments below need at least ten
        ' columns, or Columns(n) throws.
        T_grdMecanique00.RowCount = 3


        T_grdMecanique00.Columns(0).HeaderText = "Ce"
        T_grdMecanique00.Columns(1).HeaderText = "Ci"
        T_grdMecanique00.Columns(2).HeaderText = "Ce-Ci"
        T_grdMecanique00.Columns(3).HeaderText = "Ce"
        T_grdMecanique00.Columns(4).HeaderText = "Ci"
        T_grdMecanique00.Columns(5).HeaderText = "Ce-Ci"
        T_grdMecanique00.Columns(6).HeaderText = "ELS"
        T_grdMecanique00.Columns(7).HeaderText = "ELU"
        T_grdMecanique00.Columns(8).HeaderText = "ELS"
        T_grdMecanique00.Columns(9).HeaderText = "ELU"

        ' Same scaled-display handling as above, applied to the store, vertical and mechanics
        ' grids.
        If ratioDPI <> 1 Then
            TabControlPanel_CaractéristiquesduStore.AutoScroll = True


            T_grdCarEnerg_Store.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            T_grdCarLum_Store.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            T_grdCarEnergVenitVert.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            T_grdCarLumiVenitVert.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            T_grdMecanique00.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            '---> 26/11/0010
            fraMecanique00.AutoScroll = True


        End If

    End Sub

    Private Sub CenterCells()
        'Code non specifiés
    End Sub

    Private Sub SizeCells()

        'Code non specifiés

    End Sub

    ''' <summary>
    ''' Hides the energy grid rows beyond the pane count. Row 0 is never hidden, and the luminous
    ''' grid only gets its row count, not its visibility. Int truncates, so "2.5" behaves as 2.
    ''' </summary>
    Private Sub Nb_Verre()

        Dim NombreVitrage As Short
        NombreVitrage = Int(CDbl(cboNbVerre.Text))

        ' Forcing four rows on both grids makes indexes 0 to 3 valid here and in Titles, whatever
        ' the pane count.
        T_grdCarEne_Vitrages.RowCount = 4
        T_grdCarLum_Vitrages.RowCount = 4

        ' A count of 0 matches no branch, so row visibility stays as it was. Row 3 is shown
        ' only for four panes and hidden otherwise.
        If NombreVitrage = 1 Then
            T_grdCarEne_Vitrages.Rows(3).Visible = False
            T_grdCarEne_Vitrages.Rows(2).Visible = False
            T_grdCarEne_Vitrages.Rows(1).Visible = False
        ElseIf NombreVitrage = 2 Then
            T_grdCarEne_Vitrages.Rows(3).Visible = False
            T_grdCarEne_Vitrages.Rows(2).Visible = False
            T_grdCarEne_Vitrages.Rows(1).Visible = True
        ElseIf NombreVitrage = 3 Then
            T_grdCarEne_Vitrages.Rows(3).Visible = False
            T_grdCarEne_Vitrages.Rows(2).Visible = True
            T_grdCarEne_Vitrages.Rows(1).Visible = True
        ElseIf NombreVitrage = 4 Then
            T_grdCarEne_Vitrages.Rows(3).Visible = True
            T_grdCarEne_Vitrages.Rows(2).Visible = True
            T_grdCarEne_Vitrages.Rows(1).Visible = True
        End If


    End Sub

    Private Sub cboNbVerre_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cboNbVerre.TextChanged
        ' Every text change clears flagGaz00 to flagGaz02 before any check.
        flagGaz02 = False
        flagGaz01 = False
        flagGaz00 = False


        If cboNbVerre.Text = "" Or IsNumeric(cboNbVerre.Text) = False Then
            ' Setting Text here raises TextChanged again. The nested run sees the valid "2" and is
            ' fully handled before the message box appears.
            cboNbVerre.Text = 2
            MessageBox.Show(TradText007)
            cboNbVerre.Focus()

        Else

            If IsNumeric(cboNbVerre.Text) Then
                ' 0 is accepted. Values such as "7" or "-1" are replaced by 2 through the same
                ' nested event.
                If cboNbVerre.Text > 4 Or cboNbVerre.Text < 0 Then
                    MessageBox.Show(TradText007)
                    cboNbVerre.Text = 2
                    cboNbVerre.Focus()
                Else
                    cboNbVerre.Text = cboNbVerre.Text
                End If

                ' The comparisons convert the text to a number. A fraction such as "2.5" passes
                ' the range test above but matches none of 2, 3 or 4 here, so the button is
                ' hidden.
                If cboNbVerre.Text = 2 Or cboNbVerre.Text = 3 Or cboNbVerre.Text = 4 Then
                    btnAttention.Visible = True
                Else
                    btnAttention.Visible = False
                End If


                If chkTypesDeCalculs13.CheckState = CheckState.Unchecked Then


                    If cboNbVerre.Text = 3 Or cboNbVerre.Text = 4 Then

                        If Langage = "Français" Then
                            lblVitrage20.Visible = True
                            ' Placed at the left edge, 25 pixels below lblEpaisseurTotal.
                            lblVitrage20.Location = New Point(0, lblEpaisseurTotal.Location.Y + 25)
                        Else
                            lblVitrage20.Visible = False
                        End If
                    Else
                        lblVitrage20.Visible = False
                    End If
                Else
                    lblVitrage20.Visible = False
                End If
            End If

        End If


    End Sub
End Class
