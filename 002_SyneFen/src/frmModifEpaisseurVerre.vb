' Recalculates the properties of a single glass at a new thickness and hands the results to the
' glazing-entry form. The user picks a glass through cboFabricant03, which opens a picker that
' fills row 0 of the 03 grids, and then types a designation and a thickness. cmdVerreFilm04
' validates these inputs, writes two input files, runs the calculation and enables the spectral
' buttons when the final energy output file exists. cmdVerreFilm05 and cmdVerreFilm02 copy row 0
' of the 02 result grids into frmSaisieDuVitrageSpectral or frmSaisieDuVitrage, and
' chkTypesDeCalculs13 on frmPrincipale decides which one. The same checkbox sets the layout, the
' picker list and the source drawn in pnlSpectral. Shared state passes through module-level values
' such as glassID, Fenetre_Ver_Film and pathCalculSpectral.
Option Strict Off
Option Explicit On
Imports DevComponents.DotNetBar
Imports System.IO
Imports ClassLibrary1
Friend Class frmModifEpaisseurVerre
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to 0 when the selection opens the user-entry form or the user-database search. The
    ''' folder pickers in cases 2 and above leave it unchanged.
    ''' </summary>
    Public IndexFabVerre_Filme As Byte
    ''' <summary>
    ''' Picks the data source for pnlSpectral_Paint. True means a SQL read by glassID, and False
    ''' means the text output of the last calculation. It starts True, so the first paint reads by
    ''' the glassID that Load resets to 0.
    ''' </summary>
    Dim flagDrawWithSql As Boolean = True
    ''' <summary>
    ''' Set by cmdVerreFilm04 according to whether the spectral output file exists, and copied into
    ''' btnDrawSpectral2.Enabled during Load.
    ''' </summary>
    Dim flagEnableButton As Boolean = False
    ''' <summary>
    ''' Closes both glazing-entry forms and this form without copying any result, then clears
    ''' Fenetre_Ver_Film.
    ''' </summary>
    Private Sub cmdVerreFilm01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm01.Click
        frmSaisieDuVitrage.Close()
        frmSaisieDuVitrageSpectral.Close()
        Me.Close()
        Fenetre_Ver_Film = False
    End Sub
    ''' <summary>
    ''' Copies results only when Test_saisie_du_vitrage is True. In every case it closes this form
    ''' and clears Fenetre_Ver_Film.
    ''' </summary>
    Private Sub cmdVerreFilm02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm02.Click
        If Test_saisie_du_vitrage = True Then

            ' The checked state selects the spectral entry form, and the unchecked state selects
            ' the plain entry form. The two branches fill the same fields.
            If frmPrincipale.chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                ' Show comes before the field assignments, so these values overwrite anything the
                ' target form sets on the same controls when it loads.
                frmSaisieDuVitrageSpectral.Show()
                ' Energy cells 0 to 6 (Te, Re1, Ae1, Emn1, Re2, Ae2, Emn2 as titled in Titles) go
                ' to txtSaisie_Vitrage00 to 06. Luminous cells 0 to 4 (Tl, Rl1, Al1, Rl2, Al2) go
                ' to txtSaisie_Vitrage07 to 11.
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage00.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage01.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage02.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage03.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage04.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage05.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage06.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value

                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage07.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage08.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage09.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage10.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value
                frmSaisieDuVitrageSpectral.txtSaisie_Vitrage11.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value

                ' The designation and thickness come from this form's text boxes. The composition
                ' is always the fixed text TradText081.
                frmSaisieDuVitrageSpectral.cboDesignation.Text = TXTVerreFilm00.Text
                frmSaisieDuVitrageSpectral.cboEpaisseur.Text = TXTVerreFilm01.Text
                frmSaisieDuVitrageSpectral.txtComposition.Text = TradText081

            Else
                frmSaisieDuVitrage.Show()
                frmSaisieDuVitrage.txtSaisie_Vitrage00.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage01.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage02.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage03.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage04.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage05.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage06.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value

                frmSaisieDuVitrage.txtSaisie_Vitrage07.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage08.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage09.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage10.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value
                frmSaisieDuVitrage.txtSaisie_Vitrage11.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value

                frmSaisieDuVitrage.cboDesignation.Text = TXTVerreFilm00.Text
                frmSaisieDuVitrage.cboEpaisseur.Text = TXTVerreFilm01.Text
                frmSaisieDuVitrage.txtComposition.Text = TradText081
                ' Shows cmdSaisieDuVitrage04 and hides cmdSaisieDuVitrage05 when
                ' Test_saisie_du_vitrage is set, and does the opposite otherwise.
                If Test_saisie_du_vitrage = True Then
                    frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = True
                    frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = False
                Else
                    frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = False
                    frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = True
                End If
            End If
        End If
        Me.Close()
        Fenetre_Ver_Film = False
    End Sub
    Private Sub cmdVerreFilm03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm03.Click

    End Sub
    ''' <summary>
    ''' Runs the thickness calculation. It checks the inputs in order and stops at the first failure
    ''' with a message. It then writes both input files, launches the calculation and sets the
    ''' spectral buttons from the output file.
    ''' </summary>
    Private Sub cmdVerreFilm04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm04.Click

        ' frmSaisieDuVitrage is closed before any check, so it is closed even when validation then
        ' stops the calculation.
        frmSaisieDuVitrage.Close()
        ' Trim means a designation made only of spaces counts as empty.
        If Trim(TXTVerreFilm00.Text) = "" Then
            MsgBox(TradText082, , TradText318)
            Exit Sub
        End If
        If TXTVerreFilm01.Text = "" Then
            MsgBox(TradText083, , TradText318)
            Exit Sub
        End If

        ' Val reads leading digits with a period as the decimal point and stops at the first
        ' character it cannot read. For example, "0.05" gives 0.05 and is refused, and text
        ' without a leading number gives 0 and is refused. A value of 0.1 or more passes.
        If Val(TXTVerreFilm01.Text) < 0.1 Then
            MsgBox(TradText459)
            TXTVerreFilm01.Text = ""
            TXTVerreFilm01.Focus()
            Exit Sub
        End If

        ' A picker must first have filled cell 1 of row 0 in the energy grid 03. An untouched cell
        ' is Nothing, and the calculation is refused.
        If T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value Is Nothing Then
            MsgBox(TradText430, , textVersion)
            Exit Sub
        End If

        ' The spectral input file is written with the current glassID, and the standard input file
        ' is written next. Both exist before Lancement_Modif_Ep_Verre is called.
        Dim VerreName As String = "Spectral_Modif_Ep_mono.in"
        Creation_fich_entree_Spectral_Modif_Ep_Verre(VerreName, glassID)

        VerreName = "Modif_Ep_mono.in"
        Creation_fich_entree_Modif_Ep_Verre(VerreName)
        Lancement_Modif_Ep_Verre()

        ' cmdVerreFilm03 is enabled after each run, but Load hides it.
        cmdVerreFilm03.Enabled = True

        ' Dir returns an empty string when nothing matches. The Directory attribute also matches
        ' ordinary files, so the test is true whenever the final energy output file is present in
        ' the Temp folder.
        If (Dir(PATHTEMP & "\Temp\Spectral_Modif_Ep_mono_Energy_Final.out", FileAttribute.Directory) <> "") Then
            flagEnableButton = True
            Me.btnDrawSpectral2.Enabled = True
            Me.btnViewSpectralGrid.Enabled = True
        Else
            flagEnableButton = False
            Me.btnDrawSpectral2.Enabled = False
            Me.btnViewSpectralGrid.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Transfers the calculated values to the glazing-entry form that matches the calculation type.
    ''' It sets Flag_Module_Call on that form, locks its thickness box and closes this form. When
    ''' the first result cell is empty, nothing happens and this form stays open.
    ''' </summary>
    Private Sub cmdVerreFilm05_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm05.Click
        'Enregistrement utilisateur

        Try
            ' A cell holding Nothing compares equal to "" in VB, so nothing is transferred until a
            ' calculation has filled the first result cell. Any exception, including a grid with
            ' no row, is shown in a message.
            If T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value <> "" Then


                ' The spectral branch also points pathCalculSpectral at the output file and loads
                ' that file through DrawSpectral.LoadDataSpectral1 before this form closes.
                If frmPrincipale.chkTypesDeCalculs13.CheckState = CheckState.Checked Then

                    ' The flag is set before Show, so it already holds when the entry form loads.
                    frmSaisieDuVitrageSpectral.Flag_Module_Call = True
                    frmSaisieDuVitrageSpectral.Show()
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage00.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage01.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage02.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage03.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage04.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage05.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage06.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value

                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage07.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage08.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage09.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage10.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage11.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value

                    frmSaisieDuVitrageSpectral.cboDesignation.Text = TXTVerreFilm00.Text
                    frmSaisieDuVitrageSpectral.cboEpaisseur.Text = TXTVerreFilm01.Text
                    frmSaisieDuVitrageSpectral.txtComposition.Text = TradText081

                    Fenetre_Ver_Film = False

                    pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Modif_Ep_mono_Energy_Final.out"

                    ' The thickness came from this calculation, so it is locked. Nanometres are
                    ' selected and the micrometre option is disabled to match.
                    frmSaisieDuVitrageSpectral.cboEpaisseur.Enabled = False
                    frmSaisieDuVitrageSpectral.rbnMicromet.Enabled = False
                    frmSaisieDuVitrageSpectral.rbnNanomet.Checked = True

                    DrawSpectral.LoadDataSpectral1(pathCalculSpectral)

                    Me.Close()
                Else


                    frmSaisieDuVitrage.Flag_Module_Call = True
                    frmSaisieDuVitrage.Show()
                    frmSaisieDuVitrage.txtSaisie_Vitrage00.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage01.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage02.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage03.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage04.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage05.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage06.Text = T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value

                    frmSaisieDuVitrage.txtSaisie_Vitrage07.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage08.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage09.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage10.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value
                    frmSaisieDuVitrage.txtSaisie_Vitrage11.Text = T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value

                    frmSaisieDuVitrage.cboDesignation.Text = TXTVerreFilm00.Text
                    frmSaisieDuVitrage.cboEpaisseur.Text = TXTVerreFilm01.Text
                    frmSaisieDuVitrage.txtComposition.Text = TradText081
                    If Test_saisie_du_vitrage = True Then
                        frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = True
                        frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = False
                    Else
                        frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = False
                        frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = True
                    End If
                    Fenetre_Ver_Film = False

                    ' The plain branch also records the output path in pathCalculSpectral, but it
                    ' loads no spectral data.
                    pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Modif_Ep_mono_Energy_Final.out"
                    frmSaisieDuVitrage.cboEpaisseur.Enabled = False

                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , textVersion)
        End Try
    End Sub
	''' <summary>
	''' Sets the grid titles and single rows, lays out the form for the current calculation type,
	''' and fills the picker list. It then applies translations and resets the glass selection
	''' state.
	''' </summary>
	Private Sub frmModifEpaisseurVerre_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short

        NumForm = 1
        Dim x As Short
        Dim Chaine1 As String

        ' Titles is called once with 0 (the 03 grids) and once with 1 (the 02 grids).
        For x = 0 To 1
            Titles(x)
        Next x
        ' Each grid holds one glass on row 0, which the pickers and the calculation write.
        T_grdCarEne_Vitrages03.RowCount = 1
        T_grdCarLum_Vitrages03.RowCount = 1
        T_grdCarEne_Vitrages02.RowCount = 1
        T_grdCarLum_Vitrages02.RowCount = 1

        ' Runs after the row counts are set, and before the picker list is built from the same
        ' checkbox.
        ReSizeSpectral()

        Chaine1 = ""


        ' Spectral mode leaves out TradText009, which is the user-entry choice.
        ' cboFabricant03_SelectedIndexChanged adds 1 to the index in this mode, so the fixed items
        ' map to the same cases in both modes.
        If frmPrincipale.chkTypesDeCalculs13.Checked = True Then
            cboFabricant03.Items.Add(TradText010)
            cboFabricant03.Items.Add(TradText011)
        Else
            cboFabricant03.Items.Add(TradText009)
            cboFabricant03.Items.Add(TradText010)
            cboFabricant03.Items.Add(TradText011)
        End If

        ' Lists the files of the Base VD_Vitrages folder and drops ".vdd" from each name. If the
        ' folder has no file, Dir returns an empty string and that empty item is still added once.
        Chaine1 = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\", FileAttribute.Normal)
        Chaine1 = Replace(Chaine1, ".vdd", "")
        cboFabricant03.Items.Add(Chaine1)
        i = 3
        ' Dir() with no argument continues the listing started above. The loop ends on the first
        ' empty result, and that result is not added.
        While Not Chaine1 = ""
            i = i + 1
            Chaine1 = Dir()
            Chaine1 = Replace(Chaine1, ".vdd", "")
            If Not Chaine1 = "" Then
                cboFabricant03.Items.Add(Chaine1)
            End If
        End While

        Récup_Enregistrement_Params.UTI_SetComboNbLignesVisibles(cboFabricant03, 45)

        'Textes contextuels
        On Error GoTo Ver_Err

        LoadTanslation(Me, culture)
        If flagEnableButton Then
            Me.btnDrawSpectral2.Enabled = True
        Else
            Me.btnDrawSpectral2.Enabled = False
        End If
        ' Both glass slots return to 0. btnDrawSpectral1 redraws only when slot 0 is above zero,
        ' so it does nothing until that slot is set again.
        glassID = 0
        arrGlassID_ModifEpaisseurVerre(0) = 0
        arrGlassID_ModifEpaisseurVerre(1) = 0
        cboFabricant03.Text = ""
        flagInverse_Module = 0

        Me.cmdVerreFilm03.Visible = False
        Exit Sub
Ver_Err:
        MsgBox(Err.Number & " - " & Err.Description, , textVersion)
        Exit Sub
    End Sub

#Region "Re-Size Spectral Form"
    ''' <summary>
    ''' Switches between two fixed layouts. The spectral layout adds 120 to the height, shows
    ''' pnlSpectral on the right, stacks the 02 grids under TXTVerreFilm00 and hides some columns of
    ''' energy grid 03. The other layout uses a fixed 1004 by 364 form with the grids side by side.
    ''' </summary>
    Private Sub ReSizeSpectral()
        DrawSpectral.heso = 0
        If frmPrincipale.chkTypesDeCalculs13.CheckState = CheckState.Checked Then
            Me.Size = New Size(Me.Width, Me.Height + 120)
            FraVerreFilme00.Size = New Size(465, 153)
            pnlSpectral.Visible = True
            pnlSpectral.Location = New Point(480, 12)
            pnlSpectral.Size = New Size(504, 389)

            FraVerreFilme05.Size = New Size(465, 225)
            T_grdCarEne_Vitrages02.Location = New Point(TXTVerreFilm00.Location.X, TXTVerreFilm00.Location.Y + 40)
            ' Uses the energy grid's new position set on the line above, placing the luminous grid
            ' 10 pixels below it. Swapping these two lines would place it from the old position.
            T_grdCarLum_Vitrages02.Location = New Point(TXTVerreFilm00.Location.X, T_grdCarEne_Vitrages02.Location.Y + T_grdCarEne_Vitrages02.Height + 10)
            ' With the panel height of 389 set above, every button row sits at y = 419.
            cmdVerreFilm05.Location = New Point(cmdVerreFilm05.Location.X, pnlSpectral.Height + 30)
            cmdVerreFilm04.Location = New Point(cmdVerreFilm04.Location.X, pnlSpectral.Height + 30)
            cmdVerreFilm03.Location = New Point(cmdVerreFilm03.Location.X, pnlSpectral.Height + 30)
            cmdVerreFilm01.Location = New Point(cmdVerreFilm01.Location.X, pnlSpectral.Height + 30)
            cmdVerreFilm02.Location = New Point(cmdVerreFilm02.Location.X, pnlSpectral.Height + 30)

            lblVerreFilm00.Visible = False
            lblVerreFilm08.Visible = False
            lblVerreFilm09.Visible = False

            btnDrawSpectral1.Visible = True
            btnDrawSpectral2.Visible = True
            btnViewSpectralGrid.Visible = True

            Label1.Location = New Point(55, 31)
            Label2.Location = New Point(250, 31)

            TXTVerreFilm00.Size = New Size(206, 20)
            TXTVerreFilm01.Size = New Size(136, 20)

            TXTVerreFilm01.Location = New Point(225, 55)
            btnDrawSpectral2.Location = New Point(365, 54)

            btnViewSpectralGrid.Location = New Point(btnViewSpectralGrid.Location.X, pnlSpectral.Height + 30)

            T_grdCarEne_Vitrages03.Size = New Size(455, T_grdCarEne_Vitrages03.Height)

            ' Hides Te, Re1, Ae1, Re2 and Ae2 in grid 03 and leaves columns 0, 1, 5 and 8 visible.
            ' Those are TradText012, TradText084, Emn1 and Emn2.
            T_grdCarEne_Vitrages03.Columns(2).Visible = False
            T_grdCarEne_Vitrages03.Columns(3).Visible = False
            T_grdCarEne_Vitrages03.Columns(4).Visible = False
            T_grdCarEne_Vitrages03.Columns(6).Visible = False
            T_grdCarEne_Vitrages03.Columns(7).Visible = False
        Else
            Me.Size = New Size(1004, 364)
            FraVerreFilme00.Size = New Size(980, 153)
            pnlSpectral.Visible = False
            FraVerreFilme05.Size = New Size(980, 97)
            T_grdCarEne_Vitrages02.Location = New Point(363, 32)
            T_grdCarLum_Vitrages02.Location = New Point(723, 32)
            cmdVerreFilm05.Location = New Point(159, 290)
            cmdVerreFilm04.Location = New Point(404, 290)
            cmdVerreFilm03.Location = New Point(601, 290)
            cmdVerreFilm01.Location = New Point(789, 290)
            cmdVerreFilm02.Location = New Point(898, 290)

            lblVerreFilm00.Visible = True
            lblVerreFilm08.Visible = True
            lblVerreFilm09.Visible = True

            btnDrawSpectral1.Visible = False
            btnDrawSpectral2.Visible = False
            btnViewSpectralGrid.Visible = False

            Label1.Location = New Point(80, 31)
            Label2.Location = New Point(240, 31)

            TXTVerreFilm00.Size = New Size(206, 20)
            TXTVerreFilm01.Size = New Size(136, 20)

            TXTVerreFilm01.Location = New Point(225, 55)

            T_grdCarEne_Vitrages03.Size = New Size(705, T_grdCarEne_Vitrages03.Height)

            ' All the columns hidden in spectral mode are shown again, so switching modes restores
            ' the full grid.
            T_grdCarEne_Vitrages03.Columns(2).Visible = True
            T_grdCarEne_Vitrages03.Columns(3).Visible = True
            T_grdCarEne_Vitrages03.Columns(4).Visible = True
            T_grdCarEne_Vitrages03.Columns(6).Visible = True
            T_grdCarEne_Vitrages03.Columns(7).Visible = True
        End If
    End Sub
#End Region

	''' <summary>
	''' Case 0 titles the 03 grids, and case 1 titles the 02 grids. The energy grid 03 has two
	''' leading text columns, so its column k + 2 matches column k of grid 02. For example, Te is
	''' column 2 in grid 03 and column 0 in grid 02.
	''' </summary>
	Private Sub Titles(ByRef x As Short)

		Select Case x
			Case 0

				T_grdCarEne_Vitrages03.Columns(0).HeaderText = TradText012
				T_grdCarEne_Vitrages03.Columns(1).HeaderText = TradText084
				T_grdCarEne_Vitrages03.Columns(2).HeaderText = "Te"
				T_grdCarEne_Vitrages03.Columns(3).HeaderText = "Re1"
				T_grdCarEne_Vitrages03.Columns(4).HeaderText = "Ae1"
                T_grdCarEne_Vitrages03.Columns(5).HeaderText = "Emn1"
				T_grdCarEne_Vitrages03.Columns(6).HeaderText = "Re2"
				T_grdCarEne_Vitrages03.Columns(7).HeaderText = "Ae2"
                T_grdCarEne_Vitrages03.Columns(8).HeaderText = "Emn2"
			Case 1
				T_grdCarEne_Vitrages02.Columns(0).HeaderText = "Te"
				T_grdCarEne_Vitrages02.Columns(1).HeaderText = "Re1"
				T_grdCarEne_Vitrages02.Columns(2).HeaderText = "Ae1"
                T_grdCarEne_Vitrages02.Columns(3).HeaderText = "Emn1"
                T_grdCarEne_Vitrages02.Columns(4).HeaderText = "Re2"
                T_grdCarEne_Vitrages02.Columns(5).HeaderText = "Ae2"
                T_grdCarEne_Vitrages02.Columns(6).HeaderText = "Emn2"
		End Select

		Select Case x
			Case 0
				T_grdCarLum_Vitrages03.Columns(0).HeaderText = "Tl"
				T_grdCarLum_Vitrages03.Columns(1).HeaderText = "Rl1"
				T_grdCarLum_Vitrages03.Columns(2).HeaderText = "Al1"
				T_grdCarLum_Vitrages03.Columns(3).HeaderText = "Rl2"
                T_grdCarLum_Vitrages03.Columns(4).HeaderText = "Al2"
			Case 1
				T_grdCarLum_Vitrages02.Columns(0).HeaderText = "Tl"
				T_grdCarLum_Vitrages02.Columns(1).HeaderText = "Rl1"
				T_grdCarLum_Vitrages02.Columns(2).HeaderText = "Al1"
				T_grdCarLum_Vitrages02.Columns(3).HeaderText = "Rl2"
                T_grdCarLum_Vitrages02.Columns(4).HeaderText = "Al2"
		End Select
	End Sub
	''' <summary>
	''' Forwards to the handler of the matching button, passing that button as sender.
	''' </summary>
	Private Sub imgVerreFilm01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call cmdVerreFilm01_Click(cmdVerreFilm01, New System.EventArgs())
	End Sub
	Private Sub imgVerreFilm02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Call cmdVerreFilm02_Click(cmdVerreFilm02, New System.EventArgs())
	End Sub
	''' <summary>
	''' Opens the glass source that matches the chosen item. In spectral mode the index is shifted
	''' by 1, so for example the first item (TradText010) gives Index 1. The folder names start at
	''' Index 3 in both modes and fall to Case Else.
	''' </summary>
	Private Sub cboFabricant03_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant03.SelectedIndexChanged

		Dim Index As Short
		Dim Recup As Object
		Dim NomProduit, Chaine As String

        Dim Chemin As String
        Dim Fich As Integer
        Dim TabVerre() As String
        Dim TypeProduit As Short
        Dim x As Short

        If frmPrincipale.chkTypesDeCalculs13.Checked = True Then
            Index = cboFabricant03.SelectedIndex + 1
        Else
            Index = cboFabricant03.SelectedIndex
        End If
 
        Atelier_Vitrage = 1

        ' These two forms are closed first, so a picker opened earlier from this list is not left
        ' open beside the new one.
        frmSaisieDuVitrageModifEp.Close()
        frmChooseVerre.Close()

		Select Case Index

			' Index 0 is only reachable outside spectral mode, because there the smallest index is
			' 1.
			Case 0 ' saisie par l'utilisateur
                frmSaisieDuVitrageModifEp.Tag = cboFabricant03.Text
                frmSaisieDuVitrageModifEp.Show()

                IndexFabVerre_Filme = 0
			Case 1
                frmRechercheVerre.Tag = cboFabricant03.Text
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                frmRechercheVerre.ListRechercheBase.Items.Clear()
                IndexFabVerre_Filme = 0

                Fich = 0
                TypeProduit = 0
                ' Lists each .vdd file of the user database in the search list by its name without
                ' extension. It then scans that file line by line for product names.
                NomProduit = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\" & "*.vdd")
                While NomProduit <> ""
                    frmRechercheVerre.ListRechercheBase.Items.Add(Path.GetFileNameWithoutExtension(NomProduit))
                    If InStr(NomProduit, ".vdd", CompareMethod.Text) > 0 Then
                        Fich = FreeFile
                        Chemin = PATHTEMP & "\Base Utilisateur\Vitrages\" & NomProduit
                        FileOpen(Fich, Chemin, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                        While Not EOF(Fich)
                            Chaine = LineInput(Fich)
                            ' Lines are split on tabs and the array is extended to 21 elements, so
                            ' fields 18 and 19 exist even on short lines. Missing fields match no
                            ' type code, and fields past 20 are dropped.
                            Recup = Split(Chaine, vbTab)
                            ReDim Preserve Recup(18 + 2)
                            If frmPrincipale.chkTypesDeCalculs13.Checked = True Then
                                ' Field 19 is a type code. Spectral mode keeps codes "1" and "2",
                                ' and the other mode keeps "0" and "1". For example, a line coded
                                ' "2" counts only in spectral mode.
                                If Recup(19) = "1" Or Recup(19) = "2" Then
                                    NomProduit = Recup(18)
                                Else
                                    NomProduit = ""
                                End If
                            Else
                                If Recup(19) = "0" Or Recup(19) = "1" Then
                                    NomProduit = Recup(18)
                                Else
                                    NomProduit = ""
                                End If
                            End If

                            If NomProduit <> "" Then
                                ' TabVerre grows by one for each kept line, and TypeProduit holds
                                ' its count.
                                TypeProduit = TypeProduit + 1
                                ReDim Preserve TabVerre(TypeProduit - 1)
                                TabVerre(TypeProduit - 1) = NomProduit
                            End If
                        End While
                        FileClose(Fich)
                    End If
                    ' Dir() continues the *.vdd listing, because nothing inside the loop calls Dir
                    ' with a pattern. NomProduit was reused for product names and is now replaced
                    ' by the next file name.
                    NomProduit = Dir()
                End While
			Case 2
                ' Every property of the picker, including CallForm, is set before Show, so it is
                ' in place when the picker loads.
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant03.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = frmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 3
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
			Case Else

                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant03.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = frmPrincipale.chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 3
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()

                ' After the loop, slot 0 is True and every other slot is False. With an upper
                ' bound of 2, for example, the result is True, False, False.
                For x = 0 To UBound(arrSpectral_ModifEpaisseurVerre)
                    arrSpectral_ModifEpaisseurVerre(x) = False
                    arrSpectral_ModifEpaisseurVerre(0) = True
                Next x
		End Select
    End Sub
  
    ''' <summary>
    ''' Rewrites the thickness through getNum on every key release and moves the caret to the end,
    ''' so typing continues after the last character.
    ''' </summary>
    Private Sub TXTVerreFilm01_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TXTVerreFilm01.KeyUp
        TXTVerreFilm01.Text = getNum(TXTVerreFilm01.Text)
        TXTVerreFilm01.SelectionStart = Len(TXTVerreFilm01.Text)

        ' The check runs on the text with periods turned into commas, which IsNumeric reads by the
        ' current culture. Non-empty text that fails is refused and cleared.
        If Not IsNumeric(Replace(TXTVerreFilm01.Text, ".", ",")) And (TXTVerreFilm01.Text <> "") Then
            MsgBox(TradText007, , TradText008)
            TXTVerreFilm01.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Loads the calculation's energy output for display and records the same path in
    ''' pathCalculSpectral.
    ''' </summary>
    Private Sub btnViewSpectralGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewSpectralGrid.Click
        DrawSpectral.LoadDataSpectral(PATHTEMP & "\Temp\Spectral_Modif_Ep_mono_Energy_Final.out")
        pathCalculSpectral = PATHTEMP & "\Temp\Spectral_Modif_Ep_mono_Energy_Final.out"
    End Sub

    ''' <summary>
    ''' Switches the drawing source to SQL and takes the inverse flag from arrModule1_Inverse(0). It
    ''' adopts slot 0 as glassID and repaints only when that slot is above zero.
    ''' </summary>
    Private Sub btnDrawSpectral1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrawSpectral1.Click
        flagDrawWithSql = True
        flagInverse_Module = arrModule1_Inverse(0)
        If arrGlassID_ModifEpaisseurVerre(0) > 0 Then
            glassID = arrGlassID_ModifEpaisseurVerre(0)
            Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Switches the drawing source to the text output of the last calculation and repaints.
    ''' </summary>
    Private Sub btnDrawSpectral2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrawSpectral2.Click
        flagDrawWithSql = False
        Refresh()
    End Sub
    ''' <summary>
    ''' Each repaint reads its source again before drawing. That source is the SQL spectral_energy
    ''' data for glassID, or the calculation's output file, so a change to either appears on the
    ''' next paint.
    ''' </summary>
    Private Sub pnlSpectral_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlSpectral.Paint
        DrawSpectral.heso = 0
        If flagDrawWithSql Then
            DrawSpectral.ReadFile_Sql("spectral_energy", glassID)
        Else
            DrawSpectral.ReadFile_Text(PATHTEMP & "\Temp\Spectral_Modif_Ep_mono_Energy_Final.out")
        End If
        DrawSpectral.Draw_Trains(e, pnlSpectral, glassID)
    End Sub
End Class
