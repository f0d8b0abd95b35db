Option Strict Off
Option Explicit On

''' <summary>
''' Helpers of the XP P50 screens called as MdlCalculate_XPP50.* (the Ug calculation itself is in
''' MdlCalculate_Ug_XPP50).
''' </summary>
Module MdlCalculate_XPP50

    ''' <summary>
    ''' Same test as FileExistCondition (ConditionSpecifique).
    ''' </summary>
    Public Function GetFileExist(ByVal path As String) As Boolean
        Return FileExistCondition(path)
    End Function

    ''' <summary>
    ''' Venetian blind seen as a whole, shown in the grids of frmStoreDetail_XPP50.
    ''' Model (2D, flat slats, slat-cavity method as in ISO 15099): the cell between two slats
    ''' (width L = LargeurLame, pitch s = DistanceAxes, angle (nInclinaison-1)*15 degrees from the
    ''' blind normal) has four surfaces: front and back openings (black) and two slat faces
    ''' (diffuse reflectance face 1 on top, face 2 below, diffuse transmittance tau through the
    ''' slat). View factors come from Hottel's crossed strings. The direct beam (profile angle
    ''' (angleProfil-1)*15 degrees above the horizontal) passes straight through the unshaded part
    ''' of the opening and lands on one slat face for the rest; the radiosities of the two faces
    ''' give what leaves by the back (T) and by the front (R); A = 1 - T - R. Sky and ground
    ''' diffuse light are cos-weighted means over the directions above and below the horizon,
    ''' which depend on the wall inclination (90 = vertical). Light from the room is the mean over
    ''' the whole half space with the two faces swapped.
    ''' Slat values (percent): EnergGSE1 = tau, EnergGSE2 = rho face 1, EnergLongueur2 = rho face 2
    ''' (cells 0, 1 and 4 of T_grdCarEnergVenitVert); LumGSE1, LumGSE2, LumLongueur1 the same for
    ''' light (cells 0, 1 and 3 of T_grdCarLumiVenitVert).
    ''' The direct share is the one typed in txt_ProportionDirect (percent); the rest is split
    ''' between sky and ground by the view factors (1 +/- cos inclination) / 2.
    ''' The detail grids get their rows here (DonnerLignes, as the detail form's Load), so the wizard's blind
    ''' grids (T_grdCarEnerg_Store, T_grdCarLum_Store) get a venetian blind's row whether or not the
    ''' detail form was opened: T, R, A of face 1 and R, A of face 2 (light from the room), and the
    ''' slat emissivities (cells 3 and 6 of T_grdCarEnergVenitVert).
    ''' </summary>
    Public Sub Main_Store(ByVal nInclinaison As Single, ByVal angleProfil As Single, ByVal EnergGSE1 As Double, ByVal EnergGSE2 As Double, ByVal EnergLongueur2 As Double, ByVal LumGSE1 As Double, ByVal LumGSE2 As Double, ByVal LumLongueur1 As Double, ByVal inclinaisonParoi As Double)
        Dim f As frmStoreDetail_XPP50 = frmStoreDetail_XPP50
        If f.grd_1.RowCount < 2 Then f.DonnerLignes()
        Dim L As Double = Val(getNum(frmXPP50.txt_ProtectionMobile_LargeurLame.Text))
        Dim s As Double = Val(getNum(frmXPP50.txt_ProtectionMobile_DistanceAxes.Text))
        Dim deg As Double = Math.PI / 180
        Dim theta As Double = (nInclinaison - 1) * 15 * deg
        Dim beta As Double = inclinaisonParoi * deg
        ' Profile angle measured from the normal of the (possibly inclined) blind.
        Dim alpha As Double = ((angleProfil - 1) * 15 - (90 - inclinaisonParoi)) * deg
        Dim pd As Double = Val(getNum(f.txt_ProportionDirect.Text)) / 100
        Dim pc As Double = (1 - pd) * (1 + Math.Cos(beta)) / 2
        Dim ps As Double = (1 - pd) * (1 - Math.Cos(beta)) / 2
        f.txt_ProportionCiel.Text = Format(pc * 100, "0.0")
        f.txt_ProportionSol.Text = Format(ps * 100, "0.0")
        Remplir_Store(f.grd_1, f.grd_2, f.grd_3, f.grd_4, EnergGSE1 / 100, EnergGSE2 / 100, EnergLongueur2 / 100, L, s, theta, alpha, beta, pd, pc, ps)
        Remplir_Store(Nothing, Nothing, f.grd_5, f.grd_6, LumGSE1 / 100, LumGSE2 / 100, LumLongueur1 / 100, L, s, theta, alpha, beta, pd, pc, ps)
        If frmXPP50.cboStore02.SelectedIndex <> 1 Then Exit Sub
        Dim Ene As DataGridViewRow = frmXPP50.T_grdCarEnerg_Store.Rows(0), Lum As DataGridViewRow = frmXPP50.T_grdCarLum_Store.Rows(0)
        Dim Ven As DataGridViewRow = frmXPP50.T_grdCarEnergVenitVert.Rows(0)
        Ene.Cells(0).Value = f.grd_4.Rows(0).Cells(0).Value : Ene.Cells(1).Value = f.grd_4.Rows(1).Cells(0).Value : Ene.Cells(2).Value = f.grd_4.Rows(2).Cells(0).Value
        Ene.Cells(3).Value = Ven.Cells(3).Value : Ene.Cells(4).Value = f.grd_4.Rows(1).Cells(1).Value : Ene.Cells(5).Value = f.grd_4.Rows(2).Cells(1).Value : Ene.Cells(6).Value = Ven.Cells(6).Value
        Lum.Cells(0).Value = f.grd_6.Rows(0).Cells(0).Value : Lum.Cells(1).Value = f.grd_6.Rows(1).Cells(0).Value : Lum.Cells(2).Value = f.grd_6.Rows(2).Cells(0).Value
        Lum.Cells(3).Value = f.grd_6.Rows(1).Cells(1).Value : Lum.Cells(4).Value = f.grd_6.Rows(2).Cells(1).Value
    End Sub

    ''' <summary>
    ''' grdDet1 (Tdir, Tdif) and grdDet2 (T, R, A) for direct, sky and ground light in columns 0-2;
    ''' grdTot1 (Tdir, Tdif) and grdTot2 column 0 (T, R, A) weighted by the proportions; grdTot2
    ''' column 1: T, R, A for light coming from the room. Values in percent.
    ''' </summary>
    Private Sub Remplir_Store(ByVal grdDet1 As DataGridView, ByVal grdDet2 As DataGridView, ByVal grdTot1 As DataGridView, ByVal grdTot2 As DataGridView, ByVal tau As Double, ByVal r1 As Double, ByVal r2 As Double, ByVal L As Double, ByVal s As Double, ByVal theta As Double, ByVal alpha As Double, ByVal beta As Double, ByVal pd As Double, ByVal pc As Double, ByVal ps As Double)
        Dim v()() As Double = {Lames(alpha, tau, r1, r2, L, s, theta), Diffus(beta - Math.PI / 2, Math.PI / 2, tau, r1, r2, L, s, theta), Diffus(-Math.PI / 2, beta - Math.PI / 2, tau, r1, r2, L, s, theta)}
        Dim tot(2) As Double
        Dim j, k As Integer
        For k = 0 To 2
            tot(k) = pd * v(0)(k) + pc * v(1)(k) + ps * v(2)(k)
        Next
        If grdDet1 IsNot Nothing Then
            For j = 0 To 2
                grdDet1.Rows(0).Cells(j).Value = Format(v(j)(0) * 100, "0.0")
                grdDet1.Rows(1).Cells(j).Value = Format(v(j)(1) * 100, "0.0")
                grdDet2.Rows(0).Cells(j).Value = Format((v(j)(0) + v(j)(1)) * 100, "0.0")
                grdDet2.Rows(1).Cells(j).Value = Format(v(j)(2) * 100, "0.0")
                grdDet2.Rows(2).Cells(j).Value = Format((1 - v(j)(0) - v(j)(1) - v(j)(2)) * 100, "0.0")
            Next
        End If
        grdTot1.Rows(0).Cells(0).Value = Format(tot(0) * 100, "0.0")
        grdTot1.Rows(1).Cells(0).Value = Format(tot(1) * 100, "0.0")
        grdTot2.Rows(0).Cells(0).Value = Format((tot(0) + tot(1)) * 100, "0.0")
        grdTot2.Rows(1).Cells(0).Value = Format(tot(2) * 100, "0.0")
        grdTot2.Rows(2).Cells(0).Value = Format((pd + pc + ps - tot(0) - tot(1) - tot(2)) * 100, "0.0")
        Dim vi() As Double = Diffus(-Math.PI / 2, Math.PI / 2, tau, r2, r1, L, s, theta)
        grdTot2.Rows(0).Cells(1).Value = Format((vi(0) + vi(1)) * 100, "0.0")
        grdTot2.Rows(1).Cells(1).Value = Format(vi(2) * 100, "0.0")
        grdTot2.Rows(2).Cells(1).Value = Format((1 - vi(0) - vi(1) - vi(2)) * 100, "0.0")
    End Sub

    ''' <summary>Mean of Lames over the angles a1 to a2, weighted by cos (isotropic light in 2D).</summary>
    Private Function Diffus(ByVal a1 As Double, ByVal a2 As Double, ByVal tau As Double, ByVal r1 As Double, ByVal r2 As Double, ByVal L As Double, ByVal s As Double, ByVal theta As Double) As Double()
        Dim res(2) As Double
        Dim a, w, sw As Double
        Dim i, k As Integer
        For i = 0 To 89
            a = a1 + (i + 0.5) * (a2 - a1) / 90
            w = Math.Cos(a)
            Dim v() As Double = Lames(a, tau, r1, r2, L, s, theta)
            For k = 0 To 2
                res(k) += w * v(k)
            Next
            sw += w
        Next
        If sw > 0 Then
            For k = 0 To 2
                res(k) /= sw
            Next
        End If
        Return res
    End Function

    ''' <summary>
    ''' Slat cell lit by a beam at angle a from the blind normal (a > 0 comes from above):
    ''' returns {direct-direct transmission, direct-diffuse transmission, reflection}.
    ''' </summary>
    Private Function Lames(ByVal a As Double, ByVal tau As Double, ByVal r1 As Double, ByVal r2 As Double, ByVal L As Double, ByVal s As Double, ByVal theta As Double) As Double()
        If Math.Abs(a) >= Math.PI / 2 Or s <= 0 Or L <= 0 Then Return New Double() {0, 0, 0}
        ' P0-P1 lower slat (top face = face 1), P2-P3 upper slat (bottom face = face 2); front
        ' opening P0-P2, back opening P1-P3.
        Dim P0() As Double = {0, 0}, P1() As Double = {L * Math.Cos(theta), L * Math.Sin(theta)}
        Dim P2() As Double = {0, s}, P3() As Double = {P1(0), P1(1) + s}
        ' Slats at 90 degrees lie in the blind plane: a sheet (face 1 outside) over min(L, s) of s.
        If P1(0) < 0.000001 * L Then
            Dim t0 As Double = Math.Max(0, s - L) / s
            Return New Double() {t0, tau * (1 - t0), r1 * (1 - t0)}
        End If
        ' Height of the back opening seen from the front along the beam: the part of the beam that
        ' misses it hits face 1 (o > 0) or face 2 (o < 0).
        Dim o As Double = P1(1) + P1(0) * Math.Tan(a)
        Dim tdd As Double = Math.Max(0, s - Math.Abs(o)) / s
        Dim s1 As Double = If(o > 0, 1 - tdd, 0)
        Dim s2 As Double = 1 - tdd - s1
        Dim F12 As Double = Chaine(P0, P1, P2, P3)
        ' Fluxes q1, q2 leaving the faces: reflected plus transmitted through the slat (all cells
        ' are alike, so light crossing face 1 leaves by face 2 and the other way round).
        Dim c As Double = 1 - tau * F12
        Dim b1 As Double = r1 * s1 + tau * s2
        Dim b2 As Double = r2 * s2 + tau * s1
        Dim det As Double = c * c - r1 * r2 * F12 * F12
        Dim q1 As Double = (c * b1 + r1 * F12 * b2) / det
        Dim q2 As Double = (c * b2 + r2 * F12 * b1) / det
        Dim tdif As Double = q1 * Chaine(P0, P1, P1, P3) + q2 * Chaine(P2, P3, P3, P1)
        Dim r As Double = q1 * Chaine(P0, P1, P0, P2) + q2 * Chaine(P2, P3, P2, P0)
        Return New Double() {tdd, tdif, r}
    End Function

    ''' <summary>2D view factor from segment a1-a2 to segment b1-b2 (crossed strings).</summary>
    Private Function Chaine(ByVal a1() As Double, ByVal a2() As Double, ByVal b1() As Double, ByVal b2() As Double) As Double
        Return Math.Abs(Dist(a1, b2) + Dist(a2, b1) - Dist(a1, b1) - Dist(a2, b2)) / (2 * Dist(a1, a2))
    End Function

    Private Function Dist(ByVal p() As Double, ByVal q() As Double) As Double
        Return Math.Sqrt((p(0) - q(0)) ^ 2 + (p(1) - q(1)) ^ 2)
    End Function

End Module
