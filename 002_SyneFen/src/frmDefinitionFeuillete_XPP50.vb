' Lets the user describe a laminated glazing of two to four panes, works out its total thickness
' and hands the result back to the parent glazing entry form. On load the form saves the parent's
' thickness text in AncienneEpaisseur, puts a placeholder in its place and fills the combos. When
' the form closes, that saved text is put back unless OK cleared it first. The pane count decides
' which pane and interlayer controls are visible, and Command1_Click sums the fields chosen by
' that count into txt_EPTotale_Verre. OK recalculates and validates; when the form's Tag matches
' the parent's, it closes the form and writes the total and a dot-separated list of pane
' thicknesses to the parent.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmDefinitionFeuillete_XPP50
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Loop counter kept at form level and reused by Load and the pane count handler.
    ''' </summary>
    Dim i As Short
    ''' <summary>
    ''' Holds the parent's thickness text from Load until close. Nothing means there is nothing to
    ''' restore, which is how OK stops FormClosed from undoing its result.
    ''' </summary>
    Private AncienneEpaisseur As String
    ''' <summary>
    ''' Reads the pane count from the count combo's text through getNum and Val, and returns it as a
    ''' Byte. A result of 0 matches no visibility case and skips OK's pane loop.
    ''' </summary>
    Private Function Nb_Glasse() As Byte
        ' ******Numéro de la feuille*****
        Dim NumFeuillete As Object
        NumFeuillete = cboNb_Glaces.Text
        Nb_Glasse = Val(Récup_Enregistrement_Params.getNum(NumFeuillete))
    End Function

    ''' <summary>
    ''' Closes without clearing AncienneEpaisseur, so FormClosed puts the parent's earlier thickness
    ''' back.
    ''' </summary>
    Private Sub cmdDefinitionFeuilleteAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDefinitionFeuilleteAnnuler.Click
        Me.Close()
    End Sub

    Private Sub fermer_fenetre()
        Me.Close()
    End Sub

    Private Sub frmDefinitionFeuillete_XPP50_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs on every close path. A value still saved here means OK did not finish, so the
        ' placeholder in the parent is replaced by what it showed before Load.
        If Not IsNothing(AncienneEpaisseur) Then frmSaisieDuVitrage_XPP50.cboEpaisseur.Text = AncienneEpaisseur
        AncienneEpaisseur = Nothing
    End Sub

    ''' <summary>
    ''' Confirms the definition. It recalculates the total, checks each pane in use and then the
    ''' count, and writes back only when the Tags match and more than one pane is counted.
    ''' </summary>
    Private Sub cmdDefinitionFeuilleteOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDefinitionFeuilleteOk.Click
        Dim EP_Vitrage As String
        Dim Epaisseur As Double
        Dim Indice As Byte
        Dim Retour As Short
        Dim ResObjet As Object
        Dim NbGlasse As Byte
        ' ********Nombre de glasses*****
        NbGlasse = Nb_Glasse()
        ' ********Epaisseur du vitrage*****

        EP_Vitrage = cboEpaisseurVitrageFeuillete00.Text & "." & cboEpaisseurVitrageFeuillete01.Text
        ' ********Epaisseur total du vitrage*****
        ' Calcul runs first, so the total sent back is that of the panes shown now.
        Command1_Click(Command1, New System.EventArgs())
        ' Epaisseur is read from the formatted total before any validation, so it is
        ' Command1_Click's sum. For example, panes 4 and 6 with an interlayer count of 2 give 4 +
        ' 6 + 0.76 = 10.76.
        ResObjet = Récup_Enregistrement_Params.getNum(txt_EPTotale_Verre.Text)
        Epaisseur = CDbl(Val(ResObjet))
        ' Checks only the first NbGlasse pane combos. A bad value is reset to 4 and the method
        ' stops with the form still open, so the user must press OK again.
        For Indice = 0 To NbGlasse - 1
            Select Case Indice
                Case 0
                    If IsNothing(cboEpaisseurVitrageFeuillete00.Text) Or Not IsNumeric(cboEpaisseurVitrageFeuillete00.Text) Then
                        Retour = MsgBox(TradText033, MsgBoxStyle.Exclamation, TradText034)
                        cboEpaisseurVitrageFeuillete00.Text = "4"
                        Exit Sub
                    End If
                Case 1
                    If IsNothing(cboEpaisseurVitrageFeuillete01.Text) Or Not IsNumeric(cboEpaisseurVitrageFeuillete01.Text) Then
                        Retour = MsgBox(TradText033, MsgBoxStyle.Exclamation, TradText034)
                        cboEpaisseurVitrageFeuillete01.Text = "4"
                        Exit Sub
                    End If
                Case 2
                    If IsNothing(cboEpaisseurVitrageFeuillete02.Text) Or Not IsNumeric(cboEpaisseurVitrageFeuillete02.Text) Then
                        Retour = MsgBox(TradText033, MsgBoxStyle.Exclamation, TradText034)
                        cboEpaisseurVitrageFeuillete02.Text = "4"
                        Exit Sub
                    End If
                Case 3
                    If IsNothing(cboEpaisseurVitrageFeuillete03.Text) Or Not IsNumeric(cboEpaisseurVitrageFeuillete03.Text) Then
                        Retour = MsgBox(TradText033, MsgBoxStyle.Exclamation, TradText034)
                        cboEpaisseurVitrageFeuillete03.Text = "4"
                        Exit Sub
                    End If
            End Select
        Next
        ' A count that is not numeric is reset to 2, and OK stops without writing anything.
        If IsNothing(cboNb_Glaces.Text) Or Not IsNumeric(cboNb_Glaces.Text) Then
            Retour = MsgBox(TradText033, MsgBoxStyle.Exclamation, TradText034)
            cboNb_Glaces.Text = "2"
            Exit Sub
        End If
        ' If the Tags differ or only one pane is counted, nothing is written and the form stays
        ' open.
        If Me.Tag = frmSaisieDuVitrage_XPP50.Tag And NbGlasse > 1 Then
            ' A zero total means Calcul gave nothing, so the user is warned and the form stays open.
            If Val(Récup_Enregistrement_Params.getNum((txt_EPTotale_Verre.Text))) = 0 Then
                Retour = MsgBox(TradText035, MsgBoxStyle.Exclamation, TradText034)
            Else
                ' EP_Vitrage already holds the first two panes, so this appends the third and
                ' fourth. With panes 4, 4 and 6 the result is 4.4.6.
                For Indice = 2 To NbGlasse - 1
                    If Indice = 2 Then
                        EP_Vitrage = EP_Vitrage & "." & cboEpaisseurVitrageFeuillete02.Text
                    ElseIf Indice = 3 Then
                        EP_Vitrage = EP_Vitrage & "." & cboEpaisseurVitrageFeuillete03.Text
                    End If
                Next Indice
                ' Clearing the saved text before Close stops FormClosed from overwriting the
                ' values written next. Those writes to the parent run after this form has closed.
                AncienneEpaisseur = Nothing
                Me.Close()
                frmSaisieDuVitrage_XPP50.cboEpaisseur.Text = CStr(Epaisseur)
                frmSaisieDuVitrage_XPP50.txtComposition.Text = EP_Vitrage

            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds the thicknesses of the first n pane combos and 0.38 times each of the first n-1
    ''' interlayer count boxes, where n is the count text 2, 3 or 4. For three panes of 4, 4 and 4
    ''' with counts 1 and 2, the total is 12 + 0.38 + 0.76 = 13.14.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim ResObjet As Object
        Dim ResultatInterimaire As Double
        Dim Net As Double
        If cboNb_Glaces.Text = "2" Then
            ResObjet = Récup_Enregistrement_Params.getNum(cboEpaisseurVitrageFeuillete00.Text)
            ResultatInterimaire = Val(ResObjet)
            ResObjet = Récup_Enregistrement_Params.getNum(cboEpaisseurVitrageFeuillete01.Text)
            ResultatInterimaire = ResultatInterimaire + Val(ResObjet)
            Net = 0.38 * Val(Récup_Enregistrement_Params.getNum(txtNb_Epaisseur00.Text))
            ResultatInterimaire = ResultatInterimaire + Net
        End If
        If cboNb_Glaces.Text = "3" Then
            ResObjet = Récup_Enregistrement_Params.getNum(cboEpaisseurVitrageFeuillete00.Text)
            ResultatInterimaire = Val(ResObjet)
            ResObjet = Récup_Enregistrement_Params.getNum(cboEpaisseurVitrageFeuillete01.Text)
            ResultatInterimaire = ResultatInterimaire + Val(ResObjet)
            ResObjet = Récup_Enregistrement_Params.getNum(cboEpaisseurVitrageFeuillete02.Text)
            ResultatInterimaire = ResultatInterimaire + Val(ResObjet)
            Net = 0.38 * Val(Récup_Enregistrement_Params.getNum(txtNb_Epaisseur00.Text))
            ResultatInterimaire = ResultatInterimaire + Net
            Net = 0.38 * Val(Récup_Enregistrement_Params.getNum(txtNb_Epaisseur01.Text))
            ResultatInterimaire = ResultatInterimaire + Net

        End If
        If cboNb_Glaces.Text = "4" Then
            ResObjet = Récup_Enregistrement_Params.getNum(cboEpaisseurVitrageFeuillete00.Text)
            ResultatInterimaire = Val(ResObjet)
            ResObjet = Récup_Enregistrement_Params.getNum(cboEpaisseurVitrageFeuillete01.Text)
            ResultatInterimaire = ResultatInterimaire + Val(ResObjet)
            ResObjet = Récup_Enregistrement_Params.getNum(cboEpaisseurVitrageFeuillete02.Text)
            ResultatInterimaire = ResultatInterimaire + Val(ResObjet)
            ResObjet = Récup_Enregistrement_Params.getNum(cboEpaisseurVitrageFeuillete03.Text)
            ResultatInterimaire = ResultatInterimaire + Val(ResObjet)
            Net = 0.38 * Val(Récup_Enregistrement_Params.getNum(txtNb_Epaisseur00.Text))
            ResultatInterimaire = ResultatInterimaire + Net
            Net = 0.38 * Val(Récup_Enregistrement_Params.getNum(txtNb_Epaisseur01.Text))
            ResultatInterimaire = ResultatInterimaire + Net
            Net = 0.38 * Val(Récup_Enregistrement_Params.getNum(txtNb_Epaisseur02.Text))
            ResultatInterimaire = ResultatInterimaire + Net
        End If
        ' The pattern keeps up to two decimals, so 8.76 shows as 8.76. A count text other than
        ' 2, 3 or 4 leaves the total at 0.
        txt_EPTotale_Verre.Text = Format(ResultatInterimaire, " # ##0.##")
    End Sub

    Private Sub frmDefinitionFeuillete_XPP50_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Any error during loading jumps to EndLoad, which shows its number and text and skips the
        ' rest of the setup.
        On Error GoTo EndLoad
        'Mise à jour du contour de la phrase dans la feuille
        AncienneEpaisseur = frmSaisieDuVitrage_XPP50.cboEpaisseur.Text
        ' The parent's thickness field shows a placeholder while this form is open. FormClosed or
        ' OK replaces it later.
        frmSaisieDuVitrage_XPP50.cboEpaisseur.Text = TradText036
        ' The count choices are the strings 2 to 4, matching the cases in Command1_Click and in
        ' the visibility handler.
        For i = 2 To 4
            cboNb_Glaces.Items.Add(CStr(i))
        Next i

        'Initialisation 
        For i = 0 To 3 'Boucle de remplissage de la combo des épaisseurs des feuillets
            ' Each of the four pane combos gets the same nine thickness choices.
            If i = 0 Then
                With cboEpaisseurVitrageFeuillete00
                    .Items.Add("3")
                    .Items.Add("4")
                    .Items.Add("5")
                    .Items.Add("6")
                    .Items.Add("8")
                    .Items.Add("10")
                    .Items.Add("12")
                    .Items.Add("15")
                    .Items.Add("19")
                End With
            ElseIf i = 1 Then
                With cboEpaisseurVitrageFeuillete01
                    .Items.Add("3")
                    .Items.Add("4")
                    .Items.Add("5")
                    .Items.Add("6")
                    .Items.Add("8")
                    .Items.Add("10")
                    .Items.Add("12")
                    .Items.Add("15")
                    .Items.Add("19")
                End With
            ElseIf i = 2 Then
                With cboEpaisseurVitrageFeuillete02
                    .Items.Add("3")
                    .Items.Add("4")
                    .Items.Add("5")
                    .Items.Add("6")
                    .Items.Add("8")
                    .Items.Add("10")
                    .Items.Add("12")
                    .Items.Add("15")
                    .Items.Add("19")
                End With
            ElseIf i = 3 Then
                With cboEpaisseurVitrageFeuillete03
                    .Items.Add("3")
                    .Items.Add("4")
                    .Items.Add("5")
                    .Items.Add("6")
                    .Items.Add("8")
                    .Items.Add("10")
                    .Items.Add("12")
                    .Items.Add("15")
                    .Items.Add("19")
                End With
            End If
        Next i

        ' Starts in the two-pane layout, with the third and fourth panes and their interlayer
        ' boxes hidden.
        For i = 1 To 2
            If i = 1 Then
                cboEpaisseurVitrageFeuillete02.Visible = False
                txtNb_Epaisseur01.Visible = False
            ElseIf i = 2 Then
                cboEpaisseurVitrageFeuillete03.Visible = False
                txtNb_Epaisseur02.Visible = False
            End If
        Next i

        'Si la fenêtre a été déjà traduite...
            If Langage = "Français" Then
                ' The four listed languages all load the translation for culture in the same way.
                ' Any other value leaves the form untranslated.
                LoadTanslation(Me, culture)
            ElseIf Langage = "Anglais" Then
                LoadTanslation(Me, culture)
            ElseIf Langage = "Allemand" Then
                LoadTanslation(Me, culture)
            ElseIf Langage = "Espagnol" Then
                LoadTanslation(Me, culture)
            ElseIf Dir$(My.Application.Info.DirectoryPath & "\DefaultTranslation.def", FileAttribute.Normal) <> "" Then
            End If

        Exit Sub
EndLoad:
        MsgBox(Err.Number & " - " & Err.Description, , "XP P50-777")
    End Sub

    Private Sub cboNb_Glaces_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboNb_Glaces.SelectedIndexChanged
        ' Shows the pane combos and interlayer boxes up to the chosen count and hides the rest.
        ' The second pane pairs with txtNb_Epaisseur00, the third with 01 and the fourth with 02.
        ' Any count other than 2, 3 or 4 changes nothing.
        Select Case Nb_Glasse()
            ' ********Nombre de glasses affiché*****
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
    ''' Non-numeric text brings a warning and is replaced by 2. A number above 4 becomes 4 and one
    ''' below 2 becomes 2, and the layout is then refreshed; for example, 7 becomes 4 and 1 becomes
    ''' 2.
    ''' </summary>
    Private Sub cboNb_Glaces_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboNb_Glaces.TextChanged
        Dim MsgVal As Short
        If IsNothing(cboNb_Glaces.Text) Or Not IsNumeric(cboNb_Glaces.Text) Then
            MsgVal = MsgBox(TradText037, MsgBoxStyle.Exclamation, TradText034)
            cboNb_Glaces.Text = "2"
            Exit Sub
        End If
        ' Under Option Strict Off the text is compared as a number against these bounds.
        Select Case cboNb_Glaces.Text
            Case Is > 4 ' (On sélectionne un nombre de glacesupérieur à 4)
                MsgVal = MsgBox(TradText038, MsgBoxStyle.Exclamation, TradText034)
                ' Setting Text here raises this handler again with the new value before the
                ' explicit refresh below runs.
                cboNb_Glaces.Text = "4"
                cboNb_Glaces_SelectedIndexChanged(cboNb_Glaces, New System.EventArgs())
            Case Is < 2
                MsgVal = MsgBox(TradText039, MsgBoxStyle.Exclamation, TradText034)
                cboNb_Glaces.Text = "2"
                cboNb_Glaces_SelectedIndexChanged(cboNb_Glaces, New System.EventArgs())
            Case Is > 2 And cboNb_Glaces.Text < 5 And (cboNb_Glaces.Text = 2 Or cboNb_Glaces.Text = 3 Or cboNb_Glaces.Text = 4 Or cboNb_Glaces.Text = 5) 'Sinon si le nombre de glaces est compris entre 2 et 5
                cboNb_Glaces_SelectedIndexChanged(cboNb_Glaces, New System.EventArgs())
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Routes a picture click to the OK logic, with the same checks and write-back.
    ''' </summary>
    Private Sub Pct_DefFeuillete00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        cmdDefinitionFeuilleteOk_Click(cmdDefinitionFeuilleteOk, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Routes a picture click to Cancel, so the parent's earlier thickness is restored.
    ''' </summary>
    Private Sub Pct_DefFeuillete01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        cmdDefinitionFeuilleteAnnuler_Click(cmdDefinitionFeuilleteAnnuler, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Index is not used; every call runs the OK logic.
    ''' </summary>
    Private Sub Pct_Feuillete_Click(ByRef Index As Short)
        cmdDefinitionFeuilleteOk_Click(cmdDefinitionFeuilleteOk, New System.EventArgs())
    End Sub

    Private Sub txtNb_Epaisseur00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNb_Epaisseur00.Leave
        ' If focus has moved to Cancel, the form closes without running checkInputTextbox on this
        ' box. Otherwise the box's value is checked.
        If cmdDefinitionFeuilleteAnnuler.Focused Then Me.Close() Else Récup_Enregistrement_Params.checkInputTextbox(txtNb_Epaisseur00)
    End Sub

    Private Sub txtNb_Epaisseur01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNb_Epaisseur01.Leave
        ' Same rule for the interlayer box paired with the third pane.
        If cmdDefinitionFeuilleteAnnuler.Focused Then Me.Close() Else Récup_Enregistrement_Params.checkInputTextbox(txtNb_Epaisseur01)
    End Sub

    Private Sub txtNb_Epaisseur02_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNb_Epaisseur02.Leave
        ' Same rule for the interlayer box paired with the fourth pane.
        If cmdDefinitionFeuilleteAnnuler.Focused Then Me.Close() Else Récup_Enregistrement_Params.checkInputTextbox(txtNb_Epaisseur02)
    End Sub
End Class
