' Event handlers for the main form's combo boxes. The first recomputes an altitude-dependent value
' and the fields derived from it. The obstacle handlers switch the width field between a mirrored
' read-only value and free input, then re-run the distance validation. The blind handlers choose
' the blind kind, fill cboStore03 from the .vdd files in the matching "Base VD_Stores" subfolder,
' and open the entry, search or chooser form. They share the state typeStore, flagTextChange and
' Encoursdechargement, and cboStore02 must run before cboStore03 so that typeStore and the list
' are in place when the chooser is opened.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form
#Region "Combobox"
	''' <summary>
	''' Recomputes S0_N84_normale from the project altitude and writes the derived values into the
	''' Charge_neige_base and txtMecanique fields, unless the altitude is above 2000.
	''' </summary>
	Private Sub cboMecanique06_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboMecanique06.SelectedIndexChanged
		Dim NumComboBox As Short
		
		NumComboBox = 6
		' The total altitude is the sum of the two localisation fields; Val gives 0 for text that
		' does not start with a number, so an empty field counts as 0.
		Altitude_tot_projet = Val(Récup_Enregistrement_Params.getNum(txtLocalisation00.Text)) + Val(Récup_Enregistrement_Params.getNum(txtLocalisation01.Text))
		
	    ' Above 2000 the computed branch is skipped: the check box is forced on, the label is
	    ' shown, and the check box's handler is called directly so its effects take place now.
	    If Altitude_tot_projet > 2000 Then
	        chkMecanique10.CheckState = CheckState.Checked
	        lblMecanique38.Visible = True
	        chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
	        lblMecanique38.Text = TradText095 & ", " & TradText096
	    Else
	        lblMecanique38.Visible = False
	        ' These two fields are disabled and given the fixed colour used here for fields the
	        ' user cannot edit.
	        Charge_neige_base03.Enabled = False
	        Charge_neige_base03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
	        Charge_neige_base04.Enabled = False
	        Charge_neige_base04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
	        ' The bands join without jumps: at 200 the second formula adds (0.15*200-30)*10 = 0;
	        ' at 500 both the second and third formulas add 450; at 1000 both the third and fourth
	        ' add 1950; at 2000 the value is S0_min_N84_normale + 6450. For 300 the added amount
	        ' is (45-30)*10 = 150.
	        If Altitude_tot_projet <= 200 Then
	        	S0_N84_normale = S0_min_N84_normale
	        ElseIf 200 < Altitude_tot_projet And Altitude_tot_projet <= 500 Then 
	        	S0_N84_normale = S0_min_N84_normale + ((0.15 * Altitude_tot_projet - 30) * 10)
	        ElseIf 500 < Altitude_tot_projet And Altitude_tot_projet <= 1000 Then 
	        	S0_N84_normale = S0_min_N84_normale + ((0.3 * Altitude_tot_projet - 105) * 10)
	        ElseIf 1000 < Altitude_tot_projet And Altitude_tot_projet <= 2000 Then 
	        	S0_N84_normale = S0_min_N84_normale + ((0.45 * Altitude_tot_projet - 255) * 10)
	        End If
	        
	        ' The "#########0" format rounds to a whole number for display, but the calculations
	        ' below use the unrounded S0_N84_normale.
	        Charge_neige_base03.Text = VB.Format(S0_N84_normale, "#########0")
	        Charge_neige_base04.Text = VB.Format(S0_min_N84_accidentelle, "#########0")
	        txtMecanique10.Text = CStr(S0_N84_normale * Val(Récup_Enregistrement_Params.getNum(Charge_neige_base05.Text)) + Val(Récup_Enregistrement_Params.getNum(cboMecanique06.Text)))
	        txtMecanique12.Text = CStr(S0_min_N84_accidentelle * Val(Récup_Enregistrement_Params.getNum(Charge_neige_base05.Text)) + Val(Récup_Enregistrement_Params.getNum(cboMecanique06.Text)))
	        txtMecanique11.Enabled = False
	        txtMecanique11.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
	        ' txtMecanique11 is locked and always set to 1.5 times the value placed in
	        ' txtMecanique10.
	        txtMecanique11.Text = CStr(1.5 * (S0_N84_normale * Val(Récup_Enregistrement_Params.getNum(Charge_neige_base05.Text)) + Val(Récup_Enregistrement_Params.getNum(cboMecanique06.Text))))
	    End If

	End Sub
	
	''' <summary>
	''' For TradText182 the width is locked and copied from txtDisposition00, and the bottom spacing
	''' is copied from the obstacle distance; for TradText183 the width is cleared for entry while
	''' the bottom spacing is still copied; for any other choice the width is only cleared.
	''' </summary>
	Private Sub CboObstacles00_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboObstacles00.SelectedIndexChanged
		If CboObstacles00.Text = TradText182 Then
			txtLargeurObstacle00.Enabled = False
			txtLargeurObstacle00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
			txtLargeurObstacle00.Text = txtDisposition00.Text
			txtEspace_BasObstacle00.Text = txtDistanceObstacle00.Text
			txtEspace_HautObstacle00.Enabled = True
		ElseIf CboObstacles00.Text = TradText183 Then 
			txtLargeurObstacle00.Enabled = True
			' &HC0FFFF is the colour this form gives to editable fields, as opposed to &HC0FFC0
			' for locked ones.
			txtLargeurObstacle00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			txtLargeurObstacle00.Text = ""
			txtLargeurObstacle00.ReadOnly = False
			txtEspace_BasObstacle00.Text = txtDistanceObstacle00.Text
		Else
			txtLargeurObstacle00.Enabled = True
			txtLargeurObstacle00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			txtLargeurObstacle00.Text = ""
			txtLargeurObstacle00.ReadOnly = False
		End If
		' The Validating handler is called directly with a new CancelEventArgs, so its work runs
		' again for the new choice; any Cancel it sets is not read here.
		txtDistanceObstacle00_Validating(txtDistanceObstacle00, New System.ComponentModel.CancelEventArgs())
		' The composition drawing on the other form is repainted so the obstacle change shows at
		' once.
		frmCompositionVitrage.PictComp.Refresh()
	End Sub
	
	''' <summary>
	''' Same pattern as the first obstacle row for the second row, without touching the spacing
	''' fields.
	''' </summary>
	Private Sub CboObstacles01_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboObstacles01.SelectedIndexChanged
		If CboObstacles01.Text = TradText182 Then
			txtLargeurObstacle01.Enabled = False
			txtLargeurObstacle01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
			txtLargeurObstacle01.Text = txtDisposition00.Text
		ElseIf CboObstacles01.Text = TradText183 Then 
			txtLargeurObstacle01.Enabled = True
			txtLargeurObstacle01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			txtLargeurObstacle01.Text = ""
			txtLargeurObstacle00.ReadOnly = False
		Else
			txtLargeurObstacle01.Enabled = True
			txtLargeurObstacle01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			txtLargeurObstacle01.Text = ""
		End If
		
		txtDistanceObstacle01_Validating(txtDistanceObstacle01, New System.ComponentModel.CancelEventArgs())
		frmCompositionVitrage.PictComp.Refresh()
	End Sub
	
	''' <summary>
	''' Same pattern for the third obstacle row.
	''' </summary>
	Private Sub CboObstacles02_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboObstacles02.SelectedIndexChanged
		If CboObstacles02.Text = TradText182 Then
			txtLargeurObstacle02.Enabled = False
			txtLargeurObstacle02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
			txtLargeurObstacle02.Text = txtDisposition00.Text
		ElseIf CboObstacles02.Text = TradText183 Then 
			txtLargeurObstacle02.Enabled = True
			txtLargeurObstacle02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			txtLargeurObstacle02.Text = ""
			txtLargeurObstacle00.ReadOnly = False
		Else
			txtLargeurObstacle02.Enabled = True
			txtLargeurObstacle02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			txtLargeurObstacle02.Text = ""
		End If
		txtDistanceObstacle02_Validating(txtDistanceObstacle02, New System.ComponentModel.CancelEventArgs())
		frmCompositionVitrage.PictComp.Refresh()
	End Sub
	
    ''' <summary>
    ''' The selected index n picks a gap counted from the other end: index 1 reads
    ''' cboEpaisseurDeLame02 and cboGaz02, index 2 reads 01, and index 3 reads 00; the last entry of
    ''' the list acts like the first and leaves txtStore00 editable.
    ''' </summary>
    Private Sub cboStore00_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboStore00.SelectedIndexChanged
        Dim X As Short

        ' cboStore04 is offered only when the list has more than two items, the selection is
        ' neither the first nor the last item, and at least one gas combo is at index 2; the cases
        ' below refine this to the gas of the selected gap.
        If cboStore00.Items.Count > 2 And cboStore00.SelectedIndex > 0 And cboStore00.SelectedIndex < cboStore00.Items.Count - 1 Then
           If (cboGaz00.SelectedIndex = 2 Or cboGaz01.SelectedIndex = 2 Or cboGaz02.SelectedIndex = 2) Then
                cboStore04.Visible = True
                cboStore04.Items.Clear()
                cboStore04.Items.Add(TradText102)
                cboStore04.Items.Add(TradText103)
                cboStore04.SelectedIndex = 0
            Else
                cboStore04.Visible = False
            End If
        Else
            cboStore04.Visible = False
        End If

        If cboStore00.Items.Count > 2 Then
            Select Case cboStore00.SelectedIndex
                Case 1
                    ' The position is half the gap thickness: a gap of "16" gives txtStore00 = "8"
                    ' and a label ending in "8 mm". The field is then locked.
                    txtStore00.Text = Récup_Enregistrement_Params.getNum(Val(Récup_Enregistrement_Params.getNum(cboEpaisseurDeLame02.Text)) / 2)
                    txtStore00.Enabled = False
                    lblStore25.Visible = True
                    lblStore25.Text = TradText104 & txtStore00.Text & " mm"
                    ' The text-changed handler is called explicitly so everything that depends on
                    ' txtStore00 is updated before the redraw.
                    txtStore00_TextChanged(txtStore00, New System.EventArgs())
                    If cboGaz02.SelectedIndex = 2 Then
                        cboStore04.Visible = True
                        cboStore04.Items.Clear()
                        cboStore04.Items.Add(TradText102)
                        cboStore04.Items.Add(TradText103)
                        cboStore04.SelectedIndex = 0
                    Else
                        cboStore04.Items.Clear()
                        cboStore04.Visible = False
                    End If
                    Draw_frmCompositionVitrage_Virtage()
                Case 2                                                
                    ' Index 2 is a gap only when a fourth item exists; with exactly three items it
                    ' is the last entry, so the field stays editable.
                    If cboStore00.Items.Count > 3 Then
                        txtStore00.Text = Récup_Enregistrement_Params.getNum(Val(Récup_Enregistrement_Params.getNum(cboEpaisseurDeLame01.Text)) / 2)
                        txtStore00.Enabled = False
                        lblStore25.Visible = True
                        lblStore25.Text = TradText104 & txtStore00.Text & " mm"
                        txtStore00_TextChanged(txtStore00, New System.EventArgs())
                    ElseIf cboStore00.Items.Count = 3 Then
                        lblStore25.Visible = False
                        txtStore00.Enabled = True
                    End If
                    If cboGaz01.SelectedIndex = 2 Then
                        cboStore04.Visible = True
                        cboStore04.Items.Clear()
                        cboStore04.Items.Add(TradText102)
                        cboStore04.Items.Add(TradText103)
                        cboStore04.SelectedIndex = 0
                    Else
                        cboStore04.Items.Clear()
                        cboStore04.Visible = False
                    End If
                    Draw_frmCompositionVitrage_Virtage()
                Case 3                                     
                    ' Likewise, index 3 is a gap only when a fifth item exists.
                    If cboStore00.Items.Count > 4 Then
                        txtStore00.Text = Récup_Enregistrement_Params.getNum(Val(Récup_Enregistrement_Params.getNum(cboEpaisseurDeLame00.Text)) / 2)
                        txtStore00.Enabled = False
                        lblStore25.Visible = True
                        lblStore25.Text = TradText104 & txtStore00.Text & " mm"
                        txtStore00_TextChanged(txtStore00, New System.EventArgs())
                    ElseIf cboStore00.Items.Count = 4 Then
                        lblStore25.Visible = False
                        txtStore00.Enabled = True
                    End If
                    If cboGaz00.SelectedIndex = 2 Then
                        cboStore04.Visible = True
                        cboStore04.Items.Clear()
                        cboStore04.Items.Add(TradText102)
                        cboStore04.Items.Add(TradText103)
                        cboStore04.SelectedIndex = 0
                    Else
                        cboStore04.Items.Clear()
                        cboStore04.Visible = False
                    End If
                    Draw_frmCompositionVitrage_Virtage()
                Case Else
                    lblStore25.Visible = False
                    txtStore00.Enabled = True
                    Draw_frmCompositionVitrage_Virtage()
            End Select
        Else
            Draw_frmCompositionVitrage_Virtage()
        End If

        ' The selected index is stored in positionArray1 at every slot whose positionArray entry
        ' equals the current glass count text; positionArray1 is indexed with positionArray's
        ' bounds.
        For X = 0 To UBound(positionArray)
            If positionArray(X) = cboNbVerre.Text Then
                positionArray1(X) = cboStore00.SelectedIndex
            End If
        Next X
	End Sub

    ''' <summary>
    ''' Index 0 sets typeStore to "Toile" and locks or hides the slat-related controls; index 1 sets
    ''' "Venitien", resets id_spectral_store and shows those controls. Both then redraw in 3D or 2D
    ''' depending on nFlag_DarwCompositioonVitrage_3D.
    ''' </summary>
    Private Sub cboStore02_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboStore02.SelectedIndexChanged
        Dim StoreCmp As String = ""

        Select Case cboStore02.SelectedIndex
            Case 0
                typeStore = "Toile"

                cboStore03.Visible = True
                txtStore12.Visible = False
                txtStore10.Enabled = False
                txtStore10.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                txtStore10.Text = ""
                txtStore04.Enabled = False
                txtStore04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                txtStore04.Text = ""
                lblStore19.Visible = False
                cboStore05.Visible = False
                cboStore05.Enabled = False
                lblStore20.Visible = False
                lblStore24.Visible = False
                cboStore06.Visible = False
                txtStore05.Enabled = False
                txtStore05.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                lblStore18.Visible = False

                StoreCmp = VB.Dir(My.Application.Info.DirectoryPath & "\Base VD_Stores\Toile\*.vdd")
                StoreCmp = VB.Replace(StoreCmp, ".vdd", "", 1)
                If nFlag_DarwCompositioonVitrage_3D = True Then
                    Draw_frmCompositionVitrage_Virtage3D()
                Else
                    Draw_frmCompositionVitrage_Virtage()
                End If
                ' Only the fabric case hides lblStore21, and only when the spectral option is
                ' checked; the venetian case always shows it.
                If chkSpectralStore.Checked = True Then
                    lblStore21.Visible = False
                End If
            Case 1
                typeStore = "Venitien"

                id_spectral_store = 0

                cboStore03.Visible = True
                txtStore12.Visible = False
                cmdViewSpectraStore.Enabled = False
                txtStore10.Enabled = False
                txtStore10.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                txtStore10.Text = ""
                txtStore04.Enabled = False
                txtStore04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                txtStore04.Text = ""
                lblStore19.Visible = True
                cboStore05.Visible = True
                cboStore05.Enabled = True
                lblStore20.Visible = True
                lblStore24.Visible = True
                cboStore06.Visible = True
                ' The cboStore05 and cboStore06 handlers are run with Nothing as event arguments
                ' so the fields that depend on them are refreshed for the newly shown controls.
                cboStore05_SelectedIndexChanged(cboStore05, Nothing)
                cboStore06_SelectedIndexChanged(cboStore06, Nothing)
                txtStore05.Enabled = False
                txtStore05.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
                lblStore18.Visible = True
                lblStore21.Visible = True

                StoreCmp = VB.Dir(My.Application.Info.DirectoryPath & "\Base VD_Stores\Venitien\*.vdd")
                StoreCmp = VB.Replace(StoreCmp, ".vdd", "", 1)
                If nFlag_DarwCompositioonVitrage_3D = True Then
                    Draw_frmCompositionVitrage_Virtage3D()
                Else
                    Draw_frmCompositionVitrage_Virtage()
                End If
        End Select
        ' The blind list is rebuilt for the new kind and its text is cleared, so no choice from
        ' the previous kind remains displayed.
        addValueStore()
        cboStore03.Text = ""
    End Sub

    ''' <summary>
    ''' Fills cboStore03 with the two fixed entries TradText009 and TradText010, followed by every
    ''' .vdd file name in the subfolder for the current cboStore02 index.
    ''' </summary>
    Public Sub addValueStore()
        Dim StoreCmp As String

        Try
            Select Case cboStore02.SelectedIndex
                Case 0
                    ' Dir with a pattern starts a new search and returns the first matching file
                    ' name, or an empty string if there is none; Replace with a count of 1 removes
                    ' only the first ".vdd".
                    StoreCmp = VB.Dir(My.Application.Info.DirectoryPath & "\Base VD_Stores\Toile\*.vdd")
                    StoreCmp = VB.Replace(StoreCmp, ".vdd", "", 1)
                Case 1
                    StoreCmp = VB.Dir(My.Application.Info.DirectoryPath & "\Base VD_Stores\Venitien\*.vdd")
                    StoreCmp = VB.Replace(StoreCmp, ".vdd", "", 1)
            End Select

            ' The list is cleared and rebuilt in the same order in either state, so the two fixed
            ' entries are always at indexes 0 and 1.
            If Not chkSpectralStore.Checked Or Not chkSpectralStore.Enabled Then
                cboStore03.Items.Clear()
                cboStore03.Items.Add(TradText009)
                cboStore03.Items.Add(TradText010)
                cboStore03.Items.Add(StoreCmp)
            ElseIf chkSpectralStore.Checked And chkSpectralStore.Enabled Then
                cboStore03.Items.Clear()
                cboStore03.Items.Add(TradText009)
                cboStore03.Items.Add(TradText010)
                cboStore03.Items.Add(StoreCmp)
            End If

            ' Dir with no argument continues the search begun above and returns an empty string
            ' when no files are left, which ends the loop.
            StoreCmp = VB.Dir()
            Do While StoreCmp <> ""
                StoreCmp = VB.Replace(StoreCmp, ".vdd", "", 1)
                cboStore03.Items.Add(StoreCmp)
                StoreCmp = VB.Dir()
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboStore03_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboStore03.SelectedIndexChanged
        ' A project being loaded (LoadAllName) sets the blind without opening the blind chooser or forms.
        If Encoursdechargement = True Then Exit Sub
        If flagTextChange = True Then
            flagTextChange = False
            Return
        End If
        ' All four blind forms are closed first, so only the form chosen below is left open.
        Call frmSaisieDuStore.Close()
        Call frmSaisieDuStoreToile.Close()
        Call frmRechercheStore.Close()
        Call frmChooseStore.Close()
        ' typeStore, set by cboStore02, tells the chooser which blind kind to work with.
        frmChooseStore.ControlStore.TypeOfStore = typeStore
        ' Manual entry opens the venetian form for index 1 and the fabric form for index 0. The
        ' choice is cleared by index as well as by text (Mono keeps the index when only the text is
        ' cleared), so picking it again is a change; flagTextChange skips that clearing's event.
        If cboStore03.Text = TradText009 Then 'saisie caract thermique du store
            If cboStore02.SelectedIndex = 1 Then
                Call frmSaisieDuStore.Show()
                flagTextChange = True : cboStore03.SelectedIndex = -1
                cboStore03.Text = ""
            ElseIf cboStore02.SelectedIndex = 0 Then
                Call resizeFormSaisieDuStoreToile()
                Call frmSaisieDuStoreToile.Show()
                flagTextChange = True : cboStore03.SelectedIndex = -1
                cboStore03.Text = ""
            End If
        ElseIf cboStore03.Text = TradText010 Then 'recherche suivant format
            ' Tag 0 is passed to the search form before it is shown.
            frmRechercheStore.Tag = 0
            frmRechercheStore.Show()
            frmRechercheStore.Activate()
        Else
            ''store de la base de données
            frmChooseStore.ControlStore.CallForm = Me
            ' Spectral data is requested only when both the calculation option and the
            ' spectral-blind option are checked.
            frmChooseStore.ControlStore.Flag_Spectral = chkTypesDeCalculs13.Checked And chkSpectralStore.Checked
            frmChooseStore.ControlStore.TypeOfSeach = 0
            frmChooseStore.ControlStore.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Stores\"
            frmChooseStore.Show()
            frmChooseStore.Activate()
            ' The chosen file name is handed to the chooser through its Tag after it is shown.
            frmChooseStore.Tag = cboStore03.Text
            frmChooseStore.Text = TradText108
        End If
    End Sub

	
	''' <summary>
	''' A change of this option only needs the composition to be redrawn.
	''' </summary>
	Private Sub cboStore04_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboStore04.SelectedIndexChanged
		Draw_frmCompositionVitrage_Virtage()
	End Sub
	
#End Region 'Combo
End Class
