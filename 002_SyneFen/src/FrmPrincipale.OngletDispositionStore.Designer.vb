Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Me.lblDesignation02.Name = "lblDesignation02"
        Me.lblDesignation02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesignation02.Size = New System.Drawing.Size(196, 23)
        Me.lblDesignation02.TabIndex = 574
        Me.lblDesignation02.Text = "Désignation Test 1"
        Me.lblDesignation02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTypeRech02.BackColor = System.Drawing.Color.LightBlue
        Me.lblTypeRech02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTypeRech02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTypeRech02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeRech02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypeRech02.Location = New System.Drawing.Point(548, 118)
        Me.lblTypeRech02.Name = "lblTypeRech02"
        Me.lblTypeRech02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTypeRech02.Size = New System.Drawing.Size(38, 23)
        Me.lblTypeRech02.TabIndex = 604
        Me.lblTypeRech02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDesignation03.BackColor = System.Drawing.Color.LightBlue
        Me.lblDesignation03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesignation03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesignation03.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignation03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesignation03.Location = New System.Drawing.Point(218, 70)
        Me.lblDesignation03.Name = "lblDesignation03"
        Me.lblDesignation03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesignation03.Size = New System.Drawing.Size(196, 23)
        Me.lblDesignation03.TabIndex = 42
        Me.lblDesignation03.Text = "Désignation Test"
        Me.lblDesignation03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTypeRech01.BackColor = System.Drawing.Color.LightBlue
        Me.lblTypeRech01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTypeRech01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTypeRech01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeRech01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypeRech01.Location = New System.Drawing.Point(548, 166)
        Me.lblTypeRech01.Name = "lblTypeRech01"
        Me.lblTypeRech01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTypeRech01.Size = New System.Drawing.Size(38, 23)
        Me.lblTypeRech01.TabIndex = 603
        Me.lblTypeRech01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTypeRech01.Visible = False
        Me.lblEpaisseurDeVerre00.BackColor = System.Drawing.Color.LightBlue
        Me.lblEpaisseurDeVerre00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEpaisseurDeVerre00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEpaisseurDeVerre00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEpaisseurDeVerre00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEpaisseurDeVerre00.Location = New System.Drawing.Point(414, 214)
        Me.lblEpaisseurDeVerre00.Name = "lblEpaisseurDeVerre00"
        Me.lblEpaisseurDeVerre00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEpaisseurDeVerre00.Size = New System.Drawing.Size(53, 23)
        Me.lblEpaisseurDeVerre00.TabIndex = 587
        Me.lblEpaisseurDeVerre00.Text = "22"
        Me.lblEpaisseurDeVerre00.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblEpaisseurDeVerre00.Visible = False
        Me.lblTypeRech00.BackColor = System.Drawing.Color.LightBlue
        Me.lblTypeRech00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTypeRech00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTypeRech00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeRech00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypeRech00.Location = New System.Drawing.Point(548, 214)
        Me.lblTypeRech00.Name = "lblTypeRech00"
        Me.lblTypeRech00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTypeRech00.Size = New System.Drawing.Size(38, 23)
        Me.lblTypeRech00.TabIndex = 602
        Me.lblTypeRech00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTypeRech00.Visible = False
        Me.lblEpaisseurDeVerre01.BackColor = System.Drawing.Color.LightBlue
        Me.lblEpaisseurDeVerre01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEpaisseurDeVerre01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEpaisseurDeVerre01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEpaisseurDeVerre01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEpaisseurDeVerre01.Location = New System.Drawing.Point(414, 166)
        Me.lblEpaisseurDeVerre01.Name = "lblEpaisseurDeVerre01"
        Me.lblEpaisseurDeVerre01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEpaisseurDeVerre01.Size = New System.Drawing.Size(53, 23)
        Me.lblEpaisseurDeVerre01.TabIndex = 581
        Me.lblEpaisseurDeVerre01.Text = "16"
        Me.lblEpaisseurDeVerre01.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblEpaisseurDeVerre01.Visible = False
        Me.lblEpaisseurDeVerre02.BackColor = System.Drawing.Color.LightBlue
        Me.lblEpaisseurDeVerre02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEpaisseurDeVerre02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEpaisseurDeVerre02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEpaisseurDeVerre02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEpaisseurDeVerre02.Location = New System.Drawing.Point(414, 118)
        Me.lblEpaisseurDeVerre02.Name = "lblEpaisseurDeVerre02"
        Me.lblEpaisseurDeVerre02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEpaisseurDeVerre02.Size = New System.Drawing.Size(52, 23)
        Me.lblEpaisseurDeVerre02.TabIndex = 575
        Me.lblEpaisseurDeVerre02.Text = "21"
        Me.lblEpaisseurDeVerre02.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPourcentageDAire02.BackColor = System.Drawing.Color.White
        Me.lblPourcentageDAire02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPourcentageDAire02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPourcentageDAire02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPourcentageDAire02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPourcentageDAire02.Location = New System.Drawing.Point(218, 94)
        Me.lblPourcentageDAire02.Name = "lblPourcentageDAire02"
        Me.lblPourcentageDAire02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPourcentageDAire02.Size = New System.Drawing.Size(196, 23)
        Me.lblPourcentageDAire02.TabIndex = 572
        Me.lblPourcentageDAire02.Text = "Argon 90% - Air 10%"
        Me.lblPourcentageDAire02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEpaisseurDeVerre03.BackColor = System.Drawing.Color.LightBlue
        Me.lblEpaisseurDeVerre03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEpaisseurDeVerre03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEpaisseurDeVerre03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEpaisseurDeVerre03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEpaisseurDeVerre03.Location = New System.Drawing.Point(413, 70)
        Me.lblEpaisseurDeVerre03.Name = "lblEpaisseurDeVerre03"
        Me.lblEpaisseurDeVerre03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEpaisseurDeVerre03.Size = New System.Drawing.Size(53, 23)
        Me.lblEpaisseurDeVerre03.TabIndex = 41
        Me.lblEpaisseurDeVerre03.Text = "18"
        Me.lblEpaisseurDeVerre03.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPourcentageDAire01.BackColor = System.Drawing.Color.White
        Me.lblPourcentageDAire01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPourcentageDAire01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPourcentageDAire01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPourcentageDAire01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPourcentageDAire01.Location = New System.Drawing.Point(218, 142)
        Me.lblPourcentageDAire01.Name = "lblPourcentageDAire01"
        Me.lblPourcentageDAire01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPourcentageDAire01.Size = New System.Drawing.Size(196, 23)
        Me.lblPourcentageDAire01.TabIndex = 578
        Me.lblPourcentageDAire01.Text = "Argon 90% - Air 10%"
        Me.lblPourcentageDAire01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPourcentageDAire01.Visible = False
        Me.lblPourcentageDAire00.BackColor = System.Drawing.Color.White
        Me.lblPourcentageDAire00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPourcentageDAire00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPourcentageDAire00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPourcentageDAire00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPourcentageDAire00.Location = New System.Drawing.Point(218, 190)
        Me.lblPourcentageDAire00.Name = "lblPourcentageDAire00"
        Me.lblPourcentageDAire00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPourcentageDAire00.Size = New System.Drawing.Size(196, 23)
        Me.lblPourcentageDAire00.TabIndex = 584
        Me.lblPourcentageDAire00.Text = "Argon 90% - Air 10%"
        Me.lblPourcentageDAire00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPourcentageDAire00.Visible = False
        Me.fraDisposition01.BackColor = System.Drawing.Color.Transparent
        Me.fraDisposition01.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraDisposition01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraDisposition01.Controls.Add(Me.lblVitrage06)
        Me.fraDisposition01.Controls.Add(Me.lblVitrage14)
        Me.fraDisposition01.Controls.Add(Me.lblVitrage08)
        Me.fraDisposition01.Controls.Add(Me.txtVitrage00)
        Me.fraDisposition01.Controls.Add(Me.txtVitrage01)
        Me.fraDisposition01.Controls.Add(Me.lblVitrage10)
        Me.fraDisposition01.Controls.Add(Me.chkVitrage)
        Me.fraDisposition01.Controls.Add(Me.lblVitrage07)
        Me.fraDisposition01.Controls.Add(Me.lblVitrage13)
        Me.fraDisposition01.Controls.Add(Me.lblVitrage09)
        Me.fraDisposition01.Controls.Add(Me.txtVitrage03)
        Me.fraDisposition01.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fraDisposition01.Location = New System.Drawing.Point(1, 582)
        Me.fraDisposition01.Name = "fraDisposition01"
        Me.fraDisposition01.Size = New System.Drawing.Size(672, 113)
        Me.fraDisposition01.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraDisposition01.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraDisposition01.Style.BackColorGradientAngle = 90
        Me.fraDisposition01.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraDisposition01.Style.BorderBottomWidth = 1
        Me.fraDisposition01.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.fraDisposition01.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraDisposition01.Style.BorderLeftWidth = 1
        Me.fraDisposition01.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraDisposition01.Style.BorderRightWidth = 1
        Me.fraDisposition01.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraDisposition01.Style.BorderTopWidth = 1
        Me.fraDisposition01.Style.CornerDiameter = 4
        Me.fraDisposition01.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraDisposition01.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraDisposition01.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraDisposition01.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraDisposition01.TabIndex = 24
        Me.fraDisposition01.Visible = False
        '
        'lblVitrage06
        '
        Me.lblVitrage06.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage06.Location = New System.Drawing.Point(6, -6)
        Me.lblVitrage06.Name = "lblVitrage06"
        Me.lblVitrage06.Size = New System.Drawing.Size(147, 23)
        Me.lblVitrage06.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage06.TabIndex = 566
        Me.lblVitrage06.Text = "Conditions de fabrication :"
        Me.lblVitrage06.Visible = False
        '
        'lblVitrage14
        '
        Me.lblVitrage14.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVitrage14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVitrage14.Location = New System.Drawing.Point(577, 52)
        Me.lblVitrage14.Name = "lblVitrage14"
        Me.lblVitrage14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVitrage14.Size = New System.Drawing.Size(24, 22)
        Me.lblVitrage14.TabIndex = 574
        Me.lblVitrage14.Text = "Pa"
        '
        'lblVitrage08
        '
        Me.lblVitrage08.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage08.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVitrage08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVitrage08.Location = New System.Drawing.Point(217, 24)
        Me.lblVitrage08.Name = "lblVitrage08"
        Me.lblVitrage08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVitrage08.Size = New System.Drawing.Size(21, 20)
        Me.lblVitrage08.TabIndex = 575
        Me.lblVitrage08.Text = "°C"
        '
        'txtVitrage00
        '
        Me.txtVitrage00.Border.Class = "TextBoxBorder"
        Me.txtVitrage00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVitrage00.Location = New System.Drawing.Point(155, 21)
        Me.txtVitrage00.Name = "txtVitrage00"
        Me.txtVitrage00.Size = New System.Drawing.Size(55, 21)
        Me.txtVitrage00.TabIndex = 18
        Me.txtVitrage00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVitrage01
        '
        Me.txtVitrage01.Border.Class = "TextBoxBorder"
        Me.txtVitrage01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVitrage01.Location = New System.Drawing.Point(532, 23)
        Me.txtVitrage01.Name = "txtVitrage01"
        Me.txtVitrage01.Size = New System.Drawing.Size(41, 21)
        Me.txtVitrage01.TabIndex = 20
        Me.txtVitrage01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVitrage10
        '
        Me.lblVitrage10.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVitrage10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVitrage10.Location = New System.Drawing.Point(576, 23)
        Me.lblVitrage10.Name = "lblVitrage10"
        Me.lblVitrage10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVitrage10.Size = New System.Drawing.Size(17, 21)
        Me.lblVitrage10.TabIndex = 573
        Me.lblVitrage10.Text = "m"
        '
        'chkVitrage
        '
        Me.chkVitrage.AutoSize = True
        Me.chkVitrage.BackColor = System.Drawing.Color.Transparent
        Me.chkVitrage.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Right
        Me.chkVitrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVitrage.Location = New System.Drawing.Point(3, 52)
        Me.chkVitrage.Name = "chkVitrage"
        Me.chkVitrage.Size = New System.Drawing.Size(163, 16)
        Me.chkVitrage.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkVitrage.TabIndex = 19
        Me.chkVitrage.Text = "Vitrage équilibré à la  pose                  "
        '
        'lblVitrage07
        '
        Me.lblVitrage07.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage07.Location = New System.Drawing.Point(6, 20)
        Me.lblVitrage07.Name = "lblVitrage07"
        Me.lblVitrage07.Size = New System.Drawing.Size(146, 23)
        Me.lblVitrage07.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage07.TabIndex = 567
        Me.lblVitrage07.Text = "Température de l'atelier :"
        '
        'lblVitrage13
        '
        Me.lblVitrage13.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage13.Location = New System.Drawing.Point(294, 43)
        Me.lblVitrage13.Name = "lblVitrage13"
        Me.lblVitrage13.Size = New System.Drawing.Size(232, 38)
        Me.lblVitrage13.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage13.TabIndex = 570
        Me.lblVitrage13.Text = "Pression complémentaire à la fabrication :"
        '
        'lblVitrage09
        '
        Me.lblVitrage09.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage09.Location = New System.Drawing.Point(295, 13)
        Me.lblVitrage09.Name = "lblVitrage09"
        Me.lblVitrage09.Size = New System.Drawing.Size(231, 39)
        Me.lblVitrage09.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage09.TabIndex = 569
        Me.lblVitrage09.Text = "Altitude de fabrication :"
        '
        'txtVitrage03
        '
        Me.txtVitrage03.Border.Class = "TextBoxBorder"
        Me.txtVitrage03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVitrage03.Location = New System.Drawing.Point(532, 52)
        Me.txtVitrage03.Name = "txtVitrage03"
        Me.txtVitrage03.Size = New System.Drawing.Size(41, 21)
        Me.txtVitrage03.TabIndex = 21
        Me.txtVitrage03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tap_Definitiondesvitrages
        '
        Me.Tap_Definitiondesvitrages.AttachedControl = Me.TabControlPanel_definitiondesvitrages
        Me.Tap_Definitiondesvitrages.Name = "Tap_Definitiondesvitrages"
        Me.Tap_Definitiondesvitrages.Text = "Définition des vitrages"
        Me.Tap_Definitiondesvitrages.Visible = False
        '
        'TabControlPanel_dispositiondustore
        '
        Me.TabControlPanel_dispositiondustore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControlPanel_dispositiondustore.Controls.Add(Me.chkSpectralStore)
        Me.TabControlPanel_dispositiondustore.Controls.Add(Me.chkStore00)
        Me.TabControlPanel_dispositiondustore.Controls.Add(Me.fraStore00)
        Me.TabControlPanel_dispositiondustore.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_dispositiondustore.Name = "TabControlPanel_dispositiondustore"
        Me.TabControlPanel_dispositiondustore.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_dispositiondustore.Size = New System.Drawing.Size(777, 634)
        Me.TabControlPanel_dispositiondustore.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_dispositiondustore.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_dispositiondustore.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_dispositiondustore.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_dispositiondustore.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_dispositiondustore.Style.GradientAngle = 90
        Me.TabControlPanel_dispositiondustore.TabIndex = 33
        Me.TabControlPanel_dispositiondustore.TabItem = Me.Tap_DispositionduStore
        '
        'chkSpectralStore
        '
        Me.chkSpectralStore.BackColor = System.Drawing.Color.Transparent
        Me.chkSpectralStore.Enabled = False
        Me.chkSpectralStore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSpectralStore.Location = New System.Drawing.Point(236, 7)
        Me.chkSpectralStore.Name = "chkSpectralStore"
        Me.chkSpectralStore.Size = New System.Drawing.Size(226, 23)
        Me.chkSpectralStore.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkSpectralStore.TabIndex = 3
        Me.chkSpectralStore.Text = "Spectral store"
        '
        'chkStore00
        '
        Me.chkStore00.BackColor = System.Drawing.Color.Transparent
        Me.chkStore00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStore00.Location = New System.Drawing.Point(16, 7)
        Me.chkStore00.Name = "chkStore00"
        Me.chkStore00.Size = New System.Drawing.Size(226, 23)
        Me.chkStore00.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkStore00.TabIndex = 1
        Me.chkStore00.Text = "  Présence d'un Store"
        '
        'fraStore00
        '
        Me.fraStore00.BackColor = System.Drawing.Color.Transparent
        Me.fraStore00.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraStore00.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraStore00.Controls.Add(Me.lblDisposition37)
        Me.fraStore00.Controls.Add(Me.txtStore03)
        Me.fraStore00.Controls.Add(Me.txtStore00)
        Me.fraStore00.Controls.Add(Me.txtStore02)
        Me.fraStore00.Controls.Add(Me.txtStore01)
        Me.fraStore00.Controls.Add(Me.lblStore26)
        Me.fraStore00.Controls.Add(Me.lblStore01)
        Me.fraStore00.Controls.Add(Me.lblStore25)
        Me.fraStore00.Controls.Add(Me.lblStore00)
        Me.fraStore00.Controls.Add(Me.lblStore05)
        Me.fraStore00.Controls.Add(Me.lblStore02)
        Me.fraStore00.Controls.Add(Me.cboStore00)
        Me.fraStore00.Controls.Add(Me.lblStore08)
        Me.fraStore00.Controls.Add(Me.cboStore01)
        Me.fraStore00.Controls.Add(Me.lblStore09)
        Me.fraStore00.Controls.Add(Me.cboStore04)
        Me.fraStore00.Controls.Add(Me.lblStore07)
        Me.fraStore00.Controls.Add(Me.lblStore04)
        Me.fraStore00.Controls.Add(Me.lblStore06)
        Me.fraStore00.Controls.Add(Me.lblStore03)
        Me.fraStore00.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.fraStore00.Location = New System.Drawing.Point(6, 44)
        Me.fraStore00.Name = "fraStore00"
        Me.fraStore00.Size = New System.Drawing.Size(776, 316)
        Me.fraStore00.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraStore00.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraStore00.Style.BackColorGradientAngle = 90
        Me.fraStore00.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraStore00.Style.BorderBottomWidth = 1
        Me.fraStore00.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.fraStore00.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraStore00.Style.BorderLeftWidth = 1
        Me.fraStore00.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraStore00.Style.BorderRightWidth = 1
        Me.fraStore00.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraStore00.Style.BorderTopWidth = 1
        Me.fraStore00.Style.CornerDiameter = 4
        Me.fraStore00.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraStore00.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraStore00.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraStore00.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraStore00.TabIndex = 2
        Me.fraStore00.Text = "Disposition du store"
        '
        'lblDisposition37
        '
        Me.lblDisposition37.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition37.Location = New System.Drawing.Point(22, 67)
        Me.lblDisposition37.Name = "lblDisposition37"
        Me.lblDisposition37.Size = New System.Drawing.Size(618, 44)
        Me.lblDisposition37.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition37.TabIndex = 41
        Me.lblDisposition37.WordWrap = True
        '
        'txtStore03
        '
        Me.txtStore03.Border.Class = "TextBoxBorder"
        Me.txtStore03.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.txtStore03.Location = New System.Drawing.Point(185, 196)
        Me.txtStore03.Name = "txtStore03"
        Me.txtStore03.Size = New System.Drawing.Size(57, 21)
        Me.txtStore03.TabIndex = 9
        Me.txtStore03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStore00
        '
        Me.txtStore00.Border.Class = "TextBoxBorder"
        Me.txtStore00.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.txtStore00.Location = New System.Drawing.Point(188, 36)
        Me.txtStore00.Name = "txtStore00"
        Me.txtStore00.Size = New System.Drawing.Size(119, 21)
        Me.txtStore00.TabIndex = 6
        Me.txtStore00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStore02
        '
        Me.txtStore02.Border.Class = "TextBoxBorder"
        Me.txtStore02.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.txtStore02.Location = New System.Drawing.Point(185, 169)
        Me.txtStore02.Name = "txtStore02"
        Me.txtStore02.Size = New System.Drawing.Size(57, 21)
        Me.txtStore02.TabIndex = 8
        Me.txtStore02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStore01
        '
        Me.txtStore01.Border.Class = "TextBoxBorder"
        Me.txtStore01.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.txtStore01.Location = New System.Drawing.Point(185, 141)
        Me.txtStore01.Name = "txtStore01"
        Me.txtStore01.Size = New System.Drawing.Size(57, 21)
        Me.txtStore01.TabIndex = 7
        Me.txtStore01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblStore26
        '
        Me.lblStore26.BackColor = System.Drawing.Color.Transparent
        Me.lblStore26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore26.Location = New System.Drawing.Point(36, 254)
        Me.lblStore26.Name = "lblStore26"
        Me.lblStore26.Size = New System.Drawing.Size(631, 23)
        Me.lblStore26.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore26.TabIndex = 40
        Me.lblStore26.WordWrap = True
        '
        'lblStore01
        '
        Me.lblStore01.BackColor = System.Drawing.Color.Transparent
        Me.lblStore01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore01.Location = New System.Drawing.Point(22, 5)
        Me.lblStore01.Name = "lblStore01"
        Me.lblStore01.Size = New System.Drawing.Size(160, 23)
        Me.lblStore01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore01.TabIndex = 21
        Me.lblStore01.Text = "Position du store :"
        '
        'lblStore25
        '
        Me.lblStore25.BackColor = System.Drawing.Color.Transparent
        Me.lblStore25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore25.Location = New System.Drawing.Point(36, 233)
        Me.lblStore25.Name = "lblStore25"
        Me.lblStore25.Size = New System.Drawing.Size(631, 23)
        Me.lblStore25.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore25.TabIndex = 39
        Me.lblStore25.WordWrap = True
        '
        'lblStore00
        '
        Me.lblStore00.BackColor = System.Drawing.Color.Transparent
        Me.lblStore00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore00.Location = New System.Drawing.Point(22, 34)
        Me.lblStore00.Name = "lblStore00"
        Me.lblStore00.Size = New System.Drawing.Size(160, 23)
        Me.lblStore00.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore00.TabIndex = 22
        Me.lblStore00.Text = "Distance store vitrage :"
        '
        'lblStore05
        '
        Me.lblStore05.BackColor = System.Drawing.Color.Transparent
        Me.lblStore05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore05.Location = New System.Drawing.Point(121, 165)
        Me.lblStore05.Name = "lblStore05"
        Me.lblStore05.Size = New System.Drawing.Size(58, 23)
        Me.lblStore05.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore05.TabIndex = 23
        Me.lblStore05.Text = "Latéraux :"
        '
        'lblStore02
        '
        Me.lblStore02.BackColor = System.Drawing.Color.Transparent
        Me.lblStore02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore02.Location = New System.Drawing.Point(322, 31)
        Me.lblStore02.Name = "lblStore02"
        Me.lblStore02.Size = New System.Drawing.Size(28, 23)
        Me.lblStore02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore02.TabIndex = 37
        Me.lblStore02.Text = "mm"
        '
        'cboStore00
        '
        Me.cboStore00.DisplayMember = "Text"
        Me.cboStore00.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboStore00.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.cboStore00.FormattingEnabled = True
        Me.cboStore00.ItemHeight = 15
        Me.cboStore00.Location = New System.Drawing.Point(189, 7)
        Me.cboStore00.Name = "cboStore00"
        Me.cboStore00.Size = New System.Drawing.Size(120, 21)
        Me.cboStore00.TabIndex = 3
        '
        'lblStore08
        '
        Me.lblStore08.BackColor = System.Drawing.Color.Transparent
        Me.lblStore08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore08.Location = New System.Drawing.Point(254, 168)
        Me.lblStore08.Name = "lblStore08"
        Me.lblStore08.Size = New System.Drawing.Size(46, 23)
        Me.lblStore08.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore08.TabIndex = 36
        Me.lblStore08.Text = "mm"
        '
        'cboStore01
        '
        Me.cboStore01.DisplayMember = "Text"
        Me.cboStore01.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboStore01.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.cboStore01.FormattingEnabled = True
        Me.cboStore01.ItemHeight = 15
        Me.cboStore01.Location = New System.Drawing.Point(311, 7)
        Me.cboStore01.Name = "cboStore01"
        Me.cboStore01.Size = New System.Drawing.Size(86, 21)
        Me.cboStore01.TabIndex = 4
        Me.cboStore01.Text = "Mobile"
        '
        'lblStore09
        '
        Me.lblStore09.BackColor = System.Drawing.Color.Transparent
        Me.lblStore09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore09.Location = New System.Drawing.Point(254, 193)
        Me.lblStore09.Name = "lblStore09"
        Me.lblStore09.Size = New System.Drawing.Size(46, 25)
        Me.lblStore09.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore09.TabIndex = 35
        Me.lblStore09.Text = "mm"
        '
        'cboStore04
        '
        Me.cboStore04.DisplayMember = "Text"
        Me.cboStore04.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboStore04.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.cboStore04.FormattingEnabled = True
        Me.cboStore04.ItemHeight = 15
        Me.cboStore04.Location = New System.Drawing.Point(400, 7)
        Me.cboStore04.Name = "cboStore04"
        Me.cboStore04.Size = New System.Drawing.Size(197, 21)
        Me.cboStore04.TabIndex = 5
        Me.cboStore04.Text = "Définition de la lame d' air ventilée"
        '
        'lblStore07
        '
        Me.lblStore07.BackColor = System.Drawing.Color.Transparent
        Me.lblStore07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore07.Location = New System.Drawing.Point(254, 141)
        Me.lblStore07.Name = "lblStore07"
        Me.lblStore07.Size = New System.Drawing.Size(33, 23)
        Me.lblStore07.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore07.TabIndex = 34
        Me.lblStore07.Text = "mm"
        '
        'lblStore04
        '
        Me.lblStore04.BackColor = System.Drawing.Color.Transparent
        Me.lblStore04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore04.Location = New System.Drawing.Point(123, 138)
        Me.lblStore04.Name = "lblStore04"
        Me.lblStore04.Size = New System.Drawing.Size(62, 23)
        Me.lblStore04.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore04.TabIndex = 33
        Me.lblStore04.Text = "Haut :"
        '
        'lblStore06
        '
        Me.lblStore06.BackColor = System.Drawing.Color.Transparent
        Me.lblStore06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore06.Location = New System.Drawing.Point(121, 192)
        Me.lblStore06.Name = "lblStore06"
        Me.lblStore06.Size = New System.Drawing.Size(56, 22)
        Me.lblStore06.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore06.TabIndex = 32
        Me.lblStore06.Text = "Bas :"
        '
        'lblStore03
        '
        Me.lblStore03.BackColor = System.Drawing.Color.Transparent
        Me.lblStore03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore03.Location = New System.Drawing.Point(22, 113)
        Me.lblStore03.Name = "lblStore03"
        Me.lblStore03.Size = New System.Drawing.Size(156, 23)
        Me.lblStore03.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore03.TabIndex = 31
        Me.lblStore03.Text = "Espaces périphériques :"
        '
        'Tap_DispositionduStore
        '
        Me.Tap_DispositionduStore.AttachedControl = Me.TabControlPanel_dispositiondustore
        Me.Tap_DispositionduStore.Name = "Tap_DispositionduStore"
        Me.Tap_DispositionduStore.Text = "Disposition du store"
        '
        'TabControlPanel_Situationduvitrage
        '
        Me.TabControlPanel_Situationduvitrage.Controls.Add(Me.fraMecanique05)
        Me.TabControlPanel_Situationduvitrage.Controls.Add(Me.fraMecanique06)
        Me.TabControlPanel_Situationduvitrage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Situationduvitrage.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Situationduvitrage.Name = "TabControlPanel_Situationduvitrage"
        Me.TabControlPanel_Situationduvitrage.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Situationduvitrage.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_Situationduvitrage.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_Situationduvitrage.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Situationduvitrage.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Situationduvitrage.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_Situationduvitrage.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Situationduvitrage.Style.GradientAngle = 90
        Me.TabControlPanel_Situationduvitrage.TabIndex = 26
        Me.TabControlPanel_Situationduvitrage.TabItem = Me.Tab_Situationduvitrage
        '
        'fraMecanique05
        '
        Me.fraMecanique05.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique05.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraMecanique05.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraMecanique05.Controls.Add(Me.lblMecanique56)
        Me.fraMecanique05.Controls.Add(Me.lblMecanique55)
        Me.fraMecanique05.Controls.Add(Me.lblMecanique54)
        Me.fraMecanique05.Controls.Add(Me.lblMecanique53)
        Me.fraMecanique05.Controls.Add(Me.lblMecanique52)
        Me.fraMecanique05.Controls.Add(Me.T_grdMecanique01)
        Me.fraMecanique05.Controls.Add(Me.chkMecanique07)
        Me.fraMecanique05.Controls.Add(Me.lblMecanique16)
        Me.fraMecanique05.Controls.Add(Me.cboMecanique05)
        Me.fraMecanique05.Controls.Add(Me.lblMecanique15)
    End Sub


End Class
