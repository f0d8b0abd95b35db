''' <summary>
''' Edge-length assistant of frmXPP50 (Paroi vitrée tab). From the bay height and width (m), the
''' number of leaves, the visible frame width and the central mullion width (mm), it
''' computes the glass panes and so Lg, the total visible perimeter of the glazing in mm
''' (Calculation_Lg; callers divide by 1000), and Ag, the glazed area in m². An opaque part, when
''' checked in frmXPP50, is taken as a panel of the given height across the bottom of the bay,
''' between the frame sides, and shortens the panes (Ap). A roller-shutter box, when checked, lies
''' above the bay, out of H x L, over its whole width (Ac). The bay size is entered here and given
''' back to frmXPP50's two read-only boxes, which keep it in the project (.fs). The other inputs are
''' kept per window type (frmXPP50.typeWindow) in PATHTEMP\Assistant.ini, which the program deletes
''' with the project.
''' </summary>
Partial Public Class frmAssistant

    Public Calculation_Lg As Double
    Public Calculation_Ag As Double
    Public Calculation_Ap, Calculation_Ac As Double

    ' Pane size and count of the last calculation, in mm, used by the drawing.
    Dim nVantaux As Integer
    Dim dLargeurBaie, dHauteurBaie, dCadre, dMontant, dHauteurOpaque, dHauteurCoffre As Double
    Dim dLargeurVitre, dHauteurVitre As Double

    Private Function FileAssistant() As String
        FileAssistant = PATHTEMP & "\Assistant.ini"
    End Function

    ''' <summary>
    ''' Puts the wizard's bay size and the saved values of the current window type in the boxes, or
    ''' the usual ones for that type: 0 sliding (2 leaves, 100/80 mm), 1 casement (2 leaves,
    ''' 110/130 mm), otherwise fixed (1 pane, 60 mm).
    ''' </summary>
    Private Sub Load_Values()
        Dim strSection As String = "Type" & frmXPP50.typeWindow
        Dim sNb, sCadre, sMontant As String
        Select Case frmXPP50.typeWindow
            Case 0
                sNb = "2" : sCadre = "100" : sMontant = "80"
            Case 1
                sNb = "2" : sCadre = "110" : sMontant = "130"
            Case Else
                sNb = "1" : sCadre = "60" : sMontant = "60"
        End Select
        txtNbVantaux.Text = ReadIniFile1(FileAssistant(), strSection, "NbVantaux", sNb)
        txtLargeurCadre.Text = ReadIniFile1(FileAssistant(), strSection, "LargeurCadre", sCadre)
        txtLargeurMontant.Text = ReadIniFile1(FileAssistant(), strSection, "LargeurMontant", sMontant)
        txtHauteurOpaque.Text = ReadIniFile1(FileAssistant(), strSection, "HauteurOpaque", "0")
        txtHauteurCoffre.Text = ReadIniFile1(FileAssistant(), strSection, "HauteurCoffre", "0")
        txtHauteurBaie.Text = frmXPP50.txt_ParoiVitree_Hauteur.Text
        txtLargeurBaie.Text = frmXPP50.txt_ParoiVitree_Largeur.Text
    End Sub

    ''' <summary>
    ''' Each leaf holds one pane of width (L - 2 cadre - (n - 1) montant) / n and height
    ''' H - 2 cadre - opaque height. Lg = n x 2 (width + height). For example 1.5 m x 1.2 m, two
    ''' leaves, 110/130 mm: panes 575 x 980 mm, Lg = 6220 mm, Ag = 1.127 m². A pane of no size
    ''' gives 0. Ap = (L - 2 cadre) x opaque height, Ac = L x box height.
    ''' </summary>
    Private Sub Calculate()
        nVantaux = CInt(Val(getNum(txtNbVantaux.Text)))
        If nVantaux < 1 Then nVantaux = 1
        dCadre = Val(getNum(txtLargeurCadre.Text))
        dMontant = Val(getNum(txtLargeurMontant.Text))
        dLargeurBaie = Val(getNum(txtLargeurBaie.Text)) * 1000
        dHauteurBaie = Val(getNum(txtHauteurBaie.Text)) * 1000

        dHauteurOpaque = 0
        If frmXPP50.chk_ParoiVitree_AvecPartieOpaque.Checked And dLargeurBaie - 2 * dCadre > 0 Then
            dHauteurOpaque = Val(getNum(txtHauteurOpaque.Text))
        End If
        dHauteurCoffre = 0
        If frmXPP50.chk_ParoiVitree_AvecCoffreVoletRoulant.Checked Then dHauteurCoffre = Val(getNum(txtHauteurCoffre.Text))

        dLargeurVitre = (dLargeurBaie - 2 * dCadre - (nVantaux - 1) * dMontant) / nVantaux
        dHauteurVitre = dHauteurBaie - 2 * dCadre - dHauteurOpaque
        If dLargeurVitre <= 0 Or dHauteurVitre <= 0 Then
            dLargeurVitre = 0
            dHauteurVitre = 0
        End If

        Calculation_Lg = nVantaux * 2 * (dLargeurVitre + dHauteurVitre)
        Calculation_Ag = nVantaux * dLargeurVitre * dHauteurVitre / 1000000
        Calculation_Ap = (dLargeurBaie - 2 * dCadre) * dHauteurOpaque / 1000000
        Calculation_Ac = dLargeurBaie * dHauteurCoffre / 1000000
    End Sub

    Public Sub Calculate_Lg_Without_Show_Form()
        Load_Values()
        Calculate()
    End Sub

    ''' <summary>
    ''' Recalculates and repaints. Called by frmXPP50 when its opaque part changes; a closed
    ''' assistant has nothing to show.
    ''' </summary>
    Public Sub ReDraw_Panel_Result()
        If Not Me.Visible Then Exit Sub
        Calculate()
        lblResultLg.Text = "Lg = " & getNum(Format(Calculation_Lg / 1000, "0.00#")) & " m"
        lblResultAg.Text = "Ag = " & getNum(Format(Calculation_Ag, "0.00#")) & " m²"
        Panel_Result.Invalidate()
    End Sub

    Private Sub frmAssistant_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadTanslation(Me, culture)
        Load_Values()
    End Sub

    Private Sub frmAssistant_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ReDraw_Panel_Result()
    End Sub

    Private Sub txtAssistant_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNbVantaux.TextChanged, txtLargeurCadre.TextChanged, txtLargeurMontant.TextChanged, txtHauteurBaie.TextChanged, txtLargeurBaie.TextChanged, txtHauteurOpaque.TextChanged, txtHauteurCoffre.TextChanged
        ReDraw_Panel_Result()
    End Sub

    Private Sub txtAssistant_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNbVantaux.Leave, txtLargeurCadre.Leave, txtLargeurMontant.Leave, txtHauteurBaie.Leave, txtLargeurBaie.Leave, txtHauteurOpaque.Leave, txtHauteurCoffre.Leave
        Call checkInputTextbox(sender)
    End Sub

    ''' <summary>
    ''' Draws the bay to scale: frame in grey, opaque panel in dark grey, panes in light blue.
    ''' </summary>
    Private Sub Panel_Result_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel_Result.Paint
        If dLargeurBaie <= 0 Or dHauteurBaie <= 0 Then Exit Sub
        Dim echelle As Single = CSng(Math.Min((Panel_Result.ClientSize.Width - 20) / dLargeurBaie, (Panel_Result.ClientSize.Height - 20) / dHauteurBaie))
        Dim x0 As Single = 10
        Dim y0 As Single = 10
        Dim g As Graphics = e.Graphics
        g.FillRectangle(Brushes.Silver, x0, y0, CSng(dLargeurBaie) * echelle, CSng(dHauteurBaie) * echelle)
        g.DrawRectangle(Pens.Black, x0, y0, CSng(dLargeurBaie) * echelle, CSng(dHauteurBaie) * echelle)
        If dHauteurOpaque > 0 Then
            g.FillRectangle(Brushes.DimGray, x0 + CSng(dCadre) * echelle, y0 + CSng(dHauteurBaie - dCadre - dHauteurOpaque) * echelle, CSng(dLargeurBaie - 2 * dCadre) * echelle, CSng(dHauteurOpaque) * echelle)
        End If
        Dim i As Integer
        Dim xv As Double
        For i = 0 To nVantaux - 1
            xv = dCadre + i * (dLargeurVitre + dMontant)
            g.FillRectangle(Brushes.LightBlue, x0 + CSng(xv) * echelle, y0 + CSng(dCadre) * echelle, CSng(dLargeurVitre) * echelle, CSng(dHauteurVitre) * echelle)
            g.DrawRectangle(Pens.Blue, x0 + CSng(xv) * echelle, y0 + CSng(dCadre) * echelle, CSng(dLargeurVitre) * echelle, CSng(dHauteurVitre) * echelle)
        Next i
    End Sub

    ''' <summary>
    ''' Keeps the inputs for this window type and gives the bay size, Lg (m), Ap, Af, Ag and Ac (m²) to
    ''' frmXPP50. Each surface set there recomputes another: Ap then Ag, Af then Ag (and Ag then Ap
    ''' when the opaque part is checked, else Af), so Ap goes first and Af = H x L - Ap - Ag before Ag.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Dim strSection As String = "Type" & frmXPP50.typeWindow
        Calculate()
        WriteIniFile(FileAssistant(), strSection, "NbVantaux", txtNbVantaux.Text)
        WriteIniFile(FileAssistant(), strSection, "LargeurCadre", txtLargeurCadre.Text)
        WriteIniFile(FileAssistant(), strSection, "LargeurMontant", txtLargeurMontant.Text)
        WriteIniFile(FileAssistant(), strSection, "HauteurOpaque", txtHauteurOpaque.Text)
        WriteIniFile(FileAssistant(), strSection, "HauteurCoffre", txtHauteurCoffre.Text)
        frmXPP50.txt_ParoiVitree_Hauteur.Text = txtHauteurBaie.Text
        frmXPP50.txt_ParoiVitree_Largeur.Text = txtLargeurBaie.Text
        frmXPP50.txt_Vitrage_GrandeLgSomme.Text = getNum(Format(Calculation_Lg / 1000, "0.00#"))
        frmXPP50.txt_ParoiVitree_SurfaceOpaque.Text = getNum(Math.Round(Calculation_Ap, 2))
        frmXPP50.txt_ParoiVitree_SurfaceMenuiserie.Text = getNum(Math.Round(dHauteurBaie * dLargeurBaie / 1000000 - Math.Round(Calculation_Ap, 2) - Math.Round(Calculation_Ag, 2), 2))
        frmXPP50.txt_ParoiVitree_SurfaceDeVitrage.Text = getNum(Math.Round(Calculation_Ag, 2))
        frmXPP50.txt_ParoiVitree_SurfaceCoffre.Text = getNum(Math.Round(Calculation_Ac, 2))
        Me.Close()
    End Sub

    Private Sub cmdAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnuler.Click
        Me.Close()
    End Sub

End Class
