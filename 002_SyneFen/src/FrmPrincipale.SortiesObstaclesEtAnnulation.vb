' Handles part of the main form's input. Most handlers check a text box when focus leaves it, by
' passing it to checkInputTextbox or checkInputResultTextbox. Others save and restore an undo
' snapshot of the whole form in a fixed file under PATHTEMP\DefaultFiles, and keep the spectral
' blind checkbox, its labels and the layout of frmSaisieDuStoreToile in step. Tab and frame clicks
' select the matching node in AdvTree_Select_Toolbox. Smaller helpers open the XP50 and licence
' forms, write or delete a language file, end an updater process named in a pid file, and keep the
' allège lateral space no larger than the allège distance.
#Region "Imports"

Imports SyneFen.Outils_Carac_Verres
Imports SyneFen.Outils
Imports SyneFen.Outils_Calcul
Imports SyneFen.UsedDB
Imports Microsoft.VisualBasic
Imports SyneFen.ConstantesGlobales
Imports System.Drawing.Point
Imports System.Enum
Imports System.Array
Imports System.Math
Imports System.Object
Imports System.String
Imports System.Convert
Imports System.Windows
Imports System.Windows.Forms
Imports System.Data.Odbc
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.DateTime
Imports System.Security
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Imports System.Runtime.CompilerServices
Imports System.Dynamic
Imports DevComponents.DotNetBar2
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
#End Region

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Code : Bases - Généralités"

    ''' <summary>
    ''' Each Leave handler in this group passes its own box to checkInputTextbox, so a value is
    ''' checked only when focus leaves the box, not on every keystroke.
    ''' </summary>
    Private Sub txtMecanique02_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMecanique02.Leave
        checkInputTextbox(txtMecanique02)
    End Sub

    Private Sub txtMecanique03_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMecanique03.Leave
        checkInputTextbox(txtMecanique03)
    End Sub

    Private Sub txtMecanique04_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMecanique04.Leave
        checkInputTextbox(txtMecanique04)
    End Sub

    'obstacle 00 - Saisie en fonction de la disposition de l'obstacle
    Private Sub TxtHauteurObstacle00_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHauteurObstacle00.Leave
        ' Obstacle 00 has four boxes checked on leave: height, width, distance and top space.
        checkInputTextbox(TxtHauteurObstacle00)
    End Sub

    Private Sub txtLargeurObstacle00_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLargeurObstacle00.Leave
        checkInputTextbox(txtLargeurObstacle00)
    End Sub

    Private Sub txtDistanceObstacle00_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDistanceObstacle00.Leave
        checkInputTextbox(txtDistanceObstacle00)

    End Sub

    Private Sub txtEspace_HautObstacle00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEspace_HautObstacle00.Leave
        checkInputTextbox(txtEspace_HautObstacle00)
    End Sub

    'obstacle 01 - Saisie en fonction de la disposition de l'obstacle 
    Private Sub txtResist_ThermObstacle01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResist_ThermObstacle01.Leave
        ' Thermal resistance boxes go to checkInputResultTextbox, a different check from the one
        ' used for the obstacle dimension boxes.
        checkInputResultTextbox(txtResist_ThermObstacle01)
    End Sub
    Private Sub TxtHauteurObstacle01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHauteurObstacle01.Leave
        checkInputTextbox(TxtHauteurObstacle01)
    End Sub

    Private Sub txtLargeurObstacle01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLargeurObstacle01.Leave
        checkInputTextbox(txtLargeurObstacle01)
    End Sub

    Private Sub txtDistanceObstacle01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDistanceObstacle01.Leave
        checkInputTextbox(txtDistanceObstacle01)
    End Sub

    'obstacle 02 - Saisie en fonction de la disposition de l'obstacle 
    Private Sub txtResist_ThermObstacle02_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResist_ThermObstacle02.Leave
        checkInputResultTextbox(txtResist_ThermObstacle02)
    End Sub

    Private Sub TxtHauteurObstacle02_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHauteurObstacle02.Leave
        checkInputTextbox(TxtHauteurObstacle02)
    End Sub

    Private Sub txtLargeurObstacle02_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLargeurObstacle02.Leave
        checkInputTextbox(txtLargeurObstacle02)
    End Sub

    Private Sub txtDistanceObstacle02_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDistanceObstacle02.Leave
        checkInputTextbox(txtDistanceObstacle02)
    End Sub

    'obstacle 03 - Saisie en fonction de la disposition de l'obstacle 
    Private Sub txtResist_ThermObstacle03_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResist_ThermObstacle03.Leave
        checkInputResultTextbox(txtResist_ThermObstacle03)
    End Sub

    ''' <summary>
    ''' For obstacles 03 and 04, only width, distance and thermal resistance have Leave checks here;
    ''' no height box is handled for them.
    ''' </summary>
    Private Sub txtLargeurObstacle03_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLargeurObstacle03.Leave
        checkInputTextbox(txtLargeurObstacle03)
    End Sub

    Private Sub txtDistanceObstacle03_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDistanceObstacle03.Leave
        checkInputTextbox(txtDistanceObstacle03)
    End Sub

    'obstacle 04 - Saisie en fonction de la disposition de l'obstacle 
    Private Sub txtResist_ThermObstacle04_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResist_ThermObstacle04.Leave
        checkInputResultTextbox(txtResist_ThermObstacle04)
    End Sub

    Private Sub txtLargeurObstacle04_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLargeurObstacle04.Leave
        checkInputTextbox(txtLargeurObstacle04)
    End Sub

    Private Sub txtDistanceObstacle04_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDistanceObstacle04.Leave
        checkInputTextbox(txtDistanceObstacle04)
    End Sub

    ''' <summary>
    ''' For obstacle 05, only the thermal resistance box is checked here.
    ''' </summary>
    Private Sub txtResist_ThermObstacle05_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResist_ThermObstacle05.Leave
        checkInputResultTextbox(txtResist_ThermObstacle05)
    End Sub

    'Allege
    Private Sub txtTe_Allege_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTe_Allege.Leave
        ' The three allège boxes use the same dimension check as the obstacle boxes.
        checkInputTextbox(txtTe_Allege)
    End Sub

    Private Sub txtRe_Allege_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRe_Allege.Leave
        checkInputTextbox(txtRe_Allege)
    End Sub

    Private Sub txtEm_Allege_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEm_Allege.Leave
        checkInputTextbox(txtEm_Allege)
    End Sub

    'saisie du radiateur
    Private Sub txtRadiateur00_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRadiateur00.Leave
        ' Radiator boxes 00 to 04 each get the standard check when focus leaves them.
        checkInputTextbox(txtRadiateur00)
    End Sub

    Private Sub txtRadiateur01_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRadiateur01.Leave
        checkInputTextbox(txtRadiateur01)
    End Sub

    Private Sub txtRadiateur02_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRadiateur02.Leave
        checkInputTextbox(txtRadiateur02)
    End Sub

    Private Sub txtRadiateur03_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRadiateur03.Leave
        checkInputTextbox(txtRadiateur03)
    End Sub

    Private Sub txtRadiateur04_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRadiateur04.Leave
        checkInputTextbox(txtRadiateur04)
    End Sub

    Private Sub btnShowObstacle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowObstacle.Click
        ' The calculation types change only when the user answers Yes. Any other answer leaves
        ' every checkbox as it was.
        Dim rep_Inst As Short = MsgBox(TradText441, vbYesNo + vbCritical + vbQuestion, textVersion)
        If rep_Inst = vbYes Then
            ' The six calculation types 02, 04, 07, 09, 10 and 11 are cleared, together with the
            ' store option. Controle_saisie is called last, so it runs on the already cleared
            ' state.
            chkTypesDeCalculs02.CheckState = CheckState.Unchecked
            chkTypesDeCalculs04.CheckState = CheckState.Unchecked
            chkTypesDeCalculs07.CheckState = CheckState.Unchecked
            chkTypesDeCalculs09.CheckState = CheckState.Unchecked
            chkTypesDeCalculs10.CheckState = CheckState.Unchecked
            chkTypesDeCalculs11.CheckState = CheckState.Unchecked
            chkStore00.Checked = False
            Call Controle_saisie()

        End If

    End Sub

    Private Sub cmdThermiqueToDifine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdThermiqueToDifine.Click
        ' Opens frmMapWorld with no other state set up first.
        frmMapWorld.Show()

    End Sub

    Private Sub btnSaveFileUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFileUndo.Click
        Try

            ' Dir returns "" when the file is missing, so Kill runs only on an existing undo file.
            ' Each save replaces the last one, which means only one undo level is kept.
            If Dir(PATHTEMP & "\DefaultFiles\" & "Default_user_undo.sv") <> "" Then Kill(PATHTEMP & "\DefaultFiles\" & "Default_user_undo.sv")

            ' SaveAllName writes the form's state to the same fixed path that
            ' btnRestoreFileUndo_Click reads back.
            SaveAllName(Me, PATHTEMP & "\DefaultFiles\" & "Default_user_undo.sv", True)

        Catch ex As Exception

            ' Error 0 (vbEmpty) passes without a message; any other failure shows TradText153.
            If Err().Number <> vbEmpty Then
                Dim rep_Inst As Short = MsgBox(TradText153, MsgBoxStyle.Critical, TradText070)
            End If

        End Try
    End Sub

    Private Sub btnRestoreFileUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreFileUndo.Click
        ' The log file records which document was loaded by this restore.
        Dim Log_File As String = PATHTEMP & "\Temp\FileOpen_Log.txt"
        Dim MyDoc As String
        Try

            MyDoc = PATHTEMP & "\DefaultFiles\" & "Default_user_undo.sv"

            ' If no undo snapshot has been saved yet, the restore does nothing and shows no
            ' message.
            If Not File.Exists(MyDoc) Then
                Exit Sub
            End If


            ' The file loaded is the undo file checked above.
            MyFileName = MyDoc
            ' After the restore, both MyFileName and sPathSave hold the undo file path. Any later
            ' code that reads sPathSave therefore sees that path.
            sPathSave = MyFileName

            ' Pending UI messages are processed before loading. An exception at any later step
            ' ends the restore silently, with whatever steps came before it already applied.
            Application.DoEvents()
            ' The order is: load the values, write the log, rebuild the opened-files menu, then
            ' redraw the glazing drawing from the loaded values.
            LoadAllName(Me, MyFileName, True)
            Write_File_Log(Log_File, MyDoc)
            Load_Menu_File_Opened()
            Draw_frmCompositionVitrage_Virtage()

            ' For each listed mechanical checkbox that is unchecked after the load, its
            ' CheckValueChanged handler is called directly. This makes the unchecked-state logic
            ' run on the restored values. Checked boxes are not replayed here.
            If chkMecanique00.CheckState = CheckState.Unchecked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
            ' The loop counter indexes nothing; each value of i just picks one hard-coded
            ' checkbox. Across the three loops, only boxes 02–04, 06–09, 18 and 19 are replayed,
            ' besides 00.
            For i = 2 To 4
                If i = 2 Then
                    If chkMecanique02.CheckState = CheckState.Unchecked Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
                ElseIf i = 3 Then
                    If chkMecanique03.CheckState = CheckState.Unchecked Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
                ElseIf i = 4 Then
                    If chkMecanique04.CheckState = CheckState.Unchecked Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
                End If

            Next i

            For i = 6 To 9
                If i = 6 Then
                    If chkMecanique06.CheckState = CheckState.Unchecked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                ElseIf i = 7 Then
                    If chkMecanique07.CheckState = CheckState.Unchecked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                ElseIf i = 8 Then
                    If chkMecanique08.CheckState = CheckState.Unchecked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                ElseIf i = 9 Then
                    If chkMecanique09.CheckState = CheckState.Unchecked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                End If

            Next i

            For i = 18 To 19
                If i = 18 Then
                    If chkMecanique18.CheckState = CheckState.Unchecked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
                ElseIf i = 19 Then
                    If chkMecanique19.CheckState = CheckState.Unchecked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
                End If

            Next i
            ' These finishing steps run only after all the checkbox handlers have run: the glass
            ' characteristics are saved, two flags are raised, then Test_Allege_Obst and
            ' Grisage_Clef are called.
            Sauvegarde_Carac_Verres()
            Appel_Lecture_Carac_Verre = True
            Test_Lame_store = True
            Test_Allege_Obst()
            Grisage_Clef()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub cmdViewSpectraStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewSpectraStore.Click

        ' The shared label texts, table name, title and frmSpectra's ID and flags are all set
        ' before Show, so they are in place when the spectra form opens.
        TradText406 = "Ref1"
        TradText407 = "Ref2"
        strNameTableSQL = "spectral_store"

        frmSpectra.ID = id_spectral_store
        frmSpectra.Text = chkTypesDeCalculs13.Text
        ' The title joins three store fields with " - ", for example "A - B - C".
        titleSpectra = cboStore03.Text & " - " & txtStore10.Text & " - " & txtStore04.Text
        flagSpectraGlobal = False
        frmSpectra.gbxMenu.Visible = False
        frmSpectra.Flag_Inverse = inverse_the_face_store
        frmSpectra.Show()

    End Sub
    Private Sub chkSpectralStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpectralStore.CheckedChanged

        ' addValueStore runs first on every change, whatever the enabled or checked state.
        Call addValueStore()

        ' There are three states. When enabled and checked, index 0 of cboStore02 hides both
        ' labels. When enabled but unchecked, or when disabled, index 0 shows lblStore21 and hides
        ' lblStore18. Any other index shows both labels in all three states.
        If chkSpectralStore.Enabled Then

            If chkSpectralStore.Checked Then

                ' The index becomes 1 and the view button is enabled only when a spectral store id
                ' is set (greater than 0). With id 0, both keep their previous values.
                If id_spectral_store > 0 Then
                    spectral_store_index = 1
                    cmdViewSpectraStore.Enabled = True
                End If

                If cboStore02.SelectedIndex = 0 Then
                    lblStore21.Visible = False
                    lblStore18.Visible = False
                Else
                    lblStore21.Visible = True
                    lblStore18.Visible = True
                End If

            Else

                ' Unchecking resets the spectral index to 0, so the spectral data is marked as not
                ' in use.
                spectral_store_index = 0
                cmdViewSpectraStore.Enabled = False

                If cboStore02.SelectedIndex = 0 Then
                    lblStore21.Visible = True
                    lblStore18.Visible = False
                Else
                    lblStore21.Visible = True
                    lblStore18.Visible = True
                End If

            End If

        Else

            ' When the box is disabled, only the view button is turned off. spectral_store_index
            ' keeps whatever value it had.
            cmdViewSpectraStore.Enabled = False
            If cboStore02.SelectedIndex = 0 Then
                lblStore21.Visible = True
                lblStore18.Visible = False
            Else
                lblStore21.Visible = True
                lblStore18.Visible = True
            End If

        End If

        ' The store entry dialog is resized last, after the labels and index reflect the new
        ' state.
        Call resizeFormSaisieDuStoreToile()

    End Sub
    ''' <summary>
    ''' Lays out frmSaisieDuStoreToile in one of two ways. Enabled and checked gives the tall
    ''' layout, 840×628, with the spectral grid shown and the buttons at y=565. Every other state
    ''' gives the short layout, 840×400, with the grid and GroupBox1 hidden, calculate and browse
    ''' disabled, and the buttons at y=335. The tall branch does not touch GroupBox1's visibility.
    ''' </summary>
    Private Sub resizeFormSaisieDuStoreToile()

        If chkSpectralStore.Enabled Then
            If chkSpectralStore.Checked Then
                frmSaisieDuStoreToile.btnCalcul.Enabled = True
                frmSaisieDuStoreToile.cdmBrowseDB.Enabled = True
                frmSaisieDuStoreToile.dgvDesDataSpectral.Visible = True
                ' cmdSaisieDuStore00 is the only button whose x position differs between the two
                ' layouts: 290 in the tall one, 10 in the short one.
                frmSaisieDuStoreToile.cmdSaisieDuStore00.Location = New Point(290, 565)
                frmSaisieDuStoreToile.cmdSaisieDuStore02.Location = New Point(520, 565)
                frmSaisieDuStoreToile.cmdSaisieDuStore03.Location = New Point(725, 565)
                frmSaisieDuStoreToile.cmdSaisieDuStore01.Location = New Point(630, 565)
                frmSaisieDuStoreToile.Size = New System.Drawing.Size(840, 628)
            Else
                frmSaisieDuStoreToile.btnCalcul.Enabled = False
                frmSaisieDuStoreToile.cdmBrowseDB.Enabled = False
                frmSaisieDuStoreToile.GroupBox1.Visible = False
                frmSaisieDuStoreToile.dgvDesDataSpectral.Visible = False
                frmSaisieDuStoreToile.cmdSaisieDuStore00.Location = New Point(10, 335)
                frmSaisieDuStoreToile.cmdSaisieDuStore02.Location = New Point(520, 335)
                frmSaisieDuStoreToile.cmdSaisieDuStore03.Location = New Point(725, 335)
                frmSaisieDuStoreToile.cmdSaisieDuStore01.Location = New Point(630, 335)
                frmSaisieDuStoreToile.Size = New System.Drawing.Size(840, 400)
            End If
        Else
            frmSaisieDuStoreToile.btnCalcul.Enabled = False
            frmSaisieDuStoreToile.cdmBrowseDB.Enabled = False
            frmSaisieDuStoreToile.GroupBox1.Visible = False
            frmSaisieDuStoreToile.dgvDesDataSpectral.Visible = False
            frmSaisieDuStoreToile.cmdSaisieDuStore00.Location = New Point(10, 335)
            frmSaisieDuStoreToile.cmdSaisieDuStore02.Location = New Point(520, 335)
            frmSaisieDuStoreToile.cmdSaisieDuStore03.Location = New Point(725, 335)
            frmSaisieDuStoreToile.cmdSaisieDuStore01.Location = New Point(630, 335)
            frmSaisieDuStoreToile.Size = New System.Drawing.Size(840, 400)
        End If

    End Sub

    Private Sub chkSpectralStore_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpectralStore.EnabledChanged
        ' Reuses the CheckedChanged logic, so enabling or disabling the box also updates the
        ' labels, the index, addValueStore and the dialog layout.
        chkSpectralStore_CheckedChanged(sender, e)
    End Sub

    Private Sub chkSolarFactorXP50_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSolarFactorXP50.CheckedChanged

        ' Checking the box opens the XP50 form only when it is not already showing. Unchecking
        ' closes it. Checking it while the form is already showing does nothing.
        If chkSolarFactorXP50.Checked And isXPP50Showing = False Then
            no_Outils_SolarFactorXP50_NodeClick(sender, e)
        ElseIf chkSolarFactorXP50.Checked = False Then
            frmXPP50.Close()
        End If

    End Sub

    Private Sub no_Outils_SolarFactorXP50_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles no_Outils_SolarFactorXP50.NodeClick

        ' Show is called only when isXPP50Showing is false, but Activate runs every time, so a
        ' form that is already open is brought forward. The menu and toolbar handlers below both
        ' route through here.
        If isXPP50Showing = False Then
            frmXPP50.Show()
        End If
        frmXPP50.Activate()

    End Sub

    Private Sub mnuSolarFactorXP50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSolarFactorXP50.Click
        no_Outils_SolarFactorXP50_NodeClick(sender, e)
    End Sub

    Private Sub Tbar04_SolarFactorXP50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar04_SolarFactorXP50.Click
        no_Outils_SolarFactorXP50_NodeClick(sender, e)
    End Sub

    Private Sub cboStore02_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStore02.TextChanged

        ' Only the two known texts change the label: TradText180 hides lblStore18 and TradText181
        ' shows it. Any other text leaves its visibility as it was.
        If cboStore02.Text = TradText180 Then
            lblStore18.Visible = False
        ElseIf cboStore02.Text = TradText181 Then
            lblStore18.Visible = True
        End If

    End Sub

    Public Sub Calculate_CharacteristicOfTheBlind()

    End Sub

    Private Sub Tap_dimensions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tap_dimensions.Click
        ' Each tab or frame click in this group selects its matching toolbox tree node, keeping
        ' the tree in step with the area the user clicked.
        AdvTree_Select_Toolbox.SelectedNode = No_Disposition_Miseenoeuvre
    End Sub

    Private Sub Tab_Caracteristiquesrelativesalabaie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_Caracteristiquesrelativesalabaie.Click
        AdvTree_Select_Toolbox.SelectedNode = No_Disposition_Caracteristiquesrelativesalabaie
    End Sub

    Private Sub Tab_Dimensiondelafacedecollage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_Dimensiondelafacedecollage.Click
        AdvTree_Select_Toolbox.SelectedNode = no_Disposition_Dimensiondelafacedecollage
    End Sub

    Private Sub Tap_DispositionduStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tap_DispositionduStore.Click
        AdvTree_Select_Toolbox.SelectedNode = No_store_dispositiondustore
    End Sub

    Private Sub Tap_CaracteristiquesduStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tap_CaracteristiquesduStore.Click
        AdvTree_Select_Toolbox.SelectedNode = No_Store_CaracteristiquesduStore
    End Sub

    Private Sub Tap_VenNV65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tap_VenNV65.Click
        AdvTree_Select_Toolbox.SelectedNode = No_Mecanique_VentNV65
    End Sub

    Private Sub Tab_NeigeN65N84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_NeigeN65N84.Click
        AdvTree_Select_Toolbox.SelectedNode = No_Mecanique_NeigeN65
    End Sub

    Private Sub Tab_ventDU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_ventDU.Click
        AdvTree_Select_Toolbox.SelectedNode = No_Mecanique_VentDTU
    End Sub

    Private Sub Tab_Situationduvitrage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_Situationduvitrage.Click
        AdvTree_Select_Toolbox.SelectedNode = No_Mecanique_situation
    End Sub

    Private Sub fraObstacle01and03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraObstacle01and03.Click
        ' The obstacle frames follow the same rule as the tabs: the frame for obstacles 01 and 03
        ' selects the opaque allège node, and the frame for obstacles 02 and 04 selects the
        ' horizontal obstacles node.
        AdvTree_Select_Toolbox.SelectedNode = No_Obstade_AllegeOpaque
    End Sub

    Private Sub fraObstacle02and04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraObstacle02and04.Click
        AdvTree_Select_Toolbox.SelectedNode = No_Obstade_horisontaux
    End Sub

    Private Sub Tab_Presence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_Presence.Click
        AdvTree_Select_Toolbox.SelectedNode = No_Obstade_Presence
    End Sub

    Private Sub btn_QuestionExposition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_QuestionExposition.Click
        ' Shows the exposition help text, with the version text as the title.
        MsgBox(TradText453, vbOKOnly, textVersion)
    End Sub

    Private Sub WriteFileLanguageEx(ByVal lang As String)

        Dim lngFileNumber As Short = 1
        Dim MyDoc As String
        MyDoc = PATHTEMP & "\DefaultFiles\" & "Language_Ex.txt"

        ' The file is deleted before being opened in Append mode. It therefore ends up holding
        ' only lang, written by Print with no line break after it.
        If Dir(MyDoc) <> "" Then Kill(MyDoc)

        Dim fNum As Short
        Try
            'Ajoute les informations à la fin du fichier.
            fNum = FreeFile()
            FileOpen(fNum, MyDoc, OpenMode.Append)
            Print(fNum, lang)
            FileClose(fNum)
        Catch Ex As Exception

        End Try

    End Sub
    Public Sub DeleteFileLanguageEx()

        Dim MyDoc As String
        MyDoc = PATHTEMP & "\DefaultFiles\" & "Language_Ex.txt"

        ' Removes the same file written by WriteFileLanguageEx. Nothing happens if it does not
        ' exist.
        If Dir(MyDoc) <> "" Then Kill(MyDoc)

    End Sub
    'close all process updater
    Public Sub CloseUpdater()
        ' Only the first line of the pid file in the user temp folder is read. If it parses as an
        ' integer, that process is force-killed through a hidden taskkill call. An empty or
        ' non-numeric line kills nothing.
        Dim strFilePidUpdate As String = Path.GetTempPath() & "\vd-updater-f1.pid"
        Dim pid As String
        Dim pidNumber As Integer
        If File.Exists(strFilePidUpdate) Then
            Using oStreamReader As New StreamReader(strFilePidUpdate)
                pid = oStreamReader.ReadLine()
                If Integer.TryParse(pid, pidNumber) Then
                    Shell("cmd.exe /c taskkill /pid " & pidNumber & " /F", AppWinStyle.Hide)
                End If
            End Using

        End If

    End Sub

    Public Sub Re_Click_No_Vitrage()

        ' The node click handler is called with Nothing for both sender and e, so that handler
        ' must not rely on either argument.
        Call No_Vitrage_NodeClick(Nothing, Nothing)

    End Sub

    Private Sub pdfSumatra_Resize(sender As Object, e As EventArgs) Handles pdfSumatra.Resize

        ' The viewer is resized only once a PDF path has been set. When the path is empty,
        ' resizing is skipped.
        If SumatraPDFControl.filePath <> "" Then
            SumatraPDFControl.Resize()
        End If

    End Sub

    Private Sub mnuAproposeLicence_Click(sender As Object, e As EventArgs) Handles mnuAproposeLicence.Click

        ' Activate after Show brings the licence form forward even when it is already open.
        frmLicenseInfo.Show()
        frmLicenseInfo.Activate()

    End Sub

    Private Sub txtEspace_LatAllege_TextChanged(sender As Object, e As EventArgs) Handles txtEspace_LatAllege.TextChanged

        ' Rule: the lateral space may not exceed the allège distance, and the check runs only when
        ' both boxes are filled. For example, with a distance of 100, typing 150 shows TradText158
        ' and sets the space to 100. Val reads only the leading number of each text.
        If txtEspace_LatAllege.Text <> "" Then
            If txtDistanceAllege.Text <> "" Then
                If Val(txtEspace_LatAllege.Text) > Val(txtDistanceAllege.Text) Then
                    MsgBox(TradText158, vbOKOnly, textVersion)
                    txtEspace_LatAllege.Text = Val(txtDistanceAllege.Text)
                End If
            End If
        End If

    End Sub

    Private Sub txtDistanceAllege_TextChanged(sender As Object, e As EventArgs) Handles txtDistanceAllege.TextChanged, txtDistanceAllege.LostFocus

        If txtEspace_LatAllege.Text <> "" Then
            If txtDistanceAllege.Text <> "" Then
                ' This is the mirror rule: a distance below the lateral space is raised to that
                ' space. While the box has focus the check waits, so "120" can be typed with a
                ' space of 30; it runs when focus leaves the box.
                If Val(txtEspace_LatAllege.Text) > Val(txtDistanceAllege.Text) AndAlso Not txtDistanceAllege.Focused Then
                    MsgBox(TradText158, vbOKOnly, textVersion)
                    ' Setting the text raises TextChanged again, but the two values are then
                    ' equal, so the check does not repeat.
                    txtDistanceAllege.Text = Val(txtEspace_LatAllege.Text)
                End If
            End If
        End If

    End Sub

    Private Sub txtInformations00_TextChanged(sender As Object, e As EventArgs) Handles txtInformations00.TextChanged
        ' Builds the bar title as label 00, separator, info 00, eight spaces, label 01, separator,
        ' info 01. Only edits to txtInformations00 trigger this refresh here.
        Me.Tap_barbackground.Text = lblProjet00.Text & getCommon() & txtInformations00.Text & Space(8) & lblProjet01.Text & getCommon() & txtInformations01.Text
    End Sub

    Private Sub lblDesignation00_TextChanged(sender As Object, e As EventArgs) Handles lblDesignation00.TextChanged
        ' Any change to the designation label refreshes the project information through
        ' txtProjet_Infos.
        txtProjet_Infos()
    End Sub

#End Region

End Class
