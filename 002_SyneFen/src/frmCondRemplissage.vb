''' <summary>
''' Dialog for entering the boundary conditions of the row currently selected in
''' FrmPrincipale.T_MSFlexGridCondition, with Flux, He, Hi, TeMax, Ti and TeMin text boxes for
''' columns 00 to 03. Leaving any box runs checkInputTextbox on it, unless focus is moving to
''' CommandCond01, in which case the form simply closes. CommandCond00 runs checks that depend on
''' the grid row index. It rejects some zero or equal entries, raises low Ti values, and caps Ti
''' values against Ti01 for sloped rows. It then calls CopierValeur and closes. The Load handler
''' applies translations through LoadTanslation.
''' </summary>
Friend Class frmCondRemplissage
	Inherits System.Windows.Forms.Form

    '---------------------------------------------------------
    'variables privées contenant la dernière valeur entrée

    Dim Save_Local As String
    '-------------------------------------------------------------------------------------------------------
    Private Sub CommandCond00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandCond00.Click

        'Controle de saisie des conditions limites avant enregistrement

        'contrôle de saisie du flux ce ci n'est fait que pour les ligne ≠ 1 et 2
        If (FrmPrincipale.T_MSFlexGridCondition.CurrentRow.Index = 0 Or FrmPrincipale.T_MSFlexGridCondition.CurrentRow.Index = 3 Or _
            FrmPrincipale.T_MSFlexGridCondition.CurrentRow.Index = 4) AndAlso ( _
        (TextFlux00.Text = "0")) Then
            ' Rows 0, 3 and 4 refuse a flux of zero in column 00. The test compares raw text, so
            ' only the exact string "0" is caught, not "0.0" or " 0". The handler exits before
            ' CopierValeur, so nothing is copied and the form stays open.
            MsgBox(TradText456, MsgBoxStyle.OkOnly, textVersion)
            TextFlux00.Focus()
            Exit Sub
        End If
        ' For rows 3 and 4, both flux columns 00 and 01 must be non-zero. They are tested in that
        ' order, so focus lands on the first offending box.
        If (FrmPrincipale.T_MSFlexGridCondition.CurrentRow.Index = 3 Or FrmPrincipale.T_MSFlexGridCondition.CurrentRow.Index = 4) Then
            If (TextFlux00.Text = "0") Then
                MsgBox(TradText456, MsgBoxStyle.OkOnly, textVersion)
                TextFlux00.Focus()
                Exit Sub
            End If
            If (TextFlux01.Text = "0") Then
                MsgBox(TradText456, MsgBoxStyle.OkOnly, textVersion)
                TextFlux01.Focus()
                Exit Sub
            End If
        End If
        'Contrôle de saisie de tex
        If FrmPrincipale.T_MSFlexGridCondition.CurrentRow.Index = 1 AndAlso TextTeMax00.Text = TextTi00.Text Then
            ' On row 1, TeMax00 may not equal Ti00. This is a text comparison, so "20" and "20.0"
            ' are treated as different.
            MsgBox(TradText457, MsgBoxStyle.OkOnly, textVersion)
            TextTeMax00.Focus()
            Exit Sub
        End If
        'Contrôle des valeurs Ti Saison estivale inférieure à 5°C
        If Val(getNum(TextTi00.Text)) < 5 Then
            TextTi00.Text = "5"
        End If
        If Val(getNum(TextTi01.Text)) < 5 Then
            TextTi01.Text = "5"
        End If
        If Val(getNum(TextTi02.Text)) < 5 Then
            TextTi02.Text = "5"
        End If
        If Val(getNum(TextTi03.Text)) < 5 Then
            TextTi03.Text = "5"
        End If

        'le controle des valeurs de Ti( vs Ticalc) se fait pour les facades et Rampant
        If FrmPrincipale.T_MSFlexGridCondition.CurrentRow.Index >= 5 And FrmPrincipale.T_MSFlexGridCondition.CurrentRow.Index <= 40 Then
            Dim alphacalc As Double
            'calcul de l'angle de la pente
            If FrmPrincipale.cboDisposition00.SelectedIndex = 0 Then
                ' With disposition index 0, the txtDisposition11 value is taken as an angle in
                ' degrees. If the index is neither 0 nor 1, alphacalc keeps its default of 0 and
                ' the cap below applies.
                alphacalc = Val(getNum(FrmPrincipale.txtDisposition11.Text))
            ElseIf FrmPrincipale.cboDisposition00.SelectedIndex = 1 Then
                ' With disposition index 1, the value is read as a percentage slope and converted
                ' to degrees, rounded to one decimal. For example, 100 gives atan(1) = 45.0 and 50
                ' gives 26.6.
                alphacalc = Math.Round((Math.Atan(Val(getNum(FrmPrincipale.txtDisposition11.Text)) / 100) * 180 / System.Math.PI), 1) 'cf alpha de calcul sens des tixit
            End If
            ' Folds the angle into the range 0 to just under 180, so -135 becomes 135 and 200
            ' becomes 20. The 60 to 120 test below therefore works for either sign.
            alphacalc = Math.Abs(alphacalc) Mod 180
            ' Angles strictly outside 60 to 120 cap Ti00, Ti02 and Ti03 at Ti01. For example, at
            ' 30 degrees with Ti00 = 20 and Ti01 = 18, Ti00 becomes "18". Exactly 60 or 120 leaves
            ' all values untouched.
            If alphacalc < 60 Or alphacalc > 120 Then
                If Val(getNum(TextTi00.Text)) > Val(getNum(TextTi01.Text)) Then
                    ' IIf evaluates both branches and returns an Object; the integer 5 is
                    ' converted to the text "5" when assigned. Because Ti01 was already raised to
                    ' at least 5 above, the usual result is Ti01's own text.
                    TextTi00.Text = IIf(Val(getNum(TextTi01.Text)) < 5, 5, TextTi01.Text)
                End If
                If Val(getNum(TextTi02.Text)) > Val(getNum(TextTi01.Text)) Then
                    TextTi02.Text = IIf(Val(getNum(TextTi01.Text)) < 5, 5, TextTi01.Text)
                End If
                If Val(getNum(TextTi03.Text)) > Val(getNum(TextTi01.Text)) Then
                    TextTi03.Text = IIf(Val(getNum(TextTi01.Text)) < 5, 5, TextTi01.Text)
                End If
            End If
        End If

        ' Reached only after every check has passed, so CopierValeur receives the adjusted Ti
        ' texts rather than what the user typed.
        Call CopierValeur()

        Me.Close()

    End Sub

    '-------------------------------------------------------------------------------------------------------
    Private Sub CommandCond01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandCond01.Click

        ' Cancel path: closes without CopierValeur, so no entry from this dialog is copied.
        Me.Close()

    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub frmCondRemplissage_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Any runtime error while loading translations is shown as number and description, and the
        ' form still opens.
        On Error GoTo GestionErr

        'Charge les traductions dans la langue par défaut (Français)
        If Langage = "Français" Then
            Call LoadTanslation(Me, culture)
            'Charge les traductions dans la langue sélectionnée par l'utilisateur
        ElseIf (Langage = "Anglais") Then
            Call LoadTanslation(Me, culture)
        ElseIf (Langage = "Allemand") Then
            Call LoadTanslation(Me, culture)
        ElseIf (Langage = "Espagnol") Then
            Call LoadTanslation(Me, culture)
        Else
            If Dir$(My.Application.Info.DirectoryPath & "\DefaultTranslation.def") <> "" Then

            End If
        End If

        ' Stops the normal path from falling through into the error handler.
        Exit Sub
GestionErr:
        MsgBox(Err.Number & " - " & Err.Description, MsgBoxStyle.OkOnly, textVersion)

    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextFlux00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextFlux00.Leave
        ' Leave fires as focus moves to CommandCond01, before its Click runs. Closing here lets
        ' the user cancel without the value being abandoned going through checkInputTextbox.
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        ' checkInputTextbox receives the control itself, so whatever it does acts on this box
        ' directly.
        checkInputTextbox(TextFlux00)


    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextHe00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextHe00.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextHe00)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextHi00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextHi00.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextHi00)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextTeMax00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTeMax00.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextTeMax00)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextTi00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTi00.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        ' This per-box check runs on leave, before CommandCond00 raises or caps the Ti values.
        checkInputTextbox(TextTi00)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextTeMin00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTeMin00.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextTeMin00)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextFlux01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextFlux01.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextFlux01)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextHe01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextHe01.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextHe01)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextHi01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextHi01.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextHi01)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextTeMax01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTeMax01.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextTeMax01)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextTi01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTi01.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        ' Ti01 is the reference value that CommandCond00 caps Ti00, Ti02 and Ti03 against on rows
        ' 5 to 40.
        checkInputTextbox(TextTi01)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextTeMin01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTeMin01.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextTeMin01)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextFlux02_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextFlux02.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        ' CommandCond00 never tests flux column 02, so checkInputTextbox on leave is the only
        ' check this box gets.
        checkInputTextbox(TextFlux02)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextHe02_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextHe02.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextHe02)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextHi02_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextHi02.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextHi02)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextTeMax02_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTeMax02.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextTeMax02)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextTi02_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTi02.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextTi02)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextTeMin02_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTeMin02.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextTeMin02)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextFlux03_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextFlux03.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If

        ' Like column 02, flux column 03 is checked only here on leave and has no zero test in
        ' CommandCond00.
        checkInputTextbox(TextFlux03)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextHe03_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextHe03.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextHe03)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextHi03_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextHi03.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextHi03)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextTeMax03_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTeMax03.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextTeMax03)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextTi03_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTi03.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        checkInputTextbox(TextTi03)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub TextTeMin03_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextTeMin03.Leave
        If CommandCond01.Focused = True Then
            Me.Close()
            Exit Sub
        End If
        ' Last box of the grid. As with every other box, a move to CommandCond01 closes the form
        ' instead of checking the value.
        checkInputTextbox(TextTeMin03)
    End Sub
    '-------------------------------------------------------------------------------------------------------
End Class
