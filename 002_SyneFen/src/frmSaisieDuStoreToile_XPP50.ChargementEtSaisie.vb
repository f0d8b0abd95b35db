' Part of a form where the user enters data for a fabric blind. On load it fills a colour array
' and lists the saved .vdd references found in the user's Toile folder. It also fills the shade
' and certification lists, copies the current field contents into the ST_ variables, and loads
' translations. Each numeric box saves its text into the single shared Save_Local on KeyDown, and
' its KeyUp handler restores that text when the new input fails the check, so KeyDown must run
' before KeyUp for each key. Leaving txtStore03 or txtStore04 derives txtStore05 and txtStore08 as
' 100 minus the other fields and warns when the result is negative.
Partial Public Class frmSaisieDuStoreToile_XPP50
    Inherits System.Windows.Forms.Form

    ' CE TABLEAU PROVIENT DE FrmSaisieStoreZipVenitien (INIT DU COULEUR)

    Private Sub frmSaisieDuStoreToile_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' ******************
        ' * se données provient de la form (FrmSaisieStoreZipVenitien)
        array_ColorVene(0) = "#FFFFFF"
        ' Indices 0 to 19 are filled in order, so the array must have room for index 19. An
        ' out-of-range index here would raise before the error handler set further down is active.
        array_ColorVene(1) = "#FAEBD7"
        array_ColorVene(2) = "#DDDDDA"
        array_ColorVene(3) = "#D3D3D3"
        array_ColorVene(4) = "#757D70"
        array_ColorVene(5) = "#666666"
        array_ColorVene(6) = "#464646"
        array_ColorVene(7) = "#000000"
        array_ColorVene(8) = "#FFFFCC"
        array_ColorVene(9) = "#FFFF00"
        array_ColorVene(10) = "#DCFF85"
        array_ColorVene(11) = "#F26C4F"
        array_ColorVene(12) = "#FF0000"
        array_ColorVene(13) = "#980000"
        array_ColorVene(14) = "#CCFFCC"
        array_ColorVene(15) = "#90EE90"
        array_ColorVene(16) = "#006400"
        array_ColorVene(17) = "#87CEFA"
        array_ColorVene(18) = "#0000FF"
        array_ColorVene(19) = "#00008B"
        ' ******************************************************************

        '*************************************************
        '*** Ajout des références disponibles 
        Dim RechercheName As String = Dir(PATHTEMP & "\Base Utilisateur\Stores\" & "Toile" & "\*.vdd", FileAttribute.Normal)
        ' Dir returns the first matching name, or an empty string when nothing matches. Replace
        ' strips every ".vdd" in the name, so "Abc.vdd" is listed as "Abc".
        RechercheName = Replace(RechercheName, ".vdd", "") ' ajout le 23/02/09
        cboFilename.Items.Clear()
        ' When no file matches, the list stays empty and the loop below does not run.
        If RechercheName <> "" Then cboFilename.Items.Add(RechercheName)
        ' Dir() with no argument continues the same search. It returns an empty string after the
        ' last match, which ends the loop, and the guard keeps that empty string out of the list.
        Do While RechercheName <> ""
            RechercheName = Dir()
            RechercheName = Replace(RechercheName, ".vdd", "") ' ajout le 23/02/09
            If RechercheName <> "" Then cboFilename.Items.Add(RechercheName)
        Loop
        '*************************************************
        '*** Ajout des couleurs 
        CboStore05.Items.Clear()

        '*************************************************
        '*** Ajout des stores disponibles 
        ComboCertif.Items.Clear()

        ' The loop stops one short of UBound, so the last element is not added. For example, with
        ' UBound 5 only indices 0 to 4 are listed.
        For x = 0 To UBound(CarEner_sto) - 1
            CboStore05.Items.Add(CarEner_sto(x)) ' ADD
        Next x

        ' Exactly two certification choices are offered, and their text comes from the translation
        ' strings.
        ComboCertif.Items.Add(TradText358)
        ComboCertif.Items.Add(TradText359)
        ' ****************************
        ST_fab = cboFabricant.Text
        ' These values are read from the controls as they stand at load. Numeric fields go through
        ' getNum and then Val. Val yields 0 for text it cannot read and accepts only a period as
        ' the decimal separator.
        ST_gamme = cboGamme.Text
        ST_designation = cboDesignation.Text
        ' ****************************
        ST_Ouv = Val(getNum(txtStore02.Text))
        ' ****************************
        ST_Teinte = CboStore05.Text
        ' ****************************
        ST_Epaisseur = Val(getNum(Text1_01.Text))
        ' ****************************
        ST_Poids = Val(getNum(Text1_02.Text))
        ' ****************************
        ST_RAF = Text1_03.Text
        ' ****************************
        ST_Certif = ComboCertif.Text
        ' ****************************
        ST_TrE = Val(getNum(txtStore03.Text))
        ' The E values come from txtStore03 to txtStore09 and the L values from txtStore10 to
        ' txtStore14, all with the same getNum/Val conversion.
        ST_ReE_1 = Val(getNum(txtStore04.Text))
        ST_AbE_1 = Val(getNum(txtStore05.Text))
        ST_EmnE_1 = Val(getNum(txtStore06.Text))
        ST_ReE_2 = Val(getNum(txtStore07.Text))
        ST_AbE_2 = Val(getNum(txtStore08.Text))
        ST_EmnE_2 = Val(getNum(txtStore09.Text))
        ST_TrL = Val(getNum(txtStore10.Text))
        ST_ReL_1 = Val(getNum(txtStore11.Text))
        ST_AbL_1 = Val(getNum(txtStore12.Text))
        ST_ReL_2 = Val(getNum(txtStore13.Text))
        ST_AbL_2 = Val(getNum(txtStore14.Text))


        ' The handler is armed only from here on, so a failure in the colour, file or list steps
        ' above is not routed to LoadForm_error.
        On Error GoTo LoadForm_error
        '*************************************************
        '*** Chargement des Tanslations
        If Langage = "Français" Then
            ' All four recognised values of Langage make the same call with culture.
            Call LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            Call LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            Call LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            Call LoadTanslation(Me, culture)
        Else
            ' For any other Langage, both outcomes of this file test do nothing, so no translation
            ' is loaded and the form keeps its current texts.
            If Dir(My.Application.Info.DirectoryPath + "\DefaultTranslation.def", FileAttribute.Normal) = "" Then
            Else
            End If
        End If
        ' Leaves before the label so the normal path does not fall into the error message.
        Exit Sub
LoadForm_error:
        ' Shows the error number and description under a fixed caption, then leaves. Any loading
        ' steps after the failing statement are skipped.
        MsgBox(Err.Number & " - " & Err.Description, , "XP P50-777")
        Exit Sub


    End Sub

    ''' <summary>
    ''' Runs before the key changes the text, so Save_Local holds the value to roll back to.
    ''' Save_Local is shared by every box here and keeps whatever the last KeyDown stored.
    ''' </summary>
    Private Sub txtStore02_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore02.KeyDown
        Save_Local = txtStore02.Text
    End Sub

    Private Sub txtStore02_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore02.KeyUp
        ' The check depends on length. Empty text is accepted, a single character must be a digit
        ' 0 to 9 (a lone "-" or "." is rolled back), and longer text is passed through getNum and
        ' then tested as a number.
        Select Case Len(txtStore02.Text)
            Case 0

            Case 1
                ' For example, if the box was empty and the user types "a", Like fails and the
                ' text goes back to the empty Save_Local.
                If txtStore02.Text Like "[0-9]" = True Then
                    ' ok
                Else
                    txtStore02.Text = Save_Local
                End If

            Case Else
                ' The box is overwritten with getNum's result before the test, so the user sees
                ' the cleaned text even when it passes.
                txtStore02.Text = getNum(txtStore02.Text)
                ' Dots are turned into commas before the test, so "2.5" is checked as "2,5".
                ' IsNumeric accepts that form under a culture whose decimal separator is a comma.
                If IsNumeric(Replace(txtStore02.Text, ".", ",")) = False Then
                    ' If getNum left nothing, the box stays empty and no message is shown.
                    If txtStore02.Text <> "" Then
                        MsgBox(TradText007, , TradText008) ' Uniquement des valeurs Numeriques !
                        txtStore02.Text = Save_Local
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same save-before-key step as txtStore02, writing into the shared Save_Local.
    ''' </summary>
    Private Sub txtStore03_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore03.KeyDown
        Save_Local = txtStore03.Text
    End Sub

    ''' <summary>
    ''' Same length-based check as txtStore02_KeyUp, restoring from Save_Local on failure.
    ''' </summary>
    Private Sub txtStore03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore03.KeyUp
        Select Case Len(txtStore03.Text)
            Case 0

            Case 1
                If txtStore03.Text Like "[0-9]" = True Then
                    ' ok
                Else
                    txtStore03.Text = Save_Local
                End If

            Case Else
                txtStore03.Text = getNum(txtStore03.Text)
                If IsNumeric(Replace(txtStore03.Text, ".", ",")) = False Then
                    If txtStore03.Text <> "" Then
                        MsgBox(TradText007, , TradText008) ' Uniquement des valeurs Numeriques !
                        txtStore03.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Derives the two complements from this box. For example, with txtStore03 = 30 and txtStore04
    ''' = 20, txtStore05 becomes 50; with txtStore07 = 80, txtStore08 becomes -10 and the second
    ''' warning fires.
    ''' </summary>
    Private Sub txtStore03_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore03.Leave
        txtStore05.Text = getNum(100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore04.Text))) ' Calcul des 2 cotées

        txtStore08.Text = getNum(100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore07.Text)))

        ' txtStore05 is checked first. If both results are negative, only this message appears,
        ' because Exit Sub skips the txtStore08 check.
        If Val(getNum(txtStore05.Text)) < 0 Then ' Correction erreur 21/01/09
            MsgBox(TradText276 & getCommon() & "Te + Re1 + Ae1 = 100", , TradText030)
            ' Focus goes back to txtStore03 so the user corrects the value that triggered the
            ' recalculation.
            txtStore03.Focus()
            Exit Sub
        End If

        If Val(getNum(txtStore08.Text)) < 0 Then ' Correction erreur 21/01/09
            MsgBox(TradText276 & getCommon() & "Te + Re2 + Ae2 = 100", , TradText030)
            txtStore03.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Saves this box's text before the key so KeyUp can roll it back.
    ''' </summary>
    Private Sub txtStore04_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore04.KeyDown
        Save_Local = txtStore04.Text
    End Sub

    ''' <summary>
    ''' Same validation as the other numeric boxes.
    ''' </summary>
    Private Sub txtStore04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore04.KeyUp
        Select Case Len(txtStore04.Text)
            Case 0

            Case 1
                If txtStore04.Text Like "[0-9]" = True Then
                    ' ok
                Else
                    txtStore04.Text = Save_Local
                End If

            Case Else
                txtStore04.Text = getNum(txtStore04.Text)
                If IsNumeric(Replace(txtStore04.Text, ".", ",")) = False Then
                    If txtStore04.Text <> "" Then
                        MsgBox(TradText007, , TradText008) ' Uniquement des valeurs Numeriques !
                        txtStore04.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Only txtStore05 is recomputed here, since txtStore04 enters the txtStore05 sum but not the
    ''' txtStore08 one.
    ''' </summary>
    Private Sub txtStore04_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore04.Leave
        txtStore05.Text = getNum(100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore04.Text))) ' Calcul des 2 cotées

        ' With txtStore03 = 70 and txtStore04 = 40, txtStore05 becomes -30. The warning shows and
        ' focus returns to txtStore04, but the negative value stays in txtStore05.
        If Val(getNum(txtStore05.Text)) < 0 Then ' Correction erreur 21/01/09
            MsgBox(TradText276 & getCommon() & "Te + Re1 + Ae1 = 100", , TradText030)
            txtStore04.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Saves the text into Save_Local before the key is applied.
    ''' </summary>
    Private Sub txtStore06_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore06.KeyDown
        Save_Local = txtStore06.Text
    End Sub

    ''' <summary>
    ''' Same digit and numeric check. A failed entry restores the text saved on KeyDown.
    ''' </summary>
    Private Sub txtStore06_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore06.KeyUp
        Select Case Len(txtStore06.Text)
            Case 0

            Case 1
                If txtStore06.Text Like "[0-9]" = True Then
                    ' ok
                Else
                    txtStore06.Text = Save_Local
                End If

            Case Else
                txtStore06.Text = getNum(txtStore06.Text)
                If IsNumeric(Replace(txtStore06.Text, ".", ",")) = False Then
                    If txtStore06.Text <> "" Then
                        MsgBox(TradText007, , TradText008) ' Uniquement des valeurs Numeriques !
                        txtStore06.Text = Save_Local
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Saves the current text so a rejected key can be undone in KeyUp.
    ''' </summary>
    Private Sub txtStore07_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore07.KeyDown
        Save_Local = txtStore07.Text
    End Sub

    ''' <summary>
    ''' This value is read by txtStore03's Leave handler to derive txtStore08; this handler only
    ''' validates it.
    ''' </summary>
    Private Sub txtStore07_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore07.KeyUp
        Select Case Len(txtStore07.Text)
            Case 0

            Case 1
                If txtStore07.Text Like "[0-9]" = True Then
                    ' ok
                Else
                    txtStore07.Text = Save_Local
                End If

            Case Else
                txtStore07.Text = getNum(txtStore07.Text)
                If IsNumeric(Replace(txtStore07.Text, ".", ",")) = False Then
                    If txtStore07.Text <> "" Then
                        MsgBox(TradText007, , TradText008) ' Uniquement des valeurs Numeriques !
                        txtStore07.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Stores the pre-key text in the shared Save_Local.
    ''' </summary>
    Private Sub txtStore09_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore09.KeyDown
        Save_Local = txtStore09.Text
    End Sub

    ''' <summary>
    ''' Same validation pattern. A single non-digit character or non-numeric longer text is
    ''' reverted.
    ''' </summary>
    Private Sub txtStore09_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore09.KeyUp
        Select Case Len(txtStore09.Text)
            Case 0

            Case 1
                If txtStore09.Text Like "[0-9]" = True Then
                    ' ok
                Else
                    txtStore09.Text = Save_Local
                End If

            Case Else
                txtStore09.Text = getNum(txtStore09.Text)
                If IsNumeric(Replace(txtStore09.Text, ".", ",")) = False Then
                    If txtStore09.Text <> "" Then
                        MsgBox(TradText007, , TradText008) ' Uniquement des valeurs Numeriques !
                        txtStore09.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Records the text before the key for the rollback in KeyUp.
    ''' </summary>
    Private Sub txtStore10_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore10.KeyDown
        Save_Local = txtStore10.Text
    End Sub

    ''' <summary>
    ''' Same length-based check as the other boxes, including the dot-to-comma test before
    ''' IsNumeric.
    ''' </summary>
    Private Sub txtStore10_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore10.KeyUp
        Select Case Len(txtStore10.Text)
            Case 0

            Case 1
                If txtStore10.Text Like "[0-9]" = True Then
                    ' ok
                Else
                    txtStore10.Text = Save_Local
                End If

            Case Else
                txtStore10.Text = getNum(txtStore10.Text)
                If IsNumeric(Replace(txtStore10.Text, ".", ",")) = False Then
                    If txtStore10.Text <> "" Then
                        MsgBox(TradText007, , TradText008) ' Uniquement des valeurs Numeriques !
                        txtStore10.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Saves the pre-key value in Save_Local.
    ''' </summary>
    Private Sub txtStore11_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore11.KeyDown
        Save_Local = txtStore11.Text
    End Sub

    ''' <summary>
    ''' Same validation. Empty text is left untouched and shows no message.
    ''' </summary>
    Private Sub txtStore11_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore11.KeyUp
        Select Case Len(txtStore11.Text)
            Case 0

            Case 1
                If txtStore11.Text Like "[0-9]" = True Then
                    ' ok
                Else
                    txtStore11.Text = Save_Local
                End If

            Case Else
                txtStore11.Text = getNum(txtStore11.Text)
                If IsNumeric(Replace(txtStore11.Text, ".", ",")) = False Then
                    If txtStore11.Text <> "" Then
                        MsgBox(TradText007, , TradText008) ' Uniquement des valeurs Numeriques !
                        txtStore11.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the text before the key so KeyUp can restore it.
    ''' </summary>
    Private Sub txtStore13_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore13.KeyDown
        Save_Local = txtStore13.Text
    End Sub

    ''' <summary>
    ''' Same numeric check as the other boxes. On failure the message is shown and Save_Local is put
    ''' back.
    ''' </summary>
    Private Sub txtStore13_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore13.KeyUp
        Select Case Len(txtStore13.Text)
            Case 0

            Case 1
                If txtStore13.Text Like "[0-9]" = True Then
                    ' ok
                Else
                    txtStore13.Text = Save_Local
                End If

            Case Else
                txtStore13.Text = getNum(txtStore13.Text)
                If IsNumeric(Replace(txtStore13.Text, ".", ",")) = False Then
                    If txtStore13.Text <> "" Then
                        MsgBox(TradText007, , TradText008) ' Uniquement des valeurs Numeriques !
                        txtStore13.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

End Class
