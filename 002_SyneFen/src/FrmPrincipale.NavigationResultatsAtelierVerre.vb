' Drives the main form's navigation tree and the glass workshop tools, and captures the glazing
' composition picture. Each node-click handler shows the header tabs for its section and hides the
' rest. Result nodes choose a page of TabControl_Resultats, and tool check boxes open a glass or
' film dialog and then reset themselves. saveImage calls GetFormImage1 to copy the composition
' window into a bitmap, or reads the OpenGL buffer for the 3D view, and writes CompVitrage.bmp
' under PATHTEMP before handing it to Conversion_Bmp2Jpg.
Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Click counters, one per tree node, whose parity sets that node's Expanded state. The first
    ''' click makes the counter 1 (odd), so the node expands, and the second click collapses it.
    ''' count is also incremented by Node_resultats_thermique_NodeClick.
    ''' </summary>
    Dim count2 As Short
    Dim count As Short
    Dim count5 As Short
    Dim count6 As Short
    ''' <summary>
    ''' Raster operation code passed to BitBlt in GetFormImage1 so that source pixels are copied
    ''' unchanged.
    ''' </summary>
    Const SRCCOPY As Integer = &HCC0020

    Private Sub No_Store_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Store.NodeClick
        ' The count2 parity toggles expansion and does not read the node's current state, so the
        ' node opens and closes on alternate clicks.
        count2 = count2 + 1

        If count2 Mod 2 = 0 Then
            No_Store.Expanded = False
        Else
            No_Store.Expanded = True
        End If

        Tap_DispositionduStore.Visible = True
        ' Tap_CaracteristiquesduStore is shown only when its own node is enabled, the same gate
        ' its click handler uses.
        If No_Store_CaracteristiquesduStore.Enabled = True Then
            Tap_CaracteristiquesduStore.Visible = True
        End If
        ' The section's own tab is selected before the unrelated tabs are hidden, so
        ' TabControl_header is already showing this page.
        TabControl_header.SelectedTab = Tap_DispositionduStore
        Tab_Caracteristiquesrelativesalabaie.Visible = False
        Tab_Dimensiondelafacedecollage.Visible = False
        Tap_dimensions.Visible = False
        Tap_Definitiondesvitrages.Visible = False
        fraVitrage00.Visible = False
        Tap_imformation.Visible = False
        ExplorerBar_Regions.Visible = False
        Tap_Localisation.Visible = False
        Tap_exposition.Visible = False
        Tab_ventDU.Visible = False
        Tap_VenNV65.Visible = False
        Tab_NeigeN65N84.Visible = False
        fraObstacle01and03.Visible = False
        fraObstacle02and04.Visible = False
        TabControl_header.Visible = True
        Tab_Situationduvitrage.Visible = False
        Tab_Presence.Visible = False
        Tab_Atelierverre.Visible = False
        Tab_resultats.Visible = False
        Tab_TemperaturesMaximales.Visible = False
        Tab_DTU39P3.Visible = False
        Tab_Outlis.Visible = False

        ' The check-box handler is called directly with the tree node as sender, so the store
        ' state is re-applied each time the node is clicked, even if the box did not change.
        chkStore00_CheckValueChanged(sender, e)
        ' Sauvegarde_Carac_Verres runs after the store state is refreshed, so it sees the values
        ' chkStore00_CheckValueChanged has just set.
        Sauvegarde_Carac_Verres()

        Me.mnuImprimer.Enabled = False

        ' Graphic mode is forced on and Disposition off before redrawing. GetFormImage1 and
        ' saveImage later branch on these two boxes.
        Check_Disposition.Checked = False
        Check_Graphic.Checked = True

        Call Draw_frmCompositionVitrage_Virtage()
    End Sub

    Private Sub No_Store_CaracteristiquesduStore_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Store_CaracteristiquesduStore.NodeClick

        ' When the node is disabled, a click changes nothing at all, not even the selected tab.
        If No_Store_CaracteristiquesduStore.Enabled = True Then

            Tap_DispositionduStore.Visible = True
            Tap_CaracteristiquesduStore.Visible = True

            TabControl_header.SelectedTab = Tap_CaracteristiquesduStore
            Tab_Caracteristiquesrelativesalabaie.Visible = False
            Tab_Dimensiondelafacedecollage.Visible = False
            Tap_dimensions.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            Tap_imformation.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_exposition.Visible = False
            Tab_ventDU.Visible = False
            Tap_VenNV65.Visible = False
            Tab_NeigeN65N84.Visible = False
            fraObstacle01and03.Visible = False
            fraObstacle02and04.Visible = False
            TabControl_header.Visible = True
            Tab_Situationduvitrage.Visible = False
            Tab_Presence.Visible = False
            Tab_Atelierverre.Visible = False
            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False
        End If
    End Sub

    Private Sub No_definition_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_definition.NodeClick
        ' Any exception from the visibility changes or txtProjet_Infos is discarded. The tabs
        ' switched before the failure stay as they are, and the print menu may remain enabled.
        Try
            Tap_imformation.Visible = True
            Tab_Caracteristiquesrelativesalabaie.Visible = False
            ' Unlike the store handlers, this one also hides both store tabs, because the project
            ' information page stands alone.
            Tap_CaracteristiquesduStore.Visible = False
            Tab_Dimensiondelafacedecollage.Visible = False
            Tap_Definitiondesvitrages.Visible = False
            fraVitrage00.Visible = False
            Tap_dimensions.Visible = False
            Tap_DispositionduStore.Visible = False
            ExplorerBar_Regions.Visible = False
            Tap_Localisation.Visible = False
            Tap_exposition.Visible = False
            Tab_ventDU.Visible = False
            Tap_VenNV65.Visible = False
            Tab_NeigeN65N84.Visible = False
            fraObstacle01and03.Visible = False
            fraObstacle02and04.Visible = False
            TabControl_header.Visible = True
            Tab_Situationduvitrage.Visible = False
            Tab_Presence.Visible = False
            Tab_Atelierverre.Visible = False
            Tab_resultats.Visible = False
            Tab_TemperaturesMaximales.Visible = False
            Tab_DTU39P3.Visible = False
            Tab_Outlis.Visible = False


            Me.mnuImprimer.Enabled = False

            txtProjet_Infos()

            Check_Disposition.Checked = False
            Check_Graphic.Checked = True

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Node_resultats_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Node_resultats.NodeClick
        count = count + 1

        If count Mod 2 = 0 Then
            Node_resultats.Expanded = False
        Else
            Node_resultats.Expanded = True
        End If


        ' count_click_result is bumped before the test. While count_run is 0, the PDF tab is
        ' prepared by Show_Tab_PDF, made invisible and then selected. Otherwise show_Tab_Data is
        ' used.
        count_click_result = count_click_result + 1
        Call Turn_on_Tap()
        If count_click_result <> 0 And count_run = 0 Then
            Call Check_ShowTab.Show_Tab_PDF()
            Tab_PDF.Visible = False
            TabControl_Resultats.SelectedTab = Tab_PDF
        Else
            Call Check_ShowTab.show_Tab_Data()
        End If
        ' The spectral option is enabled only when calculation type 13 is checked and flagPDF is
        ' True. Otherwise it is disabled again on every click.
        If chkTypesDeCalculs13.CheckState = CheckState.Checked And flagPDF = True Then
            Check_SpectralGlobal.Enabled = True
        Else
            Check_SpectralGlobal.Enabled = False
        End If

        Check_Disposition.Checked = False
        Check_Graphic.Checked = True


        ' The composition drawing is refreshed after the check boxes are reset, so it reflects
        ' graphic mode.
        Call Draw_frmCompositionVitrage_Virtage()

    End Sub

    ''' <summary>
    ''' Each result node selects its own tab of TabControl_Resultats (casse thermique of 4 panes on Tab_Verre4).
    ''' </summary>
    Private Sub Node_resultats_Tab_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Node_resultats_Energetiques.NodeClick, Node_resultats_CoefficientUVitrage.NodeClick, Node_resultats_Lumineuses.NodeClick, Node_resultats_FacteurSolaireVitrage.NodeClick, Node_resultats_FacteurSolairedeBaie.NodeClick, Node_resultats_ContraintesetFlechesNV65.NodeClick, Node_resultats_Jointdescellement.NodeClick, Node_resultats_CollageVEC.NodeClick, Node_Thermique_TemperatureMaximales.NodeClick, Node_resultats_CasseThermique.NodeClick, Node_thermique_Diagnostic.NodeClick
        If sender Is Node_resultats_Energetiques Then
            TabControl_Resultats.SelectedTab = Tab_Energetiques
        ElseIf sender Is Node_resultats_CoefficientUVitrage Then
            TabControl_Resultats.SelectedTab = Tab_CoefficientUVitrage
        ElseIf sender Is Node_resultats_Lumineuses Then
            TabControl_Resultats.SelectedTab = Tab_Lumineuses
        ElseIf sender Is Node_resultats_FacteurSolaireVitrage Then
            TabControl_Resultats.SelectedTab = Tab_FacteurSolaireVitrage
        ElseIf sender Is Node_resultats_FacteurSolairedeBaie Then
            TabControl_Resultats.SelectedTab = Tab_FacteurSolairedeBaie
        ElseIf sender Is Node_resultats_ContraintesetFlechesNV65 Then
            TabControl_Resultats.SelectedTab = Tab_ContraintesetFlechesNV65
        ElseIf sender Is Node_resultats_Jointdescellement Then
            TabControl_Resultats.SelectedTab = Tab_Jointdescellement
        ElseIf sender Is Node_resultats_CollageVEC Then
            TabControl_Resultats.SelectedTab = Tab_CollageVEC
        ElseIf sender Is Node_Thermique_TemperatureMaximales Then
            TabControl_Resultats.SelectedTab = Tab_TemperaturesMaximales
        ElseIf sender Is Node_resultats_CasseThermique Then
            ' Val reads the leading number of the combo text: "4" gives 4 and Tab_Verre4. "3", or
            ' text that is not numeric (Val returns 0), falls to Tab_CasseThermique.
            If Val(cboNbVerre.Text) = 4 Then TabControl_Resultats.SelectedTab = Tab_Verre4 Else TabControl_Resultats.SelectedTab = Tab_CasseThermique
        ElseIf sender Is Node_thermique_Diagnostic Then
            TabControl_Resultats.SelectedTab = Tab_DTU39P3
        End If
    End Sub

    Private Sub No_Projet_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Projet.NodeClick
        count5 = count5 + 1

        ' The project node only toggles expansion and leaves every tab's visibility untouched.
        If count5 Mod 2 = 0 Then
            No_Projet.Expanded = False
        Else
            No_Projet.Expanded = True
        End If
    End Sub

    Private Sub No_Outils_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Outils.NodeClick
        count6 = count6 + 1

        If count6 Mod 2 = 0 Then
            No_Outils.Expanded = False
        Else
            No_Outils.Expanded = True
        End If

        ' Tap_CaracteristiquesduStore is not among the tabs hidden here, so its visibility stays
        ' as the last handler set it.
        Tap_imformation.Visible = False
        Tab_Caracteristiquesrelativesalabaie.Visible = False
        Tab_Dimensiondelafacedecollage.Visible = False
        Tap_Definitiondesvitrages.Visible = False
        fraVitrage00.Visible = False
        Tap_dimensions.Visible = False
        Tap_DispositionduStore.Visible = False
        ExplorerBar_Regions.Visible = False
        Tap_Localisation.Visible = False
        Tap_exposition.Visible = False
        Tab_ventDU.Visible = False
        Tap_VenNV65.Visible = False
        Tab_NeigeN65N84.Visible = False
        fraObstacle01and03.Visible = False
        fraObstacle02and04.Visible = False
        TabControl_header.Visible = True
        Tab_Situationduvitrage.Visible = False
        Tab_Presence.Visible = False
        Tab_Atelierverre.Visible = False
        ' Tab_Outlis is made visible just before it is selected as the current header tab.
        Tab_Outlis.Visible = True
        TabControl_header.SelectedTab = Tab_Outlis
        Tab_resultats.Visible = False
        Tab_TemperaturesMaximales.Visible = False
        Tab_DTU39P3.Visible = False

    End Sub

    Private Sub no_Outils_Atelierverre_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles no_Outils_Atelierverre.NodeClick
        ' Hides every section tab, the store tabs included, so that only the glass workshop page
        ' remains under TabControl_header.
        Tap_CaracteristiquesduStore.Visible = False
        Tap_imformation.Visible = False
        Tab_Caracteristiquesrelativesalabaie.Visible = False
        Tab_Dimensiondelafacedecollage.Visible = False
        Tap_Definitiondesvitrages.Visible = False
        fraVitrage00.Visible = False
        Tap_dimensions.Visible = False
        Tap_DispositionduStore.Visible = False
        ExplorerBar_Regions.Visible = False
        Tap_Localisation.Visible = False
        Tap_exposition.Visible = False
        Tab_ventDU.Visible = False
        Tap_VenNV65.Visible = False
        Tab_NeigeN65N84.Visible = False
        fraObstacle01and03.Visible = False
        fraObstacle02and04.Visible = False
        TabControl_header.Visible = True
        Tab_Situationduvitrage.Visible = False
        Tab_Presence.Visible = False
        Tab_Outlis.Visible = False
        Tab_Atelierverre.Visible = True
        TabControl_header.SelectedTab = Tab_Atelierverre
        Tab_resultats.Visible = False
        Tab_TemperaturesMaximales.Visible = False
        Tab_DTU39P3.Visible = False

    End Sub

    Private Sub Node_resultats_thermique_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Has no Handles clause, but it increments the same count as Node_resultats_NodeClick. Any
        ' call to it shifts the parity that decides whether the results node expands.
        count = count + 1

        If count Mod 2 = 0 Then
        Else
        End If
    End Sub

    Private Sub no_Outils_EpaisseurDTU39_NodeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles no_Outils_EpaisseurDTU39.NodeClick
        ' The path is quoted so a directory containing spaces still launches. Shell returns at
        ' once without waiting, and the tool's window is shown with focus.
        Shell(Chr(34) & My.Application.Info.DirectoryPath & "\DTU39.exe" & Chr(34), AppWinStyle.NormalFocus)

    End Sub


    Private Sub Check_Modifierlepaisseur_dunverreconnu_CheckValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_Modifierlepaisseur_dunverreconnu.CheckValueChanged
        ' The check box acts as a push button. Checking it opens the dialog, and the reset below
        ' fires this handler again with Checked False, which skips the block and leaves the box
        ' cleared.
        If Check_Modifierlepaisseur_dunverreconnu.Checked Then
            ' The check runs before the dialog is shown, as in every workshop handler in this
            ' class.
            Call Verification_fichier_in_out()

            frmModifEpaisseurVerre.Show()
            ' Shared flag set after the thickness dialog is opened. The four other workshop check
            ' boxes set the same flag.
            Fenetre_Ver_Film = True
        End If
        Check_Modifierlepaisseur_dunverreconnu.Checked = False

    End Sub

    Private Sub Check_Modifierlepaisseurdesverres_dunfeuillete_CheckValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_Modifierlepaisseurdesverres_dunfeuillete.CheckValueChanged
        If Check_Modifierlepaisseurdesverres_dunfeuillete.Checked Then
            ' Same one-shot pattern as the known-glass thickness box, but it opens the
            ' laminated-glass thickness dialog.
            Call Verification_fichier_in_out()
            frmModifEpaisseurVerreFeuil.Show()
            Fenetre_Ver_Film = True
        End If
        Check_Modifierlepaisseurdesverres_dunfeuillete.Checked = False

    End Sub

    Private Sub Check_Utiliser_CheckValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_Utiliser.CheckValueChanged
        If Check_Utiliser.Checked Then

            Call Verification_fichier_in_out()

            ' Shows the glass/film pairing dialog modelessly, so the main form stays usable while
            ' it is open.
            frmCoupleVerreFilmColle.Show()
            Fenetre_Ver_Film = True
        End If
        Check_Utiliser.Checked = False

    End Sub

    Private Sub Check_collerunecouche_CheckValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_collerunecouche.CheckValueChanged
        If Check_collerunecouche.Checked Then

            Call Verification_fichier_in_out()

            ' Opens the dialog for bonding a known layer. The unchecking below re-enters this
            ' handler harmlessly.
            frmCoupleVerreFilmCoucheConnue.Show()
            Fenetre_Ver_Film = True
        End If
        Check_collerunecouche.Checked = False

    End Sub

    Private Sub Check_Remplacer_CheckValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_Remplacer.CheckValueChanged
        If Check_Remplacer.Checked Then
            Call Verification_fichier_in_out()

            ' Opens the glass-replacement dialog. Fenetre_Ver_Film is set after Show returns,
            ' because Show does not wait for the dialog to close.
            frmCoupleVerreFilmRemplacerVerre.Show()
            Fenetre_Ver_Film = True
        End If
        Check_Remplacer.Checked = False

    End Sub

    Private Sub cmdAtelier_Verre05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Fichier_Doc As String
        Dim Lpath As String

        Call Verification_fichier_in_out()

        Lpath = ""

        ' Chooses the localized help PDF by the exact Langage string. Any other value appends no
        ' subpath, so only the application directory is passed on.
        If Langage = "Français" Then
            Lpath = "\Langages\Français\Aide_08_FR.pdf"

        ElseIf Langage = "Anglais" Then
            Lpath = "\Langages\Anglais\Aide_08_EN.pdf"

        ElseIf Langage = "Allemand" Then
            Lpath = "\Langages\Allemand\Aide_08_DE.pdf"

        ElseIf Langage = "Espagnol" Then
            Lpath = "\Langages\Espagnol\Aide_08_ES.pdf"

        End If
        Fichier_Doc = My.Application.Info.DirectoryPath & Lpath
        Dim I As Integer

        Dim test2 As IntPtr = Me.Handle
        I = OpenProgram(Fichier_Doc, test2.ToInt32())

    End Sub

    Private Sub cmdAtelier_Verre06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Only verifies the input/output files, and it has no Handles clause.
        Call Verification_fichier_in_out()

    End Sub

    Private Sub cmdAtelier_Verre07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Verification_fichier_in_out()


    End Sub

    Private Function GetFormImage1() As Bitmap
        Dim frm_G3d As Form
        Dim bmp As Bitmap
        Dim hauteur As Short
        Dim largeur As Short
        Try
            ' The 3D form is used only when Check_Graphic and Check_Graphic3D are both checked.
            ' Every other combination captures the 2D composition form.
            If Check_Graphic.Checked Then
                If Check_Graphic3D.CheckState = CheckState.Checked Then
                    frm_G3d = frmCompositionVitrage3D

                    largeur = frmCompositionVitrage3D.TabControlPanel_Dimension.Width
                    ' The height excludes the toolbar and 2 more pixels. For example, a 400×300
                    ' panel with a 25-pixel ToolStrip1 gives a 400×273 capture.
                    hauteur = frmCompositionVitrage3D.TabControlPanel_Dimension.Height - frmCompositionVitrage3D.ToolStrip1.Height - 2
                Else
                    frm_G3d = frmCompositionVitrage

                    largeur = frmCompositionVitrage.TabControlPanel_Dimension.Width
                    hauteur = frmCompositionVitrage.TabControlPanel_Dimension.Height - frmCompositionVitrage.ToolStrip1.Height - 2
                End If

            ElseIf Check_Graphic.Checked = False Then
                frm_G3d = frmCompositionVitrage

                largeur = frmCompositionVitrage.TabControlPanel_Dimension.Width
                hauteur = frmCompositionVitrage.TabControlPanel_Dimension.Height - frmCompositionVitrage.ToolStrip1.Height - 2
            End If


            ' Captures only while the main form is wider than 28 pixels. Otherwise, or after any
            ' exception, the function ends without returning a bitmap, so the result is Nothing.
            If Me.Width > 28 Then
                Dim g As Graphics = frm_G3d.CreateGraphics
                ' The bitmap is created with the source Graphics so it takes that device's
                ' resolution.
                bmp = New Bitmap(largeur, hauteur, g)
                ' Create a Graphics object to draw on the bitmap.
                Dim bmpGraphics As Graphics = Graphics.FromImage(bmp)
                ' Get the destination DC
                Dim dst As IntPtr = bmpGraphics.GetHdc()
                ' Get the source Dc
                Dim src As IntPtr = g.GetHdc()

                ' Copies from source row 30 into row 0 of the bitmap. In the 400×273 example,
                ' screen rows 30 to 302 of the source form land in the bitmap.
                BitBlt(dst, 0, 0, largeur, hauteur, src, 0, 30, SRCCOPY)

                ' Each HDC is released before its Graphics is disposed, because GDI+ keeps a
                ' Graphics locked while its HDC is held.
                g.ReleaseHdc(src)
                bmpGraphics.ReleaseHdc(dst)
                bmpGraphics.Dispose()
                g.Dispose()

                Return bmp
            End If
        Catch ex As Exception

        End Try

    End Function

    Sub saveImage()

        Dim bmp As Bitmap

        ' The GDI capture is taken first on every path, even when the OpenGL branch later replaces
        ' it. Finally disposes it once Exit Sub leaves the Try.
        bmp = GetFormImage1()

        Try
            If Check_Graphic.CheckState = CheckState.Checked Or Check_Graphic3D.CheckState = CheckState.Checked Then
                If Check_Graphic3D.CheckState = CheckState.Checked Then
                    Dim largeur As Short
                    Dim hauteur As Short
                    largeur = frmCompositionVitrage3D.TabControlPanel_Dimension.Width
                    hauteur = frmCompositionVitrage3D.TabControlPanel_Dimension.Height - frmCompositionVitrage3D.ToolStrip1.Height - 2

                    ' Refresh repaints the main form before the 3D pixels are read back.
                    Me.Refresh()

                    ' Only the listed OSVersion values read the OpenGL buffer directly. Other
                    ' systems save the GDI copy from GetFormImage1.
                    If OSVersion = "WinVista" Or OSVersion = "Win7" Or OSVersion = "WinVista64" Or OSVersion = "Win764" Then

                        Dim Bitmap As New Bitmap(largeur, _
                                                    hauteur, _
                                                    System.Drawing.Imaging.PixelFormat.Format24bppRgb)

                        Dim BoundsRect As New Rectangle(0, _
                                                        0, _
                                                         largeur, _
                                                         hauteur)

                        ' The 24bpp layout matches GL_BGR_EXT with unsigned bytes, since GDI+
                        ' stores such pixels as blue, green, red. Rows are padded to 4 bytes, as
                        ' in OpenGL's default pack alignment: a width of 401 gives 1203 bytes per
                        ' row padded to 1204 on both sides.
                        Dim bmp_data As System.Drawing.Imaging.BitmapData = _
                                                        Bitmap.LockBits(BoundsRect, _
                                                        System.Drawing.Imaging.ImageLockMode.WriteOnly, _
                                                        System.Drawing.Imaging.PixelFormat.Format24bppRgb)

                        ' use the member function Gl.glReadPixels to read data
                        ' from the screen into the memory
                        Tao.OpenGl.Gl.glReadPixels(0, 0, largeur, hauteur, _
                                                   Tao.OpenGl.Gl.GL_BGR_EXT, Tao.OpenGl.Gl.GL_UNSIGNED_BYTE, _
                                                   bmp_data.Scan0)

                        Bitmap.UnlockBits(bmp_data)
                        ' OpenGL returns rows bottom-up, so the image is flipped vertically to be
                        ' upright in the file.
                        Bitmap.RotateFlip(RotateFlipType.RotateNoneFlipY)

                        Bitmap.Save(PATHTEMP + "\CompVitrage.bmp", System.Drawing.Imaging.ImageFormat.Bmp)

                        ' The base name is passed without an extension, so the conversion works on
                        ' the CompVitrage.bmp just written.
                        Conversion_Bmp2Jpg(PATHTEMP + "\CompVitrage")

                        Bitmap.Dispose()

                        Exit Sub

                    Else
                        bmp.Save(PATHTEMP + "\CompVitrage.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
                        Call Conversion_Bmp2Jpg(PATHTEMP + "\CompVitrage")
                        Exit Sub
                    End If

                Else
                    bmp.Save(PATHTEMP + "\CompVitrage.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
                    Call Conversion_Bmp2Jpg(PATHTEMP + "\CompVitrage")
                    Exit Sub
                End If

            Else
                ' With neither graphic box checked, a file is written only in Disposition mode.
                ' Otherwise saveImage returns without writing anything.
                If Check_Disposition.CheckState = CheckState.Checked Then

                    bmp.Save(PATHTEMP + "\CompVitrage.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
                    Call Conversion_Bmp2Jpg(PATHTEMP + "\CompVitrage")
                End If

            End If
        Catch ex As Exception

        Finally
            ' Runs for every exit, including the Exit Sub branches and any exception that the
            ' empty Catch swallows.
            If bmp IsNot Nothing Then bmp.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the user's name, company and email can be read from Coordonnees.INI,
    ''' none is blank or the preset default, and the logo marker file exists in PATHTEMP.
    ''' </summary>
    Private Function Check_Info_Image() As Boolean
        Dim Fic_CoordUser As String
        Dim Fic_TYPEFichierLogo As String
        Dim chaine As String
        Dim User_NomUser As String
        Dim Model_NomUser As String
        Dim Model_EmailUser As String

        Fic_TYPEFichierLogo = PATHTEMP & "\Enregistrer_Logo.txt"

        Fic_CoordUser = PATHTEMP & "\Init\Coordonnees.INI"

        'Récupération des informations coordonnées utilisateur
        ' 1 Récupération du "nom d'utilisateur"
        chaine = "NomdeUtilisateur"
        ' All three keys are read from the CLIENT section, and "" is passed as the default value.
        User_NomUser = ReadIniFile(Fic_CoordUser, "CLIENT", chaine, "")

        ' 2 Récupération du "nom de l'entreprise"
        chaine = "Entreprise"
        Model_NomUser = ReadIniFile(Fic_CoordUser, "CLIENT", chaine, "")

        ' 3 Récupération du "email"
        chaine = "email"
        Model_EmailUser = ReadIniFile(Fic_CoordUser, "CLIENT", chaine, "")

        ' Or does not short-circuit, so all six comparisons are evaluated. Any single blank or
        ' default value makes the function return False before the logo file is checked.
        If User_NomUser = "Inconnu" Or Model_NomUser = "Inconnu" Or Model_EmailUser = "adresse@email.fr" Or User_NomUser = "" Or Model_NomUser = "" Or Model_EmailUser = "" Then
            Return False
        End If

        ' A complete set of details is still rejected unless Enregistrer_Logo.txt is present.
        If System.IO.File.Exists(Fic_TYPEFichierLogo) = False Then
            Return False
        Else
            Return True
        End If

    End Function

End Class
