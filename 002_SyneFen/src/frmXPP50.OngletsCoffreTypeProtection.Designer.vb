Partial Class frmXPP50
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        'lblEpaisseurDeVerre03
        Me.lblEpaisseurDeVerre03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEpaisseurDeVerre03.Enabled = False
        Me.lblEpaisseurDeVerre03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEpaisseurDeVerre03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEpaisseurDeVerre03.Location = New System.Drawing.Point(534, 25)
        Me.lblEpaisseurDeVerre03.Name = "lblEpaisseurDeVerre03"
        Me.lblEpaisseurDeVerre03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEpaisseurDeVerre03.Size = New System.Drawing.Size(53, 23)
        Me.lblEpaisseurDeVerre03.TabIndex = 1
        Me.lblEpaisseurDeVerre03.Text = "0"
        Me.lblEpaisseurDeVerre03.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'lblPourcentageDAire01
        Me.lblPourcentageDAire01.BackColor = System.Drawing.Color.White
        Me.lblPourcentageDAire01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPourcentageDAire01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPourcentageDAire01.Enabled = False
        Me.lblPourcentageDAire01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPourcentageDAire01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPourcentageDAire01.Location = New System.Drawing.Point(268, 97)
        Me.lblPourcentageDAire01.Name = "lblPourcentageDAire01"
        Me.lblPourcentageDAire01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPourcentageDAire01.Size = New System.Drawing.Size(266, 23)
        Me.lblPourcentageDAire01.TabIndex = 632
        Me.lblPourcentageDAire01.Text = "Argon 90% - Air 10%"
        Me.lblPourcentageDAire01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblPourcentageDAire00
        Me.lblPourcentageDAire00.BackColor = System.Drawing.Color.White
        Me.lblPourcentageDAire00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPourcentageDAire00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPourcentageDAire00.Enabled = False
        Me.lblPourcentageDAire00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPourcentageDAire00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPourcentageDAire00.Location = New System.Drawing.Point(268, 145)
        Me.lblPourcentageDAire00.Name = "lblPourcentageDAire00"
        Me.lblPourcentageDAire00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPourcentageDAire00.Size = New System.Drawing.Size(266, 23)
        Me.lblPourcentageDAire00.TabIndex = 638
        Me.lblPourcentageDAire00.Text = "Argon 90% - Air 10%"
        Me.lblPourcentageDAire00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Tab_Vitrage
        Me.Tab_Vitrage.AttachedControl = Me.TabControlPanel3
        Me.Tab_Vitrage.Name = "Tab_Vitrage"
        Me.Tab_Vitrage.Text = "Vitrage"
        'TabControlPanel7
        Me.TabControlPanel7.Controls.Add(Me.progressBar_Coffre_XPP50)
        Me.TabControlPanel7.Controls.Add(Me.gbr_Coffre)
        Me.TabControlPanel7.Controls.Add(Me.btn_Coffre_Suite)
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(859, 676)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 0
        Me.TabControlPanel7.TabItem = Me.Tab_Coffre
        'progressBar_Coffre_XPP50
        Me.progressBar_Coffre_XPP50.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progressBar_Coffre_XPP50.Location = New System.Drawing.Point(539, 325)
        Me.progressBar_Coffre_XPP50.Name = "progressBar_Coffre_XPP50"
        Me.progressBar_Coffre_XPP50.Size = New System.Drawing.Size(301, 30)
        Me.progressBar_Coffre_XPP50.TabIndex = 389
        Me.progressBar_Coffre_XPP50.Visible = False
        'gbr_Coffre
        Me.gbr_Coffre.BackColor = System.Drawing.Color.Transparent
        Me.gbr_Coffre.CanvasColor = System.Drawing.SystemColors.Control
        Me.gbr_Coffre.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.gbr_Coffre.Controls.Add(Me.gbr_Coffre_AbsorptionEnergetique)
        Me.gbr_Coffre.Controls.Add(Me.gbr_CoefficientUc)
        Me.gbr_Coffre.Controls.Add(Me.txt_Coffre_SurfaceAcDuCoffre)
        Me.gbr_Coffre.Controls.Add(Me.LabelX16)
        Me.gbr_Coffre.Controls.Add(Me.lbl_Coffre_SurfaceAcDuCoffre)
        Me.gbr_Coffre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbr_Coffre.Location = New System.Drawing.Point(17, 9)
        Me.gbr_Coffre.Name = "gbr_Coffre"
        Me.gbr_Coffre.Size = New System.Drawing.Size(826, 295)
        Me.gbr_Coffre.Style.BackColor = System.Drawing.Color.Transparent
        Me.gbr_Coffre.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.gbr_Coffre.Style.BackColorGradientAngle = 90
        Me.gbr_Coffre.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_Coffre.Style.BorderBottomWidth = 1
        Me.gbr_Coffre.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.gbr_Coffre.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_Coffre.Style.BorderLeftWidth = 1
        Me.gbr_Coffre.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_Coffre.Style.BorderRightWidth = 1
        Me.gbr_Coffre.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_Coffre.Style.BorderTopWidth = 1
        Me.gbr_Coffre.Style.CornerDiameter = 4
        Me.gbr_Coffre.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.gbr_Coffre.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.gbr_Coffre.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.gbr_Coffre.TabIndex = 0
        Me.gbr_Coffre.Text = "Coffre"
        'gbr_Coffre_AbsorptionEnergetique
        Me.gbr_Coffre_AbsorptionEnergetique.BackColor = System.Drawing.Color.Transparent
        Me.gbr_Coffre_AbsorptionEnergetique.CanvasColor = System.Drawing.SystemColors.Control
        Me.gbr_Coffre_AbsorptionEnergetique.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.gbr_Coffre_AbsorptionEnergetique.Controls.Add(Me.cbo_Coffre_AbsorptionForfaitaire)
        Me.gbr_Coffre_AbsorptionEnergetique.Controls.Add(Me.LabelX13)
        Me.gbr_Coffre_AbsorptionEnergetique.Controls.Add(Me.txt_Coffre_AbsorptionCoffre)
        Me.gbr_Coffre_AbsorptionEnergetique.Controls.Add(Me.chk_Coffre_AbsorptionForfaitaire)
        Me.gbr_Coffre_AbsorptionEnergetique.Controls.Add(Me.chk_Coffre_AbsorptionCoffre)
        Me.gbr_Coffre_AbsorptionEnergetique.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbr_Coffre_AbsorptionEnergetique.Location = New System.Drawing.Point(10, 170)
        Me.gbr_Coffre_AbsorptionEnergetique.Name = "gbr_Coffre_AbsorptionEnergetique"
        Me.gbr_Coffre_AbsorptionEnergetique.Size = New System.Drawing.Size(800, 90)
        Me.gbr_Coffre_AbsorptionEnergetique.Style.BackColor = System.Drawing.Color.Transparent
        Me.gbr_Coffre_AbsorptionEnergetique.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.gbr_Coffre_AbsorptionEnergetique.Style.BackColorGradientAngle = 90
        Me.gbr_Coffre_AbsorptionEnergetique.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_Coffre_AbsorptionEnergetique.Style.BorderBottomWidth = 1
        Me.gbr_Coffre_AbsorptionEnergetique.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.gbr_Coffre_AbsorptionEnergetique.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_Coffre_AbsorptionEnergetique.Style.BorderLeftWidth = 1
        Me.gbr_Coffre_AbsorptionEnergetique.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_Coffre_AbsorptionEnergetique.Style.BorderRightWidth = 1
        Me.gbr_Coffre_AbsorptionEnergetique.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_Coffre_AbsorptionEnergetique.Style.BorderTopWidth = 1
        Me.gbr_Coffre_AbsorptionEnergetique.Style.CornerDiameter = 4
        Me.gbr_Coffre_AbsorptionEnergetique.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.gbr_Coffre_AbsorptionEnergetique.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.gbr_Coffre_AbsorptionEnergetique.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.gbr_Coffre_AbsorptionEnergetique.TabIndex = 3
        Me.gbr_Coffre_AbsorptionEnergetique.Text = "Absorption énergetique"
        'cbo_Coffre_AbsorptionForfaitaire
        Me.cbo_Coffre_AbsorptionForfaitaire.DisplayMember = "Text"
        Me.cbo_Coffre_AbsorptionForfaitaire.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Coffre_AbsorptionForfaitaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Coffre_AbsorptionForfaitaire.FocusCuesEnabled = False
        Me.cbo_Coffre_AbsorptionForfaitaire.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_Coffre_AbsorptionForfaitaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.cbo_Coffre_AbsorptionForfaitaire.FormattingEnabled = True
        Me.cbo_Coffre_AbsorptionForfaitaire.ItemHeight = 15
        Me.cbo_Coffre_AbsorptionForfaitaire.Location = New System.Drawing.Point(198, 19)
        Me.cbo_Coffre_AbsorptionForfaitaire.Name = "cbo_Coffre_AbsorptionForfaitaire"
        Me.cbo_Coffre_AbsorptionForfaitaire.Size = New System.Drawing.Size(135, 21)
        Me.cbo_Coffre_AbsorptionForfaitaire.TabIndex = 12
        'LabelX13
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        Me.LabelX13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX13.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX13.Location = New System.Drawing.Point(710, 19)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(22, 20)
        Me.LabelX13.TabIndex = 4
        Me.LabelX13.Text = "%"
        'txt_Coffre_AbsorptionCoffre
        Me.txt_Coffre_AbsorptionCoffre.Border.Class = "TextBoxBorder"
        Me.txt_Coffre_AbsorptionCoffre.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_Coffre_AbsorptionCoffre.Location = New System.Drawing.Point(642, 19)
        Me.txt_Coffre_AbsorptionCoffre.MaxLength = 10
        Me.txt_Coffre_AbsorptionCoffre.Name = "txt_Coffre_AbsorptionCoffre"
        Me.txt_Coffre_AbsorptionCoffre.Size = New System.Drawing.Size(62, 20)
        Me.txt_Coffre_AbsorptionCoffre.TabIndex = 1
        Me.txt_Coffre_AbsorptionCoffre.Text = "0"
        Me.txt_Coffre_AbsorptionCoffre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'chk_Coffre_AbsorptionForfaitaire
        Me.chk_Coffre_AbsorptionForfaitaire.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_Coffre_AbsorptionForfaitaire.FocusCuesEnabled = False
        Me.chk_Coffre_AbsorptionForfaitaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_Coffre_AbsorptionForfaitaire.Location = New System.Drawing.Point(21, 18)
        Me.chk_Coffre_AbsorptionForfaitaire.Name = "chk_Coffre_AbsorptionForfaitaire"
        Me.chk_Coffre_AbsorptionForfaitaire.Size = New System.Drawing.Size(175, 23)
        Me.chk_Coffre_AbsorptionForfaitaire.TabIndex = 1
        Me.chk_Coffre_AbsorptionForfaitaire.Text = "Absorption forfaitaire"
        Me.chk_Coffre_AbsorptionForfaitaire.TextColor = System.Drawing.Color.Black
        'chk_Coffre_AbsorptionCoffre
        Me.chk_Coffre_AbsorptionCoffre.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_Coffre_AbsorptionCoffre.Checked = True
        Me.chk_Coffre_AbsorptionCoffre.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Coffre_AbsorptionCoffre.CheckValue = "Y"
        Me.chk_Coffre_AbsorptionCoffre.FocusCuesEnabled = False
        Me.chk_Coffre_AbsorptionCoffre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_Coffre_AbsorptionCoffre.Location = New System.Drawing.Point(465, 18)
        Me.chk_Coffre_AbsorptionCoffre.Name = "chk_Coffre_AbsorptionCoffre"
        Me.chk_Coffre_AbsorptionCoffre.Size = New System.Drawing.Size(175, 23)
        Me.chk_Coffre_AbsorptionCoffre.TabIndex = 0
        Me.chk_Coffre_AbsorptionCoffre.TabStop = False
        Me.chk_Coffre_AbsorptionCoffre.Text = "Absorption coffre"
        Me.chk_Coffre_AbsorptionCoffre.TextColor = System.Drawing.Color.Black
        'gbr_CoefficientUc
        Me.gbr_CoefficientUc.BackColor = System.Drawing.Color.Transparent
        Me.gbr_CoefficientUc.CanvasColor = System.Drawing.SystemColors.Control
        Me.gbr_CoefficientUc.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.gbr_CoefficientUc.Controls.Add(Me.lbl_Coffre_Coefficient)
        Me.gbr_CoefficientUc.Controls.Add(Me.LabelX14)
        Me.gbr_CoefficientUc.Controls.Add(Me.txt_Coffre_Coefficient)
        Me.gbr_CoefficientUc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbr_CoefficientUc.Location = New System.Drawing.Point(10, 65)
        Me.gbr_CoefficientUc.Name = "gbr_CoefficientUc"
        Me.gbr_CoefficientUc.Size = New System.Drawing.Size(800, 90)
        Me.gbr_CoefficientUc.Style.BackColor = System.Drawing.Color.Transparent
        Me.gbr_CoefficientUc.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.gbr_CoefficientUc.Style.BackColorGradientAngle = 90
        Me.gbr_CoefficientUc.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_CoefficientUc.Style.BorderBottomWidth = 1
        Me.gbr_CoefficientUc.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.gbr_CoefficientUc.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_CoefficientUc.Style.BorderLeftWidth = 1
        Me.gbr_CoefficientUc.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_CoefficientUc.Style.BorderRightWidth = 1
        Me.gbr_CoefficientUc.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_CoefficientUc.Style.BorderTopWidth = 1
        Me.gbr_CoefficientUc.Style.CornerDiameter = 4
        Me.gbr_CoefficientUc.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.gbr_CoefficientUc.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.gbr_CoefficientUc.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.gbr_CoefficientUc.TabIndex = 2
        Me.gbr_CoefficientUc.Text = "Coefficient Uc"
        'lbl_Coffre_Coefficient
        Me.lbl_Coffre_Coefficient.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Coffre_Coefficient.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Coffre_Coefficient.Location = New System.Drawing.Point(21, 13)
        Me.lbl_Coffre_Coefficient.Name = "lbl_Coffre_Coefficient"
        Me.lbl_Coffre_Coefficient.Size = New System.Drawing.Size(175, 20)
        Me.lbl_Coffre_Coefficient.TabIndex = 17
        Me.lbl_Coffre_Coefficient.Text = "Coefficient Uc du coffre"
        'LabelX14
        Me.LabelX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX14.Location = New System.Drawing.Point(266, 13)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(69, 20)
        Me.LabelX14.TabIndex = 15
        Me.LabelX14.Text = "W/m².K"
        'txt_Coffre_Coefficient
        Me.txt_Coffre_Coefficient.Border.Class = "TextBoxBorder"
        Me.txt_Coffre_Coefficient.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_Coffre_Coefficient.Location = New System.Drawing.Point(198, 13)
        Me.txt_Coffre_Coefficient.MaxLength = 10
        Me.txt_Coffre_Coefficient.Name = "txt_Coffre_Coefficient"
        Me.txt_Coffre_Coefficient.Size = New System.Drawing.Size(62, 20)
        Me.txt_Coffre_Coefficient.TabIndex = 1
        Me.txt_Coffre_Coefficient.Text = "1"
        Me.txt_Coffre_Coefficient.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txt_Coffre_SurfaceAcDuCoffre
        Me.txt_Coffre_SurfaceAcDuCoffre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_Coffre_SurfaceAcDuCoffre.Border.Class = "TextBoxBorder"
        Me.txt_Coffre_SurfaceAcDuCoffre.Enabled = False
        Me.txt_Coffre_SurfaceAcDuCoffre.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txt_Coffre_SurfaceAcDuCoffre.Location = New System.Drawing.Point(238, 22)
        Me.txt_Coffre_SurfaceAcDuCoffre.MaxLength = 10
        Me.txt_Coffre_SurfaceAcDuCoffre.Name = "txt_Coffre_SurfaceAcDuCoffre"
        Me.txt_Coffre_SurfaceAcDuCoffre.Size = New System.Drawing.Size(62, 20)
        Me.txt_Coffre_SurfaceAcDuCoffre.TabIndex = 1
        Me.txt_Coffre_SurfaceAcDuCoffre.Text = "0"
        Me.txt_Coffre_SurfaceAcDuCoffre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'LabelX16
        Me.LabelX16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX16.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX16.Location = New System.Drawing.Point(306, 22)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(33, 20)
        Me.LabelX16.TabIndex = 6
        Me.LabelX16.Text = "m²"
        'lbl_Coffre_SurfaceAcDuCoffre
        Me.lbl_Coffre_SurfaceAcDuCoffre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Coffre_SurfaceAcDuCoffre.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Coffre_SurfaceAcDuCoffre.Location = New System.Drawing.Point(36, 22)
        Me.lbl_Coffre_SurfaceAcDuCoffre.Name = "lbl_Coffre_SurfaceAcDuCoffre"
        Me.lbl_Coffre_SurfaceAcDuCoffre.Size = New System.Drawing.Size(197, 20)
        Me.lbl_Coffre_SurfaceAcDuCoffre.TabIndex = 0
        Me.lbl_Coffre_SurfaceAcDuCoffre.Text = "Surface Ac du coffre"
        'btn_Coffre_Suite
        Me.btn_Coffre_Suite.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Coffre_Suite.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_Coffre_Suite.FocusCuesEnabled = False
        Me.btn_Coffre_Suite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btn_Coffre_Suite.Location = New System.Drawing.Point(326, 325)
        Me.btn_Coffre_Suite.Name = "btn_Coffre_Suite"
        Me.btn_Coffre_Suite.Size = New System.Drawing.Size(207, 30)
        Me.btn_Coffre_Suite.TabIndex = 1
        Me.btn_Coffre_Suite.Text = "Generer le rapport"
        'Tab_Coffre
        Me.Tab_Coffre.AttachedControl = Me.TabControlPanel7
        Me.Tab_Coffre.Name = "Tab_Coffre"
        Me.Tab_Coffre.Text = "Coffre"
        'TabControlPanel6
        Me.TabControlPanel6.Controls.Add(Me.btn_Resultats_GenererLeRapportPDF)
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(859, 676)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 6
        Me.TabControlPanel6.TabItem = Me.Tab_Resultats
        'btn_Resultats_GenererLeRapportPDF
        Me.btn_Resultats_GenererLeRapportPDF.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Resultats_GenererLeRapportPDF.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_Resultats_GenererLeRapportPDF.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.btn_Resultats_GenererLeRapportPDF.Location = New System.Drawing.Point(428, 38)
        Me.btn_Resultats_GenererLeRapportPDF.Name = "btn_Resultats_GenererLeRapportPDF"
        Me.btn_Resultats_GenererLeRapportPDF.Size = New System.Drawing.Size(239, 29)
        Me.btn_Resultats_GenererLeRapportPDF.TabIndex = 38
        Me.btn_Resultats_GenererLeRapportPDF.Text = "Generer le rapport"
        'Tab_Resultats
        Me.Tab_Resultats.AttachedControl = Me.TabControlPanel6
        Me.Tab_Resultats.Name = "Tab_Resultats"
        Me.Tab_Resultats.Text = "Resultats"
        Me.Tab_Resultats.Visible = False
        'TabControlPanel5
        Me.TabControlPanel5.Controls.Add(Me.lblStore26)
        Me.TabControlPanel5.Controls.Add(Me.lblStore25)
        Me.TabControlPanel5.Controls.Add(Me.progressBar_ProtectionMobile_XPP50)
        Me.TabControlPanel5.Controls.Add(Me.gbr_ProtectionMobile_TypeDeProtection)
        Me.TabControlPanel5.Controls.Add(Me.btn_ProtectionMobile_Suite)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(859, 676)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 0
        Me.TabControlPanel5.TabItem = Me.Tab_ProtectionMobile
        'lblStore26
        Me.lblStore26.BackColor = System.Drawing.Color.Transparent
        Me.lblStore26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore26.Location = New System.Drawing.Point(14, 570)
        Me.lblStore26.Name = "lblStore26"
        Me.lblStore26.Size = New System.Drawing.Size(822, 20)
        Me.lblStore26.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore26.TabIndex = 390
        'lblStore25
        Me.lblStore25.BackColor = System.Drawing.Color.Transparent
        Me.lblStore25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore25.Location = New System.Drawing.Point(14, 547)
        Me.lblStore25.Name = "lblStore25"
        Me.lblStore25.Size = New System.Drawing.Size(822, 20)
        Me.lblStore25.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore25.TabIndex = 389
        'progressBar_ProtectionMobile_XPP50
        Me.progressBar_ProtectionMobile_XPP50.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progressBar_ProtectionMobile_XPP50.Location = New System.Drawing.Point(539, 596)
        Me.progressBar_ProtectionMobile_XPP50.Name = "progressBar_ProtectionMobile_XPP50"
        Me.progressBar_ProtectionMobile_XPP50.Size = New System.Drawing.Size(301, 30)
        Me.progressBar_ProtectionMobile_XPP50.TabIndex = 388
        Me.progressBar_ProtectionMobile_XPP50.Visible = False
        'gbr_ProtectionMobile_TypeDeProtection
        Me.gbr_ProtectionMobile_TypeDeProtection.BackColor = System.Drawing.Color.Transparent
        Me.gbr_ProtectionMobile_TypeDeProtection.CanvasColor = System.Drawing.SystemColors.Control
        Me.gbr_ProtectionMobile_TypeDeProtection.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.cboStore04)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.grp_ProtectionMobile_DeltaR)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.CaracteristiquesDuStore_Closed)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.CaracteristiquesDuStore)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.LabelX5)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.txtStore05)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.LabelX12)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.txt_ProtectionMobile_DistanceStoreVitrage)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.gbr_ProtectionMobile_Lame)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.lbl_ProtectionMobile_CoefficientDouverture)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.lbl_ProtectionMobile_DistanceStoreVitrage)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.txtStore04)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.txtStore10)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.cboStore03)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.cboStore02)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.lblStore13)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.lblStore11)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.lblStore12)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.lblStore10)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.cbo_ProtectionMobile_Possition)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.gbr_ProtectionMobile_Espaces)
        Me.gbr_ProtectionMobile_TypeDeProtection.Controls.Add(Me.lbl_ProtectionMobile_Possition)
        Me.gbr_ProtectionMobile_TypeDeProtection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbr_ProtectionMobile_TypeDeProtection.Location = New System.Drawing.Point(14, 2)
        Me.gbr_ProtectionMobile_TypeDeProtection.Name = "gbr_ProtectionMobile_TypeDeProtection"
        Me.gbr_ProtectionMobile_TypeDeProtection.Size = New System.Drawing.Size(836, 539)
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.BackColor = System.Drawing.Color.Transparent
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.BackColorGradientAngle = 90
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.BorderBottomWidth = 1
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.BorderLeftWidth = 1
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.BorderRightWidth = 1
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.BorderTopWidth = 1
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.CornerDiameter = 4
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.gbr_ProtectionMobile_TypeDeProtection.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.gbr_ProtectionMobile_TypeDeProtection.TabIndex = 0
        Me.gbr_ProtectionMobile_TypeDeProtection.Text = "Type de protection"
        'cboStore04
        Me.cboStore04.DisplayMember = "Text"
        Me.cboStore04.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboStore04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStore04.FocusCuesEnabled = False
        Me.cboStore04.FocusHighlightColor = System.Drawing.Color.White
        Me.cboStore04.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.cboStore04.FormattingEnabled = True
        Me.cboStore04.ItemHeight = 15
        Me.cboStore04.Location = New System.Drawing.Point(595, 59)
        Me.cboStore04.Name = "cboStore04"
        Me.cboStore04.Size = New System.Drawing.Size(197, 21)
        Me.cboStore04.TabIndex = 77
        'grp_ProtectionMobile_DeltaR
        Me.grp_ProtectionMobile_DeltaR.BackColor = System.Drawing.Color.Transparent
        Me.grp_ProtectionMobile_DeltaR.CanvasColor = System.Drawing.SystemColors.Control
        Me.grp_ProtectionMobile_DeltaR.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grp_ProtectionMobile_DeltaR.Controls.Add(Me.cboTypeFermetures)
        Me.grp_ProtectionMobile_DeltaR.Controls.Add(Me.lbl_ProtectionMobile_TypeFermetures)
        Me.grp_ProtectionMobile_DeltaR.Controls.Add(Me.cboClassePermeabilite)
        Me.grp_ProtectionMobile_DeltaR.Controls.Add(Me.cboTypeSaisie)
        Me.grp_ProtectionMobile_DeltaR.Controls.Add(Me.lbl_ProtectionMobile_LaResistance)
        Me.grp_ProtectionMobile_DeltaR.Controls.Add(Me.lbl_ProtectionMobile_TypeSaisie)
        Me.grp_ProtectionMobile_DeltaR.Controls.Add(Me.lbl_ProtectionMobile_Classe)
        Me.grp_ProtectionMobile_DeltaR.Controls.Add(Me.txt_ProtectionMobile_LaResistance)
        Me.grp_ProtectionMobile_DeltaR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grp_ProtectionMobile_DeltaR.Location = New System.Drawing.Point(13, 218)
        Me.grp_ProtectionMobile_DeltaR.Name = "grp_ProtectionMobile_DeltaR"
        Me.grp_ProtectionMobile_DeltaR.Size = New System.Drawing.Size(806, 72)
        Me.grp_ProtectionMobile_DeltaR.Style.BackColor = System.Drawing.Color.Transparent
        Me.grp_ProtectionMobile_DeltaR.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.grp_ProtectionMobile_DeltaR.Style.BackColorGradientAngle = 90
        Me.grp_ProtectionMobile_DeltaR.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grp_ProtectionMobile_DeltaR.Style.BorderBottomWidth = 1
        Me.grp_ProtectionMobile_DeltaR.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grp_ProtectionMobile_DeltaR.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grp_ProtectionMobile_DeltaR.Style.BorderLeftWidth = 1
        Me.grp_ProtectionMobile_DeltaR.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grp_ProtectionMobile_DeltaR.Style.BorderRightWidth = 1
        Me.grp_ProtectionMobile_DeltaR.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grp_ProtectionMobile_DeltaR.Style.BorderTopWidth = 1
        Me.grp_ProtectionMobile_DeltaR.Style.CornerDiameter = 4
        Me.grp_ProtectionMobile_DeltaR.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grp_ProtectionMobile_DeltaR.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grp_ProtectionMobile_DeltaR.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grp_ProtectionMobile_DeltaR.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grp_ProtectionMobile_DeltaR.TabIndex = 76
        Me.grp_ProtectionMobile_DeltaR.Text = "Delta R"
        'cboTypeFermetures
        Me.cboTypeFermetures.DisplayMember = "Text"
        Me.cboTypeFermetures.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboTypeFermetures.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypeFermetures.FocusCuesEnabled = False
        Me.cboTypeFermetures.FocusHighlightColor = System.Drawing.Color.White
        Me.cboTypeFermetures.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTypeFermetures.FormattingEnabled = True
        Me.cboTypeFermetures.ItemHeight = 15
        Me.cboTypeFermetures.Location = New System.Drawing.Point(464, 27)
        Me.cboTypeFermetures.Name = "cboTypeFermetures"
        Me.cboTypeFermetures.Size = New System.Drawing.Size(320, 21)
        Me.cboTypeFermetures.TabIndex = 83
        Me.cboTypeFermetures.Visible = False
        'lbl_ProtectionMobile_TypeFermetures
        Me.lbl_ProtectionMobile_TypeFermetures.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_TypeFermetures.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_TypeFermetures.Location = New System.Drawing.Point(325, 27)
        Me.lbl_ProtectionMobile_TypeFermetures.Name = "lbl_ProtectionMobile_TypeFermetures"
        Me.lbl_ProtectionMobile_TypeFermetures.Size = New System.Drawing.Size(138, 20)
        Me.lbl_ProtectionMobile_TypeFermetures.TabIndex = 82
        Me.lbl_ProtectionMobile_TypeFermetures.Text = "Type de fermetures"
        Me.lbl_ProtectionMobile_TypeFermetures.Visible = False
        'cboClassePermeabilite
        Me.cboClassePermeabilite.DisplayMember = "Text"
        Me.cboClassePermeabilite.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboClassePermeabilite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClassePermeabilite.Enabled = False
        Me.cboClassePermeabilite.FocusCuesEnabled = False
        Me.cboClassePermeabilite.FocusHighlightColor = System.Drawing.Color.White
        Me.cboClassePermeabilite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClassePermeabilite.FormattingEnabled = True
        Me.cboClassePermeabilite.ItemHeight = 15
        Me.cboClassePermeabilite.Location = New System.Drawing.Point(464, 4)
        Me.cboClassePermeabilite.Name = "cboClassePermeabilite"
        Me.cboClassePermeabilite.Size = New System.Drawing.Size(320, 21)
        Me.cboClassePermeabilite.TabIndex = 81
        'cboTypeSaisie
        Me.cboTypeSaisie.DisplayMember = "Text"
        Me.cboTypeSaisie.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboTypeSaisie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypeSaisie.FocusCuesEnabled = False
        Me.cboTypeSaisie.FocusHighlightColor = System.Drawing.Color.White
        Me.cboTypeSaisie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTypeSaisie.FormattingEnabled = True
        Me.cboTypeSaisie.ItemHeight = 15
        Me.cboTypeSaisie.Location = New System.Drawing.Point(143, 4)
        Me.cboTypeSaisie.Name = "cboTypeSaisie"
        Me.cboTypeSaisie.Size = New System.Drawing.Size(133, 21)
        Me.cboTypeSaisie.TabIndex = 80
        'lbl_ProtectionMobile_LaResistance
        Me.lbl_ProtectionMobile_LaResistance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_LaResistance.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_LaResistance.Location = New System.Drawing.Point(15, 27)
        Me.lbl_ProtectionMobile_LaResistance.Name = "lbl_ProtectionMobile_LaResistance"
        Me.lbl_ProtectionMobile_LaResistance.Size = New System.Drawing.Size(124, 20)
        Me.lbl_ProtectionMobile_LaResistance.TabIndex = 79
        Me.lbl_ProtectionMobile_LaResistance.Text = "ΔR (m²K/ W)"
        'lbl_ProtectionMobile_TypeSaisie
        Me.lbl_ProtectionMobile_TypeSaisie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_TypeSaisie.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_TypeSaisie.Location = New System.Drawing.Point(15, 4)
        Me.lbl_ProtectionMobile_TypeSaisie.Name = "lbl_ProtectionMobile_TypeSaisie"
        Me.lbl_ProtectionMobile_TypeSaisie.Size = New System.Drawing.Size(124, 20)
        Me.lbl_ProtectionMobile_TypeSaisie.TabIndex = 78
        Me.lbl_ProtectionMobile_TypeSaisie.Text = "Type de saisie"
    End Sub
End Class
