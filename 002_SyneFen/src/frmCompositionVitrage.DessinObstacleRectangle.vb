' Paints one rectangular obstacle composition onto a Paint event's graphics: a main panel, then
' optional layers chosen by controls on frmPrincipale. Sizes are model units multiplied by Fac,
' with the panel's left edge at Fac*LastX and its top at Fac*4100. Some offsets (+5, +20, +22) and
' the 14-pixel bar height are raw pixels and do not scale with Fac. When OptObstacle00 is checked,
' only a textured panel under a translucent glazing-coloured veil is drawn. Otherwise a gradient
' panel is drawn, and each checked obstacle box adds its layer in a fixed order, so later layers
' paint over earlier ones. Pens and brushes are created per call and disposed before returning.
Partial Public Class frmCompositionVitrage
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Obstacles"

#Region "Composition 1 : carré gris plein"



    ''' <summary>
    ''' The panel spans x from Fac*LastX to Fac*(LastX+1370) and y from Fac*4100 to Fac*5300,
    ''' because C1's width is reset to Fac*1200 and used as the height. For example, Fac = 0.1 and
    ''' LastX = 2000 give a panel at (200, 410) measuring 137 × 120 pixels.
    ''' </summary>
    Private Sub DrawObstacle_Rectangle1(ByVal the_pen1 As Pen, ByVal Fac As Double, ByVal pointX As Integer, ByVal LastX As Integer, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim C1 As Pen = New Pen(Vitrage_color, 20)
        ' C2 stays 14 pixels wide at every scale; that width is the height of the horizontal bars
        ' drawn further down.
        Dim C2 As Pen = New Pen(Color.DarkGray, 14)
        Dim MyPen As System.Drawing.Pen = New Pen(Color.Black, 2)


        Dim img3 As Image
        Dim Chemin As String


        ' C1.Width now holds the scaled panel height, and every full-height fill below reads it.
        C1.Width = CSng(Fac * 1200) ' Largeur


        If frmPrincipale.OptObstacle00.Checked Then
            Chemin = My.Application.Info.DirectoryPath & "\Images\Allege.bmp"
        Else
            Chemin = My.Application.Info.DirectoryPath & "\Images\sand.bmp"
        End If

        If frmPrincipale.OptObstacle00.Checked Then
            Dim Texture As Pen = New Pen(Color.Black, 1) ' couche lisse
            img3 = New Bitmap(Chemin)
            ' Alpha 90 out of 255 lets the bitmap texture show through the glazing colour.
            Dim gradientBrush As New SolidBrush(Color.FromArgb(90, C1.Color.R, C1.Color.G, C1.Color.B))
            Dim imgBrush3 As New TextureBrush(img3)
            ' The texture is inset 5 pixels and drawn smaller than the panel, so the veil and the
            ' blue outline frame it.
            e.Graphics.FillRectangle(imgBrush3, CSng(Fac * LastX) + 5, CSng(Fac * 4100) + 5, CSng(Fac * 1290), CSng(Fac * 1110))
            e.Graphics.FillRectangle(gradientBrush, CSng(Fac * LastX), CSng(Fac * 4100), CSng(Fac * 1370), C1.Width)
            e.Graphics.DrawRectangle(Pens.DodgerBlue, CSng(Fac * LastX), CSng(Fac * 4100), CSng(Fac * 1370), C1.Width)
            imgBrush3.Dispose()
            img3.Dispose()
            gradientBrush.Dispose()
            Texture.Dispose()
        Else
            ' The gradient line is fixed in pixel coordinates from the origin. It does not follow
            ' LastX or Fac, so the shading seen depends on where the panel sits.
            Dim gradientBrush As System.Drawing.Drawing2D.LinearGradientBrush = _
            New System.Drawing.Drawing2D.LinearGradientBrush( _
            New Point(0, 0), _
            New Point(148, 400), _
            C1.Color, _
            Color.White)
            ' With a focus of 0.4, the glazing colour sits at both ends of the gradient line and
            ' white sits at 40% along it.
            gradientBrush.SetBlendTriangularShape(0.4)
            e.Graphics.FillRectangle(gradientBrush, CSng(Fac * LastX), CSng(Fac * 4100), CSng(Fac * 1370), C1.Width)
            gradientBrush.Dispose()
            e.Graphics.DrawRectangle(Pens.DodgerBlue, CSng(Fac * LastX), CSng(Fac * 4100), CSng(Fac * 1370), C1.Width)
            If frmPrincipale.chkObstacles05.Checked Then
                Dim Pen33 As Pen = New Pen(Color.Black, 1)
                e.Graphics.FillRectangle(Brushes.White, CSng(Fac * LastX) + 22, CSng(Fac * 4800), CSng(Fac * 1008), CSng(Fac * 924))
                e.Graphics.DrawRectangle(Pens.Black, CSng(Fac * LastX) + 22, CSng(Fac * 4800), CSng(Fac * 1020), CSng(Fac * 924))
                ' One line is drawn every 4 pixels. With Fac = 0.1, CInt(25.2) gives 25 lines, the
                ' last at offset 22 + 100, just inside the 100.8-pixel-wide fill.
                For i = 1 To CInt(Fac * 1008 / 4)
                    e.Graphics.DrawLine(Pen33, CSng(Fac * LastX + 22) + 4 * i, CSng(Fac * 4800), CSng(Fac * LastX + 22) + 4 * i, CSng(Fac * 4800) + CSng(Fac * 924))
                Next
                Pen33.Dispose()
            End If
            If frmPrincipale.chkObstacles04.Checked Then
                Dim Texture As Pen = New Pen(Color.Black, 1) ' couche lisse

                Dim Chemin1 As String = My.Application.Info.DirectoryPath & "\Images\sand.bmp" ' couche rugeuse
                Dim img4 As Image = New Bitmap(Chemin1)
                Dim imgBrush4 As TextureBrush = New TextureBrush(img4)
                ' A sand-textured strip Fac*130 wide runs down the panel's left edge, with a
                ' height of 1190 units rather than 1200.
                e.Graphics.FillRectangle(imgBrush4, CSng(Fac * LastX) + 1, CSng(Fac * 4100), CSng(Fac * 130), CSng(Fac * 1190))
                imgBrush4.Dispose()
                img4.Dispose()
                Texture.Dispose()
            End If


            If frmPrincipale.chkObstacles03.Checked Then
                Dim gradientBrush1 = _
                       New Drawing2D.LinearGradientBrush( _
                       New Point(CInt(CSng(Fac * 122)), CInt(CSng(Fac * 122))), _
                       New Point(0, CInt(CSng(Fac * 122))), _
                       Color.DarkGray, _
                       Color.White)
                ' A focus of 1 puts white at the end point, so the result is a plain horizontal
                ' ramp from dark gray at x = Fac*122 to white at x = 0.
                gradientBrush1.SetBlendTriangularShape(1)
                ' The strip starts Fac*595 to the right of the panel edge.
                e.Graphics.FillRectangle(gradientBrush1, CSng(Fac * LastX) + CSng(Fac * 1190) / 2, CSng(Fac * 4100), CSng(Fac * 120), CSng(Fac * 1190))
                gradientBrush1.Dispose()
                e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX) + CSng(Fac * 1190) / 2, CSng(Fac * 4100), CSng(Fac * 120), CSng(Fac * 1190))

            End If

            If frmPrincipale.chkObstacles00.Checked Then
                ' Index 0 draws a full-width bar, index 1 a bar 960 units wide from the left edge,
                ' and index 2 the same bar shifted 20 pixels right. Any other index draws nothing.
                ' The middle and bottom bars below follow the same scheme.
                If frmPrincipale.CboObstacles00.SelectedIndex = 0 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX), CSng(Fac * 4100), CSng(Fac * 1370), C2.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX), CSng(Fac * 4100), CSng(Fac * 1370), C2.Width)
                ElseIf frmPrincipale.CboObstacles00.SelectedIndex = 1 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX), CSng(Fac * 4100), CSng(Fac * 960), C2.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX), CSng(Fac * 4100), CSng(Fac * 960), C2.Width)
                ElseIf frmPrincipale.CboObstacles00.SelectedIndex = 2 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX) + 20, CSng(Fac * 4100), CSng(Fac * 960), C2.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX) + 20, CSng(Fac * 4100), CSng(Fac * 960), C2.Width)
                End If
            End If

            If frmPrincipale.chkObstacles01.Checked Then
                If frmPrincipale.CboObstacles01.SelectedIndex = 0 Then
                    ' Subtracting half of C2's width centres the middle bar vertically on
                    ' Fac*4700.
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX), CSng(Fac * 4700) - C2.Width / 2, CSng(Fac * 1370), C2.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX), CSng(Fac * 4700) - C2.Width / 2, CSng(Fac * 1370), C2.Width)
                ElseIf frmPrincipale.CboObstacles01.SelectedIndex = 1 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX), CSng(Fac * 4700) - C2.Width / 2, CSng(Fac * 960), C2.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX), CSng(Fac * 4700) - C2.Width / 2, CSng(Fac * 960), C2.Width)
                ElseIf frmPrincipale.CboObstacles01.SelectedIndex = 2 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX) + 20, CSng(Fac * 4700) - C2.Width / 2, CSng(Fac * 960), C2.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX) + 20, CSng(Fac * 4700) - C2.Width / 2, CSng(Fac * 960), C2.Width)
                End If
            End If

            If frmPrincipale.chkObstacles02.Checked Then
                If frmPrincipale.CboObstacles02.SelectedIndex = 0 Then
                    ' The bottom bar's lower edge sits at Fac*5300, flush with the panel bottom;
                    ' with Fac = 0.1 it spans y 516 to 530.
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX), CSng(Fac * 5300) - C2.Width, CSng(Fac * 1370), C2.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX), CSng(Fac * 5300) - C2.Width, CSng(Fac * 1370), C2.Width)
                ElseIf frmPrincipale.CboObstacles02.SelectedIndex = 1 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX), CSng(Fac * 5300) - C2.Width, CSng(Fac * 960), C2.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX), CSng(Fac * 5300) - C2.Width, CSng(Fac * 960), C2.Width)
                ElseIf frmPrincipale.CboObstacles02.SelectedIndex = 2 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX) + 20, CSng(Fac * 5300) - C2.Width, CSng(Fac * 960), C2.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX) + 20, CSng(Fac * 5300) - C2.Width, CSng(Fac * 960), C2.Width)
                End If
            End If
        End If
        ' These pens are disposed only here because both branches read C1.Width and C2.Width up to
        ' this point.
        C1.Dispose()
        C2.Dispose()
        MyPen.Dispose()
    End Sub

#End Region
#End Region     'draw
End Class
