' Holds the glazing-composition form's result and data controls plus arrays for glass counts,
' thicknesses and air gaps, and keeps the window topmost on activation. Nombre_De_Verre reads the
' main form's glass-count box and stores it in Nbr only for a number from 0 to 4.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports SyneFen.clsCrypter
Imports System.Threading
Imports Tao.OpenGl
Imports Tao.FreeGlut
Imports Tao.Platform.Windows
Partial Public Class frmCompositionVitrage
	Inherits DevComponents.DotNetBar.Office2007Form
	Public WithEvents cmdResultat As System.Windows.Forms.Button

	Public WithEvents rtfResultats As System.Windows.Forms.RichTextBox
	Public WithEvents rtfDonnees As System.Windows.Forms.RichTextBox
	Public WithEvents WebBrowser1 As System.Windows.Forms.PictureBox
	Public WithEvents Button1 As System.Windows.Forms.Button

	Dim NbVerres(5) As Short
	Dim EpCompo_Verre(5) As Double
	Dim Inter(5) As Double
	Dim EpLame_Air(3) As Double
	Dim Flag_Store_Color As Boolean = False
	Dim Height_Air As Double = 0

	Dim x(4) As Double, Y(4) As Double
	Dim Pareclose(4) As Short

	Dim PicCompScale_zoom_in As Double = 0.5

	Dim RotAngleX As Double = 0
	Dim RotAngleY As Double = 0

	Public Sub New()
		InitializeComponent()
	End Sub
	Private Sub FrmCompositionVitrage_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
	' The -1 handle puts the window in the topmost band; the flags keep its current position and
	' size.
	SetWindowPos(Me.Handle.ToInt32, -1, 0, 0, 0, 0, 83)
	Me.Text = TradText001
	End Sub
	
	Private Sub Nombre_De_Verre()
	' An empty box only gets the focus back and leaves Nbr unchanged; non-numeric text does
	' nothing.
	If FrmPrincipale.cboNbVerre.Text = "" Then
		FrmPrincipale.cboNbVerre.Focus()
	Else
		If IsNumeric(FrmPrincipale.cboNbVerre.Text) Then
			' For example, "5" or "-1" sends focus back without changing Nbr.
			If (Convert.ToInt32(FrmPrincipale.cboNbVerre.Text) > 4 Or Convert.ToInt32(FrmPrincipale.cboNbVerre.Text) < 0) Then
				FrmPrincipale.cboNbVerre.Focus()
			Else
				Nbr = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.cboNbVerre.Text))
			End If
		End If
	End If
	End Sub
	
End Class
