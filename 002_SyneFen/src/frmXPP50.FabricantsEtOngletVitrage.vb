' Handles the glazing, frame and opaque-wall inputs of frmXPP50. Each of the three fabricant
' combos sets the shared IndexFabricant_XPP50 to its pane index (0, 1 or 2). It then opens one of
' three glass sources: the manual entry form, a listing of the user base files, or the
' manufacturer chooser. The numeric text boxes share one field, Save_Local: KeyDown snapshots the
' text before the key lands, and KeyUp puts it back when the new text fails validation.
' Check_TabVitrage and Check_TabParoiOpaque gate the "Suite" buttons, which only move to the next
' visible tab when every check passes.
Imports System.IO

Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pane 2's handler. It mirrors cboFabricant01 and cboFabricant00 except for the index written
    ''' to IndexFabricant_XPP50, the entry form's Tag and the chooser's IndexFabriquant, so a change
    ''' to one copy usually needs the same change in the other two.
    ''' </summary>
    Private Sub cboFabricant02_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFabricant02.SelectedIndexChanged

        Dim enregistrement As Object
        Dim DECAL, DECAL_NB_ENREG As Short
        Dim Strg_1, Strg_2 As String
        Dim Ligne As String

        Dim Chemin_1, Chemin_2 As String
        Dim Num_2 As Short
        Dim contenu_ficher_1 As String

        Dim k As Short
        Dim ListeVerre() As String

        IndexFabricant_XPP50 = 2

        ' Both glass windows are dismissed before the new mode is applied, so a window opened for
        ' an earlier pick or another pane does not stay up with stale settings.
        frmSaisieDuVitrage_XPP50.Hide()
        frmChooseVerre.Close()

        If cboFabricant02.Text = TradText009 Then '"Saisie du verre" Then
            ' The entry form gets the pane index in its Tag, while the search form below always
            ' gets Tag 0 whatever the pane.
            frmSaisieDuVitrage_XPP50.Tag = 2
            frmSaisieDuVitrage_XPP50.cboEpaisseur.Enabled = True
            frmSaisieDuVitrage_XPP50.Show()

        ElseIf cboFabricant02.Text = TradText010 Then '"Recherche dans la base locale" Then

            frmRechercheVerre_XPP50.Tag = 0
            frmRechercheVerre_XPP50.Show()
            frmRechercheVerre_XPP50.Text = TradText025 '"Recherche de vitrages"
            frmRechercheVerre_XPP50.cmdViewSpectra.Visible = False
            frmRechercheVerre_XPP50.btnViewSpectralGrid.Visible = False

            frmRechercheVerre_XPP50.lblRechercheVerre.Text = TradText026 '"Choisir le fabriquant du verre"
            frmRechercheVerre_XPP50.lblRechercheVerre00.Text = TradText028 '"Liste des verres de la base utilisateur"
            IndexFabricant_XPP50 = 2
            frmRechercheVerre_XPP50.ListRechercheBase.Items.Clear()

            ' ///////////////////////////////////////////////// recupération des noms inclus dans la base utilisateur ///////////////////////////////////////////////////////////////
            Chemin_1 = PATHTEMP + "\Base Utilisateur\Vitrages\*.vdd"
            Strg_1 = Dir(Chemin_1, FileAttribute.Normal)

            k = 0
            DECAL = 0
            DECAL_NB_ENREG = 0
            Do While Strg_1 <> ""  ' bouclage sur tous les fichiers du repertoires
                Chemin_2 = PATHTEMP & "\Base Utilisateur\Vitrages\"
                ' Every file name returned by Dir is listed without its extension, before and
                ' independently of the line parsing below.
                frmRechercheVerre_XPP50.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(Strg_1))

                If InStr(Strg_1, ".vdd", vbTextCompare) > 0 Then
                    ' FreeFile gives a file number not currently in use. The file is closed after
                    ' its last line, so the next file in the loop can be opened.
                    Num_2 = FreeFile()
                    contenu_ficher_1 = Chemin_2 & Strg_1
                    FileOpen(Num_2, contenu_ficher_1, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                    Do While Not (EOF(Num_2))   ' bouclage sur toutes les lignes du fichier
                        Ligne = LineInput(Num_2)
                        ' Each line is one tab-separated record. Resizing to 21 slots (indices 0
                        ' to 20) keeps indices 18 and 19 addressable even on short lines. For
                        ' example, a 10-field line gets Nothing in slot 19, which equals neither
                        ' "0" nor "1", so that line is skipped. A line with more than 21 fields is
                        ' cut to 21, which keeps fields 18 and 19.
                        enregistrement = Split(Ligne, vbTab)
                        ReDim Preserve enregistrement(20)
                        If enregistrement(19) = "0" Or enregistrement(19) = "1" Then
                            Strg_2 = enregistrement(18)
                        Else
                            Strg_2 = ""
                        End If

                        ' Only records whose field 19 is "0" or "1" and whose field 18 is
                        ' non-empty are appended to ListeVerre. k counts them, and the array is
                        ' regrown by one slot per name.
                        If Strg_2 <> "" Then

                            k += 1
                            ReDim Preserve ListeVerre(k - 1)
                            ListeVerre(k - 1) = Strg_2

                        End If
                    Loop
                    FileClose(Num_2)
                End If
                Strg_1 = Dir()
            Loop
            ' ///////////////////////////////////////////////// recupération des noms inclus dans la base utilisateur (FIN) /////////////////////////////////////////////////////////////

        Else
            ' Any combo text other than the two special entries is taken as a manufacturer name.
            ' That name goes in the chooser's Tag, and the chooser control is pointed at the
            ' catalog folder beside the executable. Flag_Spectral is False, so the chooser is
            ' opened for a non-spectral selection for this pane.
            frmChooseVerre.ControlVerre.TypeOfSeach = 0
            frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"

            frmChooseVerre.Text = TradText027 '"Choisir le verre fabriqué par "

            frmChooseVerre.Tag = sender.Text
            frmChooseVerre.ControlVerre.Flag_Spectral = False
            frmChooseVerre.ControlVerre.IndexFabriquant = 2
            ' The control is given this form as its caller.
            frmChooseVerre.ControlVerre.CallForm = Me
            frmChooseVerre.Show()
            frmChooseVerre.Activate()  ' pour le mettre devant les autres fenetres
        End If

        lblEpaisseurTotal.Refresh()

    End Sub

    ''' <summary>
    ''' Pane 1 variant; the logic is the same as cboFabricant02, with 1 as the pane index
    ''' throughout.
    ''' </summary>
    Private Sub cboFabricant01_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFabricant01.SelectedIndexChanged

        Dim enregistrement As Object
        Dim DECAL, DECAL_NB_ENREG As Short
        Dim Strg_1, Strg_2 As String
        Dim Ligne As String

        Dim Chemin_1, Chemin_2 As String
        Dim Num_2 As Short
        Dim contenu_ficher_1 As String

        Dim k As Short
        Dim ListeVerre() As String

        IndexFabricant_XPP50 = 1

        frmSaisieDuVitrage_XPP50.Hide()
        frmChooseVerre.Close()

        If cboFabricant01.Text = TradText009 Then '"Saisie du verre" Then
            frmSaisieDuVitrage_XPP50.Tag = 1
            frmSaisieDuVitrage_XPP50.cboEpaisseur.Enabled = True
            frmSaisieDuVitrage_XPP50.Show()

        ElseIf cboFabricant01.Text = TradText010 Then '"Recherche dans la base locale" Then

            frmRechercheVerre_XPP50.Tag = 0
            frmRechercheVerre_XPP50.Show()
            frmRechercheVerre_XPP50.Text = TradText025 '"Recherche de vitrages"
            frmRechercheVerre_XPP50.cmdViewSpectra.Visible = False
            frmRechercheVerre_XPP50.btnViewSpectralGrid.Visible = False
            frmRechercheVerre_XPP50.lblRechercheVerre.Text = TradText026 '"Choisir le fabriquant du verre"
            frmRechercheVerre_XPP50.lblRechercheVerre00.Text = TradText028 '"Liste des verres de la base utilisateur"
            IndexFabricant_XPP50 = 1
            frmRechercheVerre_XPP50.ListRechercheBase.Items.Clear()

            ' ///////////////////////////////////////////////// recupération des noms inclus dans la base utilisateur ///////////////////////////////////////////////////////////////
            Chemin_1 = PATHTEMP + "\Base Utilisateur\Vitrages\*.vdd"
            Strg_1 = Dir(Chemin_1, FileAttribute.Normal)

            k = 0
            DECAL = 0
            DECAL_NB_ENREG = 0
            Do While Strg_1 <> ""  ' bouclage sur tous les fichiers du repertoires
                Chemin_2 = PATHTEMP & "\Base Utilisateur\Vitrages\"
                frmRechercheVerre_XPP50.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(Strg_1))

                If InStr(Strg_1, ".vdd", vbTextCompare) > 0 Then
                    Num_2 = FreeFile()
                    contenu_ficher_1 = Chemin_2 & Strg_1
                    FileOpen(Num_2, contenu_ficher_1, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                    Do While Not (EOF(Num_2))   ' bouclage sur toutes les lignes du fichier
                        Ligne = LineInput(Num_2)
                        enregistrement = Split(Ligne, vbTab)
                        ' Pads or cuts the record to 21 fields so the reads of fields 18 and 19
                        ' never fall outside the array.
                        ReDim Preserve enregistrement(20)
                        If enregistrement(19) = "0" Or enregistrement(19) = "1" Then
                            Strg_2 = enregistrement(18)
                        Else
                            Strg_2 = ""
                        End If
                        If Strg_2 <> "" Then

                            k += 1
                            ReDim Preserve ListeVerre(k - 1)
                            ListeVerre(k - 1) = Strg_2

                        End If
                    Loop
                    FileClose(Num_2)
                End If
                Strg_1 = Dir()
            Loop
            ' ///////////////////////////////////////////////// recupération des noms inclus dans la base utilisateur (FIN) /////////////////////////////////////////////////////////////

        Else
            ' Manufacturer branch: the chooser receives pane index 1 and the selected manufacturer
            ' name in its Tag.
            frmChooseVerre.ControlVerre.TypeOfSeach = 0
            frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"

            frmChooseVerre.Text = TradText027 '"Choisir le verre fabriqué par "

            frmChooseVerre.Tag = sender.Text
            frmChooseVerre.ControlVerre.Flag_Spectral = False
            frmChooseVerre.ControlVerre.IndexFabriquant = 1
            frmChooseVerre.ControlVerre.CallForm = Me
            frmChooseVerre.Show()
            frmChooseVerre.Activate()  ' pour le mettre devant les autres fenetres
        End If

        lblEpaisseurTotal.Refresh()

    End Sub

    ''' <summary>
    ''' Pane 0 variant. It reads sender.Text rather than the combo by name, which yields the same
    ''' text because cboFabricant00 is the only control wired to this handler.
    ''' </summary>
    Private Sub cboFabricant00_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFabricant00.SelectedIndexChanged

        Dim enregistrement As Object
        Dim DECAL, DECAL_NB_ENREG As Short
        Dim Strg_1, Strg_2 As String
        Dim Ligne As String

        Dim Chemin_1, Chemin_2 As String
        Dim Num_2 As Short
        Dim contenu_ficher_1 As String

        Dim k As Short
        Dim ListeVerre() As String

        IndexFabricant_XPP50 = 0

        frmSaisieDuVitrage_XPP50.Hide()
        frmChooseVerre.Close()

        If sender.Text = TradText009 Then '"Saisie du verre" Then

            frmSaisieDuVitrage_XPP50.Tag = 0
            frmSaisieDuVitrage_XPP50.cboEpaisseur.Enabled = True
            frmSaisieDuVitrage_XPP50.Show()

        ElseIf sender.Text = TradText010 Then '"Recherche dans la base locale" Then

            frmRechercheVerre_XPP50.Tag = 0
            frmRechercheVerre_XPP50.Show()
            frmRechercheVerre_XPP50.Text = TradText025 '"Recherche de vitrages"
            frmRechercheVerre_XPP50.cmdViewSpectra.Visible = False
            frmRechercheVerre_XPP50.btnViewSpectralGrid.Visible = False

            frmRechercheVerre_XPP50.lblRechercheVerre.Text = TradText026 '"Choisir le fabriquant du verre"
            frmRechercheVerre_XPP50.lblRechercheVerre00.Text = TradText028 '"Liste des verres de la base utilisateur"
            IndexFabricant_XPP50 = 0
            frmRechercheVerre_XPP50.ListRechercheBase.Items.Clear()

            ' ///////////////////////////////////////////////// recupération des noms inclus dans la base utilisateur ///////////////////////////////////////////////////////////////
            Chemin_1 = PATHTEMP + "\Base Utilisateur\Vitrages\*.vdd"
            Strg_1 = Dir(Chemin_1, FileAttribute.Normal)

            k = 0
            DECAL = 0
            DECAL_NB_ENREG = 0
            Do While Strg_1 <> ""  ' bouclage sur tous les fichiers du repertoires
                Chemin_2 = PATHTEMP & "\Base Utilisateur\Vitrages\"
                frmRechercheVerre_XPP50.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(Strg_1))

                If InStr(Strg_1, ".vdd", vbTextCompare) > 0 Then
                    Num_2 = FreeFile()
                    contenu_ficher_1 = Chemin_2 & Strg_1
                    FileOpen(Num_2, contenu_ficher_1, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                    Do While Not (EOF(Num_2))   ' bouclage sur toutes les lignes du fichier
                        Ligne = LineInput(Num_2)
                        enregistrement = Split(Ligne, vbTab)
                        ' Pads or cuts the record to 21 fields so the reads of fields 18 and 19
                        ' never fall outside the array.
                        ReDim Preserve enregistrement(20)
                        If enregistrement(19) = "0" Or enregistrement(19) = "1" Then
                            Strg_2 = enregistrement(18)
                        Else
                            Strg_2 = ""
                        End If

                        If Strg_2 <> "" Then

                            k += 1
                            ReDim Preserve ListeVerre(k - 1)
                            ListeVerre(k - 1) = Strg_2

                        End If

                    Loop
                    FileClose(Num_2)
                End If
                Strg_1 = Dir()
            Loop
            ' ///////////////////////////////////////////////// recupération des noms inclus dans la base utilisateur (FIN) /////////////////////////////////////////////////////////////

        Else
            ' Manufacturer branch: the chooser receives pane index 0 and the selected manufacturer
            ' name in its Tag.
            frmChooseVerre.ControlVerre.TypeOfSeach = 0
            frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"

            frmChooseVerre.Text = TradText027 '"Choisir le verre fabriqué par "

            frmChooseVerre.Tag = sender.Text
            frmChooseVerre.ControlVerre.Flag_Spectral = False
            frmChooseVerre.ControlVerre.IndexFabriquant = 0
            frmChooseVerre.ControlVerre.CallForm = Me
            frmChooseVerre.Show()
            frmChooseVerre.Activate()  ' pour le mettre devant les autres fenetres
        End If

        lblEpaisseurTotal.Refresh()

    End Sub


    ''' <summary>
    ''' Moves on to the frame tab only when the glazing checks pass; on failure the user stays where
    ''' Check_TabVitrage left them.
    ''' </summary>
    Private Sub btn_Vitrage_Suite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Vitrage_Suite.Click

        If Check_TabVitrage() = True Then
            TabControlXPP50.SelectedTab = Tab_Cadre

        End If

    End Sub

    Private Sub txt_Vitrage_GrandeLgSomme_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Vitrage_GrandeLgSomme.KeyDown

        ' Snapshot of the text before the key is applied; KeyUp restores it if the keystroke makes
        ' the text invalid.
        Save_Local = txt_Vitrage_GrandeLgSomme.Text

    End Sub
    Private Sub txt_Vitrage_GrandeLgSomme_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Vitrage_GrandeLgSomme.KeyUp

        ' Validation depends on the text length. Empty text is accepted so the field can be
        ' cleared. A single character must be a digit, so typing "-" or "," first reverts to the
        ' snapshot. Longer text is passed through getNum and then must be numeric once "." is
        ' turned into ",". For example, "5.75" is tested as "5,75" and kept, while "5,7,5" shows
        ' the syntax message and reverts.
        Select Case Len(txt_Vitrage_GrandeLgSomme.Text)
            Case 0
            Case 1
                If txt_Vitrage_GrandeLgSomme.Text Like "[0-9]" Then
                Else
                    txt_Vitrage_GrandeLgSomme.Text = Save_Local
                End If
            Case Else
                txt_Vitrage_GrandeLgSomme.Text = getNum(txt_Vitrage_GrandeLgSomme.Text)

                If IsNumeric(Replace(txt_Vitrage_GrandeLgSomme.Text, ".", ",")) = False Then
                    If txt_Vitrage_GrandeLgSomme.Text <> "" Then

                        MsgBox(TradText007, , TradText008) '("examples de syntaxes correctes : 100 ; 5,75 ; ...")
                        txt_Vitrage_GrandeLgSomme.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Zero is accepted for this length, unlike Psi and Ug, which use the LessThanOrEqualToZero
    ''' check. Only the check's own effect matters here, because the handler ends the same way
    ''' whether it passes or fails.
    ''' </summary>
    Private Sub txt_Vitrage_GrandeLgSomme_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Vitrage_GrandeLgSomme.Leave

        If Check_TextBoxValue_LessThanZero(sender, Tab_Vitrage) <> True Then

            Exit Sub
        End If

    End Sub


    Private Sub txt_Cadre_Psi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Cadre_Psi.KeyDown

        ' Same snapshot and restore scheme as the glazing length field, sharing the one Save_Local
        ' field.
        Save_Local = txt_Cadre_Psi.Text

    End Sub
    Private Sub txt_Cadre_Psi_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Cadre_Psi.KeyUp

        ' Same length-based rules: empty is allowed, one character must be a digit, and longer
        ' text must be numeric after getNum and the "." to "," swap.
        Select Case Len(txt_Cadre_Psi.Text)
            Case 0
            Case 1
                If txt_Cadre_Psi.Text Like "[0-9]" Then
                Else
                    txt_Cadre_Psi.Text = Save_Local
                End If
            Case Else
                txt_Cadre_Psi.Text = getNum(txt_Cadre_Psi.Text)

                If IsNumeric(Replace(txt_Cadre_Psi.Text, ".", ",")) = False Then
                    If txt_Cadre_Psi.Text <> "" Then

                        MsgBox(TradText007, , TradText008) '("examples de syntaxes correctes : 100 ; 5,75 ; ...")
                        txt_Cadre_Psi.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Psi must be strictly positive; the check runs when focus leaves the field.
    ''' </summary>
    Private Sub txt_Cadre_Psi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Cadre_Psi.Leave

        If Check_TextBoxValue_LessThanOrEqualToZero(sender, Tab_Cadre) <> True Then

            Exit Sub
        End If

    End Sub

    Private Sub txt_Vitrage_CoefficientUgMoyen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Vitrage_CoefficientUgMoyen.Leave

        If Check_TextBoxValue_LessThanOrEqualToZero(sender, Tab_Vitrage) <> True Then

            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the length, the mean Ug and every used glass pane pass. Any failure
    ''' returns the False set on entry.
    ''' </summary>
    Private Function Check_TabVitrage() As Boolean

        Check_TabVitrage = False

        If Check_TextBoxValue_LessThanZero(txt_Vitrage_GrandeLgSomme, Tab_Vitrage) <> True Then

            Exit Function
        End If

        ' Here Ug is tested with LessThanOrEqualToZero, so zero is refused at "Next", as on
        ' leaving the field.
        If Check_TextBoxValue_LessThanOrEqualToZero(txt_Vitrage_CoefficientUgMoyen, Tab_Vitrage) <> True Then

            Exit Function
        End If

        ' Checks one pane per step from 0 up to the number-of-glasses SelectedIndex. Step i reads
        ' the controls suffixed 3 - i together with grid row i. With SelectedIndex 1, the "03"
        ' controls are checked against row 0 and the "02" controls against row 1. A SelectedIndex
        ' of -1 checks no pane.
        For i As Integer = 0 To cbo_Vitrage_NombreDeVerres.SelectedIndex
            If GetControlByName("lblDesignation" & (3 - i).ToString("00")).Text = String.Empty _
            Or GetControlByName("txtComposition" & (3 - i).ToString("00")).Text = String.Empty _
            Or GetControlByName("lblTypeRech" & (3 - i).ToString("00")).Text = String.Empty _
            Or T_grdCarEne_Vitrages.Rows(i).Cells(1).Value Is Nothing Then

                ' A pane with an empty designation, composition or search type, or with no value
                ' in column 1 of its grid row, stops the check and brings the glazing tab forward.
                MessageBox.Show(TradText_PleaseSelectVitrage, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TabControlXPP50.SelectedTab = Tab_Vitrage

                Exit Function
            End If
        Next

        Check_TabVitrage = True

    End Function

    Private Sub chk_ParoiOpaque_AbsorptionOpaque_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_ParoiOpaque_AbsorptionOpaque.CheckedChanged

        ' CheckState converts to Boolean: Unchecked gives False, and Checked or Indeterminate
        ' gives True. The background turns white when the box is checked and pale yellow
        ' otherwise.
        txt_ParoiOpaque_AbsorptionOpaque.Enabled = chk_ParoiOpaque_AbsorptionOpaque.CheckState
        If chk_ParoiOpaque_AbsorptionOpaque.CheckState = CheckState.Checked Then

            txt_ParoiOpaque_AbsorptionOpaque.BackColor = Color.White
            txt_ParoiOpaque_AbsorptionOpaque.Focus()

        Else

            txt_ParoiOpaque_AbsorptionOpaque.BackColor = Color.FromArgb(255, 255, 128)

        End If

    End Sub

    Private Sub chk_ParoiOpaque_AbsorptionForfaitaire_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_ParoiOpaque_AbsorptionForfaitaire.CheckedChanged

        ' The combo is enabled by the same CheckState-to-Boolean conversion. Only checking the box
        ' calls Select_Value_AbsorptionForfaitaire with the combo and the opaque absorption text
        ' box; unchecking just disables the combo.
        cbo_ParoiOpaque_AbsorptionForfaitaire.Enabled = chk_ParoiOpaque_AbsorptionForfaitaire.CheckState
        If chk_ParoiOpaque_AbsorptionForfaitaire.CheckState = CheckState.Checked Then

            Select_Value_AbsorptionForfaitaire(cbo_ParoiOpaque_AbsorptionForfaitaire, txt_ParoiOpaque_AbsorptionOpaque)

        End If

    End Sub

    Private Sub btn_ParoiOpaque_Suite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ParoiOpaque_Suite.Click

        ' After the opaque-wall checks pass, the next step is the first visible tab among mobile
        ' protection and then coffre. If neither is visible, the PDF report handler is called
        ' directly, with its own button as sender and this click's event args.
        If Check_TabParoiOpaque() = True Then

            If Tab_ProtectionMobile.Visible = True Then

                TabControlXPP50.SelectedTab = Tab_ProtectionMobile

            ElseIf Tab_Coffre.Visible = True Then

                TabControlXPP50.SelectedTab = Tab_Coffre
            Else

                btn_Resultats_GenererLeRapportPDF_Click(btn_Resultats_GenererLeRapportPDF, e)

            End If

        End If

    End Sub

    Private Sub txt_ParoiOpaque_AbsorptionOpaque_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ParoiOpaque_AbsorptionOpaque.KeyDown

        ' Snapshot taken before the key is applied, into the same Save_Local used by the other
        ' numeric fields.
        Save_Local = txt_ParoiOpaque_AbsorptionOpaque.Text

    End Sub

End Class
