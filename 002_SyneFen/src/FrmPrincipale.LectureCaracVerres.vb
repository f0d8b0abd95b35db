' Fills the glazing energy and light grids from a buffered INI file, and keeps the controls that
' depend on the disposition choices in step. Lecture_Carac_Verres reads Nb_Verres() to get the
' number of glasses. For the highest glass rows whose cell 1 is blank, it copies keyed values from
' the matching VERRE section into the grids: row 0 for one glass, row 1 for two, row 2 for three,
' rows 2 and 3 for four. It also checks each stored air-gap gas index against its gas combo. The
' two disposition handlers convert the inclination field between degrees and percent, using the
' shared flagPercent flag to track the current unit, and enable or disable the wind/snow options
' and the bonding-face panel.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Data.SQLite

Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form

    '-----------------------------------------
    'PROCEDURE QUI LIT LES ENREGISTREMENTS DANS LE REGISTRE 
    'DES VERRES AVEC LEUR CARACTERISTIQUES ASSOCIEES
    '-----------------------------------------
    Sub Lecture_Carac_Verres()

        Dim I As Short    'compteur de boucle
        Dim Rep As String 'nom de section ou de clé attribuée
        Dim Fich As String 'nom du nom de fichier
        Dim Rep0, Rep00 As String
        Dim Rep1, PATHTEMPINI As String
        Dim Rep2, Rep3 As String
        Dim NumVerre As String
        Dim lame_Air As String
        ' Holds the highest valid index of the gas combo for the glass being read; a stored index
        ' above it is treated as out of range.
        Dim lame_Air_Max As Short

        ' Starts empty because the VERRE3 and VERRE4 reads pass lame_Air as their default, so with
        ' no earlier value a missing key still yields "".
        lame_Air = ""

        ' Every read goes to PATHTEMP\Init\Verres.INI, with the full path rebuilt on each call as
        ' PATHTEMPINI + "\" + Fich.
        Fich = "Verres.INI"

        'dossier sauvegarde fichier ini -> fichier tampon pour récup les infos
        PATHTEMPINI = PATHTEMP & "\Init"

        'Numero du verre -> vitrage extérieur
        Rep0 = CStr(Me.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value)

        'affichage des fichiers dans le tableau d'interface
        'en fonction du nombre de verre choisis
        Rep1 = ""
        Rep2 = ""
        Rep3 = ""

        ' Rep1 to Rep3 take cell 1 of a row only when that row exists for the chosen count; other
        ' rows keep "", so each block below also tests Nb_Verres() before treating an empty Rep as
        ' a blank row.
        If Nb_Verres() = 2 Then
            Rep1 = CStr(Me.T_grdCarEne_Vitrages.Rows(1).Cells(1).Value)
        ElseIf Nb_Verres() = 3 Then
            Rep1 = CStr(Me.T_grdCarEne_Vitrages.Rows(1).Cells(1).Value)
            Rep2 = CStr(Me.T_grdCarEne_Vitrages.Rows(2).Cells(1).Value)
        ElseIf Nb_Verres() = 4 Then
            Rep1 = CStr(Me.T_grdCarEne_Vitrages.Rows(1).Cells(1).Value)
            Rep2 = CStr(Me.T_grdCarEne_Vitrages.Rows(2).Cells(1).Value)
            Rep3 = CStr(Me.T_grdCarEne_Vitrages.Rows(3).Cells(1).Value)
        End If

        'Si un seul verre est choisi
        '----------------------------
        If Nb_Verres() = 1 And Rep0 = "" Then
            ' Runs only when cell 1 of row 0 is blank, so a glass already named in the grid is not
            ' overwritten; the loop fills cell 1 itself, so after a non-empty read the next call
            ' skips this block.
            Rep = "VERRE1"
            For I = 1 To 7
                NumVerre = "Tabenerg1" & "(" & CStr(I) & ")"

                ' Every branch makes the same call with cell I, so the chain acts as one
                ' assignment per I; for example, I = 3 reads key "Tabenerg1(3)" into cell 3 of row
                ' 0. Cell 0 of the energy row is never written.
                If I = 1 Then
                    Me.T_grdCarEne_Vitrages.Rows(0).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 2 Then
                    Me.T_grdCarEne_Vitrages.Rows(0).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 3 Then
                    Me.T_grdCarEne_Vitrages.Rows(0).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 4 Then
                    Me.T_grdCarEne_Vitrages.Rows(0).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 5 Then
                    Me.T_grdCarEne_Vitrages.Rows(0).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 6 Then
                    Me.T_grdCarEne_Vitrages.Rows(0).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 7 Then
                    Me.T_grdCarEne_Vitrages.Rows(0).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                End If
            Next I

            ' The light grid uses cells 0 to 4, unlike the energy grid, which starts at cell 1;
            ' the keys follow the same index, so "Tablum1(0)" goes to cell 0.
            For I = 0 To 4
                NumVerre = "Tablum1" & "(" & CStr(I) & ")"

                If I = 0 Then
                    Me.T_grdCarLum_Vitrages.Rows(0).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 1 Then
                    Me.T_grdCarLum_Vitrages.Rows(0).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 2 Then
                    Me.T_grdCarLum_Vitrages.Rows(0).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 3 Then
                    Me.T_grdCarLum_Vitrages.Rows(0).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 4 Then
                    Me.T_grdCarLum_Vitrages.Rows(0).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                End If
            Next I
        End If

        'Si deux verres sont choisis
        '----------------------------
        If Nb_Verres() = 2 And Rep1 = "" Then

            ' With two glasses only row 1 is filled; row 0 is left as is even when blank, because
            ' the one-glass block requires Nb_Verres() = 1.
            Rep = "VERRE2"

            NumVerre = "CboLameAir1"

            ' CboLameAir1 stores the gas combo index for this gap; the "" default means a missing
            ' key becomes "" and then 0 below.
            lame_Air = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")

            ' Items.Count - 1 is the last valid index, narrowed to Short without a cast because
            ' Option Strict is Off; for example, 4 items give 3.
            lame_Air_Max = cboGaz02.Items.Count - 1

            If lame_Air = "" Then
                lame_Air = CStr(0)
            End If

            ' CShort needs a whole-number string, which is why "" is first mapped to "0". Example:
            ' with a maximum of 3, a stored "2" closes frmLameDAireVentile. A stored "5" resets
            ' cboGaz02 to index 0, sets the label to TradText002 and shows TradText093.
            If lame_Air_Max >= CShort(lame_Air) Then
                frmLameDAireVentile.Close()
                NumVerre = "CompoLameAir1"
            Else
                'Nécessaire en cas de changement de verre à sensibilite différente
                cboGaz02.SelectedIndex = 0
                lblPourcentageDAire02.Text = TradText002
                MsgBox(TradText093, , textVersion)
            End If

            ' Same key pattern as VERRE1, with suffix 2, written to row 1 of the energy grid.
            For I = 1 To 7
                NumVerre = "Tabenerg2" & "(" & CStr(I) & ")"

                If I = 1 Then
                    Me.T_grdCarEne_Vitrages.Rows(1).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 2 Then
                    Me.T_grdCarEne_Vitrages.Rows(1).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 3 Then
                    Me.T_grdCarEne_Vitrages.Rows(1).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 4 Then
                    Me.T_grdCarEne_Vitrages.Rows(1).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 5 Then
                    Me.T_grdCarEne_Vitrages.Rows(1).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 6 Then
                    Me.T_grdCarEne_Vitrages.Rows(1).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 7 Then
                    Me.T_grdCarEne_Vitrages.Rows(1).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                End If
            Next I

            ' Light values for the second glass go to row 1, cells 0 to 4.
            For I = 0 To 4
                NumVerre = "Tablum2" & "(" & CStr(I) & ")"

                If I = 0 Then
                    Me.T_grdCarLum_Vitrages.Rows(1).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 1 Then
                    Me.T_grdCarLum_Vitrages.Rows(1).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 2 Then
                    Me.T_grdCarLum_Vitrages.Rows(1).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 3 Then
                    Me.T_grdCarLum_Vitrages.Rows(1).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 4 Then
                    Me.T_grdCarLum_Vitrages.Rows(1).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                End If
            Next I
        End If

        'Si trois verres sont choisis
        '----------------------------
        If (Nb_Verres() = 3 Or Nb_Verres() = 4) AndAlso Rep2 = "" Then

            ' Runs for both three and four glasses and fills row 2; with four glasses the next
            ' block also fills row 3, so one call can fill the two top rows.
            Rep = "VERRE3"

            NumVerre = "CboLameAir2"

            ' The default here is still "", because the VERRE2 block needs Nb_Verres() = 2 and so
            ' cannot have run before this one.
            lame_Air = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, lame_Air)
            If lame_Air = "" Then
                lame_Air = CStr(0)
            End If

            ' This gap's index is checked against cboGaz01; when it is in range, both the
            ' ventilated form and the filling form are closed.
            lame_Air_Max = cboGaz01.Items.Count - 1

            If lame_Air_Max >= CShort(lame_Air) Then
                frmLameDAireVentile.Close()
                frmRemplissageLameDAir.Close()
                NumVerre = "CompoLameAir2"
            Else
                'Nécessaire en cas de changement de verre à sensibilite différente
                cboGaz01.SelectedIndex = 0
                lblPourcentageDAire01.Text = TradText002
                MsgBox(TradText093)
            End If

            ' Energy values for the third glass go to row 2, cells 1 to 7, from keys
            ' "Tabenerg3(1)" to "Tabenerg3(7)".
            For I = 1 To 7
                NumVerre = "Tabenerg3" & "(" & CStr(I) & ")"

                If I = 1 Then
                    Me.T_grdCarEne_Vitrages.Rows(2).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 2 Then
                    Me.T_grdCarEne_Vitrages.Rows(2).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 3 Then
                    Me.T_grdCarEne_Vitrages.Rows(2).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 4 Then
                    Me.T_grdCarEne_Vitrages.Rows(2).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 5 Then
                    Me.T_grdCarEne_Vitrages.Rows(2).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 6 Then
                    Me.T_grdCarEne_Vitrages.Rows(2).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 7 Then
                    Me.T_grdCarEne_Vitrages.Rows(2).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                End If
            Next I

            ' Light values for the third glass go to row 2, cells 0 to 4.
            For I = 0 To 4
                NumVerre = "Tablum3" & "(" & CStr(I) & ")"
                If I = 0 Then
                    Me.T_grdCarLum_Vitrages.Rows(2).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 1 Then
                    Me.T_grdCarLum_Vitrages.Rows(2).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 2 Then
                    Me.T_grdCarLum_Vitrages.Rows(2).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 3 Then
                    Me.T_grdCarLum_Vitrages.Rows(2).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 4 Then
                    Me.T_grdCarLum_Vitrages.Rows(2).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                End If
            Next I

        End If

        'Si quatre verres sont choisis
        '-----------------------------
        If Nb_Verres() = 4 And Rep3 = "" Then

            Rep = "VERRE4"

            NumVerre = "CboLameAir3"

            ' The default is the previous lame_Air, so when the VERRE3 block ran, a missing
            ' CboLameAir3 key keeps the CboLameAir2 value; for example, "2" stays "2" and is then
            ' checked against cboGaz00.
            lame_Air = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, lame_Air)
            If lame_Air = "" Then
                lame_Air = CStr(0)
            End If
            lame_Air_Max = cboGaz00.Items.Count - 1

            If lame_Air_Max >= CShort(lame_Air) Then
                frmLameDAireVentile.Close()
                frmRemplissageLameDAir.Close()
                NumVerre = "CompoLameAir3"
            Else
                'Nécessaire en cas de changement de verre à sensibilite différente
                cboGaz00.SelectedIndex = 0
                lblPourcentageDAire00.Text = TradText002
                ' An out-of-range index for this gap resets cboGaz00 and shows TradText094.
                MsgBox(TradText094, , textVersion)
            End If

            ' Energy values for the fourth glass go to row 3, cells 1 to 7, from keys
            ' "Tabenerg4(1)" to "Tabenerg4(7)".
            For I = 1 To 7
                NumVerre = "Tabenerg4" & "(" & CStr(I) & ")"

                If I = 1 Then
                    Me.T_grdCarEne_Vitrages.Rows(3).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 2 Then
                    Me.T_grdCarEne_Vitrages.Rows(3).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 3 Then
                    Me.T_grdCarEne_Vitrages.Rows(3).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 4 Then
                    Me.T_grdCarEne_Vitrages.Rows(3).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 5 Then
                    Me.T_grdCarEne_Vitrages.Rows(3).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 6 Then
                    Me.T_grdCarEne_Vitrages.Rows(3).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 7 Then
                    Me.T_grdCarEne_Vitrages.Rows(3).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                End If
            Next I

            ' Light values for the fourth glass go to row 3, cells 0 to 4.
            For I = 0 To 4
                NumVerre = "Tablum4" & "(" & CStr(I) & ")"

                If I = 0 Then
                    Me.T_grdCarLum_Vitrages.Rows(3).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 1 Then
                    Me.T_grdCarLum_Vitrages.Rows(3).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 2 Then
                    Me.T_grdCarLum_Vitrages.Rows(3).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 3 Then
                    Me.T_grdCarLum_Vitrages.Rows(3).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                ElseIf I = 4 Then
                    Me.T_grdCarLum_Vitrages.Rows(3).Cells(I).Value = ReadWriteINI.INIRead1(PATHTEMPINI + "\" + Fich, Rep, NumVerre, "")
                End If
            Next I
        End If

    End Sub

    ''' <summary>
    ''' Converts the inclination in txtDisposition11 to the unit of the newly selected item;
    ''' flagPercent records whether the text holds a percent value, so each case converts only when
    ''' the unit actually changes.
    ''' </summary>
    Private Sub cboDisposition00_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDisposition00.SelectedIndexChanged
        Select Case cboDisposition00.SelectedIndex
            Case 0 'Angle(en Degre) ->pente (en %)
                If flagPercent = True Then
                    ' Percent to degrees: Atan takes the slope as a ratio and returns radians, and
                    ' × 180 / PI turns them into degrees; for example, 10 gives Atan(0.1) = 0.0997
                    ' rad, or 5.7. Val returns 0 for text with no leading number, so such text
                    ' becomes 0.
                    txtDisposition11.Text = CStr(Round(Atan(Val(getNum(txtDisposition11.Text)) / 100) * 180 / PI, 1))
                    flagPercent = False 'update le flag pour ne plus rentrer dans 'Case 0'
                End If

            Case 1 'Pente (en %)  -> Angle(en Degre)
                If flagPercent = False Then
                    ' Degrees to percent: the angle goes to radians, and Tan × 100 gives the
                    ' slope; for example, 45 gives 100. Rounding to one decimal at each switch
                    ' means a round trip can drift: 15 gives 8.5, which gives 14.9.
                    txtDisposition11.Text = CStr(Round(Tan(Val(getNum(txtDisposition11.Text)) * Math.PI / 180) * 100, 1))
                    flagPercent = True 'update le flag pour ne plus rentrer dans 'Case 1'
                End If

        End Select
        ' CondSpecTi runs only once isVDLoaded is set and optThermique01 is checked; before that
        ' the text is still converted, but nothing is recalculated.
        If isVDLoaded = True Then
            If optThermique01.Checked = True Then
                CondSpecTi()
            End If
        End If
    End Sub

    Private Sub cboDisposition01_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDisposition01.SelectedIndexChanged

        ' The branches are tested in order: both calculation types unchecked, then
        ' chkTypesDeCalculs11, then chkTypesDeCalculs10, so 11 wins when both boxes are checked.
        If chkTypesDeCalculs10.CheckState = CheckState.Unchecked And chkTypesDeCalculs11.CheckState = CheckState.Unchecked Then
            Select Case cboDisposition01.SelectedIndex
                Case 0
                    'Disposition->DDV
                    cboDisposition09.Enabled = True
                    lblDisposition09.Visible = True
                    cboDisposition10.Visible = False
                    cboDisposition12.Visible = False
                    'visi : ok
                Case 1
                    'Disposition->Avec DDV
                    cboDisposition09.Enabled = False
                    lblDisposition09.Visible = False
                    cboDisposition10.Visible = False
                    cboDisposition12.Visible = False
                    'visi : ok

            End Select
            ' Index 1 disables the wind and snow inputs. It clears every row of T_grdMecanique01,
            ' and those rows are not restored when another index is chosen later.
            If cboDisposition01.SelectedIndex = 1 Then
                'si Disposition -> Avec DDV, pas de calcul de vent ni de neige
                T_grdMecanique01.Enabled = False
                Me.T_grdMecanique01.Rows.Clear() 'RAZ tableau SNBInitial
                chkMecanique06.Enabled = False
                chkMecanique06.CheckState = CheckState.Unchecked
                chkMecanique07.Enabled = False
                chkMecanique07.CheckState = CheckState.Unchecked
                chkMecanique08.Enabled = False
                chkMecanique08.CheckState = CheckState.Unchecked
                chkMecanique09.Enabled = False
                chkMecanique09.CheckState = CheckState.Unchecked
                lblMecanique15.Enabled = False
                lblMecanique16.Enabled = False
                lblMecanique17.Enabled = False
                lblMecanique18.Enabled = False
                cboMecanique01.Visible = False
                cboMecanique05.Visible = False
                chkMecanique00.Enabled = False
                chkMecanique00.CheckState = CheckState.Unchecked
                chkMecanique18.Enabled = False
                chkMecanique18.CheckState = CheckState.Unchecked
                chkMecanique19.Enabled = False
                chkMecanique19.CheckState = CheckState.Unchecked
                lblMecanique52.Enabled = False
                lblMecanique53.Enabled = False
                lblMecanique54.Enabled = False
                lblMecanique55.Enabled = False
                lblMecanique56.Enabled = False
            Else
                ' Any other index, including -1, re-enables these controls. It does not re-check
                ' boxes 06 to 09 or show cboMecanique01 and cboMecanique05 again, while boxes 00,
                ' 18 and 19 end up unchecked in both branches.
                T_grdMecanique01.Enabled = True
                chkMecanique06.Enabled = True
                chkMecanique07.Enabled = True
                chkMecanique08.Enabled = True
                chkMecanique09.Enabled = True
                lblMecanique15.Enabled = True
                lblMecanique16.Enabled = True
                lblMecanique17.Enabled = True
                lblMecanique18.Enabled = True
                chkMecanique00.Enabled = True
                chkMecanique00.CheckState = CheckState.Unchecked
                chkMecanique18.Enabled = True
                chkMecanique18.CheckState = CheckState.Unchecked
                chkMecanique19.Enabled = True
                chkMecanique19.CheckState = CheckState.Unchecked
                lblMecanique52.Enabled = True
                lblMecanique53.Enabled = True
                lblMecanique54.Enabled = True
                lblMecanique55.Enabled = True
                lblMecanique56.Enabled = True
            End If

        ElseIf chkTypesDeCalculs11.CheckState = CheckState.Checked Then
            ' With this calculation type, cboDisposition09 is forced to index 2 and locked, and
            ' the mechanical controls are left as they are.
            cboDisposition09.SelectedIndex = 2
            cboDisposition09.Enabled = False
            lblDisposition09.Visible = False
            cboDisposition10.Visible = False
            cboDisposition12.Visible = False
        ElseIf chkTypesDeCalculs10.CheckState = CheckState.Checked Then
            ' With this calculation type alone, cboDisposition09 is set to index 2 but stays
            ' editable, and the same index 1 rule for the mechanical inputs follows.
            cboDisposition09.Enabled = True
            cboDisposition09.SelectedIndex = 2
            lblDisposition09.Visible = True
            cboDisposition10.Visible = False
            cboDisposition12.Visible = False
            If cboDisposition01.SelectedIndex = 1 Then
                'si Disposition -> Avec DDV, pas de calcul de vent ni de neige
                T_grdMecanique01.Enabled = False
                Me.T_grdMecanique01.Rows.Clear() 'RAZ tableau SNBInitial
                chkMecanique06.Enabled = False
                chkMecanique06.CheckState = CheckState.Unchecked
                chkMecanique07.Enabled = False
                chkMecanique07.CheckState = CheckState.Unchecked
                chkMecanique08.Enabled = False
                chkMecanique08.CheckState = CheckState.Unchecked
                chkMecanique09.Enabled = False
                chkMecanique09.CheckState = CheckState.Unchecked
                lblMecanique15.Enabled = False
                lblMecanique16.Enabled = False
                lblMecanique17.Enabled = False
                lblMecanique18.Enabled = False
                cboMecanique01.Visible = False
                cboMecanique05.Visible = False
                chkMecanique00.Enabled = False
                chkMecanique00.CheckState = CheckState.Unchecked
                chkMecanique18.Enabled = False
                chkMecanique18.CheckState = CheckState.Unchecked
                chkMecanique19.Enabled = False
                chkMecanique19.CheckState = CheckState.Unchecked
                lblMecanique52.Enabled = False
                lblMecanique53.Enabled = False
                lblMecanique54.Enabled = False
                lblMecanique55.Enabled = False
                lblMecanique56.Enabled = False
            Else
                T_grdMecanique01.Enabled = True
                chkMecanique06.Enabled = True
                chkMecanique07.Enabled = True
                chkMecanique08.Enabled = True
                chkMecanique09.Enabled = True
                lblMecanique15.Enabled = True
                lblMecanique16.Enabled = True
                lblMecanique17.Enabled = True
                lblMecanique18.Enabled = True
                chkMecanique18.Enabled = True
                chkMecanique00.Enabled = True
                chkMecanique00.CheckState = CheckState.Unchecked
                chkMecanique18.Enabled = True
                chkMecanique18.CheckState = CheckState.Unchecked
                chkMecanique19.Enabled = True
                chkMecanique19.CheckState = CheckState.Unchecked
                lblMecanique52.Enabled = True
                lblMecanique53.Enabled = True
                lblMecanique54.Enabled = True
                lblMecanique55.Enabled = True
                lblMecanique56.Enabled = True
            End If
        End If
        'Si le choix = Sup Lat + Acrotère
        If cboDisposition01.Text = TradText164 Then
            ' The bonding-face tab is shown only when the selected toolbox node is one of these
            ' four disposition nodes; the frame and the node are enabled whatever node is
            ' selected.
            If AdvTree_Select_Toolbox.SelectedNode IsNot Nothing AndAlso (AdvTree_Select_Toolbox.SelectedNode.Name = "No_Disposition" Or AdvTree_Select_Toolbox.SelectedNode.Name = "No_Disposition_Miseenoeuvre" Or AdvTree_Select_Toolbox.SelectedNode.Name = "No_Disposition_Caracteristiquesrelativesalabaie" Or AdvTree_Select_Toolbox.SelectedNode.Name = "no_Disposition_Dimensiondelafacedecollage") Then
                Tab_Dimensiondelafacedecollage.Visible = True
            End If
            fraDisposition02.Visible = True
            no_Disposition_Dimensiondelafacedecollage.Enabled = True


        ElseIf cboDisposition06.SelectedIndex <> 1 Then
            ' Hiding happens only when cboDisposition06.SelectedIndex is not 1; at index 1 the
            ' frame, tab and node keep their current state.
            fraDisposition02.Visible = False
            Tab_Dimensiondelafacedecollage.Visible = False
            no_Disposition_Dimensiondelafacedecollage.Enabled = False
        End If
    End Sub


End Class
