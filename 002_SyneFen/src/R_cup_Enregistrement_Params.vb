Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Module Récup_Enregistrement_Params
	
	''' <summary>
	''' In VB.NET both i and j are Short, not only j. Dim at module level makes them private to this
	''' module, so every routine here shares the same two counters.
	''' </summary>
	Dim i, j As Short
	'----------------------------Paramètres Généraux ------------------------   Unité
	Public C_Projet, C_Vitrage, C_Descrip, C_Descrip2, C_Descrip3 As String 'OK
	'---------- Onglet impression ---------------------------------------------- OK
	Public C_Energ, C_Lum, C_Ug, C_UB, C_FSG, C_FSB, C_TMax, C_CT As Boolean '--
	Public C_DTU39, C_CF As Boolean '----------------------------------------- --
	Public C_JoinScell, C_CollVEC, C_InterpretNF As Boolean 'con ven------ -- OK
	Public Impression_PDF As Integer
	
	'-------------------------Variables Vitrages-------------------------------------
	'---------------Nature des composants du vitrage (NUMVER) ----------------
	Public V_Fab(), V_Design(), V_Ep() As String 'N° fabricant, Designation, Ep. -- OK
	''' <summary>
	''' An upper bound of 3 gives four slots, 0 to 3, although only slots 0 and 1 are described.
	''' </summary>
	Public V_Res_Rech(3) As String 'Type de Résultats(0) et Type de Recherche(1) -- OK
	Public V_NbComp() As Byte 'Nombre de composants d'un ensemble
	Public V_EpC(,) As Single 'Epaisseur des composants de chaque ensemble
	'-------Propriétés des verres isolés du vitrage(TAMPON) -------------------
	Public V_Te1(), V_Re1(), V_Re2(), V_Emn1(), V_Emn2() As Byte '
	Public V_Tl1(), V_Rl1(), V_Rl2() As Byte '-----------------------------------
	Public V_Ab1E(), V_Ab2E(), V_Ab1L(), V_Ab2L() As Byte
	'----------------------Connaissance vitrage (TAMPON)------------------------
	Public V_EpTotal As Short 'épaisseur totale du vitrage
	Public V_Vitr_Equil As Boolean '-------------- vitrage équilibré ?
	Public D_TempFab, D_AltFab As Single '-------Pression Partielle du Gaz----------
	Public V_Var_Pression, V_Pression_Compl As Single
	''' <summary>
	''' Declared Object, so with Option Strict Off each member access on it is resolved at run time
	''' and a wrong member name only fails when that line executes.
	''' </summary>
	Public A_index As Object
	'Altitude de Fabrication
	Public N_Gaz As Byte 'nombre de gaz
	Public G_Ep() As Single 'Epaisseur de gaz
	Public G_Argon(), G_Krypton(), G_SF6(), G_Xenon() As Byte 'nature et % des gaz
	Public G_Argon_tmp(), G_Krypton_tmp(), G_Xenon_tmp() As Byte
	'Trame intercalaire Switch et Placo
	Public G_TypeLame() As Short
	Public G_Ventil, G_TypeVent As Boolean
	Public G_LameVent As Byte
	Public G_Débit, G_TempVent As Single
	Public G_RejetVent, G_alimVent As Boolean
	Public G_EspHaut, G_EspLat, G_Espbas As Single
	'------------------------Lame Ventilée Forcée----------------------------
	Public LV_Forcee As Boolean
	''' <summary>
	''' An upper bound of 2 gives three entries, indices 0 to 2, in each LV_Tab_ array; each scalar
	''' LV_ field has a matching three-slot table.
	''' </summary>
	Public LV_Tab_Forcee(2) As Boolean
	Public LV_Respirant As Boolean
	Public LV_Tab_Respirant(2) As Boolean
	Public LV_Naturelle As Boolean
	Public LV_Tab_Naturelle(2) As Boolean
	Public LV_NatRej As Short
	Public LV_Tab_NatRej(2) As Short
	Public LV_NatVent As Short
	Public LV_Tab_NatVent(2) As Short
	Public LV_Lat As Double
	Public LV_Tab_Lat(2) As Double
	Public LV_Bas As Double
	Public LV_Tab_Bas(2) As Double
	Public LV_Haut As Double
	Public LV_Tab_Haut(2) As Double
	Public LV_ForDebit As Double
	Public LV_Tab_ForDebit(2) As Double
	Public LV_ForTemp As Double
	Public LV_Tab_ForTemp(2) As Double
	Public LV_ForRej As Double
	Public LV_Tab_ForRej(2) As Double
	']]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]FIN ADD-IN]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]]
	
	
	'---------------------------Onglet Dimensions------------------------------------
	Public D_H, D_L As Double 'Hauteur, Largeur, Pente -------------------- cm -----
	Public D_Pente As Double
	Public D_Unitpente As Boolean 'Unité de Pente --------------------- V - T - %---
	'-----------------------Appuis et Vis A Vitrages-----------------------------
	'Type Vis à verre
	Public D_TypAppuis_Ext, D_TypAppuis_Int As Byte
	Public D_Appuis_Ext(), D_Vea_Ext() As Boolean
	Public D_VInterieur_Exist As Boolean
	Public D_Appuis_Int(), D_Vea_Int() As Boolean
	'Inertherm
	Public D_Inertherm_Ext, D_Inertherm_Int As Short 'Posit intertherm 0=non  1=Ext 2=Int
	Public D_Coulis As Boolean '--------------------------------- Coulis ext/int ------
	Public D_Fix As Boolean '------- traitement des points d'appuis de vitrage -----
	'----------------------- Caracteristiques menuiserie fixe-----------------------
	Public D_Sigma As Double '-------------------------- Largeur barrette menuiserie
	Public D_U_menuiserie As Double '---------------------------- coeff U menuiserie
	Public D_F_Abs_menuiserie As Double '--------------------- Facteur Absorption U
	Public D_Nu_interieur As Boolean '------------------------------ Encadrement mixte
	Public D_BorDecal As Boolean '------------------------------------- Bord décalés
	Public D_FaceColl As Boolean
	Public D_HC, D_LC As Short
	Public D_Cadre As Boolean 'Cadre métallique
	Public D_NonCale As Boolean 'Vitrage non calé
	Public D_CondForf As Short
	Public D_TempVer As Single
	Public D_TempCad As Single
	'-----------------------Mastic et Joint d'étanchéité------------------------------
	Public D_Mastic_Coll As Short
	Public D_Nom_Mastic As String
	Public D_Contr_Certif, D_Coef_Form, D_Def_Angl_Admi As Double
	Public D_LameDaireVentile As Boolean
	'------------------------------------Calage--------------------------------------
	Public Calage_Vitrages, D_Nbre_appuis As Double
	''' <summary>
	''' Held as text, unlike the numeric support fields around it; arithmetic on it goes through an
	''' implicit conversion that throws InvalidCastException when the text is not a number.
	''' </summary>
	Public D_Largeur_libre As String
	Public D_Cdt_appuis_Verre_ext As Double
	Public D_Cdt_appuis_Verre_int As Double
	'Stores
	Public S_SoreExist As Boolean
	Public N_Store As Byte
	Public S_Posit As Short
	Public S_DistStoreVit As Single
	Public S_Mouv_Store As Short 'distance maximale de mouvement suivant
	Public S_EspPeriph_Lat As Single
	Public S_EspPeriph_Bas As Single
	Public S_EspPeriph_Haut As Single
	Public S_Type As Boolean
	'Propriétés des Stores
	Public S_Fab, S_Gamme, S_Design As String
	Public S_Inclin As String
	Public S_Haut_Soleil As Double
	Public S_Pourcent_Diffus As Single
	Public S_TeinteFace_1_et_2 As String
	Public S_TeinteFace_2 As String
	Public S_Porosite As Single
	Public S_Position_Lame_Vent As Short
	Public S_TrE, S_Re1E, S_Emn1E, S_Re2E, S_Emn2E As Byte
	Public S_Ab1E, S_Ab2E, S_TrL, S_Re1L, S_Re2L, S_Ab1L, S_Ab2L As Byte
	'Propriétés des Films
	Public SVF_TrE, SVF_Re1E, SVF_Emn1E, SVF_Re2E, SVF_Emn2E As Byte
	Public SVF_Ab1E, SVF_Ab2E, SVF_TrL, SVF_Re1L, SVF_Re2L, SVF_Ab1L, SVF_Ab2L As Byte
	'Propriétés Tampon Vénitien toutes caractéristiques
	Public ST_TrE, ST_ReE_1, ST_AbE_1, ST_EmnE_1, ST_ReE_2, ST_AbE_2, ST_EmnE_2 As Double
	Public ST_TrL, ST_ReL_1, ST_AbL_1, ST_ReL_2, ST_AbL_2, ST_Ouv As Double
	Public ST_Poids, ST_Epaisseur As Double
	Public ST_fab, ST_gamme, ST_designation, ST_Teinte As String
	Public ST_RAF, ST_Certif As String
	'propriétés tampon voilage
	Public SV_TrE, SV_ReE_1, SV_AbE_1, SV_EmnE_1, SV_ReE_2, SV_AbE_2, SV_EmnE_2 As Double
	Public SV_TrL, SV_ReL_1, SV_AbL_1, SV_ReL_2, SV_AbL_2, SV_Ouv As Double
	Public SV_Poids, SV_Epaisseur As Double
	Public SV_fab, SV_gamme, SV_designation, SV_Teinte As String
	Public SV_RAF, SV_Certif As String
	'------------------------------Onglet Localisation---------------------------------
	Public L_Proj_H_F As Boolean 'Paysage Horizontal ou Vertical
	Public L_Depart, L_Altit, L_HParSol As Short
	''' <summary>
	''' Two zone flags, indices 0 and 1.
	''' </summary>
	Public L_Zone(1) As Boolean
	Public L_RegN_Associee As String
	Public L_RegV_Associee As String
	Public L_Index_Canton_N As Short 'Index Canton de Neige
	Public L_CantonNeige As String
	Public L_Index_Canton_V As Short 'Index Canton de Vent
	Public L_CantonVent As String
	'------------------------------Onglet Environnement----------------------------------
	'exposition et local
	Public T_CondSpecif As Boolean
	''' <summary>
	''' Nine exposure flags, indices 0 to 8, and four local flags, indices 0 to 3.
	''' </summary>
	Public T_Exposition(8), T_Local(3) As Boolean
	Public T_Attit As Short
	Public T_Desig As String
	Public T_CheminAcces As String
	'------------------------------Onglet Sollicitation----------------------------------
	'Chargement descente de charges globale (S60)
	Public M_Car_Courante_V(9), M_Car_Arete_Bat(9), M_Car_Angle_Bat(9), M_Car_specifique_V(3) As Double
	'Charges principales descente de charges reglement N65
	Public M_Car_Courante_N65(3), M_Car_Bords_Toit_alt_inf_500_N65(3), M_Car_Bords_Toit_alt_sup_500_N65(3) As Double
	Public M_Car_Proxim_Obstacle_N65(3), M_Car_Redans_N65(3) As Double
	Public M_Car_Noues_N65(3), M_Car_Toiture_Sup_N65(3), M_Car_specifique_N65(2) As Double
	Public M_Car_specifique_N84(2) As Double
	'Charges principales descente de charges reglement NF DTU 39
	Public M_Car_Courante_NDTU(1), M_Car_Toi_NDTU(1), M_Car_Toi_Sup_NDTU(1) As Double
	'Descente de charges Vent
	Public M_Site_Projet As Short
	Public M_Ks As Double
	Public M_Charge_Vent_Normal As Short
	Public M_Charge_Vent_Extreme As Short
	Public M_Effet_Masque As Boolean
	Public M_Part_Cour_V As Short
	Public M_Arete_Batiment As Short
	Public M_Angle_Batiment As Short
	Public M_Specifique_V65 As Short
	'Descente de charges Neige
	Public M_Versant As Double
	Public M_Charge_Neige_Normal As Short
	Public M_Charge_Neige_Extreme As Short
	Public M_Charge_Neige_Accident As Short
	Public M_Part_Cour_N65 As Short
	Public M_Existance_obstacles_blocage As Short
	Public M_Bords_Toit_alt_inf_500_N65 As Short
	Public M_Bords_Toit_alt_sup_500_N65 As Short
	Public M_Proxim_Obstacle_N65 As Short
	Public M_Type_Proxim_Obstacle_N65 As Short
	Public M_Redans_N65 As Short
	Public M_Noues_N65 As Short
	Public M_Toiture_Sup_N65 As Short
	Public M_Specifique_N65 As Short
	Public M_Specifique_N84 As Short
	'Reglement NF84
	Public M_S0_min_N84_normale As Double
	Public M_S0_min_N84_accidentelle As Double
	Public M_S0_N84_normale As Double
	Public M_S0_N84_accidentelle As Double
	Public M_S1_N84 As Double
	Public M_Mu As Double
	'Reglement NFDT39
	Public M_Situ_Proget As Short
	Public M_Pression_Vent As Short
	Public M_Vitrage_Inter As Boolean
	Public M_Elanc_Bati_Sup_2 As Boolean
	Public M_Pression_Vent_specif As Boolean
	Public M_Part_Cour_N_DTU39 As Boolean
	Public M_Bords_Toi_N_DTU39 As Boolean
	Public M_Toiture_Sup_N_DTU39 As Boolean
	Public M_H_Toi_Sup_NDTU As Short
	Public M_Specifique_NDTU As Boolean
	Public M_Car_Specifique_NDTU As Double
	'-------------------------------- Obstacles--------------------------------
	Public O_TypeObstacle_Allege As Boolean
	Public O_TypeObstacle_Interieur As Boolean
	Public O_ObsInterieur() As Boolean
	'-------------------------- Allege ----------------------------------------
	Public O_HautAllege, O_LargAllege, O_DistAllege As Single
	Public O_Espace_HautAllege, O_Espace_BasAllege As Single
	Public O_Espace_LatAllege As Single
	Public O_Res_ThermAllege As Single '------- Facteur Res. thermique de l'allége
	Public O_TeinteAllege As Short '---------------- Allége teintée en face ext ou int
	Public O_Te_Allege, O_Re_Allege, O_Em_Allege As Single
	''' <summary>
	''' Both arrays have six entries, indices 0 to 5.
	''' </summary>
	Public O_first(5) As Boolean
	Public nbCouches(5) As Short
	'-------------------------- autres obstacles -------------------------------
	Public O_Dispos_Obstacle() As Byte 'disposition des obstacles au vitrage
	Public O_HautObstacle() As Single '------------------------- Hauteur
	Public O_LargObstacle() As Single '-------------------------- Largeur
	Public O_DistObstacle() As Single '-------------------------- Distance
	Public O_Espace_HautObstacle() As Single
	Public O_Espace_BasObstacle() As Single
	Public O_Espace_LatObstacle() As Single
	Public O_Res_ThermObstacle() As Single '------- Facteur Res. thermique de l'obstacle
	Public O_MateriauObstacle() As Short '-------------------- Materiau de l'obstacle
	Public O_Te_Obstacle(), O_Re_Obstacle(), O_Em_Obstacle() As Single
	Public O_Temper_Radiateur As Single '----------------------------------- Radiateur
	Public O_Em_Radiateur As Single
	Public epCoucheObstacleTotal As Double
	Public resistTotal As Double
	'---------------------------Calcul Etiquette---------------------------
	Public O_allege(,) As String
	Public O_sup(,) As String
	Public O_inter(,) As String
	Public O_inf(,) As String
	Public O_Poteau(,) As String
	Public O_RefCloison(,) As String
	Public O_tag As Short
	'------------------------------Touche MAJ----------------------------
	Public dispReduit, CompReduit As Boolean
	Public Index_Lame_Ventile As Short
	Public Type_Impression As Boolean
	Public Fenetre_Ver_Film As Boolean
	Public Tab_Fourni() As String
	Public NomFic_Import As String
	'--------------------------------------Identifie la largeur de l'ecran-------
	''' <summary>
	''' nIndex selects which capability is read from the context returned by GetDC, such as its
	''' horizontal resolution in pixels.
	''' </summary>
	
	''' <summary>
	''' Private, so only code in this module can call it. Positions and sizes are in pixels,
	''' relative to the screen for a top-level window and to the parent's client area for a child
	''' window; a nonzero bRepaint repaints the window after the move.
	''' </summary>
	
End Module
