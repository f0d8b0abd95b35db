' Stand-in for DTU39.exe, the maker's glass thickness tool after NF DTU 39 (not available): it takes no input and only
' shows a small window saying what it stands for.
Imports System.Windows.Forms

Module Programme
    Sub Main()
        Application.EnableVisualStyles()
        Dim F As New Form With {.Text = "DTU39", .Width = 420, .Height = 140, .StartPosition = FormStartPosition.CenterScreen}
        F.Controls.Add(New Label With {.Text = "DTU39.exe : stand-in for the maker's glass thickness tool after NF DTU 39 (not available).", .Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter})
        Application.Run(F)
    End Sub
End Module
