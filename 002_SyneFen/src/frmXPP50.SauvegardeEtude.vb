' Saves the state of the glazed-wall form to a settings file so that a study can be reopened with
' the same inputs. It writes everything through WriteIniFile, in key/value pairs. Most values go
' under the "frmXPP50" section, keyed by control name and property. Grid contents become keys of
' the form "grid.set_TextMatrix" followed by a 1-based row and a column number. How many glazing
' rows are saved depends on the selected glass count. A second section, "VitVEntil", is written
' only when one of the three gas selectors is at index 2; it stores the ventilation flags and the
' array entries for one chosen slot.
Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the current control values, module-level fields and grid cells and writes them all to
    ''' Filename. It returns nothing, and neither aForm nor VuePatienterVisible is read. Each write
    ''' depends only on the current form state and not on earlier writes, so the calls can be
    ''' reordered, except that ii must be computed before the "VitVEntil" array writes.
    ''' </summary>
    Private Sub SaveAllName_XPP50(ByVal aForm As System.Windows.Forms.Form, ByVal Filename As String, ByVal VuePatienterVisible As Boolean)

        ' Holds the escaped copy of the multi-line information text before it is written.
        Dim s As String
        Dim i As Integer
        ' ii is the array slot used for the "VitVEntil" writes. It keeps its default of 0 until
        ' the gas loop sets it.
        Dim ii As Short
        Dim j As Integer
        Dim k As Integer
        Dim l As Short
        Dim m As Integer
        Dim n As Integer
        Dim p As Integer

        'Cette procédure sauvegarde les valeurs du formulaire actif afin de le réafficher dans les mêmes conditions
        Call WriteIniFile(Filename, "frmXPP50", "Version", "VD5.0")

        ' The language name is stored as is, and a matching culture code is added next. Any value
        ' other than the four handled names stores no "Culture" key at all.
        Call WriteIniFile(Filename, "frmXPP50", "Langage", Langage)
        If Langage = "Espagnol" Then
            Call WriteIniFile(Filename, "frmXPP50", "Culture", "es-ES")
        ElseIf Langage = "Français" Then
            Call WriteIniFile(Filename, "frmXPP50", "Culture", "fr-FR")
        ElseIf Langage = "Anglais" Then
            Call WriteIniFile(Filename, "frmXPP50", "Culture", "en-US")
        ElseIf Langage = "Allemand" Then
            Call WriteIniFile(Filename, "frmXPP50", "Culture", "de-DE")
        End If
        ' The text is copied into s so that the control itself is not changed by the escaping
        ' below.
        s = txtInformations02.Text
        ' Each line feed becomes the two characters backslash and n, so the multi-line text stays
        ' on a single key line in the file. Carriage returns are not touched. For example, "A" +
        ' CrLf + "B" is written as "A", then CR, then \n, then "B".
        s = s.Replace(vbLf, "\n")
        ' txtInformations00 is written without the line-feed escaping applied to
        ' txtInformations02.
        Call WriteIniFile(Filename, "frmXPP50", "txtInformations00.Text", txtInformations00.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txtInformations02.Text", s)
        ' Combo boxes are saved by SelectedIndex, so restoring them depends on the item lists
        ' keeping the same order. An empty selection is saved as -1.
        Call WriteIniFile(Filename, "frmXPP50", "cbo_ParoiVitree_TypeDeParoiVitree.SelectedIndex", cbo_ParoiVitree_TypeDeParoiVitree.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "chk_ParoiVitree_AvecPartieOpaque.Checked", chk_ParoiVitree_AvecPartieOpaque.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "chk_ParoiVitree_ExistenceDunStore.Checked", chk_ParoiVitree_ExistenceDunStore.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "chk_ParoiVitree_AvecCoffreVoletRoulant.Checked", chk_ParoiVitree_AvecCoffreVoletRoulant.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "rbn_ParoiVitree_Verticale.Checked", rbn_ParoiVitree_Verticale.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "rbn_ParoiVitree_Inclinee.Checked", rbn_ParoiVitree_Inclinee.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ParoiVitree_Inclinee.Text", txt_ParoiVitree_Inclinee.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ParoiVitree_Hauteur.Text", txt_ParoiVitree_Hauteur.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ParoiVitree_Largeur.Text", txt_ParoiVitree_Largeur.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ParoiVitree_SurfaceDeVitrage.Text", txt_ParoiVitree_SurfaceDeVitrage.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ParoiVitree_SurfaceOpaque.Text", txt_ParoiVitree_SurfaceOpaque.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ParoiVitree_SurfaceMenuiserie.Text", txt_ParoiVitree_SurfaceMenuiserie.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ParoiVitree_SurfaceCoffre.Text", txt_ParoiVitree_SurfaceCoffre.Text)

        ' The frame (Cadre) inputs follow. Both absorption check boxes and the flat-rate combo are
        ' saved, so whichever mode was active can be restored.
        Call WriteIniFile(Filename, "frmXPP50", "txt_Cadre_SurfaceAfDuCadre.Text", txt_Cadre_SurfaceAfDuCadre.Text)
        Call WriteIniFile(Filename, "frmXPP50", "cbo_Cadre_TypeSaisie.SelectedIndex", cbo_Cadre_TypeSaisie.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "cbo_Cadre_Materiaux.SelectedIndex", cbo_Cadre_Materiaux.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "txt_Cadre_UfmoyenCadre.Text", txt_Cadre_UfmoyenCadre.Text)
        Call WriteIniFile(Filename, "frmXPP50", "cbo_Cadre_Intercalaire.SelectedIndex", cbo_Cadre_Intercalaire.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "cbo_Cadre_Liaison.SelectedIndex", cbo_Cadre_Liaison.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "cbo_Cadre_TypeAir.SelectedIndex", cbo_Cadre_TypeAir.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "txt_Cadre_Psi.Text", txt_Cadre_Psi.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_Cadre_AbsorptionConnue.Text", txt_Cadre_AbsorptionConnue.Text)
        Call WriteIniFile(Filename, "frmXPP50", "chk_Cadre_AbsorptionConnue.Checked", chk_Cadre_AbsorptionConnue.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "chk_Cadre_AbsorptionForfaitaire.Checked", chk_Cadre_AbsorptionForfaitaire.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "cbo_Cadre_AbsorptionForfaitaire.SelectedIndex", cbo_Cadre_AbsorptionForfaitaire.SelectedIndex)

        ' The glass count index saved here also sets how many grid rows the loops below write.
        Call WriteIniFile(Filename, "frmXPP50", "cbo_Vitrage_NombreDeVerres.SelectedIndex", cbo_Vitrage_NombreDeVerres.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "txt_Vitrage_SurfaceDeVitrage.Text", txt_Vitrage_SurfaceDeVitrage.Text)
        ' The manufacturer combos are saved by their Text rather than by index, so free text typed
        ' into them is kept too.
        Call WriteIniFile(Filename, "frmXPP50", "cboFabricant03.Text", cboFabricant03.Text)
        Call WriteIniFile(Filename, "frmXPP50", "cboFabricant02.Text", cboFabricant02.Text)
        Call WriteIniFile(Filename, "frmXPP50", "cboFabricant01.Text", cboFabricant01.Text)
        Call WriteIniFile(Filename, "frmXPP50", "cboFabricant00.Text", cboFabricant00.Text)
        ' Each gas combo is saved twice, by index and by text, under separate keys.
        Call WriteIniFile(Filename, "frmXPP50", "cboGaz00.SelectedIndex", cboGaz00.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "cboGaz01.SelectedIndex", cboGaz01.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "cboGaz02.SelectedIndex", cboGaz02.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "cboGaz02.Text", cboGaz02.Text)
        Call WriteIniFile(Filename, "frmXPP50", "cboGaz01.Text", cboGaz01.Text)
        Call WriteIniFile(Filename, "frmXPP50", "cboGaz00.Text", cboGaz00.Text)
        ' These labels show derived values, such as designations, area percentages and
        ' thicknesses. Their displayed text is saved so it can be shown again as it was.
        Call WriteIniFile(Filename, "frmXPP50", "lblDesignation03.Text", lblDesignation03.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblDesignation02.Text", lblDesignation02.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblDesignation01.Text", lblDesignation01.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblDesignation00.Text", lblDesignation00.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblPourcentageDAire02.Text", lblPourcentageDAire02.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblPourcentageDAire01.Text", lblPourcentageDAire01.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblPourcentageDAire00.Text", lblPourcentageDAire00.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblEpaisseurDeVerre03.Text", lblEpaisseurDeVerre03.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblEpaisseurDeVerre02.Text", lblEpaisseurDeVerre02.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblEpaisseurDeVerre01.Text", lblEpaisseurDeVerre01.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblEpaisseurDeVerre00.Text", lblEpaisseurDeVerre00.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblEpaisseurTotal.Text", lblEpaisseurTotal.Text)
        Call WriteIniFile(Filename, "frmXPP50", "cboEpaisseurDeLame00.Text", cboEpaisseurDeLame00.Text)
        Call WriteIniFile(Filename, "frmXPP50", "cboEpaisseurDeLame01.Text", cboEpaisseurDeLame01.Text)
        Call WriteIniFile(Filename, "frmXPP50", "cboEpaisseurDeLame02.Text", cboEpaisseurDeLame02.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txtComposition03.Text", txtComposition03.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txtComposition02.Text", txtComposition02.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txtComposition01.Text", txtComposition01.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txtComposition00.Text", txtComposition00.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblTypeRech03.Text", lblTypeRech03.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblTypeRech02.Text", lblTypeRech02.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblTypeRech01.Text", lblTypeRech01.Text)
        Call WriteIniFile(Filename, "frmXPP50", "lblTypeRech00.Text", lblTypeRech00.Text)
        ' These two vitrage results are saved as their displayed text.
        Call WriteIniFile(Filename, "frmXPP50", "txt_Vitrage_GrandeLgSomme.Text", txt_Vitrage_GrandeLgSomme.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_Vitrage_CoefficientUgMoyen.Text", txt_Vitrage_CoefficientUgMoyen.Text)

        ' Rows 0 through cbo_Vitrage_NombreDeVerres.SelectedIndex are written, which is
        ' SelectedIndex + 1 rows. For example, index 2 gives 3 rows × 7 columns = 21 keys, from
        ' "_1_1" to "_3_7". If nothing is selected (-1), no rows are written.
        For i = 0 To cbo_Vitrage_NombreDeVerres.SelectedIndex
            For j = 1 To 7
                ' The row number in the key is 1-based, while the column number is the raw cell
                ' index from 1 to 7, so column 0 is never saved. The grid must hold at least
                ' SelectedIndex + 1 rows and 8 columns, or the indexers fail.
                Call WriteIniFile(Filename, "frmXPP50", "grdCarEne_Vitrages.set_TextMatrix" & (i + 1).ToString & "_" & j.ToString, T_grdCarEne_Vitrages.Rows(i).Cells(j).Value)
            Next j
        Next i
        ' The same row count as the energy grid is used here, but with columns 0 through 4.
        For k = 0 To cbo_Vitrage_NombreDeVerres.SelectedIndex
            For m = 0 To 4
                ' Unlike the energy grid, column 0 is included here. With index 1 this gives 2
                ' rows × 5 = 10 keys, from "_1_0" to "_2_4".
                Call WriteIniFile(Filename, "frmXPP50", "grdCarLum_Vitrages.set_TextMatrix" & (k + 1).ToString & "_" & m.ToString, T_grdCarLum_Vitrages.Rows(k).Cells(m).Value)
            Next m
        Next k

        ' There are three gas values (Argon, Krypton, Xenon) for each of the slots 00, 01 and 02,
        ' matching cboGaz00 to cboGaz02. They are taken from form fields, not from controls.
        Call WriteIniFile(Filename, "frmXPP50", "val00_Argon", val00_Argon)
        Call WriteIniFile(Filename, "frmXPP50", "val00_Krypton", val00_Krypton)
        Call WriteIniFile(Filename, "frmXPP50", "val00_Xenon", val00_Xenon)

        Call WriteIniFile(Filename, "frmXPP50", "val01_Argon", val01_Argon)
        Call WriteIniFile(Filename, "frmXPP50", "val01_Krypton", val01_Krypton)
        Call WriteIniFile(Filename, "frmXPP50", "val01_Xenon", val01_Xenon)

        Call WriteIniFile(Filename, "frmXPP50", "val02_Argon", val02_Argon)
        Call WriteIniFile(Filename, "frmXPP50", "val02_Krypton", val02_Krypton)
        Call WriteIniFile(Filename, "frmXPP50", "val02_Xenon", val02_Xenon)

        ' The opaque-wall inputs follow. Both Up mode check boxes are saved alongside the entered
        ' Up value.
        Call WriteIniFile(Filename, "frmXPP50", "txt_ParoiOpaque_SurfaceOpaque.Text", txt_ParoiOpaque_SurfaceOpaque.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ParoiOpaque_Lp.Text", txt_ParoiOpaque_Lp.Text)
        Call WriteIniFile(Filename, "frmXPP50", "chk_ParoiOpaque_UpSaisir.Checked", chk_ParoiOpaque_UpSaisir.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "chk_ParoiOpaque_UpCalculer.Checked", chk_ParoiOpaque_UpCalculer.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ParoiOpaque_SaisisUpUtile.Text", txt_ParoiOpaque_SaisisUpUtile.Text)
        Call WriteIniFile(Filename, "frmXPP50", "cbo_ParoiOpaque_TypePanneau.SelectedIndex", cbo_ParoiOpaque_TypePanneau.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "cbo_ParoiOpaque_Lamda.SelectedIndex", cbo_ParoiOpaque_Lamda.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ParoiOpaque_Psi.Text", txt_ParoiOpaque_Psi.Text)
        Call WriteIniFile(Filename, "frmXPP50", "chk_ParoiOpaque_AbsorptionOpaque.Checked", chk_ParoiOpaque_AbsorptionOpaque.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ParoiOpaque_AbsorptionOpaque.Text", txt_ParoiOpaque_AbsorptionOpaque.Text)
        Call WriteIniFile(Filename, "frmXPP50", "chk_ParoiOpaque_AbsorptionForfaitaire.Checked", chk_ParoiOpaque_AbsorptionForfaitaire.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "cbo_ParoiOpaque_AbsorptionForfaitaire.SelectedIndex", cbo_ParoiOpaque_AbsorptionForfaitaire.SelectedIndex)

        ' Only some of the store controls are saved by index. The others that follow are saved by
        ' text.
        Call WriteIniFile(Filename, "frmXPP50", "cboStore02.SelectedIndex", Me.cboStore02.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "cboStore04.SelectedIndex", Me.cboStore04.SelectedIndex)

        ' The key ends in ".Text", but the value passed is SelectedItem, the selected item object,
        ' rather than the Text property.
        Call WriteIniFile(Filename, "frmXPP50", "cboStore03.Text", cboStore03.SelectedItem)
        Call WriteIniFile(Filename, "frmXPP50", "txtStore10.Text", txtStore10.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txtStore04.Text", Me.txtStore04.Text)


        ' The mobile protection inputs follow: position, distances, slat geometry, tint, side
        ' openings and the closure or permeability choices.
        Call WriteIniFile(Filename, "frmXPP50", "cbo_ProtectionMobile_Possition.SelectedIndex", cbo_ProtectionMobile_Possition.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ProtectionMobile_DistanceStoreVitrage.Text", txt_ProtectionMobile_DistanceStoreVitrage.Text)

        Call WriteIniFile(Filename, "frmXPP50", "txtStore05.Text", txtStore05.Text)
        Call WriteIniFile(Filename, "frmXPP50", "chk_ProtectionMobile_CaracteristiquesDonne.Checked", chk_ProtectionMobile_CaracteristiquesDonne.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "chk_ProtectionMobile_CaracteristiquesMatrices.Checked", chk_ProtectionMobile_CaracteristiquesMatrices.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "cbo_ProtectionMobile_InclinaisonDesLames.SelectedIndex", cbo_ProtectionMobile_InclinaisonDesLames.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "cbo_ProtectionMobile_AngleDeProfilreel.SelectedIndex", cbo_ProtectionMobile_AngleDeProfilreel.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ProtectionMobile_LargeurLame.Text", txt_ProtectionMobile_LargeurLame.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ProtectionMobile_DistanceAxes.Text", txt_ProtectionMobile_DistanceAxes.Text)
        ' The loader reads both keys.
        Call WriteIniFile(Filename, "frmXPP50", "cbo_ProtectionMobile_TeinteDesLames.Text", cbo_ProtectionMobile_TeinteDesLames.Text)
        ' An index of -1 here means no list item is selected. This happens even when the Text key
        ' above holds typed text.
        Call WriteIniFile(Filename, "frmXPP50", "cbo_ProtectionMobile_TeinteDesLames.SelectedIndex", cbo_ProtectionMobile_TeinteDesLames.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ProtectionMobile_Haut.Text", txt_ProtectionMobile_Haut.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ProtectionMobile_Lateraux.Text", txt_ProtectionMobile_Lateraux.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ProtectionMobile_Bas.Text", txt_ProtectionMobile_Bas.Text)
        ' cboTypeSaisie is saved separately from cbo_Cadre_TypeSaisie above. The two use different
        ' keys.
        Call WriteIniFile(Filename, "frmXPP50", "cboTypeSaisie.SelectedIndex", cboTypeSaisie.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "cboClassePermeabilite.SelectedIndex", cboClassePermeabilite.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "cboTypeFermetures.SelectedIndex", cboTypeFermetures.SelectedIndex)
        Call WriteIniFile(Filename, "frmXPP50", "txt_ProtectionMobile_LaResistance.Text", txt_ProtectionMobile_LaResistance.Text)

        ' Only the first row of each store grid is saved. The key always uses row number 1,
        ' followed by the column index from 0 to 6.
        For n = 0 To 6
            Call WriteIniFile(Filename, "frmXPP50", "grdCarEnerg_Store.set_TextMatrix1_" & n.ToString, T_grdCarEnerg_Store.Rows(0).Cells(n).Value)
        Next n
        ' The store light grid uses columns 0 to 4, giving 5 keys.
        For p = 0 To 4
            Call WriteIniFile(Filename, "frmXPP50", "grdCarLum_Store.set_TextMatrix1_" & p.ToString, T_grdCarLum_Store.Rows(0).Cells(p).Value)
        Next p

        ' The vertical venetian energy grid is saved the same way: first row only, columns 0 to 6.
        For n = 0 To 6
            Call WriteIniFile(Filename, "frmXPP50", "grdCarEnergVenitVert.set_TextMatrix1_" & n.ToString, T_grdCarEnergVenitVert.Rows(0).Cells(n).Value)
        Next n

        For p = 0 To 4
            Call WriteIniFile(Filename, "frmXPP50", "grdCarLumiVenitVert.set_TextMatrix1_" & p.ToString, T_grdCarLumiVenitVert.Rows(0).Cells(p).Value)
        Next p

        ' The roller-shutter box (Coffre) inputs follow. Both absorption modes are saved, as for
        ' the frame and opaque wall.
        Call WriteIniFile(Filename, "frmXPP50", "txt_Coffre_SurfaceAcDuCoffre.Text", txt_Coffre_SurfaceAcDuCoffre.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_Coffre_Coefficient.Text", txt_Coffre_Coefficient.Text)
        Call WriteIniFile(Filename, "frmXPP50", "txt_Coffre_AbsorptionCoffre.Text", txt_Coffre_AbsorptionCoffre.Text)
        Call WriteIniFile(Filename, "frmXPP50", "chk_Coffre_AbsorptionCoffre.Checked", chk_Coffre_AbsorptionCoffre.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "chk_Coffre_AbsorptionForfaitaire.Checked", chk_Coffre_AbsorptionForfaitaire.Checked)
        Call WriteIniFile(Filename, "frmXPP50", "cbo_Coffre_AbsorptionForfaitaire.SelectedIndex", cbo_Coffre_AbsorptionForfaitaire.SelectedIndex)
        ' The ventilation section is written only when at least one gas combo is at index 2. This
        ' guarantees that the loop below assigns ii at least once.
        If (cboGaz00.SelectedIndex = 2 Or cboGaz01.SelectedIndex = 2 Or cboGaz02.SelectedIndex = 2) Then
            ' The loop scans the slots in ascending order, and each match overwrites ii, so the
            ' highest matching slot wins. For example, if cboGaz00 and cboGaz02 are both at 2,
            ' then l=0 sets ii=2 and l=2 sets ii=0, so the result is 0. If only cboGaz01 matches,
            ' ii=1.
            For l = 0 To 2
                If l = 0 Then
                    If (cboGaz00.SelectedIndex = 2) Then
                        ' The array slot is reversed relative to the combo number: combo 00 maps
                        ' to slot 2 and combo 02 maps to slot 0.
                        ii = 2 - l
                    End If
                ElseIf l = 1 Then
                    If (cboGaz01.SelectedIndex = 2) Then
                        ii = 2 - l
                    End If
                ElseIf l = 2 Then
                    If (cboGaz02.SelectedIndex = 2) Then
                        ii = 2 - l
                    End If
                End If
            Next l

            ' All three ventilation flags are stored whichever one is set. Only the forced flag
            ' decides which arrays follow.
            Call WriteIniFile(Filename, "VitVEntil", "LV_Forcee_XPP50", LV_Forcee_XPP50)
            Call WriteIniFile(Filename, "VitVEntil", "LV_Naturelle_XPP50", LV_Naturelle_XPP50)
            Call WriteIniFile(Filename, "VitVEntil", "LV_Respirant_XPP50", LV_Respirant_XPP50)

            ' The forced branch writes four array values from slot ii. Every other case, including
            ' when only the natural or breathing flag is set, takes the Else branch.
            If (LV_Forcee_XPP50 = True) Then
                ' Each value is read from slot ii of its array, so the arrays must have at least 3
                ' entries (index 0 to 2).
                Call WriteIniFile(Filename, "VitVEntil", "LV_Tab_Forcee_XPP50", LV_Tab_Forcee_XPP50(ii))
                Call WriteIniFile(Filename, "VitVEntil", "LV_Tab_ForTemp_XPP50", LV_Tab_ForTemp_XPP50(ii))
                Call WriteIniFile(Filename, "VitVEntil", "LV_Tab_ForDebit_XPP50", LV_Tab_ForDebit_XPP50(ii))
                Call WriteIniFile(Filename, "VitVEntil", "LV_Tab_ForRej_XPP50", LV_Tab_ForRej_XPP50(ii))
            Else
                ' LV_Tab_Forcee_XPP50 is written in both branches. The remaining keys differ:
                ' natural ventilation, rejection, and the low, high and side openings.
                Call WriteIniFile(Filename, "VitVEntil", "LV_Tab_Forcee_XPP50", LV_Tab_Forcee_XPP50(ii))
                Call WriteIniFile(Filename, "VitVEntil", "LV_Tab_NatVent_XPP50", LV_Tab_NatVent_XPP50(ii))
                Call WriteIniFile(Filename, "VitVEntil", "LV_Tab_NatRej_XPP50", LV_Tab_NatRej_XPP50(ii))
                Call WriteIniFile(Filename, "VitVEntil", "LV_Tab_Bas_XPP50", LV_Tab_Bas_XPP50(ii))
                Call WriteIniFile(Filename, "VitVEntil", "LV_Tab_Haut_XPP50", LV_Tab_Haut_XPP50(ii))
                Call WriteIniFile(Filename, "VitVEntil", "LV_Tab_Lat_XPP50", LV_Tab_Lat_XPP50(ii))
                ' This flag is stored only in the non-forced branch, and it is a single value
                ' rather than an array indexed by ii.
                Call WriteIniFile(Filename, "VitVEntil", "boolOptLameDaire02_XPP50", boolOptLameDaire02_XPP50)
            End If
        End If
    End Sub

End Class
