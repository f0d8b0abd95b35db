' Handles the mobile protection (blind) tab of the form. Keystroke handlers filter the lateral and
' bottom gap boxes, using Save_Local to undo a rejected key. Leave handlers then validate each
' gap, cap it at the blind/glazing distance and recompute through Calculate_DeltaR.
' Check_TabProtectionMobile validates the whole tab before it is left. Choosing a slat tint reads
' a per-language tab-separated file into the energy and light grids, then calls
' Calculate_CharacteristicOfTheBlind.
#Region "Imports"
Imports DevComponents.DotNetBar.Controls
#End Region

Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

#Region "Tab ProtectionMobile"

    Private Sub txt_ProtectionMobile_Lateraux_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_Lateraux.KeyUp
        ' The text length decides the check. An empty box is left alone so that it can be cleared.
        Select Case Len(txt_ProtectionMobile_Lateraux.Text)
            Case 0

            ' With one character, only a single digit is kept. Anything else, such as a lone "."
            ' or "-", is replaced by the text saved in Save_Local before the key.
            Case 1
                ' On ne peut saisir que des valeurs numériques et une seule virgule ou un seul point
                If CStr(txt_ProtectionMobile_Lateraux.Text) Like "[0-9]" Then
                Else
                    txt_ProtectionMobile_Lateraux.Text = Save_Local   'annuler la touche pressée
                End If
            Case Else
                ' With two or more characters, the text is first normalised by getNum. It is then
                ' tested with any "." turned into ",", so either decimal separator passes
                ' IsNumeric.
                txt_ProtectionMobile_Lateraux.Text = Récup_Enregistrement_Params.getNum(txt_ProtectionMobile_Lateraux.Text)
                ' Contrôle des valeurs numériques
                If Not IsNumeric(Replace(txt_ProtectionMobile_Lateraux.Text, ".", ",")) And (txt_ProtectionMobile_Lateraux.Text <> "") Then
                    MsgBox(TradText007, , TradText008)
                    txt_ProtectionMobile_Lateraux.Text = Save_Local   'annuler la touche pressée
                End If
                Exit Select
        End Select
    End Sub
    ''' <summary>
    ''' Runs after the keystroke filtering. An invalid value stops here before any capping or
    ''' recalculation.
    ''' </summary>
    Private Sub txt_ProtectionMobile_Lateraux_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_ProtectionMobile_Lateraux.Leave
        'Controler si les valeurs du store sont inférieures à la distance store/vitrage
        Dim MessageStoreCote As String = TradText221

        If Not (Check_TextBoxValue_LessThanZero(txt_ProtectionMobile_Lateraux, Tab_ProtectionMobile)) Then Exit Sub
        Récup_Enregistrement_Params.checkInputTextbox(txt_ProtectionMobile_Lateraux)

        ' Val of an empty or zero distance gives 0, which turns the cap off. For example, a
        ' distance of 50 with a lateral value of 80 rewrites the box to 50 and shows the warning
        ' in lblStore26.
        If Val(Récup_Enregistrement_Params.getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) > 0 AndAlso Val(Récup_Enregistrement_Params.getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(Récup_Enregistrement_Params.getNum(txt_ProtectionMobile_Lateraux.Text)) Then
            txt_ProtectionMobile_Lateraux.Text = Récup_Enregistrement_Params.getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)
            lblStore26.Visible = True
            lblStore26.Text = MessageStoreCote
        Else
            ' The label is shared with the bottom gap box, so leaving either box in range hides a
            ' warning the other may have raised.
            lblStore26.Visible = False
            lblStore26.Text = ""
        End If

        ' Runs on both branches, so DeltaR always reflects the possibly capped value.
        Calculate_DeltaR()
    End Sub
    Private Sub txt_ProtectionMobile_Bas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_Bas.KeyDown
        ' Records the text before the key is applied, so the KeyUp handler below can restore it
        ' when the new text is rejected.
        Save_Local = txt_ProtectionMobile_Bas.Text
    End Sub
    Private Sub txt_ProtectionMobile_Bas_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_Bas.KeyUp
        ' Same filtering as the lateral box: empty is allowed, one character must be a digit, and
        ' longer text must be numeric with "." or "," as the decimal separator.
        Select Case Len(txt_ProtectionMobile_Bas.Text)
            Case 0

            Case 1
                ' On ne peut saisir que des valeurs numériques et une seule virgule ou un seul point
                If CStr(txt_ProtectionMobile_Bas.Text) Like "[0-9]" Then
                Else
                    txt_ProtectionMobile_Bas.Text = Save_Local   'annuler la touche pressée
                End If
            Case Else
                txt_ProtectionMobile_Bas.Text = Récup_Enregistrement_Params.getNum(txt_ProtectionMobile_Bas.Text)
                ' Contrôle des valeurs numériques
                If Not IsNumeric(Replace(txt_ProtectionMobile_Bas.Text, ".", ",")) And (txt_ProtectionMobile_Bas.Text <> "") Then
                    MsgBox(TradText007, , TradText008)
                    txt_ProtectionMobile_Bas.Text = Save_Local   'annuler la touche pressée
                End If
                Exit Select
        End Select
    End Sub
    Private Sub txt_ProtectionMobile_Bas_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_ProtectionMobile_Bas.Leave
        'Controler si les valeurs du store sont inférieures à la distance store/vitrage
        Dim MessageStoreCote As String = TradText221

        ' A failed negative-value check leaves the box unchanged and skips the capping and the
        ' DeltaR recalculation.
        If Not (Check_TextBoxValue_LessThanZero(txt_ProtectionMobile_Bas, Tab_ProtectionMobile)) Then Exit Sub
        Récup_Enregistrement_Params.checkInputTextbox(txt_ProtectionMobile_Bas)

        ' Same cap as the lateral gap. With a distance of 30 and a bottom value of 45, the box
        ' becomes 30. With an empty distance, no cap applies.
        If Val(Récup_Enregistrement_Params.getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) > 0 AndAlso Val(Récup_Enregistrement_Params.getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(Récup_Enregistrement_Params.getNum(txt_ProtectionMobile_Bas.Text)) Then
            txt_ProtectionMobile_Bas.Text = Récup_Enregistrement_Params.getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)
            lblStore26.Visible = True
            lblStore26.Text = MessageStoreCote
        Else
            lblStore26.Visible = False
            lblStore26.Text = ""
        End If

        ' Runs whether or not the value was capped.
        Calculate_DeltaR()
    End Sub

    ''' <summary>
    ''' Returns False at the first failing check. On the selection failures below, it also brings
    ''' Tab_ProtectionMobile to the front. The distance, slat width, axis distance and resistance
    ''' must be strictly positive.
    ''' </summary>
    Private Function Check_TabProtectionMobile() As Boolean

        If Not Check_TextBoxValue_LessThanOrEqualToZero(txt_ProtectionMobile_DistanceStoreVitrage, Tab_ProtectionMobile) Then Return False
        If Not Check_TextBoxValue_LessThanOrEqualToZero(txt_ProtectionMobile_LargeurLame, Tab_ProtectionMobile) Then Return False
        If Not Check_TextBoxValue_LessThanOrEqualToZero(txt_ProtectionMobile_DistanceAxes, Tab_ProtectionMobile) Then Return False
        If Not Check_TextBoxValue_LessThanOrEqualToZero(txt_ProtectionMobile_LaResistance, Tab_ProtectionMobile) Then Return False
        ' When cboStore02 is at index 2, the top, lateral and bottom gap checks and the txtStore05
        ' check are skipped. Only the store grid value is still required.
        If Not cboStore02.SelectedIndex = 2 Then
            ' These gaps may be zero but not negative.
            If Not Check_TextBoxValue_LessThanZero(txt_ProtectionMobile_Haut, Tab_ProtectionMobile) Then Return False
            If Not Check_TextBoxValue_LessThanZero(txt_ProtectionMobile_Lateraux, Tab_ProtectionMobile) Then Return False
            If Not Check_TextBoxValue_LessThanZero(txt_ProtectionMobile_Bas, Tab_ProtectionMobile) Then Return False

            ' Message de validation STORE YES et aucune protection renseignée lors du changement de TAB
            If txtStore05.Text = String.Empty Or T_grdCarEnerg_Store.Rows(0).Cells(1).Value = Nothing Then
                ' Because "Or" does not short-circuit, the grid cell is read even when txtStore05
                ' is empty, so T_grdCarEnerg_Store must have at least one row.
                MessageBox.Show(TradText_PleaseSelectStore, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TabControlXPP50.SelectedTab = Tab_ProtectionMobile
                Return False
            End If

        Else

            ' Message de validation STORE YES et aucune protection renseignée lors du changement de TAB
            If T_grdCarEnerg_Store.Rows(0).Cells(1).Value = Nothing Then
                MessageBox.Show(TradText_PleaseSelectStore, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TabControlXPP50.SelectedTab = Tab_ProtectionMobile
                Return False
            End If
        End If

        Return True

    End Function

    Private Sub chk_ProtectionMobile_CaracteristiquesDonne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ProtectionMobile_CaracteristiquesDonne.CheckedChanged
        ' Slat inclination and real profile angle can be edited only while the
        ' given-characteristics box is ticked.
        cbo_ProtectionMobile_InclinaisonDesLames.Enabled = chk_ProtectionMobile_CaracteristiquesDonne.Checked
        cbo_ProtectionMobile_AngleDeProfilreel.Enabled = chk_ProtectionMobile_CaracteristiquesDonne.Checked
    End Sub
    Private Sub cbo_ProtectionMobile_TeinteDesLame_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_ProtectionMobile_TeinteDesLames.SelectedIndexChanged
        Dim T01_Donn(), Long1 As Object
        Dim i As Object
        Dim Str1 As String
        Dim Incset As Object
        Dim NumF As Short
        Incset = 0
        NumF = FreeFile()
        Str1 = ""
        ' Picks the tint file for the current language. For any other value of Langage, Str1 stays
        ' empty, FileOpen fails, and the Catch below ends the handler silently.
        If Langage = "Français" Then
            Str1 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte.txt"
        ElseIf Langage = "Anglais" Then
            Str1 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_EN.txt"
        ElseIf Langage = "Allemand" Then
            Str1 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_DE.txt"
        ElseIf Langage = "Espagnol" Then
            Str1 = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_ES.txt"
        End If

        Try
            ' Both grids are reduced to a single row before reading. That row keeps its old values
            ' if no tint matches.
            T_grdCarEnergVenitVert.RowCount = 1
            T_grdCarLumiVenitVert.RowCount = 1
            FileOpen(NumF, Str1, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

            ' Incset stays at 1, so each line read replaces slot 1 of T01_Donn. Only the current
            ' line is ever compared.
            Incset = Incset + 1
            ReDim Preserve T01_Donn(Incset)
            While Not EOF(NumF)
                Long1 = LineInput(NumF)
                ' Columns are tab-separated. Column 0 is matched against the selected tint, and
                ' columns 1 to 3 supply the values copied into the grids.
                T01_Donn(Incset) = Split(Long1, Chr(9))


                For i = 0 To UBound(T01_Donn)
                    If (cbo_ProtectionMobile_TeinteDesLames.Text = T01_Donn(Incset)(0)) Then

                        ' The first cell is 100 minus columns 1 and 2. For example, 20 and 30 give
                        ' 50, formatted without decimals.
                        T_grdCarEnergVenitVert.Rows(0).Cells(0).Value = Format(100 - Val(Récup_Enregistrement_Params.getNum(T01_Donn(Incset)(1))) - Val(Récup_Enregistrement_Params.getNum(T01_Donn(Incset)(2))), "###0")   'SI
                        T_grdCarEnergVenitVert.Rows(0).Cells(1).Value = T01_Donn(Incset)(1)
                        T_grdCarEnergVenitVert.Rows(0).Cells(2).Value = T01_Donn(Incset)(2)
                        T_grdCarEnergVenitVert.Rows(0).Cells(3).Value = T01_Donn(Incset)(3)

                        ' Cells 4 to 6 repeat the values of cells 1 to 3.
                        T_grdCarEnergVenitVert.Rows(0).Cells(4).Value = T01_Donn(Incset)(1)
                        T_grdCarEnergVenitVert.Rows(0).Cells(5).Value = T01_Donn(Incset)(2)
                        T_grdCarEnergVenitVert.Rows(0).Cells(6).Value = T01_Donn(Incset)(3)

                        ' The light grid gets the same computed first cell. Its cells 3 and 4
                        ' repeat columns 1 and 2.
                        T_grdCarLumiVenitVert.Rows(0).Cells(0).Value = Format(100 - Val(Récup_Enregistrement_Params.getNum(T01_Donn(Incset)(1))) - Val(Récup_Enregistrement_Params.getNum(T01_Donn(Incset)(2))), "###0")   'SI
                        T_grdCarLumiVenitVert.Rows(0).Cells(1).Value = T01_Donn(Incset)(1)
                        T_grdCarLumiVenitVert.Rows(0).Cells(2).Value = T01_Donn(Incset)(2)
                        T_grdCarLumiVenitVert.Rows(0).Cells(3).Value = T01_Donn(Incset)(1)
                        T_grdCarLumiVenitVert.Rows(0).Cells(4).Value = T01_Donn(Incset)(2)

                        ' On the first matching line, reading stops and the file is closed.
                        GoTo SortieBoucle
                    End If

                Next i
            End While
SortieBoucle:
            ' Reached after a match or at end of file. With no match, the grids keep their
            ' existing first row.
            FileClose(NumF)

            ' Recomputed whether or not a tint line matched.
            Calculate_CharacteristicOfTheBlind()

        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
