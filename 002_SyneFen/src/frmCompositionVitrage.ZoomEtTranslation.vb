' Lets the user adjust how the glazing composition is displayed: zoom level, drag offset, font and
' colours, plus a timer-driven triangle animation and closing the form when it is dragged past
' either horizontal limit. Each zoom counter comes in two copies: suffix 1 is used when
' FrmPrincipale's Check_Graphic is ticked and suffix 2 when Check_Disposition is, with Graphic
' winning if both are. The PictComp cursor doubles as a mode flag, since a Cross cursor enables
' drag translation and the zoom handlers set it back to Default. Zoom direction reaches Zoom
' through the CursorPanwest field, so callers set it first, and handlers change shared fields and
' then call Refresh to repaint.
Partial Public Class frmCompositionVitrage
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub FontToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FontToolStripMenuItem.Click
        Dim FontBox As New FontDialog()
        FontBox.ShowColor = True
        If FontBox.ShowDialog() = DialogResult.OK Then
            Vitrage_font = FontBox.Font
            Text_color = FontBox.Color
        End If
        ' Refresh runs even when the dialog is cancelled, unlike the colour handlers below, which
        ' repaint only on OK.
        Refresh()
    End Sub

    Private Sub BorderstylecolorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BorderstylecolorToolStripMenuItem.Click
        Dim BorderBox As New ColorDialog()
        Dim BorderResult As DialogResult = BorderBox.ShowDialog()

        If BorderResult = DialogResult.OK Then

            Border_color = BorderBox.Color

            Refresh()


        End If
    End Sub

    Private Sub PictComp_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictComp.MouseMove
        ' Dragging only works after a left press or the Translation button has set the Cross
        ' cursor; with any other cursor, movement does nothing, not even a repaint.
        If PictComp.Cursor = Cursors.Cross Then
            If (e.Button = MouseButtons.Left) Then
                If (IsLeftMouseDown) Then
                    ' The offset is absolute, not accumulated: it is the pointer position minus a
                    ' fixed 150 and 250. A pointer at (150, 250) gives zero offset, and a new drag
                    ' jumps to the pointer rather than continuing from the previous offset.
                    Count_tranlation_axisX = e.X - 150
                    Count_tranlation_axisY = e.Y - 250
                End If
            ElseIf (e.Button = MouseButtons.Right) Then
                If (IsRightMouseDown) Then
                End If
            End If

            ' Repaints on every move while the cursor is Cross, even when no button is held.
            Refresh()
        End If
    End Sub

    Private Sub PictComp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictComp.MouseDown
        If (e.Button = MouseButtons.Left) Then
            IsLeftMouseDown = True
            If FrmPrincipale.Check_Graphic.Checked Then

                ' A left press nudges the active zoom counter by 0.0001 and switches to the Cross
                ' cursor, so the same press arms dragging in PictComp_MouseMove.
                Count_zoomin_Virtage1 = Count_zoomin_Virtage1 + 1 / 10000

            ElseIf FrmPrincipale.Check_Disposition.Checked Then

                Count_zoomin_Virtage2 = Count_zoomin_Virtage2 + 1 / 10000
            End If
            PictComp.Cursor = Cursors.Cross
        ElseIf (e.Button = MouseButtons.Right) Then
            IsRightMouseDown = True

        ElseIf (e.Button = MouseButtons.Middle) Then
            IsMiddleMouseDown = True

        End If
    End Sub

    Private Sub PictComp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictComp.MouseUp

        If (e.Button = MouseButtons.Left) Then
            ' The cursor stays Cross after release, so later moves still repaint, but the offset
            ' only changes while this flag is set.
            IsLeftMouseDown = False
        ElseIf (e.Button = MouseButtons.Right) Then
            IsRightMouseDown = False
        End If
    End Sub

    Public Sub Zoomin_virtage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zoomin_virtage.Click
        ' Setting CursorPanwest before Zoom selects the zoom-in branch. Resetting the cursor to
        ' Default afterwards disarms dragging until the next left press.
        CursorPanwest = Cursors.PanWest
        Zoom()
        PictComp.Cursor = Cursors.Default
    End Sub

    Private Sub Zoomout_vitage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zoomout_vitage.Click

        If FrmPrincipale.Check_Graphic.Checked Then


            If Count_zoomout_Virtage1 > 0.2 Or Count_zoomin_Virtage1 > 0.2 Then
                ' The zoom-out value is derived from the zoom-in value, not from its own previous
                ' value. E.g. zoom-in 1.0 gives zoom-out 0.9 here, Zoom then subtracts 0.05 to get
                ' 0.85, and zoom-in becomes 0.85 too. A step therefore removes 0.15 while zoom-in
                ' is above about 0.61 and 0.1 below that, stopping once both counters are about
                ' 0.2 or less.
                Count_zoomout_Virtage1 = Count_zoomin_Virtage1 - 1 / 10

                CursorPanwest = Cursors.No
                Zoom()
                PictComp.Cursor = Cursors.Default

            End If

        ElseIf FrmPrincipale.Check_Disposition.Checked Then

            If Count_zoomout_Virtage2 > 0.2 Or Count_zoomin_Virtage2 > 0.2 Then
                ' Same stepping rule for Disposition mode, using the suffix-2 counters.
                Count_zoomout_Virtage2 = Count_zoomin_Virtage2 - 1 / 10

                CursorPanwest = Cursors.No
                Zoom()
                PictComp.Cursor = Cursors.Default
            End If
        End If
    End Sub

    Private Sub Translation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Translation.Click
        If FrmPrincipale.Check_Graphic.Checked Then

            ' Like a left press on PictComp, this arms dragging by adding 0.0001 to the active
            ' zoom counter and setting the Cross cursor; the offset only changes once the user
            ' drags.
            Count_zoomin_Virtage1 = Count_zoomin_Virtage1 + 1 / 10000
            PictComp.Cursor = Cursors.Cross

        ElseIf FrmPrincipale.Check_Disposition.Checked Then

            Count_zoomin_Virtage2 = Count_zoomin_Virtage2 + 1 / 10000
            PictComp.Cursor = Cursors.Cross
        End If
    End Sub

    Private Sub PictComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictComp.Click
    End Sub

    ''' <summary>
    ''' Applies one zoom step to the active mode's counters, chosen by CursorPanwest. PanWest adds
    ''' 0.07 to zoom-in only while it is below 1.6, so it can end slightly above, e.g. 1.59 becomes
    ''' 1.66. No takes 0.05 from zoom-out while it is above 0.51, then copies zoom-out into zoom-in.
    ''' Any other CursorPanwest value changes nothing but still repaints.
    ''' </summary>
    Public Sub Zoom()

        If FrmPrincipale.Check_Graphic.Checked Then

            If CursorPanwest = Cursors.PanWest Then
                If (Count_zoomin_Virtage1 < 1.6) Then
                    Count_zoomin_Virtage1 = Count_zoomin_Virtage1 + 7 / 100
                End If
                Count_zoomin_Virtage1 = Count_zoomin_Virtage1

            ElseIf CursorPanwest = Cursors.No Then
                If (Count_zoomout_Virtage1 > 0.51) Then
                    Count_zoomout_Virtage1 = Count_zoomout_Virtage1 - 5 / 100
                Else
                    Count_zoomin_Virtage1 = Count_zoomout_Virtage1
                End If
                ' This copy runs on both branches, so after a zoom-out step the two counters are
                ' equal.
                Count_zoomin_Virtage1 = Count_zoomout_Virtage1

            End If
        ElseIf FrmPrincipale.Check_Disposition.Checked Then

            If CursorPanwest = Cursors.PanWest Then
                If (Count_zoomin_Virtage2 < 1.6) Then
                    Count_zoomin_Virtage2 = Count_zoomin_Virtage2 + 7 / 100
                End If
                Count_zoomin_Virtage2 = Count_zoomin_Virtage2

            ElseIf CursorPanwest = Cursors.No Then
                If (Count_zoomout_Virtage2 > 0.51) Then
                    Count_zoomout_Virtage2 = Count_zoomout_Virtage2 - 5 / 100
                Else
                    Count_zoomin_Virtage2 = Count_zoomout_Virtage2
                End If
                Count_zoomin_Virtage2 = Count_zoomout_Virtage2

            End If
        End If

        Refresh()
    End Sub

    Private Sub ToolStripButton4_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If FrmPrincipale.Check_Graphic.Checked Then
            ' Because the PanWest step in Zoom runs afterwards, the active zoom-in counter ends at
            ' 0.97, not 0.9. The offset is zeroed even when neither mode checkbox is ticked.
            Count_zoomin_Virtage1 = 0.9
            Count_zoomout_Virtage1 = 1.6
        ElseIf FrmPrincipale.Check_Disposition.Checked Then
            Count_zoomin_Virtage2 = 0.9
            Count_zoomout_Virtage2 = 1.6
        End If
        Count_tranlation_axisX = 0
        Count_tranlation_axisY = 0
        CursorPanwest = Cursors.PanWest

        Zoom()
        PictComp.Cursor = Cursors.Default
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Each tick draws a triangle directly on the form and lowers Height_Air by 10, so the
        ' triangle climbs 10 pixels per tick. Once Height_Air is 20 or less, ticks draw nothing.
        If Height_Air > 20 Then

            Dim g_Img As Graphics
            Dim brush_Obj As Drawing2D.PathGradientBrush
            Dim tb_Points() As Point
            Dim p1 As Point           '//si la garde d'air air est à 0.2 m et supérieur.
            Dim p2 As Point
            Dim p3 As Point

            ReDim tb_Points(2)

            ' The apex sits at the centre Fac_timer*(LastX_timer + Scale_timer*Taille_timer/2) at
            ' scaled height 1200, and the base corners are 100 units either side at height 1500,
            ' all scaled by Fac_timer before Height_Air is added. E.g. Fac_timer 0.5, centre 400
            ' and Height_Air 50 give apex (200, 650) and base (250, 800) and (150, 800). Point
            ' narrows the Single values to whole pixels.
            p1 = New Point(CSng(Fac_timer * (LastX_timer + (Scale_timer * Taille_timer) / 2)), CSng(Fac_timer * 1200) + CSng(Height_Air))
            tb_Points(0) = p1
            p2 = New Point(CSng(Fac_timer * (LastX_timer + (Scale_timer * Taille_timer) / 2 + 100)), CSng(Fac_timer * 1500) + CSng(Height_Air))
            tb_Points(1) = p2

            p3 = New Point(CSng(Fac_timer * (LastX_timer + (Scale_timer * Taille_timer) / 2 - 100)), CSng(Fac_timer * 1500) + CSng(Height_Air))
            tb_Points(2) = p3

            Height_Air = Height_Air - 10
            g_Img = Me.CreateGraphics()

            ' Clearing with BackColor wipes the previous tick's triangle, because this drawing
            ' happens outside the Paint event on a fresh Graphics each tick.
            g_Img.Clear(Me.BackColor)

            Using yellowBrush As New SolidBrush(Color.Yellow)
                g_Img.FillPolygon(yellowBrush, tb_Points)
            End Using

            ' The gradient fill covers the yellow fill: white at the centre fading to red at the
            ' apex, yellow at the right base corner and lime at the left one, following point
            ' order.
            brush_Obj = New Drawing2D.PathGradientBrush(tb_Points)

            brush_Obj.CenterColor = Color.White

            Dim list_couleursSurround() As Color = {Color.Red, Color.Yellow, Color.Lime}

            brush_Obj.SurroundColors = list_couleursSurround

            g_Img.FillPolygon(brush_Obj, tb_Points)

            brush_Obj.Dispose()
            g_Img.Dispose()

        End If

    End Sub

    Private Sub frmCompositionVitrage_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' Dragging the form past the left screen edge or beyond iLocationXComposition closes it
        ' and asks FrmPrincipale to redraw the composition in the matching mode. The flag records
        ' which limit was crossed (True for left) and is set before those calls. Disposition takes
        ' precedence over Graphic here, the reverse of the zoom handlers, and Check_Graphic3D
        ' picks the 3D variant.
        If Me.Location.X < 0 Then
            Me.Close()
            nFlag_CompositioonVitrage = True

            If FrmPrincipale.Check_Disposition.Checked Then
                FrmPrincipale.Draw_frmCompositionDisposition_DragDrop()
            ElseIf FrmPrincipale.Check_Graphic.Checked Then
                If FrmPrincipale.Check_Graphic3D.Checked Then
                    FrmPrincipale.Draw_frmCompositionVitrage3D_DragDrop()
                Else
                    FrmPrincipale.Draw_frmCompositionVitrage_DragDrop()
                End If
            End If
        ElseIf Me.Location.X > iLocationXComposition Then
            Me.Close()
            nFlag_CompositioonVitrage = False

            If FrmPrincipale.Check_Disposition.Checked Then
                FrmPrincipale.Draw_frmCompositionVitrage_Disposition()
            ElseIf FrmPrincipale.Check_Graphic.Checked Then
                If FrmPrincipale.Check_Graphic3D.Checked Then
                    FrmPrincipale.Draw_frmCompositionVitrage_Virtage3D()
                Else
                    FrmPrincipale.Draw_frmCompositionVitrage_Virtage()
                End If
            End If
        End If
    End Sub

    Private Sub DefaultColorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DefaultColorToolStripMenuItem.Click
        ' Restores six default colours; Text_color and Vitrage_font keep whatever the user last
        ' chose.
        BackGround_color = Color.FromArgb(255, 255, 255)
        Vitrage_color = Color.FromArgb(255, 128, 0)
        Border_color = Color.FromArgb(0, 128, 255)
        Store_color = Color.FromArgb(153, 0, 0)
        Solar_color = Color.FromArgb(255, 255, 0)

        FilmColor = Color.FromArgb(255, 64, 64)
        Refresh()
    End Sub

    Private Sub CouchColorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CouchColorToolStripMenuItem.Click

        Dim CouchBox As New ColorDialog()
        Dim CouchResult As DialogResult = CouchBox.ShowDialog()

        If CouchResult = DialogResult.OK Then

            ' This menu sets FilmColor, the same field DefaultColorToolStripMenuItem_Click resets.
            FilmColor = CouchBox.Color
            Refresh()

        End If
    End Sub

End Class
