' Draws the glazing layout preview for the form's picture box. The method reads width, height,
' slope and several combo box choices from FrmPrincipale and fills the class fields Larg, Haut,
' Pente, VEC and Pareclose. It then draws a gradient rectangle for the glass, with its two
' dimension labels. Below it comes a small slope gauge, and last a border line on each side whose
' weight shows whether that edge is held.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Partial Public Class frmCompositionVitrage
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Dessin"
    ''' <summary>
    ''' Expects a paint event from PictComp. The view transform below is rebuilt on every call from
    ''' the translation and zoom fields, so panning or zooming only needs a repaint.
    ''' </summary>
    Public Sub Paint_disposition(ByVal e As System.Windows.Forms.PaintEventArgs)

        '###########################################################################
        ' Un peu de ménage
        TBox_lblEpaisseurDeVerre03.Visible = False
        TBox_lblEpaisseurDeVerre02.Visible = False
        TBox_lblEpaisseurDeVerre01.Visible = False
        TBox_lblEpaisseurDeVerre00.Visible = False
        CBo_cboEpaisseurDeLame02.Visible = False
        CBo_cboEpaisseurDeLame01.Visible = False
        CBo_cboEpaisseurDeLame00.Visible = False
        TBox_txtDisposition00.Visible = False
        TBox_txtDisposition01.Visible = False
        TBox_txtDisposition11.Visible = False
        Me.PictComp.BackColor = BackGround_color


        ' effacment
        e.Graphics.Clear(Me.PictComp.BackColor)
        ' With Append the scale is applied after the translation, so the pan offset is multiplied
        ' by the zoom as well.
        e.Graphics.TranslateTransform(Count_tranlation_axisX, Count_tranlation_axisY, _
                Drawing2D.MatrixOrder.Append)
        e.Graphics.ScaleTransform(Count_zoomin_Virtage2, Count_zoomin_Virtage2, _
                Drawing2D.MatrixOrder.Append)


        '###########################################################################


        ' Initialisation
        Dim Pen_Line As New Pen(Color.Blue, 1)

        Dim scale As Double
        Dim PictWidthF As Double
        Dim PictHeightF As Double
        Dim Supp_x As Double

        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias


        'vitage
        Larg = Val(getNum(FrmPrincipale.txtDisposition00.Text))
        Haut = Val(getNum(FrmPrincipale.txtDisposition01.Text))

        ' A unit combo showing "°" means the slope is already in degrees; otherwise it is a
        ' percentage and is turned into degrees with atan(p/100).
        If FrmPrincipale.cboDisposition00.Text = "°" Then
            Pente = Val(getNum(FrmPrincipale.txtDisposition11.Text))
        Else

            Pente = Math.Atan(Val(getNum(FrmPrincipale.txtDisposition11.Text)) / 100) * 180 / Pi
        End If
        ' Define variable values (constants and others)
        If FrmPrincipale.cboDisposition01.Text = TradText041 Then
            VEC = True
        Else
            VEC = False
        End If
        For i = 1 To 4
            ' by default
            Pareclose(i) = 0
        Next i
        ' Maps the two support choices to a held flag per side (1 left, 2 bottom, 3 right, 4 top).
        ' For example, index 0 and 0 holds the bottom and top, while index 1 with option 3 holds
        ' every side but the left.
        For i = 1 To 4
            If FrmPrincipale.cboDisposition09.SelectedIndex = 0 And _
                FrmPrincipale.cboDisposition12.SelectedIndex = 0 Then
                Pareclose(1) = 0
                Pareclose(2) = 1
                Pareclose(3) = 0
                Pareclose(4) = 1
            ElseIf FrmPrincipale.cboDisposition09.SelectedIndex = 0 And _
                FrmPrincipale.cboDisposition12.SelectedIndex = 1 Then
                Pareclose(1) = 1
                Pareclose(2) = 0
                Pareclose(3) = 1
                Pareclose(4) = 0
            ElseIf FrmPrincipale.cboDisposition09.SelectedIndex = 1 And _
                FrmPrincipale.cboDisposition10.SelectedIndex = 0 Then
                Pareclose(1) = 1
                Pareclose(2) = 1
                Pareclose(3) = 1
                Pareclose(4) = 0
            ElseIf FrmPrincipale.cboDisposition09.SelectedIndex = 1 And _
                FrmPrincipale.cboDisposition10.SelectedIndex = 1 Then
                Pareclose(1) = 1
                Pareclose(2) = 1
                Pareclose(3) = 0
                Pareclose(4) = 1
            ElseIf FrmPrincipale.cboDisposition09.SelectedIndex = 1 And _
                FrmPrincipale.cboDisposition10.SelectedIndex = 2 Then
                Pareclose(1) = 1
                Pareclose(2) = 0
                Pareclose(3) = 1
                Pareclose(4) = 1
            ElseIf FrmPrincipale.cboDisposition09.SelectedIndex = 1 And _
                FrmPrincipale.cboDisposition10.SelectedIndex = 3 Then
                Pareclose(1) = 0
                Pareclose(2) = 1
                Pareclose(3) = 1
                Pareclose(4) = 1
            Else
                Pareclose(1) = 1
                Pareclose(2) = 1
                Pareclose(3) = 1
                Pareclose(4) = 1
            End If
        Next i
        Pi = 3.14159265358979

        PictWidthF = Me.Height
        PictHeightF = Me.Width

        ' Adding 0.5 keeps the factor positive when the zoom field is 0. For example, zoom 0.5 on
        ' a 600×800 form gives Supp_x 1 and scale 1×600/2400×0.4 = 0.1. The margins then become
        ' MargeX 1850 and MargeY 3400.
        Supp_x = PicCompScale_zoom_in + 0.5

        scale = Supp_x * (Math.Min(PictWidthF, PictHeightF)) / 2400 * 0.4
        MargeX = 1600 / Supp_x + 250
        MargeY = 2400 / Supp_x + 1000


        ' In the VEC case every side is shown as unheld, which overrides the combo mapping above.
        If VEC = True Then ' en vec
            For i = 1 To 4
                Pareclose(i) = 0
            Next i
        End If

        x(1) = 0
        Y(1) = 0
        x(2) = x(1) - Haut * Math.Cos(Pi / 180)
        Y(2) = Haut * Math.Sin(Pi / 180)

        x(3) = x(2) + Larg * Math.Cos(30 * Pi / 180)
        Y(3) = Y(2) + Larg * Math.Sin(30 * Pi / 180)

        x(4) = Larg * Math.Cos(30 * Pi / 180)
        Y(4) = Larg * Math.Sin(30 * Pi / 180)

        If VEC = True Then
            Me.ForeColor = System.Drawing.ColorTranslator.FromOle(4210752)
            For i = 1 To 3
            Next i
        End If
        '_________________________________________
        ' Trace contour du verre
        ' generally
        '_________________________________________
        ' Contour of vitrage

        Dim VitX1 As Double = CSng(scale * (x(1) - Xmin + MargeX + 30))
        ' The glass is drawn unrotated, Larg by Haut, from the scaled origin. With scale 0.1, Xmin
        ' 0 and Larg 1000, VitX1 is 188 and VitX2 is 288.
        Dim VitX2 As Double = CSng(scale * (x(1) - Xmin + MargeX + 30)) + Larg * scale

        Dim VitY1 As Double = CSng(scale * (Y(1) + MargeY))
        Dim VitY2 As Double = CSng(scale * (Y(1) + MargeY)) + Haut * scale

        Dim label As String = FrmPrincipale.txtDisposition01.Text & " mm"
        Dim TabPt() As Point = {
            New Point(VitX1, VitY1),
            New Point(VitX2, VitY1),
            New Point(VitX2, VitY2),
            New Point(VitX1, VitY2)
        }
        Dim label1 As String = FrmPrincipale.txtDisposition00.Text & " mm"
        ' A gradient brush needs two distinct points, so a zero-height pane shifts the end point
        ' down by one pixel.
        Dim Brush As New LinearGradientBrush(New Point(VitX1, VitY1), New Point(VitX1, If(CInt(VitY2) = CInt(VitY1), CInt(VitY1) + 1, VitY2)), Vitrage_color, Color.White)
        Dim Rect As Rectangle = New Rectangle(VitX1, VitY1, (VitX2 - VitX1), (VitY2 - VitY1))
        ' Places the ending colour (white) at mid-height, fading to Vitrage_color at the top and
        ' bottom edges.
        Brush.SetBlendTriangularShape(0.5, 1)
        e.Graphics.FillRectangle(Brush, Rect)
        Using Pen_Rect As New Pen(Color.Gray, 1)
            e.Graphics.DrawRectangle(Pen_Rect, Rect)
        End Using

        Using Brush_Text As New SolidBrush(Text_color), Format_Vert As New StringFormat(StringFormatFlags.DirectionVertical)
        ' The height label runs vertically 25 px left of the pane. Subtracting 3 px per character
        ' roughly centres it.
        e.Graphics.DrawString(label, Vitrage_font, _
            Brush_Text, TabPt(0).X - 25, _
            TabPt(0).Y + (TabPt(3).Y - TabPt(0).Y) / 2 - label.Length * 3, _
            Format_Vert)

        ' The width label sits 25 px above the top edge and is centred the same rough way.
        e.Graphics.DrawString(label1, Vitrage_font, _
            Brush_Text, TabPt(0).X + (TabPt(1).X - TabPt(0).X) / 2 - label1.Length * 3, _
            TabPt(0).Y - 25)
        End Using


        Brush.Dispose()

        ' Draw arc for yaw angle
        Dim pi1 As Single = 3.1415927
        Dim angle As Integer
        ' The angle is negated because GDI+ angles grow clockwise with y pointing down, so a
        ' negative sweep rises. Storing it in an Integer rounds it: 10 % gives atan(0.1) = 5.71°,
        ' rounded to 5.7, then -6, shown as "6°".
        If FrmPrincipale.cboDisposition00.SelectedIndex = 1 Then ' angle à %
            angle = Math.Round(Math.Atan(Val(getNum(FrmPrincipale.txtDisposition11.Text)) / 100) * 180 / pi1, 1) * -1
        Else
            angle = Val(getNum(FrmPrincipale.txtDisposition11.Text)) * -1
        End If
        Dim widthArc As Integer = Rect.Height ' diametre
        Dim LgthArc As Single = angle * (pi1 / 180) ' Angle in radian
        ' (x2, y2) is the end of a segment as long as the pane's height, tilted by the angle from
        ' the bottom-left corner.
        Dim x2 As Integer = CInt(Int(widthArc * Math.Cos(LgthArc))) ' cos ou sin pour le triangle rectangle
        x2 = x2 + CInt(VitX1)
        Dim y2 As Integer = CInt(Int(widthArc * Math.Sin(LgthArc)))
        y2 = y2 + CInt(VitY2)
        Dim PenWidth As Integer = CInt(Pen_Line.Width)
        Dim Col_d_t_Mesureligne As Color = Pen_Line.Color
        Pen_Line.Width = 3
        Pen_Line.Color = Vitrage_color
        ' The gauge is drawn widthArc + 20 px below the pane: a thick slope line first, then a
        ' horizontal base of the same length.
        e.Graphics.DrawLine(Pen_Line, CInt(VitX1), CInt(VitY2) + widthArc + 20, x2, y2 + widthArc + 20)
        Pen_Line.Width = CSng(PenWidth)

        e.Graphics.DrawLine(Pen_Line, CInt(VitX1), CInt(VitY2) + widthArc + 20, CInt(VitX1) + widthArc, CInt(VitY2) + widthArc + 20)

        ' The arc is centred on the gauge origin with diameter widthArc, so its radius is half the
        ' line length. DrawArc rejects an empty rectangle, hence the zero check.
        Dim recta1 As Rectangle = New Rectangle(CInt(VitX1) - widthArc / 2, CInt(VitY2) + widthArc / 2 + 20, widthArc, widthArc)
        If widthArc <> 0 Then e.Graphics.DrawArc(Pen_Line, recta1, 0, angle)
        ' Restores the pen colour saved earlier, so the border code starts from the original pen.
        Pen_Line.Color = Col_d_t_Mesureligne
        Using Brush_Angle As New SolidBrush(Text_color)
            e.Graphics.DrawString(CStr(angle * (-1)) & "°", Vitrage_font, _
                Brush_Angle, x2, y2 + widthArc + 20)
        End Using
        ' end draw arc

        ' Border
        ' define thickness of pen
        Pen_Line.Width = 1 + 5 * Pareclose(1)
        ' choose the appropriate pen
        If Pareclose(1) = 1 Then
            Pen_Line.Color = Border_color
        Else
            Pen_Line.Color = Color.Gray
        End If
        ' do the drawing
        e.Graphics.DrawLine(Pen_Line, CSng(VitX1), CSng(VitY1), CSng(VitX1), CSng(VitY2))

        ' same thing for 2, 3, 4
        ' Pareclose = 2
        Pen_Line.Width = 1 + 5 * Pareclose(2)
        If Pareclose(2) = 1 Then
            Pen_Line.Color = Border_color
        Else
            Pen_Line.Color = Color.Gray
        End If
        e.Graphics.DrawLine(Pen_Line, CSng(VitX1), CSng(VitY2), CSng(VitX2), CSng(VitY2))

        ' Pareclose = 3
        Pen_Line.Width = 1 + 5 * Pareclose(3)
        If Pareclose(3) = 1 Then
            Pen_Line.Color = Border_color
        Else
            Pen_Line.Color = Color.Gray
        End If
        e.Graphics.DrawLine(Pen_Line, CSng(VitX2), CSng(VitY1), CSng(VitX2), CSng(VitY2))

        ' Pareclose = 4
        Pen_Line.Width = 1 + 5 * Pareclose(4)
        If Pareclose(4) = 1 Then
            Pen_Line.Color = Border_color
        Else
            Pen_Line.Color = Color.Gray
        End If
        e.Graphics.DrawLine(Pen_Line, CSng(VitX1), CSng(VitY1), CSng(VitX2), CSng(VitY1))

        ' Brush_Text, Pen_Rect and the format are released by their Using blocks; the pen and the
        ' gradient brush are disposed by hand.
        Pen_Line.Dispose()

    End Sub

#End Region

End Class
