''' <summary>
''' Shows a glazing composition in an OpenGL view and lets the user rotate, zoom, pan and recolour
''' it, with a slider for transparency. Each interaction writes shared globals (RotateLeft,
''' RotateRight, ZoomIn, iMouseLocationX/Y, the colour variables, iTransparent) and then repaints
''' SimpleOpenGlControl1, whose Paint handler calls RenderScene. Many handlers then call
''' FrmPrincipale.saveImage when nFlag_CompositioonVitrage is set. The form sets or clears that flag
''' itself when it is dragged past either horizontal limit and closes. The cross cursor acts as a
''' mode: it lets a left drag pan the view and stops the mouse wheel from zooming.
''' </summary>
Public Class frmCompositionVitrage3D
    Dim keyValue As Integer
    ''' <summary>
    ''' X position recorded on every mouse press, for any button; a non-left release compares it
    ''' with iMouseDes to turn the view, then resets both to 0.
    ''' </summary>
    Dim iMouseLeave As Integer
    Dim iMouseDes As Integer
    Const SRCCOPY As Integer = &HCC0020 '13369376
    Dim retour As Short 'variable permettant de fixer la réusssite ou non de l'opération de conversion
    ''' <summary>
    ''' Press position of a left click made while the cross cursor is active; MouseMove derives the
    ''' pan offsets from it.
    ''' </summary>
    Dim midleMouseX As Integer
    Dim midleMouseY As Integer
    ''' <summary>
    ''' True only between a left press in cross-cursor mode and the next left release; MouseMove
    ''' pans only while it is set.
    ''' </summary>
    Dim midleMousedown As Boolean = False
    Dim diffX As Integer
    Dim diffY As Integer
    ''' <summary>
    ''' Stays False until Load has finished, so slider changes made while the form is being built do
    ''' not trigger an image save.
    ''' </summary>
    Dim bIsLoadComplete As Boolean = False
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The OpenGL contexts are created before InitGL so that its GL calls have a rendering
        ' context to act on.
        SimpleOpenGlControl1.InitializeContexts()
        InitGL()

    End Sub


    Public Sub frmCompositionVitrage3D1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The view is set before anything else, using the pan offsets kept from earlier use and
        ' the form's height and width rather than the control's.
        SetView(iMouseLocationX, iMouseLocationY, Me.Height, Me.Width)
        getStoreColor()
        frmCompositionVitrage3D_ChangeColor()
        frmCompositionVitrage3D_Translation()
        ' The transparency slider starts 180 pixels right of the toolbar's left edge and stretches
        ' over the rest of its width; Resize repeats this placement.
        SliderTransparent.Location = New System.Drawing.Point(ToolStrip1.Location.X + 180, ToolStrip1.Location.Y + 5)
        SliderTransparent.Size = New Size(ToolStrip1.Width - 180, SliderTransparent.Height)
        SliderTransparent.Text = "  " & SliderTransparent.Value & "%"
        ' Set last, so ValueChanged events raised while the slider is set up do not repaint and
        ' save.
        bIsLoadComplete = True
    End Sub
    Sub frmCompositionVitrage3D_Translation()
        ' Each caption and tooltip comes from a global translated string, so switching language
        ' only needs this method to run again.
        Me.Text = sfrmCompositionVitrage3D_Text
        ToolStripButton4.ToolTipText = TradText400
        BorderstylecolorToolStripMenuItem.Text = TradText401
        SolarcolorToolStripMenuItem.Text = TradText402
        VitragecolorToolStripMenuItem.Text = TradText403
        BackGroundcolorToolStripMenuItem.Text = TradText405
        BorderstylecolorToolStripMenuItem.Text = TradText401
        VitragecolorToolStripMenuItem.Text = TradText403
        BackGroundcolorToolStripMenuItem.Text = TradText405

        ToolStripButton4.ToolTipText = TradText410
        Zoomin_virtage.ToolTipText = TradText411
        Zoomout_vitage.ToolTipText = TradText412
        Translation.ToolTipText = TradText413
        Table_color.ToolTipText = TradText414
        RotationLeft.ToolTipText = TradText416
        RotationRight.ToolTipText = TradText417
        DefaultColorToolStripMenuItem.Text = TradText418
        CouchColorToolStripMenuItem.Text = TradText421

    End Sub
    Private Sub frmCompositionVitrage3D_ChangeColor()
        ' Fixed RGB triples give the tab control a blue colour scheme, with warm tones for the
        ' hovered tab.
        TabControl_Graphic_PDF_DAT.ColorScheme.TabBackground = Color.FromArgb(&HC4, &HDA, &HFA)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabBackground2 = Color.FromArgb(&HC4, &HDA, &HFA)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemBackground = Color.FromArgb(&HEC, &HF3, &HFC)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemBackground2 = Color.FromArgb(&HBF, &HD6, &HF6)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemBorder = Color.FromArgb(&H0, &H35, &H9A)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemBorderDark = Color.FromArgb(&H75, &HA6, &HF1)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemBorderLight = Color.White
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemHotBackground = Color.FromArgb(&HFF, &HF9, &HED)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemHotBackground2 = Color.FromArgb(&HFF, &HF0, &HC7)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemHotBorder = Color.FromArgb(&H0, &H0, &H80)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemHotBorderDark = Color.FromArgb(&H0, &H0, &H80)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemHotBorderLight = Color.FromArgb(&H0, &H0, &H80)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemSelectedBackground = Color.FromArgb(&HE9, &HED, &HFE)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemSelectedBackground2 = Color.FromArgb(&H8E, &HB3, &HE7)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemSelectedBorder = Color.FromArgb(&H3B, &H61, &H9C)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemSelectedBorderDark = Color.White
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemSelectedBorderLight = Color.White
        TabControl_Graphic_PDF_DAT.ColorScheme.TabPanelBackground = Color.FromArgb(&H8E, &HB3, &HE7)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabPanelBackground2 = Color.FromArgb(&HDF, &HED, &HFE)
        TabControl_Graphic_PDF_DAT.ColorScheme.TabPanelBorder = Color.FromArgb(&H3B, &H61, &H9C)
        ' The Dimension panel repeats the TabPanelBackground, TabPanelBackground2 and
        ' TabPanelBorder colours, so it blends with the tab panel around it.
        Me.TabControlPanel_Dimension.Style.BackColor1.Color = Color.FromArgb(&H8E, &HB3, &HE7)
        Me.TabControlPanel_Dimension.Style.BackColor2.Color = Color.FromArgb(&HDF, &HED, &HFE)
        Me.TabControlPanel_Dimension.Style.BorderColor.Color = Color.FromArgb(&H3B, &H61, &H9C)
    End Sub
#Region "Gestion du store"
    Private Sub getStoreColor()
        Dim row As Integer
        Dim col As Integer
        ' Index 0 reads the first row of the store grid, when a blind was chosen there (no row
        ' before that). An index above zero takes the colour from
        ' the cboStore05 selection, not from cboStore02. An index of -1 leaves Store_color
        ' unchanged.
        If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
            ' Both guards are needed: the grid may have no rows, and its first row may have an
            ' empty cell 4.
            If frmChooseStore.ControlStore.T_grdSelectionStore.RowCount > 0 AndAlso frmChooseStore.ControlStore.T_grdSelectionStore.Rows(0).Cells(4).Value <> "" Then
                Dim sdk As String
                sdk = frmChooseStore.ControlStore.T_grdSelectionStore.Rows(0).Cells(4).Value
                sdk = sdk.ToLower
                ' Only the first two hyphens are replaced, starting at character 1, so "a-b-c-d"
                ' becomes "a b c-d".
                sdk = Replace(sdk, "-", " ", 1, 2)
            End If
        ElseIf FrmPrincipale.cboStore02.SelectedIndex > 0 Then
            Dim idx As Integer = FrmPrincipale.cboStore05.SelectedIndex
            Store_color = SelectionColor_Store(idx)

        End If

    End Sub
#End Region
    Private Sub frmCompositionVitrage3D1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try


            ' The image is saved before the menu check below, so saving does not depend on the
            ' grid data.
            If nFlag_CompositioonVitrage Then
                FrmPrincipale.saveImage()
            End If
            ' The film-colour menu starts disabled and is enabled if any of the first
            ' cboNbVerre.Text glazing rows has a width (cell 4) or height (cell 7) under 84. For
            ' example, widths of "80" and heights of "100" enable it. Any conversion error is
            ' swallowed, leaving the menu as far as the loop got.
            CouchColorToolStripMenuItem.Enabled = False
            Dim iBouvellementComposantVitrage, i As Short
            For iBouvellementComposantVitrage = 0 To FrmPrincipale.cboNbVerre.Text - 1
                If FrmPrincipale.T_grdCarEne_Vitrages.Rows(iBouvellementComposantVitrage).Cells(4).Value <> "" Or FrmPrincipale.T_grdCarEne_Vitrages.Rows(iBouvellementComposantVitrage).Cells(7).Value <> "" Then
                    Dim sLargeur As String = CSng(Val((getNum(FrmPrincipale.T_grdCarEne_Vitrages.Rows(iBouvellementComposantVitrage).Cells(4).Value)))) 'recuperer largeur en numérique
                    Dim sHauteur As String = CSng(Val((getNum(FrmPrincipale.T_grdCarEne_Vitrages.Rows(iBouvellementComposantVitrage).Cells(7).Value))))
                    If sLargeur < 84 Or sHauteur < 84 Then
                        CouchColorToolStripMenuItem.Enabled = True
                    End If
                End If
            Next iBouvellementComposantVitrage

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmCompositionVitrage3D1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        SetView(iMouseLocationX, iMouseLocationY, Me.Height, Me.Width)
        SliderTransparent.Location = New System.Drawing.Point(ToolStrip1.Location.X + 180, ToolStrip1.Location.Y + 5)
        SliderTransparent.Size = New Size(ToolStrip1.Width - 180, SliderTransparent.Height)

    End Sub

    Private Sub SimpleOpenGlControl1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SimpleOpenGlControl1.MouseMove
        Try
            If midleMousedown Then

                SimpleOpenGlControl1.Cursor = Cursors.Cross
                ' Pan offsets from the press point: with a press at (200, 100) and the mouse at
                ' (210, 120), diffX = 210 - 2 = 208 and diffY = -(120 - 50) = -70. The view is
                ' then shifted to (158, -170). The Y axis is negated because screen Y grows
                ' downward.
                diffX = CType(e.X - (midleMouseX / 100), Integer)
                diffY = CType(-(e.Y - (midleMouseY / 2)), Integer)
                ' The shifted offsets are also stored globally, so later resizes, loads and resets
                ' reuse this pan position.
                iMouseLocationX = diffX - 50
                iMouseLocationY = diffY - 100
                SetView(diffX - 50, diffY - 100, Me.Height, Me.Width)
                SimpleOpenGlControl1.Refresh()
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub SimpleOpenGlControl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SimpleOpenGlControl1.Paint
        Try
            ' The scene is drawn first, so saveImage runs only after the new frame is in place.
            RenderScene()
            If nFlag_CompositioonVitrage Then
                FrmPrincipale.saveImage()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleOpenGlControl1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleOpenGlControl1.Resize
        ' The view is recomputed from the form's size, not the control's, like the form's own
        ' Resize handler.
        SetView(iMouseLocationX, iMouseLocationY, Me.Height, Me.Width)
    End Sub
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        ' Both track bars write the same RotateRight value; the last one moved decides the angle.
        RotateRight = TrackBar2.Value
        SimpleOpenGlControl1.Refresh()
    End Sub
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        RotateRight = TrackBar1.Value
        SimpleOpenGlControl1.Refresh()
    End Sub

    Private Sub SimpleOpenGlControl1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SimpleOpenGlControl1.MouseWheel

        ' In pan mode (cross cursor) the wheel does not zoom. Wheel up lowers ZoomIn by 5 and
        ' wheel down raises it by 5, the opposite sign of the zoom-in button.
        If SimpleOpenGlControl1.Cursor <> Cursors.Cross Then
            ' Widening the control by one pixel and restoring it raises its Resize event, which
            ' runs SetView again around the zoom change. There is no explicit Refresh here.
            SimpleOpenGlControl1.Width = SimpleOpenGlControl1.Width + 1
            If e.Delta > 0 Then
                ZoomIn = ZoomIn - 5
            ElseIf e.Delta < 0 Then
                ZoomIn = ZoomIn + 5
            End If
            SimpleOpenGlControl1.Width = SimpleOpenGlControl1.Width - 1
        End If
        If nFlag_CompositioonVitrage Then
            FrmPrincipale.saveImage()
        End If
    End Sub

    Private Sub Zoomin_virtage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zoomin_virtage.Click
        ' Leaving pan mode here means the wheel zooms again afterward.
        SimpleOpenGlControl1.Cursor = Cursors.Default
        SimpleOpenGlControl1.Width = SimpleOpenGlControl1.Width + 1
        ZoomIn = ZoomIn + 5
        SimpleOpenGlControl1.Width = SimpleOpenGlControl1.Width - 1
        Try
            SimpleOpenGlControl1.Refresh()
            If nFlag_CompositioonVitrage Then
                FrmPrincipale.saveImage()

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Zoomout_vitage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zoomout_vitage.Click
        SimpleOpenGlControl1.Cursor = Cursors.Default
        SimpleOpenGlControl1.Width = SimpleOpenGlControl1.Width + 1
        ZoomIn = ZoomIn - 5
        SimpleOpenGlControl1.Width = SimpleOpenGlControl1.Width - 1
        Try
            SimpleOpenGlControl1.Refresh()
            If nFlag_CompositioonVitrage Then
                FrmPrincipale.saveImage()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleOpenGlControl1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SimpleOpenGlControl1.MouseUp
        ' A left release only ends panning. Any other button turns the view horizontally by a
        ' tenth of the drag distance.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            midleMousedown = False
        Else

            iMouseDes = e.Location.X
            SimpleOpenGlControl1.Width = SimpleOpenGlControl1.Width + 1
            If iMouseLeave > iMouseDes Then
                ' A drag from X 300 to 250 gives 150 - 5 = 145. A 47-pixel drag gives 150 - 4.7 =
                ' 145.3, which CType rounds to 145.
                RotateLeft = CType(RotateLeft - ((iMouseLeave - iMouseDes) / 10), Integer)
            ElseIf iMouseLeave < iMouseDes Then
                RotateLeft = CType(RotateLeft + ((iMouseDes - iMouseLeave) / 10), Integer)
            End If

            SimpleOpenGlControl1.Width = SimpleOpenGlControl1.Width - 1
            iMouseDes = 0
            iMouseLeave = 0
        End If
        If nFlag_CompositioonVitrage Then
            FrmPrincipale.saveImage()

        End If
    End Sub


    Private Sub frmCompositionVitrage3D_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' Dragging the form left of the screen edge closes it, sets the save flag and has the main
        ' form redraw and save the image. Dragging it past iLocationXComposition closes it, clears
        ' the flag and uses the main form's other drawing routine.
        If Me.Location.X < 0 Then
            Me.Close()
            nFlag_CompositioonVitrage = True
            FrmPrincipale.Draw_frmCompositionVitrage3D_DragDrop()
            FrmPrincipale.saveImage()
        ElseIf Me.Location.X > iLocationXComposition Then
            Me.Close()
            nFlag_CompositioonVitrage = False
            FrmPrincipale.Draw_frmCompositionVitrage_Virtage3D()
        End If

    End Sub

#Region "Conversion"
    Function Conversion_Bmp2Jpg(ByVal MyPath As String)
        ' Both file names come from the same base path, so "pic" reads pic.bmp and writes pic.jpg;
        ' the call's status code is kept in retour.
        retour = ConvertBMP2JPG(MyPath & ".bmp", MyPath & ".jpg", 100)


    End Function
#End Region

    Private Sub BorderstylecolorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorderstylecolorToolStripMenuItem.Click
        Dim colorDialog As New ColorDialog
        If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Border_color = colorDialog.Color
            SimpleOpenGlControl1.Refresh()
        End If
        If nFlag_CompositioonVitrage Then
            FrmPrincipale.saveImage()

        End If
    End Sub

    Private Sub VitragecolorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VitragecolorToolStripMenuItem.Click
        Dim colorDialog As New ColorDialog
        If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Vitrage_color = colorDialog.Color
            SimpleOpenGlControl1.Refresh()
        End If
        If nFlag_CompositioonVitrage Then
            FrmPrincipale.saveImage()

        End If
    End Sub

    Private Sub BackGroundcolorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackGroundcolorToolStripMenuItem.Click
        Dim colorDialog As New ColorDialog
        If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            BackGround_color = colorDialog.Color
            SimpleOpenGlControl1.Refresh()
        End If
        If nFlag_CompositioonVitrage Then
            FrmPrincipale.saveImage()

        End If
    End Sub


    Private Sub SimpleOpenGlControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SimpleOpenGlControl1.MouseDown
        iMouseLeave = e.Location.X
        ' iMouseLeave was recorded above for every button, so a right drag can rotate on release.
        ' A pan starts only for a left press while the Translation button has set the cross
        ' cursor.
        If e.Button = Windows.Forms.MouseButtons.Left And SimpleOpenGlControl1.Cursor = Cursors.Cross Then
            midleMouseX = e.X
            midleMouseY = e.Y
            midleMousedown = True
            ' The offsets are cleared at the start of each pan.
            diffX = 0
            diffY = 0
        End If

    End Sub


    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' Resets rotation and zoom to fixed starting values and leaves pan mode. The stored pan
        ' offsets iMouseLocationX/Y are kept, so SetView reuses them.
        RotateLeft = 150
        RotateRight = 10
        ZoomIn = -160
        SetView(iMouseLocationX, iMouseLocationY, Me.Height, Me.Width)
        Try
            SimpleOpenGlControl1.Refresh()
            SimpleOpenGlControl1.Cursor = Cursors.Default
            If nFlag_CompositioonVitrage Then
                FrmPrincipale.saveImage()

            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Translation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Translation.Click
        ' The cross cursor is the pan-mode marker checked by MouseDown and MouseWheel; the zoom
        ' buttons and the reset button clear it.
        SimpleOpenGlControl1.Cursor = Cursors.Cross
    End Sub

    Private Sub RotationLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationLeft.Click
        SimpleOpenGlControl1.Width = SimpleOpenGlControl1.Width + 1
        ' Turns the view by the same 5-unit step a 50-pixel right drag gives; the width nudge
        ' reruns SetView as in the zoom handlers.
        RotateLeft = RotateLeft - 5
        SimpleOpenGlControl1.Width = SimpleOpenGlControl1.Width - 1
        Try
            SimpleOpenGlControl1.Refresh()
            If nFlag_CompositioonVitrage Then
                FrmPrincipale.saveImage()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RotationRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationRight.Click
        SimpleOpenGlControl1.Width = SimpleOpenGlControl1.Width + 1
        RotateLeft = RotateLeft + 5
        SimpleOpenGlControl1.Width = SimpleOpenGlControl1.Width - 1
        Try
            SimpleOpenGlControl1.Refresh()
            If nFlag_CompositioonVitrage Then
                FrmPrincipale.saveImage()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SolarcolorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SolarcolorToolStripMenuItem.Click
        Dim colorDialog As New ColorDialog
        If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Solar_color = colorDialog.Color
            ' Form.Refresh also repaints child controls, so the OpenGL view redraws with the new
            ' solar colour.
            Refresh()

        End If
        If nFlag_CompositioonVitrage Then
            FrmPrincipale.saveImage()

        End If
    End Sub

    Private Sub DefaultColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultColorToolStripMenuItem.Click
        ' Restores all six colour globals to fixed values, including Store_color, so any colour
        ' getStoreColor picked is replaced.
        BackGround_color = Color.FromArgb(255, 255, 255)
        Vitrage_color = Color.FromArgb(255, 128, 0)
        Border_color = Color.FromArgb(0, 128, 255)
        Store_color = Color.FromArgb(153, 0, 0)
        Solar_color = Color.FromArgb(255, 255, 0)
        FilmColor = Color.FromArgb(255, 64, 64)
        SimpleOpenGlControl1.Refresh()
        If nFlag_CompositioonVitrage Then
            FrmPrincipale.saveImage()

        End If
    End Sub

    Private Sub CouchColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouchColorToolStripMenuItem.Click
        Dim colorDialog As New ColorDialog
        If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' This menu is only enabled when the form's Paint handler has found a pane under 84 in
            ' width or height.
            FilmColor = colorDialog.Color
            Refresh()

        End If

    End Sub

    Private Sub SliderTransparent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SliderTransparent.ValueChanged
        ' The slider's percentage is turned into a fraction, so a value of 40 gives 0.4.
        iTransparent = SliderTransparent.Value / 100
        SimpleOpenGlControl1.Refresh()
        Try

            ' Before Load finishes, the view is still repainted but no image is saved.
            If bIsLoadComplete Then
                SimpleOpenGlControl1.Refresh()
                If nFlag_CompositioonVitrage Then
                    FrmPrincipale.saveImage()

                End If
            End If

            ' The caption is refreshed on every change, such as "  40%", matching the format set
            ' in Load.
            SliderTransparent.Text = "  " & SliderTransparent.Value & "%"
        Catch ex As Exception

        End Try
    End Sub

End Class
