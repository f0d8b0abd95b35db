Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.Sqlite
Imports DevComponents.DotNetBar
Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form

#Region "Procédures et fonctions"
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrincipale))
        Me.T_grdCarLum_Vitrages = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CaracteristiquesDesVitrages01 = New DevComponents.DotNetBar.LabelX()
        Me.CaracteristiquesDesVitrages00 = New DevComponents.DotNetBar.LabelX()
        Me.fraVitrage00 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblVitrage20 = New System.Windows.Forms.Label()
        Me.btnAttention = New DevComponents.DotNetBar.ButtonX()
        Me.btnSpectral00 = New System.Windows.Forms.Button()
        Me.btnSpectral01 = New System.Windows.Forms.Button()
        Me.btnSpectral02 = New System.Windows.Forms.Button()
        Me.btnSpectral03 = New System.Windows.Forms.Button()
        Me.lblEpaisseurTotal = New System.Windows.Forms.Label()
        Me.lblVitrage05 = New System.Windows.Forms.Label()
        Me.lblVitrage01 = New DevComponents.DotNetBar.LabelX()
        Me.lblVitrage02 = New DevComponents.DotNetBar.LabelX()
        Me.txtComposition03 = New System.Windows.Forms.TextBox()
        Me.lblVitrage03 = New DevComponents.DotNetBar.LabelX()
        Me.lblVitrage12 = New System.Windows.Forms.Label()
        Me.lblVitrage11 = New System.Windows.Forms.Label()
        Me.cboFabricant02 = New System.Windows.Forms.ComboBox()
        Me.lblVitrage04 = New DevComponents.DotNetBar.LabelX()
        Me.txtComposition00 = New System.Windows.Forms.TextBox()
        Me.lblVitrage00 = New DevComponents.DotNetBar.LabelX()
        Me.cboFabricant00 = New System.Windows.Forms.ComboBox()
        Me.cboNbVerre = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboEpaisseurDeLame00 = New System.Windows.Forms.ComboBox()
        Me.lblVerre03 = New System.Windows.Forms.Label()
        Me.cboGaz00 = New System.Windows.Forms.ComboBox()
        Me.lblLameDAir02 = New System.Windows.Forms.Label()
        Me.txtComposition01 = New System.Windows.Forms.TextBox()
        Me.lblLameDAir01 = New System.Windows.Forms.Label()
        Me.cboFabricant01 = New System.Windows.Forms.ComboBox()
        Me.lblVerre01 = New System.Windows.Forms.Label()
        Me.cboEpaisseurDeLame01 = New System.Windows.Forms.ComboBox()
        Me.lblLameDAir00 = New System.Windows.Forms.Label()
        Me.cboGaz01 = New System.Windows.Forms.ComboBox()
        Me.lblVerre00 = New System.Windows.Forms.Label()
        Me.txtComposition02 = New System.Windows.Forms.TextBox()
        Me.lblVerre02 = New System.Windows.Forms.Label()
        Me.cboEpaisseurDeLame02 = New System.Windows.Forms.ComboBox()
        Me.cboGaz02 = New System.Windows.Forms.ComboBox()
        Me.lblDesignation00 = New System.Windows.Forms.Label()
        Me.cboFabricant03 = New System.Windows.Forms.ComboBox()
        Me.lblDesignation01 = New System.Windows.Forms.Label()
        Me.lblTypeRech03 = New System.Windows.Forms.Label()
        Me.lblDesignation02 = New System.Windows.Forms.Label()
        Me.lblTypeRech02 = New System.Windows.Forms.Label()
        Me.lblDesignation03 = New System.Windows.Forms.Label()
        Me.lblTypeRech01 = New System.Windows.Forms.Label()
        Me.lblEpaisseurDeVerre00 = New System.Windows.Forms.Label()
        Me.lblTypeRech00 = New System.Windows.Forms.Label()
        Me.lblEpaisseurDeVerre01 = New System.Windows.Forms.Label()
        Me.lblEpaisseurDeVerre02 = New System.Windows.Forms.Label()
        Me.lblPourcentageDAire02 = New System.Windows.Forms.Label()
        Me.lblEpaisseurDeVerre03 = New System.Windows.Forms.Label()
        Me.lblPourcentageDAire01 = New System.Windows.Forms.Label()
        Me.lblPourcentageDAire00 = New System.Windows.Forms.Label()
        Me.fraDisposition01 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblVitrage06 = New DevComponents.DotNetBar.LabelX()
        Me.lblVitrage14 = New System.Windows.Forms.Label()
        Me.lblVitrage08 = New System.Windows.Forms.Label()
        Me.txtVitrage00 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVitrage01 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblVitrage10 = New System.Windows.Forms.Label()
        Me.chkVitrage = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblVitrage07 = New DevComponents.DotNetBar.LabelX()
        Me.lblVitrage13 = New DevComponents.DotNetBar.LabelX()
        Me.lblVitrage09 = New DevComponents.DotNetBar.LabelX()
        Me.txtVitrage03 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Tap_Definitiondesvitrages = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel_dispositiondustore = New DevComponents.DotNetBar.TabControlPanel()
        Me.chkSpectralStore = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkStore00 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.fraStore00 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblDisposition37 = New DevComponents.DotNetBar.LabelX()
        Me.txtStore03 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtStore00 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtStore02 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtStore01 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblStore26 = New DevComponents.DotNetBar.LabelX()
        Me.lblStore01 = New DevComponents.DotNetBar.LabelX()
        Me.lblStore25 = New DevComponents.DotNetBar.LabelX()
        Me.lblStore00 = New DevComponents.DotNetBar.LabelX()
        Me.lblStore05 = New DevComponents.DotNetBar.LabelX()
        Me.lblStore02 = New DevComponents.DotNetBar.LabelX()
        Me.cboStore00 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblStore08 = New DevComponents.DotNetBar.LabelX()
        Me.cboStore01 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblStore09 = New DevComponents.DotNetBar.LabelX()
        Me.cboStore04 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblStore07 = New DevComponents.DotNetBar.LabelX()
        Me.lblStore04 = New DevComponents.DotNetBar.LabelX()
        Me.lblStore06 = New DevComponents.DotNetBar.LabelX()
        Me.lblStore03 = New DevComponents.DotNetBar.LabelX()
        Me.Tap_DispositionduStore = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel_Situationduvitrage = New DevComponents.DotNetBar.TabControlPanel()
        Me.fraMecanique05 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblMecanique56 = New System.Windows.Forms.Label()
        Me.lblMecanique55 = New System.Windows.Forms.Label()
        Me.lblMecanique54 = New System.Windows.Forms.Label()
        Me.lblMecanique53 = New System.Windows.Forms.Label()
        Me.lblMecanique52 = New System.Windows.Forms.Label()
        Me.T_grdMecanique01 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkMecanique07 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblMecanique16 = New System.Windows.Forms.Label()
        Me.cboMecanique05 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblMecanique15 = New System.Windows.Forms.Label()
        Me.chkMecanique18 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblMecanique18 = New System.Windows.Forms.Label()
        Me.chkMecanique08 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblMecanique17 = New System.Windows.Forms.Label()
        Me.chkMecanique06 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkMecanique09 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cboMecanique01 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkMecanique19 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkMecanique00 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.fraMecanique06 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblMecanique38 = New DevComponents.DotNetBar.LabelX()
        Me.txtMecanique07 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMecanique06 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMecanique05 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkMecanique10 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblMecanique51 = New DevComponents.DotNetBar.LabelX()
        Me.lblMecanique50 = New DevComponents.DotNetBar.LabelX()
        Me.lblMecanique49 = New DevComponents.DotNetBar.LabelX()
        Me.Tab_Situationduvitrage = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel_Obstacleshorizon = New DevComponents.DotNetBar.TabControlPanel()
        Me.fraObstacle03 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.chkObstacles03 = New System.Windows.Forms.CheckBox()
        Me.cmdModifier_Resis_Term_Obstacle05 = New DevComponents.DotNetBar.ButtonX()
        Me.TxtHauteurObstacle04 = New System.Windows.Forms.TextBox()
        Me.cmdModifier_Resis_Term_Obstacle04 = New DevComponents.DotNetBar.ButtonX()
        Me.TxtHauteurObstacle03 = New System.Windows.Forms.TextBox()
        Me.chkObstacles04 = New System.Windows.Forms.CheckBox()
        Me.txtLargeurObstacle04 = New System.Windows.Forms.TextBox()
        Me.txtLargeurObstacle03 = New System.Windows.Forms.TextBox()
        Me.txtRe_obstacle03 = New System.Windows.Forms.TextBox()
        Me.txtDistanceObstacle04 = New System.Windows.Forms.TextBox()
        Me.txtTe_obstacle04 = New System.Windows.Forms.TextBox()
        Me.txtDistanceObstacle03 = New System.Windows.Forms.TextBox()
        Me.txtTe_obstacle03 = New System.Windows.Forms.TextBox()
        Me.txtEspace_HautObstacle04 = New System.Windows.Forms.TextBox()
        Me.txtEm_obstacle03 = New System.Windows.Forms.TextBox()
        Me.txtEspace_HautObstacle03 = New System.Windows.Forms.TextBox()
        Me.txtRe_obstacle04 = New System.Windows.Forms.TextBox()
        Me.txtEspace_BasObstacle04 = New System.Windows.Forms.TextBox()
        Me.txtEm_obstacle04 = New System.Windows.Forms.TextBox()
        Me.txtEspace_BasObstacle03 = New System.Windows.Forms.TextBox()
        Me.CboMateriau03 = New System.Windows.Forms.ComboBox()
        Me.txtEspace_LatObstacle04 = New System.Windows.Forms.TextBox()
        Me.CboMateriau04 = New System.Windows.Forms.ComboBox()
        Me.txtEspace_LatObstacle03 = New System.Windows.Forms.TextBox()
        Me.txtResist_ThermObstacle04 = New System.Windows.Forms.TextBox()
        Me.txtResist_ThermObstacle05 = New System.Windows.Forms.TextBox()
        Me.fraObstacle02 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LblObstacles08 = New System.Windows.Forms.Label()
        Me.LblObstacles07 = New System.Windows.Forms.Label()
        Me.LblObstacles06 = New System.Windows.Forms.Label()
        Me.LblObstacles03 = New System.Windows.Forms.Label()
        Me.LblObstacles04 = New System.Windows.Forms.Label()
        Me.LblObstacles02 = New System.Windows.Forms.Label()
        Me.cmdModifier_Resis_Term_Obstacle03 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdModifier_Resis_Term_Obstacle02 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdModifier_Resis_Term_Obstacle01 = New DevComponents.DotNetBar.ButtonX()
        Me.chkObstacles02 = New System.Windows.Forms.CheckBox()
        Me.chkObstacles01 = New System.Windows.Forms.CheckBox()
        Me.chkObstacles00 = New System.Windows.Forms.CheckBox()
        Me.txtEm_obstacle02 = New System.Windows.Forms.TextBox()
        Me.txtRe_obstacle02 = New System.Windows.Forms.TextBox()
        Me.txtTe_obstacle02 = New System.Windows.Forms.TextBox()
        Me.CboMateriau02 = New System.Windows.Forms.ComboBox()
        Me.CboObstacles02 = New System.Windows.Forms.ComboBox()
        Me.txtRe_obstacle01 = New System.Windows.Forms.TextBox()
        Me.txtEm_obstacle01 = New System.Windows.Forms.TextBox()
        Me.txtTe_obstacle01 = New System.Windows.Forms.TextBox()
        Me.CboMateriau01 = New System.Windows.Forms.ComboBox()
        Me.CboObstacles01 = New System.Windows.Forms.ComboBox()
        Me.txtEm_obstacle00 = New System.Windows.Forms.TextBox()
        Me.txtRe_obstacle00 = New System.Windows.Forms.TextBox()
        Me.txtTe_obstacle00 = New System.Windows.Forms.TextBox()
        Me.CboMateriau00 = New System.Windows.Forms.ComboBox()
        Me.CboObstacles00 = New System.Windows.Forms.ComboBox()
        Me.txtResist_ThermObstacle03 = New System.Windows.Forms.TextBox()
        Me.txtResist_ThermObstacle02 = New System.Windows.Forms.TextBox()
        Me.txtResist_ThermObstacle01 = New System.Windows.Forms.TextBox()
        Me.txtEspace_LatObstacle02 = New System.Windows.Forms.TextBox()
        Me.txtEspace_LatObstacle01 = New System.Windows.Forms.TextBox()
        Me.txtEspace_LatObstacle00 = New System.Windows.Forms.TextBox()
        Me.txtEspace_BasObstacle02 = New System.Windows.Forms.TextBox()
        Me.txtEspace_BasObstacle01 = New System.Windows.Forms.TextBox()
        Me.txtEspace_BasObstacle00 = New System.Windows.Forms.TextBox()
        Me.txtEspace_HautObstacle02 = New System.Windows.Forms.TextBox()
        Me.txtEspace_HautObstacle01 = New System.Windows.Forms.TextBox()
        Me.txtEspace_HautObstacle00 = New System.Windows.Forms.TextBox()
        Me.txtDistanceObstacle02 = New System.Windows.Forms.TextBox()
        Me.txtDistanceObstacle01 = New System.Windows.Forms.TextBox()
        Me.txtDistanceObstacle00 = New System.Windows.Forms.TextBox()
        Me.txtLargeurObstacle01 = New System.Windows.Forms.TextBox()
        Me.txtLargeurObstacle02 = New System.Windows.Forms.TextBox()
        Me.txtLargeurObstacle00 = New System.Windows.Forms.TextBox()
        Me.TxtHauteurObstacle01 = New System.Windows.Forms.TextBox()
        Me.TxtHauteurObstacle02 = New System.Windows.Forms.TextBox()
        Me.TxtHauteurObstacle00 = New System.Windows.Forms.TextBox()
        Me.LblObstacles16 = New System.Windows.Forms.Label()
        Me.LblObstacles20 = New System.Windows.Forms.Label()
        Me.LblObstacles19 = New System.Windows.Forms.Label()
        Me.LblObstacles18 = New System.Windows.Forms.Label()
        Me.LblObstacles00 = New System.Windows.Forms.Label()
        Me.LblObstacles05 = New System.Windows.Forms.Label()
        Me.LblObstacles09 = New System.Windows.Forms.Label()
        Me.fraObstacle02and04 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel_exposition = New DevComponents.DotNetBar.TabControlPanel()
        Me.fraThermique10 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblThermique00 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.optThermique00 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optThermique01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.fraThermique00 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ChChoixLocal04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblThermique08 = New System.Windows.Forms.Label()
        Me.btn_QuestionExposition = New DevComponents.DotNetBar.ButtonX()
        Me.ChChoixLocal02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ChChoixLocal01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ChChoixLocal03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkThermique08 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ChChoixLocal00 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkThermique05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkThermique04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkThermique06 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkThermique07 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkThermique02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkThermique03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkThermique01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkThermique00 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmdThermique01 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdThermique00 = New DevComponents.DotNetBar.ButtonX()
        Me.fraThermique01 = New System.Windows.Forms.GroupBox()
        Me.GroupPanel_exposition = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblCityCountry = New System.Windows.Forms.Label()
        Me.lblConditionCountry = New System.Windows.Forms.Label()
        Me.cmdThermiqueToDifine = New DevComponents.DotNetBar.ButtonX()
        Me.T_MSFlexGridCondition = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nom_fich_cdt_clim = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblThermique02 = New DevComponents.DotNetBar.LabelX()
        Me.cmdThermique04 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdThermique02 = New DevComponents.DotNetBar.ButtonX()
        Me.lblConditionClim01 = New DevComponents.DotNetBar.LabelX()
        Me.cmdThermique03 = New DevComponents.DotNetBar.ButtonX()
        Me.lblInconnu = New System.Windows.Forms.Label()
        Me.Tap_exposition = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel_Presence = New DevComponents.DotNetBar.TabControlPanel()
        Me.fraObstacle04 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtRadiateur01 = New System.Windows.Forms.TextBox()
        Me.LblObstacles10 = New System.Windows.Forms.Label()
        Me.txtRadiateur04 = New System.Windows.Forms.TextBox()
        Me.LblObstacles11 = New System.Windows.Forms.Label()
        Me.txtRadiateur03 = New System.Windows.Forms.TextBox()
        Me.LblObstacles12 = New System.Windows.Forms.Label()
        Me.txtRadiateur02 = New System.Windows.Forms.TextBox()
        Me.LblObstacles13 = New System.Windows.Forms.Label()
        Me.txtRadiateur00 = New System.Windows.Forms.TextBox()
        Me.LblObstacles14 = New System.Windows.Forms.Label()
        Me.chkObstacles05 = New System.Windows.Forms.CheckBox()
        Me.LblObstacles15 = New System.Windows.Forms.Label()
        Me.Tab_Presence = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel_ventDTU = New DevComponents.DotNetBar.TabControlPanel()
        Me.fraMecanique04 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Tap_barbackground = New DevComponents.DotNetBar.DockContainerItem()
        Me.DockSite02_Proprietes = New DevComponents.DotNetBar.DockSite()
        Me.DockSite08_Proprietes = New DevComponents.DotNetBar.DockSite()
        Me.DockSite05_Proprietes = New DevComponents.DotNetBar.DockSite()
        Me.DockSite06_Proprietes = New DevComponents.DotNetBar.DockSite()
        Me.DockSite07_Proprietes = New DevComponents.DotNetBar.DockSite()
        Me.DockSite03_Proprietes = New DevComponents.DotNetBar.DockSite()
        Me.Node_resultats_Energetiques = New DevComponents.AdvTree.Node()
        Me.Node_resultats_CoefficientUVitrage = New DevComponents.AdvTree.Node()
        Me.Node_resultats_Lumineuses = New DevComponents.AdvTree.Node()
        Me.Node_resultats_FacteurSolaireVitrage = New DevComponents.AdvTree.Node()
        Me.Node_resultats_FacteurSolairedeBaie = New DevComponents.AdvTree.Node()
        Me.Node_resultats_ContraintesetFlechesNV65 = New DevComponents.AdvTree.Node()
        Me.Node_resultats_Jointdescellement = New DevComponents.AdvTree.Node()
        Me.Node_resultats_CollageVEC = New DevComponents.AdvTree.Node()
        Me.Node_Thermique_TemperatureMaximales = New DevComponents.AdvTree.Node()
        Me.Node_resultats_CasseThermique = New DevComponents.AdvTree.Node()
        Me.Node_thermique_Diagnostic = New DevComponents.AdvTree.Node()
        Me.DockContainerItem2 = New DevComponents.DotNetBar.DockContainerItem()
        Me.openDialogOpen = New System.Windows.Forms.OpenFileDialog()
        Me.saveAsDialogSave = New System.Windows.Forms.SaveFileDialog()
        Me.printDialogOpen = New System.Windows.Forms.OpenFileDialog()
        Me.printDialogSave = New System.Windows.Forms.SaveFileDialog()
        Me.printDialogFont = New System.Windows.Forms.FontDialog()
        Me.printDialogColor = New System.Windows.Forms.ColorDialog()
        Me.printDialogPrint = New System.Windows.Forms.PrintDialog()
        Me.DockContainerItem_Messages = New DevComponents.DotNetBar.DockContainerItem()
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.DockContainerItem1 = New DevComponents.DotNetBar.DockContainerItem()
        Me.DockContainerItem3 = New DevComponents.DotNetBar.DockContainerItem()
        Me.DockContainerItem4 = New DevComponents.DotNetBar.DockContainerItem()
        Me.DockContainerItem5 = New DevComponents.DotNetBar.DockContainerItem()
        Me.DockContainerItem6 = New DevComponents.DotNetBar.DockContainerItem()
        Me.DockContainerItem7 = New DevComponents.DotNetBar.DockContainerItem()
        Me.Bar3 = New DevComponents.DotNetBar.Bar()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.btnGraphic = New DevComponents.DotNetBar.ButtonItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuBar.SuspendLayout()
        CType(Me.mnu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockSite01_Proprietes.SuspendLayout()
        CType(Me.Bar_Tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar_Tab.SuspendLayout()
        Me.PanelDockContainer_menuleft.SuspendLayout()
        CType(Me.AdvTree_Select_Toolbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AdvTree_Select_Toolbox.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar2.SuspendLayout()
        Me.PanelDockContainer_Projet.SuspendLayout()
        CType(Me.TabControl_header, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl_header.SuspendLayout()
        Me.TabControlPanel_VentNV65.SuspendLayout()
        Me.fraMecanique00.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdMecanique00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel_Localisation.SuspendLayout()
        CType(Me.ExplorerBar_Regions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Localisation00.SuspendLayout()
        Me.TabControlPanel_NeigeN65.SuspendLayout()
        Me.fraMecanique01.SuspendLayout()
        Me.TabControlPanel_imformations.SuspendLayout()
        CType(Me.ExplorerBar_projet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraProjet01.SuspendLayout()
        Me.fraProjet00.SuspendLayout()
        Me.TabControlPanel_Dimensiondelafacedecollage.SuspendLayout()
        Me.fraDisposition02.SuspendLayout()
        Me.TabControlPanel_CaractéristiquesduStore.SuspendLayout()
        Me.fraStore01.SuspendLayout()
        Me.lblStore18.SuspendLayout()
        CType(Me.T_grdCarLumiVenitVert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEnergVenitVert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lblStore21.SuspendLayout()
        CType(Me.T_grdCarLum_Store, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEnerg_Store, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel_ventDU.SuspendLayout()
        Me.fraMecanique03.SuspendLayout()
        CType(Me.T_grdMecanique05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMecanique02.SuspendLayout()
        Me.TabControlPanel_opaque.SuspendLayout()
        Me.fraObstacle00.SuspendLayout()
        Me.fraObstacle01.SuspendLayout()
        Me.TabControlPanel_resultats.SuspendLayout()
        Me.GroupPanel_resultat.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.TabControl_Resultats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl_Resultats.SuspendLayout()
        Me.TabControlPanel_CollageVEC.SuspendLayout()
        CType(Me.Data_JointdescellementCollageVEC32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_JointdescellementCollageVEC31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_JointdescellementCollageVEC22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_JointdescellementCollageVEC21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_JointdescellementCollageVEC12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_JointdescellementCollageVEC11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_JointdescellementCollageVEC10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel_Lumineuses.SuspendLayout()
        Me.TabControlPanel_Energetiques.SuspendLayout()
        Me.TabControlPanel_CoefficientUVitrage.SuspendLayout()
        Me.TabControlPanel_Jointdescellement.SuspendLayout()
        CType(Me.Data_Jointdescellement2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_Jointdescellement1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_Jointdescellement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.Resultats_CasseThermique4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel_CasseThermique.SuspendLayout()
        CType(Me.Resultats_CasseThermique3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Resultats_CasseThermique1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Resultats_CasseThermique2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel_ContraintesetFlechesNV65.SuspendLayout()
        CType(Me.Data_ContraintesetflechesVN00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_ContraintesetflechesVN31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_ContraintesetflechesVN30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_ContraintesetflechesVN21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_ContraintesetflechesVN20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_ContraintesetflechesVN11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_ContraintesetflechesVN10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel_FacteurSolairedeBaie.SuspendLayout()
        CType(Me.Data__FacteurSolairedeBaie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data__FacteurSolairedeBaie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel_FacteurSolaireVitrage.SuspendLayout()
        Me.TabControlPanel_DTU39P3.SuspendLayout()
        CType(Me.Resultats_DTU39P3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Resultats_DTU39P3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel8.SuspendLayout()
        CType(Me.Resultats_Temperature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel_PDF.SuspendLayout()
        CType(Me.WebBrowser1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel7.SuspendLayout()
        Me.TabControlPanel_Outlis.SuspendLayout()
        Me.TabControlPanel_Atelierverre.SuspendLayout()
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.SuspendLayout()
        Me.fraDisposition03.SuspendLayout()
        Me.TabControlPanel_Dimension.SuspendLayout()
        Me.TabControlPanel_definitiondesvitrages.SuspendLayout()
        CType(Me.T_grdCarEne_Vitrages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraVitrage00.SuspendLayout()
        Me.fraDisposition01.SuspendLayout()
        Me.TabControlPanel_dispositiondustore.SuspendLayout()
        Me.fraStore00.SuspendLayout()
        Me.TabControlPanel_Situationduvitrage.SuspendLayout()
        Me.fraMecanique05.SuspendLayout()
        CType(Me.T_grdMecanique01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMecanique06.SuspendLayout()
        Me.TabControlPanel_Obstacleshorizon.SuspendLayout()
        Me.fraObstacle03.SuspendLayout()
        Me.fraObstacle02.SuspendLayout()
        Me.TabControlPanel_exposition.SuspendLayout()
        Me.fraThermique10.SuspendLayout()
        Me.lblThermique00.SuspendLayout()
        Me.fraThermique00.SuspendLayout()
        Me.fraThermique01.SuspendLayout()
        Me.GroupPanel_exposition.SuspendLayout()
        CType(Me.T_MSFlexGridCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel_Presence.SuspendLayout()
        Me.fraObstacle04.SuspendLayout()
        Me.TabControlPanel_ventDTU.SuspendLayout()
        CType(Me.Bar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DotNetBarManager_Principale
        '
        Me.DotNetBarManager_Principale.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.DotNetBarManager_Principale.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.DotNetBarManager_Principale.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.DotNetBarManager_Principale.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.DotNetBarManager_Principale.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.DotNetBarManager_Principale.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.DotNetBarManager_Principale.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlY)
        Me.DotNetBarManager_Principale.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.DotNetBarManager_Principale.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.DotNetBarManager_Principale.BottomDockSite = Nothing
        Me.DotNetBarManager_Principale.EnableFullSizeDock = False
        Me.DotNetBarManager_Principale.LeftDockSite = Nothing
        Me.DotNetBarManager_Principale.ParentForm = Me
        Me.DotNetBarManager_Principale.RightDockSite = Nothing
        Me.DotNetBarManager_Principale.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.DotNetBarManager_Principale.ToolbarTopDockSite = Me.MenuBar
        Me.DotNetBarManager_Principale.TopDockSite = Nothing
        '
        'MenuBar
        '
        Me.MenuBar.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.MenuBar.Controls.Add(Me.mnu)
        Me.MenuBar.Controls.Add(Me.Tbar02)
        Me.MenuBar.Controls.Add(Me.Tbar05)
        Me.MenuBar.Controls.Add(Me.Tbar04)
        Me.MenuBar.Controls.Add(Me.Bar4)
        Me.MenuBar.Controls.Add(Me.Tbar03)
        Me.MenuBar.Controls.Add(Me.TBar4)
        Me.MenuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(1014, 50)
        Me.MenuBar.TabIndex = 9
        Me.MenuBar.TabStop = False
        '
        'mnu
        '
        Me.mnu.AccessibleDescription = "DotNetBar Bar (mnu)"
        Me.mnu.AccessibleName = "DotNetBar Bar"
        Me.mnu.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.mnu.ColorScheme.PredefinedColorScheme = DevComponents.DotNetBar.ePredefinedColorScheme.Blue2003
        Me.mnu.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.mnu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuFichier, Me.mnuAffichage, Me.mnuOutils, Me.mnuOption, Me.mnuAide})
        Me.mnu.Location = New System.Drawing.Point(0, 0)
        Me.mnu.MenuBar = True
        Me.mnu.Name = "mnu"
        Me.mnu.Size = New System.Drawing.Size(1014, 24)
        Me.mnu.Stretch = True
        Me.mnu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.mnu.TabIndex = 10
        Me.mnu.TabStop = False
        Me.mnu.Text = "menuBar"
        '
        'mnuFichier
        '
        Me.mnuFichier.ImagePaddingHorizontal = 8
        Me.mnuFichier.Name = "mnuFichier"
        Me.mnuFichier.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuNouveau, Me.mnuOuvrir, Me.mnuEnregistrer, Me.mnuEnregistrersous, Me.mnuEnregistrerFichierparDefaut, Me.mnuRestore, Me.mnuInformations, Me.mnuImprimer, Me.mnuEnvoyerver, Me.mnuImporterBaseUtilisateur, Me.mnuExporterBaseUtilisateur, Me.mnuFichier1, Me.mnuFichier2, Me.mnuFichier3, Me.mnuFichier4, Me.mnuQuitter})
        Me.mnuFichier.Text = "&Fichier"
        '
        'mnuNouveau
        '
        Me.mnuNouveau.ImagePaddingHorizontal = 8
        Me.mnuNouveau.Name = "mnuNouveau"
        Me.mnuNouveau.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlN)
        Me.mnuNouveau.Text = "&Nouveau"
        '
        'mnuOuvrir
        '
        Me.mnuOuvrir.ImagePaddingHorizontal = 8
        Me.mnuOuvrir.Name = "mnuOuvrir"
        Me.mnuOuvrir.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlO)
        Me.mnuOuvrir.Text = "&Ouvrir..."
        '
        'mnuEnregistrer
        '
        Me.mnuEnregistrer.ImagePaddingHorizontal = 8
        Me.mnuEnregistrer.Name = "mnuEnregistrer"
        Me.mnuEnregistrer.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlS)
        Me.mnuEnregistrer.Text = "&Enregistrer"
        '
        'mnuEnregistrersous
        '
        Me.mnuEnregistrersous.ImagePaddingHorizontal = 8
        Me.mnuEnregistrersous.Name = "mnuEnregistrersous"
        Me.mnuEnregistrersous.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlE)
        Me.mnuEnregistrersous.Text = "&Enregistrer &sous"
        '
        'mnuEnregistrerFichierparDefaut
        '
        Me.mnuEnregistrerFichierparDefaut.ImagePaddingHorizontal = 8
        Me.mnuEnregistrerFichierparDefaut.Name = "mnuEnregistrerFichierparDefaut"
        Me.mnuEnregistrerFichierparDefaut.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlD)
        Me.mnuEnregistrerFichierparDefaut.Text = "&Enregistrer fichier par &défaut"
        '
        'mnuRestore
        '
        Me.mnuRestore.ImagePaddingHorizontal = 8
        Me.mnuRestore.Name = "mnuRestore"
        Me.mnuRestore.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlR)
        Me.mnuRestore.Text = "&Restore"
        '
        'mnuInformations
        '
        Me.mnuInformations.Enabled = False
        Me.mnuInformations.ImagePaddingHorizontal = 8
        Me.mnuInformations.Name = "mnuInformations"
        Me.mnuInformations.RibbonWordWrap = False
        Me.mnuInformations.Text = "&Informations"
        Me.mnuInformations.Visible = False
        '
        'mnuImprimer
        '
        Me.mnuImprimer.Enabled = False
        Me.mnuImprimer.ImagePaddingHorizontal = 8
        Me.mnuImprimer.Name = "mnuImprimer"
        Me.mnuImprimer.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlP)
        Me.mnuImprimer.Text = "Im&primer..."
        Me.mnuImprimer.Visible = False
        '
        'mnuEnvoyerver
        '
        Me.mnuEnvoyerver.Enabled = False
        Me.mnuEnvoyerver.ImagePaddingHorizontal = 8
        Me.mnuEnvoyerver.Name = "mnuEnvoyerver"
        Me.mnuEnvoyerver.Text = "Envoyer &vers"
        Me.mnuEnvoyerver.Visible = False
        '
        'mnuImporterBaseUtilisateur
        '
        Me.mnuImporterBaseUtilisateur.BeginGroup = True
        Me.mnuImporterBaseUtilisateur.ImagePaddingHorizontal = 8
        Me.mnuImporterBaseUtilisateur.Name = "mnuImporterBaseUtilisateur"
        Me.mnuImporterBaseUtilisateur.Text = "I&mporter Base Utilisateur..."
        '
        'mnuExporterBaseUtilisateur
        '
        Me.mnuExporterBaseUtilisateur.ImagePaddingHorizontal = 8
        Me.mnuExporterBaseUtilisateur.Name = "mnuExporterBaseUtilisateur"
        Me.mnuExporterBaseUtilisateur.Text = "&Exporter Base &Utilisateur..."
        '
        'mnuFichier1
        '
        Me.mnuFichier1.BeginGroup = True
        Me.mnuFichier1.ImagePaddingHorizontal = 8
        Me.mnuFichier1.Name = "mnuFichier1"
        Me.mnuFichier1.Text = "Fichier1"
        '
        'mnuFichier2
        '
        Me.mnuFichier2.ImagePaddingHorizontal = 8
        Me.mnuFichier2.Name = "mnuFichier2"
        Me.mnuFichier2.Text = "Fichier2"
        '
        'mnuFichier3
        '
        Me.mnuFichier3.ImagePaddingHorizontal = 8
        Me.mnuFichier3.Name = "mnuFichier3"
        Me.mnuFichier3.Text = "Fichier3"
        '
        'mnuFichier4
        '
        Me.mnuFichier4.ImagePaddingHorizontal = 8
        Me.mnuFichier4.Name = "mnuFichier4"
        Me.mnuFichier4.Text = "Fichier4"
        '
        'mnuQuitter
        '
        Me.mnuQuitter.BeginGroup = True
        Me.mnuQuitter.ImagePaddingHorizontal = 8
        Me.mnuQuitter.Name = "mnuQuitter"
        Me.mnuQuitter.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlQ)
        Me.mnuQuitter.Text = "&Quitter"
        '
        'mnuAffichage
        '
        Me.mnuAffichage.ImagePaddingHorizontal = 8
        Me.mnuAffichage.Name = "mnuAffichage"
        Me.mnuAffichage.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuVue2D, Me.mnuVue3D})
        Me.mnuAffichage.Text = "Affichage"
        Me.mnuAffichage.Visible = False
        '
        'mnuVue2D
        '
        Me.mnuVue2D.ImagePaddingHorizontal = 8
        Me.mnuVue2D.Name = "mnuVue2D"
        Me.mnuVue2D.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F2)
        Me.mnuVue2D.Text = "Vue &2D"
        '
        'mnuVue3D
        '
        Me.mnuVue3D.ImagePaddingHorizontal = 8
        Me.mnuVue3D.Name = "mnuVue3D"
        Me.mnuVue3D.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F3)
        Me.mnuVue3D.Text = "Vue &3D "
        Me.mnuVue3D.Visible = False
        '
        'mnuOutils
        '
        Me.mnuOutils.ImagePaddingHorizontal = 8
        Me.mnuOutils.Name = "mnuOutils"
        Me.mnuOutils.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuAtelierVerre, Me.mnuAssemblageVitrage, Me.mnuEpaisseurdtu3, Me.mnuEpaisseurNeigeEtVent, Me.mnuFeuilletesEpais, Me.mnuPlancherdeVerre, Me.mnuEtagere, Me.mnuAquarium, Me.mnuRisquedeCondensation, Me.mnuStore, Me.mnuRaidisseurVerre, Me.mnuAcoustique, Me.mnuSolarFactorXP50})
        Me.mnuOutils.Text = "Outils"
        '
        'mnuAtelierVerre
        '
        Me.mnuAtelierVerre.ImagePaddingHorizontal = 8
        Me.mnuAtelierVerre.Name = "mnuAtelierVerre"
        Me.mnuAtelierVerre.Text = "&Atelier Verre"
        '
        'mnuAssemblageVitrage
        '
        Me.mnuAssemblageVitrage.Enabled = False
        Me.mnuAssemblageVitrage.ImagePaddingHorizontal = 8
        Me.mnuAssemblageVitrage.Name = "mnuAssemblageVitrage"
        Me.mnuAssemblageVitrage.Text = "A&ssemblage vitrage"
        Me.mnuAssemblageVitrage.Visible = False
        '
        'mnuEpaisseurdtu3
        '
        Me.mnuEpaisseurdtu3.BeginGroup = True
        Me.mnuEpaisseurdtu3.ImagePaddingHorizontal = 8
        Me.mnuEpaisseurdtu3.Name = "mnuEpaisseurdtu3"
        Me.mnuEpaisseurdtu3.Text = "Epaisseur DT&U 39"
        '
        'mnuEpaisseurNeigeEtVent
        '
        Me.mnuEpaisseurNeigeEtVent.Enabled = False
        Me.mnuEpaisseurNeigeEtVent.ImagePaddingHorizontal = 8
        Me.mnuEpaisseurNeigeEtVent.Name = "mnuEpaisseurNeigeEtVent"
        Me.mnuEpaisseurNeigeEtVent.Text = "Epaisseur &Neige et Vent"
        Me.mnuEpaisseurNeigeEtVent.Visible = False
        '
        'mnuFeuilletesEpais
        '
        Me.mnuFeuilletesEpais.Enabled = False
        Me.mnuFeuilletesEpais.ImagePaddingHorizontal = 8
        Me.mnuFeuilletesEpais.Name = "mnuFeuilletesEpais"
        Me.mnuFeuilletesEpais.Text = "&Feuilletés épais"
        Me.mnuFeuilletesEpais.Visible = False
        '
        'mnuPlancherdeVerre
        '
        Me.mnuPlancherdeVerre.Enabled = False
        Me.mnuPlancherdeVerre.ImagePaddingHorizontal = 8
        Me.mnuPlancherdeVerre.Name = "mnuPlancherdeVerre"
        Me.mnuPlancherdeVerre.Text = "&Plancher de verre"
        Me.mnuPlancherdeVerre.Visible = False
        '
        'mnuEtagere
        '
        Me.mnuEtagere.Enabled = False
        Me.mnuEtagere.ImagePaddingHorizontal = 8
        Me.mnuEtagere.Name = "mnuEtagere"
        Me.mnuEtagere.Text = "E&tagère"
        Me.mnuEtagere.Visible = False
        '
        'mnuAquarium
        '
        Me.mnuAquarium.Enabled = False
        Me.mnuAquarium.ImagePaddingHorizontal = 8
        Me.mnuAquarium.Name = "mnuAquarium"
        Me.mnuAquarium.Text = "A&quarium"
        Me.mnuAquarium.Visible = False
        '
        'mnuRisquedeCondensation
        '
        Me.mnuRisquedeCondensation.BeginGroup = True
        Me.mnuRisquedeCondensation.Enabled = False
        Me.mnuRisquedeCondensation.ImagePaddingHorizontal = 8
        Me.mnuRisquedeCondensation.Name = "mnuRisquedeCondensation"
        Me.mnuRisquedeCondensation.Text = "&Risque de condensation"
        Me.mnuRisquedeCondensation.Visible = False
        '
        'mnuStore
        '
        Me.mnuStore.Enabled = False
        Me.mnuStore.ImagePaddingHorizontal = 8
        Me.mnuStore.Name = "mnuStore"
        Me.mnuStore.Text = "St&ore..."
        Me.mnuStore.Visible = False
        '
        'mnuRaidisseurVerre
        '
        Me.mnuRaidisseurVerre.BeginGroup = True
        Me.mnuRaidisseurVerre.Enabled = False
        Me.mnuRaidisseurVerre.ImagePaddingHorizontal = 8
        Me.mnuRaidisseurVerre.Name = "mnuRaidisseurVerre"
        Me.mnuRaidisseurVerre.Text = "Rai&disseur verre"
        Me.mnuRaidisseurVerre.Visible = False
        '
        'mnuAcoustique
        '
        Me.mnuAcoustique.BeginGroup = True
        Me.mnuAcoustique.Enabled = False
        Me.mnuAcoustique.ImagePaddingHorizontal = 8
        Me.mnuAcoustique.Name = "mnuAcoustique"
        Me.mnuAcoustique.Text = "A&coustique"
        Me.mnuAcoustique.Visible = False
        '
        'mnuSolarFactorXP50
        '
        Me.mnuSolarFactorXP50.ImagePaddingHorizontal = 8
        Me.mnuSolarFactorXP50.Name = "mnuSolarFactorXP50"
        Me.mnuSolarFactorXP50.Text = "Facteur solaire XP P50-777"
        '
        'mnuOption
        '
        Me.mnuOption.ImagePaddingHorizontal = 8
        Me.mnuOption.Name = "mnuOption"
        Me.mnuOption.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuLangue, Me.mnuOptionsImpression, Me.mnuCoordonnees, Me.mnuEnregistrerLogo, Me.mnuMiseaJour, Me.mnuGestiondesModules, Me.mnuVDOption})
        Me.mnuOption.Text = "Option"
        '
        'mnuLangue
        '
        Me.mnuLangue.ImagePaddingHorizontal = 8
        Me.mnuLangue.Name = "mnuLangue"
        Me.mnuLangue.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuLangueFrancais, Me.mnuLangueAnglais, Me.mnuLangueAllemand, Me.mnuLangueESpagnol})
        Me.mnuLangue.Text = "&Langue"
        '
        'mnuLangueFrancais
        '
        Me.mnuLangueFrancais.Image = CType(resources.GetObject("mnuLangueFrancais.Image"), System.Drawing.Image)
        Me.mnuLangueFrancais.ImagePaddingHorizontal = 8
        Me.mnuLangueFrancais.Name = "mnuLangueFrancais"
        Me.mnuLangueFrancais.Text = "&Français"
        '
        'mnuLangueAnglais
        '
        Me.mnuLangueAnglais.Image = CType(resources.GetObject("mnuLangueAnglais.Image"), System.Drawing.Image)
        Me.mnuLangueAnglais.ImagePaddingHorizontal = 8
        Me.mnuLangueAnglais.Name = "mnuLangueAnglais"
        Me.mnuLangueAnglais.Text = "&Anglais"
        '
        'mnuLangueAllemand
        '
        Me.mnuLangueAllemand.Image = CType(resources.GetObject("mnuLangueAllemand.Image"), System.Drawing.Image)
        Me.mnuLangueAllemand.ImagePaddingHorizontal = 8
        Me.mnuLangueAllemand.Name = "mnuLangueAllemand"
        Me.mnuLangueAllemand.Text = "Alleman&d"
        '
        'mnuLangueESpagnol
        '
        Me.mnuLangueESpagnol.Image = CType(resources.GetObject("mnuLangueESpagnol.Image"), System.Drawing.Image)
        Me.mnuLangueESpagnol.ImagePaddingHorizontal = 8
        Me.mnuLangueESpagnol.Name = "mnuLangueESpagnol"
        Me.mnuLangueESpagnol.Text = "E&spagnol"
        '
        'mnuOptionsImpression
        '
        Me.mnuOptionsImpression.BeginGroup = True
        Me.mnuOptionsImpression.ImagePaddingHorizontal = 8
        Me.mnuOptionsImpression.Name = "mnuOptionsImpression"
        Me.mnuOptionsImpression.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlI)
        Me.mnuOptionsImpression.Text = "&Options d'impression"
        '
        'mnuCoordonnees
        '
        Me.mnuCoordonnees.BeginGroup = True
        Me.mnuCoordonnees.ImagePaddingHorizontal = 8
        Me.mnuCoordonnees.Name = "mnuCoordonnees"
        Me.mnuCoordonnees.Text = "&Coordonnées..."
        '
        'mnuEnregistrerLogo
        '
        Me.mnuEnregistrerLogo.ImagePaddingHorizontal = 8
        Me.mnuEnregistrerLogo.Name = "mnuEnregistrerLogo"
        Me.mnuEnregistrerLogo.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlF8)
        Me.mnuEnregistrerLogo.Text = "&Enregistrer logo"
        '
        'mnuMiseaJour
        '
        Me.mnuMiseaJour.ImagePaddingHorizontal = 8
        Me.mnuMiseaJour.Name = "mnuMiseaJour"
        Me.mnuMiseaJour.Text = "&Mise à jour..."
        '
        'mnuGestiondesModules
        '
        Me.mnuGestiondesModules.ImagePaddingHorizontal = 8
        Me.mnuGestiondesModules.Name = "mnuGestiondesModules"
        Me.mnuGestiondesModules.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.ShiftF1)
        Me.mnuGestiondesModules.Text = "&Gestion des modules..."
        '
        'mnuVDOption
        '
        Me.mnuVDOption.BeginGroup = True
        Me.mnuVDOption.ImagePaddingHorizontal = 8
        Me.mnuVDOption.Name = "mnuVDOption"
        Me.mnuVDOption.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuBackColor})
        Me.mnuVDOption.Text = "VD Option"
        Me.mnuVDOption.Visible = False
        '
        'mnuBackColor
        '
        Me.mnuBackColor.ImagePaddingHorizontal = 8
        Me.mnuBackColor.Name = "mnuBackColor"
        Me.mnuBackColor.Text = "Couleur du Fond"
        '
        'mnuAide
        '
        Me.mnuAide.ImagePaddingHorizontal = 8
        Me.mnuAide.Name = "mnuAide"
        Me.mnuAide.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuAidedeVD, Me.mnuAssistance, Me.mnuAproposeLicence, Me.mnuAproposeVD})
        Me.mnuAide.Text = "Aide"
        '
        'mnuAidedeVD
        '
        Me.mnuAidedeVD.ImagePaddingHorizontal = 8
        Me.mnuAidedeVD.Name = "mnuAidedeVD"
        Me.mnuAidedeVD.Text = "Aide  VD 5.0"
        '
        'mnuAssistance
        '
        Me.mnuAssistance.ImagePaddingHorizontal = 8
        Me.mnuAssistance.Name = "mnuAssistance"
        Me.mnuAssistance.Text = "Assistance mail to VD 5.0"
        '
        'mnuAproposeLicence
        '
        Me.mnuAproposeLicence.ImagePaddingHorizontal = 8
        Me.mnuAproposeLicence.Name = "mnuAproposeLicence"
        Me.mnuAproposeLicence.Text = "License info"
        '
        'mnuAproposeVD
        '
        Me.mnuAproposeVD.ImagePaddingHorizontal = 8
        Me.mnuAproposeVD.Name = "mnuAproposeVD"
        Me.mnuAproposeVD.Text = "A propose VD 5.0 "
        '
        'Tbar02
        '
        Me.Tbar02.AccessibleDescription = "DotNetBar Bar (Tbar02)"
        Me.Tbar02.AccessibleName = "DotNetBar Bar"
        Me.Tbar02.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Tbar02.BarType = DevComponents.DotNetBar.eBarType.MenuBar
        Me.Tbar02.CanHide = True
        Me.Tbar02.ColorScheme.PredefinedColorScheme = DevComponents.DotNetBar.ePredefinedColorScheme.Blue2003
        Me.Tbar02.DockLine = 1
        Me.Tbar02.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.Tbar02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbar02.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Office2003
        Me.Tbar02.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Tbar02_Nouveau, Me.Tbar02_Ouvrir, Me.Tbar02_Enregistrer, Me.Tbar02_ImporterBaseUtilisateur, Me.Tbar02_ExporterBaseUtilisateur})
        Me.Tbar02.Location = New System.Drawing.Point(0, 25)
        Me.Tbar02.Name = "Tbar02"
        Me.Tbar02.Size = New System.Drawing.Size(132, 25)
        Me.Tbar02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Tbar02.TabIndex = 6
        Me.Tbar02.TabStop = False
        Me.Tbar02.Text = "Fichier"
        '
        'Tbar02_Nouveau
        '
        Me.Tbar02_Nouveau.Icon = CType(resources.GetObject("Tbar02_Nouveau.Icon"), System.Drawing.Icon)
        Me.Tbar02_Nouveau.ImagePaddingHorizontal = 8
        Me.Tbar02_Nouveau.Name = "Tbar02_Nouveau"
        Me.Tbar02_Nouveau.Text = "Nouveau"
        Me.Tbar02_Nouveau.Tooltip = "Nouveau"
        '
        'Tbar02_Ouvrir
        '
        Me.Tbar02_Ouvrir.Icon = CType(resources.GetObject("Tbar02_Ouvrir.Icon"), System.Drawing.Icon)
        Me.Tbar02_Ouvrir.ImagePaddingHorizontal = 8
        Me.Tbar02_Ouvrir.Name = "Tbar02_Ouvrir"
        Me.Tbar02_Ouvrir.Text = "Ouvrir"
        Me.Tbar02_Ouvrir.Tooltip = "Ouvrir"
        '
        'Tbar02_Enregistrer
        '
        Me.Tbar02_Enregistrer.Image = CType(resources.GetObject("Tbar02_Enregistrer.Image"), System.Drawing.Image)
        Me.Tbar02_Enregistrer.ImagePaddingHorizontal = 8
        Me.Tbar02_Enregistrer.Name = "Tbar02_Enregistrer"
        Me.Tbar02_Enregistrer.SplitButton = True
        Me.Tbar02_Enregistrer.Text = "Enregistrer"
        Me.Tbar02_Enregistrer.Tooltip = "Enregistrer"
        '
        'Tbar02_ImporterBaseUtilisateur
        '
        Me.Tbar02_ImporterBaseUtilisateur.BeginGroup = True
        Me.Tbar02_ImporterBaseUtilisateur.Icon = CType(resources.GetObject("Tbar02_ImporterBaseUtilisateur.Icon"), System.Drawing.Icon)
        Me.Tbar02_ImporterBaseUtilisateur.ImagePaddingHorizontal = 8
        Me.Tbar02_ImporterBaseUtilisateur.Name = "Tbar02_ImporterBaseUtilisateur"
        Me.Tbar02_ImporterBaseUtilisateur.Text = "ImporterBaseUtilisateur"
        Me.Tbar02_ImporterBaseUtilisateur.Tooltip = "Importer Base Utilisateur"
        '
        'Tbar02_ExporterBaseUtilisateur
        '
        Me.Tbar02_ExporterBaseUtilisateur.Icon = CType(resources.GetObject("Tbar02_ExporterBaseUtilisateur.Icon"), System.Drawing.Icon)
    End Sub
#End Region

End Class
