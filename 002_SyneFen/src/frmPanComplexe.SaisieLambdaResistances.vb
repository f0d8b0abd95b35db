' Computes each layer's thermal resistance for a multi-layer panel entered on the form, and keeps
' a running total of those resistances. When a layer's lambda box changes, its handler divides
' that layer's thickness by 1000 times the lambda and writes the result into the layer's
' resistance box. That write fires the resistance box's own TextChanged handler, which rebuilds
' the shared resistTotal field from the first nbCouches(O_tag) resistance boxes and shows it in
' txtRTotale. The spin control sets nbCouches(O_tag) and shows or hides layer rows 1 to 4, so it
' decides both what is visible and how many boxes the total reads. Leave handlers on the lambda
' and thickness boxes run input checks unless the cancel button holds focus.
Partial Friend Class frmPanComplexe
	Inherits System.Windows.Forms.Form
	
	Private Sub txtLambda01_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLambda01.TextChanged
		Try
			
			Dim Lambda1, Epaisseur1 As Double
			
			' Only the literal text "0" is screened here; text such as "0.0" passes this test,
			' parses to zero, and is then caught by the Lambda1 <> 0 test before any division.
			If txtEpaisseur01.Text <> "" And txtLambda01.Text <> "" And txtLambda01.Text <> "0" Then
				' Both boxes go through getNum before Val. Val returns 0 for text that does not
				' begin with a number, so an unreadable thickness gives a resistance of 0, which
				' is then floored to 0.01.
				Lambda1 = Val(getNum(txtLambda01.Text))
				Epaisseur1 = Val(getNum(txtEpaisseur01.Text))
				' Example: a thickness of 200 and a lambda of 0.5 give 200 / 500 = 0.4, written as
				' "0.40". A thickness of 5 with a lambda of 1 gives 0.005, which is below the
				' floor, so "0.01" is written. IIf evaluates both branches, so Format and getNum
				' run even when the floor is used. Only a change to this lambda box reruns the
				' calculation.
				If Lambda1 <> 0 Then txtResistObstacle01.Text = IIf(Epaisseur1 / (1000 * Lambda1) < 0.01, "0.01", getNum(Format(Epaisseur1 / (1000 * Lambda1), "0.00"))) Else txtResistObstacle01.Text = ""
			Else
				' A blank result box adds nothing to the total computed by the total handlers.
				txtResistObstacle01.Text = ""
			End If
			
		Catch excep As Exception
			' Any exception while parsing or formatting shows the translated message and leaves
			' the resistance box holding its previous text.
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
		End Try
	End Sub
	Private Sub txtLambda02_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLambda02.TextChanged
		Try
			
			Dim Lambda2, Epaisseur2 As Double
			
			If txtEpaisseur02.Text <> "" And txtLambda02.Text <> "" And txtLambda02.Text <> "0" Then
				Lambda2 = Val(getNum(txtLambda02.Text))
				Epaisseur2 = Val(getNum(txtEpaisseur02.Text))
				' Layers 2 to 4 repeat layer 1's rule, each reading only its own thickness, lambda
				' and resistance boxes.
				If Lambda2 <> 0 Then txtResistObstacle02.Text = IIf(Epaisseur2 / (1000 * Lambda2) < 0.01, "0.01", getNum(Format(Epaisseur2 / (1000 * Lambda2), "0.00"))) Else txtResistObstacle02.Text = ""
			Else
				txtResistObstacle02.Text = ""
			End If
			
		Catch excep As Exception
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
		End Try
	End Sub
	Private Sub txtLambda03_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLambda03.TextChanged
		Try
			
			Dim Lambda3, Epaisseur3 As Double
			
			If txtEpaisseur03.Text <> "" And txtLambda03.Text <> "" And txtLambda03.Text <> "0" Then
				Lambda3 = Val(getNum(txtLambda03.Text))
				Epaisseur3 = Val(getNum(txtEpaisseur03.Text))
				If Lambda3 <> 0 Then txtResistObstacle03.Text = IIf(Epaisseur3 / (1000 * Lambda3) < 0.01, "0.01", getNum(Format(Epaisseur3 / (1000 * Lambda3), "0.00"))) Else txtResistObstacle03.Text = ""
			Else
				txtResistObstacle03.Text = ""
			End If
			
		Catch excep As Exception
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
		End Try
	End Sub
	Private Sub txtLambda04_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLambda04.TextChanged
		Try
			
			Dim Lambda4, Epaisseur4 As Double
			
			If txtEpaisseur04.Text <> "" And txtLambda04.Text <> "" And txtLambda04.Text <> "0" Then
				Lambda4 = Val(getNum(txtLambda04.Text))
				Epaisseur4 = Val(getNum(txtEpaisseur04.Text))
				If Lambda4 <> 0 Then txtResistObstacle04.Text = IIf(Epaisseur4 / (1000 * Lambda4) < 0.01, "0.01", getNum(Format(Epaisseur4 / (1000 * Lambda4), "0.00"))) Else txtResistObstacle04.Text = ""
			Else
				txtResistObstacle04.Text = ""
			End If
			
		Catch excep As Exception
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
		End Try
	End Sub
	Private Sub txtResistObstacle00_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtResistObstacle00.TextChanged
		
		' resistTotal is a form-level field that every total handler resets, so the last handler
		' to run sets both the field and txtRTotale.
		resistTotal = 0
		
		Dim i As Integer
		' The loop bound, not visibility, decides which boxes count. With nbCouches(O_tag) = 3,
		' only boxes 00, 01 and 02 are summed, even if 03 and 04 still hold values from an
		' earlier, larger layer count. A count of 0 skips the loop and leaves the total at 0.
		For i = 0 To nbCouches(O_tag) - 1
			' When this handler's own box is blank it adds nothing, and the other layers are
			' still summed.
			If Me.txtResistObstacle00.Text <> "" Or i <> 0 Then
				If i = 0 Then
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle00.Text))
				ElseIf i = 1 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle01.Text))
				ElseIf i = 2 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle02.Text))
				ElseIf i = 3 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle03.Text))
				ElseIf i = 4 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle04.Text))
				End If
			End If
		Next i
		
		' The total gets the same 0.01 floor as a single layer, so an empty panel displays "0.01"
		' rather than "0.00". For example, boxes holding 0.40 and 0.25 give "0.65".
		Me.txtRTotale.Text = IIf(resistTotal < 0.01, "0.01", getNum(Format(resistTotal, "0.00")))
		
	End Sub
	''' <summary>
	''' Uses the same summation as the layer 0 handler; the resistance handlers differ only in which
	''' box is skipped when it is blank.
	''' </summary>
	Private Sub txtResistObstacle01_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtResistObstacle01.TextChanged
		
		resistTotal = 0
		
		Dim i As Integer
		For i = 0 To nbCouches(O_tag) - 1
			If Me.txtResistObstacle01.Text <> "" Or i <> 1 Then
				If i = 0 Then
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle00.Text))
				ElseIf i = 1 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle01.Text))
				ElseIf i = 2 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle02.Text))
				ElseIf i = 3 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle03.Text))
				ElseIf i = 4 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle04.Text))
				End If
			End If
		Next i
		
		Me.txtRTotale.Text = IIf(resistTotal < 0.01, "0.01", getNum(Format(resistTotal, "0.00")))
		
	End Sub
	Private Sub txtResistObstacle02_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtResistObstacle02.TextChanged
		
		resistTotal = 0
		
		Dim i As Integer
		For i = 0 To nbCouches(O_tag) - 1
			If Me.txtResistObstacle02.Text <> "" Or i <> 2 Then
				If i = 0 Then
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle00.Text))
				ElseIf i = 1 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle01.Text))
				ElseIf i = 2 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle02.Text))
				ElseIf i = 3 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle03.Text))
				ElseIf i = 4 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle04.Text))
				End If
			End If
		Next i
		
		Me.txtRTotale.Text = IIf(resistTotal < 0.01, "0.01", getNum(Format(resistTotal, "0.00")))
		
	End Sub
	Private Sub txtResistObstacle03_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtResistObstacle03.TextChanged
		
		resistTotal = 0
		
		Dim i As Integer
		For i = 0 To nbCouches(O_tag) - 1
			If Me.txtResistObstacle03.Text <> "" Or i <> 3 Then
				If i = 0 Then
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle00.Text))
				ElseIf i = 1 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle01.Text))
				ElseIf i = 2 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle02.Text))
				ElseIf i = 3 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle03.Text))
				ElseIf i = 4 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle04.Text))
				End If
			End If
		Next i
		
		Me.txtRTotale.Text = IIf(resistTotal < 0.01, "0.01", getNum(Format(resistTotal, "0.00")))
		
	End Sub
	Private Sub txtResistObstacle04_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtResistObstacle04.TextChanged
		
		resistTotal = 0
		
		Dim i As Integer
		For i = 0 To nbCouches(O_tag) - 1
			If Me.txtResistObstacle04.Text <> "" Or i <> 4 Then
				If i = 0 Then
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle00.Text))
				ElseIf i = 1 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle01.Text))
				ElseIf i = 2 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle02.Text))
				ElseIf i = 3 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle03.Text))
				ElseIf i = 4 Then 
					resistTotal = resistTotal + Val(getNum(Me.txtResistObstacle04.Text))
				End If
			End If
		Next i
		
		Me.txtRTotale.Text = IIf(resistTotal < 0.01, "0.01", getNum(Format(resistTotal, "0.00")))
		
	End Sub
	Private Sub UpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpDown1.ValueChanged
		
		' The value round-trips through the txtNbCouches text and back through CShort, so the
		' stored count matches the displayed one.
		txtNbCouches.Text = Me.UpDown1.Value
		
		nbCouches(O_tag) = CShort(txtNbCouches.Text)
		
		Dim vis As Boolean
		
		Dim i As Integer
		For i = 1 To 4
			' Row 0 is never touched here. Rows 1 to 4 show only when their index is below the
			' count, so a count of 3 shows rows 1 and 2 and hides rows 3 and 4. Nothing in this
			' handler recomputes resistTotal, so txtRTotale keeps its value until a resistance box
			' changes.
			If i < nbCouches(O_tag) Then vis = True Else vis = False
			
			If i = 1 Then
				txtCouche01.Visible = vis
				CboNatureObstacle01.Visible = vis
				txtEpaisseur01.Visible = vis
				txtLambda01.Visible = vis
				txtResistObstacle01.Visible = vis
			ElseIf i = 2 Then 
				txtCouche02.Visible = vis
				CboNatureObstacle02.Visible = vis
				txtEpaisseur02.Visible = vis
				txtLambda02.Visible = vis
				txtResistObstacle02.Visible = vis
			ElseIf i = 3 Then 
				txtCouche03.Visible = vis
				CboNatureObstacle03.Visible = vis
				txtEpaisseur03.Visible = vis
				txtLambda03.Visible = vis
				txtResistObstacle03.Visible = vis
			ElseIf i = 4 Then 
				txtCouche04.Visible = vis
				CboNatureObstacle04.Visible = vis
				txtEpaisseur04.Visible = vis
				txtLambda04.Visible = vis
				txtResistObstacle04.Visible = vis
			End If
		Next i
		
	End Sub
	Private Sub txtLambda00_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLambda00.Leave
		' When the cancel button already holds focus as this box is left, the form closes instead
		' of checking an entry the user is abandoning.
		If cmdAnnuler.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtLambda00)
		End If
	End Sub
	Private Sub txtLambda01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLambda01.Leave
		If cmdAnnuler.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtLambda01)
		End If
	End Sub
	Private Sub txtLambda02_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLambda02.Leave
		If cmdAnnuler.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtLambda02)
		End If
	End Sub
	Private Sub txtLambda03_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLambda03.Leave
		If cmdAnnuler.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtLambda03)
		End If
	End Sub
	Private Sub txtLambda04_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLambda04.Leave
		If cmdAnnuler.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtLambda04)
		End If
	End Sub
	''' <summary>
	''' Thickness boxes follow the same cancel-or-check rule as the lambda boxes.
	''' </summary>
	Private Sub txtEpaisseur00_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEpaisseur00.Leave
		If cmdAnnuler.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtEpaisseur00)
		End If
	End Sub
	Private Sub txtEpaisseur01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEpaisseur01.Leave
		If cmdAnnuler.Focused Then
			Me.Close()
		Else
			checkInputTextbox(txtEpaisseur01)
		End If
	End Sub
End Class
