' Reacts to a change in any of ten cboVerre combo boxes by reloading that slot's cboVerre_Film
' list through loadDataCboVerreFilm, blanking the slot's film text, designation and thickness
' labels, and recording the choice one-based in selectIndexCboVerre. The arrays cboVerre,
' cboVerre_Film, lblDesignation, lblEpaisseurDeVerre and selectIndexCboVerre are shared form
' state, all indexed by the same slot number from 0 to 9. Index 0 is accepted only when
' CheckTwoGlassNearChoose approves the slot; otherwise the user is warned and the slot is moved to
' index 1. Painting of pnlVerre_Film is handed to Paint_pnlVerreFilm.
Imports DevComponents.DotNetBar
Imports System.Data.SqlClient
Imports System.Drawing.Pen
Imports System.Drawing.Drawing2D
Imports System.Drawing.SystemBrushes
Imports System.Drawing.BufferedGraphics
Imports System.Drawing.BufferedGraphicsContext
Imports System.Drawing.Bitmap
Imports System.Drawing.Printing
Imports System.Math

Partial Public Class frmGlassAssembly
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
	''' <summary>
	''' Designer-declared controls are held WithEvents so that event procedures can bind to them
	''' through Handles clauses.
	''' </summary>
	Public WithEvents FraVerreFilme01 As System.Windows.Forms.GroupBox
	Public WithEvents TXTVerreFilm00 As System.Windows.Forms.TextBox
	Public WithEvents lblVerreFilm01 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm00 As System.Windows.Forms.Label
	Public WithEvents lblDesignation01 As System.Windows.Forms.Label
	Public WithEvents FraVerreFilme00 As System.Windows.Forms.GroupBox
	Public WithEvents T_grdCarEne_Vitrages03 As DevComponents.DotNetBar.Controls.DataGridViewX
#End Region

#Region "Code initialisation à l'affichage de la page"

#Region "Events ComboBox"
	''' <summary>
	''' Shared handler for the ten cboVerre boxes. It has no Handles clause, so it runs only for
	''' boxes whose SelectedIndexChanged event has been attached to it with AddHandler.
	''' </summary>
	Private Sub cboVerre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' The slot is chosen by control Name, so a box must be named cboVerre0 to cboVerre9 to be
		' served. Any other name falls through every Case and changes nothing, and a sender that
		' is not a ComboBox makes CType throw InvalidCastException.
		Dim cboName As String = CType(sender, ComboBox).Name
		Select Case cboName
			Case "cboVerre0"
				' Items are cleared before the reload so the film list never mixes entries from
				' the previous choice. If SelectedIndex is -1 or above 3, no Case matches and the
				' list stays empty.
				cboVerre_Film(0).Items.Clear()
				Select Case cboVerre(0).SelectedIndex
					Case 0
						' Index 0 needs approval from CheckTwoGlassNearChoose for this slot. On
						' refusal the message box shows, and setting SelectedIndex to 1 raises
						' SelectedIndexChanged again, so an attached handler re-enters, loads the
						' list with argument 2 and finishes. The outer call then resumes, clears
						' the fields once more and stores 1 + 1 = 2.
						If CheckTwoGlassNearChoose(0) = False Then
							MsgBox(TradText455, , TradText008)
							cboVerre(0).SelectedIndex = 1
						Else
							loadDataCboVerreFilm(0, 0)
						End If
					' Indexes 1 and 2 load the film list with the same second argument, 2. Index 3
					' passes 3 and an approved index 0 passes 0, so argument 1 is never passed
					' from here.
					Case 1
						loadDataCboVerreFilm(0, 2)
					Case 2
						loadDataCboVerreFilm(0, 2)
					Case 3
						loadDataCboVerreFilm(0, 3)
				End Select
				' A new choice makes any film, designation and thickness already shown for this
				' slot stale, so all three are blanked after the reload.
				cboVerre_Film(0).Text = ""
				lblDesignation(0).Text = ""
				lblEpaisseurDeVerre(0).Text = ""
				' Stores the choice one-based: picking index 3 stores 4, and a cleared selection
				' (-1) stores 0. The value is read after any forced reset, so a refused index 0
				' ends up stored as 2.
				selectIndexCboVerre(0) = cboVerre(0).SelectedIndex + 1
			' Slots 1 to 9 repeat the same steps, each touching only the array entries at its own
			' index.
			Case "cboVerre1"
				cboVerre_Film(1).Items.Clear()
				Select Case cboVerre(1).SelectedIndex
					Case 0
						If CheckTwoGlassNearChoose(1) = False Then
							MsgBox(TradText455, , TradText008)
							cboVerre(1).SelectedIndex = 1
						Else
							loadDataCboVerreFilm(1, 0)
						End If
					Case 1
						loadDataCboVerreFilm(1, 2)
					Case 2
						loadDataCboVerreFilm(1, 2)
					Case 3
						loadDataCboVerreFilm(1, 3)
				End Select
				cboVerre_Film(1).Text = ""
				lblDesignation(1).Text = ""
				lblEpaisseurDeVerre(1).Text = ""
				selectIndexCboVerre(1) = cboVerre(1).SelectedIndex + 1
			Case "cboVerre2"
				cboVerre_Film(2).Items.Clear()
				Select Case cboVerre(2).SelectedIndex
					Case 0
						If CheckTwoGlassNearChoose(2) = False Then
							MsgBox(TradText455, , TradText008)
							cboVerre(2).SelectedIndex = 1
						Else
							loadDataCboVerreFilm(2, 0)
						End If
					Case 1
						loadDataCboVerreFilm(2, 2)
					Case 2
						loadDataCboVerreFilm(2, 2)
					Case 3
						loadDataCboVerreFilm(2, 3)
				End Select
				cboVerre_Film(2).Text = ""
				lblDesignation(2).Text = ""
				lblEpaisseurDeVerre(2).Text = ""
				selectIndexCboVerre(2) = cboVerre(2).SelectedIndex + 1
			Case "cboVerre3"
				cboVerre_Film(3).Items.Clear()
				Select Case cboVerre(3).SelectedIndex
					Case 0
						If CheckTwoGlassNearChoose(3) = False Then
							MsgBox(TradText455, , TradText008)
							cboVerre(3).SelectedIndex = 1
						Else
							loadDataCboVerreFilm(3, 0)
						End If
					Case 1
						loadDataCboVerreFilm(3, 2)
					Case 2
						loadDataCboVerreFilm(3, 2)
					Case 3
						loadDataCboVerreFilm(3, 3)
				End Select
				cboVerre_Film(3).Text = ""
				lblDesignation(3).Text = ""
				lblEpaisseurDeVerre(3).Text = ""
				selectIndexCboVerre(3) = cboVerre(3).SelectedIndex + 1
			Case "cboVerre4"
				cboVerre_Film(4).Items.Clear()
				Select Case cboVerre(4).SelectedIndex
					Case 0
						If CheckTwoGlassNearChoose(4) = False Then
							MsgBox(TradText455, , TradText008)
							cboVerre(4).SelectedIndex = 1
						Else
							loadDataCboVerreFilm(4, 0)
						End If
					Case 1
						loadDataCboVerreFilm(4, 2)
					Case 2
						loadDataCboVerreFilm(4, 2)
					Case 3
						loadDataCboVerreFilm(4, 3)
				End Select
				cboVerre_Film(4).Text = ""
				lblDesignation(4).Text = ""
				lblEpaisseurDeVerre(4).Text = ""
				selectIndexCboVerre(4) = cboVerre(4).SelectedIndex + 1
			Case "cboVerre5"
				cboVerre_Film(5).Items.Clear()
				Select Case cboVerre(5).SelectedIndex
					Case 0
						If CheckTwoGlassNearChoose(5) = False Then
							MsgBox(TradText455, , TradText008)
							cboVerre(5).SelectedIndex = 1
						Else
							loadDataCboVerreFilm(5, 0)
						End If
					Case 1
						loadDataCboVerreFilm(5, 2)
					Case 2
						loadDataCboVerreFilm(5, 2)
					Case 3
						loadDataCboVerreFilm(5, 3)
				End Select
				cboVerre_Film(5).Text = ""
				lblDesignation(5).Text = ""
				lblEpaisseurDeVerre(5).Text = ""
				selectIndexCboVerre(5) = cboVerre(5).SelectedIndex + 1
			Case "cboVerre6"
				cboVerre_Film(6).Items.Clear()
				Select Case cboVerre(6).SelectedIndex
					Case 0
						If CheckTwoGlassNearChoose(6) = False Then
							MsgBox(TradText455, , TradText008)
							cboVerre(6).SelectedIndex = 1
						Else
							loadDataCboVerreFilm(6, 0)
						End If
					Case 1
						loadDataCboVerreFilm(6, 2)
					Case 2
						loadDataCboVerreFilm(6, 2)
					Case 3
						loadDataCboVerreFilm(6, 3)
				End Select
				cboVerre_Film(6).Text = ""
				lblDesignation(6).Text = ""
				lblEpaisseurDeVerre(6).Text = ""
				selectIndexCboVerre(6) = cboVerre(6).SelectedIndex + 1
			Case "cboVerre7"
				cboVerre_Film(7).Items.Clear()
				Select Case cboVerre(7).SelectedIndex
					Case 0
						If CheckTwoGlassNearChoose(7) = False Then
							MsgBox(TradText455, , TradText008)
							cboVerre(7).SelectedIndex = 1
						Else
							loadDataCboVerreFilm(7, 0)
						End If
					Case 1
						loadDataCboVerreFilm(7, 2)
					Case 2
						loadDataCboVerreFilm(7, 2)
					Case 3
						loadDataCboVerreFilm(7, 3)
				End Select
				cboVerre_Film(7).Text = ""
				lblDesignation(7).Text = ""
				lblEpaisseurDeVerre(7).Text = ""
				selectIndexCboVerre(7) = cboVerre(7).SelectedIndex + 1
			Case "cboVerre8"
				cboVerre_Film(8).Items.Clear()
				Select Case cboVerre(8).SelectedIndex
					Case 0
						If CheckTwoGlassNearChoose(8) = False Then
							MsgBox(TradText455, , TradText008)
							cboVerre(8).SelectedIndex = 1
						Else
							loadDataCboVerreFilm(8, 0)
						End If
					Case 1
						loadDataCboVerreFilm(8, 2)
					Case 2
						loadDataCboVerreFilm(8, 2)
					Case 3
						loadDataCboVerreFilm(8, 3)
				End Select
				cboVerre_Film(8).Text = ""
				lblDesignation(8).Text = ""
				lblEpaisseurDeVerre(8).Text = ""
				selectIndexCboVerre(8) = cboVerre(8).SelectedIndex + 1
			' Slot 9 is the highest one handled, so every array used here must reach index 9, or
			' this case raises an out-of-range exception.
			Case "cboVerre9"
				cboVerre_Film(9).Items.Clear()
				Select Case cboVerre(9).SelectedIndex
					Case 0
						If CheckTwoGlassNearChoose(9) = False Then
							MsgBox(TradText455, , TradText008)
							cboVerre(9).SelectedIndex = 1
						Else
							loadDataCboVerreFilm(9, 0)
						End If
					Case 1
						loadDataCboVerreFilm(9, 2)
					Case 2
						loadDataCboVerreFilm(9, 2)
					Case 3
						loadDataCboVerreFilm(9, 3)
				End Select
				cboVerre_Film(9).Text = ""
				lblDesignation(9).Text = ""
				lblEpaisseurDeVerre(9).Text = ""
				selectIndexCboVerre(9) = cboVerre(9).SelectedIndex + 1
		End Select
	End Sub
#End Region

#Region "Events PANEL"
	''' <summary>
	''' Draws nothing itself; it forwards the PaintEventArgs so that Paint_pnlVerreFilm draws on the
	''' Graphics supplied for this repaint.
	''' </summary>
	Private Sub pnlVerre_Film_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlVerre_Film.Paint
		Paint_pnlVerreFilm(e)
	End Sub

#End Region

#End Region
End Class
