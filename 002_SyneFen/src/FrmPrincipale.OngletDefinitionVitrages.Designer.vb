Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart15()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.T_grdCarEne_Vitrages.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.Column11, Me.Column12, Me.Column13})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages.DefaultCellStyle = DataGridViewCellStyle10
        Me.T_grdCarEne_Vitrages.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages.Location = New System.Drawing.Point(32, 332)
        Me.T_grdCarEne_Vitrages.Name = "T_grdCarEne_Vitrages"
        Me.T_grdCarEne_Vitrages.ReadOnly = True
        Me.T_grdCarEne_Vitrages.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages.RowHeadersWidth = 100
        Me.T_grdCarEne_Vitrages.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages.Size = New System.Drawing.Size(535, 115)
        Me.T_grdCarEne_Vitrages.TabIndex = 160
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Width = 50
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Width = 65
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Width = 65
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Width = 70
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Width = 70
        '
        'Column11
        '
        Me.Column11.HeaderText = "Column11"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 70
        '
        'Column12
        '
        Me.Column12.HeaderText = "Column12"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 70
        '
        'Column13
        '
        Me.Column13.HeaderText = "Column13"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 70
        '
        'T_grdCarLum_Vitrages
        '
        Me.T_grdCarLum_Vitrages.AllowUserToAddRows = False
        Me.T_grdCarLum_Vitrages.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.T_grdCarLum_Vitrages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages.DefaultCellStyle = DataGridViewCellStyle12
        Me.T_grdCarLum_Vitrages.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages.Location = New System.Drawing.Point(89, 471)
        Me.T_grdCarLum_Vitrages.Name = "T_grdCarLum_Vitrages"
        Me.T_grdCarLum_Vitrages.ReadOnly = True
        Me.T_grdCarLum_Vitrages.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages.Size = New System.Drawing.Size(380, 111)
        Me.T_grdCarLum_Vitrages.TabIndex = 170
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Width = 75
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Width = 75
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Width = 75
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Width = 75
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Width = 75
        '
        'CaracteristiquesDesVitrages01
        '
        Me.CaracteristiquesDesVitrages01.BackColor = System.Drawing.Color.Transparent
        Me.CaracteristiquesDesVitrages01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaracteristiquesDesVitrages01.Location = New System.Drawing.Point(193, 445)
        Me.CaracteristiquesDesVitrages01.Name = "CaracteristiquesDesVitrages01"
        Me.CaracteristiquesDesVitrages01.Size = New System.Drawing.Size(213, 22)
        Me.CaracteristiquesDesVitrages01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CaracteristiquesDesVitrages01.TabIndex = 581
        Me.CaracteristiquesDesVitrages01.Text = "Caractéristiques Lumineuses"
        '
        'CaracteristiquesDesVitrages00
        '
        Me.CaracteristiquesDesVitrages00.AutoSize = True
        Me.CaracteristiquesDesVitrages00.BackColor = System.Drawing.Color.Transparent
        Me.CaracteristiquesDesVitrages00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaracteristiquesDesVitrages00.Location = New System.Drawing.Point(192, 309)
        Me.CaracteristiquesDesVitrages00.Name = "CaracteristiquesDesVitrages00"
        Me.CaracteristiquesDesVitrages00.Size = New System.Drawing.Size(164, 16)
        Me.CaracteristiquesDesVitrages00.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CaracteristiquesDesVitrages00.TabIndex = 580
        Me.CaracteristiquesDesVitrages00.Text = "Caractéristiques des vitrages"
        Me.CaracteristiquesDesVitrages00.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'fraVitrage00
        '
        Me.fraVitrage00.BackColor = System.Drawing.Color.Transparent
        Me.fraVitrage00.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fraVitrage00.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraVitrage00.Controls.Add(Me.lblVitrage20)
        Me.fraVitrage00.Controls.Add(Me.btnAttention)
        Me.fraVitrage00.Controls.Add(Me.btnSpectral00)
        Me.fraVitrage00.Controls.Add(Me.btnSpectral01)
        Me.fraVitrage00.Controls.Add(Me.btnSpectral02)
        Me.fraVitrage00.Controls.Add(Me.btnSpectral03)
        Me.fraVitrage00.Controls.Add(Me.lblEpaisseurTotal)
        Me.fraVitrage00.Controls.Add(Me.lblVitrage05)
        Me.fraVitrage00.Controls.Add(Me.lblVitrage01)
        Me.fraVitrage00.Controls.Add(Me.lblVitrage02)
        Me.fraVitrage00.Controls.Add(Me.txtComposition03)
        Me.fraVitrage00.Controls.Add(Me.lblVitrage03)
        Me.fraVitrage00.Controls.Add(Me.lblVitrage12)
        Me.fraVitrage00.Controls.Add(Me.lblVitrage11)
        Me.fraVitrage00.Controls.Add(Me.cboFabricant02)
        Me.fraVitrage00.Controls.Add(Me.lblVitrage04)
        Me.fraVitrage00.Controls.Add(Me.txtComposition00)
        Me.fraVitrage00.Controls.Add(Me.lblVitrage00)
        Me.fraVitrage00.Controls.Add(Me.cboFabricant00)
        Me.fraVitrage00.Controls.Add(Me.cboNbVerre)
        Me.fraVitrage00.Controls.Add(Me.cboEpaisseurDeLame00)
        Me.fraVitrage00.Controls.Add(Me.lblVerre03)
        Me.fraVitrage00.Controls.Add(Me.cboGaz00)
        Me.fraVitrage00.Controls.Add(Me.lblLameDAir02)
        Me.fraVitrage00.Controls.Add(Me.txtComposition01)
        Me.fraVitrage00.Controls.Add(Me.lblLameDAir01)
        Me.fraVitrage00.Controls.Add(Me.cboFabricant01)
        Me.fraVitrage00.Controls.Add(Me.lblVerre01)
        Me.fraVitrage00.Controls.Add(Me.cboEpaisseurDeLame01)
        Me.fraVitrage00.Controls.Add(Me.lblLameDAir00)
        Me.fraVitrage00.Controls.Add(Me.cboGaz01)
        Me.fraVitrage00.Controls.Add(Me.lblVerre00)
        Me.fraVitrage00.Controls.Add(Me.txtComposition02)
        Me.fraVitrage00.Controls.Add(Me.lblVerre02)
        Me.fraVitrage00.Controls.Add(Me.cboEpaisseurDeLame02)
        Me.fraVitrage00.Controls.Add(Me.cboGaz02)
        Me.fraVitrage00.Controls.Add(Me.lblDesignation00)
        Me.fraVitrage00.Controls.Add(Me.cboFabricant03)
        Me.fraVitrage00.Controls.Add(Me.lblDesignation01)
        Me.fraVitrage00.Controls.Add(Me.lblTypeRech03)
        Me.fraVitrage00.Controls.Add(Me.lblDesignation02)
        Me.fraVitrage00.Controls.Add(Me.lblTypeRech02)
        Me.fraVitrage00.Controls.Add(Me.lblDesignation03)
        Me.fraVitrage00.Controls.Add(Me.lblTypeRech01)
        Me.fraVitrage00.Controls.Add(Me.lblEpaisseurDeVerre00)
        Me.fraVitrage00.Controls.Add(Me.lblTypeRech00)
        Me.fraVitrage00.Controls.Add(Me.lblEpaisseurDeVerre01)
        Me.fraVitrage00.Controls.Add(Me.lblEpaisseurDeVerre02)
        Me.fraVitrage00.Controls.Add(Me.lblPourcentageDAire02)
        Me.fraVitrage00.Controls.Add(Me.lblEpaisseurDeVerre03)
        Me.fraVitrage00.Controls.Add(Me.lblPourcentageDAire01)
        Me.fraVitrage00.Controls.Add(Me.lblPourcentageDAire00)
        Me.fraVitrage00.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraVitrage00.Location = New System.Drawing.Point(1, 1)
        Me.fraVitrage00.Name = "fraVitrage00"
        Me.fraVitrage00.Size = New System.Drawing.Size(672, 304)
        Me.fraVitrage00.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraVitrage00.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraVitrage00.Style.BackColorGradientAngle = 90
        Me.fraVitrage00.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraVitrage00.Style.BorderBottomWidth = 1
        Me.fraVitrage00.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.fraVitrage00.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraVitrage00.Style.BorderLeftWidth = 1
        Me.fraVitrage00.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraVitrage00.Style.BorderRightWidth = 1
        Me.fraVitrage00.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraVitrage00.Style.BorderTopWidth = 1
        Me.fraVitrage00.Style.CornerDiameter = 4
        Me.fraVitrage00.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraVitrage00.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraVitrage00.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraVitrage00.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraVitrage00.TabIndex = 23
        Me.fraVitrage00.Visible = False
        '
        'lblVitrage20
        '
        Me.lblVitrage20.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage20.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVitrage20.ForeColor = System.Drawing.Color.Red
        Me.lblVitrage20.Location = New System.Drawing.Point(3, 274)
        Me.lblVitrage20.Name = "lblVitrage20"
        Me.lblVitrage20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVitrage20.Size = New System.Drawing.Size(653, 17)
        Me.lblVitrage20.TabIndex = 611
        Me.lblVitrage20.Text = "***  Vous n’êtes pas en mode spectral ! Attention certains calculs peuvent être érro" & _
            "nés. Cliquer sur ? pour en savoir plus ***"
        '
        'btnAttention
        '
        Me.btnAttention.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAttention.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnAttention.Location = New System.Drawing.Point(148, -2)
        Me.btnAttention.Name = "btnAttention"
        Me.btnAttention.Size = New System.Drawing.Size(22, 23)
        Me.btnAttention.TabIndex = 609
        Me.btnAttention.Text = "?"
        '
        'btnSpectral00
        '
        Me.btnSpectral00.Enabled = False
        Me.btnSpectral00.Location = New System.Drawing.Point(591, 211)
        Me.btnSpectral00.Name = "btnSpectral00"
        Me.btnSpectral00.Size = New System.Drawing.Size(86, 23)
        Me.btnSpectral00.TabIndex = 15
        Me.btnSpectral00.Text = "Vue spectrale"
        Me.btnSpectral00.UseVisualStyleBackColor = True
        Me.btnSpectral00.Visible = False
        '
        'btnSpectral01
        '
        Me.btnSpectral01.Enabled = False
        Me.btnSpectral01.Location = New System.Drawing.Point(591, 165)
        Me.btnSpectral01.Name = "btnSpectral01"
        Me.btnSpectral01.Size = New System.Drawing.Size(86, 23)
        Me.btnSpectral01.TabIndex = 11
        Me.btnSpectral01.Text = "Vue spectrale"
        Me.btnSpectral01.UseVisualStyleBackColor = True
        Me.btnSpectral01.Visible = False
        '
        'btnSpectral02
        '
        Me.btnSpectral02.Enabled = False
        Me.btnSpectral02.Location = New System.Drawing.Point(591, 117)
        Me.btnSpectral02.Name = "btnSpectral02"
        Me.btnSpectral02.Size = New System.Drawing.Size(86, 23)
        Me.btnSpectral02.TabIndex = 7
        Me.btnSpectral02.Text = "Vue spectrale"
        Me.btnSpectral02.UseVisualStyleBackColor = True
        Me.btnSpectral02.Visible = False
        '
        'btnSpectral03
        '
        Me.btnSpectral03.Enabled = False
        Me.btnSpectral03.Location = New System.Drawing.Point(591, 70)
        Me.btnSpectral03.Name = "btnSpectral03"
        Me.btnSpectral03.Size = New System.Drawing.Size(86, 23)
        Me.btnSpectral03.TabIndex = 3
        Me.btnSpectral03.Text = "Vue spectrale"
        Me.btnSpectral03.UseVisualStyleBackColor = True
        Me.btnSpectral03.Visible = False
        '
        'lblEpaisseurTotal
        '
        Me.lblEpaisseurTotal.BackColor = System.Drawing.Color.LightBlue
        Me.lblEpaisseurTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEpaisseurTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEpaisseurTotal.Enabled = False
        Me.lblEpaisseurTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEpaisseurTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEpaisseurTotal.Location = New System.Drawing.Point(414, 246)
        Me.lblEpaisseurTotal.Name = "lblEpaisseurTotal"
        Me.lblEpaisseurTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEpaisseurTotal.Size = New System.Drawing.Size(53, 23)
        Me.lblEpaisseurTotal.TabIndex = 606
        Me.lblEpaisseurTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVitrage05
        '
        Me.lblVitrage05.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage05.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVitrage05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVitrage05.Location = New System.Drawing.Point(276, 250)
        Me.lblVitrage05.Name = "lblVitrage05"
        Me.lblVitrage05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVitrage05.Size = New System.Drawing.Size(104, 17)
        Me.lblVitrage05.TabIndex = 607
        Me.lblVitrage05.Text = "Epaisseur Totale:"
        '
        'lblVitrage01
        '
        Me.lblVitrage01.AutoSize = True
        Me.lblVitrage01.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage01.Location = New System.Drawing.Point(105, 49)
        Me.lblVitrage01.Name = "lblVitrage01"
        Me.lblVitrage01.Size = New System.Drawing.Size(53, 16)
        Me.lblVitrage01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage01.TabIndex = 564
        Me.lblVitrage01.Text = "Fabricant"
        '
        'lblVitrage02
        '
        Me.lblVitrage02.AutoSize = True
        Me.lblVitrage02.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage02.Location = New System.Drawing.Point(252, 49)
        Me.lblVitrage02.Name = "lblVitrage02"
        Me.lblVitrage02.Size = New System.Drawing.Size(76, 16)
        Me.lblVitrage02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage02.TabIndex = 565
        Me.lblVitrage02.Text = "   Désignation"
        '
        'txtComposition03
        '
        Me.txtComposition03.AcceptsReturn = True
        Me.txtComposition03.BackColor = System.Drawing.Color.LightBlue
        Me.txtComposition03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComposition03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComposition03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComposition03.Location = New System.Drawing.Point(467, 70)
        Me.txtComposition03.MaxLength = 0
        Me.txtComposition03.Multiline = True
        Me.txtComposition03.Name = "txtComposition03"
        Me.txtComposition03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComposition03.Size = New System.Drawing.Size(79, 23)
        Me.txtComposition03.TabIndex = 598
        Me.txtComposition03.Text = "4.3.4.5.2"
        Me.txtComposition03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVitrage03
        '
        Me.lblVitrage03.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage03.Location = New System.Drawing.Point(369, 49)
        Me.lblVitrage03.Name = "lblVitrage03"
        Me.lblVitrage03.Size = New System.Drawing.Size(94, 19)
        Me.lblVitrage03.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage03.TabIndex = 566
        Me.lblVitrage03.Text = "       Epaisseur"
        Me.lblVitrage03.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblVitrage03.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'lblVitrage12
        '
        Me.lblVitrage12.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVitrage12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVitrage12.Location = New System.Drawing.Point(2, 36)
        Me.lblVitrage12.Name = "lblVitrage12"
        Me.lblVitrage12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVitrage12.Size = New System.Drawing.Size(889, 14)
        Me.lblVitrage12.TabIndex = 564
        '
        'lblVitrage11
        '
        Me.lblVitrage11.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVitrage11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVitrage11.Location = New System.Drawing.Point(2, 19)
        Me.lblVitrage11.Name = "lblVitrage11"
        Me.lblVitrage11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVitrage11.Size = New System.Drawing.Size(653, 17)
        Me.lblVitrage11.TabIndex = 565
        '
        'cboFabricant02
        '
        Me.cboFabricant02.BackColor = System.Drawing.Color.LightBlue
        Me.cboFabricant02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant02.DropDownHeight = 300
        Me.cboFabricant02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFabricant02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant02.IntegralHeight = False
        Me.cboFabricant02.Location = New System.Drawing.Point(89, 118)
        Me.cboFabricant02.Name = "cboFabricant02"
        Me.cboFabricant02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant02.Size = New System.Drawing.Size(129, 23)
        Me.cboFabricant02.TabIndex = 6
        Me.cboFabricant02.Text = "GLASTROESCH"
        '
        'lblVitrage04
        '
        Me.lblVitrage04.AutoSize = True
        Me.lblVitrage04.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage04.Location = New System.Drawing.Point(469, 49)
        Me.lblVitrage04.Name = "lblVitrage04"
        Me.lblVitrage04.Size = New System.Drawing.Size(69, 16)
        Me.lblVitrage04.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage04.TabIndex = 567
        Me.lblVitrage04.Text = "Composition"
        '
        'txtComposition00
        '
        Me.txtComposition00.AcceptsReturn = True
        Me.txtComposition00.BackColor = System.Drawing.Color.LightBlue
        Me.txtComposition00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComposition00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComposition00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComposition00.Location = New System.Drawing.Point(467, 214)
        Me.txtComposition00.MaxLength = 0
        Me.txtComposition00.Multiline = True
        Me.txtComposition00.Name = "txtComposition00"
        Me.txtComposition00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComposition00.Size = New System.Drawing.Size(79, 23)
        Me.txtComposition00.TabIndex = 588
        Me.txtComposition00.Text = "2.4.7.9"
        Me.txtComposition00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtComposition00.Visible = False
        '
        'lblVitrage00
        '
        Me.lblVitrage00.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage00.BackgroundStyle.TextColor = System.Drawing.Color.Black
        Me.lblVitrage00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage00.Location = New System.Drawing.Point(3, -5)
        Me.lblVitrage00.Name = "lblVitrage00"
        Me.lblVitrage00.Size = New System.Drawing.Size(106, 23)
        Me.lblVitrage00.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage00.TabIndex = 568
        Me.lblVitrage00.Text = "Nombre de Verres:"
        '
        'cboFabricant00
        '
        Me.cboFabricant00.BackColor = System.Drawing.Color.LightBlue
        Me.cboFabricant00.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant00.DropDownHeight = 300
        Me.cboFabricant00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFabricant00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant00.IntegralHeight = False
        Me.cboFabricant00.Location = New System.Drawing.Point(89, 214)
        Me.cboFabricant00.Name = "cboFabricant00"
        Me.cboFabricant00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant00.Size = New System.Drawing.Size(129, 23)
        Me.cboFabricant00.TabIndex = 14
        Me.cboFabricant00.Text = "GLASTROESCH"
        Me.cboFabricant00.Visible = False
        '
        'cboNbVerre
        '
        Me.cboNbVerre.DisplayMember = "Text"
        Me.cboNbVerre.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboNbVerre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNbVerre.FormattingEnabled = True
        Me.cboNbVerre.ItemHeight = 15
        Me.cboNbVerre.Location = New System.Drawing.Point(114, -1)
        Me.cboNbVerre.Name = "cboNbVerre"
        Me.cboNbVerre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboNbVerre.Size = New System.Drawing.Size(33, 21)
        Me.cboNbVerre.TabIndex = 1
        Me.cboNbVerre.Text = "2"
        '
        'cboEpaisseurDeLame00
        '
        Me.cboEpaisseurDeLame00.BackColor = System.Drawing.Color.White
        Me.cboEpaisseurDeLame00.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboEpaisseurDeLame00.DropDownHeight = 200
        Me.cboEpaisseurDeLame00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEpaisseurDeLame00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEpaisseurDeLame00.IntegralHeight = False
        Me.cboEpaisseurDeLame00.Location = New System.Drawing.Point(414, 190)
        Me.cboEpaisseurDeLame00.Name = "cboEpaisseurDeLame00"
        Me.cboEpaisseurDeLame00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEpaisseurDeLame00.Size = New System.Drawing.Size(53, 23)
        Me.cboEpaisseurDeLame00.TabIndex = 13
        Me.cboEpaisseurDeLame00.Text = "10"
        Me.cboEpaisseurDeLame00.Visible = False
        '
        'lblVerre03
        '
        Me.lblVerre03.BackColor = System.Drawing.Color.LightBlue
        Me.lblVerre03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVerre03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerre03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerre03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerre03.Location = New System.Drawing.Point(2, 70)
        Me.lblVerre03.Name = "lblVerre03"
        Me.lblVerre03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerre03.Size = New System.Drawing.Size(88, 23)
        Me.lblVerre03.TabIndex = 21
        Me.lblVerre03.Text = "Verre 1"
        Me.lblVerre03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboGaz00
        '
        Me.cboGaz00.BackColor = System.Drawing.Color.White
        Me.cboGaz00.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGaz00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGaz00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboGaz00.Location = New System.Drawing.Point(89, 190)
        Me.cboGaz00.Name = "cboGaz00"
        Me.cboGaz00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGaz00.Size = New System.Drawing.Size(129, 23)
        Me.cboGaz00.TabIndex = 12
        Me.cboGaz00.Text = "Mixte"
        Me.cboGaz00.Visible = False
        '
        'lblLameDAir02
        '
        Me.lblLameDAir02.BackColor = System.Drawing.Color.White
        Me.lblLameDAir02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLameDAir02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDAir02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLameDAir02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDAir02.Location = New System.Drawing.Point(2, 94)
        Me.lblLameDAir02.Name = "lblLameDAir02"
        Me.lblLameDAir02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDAir02.Size = New System.Drawing.Size(88, 23)
        Me.lblLameDAir02.TabIndex = 571
        Me.lblLameDAir02.Text = "Lame d'air"
        Me.lblLameDAir02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtComposition01
        '
        Me.txtComposition01.AcceptsReturn = True
        Me.txtComposition01.BackColor = System.Drawing.Color.LightBlue
        Me.txtComposition01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComposition01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComposition01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComposition01.Location = New System.Drawing.Point(467, 166)
        Me.txtComposition01.MaxLength = 0
        Me.txtComposition01.Multiline = True
        Me.txtComposition01.Name = "txtComposition01"
        Me.txtComposition01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComposition01.Size = New System.Drawing.Size(79, 23)
        Me.txtComposition01.TabIndex = 582
        Me.txtComposition01.Text = "3.5.8"
        Me.txtComposition01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtComposition01.Visible = False
        '
        'lblLameDAir01
        '
        Me.lblLameDAir01.BackColor = System.Drawing.Color.White
        Me.lblLameDAir01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLameDAir01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDAir01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLameDAir01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDAir01.Location = New System.Drawing.Point(2, 142)
        Me.lblLameDAir01.Name = "lblLameDAir01"
        Me.lblLameDAir01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDAir01.Size = New System.Drawing.Size(88, 23)
        Me.lblLameDAir01.TabIndex = 577
        Me.lblLameDAir01.Text = "Lame d'air"
        Me.lblLameDAir01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLameDAir01.Visible = False
        '
        'cboFabricant01
        '
        Me.cboFabricant01.BackColor = System.Drawing.Color.LightBlue
        Me.cboFabricant01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant01.DropDownHeight = 300
        Me.cboFabricant01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFabricant01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant01.IntegralHeight = False
        Me.cboFabricant01.Location = New System.Drawing.Point(89, 166)
        Me.cboFabricant01.Name = "cboFabricant01"
        Me.cboFabricant01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant01.Size = New System.Drawing.Size(129, 23)
        Me.cboFabricant01.TabIndex = 10
        Me.cboFabricant01.Text = "GLASTROESCH"
        Me.cboFabricant01.Visible = False
        '
        'lblVerre01
        '
        Me.lblVerre01.BackColor = System.Drawing.Color.LightBlue
        Me.lblVerre01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVerre01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerre01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerre01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerre01.Location = New System.Drawing.Point(2, 166)
        Me.lblVerre01.Name = "lblVerre01"
        Me.lblVerre01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerre01.Size = New System.Drawing.Size(88, 23)
        Me.lblVerre01.TabIndex = 579
        Me.lblVerre01.Text = "Verre 3"
        Me.lblVerre01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVerre01.Visible = False
        '
        'cboEpaisseurDeLame01
        '
        Me.cboEpaisseurDeLame01.BackColor = System.Drawing.Color.White
        Me.cboEpaisseurDeLame01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboEpaisseurDeLame01.DropDownHeight = 200
        Me.cboEpaisseurDeLame01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEpaisseurDeLame01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEpaisseurDeLame01.IntegralHeight = False
        Me.cboEpaisseurDeLame01.Location = New System.Drawing.Point(414, 142)
        Me.cboEpaisseurDeLame01.Name = "cboEpaisseurDeLame01"
        Me.cboEpaisseurDeLame01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEpaisseurDeLame01.Size = New System.Drawing.Size(53, 23)
        Me.cboEpaisseurDeLame01.TabIndex = 9
        Me.cboEpaisseurDeLame01.Text = "10"
        Me.cboEpaisseurDeLame01.Visible = False
        '
        'lblLameDAir00
        '
        Me.lblLameDAir00.BackColor = System.Drawing.Color.White
        Me.lblLameDAir00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLameDAir00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDAir00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLameDAir00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDAir00.Location = New System.Drawing.Point(2, 190)
        Me.lblLameDAir00.Name = "lblLameDAir00"
        Me.lblLameDAir00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDAir00.Size = New System.Drawing.Size(88, 23)
        Me.lblLameDAir00.TabIndex = 583
        Me.lblLameDAir00.Text = "Lame d'air"
        Me.lblLameDAir00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLameDAir00.Visible = False
        '
        'cboGaz01
        '
        Me.cboGaz01.BackColor = System.Drawing.Color.White
        Me.cboGaz01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGaz01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGaz01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboGaz01.Location = New System.Drawing.Point(89, 142)
        Me.cboGaz01.Name = "cboGaz01"
        Me.cboGaz01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGaz01.Size = New System.Drawing.Size(129, 23)
        Me.cboGaz01.TabIndex = 8
        Me.cboGaz01.Text = "Mixte"
        Me.cboGaz01.Visible = False
        '
        'lblVerre00
        '
        Me.lblVerre00.BackColor = System.Drawing.Color.LightBlue
        Me.lblVerre00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVerre00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerre00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerre00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerre00.Location = New System.Drawing.Point(2, 214)
        Me.lblVerre00.Name = "lblVerre00"
        Me.lblVerre00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerre00.Size = New System.Drawing.Size(88, 23)
        Me.lblVerre00.TabIndex = 585
        Me.lblVerre00.Text = "Verre 4"
        Me.lblVerre00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVerre00.Visible = False
        '
        'txtComposition02
        '
        Me.txtComposition02.AcceptsReturn = True
        Me.txtComposition02.BackColor = System.Drawing.Color.LightBlue
        Me.txtComposition02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComposition02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComposition02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComposition02.Location = New System.Drawing.Point(467, 118)
        Me.txtComposition02.MaxLength = 0
        Me.txtComposition02.Multiline = True
        Me.txtComposition02.Name = "txtComposition02"
        Me.txtComposition02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComposition02.Size = New System.Drawing.Size(79, 23)
        Me.txtComposition02.TabIndex = 576
        Me.txtComposition02.Text = "4.5.3.8"
        Me.txtComposition02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVerre02
        '
        Me.lblVerre02.BackColor = System.Drawing.Color.LightBlue
        Me.lblVerre02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVerre02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerre02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerre02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerre02.Location = New System.Drawing.Point(2, 118)
        Me.lblVerre02.Name = "lblVerre02"
        Me.lblVerre02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerre02.Size = New System.Drawing.Size(88, 23)
        Me.lblVerre02.TabIndex = 573
        Me.lblVerre02.Text = "Verre 2 "
        Me.lblVerre02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboEpaisseurDeLame02
        '
        Me.cboEpaisseurDeLame02.BackColor = System.Drawing.Color.White
        Me.cboEpaisseurDeLame02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboEpaisseurDeLame02.DropDownHeight = 200
        Me.cboEpaisseurDeLame02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEpaisseurDeLame02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEpaisseurDeLame02.IntegralHeight = False
        Me.cboEpaisseurDeLame02.Location = New System.Drawing.Point(414, 94)
        Me.cboEpaisseurDeLame02.Name = "cboEpaisseurDeLame02"
        Me.cboEpaisseurDeLame02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEpaisseurDeLame02.Size = New System.Drawing.Size(53, 23)
        Me.cboEpaisseurDeLame02.TabIndex = 5
        Me.cboEpaisseurDeLame02.Text = "10"
        '
        'cboGaz02
        '
        Me.cboGaz02.BackColor = System.Drawing.Color.White
        Me.cboGaz02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGaz02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGaz02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboGaz02.Location = New System.Drawing.Point(89, 94)
        Me.cboGaz02.Name = "cboGaz02"
        Me.cboGaz02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGaz02.Size = New System.Drawing.Size(129, 23)
        Me.cboGaz02.TabIndex = 4
        Me.cboGaz02.Text = "Mixte"
        '
        'lblDesignation00
        '
        Me.lblDesignation00.BackColor = System.Drawing.Color.LightBlue
        Me.lblDesignation00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesignation00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesignation00.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignation00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesignation00.Location = New System.Drawing.Point(218, 214)
        Me.lblDesignation00.Name = "lblDesignation00"
        Me.lblDesignation00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesignation00.Size = New System.Drawing.Size(196, 23)
        Me.lblDesignation00.TabIndex = 586
        Me.lblDesignation00.Text = "Désignation Test 1"
        Me.lblDesignation00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDesignation00.Visible = False
        '
        'cboFabricant03
        '
        Me.cboFabricant03.BackColor = System.Drawing.Color.LightBlue
        Me.cboFabricant03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant03.DropDownHeight = 300
        Me.cboFabricant03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFabricant03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant03.IntegralHeight = False
        Me.cboFabricant03.Location = New System.Drawing.Point(89, 70)
        Me.cboFabricant03.Name = "cboFabricant03"
        Me.cboFabricant03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant03.Size = New System.Drawing.Size(129, 23)
        Me.cboFabricant03.TabIndex = 2
        Me.cboFabricant03.Text = "GLASTROESCH"
        '
        'lblDesignation01
        '
        Me.lblDesignation01.BackColor = System.Drawing.Color.LightBlue
        Me.lblDesignation01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesignation01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesignation01.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignation01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesignation01.Location = New System.Drawing.Point(218, 166)
        Me.lblDesignation01.Name = "lblDesignation01"
        Me.lblDesignation01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesignation01.Size = New System.Drawing.Size(196, 23)
        Me.lblDesignation01.TabIndex = 580
        Me.lblDesignation01.Text = "Désignation Test 1"
        Me.lblDesignation01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDesignation01.Visible = False
        '
        'lblTypeRech03
        '
        Me.lblTypeRech03.BackColor = System.Drawing.Color.LightBlue
        Me.lblTypeRech03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTypeRech03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTypeRech03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeRech03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypeRech03.Location = New System.Drawing.Point(548, 70)
        Me.lblTypeRech03.Name = "lblTypeRech03"
        Me.lblTypeRech03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTypeRech03.Size = New System.Drawing.Size(38, 23)
        Me.lblTypeRech03.TabIndex = 605
        Me.lblTypeRech03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesignation02
        '
        Me.lblDesignation02.BackColor = System.Drawing.Color.LightBlue
        Me.lblDesignation02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesignation02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesignation02.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignation02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesignation02.Location = New System.Drawing.Point(218, 118)
        Me.lblDesignation02.Name = "lblDesignation02"
        Me.lblDesignation02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesignation02.Size = New System.Drawing.Size(196, 23)
        Me.lblDesignation02.TabIndex = 574
        Me.lblDesignation02.Text = "Désignation Test 1"
        Me.lblDesignation02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDesignation02.Visible = False
        '
    End Sub

End Class
