' Reconfigures the glazing-composition part of the main form when the user picks a pane count of 1
' to 4 in cboNbVerre, and makes chkThermique08 exclusive of thermal options 00 to 07. The
' selection handler first sets the header labels. Each pane-count branch then calls the shared
' layout routines and shows or hides rows of pane controls (suffixes 00 to 03) and air-gap
' controls (suffixes 00 to 02). It also rebuilds the store-position list. After the branches, the
' handler moves the summary labels, sizes the frame (scaled by ratioDPI), restores the store
' choice and refreshes the dependent displays. Most of this work sits in a Try whose Catch is
' empty, so an exception at any step skips every later step without any message.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form
	
	''' <summary>
	''' Each run reads the pane count again from cboNbVerre.Text. Only the values 1 to 4 match a
	''' branch. Visible pane rows are filled from row 03 downward, and visible gap rows from row 02
	''' downward. For example, 3 panes shows pane rows 01, 02 and 03 and gaps 01 and 02, and hides
	''' pane row 00 and gap 00.
	''' </summary>
	Private Sub cboNbVerre_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboNbVerre.SelectedIndexChanged
		Dim a As Short
        ' The three gas flags are cleared on every change of pane count, before any branch runs.
        flagGaz02 = False
        flagGaz01 = False
        flagGaz00 = False
        ' Label 11 shows TradText148 only while Test_Lame_store is True. Otherwise it is blanked,
        ' so an old header never stays on screen.
        If (Test_Lame_store = True) Then
            lblVitrage11.Text = TradText148
        Else
            lblVitrage11.Text = ""
        End If
        If (Test_Lame_store = True) Then
            lblVitrage11.Text = TradText148
        Else
            lblVitrage11.Text = ""
        End If
        ' This CInt runs before the Try, so its conversion is not covered by the empty Catch
        ' below. Label 12 gets TradText149 only when there are more than two panes.
        If CInt(cboNbVerre.Text) > 2 Then
            lblVitrage12.Text = TradText149
        Else
            lblVitrage12.Text = ""
        End If
        'Chassis Couliissant + cmd Store
        Test_Chassis_Coulissant()
        ' Every step from here to the end of the handler runs under a Catch that discards any
        ' exception.
        Try
		
		' One pane hides pane rows 00 to 02, which leaves row 03 as the only pane, and hides all
		' three gaps. Each hidden gas combo is reset to index 0, so a hidden gap does not keep an
		' earlier gas choice.
		If CDbl(cboNbVerre.Text) = 1 Then
			
			' Each branch calls these four layout routines in the same order before changing any
			' visibility.
			Nb_Verre()
			Titles()
			CenterCells()
			SizeCells()
			
			For Index = 0 To 2
				If Index = 0 Then
					cboFabricant00.Visible = False
					lblDesignation00.Visible = False
					txtComposition00.Visible = False
					lblEpaisseurDeVerre00.Visible = False
					lblVerre00.Visible = False
					lblLameDAir00.Visible = False
					cboGaz00.Visible = False
					cboGaz00.SelectedIndex = 0
					lblPourcentageDAire00.Visible = False
					cboEpaisseurDeLame00.Visible = False
					lblTypeRech00.Visible = False
					' The spectral buttons are only changed while chkTypesDeCalculs13 is checked.
					' When it is unchecked they keep whatever visibility they had before.
					If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
						btnSpectral00.Visible = False
					End If
                ElseIf Index = 1 Then
                    cboFabricant01.Visible = False
                    lblDesignation01.Visible = False
                    txtComposition01.Visible = False
                    lblEpaisseurDeVerre01.Visible = False
                    lblVerre01.Visible = False
                    lblLameDAir01.Visible = False
                    cboGaz01.Visible = False
                    cboGaz01.SelectedIndex = 0
                    lblPourcentageDAire01.Visible = False
                    cboEpaisseurDeLame01.Visible = False
                    lblTypeRech01.Visible = False
                    If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                        btnSpectral01.Visible = False
                    End If
                ElseIf Index = 2 Then
                    cboFabricant02.Visible = False
                    lblDesignation02.Visible = False
                    txtComposition02.Visible = False
                    lblEpaisseurDeVerre02.Visible = False
                    lblVerre02.Visible = False
                    lblLameDAir02.Visible = False
                    cboGaz02.Visible = False
                    cboGaz02.SelectedIndex = 0
                    lblPourcentageDAire02.Visible = False
                    cboEpaisseurDeLame02.Visible = False
                    lblTypeRech02.Visible = False
                    If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                        btnSpectral02.Visible = False
                    End If
                End If
			Next Index
			
			' The store list is rebuilt with one more entry per pane: 2 items for 1 pane, 3 for 2,
			' 4 for 3 and 5 for 4. Clearing the list drops the current selection, and the loop
			' over positionArray further down restores it.
			cboStore00.Items.Clear()
			cboStore00.Items.Add(TradText114)
			cboStore00.Items.Add(TradText115)
			btnAttention.Visible = False
			lblVitrage20.Visible = False

		End If
		
		' Two panes show pane row 02 and gap 02 on top of the always-present row 03. They hide
		' pane rows and gaps 00 and 01, and reset those gas combos to index 0.
		If CDbl(cboNbVerre.Text) = 2 Then
			
			Nb_Verre()
			Titles()
			CenterCells()
			SizeCells()
			
			lblVerre02.Visible = True
			cboFabricant02.Visible = True
			lblDesignation02.Visible = True
			txtComposition02.Visible = True
			lblEpaisseurDeVerre02.Visible = True
            lblTypeRech02.Visible = True
            If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                btnSpectral02.Visible = True
            End If
            lblLameDAir02.Visible = True
			cboGaz02.Visible = True
			lblPourcentageDAire02.Visible = True
			cboEpaisseurDeLame02.Visible = True

            For Index = 0 To 1
                If Index = 0 Then
                    lblVerre00.Visible = False
                    cboFabricant00.Visible = False
                    lblDesignation00.Visible = False
                    txtComposition00.Visible = False
                    lblEpaisseurDeVerre00.Visible = False
                    lblLameDAir00.Visible = False
                    cboGaz00.Visible = False
                    cboGaz00.SelectedIndex = 0
                    lblPourcentageDAire00.Visible = False
                    cboEpaisseurDeLame00.Visible = False
                    lblTypeRech00.Visible = False
                    If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                        btnSpectral00.Visible = False
                    End If
                ElseIf Index = 1 Then
                    lblVerre01.Visible = False
                    cboFabricant01.Visible = False
                    lblDesignation01.Visible = False
                    txtComposition01.Visible = False
                    lblEpaisseurDeVerre01.Visible = False
                    lblLameDAir01.Visible = False
                    cboGaz01.Visible = False
                    cboGaz01.SelectedIndex = 0
                    lblPourcentageDAire01.Visible = False
                    cboEpaisseurDeLame01.Visible = False
                    lblTypeRech01.Visible = False
                    If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                        btnSpectral01.Visible = False
                    End If
                End If
            Next Index

			cboStore00.Items.Clear()
			cboStore00.Items.Add(TradText114)
			cboStore00.Items.Add(TradText150)
			cboStore00.Items.Add(TradText115)
			' btnAttention is hidden only for a single pane. Counts 2 to 4 all show it.
			btnAttention.Visible = True
			lblVitrage20.Visible = False
			
		End If
		
		' Three panes hide pane row 00 and gap 00, then show pane rows 01 to 03 and gaps 01 and
		' 02. The loops from 0 to 0 each run exactly once.
		If CDbl(cboNbVerre.Text) = 3 Then
			
			Nb_Verre()
			Titles()
			CenterCells()
			SizeCells()
			
			For Index = 0 To 0
				lblVerre00.Visible = False
				cboFabricant00.Visible = False
				lblDesignation00.Visible = False
				txtComposition00.Visible = False
				lblEpaisseurDeVerre00.Visible = False
			Next Index
			
			For Index = 0 To 0
				lblLameDAir00.Visible = False
				cboGaz00.Visible = False
				cboGaz00.SelectedIndex = 0
				lblPourcentageDAire00.Visible = False
				cboEpaisseurDeLame00.Visible = False
				lblTypeRech00.Visible = False
				If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
					btnSpectral00.Visible = False
				End If
			Next Index
			
			For Index = 1 To 3
				If Index = 1 Then
					lblVerre01.Visible = True
					cboFabricant01.Visible = True
					lblDesignation01.Visible = True
					txtComposition01.Visible = True
					lblEpaisseurDeVerre01.Visible = True
                    lblTypeRech01.Visible = True
                    If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                        btnSpectral01.Visible = True
                    End If
                ElseIf Index = 2 Then
					lblVerre02.Visible = True
					cboFabricant02.Visible = True
					lblDesignation02.Visible = True
					txtComposition02.Visible = True
					lblEpaisseurDeVerre02.Visible = True
                    lblTypeRech02.Visible = True
                    If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                        btnSpectral02.Visible = True
                    End If
                ElseIf Index = 3 Then
					lblVerre03.Visible = True
					cboFabricant03.Visible = True
					lblDesignation03.Visible = True
					txtComposition03.Visible = True
					lblEpaisseurDeVerre03.Visible = True
                    lblTypeRech03.Visible = True
                    If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                        btnSpectral03.Visible = True
                    End If
                End If
			Next Index
			
			For Index = 1 To 2
				If Index = 1 Then
					lblLameDAir01.Visible = True
					cboGaz01.Visible = True
					lblPourcentageDAire01.Visible = True
					cboEpaisseurDeLame01.Visible = True
                ElseIf Index = 2 Then
					lblLameDAir02.Visible = True
					cboGaz02.Visible = True
					lblPourcentageDAire02.Visible = True
					cboEpaisseurDeLame02.Visible = True
				End If
			Next Index
			
			cboStore00.Items.Clear()
			cboStore00.Items.Add(TradText114)
			cboStore00.Items.Add(TradText150)
			cboStore00.Items.Add(TradText151)
			' TradText115 is always the last store item, whatever the pane count.
			cboStore00.Items.Add(TradText115)
			
            ' lblVitrage20 is shown only when Langage is "Français" and chkTypesDeCalculs13 is
            ' unchecked. It is set again after lblEpaisseurTotal has been moved further down, so
            ' its final position comes from that later block.
            If Langage = "Français" Then
                If chkTypesDeCalculs13.CheckState = CheckState.Unchecked Then
                    lblVitrage20.Visible = True
                    lblVitrage20.Location = New System.Drawing.Size(0, lblEpaisseurTotal.Location.Y + 25)
                Else
                    lblVitrage20.Visible = False
                End If
            Else
                lblVitrage20.Visible = False
            End If
            btnAttention.Visible = True
		End If
		
		' Four panes show every pane row from 00 to 03 and every gap from 00 to 02.
		If CDbl(cboNbVerre.Text) = 4 Then
			
			Nb_Verre()
			Titles()
			CenterCells()
			SizeCells()
			
			For Index = 0 To 3
				If Index = 0 Then
					lblVerre00.Visible = True
					cboFabricant00.Visible = True
					lblDesignation00.Visible = True
					txtComposition00.Visible = True
					lblEpaisseurDeVerre00.Visible = True
                    lblTypeRech00.Visible = True
                    If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                        btnSpectral00.Visible = True
                    End If
                ElseIf Index = 1 Then
					lblVerre01.Visible = True
					cboFabricant01.Visible = True
					lblDesignation01.Visible = True
					txtComposition01.Visible = True
					lblEpaisseurDeVerre01.Visible = True
                    lblTypeRech01.Visible = True
                    If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                        btnSpectral01.Visible = True
                    End If
                ElseIf Index = 2 Then
					lblVerre02.Visible = True
					cboFabricant02.Visible = True
					lblDesignation02.Visible = True
					txtComposition02.Visible = True
					lblEpaisseurDeVerre02.Visible = True
                    lblTypeRech02.Visible = True
                    If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                        btnSpectral02.Visible = True
                    End If
                ElseIf Index = 3 Then
					lblVerre03.Visible = True
					cboFabricant03.Visible = True
					lblDesignation03.Visible = True
					txtComposition03.Visible = True
					lblEpaisseurDeVerre03.Visible = True
                    lblTypeRech03.Visible = True
                    If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                        btnSpectral03.Visible = True
                    End If
                End If
			Next Index
			
			For Index = 0 To 2
				If Index = 0 Then
					lblLameDAir00.Visible = True
					cboGaz00.Visible = True
					lblPourcentageDAire00.Visible = True
					cboEpaisseurDeLame00.Visible = True
                ElseIf Index = 1 Then
					lblLameDAir01.Visible = True
					cboGaz01.Visible = True
					lblPourcentageDAire01.Visible = True
					cboEpaisseurDeLame01.Visible = True
                ElseIf Index = 2 Then
					lblLameDAir02.Visible = True
					cboGaz02.Visible = True
					lblPourcentageDAire02.Visible = True
					cboEpaisseurDeLame02.Visible = True
				End If
			Next Index
			
			cboStore00.Items.Clear()
			cboStore00.Items.Add(TradText114)
			cboStore00.Items.Add(TradText150)
			cboStore00.Items.Add(TradText151)
			' This entry is a fixed literal string rather than a TradText value.
			cboStore00.Items.Add("entre verre 3 et 4")
			cboStore00.Items.Add(TradText115)
			
			btnAttention.Visible = True

            If Langage = "Français" Then
                If chkTypesDeCalculs13.CheckState = CheckState.Unchecked Then
                    lblVitrage20.Visible = True
                    lblVitrage20.Location = New System.Drawing.Size(0, lblEpaisseurTotal.Location.Y + 25)
                Else
                    lblVitrage20.Visible = False
                End If
            Else
                lblVitrage20.Visible = False
            End If
        End If
		
		' The ventilated-gap flag is cleared before Affiche_EpT runs, so the displayed total
		' thickness is recomputed with that flag off.
		Récup_Enregistrement_Params.D_LameDaireVentile = False
		Récup_Enregistrement_Params.Affiche_EpT()
		
		' Glass characteristics are reloaded only while Appel_Lecture_Carac_Verre is True.
		If Appel_Lecture_Carac_Verre = True Then Lecture_Carac_Verres()
		
		' A CheckState of 1 means Checked. Calling the disposition handler directly reapplies its
		' effect after the rows above have changed.
		If chkDisposition04.CheckState = 1 Then chkDisposition04_CheckedChanged(chkDisposition04, New System.EventArgs())
		
		' positionArray and positionArray1 are used as parallel arrays, and the pane-count text is
		' compared with each entry. On a match, the index stored at the same position is selected
		' in the store list, and the last match wins. For example, if positionArray(2) is "3" and
		' positionArray1(2) is 1, three panes select item 1, which is TradText150. With no match
		' the list stays with no selection after the earlier Clear.
		For a = 0 To UBound(positionArray)
			If positionArray(a) = cboNbVerre.Text Then
				cboStore00.SelectedIndex = positionArray1(a)
			End If
		Next 
		
		'Pour faire bien !
		If CDbl(cboNbVerre.Text) = 1 Then
			' lblEpaisseurTotal goes 30 px below the thickness label of the topmost visible pane,
			' which is row 03 for one pane and row 00 for four. lblVitrage05 goes at x 254, 35 px
			' below that label. The frame height grows with the pane count: 180, 215, 265 and 307.
			lblEpaisseurTotal.Location = New System.Drawing.Point(lblEpaisseurDeVerre03.Location.X, lblEpaisseurDeVerre03.Location.Y + 30)
			lblVitrage05.Location = New System.Drawing.Size(254, lblEpaisseurDeVerre03.Location.Y + 35)
			fraVitrage00.Size = New System.Drawing.Size(661, 180)
		ElseIf CDbl(cboNbVerre.Text) = 2 Then 
			lblEpaisseurTotal.Location = New System.Drawing.Point(lblEpaisseurDeVerre02.Location.X, lblEpaisseurDeVerre02.Location.Y + 30)
			lblVitrage05.Location = New System.Drawing.Size(254, lblEpaisseurDeVerre02.Location.Y + 35)
			fraVitrage00.Size = New System.Drawing.Size(661, 215)
		ElseIf CDbl(cboNbVerre.Text) = 3 Then 
			lblEpaisseurTotal.Location = New System.Drawing.Point(lblEpaisseurDeVerre01.Location.X, lblEpaisseurDeVerre01.Location.Y + 30)
			lblVitrage05.Location = New System.Drawing.Size(254, lblEpaisseurDeVerre01.Location.Y + 35)
			' Dispositions 06 and 07 are made visible only for three panes. The other counts leave
			' them as they are here.
			cboDisposition07.Visible = True
			cboDisposition06.Visible = True
            fraVitrage00.Size = New System.Drawing.Size(661, 265)
		ElseIf CDbl(cboNbVerre.Text) = 4 Then 
			lblEpaisseurTotal.Location = New System.Drawing.Point(lblEpaisseurDeVerre00.Location.X, lblEpaisseurDeVerre00.Location.Y + 30)
			lblVitrage05.Location = New System.Drawing.Size(254, lblEpaisseurDeVerre00.Location.Y + 35)
			fraVitrage00.Size = New System.Drawing.Size(661, 307)
		End If
		
		' When the display is scaled, both frames scroll and only the offsets and heights are
		' multiplied, not the base Y positions. For example, with ratioDPI 1.25 and two panes the
		' frame height is 215 × 1.25 = 268.75, which becomes 269 when converted to an Integer for
		' the Size.
		If ratioDPI <> 1 Then
			fraVitrage00.AutoScroll = True
			fraDisposition01.AutoScroll = True
			If CDbl(cboNbVerre.Text) = 1 Then 
				lblEpaisseurTotal.Location = New System.Drawing.Point(lblEpaisseurDeVerre03.Location.X, lblEpaisseurDeVerre03.Location.Y + 30 * ratioDPI)
				lblVitrage05.Location = New System.Drawing.Size(254, lblEpaisseurDeVerre03.Location.Y + 35 * ratioDPI)
				fraVitrage00.Size = New System.Drawing.Size(661, 180 * ratioDPI)
			ElseIf CDbl(cboNbVerre.Text) = 2 Then 
				lblEpaisseurTotal.Location = New System.Drawing.Point(lblEpaisseurDeVerre02.Location.X, lblEpaisseurDeVerre02.Location.Y + 30 * ratioDPI)
				lblVitrage05.Location = New System.Drawing.Size(254, lblEpaisseurDeVerre02.Location.Y + 35 * ratioDPI)
				fraVitrage00.Size = New System.Drawing.Size(661, 215 * ratioDPI)
			ElseIf CDbl(cboNbVerre.Text) = 3 Then 
				lblEpaisseurTotal.Location = New System.Drawing.Point(lblEpaisseurDeVerre01.Location.X, lblEpaisseurDeVerre01.Location.Y + 30 * ratioDPI)
                lblVitrage05.Location = New System.Drawing.Size(254, lblEpaisseurDeVerre01.Location.Y + 35 * ratioDPI)
                cboDisposition07.Visible = True
                cboDisposition06.Visible = True
                fraVitrage00.Size = New System.Drawing.Size(661, 265 * ratioDPI)
			ElseIf CDbl(cboNbVerre.Text) = 4 Then 
				lblEpaisseurTotal.Location = New System.Drawing.Point(lblEpaisseurDeVerre00.Location.X, lblEpaisseurDeVerre00.Location.Y + 30 * ratioDPI)
				lblVitrage05.Location = New System.Drawing.Size(254, lblEpaisseurDeVerre00.Location.Y + 35 * ratioDPI)
                fraVitrage00.Size = New System.Drawing.Size(661, 307 * ratioDPI)
            End If
		End If
		
		' This block gives the final visibility and position of lblVitrage20, using the moved
		' lblEpaisseurTotal. It shows only for 3 or 4 panes, in French, with spectral mode off.
		' Every other case hides it, whatever the branches above set.
		If chkTypesDeCalculs13.CheckState = CheckState.Unchecked Then
			If CDbl(cboNbVerre.Text) = 3 Or CDbl(cboNbVerre.Text) = 4 Then
				If Langage = "Français" Then
                    lblVitrage20.Visible = True
                    lblVitrage20.Location = New System.Drawing.Size(0, lblEpaisseurTotal.Location.Y + 25)
                    If ratioDPI <> 1 Then
                        ' The 25 px gap is scaled by ratioDPI, but the base Y position is not.
                        lblVitrage20.Location = New System.Drawing.Size(0, lblEpaisseurTotal.Location.Y + 25 * ratioDPI)
                    End If
                Else
                    lblVitrage20.Visible = False
				End If
			Else
				lblVitrage20.Visible = False
			End If
		Else
			lblVitrage20.Visible = False
		End If
		
		' Only in spectral mode is fraDisposition01 placed 20 px (scaled) below the resized
		' composition frame, so the two frames do not overlap.
		If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
            fraDisposition01.Location = New System.Drawing.Point(1, fraVitrage00.Height + 20)
            If ratioDPI <> 1 Then
                fraDisposition01.Location = New System.Drawing.Point(1, fraVitrage00.Height + 20 * ratioDPI)
            End If
        End If

		' The composition form's Load routine is called directly, with this handler's sender and
		' arguments, so that form is rebuilt for the new pane count before it is drawn.
		frmCompositionVitrage.frmCompositionVitrage_Load(eventSender, eventArgs)
		Draw_frmCompositionVitrage_Virtage()
		
		' These two calls come last so they work on the final layout and pane count.
		Test_Allege_Obst()
		txtProjet_Infos()
		
        Catch b As Exception
        End Try
		
	End Sub
	
	''' <summary>
	''' Whenever option 00 changes, chkThermique08 is cleared, then disabled if any of options 00 to
	''' 07 is checked and enabled otherwise. chkThermique08 therefore can never stay checked
	''' together with another option.
	''' </summary>
	Private Sub chkThermique00_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkThermique00.CheckValueChanged
		If chkThermique00.CheckState = 1 _
		Or chkThermique01.CheckState = 1 _
		Or chkThermique02.CheckState = 1 _
		Or chkThermique03.CheckState = 1 _
		Or chkThermique04.CheckState = 1 _
		Or chkThermique05.CheckState = 1 _
		Or chkThermique06.CheckState = 1 _
		Or chkThermique07.CheckState = 1 Then
			
			' chkThermique08 is unchecked in both branches, so any change to option 00 clears it,
			' even a change that only re-enables it. For example, unchecking option 00 while
			' options 01 to 07 are all unchecked leaves chkThermique08 enabled but unchecked.
			chkThermique08.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkThermique08.Enabled = False
		Else
			chkThermique08.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkThermique08.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Option 01 runs the same check as option 00. A change to the exclusion rule has to be made in
	''' each of these handlers.
	''' </summary>
	Private Sub chkThermique01_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkThermique01.CheckValueChanged
		If chkThermique00.CheckState = 1 _
		Or chkThermique01.CheckState = 1 _
		Or chkThermique02.CheckState = 1 _
		Or chkThermique03.CheckState = 1 _
		Or chkThermique04.CheckState = 1 _
		Or chkThermique05.CheckState = 1 _
		Or chkThermique06.CheckState = 1 _
		Or chkThermique07.CheckState = 1 Then
			
			chkThermique08.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkThermique08.Enabled = False
		Else
			chkThermique08.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkThermique08.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Option 02 uses the same rule. Its condition reads all eight options 00 to 07, not only the
	''' one that fired.
	''' </summary>
	Private Sub chkThermique02_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkThermique02.CheckValueChanged
		If chkThermique00.CheckState = 1 _
		Or chkThermique01.CheckState = 1 _
		Or chkThermique02.CheckState = 1 _
		Or chkThermique03.CheckState = 1 _
		Or chkThermique04.CheckState = 1 _
		Or chkThermique05.CheckState = 1 _
		Or chkThermique06.CheckState = 1 _
		Or chkThermique07.CheckState = 1 Then
			
			chkThermique08.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkThermique08.Enabled = False
		Else
			chkThermique08.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkThermique08.Enabled = True
		End If
	End Sub
End Class
