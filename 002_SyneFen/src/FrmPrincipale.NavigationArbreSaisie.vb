' Drives the form's navigation tree. Each NodeClick handler shows the tab pages that belong to the
' clicked node, hides the other pages it lists, and mostly selects one page in TabControl_header.
' Tree nodes also serve as shared state: a parent handler sets its child nodes' Enabled flags from
' a checkbox or a typed value, and the child handlers read those flags to decide whether to act
' and which sibling pages to show. The Thermique, Localisation, Mecanique and Obstade handlers run
' Sauvegarde_Carac_Verres and disable the print menu before switching, and three of them then
' redraw through Draw_frmCompositionVitrage_Virtage. Every handler carries its own hide list, so a
' new tab page needs a Visible = False line in each handler or it stays visible when another node
' is clicked.
Option Strict Off
Option Explicit On
Imports Tao.OpenGl
Imports Tao.FreeGlut
Imports Tao.Platform.Windows

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "Node_Click"

    ''' <summary>
    ''' Opens the Miseenoeuvre group. Tap_dimensions is always shown and selected. The two sibling
    ''' pages are switched on only when their tree nodes are enabled, and a disabled sibling keeps
    ''' whatever visibility it already had.
    ''' </summary>
    Private Sub No_Disposition_Miseenoeuvre_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Disposition_Miseenoeuvre.NodeClick
        Tap_dimensions.Visible = True

        If No_Disposition_Caracteristiquesrelativesalabaie.Enabled = True Then
            Tab_Caracteristiquesrelativesalabaie.Visible = True
        End If

        If no_Disposition_Dimensiondelafacedecollage.Enabled = True Then
            Tab_Dimensiondelafacedecollage.Visible = True
        End If

        TabControl_header.SelectedTab = Tap_dimensions
        fraObstacle01and03.Visible = False
        fraObstacle02and04.Visible = False

        Tap_DispositionduStore.Visible = False
        Tap_CaracteristiquesduStore.Visible = False
        Tab_Situationduvitrage.Visible = False
        Tap_exposition.Visible = False
        ExplorerBar_Regions.Visible = False
        Tap_Localisation.Visible = False
        Tap_Definitiondesvitrages.Visible = False
        fraVitrage00.Visible = False
        Tap_imformation.Visible = False
        Tap_DispositionduStore.Visible = False
        Tab_ventDU.Visible = False
        Tap_VenNV65.Visible = False
        Tab_NeigeN65N84.Visible = False
        ' Each handler makes TabControl_header itself visible, so clicking any node brings the tab
        ' strip back if something hid it.
        TabControl_header.Visible = True
        Tab_Presence.Visible = False
        Tab_Atelierverre.Visible = False


        Tab_resultats.Visible = False
        Tab_TemperaturesMaximales.Visible = False
        Tab_DTU39P3.Visible = False
        Tab_Outlis.Visible = False


        ' Set when any checked cboEpaisseurDeLame field holds a number that rounds above 30.
        ' Despite its name, True here means "more than 30". The flag picks both the label texts
        ' and whether the two extra combos are shown.
        Dim Msg_Rep_Less_30 As Boolean = False
        ' N_verre decides which fields count: field 02 from two upward, field 01 from three, and
        ' field 00 from four. Example: with N_verre = 3 only fields 01 and 02 are tested, so a 40
        ' left in field 00 is ignored. With N_verre below 2 nothing is tested and the flag stays
        ' False.
        For i = 0 To 2
            If i = 0 Then
                If N_verre >= 4 Then
                    ' CInt rounds half to even before the comparison, so "30.5" becomes 30 and
                    ' does not count, while "30.6" becomes 31 and does. Empty or non-numeric text
                    ' is skipped.
                    If IsNumeric(cboEpaisseurDeLame00.Text) AndAlso CInt(cboEpaisseurDeLame00.Text) > 30 Then
                        Msg_Rep_Less_30 = True
                    End If
                End If
            ElseIf i = 1 Then
                If N_verre >= 3 Then
                    If IsNumeric(cboEpaisseurDeLame01.Text) AndAlso CInt(cboEpaisseurDeLame01.Text) > 30 Then
                        Msg_Rep_Less_30 = True
                    End If
                End If
            ElseIf i = 2 Then
                If N_verre >= 2 Then
                    If IsNumeric(cboEpaisseurDeLame02.Text) AndAlso CInt(cboEpaisseurDeLame02.Text) > 30 Then
                        Msg_Rep_Less_30 = True
                    End If
                End If
            End If
        Next i

        ' True switches lblDisposition03/04 to TradText211/212 and reveals cboDisposition06/07
        ' with their labels. False restores TradText213/214 and hides them. This runs again on
        ' every click of this node, so the result follows the current field values.
        If Msg_Rep_Less_30 = True Then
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
    End Sub

    ''' <summary>
    ''' Runs only while its own node is enabled, so clicking it while disabled leaves the page
    ''' layout as it was. The selected page becomes Tab_Caracteristiquesrelativesalabaie.
    ''' </summary>
    Private Sub No_Disposition_Caractéristiquesrelativesàlabaie_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Disposition_Caracteristiquesrelativesalabaie.NodeClick
        If No_Disposition_Caracteristiquesrelativesalabaie.Enabled = True Then
            Tab_Caracteristiquesrelativesalabaie.Visible = True


            If No_Disposition_Caracteristiquesrelativesalabaie.Enabled = True Then
                Tab_Caracteristiquesrelativesalabaie.Visible = True
            End If

            If no_Disposition_Dimensiondelafacedecollage.Enabled = True Then
                Tab_Dimensiondelafacedecollage.Visible = True
            End If

            ' Tap_dimensions mirrors the Miseenoeuvre node's Enabled flag. Unlike the Miseenoeuvre
            ' handler, this one also hides that page when the node is disabled.
            If No_Disposition_Miseenoeuvre.Enabled = True Then
                Tap_dimensions.Visible = True
            Else
                Tap_dimensions.Visible = False
            End If
            TabControl_header.SelectedTab = Tab_Caracteristiquesrelativesalabaie
            fraObstacle01and03.Visible = False
            fraObstacle02and04.Visible = False

            Tap_DispositionduStore.Visible = False
            Tap_CaracteristiquesduStore.Visible = False
            Tab_Situationduvitrage.Visible = False
            Tap_exposition.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            Tap_imformation.Visible = False
            Tap_DispositionduStore.Visible = False
            Tab_ventDU.Visible = False
            Tap_VenNV65.Visible = False
            Tab_NeigeN65N84.Visible = False
            TabControl_header.Visible = True
            Tab_Presence.Visible = False
            Tab_Atelierverre.Visible = False


            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same gating as the previous handler. Once the node is enabled,
    ''' Tab_Dimensiondelafacedecollage is shown unconditionally. This is the only handler here that
    ''' also hides fraDisposition01.
    ''' </summary>
    Private Sub no_Disposition_Dimensiondelafacedecollage_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles no_Disposition_Dimensiondelafacedecollage.NodeClick
        If no_Disposition_Dimensiondelafacedecollage.Enabled = True Then
            If No_Disposition_Caracteristiquesrelativesalabaie.Enabled = True Then
                Tab_Caracteristiquesrelativesalabaie.Visible = True
            End If

            If no_Disposition_Dimensiondelafacedecollage.Enabled = True Then
                no_Disposition_Dimensiondelafacedecollage.Visible = True
            End If

            If No_Disposition_Miseenoeuvre.Enabled = True Then
                Tap_dimensions.Visible = True
            Else
                Tap_dimensions.Visible = False
            End If

            Tab_Dimensiondelafacedecollage.Visible = True

            TabControl_header.SelectedTab = Tab_Dimensiondelafacedecollage
            fraObstacle01and03.Visible = False
            fraObstacle02and04.Visible = False

            Tap_DispositionduStore.Visible = False
            Tap_CaracteristiquesduStore.Visible = False
            Tab_Situationduvitrage.Visible = False
            Tap_exposition.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            fraDisposition01.Visible = False
            Tap_imformation.Visible = False
            Tap_DispositionduStore.Visible = False
            Tab_ventDU.Visible = False
            Tap_VenNV65.Visible = False
            Tab_NeigeN65N84.Visible = False
            TabControl_header.Visible = True
            Tab_Presence.Visible = False
            Tab_Atelierverre.Visible = False


            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Switches to the Thermique view, where Tap_exposition is the only page left visible. No
    ''' SelectedTab is assigned, and the node's Enabled flag is not checked.
    ''' </summary>
    Private Sub No_Thermique_NodeClick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Thermique.NodeClick
        Tap_exposition.Visible = True
        Tap_CaracteristiquesduStore.Visible = False
        Tab_Caracteristiquesrelativesalabaie.Visible = False
        Tap_dimensions.Visible = False
        Tap_Definitiondesvitrages.Visible = False
        Tab_Dimensiondelafacedecollage.Visible = False
        fraVitrage00.Visible = False
        Tap_imformation.Visible = False
        Tap_DispositionduStore.Visible = False
        ExplorerBar_Regions.Visible = False
        Tap_Localisation.Visible = False
        Tab_ventDU.Visible = False
        Tap_VenNV65.Visible = False
        Tab_NeigeN65N84.Visible = False
        fraObstacle01and03.Visible = False
        fraObstacle02and04.Visible = False
        TabControl_header.Visible = True
        Tab_Situationduvitrage.Visible = False
        Tab_Presence.Visible = False
        Tab_resultats.Visible = False
        Tab_TemperaturesMaximales.Visible = False
        Tab_DTU39P3.Visible = False
        Tab_Outlis.Visible = False
        ' Saving happens after the pages are hidden and before the print menu is disabled and the
        ' composition redrawn. The Localisation and Mecanique handlers end with the same three
        ' calls.
        Sauvegarde_Carac_Verres()
        mnuImprimer.Enabled = False
        Tab_Atelierverre.Visible = False

        Draw_frmCompositionVitrage_Virtage()
    End Sub

    ''' <summary>
    ''' SelectedTab is assigned before Tap_DispositionduStore is made visible. The characteristics
    ''' page is added only when its own node is enabled. This handler neither saves nor redraws.
    ''' </summary>
    Private Sub No_store_dispositiondustore_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_store_dispositiondustore.NodeClick
        TabControl_header.SelectedTab = Tap_DispositionduStore
        Tap_DispositionduStore.Visible = True
        If No_Store_CaracteristiquesduStore.Enabled = True Then
            Tap_CaracteristiquesduStore.Visible = True
        End If

        Tab_Caracteristiquesrelativesalabaie.Visible = False
        Tab_Dimensiondelafacedecollage.Visible = False
        Tap_dimensions.Visible = False
        Tap_Definitiondesvitrages.Visible = False
        fraVitrage00.Visible = False
        Tap_imformation.Visible = False
        ExplorerBar_Regions.Visible = False
        Tap_Localisation.Visible = False
        Tap_exposition.Visible = False
        Tab_ventDU.Visible = False
        Tap_VenNV65.Visible = False
        Tab_NeigeN65N84.Visible = False
        fraObstacle01and03.Visible = False
        fraObstacle02and04.Visible = False
        TabControl_header.Visible = True
        Tab_Situationduvitrage.Visible = False
        Tab_Presence.Visible = False
        Tab_Atelierverre.Visible = False
        Tab_resultats.Visible = False
        Tab_TemperaturesMaximales.Visible = False
        Tab_DTU39P3.Visible = False
        Tab_Outlis.Visible = False


    End Sub

    ''' <summary>
    ''' Acts only while the node is enabled. count4 persists across clicks, and its parity drives
    ''' expansion: an odd count expands the node and an even count collapses it. Successive clicks
    ''' therefore alternate, as long as nothing else changes count4 or Expanded.
    ''' </summary>
    Private Sub No_Obstade_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Obstade.NodeClick
        If No_Obstade.Enabled = True Then
            count4 += 1
            If (count4 Mod 2 = 0) Then
                No_Obstade.Expanded = False
            Else
                No_Obstade.Expanded = True
            End If


            ' ChkPresence_Obst switches the two child nodes and both frames together. The child
            ' handlers do nothing on a disabled node, so clearing the box leaves them inert. Here
            ' they are re-enabled only when this node is clicked with the box ticked.
            If ChkPresence_Obst.Checked = False Then
                No_Obstade_horisontaux.Enabled = False
                No_Obstade_Presence.Enabled = False
                fraObstacle00.Enabled = False
                fraObstacle01.Enabled = False
            Else
                fraObstacle00.Enabled = True
                fraObstacle01.Enabled = True
                No_Obstade_horisontaux.Enabled = True
                No_Obstade_Presence.Enabled = True
            End If

            ' fraObstacle01and03 is always shown, while the second frame and Tab_Presence follow
            ' the Enabled flags just set. That is why this block must come after the checkbox
            ' test.
            fraObstacle01and03.Visible = True
            If No_Obstade_horisontaux.Enabled = True Then
                fraObstacle02and04.Visible = True
            Else
                fraObstacle02and04.Visible = False
            End If


            If No_Obstade_Presence.Enabled = True Then
                Tab_Presence.Visible = True

            Else
                Tab_Presence.Visible = False
            End If

            ' Assigning the obstacle frame to SelectedTab makes it the active page of
            ' TabControl_header.
            TabControl_header.SelectedTab = fraObstacle01and03
            Tab_Situationduvitrage.Visible = False
            Tap_exposition.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            Tap_imformation.Visible = False
            Tap_DispositionduStore.Visible = False
            Tab_ventDU.Visible = False
            Tap_VenNV65.Visible = False
            Tab_NeigeN65N84.Visible = False
            TabControl_header.Visible = True

            Tap_DispositionduStore.Visible = False
            Tap_CaracteristiquesduStore.Visible = False
            Tab_Caracteristiquesrelativesalabaie.Visible = False
            Tab_Dimensiondelafacedecollage.Visible = False
            Tap_dimensions.Visible = False
            Tab_Atelierverre.Visible = False
            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False
            Sauvegarde_Carac_Verres()
            mnuImprimer.Enabled = False
            ' Calls Tbar03_Vue2D_Click with this node's sender and arguments, in place of the
            ' Draw_frmCompositionVitrage_Virtage call used by the sibling handlers.
            Tbar03_Vue2D_Click(sender, e)


        End If
    End Sub

    ''' <summary>
    ''' count3 toggles this node's expansion by parity, the same way count4 does for the obstacle
    ''' node.
    ''' </summary>
    Private Sub No_Mecanique_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Mecanique.NodeClick
        If No_Mecanique.Enabled = True Then

            count3 += 1

            If (count3 Mod 2 = 0) Then
                No_Mecanique.Expanded = False
            Else
                No_Mecanique.Expanded = True
            End If
            ' The value read from txtDisposition11 through getNum and Val gates the snow and
            ' situation child nodes against a fixed 60, whatever cboDisposition00 selects.
            ' Example: 60 keeps both enabled, while 60.5 disables them. The Mecanique child
            ' handlers read these flags later.
            If Val(getNum(txtDisposition11.Text)) > 60 Then
                No_Mecanique_NeigeN65.Enabled = False
                No_Mecanique_situation.Enabled = False
            Else
                No_Mecanique_NeigeN65.Enabled = True
                No_Mecanique_situation.Enabled = True
            End If

            Tap_VenNV65.Visible = True
            TabControl_header.SelectedTab = Tap_VenNV65
            fraObstacle01and03.Visible = False
            fraObstacle02and04.Visible = False
            Tap_exposition.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            Tap_imformation.Visible = False
            Tap_DispositionduStore.Visible = False

            TabControl_header.Visible = True
            Tab_Presence.Visible = False

            Tap_DispositionduStore.Visible = False
            Tap_CaracteristiquesduStore.Visible = False
            Tab_Caracteristiquesrelativesalabaie.Visible = False
            Tab_Dimensiondelafacedecollage.Visible = False
            Tap_dimensions.Visible = False
            Tab_Atelierverre.Visible = False
            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False
            Sauvegarde_Carac_Verres()
            mnuImprimer.Enabled = False

            ' The same value decides whether lblMecanique26 and cboMecanique04 appear, with a
            ' limit that depends on cboDisposition00: 60 for index 0 and 173.2 for index 1.
            ' Example: 100 with index 1 shows them, even though the snow node was disabled above
            ' against 60. Any other index, including -1 when nothing is selected, leaves their
            ' visibility unchanged.
            If cboDisposition00.SelectedIndex = 0 Then 'condition pour le DTU 39 P3 tc
                If Val(getNum(txtDisposition11.Text)) <= 60 Then
                    lblMecanique26.Visible = True
                    cboMecanique04.Visible = True
                Else
                    If Val(getNum(txtDisposition11.Text)) > 60 Then
                        lblMecanique26.Visible = False
                        cboMecanique04.Visible = False
                    End If
                End If

            ElseIf cboDisposition00.SelectedIndex = 1 Then 'condition pour TuV
                If Val(getNum(txtDisposition11.Text)) <= 173.2 Then
                    lblMecanique26.Visible = True
                    cboMecanique04.Visible = True
                Else
                    If Val(getNum(txtDisposition11.Text)) > 173.2 Then
                        lblMecanique26.Visible = False
                        cboMecanique04.Visible = False
                    End If
                End If
            End If


            Draw_frmCompositionVitrage_Virtage()
        End If
    End Sub

    ''' <summary>
    ''' Shows ExplorerBar_Regions together with the Localisation page and selects that page. Like
    ''' the Thermique handler, it ignores its node's Enabled flag and ends with the save,
    ''' print-disable and redraw calls.
    ''' </summary>
    Private Sub No_Localisation_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Localisation.NodeClick
        ExplorerBar_Regions.Visible = True
        Tap_Localisation.Visible = True
        TabControl_header.SelectedTab = Tap_Localisation
        Tap_Definitiondesvitrages.Visible = False
        fraVitrage00.Visible = False
        Tap_imformation.Visible = False
        Tap_DispositionduStore.Visible = False
        Tap_exposition.Visible = False
        Tab_ventDU.Visible = False
        Tap_VenNV65.Visible = False
        Tab_NeigeN65N84.Visible = False
        fraObstacle01and03.Visible = False
        fraObstacle02and04.Visible = False
        TabControl_header.Visible = True
        Tab_Situationduvitrage.Visible = False
        Tab_Presence.Visible = False
        Tap_DispositionduStore.Visible = False
        Tap_CaracteristiquesduStore.Visible = False
        Tab_Caracteristiquesrelativesalabaie.Visible = False
        Tab_Dimensiondelafacedecollage.Visible = False
        Tap_dimensions.Visible = False
        Tab_Atelierverre.Visible = False
        Tab_resultats.Visible = False
        Tab_TemperaturesMaximales.Visible = False
        Tab_DTU39P3.Visible = False
        Tab_Outlis.Visible = False
        Sauvegarde_Carac_Verres()
        mnuImprimer.Enabled = False

        Draw_frmCompositionVitrage_Virtage()
    End Sub

    ''' <summary>
    ''' Both obstacle frames and Tab_Presence are shown without checking the horizontal sibling's
    ''' Enabled flag, unlike the parent handler does. The only difference from the horizontal
    ''' handler below is which page gets selected.
    ''' </summary>
    Private Sub No_Obstade_Presence_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Obstade_Presence.NodeClick
        If No_Obstade_Presence.Enabled = True Then
            fraObstacle01and03.Visible = True
            fraObstacle02and04.Visible = True
            Tab_Presence.Visible = True
            TabControl_header.SelectedTab = Tab_Presence
            Tab_Situationduvitrage.Visible = False
            Tap_exposition.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            Tap_imformation.Visible = False
            Tap_DispositionduStore.Visible = False
            Tab_ventDU.Visible = False
            Tap_VenNV65.Visible = False
            Tab_NeigeN65N84.Visible = False
            TabControl_header.Visible = True
            Tab_Presence.Visible = True

            Tap_DispositionduStore.Visible = False
            Tap_CaracteristiquesduStore.Visible = False
            Tab_Caracteristiquesrelativesalabaie.Visible = False
            Tab_Dimensiondelafacedecollage.Visible = False
            Tap_dimensions.Visible = False
            Tab_Atelierverre.Visible = False
            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the presence handler: the same pages are shown and hidden, but fraObstacle02and04 is
    ''' selected instead.
    ''' </summary>
    Private Sub No_Obstade_horisontaux_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Obstade_horisontaux.NodeClick
        If No_Obstade_horisontaux.Enabled = True Then
            fraObstacle01and03.Visible = True
            fraObstacle02and04.Visible = True
            Tab_Presence.Visible = True
            TabControl_header.SelectedTab = fraObstacle02and04
            Tab_Situationduvitrage.Visible = False
            Tap_exposition.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            Tap_imformation.Visible = False
            Tap_DispositionduStore.Visible = False
            Tab_ventDU.Visible = False
            Tap_VenNV65.Visible = False
            Tab_NeigeN65N84.Visible = False
            TabControl_header.Visible = True
            Tab_Presence.Visible = True

            Tap_DispositionduStore.Visible = False
            Tap_CaracteristiquesduStore.Visible = False
            Tab_Caracteristiquesrelativesalabaie.Visible = False
            Tab_Dimensiondelafacedecollage.Visible = False
            Tap_dimensions.Visible = False
            Tab_Atelierverre.Visible = False
            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Gated by the parent No_Obstade node rather than by its own node. Sub-pages are only ever
    ''' switched on here. When a child node is disabled, its page keeps its current visibility
    ''' instead of being hidden as the parent handler does.
    ''' </summary>
    Private Sub No_Obstade_AllegeOpaque_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Obstade_AllegeOpaque.NodeClick
        If No_Obstade.Enabled = True Then
            fraObstacle01and03.Visible = True
            If No_Obstade_horisontaux.Enabled = True Then
                fraObstacle02and04.Visible = True
            End If
            If No_Obstade_Presence.Enabled = True Then
                Tab_Presence.Visible = True
            End If

            TabControl_header.SelectedTab = fraObstacle01and03
            Tab_Situationduvitrage.Visible = False
            Tap_exposition.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            Tap_imformation.Visible = False
            Tap_DispositionduStore.Visible = False
            Tab_ventDU.Visible = False
            Tap_VenNV65.Visible = False
            Tab_NeigeN65N84.Visible = False
            TabControl_header.Visible = True

            Tap_DispositionduStore.Visible = False
            Tap_CaracteristiquesduStore.Visible = False
            Tab_Caracteristiquesrelativesalabaie.Visible = False
            Tab_Dimensiondelafacedecollage.Visible = False
            Tap_dimensions.Visible = False
            Tab_Atelierverre.Visible = False
            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows all four Mecanique pages regardless of the sibling nodes' Enabled flags. As a result,
    ''' the snow and situation pages appear here even after the Mecanique handler disabled those
    ''' nodes for a value above 60.
    ''' </summary>
    Private Sub No_Mecanique_VentDTU_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Mecanique_VentDTU.NodeClick
        If No_Mecanique_VentDTU.Enabled = True Then
            Tab_ventDU.Visible = True
            Tap_VenNV65.Visible = True
            Tab_NeigeN65N84.Visible = True
            Tab_Situationduvitrage.Visible = True
            TabControl_header.SelectedTab = Tab_ventDU
            fraObstacle01and03.Visible = False
            fraObstacle02and04.Visible = False
            Tap_exposition.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            Tap_imformation.Visible = False
            Tap_DispositionduStore.Visible = False
            TabControl_header.Visible = True
            Tab_Presence.Visible = False

            Tap_DispositionduStore.Visible = False
            Tap_CaracteristiquesduStore.Visible = False
            Tab_Caracteristiquesrelativesalabaie.Visible = False
            Tab_Dimensiondelafacedecollage.Visible = False
            Tap_dimensions.Visible = False
            Tab_Atelierverre.Visible = False
            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Tap_VenNV65 is always shown. Tab_NeigeN65N84, Tab_Situationduvitrage and Tab_ventDU each
    ''' follow their own node's Enabled flag, so pages the Mecanique handler disabled stay hidden.
    ''' Tab_Situationduvitrage is then selected.
    ''' </summary>
    Private Sub No_Mecanique_situation_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Mecanique_situation.NodeClick
        If No_Mecanique_situation.Enabled = True Then
            Tap_VenNV65.Visible = True
            If No_Mecanique_NeigeN65.Enabled = True Then
                Tab_NeigeN65N84.Visible = True
            Else
                Tab_NeigeN65N84.Visible = False
            End If
            If No_Mecanique_situation.Enabled = True Then
                Tab_Situationduvitrage.Visible = True
            Else
                Tab_Situationduvitrage.Visible = False
            End If
            If No_Mecanique_VentDTU.Enabled = True Then
                Tab_ventDU.Visible = True
            Else
                Tab_ventDU.Visible = False
            End If
            TabControl_header.SelectedTab = Tab_Situationduvitrage
            fraObstacle01and03.Visible = False
            fraObstacle02and04.Visible = False
            Tap_exposition.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            Tap_imformation.Visible = False
            Tap_DispositionduStore.Visible = False
            TabControl_header.Visible = True
            Tab_Presence.Visible = False

            Tap_DispositionduStore.Visible = False
            Tap_CaracteristiquesduStore.Visible = False
            Tab_Caracteristiquesrelativesalabaie.Visible = False
            Tab_Dimensiondelafacedecollage.Visible = False
            Tap_dimensions.Visible = False
            Tab_Atelierverre.Visible = False
            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same page rules as the situation handler but selects Tab_NeigeN65N84. The whole
    ''' body needs this node enabled, so it does nothing once the Mecanique handler has disabled it
    ''' for a value above 60.
    ''' </summary>
    Private Sub No_Mecanique_NeigeN65_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Mecanique_NeigeN65.NodeClick
        If No_Mecanique_NeigeN65.Enabled = True Then

            Tap_VenNV65.Visible = True
            If No_Mecanique_NeigeN65.Enabled = True Then
                Tab_NeigeN65N84.Visible = True
            Else
                Tab_NeigeN65N84.Visible = False
            End If
            If No_Mecanique_situation.Enabled = True Then
                Tab_Situationduvitrage.Visible = True
            Else
                Tab_Situationduvitrage.Visible = False
            End If
            If No_Mecanique_VentDTU.Enabled = True Then
                Tab_ventDU.Visible = True
            Else
                Tab_ventDU.Visible = False
            End If
            TabControl_header.SelectedTab = Tab_NeigeN65N84
            fraObstacle01and03.Visible = False
            fraObstacle02and04.Visible = False
            Tap_exposition.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            Tap_imformation.Visible = False
            Tap_DispositionduStore.Visible = False
            TabControl_header.Visible = True
            Tab_Presence.Visible = False

            Tap_DispositionduStore.Visible = False
            Tap_CaracteristiquesduStore.Visible = False
            Tab_Caracteristiquesrelativesalabaie.Visible = False
            Tab_Dimensiondelafacedecollage.Visible = False
            Tap_dimensions.Visible = False
            Tab_Atelierverre.Visible = False
            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same page rules again and selects Tap_VenNV65. Like VentDTU, this node is not
    ''' one the Mecanique handler disables, so it still responds when the value exceeds 60.
    ''' </summary>
    Private Sub No_Mecanique_VentNV65_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Mecanique_VentNV65.NodeClick
        If No_Mecanique_VentNV65.Enabled = True Then

            Tap_VenNV65.Visible = True
            If No_Mecanique_NeigeN65.Enabled = True Then
                Tab_NeigeN65N84.Visible = True
            Else
                Tab_NeigeN65N84.Visible = False
            End If
            If No_Mecanique_situation.Enabled = True Then
                Tab_Situationduvitrage.Visible = True
            Else
                Tab_Situationduvitrage.Visible = False
            End If
            If No_Mecanique_VentDTU.Enabled = True Then
                Tab_ventDU.Visible = True
            Else
                Tab_ventDU.Visible = False
            End If
            TabControl_header.SelectedTab = Tap_VenNV65
            fraObstacle01and03.Visible = False
            fraObstacle02and04.Visible = False
            Tap_exposition.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            Tap_imformation.Visible = False
            Tap_DispositionduStore.Visible = False
            TabControl_header.Visible = True
            Tab_Presence.Visible = False

            Tap_DispositionduStore.Visible = False
            Tap_CaracteristiquesduStore.Visible = False
            Tab_Caracteristiquesrelativesalabaie.Visible = False
            Tab_Dimensiondelafacedecollage.Visible = False
            Tap_dimensions.Visible = False
            Tab_Atelierverre.Visible = False
            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False
        End If
    End Sub
#End Region


End Class
