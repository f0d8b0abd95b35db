Partial Class frmSaisieDuVitrageSpectral
    Inherits System.Windows.Forms.Form

    ' Lance la procédure de calcul
    Private Sub txtSaisie_Vitrage07_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtSaisie_Vitrage07.Leave
        ' Tl belongs to both light sets, so leaving this box refreshes both remainders: Al1 = 100
        ' - Tl - Rl1 and Al2 = 100 - Tl - Rl2. The KeyUp handler skips Return, so this pass still
        ' picks up the final value when focus moves on.
        txtSaisie_Vitrage09.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage08.Text)))
        txtSaisie_Vitrage11.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage10.Text)))

        'tester si le pourcentage total n'est pas supérieur à 100
        If Val(getNum(txtSaisie_Vitrage09.Text)) < 0 Then

            MsgBox(TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
            ' Focus is sent back to the box just left, so the user stays on the entry that pushed
            ' the total past 100.
            txtSaisie_Vitrage07.Focus()
            Exit Sub

        ElseIf Val(getNum(txtSaisie_Vitrage11.Text)) < 0 Then

            MsgBox(TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage07.Focus()
            Exit Sub

        End If

    End Sub

    Private Sub txtSaisie_Vitrage08_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtSaisie_Vitrage08.Leave
        ' Rl1 only feeds Al1. Recomputing on Leave catches the value when the last key was Return.
        txtSaisie_Vitrage09.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage08.Text)))

        'tester si le pourcentage total n'est pas supérieur à 100
        If Val(getNum(txtSaisie_Vitrage09.Text)) < 0 Then

            MsgBox(TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage08.Focus()
            Exit Sub

        End If
    End Sub

    Private Sub txtSaisie_Vitrage10_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtSaisie_Vitrage10.Leave
        ' Rl2 only feeds Al2, which is recomputed with the current Tl each time this box is left.
        txtSaisie_Vitrage11.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage10.Text)))

        'tester si le pourcentage total n'est pas supérieur à 100
        If Val(getNum(txtSaisie_Vitrage11.Text)) < 0 Then

            MsgBox(TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)

            txtSaisie_Vitrage10.Focus()
            Exit Sub

        End If
    End Sub

    Private Sub txtSaisie_Vitrage00_KeyUp(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles txtSaisie_Vitrage00.KeyUp
        Dim KeyCode As Integer = eventArgs.KeyCode
        ' Return is skipped, so pressing Enter does not reformat the text or repeat a message
        ' already shown.
        If KeyCode = System.Windows.Forms.Keys.Return Then Exit Sub

        txtSaisie_Vitrage00.Text = getNum(txtSaisie_Vitrage00.Text)
        ' Assigning Text puts the caret back at the start. Moving it to the end lets the user keep
        ' typing after each key.
        txtSaisie_Vitrage00.SelectionStart = Len(txtSaisie_Vitrage00.Text)

        ' The dot is swapped for a comma before IsNumeric, so the test treats either separator
        ' alike. An empty box passes, so clearing a field raises no message.
        If Not IsNumeric(Replace(txtSaisie_Vitrage00.Text, ".", ",")) AndAlso txtSaisie_Vitrage00.Text <> "" Then

            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            ' On non-numeric text the remainders keep their previous values, because the sums
            ' below are not reached.
            Exit Sub

        End If

        ' Te belongs to both energy sets, so both Ae1 and Ae2 are refreshed. For example, Te 40,
        ' Re1 35 and Re2 70 give Ae1 25 and Ae2 -10, so only the second set is reported.
        txtSaisie_Vitrage02.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage01.Text)))
        txtSaisie_Vitrage05.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage04.Text)))

        'tester si le pourcentage total n'est pas supérieur à 100
        If Val(getNum(txtSaisie_Vitrage02.Text)) < 0 Then

            MsgBox(TradText276 & getCommon() & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage00.Focus()
            Exit Sub

        ElseIf Val(getNum(txtSaisie_Vitrage05.Text)) < 0 Then

            MsgBox(TradText276 & getCommon() & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage00.Focus()

            Exit Sub

        End If
    End Sub

    Private Sub txtSaisie_Vitrage01_KeyUp(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles txtSaisie_Vitrage01.KeyUp
        Dim KeyCode As Integer = eventArgs.KeyCode
        If KeyCode = System.Windows.Forms.Keys.Return Then Exit Sub

        'suprimer les espaces et les signes monétaires
        ' prise en compte des séparateurs de millier et des lettres comme valeur non numerique
        txtSaisie_Vitrage01.Text = getNum(txtSaisie_Vitrage01.Text)
        txtSaisie_Vitrage01.SelectionStart = Len(txtSaisie_Vitrage01.Text)

        If Not IsNumeric(Replace(txtSaisie_Vitrage01.Text, ".", ",")) AndAlso txtSaisie_Vitrage01.Text <> "" Then

            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            Exit Sub

        End If

        ' Re1 only enters Ae1, so Ae2 is left as it is here.
        txtSaisie_Vitrage02.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage01.Text)))

        'tester si le pourcentage total n'est pas supérieur à 100
        If Val(getNum(txtSaisie_Vitrage02.Text)) < 0 Then

            MsgBox(TradText276 & getCommon() & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage01.Focus()
            Exit Sub

        End If
    End Sub

    Private Sub txtSaisie_Vitrage03_KeyUp(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles txtSaisie_Vitrage03.KeyUp
        Dim KeyCode As Integer = eventArgs.KeyCode
        If KeyCode = System.Windows.Forms.Keys.Return Then Exit Sub

        'suprimer les espaces et les signes monétaires
        ' prise en compte des séparateurs de millier et des lettres comme valeur non numerique
        txtSaisie_Vitrage03.Text = getNum(txtSaisie_Vitrage03.Text)
        txtSaisie_Vitrage03.SelectionStart = Len(txtSaisie_Vitrage03.Text)

        If Not IsNumeric(Replace(txtSaisie_Vitrage03.Text, ".", ",")) AndAlso txtSaisie_Vitrage03.Text <> "" Then

            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            Exit Sub

        End If

        ' This box feeds no remainder. It is only held to the range 0 to 100, both ends included.
        Dim réponse03 As Double = Val(getNum(txtSaisie_Vitrage03.Text))

        If réponse03 < 0 Or réponse03 > 100 Then
            MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage03.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub txtSaisie_Vitrage04_KeyUp(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles txtSaisie_Vitrage04.KeyUp
        Dim KeyCode As Integer = eventArgs.KeyCode
        If KeyCode = System.Windows.Forms.Keys.Return Then Exit Sub


        'suprimer les espaces et les signes monétaires
        ' prise en compte des séparateurs de millier et des lettres comme valeur non numerique
        txtSaisie_Vitrage04.Text = getNum(txtSaisie_Vitrage04.Text)

        txtSaisie_Vitrage04.SelectionStart = Len(txtSaisie_Vitrage04.Text)

        If Not IsNumeric(Replace(txtSaisie_Vitrage04.Text, ".", ",")) AndAlso txtSaisie_Vitrage04.Text <> "" Then

            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            Exit Sub

        End If

        ' Re2 only enters Ae2, so Ae1 is left as it is here.
        txtSaisie_Vitrage05.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage04.Text)))

        'tester si le pourcentage total n'est pas supérieur à 100
        If Val(getNum(txtSaisie_Vitrage05.Text)) < 0 Then

            MsgBox(TradText276 & getCommon() & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage04.Focus()
            Exit Sub

        End If
    End Sub

    Private Sub txtSaisie_Vitrage06_KeyUp(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles txtSaisie_Vitrage06.KeyUp
        Dim KeyCode As Integer = eventArgs.KeyCode
        If KeyCode = System.Windows.Forms.Keys.Return Then Exit Sub

        'suprimer les espaces et les signes monétaires
        ' prise en compte des séparateurs de millier et des lettres comme valeur non numerique
        txtSaisie_Vitrage06.Text = getNum(txtSaisie_Vitrage06.Text)
        txtSaisie_Vitrage06.SelectionStart = Len(txtSaisie_Vitrage06.Text)

        If Not IsNumeric(Replace(txtSaisie_Vitrage06.Text, ".", ",")) AndAlso txtSaisie_Vitrage06.Text <> "" Then

            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            Exit Sub

        End If

        ' Like the 03 box, this one feeds no remainder and is only held to 0 to 100 inclusive.
        Dim réponse06 As Double = Val(getNum(txtSaisie_Vitrage06.Text))

        If réponse06 < 0 Or réponse06 > 100 Then
            MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage06.Focus()
            Exit Sub
        End If

    End Sub


    Private Sub txtSaisie_Vitrage07_KeyUp(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles txtSaisie_Vitrage07.KeyUp
        Dim KeyCode As Integer = eventArgs.KeyCode
        If KeyCode = System.Windows.Forms.Keys.Return Then Exit Sub

        'suprimer les espaces et les signes monétaires
        ' prise en compte des séparateurs de millier et des lettres comme valeur non numerique
        txtSaisie_Vitrage07.Text = getNum(txtSaisie_Vitrage07.Text)
        txtSaisie_Vitrage07.SelectionStart = Len(txtSaisie_Vitrage07.Text)

        If Not IsNumeric(Replace(txtSaisie_Vitrage07.Text, ".", ",")) AndAlso txtSaisie_Vitrage07.Text <> "" Then

            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            Exit Sub

        End If

        ' Every key release re-runs both sums. A set that stays over 100 is reported again on each
        ' further key until it is brought back within range.
        txtSaisie_Vitrage09.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage08.Text)))
        txtSaisie_Vitrage11.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage10.Text)))

        'tester si le pourcentage total n'est pas supérieur à 100
        If Val(getNum(txtSaisie_Vitrage09.Text)) < 0 Then

            MsgBox(TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage07.Focus()
            Exit Sub

        ElseIf Val(getNum(txtSaisie_Vitrage11.Text)) < 0 Then

            MsgBox(TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage07.Focus()
            Exit Sub

        End If
    End Sub

    Private Sub txtSaisie_Vitrage08_KeyUp(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles txtSaisie_Vitrage08.KeyUp
        Dim KeyCode As Integer = eventArgs.KeyCode
        If KeyCode = System.Windows.Forms.Keys.Return Then Exit Sub

        'suprimer les espaces et les signes monétaires
        ' prise en compte des séparateurs de millier et des lettres comme valeur non numerique
        txtSaisie_Vitrage08.Text = getNum(txtSaisie_Vitrage08.Text)
        txtSaisie_Vitrage08.SelectionStart = Len(txtSaisie_Vitrage08.Text)

        If Not IsNumeric(Replace(txtSaisie_Vitrage08.Text, ".", ",")) AndAlso txtSaisie_Vitrage08.Text <> "" Then

            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            Exit Sub

        End If

        ' Only Al1 depends on Rl1, so Al2 is not touched.
        txtSaisie_Vitrage09.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage08.Text)))

        'tester si le pourcentage total n'est pas supérieur à 100
        If Val(getNum(txtSaisie_Vitrage09.Text)) < 0 Then

            MsgBox(TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage08.Focus()
            Exit Sub

        End If
    End Sub
End Class
