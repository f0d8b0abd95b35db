' Keeps this form's editable dimension boxes and colour menu in step with FrmPrincipale.
' Double-clicking a pane, gap or Disposition box copies the box's numeric part into the matching
' control on FrmPrincipale, then asks FrmPrincipale to redraw its Virtage or Disposition view. The
' gap handlers also adjust FrmPrincipale's running total by the change. ReSize_CompositionVitrage
' derives a total in which each counted gap weighs at most 50. Load_Disposition turns width,
' height and slope into four corner points and a horizontal extent held in shared state. The
' colour items store a picked colour in shared variables and repaint this form.
Option Explicit

Imports System.Runtime.InteropServices
Imports Tao.OpenGl
Imports Tao.FreeGlut

Partial Public Class frmCompositionVitrage
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " ALL"

    ''' <summary>
    ''' Reads the total from FrmPrincipale.lblEpaisseurTotal, so the incoming Total value is not
    ''' used. It then caps at 50 each gap counted for the pane count: two or fewer panes check only
    ''' gap 02, three check 02 and 01, and four check all three. Each gap above 50 is replaced by
    ''' 50; for example, a total of 120 with gap 02 at 70 gives 120 + 50 - 70 = 100. With five or
    ''' more panes, or any non-numeric gap text, the total comes back uncapped.
    ''' </summary>
    Public Overloads Function ReSize_CompositionVitrage(ByVal Total As Integer, ByVal cpoNbVerre As Integer)

        Dim opos As Font
        opos = Me.Font

        Total = FrmPrincipale.lblEpaisseurTotal.Focus

        ' The label text goes through an implicit Integer conversion, so fractional text is
        ' rounded and non-numeric text throws.
        Total = FrmPrincipale.lblEpaisseurTotal.Text

        ' All three gap texts must be numeric, even for pane counts that ignore some of them;
        ' otherwise no gap is capped.
        If IsNumeric(FrmPrincipale.cboEpaisseurDeLame00.Text) = True And IsNumeric(FrmPrincipale.cboEpaisseurDeLame01.Text) = True And IsNumeric(FrmPrincipale.cboEpaisseurDeLame02.Text) = True Then

            If cpoNbVerre = 2 Or cpoNbVerre < 2 Then

                ' A gap of exactly 50 matches neither branch, which leaves the same total that
                ' capping would give.
                If FrmPrincipale.cboEpaisseurDeLame02.Text < 50 Then
                    Total = Total

                ElseIf FrmPrincipale.cboEpaisseurDeLame02.Text > 50 Then
                    Total = Total + 50 - FrmPrincipale.cboEpaisseurDeLame02.Text

                End If

            ElseIf cpoNbVerre > 2 And cpoNbVerre < 4 Then

                ' When both gaps are above 50 they are capped together; gaps of 60 and 70 take 30
                ' off the total (100 - 60 - 70).
                If FrmPrincipale.cboEpaisseurDeLame02.Text > 50 And FrmPrincipale.cboEpaisseurDeLame01.Text > 50 Then

                    Total = Total + 100 - FrmPrincipale.cboEpaisseurDeLame02.Text - FrmPrincipale.cboEpaisseurDeLame01.Text


                ElseIf FrmPrincipale.cboEpaisseurDeLame02.Text > 50 Then

                    Total = Total + 50 - FrmPrincipale.cboEpaisseurDeLame02.Text


                ElseIf FrmPrincipale.cboEpaisseurDeLame01.Text > 50 Then

                    Total = Total + 50 - FrmPrincipale.cboEpaisseurDeLame01.Text


                ElseIf FrmPrincipale.cboEpaisseurDeLame01.Text < 50 And FrmPrincipale.cboEpaisseurDeLame02.Text < 50 Then

                    Total = Total

                End If

            ElseIf cpoNbVerre > 3 And cpoNbVerre < 5 Then

                ' The branches run from all three gaps, through each pair, to each single gap, so
                ' the first match caps exactly the gaps above 50. For example, 00 and 02 above 50
                ' with 01 at 40 reaches the 02-and-00 branch.
                If FrmPrincipale.cboEpaisseurDeLame00.Text > 50 And FrmPrincipale.cboEpaisseurDeLame02.Text > 50 And FrmPrincipale.cboEpaisseurDeLame01.Text > 50 Then

                    Total = Total + 150 - FrmPrincipale.cboEpaisseurDeLame02.Text - FrmPrincipale.cboEpaisseurDeLame01.Text - FrmPrincipale.cboEpaisseurDeLame00.Text

                ElseIf FrmPrincipale.cboEpaisseurDeLame01.Text > 50 And FrmPrincipale.cboEpaisseurDeLame02.Text > 50 Then

                    Total = Total + 100 - FrmPrincipale.cboEpaisseurDeLame01.Text - FrmPrincipale.cboEpaisseurDeLame02.Text

                ElseIf FrmPrincipale.cboEpaisseurDeLame00.Text > 50 And FrmPrincipale.cboEpaisseurDeLame01.Text > 50 Then

                    Total = Total + 100 - FrmPrincipale.cboEpaisseurDeLame00.Text - FrmPrincipale.cboEpaisseurDeLame01.Text

                ElseIf FrmPrincipale.cboEpaisseurDeLame02.Text > 50 And FrmPrincipale.cboEpaisseurDeLame00.Text > 50 Then

                    Total = Total + 100 - FrmPrincipale.cboEpaisseurDeLame02.Text - FrmPrincipale.cboEpaisseurDeLame00.Text

                ElseIf FrmPrincipale.cboEpaisseurDeLame02.Text > 50 Then

                    Total = Total + 50 - FrmPrincipale.cboEpaisseurDeLame02.Text

                ElseIf FrmPrincipale.cboEpaisseurDeLame01.Text > 50 Then

                    Total = Total + 50 - FrmPrincipale.cboEpaisseurDeLame01.Text

                ElseIf FrmPrincipale.cboEpaisseurDeLame00.Text > 50 Then

                    Total = Total + 50 - FrmPrincipale.cboEpaisseurDeLame00.Text

                ElseIf FrmPrincipale.cboEpaisseurDeLame00.Text < 50 And FrmPrincipale.cboEpaisseurDeLame01.Text < 50 And FrmPrincipale.cboEpaisseurDeLame02.Text < 50 Then

                    Total = Total

                End If

            Else

                If FrmPrincipale.Check_Graphic.Checked = True Then

                    Count_zoomin_Virtage1 = Count_zoomin_Virtage1

                ElseIf FrmPrincipale.Check_Disposition.Checked = True Then

                    Count_zoomin_Virtage2 = Count_zoomin_Virtage2

                End If

            End If

        End If

        Return Total

    End Function

    ''' <summary>
    ''' Copies the numeric part of this box into the matching pane label on FrmPrincipale and
    ''' redraws the Virtage view; the next three handlers do the same for panes 02, 01 and 00.
    ''' </summary>
    Private Sub TBox_lblEpaisseurDeVerre03_MouseDoubleClick(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.MouseEventArgs) _
                                        Handles TBox_lblEpaisseurDeVerre03.MouseDoubleClick

        FrmPrincipale.lblEpaisseurDeVerre03.Text = Récup_Enregistrement_Params.getNum(TBox_lblEpaisseurDeVerre03.Text)
        FrmPrincipale.Draw_frmCompositionVitrage_Virtage()
    End Sub

    Private Sub TBox_lblEpaisseurDeVerre02_MouseDoubleClick(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.MouseEventArgs) _
                                        Handles TBox_lblEpaisseurDeVerre02.MouseDoubleClick

        FrmPrincipale.lblEpaisseurDeVerre02.Text = Récup_Enregistrement_Params.getNum(TBox_lblEpaisseurDeVerre02.Text)
        FrmPrincipale.Draw_frmCompositionVitrage_Virtage()
    End Sub

    Private Sub TBox_lblEpaisseurDeVerre01_MouseDoubleClick(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.MouseEventArgs) _
                                        Handles TBox_lblEpaisseurDeVerre01.MouseDoubleClick

        FrmPrincipale.lblEpaisseurDeVerre01.Text = Récup_Enregistrement_Params.getNum(TBox_lblEpaisseurDeVerre01.Text)
        FrmPrincipale.Draw_frmCompositionVitrage_Virtage()
    End Sub

    Private Sub TBox_lblEpaisseurDeVerre00_MouseDoubleClick(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.MouseEventArgs) _
                                        Handles TBox_lblEpaisseurDeVerre00.MouseDoubleClick

        FrmPrincipale.lblEpaisseurDeVerre00.Text = Récup_Enregistrement_Params.getNum(TBox_lblEpaisseurDeVerre00.Text)
        FrmPrincipale.Draw_frmCompositionVitrage_Virtage()
    End Sub

    'Largeur Lame 2
    Private Sub CBo_cboEpaisseurDeLame02_MouseDoubleClick(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) _
                                    Handles CBo_cboEpaisseurDeLame02.MouseDoubleClick

        ' The change in this gap is added to FrmPrincipale's total before the old gap value is
        ' overwritten, since the subtraction needs the old value. For example, a total of 44 with
        ' the old gap at 16 and the new at 20 gives 48. String plus Double adds numerically here,
        ' and a non-numeric old gap on FrmPrincipale throws.
        If IsNumeric(CBo_cboEpaisseurDeLame02.Text) = True Then

            FrmPrincipale.lblEpaisseurTotal.Text = FrmPrincipale.lblEpaisseurTotal.Text + (CBo_cboEpaisseurDeLame02.Text - FrmPrincipale.cboEpaisseurDeLame02.Text)

            FrmPrincipale.cboEpaisseurDeLame02.Text = Récup_Enregistrement_Params.getNum(CBo_cboEpaisseurDeLame02.Text)

            FrmPrincipale.Refresh()

            FrmPrincipale.Draw_frmCompositionVitrage_Virtage()

        Else

            ' When the text fails IsNumeric, every dot is stripped and the check is retried, so
            ' "1.000" becomes "1000". The box keeps the stripped text even if the retry fails, and
            ' in that case nothing else changes.
            CBo_cboEpaisseurDeLame02.Text = CBo_cboEpaisseurDeLame02.Text.Replace(".", "")

            If IsNumeric(CBo_cboEpaisseurDeLame02.Text) = True Then

                FrmPrincipale.lblEpaisseurTotal.Text = FrmPrincipale.lblEpaisseurTotal.Text + (CBo_cboEpaisseurDeLame02.Text - FrmPrincipale.cboEpaisseurDeLame02.Text)

                FrmPrincipale.cboEpaisseurDeLame02.Text = Récup_Enregistrement_Params.getNum(CBo_cboEpaisseurDeLame02.Text)

                FrmPrincipale.Refresh()

                FrmPrincipale.Draw_frmCompositionVitrage_Virtage()

            End If

        End If

    End Sub

    'Largeur Lame 1
    Private Sub CBo_cboEpaisseurDeLame01_MouseDoubleClick(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) _
                                    Handles CBo_cboEpaisseurDeLame01.MouseDoubleClick

        ' Same steps as the gap 02 handler, applied to gap 01 and its total adjustment.
        If IsNumeric(CBo_cboEpaisseurDeLame01.Text) = True Then

            FrmPrincipale.lblEpaisseurTotal.Text = FrmPrincipale.lblEpaisseurTotal.Text + (CBo_cboEpaisseurDeLame01.Text - FrmPrincipale.cboEpaisseurDeLame01.Text)

            FrmPrincipale.cboEpaisseurDeLame01.Text = Récup_Enregistrement_Params.getNum(CBo_cboEpaisseurDeLame01.Text)

            FrmPrincipale.Refresh()

            FrmPrincipale.Draw_frmCompositionVitrage_Virtage()

        Else

            CBo_cboEpaisseurDeLame01.Text = CBo_cboEpaisseurDeLame01.Text.Replace(".", "")

            If IsNumeric(CBo_cboEpaisseurDeLame01.Text) = True Then

                FrmPrincipale.lblEpaisseurTotal.Text = FrmPrincipale.lblEpaisseurTotal.Text + (CBo_cboEpaisseurDeLame01.Text - FrmPrincipale.cboEpaisseurDeLame01.Text)

                FrmPrincipale.cboEpaisseurDeLame01.Text = Récup_Enregistrement_Params.getNum(CBo_cboEpaisseurDeLame01.Text)

                FrmPrincipale.Refresh()

                FrmPrincipale.Draw_frmCompositionVitrage_Virtage()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same steps again for gap 00, which ReSize_CompositionVitrage only counts when there are four
    ''' panes.
    ''' </summary>
    Private Sub CBo_cboEpaisseurDeLame00_MouseDoubleClick(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) _
                                    Handles CBo_cboEpaisseurDeLame00.MouseDoubleClick

        If IsNumeric(CBo_cboEpaisseurDeLame00.Text) = True Then

            FrmPrincipale.lblEpaisseurTotal.Text = FrmPrincipale.lblEpaisseurTotal.Text + (CBo_cboEpaisseurDeLame00.Text - FrmPrincipale.cboEpaisseurDeLame00.Text)

            FrmPrincipale.cboEpaisseurDeLame00.Text = Récup_Enregistrement_Params.getNum(CBo_cboEpaisseurDeLame00.Text)

            FrmPrincipale.Refresh()

            FrmPrincipale.Draw_frmCompositionVitrage_Virtage()

        Else

            CBo_cboEpaisseurDeLame00.Text = CBo_cboEpaisseurDeLame00.Text.Replace(".", "")

            If IsNumeric(CBo_cboEpaisseurDeLame00.Text) = True Then

                FrmPrincipale.lblEpaisseurTotal.Text = FrmPrincipale.lblEpaisseurTotal.Text + (CBo_cboEpaisseurDeLame00.Text - FrmPrincipale.cboEpaisseurDeLame00.Text)

                FrmPrincipale.cboEpaisseurDeLame00.Text = Récup_Enregistrement_Params.getNum(CBo_cboEpaisseurDeLame00.Text)

                FrmPrincipale.Refresh()

                FrmPrincipale.Draw_frmCompositionVitrage_Virtage()

            End If

        End If

    End Sub

#End Region

#Region " Disposition"

    Dim MargeX As Object

    ''' <summary>
    ''' Builds a parallelogram in the shared x and Y arrays, starting at index 1. One side is Larg
    ''' at a fixed 30° from the origin and the other is Haut tilted by Pente. It then records the
    ''' horizontal extent in Xmin and Xmax for the Disposition drawing.
    ''' </summary>
    Public Overloads Sub Load_Disposition()

        ' Val gives 0 for text without a leading number, which yields a flat shape rather than an
        ' error.
        Larg = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtDisposition00.Text))
        Haut = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtDisposition01.Text))

        ' Pi converts the degree values below into radians for Math.Cos and Math.Sin.
        Pi = 3.14159265358979

        'Pente
        If FrmPrincipale.cboDisposition00.Text = "°" Then

            Pente = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtDisposition11.Text))

        Else

            ' Any unit other than "°" is read as a percent slope and converted to degrees; 100
            ' gives atan(1) = 45.
            Pente = Math.Atan(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtDisposition11.Text)) / 100) * 180 / Pi

        End If

        'Modifier paysage

        MargeX = 800
        MargeY = 400

        With Me

            x(1) = 0
            Y(1) = 0

            ' Point 2 lies Haut away from the origin, leaning left when Pente is under 90 and
            ' right above it; Haut 100 at 60° gives (-50, 86.6).
            x(2) = x(1) - Haut * Math.Cos(Pente * Pi / 180)
            Y(2) = Haut * Math.Sin(Pente * Pi / 180)

            x(3) = x(2) + Larg * Math.Cos(30 * Pi / 180)
            Y(3) = Y(2) + Larg * Math.Sin(30 * Pi / 180)

            ' Point 4 is Larg along 30° from the origin, and point 3 is point 2 shifted the same
            ' way, which closes the parallelogram; Larg 200 gives (173.2, 100).
            x(4) = Larg * Math.Cos(30 * Pi / 180)
            Y(4) = Larg * Math.Sin(30 * Pi / 180)

            ' Above 90° the cosine is negative, so x(2) is positive and the shape spans from the
            ' origin to x(3); 120° with the sizes above gives 0 to 223.2. At or below 90° it spans
            ' x(2) to x(4), here -50 to 173.2.
            If Pente > 90 Then

                Xmin = x(1)
                Xmax = x(3)

            Else

                Xmin = x(2)
                Xmax = x(4)

            End If

        End With

    End Sub

    ''' <summary>
    ''' Copies the numeric part into FrmPrincipale's width box, repaints FrmPrincipale and redraws
    ''' the Disposition view; the next two handlers do the same for height and slope.
    ''' </summary>
    Private Sub TBox_txtDisposition00_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBox_txtDisposition00.MouseDoubleClick

        FrmPrincipale.txtDisposition00.Text = Récup_Enregistrement_Params.getNum(TBox_txtDisposition00.Text)

        FrmPrincipale.Refresh()

        FrmPrincipale.Draw_frmCompositionVitrage_Disposition()

    End Sub

    Private Sub TBox_txtDisposition01_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBox_txtDisposition01.MouseDoubleClick

        FrmPrincipale.txtDisposition01.Text = Récup_Enregistrement_Params.getNum(TBox_txtDisposition01.Text)

        FrmPrincipale.Refresh()

        FrmPrincipale.Draw_frmCompositionVitrage_Disposition()

    End Sub

    Private Sub TBox_txtDisposition11_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBox_txtDisposition11.MouseDoubleClick

        FrmPrincipale.txtDisposition11.Text = Récup_Enregistrement_Params.getNum(TBox_txtDisposition11.Text)

        FrmPrincipale.Refresh()

        FrmPrincipale.Draw_frmCompositionVitrage_Disposition()

    End Sub

#End Region

    ''' <summary>
    ''' Forces an immediate repaint of the whole form on every resize.
    ''' </summary>
    Private Sub frmCompositionVitrage_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize

        Me.Refresh()

    End Sub

#Region " Colors"

    ''' <summary>
    ''' Each colour item opens a fresh ColorDialog. Cancel leaves the stored colour unchanged; OK
    ''' stores the colour in shared state and repaints this form.
    ''' </summary>
    Private Sub BackGroundcolorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BackGroundcolorToolStripMenuItem.Click

        Dim dlg As New ColorDialog

        Dim result As DialogResult = dlg.ShowDialog()

        ' See if OK was pressed.
        If result = Windows.Forms.DialogResult.OK Then
            ' Get Selected Color.
            BackGround_color = dlg.Color

            ' Redraw Control.
            Me.Refresh()
        End If

    End Sub

    Private Sub StorecolorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StorecolorToolStripMenuItem.Click

        Dim dlg As New ColorDialog

        Dim result As DialogResult = dlg.ShowDialog()

        ' See if OK was pressed.
        If result = Windows.Forms.DialogResult.OK Then
            ' Get Selected Color.
            Store_color = dlg.Color

            ' Only the store colour sets a flag, and none of these handlers clears it, so the flag
            ' stays set once a store colour has been picked.
            Flag_Store_Color = True

            ' Redraw Control.
            Me.Refresh()
        End If

    End Sub

    Private Sub VitragecolorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VitragecolorToolStripMenuItem.Click

        Dim dlg As New ColorDialog

        Dim result As DialogResult = dlg.ShowDialog()

        ' See if OK was pressed.
        If result = Windows.Forms.DialogResult.OK Then
            ' Get Selected Color.
            Vitrage_color = dlg.Color

            ' Redraw Control.
            Me.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the solar colour, with no flag set.
    ''' </summary>
    Private Sub SolarcolorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SolarcolorToolStripMenuItem.Click

        Dim dlg As New ColorDialog

        Dim result As DialogResult = dlg.ShowDialog()

        ' See if OK was pressed.
        If result = Windows.Forms.DialogResult.OK Then
            ' Get Selected Color.
            Solar_color = dlg.Color

            ' Redraw Control.
            Me.Refresh()
        End If

    End Sub

#End Region

End Class
