' Switches this form between a wide layout and a narrower spectral layout, and puts translated
' column headers on its result grids. ReSizeSpectral reads a checkbox on the main form. When it is
' checked, the form shrinks the frames and grids, hides five grid columns and some labels, and
' shows the spectral panel and its buttons. When it is not, the form goes back to the full widths,
' restores those columns and labels, and lines the command buttons up on one row. Titles picks one
' energy grid and one luminous grid by an index. The two image click handlers pass the click on to
' the matching command buttons.
Option Strict Off
Option Explicit On
Partial Friend Class frmCoupleVerreFilmRemplacerVerre
    Inherits System.Windows.Forms.Form

    Private Sub ReSizeSpectral()
        ' Set before the branch so DrawSpectral.heso is 10 whichever layout is chosen.
        DrawSpectral.heso = 10
        ' CheckState 1 is Checked. Unchecked (0) and Indeterminate (2) both take the wide layout
        ' in the Else branch.
        If FrmPrincipale.chkTypesDeCalculs13.CheckState = 1 Then
            ' The frames narrow from 979 and 983 pixels to 555. The spectral panel placed below
            ' then sits at x 565 and is 425 wide, so it reaches x 990 and fills the space the
            ' frames gave up.
            Me.FraVerreFilme00.Size = New Size(555, 199)
            Me.FraVerreFilme04.Size = New Size(555, 166)
            Me.pnlSpectral.Visible = True

            Me.pnlSpectral.Location = New Point(565, 260)
            Me.pnlSpectral.Size = New Size(425, 310)
            ' In spectral mode the command buttons keep whatever position they already have. So
            ' after a wide-layout pass they stay on the y 665 row set in the Else branch.
            Me.cmdVerreFilm05.Location = New Point(Me.cmdVerreFilm05.Location.X, Me.cmdVerreFilm05.Location.Y)
            Me.cmdVerreFilm04.Location = New Point(Me.cmdVerreFilm04.Location.X, Me.cmdVerreFilm04.Location.Y)
            Me.cmdVerreFilm03.Location = New Point(Me.cmdVerreFilm03.Location.X, Me.cmdVerreFilm03.Location.Y)
            Me.cmdVerreFilm01.Location = New Point(Me.cmdVerreFilm01.Location.X, Me.cmdVerreFilm01.Location.Y)
            Me.cmdVerreFilm02.Location = New Point(Me.cmdVerreFilm02.Location.X, Me.cmdVerreFilm02.Location.Y)
            Me.btnViewSpectralGrid.Location = New Point(Me.btnViewSpectralGrid.Location.X, Me.btnViewSpectralGrid.Location.Y)
            ' These eight labels are hidden here and shown again in the Else branch, so the two
            ' branches must keep the same label set.
            Me.lblVerreFilm08.Visible = False
            Me.lblVerreFilm09.Visible = False
            Me.lblVerreFilm37.Visible = False
            Me.lblVerreFilm10.Visible = False

            Me.lblVerreFilm40.Visible = False
            Me.lblVerreFilm38.Visible = False
            Me.lblVerreFilm41.Visible = False
            Me.lblVerreFilm39.Visible = False
            ' The five spectral buttons and the grid button appear only in this mode. The Else
            ' branch hides all six again.
            Me.btnViewSpectral1.Visible = True
            Me.btnViewSpectral2.Visible = True
            Me.btnViewSpectral3.Visible = True
            Me.btnViewSpectral4.Visible = True
            Me.btnViewSpectral5.Visible = True
            Me.btnViewSpectralGrid.Visible = True

            ' Width drops from 518 to 320. Titles gives each of these grids nine headed columns,
            ' so hiding 2, 3, 4, 6 and 7 leaves columns 0, 1, 5 and 8 visible.
            Me.T_grdCarEne_Vitrages03.Size = New Size(320, Me.T_grdCarEne_Vitrages03.Height)
            Me.T_grdCarEne_Vitrages03.Columns(2).Visible = False
            Me.T_grdCarEne_Vitrages03.Columns(3).Visible = False
            Me.T_grdCarEne_Vitrages03.Columns(4).Visible = False
            Me.T_grdCarEne_Vitrages03.Columns(6).Visible = False
            Me.T_grdCarEne_Vitrages03.Columns(7).Visible = False

            ' Same width and column pattern as the grid above, repeated for the second grid.
            Me.T_grdCarEne_Vitrages02.Size = New Size(320, Me.T_grdCarEne_Vitrages02.Height)
            Me.T_grdCarEne_Vitrages02.Columns(2).Visible = False
            Me.T_grdCarEne_Vitrages02.Columns(3).Visible = False
            Me.T_grdCarEne_Vitrages02.Columns(4).Visible = False
            Me.T_grdCarEne_Vitrages02.Columns(6).Visible = False
            Me.T_grdCarEne_Vitrages02.Columns(7).Visible = False

            ' Same width and column pattern again, for the third grid.
            Me.T_grdCarEne_Vitrages01.Size = New Size(320, Me.T_grdCarEne_Vitrages01.Height)
            Me.T_grdCarEne_Vitrages01.Columns(2).Visible = False
            Me.T_grdCarEne_Vitrages01.Columns(3).Visible = False
            Me.T_grdCarEne_Vitrages01.Columns(4).Visible = False
            Me.T_grdCarEne_Vitrages01.Columns(6).Visible = False
            Me.T_grdCarEne_Vitrages01.Columns(7).Visible = False

            ' Same width and column pattern again, for the fourth grid. All four grids must stay
            ' in step with the Else branch, which restores exactly these columns.
            Me.T_grdCarEne_Vitrages00.Size = New Size(320, Me.T_grdCarEne_Vitrages00.Height)
            Me.T_grdCarEne_Vitrages00.Columns(2).Visible = False
            Me.T_grdCarEne_Vitrages00.Columns(3).Visible = False
            Me.T_grdCarEne_Vitrages00.Columns(4).Visible = False
            Me.T_grdCarEne_Vitrages00.Columns(6).Visible = False
            Me.T_grdCarEne_Vitrages00.Columns(7).Visible = False

        Else
            ' The wide layout gives the frames their full widths back, hides the spectral panel
            ' and fixes the button positions.
            Me.FraVerreFilme00.Size = New Size(979, 199)
            Me.FraVerreFilme04.Size = New Size(983, 166)
            Me.pnlSpectral.Visible = False
            ' All command buttons share y 665 and are ordered left to right at x 129, 378, 582,
            ' 783 and 890.
            Me.cmdVerreFilm05.Location = New Point(129, 665)
            Me.cmdVerreFilm04.Location = New Point(378, 665)
            Me.cmdVerreFilm03.Location = New Point(582, 665)
            Me.cmdVerreFilm01.Location = New Point(783, 665)
            Me.cmdVerreFilm02.Location = New Point(890, 665)
            ' btnViewSpectralGrid moves to x 5 on the same row but is hidden below. Because the
            ' spectral branch keeps positions, it shows up at (5, 665) the next time spectral mode
            ' is turned on.
            Me.btnViewSpectralGrid.Location = New Point(5, 665)
            Me.lblVerreFilm08.Visible = True
            Me.lblVerreFilm09.Visible = True
            Me.lblVerreFilm37.Visible = True
            Me.lblVerreFilm10.Visible = True
            Me.lblVerreFilm40.Visible = True
            Me.lblVerreFilm38.Visible = True
            Me.lblVerreFilm41.Visible = True
            Me.lblVerreFilm39.Visible = True
            ' Hides the five spectral buttons and the grid button that the spectral branch shows.
            Me.btnViewSpectral1.Visible = False
            Me.btnViewSpectral2.Visible = False
            Me.btnViewSpectral3.Visible = False
            Me.btnViewSpectral4.Visible = False
            Me.btnViewSpectral5.Visible = False
            Me.btnViewSpectralGrid.Visible = False

            ' Restores the 518-pixel width and the five columns hidden in spectral mode. The
            ' Height is reused so only the width changes.
            Me.T_grdCarEne_Vitrages03.Size = New Size(518, Me.T_grdCarEne_Vitrages03.Height)
            Me.T_grdCarEne_Vitrages03.Columns(2).Visible = True
            Me.T_grdCarEne_Vitrages03.Columns(3).Visible = True
            Me.T_grdCarEne_Vitrages03.Columns(4).Visible = True
            Me.T_grdCarEne_Vitrages03.Columns(6).Visible = True
            Me.T_grdCarEne_Vitrages03.Columns(7).Visible = True

            ' Same restoration for the second grid.
            Me.T_grdCarEne_Vitrages02.Size = New Size(518, Me.T_grdCarEne_Vitrages02.Height)
            Me.T_grdCarEne_Vitrages02.Columns(2).Visible = True
            Me.T_grdCarEne_Vitrages02.Columns(3).Visible = True
            Me.T_grdCarEne_Vitrages02.Columns(4).Visible = True
            Me.T_grdCarEne_Vitrages02.Columns(6).Visible = True
            Me.T_grdCarEne_Vitrages02.Columns(7).Visible = True

            ' Same restoration for the third grid.
            Me.T_grdCarEne_Vitrages01.Size = New Size(518, Me.T_grdCarEne_Vitrages01.Height)
            Me.T_grdCarEne_Vitrages01.Columns(2).Visible = True
            Me.T_grdCarEne_Vitrages01.Columns(3).Visible = True
            Me.T_grdCarEne_Vitrages01.Columns(4).Visible = True
            Me.T_grdCarEne_Vitrages01.Columns(6).Visible = True
            Me.T_grdCarEne_Vitrages01.Columns(7).Visible = True

            ' Same restoration for the fourth grid, matching the columns the spectral branch
            ' hides.
            Me.T_grdCarEne_Vitrages00.Size = New Size(518, Me.T_grdCarEne_Vitrages00.Height)
            Me.T_grdCarEne_Vitrages00.Columns(2).Visible = True
            Me.T_grdCarEne_Vitrages00.Columns(3).Visible = True
            Me.T_grdCarEne_Vitrages00.Columns(4).Visible = True
            Me.T_grdCarEne_Vitrages00.Columns(6).Visible = True
            Me.T_grdCarEne_Vitrages00.Columns(7).Visible = True

        End If

    End Sub

    ''' <summary>
    ''' x picks the grid pair: 0 gives the grids ending in 03, 1 gives 02, 2 gives 01, 3 gives 00,
    ''' and 5 gives the VitrageInit grids. Any other value, 4 included, changes no header. x is
    ''' passed ByRef but is only read. The energy grids need at least nine columns and the luminous
    ''' grids at least five, or the Columns index fails.
    ''' </summary>
    Private Sub Titles(ByRef x As Short)
        'VitrageN
        If x = 0 Then
            ' Columns 7 and 8 take TradText019 and then TradText018, in that order. In spectral
            ' mode only the headers of columns 0, 1, 5 and 8 are seen, which are TradText012,
            ' TradText084, TradText016 and TradText018.
            T_grdCarEne_Vitrages03.Columns(0).HeaderText = TradText012
            T_grdCarEne_Vitrages03.Columns(1).HeaderText = TradText084
            T_grdCarEne_Vitrages03.Columns(2).HeaderText = TradText013
            T_grdCarEne_Vitrages03.Columns(3).HeaderText = TradText014
            T_grdCarEne_Vitrages03.Columns(4).HeaderText = TradText015
            T_grdCarEne_Vitrages03.Columns(5).HeaderText = TradText016
            T_grdCarEne_Vitrages03.Columns(6).HeaderText = TradText017
            T_grdCarEne_Vitrages03.Columns(7).HeaderText = TradText019
            T_grdCarEne_Vitrages03.Columns(8).HeaderText = TradText018
        ElseIf x = 1 Then
            'Verre01
            T_grdCarEne_Vitrages02.Columns(0).HeaderText = TradText012
            ' Same nine headers as for x 0, in the same order, on the grid ending in 02.
            T_grdCarEne_Vitrages02.Columns(1).HeaderText = TradText084
            T_grdCarEne_Vitrages02.Columns(2).HeaderText = TradText013
            T_grdCarEne_Vitrages02.Columns(3).HeaderText = TradText014
            T_grdCarEne_Vitrages02.Columns(4).HeaderText = TradText015
            T_grdCarEne_Vitrages02.Columns(5).HeaderText = TradText016
            T_grdCarEne_Vitrages02.Columns(6).HeaderText = TradText017
            T_grdCarEne_Vitrages02.Columns(7).HeaderText = TradText019
            T_grdCarEne_Vitrages02.Columns(8).HeaderText = TradText018
        ElseIf x = 2 Then
            'Verre02
            T_grdCarEne_Vitrages01.Columns(0).HeaderText = TradText012
            ' Same nine headers again, on the grid ending in 01.
            T_grdCarEne_Vitrages01.Columns(1).HeaderText = TradText084
            T_grdCarEne_Vitrages01.Columns(2).HeaderText = TradText013
            T_grdCarEne_Vitrages01.Columns(3).HeaderText = TradText014
            T_grdCarEne_Vitrages01.Columns(4).HeaderText = TradText015
            T_grdCarEne_Vitrages01.Columns(5).HeaderText = TradText016
            T_grdCarEne_Vitrages01.Columns(6).HeaderText = TradText017
            T_grdCarEne_Vitrages01.Columns(7).HeaderText = TradText019
            T_grdCarEne_Vitrages01.Columns(8).HeaderText = TradText018
        ElseIf x = 3 Then
            'Film
            T_grdCarEne_Vitrages00.Columns(0).HeaderText = TradText012
            ' Same nine headers again, on the grid ending in 00, the one ReSizeSpectral handles
            ' last.
            T_grdCarEne_Vitrages00.Columns(1).HeaderText = TradText084
            T_grdCarEne_Vitrages00.Columns(2).HeaderText = TradText013
            T_grdCarEne_Vitrages00.Columns(3).HeaderText = TradText014
            T_grdCarEne_Vitrages00.Columns(4).HeaderText = TradText015
            T_grdCarEne_Vitrages00.Columns(5).HeaderText = TradText016
            T_grdCarEne_Vitrages00.Columns(6).HeaderText = TradText017
            T_grdCarEne_Vitrages00.Columns(7).HeaderText = TradText019
            T_grdCarEne_Vitrages00.Columns(8).HeaderText = TradText018
        ElseIf x = 5 Then
            'Verre d'origine
            T_grdVitrageInitEnrg05.Columns(0).HeaderText = TradText012
            ' The VitrageInit energy grid gets the same nine headers. ReSizeSpectral does not
            ' resize it or hide its columns.
            T_grdVitrageInitEnrg05.Columns(1).HeaderText = TradText084
            T_grdVitrageInitEnrg05.Columns(2).HeaderText = TradText013
            T_grdVitrageInitEnrg05.Columns(3).HeaderText = TradText014
            T_grdVitrageInitEnrg05.Columns(4).HeaderText = TradText015
            T_grdVitrageInitEnrg05.Columns(5).HeaderText = TradText016
            T_grdVitrageInitEnrg05.Columns(6).HeaderText = TradText017
            T_grdVitrageInitEnrg05.Columns(7).HeaderText = TradText019
            T_grdVitrageInitEnrg05.Columns(8).HeaderText = TradText018
        End If
        'Ocapee
        If x = 0 Then
            'VitrageN
            T_grdCarLum_Vitrages03.Columns(0).HeaderText = TradText020
            ' The luminous grids use a separate test on the same x mapping and take five headers,
            ' TradText020 to TradText024. A single call therefore fills both the energy grid and
            ' the luminous grid for one glazing.
            T_grdCarLum_Vitrages03.Columns(1).HeaderText = TradText021
            T_grdCarLum_Vitrages03.Columns(2).HeaderText = TradText022
            T_grdCarLum_Vitrages03.Columns(3).HeaderText = TradText023
            T_grdCarLum_Vitrages03.Columns(4).HeaderText = TradText024
        ElseIf x = 1 Then
            'Verre01
            T_grdCarLum_Vitrages02.Columns(0).HeaderText = TradText020
            ' Same five luminous headers, on the grid ending in 02.
            T_grdCarLum_Vitrages02.Columns(1).HeaderText = TradText021
            T_grdCarLum_Vitrages02.Columns(2).HeaderText = TradText022
            T_grdCarLum_Vitrages02.Columns(3).HeaderText = TradText023
            T_grdCarLum_Vitrages02.Columns(4).HeaderText = TradText024
        ElseIf x = 2 Then
            'Verre02
            T_grdCarLum_Vitrages01.Columns(0).HeaderText = TradText020
            ' Same five luminous headers, on the grid ending in 01.
            T_grdCarLum_Vitrages01.Columns(1).HeaderText = TradText021
            T_grdCarLum_Vitrages01.Columns(2).HeaderText = TradText022
            T_grdCarLum_Vitrages01.Columns(3).HeaderText = TradText023
            T_grdCarLum_Vitrages01.Columns(4).HeaderText = TradText024
        ElseIf x = 3 Then
            'Film
            T_grdCarLum_Vitrages00.Columns(0).HeaderText = TradText020
            ' Same five luminous headers, on the grid ending in 00.
            T_grdCarLum_Vitrages00.Columns(1).HeaderText = TradText021
            T_grdCarLum_Vitrages00.Columns(2).HeaderText = TradText022
            T_grdCarLum_Vitrages00.Columns(3).HeaderText = TradText023
            T_grdCarLum_Vitrages00.Columns(4).HeaderText = TradText024
        ElseIf x = 5 Then
            'Verre d'origine
            T_grdVitrageInitLum05.Columns(0).HeaderText = TradText020
            ' Same five luminous headers, on the VitrageInit luminous grid, for x 5.
            T_grdVitrageInitLum05.Columns(1).HeaderText = TradText021
            T_grdVitrageInitLum05.Columns(2).HeaderText = TradText022
            T_grdVitrageInitLum05.Columns(3).HeaderText = TradText023
            T_grdVitrageInitLum05.Columns(4).HeaderText = TradText024
        End If
    End Sub

    ''' <summary>
    ''' A click on the image runs the same code as the button. The button is passed as the sender
    ''' with fresh EventArgs, so the handler sees the same arguments as a direct button click.
    ''' </summary>
    Private Sub imgVerreFilm01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        cmdVerreFilm01_Click(cmdVerreFilm01, New System.EventArgs())
    End Sub

    Private Sub imgVerreFilm02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Same forwarding as above, from the second image to cmdVerreFilm02.
        cmdVerreFilm02_Click(cmdVerreFilm02, New System.EventArgs())
    End Sub

End Class
