' Fills the Venetian blind slat characteristics from a tint list file when the user picks a tint.
' The handler reads the tab-separated file for the current language and copies the matching line's
' values into the energy and light grids and into form-level slat fields. It then stores the slat
' position, redraws the glazing composition in 3D or 2D, and either opens a custom-input form or
' runs the blind calculation.
Imports VB = Microsoft.VisualBasic
Imports Tao.OpenGl
Imports Tao.Platform.Windows
Imports Tao.FreeGlut
Imports Tao.FreeGlut.Glut
Imports DevComponents.DotNetBar
Imports ClassLibrary1
Imports System.Data.SQLite



Imports System.Data.Odbc

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Its checked state picks the 3D or the flat composition form to reload and redraw after a
    ''' tint is chosen.
    ''' </summary>
    Friend WithEvents Check_Graphic3D As DevComponents.DotNetBar.Controls.CheckBoxX

#Region "Menu_Store"

    ''' <summary>
    ''' The slat fields set here are assigned before the redraw and before Calc_Carac_Store_Venitien
    ''' is called.
    ''' </summary>
    Private Sub cboStore05_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles cboStore05.SelectedIndexChanged
        Dim loader As Object = Nothing
        Dim loaders() As Object
        Dim i As Object = 0
        Dim ligne As Object
        Dim descr As Object
        Dim Fichier As String
        ' FreeFile gives a file number not in use; it is used by the open, every read and both
        ' closes.
        Dim Ficstore As Short = FreeFile()

        Fichier = ""
        ' If Langage matches none of the four values, Fichier stays empty and the open below
        ' fails.
        If Langage = "Français" Then
            Fichier = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte.txt"
        ElseIf Langage = "Anglais" Then
            Fichier = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_EN.txt"
        ElseIf Langage = "Allemand" Then
            Fichier = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_DE.txt"
        ElseIf Langage = "Espagnol" Then
            Fichier = My.Application.Info.DirectoryPath & "\Langages\" & Langage & "\Obst_All_Teinte_ES.txt"
        End If

        ' Any failure here ends the handler with a message. That covers a missing file, an empty path,
        ' or a matching line with fewer than four tab fields. In each case the grids are not
        ' refreshed, nothing is redrawn and no calculation runs.
        Try
            FileOpen(Ficstore, Fichier, OpenMode.Input, OpenAccess.Read, OpenShare.Shared, -1)

            ' i becomes 1, so loaders gets slots 0 and 1, and only slot 1 ever holds a split line.
            i = i + 1
            ReDim Preserve loaders(i)
            ' Each line overwrites loaders(1), so if several lines match, the last one in the file
            ' sets the values.
            While Not EOF(Ficstore)
                ligne = LineInput(Ficstore)
                loaders(i) = Split(ligne, Chr(9))
                ' This loop runs once for each slot of loaders and repeats the same test on the
                ' same line.
                For loader = 0 To UBound(loaders)

                    ' Field 0 is the tint name, and it is compared exactly with the combo text.
                    If cboStore05.Text = loaders(i)(0) Then
                        ' Field 1 and field 2 are subtracted from 100; for example, 45 and 30 give
                        ' 25, shown as "25".
                        T_grdCarEnergVenitVert.Rows(0).Cells(0).Value = Format(100 - Val(Récup_Enregistrement_Params.getNum(loaders(i)(1))) - Val(Récup_Enregistrement_Params.getNum(loaders(i)(2))), "###0")
                        T_grdCarEnergVenitVert.Rows(0).Cells(1).Value = loaders(i)(1)
                        T_grdCarEnergVenitVert.Rows(0).Cells(2).Value = loaders(i)(2)
                        T_grdCarEnergVenitVert.Rows(0).Cells(3).Value = loaders(i)(3)
                        ' Columns 4 to 6 receive the same three fields as columns 1 to 3.
                        T_grdCarEnergVenitVert.Rows(0).Cells(4).Value = loaders(i)(1)
                        T_grdCarEnergVenitVert.Rows(0).Cells(5).Value = loaders(i)(2)
                        T_grdCarEnergVenitVert.Rows(0).Cells(6).Value = loaders(i)(3)

                        T_grdCarLumiVenitVert.Rows(0).Cells(0).Value = Format(100 - Val(Récup_Enregistrement_Params.getNum(loaders(i)(1))) - Val(Récup_Enregistrement_Params.getNum(loaders(i)(2))), "###0")
                        T_grdCarLumiVenitVert.Rows(0).Cells(1).Value = loaders(i)(1)
                        T_grdCarLumiVenitVert.Rows(0).Cells(2).Value = loaders(i)(2)
                        T_grdCarLumiVenitVert.Rows(0).Cells(3).Value = loaders(i)(1)
                        T_grdCarLumiVenitVert.Rows(0).Cells(4).Value = loaders(i)(2)

                        ' The energy values are derived the same way as the grid's column 0; the
                        ' set numbered 2 below is identical to set 1.
                        Te_Lame_Store_venitien = 100 - Val(Récup_Enregistrement_Params.getNum(loaders(i)(1))) - Val(Récup_Enregistrement_Params.getNum(loaders(i)(2)))
                        Re1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(loaders(i)(1)))
                        Abe1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(loaders(i)(2)))
                        Emn1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(loaders(i)(3)))

                        Re2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(loaders(i)(1)))
                        Abe2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(loaders(i)(2)))
                        Emn2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(loaders(i)(3)))

                        ' The light values reuse fields 1 and 2 and take no emissivity field.
                        Tl_Lame_Store_venitien = 100 - Val(Récup_Enregistrement_Params.getNum(loaders(i)(1))) - Val(Récup_Enregistrement_Params.getNum(loaders(i)(2)))
                        Rl1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(loaders(i)(1)))
                        Abl1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(loaders(i)(2)))
                        Rl2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(loaders(i)(1)))
                        Abl2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(loaders(i)(2)))


                    End If
                Next
            End While

            ' The file is closed before the redraw, so the forms reloaded below run with it no
            ' longer open.
            FileClose(Ficstore)
            ' The slat position comes from cboStore06 and is stored together with the new tint
            ' values.
            Position_lame = cboStore06.Text


            If Check_Graphic3D.Checked = True Then
                frmCompositionVitrage3D.frmCompositionVitrage3D1_Load(eventSender, eventArgs)
                Draw_frmCompositionVitrage_Virtage3D()
            Else
                frmCompositionVitrage.frmCompositionVitrage_Load(eventSender, eventArgs)
                Draw_frmCompositionVitrage_Virtage()
            End If
            ' Index 0 asks the user for custom values instead of recalculating the blind; a project being
            ' loaded (LoadAllName) brings its own slat values, so the form is not opened then.
            If cboStore05.SelectedIndex = 0 Then
                If Encoursdechargement = True Then Exit Sub
                frmSaisieStoVeniVert.Show()
            Else
                Calc_Carac_Store_Venitien()
            End If

        Catch ex As Exception
            ' This close also runs when the failure happened before or after the file was open.
            FileClose(Ficstore)
            MsgBox(ex.Message)
        End Try

    End Sub
#End Region


End Class
