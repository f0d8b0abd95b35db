' Handles the blind and roller-box tabs of the XPP50 form. Whenever a slat-tilt or profile-angle
' combo changes, it reads the blind parameters from combos, text boxes and the first row of the
' venetian grids, and passes them to MdlCalculate_XPP50.Main_Store. It resets or seeds the four
' characteristic grids and polls a progress file on a timer to advance two progress bars. Box
' inputs are checked on each keystroke through the shared Save_Local field: KeyDown stores the
' text and KeyUp restores it when the new text is rejected. Check_TabCoffre gates the PDF report,
' and the ConvertToDouble overloads normalise text with getNum before Val reads it.
Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region
#Region "Protection mobile"
    ''' <summary>
    ''' Collects the blind inputs and runs Main_Store. If a grid has no row, Rows(0) throws and the
    ''' Catch ends the method without calling Main_Store and without a message.
    ''' </summary>
    Sub Calculate_CharacteristicOfTheBlind()
        Try
            ' SelectedIndex is zero-based, so the first combo entry gives 1; with nothing selected
            ' it is -1, giving 0.
            Dim nombre_Inclination As Single = cbo_ProtectionMobile_InclinaisonDesLames.SelectedIndex + 1
            Dim angle_profil_reel As Single = cbo_ProtectionMobile_AngleDeProfilreel.SelectedIndex + 1
            Dim inclination_proteciton_mobile As Double

            ' Vertical glazing fixes the slope at 90; any other choice uses the typed
            ' inclined-glazing slope, for example "60" gives 60.
            If rbn_ParoiVitree_Verticale.Checked Then
                inclination_proteciton_mobile = 90
            Else
                ' Val reads only the leading number of the normalised text, so text that does not
                ' start with a number yields 0.
                inclination_proteciton_mobile = Val(Récup_Enregistrement_Params.getNum(txt_ParoiVitree_Inclinee.Text))
            End If
            Dim distance_axes As Double = Val(Récup_Enregistrement_Params.getNum(txt_ProtectionMobile_DistanceAxes.Text))

            ' Cells 0 to 6 of row 0 follow the seven-column layout that the SetDefaultValue
            ' methods write; the luminous grid below uses cells 0 to 4.
            Dim CarEnerg_Store_EpaisseurGSE1 As Double = Val(Récup_Enregistrement_Params.getNum(T_grdCarEnergVenitVert.Rows(0).Cells(0).Value))
            Dim CarEnerg_Store_EpaisseurGSE2 As Double = Val(Récup_Enregistrement_Params.getNum(T_grdCarEnergVenitVert.Rows(0).Cells(1).Value))
            Dim CarEnerg_Store_EpaisseurGC As Double = Val(Récup_Enregistrement_Params.getNum(T_grdCarEnergVenitVert.Rows(0).Cells(2).Value))
            Dim CarEnerg_Store_Longueur1 As Double = Val(Récup_Enregistrement_Params.getNum(T_grdCarEnergVenitVert.Rows(0).Cells(3).Value))
            Dim CarEnerg_Store_Longueur2 As Double = Val(Récup_Enregistrement_Params.getNum(T_grdCarEnergVenitVert.Rows(0).Cells(4).Value))
            Dim CarEnerg_Store_Position1 As Double = Val(Récup_Enregistrement_Params.getNum(T_grdCarEnergVenitVert.Rows(0).Cells(5).Value))
            Dim CarEnerg_Store_Position2 As Double = Val(Récup_Enregistrement_Params.getNum(T_grdCarEnergVenitVert.Rows(0).Cells(6).Value))

            Dim CarLum_Store_EpaisseurGSE1 As Double = Val(Récup_Enregistrement_Params.getNum(T_grdCarLumiVenitVert.Rows(0).Cells(0).Value))
            Dim CarLum_Store_EpaisseurGSE2 As Double = Val(Récup_Enregistrement_Params.getNum(T_grdCarLumiVenitVert.Rows(0).Cells(1).Value))
            Dim CarLum_Store_EpaisseurGC As Double = Val(Récup_Enregistrement_Params.getNum(T_grdCarLumiVenitVert.Rows(0).Cells(2).Value))
            Dim CarLum_Store_Longueur1 As Double = Val(Récup_Enregistrement_Params.getNum(T_grdCarLumiVenitVert.Rows(0).Cells(3).Value))
            Dim CarLum_Store_Longueur2 As Double = Val(Récup_Enregistrement_Params.getNum(T_grdCarLumiVenitVert.Rows(0).Cells(4).Value))

            ' Main_Store receives energy GSE1, energy GSE2, energy second length, luminous GSE1,
            ' luminous GSE2, luminous first length, then the slope. Every argument is numeric, so
            ' a reordering would mix values without any error.
            MdlCalculate_XPP50.Main_Store(nombre_Inclination, angle_profil_reel, CarEnerg_Store_EpaisseurGSE1, CarEnerg_Store_EpaisseurGSE2, CarEnerg_Store_Longueur2, CarLum_Store_EpaisseurGSE1, CarLum_Store_EpaisseurGSE2, CarLum_Store_Longueur1, inclination_proteciton_mobile)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes as soon as the slat-tilt selection changes.
    ''' </summary>
    Private Sub cbo_ProtectionMobile_InclinaisonDesLames_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_ProtectionMobile_InclinaisonDesLames.SelectedIndexChanged
        Calculate_CharacteristicOfTheBlind()
    End Sub

    ''' <summary>
    ''' Recomputes as soon as the profile-angle selection changes.
    ''' </summary>
    Private Sub cbo_ProtectionMobile_AngleDeProfilreel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_ProtectionMobile_AngleDeProfilreel.SelectedIndexChanged
        Calculate_CharacteristicOfTheBlind()
    End Sub

    ''' <summary>
    ''' Leaves each of the four grids with exactly one row of empty cells: seven in the two energy
    ''' grids, five in the two luminous grids.
    ''' </summary>
    Private Sub SetDefaultValue_ProtectionMobile_DataGridView()
        'VOLET ENROULEUR ET BRISE SOLEIL ORIENTABLE PLAT (tableau 20)
        '‘Caracteristiques energetiques'
        Me.T_grdCarEnerg_Store.Rows.Clear()
        ' Rows.Clear followed by RowCount = 1 creates the single fresh row that Rows(0) addresses
        ' below; without it Rows(0) would throw.
        Me.T_grdCarEnerg_Store.RowCount = 1
        Dim cpt As Integer
        ' Indexes 0 to 6 need at least seven columns in the grid.
        For cpt = 0 To 6
            Me.T_grdCarEnerg_Store.Rows(0).Cells(cpt).Value = String.Empty
        Next

        'VOLET ENROULEUR ET BRISE SOLEIL ORIENTABLE PLAT (tableau 17)
        '‘Caracteristiques lumineuses'
        Me.T_grdCarLum_Store.Rows.Clear()
        Me.T_grdCarLum_Store.RowCount = 1
        For cpt = 0 To 4
            Me.T_grdCarLum_Store.Rows(0).Cells(cpt).Value = String.Empty
        Next

        'STORE A VENITIENS VERTICALAUX R et T (Tableau 27)
        '‘Paramètres d’entrée énergétique sur'
        Me.T_grdCarEnergVenitVert.Rows.Clear()
        Me.T_grdCarEnergVenitVert.RowCount = 1
        For cpt = 0 To 6
            Me.T_grdCarEnergVenitVert.Rows(0).Cells(cpt).Value = String.Empty
        Next

        'STORE A VENITIENS VERTICALAUX R et T (Tableau 24)
        '‘Paramètres d’entrée énergétique sur'
        Me.T_grdCarLumiVenitVert.Rows.Clear()
        Me.T_grdCarLumiVenitVert.RowCount = 1
        For cpt = 0 To 4
            Me.T_grdCarLumiVenitVert.Rows(0).Cells(cpt).Value = String.Empty
        Next
    End Sub

    ''' <summary>
    ''' Seeds the roller-shutter energy and luminous grids with fixed text values and empties the
    ''' two venetian grids. The values are stored as strings because callers read the cells back
    ''' through getNum and Val.
    ''' </summary>
    Private Sub SetDefaultValue_ProtectionMobile_VoletRouland_DataGridView()
        'VOLET ENROULEUR ET BRISE SOLEIL ORIENTABLE PLAT (tableau 20)
        '‘Caracteristiques energetiques'
        Me.T_grdCarEnerg_Store.Rows.Clear()
        Me.T_grdCarEnerg_Store.RowCount = 1
        ' Cells 1 to 3 and cells 4 to 6 carry the same three values.
        Me.T_grdCarEnerg_Store.Rows(0).Cells(0).Value = "16"
        Me.T_grdCarEnerg_Store.Rows(0).Cells(1).Value = "59"
        Me.T_grdCarEnerg_Store.Rows(0).Cells(2).Value = "25"
        Me.T_grdCarEnerg_Store.Rows(0).Cells(3).Value = "90"
        Me.T_grdCarEnerg_Store.Rows(0).Cells(4).Value = "59"
        Me.T_grdCarEnerg_Store.Rows(0).Cells(5).Value = "25"
        Me.T_grdCarEnerg_Store.Rows(0).Cells(6).Value = "90"

        'VOLET ENROULEUR ET BRISE SOLEIL ORIENTABLE PLAT (tableau 17)
        '‘Caracteristiques lumineuses'
        Me.T_grdCarLum_Store.Rows.Clear()
        Me.T_grdCarLum_Store.RowCount = 1
        ' Cells 1 to 2 are repeated in cells 3 to 4, like the energy grid's pattern.
        Me.T_grdCarLum_Store.Rows(0).Cells(0).Value = "16"
        Me.T_grdCarLum_Store.Rows(0).Cells(1).Value = "59"
        Me.T_grdCarLum_Store.Rows(0).Cells(2).Value = "25"
        Me.T_grdCarLum_Store.Rows(0).Cells(3).Value = "59"
        Me.T_grdCarLum_Store.Rows(0).Cells(4).Value = "25"

        'STORE A VENITIENS VERTICALAUX R et T (Tableau 27)
        '‘Paramètres d’entrée énergétique sur'
        Me.T_grdCarEnergVenitVert.Rows.Clear()
        Me.T_grdCarEnergVenitVert.RowCount = 1
        ' Seven energy cells and five luminous cells are cleared, the same as in
        ' SetDefaultValue_ProtectionMobile_DataGridView.
        Dim _i As Integer
        For _i = 0 To 6
            Me.T_grdCarEnergVenitVert.Rows(0).Cells(_i).Value = String.Empty
        Next

        'STORE A VENITIENS VERTICALAUX R et T (Tableau 24)
        '‘Paramètres d’entrée énergétique sur'
        Me.T_grdCarLumiVenitVert.Rows.Clear()
        Me.T_grdCarLumiVenitVert.RowCount = 1
        For _i = 0 To 4
            Me.T_grdCarLumiVenitVert.Rows(0).Cells(_i).Value = String.Empty
        Next

    End Sub

    ''' <summary>
    ''' Uses the default instance. Show on a form that is already open keeps that form, and Activate
    ''' brings it to the front.
    ''' </summary>
    Private Sub btn_ProtectionMobile_StoreDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ProtectionMobile_StoreDetail.Click
        Call frmStoreDetail_XPP50.Show()
        Call frmStoreDetail_XPP50.Activate()
    End Sub

    ''' <summary>
    ''' Polls the progress file on each tick. The second comma field of line one goes to
    ''' calculate_finish, and the second field of line two is the line count, shown doubled on both
    ''' bars.
    ''' </summary>
    Private Sub Timer1_Tick_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Counts every tick, including ticks where the file cannot be read.
        count_timer1 += 1
        Dim _line As String
        Dim _text() As String
        Dim total_line As Integer
        Try
            ' Using closes the file at the end of each tick, also when a read throws.
            Using reader As New System.IO.StreamReader(path_ProgressXPP50)
                _line = reader.ReadLine()
                ' A line without a comma leaves _text(1) out of range. That exception, a missing
                ' file or a count above Int16 range is caught, and the tick simply ends.
                _text = _line.Split(CType(",", Char))
                calculate_finish = Convert.ToInt16(_text(1))
                _line = reader.ReadLine()
                _text = _line.Split(CType(",", Char))
                total_line = Convert.ToInt16(_text(1))
                ' The bars only move forward. With 30 lines the value becomes 60, and a later read
                ' of 25 (50) leaves it at 60. A value above the bar's Maximum throws and is
                ' caught.
                If total_line * 2 > progressBar_ProtectionMobile_XPP50.Value Then
                    progressBar_ProtectionMobile_XPP50.Value = total_line * 2
                    progressBar_Coffre_XPP50.Value = total_line * 2
                End If
            End Using
            Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
#End Region
#Region "Coffre "
    'Si la case de la combo est validée, l'absorption forfaitaire (c4) activée
    Private Sub chk_Coffre_AbsorptionForfaitaire_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Coffre_AbsorptionForfaitaire.CheckedChanged
        ' The combo is enabled only while the box is checked; checking it also calls
        ' Select_Value_AbsorptionForfaitaire with the combo and the absorption text box.
        cbo_Coffre_AbsorptionForfaitaire.Enabled = chk_Coffre_AbsorptionForfaitaire.Checked
        If chk_Coffre_AbsorptionForfaitaire.CheckState = CheckState.Checked Then Select_Value_AbsorptionForfaitaire(cbo_Coffre_AbsorptionForfaitaire, txt_Coffre_AbsorptionCoffre)
    End Sub

    'Si la case de la textbox est validée, l'absorption energie (c8) activée
    Private Sub chk_Coffre_AbsorptionCoffre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Coffre_AbsorptionCoffre.CheckedChanged
        ' CBool maps Unchecked to False and both Checked and Indeterminate to True, but only
        ' Checked gets the white background and focus.
        txt_Coffre_AbsorptionCoffre.Enabled = CBool(chk_Coffre_AbsorptionCoffre.CheckState)
        If chk_Coffre_AbsorptionCoffre.CheckState = CheckState.Checked Then
            txt_Coffre_AbsorptionCoffre.BackColor = Color.White
            txt_Coffre_AbsorptionCoffre.Focus()
        Else
            ' The pale yellow background marks the field as inactive.
            txt_Coffre_AbsorptionCoffre.BackColor = Color.FromArgb(255, 255, 128)
        End If
    End Sub

#Region "Coefficient "
    'Same behavior with other coefficient -> Aer (params 34 , 61 , 192)
    Private Sub txt_Coffre_Coefficient_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Coffre_Coefficient.KeyDown
        ' KeyDown fires before the key changes the text, so Save_Local keeps the last accepted
        ' value for KeyUp to restore.
        Save_Local = txt_Coffre_Coefficient.Text
    End Sub

    Private Sub txt_Coffre_Coefficient_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Coffre_Coefficient.KeyUp
        Dim text As String = Me.txt_Coffre_Coefficient.Text
        Dim number_of_text As Integer = Len(text)
        'if user don't push the buton , save_local becomes ""
        Select Case number_of_text
            Case 0
                Exit Sub
            Case 1
                If text Like "[0-9]" Then
                Else
                    txt_Coffre_Coefficient.Text = Save_Local
                End If
            Case Else
                ' Longer text is normalised first. Dots become commas before IsNumeric, so "1.5"
                ' is tested as "1,5". Text that becomes empty after normalisation is kept without
                ' a message.
                txt_Coffre_Coefficient.Text = Récup_Enregistrement_Params.getNum(txt_Coffre_Coefficient.Text)
                If Not IsNumeric(Replace(Me.txt_Coffre_Coefficient.Text, ".", ",")) Then
                    If Not Me.txt_Coffre_Coefficient.Text = "" Then
                        MsgBox(TradText007, , TradText008)
                        txt_Coffre_Coefficient.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    Private Sub txt_Coffre_Coefficient_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Coffre_Coefficient.Leave
        ' Requires a value strictly above zero. On failure the helper has already shown the
        ' message, switched to the tab and focused the box.
        If Not Check_TextBoxValue_LessThanOrEqualToZero(CType(sender, TextBox), Tab_Coffre) Then Exit Sub
    End Sub
#End Region

#Region "Absorption de l'energie sur la paroi de coffre"
    'Same  behavior with 8-1 ; 8-2 ; 11 ; 45 ; Absorption energie sur la face intérieure de coffre
    Private Sub txt_Coffre_AbsorptionCoffre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Coffre_AbsorptionCoffre.KeyDown
        ' Same save-then-restore pattern as the coefficient box, sharing the same Save_Local
        ' field.
        Save_Local = txt_Coffre_AbsorptionCoffre.Text
    End Sub

    ''' <summary>
    ''' Same rules as the coefficient KeyUp: empty is kept, one character must be a digit, and
    ''' longer text must be numeric once normalised.
    ''' </summary>
    Private Sub txt_Coffre_AbsorptionCoffre_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Coffre_AbsorptionCoffre.KeyUp
        Dim text As String = Me.txt_Coffre_AbsorptionCoffre.Text
        Dim number_of_text As Integer = Len(text)
        Select Case number_of_text
            Case 0
                Exit Sub
            Case 1
                If text Like "[0-9]" Then
                Else
                    txt_Coffre_AbsorptionCoffre.Text = Save_Local
                End If
            Case Else
                txt_Coffre_AbsorptionCoffre.Text = Récup_Enregistrement_Params.getNum(txt_Coffre_AbsorptionCoffre.Text)
                If Not IsNumeric(Replace(Me.txt_Coffre_AbsorptionCoffre.Text, ".", ",")) Then
                    If Not Me.txt_Coffre_AbsorptionCoffre.Text = "" Then
                        MsgBox(TradText007, , TradText008)
                        txt_Coffre_AbsorptionCoffre.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    Private Sub txt_Coffre_AbsorptionCoffre_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Coffre_AbsorptionCoffre.Leave
        Dim ValueReturn As Double
        ' sender is passed into the ByRef TextBox parameter through an implicit conversion from
        ' Object.
        If Not ConvertToDouble(sender, ValueReturn, Tab_Coffre) Then Exit Sub
        ' Bounds are inclusive: 0 and 100 pass, while -1 and 100.5 fail.
        If ValueReturn < 0 Or ValueReturn > 100 Then
            Call MessageBox.Show(TradText_AbsorptionEnergyMustBeBetween0And100, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TabControlXPP50.SelectedTab = Tab_Coffre
            ' sender is Object, so Focus is called late-bound after the tab is reselected.
            sender.Focus()
            Exit Sub
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Checks in order and stops at the first failure: the coefficient must be above zero, then the
    ''' absorption must lie between 0 and 100. Each failure has already shown its message and
    ''' focused the field.
    ''' </summary>
    Private Function Check_TabCoffre() As Boolean
        Dim ValueReturn As Double
        If Not Check_TextBoxValue_LessThanOrEqualToZero(txt_Coffre_Coefficient, Tab_Coffre) Then Return False
        If Not ConvertToDouble(txt_Coffre_AbsorptionCoffre, ValueReturn, Tab_Coffre) Then Return False
        If ValueReturn < 0 Or ValueReturn > 100 Then
            Call MessageBox.Show(TradText_AbsorptionEnergyMustBeBetween0And100, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TabControlXPP50.SelectedTab = Tab_Coffre
            txt_Coffre_AbsorptionCoffre.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub btn_Coffre_Suite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Coffre_Suite.Click
        ' Generates the report only when the tab is valid, calling the report handler directly
        ' with its own button as sender.
        If Check_TabCoffre() Then btn_Resultats_GenererLeRapportPDF_Click(btn_Resultats_GenererLeRapportPDF, e)
    End Sub

#End Region
#Region "General"
    ''' <summary>
    ''' Accepts zero and rejects negatives, unlike the OrEqual variant. If an exception is shown,
    ''' the function ends without a Return and gives the Boolean default False.
    ''' </summary>
    Private Function Check_TextBoxValue_LessThanZero(ByVal textBox As TextBox, ByVal sendTab As DevComponents.DotNetBar.TabItem) As Boolean
        Try
            If Not ConvertToDouble(textBox, sendTab) Then Return False

            ' The text was already rewritten by ConvertToDouble; getNum runs on it again before
            ' Val reads it.
            textBox.Text = Récup_Enregistrement_Params.getNum(textBox.Text)

            Dim tempValue As Double = Val(textBox.Text)
            If tempValue < 0 Then
                Call MessageBox.Show(TradText_ValueCantBeSmallThanZero, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TabControlXPP50.SelectedTab = sendTab
                textBox.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            Call MessageBox.Show(ex.ToString, "XP P50-777", MessageBoxButtons.OK)
        End Try
    End Function

    ''' <summary>
    ''' Rejects zero as well: "0" fails and "0.1" passes. After an exception it also returns the
    ''' default False.
    ''' </summary>
    Private Function Check_TextBoxValue_LessThanOrEqualToZero(ByVal textBox As TextBox, ByVal sendTab As DevComponents.DotNetBar.TabItem) As Boolean
        Try
            If Not ConvertToDouble(textBox, sendTab) Then Return False

            textBox.Text = Récup_Enregistrement_Params.getNum(textBox.Text)

            Dim tempValue As Double = Val(textBox.Text)

            If tempValue <= 0 Then
                Call MessageBox.Show(TradText_ValueCantBeSmallOrEqualToZero, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TabControlXPP50.SelectedTab = sendTab
                textBox.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            Call MessageBox.Show(ex.ToString, "XP P50-777", MessageBoxButtons.OK)
        End Try
    End Function

    ' condition : the whole form which contain current object must be validated by function : Check_Form before call this function
    Private Function ConvertToDouble(ByRef textbox As System.Windows.Forms.TextBox, ByRef output As Double, ByVal senderTab As DevComponents.DotNetBar.TabItem) As Boolean
        Try
            textbox.Text = Récup_Enregistrement_Params.getNum(textbox.Text)
            output = Val(textbox.Text)
            Return True
        Catch ex As Exception
            TabControlXPP50.SelectedTab = senderTab
            textbox.Focus()
            Call MessageBox.Show(TradText_NumberFormatIncorrect, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Round-trips the value: normalise, read with Val, then render the Double through getNum. The
    ''' box ends up showing the number Val parsed, and any trailing non-numeric text is dropped.
    ''' </summary>
    Private Function ConvertToDouble(ByRef textbox As System.Windows.Forms.TextBox, ByVal senderTab As DevComponents.DotNetBar.TabItem) As Boolean
        Try
            textbox.Text = Récup_Enregistrement_Params.getNum(Val(Récup_Enregistrement_Params.getNum(textbox.Text)))
            Dim output As Double = Val(textbox.Text)
            Return True
        Catch ex As Exception
            TabControlXPP50.SelectedTab = senderTab
            textbox.Focus()
            Call MessageBox.Show(TradText_NumberFormatIncorrect, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
#End Region

End Class
