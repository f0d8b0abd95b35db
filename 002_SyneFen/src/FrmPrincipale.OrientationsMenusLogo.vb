' Handles part of the main window's events: it keeps the eight climate-condition boxes
' chkThermique00 to 07 mutually exclusive with chkThermique08, applies calculation-type presets
' and redraws the glazing composition, and opens dialogs and helper forms from menus and toolbar
' buttons. Saving a customer logo runs through a chain of image helpers. Each picture is shrunk to
' 16 by 16, drawn through an ImageAttributes color matrix and read pixel by pixel, and the share
' of differing cells decides whether the file is refused. The handlers share form-level state such
' as nFlagDarw_CompositionVitrage, O_tag and the Check_Graphic boxes, and each sets that state
' before calling the routine or form that follows.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.IO
Imports System.IO.FileStream
Imports System.Drawing
Imports MSFlexGridLib
Imports Microsoft.VisualBasic.Compatibility


Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Held False while cmdProjet00 and cmdProjet01 change the calculation boxes and run
    ''' Controle_saisie and Show_Tab_Table, and set back to True just before the composition drawing
    ''' is refreshed.
    ''' </summary>
    Dim nFlagDarw_CompositionVitrage As Boolean
    ''' <summary>
    ''' Shared open dialog used by cmdThermique02; it is not created in these handlers, so it must
    ''' already exist when that button is clicked. Its filter is reset on each click.
    ''' </summary>
    Public openDialogOpen As OpenFileDialog
    ''' <summary>
    ''' Color matrix handed to ImageAttributes in GetGrayScaleVersion; being ReadOnly, it can only
    ''' be assigned during construction.
    ''' </summary>
    Private ReadOnly matrix As System.Drawing.Imaging.ColorMatrix

#Region "Enregistrements au niveau Vitrages"

    ''' <summary>
    ''' Re-evaluates all eight boxes, not only this one. If any of chkThermique00 to 07 is checked,
    ''' chkThermique08 is cleared and locked; once none is checked, it is cleared and unlocked.
    ''' Boxes 04 to 07 repeat the same test, so after any of these changes chkThermique08 matches
    ''' the full set of boxes.
    ''' </summary>
    Private Sub chkThermique03_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkThermique03.CheckValueChanged
        If chkThermique00.CheckState = CheckState.Checked Or chkThermique01.CheckState = CheckState.Checked Or chkThermique02.CheckState = CheckState.Checked Or chkThermique03.CheckState = CheckState.Checked Or chkThermique04.CheckState = CheckState.Checked Or chkThermique05.CheckState = CheckState.Checked Or chkThermique06.CheckState = CheckState.Checked Or chkThermique07.CheckState = CheckState.Checked Then
            chkThermique08.CheckState = CheckState.Unchecked
            chkThermique08.Enabled = False
        Else
            chkThermique08.CheckState = CheckState.Unchecked
            chkThermique08.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule as chkThermique03_CheckValueChanged; the copies must stay identical, because each
    ''' one decides chkThermique08's state from all eight boxes rather than from its own.
    ''' </summary>
    Private Sub chkThermique04_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkThermique04.CheckValueChanged
        If chkThermique00.CheckState = CheckState.Checked Or chkThermique01.CheckState = CheckState.Checked Or chkThermique02.CheckState = CheckState.Checked Or chkThermique03.CheckState = CheckState.Checked Or chkThermique04.CheckState = CheckState.Checked Or chkThermique05.CheckState = CheckState.Checked Or chkThermique06.CheckState = CheckState.Checked Or chkThermique07.CheckState = CheckState.Checked Then
            chkThermique08.CheckState = CheckState.Unchecked
            chkThermique08.Enabled = False
        Else
            chkThermique08.CheckState = CheckState.Unchecked
            chkThermique08.Enabled = True
        End If
    End Sub
    Private Sub chkThermique05_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkThermique05.CheckValueChanged
        If chkThermique00.CheckState = CheckState.Checked Or chkThermique01.CheckState = CheckState.Checked Or chkThermique02.CheckState = CheckState.Checked Or chkThermique03.CheckState = CheckState.Checked Or chkThermique04.CheckState = CheckState.Checked Or chkThermique05.CheckState = CheckState.Checked Or chkThermique06.CheckState = CheckState.Checked Or chkThermique07.CheckState = CheckState.Checked Then
            chkThermique08.CheckState = CheckState.Unchecked
            chkThermique08.Enabled = False
        Else
            chkThermique08.CheckState = CheckState.Unchecked
            chkThermique08.Enabled = True
        End If
    End Sub
    Private Sub chkThermique06_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkThermique06.CheckValueChanged
        If chkThermique00.CheckState = CheckState.Checked Or chkThermique01.CheckState = CheckState.Checked Or chkThermique02.CheckState = CheckState.Checked Or chkThermique03.CheckState = CheckState.Checked Or chkThermique04.CheckState = CheckState.Checked Or chkThermique05.CheckState = CheckState.Checked Or chkThermique06.CheckState = CheckState.Checked Or chkThermique07.CheckState = CheckState.Checked Then
            chkThermique08.CheckState = CheckState.Unchecked
            chkThermique08.Enabled = False
        Else
            chkThermique08.CheckState = CheckState.Unchecked
            chkThermique08.Enabled = True
        End If
    End Sub
    Private Sub chkThermique07_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkThermique07.CheckValueChanged
        If chkThermique00.CheckState = CheckState.Checked Or chkThermique01.CheckState = CheckState.Checked Or chkThermique02.CheckState = CheckState.Checked Or chkThermique03.CheckState = CheckState.Checked Or chkThermique04.CheckState = CheckState.Checked Or chkThermique05.CheckState = CheckState.Checked Or chkThermique06.CheckState = CheckState.Checked Or chkThermique07.CheckState = CheckState.Checked Then
            chkThermique08.CheckState = CheckState.Unchecked
            chkThermique08.Enabled = False
        Else
            chkThermique08.CheckState = CheckState.Unchecked
            chkThermique08.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Makes chkThermique08 the exclusive alternative to boxes 00 to 07. Checking it clears and
    ''' disables the eight others, shows lblThermique08 and lblInconnu and hides lblCityCountry.
    ''' Unchecking it reverses the labels and re-enables the eight boxes, which are all left
    ''' unchecked so the user starts from an empty selection.
    ''' </summary>
    Private Sub chkThermique08_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkThermique08.CheckValueChanged
        If chkThermique08.CheckState = CheckState.Checked Then
            ' Rajout 07072009
            lblThermique08.Visible = True
            lblInconnu.Visible = True
            lblCityCountry.Visible = False
            ' The loop visits i = 0 to 7 once each, and each branch touches the box with that
            ' index, so it is a single pass over the eight boxes in order.
            For i = 0 To 7
                If i = 0 Then
                    chkThermique00.CheckState = CheckState.Unchecked
                    chkThermique00.Enabled = False
                ElseIf i = 1 Then
                    chkThermique01.CheckState = CheckState.Unchecked
                    chkThermique01.Enabled = False
                ElseIf i = 2 Then
                    chkThermique02.CheckState = CheckState.Unchecked
                    chkThermique02.Enabled = False
                ElseIf i = 3 Then
                    chkThermique03.CheckState = CheckState.Unchecked
                    chkThermique03.Enabled = False
                ElseIf i = 4 Then
                    chkThermique04.CheckState = CheckState.Unchecked
                    chkThermique04.Enabled = False
                ElseIf i = 5 Then
                    chkThermique05.CheckState = CheckState.Unchecked
                    chkThermique05.Enabled = False
                ElseIf i = 6 Then
                    chkThermique06.CheckState = CheckState.Unchecked
                    chkThermique06.Enabled = False
                ElseIf i = 7 Then
                    chkThermique07.CheckState = CheckState.Unchecked
                    chkThermique07.Enabled = False
                End If
            Next i
        Else
            ' Rajout 07072009
            lblThermique08.Visible = False
            lblInconnu.Visible = False
            lblCityCountry.Visible = True
            For i = 0 To 7
                If i = 0 Then
                    chkThermique00.CheckState = CheckState.Unchecked
                    chkThermique00.Enabled = True
                ElseIf i = 1 Then
                    chkThermique01.CheckState = CheckState.Unchecked
                    chkThermique01.Enabled = True
                ElseIf i = 2 Then
                    chkThermique02.CheckState = CheckState.Unchecked
                    chkThermique02.Enabled = True
                ElseIf i = 3 Then
                    chkThermique03.CheckState = CheckState.Unchecked
                    chkThermique03.Enabled = True
                ElseIf i = 4 Then
                    chkThermique04.CheckState = CheckState.Unchecked
                    chkThermique04.Enabled = True
                ElseIf i = 5 Then
                    chkThermique05.CheckState = CheckState.Unchecked
                    chkThermique05.Enabled = True
                ElseIf i = 6 Then
                    chkThermique06.CheckState = CheckState.Unchecked
                    chkThermique06.Enabled = True
                ElseIf i = 7 Then
                    chkThermique07.CheckState = CheckState.Unchecked
                    chkThermique07.Enabled = True
                End If
            Next i

        End If
    End Sub


    ''' <summary>
    ''' The text is emptied in both branches, so toggling chkVitrage never carries an old
    ''' txtVitrage03 value over; when checked, the box and its two labels are hidden.
    ''' </summary>
    Private Sub chkVitrage_CheckValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkVitrage.CheckValueChanged
        If chkVitrage.CheckState = CheckState.Checked Then
            txtVitrage03.Text = ""
            txtVitrage03.Visible = False
            lblVitrage13.Visible = False
            lblVitrage14.Visible = False
        Else
            txtVitrage03.Text = ""
            txtVitrage03.Visible = True
            lblVitrage13.Visible = True
            lblVitrage14.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Each of the six obstacle buttons stores its own index, 0 to 5, in O_tag before showing
    ''' frmPanComplexe. Show returns at once without waiting for the form, so the index must be in
    ''' place before the call.
    ''' </summary>
    Private Sub cmdModifier_Resis_Term_Obstacle00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModifier_Resis_Term_Obstacle00.Click


        O_tag = 0
        frmPanComplexe.Show()
    End Sub
    Private Sub cmdModifier_Resis_Term_Obstacle01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModifier_Resis_Term_Obstacle01.Click


        O_tag = 1
        frmPanComplexe.Show()
    End Sub
    Private Sub cmdModifier_Resis_Term_Obstacle02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModifier_Resis_Term_Obstacle02.Click


        O_tag = 2
        frmPanComplexe.Show()
    End Sub
    Private Sub cmdModifier_Resis_Term_Obstacle03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModifier_Resis_Term_Obstacle03.Click


        O_tag = 3
        frmPanComplexe.Show()
    End Sub
    Private Sub cmdModifier_Resis_Term_Obstacle04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModifier_Resis_Term_Obstacle04.Click


        O_tag = 4
        frmPanComplexe.Show()
    End Sub
    Private Sub cmdModifier_Resis_Term_Obstacle05_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModifier_Resis_Term_Obstacle05.Click


        O_tag = 5
        frmPanComplexe.Show()
    End Sub

    ''' <summary>
    ''' Preset that checks most calculation types and leaves 04 and 11 unchecked, then runs the
    ''' input check and rebuilds the tables with the drawing flag held False; PictureBox3 is shown
    ''' only for this preset.
    ''' </summary>
    Private Sub cmdProjet00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdProjet00.Click


        PictureBox3.Visible = True

        nFlagDarw_CompositionVitrage = False
        chkTypesDeCalculs00.CheckState = System.Windows.Forms.CheckState.Checked ' Cisaillement thermique 
        chkTypesDeCalculs01.CheckState = System.Windows.Forms.CheckState.Checked ' B Dimens
        chkTypesDeCalculs02.CheckState = System.Windows.Forms.CheckState.Checked ' E.Feuilleté
        chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Checked ' Flexions
        chkTypesDeCalculs05.CheckState = System.Windows.Forms.CheckState.Checked ' Charges Vibrations(?)
        chkTypesDeCalculs07.CheckState = System.Windows.Forms.CheckState.Checked ' Echauffement 
        chkTypesDeCalculs08.CheckState = System.Windows.Forms.CheckState.Checked ' U Vitrage
        chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked ' Rw Vitrage
        chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Checked ' Veine d'air
        chkTypesDeCalculs04.CheckState = System.Windows.Forms.CheckState.Unchecked ' Contrainte Thermique
        chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Unchecked ' Confort (ISO)
        chkTypesDeCalculs13.CheckState = System.Windows.Forms.CheckState.Checked ' Isolation thermique
        Controle_saisie()

        ' Show_Tab_Table runs after Controle_saisie so that the tables are rebuilt from the boxes
        ' as they now stand.
        Show_Tab_Table() ' For thermique reasons
        nFlagDarw_CompositionVitrage = True
        ' The composition is redrawn only when Check_Graphic is on; Check_Graphic3D, the same box
        ' that mnuVue2D and mnuVue3D set, picks the 3D or the 2D form.
        If Check_Graphic.Checked Then
            If Check_Graphic3D.Checked Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opposite preset: every calculation type listed is unchecked and PictureBox3 is hidden. The
    ''' rest of the sequence matches cmdProjet00, so both presets update the tables and the drawing
    ''' in the same order.
    ''' </summary>
    Private Sub cmdProjet01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdProjet01.Click


        PictureBox3.Visible = False

        nFlagDarw_CompositionVitrage = False
        chkTypesDeCalculs00.CheckState = CheckState.Unchecked ' Cisaillement thermique 
        chkTypesDeCalculs01.CheckState = CheckState.Unchecked ' B Dimens
        chkTypesDeCalculs02.CheckState = CheckState.Unchecked ' E.Feuilleté
        chkTypesDeCalculs03.CheckState = CheckState.Unchecked ' Flexions
        chkTypesDeCalculs04.CheckState = CheckState.Unchecked
        chkTypesDeCalculs05.CheckState = CheckState.Unchecked ' Charges Vibrations(?)
        chkTypesDeCalculs07.CheckState = CheckState.Unchecked ' Echauffement 
        chkTypesDeCalculs08.CheckState = CheckState.Unchecked ' U Vitrage
        chkTypesDeCalculs09.CheckState = CheckState.Unchecked ' Rw Vitrage
        chkTypesDeCalculs10.CheckState = CheckState.Unchecked ' Veine d'air
        chkTypesDeCalculs11.CheckState = CheckState.Unchecked ' Confort (ISO)
        chkTypesDeCalculs13.CheckState = CheckState.Unchecked ' Isolation thermique
        Controle_saisie()

        Show_Tab_Table() ' For thermique reasons
        nFlagDarw_CompositionVitrage = True
        If Check_Graphic.Checked Then
            If Check_Graphic3D.Checked Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks all eight condition boxes. Each change is seen by that box's CheckValueChanged
    ''' handler, which for boxes 03 to 07 clears and disables chkThermique08 once any box is
    ''' checked.
    ''' </summary>
    Private Sub cmdThermique00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdThermique00.Click
        chkThermique00.CheckState = CheckState.Checked
        chkThermique01.CheckState = CheckState.Checked
        chkThermique02.CheckState = CheckState.Checked
        chkThermique03.CheckState = CheckState.Checked
        chkThermique04.CheckState = CheckState.Checked
        chkThermique05.CheckState = CheckState.Checked
        chkThermique06.CheckState = CheckState.Checked
        chkThermique07.CheckState = CheckState.Checked
    End Sub


    ''' <summary>
    ''' Clears all eight boxes; when the handlers find none left checked, they unlock chkThermique08
    ''' again.
    ''' </summary>
    Private Sub cmdThermique01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdThermique01.Click
        chkThermique00.CheckState = CheckState.Unchecked
        chkThermique01.CheckState = CheckState.Unchecked
        chkThermique02.CheckState = CheckState.Unchecked
        chkThermique03.CheckState = CheckState.Unchecked
        chkThermique04.CheckState = CheckState.Unchecked
        chkThermique05.CheckState = CheckState.Unchecked
        chkThermique06.CheckState = CheckState.Unchecked
        chkThermique07.CheckState = CheckState.Unchecked
    End Sub


    ''' <summary>
    ''' Loads climate conditions from a text file the user picks. A cancelled dialog or an empty
    ''' file name ends the handler before RecupererData is called.
    ''' </summary>
    Private Sub cmdThermique02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdThermique02.Click
        Dim strFilename As String
        With Me.openDialogOpen
            .Filter = "(*.txt)|*.txt|All files (*.*)|*.*"
            .FilterIndex = 1
        End With
        If Me.openDialogOpen.ShowDialog() <> DialogResult.OK Then Exit Sub
        strFilename = Me.openDialogOpen.FileName
        If strFilename = "" Then
            Exit Sub
        Else
            RecupererData(strFilename)
        End If
    End Sub


    ''' <summary>
    ''' Clears the shown climate location and resets the grid through InitialFlexGrid;
    ''' lblCityCountry is emptied before it is hidden, so it starts blank when shown again.
    ''' </summary>
    Private Sub cmdThermique03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdThermique03.Click
        lblConditionCountry.Hide()
        lblCityCountry.Text = ""
        lblCityCountry.Hide()
        InitialFlexGrid()
    End Sub


    ''' <summary>
    ''' Saves the current conditions with EnregistrerData to the chosen file, then shows that path
    ''' in Nom_fich_cdt_clim. Cancelling writes nothing and leaves the shown path unchanged.
    ''' </summary>
    Private Sub cmdThermique04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdThermique04.Click
        Dim strFilename As String
        Dim iFichier As Short
        Dim FileDialogue1 As New SaveFileDialog()
        FileDialogue1.Filter = "Fichiers Texte(*.txt)|*.txt|All(*.*)|*.*"
        If FileDialogue1.ShowDialog() = DialogResult.OK Then
            iFichier = FreeFile()
            strFilename = FileDialogue1.FileName
            EnregistrerData(strFilename)
            Nom_fich_cdt_clim.Text = strFilename
        Else
            FileDialogue1 = Nothing
        End If
    End Sub


    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        FrmCarte.Show()

    End Sub
#End Region


    ''' <summary>
    ''' Cleanup on close: removes the language file, stops the updater and the PDF viewer, deletes
    ''' Assistant.ini from PATHTEMP if it exists, and closes FrmPatienter last.
    ''' </summary>
    Private Sub frmPrincipale_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        DeleteFileLanguageEx()
        CloseUpdater()
        SumatraPDFControl.CloseSumatraPDF()
        If IO.File.Exists(PATHTEMP & "\Assistant.ini") = True Then
            Kill(PATHTEMP & "\Assistant.ini")
        End If
        FrmPatienter.Close()
    End Sub

    'Menu Outils
    Public Sub mnuAcoustique_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAcoustique.Click
    End Sub
    Private Sub mnuAproposeVD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAproposeVD.Click
        frmAPropoDeSyneFen.Show()
    End Sub
    ''' <summary>
    ''' Check_Graphic3D is set before drawing, so later refreshes from cmdProjet00 and cmdProjet01
    ''' pick the same 2D view.
    ''' </summary>
    Private Sub mnuVue2D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVue2D.Click
        Check_Graphic3D.Checked = False
        Call Draw_frmCompositionVitrage_Virtage()
    End Sub
    ''' <summary>
    ''' Same as the 2D entry but selects the 3D form, which the preset buttons then refresh.
    ''' </summary>
    Private Sub mnuVue3D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVue3D.Click
        Check_Graphic3D.Checked = True
        Call Draw_frmCompositionVitrage_Virtage3D()
    End Sub
    Public Sub mnuAssistance_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAssistance.Click
        FrmChoixMessagerie.Show()
    End Sub

    ''' <summary>
    ''' Shared by the menu entry and the toolbar button. Test_saisie_du_vitrage is cleared before
    ''' the event is forwarded, with the same arguments, to the tree-node handler.
    ''' </summary>
    Public Sub mnuAtelier_Verre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAtelierVerre.Click, Tbar04_AtelierVerre.Click
        Test_saisie_du_vitrage = False
        no_Outils_Atelierverre_NodeClick(eventSender, eventArgs)
    End Sub

    Public Sub mnuCoordonnees_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCoordonnees.Click, Tbar05_Coordonnees.Click
        frmCoordonnees.ShowDialog()
    End Sub

    ''' <summary>
    ''' Replaces the default settings file: any old Default_user.sv is deleted first, then
    ''' SaveAllName writes the form's state to it. An error in either step jumps to ErrorMsg.
    ''' </summary>
    Public Sub mnuEnregistrerfichierpardefaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEnregistrerFichierparDefaut.Click
        On Error GoTo ErrorMsg
        ' Dir returns an empty string when no file matches, so Kill runs only on a file that
        ' exists.
        If Dir(PATHTEMP & "\DefaultFiles\Default_user.sv") <> "" Then Kill(PATHTEMP & "\DefaultFiles\Default_user.sv")

        SaveAllName(Me, PATHTEMP & "\DefaultFiles\Default_user.sv", True)
        Exit Sub
ErrorMsg:
        ' A zero error number ends the save silently. Any other error shows TradText153.
        If (Err.Number <> 0) Then
            Dim reponse As Short = MsgBox(TradText153, MsgBoxStyle.Critical, TradText070)
        End If
    End Sub

    Public Sub mnuEnregistrerlogo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEnregistrerLogo.Click, Tbar05_EnregistrerLogo.Click
        Enregistrerlogo()
    End Sub

    ''' <summary>
    ''' Draws the whole source into a new bitmap of exactly newWidth by newHeight with bicubic,
    ''' high-quality settings, so the aspect ratio is not kept. The caller owns the result and must
    ''' dispose it.
    ''' </summary>
    Private Function ResizeImage(ByVal originalImage As System.Drawing.Image, ByVal newWidth As Integer, ByVal newHeight As Integer) As System.Drawing.Image
        Dim dest As System.Drawing.Image = New Bitmap(newWidth, newHeight)
        Using g As Graphics = Graphics.FromImage(dest)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
            g.DrawImage(originalImage, 0, 0, newWidth, newHeight)
        End Using
        Return dest
    End Function
    ''' <summary>
    ''' Copies the image pixel for pixel through ImageAttributes carrying the matrix field. The
    ''' result is a bitmap of the same size, which the caller must dispose.
    ''' </summary>
    Private Function GetGrayScaleVersion(ByVal original As Image) As Image
        Dim [single] As New Bitmap(original.Width, original.Height)

        Using g As Graphics = Graphics.FromImage([single])
            Dim blackWhiteVector As New System.Drawing.Imaging.ImageAttributes
            blackWhiteVector.SetColorMatrix(matrix)
            g.DrawImage(original, New Rectangle(0, 0, original.Width, original.Height), 0, 0, original.Width,
                        original.Height, GraphicsUnit.Pixel, blackWhiteVector)
        End Using

        Return [single]
    End Function
    ''' <summary>
    ''' Returns a 16 by 16 array of red-channel values from 0 to 255, indexed (x, y). The resized
    ''' and converted intermediates are disposed by the Using block once the array is filled.
    ''' </summary>
    Private Function GetGrayScaleValues(ByVal img As Image) As Double(,)
        Using r As Image = ResizeImage(img, 16, 16), g As Bitmap = GetGrayScaleVersion(r)
            Dim bmr(15, 15) As Double

            For y As Integer = 0 To 15
                For x As Integer = 0 To 15
                    bmr(x, y) = Math.Abs(CShort(g.GetPixel(x, y).R))
                Next
            Next

            Return bmr
        End Using
    End Function
    ''' <summary>
    ''' Converts both images, reads 16 by 16 values from each through GetGrayScaleValues (which
    ''' resizes and converts again, keeping the 16 by 16 size) and stores the absolute difference
    ''' per cell; for example, values 200 and 190 give 10. The four intermediate bitmaps are
    ''' disposed here, so the caller disposes only its own images.
    ''' </summary>
    Private Function GetDifferences(ByVal img1 As Image, ByVal img2 As Image) As Double(,)
        Dim r1 As Image = ResizeImage(img1, 16, 16), r2 As Image = ResizeImage(img2, 16, 16)
        Dim g1 As Bitmap = GetGrayScaleVersion(r1), g2 As Bitmap =
            GetGrayScaleVersion(r2)
        r1.Dispose()
        r2.Dispose()
        Dim vals1(15, 15) As Double, vals2(15, 15) As Double, valuedifs(15, 15) As Double

        vals1 = GetGrayScaleValues(g1)
        vals2 = GetGrayScaleValues(g2)


        For y As Integer = 0 To 15
            For x As Integer = 0 To 15
                valuedifs(x, y) = Math.Abs(vals1(x, y) - vals2(x, y))
            Next
        Next

        g1.Dispose()
        g2.Dispose()
        Return valuedifs
    End Function
    ''' <summary>
    ''' Counts the cells whose difference exceeds threshold and divides by the 256 cells, giving a
    ''' fraction from 0 to 1. With the default 5.0, 64 cells over the threshold give 64 / 256 =
    ''' 0.25.
    ''' </summary>
    Private Function PercentageDifference(ByVal img1 As Image, ByVal img2 As Image, Optional ByVal threshold As Double = 5.0) As Double
        Dim overallDif(15, 15) As Double
        overallDif = GetDifferences(img1, img2)
        Dim numOverThreshold As Integer = 0

        For Each num As Double In overallDif
            If num > threshold Then
                numOverThreshold += 1
            End If
        Next
        Return numOverThreshold / CSng(16 ^ 2)
    End Function

    ''' <summary>
    ''' Lets the user pick a JPEG logo and refuses it when it matches the Logo_Ginger resource.
    ''' Otherwise it shows the picture in frmCoordonnees, records its path in Enregistrer_Logo.txt
    ''' and copies it to Logo_Client.jpg under PATHTEMP, overwriting any earlier copy.
    ''' </summary>
    Public Sub Enregistrerlogo()

        Dim strlogo As String
        Dim logo() As String
        Dim iFichier As FileStream
        Dim i As Short
        Dim fsoLogo As New Scripting.FileSystemObject
        Dim OpenFileDialog1 As New OpenFileDialog()

        Dim pathfileLogo As String = PATHTEMP & "\Enregistrer_Logo.txt"
        Dim oStream As StreamWriter

        With OpenFileDialog1
            .Filter = "Logo Client(*.jpg)|*.jpg"
            .FilterIndex = 1
            .Title = "Open File Dialog"
        End With

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            Try

                Dim strLogoChoisi As String = OpenFileDialog1.FileName
                Dim bmp1 As Bitmap = Bitmap.FromFile(strLogoChoisi)
                Dim bmp2 As Bitmap = My.Resources.Logo_Ginger
                Dim difs As Double = PercentageDifference(bmp1, bmp2)
                ' Both bitmaps are disposed as soon as the score is known and before the early
                ' exit, so the chosen file is not held open while a message is shown.
                bmp1.Dispose()
                bmp2.Dispose()

                ' A score of 0.25 or less, meaning at most 64 of the 256 cells differ by more than
                ' 5, counts as the resource logo itself. The save is then refused before anything
                ' is written.
                If difs <= 0.25 Then
                    MsgBox(TradText513, MsgBoxStyle.OkOnly, TradText155)
                    Exit Sub
                End If

                ' Example: "C:\a\b\logo.jpg" splits into four parts. The loop joins all but the
                ' last into "\C:\a\b", and the next line strips the leading "\" and appends one,
                ' giving "C:\a\b\". The split is on the system's separator ("/" under Mono).
                logo = Split(strLogoChoisi, IO.Path.DirectorySeparatorChar)
                For i = 0 To UBound(logo) - 1
                    strlogo = strlogo & "\" & logo(i)
                Next i
                strlogo = VB.Right(strlogo, Len(strlogo) - 1) & "\"
                ' The picture is read through a stream and copied into a new Bitmap, so the
                ' control's image no longer depends on the stream and the file can be closed right
                ' after.
                iFichier = New FileStream(strLogoChoisi, FileMode.Open, FileAccess.Read)
                Using imgTemp As Image = System.Drawing.Bitmap.FromStream(iFichier)
                    frmCoordonnees.Image1.Image = New Bitmap(imgTemp)
                End Using
                iFichier.Close()

                ' Codage 07082012
                If IO.File.Exists(pathfileLogo) = False Then
                    oStream = IO.File.CreateText(pathfileLogo)
                    oStream.WriteLine(strLogoChoisi)
                    oStream.Close()
                Else
                    oStream = New StreamWriter(pathfileLogo)
                    oStream.WriteLine(strLogoChoisi)
                    oStream.Close()
                End If
                fsoLogo.CopyFile(strLogoChoisi, PATHTEMP & "\Logo_Client.jpg", True)
                MsgBox(TradText154, MsgBoxStyle.OkOnly, TradText155)

            Catch ex As Exception ' Codage 20082012
                MsgBox(TradText422, MsgBoxStyle.OkOnly, TradText155)
            End Try

        Else
            OpenFileDialog1.Dispose()
            OpenFileDialog1 = Nothing

        End If

    End Sub

    Public Sub mnuEpaisseurDTU39_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEpaisseurdtu3.Click, Tbar04_EpaisseurDTU39.Click
        no_Outils_EpaisseurDTU39_NodeClick(sender, e)
    End Sub

    ''' <summary>
    ''' The export form's caption is set before it is shown; ShowForm with 1 opens the form modally.
    ''' </summary>
    Public Sub mnuExporterbaseutilisateur_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExporterBaseUtilisateur.Click
        frmExport_Util.Text = "Exporter la base Utilisateur"
        VB6.ShowForm(frmExport_Util, 1)
    End Sub



    ''' <summary>
    ''' The executable path is wrapped in quotes, so a folder name with spaces reaches Shell as one
    ''' path; the program is started from the application's own directory.
    ''' </summary>
    Public Sub mnuGestiondesmodules_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGestiondesModules.Click, Tbar05_GestiondesModules.Click
        Shell("""" & My.Application.Info.DirectoryPath & "\InfoVD.exe""", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Opens the import form modally, like the export entry, but leaves its caption as it is.
    ''' </summary>
    Public Sub mnuImporterbaseutilisateur_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuImporterBaseUtilisateur.Click
        VB6.ShowForm(frmImport_Util, 1)
    End Sub

End Class
