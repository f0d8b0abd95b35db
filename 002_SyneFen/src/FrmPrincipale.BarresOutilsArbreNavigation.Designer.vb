Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifi?à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'?iteur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrincipale))
        '
        'Tbar02_ExporterBaseUtilisateur
        '
        Me.Tbar02_ExporterBaseUtilisateur.ImagePaddingHorizontal = 8
        Me.Tbar02_ExporterBaseUtilisateur.Name = "Tbar02_ExporterBaseUtilisateur"
        Me.Tbar02_ExporterBaseUtilisateur.Text = "Exporter Base Utilisateur"
        Me.Tbar02_ExporterBaseUtilisateur.Tooltip = "Exporter Base Utilisateur"
        '
        'Tbar05
        '
        Me.Tbar05.AccessibleDescription = "DotNetBar Bar (Tbar05)"
        Me.Tbar05.AccessibleName = "DotNetBar Bar"
        Me.Tbar05.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Tbar05.BarType = DevComponents.DotNetBar.eBarType.ToolBar
        Me.Tbar05.CanHide = True
        Me.Tbar05.ColorScheme.PredefinedColorScheme = DevComponents.DotNetBar.ePredefinedColorScheme.Blue2003
        Me.Tbar05.DockLine = 1
        Me.Tbar05.DockOffset = 134
        Me.Tbar05.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.Tbar05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Tbar05.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.ResizeHandle
        Me.Tbar05.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Tbar05_Langue, Me.Tbar05_OptionImpression, Me.Tbar05_Coordonnees, Me.Tbar05_EnregistrerLogo, Me.Tbar05_MiseaJour, Me.Tbar05_GestiondesModules})
        Me.Tbar05.Location = New System.Drawing.Point(134, 25)
        Me.Tbar05.Name = "Tbar05"
        Me.Tbar05.Size = New System.Drawing.Size(172, 25)
        Me.Tbar05.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Tbar05.TabIndex = 9
        Me.Tbar05.TabStop = False
        Me.Tbar05.Text = "Option"
        '
        'Tbar05_Langue
        '
        Me.Tbar05_Langue.BeginGroup = True
        Me.Tbar05_Langue.Image = CType(resources.GetObject("Tbar05_Langue.Image"), System.Drawing.Image)
        Me.Tbar05_Langue.ImagePaddingHorizontal = 8
        Me.Tbar05_Langue.Name = "Tbar05_Langue"
        Me.Tbar05_Langue.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Tbar05_LangueFrancais, Me.Tbar05_LangueAnglais, Me.Tbar05_LangueAllemand, Me.Tbar05_LangueEspagnol})
        Me.Tbar05_Langue.Text = "Langue"
        Me.Tbar05_Langue.Tooltip = "Langue"
        '
        'Tbar05_LangueFrancais
        '
        Me.Tbar05_LangueFrancais.Image = CType(resources.GetObject("Tbar05_LangueFrancais.Image"), System.Drawing.Image)
        Me.Tbar05_LangueFrancais.ImagePaddingHorizontal = 8
        Me.Tbar05_LangueFrancais.Name = "Tbar05_LangueFrancais"
        Me.Tbar05_LangueFrancais.Text = "Français"
        '
        'Tbar05_LangueAnglais
        '
        Me.Tbar05_LangueAnglais.Image = CType(resources.GetObject("Tbar05_LangueAnglais.Image"), System.Drawing.Image)
        Me.Tbar05_LangueAnglais.ImagePaddingHorizontal = 8
        Me.Tbar05_LangueAnglais.Name = "Tbar05_LangueAnglais"
        Me.Tbar05_LangueAnglais.Text = "Anglais"
        '
        'Tbar05_LangueAllemand
        '
        Me.Tbar05_LangueAllemand.Image = CType(resources.GetObject("Tbar05_LangueAllemand.Image"), System.Drawing.Image)
        Me.Tbar05_LangueAllemand.ImagePaddingHorizontal = 8
        Me.Tbar05_LangueAllemand.Name = "Tbar05_LangueAllemand"
        Me.Tbar05_LangueAllemand.Text = "Allemand"
        '
        'Tbar05_LangueEspagnol
        '
        Me.Tbar05_LangueEspagnol.Image = CType(resources.GetObject("Tbar05_LangueEspagnol.Image"), System.Drawing.Image)
        Me.Tbar05_LangueEspagnol.ImagePaddingHorizontal = 8
        Me.Tbar05_LangueEspagnol.Name = "Tbar05_LangueEspagnol"
        Me.Tbar05_LangueEspagnol.Text = "Espagnol"
        '
        'Tbar05_OptionImpression
        '
        Me.Tbar05_OptionImpression.BeginGroup = True
        Me.Tbar05_OptionImpression.Icon = CType(resources.GetObject("Tbar05_OptionImpression.Icon"), System.Drawing.Icon)
        Me.Tbar05_OptionImpression.ImagePaddingHorizontal = 8
        Me.Tbar05_OptionImpression.Name = "Tbar05_OptionImpression"
        Me.Tbar05_OptionImpression.Text = "Options d’impression"
        Me.Tbar05_OptionImpression.Tooltip = "Options d’impression"
        '
        'Tbar05_Coordonnees
        '
        Me.Tbar05_Coordonnees.BeginGroup = True
        Me.Tbar05_Coordonnees.Icon = CType(resources.GetObject("Tbar05_Coordonnees.Icon"), System.Drawing.Icon)
        Me.Tbar05_Coordonnees.ImagePaddingHorizontal = 8
        Me.Tbar05_Coordonnees.Name = "Tbar05_Coordonnees"
        Me.Tbar05_Coordonnees.Tooltip = "Coordonnees"
        '
        'Tbar05_EnregistrerLogo
        '
        Me.Tbar05_EnregistrerLogo.Icon = CType(resources.GetObject("Tbar05_EnregistrerLogo.Icon"), System.Drawing.Icon)
        Me.Tbar05_EnregistrerLogo.ImagePaddingHorizontal = 8
        Me.Tbar05_EnregistrerLogo.Name = "Tbar05_EnregistrerLogo"
        Me.Tbar05_EnregistrerLogo.Text = "Enregistrer logo"
        Me.Tbar05_EnregistrerLogo.Tooltip = "Enregistrer logo"
        '
        'Tbar05_MiseaJour
        '
        Me.Tbar05_MiseaJour.Icon = CType(resources.GetObject("Tbar05_MiseaJour.Icon"), System.Drawing.Icon)
        Me.Tbar05_MiseaJour.ImagePaddingHorizontal = 8
        Me.Tbar05_MiseaJour.Name = "Tbar05_MiseaJour"
        Me.Tbar05_MiseaJour.Text = "Mise à jour"
        Me.Tbar05_MiseaJour.Tooltip = "Mise à jour"
        '
        'Tbar05_GestiondesModules
        '
        Me.Tbar05_GestiondesModules.Icon = CType(resources.GetObject("Tbar05_GestiondesModules.Icon"), System.Drawing.Icon)
        Me.Tbar05_GestiondesModules.ImagePaddingHorizontal = 8
        Me.Tbar05_GestiondesModules.Name = "Tbar05_GestiondesModules"
        Me.Tbar05_GestiondesModules.Text = "Gestion des modules "
        Me.Tbar05_GestiondesModules.Tooltip = "Gestion des modules "
        '
        'Tbar04
        '
        Me.Tbar04.AccessibleDescription = "DotNetBar Bar (Tbar04)"
        Me.Tbar04.AccessibleName = "DotNetBar Bar"
        Me.Tbar04.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Tbar04.BarType = DevComponents.DotNetBar.eBarType.ToolBar
        Me.Tbar04.CanHide = True
        Me.Tbar04.ColorScheme.PredefinedColorScheme = DevComponents.DotNetBar.ePredefinedColorScheme.Blue2003
        Me.Tbar04.DockLine = 1
        Me.Tbar04.DockOffset = 306
        Me.Tbar04.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.Tbar04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Tbar04.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.ResizeHandle
        Me.Tbar04.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Tbar04_AtelierVerre, Me.Tbar04_EpaisseurDTU39, Me.Tbar04_SolarFactorXP50})
        Me.Tbar04.Location = New System.Drawing.Point(308, 25)
        Me.Tbar04.Name = "Tbar04"
        Me.Tbar04.Size = New System.Drawing.Size(87, 25)
        Me.Tbar04.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Tbar04.TabIndex = 3
        Me.Tbar04.TabStop = False
        Me.Tbar04.Text = "Outils"
        '
        'Tbar04_AtelierVerre
        '
        Me.Tbar04_AtelierVerre.Icon = CType(resources.GetObject("Tbar04_AtelierVerre.Icon"), System.Drawing.Icon)
        Me.Tbar04_AtelierVerre.ImagePaddingHorizontal = 8
        Me.Tbar04_AtelierVerre.Name = "Tbar04_AtelierVerre"
        Me.Tbar04_AtelierVerre.Text = "Atelier Verre"
        Me.Tbar04_AtelierVerre.Tooltip = "Atelier Verre"
        '
        'Tbar04_EpaisseurDTU39
        '
        Me.Tbar04_EpaisseurDTU39.BeginGroup = True
        Me.Tbar04_EpaisseurDTU39.Icon = CType(resources.GetObject("Tbar04_EpaisseurDTU39.Icon"), System.Drawing.Icon)
        Me.Tbar04_EpaisseurDTU39.ImagePaddingHorizontal = 8
        Me.Tbar04_EpaisseurDTU39.Name = "Tbar04_EpaisseurDTU39"
        Me.Tbar04_EpaisseurDTU39.Text = "Epaisseur DTU 39"
        Me.Tbar04_EpaisseurDTU39.Tooltip = "Epaisseur DTU 39"
        '
        'Tbar04_SolarFactorXP50
        '
        Me.Tbar04_SolarFactorXP50.BeginGroup = True
        Me.Tbar04_SolarFactorXP50.Icon = CType(resources.GetObject("Tbar04_SolarFactorXP50.Icon"), System.Drawing.Icon)
        Me.Tbar04_SolarFactorXP50.ImagePaddingHorizontal = 8
        Me.Tbar04_SolarFactorXP50.Name = "Tbar04_SolarFactorXP50"
        Me.Tbar04_SolarFactorXP50.Text = "Facteur solaire XP P50-777"
        '
        'Bar4
        '
        Me.Bar4.AccessibleDescription = "DotNetBar Bar (Bar4)"
        Me.Bar4.AccessibleName = "DotNetBar Bar"
        Me.Bar4.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar4.BarType = DevComponents.DotNetBar.eBarType.ToolBar
        Me.Bar4.CanHide = True
        Me.Bar4.ColorScheme.PredefinedColorScheme = DevComponents.DotNetBar.ePredefinedColorScheme.Blue2003
        Me.Bar4.DockLine = 1
        Me.Bar4.DockOffset = 395
        Me.Bar4.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.Bar4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Bar4.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.ResizeHandle
        Me.Bar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSaveFileUndo, Me.btnRestoreFileUndo})
        Me.Bar4.Location = New System.Drawing.Point(397, 25)
        Me.Bar4.Name = "Bar4"
        Me.Bar4.Size = New System.Drawing.Size(60, 25)
        Me.Bar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Bar4.TabIndex = 13
        Me.Bar4.TabStop = False
        Me.Bar4.Text = "Outils"
        '
        'btnSaveFileUndo
        '
        Me.btnSaveFileUndo.Icon = CType(resources.GetObject("btnSaveFileUndo.Icon"), System.Drawing.Icon)
        Me.btnSaveFileUndo.ImagePaddingHorizontal = 8
        Me.btnSaveFileUndo.Name = "btnSaveFileUndo"
        Me.btnSaveFileUndo.Text = "Save"
        Me.btnSaveFileUndo.Tooltip = "Save"
        '
        'btnRestoreFileUndo
        '
        Me.btnRestoreFileUndo.BeginGroup = True
        Me.btnRestoreFileUndo.Icon = CType(resources.GetObject("btnRestoreFileUndo.Icon"), System.Drawing.Icon)
        Me.btnRestoreFileUndo.ImagePaddingHorizontal = 8
        Me.btnRestoreFileUndo.Name = "btnRestoreFileUndo"
        Me.btnRestoreFileUndo.Text = "Restore"
        Me.btnRestoreFileUndo.Tooltip = "Restore"
        '
        'Tbar03
        '
        Me.Tbar03.AccessibleDescription = "DotNetBar Bar (Tbar03)"
        Me.Tbar03.AccessibleName = "DotNetBar Bar"
        Me.Tbar03.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Tbar03.BarType = DevComponents.DotNetBar.eBarType.ToolBar
        Me.Tbar03.CanHide = True
        Me.Tbar03.ColorScheme.PredefinedColorScheme = DevComponents.DotNetBar.ePredefinedColorScheme.Blue2003
        Me.Tbar03.DockLine = 1
        Me.Tbar03.DockOffset = 423
        Me.Tbar03.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.Tbar03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Tbar03.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.ResizeHandle
        Me.Tbar03.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Tbar03_Vue2D})
        Me.Tbar03.Location = New System.Drawing.Point(459, 25)
        Me.Tbar03.Name = "Tbar03"
        Me.Tbar03.Size = New System.Drawing.Size(33, 25)
        Me.Tbar03.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Tbar03.TabIndex = 2
        Me.Tbar03.TabStop = False
        Me.Tbar03.Text = "Affichage"
        Me.Tbar03.Visible = False
        '
        'Tbar03_Vue2D
        '
        Me.Tbar03_Vue2D.Icon = CType(resources.GetObject("Tbar03_Vue2D.Icon"), System.Drawing.Icon)
        Me.Tbar03_Vue2D.ImagePaddingHorizontal = 8
        Me.Tbar03_Vue2D.Name = "Tbar03_Vue2D"
        Me.Tbar03_Vue2D.Text = "Vue 2D"
        Me.Tbar03_Vue2D.Tooltip = "Vue 2D"
        '
        'TBar4
        '
        Me.TBar4.AccessibleDescription = "DotNetBar Bar (TBar4)"
        Me.TBar4.AccessibleName = "DotNetBar Bar"
        Me.TBar4.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.TBar4.BarType = DevComponents.DotNetBar.eBarType.ToolBar
        Me.TBar4.CanHide = True
        Me.TBar4.ColorScheme.PredefinedColorScheme = DevComponents.DotNetBar.ePredefinedColorScheme.Blue2003
        Me.TBar4.DockLine = 1
        Me.TBar4.DockOffset = 458
        Me.TBar4.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.TBar4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TBar4.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.ResizeHandle
        Me.TBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnExit})
        Me.TBar4.Location = New System.Drawing.Point(494, 25)
        Me.TBar4.Name = "TBar4"
        Me.TBar4.Size = New System.Drawing.Size(33, 25)
        Me.TBar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.TBar4.TabIndex = 12
        Me.TBar4.TabStop = False
        Me.TBar4.Text = "Affichage"
        '
        'btnExit
        '
        Me.btnExit.Icon = CType(resources.GetObject("btnExit.Icon"), System.Drawing.Icon)
        Me.btnExit.ImagePaddingHorizontal = 8
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "Exit"
        Me.btnExit.Tooltip = "Exit"
        '
        'ControlContainerItem2
        '
        Me.ControlContainerItem2.AllowItemResize = False
        Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem2.Name = "ControlContainerItem2"
        '
        'DotNetBarManager_Proprietes
        '
        Me.DotNetBarManager_Proprietes.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.DotNetBarManager_Proprietes.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.DotNetBarManager_Proprietes.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.DotNetBarManager_Proprietes.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.DotNetBarManager_Proprietes.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.DotNetBarManager_Proprietes.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.DotNetBarManager_Proprietes.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlY)
        Me.DotNetBarManager_Proprietes.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.DotNetBarManager_Proprietes.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.DotNetBarManager_Proprietes.BottomDockSite = Me.DockSite04_Proprietes
        Me.DotNetBarManager_Proprietes.EnableFullSizeDock = False
        Me.DotNetBarManager_Proprietes.LeftDockSite = Me.DockSite01_Proprietes
        Me.DotNetBarManager_Proprietes.ParentForm = Me
        Me.DotNetBarManager_Proprietes.RightDockSite = Me.DockSite02_Proprietes
        Me.DotNetBarManager_Proprietes.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.DotNetBarManager_Proprietes.ToolbarBottomDockSite = Me.DockSite08_Proprietes
        Me.DotNetBarManager_Proprietes.ToolbarLeftDockSite = Me.DockSite05_Proprietes
        Me.DotNetBarManager_Proprietes.ToolbarRightDockSite = Me.DockSite06_Proprietes
        Me.DotNetBarManager_Proprietes.ToolbarTopDockSite = Me.DockSite07_Proprietes
        Me.DotNetBarManager_Proprietes.TopDockSite = Me.DockSite03_Proprietes
        '
        'DockSite04_Proprietes
        '
        Me.DockSite04_Proprietes.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite04_Proprietes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite04_Proprietes.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite04_Proprietes.Location = New System.Drawing.Point(0, 736)
        Me.DockSite04_Proprietes.Name = "DockSite04_Proprietes"
        Me.DockSite04_Proprietes.Size = New System.Drawing.Size(1014, 0)
        Me.DockSite04_Proprietes.TabIndex = 14
        Me.DockSite04_Proprietes.TabStop = False
        '
        'DockSite01_Proprietes
        '
        Me.DockSite01_Proprietes.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite01_Proprietes.Controls.Add(Me.Bar_Tab)
        Me.DockSite01_Proprietes.Controls.Add(Me.Bar2)
        Me.DockSite01_Proprietes.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite01_Proprietes.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer(New DevComponents.DotNetBar.DocumentBaseContainer() {New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar_Tab, 170, 686), New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar2, 697, 686)}, DevComponents.DotNetBar.eOrientation.Horizontal)
        Me.DockSite01_Proprietes.Location = New System.Drawing.Point(0, 50)
        Me.DockSite01_Proprietes.Name = "DockSite01_Proprietes"
        Me.DockSite01_Proprietes.Size = New System.Drawing.Size(873, 686)
        Me.DockSite01_Proprietes.TabIndex = 11
        Me.DockSite01_Proprietes.TabStop = False
        Me.DockSite01_Proprietes.Text = "Writte txt here"
        '
        'Bar_Tab
        '
        Me.Bar_Tab.AccessibleDescription = "DotNetBar Bar (Bar_Tab)"
        Me.Bar_Tab.AccessibleName = "DotNetBar Bar"
        Me.Bar_Tab.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar_Tab.AutoSyncBarCaption = True
        Me.Bar_Tab.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Bar_Tab.CanAutoHide = False
        Me.Bar_Tab.CloseSingleTab = True
        Me.Bar_Tab.ColorScheme.PredefinedColorScheme = DevComponents.DotNetBar.ePredefinedColorScheme.Blue2003
        Me.Bar_Tab.Controls.Add(Me.PanelDockContainer_menuleft)
        Me.Bar_Tab.Dock = System.Windows.Forms.DockStyle.Left
        Me.Bar_Tab.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.NoHandle
        Me.Bar_Tab.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainer_tool})
        Me.Bar_Tab.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar_Tab.Location = New System.Drawing.Point(0, 0)
        Me.Bar_Tab.Name = "Bar_Tab"
        Me.Bar_Tab.Size = New System.Drawing.Size(170, 686)
        Me.Bar_Tab.Stretch = True
        Me.Bar_Tab.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Bar_Tab.TabIndex = 1
        Me.Bar_Tab.TabStop = False
        Me.Bar_Tab.Text = "tool"
        '
        'PanelDockContainer_menuleft
        '
        Me.PanelDockContainer_menuleft.Controls.Add(Me.AdvTree_Select_Toolbox)
        Me.PanelDockContainer_menuleft.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer_menuleft.Name = "PanelDockContainer_menuleft"
        Me.PanelDockContainer_menuleft.Size = New System.Drawing.Size(164, 660)
        '
        '
        '
        Me.PanelDockContainer_menuleft.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer_menuleft.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer_menuleft.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer_menuleft.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer_menuleft.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.MenuBarText
        Me.PanelDockContainer_menuleft.Style.GradientAngle = 90
        Me.PanelDockContainer_menuleft.TabIndex = 0
        '
        'AdvTree_Select_Toolbox
        '
        Me.AdvTree_Select_Toolbox.AccessibleRole = System.Windows.Forms.AccessibleRole.OutlineItem
        Me.AdvTree_Select_Toolbox.AllowDrop = True
        Me.AdvTree_Select_Toolbox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdvTree_Select_Toolbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.AdvTree_Select_Toolbox.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTree_Select_Toolbox.ColumnsVisible = False
        Me.AdvTree_Select_Toolbox.Controls.Add(Me.PictureBox3)
        Me.AdvTree_Select_Toolbox.Controls.Add(Me.PictureBox2)
        Me.AdvTree_Select_Toolbox.DragDropEnabled = False
        Me.AdvTree_Select_Toolbox.ExpandWidth = 12
        Me.AdvTree_Select_Toolbox.GridColumnLines = False
        Me.AdvTree_Select_Toolbox.GridRowLines = True
        Me.AdvTree_Select_Toolbox.Location = New System.Drawing.Point(0, 0)
        Me.AdvTree_Select_Toolbox.Name = "AdvTree_Select_Toolbox"
        Me.AdvTree_Select_Toolbox.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.No_Projet, Me.Node_resultats, Me.No_Outils, Me.noExit})
        Me.AdvTree_Select_Toolbox.NodesConnector = Me.NodeConnector1
        Me.AdvTree_Select_Toolbox.NodeSpacing = 4
        Me.AdvTree_Select_Toolbox.NodeStyle = Me.ElementStyle_menu
        Me.AdvTree_Select_Toolbox.PathSeparator = ";"
        Me.AdvTree_Select_Toolbox.Size = New System.Drawing.Size(174, 660)
        Me.AdvTree_Select_Toolbox.Styles.Add(Me.ElementStyle_menu)
        Me.AdvTree_Select_Toolbox.Styles.Add(Me.ElementStyle1)
        Me.AdvTree_Select_Toolbox.Styles.Add(Me.ElementStyle2)
        Me.AdvTree_Select_Toolbox.Styles.Add(Me.ElementStyle3)
        Me.AdvTree_Select_Toolbox.SuspendPaint = False
        Me.AdvTree_Select_Toolbox.TabIndex = 2
        Me.AdvTree_Select_Toolbox.Text = "AdvTree1"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(5, 485)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(159, 69)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(5, 561)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(159, 69)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'No_Projet
        '
        Me.No_Projet.Expanded = True
        Me.No_Projet.Image = CType(resources.GetObject("No_Projet.Image"), System.Drawing.Image)
        Me.No_Projet.Name = "No_Projet"
        Me.No_Projet.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.No_definition, Me.No_Vitrage, Me.No_Disposition, Me.No_Store, Me.No_Localisation, Me.No_Mecanique, Me.No_Obstade, Me.No_Thermique})
        Me.No_Projet.Text = "<b>Projet  </b>"
        '
        'No_definition
        '
        Me.No_definition.Checked = True
        Me.No_definition.CheckState = System.Windows.Forms.CheckState.Checked
        Me.No_definition.Expanded = True
        Me.No_definition.Image = CType(resources.GetObject("No_definition.Image"), System.Drawing.Image)
        Me.No_definition.Name = "No_definition"
        Me.No_definition.Text = "Definition"
        '
        'No_Vitrage
        '
        Me.No_Vitrage.Expanded = True
        Me.No_Vitrage.Image = CType(resources.GetObject("No_Vitrage.Image"), System.Drawing.Image)
        Me.No_Vitrage.Name = "No_Vitrage"
        Me.No_Vitrage.Text = "Vitrage"
        '
        'No_Disposition
        '
        Me.No_Disposition.Expanded = True
        Me.No_Disposition.Image = CType(resources.GetObject("No_Disposition.Image"), System.Drawing.Image)
        Me.No_Disposition.Name = "No_Disposition"
        Me.No_Disposition.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.No_Disposition_Miseenoeuvre, Me.No_Disposition_Caracteristiquesrelativesalabaie, Me.no_Disposition_Dimensiondelafacedecollage})
        Me.No_Disposition.Text = "Disposition"
        '
        'No_Disposition_Miseenoeuvre
        '
        Me.No_Disposition_Miseenoeuvre.Expanded = True
        Me.No_Disposition_Miseenoeuvre.Name = "No_Disposition_Miseenoeuvre"
        Me.No_Disposition_Miseenoeuvre.Text = " Mise en oeuvre"
        '
        'No_Disposition_Caracteristiquesrelativesalabaie
        '
        Me.No_Disposition_Caracteristiquesrelativesalabaie.Expanded = True
        Me.No_Disposition_Caracteristiquesrelativesalabaie.Name = "No_Disposition_Caracteristiquesrelativesalabaie"
        Me.No_Disposition_Caracteristiquesrelativesalabaie.Text = "Caractéristiques relatives à la baie"
        '
        'no_Disposition_Dimensiondelafacedecollage
        '
        Me.no_Disposition_Dimensiondelafacedecollage.Expanded = True
        Me.no_Disposition_Dimensiondelafacedecollage.Name = "no_Disposition_Dimensiondelafacedecollage"
        Me.no_Disposition_Dimensiondelafacedecollage.Text = "Dimension de la face de collage"
        '
        'No_Store
        '
        Me.No_Store.Expanded = True
        Me.No_Store.Image = CType(resources.GetObject("No_Store.Image"), System.Drawing.Image)
        Me.No_Store.Name = "No_Store"
        Me.No_Store.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.No_store_dispositiondustore, Me.No_Store_CaracteristiquesduStore})
        Me.No_Store.Text = "Store"
        '
        'No_store_dispositiondustore
        '
        Me.No_store_dispositiondustore.Expanded = True
        Me.No_store_dispositiondustore.Name = "No_store_dispositiondustore"
        Me.No_store_dispositiondustore.Text = " Disposition du store"
        '
        'No_Store_CaracteristiquesduStore
        '
        Me.No_Store_CaracteristiquesduStore.Expanded = True
        Me.No_Store_CaracteristiquesduStore.Name = "No_Store_CaracteristiquesduStore"
        Me.No_Store_CaracteristiquesduStore.Text = "Caractéristiques du Store"
        '
        'No_Localisation
        '
        Me.No_Localisation.Expanded = True
        Me.No_Localisation.Image = CType(resources.GetObject("No_Localisation.Image"), System.Drawing.Image)
        Me.No_Localisation.Name = "No_Localisation"
        Me.No_Localisation.Text = "Localisation"
        '
        'No_Mecanique
        '
        Me.No_Mecanique.Expanded = True
        Me.No_Mecanique.Image = CType(resources.GetObject("No_Mecanique.Image"), System.Drawing.Image)
        Me.No_Mecanique.Name = "No_Mecanique"
        Me.No_Mecanique.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.No_Mecanique_VentNV65, Me.No_Mecanique_NeigeN65, Me.No_Mecanique_VentDTU, Me.No_Mecanique_situation})
        Me.No_Mecanique.Text = "Mecanique"
        '
        'No_Mecanique_VentNV65
        '
        Me.No_Mecanique_VentNV65.Expanded = True
        Me.No_Mecanique_VentNV65.Name = "No_Mecanique_VentNV65"
        Me.No_Mecanique_VentNV65.Text = " Vent NV65"
        '
        'No_Mecanique_NeigeN65
        '
        Me.No_Mecanique_NeigeN65.Name = "No_Mecanique_NeigeN65"
        Me.No_Mecanique_NeigeN65.Text = "Neige N65 / N84"
        '
        'No_Mecanique_VentDTU
        '
        Me.No_Mecanique_VentDTU.Expanded = True
        Me.No_Mecanique_VentDTU.Name = "No_Mecanique_VentDTU"
        Me.No_Mecanique_VentDTU.Text = " Vent DTU"
        '
        'No_Mecanique_situation
        '
        Me.No_Mecanique_situation.Expanded = True
        Me.No_Mecanique_situation.Name = "No_Mecanique_situation"
        Me.No_Mecanique_situation.Text = "Situation du vitrage "
        '
        'No_Obstade
        '
        Me.No_Obstade.Expanded = True
        Me.No_Obstade.Image = CType(resources.GetObject("No_Obstade.Image"), System.Drawing.Image)
        Me.No_Obstade.Name = "No_Obstade"
        Me.No_Obstade.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.No_Obstade_AllegeOpaque, Me.No_Obstade_horisontaux, Me.No_Obstade_Presence})
        Me.No_Obstade.Text = "Obstacle"
        '
        'No_Obstade_AllegeOpaque
        '
        Me.No_Obstade_AllegeOpaque.Expanded = True
        Me.No_Obstade_AllegeOpaque.Name = "No_Obstade_AllegeOpaque"
        Me.No_Obstade_AllegeOpaque.Text = "Allège opaque"
        '
        'No_Obstade_horisontaux
        '
        Me.No_Obstade_horisontaux.Expanded = True
        Me.No_Obstade_horisontaux.Name = "No_Obstade_horisontaux"
        Me.No_Obstade_horisontaux.Text = "Obstacles horizontaux"
        '
        'No_Obstade_Presence
        '
        Me.No_Obstade_Presence.Expanded = True
        Me.No_Obstade_Presence.Name = "No_Obstade_Presence"
        Me.No_Obstade_Presence.Text = "Présence d'un radiateur"
        '
        'No_Thermique
        '
        Me.No_Thermique.Expanded = True
        Me.No_Thermique.Image = CType(resources.GetObject("No_Thermique.Image"), System.Drawing.Image)
        Me.No_Thermique.Name = "No_Thermique"
        Me.No_Thermique.Text = "Thermique"
        '
        'Node_resultats
        '
        Me.Node_resultats.Expanded = True
        Me.Node_resultats.Image = CType(resources.GetObject("Node_resultats.Image"), System.Drawing.Image)
        Me.Node_resultats.Name = "Node_resultats"
        Me.Node_resultats.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.Node_resultats_Energetiques, Me.Node_resultats_CoefficientUVitrage, Me.Node_resultats_Lumineuses, Me.Node_resultats_FacteurSolaireVitrage, Me.Node_resultats_FacteurSolairedeBaie, Me.Node_resultats_ContraintesetFlechesNV65, Me.Node_resultats_Jointdescellement, Me.Node_resultats_CollageVEC, Me.Node_Thermique_TemperatureMaximales, Me.Node_resultats_CasseThermique, Me.Node_thermique_Diagnostic})
        Me.Node_resultats.Text = "<b> résultats  </b>"
        '
        'No_Outils
        '
        Me.No_Outils.Image = CType(resources.GetObject("No_Outils.Image"), System.Drawing.Image)
        Me.No_Outils.Name = "No_Outils"
        Me.No_Outils.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.no_Outils_Atelierverre, Me.no_Outils_EpaisseurDTU39, Me.no_Outils_SolarFactorXP50})
        Me.No_Outils.Text = "<b>Outils </b>"
        '
        'no_Outils_Atelierverre
        '
        Me.no_Outils_Atelierverre.Expanded = True
        Me.no_Outils_Atelierverre.Name = "no_Outils_Atelierverre"
        Me.no_Outils_Atelierverre.Text = "Atelier verre"
        '
        'no_Outils_EpaisseurDTU39
        '
        Me.no_Outils_EpaisseurDTU39.Expanded = True
        Me.no_Outils_EpaisseurDTU39.Name = "no_Outils_EpaisseurDTU39"
        Me.no_Outils_EpaisseurDTU39.Text = "Epaisseur DTU 39"
        '
        'no_Outils_SolarFactorXP50
        '
        Me.no_Outils_SolarFactorXP50.Name = "no_Outils_SolarFactorXP50"
        Me.no_Outils_SolarFactorXP50.Text = "Facteur solaire XP P50-777"
        '
        'noExit
        '
        Me.noExit.Expanded = True
        Me.noExit.Image = CType(resources.GetObject("noExit.Image"), System.Drawing.Image)
        Me.noExit.Name = "noExit"
        Me.noExit.Text = "Exit"
        '
        'ElementStyle_menu
        '
        Me.ElementStyle_menu.Name = "ElementStyle_menu"
        Me.ElementStyle_menu.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(66, Byte), Integer))
        '
        'ElementStyle1
        '
        Me.ElementStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle1.BackColorGradientAngle = 90
        Me.ElementStyle1.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle1.BorderBottomWidth = 1
        Me.ElementStyle1.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle1.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle1.BorderLeftWidth = 1
        Me.ElementStyle1.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle1.BorderRightWidth = 1
        Me.ElementStyle1.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle1.BorderTopWidth = 1
        Me.ElementStyle1.CornerDiameter = 4
        Me.ElementStyle1.Description = "Blue"
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.PaddingBottom = 1
        Me.ElementStyle1.PaddingLeft = 1
        Me.ElementStyle1.PaddingRight = 1
        Me.ElementStyle1.PaddingTop = 1
        Me.ElementStyle1.TextColor = System.Drawing.Color.Black
        '
        'ElementStyle2
        '
        Me.ElementStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ElementStyle2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ElementStyle2.BackColorGradientAngle = 90
        Me.ElementStyle2.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderBottomWidth = 1
        Me.ElementStyle2.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle2.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderLeftWidth = 1
        Me.ElementStyle2.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderRightWidth = 1
        Me.ElementStyle2.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderTopWidth = 1
        Me.ElementStyle2.CornerDiameter = 4
        Me.ElementStyle2.Description = "Cyan"
        Me.ElementStyle2.Name = "ElementStyle2"
        Me.ElementStyle2.PaddingBottom = 1
        Me.ElementStyle2.PaddingLeft = 1
        Me.ElementStyle2.PaddingRight = 1
        Me.ElementStyle2.PaddingTop = 1
        Me.ElementStyle2.TextColor = System.Drawing.Color.Black
        '
        'ElementStyle3
        '
        Me.ElementStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ElementStyle3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ElementStyle3.BackColorGradientAngle = 90
        Me.ElementStyle3.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderBottomWidth = 1
        Me.ElementStyle3.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle3.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderLeftWidth = 1
        Me.ElementStyle3.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderRightWidth = 1
        Me.ElementStyle3.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderTopWidth = 1
        Me.ElementStyle3.CornerDiameter = 4
        Me.ElementStyle3.Description = "BlueLight"
        Me.ElementStyle3.Name = "ElementStyle3"
        Me.ElementStyle3.PaddingBottom = 1
        Me.ElementStyle3.PaddingLeft = 1
        Me.ElementStyle3.PaddingRight = 1
        Me.ElementStyle3.PaddingTop = 1
        Me.ElementStyle3.TextColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(115, Byte), Integer))
        '
        'DockContainer_tool
        '
        Me.DockContainer_tool.Control = Me.PanelDockContainer_menuleft
        Me.DockContainer_tool.Name = "DockContainer_tool"
        Me.DockContainer_tool.Text = "tool"
        '
        'Bar2
        '
        Me.Bar2.AccessibleDescription = "DotNetBar Bar (Bar2)"
        Me.Bar2.AccessibleName = "DotNetBar Bar"
        Me.Bar2.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar2.AutoSyncBarCaption = True
        Me.Bar2.CanAutoHide = False
        Me.Bar2.ColorScheme.PredefinedColorScheme = DevComponents.DotNetBar.ePredefinedColorScheme.Blue2003
        Me.Bar2.Controls.Add(Me.PanelDockContainer_Projet)
        Me.Bar2.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.NoHandle
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Tap_barbackground})
        Me.Bar2.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar2.Location = New System.Drawing.Point(173, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(697, 686)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Bar2.TabIndex = 0
        Me.Bar2.TabStop = False
        '
        'PanelDockContainer_Projet
        '
        Me.PanelDockContainer_Projet.Controls.Add(Me.TabControl_header)
        Me.PanelDockContainer_Projet.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer_Projet.Name = "PanelDockContainer_Projet"
        Me.PanelDockContainer_Projet.Size = New System.Drawing.Size(691, 660)
        '
        '
        '
        Me.PanelDockContainer_Projet.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer_Projet.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer_Projet.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer_Projet.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer_Projet.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.MenuBarText
        Me.PanelDockContainer_Projet.Style.GradientAngle = 90
        Me.PanelDockContainer_Projet.TabIndex = 0
        '
        'TabControl_header
        '
        Me.TabControl_header.BackColor = System.Drawing.Color.Gray
        Me.TabControl_header.CanReorderTabs = True
        Me.TabControl_header.CloseButtonPosition = DevComponents.DotNetBar.eTabCloseButtonPosition.Right
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_CaractéristiquesduStore)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_imformations)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_VentNV65)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_Localisation)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_NeigeN65)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_Dimensiondelafacedecollage)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_ventDU)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_opaque)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_resultats)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_Outlis)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_Atelierverre)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_Caractéristiquesrelativesàlabaie)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_Dimension)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_definitiondesvitrages)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_dispositiondustore)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_Situationduvitrage)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_Obstacleshorizon)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_exposition)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_Presence)
        Me.TabControl_header.Controls.Add(Me.TabControlPanel_ventDTU)
        Me.TabControl_header.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_header.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_header.Name = "TabControl_header"
        Me.TabControl_header.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl_header.SelectedTabIndex = 1
        Me.TabControl_header.Size = New System.Drawing.Size(691, 660)
        Me.TabControl_header.TabIndex = 21
        Me.TabControl_header.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl_header.Tabs.Add(Me.Tap_imformation)
        Me.TabControl_header.Tabs.Add(Me.Tap_Definitiondesvitrages)
        Me.TabControl_header.Tabs.Add(Me.Tap_dimensions)
        Me.TabControl_header.Tabs.Add(Me.Tab_Caracteristiquesrelativesalabaie)
        Me.TabControl_header.Tabs.Add(Me.Tab_Dimensiondelafacedecollage)
        Me.TabControl_header.Tabs.Add(Me.Tap_DispositionduStore)
        Me.TabControl_header.Tabs.Add(Me.Tap_CaracteristiquesduStore)
        Me.TabControl_header.Tabs.Add(Me.Tap_Localisation)
        Me.TabControl_header.Tabs.Add(Me.Tap_VenNV65)
        Me.TabControl_header.Tabs.Add(Me.Tab_NeigeN65N84)
        Me.TabControl_header.Tabs.Add(Me.Tab_ventDU)
        Me.TabControl_header.Tabs.Add(Me.Tab_Situationduvitrage)
        Me.TabControl_header.Tabs.Add(Me.fraObstacle01and03)
        Me.TabControl_header.Tabs.Add(Me.fraObstacle02and04)
        Me.TabControl_header.Tabs.Add(Me.Tab_Presence)
        Me.TabControl_header.Tabs.Add(Me.Tap_exposition)
        Me.TabControl_header.Tabs.Add(Me.Tab_resultats)
        Me.TabControl_header.Tabs.Add(Me.Tab_Outlis)
        Me.TabControl_header.Tabs.Add(Me.Tab_Atelierverre)
        Me.TabControl_header.Visible = False
        '
        'TabControlPanel_VentNV65
        '
        Me.TabControlPanel_VentNV65.AutoScroll = True
        Me.TabControlPanel_VentNV65.Controls.Add(Me.fraMecanique00)
        Me.TabControlPanel_VentNV65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_VentNV65.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_VentNV65.Name = "TabControlPanel_VentNV65"
        Me.TabControlPanel_VentNV65.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_VentNV65.Size = New System.Drawing.Size(691, 634)
        '
        '
        '
        Me.TabControlPanel_VentNV65.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_VentNV65.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_VentNV65.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_VentNV65.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_VentNV65.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_VentNV65.Style.GradientAngle = 90
        Me.TabControlPanel_VentNV65.TabIndex = 13
        Me.TabControlPanel_VentNV65.TabItem = Me.Tap_VenNV65
        '
        'fraMecanique00
        '
        Me.fraMecanique00.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.fraMecanique00.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraMecanique00.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraMecanique00.Controls.Add(Me.lblMecanique02)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique62)
        Me.fraMecanique00.Controls.Add(Me.LabelX4)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique141)
        Me.fraMecanique00.Controls.Add(Me.PictureBox1)
        Me.fraMecanique00.Controls.Add(Me.T_grdMecanique00)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique09)
        Me.fraMecanique00.Controls.Add(Me.txtMecanique04)
        Me.fraMecanique00.Controls.Add(Me.txtMecanique02)
        Me.fraMecanique00.Controls.Add(Me.chkMecanique02)
        Me.fraMecanique00.Controls.Add(Me.txtMecanique03)
        Me.fraMecanique00.Controls.Add(Me.chkMecanique03)
        Me.fraMecanique00.Controls.Add(Me.txtMecanique01)
        Me.fraMecanique00.Controls.Add(Me.chkMecanique04)
        Me.fraMecanique00.Controls.Add(Me.chkMecanique05)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique00)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique13)
        Me.fraMecanique00.Controls.Add(Me.cboMecanique00)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique12)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique01)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique11)
        Me.fraMecanique00.Controls.Add(Me.txtMecanique00)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique10)
        Me.fraMecanique00.Controls.Add(Me.chkMecanique01)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique08)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique26)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique07)
        Me.fraMecanique00.Controls.Add(Me.cboMecanique04)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique06)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique05)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique03)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique04)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique63)
        Me.fraMecanique00.Controls.Add(Me.lblMecanique64)
        Me.fraMecanique00.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraMecanique00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMecanique00.Location = New System.Drawing.Point(1, 1)
        Me.fraMecanique00.Name = "fraMecanique00"
        Me.fraMecanique00.Size = New System.Drawing.Size(689, 569)
        '
        '
        '
        Me.fraMecanique00.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique00.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraMecanique00.Style.BackColorGradientAngle = 90
        Me.fraMecanique00.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique00.Style.BorderBottomWidth = 1
        Me.fraMecanique00.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.fraMecanique00.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique00.Style.BorderLeftWidth = 1
        Me.fraMecanique00.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique00.Style.BorderRightWidth = 1
        Me.fraMecanique00.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique00.Style.BorderTopWidth = 1
        Me.fraMecanique00.Style.CornerDiameter = 4
        Me.fraMecanique00.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraMecanique00.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraMecanique00.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraMecanique00.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraMecanique00.TabIndex = 44
        '
        'lblMecanique02
        '
        Me.lblMecanique02.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique02.Location = New System.Drawing.Point(5, 124)
        Me.lblMecanique02.Name = "lblMecanique02"
        Me.lblMecanique02.Size = New System.Drawing.Size(182, 23)
        Me.lblMecanique02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique02.TabIndex = 22
        Me.lblMecanique02.Text = "Pression dynamique de pointe:"
        '
        'lblMecanique62
        '
        Me.lblMecanique62.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique62.Location = New System.Drawing.Point(5, 124)
        Me.lblMecanique62.Name = "lblMecanique62"
        Me.lblMecanique62.Size = New System.Drawing.Size(182, 23)
        Me.lblMecanique62.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique62.TabIndex = 80
        Me.lblMecanique62.Text = "Pression dynamique de pointe:"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(5, 4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(82, 23)
        Me.LabelX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX4.TabIndex = 78
        Me.LabelX4.Text = "<u>NV65 :</u>"
        '
        'lblMecanique141
        '
        Me.lblMecanique141.AutoSize = True
        Me.lblMecanique141.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique141.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique141.Location = New System.Drawing.Point(452, 161)
        Me.lblMecanique141.Name = "lblMecanique141"
        Me.lblMecanique141.Size = New System.Drawing.Size(43, 16)
        Me.lblMecanique141.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique141.TabIndex = 46
        Me.lblMecanique141.Text = "Facade"
        Me.lblMecanique141.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(379, 182)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(190, 184)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 45
        Me.PictureBox1.TabStop = False
        '
        'T_grdMecanique00
        '
        Me.T_grdMecanique00.AllowUserToAddRows = False
        Me.T_grdMecanique00.AllowUserToDeleteRows = False
    End Sub

End Class
