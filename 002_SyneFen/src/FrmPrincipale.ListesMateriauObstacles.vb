' Three combo-box handlers, one per obstacle layer (00, 01, 02), fill that layer's three text
' boxes from a tab-separated materials file and then redraw the composition. Each handler first
' enables and tints the boxes when index 0 is chosen, or locks them with another tint otherwise.
' It then picks the file by the global Langage, reads it to the end, and copies the fields of the
' row whose first column equals the combo text. Finally it stores a colour taken from
' SelectionColor_Store at the selected index into a shared field (Superieur_Color,
' Intermediaire_Color or Inferieur_Color) before calling Draw_frmCompositionVitrage_Obstacle, so
' the drawing sees both the new values and the new colour.
Option Strict Off
Option Explicit On
Imports DevComponents.DotNetBar

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Handler for the first layer; its colour result goes to Superieur_Color.
    ''' </summary>
    Private Sub CboMateriau00_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboMateriau00.SelectedIndexChanged
        Dim Tab_Ip_Vitrage() As Object
        Dim Valeur As String
        Dim J, X, FF As Object
        Dim F As Short

        'Rendre valides les trois éléments du panneau Obstacle s'il est caché
        If Val(CStr(CboMateriau00.SelectedIndex)) = 0 Then
            ' Index 0 leaves the three boxes editable, so the user can type values by hand.
            txtTe_obstacle00.Enabled = True
            txtRe_obstacle00.Enabled = True
            txtEm_obstacle00.Enabled = True
            txtTe_obstacle00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            txtRe_obstacle00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            txtEm_obstacle00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
        Else
            ' Any other index locks the boxes, so only the values read from the file below can
            ' fill them.
            txtTe_obstacle00.Enabled = False
            txtRe_obstacle00.Enabled = False
            txtEm_obstacle00.Enabled = False
            txtTe_obstacle00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            txtRe_obstacle00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            txtEm_obstacle00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
        End If


        ' J becomes 1 and never changes, so each line read overwrites slot 1 of the array rather
        ' than building a list.
        J = 0
        F = FreeFile()
        Valeur = ""
        ' Only these four Langage values set a path; French uses the base file name and the others
        ' add a language suffix.
        If Langage = "Français" Then
            Valeur = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat.txt"
        ElseIf Langage = "Anglais" Then
            Valeur = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_EN.txt"
        ElseIf Langage = "Allemand" Then
            Valeur = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_DE.txt"
        ElseIf Langage = "Espagnol" Then
            Valeur = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_ES.txt"
        End If
        ' F comes from FreeFile, so the handle does not clash with other open files; it is
        ' released by FileClose after the loop.
        FileOpen(F, Valeur, OpenMode.Input)
        J = J + 1
        ReDim Preserve Tab_Ip_Vitrage(J)
        ' The loop has no early exit, so if several rows share the same name, the last one in the
        ' file decides the box contents.
        Do Until EOF(F)
            FF = LineInput(F)
            ' Columns after the split: 0 is the material name shown in the combo, then three
            ' numeric fields used below.
            Tab_Ip_Vitrage(J) = Split(FF, vbTab)
            For X = 0 To UBound(Tab_Ip_Vitrage)
                ' The match is on the displayed combo text, not the index, so the file names must
                ' be spelled exactly as the list items.
                If Me.CboMateriau00.Text = Tab_Ip_Vitrage(J)(0) Then
                    ' A row whose three values are all "0" clears the boxes instead of showing
                    ' zeros.
                    If Tab_Ip_Vitrage(J)(1) = "0" And Tab_Ip_Vitrage(J)(2) = "0" And Tab_Ip_Vitrage(J)(3) = "0" Then
                        txtTe_obstacle00.Text = ""
                        txtRe_obstacle00.Text = ""
                        txtEm_obstacle00.Text = ""
                    Else
                        ' With Option Strict Off the string fields convert to numbers here; for a
                        ' row with 20 and 10 in columns 1 and 2, the box gets 100 - 20 - 10 = 70.
                        txtTe_obstacle00.Text = (100 - Tab_Ip_Vitrage(J)(1)) - Tab_Ip_Vitrage(J)(2)
                        txtRe_obstacle00.Text = Tab_Ip_Vitrage(J)(1)
                        txtEm_obstacle00.Text = Tab_Ip_Vitrage(J)(3)
                    End If
                End If
            Next X
        Loop
        FileClose(F)

        ' Done after the file is read, so the redraw below uses the colour of the current
        ' selection.
        Superieur_Color = SelectionColor_Store(CboMateriau00.SelectedIndex)

        ' Redraw last, once both the text boxes and the stored colour are up to date.
        Draw_frmCompositionVitrage_Obstacle()
    End Sub
    ''' <summary>
    ''' Same steps as the first handler, for the second layer; its colour goes to
    ''' Intermediaire_Color.
    ''' </summary>
    Private Sub CboMateriau01_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboMateriau01.SelectedIndexChanged
        Dim Tab_Ip_Vitrage() As Object
        Dim Valeur As String
        Dim J, X, FF As Object
        Dim F As Short

        'Rendre valides les trois éléments du panneau Obstacle s'il est caché
        If Val(CStr(CboMateriau01.SelectedIndex)) = 0 Then
            ' Index 0 makes the second layer's boxes editable by hand.
            txtTe_obstacle01.Enabled = True
            txtRe_obstacle01.Enabled = True
            txtEm_obstacle01.Enabled = True
            txtTe_obstacle01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            txtRe_obstacle01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            txtEm_obstacle01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
        Else
            ' Other indexes lock them to the file values.
            txtTe_obstacle01.Enabled = False
            txtRe_obstacle01.Enabled = False
            txtEm_obstacle01.Enabled = False
            txtTe_obstacle01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            txtRe_obstacle01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            txtEm_obstacle01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
        End If

        J = 0
        F = FreeFile()
        Valeur = ""
        If Langage = "Français" Then
            Valeur = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat.txt"
        ElseIf Langage = "Anglais" Then
            Valeur = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_EN.txt"
        ElseIf Langage = "Allemand" Then
            Valeur = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_DE.txt"
        ElseIf Langage = "Espagnol" Then
            Valeur = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_ES.txt"
        End If
        ' Same file and same per-language path as the first handler, opened on a fresh FreeFile
        ' handle.
        FileOpen(F, Valeur, OpenMode.Input)
        J = J + 1
        ReDim Preserve Tab_Ip_Vitrage(J)
        ' Scans every line; a later matching row overwrites an earlier one.
        Do Until EOF(F)
            FF = LineInput(F)
            Tab_Ip_Vitrage(J) = Split(FF, vbTab)
            For X = 0 To UBound(Tab_Ip_Vitrage)
                If Me.CboMateriau01.Text = Tab_Ip_Vitrage(J)(0) Then
                    If Tab_Ip_Vitrage(J)(1) = "0" And Tab_Ip_Vitrage(J)(2) = "0" And Tab_Ip_Vitrage(J)(3) = "0" Then
                        txtTe_obstacle01.Text = ""
                        txtRe_obstacle01.Text = ""
                        txtEm_obstacle01.Text = ""
                    Else
                        ' The first box is 100 minus columns 1 and 2; column 1 goes to the second
                        ' box and column 3 to the third.
                        txtTe_obstacle01.Text = (100 - Tab_Ip_Vitrage(J)(1)) - Tab_Ip_Vitrage(J)(2)
                        txtRe_obstacle01.Text = Tab_Ip_Vitrage(J)(1)
                        txtEm_obstacle01.Text = Tab_Ip_Vitrage(J)(3)
                    End If
                End If
            Next X
        Loop
        FileClose(F)

        ' Colour stored for the second layer before the redraw.
        Intermediaire_Color = SelectionColor_Store(CboMateriau01.SelectedIndex)

        Draw_frmCompositionVitrage_Obstacle()
    End Sub
    ''' <summary>
    ''' Same steps for the third layer; its colour goes to Inferieur_Color.
    ''' </summary>
    Private Sub CboMateriau02_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboMateriau02.SelectedIndexChanged
        Dim Tab_Ip_Vitrage() As Object
        Dim Valeur As String
        Dim J, X, FF As Object
        Dim F As Short

        'Rendre valides les trois éléments du panneau Obstacle s'il est caché
        If Val(CStr(CboMateriau02.SelectedIndex)) = 0 Then
            ' Index 0 makes the third layer's boxes editable by hand.
            txtTe_obstacle02.Enabled = True
            txtRe_obstacle02.Enabled = True
            txtEm_obstacle02.Enabled = True
            txtTe_obstacle02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            txtRe_obstacle02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            txtEm_obstacle02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
        Else
            ' Other indexes lock them to the file values.
            txtTe_obstacle02.Enabled = False
            txtRe_obstacle02.Enabled = False
            txtEm_obstacle02.Enabled = False
            txtTe_obstacle02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            txtRe_obstacle02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
            txtEm_obstacle02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFC0)
        End If

        J = 0
        F = FreeFile()
        Valeur = ""
        If Langage = "Français" Then
            Valeur = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat.txt"
        ElseIf Langage = "Anglais" Then
            Valeur = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_EN.txt"
        ElseIf Langage = "Allemand" Then
            Valeur = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_DE.txt"
        ElseIf Langage = "Espagnol" Then
            Valeur = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_Mat_ES.txt"
        End If
        FileOpen(F, Valeur, OpenMode.Input)
        J = J + 1
        ReDim Preserve Tab_Ip_Vitrage(J)
        ' Reads every line; the last row whose name matches the combo text sets the boxes.
        Do Until EOF(F)
            FF = LineInput(F)
            Tab_Ip_Vitrage(J) = Split(FF, vbTab)
            For X = 0 To UBound(Tab_Ip_Vitrage)
                If Me.CboMateriau02.Text = Tab_Ip_Vitrage(J)(0) Then
                    If Tab_Ip_Vitrage(J)(1) = "0" And Tab_Ip_Vitrage(J)(2) = "0" And Tab_Ip_Vitrage(J)(3) = "0" Then
                        txtTe_obstacle02.Text = ""
                        txtRe_obstacle02.Text = ""
                        txtEm_obstacle02.Text = ""
                    Else
                        ' Same calculation as the other layers: 100 minus columns 1 and 2.
                        txtTe_obstacle02.Text = (100 - Tab_Ip_Vitrage(J)(1)) - Tab_Ip_Vitrage(J)(2)
                        txtRe_obstacle02.Text = Tab_Ip_Vitrage(J)(1)
                        txtEm_obstacle02.Text = Tab_Ip_Vitrage(J)(3)
                    End If
                End If
            Next X
        Loop
        FileClose(F)

        ' Colour stored for the third layer, indexed by the same selected index as the list.
        Inferieur_Color = SelectionColor_Store(CboMateriau02.SelectedIndex)

        ' Redraw after the third layer's values and colour change.
        Draw_frmCompositionVitrage_Obstacle()
    End Sub
End Class
