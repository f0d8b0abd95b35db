Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Data__FacteurSolairedeBaie.DefaultCellStyle = DataGridViewCellStyle1
        Me.Data__FacteurSolairedeBaie.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Data__FacteurSolairedeBaie.Location = New System.Drawing.Point(5, 51)
        Me.Data__FacteurSolairedeBaie.Name = "Data__FacteurSolairedeBaie"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data__FacteurSolairedeBaie.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Data__FacteurSolairedeBaie.RowHeadersVisible = False
        Me.Data__FacteurSolairedeBaie.RowHeadersWidth = 50
        Me.Data__FacteurSolairedeBaie.Size = New System.Drawing.Size(312, 243)
        Me.Data__FacteurSolairedeBaie.TabIndex = 473
        Me.Data__FacteurSolairedeBaie.Visible = False
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.Width = 172
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.Width = 68
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.Width = 68
        '
        'Label_FacteurSolairedeBaie
        '
        Me.Label_FacteurSolairedeBaie.BackColor = System.Drawing.Color.Transparent
        Me.Label_FacteurSolairedeBaie.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_FacteurSolairedeBaie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FacteurSolairedeBaie.ForeColor = System.Drawing.Color.Black
        Me.Label_FacteurSolairedeBaie.Location = New System.Drawing.Point(5, 321)
        Me.Label_FacteurSolairedeBaie.Name = "Label_FacteurSolairedeBaie"
        Me.Label_FacteurSolairedeBaie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_FacteurSolairedeBaie.Size = New System.Drawing.Size(566, 157)
        Me.Label_FacteurSolairedeBaie.TabIndex = 422
        '
        'Tab_FacteurSolairedeBaie
        '
        Me.Tab_FacteurSolairedeBaie.AttachedControl = Me.TabControlPanel_FacteurSolairedeBaie
        Me.Tab_FacteurSolairedeBaie.Name = "Tab_FacteurSolairedeBaie"
        Me.Tab_FacteurSolairedeBaie.Text = "Facteur Solaire de Baie"
        '
        'TabControlPanel_FacteurSolaireVitrage
        '
        Me.TabControlPanel_FacteurSolaireVitrage.Controls.Add(Me.Label_FacteurSolaireVitrage1)
        Me.TabControlPanel_FacteurSolaireVitrage.Controls.Add(Me.Label_FacteurSolaireVitrage)
        Me.TabControlPanel_FacteurSolaireVitrage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_FacteurSolaireVitrage.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_FacteurSolaireVitrage.Name = "TabControlPanel_FacteurSolaireVitrage"
        Me.TabControlPanel_FacteurSolaireVitrage.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_FacteurSolaireVitrage.Size = New System.Drawing.Size(675, 481)
        Me.TabControlPanel_FacteurSolaireVitrage.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_FacteurSolaireVitrage.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_FacteurSolaireVitrage.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_FacteurSolaireVitrage.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_FacteurSolaireVitrage.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_FacteurSolaireVitrage.Style.GradientAngle = 90
        Me.TabControlPanel_FacteurSolaireVitrage.TabIndex = 26
        Me.TabControlPanel_FacteurSolaireVitrage.TabItem = Me.Tab_FacteurSolaireVitrage
        '
        'Label_FacteurSolaireVitrage1
        '
        Me.Label_FacteurSolaireVitrage1.BackColor = System.Drawing.Color.Transparent
        Me.Label_FacteurSolaireVitrage1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_FacteurSolaireVitrage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FacteurSolaireVitrage1.ForeColor = System.Drawing.Color.Black
        Me.Label_FacteurSolaireVitrage1.Location = New System.Drawing.Point(61, 78)
        Me.Label_FacteurSolaireVitrage1.Name = "Label_FacteurSolaireVitrage1"
        Me.Label_FacteurSolaireVitrage1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_FacteurSolaireVitrage1.Size = New System.Drawing.Size(483, 117)
        Me.Label_FacteurSolaireVitrage1.TabIndex = 424
        '
        'Label_FacteurSolaireVitrage
        '
        Me.Label_FacteurSolaireVitrage.BackColor = System.Drawing.Color.Transparent
        Me.Label_FacteurSolaireVitrage.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_FacteurSolaireVitrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FacteurSolaireVitrage.ForeColor = System.Drawing.Color.Black
        Me.Label_FacteurSolaireVitrage.Location = New System.Drawing.Point(2, 51)
        Me.Label_FacteurSolaireVitrage.Name = "Label_FacteurSolaireVitrage"
        Me.Label_FacteurSolaireVitrage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_FacteurSolaireVitrage.Size = New System.Drawing.Size(483, 22)
        Me.Label_FacteurSolaireVitrage.TabIndex = 423
        '
        'Tab_FacteurSolaireVitrage
        '
        Me.Tab_FacteurSolaireVitrage.AttachedControl = Me.TabControlPanel_FacteurSolaireVitrage
        Me.Tab_FacteurSolaireVitrage.Name = "Tab_FacteurSolaireVitrage"
        Me.Tab_FacteurSolaireVitrage.Text = "Facteur Solaire Vitrage"
        '
        'TabControlPanel_DTU39P3
        '
        Me.TabControlPanel_DTU39P3.AutoScroll = True
        Me.TabControlPanel_DTU39P3.Controls.Add(Me.Label_DTU39P3_1)
        Me.TabControlPanel_DTU39P3.Controls.Add(Me.Resultats_DTU39P3_1)
        Me.TabControlPanel_DTU39P3.Controls.Add(Me.Resultats_DTU39P3)
        Me.TabControlPanel_DTU39P3.Controls.Add(Me.Label6)
        Me.TabControlPanel_DTU39P3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_DTU39P3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_DTU39P3.Name = "TabControlPanel_DTU39P3"
        Me.TabControlPanel_DTU39P3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_DTU39P3.Size = New System.Drawing.Size(675, 481)
        Me.TabControlPanel_DTU39P3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_DTU39P3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_DTU39P3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_DTU39P3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_DTU39P3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_DTU39P3.Style.GradientAngle = 90
        Me.TabControlPanel_DTU39P3.TabIndex = 22
        Me.TabControlPanel_DTU39P3.TabItem = Me.Tab_DTU39P3
        '
        'Label_DTU39P3_1
        '
        Me.Label_DTU39P3_1.BackColor = System.Drawing.Color.Transparent
        Me.Label_DTU39P3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_DTU39P3_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_DTU39P3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_DTU39P3_1.Location = New System.Drawing.Point(5, 459)
        Me.Label_DTU39P3_1.Name = "Label_DTU39P3_1"
        Me.Label_DTU39P3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_DTU39P3_1.Size = New System.Drawing.Size(611, 27)
        Me.Label_DTU39P3_1.TabIndex = 420
        Me.Label_DTU39P3_1.Text = "Diagnostic selon la NF DTU39 P3 Chassis (Côté intérieur):"
        Me.Label_DTU39P3_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_DTU39P3_1.Visible = False
        '
        'Resultats_DTU39P3_1
        '
        Me.Resultats_DTU39P3_1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Resultats_DTU39P3_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_DTU39P3_1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Resultats_DTU39P3_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Resultats_DTU39P3_1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn161, Me.DataGridViewTextBoxColumn162})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Resultats_DTU39P3_1.DefaultCellStyle = DataGridViewCellStyle4
        Me.Resultats_DTU39P3_1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Resultats_DTU39P3_1.Location = New System.Drawing.Point(4, 497)
        Me.Resultats_DTU39P3_1.Name = "Resultats_DTU39P3_1"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_DTU39P3_1.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.Resultats_DTU39P3_1.RowHeadersVisible = False
        Me.Resultats_DTU39P3_1.RowHeadersWidth = 50
        Me.Resultats_DTU39P3_1.Size = New System.Drawing.Size(612, 377)
        Me.Resultats_DTU39P3_1.TabIndex = 419
        '
        'DataGridViewTextBoxColumn161
        '
        Me.DataGridViewTextBoxColumn161.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn161.Name = "DataGridViewTextBoxColumn161"
        Me.DataGridViewTextBoxColumn161.Width = 340
        '
        'DataGridViewTextBoxColumn162
        '
        Me.DataGridViewTextBoxColumn162.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn162.Name = "DataGridViewTextBoxColumn162"
        Me.DataGridViewTextBoxColumn162.Width = 268
        '
        'Resultats_DTU39P3
        '
        Me.Resultats_DTU39P3.AllowUserToAddRows = False
        Me.Resultats_DTU39P3.AllowUserToDeleteRows = False
        Me.Resultats_DTU39P3.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Resultats_DTU39P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_DTU39P3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Resultats_DTU39P3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Resultats_DTU39P3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Resultats_DTU39P3.DefaultCellStyle = DataGridViewCellStyle7
        Me.Resultats_DTU39P3.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Resultats_DTU39P3.Location = New System.Drawing.Point(6, 63)
        Me.Resultats_DTU39P3.Name = "Resultats_DTU39P3"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_DTU39P3.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.Resultats_DTU39P3.RowHeadersVisible = False
        Me.Resultats_DTU39P3.RowHeadersWidth = 50
        Me.Resultats_DTU39P3.Size = New System.Drawing.Size(610, 404)
        Me.Resultats_DTU39P3.TabIndex = 418
        Me.Resultats_DTU39P3.Visible = False
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.Width = 340
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.Width = 265
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(6, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(610, 28)
        Me.Label6.TabIndex = 417
        Me.Label6.Text = "Diagnostic selon la NF DTU39 P3 Chassis (Côté extérieur):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label6.Visible = False
        '
        'Tab_DTU39P3
        '
        Me.Tab_DTU39P3.AttachedControl = Me.TabControlPanel_DTU39P3
        Me.Tab_DTU39P3.Name = "Tab_DTU39P3"
        Me.Tab_DTU39P3.Text = "DTU39"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.Label_Resultats_Temperature1)
        Me.TabControlPanel8.Controls.Add(Me.Label_Resultats_Temperature)
        Me.TabControlPanel8.Controls.Add(Me.Resultats_Temperature)
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(675, 481)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 21
        Me.TabControlPanel8.TabItem = Me.Tab_TemperaturesMaximales
        '
        'Label_Resultats_Temperature1
        '
        Me.Label_Resultats_Temperature1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Resultats_Temperature1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Resultats_Temperature1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Resultats_Temperature1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Resultats_Temperature1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Resultats_Temperature1.Location = New System.Drawing.Point(6, 362)
        Me.Label_Resultats_Temperature1.Name = "Label_Resultats_Temperature1"
        Me.Label_Resultats_Temperature1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Resultats_Temperature1.Size = New System.Drawing.Size(652, 117)
        Me.Label_Resultats_Temperature1.TabIndex = 423
        '
        'Label_Resultats_Temperature
        '
        Me.Label_Resultats_Temperature.BackColor = System.Drawing.Color.Transparent
        Me.Label_Resultats_Temperature.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Resultats_Temperature.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Resultats_Temperature.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Resultats_Temperature.Location = New System.Drawing.Point(6, 219)
        Me.Label_Resultats_Temperature.Name = "Label_Resultats_Temperature"
        Me.Label_Resultats_Temperature.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Resultats_Temperature.Size = New System.Drawing.Size(624, 143)
        Me.Label_Resultats_Temperature.TabIndex = 422
        '
        'Resultats_Temperature
        '
        Me.Resultats_Temperature.AllowUserToAddRows = False
        Me.Resultats_Temperature.AllowUserToDeleteRows = False
        Me.Resultats_Temperature.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Resultats_Temperature.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_Temperature.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.Resultats_Temperature.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Resultats_Temperature.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54, Me.Column15})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Resultats_Temperature.DefaultCellStyle = DataGridViewCellStyle10
        Me.Resultats_Temperature.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Resultats_Temperature.Location = New System.Drawing.Point(8, 0)
        Me.Resultats_Temperature.Name = "Resultats_Temperature"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_Temperature.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.Resultats_Temperature.RowHeadersVisible = False
        Me.Resultats_Temperature.RowHeadersWidth = 50
        Me.Resultats_Temperature.Size = New System.Drawing.Size(622, 217)
        Me.Resultats_Temperature.TabIndex = 48
        Me.Resultats_Temperature.Visible = False
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.Width = 198
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.Width = 84
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Width = 84
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.Width = 84
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.Width = 84
        '
        'Column15
        '
        Me.Column15.HeaderText = "Column6"
        Me.Column15.Name = "Column15"
        Me.Column15.Width = 84
        '
        'Tab_TemperaturesMaximales
        '
        Me.Tab_TemperaturesMaximales.AttachedControl = Me.TabControlPanel8
        Me.Tab_TemperaturesMaximales.Name = "Tab_TemperaturesMaximales"
        Me.Tab_TemperaturesMaximales.Text = "Températures Maximales"
        '
        'TabControlPanel_PDF
        '
        Me.TabControlPanel_PDF.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlPanel_PDF.Controls.Add(Me.cboResultat)
        Me.TabControlPanel_PDF.Controls.Add(Me.pdfSumatra)
        Me.TabControlPanel_PDF.Controls.Add(Me.rtfResultats)
        Me.TabControlPanel_PDF.Controls.Add(Me.rtfDonnees)
        Me.TabControlPanel_PDF.Controls.Add(Me.cmdResultat)
        Me.TabControlPanel_PDF.Controls.Add(Me.WebBrowser1)
        Me.TabControlPanel_PDF.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_PDF.Name = "TabControlPanel_PDF"
        Me.TabControlPanel_PDF.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_PDF.Size = New System.Drawing.Size(675, 481)
        Me.TabControlPanel_PDF.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_PDF.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_PDF.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_PDF.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_PDF.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_PDF.Style.GradientAngle = 90
        Me.TabControlPanel_PDF.TabIndex = 39
        Me.TabControlPanel_PDF.TabItem = Me.Tab_PDF
        '
        'pdfSumatra
        '
        Me.pdfSumatra.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pdfSumatra.Location = New System.Drawing.Point(1, 2)
        Me.pdfSumatra.Name = "pdfSumatra"
        Me.pdfSumatra.Size = New System.Drawing.Size(673, 479)
        Me.pdfSumatra.TabIndex = 496
        '
        'rtfResultats
        '
        Me.rtfResultats.Location = New System.Drawing.Point(366, 340)
        Me.rtfResultats.Name = "rtfResultats"
        Me.rtfResultats.ReadOnly = True
        Me.rtfResultats.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfResultats.Size = New System.Drawing.Size(42, 25)
        Me.rtfResultats.TabIndex = 494
        Me.rtfResultats.Text = "Resultats"
        Me.rtfResultats.Visible = False
        '
        'rtfDonnees
        '
        Me.rtfDonnees.Location = New System.Drawing.Point(253, 340)
        Me.rtfDonnees.Name = "rtfDonnees"
        Me.rtfDonnees.Size = New System.Drawing.Size(97, 25)
        Me.rtfDonnees.TabIndex = 493
        Me.rtfDonnees.Text = "RichTextBox1"
        Me.rtfDonnees.Visible = False
        '
        'cmdResultat
        '
        Me.cmdResultat.BackColor = System.Drawing.SystemColors.Control
        Me.cmdResultat.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdResultat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResultat.Location = New System.Drawing.Point(41, 135)
        Me.cmdResultat.Name = "cmdResultat"
        Me.cmdResultat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdResultat.Size = New System.Drawing.Size(64, 25)
        Me.cmdResultat.TabIndex = 491
        Me.cmdResultat.Text = "Imprimer"
        Me.cmdResultat.UseVisualStyleBackColor = False
        Me.cmdResultat.Visible = False
        '
        'cboResultat
        '
        Me.cboResultat.BackColor = System.Drawing.SystemColors.Window
        Me.cboResultat.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboResultat.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboResultat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboResultat.Location = New System.Drawing.Point(1, 1)
        Me.cboResultat.Name = "cboResultat"
        Me.cboResultat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboResultat.Size = New System.Drawing.Size(673, 21)
        Me.cboResultat.TabIndex = 490
        Me.cboResultat.Text = "Affichage des données"
        Me.cboResultat.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.BackColor = System.Drawing.SystemColors.Control
        Me.WebBrowser1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.WebBrowser1.Cursor = System.Windows.Forms.Cursors.Default
        Me.WebBrowser1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WebBrowser1.Location = New System.Drawing.Point(437, 340)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WebBrowser1.Size = New System.Drawing.Size(55, 25)
        Me.WebBrowser1.TabIndex = 495
        Me.WebBrowser1.TabStop = False
        Me.WebBrowser1.Visible = False
        '
        'Tab_PDF
        '
        Me.Tab_PDF.AttachedControl = Me.TabControlPanel_PDF
        Me.Tab_PDF.Name = "Tab_PDF"
        Me.Tab_PDF.Text = "PDF"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.GroupPanel3)
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(675, 481)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 17
        '
        'GroupPanel3
        '
        Me.GroupPanel3.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Location = New System.Drawing.Point(4, 117)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(516, 138)
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel3.TabIndex = 489
        '
        'Tab_resultats
        '
        Me.Tab_resultats.AttachedControl = Me.TabControlPanel_resultats
        Me.Tab_resultats.Name = "Tab_resultats"
        Me.Tab_resultats.Text = "résultats "
        '
        'TabControlPanel_Outlis
        '
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkAcoustique)
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkAssemblageVitrage)
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkEpaisseurNeigeEtVent)
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkFeuilletesEpais)
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkPlancherdeVerre)
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkEtagere)
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkStore)
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkSolarFactorXP50)
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkRisquedeCondensation)
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkAquarium)
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkRaidisseurVerre)
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkAtelierVerre)
        Me.TabControlPanel_Outlis.Controls.Add(Me.chkEpaisseurDTU39)
        Me.TabControlPanel_Outlis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Outlis.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Outlis.Name = "TabControlPanel_Outlis"
        Me.TabControlPanel_Outlis.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Outlis.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_Outlis.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_Outlis.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Outlis.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Outlis.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_Outlis.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Outlis.Style.GradientAngle = 90
        Me.TabControlPanel_Outlis.TabIndex = 34
        Me.TabControlPanel_Outlis.TabItem = Me.Tab_Outlis
        '
        'chkAcoustique
        '
        Me.chkAcoustique.BackColor = System.Drawing.Color.Transparent
        Me.chkAcoustique.Enabled = False
        Me.chkAcoustique.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAcoustique.Location = New System.Drawing.Point(384, 239)
        Me.chkAcoustique.Name = "chkAcoustique"
        Me.chkAcoustique.Size = New System.Drawing.Size(301, 23)
        Me.chkAcoustique.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkAcoustique.TabIndex = 100
        Me.chkAcoustique.Text = "A&coustique"
        Me.chkAcoustique.Visible = False
        '
        'chkAssemblageVitrage
        '
        Me.chkAssemblageVitrage.BackColor = System.Drawing.Color.Transparent
        Me.chkAssemblageVitrage.Enabled = False
        Me.chkAssemblageVitrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAssemblageVitrage.Location = New System.Drawing.Point(49, 199)
        Me.chkAssemblageVitrage.Name = "chkAssemblageVitrage"
        Me.chkAssemblageVitrage.Size = New System.Drawing.Size(329, 23)
        Me.chkAssemblageVitrage.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkAssemblageVitrage.TabIndex = 99
        Me.chkAssemblageVitrage.Text = "A&ssemblage vitrage"
        Me.chkAssemblageVitrage.Visible = False
        '
        'chkEpaisseurNeigeEtVent
        '
        Me.chkEpaisseurNeigeEtVent.BackColor = System.Drawing.Color.Transparent
        Me.chkEpaisseurNeigeEtVent.Enabled = False
        Me.chkEpaisseurNeigeEtVent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEpaisseurNeigeEtVent.Location = New System.Drawing.Point(384, 131)
        Me.chkEpaisseurNeigeEtVent.Name = "chkEpaisseurNeigeEtVent"
        Me.chkEpaisseurNeigeEtVent.Size = New System.Drawing.Size(318, 23)
        Me.chkEpaisseurNeigeEtVent.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkEpaisseurNeigeEtVent.TabIndex = 98
        Me.chkEpaisseurNeigeEtVent.Text = "Epaisseur &Neige et Vent"
        Me.chkEpaisseurNeigeEtVent.Visible = False
        '
        'chkFeuilletesEpais
        '
        Me.chkFeuilletesEpais.BackColor = System.Drawing.Color.Transparent
        Me.chkFeuilletesEpais.Enabled = False
        Me.chkFeuilletesEpais.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFeuilletesEpais.Location = New System.Drawing.Point(49, 235)
        Me.chkFeuilletesEpais.Name = "chkFeuilletesEpais"
        Me.chkFeuilletesEpais.Size = New System.Drawing.Size(334, 23)
        Me.chkFeuilletesEpais.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkFeuilletesEpais.TabIndex = 97
        Me.chkFeuilletesEpais.Text = "&Feuilletés épais"
        Me.chkFeuilletesEpais.Visible = False
        '
        'chkPlancherdeVerre
        '
        Me.chkPlancherdeVerre.BackColor = System.Drawing.Color.Transparent
        Me.chkPlancherdeVerre.Enabled = False
        Me.chkPlancherdeVerre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPlancherdeVerre.Location = New System.Drawing.Point(49, 274)
        Me.chkPlancherdeVerre.Name = "chkPlancherdeVerre"
        Me.chkPlancherdeVerre.Size = New System.Drawing.Size(334, 23)
        Me.chkPlancherdeVerre.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkPlancherdeVerre.TabIndex = 96
        Me.chkPlancherdeVerre.Text = "&Plancher de verre"
        Me.chkPlancherdeVerre.Visible = False
        '
        'chkEtagere
        '
        Me.chkEtagere.BackColor = System.Drawing.Color.Transparent
        Me.chkEtagere.Enabled = False
        Me.chkEtagere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEtagere.Location = New System.Drawing.Point(384, 70)
        Me.chkEtagere.Name = "chkEtagere"
        Me.chkEtagere.Size = New System.Drawing.Size(265, 23)
        Me.chkEtagere.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkEtagere.TabIndex = 95
        Me.chkEtagere.Text = "E&tagère"
        Me.chkEtagere.Visible = False
        '
        'chkStore
        '
        Me.chkStore.BackColor = System.Drawing.Color.Transparent
        Me.chkStore.Enabled = False
        Me.chkStore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStore.Location = New System.Drawing.Point(384, 164)
        Me.chkStore.Name = "chkStore"
        Me.chkStore.Size = New System.Drawing.Size(262, 23)
        Me.chkStore.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkStore.TabIndex = 94
        Me.chkStore.Text = "St&ore..."
        Me.chkStore.Visible = False
        '
        'chkSolarFactorXP50
        '
        Me.chkSolarFactorXP50.BackColor = System.Drawing.Color.Transparent
        Me.chkSolarFactorXP50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSolarFactorXP50.Location = New System.Drawing.Point(49, 130)
        Me.chkSolarFactorXP50.Name = "chkSolarFactorXP50"
        Me.chkSolarFactorXP50.Size = New System.Drawing.Size(265, 23)
        Me.chkSolarFactorXP50.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkSolarFactorXP50.TabIndex = 93
        Me.chkSolarFactorXP50.Text = "Facteur solaire XP P50-777"
        '
        'chkRisquedeCondensation
        '
        Me.chkRisquedeCondensation.BackColor = System.Drawing.Color.Transparent
        Me.chkRisquedeCondensation.Enabled = False
        Me.chkRisquedeCondensation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRisquedeCondensation.Location = New System.Drawing.Point(49, 165)
        Me.chkRisquedeCondensation.Name = "chkRisquedeCondensation"
        Me.chkRisquedeCondensation.Size = New System.Drawing.Size(265, 23)
        Me.chkRisquedeCondensation.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkRisquedeCondensation.TabIndex = 93
        Me.chkRisquedeCondensation.Text = "&Risque de condensation"
        Me.chkRisquedeCondensation.Visible = False
        '
        'chkAquarium
        '
        Me.chkAquarium.BackColor = System.Drawing.Color.Transparent
        Me.chkAquarium.Enabled = False
        Me.chkAquarium.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAquarium.Location = New System.Drawing.Point(384, 99)
        Me.chkAquarium.Name = "chkAquarium"
        Me.chkAquarium.Size = New System.Drawing.Size(265, 23)
        Me.chkAquarium.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkAquarium.TabIndex = 92
        Me.chkAquarium.Text = "A&quarium"
        Me.chkAquarium.Visible = False
        '
        'chkRaidisseurVerre
        '
        Me.chkRaidisseurVerre.BackColor = System.Drawing.Color.Transparent
        Me.chkRaidisseurVerre.Enabled = False
        Me.chkRaidisseurVerre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRaidisseurVerre.Location = New System.Drawing.Point(384, 200)
        Me.chkRaidisseurVerre.Name = "chkRaidisseurVerre"
        Me.chkRaidisseurVerre.Size = New System.Drawing.Size(301, 23)
        Me.chkRaidisseurVerre.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkRaidisseurVerre.TabIndex = 91
        Me.chkRaidisseurVerre.Text = "Rai&disseur verre"
        Me.chkRaidisseurVerre.Visible = False
        '
        'chkAtelierVerre
        '
        Me.chkAtelierVerre.BackColor = System.Drawing.Color.Transparent
        Me.chkAtelierVerre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
    Friend WithEvents DataGridViewTextBoxColumn69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn70 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn71 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn161 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn162 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn67 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn68 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label_DTU39P3_1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkSolarFactorXP50 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkStore As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkEtagere As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPlancherdeVerre As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkFeuilletesEpais As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkEpaisseurNeigeEtVent As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAcoustique As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAssemblageVitrage As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAquarium As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkRaidisseurVerre As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAtelierVerre As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkEpaisseurDTU39 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkRisquedeCondensation As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabControlPanel_Outlis As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents Tab_Outlis As DevComponents.DotNetBar.TabItem
End Class
