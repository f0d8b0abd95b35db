' Builds the glazing composition view from the main form's state. It reads each glass's
' composition string, the glass and gap thicknesses and the grid values from FrmPrincipale into
' shared arrays, works out the layer thicknesses of each glass and the overall thickness, then
' fills this form's copies of the inputs and resizes the drawing. The Load handler drives the
' process: it calls Nb_Comp_Verre for Compos and Ep_Feuille and Epess_Verre for Ep_Verre and
' Ep_Lame before it fills the rows. Glass i is read from the controls numbered in reverse (glass 1
' from the 03 controls, glass 4 from the 00 ones), and at most four glasses and three gaps are
' mapped. Nbr, as left by Nombre_De_Verre, bounds the per-glass loops, and each reading helper
' calls Nombre_De_Verre again before using it.
Partial Public Class frmCompositionVitrage
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Splits each glass's composition text on dots, first to count its parts into Compos(i) and
    ''' then to parse each part's thickness into Ep_Feuille(i, j).
    ''' </summary>
    Private Sub Nb_Comp_Verre()
        Dim delimiteur As Short
        Dim point1 As Short
        Dim Temp As String
        Nombre_De_Verre()
        ' Index 0 is unused; glasses are addressed from 1 to Nbr.
        ReDim Compos(Nbr)
        For i = 1 To Nbr
            Compos(i) = 1
            Temp = ""
            If i = 1 Then
                Temp = FrmPrincipale.txtComposition03.Text
            ElseIf i = 2 Then
                Temp = FrmPrincipale.txtComposition02.Text
            ElseIf i = 3 Then
                Temp = FrmPrincipale.txtComposition01.Text
            ElseIf i = 4 Then
                Temp = FrmPrincipale.txtComposition00.Text
            End If
            ' The dot search starts at point1 + 1, so a leading character at position 1 is always
            ' kept as part of the first segment.
            point1 = 1
            delimiteur = InStr(Temp, ".")
            delimiteur = InStr(point1 + 1, Temp, ".")
            If delimiteur <> 0 Then
                ' Counts segments until one is empty once its dots are removed. For "6.4.4" the
                ' segments "6" and ".4" each add one, the last dot search returns 0, and Compos
                ' ends at 3. For "6..4" the second segment "." empties the test, giving 2. Text
                ' with no dot after position 1, including an empty string, keeps the count at 1.
                Do Until Replace(Mid(Temp, point1, delimiteur - point1), ".", "") = ""
                    Compos(i) = Compos(i) + 1
                    point1 = delimiteur
                    delimiteur = InStr(point1 + 1, Temp, ".")
                    If delimiteur = 0 Then
                        Exit Do
                    End If
                Loop
            End If
        Next i

        ' The second dimension allows up to six part indexes per glass.
        ReDim Ep_Feuille(Nbr, 6)
        Temp = ""
        For i = 1 To Nbr
            If i = 1 Then
                Temp = FrmPrincipale.txtComposition03.Text
            ElseIf i = 2 Then
                Temp = FrmPrincipale.txtComposition02.Text
            ElseIf i = 3 Then
                Temp = FrmPrincipale.txtComposition01.Text
            ElseIf i = 4 Then
                Temp = FrmPrincipale.txtComposition00.Text
            End If
            point1 = 1
            ' point1 carries the position of the previous dot, so each segment starts with that
            ' dot, which Replace then strips.
            For j = 1 To Compos(i)
                delimiteur = InStr(point1 + 1, Temp, ".")
                If delimiteur <> 0 Then
                    If Temp <> "" Then
                        ' Worked example for "6.4.4": j = 1 reads "6", j = 2 reads ".4" as 4.
                        Ep_Feuille(i, j) = Val(Replace(Mid(Temp, point1, delimiteur - point1), ".", ""))
                    End If
                Else
                    If Temp <> "" Then
                        ' Past the last dot, the tail after point1 is parsed; for "6.4.4" with
                        ' point1 = 4 this is Right(Temp, 1) = "4". With a single part the value
                        ' read here is not used by the Load handler, which takes Ep_Verre when
                        ' Compos is 1.
                        Ep_Feuille(i, j) = Val(Replace(Strings.Right(Temp, Len(Temp) - point1), ".", ""))
                    End If
                End If
                point1 = delimiteur
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Fills Ep_Verre with each glass's thickness and Ep_Lame with each gap's thickness, parsing
    ''' the main form's labels and combos through getNum and Val.
    ''' </summary>
    Private Sub Epess_Verre()
        Nombre_De_Verre()
        ReDim Ep_Verre(Nbr + 1)
        For i = 1 To Nbr
            If i = 1 Then
                Ep_Verre(i) = Val(getNum(FrmPrincipale.lblEpaisseurDeVerre03.Text))
            ElseIf i = 2 Then
                Ep_Verre(i) = Val(getNum(FrmPrincipale.lblEpaisseurDeVerre02.Text))
            ElseIf i = 3 Then
                Ep_Verre(i) = Val(getNum(FrmPrincipale.lblEpaisseurDeVerre01.Text))
            ElseIf i = 4 Then
                Ep_Verre(i) = Val(getNum(FrmPrincipale.lblEpaisseurDeVerre00.Text))
            End If
        Next i
        ' Ep_Lame is only resized when there is at least one gap; gap 1 comes from the 02 combo
        ' and gap 3 from the 00 one.
        If Nbr > 1 Then
            ReDim Ep_Lame(Nbr - 1)
            For i = 1 To Nbr - 1
                If i = 1 Then
                    Ep_Lame(i) = Val(getNum(FrmPrincipale.cboEpaisseurDeLame02.Text))
                ElseIf i = 2 Then
                    Ep_Lame(i) = Val(getNum(FrmPrincipale.cboEpaisseurDeLame01.Text))
                ElseIf i = 3 Then
                    Ep_Lame(i) = Val(getNum(FrmPrincipale.cboEpaisseurDeLame00.Text))
                End If
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Fills Declarations.Emn with two values per glass, taken from columns 4 and 7 of the energy
    ''' grid, one grid row per glass.
    ''' </summary>
    Sub Trouve_Emn()
        Declarations.Emn = New Double(4, 2) {}
        Nombre_De_Verre()
        ' Above four glasses, Nbr is clamped to 4 in the shared state and no grid values are
        ' copied, so Emn stays all zeros from its new allocation.
        If Nbr > 4 Then
            Nbr = 4
        Else
            For i = 1 To Nbr
                Declarations.Emn(i, 1) = Val(getNum((FrmPrincipale.T_grdCarEne_Vitrages.Rows(i - 1).Cells.Item(4).Value)))
                Declarations.Emn(i, 2) = Val(getNum((FrmPrincipale.T_grdCarEne_Vitrages.Rows(i - 1).Cells.Item(7).Value)))
            Next i
        End If
        ' Rows past the glass count are set to zero, so rows 1 to 4 are always defined.
        If Nbr < 4 Then
            For i = Nbr + 1 To 4
                Declarations.Emn(i, 1) = 0
                Declarations.Emn(i, 2) = 0
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Also handles Activated, so the colours, captions and all derived thicknesses are rebuilt
    ''' each time the form regains focus.
    ''' </summary>
    Public Sub frmCompositionVitrage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Activated
        Call frmCompositionVitrage_ChangeColor()
        Dim Value2 As Boolean = True
        Me.Text = Declarations.TradText001
        BorderstylecolorToolStripMenuItem.Text = Declarations.TradText401
        SolarcolorToolStripMenuItem.Text = Declarations.TradText402
        VitragecolorToolStripMenuItem.Text = Declarations.TradText403
        StorecolorToolStripMenuItem.Text = Declarations.TradText404
        BackGroundcolorToolStripMenuItem.Text = Declarations.TradText405
        FontToolStripMenuItem.Text = Declarations.TradText408
        ToolStripButton4.ToolTipText = Declarations.TradText410
        Zoomin_virtage.ToolTipText = Declarations.TradText411
        Zoomout_vitage.ToolTipText = Declarations.TradText412
        Translation.ToolTipText = Declarations.TradText413
        Table_color.ToolTipText = Declarations.TradText414
        DefaultColorToolStripMenuItem.Text = Declarations.TradText418
        CouchColorToolStripMenuItem.Text = Declarations.TradText421
        ' Verre_Renamed holds one row per glass: column 1 is the glass total and columns 2 to 6
        ' are its parts. It is cleared first because column 1 is summed into below.
        For i = 1 To 4
            Verre_Renamed(i, 1) = 0
            Verre_Renamed(i, 2) = 0
            Verre_Renamed(i, 3) = 0
            Verre_Renamed(i, 4) = 0
            Verre_Renamed(i, 5) = 0
            Verre_Renamed(i, 6) = 0
        Next i
        Nb_Comp_Verre()
        Nombre_De_Verre()
        Epess_Verre()
        For k = 1 To Nbr
            ' A single-part glass takes its thickness from the label (Ep_Verre) rather than from
            ' the parsed composition, as both the total and its only part.
            If Compos(k) = 1 Then
                Verre_Renamed(k, 1) = Ep_Verre(k)
                Verre_Renamed(k, 2) = Ep_Verre(k)
                Verre_Renamed(k, 3) = 0
                Verre_Renamed(k, 4) = 0
                Verre_Renamed(k, 5) = 0
                Verre_Renamed(k, 6) = 0
            Else
                ' Parts go into columns 2 onward and are added into column 1; "6.4.4" gives parts
                ' 6, 4, 4 and a total of 14.
                For l = 1 To Compos(k)
                    Verre_Renamed(k, l + 1) = Ep_Feuille(k, l)
                    Verre_Renamed(k, 1) = Verre_Renamed(k, 1) + Verre_Renamed(k, l + 1)
                Next l
            End If
        Next k
        ' Gaps that do not exist stay 0, so the capped sum below can always loop over three gaps.
        ReDim Ep_Air(3)
        For i = 1 To 3
            Ep_Air(i) = 0
        Next i
        For i = 1 To Nbr - 1
            Ep_Air(i) = Ep_Lame(i)
        Next i
        ' Freshly allocated, so each Ep_Ver(i) starts at 0 and becomes the sum of the part
        ' columns; rows beyond Nbr sum to 0.
        ReDim Ep_Ver(4)
        For i = 1 To 4
            For j = 2 To 6
                Ep_Ver(i) = Ep_Ver(i) + Verre_Renamed(i, j)
            Next j
        Next i

        ' Total thickness is the sum of the glass totals plus each gap capped at 50. For glasses
        ' of 14 and 4 with a 60 gap this is 14 + 4 + 50 = 68.
        Ep_Totale = 0
        For i = 1 To Nbr
            Ep_Totale = Ep_Totale + Verre_Renamed(i, 1)
        Next i
        For i = 1 To 3
            If Ep_Air(i) > 50 Then
                Ep_Totale = Ep_Totale + 50
            Else
                Ep_Totale = Ep_Totale + Ep_Air(i)
            End If
        Next i

        Call Load_Disposition()

        TBox_lblEpaisseurDeVerre00.Text = FrmPrincipale.lblEpaisseurDeVerre00.Text
        TBox_lblEpaisseurDeVerre01.Text = FrmPrincipale.lblEpaisseurDeVerre01.Text
        TBox_lblEpaisseurDeVerre02.Text = FrmPrincipale.lblEpaisseurDeVerre02.Text
        TBox_lblEpaisseurDeVerre03.Text = FrmPrincipale.lblEpaisseurDeVerre03.Text

        ' Applied only when all three gap combos hold numbers. A gap above 50 is shown wrapped in
        ' dots, so "60" becomes "...60...", which matches the cap used in Ep_Totale.
        If IsNumeric(FrmPrincipale.cboEpaisseurDeLame00.Text) = True And IsNumeric(FrmPrincipale.cboEpaisseurDeLame01.Text) = True And IsNumeric(FrmPrincipale.cboEpaisseurDeLame02.Text) = True Then
            If FrmPrincipale.cboEpaisseurDeLame00.Text > 50 Then
                CBo_cboEpaisseurDeLame00.Text = "..." + FrmPrincipale.cboEpaisseurDeLame00.Text + "..."
            Else
                CBo_cboEpaisseurDeLame00.Text = FrmPrincipale.cboEpaisseurDeLame00.Text
            End If
            If FrmPrincipale.cboEpaisseurDeLame01.Text > 50 Then
                CBo_cboEpaisseurDeLame01.Text = "..." + FrmPrincipale.cboEpaisseurDeLame01.Text + "..."
            Else
                CBo_cboEpaisseurDeLame01.Text = FrmPrincipale.cboEpaisseurDeLame01.Text
            End If
            If FrmPrincipale.cboEpaisseurDeLame02.Text > 50 Then
                CBo_cboEpaisseurDeLame02.Text = "..." + FrmPrincipale.cboEpaisseurDeLame02.Text + "..."
            Else
                CBo_cboEpaisseurDeLame02.Text = FrmPrincipale.cboEpaisseurDeLame02.Text
            End If
        End If

        TBox_txtDisposition00.Text = FrmPrincipale.txtDisposition00.Text
        TBox_txtDisposition01.Text = FrmPrincipale.txtDisposition01.Text
        TBox_txtDisposition11.Text = FrmPrincipale.txtDisposition11.Text

        FrmPatienter.Hide()

        ' The implicit conversions to Integer require the total-thickness label and the
        ' glass-count combo to hold numeric text; otherwise they throw.
        Dim Epaisseur_Vitrage As Integer = FrmPrincipale.lblEpaisseurTotal.Text
        Dim NbrVerre As Integer = FrmPrincipale.cboNbVerre.Text
        Me.ReSize_CompositionVitrage(Epaisseur_Vitrage, NbrVerre)

        ' The solar and store colour items are offered only when the disposition flag is off.
        If FrmPrincipale.Flag_Vitrage_Disposition = True Then
            SolarcolorToolStripMenuItem.Enabled = False
            StorecolorToolStripMenuItem.Enabled = False
        ElseIf FrmPrincipale.Flag_Vitrage_Disposition = False Then
            SolarcolorToolStripMenuItem.Enabled = True
            StorecolorToolStripMenuItem.Enabled = True
        End If

        ' Starts disabled and is enabled only if some glass row has a value in column 4 or 7 and
        ' either value is below 84. For example, a 3.7 in either column enables it.
        CouchColorToolStripMenuItem.Enabled = False
        Dim iLigne As Short
        Dim Emis2, Emis02 As String
        ' The grid is walked by the combo's glass count, not by Nbr, so the grid needs at least
        ' that many rows.
        For iLigne = 0 To FrmPrincipale.cboNbVerre.Text - 1
            If FrmPrincipale.T_grdCarEne_Vitrages.Rows(iLigne).Cells.Item(4).Value <> "" Or FrmPrincipale.T_grdCarEne_Vitrages.Rows(iLigne).Cells.Item(7).Value <> "" Then
                Emis2 = CSng(Val(getNum(FrmPrincipale.T_grdCarEne_Vitrages.Rows(iLigne).Cells.Item(4).Value)))
                Emis02 = CSng(Val(getNum(FrmPrincipale.T_grdCarEne_Vitrages.Rows(iLigne).Cells.Item(7).Value)))
                If Emis2 < 84 Or Emis02 < 84 Then
                    CouchColorToolStripMenuItem.Enabled = True
                End If
            End If
        Next iLigne
    End Sub
    ''' <summary>
    ''' Applies fixed RGB colours to the DotNetBar tab control's colour scheme and to the dimension
    ''' panel's background and border. The Load handler calls it first, so these colours are
    ''' restored on each activation.
    ''' </summary>
    Private Sub frmCompositionVitrage_ChangeColor()
        'Tab Control
        TabControl_Graphic_PDF_DAT.ColorScheme.TabBackground = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(250, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabBackground2 = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(250, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemBackground = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(252, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemBackground2 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(246, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(154, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemBorderDark = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(241, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemBorderLight = System.Drawing.Color.White
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemHotBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(237, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemHotBackground2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(199, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemHotBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemHotBorderDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemHotBorderLight = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemSelectedBackground = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemSelectedBackground2 = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemSelectedBorder = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemSelectedBorderDark = System.Drawing.Color.White
        TabControl_Graphic_PDF_DAT.ColorScheme.TabItemSelectedBorderLight = System.Drawing.Color.White
        TabControl_Graphic_PDF_DAT.ColorScheme.TabPanelBackground = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabPanelBackground2 = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        TabControl_Graphic_PDF_DAT.ColorScheme.TabPanelBorder = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        'Tab Panel
        TabControlPanel_Dimension.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        TabControlPanel_Dimension.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        TabControlPanel_Dimension.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
    End Sub
End Class
