' Paints a cross-section of a glazing unit of up to four panes and three gaps on the form's
' drawing surface, then adds film lines and an obstacle chosen on FrmPrincipale. Paint_Obstacle1
' sets the scale factor AA, the pan and zoom transforms and the sun, then walks the pane array
' Verre_Renamed and the gap array Ep_Air from left to right, starting at a model X origin and
' multiplying every model coordinate by AA. Each pass advances X by 30 model units per thickness
' unit and caps each gap at 50, so the passes meet the same boundaries. DrawFilm repeats that walk
' and must receive the same origin and AA.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Tao.OpenGl
Imports Tao.Platform.Windows
Imports Tao.FreeGlut
Partial Public Class frmCompositionVitrage
	Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Draws the panes, then the gaps with their gas labels and spacer bars, then films and the
    ''' obstacle. Every pass restarts X at Offset and rebuilds pane and gap positions from the same
    ''' arrays.
    ''' </summary>
    Public Sub Paint_Obstacle1(ByVal e As PaintEventArgs)

        Dim AA As Double
        Dim Larg As Double
        Dim Haut As Double
        Dim X As Double
        Dim Fac As Double
        Dim Largeur As Object
        Dim Offset As Double
        Dim stpX As Integer
        Dim C01 As Short
        Dim TypeGaz As Double
        Dim Lib_GazComp As String
        Dim E_G As Short
        Dim k As Integer

        Offset = 180
        RempliGaz()
        Largeur = 30
        Dim P3 As New Pen(Color.Yellow, 1)
        Dim TextBrush As New SolidBrush(Text_color)

        'Affichage(Selon echelle)
        Haut = Me.Height
        Larg = Me.Width

        Fac = PicCompScale_zoom_in + 1.5
        ' Model-to-pixel factor. The form's own size feeds the Min, while the class members
        ' Me.Larg and Me.Haut feed the Max. With zoom 0, Fac is 1.5, and with a size ratio of
        ' 0.75, AA = 1.5 * 0.75 * 0.4 = 0.45.
        AA = Fac * System.Math.Min(Haut, Larg) / System.Math.Max(Me.Larg, Me.Haut) * 0.4

        PictComp.BackColor = BackGround_color
        e.Graphics.Clear(Me.PictComp.BackColor)

        ' Each zoom-in step gets a fixed vertical pan: 1 gives 0, and 0.5 gives 160. Any other
        ' value keeps the previous pan.
        If Count_zoomin_Virtage1 = 1 Then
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

        If FrmPrincipale.OptObstacle00.Checked Then
            Offset = 1500
        ElseIf FrmPrincipale.OptObstacle01.Checked Then
            Offset = 1500
        End If
        Offset = 500
        ' Append applies the translation first and the scale after it, so the pan is scaled too.
        e.Graphics.TranslateTransform(Count_tranlation_axisX, Count_tranlation_axisY, Drawing2D.MatrixOrder.Append)
        ' A "No" cursor selects the zoom-out factor instead of the zoom-in one.
        If PictComp.Cursor = System.Windows.Forms.Cursors.No Then
            e.Graphics.ScaleTransform(Count_zoomout_Virtage1, Count_zoomout_Virtage1, Drawing2D.MatrixOrder.Append)
        Else
            e.Graphics.ScaleTransform(Count_zoomin_Virtage1, Count_zoomin_Virtage1, Drawing2D.MatrixOrder.Append)
        End If

        'Affichage du sole
        Animate_Sun1(AA, e, Solar_color, Color.White)

        ' This shift uses the default Prepend order, so it acts in model units before the scale.
        ' The sun, already drawn, is not moved.
        e.Graphics.TranslateTransform(0, 80)

        P3.DashStyle = Drawing2D.DashStyle.Solid
        P3.Color = Vitrage_color
        X = Offset
        'Immeuble Gauche
        C01 = 1
        ' Draws panes for rows 1 to 3, each followed by its gap. Columns 2 to 6 of a row are
        ' separate layers, and zero layers are skipped.
        Do
            For j = 2 To 6
                If Verre_Renamed(C01, j) <> 0 Then
                    Dim MyLinearGradientBrush1 As Drawing2D.LinearGradientBrush
                    Dim GradStartPoint As New Point(CSng(AA * X), CSng(AA * 200))
                    Dim GradEndPoint As New Point(CSng(AA * X), CSng(AA * 3200))
                    MyLinearGradientBrush1 = New Drawing2D.LinearGradientBrush(GradStartPoint, GradEndPoint, P3.Color, Color.White)
                    P3.Width = AA * Largeur * Verre_Renamed(C01, j) * 2
                    ' Width in pixels: with AA 0.5 and thickness 4, 0.5*30*4*2 = 120, halved to
                    ' 60, less 1.5 gives 58.5. The trim leaves a thin seam between adjacent
                    ' layers.
                    P3.Width = CSng((P3.Width / 2.0!) - 1.5)
                    ' The triangular blend puts white at mid-height and the glass colour at the
                    ' top and bottom edges.
                    MyLinearGradientBrush1.SetBlendTriangularShape(0.5!)
                    e.Graphics.FillRectangle(MyLinearGradientBrush1, CSng(AA * X), CSng(AA * 200), P3.Width, CSng(AA * 3200) - CSng(AA * 200))
                    MyLinearGradientBrush1.Dispose()
                    ' Thickness label, centred under the layer at the bottom of the drawing.
                    e.Graphics.DrawString(CStr(Verre_Renamed(C01, j)), Vitrage_font, TextBrush, CSng(AA * (X + (Largeur * Verre_Renamed(C01, j) / 2)) - 5), CSng(AA * 3500))
                    X = X + (Largeur * Verre_Renamed(C01, j))
                End If
            Next j
            ' Wide gaps are drawn at 50 units. A gap of 80 advances X by 30*50 = 1500, not 2400.
            If Ep_Air(C01) > 50 Then
                X = X + (Largeur * 50)
            Else
                X = X + (Largeur * Ep_Air(C01))
            End If
            C01 += 1
        Loop Until C01 > 3

        'Immeuble Droite
        For j = 2 To 6
            ' C01 is 4 when the loop exits, so this draws the last row. It has no thickness label
            ' and no seam trim, and no gap follows it.
            If Verre_Renamed(C01, j) <> 0 Then
                Dim MyLinearGradientBrush2 As Drawing2D.LinearGradientBrush
                Dim GradStartPoint As New Point(CSng(AA * X), CSng(AA * 200))
                Dim GradEndPoint As New Point(CSng(AA * X), CSng(AA * 3200))
                MyLinearGradientBrush2 = New Drawing2D.LinearGradientBrush(GradStartPoint, GradEndPoint, P3.Color, Color.White)
                P3.Width = AA * Largeur * Verre_Renamed(C01, j)
                MyLinearGradientBrush2.SetBlendTriangularShape(0.5!)
                e.Graphics.FillRectangle(MyLinearGradientBrush2, CSng(AA * X), CSng(AA * 200), P3.Width, CSng(AA * 3200) - CSng(AA * 200))
                MyLinearGradientBrush2.Dispose()
                X = X + (Largeur * Verre_Renamed(C01, j))
            End If
            ' After the loop, stpX holds the right edge of the last pane, rounded to Integer. The
            ' obstacle routines receive it.
            stpX = CInt(X)
        Next j

        'Entre Ep_Air
        X = Offset
        ' Second pass. It skips over each row's layers to reach the gap after them, then labels
        ' and borders that gap.
        For C01 = 1 To 3
            k = 0
            For j = 2 To 6
                X = X + (Largeur * Verre_Renamed(C01, j))
            Next j
            If Ep_Air(C01) <> 0 Then
                If C01 = 1 Then
                    ' The combo boxes are read in reverse: gap 1 uses cboGaz02, and gap 3 uses
                    ' cboGaz00.
                    TypeGaz = FrmPrincipale.cboGaz02.SelectedIndex
                ElseIf C01 = 2 Then
                    TypeGaz = FrmPrincipale.cboGaz01.SelectedIndex
                ElseIf C01 = 3 Then
                    TypeGaz = FrmPrincipale.cboGaz00.SelectedIndex
                End If
                ' Gas index 2 only sets E_G and the pen. Nothing is drawn for that gap.
                If TypeGaz = 2 Then
                    If Ep_Air(C01) > 50 Then
                        E_G = 50
                    Else
                        E_G = CShort(Ep_Air(C01))
                    End If
                    P3.Width = 1
                    P3.Color = Vitrage_color
                ElseIf TypeGaz = 1 Then
                    If Ep_Air(C01) > 50 Then
                        E_G = 50
                    Else
                        E_G = CShort(Ep_Air(C01))
                    End If
                    Dim HElium As Short
                    Try
                        If G_Argon(C01 - 1) <> 0 Then
                            Lib_GazComp = CStr(G_Argon(C01 - 1)) & "%"
                            e.Graphics.DrawString(TradText003, Vitrage_font, TextBrush, AA * (X + (Largeur * E_G / 2) - (Len(TradText003) / 2)) - 20, AA * 650)
                            e.Graphics.DrawString(Lib_GazComp, Vitrage_font, TextBrush, AA * (X + (Largeur * E_G / 2) - (Len(Lib_GazComp) / 2)) - 10, AA * 900)
                        End If
                        If G_Krypton(C01 - 1) <> 0 Then
                            Lib_GazComp = CStr(G_Krypton(C01 - 1)) & "%"
                            e.Graphics.DrawString(TradText004, Vitrage_font, TextBrush, AA * (X + (Largeur * E_G / 2) - (Len(TradText004) / 2)) - 25, AA * 1250)
                            e.Graphics.DrawString(Lib_GazComp, Vitrage_font, TextBrush, AA * (X + (Largeur * E_G / 2) - (Len(Lib_GazComp) / 2)) - 10, AA * 1500)
                        End If
                        If G_Xenon(C01 - 1) <> 0 Then
                            Lib_GazComp = CStr(G_Xenon(C01 - 1)) & "%"
                            e.Graphics.DrawString(TradText005, Vitrage_font, TextBrush, AA * (X + (Largeur * E_G / 2) - (Len(TradText005) / 2)) - 20, AA * 1850)
                            e.Graphics.DrawString(Lib_GazComp, Vitrage_font, TextBrush, AA * (X + (Largeur * E_G / 2) - (Len(Lib_GazComp) / 2)) - 10, AA * 2100)
                        End If
                        ' The remainder is 100 minus the three shares: 90% argon with no krypton
                        ' or xenon leaves 10.
                        HElium = 100 - G_Argon(C01 - 1) - G_Krypton(C01 - 1) - G_Xenon(C01 - 1)
                    Catch ex As Exception

                    End Try
                    If HElium <> 0 Then
                        Lib_GazComp = CStr(HElium) & "%"
                        e.Graphics.DrawString(TradText006, Vitrage_font, TextBrush, AA * (X + (Largeur * E_G / 2) - (Len(TradText006) / 2)) - 10, AA * 2450)
                        e.Graphics.DrawString(Lib_GazComp, Vitrage_font, TextBrush, AA * (X + (Largeur * E_G / 2) - (Len(Lib_GazComp) / 2)) - 10, AA * 2700)
                    End If

                    ' Top and bottom spacer bars, 36 pixels thick. Each is inset by half its
                    ' width, so it sits inside the pane band from AA*200 to AA*3200.
                    If Ep_Air(C01) <= 50 Then
                        P3.Width = 36 'AA * 1000
                        P3.Color = Border_color
                        e.Graphics.DrawLine(P3, CSng(AA * X) - 2, CSng(AA * 200 + P3.Width / 2), CSng(AA * (X + (Largeur * Ep_Air(C01)) - 9) + 2 + 0.1), CSng(AA * 200 + P3.Width / 2))
                        e.Graphics.DrawLine(P3, CSng(AA * X) - 2, CSng(AA * 3200 - P3.Width / 2), CSng(AA * (X + (Largeur * Ep_Air(C01)) - 9) + 2 + 0.1), CSng(AA * 3200 - P3.Width / 2))
                        e.Graphics.DrawString(Ep_Air(C01).ToString, Vitrage_font, TextBrush, AA * (X + (Largeur * Ep_Air(C01) / 2)) - 10, AA * 3500)
                    Else
                        P3.Width = 36 'AA * 1000
                        P3.Color = Border_color
                        ' For gaps over 50, bar length follows the capped width E_G, shortened by
                        ' 60 model units.
                        e.Graphics.DrawLine(P3, CSng(AA * X) - 2, CSng(AA * 200 + P3.Width / 2), CSng(AA * (X + (Largeur * E_G - 60))), CSng(AA * 200 + P3.Width / 2))
                        e.Graphics.DrawLine(P3, CSng(AA * X) - 2, CSng(AA * 3200 - P3.Width / 2), CSng(AA * (X + (Largeur * E_G - 60))), CSng(AA * 3200 - P3.Width / 2))
                        e.Graphics.DrawString(Ep_Air(C01).ToString, Vitrage_font, TextBrush, AA * (X + (Largeur * E_G / 2)) - 10, AA * 3500)
                    End If
                Else
                    ' Any other gas index shows the TradText006 label at mid-height, plus the same
                    ' spacer bars and thickness label.
                    If Ep_Air(C01) <= 50 Then
                        e.Graphics.DrawString(TradText006, Vitrage_font, TextBrush, AA * (X + (Largeur * Ep_Air(C01) / 2)) - 10, AA * 1800)
                        e.Graphics.DrawString(Ep_Air(C01).ToString, Vitrage_font, TextBrush, AA * (X + (Largeur * Ep_Air(C01) / 2)) - 10, AA * 3500)
                        P3.Width = 36 'AA * 1000
                        P3.Color = Border_color
                        e.Graphics.DrawLine(P3, CSng(AA * X) - 2, CSng(AA * 200 + P3.Width / 2), CSng(AA * (X + (Largeur * Ep_Air(C01)) - 9) + 2 + 0.1), CSng(AA * 200 + P3.Width / 2))
                        e.Graphics.DrawLine(P3, CSng(AA * X) - 2, CSng(AA * 3200 - P3.Width / 2), CSng(AA * (X + (Largeur * Ep_Air(C01)) - 9) + 2 + 0.1), CSng(AA * 3200 - P3.Width / 2))
                    Else
                        e.Graphics.DrawString(TradText006, Vitrage_font, TextBrush, AA * (X + (Largeur * 50 / 2)) - 10, AA * 1800)
                        e.Graphics.DrawString(Ep_Air(C01).ToString, Vitrage_font, TextBrush, AA * (X + (Largeur * 50 / 2)) - 10, AA * 3500)
                        P3.Width = 36 'AA * 1000
                        P3.Color = Border_color
                        e.Graphics.DrawLine(P3, CSng(AA * X) - 2, CSng(AA * 200 + P3.Width / 2), CSng(AA * (X + (Largeur * 50 - 60))), CSng(AA * 200 + P3.Width / 2))
                        e.Graphics.DrawLine(P3, CSng(AA * X) - 2, CSng(AA * 3200 - P3.Width / 2), CSng(AA * (X + (Largeur * 50 - 60))), CSng(AA * 3200 - P3.Width / 2))
                    End If
                End If
            End If
            ' Same capped advance as the pane pass, so X stays on the next row's first pane.
            If Ep_Air(C01) > 50 Then
                X = X + (Largeur * 50)
            Else
                X = X + (Largeur * Ep_Air(C01))
            End If
        Next C01

        X = Offset
        Dim P4 As New Pen(Border_color, 20)
        ' When neither option is checked, no film or obstacle is drawn. Both routines receive the
        ' left edge X and the right edge stpX.
        If FrmPrincipale.OptObstacle00.Checked Then
            'Films de Teinte
            DrawFilm(AA, X, e)
            DrawObstacle_Ollege(P4, AA, stpX, X, e)
            'bouché de l'ollége
            DrawObstacle_Rectangle(P4, AA, stpX, X, e)
        ElseIf FrmPrincipale.OptObstacle01.Checked Then
            'Films de Teinte
            DrawFilm(AA, X, e)
            DrawObstacle_Radiator(P4, AA, stpX, X, e)
            'bouché de l'ollége
            DrawObstacle_Rectangle(P4, AA, stpX, X, e)
        End If
        P3.Dispose()
        P4.Dispose()
        TextBrush.Dispose()

    End Sub

    ''' <summary>
    ''' Draws 2-pixel vertical lines on pane faces whose Emn value is below 30. LastX is an Integer,
    ''' so each step is rounded before the next one is added.
    ''' </summary>
    Private Sub DrawFilm(ByVal Fac As Double, ByVal LastX As Integer, ByVal e As PaintEventArgs)
        Dim P2 As New Pen(FilmColor, 2)
        Dim Largeur As Object
        Largeur = 30

        'Dessin Film Teinte
        Trouve_Emn()
        For i = 1 To 4
            ' Only column 1 of each row is used here as the pane's width, while the pane drawing
            ' sums columns 2 to 6. A zero row adds no width, but its gap is still added.
            If Verre_Renamed(i, 1) <> 0 Then
                ' Emn(i, 1) is for the left face of row i, and Emn(i, 2) for its right face after
                ' the step past the pane.
                If Emn(i, 1) < 30 Then
                    e.Graphics.DrawLine(P2, CSng(Fac * LastX - 1), CSng(Fac * 250), CSng(Fac * LastX - 1), CSng(Fac * 3200))
                End If
                LastX = LastX + (Largeur * Verre_Renamed(i, 1))
                If Emn(i, 2) < 30 Then
                    e.Graphics.DrawLine(P2, CSng(Fac * LastX - 1), CSng(Fac * 250), CSng(Fac * LastX - 1), CSng(Fac * 3200))
                End If
            End If
            ' No gap follows the fourth row, so the walk ends at its right face.
            If i <> 4 Then
                If Ep_Air(i) > 50 Then
                    LastX = LastX + (Largeur * 50)
                Else
                    LastX = LastX + (Largeur * Ep_Air(i))
                End If
            End If
        Next i
        P2.Dispose()
    End Sub

End Class
