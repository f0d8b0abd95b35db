' Saves a glass entry typed on the form into the user glass base. The click handler checks the
' thickness and copies the form's combo and text fields into a Vitrages record. It splits the
' composition on dots into up to five layer thicknesses. It then inserts a column for the entry
' into the shared TabVerre_FicUtil table, at a place that keeps field 2 (Gamme) in ascending
' order. Finally it writes that column as one tab-separated line to a .vdd file named after
' cboFilename under PATHTEMP, but only when the required fields are filled and Check_Glass_Exist
' returns False; otherwise it can hand over to cmdSaisieDuVitrage06_Click.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Text
Partial Friend Class frmSaisieDuVitrage
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Reads l and writes m, TabVerre_FicUtil, IndexFabriquant and NumFic_util, which are held
	''' outside this handler; each early exit shows a message box first.
	''' </summary>
	Private Sub cmdSaisieDuVitrage01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuVitrage01.Click

		Dim TypeInfoFic_util As Vitrages
		Dim [stEp]() As Double
		Dim i As Short
		Dim StModif As Short
		Dim j As Short
		Dim t As Integer
		Dim Fichier_Saisie As String
		'-
		Dim Monfich_Util As FileInfo
		'-
		If Val(Récup_Enregistrement_Params.getNum(Trim(cboEpaisseur.Text))) = 0 Then
			' Val returns 0 for text that does not start with a number, so an empty or non-numeric
			' thickness stops here before anything is read or written.
			MsgBox(TradText454)
			Exit Sub
		End If
		'-
		If FrmPrincipale.chkTypesDeCalculs13.CheckState = CheckState.Checked Then
			' StModif becomes the 20th field of the saved line: 1 when the main form's
			' chkTypesDeCalculs13 is checked, 0 otherwise.
			StModif = 1
		Else
			StModif = 0
		End If
		'-
		Try
			' CByte throws outside 0 to 255. Any exception in this block ends the handler with its
			' message.
			IndexFabriquant = CByte(FrmPrincipale.IndexFabricant)
			'-
			'Verre0
			ReDim [stEp](5)
			' stEp has indices 0 to 5, but only 0 to 4 are ever filled, since a composition with
			' more than five parts is refused below.
			TypeInfoFic_util.Gamme = cboGamme.Text
			TypeInfoFic_util.Designation = cboDesignation.Text
			TypeInfoFic_util.Epaisseur = Val(Récup_Enregistrement_Params.getNum(cboEpaisseur.Text))
			'-
			If Not Trim(txtComposition.Text) = TradText081 Then
				'-
				Dim sEp() As String = Split(txtComposition.Text, ".")
				'-
				'.................Composition = Visible.............
				'-
				For i = 0 To UBound(sEp)
					' Example: "4.16.4" splits into three parts (UBound 2), giving Ep0=4, Ep1=16
					' and Ep2=4 through implicit string-to-Double conversion, since Option Strict
					' is Off. A non-numeric part is skipped and leaves its Ep unchanged. With six
					' or more parts, TradText451 is shown and the handler exits on the first pass.
					If IsNumeric(sEp(i)) And UBound(sEp) < 5 Then
						[stEp](i) = sEp(i)
						If i = 0 Then
							TypeInfoFic_util.Ep0 = [stEp](i)
						ElseIf i = 1 Then
							TypeInfoFic_util.Ep1 = [stEp](i)
						ElseIf i = 2 Then
							TypeInfoFic_util.Ep2 = [stEp](i)
						ElseIf i = 3 Then
							TypeInfoFic_util.Ep3 = [stEp](i)
						ElseIf i = 4 Then
							TypeInfoFic_util.Ep4 = [stEp](i)
						End If
					ElseIf UBound(sEp) > 4 Then
						MsgBox(TradText451, MsgBoxStyle.OkOnly, textVersion)
						Exit Sub
					End If
				Next i
			Else
				' When the composition field shows TradText081, the glass is stored as a single
				' layer whose thickness equals the overall thickness.
				TypeInfoFic_util.Ep0 = Val(Récup_Enregistrement_Params.getNum((cboEpaisseur.Text)))
				TypeInfoFic_util.Ep2 = 0
				TypeInfoFic_util.Ep3 = 0
				TypeInfoFic_util.Ep4 = 0
			End If
			' Each optical value passes through getNum and then Val, so empty or non-numeric text
			' becomes 0.
			TypeInfoFic_util.TrEn = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text))
			TypeInfoFic_util.Re1En = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage01.Text))
			TypeInfoFic_util.Ab1En = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage02.Text))
			TypeInfoFic_util.Emn1 = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage03.Text))
			TypeInfoFic_util.Re2En = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage04.Text))
			TypeInfoFic_util.Ab2En = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage05.Text))
			TypeInfoFic_util.Emn2 = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage06.Text))
			TypeInfoFic_util.TrL = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text))
			TypeInfoFic_util.Re1L = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage08.Text))
			TypeInfoFic_util.Ab1L = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage09.Text))
			TypeInfoFic_util.Re2L = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage10.Text))
			TypeInfoFic_util.Ab2L = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage11.Text))
			'-
			'Tableau Verres avec infos supplémentaires recherches climatiques et energétiques
			m = CShort(l + 1)
			' m is one past l, and ReDim Preserve can only grow the last dimension, which is why
			' the table is indexed (field, entry), with fields 1 to 19 per entry.
			ReDim Preserve TabVerre_FicUtil(19, m)
			'-
			If m > 1 Then
				'-
				Do While m > 2 And TypeInfoFic_util.Gamme < TabVerre_FicUtil(2, m - 1)
					' Insertion step: while the new Gamme sorts before the previous column's field
					' 2, that column moves one place right and m moves left. Example: with A, C, D
					' in columns 1 to 3 and a new B, m starts at 4; D moves to 4, C moves to 3,
					' and the loop stops at m=2.
					For i = 1 To 19
						TabVerre_FicUtil(i, m) = TabVerre_FicUtil(i, m - 1)
					Next i
					m = CShort(m - 1)
				Loop
				' The loop never compares column 1, so it is checked here; if the new Gamme sorts
				' first, column 1 moves to column 2 and the entry takes column 1. In the A, C, D
				' example B does not sort before A, so m stays at 2.
				If m = 2 And TypeInfoFic_util.Gamme < TabVerre_FicUtil(2, m - 1) Then
					For i = 1 To 19
						TabVerre_FicUtil(i, m) = TabVerre_FicUtil(i, m - 1)
					Next i
					m = CShort(m - 1)
				End If
				'-
				TabVerre_FicUtil(1, m) = TypeInfoFic_util.Designation
				TabVerre_FicUtil(2, m) = TypeInfoFic_util.Gamme
				TabVerre_FicUtil(3, m) = CStr(TypeInfoFic_util.Epaisseur)
				TabVerre_FicUtil(4, m) = CStr(TypeInfoFic_util.Ep0)
				TabVerre_FicUtil(5, m) = CStr(TypeInfoFic_util.Ep1)
				TabVerre_FicUtil(6, m) = CStr(TypeInfoFic_util.Ep2)
				TabVerre_FicUtil(7, m) = CStr(TypeInfoFic_util.Ep3)
				TabVerre_FicUtil(8, m) = CStr(TypeInfoFic_util.Ep4)
				TabVerre_FicUtil(9, m) = CStr(TypeInfoFic_util.TrL)
				TabVerre_FicUtil(10, m) = CStr(TypeInfoFic_util.Re1L)
				TabVerre_FicUtil(11, m) = CStr(TypeInfoFic_util.Re2L)
				TabVerre_FicUtil(12, m) = CStr(TypeInfoFic_util.TrEn)
				TabVerre_FicUtil(13, m) = CStr(TypeInfoFic_util.Re1En)
				TabVerre_FicUtil(14, m) = CStr(TypeInfoFic_util.Emn1)
				TabVerre_FicUtil(15, m) = CStr(TypeInfoFic_util.Re2En)
				TabVerre_FicUtil(16, m) = CStr(TypeInfoFic_util.Emn2)
				' Fields 17 and 18 start empty and are turned into "0" by the loop below.
				TabVerre_FicUtil(17, m) = ""
				TabVerre_FicUtil(18, m) = ""
				TabVerre_FicUtil(19, m) = cboFabricant.Text
				'-
				For j = 1 To 19
					' Any empty field, such as a blank designation or manufacturer, is stored as
					' "0".
					If TabVerre_FicUtil(j, m) = "" Then
						TabVerre_FicUtil(j, m) = "0"
					End If
				Next j
			Else
				'-
				TabVerre_FicUtil(1, m) = TypeInfoFic_util.Designation
				TabVerre_FicUtil(2, m) = TypeInfoFic_util.Gamme
				TabVerre_FicUtil(3, m) = CStr(TypeInfoFic_util.Epaisseur)
				TabVerre_FicUtil(4, m) = CStr(TypeInfoFic_util.Ep0)
				TabVerre_FicUtil(5, m) = CStr(TypeInfoFic_util.Ep1)
				TabVerre_FicUtil(6, m) = CStr(TypeInfoFic_util.Ep2)
				TabVerre_FicUtil(7, m) = CStr(TypeInfoFic_util.Ep3)
				TabVerre_FicUtil(8, m) = CStr(TypeInfoFic_util.Ep4)
				TabVerre_FicUtil(9, m) = CStr(TypeInfoFic_util.TrL)
				TabVerre_FicUtil(10, m) = CStr(TypeInfoFic_util.Re1L)
				TabVerre_FicUtil(11, m) = CStr(TypeInfoFic_util.Re2L)
				TabVerre_FicUtil(12, m) = CStr(TypeInfoFic_util.TrEn)
				TabVerre_FicUtil(13, m) = CStr(TypeInfoFic_util.Re1En)
				TabVerre_FicUtil(14, m) = CStr(TypeInfoFic_util.Emn1)
				TabVerre_FicUtil(15, m) = CStr(TypeInfoFic_util.Re2En)
				TabVerre_FicUtil(16, m) = CStr(TypeInfoFic_util.Emn2)
				TabVerre_FicUtil(17, m) = ""
				TabVerre_FicUtil(18, m) = ""
				TabVerre_FicUtil(19, m) = cboFabricant.Text
				'-
				For j = 1 To 19
					If TabVerre_FicUtil(j, m) = "" Then
						TabVerre_FicUtil(j, m) = "0"
					End If
				Next j
				'-
				NumFic_util = CShort(FreeFile())
				'-
			End If
			'-
			Fichier_Saisie = PATHTEMP + "\Base Utilisateur\Vitrages\" + cboFilename.Text + ".vdd"
			'-
			If Not cboFabricant.Text = "" And Not cboGamme.Text = "" And Not txtSaisie_Vitrage00.Text = "" And Not txtSaisie_Vitrage01.Text = "" And Not txtSaisie_Vitrage02.Text = "" And Not txtSaisie_Vitrage03.Text = "" And Not txtSaisie_Vitrage04.Text = "" And Not txtSaisie_Vitrage05.Text = "" And Not txtSaisie_Vitrage06.Text = "" And Not txtSaisie_Vitrage07.Text = "" And Not txtSaisie_Vitrage08.Text = "" And Not txtSaisie_Vitrage09.Text = "" And Not txtSaisie_Vitrage10.Text = "" Then
				'--
				Monfich_Util = New FileInfo(Fichier_Saisie)
				'--
				If Not Check_Glass_Exist(Fichier_Saisie) Then
					'--
					If Monfich_Util.Exists Then
						' An existing file is opened in Append mode through the VB file-number API
						' and closed right after the single line is printed.
						FileOpen(NumFic_util, Fichier_Saisie, OpenMode.Append)
						' Field order: designation, Gamme, total thickness, Ep0 to Ep4, TrL, Re1L,
						' Re2L, TrEn, Re1En, Emn1, Re2En, Emn2, two literal zeros, manufacturer,
						' StModif and t, all separated by tabs.
						PrintLine(NumFic_util, Trim(TabVerre_FicUtil(1, m)) & vbTab & Trim(TabVerre_FicUtil(2, m)) & vbTab & Trim(TabVerre_FicUtil(3, m)) & vbTab & Trim(TabVerre_FicUtil(4, m)) & vbTab & Trim(TabVerre_FicUtil(5, m)) & vbTab & Trim(TabVerre_FicUtil(6, m)) & vbTab & Trim(TabVerre_FicUtil(7, m)) & vbTab & Trim(TabVerre_FicUtil(8, m)) & vbTab & Trim(TabVerre_FicUtil(9, m)) & vbTab & Trim(TabVerre_FicUtil(10, m)) & vbTab & Trim(TabVerre_FicUtil(11, m)) & vbTab & Trim(TabVerre_FicUtil(12, m)) & vbTab & Trim(TabVerre_FicUtil(13, m)) & vbTab & Trim(TabVerre_FicUtil(14, m)) & vbTab & Trim(TabVerre_FicUtil(15, m)) & vbTab & Trim(TabVerre_FicUtil(16, m)) & vbTab & "0" & vbTab & "0" & vbTab & Trim(TabVerre_FicUtil(19, m)) & vbTab & CStr(StModif) & vbTab & t)
						FileClose(NumFic_util)
					Else
						' A missing file is created by StreamWriter in append mode with the system
						' default encoding and receives the same line.
						Dim writer As StreamWriter = New StreamWriter(Fichier_Saisie, True, System.Text.Encoding.Default)
						Using writer
							writer.WriteLine(Trim(TabVerre_FicUtil(1, m)) & vbTab & Trim(TabVerre_FicUtil(2, m)) & vbTab & Trim(TabVerre_FicUtil(3, m)) & vbTab & Trim(TabVerre_FicUtil(4, m)) & vbTab & Trim(TabVerre_FicUtil(5, m)) & vbTab & Trim(TabVerre_FicUtil(6, m)) & vbTab & Trim(TabVerre_FicUtil(7, m)) & vbTab & Trim(TabVerre_FicUtil(8, m)) & vbTab & Trim(TabVerre_FicUtil(9, m)) & vbTab & Trim(TabVerre_FicUtil(10, m)) & vbTab & Trim(TabVerre_FicUtil(11, m)) & vbTab & Trim(TabVerre_FicUtil(12, m)) & vbTab & Trim(TabVerre_FicUtil(13, m)) & vbTab & Trim(TabVerre_FicUtil(14, m)) & vbTab & Trim(TabVerre_FicUtil(15, m)) & vbTab & Trim(TabVerre_FicUtil(16, m)) & vbTab & "0" & vbTab & "0" & vbTab & Trim(TabVerre_FicUtil(19, m)) & vbTab & CStr(StModif) & vbTab & t)
							writer.Close()
						End Using
					End If
					' TradText154 appears only after one of the two writes has run.
					MsgBox(TradText154, MsgBoxStyle.OkOnly, textVersion)
				Else
					' When Check_Glass_Exist reports the glass as already present, Yes moves focus
					' to cmdSaisieDuVitrage06 and runs its click handler with the same arguments;
					' No does nothing further.
					Select Case (MessageBox.Show(TradText462, textVersion, System.Windows.Forms.MessageBoxButtons.YesNo))
						Case MsgBoxResult.Yes
							cmdSaisieDuVitrage06.Focus()
							cmdSaisieDuVitrage06_Click(eventSender, eventArgs)
					End Select
				End If
			Else
				' Shown when the manufacturer, the Gamme or any of txtSaisie_Vitrage00 to 10 is
				' empty; the column inserted above stays in the table.
				MsgBox(TradText428, MsgBoxStyle.OkOnly, textVersion)
			End If
		Catch ex As Exception
			' Conversion, file and CByte overflow errors all end here, possibly after the new
			' column has already been inserted into the table.
			MsgBox(ex.Message, MsgBoxStyle.OkOnly, textVersion)
		End Try
		'-
	End Sub
End Class
