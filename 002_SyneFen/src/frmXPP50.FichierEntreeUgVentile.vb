' Builds a text input file for a glazing calculation from the form's glazing controls and its
' per-gap ventilation arrays. The single method reads pane values row by row from
' T_grdCarEne_Vitrages, gap thicknesses from the lame combos, gas shares from the
' val0x_Argon/Krypton/Xenon fields and ventilation settings from the LV_Tab_*_XPP50 arrays. It
' then emits them through successive Write_in calls on one path under PATHTEMP\Temp. The record
' order is fixed: geometry, pane count, one record per pane, gap count and gap records, blind
' count, ventilation records, then constant boundary conditions and spectral index. The pane
' count, taken from cbo_Vitrage_NombreDeVerres, bounds how many grid rows and gaps are read.
Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the file name is passed; the folder is always PATHTEMP\Temp. In every Write_in call
    ''' below, the third argument equals the length of the array passed with it.
    ''' </summary>
    Sub Creation_Fich_Entree_Vit_Ventil_Ug(ByVal Nom_Fich_In As String)
        ' A leftover file from an earlier run is removed before any record is written to the same
        ' path.
        If Dir(PATHTEMP & "\Temp\" & Nom_Fich_In) <> "" Then Kill(PATHTEMP & "\Temp\" & Nom_Fich_In)
        Dim ncaa As Double, napo As Double
        Dim ns As Short, kap As Short
        Dim nv As Double
        Dim Eps2Low As Double, Eps1Low As Double, Eps0Low As Double
        Dim EpsPos As Double
        Dim EpsLLow As Double
        Dim T_carene As Double
        Dim Emc2 As Double, Emc1 As Double, Emc0 As Double
        Dim Emc2r As Double, Emc1r As Double, Emc0r As Double
        Dim Carene02 As Double, Carene01 As Double, Carene00 As Double
        Dim Carene02r As Double, Carene01r As Double, Carene00r As Double
        Dim Cardeg0 As Double, Cardeg1 As Double, Cardeg2 As Double
        Dim Cardec0 As Double, Cardec1 As Double, Cardec2 As Double

        ' kap is the pane count, from 1 to 4. If nothing is selected, SelectedIndex is -1, so kap
        ' is 0. No branch or grid row is then read, and no pane record is written.
        kap = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1
        If kap = 1 Then
            ncaa = 0 : napo = 0
        ElseIf kap = 2 Then
            ' A glazing with n panes has n-1 gaps, so kap=3 reads two thicknesses. Thicknesses not
            ' read stay 0.
            ncaa = Val(getNum(cboEpaisseurDeLame02.Text))
            napo = 0
        ElseIf kap = 3 Then
            ncaa = Val(getNum(cboEpaisseurDeLame02.Text))
            napo = Val(getNum(cboEpaisseurDeLame01.Text))
        ElseIf kap = 4 Then
            ncaa = Val(getNum(cboEpaisseurDeLame02.Text))
            napo = Val(getNum(cboEpaisseurDeLame01.Text))
            nv = Val(getNum(cboEpaisseurDeLame00.Text))
        End If
        If kap >= 1 Then
            ' The If blocks are cumulative, so kap=3 reads rows 0 to 2. Grid percentages are
            ' scaled to fractions, e.g. "85" becomes 0.85.
            Carene02 = Val(getNum(T_grdCarEne_Vitrages.Rows(0).Cells(1).Value.ToString.Trim(" "c))) / 100
            Carene02r = Val(getNum(T_grdCarEne_Vitrages.Rows(0).Cells(2).Value.ToString.Trim(" "c))) / 100
            ' Columns 4 and 7 pass through Emc after scaling; column 5 is only scaled.
            Emc2 = Emc(Val(getNum(T_grdCarEne_Vitrages.Rows(0).Cells(4).Value.ToString.Trim(" "c))) / 100)
            Emc2r = Val(getNum(T_grdCarEne_Vitrages.Rows(0).Cells(5).Value.ToString.Trim(" "c))) / 100
            Cardeg2 = Emc(Val(getNum(T_grdCarEne_Vitrages.Rows(0).Cells(7).Value.ToString.Trim(" "c))) / 100)
            Eps2Low = Val(getNum(lblEpaisseurDeVerre03.Text))

        End If
        If kap >= 2 Then
            Carene01 = Val(getNum(T_grdCarEne_Vitrages.Rows(1).Cells(1).Value.ToString.Trim(" "c))) / 100
            Carene01r = Val(getNum(T_grdCarEne_Vitrages.Rows(1).Cells(2).Value.ToString.Trim(" "c))) / 100
            Emc1 = Emc(Val(getNum(T_grdCarEne_Vitrages.Rows(1).Cells(4).Value.ToString.Trim(" "c))) / 100)
            Emc1r = Val(getNum(T_grdCarEne_Vitrages.Rows(1).Cells(5).Value.ToString.Trim(" "c))) / 100
            Cardeg1 = Emc(Val(getNum(T_grdCarEne_Vitrages.Rows(1).Cells(7).Value.ToString.Trim(" "c))) / 100)
            Eps1Low = Val(getNum(lblEpaisseurDeVerre02.Text))

        End If
        If kap >= 3 Then
            Carene00 = Val(getNum(T_grdCarEne_Vitrages.Rows(2).Cells(1).Value.ToString.Trim(" "c))) / 100
            Carene00r = Val(getNum(T_grdCarEne_Vitrages.Rows(2).Cells(2).Value.ToString.Trim(" "c))) / 100
            Emc0 = Emc(Val(getNum(T_grdCarEne_Vitrages.Rows(2).Cells(4).Value.ToString.Trim(" "c))) / 100)
            Emc0r = Val(getNum(T_grdCarEne_Vitrages.Rows(2).Cells(5).Value.ToString.Trim(" "c))) / 100
            Cardeg0 = Emc(Val(getNum(T_grdCarEne_Vitrages.Rows(2).Cells(7).Value.ToString.Trim(" "c))) / 100)
            Eps0Low = Val(getNum(lblEpaisseurDeVerre01.Text))
        End If
        If kap >= 4 Then
            T_carene = Val(getNum(T_grdCarEne_Vitrages.Rows(3).Cells(1).Value.ToString.Trim(" "c))) / 100
            Cardec2 = Val(getNum(T_grdCarEne_Vitrages.Rows(3).Cells(2).Value.ToString.Trim(" "c))) / 100
            Cardec0 = Emc(Val(getNum(T_grdCarEne_Vitrages.Rows(3).Cells(4).Value.ToString.Trim(" "c))) / 100)
            EpsPos = Val(getNum(T_grdCarEne_Vitrages.Rows(3).Cells(5).Value.ToString.Trim(" "c))) / 100
            Cardec1 = Emc(Val(getNum(T_grdCarEne_Vitrages.Rows(3).Cells(7).Value.ToString.Trim(" "c))) / 100)
            EpsLLow = Val(getNum(lblEpaisseurDeVerre00.Text))
        End If

        Dim bVal As Boolean
        bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"INCLINAISON", Val(getNum(txt_ParoiVitree_Inclinee.Text))}, 2)
        ' Width and height are scaled by 1000, e.g. 1.2 becomes 1200.
        bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"Largeur", Val(getNum(txt_ParoiVitree_Largeur.Text)) * 1000}, 2)
        bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"Hauteur", Val(getNum(txt_ParoiVitree_Hauteur.Text)) * 1000}, 2)
        bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"Nombre de vitrages", kap}, 2)
        Select Case kap
            Case 1
                ' Each pane record holds, in order, columns 1, 2, 5, 4 and 7, then the thickness
                ' label. Column 5 comes before column 4.
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {Carene02, Carene02r, Emc2r, Emc2, Cardeg2, Eps2Low}, 6)
            Case 2
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {Carene02, Carene02r, Emc2r, Emc2, Cardeg2, Eps2Low}, 6)
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {Carene01, Carene01r, Emc1r, Emc1, Cardeg1, Eps1Low}, 6)
            Case 3
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {Carene02, Carene02r, Emc2r, Emc2, Cardeg2, Eps2Low}, 6)
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {Carene01, Carene01r, Emc1r, Emc1, Cardeg1, Eps1Low}, 6)
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {Carene00, Carene00r, Emc0r, Emc0, Cardeg0, Eps0Low}, 6)
            Case 4
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {Carene02, Carene02r, Emc2r, Emc2, Cardeg2, Eps2Low}, 6)
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {Carene01, Carene01r, Emc1r, Emc1, Cardeg1, Eps1Low}, 6)
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {Carene00, Carene00r, Emc0r, Emc0, Cardeg0, Eps0Low}, 6)
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {T_carene, Cardec2, EpsPos, Cardec0, Cardec1, EpsLLow}, 6)
        End Select

        ' ns is the gap count. With kap=0 it is -1, which is written as is, and the loop below
        ' runs zero times.
        ns = kap - 1
        ' The arrays hold boxed copies of the values, so reusing ncaa and nv as counters further
        ' down leaves ep unchanged.
        Dim ep() As Object = {ncaa, napo, nv}
        Dim argon() As Object = {val02_Argon, val01_Argon, val00_Argon}
        Dim krypton() As Object = {val02_Krypton, val01_Krypton, val00_Krypton}
        Dim Xenon() As Object = {val02_Xenon, val01_Xenon, val00_Xenon}
        ' Air fills what the other gases leave, e.g. 90 argon, 0 krypton and 0 xenon gives 10.
        Dim Air() As Object = {100 - val02_Argon - val02_Krypton - val02_Xenon, 100 - val01_Argon - val01_Krypton - val01_Xenon, 100 - val00_Argon - val00_Krypton - val00_Xenon}
        bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"nombre de lames", ns}, 2)
        If ns <> 0 Then
            ' Index 0 is the gap tied to the 02 controls, e.g. kap=3 writes gaps 02 and 01.
            For ncaa = 0 To ns - 1
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"Lame gaz: ep  taux_Agr  taux_Kr  taux_Xe  taux_Air", ep(ncaa), argon(ncaa), krypton(ncaa), Xenon(ncaa), Air(ncaa)}, 6)
            Next ncaa
        End If
        bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"Nombre de store", 0}, 2)
        ' Only a gas combo at index 2 produces a ventilation record below.
        Dim Ventil() As Object = {cboGaz02.SelectedIndex, cboGaz01.SelectedIndex, cboGaz00.SelectedIndex}
        Dim LV_Type() As Object = {LV_Tab_Forcee_XPP50(0), LV_Tab_Forcee_XPP50(1), LV_Tab_Forcee_XPP50(2)}
        Dim LV_Debit() As Object = {LV_Tab_ForDebit_XPP50(0), LV_Tab_ForDebit_XPP50(1), LV_Tab_ForDebit_XPP50(2)}
        Dim LV_Temper() As Object = {LV_Tab_ForTemp_XPP50(0), LV_Tab_ForTemp_XPP50(1), LV_Tab_ForTemp_XPP50(2)}
        ' Nonzero entries become True, so flags are written as Booleans rather than numbers.
        Dim LV_Rejet() As Object = {LV_Tab_ForRej_XPP50(0) <> 0, LV_Tab_ForRej_XPP50(1) <> 0, LV_Tab_ForRej_XPP50(2) <> 0}
        Dim LV_NatVent() As Object = {LV_Tab_NatVent_XPP50(0) <> 0, LV_Tab_NatVent_XPP50(1) <> 0, LV_Tab_NatVent_XPP50(2) <> 0}
        Dim LV_Bas() As Object = {LV_Tab_Bas_XPP50(0), LV_Tab_Bas_XPP50(1), LV_Tab_Bas_XPP50(2)}
        Dim LV_Haut() As Object = {LV_Tab_Haut_XPP50(0), LV_Tab_Haut_XPP50(1), LV_Tab_Haut_XPP50(2)}
        Dim LV_Lat() As Object = {LV_Tab_Lat_XPP50(0), LV_Tab_Lat_XPP50(1), LV_Tab_Lat_XPP50(2)}
        Dim LV_NatRej() As Object = {LV_Tab_NatRej_XPP50(0) <> 0, LV_Tab_NatRej_XPP50(1) <> 0, LV_Tab_NatRej_XPP50(2) <> 0}


        ' All three gaps are checked, whatever ns is, so an unused gap whose combo is at index 2
        ' still yields a record.
        For ncaa = 0 To 2
            If Ventil(ncaa) = 2 And LV_Type(ncaa) = True Then
                ' nv becomes the 1-based gap number, e.g. index 0 is written as 1.
                nv = ncaa + 1
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"Ventilation", True, nv}, 3)
                ' When LV_Type is True, the record carries flow, inlet temperature and the exhaust
                ' flag.
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"Debit_Temperature entree_Rejet", LV_Debit(ncaa), LV_Temper(ncaa), LV_Rejet(ncaa)}, 4)
            ElseIf Ventil(ncaa) = 2 And LV_Type(ncaa) = False Then
                nv = ncaa + 1
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"Ventilation", False, nv}, 3)
                ' When LV_Type is False, the intake flag comes first, then the top, bottom and
                ' lateral values. Haut is written before Bas, although the arrays are declared Bas
                ' first.
                bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"Air pris sur exterieur_Espaces periph haut bas lateraux_Rejet", LV_NatVent(ncaa), LV_Haut(ncaa), LV_Bas(ncaa), LV_Lat(ncaa), LV_NatRej(ncaa)}, 6)
            End If
        Next ncaa
        ' These boundary values are constants and are never read from the form.
        bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"Conditions aux limites", 0, 25, 7.7, 0, 20}, 6)
        bVal = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"Spectral index", 0}, 2)
    End Sub


End Class
