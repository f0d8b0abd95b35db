Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart20()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'GroupPanel_exposition
        '
        Me.GroupPanel_exposition.Location = New System.Drawing.Point(4, 10)
        Me.GroupPanel_exposition.Name = "GroupPanel_exposition"
        Me.GroupPanel_exposition.Size = New System.Drawing.Size(683, 440)
        '
        '
        '
        Me.GroupPanel_exposition.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_exposition.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel_exposition.Style.BackColorGradientAngle = 90
        Me.GroupPanel_exposition.Style.BorderBottomWidth = 1
        Me.GroupPanel_exposition.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.GroupPanel_exposition.Style.BorderLeftWidth = 1
        Me.GroupPanel_exposition.Style.BorderRightWidth = 1
        Me.GroupPanel_exposition.Style.BorderTopWidth = 1
        Me.GroupPanel_exposition.Style.CornerDiameter = 4
        Me.GroupPanel_exposition.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_exposition.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_exposition.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel_exposition.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_exposition.TabIndex = 496
        '
        'lblCityCountry
        '
        Me.lblCityCountry.AutoSize = True
        Me.lblCityCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCityCountry.Location = New System.Drawing.Point(170, 66)
        Me.lblCityCountry.Name = "lblCityCountry"
        Me.lblCityCountry.Size = New System.Drawing.Size(97, 15)
        Me.lblCityCountry.TabIndex = 51
        Me.lblCityCountry.Text = "Paris - France"
        '
        'lblConditionCountry
        '
        Me.lblConditionCountry.AutoSize = True
        Me.lblConditionCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionCountry.Location = New System.Drawing.Point(2, 66)
        Me.lblConditionCountry.Name = "lblConditionCountry"
        Me.lblConditionCountry.Size = New System.Drawing.Size(146, 15)
        Me.lblConditionCountry.TabIndex = 50
        Me.lblConditionCountry.Text = "Conditions spécifiques à :"
        '
        'cmdThermiqueToDifine
        '
        Me.cmdThermiqueToDifine.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdThermiqueToDifine.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdThermiqueToDifine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdThermiqueToDifine.Location = New System.Drawing.Point(395, 7)
        Me.cmdThermiqueToDifine.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdThermiqueToDifine.Name = "cmdThermiqueToDifine"
        Me.cmdThermiqueToDifine.Size = New System.Drawing.Size(85, 23)
        Me.cmdThermiqueToDifine.TabIndex = 47
        Me.cmdThermiqueToDifine.Text = "International"
        '
        'T_MSFlexGridCondition
        '
        Me.T_MSFlexGridCondition.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_MSFlexGridCondition.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.T_MSFlexGridCondition.ColumnHeadersHeight = 34
        Me.T_MSFlexGridCondition.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_MSFlexGridCondition.DefaultCellStyle = DataGridViewCellStyle2
        Me.T_MSFlexGridCondition.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_MSFlexGridCondition.Location = New System.Drawing.Point(0, 91)
        Me.T_MSFlexGridCondition.Name = "T_MSFlexGridCondition"
        Me.T_MSFlexGridCondition.ReadOnly = True
        Me.T_MSFlexGridCondition.RowHeadersVisible = False
        Me.T_MSFlexGridCondition.RowHeadersWidth = 20
        Me.T_MSFlexGridCondition.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_MSFlexGridCondition.Size = New System.Drawing.Size(683, 326)
        Me.T_MSFlexGridCondition.TabIndex = 46
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 230
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 90
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column9"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'Nom_fich_cdt_clim
        '
        Me.Nom_fich_cdt_clim.Border.Class = "TextBoxBorder"
        Me.Nom_fich_cdt_clim.Location = New System.Drawing.Point(90, 7)
        Me.Nom_fich_cdt_clim.Name = "Nom_fich_cdt_clim"
        Me.Nom_fich_cdt_clim.Size = New System.Drawing.Size(217, 20)
        Me.Nom_fich_cdt_clim.TabIndex = 19
        '
        'lblThermique02
        '
        Me.lblThermique02.BackColor = System.Drawing.Color.Transparent
        Me.lblThermique02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThermique02.Location = New System.Drawing.Point(6, 4)
        Me.lblThermique02.Name = "lblThermique02"
        Me.lblThermique02.Size = New System.Drawing.Size(87, 23)
        Me.lblThermique02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblThermique02.TabIndex = 18
        Me.lblThermique02.Text = "Nom de Fichier"
        '
        'cmdThermique04
        '
        Me.cmdThermique04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdThermique04.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdThermique04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdThermique04.Location = New System.Drawing.Point(579, 7)
        Me.cmdThermique04.Name = "cmdThermique04"
        Me.cmdThermique04.Size = New System.Drawing.Size(70, 23)
        Me.cmdThermique04.TabIndex = 21
        Me.cmdThermique04.Text = "Enregistrer"
        '
        'cmdThermique02
        '
        Me.cmdThermique02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdThermique02.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdThermique02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdThermique02.Location = New System.Drawing.Point(491, 7)
        Me.cmdThermique02.Name = "cmdThermique02"
        Me.cmdThermique02.Size = New System.Drawing.Size(77, 23)
        Me.cmdThermique02.TabIndex = 22
        Me.cmdThermique02.Text = "Ouvrir fichier"
        '
        'lblConditionClim01
        '
        Me.lblConditionClim01.BackColor = System.Drawing.Color.Transparent
        Me.lblConditionClim01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionClim01.Location = New System.Drawing.Point(4, 35)
        Me.lblConditionClim01.Name = "lblConditionClim01"
        Me.lblConditionClim01.Size = New System.Drawing.Size(659, 23)
        Me.lblConditionClim01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblConditionClim01.TabIndex = 23
        Me.lblConditionClim01.Text = "Conditions climatiques spécifiques à déterminer en fonction d'une inclinaison donn" & _
            "ée et d'une altitude donnée."
        '
        'cmdThermique03
        '
        Me.cmdThermique03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdThermique03.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdThermique03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdThermique03.Location = New System.Drawing.Point(320, 7)
        Me.cmdThermique03.Name = "cmdThermique03"
        Me.cmdThermique03.Size = New System.Drawing.Size(65, 23)
        Me.cmdThermique03.TabIndex = 20
        Me.cmdThermique03.Text = "Nouveau"
        '
        'lblInconnu
        '
        Me.lblInconnu.AutoSize = True
        Me.lblInconnu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInconnu.Location = New System.Drawing.Point(170, 66)
        Me.lblInconnu.Name = "lblInconnu"
        Me.lblInconnu.Size = New System.Drawing.Size(90, 15)
        Me.lblInconnu.TabIndex = 52
        Me.lblInconnu.Text = "Lieu inconnu"
        Me.lblInconnu.Visible = False
        '
        'Tap_exposition
        '
        Me.Tap_exposition.AttachedControl = Me.TabControlPanel_exposition
        Me.Tap_exposition.Name = "Tap_exposition"
        Me.Tap_exposition.Text = "Exposition"
        Me.Tap_exposition.Visible = False
        '
        'TabControlPanel_Presence
        '
        Me.TabControlPanel_Presence.Controls.Add(Me.fraObstacle04)
        Me.TabControlPanel_Presence.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Presence.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Presence.Name = "TabControlPanel_Presence"
        Me.TabControlPanel_Presence.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Presence.Size = New System.Drawing.Size(691, 634)
        '
        '
        '
        Me.TabControlPanel_Presence.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_Presence.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Presence.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Presence.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_Presence.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Presence.Style.GradientAngle = 90
        Me.TabControlPanel_Presence.TabIndex = 27
        Me.TabControlPanel_Presence.TabItem = Me.Tab_Presence
        '
        'fraObstacle04
        '
        Me.fraObstacle04.BackColor = System.Drawing.Color.Transparent
        Me.fraObstacle04.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraObstacle04.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraObstacle04.Controls.Add(Me.txtRadiateur01)
        Me.fraObstacle04.Controls.Add(Me.LblObstacles10)
        Me.fraObstacle04.Controls.Add(Me.txtRadiateur04)
        Me.fraObstacle04.Controls.Add(Me.LblObstacles11)
        Me.fraObstacle04.Controls.Add(Me.txtRadiateur03)
        Me.fraObstacle04.Controls.Add(Me.LblObstacles12)
        Me.fraObstacle04.Controls.Add(Me.txtRadiateur02)
        Me.fraObstacle04.Controls.Add(Me.LblObstacles13)
        Me.fraObstacle04.Controls.Add(Me.txtRadiateur00)
        Me.fraObstacle04.Controls.Add(Me.LblObstacles14)
        Me.fraObstacle04.Controls.Add(Me.chkObstacles05)
        Me.fraObstacle04.Controls.Add(Me.LblObstacles15)
        Me.fraObstacle04.Location = New System.Drawing.Point(82, 21)
        Me.fraObstacle04.Name = "fraObstacle04"
        Me.fraObstacle04.Size = New System.Drawing.Size(429, 231)
        '
        '
        '
        Me.fraObstacle04.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraObstacle04.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraObstacle04.Style.BackColorGradientAngle = 90
        Me.fraObstacle04.Style.BorderBottomWidth = 1
        Me.fraObstacle04.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.fraObstacle04.Style.BorderLeftWidth = 1
        Me.fraObstacle04.Style.BorderRightWidth = 1
        Me.fraObstacle04.Style.BorderTopWidth = 1
        Me.fraObstacle04.Style.CornerDiameter = 4
        Me.fraObstacle04.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraObstacle04.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraObstacle04.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.fraObstacle04.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraObstacle04.TabIndex = 2
        '
        'txtRadiateur01
        '
        Me.txtRadiateur01.AcceptsReturn = True
        Me.txtRadiateur01.BackColor = System.Drawing.SystemColors.Window
        Me.txtRadiateur01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRadiateur01.Enabled = False
        Me.txtRadiateur01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadiateur01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRadiateur01.Location = New System.Drawing.Point(69, 102)
        Me.txtRadiateur01.MaxLength = 0
        Me.txtRadiateur01.Name = "txtRadiateur01"
        Me.txtRadiateur01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRadiateur01.Size = New System.Drawing.Size(64, 20)
        Me.txtRadiateur01.TabIndex = 330
        Me.txtRadiateur01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObstacles10
        '
        Me.LblObstacles10.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles10.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles10.Location = New System.Drawing.Point(5, 52)
        Me.LblObstacles10.Name = "LblObstacles10"
        Me.LblObstacles10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles10.Size = New System.Drawing.Size(193, 25)
        Me.LblObstacles10.TabIndex = 334
        Me.LblObstacles10.Text = "Géométrie (mm)"
        Me.LblObstacles10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtRadiateur04
        '
        Me.txtRadiateur04.AcceptsReturn = True
        Me.txtRadiateur04.BackColor = System.Drawing.SystemColors.Window
        Me.txtRadiateur04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRadiateur04.Enabled = False
        Me.txtRadiateur04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadiateur04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRadiateur04.Location = New System.Drawing.Point(317, 102)
        Me.txtRadiateur04.MaxLength = 0
        Me.txtRadiateur04.Name = "txtRadiateur04"
        Me.txtRadiateur04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRadiateur04.Size = New System.Drawing.Size(95, 20)
        Me.txtRadiateur04.TabIndex = 332
        Me.txtRadiateur04.Text = "90"
        Me.txtRadiateur04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObstacles11
        '
        Me.LblObstacles11.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles11.Location = New System.Drawing.Point(5, 77)
        Me.LblObstacles11.Name = "LblObstacles11"
        Me.LblObstacles11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles11.Size = New System.Drawing.Size(65, 25)
        Me.LblObstacles11.TabIndex = 324
        Me.LblObstacles11.Text = "Hauteur"
        Me.LblObstacles11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtRadiateur03
        '
        Me.txtRadiateur03.AcceptsReturn = True
        Me.txtRadiateur03.BackColor = System.Drawing.SystemColors.Window
        Me.txtRadiateur03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRadiateur03.Enabled = False
        Me.txtRadiateur03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadiateur03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRadiateur03.Location = New System.Drawing.Point(197, 102)
        Me.txtRadiateur03.MaxLength = 0
        Me.txtRadiateur03.Name = "txtRadiateur03"
        Me.txtRadiateur03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRadiateur03.Size = New System.Drawing.Size(120, 20)
        Me.txtRadiateur03.TabIndex = 331
        Me.txtRadiateur03.Text = "60"
        Me.txtRadiateur03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObstacles12
        '
        Me.LblObstacles12.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles12.Location = New System.Drawing.Point(69, 77)
        Me.LblObstacles12.Name = "LblObstacles12"
        Me.LblObstacles12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles12.Size = New System.Drawing.Size(65, 25)
        Me.LblObstacles12.TabIndex = 325
        Me.LblObstacles12.Text = "Largeur"
        Me.LblObstacles12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtRadiateur02
        '
        Me.txtRadiateur02.AcceptsReturn = True
        Me.txtRadiateur02.BackColor = System.Drawing.SystemColors.Window
        Me.txtRadiateur02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRadiateur02.Enabled = False
        Me.txtRadiateur02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadiateur02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRadiateur02.Location = New System.Drawing.Point(133, 102)
        Me.txtRadiateur02.MaxLength = 0
        Me.txtRadiateur02.Name = "txtRadiateur02"
        Me.txtRadiateur02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRadiateur02.Size = New System.Drawing.Size(66, 20)
        Me.txtRadiateur02.TabIndex = 333
        Me.txtRadiateur02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObstacles13
        '
        Me.LblObstacles13.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles13.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles13.Location = New System.Drawing.Point(133, 77)
        Me.LblObstacles13.Name = "LblObstacles13"
        Me.LblObstacles13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles13.Size = New System.Drawing.Size(65, 25)
        Me.LblObstacles13.TabIndex = 326
        Me.LblObstacles13.Text = "Distance"
        Me.LblObstacles13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtRadiateur00
        '
        Me.txtRadiateur00.AcceptsReturn = True
        Me.txtRadiateur00.BackColor = System.Drawing.SystemColors.Window
        Me.txtRadiateur00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRadiateur00.Enabled = False
        Me.txtRadiateur00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadiateur00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRadiateur00.Location = New System.Drawing.Point(4, 102)
        Me.txtRadiateur00.MaxLength = 0
        Me.txtRadiateur00.Name = "txtRadiateur00"
        Me.txtRadiateur00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRadiateur00.Size = New System.Drawing.Size(66, 20)
        Me.txtRadiateur00.TabIndex = 329
        Me.txtRadiateur00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObstacles14
        '
        Me.LblObstacles14.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles14.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles14.Location = New System.Drawing.Point(198, 52)
        Me.LblObstacles14.Name = "LblObstacles14"
        Me.LblObstacles14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles14.Size = New System.Drawing.Size(119, 50)
        Me.LblObstacles14.TabIndex = 327
        Me.LblObstacles14.Text = "Température (°C)"
        Me.LblObstacles14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkObstacles05
        '
        Me.chkObstacles05.BackColor = System.Drawing.Color.Transparent
        Me.chkObstacles05.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkObstacles05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkObstacles05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkObstacles05.Location = New System.Drawing.Point(11, 17)
        Me.chkObstacles05.Name = "chkObstacles05"
        Me.chkObstacles05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkObstacles05.Size = New System.Drawing.Size(112, 17)
        Me.chkObstacles05.TabIndex = 323
        Me.chkObstacles05.Text = "Radiateur"
        Me.chkObstacles05.UseVisualStyleBackColor = False
        '
        'LblObstacles15
        '
        Me.LblObstacles15.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles15.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles15.Location = New System.Drawing.Point(317, 52)
        Me.LblObstacles15.Name = "LblObstacles15"
        Me.LblObstacles15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles15.Size = New System.Drawing.Size(95, 50)
        Me.LblObstacles15.TabIndex = 328
        Me.LblObstacles15.Text = "Emissivité (%)"
        Me.LblObstacles15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tab_Presence
        '
        Me.Tab_Presence.AttachedControl = Me.TabControlPanel_Presence
        Me.Tab_Presence.Name = "Tab_Presence"
        Me.Tab_Presence.Text = "Présence d'un radiateur"
        Me.Tab_Presence.Visible = False
        '
        'TabControlPanel_ventDTU
        '
        Me.TabControlPanel_ventDTU.Controls.Add(Me.fraMecanique04)
        Me.TabControlPanel_ventDTU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_ventDTU.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_ventDTU.Name = "TabControlPanel_ventDTU"
        Me.TabControlPanel_ventDTU.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_ventDTU.Size = New System.Drawing.Size(691, 634)
        '
        '
        '
        Me.TabControlPanel_ventDTU.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_ventDTU.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_ventDTU.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_ventDTU.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_ventDTU.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_ventDTU.Style.GradientAngle = 90
        Me.TabControlPanel_ventDTU.TabIndex = 17
        '
        'fraMecanique04
        '
        Me.fraMecanique04.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique04.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraMecanique04.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraMecanique04.Location = New System.Drawing.Point(4, 117)
        Me.fraMecanique04.Name = "fraMecanique04"
        Me.fraMecanique04.Size = New System.Drawing.Size(516, 138)
        '
        '
        '
        Me.fraMecanique04.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique04.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraMecanique04.Style.BackColorGradientAngle = 90
        Me.fraMecanique04.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique04.Style.BorderBottomWidth = 1
        Me.fraMecanique04.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.fraMecanique04.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique04.Style.BorderLeftWidth = 1
        Me.fraMecanique04.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique04.Style.BorderRightWidth = 1
        Me.fraMecanique04.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique04.Style.BorderTopWidth = 1
        Me.fraMecanique04.Style.CornerDiameter = 4
        Me.fraMecanique04.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraMecanique04.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraMecanique04.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.fraMecanique04.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraMecanique04.TabIndex = 489
        '
        'Tap_barbackground
        '
        Me.Tap_barbackground.Control = Me.PanelDockContainer_Projet
        Me.Tap_barbackground.Name = "Tap_barbackground"
        '
        'DockSite02_Proprietes
        '
        Me.DockSite02_Proprietes.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite02_Proprietes.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite02_Proprietes.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite02_Proprietes.Location = New System.Drawing.Point(1014, 50)
        Me.DockSite02_Proprietes.Name = "DockSite02_Proprietes"
        Me.DockSite02_Proprietes.Size = New System.Drawing.Size(0, 686)
        Me.DockSite02_Proprietes.TabIndex = 12
        Me.DockSite02_Proprietes.TabStop = False
        '
        'DockSite08_Proprietes
        '
        Me.DockSite08_Proprietes.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite08_Proprietes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite08_Proprietes.Location = New System.Drawing.Point(0, 736)
        Me.DockSite08_Proprietes.Name = "DockSite08_Proprietes"
        Me.DockSite08_Proprietes.Size = New System.Drawing.Size(1014, 0)
        Me.DockSite08_Proprietes.TabIndex = 18
        Me.DockSite08_Proprietes.TabStop = False
        '
        'DockSite05_Proprietes
        '
        Me.DockSite05_Proprietes.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite05_Proprietes.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite05_Proprietes.Location = New System.Drawing.Point(0, 0)
        Me.DockSite05_Proprietes.Name = "DockSite05_Proprietes"
        Me.DockSite05_Proprietes.Size = New System.Drawing.Size(0, 736)
        Me.DockSite05_Proprietes.TabIndex = 15
        Me.DockSite05_Proprietes.TabStop = False
        '
        'DockSite06_Proprietes
        '
        Me.DockSite06_Proprietes.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite06_Proprietes.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite06_Proprietes.Location = New System.Drawing.Point(1014, 0)
        Me.DockSite06_Proprietes.Name = "DockSite06_Proprietes"
        Me.DockSite06_Proprietes.Size = New System.Drawing.Size(0, 736)
        Me.DockSite06_Proprietes.TabIndex = 16
        Me.DockSite06_Proprietes.TabStop = False
        '
        'DockSite07_Proprietes
        '
        Me.DockSite07_Proprietes.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite07_Proprietes.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite07_Proprietes.Location = New System.Drawing.Point(0, 0)
        Me.DockSite07_Proprietes.Name = "DockSite07_Proprietes"
        Me.DockSite07_Proprietes.Size = New System.Drawing.Size(1014, 0)
        Me.DockSite07_Proprietes.TabIndex = 17
        Me.DockSite07_Proprietes.TabStop = False
        '
        'DockSite03_Proprietes
        '
        Me.DockSite03_Proprietes.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite03_Proprietes.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite03_Proprietes.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite03_Proprietes.Location = New System.Drawing.Point(0, 0)
        Me.DockSite03_Proprietes.Name = "DockSite03_Proprietes"
        Me.DockSite03_Proprietes.Size = New System.Drawing.Size(1014, 0)
        Me.DockSite03_Proprietes.TabIndex = 13
        Me.DockSite03_Proprietes.TabStop = False
        '
        'Node_resultats_Energetiques
        '
        Me.Node_resultats_Energetiques.Name = "Node_resultats_Energetiques"
        Me.Node_resultats_Energetiques.Text = "Energétiques"
        '
        'Node_resultats_CoefficientUVitrage
        '
        Me.Node_resultats_CoefficientUVitrage.Name = "Node_resultats_CoefficientUVitrage"
        Me.Node_resultats_CoefficientUVitrage.Text = "Coefficient U Vitrage"
        '
        'Node_resultats_Lumineuses
        '
        Me.Node_resultats_Lumineuses.Name = "Node_resultats_Lumineuses"
        Me.Node_resultats_Lumineuses.Text = "Lumineuses"
        '
        'Node_resultats_FacteurSolaireVitrage
        '
        Me.Node_resultats_FacteurSolaireVitrage.Expanded = True
        Me.Node_resultats_FacteurSolaireVitrage.Name = "Node_resultats_FacteurSolaireVitrage"
        Me.Node_resultats_FacteurSolaireVitrage.Text = "Facteur Solaire Vitrage"
        '
        'Node_resultats_FacteurSolairedeBaie
        '
        Me.Node_resultats_FacteurSolairedeBaie.Expanded = True
        Me.Node_resultats_FacteurSolairedeBaie.Name = "Node_resultats_FacteurSolairedeBaie"
        Me.Node_resultats_FacteurSolairedeBaie.Text = "Facteur Solaire de Baie"
        '
        'Node_resultats_ContraintesetFlechesNV65
        '
        Me.Node_resultats_ContraintesetFlechesNV65.Expanded = True
        Me.Node_resultats_ContraintesetFlechesNV65.Name = "Node_resultats_ContraintesetFlechesNV65"
        Me.Node_resultats_ContraintesetFlechesNV65.Text = "Contraintes et Flêches NV 65"
        '
        'Node_resultats_Jointdescellement
        '
        Me.Node_resultats_Jointdescellement.Expanded = True
        Me.Node_resultats_Jointdescellement.Name = "Node_resultats_Jointdescellement"
        Me.Node_resultats_Jointdescellement.Text = "Joint de scellement "
        '
        'Node_resultats_CollageVEC
        '
        Me.Node_resultats_CollageVEC.Expanded = True
        Me.Node_resultats_CollageVEC.Name = "Node_resultats_CollageVEC"
        Me.Node_resultats_CollageVEC.Text = "Joint de scellement - Collage VEC"
        '
        'Node_Thermique_TemperatureMaximales
        '
        Me.Node_Thermique_TemperatureMaximales.Expanded = True
        Me.Node_Thermique_TemperatureMaximales.Name = "Node_Thermique_TemperatureMaximales"
        Me.Node_Thermique_TemperatureMaximales.Text = "Températures Maximales"
        '
        'Node_resultats_CasseThermique
        '
        Me.Node_resultats_CasseThermique.Name = "Node_resultats_CasseThermique"
        Me.Node_resultats_CasseThermique.Text = "Casse Thermique"
        '
        'Node_thermique_Diagnostic
        '
        Me.Node_thermique_Diagnostic.Name = "Node_thermique_Diagnostic"
        Me.Node_thermique_Diagnostic.Text = "Diagnostic"
        '
        'DockContainerItem2
        '
        Me.DockContainerItem2.Name = "DockContainerItem2"
        Me.DockContainerItem2.Text = "DockContainerItem2"
        '
        'printDialogFont
        '
        Me.printDialogFont.Color = System.Drawing.SystemColors.ControlText
        '
        'DockContainerItem_Messages
        '
        Me.DockContainerItem_Messages.Name = "DockContainerItem_Messages"
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = False
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'DockContainerItem1
        '
        Me.DockContainerItem1.Name = "DockContainerItem1"
        Me.DockContainerItem1.Text = "DockContainerItem1"
        '
        'DockContainerItem3
        '
        Me.DockContainerItem3.Name = "DockContainerItem3"
        Me.DockContainerItem3.Text = "DockContainerItem3"
        '
        'DockContainerItem4
        '
        Me.DockContainerItem4.Name = "DockContainerItem4"
        Me.DockContainerItem4.Text = "Document 1"
        '
        'DockContainerItem5
        '
        Me.DockContainerItem5.Name = "DockContainerItem5"
        Me.DockContainerItem5.Text = "Document 3"
        '
        'DockContainerItem6
        '
        Me.DockContainerItem6.Name = "DockContainerItem6"
        Me.DockContainerItem6.Text = "Document 1"
        '
        'DockContainerItem7
        '
        Me.DockContainerItem7.Name = "DockContainerItem7"
        Me.DockContainerItem7.Text = "Document 3"
        '
        'Bar3
        '
        Me.Bar3.AccessibleDescription = "DotNetBar Bar (Bar3)"
        Me.Bar3.AccessibleName = "DotNetBar Bar"
        Me.Bar3.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.Bar3.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Bar3.BarType = DevComponents.DotNetBar.eBarType.MenuBar
        Me.Bar3.CanHide = True
        Me.Bar3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Bar3.DockOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.Bar3.FadeEffect = True
        Me.Bar3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Bar3.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Caption
        Me.Bar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.btnGraphic})
        Me.Bar3.Location = New System.Drawing.Point(986, 50)
        Me.Bar3.MenuBar = True
        Me.Bar3.Name = "Bar3"
    End Sub

End Class
