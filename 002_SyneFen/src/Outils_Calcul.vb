''' <summary>
''' Computes the combined solar and light properties of a venetian blind from its slat properties,
''' and decides which obstacle-related items on the main form are enabled. Calc_Carac_Store_Venitien
''' reads shared slat variables given in percent and picks a formula set by slat position. It
''' derives absorption as one minus transmission minus reflection, converts the results back to
''' percent and writes them into the blind's energy and light grids on FrmPrincipale. Each call
''' expects the slat variables in percent and leaves them as fractions. Test_Allege_Obst reads
''' checkboxes, gas combo boxes and Mod_Obst, and sets the obstacle items' Enabled state from them.
''' </summary>
Module Outils_Calcul
    Sub Calc_Carac_Store_Venitien()
        ' When the blind combo shows TradText180, nothing is computed and both grids keep their
        ' previous values.
        If Not FrmPrincipale.cboStore02.Text = TradText180 Then
            'Store Vénitien
            Te_Lame_Store_venitien = Te_Lame_Store_venitien / 100#
            ' Together with Te just above, the four slat values are turned from percent into
            ' fractions in place, e.g. 40 becomes 0.4; the formulas below expect fractions.
            Re1_Lame_Store_venitien = Re1_Lame_Store_venitien / 100#
            Tl_Lame_Store_venitien = Tl_Lame_Store_venitien / 100#
            Rl1_Lame_Store_venitien = Rl1_Lame_Store_venitien / 100#
            ' Position_lame is compared with translated strings; if it matches no case, the blind
            ' values keep whatever they held before.
            Select Case Position_lame
                Case TradText109
                    Te_Store_venitien = Te_Lame_Store_venitien
                    Re1_Store_venitien = Re1_Lame_Store_venitien
                    Tl_Store_venitien = Tl_Lame_Store_venitien
                    Rl1_Store_venitien = Rl1_Lame_Store_venitien
                Case TradText110
                    ' The light formulas reuse the solar coefficients with Tl and Rl1 in place of
                    ' Te and Re1. Example: Re1 = 0.5 and Te = 0.1 give Te = 0.0725 + 0.08 = 0.1525
                    ' and Re1 = 0.3725 + 0.01875 = 0.39125.
                    Te_Store_venitien = (0.145 * Re1_Lame_Store_venitien) + (0.8 * Te_Lame_Store_venitien)
                    Re1_Store_venitien = (0.745 * Re1_Lame_Store_venitien) + (0.375 * Te_Lame_Store_venitien * Re1_Lame_Store_venitien)
                    Tl_Store_venitien = (0.145 * Rl1_Lame_Store_venitien) + (0.8 * Tl_Lame_Store_venitien)
                    Rl1_Store_venitien = (0.745 * Rl1_Lame_Store_venitien) + (0.375 * Tl_Lame_Store_venitien * Rl1_Lame_Store_venitien)
                Case TradText111
                    ' Example: Re1 = 0.5 and Te = 0.1 give Te = 0.1 + 0.5 × 0.1 × 1.25 = 0.1625.
                    Te_Store_venitien = (0.2 * Re1_Lame_Store_venitien) + (0.5 * Te_Lame_Store_venitien * (1 + 0.5 * Re1_Lame_Store_venitien))
                    Re1_Store_venitien = (0.74 * Re1_Lame_Store_venitien) + (0.2 * Te_Lame_Store_venitien * (1 + 1.875 * Re1_Lame_Store_venitien))
                    Tl_Store_venitien = (0.2 * Rl1_Lame_Store_venitien) + (0.5 * Tl_Lame_Store_venitien * (1 + 0.5 * Rl1_Lame_Store_venitien))
                    Rl1_Store_venitien = (0.74 * Rl1_Lame_Store_venitien) + (0.2 * Tl_Lame_Store_venitien * (1 + 1.875 * Rl1_Lame_Store_venitien))
                Case TradText112
                    ' The 0.05 constant keeps transmission at 0.05 even when the slat transmits
                    ' and reflects nothing.
                    Te_Store_venitien = (0.285 * Re1_Lame_Store_venitien) + 0.05 + (0.45 * Te_Lame_Store_venitien * (1 + 0.625 * Re1_Lame_Store_venitien))
                    Re1_Store_venitien = (0.44 * Re1_Lame_Store_venitien) + (0.3 * Te_Lame_Store_venitien * (1 + 1.25 * Re1_Lame_Store_venitien))
                    Tl_Store_venitien = (0.285 * Rl1_Lame_Store_venitien) + 0.05 + (0.45 * Tl_Lame_Store_venitien * (1 + 0.625 * Rl1_Lame_Store_venitien))
                    Rl1_Store_venitien = (0.44 * Rl1_Lame_Store_venitien) + (0.3 * Tl_Lame_Store_venitien * (1 + 1.25 * Rl1_Lame_Store_venitien))
                Case TradText113
                    ' Quadratic in slat reflectance; with both slat values at zero this gives Te =
                    ' 0.06 and Re1 = 0.
                    Te_Store_venitien = (0.16 * Re1_Lame_Store_venitien ^ 2) + (0.156 * Re1_Lame_Store_venitien) + 0.06 + (0.2 * Te_Lame_Store_venitien * (1 + 0.25 * Re1_Lame_Store_venitien))
                    Re1_Store_venitien = (0.14 * Re1_Lame_Store_venitien ^ 2) + (0.346 * Re1_Lame_Store_venitien) + (0.4 * Te_Lame_Store_venitien * (1 + 0.938 * Re1_Lame_Store_venitien))
                    Tl_Store_venitien = (0.16 * Rl1_Lame_Store_venitien ^ 2) + (0.156 * Rl1_Lame_Store_venitien) + 0.06 + (0.2 * Tl_Lame_Store_venitien * (1 + 0.25 * Rl1_Lame_Store_venitien))
                    Rl1_Store_venitien = (0.14 * Rl1_Lame_Store_venitien ^ 2) + (0.346 * Rl1_Lame_Store_venitien) + (0.4 * Tl_Lame_Store_venitien * (1 + 0.938 * Rl1_Lame_Store_venitien))
            End Select
            Te_Store_venitien = Te_Store_venitien
            Re1_Store_venitien = Re1_Store_venitien
            ' Absorption comes from the energy balance; with the example values above, 1 − 0.1525
            ' − 0.39125 = 0.45625.
            Abe1_Store_venitien = 1 - Te_Store_venitien - Re1_Store_venitien
            ' Emissivities pass through from the slat values unchanged.
            Emn1_Store_venitien = Emn1_Lame_Store_venitien
            ' Side 2 reuses side 1 reflectance, so both faces get the same reflectance and
            ' absorption.
            Re2_Store_venitien = Re1_Store_venitien
            Abe2_Store_venitien = 1 - Te_Store_venitien - Re1_Store_venitien
            Emn2_Store_venitien = Emn2_Lame_Store_venitien
            Tl_Store_venitien = Tl_Store_venitien
            Rl1_Store_venitien = Rl1_Store_venitien
            Abl1_Store_venitien = 1 - Tl_Store_venitien - Rl1_Store_venitien
            Rl2_Store_venitien = Rl1_Store_venitien
            Abl2_Store_venitien = 1 - Tl_Store_venitien - Rl1_Store_venitien
            'Passage en Pourcentage
            Te_Store_venitien = Te_Store_venitien * 100#
            ' The emissivities are reassigned from the slat values without scaling, so they keep
            ' the unit the slat emissivities were given in.
            Re1_Store_venitien = Re1_Store_venitien * 100#
            Abe1_Store_venitien = Abe1_Store_venitien * 100#
            Emn1_Store_venitien = Emn1_Lame_Store_venitien
            Re2_Store_venitien = Re2_Store_venitien * 100#
            Abe2_Store_venitien = Abe2_Store_venitien * 100#
            Emn2_Store_venitien = Emn2_Lame_Store_venitien
            Tl_Store_venitien = Tl_Store_venitien * 100#
            Rl1_Store_venitien = Rl1_Store_venitien * 100#
            Abl1_Store_venitien = Abl1_Store_venitien * 100#
            Rl2_Store_venitien = Rl2_Store_venitien * 100#
            Abl2_Store_venitien = Abl2_Store_venitien * 100#
            'Ecriture dans les Grid
            FrmPrincipale.T_grdCarEnerg_Store.Rows.Item(0).Cells(0).Value = Format(Te_Store_venitien, "###0")
            FrmPrincipale.T_grdCarEnerg_Store.Rows.Item(0).Cells(1).Value = Format(Re1_Store_venitien, "###0")
            FrmPrincipale.T_grdCarEnerg_Store.Rows.Item(0).Cells(2).Value = Format(Abe1_Store_venitien, "###0")
            FrmPrincipale.T_grdCarEnerg_Store.Rows.Item(0).Cells(3).Value = Format(Emn1_Store_venitien, "###0")
            FrmPrincipale.T_grdCarEnerg_Store.Rows.Item(0).Cells(4).Value = Format(Re2_Store_venitien, "###0")
            FrmPrincipale.T_grdCarEnerg_Store.Rows.Item(0).Cells(5).Value = Format(Abe2_Store_venitien, "###0")
            FrmPrincipale.T_grdCarEnerg_Store.Rows.Item(0).Cells(6).Value = Format(Emn2_Store_venitien, "###0")
            ' The light grid has no emissivity columns: T, R1, A1, R2, A2.
            FrmPrincipale.T_grdCarLum_Store.Rows.Item(0).Cells(0).Value = Format(Tl_Store_venitien, "###0")
            FrmPrincipale.T_grdCarLum_Store.Rows.Item(0).Cells(1).Value = Format(Rl1_Store_venitien, "###0")
            FrmPrincipale.T_grdCarLum_Store.Rows.Item(0).Cells(2).Value = Format(Abl1_Store_venitien, "###0")
            FrmPrincipale.T_grdCarLum_Store.Rows.Item(0).Cells(3).Value = Format(Rl2_Store_venitien, "###0")
            FrmPrincipale.T_grdCarLum_Store.Rows.Item(0).Cells(4).Value = Format(Abl2_Store_venitien, "###0")
            'Fin de la routine si calcul store
        End If
    End Sub
    ''' <summary>
    ''' Any one of five flags being true disables the four No_Obstade items and unchecks the
    ''' presence checkbox.
    ''' </summary>
    Sub Test_Allege_Obst()
        Dim test, test01, test02, test03, test04 As Boolean
        test = False
        test01 = False
        test02 = False
        test03 = False
        test04 = False
        ' test is true when calculation type 02, 07 or 04 is checked.
        If FrmPrincipale.chkTypesDeCalculs02.CheckState = CheckState.Checked Or FrmPrincipale.chkTypesDeCalculs07.CheckState = CheckState.Checked Or FrmPrincipale.chkTypesDeCalculs04.CheckState = CheckState.Checked Then
            test = True
        Else
            test = False
        End If
        ' test01 is true when calculation type 09, 10 or 11 is checked.
        If FrmPrincipale.chkTypesDeCalculs09.CheckState = CheckState.Checked Or FrmPrincipale.chkTypesDeCalculs10.CheckState = CheckState.Checked Or FrmPrincipale.chkTypesDeCalculs11.CheckState = CheckState.Checked Then
            test01 = True
        Else
            test01 = False
        End If
        ' test02 is true when a gas combo is at index 2, unless one special case holds: every
        ' listed calculation type unchecked except 03 or 08, blind checked and Mod_Obst true.
        If FrmPrincipale.cboGaz02.SelectedIndex = 2 Or FrmPrincipale.cboGaz01.SelectedIndex = 2 Or FrmPrincipale.cboGaz00.SelectedIndex = 2 Then
            If FrmPrincipale.chkTypesDeCalculs00.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs01.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs05.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs02.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs07.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs04.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs10.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs09.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs11.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs12.CheckState = CheckState.Unchecked And (FrmPrincipale.chkTypesDeCalculs03.CheckState = CheckState.Checked Or FrmPrincipale.chkTypesDeCalculs08.CheckState = CheckState.Checked) And FrmPrincipale.chkStore00.CheckState = CheckState.Checked And Mod_Obst = True Then
                test02 = False
            Else
                test02 = True
            End If
        Else
            test02 = False
        End If
        ' test03 is true when the blind is checked, unless the same special case holds.
        If FrmPrincipale.chkStore00.CheckState = CheckState.Checked Then
            If FrmPrincipale.chkTypesDeCalculs00.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs01.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs05.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs02.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs07.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs04.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs10.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs09.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs11.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs12.CheckState = CheckState.Unchecked And (FrmPrincipale.chkTypesDeCalculs03.CheckState = CheckState.Checked Or FrmPrincipale.chkTypesDeCalculs08.CheckState = CheckState.Checked) And (FrmPrincipale.cboGaz02.SelectedIndex = 2 Or FrmPrincipale.cboGaz01.SelectedIndex = 2 Or FrmPrincipale.cboGaz00.SelectedIndex = 2) And Mod_Obst = True Then
                test03 = False
            Else
                test03 = True
            End If
        Else
            test03 = False
        End If
        ' test04 follows chkDisposition04 alone.
        If FrmPrincipale.chkDisposition04.CheckState = CheckState.Checked Then
            test04 = True
        Else
            test04 = False
        End If
        ' Or evaluates every flag; with none true, all four items are enabled again.
        If test = True Or test01 = True Or test02 = True Or test03 = True Or test04 = True Then
            FrmPrincipale.ChkPresence_Obst.CheckState = CheckState.Unchecked
            'Annulation No_Obstade
            FrmPrincipale.No_Obstade.Enabled = False
            FrmPrincipale.No_Obstade_AllegeOpaque.Enabled = False
            FrmPrincipale.No_Obstade_horisontaux.Enabled = False
            FrmPrincipale.No_Obstade_Presence.Enabled = False
        Else
            FrmPrincipale.No_Obstade.Enabled = True
            FrmPrincipale.No_Obstade_AllegeOpaque.Enabled = True
            FrmPrincipale.No_Obstade_horisontaux.Enabled = True
            FrmPrincipale.No_Obstade_Presence.Enabled = True
        End If
        ' Example: gas at index 2, blind checked, only type 03 checked and Mod_Obst true leave
        ' every flag false. The items are enabled above, then the presence item is disabled here.
        ' Mod_Obst is not tested here.
        If (FrmPrincipale.cboGaz02.SelectedIndex = 2 Or FrmPrincipale.cboGaz01.SelectedIndex = 2 Or FrmPrincipale.cboGaz00.SelectedIndex = 2) And FrmPrincipale.chkStore00.CheckState = CheckState.Checked Then
            If FrmPrincipale.chkTypesDeCalculs00.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs01.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs05.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs02.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs07.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs04.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs10.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs09.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs11.CheckState = CheckState.Unchecked And FrmPrincipale.chkTypesDeCalculs12.CheckState = CheckState.Unchecked And (FrmPrincipale.chkTypesDeCalculs03.CheckState = CheckState.Checked Or FrmPrincipale.chkTypesDeCalculs08.CheckState = CheckState.Checked) Then
                FrmPrincipale.No_Obstade_Presence.Enabled = False
            End If
        End If
    End Sub
End Module
