' Paints obstacle elements, such as a sill panel, a radiator, bars, rails and hatched blocks,
' beside or below a glazing composition. Every routine draws straight onto the Graphics of the
' PaintEventArgs it receives. Each coordinate is a fixed model value multiplied by Fac, so Fac
' alone sets the drawing scale, while pointX and LastX place the element horizontally. The choice
' of what to draw comes from the checkbox, option and combo states on FrmPrincipale, read at paint
' time. Each routine creates its own pens, brushes and bitmaps and disposes them before it
' returns, and later draw calls paint over earlier ones.
Imports System
Imports System.Drawing.Drawing2D
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class frmCompositionVitrage
    Inherits Office2007Form

    ''' <summary>
    ''' Draws the two horizontal rails, then fills a sill panel with the tiled Allege.bmp texture,
    ''' and draws a hatched block when chkObstacles05 is checked. For example, with Fac 0.1 and
    ''' pointX 2000 the sill fill starts at x 220 (200 + 20 unscaled pixels) and y 32, and it is 25
    ''' wide by 280 high.
    ''' </summary>
    Private Sub DrawObstacle_Ollege(the_pen1 As Pen, Fac As Double, pointX As Integer, LastX As Integer, e As PaintEventArgs)
        Dim img As Image
        Dim imgPath As String
        Dim railPen As New Pen(Color.DarkGray, 20)
        ' Each rail's thickness scales with Fac, so the two rails stay in proportion with the rest
        ' of the drawing at any zoom.
        railPen.Width = CSng(Fac * 300)
        ' The rails run from one pixel left of the scaled LastX to 1000 model units past pointX,
        ' centred on y 100 and y 3350. The one-pixel overlap joins this rail to the element drawn
        ' before it.
        e.Graphics.DrawLine(railPen, CSng(Fac * LastX - 1), CSng(Fac * 100), CSng(Fac * pointX) + CSng(Fac * 1000), CSng(Fac * 100))
        e.Graphics.DrawLine(railPen, CSng(Fac * LastX - 1), CSng(Fac * 3350), CSng(Fac * pointX) + CSng(Fac * 1000), CSng(Fac * 3350))
        imgPath = My.Application.Info.DirectoryPath & "\Images\Allege.bmp"
        ' The Bitmap constructor throws if the file is missing. Nothing in this routine catches
        ' that exception, so it propagates out of the paint call.
        img = New Bitmap(imgPath)
        Dim sillBrush As New TextureBrush(img)
        e.Graphics.FillRectangle(sillBrush, CSng(Fac * pointX) + 20, CSng(Fac * 320), CSng(Fac * 250), CSng(Fac * 2800))
        sillBrush.Dispose()
        img.Dispose()
        railPen.Dispose()
        If My.Forms.FrmPrincipale.chkObstacles05.Checked Then
            Dim i As Integer
            Dim hatchPen As New Pen(Color.Black, 1)
            e.Graphics.DrawRectangle(Pens.Black, CSng(Fac * pointX) + CSng(Fac * 1050), CSng(Fac * 2300), CSng(Fac * 241), CSng(Fac * 1129))
            ' The hatch spacing is a fixed 4 pixels, so the number of lines scales with Fac to
            ' fill the Fac*241 width. With Fac 0.1, CInt(6.025) gives 6 lines. When Fac is 0 the
            ' loop runs zero times.
            For i = 1 To CInt(Fac * 241 / 4)
                e.Graphics.DrawLine(hatchPen, CSng(Fac * pointX) + CSng(Fac * 1050) + 4 * i, CSng(Fac * 2300), CSng(Fac * pointX) + CSng(Fac * 1050) + 4 * i, CSng(Fac * 2300) + CSng(Fac * 1129))
            Next
            hatchPen.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same drawing as DrawObstacle_Ollege, except the sill panel is 2500 model units tall instead
    ''' of 2800.
    ''' </summary>
    Private Sub DrawObstacle_Ollege1(the_pen1 As Pen, Fac As Double, pointX As Integer, LastX As Integer, e As PaintEventArgs)
        Dim img As Image
        Dim imgPath As String
        Dim railPen As New Pen(Color.DarkGray, 20)
        railPen.Width = CSng(Fac * 300)
        e.Graphics.DrawLine(railPen, CSng(Fac * LastX - 1), CSng(Fac * 100), CSng(Fac * pointX) + CSng(Fac * 1000), CSng(Fac * 100))
        e.Graphics.DrawLine(railPen, CSng(Fac * LastX - 1), CSng(Fac * 3350), CSng(Fac * pointX) + CSng(Fac * 1000), CSng(Fac * 3350))
        imgPath = My.Application.Info.DirectoryPath & "\Images\Allege.bmp"
        img = New Bitmap(imgPath)
        Dim sillBrush As New TextureBrush(img)
        e.Graphics.FillRectangle(sillBrush, CSng(Fac * pointX) + 20, CSng(Fac * 320), CSng(Fac * 250), CSng(Fac * 2500))
        sillBrush.Dispose()
        img.Dispose()
        railPen.Dispose()
        If My.Forms.FrmPrincipale.chkObstacles05.Checked Then
            Dim i As Integer
            Dim hatchPen As New Pen(Color.Black, 1)
            e.Graphics.DrawRectangle(Pens.Black, CSng(Fac * pointX) + CSng(Fac * 1050), CSng(Fac * 2300), CSng(Fac * 241), CSng(Fac * 1129))
            For i = 1 To CInt(Fac * 241 / 4)
                e.Graphics.DrawLine(hatchPen, CSng(Fac * pointX) + CSng(Fac * 1050) + 4 * i, CSng(Fac * 2300), CSng(Fac * pointX) + CSng(Fac * 1050) + 4 * i, CSng(Fac * 2300) + CSng(Fac * 1129))
            Next
            hatchPen.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Draws a radiator group. An optional sand backdrop comes first, then the radiator body, the
    ''' bars selected by chkObstacles00 to 02 and an optional hatched block. The rails are drawn
    ''' last, so they sit on top of everything else. When chkObstacles03 is checked, the sand
    ''' backdrop and the lower middle bar widen from 800 model units (400 * 2) to 1690.
    ''' </summary>
    Private Sub DrawObstacle_Radiator(the_pen1 As Pen, Fac As Double, pointX As Integer, LastX As Integer, e As PaintEventArgs)
        Dim barPen As New Pen(Color.DarkGray, 20)
        Dim railPen As New Pen(Color.DarkGray, 20)
        Dim radiatorPen As New Pen(Color.LightGray, 20)
        ' Any exception while loading or painting sand.bmp is swallowed. The radiator, the bars
        ' and the rails are still drawn when that image is missing.
        Try
            If My.Forms.FrmPrincipale.chkObstacles04.Checked Then
                Dim sandImage As Image
                Dim sandPath As String
                Dim sandPen As New Pen(Color.Black, 1)
                sandPath = My.Application.Info.DirectoryPath & "\Images\sand.bmp"
                sandImage = New Bitmap(sandPath)
                Dim sandBrush As New TextureBrush(sandImage)
                If My.Forms.FrmPrincipale.chkObstacles03.Checked Then
                    ' This wide backdrop is painted one pixel left of pointX, and its outline is
                    ' one pixel narrower. The outline therefore falls inside the textured area.
                    e.Graphics.FillRectangle(sandBrush, CSng(Fac * pointX) - 1, CSng(Fac * 200), CSng(Fac * 1690), CSng(Fac * 3000))
                    e.Graphics.DrawRectangle(Pens.DarkGray, CSng(Fac * pointX), CSng(Fac * 200), CSng(Fac * 1690) - 1, CSng(Fac * 3000))
                Else
                    e.Graphics.FillRectangle(sandBrush, CSng(Fac * pointX) - 1, CSng(Fac * 200), CSng(Fac * 400) * 2, CSng(Fac * 3000))
                    e.Graphics.DrawRectangle(Pens.DarkGray, CSng(Fac * pointX), CSng(Fac * 200), CSng(Fac * 400) * 2 - 1, CSng(Fac * 3000))
                End If
                sandBrush.Dispose()
                sandImage.Dispose()
                sandPen.Dispose()
            End If
        Catch ex As Exception
        End Try
        If My.Forms.FrmPrincipale.chkObstacles03.Checked Then
            ' The radiator pen is never stroked. Only its Width is read, as the radiator's height:
            ' 3000 model units, starting at y 220.
            radiatorPen.Width = CSng(Fac * 3000)
            ' The radiator body sits 1000 to 1400 model units right of pointX. With Fac 0.1 and
            ' pointX 2000, it is filled at x 300, y 22, 40 wide and 300 high.
            e.Graphics.FillRectangle(Brushes.LightGray, CSng(Fac * pointX) + CSng(Fac * 1000), CSng(Fac * 220), CSng(Fac * 400), radiatorPen.Width)
            e.Graphics.DrawRectangle(Pens.DarkGray, CSng(Fac * pointX) + CSng(Fac * 1000), CSng(Fac * 220), CSng(Fac * 400), radiatorPen.Width)
            railPen.Width = CSng(Fac * 300)
            e.Graphics.DrawLine(railPen, CSng(Fac * LastX), CSng(Fac * 100), CSng(Fac * pointX) + CSng(Fac * 1690), CSng(Fac * 100))
            e.Graphics.DrawLine(railPen, CSng(Fac * LastX), CSng(Fac * 3350), CSng(Fac * pointX) + CSng(Fac * 1690), CSng(Fac * 3350))
        End If
        If My.Forms.FrmPrincipale.chkObstacles00.Checked Then
            barPen.Width = CSng(Fac * 400)
            ' A 400-unit-thick line centred on y 400 covers y 200 to 600 and spans from pointX +
            ' 400 to pointX + 800. The result is a filled bar, not a thin stroke.
            e.Graphics.DrawLine(barPen, CSng(Fac * pointX) + CSng(Fac * 400), CSng(Fac * 400), CSng(Fac * pointX) + CSng(Fac * 400) * 2, CSng(Fac * 400))
            railPen.Width = CSng(Fac * 300)
            e.Graphics.DrawLine(railPen, CSng(Fac * LastX), CSng(Fac * 100), CSng(Fac * pointX) + CSng(Fac * 400) * 2, CSng(Fac * 100))
            e.Graphics.DrawLine(railPen, CSng(Fac * LastX), CSng(Fac * 3350), CSng(Fac * pointX) + CSng(Fac * 400) * 2, CSng(Fac * 3350))
        End If
        If My.Forms.FrmPrincipale.chkObstacles01.Checked Then
            barPen.Width = CSng(Fac * 300)
            If My.Forms.FrmPrincipale.chkObstacles03.Checked Then
                ' The middle bar is centred on y 1800. It reaches 1690 past pointX when the
                ' radiator is shown, and 800 past pointX otherwise.
                e.Graphics.DrawLine(barPen, CSng(Fac * pointX) + CSng(Fac * 400), CSng(Fac * 1800), CSng(Fac * pointX) + CSng(Fac * 1690), CSng(Fac * 1800))
            Else
                e.Graphics.DrawLine(barPen, CSng(Fac * pointX) + CSng(Fac * 400), CSng(Fac * 1800), CSng(Fac * pointX) + CSng(Fac * 400) * 2, CSng(Fac * 1800))
            End If
        End If
        If My.Forms.FrmPrincipale.chkObstacles02.Checked Then
            barPen.Width = CSng(Fac * 400)
            e.Graphics.DrawLine(barPen, CSng(Fac * pointX) + CSng(Fac * 400), CSng(Fac * 3050), CSng(Fac * pointX) + CSng(Fac * 400) * 2, CSng(Fac * 3050))
            railPen.Width = CSng(Fac * 300)
            e.Graphics.DrawLine(railPen, CSng(Fac * LastX), CSng(Fac * 100), CSng(Fac * pointX) + CSng(Fac * 400) * 2, CSng(Fac * 100))
            e.Graphics.DrawLine(railPen, CSng(Fac * LastX), CSng(Fac * 3350), CSng(Fac * pointX) + CSng(Fac * 400) * 2, CSng(Fac * 3350))
        End If
        If My.Forms.FrmPrincipale.chkObstacles05.Checked Then
            Dim i As Integer
            Dim hatchPen As New Pen(Color.Black, 1)
            barPen.Width = 50
            If My.Forms.FrmPrincipale.chkObstacles03.Checked Then
                ' With the radiator present, the hatched block moves right to pointX + 1500 so
                ' that it clears the radiator body. Otherwise it sits at pointX + 900. In both
                ' cases it starts at y 2000.
                e.Graphics.DrawRectangle(Pens.Black, CSng(Fac * pointX) + CSng(Fac * 1500), CSng(Fac * 2000), CSng(Fac * 241), CSng(Fac * 1129))
                For i = 1 To CInt(Fac * 241 / 4)
                    e.Graphics.DrawLine(hatchPen, CSng(Fac * pointX) + CSng(Fac * 1500) + 4 * i, CSng(Fac * 2000), CSng(Fac * pointX) + CSng(Fac * 1500) + 4 * i, CSng(Fac * 2000) + CSng(Fac * 1129))
                Next
            Else
                e.Graphics.DrawRectangle(Pens.Black, CSng(Fac * pointX) + CSng(Fac * 900), CSng(Fac * 2000), CSng(Fac * 241), CSng(Fac * 1129))
                For i = 1 To CInt(Fac * 241 / 4)
                    e.Graphics.DrawLine(hatchPen, CSng(Fac * pointX) + CSng(Fac * 900) + 4 * i, CSng(Fac * 2000), CSng(Fac * pointX) + CSng(Fac * 900) + 4 * i, CSng(Fac * 2000) + CSng(Fac * 1129))
                Next
            End If
            hatchPen.Dispose()
        End If
        ' These rails are drawn whatever the checkbox states, always ending at pointX + 800. They
        ' are painted over any longer rails drawn earlier in this routine.
        railPen.Width = CSng(Fac * 300)
        e.Graphics.DrawLine(railPen, CSng(Fac * LastX - 1), CSng(Fac * 100), CSng(Fac * pointX) + CSng(Fac * 400) * 2, CSng(Fac * 100))
        e.Graphics.DrawLine(railPen, CSng(Fac * LastX - 1), CSng(Fac * 3350), CSng(Fac * pointX) + CSng(Fac * 400) * 2, CSng(Fac * 3350))
        railPen.Dispose()
        barPen.Dispose()
        radiatorPen.Dispose()
    End Sub

    ''' <summary>
    ''' Draws a glazing rectangle at y 3700 and x LastX, 1370 model units wide and Fac*1200 tall.
    ''' OptObstacle00 picks between two modes. In one, a textured sill sits under a translucent
    ''' glass tint. In the other, a gradient glass is drawn with optional hatching, sand, a radiator
    ''' and bars.
    ''' </summary>
    Private Sub DrawObstacle_Rectangle(the_pen1 As Pen, Fac As Double, pointX As Integer, LastX As Integer, e As PaintEventArgs)
        Dim imgPath As String
        Dim barPen As Pen
        Dim glassPen As New Pen(Declarations.Vitrage_color, 20)
        barPen = New Pen(Color.DarkGray, 14)
        Dim blackPen As New Pen(Color.Black, 2)
        ' The width of glassPen is used only as the glazing height, in model units scaled by Fac,
        ' and is never stroked. The pen's colour is Declarations.Vitrage_color, which both modes
        ' take for the glass.
        glassPen.Width = CSng(Fac * 1200)
        If My.Forms.FrmPrincipale.OptObstacle00.Checked Then
            imgPath = My.Application.Info.DirectoryPath & "\Images\Allege.bmp"
        Else
            imgPath = My.Application.Info.DirectoryPath & "\Images\sand.bmp"
        End If
        Dim img As Image
        Dim linePen As Pen
        Dim glassBrush As SolidBrush
        Dim textureBrush As TextureBrush
        Dim gradientBrush As LinearGradientBrush
        Dim i As Integer
        Dim hatchPen As Pen
        Dim sandImage As Image
        Dim sandPath As String
        Dim sandPen As Pen
        Dim sandBrush As TextureBrush
        Dim radiatorBrush As LinearGradientBrush
        ' When OptObstacle00 is checked, Allege.bmp is used as imgPath. Otherwise sand.bmp is
        ' loaded, but only the gradient branch runs, and that branch loads sand.bmp itself if
        ' needed.
        If My.Forms.FrmPrincipale.OptObstacle00.Checked Then
            linePen = New Pen(Color.Black, 1)
            img = New Bitmap(imgPath)
            ' An alpha of 90 out of 255 makes the glass tint partly see-through, so the texture
            ' painted just before it still shows underneath.
            glassBrush = New SolidBrush(Color.FromArgb(90, glassPen.Color.R, glassPen.Color.G, glassPen.Color.B))
            textureBrush = New TextureBrush(img)
            ' The texture is inset 5 pixels from the top-left corner of the glazing.
            e.Graphics.FillRectangle(textureBrush, CSng(Fac * LastX) + 5, CSng(Fac * 3700) + 5, CSng(Fac * 1290), CSng(Fac * 1110))
            e.Graphics.FillRectangle(glassBrush, CSng(Fac * LastX), CSng(Fac * 3700), CSng(Fac * 1370), glassPen.Width)
            e.Graphics.DrawRectangle(Pens.DodgerBlue, CSng(Fac * LastX), CSng(Fac * 3700), CSng(Fac * 1370), glassPen.Width)
            textureBrush.Dispose()
            img.Dispose()
            glassBrush.Dispose()
            linePen.Dispose()
        Else
            Dim startPoint As New Point(0, 0)
            ' These gradient points are unscaled pixels. The glass gradient therefore repeats
            ' every 148 by 400 pixels whatever the value of Fac.
            Dim endPoint As New Point(148, 400)
            gradientBrush = New LinearGradientBrush(startPoint, endPoint, glassPen.Color, Color.White)
            ' A triangular blend with focus 0.4 goes from the glass colour to white at 40% of the
            ' gradient vector, then back to the glass colour.
            gradientBrush.SetBlendTriangularShape(0.4F)
            e.Graphics.FillRectangle(gradientBrush, CSng(Fac * LastX), CSng(Fac * 3700), CSng(Fac * 1370), glassPen.Width)
            e.Graphics.DrawRectangle(Pens.DodgerBlue, CSng(Fac * LastX), CSng(Fac * 3700), CSng(Fac * 1370), glassPen.Width)
            gradientBrush.Dispose()
            If My.Forms.FrmPrincipale.chkObstacles05.Checked Then
                hatchPen = New Pen(Color.Black, 1)
                ' The hatched box starts 22 unscaled pixels right of LastX and 600 model units
                ' below the top of the glazing. With Fac 0.1 the loop draws CInt(25.2) = 25 lines,
                ' 4 pixels apart.
                e.Graphics.FillRectangle(Brushes.White, CSng(Fac * LastX) + 22, CSng(Fac * 4300), CSng(Fac * 1008), CSng(Fac * 524))
                e.Graphics.DrawRectangle(Pens.Black, CSng(Fac * LastX) + 22, CSng(Fac * 4300), CSng(Fac * 1020), CSng(Fac * 524))
                For i = 1 To CInt(Fac * 1008 / 4)
                    e.Graphics.DrawLine(hatchPen, CSng(Fac * LastX + 22) + 4 * i, CSng(Fac * 4300), CSng(Fac * LastX + 22) + 4 * i, CSng(Fac * 4300) + CSng(Fac * 524))
                Next
                hatchPen.Dispose()
            End If
            If My.Forms.FrmPrincipale.chkObstacles04.Checked Then
                sandPen = New Pen(Color.Black, 1)
                sandPath = My.Application.Info.DirectoryPath & "\Images\sand.bmp"
                sandImage = New Bitmap(sandPath)
                sandBrush = New TextureBrush(sandImage)
                ' The sand strip is a narrow column, 130 model units wide, at the left edge of the
                ' glazing.
                e.Graphics.FillRectangle(sandBrush, CSng(Fac * LastX) + 1, CSng(Fac * 3700), CSng(Fac * 130), CSng(Fac * 1190))
                sandBrush.Dispose()
                sandImage.Dispose()
                sandPen.Dispose()
            End If
            If My.Forms.FrmPrincipale.chkObstacles03.Checked Then
                ' Both points share the same y, so the gradient is horizontal. It runs from the
                ' right point (DarkGray) to the left point (White) over Fac*122 pixels.
                endPoint = New Point(CInt(CSng(Fac * 122)), CInt(CSng(Fac * 122)))
                startPoint = New Point(0, CInt(CSng(Fac * 122)))
                radiatorBrush = New LinearGradientBrush(endPoint, startPoint, Color.DarkGray, Color.White)
                radiatorBrush.SetBlendTriangularShape(1)
                ' The radiator is placed halfway across a 1190-unit span from LastX. With Fac 0.1
                ' and LastX 1000, that gives x = 100 + 59.5 = 159.5.
                e.Graphics.FillRectangle(radiatorBrush, CSng(Fac * LastX) + CSng(Fac * 1190) / 2, CSng(Fac * 3700), CSng(Fac * 120), CSng(Fac * 1190))
                e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX) + CSng(Fac * 1190) / 2, CSng(Fac * 3700), CSng(Fac * 120), CSng(Fac * 1190))
                radiatorBrush.Dispose()
            End If
            If My.Forms.FrmPrincipale.chkObstacles00.Checked Then
                ' The bar height is the fixed 14-pixel width of barPen and does not scale.
                ' Selected index 0 draws the full 1370 width, 1 draws 960 from the left edge, and
                ' 2 draws 960 shifted right by 20 pixels. Any other index, such as -1 when nothing
                ' is selected, draws no bar.
                If My.Forms.FrmPrincipale.CboObstacles00.SelectedIndex = 0 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX), CSng(Fac * 3700), CSng(Fac * 1370), barPen.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX), CSng(Fac * 3700), CSng(Fac * 1370), barPen.Width)
                ElseIf My.Forms.FrmPrincipale.CboObstacles00.SelectedIndex = 1 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX), CSng(Fac * 3700), CSng(Fac * 960), barPen.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX), CSng(Fac * 3700), CSng(Fac * 960), barPen.Width)
                ElseIf My.Forms.FrmPrincipale.CboObstacles00.SelectedIndex = 2 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX) + 20, CSng(Fac * 3700), CSng(Fac * 960), barPen.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX) + 20, CSng(Fac * 3700), CSng(Fac * 960), barPen.Width)
                End If
            End If
            If My.Forms.FrmPrincipale.chkObstacles01.Checked Then
                If My.Forms.FrmPrincipale.CboObstacles01.SelectedIndex = 0 Then
                    ' This bar is centred on y 4300: half the 14-pixel height is subtracted from
                    ' the top.
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX), CSng(Fac * 4300) - barPen.Width / 2, CSng(Fac * 1370), barPen.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX), CSng(Fac * 4300) - barPen.Width / 2, CSng(Fac * 1370), barPen.Width)
                ElseIf My.Forms.FrmPrincipale.CboObstacles01.SelectedIndex = 1 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX), CSng(Fac * 4300) - barPen.Width / 2, CSng(Fac * 960), barPen.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX), CSng(Fac * 4300) - barPen.Width / 2, CSng(Fac * 960), barPen.Width)
                ElseIf My.Forms.FrmPrincipale.CboObstacles01.SelectedIndex = 2 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX) + 20, CSng(Fac * 4300) - barPen.Width / 2, CSng(Fac * 960), barPen.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX) + 20, CSng(Fac * 4300) - barPen.Width / 2, CSng(Fac * 960), barPen.Width)
                End If
            End If
            If My.Forms.FrmPrincipale.chkObstacles02.Checked Then
                If My.Forms.FrmPrincipale.CboObstacles02.SelectedIndex = 0 Then
                    ' This bar's bottom edge sits on y 4900. With Fac 0.1 its top is at 490 - 14 =
                    ' 476.
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX), CSng(Fac * 4900) - barPen.Width, CSng(Fac * 1370), barPen.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX), CSng(Fac * 4900) - barPen.Width, CSng(Fac * 1370), barPen.Width)
                ElseIf My.Forms.FrmPrincipale.CboObstacles02.SelectedIndex = 1 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX), CSng(Fac * 4900) - barPen.Width, CSng(Fac * 960), barPen.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX), CSng(Fac * 4900) - barPen.Width, CSng(Fac * 960), barPen.Width)
                ElseIf My.Forms.FrmPrincipale.CboObstacles02.SelectedIndex = 2 Then
                    e.Graphics.FillRectangle(Brushes.DarkGray, CSng(Fac * LastX) + 20, CSng(Fac * 4900) - barPen.Width, CSng(Fac * 960), barPen.Width)
                    e.Graphics.DrawRectangle(Pens.LightGray, CSng(Fac * LastX) + 20, CSng(Fac * 4900) - barPen.Width, CSng(Fac * 960), barPen.Width)
                End If
            End If
        End If
        glassPen.Dispose()
        barPen.Dispose()
        blackPen.Dispose()
    End Sub

End Class
