' Stand-in for Climato.exe, the maker's climate engine: reads Temp\Climato.txt (site latitude, altitude, climate,
' urban zone, Tmax, Tmin, tilt, albedo, daily amplitude) and writes Temp\Meteo.txt: the clear-sky peak solar flux and
' the temperatures for each orientation and season, in the sections Flux_1 (9 orientations x 4 seasons), Flux_2
' (4 seasons) and Flux_3 (8 orientations x 4 seasons) read by frmSelectValue.
Imports System.IO

Module Programme
    Sub Main()
        Dim Recs As List(Of String()) = Enregistrements(Fichier("Temp", "Climato.txt"))
        Dim Lat As Double = Valeur(Recs, "Latitude"), Alt As Double = Valeur(Recs, "Altitude")
        Dim Climat As Double = Valeur(Recs, "Climat"), Urbain As Double = Valeur(Recs, "Zone urbane")
        Dim Tmax As Double = Valeur(Recs, "Tmax"), Tmin As Double = Valeur(Recs, "Tmin")
        Dim Inclin As Double = Valeur(Recs, "Inclin"), Albedo As Double = Valeur(Recs, "Albedo"), Ampl As Double = Valeur(Recs, "Amplitude")
        ' Clarté de l'air : climat maritime (1) le plus chargé, désertique (4) le plus clair ; une zone urbaine (1) en retient 10 %
        Dim Clarte As Double = (0.85 + 0.05 * Climat) * If(Urbain = 1, 0.9, 1)
        ' Saisons : printemps, été, automne, hiver (déclinaison du soleil et température extérieure)
        Dim Decl() As Double = {0, 23.45, 0, -23.45}
        Dim Text() As Double = {(Tmax + Tmin) / 2, Tmax, (Tmax + Tmin) / 2, Tmin}
        ' Orientations : N, NE, E, SE, S, SO, O, NO (azimut depuis le sud, vers l'ouest positif)
        Dim Azim() As Double = {180, -135, -90, -45, 0, 45, 90, 135}
        Dim Sortie As New List(Of String)
        Dim No As Integer = 0
        For Section As Integer = 1 To 3
            Sortie.Add("Flux_" & Section)
            Dim NbOrient As Integer = If(Section = 1, 9, If(Section = 2, 1, 8))
            For O As Integer = 0 To NbOrient - 1
                For S As Integer = 0 To 3
                    ' 9e orientation de Flux_1 et Flux_2 : surface horizontale
                    Dim Horiz As Boolean = (Section = 2 Or O = 8)
                    Dim F As Double = FluxMax(Lat, Decl(S), Alt, Clarte, If(Horiz, 0, Inclin), If(Horiz, 0, Azim(O)), Albedo)
                    No += 1
                    Sortie.Add(No & "," & Txt(F) & "," & Txt(Text(S)) & "," & Txt(F * 0.15) & "," & Txt(Text(S) - Ampl))
                Next
            Next
        Next
        File.WriteAllLines(Fichier("Temp", "Meteo.txt"), Sortie)
    End Sub

    ''' <summary>Peak clear-sky flux (W/m²) over the day on a surface of tilt Beta and azimuth Gamma: direct beam (Meinel, with altitude) + diffuse + ground reflection.</summary>
    Function FluxMax(ByVal Lat As Double, ByVal Decl As Double, ByVal Alt As Double, ByVal Clarte As Double, ByVal Beta As Double, ByVal Gamma As Double, ByVal Albedo As Double) As Double
        Dim Rad As Double = Math.PI / 180, Max As Double = 0
        Dim Z As Double = Alt / 1000
        For Heure As Double = 5 To 19 Step 0.25
            Dim W As Double = 15 * (Heure - 12) * Rad
            Dim SinH As Double = Math.Sin(Lat * Rad) * Math.Sin(Decl * Rad) + Math.Cos(Lat * Rad) * Math.Cos(Decl * Rad) * Math.Cos(W)
            If SinH <= 0.02 Then Continue For
            Dim H As Double = Math.Asin(SinH)
            Dim Az As Double = Math.Atan2(Math.Sin(W), Math.Cos(W) * Math.Sin(Lat * Rad) - Math.Tan(Decl * Rad) * Math.Cos(Lat * Rad))
            Dim Idn As Double = Clarte * 1367 * ((1 - 0.14 * Z) * Math.Pow(0.7, Math.Pow(1 / SinH, 0.678)) + 0.14 * Z)
            Dim CosI As Double = Math.Max(0, SinH * Math.Cos(Beta * Rad) + Math.Cos(H) * Math.Sin(Beta * Rad) * Math.Cos(Az - Gamma * Rad))
            Dim Dh As Double = 0.1 * Idn * SinH
            Dim F As Double = Idn * CosI + Dh * (1 + Math.Cos(Beta * Rad)) / 2 + Albedo * (Idn * SinH + Dh) * (1 - Math.Cos(Beta * Rad)) / 2
            If F > Max Then Max = F
        Next
        Return Max
    End Function
End Module
