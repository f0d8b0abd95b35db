' Builds a 3D OpenGL view of a glazing unit through the Tao bindings and FreeGLUT: glass panes and
' their sub-layers, thin film slabs, border blocks in the gaps, cylinder-and-cone markers, store
' slats or sheets, and surrounding obstacles, all driven by FrmPrincipale controls and shared
' state such as Verre_Renamed, Emn and the colour settings. InitGL sets the fixed render state and
' runs glutInit once, and SetView builds an orthographic projection that carries the zoom and both
' rotations, then leaves the modelview matrix current. RenderScene clears the frame and lays every
' part out along x from pane thicknesses and gap widths. Each box is drawn by a helper that resets
' the modelview matrix, so positions are absolute scene coordinates and do not depend on earlier
' parts. Each box is a scaled solid GLUT unit cube with a unit-cube outline drawn over it in
' wireFrameColor.
Imports Tao.Platform.Windows
Imports Tao.OpenGl
Imports Tao.FreeGlut

Module Drawing3D
    ' default color of wire frame
    Private wireFrameColor As Single() = {1.0!, 1.0!, 1.0!, 1.0!} 'alpha 0=transparent, 1= opaque
    ''' <summary>
    ''' Starts True so the first InitGL call runs glutInit; InitGL sets it False right after, so
    ''' later calls (for example after the view is rebuilt) skip the second init. If an exception is
    ''' raised before that assignment the flag stays True and the next call tries again.
    ''' </summary>
    Public flagGlutInit As Boolean = True

    Sub EnableLighting()
        ' Create light components
        Dim ambientLight As Single() = {1.0!, 1.0!, 0.8!, 1.0!}
        Dim diffuseLight As Single() = {20.0!, 50.0!, -50.0!, 1.0!}
    End Sub
    ''' <summary>
    ''' Sets the global GL state that RenderScene depends on: alpha blending for the translucent
    ''' glass and film colours, depth testing, flat shading and smoothed points and lines. Any
    ''' exception is caught and discarded, so a failure leaves whatever state was already set.
    ''' </summary>
    Public Sub InitGL()
        Try
            ' Setup the basic OpenGL drawing state to use.
            ' Set background color.
            Gl.glClearColor(BackGround_color.R / 256, BackGround_color.G / 256, BackGround_color.B / 256, 1.0)
            Gl.glShadeModel(Gl.GL_FLAT) ' Enable Flat Shading
            ' Saves the enable flags as they were before the glEnable/glDisable calls below, on
            ' the attribute stack.
            Gl.glPushAttrib(Gl.GL_ENABLE_BIT)
            Gl.glEnable(Gl.GL_DEPTH_TEST)   ' Enables Depth Testing
            Gl.glEnable(Gl.GL_BLEND) ' Enable blending (for transparency)
            ' Standard "over" blending: a fragment with alpha a contributes a times its colour and
            ' keeps 1 - a of the colour already in the buffer, which is what lets panes with alpha
            ' iTransparent and films with alpha 0.3 show the parts behind them.
            Gl.glBlendFunc(Gl.GL_SRC_ALPHA, Gl.GL_ONE_MINUS_SRC_ALPHA)
            Gl.glDisable(Gl.GL_TEXTURE_2D) ' Disable texturing for faster drawing
            Gl.glEnable(Gl.GL_POINT_SMOOTH) ' Enable anti-aliasing
            Gl.glEnable(Gl.GL_LINE_SMOOTH)
            Gl.glHint(Gl.GL_POINT_SMOOTH_HINT, Gl.GL_NICEST)
            Gl.glHint(Gl.GL_LINE_SMOOTH_HINT, Gl.GL_NICEST)
            EnableLighting()
            ' glutInit is needed here because the helpers draw with GLUT shapes and
            ' glutStrokeString; the flag keeps it to a single call.
            If (flagGlutInit) Then
                Glut.glutInit()
            End If
            flagGlutInit = False
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the projection from the module-level ZoomIn, RotateRight and RotateLeft values. The
    ''' height argument is replaced by 670, so the viewport is a 1340 by 1340 square whose
    ''' lower-left corner is (x1 - 500, y1 - 250).
    ''' </summary>
    Public Sub SetView(ByVal x1 As Integer, ByVal y1 As Integer, ByVal height As Integer, ByVal width As Integer)
        ' Setup Viewport
        height = 670
        ' The viewport is square, so one unit spans the same number of pixels on both axes of the
        ' square ortho box below and the model is not stretched.
        Gl.glViewport(x1 - 500, y1 - 250, 2 * height, 2 * height)
        Gl.glMatrixMode(Gl.GL_PROJECTION)
        Gl.glLoadIdentity()
        ' Half-extent of the view volume: 670 / 2 = 335 scene units.
        Dim d05height As Single = height / 2
        If height = 0 Then height = 1
        Try
            ' ZoomIn moves all four side planes inwards by the same amount, which enlarges the
            ' model on screen; with ZoomIn = 35 the visible x and y range is -300 to 300. Near
            ' -335 and far 670 keep eye-space z from -670 to 335 visible, which covers boxes
            ' placed down to z = -150.
            Gl.glOrtho(-d05height + ZoomIn, d05height - ZoomIn, -d05height + ZoomIn, d05height - ZoomIn, -d05height, d05height * 2)
            ' The rotations go onto the projection matrix, not the modelview, so they survive the
            ' glLoadIdentity that every draw helper issues on the modelview matrix.
            Gl.glRotatef(RotateRight, 1.0!, 0.0!, 0.0!) ' Rotate aroud x-axis
            Gl.glRotatef(RotateLeft, 0.0!, 1.0!, 0.0!) ' Rotate aroud y-axis
            ' Leaves the modelview matrix current; the draw helpers call glLoadIdentity and rely
            ' on it acting on modelview, otherwise they would erase this projection.
            Gl.glMatrixMode(Gl.GL_MODELVIEW)
            Gl.glLoadIdentity()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Draws one frame. It reads the pane count from cboNbVerre and takes one of four branches,
    ''' each of which reads pane thicknesses and gap widths, then draws in this order: store parts,
    ''' obstacles, border blocks, markers, film slabs, glass. Pane i occupies x from the sum of all
    ''' earlier panes and gaps to that sum plus its own thickness, starting at x = 0. Translucent
    ''' films and glass are drawn last, so they blend over the opaque parts already in the buffer.
    ''' </summary>
    Public Sub RenderScene()

        Dim Count As Integer
        Dim Count2 As Short

        Dim decalage As Single
        Dim Step_Renamed As Short
        Dim dblVitrage As Single
        Dim shtVitrage As Short
        Dim espace As Integer


        ' Thicknesses of up to four panes and three gaps, indexed from the pane at x = 0 outwards.
        ' Declared without a type, they hold Object values and every sum below is late-bound
        ' arithmetic.
        Dim aintPositionVerre(3)
        Dim dblEpaisseurLame(3)
        Dim dblEpaisseur As Single


        ' Clears whatever modelview the previous frame left; the helpers load identity again for
        ' each box anyway.
        Gl.glLoadIdentity()
        Gl.glClearColor(BackGround_color.R / 256, BackGround_color.G / 256, BackGround_color.B / 256, 1.0)
        Gl.glClear(Gl.GL_COLOR_BUFFER_BIT Or Gl.GL_DEPTH_BUFFER_BIT)
        ' Paired with the glPopMatrix at the end of the method.
        Gl.glPushMatrix()

        decalage = 0
        espace = 10
        Step_Renamed = 1

        ' Glass colour takes its alpha from iTransparent, so pane opacity is set by that shared
        ' value rather than by Vitrage_color.
        Dim aintColorVerre() As Single = {CSng(Vitrage_color.R / 256), CSng(Vitrage_color.G / 256), CSng(Vitrage_color.B / 256), CSng(iTransparent)}
        Dim aintColorPoteau() As Single = {CSng(Border_color.R / 256), CSng(Border_color.G / 256), CSng(Border_color.B / 256), 1}

        Dim aintColorStore() As Single = {CSng(Store_color.R / 256), CSng(Store_color.G / 256), CSng(Store_color.B / 256), 1.0!}
        Dim aintColorSun() As Single = {0.7890625!, 0.99609375!, 0.4375!, 1.0!}

        Dim aintColorSolar() As Single = {CSng(Solar_color.R / 256), CSng(Solar_color.G / 256), CSng(Solar_color.B / 256), 1.0!}
        ' Same RGB as aintColorSolar with alpha 0.2, and aintColorFilm below uses alpha 0.3, so
        ' both draw translucent under the blending set by InitGL.
        Dim aintColorSunCircle() As Single = {CSng(Solar_color.R / 256), CSng(Solar_color.G / 256), CSng(Solar_color.B / 256), 0.2!}
        Dim aintColorFilm() As Single = {CSng(FilmColor.R / 256), CSng(FilmColor.G / 256), CSng(FilmColor.B / 256), 0.3!}

        ' Resets all four slots, so branches for fewer panes leave the unused slots at 0.
        For Count = 0 To 3
            aintPositionVerre(Count) = 0
            dblEpaisseurLame(Count) = 0
        Next

        ' decalage is the rotation angle in degrees handed to the venetian store slats. Index 0 of
        ' cboStore02 selects the single-sheet store, which ignores it; otherwise cboStore06
        ' indexes 0 to 4 give 10, 25, 45, 60 and 90, and any other index leaves it at 0.
        Select Case FrmPrincipale.cboStore02.SelectedIndex
            Case 0
                decalage = 10
            Case Else
                Select Case FrmPrincipale.cboStore06.SelectedIndex
                    Case 0
                        decalage = 10
                    Case 1
                        decalage = 25
                    Case 2
                        decalage = 45
                    Case 3
                        decalage = 60
                    Case 4
                        decalage = 90
                End Select

        End Select

        Try
            ' ReDim clears Emn to zeros before Trouve_Emn refills it. If Trouve_Emn fails, the
            ' error is discarded and Emn stays zero, so no film slab is drawn this frame, because
            ' each film test needs a value above 0.
            ReDim Emn(4, 2)
            frmCompositionVitrage.Trouve_Emn()
        Catch ex As Exception
        End Try

        dblVitrage = 0

        ' CDbl raises on non-numeric text, and this test is outside any Try, so the exception goes
        ' to the caller. A numeric count other than 1 to 4 matches no branch, and nothing is drawn
        ' between the push and the pop.
        If CDbl(FrmPrincipale.cboNbVerre.Text) = 1 Then
            ' With one pane only lblEpaisseurDeVerre03 is read, the same label that gives the
            ' outermost pane in every branch. Val returns 0 when the text has no leading number,
            ' so an unreadable label gives a zero-thickness pane. Step_Renamed is 1, so the
            ' multiplication keeps the value as read.
            aintPositionVerre(0) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.lblEpaisseurDeVerre03.Text)) * Step_Renamed
            ' The store is drawn only when chkStore00 is both checked and enabled; the empty
            ' ElseIf below covers the remaining case and draws nothing.
            If FrmPrincipale.chkStore00.CheckState = CheckState.Checked And FrmPrincipale.chkStore00.Enabled = True Then
                If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
                    Select Case FrmPrincipale.cboStore00.SelectedIndex
                        Case 0
                            ' The mdlx argument is the pane's outer face at x = P0. Index 0 places
                            ' the sheet 15 units beyond that face, index 1 at x = -15, on the
                            ' other side of the pane.
                            cboStore00_DarwStore_Toile(1, 0, aintPositionVerre(0), 0, aintColorStore)
                        Case 1
                            cboStore00_DarwStore_Toile(1, 1, aintPositionVerre(0), 0, aintColorStore)
                    End Select
                Else
                    Select Case FrmPrincipale.cboStore00.SelectedIndex
                        Case 0
                            ' Slats start at y = 10. Index 1 passes 360 - decalage, which tilts
                            ' the slats the opposite way from the index 0 side.
                            cboStore00_DarwStore_Venitien(1, 0, aintPositionVerre(0), 10, decalage, aintColorStore)
                        Case 1
                            cboStore00_DarwStore_Venitien(1, 1, aintPositionVerre(0), 10, 360 - decalage, aintColorStore)
                    End Select
                End If
            ElseIf FrmPrincipale.chkStore00.CheckState = CheckState.Unchecked Or FrmPrincipale.chkStore00.Enabled = False Then
            End If
            dblEpaisseur = aintPositionVerre(0)
            ' With one pane the obstacles are placed against x = P0, the outer face of the single
            ' pane.
            PaintObstale(CInt(FrmPrincipale.cboNbVerre.Text), dblEpaisseur)
            For Count = 1 To 3
                ' Column 1 of a Verre_Renamed row gates the film checks for that pane. An Emn
                ' value strictly between 0 and 30 puts a 1-unit film slab on one face: column 1 on
                ' the face at x = P0, column 2 on the face at x = -1 to 0.
                If Verre_Renamed(Count, 1) <> 0 Then
                    If Emn(Count, 1) < 30 And Emn(Count, 1) > 0 Then
                        If Count = 1 Then
                            DrawGlass(aintPositionVerre(0), 200, 200, 150, 1, aintColorFilm)
                        End If
                    End If
                    If Emn(Count, 2) < 30 And Emn(Count, 2) > 0 Then
                        If Count = 1 Then
                            DrawGlass(-1, 200, 200, 150, 1, aintColorFilm)
                        End If
                    End If
                End If
            Next

            ' Columns 2 to 6 of row Count hold sub-layer thicknesses. When columns 2 and 3 are
            ' both nonzero, row 1 is drawn as stacked boxes from x = 0, and each box advances the
            ' next start by its thickness minus 1; for example, layers of 3 and 3 give boxes at x
            ' = 0 and x = 2. Nothing is drawn for a row whose columns 2 to 6 are all zero.
            shtVitrage = 0
            For Count = 1 To 3
                shtVitrage = 0
                For Count2 = 2 To 6
                    If Verre_Renamed(Count, Count2) <> 0 Then
                        If Verre_Renamed(Count, 2) <> 0 And Verre_Renamed(Count, 3) <> 0 Then
                            If Count = 1 Then
                                DrawGlass(shtVitrage, 200, 200, 150, Verre_Renamed(Count, Count2), aintColorVerre)
                                shtVitrage = shtVitrage + Verre_Renamed(Count, Count2) - 1
                            End If
                        Else
                            ' Reached for any row, not only row 1, when some column is nonzero but
                            ' columns 2 and 3 are not both set. The whole pane is then drawn at x
                            ' = 0, and dblVitrage grows by P0 - 1 for each such column.
                            DrawGlass(0, 200, 200, 150, aintPositionVerre(0), aintColorVerre)
                            dblVitrage = dblVitrage + aintPositionVerre(0) - 1
                        End If
                    End If
                Next
            Next


            ' The x passed here is 100 beyond dblVitrage, which in this branch is built only by
            ' the loop above.
            Draw_Sun(dblVitrage + 100, 275, 120, 150, 0, aintColorSolar)
            Draw_Sun_Circle(dblVitrage + 100, 275, 120, 150, 0, aintColorSunCircle)

        ElseIf CDbl(FrmPrincipale.cboNbVerre.Text) = 2 Then

            ' Pane 0, at x = 0, comes from label 02 and pane 1 from label 03, so label 03 always
            ' gives the outermost pane. The single gap comes from cboEpaisseurDeLame02.
            aintPositionVerre(0) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.lblEpaisseurDeVerre02.Text)) * Step_Renamed
            aintPositionVerre(1) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.lblEpaisseurDeVerre03.Text)) * Step_Renamed

            dblEpaisseurLame(0) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.cboEpaisseurDeLame02.Text)) * Step_Renamed

            ' Total depth of the unit. For example, panes 4 and 6 with a 16-unit gap give 26,
            ' which PaintObstale uses as the outer edge of its frame slabs.
            dblEpaisseur = aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1)
            dblEpaisseur *= Step_Renamed

            If FrmPrincipale.chkStore00.CheckState = CheckState.Checked And FrmPrincipale.chkStore00.Enabled = True Then
                If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
                    Select Case FrmPrincipale.cboStore00.SelectedIndex
                        Case 0
                            ' Index 0 puts the store beyond the outer face (26 + 15 = 41 in the
                            ' 4/16/6 example). Index 1 passes gap start plus half the gap minus
                            ' 10, and the store routine adds 10 back, so the sheet centres in the
                            ' gap at 4 + 8 = 12. Index 2 uses the fixed x = -15.
                            cboStore00_DarwStore_Toile(2, 0, aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1), 0, aintColorStore)
                        Case 1
                            cboStore00_DarwStore_Toile(2, 1, aintPositionVerre(0) + dblEpaisseurLame(0) / 2 - 10, 0, aintColorStore)
                        Case 2
                            cboStore00_DarwStore_Toile(2, 2, aintPositionVerre(0), 0, aintColorStore)
                    End Select
                Else
                    Select Case FrmPrincipale.cboStore00.SelectedIndex
                        Case 0
                            ' Slats outside or inside start at y = 10 with ten slats, covering 0
                            ' to 200; slats in the gap start at y = 30 with eight slats, covering
                            ' 20 to 180, which stays clear of the 20-unit border blocks at the top
                            ' and bottom of the gap.
                            cboStore00_DarwStore_Venitien(2, 0, aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1), 10, decalage, aintColorStore)
                        Case 1
                            cboStore00_DarwStore_Venitien(2, 1, aintPositionVerre(0) + dblEpaisseurLame(0) / 2 - 10, 30, decalage, aintColorStore)
                        Case 2
                            cboStore00_DarwStore_Venitien(2, 2, aintPositionVerre(0), 10, 360 - decalage, aintColorStore)
                    End Select
                End If
            ElseIf FrmPrincipale.chkStore00.CheckState = CheckState.Unchecked Or FrmPrincipale.chkStore00.Enabled = False Then
            End If
            ' Obstacles are drawn before the glass so that the translucent panes drawn later blend
            ' over them.
            PaintObstale(CInt(FrmPrincipale.cboNbVerre.Text), dblEpaisseur)

            ' cboGaz02 indexes 0 and 1 fill the gap with two border blocks, one at y 0 to 20 and
            ' one at y 180 to 200, each spanning the full gap width in x and 150 units of depth.
            If FrmPrincipale.cboGaz02.SelectedIndex < 2 Then
                DrawGlass(aintPositionVerre(0), 20, 20, 150, dblEpaisseurLame(0), aintColorPoteau)
                DrawGlass(aintPositionVerre(0), 200, 20, 150, dblEpaisseurLame(0), aintColorPoteau)
            End If

            ' Index 2 draws markers instead: seven pairs at the gap centre, at y about 40 and 140,
            ' stepping back in depth from z = 0 to z = -150 in 25-unit steps, unless
            ' boolOptLameDaire02 is set.
            If FrmPrincipale.cboGaz02.SelectedIndex = 2 Then
                If Not boolOptLameDaire02 Then
                    For Count = 0 To 6
                        DrawCylin(aintPositionVerre(0) + dblEpaisseurLame(0) / 2, 50, 20, 50 * Count, 1, aintColorSun)
                        DrawCylin(aintPositionVerre(0) + dblEpaisseurLame(0) / 2, 150, 20, 50 * Count, 1, aintColorSun)
                    Next
                End If
            End If


            ' Film positions for two panes. Row 1 is the outer pane: column 1 puts its slab on the
            ' outermost face at P0 + L0 + P1, and column 2 just inside the gap at P0 + L0 - 1. Row
            ' 2 is the pane at x = 0: column 1 puts its slab at P0, and column 2 at -1.
            For Count = 1 To 3
                If Verre_Renamed(Count, 1) <> 0 Then
                    If Emn(Count, 1) < 30 And Emn(Count, 1) > 0 Then
                        If Count = 1 Then
                            DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1), 200, 200, 150, 1, aintColorFilm)
                        ElseIf Count = 2 Then
                            DrawGlass(aintPositionVerre(0), 200, 200, 150, 1, aintColorFilm)
                        End If
                    End If
                    If Emn(Count, 2) < 30 And Emn(Count, 2) > 0 Then
                        If Count = 1 Then
                            DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) - 1, 200, 200, 150, 1, aintColorFilm)
                        ElseIf Count = 2 Then
                            DrawGlass(-1, 200, 200, 150, 1, aintColorFilm)
                        End If
                    End If


                End If
            Next

            ' shtVitrage restarts at 0 for each row, so sub-layer offsets never carry over between
            ' panes.
            shtVitrage = 0
            For Count = 1 To 3
                shtVitrage = 0
                ' When column 3 is zero the pane is drawn as one block with its label thickness:
                ' row 1 at the outer pane position P0 + L0, and row 2 at x = 0.
                If Verre_Renamed(Count, 3) = 0 Then
                    If (Count = 1) Then
                        DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0), 200, 200, 150, aintPositionVerre(1), aintColorVerre)
                    ElseIf (Count = 2) Then
                        DrawGlass(0, 200, 200, 150, aintPositionVerre(0), aintColorVerre)
                    End If
                Else
                    For Count2 = 2 To 6

                        If Verre_Renamed(Count, Count2) <> 0 Then
                            If Verre_Renamed(Count, 2) <> 0 And Verre_Renamed(Count, 3) <> 0 Then
                                If Count = 1 Then
                                    ' Here each sub-layer starts 1 unit after the end of the
                                    ' previous one; layers of 3 and 3 on the outer pane in the
                                    ' 4/16/6 example are drawn at x = 20 and x = 24.
                                    DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + shtVitrage, 200, 200, 150, Verre_Renamed(Count, Count2), aintColorVerre)
                                    shtVitrage = shtVitrage + Verre_Renamed(Count, Count2) + 1
                                ElseIf (Count = 2) Then
                                    DrawGlass(shtVitrage, 200, 200, 150, Verre_Renamed(Count, Count2), aintColorVerre)
                                    shtVitrage = shtVitrage + Verre_Renamed(Count, Count2) + 1
                                End If
                            End If
                        End If
                    Next
                End If
            Next

            ' In this branch the x passed to Draw_Sun and Draw_Sun_Circle is the full depth plus
            ' 100, 126 in the 4/16/6 example.
            dblVitrage = aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1)
            Draw_Sun(dblVitrage + 100, 275, 120, 150, 0, aintColorSolar)
            Draw_Sun_Circle(dblVitrage + 100, 275, 120, 150, 0, aintColorSunCircle)

        ElseIf CDbl(FrmPrincipale.cboNbVerre.Text) = 3 Then
            ' Three panes use labels 01, 02 and 03 and gaps 01 and 02, again from x = 0 outwards,
            ' so label 03 and gap 02 are the outermost.
            aintPositionVerre(0) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.lblEpaisseurDeVerre01.Text)) * Step_Renamed
            aintPositionVerre(1) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.lblEpaisseurDeVerre02.Text)) * Step_Renamed
            aintPositionVerre(2) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.lblEpaisseurDeVerre03.Text)) * Step_Renamed
            dblEpaisseurLame(0) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.cboEpaisseurDeLame01.Text)) * Step_Renamed
            dblEpaisseurLame(1) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.cboEpaisseurDeLame02.Text)) * Step_Renamed
            ' With Step_Renamed at 1, this second multiply leaves the sum unchanged.
            dblEpaisseur = aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2)
            dblEpaisseur *= Step_Renamed
            If FrmPrincipale.chkStore00.CheckState = CheckState.Checked And FrmPrincipale.chkStore00.Enabled = True Then
                If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
                    Select Case FrmPrincipale.cboStore00.SelectedIndex
                        Case 0
                            ' Store positions for three panes: index 0 outside, indexes 1 and 2
                            ' centred in the outer and inner gap (after the +10 added by the store
                            ' routine), index 3 inside at x = -15.
                            cboStore00_DarwStore_Toile(3, 0, aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2), 0, aintColorStore)
                        Case 1
                            cboStore00_DarwStore_Toile(3, 1, aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) / 2 - 10, 0, aintColorStore)
                        Case 2
                            cboStore00_DarwStore_Toile(3, 2, aintPositionVerre(0) + dblEpaisseurLame(0) / 2 - 10, 0, aintColorStore)
                        Case 3
                            cboStore00_DarwStore_Toile(3, 3, aintPositionVerre(0), 0, aintColorStore)
                    End Select
                Else
                    Select Case FrmPrincipale.cboStore00.SelectedIndex
                        Case 0
                            cboStore00_DarwStore_Venitien(3, 0, aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2), 10, decalage, aintColorStore)
                        Case 1
                            cboStore00_DarwStore_Venitien(3, 1, aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) / 2 - 10, 30, decalage, aintColorStore)
                        Case 2
                            cboStore00_DarwStore_Venitien(3, 2, aintPositionVerre(0) + dblEpaisseurLame(0) / 2 - 10, 30, decalage, aintColorStore)
                        Case 3
                            cboStore00_DarwStore_Venitien(3, 3, aintPositionVerre(0), 10, 360 - decalage, aintColorStore)
                    End Select
                End If
            ElseIf FrmPrincipale.chkStore00.CheckState = CheckState.Unchecked Or FrmPrincipale.chkStore00.Enabled = False Then
            End If

            PaintObstale(CInt(FrmPrincipale.cboNbVerre.Text), dblEpaisseur)
            ' Each gap has its own border-block control: cboGaz02 for the outer gap starting at P0
            ' + L0 + P1, and cboGaz01 for the inner gap starting at P0.
            If FrmPrincipale.cboGaz02.SelectedIndex < 2 Then
                DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1), 20, 20, 150, dblEpaisseurLame(1), aintColorPoteau)
                DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1), 200, 20, 150, dblEpaisseurLame(1), aintColorPoteau)
            End If
            If FrmPrincipale.cboGaz01.SelectedIndex < 2 Then
                DrawGlass(aintPositionVerre(0), 20, 20, 150, dblEpaisseurLame(0), aintColorPoteau)
                DrawGlass(aintPositionVerre(0), 200, 20, 150, dblEpaisseurLame(0), aintColorPoteau)
            End If
            ' Markers go into one gap at most: the outer gap when cboGaz02 is at index 2,
            ' otherwise the inner gap when cboGaz01 is at index 2.
            If FrmPrincipale.cboGaz02.SelectedIndex = 2 Then
                If Not boolOptLameDaire02 Then
                    For Count = 0 To 6
                        DrawCylin(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) / 2, 50, 20, 50 * Count, 1, aintColorSun)
                        DrawCylin(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) / 2, 150, 20, 50 * Count, 1, aintColorSun)
                    Next
                End If
            ElseIf FrmPrincipale.cboGaz01.SelectedIndex = 2 Then
                If Not boolOptLameDaire02 Then
                    For Count = 0 To 6
                        DrawCylin(aintPositionVerre(0) + dblEpaisseurLame(0) / 2, 50, 20, 50 * Count, 1, aintColorSun)
                        DrawCylin(aintPositionVerre(0) + dblEpaisseurLame(0) / 2, 150, 20, 50 * Count, 1, aintColorSun)
                    Next
                End If
            End If
            ' Row 1 is the outermost pane and row 3 the pane at x = 0. Column 1 puts a slab on the
            ' pane's outer face and column 2 one unit before its inner face, so row 3 column 2
            ' lands at x = -1.
            For Count = 1 To 3
                If Verre_Renamed(Count, 1) <> 0 Then
                    If Emn(Count, 1) < 30 And Emn(Count, 1) > 0 Then
                        If Count = 1 Then
                            DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2), 200, 200, 150, 1, aintColorFilm)
                        ElseIf Count = 2 Then
                            DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1), 200, 200, 150, 1, aintColorFilm)
                        ElseIf Count = 3 Then
                            DrawGlass(aintPositionVerre(0), 200, 200, 150, 1, aintColorFilm)
                        End If
                    End If
                    If Emn(Count, 2) < 30 And Emn(Count, 2) > 0 Then
                        If Count = 1 Then
                            DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) - 1, 200, 200, 150, 1, aintColorFilm)
                        ElseIf Count = 2 Then
                            DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) - 1, 200, 200, 150, 1, aintColorFilm)
                        ElseIf Count = 3 Then
                            DrawGlass(-1, 200, 200, 150, 1, aintColorFilm)
                        End If
                    End If
                End If
            Next


            ' With columns 2 and 3 both set, sub-layers in this branch are packed with no spacing:
            ' each starts where the previous one ends.
            shtVitrage = 0
            For Count = 1 To 3
                shtVitrage = 0
                If Verre_Renamed(Count, 3) = 0 Then
                    If Count = 1 Then
                        DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1), 200, 200, 150, aintPositionVerre(2), aintColorVerre)
                    ElseIf Count = 2 Then
                        DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0), 200, 200, 150, aintPositionVerre(1), aintColorVerre)
                    ElseIf Count = 3 Then
                        DrawGlass(0, 200, 200, 150, aintPositionVerre(0), aintColorVerre)
                    End If
                Else
                    For Count2 = 2 To 6
                        If Verre_Renamed(Count, Count2) <> 0 Then
                            If Verre_Renamed(Count, 2) <> 0 And Verre_Renamed(Count, 3) <> 0 Then
                                If Count = 1 Then
                                    DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + shtVitrage, 200, 200, 150, Verre_Renamed(Count, Count2), aintColorVerre)
                                    shtVitrage = shtVitrage + Verre_Renamed(Count, Count2)
                                ElseIf Count = 2 Then
                                    DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + shtVitrage, 200, 200, 150, Verre_Renamed(Count, Count2), aintColorVerre)
                                    shtVitrage = shtVitrage + Verre_Renamed(Count, Count2)
                                ElseIf Count = 3 Then
                                    DrawGlass(shtVitrage, 200, 200, 150, Verre_Renamed(Count, Count2), aintColorVerre)
                                    shtVitrage = shtVitrage + Verre_Renamed(Count, Count2)
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            ' Here the x passed to Draw_Sun is the start of the outermost pane plus 100, not the
            ' full depth.
            dblVitrage = aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1)
            Draw_Sun(dblVitrage + 100, 275, 120, 150, 0, aintColorSolar)
            Draw_Sun_Circle(dblVitrage + 100, 275, 120, 150, 0, aintColorSunCircle)

        ElseIf CDbl(FrmPrincipale.cboNbVerre.Text) = 4 Then
            ' Four panes use labels 00 to 03 and gaps 00 to 02, from x = 0 outwards.
            aintPositionVerre(0) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.lblEpaisseurDeVerre00.Text)) * Step_Renamed
            aintPositionVerre(1) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.lblEpaisseurDeVerre01.Text)) * Step_Renamed
            aintPositionVerre(2) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.lblEpaisseurDeVerre02.Text)) * Step_Renamed
            aintPositionVerre(3) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.lblEpaisseurDeVerre03.Text)) * Step_Renamed
            dblEpaisseurLame(0) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.cboEpaisseurDeLame00.Text)) * Step_Renamed
            dblEpaisseurLame(1) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.cboEpaisseurDeLame01.Text)) * Step_Renamed
            dblEpaisseurLame(2) = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.cboEpaisseurDeLame02.Text)) * Step_Renamed
            ' Total depth, for example 4 + 12 + 4 + 12 + 4 + 12 + 4 = 52, is both PaintObstale's
            ' slab edge and the x of the outermost faces below.
            dblEpaisseur = aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2) + dblEpaisseurLame(2) + aintPositionVerre(3)
            dblEpaisseur *= Step_Renamed
            If FrmPrincipale.chkStore00.CheckState = CheckState.Checked And FrmPrincipale.chkStore00.Enabled = True Then
                If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
                    Select Case FrmPrincipale.cboStore00.SelectedIndex
                        Case 0
                            ' Index 0 is outside, indexes 1 to 3 are centred in the outer, middle
                            ' and inner gap, and index 4 is inside at x = -15.
                            cboStore00_DarwStore_Toile(4, 0, aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2) + dblEpaisseurLame(2) + aintPositionVerre(3), 0, aintColorStore)
                        Case 1
                            cboStore00_DarwStore_Toile(4, 1, aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2) + dblEpaisseurLame(2) / 2 - 10, 0, aintColorStore)
                        Case 2
                            cboStore00_DarwStore_Toile(4, 2, aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) / 2 - 10, 0, aintColorStore)
                        Case 3
                            cboStore00_DarwStore_Toile(4, 3, aintPositionVerre(0) + dblEpaisseurLame(0) / 2 - 10, 0, aintColorStore)
                        Case 4
                            cboStore00_DarwStore_Toile(4, 4, aintPositionVerre(0), 0, aintColorStore)
                    End Select
                Else
                    Select Case FrmPrincipale.cboStore00.SelectedIndex
                        Case 0
                            cboStore00_DarwStore_Venitien(4, 0, aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2) + dblEpaisseurLame(2) + aintPositionVerre(3), 10, decalage, aintColorStore)
                        Case 1
                            cboStore00_DarwStore_Venitien(4, 1, aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2) + dblEpaisseurLame(2) / 2 - 10, 30, decalage, aintColorStore)
                        Case 2
                            cboStore00_DarwStore_Venitien(4, 2, aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) / 2 - 10, 30, decalage, aintColorStore)
                        Case 3
                            cboStore00_DarwStore_Venitien(4, 3, aintPositionVerre(0) + dblEpaisseurLame(0) / 2 - 10, 30, decalage, aintColorStore)
                        Case 4
                            cboStore00_DarwStore_Venitien(4, 4, aintPositionVerre(0), 10, 360 - decalage, aintColorStore)
                    End Select
                End If
            ElseIf FrmPrincipale.chkStore00.CheckState = CheckState.Unchecked Or FrmPrincipale.chkStore00.Enabled = False Then
            End If
            PaintObstale(CInt(FrmPrincipale.cboNbVerre.Text), dblEpaisseur)
            ' Border blocks are tested gap by gap, so any combination of the three gaps can have
            ' them.
            If FrmPrincipale.cboGaz00.SelectedIndex < 2 Then
                DrawGlass(aintPositionVerre(0), 20, 20, 150, dblEpaisseurLame(0), aintColorPoteau)
                DrawGlass(aintPositionVerre(0), 200, 20, 150, dblEpaisseurLame(0), aintColorPoteau)
            End If
            If FrmPrincipale.cboGaz01.SelectedIndex < 2 Then
                DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1), 20, 20, 150, dblEpaisseurLame(1), aintColorPoteau)
                DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1), 200, 20, 150, dblEpaisseurLame(1), aintColorPoteau)
            End If
            If FrmPrincipale.cboGaz02.SelectedIndex < 2 Then
                DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2), 20, 20, 150, dblEpaisseurLame(2), aintColorPoteau)
                DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2), 200, 20, 150, dblEpaisseurLame(2), aintColorPoteau)
            End If
            ' Checked in the order outer gap (cboGaz02), middle (cboGaz01), inner (cboGaz00); only
            ' the first gap at index 2 gets markers.
            If FrmPrincipale.cboGaz02.SelectedIndex = 2 Then
                If Not boolOptLameDaire02 Then
                    For Count = 0 To 6
                        DrawCylin(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2) + dblEpaisseurLame(2) / 2, 50, 20, 50 * Count, 1, aintColorSun)
                        DrawCylin(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2) + dblEpaisseurLame(2) / 2, 150, 20, 50 * Count, 1, aintColorSun)
                    Next
                End If
            ElseIf FrmPrincipale.cboGaz01.SelectedIndex = 2 Then
                If Not boolOptLameDaire02 Then
                    For Count = 0 To 6
                        DrawCylin(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) / 2, 50, 20, 50 * Count, 1, aintColorSun)
                        DrawCylin(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) / 2, 150, 20, 50 * Count, 1, aintColorSun)
                    Next
                End If
            ElseIf FrmPrincipale.cboGaz00.SelectedIndex = 2 Then
                If Not boolOptLameDaire02 Then
                    For Count = 0 To 6
                        DrawCylin(aintPositionVerre(0) + dblEpaisseurLame(0) / 2, 50, 20, 50 * Count, 1, aintColorSun)
                        DrawCylin(aintPositionVerre(0) + dblEpaisseurLame(0) / 2, 150, 20, 50 * Count, 1, aintColorSun)
                    Next
                End If
            End If


            ' Same film rule as the other branches, over rows 1 to 4. Row 4 is the pane at x = 0,
            ' so its column 2 slab sits at x = -1.
            For Count = 1 To 4
                If Verre_Renamed(Count, 1) <> 0 Then
                    If Emn(Count, 1) < 30 And Emn(Count, 1) > 0 Then
                        If Count = 1 Then
                            DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2) + dblEpaisseurLame(2) + aintPositionVerre(3), 200, 200, 150, 1, aintColorFilm)
                        ElseIf Count = 2 Then
                            DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2), 200, 200, 150, 1, aintColorFilm)
                        ElseIf Count = 3 Then
                            DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1), 200, 200, 150, 1, aintColorFilm)
                        ElseIf Count = 4 Then
                            DrawGlass(aintPositionVerre(0), 200, 200, 150, 1, aintColorFilm)
                        End If
                    End If

                    If Emn(Count, 2) < 30 And Emn(Count, 2) > 0 Then
                        If Count = 1 Then
                            DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2) + dblEpaisseurLame(2) - 1, 200, 200, 150, 1, aintColorFilm)
                        ElseIf Count = 2 Then
                            DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) - 1, 200, 200, 150, 1, aintColorFilm)
                        ElseIf Count = 3 Then
                            DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) - 1, 200, 200, 150, 1, aintColorFilm)
                        ElseIf Count = 4 Then
                            DrawGlass(-1, 200, 200, 150, 1, aintColorFilm)
                        End If
                    End If
                End If
            Next

            ' Single-block panes from outermost (row 1) to x = 0 (row 4), used when column 3 of
            ' the row is zero.
            shtVitrage = 0
            For Count = 1 To 4
                shtVitrage = 0
                If Verre_Renamed(Count, 3) = 0 Then
                    If Count = 1 Then
                        DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + aintPositionVerre(2) + dblEpaisseurLame(2), 200, 200, 150, aintPositionVerre(3), aintColorVerre)
                    ElseIf Count = 2 Then
                        DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1), 200, 200, 150, aintPositionVerre(2), aintColorVerre)
                    ElseIf Count = 3 Then
                        DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0), 200, 200, 150, aintPositionVerre(1), aintColorVerre)
                    ElseIf Count = 4 Then
                        DrawGlass(0, 200, 200, 150, aintPositionVerre(0), aintColorVerre)
                    End If
                Else
                    For Count2 = 2 To 6
                        If Verre_Renamed(Count, Count2) <> 0 Then
                            If Verre_Renamed(Count, 2) <> 0 And Verre_Renamed(Count, 3) <> 0 Then
                                If Count = 1 Then
                                    ' The terms are in a different order from the other lines but
                                    ' add up to the same start, the outer face of the third gap.
                                    DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + dblEpaisseurLame(2) + aintPositionVerre(2) + shtVitrage, 200, 200, 150, Verre_Renamed(Count, Count2), aintColorVerre)
                                    shtVitrage = shtVitrage + Verre_Renamed(Count, Count2)
                                ElseIf Count = 2 Then
                                    ' Row 2 sub-layers are drawn 0.5 thinner than their value
                                    ' while the offset still advances by the full value, so a 0.5
                                    ' strip is left between consecutive layers of that pane.
                                    DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + shtVitrage, 200, 200, 150, Verre_Renamed(Count, Count2) - 0.5, aintColorVerre)
                                    shtVitrage = shtVitrage + Verre_Renamed(Count, Count2)
                                ElseIf Count = 3 Then
                                    DrawGlass(aintPositionVerre(0) + dblEpaisseurLame(0) + shtVitrage, 200, 200, 150, Verre_Renamed(Count, Count2), aintColorVerre)
                                    shtVitrage = shtVitrage + Verre_Renamed(Count, Count2)
                                ElseIf Count = 4 Then
                                    DrawGlass(shtVitrage, 200, 200, 150, Verre_Renamed(Count, Count2), aintColorVerre)
                                    shtVitrage = shtVitrage + Verre_Renamed(Count, Count2)
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            ' The sum stops at the start of the outermost pane; its thickness P3 is not added
            ' before the 100 offset.
            dblVitrage = aintPositionVerre(0) + dblEpaisseurLame(0) + aintPositionVerre(1) + dblEpaisseurLame(1) + dblEpaisseurLame(2) + aintPositionVerre(2)
            Draw_Sun(dblVitrage + 100, 275, 120, 150, 0, aintColorSolar)
            Draw_Sun_Circle(dblVitrage + 100, 275, 120, 150, 0, aintColorSunCircle)
        End If
        ' Restores the matrix pushed at the start, but the helpers have already replaced the
        ' modelview with their own loads, so positions never depended on it.
        Gl.glPopMatrix()


        ' Sends the queued commands; buffer swapping is not done here.
        Gl.glFlush()



    End Sub

    ''' <summary>
    ''' Draws the boxes around the unit when ChkPresence_Obst is checked. LasxX is the unit's total
    ''' depth, and the top and bottom slabs run from it back to x = -140 or -90. NumVerre only
    ''' changes the result outside 1 to 4, where some of the blocks are skipped.
    ''' </summary>
    Sub PaintObstale(ByVal NumVerre As Integer, ByVal LasxX As Single)

        Dim aintColorSuperieur() As Single = {CSng(Superieur_Color.R / 256), CSng(Superieur_Color.G / 256), CSng(Superieur_Color.B / 256), 1}
        Dim aintColorIntermediaire() As Single = {CSng(Intermediaire_Color.R / 256), CSng(Intermediaire_Color.G / 256), CSng(Intermediaire_Color.B / 256), 1}
        Dim aintColorInferieur() As Single = {CSng(Inferieur_Color.R / 256), CSng(Inferieur_Color.G / 256), CSng(Inferieur_Color.B / 256), 1}
        Dim aintColorPoteau() As Single = {CSng(Poteau_Color.R / 256), CSng(Poteau_Color.G / 256), CSng(Poteau_Color.B / 256), 1}
        Dim aintColorCloison() As Single = {CSng(Cloison_Color.R / 256), CSng(Cloison_Color.G / 256), CSng(Cloison_Color.B / 256), 1}
        Dim aintColorAllege() As Single = {CSng(Allege_Color.R / 256), CSng(Allege_Color.G / 256), CSng(Allege_Color.B / 256), 1}


        Dim aintColorCloison01() As Single = {0.66015625!, 0.66015625!, 0.66015625!, 0.9!}
        ' Every obstacle shown here is drawn in aintColorStore (dark gray) or aintColorCloison01;
        ' the colours built above from the shared settings are not passed to any call in this
        ' method.
        Dim aintColorStore() As Single = {CSng(Color.DarkGray.R / 256), CSng(Color.DarkGray.G / 256), CSng(Color.DarkGray.B / 256), 1}
        Dim Count As Integer

        ' OptObstacle01 and OptObstacle00 select two layouts; with neither checked, nothing is
        ' drawn.
        If FrmPrincipale.ChkPresence_Obst.CheckState = CheckState.Checked Then
            If FrmPrincipale.OptObstacle01.CheckState = CheckState.Checked Then
                If FrmPrincipale.chkObstacles03.CheckState = CheckState.Checked Then
                    ' The negative thickness makes x2 = LasxX + (-140 - LasxX) = -140, so the slab
                    ' spans x from -140 to LasxX; with LasxX = 26 it is centred at x = -57 and is
                    ' 166 wide. The two calls place it at y 200 to 215 and -15 to 0, just above
                    ' and below the 200-unit-tall glass.
                    DrawObstacle(LasxX, 215, 15, 150, -140 - LasxX, aintColorStore)

                    DrawObstacle(LasxX, 0, 15, 150, -140 - LasxX, aintColorStore)
                Else
                    ' Without chkObstacles03 the frame reaches back only to x = -90.
                    DrawObstacle(LasxX, 215, 15, 150, -90 - LasxX, aintColorStore)
                    DrawObstacle(LasxX, 0, 15, 150, -90 - LasxX, aintColorStore)
                End If

                ' Block from x = -90 to -50 at y 180 to 200; both NumVerre branches make the same
                ' call.
                If FrmPrincipale.chkObstacles00.CheckState = CheckState.Checked Then
                    If NumVerre = 1 Then
                        DrawObstacle(-50, 200, 20, 150, -40, aintColorStore)
                    ElseIf NumVerre > 1 Then
                        DrawObstacle(-50, 200, 20, 150, -40, aintColorStore)
                    End If
                End If

                ' A 20-unit bar at y 85 to 105, from x = -140 to -50 when chkObstacles03 is
                ' checked, otherwise from -90 to -50, drawn only for 1 to 4 panes.
                If FrmPrincipale.chkObstacles01.CheckState = CheckState.Checked Then
                    If NumVerre > 0 And NumVerre < 5 Then
                        If FrmPrincipale.chkObstacles03.CheckState = CheckState.Checked Then
                            DrawObstacle(-140, 105, 20, 150, 90, aintColorStore)
                        Else
                            DrawObstacle(-90, 105, 20, 150, 40, aintColorStore)
                        End If
                    ElseIf NumVerre > 4 Then
                    End If
                End If

                ' 'Partie Inferieur Gauche
                If FrmPrincipale.chkObstacles02.CheckState = CheckState.Checked Then
                    If NumVerre = 1 Then
                        DrawObstacle(-50, 20, 20, 150, -40, aintColorStore)
                    ElseIf NumVerre > 1 Then
                        DrawObstacle(-50, 20, 20, 150, -40, aintColorStore)
                    ElseIf NumVerre > 4 Then
                    End If
                End If

                If FrmPrincipale.chkObstacles03.CheckState = CheckState.Checked Then
                    If NumVerre > 0 And NumVerre < 5 Then
                        ' A 30-unit-thick upright from x = -130 to -100 over the full height 0 to
                        ' 200, 40 deep in z around z = -75.
                        DrawObstacle_Vertical(-130, 200, 110, 200, 40, 30, aintColorStore)
                    ElseIf NumVerre > 4 Then
                    End If
                End If

                ' Draws twenty upright boxes of shrinking depth; the base sits further back when
                ' chkObstacles03 is checked (x from -172, base from -180) than when it is not
                ' (-132 and -140).
                If FrmPrincipale.chkObstacles05.CheckState = CheckState.Checked Then
                    If FrmPrincipale.chkObstacles03.CheckState = CheckState.Checked Then
                        For Count = 1 To 20
                            ' Each box has z = 30 and width = 6 times Count, so its front face
                            ' stays at z = -15 and its back face moves from -21 (Count 1) to -135
                            ' (Count 20); the boxes nest into one shape with stepped depth, all in
                            ' the 0.9-alpha colour.
                            DrawObstacle_Vertical(-172, 80, 30, 80, Count * 6, 20, aintColorCloison01)
                        Next
                        ' Base slab under them at y -10 to 0, spanning z -15 to -135 like the
                        ' deepest box.
                        DrawObstacle_Vertical(-180, 0, 30, 10, 120, 35, aintColorCloison01)
                    ElseIf FrmPrincipale.chkObstacles03.CheckState = CheckState.Unchecked Then
                        For Count = 1 To 20
                            DrawObstacle_Vertical(-132, 80, 30, 80, Count * 6, 20, aintColorCloison01)
                        Next
                        DrawObstacle_Vertical(-140, 0, 30, 10, 120, 35, aintColorCloison01)
                    End If
                End If
            ElseIf FrmPrincipale.OptObstacle00.CheckState = CheckState.Checked Then
                DrawObstacle(LasxX, 215, 15, 150, -90 - LasxX, aintColorStore)

                DrawObstacle(LasxX, 0, 15, 150, -90 - LasxX, aintColorStore)
                If FrmPrincipale.OptObstacle00.CheckState = CheckState.Checked Then
                    DrawObstacle_Vertical(-60, 200, 0, 200, 150, 20, aintColorStore)
                End If

                If FrmPrincipale.chkObstacles05.CheckState = CheckState.Checked Then
                    For Count = 1 To 20
                        DrawObstacle_Vertical(-132, 80, 30, 80, Count * 6, 20, aintColorCloison01)
                    Next
                    DrawObstacle_Vertical(-140, 0, 30, 10, 120, 35, aintColorCloison01)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws three 400-unit lines through the origin. They follow the current modelview; the method
    ''' does not reset it.
    ''' </summary>
    Public Sub DrawAxes()
        Dim len As Single = 200 ' length of the axes

        Try
            ' Draw z-axis in RED
            Gl.glColor3f(1.0!, 0.0!, 0.0!)
            Gl.glBegin(Gl.GL_LINES)
            Gl.glVertex3f(0.0!, 0.0!, -len)
            Gl.glVertex3f(0.0!, 0.0!, len)
            Gl.glEnd()

            ' Draw y-axis in GREEN
            Gl.glColor3f(0.0!, 1.0!, 0.0!)
            Gl.glBegin(Gl.GL_LINES)
            Gl.glVertex3f(0.0!, -len, 0.0!)
            Gl.glVertex3f(0.0!, len, 0.0!)
            Gl.glEnd()

            ' Draw x-axis in BLUE
            Gl.glColor3f(0.0!, 0.0!, 1.0!)
            Gl.glBegin(Gl.GL_LINES)
            Gl.glVertex3f(-len, 0.0!, 0.0!)
            Gl.glVertex3f(len, 0.0!, 0.0!)
            Gl.glEnd()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Draws a box spanning x from x1 to x1 + thickness, y from y1 - height to y1, and z from
    ''' -width to 0, so every part is back-aligned to the z = 0 plane. For example, (0, 200, 200,
    ''' 150, 4) gives x 0 to 4, y 0 to 200, z -150 to 0.
    ''' </summary>
    Private Sub DrawGlass(ByVal x1 As Single, ByVal y1 As Single, ByVal height As Single, ByVal width As Single, ByVal thickness As Single, ByVal color As Single())

        Dim midx As Single
        Dim midy As Single
        Dim midz As Single

        ' The depth always starts at 0 here; DrawObstacle_Vertical is the variant that takes its
        ' own starting z.
        Dim w2 As Single = 0
        Dim h2 As Single = width
        Dim x2 As Single = x1 + thickness
        Dim y2 As Single = y1 - height


        ' Centre of the box. A negative thickness or height just swaps the ends, so the centre is
        ' still correct.
        midx = (x2 + x1) * 0.5
        midy = (y2 + y1) * 0.5
        midz = (h2 + w2) * 0.5

        Try
            ' Resetting to identity makes the translate below an absolute position and keeps boxes
            ' from inheriting each other's transforms.
            Gl.glLoadIdentity()
            Gl.glPushMatrix()
            Gl.glTranslatef(midx, midy, -midz)

            Gl.glColor4f(color(0), color(1), color(2), color(3)) ' Set primary drawing color

            ' Scaling the unit cube after translating stretches it about its own centre to the
            ' requested size; a negative factor only mirrors the cube, and its extent stays the
            ' absolute value.
            Gl.glScalef(thickness, height, width)
            Glut.glutSolidCube(1.0)

            ' The outline uses the same matrix as the solid, so wireCube(1.0) traces exactly the
            ' solid cube's edges.
            Gl.glColor4f(wireFrameColor(0), wireFrameColor(1), wireFrameColor(2), wireFrameColor(3)) ' Set wireframe drawing color
            wireCube(1.0)
            Gl.glPopMatrix()

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Draws a marker at the centre of a box laid out like DrawGlass: a cylinder of radius 2 and
    ''' length 40 pointing down in y, then a cone of radius 4 and length 15 pointing up. Only the
    ''' position comes from the arguments; sizes are fixed and thickness only shifts the centre by
    ''' half of itself.
    ''' </summary>
    Public Sub DrawCylin(ByVal x1 As Single, ByVal y1 As Single, ByVal height As Single, ByVal width As Single, ByVal thickness As Single, ByVal color As Single())

        Dim midx As Single
        Dim midy As Single
        Dim midz As Single

        Dim w2 As Single = 0
        Dim h2 As Single = width
        Dim x2 As Single = x1 + thickness
        Dim y2 As Single = y1 - height
        Dim angle As Single = 90

        midx = (x2 + x1) * 0.5
        midy = (y2 + y1) * 0.5
        midz = (h2 + w2) * 0.5

        Try
            Gl.glLoadIdentity()
            Gl.glPushMatrix()
            Gl.glTranslatef(midx, midy, -midz)
            ' Rotating +90 about x maps the cylinder's +z axis onto -y.
            Gl.glRotatef(angle, 1.0, 0.0, 0.0)

            Gl.glColor4f(color(0), color(1), color(2), color(3)) ' Set primary drawing color
            Glut.glutSolidCylinder(2, 40, 20, 1)
            ' The net rotation is now -90, which maps +z onto +y, so the cone points the other way
            ' from the same base point.
            Gl.glRotatef(-180, 1.0, 0.0, 0.0)
            Glut.glutSolidCone(4, 15, 20, 1)
            Gl.glPopMatrix()

        Catch ex As Exception

        End Try
    End Sub

    Public Sub Draw_Sun(ByVal x1 As Single, ByVal y1 As Single, ByVal height As Single, ByVal width As Single, ByVal thickness As Single, ByVal color As Single())
    End Sub

    Public Sub Draw_Sun_Circle(ByVal x1 As Single, ByVal y1 As Single, ByVal height As Single, ByVal width As Single, ByVal thickness As Single, ByVal color As Single())
    End Sub
    ''' <summary>
    ''' Same placement and drawing as DrawGlass: x from x1 to x1 + thickness, y from y1 - height to
    ''' y1, z from -width to 0.
    ''' </summary>
    Private Sub DrawObstacle(ByVal x1 As Single, ByVal y1 As Single, ByVal height As Single, ByVal width As Single, ByVal thickness As Single, ByVal color As Single())

        Dim midx As Single
        Dim midy As Single
        Dim midz As Single

        Dim w2 As Single = 0
        Dim h2 As Single = width
        Dim x2 As Single = x1 + thickness
        Dim y2 As Single = y1 - height


        midx = (x2 + x1) * 0.5
        midy = (y2 + y1) * 0.5
        midz = (h2 + w2) * 0.5

        Try
            Gl.glLoadIdentity()
            Gl.glPushMatrix()
            Gl.glTranslatef(midx, midy, -midz)
            Gl.glColor4f(color(0), color(1), color(2), color(3)) ' Set primary drawing color
            Gl.glScalef(thickness, height, width)
            Glut.glutSolidCube(1.0)

            Gl.glColor4f(wireFrameColor(0), wireFrameColor(1), wireFrameColor(2), wireFrameColor(3)) ' Set wireframe drawing color
            wireCube(1.0)
            Gl.glPopMatrix()

        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' Like DrawObstacle but with its own z: the box is centred at z = -(z + width) / 2 with depth
    ''' width, so its front face is at -z / 2 when z is positive. For example z = 110 and width = 40
    ''' give z -95 to -55.
    ''' </summary>
    Private Sub DrawObstacle_Vertical(ByVal x1 As Single, ByVal y1 As Single, ByVal z As Single, ByVal height As Single, ByVal width As Single, ByVal thickness As Single, ByVal color As Single())

        Dim midx As Single
        Dim midy As Single
        Dim midz As Single

        Dim w2 As Single = z
        Dim h2 As Single = width
        Dim x2 As Single = x1 + thickness
        Dim y2 As Single = y1 - height


        midx = (x2 + x1) * 0.5
        midy = (y2 + y1) * 0.5
        midz = (h2 + w2) * 0.5

        Try
            Gl.glLoadIdentity()
            Gl.glPushMatrix()
            Gl.glTranslatef(midx, midy, -midz)

            Gl.glColor4f(color(0), color(1), color(2), color(3)) ' Set primary drawing color

            Gl.glScalef(thickness, height, width)
            Glut.glutSolidCube(1.0)

            Gl.glColor4f(wireFrameColor(0), wireFrameColor(1), wireFrameColor(2), wireFrameColor(3)) ' Set wireframe drawing color
            wireCube(1.0)
            Gl.glPopMatrix()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other box helpers, mdlx and mdly are the box centre, not a corner. The box is
    ''' thickness by height by width, rotated by angle about the z axis through that centre, with
    ''' depth from -width to 0.
    ''' </summary>
    Public Sub DrawStore(ByVal mdlx As Single, ByVal mdly As Single, ByVal width As Single, ByVal height As Single, ByVal thickness As Single, ByVal angle As Single, ByVal color As Single())

        Dim midz As Single

        Dim w2 As Single = 0
        Dim h2 As Single = width
        midz = (h2 + w2) * 0.5


        Try
            Gl.glLoadIdentity()
            Gl.glPushMatrix()
            Gl.glTranslatef(mdlx, mdly, -midz)
            ' Rotating about z tilts a slat in the x-y plane, which is what gives the venetian
            ' slats their opening angle. The Toile sheets pass 0.
            Gl.glRotatef(angle, 0, 0, 1)
            Gl.glColor4f(color(0), color(1), color(2), color(3)) ' Set primary drawing color
            Gl.glScalef(thickness, height, width)
            Glut.glutSolidCube(1.0)

            Gl.glColor4f(wireFrameColor(0), wireFrameColor(1), wireFrameColor(2), wireFrameColor(3)) ' Set wireframe drawing color
            wireCube(1.0)
            Gl.glPopMatrix()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Draws the 12 edges of an axis-aligned cube of the given size centred on the origin: two face
    ''' loops at z = +length/2 and z = -length/2, then four lines joining them.
    ''' </summary>
    Private Sub wireCube(ByVal length As Double)

        Try
            Gl.glBegin(Gl.GL_LINE_LOOP)
            Gl.glVertex3f(-length / 2, -length / 2, length / 2)
            Gl.glVertex3f(length / 2, -length / 2, length / 2)
            Gl.glVertex3f(length / 2, length / 2, length / 2)
            Gl.glVertex3f(-length / 2, length / 2, length / 2)
            Gl.glEnd()

            Gl.glBegin(Gl.GL_LINE_LOOP)
            Gl.glVertex3f(-length / 2, -length / 2, -length / 2)
            Gl.glVertex3f(length / 2, -length / 2, -length / 2)
            Gl.glVertex3f(length / 2, length / 2, -length / 2)
            Gl.glVertex3f(-length / 2, length / 2, -length / 2)
            Gl.glEnd()

            ' GL_LINES takes the vertices in pairs, so these eight vertices draw the four edges
            ' between the front and back face loops.
            Gl.glBegin(Gl.GL_LINES)
            Gl.glVertex3f(-length / 2, -length / 2, length / 2)
            Gl.glVertex3f(-length / 2, -length / 2, -length / 2)
            Gl.glVertex3f(length / 2, -length / 2, length / 2)
            Gl.glVertex3f(length / 2, -length / 2, -length / 2)
            Gl.glVertex3f(length / 2, length / 2, length / 2)
            Gl.glVertex3f(length / 2, length / 2, -length / 2)
            Gl.glVertex3f(-length / 2, length / 2, length / 2)
            Gl.glVertex3f(-length / 2, length / 2, -length / 2)
            Gl.glEnd()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Draws a column of 20-unit slats, 2 thick and 150 deep, one every 20 units upwards from
    ''' numStore. The first index of cboStore00 places them at mdlx + 15 (ten slats); the last index
    ''' for the given pane count places them at x = -15 (ten slats). Indexes in between place eight
    ''' slats at mdlx + 10. numStore is a ByVal copy, so the stepping is local.
    ''' </summary>
    Private Sub cboStore00_DarwStore_Venitien(ByVal cboNbVerre As Short, ByVal cboStore00 As Short, ByVal mdlx As Single, ByVal numStore As Short, ByVal Degree As Single, ByVal color As Single())
        Dim NbDeLame As Integer
        If cboNbVerre = 1 Then
            If cboStore00 = 0 Then
                For NbDeLame = 1 To 10
                    DrawStore(mdlx + 15, numStore, 150, 20, 2, Degree, color)
                    numStore = numStore + 20
                Next
            ElseIf cboStore00 = 1 Then
                For NbDeLame = 1 To 10 ''Store bas
                    DrawStore(-15, numStore, 150, 20, 2, Degree, color)
                    numStore = numStore + 20
                Next
            End If
        End If

        If cboNbVerre = 2 Then
            If cboStore00 = 0 Then
                For NbDeLame = 1 To 10
                    DrawStore(mdlx + 15, numStore, 150, 20, 2, Degree, color)
                    numStore = numStore + 20
                Next
            ElseIf cboStore00 = 1 Then
                ' Eight slats from y = 30 reach up to y = 170 (centres), ending at 180, which
                ' keeps them between the border blocks.
                For NbDeLame = 1 To 8
                    DrawStore(mdlx + 10, numStore, 150, 20, 2, Degree, color)
                    numStore = numStore + 20
                Next
            ElseIf cboStore00 = 2 Then ''Store bas
                For NbDeLame = 1 To 10
                    DrawStore(-15, numStore, 150, 20, 2, Degree, color)
                    numStore = numStore + 20
                Next
            End If
        End If

        If cboNbVerre = 3 Then
            If cboStore00 = 0 Then
                For NbDeLame = 1 To 10
                    DrawStore(mdlx + 15, numStore, 150, 20, 2, Degree, color)
                    numStore = numStore + 20
                Next
            ElseIf cboStore00 > 0 And cboStore00 < 3 Then
                For NbDeLame = 1 To 8
                    DrawStore(mdlx + 10, numStore, 150, 20, 2, Degree, color)
                    numStore = numStore + 20
                Next
            ElseIf cboStore00 = 3 Then ''Store bas
                For NbDeLame = 1 To 10
                    DrawStore(-15, numStore, 150, 20, 2, Degree, color)
                    numStore = numStore + 20
                Next
            End If
        End If

        If cboNbVerre = 4 Then
            If cboStore00 = 0 Then
                For NbDeLame = 1 To 10
                    DrawStore(mdlx + 15, numStore, 150, 20, 2, Degree, color)
                    numStore = numStore + 20
                Next
            ElseIf cboStore00 > 0 And cboStore00 < 4 Then
                For NbDeLame = 1 To 8
                    DrawStore(mdlx + 10, numStore, 150, 20, 2, Degree, color)
                    numStore = numStore + 20
                Next
            ElseIf cboStore00 = 4 Then ''Store bas
                For NbDeLame = 1 To 10
                    DrawStore(-15, numStore, 150, 20, 2, Degree, color)
                    numStore = numStore + 20
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' One sheet, 200 tall, 150 deep and 2 thick, centred at y = 100 so it covers the full glass
    ''' height. x is chosen by cboStore00 with the same rule as the venetian version: outside at
    ''' mdlx + 15, in a gap at mdlx + 10, or inside at -15. Index values outside the handled range
    ''' for a pane count draw nothing.
    ''' </summary>
    Private Sub cboStore00_DarwStore_Toile(ByVal cboNbVerre As Short, ByVal cboStore00 As Short, ByVal mdlx As Single, ByVal Degree As Single, ByVal color As Single())

        If cboNbVerre = 1 Then
            If cboStore00 = 0 Then
                DrawStore(mdlx + 15.0!, 100.0!, 150.0!, 200.0!, 2.0!, Degree, color)
            ElseIf cboStore00 = 1 Then
                DrawStore(-15.0!, 100.0!, 150.0!, 200.0!, 2.0!, Degree, color)
            End If
        End If

        If cboNbVerre = 2 Then
            If cboStore00 = 0 Then
                DrawStore(mdlx + 15.0!, 100.0!, 150.0!, 200.0!, 2.0!, Degree, color)
            ElseIf cboStore00 = 1 Then
                DrawStore(mdlx + 10.0!, 100.0!, 150.0!, 200.0!, 2.0!, Degree, color)
            ElseIf cboStore00 = 2 Then
                DrawStore(-15.0!, 100.0!, 150.0!, 200.0!, 2.0!, Degree, color)
            End If
        End If

        If cboNbVerre = 3 Then
            If cboStore00 = 0 Then
                DrawStore(mdlx + 15.0!, 100.0!, 150.0!, 200.0!, 2.0!, Degree, color)
            ElseIf cboStore00 > 0 And cboStore00 < 3 Then
                DrawStore(mdlx + 10.0!, 100.0!, 150.0!, 200.0!, 2.0!, Degree, color)
            ElseIf cboStore00 = 3 Then ''Store bas
                DrawStore(-15.0!, 100.0!, 150.0!, 200.0!, 2.0!, Degree, color)
            End If
        End If

        If cboNbVerre = 4 Then
            If cboStore00 = 0 Then
                DrawStore(mdlx + 15.0!, 100.0!, 150.0!, 200.0!, 2.0!, Degree, color)
            ElseIf cboStore00 > 0 And cboStore00 < 4 Then
                DrawStore(mdlx + 10.0!, 100.0!, 150.0!, 200.0!, 2.0!, Degree, color)
            ElseIf cboStore00 = 4 Then ' ' Store bas
                DrawStore(-15.0!, 100.0!, 150.0!, 200.0!, 2.0!, Degree, color)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws black stroke text starting at (x, y, 0), in absolute coordinates because the modelview
    ''' is reset first.
    ''' </summary>
    Public Sub WriteText(ByVal x As Single, ByVal y As Single, ByVal text As String)
        Try
            Gl.glLoadIdentity()
            Gl.glPushMatrix()
            Gl.glTranslatef(x, y, 0)
            Gl.glColor3f(0.0!, 0.0!, 0.0!)
            ' GLUT stroke fonts are defined in large native units, and this scale shrinks each
            ' glyph to a tenth of that in scene units.
            Gl.glScalef(0.1, 0.1, 0.1)
            Glut.glutStrokeString(Glut.GLUT_STROKE_MONO_ROMAN, text)
            Gl.glPopMatrix()
        Catch ex As Exception

        End Try

    End Sub
End Module
