' Checks numeric entry in the obstacle spacing boxes (bottom, top, lateral), two obstacle height
' boxes and the sill height and width boxes of the main form. Each handler passes the box's text
' through getNum, writes the result back, moves the caret to the end, then tests whether the text,
' with points turned into commas, is numeric. If it is not numeric and the box is not empty, it
' shows the TradText007 message with TradText008 as title. The lateral boxes run this on
' TextChanged and all the others on KeyUp. The handlers share no state beyond the controls and the
' two message texts.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    ' Cette fonction limite les caractères saisis pour les champs à valeurs numériques
    Private Sub txtEspace_BasObstacle01_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEspace_BasObstacle01.KeyUp
        ' KeyUp fires after the key's character is already in the box, so the whole current text
        ' is filtered through getNum and written back.
        txtEspace_BasObstacle01.Text = getNum(txtEspace_BasObstacle01.Text)
        ' Assigning Text puts the caret back at position 0, so it is moved to the end so that the
        ' next keystroke appends instead of inserting at the front.
        txtEspace_BasObstacle01.SelectionStart = Len(txtEspace_BasObstacle01.Text)
        ' Points are replaced by commas before the test, so "12.5" is checked as "12,5" and a
        ' point typed as the decimal separator is treated like a comma.
        If IsNumeric(Replace(txtEspace_BasObstacle01.Text, ".", ",")) = False Then
            ' Empty text is not numeric, but this guard shows no message, so the user can clear
            ' the field without a warning.
            If txtEspace_BasObstacle01.Text <> "" Then
                ' The message box only warns. The text that getNum returned stays in the box, and
                ' the handler returns normally.
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtEspace_BasObstacle02_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEspace_BasObstacle02.KeyUp
        ' Same steps as the first bottom-spacing handler, applied to the second bottom spacing
        ' box.
        txtEspace_BasObstacle02.Text = getNum(txtEspace_BasObstacle02.Text)
        txtEspace_BasObstacle02.SelectionStart = Len(txtEspace_BasObstacle02.Text)
        If IsNumeric(Replace(txtEspace_BasObstacle02.Text, ".", ",")) = False Then
            If txtEspace_BasObstacle02.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtEspace_BasObstacle03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEspace_BasObstacle03.KeyUp
        ' Third bottom spacing box. It uses the same filter, caret move and warning rule.
        txtEspace_BasObstacle03.Text = getNum(txtEspace_BasObstacle03.Text)
        txtEspace_BasObstacle03.SelectionStart = Len(txtEspace_BasObstacle03.Text)
        If IsNumeric(Replace(txtEspace_BasObstacle03.Text, ".", ",")) = False Then
            If txtEspace_BasObstacle03.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtEspace_BasObstacle04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEspace_BasObstacle04.KeyUp
        ' Fourth bottom spacing box. The warning appears only for non-empty text that still fails
        ' the numeric test after getNum.
        txtEspace_BasObstacle04.Text = getNum(txtEspace_BasObstacle04.Text)
        txtEspace_BasObstacle04.SelectionStart = Len(txtEspace_BasObstacle04.Text)
        If IsNumeric(Replace(txtEspace_BasObstacle04.Text, ".", ",")) = False Then
            If txtEspace_BasObstacle04.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtEspace_HautObstacle01_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEspace_HautObstacle01.KeyUp
        ' The top spacing boxes follow the same sequence as the bottom ones, and each handler
        ' touches only its own control.
        txtEspace_HautObstacle01.Text = getNum(txtEspace_HautObstacle01.Text)
        txtEspace_HautObstacle01.SelectionStart = Len(txtEspace_HautObstacle01.Text)
        If IsNumeric(Replace(txtEspace_HautObstacle01.Text, ".", ",")) = False Then
            If txtEspace_HautObstacle01.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtEspace_HautObstacle02_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEspace_HautObstacle02.KeyUp
        ' Second top spacing box. Its caret is reset to the end after each rewrite, like the
        ' others.
        txtEspace_HautObstacle02.Text = getNum(txtEspace_HautObstacle02.Text)
        txtEspace_HautObstacle02.SelectionStart = Len(txtEspace_HautObstacle02.Text)
        If IsNumeric(Replace(txtEspace_HautObstacle02.Text, ".", ",")) = False Then
            If txtEspace_HautObstacle02.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtEspace_HautObstacle03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEspace_HautObstacle03.KeyUp
        ' Third top spacing box. Its point-to-comma test works the same way.
        txtEspace_HautObstacle03.Text = getNum(txtEspace_HautObstacle03.Text)
        txtEspace_HautObstacle03.SelectionStart = Len(txtEspace_HautObstacle03.Text)
        If IsNumeric(Replace(txtEspace_HautObstacle03.Text, ".", ",")) = False Then
            If txtEspace_HautObstacle03.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtEspace_HautObstacle04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEspace_HautObstacle04.KeyUp
        ' Fourth top spacing box. Clearing the field raises no warning.
        txtEspace_HautObstacle04.Text = getNum(txtEspace_HautObstacle04.Text)
        txtEspace_HautObstacle04.SelectionStart = Len(txtEspace_HautObstacle04.Text)
        If IsNumeric(Replace(txtEspace_HautObstacle04.Text, ".", ",")) = False Then
            If txtEspace_HautObstacle04.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtEspace_LatObstacle00_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEspace_LatObstacle00.TextChanged
        ' This handler runs on TextChanged rather than KeyUp, so it also runs for changes not made
        ' from the keyboard. Assigning Text here raises TextChanged again whenever the filtered
        ' value differs from the current one, so the handler re-enters with the filtered text.
        txtEspace_LatObstacle00.Text = getNum(txtEspace_LatObstacle00.Text)
        ' Without this reset, each rewrite done from TextChanged would leave the caret at the
        ' start of the lateral box.
        txtEspace_LatObstacle00.SelectionStart = Len(txtEspace_LatObstacle00.Text)
        If IsNumeric(Replace(txtEspace_LatObstacle00.Text, ".", ",")) = False Then
            If txtEspace_LatObstacle00.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtEspace_LatObstacle01_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEspace_LatObstacle01.TextChanged
        ' Lateral box 01 uses the same TextChanged sequence as box 00, including the nested
        ' re-entry when getNum alters the text.
        txtEspace_LatObstacle01.Text = getNum(txtEspace_LatObstacle01.Text)
        txtEspace_LatObstacle01.SelectionStart = Len(txtEspace_LatObstacle01.Text)
        If IsNumeric(Replace(txtEspace_LatObstacle01.Text, ".", ",")) = False Then
            If txtEspace_LatObstacle01.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtEspace_LatObstacle02_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEspace_LatObstacle02.TextChanged
        ' Lateral box 02. Its filter, caret move and warning rule are the same as box 00.
        txtEspace_LatObstacle02.Text = getNum(txtEspace_LatObstacle02.Text)
        txtEspace_LatObstacle02.SelectionStart = Len(txtEspace_LatObstacle02.Text)
        If IsNumeric(Replace(txtEspace_LatObstacle02.Text, ".", ",")) = False Then
            If txtEspace_LatObstacle02.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtEspace_LatObstacle03_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEspace_LatObstacle03.TextChanged
        ' Lateral box 03. A value such as "3.75" passes the test as "3,75".
        txtEspace_LatObstacle03.Text = getNum(txtEspace_LatObstacle03.Text)
        txtEspace_LatObstacle03.SelectionStart = Len(txtEspace_LatObstacle03.Text)
        If IsNumeric(Replace(txtEspace_LatObstacle03.Text, ".", ",")) = False Then
            If txtEspace_LatObstacle03.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtEspace_LatObstacle04_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEspace_LatObstacle04.TextChanged
        ' Lateral box 04 is the last lateral box and follows the same TextChanged pattern.
        txtEspace_LatObstacle04.Text = getNum(txtEspace_LatObstacle04.Text)
        txtEspace_LatObstacle04.SelectionStart = Len(txtEspace_LatObstacle04.Text)
        If IsNumeric(Replace(txtEspace_LatObstacle04.Text, ".", ",")) = False Then
            If txtEspace_LatObstacle04.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub TxtHauteurAllege_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtHauteurAllege.KeyUp
        ' Sill height box. The extra parentheses around the argument change nothing, so getNum
        ' gets the current text as is.
        TxtHauteurAllege.Text = getNum((TxtHauteurAllege.Text))
        TxtHauteurAllege.SelectionStart = Len(TxtHauteurAllege.Text)
        If IsNumeric(Replace(TxtHauteurAllege.Text, ".", ",")) = False Then
            If TxtHauteurAllege.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub TxtHauteurObstacle03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtHauteurObstacle03.KeyUp
        ' Height box for obstacle 03. It uses the same KeyUp sequence as the spacing boxes.
        TxtHauteurObstacle03.Text = getNum(TxtHauteurObstacle03.Text)
        TxtHauteurObstacle03.SelectionStart = Len(TxtHauteurObstacle03.Text)
        If IsNumeric(Replace(TxtHauteurObstacle03.Text, ".", ",")) = False Then
            If TxtHauteurObstacle03.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub TxtHauteurObstacle04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TxtHauteurObstacle04.KeyUp
        ' Height box for obstacle 04. The same rule applies: a warning appears only for non-empty,
        ' non-numeric text.
        TxtHauteurObstacle04.Text = getNum(TxtHauteurObstacle04.Text)
        TxtHauteurObstacle04.SelectionStart = Len(TxtHauteurObstacle04.Text)
        If IsNumeric(Replace(TxtHauteurObstacle04.Text, ".", ",")) = False Then
            If TxtHauteurObstacle04.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
    Private Sub txtLargeurAllege_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtLargeurAllege.KeyUp
        ' Sill width box. The parenthesised argument is passed just as the sill height handler
        ' passes it.
        txtLargeurAllege.Text = getNum((txtLargeurAllege.Text))
        txtLargeurAllege.SelectionStart = Len(txtLargeurAllege.Text)
        ' As in every handler, the test runs on the text already rewritten by getNum, not on the
        ' raw keystroke.
        If IsNumeric(Replace(txtLargeurAllege.Text, ".", ",")) = False Then
            If txtLargeurAllege.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            End If
        End If

    End Sub
End Class
