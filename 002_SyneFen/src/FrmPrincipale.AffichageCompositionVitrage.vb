' Sizes, places and reopens the frmCompositionVitrage child window inside the main MDI form, and
' switches the main form's tab pages when the glazing or disposition tree nodes are clicked. Each
' Draw_ routine first computes a width correction i from dock, bar and tab margins chosen by
' OSVersion and Bool64bit. It then closes the open composition views, runs and resizes the 2D
' form, and records its final width and height in iWidthComposition and iHeightComposition. The
' node handlers hide most tab pages, show their own, call Sauvegarde_Carac_Verres, and then call a
' Draw_ routine. The Disposition and Obstacle routines compute iLocationXComposition, and both
' DragDrop routines read it as the form's X position.
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form

	''' <summary>
	''' Redraws the 2D composition view after a drag-drop. When nFlag_DarwCompositioonVitrage_3D is
	''' set, it hands off to the 3D routine and returns. It does not compute iLocationXComposition
	''' itself and uses whatever value an earlier call left there.
	''' </summary>
	Sub Draw_frmCompositionVitrage_DragDrop()
		Dim i As Integer

        ' Nothing happens at all unless drawing of the composition view is enabled.
        If nFlagDarw_CompositionVitrage = True Then


            If nFlag_DarwCompositioonVitrage_3D = True Then
                Call Draw_frmCompositionVitrage3D_DragDrop()
                Exit Sub
            Else
                nFlag_DarwCompositioonVitrage_3D = False
            End If


            ' i is the width subtracted from the space left to the child form. Matches are exact
            ' strings, so any unlisted OSVersion falls to the last branch. Example on WinXP with
            ' both dock margins 3 and Bar3 margin 3: i = 6 + 6 + 3 = 15, and 16 once Bool64bit
            ' adds one. Vista also adds Bar3.PaddingLeft and twice the tab control's left margin,
            ' and Win7 adds one more.
            If OSVersion = "WinXP" Or OSVersion = "WinXP64" Then
                i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + Bar3.Margin.Left
            ElseIf OSVersion = "WinVista" Or OSVersion = "WinVista64" Then
                i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + _
                    (Bar3.Margin.Left + Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left
            ElseIf OSVersion = "Win7" Or OSVersion = "Win764" Then
                i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + _
                    (Bar3.Margin.Left + Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left + 1
            Else
                i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + Bar3.Margin.Left + 1
            End If

            If Bool64bit Then
                i = i + 1
            End If

            ' The form is rebuilt only while nFlag_CompositioonVitrage is set; otherwise only i is
            ' computed and discarded.
            If nFlag_CompositioonVitrage = True Then

                ' Both the 3D and 2D views are closed first, so only the freshly run 2D view is
                ' left showing.
                frmCompositionVitrage3D.Close()
                frmCompositionVitrage.Close()
                frmCompositionVitrage.Run()
                frmCompositionVitrage.Refresh()
                With frmCompositionVitrage
                    ' Width is what remains of the main form after the three bars and the
                    ' correction i. With Me.Width 1200, Bar_Tab 200, Bar2 250, Bar3 300 and i 16,
                    ' that gives 434. The height follows DockSite02_Proprietes so the view lines
                    ' up with the property dock, and the top follows Bar3.
                    .Size = New Size(Me.Width - Bar_Tab.Width - Bar2.Width - Bar3.Width - i, DockSite02_Proprietes.Height)
                    .Location = New Point(iLocationXComposition, Bar3.Location.Y)
                End With
                ' MdiParent is assigned before Show so the view opens inside the main form rather
                ' than as a separate window.
                frmCompositionVitrage.MdiParent = Me
                frmCompositionVitrage.Run()
                frmCompositionVitrage.Show()
                ' Counts every time the 2D view is shown from these routines.
                count_show_frmVitrate += 1

                ' Records the size the form has after Show, not the size that was requested.
                iWidthComposition = frmCompositionVitrage.Width
                iHeightComposition = frmCompositionVitrage.Height
            End If

        End If
	End Sub

	''' <summary>
	''' Opens the view in disposition mode. It clears the 3D flag and fixes iLocationXComposition.
	''' With nFlag_CompositioonVitrage False it fully reopens the form. Otherwise it delegates to
	''' Draw_frmCompositionDisposition_DragDrop, which then uses the X position computed here.
	''' </summary>
	Sub Draw_frmCompositionVitrage_Disposition()
		Dim i As Integer

		If nFlagDarw_CompositionVitrage = True Then

			nFlag_DarwCompositioonVitrage_3D = False

            If OSVersion = "WinXP" Or OSVersion = "WinXP64" Then
                i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + Bar3.Margin.Left
            ElseIf OSVersion = "WinVista" Or OSVersion = "WinVista64" Then
                i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + _
                   (Bar3.Margin.Left + Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left
            ElseIf OSVersion = "Win7" Or OSVersion = "Win764" Then
                i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + _
                    (Bar3.Margin.Left + Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left + 1
            Else
                i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + Bar3.Margin.Left + 1
            End If


			If Bool64bit Then
				i = i + 1
			End If

			' X position is the combined width of the two property docks, e.g. 180 + 220 = 400.
			' This branch only sizes the form; the location is applied on the delegated path.
			iLocationXComposition = DockSite01_Proprietes.Width + DockSite02_Proprietes.Width

			If nFlag_CompositioonVitrage = False Then

				frmCompositionVitrage3D.Close()
				frmCompositionVitrage.Close()

				Flag_Vitrage_Disposition = False

				' Check_Disposition is checked before Run, so the form is rebuilt with the
				' disposition option already selected.
				Check_Disposition.Checked = True

				frmCompositionVitrage.Run()
				frmCompositionVitrage.Refresh()

				With frmCompositionVitrage
					.Size = New Size(Me.Width - Bar_Tab.Width - Bar2.Width - Bar3.Width - i, DockSite02_Proprietes.Height)
				End With
				frmCompositionVitrage.MdiParent = Me
				frmCompositionVitrage.Run()
				frmCompositionVitrage.Show()
				' A second Refresh after Show repaints the view once it is attached to the MDI
				' parent.
				frmCompositionVitrage.Refresh()
				count_show_frmVitrate += 1

				iWidthComposition = frmCompositionVitrage.Width
				iHeightComposition = frmCompositionVitrage.Height
			Else
				' Reached when the composition flag is already set, so the drag-drop path reuses
				' the freshly computed X position.
				Draw_frmCompositionDisposition_DragDrop()
			End If
		End If
	End Sub

	''' <summary>
	''' Like Draw_frmCompositionVitrage_DragDrop, but it ignores the 3D flag, leaves the 2D form
	''' open instead of closing it, and does not reassign MdiParent.
	''' </summary>
	Sub Draw_frmCompositionDisposition_DragDrop()

		Dim i As Integer

        If nFlagDarw_CompositionVitrage = True Then


            If OSVersion = "WinXP" Or OSVersion = "WinXP64" Then
                i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + Bar3.Margin.Left
            ElseIf OSVersion = "WinVista" Or OSVersion = "WinVista64" Then
                i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + _
                   (Bar3.Margin.Left + Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left
            ElseIf OSVersion = "Win7" Or OSVersion = "Win764" Then
                i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + _
                    (Bar3.Margin.Left + Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left + 1
            Else
                i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + Bar3.Margin.Left + 1
            End If


            If Bool64bit Then
                i = i + 1
            End If


            ' Disposition is checked even when the flag below is False and no redraw follows.
            Check_Disposition.Checked = True

            If nFlag_CompositioonVitrage = True Then

                ' Only the 3D view is closed; the existing 2D form is run again and moved in
                ' place.
                frmCompositionVitrage3D.Close()
                frmCompositionVitrage.Run()
                frmCompositionVitrage.Refresh()
                With frmCompositionVitrage
                    .Size = New Size(Me.Width - Bar_Tab.Width - Bar2.Width - Bar3.Width - i, DockSite02_Proprietes.Height)
                    .Location = New Point(iLocationXComposition, Bar3.Location.Y)
                End With
                frmCompositionVitrage.Run()
                frmCompositionVitrage.Show()
                count_show_frmVitrate += 1

                iWidthComposition = frmCompositionVitrage.Width
                iHeightComposition = frmCompositionVitrage.Height
            End If
        End If
	End Sub

	''' <summary>
	''' Draws the obstacle view: 3D when Check_Graphic3D is checked, otherwise a full 2D reopen.
	''' Unlike the disposition routine, it does not consult nFlag_CompositioonVitrage.
	''' </summary>
	Sub Draw_frmCompositionVitrage_Obstacle()
		Dim i As Integer

        If nFlagDarw_CompositionVitrage = True Then

            If Check_Graphic3D.Checked = True Then
                Call Draw_frmCompositionVitrage_Virtage3D()
            Else

                If nFlagDarw_CompositionVitrage = True Then

                    If OSVersion = "WinXP" Or OSVersion = "WinXP64" Then
                        i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + Bar3.Margin.Left
                    ElseIf OSVersion = "WinVista" Or OSVersion = "WinVista64" Then
                        i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + _
                           (Bar3.Margin.Left + Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left
                    ElseIf OSVersion = "Win7" Or OSVersion = "Win764" Then
                        i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + _
                            (Bar3.Margin.Left + Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left + 1
                    Else
                        i = 2 * DockSite01_Proprietes.Margin.Left + 2 * DockSite02_Proprietes.Margin.Left + Bar3.Margin.Left + 1
                    End If

                    If Bool64bit Then
                        i = i + 1
                    End If

                    ' Same X position rule as the disposition routine, stored for the later
                    ' drag-drop redraws.
                    iLocationXComposition = DockSite01_Proprietes.Width + DockSite02_Proprietes.Width


                    frmCompositionVitrage3D.Close()
                    frmCompositionVitrage.Close()

                    Flag_Vitrage_Disposition = False

                    ' Leaves exactly the plain graphic option checked, with 3D and disposition
                    ' cleared before the form is run.
                    Check_Graphic.Checked = True
                    Check_Graphic3D.Checked = False
                    Check_Disposition.Checked = False

                    frmCompositionVitrage.Run()
                    frmCompositionVitrage.Refresh()

                    With frmCompositionVitrage
                        .Size = New Size(Me.Width - Bar_Tab.Width - Bar2.Width - Bar3.Width - i, DockSite02_Proprietes.Height)
                    End With
                    frmCompositionVitrage.MdiParent = Me
                    frmCompositionVitrage.Run()

                    frmCompositionVitrage.Show()

                    frmCompositionVitrage.Refresh()
                    count_show_frmVitrate += 1


                    iWidthComposition = frmCompositionVitrage.Width
                    iHeightComposition = frmCompositionVitrage.Height


                End If
            End If
        End If
	End Sub


    ''' <summary>
    ''' Shows the glazing definition page. The three thickness texts are captured on entry and
    ''' written back after the first block of visibility changes, so the combos keep the values they
    ''' had when the node was clicked.
    ''' </summary>
    Private Sub No_Vitrage_NodeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles No_Vitrage.NodeClick

        Dim sCompVerre04min As String = cboEpaisseurDeLame02.Text
        Dim sCompVerre03min As String = cboEpaisseurDeLame01.Text
        Dim sCompVerre02min As String = cboEpaisseurDeLame00.Text

        Tap_Definitiondesvitrages.Visible = True
        fraVitrage00.Visible = True

        Tap_imformation.Visible = False
        Tab_Caracteristiquesrelativesalabaie.Visible = False
        Tap_CaracteristiquesduStore.Visible = False
        Tab_Dimensiondelafacedecollage.Visible = False
        Tap_dimensions.Visible = False
        Tap_DispositionduStore.Visible = False
        ExplorerBar_Regions.Visible = False


        cboEpaisseurDeLame02.Text = sCompVerre04min
        cboEpaisseurDeLame01.Text = sCompVerre03min
        cboEpaisseurDeLame00.Text = sCompVerre02min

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
        Tap_DispositionduStore.Visible = False
        Tab_Outlis.Visible = False

        ' Glass characteristics are saved after the page switch and before any redraw.
        Sauvegarde_Carac_Verres()

        ' Printing stays off on this page.
        mnuImprimer.Enabled = False

        ' Only when CompVerre_Des_Auto equals 1 is the view switched to graphic mode and redrawn
        ' automatically.
        If CompVerre_Des_Auto = 1 Then
            Check_Disposition.Checked = False
            Check_Graphic.Checked = True
            Draw_frmCompositionVitrage_Virtage()
        End If

        Check_Visible.Check_Table_Visible()

        ' The header text is two label and information pairs. Each pair is joined by the result of
        ' Récup_Enregistrement_Params.GetCommon(), and the two pairs are separated by eight
        ' spaces.
        Tap_barbackground.Text = lblProjet00.Text & Récup_Enregistrement_Params.GetCommon() & txtInformations00.Text & "        " & _
                                 lblProjet01.Text & Récup_Enregistrement_Params.GetCommon() & txtInformations01.Text

    End Sub

    ''' <summary>
    ''' Public counterpart of the glazing node handler. It does not save and restore the thickness
    ''' texts, does not hide Tab_Outlis, and does not rebuild the header text.
    ''' </summary>
    Public Sub Composition()


        Tap_Definitiondesvitrages.Visible = True
        fraVitrage00.Visible = True

        Tap_imformation.Visible = False
        Tab_Caracteristiquesrelativesalabaie.Visible = False
        Tap_CaracteristiquesduStore.Visible = False
        Tab_Dimensiondelafacedecollage.Visible = False
        Tap_dimensions.Visible = False
        Tap_DispositionduStore.Visible = False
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

        Sauvegarde_Carac_Verres()

        mnuImprimer.Enabled = False

        If CompVerre_Des_Auto = 1 Then
            Check_Disposition.Checked = False
            Check_Graphic.Checked = True
            Draw_frmCompositionVitrage_Virtage()
        End If

    End Sub

    ''' <summary>
    ''' Shows the dimensions pages and redraws the view in disposition mode. The label set chosen
    ''' depends on whether any active air gap exceeds 30.
    ''' </summary>
    Private Sub No_Disposition_NodeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles No_Disposition.NodeClick



		' count1 persists between clicks, so odd counts expand the node and even counts collapse
		' it. The first click gives count1 = 1 and expands it. Any other code changing count1
		' shifts this parity.
		count1 = count1 + 1

		If count1 Mod 2 = 0 Then
			No_Disposition.Expanded = False
		Else
			No_Disposition.Expanded = True
		End If

		' The two optional pages appear only when their tree nodes are enabled.
		If No_Disposition_Caracteristiquesrelativesalabaie.Enabled = True Then
			Tab_Caracteristiquesrelativesalabaie.Visible = True
		End If

		If no_Disposition_Dimensiondelafacedecollage.Enabled = True Then
			Tab_Dimensiondelafacedecollage.Visible = True
		End If

		Tap_dimensions.Visible = True

		TabControl_header.SelectedTab = Tap_dimensions

		Tap_DispositionduStore.Visible = False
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


		TabControl_header.Refresh()

		Sauvegarde_Carac_Verres()

		Dim nVitrage As Object
		Dim bCheckDiffDistanceLamme As Boolean

		' Each index maps to one gas combo. D_LameDaireVentile is set True when a visible combo
		' has index 2 selected, but it is never reset here, so True from an earlier click remains.
		For nVitrage = 0 To 2
			If nVitrage = 0 Then
				If cboGaz00.SelectedIndex = 2 And cboGaz00.Visible = True Then
					D_LameDaireVentile = True
				End If
			ElseIf nVitrage = 1 Then
				If cboGaz01.SelectedIndex = 2 And cboGaz01.Visible = True Then
					D_LameDaireVentile = True
				End If
			ElseIf nVitrage = 2 Then
				If cboGaz02.SelectedIndex = 2 And cboGaz02.Visible = True Then
					D_LameDaireVentile = True
				End If
			End If
		Next nVitrage

		mnuImprimer.Enabled = False

		bCheckDiffDistanceLamme = False

		' Which gaps are tested depends on N_verre: the 00 gap needs N_verre >= 4, the 01 gap >=
		' 3, and the 02 gap >= 2. With N_verre = 3, only the 01 and 02 texts are checked.
		For nVitrage = 0 To 2
			If nVitrage = 0 Then
				If N_verre >= 4 Then
					' CInt rounds to the nearest integer, so "30.4" passes as 30 while "30.6"
					' becomes 31 and sets the flag. Empty or non-numeric text is skipped.
					If IsNumeric(cboEpaisseurDeLame00.Text) AndAlso CInt(cboEpaisseurDeLame00.Text) > 30 Then
						bCheckDiffDistanceLamme = True
					End If
				End If
			ElseIf nVitrage = 1 Then
				If N_verre >= 3 Then
					If IsNumeric(cboEpaisseurDeLame01.Text) AndAlso CInt(cboEpaisseurDeLame01.Text) > 30 Then
						bCheckDiffDistanceLamme = True
					End If
				End If
			ElseIf nVitrage = 2 Then
				If N_verre >= 2 Then
					If IsNumeric(cboEpaisseurDeLame02.Text) AndAlso CInt(cboEpaisseurDeLame02.Text) > 30 Then
						bCheckDiffDistanceLamme = True
					End If
				End If
			End If
		Next nVitrage

		' Any tested gap over 30 switches the two labels to TradText211/212 and shows two extra
		' combo and label pairs. Otherwise TradText213/214 are used and those pairs are hidden.
		If bCheckDiffDistanceLamme = True Then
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

		' The checkboxes are put into disposition mode before the redraw that reads them.
		Check_Graphic.Checked = False
		Check_Disposition.Checked = True

		Call Draw_frmCompositionVitrage_Disposition()


	End Sub

End Class
