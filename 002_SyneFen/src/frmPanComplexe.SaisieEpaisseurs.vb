' Keeps a form's total layer thickness and each layer's resistance field in step as the user
' types. Each of the five thickness handlers rebuilds the shared total epCoucheObstacleTotal from
' the first nbCouches(O_tag) thickness boxes, shows it in txtEpTotale, then recomputes its own
' layer's resistance from that layer's thickness and lambda. The lambda handler recomputes only
' layer 0's resistance and leaves the total alone. Every handler wraps its work in Try and reports
' any exception through a message box built from TradText007 and TradText008.
Option Strict Off
Option Explicit On
Partial Friend Class frmPanComplexe
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Receives the summed thickness as plain CStr text, with no fixed number of decimals, whenever
	''' any thickness box changes.
	''' </summary>
	Public WithEvents txtEpTotale As System.Windows.Forms.TextBox

	'========================================================================================
	'==> EPAISSEUR 00
    Private Sub txtEpaisseur00_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEpaisseur00.TextChanged
		' Both stay 0 unless the text checks below pass, and then hold the layer-0 lambda and
		' thickness.
		Dim Epaisseur, Lambda As Double
		Dim i As Short


		' The shared total is reset first so each change rebuilds the sum from scratch; without it
		' the value would grow with every keystroke.
		epCoucheObstacleTotal = 0

		Try


			' The loop runs only as far as nbCouches(O_tag) says, and only indices 0 to 4 have a
			' branch, so a count above 5 adds nothing more; a count of 0 skips the loop and leaves
			' the total at 0.
			For i = 0 To nbCouches(O_tag) - 1
				If i = 0 Then
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur00.Text))
				ElseIf i = 1 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur01.Text))
				ElseIf i = 2 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur02.Text))
				ElseIf i = 3 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur03.Text))
				ElseIf i = 4 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur04.Text))
				End If
			Next 
			txtEpTotale.Text = CStr(epCoucheObstacleTotal)
			' And does not short-circuit, so all three tests run; the text test rejects only a
			' literal "0", which is why Lambda is tested again after Val.
			If txtLambda00.Text <> "" And txtEpaisseur00.Text <> "" And txtLambda00.Text <> "0" Then
				Lambda = Val(getNum(txtLambda00.Text))
				Epaisseur = Val(getNum(txtEpaisseur00.Text))
				' Catches lambda entries such as "0.0" that pass the text test but convert to 0,
				' so the division below never divides by zero.
				If Lambda <> 0 Then
					' The result is thickness over 1000 times lambda, with "0.01" as the floor:
					' thickness 200 with lambda 0.04 gives 200/40 = 5, which Format turns into
					' "5.00" before getNum; thickness 5 with lambda 1 gives 0.005, so "0.01" is
					' used. IIf evaluates both branches, so Format runs even when the floor is
					' chosen.
					txtResistObstacle00.Text = CStr(IIf((Epaisseur / (1000 * Lambda)) < 0.01, "0.01", getNum(Format(Epaisseur / (1000 * Lambda), "0.00"))))
				Else
					txtResistObstacle00.Text = ""
				End If
			Else
				txtResistObstacle00.Text = ""
			End If
			
		Catch excep As System.Exception
			
			' Any failure in summing or formatting lands here; the total may then hold a partial
			' sum, and fields keep what was written before the exception.
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
		End Try
		
	End Sub
	'==> EPAISSEUR 01
    Private Sub txtEpaisseur01_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEpaisseur01.TextChanged
		Dim Epaisseur, Lambda As Double
		Dim i As Short

	
		
		' Same rebuild as for layer 0, so editing any one thickness box refreshes the whole total.
		epCoucheObstacleTotal = 0
		
		
		Try
			
			
			For i = 0 To nbCouches(O_tag) - 1
				If i = 0 Then
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur00.Text))
				ElseIf i = 1 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur01.Text))
				ElseIf i = 2 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur02.Text))
				ElseIf i = 3 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur03.Text))
				ElseIf i = 4 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur04.Text))
				End If
			Next 
			txtEpTotale.Text = CStr(epCoucheObstacleTotal)
			' Only layer 1's own resistance is recomputed here; the other layers' resistance
			' fields are left as they were.
			If txtLambda01.Text <> "" And txtEpaisseur01.Text <> "" And txtLambda01.Text <> "0" Then
				Lambda = Val(getNum(txtLambda01.Text))
				Epaisseur = Val(getNum(txtEpaisseur01.Text))
				If Lambda <> 0 Then
					txtResistObstacle01.Text = CStr(IIf((Epaisseur / (1000 * Lambda)) < 0.01, "0.01", getNum(Format(Epaisseur / (1000 * Lambda), "0.00"))))
				Else
					txtResistObstacle01.Text = ""
				End If
			Else
				txtResistObstacle01.Text = ""
			End If
			
		Catch excep As System.Exception
			
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
		End Try
		
	End Sub
	'==> EPAISSEUR 02
    Private Sub txtEpaisseur02_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEpaisseur02.TextChanged
		Dim Epaisseur, Lambda As Double
		Dim i As Short

		epCoucheObstacleTotal = 0
		
		
		Try
			
			For i = 0 To nbCouches(O_tag) - 1
				If i = 0 Then
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur00.Text))
				ElseIf i = 1 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur01.Text))
				ElseIf i = 2 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur02.Text))
				ElseIf i = 3 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur03.Text))
				ElseIf i = 4 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur04.Text))
				End If
			Next 
			txtEpTotale.Text = CStr(epCoucheObstacleTotal)
			' Same checks as layer 0, reading txtLambda02 and writing only txtResistObstacle02.
			If txtLambda02.Text <> "" And txtEpaisseur02.Text <> "" And txtLambda02.Text <> "0" Then
				Lambda = Val(getNum(txtLambda02.Text))
				Epaisseur = Val(getNum(txtEpaisseur02.Text))
				If Lambda <> 0 Then
					txtResistObstacle02.Text = CStr(IIf((Epaisseur / (1000 * Lambda)) < 0.01, "0.01", getNum(Format(Epaisseur / (1000 * Lambda), "0.00"))))
				Else
					txtResistObstacle02.Text = ""
				End If
			Else
				txtResistObstacle02.Text = ""
			End If
			
		Catch excep As System.Exception
			
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
		End Try
		
	End Sub
	'==> EPAISSEUR 03
    Private Sub txtEpaisseur03_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEpaisseur03.TextChanged
		Dim Epaisseur, Lambda As Double
		Dim i As Short

		epCoucheObstacleTotal = 0
		
		
		Try
			
			For i = 0 To nbCouches(O_tag) - 1
				If i = 0 Then
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur00.Text))
				ElseIf i = 1 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur01.Text))
				ElseIf i = 2 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur02.Text))
				ElseIf i = 3 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur03.Text))
				ElseIf i = 4 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur04.Text))
				End If
			Next 
			txtEpTotale.Text = CStr(epCoucheObstacleTotal)
			' Layer 3 follows the same tests, formula and "0.01" floor as the other layers.
			If txtLambda03.Text <> "" And txtEpaisseur03.Text <> "" And txtLambda03.Text <> "0" Then
				Lambda = Val(getNum(txtLambda03.Text))
				Epaisseur = Val(getNum(txtEpaisseur03.Text))
				If Lambda <> 0 Then
					txtResistObstacle03.Text = CStr(IIf((Epaisseur / (1000 * Lambda)) < 0.01, "0.01", getNum(Format(Epaisseur / (1000 * Lambda), "0.00"))))
				Else
					txtResistObstacle03.Text = ""
				End If
			Else
				txtResistObstacle03.Text = ""
			End If
			
		Catch excep As System.Exception
			
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
		End Try
		
	End Sub
	'==> EPAISSEUR 04
    Private Sub txtEpaisseur04_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEpaisseur04.TextChanged
		Dim Epaisseur, Lambda As Double
		Dim i As Short

		epCoucheObstacleTotal = 0
		
		
		Try
			
			For i = 0 To nbCouches(O_tag) - 1
				If i = 0 Then
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur00.Text))
				ElseIf i = 1 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur01.Text))
				ElseIf i = 2 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur02.Text))
				ElseIf i = 3 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur03.Text))
				ElseIf i = 4 Then 
					epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(txtEpaisseur04.Text))
				End If
			Next 
			txtEpTotale.Text = CStr(epCoucheObstacleTotal)
			' Layer 4 is the last index the summing loop handles, and this block updates only its
			' own resistance field.
			If txtLambda04.Text <> "" And txtEpaisseur04.Text <> "" And txtLambda04.Text <> "0" Then
				Lambda = Val(getNum(txtLambda04.Text))
				Epaisseur = Val(getNum(txtEpaisseur04.Text))
				If Lambda <> 0 Then
					txtResistObstacle04.Text = CStr(IIf((Epaisseur / (1000 * Lambda)) < 0.01, "0.01", getNum(Format(Epaisseur / (1000 * Lambda), "0.00"))))
				Else
					txtResistObstacle04.Text = ""
				End If
			Else
				txtResistObstacle04.Text = ""
			End If
			
		Catch excep As System.Exception
			
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
		End Try
		
	End Sub
	'==> LAMBDA 00
    Private Sub txtLambda00_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLambda00.TextChanged
		' Unlike the thickness handlers, a lambda change leaves epCoucheObstacleTotal and
		' txtEpTotale untouched, since the total depends only on thickness.
		Dim Epaisseur, Lambda As Double

		Try
			
			' The same three tests as in the layer-0 thickness handler, in a different order, so a
			' change in either box yields the same resistance.
			If txtEpaisseur00.Text <> "" And txtLambda00.Text <> "" And txtLambda00.Text <> "0" Then
				Lambda = Val(getNum(txtLambda00.Text))
				Epaisseur = Val(getNum(txtEpaisseur00.Text))
				If Lambda <> 0 Then
					txtResistObstacle00.Text = CStr(IIf((Epaisseur / (1000 * Lambda)) < 0.01, "0.01", getNum(Format(Epaisseur / (1000 * Lambda), "0.00"))))
				Else
					txtResistObstacle00.Text = ""
				End If
			Else
				txtResistObstacle00.Text = ""
			End If
			
		Catch excep As System.Exception
			
			' Errors from the division or formatting are reported with the same message pair the
			' thickness handlers use.
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
		End Try
		
	End Sub

End Class
