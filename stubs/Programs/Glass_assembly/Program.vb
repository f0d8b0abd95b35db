' Stand-in for Glass_assembly.exe, the maker's engine of the glass workshop "assemble glasses and interlayers": reads
' Temp\input_Glass_assembly.in (kind, spectral id and emissivities of each layer), takes each layer's spectrum from
' the spectral databases, combines the layers wavelength by wavelength and writes Temp\Final_Energy_Glass_assembly.out
' (the spectrum; Energy_1.out for a single layer) and Temp\Glass_assembly.out (its energy and light averages).
Imports System.IO
Imports System.Data.SQLite

Module Programme
    ' Folder of this program. SyneFen starts it as "{app}\Glass_assembly.exe", and under Mono that "\" is no separator,
    ' so System.Data.SQLite and the spectral base are looked for here, not in the application base.
    ReadOnly Dossier As String = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location.Replace("\"c, Path.DirectorySeparatorChar))

    Sub Main()
        AddHandler AppDomain.CurrentDomain.AssemblyResolve, Function(o, e) If(e.Name.StartsWith("System.Data.SQLite"), Reflection.Assembly.LoadFrom(Path.Combine(Dossier, "System.Data.SQLite.dll")), Nothing)
        Dim Recs As List(Of String()) = Enregistrements(Fichier("Temp", "input_Glass_assembly.in"))
        Dim N As Integer = CInt(Valeur(Recs, "Number glass"))
        Dim Inverse() As Double = Valeurs(Recs, "Inverse the face glasses")
        Dim Couches As New List(Of SortedDictionary(Of Double, Double()))
        Dim Em1, Em2 As Double
        ' Les lignes des couches suivent la ligne de titre "Kind of glass ..."
        Dim Debut As Integer = Recs.FindIndex(Function(R) R(0).StartsWith("Kind of glass"))
        For K As Integer = 0 To N - 1
            Dim R() As String = Recs(Debut + 1 + K)
            Dim S As SortedDictionary(Of Double, Double()) = Spectre(CInt(Num(R(1))), K < Inverse.Length AndAlso Inverse(K) = 1)
            If S.Count = 0 Then Environment.Exit(1)
            Couches.Add(S)
            If K = 0 Then Em1 = Num(R(2))
            Em2 = Num(R(3))
        Next
        If N < 1 Then Environment.Exit(1)
        ' Assemblage longueur d'onde par longueur d'onde (réflexions multiples entre couches)
        Dim Total As New SortedDictionary(Of Double, Double())
        For Each L As Double In Couches(0).Keys
            Dim V() As Double = Couches(0)(L)
            For K As Integer = 1 To N - 1
                If Not Couches(K).ContainsKey(L) Then Continue For
                Dim B() As Double = Couches(K)(L)
                Dim D As Double = 1 - V(2) * B(1) / 10000
                V = {V(0) * B(0) / 100 / D, V(1) + V(0) * V(0) * B(1) / 10000 / D, B(2) + B(0) * B(0) * V(2) / 10000 / D}
            Next
            Total(L) = V
        Next
        Dim Sortie As New List(Of String) From {"Lambda Geo T R1 R2"}
        For Each L As Double In Total.Keys
            Sortie.Add(Txt(L) & " 0 " & Txt(Total(L)(0)) & " " & Txt(Total(L)(1)) & " " & Txt(Total(L)(2)))
        Next
        File.WriteAllLines(Fichier("Temp", If(N = 1, "Energy_1.out", "Final_Energy_Glass_assembly.out")), Sortie)
        ' Moyennes : énergie sur tout le spectre solaire, lumière sur le visible (380-780 nm)
        Dim Te As Double = Moyenne(Total, 0, 300, 2500), Re1 As Double = Moyenne(Total, 1, 300, 2500), Re2 As Double = Moyenne(Total, 2, 300, 2500)
        Dim Tl As Double = Moyenne(Total, 0, 380, 780), Rl1 As Double = Moyenne(Total, 1, 380, 780), Rl2 As Double = Moyenne(Total, 2, 380, 780)
        Dim Em As Func(Of Double, Double) = Function(E) If(E <= 1, E * 100, E)
        File.WriteAllLines(Fichier("Temp", "Glass_assembly.out"), {LigneSortie("Assemblage", Vitre(Te, Re1, Re2, Em(Em1), Em(Em2), Tl, Rl1, Rl2))})
    End Sub

    ''' <summary>Mean of column C over the wavelengths Min..Max, weighted by the wavelength steps.</summary>
    Function Moyenne(ByVal S As SortedDictionary(Of Double, Double()), ByVal C As Integer, ByVal Min As Double, ByVal Max As Double) As Double
        Dim Somme, Poids, Prec As Double
        Prec = -1
        For Each L As Double In S.Keys
            If L >= Min And L <= Max Then
                Dim Pas As Double = If(Prec < 0, 1, L - Prec)
                Somme += S(L)(C) * Pas : Poids += Pas
                Prec = L
            End If
        Next
        Return If(Poids > 0, Somme / Poids, 0)
    End Function

    ''' <summary>Spectrum of a glass or interlayer (lambda -> T, R1, R2 in percent) from the program's or the user's database.</summary>
    Function Spectre(ByVal Id As Integer, ByVal Inverser As Boolean) As SortedDictionary(Of Double, Double())
        Dim S As New SortedDictionary(Of Double, Double())
        Dim Base As String = If(Id >= 1000000, Fichier("Base Utilisateur", "Vitrages", "SpectralDB", "VD_Spectral_User.db"), Path.Combine(Dossier, "Base VD_Vitrages", "SpectralDB", "VD_Spectral.db"))
        If Not File.Exists(Base) Then Return S
        Using Cnx As New SQLiteConnection("Data Source=" & Base & ";")
            Cnx.Open()
            For Each Table As String In {"spectral_energy", "spectral_energy_PVB"}
                Using Cmd As New SQLiteCommand("SELECT lamda, transmission_energy, reflection_energy_face1, reflection_energy_face2 FROM " & Table & " WHERE glass_id = @id", Cnx)
                    Cmd.Parameters.AddWithValue("@id", Id)
                    Using Lect As SQLiteDataReader = Cmd.ExecuteReader()
                        While Lect.Read()
                            Dim V() As Double = {Num(Lect(1).ToString), Num(Lect(2).ToString), Num(Lect(3).ToString)}
                            If Inverser Then V = {V(0), V(2), V(1)}
                            S(Num(Lect(0).ToString)) = V
                        End While
                    End Using
                End Using
                If S.Count > 0 Then Exit For
            Next
        End Using
        ' Valeurs stockées en fraction : en pourcentage
        If S.Count > 0 AndAlso S.Values.Max(Function(V) V.Max) <= 1 Then
            For Each L As Double In S.Keys.ToList
                S(L) = (From X In S(L) Select X * 100).ToArray
            Next
        End If
        Return S
    End Function
End Module
