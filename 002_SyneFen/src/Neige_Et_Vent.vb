''' <summary>
''' Fills the localisation part of FrmPrincipale from a chosen department and derives wind and snow
''' values from it. Choix_Dep has region_vent and Region_neige read the department's four wind
''' records and eight snow records from fixed-length random-access files into the module arrays reg,
''' canton, reg_neige and canton_neige. It then shows one option per canton and either sets a zone
''' directly or hands over to Opt_Vent_Clique and Opt_Neige_Clique. Opt_Neige_Clique turns the snow
''' zone into base loads, adjusts them for the total altitude and writes the results into the form,
''' while Opt_Vent_Clique sets two wind values for the zone. The functions from Trouver_Zone_Vent to
''' Calcul_P read those form fields back, so they only give meaningful values after the zone choice
''' has run. Calc_Coefal works apart from the rest, on inclin, Versant and zone.
''' </summary>
Module Neige_Et_Vent

    Dim vieux As Short
    ''' <summary>
    ''' Holds the department name from the fourth and last wind record read by region_vent.
    ''' </summary>
    Dim départ As String
    ''' <summary>
    ''' Flag shared by the loops of Choix_Dep. It is set when at least one wind or snow canton
    ''' option stays visible, and that decides whether a click handler is called with its whole-list
    ''' index; it is assigned 0 and True, so 0 reads as False.
    ''' </summary>
    Dim var As Boolean

    ''' <summary>
    ''' 1-based position of the chosen snow zone entry, written both by Choix_Dep and by
    ''' Opt_Neige_Clique.
    ''' </summary>
    Dim no_liste As Short

    ''' <summary>
    ''' Layout of one snow record as FileGet reads it: department number, name, zone code and canton
    ''' text, each a fixed-length string whose padding RTrim removes after reading.
    ''' </summary>
    Private Structure enreg_neige
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=2)> Public ano_dep As String
        <VBFixedString(30), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=30)> Public bnom_dep As String
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=2)> Public cregion As String
        <VBFixedString(321), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=320)> Public dcanton As String
    End Structure

    ''' <summary>
    ''' Layout of one wind record; its four VBFixedString lengths, 2 + 30 + 1 + 442, add up to the
    ''' record length of 475 that region_vent passes to FileOpen.
    ''' </summary>
    Private Structure enreg_vent
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=2)> Public ano_dep As String
        <VBFixedString(30), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=30)> Public bnom_dep As String
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1)> Public cregion As String
        <VBFixedString(442), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=440)> Public dcanton As String
    End Structure

    ''' <summary>
    ''' Wind zone codes of the current department, filled at indices 1 to 4 by region_vent; index 0
    ''' is not used.
    ''' </summary>
    <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Private reg(5) As String
    <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Private Régionvent(5) As String
    ''' <summary>
    ''' Snow zone codes at indices 1 to 8 as read by Region_neige, compared with the codes A1 to E
    ''' in Opt_Neige_Clique.
    ''' </summary>
    <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Private reg_neige(8) As String
    ''' <summary>
    ''' Wind canton texts at indices 1 to 4, rewritten by region_vent into the multi-line form shown
    ''' on the options.
    ''' </summary>
    <VBFixedString(440), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=440)> Private canton(8) As String
    ''' <summary>
    ''' Snow canton texts at indices 1 to 8; Choix_Dep rewrites slots 1 to 6 into display form
    ''' before showing them.
    ''' </summary>
    <VBFixedString(357), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=357)> Private canton_neige(8) As String

    ''' <summary>
    ''' Runs when a department is chosen. It clears both zone boxes and hides every canton option,
    ''' then loads and shows the new ones; an empty combo text stops right after this reset.
    ''' </summary>
    Public Sub Choix_Dep()
        FrmPrincipale.txtLocalisation02.Text = ""
        FrmPrincipale.txtLocalisation03.Text = ""
        FrmPrincipale.OptLocalisation1_00.Visible = False
        FrmPrincipale.OptLocalisation1_01.Visible = False
        FrmPrincipale.OptLocalisation1_02.Visible = False
        FrmPrincipale.OptLocalisation1_03.Visible = False
        FrmPrincipale.OptLocalisation1_04.Visible = False
        FrmPrincipale.OptLocalisation1_05.Visible = False
        FrmPrincipale.OptLocalisation1_06.Visible = False
        FrmPrincipale.OptLocalisation2_00.Visible = False
        FrmPrincipale.OptLocalisation2_01.Visible = False
        FrmPrincipale.OptLocalisation2_02.Visible = False
        FrmPrincipale.OptLocalisation2_03.Visible = False
        FrmPrincipale.OptLocalisation2_04.Visible = False
        ' The last option of each group starts visible and is hidden again only when a
        ' whole-department record matches further down.
        FrmPrincipale.OptLocalisation1_06.Visible = True
        FrmPrincipale.OptLocalisation2_04.Visible = True
        var = 0
        Dim numéro As String
        numéro = FrmPrincipale.cboLocalisation.Text
        If numéro = "" Then Exit Sub
        Try
            Dim numdep, nomdep, nom, complément As String
            Dim No_dep, k As Short
            Dim i, j As Integer
            ' getNum takes the numeric part of the combo text and Val converts it; a result with
            ' no leading digits gives 0, which passes neither test below, so only the reset
            ' remains.
            No_dep = Val(Récup_Enregistrement_Params.getNum(numéro))


            nomdep = Right(numéro, Len(numéro) - 4)

            ' Numbers above 96 get wind zone 5 directly and no snow data; a number of exactly 96
            ' passes neither test and keeps the reset state.
            If No_dep > 96 Then
                FrmPrincipale.txtLocalisation03.Text = "5"
                Exit Sub
            End If
            If No_dep < 96 And No_dep > 0 Then
                ' Loads canton(1..4) and reg(1..4) for the department before the four slots are
                ' examined.
                Call region_vent((No_dep))
                ' Each k drives one of the options 2_00 to 2_03. A canton text not starting with
                ' "0" is shown on its option, while a text whose first three characters equal
                ' those of TradText252 puts its zone code straight into txtLocalisation03 and
                ' hides both that option and 2_04.
                For k = 1 To 4
                    If k = 1 Then
                        If Mid(canton(k), 1, 1) <> "0" Then
                            FrmPrincipale.OptLocalisation2_00.Visible = True
                            FrmPrincipale.OptLocalisation2_00.Text = RTrim(canton(k))
                        End If
                        If Mid(canton(k), 1, 3) = Mid(TradText252, 1, 3) Then
                            FrmPrincipale.txtLocalisation03.Text = RTrim(reg(k))
                            FrmPrincipale.OptLocalisation2_00.Visible = False
                            FrmPrincipale.OptLocalisation2_04.Visible = False
                        End If
                        ' var is tested after the match step, so a slot hidden by that step does
                        ' not count as a choice.
                        If FrmPrincipale.OptLocalisation2_00.Visible = True Then var = True
                    End If
                    If k = 2 Then
                        If Mid(canton(k), 1, 1) <> "0" Then
                            FrmPrincipale.OptLocalisation2_01.Visible = True
                            FrmPrincipale.OptLocalisation2_01.Text = RTrim(canton(k))
                        End If
                        If Mid(canton(k), 1, 3) = Mid(TradText252, 1, 3) Then
                            FrmPrincipale.txtLocalisation03.Text = RTrim(reg(k))
                            FrmPrincipale.OptLocalisation2_01.Visible = False
                            FrmPrincipale.OptLocalisation2_04.Visible = False
                        End If
                        If FrmPrincipale.OptLocalisation2_01.Visible = True Then var = True
                    End If
                    If k = 3 Then
                        If Mid(canton(k), 1, 1) <> "0" Then
                            FrmPrincipale.OptLocalisation2_02.Visible = True
                            FrmPrincipale.OptLocalisation2_02.Text = RTrim(canton(k))
                        End If
                        If Mid(canton(k), 1, 3) = Mid(TradText252, 1, 3) Then
                            FrmPrincipale.txtLocalisation03.Text = RTrim(reg(k))
                            FrmPrincipale.OptLocalisation2_02.Visible = False
                            FrmPrincipale.OptLocalisation2_04.Visible = False
                        End If
                        If FrmPrincipale.OptLocalisation2_02.Visible = True Then var = True
                    End If
                    If k = 4 Then
                        If Mid(canton(k), 1, 1) <> "0" Then
                            FrmPrincipale.OptLocalisation2_03.Visible = True
                            FrmPrincipale.OptLocalisation2_03.Text = RTrim(canton(k))
                        End If
                        If Mid(canton(k), 1, 3) = Mid(TradText252, 1, 3) Then
                            FrmPrincipale.txtLocalisation03.Text = RTrim(reg(k))
                            FrmPrincipale.OptLocalisation2_03.Visible = False
                            FrmPrincipale.OptLocalisation2_04.Visible = False
                        End If
                        If FrmPrincipale.OptLocalisation2_03.Visible = True Then var = True
                    End If
                Next k
                ' With options to choose from, Opt_Vent_Clique(4) takes the zone from the position
                ' of the last visible option, e.g. 2_00 and 2_01 visible gives zone 2; when none
                ' is visible, the two wind labels are not refreshed by this routine.
                If var = True Then
                    Opt_Vent_Clique((4))
                End If

                ' Snow data is read only after the wind step has finished with var, which is then
                ' reset so it reflects the snow options alone.
                Call Region_neige((No_dep))
                var = 0
                ' Slots 1 to 6 with text are split at up to two "EOL" markers, skipping the marker
                ' and the one character after it, then rejoined on separate lines followed by two
                ' "+" lines. For "10EOL aaEOL bb", i is 3 and j is 9, giving "10", "aa" and "bb";
                ' slots 7 and 8 keep their text as read.
                For k = 1 To 6
                    If Mid(canton_neige(k), 1, 1) <> "0" Then
                        i = InStr(1, canton_neige(k), "EOL")
                        j = InStr(i + 1, canton_neige(k), "EOL")
                        ' Without a first marker the slot is left untouched; without a second one
                        ' the name runs to the end and the third line is empty.
                        If i > 0 Then
                            numdep = Mid(canton_neige(k), 1, i - 1) & vbNewLine
                            ' Mid with a length past the end of the string returns the rest of it.
                            nom = Mid(canton_neige(k), i + 4, canton_neige(k).Length) & vbNewLine
                            complément = ""
                            If j > 0 Then
                                nom = Mid(canton_neige(k), i + 4, j - i - 4) & vbNewLine
                                complément = Mid(canton_neige(k), j + 4, canton_neige(k).Length) & vbNewLine
                            End If
                            canton_neige(k) = numdep & nom & complément & "+" & vbNewLine & "+"
                        End If
                    End If
                Next k
                ' Shows options 1_00 to 1_05 for the first six slots with text and expands both
                ' localisation frames so they can be seen; slots 7 and 8 only take part in the
                ' whole-department test.
                For k = 1 To 8
                    If Mid(canton_neige(k), 1, 1) <> "0" Then
                        If k = 1 Then
                            FrmPrincipale.OptLocalisation1_00.Visible = True
                            FrmPrincipale.OptLocalisation1_00.Text = RTrim(canton_neige(k))
                            FrmPrincipale.fraLocalisation02.Expanded = True
                            FrmPrincipale.fraLocalisation01.Expanded = True
                        End If
                        If k = 2 Then
                            FrmPrincipale.OptLocalisation1_01.Visible = True
                            FrmPrincipale.OptLocalisation1_01.Text = RTrim(canton_neige(k))
                            FrmPrincipale.fraLocalisation02.Expanded = True
                            FrmPrincipale.fraLocalisation01.Expanded = True
                        End If
                        If k = 3 Then
                            FrmPrincipale.OptLocalisation1_02.Visible = True
                            FrmPrincipale.OptLocalisation1_02.Text = RTrim(canton_neige(k))
                            FrmPrincipale.fraLocalisation02.Expanded = True
                            FrmPrincipale.fraLocalisation01.Expanded = True
                        End If
                        If k = 4 Then
                            FrmPrincipale.OptLocalisation1_03.Visible = True
                            FrmPrincipale.OptLocalisation1_03.Text = RTrim(canton_neige(k))
                            FrmPrincipale.fraLocalisation02.Expanded = True
                            FrmPrincipale.fraLocalisation01.Expanded = True
                        End If
                        If k = 5 Then
                            FrmPrincipale.OptLocalisation1_04.Visible = True
                            FrmPrincipale.OptLocalisation1_04.Text = RTrim(canton_neige(k))
                            FrmPrincipale.fraLocalisation02.Expanded = True
                            FrmPrincipale.fraLocalisation01.Expanded = True
                        End If
                        If k = 6 Then
                            FrmPrincipale.OptLocalisation1_05.Visible = True
                            FrmPrincipale.OptLocalisation1_05.Text = RTrim(canton_neige(k))
                            FrmPrincipale.fraLocalisation02.Expanded = True
                            FrmPrincipale.fraLocalisation01.Expanded = True
                        End If
                    End If
                    ' A matching slot sets the zone code and no_liste itself and calls
                    ' Opt_Neige_Clique with k - 1, so that reg_neige(k) is the zone used. It then
                    ' hides its own option and 1_06.
                    If Mid(canton_neige(k), 1, 3) = Mid(TradText252, 1, 3) Then
                        FrmPrincipale.txtLocalisation02.Text = RTrim(reg_neige(k))
                        no_liste = k
                        ' The loads of the whole-department zone, as a click on its canton gives.
                        Opt_Neige_Clique(k - 1)
                        If k = 1 Then
                            FrmPrincipale.OptLocalisation1_00.Visible = False
                        ElseIf k = 2 Then
                            FrmPrincipale.OptLocalisation1_01.Visible = False
                        ElseIf k = 3 Then
                            FrmPrincipale.OptLocalisation1_02.Visible = False
                        ElseIf k = 4 Then
                            FrmPrincipale.OptLocalisation1_03.Visible = False
                        ElseIf k = 5 Then
                            FrmPrincipale.OptLocalisation1_04.Visible = False
                        ElseIf k = 6 Then
                            FrmPrincipale.OptLocalisation1_05.Visible = False
                        End If
                        FrmPrincipale.OptLocalisation1_06.Visible = False
                    End If
                    ' Counted after the match step, so an option hidden by that step does not set
                    ' var.
                    If k = 1 Then
                        If FrmPrincipale.OptLocalisation1_00.Visible = True Then var = True
                    ElseIf k = 2 Then
                        If FrmPrincipale.OptLocalisation1_01.Visible = True Then var = True
                    ElseIf k = 3 Then
                        If FrmPrincipale.OptLocalisation1_02.Visible = True Then var = True
                    ElseIf k = 4 Then
                        If FrmPrincipale.OptLocalisation1_03.Visible = True Then var = True
                    ElseIf k = 5 Then
                        If FrmPrincipale.OptLocalisation1_04.Visible = True Then var = True
                    ElseIf k = 6 Then
                        If FrmPrincipale.OptLocalisation1_05.Visible = True Then var = True
                    End If
                Next k
                ' When no snow option is visible, the loads were set above from the zone of the
                ' whole department.
                If var = True Then
                    ' Index 6 makes Opt_Neige_Clique take the zone from the position of the last
                    ' visible option rather than from reg_neige.
                    Opt_Neige_Clique((6))
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form_Load()
    End Sub

    ''' <summary>
    ''' Sets the snow zone and its loads. Index 0 to 5 selects reg_neige(Index + 1) directly; Index
    ''' 6 uses the position of the last visible option among 1_00 to 1_05. The base loads then feed
    ''' the altitude formulas and the form fields below.
    ''' </summary>
    Public Sub Opt_Neige_Clique(ByRef Index As Short)
        Dim j As Object = 0
        Dim i As Short
        ' j ends as the 1-based position of the last visible option, later ones overwriting
        ' earlier ones, or 0 when none is visible.
        For i = 0 To 5
            If i = 0 Then
                If FrmPrincipale.OptLocalisation1_00.Visible Then j = i + 1
            ElseIf i = 1 Then
                If FrmPrincipale.OptLocalisation1_01.Visible Then j = i + 1
            ElseIf i = 2 Then
                If FrmPrincipale.OptLocalisation1_02.Visible Then j = i + 1
            ElseIf i = 3 Then
                If FrmPrincipale.OptLocalisation1_03.Visible Then j = i + 1
            ElseIf i = 4 Then
                If FrmPrincipale.OptLocalisation1_04.Visible Then j = i + 1
            ElseIf i = 5 Then
                If FrmPrincipale.OptLocalisation1_05.Visible Then j = i + 1
            End If
        Next i
        Dim txt As String = ""
        ' Maps a position to a code in table order. j reaches at most 6 here, so D and E only come
        ' through reg_neige; with j at 0, txt stays empty, no case below sets loads and the
        ' earlier Pno and S0 values remain.
        Select Case j
            Case 1
                ' The codes are those of reg_neige, read without trailing spaces ("D", not "D ").
                txt = "A1"
                no_liste = 1
            Case 2
                txt = "A2"
                no_liste = 2
            Case 3
                txt = "B1"
                no_liste = 3
            Case 4
                txt = "B2"
                no_liste = 4
            Case 5
                txt = "C1"
                no_liste = 5
            Case 6
                txt = "C2"
                no_liste = 6
            Case 7
                txt = "D"
                no_liste = 7
            Case 8
                txt = "E"
                no_liste = 8
        End Select
        If Index = 6 Then
            FrmPrincipale.txtLocalisation02.Text = txt
        Else
            FrmPrincipale.txtLocalisation02.Text = reg_neige(Index + 1)
            no_liste = Index + 1
        End If
        ' Both tables hold the same base loads per zone, and a code outside them leaves the
        ' previous values in place; zones A1, C1 and E carry 0 for both accidental values.
        If Index = 6 Then
            Select Case txt
                Case "A1"
                    Pno_normale = 350
                    Pno_extreme = 600
                    Pno_accidentelle = 0

                    S0_min_N84_normale = 450
                    S0_min_N84_accidentelle = 0
                Case "A2"
                    Pno_normale = 350
                    Pno_extreme = 600
                    Pno_accidentelle = 800

                    S0_min_N84_normale = 450
                    S0_min_N84_accidentelle = 1000
                Case "B1"
                    Pno_normale = 450
                    Pno_extreme = 750
                    Pno_accidentelle = 800

                    S0_min_N84_normale = 550
                    S0_min_N84_accidentelle = 1000
                Case "B2"
                    Pno_normale = 450
                    Pno_extreme = 750
                    Pno_accidentelle = 1080

                    S0_min_N84_normale = 550
                    S0_min_N84_accidentelle = 1350
                Case "C1"
                    Pno_normale = 550
                    Pno_extreme = 900
                    Pno_accidentelle = 0

                    S0_min_N84_normale = 650
                    S0_min_N84_accidentelle = 0
                Case "C2"
                    Pno_normale = 550
                    Pno_extreme = 900
                    Pno_accidentelle = 1080

                    S0_min_N84_normale = 650
                    S0_min_N84_accidentelle = 1350
                Case "D"
                    Pno_normale = 800
                    Pno_extreme = 1300
                    Pno_accidentelle = 1440

                    S0_min_N84_normale = 900
                    S0_min_N84_accidentelle = 1800
                Case "E"
                    Pno_normale = 1150
                    Pno_extreme = 1900
                    Pno_accidentelle = 0

                    S0_min_N84_normale = 1400
                    S0_min_N84_accidentelle = 0
            End Select
        Else
            Select Case reg_neige(Index + 1)
                Case "A1"
                    Pno_normale = 350
                    Pno_extreme = 600
                    Pno_accidentelle = 0

                    S0_min_N84_normale = 450
                    S0_min_N84_accidentelle = 0
                Case "A2"
                    Pno_normale = 350
                    Pno_extreme = 600
                    Pno_accidentelle = 800

                    S0_min_N84_normale = 450
                    S0_min_N84_accidentelle = 1000
                Case "B1"
                    Pno_normale = 450
                    Pno_extreme = 750
                    Pno_accidentelle = 800

                    S0_min_N84_normale = 550
                    S0_min_N84_accidentelle = 1000
                Case "B2"
                    Pno_normale = 450
                    Pno_extreme = 750
                    Pno_accidentelle = 1080

                    S0_min_N84_normale = 550
                    S0_min_N84_accidentelle = 1350
                Case "C1"
                    Pno_normale = 550
                    Pno_extreme = 900
                    Pno_accidentelle = 0

                    S0_min_N84_normale = 650
                    S0_min_N84_accidentelle = 0
                Case "C2"
                    Pno_normale = 550
                    Pno_extreme = 900
                    Pno_accidentelle = 1080

                    S0_min_N84_normale = 650
                    S0_min_N84_accidentelle = 1350
                Case "D"
                    Pno_normale = 800
                    Pno_extreme = 1300
                    Pno_accidentelle = 1440

                    S0_min_N84_normale = 900
                    S0_min_N84_accidentelle = 1800
                Case "E"
                    Pno_normale = 1150
                    Pno_extreme = 1900
                    Pno_accidentelle = 0

                    S0_min_N84_normale = 1400
                    S0_min_N84_accidentelle = 0
            End Select
        End If
        Dim Alt As Double
        ' Calcul de l'altitude totale
        Alt = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtLocalisation00.Text))
        ' Total altitude is txtLocalisation00 plus txtLocalisation01; the same txtLocalisation01
        ' value serves as the height in Calcul_qH_Sur_q10 and Calcul_Delta.
        Altitude_tot_projet = Alt + Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtLocalisation01.Text))

        Try

            '-------------------
            '   Cas Normal

            If Altitude_tot_projet > 0200 And Altitude_tot_projet <= 0500 Then

                ' Equals Pno + (A - 200), so B1 (450) at 400 m gives 650. The bands join without
                ' jumps: the increase is 300 at 500 m and 2800 at 1500 m, the constants 30 and 280
                ' of the next bands multiplied by 10.
                Pn_normale = (Pno_normale / 10 + (Altitude_tot_projet - 200) / 10) * 10

            ElseIf Altitude_tot_projet > 0500 And Altitude_tot_projet <= 1500 Then

                ' Equals Pno + 300 + 2.5 × (A - 500); B1 at 1000 m gives 450 + 300 + 1250 = 2000.
                Pn_normale = (Pno_normale / 10 + 30 + (Altitude_tot_projet - 500) / 4) * 10

            ElseIf Altitude_tot_projet > 1500 And Altitude_tot_projet <= 2000 Then

                ' Equals Pno + 2800 + 4 × (A - 1500).
                Pn_normale = (Pno_normale / 10 + 280 + (Altitude_tot_projet - 1500) / 2.5) * 10

            Else

                ' At 200 m or below, and above 2000 m, the base load is kept unchanged.
                Pn_normale = Pno_normale

            End If

            '-------------------------------
            '   Cas Extrême

            If Altitude_tot_projet > 0200 And Altitude_tot_projet <= 0500 Then

                ' Adds (A - 200)/0.6: B1 (750) at 400 m gives 750 + 333.3, shown as 1083 once the
                ' format rounds it.
                Pn_extreme = (Pno_extreme / 10 + (Altitude_tot_projet - 200) / 6) * 10

            ElseIf Altitude_tot_projet > 0500 And Altitude_tot_projet <= 1500 Then

                ' At 1500 m this band reaches an increase of about 4667, which the next band
                ' rounds to its constant 467 × 10.
                Pn_extreme = (Pno_extreme / 10 + 50 + (Altitude_tot_projet - 500) / 2.4) * 10

            ElseIf Altitude_tot_projet > 1500 And Altitude_tot_projet <= 2000 Then

                Pn_extreme = (Pno_extreme / 10 + 467 + (Altitude_tot_projet - 1500) / 1.5) * 10

            Else

                Pn_extreme = Pno_extreme

            End If

            ' The accidental load does not depend on altitude.
            Pn_accidentelle = Pno_accidentelle '

            'Dans la DTU 39 il y a deux tableaux différents.
            'Avant l'altitude 2000 mètres, Pnormal est FONCTION DE la zone d'enneigement
            'alors qu'après 2000 mètres, Pnormal ne sel plus fonction de la zone d'enneigement
            'Il est par contre fonction de hs qui se déduit de l'altitude du pourjet
            'Pour lever l'ambiguité de choix du tableau il a, par sage précaution, été deidé de bloquer l'accès au calcul de l'épaisseur 
            'pour une altitude supérieure à 2000 mtres

            If Altitude_tot_projet > 2000 Then
                ' Above 2000 m the three fields become editable so prescribed values can be typed
                ' in, and the computed loads are not written to them; they stay only in the shared
                ' variables.
                FrmPrincipale.Charge_neige_base00.Enabled = True
                FrmPrincipale.Charge_neige_base00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
                FrmPrincipale.Charge_neige_base01.Enabled = True
                FrmPrincipale.Charge_neige_base01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
                FrmPrincipale.Charge_neige_base02.Enabled = True
                FrmPrincipale.Charge_neige_base02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
                FrmPrincipale.lblMecanique38.Visible = True
                FrmPrincipale.lblMecanique38.Text = "Lorsque l'altitude est supérieure à 2000 m, il y a prescription obligatoire, dans le cahier des charges, des charges de neiges à prendre en compte dans les calculs"
            Else

                FrmPrincipale.lblMecanique38.Visible = False
                FrmPrincipale.Charge_neige_base00.Enabled = False
                FrmPrincipale.Charge_neige_base00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                FrmPrincipale.Charge_neige_base01.Enabled = False
                FrmPrincipale.Charge_neige_base01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                FrmPrincipale.Charge_neige_base02.Enabled = False
                FrmPrincipale.Charge_neige_base02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)

                ' Below 2000 m the fields are read-only and show the computed loads rounded to
                ' whole units by the format.
                FrmPrincipale.Charge_neige_base00.Text = Format(Pn_normale, "#########0")

                FrmPrincipale.Charge_neige_base01.Text = Format(Pn_extreme, "#########0")

                FrmPrincipale.Charge_neige_base02.Text = Format(Pn_accidentelle, "#########0")

            End If

            ' Recomputes the same total altitude from the same two fields.
            Alt = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtLocalisation00.Text))

            ' Calcul de l'altitude totale
            Altitude_tot_projet = Alt + Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtLocalisation01.Text))

            '-------------------
            '   Cas Accidentel
            'Dans la DTU 39 il y a deux tableaux différents.
            'Avant l'altitude 2000 mètres, S0_min_N84_accidentel est constant
            'alors qu'après 2000 mètres, S0_min_N84_accidentel et lui
            'est linéairement croissant en fonction de l'altitude
            'Pour lever l'ambiguité de choix du tableau il a, par sage précaution, été deidé de 
            'bloquer l'accès au calcul de l'épaisseur 
            'pour une altitude supérieure à 2000 mètres

            FrmPrincipale.Charge_neige_base04.Text = Format(S0_min_N84_accidentelle, "#########0")

            ' Charge_neige_base04 was filled with the accidental minimum just before, whatever the
            ' altitude. Above 2000 m fields 03 and 04 become editable and S0_N84_normale keeps
            ' whatever value it held before this call.
            If Altitude_tot_projet > 2000 Then

                FrmPrincipale.Charge_neige_base03.Enabled = True
                FrmPrincipale.Charge_neige_base03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
                FrmPrincipale.Charge_neige_base04.Enabled = True
                FrmPrincipale.Charge_neige_base04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            Else
                FrmPrincipale.Charge_neige_base03.Enabled = False
                FrmPrincipale.Charge_neige_base03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                FrmPrincipale.Charge_neige_base04.Enabled = False
                FrmPrincipale.Charge_neige_base04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)

                '----------------------------------------
                '       Partie Charge de neige normale

                If Altitude_tot_projet <= 0200 Then

                    ' S0_N84_normale follows four bands that join without jumps: the increase is 0
                    ' at 200 m, 450 at 500 m, 1950 at 1000 m and 6450 at 2000 m.
                    S0_N84_normale = S0_min_N84_normale

                ElseIf Altitude_tot_projet > 0200 And Altitude_tot_projet <= 0500 Then

                    ' Equals S0min + 1.5 × A - 300.
                    S0_N84_normale = S0_min_N84_normale + (0.15 * Altitude_tot_projet - 30) * 10

                ElseIf Altitude_tot_projet > 0500 And Altitude_tot_projet <= 1000 Then

                    ' B1 (550) at 800 m gives 550 + (240 - 105) × 10 = 1900.
                    S0_N84_normale = S0_min_N84_normale + (0.3 * Altitude_tot_projet - 105) * 10

                ElseIf Altitude_tot_projet > 1000 And Altitude_tot_projet <= 2000 Then

                    S0_N84_normale = S0_min_N84_normale + (0.45 * Altitude_tot_projet - 255) * 10

                End If


                FrmPrincipale.Charge_neige_base03.Text = Format(S0_N84_normale, "#########0")

            End If
            '   FIN DES CALCULS

            FrmPrincipale.txtMecanique10.Text = S0_N84_normale * Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.Charge_neige_base05.Text)) + Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.cboMecanique06.Text))
            ' This field and txtMecanique10 just above scale the accidental minimum and the normal
            ' value by Charge_neige_base05 and add cboMecanique06. The Double results are turned
            ' into text by implicit conversion.
            FrmPrincipale.txtMecanique12.Text = S0_min_N84_accidentelle * Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.Charge_neige_base05.Text)) + Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.cboMecanique06.Text))

            FrmPrincipale.txtMecanique11.Enabled = False
            FrmPrincipale.txtMecanique11.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)

            ' txtMecanique11 is 1.5 times the txtMecanique10 value, e.g. 1900 × 1 + 0 gives 2850,
            ' and the lines above lock it against editing.
            FrmPrincipale.txtMecanique11.Text = 1.5 * (S0_N84_normale * Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.Charge_neige_base05.Text)) + Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.cboMecanique06.Text)))

        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Reads the four wind records of department Num_Dep from the language's VENT file into reg,
    ''' canton and départ, then rewrites each canton text for display. An unknown Langage leaves the
    ''' path empty, FileOpen fails, the Catch swallows it and the arrays keep their earlier
    ''' contents.
    ''' </summary>
    Private Sub region_vent(ByRef Num_Dep As Short)
        Try

            Dim Fichier_ds As Short = FreeFile()
            Dim fichier_vent As String = ""
            If Langage = "Français" Then
                fichier_vent = My.Application.Info.DirectoryPath & "\Data\VENT.txt"
            ElseIf Langage = "Anglais" Then
                fichier_vent = My.Application.Info.DirectoryPath & "\Data\VENT_EN.txt"
            ElseIf Langage = "Allemand" Then
                fichier_vent = My.Application.Info.DirectoryPath & "\Data\VENT_DE.txt"
            ElseIf Langage = "Espagnol" Then
                fichier_vent = My.Application.Info.DirectoryPath & "\Data\VENT_SP.txt"
            End If
            ' Records are 1-based with four per department, so department 13 skips 48 and reads
            ' records 49 to 52.
            Dim taille_vent As Short = 4 * (Num_Dep - 1)

            Dim ENR_VENT As enreg_vent
            Dim i As Short

            ' Ouvrir le fichier en mode RANDOM.
            FileOpen(Fichier_ds, fichier_vent, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, 475)
            ' The FileOpen above uses a record length of 475; each FileGet fills one whole record
            ' by its number.
            For i = 1 To 4
                FileGet(Fichier_ds, ENR_VENT, taille_vent + i)
                reg(i) = RTrim(ENR_VENT.cregion)
                canton(i) = RTrim(ENR_VENT.dcanton)
                départ = RTrim(ENR_VENT.bnom_dep)
            Next i
            FileClose(Fichier_ds)
            Dim Fin1, Fin2 As Integer
            Dim Num, Nom_Dep, Nom As String
            Fin1 = 0
            Fin2 = 0
            ' Same EOL splitting as the snow cantons in Choix_Dep, but this result starts with a
            ' blank line and ends with a single "+" line.
            For i = 1 To 4
                If Mid$(canton(i), 1, 1) <> "0" Then
                    Fin1 = InStr(1, canton(i), "EOL")
                    Fin2 = InStr(Fin1 + 1, canton(i), "EOL")
                    If Fin1 > 0 Then
                        Num = Mid(canton(i), 1, Fin1 - 1) & vbNewLine
                        Nom_Dep = Mid$(canton(i), Fin1 + 4, canton(i).Length) & vbNewLine
                        Nom = ""
                        If Fin2 > 0 Then
                            Nom_Dep = Mid$(canton(i), Fin1 + 4, Fin2 - Fin1 - 4) & vbNewLine
                            Nom = Mid$(canton(i), Fin2 + 4, canton(i).Length) & vbNewLine
                        End If
                        canton(i) = vbNewLine & Num & Nom_Dep & Nom & "+" & vbNewLine
                    End If
                End If
            Next i

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the wind zone and the two values shown for it. Index 0 to 3 gives zone Index + 1; Index
    ''' 4 gives the position of the last visible option among 2_00 to 2_03, or 0 when none is
    ''' visible.
    ''' </summary>
    Public Sub Opt_Vent_Clique(ByRef Index As Short)
        Dim j As Object = 0
        Dim i As Short
        For i = 0 To 3
            If i = 0 Then
                If FrmPrincipale.OptLocalisation2_00.Visible Then j = i + 1
            ElseIf i = 1 Then
                If FrmPrincipale.OptLocalisation2_01.Visible Then j = i + 1
            ElseIf i = 2 Then
                If FrmPrincipale.OptLocalisation2_02.Visible Then j = i + 1
            ElseIf i = 3 Then
                If FrmPrincipale.OptLocalisation2_03.Visible Then j = i + 1
            End If
        Next i
        If Index = 4 Then
            FrmPrincipale.txtLocalisation03.Text = j
        Else
            FrmPrincipale.txtLocalisation03.Text = Index + 1
        End If
        ' The zone is read back from the text box, and zones outside 1 to 5 leave both labels
        ' unchanged. In every case the second value is about 1.75 times the first, e.g. 500 and
        ' 875.
        Select Case Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtLocalisation03.Text))
            Case 1
                FrmPrincipale.lblMecanique05.Text = "500"
                FrmPrincipale.lblMecanique06.Text = "875"
            Case 2
                FrmPrincipale.lblMecanique05.Text = "600"
                FrmPrincipale.lblMecanique06.Text = "1050"
            Case 3
                FrmPrincipale.lblMecanique05.Text = "750"
                FrmPrincipale.lblMecanique06.Text = "1310"
            Case 4
                FrmPrincipale.lblMecanique05.Text = "900"
                FrmPrincipale.lblMecanique06.Text = "1575"
            Case 5
                FrmPrincipale.lblMecanique05.Text = "1200"
                FrmPrincipale.lblMecanique06.Text = "2100"
        End Select
    End Sub

    ''' <summary>
    ''' Reads the eight snow records of the department from the language's NEIGE file into reg_neige
    ''' and canton_neige, trimmed; an unknown Langage or a read failure is swallowed as in
    ''' region_vent.
    ''' </summary>
    Private Sub Region_neige(ByRef Département As Short)
        Try
            Dim Fichier_ds As Short = FreeFile()
            Dim Fichier_neige As String = ""

            If Langage = "Français" Then
                Fichier_neige = My.Application.Info.DirectoryPath & "\Data\NEIGE.txt"
            ElseIf Langage = "Anglais" Then
                Fichier_neige = My.Application.Info.DirectoryPath & "\Data\NEIGE_EN.txt"
            ElseIf Langage = "Allemand" Then
                Fichier_neige = My.Application.Info.DirectoryPath & "\Data\NEIGE_DE.txt"
            ElseIf Langage = "Espagnol" Then
                Fichier_neige = My.Application.Info.DirectoryPath & "\Data\NEIGE_SP.txt"
            End If
            ' Eight records per department, so department 13 reads records 97 to 104.
            Dim taille_neige As Short = 8 * (Département - 1)

            Dim ENR_NEIGE As enreg_neige
            Dim i As Short

            ' Ouvrir le fichier en mode RANDOM.
            FileOpen(Fichier_ds, Fichier_neige, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, 356)
            ' The FileOpen above uses a record length of 356.
            For i = 1 To 8
                FileGet(Fichier_ds, ENR_NEIGE, taille_neige + i)
                reg_neige(i) = RTrim(ENR_NEIGE.cregion)
                canton_neige(i) = RTrim(ENR_NEIGE.dcanton)
            Next i
            FileClose(Fichier_ds)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns the wind zone number from txtLocalisation03 as a Byte; empty text gives 0.
    ''' </summary>
    Public Function Trouver_Zone_Vent() As Byte

        Trouver_Zone_Vent = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtLocalisation03.Text))

        Exit Function


    End Function

    ''' <summary>
    ''' Reads the first wind value set by Opt_Vent_Clique, so it follows the last zone chosen; zone
    ''' 1 gives 500.
    ''' </summary>
    Public Function Calcul_q10() As Double

        Calcul_q10 = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.lblMecanique05.Text))

    End Function

    ''' <summary>
    ''' Height ratio 2.5 × (H + 18)/(H + 60) with H from txtLocalisation01: H = 0 gives 0.75 and H =
    ''' 10 gives 1.0.
    ''' </summary>
    Public Function Calcul_qH_Sur_q10() As Double

        Dim qH As Double
        qH = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtLocalisation01.Text)) '(m)

        Calcul_qH_Sur_q10 = 2.5 * ((qH + 18) / (qH + 60))

    End Function

    ''' <summary>
    ''' Any state other than Unchecked, Indeterminate included, gives 0.75.
    ''' </summary>
    Public Function Calcul_Km() As Double

        If FrmPrincipale.chkMecanique01.CheckState = CheckState.Unchecked Then
            Calcul_Km = 1
        Else
            Calcul_Km = 0.75
        End If

    End Function

    ''' <summary>
    ''' Chooses Ks by the cboMecanique00 index: fixed values for 0 and 1, a wind-zone table for 2, a
    ''' typed value for 3. A zone outside 1 to 5, an index outside 0 to 3 or an empty typed value
    ''' leaves the result at 0; the empty case also shows a message and moves focus to the input
    ''' box.
    ''' </summary>
    Public Function Calcul_Ks() As Double

        Dim zone_vent As Short

        zone_vent = Trouver_Zone_Vent()

        Select Case FrmPrincipale.cboMecanique00.SelectedIndex

            Case 0
                Calcul_Ks = 0.8

            Case 1
                Calcul_Ks = 1

            Case 2

                Select Case zone_vent

                    Case 1
                        Calcul_Ks = 1.35

                    Case 2
                        Calcul_Ks = 1.3

                    Case 3
                        Calcul_Ks = 1.25

                    Case 4
                        Calcul_Ks = 1.2

                    Case 5
                        Calcul_Ks = 1.2

                End Select


            Case 3

                If FrmPrincipale.txtMecanique00.Text = "" Then
                    MsgBox("Il faut renseigner Ks", vbOKOnly, textVersion)
                    FrmPrincipale.txtMecanique00.Focus()
                Else : Calcul_Ks = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtMecanique00.Text))
                End If


        End Select

    End Function

    ''' <summary>
    ''' Gets a coefficient from height H, clamped to 30..50, and the larger disposition dimension
    ''' divided by 1000, with a floor of 0.5. On a log scale the line passes through 1 at 0.5 and
    ''' through 0.7 + 0.1 × (H - 30)/20 at 100, and the result is never below C2.
    ''' </summary>
    Public Function Calcul_Delta() As Double


        Dim L1, L2, H As Double

        H = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtLocalisation01.Text))

        L1 = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtDisposition01.Text))

        L2 = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtDisposition00.Text))

        Dim max_H_L As Double

        ' A larger dimension of 20000 gives 20; 300 gives 0.5.
        If Lmax(L1, L2) < 500 Then
            max_H_L = 0.5
        Else : max_H_L = Lmax(L1, L2) / 1000
        End If

        If H < 30 Then
            H = 30
        ElseIf H > 50 Then
            H = 50
        End If

        Dim Alfa As Double
        Dim C1, C2 As Double

        ' C1 makes the line equal 1 at max_H_L = 0.5, since ln(100) - ln(0.5) = ln(200) spans the
        ' whole range.
        Alfa = (0.7 + 0.1 * (H - 30) / 20 - 1) / (Math.Log(100) - Math.Log(0.5))
        C1 = 1 - Alfa * Math.Log(0.5)
        C2 = 0.7 + 0.2 * (H - 30) / 20

        ' With H = 30 and a dimension of 20000, Alfa ≈ -0.0566 and C1 ≈ 0.961, so the result ≈
        ' -0.0566 × 3.00 + 0.961 ≈ 0.791, above the floor C2 = 0.7.
        Calcul_Delta = Alfa * Math.Log(max_H_L) + C1

        If Calcul_Delta < C2 Then Calcul_Delta = C2

    End Function

    ''' <summary>
    ''' Returns the larger argument, or the first one on a tie; neither ByRef argument is changed.
    ''' </summary>
    Public Function Lmax(ByRef H As Double, ByRef l As Double) As Double

        If H >= l Then
            Lmax = H
        Else : Lmax = l
        End If

    End Function

    ''' <summary>
    ''' Calls the wind helpers in order, so an empty typed Ks can bring up its prompt. It then shows
    ''' the diagonal of the two disposition dimensions, along with Delta and qH/q10, in a message
    ''' box; dimensions of 3000 and 4000 give 5000.
    ''' </summary>
    Public Function Calcul_P() As Double

        Dim q10 As Double
        Dim qH_q10 As Double
        Dim Km As Double
        Dim Ks As Double
        Dim Delta As Double

        Dim L, HAuteur, LLargeur As Double


        q10 = Calcul_q10()
        qH_q10 = Calcul_qH_Sur_q10()
        Km = Calcul_Km()
        Ks = Calcul_Ks()
        Delta = Calcul_Delta()

        LLargeur = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtDisposition01.Text))
        HAuteur = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtDisposition00.Text))
        L = (HAuteur ^ 2 + LLargeur ^ 2) ^ 0.5
        MsgBox(" La plus grande dimension Dim = " & L & vbLf & " Delta = " & Delta & vbLf & "qH/q10 = " & qH_q10)

    End Function

    ''' <summary>
    ''' Sets exterior and interior coefficients for two cases from inclin and Versant, scaling the
    ''' second exterior value by zone. It then stores in Coefal(1) the largest of 0, C1 and C2, and
    ''' in Coefal(2) the smallest. Below 40 a Versant other than 1 or 2 leaves Ce and Ci from
    ''' earlier calls.
    ''' </summary>
    Public Sub Calc_Coefal(ByRef zone As Double)
        '*************************************************
        '   CALCUL DES COEFFICIENTS DE PRESSION  DTU 40.35
        '*************************************************
        If inclin > 40 Then
            '         Cas des panneaux verticaux ou proches de la verticale
            Ce1 = 0.8
            Ci1 = -0.3
            ' With zone 1, C1 = 0.8 + 0.3 = 1.1 and C2 = -0.5 - 0.3 = -0.8, so Coefal(1) = 1.1 and
            ' Coefal(2) = -0.8.
            Ce2 = -0.5 * zone
            Ci2 = 0.3
        End If

        ' An inclin above 40 matches neither branch of this block, so the values set just above
        ' stand.
        If inclin > 10 And inclin <= 40 Then
            '         Cas des panneaux intermédiaires
            If Versant = 1 Then
                '                      Versant au vent
                Ce1 = -2 * (0.45 - inclin / 100)
                ' For inclin 20 and zone 1, Ce1 = -0.5 and Ce2 = -0.4, so C1 = -0.8, C2 = -0.7,
                ' Coefal(1) = 0 and Coefal(2) = -0.8.
                Ci1 = 0.3
                Ce2 = -0.5 * (0.6 + inclin / 100) * zone
                Ci2 = 0.3
            ElseIf Versant = 2 Then
                '                      Versant sous le vent y compris faîtage
                Ce1 = -2 * (0.5 - inclin / 100)
                Ci1 = 0.3
                Ce2 = -1.8 * (0.4 - inclin / 100) * zone
                ' The cap keeps Ce2 at -0.27 or below, so the next line always picks Ci2 = 0.3.
                If Ce2 > -0.27 Then Ce2 = -0.27
                If Ce2 < 0 Then Ci2 = 0.3 Else Ci2 = -0.3
            End If
        ElseIf inclin <= 10 Then
            '         Cas des panneaux horizontaux ou proches de l'horizontale
            If Versant = 1 Then
                '                      Versant au vent
                Ce1 = -2 * (0.25 + inclin / 100)
                Ci1 = 0.3
                Ce2 = -1.5 * (0.333 - inclin / 100) * zone
                ' A negative Ce2 takes Ci2 = 0.3, and a Ce2 of 0 or more takes -0.3.
                If Ce2 < 0 Then Ci2 = 0.3 Else Ci2 = -0.3
            ElseIf Versant = 2 Then
                '                      Versant sous le vent y compris faîtage
                Ce1 = -1.8 * (0.4 + inclin / 100)
                Ci1 = 0.3
                ' Floors Ce1 at -0.8, which applies once inclin reaches about 4.44.
                If Ce1 < -0.8 Then Ce1 = -0.8
                Ce2 = -1.8 * (0.4 - inclin / 100) * zone
                If Ce2 < 0 Then Ci2 = 0.3 Else Ci2 = -0.3
            End If
        End If
        C1 = Ce1 - Ci1
        C2 = Ce2 - Ci2
        ' Both bounds start at 0, so Coefal(1) is never negative and Coefal(2) never positive.
        Coefal(1) = 0
        If C1 > Coefal(1) Then Coefal(1) = C1
        If C2 > Coefal(1) Then Coefal(1) = C2
        Coefal(2) = 0
        If C1 < Coefal(2) Then Coefal(2) = C1
        If C2 < Coefal(2) Then Coefal(2) = C2
    End Sub

End Module
