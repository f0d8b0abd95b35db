Option Strict Off
Option Explicit On
''' <summary>
''' Sends a glass picked in a search window (frmRechercheVerre and its variants) or in the
''' catalogue chooser (uctlFormVerreTemplate) to the window that asked for it. The values are
''' a row in the 21-column layout of T_grdBase (Recherche_Dans_Base_Vitrages.vb): 1 maker,
''' 2 designation, 3 thickness, 4 to 8 Tl, Rl1, Al1, Rl2, Al2, 9 to 15 Te, Re1, Ae1, Emn1, Re2,
''' Ae2, Emn2, 16 spectral id, 17 file, 18 type, 19 line, 20 composition.
''' </summary>
Module MdlRetourVerre

    ''' <summary>
    ''' Builds one grid row from a split .vdd line, the same way RemplirTable_FormRechercheverre
    ''' does (composition from fields 3 to 7, absorptions as 100 minus the other two).
    ''' </summary>
    Public Function LigneVerre(ByVal T As Object, ByVal num As Integer, ByVal NomFic As String, ByVal ligne As Integer) As String()
        Dim T_dt(20) As String
        Dim comp As String = T(3)
        If Val(T(4)) <> 0 Then
            comp = comp & "." & T(4)
            If Val(T(5)) <> 0 Then comp = comp & "." & T(5)
            If Val(T(6)) <> 0 Then comp = comp & "." & T(6)
            If Val(T(7)) <> 0 Then comp = comp & "." & T(7)
        End If
        T_dt(0) = CStr(num)
        T_dt(1) = T(18)
        T_dt(2) = T(0)
        T_dt(3) = T(2)
        T_dt(4) = T(8)
        T_dt(5) = T(9)
        T_dt(6) = CStr(Math.Round(100 - Val(T(8)) - Val(T(9)), 1)).Replace(",", ".")
        T_dt(7) = T(10)
        T_dt(8) = CStr(Math.Round(100 - Val(T(8)) - Val(T(10)), 1)).Replace(",", ".")
        T_dt(9) = T(11)
        T_dt(10) = T(12)
        T_dt(11) = CStr(Math.Round(100 - Val(T(11)) - Val(T(12)), 1)).Replace(",", ".")
        T_dt(12) = T(13)
        T_dt(13) = T(14)
        T_dt(14) = CStr(Math.Round(100 - Val(T(11)) - Val(T(14)), 1)).Replace(",", ".")
        T_dt(15) = T(15)
        T_dt(16) = T(20)
        T_dt(17) = NomFic
        T_dt(18) = T(19)
        T_dt(19) = CStr(ligne)
        T_dt(20) = comp
        LigneVerre = T_dt
    End Function

    ''' <summary>
    ''' Swaps the face 1 and face 2 values of a row: Rl1/Rl2, Al1/Al2, Re1/Re2, Ae1/Ae2 and
    ''' Emn1/Emn2.
    ''' </summary>
    Public Sub InverserFaces(ByVal r As DataGridViewRow)
        Dim paires(,) As Integer = {{5, 7}, {6, 8}, {10, 13}, {11, 14}, {12, 15}}
        Dim i As Integer
        Dim s As Object
        For i = 0 To 4
            s = r.Cells(paires(i, 0)).Value
            r.Cells(paires(i, 0)).Value = r.Cells(paires(i, 1)).Value
            r.Cells(paires(i, 1)).Value = s
        Next i
    End Sub

    ''' <summary>
    ''' Pane n of the main window or of frmXPP50, as frmSaisieDuVitrage.SuppressionValidationSorties.vb:123 and
    ''' frmSaisieDuVitrage_XPP50.SuppressionValidationSorties.vb write it: labels of pane n, grid row 3 - n. cboFabricant0n
    ''' takes the glass's maker (the row's maker cell) as SelectedText on an emptied box, as a
    ''' project load puts it (MdlEnCours.ChargementValeurs.vb): no list entry is selected, so no chooser reopens.
    ''' </summary>
    Public Sub EcrirePanneau(ByVal frm As Form, ByVal n As Short, ByVal r As DataGridViewRow, ByVal typeRech As String, ByVal inverse As Byte)
        Dim i As Integer
        Dim s As String = "0" & n
        frm.Controls.Find("lblTypeRech" & s, True)(0).Text = typeRech
        Dim fabricant As ComboBox = frm.Controls.Find("cboFabricant" & s, True)(0)
        fabricant.Text = ""
        fabricant.SelectedText = r.Cells(1).Value & ""
        frm.Controls.Find("lblEpaisseurDeVerre" & s, True)(0).Text = r.Cells(3).Value & ""
        ' The designation comes after the thickness: its TextChanged rebuilds the header from both.
        frm.Controls.Find("lblDesignation" & s, True)(0).Text = r.Cells(2).Value & ""
        ' A composition without a dot is one layer: shown as the program shows one (TradText081, as in frmSaisieDuVitrage).
        frm.Controls.Find("txtComposition" & s, True)(0).Text = IIf(InStr(r.Cells(20).Value & "", ".") < 1, TradText081, r.Cells(20).Value & "")
        Dim ene As DataGridView = frm.Controls.Find("T_grdCarEne_Vitrages", True)(0)
        Dim lum As DataGridView = frm.Controls.Find("T_grdCarLum_Vitrages", True)(0)
        For i = 1 To 7
            ene.Rows(3 - n).Cells(i).Value = r.Cells(i + 8).Value
        Next i
        For i = 0 To 4
            lum.Rows(3 - n).Cells(i).Value = r.Cells(i + 4).Value
        Next i
        If TypeOf frm Is FrmPrincipale Then
            ' Spectral id and face flag of the pane, read by the spectral buttons
            ' (FrmPrincipale.CalculSpectralEtSortiesChamps.vb: pane 03 uses inverse slot 0). No list entry names the maker
            ' now, so a language switch puts its name back (index -1, as after a project load).
            Dim id As Double = Val(r.Cells(16).Value & "")
            Select Case n
                Case 0 : glassID_Spectral00 = id : indexFabricant00 = -1
                Case 1 : glassID_Spectral01 = id : indexFabricant01 = -1
                Case 2 : glassID_Spectral02 = id : indexFabricant02 = -1
                Case 3 : glassID_Spectral03 = id : indexFabricant03 = -1
            End Select
            ' The pane's button opens the curve only of a glass with spectral data (an id).
            frm.Controls.Find("btnSpectral" & s, True)(0).Enabled = id <> 0
            arrCboFabricant_Inverse(3 - n) = inverse
            Récup_Enregistrement_Params.Affiche_EpT()
        Else
            frmXPP50.Tranlate_Ug()
        End If
        FrmPrincipale.Draw_frmCompositionVitrage_Virtage()
    End Sub

    ''' <summary>
    ''' Glass grids 0m of a workshop window (row 0: designation, thickness, Te to Emn2; light grid
    ''' Tl to Al2), as frmSaisieDuVitrageModifEp.vb writes them.
    ''' </summary>
    Public Sub EcrireGrilles(ByVal frm As Form, ByVal m As Integer, ByVal r As DataGridViewRow)
        Dim i As Integer
        Dim ene As DataGridView = frm.Controls.Find("T_grdCarEne_Vitrages0" & m, True)(0)
        Dim lum As DataGridView = frm.Controls.Find("T_grdCarLum_Vitrages0" & m, True)(0)
        ene.Rows(0).Cells(0).Value = r.Cells(2).Value
        ene.Rows(0).Cells(1).Value = r.Cells(3).Value
        For i = 2 To 8
            ene.Rows(0).Cells(i).Value = r.Cells(i + 7).Value
        Next i
        For i = 0 To 4
            lum.Rows(0).Cells(i).Value = r.Cells(i + 4).Value
        Next i
        ' The epsilon slots run the other way from the grids (slot k is grid 0(3 - k)).
        If TypeOf frm Is frmCoupleVerreFilmColle Then arrModule3_Epsilon(3 - m) = r.Cells(3).Value & ""
        If TypeOf frm Is frmCoupleVerreFilmCoucheConnue Then arrModule4_Epsilon(3 - m) = r.Cells(3).Value & ""
        If TypeOf frm Is frmCoupleVerreFilmRemplacerVerre Then arrModule5_Epsilon(3 - m) = r.Cells(3).Value & ""
        ' The laminate of the glass replacement (grid 03) keeps its layers for the new composition.
        If TypeOf frm Is frmCoupleVerreFilmRemplacerVerre And m = 3 Then comp_Module5 = r.Cells(20).Value & ""
    End Sub

    ''' <summary>
    ''' Slot cboVerreFilm of frmGlassAssembly: designation and thickness labels, spectral id,
    ''' emissivities and composition.
    ''' </summary>
    Public Sub EcrireAssemblage(ByVal r As DataGridViewRow)
        Dim i As Short = frmGlassAssembly.cboVerreFilm
        frmGlassAssembly.lblDesignation(i).Text = r.Cells(2).Value & ""
        frmGlassAssembly.lblEpaisseurDeVerre(i).Text = r.Cells(3).Value & ""
        frmGlassAssembly.arrGlassID_Module6(i) = Val(r.Cells(16).Value & "")
        frmGlassAssembly.valueEmn1(i) = r.Cells(12).Value
        frmGlassAssembly.valueEmn2(i) = r.Cells(15).Value
        comp_Module6(i) = r.Cells(20).Value & ""
        frmGlassAssembly.Refresh()
    End Sub

    ''' <summary>
    ''' A glass from the user search: the target follows Atelier_Vitrage, which each caller sets
    ''' before opening the search (0 main window, 1 and 2 thickness workshops, 100, 200 and 300
    ''' film workshops), and the caller's IndexFabVerre_Filme, mapped as in
    ''' frmSaisieDuVitrageModifEp.vb.
    ''' </summary>
    Public Sub RetourVerreUtil(ByVal r As DataGridViewRow, ByVal inverse As Byte)
        Select Case Atelier_Vitrage
            Case 1
                If frmModifEpaisseurVerre.IndexFabVerre_Filme <= 1 Then EcrireGrilles(frmModifEpaisseurVerre, 3 - frmModifEpaisseurVerre.IndexFabVerre_Filme, r)
            Case 2, 3
                If frmModifEpaisseurVerreFeuil.IndexFabVerre_Filme <= 1 Then EcrireGrilles(frmModifEpaisseurVerreFeuil, 2 + frmModifEpaisseurVerreFeuil.IndexFabVerre_Filme, r)
            Case 100
                EcrireGrilles(frmCoupleVerreFilmColle, 3 - frmCoupleVerreFilmColle.IndexFabVerre_Filme, r)
            Case 200
                EcrireGrilles(frmCoupleVerreFilmCoucheConnue, 3 - frmCoupleVerreFilmCoucheConnue.IndexFabVerre_Filme, r)
            Case 300
                EcrireGrilles(frmCoupleVerreFilmRemplacerVerre, 3 - frmCoupleVerreFilmRemplacerVerre.IndexFabVerre_Filme, r)
            Case Else
                EcrirePanneau(FrmPrincipale, FrmPrincipale.IndexFabricant, r, "Util", inverse)
        End Select
    End Sub

    ''' <summary>
    ''' A glass from the catalogue chooser, for pane or grid n of the calling window.
    ''' </summary>
    Public Sub RetourVerreBase(ByVal frm As Form, ByVal n As Short, ByVal r As DataGridViewRow, ByVal inverse As Byte)
        If TypeOf frm Is frmGlassAssembly Then
            EcrireAssemblage(r)
        ElseIf frm.Controls.Find("T_grdCarEne_Vitrages", True).Length > 0 Then
            EcrirePanneau(frm, n, r, "Base", inverse)
        Else
            EcrireGrilles(frm, n, r)
        End If
    End Sub

End Module
