Partial Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.fraMecanique05.Controls.Add(Me.chkMecanique18)
        Me.fraMecanique05.Controls.Add(Me.lblMecanique18)
        Me.fraMecanique05.Controls.Add(Me.chkMecanique08)
        Me.fraMecanique05.Controls.Add(Me.lblMecanique17)
        Me.fraMecanique05.Controls.Add(Me.chkMecanique06)
        Me.fraMecanique05.Controls.Add(Me.chkMecanique09)
        Me.fraMecanique05.Controls.Add(Me.cboMecanique01)
        Me.fraMecanique05.Controls.Add(Me.chkMecanique19)
        Me.fraMecanique05.Controls.Add(Me.chkMecanique00)
        Me.fraMecanique05.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraMecanique05.Location = New System.Drawing.Point(1, 1)
        Me.fraMecanique05.Name = "fraMecanique05"
        Me.fraMecanique05.Size = New System.Drawing.Size(689, 429)
        Me.fraMecanique05.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique05.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraMecanique05.Style.BackColorGradientAngle = 90
        Me.fraMecanique05.Style.BorderBottomWidth = 3
        Me.fraMecanique05.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.fraMecanique05.Style.BorderLeftWidth = 3
        Me.fraMecanique05.Style.BorderRightWidth = 3
        Me.fraMecanique05.Style.BorderTopWidth = 3
        Me.fraMecanique05.Style.CornerDiameter = 4
        Me.fraMecanique05.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraMecanique05.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraMecanique05.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraMecanique05.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraMecanique05.TabIndex = 99
        '
        'lblMecanique56
        '
        Me.lblMecanique56.AutoSize = True
        Me.lblMecanique56.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique56.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique56.Location = New System.Drawing.Point(196, 151)
        Me.lblMecanique56.Name = "lblMecanique56"
        Me.lblMecanique56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique56.Size = New System.Drawing.Size(106, 15)
        Me.lblMecanique56.TabIndex = 406
        Me.lblMecanique56.Text = "(inclinaison < 15°)"
        Me.lblMecanique56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMecanique55
        '
        Me.lblMecanique55.AutoSize = True
        Me.lblMecanique55.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique55.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique55.Location = New System.Drawing.Point(193, 124)
        Me.lblMecanique55.Name = "lblMecanique55"
        Me.lblMecanique55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique55.Size = New System.Drawing.Size(106, 15)
        Me.lblMecanique55.TabIndex = 406
        Me.lblMecanique55.Text = "(inclinaison < 15°)"
        Me.lblMecanique55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMecanique54
        '
        Me.lblMecanique54.AutoSize = True
        Me.lblMecanique54.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique54.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique54.Location = New System.Drawing.Point(192, 93)
        Me.lblMecanique54.Name = "lblMecanique54"
        Me.lblMecanique54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique54.Size = New System.Drawing.Size(106, 15)
        Me.lblMecanique54.TabIndex = 406
        Me.lblMecanique54.Text = "(inclinaison < 15°)"
        Me.lblMecanique54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMecanique53
        '
        Me.lblMecanique53.AutoSize = True
        Me.lblMecanique53.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique53.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique53.Location = New System.Drawing.Point(192, 66)
        Me.lblMecanique53.Name = "lblMecanique53"
        Me.lblMecanique53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique53.Size = New System.Drawing.Size(237, 15)
        Me.lblMecanique53.TabIndex = 406
        Me.lblMecanique53.Text = "altitude>500m, sans dispositifs de retenue"
        Me.lblMecanique53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMecanique52
        '
        Me.lblMecanique52.AutoSize = True
        Me.lblMecanique52.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique52.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique52.Location = New System.Drawing.Point(192, 41)
        Me.lblMecanique52.Name = "lblMecanique52"
        Me.lblMecanique52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique52.Size = New System.Drawing.Size(299, 15)
        Me.lblMecanique52.TabIndex = 405
        Me.lblMecanique52.Text = "altitude<500m, inclinaison>25°, dispositifs de retenue"
        Me.lblMecanique52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_grdMecanique01
        '
        Me.T_grdMecanique01.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdMecanique01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.T_grdMecanique01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdMecanique01.ColumnHeadersVisible = False
        Me.T_grdMecanique01.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdMecanique01.DefaultCellStyle = DataGridViewCellStyle13
        Me.T_grdMecanique01.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdMecanique01.Location = New System.Drawing.Point(5, 247)
        Me.T_grdMecanique01.Name = "T_grdMecanique01"
        Me.T_grdMecanique01.RowHeadersVisible = False
        Me.T_grdMecanique01.RowHeadersWidth = 20
        Me.T_grdMecanique01.Size = New System.Drawing.Size(569, 161)
        Me.T_grdMecanique01.TabIndex = 100
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Facteur d'accumulation"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Width = 141
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "  Neige   normale  (Pa)  "
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.Width = 141
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = " Neige    extrème  (Pa)  "
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.Width = 141
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "Neige accidentelle Pa"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.Width = 141
        '
        'chkMecanique07
        '
        Me.chkMecanique07.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique07.Location = New System.Drawing.Point(6, 35)
        Me.chkMecanique07.Name = "chkMecanique07"
        Me.chkMecanique07.Size = New System.Drawing.Size(169, 23)
        Me.chkMecanique07.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkMecanique07.TabIndex = 85
        Me.chkMecanique07.Text = "Bords de toiture: "
        '
        'lblMecanique16
        '
        Me.lblMecanique16.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique16.Location = New System.Drawing.Point(150, 208)
        Me.lblMecanique16.Name = "lblMecanique16"
        Me.lblMecanique16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique16.Size = New System.Drawing.Size(139, 33)
        Me.lblMecanique16.TabIndex = 403
        Me.lblMecanique16.Text = "  Neige   normale  (Pa)  "
        Me.lblMecanique16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboMecanique05
        '
        Me.cboMecanique05.DisplayMember = "Text"
        Me.cboMecanique05.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboMecanique05.FormattingEnabled = True
        Me.cboMecanique05.ItemHeight = 17
        Me.cboMecanique05.Location = New System.Drawing.Point(324, 10)
        Me.cboMecanique05.Name = "cboMecanique05"
        Me.cboMecanique05.Size = New System.Drawing.Size(133, 23)
        Me.cboMecanique05.TabIndex = 90
        '
        'lblMecanique15
        '
        Me.lblMecanique15.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique15.Location = New System.Drawing.Point(6, 208)
        Me.lblMecanique15.Name = "lblMecanique15"
        Me.lblMecanique15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique15.Size = New System.Drawing.Size(138, 33)
        Me.lblMecanique15.TabIndex = 400
        Me.lblMecanique15.Text = "Facteur d'accumulation"
        Me.lblMecanique15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkMecanique18
        '
        Me.chkMecanique18.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique18.Location = New System.Drawing.Point(6, 116)
        Me.chkMecanique18.Name = "chkMecanique18"
        Me.chkMecanique18.Size = New System.Drawing.Size(169, 23)
        Me.chkMecanique18.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkMecanique18.TabIndex = 89
        Me.chkMecanique18.Text = "Redans"
        '
        'lblMecanique18
        '
        Me.lblMecanique18.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique18.Location = New System.Drawing.Point(427, 207)
        Me.lblMecanique18.Name = "lblMecanique18"
        Me.lblMecanique18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique18.Size = New System.Drawing.Size(140, 33)
        Me.lblMecanique18.TabIndex = 401
        Me.lblMecanique18.Text = "Neige accidentelle (Pa)"
        Me.lblMecanique18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkMecanique08
        '
        Me.chkMecanique08.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique08.Location = New System.Drawing.Point(6, 89)
        Me.chkMecanique08.Name = "chkMecanique08"
        Me.chkMecanique08.Size = New System.Drawing.Size(169, 23)
        Me.chkMecanique08.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkMecanique08.TabIndex = 88
        Me.chkMecanique08.Text = "Proximité Obstacle "
        '
        'lblMecanique17
        '
        Me.lblMecanique17.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique17.Location = New System.Drawing.Point(291, 207)
        Me.lblMecanique17.Name = "lblMecanique17"
        Me.lblMecanique17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique17.Size = New System.Drawing.Size(130, 33)
        Me.lblMecanique17.TabIndex = 402
        Me.lblMecanique17.Text = "Neige extrème  (Pa)  "
        Me.lblMecanique17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkMecanique06
        '
        Me.chkMecanique06.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique06.Location = New System.Drawing.Point(6, 8)
        Me.chkMecanique06.Name = "chkMecanique06"
        Me.chkMecanique06.Size = New System.Drawing.Size(169, 23)
        Me.chkMecanique06.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkMecanique06.TabIndex = 84
        Me.chkMecanique06.Text = "Partie courante "
        '
        'chkMecanique09
        '
        Me.chkMecanique09.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique09.Location = New System.Drawing.Point(6, 177)
        Me.chkMecanique09.Name = "chkMecanique09"
        Me.chkMecanique09.Size = New System.Drawing.Size(169, 23)
        Me.chkMecanique09.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkMecanique09.TabIndex = 97
        Me.chkMecanique09.Text = "Toiture supérieure"
        '
        'cboMecanique01
        '
        Me.cboMecanique01.DisplayMember = "Text"
        Me.cboMecanique01.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboMecanique01.FormattingEnabled = True
        Me.cboMecanique01.ItemHeight = 17
        Me.cboMecanique01.Location = New System.Drawing.Point(326, 91)
        Me.cboMecanique01.Name = "cboMecanique01"
        Me.cboMecanique01.Size = New System.Drawing.Size(128, 23)
        Me.cboMecanique01.TabIndex = 94
        '
        'chkMecanique19
        '
        Me.chkMecanique19.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique19.Location = New System.Drawing.Point(6, 146)
        Me.chkMecanique19.Name = "chkMecanique19"
        Me.chkMecanique19.Size = New System.Drawing.Size(158, 23)
        Me.chkMecanique19.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkMecanique19.TabIndex = 87
        Me.chkMecanique19.Text = "Noues"
        '
        'chkMecanique00
        '
        Me.chkMecanique00.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique00.Location = New System.Drawing.Point(6, 63)
        Me.chkMecanique00.Name = "chkMecanique00"
        Me.chkMecanique00.Size = New System.Drawing.Size(169, 23)
        Me.chkMecanique00.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkMecanique00.TabIndex = 86
        Me.chkMecanique00.Text = "Bords de toiture: "
        '
        'fraMecanique06
        '
        Me.fraMecanique06.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique06.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraMecanique06.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraMecanique06.Controls.Add(Me.lblMecanique38)
        Me.fraMecanique06.Controls.Add(Me.txtMecanique07)
        Me.fraMecanique06.Controls.Add(Me.txtMecanique06)
        Me.fraMecanique06.Controls.Add(Me.txtMecanique05)
        Me.fraMecanique06.Controls.Add(Me.chkMecanique10)
        Me.fraMecanique06.Controls.Add(Me.lblMecanique51)
        Me.fraMecanique06.Controls.Add(Me.lblMecanique50)
        Me.fraMecanique06.Controls.Add(Me.lblMecanique49)
        Me.fraMecanique06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.fraMecanique06.Location = New System.Drawing.Point(3, 437)
        Me.fraMecanique06.Name = "fraMecanique06"
        Me.fraMecanique06.Size = New System.Drawing.Size(573, 149)
        Me.fraMecanique06.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique06.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraMecanique06.Style.BackColorGradientAngle = 90
        Me.fraMecanique06.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique06.Style.BorderBottomWidth = 3
        Me.fraMecanique06.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.fraMecanique06.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique06.Style.BorderLeftWidth = 3
        Me.fraMecanique06.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique06.Style.BorderRightWidth = 3
        Me.fraMecanique06.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique06.Style.BorderTopWidth = 3
        Me.fraMecanique06.Style.CornerDiameter = 4
        Me.fraMecanique06.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraMecanique06.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraMecanique06.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraMecanique06.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraMecanique06.TabIndex = 98
        '
        'lblMecanique38
        '
        Me.lblMecanique38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique38.Location = New System.Drawing.Point(429, 74)
        Me.lblMecanique38.Name = "lblMecanique38"
        Me.lblMecanique38.Size = New System.Drawing.Size(145, 36)
        Me.lblMecanique38.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.lblMecanique38.TabIndex = 16
        Me.lblMecanique38.Text = "Label1"
        '
        'txtMecanique07
        '
        Me.txtMecanique07.Border.Class = "TextBoxBorder"
        Me.txtMecanique07.Location = New System.Drawing.Point(293, 85)
        Me.txtMecanique07.Name = "txtMecanique07"
        Me.txtMecanique07.Size = New System.Drawing.Size(112, 21)
        Me.txtMecanique07.TabIndex = 15
        '
        'txtMecanique06
        '
        Me.txtMecanique06.Border.Class = "TextBoxBorder"
        Me.txtMecanique06.Location = New System.Drawing.Point(169, 84)
        Me.txtMecanique06.Name = "txtMecanique06"
        Me.txtMecanique06.Size = New System.Drawing.Size(112, 21)
        Me.txtMecanique06.TabIndex = 14
        '
        'txtMecanique05
        '
        Me.txtMecanique05.Border.Class = "TextBoxBorder"
        Me.txtMecanique05.Location = New System.Drawing.Point(47, 83)
        Me.txtMecanique05.Name = "txtMecanique05"
        Me.txtMecanique05.Size = New System.Drawing.Size(112, 21)
        Me.txtMecanique05.TabIndex = 13
        '
        'chkMecanique10
        '
        Me.chkMecanique10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique10.Location = New System.Drawing.Point(2, 19)
        Me.chkMecanique10.Name = "chkMecanique10"
        Me.chkMecanique10.Size = New System.Drawing.Size(100, 23)
        Me.chkMecanique10.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkMecanique10.TabIndex = 12
        Me.chkMecanique10.Text = "Spécifique"
        '
        'lblMecanique51
        '
        Me.lblMecanique51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique51.Location = New System.Drawing.Point(292, 54)
        Me.lblMecanique51.Name = "lblMecanique51"
        Me.lblMecanique51.Size = New System.Drawing.Size(143, 22)
        Me.lblMecanique51.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.lblMecanique51.TabIndex = 11
        Me.lblMecanique51.Text = "Neige accidentelle Pa"
        '
        'lblMecanique50
        '
        Me.lblMecanique50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique50.Location = New System.Drawing.Point(168, 54)
        Me.lblMecanique50.Name = "lblMecanique50"
        Me.lblMecanique50.Size = New System.Drawing.Size(116, 22)
        Me.lblMecanique50.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.lblMecanique50.TabIndex = 10
        Me.lblMecanique50.Text = "Neige à l'ELU  (Pa)  "
        '
        'lblMecanique49
        '
        Me.lblMecanique49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique49.Location = New System.Drawing.Point(46, 55)
        Me.lblMecanique49.Name = "lblMecanique49"
        Me.lblMecanique49.Size = New System.Drawing.Size(116, 22)
        Me.lblMecanique49.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.lblMecanique49.TabIndex = 9
        Me.lblMecanique49.Text = " Neige à l'ELS  (Pa) "
        '
        'Tab_Situationduvitrage
        '
        Me.Tab_Situationduvitrage.AttachedControl = Me.TabControlPanel_Situationduvitrage
        Me.Tab_Situationduvitrage.Name = "Tab_Situationduvitrage"
        Me.Tab_Situationduvitrage.Text = "Situationduvitrage"
        '
        'TabControlPanel_Obstacleshorizon
        '
        Me.TabControlPanel_Obstacleshorizon.AutoScroll = True
        Me.TabControlPanel_Obstacleshorizon.Controls.Add(Me.fraObstacle03)
        Me.TabControlPanel_Obstacleshorizon.Controls.Add(Me.fraObstacle02)
        Me.TabControlPanel_Obstacleshorizon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Obstacleshorizon.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Obstacleshorizon.Name = "TabControlPanel_Obstacleshorizon"
        Me.TabControlPanel_Obstacleshorizon.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Obstacleshorizon.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_Obstacleshorizon.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_Obstacleshorizon.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Obstacleshorizon.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Obstacleshorizon.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_Obstacleshorizon.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Obstacleshorizon.Style.GradientAngle = 90
        Me.TabControlPanel_Obstacleshorizon.TabIndex = 24
        Me.TabControlPanel_Obstacleshorizon.TabItem = Me.fraObstacle02and04
        Me.TabControlPanel_Obstacleshorizon.Visible = False
        '
        'fraObstacle03
        '
        Me.fraObstacle03.BackColor = System.Drawing.Color.Transparent
        Me.fraObstacle03.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraObstacle03.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraObstacle03.Controls.Add(Me.chkObstacles03)
        Me.fraObstacle03.Controls.Add(Me.cmdModifier_Resis_Term_Obstacle05)
        Me.fraObstacle03.Controls.Add(Me.TxtHauteurObstacle04)
        Me.fraObstacle03.Controls.Add(Me.cmdModifier_Resis_Term_Obstacle04)
        Me.fraObstacle03.Controls.Add(Me.TxtHauteurObstacle03)
        Me.fraObstacle03.Controls.Add(Me.chkObstacles04)
        Me.fraObstacle03.Controls.Add(Me.txtLargeurObstacle04)
        Me.fraObstacle03.Controls.Add(Me.txtLargeurObstacle03)
        Me.fraObstacle03.Controls.Add(Me.txtRe_obstacle03)
        Me.fraObstacle03.Controls.Add(Me.txtDistanceObstacle04)
        Me.fraObstacle03.Controls.Add(Me.txtTe_obstacle04)
        Me.fraObstacle03.Controls.Add(Me.txtDistanceObstacle03)
        Me.fraObstacle03.Controls.Add(Me.txtTe_obstacle03)
        Me.fraObstacle03.Controls.Add(Me.txtEspace_HautObstacle04)
        Me.fraObstacle03.Controls.Add(Me.txtEm_obstacle03)
        Me.fraObstacle03.Controls.Add(Me.txtEspace_HautObstacle03)
        Me.fraObstacle03.Controls.Add(Me.txtRe_obstacle04)
        Me.fraObstacle03.Controls.Add(Me.txtEspace_BasObstacle04)
        Me.fraObstacle03.Controls.Add(Me.txtEm_obstacle04)
        Me.fraObstacle03.Controls.Add(Me.txtEspace_BasObstacle03)
        Me.fraObstacle03.Controls.Add(Me.CboMateriau03)
        Me.fraObstacle03.Controls.Add(Me.txtEspace_LatObstacle04)
        Me.fraObstacle03.Controls.Add(Me.CboMateriau04)
        Me.fraObstacle03.Controls.Add(Me.txtEspace_LatObstacle03)
        Me.fraObstacle03.Controls.Add(Me.txtResist_ThermObstacle04)
        Me.fraObstacle03.Controls.Add(Me.txtResist_ThermObstacle05)
        Me.fraObstacle03.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraObstacle03.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraObstacle03.Location = New System.Drawing.Point(1, 186)
        Me.fraObstacle03.Name = "fraObstacle03"
        Me.fraObstacle03.Size = New System.Drawing.Size(689, 112)
        Me.fraObstacle03.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraObstacle03.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraObstacle03.Style.BackColorGradientAngle = 90
        Me.fraObstacle03.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraObstacle03.Style.BorderBottomWidth = 1
        Me.fraObstacle03.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.fraObstacle03.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraObstacle03.Style.BorderLeftWidth = 1
        Me.fraObstacle03.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraObstacle03.Style.BorderRightWidth = 1
        Me.fraObstacle03.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraObstacle03.Style.BorderTopWidth = 1
        Me.fraObstacle03.Style.CornerDiameter = 4
        Me.fraObstacle03.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraObstacle03.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraObstacle03.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraObstacle03.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraObstacle03.TabIndex = 479
        Me.fraObstacle03.Text = "Obstacles Verticaux"
        '
        'chkObstacles03
        '
        Me.chkObstacles03.BackColor = System.Drawing.Color.Transparent
        Me.chkObstacles03.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkObstacles03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkObstacles03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkObstacles03.Location = New System.Drawing.Point(89, 10)
        Me.chkObstacles03.Name = "chkObstacles03"
        Me.chkObstacles03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkObstacles03.Size = New System.Drawing.Size(105, 20)
        Me.chkObstacles03.TabIndex = 474
        Me.chkObstacles03.Text = "Poteau"
        Me.chkObstacles03.UseVisualStyleBackColor = False
        '
        'cmdModifier_Resis_Term_Obstacle05
        '
        Me.cmdModifier_Resis_Term_Obstacle05.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdModifier_Resis_Term_Obstacle05.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdModifier_Resis_Term_Obstacle05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdModifier_Resis_Term_Obstacle05.Location = New System.Drawing.Point(451, 56)
        Me.cmdModifier_Resis_Term_Obstacle05.Name = "cmdModifier_Resis_Term_Obstacle05"
        Me.cmdModifier_Resis_Term_Obstacle05.Size = New System.Drawing.Size(57, 20)
        Me.cmdModifier_Resis_Term_Obstacle05.TabIndex = 470
        Me.cmdModifier_Resis_Term_Obstacle05.Text = "Calculer"
        '
        'TxtHauteurObstacle04
        '
        Me.TxtHauteurObstacle04.AcceptsReturn = True
        Me.TxtHauteurObstacle04.BackColor = System.Drawing.Color.LightGray
        Me.TxtHauteurObstacle04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtHauteurObstacle04.Enabled = False
        Me.TxtHauteurObstacle04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHauteurObstacle04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtHauteurObstacle04.Location = New System.Drawing.Point(89, 55)
        Me.TxtHauteurObstacle04.MaxLength = 0
        Me.TxtHauteurObstacle04.Name = "TxtHauteurObstacle04"
        Me.TxtHauteurObstacle04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtHauteurObstacle04.Size = New System.Drawing.Size(57, 20)
        Me.TxtHauteurObstacle04.TabIndex = 463
        Me.TxtHauteurObstacle04.Text = " "
        Me.TxtHauteurObstacle04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdModifier_Resis_Term_Obstacle04
        '
        Me.cmdModifier_Resis_Term_Obstacle04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdModifier_Resis_Term_Obstacle04.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdModifier_Resis_Term_Obstacle04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdModifier_Resis_Term_Obstacle04.Location = New System.Drawing.Point(451, 35)
        Me.cmdModifier_Resis_Term_Obstacle04.Name = "cmdModifier_Resis_Term_Obstacle04"
        Me.cmdModifier_Resis_Term_Obstacle04.Size = New System.Drawing.Size(57, 20)
        Me.cmdModifier_Resis_Term_Obstacle04.TabIndex = 459
        Me.cmdModifier_Resis_Term_Obstacle04.Text = "Calculer"
        '
        'TxtHauteurObstacle03
        '
        Me.TxtHauteurObstacle03.AcceptsReturn = True
        Me.TxtHauteurObstacle03.BackColor = System.Drawing.Color.LightGray
        Me.TxtHauteurObstacle03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtHauteurObstacle03.Enabled = False
        Me.TxtHauteurObstacle03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHauteurObstacle03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtHauteurObstacle03.Location = New System.Drawing.Point(89, 35)
        Me.TxtHauteurObstacle03.MaxLength = 0
        Me.TxtHauteurObstacle03.Name = "TxtHauteurObstacle03"
        Me.TxtHauteurObstacle03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtHauteurObstacle03.Size = New System.Drawing.Size(57, 20)
        Me.TxtHauteurObstacle03.TabIndex = 452
        Me.TxtHauteurObstacle03.Text = " "
        Me.TxtHauteurObstacle03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkObstacles04
        '
        Me.chkObstacles04.BackColor = System.Drawing.Color.Transparent
        Me.chkObstacles04.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkObstacles04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkObstacles04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkObstacles04.Location = New System.Drawing.Point(296, 12)
        Me.chkObstacles04.Name = "chkObstacles04"
        Me.chkObstacles04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkObstacles04.Size = New System.Drawing.Size(132, 20)
        Me.chkObstacles04.TabIndex = 475
        Me.chkObstacles04.Text = "Refend / Cloison"
        Me.chkObstacles04.UseVisualStyleBackColor = False
        '
        'txtLargeurObstacle04
        '
        Me.txtLargeurObstacle04.AcceptsReturn = True
        Me.txtLargeurObstacle04.BackColor = System.Drawing.Color.White
        Me.txtLargeurObstacle04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLargeurObstacle04.Enabled = False
        Me.txtLargeurObstacle04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLargeurObstacle04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLargeurObstacle04.Location = New System.Drawing.Point(145, 55)
        Me.txtLargeurObstacle04.MaxLength = 0
        Me.txtLargeurObstacle04.Name = "txtLargeurObstacle04"
        Me.txtLargeurObstacle04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLargeurObstacle04.Size = New System.Drawing.Size(55, 20)
        Me.txtLargeurObstacle04.TabIndex = 464
        Me.txtLargeurObstacle04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLargeurObstacle03
        '
        Me.txtLargeurObstacle03.AcceptsReturn = True
        Me.txtLargeurObstacle03.BackColor = System.Drawing.Color.White
        Me.txtLargeurObstacle03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLargeurObstacle03.Enabled = False
        Me.txtLargeurObstacle03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLargeurObstacle03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLargeurObstacle03.Location = New System.Drawing.Point(145, 35)
        Me.txtLargeurObstacle03.MaxLength = 0
        Me.txtLargeurObstacle03.Name = "txtLargeurObstacle03"
        Me.txtLargeurObstacle03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLargeurObstacle03.Size = New System.Drawing.Size(55, 20)
        Me.txtLargeurObstacle03.TabIndex = 453
        Me.txtLargeurObstacle03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRe_obstacle03
        '
        Me.txtRe_obstacle03.AcceptsReturn = True
        Me.txtRe_obstacle03.BackColor = System.Drawing.Color.LightGray
        Me.txtRe_obstacle03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRe_obstacle03.Enabled = False
        Me.txtRe_obstacle03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRe_obstacle03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRe_obstacle03.Location = New System.Drawing.Point(618, 35)
        Me.txtRe_obstacle03.MaxLength = 0
        Me.txtRe_obstacle03.Name = "txtRe_obstacle03"
        Me.txtRe_obstacle03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRe_obstacle03.Size = New System.Drawing.Size(30, 20)
        Me.txtRe_obstacle03.TabIndex = 461
        Me.txtRe_obstacle03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDistanceObstacle04
        '
        Me.txtDistanceObstacle04.AcceptsReturn = True
        Me.txtDistanceObstacle04.BackColor = System.Drawing.Color.White
        Me.txtDistanceObstacle04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDistanceObstacle04.Enabled = False
        Me.txtDistanceObstacle04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistanceObstacle04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDistanceObstacle04.Location = New System.Drawing.Point(199, 55)
        Me.txtDistanceObstacle04.MaxLength = 0
        Me.txtDistanceObstacle04.Name = "txtDistanceObstacle04"
        Me.txtDistanceObstacle04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDistanceObstacle04.Size = New System.Drawing.Size(56, 20)
        Me.txtDistanceObstacle04.TabIndex = 465
        Me.txtDistanceObstacle04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTe_obstacle04
        '
        Me.txtTe_obstacle04.AcceptsReturn = True
        Me.txtTe_obstacle04.BackColor = System.Drawing.Color.LightGray
        Me.txtTe_obstacle04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTe_obstacle04.Enabled = False
        Me.txtTe_obstacle04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTe_obstacle04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTe_obstacle04.Location = New System.Drawing.Point(589, 55)
        Me.txtTe_obstacle04.MaxLength = 0
        Me.txtTe_obstacle04.Name = "txtTe_obstacle04"
        Me.txtTe_obstacle04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTe_obstacle04.Size = New System.Drawing.Size(30, 20)
        Me.txtTe_obstacle04.TabIndex = 471
        Me.txtTe_obstacle04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDistanceObstacle03
        '
        Me.txtDistanceObstacle03.AcceptsReturn = True
        Me.txtDistanceObstacle03.BackColor = System.Drawing.Color.White
        Me.txtDistanceObstacle03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDistanceObstacle03.Enabled = False
        Me.txtDistanceObstacle03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistanceObstacle03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDistanceObstacle03.Location = New System.Drawing.Point(199, 35)
        Me.txtDistanceObstacle03.MaxLength = 0
        Me.txtDistanceObstacle03.Name = "txtDistanceObstacle03"
        Me.txtDistanceObstacle03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDistanceObstacle03.Size = New System.Drawing.Size(56, 20)
        Me.txtDistanceObstacle03.TabIndex = 454
        Me.txtDistanceObstacle03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTe_obstacle03
        '
        Me.txtTe_obstacle03.AcceptsReturn = True
        Me.txtTe_obstacle03.BackColor = System.Drawing.Color.LightGray
        Me.txtTe_obstacle03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTe_obstacle03.Enabled = False
        Me.txtTe_obstacle03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTe_obstacle03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTe_obstacle03.Location = New System.Drawing.Point(589, 35)
        Me.txtTe_obstacle03.MaxLength = 0
        Me.txtTe_obstacle03.Name = "txtTe_obstacle03"
        Me.txtTe_obstacle03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTe_obstacle03.Size = New System.Drawing.Size(30, 20)
        Me.txtTe_obstacle03.TabIndex = 460
        Me.txtTe_obstacle03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEspace_HautObstacle04
        '
        Me.txtEspace_HautObstacle04.AcceptsReturn = True
        Me.txtEspace_HautObstacle04.BackColor = System.Drawing.Color.LightGray
        Me.txtEspace_HautObstacle04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEspace_HautObstacle04.Enabled = False
        Me.txtEspace_HautObstacle04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspace_HautObstacle04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEspace_HautObstacle04.Location = New System.Drawing.Point(254, 55)
        Me.txtEspace_HautObstacle04.MaxLength = 0
        Me.txtEspace_HautObstacle04.Name = "txtEspace_HautObstacle04"
    End Sub
End Class
