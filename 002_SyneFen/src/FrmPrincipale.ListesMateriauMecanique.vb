' Handles selection changes on the main form's material and mechanical combo boxes. The two
' material handlers unlock or lock three obstacle boxes and look up the chosen material in a
' tab-separated file picked by Langage. They fill the boxes from the matching row, store a drawing
' colour and redraw the obstacle view. The mechanical handlers recompute the Ks box, Versant and
' pressure cells in T_grdMecanique01 and T_grdMecanique05 from the shared Pn_normale, Pn_extreme,
' Pn_accidentelle and Inclinaison_projet values. Two of them then re-run the chkMecanique02–04
' handlers, in that order, for each box that is checked.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Form-level counter that serves as the loop variable of the cboMecanique04 handler, so its
    ''' value (5 once that loop completes) survives between calls.
    ''' </summary>
    Dim i As Short

#Region "  Volet  procedure  cboMateriau03_SelectedIndexChanged - Evènement déclenché"

    ''' <summary>
    ''' Index 0 makes the three obstacle03 boxes editable. The selected material's row from the
    ''' language file then fills them. Its colour index goes to Poteau_Color before the redraw.
    ''' </summary>
    Private Sub CboMateriau03_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboMateriau03.SelectedIndexChanged
        '---TESTS---------------------------------------------------------------------------------
        Dim tab()
        '----------------------------------------------------------------------------------------
        Dim Chemin As String
        Dim strValeur
        Dim elem
        Dim Cmpteur
        ' OLE colours are &HBBGGRR, so &HC0FFFF is a pale yellow background for editable boxes and
        ' &HC0FFC0 a pale green one for locked boxes. Any index other than 0, including -1 when
        ' nothing is selected, takes the locked branch.
        Select Case Val((CboMateriau03.SelectedIndex))
            Case 0  'mur 
                txtTe_obstacle03.Enabled = True
                txtRe_obstacle03.Enabled = True
                txtEm_obstacle03.Enabled = True
                txtTe_obstacle03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
                txtRe_obstacle03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
                txtEm_obstacle03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            Case Else
                txtTe_obstacle03.Enabled = False
                txtRe_obstacle03.Enabled = False
                txtEm_obstacle03.Enabled = False
                txtTe_obstacle03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                txtRe_obstacle03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                txtEm_obstacle03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
        End Select
        ''---Remplissage des champs Rw et Em -----------------------------------------------------
        Cmpteur = 0
        ' FreeFile returns a file number not in use, which FileOpen, LineInput, EOF and FileClose
        ' below all share.
        Dim FichierDescript As Short = FreeFile()
        Chemin = ""
        ' Each of the four language names maps to its own file under Langages\<Langage>. For any
        ' other value Chemin stays empty and is passed to FileOpen unchanged.
        If Langage = "Français" Then
            Chemin = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat.txt"
        ElseIf Langage = "Anglais" Then
            Chemin = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_EN.txt"
        ElseIf Langage = "Allemand" Then
            Chemin = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_DE.txt"
        ElseIf Langage = "Espagnol" Then
            Chemin = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_ES.txt"
        End If
        FileOpen(FichierDescript, Chemin, OpenMode.Input)
        ' Cmpteur is 1 here, so tab gets slots 0 and 1. Every line read replaces tab(1), and no
        ' earlier line is kept.
        Cmpteur = Cmpteur + 1
        ReDim Preserve tab(Cmpteur)
        ' Each line of the file is checked, so when several rows carry the selected name, the last
        ' one read sets the boxes.
        Do While Not EOF(FichierDescript)
            elem = LineInput(FichierDescript)
            ' Field 0 is the material name matched against the combo text, and fields 1 to 3 are
            ' numbers. Because VB's And evaluates every operand, a matching line needs at least
            ' four tab-separated fields.
            tab(Cmpteur) = Split(elem, vbTab)
            For strValeur = 0 To UBound(tab)
                If CboMateriau03.Text = tab(Cmpteur)(0) Then
                    ' A row of "0", "0", "0" means no values for that material, so the boxes are
                    ' emptied rather than showing zeros.
                    If tab(Cmpteur)(1) = "0" And tab(Cmpteur)(2) = "0" And tab(Cmpteur)(3) = "0" Then
                        txtTe_obstacle03.Text = ""
                        txtRe_obstacle03.Text = ""
                        txtEm_obstacle03.Text = ""
                    Else
                        ' The string fields are converted to numbers by late binding. For example,
                        ' fields "35" and "12" give 100 - 35 - 12 = 53.
                        txtTe_obstacle03.Text = 100 - tab(Cmpteur)(1) - tab(Cmpteur)(2) '= Lc - ep - Rw
                        txtRe_obstacle03.Text = tab(Cmpteur)(1) 'Rw = bruit aérien (dB)
                        txtEm_obstacle03.Text = tab(Cmpteur)(3) 'Em = masse des parois (kg/m²)
                    End If
                End If
            Next
        Loop
        ' Releases the file number, so the next handler call can obtain one again.
        FileClose(FichierDescript)
        ' The colour is chosen by the combo's index, not its text, so the combo's item order must
        ' follow SelectionColor_Store's order.
        Poteau_Color = Graphic.SelectionColor_Store(CboMateriau03.SelectedIndex)
        Draw_frmCompositionVitrage_Obstacle()
    End Sub
#End Region

#Region "  Volet  procedure  CboMateriau04_SelectedIndexChanged - Evènement déclenché"

    ''' <summary>
    ''' Same flow as the CboMateriau03 handler, but for the obstacle04 boxes and Cloison_Color.
    ''' </summary>
    Private Sub CboMateriau04_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboMateriau04.SelectedIndexChanged
        '---TESTS---------------------------------------------------------------------------------
        Dim tab()
        '----------------------------------------------------------------------------------------
        Dim Chemin As String
        Dim strValeur
        Dim elem
        Dim Cmpteur
        Select Case Val((CboMateriau04.SelectedIndex))
            Case 0  'mur
                txtTe_obstacle04.Enabled = True
                txtRe_obstacle04.Enabled = True
                txtEm_obstacle04.Enabled = True
                txtTe_obstacle04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
                txtRe_obstacle04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
                txtEm_obstacle04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            Case Else
                txtTe_obstacle04.Enabled = False
                txtRe_obstacle04.Enabled = False
                txtEm_obstacle04.Enabled = False
                txtTe_obstacle04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                txtRe_obstacle04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                txtEm_obstacle04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
        End Select
        ''---Remplissage des champs Rw et Em -----------------------------------------------------
        Cmpteur = 0
        Dim FichierDescript As Short = FreeFile()
        Chemin = ""
        If Langage = "Français" Then
            Chemin = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat.txt"
        ElseIf Langage = "Anglais" Then
            Chemin = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_EN.txt"
        ElseIf Langage = "Allemand" Then
            Chemin = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_DE.txt"
        ElseIf Langage = "Espagnol" Then
            Chemin = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_ES.txt"
        End If
        FileOpen(FichierDescript, Chemin, OpenMode.Input)
        Cmpteur = Cmpteur + 1
        ReDim Preserve tab(Cmpteur)
        Do While Not EOF(FichierDescript)
            elem = LineInput(FichierDescript)
            tab(Cmpteur) = Split(elem, vbTab)
            For strValeur = 0 To UBound(tab)
                If CboMateriau04.Text = tab(Cmpteur)(0) Then
                    If tab(Cmpteur)(1) = "0" And tab(Cmpteur)(2) = "0" And tab(Cmpteur)(3) = "0" Then
                        txtTe_obstacle04.Text = ""
                        txtRe_obstacle04.Text = ""
                        txtEm_obstacle04.Text = ""
                    Else
                        txtTe_obstacle04.Text = 100 - tab(Cmpteur)(1) - tab(Cmpteur)(2) '= Lc - ep - Rw
                        txtRe_obstacle04.Text = tab(Cmpteur)(1) 'Rw = bruit aérien (dB)
                        txtEm_obstacle04.Text = tab(Cmpteur)(3) 'Em = masse des parois (kg/m²)
                    End If
                End If
            Next
        Loop
        FileClose(FichierDescript)
        ' Stores the colour for this combo's obstacle before the shared redraw.
        Cloison_Color = Graphic.SelectionColor_Store(CboMateriau04.SelectedIndex)
        Draw_frmCompositionVitrage_Obstacle()
    End Sub
#End Region

#Region "  Volet procedure cboMecanique00_SelectedIndexChanged - Evènement déclenché "

    ''' <summary>
    ''' Indices 0 to 2 lock txtMecanique00 and show getNum(Calcul_Ks). Index 3 unlocks it, restores
    ''' Ks_site_expo or defaults to "1", and gives it focus. Afterwards the checked result handlers
    ''' are re-run so they use the new Ks.
    ''' </summary>
    Private Sub cboMecanique00_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboMecanique00.SelectedIndexChanged
        Dim j As Short
        Select Case cboMecanique00.SelectedIndex
            Case 0 '"Zone 10 m rase campagne"
                '----Annulation du KS dans le cas de vent contre personne
                If txtLocalisation03.Text = "5" Then
                    MsgBox(TradText097, , textVersion)
                    Exit Sub
                Else
                    txtMecanique00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                    txtMecanique00.Enabled = False
                    txtMecanique00.Text = getNum(Calcul_Ks)
                End If
            Case 1 '"Zone 10 m campagne"
                txtMecanique00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                txtMecanique00.Enabled = False
                txtMecanique00.Text = getNum(Calcul_Ks)
            Case 2 '"Zone 10 m suburbaine ou industrielle"
                txtMecanique00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                txtMecanique00.Enabled = False
                txtMecanique00.Text = getNum(Calcul_Ks)
            Case 3 '"Autre"
                txtMecanique00.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                txtMecanique00.Enabled = True
                If Ks_site_expo = "" Then
                    txtMecanique00.Text = "1"
                    txtMecanique00.Focus()
                Else
                    txtMecanique00.Text = Ks_site_expo
                    txtMecanique00.Focus()
                End If
        End Select

        ' The loop with Select amounts to calling the handlers for chkMecanique02, 03 and 04 in
        ' that order, each only when its box is checked.
        For j = 2 To 4 Step 1
            Select Case j
                Case 2  'Devis vitrage
                    If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then
                        ' The handler is called directly with the checkbox as sender, which
                        ' recomputes its output without changing the check state.
                        chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
                    End If
                Case 3  'Aspect du vitrage
                    If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
                    End If
                Case 4  'Etanchéité à l'eau - Inclinaison du vitrage Vers exterieur ou Vers intérieur
                    If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
                    End If
            End Select
        Next j

    End Sub
#End Region

#Region "  Volet  procedure  cboMecanique01_SelectedIndexChanged - Evènement déclenché"

    ''' <summary>
    ''' Scales the three client pressures into row 3 of T_grdMecanique01 by the coefficient written
    ''' in cell 0. Index 0 uses 2.5 and index 1 uses 2. For example, Pn_normale 800 becomes 2000
    ''' before formatting.
    ''' </summary>
    Private Sub cboMecanique01_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboMecanique01.SelectedIndexChanged

        Dim j As Short = 1
        Dim Pn_extreme_Client As Double
        Dim Pn_normale_Client As Double
        Dim Pn_accidentelle_Client As Double

        ' For any other index the three locals keep their default 0. Cell 0 is left as it was, but
        ' cells 1 to 3 are still overwritten with the formatted zeros.
        If cboMecanique01.SelectedIndex = 0 Then
            Pn_normale_Client = Pn_normale * 2.5
            Pn_extreme_Client = Pn_extreme * 2.5
            Pn_accidentelle_Client = Pn_accidentelle * 2.5
            T_grdMecanique01.Rows(3).Cells(0).Value = "2.5" 'Coefficient nu
        ElseIf cboMecanique01.SelectedIndex = 1 Then
            Pn_normale_Client = Pn_normale * 2
            Pn_extreme_Client = Pn_extreme * 2
            Pn_accidentelle_Client = Pn_accidentelle * 2
            T_grdMecanique01.Rows(3).Cells(0).Value = "2.0" 'Coefficient nu
        End If
        T_grdMecanique01.Rows(3).Cells(1).Value = Format(Pn_normale_Client, "# ##0")
        T_grdMecanique01.Rows(3).Cells(2).Value = Format(Pn_extreme_Client, "# ##0")
        T_grdMecanique01.Rows(3).Cells(3).Value = Format(Pn_accidentelle_Client, "# ##0")
    End Sub
#End Region

#Region "  Volet  procedure  cboMecaniqu03_SelectedIndexChanged - Evènement déclenché"

    ''' <summary>
    ''' RowCount is forced to 3 on every call so that Rows(2) below always exists.
    ''' </summary>
    Private Sub cboMecaniqu03_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboMecanique03.SelectedIndexChanged

        Dim j As Short = 3
        T_grdMecanique05.RowCount = 3
        ' With chkMecanique16 unchecked, only row 0 cell 2 is cleared and the coefficient cell is
        ' left unchanged.
        If chkMecanique16.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            T_grdMecanique05.Rows(0).Cells(2).Value = ""
        Else
            Select Case cboMecanique03.SelectedIndex
                Case 0
                    T_grdMecanique05.Rows(2).Cells(0).Value = "1.6"
                Case 1
                    T_grdMecanique05.Rows(2).Cells(0).Value = "2.2"
                Case 2
                    ' Index 2 clears the coefficient and opens frmSaisie_Valeurs_generiq. Tag and
                    ' Text are set before ShowForm so the form already has them when it is shown.
                    T_grdMecanique05.Rows(2).Cells(0).Value = "" '//IV_2_GL.xls
                    frmSaisie_Valeurs_generiq.Tag = TradText098
                    frmSaisie_Valeurs_generiq.Text = TradText099
                    ShowForm(frmSaisie_Valeurs_generiq, 1, Nothing)
                Case Else

            End Select
        End If

    End Sub
#End Region

#Region "  Volet  procedure  cboMecanique04_SelectedIndexChanged - Evènement déclenché"

    ''' <summary>
    ''' Sets Versant from the project inclination, then re-runs the checked chkMecanique02–04
    ''' handlers so they use the new value.
    ''' </summary>
    Private Sub cboMecanique04_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboMecanique04.SelectedIndexChanged
        Dim j As Short
        j = 4
        ' At 60 degrees or less, index 0 gives 1 and index 1 gives 2, while any other index leaves
        ' Versant as it was. Above 60, Versant is 0 whatever the selection, so 45 with index 1
        ' gives 2 and 75 gives 0.
        If Inclinaison_projet <= 60 Then
            If cboMecanique04.SelectedIndex = 0 Then
                Versant = 1
            ElseIf cboMecanique04.SelectedIndex = 1 Then
                Versant = 2
            End If
        ElseIf Inclinaison_projet > 60 Then
            Versant = 0
        End If
        'Appel des procedures
        For i = 2 To 4 Step 1
            Select Case i
                Case 2
                    If chkMecanique02.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
                    End If
                Case 3
                    If chkMecanique03.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
                    End If
                Case 4
                    If chkMecanique04.CheckState = System.Windows.Forms.CheckState.Checked Then
                        chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
                    End If
            End Select
        Next i

    End Sub
#End Region

#Region "  Volet  procedure  cboMecanique05_SelectedIndexChanged - Evènement déclenché"

    ''' <summary>
    ''' Fills row 0 of T_grdMecanique01, whose coefficient is always "1.0".
    ''' </summary>
    Private Sub cboMecanique05_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboMecanique05.SelectedIndexChanged
        Dim j As Short = 5
        Dim Pn_accidentelle_Client As Double
        Dim Pn_extreme_Client As Double
        Dim Pn_normale_Client As Double
        ' Only index 0 with an inclination above 25 scales the normal and extreme pressures, by
        ' 1.5 - 0.02 × inclination. For example, 40 degrees gives 0.7, so 1000 becomes 700. At
        ' exactly 25 the factor would be 1.0, so both branches agree at the threshold.
        If (Inclinaison_projet > 25) And (cboMecanique05.SelectedIndex = 0) Then
            Pn_normale_Client = Pn_normale * (1.5 - 0.02 * Inclinaison_projet)
            Pn_extreme_Client = Pn_extreme * (1.5 - 0.02 * Inclinaison_projet)
            ' The accidental pressure is never scaled by inclination, whichever branch runs.
            Pn_accidentelle_Client = Pn_accidentelle
        Else
            Pn_normale_Client = Pn_normale
            Pn_extreme_Client = Pn_extreme
            Pn_accidentelle_Client = Pn_accidentelle
        End If

        T_grdMecanique01.Rows(0).Cells(0).Value = "1.0" 'Coefficient nu
        T_grdMecanique01.Rows(0).Cells(1).Value = Format(Pn_normale_Client, "# ##0")
        T_grdMecanique01.Rows(0).Cells(2).Value = Format(Pn_extreme_Client, "# ##0")
        T_grdMecanique01.Rows(0).Cells(3).Value = Format(Pn_accidentelle_Client, "# ##0")

    End Sub
#End Region

End Class
