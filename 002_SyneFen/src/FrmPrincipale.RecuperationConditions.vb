' Copies condition rows from T_MSFlexGridCondition into the edit slots of frmCondRemplissage and
' then opens that form. A click on the grid works out which group the clicked row belongs to and
' calls RecupCondition with a mode and a row index. RecupCondition writes columns 0 to 7 of each
' row in the group into one slot, from 00 up to 03. It shows the column-8 fields only when the
' index is 42 or more, records the index in LabelNumLigne and shows the form. The grid must
' already hold every row the index points to.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports CrystalWrapper
Imports System.Xml.Serialization
Imports System.Windows.Forms
Imports System.Data.SQLite
Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Mode i picks the layout. 1 fills slot 00 from row Index itself. 2 fills slots 00 and 01 from
    ''' the fixed rows 3 and 4. Any other value fills slots 00 to 03 from rows Index - 1 to Index +
    ''' 2. Neither parameter is assigned here, so ByRef leaves the callers' values unchanged. No
    ''' result is assigned either, so under Option Strict Off the call returns Nothing, which the
    ''' click handler discards.
    ''' </summary>
    Public Function RecupCondition(ByRef i As Short, ByRef Index As Short)
        'labelTypeCalcul
        If i = 1 Then
            ' Only slot 00 is made visible and filled in this mode; slots 01 to 03 keep whatever
            ' visibility the form already had.
            frmCondRemplissage.LabelTypeCalcul00.Visible = True
            frmCondRemplissage.LabelOrientation00.Visible = True
            frmCondRemplissage.LabelSaison00.Visible = True
            frmCondRemplissage.TextFlux00.Visible = True
            frmCondRemplissage.TextHe00.Visible = True
            frmCondRemplissage.TextHi00.Visible = True
            frmCondRemplissage.TextTeMax00.Visible = True
            frmCondRemplissage.TextTi00.Visible = True
            ' Grid columns map to slot fields in a fixed order: 0 LabelTypeCalcul, 1
            ' LabelOrientation, 2 LabelSaison, 3 TextFlux, 4 TextHe, 5 TextHi, 6 TextTeMax, 7
            ' TextTi. In this mode Index is the zero-based row itself.
            frmCondRemplissage.LabelTypeCalcul00.Text = CStr(T_MSFlexGridCondition.Rows(Index).Cells(0).Value)
            frmCondRemplissage.LabelOrientation00.Text = CStr(T_MSFlexGridCondition.Rows(Index).Cells(1).Value)
            frmCondRemplissage.LabelSaison00.Text = CStr(T_MSFlexGridCondition.Rows(Index).Cells(2).Value)
            frmCondRemplissage.TextFlux00.Text = CStr(T_MSFlexGridCondition.Rows(Index).Cells(3).Value)
            frmCondRemplissage.TextHe00.Text = CStr(T_MSFlexGridCondition.Rows(Index).Cells(4).Value)
            frmCondRemplissage.TextHi00.Text = CStr(T_MSFlexGridCondition.Rows(Index).Cells(5).Value)
            frmCondRemplissage.TextTeMax00.Text = CStr(T_MSFlexGridCondition.Rows(Index).Cells(6).Value)
            frmCondRemplissage.TextTi00.Text = CStr(T_MSFlexGridCondition.Rows(Index).Cells(7).Value)

        ElseIf i = 2 Then
            frmCondRemplissage.LabelTypeCalcul00.Visible = True
            frmCondRemplissage.LabelOrientation00.Visible = True
            frmCondRemplissage.LabelSaison00.Visible = True
            frmCondRemplissage.TextFlux00.Visible = True
            frmCondRemplissage.TextHe00.Visible = True
            frmCondRemplissage.TextHi00.Visible = True
            frmCondRemplissage.TextTeMax00.Visible = True
            frmCondRemplissage.TextTi00.Visible = True
            ' Rows 3 and 4 are addressed by constant, so this branch shows the same pair whichever
            ' of the two was clicked. Index itself only reaches LabelNumLigne and the column-8
            ' test.
            frmCondRemplissage.LabelTypeCalcul00.Text = CStr(T_MSFlexGridCondition.Rows(3).Cells(0).Value)
            frmCondRemplissage.LabelOrientation00.Text = CStr(T_MSFlexGridCondition.Rows(3).Cells(1).Value)
            frmCondRemplissage.LabelSaison00.Text = CStr(T_MSFlexGridCondition.Rows(3).Cells(2).Value)
            frmCondRemplissage.TextFlux00.Text = CStr(T_MSFlexGridCondition.Rows(3).Cells(3).Value)
            frmCondRemplissage.TextHe00.Text = CStr(T_MSFlexGridCondition.Rows(3).Cells(4).Value)
            frmCondRemplissage.TextHi00.Text = CStr(T_MSFlexGridCondition.Rows(3).Cells(5).Value)
            frmCondRemplissage.TextTeMax00.Text = CStr(T_MSFlexGridCondition.Rows(3).Cells(6).Value)
            frmCondRemplissage.TextTi00.Text = CStr(T_MSFlexGridCondition.Rows(3).Cells(7).Value)

            ' Slot 01 repeats the same eight-column copy for row 4.
            frmCondRemplissage.LabelTypeCalcul01.Visible = True
            frmCondRemplissage.LabelOrientation01.Visible = True
            frmCondRemplissage.LabelSaison01.Visible = True
            frmCondRemplissage.TextFlux01.Visible = True
            frmCondRemplissage.TextHe01.Visible = True
            frmCondRemplissage.TextHi01.Visible = True
            frmCondRemplissage.TextTeMax01.Visible = True
            frmCondRemplissage.TextTi01.Visible = True
            frmCondRemplissage.LabelTypeCalcul01.Text = CStr(T_MSFlexGridCondition.Rows(4).Cells(0).Value)
            frmCondRemplissage.LabelOrientation01.Text = CStr(T_MSFlexGridCondition.Rows(4).Cells(1).Value)
            frmCondRemplissage.LabelSaison01.Text = CStr(T_MSFlexGridCondition.Rows(4).Cells(2).Value)
            frmCondRemplissage.TextFlux01.Text = CStr(T_MSFlexGridCondition.Rows(4).Cells(3).Value)
            frmCondRemplissage.TextHe01.Text = CStr(T_MSFlexGridCondition.Rows(4).Cells(4).Value)
            frmCondRemplissage.TextHi01.Text = CStr(T_MSFlexGridCondition.Rows(4).Cells(5).Value)
            frmCondRemplissage.TextTeMax01.Text = CStr(T_MSFlexGridCondition.Rows(4).Cells(6).Value)
            frmCondRemplissage.TextTi01.Text = CStr(T_MSFlexGridCondition.Rows(4).Cells(7).Value)
        Else
            ' Here Index is one-based and slot 00 takes row Index - 1. For example, Index = 6
            ' fills slots 00 to 03 from rows 5, 6, 7 and 8.
            frmCondRemplissage.LabelTypeCalcul00.Visible = True
            frmCondRemplissage.LabelOrientation00.Visible = True
            frmCondRemplissage.LabelSaison00.Visible = True
            frmCondRemplissage.TextFlux00.Visible = True
            frmCondRemplissage.TextHe00.Visible = True
            frmCondRemplissage.TextHi00.Visible = True
            frmCondRemplissage.TextTeMax00.Visible = True
            frmCondRemplissage.TextTi00.Visible = True
            ' The grid must hold rows up to Index + 2, or the Rows indexer throws
            ' ArgumentOutOfRangeException partway through, leaving the slots filled before it
            ' already changed.
            frmCondRemplissage.LabelTypeCalcul00.Text = CStr(T_MSFlexGridCondition.Rows(Index - 1).Cells(0).Value)
            frmCondRemplissage.LabelOrientation00.Text = CStr(T_MSFlexGridCondition.Rows(Index - 1).Cells(1).Value)
            frmCondRemplissage.LabelSaison00.Text = CStr(T_MSFlexGridCondition.Rows(Index - 1).Cells(2).Value)
            frmCondRemplissage.TextFlux00.Text = CStr(T_MSFlexGridCondition.Rows(Index - 1).Cells(3).Value)
            frmCondRemplissage.TextHe00.Text = CStr(T_MSFlexGridCondition.Rows(Index - 1).Cells(4).Value)
            frmCondRemplissage.TextHi00.Text = CStr(T_MSFlexGridCondition.Rows(Index - 1).Cells(5).Value)
            frmCondRemplissage.TextTeMax00.Text = CStr(T_MSFlexGridCondition.Rows(Index - 1).Cells(6).Value)
            frmCondRemplissage.TextTi00.Text = CStr(T_MSFlexGridCondition.Rows(Index - 1).Cells(7).Value)

            frmCondRemplissage.LabelTypeCalcul01.Visible = True
            frmCondRemplissage.LabelOrientation01.Visible = True
            frmCondRemplissage.LabelSaison01.Visible = True
            frmCondRemplissage.TextFlux01.Visible = True
            frmCondRemplissage.TextHe01.Visible = True
            frmCondRemplissage.TextHi01.Visible = True
            frmCondRemplissage.TextTeMax01.Visible = True
            frmCondRemplissage.TextTi01.Visible = True
            ' Index + 1 - 1 is row Index; the pattern Index + n - 1 puts slot n on the n-th row of
            ' the block.
            frmCondRemplissage.LabelTypeCalcul01.Text = CStr(T_MSFlexGridCondition.Rows(Index + 1 - 1).Cells(0).Value)
            frmCondRemplissage.LabelOrientation01.Text = CStr(T_MSFlexGridCondition.Rows(Index + 1 - 1).Cells(1).Value)
            frmCondRemplissage.LabelSaison01.Text = CStr(T_MSFlexGridCondition.Rows(Index + 1 - 1).Cells(2).Value)
            frmCondRemplissage.TextFlux01.Text = CStr(T_MSFlexGridCondition.Rows(Index + 1 - 1).Cells(3).Value)
            frmCondRemplissage.TextHe01.Text = CStr(T_MSFlexGridCondition.Rows(Index + 1 - 1).Cells(4).Value)
            frmCondRemplissage.TextHi01.Text = CStr(T_MSFlexGridCondition.Rows(Index + 1 - 1).Cells(5).Value)
            frmCondRemplissage.TextTeMax01.Text = CStr(T_MSFlexGridCondition.Rows(Index + 1 - 1).Cells(6).Value)
            frmCondRemplissage.TextTi01.Text = CStr(T_MSFlexGridCondition.Rows(Index + 1 - 1).Cells(7).Value)

            ' Slot 02 takes row Index + 1, the third row of the block.
            frmCondRemplissage.LabelTypeCalcul02.Visible = True
            frmCondRemplissage.LabelOrientation02.Visible = True
            frmCondRemplissage.LabelSaison02.Visible = True
            frmCondRemplissage.TextFlux02.Visible = True
            frmCondRemplissage.TextHe02.Visible = True
            frmCondRemplissage.TextHi02.Visible = True
            frmCondRemplissage.TextTeMax02.Visible = True
            frmCondRemplissage.TextTi02.Visible = True
            frmCondRemplissage.LabelTypeCalcul02.Text = CStr(T_MSFlexGridCondition.Rows(Index + 2 - 1).Cells(0).Value)
            frmCondRemplissage.LabelOrientation02.Text = CStr(T_MSFlexGridCondition.Rows(Index + 2 - 1).Cells(1).Value)
            frmCondRemplissage.LabelSaison02.Text = CStr(T_MSFlexGridCondition.Rows(Index + 2 - 1).Cells(2).Value)
            frmCondRemplissage.TextFlux02.Text = CStr(T_MSFlexGridCondition.Rows(Index + 2 - 1).Cells(3).Value)
            frmCondRemplissage.TextHe02.Text = CStr(T_MSFlexGridCondition.Rows(Index + 2 - 1).Cells(4).Value)
            frmCondRemplissage.TextHi02.Text = CStr(T_MSFlexGridCondition.Rows(Index + 2 - 1).Cells(5).Value)
            frmCondRemplissage.TextTeMax02.Text = CStr(T_MSFlexGridCondition.Rows(Index + 2 - 1).Cells(6).Value)
            frmCondRemplissage.TextTi02.Text = CStr(T_MSFlexGridCondition.Rows(Index + 2 - 1).Cells(7).Value)

            ' Slot 03 takes row Index + 2, the last row of the block.
            frmCondRemplissage.LabelTypeCalcul03.Visible = True
            frmCondRemplissage.LabelOrientation03.Visible = True
            frmCondRemplissage.LabelSaison03.Visible = True
            frmCondRemplissage.TextFlux03.Visible = True
            frmCondRemplissage.TextHe03.Visible = True
            frmCondRemplissage.TextHi03.Visible = True
            frmCondRemplissage.TextTeMax03.Visible = True
            frmCondRemplissage.TextTi03.Visible = True
            frmCondRemplissage.LabelTypeCalcul03.Text = CStr(T_MSFlexGridCondition.Rows(Index + 3 - 1).Cells(0).Value)
            frmCondRemplissage.LabelOrientation03.Text = CStr(T_MSFlexGridCondition.Rows(Index + 3 - 1).Cells(1).Value)
            frmCondRemplissage.LabelSaison03.Text = CStr(T_MSFlexGridCondition.Rows(Index + 3 - 1).Cells(2).Value)
            frmCondRemplissage.TextFlux03.Text = CStr(T_MSFlexGridCondition.Rows(Index + 3 - 1).Cells(3).Value)
            frmCondRemplissage.TextHe03.Text = CStr(T_MSFlexGridCondition.Rows(Index + 3 - 1).Cells(4).Value)
            frmCondRemplissage.TextHi03.Text = CStr(T_MSFlexGridCondition.Rows(Index + 3 - 1).Cells(5).Value)
            frmCondRemplissage.TextTeMax03.Text = CStr(T_MSFlexGridCondition.Rows(Index + 3 - 1).Cells(6).Value)
            frmCondRemplissage.TextTi03.Text = CStr(T_MSFlexGridCondition.Rows(Index + 3 - 1).Cells(7).Value)
        End If
        ' The test depends only on Index, not on i. When it passes, column 8 is read for all four
        ' slots from the same rows as the block mode, Index - 1 to Index + 2. For example, Index =
        ' 42 reads column 8 of rows 41 to 44.
        If Index >= 42 Then
            frmCondRemplissage.LabelEntete05.Visible = True
            frmCondRemplissage.TextTeMin00.Visible = True
            frmCondRemplissage.TextTeMin01.Visible = True
            frmCondRemplissage.TextTeMin02.Visible = True
            frmCondRemplissage.TextTeMin03.Visible = True
            frmCondRemplissage.TextTeMin00.Text = CStr(T_MSFlexGridCondition.Rows(Index - 1).Cells(8).Value)
            frmCondRemplissage.TextTeMin01.Text = CStr(T_MSFlexGridCondition.Rows(Index + 1 - 1).Cells(8).Value)
            frmCondRemplissage.TextTeMin02.Text = CStr(T_MSFlexGridCondition.Rows(Index + 2 - 1).Cells(8).Value)
            frmCondRemplissage.TextTeMin03.Text = CStr(T_MSFlexGridCondition.Rows(Index + 3 - 1).Cells(8).Value)
        Else
            ' Below 42 the column-8 fields and their header are hidden, not cleared, so text left
            ' from an earlier call stays in them but is not shown.
            frmCondRemplissage.LabelEntete05.Visible = False
            frmCondRemplissage.TextTeMin00.Visible = False
            frmCondRemplissage.TextTeMin01.Visible = False
            frmCondRemplissage.TextTeMin02.Visible = False
            frmCondRemplissage.TextTeMin03.Visible = False
        End If
        ' LabelNumLigne receives Index as it was passed. In modes 1 and 2 that is the zero-based
        ' clicked row; in the block mode it is the one-based start value.
        frmCondRemplissage.LabelNumLigne.Text = CStr(Index)
        ' Show is modeless, so the click handler returns while the form stays open, and a later
        ' click refills the same controls.
        frmCondRemplissage.Show()
    End Function

    ''' <summary>
    ''' A click on a condition row opens its group in frmCondRemplissage: rows 0 to 2 alone, rows
    ''' 3 and 4 together, then blocks of four (Index = first row + 1, as ConnaitreDebut gives).
    ''' </summary>
    Private Sub T_MSFlexGridCondition_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_MSFlexGridCondition.Click
        ' CurrentRow is Nothing when the grid has no current cell, for example when it is empty,
        ' so the click is ignored.
        If T_MSFlexGridCondition.CurrentRow Is Nothing Then Exit Sub
        ' Ligne is the zero-based row position, narrowed to Short, so it cannot go above 32767.
        Dim Ligne As Short = T_MSFlexGridCondition.CurrentRow.Index
        ' Rows 0 to 2 each open alone and pass the row itself as Index.
        If Ligne <= 2 Then
            RecupCondition(1, Ligne)
        ElseIf Ligne <= 4 Then
            RecupCondition(2, Ligne)
        Else
            ' Ligne + 1 turns the row into a one-based number before ConnaitreDebut. Mode 4
            ' matches neither 1 nor 2, so it reaches the four-row Else branch of RecupCondition.
            RecupCondition(4, ConnaitreDebut(Ligne + 1))
        End If
    End Sub
End Class
