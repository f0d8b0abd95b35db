' Draws a cross-section of the glazing on the composition form when it is painted: glass layers as
' vertical gradient bars from left to right, the gaps between them with their fill and ventilation
' marks, frame lines, and an optional blind. Paint_Vitrage derives one scale factor from the form
' size and zoom, then sets a translate-then-scale transform on the paint Graphics. It then makes
' several passes, and each one restarts a running horizontal position at 800 logical units. Each
' pass advances that position by 30 units per unit of thickness and treats every gap as at most
' 50. The thickness text boxes are child controls, not drawn shapes, so their locations are
' computed by hand with the same offset and zoom as the transform. The method reads shared state
' such as Verre_Renamed, Ep_Air, the gas arrays and the ventilation flags, reads selections and
' texts from FrmPrincipale, and writes the geometry of the last air gap into form fields.
Imports System.Drawing.Drawing2D
Partial Public Class frmCompositionVitrage
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Every drawing call goes through e.Graphics, so the picture exists only for this paint pass.
    ''' Coef_desire multiplies every logical coordinate, and Scale_Temp turns a thickness into
    ''' logical units, so a layer is Coef_desire × 30 × thickness pixels wide before zoom.
    ''' </summary>
    Sub Paint_Vitrage(ByVal e As System.Windows.Forms.PaintEventArgs)
        RempliGaz()

        Dim Coef_desire As Double, Height_Picture As Double, Width_Picture As Double
        Dim I As Int16, Fac As Double, Height_Temp As Double, Taille_Temp As Int32, Text As String
        Dim Scale_Temp As Object = 30

        Dim Height_Air_Base As Int32
        Dim Selection As Double

        Dim mypen As New System.Drawing.Pen(System.Drawing.Color.Yellow, 1)
        Dim TextBrush As New SolidBrush(Text_color)
        Dim EpAirOK As Int16
        Dim Coef_Vantane As Double

        Height_Picture = Me.Height
        Width_Picture = Me.Width
        Coef_Vantane = PicCompScale_zoom_in + 1.5

        ' Worked example: the form is 800 high and 1200 wide and PicCompScale_zoom_in is 0.
        ' Coef_Vantane is then 1.5, and Coef_desire is 1.5 × 800 / 2400 × 0.4 = 0.2, so logical y
        ' 3500 lands at 700 pixels before the transform. The size is taken from the form itself
        ' (Me.Height, Me.Width), not from PictComp.
        Coef_desire = Coef_Vantane * System.Math.Min(Height_Picture, Width_Picture) / 2400 * 0.4

        PictComp.BackColor = BackGround_color
        ' Clearing first wipes the previous frame. The colour assignments that follow keep the
        ' overlaid text boxes and combo boxes matching the drawn theme.
        e.Graphics.Clear(PictComp.BackColor)
        TBox_lblEpaisseurDeVerre03.ForeColor = Text_color
        TBox_lblEpaisseurDeVerre02.ForeColor = Text_color
        TBox_lblEpaisseurDeVerre01.ForeColor = Text_color
        TBox_lblEpaisseurDeVerre00.ForeColor = Text_color

        CBo_cboEpaisseurDeLame02.ForeColor = Text_color
        CBo_cboEpaisseurDeLame02.ForeColor = Text_color
        CBo_cboEpaisseurDeLame01.ForeColor = Text_color
        CBo_cboEpaisseurDeLame00.ForeColor = Text_color
        CBo_cboEpaisseurDeLame02.BackColor = BackGround_color
        CBo_cboEpaisseurDeLame01.BackColor = BackGround_color
        CBo_cboEpaisseurDeLame00.BackColor = BackGround_color

        TBox_lblEpaisseurDeVerre03.BackColor = BackGround_color
        TBox_lblEpaisseurDeVerre02.BackColor = BackGround_color
        TBox_lblEpaisseurDeVerre01.BackColor = BackGround_color
        TBox_lblEpaisseurDeVerre00.BackColor = BackGround_color

        PictComp.BackColor = BackGround_color

        ' Maps each known zoom-in step to a vertical offset: 1 gives 0, 0.8 gives 40, 0.7 gives
        ' 80, 0.6 gives 120, and 0.5 gives 160. Any other zoom value matches no branch and leaves
        ' Count_tranlation_axisY at whatever it held before.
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


        ' Both transforms use MatrixOrder.Append, so the translation is applied first and the
        ' scale second, and a point p ends up at (p + offset) × zoom. For example, x = 100 with
        ' Count_tranlation_axisX 20 and zoom 0.5 lands at 60. The text box locations below repeat
        ' this formula by hand, because the Graphics transform does not move controls.
        e.Graphics.TranslateTransform(Count_tranlation_axisX, Count_tranlation_axisY, Drawing2D.MatrixOrder.Append)


        ' With the No cursor the drawing is scaled by Count_zoomout_Virtage1. The text box
        ' locations below always use Count_zoomin_Virtage1.
        If PictComp.Cursor = Cursors.No Then
            e.Graphics.ScaleTransform(Count_zoomout_Virtage1, Count_zoomout_Virtage1, Drawing2D.MatrixOrder.Append)
        Else
            e.Graphics.ScaleTransform(Count_zoomin_Virtage1, Count_zoomin_Virtage1, Drawing2D.MatrixOrder.Append)
        End If

        ' The sun is drawn before the downward shift on the next line, so only the glazing, gaps,
        ' frame lines and blind are moved down by 80.
        Animate_Sun(Coef_desire, e, Solar_color, Color.White)
        ' This call uses the default Prepend order, so the 80-unit shift is applied before the
        ' existing translate and scale and is itself multiplied by the zoom. At zoom 0.5 it moves
        ' the content down 40 pixels.
        e.Graphics.TranslateTransform(0, 80)

        mypen.DashStyle = Drawing2D.DashStyle.Solid ' Une ligne pleine.
        mypen.Color = Vitrage_color

        ' Height_Temp is the running horizontal position in logical units. The passes below line
        ' up only because each one resets it to 800 and advances it by the same Scale_Temp ×
        ' thickness amounts.
        Height_Temp = 800 '# position de la face du premier verre par rapport au bord gauche
        Taille_Temp = Convert.ToInt32(Coef_desire * 450) * 1.2
        Height_Air_Base = Convert.ToInt32(Coef_desire * 450) * 1.2
        ' All seven overlay controls are hidden at the start of each paint. The passes below only
        ' move and resize them.
        TBox_lblEpaisseurDeVerre00.Visible = False
        TBox_lblEpaisseurDeVerre01.Visible = False
        TBox_lblEpaisseurDeVerre02.Visible = False
        TBox_lblEpaisseurDeVerre03.Visible = False
        CBo_cboEpaisseurDeLame02.Visible = False
        CBo_cboEpaisseurDeLame01.Visible = False
        CBo_cboEpaisseurDeLame00.Visible = False

        ' First pass: every non-zero value in columns 2 to 6 of each of the four glass rows
        ' becomes a filled bar with its thickness written underneath. Zero entries draw nothing
        ' and do not move the position.
        For I = 1 To 4  ' boucle pour chaque verre du vitrage
            For J = 2 To 6 '  boucle sur chaque paramètre du verre
                If Verre_Renamed(I, J) <> 0 Then
                    ' When both columns 2 and 3 of this glass are non-zero, each bar is narrowed
                    ' by 1.5 pixels and shifted 0.2 to the right, which leaves a visible seam
                    ' between adjacent layers. Otherwise the bars are full width and touch.
                    ' Example with Coef_desire 0.2 and value 4: the full width is 0.2 × 30 × 4 =
                    ' 24 px, and the seamed width is 24 × 2 / 2 − 1.5 = 22.5 px.
                    If (Verre_Renamed(I, 2) <> 0) And (Verre_Renamed(I, 3) <> 0) Then
                        ' The pen's Width only carries the bar width into FillRectangle here; the
                        ' pen itself draws nothing in this loop.
                        mypen.Width = (Coef_desire * Scale_Temp) * Verre_Renamed(I, J) * 2
                        mypen.Width = mypen.Width / 2 - 1.5

                        Dim point1 As New System.Drawing.Point(CSng(Coef_desire * Height_Temp + 0.2), CSng(Coef_desire * 500))
                        Dim point2 As New System.Drawing.Point(CSng(Coef_desire * Height_Temp + 0.2), CSng(Coef_desire * 3500))
                        ' The gradient runs vertically over the bar's height, from 500 to 3500
                        ' logical units. SetBlendTriangularShape(0.5) puts pure white at
                        ' mid-height and the glazing colour at the top and bottom edges.
                        Dim myLinearGradientBrush As New LinearGradientBrush(point1, point2, mypen.Color, Color.White)
                        myLinearGradientBrush.SetBlendTriangularShape(0.5)
                        e.Graphics.FillRectangle(myLinearGradientBrush, CSng(Coef_desire * Height_Temp + 0.2), CSng(Coef_desire * 500), mypen.Width, CSng(Coef_desire * 3500) - CSng(Coef_desire * 500))


                        ' The thickness is written at logical y 3600, just below the bar's bottom
                        ' at 3500. It is centred on the bar: the bar start plus half its logical
                        ' width, minus 5 pixels.
                        e.Graphics.DrawString(Verre_Renamed(I, J), Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * Verre_Renamed(I, J)) / 2)) - 5, (Coef_desire * 3600))
                        ' The position advances by the full thickness even in the seamed case, so
                        ' the 1.5-pixel seam is taken out of the bar, not out of the spacing.
                        Height_Temp = Height_Temp + Scale_Temp * Verre_Renamed(I, J)

                    Else

                        mypen.Width = (Coef_desire * Scale_Temp) * Verre_Renamed(I, J)

                        Dim point3 As New System.Drawing.Point(CSng(Coef_desire * Height_Temp), CSng(Coef_desire * 500))
                        Dim point4 As New System.Drawing.Point(CSng(Coef_desire * Height_Temp), CSng(Coef_desire * 3500))

                        Dim myLinearGradientBrush2 As New LinearGradientBrush(point3, point4, mypen.Color, Color.White)
                        myLinearGradientBrush2.SetBlendTriangularShape(0.5)
                        e.Graphics.FillRectangle(myLinearGradientBrush2, CSng(Coef_desire * Height_Temp), CSng(Coef_desire * 500), mypen.Width, CSng(Coef_desire * 3500) - CSng(Coef_desire * 500))

                        e.Graphics.DrawString(Verre_Renamed(I, J), Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * Verre_Renamed(I, J)) / 2)) - 5, (Coef_desire * 3600))
                        Height_Temp = Height_Temp + Scale_Temp * Verre_Renamed(I, J)
                    End If

                End If
            Next J

            ' After glass rows 1 to 3, the gap Ep_Air(I) is added, but any gap wider than 50 is
            ' drawn as 50. A gap of 60 therefore advances 30 × 50 = 1500 units, the same as a gap
            ' of 50.
            If I < 4 Then
                If Ep_Air(I) > 50 Then
                    Height_Temp = Height_Temp + Scale_Temp * 50
                Else
                    Height_Temp = Height_Temp + Scale_Temp * Ep_Air(I)
                End If
            End If
        Next I


        I = 4
        If Verre_Renamed(I, 1) <> 0 Then


            If Emn(I, 1) < 30 Then
            End If

            Height_Temp = Height_Temp + Scale_Temp * Verre_Renamed(I, 1)    ' face intérieure

            If Emn(I, 2) < 30 Then
            End If
        End If

        ' Second pass, over glass rows 1 to 3 only. It restarts at 800 and repeats the first
        ' pass's advances, so each glass's first layer and each gap sit at the same x as the bars
        ' drawn earlier.
        Height_Temp = 800
        For I = 1 To 3  ' boucle pour chaque verre du vitrage
            Dim Compteur As Int32 = 0
            For J = 2 To 6 '  boucle sur chaque paramètre du verre
                If Verre_Renamed(I, J) <> 0 Then
                    ' Fac is 1.15 − zoom, or 1.15 + zoom when that would be negative (zoom above
                    ' 1.15), and each text box width gets 1/Fac extra pixels. Example: zoom 1
                    ' gives Fac 0.15 and about 6.7 extra pixels; zoom 0.5 gives 0.65 and about
                    ' 1.5.
                    Fac = 1.1 - Count_zoomin_Virtage1 + 0.05
                    If Fac < 0 Then Fac = 1.1 + Count_zoomin_Virtage1 + 0.05

                    ' Only column 2 positions a box (J < 3 in a loop that starts at 2), so each
                    ' box marks the first layer of its glass. Glass rows 1, 2 and 3 map to boxes
                    ' 03, 02 and 01, in that reversed order.
                    If I = 1 And J < 3 Then
                        ' The location reproduces the Graphics transform by hand as (Coef_desire ×
                        ' x + offset) × zoom. The y is 3500 + 4 + 100, which is 24 units below the
                        ' drawn bar bottom once the drawing's own 80 shift is counted. The box
                        ' width is not multiplied by the zoom.
                        TBox_lblEpaisseurDeVerre03.Location = New Point((Coef_desire * Height_Temp + Count_tranlation_axisX) * Count_zoomin_Virtage1, (Coef_desire * 3500 + 4 + 100 + Count_tranlation_axisY) * Count_zoomin_Virtage1)
                        TBox_lblEpaisseurDeVerre03.Size = New Size(Coef_desire * Scale_Temp * Verre_Renamed(I, J) + (1 / Fac), 10) ' this is a hack to avoid torsion bug on windows API, this change can be removed if .net framework problem with window painting fix
                    ElseIf I = 2 And J < 3 Then
                        TBox_lblEpaisseurDeVerre02.Location = New Point((Coef_desire * Height_Temp + Count_tranlation_axisX) * Count_zoomin_Virtage1, (Coef_desire * 3500 + 4 + 100 + Count_tranlation_axisY) * Count_zoomin_Virtage1)
                        TBox_lblEpaisseurDeVerre02.Size = New Size(Coef_desire * Scale_Temp * Verre_Renamed(I, J) + (1 / Fac), 10) ' this is a hack to avoid torsion bug on windows API, this change can be removed if .net framework problem with window painting fix
                    ElseIf I = 3 And J < 3 Then
                        TBox_lblEpaisseurDeVerre01.Location = New Point((Coef_desire * Height_Temp + Count_tranlation_axisX) * Count_zoomin_Virtage1, (Coef_desire * 3500 + 4 + 100 + Count_tranlation_axisY) * Count_zoomin_Virtage1)
                        TBox_lblEpaisseurDeVerre01.Size = New Size(Coef_desire * Scale_Temp * Verre_Renamed(I, J) + (1 / Fac), 10)  ' this is a hack to avoid torsion bug on windows API, this change can be removed if .net framework problem with window painting fix
                    End If
                End If
                ' Columns holding zero are added too, but they add nothing, which keeps the
                ' position identical to the first pass.
                Height_Temp = Height_Temp + Scale_Temp * Verre_Renamed(I, J)
            Next J

            ' Only non-zero gaps get a label, a fill drawing and seal lines; a zero gap also adds
            ' nothing to the position.
            If Ep_Air(I) <> 0 Then

                ' Gaps over 50 are drawn 50 wide, so their label is wrapped in "..." and centred
                ' on the 50-unit width with a 10-pixel shift. Shorter gaps are centred on their
                ' real width with a 5-pixel shift. Gaps 1, 2 and 3 take their text from
                ' FrmPrincipale combo boxes 02, 01 and 00.
                If Ep_Air(I) > 50 Then
                    If I = 1 Then
                        e.Graphics.DrawString("..." & FrmPrincipale.cboEpaisseurDeLame02.Text & "...", Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * 50) / 2)) - 10, (Coef_desire * 3600))
                    ElseIf I = 2 Then
                        e.Graphics.DrawString("..." & FrmPrincipale.cboEpaisseurDeLame01.Text & "...", Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * 50) / 2)) - 10, (Coef_desire * 3600))
                    ElseIf I = 3 Then
                        e.Graphics.DrawString("..." & FrmPrincipale.cboEpaisseurDeLame00.Text & "...", Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * 50) / 2)) - 10, (Coef_desire * 3600))
                    End If
                Else
                    If I = 1 Then
                        e.Graphics.DrawString(FrmPrincipale.cboEpaisseurDeLame02.Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * Ep_Air(I)) / 2)) - 5, (Coef_desire * 3600))
                    ElseIf I = 2 Then
                        e.Graphics.DrawString(FrmPrincipale.cboEpaisseurDeLame01.Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * Ep_Air(I)) / 2)) - 5, (Coef_desire * 3600))
                    ElseIf I = 3 Then
                        e.Graphics.DrawString(FrmPrincipale.cboEpaisseurDeLame00.Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * Ep_Air(I)) / 2)) - 5, (Coef_desire * 3600))
                    End If
                End If

                ' dessin de l'argon
                If I = 1 Then
                    ' Gaps 1, 2 and 3 read their gas choice from cboGaz02, 01 and 00. Index 2
                    ' selects the air-gap drawing and index 1 the gas-percentage drawing. Any
                    ' other index, including −1 when nothing is selected, falls to the last
                    ' branch, which writes TradText006.
                    Selection = CInt(FrmPrincipale.cboGaz02.SelectedIndex)
                ElseIf I = 2 Then
                    Selection = CInt(FrmPrincipale.cboGaz01.SelectedIndex)
                ElseIf I = 3 Then
                    Selection = CInt(FrmPrincipale.cboGaz00.SelectedIndex)
                End If

                If Selection = 2 Then ' lame d'air

                    ' EpAirOK is the gap width actually drawn, capped at 50 like the position
                    ' advance, so every symbol below is centred on the visible gap.
                    If Ep_Air(I) > 50 Then
                        EpAirOK = 50
                    Else
                        EpAirOK = Ep_Air(I)
                    End If

                    ' ferme haut
                    Dim Triangle_Spacer() As Point = {New Point(CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2)), CSng(Coef_desire * 1200)), New Point(CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 100)), CSng(Coef_desire * 1500)), New Point(CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 100)), CSng(Coef_desire * 1500))}
                    mypen.Width = 1
                    mypen.Color = Vitrage_color
                    ' The triangle has its apex at logical y 1200 on the gap's centre line and a
                    ' 200-wide base at y 1500. Its three edges are stroked, and the same points
                    ' are passed to Draw_Air, only when boolOptLameDaire02 is False.
                    If boolOptLameDaire02 = False Then
                        e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2)), CSng(Coef_desire * 1200), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 100)), CSng(Coef_desire * 1500))
                        e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2)), CSng(Coef_desire * 1200), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 100)), CSng(Coef_desire * 1500))
                        e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 100)), CSng(Coef_desire * 1500), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 100)), CSng(Coef_desire * 1500))

                        Draw_Air(e, Triangle_Spacer)
                    End If


                    ' These fields record the geometry of the air gap just drawn. They are
                    ' overwritten for each air-type gap, so after the loop they hold the last one,
                    ' for example gap 3 when both gaps 1 and 3 are air.
                    Fac_timer = Coef_desire
                    LastX_timer = Height_Temp
                    Scale_timer = Scale_Temp
                    Taille_timer = EpAirOK
                    Height_Air = 200

                    ' Forced ventilation writes the flow at y 2200 and the temperature at y 1800.
                    ' Their x is the gap centre, minus half the text length in logical units (only
                    ' a few units), minus 150 scaled units, so the text starts left of the centre
                    ' line.
                    If LV_Forcee = True Then ' dessin de la lame ventilée forcée
                        mypen.Color = Text_color
                        Text = LV_ForDebit & " m³/h"
                        e.Graphics.DrawString(Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(Text) / 2)) - (Coef_desire * 150), (Coef_desire * 2200))     ' debit de la lame ventilée
                        Text = LV_ForTemp & " °C"
                        e.Graphics.DrawString(Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(Text) / 2)) - (Coef_desire * 150), (Coef_desire * 1800))     ' temperature de la lame ventilée

                        ' When LV_ForRej is 0, the arrow sits right of the gap. Its vertical edge
                        ' is 250 units right of centre, from y 150 to 350, and two edges close it
                        ' at a tip 400 units right at y 250, so it points right. Any other value
                        ' mirrors it on the left, pointing left.
                        If LV_ForRej = 0 Then
                            ' dessin de la lame ventilée forcée avec rejet vers ext
                            mypen.Width = 3
                            mypen.Color = Vitrage_color
                            e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 250)), CSng(Coef_desire * 350), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 250)), CSng(Coef_desire * 150))
                            e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 250)), CSng(Coef_desire * 350), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 400)), CSng(Coef_desire * 250))
                            e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 250)), CSng(Coef_desire * 150), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 400)), CSng(Coef_desire * 250))
                        Else
                            ' dessin de la lame ventilée forcée avec rejet vers int
                            mypen.Width = 3
                            mypen.Color = Vitrage_color
                            e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 250)), CSng(Coef_desire * 350), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 250)), CSng(Coef_desire * 150))
                            e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 250)), CSng(Coef_desire * 350), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 400)), CSng(Coef_desire * 250))
                            e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 250)), CSng(Coef_desire * 150), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 400)), CSng(Coef_desire * 250))
                        End If
                    Else ' dessin de la lame simple
                        ' A simple gap gets four short strokes, 100 units wide and 150 apart (y
                        ' 1550 to 2000), on the centre line, only when boolOptLameDaire02 is
                        ' False. Its opening sizes are then written as text.
                        mypen.Width = 4
                        If boolOptLameDaire02 = False Then
                            e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 50)), CSng(Coef_desire * 1550), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 50)), CSng(Coef_desire * 1550))
                            e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 50)), CSng(Coef_desire * 1700), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 50)), CSng(Coef_desire * 1700))
                            e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 50)), CSng(Coef_desire * 1850), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 50)), CSng(Coef_desire * 1850))
                            e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 50)), CSng(Coef_desire * 2000), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 50)), CSng(Coef_desire * 2000))
                        End If

                        mypen.Color = Text_color
                        ' When LV_Respirant is True, only the bottom opening (LV_Bas) is written,
                        ' at y 3900 below the bars. Otherwise the lateral, top and bottom openings
                        ' are written at y 2200, 200 and 3900.
                        If LV_Respirant = True Then
                            Text = LV_Bas & " mm"
                            e.Graphics.DrawString(Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(Text) / 2)) - (Coef_desire * 150), (Coef_desire * 3900))   ' orifice bas de la lame simple respir , on len le nombre de caractère de la string
                        Else
                            Text = LV_Lat & " mm"
                            e.Graphics.DrawString(Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(Text) / 2)) - (Coef_desire * 150), (Coef_desire * 2200))       ' orifice lateral de la lame simple non respirante, on len le nombre de caractère de la string
                            Text = LV_Haut & " mm"
                            e.Graphics.DrawString(Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(Text) / 2)) - (Coef_desire * 150), (Coef_desire * 200))        ' orifice haut de la lame simple non respirante, on len le nombre de caractère de la string
                            Text = LV_Bas & " mm"
                            e.Graphics.DrawString(Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(Text) / 2)) - (Coef_desire * 150), (Coef_desire * 3900))        ' orifice bas de la lame simple non respirante, on len le nombre de caractère de la string
                        End If

                        PictComp.ForeColor = System.Drawing.ColorTranslator.FromOle(16711680)
                        mypen.Color = Vitrage_color

                        ' Arrows are drawn only when LV_Respirant is False. The top arrows (y 150
                        ' to 350) point away from the gap: right of centre when LV_NatRej is 0,
                        ' otherwise left. The bottom arrows (y 3850 to 4150) point back toward it:
                        ' the edge stands 400 units out and the tip 200 out, on the right when
                        ' LV_NatVent is 0, otherwise on the left.
                        If LV_Respirant = False Then ' # Lame respirante donc avec rejet et ventilation
                            ' dessin de la lame non ventilée avec rejet vers ext
                            If LV_NatRej = 0 Then
                                mypen.Width = 3
                                mypen.Color = Vitrage_color
                                e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 200)), CSng(Coef_desire * 350), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 200)), CSng(Coef_desire * 150))
                                e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 200)), CSng(Coef_desire * 350), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 350)), CSng(Coef_desire * 250))
                                e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 200)), CSng(Coef_desire * 150), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 350)), CSng(Coef_desire * 250))
                            Else
                                ' dessin de la lame ventilée non forcée avec rejet vers int
                                mypen.Width = 3
                                mypen.Color = Vitrage_color
                                e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 200)), CSng(Coef_desire * 350), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 200)), CSng(Coef_desire * 150))
                                e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 200)), CSng(Coef_desire * 350), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 350)), CSng(Coef_desire * 250))
                                e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 200)), CSng(Coef_desire * 150), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 350)), CSng(Coef_desire * 250))
                            End If

                            If LV_NatVent = 0 Then
                                ' dessin de la lame non ventilée avec ventilée vers ext
                                mypen.Width = 3
                                mypen.Color = Vitrage_color
                                e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 400)), CSng(Coef_desire * 4150), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 400)), CSng(Coef_desire * 3850))
                                e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 400)), CSng(Coef_desire * 4150), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 200)), CSng(Coef_desire * 4000))
                                e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 400)), CSng(Coef_desire * 3850), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 + 200)), CSng(Coef_desire * 4000))
                            Else
                                ' dessin de la lame ventilée non forcée avec ventilation vers int
                                mypen.Width = 3
                                mypen.Color = Vitrage_color
                                e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 400)), CSng(Coef_desire * 4150), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 200)), CSng(Coef_desire * 4000))
                                e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 400)), CSng(Coef_desire * 4150), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 400)), CSng(Coef_desire * 3850))
                                e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 400)), CSng(Coef_desire * 3850), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - 200)), CSng(Coef_desire * 4000))
                            End If
                        End If
                    End If
                ElseIf Selection = 1 Then


                    If Ep_Air(I) > 50 Then
                        EpAirOK = 50
                    Else
                        EpAirOK = Ep_Air(I)
                    End If

                    ' Pourcentage is declared inside the loop without an initial value, and Visual
                    ' Basic does not reset such a local on each pass. The Try around the gas reads
                    ' catches any exception and lets drawing continue.
                    Dim Pourcentage As Int16
                    Try
                        If G_Argon(I - 1) <> 0 Then
                            Text = G_Argon(I - 1) & "%"
                            e.Graphics.DrawString(TradText003, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(TradText003) / 2)) - 20, (Coef_desire * 850))    ' texte argon
                            e.Graphics.DrawString(Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(Text) / 2)) - 10, (Coef_desire * 1100))   ' pourcentage
                        End If
                        If G_Krypton(I - 1) <> 0 Then
                            Text = G_Krypton(I - 1) & "%"
                            e.Graphics.DrawString(TradText004, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(TradText004) / 2)) - 25, (Coef_desire * 1450))    ' texte krypton
                            e.Graphics.DrawString(Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(Text) / 2)) - 10, (Coef_desire * 1700))   ' pourcentage
                        End If
                        If G_Xenon(I - 1) <> 0 Then
                            Text = G_Xenon(I - 1) & "%"
                            e.Graphics.DrawString(TradText005, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(TradText005) / 2)) - 20, (Coef_desire * 2050))    ' texte xenon
                            e.Graphics.DrawString(Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(Text) / 2)) - 10, (Coef_desire * 2300))   ' pourcentage
                        End If
                        ' What is left after the three named gases is shown as a separate entry.
                        ' Example: argon 90 with no krypton or xenon leaves 10, which is drawn
                        ' with the frmRemplissageLameDAir label at y 2650 and 2900. A total of
                        ' exactly 100 leaves 0, and nothing is drawn.
                        Pourcentage = 100 - G_Argon(I - 1) - G_Krypton(I - 1) - G_Xenon(I - 1)
                    Catch ex As Exception
                    End Try

                    If Pourcentage <> 0 Then
                        Text = Pourcentage & "%"
                        e.Graphics.DrawString(frmRemplissageLameDAir.lblRemplissageLameDAir04.Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(frmRemplissageLameDAir.lblRemplissageLameDAir04.Text) / 2)) - 10, (Coef_desire * 2650))      ' texte normal
                        e.Graphics.DrawString(Text, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) / 2 - Len(Text) / 2)) - 10, (Coef_desire * 2900))      ' pourcentage
                    End If


                    ' The seal bars are a 36-wide stroke whose centre line is 18 below the top
                    ' (500) and 18 above the bottom (3500), so the stroke lies inside the bars'
                    ' height. Each runs from the gap start to 9 units short of its end, plus small
                    ' pixel nudges. The width 36 is not multiplied by Coef_desire, so only the
                    ' zoom transform changes it.
                    mypen.Width = 36
                    mypen.Color = Border_color
                    e.Graphics.DrawLine(mypen, CSng(Coef_desire * Height_Temp - 0.1), CSng(Coef_desire * 500 + mypen.Width / 2), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) - 9) + 1.1), CSng(Coef_desire * 500 + mypen.Width / 2))  ' ligne du haut
                    e.Graphics.DrawLine(mypen, CSng(Coef_desire * Height_Temp - 0.1), CSng(Coef_desire * 3500 - mypen.Width / 2), CSng(Coef_desire * (Height_Temp + (Scale_Temp * EpAirOK) - 9) + 1.1), CSng(Coef_desire * 3500 - mypen.Width / 2))  ' ligne du bas
                    mypen.Width = 1
                    PictComp.ForeColor = System.Drawing.ColorTranslator.FromOle(16711680)
                Else
                    ' Any other selection gets the TradText006 text and the same seal bars, using
                    ' the real gap width up to 50 and the 50 cap above it.
                    If Ep_Air(I) <= 50 Then
                        e.Graphics.DrawString(TradText006, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * Ep_Air(I)) / 2)) - 10, (Coef_desire * 1800))      ' texte jointif
                        mypen.Width = 36
                        mypen.Color = Border_color
                        e.Graphics.DrawLine(mypen, CSng(Coef_desire * Height_Temp - 0.1), CSng(Coef_desire * 500 + mypen.Width / 2), CSng(Coef_desire * (Height_Temp + (Scale_Temp * Ep_Air(I)) - 9) + 1 + 0.1), CSng(Coef_desire * 500 + mypen.Width / 2))  ' ligne du haut
                        e.Graphics.DrawLine(mypen, CSng(Coef_desire * Height_Temp - 0.1), CSng(Coef_desire * 3500 - mypen.Width / 2), CSng(Coef_desire * (Height_Temp + (Scale_Temp * Ep_Air(I)) - 9) + 1 + 0.1), CSng(Coef_desire * 3500 - mypen.Width / 2))  ' ligne du bas
                    Else
                        e.Graphics.DrawString(TradText006, Vitrage_font, TextBrush, (Coef_desire * (Height_Temp + (Scale_Temp * 50) / 2)) - 10, (Coef_desire * 1800))      ' texte jointif
                        mypen.Width = 36
                        mypen.Color = Border_color
                        e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp)), CSng(Coef_desire * 500 + mypen.Width / 2), CSng(Coef_desire * (Height_Temp + (Scale_Temp * 50) - 10)), CSng(Coef_desire * 500 + mypen.Width / 2))  ' ligne du haut
                        e.Graphics.DrawLine(mypen, CSng(Coef_desire * (Height_Temp)), CSng(Coef_desire * 3500 - mypen.Width / 2), CSng(Coef_desire * (Height_Temp + (Scale_Temp * 50) - 10)), CSng(Coef_desire * 3500 - mypen.Width / 2))  ' ligne du bas
                    End If
                End If
            End If

            ' This is the same capped advance as in the first pass. Keeping the two identical is
            ' what aligns the labels and seal bars with the bars drawn earlier.
            If Ep_Air(I) > 50 Then
                Height_Temp = Height_Temp + Scale_Temp * 50
            Else
                Height_Temp = Height_Temp + Scale_Temp * Ep_Air(I)
            End If
        Next I


        '-----------------------------  Concerne le premier verre ----------------------------------
        '
        For J = 2 To 6    '  impose de commencer à 2 car le paramètre 1 est le type de verre
            ' The For loop above exits with I = 4, so this block works on glass row 4, which the
            ' second pass skipped. Each non-zero column re-places box 00, so the box ends at the
            ' last non-zero layer of that glass, and its width gets no 1/Fac extra.
            If Verre_Renamed(I, J) <> 0 Then
                TBox_lblEpaisseurDeVerre00.Location = New Point((Coef_desire * Height_Temp + Count_tranlation_axisX) * Count_zoomin_Virtage1, (Coef_desire * 3500 + 4 + 100 + Count_tranlation_axisY) * Count_zoomin_Virtage1)
                TBox_lblEpaisseurDeVerre00.Size = New Size(Coef_desire * Scale_Temp * Verre_Renamed(I, J), 10)
            End If

            Height_Temp = Height_Temp + Scale_Temp * Verre_Renamed(I, J)
        Next J

        Height_Temp = 800 ' Initialise la position au début du film, s'il on utilise le film

        ' The 2-wide FilmColor pen is used for the frame lines in the next loop.
        mypen.Width = 2   ' largeur du film
        mypen.Color = FilmColor ' couleur du film

        ' Trouve_Emn is called before the loop that reads Emn(I, 1) and Emn(I, 2).
        Call Trouve_Emn()

        ' dessin de l'écartement des chassis des menuiseries s'il sont inférieur à 30 mm sur la première et dernière lame
        For I = 1 To 4   ' Boucle sur les verres
            ' Third pass: for each glass with a non-zero column 1, a line is drawn 1 pixel left of
            ' its outer face when Emn(I, 1) < 30. Another is drawn at the face Verre_Renamed(I, 1)
            ' units further on when Emn(I, 2) < 30.
            If Verre_Renamed(I, 1) <> 0 Then
                If Emn(I, 1) < 30 Then
                    ' dessine premier chassis
                    e.Graphics.DrawLine(mypen, CSng(Coef_desire * Height_Temp - 1), CSng(Coef_desire * 500), CSng(Coef_desire * Height_Temp - 1), CSng(Coef_desire * 3500))
                End If
                ' This pass advances over each glass by column 1 only, not by columns 2 to 6 as
                ' the earlier passes do. A glass whose column 1 is 0 adds no width.
                Height_Temp = Height_Temp + Scale_Temp * Verre_Renamed(I, 1)    ' face intérieure

                If Emn(I, 2) < 30 Then
                    e.Graphics.DrawLine(mypen, CSng(Coef_desire * Height_Temp - 1), CSng(Coef_desire * 500), CSng(Coef_desire * Height_Temp - 1), CSng(Coef_desire * 3500))

                End If

            End If
            ' Rows 1 to 3 are followed by their gap, capped at 50 as before; row 4 has no gap
            ' after it.
            If I < 4 Then
                If Ep_Air(I) > 50 Then
                    Height_Temp = Height_Temp + Scale_Temp * 50
                Else
                    Height_Temp = Height_Temp + Scale_Temp * Ep_Air(I)
                End If

            End If
        Next I


        ' dessin du store si il existe
        If FrmPrincipale.chkStore00.CheckState = CheckState.Checked Then
            ' DessinStore receives the same event, so it draws under the transform set at the top
            ' of this method, including the 80-unit shift.
            Call DessinStore(e)
        End If
        TextBrush.Dispose()

    End Sub

End Class
