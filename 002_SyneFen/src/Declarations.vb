Option Strict Off
Option Explicit On
''' <summary>
''' Globals shared by the whole program: paths, version, language, options, flags, snow and wind
''' values, blind values, spectral ids, workshop arrays, drawing colours, pens and fonts, 3D view
''' state, the XP P50 ventilated-gap values and the translated strings.
''' </summary>
Public Module Declarations

    '------------------------- Paths, version, environment -------------------------
    Public PATHTEMP As String
    Public Langage As String
    Public culture As System.Globalization.CultureInfo
    ' Version used by FrmPatienter when the build leaves "$VerShort$" (FrmPatienter.vb:11-13).
    Public textVersion As String = "VD5.2"
    Public numberVersion As String = "5.2"
    Public Revision As String = ""
    Public dateVersion As String = ""
    ''' <summary>
    ''' FrmPrincipale's composition redraws test this against six exact strings ("WinXP", "WinXP64",
    ''' "WinVista", "WinVista64", "Win7" and "Win764") to choose the margin sum taken off the window
    ''' width. Any other value, Nothing included, falls to the default sum, which is the XP sum plus
    ''' one pixel.
    ''' </summary>
    Public OSVersion As String
    ''' <summary>
    ''' When True, the same redraws take one more pixel off that margin sum. With every margin at 3
    ''' and padding at 0, Win7 then loses 23 pixels instead of 22, and an unlisted OS string loses
    ''' 17 instead of 16.
    ''' </summary>
    Public Bool64bit As Boolean
    Public ratioDPI As Single = 1
    Public sPathSave As String

    '------------------------- Print options -------------------------
    Public Option_ImpressionDetails, Option_ImpressionSynthese, Option_ImpressionResultats As Short
    Public TEMP1 As Short
    Public flagPDF As Boolean

    '------------------------- Flags -------------------------
    Public isVDLoaded, isXPP50Showing As Boolean
    Public Mod_Obst, Mod_Vit_Ventil_OK, Mod_Joint_Scellement_OK As Boolean
    Public Auto_txtInfos_Projet As Boolean
    Public Test_Lame_store, Test_saisie_du_vitrage As Boolean
    Public flagTextChange As Boolean
    Public flagGaz00, flagGaz01, flagGaz02 As Boolean
    Public flagGaz00_XPP50, flagGaz01_XPP50, flagGaz02_XPP50 As Boolean
    Public flagLocauxClimatises As Boolean
    Public flagSpectra, flagSpectraGlobal, flagButtonSpectraGlobal As Boolean
    ''' <summary>
    ''' No_Vitrage_NodeClick and Composition redraw the glazing graphic only when this equals 1. The
    ''' starting value 0 and any other number leave the drawing as it is.
    ''' </summary>
    Public CompVerre_Des_Auto As Short
    Public boolOptLameDaire02 As Boolean
    ' Set by the composition forms when they are dragged out or back (frmCompositionVitrage.ZoomEtTranslation.vb, frmCompositionVitrage3D.vb).
    Public nFlag_CompositioonVitrage As Boolean
    ' True while the main window shows the 3D composition.
    Public nFlag_DarwCompositioonVitrage_3D As Boolean

    '------------------------- Snow and wind -------------------------
    Public Altitude_tot_projet As Double
    Public Inclinaison_projet, inclin As Double
    Public Pno_normale, Pno_extreme, Pno_accidentelle As Double
    Public Pn_normale, Pn_extreme, Pn_accidentelle As Double
    Public S0_N84_normale, S0_min_N84_normale, S0_min_N84_accidentelle As Double
    Public Versant As Short
    Public Ks_site_expo As String
    Public Ce1, Ci1, C1, Ce2, Ci2, C2 As Double
    ''' <summary>
    ''' The upper bound 2 gives three elements, indices 0 to 2, all 0 at start.
    ''' </summary>
    Public Coefal(2) As Double

    '------------------------- Blinds -------------------------
    Public Te_Lame_Store_venitien, Re1_Lame_Store_venitien, Abe1_Lame_Store_venitien, Emn1_Lame_Store_venitien As Double
    Public Re2_Lame_Store_venitien, Abe2_Lame_Store_venitien, Emn2_Lame_Store_venitien As Double
    Public Tl_Lame_Store_venitien, Rl1_Lame_Store_venitien, Abl1_Lame_Store_venitien, Rl2_Lame_Store_venitien, Abl2_Lame_Store_venitien As Double
    Public Te_Store_venitien, Re1_Store_venitien, Abe1_Store_venitien, Emn1_Store_venitien As Double
    Public Re2_Store_venitien, Abe2_Store_venitien, Emn2_Store_venitien As Double
    Public Tl_Store_venitien, Rl1_Store_venitien, Abl1_Store_venitien, Rl2_Store_venitien, Abl2_Store_venitien As Double
    Public Position_lame As String
    Public typeStore As String
    ''' <summary>
    ''' Declared without bounds, this array is Nothing until it is assigned or ReDim'd. Reading its
    ''' Length or an element before then throws NullReferenceException.
    ''' </summary>
    Public CarEner_sto() As String
    ' Blind position remembered per glass count (cboNbVerre holds 1 to 4).
    Public positionArray() As Short = {1, 2, 3, 4}
    ''' <summary>
    ''' Upper bound 3 gives four slots that all start at 0, unlike positionArray above, whose four
    ''' slots start at 1 to 4.
    ''' </summary>
    Public positionArray1(3) As Short
    Public positionArray_XPP50() As Short = {1, 2, 3, 4}
    ''' <summary>
    ''' The XP P50 pair has the same layout: four slots at 0 here, against 1 to 4 in
    ''' positionArray_XPP50.
    ''' </summary>
    Public positionArray1_XPP50(3) As Short

    '------------------------- Spectral data and identifiers -------------------------
    Public glassID, glassID_Spectral00, glassID_Spectral01, glassID_Spectral02, glassID_Spectral03, glassID_Assembly As Integer
    Public id_spectral_store, spectral_store_index, storeID As Integer
    ''' <summary>
    ''' Four slots, indices 0 to 3, all 0 at start; the Byte array on the next line has the same
    ''' bound.
    ''' </summary>
    Public arrayGlassID(3) As Integer
    Public arrCboFabricant_Inverse(3) As Byte
    Public inverse_the_face_store As Byte
    Public strNameTableSQL As String = "spectral_energy"
    Public titleSpectra, pathCalculSpectral As String
    Public index_ComboFilm As Integer
    Public indexFabricant00, indexFabricant01, indexFabricant02, indexFabricant03 As Integer
    Public IndexFabricant_Spectra As Short

    '------------------------- Glass workshop -------------------------
    Public Atelier_Vitrage As Short
    Public NumForm As Short
    ''' <summary>
    ''' These bounds give two, three and five slots. arrSpectral_ModifEpaisseurVerre and
    ''' arrSpectral_ModifEpaisseurVerreFeuil below use the same bounds 1 and 2, so an index valid in
    ''' one array of each pair is valid in the other.
    ''' </summary>
    Public arrGlassID_ModifEpaisseurVerre(1) As Integer
    Public arrGlassID_ModifEpaisseurVerreFeuil(2) As Integer
    Public arrGlassID_CoupleVerreFilmColle(4) As Integer
    Public arrGlassID_CoupleVerreFilmCoucheConnue(4) As Integer
    Public arrGlassID_CoupleVerreFilmRemplacerVerre(4) As Integer
    ''' <summary>
    ''' Upper bound 0 gives a single slot, index 0.
    ''' </summary>
    Public arrModule1_Inverse(0) As Byte
    Public arrModule2_Inverse(1) As Byte
    Public arrModule3_Inverse(3), arrModule4_Inverse(3), arrModule5_Inverse(3) As Byte
    ''' <summary>
    ''' Bound 9 gives ten slots, indices 0 to 9, the same range as comp_Module6.
    ''' </summary>
    Public arrModule6_Inverse(9) As Byte
    ''' <summary>
    ''' String array elements start as Nothing, not as empty strings. Calling a String method such
    ''' as Trim on an unfilled element throws.
    ''' </summary>
    Public arrModule3_Epsilon(3), arrModule4_Epsilon(3), arrModule5_Epsilon(3) As String
    Public arrSpectral_ModifEpaisseurVerre(1) As Boolean
    Public arrSpectral_ModifEpaisseurVerreFeuil(2) As Boolean
    Public comp_Module6(9) As String
    Public comp_Module66 As String
    Public comp_Module5 As String
    Public Existance_Couche, Existance_Couche_Feuill As Boolean
    Public Pos_film_ini, Pos_film_fin, Pos_Couche_verre_supp As Short
    Public Pos_Couche_extraite_ini, Pos_Couche_extraite_fin As Short
    Public Pos_Feuill_ini, Pos_Feuill_fin, Pos_Couche_Feuill_verre_supp As Short

    '------------------------- Drawing -------------------------
    ' Initial colours are those of the "Default color" menu (frmCompositionVitrage.ZoomEtTranslation.vb).
    Public BackGround_color As Color = Color.FromArgb(255, 255, 255)
    Public Vitrage_color As Color = Color.FromArgb(255, 128, 0)
    Public Border_color As Color = Color.FromArgb(0, 128, 255)
    Public Store_color As Color = Color.FromArgb(153, 0, 0)
    Public Solar_color As Color = Color.FromArgb(255, 255, 0)
    Public FilmColor As Color = Color.FromArgb(255, 64, 64)
    Public Text_color As Color = Color.Black
    ''' <summary>
    ''' With no initializer, these hold the default Color, Color.Empty, with all four components 0,
    ''' until code assigns them.
    ''' </summary>
    Public Superieur_Color, Intermediaire_Color, Inferieur_Color, Poteau_Color, Cloison_Color, Allege_Color As Color
    Public str_StoreColor As String = ""
    ''' <summary>
    ''' Each font is created once, before the module is first used, and is held for the life of the
    ''' program. The two are separate objects with equal settings, so pointing one name at a new
    ''' font leaves the other unchanged.
    ''' </summary>
    Public Vitrage_font As Font = New Font("Microsoft Sans Serif", 8.25!)
    Public Glazing_font As Font = New Font("Microsoft Sans Serif", 8.25!)
    ' Initial pens are those of the "Automatic" choices in FormatData.vb.
    Public the_pen_line As Pen = New Pen(Color.Blue, 1)
    Public thePen_Coordinate As Pen = New Pen(Color.Black, 1)
    Public thePen_AxisX As Pen = New Pen(Color.Blue, 1)
    Public thePen_AxisY As Pen = New Pen(Color.Blue, 1)
    Public colorText As Color = Color.Black
    Public brushText As SolidBrush = New SolidBrush(Color.Black)
    ''' <summary>
    ''' A brush of Color.Transparent has alpha 0, so filling with it leaves whatever is underneath
    ''' visible.
    ''' </summary>
    Public brushBackground As SolidBrush = New SolidBrush(Color.Transparent)
    Public Count_zoomin_Virtage1 As Double = 1
    Public Count_zoomin_Virtage2 As Double = 1
    Public Count_zoomout_Virtage1 As Double = 1
    Public Count_zoomout_Virtage2 As Double = 1
    ''' <summary>
    ''' Single fields with no initializer start at 0.
    ''' </summary>
    Public Count_tranlation_axisX, Count_tranlation_axisY As Single
    ' Row = pane 1 to 4; column 1 = pane thickness, columns 2 to 6 = sheets.
    Public Verre_Renamed(4, 6) As Double
    ''' <summary>
    ''' Bounds 4 and 2 give rows 0 to 4 and columns 0 to 2, fifteen cells all 0 at start.
    ''' </summary>
    Public Emn(4, 2) As Double
    ' 3D view, values of the reset button (frmCompositionVitrage3D.vb).
    Public RotateLeft As Integer = 150
    Public RotateRight As Integer = 10
    Public ZoomIn As Integer = -160
    Public iMouseLocationX, iMouseLocationY As Integer
    ' The transparency slider starts at 20.
    Public iTransparent As Single = 0.2!
    ''' <summary>
    ''' Draw_frmCompositionVitrage_Disposition and _Obstacle set iLocationXComposition to the sum of
    ''' the two dock-site widths, so sites 200 and 250 pixels wide put the window at x = 450. Each
    ''' FrmPrincipale redraw that calls Show then reads the window's Width and Height back into the
    ''' other two.
    ''' </summary>
    Public iLocationXComposition, iWidthComposition, iHeightComposition As Integer

    '------------------------- XP P50 ventilated gap -------------------------
    Public LV_Forcee_XPP50, LV_Naturelle_XPP50, LV_Respirant_XPP50, boolOptLameDaire02_XPP50 As Boolean
    ''' <summary>
    ''' Each _Tab_ array in this section has upper bound 2, giving three slots, and sits beside a
    ''' scalar of the same name without _Tab_.
    ''' </summary>
    Public LV_Tab_Forcee_XPP50(2), LV_Tab_Respirant_XPP50(2) As Boolean
    Public LV_NatRej_XPP50, LV_NatVent_XPP50 As Short
    Public LV_Tab_NatRej_XPP50(2), LV_Tab_NatVent_XPP50(2) As Short
    Public LV_Lat_XPP50, LV_Bas_XPP50, LV_Haut_XPP50, LV_ForDebit_XPP50, LV_ForTemp_XPP50, LV_ForRej_XPP50 As Double
    Public LV_Tab_Lat_XPP50(2), LV_Tab_Bas_XPP50(2), LV_Tab_Haut_XPP50(2) As Double
    Public LV_Tab_ForDebit_XPP50(2), LV_Tab_ForTemp_XPP50(2), LV_Tab_ForRej_XPP50(2) As Double
    Public Index_Lame_Ventile_XPP50 As Short

    '------------------------- Other -------------------------
    Public Contrainte_cisaillemt_admis, Module_Elsatic_Mastic, Deformation_ang_admis As Double
    ' Continent, country, state and city chosen on the world map; slot 0 = 1 once chosen.
    Public SaveMapWorldData(4) As Integer
    ''' <summary>
    ''' Bound 11 gives twelve slots, indices 0 to 11.
    ''' </summary>
    Public frmSelectvalue_ArrayMonth(11) As String
    Public frmSelectvalue_Month As String
    ' Help-file settings; Multilingue.vb clears Fichier_Config when the file is missing.
    Public Structure CDDBLngConfig
        Public Fichier_Config As String
    End Structure
    ''' <summary>
    ''' CDDBLngConfig is a Structure, a value type. Copying CDDBLng_Config into a local variable
    ''' gives an independent copy, and changes made to that copy do not reach this field.
    ''' </summary>
    Public CDDBLng_Config As CDDBLngConfig

    '------------------------- Translated strings (filled by Traduction_Divers) -------------------------
    Public sfrmCompositionVitrage3D_Text As String
    ''' <summary>
    ''' Every TradText string is Nothing until Traduction_Divers fills it, so a label given one of
    ''' them before that shows no text.
    ''' </summary>
    Public TradText001, TradText002, TradText003, TradText004, TradText005, TradText006, TradText007, TradText008 As String
    Public TradText009, TradText010, TradText011, TradText012, TradText013, TradText014, TradText015, TradText016 As String
    Public TradText017, TradText018, TradText019, TradText020, TradText021, TradText022, TradText023, TradText024 As String
    Public TradText025, TradText026, TradText027, TradText028, TradText029, TradText030, TradText031, TradText032 As String
    Public TradText033, TradText034, TradText035, TradText036, TradText037, TradText038, TradText039, TradText040 As String
    Public TradText041, TradText042, TradText043, TradText044, TradText045, TradText046, TradText047, TradText048 As String
    Public TradText049, TradText050, TradText051, TradText052, TradText053, TradText054, TradText055, TradText056 As String
    Public TradText057, TradText058, TradText059, TradText060, TradText061, TradText062, TradText063, TradText064 As String
    Public TradText065, TradText066, TradText067, TradText068, TradText069, TradText070, TradText071, TradText072 As String
    Public TradText073, TradText074, TradText075, TradText076, TradText077, TradText078, TradText079, TradText080 As String
    Public TradText081, TradText082, TradText083, TradText084, TradText085, TradText086, TradText087, TradText088 As String
    Public TradText089, TradText090, TradText091, TradText092, TradText093, TradText094, TradText095, TradText096 As String
    Public TradText097, TradText098, TradText099, TradText100, TradText101, TradText102, TradText103, TradText104 As String
    Public TradText105, TradText106, TradText107, TradText108, TradText109, TradText110, TradText111, TradText112 As String
    Public TradText113, TradText114, TradText115, TradText116, TradText117, TradText118, TradText119, TradText120 As String
    Public TradText121, TradText122, TradText123, TradText124, TradText125, TradText126, TradText127, TradText128 As String
    Public TradText129, TradText130, TradText131, TradText132, TradText133, TradText134, TradText135, TradText136 As String
    Public TradText137, TradText138, TradText139, TradText140, TradText141, TradText142, TradText143, TradText144 As String
    Public TradText145, TradText146, TradText147, TradText148, TradText149, TradText150, TradText151, TradText152 As String
    Public TradText153, TradText154, TradText155, TradText156, TradText157, TradText158, TradText159, TradText160 As String
    Public TradText161, TradText162, TradText163, TradText164, TradText165, TradText166, TradText167, TradText168 As String
    Public TradText169, TradText170, TradText171, TradText172, TradText173, TradText174, TradText175, TradText176 As String
    Public TradText177, TradText178, TradText179, TradText180, TradText181, TradText182, TradText183, TradText184 As String
    Public TradText185, TradText186, TradText187, TradText188, TradText189, TradText190, TradText191, TradText192 As String
    Public TradText193, TradText194, TradText195, TradText196, TradText197, TradText198, TradText199, TradText200 As String
    Public TradText201, TradText202, TradText203, TradText204, TradText205, TradText206, TradText207, TradText208 As String
    ''' <summary>
    ''' No_Disposition_NodeClick puts TradText211 and TradText212 on lblDisposition03 and
    ''' lblDisposition04 when any counted gap is over 30, and TradText213 and TradText214 otherwise.
    ''' All four must be filled before that node is clicked, or the labels stay blank.
    ''' </summary>
    Public TradText209, TradText210, TradText211, TradText212, TradText213, TradText214, TradText215, TradText216 As String
    Public TradText217, TradText218, TradText219, TradText220, TradText221, TradText222, TradText223, TradText224 As String
    Public TradText225, TradText226, TradText227, TradText228, TradText229, TradText230, TradText231, TradText232 As String
    Public TradText233, TradText234, TradText235, TradText236, TradText237, TradText238, TradText239, TradText240 As String
    Public TradText241, TradText242, TradText243, TradText244, TradText245, TradText246, TradText247, TradText248 As String
    Public TradText249, TradText250, TradText251, TradText252, TradText253, TradText254, TradText255, TradText256 As String
    Public TradText257, TradText258, TradText259, TradText260, TradText261, TradText262, TradText263, TradText264 As String
    Public TradText265, TradText266, TradText267, TradText268, TradText269, TradText270, TradText271, TradText272 As String
    Public TradText273, TradText274, TradText275, TradText276, TradText277, TradText278, TradText279, TradText280 As String
    Public TradText281, TradText282, TradText283, TradText284, TradText285, TradText286, TradText287, TradText288 As String
    Public TradText289, TradText290, TradText291, TradText292, TradText293, TradText294, TradText295, TradText296 As String
    Public TradText297, TradText298, TradText299, TradText300, TradText301, TradText302, TradText303, TradText304 As String
    Public TradText305, TradText306, TradText307, TradText308, TradText309, TradText310, TradText311, TradText312 As String
    Public TradText313, TradText314, TradText315, TradText316, TradText317, TradText318, TradText319, TradText320 As String
    Public TradText321, TradText322, TradText323, TradText324, TradText325, TradText326, TradText327, TradText328 As String
    ''' <summary>
    ''' The numbering has gaps. TradText332 here, and further down 361, 364 to 399, 442, 472 to 475
    ''' and 497 to 500, are not declared, so with Option Explicit On any use of those names fails to
    ''' compile.
    ''' </summary>
    Public TradText329, TradText330, TradText331, TradText333, TradText334, TradText335, TradText336, TradText337 As String
    Public TradText338, TradText339, TradText340, TradText341, TradText342, TradText343, TradText344, TradText345 As String
    Public TradText346, TradText347, TradText348, TradText349, TradText350, TradText351, TradText352, TradText353 As String
    Public TradText354, TradText355, TradText356, TradText357, TradText358, TradText359, TradText360, TradText362 As String
    Public TradText363, TradText400, TradText401, TradText402, TradText403, TradText404, TradText405, TradText406 As String
    Public TradText407, TradText408, TradText409, TradText410, TradText411, TradText412, TradText413, TradText414 As String
    Public TradText415, TradText416, TradText417, TradText418, TradText419, TradText420, TradText421, TradText422 As String
    Public TradText423, TradText424, TradText425, TradText426, TradText427, TradText428, TradText429, TradText430 As String
    Public TradText431, TradText432, TradText433, TradText434, TradText435, TradText436, TradText437, TradText438 As String
    Public TradText439, TradText440, TradText441, TradText443, TradText444, TradText445, TradText446, TradText447 As String
    Public TradText448, TradText449, TradText450, TradText451, TradText452, TradText453, TradText454, TradText455 As String
    Public TradText456, TradText457, TradText458, TradText459, TradText460, TradText461, TradText462, TradText463 As String
    Public TradText464, TradText465, TradText466, TradText467, TradText468, TradText469, TradText470, TradText471 As String
    Public TradText476, TradText477, TradText478, TradText479, TradText480, TradText481, TradText482, TradText483 As String
    Public TradText484, TradText485, TradText486, TradText487, TradText488, TradText489, TradText490, TradText491 As String
    Public TradText492, TradText493, TradText494, TradText495, TradText496, TradText501, TradText502, TradText503 As String
    Public TradText504, TradText505, TradText506, TradText507, TradText508, TradText509, TradText510, TradText511 As String
    Public TradText512, TradText513, TradText514, TradText515, TradText516, TradText517, TradText518, TradText519 As String
    Public TradText520, TradText521, TradText522, TradText523 As String
    Public TradText_AbsorptionEnergyMustBeBetween0And100, TradText_ButtonText_GeneratePDF, TradText_ButtonText_Next As String
    Public TradText_InclinationBetween0And90, TradText_LaSurfaceDeLaBaieNe, TradText_NumberFormatIncorrect As String
    Public TradText_PleaseSelectStore, TradText_PleaseSelectVitrage, TradText_ValueCantBeSmallOrEqualToZero As String
    Public TradText_ValueCantBeSmallThanZero, TradText_ValueWidthOrHeightCantBeSmallOrEqualToZero As String

End Module
