' Spectral data: a catalogue glass names its spectrum by id; DrawSpectral reads that spectrum from the shipped SQLite base.
' The spectral view's chart format draws the line images of its Axis lists.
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

    <Fact>
    Public Sub ChartFormatAxisListsDrawTheirLines()
        Profile.Fresh()
        Dim d As SyneFen.FormatData = SyneFen.My.MyProject.Forms.FormatData
        d.Show()
        For Each liste As ComboBox In {d.cbxAxisXStyle, d.cbxAxisXWeight, d.cbxAxisYStyle, d.cbxAxisYWeight}
            Using image As New System.Drawing.Bitmap(100, 15), g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(image)
                d.GetType().GetMethod(liste.Name & "_DrawItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, New Object() {liste, New DrawItemEventArgs(g, liste.Font, New System.Drawing.Rectangle(0, 0, 100, 15), 0, DrawItemState.None)})
                Assert.Equal(255, CInt(image.GetPixel(50, 7).A))
            End Using
        Next
    End Sub

End Class
