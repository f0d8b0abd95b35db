' Resets the window-study form to its default inputs, runs the New, Open, Save and Save As toolbar
' commands, and fills lookup values into text boxes when combo selections change. New clears
' isLoadedXPP50 while SetDefaultValue runs, so handlers that test the flag, such as the
' vertical-glazing one, skip Tranlate_Ug during the reset. Open and both save commands hand the
' file contents to LoadAllName_XPP50 and SaveAllName_XPP50 and share the current path through
' str_PathSave. Both Psi lookups read cbo_Cadre_Liaison directly: only index 1 computes and locks
' the Psi box, and any other index leaves it open for typing.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports System.Drawing.Printing
Imports System.IO
Imports System.Math
Imports System.Xml.XPath
Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

#Region "Projet frame functions"

    Private Sub btn_Resultats_GenererLeRapportPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Resultats_GenererLeRapportPDF.Click

    End Sub

    ''' <summary>
    ''' Puts every section back to its defaults in a fixed order: project, glazing, composition
    ''' grids, gas layers, opaque wall, mobile protection, then roller-shutter box. Assigning
    ''' SelectedIndex raises SelectedIndexChanged when the index actually changes, so the lookup
    ''' handlers below may rewrite dependent boxes while this runs. For example, with material 0,
    ''' link 1, spacer 0 and air 0, Select_Value_Psi leaves 0.06 in txt_Cadre_Psi.
    ''' </summary>
    Public Sub SetDefaultValue()
        'Projet

        txtInformations00.Text = String.Empty
        txtInformations01.Text = String.Empty
        txtInformations02.Text = String.Empty
        'Vitrages
        cbo_ParoiVitree_TypeDeParoiVitree.SelectedIndex = 2
        chk_ParoiVitree_AvecPartieOpaque.Checked = False
        chk_ParoiVitree_ExistenceDunStore.Checked = False
        chk_ParoiVitree_AvecCoffreVoletRoulant.Checked = False
        rbn_ParoiVitree_Verticale.Checked = True
        txt_ParoiVitree_Inclinee.Text = "90"
        txt_ParoiVitree_Hauteur.Text = "0"
        txt_ParoiVitree_Largeur.Text = "0"
        txt_ParoiVitree_SurfaceDeVitrage.Text = "0"
        txt_ParoiVitree_SurfaceMenuiserie.Text = "0"
        txt_ParoiVitree_SurfaceOpaque.Text = "0"
        txt_ParoiVitree_SurfaceCoffre.Text = "0"
        txt_Cadre_SurfaceAfDuCadre.Text = "0"
        chk_Cadre_AbsorptionForfaitaire.Checked = True
        ' 40 is also what index 0 of the absorption list yields through
        ' Select_Value_AbsorptionForfaitaire, so the box is correct whether or not the combo
        ' handler fires.
        txt_Cadre_AbsorptionConnue.Text = "40"
        cbo_Cadre_AbsorptionForfaitaire.SelectedIndex = 0
        cbo_Cadre_Materiaux.SelectedIndex = 0
        cbo_Cadre_Liaison.SelectedIndex = 1
        cbo_Cadre_Intercalaire.SelectedIndex = 0
        cbo_Cadre_TypeAir.SelectedIndex = 0
        ' The integer 2 becomes the text "2" through implicit conversion.
        txt_Cadre_UfmoyenCadre.Text = 2

        'Assembleur et composition
        'frmVITRAGE_Composition
        T_grdCarEne_Vitrages.Rows.Clear()
        ' Recreates four empty rows, one per glass; the cell-clearing loops further down index
        ' rows 0 to 3 and need these rows to exist.
        T_grdCarEne_Vitrages.RowCount = 4
        T_grdCarLum_Vitrages.Rows.Clear()
        T_grdCarLum_Vitrages.RowCount = 4
        cbo_Vitrage_NombreDeVerres.SelectedIndex = 1
        For i As Integer = 0 To 3
            ' i runs 0 to 3 but the names use 3 - i, so the glass controls are cleared from 03
            ' down to 00; the "00" format pads the index to two digits, giving names such as
            ' "cboFabricant03".
            CType(Me, SyneFen.frmXPP50).GetComboBoxByName(Me, "cboFabricant" & (3 - i).ToString("00")).Text = String.Empty
            CType(Me, SyneFen.frmXPP50).GetLabelByName(Me, "lblDesignation" & (3 - i).ToString("00")).Text = String.Empty
            CType(Me, SyneFen.frmXPP50).GetLabelByName(Me, "lblEpaisseurDeVerre" & (3 - i).ToString("00")).Text = "0"
            CType(Me, SyneFen.frmXPP50).GetControlByName(Me, "txtComposition" & (3 - i).ToString("00")).Text = String.Empty
            CType(Me, SyneFen.frmXPP50).GetLabelByName(Me, "lblTypeRech" & (3 - i).ToString("00")).Text = String.Empty
        Next
        'frmVITRAGE_Assemblage
        ' The gas flags are cleared first, as LoadAllName_XPP50 does, so that a click in a gas list of the
        ' previous study does not open a gas dialog when the defaults below are set.
        flagGaz02_XPP50 = False : flagGaz01_XPP50 = False : flagGaz00_XPP50 = False
        ' Same countdown as above over the three gas layers 02, 01 and 00.
        For i As Integer = 0 To 2
            changelblPourcentageDAire(lblPourcentageDAire02.Text)
            CType(Me, SyneFen.frmXPP50).GetComboBoxByName(Me, "cboGaz" & (2 - i).ToString("00")).Text = "Mixte"
            CType(Me, SyneFen.frmXPP50).GetComboBoxByName(Me, "cboGaz" & (2 - i).ToString("00")).SelectedIndex = 1
            ' The label receives whatever changelblPourcentageDAire returns for the argon/air mix
            ' string.
            CType(Me, SyneFen.frmXPP50).GetLabelByName(Me, "lblPourcentageDAire" & (2 - i).ToString("00")).Text = changelblPourcentageDAire("Argon 90% - Air 10%")
            CType(Me, SyneFen.frmXPP50).GetComboBoxByName(Me, "cboEpaisseurDeLame" & (2 - i).ToString("00")).Text = String.Empty
            ' Clearing the box first makes "16" a real text change even when it already showed 16,
            ' so text-change handlers on the thickness box still run.
            CType(Me, SyneFen.frmXPP50).GetComboBoxByName(Me, "cboEpaisseurDeLame" & (2 - i).ToString("00")).Text = "16"
        Next
        txt_Vitrage_CoefficientUgMoyen.Text = "0.88"
        'valeur de l'epaisseur totale
        Epaisseur_Total()

        'frmPopulateEnergetique
        'Nettoyage frmPopulateEnergetique
        For i As Integer = 0 To 3
            ' Columns 1 to 7 are cleared and column 0 of the energy grid is left as it is, unlike
            ' the light grid below, which clears columns 0 to 4.
            For j As Integer = 1 To 7
                T_grdCarEne_Vitrages.Rows.Item(i).Cells(j).Value = String.Empty
            Next
        Next

        'frmPopulateLuminosite
        For i As Integer = 0 To 3
            For j As Integer = 0 To 4
                T_grdCarLum_Vitrages.Rows.Item(i).Cells(j).Value = String.Empty
            Next
        Next

        'Parois opaques
        'frmPAROIS_composition
        'verre1 : grandeur par défault
        val00_Argon = 90
        val00_Krypton = 0
        val00_Xenon = 0

        'verre2 : grandeur par défault
        val01_Argon = 90
        val01_Krypton = 0
        val01_Xenon = 0

        'verre3 
        val02_Argon = 90
        val02_Krypton = 0
        val02_Xenon = 0

        txt_ParoiOpaque_SurfaceOpaque.Text = "0"
        txt_ParoiOpaque_Lp.Text = "0"
        txt_ParoiOpaque_SaisisUpUtile.Text = "4"
        cbo_ParoiOpaque_TypePanneau.SelectedIndex = 0
        cbo_ParoiOpaque_Lamda.SelectedIndex = 0
        chk_ParoiOpaque_AbsorptionForfaitaire.Checked = True
        txt_ParoiOpaque_AbsorptionOpaque.Text = "40"
        cbo_ParoiOpaque_AbsorptionForfaitaire.SelectedIndex = 0
        ' Cleared by index as well as by text (Mono keeps the index when only the text is cleared),
        ' so that setting the type again, here or from an opened study, is a change and its handler runs.
        cboStore02.SelectedIndex = -1
        cboStore02.Text = String.Empty
        cboStore03.Enabled = False
        ' The second blind list is disabled and emptied until a blind type is chosen again.
        cboStore03.SelectedText = String.Empty
        txtStore10.Text = String.Empty
        txtStore04.Text = String.Empty
        cbo_ProtectionMobile_Possition.SelectedIndex = 0
        txt_ProtectionMobile_DistanceStoreVitrage.Text = "50"
        txtStore05.Text = String.Empty
        chk_ProtectionMobile_CaracteristiquesDonne.Enabled = True
        chk_ProtectionMobile_CaracteristiquesDonne.Checked = True
        chk_ProtectionMobile_CaracteristiquesMatrices.Enabled = False
        cbo_ProtectionMobile_InclinaisonDesLames.Enabled = True
        ' Index 3 is selected in both blade lists so that they start from the same row.
        cbo_ProtectionMobile_InclinaisonDesLames.SelectedIndex = 3
        cbo_ProtectionMobile_AngleDeProfilreel.Enabled = True
        cbo_ProtectionMobile_AngleDeProfilreel.SelectedIndex = 3
        txt_ProtectionMobile_DistanceAxes.Enabled = False
        txt_ProtectionMobile_LargeurLame.Text = "20"
        ' The axis distance is filled even though its box was just disabled, so it still carries a
        ' value.
        txt_ProtectionMobile_DistanceAxes.Text = "17.4"
        txt_ProtectionMobile_Haut.Text = "0"
        txt_ProtectionMobile_Lateraux.Text = "50"
        txt_ProtectionMobile_Bas.Text = "50"
        cboTypeSaisie.SelectedIndex = 1
        cbo_Cadre_TypeSaisie.SelectedIndex = 1
        cboClassePermeabilite.SelectedIndex = 0
        cboTypeFermetures.SelectedIndex = 0
        ' Fills the mobile-protection grid with its default rows before the blade tint list is
        ' reset and locked.
        SetDefaultValue_ProtectionMobile_DataGridView()
        cbo_ProtectionMobile_TeinteDesLames.SelectedIndex = 0
        cbo_ProtectionMobile_TeinteDesLames.Enabled = False
        'frm_CoffreVoletRoulant
        txtProjet_Infos()
        cboStore02.SelectedIndex = 1
        txt_Coffre_SurfaceAcDuCoffre.Text = "0"
        txt_Coffre_Coefficient.Text = "4"
        chk_Coffre_AbsorptionForfaitaire.Checked = True
        txt_Coffre_AbsorptionCoffre.Text = "40"
        cbo_Coffre_AbsorptionForfaitaire.SelectedIndex = 0

    End Sub

    Private Sub Tbar02_Nouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar02_Nouveau.Click
        ' Lowering the flag during the reset stops flag-aware handlers from recalculating on
        ' half-set inputs; it is raised again only after the form is fully reset.
        isLoadedXPP50 = False

        SetDefaultValue()

        ' Reopens the frame input type and the two length boxes and gives them a white background
        ' so they can be edited.
        cbo_Cadre_TypeSaisie.Enabled = True
        txt_Vitrage_GrandeLgSomme.Enabled = True
        txt_Vitrage_GrandeLgSomme.BackColor = Color.White
        txt_ParoiOpaque_Lp.Enabled = True
        txt_ParoiOpaque_Lp.BackColor = Color.White

        TabControlXPP50.SelectedTab = Tab_ParoiVitree
        ' Size takes integers, so the scaled Single values are rounded to even: with ratioDPI
        ' 1.25, 866 becomes 1082.5, then 1082, and 550 becomes 687.5, then 688.
        Me.Size = New Size(CSng(866 * ratioDPI), CSng(550 * ratioDPI))
        isLoadedXPP50 = True
    End Sub

    Private Sub Tbar02_Ouvrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar02_Ouvrir.Click
        Dim strFileName As String
        Dim openFileDialog As New OpenFileDialog
        With openFileDialog
            ' The dialog starts from the last used path when there is one, and otherwise from
            ' PATHTEMP.
            If str_PathSave <> "" Then
                .InitialDirectory = str_PathSave
            Else
                .InitialDirectory = PATHTEMP
            End If
            .Filter = "(*.fs)|*.fs|All files (*.*)|*.*"
            .FilterIndex = 1
        End With
        If openFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strFileName = openFileDialog.FileName
            ' An accepted dialog with no name leaves the current study untouched.
            If strFileName = "" Then Exit Sub
            MyFileName = strFileName
            ' Storing the path makes a later Save write back to this file without asking for a
            ' name.
            str_PathSave = MyFileName
            ' The form itself is passed, so the loader fills the controls of this instance.
            LoadAllName_XPP50(Me, MyFileName, True)
        End If
        openFileDialog.Dispose()
        openFileDialog = Nothing

    End Sub

    ''' <summary>
    ''' With a known path, the study is saved in place behind a backup; without one, the user is
    ''' asked for a name first. Any failure, including a rethrown save error, ends in the Catch
    ''' below.
    ''' </summary>
    Private Sub Tbar02_Enregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar02_Enregistrer.Click
        Dim saveFileDialog As New SaveFileDialog
        Dim NumFile As Short
        Try
            If str_PathSave <> "" Then
                Dim str_Backup As String = String.Empty
                ' Dir returns an empty string when the file is missing, so a first save to a new
                ' path makes no backup and has nothing to restore.
                If Dir(str_PathSave) <> "" Then
                    str_Backup = Path.GetTempFileName()
                    ' The old file is copied to a temporary file and then deleted, so
                    ' SaveAllName_XPP50 writes a fresh file.
                    File.Copy(str_PathSave, str_Backup, True)
                    Kill(str_PathSave)
                End If
                Try
                    SaveAllName_XPP50(Me, str_PathSave, True)
                Catch
                    ' On failure the previous contents are put back before the error is rethrown
                    ' to the outer handler, which shows the message.
                    If str_Backup <> "" Then File.Copy(str_Backup, str_PathSave, True)
                    Throw
                End Try
                ' The backup is removed only after a successful save; after a failure it stays in
                ' the temp folder.
                If str_Backup <> "" Then File.Delete(str_Backup)
                Exit Sub
            Else
                With saveFileDialog
                    .DefaultExt = "fs"
                    .InitialDirectory = str_PathSave
                    .FileName = TradText_SaveFileDefaultName
                    .Filter = "(*.fs)|*.fs|All files (*.*)|*.*"
                    .FilterIndex = 1
                    .OverwritePrompt = True
                    .Title = Tradtext_SaveFileDialog_Title
                End With

                ' Only an accepted dialog with a name sets str_PathSave, so later Save clicks go
                ' straight to that file.
                If saveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    str_PathSave = saveFileDialog.FileName
                    NumFile = FreeFile()
                    If str_PathSave <> "" Then SaveAllName_XPP50(Me, str_PathSave, True)
                End If
            End If
            saveFileDialog.Dispose()
            saveFileDialog = Nothing
        Catch ex As Exception

            ' Error number 0 passes silently; any other failure shows TradText153.
            If Not Err.Number = 0 Then
                MsgBox(TradText153, MsgBoxStyle.Critical, TradText070)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Always asks for a file name, starting from the current path or from the default name under
    ''' PATHTEMP, then saves and makes that file the current path.
    ''' </summary>
    Private Sub Tbar02_Enregistrersous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar02_Enregistrersous.Click
        Dim full As String

        ' This local shadows the MyFileName set by Open, so Save As updates only str_PathSave.
        Dim MyFileName As String
        Dim NumFile As Short
        Dim saveFileDialog As New SaveFileDialog

        If str_PathSave <> "" Then
            saveFileDialog.FileName = str_PathSave
        Else
            saveFileDialog.FileName = PATHTEMP & "\" & TradText_SaveFileDefaultName
            saveFileDialog.InitialDirectory = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, PATHTEMP)
        End If

        With saveFileDialog
            .DefaultExt = "fs"
            .Filter = "(*.fs)|*.fs|All files (*.*)|*.*"
            .FilterIndex = 1
            .OverwritePrompt = True
            .Title = Tradtext_SaveFileDialog_Title
        End With

        If saveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' The dialog returns a full path, and Path.Combine returns its second argument
                ' unchanged when that argument is rooted, so the chosen path is kept as it is.
                full = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, saveFileDialog.FileName)
                MyFileName = full
                NumFile = FreeFile()
                If MyFileName <> "" Then
                    str_PathSave = MyFileName

                    SaveAllName_XPP50(Me, MyFileName, True)
                End If
            Catch ex As Exception
                Throw ex
            End Try
        End If
        saveFileDialog.Dispose()
        saveFileDialog = Nothing
    End Sub 'Tbar02_click_Enregistrersous

#End Region

#Region "Component Vitrage"
    Private Sub rbn_ParoiVitree_Verticale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn_ParoiVitree_Verticale.CheckedChanged
        ' Choosing vertical forces the tilt to 90 degrees; the integer becomes the text "90".
        If rbn_ParoiVitree_Verticale.CheckState = CheckState.Checked Then
            txt_ParoiVitree_Inclinee.Text = 90
            ' Ug is recalculated only once the form is loaded, so resets and file loads that check
            ' this button do not trigger it.
            If isLoadedXPP50 Then
                Tranlate_Ug()
            Else
                Exit Sub
            End If


        End If
    End Sub

#Region "Cadre"
    '#5 : Get Cadre Psi
    Private Sub cbo_Cadre_Materiaux_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_Cadre_Materiaux.SelectedIndexChanged
        ' Recomputes the frame Psi from material, spacer and air whenever the material changes.
        Select_Value_Psi(cbo_Cadre_Materiaux, cbo_Cadre_Intercalaire, cbo_Cadre_TypeAir, txt_Cadre_Psi)
    End Sub

    '#7 : change in case of forfaitaire to wite 
    Private Sub cbo_Cadre_AbsorptionForfaitaire_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_Cadre_AbsorptionForfaitaire.SelectedIndexChanged
        ' Copies the fixed absorption for the chosen class into the known-absorption box.
        Select_Value_AbsorptionForfaitaire(cbo_Cadre_AbsorptionForfaitaire, txt_Cadre_AbsorptionConnue)
    End Sub

#End Region

    ''' <summary>
    ''' Maps material index 0, 1 or 2 to 4, 1.8 or 0.16; any other index, including -1 when nothing
    ''' is selected, leaves the box unchanged.
    ''' </summary>
    Public Sub Select_Value_Materiaux(ByRef cboBox As ComboBox, ByRef txtBox As TextBox)
        Select Case cboBox.SelectedIndex
            Case 0
                txtBox.Text = "4"
            Case 1
                txtBox.Text = "1.8"
            Case 2
                txtBox.Text = "0.16"
        End Select
    End Sub
    ''' <summary>
    ''' Index n from 0 to 3 gives 40 + 20 × n, so index 2 gives 80; other indexes leave the text as
    ''' it is. It serves the frame, opaque-wall and box absorption lists.
    ''' </summary>
    Public Sub Select_Value_AbsorptionForfaitaire(ByRef cboBox As ComboBox, ByRef txtBox As TextBox)
        Select Case cboBox.SelectedIndex
            Case 0
                txtBox.Text = "40"
            Case 1
                txtBox.Text = "60"
            Case 2
                txtBox.Text = "80"
            Case 3
                txtBox.Text = "100"
        End Select
    End Sub

    ''' <summary>
    ''' Maps index 0, 1 or 2 to 0.08, 0.11 or 0.14 and leaves the box unchanged otherwise.
    ''' </summary>
    Public Sub Select_Value_LaResistance(ByRef cboBox As ComboBox, ByRef txtBox As TextBox)
        Select Case cboBox.SelectedIndex
            Case 0
                txtBox.Text = "0.08"
            Case 1
                txtBox.Text = "0.11"
            Case 2
                txtBox.Text = "0.14"
        End Select
    End Sub

    Private Sub btn_ParoiVitree_Assistant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ParoiVitree_Assistant.Click
        ' Uses the form's default instance; Activate brings it to the front even when it was
        ' already open.
        frmAssistant.Show()
        frmAssistant.Activate()
    End Sub

    Private Sub cbo_Cadre_Liaison_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_Cadre_Liaison.SelectedIndexChanged
        ' Index 0 means the Psi is typed in: the spacer and air lists are locked and the Psi box
        ' is opened and focused. Index 1 locks the box in yellow and fills it from the table.
        Select Case cbo_Cadre_Liaison.SelectedIndex
            Case 0
                cbo_Cadre_Intercalaire.Enabled = False
                cbo_Cadre_TypeAir.Enabled = False
                txt_Cadre_Psi.Enabled = True
                txt_Cadre_Psi.BackColor = Color.White
                txt_Cadre_Psi.Focus()
            Case 1
                ' The spacer label is only ever made visible here; index 0 does not hide it.
                lbl_Cadre_TypeIntercalaire.Visible = True
                cbo_Cadre_Intercalaire.Enabled = True
                cbo_Cadre_TypeAir.Enabled = True
                txt_Cadre_Psi.Enabled = False
                txt_Cadre_Psi.BackColor = Color.FromArgb(255, 255, 128)
                Select_Value_Psi(cbo_Cadre_Materiaux, cbo_Cadre_Intercalaire, cbo_Cadre_TypeAir, txt_Cadre_Psi)


        End Select
    End Sub
    ''' <summary>
    ''' Looks up Psi in a three-level table of material (0 to 2), spacer (0 to 1) and air type (0 to
    ''' 1); for example material 2, spacer 1, air 0 gives 0.01. An index outside these ranges leaves
    ''' the text unchanged while the box is still locked. The gate is always cbo_Cadre_Liaison,
    ''' whatever combos are passed in.
    ''' </summary>
    Public Sub Select_Value_Psi(ByRef cboBox1 As ComboBox, ByRef cboBox2 As ComboBox, ByRef cboBox3 As ComboBox, ByRef txtBox As TextBox)
        If cbo_Cadre_Liaison.SelectedIndex = 1 Then
            txtBox.Enabled = False
            Select Case cboBox1.SelectedIndex
                Case 0
                    Select Case cboBox2.SelectedIndex
                        Case 0
                            Select Case cboBox3.SelectedIndex
                                Case 0
                                    txtBox.Text = "0.06"
                                Case 1
                                    txtBox.Text = "0.08"
                            End Select
                        Case 1
                            Select Case cboBox3.SelectedIndex
                                Case 0
                                    txtBox.Text = "0.05"
                                Case 1
                                    txtBox.Text = "0.06"
                            End Select
                    End Select
                Case 1
                    Select Case cboBox2.SelectedIndex
                        Case 0
                            Select Case cboBox3.SelectedIndex
                                Case 0
                                    txtBox.Text = "0.08"
                                Case 1
                                    txtBox.Text = "0.11"
                            End Select
                        Case 1
                            Select Case cboBox3.SelectedIndex
                                Case 0
                                    txtBox.Text = "0.06"
                                Case 1
                                    txtBox.Text = "0.08"
                            End Select
                    End Select
                Case 2
                    Select Case cboBox2.SelectedIndex
                        Case 0
                            Select Case cboBox3.SelectedIndex
                                Case 0
                                    txtBox.Text = "0.02"
                                Case 1
                                    txtBox.Text = "0.05"
                            End Select
                        Case 1
                            Select Case cboBox3.SelectedIndex
                                Case 0
                                    txtBox.Text = "0.01"
                                Case 1
                                    txtBox.Text = "0.04"
                            End Select
                    End Select
            End Select
        Else
            ' Outside calculated mode the box is only unlocked, and its current text is kept for
            ' manual editing.
            txtBox.Enabled = True
        End If

    End Sub

    Private Sub cbo_Cadre_Intercalaire_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_Cadre_Intercalaire.SelectedIndexChanged
        ' Spacer and air changes rerun the same lookup so that Psi follows all three selections.
        Select_Value_Psi(cbo_Cadre_Materiaux, cbo_Cadre_Intercalaire, cbo_Cadre_TypeAir, txt_Cadre_Psi)
    End Sub

    Private Sub cbo_Cadre_TypeAir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_Cadre_TypeAir.SelectedIndexChanged
        Select_Value_Psi(cbo_Cadre_Materiaux, cbo_Cadre_Intercalaire, cbo_Cadre_TypeAir, txt_Cadre_Psi)
    End Sub

#End Region

#Region "Composition : Gaz et lame "


#End Region

#Region "Composition : Rechercher"

#End Region

#Region "ProjetModule.vb"


#End Region

#Region "Paroi opaque"


    ''' <summary>
    ''' Looks up the opaque-wall Psi from panel type (0 to 2) and lambda class (0 to 1); for example
    ''' type 1 with lambda 1 gives 0.20. Like the frame lookup, it is gated by the frame link combo,
    ''' so the opaque Psi box is editable whenever that combo is not at index 1.
    ''' </summary>
    Public Sub Select_Value_Psi_p(ByRef cboBox1 As ComboBox, ByRef cboBox2 As ComboBox, ByRef txtBox As TextBox)

        If cbo_Cadre_Liaison.SelectedIndex = 1 Then
            txtBox.Enabled = False
            Select Case cboBox1.SelectedIndex
                Case 0
                    Select Case cboBox2.SelectedIndex
                        Case 0
                            txtBox.Text = "0.17"
                        Case 1
                            txtBox.Text = "0.26"
                    End Select
                Case 1
                    Select Case cboBox2.SelectedIndex
                        Case 0
                            txtBox.Text = "0.14"
                        Case 1
                            txtBox.Text = "0.20"
                    End Select
                Case 2
                    Select Case cboBox2.SelectedIndex
                        Case 0
                            txtBox.Text = "0.12"
                        Case 1
                            txtBox.Text = "0.17"
                    End Select
            End Select
        Else
            txtBox.Enabled = True
        End If
    End Sub

    Private Sub cbo_ParoiOpaque_TypePanneau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_ParoiOpaque_TypePanneau.SelectedIndexChanged
        ' Panel type and lambda changes both rerun the lookup, so the Psi box follows either
        ' selection.
        Select_Value_Psi_p(cbo_ParoiOpaque_TypePanneau, cbo_ParoiOpaque_Lamda, txt_ParoiOpaque_Psi)
    End Sub

    Private Sub cbo_ParoiOpaque_Lamda_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_ParoiOpaque_Lamda.SelectedIndexChanged
        Select_Value_Psi_p(cbo_ParoiOpaque_TypePanneau, cbo_ParoiOpaque_Lamda, txt_ParoiOpaque_Psi)
    End Sub

    Private Sub cbo_ParoiOpaque_AbsorptionForfaitaire_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_ParoiOpaque_AbsorptionForfaitaire.SelectedIndexChanged
        ' The opaque wall uses the same 40-to-100 absorption scale as the frame.
        Select_Value_AbsorptionForfaitaire(cbo_ParoiOpaque_AbsorptionForfaitaire, txt_ParoiOpaque_AbsorptionOpaque)
    End Sub


#End Region

#Region "ProtectionMobile"


#End Region

#Region "Coffre"

    Private Sub cbo_Coffre_AbsorptionForfaitaire_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_Coffre_AbsorptionForfaitaire.SelectedIndexChanged
        ' The roller-shutter box uses the same absorption mapping, written into its own absorption
        ' box.
        Select_Value_AbsorptionForfaitaire(cbo_Coffre_AbsorptionForfaitaire, txt_Coffre_AbsorptionCoffre)
    End Sub

#End Region

End Class
