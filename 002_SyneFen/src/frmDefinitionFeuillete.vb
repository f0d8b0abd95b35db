' Defines a glazing built from two to four panes and sends its total thickness and a dot-separated
' composition back to three glazing entry forms. Load fills the pane lists, starts in the two-pane
' layout, and swaps the main entry form's thickness for a placeholder, keeping the old value in
' AncienneEpaisseur. The pane count box decides which pane and interlayer fields are visible.
' Command1 sums the visible inputs into txt_EPTotale_Verre, and OK recalculates, validates, then
' reads that box back. FormClosed puts the saved thickness back unless OK has cleared it first, so
' only a successful OK leaves the new values in place.
Option Strict Off
Option Explicit On
Friend Class frmDefinitionFeuillete
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Loop counter shared by Load and the pane-count layout handler; neither relies on its value
	''' after its loops end.
	''' </summary>
	Dim i As Short
	''' <summary>
	''' Thickness text taken from frmSaisieDuVitrage at Load. Nothing means there is nothing to
	''' restore when the form closes.
	''' </summary>
	Private AncienneEpaisseur As String
	
	' chercher le nombre de glaces au niveau de la selezction
	Private Function Nb_Glasse() As Byte
		Dim objInputText As Object

		objInputText = cboNb_Glaces.Text

		Nb_Glasse = Val(getNum(objInputText))
	End Function

	Private Sub cmdDefinitionFeuilleteAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDefinitionFeuilleteAnnuler.Click
		Me.Close()

	End Sub

	Private Sub fermer_fenetre()
		Close()
	End Sub

	''' <summary>
	''' Runs on every way out: Cancel, a Leave handler closing the form, or OK. Only OK sets the
	''' field to Nothing before closing, so only OK keeps the new thickness on the entry form.
	''' </summary>
	Private Sub frmDefinitionFeuillete_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		If Not IsNothing(AncienneEpaisseur) Then frmSaisieDuVitrage.cboEpaisseur.Text = AncienneEpaisseur
		AncienneEpaisseur = Nothing
	End Sub
	Private Sub cmdDefinitionFeuilleteOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDefinitionFeuilleteOk.Click
		Dim Nb_Ep_Verre, EP_Totale As Double
		Dim erreur As Short
		Dim Nb_Glasse_, j As Byte
		Dim Valeur_Novubois As String

		Nb_Glasse_ = Nb_Glasse()
		Valeur_Novubois = cboEpaisseurVitrageFeuillete00.Text & "." & cboEpaisseurVitrageFeuillete01.Text

		Dim objInputText As Object

		' Calcul runs first, so the total sent back is that of the panes shown now.
		Command1_Click(Command1, New System.EventArgs())
		Nb_Ep_Verre = Val(getNum(txt_EPTotale_Verre.Text))

		' Checks only the first Nb_Glasse_ pane combos, so hidden panes may hold any text. The
		' first bad pane shows the message, is reset to "4", and stops OK with the dialog still
		' open.
		For j = 0 To Nb_Glasse_ - 1
			If j = 0 Then
				If (IsNothing(cboEpaisseurVitrageFeuillete00.Text) Or Not IsNumeric(cboEpaisseurVitrageFeuillete00.Text)) = True Then
					erreur = MsgBox(TradText033, MsgBoxStyle.Exclamation, TradText034)
					cboEpaisseurVitrageFeuillete00.Text = "4"
					Exit Sub
				End If
			ElseIf j = 1 Then 
				If (IsNothing(cboEpaisseurVitrageFeuillete01.Text) Or Not IsNumeric(cboEpaisseurVitrageFeuillete01.Text)) = True Then
					erreur = MsgBox(TradText033, MsgBoxStyle.Exclamation, TradText034)
					cboEpaisseurVitrageFeuillete01.Text = "4"
					Exit Sub
				End If
			ElseIf j = 2 Then 
				If (IsNothing(cboEpaisseurVitrageFeuillete02.Text) Or Not IsNumeric(cboEpaisseurVitrageFeuillete02.Text)) = True Then
					erreur = MsgBox(TradText033, MsgBoxStyle.Exclamation, TradText034)
					cboEpaisseurVitrageFeuillete02.Text = "4"
					Exit Sub
				End If
			ElseIf j = 3 Then 
				If (IsNothing(cboEpaisseurVitrageFeuillete03.Text) Or Not IsNumeric(cboEpaisseurVitrageFeuillete03.Text)) = True Then
					erreur = MsgBox(TradText033, MsgBoxStyle.Exclamation, TradText034)
					cboEpaisseurVitrageFeuillete03.Text = "4"
					Exit Sub
				End If
			End If
		Next 
		
		' A non-numeric pane count is reset to "2" and OK ends there; the dialog stays open and
		' nothing is sent back.
		If (IsNothing(cboNb_Glaces.Text) Or Not IsNumeric(cboNb_Glaces.Text)) = True Then
			erreur = MsgBox(TradText033, MsgBoxStyle.Exclamation, TradText034)
			cboNb_Glaces.Text = "2"
		Else
			' The result is written back only when this dialog's Tag equals the entry form's Tag
			' and there are at least two panes. Otherwise OK does nothing more and the dialog
			' stays open.
			If Me.Tag = frmSaisieDuVitrage.Tag And Nb_Glasse_ > 1 Then
				objInputText = txt_EPTotale_Verre.Text
				EP_Totale = Val(getNum(objInputText))
				
				' If the displayed total reads back as zero, OK warns and keeps the dialog open.
				' An example is a pane count text that matched none of Command1's branches.
				If EP_Totale = 0 Then
					erreur = MsgBox(TradText035, MsgBoxStyle.Exclamation, TradText034)
                Else
                    ' Appends the third and fourth pane texts to the first two already joined at
                    ' the top. Panes 4, 6 and 4 give "4.6.4".
                    For j = 2 To Nb_Glasse_ - 1
                        If j = 2 Then
                            Valeur_Novubois = Valeur_Novubois & "." & cboEpaisseurVitrageFeuillete02.Text
                        ElseIf j = 3 Then
                            Valeur_Novubois = Valeur_Novubois & "." & cboEpaisseurVitrageFeuillete03.Text
                        End If
                    Next 

                    ' Must come before Close: FormClosed runs inside Close and would otherwise
                    ' write the old thickness back over the entry form.
                    AncienneEpaisseur = Nothing
                    Me.Close()

                    ' The same total and composition go to all three entry forms. The total is the
                    ' value read from the formatted box, not the sum computed by Command1.
                    frmSaisieDuVitrage.cboEpaisseur.Text = CStr(Nb_Ep_Verre)
                    frmSaisieDuVitrageModifEp.cboEpaisseur.Text = CStr(Nb_Ep_Verre)
                    frmSaisieDuVitrageSpectral.cboEpaisseur.Text = CStr(Nb_Ep_Verre)
                    frmSaisieDuVitrage.txtComposition.Text = Valeur_Novubois
                    frmSaisieDuVitrageModifEp.txtComposition.Text = Valeur_Novubois
                    frmSaisieDuVitrageSpectral.txtComposition.Text = Valeur_Novubois
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Total = sum of the visible pane thicknesses + 0.38 × each interlayer count, with one count
	''' box between each pair of panes. With three panes of 4, 6 and 4 and counts 2 and 1: 14 + 0.76
	''' + 0.38 = 15.14.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim Nb_Epaisseur_Intercalaire, SOMME_Epaisseur_vitrage As Double
		
		' The branches compare the raw text, so only exactly "2", "3" or "4" computes anything.
		' Any other text leaves the total at 0 before it is formatted into the box.
		If cboNb_Glaces.Text = "2" Then
			Dim SOMME_Epaisseur_vitrage00 As Double = Val(getNum(cboEpaisseurVitrageFeuillete00.Text))
			Dim SOMME_Epaisseur_vitrage01 As Double = Val(getNum(cboEpaisseurVitrageFeuillete01.Text))
			SOMME_Epaisseur_vitrage = SOMME_Epaisseur_vitrage00 + SOMME_Epaisseur_vitrage01

			Dim Epaisseur_Intercalaire00 As Double = 0.38
			Dim Nb_Ep_Interc00 As Double = Val(getNum(txtNb_Epaisseur00.Text))
			
            Nb_Epaisseur_Intercalaire = SOMME_Epaisseur_vitrage + (Epaisseur_Intercalaire00 * Nb_Ep_Interc00)
			
		End If
		
		If cboNb_Glaces.Text = "3" Then
			Dim SOMME_Epaisseur_vitrage00 As Double = Val(getNum(cboEpaisseurVitrageFeuillete00.Text))
			Dim SOMME_Epaisseur_vitrage01 As Double = Val(getNum(cboEpaisseurVitrageFeuillete01.Text))
			Dim SOMME_Epaisseur_vitrage02 As Double = Val(getNum(cboEpaisseurVitrageFeuillete02.Text))
			SOMME_Epaisseur_vitrage = SOMME_Epaisseur_vitrage00 + SOMME_Epaisseur_vitrage01 + SOMME_Epaisseur_vitrage02

			Dim Epaisseur_Intercalaire00 As Double = 0.38
			Dim Nb_Ep_Interc00 As Double = Val(getNum(txtNb_Epaisseur00.Text))

			Dim Epaisseur_Intercalaire01 As Double = 0.38
			Dim Nb_Ep_Interc01 As Double = Val(getNum(txtNb_Epaisseur01.Text))

            Nb_Epaisseur_Intercalaire = SOMME_Epaisseur_vitrage + (Epaisseur_Intercalaire00 * Nb_Ep_Interc00) + (Epaisseur_Intercalaire01 * Nb_Ep_Interc01)
		End If
		
		If cboNb_Glaces.Text = "4" Then
			Dim SOMME_Epaisseur_vitrage00 As Double = Val(getNum(cboEpaisseurVitrageFeuillete00.Text))
			Dim SOMME_Epaisseur_vitrage01 As Double = Val(getNum(cboEpaisseurVitrageFeuillete01.Text))
			Dim SOMME_Epaisseur_vitrage02 As Double = Val(getNum(cboEpaisseurVitrageFeuillete02.Text))
			Dim SOMME_Epaisseur_vitrage03 As Double = Val(getNum(cboEpaisseurVitrageFeuillete03.Text))
			SOMME_Epaisseur_vitrage = SOMME_Epaisseur_vitrage00 + SOMME_Epaisseur_vitrage01 + SOMME_Epaisseur_vitrage02 + SOMME_Epaisseur_vitrage03

			Dim Epaisseur_Intercalaire00 As Double = 0.38
			Dim Nb_Ep_Interc00 As Double = Val(getNum(txtNb_Epaisseur00.Text))
			Dim Epaisseur_Intercalaire01 As Double = 0.38
			Dim Nb_Ep_Interc01 As Double = Val(getNum(txtNb_Epaisseur01.Text))
			Dim Epaisseur_Intercalaire02 As Double = 0.38
			Dim Nb_Ep_Interc02 As Double = Val(getNum(txtNb_Epaisseur02.Text))

            Nb_Epaisseur_Intercalaire = SOMME_Epaisseur_vitrage + (Epaisseur_Intercalaire00 * Nb_Ep_Interc00) + (Epaisseur_Intercalaire01 * Nb_Ep_Interc01) + (Epaisseur_Intercalaire02 * Nb_Ep_Interc02)
		End If
		
		' The pattern keeps up to two decimals, so 8.76 is shown as 8.76. OK later reads this
		' displayed text, not the Double computed here.
		txt_EPTotale_Verre.Text = Format(Nb_Epaisseur_Intercalaire, " # ##0.##")
	End Sub

    Private Sub frmDefinitionFeuillete_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The entry screen's thickness is replaced as soon as the dialog opens; closing the dialog
        ' without OK puts its earlier value back.
        AncienneEpaisseur = frmSaisieDuVitrage.cboEpaisseur.Text
        ' The entry form shows the placeholder text while this dialog is open. The value saved
        ' just above is what FormClosed restores.
        frmSaisieDuVitrage.cboEpaisseur.Text = TradText036

        ' The count list offers only 2 to 4, matching the three branches of Command1 and the
        ' layout handler.
        For i = 2 To 4
            cboNb_Glaces.Items.Add(CStr(i))
        Next i

        ' Every pane combo gets the same nine thickness choices; users may still type other
        ' values, which OK checks only for being numeric.
        For i = 0 To 3
            If i = 0 Then
                cboEpaisseurVitrageFeuillete00.Items.Add("3")
                cboEpaisseurVitrageFeuillete00.Items.Add("4")
                cboEpaisseurVitrageFeuillete00.Items.Add("5")
                cboEpaisseurVitrageFeuillete00.Items.Add("6")
                cboEpaisseurVitrageFeuillete00.Items.Add("8")
                cboEpaisseurVitrageFeuillete00.Items.Add("10")
                cboEpaisseurVitrageFeuillete00.Items.Add("12")
                cboEpaisseurVitrageFeuillete00.Items.Add("15")
                cboEpaisseurVitrageFeuillete00.Items.Add("19")
            ElseIf i = 1 Then
                cboEpaisseurVitrageFeuillete01.Items.Add("3")
                cboEpaisseurVitrageFeuillete01.Items.Add("4")
                cboEpaisseurVitrageFeuillete01.Items.Add("5")
                cboEpaisseurVitrageFeuillete01.Items.Add("6")
                cboEpaisseurVitrageFeuillete01.Items.Add("8")
                cboEpaisseurVitrageFeuillete01.Items.Add("10")
                cboEpaisseurVitrageFeuillete01.Items.Add("12")
                cboEpaisseurVitrageFeuillete01.Items.Add("15")
                cboEpaisseurVitrageFeuillete01.Items.Add("19")
            ElseIf i = 2 Then
                cboEpaisseurVitrageFeuillete02.Items.Add("3")
                cboEpaisseurVitrageFeuillete02.Items.Add("4")
                cboEpaisseurVitrageFeuillete02.Items.Add("5")
                cboEpaisseurVitrageFeuillete02.Items.Add("6")
                cboEpaisseurVitrageFeuillete02.Items.Add("8")
                cboEpaisseurVitrageFeuillete02.Items.Add("10")
                cboEpaisseurVitrageFeuillete02.Items.Add("12")
                cboEpaisseurVitrageFeuillete02.Items.Add("15")
                cboEpaisseurVitrageFeuillete02.Items.Add("19")
            ElseIf i = 3 Then
                cboEpaisseurVitrageFeuillete03.Items.Add("3")
                cboEpaisseurVitrageFeuillete03.Items.Add("4")
                cboEpaisseurVitrageFeuillete03.Items.Add("5")
                cboEpaisseurVitrageFeuillete03.Items.Add("6")
                cboEpaisseurVitrageFeuillete03.Items.Add("8")
                cboEpaisseurVitrageFeuillete03.Items.Add("10")
                cboEpaisseurVitrageFeuillete03.Items.Add("12")
                cboEpaisseurVitrageFeuillete03.Items.Add("15")
                cboEpaisseurVitrageFeuillete03.Items.Add("19")
            End If
        Next i

        ' Hides the third and fourth panes and their interlayer boxes, so the form opens in the
        ' two-pane layout that Command1 and OK expect for a count of 2.
        For i = 1 To 2
            If i = 1 Then
                cboEpaisseurVitrageFeuillete02.Visible = False
                txtNb_Epaisseur01.Visible = False
            ElseIf i = 2 Then
                cboEpaisseurVitrageFeuillete03.Visible = False
                txtNb_Epaisseur02.Visible = False
            End If
        Next i

        ' Only the translation step below is covered by this handler. An error there shows its
        ' number and description, and Load ends with the form still shown.
        On Error GoTo bye

        ' All four named languages make the same LoadTanslation call. Any other value loads no
        ' translation.
        Select Case Langage
            Case "Français"
                LoadTanslation(Me, culture)

            Case "Anglais"
                LoadTanslation(Me, culture)


            Case "Allemand"
                LoadTanslation(Me, culture)

            Case "Espagnol"
                LoadTanslation(Me, culture)


            Case Else
                If (Dir(My.Application.Info.DirectoryPath & "\DefaultTranslation.def")) <> "" Then
                End If
        End Select

        Exit Sub
bye:

        MsgBox(CStr(Err.Number) & " - " & Err.Description, , textVersion)


    End Sub
	
	''' <summary>
	''' Shows the fields for the chosen count and hides the rest. The first two panes and the first
	''' interlayer box are never hidden here. A count outside 2 to 4 leaves the layout unchanged.
	''' </summary>
	Private Sub cboNb_Glaces_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboNb_Glaces.SelectedIndexChanged
		
		Select Case Nb_Glasse
			
			Case 2
                For i = 1 To 2
                    If i = 1 Then
                        cboEpaisseurVitrageFeuillete02.Visible = False
                        txtNb_Epaisseur01.Visible = False
                    ElseIf i = 2 Then
                        cboEpaisseurVitrageFeuillete03.Visible = False
                        txtNb_Epaisseur02.Visible = False
                    End If
                Next i
			Case 3
				
				For i = 2 To 2
                    If i = 2 Then
                        cboEpaisseurVitrageFeuillete03.Visible = False
                        txtNb_Epaisseur02.Visible = False
                    End If
				Next i
				
				For i = 0 To 1
                    If i = 0 Then
                        cboEpaisseurVitrageFeuillete01.Visible = True
                        txtNb_Epaisseur00.Visible = True
                    ElseIf i = 1 Then 
                        cboEpaisseurVitrageFeuillete02.Visible = True
                        txtNb_Epaisseur01.Visible = True
                    End If
				Next i
				
			Case 4
				
				For i = 0 To 2
                    If i = 0 Then
                        cboEpaisseurVitrageFeuillete01.Visible = True
                        txtNb_Epaisseur00.Visible = True
                    ElseIf i = 1 Then 
                        cboEpaisseurVitrageFeuillete02.Visible = True
                        txtNb_Epaisseur01.Visible = True
                    ElseIf i = 2 Then 
                        cboEpaisseurVitrageFeuillete03.Visible = True
                        txtNb_Epaisseur02.Visible = True
                    End If
				Next i
				
		End Select
	End Sub
	
	''' <summary>
	''' Runs on every edit, including typing. Empty or non-numeric text warns and resets the box to
	''' "2". Out-of-range numbers are clamped to 2 or 4, and the layout handler is called so the
	''' visible fields match the value forced into the box.
	''' </summary>
	Private Sub cboNb_Glaces_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboNb_Glaces.TextChanged
		Dim erreur As Short
		
		
		If (IsNothing(cboNb_Glaces.Text) Or Not IsNumeric(cboNb_Glaces.Text)) = True Then
			erreur = MsgBox(TradText037, MsgBoxStyle.Exclamation, TradText034)
			cboNb_Glaces.Text = "2"
		Else
			Select Case CDbl(cboNb_Glaces.Text)

                Case Is > 4
                    erreur = MsgBox(TradText038, MsgBoxStyle.Exclamation, TradText034)
                    cboNb_Glaces.Text = "4"
                    cboNb_Glaces_SelectedIndexChanged(cboNb_Glaces, New System.EventArgs())

                Case Is < 2
                    erreur = MsgBox(TradText039, MsgBoxStyle.Exclamation, TradText034)
                    cboNb_Glaces.Text = "2"
                    cboNb_Glaces_SelectedIndexChanged(cboNb_Glaces, New System.EventArgs())
                Case Is > CStr(2 And CDbl(cboNb_Glaces.Text) < 5 And (CDbl(cboNb_Glaces.Text) = 2 Or _
                                                                  CDbl(cboNb_Glaces.Text) = 3 Or _
                                                                  CDbl(cboNb_Glaces.Text) = 4 Or _
                                                                  CDbl(cboNb_Glaces.Text) = 5))
                    cboNb_Glaces_SelectedIndexChanged(cboNb_Glaces, New System.EventArgs())

            End Select
        End If
		
	End Sub
	
	
	''' <summary>
	''' Routes to the OK handler, so it goes through the same validation and write-back path.
	''' </summary>
	Private Sub Pct_DefFeuillete00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		cmdDefinitionFeuilleteOk_Click(cmdDefinitionFeuilleteOk, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Routes to the Cancel handler, so FormClosed restores the saved thickness.
	''' </summary>
	Private Sub Pct_DefFeuillete01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		cmdDefinitionFeuilleteAnnuler_Click(cmdDefinitionFeuilleteAnnuler, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Same as the OK route above; Index is not read.
	''' </summary>
	Private Sub Pct_Feuillete_Click(ByRef Index As Short)
		cmdDefinitionFeuilleteOk_Click(cmdDefinitionFeuilleteOk, New System.EventArgs())
	End Sub

	''' <summary>
	''' If focus left the box for Cancel, the form closes without checking the entry, so an invalid
	''' count does not block cancelling. The same rule applies in the two handlers below.
	''' </summary>
	Private Sub txtNb_Epaisseur00_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNb_Epaisseur00.Leave
		If cmdDefinitionFeuilleteAnnuler.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtNb_Epaisseur00)
		End If

	End Sub


	Private Sub txtNb_Epaisseur01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNb_Epaisseur01.Leave
		If cmdDefinitionFeuilleteAnnuler.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtNb_Epaisseur01)
		End If

	End Sub


	Private Sub txtNb_Epaisseur02_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNb_Epaisseur02.Leave
		If cmdDefinitionFeuilleteAnnuler.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtNb_Epaisseur02)
		End If

	End Sub
	
End Class
