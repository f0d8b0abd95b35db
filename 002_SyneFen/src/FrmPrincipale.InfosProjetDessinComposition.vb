' Builds a one-line text summary of the glazing composition from the form's layer labels and combo
' boxes, and places the 2D or 3D composition window as an MDI child beside the docked property
' panels. txtProjet_Infos walks the glass layers from suffix 03 down to 00 according to Nb_Verres,
' appending the gap thickness and, for the two non-zero gas choices, a shortened percentage text;
' the result goes into the shared Vitrage_txtInformations and, unless the user has edited
' txtInformations01, into that box and the tab banner. Auto_txtInfos_Projet is the flag shared by
' that method and the TextChanged handler. Draw_frmCompositionVitrage_Virtage is the drawing entry
' point: it routes to the 3D path when Check_Graphic3D is checked. Each path computes an
' OS-dependent horizontal correction, then either closes and reshows its window or, when
' nFlag_CompositioonVitrage is True, hands over to a DragDrop variant. Nothing is drawn unless
' nFlagDarw_CompositionVitrage is True.
Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents Bar3 As DevComponents.DotNetBar.Bar

#Region "Declare Variables"
    Public Flag_Vitrage_Disposition As Boolean
    Dim count_show_frmVitrate As Short
#End Region

    Public Sub txtProjet_Infos()

        Try
            '-----------------------------------------------------------------------------------
            '                       Modification le 20-04-2011()
            '-----------------------------------------------------------------------------------
            If Récup_Enregistrement_Params.Nb_Verres >= 1 Then
                ' The first glass layer starts the summary from scratch, so text from an earlier
                ' call is discarded; with Nb_Verres below 1 the previous summary is kept and only
                ' extended by the store suffix and banner below.
                Vitrage_txtInformations = Me.lblDesignation03.Text + " " + Me.lblEpaisseurDeVerre03.Text
            End If
            '-----------------------------------------------------------------------------------
            If Récup_Enregistrement_Params.Nb_Verres >= 2 Then
                Dim str As String = Me.lblPourcentageDAire02.Text
                ' Gas index 0 gives "+ gap + glass"; index 1 inserts the trimText form of the
                ' percentage label; index 2 inserts the percentage text cut at its first comma;
                ' any other index adds nothing for this layer.
                If Me.cboGaz02.SelectedIndex = 0 Then
                    Vitrage_txtInformations = Vitrage_txtInformations + " + " + Me.cboEpaisseurDeLame02.Text + " + " + Me.lblDesignation02.Text + " " + Me.lblEpaisseurDeVerre02.Text
                ElseIf Me.cboGaz02.SelectedIndex = 1 Then
                    Vitrage_txtInformations = Vitrage_txtInformations + " + " & trimText(Me.lblPourcentageDAire02.Text) & " " & Me.cboEpaisseurDeLame02.Text & " + " & Me.lblDesignation02.Text & " " & Me.lblEpaisseurDeVerre02.Text & " "
                ElseIf Me.cboGaz02.SelectedIndex = 2 Then
                    ' InStr is 1-based, so for a label "90,5 x" it returns 3 and Substring(0, 2)
                    ' keeps "90". With no comma it returns 0, Substring(0, -1) throws, and the
                    ' empty Catch ends the method before txtInformations01 and the banner are
                    ' updated.
                    Dim i As Short = InStr(str, ",")
                    str = str.Substring(0, i - 1)
                    Vitrage_txtInformations = Vitrage_txtInformations + " + " + str + " " + Me.cboEpaisseurDeLame02.Text + " + " + Me.lblDesignation02.Text + " " + Me.lblEpaisseurDeVerre02.Text

                End If
            End If

            ' Same pattern as the layer above, applied to the 01 controls; the layers are appended
            ' in the order 03, 02, 01, 00.
            If Récup_Enregistrement_Params.Nb_Verres >= 3 Then
                Dim str As String = Me.lblPourcentageDAire01.Text
                If Me.cboGaz01.SelectedIndex = 0 Then
                    Vitrage_txtInformations = Vitrage_txtInformations + " + " + Me.cboEpaisseurDeLame01.Text + " + " + Me.lblDesignation01.Text + " " + Me.lblEpaisseurDeVerre01.Text
                ElseIf Me.cboGaz01.SelectedIndex = 1 Then
                    Vitrage_txtInformations = Vitrage_txtInformations + " + " & trimText(Me.lblPourcentageDAire01.Text) & " " & Me.cboEpaisseurDeLame01.Text & " + " & Me.lblDesignation01.Text & " " & Me.lblEpaisseurDeVerre01.Text & " "
                ElseIf Me.cboGaz01.SelectedIndex = 2 Then
                    Dim i As Short = InStr(str, ",")
                    str = str.Substring(0, i - 1)
                    Vitrage_txtInformations = Vitrage_txtInformations + " + " + str + " " + Me.cboEpaisseurDeLame01.Text + " + " + Me.lblDesignation01.Text + " " + Me.lblEpaisseurDeVerre01.Text
                End If
            End If

            If Récup_Enregistrement_Params.Nb_Verres >= 4 Then
                Dim str As String = Me.lblPourcentageDAire00.Text
                If Me.cboGaz00.SelectedIndex = 0 Then
                    Vitrage_txtInformations = Vitrage_txtInformations + " + " + Me.cboEpaisseurDeLame00.Text + " + " + Me.lblDesignation00.Text + " " + Me.lblEpaisseurDeVerre00.Text
                ElseIf Me.cboGaz00.SelectedIndex = 1 Then
                    Vitrage_txtInformations = Vitrage_txtInformations + " + " & trimText(Me.lblPourcentageDAire00.Text) & " " & Me.cboEpaisseurDeLame00.Text & " + " & Me.lblDesignation00.Text & " " & Me.lblEpaisseurDeVerre00.Text & " "
                ElseIf Me.cboGaz00.SelectedIndex = 2 Then
                    Dim i As Short = InStr(str, ",")
                    str = str.Substring(0, i - 1)
                    Vitrage_txtInformations = Vitrage_txtInformations + " + " + str + " " + Me.cboEpaisseurDeLame00.Text + " + " + Me.lblDesignation00.Text + " " + Me.lblEpaisseurDeVerre00.Text
                End If
            End If

            ' The store suffix depends on Langage; a value other than the four handled names adds
            ' nothing.
            If chkStore00.CheckState = CheckState.Checked Then
                If Langage = "Français" Then
                    Vitrage_txtInformations = Vitrage_txtInformations & " + Store"
                ElseIf Langage = "Anglais" Then
                    Vitrage_txtInformations = Vitrage_txtInformations & " + Blind"
                ElseIf Langage = "Allemand" Then
                    Vitrage_txtInformations = Vitrage_txtInformations & " + Blende"
                ElseIf Langage = "Espagnol" Then
                    Vitrage_txtInformations = Vitrage_txtInformations & " + Store"
                End If
            End If
            ' Once the user has typed their own text, the generated summary is still computed but
            ' no longer pushed into the box.
            If Auto_txtInfos_Projet = False Then
                txtInformations01.Text = Vitrage_txtInformations
            End If
            ' The banner joins the two project label/value pairs, each separated by getCommon(),
            ' with eight spaces between the pairs.
            Tap_barbackground.Text = lblProjet00.Text & Récup_Enregistrement_Params.getCommon() & txtInformations00.Text & "        " & lblProjet01.Text & Récup_Enregistrement_Params.getCommon() & txtInformations01.Text
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Declared without a return type, so the result is an Object; if Langage matches none of the
    ''' handled names it returns Nothing.
    ''' </summary>
    Public Function trimText(ByVal strInputValue As String)
        Dim postestValue1 As Object = Split(strInputValue, "-") 'Séparer chaque resultat par un blanc
        Dim x As Short
        Dim strtrimText As String
        Dim postextValue2
        ' The loop stops at UBound - 1, so the last "-" segment is dropped: "a%-b-c" keeps " a"
        ' and " b", giving " a b". Each kept segment gets a leading space and loses every "%".
        ' Text without "-" leaves the loop empty.
        For x = 0 To UBound(postestValue1) - 1
            strtrimText = strtrimText & " " & Replace(postestValue1(x), "%", "")
        Next x
        If Langage = "Anglais" Or Langage = "Français" Then
            ' The fragment removals run in a fixed order; each needs its trailing space to match,
            ' so a fragment at the very end of the joined text is left in place.
            strtrimText = Replace(strtrimText, "gon ", "")
            strtrimText = Replace(strtrimText, "ypton ", "")
            strtrimText = Replace(strtrimText, "non ", "")
            postextValue2 = strtrimText
        ElseIf Langage = "Allemand" Then
            strtrimText = Replace(strtrimText, "gon ", "")
            strtrimText = Replace(strtrimText, "ypton ", "")
            strtrimText = Replace(strtrimText, "non ", "")
            postextValue2 = strtrimText
        ElseIf Langage = "Espagnol" Then
            strtrimText = Replace(strtrimText, "gón ", "")
            strtrimText = Replace(strtrimText, "iptón ", "")
            strtrimText = Replace(strtrimText, "non ", "")
            postextValue2 = strtrimText
        End If
        trimText = postextValue2
    End Function

    Private Sub txtInformations01_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInformations01.TextChanged
        ' Writing the generated summary from txtProjet_Infos raises this event too, but the texts
        ' are then equal, so only a user edit sets the flag. Nothing here clears it again.
        If Me.txtInformations01.Text <> Vitrage_txtInformations Then
            Auto_txtInfos_Projet = True
        End If
    End Sub

    Private Sub mnu_paint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Delegates to the dispatcher, which picks the 2D or 3D window from Check_Graphic3D.
        Draw_frmCompositionVitrage_Virtage()

    End Sub

    Public Sub Draw_frmCompositionVitrage_Virtage3D()
        Dim nLocation_X_1 As Integer

        ' The horizontal correction is the same formula in all three drawing methods: twice each
        ' dock site's left margin plus Bar3's left margin, with Bar3 padding and the tab control
        ' margin added on the Vista and Win7 values, and 1 more on Win7 and unknown systems. With
        ' margins of 3 on XP: 2*3 + 2*3 + 3 = 15.
        If nFlagDarw_CompositionVitrage = True Then
            If OSVersion = "WinXP" Or OSVersion = "WinXP64" Then
                nLocation_X_1 = 2 * Me.DockSite01_Proprietes.Margin.Left + 2 * Me.DockSite02_Proprietes.Margin.Left + Me.Bar3.Margin.Left
            ElseIf OSVersion = "WinVista" Or OSVersion = "WinVista64" Then
                nLocation_X_1 = 2 * Me.DockSite01_Proprietes.Margin.Left + 2 * Me.DockSite02_Proprietes.Margin.Left + (Me.Bar3.Margin.Left + Me.Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left
            ElseIf OSVersion = "Win7" Or OSVersion = "Win764" Then
                nLocation_X_1 = 2 * Me.DockSite01_Proprietes.Margin.Left + 2 * Me.DockSite02_Proprietes.Margin.Left + (Me.Bar3.Margin.Left + Me.Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left + 1
            Else
                nLocation_X_1 = 2 * Me.DockSite01_Proprietes.Margin.Left + 2 * Me.DockSite02_Proprietes.Margin.Left + Me.Bar3.Margin.Left + 1
            End If

            ' The 64-bit flag adds one more pixel on top of the OS-specific value.
            If Bool64bit = True Then nLocation_X_1 += 1


            ' The composition window starts just right of both docked property panels, so its X is
            ' the sum of their widths.
            iLocationXComposition = Me.DockSite01_Proprietes.Width + Me.DockSite02_Proprietes.Width

            If Me.Check_Graphic3D.Checked = True Then
                ' When no composition window is flagged as already placed, the 2D window is closed
                ' so only the 3D one is shown.
                If nFlag_CompositioonVitrage = False Then
                    Flag_Vitrage_Disposition = False
                    frmCompositionVitrage.Close()

                    ' Growing and shrinking the OpenGL control by one pixel changes its width
                    ' twice, so it passes through a resize before the form is sized and shown.
                    frmCompositionVitrage3D.SimpleOpenGlControl1.Width += 1
                    frmCompositionVitrage3D.SimpleOpenGlControl1.Width -= 1
                    ' The width is what remains of the main form after the three bars and the
                    ' correction: 1200 - 30 - 200 - 250 - 15 = 705. The height follows the second
                    ' dock site.
                    frmCompositionVitrage3D.Size = New System.Drawing.Size(Me.Width - Bar_Tab.Width - Bar2.Width - Bar3.Width - nLocation_X_1, Me.DockSite02_Proprietes.Height)
                    frmCompositionVitrage3D.MdiParent = Me
                    frmCompositionVitrage3D.Show()
                    frmCompositionVitrage3D.Refresh()
                    ' Recorded so other code can read the size the window was actually given,
                    ' after any limits applied by Show.
                    iWidthComposition = frmCompositionVitrage3D.Width
                    iHeightComposition = frmCompositionVitrage3D.Height

                Else
                    Draw_frmCompositionVitrage3D_DragDrop()
                End If
            End If
        End If
    End Sub

    Public Sub Draw_frmCompositionVitrage3D_DragDrop()
        Dim nLocation_X_1 As Integer

        If nFlagDarw_CompositionVitrage = True Then
            If OSVersion = "WinXP" Or OSVersion = "WinXP64" Then
                nLocation_X_1 = 2 * Me.DockSite01_Proprietes.Margin.Left + 2 * Me.DockSite02_Proprietes.Margin.Left + Me.Bar3.Margin.Left
            ElseIf OSVersion = "WinVista" Or OSVersion = "WinVista64" Then
                nLocation_X_1 = 2 * Me.DockSite01_Proprietes.Margin.Left + 2 * Me.DockSite02_Proprietes.Margin.Left + (Me.Bar3.Margin.Left + Me.Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left
            ElseIf OSVersion = "Win7" Or OSVersion = "Win764" Then
                nLocation_X_1 = 2 * Me.DockSite01_Proprietes.Margin.Left + 2 * Me.DockSite02_Proprietes.Margin.Left + (Me.Bar3.Margin.Left + Me.Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left + 1
            Else
                nLocation_X_1 = 2 * Me.DockSite01_Proprietes.Margin.Left + 2 * Me.DockSite02_Proprietes.Margin.Left + Me.Bar3.Margin.Left + 1
            End If


            If Bool64bit = True Then nLocation_X_1 += 1

            iLocationXComposition = Me.DockSite01_Proprietes.Width + Me.DockSite02_Proprietes.Width

            ' Unlike the first-show path, this one also sets Location explicitly, aligning the top
            ' with Bar3.
            If Me.Check_Graphic3D.Checked = True AndAlso nFlag_CompositioonVitrage = True Then
                frmCompositionVitrage3D.Size = New System.Drawing.Size(Me.Width - Bar_Tab.Width - Bar2.Width - Bar3.Width - nLocation_X_1, Me.DockSite02_Proprietes.Height)
                frmCompositionVitrage3D.Location = New Point(iLocationXComposition, Bar3.Location.Y)
                frmCompositionVitrage3D.Show()
                frmCompositionVitrage3D.Refresh()
                iWidthComposition = frmCompositionVitrage3D.Width
                iHeightComposition = frmCompositionVitrage3D.Height

            End If
        End If
    End Sub

    ''' <summary>
    ''' Entry point: the outer flag is tested once here, and the 3D method tests it again itself.
    ''' </summary>
    Public Sub Draw_frmCompositionVitrage_Virtage()
        Dim nLocation_X_1 As Integer

        If nFlagDarw_CompositionVitrage = True Then
            If Check_Graphic3D.Checked = True Then
                Draw_frmCompositionVitrage_Virtage3D()
            Else

                If nFlagDarw_CompositionVitrage = True Then
                    If OSVersion = "WinXP" Or OSVersion = "WinXP64" Then
                        nLocation_X_1 = 2 * Me.DockSite01_Proprietes.Margin.Left + 2 * Me.DockSite02_Proprietes.Margin.Left + Me.Bar3.Margin.Left
                    ElseIf OSVersion = "WinVista" Or OSVersion = "WinVista64" Then
                        nLocation_X_1 = 2 * Me.DockSite01_Proprietes.Margin.Left + 2 * Me.DockSite02_Proprietes.Margin.Left + (Me.Bar3.Margin.Left + Me.Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left
                    ElseIf OSVersion = "Win7" Or OSVersion = "Win764" Then
                        nLocation_X_1 = 2 * Me.DockSite01_Proprietes.Margin.Left + 2 * Me.DockSite02_Proprietes.Margin.Left + (Me.Bar3.Margin.Left + Me.Bar3.PaddingLeft) + 2 * frmCompositionVitrage.TabControl_Graphic_PDF_DAT.Margin.Left + 1
                    Else
                        nLocation_X_1 = 2 * Me.DockSite01_Proprietes.Margin.Left + 2 * Me.DockSite02_Proprietes.Margin.Left + Me.Bar3.Margin.Left + 1
                    End If

                    If Bool64bit = True Then nLocation_X_1 += 1


                    iLocationXComposition = Me.DockSite01_Proprietes.Width + Me.DockSite02_Proprietes.Width


                    ' The first-show path closes the 3D window and resets the three display
                    ' checkboxes to the plain graphic mode before rebuilding the 2D window.
                    If nFlag_CompositioonVitrage = False Then

                        frmCompositionVitrage3D.Close()
                        Flag_Vitrage_Disposition = False
                        Me.Check_Graphic.Checked = True
                        Me.Check_Graphic3D.Checked = False
                        Me.Check_Disposition.Checked = False
                        ' The 2D window is closed and Run is called before sizing, and called
                        ' again after MdiParent is set, so it runs both before and after the form
                        ' becomes an MDI child.
                        frmCompositionVitrage.Close()
                        frmCompositionVitrage.Run()
                        frmCompositionVitrage.Refresh()


                        frmCompositionVitrage.Size = New System.Drawing.Size(Me.Width - Bar_Tab.Width - Bar2.Width - Bar3.Width - nLocation_X_1, Me.DockSite02_Proprietes.Height)
                        frmCompositionVitrage.MdiParent = Me
                        frmCompositionVitrage.Run()
                        frmCompositionVitrage.Show()
                        frmCompositionVitrage.Refresh()
                        ' Counts only the times this first-show path displays the 2D window, not
                        ' reuses through the DragDrop variant.
                        count_show_frmVitrate += 1
                        iWidthComposition = frmCompositionVitrage.Width
                        iHeightComposition = frmCompositionVitrage.Height
                    Else
                        Draw_frmCompositionVitrage_DragDrop()
                    End If
                End If

            End If
        End If

    End Sub

End Class
