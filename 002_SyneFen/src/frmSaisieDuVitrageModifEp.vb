' Provides a Windows form for entering one glazing record: a designation, a thickness picked or
' typed in a combo box, and energy and light percentages in text boxes. On Load it fills the
' thickness list, counts the lines of a user glazing file to size TabVerre_FicUtil, and calls
' LoadTanslation for the known languages. While the user types, KeyUp handlers pass each entry
' through getNum and warn on non-numeric text, and Leave handlers fill the complementary box with
' 100 minus the other two values of an equation. The OK button checks the inputs, then uses
' Declarations.Atelier_Vitrage and the target form's IndexFabVerre_Filme to pick which grid row on
' another form receives the values, and closes this form.
Option Strict Off
Option Explicit On
Friend Class frmSaisieDuVitrageModifEp
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Record layout with name fields and numeric fields. The Byte fields hold only whole numbers
	''' from 0 to 255, so a fractional percentage could not be kept in them without rounding.
	''' </summary>
	Private Structure Vitrages
		Dim Fabricant As String
		Dim Designation As String
		Dim Epaisseur As Byte
		Dim TrEn As Byte
		Dim Re1En As Byte
		Dim Ab1En As Byte
		Dim Emn1 As Byte
		Dim Re2En As Byte
		Dim Ab2En As Byte
		Dim Emn2 As Byte
		Dim TrL As Byte
		Dim Re1L As Byte
		Dim Ab1L As Byte
		Dim Re2L As Byte
		Dim Ab2L As Byte
		Dim NbVerre As Short
	End Structure
	
	''' <summary>
	''' Starts each OK click as FrmPrincipale.IndexFabricant, then each Atelier_Vitrage branch
	''' replaces it with the target form's IndexFabVerre_Filme, and that value picks which grid
	''' receives the values.
	''' </summary>
	Dim IndexFabriquant As Byte
	Dim Index As Short
	''' <summary>
	''' Two-dimensional table sized in Load to 20 by (line count + 1), with the first bound fixed at
	''' 19 so that ReDim Preserve stays legal.
	''' </summary>
	Dim TabVerre_FicUtil(,) As Object
	''' <summary>
	''' l holds the number of lines read from the user file in Load and sets the second bound of
	''' TabVerre_FicUtil.
	''' </summary>
	Dim l, m As Short
	''' <summary>
	''' File number taken from FreeFile in Load and shared by FileOpen, LineInput, EOF and both
	''' FileClose calls.
	''' </summary>
	Dim NumFic_util As Short
	Dim Enr As Vitrages
	
	''' <summary>
	''' Index 0 is the TradText251 entry that Load adds first, -1 means no list item is selected,
	''' and every other index is a numeric thickness.
	''' </summary>
	Private Sub cboEpaisseur_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEpaisseur.SelectedIndexChanged
		Select Case cboEpaisseur.SelectedIndex
            ' With a default form instance, Close disposes it, and the next reference creates a
            ' new one. The Tag is therefore set again after Close, so the fresh instance that is
            ' shown carries frmSaisieDuVitrage's Tag.
            Case 0 : frmDefinitionFeuillete.Tag = frmSaisieDuVitrage.Tag : frmDefinitionFeuillete.Show()
                frmDefinitionFeuillete.Close()
                frmDefinitionFeuillete.Tag = frmSaisieDuVitrage.Tag : frmDefinitionFeuillete.Show()
				
			' With no item selected, the combo text is taken from the total-thickness box of
			' frmDefinitionFeuillete, so the value typed there shows up here.
			Case -1 : cboEpaisseur.Text = frmDefinitionFeuillete.txt_EPTotale_Verre.Text
				
			' Picking any listed numeric thickness writes TradText250 into the composition box.
			Case Else : txtComposition.Text = TradText250
				
		End Select
	End Sub
	
	
	''' <summary>
	''' Has no Handles clause, so it runs only when something calls it directly. It shows
	''' Fenetre_Ver_Film in a message box.
	''' </summary>
	Private Sub Command1_Click()
		MsgBox(Fenetre_Ver_Film)
	End Sub
	
	''' <summary>
	''' Runs in a fixed order: fill the combo, count the file's lines, size the table, then load
	''' translations. Each stage has its own error label.
	''' </summary>
	Private Sub frmSaisieDuVitrageModifEp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim NomFichier As String
		Dim ligne As String
        ' Index 0 must stay this text entry, because cboEpaisseur_SelectedIndexChanged opens the
        ' laminated-glass definition form for index 0.
        cboEpaisseur.Items.Add(" " & TradText251)
        ' Each thickness carries a leading space. Val and Trim ignore it, so " 3" is read as 3,
        ' but the text with the space is what gets copied into the target grids.
        cboEpaisseur.Items.Add(" 3")
        cboEpaisseur.Items.Add(" 4")
        cboEpaisseur.Items.Add(" 5")
        cboEpaisseur.Items.Add(" 6")
        cboEpaisseur.Items.Add(" 8")
        cboEpaisseur.Items.Add(" 10")
        cboEpaisseur.Items.Add(" 12")
        cboEpaisseur.Items.Add(" 15")
        cboEpaisseur.Items.Add(" 19")
		
		' FreeFile must be called before FileOpen so that the number is not already used by
		' another open file.
		NumFic_util = FreeFile
		NomFichier = PATHTEMP & "\Base Utilisateur\Vitrages\" & "Base util2" & ".vdd"
		' Reset here so that the count only reflects the file read during this load.
		l = 0
		Dim h As Short
		h = 1
		' A missing or unreadable file goes to ErreurFichier, which closes the handle and
		' continues with the lines counted so far.
		On Error GoTo ErreurFichier
		FileOpen(NumFic_util, NomFichier, OpenMode.Input)
		
		' Lines are read only to count them, and each one is discarded into ligne. A file of three
		' lines leaves l = 3, and an empty file leaves l = 0.
		Do Until EOF(NumFic_util)
			
			'lecture d'une ligne dans le fichier sequentiel
			
			ligne = LineInput(NumFic_util)
			l = l + 1
			
		Loop 
		FileClose(NumFic_util)
' Reached after a normal read and also through Resume from ErreurFichier, so the table is always
' sized whether or not the file could be read.
SuiteLecture:
		
		' ReDim Preserve can only change the last bound of a two-dimensional array, so 19 stays
		' fixed. With l = 3 the table becomes 20 by 4, and with l = 0 it becomes 20 by 2 rather
		' than having a zero-width second dimension.
		If l > 0 Then
			ReDim Preserve TabVerre_FicUtil(19, l)
		Else
			ReDim Preserve TabVerre_FicUtil(19, 1)
		End If
		
        ' From here on, errors are routed to ErrorHandler, so a translation failure is reported to
        ' the user instead of being taken for a file error and resumed at SuiteLecture.
        On Error GoTo ErrorHandler

        ' All four recognised Langage values make the same LoadTanslation call with culture. Any
        ' other value goes to the Dir check, whose branch is empty, so no translation is loaded.
        If Langage = "Français" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        ElseIf Dir(My.Application.Info.DirectoryPath & "\DefaultTranslation.def") <> "" Then
        End If

        ' Keeps the normal path from falling into the two handler labels below.
        Exit Sub

ErreurFichier:
        FileClose(NumFic_util)
        ' Resume ends the error-handling state before jumping, so the On Error GoTo ErrorHandler
        ' that follows takes effect normally.
        Resume SuiteLecture

ErrorHandler:
        ' Shows the error number and description with textVersion as the title, then leaves Load.
        ' The combo items and the table sized earlier remain in place.
        MsgBox(CStr(Err.Number) & " - " & Err.Description, , textVersion)
        Exit Sub
	End Sub
	
	''' <summary>
	''' Closes the form without writing any value to another form.
	''' </summary>
	Private Sub cmdSaisieDuVitrage03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuVitrage03.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' The checks run in order: designation, then thickness text, then non-zero thickness, then the
	''' required boxes. The first failure shows its message and stops before any other form is
	''' changed.
	''' </summary>
	Private Sub cmdSaisieDuVitrage04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuVitrage04.Click
		If Trim(txtDesignation.Text) = "" Then
			MsgBox(TradText082)
			Exit Sub
		End If
		
		If Trim(cboEpaisseur.Text) = "" Then
			MsgBox(TradText083)
			Exit Sub
		End If
		
		' The thickness is read as a number, so "0", " 0" and "0.0" are all rejected.
		If Val(getNum(Trim(cboEpaisseur.Text))) = 0 Then
			MsgBox(TradText454)
			Exit Sub
		End If
		
		' Box 03 is not in this list, so it may be left empty. The other eleven boxes from 00 to
		' 11 must each have text.
		If txtSaisie_Vitrage00.Text = "" Or txtSaisie_Vitrage01.Text = "" Or txtSaisie_Vitrage02.Text = "" Or txtSaisie_Vitrage04.Text = "" Or txtSaisie_Vitrage05.Text = "" Or txtSaisie_Vitrage06.Text = "" Or txtSaisie_Vitrage07.Text = "" Or txtSaisie_Vitrage08.Text = "" Or txtSaisie_Vitrage09.Text = "" Or txtSaisie_Vitrage10.Text = "" Or txtSaisie_Vitrage11.Text = "" Then
			MsgBox(TradText428)
			Exit Sub
		End If
		
		' This value only stands when Atelier_Vitrage matches none of the branches below, because
		' each branch reads its own index from the target form.
		IndexFabriquant = FrmPrincipale.IndexFabricant
		'l'index fabriquant et le dixieme d'épaisseur
		
		If Declarations.Atelier_Vitrage = 1 Then
			IndexFabriquant = frmModifEpaisseurVerre.IndexFabVerre_Filme
			
			Select Case IndexFabriquant
				
				Case 0
					' Layout shared by every branch below: in energy-grid row 0, column 0 gets the
					' designation, column 1 gets the thickness text as shown (for example " 6"),
					' and columns 2 to 8 get boxes 00 to 06. In light-grid row 0, columns 0 to 4
					' get boxes 07 to 11.
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value = txtDesignation.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					
					frmModifEpaisseurVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmModifEpaisseurVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmModifEpaisseurVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmModifEpaisseurVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmModifEpaisseurVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
				Case 1 '2 pour le double
					IndexFabriquant = frmModifEpaisseurVerre.IndexFabVerre_Filme
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value = txtDesignation.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmModifEpaisseurVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					
					frmModifEpaisseurVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmModifEpaisseurVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmModifEpaisseurVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmModifEpaisseurVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmModifEpaisseurVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
			End Select
		End If
		
		' Atelier_Vitrage 2 and 3 share frmModifEpaisseurVerreFeuil. Here index 0 maps to the 02
		' grids and index 1 to the 03 grids, the reverse of the Atelier 1 mapping. Index 2 writes
		' nothing, and this branch also continues to the redraw.
		If Declarations.Atelier_Vitrage = 2 Or Declarations.Atelier_Vitrage = 3 Then
			IndexFabriquant = frmModifEpaisseurVerreFeuil.IndexFabVerre_Filme
			Select Case IndexFabriquant
				
				Case 0 '1 pour le feuilleté
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value = txtDesignation.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages02.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					
					frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
					
				Case 1
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value = txtDesignation.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmModifEpaisseurVerreFeuil.T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					
					frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmModifEpaisseurVerreFeuil.T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
				Case 2 '3 pour le semicoated
					
			End Select
		End If
		
		
		' Atelier_Vitrage 100 writes to frmCoupleVerreFilmColle. Indexes 0, 1, 2 and 3 map to
		' grids 03, 02, 01 and 00. The branch closes and exits, so the main form's redraw at the
		' end is skipped.
		If Declarations.Atelier_Vitrage = 100 Then
			IndexFabriquant = frmCoupleVerreFilmColle.IndexFabVerre_Filme
			
			' Stored before the Select, so the thickness text lands in arrModule3_Epsilon for any
			' index value, even one that has no Case below.
			arrModule3_Epsilon(IndexFabriquant) = cboEpaisseur.Text
			Select Case IndexFabriquant
				
				Case 0 '1 pour le cavité triple
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value = txtDesignation.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
				Case 1 '2 pour le double
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value = txtDesignation.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages02.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
				Case 2 '3 pour le semicoated
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(0).Value = txtDesignation.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages01.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages01.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages01.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages01.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages01.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages01.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
				Case 3 '4 pour la plaque
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value = txtDesignation.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmCoupleVerreFilmColle.T_grdCarEne_Vitrages00.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages00.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages00.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages00.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages00.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmCoupleVerreFilmColle.T_grdCarLum_Vitrages00.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
			End Select
			
			Me.Close()
			Exit Sub
			
		End If
		
		' Atelier_Vitrage 200 writes to frmCoupleVerreFilmCoucheConnue. Indexes 0, 1 and 2 map to
		' grids 03, 02 and 01. There is no case for 3, so index 3 only updates arrModule4_Epsilon.
		' The branch closes and exits without the redraw.
		If Declarations.Atelier_Vitrage = 200 Then
			IndexFabriquant = frmCoupleVerreFilmCoucheConnue.IndexFabVerre_Filme
			
			' Set ahead of the Select for the same reason as the Atelier 100 branch: the array
			' entry is written whether or not a grid case matches.
			arrModule4_Epsilon(IndexFabriquant) = cboEpaisseur.Text
			Select Case IndexFabriquant
				
				Case 0 '1 pour le cavité triple
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value = txtDesignation.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
				Case 1 '2 pour le double
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value = txtDesignation.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages02.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
				Case 2 '3 pour le semicoated
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(0).Value = txtDesignation.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarEne_Vitrages01.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages01.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages01.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages01.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages01.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmCoupleVerreFilmCoucheConnue.T_grdCarLum_Vitrages01.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
			End Select
			
			Me.Close()
			Exit Sub
			
		End If
		
		
		
		' Atelier_Vitrage 300 writes to frmCoupleVerreFilmRemplacerVerre. It uses the same
		' four-way mapping as Atelier 100 (0, 1, 2, 3 map to grids 03, 02, 01, 00), records the
		' thickness in arrModule5_Epsilon, and closes without the redraw.
		If Declarations.Atelier_Vitrage = 300 Then
			IndexFabriquant = frmCoupleVerreFilmRemplacerVerre.IndexFabVerre_Filme
			
			arrModule5_Epsilon(IndexFabriquant) = cboEpaisseur.Text
			Select Case IndexFabriquant
				
				Case 0 '1 pour le cavité triple
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(0).Value = txtDesignation.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
				Case 1 '2 pour le double
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(0).Value = txtDesignation.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages02.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages02.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
				Case 2 '3 pour le semicoated
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(0).Value = txtDesignation.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages01.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages01.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages01.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages01.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages01.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages01.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
					
				Case 3 '4 pour la plaque
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(0).Value = txtDesignation.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(1).Value = cboEpaisseur.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(2).Value = txtSaisie_Vitrage00.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(3).Value = txtSaisie_Vitrage01.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(4).Value = txtSaisie_Vitrage02.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(5).Value = txtSaisie_Vitrage03.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(6).Value = txtSaisie_Vitrage04.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(7).Value = txtSaisie_Vitrage05.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarEne_Vitrages00.Rows(0).Cells(8).Value = txtSaisie_Vitrage06.Text
					
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages00.Rows(0).Cells(0).Value = txtSaisie_Vitrage07.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages00.Rows(0).Cells(1).Value = txtSaisie_Vitrage08.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages00.Rows(0).Cells(2).Value = txtSaisie_Vitrage09.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages00.Rows(0).Cells(3).Value = txtSaisie_Vitrage10.Text
					frmCoupleVerreFilmRemplacerVerre.T_grdCarLum_Vitrages00.Rows(0).Cells(4).Value = txtSaisie_Vitrage11.Text
			End Select
			
			Me.Close()
			Exit Sub
			
		End If
		
		
		' Reached for Atelier_Vitrage 1, 2, 3 or any value not handled above. The main form
		' redraws its composition before this form closes.
		FrmPrincipale.Draw_frmCompositionVitrage_Virtage()
		Me.Close()
	End Sub
	
	''' <summary>
	''' Has no Handles clause. When called, it runs the OK handler with the same validation and
	''' routing.
	''' </summary>
	Private Sub PctOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		cmdSaisieDuVitrage04_Click(cmdSaisieDuVitrage04, New System.EventArgs())
	End Sub
	
	
	''' <summary>
	''' Recomputes both absorbed values that depend on box 00. For example, with 00 = 60, 01 = 25
	''' and 04 = 50, box 02 becomes 15 and box 05 becomes -10. The results are written before they
	''' are checked, so a negative value stays visible. If 02 is negative, the check on 05 is
	''' skipped.
	''' </summary>
	Private Sub txtSaisie_Vitrage00_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage00.Leave
		txtSaisie_Vitrage02.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage01.Text)))
		txtSaisie_Vitrage05.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage04.Text)))
		
		If Val(getNum(txtSaisie_Vitrage02.Text)) < 0 Then
			' The message joins TradText276, getCommon and the equation literal, and the focus is
			' sent back to the box whose Leave event triggered the check.
			MsgBox(TradText276 & getCommon & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage00.Focus()
			Exit Sub
		End If
		
		If Val(getNum(txtSaisie_Vitrage05.Text)) < 0 Then
			MsgBox(TradText276 & getCommon & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage00.Focus()
			Exit Sub
		End If
	End Sub
	
	''' <summary>
	''' Only equation 1 uses box 01, so only box 02 is recomputed. For example, 00 = 70 and 01 = 40
	''' gives 02 = -10 and shows the message.
	''' </summary>
	Private Sub txtSaisie_Vitrage01_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage01.Leave
		txtSaisie_Vitrage02.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage01.Text)))
		If Val(getNum(txtSaisie_Vitrage02.Text)) < 0 Then
			MsgBox(TradText276 & getCommon & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage01.Focus()
			Exit Sub
		End If
	End Sub
	
	''' <summary>
	''' Only equation 2 uses box 04, so only box 05 is recomputed from 00 and 04.
	''' </summary>
	Private Sub txtSaisie_Vitrage04_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage04.Leave
		txtSaisie_Vitrage05.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage04.Text)))
		
		If Val(getNum(txtSaisie_Vitrage05.Text)) < 0 Then
			MsgBox(TradText276 & getCommon & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage04.Focus()
			Exit Sub
		End If
	End Sub
	
	''' <summary>
	''' Light equivalent of box 00's handler: box 07 feeds both equations, so box 09 = 100 - 07 - 08
	''' and box 11 = 100 - 07 - 10. For example, 07 = 80, 08 = 10 and 10 = 30 give 09 = 10 and 11 =
	''' -10.
	''' </summary>
	Private Sub txtSaisie_Vitrage07_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage07.Leave
		txtSaisie_Vitrage09.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage08.Text)))
		txtSaisie_Vitrage11.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage10.Text)))
		
		If Val(getNum(txtSaisie_Vitrage09.Text)) < 0 Then
			MsgBox(TradText276 & getCommon & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage07.Focus()
			Exit Sub
		End If
		
		If Val(getNum(txtSaisie_Vitrage11.Text)) < 0 Then
			MsgBox(TradText276 & getCommon & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage07.Focus()
			Exit Sub
		End If
	End Sub
	
	''' <summary>
	''' Recomputes only box 09, because box 08 belongs only to the first light equation.
	''' </summary>
	Private Sub txtSaisie_Vitrage08_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage08.Leave
		txtSaisie_Vitrage09.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage08.Text)))
		If Val(getNum(txtSaisie_Vitrage09.Text)) < 0 Then
			MsgBox(TradText276 & getCommon & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage08.Focus()
			Exit Sub
		End If
	End Sub
	
	''' <summary>
	''' Recomputes only box 11, because box 10 belongs only to the second light equation.
	''' </summary>
	Private Sub txtSaisie_Vitrage10_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage10.Leave
		txtSaisie_Vitrage11.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage10.Text)))
		If Val(getNum(txtSaisie_Vitrage11.Text)) < 0 Then
			MsgBox(TradText276 & getCommon & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage10.Focus()
			Exit Sub
		End If
	End Sub
	
	''' <summary>
	''' KeyUp handlers exist for the boxes typed by the user (00, 01, 03, 04, 06, 07, 08, 10). The
	''' computed boxes 02, 05, 09 and 11 have none here.
	''' </summary>
	Private Sub txtSaisie_Vitrage00_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage00.KeyUp
		' Setting Text on a TextBox resets the caret to the start. The next line moves it to the
		' end so that typing continues after the filtered text.
		txtSaisie_Vitrage00.Text = getNum(txtSaisie_Vitrage00.Text)
		
		txtSaisie_Vitrage00.SelectionStart = Len(txtSaisie_Vitrage00.Text)
		' The dot is swapped for a comma before IsNumeric, so an entry written with a dot also
		' passes when the current number format uses a comma. An empty box raises no warning.
		If Not IsNumeric(Replace(txtSaisie_Vitrage00.Text, ".", ",")) Then
			If txtSaisie_Vitrage00.Text <> "" Then
				MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			End If
		End If
		
	End Sub
	
	Private Sub txtSaisie_Vitrage01_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage01.KeyUp
		txtSaisie_Vitrage01.Text = getNum(txtSaisie_Vitrage01.Text)
		
		txtSaisie_Vitrage01.SelectionStart = Len(txtSaisie_Vitrage01.Text)
		If Not IsNumeric(Replace(txtSaisie_Vitrage01.Text, ".", ",")) Then
			If txtSaisie_Vitrage01.Text <> "" Then
				MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			End If
		End If
		
	End Sub
	
	Private Sub txtSaisie_Vitrage03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage03.KeyUp
		txtSaisie_Vitrage03.Text = getNum(txtSaisie_Vitrage03.Text)
		
		txtSaisie_Vitrage03.SelectionStart = Len(txtSaisie_Vitrage03.Text)
		If Not IsNumeric(Replace(txtSaisie_Vitrage03.Text, ".", ",")) Then
			If txtSaisie_Vitrage03.Text <> "" Then
				MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			End If
		End If
		
	End Sub
	
	Private Sub txtSaisie_Vitrage04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage04.KeyUp
		txtSaisie_Vitrage04.Text = getNum(txtSaisie_Vitrage04.Text)
		
		txtSaisie_Vitrage04.SelectionStart = Len(txtSaisie_Vitrage04.Text)
		If Not IsNumeric(Replace(txtSaisie_Vitrage04.Text, ".", ",")) Then
			If txtSaisie_Vitrage04.Text <> "" Then
				MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			End If
		End If
		
	End Sub
	
	Private Sub txtSaisie_Vitrage06_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage06.KeyUp
		txtSaisie_Vitrage06.Text = getNum(txtSaisie_Vitrage06.Text)
		
		txtSaisie_Vitrage06.SelectionStart = Len(txtSaisie_Vitrage06.Text)
		If Not IsNumeric(Replace(txtSaisie_Vitrage06.Text, ".", ",")) Then
			If txtSaisie_Vitrage06.Text <> "" Then
				MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			End If
		End If
		
	End Sub
	
	Private Sub txtSaisie_Vitrage07_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage07.KeyUp
		txtSaisie_Vitrage07.Text = getNum(txtSaisie_Vitrage07.Text)
		
		txtSaisie_Vitrage07.SelectionStart = Len(txtSaisie_Vitrage07.Text)
		If Not IsNumeric(Replace(txtSaisie_Vitrage07.Text, ".", ",")) Then
			If txtSaisie_Vitrage07.Text <> "" Then
				MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			End If
		End If
		
	End Sub
	
	Private Sub txtSaisie_Vitrage08_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage08.KeyUp
		txtSaisie_Vitrage08.Text = getNum(txtSaisie_Vitrage08.Text)
		
		txtSaisie_Vitrage08.SelectionStart = Len(txtSaisie_Vitrage08.Text)
		If Not IsNumeric(Replace(txtSaisie_Vitrage08.Text, ".", ",")) Then
			If txtSaisie_Vitrage08.Text <> "" Then
				MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			End If
		End If
		
	End Sub
	
	Private Sub txtSaisie_Vitrage10_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSaisie_Vitrage10.KeyUp
		txtSaisie_Vitrage10.Text = getNum(txtSaisie_Vitrage10.Text)
		
		txtSaisie_Vitrage10.SelectionStart = Len(txtSaisie_Vitrage10.Text)
		If Not IsNumeric(Replace(txtSaisie_Vitrage10.Text, ".", ",")) Then
			If txtSaisie_Vitrage10.Text <> "" Then
				MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' Unlike the text boxes, the thickness is tested without swapping the dot for a comma and is
	''' not passed through getNum. A non-numeric entry is wiped, not kept. List items such as " 8"
	''' pass, because IsNumeric accepts leading blanks.
	''' </summary>
	Private Sub cboEpaisseur_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEpaisseur.KeyUp
		If Not IsNumeric(cboEpaisseur.Text) Then
			If cboEpaisseur.Text <> "" Then
				MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
				cboEpaisseur.Text = ""
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' Accepts values from 0 to 100 inclusive. For example, 120 or -5 shows TradText489 and sends
	''' the focus back to the box, while 100 is accepted.
	''' </summary>
	Private Sub txtSaisie_Vitrage03_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSaisie_Vitrage03.Leave
		Dim valinf As Double
		valinf = Val(getNum(txtSaisie_Vitrage03.Text))
		If valinf < 0 Or valinf > 100 Then
			MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage03.Focus()
		End If
	End Sub
	
	''' <summary>
	''' Applies the same 0 to 100 inclusive range check to box 06, which is not tied to any equation
	''' and is only checked here.
	''' </summary>
	Private Sub txtSaisie_Vitrage06_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSaisie_Vitrage06.Leave
		Dim valinf As Double
		valinf = Val(getNum(txtSaisie_Vitrage06.Text))
		If valinf < 0 Or valinf > 100 Then
			MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage06.Focus()
		End If
	End Sub
End Class
