' Sets up a data-entry form: on load it fills a table of twenty hex colour strings, lists the
' ".vdd" files of a folder under PATHTEMP in cboFilename, fills CboStore05 from CarEner_sto,
' copies the current control values into Récup_Enregistrement_Params and loads the translation.
' Several numeric text boxes share one guard: each KeyDown copies the text into the shared field
' Save_Local, and the matching KeyUp puts that copy back when the new text fails the digit or
' number test. Leave handlers on txtStore03 and txtStore04 derive txtStore05 and txtStore08 as the
' remainder to 100. The two picture-click handlers only forward to command-button handlers.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmSaisieDuStore_XPP50
    Inherits System.Windows.Forms.Form

    '*********************************************************************************************

    '   P50 HIVER 2021

    '*********************************************************************************************

    Private Sub PctAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Reuses cmdSaisieDuStore03's click logic, passing the button itself as sender with empty
        ' event arguments, so both entry points run the same code.
        cmdSaisieDuStore03_Click(cmdSaisieDuStore03, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Steps run in order: colour table, file list, combo fill, parameter snapshot, translation.
    ''' Only the translation step is under the error handler.
    ''' </summary>
    Private Sub frmSaisieDuStore_XPP50_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fichierNom As String
        Dim Cpt As Integer

        ' ReDim discards any earlier contents and gives indexes 0 to 19. Each slot holds a
        ' "#RRGGBB" string, with its colour name in the trailing comment.
        ReDim array_ColorVene(19)

        array_ColorVene(0) = "#FFFFFF" '"Blanc"
        array_ColorVene(1) = "#FAEBD7" '"Antique"
        array_ColorVene(2) = "#DDDDDA" '"Argent"
        array_ColorVene(3) = "#D3D3D3" '"Argent Poudré"
        array_ColorVene(4) = "#757D70" '"Vert Sapin"
        array_ColorVene(5) = "#666666" '"Gris Foncé"
        array_ColorVene(6) = "#464646" '"Gris Anthracite"
        array_ColorVene(7) = "#000000" '"Noir"
        array_ColorVene(8) = "#FFFFCC" '"Ivoire"
        array_ColorVene(9) = "#FFFF00" '"Rose"
        array_ColorVene(10) = "#DCFF85" '"Alu Brossé"
        array_ColorVene(11) = "#F26C4F" '"Orange"
        array_ColorVene(12) = "#FF0000" '"Rouge"
        array_ColorVene(13) = "#980000" '"Bordeaux"
        array_ColorVene(14) = "#CCFFCC" '"Vert Pastel"
        array_ColorVene(15) = "#90EE90" '"Vert Fluo"
        array_ColorVene(16) = "#006400" '"vert Foncé"
        array_ColorVene(17) = "#87CEFA" '"Bleu Ciel"
        array_ColorVene(18) = "#0000FF" '"Bleu"
        array_ColorVene(19) = "#00008B" '"bleu Marine"


        ' Dir with a wildcard pattern starts a new enumeration and returns only the first matching
        ' file name, without its folder, or "" when nothing matches.
        fichierNom = PATHTEMP & "\Base Utilisateur\Stores\Venitien\*.vdd"
        fichierNom = Dir(fichierNom)
        ' Removes the ".vdd" text so the combo shows bare names. The list is cleared before the
        ' first add, so reloading never duplicates entries.
        fichierNom = Replace(fichierNom, ".vdd", "")
        cboFilename.Items.Clear()
        If fichierNom <> "" Then
            cboFilename.Items.Add(fichierNom)
        End If
        ' Dir() with no argument continues the same enumeration. The loop ends once it returns ""
        ' after the last file; if the first call found nothing, the loop body never runs. Example:
        ' A.vdd and B.vdd give the items "A" and "B".
        Do While fichierNom <> ""
            fichierNom = Dir()
            fichierNom = Replace(fichierNom, ".vdd", "")
            If fichierNom <> "" Then
                cboFilename.Items.Add(fichierNom)
            End If
        Loop

        ' Remplissage des ComboBox
        With CboStore05
            .Items.Clear()
            ' The upper limit stops one short of the last index. With UBound 5, elements 0 to 4
            ' are added; with UBound 0, the range 0 to -1 adds nothing.
            For Cpt = 0 To UBound(CarEner_sto) - 1
                CboStore05.Items.Add(CarEner_sto(Cpt))
            Next Cpt
        End With

        ' Snapshots the controls as they stand at load. Each numeric field goes through getNum and
        ' then Val, which reads leading digits with "." as the decimal point and gives 0 for empty
        ' or non-numeric text.
        Récup_Enregistrement_Params.SV_fab = cboFabricant.Text
        Récup_Enregistrement_Params.SV_gamme = cboGamme.Text
        Récup_Enregistrement_Params.SV_Ouv = Val(Récup_Enregistrement_Params.getNum(txtStore02.Text))
        Récup_Enregistrement_Params.SV_Teinte = CboStore05.Text
        ' Epaisseur, Poids, RAF and Certif do not come from any control here; they start as the
        ' text "0".
        Récup_Enregistrement_Params.SV_Epaisseur = "0"
        Récup_Enregistrement_Params.SV_Poids = "0"
        Récup_Enregistrement_Params.SV_RAF = "0"
        Récup_Enregistrement_Params.SV_Certif = "0"
        ' txtStore03 to txtStore09 feed the E values (Tr, then Re, Ab and Emn for sets 1 and 2).
        ' txtStore10 to txtStore14 feed the L values (Tr, then Re and Ab for sets 1 and 2).
        Récup_Enregistrement_Params.SV_TrE = Val(Récup_Enregistrement_Params.getNum(txtStore03.Text))
        Récup_Enregistrement_Params.SV_ReE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore04.Text))
        Récup_Enregistrement_Params.SV_AbE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore05.Text))
        Récup_Enregistrement_Params.SV_EmnE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore06.Text))
        Récup_Enregistrement_Params.SV_ReE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore07.Text))
        Récup_Enregistrement_Params.SV_AbE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore08.Text))
        Récup_Enregistrement_Params.SV_EmnE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore09.Text))
        Récup_Enregistrement_Params.SV_TrL = Val(Récup_Enregistrement_Params.getNum(txtStore10.Text))
        Récup_Enregistrement_Params.SV_ReL_1 = Val(Récup_Enregistrement_Params.getNum(txtStore11.Text))
        Récup_Enregistrement_Params.SV_AbL_1 = Val(Récup_Enregistrement_Params.getNum(txtStore12.Text))
        Récup_Enregistrement_Params.SV_ReL_2 = Val(Récup_Enregistrement_Params.getNum(txtStore13.Text))
        Récup_Enregistrement_Params.SV_AbL_2 = Val(Récup_Enregistrement_Params.getNum(txtStore14.Text))

        ' From here on, a run-time error jumps to Error_language instead of propagating out of
        ' Load.
        On Error GoTo Error_language
        ' Each of the four recognised language values makes the same LoadTanslation call with
        ' culture; only the Else branch behaves differently.
        If (Langage = "Français") Then
            MdlTranduction.LoadTanslation(Me, culture)
        ElseIf (Langage = "Anglais") Then
            MdlTranduction.LoadTanslation(Me, culture)
        ElseIf (Langage = "Allemand") Then
            MdlTranduction.LoadTanslation(Me, culture)
        ElseIf (Langage = "Espagnol") Then
            MdlTranduction.LoadTanslation(Me, culture)
        Else
            If Dir(My.Application.Info.DirectoryPath & "\DefaultTranslation.def") <> "" Then
            End If
        End If
        ' Leaves before the label, so the message box is reached only after an error.
        Exit Sub

Error_language:
        ' Shows the error number and description under the title "XP P50-777", then Load ends
        ' normally.
        MsgBox(VB.Err.Number & " - " & VB.Err.Description, MsgBoxStyle.OkOnly, "XP P50-777")
    End Sub

    Private Sub PctOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Reuses cmdSaisieDuStore01's click logic in the same way PctAnnuler_Click reuses
        ' cmdSaisieDuStore03's.
        cmdSaisieDuStore01_Click(cmdSaisieDuStore01, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' KeyDown fires before the key's character enters the text, so Save_Local holds the last
    ''' accepted value. One field serves every box below; this works because each KeyUp follows its
    ''' own KeyDown.
    ''' </summary>
    Private Sub txtStore02_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore02.KeyDown
        Save_Local = txtStore02.Text
    End Sub
    Private Sub txtStore03_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore03.KeyDown
        Save_Local = txtStore03.Text
    End Sub
    Private Sub txtStore04_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore04.KeyDown
        Save_Local = txtStore04.Text
    End Sub
    Private Sub txtStore06_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore06.KeyDown
        Save_Local = txtStore06.Text
    End Sub
    Private Sub txtStore07_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore07.KeyDown
        Save_Local = txtStore07.Text
    End Sub
    Private Sub txtStore09_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore09.KeyDown
        Save_Local = txtStore09.Text
    End Sub
    Private Sub txtStore10_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore10.KeyDown
        Save_Local = txtStore10.Text
    End Sub
    Private Sub txtStore11_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore11.KeyDown
        Save_Local = txtStore11.Text
    End Sub
    Private Sub txtStore13_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore13.KeyDown
        Save_Local = txtStore13.Text
    End Sub

    ''' <summary>
    ''' Checks the text after the keystroke. Invalid text is replaced by the copy that KeyDown
    ''' saved.
    ''' </summary>
    Private Sub txtStore02_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore02.KeyUp
        Select Case Len(txtStore02.Text)
            ' Empty text is accepted, so the field can be cleared.
            Case 0
            Case 1
                ' A single character must be a digit. Typing "a", "-" or "." first restores the
                ' previous text, so a value cannot start with a sign or decimal point.
                If Not txtStore02.Text Like "[0-9]" Then
                    txtStore02.Text = Save_Local
                End If
            Case Else
                'Verif Nombre
                txtStore02.Text = Récup_Enregistrement_Params.getNum(txtStore02.Text)
                ' Dots are turned into commas before IsNumeric, which follows the current culture.
                ' "12.5" is tested as "12,5", so a dot typed by the user is judged as a comma
                ' decimal.
                If Not IsNumeric(Replace(txtStore02.Text, ".", ",")) Then
                    ' Text that getNum turned empty is left empty without a message.
                    If txtStore02.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore02.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same rules as txtStore02_KeyUp, using the same Save_Local copy taken by txtStore03_KeyDown.
    ''' </summary>
    Private Sub txtStore03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore03.KeyUp
        Select Case Len(txtStore03.Text)
            Case 0
            Case 1
                If Not txtStore03.Text Like "[0-9]" Then
                    txtStore03.Text = Save_Local
                End If
            Case Else
                'Verif Nombre
                txtStore03.Text = Récup_Enregistrement_Params.getNum(txtStore03.Text)
                If Not IsNumeric(Replace(txtStore03.Text, ".", ",")) Then
                    If txtStore03.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore03.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same single-digit and number checks for txtStore04.
    ''' </summary>
    Private Sub txtStore04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore04.KeyUp
        Select Case Len(txtStore04.Text)
            Case 0
            Case 1
                If Not txtStore04.Text Like "[0-9]" Then
                    txtStore04.Text = Save_Local
                End If
            Case Else
                'Verif Nombre
                txtStore04.Text = Récup_Enregistrement_Params.getNum(txtStore04.Text)
                If Not IsNumeric(Replace(txtStore04.Text, ".", ",")) Then
                    If txtStore04.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore04.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same rules again, for txtStore06.
    ''' </summary>
    Private Sub txtStore06_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore06.KeyUp
        Select Case Len(txtStore06.Text)
            Case 0
            Case 1
                If Not txtStore06.Text Like "[0-9]" Then
                    txtStore06.Text = Save_Local
                End If
            Case Else
                'Verif Nombre
                txtStore06.Text = Récup_Enregistrement_Params.getNum(txtStore06.Text)
                If Not IsNumeric(Replace(txtStore06.Text, ".", ",")) Then
                    If txtStore06.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore06.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same rules, for txtStore07.
    ''' </summary>
    Private Sub txtStore07_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore07.KeyUp
        Select Case Len(txtStore07.Text)
            Case 0
            Case 1
                If Not txtStore07.Text Like "[0-9]" Then
                    txtStore07.Text = Save_Local
                End If
            Case Else
                'Verif Nombre
                txtStore07.Text = Récup_Enregistrement_Params.getNum(txtStore07.Text)
                If Not IsNumeric(Replace(txtStore07.Text, ".", ",")) Then
                    If txtStore07.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore07.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same rules, for txtStore09.
    ''' </summary>
    Private Sub txtStore09_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore09.KeyUp
        Select Case Len(txtStore09.Text)
            Case 0
            Case 1
                If Not txtStore09.Text Like "[0-9]" Then
                    txtStore09.Text = Save_Local
                End If
            Case Else
                'Verif Nombre
                txtStore09.Text = Récup_Enregistrement_Params.getNum(txtStore09.Text)
                If Not IsNumeric(Replace(txtStore09.Text, ".", ",")) Then
                    If txtStore09.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore09.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same rules, for txtStore10.
    ''' </summary>
    Private Sub txtStore10_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore10.KeyUp
        Select Case Len(txtStore10.Text)
            Case 0
            Case 1
                If Not txtStore10.Text Like "[0-9]" Then
                    txtStore10.Text = Save_Local
                End If
            Case Else
                'Verif Nombre
                txtStore10.Text = Récup_Enregistrement_Params.getNum(txtStore10.Text)
                If Not IsNumeric(Replace(txtStore10.Text, ".", ",")) Then
                    If txtStore10.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore10.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same rules, for txtStore11.
    ''' </summary>
    Private Sub txtStore11_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore11.KeyUp
        Select Case Len(txtStore11.Text)
            Case 0
            Case 1
                If Not txtStore11.Text Like "[0-9]" Then
                    txtStore11.Text = Save_Local
                End If
            Case Else
                'Verif Nombre
                txtStore11.Text = Récup_Enregistrement_Params.getNum(txtStore11.Text)
                If Not IsNumeric(Replace(txtStore11.Text, ".", ",")) Then
                    If txtStore11.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore11.Text = Save_Local
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same rules, for txtStore13.
    ''' </summary>
    Private Sub txtStore13_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore13.KeyUp
        Select Case Len(txtStore13.Text)
            Case 0
            Case 1
                If Not txtStore13.Text Like "[0-9]" Then
                    txtStore13.Text = Save_Local
                End If
            Case Else
                'Verif Nombre
                txtStore13.Text = Récup_Enregistrement_Params.getNum(txtStore13.Text)
                If Not IsNumeric(Replace(txtStore13.Text, ".", ",")) Then
                    If txtStore13.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txtStore13.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Both remainders depend on txtStore03, so both are recalculated here, following Te + Re + Ae
    ''' = 100. Example: 30 in txtStore03 and 50 in txtStore04 give 20 in txtStore05; with 80 in
    ''' txtStore07, txtStore08 becomes -10.
    ''' </summary>
    Private Sub txtStore03_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore03.Leave
        ' Uses txtStore04 for the first set.
        txtStore05.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore04.Text)))
        ' Uses txtStore07 for the second set.
        txtStore08.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore07.Text)))
        ' A negative remainder means Te + Re1 already exceeds 100. The message joins TradText276,
        ' getCommon() and the formula; focus then returns to txtStore03 for correction.
        If Val(Récup_Enregistrement_Params.getNum(txtStore05.Text)) < 0 Then
            MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon() & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore03.Focus()
            ' Leaving here skips the second check, so at most one message appears per exit from
            ' the field.
            Exit Sub
        End If
        ' Reached only when the first set is valid. In the example, -10 in txtStore08 triggers the
        ' Te + Re2 + Ae2 message.
        If Val(Récup_Enregistrement_Params.getNum(txtStore08.Text)) < 0 Then
            MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon() & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore03.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Recalculates only the first remainder, because txtStore08 does not depend on txtStore04.
    ''' Focus returns to txtStore04 itself when the sum exceeds 100.
    ''' </summary>
    Private Sub txtStore04_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore04.Leave
        ' Example: 40 in txtStore03 and 70 in txtStore04 give -10.
        txtStore05.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore04.Text)))
        ' That -10 triggers the Te + Re1 + Ae1 message, and focus goes back to txtStore04.
        If Val(Récup_Enregistrement_Params.getNum(txtStore05.Text)) < 0 Then
            MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon() & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore04.Focus()
            Exit Sub
        End If

    End Sub
End Class
