' Keeps a store's three sub-dimensions (txtStore01 to txtStore03) within its overall size in
' txtStore00, and makes sure a fixed set of work files exists under the Temp folder of PATHTEMP.
' Every validator reads its text through getNum and Val, writes an oversized sub-value back as the
' overall size, and reports the clamp through the shared label lblStore26. Because all four
' handlers set that label, the field validated last decides whether the warning is visible. The
' obstacle fields are refiltered through getNum on every key release and flagged with a message
' box while their content is not numeric.
Option Strict Off
Option Explicit On

Imports DevComponents.DotNetBar

Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub txtStore00_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtStore00.Validating
        Dim sTraduction As String
        sTraduction = TradText221

        ' The sub-fields and their labels are enabled on every validation, even when the overall
        ' size is then rejected below.
        txtStore01.Enabled = True
        txtStore02.Enabled = True
        txtStore03.Enabled = True

        lblStore04.Enabled = True
        lblStore05.Enabled = True
        lblStore06.Enabled = True

        ' Zero, blank or non-numeric overall sizes stop here with the warning label left as it
        ' was. IsNumeric tests the raw text while Val reads the getNum result, and Or evaluates
        ' both sides.
        If Val(Récup_Enregistrement_Params.getNum(txtStore00.Text)) = 0 Or Not IsNumeric(txtStore00.Text) Then
            GoTo EventExitSub
        End If
        ' The warning is shown if any one sub-value exceeds the overall size. For example, with an
        ' overall size of 1200 and txtStore02 at 1500, 1200 < 1500 raises the warning, and the
        ' step below rewrites txtStore02 as 1200.
        If (Val(Récup_Enregistrement_Params.getNum(txtStore00.Text))) < (Val(Récup_Enregistrement_Params.getNum(txtStore01.Text))) Or (Val(Récup_Enregistrement_Params.getNum(txtStore00.Text))) < (Val(Récup_Enregistrement_Params.getNum(txtStore02.Text))) Or (Val(Récup_Enregistrement_Params.getNum(txtStore00.Text))) < (Val(Récup_Enregistrement_Params.getNum(txtStore03.Text))) Then
            lblStore26.Visible = True
            lblStore26.Text = sTraduction
        Else
            lblStore26.Visible = False
            lblStore26.Text = ""
        End If
        ' Each sub-field is clamped on its own, and the value written back is the getNum-filtered
        ' text of the overall size rather than the number Val returns.
        If (Val(Récup_Enregistrement_Params.getNum(txtStore00.Text))) < (Val(Récup_Enregistrement_Params.getNum(txtStore01.Text))) Then
            txtStore01.Text = Récup_Enregistrement_Params.getNum(txtStore00.Text)
        End If
        If (Val(Récup_Enregistrement_Params.getNum(txtStore00.Text))) < (Val(Récup_Enregistrement_Params.getNum(txtStore02.Text))) Then
            txtStore02.Text = Récup_Enregistrement_Params.getNum(txtStore00.Text)
        End If
        If (Val(Récup_Enregistrement_Params.getNum(txtStore00.Text))) < (Val(Récup_Enregistrement_Params.getNum(txtStore03.Text))) Then
            txtStore03.Text = Récup_Enregistrement_Params.getNum(txtStore00.Text)
        End If
EventExitSub:
    End Sub


    ''' <summary>
    ''' Checks only this sub-dimension against the overall size, once one is entered. An oversized
    ''' value is replaced by the overall size and the warning is shown. Otherwise the warning is hidden.
    ''' </summary>
    Private Sub txtStore01_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtStore01.Validating
        Dim sTraduction As String
        sTraduction = TradText221
        If Val(Récup_Enregistrement_Params.getNum(txtStore00.Text)) > 0 AndAlso (Val(Récup_Enregistrement_Params.getNum(txtStore00.Text))) < (Val(Récup_Enregistrement_Params.getNum(txtStore01.Text))) Then
            txtStore01.Text = Récup_Enregistrement_Params.getNum(txtStore00.Text)
            lblStore26.Visible = True
            lblStore26.Text = sTraduction
            GoTo EventExitSub
        End If
        ' Reached when no overall size is set or this field fits, so this clears a warning that
        ' another field's check may have raised.
        lblStore26.Visible = False
        lblStore26.Text = ""
EventExitSub:
    End Sub

    ''' <summary>
    ''' Same rule as txtStore01_Validating, applied to the second sub-dimension. With an overall
    ''' size of 800, an entry of 950 becomes 800 and shows the warning, while 700 hides it.
    ''' </summary>
    Private Sub txtStore02_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtStore02.Validating
        Dim sTraduction As String
        sTraduction = TradText221
        If Val(Récup_Enregistrement_Params.getNum(txtStore00.Text)) > 0 AndAlso (Val(Récup_Enregistrement_Params.getNum(txtStore00.Text))) < (Val(Récup_Enregistrement_Params.getNum(txtStore02.Text))) Then
            txtStore02.Text = Récup_Enregistrement_Params.getNum(txtStore00.Text)
            lblStore26.Visible = True
            lblStore26.Text = sTraduction
            GoTo EventExitSub
        End If
        lblStore26.Visible = False
        lblStore26.Text = ""
EventExitSub:
    End Sub

    ''' <summary>
    ''' Same rule as txtStore01_Validating, applied to the third sub-dimension.
    ''' </summary>
    Private Sub txtStore03_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtStore03.Validating
        Dim sTraduction As String
        sTraduction = TradText221
        If Val(Récup_Enregistrement_Params.getNum(txtStore00.Text)) > 0 AndAlso (Val(Récup_Enregistrement_Params.getNum(txtStore00.Text))) < (Val(Récup_Enregistrement_Params.getNum(txtStore03.Text))) Then
            txtStore03.Text = Récup_Enregistrement_Params.getNum(txtStore00.Text)
            lblStore26.Visible = True
            lblStore26.Text = sTraduction
            GoTo EventExitSub
        End If
        lblStore26.Visible = False
        lblStore26.Text = ""
EventExitSub:
    End Sub

    Private Sub txtTe_obstacle00_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTe_obstacle00.KeyUp
        ' The text is filtered through getNum on every key release, so characters it rejects
        ' disappear as they are typed.
        txtTe_obstacle00.Text = Récup_Enregistrement_Params.getNum(txtTe_obstacle00.Text)
        ' Assigning Text moves the caret, so it is put back at the end to let typing continue.
        txtTe_obstacle00.SelectionStart = Len(txtTe_obstacle00.Text)
        ' Dots are turned into commas before the test, so a point is checked as a comma decimal
        ' separator. An empty field raises no message, and an invalid one raises it again on each
        ' key release.
        If Not IsNumeric(Replace(txtTe_obstacle00.Text, ".", ",")) AndAlso txtTe_obstacle00.Text <> "" Then
            MsgBox(TradText007, , TradText008)
        End If
    End Sub

    Private Sub txtTe_obstacle01_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTe_obstacle01.KeyUp
        ' Same filter and numeric check as txtTe_obstacle00_KeyUp.
        txtTe_obstacle01.Text = Récup_Enregistrement_Params.getNum(txtTe_obstacle01.Text)
        txtTe_obstacle01.SelectionStart = Len(txtTe_obstacle01.Text)
        If Not IsNumeric(Replace(txtTe_obstacle01.Text, ".", ",")) AndAlso txtTe_obstacle01.Text <> "" Then
            MsgBox(TradText007, , TradText008)
        End If
    End Sub

    Private Sub txtTe_obstacle02_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTe_obstacle02.KeyUp
        ' Same filter and numeric check as txtTe_obstacle00_KeyUp.
        txtTe_obstacle02.Text = Récup_Enregistrement_Params.getNum(txtTe_obstacle02.Text)
        txtTe_obstacle02.SelectionStart = Len(txtTe_obstacle02.Text)
        If Not IsNumeric(Replace(txtTe_obstacle02.Text, ".", ",")) AndAlso txtTe_obstacle02.Text <> "" Then
            MsgBox(TradText007, , TradText008)
        End If
    End Sub

    Private Sub txtTe_obstacle03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTe_obstacle03.KeyUp
        ' Same filter and numeric check as txtTe_obstacle00_KeyUp.
        txtTe_obstacle03.Text = Récup_Enregistrement_Params.getNum(txtTe_obstacle03.Text)
        txtTe_obstacle03.SelectionStart = Len(txtTe_obstacle03.Text)
        If Not IsNumeric(Replace(txtTe_obstacle03.Text, ".", ",")) AndAlso txtTe_obstacle03.Text <> "" Then
            MsgBox(TradText007, , TradText008)
        End If
    End Sub

    Private Sub txtTe_obstacle04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTe_obstacle04.KeyUp
        ' Same filter and numeric check as txtTe_obstacle00_KeyUp.
        txtTe_obstacle04.Text = Récup_Enregistrement_Params.getNum(txtTe_obstacle04.Text)
        txtTe_obstacle04.SelectionStart = Len(txtTe_obstacle04.Text)
        If Not IsNumeric(Replace(txtTe_obstacle04.Text, ".", ",")) AndAlso txtTe_obstacle04.Text <> "" Then
            MsgBox(TradText007, , TradText008)
        End If
    End Sub
	
	Public Sub Verification_fichier_in_out()
		' Indices 0 to 24 hold the .in names and 25 to 49 the .out names, with the same base names
		' in the same order. Adding a pair means growing the array and the loop bound together.
		Dim FichierInOut(49) As String
		Dim FichierIoOut As Integer
		Dim i As Short
		
		FichierInOut(0) = "Caract_Energ.in"
		FichierInOut(1) = "Caract_Lumi.in"
		FichierInOut(2) = "Casse_Therm_Regime_Transitoire.in"
		FichierInOut(3) = "Coefficient U.in"
		FichierInOut(4) = "CoeffU_Allege_Obs_Int.in"
		FichierInOut(5) = "CoeffU_Vit_Ventil.in"
		FichierInOut(6) = "Collage_couche.in"
		FichierInOut(7) = "Couple_Verre_Film.in"
		FichierInOut(8) = "DTU39.in"
		FichierInOut(9) = "Facteur solaire.in"
		FichierInOut(10) = "flux_nul.in"
		FichierInOut(11) = "flux_nul_Vit_Ventil.in"
		FichierInOut(12) = "Fs_Baies.in"
		FichierInOut(13) = "Fs_Baies_Vit_Ventil.in"
		FichierInOut(14) = "Fs_Vit_Ventil.in"
		FichierInOut(15) = "Joint_Scellmt_VEC.in"
		FichierInOut(16) = "Joint_Scellmt_Vit_Feuil.in"
		FichierInOut(17) = "Modif_Ep_Feuil_Sym.in"
		FichierInOut(18) = "Modif_Ep_mono.in"
		FichierInOut(19) = "Neige_Et_Vent.in"
		FichierInOut(20) = "Nouv_Feuil_chgt_verre.in"
		FichierInOut(21) = "Radiateur.in"
		FichierInOut(22) = "Températures maximales.in"
		FichierInOut(23) = "Tmax_Allege_Obs_Int.in"
		FichierInOut(24) = "Tmax_Vit_Ventil.in"
		FichierInOut(25) = "Caract_Energ.out"
		FichierInOut(26) = "Caract_Lumi.out"
		FichierInOut(27) = "Casse_Therm_Regime_Transitoire.out"
		FichierInOut(28) = "Coefficient U.out"
		FichierInOut(29) = "CoeffU_Allege_Obs_Int.out"
		FichierInOut(30) = "CoeffU_Vit_Ventil.out"
		FichierInOut(31) = "Collage_couche.out"
		FichierInOut(32) = "Couple_Verre_Film.out"
		FichierInOut(33) = "DTU39.out"
		FichierInOut(34) = "Facteur solaire.out"
		FichierInOut(35) = "flux_nul.out"
		FichierInOut(36) = "flux_nul_Vit_Ventil.out"
		FichierInOut(37) = "Fs_Baies.out"
		FichierInOut(38) = "Fs_Baies_Vit_Ventil.out"
		FichierInOut(39) = "Fs_Vit_Ventil.out"
		FichierInOut(40) = "Joint_Scellmt_VEC.out"
		FichierInOut(41) = "Joint_Scellmt_Vit_Feuil.out"
		FichierInOut(42) = "Modif_Ep_Feuil_Sym.out"
		FichierInOut(43) = "Modif_Ep_mono.out"
		FichierInOut(44) = "Neige_Et_Vent.out"
		FichierInOut(45) = "Nouv_Feuil_chgt_verre.out"
		FichierInOut(46) = "Radiateur.out"
		FichierInOut(47) = "Températures maximales.out"
		FichierInOut(48) = "Tmax_Allege_Obs_Int.out"
		FichierInOut(49) = "Tmax_Vit_Ventil.out"
		
		' One file number serves the whole loop because each file is closed before the next one is
		' opened.
		FichierIoOut = FreeFile
		For i = 0 To 49
			' Dir returns an empty string when no file matches, so only missing files are created.
			' Existing files are never opened, which leaves their contents untouched.
			If Dir(PATHTEMP & "\Temp\" & FichierInOut(i)) = "" Then
				' Opening in Random mode with read-write access creates the file empty, and the
				' immediate close leaves it in place with no records.
				FileOpen(FichierIoOut, PATHTEMP & "\Temp\" & FichierInOut(i), OpenMode.Random, OpenAccess.ReadWrite, , -1)
				FileClose(FichierIoOut)
			End If
		Next 
	End Sub
End Class
