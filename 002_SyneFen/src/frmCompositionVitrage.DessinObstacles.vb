' Draws a cross-section of a glazing unit with up to three cavities onto the paint surface, then
' overlays the obstacles ticked on frmPrincipale. Paint_Obstacle reads shared arrays of glass
' thicknesses and cavity widths and sets a zoom and pan transform from the form's zoom counters.
' It then walks the layers left to right several times with the same X advance, so glass bars,
' cavity fills and outline line up. PosX holds unscaled positions and is multiplied by scaleFactor
' only when drawn. Larg_Vitr, set by the second walk, anchors the outline and every obstacle to
' the right edge of the glass.
Imports System.Data.SQLite

Partial Public Class frmCompositionVitrage
    Inherits DevComponents.DotNetBar.Office2007Form

    'Affichage interface Obstacles============================================================

    Public Sub Paint_Obstacle(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' --------------------------  Définition des propriétés du vitrage ---------------------------------------       
        RempliGaz()
        ' Boxed 30 gives the drawing units per unit of thickness; because it is an Object, every
        ' product with it is late bound.
        Dim ObjGraph As Object = 30
        Dim Mypen As New System.Drawing.Pen(Color.Yellow, 1)  'Yellow = (255, 255, 0)
        Dim ecartObs As Double
        Dim Vit As Short
        Dim PosX As Single
        Dim Larg_Vitr As Integer
        Dim Ep_Obs As Short
        Dim cpt As Integer

        ' Calcul échelle---------------------------------------------------------------------
        Dim scaleFactor As Single
        Dim Hauteur As Double
        Dim Largeur As Double
        Dim Reglette As Double
        Hauteur = Me.Height 'Hauteur frmComposition
        Largeur = Me.Width ' Largeur frmComposition
        Reglette = PicCompScale_zoom_in + 1.5
        ' Fits the larger of Larg and Haut into 40% of the form's smaller side. For example, zoom
        ' 0, a 800x600 form and a maximum of 2000 give 1.5 * 600 / 2000 * 0.4 = 0.18.
        scaleFactor = Reglette * System.Math.Min(Hauteur, Largeur) / System.Math.Max(Larg, Haut) * 0.4

        ' ----------------------------------------------------------------------------------
        e.Graphics.Clear(PictComp.BackColor)
        ' The clear above uses the previous BackColor, so a new background colour only shows from
        ' the next paint.
        PictComp.BackColor = BackGround_Color
        ' Axe Y------------------------------------------------------------------------------
        If Count_zoomin_Virtage1 = 1 Then
            ' Each zoom-in step pushes the drawing down by a further 40. A zoom value other than
            ' these five keeps whatever Y shift was set before.
            Count_tranlation_axisY = 0
        ElseIf Count_zoomin_Virtage1 = 0.8 Then
            Count_tranlation_axisY = 40
        ElseIf Count_zoomin_Virtage1 = 0.7 Then
            Count_tranlation_axisY = 80
        ElseIf Count_zoomin_Virtage1 = 0.6 Then
            Count_tranlation_axisY = 120
        ElseIf Count_zoomin_Virtage1 = 0.5 Then
            Count_tranlation_axisY = 160
        End If
        ' Axe X-------------------------------------------------------------------------------

        e.Graphics.TranslateTransform(Count_tranlation_axisX, Count_tranlation_axisY, Drawing2D.MatrixOrder.Append)
        ' Both transforms are appended, so points are first shifted by the pan and then scaled.
        ' The No cursor selects the zoom-out factor.
        If PictComp.Cursor = Cursors.No Then
            e.Graphics.ScaleTransform(Count_zoomout_Virtage1, Count_zoomout_Virtage1, Drawing2D.MatrixOrder.Append)
        Else
            e.Graphics.ScaleTransform(Count_zoomin_Virtage1, Count_zoomin_Virtage1, Drawing2D.MatrixOrder.Append)
        End If
        ' This call has no order argument, so it is prepended: the 80 shift is applied before the
        ' pan and the zoom, in unscaled units.
        e.Graphics.TranslateTransform(0, 80)
        '-------------------------------------------------------------------------------------
        Mypen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Mypen.Color = Vitrage_Color

        PosX = 180
        ' First walk. Each non-zero glass layer j = 2..6 becomes a bar 30 * thickness wide,
        ' running from 200 to 3200 scaled.
        For Vit = 1 To 3
            For j = 2 To 6 'Verre#
                If Verre_Renamed(Vit, j) <> 0 Then
                    Mypen.Width = scaleFactor * ObjGraph * Verre_Renamed(Vit, j)
                    ' Point takes integers, so the scaled gradient ends are rounded to whole
                    ' units.
                    Dim gradientBrush1 As New Drawing.Drawing2D.LinearGradientBrush(New Point((scaleFactor * PosX), (scaleFactor * 200)), New Point((scaleFactor * PosX), (scaleFactor * 3200)), Mypen.Color, Color.White)
                    ' With focus 0.5 the bar is white at mid height and fades to Vitrage_Color at
                    ' the top and bottom.
                    gradientBrush1.SetBlendTriangularShape(0.5)
                    e.Graphics.FillRectangle(gradientBrush1, (scaleFactor * PosX), (scaleFactor * 200), Mypen.Width, (scaleFactor * 3200) - (scaleFactor * 200))
                    gradientBrush1.Dispose()
                    PosX = PosX + (ObjGraph * Verre_Renamed(Vit, j))
                End If
            Next
            ' Cavities are capped at 50, so an 80 gap advances PosX by only 30 * 50 = 1500.
            If (Ep_Air(Vit)) > 50 Then
                PosX = PosX + (ObjGraph * 50)
            Else
                PosX = PosX + (ObjGraph * Ep_Air(Vit))
            End If
        Next
        'seconde boucle pour calcul de largeur total--------------------------------------
        For j = 2 To 6
            ' After the For loop above, Vit equals 4, so this walk reads row 4 of Verre_Renamed.
            If Verre_Renamed(Vit, j) <> 0 Then
                Mypen.Width = scaleFactor * ObjGraph * Verre_Renamed(Vit, j)
                Dim gradientBrush2 As New Drawing.Drawing2D.LinearGradientBrush(New Point((scaleFactor * PosX), (scaleFactor * 200)), New Point((scaleFactor * PosX), (scaleFactor * 3200)), Mypen.Color, Color.White)
                gradientBrush2.SetBlendTriangularShape(0.5)
                e.Graphics.FillRectangle(gradientBrush2, (scaleFactor * PosX), (scaleFactor * 200), Mypen.Width, (scaleFactor * 3200) - (scaleFactor * 200))
                gradientBrush2.Dispose()
                PosX = PosX + (ObjGraph * Verre_Renamed(Vit, j))
            End If
            ' Larg_Vitr ends as the rounded right edge after the last layer. If row 4 is all zero,
            ' it is simply PosX after the third cavity.
            Larg_Vitr = PosX
        Next
        '-----------------------------------------------------------------------------------
        PosX = 180
        Vit = 1
        ' Third walk. It restarts at 180 and repeats the first walk's advance, so each cavity fill
        ' starts right after its glass.
        Do
            cpt = 0
            For j = 2 To 6
                PosX = PosX + (ObjGraph * Verre_Renamed(Vit, j))
            Next
            If Ep_Air(Vit) <> 0 Then
                If Vit = 1 Then
                    ' Each cavity reads its own combo on frmPrincipale, in reverse order: cavity 1
                    ' uses cboGaz02 and cavity 3 uses cboGaz00.
                    ecartObs = frmPrincipale.cboGaz02.SelectedIndex
                ElseIf Vit = 2 Then
                    ecartObs = frmPrincipale.cboGaz01.SelectedIndex
                ElseIf Vit = 3 Then
                    ecartObs = frmPrincipale.cboGaz00.SelectedIndex

                End If
                ' Index 2 only sets Ep_Obs and resets the pen; nothing is drawn for that cavity.
                If ecartObs = 2 Then 'Si espacement à froid
                    If (Ep_Air(Vit)) > 50 Then
                        Ep_Obs = 50
                    Else
                        Ep_Obs = Ep_Air(Vit)
                    End If
                    Mypen.Width = 1
                    Mypen.Color = Vitrage_Color

                ElseIf ecartObs = 1 Then
                    If (Ep_Air(Vit)) > 50 Then
                        Ep_Obs = 50
                    Else
                        Ep_Obs = Ep_Air(Vit)
                    End If
                    Mypen.Width = 36
                    Mypen.Color = Color.AliceBlue
                    ' The 36-wide lines are offset by half their width, so they sit just inside
                    ' the top and bottom edges. They run 30 * Ep_Obs - 9 long.
                    e.Graphics.DrawLine(Mypen, (scaleFactor * PosX), (scaleFactor * 200) + (Mypen.Width / 2), (scaleFactor * (PosX + (ObjGraph * Ep_Obs) - 9)), (scaleFactor * 200) + (Mypen.Width / 2)) 'supperieur
                    e.Graphics.DrawLine(Mypen, (scaleFactor * PosX), (scaleFactor * 3200) - (Mypen.Width / 2), (scaleFactor * (PosX + (ObjGraph * Ep_Obs) - 9)), (scaleFactor * 3200) - (Mypen.Width / 2)) 'Inferieur
                    Mypen.Width = 1
                    PictComp.ForeColor = ColorTranslator.FromOle(16711680)
                Else
                    If Ep_Air(Vit) <= 50 Then
                        ' The pen width is scaleFactor * 3000 and the line is centred at
                        ' scaleFactor * 1700, so the stroke fills the cavity from 200 to 3200
                        ' scaled.
                        Mypen.Width = (scaleFactor * 3000)
                        Mypen.Color = Color.Blue
                        e.Graphics.DrawLine(Mypen, (scaleFactor * PosX), (scaleFactor * 200) + (Mypen.Width / 2), (scaleFactor * (PosX + (ObjGraph * Ep_Air(Vit)) - 9)) + 1, (scaleFactor * 200) + (Mypen.Width / 2)) 'supperieur
                    Else
                        Mypen.Width = (scaleFactor * 3000)
                        Mypen.Color = Color.Blue
                        e.Graphics.DrawLine(Mypen, (scaleFactor * PosX), (scaleFactor * 200) + (Mypen.Width / 2), (scaleFactor * (PosX + (ObjGraph * 50) - 10)), (scaleFactor * 200) + (Mypen.Width / 2)) 'supperieur 
                    End If
                End If
            End If
            ' The cap here must match the first walk, or the cavity fills would drift away from
            ' the glass bars.
            If (Ep_Air(Vit)) > 50 Then
                PosX = PosX + (ObjGraph * 50)
            Else
                PosX = PosX + (ObjGraph * Ep_Air(Vit))
            End If
            Vit = Vit + 1
        Loop Until Vit > 3
        '-Contour Vitrage-----------------------------------------------------------------
        PosX = 180
        ' Outline pen. The end stubs use width 20; the edges along the glass are drawn at width
        ' 10, offset by 5 so they sit outside the glass top and bottom.
        Dim Mypen_contour As New System.Drawing.Pen(Border_Color, 20)
        '---------------------------------------------------------------------------------

        e.Graphics.DrawLine(Mypen_contour, (scaleFactor * PosX) - 10, (scaleFactor * 200), (scaleFactor * PosX), (scaleFactor * 200)) 'supperieur
        ' Halving and then doubling restores 20 for the stubs. Later code reads
        ' Mypen_contour.Width and expects it to be 20.
        Mypen_contour.Width = Mypen_contour.Width / 2
        e.Graphics.DrawLine(Mypen_contour, (scaleFactor * PosX), (scaleFactor * 200) - 5, (scaleFactor * Larg_Vitr), (scaleFactor * 200) - 5) 'supperieur
        Mypen_contour.Width = Mypen_contour.Width * 2
        e.Graphics.DrawLine(Mypen_contour, (scaleFactor * Larg_Vitr), (scaleFactor * 200), (scaleFactor * Larg_Vitr) + 10, (scaleFactor * 200)) 'Supperieur Last
        e.Graphics.DrawLine(Mypen_contour, (scaleFactor * PosX) - 10, (scaleFactor * 3200), (scaleFactor * PosX), (scaleFactor * 3200)) 'Inferieur
        Mypen_contour.Width = Mypen_contour.Width / 2
        e.Graphics.DrawLine(Mypen_contour, (scaleFactor * PosX), (scaleFactor * 3200) + 5, (scaleFactor * Larg_Vitr), (scaleFactor * 3200) + 5) 'Inferieur
        Mypen_contour.Width = Mypen_contour.Width * 2
        e.Graphics.DrawLine(Mypen_contour, (scaleFactor * Larg_Vitr), (scaleFactor * 3200), (scaleFactor * Larg_Vitr) + 10, (scaleFactor * 3200)) 'Inferieur Last

        '-------------------------------------------------------------------------------------- 
        Vit = 1

        ' The obstacle shapes sit to the right of Larg_Vitr scaled. The pixel offsets +50 to +230
        ' are not scaled.
        Do
            Dim Mypen_obs As New System.Drawing.Pen(Color.OrangeRed, 20)
            ' Poteau  
            If frmPrincipale.chkObstacles03.Checked = True Then
                Mypen_obs.Color = Poteau_Color
                Mypen_obs.Width = scaleFactor * 3000
                ' The vertical post is a horizontal stroke scaleFactor * 3000 thick, centred at
                ' mid height, spanning x +110 to +170.
                e.Graphics.DrawLine(Mypen_obs, (scaleFactor * Larg_Vitr) + 10 + 100, (scaleFactor * 1600) + 10, (scaleFactor * Larg_Vitr) + 10 + 160, (scaleFactor * 1600) + 10)
            End If
            ' Cloison
            If frmPrincipale.chkObstacles04.Checked = True Then
                Mypen_obs.Color = Cloison_Color
                Mypen_obs.Width = scaleFactor * 3000
                ' Uses the same geometry as the post, so when both boxes are ticked this colour
                ' covers it.
                e.Graphics.DrawLine(Mypen_obs, (scaleFactor * Larg_Vitr) + 10 + 100, (scaleFactor * 1600) + 10, (scaleFactor * Larg_Vitr) + 10 + 160, (scaleFactor * 1600) + 10)
            End If
            ' Traverse Supperieur
            If frmPrincipale.chkObstacles00.Checked = True Then
                Mypen_obs.Width = 20
                Mypen_obs.Color = Superieur_Color
                ' Mypen_contour.Width is 20 here, so this line sits 20 above the glass top. A
                ' 60-wide cap is then drawn beside the glass.
                e.Graphics.DrawLine(Mypen_obs, (scaleFactor * PosX) - 10, (scaleFactor * 200) - Mypen_contour.Width, (scaleFactor * Larg_Vitr) + 10 + 100, (scaleFactor * 200) - Mypen_contour.Width)
                Mypen_obs.Width = Mypen_obs.Width * 3
                e.Graphics.DrawLine(Mypen_obs, (scaleFactor * Larg_Vitr) + 10 + 50, (scaleFactor * 200), (scaleFactor * Larg_Vitr) + 10 + 230, (scaleFactor * 200))
            End If
            ' Traverse Intermediaire
            If frmPrincipale.chkObstacles01.Checked = True Then
                Mypen_obs.Color = Intermediaire_Color
                Mypen_obs.Width = 20
                e.Graphics.DrawLine(Mypen_obs, (scaleFactor * Larg_Vitr) + 10 + 50, (scaleFactor * 1600), (scaleFactor * Larg_Vitr) + 10 + 230, (scaleFactor * 1600))
            End If


            ' Traverse Inferieur
            If frmPrincipale.chkObstacles02.Checked = True Then
                Mypen_obs.Color = Inferieur_Color
                Mypen_obs.Width = 20
                e.Graphics.DrawLine(Mypen_obs, (scaleFactor * PosX) - 10, (scaleFactor * 3200) + Mypen_obs.Width, (scaleFactor * Larg_Vitr) + 10 + 100, (scaleFactor * 3200) + Mypen_obs.Width)
                ' Indexes 0, 1 and 2 all draw the same 60-wide bottom cap. Any other index, such
                ' as -1 with no selection, leaves it out.
                If frmPrincipale.CboObstacles02.SelectedIndex = 0 Then
                    Mypen_obs.Width = Mypen_obs.Width * 3
                    e.Graphics.DrawLine(Mypen_obs, (scaleFactor * Larg_Vitr) + 10 + 50, (scaleFactor * 3200), (scaleFactor * Larg_Vitr) + 10 + 230, (scaleFactor * 3200))
                ElseIf frmPrincipale.CboObstacles02.SelectedIndex = 1 Then
                    Mypen_obs.Width = Mypen_obs.Width * 3
                    e.Graphics.DrawLine(Mypen_obs, (scaleFactor * Larg_Vitr) + 10 + 50, (scaleFactor * 3200), (scaleFactor * Larg_Vitr) + 10 + 230, (scaleFactor * 3200))
                ElseIf frmPrincipale.CboObstacles02.SelectedIndex = 2 Then
                    Mypen_obs.Width = Mypen_obs.Width * 3
                    e.Graphics.DrawLine(Mypen_obs, (scaleFactor * Larg_Vitr) + 10 + 50, (scaleFactor * 3200), (scaleFactor * Larg_Vitr) + 10 + 230, (scaleFactor * 3200))
                End If
            End If
            Mypen_obs.Dispose()
            Vit = Vit + 1
        Loop Until Vit > 3
        ' Both pens live across all the drawing above, so they are freed only after the last use.
        Mypen_contour.Dispose()
        Mypen.Dispose()

    End Sub       'Paint_Obstacle

End Class 'frmCompositionVitrage
