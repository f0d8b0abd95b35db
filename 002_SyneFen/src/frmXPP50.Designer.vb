Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabControlXPP50 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX
        Me.txt_Vitrage_GrandeLgSomme = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_Vitrage_SurfaceDeVitrage = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_Vitrage_CoefficientUgMoyen = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.T_grdCarEne_Vitrages = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl_Vitrage_SurfaceDeVitrage = New DevComponents.DotNetBar.LabelX
        Me.T_grdCarLum_Vitrages = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CaracteristiquesDesVitrages01 = New DevComponents.DotNetBar.LabelX
        Me.CaracteristiquesDesVitrages00 = New DevComponents.DotNetBar.LabelX
        Me.btn_Vitrage_Suite = New DevComponents.DotNetBar.ButtonX
        Me.lbl_Vitrage_CoefficientUgMoyen = New DevComponents.DotNetBar.LabelX
        Me.lbl_Vitrage_GrandeLgSomme = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.lbl_Vitrage_NombreDeVerres = New DevComponents.DotNetBar.LabelX
        Me.cbo_Vitrage_NombreDeVerres = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.GroupPanel_Vitrage = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblEpaisseurTotal = New System.Windows.Forms.Label
        Me.lbl_Vitrage_Epaisseur = New System.Windows.Forms.Label
        Me.lblVitrage01 = New DevComponents.DotNetBar.LabelX
        Me.lblVitrage02 = New DevComponents.DotNetBar.LabelX
        Me.txtComposition03 = New System.Windows.Forms.TextBox
        Me.lblVitrage03 = New DevComponents.DotNetBar.LabelX
        Me.cboFabricant02 = New System.Windows.Forms.ComboBox
        Me.lblVitrage04 = New DevComponents.DotNetBar.LabelX
        Me.txtComposition00 = New System.Windows.Forms.TextBox
        Me.cboFabricant00 = New System.Windows.Forms.ComboBox
        Me.cboEpaisseurDeLame00 = New System.Windows.Forms.ComboBox
        Me.lblVerre03 = New System.Windows.Forms.Label
        Me.cboGaz00 = New System.Windows.Forms.ComboBox
        Me.lblLameDAir02 = New System.Windows.Forms.Label
        Me.txtComposition01 = New System.Windows.Forms.TextBox
        Me.lblLameDAir01 = New System.Windows.Forms.Label
        Me.cboFabricant01 = New System.Windows.Forms.ComboBox
        Me.lblVerre01 = New System.Windows.Forms.Label
        Me.cboEpaisseurDeLame01 = New System.Windows.Forms.ComboBox
        Me.lblLameDAir00 = New System.Windows.Forms.Label
        Me.cboGaz01 = New System.Windows.Forms.ComboBox
        Me.lblVerre00 = New System.Windows.Forms.Label
        Me.txtComposition02 = New System.Windows.Forms.TextBox
        Me.lblVerre02 = New System.Windows.Forms.Label
        Me.cboEpaisseurDeLame02 = New System.Windows.Forms.ComboBox
        Me.cboGaz02 = New System.Windows.Forms.ComboBox
        Me.lblDesignation00 = New System.Windows.Forms.Label
        Me.cboFabricant03 = New System.Windows.Forms.ComboBox
        Me.lblDesignation01 = New System.Windows.Forms.Label
        Me.lblTypeRech03 = New System.Windows.Forms.Label
        Me.lblDesignation02 = New System.Windows.Forms.Label
        Me.lblTypeRech02 = New System.Windows.Forms.Label
        Me.lblDesignation03 = New System.Windows.Forms.Label
        Me.lblTypeRech01 = New System.Windows.Forms.Label
        Me.lblEpaisseurDeVerre00 = New System.Windows.Forms.Label
        Me.lblTypeRech00 = New System.Windows.Forms.Label
        Me.lblEpaisseurDeVerre01 = New System.Windows.Forms.Label
        Me.lblEpaisseurDeVerre02 = New System.Windows.Forms.Label
        Me.lblPourcentageDAire02 = New System.Windows.Forms.Label
        Me.lblEpaisseurDeVerre03 = New System.Windows.Forms.Label
        Me.lblPourcentageDAire01 = New System.Windows.Forms.Label
        Me.lblPourcentageDAire00 = New System.Windows.Forms.Label
        Me.Tab_Vitrage = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel
        Me.progressBar_Coffre_XPP50 = New System.Windows.Forms.ProgressBar
        Me.gbr_Coffre = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.gbr_Coffre_AbsorptionEnergetique = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.cbo_Coffre_AbsorptionForfaitaire = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.txt_Coffre_AbsorptionCoffre = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.chk_Coffre_AbsorptionForfaitaire = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chk_Coffre_AbsorptionCoffre = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.gbr_CoefficientUc = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lbl_Coffre_Coefficient = New DevComponents.DotNetBar.LabelX
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.txt_Coffre_Coefficient = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_Coffre_SurfaceAcDuCoffre = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.lbl_Coffre_SurfaceAcDuCoffre = New DevComponents.DotNetBar.LabelX
        Me.btn_Coffre_Suite = New DevComponents.DotNetBar.ButtonX
        Me.Tab_Coffre = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.btn_Resultats_GenererLeRapportPDF = New DevComponents.DotNetBar.ButtonX
        Me.Tab_Resultats = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.lblStore26 = New DevComponents.DotNetBar.LabelX
        Me.lblStore25 = New DevComponents.DotNetBar.LabelX
        Me.progressBar_ProtectionMobile_XPP50 = New System.Windows.Forms.ProgressBar
        Me.gbr_ProtectionMobile_TypeDeProtection = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.cboStore04 = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.grp_ProtectionMobile_DeltaR = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.cboTypeFermetures = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lbl_ProtectionMobile_TypeFermetures = New DevComponents.DotNetBar.LabelX
        Me.cboClassePermeabilite = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboTypeSaisie = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lbl_ProtectionMobile_LaResistance = New DevComponents.DotNetBar.LabelX
        Me.lbl_ProtectionMobile_TypeSaisie = New DevComponents.DotNetBar.LabelX
        Me.lbl_ProtectionMobile_Classe = New DevComponents.DotNetBar.LabelX
        Me.txt_ProtectionMobile_LaResistance = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.CaracteristiquesDuStore_Closed = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.T_grdCarEnergVenitVert = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.T_grdCarLumiVenitVert = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed = New DevComponents.DotNetBar.LabelX
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed = New DevComponents.DotNetBar.LabelX
        Me.CaracteristiquesDuStore = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.T_grdCarLum_Store = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_ProtectionMobile_StoreDetail = New DevComponents.DotNetBar.ButtonX
        Me.T_grdCarEnerg_Store = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses = New DevComponents.DotNetBar.LabelX
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.txtStore05 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.txt_ProtectionMobile_DistanceStoreVitrage = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.gbr_ProtectionMobile_Lame = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.cbo_ProtectionMobile_TeinteDesLames = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lbl_ProtectionMobile_TeinteDesLames = New DevComponents.DotNetBar.LabelX
        Me.chk_ProtectionMobile_CaracteristiquesMatrices = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chk_ProtectionMobile_CaracteristiquesDonne = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txt_ProtectionMobile_LargeurLame = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_ProtectionMobile_DistanceAxes = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lbl_ProtectionMobile_LargeurLame = New DevComponents.DotNetBar.LabelX
        Me.lbl_ProtectionMobile_DistanceAxes = New DevComponents.DotNetBar.LabelX
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX
        Me.cbo_ProtectionMobile_InclinaisonDesLames = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.ComboItem6 = New DevComponents.Editors.ComboItem
        Me.ComboItem7 = New DevComponents.Editors.ComboItem
        Me.ComboItem8 = New DevComponents.Editors.ComboItem
        Me.ComboItem9 = New DevComponents.Editors.ComboItem
        Me.ComboItem10 = New DevComponents.Editors.ComboItem
        Me.ComboItem11 = New DevComponents.Editors.ComboItem
        Me.lbl_ProtectionMobile_AngleDeProfilreel = New DevComponents.DotNetBar.LabelX
        Me.cbo_ProtectionMobile_AngleDeProfilreel = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem12 = New DevComponents.Editors.ComboItem
        Me.ComboItem13 = New DevComponents.Editors.ComboItem
        Me.ComboItem14 = New DevComponents.Editors.ComboItem
        Me.ComboItem15 = New DevComponents.Editors.ComboItem
        Me.ComboItem16 = New DevComponents.Editors.ComboItem
        Me.ComboItem17 = New DevComponents.Editors.ComboItem
        Me.lbl_ProtectionMobile_InclinaisonDesLames = New DevComponents.DotNetBar.LabelX
        Me.lbl_ProtectionMobile_CoefficientDouverture = New DevComponents.DotNetBar.LabelX
        Me.lbl_ProtectionMobile_DistanceStoreVitrage = New DevComponents.DotNetBar.LabelX
        Me.txtStore04 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtStore10 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboStore03 = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboStore02 = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblStore13 = New DevComponents.DotNetBar.LabelX
        Me.lblStore11 = New DevComponents.DotNetBar.LabelX
        Me.lblStore12 = New DevComponents.DotNetBar.LabelX
        Me.lblStore10 = New DevComponents.DotNetBar.LabelX
        Me.cbo_ProtectionMobile_Possition = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.gbr_ProtectionMobile_Espaces = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.txt_ProtectionMobile_Bas = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lbl_ProtectionMobile_Bas = New DevComponents.DotNetBar.LabelX
        Me.txt_ProtectionMobile_Lateraux = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lbl_ProtectionMobile_Lateraux = New DevComponents.DotNetBar.LabelX
        Me.txt_ProtectionMobile_Haut = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lbl_ProtectionMobile_Haut = New DevComponents.DotNetBar.LabelX
        Me.lbl_ProtectionMobile_Possition = New DevComponents.DotNetBar.LabelX
        Me.btn_ProtectionMobile_Suite = New DevComponents.DotNetBar.ButtonX
        Me.Tab_ProtectionMobile = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.GroupPanel_ParoiOpaque_Opaque = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.txt_ParoiOpaque_Lp = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lbl_ParoiOpaque_Lp = New DevComponents.DotNetBar.LabelX
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.txt_ParoiOpaque_AbsorptionOpaque = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.chk_ParoiOpaque_AbsorptionForfaitaire = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chk_ParoiOpaque_AbsorptionOpaque = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.GroupPanel_ParoiOpaque_CoefficientUp = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX
        Me.txt_ParoiOpaque_SaisisUpUtile = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cbo_ParoiOpaque_Lamda = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cbo_ParoiOpaque_TypePanneau = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.txt_ParoiOpaque_Psi = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lbl_ParoiOpaque_Psi = New DevComponents.DotNetBar.LabelX
        Me.lbl_ParoiOpaque_Lamda = New DevComponents.DotNetBar.LabelX
        Me.lbl_ParoiOpaque_TypePanneau = New DevComponents.DotNetBar.LabelX
        Me.chk_ParoiOpaque_UpSaisir = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chk_ParoiOpaque_UpCalculer = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txt_ParoiOpaque_SurfaceOpaque = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX
        Me.lbl_ParoiOpaque_SurfaceOpaque = New DevComponents.DotNetBar.LabelX
        Me.btn_ParoiOpaque_Suite = New DevComponents.DotNetBar.ButtonX
        Me.Tab_ParoiOpaque = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.cbo_ParoiVitree_TypeDeParoiVitree = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lbl_ParoiVitree_TypeDeParoiVitree = New DevComponents.DotNetBar.LabelX
        Me.fraProjet00 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.txtInformations00 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtInformations02 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtInformations01 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblProjet00 = New DevComponents.DotNetBar.LabelX
        Me.lblProjet02 = New DevComponents.DotNetBar.LabelX
        Me.lblProjet01 = New DevComponents.DotNetBar.LabelX
        Me.btn_ParoiVitree_DescriptionDuVitrage = New DevComponents.DotNetBar.ButtonX
        Me.GroupPanel_SurfaceParoiVitrage = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lbl_ParoiVitree_SurfaceCoffre_Unit = New DevComponents.DotNetBar.LabelX
        Me.lbl_ParoiVitree_SurfaceOpaque_Unit = New DevComponents.DotNetBar.LabelX
        Me.txt_ParoiVitree_SurfaceCoffre = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_ParoiVitree_SurfaceOpaque = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lbl_ParoiVitree_SurfaceCoffre = New DevComponents.DotNetBar.LabelX
        Me.lbl_ParoiVitree_SurfaceOpaque = New DevComponents.DotNetBar.LabelX
        Me.btn_ParoiVitree_Assistant = New DevComponents.DotNetBar.ButtonX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX54 = New DevComponents.DotNetBar.LabelX
        Me.LabelX55 = New DevComponents.DotNetBar.LabelX
        Me.LabelX50 = New DevComponents.DotNetBar.LabelX
        Me.txt_ParoiVitree_Largeur = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_ParoiVitree_SurfaceDeVitrage = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_ParoiVitree_SurfaceMenuiserie = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_ParoiVitree_Hauteur = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lbl_ParoiVitree_SurfaceMenuiserie = New DevComponents.DotNetBar.LabelX
        Me.lbl_ParoiVitree_Largeur = New DevComponents.DotNetBar.LabelX
        Me.lbl_ParoiVitree_SurfaceDeVitrage = New DevComponents.DotNetBar.LabelX
        Me.lbl_ParoiVitree_Hauteur = New DevComponents.DotNetBar.LabelX
        Me.GroupPanel_Inclination = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.txt_ParoiVitree_Inclinee = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.rbn_ParoiVitree_Inclinee = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.rbn_ParoiVitree_Verticale = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chk_ParoiVitree_AvecCoffreVoletRoulant = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chk_ParoiVitree_ExistenceDunStore = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chk_ParoiVitree_AvecPartieOpaque = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Tab_ParoiVitree = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.lbl_Cadre_SurfaceAfDuCadre = New DevComponents.DotNetBar.LabelX
        Me.txt_Cadre_SurfaceAfDuCadre = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btn_Cadre_Suite = New DevComponents.DotNetBar.ButtonX
        Me.GroupPanel_AbsorptionEnergy = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.chk_Cadre_AbsorptionForfaitaire = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chk_Cadre_AbsorptionConnue = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.cbo_Cadre_AbsorptionForfaitaire = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txt_Cadre_AbsorptionConnue = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GroupPanel_CoefficientUfDuCadre = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.cbo_Cadre_TypeSaisie = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cbo_Cadre_TypeAir = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cbo_Cadre_Intercalaire = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cbo_Cadre_Liaison = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cbo_Cadre_Materiaux = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lbl_Cadre_TypedeVerre = New DevComponents.DotNetBar.LabelX
        Me.lbl_Cadre_TypeDeSaisie = New DevComponents.DotNetBar.LabelX
        Me.lbl_Cadre_UfMoyen = New DevComponents.DotNetBar.LabelX
        Me.lbl_Cadre_DimensionPsi = New DevComponents.DotNetBar.LabelX
        Me.txt_Cadre_Psi = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lbl_Cadre_PsiDeLiaison = New DevComponents.DotNetBar.LabelX
        Me.lbl_Cadre_TypeIntercalaire = New DevComponents.DotNetBar.LabelX
        Me.lbl_Cadre_LiaisonVitrage = New DevComponents.DotNetBar.LabelX
        Me.lbl_Cadre_TypeDeMateriau = New DevComponents.DotNetBar.LabelX
        Me.lbl_Cadre_DimensionUfMoyen = New DevComponents.DotNetBar.LabelX
        Me.txt_Cadre_UfmoyenCadre = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Tab_Cadre = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Tbar02 = New DevComponents.DotNetBar.Bar
        Me.Tbar02_Nouveau = New DevComponents.DotNetBar.ButtonItem
        Me.Tbar02_Ouvrir = New DevComponents.DotNetBar.ButtonItem
        Me.Tbar02_Enregistrer = New DevComponents.DotNetBar.ButtonItem
        Me.Tbar02_Enregistrersous = New DevComponents.DotNetBar.ButtonItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.TabControlXPP50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlXPP50.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.T_grdCarEne_Vitrages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel_Vitrage.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.gbr_Coffre.SuspendLayout()
        Me.gbr_Coffre_AbsorptionEnergetique.SuspendLayout()
        Me.gbr_CoefficientUc.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.gbr_ProtectionMobile_TypeDeProtection.SuspendLayout()
        Me.grp_ProtectionMobile_DeltaR.SuspendLayout()
        Me.CaracteristiquesDuStore_Closed.SuspendLayout()
        CType(Me.T_grdCarEnergVenitVert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLumiVenitVert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CaracteristiquesDuStore.SuspendLayout()
        CType(Me.T_grdCarLum_Store, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEnerg_Store, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbr_ProtectionMobile_Lame.SuspendLayout()
        Me.gbr_ProtectionMobile_Espaces.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.GroupPanel_ParoiOpaque_Opaque.SuspendLayout()
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.SuspendLayout()
        Me.GroupPanel_ParoiOpaque_CoefficientUp.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.fraProjet00.SuspendLayout()
        Me.GroupPanel_SurfaceParoiVitrage.SuspendLayout()
        Me.GroupPanel_Inclination.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.GroupPanel_AbsorptionEnergy.SuspendLayout()
        Me.GroupPanel_CoefficientUfDuCadre.SuspendLayout()
        CType(Me.Tbar02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlXPP50
        '
        Me.TabControlXPP50.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TabControlXPP50.CanReorderTabs = True
        Me.TabControlXPP50.Controls.Add(Me.TabControlPanel5)
        Me.TabControlXPP50.Controls.Add(Me.TabControlPanel1)
        Me.TabControlXPP50.Controls.Add(Me.TabControlPanel3)
        Me.TabControlXPP50.Controls.Add(Me.TabControlPanel7)
        Me.TabControlXPP50.Controls.Add(Me.TabControlPanel6)
        Me.TabControlXPP50.Controls.Add(Me.TabControlPanel4)
        Me.TabControlXPP50.Controls.Add(Me.TabControlPanel2)
        Me.TabControlXPP50.Location = New System.Drawing.Point(0, 0)
        Me.TabControlXPP50.Name = "TabControlXPP50"
        Me.TabControlXPP50.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControlXPP50.SelectedTabIndex = 0
        Me.TabControlXPP50.Size = New System.Drawing.Size(859, 702)
        Me.TabControlXPP50.TabIndex = 0
        Me.TabControlXPP50.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControlXPP50.Tabs.Add(Me.Tab_ParoiVitree)
        Me.TabControlXPP50.Tabs.Add(Me.Tab_Vitrage)
        Me.TabControlXPP50.Tabs.Add(Me.Tab_Cadre)
        Me.TabControlXPP50.Tabs.Add(Me.Tab_ParoiOpaque)
        Me.TabControlXPP50.Tabs.Add(Me.Tab_ProtectionMobile)
        Me.TabControlXPP50.Tabs.Add(Me.Tab_Coffre)
        Me.TabControlXPP50.Tabs.Add(Me.Tab_Resultats)
        Me.TabControlXPP50.Text = "TabControl1"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.LabelX18)
        Me.TabControlPanel3.Controls.Add(Me.txt_Vitrage_GrandeLgSomme)
        Me.TabControlPanel3.Controls.Add(Me.txt_Vitrage_SurfaceDeVitrage)
        Me.TabControlPanel3.Controls.Add(Me.txt_Vitrage_CoefficientUgMoyen)
        Me.TabControlPanel3.Controls.Add(Me.T_grdCarEne_Vitrages)
        Me.TabControlPanel3.Controls.Add(Me.lbl_Vitrage_SurfaceDeVitrage)
        Me.TabControlPanel3.Controls.Add(Me.T_grdCarLum_Vitrages)
        Me.TabControlPanel3.Controls.Add(Me.CaracteristiquesDesVitrages01)
        Me.TabControlPanel3.Controls.Add(Me.CaracteristiquesDesVitrages00)
        Me.TabControlPanel3.Controls.Add(Me.btn_Vitrage_Suite)
        Me.TabControlPanel3.Controls.Add(Me.lbl_Vitrage_CoefficientUgMoyen)
        Me.TabControlPanel3.Controls.Add(Me.lbl_Vitrage_GrandeLgSomme)
        Me.TabControlPanel3.Controls.Add(Me.LabelX6)
        Me.TabControlPanel3.Controls.Add(Me.LabelX1)
        Me.TabControlPanel3.Controls.Add(Me.lbl_Vitrage_NombreDeVerres)
        Me.TabControlPanel3.Controls.Add(Me.cbo_Vitrage_NombreDeVerres)
        Me.TabControlPanel3.Controls.Add(Me.GroupPanel_Vitrage)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(859, 676)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 0
        Me.TabControlPanel3.TabItem = Me.Tab_Vitrage
        '
        'LabelX18
        '
        Me.LabelX18.BackColor = System.Drawing.Color.Transparent
        Me.LabelX18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX18.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX18.Location = New System.Drawing.Point(512, 24)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(33, 20)
        Me.LabelX18.TabIndex = 598
        Me.LabelX18.Text = "m²"
        '
        'txt_Vitrage_GrandeLgSomme
        '
        Me.txt_Vitrage_GrandeLgSomme.Border.Class = "TextBoxBorder"
        Me.txt_Vitrage_GrandeLgSomme.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Vitrage_GrandeLgSomme.Location = New System.Drawing.Point(224, 435)
        Me.txt_Vitrage_GrandeLgSomme.MaxLength = 10
        Me.txt_Vitrage_GrandeLgSomme.Name = "txt_Vitrage_GrandeLgSomme"
        Me.txt_Vitrage_GrandeLgSomme.Size = New System.Drawing.Size(62, 20)
        Me.txt_Vitrage_GrandeLgSomme.TabIndex = 4
        Me.txt_Vitrage_GrandeLgSomme.Text = "0"
        Me.txt_Vitrage_GrandeLgSomme.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Vitrage_SurfaceDeVitrage
        '
        Me.txt_Vitrage_SurfaceDeVitrage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_Vitrage_SurfaceDeVitrage.Border.Class = "TextBoxBorder"
        Me.txt_Vitrage_SurfaceDeVitrage.Enabled = False
        Me.txt_Vitrage_SurfaceDeVitrage.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Vitrage_SurfaceDeVitrage.Location = New System.Drawing.Point(444, 24)
        Me.txt_Vitrage_SurfaceDeVitrage.MaxLength = 10
        Me.txt_Vitrage_SurfaceDeVitrage.Name = "txt_Vitrage_SurfaceDeVitrage"
        Me.txt_Vitrage_SurfaceDeVitrage.Size = New System.Drawing.Size(62, 20)
        Me.txt_Vitrage_SurfaceDeVitrage.TabIndex = 597
        Me.txt_Vitrage_SurfaceDeVitrage.Text = "0"
        Me.txt_Vitrage_SurfaceDeVitrage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Vitrage_CoefficientUgMoyen
        '
        Me.txt_Vitrage_CoefficientUgMoyen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_Vitrage_CoefficientUgMoyen.Border.Class = "TextBoxBorder"
        Me.txt_Vitrage_CoefficientUgMoyen.Enabled = False
        Me.txt_Vitrage_CoefficientUgMoyen.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Vitrage_CoefficientUgMoyen.Location = New System.Drawing.Point(686, 435)
        Me.txt_Vitrage_CoefficientUgMoyen.MaxLength = 10
        Me.txt_Vitrage_CoefficientUgMoyen.Name = "txt_Vitrage_CoefficientUgMoyen"
        Me.txt_Vitrage_CoefficientUgMoyen.Size = New System.Drawing.Size(62, 20)
        Me.txt_Vitrage_CoefficientUgMoyen.TabIndex = 6
        Me.txt_Vitrage_CoefficientUgMoyen.Text = "0"
        Me.txt_Vitrage_CoefficientUgMoyen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_grdCarEne_Vitrages
        '
        Me.T_grdCarEne_Vitrages.AllowUserToAddRows = False
        Me.T_grdCarEne_Vitrages.AllowUserToDeleteRows = False
        Me.T_grdCarEne_Vitrages.AllowUserToResizeColumns = False
        Me.T_grdCarEne_Vitrages.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdCarEne_Vitrages.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.T_grdCarEne_Vitrages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.Column11, Me.Column12, Me.Column13})
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages.DefaultCellStyle = DataGridViewCellStyle18
        Me.T_grdCarEne_Vitrages.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages.Location = New System.Drawing.Point(20, 323)
        Me.T_grdCarEne_Vitrages.Name = "T_grdCarEne_Vitrages"
        Me.T_grdCarEne_Vitrages.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.T_grdCarEne_Vitrages.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages.RowHeadersWidth = 100
        Me.T_grdCarEne_Vitrages.RowTemplate.Height = 20
        Me.T_grdCarEne_Vitrages.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.T_grdCarEne_Vitrages.Size = New System.Drawing.Size(503, 100)
        Me.T_grdCarEne_Vitrages.TabIndex = 582
        Me.T_grdCarEne_Vitrages.TabStop = False
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = " "
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column11
        '
        Me.Column11.HeaderText = "Column11"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column12
        '
        Me.Column12.HeaderText = "Column12"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column13
        '
        Me.Column13.HeaderText = "Column13"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lbl_Vitrage_SurfaceDeVitrage
        '
        Me.lbl_Vitrage_SurfaceDeVitrage.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Vitrage_SurfaceDeVitrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vitrage_SurfaceDeVitrage.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Vitrage_SurfaceDeVitrage.Location = New System.Drawing.Point(269, 24)
        Me.lbl_Vitrage_SurfaceDeVitrage.Name = "lbl_Vitrage_SurfaceDeVitrage"
        Me.lbl_Vitrage_SurfaceDeVitrage.Size = New System.Drawing.Size(172, 20)
        Me.lbl_Vitrage_SurfaceDeVitrage.TabIndex = 599
        Me.lbl_Vitrage_SurfaceDeVitrage.Text = "Surface Vitrage"
        Me.lbl_Vitrage_SurfaceDeVitrage.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbl_Vitrage_SurfaceDeVitrage.WordWrap = True
        '
        'T_grdCarLum_Vitrages
        '
        Me.T_grdCarLum_Vitrages.AllowUserToAddRows = False
        Me.T_grdCarLum_Vitrages.AllowUserToDeleteRows = False
        Me.T_grdCarLum_Vitrages.AllowUserToResizeColumns = False
        Me.T_grdCarLum_Vitrages.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdCarLum_Vitrages.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.T_grdCarLum_Vitrages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38})
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle48.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages.DefaultCellStyle = DataGridViewCellStyle48
        Me.T_grdCarLum_Vitrages.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages.Location = New System.Drawing.Point(539, 323)
        Me.T_grdCarLum_Vitrages.Name = "T_grdCarLum_Vitrages"
        Me.T_grdCarLum_Vitrages.ReadOnly = True
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle49.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle49.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle49.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages.RowHeadersDefaultCellStyle = DataGridViewCellStyle49
        Me.T_grdCarLum_Vitrages.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.T_grdCarLum_Vitrages.RowTemplate.Height = 20
        Me.T_grdCarLum_Vitrages.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.T_grdCarLum_Vitrages.Size = New System.Drawing.Size(301, 100)
        Me.T_grdCarLum_Vitrages.TabIndex = 583
        Me.T_grdCarLum_Vitrages.TabStop = False
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CaracteristiquesDesVitrages01
        '
        Me.CaracteristiquesDesVitrages01.BackColor = System.Drawing.Color.Transparent
        Me.CaracteristiquesDesVitrages01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaracteristiquesDesVitrages01.Location = New System.Drawing.Point(539, 301)
        Me.CaracteristiquesDesVitrages01.Name = "CaracteristiquesDesVitrages01"
        Me.CaracteristiquesDesVitrages01.Size = New System.Drawing.Size(301, 18)
        Me.CaracteristiquesDesVitrages01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CaracteristiquesDesVitrages01.TabIndex = 585
        Me.CaracteristiquesDesVitrages01.Text = "Caractéristiques lumineuses"
        Me.CaracteristiquesDesVitrages01.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'CaracteristiquesDesVitrages00
        '
        Me.CaracteristiquesDesVitrages00.BackColor = System.Drawing.Color.Transparent
        Me.CaracteristiquesDesVitrages00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaracteristiquesDesVitrages00.Location = New System.Drawing.Point(20, 301)
        Me.CaracteristiquesDesVitrages00.Name = "CaracteristiquesDesVitrages00"
        Me.CaracteristiquesDesVitrages00.Size = New System.Drawing.Size(503, 16)
        Me.CaracteristiquesDesVitrages00.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CaracteristiquesDesVitrages00.TabIndex = 584
        Me.CaracteristiquesDesVitrages00.Text = "Caractéristiques des vitrages"
        Me.CaracteristiquesDesVitrages00.TextAlignment = System.Drawing.StringAlignment.Center
        Me.CaracteristiquesDesVitrages00.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'btn_Vitrage_Suite
        '
        Me.btn_Vitrage_Suite.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Vitrage_Suite.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn_Vitrage_Suite.FocusCuesEnabled = False
        Me.btn_Vitrage_Suite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btn_Vitrage_Suite.Location = New System.Drawing.Point(326, 481)
        Me.btn_Vitrage_Suite.Name = "btn_Vitrage_Suite"
        Me.btn_Vitrage_Suite.Size = New System.Drawing.Size(207, 30)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
    End Sub
End Class
