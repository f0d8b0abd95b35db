' Event handlers for the layer rows of a composite-panel dialog, which share resistTotal,
' nbCouches(O_tag) and the numbered layer controls with the rest of the partial class. Editing the
' resistance of layer 2, 3 or 4 re-sums the resistances of the active layers into txtRTotale. That
' change then recomputes txtUpTotale from the total plus frmXPP50.Rsi and Rse. UpDown1 sets the
' layer count and shows or hides rows 1 to 4 to match. Leaving a thickness or lambda box either
' closes the dialog, when the cancel button has focus, or passes the box to checkInputTextbox.
Option Strict Off
Option Explicit On

Imports Ressources

Partial Friend Class frmPanComplexe_XPP50
    Inherits System.Windows.Forms.Form
    '**********************************************************************************' 
	'**********************************************************************************' 
	'*************** Boîte de dialogue actif lors de la saisie d'un obstable ************' 
	'*************** pour la réalisation d'un panneau composite            **************' 
	'**********************************************************************************' 

    Private Sub txtResistObstacle02_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtResistObstacle02.TextChanged

        resistTotal = 0
        ' Only the first nbCouches(O_tag) layers are summed; indices above 4 match no branch and
        ' add nothing.
        For i = 0 To nbCouches(O_tag) - 1
            ' If this box is empty, only this layer is skipped; the other layers are still summed.
            ' Val reads text it cannot parse as 0.
            If Not (i = 2 And txtResistObstacle02.Text = vbNullString) Then
                If i = 0 Then
                    ' Each box goes through getNum before Val. For example, with three layers
                    ' holding 0.5, 1.2 and an empty box, the total is 1.7, and txtRTotale shows
                    ' the getNum form of "1.70".
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle00.Text))
                ElseIf i = 1 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle01.Text))
                ElseIf i = 2 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle02.Text))
                ElseIf i = 3 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle03.Text))
                ElseIf i = 4 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle04.Text))
                End If
            End If
        Next i
        ' A total under 0.01, including zero or a negative sum, is shown as "0.01"; otherwise it
        ' is formatted to two decimals. Setting txtRTotale.Text raises txtRTotale_TextChanged,
        ' which then updates txtUpTotale.
        txtRTotale.Text = IIf(resistTotal < 0.01, "0.01", getNum(Format(resistTotal, "0.00")))
    End Sub
    ''' <summary>
    ''' Same sum as the layer 2 handler, skipping only this layer when its box is empty.
    ''' </summary>
    Private Sub txtResistObstacle03_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtResistObstacle03.TextChanged

        resistTotal = 0
        For i = 0 To nbCouches(O_tag) - 1
            If Not (i = 3 And txtResistObstacle03.Text = vbNullString) Then
                If i = 0 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle00.Text))
                ElseIf i = 1 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle01.Text))
                ElseIf i = 2 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle02.Text))
                ElseIf i = 3 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle03.Text))
                ElseIf i = 4 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle04.Text))
                End If
            End If
        Next i
        txtRTotale.Text = IIf(resistTotal < 0.01, "0.01", getNum(Format(resistTotal, "0.00")))
    End Sub
    ''' <summary>
    ''' Same sum as the layer 2 handler, skipping only this layer when its box is empty.
    ''' </summary>
    Private Sub txtResistObstacle04_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtResistObstacle04.TextChanged

        resistTotal = 0
        For i = 0 To nbCouches(O_tag) - 1
            If Not (i = 4 And txtResistObstacle04.Text = vbNullString) Then
                If i = 0 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle00.Text))
                ElseIf i = 1 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle01.Text))
                ElseIf i = 2 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle02.Text))
                ElseIf i = 3 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle03.Text))
                ElseIf i = 4 Then
                    resistTotal = resistTotal + Val(getNum(txtResistObstacle04.Text))
                End If
            End If
        Next i
        txtRTotale.Text = IIf(resistTotal < 0.01, "0.01", getNum(Format(resistTotal, "0.00")))
    End Sub
    Private Sub UpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpDown1.ValueChanged

        Dim activerCtl As Boolean

        ' The spinner value passes through txtNbCouches and back into nbCouches(O_tag) by implicit
        ' conversion, so after this handler the shared count matches the displayed count.
        txtNbCouches.Text = UpDown1.Value

        nbCouches(O_tag) = txtNbCouches.Text

        ' Row 0 is never hidden. Row i is visible only while i is below the count, so a count of 3
        ' shows rows 0 to 2 and hides rows 3 and 4.
        For i = 1 To 4

            If i < nbCouches(O_tag) Then
                activerCtl = True
            Else
                activerCtl = False
            End If

            If i = 1 Then
                txtCouche01.Visible = activerCtl
                CboNatureObstacle01.Visible = activerCtl
                txtEpaisseur01.Visible = activerCtl
                txtLambda01.Visible = activerCtl
                txtResistObstacle01.Visible = activerCtl

            ElseIf i = 2 Then
                txtCouche02.Visible = activerCtl
                CboNatureObstacle02.Visible = activerCtl
                txtEpaisseur02.Visible = activerCtl
                txtLambda02.Visible = activerCtl
                txtResistObstacle02.Visible = activerCtl

            ElseIf i = 3 Then
                txtCouche03.Visible = activerCtl
                CboNatureObstacle03.Visible = activerCtl
                txtEpaisseur03.Visible = activerCtl
                txtLambda03.Visible = activerCtl
                txtResistObstacle03.Visible = activerCtl

            ElseIf i = 4 Then
                txtCouche04.Visible = activerCtl
                CboNatureObstacle04.Visible = activerCtl
                txtEpaisseur04.Visible = activerCtl
                txtLambda04.Visible = activerCtl
                txtResistObstacle04.Visible = activerCtl

            End If

        Next i

    End Sub
    Private Sub txtLambda00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLambda00.Leave

        ' Leave also fires when focus moves to cmdAnnuler. Checking its focus first closes the
        ' dialog without running checkInputTextbox on the value being left.
        If Me.cmdAnnuler.Focused = True Then Me.Close() : Exit Sub
        checkInputTextbox(txtLambda00)

    End Sub
    Private Sub txtLambda01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLambda01.Leave

        If Me.cmdAnnuler.Focused = True Then Me.Close() : Exit Sub
        checkInputTextbox(txtLambda01)

    End Sub
    Private Sub txtLambda02_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLambda02.Leave

        If Me.cmdAnnuler.Focused = True Then Me.Close() : Exit Sub
        checkInputTextbox(txtLambda02)

    End Sub
    Private Sub txtLambda03_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLambda03.Leave

        If Me.cmdAnnuler.Focused = True Then Me.Close() : Exit Sub
        checkInputTextbox(txtLambda03)

    End Sub
    Private Sub txtLambda04_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLambda04.Leave

        If Me.cmdAnnuler.Focused = True Then Me.Close() : Exit Sub
        checkInputTextbox(txtLambda04)

    End Sub
    ''' <summary>
    ''' Thickness boxes follow the same cancel-then-validate order as the lambda boxes.
    ''' </summary>
    Private Sub txtEpaisseur00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEpaisseur00.Leave

        If Me.cmdAnnuler.Focused = True Then Me.Close() : Exit Sub
        checkInputTextbox(txtEpaisseur00)

    End Sub
    Private Sub txtEpaisseur01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEpaisseur01.Leave

        If Me.cmdAnnuler.Focused = True Then Me.Close() : Exit Sub
        checkInputTextbox(txtEpaisseur01)

    End Sub
    Private Sub txtEpaisseur02_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEpaisseur02.Leave

        If Me.cmdAnnuler.Focused = True Then Me.Close() : Exit Sub
        checkInputTextbox(txtEpaisseur02)

    End Sub
    Private Sub txtEpaisseur03_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEpaisseur03.Leave

        If Me.cmdAnnuler.Focused = True Then Me.Close() : Exit Sub
        checkInputTextbox(txtEpaisseur03)

    End Sub
    Private Sub txtEpaisseur04_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEpaisseur04.Leave

        If Me.cmdAnnuler.Focused = True Then Me.Close() : Exit Sub
        checkInputTextbox(txtEpaisseur04)

    End Sub
    Private Sub txtRTotale_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRTotale.TextChanged

        ' Text that Val reads as 0, including empty or non-numeric text, sets U to 0 instead of
        ' computing it.
        If Val(getNum(txtRTotale.Text)) <> 0 Then
            ' U is 1 / (R + Rsi + Rse) rounded to three places. For example, R = 1.70 with Rsi +
            ' Rse = 0.17 gives 1 / 1.87 = 0.5348, shown as 0.535.
            txtUpTotale.Text = getNum(Math.Round(1 / (Val(getNum(txtRTotale.Text)) + frmXPP50.Rsi + frmXPP50.Rse), 3))
        Else
            txtUpTotale.Text = 0
        End If

    End Sub
End Class
