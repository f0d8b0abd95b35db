' Reads a saved project file line by line into the text boxes, check boxes, combo boxes and grids
' of FrmPrincipale, and hands the current date, time and language to
' Récup_Enregistrement_Params.Init when saving under a name. Ouvrir_Fichier depends entirely on
' line order: each LineInput consumes the next line. How many lines a block holds depends on the
' pane count, the area count and the TRUE flags read earlier, so one missing or extra line shifts
' every later field onto the wrong control. Most lines are a quoted label followed by
' comma-separated values, and each value is located by counting double quotes and commas with
' InStr. Both routines also use globals defined elsewhere, such as culture, Langage, TradText250
' and the S_ variables; the module keeps no state of its own between calls.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' Option Strict Off above lets the code below compare InStr results with False, assign Val results
''' to Short and Byte variables, and move Object values into String variables, each through implicit
''' conversion.
''' </summary>
Module LectureEcriture
	
	''' <summary>
	''' Builds the date text, the time and the language, then passes them with NomFic to
	''' Récup_Enregistrement_Params.Init; nothing is written to disk in this routine itself.
	''' </summary>
	Sub SaveAs(ByRef NomFic As String)
		Dim DateEn_cours As String
		Dim HeureActuelle As Date
		Dim LangageActuel As String
		' The date text uses the short date pattern of the culture object and is formatted with
		' that same culture, so its layout follows whatever culture is current.
		DateEn_cours = Today.ToString(culture.DateTimeFormat.ShortDatePattern, culture)
		' Formatting with "h:m:s" and parsing back through CDate keeps only hours, minutes and
		' seconds and drops fractions of a second; for example 9:05:03.750 becomes the text 9:5:3
		' and then a Date holding 9:05:03.
		HeureActuelle = CDate(Format(TimeOfDay, "h:m:s"))
		LangageActuel = Langage
		Récup_Enregistrement_Params.Init(NomFic, DateEn_cours, HeureActuelle, LangageActuel)
	End Sub
	
	
	''' <summary>
	''' Fills FrmPrincipale from the file NomFic in a single forward pass, with one LineInput per
	''' expected line. There is no error handler: reading past the end of the file, CInt on text
	''' that is not a number, or a SelectedIndex outside a combo's items raises an exception that
	''' leaves this routine before FileClose is reached.
	''' </summary>
	Sub Ouvrir_Fichier(ByRef NomFic As String)
		
		' JunkString holds the line just read. JunkInt serves both as a loop counter and as the
		' pane, flag or obstacle index that decides which control receives a value.
		Dim JunkString As String
		Dim JunkInt As Short
		' Object used to pass a value to getNum; after the call its content is read back into
		' StrTmp.
		Dim Junkvariant As Object
		
		' Position and PositionPrec are 1-based character positions returned by InStr. After each
		' search, PositionPrec holds the previous delimiter and Position the one just found, so
		' the text between them is one field.
		Dim Position As Short
		Dim PositionPrec As Short
		' cpt counts how many quotes or commas a search loop steps over before the field it wants.
		Dim cpt As Short
		
		' StrTmp receives each extracted value before it goes to a control.
		Dim StrTmp As String
		' NumeLigne is the pane count. It sets how many lines each per-pane block below holds, and
		' Val's Double result must fit a Short when it is assigned here.
		Dim NumeLigne As Short
		' Byte, so the area count read from the file must lie between 0 and 255 after Val, or the
		' assignment raises an overflow.
		Dim NumeLigneAire As Byte
		
		' These hold each grid value only between parsing and display. Because they are text,
		' every energy and light value goes to the grid as written, decimals included.
		Dim EneCol1 As String
		Dim EneCol2 As String
		Dim EneCol3 As String
		Dim EneCol4 As String
		Dim EneCol5 As String
		Dim EneCol6 As String
		Dim EneCol7 As String
		Dim LumCol0 As String
		Dim LumCol1 As String
		Dim LumCol2 As String
		Dim LumCol3 As String
		Dim LumCol4 As String
		
        Dim NumeFich As Short 'OUVERTURE DU FICHIER
        ' FreeFile returns a file number not in use, and every LineInput below plus the final
        ' FileClose share it.
        NumeFich = FreeFile()
        ' Input mode requires the file to exist; lines are then read strictly in sequence and
        ' never revisited.
        FileOpen(NumeFich, NomFic, OpenMode.Input)
		
		'Lecture de l'entête
		JunkString = LineInput((NumeFich))
		
		JunkString = LineInput((NumeFich))
		' Removes the quoted label and the quote that opens the value, then every remaining quote.
		' For example "Projet/RéférenceN","ABC-12" becomes ABC-12. If the label does not match
		' exactly, the whole line minus its quotes is shown.
		StrTmp = Replace(JunkString, Chr(34) & "Projet/RéférenceN" & Chr(34) & "," & Chr(34) & "", "")
		StrTmp = Replace(StrTmp, Chr(34), "")
		FrmPrincipale.txtInformations00.Text = StrTmp
		
		JunkString = LineInput((NumeFich))
		' Same prefix stripping as above. A value that itself contains a double quote loses it,
		' because every quote in the line is removed.
		StrTmp = Replace(JunkString, Chr(34) & "Vitrage" & Chr(34) & "," & Chr(34) & "", "")
		StrTmp = Replace(StrTmp, Chr(34), "")
		FrmPrincipale.txtInformations01.Text = StrTmp
		
		JunkString = LineInput((NumeFich))
		StrTmp = Replace(JunkString, Chr(34) & "Description" & Chr(34) & "," & Chr(34) & "", "")
		StrTmp = Replace(StrTmp, Chr(34), "")
		FrmPrincipale.txtInformations02.Text = StrTmp
		
		' The line between the header and the flag lines is skipped unread.
		JunkString = LineInput((NumeFich))
		
		'les variables
		For JunkInt = 0 To 11 Step 1
			
			' Twelve flag lines come in fixed order, flag 0 first. Each line is tested only for
			' the text TRUE, wherever it occurs in the line.
			JunkString = LineInput((NumeFich))
			
			Select Case JunkInt
				Case 0
					' InStr returns 0 when TRUE is absent, and under Option Strict Off False
					' converts to 0, so this tests "not found".
					If InStr(JunkString, "TRUE") = False Then
						FrmPrincipale.chkTypesDeCalculs00.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						FrmPrincipale.chkTypesDeCalculs00.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
				Case 1
					If InStr(JunkString, "TRUE") = False Then
						FrmPrincipale.chkTypesDeCalculs01.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						FrmPrincipale.chkTypesDeCalculs01.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
				Case 2
					If InStr(JunkString, "TRUE") = False Then
						FrmPrincipale.chkTypesDeCalculs02.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						FrmPrincipale.chkTypesDeCalculs02.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
				Case 3
					If InStr(JunkString, "TRUE") = False Then
						FrmPrincipale.chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						FrmPrincipale.chkTypesDeCalculs03.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
				Case 4
					If InStr(JunkString, "TRUE") = False Then
						FrmPrincipale.chkTypesDeCalculs04.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						FrmPrincipale.chkTypesDeCalculs04.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
				Case 5
					If InStr(JunkString, "TRUE") = False Then
						FrmPrincipale.chkTypesDeCalculs05.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						FrmPrincipale.chkTypesDeCalculs05.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
				' The seventh flag line is read and tested but sets no control. Reading it still
				' keeps the next flags aligned with their lines.
				Case 6
					If InStr(JunkString, "TRUE") Then
					End If
					
				Case 7
					If InStr(JunkString, "TRUE") = False Then
						FrmPrincipale.chkTypesDeCalculs07.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						FrmPrincipale.chkTypesDeCalculs07.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
				Case 8
					If InStr(JunkString, "TRUE") = False Then
						FrmPrincipale.chkTypesDeCalculs08.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						FrmPrincipale.chkTypesDeCalculs08.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
				Case 9
					If InStr(JunkString, "TRUE") = False Then
						FrmPrincipale.chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						FrmPrincipale.chkTypesDeCalculs09.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
				Case 10
					If InStr(JunkString, "TRUE") = False Then
						FrmPrincipale.chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						FrmPrincipale.chkTypesDeCalculs10.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
				Case 11
					If InStr(JunkString, "TRUE") = False Then
						FrmPrincipale.chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						FrmPrincipale.chkTypesDeCalculs11.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
			End Select
			
		Next JunkInt
		
		'Type de calculs
		JunkString = LineInput((NumeFich))
		' The line before this one is skipped; this one holds the pane count after its label.
		JunkString = LineInput((NumeFich))
		
		' Removing the quoted label with its comma, then every space, leaves the number. For
		' example "Nombre de vitrages", 3 gives 3, which is also shown as the combo's text.
		StrTmp = Replace(JunkString, Chr(34) & "Nombre de vitrages" & Chr(34) & ",", "")
		StrTmp = Replace(StrTmp, " ", "")
		FrmPrincipale.cboNbVerre.Text = StrTmp
		
		Junkvariant = StrTmp
		' Val turns getNum's result into a number, giving 0 when that result does not start with
		' digits. With NumeLigne at 0, every pane block below reads no line.
		NumeLigne = Val(getNum(Junkvariant))
		StrTmp = Junkvariant
		
		'nombre de vitrage
		For JunkInt = 1 To NumeLigne
			
			' First pane block: one line per pane, holding a label, a maker and a designation,
			' each quoted.
			JunkString = LineInput((NumeFich))
			
			Position = 0
			' Stepping over four quotes leaves PositionPrec on the third quote and Position on the
			' fourth. For "V1","SGG","Planilux" the quotes sit at 1, 4, 6 and 10, so Mid(line, 6,
			' 4) is "SGG and dropping the quote gives SGG.
			For cpt = 1 To 4
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), Chr(34), "")
			' Panes map to the controls in reverse: pane 1 goes to the 03 controls and pane 4 to
			' the 00 controls. A fifth or later pane line is read but shown nowhere.
			If JunkInt = 1 Then
				FrmPrincipale.cboFabricant03.Text = StrTmp
			ElseIf JunkInt = 2 Then 
				FrmPrincipale.cboFabricant02.Text = StrTmp
			ElseIf JunkInt = 3 Then 
				FrmPrincipale.cboFabricant01.Text = StrTmp
			ElseIf JunkInt = 4 Then 
				FrmPrincipale.cboFabricant00.Text = StrTmp
			End If
			
			
			' The fifth quote opens the designation, and the rest of the line after it, minus
			' quotes, is used. In the example above the quote is at 12 of 21 characters, and
			' Right(…, 9) is Planilux" with its quote then removed.
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), Chr(34), "")
			If JunkInt = 1 Then
				FrmPrincipale.lblDesignation03.Text = StrTmp
			ElseIf JunkInt = 2 Then 
				FrmPrincipale.lblDesignation02.Text = StrTmp
			ElseIf JunkInt = 3 Then 
				FrmPrincipale.lblDesignation01.Text = StrTmp
			ElseIf JunkInt = 4 Then 
				FrmPrincipale.lblDesignation00.Text = StrTmp
			End If
			
		Next JunkInt
		
		JunkInt = 1
		' Second pane block: label then thickness, in the same reversed order.
		Do While JunkInt <= NumeLigne
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			' Stepping over two quotes puts Position on the label's closing quote. For "Verre 1",4
			' that is 9 of 11 characters, so Right gives ,4, and removing every comma drops the
			' separator, leaving 4.
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
			If JunkInt = 1 Then
				FrmPrincipale.lblEpaisseurDeVerre03.Text = StrTmp
			ElseIf JunkInt = 2 Then 
				FrmPrincipale.lblEpaisseurDeVerre02.Text = StrTmp
			ElseIf JunkInt = 3 Then 
				FrmPrincipale.lblEpaisseurDeVerre01.Text = StrTmp
			ElseIf JunkInt = 4 Then 
				FrmPrincipale.lblEpaisseurDeVerre00.Text = StrTmp
			End If
			JunkInt = JunkInt + 1
		Loop 
		
		' A single line after the thickness block holds the total thickness, parsed the same way.
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
		FrmPrincipale.lblEpaisseurTotal.Text = StrTmp
		
		' Another block of NumeLigne lines is skipped unread. The count must match the file so
		' that the composition block starts on the right line.
		JunkInt = 1
		Do While JunkInt <= NumeLigne
			JunkString = LineInput((NumeFich))
			JunkInt = JunkInt + 1
		Loop 
		
		' Composition block: the value is the second quoted field of each line.
		JunkInt = 1
		Do While JunkInt <= NumeLigne
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 3
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			' Here commas become dots instead of being removed. For "Verre 1","4,5" the third
			' quote is at 11 of 15 characters, Right gives 4,5", and the result after both
			' replaces is 4.5.
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", ".")
			StrTmp = Replace(StrTmp, Chr(34), "")
			' The value -1 is shown as the text held in TradText250 in place of the number.
			If StrTmp = "-1" Then
				If JunkInt = 1 Then
					FrmPrincipale.txtComposition03.Text = TradText250
				ElseIf JunkInt = 2 Then 
					FrmPrincipale.txtComposition02.Text = TradText250
				ElseIf JunkInt = 3 Then 
					FrmPrincipale.txtComposition01.Text = TradText250
				ElseIf JunkInt = 4 Then 
					FrmPrincipale.txtComposition00.Text = TradText250
				End If
			Else
				If JunkInt = 1 Then
					FrmPrincipale.txtComposition03.Text = StrTmp
				ElseIf JunkInt = 2 Then 
					FrmPrincipale.txtComposition02.Text = StrTmp
				ElseIf JunkInt = 3 Then 
					FrmPrincipale.txtComposition01.Text = StrTmp
				ElseIf JunkInt = 4 Then 
					FrmPrincipale.txtComposition00.Text = StrTmp
				End If
			End If
			JunkInt = JunkInt + 1
		Loop 
		
		' A heading line before the energy values is skipped.
		JunkString = LineInput((NumeFich))
		
		JunkInt = 1
		Do While JunkInt <= NumeLigne
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			' Stepping over two commas after the label's closing quote leaves PositionPrec on the
			' separator before the first value and Position on the comma after it. For
			' "P1",a,b,c,d,e,f,g, EneCol1 is a, and each later step moves one comma to the right.
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, ",", False)
			Next cpt
			' The field is kept as text, so a number with a fraction keeps it.
			EneCol1 = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            ' Grid rows are indexed from 0 in file order, so pane 1 goes to row 0, unlike the
            ' reversed labels above. The row must already exist or the Rows indexer throws. Cell 0
            ' of the row is left untouched.
            FrmPrincipale.T_grdCarEne_Vitrages.Rows(JunkInt - 1).Cells(1).Value = CStr(EneCol1)
			' If a line has fewer commas than expected, InStr returns 0, the length passed to Mid
			' turns negative, and Mid raises an exception.
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, ",", False)
			
			EneCol2 = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            FrmPrincipale.T_grdCarEne_Vitrages.Rows(JunkInt - 1).Cells(2).Value = CStr(EneCol2)

			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, ",", False)
			
			EneCol3 = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            FrmPrincipale.T_grdCarEne_Vitrages.Rows(JunkInt - 1).Cells(3).Value = CStr(EneCol3)

			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, ",", False)
			
			EneCol4 = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            FrmPrincipale.T_grdCarEne_Vitrages.Rows(JunkInt - 1).Cells(4).Value = CStr(EneCol4)
			
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, ",", False)
			
			EneCol5 = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            FrmPrincipale.T_grdCarEne_Vitrages.Rows(JunkInt - 1).Cells(5).Value = CStr(EneCol5)
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, ",", False)
			
			EneCol6 = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            FrmPrincipale.T_grdCarEne_Vitrages.Rows(JunkInt - 1).Cells(6).Value = CStr(EneCol6)
			
			' The seventh value is the rest of the line after the last comma, so anything trailing
			' it goes into the same cell.
			EneCol7 = Right(JunkString, Len(JunkString) - Position)
            FrmPrincipale.T_grdCarEne_Vitrages.Rows(JunkInt - 1).Cells(7).Value = CStr(EneCol7)
			
			JunkInt = JunkInt + 1
		Loop 
		
		' A heading line before the light values is skipped.
		JunkString = LineInput((NumeFich))
		JunkInt = 1
		Do While JunkInt <= NumeLigne
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, ",", False)
			Next cpt
			
			' Light lines have the same layout with five values, LumCol0 to LumCol4, also kept
			' as text.
			LumCol0 = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            ' Light values fill cells 0 to 4 of their grid, while energy values fill cells 1 to 7
            ' of theirs.
            FrmPrincipale.T_grdCarLum_Vitrages.Rows(JunkInt - 1).Cells(0).Value = CStr(LumCol0)
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, ",", False)
			
			LumCol1 = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            FrmPrincipale.T_grdCarLum_Vitrages.Rows(JunkInt - 1).Cells(1).Value = CStr(LumCol1)
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, ",", False)
			
			LumCol2 = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            FrmPrincipale.T_grdCarLum_Vitrages.Rows(JunkInt - 1).Cells(2).Value = CStr(LumCol2)
			
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, ",", False)
			
			LumCol3 = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            FrmPrincipale.T_grdCarLum_Vitrages.Rows(JunkInt - 1).Cells(3).Value = CStr(LumCol3)
			
			LumCol4 = Right(JunkString, Len(JunkString) - Position)
            FrmPrincipale.T_grdCarLum_Vitrages.Rows(JunkInt - 1).Cells(4).Value = CStr(LumCol4)
			
			JunkInt = JunkInt + 1
		Loop 
		
		JunkString = LineInput((NumeFich))
		' After a skipped line, this line holds the area count, read after the label's closing
		' quote with its commas removed.
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
        Junkvariant = StrTmp
        ' NumeLigneAire sets the length of both area blocks below.
        NumeLigneAire = Val(getNum(Junkvariant))
        StrTmp = Junkvariant
		
		For JunkInt = 1 To NumeLigneAire
			
			' First area block: the value is the second quoted field, found after the third quote.
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 3
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), Chr(34), "")
			If JunkInt = 1 Then
				FrmPrincipale.lblPourcentageDAire02.Text = StrTmp
			ElseIf JunkInt = 2 Then 
				FrmPrincipale.lblPourcentageDAire01.Text = StrTmp
			ElseIf JunkInt = 3 Then 
				FrmPrincipale.lblPourcentageDAire00.Text = StrTmp
			End If
			
		Next JunkInt
		
		For JunkInt = 1 To NumeLigneAire
			
			' The second area block writes the same three labels, so its values are the ones left
			' displayed.
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
			If JunkInt = 1 Then
				FrmPrincipale.lblPourcentageDAire02.Text = StrTmp
			ElseIf JunkInt = 2 Then 
				FrmPrincipale.lblPourcentageDAire01.Text = StrTmp
			ElseIf JunkInt = 3 Then 
				FrmPrincipale.lblPourcentageDAire00.Text = StrTmp
			End If
			
		Next JunkInt
		
		' A separator line before the layout values is skipped.
		JunkString = LineInput((NumeFich))
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
		FrmPrincipale.txtDisposition11.Text = StrTmp
		
		JunkString = LineInput((NumeFich))
		' A line containing TRUE selects the unit "%", and any other line selects "°".
		If InStr(JunkString, "TRUE") = False Then
			FrmPrincipale.cboDisposition00.Text = "°"
		Else
			FrmPrincipale.cboDisposition00.Text = "%"
		End If
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
		FrmPrincipale.txtDisposition00.Text = StrTmp
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
		FrmPrincipale.txtDisposition01.Text = StrTmp
		
		' Four flag lines are read and tested but set no control; they are consumed only to stay
		' aligned.
		For JunkInt = 0 To 3 Step 1
			If JunkInt = 0 Then
				JunkString = LineInput((NumeFich))
				If InStr(JunkString, "TRUE") Then
				End If
			ElseIf JunkInt = 1 Then 
				JunkString = LineInput((NumeFich))
				If InStr(JunkString, "TRUE") Then
				End If
			ElseIf JunkInt = 2 Then 
				JunkString = LineInput((NumeFich))
				If InStr(JunkString, "TRUE") Then
				End If
			ElseIf JunkInt = 3 Then 
				JunkString = LineInput((NumeFich))
				If InStr(JunkString, "TRUE") Then
				End If
			End If
		Next JunkInt
		
		' Six further lines are skipped unread.
		For JunkInt = 0 To 5 Step 1
			JunkString = LineInput((NumeFich))
		Next JunkInt
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
        ' CInt throws on text that is not a number. SelectedIndex accepts only -1 up to the item
        ' count minus one, so the combo's items must already be loaded.
        FrmPrincipale.cboDisposition02.SelectedIndex = CInt(StrTmp)
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
        FrmPrincipale.cboDisposition01.SelectedIndex = CInt(StrTmp)
		
		JunkString = LineInput((NumeFich))
        ' Same TRUE test as the earlier flags.
        If InStr(JunkString, "TRUE") = False Then
            FrmPrincipale.chkDisposition04.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            FrmPrincipale.chkDisposition04.CheckState = System.Windows.Forms.CheckState.Checked
        End If
		
		JunkString = LineInput((NumeFich))
		If InStr(JunkString, "TRUE") = False Then
            FrmPrincipale.chkDisposition05.CheckState = System.Windows.Forms.CheckState.Unchecked
		Else
            FrmPrincipale.chkDisposition05.CheckState = System.Windows.Forms.CheckState.Checked
		End If
		
		' One line is skipped before the two glazing values that follow.
		JunkString = LineInput((NumeFich))
		JunkString = LineInput((NumeFich))
		
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
		FrmPrincipale.txtVitrage00.Text = StrTmp
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
		FrmPrincipale.txtVitrage01.Text = StrTmp
		
		' One line is skipped before the next flag.
		JunkString = LineInput((NumeFich))
		
		JunkString = LineInput((NumeFich))
        If InStr(JunkString, "TRUE") = False Then
            FrmPrincipale.chkDisposition06.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            FrmPrincipale.chkDisposition06.CheckState = System.Windows.Forms.CheckState.Checked
        End If

		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
        FrmPrincipale.txtDisposition04.Text = StrTmp
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
        FrmPrincipale.txtDisposition05.Text = StrTmp
		
		JunkString = LineInput((NumeFich))
		' TRUE selects the second item, and anything else selects the first.
		If InStr(JunkString, "TRUE") = False Then
            FrmPrincipale.cboDisposition03.SelectedIndex = 0
		Else
            FrmPrincipale.cboDisposition03.SelectedIndex = 1
		End If

		JunkString = LineInput((NumeFich))
		If InStr(JunkString, "TRUE") = False Then
            FrmPrincipale.cboDisposition04.SelectedIndex = 0
		Else
            FrmPrincipale.cboDisposition04.SelectedIndex = 1
		End If
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
        FrmPrincipale.cboDisposition08.SelectedIndex = CInt(StrTmp)
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
        FrmPrincipale.txtDisposition06.Text = StrTmp
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
        FrmPrincipale.txtDisposition07.Text = StrTmp
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
        FrmPrincipale.cboDisposition05.SelectedIndex = CInt(StrTmp)
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
        FrmPrincipale.txtDisposition08.Text = StrTmp
		
		' This value is parsed but shown nowhere; the line is read only to keep the next line
		' aligned.
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
		
		JunkString = LineInput((NumeFich))
		Position = 0
		For cpt = 1 To 2
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
		Next cpt
		
		StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
        FrmPrincipale.txtDisposition10.Text = StrTmp
		
		JunkString = LineInput((NumeFich))
		' Store flag. The file layout depends on it: when it is not TRUE, exactly two lines
		' follow; when it is TRUE, eleven lines are read in the branch below.
		JunkString = LineInput((NumeFich))
		If InStr(JunkString, "TRUE") = False Then
            FrmPrincipale.chkStore00.CheckState = System.Windows.Forms.CheckState.Unchecked
			' Two placeholder lines stand in for the store section when the flag is not TRUE.
			JunkString = LineInput((NumeFich))
			JunkString = LineInput((NumeFich))
			
		Else
            FrmPrincipale.chkStore00.CheckState = System.Windows.Forms.CheckState.Checked
			
			' The first line of the store section is skipped.
			JunkString = LineInput((NumeFich))
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtStore00.Text = StrTmp
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.cboStore00.SelectedIndex = CInt(StrTmp)
			
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.cboStore01.SelectedIndex = CInt(StrTmp)

			JunkString = LineInput((NumeFich))
			' A line with three values after its label: the first value goes to txtStore01, the
			' second to txtStore02 and the rest of the line to txtStore03.
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, ",", False)
			Next cpt
            ' For "Dim",10,20,30 the separator comma is at 6 and the next at 9, so Mid(line, 6, 3)
            ' is ,10, which gives 10. The next segment gives 20, and Right after the comma at 12
            ' gives 30.
            StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            FrmPrincipale.txtStore01.Text = StrTmp
			
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, ",", False)
			StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            FrmPrincipale.txtStore02.Text = StrTmp
			
			' The last value takes the whole remainder of the line, quotes and any trailing text
			' included.
			StrTmp = Right(JunkString, Len(JunkString) - Position)
            FrmPrincipale.txtStore03.Text = StrTmp
			
			JunkString = LineInput((NumeFich))
            ' TRUE selects item 1, and the line at 760 checks that index.
            If InStr(JunkString, "TRUE") = False Then
                FrmPrincipale.cboStore02.SelectedIndex = 0
            Else
                FrmPrincipale.cboStore02.SelectedIndex = 1
            End If
			
			' Four values follow. The first sets the combo's text, the second is parsed and
			' discarded, and the third goes to txtStore05.
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, ",", False)
			Next cpt
			StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
			StrTmp = Replace(StrTmp, Chr(34), "")
            FrmPrincipale.cboStore03.Text = StrTmp
			
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, ",", False)
			' This value is extracted but not shown.
			StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
			StrTmp = Replace(StrTmp, Chr(34), "")
			
			PositionPrec = Position
			Position = InStr(PositionPrec + 1, JunkString, ",", False)
			
            StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            StrTmp = Replace(StrTmp, Chr(34), "")
            FrmPrincipale.txtStore05.Text = StrTmp
			
            ' The remainder is extracted only when item 1 is selected, and even then no control
            ' receives it.
            If FrmPrincipale.cboStore02.SelectedIndex = 1 Then
                StrTmp = Right(JunkString, Len(JunkString) - Position)
                StrTmp = Replace(StrTmp, Chr(34), "")
            End If

			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, ",", False)
			Next cpt
			
            ' These read the light grid's row 0 before the store light line at 799 replaces it, so
            ' the S_ values come from what the grid held before this load.
            Junkvariant = FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(0).Value
            S_Re1L = Val(getNum(Junkvariant))
            Junkvariant = FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(3).Value
            S_Re2L = Val(getNum(Junkvariant))
            ' Absorption is what remains of 100 after transmission and reflection. For example,
            ' with S_TrL at 10 and S_Re1L at 25, S_Ab1L is 65.
            S_Ab1L = 100 - S_TrL - S_Re1L
            S_Ab2L = 100 - S_TrL - S_Re2L
				
            StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
            StrTmp = Replace(StrTmp, Chr(34), "")
            ' Store energy values go to row 0 of their grid, with quotes stripped: the first to
            ' cell 0 here, the next five to cells 1 to 5, and the rest of the line to cell 6.
            FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(0).Value = StrTmp

			' Each pass takes the segment from the last comma found to the next one.
			For JunkInt = 1 To 5
                PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, ",", False)
				StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
				StrTmp = Replace(StrTmp, Chr(34), "")
                FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(JunkInt).Value = StrTmp
			Next JunkInt

            ' The last value is everything after the final comma, with quotes removed.
            StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), Chr(34), "")
            FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(6).Value = StrTmp

			JunkString = LineInput((NumeFich))
			
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, ",", False)
			Next cpt
            ' Store light line: five values go to cells 0 to 4 of row 0, with the same comma walk
            ' as the energy line.
            StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
			StrTmp = Replace(StrTmp, Chr(34), "")
            FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(0).Value = StrTmp
			
			For JunkInt = 1 To 3
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, ",", False)
				StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
				StrTmp = Replace(StrTmp, Chr(34), "")
                FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(JunkInt).Value = StrTmp
			Next JunkInt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), Chr(34), "")
            FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(4).Value = StrTmp
			' The trailing line of the store section is consumed.
			JunkString = LineInput((NumeFich))
			
		End If
		
		JunkString = LineInput((NumeFich))
		' The three location detail lines are present only when this flag is not TRUE; with TRUE
		' the box is checked and no further line is read.
		If InStr(JunkString, "TRUE") = False Then
            FrmPrincipale.chkLocalisation.CheckState = System.Windows.Forms.CheckState.Unchecked
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.cboLocalisation.SelectedIndex = CInt(StrTmp)
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtLocalisation00.Text = StrTmp
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtLocalisation01.Text = StrTmp
			
		Else
            FrmPrincipale.chkLocalisation.CheckState = System.Windows.Forms.CheckState.Checked
		End If
		
		JunkString = LineInput((NumeFich))
		JunkString = LineInput((NumeFich))
		' Thermal mode. Both branches read one value line and then eight flag lines, and the TRUE
		' branch reads one more line for the city and country label.
		If InStr(JunkString, "TRUE") = False Then
            FrmPrincipale.optThermique01.Checked = False
            FrmPrincipale.optThermique00.Checked = True
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            ' This overwrites the txtLocalisation00 value that may have been set in the location
            ' section above.
            FrmPrincipale.txtLocalisation00.Text = StrTmp

			' Eight flag lines set chkThermique00 to chkThermique07 in order.
			For JunkInt = 0 To 7 Step 1
				JunkString = LineInput((NumeFich))
				If InStr(JunkString, "TRUE") = False Then
					If JunkInt = 0 Then
                        FrmPrincipale.chkThermique00.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 1 Then 
                        FrmPrincipale.chkThermique01.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 2 Then 
                        FrmPrincipale.chkThermique02.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 3 Then 
                        FrmPrincipale.chkThermique03.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 4 Then 
                        FrmPrincipale.chkThermique04.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 5 Then 
                        FrmPrincipale.chkThermique05.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 6 Then 
                        FrmPrincipale.chkThermique06.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 7 Then 
                        FrmPrincipale.chkThermique07.CheckState = System.Windows.Forms.CheckState.Unchecked
					End If
					
				Else
					If JunkInt = 0 Then
                        FrmPrincipale.chkThermique00.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 1 Then 
                        FrmPrincipale.chkThermique01.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 2 Then 
                        FrmPrincipale.chkThermique02.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 3 Then 
                        FrmPrincipale.chkThermique03.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 4 Then 
                        FrmPrincipale.chkThermique04.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 5 Then 
                        FrmPrincipale.chkThermique05.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 6 Then 
                        FrmPrincipale.chkThermique06.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 7 Then 
                        FrmPrincipale.chkThermique07.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
				End If
			Next JunkInt
			
		Else
            FrmPrincipale.optThermique01.Checked = True
            FrmPrincipale.optThermique00.Checked = False
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtLocalisation00.Text = StrTmp
			
			For JunkInt = 0 To 7 Step 1
				JunkString = LineInput((NumeFich))
				If InStr(JunkString, "TRUE") = False Then
					If JunkInt = 0 Then
                        FrmPrincipale.chkThermique00.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 1 Then 
                        FrmPrincipale.chkThermique01.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 2 Then 
                        FrmPrincipale.chkThermique02.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 3 Then 
                        FrmPrincipale.chkThermique03.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 4 Then 
                        FrmPrincipale.chkThermique04.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 5 Then 
                        FrmPrincipale.chkThermique05.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 6 Then 
                        FrmPrincipale.chkThermique06.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 7 Then 
                        FrmPrincipale.chkThermique07.CheckState = System.Windows.Forms.CheckState.Unchecked
					End If
					
				Else
					If JunkInt = 0 Then
                        FrmPrincipale.chkThermique00.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 1 Then 
                        FrmPrincipale.chkThermique01.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 2 Then 
                        FrmPrincipale.chkThermique02.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 3 Then 
                        FrmPrincipale.chkThermique03.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 4 Then 
                        FrmPrincipale.chkThermique04.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 5 Then 
                        FrmPrincipale.chkThermique05.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 6 Then 
                        FrmPrincipale.chkThermique06.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 7 Then 
                        FrmPrincipale.chkThermique07.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					
				End If
			Next JunkInt
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
			' Quotes are removed as well as commas, so a quoted city name is shown bare.
			StrTmp = Replace(StrTmp, Chr(34), "")
            FrmPrincipale.lblCityCountry.Text = StrTmp
			
		End If
		
		JunkString = LineInput((NumeFich))
		JunkString = LineInput((NumeFich))
		' Obstacle flag. When it is not TRUE, the sill fields are cleared and up to five obstacles
		' and a radiator are read; the other branch reads sill values instead.
		If InStr(JunkString, "TRUE") = False Then
			
            ' Every field is cleared before reading, so an obstacle or radiator left unchecked in
            ' the file shows empty fields rather than values from the previous display.
            FrmPrincipale.TxtHauteurAllege.Text = ""
            FrmPrincipale.txtLargeurAllege.Text = ""
            FrmPrincipale.txtDistanceAllege.Text = ""
            FrmPrincipale.txtEspace_HautAllege.Text = ""
            FrmPrincipale.txtEspace_BasAllege.Text = ""
            FrmPrincipale.txtEspace_LatAllege.Text = ""
            FrmPrincipale.txtResist_ThermObstacle00.Text = ""
            FrmPrincipale.CboTeinte.SelectedIndex = -1
            FrmPrincipale.txtTe_Allege.Text = ""
            FrmPrincipale.txtRe_Allege.Text = ""
            FrmPrincipale.txtEm_Allege.Text = ""
            ' The type combos start at item 0, which an obstacle keeps when it is unchecked or has
            ' no type line.
            FrmPrincipale.CboObstacles00.SelectedIndex = 0
            FrmPrincipale.CboObstacles01.SelectedIndex = 0
            FrmPrincipale.CboObstacles02.SelectedIndex = 0
			
			For JunkInt = 0 To 4 Step 1
				If JunkInt = 0 Then
                    FrmPrincipale.TxtHauteurObstacle00.Text = ""
                    FrmPrincipale.txtLargeurObstacle00.Text = ""
                    FrmPrincipale.txtDistanceObstacle00.Text = ""
                    FrmPrincipale.txtEspace_HautObstacle00.Text = ""
                    FrmPrincipale.txtEspace_BasObstacle00.Text = ""
                    FrmPrincipale.txtEspace_LatObstacle00.Text = ""
                    FrmPrincipale.txtResist_ThermObstacle01.Text = ""
                    FrmPrincipale.CboMateriau00.SelectedIndex = -1
                    FrmPrincipale.txtTe_obstacle00.Text = ""
                    FrmPrincipale.txtRe_obstacle00.Text = ""
                    FrmPrincipale.txtEm_obstacle00.Text = ""
				ElseIf JunkInt = 1 Then 
                    FrmPrincipale.TxtHauteurObstacle01.Text = ""
                    FrmPrincipale.txtLargeurObstacle01.Text = ""
                    FrmPrincipale.txtDistanceObstacle01.Text = ""
                    FrmPrincipale.txtEspace_HautObstacle01.Text = ""
                    FrmPrincipale.txtEspace_BasObstacle01.Text = ""
                    FrmPrincipale.txtEspace_LatObstacle01.Text = ""
                    FrmPrincipale.txtResist_ThermObstacle02.Text = ""
                    FrmPrincipale.CboMateriau01.SelectedIndex = -1
                    FrmPrincipale.txtTe_obstacle01.Text = ""
                    FrmPrincipale.txtRe_obstacle01.Text = ""
                    FrmPrincipale.txtEm_obstacle01.Text = ""
				ElseIf JunkInt = 2 Then 
                    FrmPrincipale.TxtHauteurObstacle02.Text = ""
                    FrmPrincipale.txtLargeurObstacle02.Text = ""
                    FrmPrincipale.txtDistanceObstacle02.Text = ""
                    FrmPrincipale.txtEspace_HautObstacle02.Text = ""
                    FrmPrincipale.txtEspace_BasObstacle02.Text = ""
                    FrmPrincipale.txtEspace_LatObstacle02.Text = ""
                    FrmPrincipale.txtResist_ThermObstacle03.Text = ""
                    FrmPrincipale.CboMateriau02.SelectedIndex = -1
                    FrmPrincipale.txtTe_obstacle02.Text = ""
                    FrmPrincipale.txtRe_obstacle02.Text = ""
                    FrmPrincipale.txtEm_obstacle02.Text = ""
				ElseIf JunkInt = 3 Then 
                    FrmPrincipale.TxtHauteurObstacle03.Text = ""
                    FrmPrincipale.txtLargeurObstacle03.Text = ""
                    FrmPrincipale.txtDistanceObstacle03.Text = ""
                    FrmPrincipale.txtEspace_HautObstacle03.Text = ""
                    FrmPrincipale.txtEspace_BasObstacle03.Text = ""
                    FrmPrincipale.txtEspace_LatObstacle03.Text = ""
                    FrmPrincipale.txtResist_ThermObstacle04.Text = ""
                    FrmPrincipale.CboMateriau03.SelectedIndex = -1
                    FrmPrincipale.txtTe_obstacle03.Text = ""
                    FrmPrincipale.txtRe_obstacle03.Text = ""
                    FrmPrincipale.txtEm_obstacle03.Text = ""
				ElseIf JunkInt = 4 Then 
                    FrmPrincipale.TxtHauteurObstacle04.Text = ""
                    FrmPrincipale.txtLargeurObstacle04.Text = ""
                    FrmPrincipale.txtDistanceObstacle04.Text = ""
                    FrmPrincipale.txtEspace_HautObstacle04.Text = ""
                    FrmPrincipale.txtEspace_BasObstacle04.Text = ""
                    FrmPrincipale.txtEspace_LatObstacle04.Text = ""
                    FrmPrincipale.txtResist_ThermObstacle05.Text = ""
                    FrmPrincipale.CboMateriau04.SelectedIndex = -1
                    FrmPrincipale.txtTe_obstacle04.Text = ""
                    FrmPrincipale.txtRe_obstacle04.Text = ""
                    FrmPrincipale.txtEm_obstacle04.Text = ""
				End If
			Next JunkInt
            FrmPrincipale.txtRadiateur00.Text = ""
            FrmPrincipale.txtRadiateur01.Text = ""
            FrmPrincipale.txtRadiateur02.Text = ""
            FrmPrincipale.txtRadiateur03.Text = ""
            FrmPrincipale.txtRadiateur04.Text = ""
            ' Selects the obstacle option rather than the sill option.
            FrmPrincipale.OptObstacle00.Checked = False
            FrmPrincipale.OptObstacle01.Checked = True
			' A heading line before the obstacle lines is skipped.
			JunkString = LineInput((NumeFich))
			
			' Five obstacles in order. An unchecked obstacle takes two lines: its flag and one
			' placeholder. A checked one takes eight lines for obstacles 0 to 2, which have a type
			' line, and seven for obstacles 3 and 4.
			For JunkInt = 0 To 4 Step 1
				JunkString = LineInput((NumeFich))
				If InStr(JunkString, "TRUE") = False Then
					If JunkInt = 0 Then
                        FrmPrincipale.chkObstacles00.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 1 Then 
                        FrmPrincipale.chkObstacles01.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 2 Then 
                        FrmPrincipale.chkObstacles02.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 3 Then 
                        FrmPrincipale.chkObstacles03.CheckState = System.Windows.Forms.CheckState.Unchecked
					ElseIf JunkInt = 4 Then 
                        FrmPrincipale.chkObstacles04.CheckState = System.Windows.Forms.CheckState.Unchecked
					End If
					' The placeholder line of an unchecked obstacle is consumed.
					JunkString = LineInput((NumeFich))
				Else
					If JunkInt = 0 Then
                        FrmPrincipale.chkObstacles00.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 1 Then 
                        FrmPrincipale.chkObstacles01.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 2 Then 
                        FrmPrincipale.chkObstacles02.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 3 Then 
                        FrmPrincipale.chkObstacles03.CheckState = System.Windows.Forms.CheckState.Checked
					ElseIf JunkInt = 4 Then 
                        FrmPrincipale.chkObstacles04.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					' Only the first three obstacles have a type line and a type combo.
					If JunkInt < 3 Then
						JunkString = LineInput((NumeFich))
						Position = 0
						For cpt = 1 To 2
							PositionPrec = Position
							Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
						Next cpt
						StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
						If JunkInt = 0 Then
                            FrmPrincipale.CboObstacles00.SelectedIndex = CInt(StrTmp)
						ElseIf JunkInt = 1 Then 
                            FrmPrincipale.CboObstacles01.SelectedIndex = CInt(StrTmp)
						ElseIf JunkInt = 2 Then 
                            FrmPrincipale.CboObstacles02.SelectedIndex = CInt(StrTmp)
						End If
					End If
					' Dimensions line: height, then width, then the rest of the line as the
					' distance.
					JunkString = LineInput((NumeFich))
					
					Position = 0
					For cpt = 1 To 2
						PositionPrec = Position
						Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
					Next cpt
					For cpt = 1 To 2
						PositionPrec = Position
						Position = InStr(PositionPrec + 1, JunkString, ",", False)
					Next cpt
					
					' Same comma walk as elsewhere: the segment between the separator and the next
					' comma is the first value.
					StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
					If JunkInt = 0 Then
                        FrmPrincipale.TxtHauteurObstacle00.Text = StrTmp
                    ElseIf JunkInt = 1 Then
                        FrmPrincipale.TxtHauteurObstacle01.Text = StrTmp
                    ElseIf JunkInt = 2 Then
                        FrmPrincipale.TxtHauteurObstacle02.Text = StrTmp
                    ElseIf JunkInt = 3 Then
                        FrmPrincipale.TxtHauteurObstacle03.Text = StrTmp
                    ElseIf JunkInt = 4 Then
                        FrmPrincipale.TxtHauteurObstacle04.Text = StrTmp
                    End If
					PositionPrec = Position
                    Position = InStr(PositionPrec + 1, JunkString, ",", False)
					
					StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
					If JunkInt = 0 Then
                        FrmPrincipale.txtLargeurObstacle00.Text = StrTmp
                    ElseIf JunkInt = 1 Then
                        FrmPrincipale.txtLargeurObstacle01.Text = StrTmp
                    ElseIf JunkInt = 2 Then
                        FrmPrincipale.txtLargeurObstacle02.Text = StrTmp
                    ElseIf JunkInt = 3 Then
                        FrmPrincipale.txtLargeurObstacle03.Text = StrTmp
                    ElseIf JunkInt = 4 Then
                        FrmPrincipale.txtLargeurObstacle04.Text = StrTmp
                    End If
					
					' The distance takes the whole remainder after the second value's comma.
					StrTmp = Right(JunkString, Len(JunkString) - Position)
					If JunkInt = 0 Then
                        FrmPrincipale.txtDistanceObstacle00.Text = StrTmp
                    ElseIf JunkInt = 1 Then
                        FrmPrincipale.txtDistanceObstacle01.Text = StrTmp
                    ElseIf JunkInt = 2 Then
                        FrmPrincipale.txtDistanceObstacle02.Text = StrTmp
                    ElseIf JunkInt = 3 Then
                        FrmPrincipale.txtDistanceObstacle03.Text = StrTmp
                    ElseIf JunkInt = 4 Then
                        FrmPrincipale.txtDistanceObstacle04.Text = StrTmp
                    End If
								
					' Spacing line: top, bottom, then the rest of the line as the lateral spacing.
					JunkString = LineInput((NumeFich))
					Position = 0
					For cpt = 1 To 2
						PositionPrec = Position
						Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
					Next cpt
					For cpt = 1 To 2
						PositionPrec = Position
						Position = InStr(PositionPrec + 1, JunkString, ",", False)
					Next cpt
					
					StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
					If JunkInt = 0 Then
                        FrmPrincipale.txtEspace_HautObstacle00.Text = StrTmp
                    ElseIf JunkInt = 1 Then
                        FrmPrincipale.txtEspace_HautObstacle01.Text = StrTmp
                    ElseIf JunkInt = 2 Then
                        FrmPrincipale.txtEspace_HautObstacle02.Text = StrTmp
                    ElseIf JunkInt = 3 Then
                        FrmPrincipale.txtEspace_HautObstacle03.Text = StrTmp
                    ElseIf JunkInt = 4 Then
                        FrmPrincipale.txtEspace_HautObstacle04.Text = StrTmp
                    End If
					
					PositionPrec = Position
                    Position = InStr(PositionPrec + 1, JunkString, ",", False)
					
					StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
					If JunkInt = 0 Then
                        FrmPrincipale.txtEspace_BasObstacle00.Text = StrTmp
                    ElseIf JunkInt = 1 Then
                        FrmPrincipale.txtEspace_BasObstacle01.Text = StrTmp
                    ElseIf JunkInt = 2 Then
                        FrmPrincipale.txtEspace_BasObstacle02.Text = StrTmp
                    ElseIf JunkInt = 3 Then
                        FrmPrincipale.txtEspace_BasObstacle03.Text = StrTmp
                    ElseIf JunkInt = 4 Then
                        FrmPrincipale.txtEspace_BasObstacle04.Text = StrTmp
                    End If
					
					StrTmp = Right(JunkString, Len(JunkString) - Position)
					If JunkInt = 0 Then
                        FrmPrincipale.txtEspace_LatObstacle00.Text = StrTmp
                    ElseIf JunkInt = 1 Then
                        FrmPrincipale.txtEspace_LatObstacle01.Text = StrTmp
                    ElseIf JunkInt = 2 Then
                        FrmPrincipale.txtEspace_LatObstacle02.Text = StrTmp
                    ElseIf JunkInt = 3 Then
                        FrmPrincipale.txtEspace_LatObstacle03.Text = StrTmp
                    ElseIf JunkInt = 4 Then
                        FrmPrincipale.txtEspace_LatObstacle04.Text = StrTmp
                    End If
					
					JunkString = LineInput((NumeFich))
					Position = 0
					For cpt = 1 To 2
						PositionPrec = Position
						Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
					Next cpt
					
					' The resistance boxes are numbered one higher than the obstacle index, so
					' obstacle 0 uses 01; box 00 belongs to the sill.
					StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
					If JunkInt = 0 Then
                        FrmPrincipale.txtResist_ThermObstacle01.Text = StrTmp
                    ElseIf JunkInt = 1 Then
                        FrmPrincipale.txtResist_ThermObstacle02.Text = StrTmp
                    ElseIf JunkInt = 2 Then
                        FrmPrincipale.txtResist_ThermObstacle03.Text = StrTmp
                    ElseIf JunkInt = 3 Then
                        FrmPrincipale.txtResist_ThermObstacle04.Text = StrTmp
                    ElseIf JunkInt = 4 Then
                        FrmPrincipale.txtResist_ThermObstacle05.Text = StrTmp
                    End If
					
					JunkString = LineInput((NumeFich))
					Position = 0
					For cpt = 1 To 2
						PositionPrec = Position
						Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
					Next cpt
					
					' The material index goes through CInt and SelectedIndex, with the same range
					' rule as the other combos.
					StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
					If JunkInt = 0 Then
                        FrmPrincipale.CboMateriau00.SelectedIndex = CInt(StrTmp)
                    ElseIf JunkInt = 1 Then
                        FrmPrincipale.CboMateriau01.SelectedIndex = CInt(StrTmp)
                    ElseIf JunkInt = 2 Then
                        FrmPrincipale.CboMateriau02.SelectedIndex = CInt(StrTmp)
                    ElseIf JunkInt = 3 Then
                        FrmPrincipale.CboMateriau03.SelectedIndex = CInt(StrTmp)
                    ElseIf JunkInt = 4 Then
                        FrmPrincipale.CboMateriau04.SelectedIndex = CInt(StrTmp)
                    End If
					
					' Optical line: three values for the Te, Re and Em boxes of this obstacle, the
					' last being the rest of the line.
					JunkString = LineInput((NumeFich))
					Position = 0
					For cpt = 1 To 2
						PositionPrec = Position
						Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
					Next cpt
					For cpt = 1 To 2
						PositionPrec = Position
						Position = InStr(PositionPrec + 1, JunkString, ",", False)
					Next cpt
					
					StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
					If JunkInt = 0 Then
                        FrmPrincipale.txtTe_obstacle00.Text = StrTmp
                    ElseIf JunkInt = 1 Then
                        FrmPrincipale.txtTe_obstacle01.Text = StrTmp
                    ElseIf JunkInt = 2 Then
                        FrmPrincipale.txtTe_obstacle02.Text = StrTmp
                    ElseIf JunkInt = 3 Then
                        FrmPrincipale.txtTe_obstacle03.Text = StrTmp
                    ElseIf JunkInt = 4 Then
                        FrmPrincipale.txtTe_obstacle04.Text = StrTmp
                    End If
					
					PositionPrec = Position
					Position = InStr(PositionPrec + 1, JunkString, ",", False)
					
					StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
					If JunkInt = 0 Then
                        FrmPrincipale.txtRe_obstacle00.Text = StrTmp
                    ElseIf JunkInt = 1 Then
                        FrmPrincipale.txtRe_obstacle01.Text = StrTmp
                    ElseIf JunkInt = 2 Then
                        FrmPrincipale.txtRe_obstacle02.Text = StrTmp
                    ElseIf JunkInt = 3 Then
                        FrmPrincipale.txtRe_obstacle03.Text = StrTmp
                    ElseIf JunkInt = 4 Then
                        FrmPrincipale.txtRe_obstacle04.Text = StrTmp
                    End If
					
					StrTmp = Right(JunkString, Len(JunkString) - Position)
					If JunkInt = 0 Then
                        FrmPrincipale.txtEm_obstacle00.Text = StrTmp
                    ElseIf JunkInt = 1 Then
                        FrmPrincipale.txtEm_obstacle01.Text = StrTmp
                    ElseIf JunkInt = 2 Then
                        FrmPrincipale.txtEm_obstacle02.Text = StrTmp
                    ElseIf JunkInt = 3 Then
                        FrmPrincipale.txtEm_obstacle03.Text = StrTmp
                    ElseIf JunkInt = 4 Then
                        FrmPrincipale.txtEm_obstacle04.Text = StrTmp
                    End If
					' Each checked obstacle ends with one more line, consumed here.
					JunkString = LineInput((NumeFich))
					
				End If
			Next JunkInt
			
			' Radiator flag. Its single value line exists only when the flag is TRUE.
			JunkString = LineInput((NumeFich))
			If InStr(JunkString, "TRUE") = False Then
                FrmPrincipale.chkObstacles05.CheckState = System.Windows.Forms.CheckState.Unchecked
			Else
                FrmPrincipale.chkObstacles05.CheckState = System.Windows.Forms.CheckState.Checked
				
				' Five values go to txtRadiateur00 to txtRadiateur04, the last taking the rest of
				' the line.
				JunkString = LineInput((NumeFich))
				Position = 0
				For cpt = 1 To 2
					PositionPrec = Position
					Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
				Next cpt
				For cpt = 1 To 2
					PositionPrec = Position
					Position = InStr(PositionPrec + 1, JunkString, ",", False)
				Next cpt
				
				StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
                FrmPrincipale.txtRadiateur00.Text = StrTmp
				
				PositionPrec = Position
                Position = InStr(PositionPrec + 1, JunkString, ",", False)
				
				StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
                FrmPrincipale.txtRadiateur01.Text = StrTmp
				
				PositionPrec = Position
                Position = InStr(PositionPrec + 1, JunkString, ",", False)
				
				StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
                FrmPrincipale.txtRadiateur02.Text = StrTmp
				
				PositionPrec = Position
                Position = InStr(PositionPrec + 1, JunkString, ",", False)
				
				StrTmp = Replace(Mid(JunkString, PositionPrec, (Position - PositionPrec)), ",", "")
                FrmPrincipale.txtRadiateur03.Text = StrTmp
				
				StrTmp = Right(JunkString, Len(JunkString) - Position)
                FrmPrincipale.txtRadiateur04.Text = StrTmp
				
			End If
			
		Else
            ' Sill branch: the same fields are cleared first, but no obstacle or radiator lines
            ' are read, and chkObstacles00 to chkObstacles05 keep their previous state.
            FrmPrincipale.TxtHauteurAllege.Text = ""
            FrmPrincipale.txtLargeurAllege.Text = ""
            FrmPrincipale.txtDistanceAllege.Text = ""
            FrmPrincipale.txtEspace_HautAllege.Text = ""
            FrmPrincipale.txtEspace_BasAllege.Text = ""
            FrmPrincipale.txtEspace_LatAllege.Text = ""
            FrmPrincipale.txtResist_ThermObstacle00.Text = ""
            FrmPrincipale.CboTeinte.SelectedIndex = -1
            FrmPrincipale.txtTe_Allege.Text = ""
            FrmPrincipale.txtRe_Allege.Text = ""
            FrmPrincipale.txtEm_Allege.Text = ""


			' The three type combos return to their first item.
			For JunkInt = 0 To 2 Step 1
				If JunkInt = 0 Then
                    FrmPrincipale.CboObstacles00.SelectedIndex = 0
				ElseIf JunkInt = 1 Then 
                    FrmPrincipale.CboObstacles01.SelectedIndex = 0
				ElseIf JunkInt = 2 Then 
                    FrmPrincipale.CboObstacles02.SelectedIndex = 0
				End If
			Next JunkInt
			
			For JunkInt = 0 To 4 Step 1
				If JunkInt = 0 Then
                    FrmPrincipale.TxtHauteurObstacle00.Text = ""
                    FrmPrincipale.txtLargeurObstacle00.Text = ""
                    FrmPrincipale.txtDistanceObstacle00.Text = ""
                    FrmPrincipale.txtEspace_HautObstacle00.Text = ""
                    FrmPrincipale.txtEspace_BasObstacle00.Text = ""
                    FrmPrincipale.txtEspace_LatObstacle00.Text = ""
                    FrmPrincipale.txtResist_ThermObstacle01.Text = ""
                    FrmPrincipale.CboMateriau00.SelectedIndex = - 1
                    FrmPrincipale.txtTe_obstacle00.Text = ""
                    FrmPrincipale.txtRe_obstacle00.Text = ""
                    FrmPrincipale.txtEm_obstacle00.Text = ""
				ElseIf JunkInt = 1 Then 
                    FrmPrincipale.TxtHauteurObstacle01.Text = ""
                    FrmPrincipale.txtLargeurObstacle01.Text = ""
                    FrmPrincipale.txtDistanceObstacle01.Text = ""
                    FrmPrincipale.txtEspace_HautObstacle01.Text = ""
                    FrmPrincipale.txtEspace_BasObstacle01.Text = ""
                    FrmPrincipale.txtEspace_LatObstacle01.Text = ""
                    FrmPrincipale.txtResist_ThermObstacle02.Text = ""
                    FrmPrincipale.CboMateriau01.SelectedIndex = - 1
                    FrmPrincipale.txtTe_obstacle01.Text = ""
                    FrmPrincipale.txtRe_obstacle01.Text = ""
                    FrmPrincipale.txtEm_obstacle01.Text = ""
				ElseIf JunkInt = 2 Then 
                    FrmPrincipale.TxtHauteurObstacle02.Text = ""
                    FrmPrincipale.txtLargeurObstacle02.Text = ""
                    FrmPrincipale.txtDistanceObstacle02.Text = ""
                    FrmPrincipale.txtEspace_HautObstacle02.Text = ""
                    FrmPrincipale.txtEspace_BasObstacle02.Text = ""
                    FrmPrincipale.txtEspace_LatObstacle02.Text = ""
                    FrmPrincipale.txtResist_ThermObstacle03.Text = ""
                    FrmPrincipale.CboMateriau02.SelectedIndex = -1
                    FrmPrincipale.txtTe_obstacle02.Text = ""
                    FrmPrincipale.txtRe_obstacle02.Text = ""
                    FrmPrincipale.txtEm_obstacle02.Text = ""
				ElseIf JunkInt = 3 Then 
                    FrmPrincipale.TxtHauteurObstacle03.Text = ""
                    FrmPrincipale.txtLargeurObstacle03.Text = ""
                    FrmPrincipale.txtDistanceObstacle03.Text = ""
                    FrmPrincipale.txtEspace_HautObstacle03.Text = ""
                    FrmPrincipale.txtEspace_BasObstacle03.Text = ""
                    FrmPrincipale.txtEspace_LatObstacle03.Text = ""
                    FrmPrincipale.txtResist_ThermObstacle04.Text = ""
                    FrmPrincipale.CboMateriau03.SelectedIndex = -1
                    FrmPrincipale.txtTe_obstacle03.Text = ""
                    FrmPrincipale.txtRe_obstacle03.Text = ""
                    FrmPrincipale.txtEm_obstacle03.Text = ""

				ElseIf JunkInt = 4 Then 
                    FrmPrincipale.TxtHauteurObstacle04.Text = ""
                    FrmPrincipale.txtLargeurObstacle04.Text = ""
                    FrmPrincipale.txtDistanceObstacle04.Text = ""
                    FrmPrincipale.txtEspace_HautObstacle04.Text = ""
                    FrmPrincipale.txtEspace_BasObstacle04.Text = ""
                    FrmPrincipale.txtEspace_LatObstacle04.Text = ""
                    FrmPrincipale.txtResist_ThermObstacle05.Text = ""
                    FrmPrincipale.CboMateriau04.SelectedIndex = -1
                    FrmPrincipale.txtTe_obstacle04.Text = ""
                    FrmPrincipale.txtRe_obstacle04.Text = ""
                    FrmPrincipale.txtEm_obstacle04.Text = ""
				End If
			Next JunkInt
			
            FrmPrincipale.txtRadiateur00.Text = ""
            FrmPrincipale.txtRadiateur01.Text = ""
            FrmPrincipale.txtRadiateur02.Text = ""
            FrmPrincipale.txtRadiateur03.Text = ""
            FrmPrincipale.txtRadiateur04.Text = ""

            ' Selects the sill option.
            FrmPrincipale.OptObstacle00.Checked = True
            FrmPrincipale.OptObstacle01.Checked = False
			' A heading line before the sill values is skipped.
			JunkString = LineInput((NumeFich))
			
			' Height, width and distance lines follow, each read after its label's closing quote.
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.TxtHauteurAllege.Text = StrTmp
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtLargeurAllege.Text = StrTmp
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtDistanceAllege.Text = StrTmp
			
			' One line is skipped before the three spacing lines.
			JunkString = LineInput((NumeFich))
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtEspace_HautAllege.Text = StrTmp
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtEspace_BasAllege.Text = StrTmp
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtEspace_LatAllege.Text = StrTmp
			
			' One line is skipped before the resistance line.
			JunkString = LineInput((NumeFich))
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtResist_ThermObstacle00.Text = StrTmp
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            ' CInt plus SelectedIndex: the value must be a valid item index of the tint combo.
            FrmPrincipale.CboTeinte.SelectedIndex = CInt(StrTmp)
			
			' One line is skipped before the three optical lines.
			JunkString = LineInput((NumeFich))
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtTe_Allege.Text = StrTmp
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtRe_Allege.Text = StrTmp
			
			JunkString = LineInput((NumeFich))
			Position = 0
			For cpt = 1 To 2
				PositionPrec = Position
				Position = InStr(PositionPrec + 1, JunkString, Chr(34), False)
			Next cpt
			
			StrTmp = Replace(Right(JunkString, Len(JunkString) - Position), ",", "")
            FrmPrincipale.txtEm_Allege.Text = StrTmp
			
		End If
		
		' Reached only when every expected line has been read; any lines after the last expected
		' one are ignored.
		FileClose(NumeFich)
	End Sub
End Module
