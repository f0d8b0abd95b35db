Option Strict Off
Option Explicit On

Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

    ' Pane and gap inputs of the glazing tab, as on the main window. Rows 03 down to 00 are the
    ' panes (03 is the first, grid row 0); gap i lies between panes i and i + 1. The Ug is
    ' recomputed only once the form is loaded (isLoadedXPP50), as txt_ParoiVitree_Inclinee does.

    ''' <summary>
    ''' Pane 03, as cboFabricant02_SelectedIndexChanged (the user-base record names read there are
    ''' not used, so only the file list is filled here).
    ''' </summary>
    Private Sub cboFabricant03_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFabricant03.SelectedIndexChanged
        Dim Strg_1 As String

        IndexFabricant_XPP50 = 3
        frmSaisieDuVitrage_XPP50.Hide()
        frmChooseVerre.Close()

        If cboFabricant03.Text = TradText009 Then '"Saisie du verre"
            frmSaisieDuVitrage_XPP50.Tag = 3
            frmSaisieDuVitrage_XPP50.cboEpaisseur.Enabled = True
            frmSaisieDuVitrage_XPP50.Show()

        ElseIf cboFabricant03.Text = TradText010 Then '"Recherche dans la base locale"
            frmRechercheVerre_XPP50.Tag = 0
            frmRechercheVerre_XPP50.Show()
            frmRechercheVerre_XPP50.Text = TradText025
            frmRechercheVerre_XPP50.cmdViewSpectra.Visible = False
            frmRechercheVerre_XPP50.btnViewSpectralGrid.Visible = False
            frmRechercheVerre_XPP50.lblRechercheVerre.Text = TradText026
            frmRechercheVerre_XPP50.lblRechercheVerre00.Text = TradText028
            frmRechercheVerre_XPP50.ListRechercheBase.Items.Clear()
            Strg_1 = Dir(PATHTEMP + "\Base Utilisateur\Vitrages\*.vdd", FileAttribute.Normal)
            Do While Strg_1 <> ""
                frmRechercheVerre_XPP50.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(Strg_1))
                Strg_1 = Dir()
            Loop

        Else
            frmChooseVerre.ControlVerre.TypeOfSeach = 0
            frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
            frmChooseVerre.Text = TradText027
            frmChooseVerre.Tag = sender.Text
            frmChooseVerre.ControlVerre.Flag_Spectral = False
            frmChooseVerre.ControlVerre.IndexFabriquant = 3
            frmChooseVerre.ControlVerre.CallForm = Me
            frmChooseVerre.Show()
            frmChooseVerre.Activate()
        End If

        lblEpaisseurTotal.Refresh()
    End Sub

    ''' <summary>
    ''' Gap width: the last entry (12, added at Load) opens the custom-width dialog for that gap;
    ''' any other value, picked or typed, updates the total thickness, the summary and the Ug.
    ''' </summary>
    Private Sub cboEpaisseurDeLame_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEpaisseurDeLame00.SelectedIndexChanged, cboEpaisseurDeLame01.SelectedIndexChanged, cboEpaisseurDeLame02.SelectedIndexChanged, cboEpaisseurDeLame00.TextChanged, cboEpaisseurDeLame01.TextChanged, cboEpaisseurDeLame02.TextChanged
        Dim Lame() As ComboBox = {cboEpaisseurDeLame00, cboEpaisseurDeLame01, cboEpaisseurDeLame02}
        Dim n As Short = Array.IndexOf(Lame, sender)
        ' Under Mono the index stays 12 once the dialog has put its width in Text, so the entry
        ' itself must be showing.
        If Lame(n).SelectedIndex = 12 AndAlso Lame(n).Text = Lame(n).SelectedItem.ToString Then
            frmEpLame_XPP50.SaisieEpLame(n)
            frmEpLame_XPP50.Show()
        Else
            Epaisseur_Total()
            txtProjet_Infos()
            If isLoadedXPP50 Then Tranlate_Ug()
        End If
    End Sub

    Private Sub cboGaz_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboGaz00.MouseClick, cboGaz01.MouseClick, cboGaz02.MouseClick, cboGaz00.MouseDown, cboGaz01.MouseDown, cboGaz02.MouseDown
        If sender Is cboGaz00 Then flagGaz00_XPP50 = True : Index_cboGaz00 = cboGaz00.SelectedIndex
        If sender Is cboGaz01 Then flagGaz01_XPP50 = True : Index_cboGaz01 = cboGaz01.SelectedIndex
        If sender Is cboGaz02 Then flagGaz02_XPP50 = True : Index_cboGaz02 = cboGaz02.SelectedIndex
    End Sub

    ''' <summary>
    ''' Gap gas, as cboGaz01_SelectedIndexChanged of the main window: 0 air, 1 opens the gas-fill
    ''' dialog, 2 opens the ventilated-gap dialog (one ventilated gap only). The dialogs open only
    ''' when a click on the combo changes its gas, and read the gap from Tag, A_index and
    ''' Index_Lame_Ventile_XPP50.
    ''' </summary>
    Private Sub cboGaz_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGaz00.SelectedIndexChanged, cboGaz01.SelectedIndexChanged, cboGaz02.SelectedIndexChanged
        Dim Gaz() As ComboBox = {cboGaz00, cboGaz01, cboGaz02}
        Dim Flag() As Boolean = {flagGaz00_XPP50 And cboGaz00.SelectedIndex <> Index_cboGaz00, flagGaz01_XPP50 And cboGaz01.SelectedIndex <> Index_cboGaz01, flagGaz02_XPP50 And cboGaz02.SelectedIndex <> Index_cboGaz02}
        Dim Aire() As Label = {lblPourcentageDAire00, lblPourcentageDAire01, lblPourcentageDAire02}
        Dim n As Short = Array.IndexOf(Gaz, sender)

        A_index = n
        Select Case Gaz(n).SelectedIndex
            Case 0
                Aire(n).Text = TradText002
                If n = 0 Then val00_Argon = 0 : val00_Krypton = 0 : val00_Xenon = 0
                If n = 1 Then val01_Argon = 0 : val01_Krypton = 0 : val01_Xenon = 0
                If n = 2 Then val02_Argon = 0 : val02_Krypton = 0 : val02_Xenon = 0
                If isLoadedXPP50 Then Tranlate_Ug()
            Case 1
                frmRemplissageLameDAir_XPP50.Tag = n
                If Flag(n) Then frmRemplissageLameDAir_XPP50.Show()
            Case 2
                If Gaz((n + 1) Mod 3).SelectedIndex <> 2 And Gaz((n + 2) Mod 3).SelectedIndex <> 2 Then
                    frmLameDAireVentile_XPP50.Tag = n
                    Index_Lame_Ventile_XPP50 = n
                    If Flag(n) Then frmLameDAireVentile_XPP50.Show()
                Else
                    MsgBox(TradText199)
                    Gaz(n).SelectedIndex = 0
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Shows the rows of the chosen pane count, as cboNbVerre does on the main window: n panes use
    ''' rows 03 down to 4 - n and the gaps between them; a hidden gap goes back to air.
    ''' </summary>
    Private Sub cbo_Vitrage_NombreDeVerres_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_Vitrage_NombreDeVerres.SelectedIndexChanged
        Dim n As Integer = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1
        If n < 1 Then Exit Sub
        Dim Verre()() As Control = {
            New Control() {cboFabricant00, lblDesignation00, txtComposition00, lblEpaisseurDeVerre00, lblVerre00, lblTypeRech00},
            New Control() {cboFabricant01, lblDesignation01, txtComposition01, lblEpaisseurDeVerre01, lblVerre01, lblTypeRech01},
            New Control() {cboFabricant02, lblDesignation02, txtComposition02, lblEpaisseurDeVerre02, lblVerre02, lblTypeRech02},
            New Control() {cboFabricant03, lblDesignation03, txtComposition03, lblEpaisseurDeVerre03, lblVerre03, lblTypeRech03}}
        Dim Lame()() As Control = {
            New Control() {lblLameDAir00, cboGaz00, lblPourcentageDAire00, cboEpaisseurDeLame00},
            New Control() {lblLameDAir01, cboGaz01, lblPourcentageDAire01, cboEpaisseurDeLame01},
            New Control() {lblLameDAir02, cboGaz02, lblPourcentageDAire02, cboEpaisseurDeLame02}}
        Dim Gaz() As ComboBox = {cboGaz00, cboGaz01, cboGaz02}

        For i = 0 To 3
            For Each c As Control In Verre(i)
                c.Visible = (i >= 4 - n)
            Next
            If i <= 2 Then
                For Each c As Control In Lame(i)
                    c.Visible = (i >= 4 - n)
                Next
                If i < 4 - n And Gaz(i).SelectedIndex > 0 Then Gaz(i).SelectedIndex = 0
            End If
        Next
        Epaisseur_Total()
        txtProjet_Infos()
        If isLoadedXPP50 Then Tranlate_Ug()
    End Sub

    Private Sub lblDesignation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesignation00.TextChanged, lblDesignation01.TextChanged, lblDesignation02.TextChanged, lblDesignation03.TextChanged
        txtProjet_Infos()
    End Sub

    Private Sub lblEpaisseurDeVerre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEpaisseurDeVerre00.TextChanged, lblEpaisseurDeVerre01.TextChanged, lblEpaisseurDeVerre02.TextChanged, lblEpaisseurDeVerre03.TextChanged
        Epaisseur_Total()
        txtProjet_Infos()
        If isLoadedXPP50 Then Tranlate_Ug()
    End Sub

End Class
