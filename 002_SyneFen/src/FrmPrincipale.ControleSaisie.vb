' Re-applies the input form's dependency rules: from the calculation-type check boxes
' chkTypesDeCalculs00 to 11, the module flags and a few entered values, Controle_saisie rebuilds
' choice lists, restores earlier selections where they are still valid, and sets the visibility,
' Enabled and check state of the obstacle, mechanical, disposition and thermal controls. It runs
' as one long pass and returns nothing. Later blocks often overwrite a state that an earlier block
' set on the same control, so the order of the blocks decides the final screen. It writes the
' shared fields Inclinaison_projet and Encoursdechargement and reads N_verre,
' Mod_Joint_Scellement_OK and Mod_Vit_Ventil_OK. Option Strict Off lets Integer values such as
' SelectedIndex be stored in Short variables without a cast.
Option Strict Off
Option Explicit On

Imports system.Math
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form
	''' <summary>
	''' Most blocks first reset the controls they govern and then derive them again from the current
	''' check states, so the result follows the current inputs rather than the previous call. Choice
	''' lists are rebuilt on every call. This resets cboDisposition02 and cboDisposition07 to index
	''' 2, and cboDisposition01 to index 0 when the last disposition branch is taken.
	''' </summary>
	Public Sub Controle_saisie()
	Dim mULX_Button As Short
	Dim mULY_Button As Short
	Dim LBFocus As String
    Dim j As Short
    Dim tempVallIntVal As Boolean
	
    Dim choixvit As Short
	Dim Valeur_cbo As String
	Dim Valeur_Combo As String
    Dim Val_cbo As Short
	
	
	Dim Temp1 As String
	Dim Temp2 As String
	Dim Temp3 As String
	Dim Temp4 As String
	
	
	Dim Row As Integer
	Dim RowTypeCalcul As Integer
	Dim Col As Integer
    Dim Pos, indice_modif_sceau As Short
    Dim Pos_Gaz As Short
	Dim Affiche_médiane As Boolean
	Dim Affiche_Gaz As Boolean
	Dim AfficheGaz As Boolean
	
    Dim reponse As DialogResult
	
	Dim txtbox As Short
	Dim nbretypecalcul As Short
	
	Dim Pos_type_calcul As Short
	
	Dim Pos_Encastrement As Short
	Dim Pos_Presence As Short
	Dim Pos_Debord As Short
	Dim VitrageDiversSouf As Boolean

    Val_cbo = CShort(Val(Récup_Enregistrement_Params.getNum((cboNbVerre.Text))))
    ' The obstacle-presence controls are cleared and hidden on every call. No_Obstade_horisontaux
    ' and No_Obstade_Presence are enabled again further down unless type 02 or 07 is checked.
    ChkPresence_Obst.CheckState = System.Windows.Forms.CheckState.Unchecked
    fraObstacle02.Visible = False
    fraObstacle03.Visible = False
    fraObstacle04.Visible = False
    fraObstacle02and04.Visible = False
    Tab_Presence.Visible = False
    No_Obstade_horisontaux.Enabled = False
    No_Obstade_Presence.Enabled = False
	
    ' When the sealing module is available, types 10 and 11 exclude each other: checking one
    ' disables the other. If both are already checked, both end up disabled. Without the module,
    ' both are forced unchecked and locked.
    If Mod_Joint_Scellement_OK Then
        If chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Checked Then
            chkTypesDeCalculs11.Enabled = False
        Else
            chkTypesDeCalculs11.Enabled = True
        End If
        If chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Checked Then
            chkTypesDeCalculs10.Enabled = False
        Else
            chkTypesDeCalculs10.Enabled = True
        End If
    Else
        chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTypesDeCalculs10.Enabled = False
        chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkTypesDeCalculs11.Enabled = False
    End If

    ' An exception anywhere in the gas-combo rebuild stops the remaining combos and is discarded.
    ' Execution then carries on with the glass-count list below.
    Try
    ' With type 04, 09 or 11 checked, each of the three gas combos gets only the first two
    ' entries. The ventilated-glazing branch is therefore skipped whenever one of these types is
    ' checked, even if Mod_Vit_Ventil_OK is true.
    If chkTypesDeCalculs04.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Checked Then
        Dim Valeur_cbo_3 As String
        Dim ValCbo_3 As Short
        For i = 0 To 2
            If i = 0 Then
                Valeur_cbo_3 = cboGaz00.Text
                ValCbo_3 = cboGaz00.SelectedIndex
                ' Items.Clear resets SelectedIndex to -1, so the old index is captured on the line
                ' before.
                cboGaz00.Items.Clear()
                cboGaz00.Items.Add(TradText160)
                cboGaz00.Items.Add(TradText161)
                ' Indexes 0 and 1 survive the rebuild, and -1 also passes this test and leaves the
                ' combo empty. Index 2, which only exists in the three-entry list, falls back to
                ' 0.
                If ValCbo_3 < 2 Then
                    ' Encoursdechargement is raised only around the restoring assignment. The
                    ' fallback to 0 in the Else branch is made with the flag cleared, so code that
                    ' reads the flag can tell the two apart.
                    Encoursdechargement = True
                    cboGaz00.SelectedIndex = ValCbo_3
                    Encoursdechargement = False
                Else
                    cboGaz00.SelectedIndex = 0
                End If
            ElseIf i = 1 Then
                Valeur_cbo_3 = cboGaz01.Text
                ValCbo_3 = cboGaz01.SelectedIndex
                cboGaz01.Items.Clear()
                cboGaz01.Items.Add(TradText160)
                cboGaz01.Items.Add(TradText161)
                If ValCbo_3 < 2 Then
                    Encoursdechargement = True
                    cboGaz01.SelectedIndex = ValCbo_3
                    Encoursdechargement = False
                Else
                    cboGaz01.SelectedIndex = 0
                End If
            ElseIf i = 2 Then
                Valeur_cbo_3 = cboGaz02.Text
                ValCbo_3 = cboGaz02.SelectedIndex
                cboGaz02.Items.Clear()
                cboGaz02.Items.Add(TradText160)
                cboGaz02.Items.Add(TradText161)
                If ValCbo_3 < 2 Then
                    Encoursdechargement = True
                    cboGaz02.SelectedIndex = ValCbo_3
                    Encoursdechargement = False
                Else
                    cboGaz02.SelectedIndex = 0
                End If
            End If
        Next i
    ElseIf Mod_Vit_Ventil_OK = True Then
        Dim Valeur_cbo_3 As String
        Dim ValCbo_3 As Short
        'recherche des valeur saisies dans les champs
        For i = 0 To 2
            If i = 0 Then
                ValCbo_3 = cboGaz00.SelectedIndex
                cboGaz00.Items.Clear()
                cboGaz00.Items.Add(TradText160)
                cboGaz00.Items.Add(TradText161)
                cboGaz00.Items.Add(TradText162)
                Encoursdechargement = True
                cboGaz00.SelectedIndex = ValCbo_3
                Encoursdechargement = False

            ElseIf i = 1 Then
                ValCbo_3 = cboGaz01.SelectedIndex
                cboGaz01.Items.Clear()
                cboGaz01.Items.Add(TradText160)
                cboGaz01.Items.Add(TradText161)
                cboGaz01.Items.Add(TradText162)

                Encoursdechargement = True
                cboGaz01.SelectedIndex = ValCbo_3
                Encoursdechargement = False
            ElseIf i = 2 Then
                ValCbo_3 = cboGaz02.SelectedIndex
                cboGaz02.Items.Clear()
                cboGaz02.Items.Add(TradText160)
                cboGaz02.Items.Add(TradText161)
                cboGaz02.Items.Add(TradText162)
                Encoursdechargement = True
                cboGaz02.SelectedIndex = ValCbo_3
                Encoursdechargement = False
            End If
        Next i
    Else
        ' Same two-entry rebuild as the first branch. It is used when neither the listed
        ' calculation types nor the ventilated module apply.
        Dim Valeur_cbo_3 As String
        Dim ValCbo_3 As Short
        'recherche des valeur saisies dans les champs
        For i = 0 To 2
            If i = 0 Then
                ValCbo_3 = cboGaz00.SelectedIndex
                cboGaz00.Items.Clear()
                cboGaz00.Items.Add(TradText160)
                cboGaz00.Items.Add(TradText161)
                If ValCbo_3 < 2 Then
                    Encoursdechargement = True
                    cboGaz00.SelectedIndex = ValCbo_3
                    Encoursdechargement = False
                Else
                    cboGaz00.SelectedIndex = 0
                End If

            ElseIf i = 1 Then
                ValCbo_3 = cboGaz01.SelectedIndex
                cboGaz01.Items.Clear()
                cboGaz01.Items.Add(TradText160)
                cboGaz01.Items.Add(TradText161)
                If ValCbo_3 < 2 Then
                    Encoursdechargement = True
                    cboGaz01.SelectedIndex = ValCbo_3
                    Encoursdechargement = False
                Else
                    cboGaz01.SelectedIndex = 0
                End If
            ElseIf i = 2 Then
                ValCbo_3 = cboGaz02.SelectedIndex
                cboGaz02.Items.Clear()
                cboGaz02.Items.Add(TradText160)
                cboGaz02.Items.Add(TradText161)
                If ValCbo_3 < 2 Then
                    Encoursdechargement = True
                    cboGaz02.SelectedIndex = ValCbo_3
                    Encoursdechargement = False
                Else
                    cboGaz02.SelectedIndex = 0
                End If
            End If
        Next i
    End If
    Catch ex As Exception
    End Try


	' None of types 04, 09, 10 or 11 is checked, so panes 1 to 4 are offered. Text other than "1"
	' to "4" matches no branch, and the combo is left with no selected index after Items.Clear.
	If chkTypesDeCalculs04.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Unchecked Then
		Valeur_cbo = cboNbVerre.Text
		cboNbVerre.Items.Clear()
		cboNbVerre.Items.Add(CStr(1))
		cboNbVerre.Items.Add(CStr(2))
		cboNbVerre.Items.Add(CStr(3))
		cboNbVerre.Items.Add(CStr(4))
		If Valeur_cbo = "1" Then
			cboNbVerre.SelectedIndex = 0
		ElseIf Valeur_cbo = "2" Then 
			cboNbVerre.SelectedIndex = 1
		ElseIf Valeur_cbo = "3" Then 
			cboNbVerre.SelectedIndex = 2
		ElseIf Valeur_cbo = "4" Then 
			cboNbVerre.SelectedIndex = 3
		End If
	ElseIf chkTypesDeCalculs04.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked Then 
		Valeur_cbo = cboNbVerre.Text
		cboNbVerre.Items.Clear()
		cboNbVerre.Items.Add(CStr(1))
		cboNbVerre.Items.Add(CStr(2))
		cboNbVerre.Items.Add(CStr(3))
		If Valeur_cbo = "1" Then
			cboNbVerre.SelectedIndex = 0
		ElseIf Valeur_cbo = "2" Then 
			cboNbVerre.SelectedIndex = 1
		ElseIf Valeur_cbo = "3" Then 
			cboNbVerre.SelectedIndex = 2
		Else 
			cboNbVerre.SelectedIndex = 1
		End If
	ElseIf chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked Then 
		Valeur_cbo = cboNbVerre.Text
		cboNbVerre.Items.Clear()
		cboNbVerre.Items.Add(CStr(1))
		cboNbVerre.Items.Add(CStr(2))
		cboNbVerre.Items.Add(CStr(3))
		If Valeur_cbo = "1" Then
			cboNbVerre.SelectedIndex = 0
		ElseIf Valeur_cbo = "2" Then 
			cboNbVerre.SelectedIndex = 1
		ElseIf Valeur_cbo = "3" Then 
			cboNbVerre.SelectedIndex = 2
		Else 
			cboNbVerre.SelectedIndex = 1
		End If
	ElseIf chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Checked Then 
		Valeur_cbo = cboNbVerre.Text
		cboNbVerre.Items.Clear()
		cboNbVerre.Items.Add(CStr(2))
		cboNbVerre.Items.Add(CStr(3))
		If Valeur_cbo = "2" Then
			cboNbVerre.SelectedIndex = 0
		ElseIf Valeur_cbo = "3" Then 
			cboNbVerre.SelectedIndex = 1
		Else 
			cboNbVerre.SelectedIndex = 0
		End If
		
	ElseIf chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Checked Then 
		Valeur_cbo = cboNbVerre.Text
		cboNbVerre.Items.Clear()
		cboNbVerre.Items.Add(CStr(1))
		cboNbVerre.Items.Add(CStr(2))
		cboNbVerre.Items.Add(CStr(3))
        If Valeur_cbo = "1" Then
            cboNbVerre.SelectedIndex = 0
        ElseIf Valeur_cbo = "2" Then
            cboNbVerre.SelectedIndex = 1
        ElseIf Valeur_cbo = "3" Then
            cboNbVerre.SelectedIndex = 2
        Else
            cboNbVerre.SelectedIndex = 1
        End If
		
    Else
        ' Reached only when 04 is checked and 09, 10 and 11 are not. The 1 to 4 list comes back,
        ' and unmatched text again leaves no selection.
        Valeur_cbo = cboNbVerre.Text
        cboNbVerre.Items.Clear()
        cboNbVerre.Items.Add(CStr(1))
        cboNbVerre.Items.Add(CStr(2))
        cboNbVerre.Items.Add(CStr(3))
        cboNbVerre.Items.Add(CStr(4))
        If Valeur_cbo = "1" Then
            cboNbVerre.SelectedIndex = 0
        ElseIf Valeur_cbo = "2" Then
            cboNbVerre.SelectedIndex = 1
        ElseIf Valeur_cbo = "3" Then
            cboNbVerre.SelectedIndex = 2
        ElseIf Valeur_cbo = "4" Then
            cboNbVerre.SelectedIndex = 3
        End If

    End If
	
    ' Mechanical frames and tabs are hidden and disabled first, then shown again below according
    ' to the checked types.
    fraMecanique01.Visible = False
    fraMecanique05.Visible = False
    fraMecanique06.Visible = False
    Tab_NeigeN65N84.Visible = False
    Tab_Situationduvitrage.Visible = False
    Tab_ventDU.Visible = False
    No_Mecanique_NeigeN65.Enabled = False
    No_Mecanique_situation.Enabled = False
    No_Mecanique_VentDTU.Enabled = False

    fraMecanique04.Enabled = False
	fraMecanique02.Enabled = False
	fraMecanique03.Enabled = False
	
    fraMecanique00.Visible = False
	
    ' fraMecanique00 is shown for types 10 and 11 here and for type 09 further down.
    If chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Checked Then
        fraMecanique00.Visible = True
    End If

    ' Type 04 is the only type that enables frames 02 to 04. They stay disabled otherwise.
    If chkTypesDeCalculs04.CheckState = System.Windows.Forms.CheckState.Checked Then
		fraMecanique02.Enabled = True
		fraMecanique03.Enabled = True
		fraMecanique04.Enabled = True
	End If
	
    ' Index 0 of cboDisposition00 takes txtDisposition11 as an angle in degrees, used as is.
    If cboDisposition00.SelectedIndex = 0 Then
        Inclinaison_projet = Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text))
    ElseIf cboDisposition00.SelectedIndex = 1 Then
        ' Math.Round with a digit count rounds a midpoint to the even neighbour, so a value such
        ' as 26.25 becomes 26.2.
        Inclinaison_projet = CDbl(Round(Math.Atan(Val(Récup_Enregistrement_Params.getNum(txtDisposition11.Text)) / 100) * 180 / Math.PI, 1))
    End If

	If chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked Then
		' The 60° limit is inclusive and is checked after rounding. Example in percent mode: 173
		' gives 59.97°, which rounds to 60.0 and shows the snow and situation tabs, while 175
		' gives 60.26°, which rounds to 60.3 and hides them. The wind tab Tab_ventDU stays hidden
		' in both cases.
		If Inclinaison_projet <= 60 Then 
			fraMecanique01.Visible = True
			fraMecanique05.Visible = True
			fraMecanique06.Visible = True
			Tab_NeigeN65N84.Visible = True
			Tab_Situationduvitrage.Visible = True
			Tab_ventDU.Visible = False
			No_Mecanique_NeigeN65.Enabled = True
			No_Mecanique_situation.Enabled = True
			No_Mecanique_VentDTU.Enabled = False
            TabControlPanel_NeigeN65.Visible = True
            TabControlPanel_Situationduvitrage.Visible = True
		ElseIf Inclinaison_projet > 60 Then 
			fraMecanique01.Visible = False
			fraMecanique05.Visible = False
			fraMecanique06.Visible = False
			Tab_NeigeN65N84.Visible = False
			Tab_Situationduvitrage.Visible = False
			Tab_ventDU.Visible = False
			No_Mecanique_NeigeN65.Enabled = False
			No_Mecanique_situation.Enabled = False
			No_Mecanique_VentDTU.Enabled = False
            TabControlPanel_NeigeN65.Visible = False
            TabControlPanel_Situationduvitrage.Visible = False
        End If
        fraMecanique00.Visible = True
    End If
	
    ' This block sets the final Enabled state of the mechanical tabs. When any of 04, 09, 10 or 11
    ' is checked, it re-enables No_Mecanique_NeigeN65 and No_Mecanique_situation even if the slope
    ' test above disabled them. No_Mecanique_VentDTU ends up disabled on every path through the
    ' method.
    If chkTypesDeCalculs04.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Unchecked And chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Unchecked Then
		No_Mecanique.Enabled = False
		No_Mecanique_NeigeN65.Enabled = False
		No_Mecanique_situation.Enabled = False
		No_Mecanique_VentDTU.Enabled = False
		No_Mecanique_VentNV65.Enabled = False
	Else
		No_Mecanique.Enabled = True
		No_Mecanique_NeigeN65.Enabled = True
		No_Mecanique_situation.Enabled = True
		No_Mecanique_VentDTU.Enabled = False
		No_Mecanique_VentNV65.Enabled = True
	End If

    ' Types 02 and 07 lock all obstacle tabs. Otherwise the tabs disabled at the top of the method
    ' are enabled again.
    If chkTypesDeCalculs02.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs07.CheckState = System.Windows.Forms.CheckState.Checked Then
        No_Obstade.Enabled = False
        No_Obstade_AllegeOpaque.Enabled = False
        No_Obstade_horisontaux.Enabled = False
        No_Obstade_Presence.Enabled = False
    Else
		No_Obstade.Enabled = True
		No_Obstade_AllegeOpaque.Enabled = True
        No_Obstade_horisontaux.Enabled = True
        No_Obstade_Presence.Enabled = True
    End If

    fraDisposition01.Visible = False

	' The disposition frame fraDisposition01 is shown only for types 10 and 11.
	If chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Checked Then
        fraDisposition01.Visible = True
    Else
        fraDisposition01.Visible = False
    End If
	
    ' The glue-face dimension tab belongs to type 11 alone. The type-10 branch below hides it
    ' again.
    If chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Unchecked Then
        Tab_Dimensiondelafacedecollage.Visible = False
        no_Disposition_Dimensiondelafacedecollage.Enabled = False
    Else
        Tab_Dimensiondelafacedecollage.Visible = True
        no_Disposition_Dimensiondelafacedecollage.Enabled = True
    End If
	
    ' Type 11 fixes both choice lists to a single entry and locks them. It also enables the detail
    ' labels, combos and text boxes used for that calculation.
    If chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Checked Then
        cboDisposition01.Items.Clear()
        cboDisposition01.Items.Add(TradText164)
        cboDisposition01.SelectedIndex = 0
        ' cboDisposition09 is not rebuilt here, so it must already hold at least three items.
        ' Otherwise setting index 2 throws, and this part of the method has no exception handler.
        cboDisposition09.SelectedIndex = 2
        cboDisposition01.Enabled = False
        cboDisposition09.Enabled = False
        lblDisposition09.Visible = False
        cboDisposition10.Visible = False
        cboDisposition12.Visible = False
        cboDisposition06.Items.Clear()
        cboDisposition06.Items.Add(TradText163)
        cboDisposition06.SelectedIndex = 0
        fraDisposition02.Visible = True
        no_Disposition_Dimensiondelafacedecollage.Enabled = True
        fraDisposition02.Enabled = True
        chkDisposition06.Enabled = True
        ' The loop enables lblDisposition11 to 24, 26 and 27. The values 10 and 25 touch no
        ' control.
        For i = 10 To 27
            If i = 10 Then
                If i = 25 Then
                Else
                End If
            ElseIf i = 11 Then
                If i = 25 Then
                Else
                    lblDisposition11.Enabled = True
                End If
            ElseIf i = 12 Then
                If i = 25 Then
                Else
                    lblDisposition12.Enabled = True
                End If
            ElseIf i = 13 Then
                If i = 25 Then
                Else
                    lblDisposition13.Enabled = True
                End If
            ElseIf i = 14 Then
                If i = 25 Then
                Else
                    lblDisposition14.Enabled = True
                End If
            ElseIf i = 15 Then
                If i = 25 Then
                Else
                    lblDisposition15.Enabled = True
                End If
            ElseIf i = 16 Then
                If i = 25 Then
                Else
                    lblDisposition16.Enabled = True
                End If
            ElseIf i = 17 Then
                If i = 25 Then
                Else
                    lblDisposition17.Enabled = True
                End If
            ElseIf i = 18 Then
                If i = 25 Then
                Else
                    lblDisposition18.Enabled = True
                End If
            ElseIf i = 19 Then
                If i = 25 Then
                Else
                    lblDisposition19.Enabled = True
                End If
            ElseIf i = 20 Then
                If i = 25 Then
                Else
                    lblDisposition20.Enabled = True
                End If
            ElseIf i = 21 Then
                If i = 25 Then
                Else
                    lblDisposition21.Enabled = True
                End If
            ElseIf i = 22 Then
                If i = 25 Then
                Else
                    lblDisposition22.Enabled = True
                End If
            ElseIf i = 23 Then
                If i = 25 Then
                Else
                    lblDisposition23.Enabled = True
                End If
            ElseIf i = 24 Then
                If i = 25 Then
                Else
                    lblDisposition24.Enabled = True
                End If
            ElseIf i = 26 Then
                If i = 25 Then
                Else
                    lblDisposition26.Enabled = True
                End If
            ElseIf i = 27 Then
                If i = 25 Then
                Else
                    lblDisposition27.Enabled = True
                End If
            End If
        Next i
        ' The text boxes in the following loop are enabled for values 4 to 8 and 10. The value 9
        ' is skipped.
        For i = 3 To 5
            If i = 3 Then
                cboDisposition03.Enabled = True
            ElseIf i = 4 Then 
                cboDisposition04.Enabled = True
            ElseIf i = 5 Then 
                cboDisposition05.Enabled = True
            End If
        Next i
        cboDisposition08.Enabled = True
        lblDisposition08.Visible = True
        cboDisposition11.Visible = True
        lblDisposition08.Enabled = True
        cboDisposition11.Enabled = True
        For i = 4 To 10
            If i = 4 Then
                If i = 9 Then
                Else
                    txtDisposition04.Enabled = True
                End If
            ElseIf i = 5 Then 
                If i = 9 Then
                Else
                    txtDisposition05.Enabled = True
                End If
            ElseIf i = 6 Then 
                If i = 9 Then
                Else
                    txtDisposition06.Enabled = True
                End If
            ElseIf i = 7 Then 
                If i = 9 Then
                Else
                    txtDisposition07.Enabled = True
                End If
            ElseIf i = 8 Then 
                If i = 9 Then
                Else
                    txtDisposition08.Enabled = True
                End If
            ElseIf i = 10 Then 
                If i = 9 Then
                Else
                    txtDisposition10.Enabled = True
                End If
            End If
        Next i
		
	ElseIf chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Checked Then
		' Type 10 uses a single fixed entry, TradText163, and disables the controls that the
		' type-11 branch enables. Unlike type 11, it leaves cboDisposition09 editable at index 2.
		cboDisposition01.Items.Clear()
		cboDisposition01.Items.Add(TradText163)
		cboDisposition01.SelectedIndex = 0
		cboDisposition01.Enabled = False
		cboDisposition09.Enabled = True
        cboDisposition09.SelectedIndex = 2
        lblDisposition09.Visible = False
        cboDisposition10.Visible = False
        cboDisposition12.Visible = False
		
		cboDisposition06.Items.Clear()
		cboDisposition06.Items.Add(TradText163)
		cboDisposition06.SelectedIndex = 0
        fraDisposition02.Visible = False
        Tab_Dimensiondelafacedecollage.Visible = False
        no_Disposition_Dimensiondelafacedecollage.Enabled = False
		
		fraDisposition02.Enabled = False
		chkDisposition06.Enabled = False
		' The loop disables the same labels the type-11 branch enables: 11 to 24, 26 and 27.
		For i = 10 To 27
			If i = 10 Then
				If i = 25 Then
				Else
				End If
			ElseIf i = 11 Then 
				If i = 25 Then
				Else
					lblDisposition11.Enabled = False
				End If
			ElseIf i = 12 Then 
				If i = 25 Then
				Else
					lblDisposition12.Enabled = False
				End If
			ElseIf i = 13 Then 
				If i = 25 Then
				Else
					lblDisposition13.Enabled = False
				End If
			ElseIf i = 14 Then 
				If i = 25 Then
				Else
					lblDisposition14.Enabled = False
				End If
			ElseIf i = 15 Then 
				If i = 25 Then
				Else
					lblDisposition15.Enabled = False
				End If
			ElseIf i = 16 Then 
				If i = 25 Then
				Else
					lblDisposition16.Enabled = False
				End If
			ElseIf i = 17 Then 
				If i = 25 Then
				Else
					lblDisposition17.Enabled = False
				End If
			ElseIf i = 18 Then 
				If i = 25 Then
				Else
					lblDisposition18.Enabled = False
				End If
			ElseIf i = 19 Then 
				If i = 25 Then
				Else
					lblDisposition19.Enabled = False
				End If
			ElseIf i = 20 Then 
				If i = 25 Then
				Else
					lblDisposition20.Enabled = False
				End If
			ElseIf i = 21 Then 
				If i = 25 Then
				Else
					lblDisposition21.Enabled = False
				End If
			ElseIf i = 22 Then 
				If i = 25 Then
				Else
					lblDisposition22.Enabled = False
				End If
			ElseIf i = 23 Then 
				If i = 25 Then
				Else
					lblDisposition23.Enabled = False
				End If
			ElseIf i = 24 Then 
				If i = 25 Then
				Else
					lblDisposition24.Enabled = False
				End If
			ElseIf i = 25 Then 
			ElseIf i = 26 Then 
				If i = 25 Then
				Else
					lblDisposition26.Enabled = False
				End If
			ElseIf i = 27 Then 
				If i = 25 Then
				Else
					lblDisposition27.Enabled = False
				End If
			End If
		Next i
		For i = 3 To 5
			If i = 3 Then
				cboDisposition03.Enabled = False
			ElseIf i = 4 Then 
				cboDisposition04.Enabled = False
			ElseIf i = 5 Then 
				cboDisposition05.Enabled = False
			End If
		Next i
		cboDisposition08.Enabled = False
		For i = 4 To 10
			If i = 4 Then
				If i = 9 Then
				Else
					txtDisposition04.Enabled = False
				End If
			ElseIf i = 5 Then 
				If i = 9 Then
				Else
					txtDisposition05.Enabled = False
				End If
			ElseIf i = 6 Then 
				If i = 9 Then
				Else
					txtDisposition06.Enabled = False
				End If
			ElseIf i = 7 Then 
				If i = 9 Then
				Else
					txtDisposition07.Enabled = False
				End If
			ElseIf i = 8 Then 
				If i = 9 Then
				Else
					txtDisposition08.Enabled = False
				End If
			ElseIf i = 10 Then 
				If i = 9 Then
				Else
					txtDisposition10.Enabled = False
				End If
			End If
		Next i
		
	Else
		' Without type 10 or 11, both lists get two entries and start at index 0. The
		' SelectedIndexChanged handler of cboDisposition01 is then called directly, with that
		' combo as sender, so that its dependent updates run against the rebuilt list.
		cboDisposition01.Enabled = True
		cboDisposition01.Items.Clear()
		cboDisposition01.Items.Add(TradText163)
		cboDisposition01.Items.Add(TradText164)
		cboDisposition01.SelectedIndex = 0
		
        cboDisposition09.Enabled = True
        lblDisposition09.Visible = False
        cboDisposition10.Visible = False
        cboDisposition12.Visible = False
        cboDisposition06.Items.Clear()
		cboDisposition06.Items.Add(TradText163)
		cboDisposition06.Items.Add(TradText164)
		cboDisposition06.SelectedIndex = 0
        cboDisposition01_SelectedIndexChanged(cboDisposition01, New System.EventArgs())
	End If
	
    ' A first visibility pass for the disposition combos. The ElseIf is the exact complement of
    ' the If. Both the desseinBoolean block and the type-08 block below can still override these
    ' states.
    If(chkTypesDeCalculs08.Checked) or (chkTypesDeCalculs04.Checked) or (chkTypesDeCalculs09.Checked) or (chkTypesDeCalculs10.Checked) or (chkTypesDeCalculs11.Checked) Then
        cboDisposition01.Visible = True
        lblDisposition03.Visible = True
        cboDisposition06.Visible = True
        lblDisposition28.Visible = True
        cboDisposition02.Visible = True
        lblDisposition04.Visible = True
        cboDisposition07.Visible = True
        lblDisposition29.Visible = True
    ElseIf (not chkTypesDeCalculs08.Checked) and (not chkTypesDeCalculs04.Checked) and (not chkTypesDeCalculs09.Checked) and (not chkTypesDeCalculs10.Checked) and (not chkTypesDeCalculs11.Checked) Then
        cboDisposition01.Visible = False
        lblDisposition03.Visible = False
        cboDisposition06.Visible = False
        lblDisposition28.Visible = False
        cboDisposition02.Visible = False
        lblDisposition04.Visible = False
        cboDisposition07.Visible = False
        lblDisposition29.Visible = False
    End If

    Dim desseinBoolean As Boolean
    desseinBoolean = False

    ' Sets desseinBoolean when any cboEpaisseurDeLame combo in use holds more than 30; exactly 30
    ' does not count. Which combos are checked follows N_verre, counted from 02 downward: 2 panes
    ' check 02 only, 3 panes check 01 and 02, and 4 or more check all three. Text that Val
    ' cannot read counts as 0.
    For i = 0 To 2
        If i = 0 Then
            If N_verre >= 4 Then
                If CInt(Val(Récup_Enregistrement_Params.getNum(cboEpaisseurDeLame00.Text))) > 30 Then
                    desseinBoolean = True
                End If
            End If
        ElseIf i = 1 Then
            If N_verre >= 3 Then
                If CInt(Val(Récup_Enregistrement_Params.getNum(cboEpaisseurDeLame01.Text))) > 30 Then
                    desseinBoolean = True
                End If
            End If
        ElseIf i = 2 Then
            If N_verre >= 2 Then
                If CInt(Val(Récup_Enregistrement_Params.getNum(cboEpaisseurDeLame02.Text))) > 30 Then
                    desseinBoolean = True
                End If
            End If
        End If
    Next

    ' Whatever the calculation types, a blade thickness over 30 shows the second combos 06 and 07
    ' and switches both labels to TradText211 and TradText212. Otherwise the second combos are
    ' hidden and the labels use TradText213 and TradText214.
    If desseinBoolean Then
        lblDisposition03.Text = TradText211
        lblDisposition04.Text = TradText212
        cboDisposition06.Visible = True
        lblDisposition28.Visible = True
        cboDisposition07.Visible = True
        lblDisposition29.Visible = True

    Else
        lblDisposition03.Text = TradText213
        lblDisposition04.Text = TradText214
        cboDisposition06.Visible = False
        lblDisposition28.Visible = False
        cboDisposition07.Visible = False
        lblDisposition29.Visible = False
    End If
	
    ' chkDisposition05 is shown only for types 08 and 04. Its check state is still read below even
    ' when it is hidden.
    If chkTypesDeCalculs08.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs04.CheckState = System.Windows.Forms.CheckState.Checked Then
        chkDisposition05.Visible = True
    Else
        chkDisposition05.Visible = False
    End If
	
    ' A checked chkDisposition05 gives an eight-entry list, where index 2 is TradText121.
    ' Otherwise the list has six entries and index 2 is TradText128. Both combos are reset to
    ' index 2 on every call, so any earlier choice is lost.
    If chkDisposition05.CheckState = System.Windows.Forms.CheckState.Checked Then
        cboDisposition02.Items.Clear()
        cboDisposition02.Items.Add(TradText119)
        cboDisposition02.Items.Add(TradText120)
        cboDisposition02.Items.Add(TradText121)
        cboDisposition02.Items.Add(TradText122)
        cboDisposition02.Items.Add(TradText123)
        cboDisposition02.Items.Add(TradText124)
        cboDisposition02.Items.Add(TradText125)
        cboDisposition02.Items.Add(TradText126)
        cboDisposition02.SelectedIndex = 2
        cboDisposition07.Items.Clear()
        cboDisposition07.Items.Add(TradText119)
        cboDisposition07.Items.Add(TradText120)
        cboDisposition07.Items.Add(TradText121)
        cboDisposition07.Items.Add(TradText122)
        cboDisposition07.Items.Add(TradText123)
        cboDisposition07.Items.Add(TradText124)
        cboDisposition07.Items.Add(TradText125)
        cboDisposition07.Items.Add(TradText126)
        cboDisposition07.SelectedIndex = 2

    Else
        cboDisposition02.Items.Clear()
        cboDisposition02.Items.Add(TradText119)
        cboDisposition02.Items.Add(TradText120)
        cboDisposition02.Items.Add(TradText128)
        cboDisposition02.Items.Add(TradText129)
        cboDisposition02.Items.Add(TradText130)
        cboDisposition02.Items.Add(TradText126)
        cboDisposition02.SelectedIndex = 2
        cboDisposition07.Items.Clear()
        cboDisposition07.Items.Add(TradText119)
        cboDisposition07.Items.Add(TradText120)
        cboDisposition07.Items.Add(TradText128)
        cboDisposition07.Items.Add(TradText129)
        cboDisposition07.Items.Add(TradText130)
        cboDisposition07.Items.Add(TradText126)
        cboDisposition07.SelectedIndex = 2
    End If

	' Without type 08, both the first and the second combo of this pair are hidden, whatever the
	' blade thickness. With 08, cboDisposition07 keeps the visibility chosen by the thickness
	' test.
	If chkTypesDeCalculs08.CheckState = System.Windows.Forms.CheckState.Checked Then
		cboDisposition02.Visible = True
		lblDisposition04.Visible = True
	Else
		cboDisposition02.Visible = False
        lblDisposition04.Visible = False
        cboDisposition07.Visible = False
        lblDisposition29.Visible = False
    End If
	
    ' chkThermique08 applies to types 03, 10 and 11. When it is hidden it is also unchecked, so a
    ' stale tick cannot remain.
    If chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Checked Then
        chkThermique08.Visible = True
    Else
        chkThermique08.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkThermique08.Visible = False
    End If

    ' The bay-characteristics frame and its tab follow type 07 alone.
    If chkTypesDeCalculs07.CheckState = System.Windows.Forms.CheckState.Checked Then
        fraDisposition03.Visible = True
        No_Disposition_Caracteristiquesrelativesalabaie.Enabled = True
    Else
        fraDisposition03.Visible = False
        No_Disposition_Caracteristiquesrelativesalabaie.Enabled = False
    End If

    ' For type 10 this runs after the disposition branch, which hid lblDisposition09, and shows it
    ' again. This is the final state of that label.
    If chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Checked Then
        cboDisposition09.Enabled = True
        cboDisposition09.SelectedIndex = 2
        lblDisposition09.Visible = True
        cboDisposition10.Visible = False
        cboDisposition12.Visible = False
    End If
	
	
    If chkTypesDeCalculs03.Checked Then
        chkObstacles05.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkObstacles05.Enabled = False
    ElseIf chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Checked Then
        chkObstacles05.Enabled = True
    End If
	
    ' chkObstacles05 stays usable only when none of types 00 to 05, 07, 09, 10 or 11 is checked,
    ' that is with only 06 and/or 08 checked or with nothing checked. This check also sets the
    ' final state after the type-03 test just above.
    If chkTypesDeCalculs00.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs01.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs02.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs04.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs05.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs07.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Checked Or chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Checked Then
        chkObstacles05.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkObstacles05.Enabled = False
    Else
		chkObstacles05.Enabled = True
	End If
	
    ' Called after all the calculation-type states above have been applied. Test_Allege_Obst is
    ' called last, at the very end.
    Test_Chassis_Coulissant()

    ' Type 11 locks the first mechanical grid and its options. The existing grid rows are
    ' discarded, and the Else branch does not restore them.
    If chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Checked Then
        T_grdMecanique01.Enabled = False
        T_grdMecanique01.Rows.Clear()
        For j = 6 To 9
            If j = 6 Then
                chkMecanique06.Enabled = False
                chkMecanique06.CheckState = System.Windows.Forms.CheckState.Unchecked
            ElseIf j = 7 Then
                chkMecanique07.Enabled = False
                chkMecanique07.CheckState = System.Windows.Forms.CheckState.Unchecked
            ElseIf j = 8 Then
                chkMecanique08.Enabled = False
                chkMecanique08.CheckState = System.Windows.Forms.CheckState.Unchecked
            ElseIf j = 9 Then
                chkMecanique09.Enabled = False
                chkMecanique09.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        Next j
        For j = 15 To 18
            If j = 15 Then
                lblMecanique15.Enabled = False
            ElseIf j = 16 Then
                lblMecanique16.Enabled = False
            ElseIf j = 17 Then
                lblMecanique17.Enabled = False
            ElseIf j = 18 Then
                lblMecanique18.Enabled = False
            End If
        Next j
        cboMecanique01.Visible = False
        cboMecanique05.Visible = False
        ' chkMecanique00, 18 and 19 are unchecked in both branches, so every call of this method
        ' clears them.
        chkMecanique00.Enabled = False
        chkMecanique00.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkMecanique18.Enabled = False
        chkMecanique18.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkMecanique19.Enabled = False
        chkMecanique19.CheckState = System.Windows.Forms.CheckState.Unchecked
        For i = 52 To 56
            If i = 52 Then
                lblMecanique52.Enabled = False
            ElseIf i = 53 Then
                lblMecanique53.Enabled = False
            ElseIf i = 54 Then
                lblMecanique54.Enabled = False
            ElseIf i = 55 Then
                lblMecanique55.Enabled = False
            ElseIf i = 56 Then
                lblMecanique56.Enabled = False
            End If
        Next i

    Else
        ' Leaving type 11 re-enables the grid and its options. cboMecanique01 and cboMecanique05
        ' keep whatever visibility they already had.
        T_grdMecanique01.Enabled = True
        For j = 6 To 9
            If j = 6 Then
                chkMecanique06.Enabled = True
            ElseIf j = 7 Then
                chkMecanique07.Enabled = True
            ElseIf j = 8 Then
                chkMecanique08.Enabled = True
            ElseIf j = 9 Then
                chkMecanique09.Enabled = True
            End If
        Next j
        For j = 15 To 18
            If j = 15 Then
                lblMecanique15.Enabled = True
            ElseIf j = 16 Then
                lblMecanique16.Enabled = True
            ElseIf j = 17 Then
                lblMecanique17.Enabled = True
            ElseIf j = 18 Then
                lblMecanique18.Enabled = True
            End If
        Next j
        chkMecanique00.Enabled = True
        chkMecanique00.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkMecanique18.Enabled = True
        chkMecanique18.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkMecanique19.Enabled = True
        chkMecanique19.CheckState = System.Windows.Forms.CheckState.Unchecked
        For i = 52 To 56
            If i = 52 Then
                lblMecanique52.Enabled = True
            ElseIf i = 53 Then
                lblMecanique53.Enabled = True
            ElseIf i = 54 Then
                lblMecanique54.Enabled = True
            ElseIf i = 55 Then
                lblMecanique55.Enabled = True
            ElseIf i = 56 Then
                lblMecanique56.Enabled = True
            End If
        Next i
    End If
	
	' The final call of the method, made once every state above is set.
	Test_Allege_Obst()

End Sub
End Class
