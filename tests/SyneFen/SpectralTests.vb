' Spectral data: a catalogue glass names its spectrum by id; DrawSpectral reads that spectrum from the shipped SQLite base.
Public Class SpectralTests

    <Fact>
    Public Sub SpectrumOfACatalogueGlassIsReadFromTheBase()
        Profile.Fresh()
        Dim catalogue As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Base VD_Vitrages", "Generique.vdd")
        Dim verre() As String = File.ReadAllLines(catalogue, Text.Encoding.Default)(0).Split(ControlChars.Tab)
        Assert.Equal("Float clair 4 mm", verre(0))
        Dim id As Integer = CInt(verre(20))

        SyneFen.DrawSpectral.flagInverse_Module = 0
        SyneFen.DrawSpectral.ReadFile_Sql("spectral_energy", id)

        Assert.Equal(47, SyneFen.DrawSpectral.numRow)
        ' First row: 300 nm, transmission 1.6 %.
        Assert.Equal(300 / 5.5, CDbl(SyneFen.DrawSpectral.iPoint(1)), 6)
        Assert.Equal(1.6, CDbl(SyneFen.DrawSpectral.ArrayTemp_Trans(1)), 6)
    End Sub

End Class
