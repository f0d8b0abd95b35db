' Manufacturer picks for two glazing components, entry checks on a thickness text box, and the
' spectral chart panel of this form are handled here. Each manufacturer combo maps its selection
' to a case that opens a free-entry form, a user-database search listing the *.vdd files, or the
' glass chooser with the manufacturer base path. The chart buttons store a data source in shared
' state: flagDrawWithSql with glassID, or sFileName. Calling Me.Refresh then repaints pnlSpectral,
' whose Paint handler reads that state. The state must therefore be set before the refresh, and
' the panel re-reads its data on every repaint.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports Microsoft.Win32
Imports Tao.OpenGl
Imports Tao.FreeGlut
Imports SyneFen.DrawSpectral

Imports System.IO.File
Imports System.IO.Path
Imports System.IO.StreamReader


Partial Class frmModifEpaisseurVerreFeuil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the first combo's selection into a manufacturer case. Atelier_Vitrage is set to 2 for
    ''' the forms it opens, and component 0 is tagged through IndexFabVerre_Filme and
    ''' IndexFabriquant.
    ''' </summary>
    Private Sub cboFabricant02_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant02.SelectedIndexChanged
        Dim Fabricant As Short
        ' With spectral calculation checked, the index is shifted by one, so the first entry opens
        ' the user database (case 1). For example, SelectedIndex 0 gives 1 when checked and 0
        ' (manufacturer not listed) when unchecked. A cleared combo (-1) gives 0 when checked and
        ' -1, handled by Case Else, when unchecked.
        If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then Fabricant = cboFabricant02.SelectedIndex + 1
        If FrmPrincipale.chkTypesDeCalculs13.Checked = False Then Fabricant = cboFabricant02.SelectedIndex
        Atelier_Vitrage = 2
        ' Both possible target forms are closed before one of them is reopened below, so only the
        ' form matching the new choice stays open.
        frmSaisieDuVitrageModifEp.Close()
        frmChooseVerre.Close()

        Select Case Fabricant
            Case 0 'Manufacturer not listed

                ' The combo text travels to the entry form through its Tag.
                frmSaisieDuVitrageModifEp.Tag = cboFabricant02.Text
                frmSaisieDuVitrageModifEp.Show()
                IndexFabVerre_Filme = 0
            Case 2 'Manufacturer
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                ' The chooser searches the manufacturer glazing folder under the application
                ' directory, not the user folder under PATHTEMP.
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"

                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant02.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 2
                ' CallForm lets the chooser control refer back to this form.
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
            Case 1 'User Database
                ' The search form is shown first and then filled, so its list is cleared before
                ' the file names are added.
                frmRechercheVerre.Tag = cboFabricant02.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()
                IndexFabVerre_Filme = 0

                '-----------------------------------------------------------------------------------------
                'modification du 10/10/2017
                'Paths configured on Windows 10
                'Path for the VD_User Database on Windows Xp User Database
                '-----------------------------------------------------------------------------------------

                Dim item As String
                Dim objectArrayIn As Object
                Dim item01 As String

                Dim intI As Short

                Dim loopVariable As Short
                Dim numberOfChar As Short


                Dim FILE_NAME As String
                Dim stringIn As String
                Dim fileNum As Short

                Dim tblSearch() As String

                loopVariable = 0
                intI = 0
                numberOfChar = 0
                ' Dir with a pattern starts the enumeration and each later Dir() call returns the
                ' next match. An empty string ends the loop, so an empty folder adds nothing.
                item01 = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\" & "*.vdd", FileAttribute.Normal)
                Do Until item01 = ""
                    ' Each matching file name is listed without its extension, whether or not any
                    ' of its lines pass the filter below.
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(item01))

                    If InStr(item01, ".vdd", CompareMethod.Text) > 0 Then
                        ' FreeFile supplies an unused file number for the legacy
                        ' FileOpen/LineInput calls.
                        fileNum = FreeFile()
                        FILE_NAME = PATHTEMP & "\Base Utilisateur\Vitrages\" & item01
                        FileOpen(fileNum, FILE_NAME, OpenMode.Input, OpenAccess.Read, OpenShare.Shared) 'Ouverture du fichier pour Lecture
                        Do Until EOF(fileNum)
                            stringIn = LineInput(fileNum)
                            objectArrayIn = Split(stringIn, vbTab, -1, CompareMethod.Binary)
                            ' Lines are tab-separated, and resizing to indices 0 to 20 keeps the
                            ' reads of columns 18 and 19 in range when a line has fewer fields.
                            ' Missing fields become Nothing and do not match the flags tested
                            ' below.
                            ReDim Preserve objectArrayIn(20)

                            ' Column 19 acts as a mode flag. Spectral mode accepts "1" or "2" and
                            ' the other mode accepts "0" or "1", so rows flagged "1" qualify in
                            ' both. A qualifying row yields its column 18 value.
                            If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
                                If objectArrayIn(19) = "1" Or objectArrayIn(19) = "2" Then
                                    item = objectArrayIn(18)
                                Else
                                    item = ""
                                End If
                            End If

                            If FrmPrincipale.chkTypesDeCalculs13.Checked = False Then
                                If objectArrayIn(19) = "0" Or objectArrayIn(19) = "1" Then
                                    item = objectArrayIn(18)
                                Else
                                    item = ""
                                End If
                            End If

                            ' Accepted column 18 values are appended one at a time, and the array
                            ' grows by one slot per match.
                            If item <> "" Then
                                intI = intI + 1
                                ReDim Preserve tblSearch(intI - 1)
                                tblSearch(intI - 1) = item
                            End If
                        Loop
                        ' The file is closed before Dir() moves on, so each file number is
                        ' released within its own iteration.
                        FileClose(fileNum)
                    End If 'Fin de test .vdd
                    item01 = Dir()
                Loop
            ' Catches indices beyond the listed cases, and -1 when spectral mode is off. It sets
            ' up the chooser as in case 2.
            Case Else
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant02.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 2
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
                ' These chooser controls are made visible only after Show, so the label text and
                ' list are in place once the form is displayed.
                frmChooseVerre.ControlVerre.lblRechercheVerre00.Visible = True
                frmChooseVerre.ControlVerre.lblRechercheVerre00.Text = TradText028
                frmChooseVerre.ControlVerre.ListRechercheVerre.Visible = True

        End Select





    End Sub

    ''' <summary>
    ''' Works like the first combo's handler for the other glazing component, which is tagged 1 in
    ''' IndexFabVerre_Filme and 3 in IndexFabriquant.
    ''' </summary>
    Private Sub cboFabricant03_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant03.SelectedIndexChanged
        Dim Fabricant As Short
        If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then Fabricant = cboFabricant03.SelectedIndex + 1
        If FrmPrincipale.chkTypesDeCalculs13.Checked = False Then Fabricant = cboFabricant03.SelectedIndex
        Atelier_Vitrage = 2
        frmSaisieDuVitrageModifEp.Close()
        frmChooseVerre.Close()
        '-----------------------------------------------------------------------------
        'Modification 31/08/2017 to delete the Error Selecteindex=index under zero
        Select Case Fabricant
            '-----------------------------------------------------------------------------
            Case 0 'Manufacturer not listed
                frmSaisieDuVitrageModifEp.Tag = cboFabricant03.Text
                frmSaisieDuVitrageModifEp.Show()
                IndexFabVerre_Filme = 1
            Case 2 'Manufacturer
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant03.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 3
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
            Case 1 'User Database : 'première version pour l'affichage de tout ce qui correpond aux épaisseurs
                frmRechercheVerre.Tag = cboFabricant03.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()
                IndexFabVerre_Filme = 1

                '-----------------------------------------------------------------------------------------
                'modification du 10/10/2017
                'Paths configured on Windows 10
                'Path for the VD_User Database on Windows Xp User Database


                Dim item As String
                Dim objectArrayIn As Object
                Dim item01 As String

                Dim intI As Short

                Dim loopVariable As Short
                Dim numberOfChar As Short


                Dim FILE_NAME As String
                Dim stringIn As String
                Dim fileNum As Short

                Dim tblSearch() As String

                loopVariable = 0
                intI = 0
                numberOfChar = 0
                ' Uses the same user-database scan and column 19 filter as the first combo.
                item01 = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\" & "*.vdd", FileAttribute.Normal)
                Do Until item01 = ""
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(item01))

                    If InStr(item01, ".vdd", CompareMethod.Text) > 0 Then
                        fileNum = FreeFile()
                        FILE_NAME = PATHTEMP & "\Base Utilisateur\Vitrages\" & item01
                        FileOpen(fileNum, FILE_NAME, OpenMode.Input, OpenAccess.Read, OpenShare.Shared) 'Ouverture du fichier pour Lecture
                        Do Until EOF(fileNum)
                            stringIn = LineInput(fileNum)
                            objectArrayIn = Split(stringIn, vbTab, -1, CompareMethod.Binary)
                            ReDim Preserve objectArrayIn(20)

                            If FrmPrincipale.chkTypesDeCalculs13.Checked = True Then
                                If objectArrayIn(19) = "1" Or objectArrayIn(19) = "2" Then
                                    item = objectArrayIn(18)
                                Else
                                    item = ""
                                End If
                            End If

                            If FrmPrincipale.chkTypesDeCalculs13.Checked = False Then
                                If objectArrayIn(19) = "0" Or objectArrayIn(19) = "1" Then
                                    item = objectArrayIn(18)
                                Else
                                    item = ""
                                End If
                            End If

                            If item <> "" Then
                                intI = intI + 1
                                ReDim Preserve tblSearch(intI - 1)
                                tblSearch(intI - 1) = item
                            End If
                        Loop
                        FileClose(fileNum)
                    End If 'Fin de test .vdd
                    item01 = Dir()
                Loop
            ' Besides opening the chooser, this branch resets the spectral flags so that only
            ' element 1 stays True.
            Case Else
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant03.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = FrmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 3
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()

                ' Each pass clears element i and then sets element 1 again, so element 1 ends True
                ' even after its own pass. With UBound 3 the result is False, True, False, False.
                For i As Short = 0 To UBound(arrSpectral_ModifEpaisseurVerreFeuil)
                    arrSpectral_ModifEpaisseurVerreFeuil(i) = False
                    arrSpectral_ModifEpaisseurVerreFeuil(1) = True
                Next
        End Select
    End Sub
    '------------------------------------------------------------------
    Private Sub TXTVerreFilm01_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TXTVerreFilm01.KeyUp
        'PA_MODIF 18/02/2009
        '$86  Records n'ont pas su virgule
        TXTVerreFilm01.Text = getNum(TXTVerreFilm01.Text)
        ' Replacing Text moves the caret, so it is put back at the end to let typing continue.
        TXTVerreFilm01.SelectionStart = Len(TXTVerreFilm01.Text)
        'FIN PA_MODIF
        If Not IsNumeric(Strings.Replace(TXTVerreFilm01.Text, ".", ",")) Then
            ' A period is swapped for a comma before the numeric test. An empty box raises no
            ' message, so the field can be cleared without a warning.
            If TXTVerreFilm01.Text <> "" Then _
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
        End If

    End Sub

    '---------------------------------------------------------------------------------
    Private Sub btnViewSpectral1_Click(sender As System.Object, e As System.EventArgs) Handles btnViewSpectral1.Click
        ' Selects database drawing for the next repaint. The inverse flag is taken from index 0,
        ' while the glass ID comes from index 1.
        flagDrawWithSql = True
        DrawSpectral.flagInverse_Module = arrModule2_Inverse(0)

        ' When the stored ID is zero or less, nothing is repainted. The flags above are still
        ' changed, so a later repaint uses them with the previous glassID.
        If arrGlassID_ModifEpaisseurVerreFeuil(1) > 0 Then
            glassID = arrGlassID_ModifEpaisseurVerreFeuil(1)
            Me.Refresh()
        End If

    End Sub
    Private Sub btnViewSpectral2_Click(sender As System.Object, e As System.EventArgs) Handles btnViewSpectral2.Click
        flagDrawWithSql = True
        DrawSpectral.flagInverse_Module = arrModule2_Inverse(1)

        ' This button pairs glass ID index 0 with inverse flag index 1, the reverse of the first
        ' button.
        If arrGlassID_ModifEpaisseurVerreFeuil(0) > 0 Then
            glassID = arrGlassID_ModifEpaisseurVerreFeuil(0)
            Me.Refresh()
        End If

    End Sub

    Private Sub btnViewSpectral3_Click(sender As System.Object, e As System.EventArgs) Handles btnViewSpectral3.Click
        ' Switches the panel to file drawing. The repaint reads the symmetric glass output file
        ' from the Temp folder.
        flagDrawWithSql = False
        sFileName = PATHTEMP & "\Temp\Spectral_Modif_Ep_Feuil_Sym_Glass_Energy_Final.out"
        Me.Refresh()
    End Sub

    Private Sub btnViewSpectral4_Click(sender As System.Object, e As System.EventArgs) Handles btnViewSpectral4.Click
        ' Switches the panel to file drawing. The repaint reads the laminated output file from the
        ' Temp folder.
        flagDrawWithSql = False
        sFileName = PATHTEMP & "\Temp\Spectral_Modif_Ep_Feuil_Sym_Laminated_Energy_Final.out"
        Me.Refresh()
    End Sub


    ''' <summary>
    ''' Loads the laminated output file and records its path in pathCalculSpectral. No repaint is
    ''' triggered here.
    ''' </summary>
    Private Sub btnViewSpectralGrid_Click(sender As System.Object, e As System.EventArgs) Handles btnViewSpectralGrid.Click
        Call DrawSpectral.LoadDataSpectral(PATHTEMP & "\Temp\Spectral_Modif_Ep_Feuil_Sym_Laminated_Energy_Final.out")
        pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Modif_Ep_Feuil_Sym_Laminated_Energy_Final.out"
    End Sub

    ''' <summary>
    ''' Runs on every repaint of the panel, including those caused by the buttons' Me.Refresh calls,
    ''' and reloads the data each time before drawing.
    ''' </summary>
    Private Sub pnlSpectral_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles pnlSpectral.Paint
        If flagDrawWithSql Then
            ' Database mode reads the spectral_energy data for the current glassID, and file mode
            ' reads sFileName.
            DrawSpectral.ReadFile_Sql("spectral_energy", glassID)
        Else
            DrawSpectral.ReadFile_Text(sFileName)
        End If
        ' glassID is passed even in file mode, so the drawing receives whatever ID the database
        ' buttons last stored.
        DrawSpectral.Draw_Trains(e, pnlSpectral, glassID)
    End Sub


End Class
