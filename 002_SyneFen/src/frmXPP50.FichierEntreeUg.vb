' Builds the text input file for the glazing calculation from the form's controls, and keeps
' txt_Vitrage_GrandeLgSomme in step when the window type changes. Creation_fich_entree_Ug takes
' the pane count from a combo, the gap widths from three combos, per-pane values from the rows of
' T_grdCarEne_Vitrages and gas shares from the form's val0x fields. It writes them as records
' through Write_in into PATHTEMP\Temp, in a fixed order: header, panes, gaps, blinds, boundary
' values, spectral index. Emc is the cubic applied to two grid columns of each pane before
' writing. The type handler borrows a hidden frmAssistant to get its length and disposes it right
' after.
Imports System.Math
Imports HELP_XPP50
Imports System.Drawing.SystemIcons

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function ne retourne pas une valeur sur tous les chemins du code
Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Recomputes the length box each time the window type changes, so the value tracks the current
    ''' dimensions and type.
    ''' </summary>
    Private Sub cbo_ParoiVitree_TypeDeParoiVitree_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_ParoiVitree_TypeDeParoiVitree.SelectedIndexChanged
        Dim frmAssistant As frmAssistant

        ' typeWindow is stored before any test, so it updates even while the form is still
        ' loading.
        typeWindow = cbo_ParoiVitree_TypeDeParoiVitree.SelectedIndex

        ' And binds tighter than Or, so this reads (height = 0 And width = 0) Or not loaded:
        ' either both sizes are empty or the form is not ready, and the box is reset to "0".
        If Val(getNum(txt_ParoiVitree_Hauteur.Text)) = 0 And Val(getNum(txt_ParoiVitree_Largeur.Text)) = 0 Or Not isLoadedXPP50 Then
            txt_Vitrage_GrandeLgSomme.Text = "0"
        ElseIf isLoadedXPP50 Then

            frmAssistant = New frmAssistant
            ' The assistant form is created only to run its calculation; it is never shown, and
            ' Calculation_Lg holds the result read just below, divided by 1000 and formatted
            ' "0.00#" (2345 gives "2.345", 2300 gives "2.30").
            frmAssistant.Calculate_Lg_Without_Show_Form()

            'calcul du grand Lg
            txt_Vitrage_GrandeLgSomme.Text = getNum(Format(frmAssistant.Calculation_Lg / 1000, "0.00#"))
            ' Disposing here frees the hidden form, because a new one is built on every change.
            frmAssistant.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Evaluates 1.2x - 0.54x² + 0.28x³ on its argument; callers pass a grid percentage divided by
    ''' 100, so 10 becomes 0.1 and gives 0.12 - 0.0054 + 0.00028 = 0.11488, 0 gives 0 and 1 gives
    ''' 0.94.
    ''' </summary>
    Function Emc(ByVal Emn As Double) As Double

        Dim a1, a2, a3, a4, a5, a6 As Double

        a1 = 1.2
        a2 = -0.54
        a3 = 0.28

        a4 = a1 * Emn
        a5 = a2 * Emn * Emn
        a6 = a3 * Emn * Emn * Emn
        Emc = a4 + a5 + a6

    End Function

    ''' <summary>
    ''' Permet de générer le fichier in dans le dossier temp
    ''' </summary>
    ''' <param name="Nom_Fich_In"></param>
    Public Sub Creation_fich_entree_Ug(ByVal Nom_Fich_In As String)

        ' Ext/Int hold the Emc results of grid columns 4 and 7 for each pane, Ep_Lame the gap
        ' widths and Ep_Vitre the pane thicknesses; any left unset stays 0 and is then never
        ' written.
        Dim Ext01, Ext02, Ext03, Int01, Int02, Int03, Int04, Int05 As Double
        Dim Ep_Lame01, Ep_Lame02, Ep_Lame03 As Double
        Dim Ep_Vitre00, Ep_Vitre01, Ep_Vitre02, Ep_Vitre03 As Double
        Dim i As Integer
        ' Only slots 0 to 3 of these arrays are used, one per grid row, filled in reverse: row 0
        ' goes to slot 3, row 3 to slot 0.
        Dim Prop_Kr(100), Prop_Xe(100), Prop_Air(100) As Double
        Dim nb_verre As Short
        Dim nb_lames As Short
        ' These untyped locals are Object; Ep_Lame_h, Prop_Agr_h and prop_Air_h first hold cell or
        ' combo strings, then are replaced by three-element arrays for the gap records.
        Dim Ep_Lame_h
        Dim Prop_Agr_h
        Dim Prop_Kr_h
        Dim Prop_Xe_h
        Dim prop_Air_h
        Dim succ As Boolean

        'suppression du fichier temporaire qui porte le nom Nom_Fich_In s'il existe
        If Dir(PATHTEMP & "\Temp\" & Nom_Fich_In) <> "" Then Kill(PATHTEMP & "\Temp\" & Nom_Fich_In)

        'Initialisation ep_lame
        nb_verre = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1

        ' With no pane selected, SelectedIndex -1 makes nb_verre 0, so no branch here or below
        ' runs and every width stays 0.
        If nb_verre = 1 Then
            Ep_Lame01 = 0
            Ep_Lame02 = 0
            Ep_Lame03 = 0
        ElseIf nb_verre = 2 Then
            ' The gap widths are read from Text, so a typed width or one from frmEpLame_XPP50 counts
            ' as a picked one.
            Ep_Lame_h = cboEpaisseurDeLame02.Text
            Ep_Lame01 = Val(getNum(Ep_Lame_h))
            Ep_Lame02 = 0
            Ep_Lame03 = 0
        ElseIf nb_verre = 3 Then
            ' The gap combos are read in reverse name order: the first gap always comes from
            ' cboEpaisseurDeLame02, the second from 01 and the third from 00, which matches the
            ' val02/val01/val00 gas order used later.
            Ep_Lame_h = cboEpaisseurDeLame02.Text
            Ep_Lame01 = Val(getNum(Ep_Lame_h))
            Ep_Lame_h = cboEpaisseurDeLame01.Text
            Ep_Lame02 = Val(getNum(Ep_Lame_h))
            Ep_Lame03 = 0
        ElseIf nb_verre = 4 Then
            Ep_Lame_h = cboEpaisseurDeLame02.Text
            Ep_Lame01 = Val(getNum(Ep_Lame_h))
            Ep_Lame_h = cboEpaisseurDeLame01.Text
            Ep_Lame02 = Val(getNum(Ep_Lame_h))
            Ep_Lame_h = cboEpaisseurDeLame00.Text
            Ep_Lame03 = Val(getNum(Ep_Lame_h))
        End If

        ' Every cell read here must hold a value, since .Value.ToString is called on it; cells 1,
        ' 2 and 5 are stored divided by 100, while cells 4 and 7 go through Emc after the same
        ' division.
        If nb_verre >= 1 Then
            prop_Air_h = T_grdCarEne_Vitrages.Rows(0).Cells(1).Value.ToString.Trim(" ")
            Prop_Air(3) = Val(getNum(prop_Air_h)) / 100
            prop_Air_h = T_grdCarEne_Vitrages.Rows(0).Cells(2).Value.ToString.Trim(" ")
            Prop_Kr((3)) = Val(getNum(prop_Air_h)) / 100
            Prop_Agr_h = T_grdCarEne_Vitrages.Rows(0).Cells(4).Value.ToString.Trim(" ")
            Ext02 = Emc(Val(getNum(Prop_Agr_h)) / 100)
            prop_Air_h = T_grdCarEne_Vitrages.Rows(0).Cells(5).Value.ToString.Trim(" ")
            Prop_Xe(3) = Val(getNum(prop_Air_h)) / 100
            Prop_Agr_h = T_grdCarEne_Vitrages.Rows(0).Cells(7).Value.ToString.Trim(" ")
            Int02 = Emc(Val(getNum(Prop_Agr_h)) / 100)
            Ep_Vitre03 = Val(getNum(lblEpaisseurDeVerre03.Text))

        End If

        If nb_verre >= 2 Then
            ' Row 1 feeds slot 2 and Ext03/Int03; the mapping of rows to variables is not
            ' sequential, so edit the matching Case lines below together with these.
            prop_Air_h = T_grdCarEne_Vitrages.Rows(1).Cells(1).Value.ToString.Trim(" ")
            Prop_Air(2) = Val(getNum(prop_Air_h)) / 100
            prop_Air_h = T_grdCarEne_Vitrages.Rows(1).Cells(2).Value.ToString.Trim(" ")
            Prop_Kr(2) = Val(getNum(prop_Air_h)) / 100
            Prop_Agr_h = T_grdCarEne_Vitrages.Rows(1).Cells(4).Value.ToString.Trim(" ")
            Ext03 = Emc(Val(getNum(Prop_Agr_h)) / 100)
            prop_Air_h = T_grdCarEne_Vitrages.Rows(1).Cells(5).Value.ToString.Trim(" ")
            Prop_Xe(2) = Val(getNum(prop_Air_h)) / 100
            Prop_Agr_h = T_grdCarEne_Vitrages.Rows(1).Cells(7).Value.ToString.Trim(" ")
            Int03 = Emc(Val(getNum(Prop_Agr_h)) / 100)
            Ep_Vitre02 = Val(getNum(lblEpaisseurDeVerre02.Text))
        End If

        If nb_verre >= 3 Then
            prop_Air_h = T_grdCarEne_Vitrages.Rows(2).Cells(1).Value.ToString.Trim(" ")
            Prop_Air(1) = Val(getNum(prop_Air_h)) / 100
            prop_Air_h = T_grdCarEne_Vitrages.Rows(2).Cells(2).Value.ToString.Trim(" ")
            Prop_Kr(1) = Val(getNum(prop_Air_h)) / 100
            Prop_Agr_h = T_grdCarEne_Vitrages.Rows(2).Cells(4).Value.ToString.Trim(" ")
            Ext01 = Emc(Val(getNum(Prop_Agr_h)) / 100)
            prop_Air_h = T_grdCarEne_Vitrages.Rows(2).Cells(5).Value.ToString.Trim(" ")
            Prop_Xe(1) = Val(getNum(prop_Air_h)) / 100
            Prop_Agr_h = T_grdCarEne_Vitrages.Rows(2).Cells(7).Value.ToString.Trim(" ")
            Int04 = Emc(Val(getNum(Prop_Agr_h)) / 100)
            Ep_Vitre01 = Val(getNum(lblEpaisseurDeVerre01.Text))
        End If

        If nb_verre >= 4 Then
            prop_Air_h = T_grdCarEne_Vitrages.Rows(3).Cells(1).Value.ToString.Trim(" ")
            Prop_Air(0) = Val(getNum(prop_Air_h)) / 100
            prop_Air_h = T_grdCarEne_Vitrages.Rows(3).Cells(2).Value.ToString.Trim(" ")
            Prop_Kr(0) = Val(getNum(prop_Air_h)) / 100
            Prop_Agr_h = T_grdCarEne_Vitrages.Rows(3).Cells(4).Value.ToString.Trim(" ")
            ' For the fourth row, the column 4 value lands in Int01, and that variable fills the
            ' first of the two Emc slots of the fourth pane record.
            Int01 = Emc(Val(getNum(Prop_Agr_h)) / 100)
            prop_Air_h = T_grdCarEne_Vitrages.Rows(3).Cells(5).Value.ToString.Trim(" ")
            Prop_Xe(0) = Val(getNum(prop_Air_h)) / 100
            Prop_Agr_h = T_grdCarEne_Vitrages.Rows(3).Cells(7).Value.ToString.Trim(" ")
            Int05 = Emc(Val(getNum(Prop_Agr_h)) / 100)
            Ep_Vitre00 = Val(getNum(lblEpaisseurDeVerre00.Text))
        End If

        'ecriture de l'angle d'inclinaison
        succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                        New Object() {"INCLINAISON", Val(getNum(txt_ParoiVitree_Inclinee.Text))}, 2)

        ' Width and height are typed in one unit and written multiplied by 1000, so 1.2 is written
        ' as 1200.
        succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                        New Object() {"Largeur", Val(getNum(txt_ParoiVitree_Largeur.Text)) * 1000}, 2)

        succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                        New Object() {"Hauteur", Val(getNum(txt_ParoiVitree_Hauteur.Text)) * 1000}, 2)

        succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                        New Object() {"Nombre de vitrages", nb_verre}, 2)


        ' Each case repeats the records of the smaller cases and adds one, so panes are written
        ' from grid row 0 upward, six values each, in the same field order.
        Select Case nb_verre

            Case 1
                'Ecriture des informations sur le premier vitrage
                succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                                New Object() {Prop_Air(3), Prop_Kr(3), Prop_Xe(3), Ext02, Int02, Ep_Vitre03}, 6)

            Case 2
                'Ecriture des informations sur le premier vitrage
                succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                                New Object() {Prop_Air(3), Prop_Kr(3), Prop_Xe(3), Ext02, Int02, Ep_Vitre03}, 6)

                'Ecriture des informations sur le deuxieme vitrage
                succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                                New Object() {Prop_Air(2), Prop_Kr(2), Prop_Xe(2), Ext03, Int03, Ep_Vitre02}, 6)
            Case 3
                'Ecriture des informations sur le premier vitrage
                succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                                New Object() {Prop_Air(3), Prop_Kr(3), Prop_Xe(3), Ext02, Int02, Ep_Vitre03}, 6)

                'Ecriture des informations sur le deuxieme vitrage
                succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                                New Object() {Prop_Air(2), Prop_Kr(2), Prop_Xe(2), Ext03, Int03, Ep_Vitre02}, 6)

                'Ecriture des informations sur le troisieme vitrage
                succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                                New Object() {Prop_Air(1), Prop_Kr(1), Prop_Xe(1), Ext01, Int04, Ep_Vitre01}, 6)
            Case 4
                'Ecriture des informations sur le premier vitrage
                succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                                New Object() {Prop_Air(3), Prop_Kr(3), Prop_Xe(3), Ext02, Int02, Ep_Vitre03}, 6)

                'Ecriture des informations sur le deuxieme vitrage
                succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                                New Object() {Prop_Air(2), Prop_Kr(2), Prop_Xe(2), Ext03, Int03, Ep_Vitre02}, 6)

                'Ecriture des informations sur le troisieme vitrage
                succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                                New Object() {Prop_Air(1), Prop_Kr(1), Prop_Xe(1), Ext01, Int04, Ep_Vitre01}, 6)

                'Ecriture des informations sur le quatrieme vitrage
                succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                                New Object() {Prop_Air(0), Prop_Kr(0), Prop_Xe(0), Int01, Int05, Ep_Vitre00}, 6)

        End Select


        ' One gap fewer than panes: 4 panes give 3 gaps, 1 pane gives 0, and an unselected count
        ' gives -1, which is written as is.
        nb_lames = nb_verre - 1

        Ep_Lame_h = New Object() {Ep_Lame01, Ep_Lame02, Ep_Lame03}

        ' Unlike the pane cells, these gas shares stay as percentages; element i pairs with gap i,
        ' so i = 0 uses the val02 fields with Ep_Lame01.
        Prop_Agr_h = New Object() {val02_Argon, val01_Argon, val00_Argon}

        Prop_Kr_h = New Object() {val02_Krypton, val01_Krypton, val00_Krypton}

        Prop_Xe_h = New Object() {val02_Xenon, val01_Xenon, val00_Xenon}

        ' The remainder after the three gases is written as the last value; 90 argon with no
        ' krypton or xenon gives 10.
        prop_Air_h = New Object() {100 - val02_Argon - val02_Krypton - val02_Xenon, _
                                   100 - val01_Argon - val01_Krypton - val01_Xenon, _
                                   100 - val00_Argon - val00_Krypton - val00_Xenon}


        succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                        New Object() {"nombre de lames", nb_lames}, 2)

        ' Only the first nb_lames entries of the three-element arrays are written, so a single
        ' pane writes no gap line, and four panes use all three.
        If (nb_lames <> 0) Then
            For i = 0 To nb_lames - 1
                succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, New Object() {"Lame gaz: ep  taux_Agr  taux_Kr  taux_Xe  taux_Air", Ep_Lame_h(i), Prop_Agr_h(i), Prop_Kr_h(i), Prop_Xe_h(i), prop_Air_h(i)}, 6)
            Next
        End If

        ' The blind count and the boundary values that follow are constants and do not depend on
        ' any control.
        succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                     New Object() {"Nombre de store", 0}, 2)

        'ecriture des conditions aux limites
        succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                        New Object() {"Conditions aux limites", 0, 25, 7.7, 0, 20}, 6)

        'ecriture du spectral indice
        succ = Write_in(PATHTEMP & "\Temp\" & Nom_Fich_In, _
                        New Object() {"Spectral index", 0}, 2)


    End Sub

End Class
#Enable Warning BC42105 ' Function ne retourne pas une valeur sur tous les chemins du code
