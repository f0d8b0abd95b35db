' Restores a saved study into the frmXPP50 form from a key/value file, reading one named key per
' control from section frmXPP50 and only acting when the stored Version is VD5.0. The reads go tab
' by tab: culture and language, the glazed wall, the frame, the glass layers and their property
' grids, the gas fractions, the opaque wall, the mobile protection, and the box. Last come the
' ventilated-gap settings from section VitVEntil, when a gas choice calls for them. Order matters,
' because some reads depend on values already applied: the glass count sets how many grid rows are
' read, the store check box gates the store fields, and the gas choices pick the ventilation slot.
' State is shared through form fields such as flag_LoadAllName, MyFileName, the gas fraction
' values and the LV_ arrays.
Option Strict OFF
Option Explicit On

Imports System.Math
Imports System.Globalization
Imports VB = Microsoft.VisualBasic
Partial Public Class frmXPP50
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Loads the study held in Filename into this form's controls and shared fields; nothing is
	''' returned. Every ReadIniFile1 call passes the control's or field's present value as its last
	''' argument, which serves as the value to fall back on. With Option Strict Off, each string
	''' that comes back is converted implicitly to the target type, such as Integer for
	''' SelectedIndex or Boolean for Checked.
	''' </summary>
	Sub LoadAllName_XPP50(ByRef aForm As System.Windows.Forms.Form, ByVal Filename As String, ByVal VuePatienterVisible As Boolean)
		
		' This flag is raised before any control changes and is cleared when the load ends,
		' whatever its outcome.
		flag_LoadAllName = True
		
		' MyFileName is stored before the version check, so it holds the new path even when the
		' file is not in VD5.0 format and nothing else loads.
		MyFileName = Filename
		
		Err.Clear()
		
		Dim tempPath As String
		tempPath = My.Application.Info.DirectoryPath
		tempPath = Replace(tempPath, "\bin", "", 1, 1)
		
		' The three gas flags are cleared before the version test, so they end up False even when
		' the rest of the load is skipped.
		flagGaz02_XPP50 = False
		flagGaz01_XPP50 = False
		flagGaz00_XPP50 = False
		Dim v As String
		Dim l As Short
		Dim Version As String = ""
		' Version starts as an empty string and is passed as the fallback, so a file without this
		' key yields "" and fails the test below.
		Version = ReadIniFile1(MyFileName, "frmXPP50", "Version", Version)
		
		Dim l00 As Integer
		Dim j00 As Integer
		Dim l01 As Integer
		Dim j01 As Integer
		Dim j02 As Integer
		Dim j03 As Integer
		Dim j04 As Integer
		Dim j05 As Integer
		
		Try
			
			' Only the exact string VD5.0 passes. Any other value skips every read below, leaves
			' the controls as they were and shows no message.
			If Version = "VD5.0" Then
				
				v = ""
				v = ReadIniFile1(MyFileName, "frmXPP50", "Culture", v)
				
				' An empty Culture key leaves Culture as Nothing so that the language fallback
				' below can decide. An unknown culture name makes CreateSpecificCulture throw,
				' which goes to the Catch and stops the load.
				If v = "" Then Culture = Nothing Else Culture = System.Globalization.CultureInfo.CreateSpecificCulture(v)
				
				Langage = ReadIniFile1(MyFileName, "frmXPP50", "Langage", "")
				' Langage is only consulted when no culture name was stored. For example, Culture
				' empty and Langage "Allemand" gives de-DE. A Langage value outside the four names
				' leaves Culture as Nothing.
				If Culture Is Nothing Then
					If Langage = "Français" Then
						Culture = System.Globalization.CultureInfo.CreateSpecificCulture("fr-FR")
					ElseIf Langage = "Anglais" Then 
						Culture = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
					ElseIf Langage = "Allemand" Then 
						Culture = System.Globalization.CultureInfo.CreateSpecificCulture("de-DE")
					ElseIf Langage = "Espagnol" Then 
						Culture = System.Globalization.CultureInfo.CreateSpecificCulture("es-ES")
					End If
				End If
				
				'Type

				With Me
					.txtInformations00.Text = ReadIniFile1(MyFileName, "frmXPP50", "txtInformations00.Text", .txtInformations00.Text)
					.txtInformations02.Text = ReadIniFile1(MyFileName, "frmXPP50", "txtInformations02.Text", .txtInformations02.Text)
					' The stored text holds each line break as the two characters backslash and n,
					' because the value is kept on one line. Here each pair is turned back into a
					' line feed.
					.txtInformations02.Text = .txtInformations02.Text.Replace("\n", vbLf)

					' A stored index outside the combo's item range throws. That jumps to the
					' Catch, so this control and every later one keep their old values. Each
					' change here also raises the control's events while flag_LoadAllName is still
					' True.
					.cbo_ParoiVitree_TypeDeParoiVitree.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_ParoiVitree_TypeDeParoiVitree.SelectedIndex", .cbo_ParoiVitree_TypeDeParoiVitree.SelectedIndex)
					' Check box keys must convert to Boolean, for example "True" or "False". Text
					' that does not convert throws InvalidCastException and ends the load through
					' the Catch.
					.chk_ParoiVitree_AvecPartieOpaque.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_ParoiVitree_AvecPartieOpaque.Checked", .chk_ParoiVitree_AvecPartieOpaque.Checked)
					.chk_ParoiVitree_ExistenceDunStore.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_ParoiVitree_ExistenceDunStore.Checked", .chk_ParoiVitree_ExistenceDunStore.Checked)
					.chk_ParoiVitree_AvecCoffreVoletRoulant.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_ParoiVitree_AvecCoffreVoletRoulant.Checked", .chk_ParoiVitree_AvecCoffreVoletRoulant.Checked)
					.rbn_ParoiVitree_Verticale.Checked = ReadIniFile1(MyFileName, "frmXPP50", "rbn_ParoiVitree_Verticale.Checked", .rbn_ParoiVitree_Verticale.Checked)
					.rbn_ParoiVitree_Inclinee.Checked = ReadIniFile1(MyFileName, "frmXPP50", "rbn_ParoiVitree_Inclinee.Checked", .rbn_ParoiVitree_Inclinee.Checked)
					.txt_ParoiVitree_Inclinee.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ParoiVitree_Inclinee.Text", .txt_ParoiVitree_Inclinee.Text)
					.txt_ParoiVitree_Hauteur.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ParoiVitree_Hauteur.Text", .txt_ParoiVitree_Hauteur.Text)
					.txt_ParoiVitree_Largeur.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ParoiVitree_Largeur.Text", .txt_ParoiVitree_Largeur.Text)
					.txt_ParoiVitree_SurfaceDeVitrage.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ParoiVitree_SurfaceDeVitrage.Text", .txt_ParoiVitree_SurfaceDeVitrage.Text)
					.txt_ParoiVitree_SurfaceOpaque.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ParoiVitree_SurfaceOpaque.Text", .txt_ParoiVitree_SurfaceOpaque.Text)
					.txt_ParoiVitree_SurfaceMenuiserie.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ParoiVitree_SurfaceMenuiserie.Text", .txt_ParoiVitree_SurfaceMenuiserie.Text)
					.txt_ParoiVitree_SurfaceCoffre.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ParoiVitree_SurfaceCoffre.Text", .txt_ParoiVitree_SurfaceCoffre.Text)

					.txt_Cadre_SurfaceAfDuCadre.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_Cadre_SurfaceAfDuCadre.Text", .txt_Cadre_SurfaceAfDuCadre.Text)
					.cbo_Cadre_TypeSaisie.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_Cadre_TypeSaisie.SelectedIndex", .cbo_Cadre_TypeSaisie.SelectedIndex)
					.cbo_Cadre_Materiaux.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_Cadre_Materiaux.SelectedIndex", .cbo_Cadre_Materiaux.SelectedIndex)
					.txt_Cadre_UfmoyenCadre.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_Cadre_UfmoyenCadre.Text", .txt_Cadre_UfmoyenCadre.Text)
					.cbo_Cadre_Intercalaire.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_Cadre_Intercalaire.SelectedIndex", .cbo_Cadre_Intercalaire.SelectedIndex)
					.cbo_Cadre_Liaison.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_Cadre_Liaison.SelectedIndex", .cbo_Cadre_Liaison.SelectedIndex)
					.cbo_Cadre_TypeAir.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_Cadre_TypeAir.SelectedIndex", .cbo_Cadre_TypeAir.SelectedIndex)
					.txt_Cadre_Psi.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_Cadre_Psi.Text", .txt_Cadre_Psi.Text)
					.chk_Cadre_AbsorptionConnue.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_Cadre_AbsorptionConnue.Checked", .chk_Cadre_AbsorptionConnue.Checked)
					.chk_Cadre_AbsorptionForfaitaire.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_Cadre_AbsorptionForfaitaire.Checked", .chk_Cadre_AbsorptionForfaitaire.Checked)
					.cbo_Cadre_AbsorptionForfaitaire.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_Cadre_AbsorptionForfaitaire.SelectedIndex", .cbo_Cadre_AbsorptionForfaitaire.SelectedIndex)
					' The typed absorption is read after the flat-rate choice, whose handlers copy the
					' flat-rate value into the same box. The same holds for the opaque wall and the box.
					.txt_Cadre_AbsorptionConnue.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_Cadre_AbsorptionConnue.Text", .txt_Cadre_AbsorptionConnue.Text)
					' The glass-count index is applied before the glazing grids, because the grid
					' loops below use it as their upper row bound.
					.cbo_Vitrage_NombreDeVerres.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_Vitrage_NombreDeVerres.SelectedIndex", .cbo_Vitrage_NombreDeVerres.SelectedIndex)
					.txt_Vitrage_SurfaceDeVitrage.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_Vitrage_SurfaceDeVitrage.Text", .txt_Vitrage_SurfaceDeVitrage.Text)
				End With
				
				' The combo text is emptied first so that assigning SelectedText puts the stored
				' name in place of the old text, not into it. After clearing, the fallback passed
				' is the now-empty selection.
				cboFabricant03.Text = String.Empty
				cboFabricant03.SelectedText = ReadIniFile1(MyFileName, "frmXPP50", "cboFabricant03.Text", cboFabricant03.SelectedText)
				
				cboFabricant02.Text = String.Empty
				cboFabricant02.SelectedText = ReadIniFile1(MyFileName, "frmXPP50", "cboFabricant02.Text", cboFabricant02.SelectedText)
				
				cboFabricant01.Text = String.Empty
				cboFabricant01.SelectedText = ReadIniFile1(MyFileName, "frmXPP50", "cboFabricant01.Text", cboFabricant01.SelectedText)
				
				cboFabricant00.Text = String.Empty
				cboFabricant00.SelectedText = ReadIniFile1(MyFileName, "frmXPP50", "cboFabricant00.Text", cboFabricant00.SelectedText)
				
				' Each gas combo is reset to its first entry, so a missing key falls back to index
				' 0 rather than to the previous study's choice.
				cboGaz00.SelectedIndex = 0
				
				cboGaz01.SelectedIndex = 0
				cboGaz02.SelectedIndex = 0
				
				cboGaz00.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cboGaz00.SelectedIndex", cboGaz00.SelectedIndex)
				cboGaz01.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cboGaz01.SelectedIndex", cboGaz01.SelectedIndex)
				cboGaz02.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cboGaz02.SelectedIndex", cboGaz02.SelectedIndex)
				
				lblPourcentageDAire02.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblPourcentageDAire02.Text", lblPourcentageDAire02.Text)
				lblPourcentageDAire01.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblPourcentageDAire01.Text", lblPourcentageDAire01.Text)
				lblPourcentageDAire00.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblPourcentageDAire00.Text", lblPourcentageDAire00.Text)
				cboEpaisseurDeLame00.Text = ReadIniFile1(MyFileName, "frmXPP50", "cboEpaisseurDeLame00.Text", cboEpaisseurDeLame00.Text)
				' The stored gas text is applied after the stored index, so when both keys exist
				' the text is the last value written to the combo.
				cboGaz00.Text = ReadIniFile1(MyFileName, "frmXPP50", "cboGaz00.Text", cboGaz00.Text)
				
				cboEpaisseurDeLame01.Text = ReadIniFile1(MyFileName, "frmXPP50", "cboEpaisseurDeLame01.Text", cboEpaisseurDeLame01.Text)
				cboGaz01.Text = ReadIniFile1(MyFileName, "frmXPP50", "cboGaz01.Text", cboGaz01.Text)
				cboEpaisseurDeLame02.Text = ReadIniFile1(MyFileName, "frmXPP50", "cboEpaisseurDeLame02.Text", cboEpaisseurDeLame02.Text)
				cboGaz02.Text = ReadIniFile1(MyFileName, "frmXPP50", "cboGaz02.Text", cboGaz02.Text)
				lblDesignation03.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblDesignation03.Text", lblDesignation03.Text)
				lblDesignation02.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblDesignation02.Text", lblDesignation02.Text)
				lblDesignation01.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblDesignation01.Text", lblDesignation01.Text)
				lblDesignation00.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblDesignation00.Text", lblDesignation00.Text)
				lblEpaisseurDeVerre03.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblEpaisseurDeVerre03.Text", lblEpaisseurDeVerre03.Text)
				lblEpaisseurDeVerre02.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblEpaisseurDeVerre02.Text", lblEpaisseurDeVerre02.Text)
				lblEpaisseurDeVerre01.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblEpaisseurDeVerre01.Text", lblEpaisseurDeVerre01.Text)
				lblEpaisseurDeVerre00.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblEpaisseurDeVerre00.Text", lblEpaisseurDeVerre00.Text)
				lblEpaisseurTotal.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblEpaisseurTotal.Text", lblEpaisseurTotal.Text)
				txtComposition03.Text = ReadIniFile1(MyFileName, "frmXPP50", "txtComposition03.Text", txtComposition03.Text)
				txtComposition02.Text = ReadIniFile1(MyFileName, "frmXPP50", "txtComposition02.Text", txtComposition02.Text)
				txtComposition01.Text = ReadIniFile1(MyFileName, "frmXPP50", "txtComposition01.Text", txtComposition01.Text)
				txtComposition00.Text = ReadIniFile1(MyFileName, "frmXPP50", "txtComposition00.Text", txtComposition00.Text)
				lblTypeRech03.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblTypeRech03.Text", lblTypeRech03.Text)
				lblTypeRech02.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblTypeRech02.Text", lblTypeRech02.Text)
				lblTypeRech01.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblTypeRech01.Text", lblTypeRech01.Text)
				lblTypeRech00.Text = ReadIniFile1(MyFileName, "frmXPP50", "lblTypeRech00.Text", lblTypeRech00.Text)
				
				With Me
					.txt_Vitrage_GrandeLgSomme.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_Vitrage_GrandeLgSomme.Text", .txt_Vitrage_GrandeLgSomme.Text)
					.txt_Vitrage_CoefficientUgMoyen.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_Vitrage_CoefficientUgMoyen.Text", .txt_Vitrage_CoefficientUgMoyen.Text)
				End With
				
				' Rows 0 through the glass-count index are read, so index 1 reads two rows and
				' index -1 reads none. The grid must hold at least that many rows, or Rows.Item
				' throws and the load stops in the Catch.
				For l00 = 0 To cbo_Vitrage_NombreDeVerres.SelectedIndex
					For j00 = 1 To 7
						' Keys use 1-based rows with the column after an underscore. Row 0, column
						' 3 reads grdCarEne_Vitrages.set_TextMatrix1_3. Columns 1 to 7 are read
						' and column 0 is left as it is.
						T_grdCarEne_Vitrages.Rows.Item(l00).Cells(j00).Value = ReadIniFile1(MyFileName, "frmXPP50", "grdCarEne_Vitrages.set_TextMatrix" & (l00 + 1).ToString & "_" & (j00).ToString, T_grdCarEne_Vitrages.Rows.Item(l00).Cells(j00).Value)
					Next 
				Next 
				
				For l01 = 0 To cbo_Vitrage_NombreDeVerres.SelectedIndex
					For j01 = 0 To 4
						' The light grid uses the same key pattern but reads columns 0 to 4. For
						' example, row 1, column 0 reads grdCarLum_Vitrages.set_TextMatrix2_0.
						T_grdCarLum_Vitrages.Rows.Item(l01).Cells(j01).Value = ReadIniFile1(MyFileName, "frmXPP50", "grdCarLum_Vitrages.set_TextMatrix" & (l01 + 1).ToString & "_" & (j01).ToString, T_grdCarLum_Vitrages.Rows.Item(l01).Cells(j01).Value)
					Next 
				Next 
				
				' The nine gas values are form fields, not controls, so they are restored as they
				' stand. Nothing here recomputes them from the gas combos.
				val00_Argon = ReadIniFile1(MyFileName, "frmXPP50", "val00_Argon", val00_Argon)
				val00_Krypton = ReadIniFile1(MyFileName, "frmXPP50", "val00_Krypton", val00_Krypton)
				val00_Xenon = ReadIniFile1(MyFileName, "frmXPP50", "val00_Xenon", val00_Xenon)
				val01_Argon = ReadIniFile1(MyFileName, "frmXPP50", "val01_Argon", val01_Argon)
				val01_Krypton = ReadIniFile1(MyFileName, "frmXPP50", "val01_Krypton", val01_Krypton)
				val01_Xenon = ReadIniFile1(MyFileName, "frmXPP50", "val01_Xenon", val01_Xenon)
				val02_Argon = ReadIniFile1(MyFileName, "frmXPP50", "val02_Argon", val02_Argon)
				val02_Krypton = ReadIniFile1(MyFileName, "frmXPP50", "val02_Krypton", val02_Krypton)
				val02_Xenon = ReadIniFile1(MyFileName, "frmXPP50", "val02_Xenon", val02_Xenon)
				
				With Me
					.txt_ParoiOpaque_SurfaceOpaque.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ParoiOpaque_SurfaceOpaque.Text", .txt_ParoiOpaque_SurfaceOpaque.Text)
					.txt_ParoiOpaque_Lp.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ParoiOpaque_Lp.Text", .txt_ParoiOpaque_Lp.Text)
					.chk_ParoiOpaque_UpSaisir.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_ParoiOpaque_UpSaisir.Checked", .chk_ParoiOpaque_UpSaisir.Checked)
					.chk_ParoiOpaque_UpCalculer.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_ParoiOpaque_UpCalculer.Checked", .chk_ParoiOpaque_UpCalculer.Checked)
				End With
				
				frmPanComplexe_XPP50.Close()
				
				With Me
					.txt_ParoiOpaque_SaisisUpUtile.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ParoiOpaque_SaisisUpUtile.Text", .txt_ParoiOpaque_SaisisUpUtile.Text)
					.cbo_ParoiOpaque_TypePanneau.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_ParoiOpaque_TypePanneau.SelectedIndex", .cbo_ParoiOpaque_TypePanneau.SelectedIndex)
					.cbo_ParoiOpaque_Lamda.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_ParoiOpaque_Lamda.SelectedIndex", .cbo_ParoiOpaque_Lamda.SelectedIndex)
					.txt_ParoiOpaque_Psi.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ParoiOpaque_Psi.Text", .txt_ParoiOpaque_Psi.Text)
					.chk_ParoiOpaque_AbsorptionOpaque.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_ParoiOpaque_AbsorptionOpaque.Checked", .chk_ParoiOpaque_AbsorptionOpaque.Checked)
					.chk_ParoiOpaque_AbsorptionForfaitaire.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_ParoiOpaque_AbsorptionForfaitaire.Checked", .chk_ParoiOpaque_AbsorptionForfaitaire.Checked)
					.cbo_ParoiOpaque_AbsorptionForfaitaire.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_ParoiOpaque_AbsorptionForfaitaire.SelectedIndex", .cbo_ParoiOpaque_AbsorptionForfaitaire.SelectedIndex)
					.txt_ParoiOpaque_AbsorptionOpaque.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ParoiOpaque_AbsorptionOpaque.Text", .txt_ParoiOpaque_AbsorptionOpaque.Text)
				End With
				
				
				' Protection Mobile Tab
				cboStore02.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cboStore02.SelectedIndex", cboStore02.SelectedIndex)
				
				' A hidden cboStore04 keeps its present index, and its key is not read at all.
				If cboStore04.Visible = True Then
					cboStore04.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cboStore04.SelectedIndex", cboStore04.SelectedIndex)
				End If
				
				' This test uses the store check box already restored from the file earlier in the
				' load. Fields inside this block are only read when that stored value is True.
				If chk_ParoiVitree_ExistenceDunStore.Checked = True Then
					cboStore03.Text = ""
					cboStore03.SelectedItem = ReadIniFile1(MyFileName, "frmXPP50", "cboStore03.Text", cboStore03.SelectedItem)
					
					frmChooseStore.Close()
					frmSaisieStoVolet_XPP50.Close()
					
					txtStore10.Text = ReadIniFile1(MyFileName, "frmXPP50", "txtStore10.Text", txtStore10.Text)
					txtStore04.Text = ReadIniFile1(MyFileName, "frmXPP50", "txtStore04.Text", txtStore04.Text)
					
				End If
				
				txt_ProtectionMobile_DistanceStoreVitrage.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ProtectionMobile_DistanceStoreVitrage.Text", txt_ProtectionMobile_DistanceStoreVitrage.Text)
				txtStore05.Text = ReadIniFile1(MyFileName, "frmXPP50", "txtStore05.Text", txtStore05.Text)
				cbo_ProtectionMobile_Possition.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_ProtectionMobile_Possition.SelectedIndex", cbo_ProtectionMobile_Possition.SelectedIndex)
				
				' The tint text key is read only to test whether it is empty. When it is empty,
				' the tint combo is left untouched. Otherwise its text is cleared and the stored
				' index is applied.
				If ReadIniFile1(MyFileName, "frmXPP50", "cbo_ProtectionMobile_TeinteDesLames.Text", cbo_ProtectionMobile_TeinteDesLames.SelectedText) = "" Then
				Else
					cbo_ProtectionMobile_TeinteDesLames.Text = ""
					cbo_ProtectionMobile_TeinteDesLames.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_ProtectionMobile_TeinteDesLames.SelectedIndex", cbo_ProtectionMobile_TeinteDesLames.SelectedIndex)
				End If
				
				chk_ProtectionMobile_CaracteristiquesDonne.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_ProtectionMobile_CaracteristiquesDonne.Checked", chk_ProtectionMobile_CaracteristiquesDonne.Checked)
				chk_ProtectionMobile_CaracteristiquesMatrices.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_ProtectionMobile_CaracteristiquesMatrices.Checked", chk_ProtectionMobile_CaracteristiquesMatrices.Checked)
				cbo_ProtectionMobile_InclinaisonDesLames.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_ProtectionMobile_InclinaisonDesLames.SelectedIndex", cbo_ProtectionMobile_InclinaisonDesLames.SelectedIndex)
				cbo_ProtectionMobile_AngleDeProfilreel.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_ProtectionMobile_AngleDeProfilreel.SelectedIndex", cbo_ProtectionMobile_AngleDeProfilreel.SelectedIndex)
				
				txt_ProtectionMobile_LargeurLame.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ProtectionMobile_LargeurLame.Text", txt_ProtectionMobile_LargeurLame.Text)
				txt_ProtectionMobile_DistanceAxes.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ProtectionMobile_DistanceAxes.Text", txt_ProtectionMobile_DistanceAxes.Text)
				
				txt_ProtectionMobile_Haut.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ProtectionMobile_Haut.Text", txt_ProtectionMobile_Haut.Text)
				txt_ProtectionMobile_Lateraux.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ProtectionMobile_Lateraux.Text", txt_ProtectionMobile_Lateraux.Text)
				txt_ProtectionMobile_Bas.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ProtectionMobile_Bas.Text", txt_ProtectionMobile_Bas.Text)
				cboTypeSaisie.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cboTypeSaisie.SelectedIndex", cboTypeSaisie.SelectedIndex)
				cboClassePermeabilite.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cboClassePermeabilite.SelectedIndex", cboClassePermeabilite.SelectedIndex)
				cboTypeFermetures.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cboTypeFermetures.SelectedIndex", cboTypeFermetures.SelectedIndex)
				txt_ProtectionMobile_LaResistance.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_ProtectionMobile_LaResistance.Text", txt_ProtectionMobile_LaResistance.Text)

				' The store grids have a single row, row 0. Their keys always use row 1 and the
				' column, for example grdCarEnerg_Store.set_TextMatrix1_6 for the last energy
				' column.
				For j02 = 0 To 6
					T_grdCarEnerg_Store.Rows.Item(0).Cells(j02).Value = ReadIniFile1(MyFileName, "frmXPP50", "grdCarEnerg_Store.set_TextMatrix1_" & j02.ToString, T_grdCarEnerg_Store.Rows.Item(0).Cells(j02).Value)
				Next 
				
				For j03 = 0 To 4
					T_grdCarLum_Store.Rows.Item(0).Cells(j03).Value = ReadIniFile1(MyFileName, "frmXPP50", "grdCarLum_Store.set_TextMatrix1_" & j03.ToString, T_grdCarLum_Store.Rows.Item(0).Cells(j03).Value)
				Next 

				' The vertical venetian grids follow the same single-row pattern: seven energy
				' columns and five light columns.
				For j04 = 0 To 6
					T_grdCarEnergVenitVert.Rows.Item(0).Cells(j04).Value = ReadIniFile1(MyFileName, "frmXPP50", "grdCarEnergVenitVert.set_TextMatrix1_" & j04.ToString, T_grdCarEnergVenitVert.Rows.Item(0).Cells(j04).Value)
				Next 
				
				For j05 = 0 To 4
					T_grdCarLumiVenitVert.Rows.Item(0).Cells(j05).Value = ReadIniFile1(MyFileName, "frmXPP50", "grdCarLumiVenitVert.set_TextMatrix1_" & j05.ToString, T_grdCarLumiVenitVert.Rows.Item(0).Cells(j05).Value)
				Next 
				
				'Coffre Tab
				txt_Coffre_SurfaceAcDuCoffre.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_Coffre_SurfaceAcDuCoffre.Text", txt_Coffre_SurfaceAcDuCoffre.Text)
				txt_Coffre_Coefficient.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_Coffre_Coefficient.Text", txt_Coffre_Coefficient.Text)
				chk_Coffre_AbsorptionCoffre.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_Coffre_AbsorptionCoffre.Checked", chk_Coffre_AbsorptionCoffre.Checked)
				chk_Coffre_AbsorptionForfaitaire.Checked = ReadIniFile1(MyFileName, "frmXPP50", "chk_Coffre_AbsorptionForfaitaire.Checked", chk_Coffre_AbsorptionForfaitaire.Checked)
				cbo_Coffre_AbsorptionForfaitaire.SelectedIndex = ReadIniFile1(MyFileName, "frmXPP50", "cbo_Coffre_AbsorptionForfaitaire.SelectedIndex", cbo_Coffre_AbsorptionForfaitaire.SelectedIndex)
				' The typed box absorption is read last of the box fields, after the flat-rate
				' check box and combo, in the same order as the frame and opaque wall.
				txt_Coffre_AbsorptionCoffre.Text = ReadIniFile1(MyFileName, "frmXPP50", "txt_Coffre_AbsorptionCoffre.Text", txt_Coffre_AbsorptionCoffre.Text)

				' The ventilated-gap data is read only when at least one gas combo sits at index
				' 2.
				If cboGaz00.SelectedIndex = 2 Or cboGaz01.SelectedIndex = 2 Or cboGaz02.SelectedIndex = 2 Then
					
					Dim ll00 As Short
					' Each matching combo sets l to 2 minus its position, and a later match
					' overwrites an earlier one. cboGaz00 maps to 2, cboGaz01 to 1 and cboGaz02 to
					' 0. For example, if cboGaz00 and cboGaz01 are both at index 2, the loop ends
					' with l = 1.
					For ll00 = 0 To 2
						If ll00 = 0 Then
							If cboGaz00.SelectedIndex = 2 Then
								l = 2 - ll00
							End If
						ElseIf ll00 = 1 Then 
							If cboGaz01.SelectedIndex = 2 Then
								l = 2 - ll00
							End If
						ElseIf ll00 = 2 Then 
							If cboGaz02.SelectedIndex = 2 Then
								l = 2 - ll00
							End If
						End If
					Next ll00

					' These keys come from section VitVEntil and carry no slot number. The single
					' stored set is written into whichever array slot l chose.
					LV_Forcee_XPP50 = ReadIniFile1(Filename, "VitVEntil", "LV_Forcee_XPP50", LV_Forcee_XPP50)
					LV_Naturelle_XPP50 = ReadIniFile1(Filename, "VitVEntil", "LV_Naturelle_XPP50", LV_Naturelle_XPP50)
					LV_Respirant_XPP50 = ReadIniFile1(Filename, "VitVEntil", "LV_Respirant_XPP50", LV_Respirant_XPP50)

					' The forced-ventilation flag picks which group of settings is read. The Else
					' group also reads LV_Tab_Forcee_XPP50.
					If LV_Forcee_XPP50 = True Then
						LV_Tab_Forcee_XPP50(l) = ReadIniFile1(Filename, "VitVEntil", "LV_Tab_Forcee_XPP50", LV_Tab_Forcee_XPP50(l))
						' Val reads a leading number with a period as the decimal separator,
						' whatever the culture. Text with no leading number gives 0.
						LV_Tab_ForTemp_XPP50(l) = Val(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_ForTemp_XPP50", LV_Tab_ForTemp_XPP50(l)))
						LV_Tab_ForDebit_XPP50(l) = Val(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_ForDebit_XPP50", LV_Tab_ForDebit_XPP50(l)))
						LV_Tab_ForRej_XPP50(l) = Val(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_ForRej_XPP50", LV_Tab_ForRej_XPP50(l)))
					Else
						LV_Tab_Forcee_XPP50(l) = ReadIniFile1(Filename, "VitVEntil", "LV_Tab_Forcee_XPP50", LV_Tab_Forcee_XPP50(l))
						LV_Tab_NatVent_XPP50(l) = Val(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_NatVent_XPP50", LV_Tab_NatVent_XPP50(l)))
						LV_Tab_NatRej_XPP50(l) = Val(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_NatRej_XPP50", LV_Tab_NatRej_XPP50(l)))
						LV_Tab_Bas_XPP50(l) = Val(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_Bas_XPP50", LV_Tab_Bas_XPP50(l)))
						LV_Tab_Haut_XPP50(l) = Val(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_Haut_XPP50", LV_Tab_Haut_XPP50(l)))
						LV_Tab_Lat_XPP50(l) = Val(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_Lat_XPP50", LV_Tab_Lat_XPP50(l)))
						boolOptLameDaire02_XPP50 = ReadIniFile1(Filename, "VitVEntil", "boolOptLameDaire02_XPP50", boolOptLameDaire02_XPP50)
						' The slot's breathing flag is copied from the shared
						' boolOptLameDaire02_XPP50 value just read.
						LV_Tab_Respirant_XPP50(l) = boolOptLameDaire02_XPP50

						' The scalar lateral, top and bottom values are refreshed from the slot
						' just filled, so they match the loaded study.
						LV_Lat_XPP50 = LV_Tab_Lat_XPP50(l)
						LV_Haut_XPP50 = LV_Tab_Haut_XPP50(l)
						LV_Bas_XPP50 = LV_Tab_Bas_XPP50(l)
					End If

				End If
					
				' Once all values are in place, the view returns to the glazed-wall tab.
				TabControlXPP50.SelectedTab = Tab_ParoiVitree

				' The base size of 866 by 550 is scaled by ratioDPI, and CInt rounds halves to
				' even. With ratioDPI 1.25, 1082.5 becomes 1082 and 687.5 becomes 688.
				Me.Size = New System.Drawing.Size(CInt(866 * ratioDPI), CInt(550 * ratioDPI))
				flag_LoadAllName = False
				
			End If
		Catch ex As Exception
			
			' Any exception from a read, conversion or grid access lands here. Values already
			' applied stay in the form, and values not yet read keep their previous study's
			' contents.
			MsgBox(TradText438, MsgBoxStyle.OkOnly, "XP P50-777")
			
		Finally
			flag_LoadAllName = False
		End Try
		
	End Sub
End Class
