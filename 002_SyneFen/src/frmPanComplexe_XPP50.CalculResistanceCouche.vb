Option Strict Off
Option Explicit On

Partial Friend Class frmPanComplexe_XPP50
    Inherits System.Windows.Forms.Form

    ' Thickness, lambda and resistance boxes of layers 00 to 04, as in frmPanComplexe (.3/.4):
    ' R = e / (1000 * lambda), shown to two decimals and never under 0.01. The thicknesses and the
    ' resistances of the first nbCouches(O_tag) layers are summed into txtEpTotale and txtRTotale.

    Private Sub txtEpaisseur_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEpaisseur00.TextChanged, txtEpaisseur01.TextChanged, txtEpaisseur02.TextChanged, txtEpaisseur03.TextChanged, txtEpaisseur04.TextChanged
        Dim Ep() As TextBox = {txtEpaisseur00, txtEpaisseur01, txtEpaisseur02, txtEpaisseur03, txtEpaisseur04}
        epCoucheObstacleTotal = 0
        Try
            For i = 0 To nbCouches(O_tag) - 1
                If i <= 4 Then epCoucheObstacleTotal = epCoucheObstacleTotal + Val(getNum(Ep(i).Text))
            Next
            txtEpTotale.Text = CStr(epCoucheObstacleTotal)
            Resistance_Couche(Array.IndexOf(Ep, eventSender))
        Catch excep As System.Exception
            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
        End Try
    End Sub

    Private Sub txtLambda_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLambda00.TextChanged, txtLambda01.TextChanged, txtLambda02.TextChanged, txtLambda03.TextChanged, txtLambda04.TextChanged
        Dim La() As TextBox = {txtLambda00, txtLambda01, txtLambda02, txtLambda03, txtLambda04}
        Try
            Resistance_Couche(Array.IndexOf(La, eventSender))
        Catch excep As System.Exception
            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
        End Try
    End Sub

    ' Resistance of layer n; blank while its thickness or lambda is empty or the lambda is 0.
    Private Sub Resistance_Couche(ByVal n As Integer)
        Dim Ep() As TextBox = {txtEpaisseur00, txtEpaisseur01, txtEpaisseur02, txtEpaisseur03, txtEpaisseur04}
        Dim La() As TextBox = {txtLambda00, txtLambda01, txtLambda02, txtLambda03, txtLambda04}
        Dim Rs() As TextBox = {txtResistObstacle00, txtResistObstacle01, txtResistObstacle02, txtResistObstacle03, txtResistObstacle04}
        Dim Epaisseur, Lambda As Double
        Lambda = Val(getNum(La(n).Text))
        Epaisseur = Val(getNum(Ep(n).Text))
        If Ep(n).Text <> "" And La(n).Text <> "" And Lambda <> 0 Then
            Rs(n).Text = CStr(IIf((Epaisseur / (1000 * Lambda)) < 0.01, "0.01", getNum(Format(Epaisseur / (1000 * Lambda), "0.00"))))
        Else
            Rs(n).Text = ""
        End If
    End Sub

    ' Same sum as txtResistObstacle02_TextChanged, skipping only the changed layer when its box is empty.
    Private Sub txtResistObstacle_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtResistObstacle00.TextChanged, txtResistObstacle01.TextChanged
        Dim Rs() As TextBox = {txtResistObstacle00, txtResistObstacle01, txtResistObstacle02, txtResistObstacle03, txtResistObstacle04}
        resistTotal = 0
        For i = 0 To nbCouches(O_tag) - 1
            If i <= 4 AndAlso Not (Rs(i) Is eventSender And Rs(i).Text = "") Then resistTotal = resistTotal + Val(getNum(Rs(i).Text))
        Next i
        txtRTotale.Text = IIf(resistTotal < 0.01, "0.01", getNum(Format(resistTotal, "0.00")))
    End Sub

    ' Numbers only, checked as each key is released (the Leave handlers check again).
    Private Sub txtEpaisseur_Lambda_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEpaisseur00.KeyUp, txtEpaisseur01.KeyUp, txtEpaisseur02.KeyUp, txtEpaisseur03.KeyUp, txtEpaisseur04.KeyUp, txtLambda00.KeyUp, txtLambda01.KeyUp, txtLambda02.KeyUp, txtLambda03.KeyUp, txtLambda04.KeyUp
        checkInputTextbox(CType(sender, TextBox))
    End Sub

End Class
