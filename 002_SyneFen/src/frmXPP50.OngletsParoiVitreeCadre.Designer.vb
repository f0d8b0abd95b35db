Partial Class frmXPP50
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'txt_ParoiVitree_Largeur
        '
        Me.txt_ParoiVitree_Largeur.Text = "0"
        Me.txt_ParoiVitree_Largeur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ParoiVitree_SurfaceDeVitrage
        '
        Me.txt_ParoiVitree_SurfaceDeVitrage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_ParoiVitree_SurfaceDeVitrage.Border.Class = "TextBoxBorder"
        Me.txt_ParoiVitree_SurfaceDeVitrage.Enabled = False
        Me.txt_ParoiVitree_SurfaceDeVitrage.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ParoiVitree_SurfaceDeVitrage.Location = New System.Drawing.Point(254, 53)
        Me.txt_ParoiVitree_SurfaceDeVitrage.MaxLength = 10
        Me.txt_ParoiVitree_SurfaceDeVitrage.Name = "txt_ParoiVitree_SurfaceDeVitrage"
        Me.txt_ParoiVitree_SurfaceDeVitrage.Size = New System.Drawing.Size(82, 20)
        Me.txt_ParoiVitree_SurfaceDeVitrage.TabIndex = 3
        Me.txt_ParoiVitree_SurfaceDeVitrage.Text = "0"
        Me.txt_ParoiVitree_SurfaceDeVitrage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ParoiVitree_SurfaceMenuiserie
        '
        Me.txt_ParoiVitree_SurfaceMenuiserie.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_ParoiVitree_SurfaceMenuiserie.Border.Class = "TextBoxBorder"
        Me.txt_ParoiVitree_SurfaceMenuiserie.Enabled = False
        Me.txt_ParoiVitree_SurfaceMenuiserie.FocusHighlightColor = System.Drawing.Color.Transparent
        Me.txt_ParoiVitree_SurfaceMenuiserie.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ParoiVitree_SurfaceMenuiserie.Location = New System.Drawing.Point(667, 53)
        Me.txt_ParoiVitree_SurfaceMenuiserie.MaxLength = 10
        Me.txt_ParoiVitree_SurfaceMenuiserie.Name = "txt_ParoiVitree_SurfaceMenuiserie"
        Me.txt_ParoiVitree_SurfaceMenuiserie.Size = New System.Drawing.Size(82, 20)
        Me.txt_ParoiVitree_SurfaceMenuiserie.TabIndex = 11
        Me.txt_ParoiVitree_SurfaceMenuiserie.Text = "0"
        Me.txt_ParoiVitree_SurfaceMenuiserie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ParoiVitree_Hauteur
        '
        Me.txt_ParoiVitree_Hauteur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_ParoiVitree_Hauteur.Border.Class = "TextBoxBorder"
        Me.txt_ParoiVitree_Hauteur.Enabled = False
        Me.txt_ParoiVitree_Hauteur.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ParoiVitree_Hauteur.Location = New System.Drawing.Point(254, 19)
        Me.txt_ParoiVitree_Hauteur.MaxLength = 10
        Me.txt_ParoiVitree_Hauteur.Name = "txt_ParoiVitree_Hauteur"
        Me.txt_ParoiVitree_Hauteur.Size = New System.Drawing.Size(82, 20)
        Me.txt_ParoiVitree_Hauteur.TabIndex = 1
        Me.txt_ParoiVitree_Hauteur.Text = "0"
        Me.txt_ParoiVitree_Hauteur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_ParoiVitree_SurfaceMenuiserie
        '
        Me.lbl_ParoiVitree_SurfaceMenuiserie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiVitree_SurfaceMenuiserie.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiVitree_SurfaceMenuiserie.Location = New System.Drawing.Point(488, 53)
        Me.lbl_ParoiVitree_SurfaceMenuiserie.Name = "lbl_ParoiVitree_SurfaceMenuiserie"
        Me.lbl_ParoiVitree_SurfaceMenuiserie.Size = New System.Drawing.Size(163, 20)
        Me.lbl_ParoiVitree_SurfaceMenuiserie.TabIndex = 0
        Me.lbl_ParoiVitree_SurfaceMenuiserie.Text = "Surface du cadre Af"
        '
        'lbl_ParoiVitree_Largeur
        '
        Me.lbl_ParoiVitree_Largeur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiVitree_Largeur.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiVitree_Largeur.Location = New System.Drawing.Point(488, 19)
        Me.lbl_ParoiVitree_Largeur.Name = "lbl_ParoiVitree_Largeur"
        Me.lbl_ParoiVitree_Largeur.Size = New System.Drawing.Size(163, 20)
        Me.lbl_ParoiVitree_Largeur.TabIndex = 0
        Me.lbl_ParoiVitree_Largeur.Text = "Largeur"
        Me.lbl_ParoiVitree_Largeur.WordWrap = True
        '
        'lbl_ParoiVitree_SurfaceDeVitrage
        '
        Me.lbl_ParoiVitree_SurfaceDeVitrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiVitree_SurfaceDeVitrage.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiVitree_SurfaceDeVitrage.Location = New System.Drawing.Point(48, 53)
        Me.lbl_ParoiVitree_SurfaceDeVitrage.Name = "lbl_ParoiVitree_SurfaceDeVitrage"
        Me.lbl_ParoiVitree_SurfaceDeVitrage.Size = New System.Drawing.Size(196, 20)
        Me.lbl_ParoiVitree_SurfaceDeVitrage.TabIndex = 4
        Me.lbl_ParoiVitree_SurfaceDeVitrage.Text = "Surface du vitrage Ag"
        '
        'lbl_ParoiVitree_Hauteur
        '
        Me.lbl_ParoiVitree_Hauteur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiVitree_Hauteur.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiVitree_Hauteur.Location = New System.Drawing.Point(48, 19)
        Me.lbl_ParoiVitree_Hauteur.Name = "lbl_ParoiVitree_Hauteur"
        Me.lbl_ParoiVitree_Hauteur.Size = New System.Drawing.Size(196, 20)
        Me.lbl_ParoiVitree_Hauteur.TabIndex = 17
        Me.lbl_ParoiVitree_Hauteur.Text = "Hauteur"
        '
        'GroupPanel_Inclination
        '
        Me.GroupPanel_Inclination.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_Inclination.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_Inclination.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_Inclination.Controls.Add(Me.LabelX3)
        Me.GroupPanel_Inclination.Controls.Add(Me.txt_ParoiVitree_Inclinee)
        Me.GroupPanel_Inclination.Controls.Add(Me.rbn_ParoiVitree_Inclinee)
        Me.GroupPanel_Inclination.Controls.Add(Me.rbn_ParoiVitree_Verticale)
        Me.GroupPanel_Inclination.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupPanel_Inclination.Location = New System.Drawing.Point(14, 169)
        Me.GroupPanel_Inclination.Name = "GroupPanel_Inclination"
        Me.GroupPanel_Inclination.Size = New System.Drawing.Size(834, 77)
        '
        '
        '
        Me.GroupPanel_Inclination.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_Inclination.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel_Inclination.Style.BackColorGradientAngle = 90
        Me.GroupPanel_Inclination.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Inclination.Style.BorderBottomWidth = 1
        Me.GroupPanel_Inclination.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_Inclination.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Inclination.Style.BorderLeftWidth = 1
        Me.GroupPanel_Inclination.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Inclination.Style.BorderRightWidth = 1
        Me.GroupPanel_Inclination.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Inclination.Style.BorderTopWidth = 1
        Me.GroupPanel_Inclination.Style.CornerDiameter = 4
        Me.GroupPanel_Inclination.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_Inclination.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_Inclination.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_Inclination.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_Inclination.TabIndex = 5
        Me.GroupPanel_Inclination.Text = "Inclinaison"
        '
        'LabelX3
        '
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX3.Location = New System.Drawing.Point(753, 12)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(41, 20)
        Me.LabelX3.TabIndex = 3
        Me.LabelX3.Text = "(°)"
        Me.LabelX3.WordWrap = True
        '
        'txt_ParoiVitree_Inclinee
        '
        Me.txt_ParoiVitree_Inclinee.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ParoiVitree_Inclinee.Border.Class = "TextBoxBorder"
        Me.txt_ParoiVitree_Inclinee.FocusHighlightColor = System.Drawing.Color.Transparent
        Me.txt_ParoiVitree_Inclinee.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ParoiVitree_Inclinee.Location = New System.Drawing.Point(667, 12)
        Me.txt_ParoiVitree_Inclinee.MaxLength = 7
        Me.txt_ParoiVitree_Inclinee.Name = "txt_ParoiVitree_Inclinee"
        Me.txt_ParoiVitree_Inclinee.Size = New System.Drawing.Size(82, 20)
        Me.txt_ParoiVitree_Inclinee.TabIndex = 2
        Me.txt_ParoiVitree_Inclinee.Text = "45"
        Me.txt_ParoiVitree_Inclinee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbn_ParoiVitree_Inclinee
        '
        Me.rbn_ParoiVitree_Inclinee.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rbn_ParoiVitree_Inclinee.Checked = True
        Me.rbn_ParoiVitree_Inclinee.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbn_ParoiVitree_Inclinee.CheckValue = "Y"
        Me.rbn_ParoiVitree_Inclinee.FocusCuesEnabled = False
        Me.rbn_ParoiVitree_Inclinee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.rbn_ParoiVitree_Inclinee.Location = New System.Drawing.Point(563, 11)
        Me.rbn_ParoiVitree_Inclinee.Name = "rbn_ParoiVitree_Inclinee"
        Me.rbn_ParoiVitree_Inclinee.Size = New System.Drawing.Size(75, 23)
        Me.rbn_ParoiVitree_Inclinee.TabIndex = 1
        Me.rbn_ParoiVitree_Inclinee.TabStop = False
        Me.rbn_ParoiVitree_Inclinee.Text = "Inclinée"
        Me.rbn_ParoiVitree_Inclinee.TextColor = System.Drawing.Color.Black
        '
        'rbn_ParoiVitree_Verticale
        '
        Me.rbn_ParoiVitree_Verticale.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rbn_ParoiVitree_Verticale.FocusCuesEnabled = False
        Me.rbn_ParoiVitree_Verticale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbn_ParoiVitree_Verticale.Location = New System.Drawing.Point(183, 11)
        Me.rbn_ParoiVitree_Verticale.Name = "rbn_ParoiVitree_Verticale"
        Me.rbn_ParoiVitree_Verticale.Size = New System.Drawing.Size(75, 23)
        Me.rbn_ParoiVitree_Verticale.TabIndex = 0
        Me.rbn_ParoiVitree_Verticale.Text = "Verticale"
        Me.rbn_ParoiVitree_Verticale.TextColor = System.Drawing.Color.Black
        '
        'chk_ParoiVitree_AvecCoffreVoletRoulant
        '
        Me.chk_ParoiVitree_AvecCoffreVoletRoulant.BackColor = System.Drawing.Color.Transparent
        Me.chk_ParoiVitree_AvecCoffreVoletRoulant.FocusCuesEnabled = False
        Me.chk_ParoiVitree_AvecCoffreVoletRoulant.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_ParoiVitree_AvecCoffreVoletRoulant.Location = New System.Drawing.Point(665, 137)
        Me.chk_ParoiVitree_AvecCoffreVoletRoulant.Name = "chk_ParoiVitree_AvecCoffreVoletRoulant"
        Me.chk_ParoiVitree_AvecCoffreVoletRoulant.Size = New System.Drawing.Size(176, 23)
        Me.chk_ParoiVitree_AvecCoffreVoletRoulant.TabIndex = 4
        Me.chk_ParoiVitree_AvecCoffreVoletRoulant.Text = "Existence d'un coffre"
        Me.chk_ParoiVitree_AvecCoffreVoletRoulant.TextColor = System.Drawing.Color.Black
        '
        'chk_ParoiVitree_ExistenceDunStore
        '
        Me.chk_ParoiVitree_ExistenceDunStore.BackColor = System.Drawing.Color.Transparent
        Me.chk_ParoiVitree_ExistenceDunStore.FocusCuesEnabled = False
        Me.chk_ParoiVitree_ExistenceDunStore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_ParoiVitree_ExistenceDunStore.Location = New System.Drawing.Point(338, 137)
        Me.chk_ParoiVitree_ExistenceDunStore.Name = "chk_ParoiVitree_ExistenceDunStore"
        Me.chk_ParoiVitree_ExistenceDunStore.Size = New System.Drawing.Size(138, 23)
        Me.chk_ParoiVitree_ExistenceDunStore.TabIndex = 3
        Me.chk_ParoiVitree_ExistenceDunStore.Text = "Protection mobile"
        Me.chk_ParoiVitree_ExistenceDunStore.TextColor = System.Drawing.Color.Black
        '
        'chk_ParoiVitree_AvecPartieOpaque
        '
        Me.chk_ParoiVitree_AvecPartieOpaque.BackColor = System.Drawing.Color.Transparent
        Me.chk_ParoiVitree_AvecPartieOpaque.FocusCuesEnabled = False
        Me.chk_ParoiVitree_AvecPartieOpaque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_ParoiVitree_AvecPartieOpaque.Location = New System.Drawing.Point(503, 137)
        Me.chk_ParoiVitree_AvecPartieOpaque.Name = "chk_ParoiVitree_AvecPartieOpaque"
        Me.chk_ParoiVitree_AvecPartieOpaque.Size = New System.Drawing.Size(139, 23)
        Me.chk_ParoiVitree_AvecPartieOpaque.TabIndex = 2
        Me.chk_ParoiVitree_AvecPartieOpaque.Text = "Avec partie opaque"
        Me.chk_ParoiVitree_AvecPartieOpaque.TextColor = System.Drawing.Color.Black
        '
        'Tab_ParoiVitree
        '
        Me.Tab_ParoiVitree.AttachedControl = Me.TabControlPanel1
        Me.Tab_ParoiVitree.Name = "Tab_ParoiVitree"
        Me.Tab_ParoiVitree.Text = "Paroi Vitrée"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.LabelX10)
        Me.TabControlPanel2.Controls.Add(Me.lbl_Cadre_SurfaceAfDuCadre)
        Me.TabControlPanel2.Controls.Add(Me.txt_Cadre_SurfaceAfDuCadre)
        Me.TabControlPanel2.Controls.Add(Me.btn_Cadre_Suite)
        Me.TabControlPanel2.Controls.Add(Me.GroupPanel_AbsorptionEnergy)
        Me.TabControlPanel2.Controls.Add(Me.GroupPanel_CoefficientUfDuCadre)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(859, 676)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 0
        Me.TabControlPanel2.TabItem = Me.Tab_Cadre
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX10.Location = New System.Drawing.Point(261, 40)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(33, 20)
        Me.LabelX10.TabIndex = 11
        Me.LabelX10.Text = "m²"
        '
        'lbl_Cadre_SurfaceAfDuCadre
        '
        Me.lbl_Cadre_SurfaceAfDuCadre.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cadre_SurfaceAfDuCadre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Cadre_SurfaceAfDuCadre.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Cadre_SurfaceAfDuCadre.Location = New System.Drawing.Point(25, 40)
        Me.lbl_Cadre_SurfaceAfDuCadre.Name = "lbl_Cadre_SurfaceAfDuCadre"
        Me.lbl_Cadre_SurfaceAfDuCadre.Size = New System.Drawing.Size(162, 20)
        Me.lbl_Cadre_SurfaceAfDuCadre.TabIndex = 1
        Me.lbl_Cadre_SurfaceAfDuCadre.Text = "Surface Af du cadre:"
        '
        'txt_Cadre_SurfaceAfDuCadre
        '
        Me.txt_Cadre_SurfaceAfDuCadre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_Cadre_SurfaceAfDuCadre.Border.Class = "TextBoxBorder"
        Me.txt_Cadre_SurfaceAfDuCadre.Enabled = False
        Me.txt_Cadre_SurfaceAfDuCadre.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Cadre_SurfaceAfDuCadre.Location = New System.Drawing.Point(193, 40)
        Me.txt_Cadre_SurfaceAfDuCadre.MaxLength = 10
        Me.txt_Cadre_SurfaceAfDuCadre.Name = "txt_Cadre_SurfaceAfDuCadre"
        Me.txt_Cadre_SurfaceAfDuCadre.Size = New System.Drawing.Size(62, 20)
        Me.txt_Cadre_SurfaceAfDuCadre.TabIndex = 0
        Me.txt_Cadre_SurfaceAfDuCadre.Text = "0"
        Me.txt_Cadre_SurfaceAfDuCadre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Cadre_Suite
        '
        Me.btn_Cadre_Suite.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Cadre_Suite.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btn_Cadre_Suite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btn_Cadre_Suite.Location = New System.Drawing.Point(326, 385)
        Me.btn_Cadre_Suite.Name = "btn_Cadre_Suite"
        Me.btn_Cadre_Suite.Size = New System.Drawing.Size(207, 30)
        Me.btn_Cadre_Suite.TabIndex = 2
        Me.btn_Cadre_Suite.Text = "Suite"
        '
        'GroupPanel_AbsorptionEnergy
        '
        Me.GroupPanel_AbsorptionEnergy.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_AbsorptionEnergy.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_AbsorptionEnergy.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_AbsorptionEnergy.Controls.Add(Me.LabelX4)
        Me.GroupPanel_AbsorptionEnergy.Controls.Add(Me.chk_Cadre_AbsorptionForfaitaire)
        Me.GroupPanel_AbsorptionEnergy.Controls.Add(Me.chk_Cadre_AbsorptionConnue)
        Me.GroupPanel_AbsorptionEnergy.Controls.Add(Me.cbo_Cadre_AbsorptionForfaitaire)
        Me.GroupPanel_AbsorptionEnergy.Controls.Add(Me.txt_Cadre_AbsorptionConnue)
        Me.GroupPanel_AbsorptionEnergy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupPanel_AbsorptionEnergy.Location = New System.Drawing.Point(25, 267)
        Me.GroupPanel_AbsorptionEnergy.Name = "GroupPanel_AbsorptionEnergy"
        Me.GroupPanel_AbsorptionEnergy.Size = New System.Drawing.Size(808, 95)
        '
        '
        '
        Me.GroupPanel_AbsorptionEnergy.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_AbsorptionEnergy.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel_AbsorptionEnergy.Style.BackColorGradientAngle = 90
        Me.GroupPanel_AbsorptionEnergy.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_AbsorptionEnergy.Style.BorderBottomWidth = 1
        Me.GroupPanel_AbsorptionEnergy.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_AbsorptionEnergy.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_AbsorptionEnergy.Style.BorderLeftWidth = 1
        Me.GroupPanel_AbsorptionEnergy.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_AbsorptionEnergy.Style.BorderRightWidth = 1
        Me.GroupPanel_AbsorptionEnergy.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_AbsorptionEnergy.Style.BorderTopWidth = 1
        Me.GroupPanel_AbsorptionEnergy.Style.CornerDiameter = 4
        Me.GroupPanel_AbsorptionEnergy.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_AbsorptionEnergy.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_AbsorptionEnergy.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_AbsorptionEnergy.TabIndex = 1
        Me.GroupPanel_AbsorptionEnergy.Text = "Absorption énergetique"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX4.Location = New System.Drawing.Point(682, 21)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(22, 20)
        Me.LabelX4.TabIndex = 2
        Me.LabelX4.Text = "%"
        '
        'chk_Cadre_AbsorptionForfaitaire
        '
        Me.chk_Cadre_AbsorptionForfaitaire.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_Cadre_AbsorptionForfaitaire.FocusCuesEnabled = False
        Me.chk_Cadre_AbsorptionForfaitaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_Cadre_AbsorptionForfaitaire.Location = New System.Drawing.Point(18, 20)
        Me.chk_Cadre_AbsorptionForfaitaire.Name = "chk_Cadre_AbsorptionForfaitaire"
        Me.chk_Cadre_AbsorptionForfaitaire.Size = New System.Drawing.Size(147, 23)
        Me.chk_Cadre_AbsorptionForfaitaire.TabIndex = 1
        Me.chk_Cadre_AbsorptionForfaitaire.Text = "Absorption forfaitaire"
        Me.chk_Cadre_AbsorptionForfaitaire.TextColor = System.Drawing.Color.Black
        '
        'chk_Cadre_AbsorptionConnue
        '
        Me.chk_Cadre_AbsorptionConnue.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_Cadre_AbsorptionConnue.Checked = True
        Me.chk_Cadre_AbsorptionConnue.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Cadre_AbsorptionConnue.CheckValue = "Y"
        Me.chk_Cadre_AbsorptionConnue.FocusCuesEnabled = False
        Me.chk_Cadre_AbsorptionConnue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_Cadre_AbsorptionConnue.Location = New System.Drawing.Point(458, 20)
        Me.chk_Cadre_AbsorptionConnue.Name = "chk_Cadre_AbsorptionConnue"
        Me.chk_Cadre_AbsorptionConnue.Size = New System.Drawing.Size(155, 23)
        Me.chk_Cadre_AbsorptionConnue.TabIndex = 3
        Me.chk_Cadre_AbsorptionConnue.TabStop = False
        Me.chk_Cadre_AbsorptionConnue.Text = "Absorption connue"
        Me.chk_Cadre_AbsorptionConnue.TextColor = System.Drawing.Color.Black
        '
        'cbo_Cadre_AbsorptionForfaitaire
        '
        Me.cbo_Cadre_AbsorptionForfaitaire.DisplayMember = "Text"
        Me.cbo_Cadre_AbsorptionForfaitaire.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Cadre_AbsorptionForfaitaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Cadre_AbsorptionForfaitaire.FocusCuesEnabled = False
        Me.cbo_Cadre_AbsorptionForfaitaire.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_Cadre_AbsorptionForfaitaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.cbo_Cadre_AbsorptionForfaitaire.FormattingEnabled = True
        Me.cbo_Cadre_AbsorptionForfaitaire.ItemHeight = 15
        Me.cbo_Cadre_AbsorptionForfaitaire.Location = New System.Drawing.Point(167, 19)
        Me.cbo_Cadre_AbsorptionForfaitaire.Name = "cbo_Cadre_AbsorptionForfaitaire"
        Me.cbo_Cadre_AbsorptionForfaitaire.Size = New System.Drawing.Size(175, 21)
        Me.cbo_Cadre_AbsorptionForfaitaire.TabIndex = 10
        '
        'txt_Cadre_AbsorptionConnue
        '
        Me.txt_Cadre_AbsorptionConnue.Border.Class = "TextBoxBorder"
        Me.txt_Cadre_AbsorptionConnue.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_Cadre_AbsorptionConnue.Location = New System.Drawing.Point(613, 21)
        Me.txt_Cadre_AbsorptionConnue.MaxLength = 10
        Me.txt_Cadre_AbsorptionConnue.Name = "txt_Cadre_AbsorptionConnue"
        Me.txt_Cadre_AbsorptionConnue.Size = New System.Drawing.Size(62, 20)
        Me.txt_Cadre_AbsorptionConnue.TabIndex = 4
        Me.txt_Cadre_AbsorptionConnue.Text = "0"
        Me.txt_Cadre_AbsorptionConnue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupPanel_CoefficientUfDuCadre
        '
        Me.GroupPanel_CoefficientUfDuCadre.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_CoefficientUfDuCadre.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_CoefficientUfDuCadre.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.cbo_Cadre_TypeSaisie)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.cbo_Cadre_TypeAir)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.cbo_Cadre_Intercalaire)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.cbo_Cadre_Liaison)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.cbo_Cadre_Materiaux)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.lbl_Cadre_TypedeVerre)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.lbl_Cadre_TypeDeSaisie)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.lbl_Cadre_UfMoyen)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.lbl_Cadre_DimensionPsi)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.txt_Cadre_Psi)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.lbl_Cadre_PsiDeLiaison)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.lbl_Cadre_TypeIntercalaire)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.lbl_Cadre_LiaisonVitrage)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.lbl_Cadre_TypeDeMateriau)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.lbl_Cadre_DimensionUfMoyen)
        Me.GroupPanel_CoefficientUfDuCadre.Controls.Add(Me.txt_Cadre_UfmoyenCadre)
        Me.GroupPanel_CoefficientUfDuCadre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupPanel_CoefficientUfDuCadre.Location = New System.Drawing.Point(25, 79)
        Me.GroupPanel_CoefficientUfDuCadre.Name = "GroupPanel_CoefficientUfDuCadre"
        Me.GroupPanel_CoefficientUfDuCadre.Size = New System.Drawing.Size(808, 182)
        '
        '
        '
        Me.GroupPanel_CoefficientUfDuCadre.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_CoefficientUfDuCadre.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel_CoefficientUfDuCadre.Style.BackColorGradientAngle = 90
        Me.GroupPanel_CoefficientUfDuCadre.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_CoefficientUfDuCadre.Style.BorderBottomWidth = 1
        Me.GroupPanel_CoefficientUfDuCadre.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_CoefficientUfDuCadre.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_CoefficientUfDuCadre.Style.BorderLeftWidth = 1
        Me.GroupPanel_CoefficientUfDuCadre.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_CoefficientUfDuCadre.Style.BorderRightWidth = 1
        Me.GroupPanel_CoefficientUfDuCadre.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_CoefficientUfDuCadre.Style.BorderTopWidth = 1
        Me.GroupPanel_CoefficientUfDuCadre.Style.CornerDiameter = 4
        Me.GroupPanel_CoefficientUfDuCadre.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_CoefficientUfDuCadre.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_CoefficientUfDuCadre.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_CoefficientUfDuCadre.TabIndex = 0
        Me.GroupPanel_CoefficientUfDuCadre.Text = "Coefficient Uf du cadre"
        '
        'cbo_Cadre_TypeSaisie
        '
        Me.cbo_Cadre_TypeSaisie.DisplayMember = "Text"
        Me.cbo_Cadre_TypeSaisie.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Cadre_TypeSaisie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Cadre_TypeSaisie.FocusCuesEnabled = False
        Me.cbo_Cadre_TypeSaisie.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_Cadre_TypeSaisie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Cadre_TypeSaisie.FormattingEnabled = True
        Me.cbo_Cadre_TypeSaisie.ItemHeight = 15
        Me.cbo_Cadre_TypeSaisie.Location = New System.Drawing.Point(167, 12)
        Me.cbo_Cadre_TypeSaisie.Name = "cbo_Cadre_TypeSaisie"
        Me.cbo_Cadre_TypeSaisie.Size = New System.Drawing.Size(175, 21)
        Me.cbo_Cadre_TypeSaisie.TabIndex = 85
        Me.cbo_Cadre_TypeSaisie.TabStop = False
        '
        'cbo_Cadre_TypeAir
        '
        Me.cbo_Cadre_TypeAir.DisplayMember = "Text"
        Me.cbo_Cadre_TypeAir.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Cadre_TypeAir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Cadre_TypeAir.FocusCuesEnabled = False
        Me.cbo_Cadre_TypeAir.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_Cadre_TypeAir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Cadre_TypeAir.FormattingEnabled = True
        Me.cbo_Cadre_TypeAir.ItemHeight = 15
        Me.cbo_Cadre_TypeAir.Location = New System.Drawing.Point(613, 88)
        Me.cbo_Cadre_TypeAir.Name = "cbo_Cadre_TypeAir"
        Me.cbo_Cadre_TypeAir.Size = New System.Drawing.Size(168, 21)
        Me.cbo_Cadre_TypeAir.TabIndex = 86
        '
        'cbo_Cadre_Intercalaire
        '
        Me.cbo_Cadre_Intercalaire.DisplayMember = "Text"
        Me.cbo_Cadre_Intercalaire.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Cadre_Intercalaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Cadre_Intercalaire.FocusCuesEnabled = False
        Me.cbo_Cadre_Intercalaire.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_Cadre_Intercalaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Cadre_Intercalaire.FormattingEnabled = True
        Me.cbo_Cadre_Intercalaire.ItemHeight = 15
        Me.cbo_Cadre_Intercalaire.Location = New System.Drawing.Point(167, 88)
        Me.cbo_Cadre_Intercalaire.Name = "cbo_Cadre_Intercalaire"
        Me.cbo_Cadre_Intercalaire.Size = New System.Drawing.Size(175, 21)
        Me.cbo_Cadre_Intercalaire.TabIndex = 15
        '
        'cbo_Cadre_Liaison
        '
        Me.cbo_Cadre_Liaison.DisplayMember = "Text"
        Me.cbo_Cadre_Liaison.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Cadre_Liaison.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Cadre_Liaison.FocusCuesEnabled = False
        Me.cbo_Cadre_Liaison.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_Cadre_Liaison.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Cadre_Liaison.FormattingEnabled = True
        Me.cbo_Cadre_Liaison.ItemHeight = 15
        Me.cbo_Cadre_Liaison.Location = New System.Drawing.Point(613, 50)
        Me.cbo_Cadre_Liaison.Name = "cbo_Cadre_Liaison"
        Me.cbo_Cadre_Liaison.Size = New System.Drawing.Size(168, 21)
        Me.cbo_Cadre_Liaison.TabIndex = 13
        '
        'cbo_Cadre_Materiaux
        '
        Me.cbo_Cadre_Materiaux.DisplayMember = "Text"
        Me.cbo_Cadre_Materiaux.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Cadre_Materiaux.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Cadre_Materiaux.FocusCuesEnabled = False
        Me.cbo_Cadre_Materiaux.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_Cadre_Materiaux.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Cadre_Materiaux.FormattingEnabled = True
        Me.cbo_Cadre_Materiaux.ItemHeight = 15
        Me.cbo_Cadre_Materiaux.Location = New System.Drawing.Point(167, 50)
        Me.cbo_Cadre_Materiaux.Name = "cbo_Cadre_Materiaux"
        Me.cbo_Cadre_Materiaux.Size = New System.Drawing.Size(175, 21)
        Me.cbo_Cadre_Materiaux.TabIndex = 2
        '
        'lbl_Cadre_TypedeVerre
        '
        Me.lbl_Cadre_TypedeVerre.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cadre_TypedeVerre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Cadre_TypedeVerre.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Cadre_TypedeVerre.Location = New System.Drawing.Point(458, 90)
        Me.lbl_Cadre_TypedeVerre.Name = "lbl_Cadre_TypedeVerre"
        Me.lbl_Cadre_TypedeVerre.Size = New System.Drawing.Size(155, 20)
        Me.lbl_Cadre_TypedeVerre.TabIndex = 87
        Me.lbl_Cadre_TypedeVerre.Text = "Caractéristiques de verre"
        '
        'lbl_Cadre_TypeDeSaisie
        '
        Me.lbl_Cadre_TypeDeSaisie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Cadre_TypeDeSaisie.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Cadre_TypeDeSaisie.Location = New System.Drawing.Point(27, 14)
        Me.lbl_Cadre_TypeDeSaisie.Name = "lbl_Cadre_TypeDeSaisie"
        Me.lbl_Cadre_TypeDeSaisie.Size = New System.Drawing.Size(138, 20)
        Me.lbl_Cadre_TypeDeSaisie.TabIndex = 84
        Me.lbl_Cadre_TypeDeSaisie.Text = "Type de saisie"
        '
        'lbl_Cadre_UfMoyen
        '
        Me.lbl_Cadre_UfMoyen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Cadre_UfMoyen.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Cadre_UfMoyen.Location = New System.Drawing.Point(458, 14)
        Me.lbl_Cadre_UfMoyen.Name = "lbl_Cadre_UfMoyen"
        Me.lbl_Cadre_UfMoyen.Size = New System.Drawing.Size(155, 20)
        Me.lbl_Cadre_UfMoyen.TabIndex = 83
        Me.lbl_Cadre_UfMoyen.Text = "Uf moyen"
        '
        'lbl_Cadre_DimensionPsi
        '
        Me.lbl_Cadre_DimensionPsi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Cadre_DimensionPsi.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Cadre_DimensionPsi.Location = New System.Drawing.Point(232, 126)
        Me.lbl_Cadre_DimensionPsi.Name = "lbl_Cadre_DimensionPsi"
        Me.lbl_Cadre_DimensionPsi.Size = New System.Drawing.Size(69, 20)
    End Sub
End Class
