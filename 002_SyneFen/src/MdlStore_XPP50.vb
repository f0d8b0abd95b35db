' Loads store records from tab-separated .vdd files into the T_grdBaseStore grid of
' frmRechercheStore_XPP50, keeping only lines that match the items selected in that form's search
' lists. Three public routines each walk one folder under PATHTEMP (Toile, Venitien, Volet) and
' pass every .vdd file to RemplirTableStore_XPP50, which filters on supplier and store.
' RemplirTableStore_frmXPP50 reads a single file the same way but lets the caller choose how many
' of supplier, store and designation must match. Both readers number new rows after the grid's
' current row count, so rows from successive files carry one continuous sequence.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Module MdlStore_XPP50
	
	''' <summary>
	''' Scans the Toile folder and appends matching rows from each of its .vdd files to the grid;
	''' the Venitien and Volet routines below differ only in the folder they scan.
	''' </summary>
	Public Sub RemplirStore_XPP50()
		
		Dim FileName As String
		Dim StrLine As String
		Dim NumLigne As Short
		Dim Eof As Short
		
		NumLigne = 1
		Eof = 0
		
		StrLine = ""

        '-------  Toiles    --------------------------------------------------------------
        FileName = Dir(PATHTEMP + "\Base Utilisateur\Stores\Toile\*.vdd", FileAttribute.Normal)
		While FileName <> ""
			
			' The Dir wildcard is only a first filter; the name must also contain ".vdd", compared
			' without regard to case.
			If InStr(FileName, ".vdd", CompareMethod.Text) > 0 Then
				Dim NumFichier As Short
				Dim EmplacementFichierVDD As String
				' FreeFile gives an unused file number; this handle is only used for the
				' line-count pass and stays open until after the reader returns, while the reader
				' opens the same path again under its own number in shared read mode.
				NumFichier = FreeFile
                EmplacementFichierVDD = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & FileName
				FileOpen(NumFichier, EmplacementFichierVDD, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
				
				Do While Not VB.EOF(NumFichier)
					StrLine = LineInput(NumFichier)
					Eof = Eof + 1
				Loop 
				
				' NumLigne takes the reader's returned row count; the reader does not use the
				' value passed in, since it takes its starting number from the grid.
				NumLigne = RemplirTableStore_XPP50(EmplacementFichierVDD, NumLigne)
				FileClose(NumFichier)
			End If
			
			' Dir with no argument returns the next name of the enumeration started above, and ""
			' when none is left, which ends the loop; it must run on every pass, including for
			' skipped names.
			FileName = Dir()
		End While 
	End Sub

	''' <summary>
	''' Same scan as RemplirStore_XPP50, over the Venitien folder.
	''' </summary>
	Public Sub RemplirStoreVenitien_XPP50()
		
		Dim FileName As String
		Dim StrLine As String
		Dim NumLigne As Short
		Dim Eof As Short
		
		NumLigne = 1
		Eof = 0
		
		StrLine = ""

        '----------  Vénitiens
        FileName = Dir(PATHTEMP + "\Base Utilisateur\Stores\Venitien\*.vdd", FileAttribute.Normal)
		While FileName <> ""
			
			If InStr(FileName, ".vdd", CompareMethod.Text) > 0 Then
				Dim NumFichier As Short
				Dim EmplacementFichierVDD As String
				NumFichier = FreeFile
                EmplacementFichierVDD = PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & FileName
				FileOpen(NumFichier, EmplacementFichierVDD, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
				
				Do While Not VB.EOF(NumFichier)
					StrLine = LineInput(NumFichier)
					Eof = Eof + 1
				Loop 
				
				NumLigne = RemplirTableStore_XPP50(EmplacementFichierVDD, NumLigne)
				FileClose(NumFichier)
			End If
			
			FileName = Dir()
		End While 
	End Sub

	''' <summary>
	''' Same scan as RemplirStore_XPP50, over the Volet folder.
	''' </summary>
	Public Sub RemplirStoreVolet_XPP50()
		
		Dim FileName As String
		Dim StrLine As String
		Dim NumLigne As Short
		Dim Eof As Short
		
		NumLigne = 1
		Eof = 0
		
		StrLine = ""

        '----------- Volets 
        FileName = Dir(PATHTEMP + "\Base Utilisateur\Stores\Volet\*.vdd", FileAttribute.Normal)
		While FileName <> ""
			
			If InStr(FileName, ".vdd", CompareMethod.Text) > 0 Then
				Dim NumFichier As Short
				Dim EmplacementFichierVDD As String
				NumFichier = FreeFile
                EmplacementFichierVDD = PATHTEMP & "\Base Utilisateur\Stores\Volet\" & FileName
				FileOpen(NumFichier, EmplacementFichierVDD, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
				
				Do While Not VB.EOF(NumFichier)
					StrLine = LineInput(NumFichier)
					Eof = Eof + 1
				Loop 
				
				NumLigne = RemplirTableStore_XPP50(EmplacementFichierVDD, NumLigne)
				FileClose(NumFichier)
			End If
			
			FileName = Dir()
		End While 
	End Sub
	
	''' <summary>
	''' Reads one .vdd file and adds a grid row for each line whose first two fields equal the
	''' selected supplier and store, returning the grid's last row number after the file. FileName
	''' is the full path and is stored in each row; NumLigne is not read.
	''' </summary>
	Private Function RemplirTableStore_XPP50(ByRef FileName As String, ByRef NumLigne As Short) As Short
		Dim Valeur As Object
		
		Dim StrLine As String
		Dim Eof As Integer
		Dim NumFichier As Short

		Dim NumRow As Integer

        ' Row numbering continues after the rows already in the grid: with 5 rows present and two
        ' matching lines, the new rows get 6 and 7 and the function returns 7.
        If (frmRechercheStore_XPP50.T_grdBaseStore.RowCount = 0) Then

            NumRow = 0
        Else
            NumRow = frmRechercheStore_XPP50.T_grdBaseStore.RowCount
        End If


        StrLine = ""
        NumFichier = FreeFile
        
        FileOpen(NumFichier, FileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

        Try
            If (frmRechercheStore_XPP50.T_grdBaseStore.RowCount = 0) Then

                NumRow = 0
            Else
                NumRow = frmRechercheStore_XPP50.T_grdBaseStore.RowCount
            End If


            Do While Not VB.EOF(NumFichier)
                StrLine = LineInput(NumFichier)

                Eof = Eof + 1

                Valeur = Split(StrLine, vbTab)
                ReDim Preserve Valeur(19)

                ' Tabs are removed from the selected list texts before comparing, because a field
                ' produced by splitting on tabs can never contain one.
                If Valeur(0) = Replace(frmRechercheStore_XPP50.listRechercheFournisseur.SelectedItem.ToString(), vbTab, "") And Valeur(1) = Replace(frmRechercheStore_XPP50.listRechercheStore.SelectedItem.ToString(), vbTab, "") Then

                    ' Of the matching lines, only those whose field 18, passed through
                    ' Récup_Enregistrement_Params.getNum, yields "0" or "1" are shown.
                    If Récup_Enregistrement_Params.getNum(Valeur(18)) = "0" Or Récup_Enregistrement_Params.getNum(Valeur(18)) = "1" Then
                        NumRow = NumRow + 1

                        Dim Ligne(26) As String
                        Ligne(0) = NumRow
                        Ligne(1) = Valeur(0)
                        Ligne(2) = Valeur(1)
                        Ligne(3) = Valeur(2)
                        Ligne(4) = Valeur(3)
                        Ligne(5) = Valeur(9)
                        Ligne(6) = Valeur(10)
                        ' Columns 7, 9, 12 and 15 are derived as 100 minus two fields, with Option
                        ' Strict Off converting the text to numbers: fields 9 = 20 and 10 = 30
                        ' give column 7 = 50. A field that is not numeric raises an exception,
                        ' handled below.
                        Ligne(7) = 100 - Valeur(9) - Valeur(10)
                        Ligne(8) = Valeur(11)
                        Ligne(9) = 100 - Valeur(9) - Valeur(11)
                        Ligne(10) = Valeur(4)
                        Ligne(11) = Valeur(5)
                        Ligne(12) = 100 - Valeur(4) - Valeur(5)
                        Ligne(13) = Valeur(6)
                        Ligne(14) = Valeur(7)
                        Ligne(15) = 100 - Valeur(4) - Valeur(7)
                        Ligne(16) = Valeur(8)
                        Ligne(17) = Valeur(14)
                        Ligne(18) = Valeur(15)
                        If UBound(Valeur) < 19 Then
                            Ligne(19) = "#104E8B"
                            Ligne(20) = 0
                            Ligne(21) = 0
                        Else
                            Ligne(19) = Valeur(17)
                            Ligne(20) = Valeur(18)
                            Ligne(21) = Valeur(19)
                        End If
                        ' Column 22 keeps the source path and column 26 the 1-based line number
                        ' within that file, so a row can be traced back to its line.
                        Ligne(22) = FileName
                        Ligne(23) = Valeur(12)
                        Ligne(24) = Valeur(13)
                        Ligne(25) = Valeur(16)
                        Ligne(26) = CStr(Eof)

                        frmRechercheStore_XPP50.T_grdBaseStore.Rows.Add(Ligne)
                    End If
                End If
            Loop

        Catch ex As Exception
            ' Any exception, including one from a search list with no selected item, stops reading
            ' this file after a message naming it; rows already added stay in the grid and the
            ' file is still closed below.
            MsgBox(FileName & " : " & ex.Message, MsgBoxStyle.Exclamation)
        End Try

        FileClose(NumFichier)
        ' CShort requires the final row count to fit in a Short.
        RemplirTableStore_XPP50 = CShort(NumRow)

    End Function

	''' <summary>
	''' Public variant of the reader where NumLigne sets the match level: 1 compares the supplier
	''' only, 2 supplier and store, 3 also the designation selected in ListRechercheDesignation. Any
	''' other value matches no line, so nothing is added and the grid's current row count is
	''' returned.
	''' </summary>
	Public Function RemplirTableStore_frmXPP50(ByRef FileName As String, ByRef NumLigne As Short) As Short
		Dim Valeur As Object
		
		Dim StrLine As String
		Dim Eof As Integer
		Dim Repetition As Boolean
		Dim NumFichier As Short
		
		Dim NumRow As Integer


        If (frmRechercheStore_XPP50.T_grdBaseStore.RowCount = 0) Then

            NumRow = 0
		Else
            NumRow = frmRechercheStore_XPP50.T_grdBaseStore.RowCount
		End If
		
		StrLine = ""
		NumFichier = FreeFile
		
		FileOpen(NumFichier, FileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

        Try

            If (frmRechercheStore_XPP50.T_grdBaseStore.RowCount = 0) Then
                NumRow = 0
            Else
                NumRow = frmRechercheStore_XPP50.T_grdBaseStore.RowCount
            End If

            Do While Not VB.EOF(NumFichier)

                StrLine = LineInput(NumFichier)
                Eof = Eof + 1

                Valeur = Split(StrLine, vbTab)

                ReDim Preserve Valeur(19)


                Repetition = False

                ' Repetition is reset for each line and set to True only by the branch for the
                ' chosen level.
                If NumLigne = 1 Then
                    If Valeur(0) = Replace(frmRechercheStore_XPP50.listRechercheFournisseur.SelectedItem.ToString(), vbTab, "") Then
                        Repetition = True
                    Else
                        Repetition = False
                    End If
                ElseIf NumLigne = 2 Then
                    If Valeur(0) = Replace(frmRechercheStore_XPP50.listRechercheFournisseur.SelectedItem.ToString(), vbTab, "") And Valeur(1) = Replace(frmRechercheStore_XPP50.listRechercheStore.SelectedItem.ToString(), vbTab, "") Then
                        Repetition = True
                    Else
                        Repetition = False
                    End If
                ElseIf NumLigne = 3 Then
                    If Valeur(0) = Replace(frmRechercheStore_XPP50.listRechercheFournisseur.SelectedItem.ToString(), vbTab, "") And Valeur(1) = Replace(frmRechercheStore_XPP50.listRechercheStore.SelectedItem.ToString(), vbTab, "") And Valeur(2) = Replace(frmRechercheStore_XPP50.ListRechercheDesignation.SelectedItem.ToString(), vbTab, "") Then
                        Repetition = True
                    Else
                        Repetition = False
                    End If
                End If

                If Repetition Then

                    If Récup_Enregistrement_Params.getNum(Valeur(18)) = "0" Or Récup_Enregistrement_Params.getNum(Valeur(18)) = "1" Then
                        NumRow = NumRow + 1

                        Dim Ligne(26) As String
                        Ligne(0) = NumRow
                        Ligne(1) = Valeur(0)
                        Ligne(2) = Valeur(1)
                        Ligne(3) = Valeur(2)
                        Ligne(4) = Valeur(3)
                        Ligne(5) = Valeur(9)
                        Ligne(6) = Valeur(10)
                        Ligne(7) = 100 - Valeur(9) - Valeur(10)
                        Ligne(8) = Valeur(11)
                        Ligne(9) = 100 - Valeur(9) - Valeur(11)
                        Ligne(10) = Valeur(4)
                        Ligne(11) = Valeur(5)
                        Ligne(12) = 100 - Valeur(4) - Valeur(5)
                        Ligne(13) = Valeur(6)
                        Ligne(14) = Valeur(7)
                        Ligne(15) = 100 - Valeur(4) - Valeur(7)
                        Ligne(16) = Valeur(8)
                        Ligne(17) = Valeur(14)
                        Ligne(18) = Valeur(15)
                        If UBound(Valeur) < 19 Then
                            Ligne(19) = "#104E8B"
                            Ligne(20) = 0
                            Ligne(21) = 0
                        Else
                            Ligne(19) = Valeur(17)
                            Ligne(20) = Valeur(18)
                            Ligne(21) = Valeur(19)
                        End If
                        Ligne(22) = FileName
                        Ligne(23) = Valeur(12)
                        Ligne(24) = Valeur(13)
                        Ligne(25) = Valeur(16)
                        Ligne(26) = CStr(Eof)

                        ' Rows are built exactly as in RemplirTableStore_XPP50, so a change to the
                        ' column layout has to be made in both readers.
                        frmRechercheStore_XPP50.T_grdBaseStore.Rows.Add(Ligne)
                    End If


                End If

            Loop

        Catch ex As Exception
            MsgBox(FileName & " : " & ex.Message, MsgBoxStyle.Exclamation)
        End Try


        FileClose(NumFichier)
		RemplirTableStore_frmXPP50 = CShort(NumRow)
		
	End Function
End Module
