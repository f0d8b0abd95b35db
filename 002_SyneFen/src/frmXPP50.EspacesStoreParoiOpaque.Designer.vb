Partial Class frmXPP50
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        Me.txt_ProtectionMobile_DistanceAxes.Name = "txt_ProtectionMobile_DistanceAxes"
        Me.txt_ProtectionMobile_DistanceAxes.Size = New System.Drawing.Size(84, 20)
        Me.txt_ProtectionMobile_DistanceAxes.TabIndex = 4
        Me.txt_ProtectionMobile_DistanceAxes.Text = "17.4"
        Me.txt_ProtectionMobile_DistanceAxes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_ProtectionMobile_LargeurLame
        '
        Me.lbl_ProtectionMobile_LargeurLame.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_LargeurLame.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_LargeurLame.Location = New System.Drawing.Point(14, 79)
        Me.lbl_ProtectionMobile_LargeurLame.Name = "lbl_ProtectionMobile_LargeurLame"
        Me.lbl_ProtectionMobile_LargeurLame.Size = New System.Drawing.Size(150, 20)
        Me.lbl_ProtectionMobile_LargeurLame.TabIndex = 68
        Me.lbl_ProtectionMobile_LargeurLame.Text = "Largeur des lames (mm)"
        '
        'lbl_ProtectionMobile_DistanceAxes
        '
        Me.lbl_ProtectionMobile_DistanceAxes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_DistanceAxes.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_DistanceAxes.Location = New System.Drawing.Point(323, 80)
        Me.lbl_ProtectionMobile_DistanceAxes.Name = "lbl_ProtectionMobile_DistanceAxes"
        Me.lbl_ProtectionMobile_DistanceAxes.Size = New System.Drawing.Size(165, 20)
        Me.lbl_ProtectionMobile_DistanceAxes.TabIndex = 68
        Me.lbl_ProtectionMobile_DistanceAxes.Text = "Distance entre axes (mm)"
        '
        'LabelX23
        '
        Me.LabelX23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX23.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX23.Location = New System.Drawing.Point(581, 52)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(25, 20)
        Me.LabelX23.TabIndex = 13
        Me.LabelX23.Text = "(°)"
        Me.LabelX23.WordWrap = True
        '
        'LabelX22
        '
        Me.LabelX22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX22.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX22.Location = New System.Drawing.Point(236, 52)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(34, 24)
        Me.LabelX22.TabIndex = 12
        Me.LabelX22.Text = "(°)"
        Me.LabelX22.WordWrap = True
        '
        'cbo_ProtectionMobile_InclinaisonDesLames
        '
        Me.cbo_ProtectionMobile_InclinaisonDesLames.DisplayMember = "Text"
        Me.cbo_ProtectionMobile_InclinaisonDesLames.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_ProtectionMobile_InclinaisonDesLames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ProtectionMobile_InclinaisonDesLames.FocusCuesEnabled = False
        Me.cbo_ProtectionMobile_InclinaisonDesLames.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_ProtectionMobile_InclinaisonDesLames.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.cbo_ProtectionMobile_InclinaisonDesLames.FormattingEnabled = True
        Me.cbo_ProtectionMobile_InclinaisonDesLames.ItemHeight = 15
        Me.cbo_ProtectionMobile_InclinaisonDesLames.Items.AddRange(New Object() {Me.ComboItem5, Me.ComboItem6, Me.ComboItem7, Me.ComboItem8, Me.ComboItem9, Me.ComboItem10, Me.ComboItem11})
        Me.cbo_ProtectionMobile_InclinaisonDesLames.Location = New System.Drawing.Point(170, 52)
        Me.cbo_ProtectionMobile_InclinaisonDesLames.Name = "cbo_ProtectionMobile_InclinaisonDesLames"
        Me.cbo_ProtectionMobile_InclinaisonDesLames.Size = New System.Drawing.Size(62, 21)
        Me.cbo_ProtectionMobile_InclinaisonDesLames.TabIndex = 2
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "0"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "15"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "30"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "45"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "60"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "75"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "90"
        '
        'lbl_ProtectionMobile_AngleDeProfilreel
        '
        Me.lbl_ProtectionMobile_AngleDeProfilreel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_AngleDeProfilreel.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_AngleDeProfilreel.Location = New System.Drawing.Point(323, 51)
        Me.lbl_ProtectionMobile_AngleDeProfilreel.Name = "lbl_ProtectionMobile_AngleDeProfilreel"
        Me.lbl_ProtectionMobile_AngleDeProfilreel.Size = New System.Drawing.Size(165, 23)
        Me.lbl_ProtectionMobile_AngleDeProfilreel.TabIndex = 11
        Me.lbl_ProtectionMobile_AngleDeProfilreel.Text = "Angle de profil réel"
        Me.lbl_ProtectionMobile_AngleDeProfilreel.WordWrap = True
        '
        'cbo_ProtectionMobile_AngleDeProfilreel
        '
        Me.cbo_ProtectionMobile_AngleDeProfilreel.DisplayMember = "Text"
        Me.cbo_ProtectionMobile_AngleDeProfilreel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_ProtectionMobile_AngleDeProfilreel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ProtectionMobile_AngleDeProfilreel.FocusCuesEnabled = False
        Me.cbo_ProtectionMobile_AngleDeProfilreel.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_ProtectionMobile_AngleDeProfilreel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_ProtectionMobile_AngleDeProfilreel.FormattingEnabled = True
        Me.cbo_ProtectionMobile_AngleDeProfilreel.ItemHeight = 15
        Me.cbo_ProtectionMobile_AngleDeProfilreel.Items.AddRange(New Object() {Me.ComboItem12, Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16, Me.ComboItem17})
        Me.cbo_ProtectionMobile_AngleDeProfilreel.Location = New System.Drawing.Point(488, 50)
        Me.cbo_ProtectionMobile_AngleDeProfilreel.Name = "cbo_ProtectionMobile_AngleDeProfilreel"
        Me.cbo_ProtectionMobile_AngleDeProfilreel.Size = New System.Drawing.Size(84, 21)
        Me.cbo_ProtectionMobile_AngleDeProfilreel.TabIndex = 3
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "0"
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "15"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "30"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "45"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "60"
        '
        'ComboItem17
        '
        Me.ComboItem17.Text = "75"
        '
        'lbl_ProtectionMobile_InclinaisonDesLames
        '
        Me.lbl_ProtectionMobile_InclinaisonDesLames.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_InclinaisonDesLames.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_InclinaisonDesLames.Location = New System.Drawing.Point(14, 52)
        Me.lbl_ProtectionMobile_InclinaisonDesLames.Name = "lbl_ProtectionMobile_InclinaisonDesLames"
        Me.lbl_ProtectionMobile_InclinaisonDesLames.Size = New System.Drawing.Size(150, 24)
        Me.lbl_ProtectionMobile_InclinaisonDesLames.TabIndex = 0
        Me.lbl_ProtectionMobile_InclinaisonDesLames.Text = "Orientation des lames"
        Me.lbl_ProtectionMobile_InclinaisonDesLames.WordWrap = True
        '
        'lbl_ProtectionMobile_CoefficientDouverture
        '
        Me.lbl_ProtectionMobile_CoefficientDouverture.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_CoefficientDouverture.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_CoefficientDouverture.Location = New System.Drawing.Point(546, 29)
        Me.lbl_ProtectionMobile_CoefficientDouverture.Name = "lbl_ProtectionMobile_CoefficientDouverture"
        Me.lbl_ProtectionMobile_CoefficientDouverture.Size = New System.Drawing.Size(210, 20)
        Me.lbl_ProtectionMobile_CoefficientDouverture.TabIndex = 0
        Me.lbl_ProtectionMobile_CoefficientDouverture.Text = "Coefficient d'ouverture (Porosité)"
        '
        'lbl_ProtectionMobile_DistanceStoreVitrage
        '
        Me.lbl_ProtectionMobile_DistanceStoreVitrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_DistanceStoreVitrage.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_DistanceStoreVitrage.Location = New System.Drawing.Point(19, 59)
        Me.lbl_ProtectionMobile_DistanceStoreVitrage.Name = "lbl_ProtectionMobile_DistanceStoreVitrage"
        Me.lbl_ProtectionMobile_DistanceStoreVitrage.Size = New System.Drawing.Size(179, 20)
        Me.lbl_ProtectionMobile_DistanceStoreVitrage.TabIndex = 0
        Me.lbl_ProtectionMobile_DistanceStoreVitrage.Text = "Distance protection vitrage"
        '
        'txtStore04
        '
        Me.txtStore04.Border.Class = "TextBoxBorder"
        Me.txtStore04.FocusHighlightColor = System.Drawing.Color.White
        Me.txtStore04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStore04.Location = New System.Drawing.Point(388, 29)
        Me.txtStore04.Name = "txtStore04"
        Me.txtStore04.Size = New System.Drawing.Size(155, 21)
        Me.txtStore04.TabIndex = 0
        Me.txtStore04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStore10
        '
        Me.txtStore10.Border.Class = "TextBoxBorder"
        Me.txtStore10.FocusHighlightColor = System.Drawing.Color.White
        Me.txtStore10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStore10.Location = New System.Drawing.Point(264, 29)
        Me.txtStore10.Name = "txtStore10"
        Me.txtStore10.Size = New System.Drawing.Size(125, 21)
        Me.txtStore10.TabIndex = 0
        Me.txtStore10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboStore03
        '
        Me.cboStore03.DisplayMember = "Text"
        Me.cboStore03.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboStore03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStore03.Enabled = False
        Me.cboStore03.FocusCuesEnabled = False
        Me.cboStore03.FocusHighlightColor = System.Drawing.Color.White
        Me.cboStore03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStore03.FormattingEnabled = True
        Me.cboStore03.ItemHeight = 15
        Me.cboStore03.Location = New System.Drawing.Point(135, 29)
        Me.cboStore03.Name = "cboStore03"
        Me.cboStore03.Size = New System.Drawing.Size(131, 21)
        Me.cboStore03.TabIndex = 0
        Me.cboStore03.TabStop = False
        '
        'cboStore02
        '
        Me.cboStore02.DisplayMember = "Text"
        Me.cboStore02.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboStore02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStore02.FocusCuesEnabled = False
        Me.cboStore02.FocusHighlightColor = System.Drawing.Color.White
        Me.cboStore02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cboStore02.FormattingEnabled = True
        Me.cboStore02.ItemHeight = 15
        Me.cboStore02.Location = New System.Drawing.Point(8, 29)
        Me.cboStore02.Name = "cboStore02"
        Me.cboStore02.Size = New System.Drawing.Size(128, 21)
        Me.cboStore02.TabIndex = 1
        '
        'lblStore13
        '
        Me.lblStore13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore13.Location = New System.Drawing.Point(385, 0)
        Me.lblStore13.Name = "lblStore13"
        Me.lblStore13.Size = New System.Drawing.Size(160, 29)
        Me.lblStore13.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore13.TabIndex = 0
        Me.lblStore13.Text = "Désignation"
        Me.lblStore13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblStore11
        '
        Me.lblStore11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore11.Location = New System.Drawing.Point(135, 0)
        Me.lblStore11.Name = "lblStore11"
        Me.lblStore11.Size = New System.Drawing.Size(131, 29)
        Me.lblStore11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore11.TabIndex = 0
        Me.lblStore11.Text = "Fabricant"
        Me.lblStore11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblStore12
        '
        Me.lblStore12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore12.Location = New System.Drawing.Point(260, 0)
        Me.lblStore12.Name = "lblStore12"
        Me.lblStore12.Size = New System.Drawing.Size(130, 29)
        Me.lblStore12.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore12.TabIndex = 0
        Me.lblStore12.Text = "Gamme"
        Me.lblStore12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblStore10
        '
        Me.lblStore10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore10.Location = New System.Drawing.Point(8, 0)
        Me.lblStore10.Name = "lblStore10"
        Me.lblStore10.Size = New System.Drawing.Size(128, 29)
        Me.lblStore10.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore10.TabIndex = 0
        Me.lblStore10.Text = "Type de protection"
        Me.lblStore10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cbo_ProtectionMobile_Possition
        '
        Me.cbo_ProtectionMobile_Possition.DisplayMember = "Text"
        Me.cbo_ProtectionMobile_Possition.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_ProtectionMobile_Possition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ProtectionMobile_Possition.FocusCuesEnabled = False
        Me.cbo_ProtectionMobile_Possition.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_ProtectionMobile_Possition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.cbo_ProtectionMobile_Possition.FormattingEnabled = True
        Me.cbo_ProtectionMobile_Possition.ItemHeight = 15
        Me.cbo_ProtectionMobile_Possition.Location = New System.Drawing.Point(456, 58)
        Me.cbo_ProtectionMobile_Possition.Name = "cbo_ProtectionMobile_Possition"
        Me.cbo_ProtectionMobile_Possition.Size = New System.Drawing.Size(132, 21)
        Me.cbo_ProtectionMobile_Possition.TabIndex = 2
        '
        'gbr_ProtectionMobile_Espaces
        '
        Me.gbr_ProtectionMobile_Espaces.BackColor = System.Drawing.Color.Transparent
        Me.gbr_ProtectionMobile_Espaces.CanvasColor = System.Drawing.SystemColors.Control
        Me.gbr_ProtectionMobile_Espaces.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.gbr_ProtectionMobile_Espaces.Controls.Add(Me.LabelX21)
        Me.gbr_ProtectionMobile_Espaces.Controls.Add(Me.LabelX19)
        Me.gbr_ProtectionMobile_Espaces.Controls.Add(Me.LabelX17)
        Me.gbr_ProtectionMobile_Espaces.Controls.Add(Me.LabelX15)
        Me.gbr_ProtectionMobile_Espaces.Controls.Add(Me.txt_ProtectionMobile_Bas)
        Me.gbr_ProtectionMobile_Espaces.Controls.Add(Me.lbl_ProtectionMobile_Bas)
        Me.gbr_ProtectionMobile_Espaces.Controls.Add(Me.txt_ProtectionMobile_Lateraux)
        Me.gbr_ProtectionMobile_Espaces.Controls.Add(Me.lbl_ProtectionMobile_Lateraux)
        Me.gbr_ProtectionMobile_Espaces.Controls.Add(Me.txt_ProtectionMobile_Haut)
        Me.gbr_ProtectionMobile_Espaces.Controls.Add(Me.lbl_ProtectionMobile_Haut)
        Me.gbr_ProtectionMobile_Espaces.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbr_ProtectionMobile_Espaces.Location = New System.Drawing.Point(636, 85)
        Me.gbr_ProtectionMobile_Espaces.Name = "gbr_ProtectionMobile_Espaces"
        Me.gbr_ProtectionMobile_Espaces.Size = New System.Drawing.Size(183, 130)
        '
        '
        '
        Me.gbr_ProtectionMobile_Espaces.Style.BackColor = System.Drawing.Color.Transparent
        Me.gbr_ProtectionMobile_Espaces.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.gbr_ProtectionMobile_Espaces.Style.BackColorGradientAngle = 90
        Me.gbr_ProtectionMobile_Espaces.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_ProtectionMobile_Espaces.Style.BorderBottomWidth = 1
        Me.gbr_ProtectionMobile_Espaces.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.gbr_ProtectionMobile_Espaces.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_ProtectionMobile_Espaces.Style.BorderLeftWidth = 1
        Me.gbr_ProtectionMobile_Espaces.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_ProtectionMobile_Espaces.Style.BorderRightWidth = 1
        Me.gbr_ProtectionMobile_Espaces.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_ProtectionMobile_Espaces.Style.BorderTopWidth = 1
        Me.gbr_ProtectionMobile_Espaces.Style.CornerDiameter = 4
        Me.gbr_ProtectionMobile_Espaces.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.gbr_ProtectionMobile_Espaces.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.gbr_ProtectionMobile_Espaces.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.gbr_ProtectionMobile_Espaces.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.gbr_ProtectionMobile_Espaces.TabIndex = 5
        Me.gbr_ProtectionMobile_Espaces.Text = "Espaces périphériques"
        '
        'LabelX21
        '
        Me.LabelX21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX21.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX21.Location = New System.Drawing.Point(138, 69)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(29, 20)
        Me.LabelX21.TabIndex = 64
        Me.LabelX21.Text = "mm"
        Me.LabelX21.WordWrap = True
        '
        'LabelX19
        '
        Me.LabelX19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX19.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX19.Location = New System.Drawing.Point(139, 37)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(29, 20)
        Me.LabelX19.TabIndex = 64
        Me.LabelX19.Text = "mm"
        Me.LabelX19.WordWrap = True
        '
        'LabelX17
        '
        Me.LabelX17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX17.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX17.Location = New System.Drawing.Point(140, 8)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(29, 20)
        Me.LabelX17.TabIndex = 64
        Me.LabelX17.Text = "mm"
        Me.LabelX17.WordWrap = True
        '
        'LabelX15
        '
        Me.LabelX15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX15.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX15.Location = New System.Drawing.Point(260, 37)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(19, 20)
        Me.LabelX15.TabIndex = 5
        Me.LabelX15.Text = "m"
        Me.LabelX15.WordWrap = True
        '
        'txt_ProtectionMobile_Bas
        '
        Me.txt_ProtectionMobile_Bas.Border.Class = "TextBoxBorder"
        Me.txt_ProtectionMobile_Bas.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ProtectionMobile_Bas.Location = New System.Drawing.Point(84, 69)
        Me.txt_ProtectionMobile_Bas.MaxLength = 10
        Me.txt_ProtectionMobile_Bas.Name = "txt_ProtectionMobile_Bas"
        Me.txt_ProtectionMobile_Bas.Size = New System.Drawing.Size(45, 20)
        Me.txt_ProtectionMobile_Bas.TabIndex = 3
        Me.txt_ProtectionMobile_Bas.Text = "0"
        Me.txt_ProtectionMobile_Bas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_ProtectionMobile_Bas
        '
        Me.lbl_ProtectionMobile_Bas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_Bas.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_Bas.Location = New System.Drawing.Point(5, 69)
        Me.lbl_ProtectionMobile_Bas.Name = "lbl_ProtectionMobile_Bas"
        Me.lbl_ProtectionMobile_Bas.Size = New System.Drawing.Size(63, 20)
        Me.lbl_ProtectionMobile_Bas.TabIndex = 3
        Me.lbl_ProtectionMobile_Bas.Text = "Bas"
        '
        'txt_ProtectionMobile_Lateraux
        '
        Me.txt_ProtectionMobile_Lateraux.Border.Class = "TextBoxBorder"
        Me.txt_ProtectionMobile_Lateraux.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ProtectionMobile_Lateraux.Location = New System.Drawing.Point(84, 37)
        Me.txt_ProtectionMobile_Lateraux.MaxLength = 10
        Me.txt_ProtectionMobile_Lateraux.Name = "txt_ProtectionMobile_Lateraux"
        Me.txt_ProtectionMobile_Lateraux.Size = New System.Drawing.Size(45, 20)
        Me.txt_ProtectionMobile_Lateraux.TabIndex = 2
        Me.txt_ProtectionMobile_Lateraux.Text = "0"
        Me.txt_ProtectionMobile_Lateraux.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_ProtectionMobile_Lateraux
        '
        Me.lbl_ProtectionMobile_Lateraux.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_Lateraux.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_Lateraux.Location = New System.Drawing.Point(5, 37)
        Me.lbl_ProtectionMobile_Lateraux.Name = "lbl_ProtectionMobile_Lateraux"
        Me.lbl_ProtectionMobile_Lateraux.Size = New System.Drawing.Size(63, 20)
        Me.lbl_ProtectionMobile_Lateraux.TabIndex = 0
        Me.lbl_ProtectionMobile_Lateraux.Text = "Latéraux"
        '
        'txt_ProtectionMobile_Haut
        '
        Me.txt_ProtectionMobile_Haut.Border.Class = "TextBoxBorder"
        Me.txt_ProtectionMobile_Haut.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ProtectionMobile_Haut.Location = New System.Drawing.Point(84, 8)
        Me.txt_ProtectionMobile_Haut.MaxLength = 10
        Me.txt_ProtectionMobile_Haut.Name = "txt_ProtectionMobile_Haut"
        Me.txt_ProtectionMobile_Haut.Size = New System.Drawing.Size(45, 20)
        Me.txt_ProtectionMobile_Haut.TabIndex = 1
        Me.txt_ProtectionMobile_Haut.Text = "0"
        Me.txt_ProtectionMobile_Haut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_ProtectionMobile_Haut
        '
        Me.lbl_ProtectionMobile_Haut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_Haut.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_Haut.Location = New System.Drawing.Point(7, 8)
        Me.lbl_ProtectionMobile_Haut.Name = "lbl_ProtectionMobile_Haut"
        Me.lbl_ProtectionMobile_Haut.Size = New System.Drawing.Size(63, 20)
        Me.lbl_ProtectionMobile_Haut.TabIndex = 3
        Me.lbl_ProtectionMobile_Haut.Text = "Haut"
        '
        'lbl_ProtectionMobile_Possition
        '
        Me.lbl_ProtectionMobile_Possition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_Possition.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_Possition.Location = New System.Drawing.Point(376, 59)
        Me.lbl_ProtectionMobile_Possition.Name = "lbl_ProtectionMobile_Possition"
        Me.lbl_ProtectionMobile_Possition.Size = New System.Drawing.Size(79, 20)
        Me.lbl_ProtectionMobile_Possition.TabIndex = 0
        Me.lbl_ProtectionMobile_Possition.Text = "Position"
        '
        'btn_ProtectionMobile_Suite
        '
        Me.btn_ProtectionMobile_Suite.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_ProtectionMobile_Suite.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_ProtectionMobile_Suite.FocusCuesEnabled = False
        Me.btn_ProtectionMobile_Suite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btn_ProtectionMobile_Suite.Location = New System.Drawing.Point(326, 596)
        Me.btn_ProtectionMobile_Suite.Name = "btn_ProtectionMobile_Suite"
        Me.btn_ProtectionMobile_Suite.Size = New System.Drawing.Size(207, 30)
        Me.btn_ProtectionMobile_Suite.TabIndex = 1
        Me.btn_ProtectionMobile_Suite.Text = "Suite"
        '
        'Tab_ProtectionMobile
        '
        Me.Tab_ProtectionMobile.AttachedControl = Me.TabControlPanel5
        Me.Tab_ProtectionMobile.Name = "Tab_ProtectionMobile"
        Me.Tab_ProtectionMobile.Text = "Protection Mobile"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.GroupPanel_ParoiOpaque_Opaque)
        Me.TabControlPanel4.Controls.Add(Me.btn_ParoiOpaque_Suite)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(859, 676)
        '
        '
        '
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 0
        Me.TabControlPanel4.TabItem = Me.Tab_ParoiOpaque
        '
        'GroupPanel_ParoiOpaque_Opaque
        '
        Me.GroupPanel_ParoiOpaque_Opaque.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_ParoiOpaque_Opaque.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_ParoiOpaque_Opaque.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_ParoiOpaque_Opaque.Controls.Add(Me.LabelX7)
        Me.GroupPanel_ParoiOpaque_Opaque.Controls.Add(Me.txt_ParoiOpaque_Lp)
        Me.GroupPanel_ParoiOpaque_Opaque.Controls.Add(Me.lbl_ParoiOpaque_Lp)
        Me.GroupPanel_ParoiOpaque_Opaque.Controls.Add(Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique)
        Me.GroupPanel_ParoiOpaque_Opaque.Controls.Add(Me.GroupPanel_ParoiOpaque_CoefficientUp)
        Me.GroupPanel_ParoiOpaque_Opaque.Controls.Add(Me.txt_ParoiOpaque_SurfaceOpaque)
        Me.GroupPanel_ParoiOpaque_Opaque.Controls.Add(Me.LabelX30)
        Me.GroupPanel_ParoiOpaque_Opaque.Controls.Add(Me.lbl_ParoiOpaque_SurfaceOpaque)
        Me.GroupPanel_ParoiOpaque_Opaque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupPanel_ParoiOpaque_Opaque.Location = New System.Drawing.Point(22, 27)
        Me.GroupPanel_ParoiOpaque_Opaque.Name = "GroupPanel_ParoiOpaque_Opaque"
        Me.GroupPanel_ParoiOpaque_Opaque.Size = New System.Drawing.Size(818, 323)
        '
        '
        '
        Me.GroupPanel_ParoiOpaque_Opaque.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_ParoiOpaque_Opaque.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel_ParoiOpaque_Opaque.Style.BackColorGradientAngle = 90
        Me.GroupPanel_ParoiOpaque_Opaque.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ParoiOpaque_Opaque.Style.BorderBottomWidth = 1
        Me.GroupPanel_ParoiOpaque_Opaque.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_ParoiOpaque_Opaque.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ParoiOpaque_Opaque.Style.BorderLeftWidth = 1
        Me.GroupPanel_ParoiOpaque_Opaque.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ParoiOpaque_Opaque.Style.BorderRightWidth = 1
        Me.GroupPanel_ParoiOpaque_Opaque.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ParoiOpaque_Opaque.Style.BorderTopWidth = 1
        Me.GroupPanel_ParoiOpaque_Opaque.Style.CornerDiameter = 4
        Me.GroupPanel_ParoiOpaque_Opaque.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_ParoiOpaque_Opaque.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_ParoiOpaque_Opaque.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_ParoiOpaque_Opaque.TabIndex = 0
        Me.GroupPanel_ParoiOpaque_Opaque.Text = "Opaque"
        '
        'LabelX7
        '
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX7.Location = New System.Drawing.Point(722, 10)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(33, 20)
        Me.LabelX7.TabIndex = 27
        Me.LabelX7.Text = "m"
        '
        'txt_ParoiOpaque_Lp
        '
        Me.txt_ParoiOpaque_Lp.Border.Class = "TextBoxBorder"
        Me.txt_ParoiOpaque_Lp.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ParoiOpaque_Lp.Location = New System.Drawing.Point(654, 9)
        Me.txt_ParoiOpaque_Lp.MaxLength = 10
        Me.txt_ParoiOpaque_Lp.Name = "txt_ParoiOpaque_Lp"
        Me.txt_ParoiOpaque_Lp.Size = New System.Drawing.Size(62, 20)
        Me.txt_ParoiOpaque_Lp.TabIndex = 26
        Me.txt_ParoiOpaque_Lp.Text = "0"
        Me.txt_ParoiOpaque_Lp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_ParoiOpaque_Lp
        '
        Me.lbl_ParoiOpaque_Lp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiOpaque_Lp.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiOpaque_Lp.Location = New System.Drawing.Point(448, 7)
        Me.lbl_ParoiOpaque_Lp.Name = "lbl_ParoiOpaque_Lp"
        Me.lbl_ParoiOpaque_Lp.Size = New System.Drawing.Size(205, 39)
        Me.lbl_ParoiOpaque_Lp.TabIndex = 25
        Me.lbl_ParoiOpaque_Lp.Text = "Lp périmètre de la paroi opaque"
        Me.lbl_ParoiOpaque_Lp.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.lbl_ParoiOpaque_Lp.WordWrap = True
        '
        'GroupPanel_ParoiOpaque_AbsorptionEnergetique
        '
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Controls.Add(Me.cbo_ParoiOpaque_AbsorptionForfaitaire)
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Controls.Add(Me.LabelX9)
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Controls.Add(Me.txt_ParoiOpaque_AbsorptionOpaque)
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Controls.Add(Me.chk_ParoiOpaque_AbsorptionForfaitaire)
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Controls.Add(Me.chk_ParoiOpaque_AbsorptionOpaque)
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Location = New System.Drawing.Point(8, 184)
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Name = "GroupPanel_ParoiOpaque_AbsorptionEnergetique"
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Size = New System.Drawing.Size(794, 111)
        '
        '
        '
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.BackColorGradientAngle = 90
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.BorderBottomWidth = 1
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.BorderLeftWidth = 1
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.BorderRightWidth = 1
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.BorderTopWidth = 1
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.CornerDiameter = 4
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.TabIndex = 2
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.Text = "Absorption énergetique"
        '
        'cbo_ParoiOpaque_AbsorptionForfaitaire
        '
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire.DisplayMember = "Text"
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire.FocusCuesEnabled = False
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire.FormattingEnabled = True
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire.ItemHeight = 15
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire.Location = New System.Drawing.Point(218, 30)
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire.Name = "cbo_ParoiOpaque_AbsorptionForfaitaire"
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire.Size = New System.Drawing.Size(135, 21)
        Me.cbo_ParoiOpaque_AbsorptionForfaitaire.TabIndex = 12
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX9.Location = New System.Drawing.Point(715, 32)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(22, 20)
        Me.LabelX9.TabIndex = 4
        Me.LabelX9.Text = "%"
        '
        'txt_ParoiOpaque_AbsorptionOpaque
        '
        Me.txt_ParoiOpaque_AbsorptionOpaque.Border.Class = "TextBoxBorder"
        Me.txt_ParoiOpaque_AbsorptionOpaque.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ParoiOpaque_AbsorptionOpaque.Location = New System.Drawing.Point(645, 32)
        Me.txt_ParoiOpaque_AbsorptionOpaque.MaxLength = 10
        Me.txt_ParoiOpaque_AbsorptionOpaque.Name = "txt_ParoiOpaque_AbsorptionOpaque"
        Me.txt_ParoiOpaque_AbsorptionOpaque.Size = New System.Drawing.Size(62, 20)
        Me.txt_ParoiOpaque_AbsorptionOpaque.TabIndex = 4
        Me.txt_ParoiOpaque_AbsorptionOpaque.Text = "0"
        Me.txt_ParoiOpaque_AbsorptionOpaque.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chk_ParoiOpaque_AbsorptionForfaitaire
        '
        Me.chk_ParoiOpaque_AbsorptionForfaitaire.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_ParoiOpaque_AbsorptionForfaitaire.FocusCuesEnabled = False
        Me.chk_ParoiOpaque_AbsorptionForfaitaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_ParoiOpaque_AbsorptionForfaitaire.Location = New System.Drawing.Point(48, 31)
        Me.chk_ParoiOpaque_AbsorptionForfaitaire.Name = "chk_ParoiOpaque_AbsorptionForfaitaire"
        Me.chk_ParoiOpaque_AbsorptionForfaitaire.Size = New System.Drawing.Size(164, 23)
        Me.chk_ParoiOpaque_AbsorptionForfaitaire.TabIndex = 1
        Me.chk_ParoiOpaque_AbsorptionForfaitaire.Text = "Absorption forfaitaire"
        Me.chk_ParoiOpaque_AbsorptionForfaitaire.TextColor = System.Drawing.Color.Black
        '
        'chk_ParoiOpaque_AbsorptionOpaque
        '
        '
        '
        '
        Me.chk_ParoiOpaque_AbsorptionOpaque.BackgroundStyle.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.chk_ParoiOpaque_AbsorptionOpaque.BackgroundStyle.WordWrap = True
        Me.chk_ParoiOpaque_AbsorptionOpaque.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_ParoiOpaque_AbsorptionOpaque.Checked = True
        Me.chk_ParoiOpaque_AbsorptionOpaque.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ParoiOpaque_AbsorptionOpaque.CheckValue = "Y"
    End Sub

End Class
