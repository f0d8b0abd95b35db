' Drives a cascading picker over a tab-separated file named by file_Name, then hands the chosen
' row's figures to frmXPP50. Picking in cboFabricant fills cboGamme, picking in cboGamme fills
' cboDesignation, and picking in cboDesignation fills the text boxes and CboStore05. Each step
' rereads the whole file from the start and keeps only rows whose field 18 is "0" or "1". The
' three handlers share the file number NumFic_util and depend on the combos above them already
' having a selection. The confirm button checks the required fields, stores the values in
' Récup_Enregistrement_Params and copies them into frmXPP50 before closing this form and
' frmChooseStore.
Partial Public Class frmSaisieDuStore_XPP50
    Inherits System.Windows.Forms.Form

    Private Sub cboFabricant_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFabricant.SelectedIndexChanged
        ' Emptied before the file check, so with no file the range list stays empty, while
        ' cboDesignation keeps its old items.
        cboGamme.Items.Clear()
        Dim aLine_Data As String
        Dim Trouve As Boolean
        Dim tab As Object
        If file_Name = "" Then Exit Sub
        ' FreeFile gives an unused file number, kept in the shared NumFic_util that the other
        ' handlers overwrite with their own.
        NumFic_util = FreeFile()
        FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        While Not EOF(NumFic_util)
            aLine_Data = LineInput(NumFic_util)
            tab = Split(aLine_Data, vbTab)
            ' Pads the split fields to indices 0 to 19, so a line with fewer columns can still be
            ' tested on field 18 without an index error; the padded entries hold Nothing.
            ReDim Preserve tab(19)
            If tab(0) = cboFabricant.SelectedItem.ToString Then
                Select Case CStr(tab(18))
                    Case "1", "0"    ' dans Base L3 (ou L2 ) ou L3 et L2
                        ' A range is added only when Trouver returns False, so a range found on
                        ' several rows of the same manufacturer is listed once.
                        Trouve = Trouver(cboGamme, tab(1))
                        If Not Trouve Then
                            cboGamme.Items.Add(tab(1))
                        End If
                End Select
            End If
        End While
        FileClose(NumFic_util)
    End Sub

    Private Sub cboGamme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGamme.SelectedIndexChanged
        cboDesignation.Items.Clear()
        Dim aLine_Data As String
        Dim Trouve As Boolean
        Dim tab As Object
        ' Any error in the scan jumps to Erreur, which closes the file and leaves silently with
        ' whatever designations were already added.
        On Error GoTo Erreur
        If file_Name = "" Then Exit Sub
        NumFic_util = FreeFile()
        FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        While Not EOF(NumFic_util)
            aLine_Data = LineInput(NumFic_util)
            tab = Split(aLine_Data, vbTab)
            ReDim Preserve tab(19)
            Select Case CStr(tab(18))
                Case "0", "1"                   ' dans Base L3 (ou L2 ) ou L3 et L2
                    ' Rows are read in file order, so designations appear in the order of their
                    ' first matching row.
                    If tab(0) = cboFabricant.SelectedItem.ToString Then
                        If tab(1) = cboGamme.SelectedItem.ToString Then
                            Trouve = Trouver(cboDesignation, tab(2))
                            If Not Trouve Then
                                cboDesignation.Items.Add(tab(2))
                            End If
                        End If
                    End If
            End Select
        End While
        FileClose(NumFic_util)
        Exit Sub
Erreur:
        FileClose(NumFic_util)
    End Sub

    Private Sub cboDesignation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDesignation.SelectedIndexChanged
        Dim aLine_Data As String
        Dim tab As Object
        Dim x As Integer
        On Error GoTo Erreur
        If file_Name = "" Then Exit Sub
        NumFic_util = FreeFile()
        FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        While Not EOF(NumFic_util)
            aLine_Data = LineInput(NumFic_util)
            tab = Split(aLine_Data, vbTab)
            ReDim Preserve tab(19)
            Select Case CStr(tab(18))
                Case "0", "1"                   ' dans Base L3 (ou L2 ) ou L3 et L2
                    If tab(0) = cboFabricant.SelectedItem.ToString Then
                        If tab(1) = cboGamme.SelectedItem.ToString Then
                            ' Only the first row matching all three selections is used; the
                            ' handler returns as soon as it is found.
                            If tab(2) = cboDesignation.SelectedItem.ToString Then
                                txtStore02.Text = tab(14).Trim
                                txtStore03.Text = tab(4).Trim
                                txtStore04.Text = tab(5).Trim
                                ' The remainder to 100 of the two values read before it, after
                                ' getNum and Val turn the texts into numbers: for example 30 and
                                ' 20 give 50. Val gives 0 for text with no leading number.
                                txtStore05.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore04.Text))
                                txtStore06.Text = tab(6).Trim
                                txtStore07.Text = tab(7).Trim
                                ' Same remainder rule, pairing txtStore03 with field 7 instead of
                                ' field 4: 30 and 25 give 45.
                                txtStore08.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore07.Text))
                                txtStore09.Text = tab(8).Trim
                                txtStore10.Text = tab(9).Trim
                                txtStore11.Text = tab(10).Trim
                                ' The second group starts from field 9 in txtStore10, paired first
                                ' with field 10 here, then with field 11 for txtStore14.
                                txtStore12.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore11.Text))
                                txtStore13.Text = tab(11).Trim
                                txtStore14.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore13.Text))
                                ' The position found in array_ColorVene is used directly as the
                                ' combo index, so CboStore05 must list its items in the same
                                ' order; with no match the selection is left unchanged.
                                For x = 0 To array_ColorVene.Length - 1
                                    If array_ColorVene(x) = tab(17).Trim Then
                                        CboStore05.SelectedIndex = x
                                        Exit For
                                    End If
                                Next
                                ' Closed here because Exit Sub skips the close after the loop.
                                FileClose(NumFic_util)
                                Exit Sub
                            End If
                        End If
                    End If
            End Select
        End While
        FileClose(NumFic_util)
        Exit Sub
Erreur:
        FileClose(NumFic_util)
    End Sub

    Private Sub cmdSaisieDuStore01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore01.Click
        ' The computed boxes txtStore05, 08, 12 and 14 are not part of this check.
        If cboFabricant.Text = "" Or cboGamme.Text = "" Or cboDesignation.Text = "" Or _
            CboStore05.Text = "" Or txtStore02.Text = "" Or _
            txtStore03.Text = "" Or txtStore04.Text = "" Or txtStore06.Text = "" Or _
            txtStore07.Text = "" Or txtStore09.Text = "" Or txtStore10.Text = "" Or _
            txtStore11.Text = "" Or txtStore13.Text = "" Then
            ' Any empty required field shows the TradText428 message and leaves the form open with
            ' nothing stored.
            MsgBox(Declarations.TradText428, , "XP P50-777")
            Exit Sub
        Else
            Récup_Enregistrement_Params.SV_fab = cboFabricant.Text
            Récup_Enregistrement_Params.SV_gamme = cboGamme.Text
            Récup_Enregistrement_Params.SV_designation = cboDesignation.Text
            ' Numeric boxes go through getNum and then Val, so numbers rather than the raw texts
            ' are stored.
            Récup_Enregistrement_Params.SV_Ouv = Val(Récup_Enregistrement_Params.getNum(txtStore02.Text))
            Récup_Enregistrement_Params.SV_Teinte = CboStore05.Text
            ' SV_Poids, SV_Epaisseur, SV_RAF and SV_Certif have no inputs on this form and are set
            ' to the text "0".
            Récup_Enregistrement_Params.SV_Poids = "0"
            Récup_Enregistrement_Params.SV_Epaisseur = "0"
            Récup_Enregistrement_Params.SV_RAF = "0"
            Récup_Enregistrement_Params.SV_Certif = "0"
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
            ' The stored values are then copied to frmXPP50: the texts into its boxes and combo,
            ' the seven values of the first group into row 0 of T_grdCarEnerg_Store and the five
            ' of the second group into row 0 of T_grdCarLum_Store, so those grids must already
            ' have a row 0.
            frmXPP50.cboStore03.Text = Récup_Enregistrement_Params.SV_fab
            frmXPP50.txtStore10.Text = Récup_Enregistrement_Params.SV_gamme
            frmXPP50.txtStore04.Text = Récup_Enregistrement_Params.SV_designation
            frmXPP50.txtStore05.Text = Récup_Enregistrement_Params.SV_Ouv
            frmXPP50.cbo_ProtectionMobile_TeinteDesLames.Text = Récup_Enregistrement_Params.SV_Teinte
            frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(0).Value = Récup_Enregistrement_Params.SV_TrE
            frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(1).Value = Récup_Enregistrement_Params.SV_ReE_1
            frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(2).Value = Récup_Enregistrement_Params.SV_AbE_1
            frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(3).Value = Récup_Enregistrement_Params.SV_EmnE_1
            frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(4).Value = Récup_Enregistrement_Params.SV_ReE_2
            frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(5).Value = Récup_Enregistrement_Params.SV_AbE_2
            frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(6).Value = Récup_Enregistrement_Params.SV_EmnE_2
            frmXPP50.T_grdCarLum_Store.Rows(0).Cells(0).Value = Récup_Enregistrement_Params.SV_TrL
            frmXPP50.T_grdCarLum_Store.Rows(0).Cells(1).Value = Récup_Enregistrement_Params.SV_ReL_1
            frmXPP50.T_grdCarLum_Store.Rows(0).Cells(2).Value = Récup_Enregistrement_Params.SV_AbL_1
            frmXPP50.T_grdCarLum_Store.Rows(0).Cells(3).Value = Récup_Enregistrement_Params.SV_ReL_2
            frmXPP50.T_grdCarLum_Store.Rows(0).Cells(4).Value = Récup_Enregistrement_Params.SV_AbL_2
            ' Closes this form and then frmChooseStore, so a completed entry dismisses both.
            Me.Close()
            frmChooseStore.Close()
        End If
    End Sub

    Private Sub cmdSaisieDuStore03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore03.Click
        ' Closes without storing anything in Récup_Enregistrement_Params or frmXPP50.
        Me.Close()
    End Sub
End Class
