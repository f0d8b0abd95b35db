' Stand-in for Spectral_Module.exe, the maker's spectral engine: reads Temp\Spectral_Energy_User_Data_Input.in
' (lambda in nm, T, R1, R2 in percent, tab-separated) and writes Temp\Spectral_Glass_ID_Result.out: Te, Re1, Re2, Tl,
' Rl1, Rl2 (tab-separated whole percents), the spectrum's means over the solar range (300-2500 nm) and the visible
' range (380-780 nm).
Imports System.IO

Module Programme
    Sub Main()
        Dim Pts As New SortedDictionary(Of Double, Double())
        Dim Entree As String = Fichier("Temp", "Spectral_Energy_User_Data_Input.in")
        If File.Exists(Entree) Then
            For Each Ligne As String In File.ReadAllLines(Entree)
                Dim C() As String = Ligne.Split({vbTab(0), " "c}, StringSplitOptions.RemoveEmptyEntries)
                If C.Length >= 4 Then Pts(Num(C(0))) = {Num(C(1)), Num(C(2)), Num(C(3))}
            Next
        End If
        If Pts.Count = 0 Then Environment.Exit(1)
        Dim R As New List(Of String)
        For Each Bande As Double() In {New Double() {300, 2500}, New Double() {380, 780}}
            For C As Integer = 0 To 2
                R.Add(CInt(Moyenne(Pts, C, Bande(0), Bande(1))).ToString)
            Next
        Next
        File.WriteAllText(Fichier("Temp", "Spectral_Glass_ID_Result.out"), String.Join(vbTab, R) & vbCrLf)
    End Sub

    ''' <summary>Trapezoidal mean of column C between Min and Max nm.</summary>
    Function Moyenne(ByVal S As SortedDictionary(Of Double, Double()), ByVal C As Integer, ByVal Min As Double, ByVal Max As Double) As Double
        Dim L() As Double = (From X In S.Keys Where X >= Min And X <= Max).ToArray
        If L.Length = 1 Then Return S(L(0))(C)
        Dim Somme, Large As Double
        For I As Integer = 1 To L.Length - 1
            Somme += (S(L(I - 1))(C) + S(L(I))(C)) / 2 * (L(I) - L(I - 1))
            Large += L(I) - L(I - 1)
        Next
        Return If(Large > 0, Somme / Large, 0)
    End Function
End Module
