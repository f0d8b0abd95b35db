Partial Friend Class frmSaisieDuStoreToile
    Inherits System.Windows.Forms.Form

    ' Load, OK, Cancel and key handlers, as in frmSaisieDuStoreToile_XPP50 (.4/.5), with OK writing to FrmPrincipale.

    Private Sub frmSaisieDuStoreToile_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Fills array_ColorVene with twenty HTML color strings at indexes 0 to 19, one per entry,
        ' each time the form loads.
        array_ColorVene(0) = "#FFFFFF"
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

        '*** Ajout des références disponibles
        Dim RechercheName As String = Dir(PATHTEMP & "\Base Utilisateur\Stores\" & "Toile" & "\*.vdd", FileAttribute.Normal)
        ' Dir returns the first matching file name without its folder, or an empty string when the
        ' folder holds no .vdd file. Removing ".vdd" leaves the bare name that the save code later
        ' joins back onto the folder with the extension.
        RechercheName = Replace(RechercheName, ".vdd", "")
        ' Clearing first means loading the form again does not duplicate the list.
        cboFilename.Items.Clear()
        If RechercheName <> "" Then cboFilename.Items.Add(RechercheName)
        ' Each later call to Dir without arguments returns the next match of the same pattern, and
        ' the empty string that ends the loop is never added.
        Do While RechercheName <> ""
            RechercheName = Dir()
            RechercheName = Replace(RechercheName, ".vdd", "")
            If RechercheName <> "" Then cboFilename.Items.Add(RechercheName)
        Loop

        '*** Ajout des couleurs et des certifications
        CboStore05.Items.Clear()
        ComboCertif.Items.Clear()
        ' Adds entries 0 to UBound(CarEner_sto) minus one. For an upper bound of 5, items 0 to 4
        ' are added.
        For x = 0 To UBound(CarEner_sto) - 1
            CboStore05.Items.Add(CarEner_sto(x))
        Next x
        ' These two entries are added in this order, so SelectedIndex 0 or 1 is what ST_Certif and
        ' the saved text line record.
        ComboCertif.Items.Add(TradText358)
        ComboCertif.Items.Add(TradText359)

        ' Only the translation call below is covered. An error there is shown as number and
        ' description instead of stopping the load.
        On Error GoTo LoadForm_error
        ' Translation runs for these four language values only. Any other value leaves the texts
        ' set in the designer.
        If Langage = "Français" Or Langage = "Anglais" Or Langage = "Allemand" Or Langage = "Espagnol" Then
            Call LoadTanslation(Me, culture)
        End If
        ' Exit Sub keeps the normal path from running into the error message.
        Exit Sub
LoadForm_error:
        MsgBox(Err.Number & " - " & Err.Description)
    End Sub

    Private Sub cmdSaisieDuStore01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore01.Click
        ' Same required fields as checkInputData but without its spectral row count, so OK can
        ' accept a form that the save button would refuse with result 3.
        If cboFabricant.Text = "" Or cboGamme.Text = "" Or cboDesignation.Text = "" _
        Or CboStore05.Text = "" Or Text1_01.Text = "" _
        Or Text1_02.Text = "" Or txtStore02.Text = "" Or Text1_03.Text = "" Or ComboCertif.Text = "" _
        Or txtStore03.Text = "" Or txtStore04.Text = "" Or txtStore06.Text = "" Or txtStore07.Text = "" _
        Or txtStore09.Text = "" Or txtStore10.Text = "" Or txtStore11.Text = "" _
        Or txtStore13.Text = "" Then
            MsgBox(TradText428)
            Exit Sub
        End If
        ST_fab = cboFabricant.Text
        ST_gamme = cboGamme.Text
        ST_designation = cboDesignation.Text
        ' Val reads up to the first character it cannot use and gives 0 for empty text, so getNum
        ' runs first to strip the input.
        ST_Ouv = Val(getNum(txtStore02.Text))
        ST_Teinte = CboStore05.Text
        ST_Poids = Val(getNum(Text1_02.Text))
        ST_Epaisseur = Val(getNum(Text1_01.Text))
        ST_RAF = Val(getNum(Text1_03.Text))
        ST_Certif = ComboCertif.SelectedIndex

        ' Carac Ener
        ST_TrE = Val(getNum(txtStore03.Text))
        ST_ReE_1 = Val(getNum(txtStore04.Text))
        ' txtStore05, 08, 12 and 14 are not required above, so an empty one reaches the main form
        ' as 0.
        ST_AbE_1 = Val(getNum(txtStore05.Text))
        ST_EmnE_1 = Val(getNum(txtStore06.Text))
        ST_ReE_2 = Val(getNum(txtStore07.Text))
        ST_AbE_2 = Val(getNum(txtStore08.Text))
        ST_EmnE_2 = Val(getNum(txtStore09.Text))

        ' Carac lum
        ST_TrL = Val(getNum(txtStore10.Text))
        ST_ReL_1 = Val(getNum(txtStore11.Text))
        ST_AbL_1 = Val(getNum(txtStore12.Text))
        ST_ReL_2 = Val(getNum(txtStore13.Text))
        ST_AbL_2 = Val(getNum(txtStore14.Text))

        ' Row 0 of both main-form grids must already exist, or the Rows(0) lookups below throw.
        FrmPrincipale.cboStore03.Text = ST_fab
        FrmPrincipale.txtStore10.Text = ST_gamme
        FrmPrincipale.txtStore04.Text = ST_designation
        FrmPrincipale.txtStore05.Text = ST_Ouv
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(0).Value = ST_TrE
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(1).Value = ST_ReE_1
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(2).Value = ST_AbE_1
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(3).Value = ST_EmnE_1
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(4).Value = ST_ReE_2
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(5).Value = ST_AbE_2
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(6).Value = ST_EmnE_2

        FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(0).Value = ST_TrL
        FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(1).Value = ST_ReL_1
        FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(2).Value = ST_AbL_1
        FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(3).Value = ST_ReL_2
        FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(4).Value = ST_AbL_2

        ' SV_hexColor ("#RRGGBB") was set by cboStore05, which the check above requires.
        Store_color = ColorTranslator.FromHtml(SV_hexColor)
        ' Clearing SV_hexColor means the next window opens with no color until cboStore05 sets one
        ' again.
        SV_hexColor = ""
        FrmPrincipale.Refresh()

        ' This form and frmChooseStore are both closed once the values are copied.
        Me.Close()
        frmChooseStore.Close()
    End Sub

    Private Sub cmdSaisieDuStore03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore03.Click
        ' Cancel leaves FrmPrincipale and every ST_ field unchanged.
        Me.Close()
    End Sub

    ' KeyDown fires before the key changes the text, so Save_Local keeps the last accepted value.
    Private Sub txtStore_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore02.KeyDown, txtStore03.KeyDown, txtStore04.KeyDown, txtStore05.KeyDown, txtStore06.KeyDown, txtStore07.KeyDown, txtStore08.KeyDown, txtStore09.KeyDown, txtStore10.KeyDown, txtStore11.KeyDown, txtStore12.KeyDown, txtStore13.KeyDown, txtStore14.KeyDown
        ' Save_Local is shared by all thirteen boxes and holds the text of whichever box received
        ' the last key.
        Save_Local = CType(eventSender, TextBox).Text
    End Sub

    ' Same rule as txtStore06_KeyUp: a single character must be a digit, longer text must be numeric.
    Private Sub txtStore02_04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStore02.KeyUp, txtStore03.KeyUp, txtStore04.KeyUp
        Dim txt As TextBox = CType(eventSender, TextBox)
        Select Case Len(txt.Text)
            Case 0
            Case 1
                ' Like "[0-9]" accepts exactly one digit. A lone minus sign or letter puts back
                ' Save_Local.
                If txt.Text Like "[0-9]" = False Then
                    txt.Text = Save_Local
                End If
            Case Else
                ' getNum strips the text first. Points are then swapped for commas so "12.5"
                ' passes IsNumeric under a comma-decimal culture.
                txt.Text = getNum(txt.Text)
                If IsNumeric(Replace(txt.Text, ".", ",")) = False Then
                    ' If getNum leaves nothing, no message is shown and the box stays empty.
                    If txt.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txt.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

End Class
