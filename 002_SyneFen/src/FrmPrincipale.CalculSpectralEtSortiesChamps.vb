' Form event handlers that switch the main window between spectral and non-spectral glazing
' calculation, open the per-pane spectrum viewer and the glass assembly window, restore the
' default settings file, open localized help, and validate numeric text boxes when focus leaves
' them. Most handlers share state through module-level variables (flagSpectra, strNameTableSQL,
' glassID, titleSpectra and the glassID_Spectral0x slots), which they set before showing
' FrmSpectra or frmGlassAssembly. Toggling the spectral check box decides which property grids and
' spectral buttons are visible. The size text boxes copy accepted values into related allège and
' obstacle fields, then redraw the composition picture in frmCompositionVitrage.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Data.OleDb

Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.SuperGrid
Imports System.Data.SQLite

Imports DevComponents.AdvTree


Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "Main Form Buttons"




    '''''Check the check button of vitrage type calcul with spectra''
    '''''
    Private Sub chkTypesDeCalculs13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTypesDeCalculs13.CheckedChanged

        ' The manufacturer list is rebuilt first, in both the checked and the unchecked state,
        ' before any visibility changes.
        Call changeCboFabricant()


        ' Checked: hide the energy and light property grids and show the global spectral option.
        ' Unchecked: restore those grids and hide every per-pane spectral button.
        If chkTypesDeCalculs13.CheckState = System.Windows.Forms.CheckState.Checked Then
            flagSpectra = 1
            Check_SpectralGlobal.Visible = 1

            CaracteristiquesDesVitrages01.Visible = 0
            T_grdCarLum_Vitrages.Visible = 0
            CaracteristiquesDesVitrages00.Visible = 0
            T_grdCarEne_Vitrages.Visible = 0

            ' Undocking lets the disposition frame sit directly below fraVitrage00, 20 pixels
            ' lower, and span the width of Bar2 minus 8 pixels.
            fraDisposition01.Dock = System.Windows.Forms.DockStyle.None
            fraDisposition01.Location = New System.Drawing.Point(1, fraVitrage00.Height + 20)
            fraDisposition01.Size = New System.Drawing.Size(Bar2.Width - 8, fraDisposition01.Height)


            no_Outils_EpaisseurDTU39.Enabled = 1
            mnuEpaisseurdtu3.Enabled = 1

            no_Outils_Atelierverre.Enabled = 1
            mnuAtelierVerre.Enabled = 1


            TabControlPanel_Atelierverre.Enabled = 1
            chkAtelierVerre.Enabled = 1
            Check_GlassAssembly.Enabled = 1

            chkEpaisseurDTU39.Enabled = 1
            Tbar04_AtelierVerre.Enabled = 1
            Tbar04_EpaisseurDTU39.Enabled = 1


            ' With Option Strict Off, cboNbVerre.Text is compared to a number by implicit
            ' conversion. When the selected index is the pane count minus one, the first N buttons
            ' are shown from btnSpectral03 downwards. For example, index 2 with text "3" shows 03,
            ' 02 and 01.
            If cboNbVerre.SelectedIndex = 0 And cboNbVerre.Text = 1 Then
                Me.btnSpectral03.Visible = True
            ElseIf cboNbVerre.SelectedIndex = 1 And cboNbVerre.Text = 2 Then
                Me.btnSpectral03.Visible = True
                Me.btnSpectral02.Visible = True
            ElseIf cboNbVerre.SelectedIndex = 2 And cboNbVerre.Text = 3 Then
                Me.btnSpectral03.Visible = True
                Me.btnSpectral02.Visible = True
                Me.btnSpectral01.Visible = True
            ElseIf cboNbVerre.SelectedIndex = 3 And cboNbVerre.Text = 4 Then
                Me.btnSpectral03.Visible = True
                Me.btnSpectral02.Visible = True
                Me.btnSpectral01.Visible = True
                Me.btnSpectral00.Visible = True
            End If
            'Treat visibility of buttons of spectral programm
            If cboNbVerre.SelectedIndex = 0 And cboNbVerre.Text = 2 Then
                Me.btnSpectral03.Visible = True
                Me.btnSpectral02.Visible = True
            ElseIf cboNbVerre.SelectedIndex = 1 And cboNbVerre.Text = 3 Then
                Me.btnSpectral03.Visible = True
                Me.btnSpectral02.Visible = True
                Me.btnSpectral01.Visible = True
            End If


            lblVitrage20.Visible = 0

            ' The spectral store option can only be used when a store is selected in chkStore00.
            If chkStore00.Checked Then
                chkSpectralStore.Enabled = 1
            Else
                chkSpectralStore.Enabled = 0
            End If


        Else
            flagSpectra = 0
            Check_SpectralGlobal.Visible = 0

            CaracteristiquesDesVitrages00.Visible = 1
            T_grdCarEne_Vitrages.Visible = 1
            CaracteristiquesDesVitrages01.Visible = 1
            T_grdCarLum_Vitrages.Visible = 1
            fraDisposition01.Dock = System.Windows.Forms.DockStyle.Bottom

            Me.btnSpectral03.Visible = False
            Me.btnSpectral02.Visible = False
            Me.btnSpectral01.Visible = False
            Me.btnSpectral00.Visible = False

            no_Outils_Atelierverre.Enabled = 1
            mnuAtelierVerre.Enabled = 1

            TabControlPanel_Atelierverre.Enabled = 1
            chkAtelierVerre.Enabled = 1
            ' Glass assembly is only offered in spectral mode. The atelier-verre and DTU39
            ' thickness tools stay enabled in both modes.
            Check_GlassAssembly.Enabled = 0

            no_Outils_EpaisseurDTU39.Enabled = 1
            mnuEpaisseurdtu3.Enabled = 1
            chkEpaisseurDTU39.Enabled = 1
            Tbar04_AtelierVerre.Enabled = 1
            Tbar04_EpaisseurDTU39.Enabled = 1

            ' The lblVitrage20 note appears only for 3 or 4 panes and only in French. It is placed
            ' 25 pixels below the total-thickness label.
            If cboNbVerre.Text = 3 Or cboNbVerre.Text = 4 Then
                If Langage = "Français" Then
                    lblVitrage20.Visible = 1
                    lblVitrage20.Location = New System.Drawing.Point(0, lblEpaisseurTotal.Location.Y + 25)
                Else
                    lblVitrage20.Visible = 0
                End If
            Else
                lblVitrage20.Visible = 0
            End If

            ' Leaving spectral mode also clears the spectral store choice, so it cannot stay
            ' checked while disabled.
            chkSpectralStore.Enabled = 0
            chkSpectralStore.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        'Resize the form in which store are configured
        ' =============================================
        resizeFormSaisieDuStoreToile()

    End Sub

    ''' <summary>
    ''' Sets flagSpectra and the global spectral option from the check state, then calls
    ''' addValueStore to add the store-as-glass value to the list and database. No Handles clause is
    ''' attached here.
    ''' </summary>
    Private Sub chkTypesDeCalculs13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If (chkTypesDeCalculs13.CheckState = System.Windows.Forms.CheckState.Checked) Then
            flagSpectra = True
            Check_SpectralGlobal.Visible = True
        Else
            flagSpectra = False
            Check_SpectralGlobal.Visible = False
        End If

        '===Spectral Store================================================
        'add the store has glass value in list and database
        Call addValueStore()
        '===End spectral store============================================


    End Sub

    ''' <summary>
    ''' Shows the measured spectrum of the pane behind btnSpectral03. The globals are filled first
    ''' because FrmSpectra reads the table name, ID and title from them. The manufacturer inversion
    ''' flag comes from slot 0, and the other buttons use slots 1, 2 and 3 in order. The window
    ''' opens only when more than 10 spectral_energy rows exist for the ID, so with 10 or fewer rows
    ''' the click does nothing visible. The title takes the form "Maker - Designation 4 (mm)".
    ''' </summary>
    Private Sub btnSpectral03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpectral03.Click

        Declarations.flagSpectraGlobal = 0 'This variable is use to show unique spectra

        TradText406 = "Ref1"
        TradText407 = "Ref2"


        strNameTableSQL = "spectral_energy"
        glassID = glassID_Spectral03


        FrmSpectra.ID = glassID
        FrmSpectra.Text = chkTypesDeCalculs13.Text
        titleSpectra = cboFabricant03.Text & " - " & lblDesignation03.Text & " " & lblEpaisseurDeVerre03.Text & " (mm)"
        FrmSpectra.gbxMenu.Visible = 0
        FrmSpectra.Flag_Inverse = arrCboFabricant_Inverse(0)
        If FrmSpectra.Count_Spectral_Energy_With_ID(glassID) > 10 Then FrmSpectra.Show()

    End Sub

    ''' <summary>
    ''' Same sequence as btnSpectral03_Click, applied to pane 02 with glassID_Spectral02 and
    ''' inversion slot 1.
    ''' </summary>
    Private Sub btnSpectral02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpectral02.Click

        Declarations.flagSpectraGlobal = 0 'This variable is use to show unique spectra

        TradText406 = "Ref1"
        TradText407 = "Ref2"

        strNameTableSQL = "spectral_energy"
        glassID = glassID_Spectral02


        FrmSpectra.ID = glassID
        FrmSpectra.Text = chkTypesDeCalculs13.Text
        titleSpectra = cboFabricant02.Text & " - " & lblDesignation02.Text & " " & lblEpaisseurDeVerre02.Text & " (mm)"
        FrmSpectra.gbxMenu.Visible = False
        FrmSpectra.Flag_Inverse = arrCboFabricant_Inverse(1)
        If FrmSpectra.Count_Spectral_Energy_With_ID(glassID) > 10 Then FrmSpectra.Show()

    End Sub

    ''' <summary>
    ''' Same sequence for pane 01, using glassID_Spectral01 and inversion slot 2.
    ''' </summary>
    Private Sub btnSpectral01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpectral01.Click

        Declarations.flagSpectraGlobal = 0 'This variable is use to show unique spectra

        TradText406 = "Ref1"
        TradText407 = "Ref2"

        strNameTableSQL = "spectral_energy"
        glassID = glassID_Spectral01

        FrmSpectra.ID = glassID
        FrmSpectra.Text = chkTypesDeCalculs13.Text
        titleSpectra = cboFabricant01.Text & " - " & lblDesignation01.Text & " " & lblEpaisseurDeVerre01.Text & " (mm)"
        FrmSpectra.gbxMenu.Visible = False
        FrmSpectra.Flag_Inverse = arrCboFabricant_Inverse(2)
        If FrmSpectra.Count_Spectral_Energy_With_ID(glassID) > 10 Then FrmSpectra.Show()

    End Sub

    ''' <summary>
    ''' Same sequence for pane 00, using glassID_Spectral00 and inversion slot 3.
    ''' </summary>
    Private Sub btnSpectral00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpectral00.Click

        Declarations.flagSpectraGlobal = 0 'This variable is use to show unique spectra

        TradText406 = "Ref1"
        TradText407 = "Ref2"

        strNameTableSQL = "spectral_energy"
        glassID = glassID_Spectral00


        FrmSpectra.ID = glassID
        FrmSpectra.Text = chkTypesDeCalculs13.Text
        titleSpectra = cboFabricant00.Text & " - " & lblDesignation00.Text & " " & lblEpaisseurDeVerre00.Text & " (mm)"
        FrmSpectra.gbxMenu.Visible = False
        FrmSpectra.Flag_Inverse = arrCboFabricant_Inverse(3)
        If FrmSpectra.Count_Spectral_Energy_With_ID(glassID) > 10 Then FrmSpectra.Show()

    End Sub

    Private Sub No_Mecanique_NodeMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles No_Mecanique.NodeMouseDown
        ' The snow and situation nodes are disabled when the numeric value in txtDisposition11 is
        ' above 60. For example, 61 disables them, while 60 or an empty field (Val gives 0)
        ' enables them.
        If Val(getNum(txtDisposition11.Text)) > 60 Then
            No_Mecanique_NeigeN65.Enabled = 0
            No_Mecanique_situation.Enabled = 0

        Else

            No_Mecanique_NeigeN65.Enabled = 1
            No_Mecanique_situation.Enabled = 1

        End If

    End Sub
    ''' <summary>
    ''' Exit goes through the same quit routine as the menu item, so any checks done there also
    ''' apply here.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Call mnuQuitter_Click(sender, e)
    End Sub

    Private Sub noExit_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noExit.NodeClick
        Call mnuQuitter_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The check box works as a one-shot trigger: it opens frmGlassAssembly and then unchecks
    ''' itself. The nested CheckedChanged caused by unchecking falls through the If without doing
    ''' anything. glassID_Assembly is reset to 0 and the table is set to spectral_energy before the
    ''' window opens.
    ''' </summary>
    Private Sub Check_GlassAssembly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_GlassAssembly.CheckedChanged
        'set the strNameTableSQL to spectral_energy to get the glass in the good place
        If Check_GlassAssembly.CheckState = System.Windows.Forms.CheckState.Checked Then
            strNameTableSQL = "spectral_energy"
            glassID_Assembly = 0

            frmGlassAssembly.Show()
            Check_GlassAssembly.Checked = 0
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Resets all four glass ID slots, the per-pane spectral IDs and the spectral store ID to 0.
    ''' This happens before the defaults are loaded, so nothing stale survives the restore.
    ''' </summary>
    Private Sub mnuRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRestore.Click
        Dim iRep As Short
        Dim strFrom As String
        Dim strTo As String

        For i As Int16 = 0 To 3
            arrayGlassID(i) = 0
        Next i

        glassID_Spectral03 = 0
        glassID_Spectral02 = 0
        glassID_Spectral01 = 0
        glassID_Spectral00 = 0

        'Add the id of spectral_store
        id_spectral_store = 0


        ' Any error in the load or the copy jumps to DefaultExist. In that case the city label
        ' reset below does not run.
        On Error GoTo DefaultExist
        LoadAllName(Me, PATHTEMP & "\DefaultFiles\Default.sv", True)

        strFrom = PATHTEMP & "\DefaultFiles\Default.sv"
        strTo = PATHTEMP & "\DefaultFiles\Default_user.sv"
        ' Overwrites the user defaults file with the factory defaults, so the next load starts
        ' from the same values that were just applied.
        VB.FileSystem.FileCopy(strFrom, strTo)

        lblCityCountry.Text = "Paris - France"
        lblCityCountry.Show()
        lblConditionCountry.Show()

        Exit Sub

DefaultExist:

        ' Error 0 passes silently; any other error shows TradText153.
        If Err.Number <> 0 Then
            iRep = MsgBox(TradText153, MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton1, TradText070)
        End If

    End Sub

#Region "Form"
    ''' <summary>
    ''' Picks the project help page for the current language, with English as the fallback for any
    ''' other value. It opens the page with the default handler for .html files. Every exception is
    ''' swallowed, so a missing page gives no message.
    ''' </summary>
    Private Sub cmdProjet02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdProjet02.Click

        Dim strHelp As String

        Try

            '============Manage the languages of Help=============================
            '   =====================================================================
            If Langage = "Français" Then
                strHelp = My.Application.Info.DirectoryPath & "\VDHelpOnline\fr\xhtml\project.html"

            ElseIf Langage = "Allemand" Then
                strHelp = My.Application.Info.DirectoryPath & "\VDHelpOnline\de\xhtml\project.html"

            ElseIf Langage = "Espagnol" Then
                strHelp = My.Application.Info.DirectoryPath & "\VDHelpOnline\es\xhtml\project.html"

            Else
                strHelp = My.Application.Info.DirectoryPath & "\VDHelpOnline\en\xhtml\project.html"

            End If

            System.Diagnostics.Process.Start(strHelp)

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Chooses the language-specific spectral instruction PDF, with English as the fallback.
    ''' </summary>
    Private Sub btnAttention_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttention.Click

        'Open instruction 5.71
        Dim strHelpPdf As String

        '============Manage the languages of Help=============================
        '=====================================================================
        'Manage the language of the program
        If Langage = "Français" Then
            strHelpPdf = My.Application.Info.DirectoryPath & "\Langages\Français\SYNEFEN Version 5 Spectral_FR.pdf"
        ElseIf Langage = "Allemand" Then

            strHelpPdf = My.Application.Info.DirectoryPath & "\Langages\Allemand\SYNEFEN Version 5 Spectral_DE.pdf"
        ElseIf Langage = "Espagnol" Then

            strHelpPdf = My.Application.Info.DirectoryPath & "\Langages\Espagnol\SYNEFEN Version 5 Spectral_ES.pdf"
        Else
            strHelpPdf = My.Application.Info.DirectoryPath & "\Langages\Anglais\SYNEFEN Version 5 Spectral_EN.pdf"

        End If


        'Open pdf 5.71
        Shell(My.Application.Info.DirectoryPath & "\SumatraPDF.exe " & ControlChars.Quote & strHelpPdf & ControlChars.Quote, AppWinStyle.MaximizedFocus)

    End Sub
#End Region

#Region "Menu"


    ''' <summary>
    ''' The shared checkInputTextbox routine validates this field on leave. The plain Leave handlers
    ''' below delegate the same way.
    ''' </summary>
    Private Sub txtVitrage00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVitrage00.Leave
        checkInputTextbox(txtVitrage00)


    End Sub

    Private Sub txtVitrage01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVitrage01.Leave

        checkInputTextbox(txtVitrage01)

    End Sub

    Private Sub txtVitrage03_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVitrage03.Leave
        checkInputTextbox(txtVitrage03)
    End Sub

    Private Sub txtDisposition01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisposition01.Leave

        ' The text is first reduced by getNum, and the caret is moved to its end. Before IsNumeric
        ' the dot is turned into a comma. Empty text is accepted silently and changes nothing
        ' else.
        txtDisposition01.Text = getNum(txtDisposition01.Text)

        txtDisposition01.SelectionStart = Len(txtDisposition01.Text)
        If Not IsNumeric(Replace(txtDisposition01.Text, ".", ",")) Then
            If txtDisposition01.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                txtDisposition01.Focus()
            End If
        Else
            ' An accepted height switches to disposition input and clears the graphic option. It
            ' is then copied into the allège height and both obstacle heights before the
            ' composition picture is redrawn.
            Check_Disposition.Checked = True
            Check_Graphic.Checked = False

            TxtHauteurAllege.Text = txtDisposition01.Text
            TxtHauteurObstacle03.Text = txtDisposition01.Text
            TxtHauteurObstacle04.Text = txtDisposition01.Text

            frmCompositionVitrage.PictComp.Refresh()
        End If
    End Sub
    Private Sub txtDisposition00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisposition00.Leave

        ' Same cleaning and numeric test as txtDisposition01_Leave. An accepted width is copied
        ' into the allège width and the three obstacle widths.
        txtDisposition00.Text = getNum(txtDisposition00.Text)

        txtDisposition00.SelectionStart = Len(txtDisposition00.Text)
        If Not IsNumeric(Replace(txtDisposition00.Text, ".", ",")) Then
            If txtDisposition00.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                txtDisposition00.Focus()
            End If
        Else
            Check_Disposition.Checked = True
            Check_Graphic.Checked = False
            txtLargeurAllege.Text = txtDisposition00.Text
            txtLargeurObstacle00.Text = txtDisposition00.Text
            txtLargeurObstacle01.Text = txtDisposition00.Text
            txtLargeurObstacle02.Text = txtDisposition00.Text

            frmCompositionVitrage.PictComp.Refresh()
        End If
    End Sub

    Private Sub txtDisposition11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisposition11.Leave

        ' This value also drives the above-60 cut-off in No_Mecanique_NodeMouseDown.
        txtDisposition11.Text = getNum(txtDisposition11.Text)

        txtDisposition11.SelectionStart = Len(txtDisposition11.Text)
        If Not IsNumeric(Replace(txtDisposition11.Text, ".", ",")) Then
            If txtDisposition11.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                txtDisposition11.Focus()
            End If
        Else
            Check_Disposition.Checked = True
            Check_Graphic.Checked = False
            ' CondSpecTi runs only after loading has finished (isVDLoaded) and only when
            ' optThermique01 is selected. Otherwise only the picture is redrawn.
            If isVDLoaded Then
                If optThermique01.Checked = True Then CondSpecTi()
            End If
            frmCompositionVitrage.PictComp.Refresh()
        End If

    End Sub

    Private Sub txtDisposition04_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisposition04.Leave

        checkInputTextbox(txtDisposition04)
    End Sub

    Private Sub txtDisposition05_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisposition05.Leave

        checkInputTextbox(txtDisposition05)

    End Sub


    Private Sub txtDisposition08_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisposition08.Leave
        checkInputTextbox(txtDisposition08)
    End Sub

    Private Sub txtDisposition06_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisposition06.Leave
        checkInputTextbox(txtDisposition06)
    End Sub

    Private Sub txtDisposition07_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisposition07.Leave
        checkInputTextbox(txtDisposition07)
    End Sub
    Private Sub txtDisposition10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisposition10.Leave

        checkInputTextbox(txtDisposition10)
    End Sub

    Private Sub txtDisposition03_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisposition03.Leave

        txtDisposition03.Text = getNum(txtDisposition03.Text)

        txtDisposition03.SelectionStart = Len(txtDisposition03.Text)

        ' Non-numeric, non-empty text gets the format message. A numeric value must lie between 0
        ' and 1 inclusive. For example, 1.2 or -0.1 shows TradText434 and returns focus, but the
        ' typed value stays in the box.
        If Not IsNumeric(Replace(txtDisposition03.Text, ".", ",")) Then
            If txtDisposition03.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                txtDisposition03.Focus()
            End If
        Else

            If Val(getNum(txtDisposition03.Text)) < 0 Or Val(getNum(txtDisposition03.Text)) > 1 Then           'interval of valid value
                MessageBox.Show(TradText434, "VD5", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                txtDisposition03.Focus()
            End If
        End If
    End Sub

    Private Sub txtDisposition12_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisposition12.Leave
        checkInputTextbox(txtDisposition12)
    End Sub

    Private Sub txtDisposition02_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisposition02.Leave
        checkInputTextbox(txtDisposition02)
    End Sub

    Private Sub txtLocalisation00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocalisation00.Leave
        checkInputTextbox(txtLocalisation00)
    End Sub

    Private Sub txtLocalisation01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocalisation01.Leave
        checkInputTextbox(txtLocalisation01)
    End Sub

    Private Sub txtStore05_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStore05.Leave
        checkInputTextbox(txtStore05)
    End Sub

    Private Sub Charge_neige_base05_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Charge_neige_base05.Leave
        checkInputTextbox(Charge_neige_base05)
    End Sub

    Private Sub txtDistanceAllege_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDistanceAllege.Leave
        checkInputTextbox(txtDistanceAllege)
    End Sub

    Private Sub txtEspace_HautAllege_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEspace_HautAllege.Leave
        checkInputTextbox(txtEspace_HautAllege)
    End Sub
    Private Sub txtEspace_BasAllege_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEspace_BasAllege.Leave
        checkInputTextbox(txtEspace_BasAllege)
    End Sub
    Private Sub txtEspace_LatAllege_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEspace_LatAllege.Leave
        checkInputTextbox(txtEspace_LatAllege)
    End Sub

    ''' <summary>
    ''' This field is checked with checkInputResultTextbox rather than checkInputTextbox.
    ''' </summary>
    Private Sub txtResist_ThermObstacle00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResist_ThermObstacle00.Leave
        checkInputResultTextbox(txtResist_ThermObstacle00)
    End Sub

    Private Sub txtMecanique00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMecanique00.Leave
        checkInputTextbox(txtMecanique00)
    End Sub

    Private Sub txtMecanique01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMecanique01.Leave
        checkInputTextbox(txtMecanique01)
    End Sub
#End Region
End Class
