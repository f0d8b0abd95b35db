' Draws the glazing-composition preview for the obstacle case: panes, gas cavities, ventilation
' marks and an obstacle below the window, all painted onto the PaintEventArgs graphics. Layout
' runs along x in model units scaled by ZoomFenetre, and each step picks up from LastX/LastY where
' the previous one stopped. Section A places panes and cavities row by row. Section B draws any
' remaining panes and records the right edge in OffsetY. The gas pass then walks the same layout
' again to annotate each cavity, and the obstacle helpers receive OffsetY and the reset start
' position.
Imports Microsoft.VisualBasic.Compatibility
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports DevComponents.DotNetBar


Partial Public Class frmCompositionVitrage
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Reads pane thicknesses from Verre_Renamed(row, column 2–6) and cavity thicknesses from
    ''' Ep_Air(row). One pane advances x by ObsWidth × thickness and one cavity by ObsWidth ×
    ''' min(thickness, 50). The gas pass repeats the same advances so its labels sit over the
    ''' cavities drawn in section A.
    ''' </summary>
    Public Sub Paint_Vitrage_Obstacle(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Hauteurfenetre As Double
        Dim Largeurfenetre As Double
        Dim Fac As Double
        Dim LastX As Double
        Dim i As Short
        Dim ZoomFenetre As Double
        Dim LastY As Double
        Dim OffsetY As Integer
        Dim ObsWidth As Object
        Dim TxtLV As String
        Dim TailleAir As Short
        ' Start x of the whole layout in model units; it is reassigned before use, so the initial
        ' 180 does not reach the drawing.
        Dim OffsetL As Double = 180
        Call RempliGaz()

        ' Model units per millimetre of thickness. A 4 mm pane spans 120 units, and a cavity is
        ' capped at 50 mm, which is 1500 units.
        ObsWidth = 30
        'Pen
        Dim penVitrage As New Pen(Color.Yellow, 1)
        Dim TextBrush As New SolidBrush(Text_color)


        Hauteurfenetre = Me.Height
        Largeurfenetre = Me.Width

        ' Example: PicCompScale_zoom_in = 0 gives Fac = 1.5. A 800×600 form with Larg = 1500 and
        ' Haut = 2000 gives 1.5 × 600 / 2000 = 0.45, which the 0.4 factor below turns into 0.18.
        Fac = PicCompScale_zoom_in + 1.5
        ZoomFenetre = Fac * Math.Min(Hauteurfenetre, Largeurfenetre) / Math.Max(Larg, Haut)

        ZoomFenetre = ZoomFenetre * 0.4


        ' Clears the whole surface with the configured background before any transform is applied,
        ' so the clear is not affected by zoom or offset.
        Me.PictComp.BackColor = Declarations.BackGround_color
        e.Graphics.Clear(Me.PictComp.BackColor)

        '--------POSITION ROOM ------
        If Declarations.Count_zoomin_Virtage1 = 1 Then
            ' Maps each preset zoom step to a vertical shift: 1 → 0, 0.8 → 40, down to 0.5 → 160.
            ' Smaller zooms push the drawing further down. Any other zoom value leaves the
            ' previous shift in place.
            Declarations.Count_tranlation_axisY = 0
        ElseIf Declarations.Count_zoomin_Virtage1 = 0.8 Then
            Declarations.Count_tranlation_axisY = 40
        ElseIf Declarations.Count_zoomin_Virtage1 = 0.7 Then
            Declarations.Count_tranlation_axisY = 80
        ElseIf Declarations.Count_zoomin_Virtage1 = 0.6 Then
            Declarations.Count_tranlation_axisY = 120
        ElseIf Declarations.Count_zoomin_Virtage1 = 0.5 Then
            Declarations.Count_tranlation_axisY = 160
        End If

        If FrmPrincipale.OptObstacle00.Checked = True Then
            OffsetL = 1500
        ElseIf FrmPrincipale.OptObstacle01.Checked = True Then
            OffsetL = 1500
        End If
        ' Whatever the obstacle option above decided, the layout begins 500 model units from the
        ' left.
        OffsetL = 500

        '--------Positon fenetre ------
        e.Graphics.TranslateTransform(Declarations.Count_tranlation_axisX, Declarations.Count_tranlation_axisY, Drawing2D.MatrixOrder.Append)

        ' Translation and scale are both appended, so points are shifted first and then scaled,
        ' and the shift itself is scaled too. The No cursor selects the zoom-out factor instead of
        ' the zoom-in one.
        If Me.PictComp.Cursor = Cursors.No Then
            e.Graphics.ScaleTransform(Declarations.Count_zoomout_Virtage1, Declarations.Count_zoomout_Virtage1, Drawing2D.MatrixOrder.Append)
        Else
            e.Graphics.ScaleTransform(Declarations.Count_zoomin_Virtage1, Declarations.Count_zoomin_Virtage1, Drawing2D.MatrixOrder.Append)
        End If


        'Soleil
        Call Animate_Sun1(ZoomFenetre, e, Solar_color, Color.White)
        ' Prepended after the sun is drawn, so everything that follows sits 80 units lower than
        ' the sun, before the zoom scale is applied.
        e.Graphics.TranslateTransform(0, 80)

        penVitrage.DashStyle = Drawing2D.DashStyle.Solid
        penVitrage.Color = Declarations.Vitrage_color


        'A. Dessin des Vitrages 
        LastX = OffsetL
        ' Up to three rows of panes (columns 2–6 of Verre_Renamed), each row followed by its
        ' cavity Ep_Air(i). A zero thickness draws nothing and does not move x.
        For i = 1 To 3
            For j = 2 To 6
                If Not Verre_Renamed(i, j) = 0 Then
                    Dim myBrush As Drawing2D.LinearGradientBrush = New _
                    Drawing2D.LinearGradientBrush(New Point(CSng(ZoomFenetre * LastX), CSng(ZoomFenetre * (200))), _
                                                  New Point(CSng(ZoomFenetre * LastX), CSng(ZoomFenetre * (3200))), penVitrage.Color, Color.White)

                    ' Doubling and then halving leaves ZoomFenetre × 30 × thickness, minus 1.5 px.
                    ' Example: Z = 0.18 and a 4 mm pane give 21.6 − 1.5 = 20.1 px, which leaves a
                    ' thin gap between neighbouring panes.
                    penVitrage.Width = ZoomFenetre * ObsWidth * Verre_Renamed(i, j) * 2
                    penVitrage.Width = penVitrage.Width / 2 - 1.5
                    ' With focus 0.5, the start colour sits at the top and bottom of the vertical
                    ' gradient and white peaks at mid-height, between y 200 and 3200.
                    myBrush.SetBlendTriangularShape(0.5F)
                    e.Graphics.FillRectangle(myBrush, CSng(ZoomFenetre * LastX), CSng(ZoomFenetre * (200)), penVitrage.Width, CSng(ZoomFenetre * (3200)) - CSng(ZoomFenetre * (200)))

                    ' Thickness label placed under the pane at y 3500, centred on the pane's
                    ' mid-point and nudged 5 px left.
                    e.Graphics.DrawString(Verre_Renamed(i, j), Vitrage_font, TextBrush, ZoomFenetre * (LastX + ObsWidth * Verre_Renamed(i, j) / 2) - 5, ZoomFenetre * (3500))
                    LastX = LastX + ObsWidth * Verre_Renamed(i, j)
                End If

            Next j
            ' Thick cavities are drawn no wider than 50 mm. For example, an 80 mm cavity advances
            ' x by 1500 units, the same as a 50 mm one.
            If Ep_Air(i) > 50 Then
                LastX = LastX + ObsWidth * 50
            Else
                LastX = LastX + ObsWidth * Ep_Air(i)

            End If
        Next i

        'B. Dessin des Vitrages 
        For j = 2 To 6
            ' Runs after the row loop has finished, so i is now 4. It continues from the x where
            ' section A stopped, and unlike section A it subtracts no gap from the pane width.
            If Not Verre_Renamed(i, j) = 0 Then
                Dim myBrush As Drawing2D.LinearGradientBrush = New _
                Drawing2D.LinearGradientBrush(New Point(CSng(ZoomFenetre * LastX), CSng(ZoomFenetre * (200))), _
                                              New Point(CSng(ZoomFenetre * LastX), CSng(ZoomFenetre * (3200))), penVitrage.Color, Color.White)
                penVitrage.Width = ZoomFenetre * ObsWidth * Verre_Renamed(i, j)

                myBrush.SetBlendTriangularShape(0.5F)
                e.Graphics.FillRectangle(myBrush, CSng(ZoomFenetre * LastX), CSng(ZoomFenetre * (200)), penVitrage.Width, CSng(ZoomFenetre * (3200)) - CSng(ZoomFenetre * (200)))

                LastX = LastX + ObsWidth * Verre_Renamed(i, j)
            End If

            ' Updated on every column, even when no pane is drawn. It holds the integer-rounded
            ' right edge reached so far, which the obstacle helpers receive.
            OffsetY = LastX
        Next j


        'B. Dessin des gaz 
        LastY = OffsetL
        ' Second walk over the same layout: add each row's pane thicknesses first so LastY lands
        ' on the left edge of that row's cavity, then annotate the cavity.
        For i = 1 To 3
            For j = 2 To 6
                LastY = LastY + ObsWidth * Verre_Renamed(i, j)
            Next j
            If Not Ep_Air(i) = 0 Then
                Dim test As Double
                ' The gas combo boxes are matched to cavities in reverse order: cavity 1 reads
                ' cboGaz02 and cavity 3 reads cboGaz00. Index 2 selects the ventilated drawing,
                ' index 1 the gas-mix labels, and any other index a plain label.
                If i = 1 Then
                    test = FrmPrincipale.cboGaz02.SelectedIndex
                ElseIf i = 2 Then
                    test = FrmPrincipale.cboGaz01.SelectedIndex
                ElseIf i = 3 Then
                    test = FrmPrincipale.cboGaz00.SelectedIndex
                End If

                If test = 2 Then
                    ' Same 50 mm cap as the layout, so the cavity centre is LastY + 30 × TailleAir
                    ' / 2. A 16 mm cavity has its centre 240 units right of its left edge.
                    If Ep_Air(i) > 50 Then
                        TailleAir = 50
                    Else
                        TailleAir = Ep_Air(i)
                    End If
                    Dim Tab(2) As Point

                    ' Triangle with its apex at the cavity centre at y 900 and a 200-unit-wide
                    ' base at y 1200. It is outlined below and also handed to Draw_Air.
                    Tab(0) = New Point(CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2))), CSng(ZoomFenetre * 900))
                    Tab(1) = New Point(CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 100)), CSng(ZoomFenetre * 1200))
                    Tab(2) = New Point(CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 100)), CSng(ZoomFenetre * 1200))
                    Dim tab1 = Tab


                    'Air
                    penVitrage.Width = 1
                    penVitrage.Color = Declarations.Vitrage_color

                    If boolOptLameDaire02 = False Then
                        e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2))), CSng(ZoomFenetre * 900), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 100)), CSng(ZoomFenetre * 1200))
                        e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2))), CSng(ZoomFenetre * 900), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 100)), CSng(ZoomFenetre * 1200))
                        e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 100)), CSng(ZoomFenetre * 1200), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 100)), CSng(ZoomFenetre * 1200))


                        'Draw Image in Air 
                        Graphic.Draw_Air(e, tab1)

                    End If

                    ' Copies this cavity's zoom, left edge, unit width and capped thickness into
                    ' shared fields. After the loop they hold the values of the last ventilated
                    ' cavity processed.
                    Fac_timer = ZoomFenetre
                    LastX_timer = LastY
                    Scale_timer = ObsWidth
                    Taille_timer = TailleAir

                    Height_Air = 200
                    'Options ventilation 

                    If (LV_Forcee = True) Then
                        penVitrage.Color = Text_color
                        TxtLV = LV_ForDebit & " " & "m³/h"
                        ' Forced ventilation: the flow label is drawn at y 2200 and the
                        ' temperature label at y 1800, both shifted 150 units left of the cavity
                        ' centre. Len/2 is subtracted in model units, so it moves the text only
                        ' slightly.
                        e.Graphics.DrawString(TxtLV, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(TxtLV) / 2)) - ZoomFenetre * (150), ZoomFenetre * (2200))

                        TxtLV = LV_ForTemp & " " & "°C"
                        e.Graphics.DrawString(TxtLV, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(TxtLV) / 2)) - ZoomFenetre * (150), ZoomFenetre * (1800))

                        ' Exhaust marker near the top (y −50 to 150): a triangle 250–400 units to
                        ' the right of the cavity centre when LV_ForRej is 0, otherwise mirrored
                        ' to the left.
                        If (LV_ForRej = 0) Then
                            'Dessin Forcage
                            penVitrage.Width = 3
                            penVitrage.Color = Declarations.Vitrage_color
                            '       -Right
                            e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 250)), CSng(ZoomFenetre * (150)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 250)), CSng(ZoomFenetre * (-50)))
                            e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 250)), CSng(ZoomFenetre * (150)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 400)), CSng(ZoomFenetre * (50)))
                            e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 250)), CSng(ZoomFenetre * (-50)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 400)), CSng(ZoomFenetre * (50)))
                        Else
                            'Dessin Forcage
                            penVitrage.Width = 3
                            penVitrage.Color = Declarations.Vitrage_color
                            '       -Right
                            e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 250)), CSng(ZoomFenetre * (150)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 250)), CSng(ZoomFenetre * (-50)))
                            e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 250)), CSng(ZoomFenetre * (150)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 400)), CSng(ZoomFenetre * (50)))
                            e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 250)), CSng(ZoomFenetre * (-50)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 400)), CSng(ZoomFenetre * (50)))
                        End If

                    Else
                        ' Natural ventilation: four 100-unit horizontal strokes centred on the
                        ' cavity between y 1350 and 1800. They are skipped when boolOptLameDaire02
                        ' is set, just like the air triangle.
                        penVitrage.Width = 4
                        If boolOptLameDaire02 = False Then
                            e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 50)), CSng(ZoomFenetre * (1350)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 50)), CSng(ZoomFenetre * (1350)))
                            e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 50)), CSng(ZoomFenetre * (1500)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 50)), CSng(ZoomFenetre * (1500)))
                            e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 50)), CSng(ZoomFenetre * (1650)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 50)), CSng(ZoomFenetre * (1650)))
                            e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 50)), CSng(ZoomFenetre * (1800)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 50)), CSng(ZoomFenetre * (1800)))
                        End If

                        penVitrage.Color = Declarations.Text_color

                        ' A breathing cavity shows only the bottom opening size. Otherwise the
                        ' side, top and bottom sizes are placed at y 2000, −300 and 3850.
                        If LV_Respirant = True Then
                            TxtLV = LV_Bas & " " & "mm"
                            e.Graphics.DrawString(TxtLV, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(TxtLV) / 2)) - ZoomFenetre * (150), ZoomFenetre * (3850))
                        Else
                            TxtLV = LV_Lat & " " & "mm"
                            e.Graphics.DrawString(TxtLV, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(TxtLV) / 2)) - ZoomFenetre * (150), ZoomFenetre * (2000))
                            TxtLV = LV_Haut & " " & "mm"
                            e.Graphics.DrawString(TxtLV, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(TxtLV) / 2)) - ZoomFenetre * (150), ZoomFenetre * (-300))
                            TxtLV = LV_Bas & " " & "mm"
                            e.Graphics.DrawString(TxtLV, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(TxtLV) / 2)) - ZoomFenetre * (150), ZoomFenetre * (3850))

                        End If

                        'Dessin Natterie/Transparent/Medium
                        Me.PictComp.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                        penVitrage.Color = Declarations.Vitrage_color

                        'Dessin Natterie/ Medium
                        If LV_Respirant = False Then


                            ' Outlet marker above the glazing (y −150 to −350): a triangle on the
                            ' right when LV_NatRej is 0, otherwise on the left.
                            If LV_NatRej = 0 Then
                                'Dessin Rejet 1ere vitre
                                penVitrage.Width = 3
                                penVitrage.Color = Declarations.Vitrage_color
                                '       -Right
                                e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 200)), CSng(ZoomFenetre * (-150)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 200)), CSng(ZoomFenetre * (-350)))
                                e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 200)), CSng(ZoomFenetre * (-150)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 350)), CSng(ZoomFenetre * (-250)))
                                e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 200)), CSng(ZoomFenetre * (-350)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 350)), CSng(ZoomFenetre * (-250)))

                            Else

                                'Dessin Rejet consé
                                penVitrage.Width = 3
                                penVitrage.Color = Declarations.Vitrage_color
                                '       -Right
                                e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 200)), CSng(ZoomFenetre * (-150)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 200)), CSng(ZoomFenetre * (-350)))
                                e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 200)), CSng(ZoomFenetre * (-150)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 350)), CSng(ZoomFenetre * (-250)))
                                e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 200)), CSng(ZoomFenetre * (-350)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 350)), CSng(ZoomFenetre * (-250)))

                            End If

                            'Dessin Natterie/Transparent/Medium
                            If LV_NatVent = 0 Then
                                'Dessin Rejet 1ere vitre
                                penVitrage.Width = 3
                                penVitrage.Color = Declarations.Vitrage_color

                                ' Inlet marker below the glazing (y 3750 to 3950), tip pointing
                                ' toward the centre: drawn on the right when LV_NatVent is 0,
                                ' otherwise on the left.
                                e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 350)), CSng(ZoomFenetre * (3950)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 350)), CSng(ZoomFenetre * (3750)))
                                e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 350)), CSng(ZoomFenetre * (3950)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 150)), CSng(ZoomFenetre * (3850)))
                                e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 350)), CSng(ZoomFenetre * (3750)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) + 150)), CSng(ZoomFenetre * (3850)))
                            Else
                                'Dessin Rejet consé
                                penVitrage.Width = 3
                                penVitrage.Color = Declarations.Vitrage_color
                                '       -Right
                                e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 350)), CSng(ZoomFenetre * (3950)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 150)), CSng(ZoomFenetre * (3850)))
                                e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 350)), CSng(ZoomFenetre * (3950)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 350)), CSng(ZoomFenetre * (3750)))
                                e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 350)), CSng(ZoomFenetre * (3750)), CSng(ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - 150)), CSng(ZoomFenetre * (3850)))
                            End If
                        End If

                    End If

                ElseIf test = 1 Then
                    If Ep_Air(i) > 50 Then
                        TailleAir = 50
                    Else
                        TailleAir = Ep_Air(i)
                    End If
                    ' Gas mix: each non-zero share of the three gases is drawn as a
                    ' name/percentage pair, at y 650/900, 1250/1500 and 1850/2100. The arrays are
                    ' read with i − 1, so cavity 1 uses index 0.
                    Dim G_Env As Short
                    Try
                        If Not G_Argon(i - 1) = 0 Then
                            TxtLV = G_Argon(i - 1) & "%"
                            e.Graphics.DrawString(Declarations.TradText003, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(Declarations.TradText003) / 2)) - 20, ZoomFenetre * (650))
                            e.Graphics.DrawString(TxtLV, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(TxtLV) / 2)) - 10, ZoomFenetre * (900))
                        End If
                        If Not G_Krypton(i - 1) = 0 Then
                            TxtLV = G_Krypton(i - 1) & "%"
                            e.Graphics.DrawString(Declarations.TradText004, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(Declarations.TradText004) / 2)) - 25, ZoomFenetre * (1250))
                            e.Graphics.DrawString(TxtLV, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(TxtLV) / 2)) - 10, ZoomFenetre * (1500))
                        End If
                        If Not G_Xenon(i - 1) = 0 Then
                            TxtLV = G_Xenon(i - 1) & "%"
                            e.Graphics.DrawString(Declarations.TradText005, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(Declarations.TradText005) / 2)) - 20, ZoomFenetre * (1850))
                            e.Graphics.DrawString(TxtLV, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(TxtLV) / 2)) - 10, ZoomFenetre * (2100))
                        End If


                        ' Remainder shown as the fill share. For example, Argon 90, Krypton 0 and
                        ' Xenon 0 give 10 %. If anything in the Try throws, the exception is
                        ' discarded, any labels already drawn stay, and G_Env is not updated.
                        G_Env = 100 - G_Argon(i - 1) - G_Krypton(i - 1) - G_Xenon(i - 1)
                    Catch ex As Exception

                    End Try


                    If Not G_Env = 0 Then
                        TxtLV = G_Env & "%"
                        e.Graphics.DrawString(Declarations.TradText006, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(Declarations.TradText005) / 2)) - 10, ZoomFenetre * (2450))
                        e.Graphics.DrawString(TxtLV, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * TailleAir) / 2) - (Len(TxtLV) / 2)) - 10, ZoomFenetre * (2700))
                    End If


                    ' Spacer bars: a 36 px pen in the border colour, drawn along the top (y 200)
                    ' and bottom (y 3200) edges. Each bar is inset by half the pen width so it
                    ' lies inside the glazing height.
                    If Ep_Air(i) <= 50 Then
                        'LastY au milieu 
                        penVitrage.Width = 36
                        penVitrage.Color = Declarations.Border_color

                        ' The end x subtracts 9 units and adds back 2.1 px so the bar stops just
                        ' short of the next pane. The start is moved 2 px left.
                        e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * LastY) - 2, CSng(ZoomFenetre * 200 + penVitrage.Width / 2), CSng(ZoomFenetre * (LastY + ObsWidth * Ep_Air(i) - 9) + 2 + 0.1), CSng(ZoomFenetre * (200) + penVitrage.Width / 2))
                        e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * LastY) - 2, CSng(ZoomFenetre * 3200 - penVitrage.Width / 2), CSng(ZoomFenetre * (LastY + ObsWidth * Ep_Air(i) - 9) + 2 + 0.1), CSng(ZoomFenetre * (3200) - penVitrage.Width / 2))

                        e.Graphics.DrawString(Ep_Air(i).ToString, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ObsWidth * Ep_Air(i) / 2) - 10, ZoomFenetre * (3500))
                    Else
                        'LastY au milieu 
                        penVitrage.Width = 36
                        penVitrage.Color = Declarations.Border_color

                        ' For cavities over 50 mm, the bar length uses the real Ep_Air minus 60
                        ' rather than the capped width used to advance LastY.
                        e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * LastY) - 2, CSng(ZoomFenetre * 200 + penVitrage.Width / 2), CSng(ZoomFenetre * (LastY + ObsWidth * Ep_Air(i) - 60)), CSng(ZoomFenetre * (200) + penVitrage.Width / 2))
                        e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * LastY) - 2, CSng(ZoomFenetre * 3200 - penVitrage.Width / 2), CSng(ZoomFenetre * (LastY + ObsWidth * Ep_Air(i) - 60)), CSng(ZoomFenetre * (3200) - penVitrage.Width / 2))

                        e.Graphics.DrawString(Ep_Air(i).ToString, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ObsWidth * Ep_Air(i) / 2) - 10, ZoomFenetre * (3500))
                    End If

                Else
                    ' Plain fill: the fill name at y 1800 and the thickness at y 3500, followed by
                    ' the same spacer bars as the gas-mix case.
                    If Ep_Air(i) <= 50 Then
                        e.Graphics.DrawString(Declarations.TradText006, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ObsWidth * Ep_Air(i) / 2) - 10, ZoomFenetre * (1800))
                        e.Graphics.DrawString(Ep_Air(i).ToString, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ObsWidth * Ep_Air(i) / 2) - 10, ZoomFenetre * (3500))

                        'LastY au milieu 
                        penVitrage.Width = 36
                        penVitrage.Color = Declarations.Border_color

                        e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * LastY) - 2, CSng(ZoomFenetre * 200 + penVitrage.Width / 2), CSng(ZoomFenetre * (LastY + ObsWidth * Ep_Air(i) - 9) + 2 + 0.1), CSng(ZoomFenetre * (200) + penVitrage.Width / 2))
                        e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * LastY) - 2, CSng(ZoomFenetre * 3200 - penVitrage.Width / 2), CSng(ZoomFenetre * (LastY + ObsWidth * Ep_Air(i) - 9) + 2 + 0.1), CSng(ZoomFenetre * (3200) - penVitrage.Width / 2))
                    Else
                        ' Over 50 mm, both labels are centred on the capped 50 mm width, so they
                        ' line up with where the cavity was drawn.
                        e.Graphics.DrawString(Declarations.TradText006, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * 50) / 2)) - 10, ZoomFenetre * (1800))
                        e.Graphics.DrawString(Ep_Air(i).ToString, Vitrage_font, TextBrush, ZoomFenetre * (LastY + ((ObsWidth * 50) / 2)) - 10, ZoomFenetre * (3500))

                        'LastY au milieu 
                        penVitrage.Width = 36
                        penVitrage.Color = Declarations.Border_color

                        e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * LastY) - 2, CSng(ZoomFenetre * 200 + penVitrage.Width / 2), CSng(ZoomFenetre * (LastY + ObsWidth * Ep_Air(i) - 60)), CSng(ZoomFenetre * (200) + penVitrage.Width / 2))
                        e.Graphics.DrawLine(penVitrage, CSng(ZoomFenetre * LastY) - 2, CSng(ZoomFenetre * 3200 - penVitrage.Width / 2), CSng(ZoomFenetre * (LastY + ObsWidth * Ep_Air(i) - 60)), CSng(ZoomFenetre * (3200) - penVitrage.Width / 2))
                    End If
                End If
            End If
            ' Advances past the cavity by exactly the amount section A used, which keeps each
            ' following row's annotations over their own cavity.
            If Ep_Air(i) > 50 Then
                LastY = LastY + ObsWidth * 50
            Else
                LastY = LastY + ObsWidth * Ep_Air(i)
            End If
        Next i
        'STORE 
        If FrmPrincipale.chkStore00.CheckState = 1 Then Call DessinStore1(e)
        ' The obstacle helpers start again from the left edge of the layout and receive OffsetY as
        ' the right edge found in section B.
        LastY = OffsetL
        Dim penSupport As New Pen(Border_color, 20)
        ' Obstacle option 00 draws the film, an Ollege1 obstacle and a rectangle; option 01 swaps
        ' the Ollege1 obstacle for a radiator. With neither option checked, no obstacle is drawn.
        If (FrmPrincipale.OptObstacle00.Checked = True) Then
            Call DrawFilm(ZoomFenetre, LastY, e)
            Call DrawObstacle_Ollege1(penSupport, ZoomFenetre, OffsetY, LastY, e)
            Call DrawObstacle_Rectangle1(penSupport, ZoomFenetre, OffsetY, LastY, e)

        ElseIf (FrmPrincipale.OptObstacle01.Checked = True) Then

            Call DrawFilm(ZoomFenetre, LastY, e)
            Call DrawObstacle_Radiator(penSupport, ZoomFenetre, OffsetY, LastY, e)
            Call DrawObstacle_Rectangle1(penSupport, ZoomFenetre, OffsetY, LastY, e)


        End If
        ' Releases the text brush that every label above was drawn with.
        TextBrush.Dispose()


    End Sub



End Class
