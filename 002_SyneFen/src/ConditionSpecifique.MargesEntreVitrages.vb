' Fills column 7 of the main form's condition grid, as strings, for rows 0 to 76, from the azimuth
' typed on the form, the shared flag flagLocauxClimatises and column 6 of the same grid. The
' routine first turns the entry into an angle folded into 0 to 180. It then writes fixed values
' for rows 0 to 4, and writes rows 5 to 76 as four-row blocks whose second row carries the varying
' value. Two passes then adjust what was just written: for angles outside 60 to 120, one ties rows
' 5 to 40 to their block's second row, and one always raises the second rows from 42 to 74 to at
' least 5. Both passes read the earlier writes, so they must stay after them.
Option Strict Off
Option Explicit On
Partial Module ConditionSpecifique
	
	
	''' <summary>
	''' Takes no parameters and returns nothing; its only output is column 7 of rows 0 to 76 of
	''' T_MSFlexGridCondition. The grid must already have at least 77 rows, since every index up to
	''' 76 is addressed directly.
	''' </summary>
	Public Sub CondSpecTi()
		
		'front
		
		Dim Azimut As Double
		' First row of each four-row block in rows 5 to 40: it takes the values 5, 9, ..., 37,
		' nine blocks in all.
		Dim Pas As Short
		' Second row of each block in rows 41 to 76: it takes the values 42, 46, ..., 74.
		Dim i As Short
		
		
		' Choice 0 takes the text as an angle in degrees, as typed.
		If FrmPrincipale.cboDisposition00.SelectedIndex = 0 Then
			Azimut = Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtDisposition11.Text))
		ElseIf FrmPrincipale.cboDisposition00.SelectedIndex = 1 Then 
			' Choice 1 takes the text as a percentage slope and turns it into degrees: atan(value
			' / 100) in radians, times 180 / pi, rounded to one decimal. For 100 this gives
			' atan(1) = 45.0. For 173 it gives about 59.97, which rounds to 60.0 and so falls
			' inside the 60 to 120 band.
			Azimut = Math.Round(System.Math.Atan(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.txtDisposition11.Text)) / 100) * 180 / System.Math.PI, 1)
		End If
		
		' Folds the angle into 0 up to below 180 so the band tests below deal with one half-turn
		' only. Mod on a Double keeps the fraction, so -200 becomes 200 Mod 180 = 20 and 240
		' becomes 60. Directions 180 apart therefore get the same margins.
		Azimut = System.Math.Abs(Azimut) Mod 180
'********************       Choix des marges entre deux vitrages
		FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(7).Value = "25" 	'10 mm
		FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(7).Value = "20" 	'4-12-4
		FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(7).Value = "20"	'6-12-4
		FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(7).Value = "25"	'10-15-10
		FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(7).Value = "20"	'6-12-4 AC
		
		
		' Rows 5 to 40 are written here as nine blocks of four rows (5-8, 9-12, ..., 37-40). The
		' first, third and fourth rows of each block always get 20 in this section; only the
		' second row (6, 10, ..., 38) differs between branches.
		If flagLocauxClimatises Then 	'Locaux climatises
			
			' Inclusive band, so 60 and 120 both count as inside. The test before the loop further
			' down is its exact complement.
			If Azimut >= 60 And Azimut <= 120 Then 	  	 'Nord et nord-ouest:				   
				' Inside the band with the flag set, each block's second row gets 25.
				FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(7).Value = "25"
				FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(7).Value = "25"
				FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(7).Value = "25"
				FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(7).Value = "25"
				FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(7).Value = "25"
				FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(7).Value = "25"
				FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(7).Value = "25"
				FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(7).Value = "25"
				FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(7).Value = "25"
				FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(7).Value = "20"
				
				
			Else 
				' Outside the band with the flag set, each block's second row gets 30 instead of
				' 25.
				FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(7).Value = "30"
				FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(7).Value = "30"
				FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(7).Value = "30"
				FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(7).Value = "30"
				FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(7).Value = "30"
				FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(7).Value = "30"
				FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(7).Value = "30"
				FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(7).Value = "30"
				FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(7).Value = "30"
				FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(7).Value = "20"
				FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(7).Value = "20"
				
				
			End If
			
			
		Else  		'Non Locaux climatises
			
			' Without the flag, the azimuth is not tested for these rows. Each block's second row
			' copies its own column 6 value, capped at 35.
			FrmPrincipale.T_MSFlexGridCondition.Rows(5).Cells(7).Value = "20"
			' IIf returns the column 6 cell's value as it stands when the number read from it is
			' 35 or less, and the string "35" otherwise. For example, a column 6 of "28" is copied
			' as "28", while one of "40" gives "35".
			FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(6).Cells(6).Value, "35") 		 'min 35
			FrmPrincipale.T_MSFlexGridCondition.Rows(7).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(8).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(9).Cells(7).Value = "20"
			' Same column 6 copy with the 35 cap, for the block starting at row 9; the rows 14 to
			' 38 below repeat it every fourth row.
			FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(10).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(11).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(12).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(13).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(14).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(15).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(16).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(17).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(18).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(19).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(20).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(21).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(22).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(23).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(24).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(25).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(26).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(27).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(28).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(29).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(30).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(31).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(32).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(33).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(34).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(35).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(36).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(37).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(38).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(39).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(40).Cells(7).Value = "20"
			
		End If
		
		' Runs only for angles outside the band, and after every row from 5 to 40 has been
		' written, because it reads the values just set. For angles inside the band, the blocks
		' keep their written values even when a copied column 6 value is below 5.
		If Azimut < 60 Or Azimut > 120 Then
			' Pas takes the values 5, 9, ..., 37, nine passes in all, each covering rows Pas to
			' Pas + 3. Row Pas + 1 is the block's second row.
			For Pas = 5 To 40 Step 4
				' Raises the second row to at least 5 first, so the ceiling then applied to the
				' other three rows of the block is never below 5.
				If Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(Pas + 1).Cells(7).Value)) < 5 Then
					FrmPrincipale.T_MSFlexGridCondition.Rows(Pas + 1).Cells(7).Value = "5"
				End If
				
				' The first row is lowered to the second row's value when larger, so no row in the
				' block exceeds it. Without the flag, a column 6 of "12" in row 6 gives row 6 =
				' "12", and rows 5, 7 and 8 then drop from 20 to "12". A column 6 of "3" gives row
				' 6 = "5" and rows 5, 7 and 8 = "5". With the flag set, the second row is 30,
				' above the 20s, so nothing changes.
				If Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(Pas).Cells(7).Value)) > Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(Pas + 1).Cells(7).Value)) Then
					FrmPrincipale.T_MSFlexGridCondition.Rows(Pas).Cells(7).Value = FrmPrincipale.T_MSFlexGridCondition.Rows(Pas + 1).Cells(7).Value
				End If
				
				' Same ceiling for the third row of the block.
				If Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(Pas + 2).Cells(7).Value)) > Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(Pas + 1).Cells(7).Value)) Then
					FrmPrincipale.T_MSFlexGridCondition.Rows(Pas + 2).Cells(7).Value = FrmPrincipale.T_MSFlexGridCondition.Rows(Pas + 1).Cells(7).Value
				End If
				
				' Same ceiling for the fourth row; what is copied is the second row's cell value
				' itself, not its parsed number.
				If Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(Pas + 3).Cells(7).Value)) > Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(Pas + 1).Cells(7).Value)) Then
					FrmPrincipale.T_MSFlexGridCondition.Rows(Pas + 3).Cells(7).Value = FrmPrincipale.T_MSFlexGridCondition.Rows(Pas + 1).Cells(7).Value
				End If
				
			Next 
		End If
		
		' Rows 41 to 76 form nine more four-row blocks (41-44, ..., 73-76), with the second row at
		' 42, 46, ..., 74. Here the band test comes first, so inside 60 to 120 the second rows get
		' 25 whether or not the flag is set, unlike rows 5 to 40.
		If Azimut >= 60 And Azimut <= 120 Then
			
			FrmPrincipale.T_MSFlexGridCondition.Rows(41).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(7).Value = "25"
			FrmPrincipale.T_MSFlexGridCondition.Rows(43).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(44).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(45).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(7).Value = "25"
			FrmPrincipale.T_MSFlexGridCondition.Rows(47).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(48).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(49).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(7).Value = "25"
			FrmPrincipale.T_MSFlexGridCondition.Rows(51).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(52).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(53).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(7).Value = "25"
			FrmPrincipale.T_MSFlexGridCondition.Rows(55).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(56).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(57).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(7).Value = "25"
			FrmPrincipale.T_MSFlexGridCondition.Rows(59).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(60).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(61).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(7).Value = "25"
			FrmPrincipale.T_MSFlexGridCondition.Rows(63).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(64).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(65).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(7).Value = "25"
			FrmPrincipale.T_MSFlexGridCondition.Rows(67).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(68).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(69).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(7).Value = "25"
			FrmPrincipale.T_MSFlexGridCondition.Rows(71).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(72).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(73).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(7).Value = "25"
			FrmPrincipale.T_MSFlexGridCondition.Rows(75).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(76).Cells(7).Value = "20"
			
		ElseIf flagLocauxClimatises Then 
			
			' Outside the band with the flag set, the second rows get 30.
			FrmPrincipale.T_MSFlexGridCondition.Rows(41).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(7).Value = "30"
			FrmPrincipale.T_MSFlexGridCondition.Rows(43).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(44).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(45).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(7).Value = "30"
			FrmPrincipale.T_MSFlexGridCondition.Rows(47).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(48).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(49).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(7).Value = "30"
			FrmPrincipale.T_MSFlexGridCondition.Rows(51).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(52).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(53).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(7).Value = "30"
			FrmPrincipale.T_MSFlexGridCondition.Rows(55).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(56).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(57).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(7).Value = "30"
			FrmPrincipale.T_MSFlexGridCondition.Rows(59).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(60).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(61).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(7).Value = "30"
			FrmPrincipale.T_MSFlexGridCondition.Rows(63).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(64).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(65).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(7).Value = "30"
			FrmPrincipale.T_MSFlexGridCondition.Rows(67).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(68).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(69).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(7).Value = "30"
			FrmPrincipale.T_MSFlexGridCondition.Rows(71).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(72).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(73).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(7).Value = "30"
			FrmPrincipale.T_MSFlexGridCondition.Rows(75).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(76).Cells(7).Value = "20"
			
		Else 
			
			' Outside the band without the flag, each second row copies its own column 6 value
			' capped at 35, as is done for rows 6 to 38.
			FrmPrincipale.T_MSFlexGridCondition.Rows(41).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(42).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(43).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(44).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(45).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(46).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(47).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(48).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(49).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(50).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(51).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(52).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(53).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(54).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(55).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(56).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(57).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(58).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(59).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(60).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(61).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(62).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(63).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(64).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(65).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(66).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(67).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(68).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(69).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(70).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(71).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(72).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(73).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(7).Value = IIf(Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(6).Value)) <= 35, FrmPrincipale.T_MSFlexGridCondition.Rows(74).Cells(6).Value, "35")
			FrmPrincipale.T_MSFlexGridCondition.Rows(75).Cells(7).Value = "20"
			FrmPrincipale.T_MSFlexGridCondition.Rows(76).Cells(7).Value = "20"
			
		End If
		
		' Runs for every azimuth and flag, but it can only change rows copied from column 6, since
		' 25 and 30 are already above 5. Unlike the loop for rows 5 to 40, the other three rows of
		' each block are not lowered to the second row. For example, a column 6 of "2" in row 42
		' gives row 42 = "2" and then "5", while rows 41, 43 and 44 stay at 20.
		For i = 42 To 74 Step 4
			' A value below 5 is replaced by the string "5"; values of 5 or more stay as written.
			If Val(Récup_Enregistrement_Params.getNum(FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(7).Value)) < 5 Then
				FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(7).Value = "5"
			End If
		Next 
		
		
	End Sub
End Module
