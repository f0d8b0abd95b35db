' Handles the main form's calculation-type check boxes and disposition text boxes, and holds a
' helper that turns a .bmp file into a .jpg. Each calculation-type handler runs one fixed
' sequence. It clears nFlagDarw_CompositionVitrage, refreshes the result table only once
' count_click_result and count_run are both nonzero, and runs Controle_saisie then
' Check_Visible.Check_Table_Visible. It then sets the flag back to True and repaints the 2D or 3D
' composition form when Check_Graphic is ticked. Boxes 00, 01 and 05 also share PictureBox3, which
' stays shown while any of the three is ticked. Each disposition text handler resets a non-numeric
' txtDisposition11 to "90", then copies txtDisposition00 and txtDisposition01 into the allège or
' obstacle fields selected by OptObstacle00 and OptObstacle01.
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Graphics
Imports System.Runtime.InteropServices.Marshal
Imports System.Math
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form
#Region "Code généré par le Concepteur Windows Form "
   	''' <summary>
   	''' Check_SpectralGlobal is shown or hidden only by chkTypesDeCalculs13_Click below, in step
   	''' with flagSpectra.
   	''' </summary>
   	Friend WithEvents Check_SpectralGlobal As System.Windows.Forms.RadioButton
#End Region 

    '*******************************************************************************************
    'déclaration Bridge BMP vers JPG
    '******************************************************************************************
    'Conversion BMP vers JPG
    Public Function Conversion_Bmp2Jpg(ByVal MyPath As String)
        ' The caller passes a path without extension: for MyPath = "plan" the source is "plan.bmp"
        ' and the target "plan.jpg", both in the same folder. ConvertBMP2JPG receives 100 as its
        ' third argument, and its Short result is stored in the field retour. The function sets no
        ' return value of its own, so a caller that needs the outcome must read retour.
        Dim lParamsJPG As String

        lParamsJPG = (MyPath & ".bmp")
        Dim lSaveImage As String = (MyPath & ".jpg")
        retour = ConvertBMP2JPG(lParamsJPG, lSaveImage, 100)



    End Function
    ''' <summary>
    ''' Holds the last result returned by ConvertBMP2JPG; it is overwritten on each conversion and
    ''' is not read anywhere in this file.
    ''' </summary>
    Private retour As Short
    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************
    Private Sub chkTypesDeCalculs00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTypesDeCalculs00.Click


        ' PictureBox3 is shared by boxes 00, 01 and 05: ticking any one shows it, and unticking
        ' one hides it only when the other two are also unticked. Example: with 00 and 05 ticked,
        ' unticking 00 leaves 05 ticked, so the picture stays visible.
        If chkTypesDeCalculs00.Checked = True Then
            PictureBox3.Visible = True
        Else
            ' The same three-box rule appears, mirrored, in the handlers for 01 and 05; adding a
            ' fourth box that shares PictureBox3 means updating all three conditions.
            If chkTypesDeCalculs01.Checked = False And chkTypesDeCalculs05.Checked = False Then
                PictureBox3.Visible = False
            End If
        End If



        ' The flag is held False for the whole table-and-validation step and returns to True only
        ' just before the repaint, so everything called in between sees it cleared.
        nFlagDarw_CompositionVitrage = False

        ' Both counters are Short fields that start at 0, so until both are nonzero a click here
        ' does not touch the result table. And evaluates both sides, which makes no difference
        ' here because both are plain field reads.
        If count_click_result <> 0 And count_run <> 0 Then
            Check_ShowTab.Show_Tab_Table()
        End If
        ' Controle_saisie runs after the optional table refresh and before Check_Table_Visible, so
        ' the visibility check sees the state that input control leaves behind.
        Controle_saisie()
        Check_Visible.Check_Table_Visible()

        nFlagDarw_CompositionVitrage = True

        ' The composition view is repainted only when Check_Graphic is ticked. Check_Graphic3D
        ' then selects frmCompositionVitrage3D over the flat frmCompositionVitrage, and only one
        ' of the two is refreshed.
        If Me.Check_Graphic.Checked = True Then
            If Me.Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.Refresh()
            Else
                ' Refresh invalidates the form and repaints it at once, so the new calculation
                ' selection shows without waiting for the next paint cycle.
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub
    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************
    Private Sub chkTypesDeCalculs01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTypesDeCalculs01.Click


        ' Same shared-picture rule as for box 00, seen from box 01: ticking shows PictureBox3, and
        ' unticking hides it only if 00 and 05 are both off.
        If chkTypesDeCalculs01.Checked = True Then
            PictureBox3.Visible = True
        Else
            If chkTypesDeCalculs00.Checked = False And chkTypesDeCalculs05.Checked = False Then
                PictureBox3.Visible = False
            End If


        End If

        ' From here on the body matches the 00 handler step for step; any change to this sequence
        ' must be repeated in every calculation-type handler to keep them consistent.
        nFlagDarw_CompositionVitrage = False


        If count_click_result <> 0 And count_run <> 0 Then
            Check_ShowTab.Show_Tab_Table()
        End If
        Controle_saisie()
        Check_Visible.Check_Table_Visible()

        nFlagDarw_CompositionVitrage = True


        ' Repaint choice as for box 00: nothing happens when Check_Graphic is off; otherwise the
        ' 3D or the 2D composition form is refreshed.
        If Me.Check_Graphic.Checked = True Then
            If Me.Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If

    End Sub
    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************
    Private Sub chkTypesDeCalculs02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTypesDeCalculs02.Click
        ' Box 02 has no effect on PictureBox3; its click only reruns the shared refresh sequence.
        nFlagDarw_CompositionVitrage = False
        ' The table refresh is skipped until both count_click_result and count_run are nonzero.
        If count_click_result <> 0 And count_run <> 0 Then
            Check_ShowTab.Show_Tab_Table()
        End If
        Controle_saisie()
        Check_Visible.Check_Table_Visible()



        nFlagDarw_CompositionVitrage = True

        If Me.Check_Graphic.Checked = True Then
            If Me.Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub

    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************
    Private Sub chkTypesDeCalculs03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTypesDeCalculs03.Click
        ' Box 03, like 02, only reruns the shared sequence; its own checked state is not read in
        ' this handler.
        nFlagDarw_CompositionVitrage = False

        If count_click_result <> 0 And count_run <> 0 Then
            Check_ShowTab.Show_Tab_Table()
        End If
        Controle_saisie()
        Check_Visible.Check_Table_Visible()

        nFlagDarw_CompositionVitrage = True

        If Me.Check_Graphic.Checked = True Then
            If Me.Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub
    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************
    Private Sub chkTypesDeCalculs04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTypesDeCalculs04.Click
        ' Box 04 runs the shared sequence with no picture or dependent-box changes.
        nFlagDarw_CompositionVitrage = False
        If count_click_result <> 0 And count_run <> 0 Then
            Check_ShowTab.Show_Tab_Table()
        End If
        Controle_saisie()
        Check_Visible.Check_Table_Visible()

        nFlagDarw_CompositionVitrage = True


        ' When Check_Graphic is off, neither composition form is refreshed, even though the flag
        ' has already been set back to True.
        If Me.Check_Graphic.Checked = True Then
            If Me.Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub
    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************
    Private Sub chkTypesDeCalculs05_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTypesDeCalculs05.Click

        ' Box 05 completes the PictureBox3 trio with 00 and 01; the picture hides only when all
        ' three are unticked.
        If chkTypesDeCalculs05.Checked = True Then
            PictureBox3.Visible = True
        Else
            If chkTypesDeCalculs01.Checked = False And chkTypesDeCalculs00.Checked = False Then
                PictureBox3.Visible = False
            End If


        End If
        ' The picture visibility is settled before the flag is cleared and before any of the
        ' shared calls run.
        nFlagDarw_CompositionVitrage = False


        If count_click_result <> 0 And count_run <> 0 Then
            Check_ShowTab.Show_Tab_Table()
        End If
        Controle_saisie()
        Check_Visible.Check_Table_Visible()


        nFlagDarw_CompositionVitrage = True

        If Me.Check_Graphic.Checked = True Then
            If Me.Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub
    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************
    Private Sub chkTypesDeCalculs07_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTypesDeCalculs07.Click
        ' Box 07 reruns the shared sequence with no extra state of its own.
        nFlagDarw_CompositionVitrage = False

        If count_click_result <> 0 And count_run <> 0 Then
            Check_ShowTab.Show_Tab_Table()
        End If
        Controle_saisie()
        Check_Visible.Check_Table_Visible()

        nFlagDarw_CompositionVitrage = True


        If Me.Check_Graphic.Checked = True Then
            If Me.Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub
    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************
    Private Sub chkTypesDeCalculs08_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTypesDeCalculs08.CheckedChanged

        ' Unlike the other calculation-type handlers, this one is wired to CheckedChanged, so it
        ' also runs when the box is ticked or unticked from code, not only on a click. The flag is
        ' cleared first, before the dependent boxes change.
        nFlagDarw_CompositionVitrage = False

        ' Unticking 08 forces chkDisposition04 off, and ticking it forces ChChoixLocal02 on. Both
        ' changes happen before Show_Tab_Table and Controle_saisie, so those calls see the updated
        ' boxes. Ticking 08 again does not restore chkDisposition04, and unticking it does not
        ' clear ChChoixLocal02.
        If chkTypesDeCalculs08.Checked = False Then
            chkDisposition04.CheckState = CheckState.Unchecked
        Else
            ChChoixLocal02.CheckState = CheckState.Checked
        End If

        ' Same counter gate as the other handlers; it is checked after the dependent boxes have
        ' been set.
        If count_click_result <> 0 And count_run <> 0 Then
            Check_ShowTab.Show_Tab_Table()
        End If
        Controle_saisie()

        'Appel à la sub Check_Table_Visible
        Check_Visible.Check_Table_Visible()


        nFlagDarw_CompositionVitrage = True

        If Me.Check_Graphic.Checked = True Then
            If Me.Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub
    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************
    Private Sub chkTypesDeCalculs09_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTypesDeCalculs09.Click

        ' Box 09 clears the flag before the shared calls, as the other handlers do.
        nFlagDarw_CompositionVitrage = False


        If count_click_result <> 0 And count_run <> 0 Then
            Check_ShowTab.Show_Tab_Table()
        End If
        Controle_saisie()
        ' Ticked, it brings the ticked situations up to the current site and slope, as a change of altitude does.
        If chkTypesDeCalculs09.Checked Then txtLocalisation00_TextChanged(txtLocalisation00, New System.EventArgs())
        ' Check_Table_Visible runs after the optional txtLocalisation00 call, so it sees whatever
        ' that handler changed.
        Check_Visible.Check_Table_Visible()

        nFlagDarw_CompositionVitrage = True


        If Me.Check_Graphic.Checked = True Then
            If Me.Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub
    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************
    Private Sub chkTypesDeCalculs10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTypesDeCalculs10.Click
        ' Box 10 runs only the shared sequence.
        nFlagDarw_CompositionVitrage = False



        If count_click_result <> 0 And count_run <> 0 Then
            Check_ShowTab.Show_Tab_Table()
        End If
        Controle_saisie()
        Check_Visible.Check_Table_Visible()

        nFlagDarw_CompositionVitrage = True


        If Me.Check_Graphic.Checked = True Then
            If Me.Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub
    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************
    Private Sub chkTypesDeCalculs11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTypesDeCalculs11.Click
        ' Box 11 runs only the shared sequence.
        nFlagDarw_CompositionVitrage = False


        If count_click_result <> 0 And count_run <> 0 Then
            Check_ShowTab.Show_Tab_Table()
        End If
        Controle_saisie()
        Check_Visible.Check_Table_Visible()

        nFlagDarw_CompositionVitrage = True


        If Me.Check_Graphic.Checked = True Then
            If Me.Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub
    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************
    Private Sub chkTypesDeCalculs12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTypesDeCalculs12.Click
        ' Box 12 runs the same sequence; it is the last calculation-type handler here that is
        ' wired with a Handles clause.
        nFlagDarw_CompositionVitrage = False


        If count_click_result <> 0 And count_run <> 0 Then
            Check_ShowTab.Show_Tab_Table()
        End If
        Controle_saisie()
        Check_Visible.Check_Table_Visible()

        nFlagDarw_CompositionVitrage = True


        If Me.Check_Graphic.Checked = True Then
            If Me.Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.Refresh()
            Else
                frmCompositionVitrage.Refresh()
            End If
        End If
    End Sub
    '**************************************************************************
    'Procedure Click du Menu Type de Calculs
    '**************************************************************************


    Private Sub chkTypesDeCalculs13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' This handler has no Handles clause, so it runs only when attached with AddHandler or
        ' called directly. flagSpectra and the visibility of Check_SpectralGlobal both follow the
        ' box, and an Indeterminate state counts as unticked. It skips the validation, table and
        ' repaint steps of the other calculation-type handlers.
        If Me.chkTypesDeCalculs13.CheckState = CheckState.Checked Then
            flagSpectra = True
            Me.Check_SpectralGlobal.Visible = True
        Else
            flagSpectra = False
            Me.Check_SpectralGlobal.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The ten disposition text handlers (00 to 08 and 10) run essentially the same body, whichever
    ''' box changed: they check txtDisposition11, then copy txtDisposition00 and txtDisposition01
    ''' into dependent fields. Each copy writes to other text boxes, so any TextChanged handlers on
    ''' those boxes run as well.
    ''' </summary>
    Private Sub txtDisposition00_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDisposition00.TextChanged

        ' The point is replaced by a comma before IsNumeric, so "45.5" is tested as "45,5" and is
        ' accepted where the comma is the decimal separator. Any text that still fails, such as
        ' "abc", is replaced by "90". The box is only checked here, never converted.
        If Not IsNumeric(Replace(Me.txtDisposition11.Text, ".", ",")) Then
            Me.txtDisposition11.Text = "90"
        End If

        ' With OptObstacle00 ticked, txtLargeurAllege follows txtDisposition00 and
        ' TxtHauteurAllege follows txtDisposition01, whichever disposition box raised the event.
        If OptObstacle00.Checked = True Then
            txtLargeurAllege.Text = txtDisposition00.Text
            TxtHauteurAllege.Text = txtDisposition01.Text
        End If

        ' OptObstacle01 is tested separately rather than with ElseIf, so if both options were
        ' ticked, both groups of fields would be written.
        If OptObstacle01.Checked = True Then

            ' CheckState = 1 matches CheckState.Checked only, so an Indeterminate box (value 2) is
            ' skipped. Obstacles 00 to 02 take the width from txtDisposition00 only when their
            ' combo is on its first entry, at index 0.
            If Me.chkObstacles00.CheckState = 1 And Me.CboObstacles00.SelectedIndex = 0 Then
                txtLargeurObstacle00.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles01.CheckState = 1 And Me.CboObstacles01.SelectedIndex = 0 Then
                txtLargeurObstacle01.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles02.CheckState = 1 And Me.CboObstacles02.SelectedIndex = 0 Then
                txtLargeurObstacle02.Text = txtDisposition00.Text
            End If
            ' Obstacles 03 and 04 take the height from txtDisposition01 whenever they are ticked;
            ' no combo condition applies to them.
            If Me.chkObstacles03.CheckState = 1 Then
                TxtHauteurObstacle03.Text = txtDisposition01.Text
            End If
            If Me.chkObstacles04.CheckState = 1 Then
                TxtHauteurObstacle04.Text = txtDisposition01.Text
            End If
        End If
    End Sub




    ''' <summary>
    ''' Same body as txtDisposition00_TextChanged; the handler reads txtDisposition00 and 01
    ''' directly, not the box that raised the event.
    ''' </summary>
    Private Sub txtDisposition01_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDisposition01.TextChanged

        ' Silent reset: a non-numeric txtDisposition11 becomes "90" with no message in this
        ' handler.
        If Not IsNumeric(Replace(Me.txtDisposition11.Text, ".", ",")) Then
            Me.txtDisposition11.Text = "90"
        End If

        If OptObstacle00.Checked = True Then
            txtLargeurAllege.Text = txtDisposition00.Text
            TxtHauteurAllege.Text = txtDisposition01.Text
        End If


        If OptObstacle01.Checked = True Then

            If Me.chkObstacles00.CheckState = 1 And Me.CboObstacles00.SelectedIndex = 0 Then
                txtLargeurObstacle00.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles01.CheckState = 1 And Me.CboObstacles01.SelectedIndex = 0 Then
                txtLargeurObstacle01.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles02.CheckState = 1 And Me.CboObstacles02.SelectedIndex = 0 Then
                txtLargeurObstacle02.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles03.CheckState = 1 Then
                TxtHauteurObstacle03.Text = txtDisposition01.Text
            End If
            If Me.chkObstacles04.CheckState = 1 Then
                TxtHauteurObstacle04.Text = txtDisposition01.Text
            End If
        End If
    End Sub


    ''' <summary>
    ''' Editing txtDisposition02 still copies only 00 and 01; its own value is never written to the
    ''' allège or obstacle fields.
    ''' </summary>
    Private Sub txtDisposition02_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDisposition02.TextChanged

        If Not IsNumeric(Replace(Me.txtDisposition11.Text, ".", ",")) Then
            Me.txtDisposition11.Text = "90"
        End If

        If OptObstacle00.Checked = True Then
            txtLargeurAllege.Text = txtDisposition00.Text
            TxtHauteurAllege.Text = txtDisposition01.Text
        End If

        If OptObstacle01.Checked = True Then
            If Me.chkObstacles00.CheckState = 1 And Me.CboObstacles00.SelectedIndex = 0 Then
                txtLargeurObstacle00.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles01.CheckState = 1 And Me.CboObstacles01.SelectedIndex = 0 Then
                txtLargeurObstacle01.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles02.CheckState = 1 And Me.CboObstacles02.SelectedIndex = 0 Then
                txtLargeurObstacle02.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles03.CheckState = 1 Then
                TxtHauteurObstacle03.Text = txtDisposition01.Text
            End If
            If Me.chkObstacles04.CheckState = 1 Then
                TxtHauteurObstacle04.Text = txtDisposition01.Text
            End If
        End If
    End Sub


    ''' <summary>
    ''' txtDisposition03 triggers the same silent validation and copies; its own text plays no part.
    ''' </summary>
    Private Sub txtDisposition03_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDisposition03.TextChanged

        If Not IsNumeric(Replace(Me.txtDisposition11.Text, ".", ",")) Then
            Me.txtDisposition11.Text = "90"
        End If

        If OptObstacle00.Checked = True Then
            txtLargeurAllege.Text = txtDisposition00.Text
            TxtHauteurAllege.Text = txtDisposition01.Text
        End If


        If OptObstacle01.Checked = True Then

            If Me.chkObstacles00.CheckState = 1 And Me.CboObstacles00.SelectedIndex = 0 Then
                txtLargeurObstacle00.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles01.CheckState = 1 And Me.CboObstacles01.SelectedIndex = 0 Then
                txtLargeurObstacle01.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles02.CheckState = 1 And Me.CboObstacles02.SelectedIndex = 0 Then
                txtLargeurObstacle02.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles03.CheckState = 1 Then
                TxtHauteurObstacle03.Text = txtDisposition01.Text
            End If
            If Me.chkObstacles04.CheckState = 1 Then
                TxtHauteurObstacle04.Text = txtDisposition01.Text
            End If
        End If
    End Sub


    ''' <summary>
    ''' txtDisposition04 behaves the same way as 02 and 03.
    ''' </summary>
    Private Sub txtDisposition04_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDisposition04.TextChanged

        If Not IsNumeric(Replace(Me.txtDisposition11.Text, ".", ",")) Then
            Me.txtDisposition11.Text = "90"
        End If

        If OptObstacle00.Checked = True Then
            txtLargeurAllege.Text = txtDisposition00.Text
            TxtHauteurAllege.Text = txtDisposition01.Text
        End If


        If OptObstacle01.Checked = True Then

            If Me.chkObstacles00.CheckState = 1 And Me.CboObstacles00.SelectedIndex = 0 Then
                txtLargeurObstacle00.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles01.CheckState = 1 And Me.CboObstacles01.SelectedIndex = 0 Then
                txtLargeurObstacle01.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles02.CheckState = 1 And Me.CboObstacles02.SelectedIndex = 0 Then
                txtLargeurObstacle02.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles03.CheckState = 1 Then
                TxtHauteurObstacle03.Text = txtDisposition01.Text
            End If
            If Me.chkObstacles04.CheckState = 1 Then
                TxtHauteurObstacle04.Text = txtDisposition01.Text
            End If
        End If
    End Sub


    Private Sub txtDisposition05_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDisposition05.TextChanged

        ' In this handler, as in those for 08 and 10, a failed check first shows TradText007 in a
        ' message box titled TradText008. The reset to "90" happens only after the user closes
        ' that box.
        If Not IsNumeric(Replace(Me.txtDisposition11.Text, ".", ",")) Then
            MsgBox(TradText007, , TradText008)
            Me.txtDisposition11.Text = "90"
        End If

        If OptObstacle00.Checked = True Then
            txtLargeurAllege.Text = txtDisposition00.Text
            TxtHauteurAllege.Text = txtDisposition01.Text
        End If


        If OptObstacle01.Checked = True Then

            ' The obstacle copies run after the reset, so they are unaffected by whether the
            ' message box was shown.
            If Me.chkObstacles00.CheckState = 1 And Me.CboObstacles00.SelectedIndex = 0 Then
                txtLargeurObstacle00.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles01.CheckState = 1 And Me.CboObstacles01.SelectedIndex = 0 Then
                txtLargeurObstacle01.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles02.CheckState = 1 And Me.CboObstacles02.SelectedIndex = 0 Then
                txtLargeurObstacle02.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles03.CheckState = 1 Then
                TxtHauteurObstacle03.Text = txtDisposition01.Text
            End If
            If Me.chkObstacles04.CheckState = 1 Then
                TxtHauteurObstacle04.Text = txtDisposition01.Text
            End If
        End If
    End Sub


    ''' <summary>
    ''' txtDisposition06 uses the silent reset, followed by the same copies.
    ''' </summary>
    Private Sub txtDisposition06_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDisposition06.TextChanged

        If Not IsNumeric(Replace(Me.txtDisposition11.Text, ".", ",")) Then
            Me.txtDisposition11.Text = "90"
        End If

        If OptObstacle00.Checked = True Then
            txtLargeurAllege.Text = txtDisposition00.Text
            TxtHauteurAllege.Text = txtDisposition01.Text
        End If

        If OptObstacle01.Checked = True Then

            If Me.chkObstacles00.CheckState = 1 And Me.CboObstacles00.SelectedIndex = 0 Then
                txtLargeurObstacle00.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles01.CheckState = 1 And Me.CboObstacles01.SelectedIndex = 0 Then
                txtLargeurObstacle01.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles02.CheckState = 1 And Me.CboObstacles02.SelectedIndex = 0 Then
                txtLargeurObstacle02.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles03.CheckState = 1 Then
                TxtHauteurObstacle03.Text = txtDisposition01.Text
            End If
            If Me.chkObstacles04.CheckState = 1 Then
                TxtHauteurObstacle04.Text = txtDisposition01.Text
            End If
        End If
    End Sub


    ''' <summary>
    ''' txtDisposition07 uses the silent reset, like 00 to 04 and 06.
    ''' </summary>
    Private Sub txtDisposition07_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDisposition07.TextChanged

        If Not IsNumeric(Replace(Me.txtDisposition11.Text, ".", ",")) Then
            Me.txtDisposition11.Text = "90"
        End If

        If OptObstacle00.Checked = True Then
            txtLargeurAllege.Text = txtDisposition00.Text
            TxtHauteurAllege.Text = txtDisposition01.Text
        End If

        If OptObstacle01.Checked = True Then

            ' Obstacles 00 to 02 are still filled only from txtDisposition00, never from the box
            ' that changed.
            If Me.chkObstacles00.CheckState = 1 And Me.CboObstacles00.SelectedIndex = 0 Then
                txtLargeurObstacle00.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles01.CheckState = 1 And Me.CboObstacles01.SelectedIndex = 0 Then
                txtLargeurObstacle01.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles02.CheckState = 1 And Me.CboObstacles02.SelectedIndex = 0 Then
                txtLargeurObstacle02.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles03.CheckState = 1 Then
                TxtHauteurObstacle03.Text = txtDisposition01.Text
            End If
            If Me.chkObstacles04.CheckState = 1 Then
                TxtHauteurObstacle04.Text = txtDisposition01.Text
            End If
        End If
    End Sub



    Private Sub txtDisposition08_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDisposition08.TextChanged

        ' Box 08 warns with the TradText007 message before resetting, as box 05 does.
        If Not IsNumeric(Replace(Me.txtDisposition11.Text, ".", ",")) Then
            MsgBox(TradText007, , TradText008)
            Me.txtDisposition11.Text = "90"
        End If

        If OptObstacle00.Checked = True Then
            txtLargeurAllege.Text = txtDisposition00.Text
            TxtHauteurAllege.Text = txtDisposition01.Text
        End If


        If OptObstacle01.Checked = True Then

            If Me.chkObstacles00.CheckState = 1 And Me.CboObstacles00.SelectedIndex = 0 Then
                txtLargeurObstacle00.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles01.CheckState = 1 And Me.CboObstacles01.SelectedIndex = 0 Then
                txtLargeurObstacle01.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles02.CheckState = 1 And Me.CboObstacles02.SelectedIndex = 0 Then
                txtLargeurObstacle02.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles03.CheckState = 1 Then
                TxtHauteurObstacle03.Text = txtDisposition01.Text
            End If
            If Me.chkObstacles04.CheckState = 1 Then
                TxtHauteurObstacle04.Text = txtDisposition01.Text
            End If
        End If
    End Sub


    ''' <summary>
    ''' txtDisposition10 uses the message-box variant of the check, like 05 and 08.
    ''' </summary>
    Private Sub txtDisposition10_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDisposition10.TextChanged

        If Not IsNumeric(Replace(Me.txtDisposition11.Text, ".", ",")) Then
            MsgBox(TradText007, , TradText008)
            Me.txtDisposition11.Text = "90"
        End If

        If OptObstacle00.Checked = True Then
            txtLargeurAllege.Text = txtDisposition00.Text
            TxtHauteurAllege.Text = txtDisposition01.Text
        End If


        If OptObstacle01.Checked = True Then

            If Me.chkObstacles00.CheckState = 1 And Me.CboObstacles00.SelectedIndex = 0 Then
                txtLargeurObstacle00.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles01.CheckState = 1 And Me.CboObstacles01.SelectedIndex = 0 Then
                txtLargeurObstacle01.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles02.CheckState = 1 And Me.CboObstacles02.SelectedIndex = 0 Then
                txtLargeurObstacle02.Text = txtDisposition00.Text
            End If
            If Me.chkObstacles03.CheckState = 1 Then
                TxtHauteurObstacle03.Text = txtDisposition01.Text
            End If
            If Me.chkObstacles04.CheckState = 1 Then
                TxtHauteurObstacle04.Text = txtDisposition01.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' First half of the gate for the result-table refresh in every calculation-type handler: the
    ''' refresh runs only while this field and count_run are both nonzero. Neither counter is
    ''' changed in this file.
    ''' </summary>
    Private count_click_result As Short
    ''' <summary>
    ''' Second half of that gate; both counters are Short, so their values range from -32768 to
    ''' 32767.
    ''' </summary>
    Private count_run As Short
End Class
