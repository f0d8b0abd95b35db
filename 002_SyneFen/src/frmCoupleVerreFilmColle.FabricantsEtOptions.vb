' Handles the manufacturer combo boxes, the glass/film placement option buttons and the spectral
' chart of the glass-film-adhesive pair form. Each of the three manufacturer combos turns its
' index into a mode and closes the thickness-entry and glass-chooser forms. It then opens one of
' three forms for its slot: the thickness-entry form, a search over the user glass base, or the
' glass chooser. The option-button handlers keep pairs exclusive and enable or disable dependent
' options, with CbExistCouche deciding which are available. The spectral buttons set the shared
' glassID and flagDrawWithSql, then call Refresh, so pnlSpectral_Paint redraws from that data.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmCoupleVerreFilmColle
	Inherits System.Windows.Forms.Form
	
	'Backup Index Control Verre

    Private Sub cboFabricant02_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant02.SelectedIndexChanged
        Dim ModeFabricant As Short
		Dim Connect_mdb As Object
		Dim db_FileName As String
		
		Dim coin1 As Short
        Dim coin2 As Short
        Dim SearchString As String
		Dim SearchPath As String
		Dim x As Short
        Dim ModuleSeach As String
        Dim NumVerreEnr As Short
        Dim grobiduc() As String

        ' When the spectral checkbox on the main form is checked, the index is shifted by one:
        ' index 0 gives mode 1 (user-base search), and thickness entry (mode 0) can't be reached.
        ' Unchecked, index 0 gives thickness entry, 1 gives search, and 2 or more gives the
        ' chooser. With no selection (-1), unchecked gives mode -1 and Case Else; checked gives
        ' mode 0.
        If (FrmPrincipale.chkTypesDeCalculs13.Checked) Then
            ModeFabricant = cboFabricant02.SelectedIndex + 1
        Else
            ModeFabricant = cboFabricant02.SelectedIndex
        End If
		' Atelier_Vitrage is set to 100 on every path, before any of the sub-forms below is
		' opened.
		Atelier_Vitrage = 100
        ' Both forms are closed first so that a form opened by an earlier selection does not stay
        ' up beside the one chosen below.
        frmSaisieDuVitrageModifEp.Close()
        frmChooseVerre.Close()
		
		Select Case ModeFabricant
			Case 0
                ' The combo text travels to the opened form in Tag. IndexFabVerre_Filme records
                ' the source slot: 1 here, 2 for cboFabricant01 and 3 for cboFabricant00.
                frmSaisieDuVitrageModifEp.Tag = cboFabricant02.Text
                frmSaisieDuVitrageModifEp.Show()
                IndexFabVerre_Filme = 1
			Case 2
                ' Case 2 and Case Else set the chooser up identically. IndexFabriquant 2 marks
                ' this combo, against 1 for cboFabricant01 and 0 for cboFabricant00, and this form
                ' is passed as CallForm.
                frmChooseVerre.ControlVerre.TypeOfSeach = TypeOfSeachEnum.GoodIntensity
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant02.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 2
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
			Case 1
                ' Search branch: every .vdd file name, without its extension, is added to
                ' ListRechercheBase, and each file is then read line by line.
                frmRechercheVerre.Tag = cboFabricant02.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()
                IndexFabVerre_Filme = 1
                x = 0
                coin1 = 0
                coin2 = 0
                ' Dir with a pattern starts the enumeration. Each Dir() without arguments returns
                ' the next match, then "" when none remain, which ends the loop. The enumeration
                ' state is shared, so nothing inside the loop may call Dir with a pattern.
                SearchPath = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\*.vdd")
                Do While SearchPath <> ""
                    frmRechercheVerre.ListRechercheBase.Items.Add(IO.Path.GetFileNameWithoutExtension(SearchPath))
                    ' The test is case-insensitive, so a name like X.VDD also passes.
                    If InStr(SearchPath, ".vdd", CompareMethod.Text) > 0 Then
                        ' FreeFile returns the next unused file number. The file is opened
                        ' read-only and shared, and it is closed before Dir() moves on to the next
                        ' one.
                        NumVerreEnr = CShort(FreeFile)
                        db_FileName = PATHTEMP & "\Base Utilisateur\Vitrages\" & SearchPath
                        FileOpen(NumVerreEnr, db_FileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                        Do Until EOF(NumVerreEnr)
                            SearchString = LineInput(NumVerreEnr)
                            ' Lines are tab-separated. Padding the array to index 20 makes fields
                            ' 18 and 19 exist even on short lines. For example, a line of 10
                            ' fields leaves both as Nothing, so the tests below fail and the line
                            ' is skipped.
                            Connect_mdb = Split(SearchString, Chr(9))
                            ReDim Preserve Connect_mdb(20)
                            ' Field 19 filters the line: spectral mode keeps "1" or "2", and the
                            ' other mode keeps "0" or "1". So "1" passes in both, while "2" only
                            ' passes in spectral mode.
                            If (FrmPrincipale.chkTypesDeCalculs13.Checked) Then
                                If Connect_mdb(19) = "1" Or Connect_mdb(19) = "2" Then
                                    ModuleSeach = Connect_mdb(18)
                                Else
                                    ModuleSeach = ""
                                End If
                            Else
                                If Connect_mdb(19) = "0" Or Connect_mdb(19) = "1" Then
                                    ModuleSeach = Connect_mdb(18)
                                Else
                                    ModuleSeach = ""
                                End If
                            End If

                            ' Each kept field-18 value is appended to grobiduc, which grows by one
                            ' element at a time; x holds the count so far.
                            If ModuleSeach <> "" Then
                                x = x + 1
                                ReDim Preserve grobiduc(x - 1)
                                grobiduc(x - 1) = ModuleSeach
                            End If
                        Loop

                        FileClose(NumVerreEnr)

                    End If
                    SearchPath = Dir()
                Loop
            Case Else
                frmChooseVerre.ControlVerre.TypeOfSeach = TypeOfSeachEnum.GoodIntensity
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant02.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 2
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
		End Select
	End Sub
    
    Private Sub cboFabricant01_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant01.SelectedIndexChanged
        Dim ModeFabricant As Short
		Dim Connect_mdb As Object
		Dim db_FileName As String
		
		Dim coin1 As Short
        Dim coin2 As Short
        Dim SearchString As String
		Dim SearchPath As String
        Dim x As Short
        Dim ModuleSeach As String
        Dim NumVerreEnr As Short
        Dim grobiduc() As String
        ' Same mode mapping as cboFabricant02: with spectral checked, index 0 leads to the
        ' user-base search.
        If (FrmPrincipale.chkTypesDeCalculs13.Checked) Then
            ModeFabricant = cboFabricant01.SelectedIndex + 1
        Else
            ModeFabricant = cboFabricant01.SelectedIndex
        End If
		Atelier_Vitrage = 100
        frmSaisieDuVitrageModifEp.Close()
        frmChooseVerre.Close()
		
		Select Case ModeFabricant
			Case 0
                frmSaisieDuVitrageModifEp.Tag = cboFabricant01.Text
                frmSaisieDuVitrageModifEp.Show()
                ' This slot records IndexFabVerre_Filme = 2.
                IndexFabVerre_Filme = 2
            Case 2
                frmChooseVerre.ControlVerre.TypeOfSeach = TypeOfSeachEnum.GoodIntensity
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant01.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                ' For this combo the chooser receives IndexFabriquant 1.
                frmChooseVerre.ControlVerre.IndexFabriquant = 1
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
			Case 1
                frmRechercheVerre.Tag = cboFabricant01.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()
                ' The search branch is the same as for cboFabricant02, apart from slot value 2.
                IndexFabVerre_Filme = 2
                x = 0
                coin1 = 0
                coin2 = 0
                SearchPath = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\*.vdd")
                Do While SearchPath <> ""
                    frmRechercheVerre.ListRechercheBase.Items.Add(IO.Path.GetFileNameWithoutExtension(SearchPath))
                    If InStr(SearchPath, ".vdd", CompareMethod.Text) > 0 Then
                        NumVerreEnr = CShort(FreeFile)
                        db_FileName = PATHTEMP & "\Base Utilisateur\Vitrages\" & SearchPath
                        FileOpen(NumVerreEnr, db_FileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                        Do Until EOF(NumVerreEnr)
                            SearchString = LineInput(NumVerreEnr)
                            Connect_mdb = Split(SearchString, Chr(9))
                            ReDim Preserve Connect_mdb(20)
                            If (FrmPrincipale.chkTypesDeCalculs13.Checked) Then
                                If Connect_mdb(19) = "1" Or Connect_mdb(19) = "2" Then
                                    ModuleSeach = Connect_mdb(18)
                                Else
                                    ModuleSeach = ""
                                End If
                            Else

                                If Connect_mdb(19) = "0" Or Connect_mdb(19) = "1" Then
                                    ModuleSeach = Connect_mdb(18)
                                Else
                                    ModuleSeach = ""
                                End If
                            End If

                            If ModuleSeach <> "" Then
                                x = x + 1
                                ReDim Preserve grobiduc(x - 1)
                                grobiduc(x - 1) = ModuleSeach
                            End If
                        Loop
                        FileClose(NumVerreEnr)
                    End If
                    SearchPath = Dir()
                Loop
            Case Else
                frmChooseVerre.ControlVerre.TypeOfSeach = TypeOfSeachEnum.GoodIntensity
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant01.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 1
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
        End Select
	End Sub
    
    Private Sub cboFabricant00_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant00.SelectedIndexChanged
        Dim ModeFabricant As Short
		Dim Connect_mdb As Object
		Dim db_FileName As String
		
		Dim coin1 As Short
        Dim coin2 As Short
        Dim SearchString As String
		Dim SearchPath As String
        Dim x As Short
        Dim ModuleSeach As String
        Dim NumVerreEnr As Short
        Dim grobiduc() As String

        ' Same mode mapping as the other combos. This combo is only enabled while CbExistCouche is
        ' on "Oui".
        If (FrmPrincipale.chkTypesDeCalculs13.Checked) Then
            ModeFabricant = cboFabricant00.SelectedIndex + 1
        Else
            ModeFabricant = cboFabricant00.SelectedIndex
        End If
		Atelier_Vitrage = 100
        frmSaisieDuVitrageModifEp.Close()
        frmChooseVerre.Close()
		
		Select Case ModeFabricant
			Case 0
                frmSaisieDuVitrageModifEp.Tag = cboFabricant00.Text
                frmSaisieDuVitrageModifEp.Show()
                ' This slot records IndexFabVerre_Filme = 3.
                IndexFabVerre_Filme = 3
            Case 2
				
                frmChooseVerre.ControlVerre.TypeOfSeach = TypeOfSeachEnum.GoodIntensity
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant00.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                ' For this combo the chooser receives IndexFabriquant 0.
                frmChooseVerre.ControlVerre.IndexFabriquant = 0
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
			Case 1
				
                frmRechercheVerre.Tag = cboFabricant00.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()
                ' The file scan below matches the other two combos, apart from slot value 3.
                IndexFabVerre_Filme = 3
                x = 0
                coin1 = 0
                coin2 = 0
                SearchPath = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\*.vdd")
                Do While SearchPath <> ""
                    frmRechercheVerre.ListRechercheBase.Items.Add(IO.Path.GetFileNameWithoutExtension(SearchPath))
                    If InStr(SearchPath, ".vdd", CompareMethod.Text) > 0 Then
                        NumVerreEnr = CShort(FreeFile)
                        db_FileName = PATHTEMP & "\Base Utilisateur\Vitrages\" & SearchPath
                        FileOpen(NumVerreEnr, db_FileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                        Do Until EOF(NumVerreEnr)
                            SearchString = LineInput(NumVerreEnr)
                            Connect_mdb = Split(SearchString, Chr(9))
                            ReDim Preserve Connect_mdb(20)
                            If (FrmPrincipale.chkTypesDeCalculs13.Checked) Then
                                If Connect_mdb(19) = "1" Or Connect_mdb(19) = "2" Then
                                    ModuleSeach = Connect_mdb(18)
                                Else
                                    ModuleSeach = ""
                                End If
                            Else

                                If Connect_mdb(19) = "0" Or Connect_mdb(19) = "1" Then
                                    ModuleSeach = Connect_mdb(18)
                                Else
                                    ModuleSeach = ""
                                End If
                            End If

                            If ModuleSeach <> "" Then
                                x = x + 1
                                ReDim Preserve grobiduc(x - 1)
                                grobiduc(x - 1) = ModuleSeach
                            End If
                        Loop
                        FileClose(NumVerreEnr)
                    End If
                    SearchPath = Dir()
                Loop
            Case Else
                frmChooseVerre.ControlVerre.TypeOfSeach = TypeOfSeachEnum.GoodIntensity
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant00.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 0
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
        End Select
	End Sub
    
    Private Sub OptVerreFilm00_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm00.CheckedChanged
        ' eventSender.Checked is resolved at run time, which Option Strict Off allows. Unchecking
        ' the partner raises its own handler, which does nothing because that button is no longer
        ' checked.
        If eventSender.Checked Then
            OptVerreFilm00.Checked = True
            OptVerreFilm01.Checked = False
        End If
    End Sub
    
    ''' <summary>
    ''' Mirror of OptVerreFilm00: checking 01 clears 00.
    ''' </summary>
    Private Sub OptVerreFilm01_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm01.CheckedChanged
        If eventSender.Checked Then
            OptVerreFilm01.Checked = True
            OptVerreFilm00.Checked = False
        End If
    End Sub
    
    Private Sub OptVerreFilm02_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm02.CheckedChanged
        If eventSender.Checked Then
            OptVerreFilm02.Checked = True
            ' Choosing 02 forces 06 on and disables 04, 05 and 07. 04 and 05 are disabled by both
            ' 02 and 03; only CbExistCouche back on "Non" enables them again.
            OptVerreFilm04.Enabled = False
            OptVerreFilm05.Enabled = False
            OptVerreFilm06.Enabled = True
            OptVerreFilm06.Checked = True
            ' Clearing 03 raises its handler, which returns at once because 03 is no longer
            ' checked; 03's own settings are not reapplied.
            OptVerreFilm03.Checked = False
            OptVerreFilm07.Enabled = False
            OptVerreFilm07.Checked = False
        End If
    End Sub
    
    ''' <summary>
    ''' Choosing 03 moves the film to 07: it disables and clears 06 and clears 02, the reverse of
    ''' OptVerreFilm02.
    ''' </summary>
    Private Sub OptVerreFilm03_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm03.CheckedChanged
        If eventSender.Checked Then
            OptVerreFilm03.Checked = True
            OptVerreFilm04.Enabled = False
            OptVerreFilm05.Enabled = False
            OptVerreFilm06.Enabled = False
            OptVerreFilm06.Checked = False
            OptVerreFilm02.Checked = False
            OptVerreFilm07.Enabled = True
            OptVerreFilm07.Checked = True
        End If
    End Sub
    
    ''' <summary>
    ''' Checking 04 clears 05; clearing 05 runs its handler, which does nothing while 05 is
    ''' unchecked.
    ''' </summary>
    Private Sub OptVerreFilm04_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm04.CheckedChanged
        If eventSender.Checked Then
            OptVerreFilm04.Checked = True
            OptVerreFilm05.Checked = False
        End If
    End Sub
    
    ''' <summary>
    ''' Mirror of OptVerreFilm04: checking 05 clears 04.
    ''' </summary>
    Private Sub OptVerreFilm05_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptVerreFilm05.CheckedChanged
        If eventSender.Checked Then
            OptVerreFilm05.Checked = True
            OptVerreFilm04.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' A coating on the new support ("Oui", index 1) enables its face (02/03, 02 checked, which
    ''' moves the film to 06), the base glass list, its labels and grids 00. "Non" (index 0) goes
    ''' back to the Load state: film on 04 or 05.
    ''' </summary>
    Private Sub CbExistCouche_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CbExistCouche.SelectedIndexChanged
        ' Only index 1 counts as a coating. Index 0, and -1 with no selection, both give False.
        Existance_Couche = (CbExistCouche.SelectedIndex = 1)
        OptVerreFilm02.Enabled = Existance_Couche
        OptVerreFilm03.Enabled = Existance_Couche
        LblVerreFilm22.Enabled = Existance_Couche
        LblVerreFilm23.Enabled = Existance_Couche
        LblVerreFilm24.Enabled = Existance_Couche
        cboFabricant00.Enabled = Existance_Couche
        T_grdCarEne_Vitrages00.Enabled = Existance_Couche
        T_grdCarLum_Vitrages00.Enabled = Existance_Couche
        ' The Enabled flags are set before this line. Checking 02 runs
        ' OptVerreFilm02_CheckedChanged, which disables 04/05 and checks 06.
        OptVerreFilm02.Checked = Existance_Couche
        OptVerreFilm03.Checked = False
        If Not Existance_Couche Then
            OptVerreFilm04.Enabled = True
            OptVerreFilm05.Enabled = True
            ' Checking 04 runs its handler, which clears 05, leaving the film on 04 with 06 and 07
            ' off.
            OptVerreFilm04.Checked = True
            OptVerreFilm06.Enabled = False
            OptVerreFilm06.Checked = False
            OptVerreFilm07.Enabled = False
            OptVerreFilm07.Checked = False
        End If
    End Sub

    Private Sub pnlSpectral_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles pnlSpectral.Paint
        ' This runs on every repaint, including the one forced by Refresh in the buttons below.
        ' heso is reset before each read.
        DrawSpectral.heso = 0
        If flagDrawWithSql Then
            ' With flagDrawWithSql set, the spectral_energy data for the current glassID is read.
            ' Otherwise the final energy output file in the Temp folder is read. The chart is
            ' drawn for glassID in both cases.
            DrawSpectral.ReadFile_Sql("spectral_energy", glassID)
        Else
            DrawSpectral.ReadFile_Text(PATHTEMP & "\Temp\Spectral_Couple_Verre_Film_Energy_Final.out")
        End If
        DrawSpectral.Draw_Trains(e, pnlSpectral, glassID)
    End Sub

    Private Sub btnViewSpectral1_Click(sender As System.Object, e As System.EventArgs) Handles btnViewSpectral1.Click
        ' Button 1 reads slot 0 of arrGlassID_CoupleVerreFilmColle and arrModule3_Inverse. The
        ' flags are set even when the slot holds no ID. A later repaint then reads from the
        ' database with the glassID already there.
        flagDrawWithSql = True
        DrawSpectral.flagInverse_Module = arrModule3_Inverse(0)
        ' A redraw is forced only for a positive ID. Buttons 2 and 3 do the same for slots 1 and
        ' 2.
        If arrGlassID_CoupleVerreFilmColle(0) > 0 Then
            glassID = arrGlassID_CoupleVerreFilmColle(0)
            Refresh()
        End If
    End Sub

    Private Sub btnViewSpectral2_Click(sender As System.Object, e As System.EventArgs) Handles btnViewSpectral2.Click
        ' Same as button 1, for slot 1.
        flagDrawWithSql = True
        DrawSpectral.flagInverse_Module = arrModule3_Inverse(1)
        If arrGlassID_CoupleVerreFilmColle(1) > 0 Then
            glassID = arrGlassID_CoupleVerreFilmColle(1)
            Refresh()
        End If
    End Sub

    Private Sub btnViewSpectral3_Click(sender As System.Object, e As System.EventArgs) Handles btnViewSpectral3.Click
        ' Same as button 1, for slot 2.
        flagDrawWithSql = True
        DrawSpectral.flagInverse_Module = arrModule3_Inverse(2)
        If arrGlassID_CoupleVerreFilmColle(2) > 0 Then
            glassID = arrGlassID_CoupleVerreFilmColle(2)
            Refresh()
        End If
    End Sub

End Class
