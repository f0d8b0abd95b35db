Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'fraProjet00
        '
        Me.fraProjet00.Style.BorderRightWidth = 1
        Me.fraProjet00.Style.BorderTopWidth = 1
        Me.fraProjet00.Style.CornerDiameter = 4
        Me.fraProjet00.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraProjet00.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraProjet00.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraProjet00.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraProjet00.TabIndex = 4
        '
        'txtInformations02
        '
        '
        '
        '
        Me.txtInformations02.Border.Class = "TextBoxBorder"
        Me.txtInformations02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInformations02.Location = New System.Drawing.Point(140, 76)
        Me.txtInformations02.Multiline = True
        Me.txtInformations02.Name = "txtInformations02"
        Me.txtInformations02.Size = New System.Drawing.Size(494, 42)
        Me.txtInformations02.TabIndex = 558
        '
        'txtInformations00
        '
        '
        '
        '
        Me.txtInformations00.Border.Class = "TextBoxBorder"
        Me.txtInformations00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInformations00.Location = New System.Drawing.Point(140, 6)
        Me.txtInformations00.Name = "txtInformations00"
        Me.txtInformations00.Size = New System.Drawing.Size(494, 21)
        Me.txtInformations00.TabIndex = 1
        '
        'txtInformations01
        '
        Me.txtInformations01.BackColor = System.Drawing.Color.LightGray
        '
        '
        '
        Me.txtInformations01.Border.Class = "TextBoxBorder"
        Me.txtInformations01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInformations01.Location = New System.Drawing.Point(140, 30)
        Me.txtInformations01.Multiline = True
        Me.txtInformations01.Name = "txtInformations01"
        Me.txtInformations01.ReadOnly = True
        Me.txtInformations01.Size = New System.Drawing.Size(494, 42)
        Me.txtInformations01.TabIndex = 2
        '
        'lblProjet00
        '
        Me.lblProjet00.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblProjet00.BackgroundStyle.TextColor = System.Drawing.Color.Black
        Me.lblProjet00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjet00.Location = New System.Drawing.Point(2, 4)
        Me.lblProjet00.Name = "lblProjet00"
        Me.lblProjet00.Size = New System.Drawing.Size(122, 23)
        Me.lblProjet00.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblProjet00.TabIndex = 557
        Me.lblProjet00.Text = "Projet / Référence :"
        '
        'lblProjet02
        '
        Me.lblProjet02.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblProjet02.BackgroundStyle.TextColor = System.Drawing.Color.Black
        Me.lblProjet02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjet02.Location = New System.Drawing.Point(3, 79)
        Me.lblProjet02.Name = "lblProjet02"
        Me.lblProjet02.Size = New System.Drawing.Size(82, 23)
        Me.lblProjet02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblProjet02.TabIndex = 555
        Me.lblProjet02.Text = "Description :"
        '
        'lblProjet01
        '
        Me.lblProjet01.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblProjet01.BackgroundStyle.TextColor = System.Drawing.Color.Black
        Me.lblProjet01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjet01.Location = New System.Drawing.Point(3, 39)
        Me.lblProjet01.Name = "lblProjet01"
        Me.lblProjet01.Size = New System.Drawing.Size(132, 23)
        Me.lblProjet01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblProjet01.TabIndex = 556
        Me.lblProjet01.Text = "Vitrage : "
        '
        'Tap_imformation
        '
        Me.Tap_imformation.AttachedControl = Me.TabControlPanel_imformations
        Me.Tap_imformation.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Tap_imformation.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Tap_imformation.Name = "Tap_imformation"
        Me.Tap_imformation.Text = "Informations"
        Me.Tap_imformation.Visible = False
        '
        'TabControlPanel_Dimensiondelafacedecollage
        '
        Me.TabControlPanel_Dimensiondelafacedecollage.Controls.Add(Me.fraDisposition02)
        Me.TabControlPanel_Dimensiondelafacedecollage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Dimensiondelafacedecollage.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Dimensiondelafacedecollage.Name = "TabControlPanel_Dimensiondelafacedecollage"
        Me.TabControlPanel_Dimensiondelafacedecollage.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Dimensiondelafacedecollage.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_Dimensiondelafacedecollage.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_Dimensiondelafacedecollage.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Dimensiondelafacedecollage.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Dimensiondelafacedecollage.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_Dimensiondelafacedecollage.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Dimensiondelafacedecollage.Style.GradientAngle = 90
        Me.TabControlPanel_Dimensiondelafacedecollage.TabIndex = 29
        Me.TabControlPanel_Dimensiondelafacedecollage.TabItem = Me.Tab_Dimensiondelafacedecollage
        '
        'fraDisposition02
        '
        Me.fraDisposition02.BackColor = System.Drawing.Color.Transparent
        Me.fraDisposition02.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraDisposition02.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraDisposition02.Controls.Add(Me.lblDisposition15)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition20)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition13)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition22)
        Me.fraDisposition02.Controls.Add(Me.txtDisposition05)
        Me.fraDisposition02.Controls.Add(Me.txtDisposition10)
        Me.fraDisposition02.Controls.Add(Me.txtDisposition04)
        Me.fraDisposition02.Controls.Add(Me.txtDisposition07)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition14)
        Me.fraDisposition02.Controls.Add(Me.txtDisposition06)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition12)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition26)
        Me.fraDisposition02.Controls.Add(Me.cboDisposition03)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition27)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition24)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition21)
        Me.fraDisposition02.Controls.Add(Me.txtCalageDesVitrage)
        Me.fraDisposition02.Controls.Add(Me.txtDisposition08)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition19)
        Me.fraDisposition02.Controls.Add(Me.cboDisposition05)
        Me.fraDisposition02.Controls.Add(Me.cboDisposition08)
        Me.fraDisposition02.Controls.Add(Me.cboDisposition04)
        Me.fraDisposition02.Controls.Add(Me.cboDisposition11)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition23)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition18)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition17)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition16)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition08)
        Me.fraDisposition02.Controls.Add(Me.lblDisposition11)
        Me.fraDisposition02.Controls.Add(Me.chkDisposition06)
        Me.fraDisposition02.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraDisposition02.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDisposition02.Location = New System.Drawing.Point(1, 1)
        Me.fraDisposition02.Name = "fraDisposition02"
        Me.fraDisposition02.Size = New System.Drawing.Size(689, 368)
        '
        '
        '
        Me.fraDisposition02.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraDisposition02.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraDisposition02.Style.BackColorGradientAngle = 90
        Me.fraDisposition02.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Dash
        Me.fraDisposition02.Style.BorderBottomWidth = 1
        Me.fraDisposition02.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.fraDisposition02.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Dash
        Me.fraDisposition02.Style.BorderLeftWidth = 1
        Me.fraDisposition02.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Dash
        Me.fraDisposition02.Style.BorderRightWidth = 1
        Me.fraDisposition02.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Dash
        Me.fraDisposition02.Style.BorderTopWidth = 1
        Me.fraDisposition02.Style.CornerDiameter = 4
        Me.fraDisposition02.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraDisposition02.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraDisposition02.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraDisposition02.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraDisposition02.TabIndex = 596
        '
        'lblDisposition15
        '
        Me.lblDisposition15.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition15.Location = New System.Drawing.Point(482, 8)
        Me.lblDisposition15.Name = "lblDisposition15"
        Me.lblDisposition15.Size = New System.Drawing.Size(31, 23)
        Me.lblDisposition15.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition15.TabIndex = 599
        Me.lblDisposition15.Text = "mm"
        Me.lblDisposition15.Visible = False
        '
        'lblDisposition20
        '
        Me.lblDisposition20.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition20.Location = New System.Drawing.Point(282, 229)
        Me.lblDisposition20.Name = "lblDisposition20"
        Me.lblDisposition20.Size = New System.Drawing.Size(35, 23)
        Me.lblDisposition20.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition20.TabIndex = 595
        Me.lblDisposition20.Text = "°C"
        '
        'lblDisposition13
        '
        Me.lblDisposition13.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition13.Location = New System.Drawing.Point(307, 6)
        Me.lblDisposition13.Name = "lblDisposition13"
        Me.lblDisposition13.Size = New System.Drawing.Size(27, 23)
        Me.lblDisposition13.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition13.TabIndex = 598
        Me.lblDisposition13.Text = "mm"
        Me.lblDisposition13.Visible = False
        '
        'lblDisposition22
        '
        Me.lblDisposition22.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition22.Location = New System.Drawing.Point(282, 255)
        Me.lblDisposition22.Name = "lblDisposition22"
        Me.lblDisposition22.Size = New System.Drawing.Size(35, 23)
        Me.lblDisposition22.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition22.TabIndex = 594
        Me.lblDisposition22.Text = "°C"
        '
        'txtDisposition05
        '
        '
        '
        '
        Me.txtDisposition05.Border.Class = "TextBoxBorder"
        Me.txtDisposition05.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisposition05.Location = New System.Drawing.Point(419, 11)
        Me.txtDisposition05.Name = "txtDisposition05"
        Me.txtDisposition05.Size = New System.Drawing.Size(51, 22)
        Me.txtDisposition05.TabIndex = 3
        Me.txtDisposition05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDisposition05.Visible = False
        '
        'txtDisposition10
        '
        '
        '
        '
        Me.txtDisposition10.Border.Class = "TextBoxBorder"
        Me.txtDisposition10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisposition10.Location = New System.Drawing.Point(214, 283)
        Me.txtDisposition10.Name = "txtDisposition10"
        Me.txtDisposition10.Size = New System.Drawing.Size(57, 22)
        Me.txtDisposition10.TabIndex = 12
        Me.txtDisposition10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDisposition04
        '
        '
        '
        '
        Me.txtDisposition04.Border.Class = "TextBoxBorder"
        Me.txtDisposition04.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisposition04.Location = New System.Drawing.Point(248, 10)
        Me.txtDisposition04.Name = "txtDisposition04"
        Me.txtDisposition04.Size = New System.Drawing.Size(49, 22)
        Me.txtDisposition04.TabIndex = 2
        Me.txtDisposition04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDisposition04.Visible = False
        '
        'txtDisposition07
        '
        '
        '
        '
        Me.txtDisposition07.Border.Class = "TextBoxBorder"
        Me.txtDisposition07.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisposition07.Location = New System.Drawing.Point(214, 257)
        Me.txtDisposition07.Name = "txtDisposition07"
        Me.txtDisposition07.Size = New System.Drawing.Size(57, 22)
        Me.txtDisposition07.TabIndex = 11
        Me.txtDisposition07.Text = "80"
        Me.txtDisposition07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDisposition14
        '
        Me.lblDisposition14.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition14.Location = New System.Drawing.Point(361, 6)
        Me.lblDisposition14.Name = "lblDisposition14"
        Me.lblDisposition14.Size = New System.Drawing.Size(71, 23)
        Me.lblDisposition14.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition14.TabIndex = 595
        Me.lblDisposition14.Text = "Largeur :"
        Me.lblDisposition14.Visible = False
        '
        'txtDisposition06
        '
        '
        '
        '
        Me.txtDisposition06.Border.Class = "TextBoxBorder"
        Me.txtDisposition06.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisposition06.Location = New System.Drawing.Point(214, 231)
        Me.txtDisposition06.Name = "txtDisposition06"
        Me.txtDisposition06.Size = New System.Drawing.Size(57, 22)
        Me.txtDisposition06.TabIndex = 10
        Me.txtDisposition06.Text = "55"
        Me.txtDisposition06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDisposition12
        '
        Me.lblDisposition12.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition12.Location = New System.Drawing.Point(190, 6)
        Me.lblDisposition12.Name = "lblDisposition12"
        Me.lblDisposition12.Size = New System.Drawing.Size(58, 23)
        Me.lblDisposition12.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition12.TabIndex = 594
        Me.lblDisposition12.Text = "Hauteur :"
        Me.lblDisposition12.Visible = False
        '
        'lblDisposition26
        '
        Me.lblDisposition26.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition26.Location = New System.Drawing.Point(26, 281)
        Me.lblDisposition26.Name = "lblDisposition26"
        Me.lblDisposition26.Size = New System.Drawing.Size(203, 23)
        Me.lblDisposition26.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition26.TabIndex = 586
        Me.lblDisposition26.Text = "Déformation angulaire admissible:"
        '
        'cboDisposition03
        '
        Me.cboDisposition03.DisplayMember = "Text"
        Me.cboDisposition03.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDisposition03.FormattingEnabled = True
        Me.cboDisposition03.ItemHeight = 15
        Me.cboDisposition03.Location = New System.Drawing.Point(191, 46)
        Me.cboDisposition03.Name = "cboDisposition03"
        Me.cboDisposition03.Size = New System.Drawing.Size(295, 21)
        Me.cboDisposition03.TabIndex = 4
        Me.cboDisposition03.Visible = False
        '
        'lblDisposition27
        '
        Me.lblDisposition27.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition27.Location = New System.Drawing.Point(282, 281)
        Me.lblDisposition27.Name = "lblDisposition27"
        Me.lblDisposition27.Size = New System.Drawing.Size(62, 23)
        Me.lblDisposition27.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition27.TabIndex = 585
        Me.lblDisposition27.Text = "Radian"
        '
        'lblDisposition24
        '
        Me.lblDisposition24.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition24.Location = New System.Drawing.Point(503, 181)
        Me.lblDisposition24.Name = "lblDisposition24"
        Me.lblDisposition24.Size = New System.Drawing.Size(55, 23)
        Me.lblDisposition24.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition24.TabIndex = 592
        Me.lblDisposition24.Text = "MPa"
        '
        'lblDisposition21
        '
        Me.lblDisposition21.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition21.Location = New System.Drawing.Point(26, 255)
        Me.lblDisposition21.Name = "lblDisposition21"
        Me.lblDisposition21.Size = New System.Drawing.Size(187, 23)
        Me.lblDisposition21.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition21.TabIndex = 584
        Me.lblDisposition21.Text = "Température du cadre support : "
        '
        'txtCalageDesVitrage
        '
        Me.txtCalageDesVitrage.BackColor = System.Drawing.Color.LightGray
        '
        '
        '
        Me.txtCalageDesVitrage.Border.Class = "TextBoxBorder"
        Me.txtCalageDesVitrage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalageDesVitrage.Location = New System.Drawing.Point(191, 72)
        Me.txtCalageDesVitrage.Name = "txtCalageDesVitrage"
        Me.txtCalageDesVitrage.ReadOnly = True
        Me.txtCalageDesVitrage.Size = New System.Drawing.Size(295, 22)
        Me.txtCalageDesVitrage.TabIndex = 9
        Me.txtCalageDesVitrage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDisposition08
        '
        '
        '
        '
        Me.txtDisposition08.Border.Class = "TextBoxBorder"
        Me.txtDisposition08.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisposition08.Location = New System.Drawing.Point(191, 183)
        Me.txtDisposition08.Name = "txtDisposition08"
        Me.txtDisposition08.Size = New System.Drawing.Size(295, 22)
        Me.txtDisposition08.TabIndex = 9
        Me.txtDisposition08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDisposition19
        '
        Me.lblDisposition19.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition19.Location = New System.Drawing.Point(26, 229)
        Me.lblDisposition19.Name = "lblDisposition19"
        Me.lblDisposition19.Size = New System.Drawing.Size(178, 23)
        Me.lblDisposition19.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition19.TabIndex = 583
        Me.lblDisposition19.Text = "Température du verre :"
        '
        'cboDisposition05
        '
        Me.cboDisposition05.DisplayMember = "Text"
        Me.cboDisposition05.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDisposition05.FormattingEnabled = True
        Me.cboDisposition05.ItemHeight = 15
        Me.cboDisposition05.Location = New System.Drawing.Point(191, 156)
        Me.cboDisposition05.Name = "cboDisposition05"
        Me.cboDisposition05.Size = New System.Drawing.Size(295, 21)
        Me.cboDisposition05.TabIndex = 8
        '
        'cboDisposition08
        '
        Me.cboDisposition08.DisplayMember = "Text"
        Me.cboDisposition08.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition08.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDisposition08.FormattingEnabled = True
        Me.cboDisposition08.ItemHeight = 16
        Me.cboDisposition08.Location = New System.Drawing.Point(191, 127)
        Me.cboDisposition08.Name = "cboDisposition08"
        Me.cboDisposition08.Size = New System.Drawing.Size(295, 22)
        Me.cboDisposition08.TabIndex = 7
        '
        'cboDisposition04
        '
        Me.cboDisposition04.DisplayMember = "Text"
        Me.cboDisposition04.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDisposition04.FormattingEnabled = True
        Me.cboDisposition04.ItemHeight = 15
        Me.cboDisposition04.Location = New System.Drawing.Point(191, 100)
        Me.cboDisposition04.Name = "cboDisposition04"
        Me.cboDisposition04.Size = New System.Drawing.Size(295, 21)
        Me.cboDisposition04.TabIndex = 6
        Me.cboDisposition04.Text = "Aluminium"
        '
        'cboDisposition11
        '
        Me.cboDisposition11.DisplayMember = "Text"
        Me.cboDisposition11.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDisposition11.FormattingEnabled = True
        Me.cboDisposition11.ItemHeight = 15
        Me.cboDisposition11.Location = New System.Drawing.Point(191, 73)
        Me.cboDisposition11.Name = "cboDisposition11"
        Me.cboDisposition11.Size = New System.Drawing.Size(295, 21)
        Me.cboDisposition11.TabIndex = 5
        Me.cboDisposition11.Visible = False
        '
        'lblDisposition23
        '
        Me.lblDisposition23.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition23.Location = New System.Drawing.Point(26, 181)
        Me.lblDisposition23.Name = "lblDisposition23"
        Me.lblDisposition23.Size = New System.Drawing.Size(170, 23)
        Me.lblDisposition23.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition23.TabIndex = 585
        Me.lblDisposition23.Text = "Contrainte de travail certifiée :"
        '
        'lblDisposition18
        '
        Me.lblDisposition18.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition18.Location = New System.Drawing.Point(26, 153)
        Me.lblDisposition18.Name = "lblDisposition18"
        Me.lblDisposition18.Size = New System.Drawing.Size(161, 23)
        Me.lblDisposition18.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition18.TabIndex = 584
        Me.lblDisposition18.Text = "Mastic de collage :"
        '
        'lblDisposition17
        '
        Me.lblDisposition17.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition17.Location = New System.Drawing.Point(26, 125)
        Me.lblDisposition17.Name = "lblDisposition17"
        Me.lblDisposition17.Size = New System.Drawing.Size(178, 23)
        Me.lblDisposition17.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition17.TabIndex = 583
        Me.lblDisposition17.Text = "Conditions de température :"
        '
        'lblDisposition16
        '
        Me.lblDisposition16.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition16.Location = New System.Drawing.Point(26, 97)
        Me.lblDisposition16.Name = "lblDisposition16"
        Me.lblDisposition16.Size = New System.Drawing.Size(155, 23)
        Me.lblDisposition16.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition16.TabIndex = 582
        Me.lblDisposition16.Text = "Collage sur cadre :"
        '
        'lblDisposition08
        '
        Me.lblDisposition08.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition08.Location = New System.Drawing.Point(26, 69)
        Me.lblDisposition08.Name = "lblDisposition08"
        Me.lblDisposition08.Size = New System.Drawing.Size(158, 23)
        Me.lblDisposition08.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition08.TabIndex = 581
        Me.lblDisposition08.Text = "Calage des vitrages :"
        '
        'lblDisposition11
        '
        Me.lblDisposition11.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition11.Location = New System.Drawing.Point(26, 41)
        Me.lblDisposition11.Name = "lblDisposition11"
        Me.lblDisposition11.Size = New System.Drawing.Size(161, 23)
        Me.lblDisposition11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition11.TabIndex = 580
        Me.lblDisposition11.Text = "Collage sur la face :"
        Me.lblDisposition11.Visible = False
        '
        'chkDisposition06
        '
        Me.chkDisposition06.BackColor = System.Drawing.Color.Transparent
        Me.chkDisposition06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisposition06.Location = New System.Drawing.Point(24, 4)
        Me.chkDisposition06.Name = "chkDisposition06"
        Me.chkDisposition06.Size = New System.Drawing.Size(157, 23)
        Me.chkDisposition06.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkDisposition06.TabIndex = 1
        Me.chkDisposition06.Text = " Bords décallés"
        '
        'Tab_Dimensiondelafacedecollage
        '
        Me.Tab_Dimensiondelafacedecollage.AttachedControl = Me.TabControlPanel_Dimensiondelafacedecollage
        Me.Tab_Dimensiondelafacedecollage.BorderColor = System.Drawing.Color.White
        Me.Tab_Dimensiondelafacedecollage.Name = "Tab_Dimensiondelafacedecollage"
        Me.Tab_Dimensiondelafacedecollage.Text = " Dimension de la face de collage"
        Me.Tab_Dimensiondelafacedecollage.Visible = False
        '
        'TabControlPanel_CaractéristiquesduStore
        '
        Me.TabControlPanel_CaractéristiquesduStore.Controls.Add(Me.fraStore01)
        Me.TabControlPanel_CaractéristiquesduStore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_CaractéristiquesduStore.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_CaractéristiquesduStore.Name = "TabControlPanel_CaractéristiquesduStore"
        Me.TabControlPanel_CaractéristiquesduStore.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_CaractéristiquesduStore.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_CaractéristiquesduStore.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_CaractéristiquesduStore.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_CaractéristiquesduStore.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_CaractéristiquesduStore.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_CaractéristiquesduStore.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_CaractéristiquesduStore.Style.GradientAngle = 90
        Me.TabControlPanel_CaractéristiquesduStore.TabIndex = 30
        Me.TabControlPanel_CaractéristiquesduStore.TabItem = Me.Tap_CaracteristiquesduStore
        '
        'fraStore01
        '
        Me.fraStore01.AutoScroll = True
        Me.fraStore01.BackColor = System.Drawing.Color.Transparent
        Me.fraStore01.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraStore01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraStore01.Controls.Add(Me.cmdViewSpectraStore)
        Me.fraStore01.Controls.Add(Me.lblStore18)
        Me.fraStore01.Controls.Add(Me.lblStore21)
        Me.fraStore01.Controls.Add(Me.txtStore04)
        Me.fraStore01.Controls.Add(Me.txtStore10)
        Me.fraStore01.Controls.Add(Me.txtStore12)
        Me.fraStore01.Controls.Add(Me.cboStore03)
        Me.fraStore01.Controls.Add(Me.lblStore17)
        Me.fraStore01.Controls.Add(Me.txtStore05)
        Me.fraStore01.Controls.Add(Me.cboStore06)
        Me.fraStore01.Controls.Add(Me.cboStore05)
        Me.fraStore01.Controls.Add(Me.cboStore02)
        Me.fraStore01.Controls.Add(Me.lblStore20)
        Me.fraStore01.Controls.Add(Me.lblStore14)
        Me.fraStore01.Controls.Add(Me.lblStore19)
        Me.fraStore01.Controls.Add(Me.lblStore24)
        Me.fraStore01.Controls.Add(Me.lblStore13)
        Me.fraStore01.Controls.Add(Me.lblStore11)
        Me.fraStore01.Controls.Add(Me.lblStore12)
        Me.fraStore01.Controls.Add(Me.lblStore10)
        Me.fraStore01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraStore01.Location = New System.Drawing.Point(12, 4)
        Me.fraStore01.Name = "fraStore01"
        Me.fraStore01.Size = New System.Drawing.Size(672, 627)
        '
        '
        '
        Me.fraStore01.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraStore01.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraStore01.Style.BackColorGradientAngle = 90
        Me.fraStore01.Style.BorderBottomWidth = 1
        Me.fraStore01.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.fraStore01.Style.BorderLeftWidth = 1
        Me.fraStore01.Style.BorderRightWidth = 1
        Me.fraStore01.Style.BorderTopWidth = 1
        Me.fraStore01.Style.CornerDiameter = 4
        Me.fraStore01.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraStore01.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraStore01.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraStore01.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraStore01.TabIndex = 43
        '
        'cmdViewSpectraStore
        '
        Me.cmdViewSpectraStore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdViewSpectraStore.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdViewSpectraStore.Enabled = False
        Me.cmdViewSpectraStore.Location = New System.Drawing.Point(550, 33)
        Me.cmdViewSpectraStore.Name = "cmdViewSpectraStore"
        Me.cmdViewSpectraStore.Size = New System.Drawing.Size(114, 25)
        Me.cmdViewSpectraStore.TabIndex = 126
        Me.cmdViewSpectraStore.Text = "Vue spectrale"
        '
        'lblStore18
        '
        Me.lblStore18.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblStore18.CanvasColor = System.Drawing.SystemColors.Control
        Me.lblStore18.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblStore18.Controls.Add(Me.T_grdCarLumiVenitVert)
        Me.lblStore18.Controls.Add(Me.T_grdCarEnergVenitVert)
        Me.lblStore18.Controls.Add(Me.lblStore16)
        Me.lblStore18.Controls.Add(Me.lblStore15)
        Me.lblStore18.DrawTitleBox = False
        Me.lblStore18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore18.Location = New System.Drawing.Point(7, 375)
        Me.lblStore18.Name = "lblStore18"
        Me.lblStore18.Size = New System.Drawing.Size(540, 199)
        '
        '
        '
        Me.lblStore18.Style.BackColor = System.Drawing.Color.Transparent
        Me.lblStore18.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.lblStore18.Style.BackColorGradientAngle = 90
        Me.lblStore18.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblStore18.Style.BorderBottomWidth = 3
        Me.lblStore18.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblStore18.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblStore18.Style.BorderLeftWidth = 3
        Me.lblStore18.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblStore18.Style.BorderRightWidth = 3
        Me.lblStore18.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblStore18.Style.BorderTopWidth = 3
        Me.lblStore18.Style.CornerDiameter = 4
        Me.lblStore18.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblStore18.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.lblStore18.Style.TextColor = System.Drawing.SystemColors.ControlText
        Me.lblStore18.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.lblStore18.TabIndex = 63
        Me.lblStore18.Text = "Caractéristiques des lames du store vénitien (position fermée) "
        '
        'T_grdCarLumiVenitVert
        '
        Me.T_grdCarLumiVenitVert.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLumiVenitVert.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.T_grdCarLumiVenitVert.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    End Sub

End Class
