' Stand-in for PlancherVerre.exe, the maker's glass floor tool (not available): it takes no input and only
' shows a small window saying what it stands for.
Imports System.Windows.Forms

Module Programme
    Sub Main()
        Application.EnableVisualStyles()
        Dim F As New Form With {.Text = "PlancherVerre", .Width = 420, .Height = 140, .StartPosition = FormStartPosition.CenterScreen}
        F.Controls.Add(New Label With {.Text = "PlancherVerre.exe : stand-in for the maker's glass floor tool (not available).", .Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter})
        Application.Run(F)
    End Sub
End Module
