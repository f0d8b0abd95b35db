''' <summary>
''' Lets the user change the shared drawing settings: the data line, coordinate and axis pens, the
''' background brush, and the text font and colour. Most pen, colour and background changes are
''' written straight into the pens and brush in Declarations as soon as they are picked, and Cancel
''' only closes the form. Text choices work differently: they stay in the rtbText preview until
''' btnOk copies its font and colour into Declarations, closes the form and refreshes FrmSpectra.
''' Choosing a style or weight, or picking a line or axis colour, calls Set_TabLine_Line,
''' Set_TabAxis_X or Set_TabAxis_Y. These read the Auto/Custom radio buttons to rebuild the pen,
''' then Refresh the tab so its Paint handler draws a sample with the new pen.
''' </summary>
Public Class FormatData

    ''' <summary>
    ''' These three fields hold the parts of the preview font. Each text list handler changes one of
    ''' them and calls selectonFont, which rebuilds the font from all three, so a new size keeps the
    ''' chosen family and style. They start as the form's own font family, size 8 and Bold.
    ''' </summary>
    Dim fontTextName As String = Me.Font.Name
    Dim fontTextSize As Integer = 8
    Dim fontTextStyle As String = "Bold"

    Private Sub FormatData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The order of these items matters: the Set_ methods map SelectedIndex 0, 1 and 2 to pen
        ' widths 1, 2 and 3, so reordering or inserting items here changes the widths that are
        ' applied.
        cbxLineWeight.Items.Add("Normal")
        cbxLineWeight.Items.Add("Medium")
        cbxLineWeight.Items.Add("Strong")

        ' In the Set_ methods, index 0 of every style list becomes DashStyle.Dot and index 1
        ' becomes Solid.
        cbxLineStyle.Items.Add("Dot")
        cbxLineStyle.Items.Add("Line")

        cbxCoordinateStyle.Items.Add("Dot")
        cbxCoordinateStyle.Items.Add("Line")

        ' These colour boxes are used as swatches through their BackColor, which starts as the
        ' current shared pen colour. No list item is selected here, so the pens stay unchanged
        ' until the user picks something.
        cbxLineColor.BackColor = Declarations.the_pen_line.Color
        cbxCoordinateForecolor.BackColor = Declarations.thePen_Coordinate.Color

        ' This parses as (Color = Transparent) = False. The swatch is painted only when the
        ' background is not transparent; otherwise it keeps its own BackColor.
        If Declarations.brushBackground.Color = Color.Transparent = False Then
            cbxAreaBackground.BackColor = Declarations.brushBackground.Color
        End If

        '------ Axis X ----------
        cbxAxisXStyle.Items.Add("Dot")
        cbxAxisXStyle.Items.Add("Line")

        cbxAxisXWeight.Items.Add("Normal")
        cbxAxisXWeight.Items.Add("Medium")
        cbxAxisXWeight.Items.Add("Strong")

        cbxAxisXColor.BackColor = Declarations.thePen_AxisX.Color

        '------ Axis Y ----------
        cbxAxisYStyle.Items.Add("Dot")
        cbxAxisYStyle.Items.Add("Line")


        cbxAxisYWeight.Items.Add("Normal")
        cbxAxisYWeight.Items.Add("Medium")
        cbxAxisYWeight.Items.Add("Strong")

        cbxAxisYColor.BackColor = Declarations.thePen_AxisY.Color

        '------ Text --------------
        cbxTextColor.BackColor = Declarations.brushText.Color
        ' The preview starts in the current text colour, so pressing OK without changing the
        ' colour writes the same colour back.
        rtbText.ForeColor = Declarations.brushText.Color

        ' Only the font list is filled here; cbxTextStyle and cbxTextSize get no items in this
        ' handler.
        For Each family As FontFamily In System.Drawing.FontFamily.Families
            cbxTextFont.Items.Add(family.Name)
        Next


    End Sub

    Private Sub cbxTextFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTextFont.SelectedIndexChanged


        ' Only the family changes here; size and style keep their last values when selectonFont
        ' rebuilds the font.
        fontTextName = cbxTextFont.SelectedItem.ToString
        selectonFont()

    End Sub

    ''' <summary>
    ''' This changes only the preview and its swatch; Declarations receives the colour from
    ''' rtbText.ForeColor when OK is pressed.
    ''' </summary>
    Private Sub cbxTextColor_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbxTextColor.MouseClick
        Dim colorBox As New ColorDialog
        Dim colorResult As DialogResult
        colorResult = colorBox.ShowDialog

        If colorResult = DialogResult.OK Then
            cbxTextColor.BackColor = colorBox.Color
            rtbText.ForeColor = colorBox.Color
        End If
    End Sub

    Private Sub cbxtextStyle_SelectedIndexChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxTextStyle.SelectedIndexChanged

        fontTextStyle = cbxTextStyle.SelectedItem.ToString
        selectonFont()

    End Sub

    Private Sub cbxTextSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTextSize.SelectedIndexChanged
        ' CInt converts the chosen item, so an item "10" gives size 10. The item must be a number
        ' or numeric text.
        fontTextSize = CInt(cbxTextSize.SelectedItem)
        selectonFont()


    End Sub

    ''' <summary>
    ''' Exactly one FontStyle is applied: only the exact strings Bold, Italic, Underline and
    ''' Strikeout match, and any other text gives Regular. If the Font constructor throws, for
    ''' example for a style the family lacks, the exception is caught and rtbText keeps its previous
    ''' font.
    ''' </summary>
    Private Sub selectonFont()
        Try
            If fontTextStyle = "Bold" Then
                rtbText.Font = New Font(fontTextName, fontTextSize, FontStyle.Bold)
            ElseIf fontTextStyle = "Italic" Then
                rtbText.Font = New Font(fontTextName, fontTextSize, FontStyle.Italic)
            ElseIf fontTextStyle = "Underline" Then
                rtbText.Font = New Font(fontTextName, fontTextSize, FontStyle.Underline)
            ElseIf fontTextStyle = "Strikeout" Then
                rtbText.Font = New Font(fontTextName, fontTextSize, FontStyle.Strikeout)
            Else
                rtbText.Font = New Font(fontTextName, fontTextSize, FontStyle.Regular)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The picked colour goes straight into the shared pen. Set_TabLine_Line and the repaint run
    ''' even if the dialog is cancelled; when rbnLineAuto is checked, that call resets the colour to
    ''' blue.
    ''' </summary>
    Private Sub cbxLineColor_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbxLineColor.MouseClick

        Dim colorBox As New ColorDialog
        Dim colorResult As DialogResult
        colorResult = colorBox.ShowDialog

        If colorResult = DialogResult.OK Then
            cbxLineColor.BackColor = colorBox.Color
            Declarations.the_pen_line.Color = colorBox.Color
        End If
        Set_TabLine_Line()
        TabLine.Refresh()

    End Sub

    ''' <summary>
    ''' This updates the shared coordinate pen directly, and no sample is repainted for it.
    ''' </summary>
    Private Sub cbxCoordinateForecolor_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbxCoordinateForecolor.MouseClick
        Dim colorBox As New ColorDialog
        Dim colorResult As DialogResult
        colorResult = colorBox.ShowDialog
        If colorResult = DialogResult.OK Then
            cbxCoordinateForecolor.BackColor = colorBox.Color
            Declarations.thePen_Coordinate.Color = cbxCoordinateForecolor.BackColor
        End If
    End Sub
    Private Sub cbxAreaBackground_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbxAreaBackground.MouseClick
        Dim colorBox As New ColorDialog
        Dim colorResult As DialogResult
        colorResult = colorBox.ShowDialog

        If colorResult = DialogResult.OK Then
            cbxAreaBackground.BackColor = colorBox.Color
            ' A new SolidBrush is stored in Declarations rather than the colour of the existing
            ' brush being changed.
            Declarations.brushBackground = New SolidBrush(cbxAreaBackground.BackColor)
        End If

    End Sub

    ''' <summary>
    ''' Each call draws all three weight images stacked at Y 0, 15 and 30, using the item's width
    ''' and height and ignoring e.Index. The images are loaded from the Images folder beside the
    ''' executable, and Image.FromFile throws if a file is missing.
    ''' </summary>
    Private Sub cbxLineWeight_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cbxLineWeight.DrawItem
        Dim reccompany As Rectangle
        reccompany = e.Bounds
        reccompany.Y = 0
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_1.jpg")), reccompany)
        reccompany.Y = 15
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_2.jpg")), reccompany)
        reccompany.Y = 30
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_3.jpg")), reccompany)
    End Sub

    ''' <summary>
    ''' Two images are drawn, weight_0 at Y 0 and weight_1 at Y 15, matching the Dot and Line items
    ''' in order.
    ''' </summary>
    Private Sub cbxLineStyle_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cbxLineStyle.DrawItem
        Dim reccompany As Rectangle
        reccompany = e.Bounds
        reccompany.Y = 0
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_0.jpg")), reccompany)
        reccompany.Y = 15
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_1.jpg")), reccompany)
        reccompany.Y = 30
    End Sub

    Private Sub cbxCoordinateStyle_DrawItem_1(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cbxCoordinateStyle.DrawItem
        Dim reccompany As Rectangle
        reccompany = e.Bounds
        reccompany.Y = 0
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_0.jpg")), reccompany)
        reccompany.Y = 15
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_1.jpg")), reccompany)
        reccompany.Y = 30
    End Sub

    ''' <summary>
    ''' Rebuilds the shared line pen from the current choices, then repaints TabLine so the sample
    ''' shows the change.
    ''' </summary>
    Private Sub cbxLineStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxLineStyle.SelectedIndexChanged
        Set_TabLine_Line()
        TabLine.Refresh()
    End Sub

    Private Sub cbxLineWeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxLineWeight.SelectedIndexChanged
        Set_TabLine_Line()
        TabLine.Refresh()
    End Sub

    ''' <summary>
    ''' In Auto mode the lists are ignored and the pen is reset to solid blue, width 1. In Custom
    ''' mode a style index of -1 leaves the dash style as it was, while any weight index other than
    ''' 0 to 2 falls back to width 1. Colour is not set in Custom mode because cbxLineColor writes
    ''' it directly. If neither button is checked, the pen is left untouched.
    ''' </summary>
    Private Sub Set_TabLine_Line()
        If rbnLineAuto.Checked = True Then
            Declarations.the_pen_line.DashStyle = Drawing2D.DashStyle.Solid
            Declarations.the_pen_line.Color = Color.Blue
            Declarations.the_pen_line.Width = 1
        ElseIf rbnLineCustom.Checked = True Then
            If cbxLineStyle.SelectedIndex = 0 Then
                Declarations.the_pen_line.DashStyle = Drawing2D.DashStyle.Dot
            ElseIf cbxLineStyle.SelectedIndex = 1 Then
                Declarations.the_pen_line.DashStyle = Drawing2D.DashStyle.Solid
            End If

            If cbxLineWeight.SelectedIndex = 0 Then ' normal
                Declarations.the_pen_line.Width = 1
            ElseIf cbxLineWeight.SelectedIndex = 1 Then 'medium
                Declarations.the_pen_line.Width = 2
            ElseIf cbxLineWeight.SelectedIndex = 2 Then 'strong
                Declarations.the_pen_line.Width = 3
            Else
                Declarations.the_pen_line.Width = 1
            End If

        End If
    End Sub

    ''' <summary>
    ''' This runs on a mouse click only. rbnLineCustom_CheckedChanged sets the same enabled state
    ''' from the other button, so a keyboard change of the Custom button also enables or disables
    ''' the controls.
    ''' </summary>
    Private Sub rbnLineAuto_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbnLineAuto.MouseClick
        If rbnLineAuto.Checked = True Then
            cbxLineStyle.Enabled = False
            cbxLineColor.Enabled = False
            cbxLineWeight.Enabled = False
        Else
            cbxLineStyle.Enabled = True
            cbxLineColor.Enabled = True
            cbxLineWeight.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Custom enables the style, colour and weight controls; leaving Custom disables them.
    ''' </summary>
    Private Sub rbnLineCustom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnLineCustom.CheckedChanged
        If rbnLineCustom.Checked = True Then
            cbxLineStyle.Enabled = True
            cbxLineColor.Enabled = True
            cbxLineWeight.Enabled = True
        Else
            cbxLineStyle.Enabled = False
            cbxLineColor.Enabled = False
            cbxLineWeight.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' The coordinate pen gets a fixed width of 1 only in Auto mode, which also makes it solid
    ''' black. Custom mode sets only the dash style, and a style index of -1 leaves it unchanged.
    ''' </summary>
    Private Sub Set_TabLine_Coordinate()

        If rbnCoordinateAuto.Checked = True Then
            Declarations.thePen_Coordinate.DashStyle = Drawing2D.DashStyle.Solid
            Declarations.thePen_Coordinate.Color = Color.Black
            Declarations.thePen_Coordinate.Width = 1

        ElseIf rbnCoordinateCustom.Checked = True Then
            If cbxCoordinateStyle.SelectedIndex = 0 Then
                Declarations.thePen_Coordinate.DashStyle = Drawing2D.DashStyle.Dot
            ElseIf cbxCoordinateStyle.SelectedIndex = 1 Then
                Declarations.thePen_Coordinate.DashStyle = Drawing2D.DashStyle.Solid
            End If
        End If
    End Sub

    ''' <summary>
    ''' Auto disables the coordinate style and colour controls, and leaving Auto enables them again.
    ''' </summary>
    Private Sub rbnCoordinateAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnCoordinateAuto.CheckedChanged
        If rbnCoordinateAuto.Checked = True Then
            cbxCoordinateStyle.Enabled = False
            cbxCoordinateForecolor.Enabled = False
        Else
            cbxCoordinateStyle.Enabled = True
            cbxCoordinateForecolor.Enabled = True
        End If

    End Sub

    Private Sub rbnCoordinateCustom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnCoordinateCustom.CheckedChanged
        If rbnCoordinateCustom.Checked = True Then
            cbxCoordinateStyle.Enabled = True
            cbxCoordinateForecolor.Enabled = True
        Else
            cbxCoordinateStyle.Enabled = False
            cbxCoordinateForecolor.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Only the shared pen changes; there is no sample to refresh for coordinates.
    ''' </summary>
    Private Sub cbxCoordinateStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCoordinateStyle.SelectedIndexChanged
        Set_TabLine_Coordinate()
    End Sub

    ''' <summary>
    ''' The sample is a horizontal line through the vertical middle of gbxLineSample, in TabLine
    ''' coordinates, running from four times its left position to its width minus twice that
    ''' position. For a box at (10, 20) of size 200 by 40, it runs at y = 40 from x = 40 to x = 180.
    ''' Height / 2 is a Double, hence the CSng.
    ''' </summary>
    Private Sub TabLine_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabLine.Paint
        '' Dessing du ligne Line
        e.Graphics.DrawLine(Declarations.the_pen_line, gbxLineSample.Location.X * 4, CSng(gbxLineSample.Location.Y + gbxLineSample.Height / 2), gbxLineSample.Width - 2 * gbxLineSample.Location.X, CSng(gbxLineSample.Location.Y + gbxLineSample.Height / 2))
    End Sub

    ''' <summary>
    ''' As with the data line, the colour is stored first and then Set_TabAxis_X runs; in Auto mode
    ''' that call resets the colour to blue.
    ''' </summary>
    Private Sub cbxAxisXColor_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbxAxisXColor.MouseClick
        Dim colorBox As New ColorDialog
        Dim colorResult As DialogResult
        colorResult = colorBox.ShowDialog

        If colorResult = DialogResult.OK Then
            cbxAxisXColor.BackColor = colorBox.Color
            Declarations.thePen_AxisX.Color = cbxAxisXColor.BackColor
        End If
        Set_TabAxis_X()
        TabAxis.Refresh()

    End Sub

    ''' <summary>
    ''' Same flow for the Y axis pen: store the colour, rebuild through Set_TabAxis_Y, then repaint
    ''' TabAxis.
    ''' </summary>
    Private Sub cbxAxisYColor_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbxAxisYColor.MouseClick
        Dim colorBox As New ColorDialog
        Dim colorResult As DialogResult
        colorResult = colorBox.ShowDialog

        If colorResult = DialogResult.OK Then
            cbxAxisYColor.BackColor = colorBox.Color
            Declarations.thePen_AxisY.Color = cbxAxisYColor.BackColor

        End If
        Set_TabAxis_Y()
        TabAxis.Refresh()

    End Sub

    ''' <summary>
    ''' Draws weight_0 and weight_1 at Y 0 and 15, matching the Dot and Line items in order.
    ''' </summary>
    Private Sub cbxAxisXStyle_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cbxAxisXStyle.DrawItem
        Dim reccompany As Rectangle
        reccompany = e.Bounds
        reccompany.Y = 0
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_0.jpg")), reccompany)
        reccompany.Y = 15
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_1.jpg")), reccompany)

    End Sub

    ''' <summary>
    ''' Draws the three weight images at Y 0, 15 and 30, matching the Normal, Medium and Strong
    ''' items.
    ''' </summary>
    Private Sub cbxAxisXWeight_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cbxAxisXWeight.DrawItem
        Dim reccompany As Rectangle
        reccompany = e.Bounds
        reccompany.Y = 0
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_1.jpg")), reccompany)
        reccompany.Y = 15
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_2.jpg")), reccompany)
        reccompany.Y = 30
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_3.jpg")), reccompany)
    End Sub

    Private Sub cbxAxisYStyle_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cbxAxisYStyle.DrawItem
        Dim reccompany As Rectangle
        reccompany = e.Bounds
        reccompany.Y = 0
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_0.jpg")), reccompany)
        reccompany.Y = 15
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_1.jpg")), reccompany)
    End Sub

    Private Sub cbxAxisYWeight_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cbxAxisYWeight.DrawItem
        Dim reccompany As Rectangle
        reccompany = e.Bounds
        reccompany.Y = 0
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_1.jpg")), reccompany)
        reccompany.Y = 15
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_2.jpg")), reccompany)
        reccompany.Y = 30
        e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", "weight_3.jpg")), reccompany)
    End Sub

    ''' <summary>
    ''' The Auto default for an axis is a dotted blue pen of width 1, unlike the solid default for
    ''' the data line. Custom mode follows the same index-to-style and index-to-width mapping as
    ''' Set_TabLine_Line.
    ''' </summary>
    Private Sub Set_TabAxis_X()

        If rbnAxisXAuto.Checked = True Then
            Declarations.thePen_AxisX.DashStyle = Drawing2D.DashStyle.Dot
            Declarations.thePen_AxisX.Color = Color.Blue
            Declarations.thePen_AxisX.Width = 1

        ElseIf rbnAxisXCustom.Checked = True Then
            If cbxAxisXStyle.SelectedIndex = 0 Then
                Declarations.thePen_AxisX.DashStyle = Drawing2D.DashStyle.Dot
            ElseIf cbxAxisXStyle.SelectedIndex = 1 Then
                Declarations.thePen_AxisX.DashStyle = Drawing2D.DashStyle.Solid
            End If

            If cbxAxisXWeight.SelectedIndex = 0 Then ' normal
                Declarations.thePen_AxisX.Width = 1

            ElseIf cbxAxisXWeight.SelectedIndex = 1 Then 'medium
                Declarations.thePen_AxisX.Width = 2

            ElseIf cbxAxisXWeight.SelectedIndex = 2 Then 'strong
                Declarations.thePen_AxisX.Width = 3

            Else
                Declarations.thePen_AxisX.Width = 1

            End If
        End If
    End Sub

    ''' <summary>
    ''' Auto disables all three X axis controls, so its pen comes only from the Auto defaults in
    ''' Set_TabAxis_X.
    ''' </summary>
    Private Sub rbnAxisXAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnAxisXAuto.CheckedChanged
        If rbnAxisXAuto.Checked = True Then
            cbxAxisXStyle.Enabled = False
            cbxAxisXColor.Enabled = False
            cbxAxisXWeight.Enabled = False
        Else
            cbxAxisXStyle.Enabled = True
            cbxAxisXColor.Enabled = True
            cbxAxisXWeight.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' This mirrors rbnAxisXAuto_CheckedChanged, so the controls end in the same state whichever
    ''' button's event runs last.
    ''' </summary>
    Private Sub rbnAxisXCustom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnAxisXCustom.CheckedChanged
        If rbnAxisXCustom.Checked = True Then
            cbxAxisXStyle.Enabled = True
            cbxAxisXColor.Enabled = True
            cbxAxisXWeight.Enabled = True
        Else
            cbxAxisXStyle.Enabled = False
            cbxAxisXColor.Enabled = False
            cbxAxisXWeight.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each style or weight change rebuilds the X pen and repaints both axis samples, because
    ''' TabAxis_Paint draws them together.
    ''' </summary>
    Private Sub cbxAxisXStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxAxisXStyle.SelectedIndexChanged
        Set_TabAxis_X()
        TabAxis.Refresh()
    End Sub

    Private Sub cbxAxisXWeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxAxisXWeight.SelectedIndexChanged
        Set_TabAxis_X()
        TabAxis.Refresh()
    End Sub

    ''' <summary>
    ''' Both samples are redrawn on every paint. The Y axis is a vertical line through the
    ''' horizontal centre of gbxAxisYSample, from 10 pixels below its top to 5 pixels above its
    ''' bottom. For a box at (300, 20) of size 60 by 150, it runs at x = 330 from y = 30 to y = 165.
    ''' </summary>
    Private Sub TabAxis_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabAxis.Paint
        '' dessin du ligne Axis X
        e.Graphics.DrawLine(Declarations.thePen_AxisX, gbxAxisXSample.Location.X * 4, CSng(gbxAxisXSample.Location.Y + gbxAxisXSample.Height / 2), gbxAxisXSample.Width - 2 * gbxAxisXSample.Location.X, CSng(gbxAxisXSample.Location.Y + gbxAxisXSample.Height / 2))
        '' Dessing du ligne Axis Y
        e.Graphics.DrawLine(Declarations.thePen_AxisY, CSng(gbxAxisYSample.Location.X + gbxAxisYSample.Width / 2), gbxAxisYSample.Location.Y + 10, CSng(gbxAxisYSample.Location.X + gbxAxisYSample.Width / 2), gbxAxisYSample.Location.Y + gbxAxisYSample.Height - 5)
    End Sub

    ''' <summary>
    ''' Works the same way as Set_TabAxis_X, but for the Y axis pen, with the same dotted blue Auto
    ''' default.
    ''' </summary>
    Private Sub Set_TabAxis_Y()


        If rbnAxisYAuto.Checked = True Then
            Declarations.thePen_AxisY.DashStyle = Drawing2D.DashStyle.Dot
            Declarations.thePen_AxisY.Color = Color.Blue
            Declarations.thePen_AxisY.Width = 1

        ElseIf rbnAxisYCustom.Checked = True Then
            If cbxAxisYStyle.SelectedIndex = 0 Then
                Declarations.thePen_AxisY.DashStyle = Drawing2D.DashStyle.Dot
            ElseIf cbxAxisYStyle.SelectedIndex = 1 Then
                Declarations.thePen_AxisY.DashStyle = Drawing2D.DashStyle.Solid
            End If

            If cbxAxisYWeight.SelectedIndex = 0 Then ' normal
                Declarations.thePen_AxisY.Width = 1

            ElseIf cbxAxisYWeight.SelectedIndex = 1 Then 'medium
                Declarations.thePen_AxisY.Width = 2

            ElseIf cbxAxisYWeight.SelectedIndex = 2 Then 'strong
                Declarations.thePen_AxisY.Width = 3

            Else
                Declarations.thePen_AxisY.Width = 1

            End If
        End If

    End Sub

    ''' <summary>
    ''' Auto disables the Y axis style, colour and weight controls, and leaving Auto enables them
    ''' again.
    ''' </summary>
    Private Sub rbnAxisYAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnAxisYAuto.CheckedChanged
        If rbnAxisYAuto.Checked = True Then
            cbxAxisYStyle.Enabled = False
            cbxAxisYColor.Enabled = False
            cbxAxisYWeight.Enabled = False
        Else
            cbxAxisYStyle.Enabled = True
            cbxAxisYColor.Enabled = True
            cbxAxisYWeight.Enabled = True
        End If
    End Sub

    Private Sub rbnAxisYCustom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnAxisYCustom.CheckedChanged
        If rbnAxisYCustom.Checked = True Then
            cbxAxisYStyle.Enabled = True
            cbxAxisYColor.Enabled = True
            cbxAxisYWeight.Enabled = True
        Else
            cbxAxisYStyle.Enabled = False
            cbxAxisYColor.Enabled = False
            cbxAxisYWeight.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Each Y style or weight change rebuilds the Y pen and repaints TabAxis.
    ''' </summary>
    Private Sub cbxAxisYStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxAxisYStyle.SelectedIndexChanged
        Set_TabAxis_Y()
        TabAxis.Refresh()

    End Sub

    Private Sub cbxAxisYWeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxAxisYWeight.SelectedIndexChanged
        Set_TabAxis_Y()
        TabAxis.Refresh()

    End Sub

    Private Sub FormatData_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    End Sub

    ''' <summary>
    ''' Only the text settings are copied here; the pens and background were already updated when
    ''' they were picked. A new text brush is built from the preview colour.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Declarations.Glazing_font = rtbText.Font
        Declarations.colorText = rtbText.ForeColor
        Declarations.brushText = New SolidBrush(Declarations.colorText)
        Me.Close()
        ' The refresh comes after Close so FrmSpectra repaints with the font, colour and pens now
        ' held in Declarations.
        FrmSpectra.Refresh()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing here does not undo pen or background changes that were already written to
        ' Declarations; it only discards the text preview.
        Me.Close()
    End Sub
End Class
