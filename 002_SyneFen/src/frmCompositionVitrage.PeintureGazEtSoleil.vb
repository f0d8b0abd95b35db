' Feeds and draws the glazing-composition window: it parses per-gap gas percentages from labels on
' FrmPrincipale into shared arrays, fills shared pane, gap and total thicknesses, and sends the
' picture box's paint to one of several drawing routines chosen by check boxes on FrmPrincipale.
' load_Vitrage calls Nb_Comp_Verre, Nombre_De_Verre and Epess_Verre before it reads Nbr, Compos
' and the thickness arrays. The other members choose the visible tab and the result document path,
' copy the form into a bitmap, and paint a radial-gradient sun disc at two base sizes.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports Tao.OpenGl
Imports Tao.FreeGlut
Imports System.Math
Partial Public Class frmCompositionVitrage
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on cboResultat_SelectedIndexChanged can
    ''' attach to it.
    ''' </summary>
    Public WithEvents cboResultat As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Fills one gas percentage per gap between panes, so index 0 is the first gap and the arrays
    ''' hold panes minus one entries. With one pane or fewer, the arrays are not resized and keep
    ''' their previous contents.
    ''' </summary>
    Private Sub RempliGaz()
        Dim m_Verre As Short

        ' CShort throws if the combo text is not numeric.
        m_Verre = CShort(FrmPrincipale.cboNbVerre.Text)
        If m_Verre > 1 Then
            ' ReDim without Preserve resets every element to zero, so G_SF6 stays zero except
            ' where it is explicitly reassigned to zero below.
            ReDim G_Argon(m_Verre - 2)
            ReDim G_Krypton(m_Verre - 2)
            ReDim G_SF6(m_Verre - 2)
            ReDim G_Xenon(m_Verre - 2)

            Dim strEmbeded(UBound(G_Argon)) As Object
            Dim index, Startselect As Short
            For i = LBound(G_Argon) To UBound(G_Argon)
                strEmbeded(i) = ""
            Next
            ' Labels are read in reverse order: gap 0 comes from label 02 and gap 2 from label 00.
            ' Gaps with index 3 or more get no label text.
            For i = LBound(G_Argon) To UBound(G_Argon)
                If i = 0 Then
                    strEmbeded(i) = FrmPrincipale.lblPourcentageDAire02.Text
                ElseIf i = 1 Then
                    strEmbeded(i) = FrmPrincipale.lblPourcentageDAire01.Text
                ElseIf i = 2 Then
                    strEmbeded(i) = FrmPrincipale.lblPourcentageDAire00.Text
                End If
                ' Gaps whose label equals TradText002 once spaces are removed skip parsing and get
                ' zero for every gas.
                If Replace(strEmbeded(i), " ", "") <> TradText002 Then
                    If InStr(strEmbeded(i), TradText003) Then
                        ' The *_exist flags are shared and rewritten on each pass, so after the
                        ' loop they describe only the last gap processed.
                        Argon_exist = True
                        Startselect = 1
                        index = InStr(Startselect + 1, strEmbeded(i), " ")
                        Startselect = index
                        index = InStr(Startselect + 1, strEmbeded(i), "%")
                        ' Takes the text from the space up to just before "%", strips spaces and
                        ' converts it with Val. Val reads only the leading number and gives 0 if
                        ' there is none.
                        G_Argon(i) = Val(Replace(Mid(strEmbeded(i), Startselect, index - Startselect), " ", ""))
                    Else
                        Argon_exist = False
                        G_Argon(i) = 0
                    End If
                    If InStr(strEmbeded(i), TradText004) Then
                        Krypton_exist = True
                        ' The search starts at the krypton label, then finds the next space after
                        ' it and the next "%" after that space. For example, label at 5, space at
                        ' 12 and "%" at 15 gives Mid(s, 12, 3), which is characters 12 to 14.
                        index = InStr(strEmbeded(i), TradText004)
                        Startselect = index
                        index = InStr(Startselect + 1, strEmbeded(i), " ")
                        Startselect = index
                        index = InStr(Startselect + 1, strEmbeded(i), "%")
                        G_Krypton(i) = Val(Replace(Mid(strEmbeded(i), Startselect, index - Startselect), " ", ""))
                    Else
                        Krypton_exist = False
                        G_Krypton(i) = 0
                    End If

                    If InStr(strEmbeded(i), TradText005) Then
                        xenon_exist = True
                        ' Same label, space, "%" scan as for krypton, applied to the xenon label.
                        index = InStr(strEmbeded(i), TradText005)
                        Startselect = index
                        index = InStr(Startselect + 1, strEmbeded(i), " ")
                        Startselect = index
                        index = InStr(Startselect + 1, strEmbeded(i), "%")
                        G_Xenon(i) = Val(Replace(Mid(strEmbeded(i), Startselect, index - Startselect), " ", ""))
                    Else
                        xenon_exist = False
                        G_Xenon(i) = 0
                    End If
                Else
                    G_Argon(i) = 0
                    G_Krypton(i) = 0
                    G_SF6(i) = 0
                    G_Xenon(i) = 0
                End If

            Next i
        End If
    End Sub

    ''' <summary>
    ''' Builds the path of the PDF that matches the selected result. The print options are tested in
    ''' a fixed priority: details, then summary, then simple results, then the default list.
    ''' </summary>
    Private Sub cboResultat_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboResultat.SelectedIndexChanged
        Dim Resultat As String
        Dim Resultat_ID As Integer
        Dim File_PDF as String = ""
        ' File_PDF stays empty for any other Langage value.
        If Langage = "Français" Then
            File_PDF = "\Langages\Français\Message_attente_fin_calcul_FR.pdf"
        ElseIf Langage = "Anglais" Then
            File_PDF = "\Langages\Anglais\Message_attente_fin_calcul_EN.pdf"
        ElseIf Langage = "Allemand" Then
            File_PDF = "\Langages\Allemand\Message_attente_fin_calcul_DE.pdf"
        ElseIf Langage = "Espagnol" Then
            File_PDF = "\Langages\Espagnol\Message_attente_fin_calcul_ES.pdf"
        End If

        If Option_ImpressionDetails = 1 Then
            Resultat_ID = cboResultat.SelectedIndex
            ' In the three print modes, only item 0 maps to a result PDF, and every other item
            ' maps to the language-specific waiting-message PDF.
            If Resultat_ID = 0 Then
                Resultat = My.Application.Info.DirectoryPath & "\Donnees_Resultats\Donnees_et_Resultats_detail.pdf"
            Else
                Resultat = My.Application.Info.DirectoryPath & File_PDF
            End If
        ElseIf Option_ImpressionSynthese = 1 Then
            Resultat_ID = cboResultat.SelectedIndex
            If Resultat_ID = 0 Then
                Resultat = My.Application.Info.DirectoryPath & "\Donnees_Resultats\Note_Calc.pdf"
            Else
                Resultat = My.Application.Info.DirectoryPath & File_PDF
            End If
        ElseIf Option_ImpressionResultats = 1 Then
            Resultat_ID = cboResultat.SelectedIndex
            If Resultat_ID = 0 Then
                Resultat = My.Application.Info.DirectoryPath & "\Donnees_Resultats\Resultats_simple.pdf"
            Else
                Resultat = My.Application.Info.DirectoryPath & File_PDF
            End If
        Else
            ' With no print option set, items 0 and 1 map to the data and detailed-results PDFs,
            ' and any other index, including -1, maps to the waiting message.
            Select Case cboResultat.SelectedIndex
                Case 0
                    Resultat = My.Application.Info.DirectoryPath & "\Donnees_Resultats\Donnees.pdf"
                Case 1
                    Resultat = My.Application.Info.DirectoryPath & "\Donnees_Resultats\Resultats_detail.pdf"
                Case Else
                    Resultat = My.Application.Info.DirectoryPath & File_PDF
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Shows the graphic tab, then hides all three pages and the result combo.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        TabControl_Graphic_PDF_DAT.SelectedTab = Tabpage_Graphic
        Tabpage_Graphic.Visible = False
        Tabpage_PDF.Visible = False
        Tabpage_DAT.Visible = False
        cboResultat.Visible = False
    End Sub

    ''' <summary>
    ''' Check boxes are tested in order: graphic, then DAT, then disposition. Only the DAT case
    ''' selects a different tab; every branch hides the same controls. If none is checked, nothing
    ''' changes.
    ''' </summary>
    Public Sub Run()
        If FrmPrincipale.Check_Graphic.Checked = True Then
            TabControl_Graphic_PDF_DAT.SelectedTab = Tabpage_Graphic
            Tabpage_Graphic.Visible = False
            Tabpage_PDF.Visible = False
            Tabpage_DAT.Visible = False
            cboResultat.Visible = False
        ElseIf FrmPrincipale.Check_DAT.Checked = True Then
            TabControl_Graphic_PDF_DAT.SelectedTab = Tabpage_DAT
            Tabpage_Graphic.Visible = False
            Tabpage_PDF.Visible = False
            Tabpage_DAT.Visible = False
            cboResultat.Visible = False
        ElseIf FrmPrincipale.Check_Disposition.Checked = True Then
            TabControl_Graphic_PDF_DAT.SelectedTab = Tabpage_Graphic
            Tabpage_Graphic.Visible = False
            Tabpage_PDF.Visible = False
            Tabpage_DAT.Visible = False
            cboResultat.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Passes the same base path with .bmp and .jpg extensions, plus 100 as the third argument, and
    ''' stores the result in the shared retour.
    ''' </summary>
    Public Function Conversion_Bmp2Jpg(ByVal MyPath As String)
        retour = ConvertBMP2JPG(MyPath & ".bmp", MyPath & ".jpg", 100)
    End Function
    ''' <summary>
    ''' Returns Nothing when the form is 28 pixels wide or less.
    ''' </summary>
    Private Function GetFormImage() As Bitmap
        If Me.Width > 28 Then
            Dim hdSCX As Graphics
            hdSCX = Me.CreateGraphics

            ' The bitmap is 28 pixels narrower and 100 pixels shorter than the form. For example,
            ' an 800x600 form gives a 772x500 image.
            Dim sourceImage As Image = New Bitmap(Me.Width - 28, Me.Height - 100, hdSCX)
            Dim strokeGraphics As Graphics = Graphics.FromImage(sourceImage)


            Dim sourceHDC As IntPtr = strokeGraphics.GetHdc
            Dim destHDC As IntPtr = hdSCX.GetHdc


            ' In GDI BitBlt order, the bitmap's DC is the target and the form's DC is the source,
            ' read from offset (0, 30).
            BitBlt(sourceHDC,
                0, 0,
                Me.Width - 28, Me.Height - 100,
                destHDC,
                0, 30, SRCCOPY)

            ' Both HDCs are released before their Graphics objects are disposed; a Graphics cannot
            ' be used or disposed cleanly while its HDC is held.
            hdSCX.ReleaseHdc(destHDC)
            strokeGraphics.ReleaseHdc(sourceHDC)
            hdSCX.Dispose()
            strokeGraphics.Dispose()

            Return sourceImage
        End If
    End Function

    ''' <summary>
    ''' Chooses the painting routine from FrmPrincipale's state. Any exception thrown while painting
    ''' or saving is caught and discarded.
    ''' </summary>
    Public Sub PictComp_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictComp.Paint
        Try
            If FrmPrincipale.Check_Graphic.Checked = True Then
                ' Takes this branch when only calculation types 03 and/or 08 are checked among the
                ' listed boxes. VB And/Or evaluate every operand.
                If FrmPrincipale.chkTypesDeCalculs00.CheckState = System.Windows.Forms.CheckState.Unchecked And _
                FrmPrincipale.chkTypesDeCalculs01.CheckState = System.Windows.Forms.CheckState.Unchecked And _
                FrmPrincipale.chkTypesDeCalculs05.CheckState = System.Windows.Forms.CheckState.Unchecked And _
                FrmPrincipale.chkTypesDeCalculs02.CheckState = System.Windows.Forms.CheckState.Unchecked And _
                FrmPrincipale.chkTypesDeCalculs07.CheckState = System.Windows.Forms.CheckState.Unchecked And _
                FrmPrincipale.chkTypesDeCalculs04.CheckState = System.Windows.Forms.CheckState.Unchecked And _
                FrmPrincipale.chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Unchecked And _
                FrmPrincipale.chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Unchecked And _
                FrmPrincipale.chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Unchecked And _
                FrmPrincipale.chkTypesDeCalculs12.CheckState = System.Windows.Forms.CheckState.Unchecked And _
                (FrmPrincipale.chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Checked Or _
                FrmPrincipale.chkTypesDeCalculs08.CheckState = System.Windows.Forms.CheckState.Checked) Then
                    ' The gas-plus-obstacle drawing is used only when some gap's gas combo has
                    ' index 2 and an obstacle is present. Otherwise the obstacle flag alone
                    ' chooses between the two drawings.
                    If (FrmPrincipale.cboGaz02.SelectedIndex = 2 Or FrmPrincipale.cboGaz01.SelectedIndex = 2 Or FrmPrincipale.cboGaz00.SelectedIndex = 2) And FrmPrincipale.ChkPresence_Obst.Checked = True Then
                        Paint_Vitrage_Obstacle(e)
                    ElseIf FrmPrincipale.ChkPresence_Obst.Checked = False Then
                        Paint_Vitrage(e)
                    ElseIf FrmPrincipale.ChkPresence_Obst.Checked = True Then
                        Paint_Obstacle1(e)
                    End If
                Else
                    If FrmPrincipale.ChkPresence_Obst.Checked = False Then
                        Paint_Vitrage(e)
                    ElseIf FrmPrincipale.ChkPresence_Obst.Checked = True Then
                        Paint_Obstacle1(e)
                    End If
                End If
            ElseIf FrmPrincipale.Check_Disposition.Checked = True Then
                Paint_disposition(e)
            ElseIf FrmPrincipale.Check_Disposition.Checked = False And FrmPrincipale.Check_Graphic.Checked = False Then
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
            End If
            ' Saving runs after every paint while the flag is set, whichever branch ran.
            If nFlag_CompositioonVitrage = True Then
                Call FrmPrincipale.saveImage()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds Verre_Renamed: per pane, column 1 is its total thickness and columns 2 to 6 are its
    ''' individual layers.
    ''' </summary>
    Public Sub load_Vitrage()

        Dim Get_bValue_MultiLangue_WinInifile As Boolean = True


        Me.Text = "Composition vitrage"

        ' Rows 1 to 4 are cleared first, so laminated panes with fewer than five leaves leave
        ' their unused columns at zero.
        For i = 1 To 4
            Verre_Renamed(i, 1) = 0
            Verre_Renamed(i, 2) = 0
            Verre_Renamed(i, 3) = 0
            Verre_Renamed(i, 4) = 0
            Verre_Renamed(i, 5) = 0
            Verre_Renamed(i, 6) = 0
        Next
        Call Nb_Comp_Verre()
        Call Nombre_De_Verre()
        Call Epess_Verre()
        For k = 1 To Nbr
            ' A single-layer pane stores the same thickness as both total and first layer.
            If Compos(k) = 1 Then
                Verre_Renamed(k, 1) = Ep_Verre(k)
                Verre_Renamed(k, 2) = Ep_Verre(k)
                Verre_Renamed(k, 3) = 0
                Verre_Renamed(k, 4) = 0
                Verre_Renamed(k, 5) = 0
                Verre_Renamed(k, 6) = 0
            Else
                ' For a laminated pane, leaf l goes to column l+1 and is added to the total, so
                ' Compos(k) above 5 would pass column 6.
                For l = 1 To Compos(k)
                    Verre_Renamed(k, l + 1) = Ep_Feuille(k, l)
                    Verre_Renamed(k, 1) = Verre_Renamed(k, 1) + Verre_Renamed(k, l + 1)
                Next
            End If
        Next
        ' Ep_Air has indices 1 to 3, matching at most four panes. Gaps past Nbr-1 stay zero.
        ReDim Ep_Air(3)
        For i = 1 To 3
            Ep_Air(i) = 0
        Next
        For i = 1 To Nbr - 1
            Ep_Air(i) = Ep_Lame(i)
        Next
        ' ReDim gives zeros, so each Ep_Ver(i) is the sum of columns 2 to 6 and equals column 1
        ' for filled panes.
        ReDim Ep_Ver(4)
        For i = 1 To 4
            For j = 2 To 6
                Ep_Ver(i) = Ep_Ver(i) + Verre_Renamed(i, j)
            Next
        Next
        Ep_Totale = 0
        For i = 1 To Nbr
            Ep_Totale = Ep_Totale + Verre_Renamed(i, 1)
        Next
        ' Each gap counts for at most 50. For example, panes of 4 and 6 with a 16 gap give 26, and
        ' an 80 gap gives 60.
        For i = 1 To 3
            If Ep_Air(i) > 50 Then
                Ep_Totale = Ep_Totale + 50
            Else
                Ep_Totale = Ep_Totale + Ep_Air(i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills a disc at (10,10) whose side is Convert.ToInt32(facScale*450) times 1.2, rounded back
    ''' to Integer. For example, facScale 0.5 gives 225, then 270.
    ''' </summary>
    Private Sub Animate_Sun(ByVal facScale As Double, ByVal eGraphic As System.Windows.Forms.PaintEventArgs, ByVal ColorSun As Color, ByVal ColorCirle As Color)
        Dim grpPath As Drawing2D.GraphicsPath
        Dim Srfc_Actuel_y, Srfc_Actuel_x As Integer
        Dim PathGBrush As Drawing2D.PathGradientBrush
        Dim Positions_x, Positions_y As Integer
        Positions_x = 10
        Positions_y = 10
        Srfc_Actuel_x = Convert.ToInt32(facScale * 450) * 1.2
        Srfc_Actuel_y = Convert.ToInt32(facScale * 450) * 1.2

        grpPath = New Drawing2D.GraphicsPath
        grpPath.AddEllipse(Positions_x, Positions_y, Srfc_Actuel_x, Srfc_Actuel_y)
        PathGBrush = New Drawing2D.PathGradientBrush(grpPath)

        PathGBrush.CenterColor = ColorSun

        PathGBrush.SurroundColors = {ColorCirle}
        ' Focus 1 puts ColorSun at the centre and fades linearly to ColorCirle at the rim.
        PathGBrush.SetBlendTriangularShape(1)

        eGraphic.Graphics.FillEllipse(PathGBrush, Positions_x, Positions_y, Srfc_Actuel_x, Srfc_Actuel_y)
        ' Brush and path are created on each call and disposed here. The Graphics belongs to the
        ' paint event and is left open.
        PathGBrush.Dispose()
        grpPath.Dispose()

    End Sub
    ''' <summary>
    ''' Same gradient disc as Animate_Sun with a base size of 300, so facScale 0.5 gives 150, then
    ''' 180.
    ''' </summary>
    Private Sub Animate_Sun1(ByVal facScale As Double, ByVal eGraphic As System.Windows.Forms.PaintEventArgs, ByVal ColorSun As Color, ByVal ColorCirle As Color)
        Dim grpPath As Drawing2D.GraphicsPath
        Dim Srfc_Actuel_y, Srfc_Actuel_x As Integer
        Dim PathGBrush As Drawing2D.PathGradientBrush
        Dim Positions_x, Positions_y As Integer
        Positions_x = 10
        Positions_y = 10
        Srfc_Actuel_x = Convert.ToInt32(facScale * 300) * 1.2
        Srfc_Actuel_y = Convert.ToInt32(facScale * 300) * 1.2

        grpPath = New Drawing2D.GraphicsPath
        grpPath.AddEllipse(Positions_x, Positions_y, Srfc_Actuel_x, Srfc_Actuel_y)
        PathGBrush = New Drawing2D.PathGradientBrush(grpPath)

        PathGBrush.CenterColor = ColorSun

        PathGBrush.SurroundColors = {ColorCirle}
        PathGBrush.SetBlendTriangularShape(1)

        eGraphic.Graphics.FillEllipse(PathGBrush, Positions_x, Positions_y, Srfc_Actuel_x, Srfc_Actuel_y)
        PathGBrush.Dispose()
        grpPath.Dispose()
    End Sub

End Class
