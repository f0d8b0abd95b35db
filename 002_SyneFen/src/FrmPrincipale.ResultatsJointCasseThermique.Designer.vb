Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Label_CoefficientUVitrage_Title.Location = New System.Drawing.Point(5, 9)
        Label_CoefficientUVitrage_Title.Name = "Label_CoefficientUVitrage_Title"
        Label_CoefficientUVitrage_Title.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label_CoefficientUVitrage_Title.Size = New System.Drawing.Size(555, 27)
        Label_CoefficientUVitrage_Title.TabIndex = 424
        Label_CoefficientUVitrage.BackColor = System.Drawing.Color.Transparent
        Label_CoefficientUVitrage.Cursor = System.Windows.Forms.Cursors.Default
        Label_CoefficientUVitrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_CoefficientUVitrage.ForeColor = System.Drawing.Color.Black
        Label_CoefficientUVitrage.Location = New System.Drawing.Point(33, 36)
        Label_CoefficientUVitrage.Name = "Label_CoefficientUVitrage"
        Label_CoefficientUVitrage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label_CoefficientUVitrage.Size = New System.Drawing.Size(555, 189)
        Label_CoefficientUVitrage.TabIndex = 423
        Tab_CoefficientUVitrage.AttachedControl = Me.TabControlPanel_CoefficientUVitrage
        Tab_CoefficientUVitrage.Name = "Tab_CoefficientUVitrage"
        Tab_CoefficientUVitrage.Text = "Coefficient U Vitrage"
        '
        'TabControlPanel_Jointdescellement
        '
        Me.TabControlPanel_Jointdescellement.AutoScroll = True
        Me.TabControlPanel_Jointdescellement.Controls.Add(Me.LabelX3)
        Me.TabControlPanel_Jointdescellement.Controls.Add(Me.Data_Jointdescellement2)
        Me.TabControlPanel_Jointdescellement.Controls.Add(Me.Label_TitleJointdescellement)
        Me.TabControlPanel_Jointdescellement.Controls.Add(Me.Label_ResultJointdescellement)
        Me.TabControlPanel_Jointdescellement.Controls.Add(Me.LabelX2)
        Me.TabControlPanel_Jointdescellement.Controls.Add(Me.LabelX1)
        Me.TabControlPanel_Jointdescellement.Controls.Add(Me.Label_Jointdescellement)
        Me.TabControlPanel_Jointdescellement.Controls.Add(Me.Data_Jointdescellement1)
        Me.TabControlPanel_Jointdescellement.Controls.Add(Me.Data_Jointdescellement)
        Me.TabControlPanel_Jointdescellement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Jointdescellement.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Jointdescellement.Name = "TabControlPanel_Jointdescellement"
        Me.TabControlPanel_Jointdescellement.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Jointdescellement.Size = New System.Drawing.Size(675, 481)
        Me.TabControlPanel_Jointdescellement.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_Jointdescellement.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Jointdescellement.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Jointdescellement.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_Jointdescellement.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Jointdescellement.Style.GradientAngle = 90
        Me.TabControlPanel_Jointdescellement.TabIndex = 33
        Me.TabControlPanel_Jointdescellement.TabItem = Me.Tab_Jointdescellement
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(8, 502)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(608, 31)
        Me.LabelX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX3.TabIndex = 608
        Me.LabelX3.Text = "Pression dans les lames de gaz"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Data_Jointdescellement2
        '
        Me.Data_Jointdescellement2.AllowUserToAddRows = False
        Me.Data_Jointdescellement2.AllowUserToDeleteRows = False
        Me.Data_Jointdescellement2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Data_Jointdescellement2.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_Jointdescellement2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.Data_Jointdescellement2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Jointdescellement2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn110, Me.DataGridViewTextBoxColumn111, Me.DataGridViewTextBoxColumn124, Me.Column22, Me.Column23})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Data_Jointdescellement2.DefaultCellStyle = DataGridViewCellStyle23
        Me.Data_Jointdescellement2.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Data_Jointdescellement2.Location = New System.Drawing.Point(4, 531)
        Me.Data_Jointdescellement2.Name = "Data_Jointdescellement2"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_Jointdescellement2.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.Data_Jointdescellement2.RowHeadersVisible = False
        Me.Data_Jointdescellement2.RowHeadersWidth = 50
        Me.Data_Jointdescellement2.Size = New System.Drawing.Size(613, 207)
        Me.Data_Jointdescellement2.TabIndex = 607
        Me.Data_Jointdescellement2.Visible = False
        '
        'DataGridViewTextBoxColumn110
        '
        Me.DataGridViewTextBoxColumn110.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn110.Name = "DataGridViewTextBoxColumn110"
        Me.DataGridViewTextBoxColumn110.Width = 170
        '
        'DataGridViewTextBoxColumn111
        '
        Me.DataGridViewTextBoxColumn111.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn111.Name = "DataGridViewTextBoxColumn111"
        Me.DataGridViewTextBoxColumn111.Width = 160
        '
        'DataGridViewTextBoxColumn124
        '
        Me.DataGridViewTextBoxColumn124.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn124.Name = "DataGridViewTextBoxColumn124"
        Me.DataGridViewTextBoxColumn124.Width = 160
        '
        'Column22
        '
        Me.Column22.HeaderText = "Column4"
        Me.Column22.Name = "Column22"
        Me.Column22.Width = 160
        '
        'Column23
        '
        Me.Column23.HeaderText = "Column5"
        Me.Column23.Name = "Column23"
        Me.Column23.Width = 160
        '
        'Label_TitleJointdescellement
        '
        Me.Label_TitleJointdescellement.BackColor = System.Drawing.Color.Transparent
        Me.Label_TitleJointdescellement.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_TitleJointdescellement.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TitleJointdescellement.ForeColor = System.Drawing.Color.Black
        Me.Label_TitleJointdescellement.Location = New System.Drawing.Point(10, 507)
        Me.Label_TitleJointdescellement.Name = "Label_TitleJointdescellement"
        Me.Label_TitleJointdescellement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_TitleJointdescellement.Size = New System.Drawing.Size(530, 22)
        Me.Label_TitleJointdescellement.TabIndex = 604
        '
        'Label_ResultJointdescellement
        '
        Me.Label_ResultJointdescellement.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultJointdescellement.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultJointdescellement.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultJointdescellement.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultJointdescellement.Location = New System.Drawing.Point(124, 744)
        Me.Label_ResultJointdescellement.Name = "Label_ResultJointdescellement"
        Me.Label_ResultJointdescellement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultJointdescellement.Size = New System.Drawing.Size(416, 93)
        Me.Label_ResultJointdescellement.TabIndex = 603
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(8, 259)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(608, 31)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX2.TabIndex = 601
        Me.LabelX2.Text = "Températures Maximales"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(5, 1)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(611, 31)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX1.TabIndex = 600
        Me.LabelX1.Text = "Contraintes et Flèches NV 65"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Label_Jointdescellement
        '
        Me.Label_Jointdescellement.BackColor = System.Drawing.Color.Transparent
        Me.Label_Jointdescellement.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Jointdescellement.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Jointdescellement.ForeColor = System.Drawing.Color.Black
        Me.Label_Jointdescellement.Location = New System.Drawing.Point(10, 529)
        Me.Label_Jointdescellement.Name = "Label_Jointdescellement"
        Me.Label_Jointdescellement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Jointdescellement.Size = New System.Drawing.Size(117, 93)
        Me.Label_Jointdescellement.TabIndex = 477
        Me.Label_Jointdescellement.Visible = False
        '
        'Data_Jointdescellement1
        '
        Me.Data_Jointdescellement1.AllowUserToAddRows = False
        Me.Data_Jointdescellement1.AllowUserToDeleteRows = False
        Me.Data_Jointdescellement1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Data_Jointdescellement1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_Jointdescellement1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.Data_Jointdescellement1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Jointdescellement1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn96, Me.DataGridViewTextBoxColumn97, Me.DataGridViewTextBoxColumn98, Me.DataGridViewTextBoxColumn99, Me.DataGridViewTextBoxColumn100, Me.DataGridViewTextBoxColumn101})
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Data_Jointdescellement1.DefaultCellStyle = DataGridViewCellStyle26
        Me.Data_Jointdescellement1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Data_Jointdescellement1.Location = New System.Drawing.Point(4, 288)
        Me.Data_Jointdescellement1.Name = "Data_Jointdescellement1"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_Jointdescellement1.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.Data_Jointdescellement1.RowHeadersVisible = False
        Me.Data_Jointdescellement1.RowHeadersWidth = 50
        Me.Data_Jointdescellement1.Size = New System.Drawing.Size(613, 207)
        Me.Data_Jointdescellement1.TabIndex = 476
        Me.Data_Jointdescellement1.Visible = False
        '
        'DataGridViewTextBoxColumn96
        '
        Me.DataGridViewTextBoxColumn96.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        Me.DataGridViewTextBoxColumn96.Width = 170
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        Me.DataGridViewTextBoxColumn97.Width = 88
        '
        'DataGridViewTextBoxColumn98
        '
        Me.DataGridViewTextBoxColumn98.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        Me.DataGridViewTextBoxColumn98.Width = 88
        '
        'DataGridViewTextBoxColumn99
        '
        Me.DataGridViewTextBoxColumn99.HeaderText = "Column16"
        Me.DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        Me.DataGridViewTextBoxColumn99.Width = 88
        '
        'DataGridViewTextBoxColumn100
        '
        Me.DataGridViewTextBoxColumn100.HeaderText = "Column17"
        Me.DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        Me.DataGridViewTextBoxColumn100.Width = 88
        '
        'DataGridViewTextBoxColumn101
        '
        Me.DataGridViewTextBoxColumn101.HeaderText = "Column18"
        Me.DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        Me.DataGridViewTextBoxColumn101.Width = 88
        '
        'Data_Jointdescellement
        '
        Me.Data_Jointdescellement.AllowUserToAddRows = False
        Me.Data_Jointdescellement.AllowUserToDeleteRows = False
        Me.Data_Jointdescellement.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Data_Jointdescellement.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_Jointdescellement.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.Data_Jointdescellement.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_Jointdescellement.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn93, Me.DataGridViewTextBoxColumn94, Me.DataGridViewTextBoxColumn95, Me.Column16, Me.Column17, Me.Column18})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Data_Jointdescellement.DefaultCellStyle = DataGridViewCellStyle29
        Me.Data_Jointdescellement.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Data_Jointdescellement.Location = New System.Drawing.Point(5, 38)
        Me.Data_Jointdescellement.Name = "Data_Jointdescellement"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_Jointdescellement.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.Data_Jointdescellement.RowHeadersVisible = False
        Me.Data_Jointdescellement.RowHeadersWidth = 50
        Me.Data_Jointdescellement.Size = New System.Drawing.Size(611, 215)
        Me.Data_Jointdescellement.TabIndex = 475
        Me.Data_Jointdescellement.Visible = False
        '
        'DataGridViewTextBoxColumn93
        '
        Me.DataGridViewTextBoxColumn93.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        Me.DataGridViewTextBoxColumn93.Width = 160
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.Width = 89
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        Me.DataGridViewTextBoxColumn95.Width = 89
        '
        'Column16
        '
        Me.Column16.HeaderText = "Column16"
        Me.Column16.Name = "Column16"
        Me.Column16.Width = 89
        '
        'Column17
        '
        Me.Column17.HeaderText = "Column17"
        Me.Column17.Name = "Column17"
        Me.Column17.Width = 89
        '
        'Column18
        '
        Me.Column18.HeaderText = "Column18"
        Me.Column18.Name = "Column18"
        Me.Column18.Width = 89
        '
        'Tab_Jointdescellement
        '
        Me.Tab_Jointdescellement.AttachedControl = Me.TabControlPanel_Jointdescellement
        Me.Tab_Jointdescellement.Name = "Tab_Jointdescellement"
        Me.Tab_Jointdescellement.Text = "Joint de scellement"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.Label11)
        Me.TabControlPanel5.Controls.Add(Me.Label_CasseThermique4)
        Me.TabControlPanel5.Controls.Add(Me.Resultats_CasseThermique4)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(675, 481)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 38
        Me.TabControlPanel5.TabItem = Me.Tab_Verre4
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(9, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(339, 25)
        Me.Label11.TabIndex = 478
        Me.Label11.Text = "Verre 1:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Visible = False
        '
        'Label_CasseThermique4
        '
        Me.Label_CasseThermique4.BackColor = System.Drawing.Color.Transparent
        Me.Label_CasseThermique4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_CasseThermique4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CasseThermique4.ForeColor = System.Drawing.Color.Black
        Me.Label_CasseThermique4.Location = New System.Drawing.Point(7, 297)
        Me.Label_CasseThermique4.Name = "Label_CasseThermique4"
        Me.Label_CasseThermique4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_CasseThermique4.Size = New System.Drawing.Size(623, 162)
        Me.Label_CasseThermique4.TabIndex = 476
        Me.Label_CasseThermique4.Text = "VI DU"
        Me.Label_CasseThermique4.Visible = False
        '
        'Resultats_CasseThermique4
        '
        Me.Resultats_CasseThermique4.AllowUserToAddRows = False
        Me.Resultats_CasseThermique4.AllowUserToDeleteRows = False
        Me.Resultats_CasseThermique4.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Resultats_CasseThermique4.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_CasseThermique4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.Resultats_CasseThermique4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Resultats_CasseThermique4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn153, Me.DataGridViewTextBoxColumn154, Me.DataGridViewTextBoxColumn155, Me.DataGridViewTextBoxColumn156, Me.DataGridViewTextBoxColumn157})
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Resultats_CasseThermique4.DefaultCellStyle = DataGridViewCellStyle32
        Me.Resultats_CasseThermique4.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Resultats_CasseThermique4.Location = New System.Drawing.Point(6, 34)
        Me.Resultats_CasseThermique4.Name = "Resultats_CasseThermique4"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_CasseThermique4.RowHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.Resultats_CasseThermique4.RowHeadersVisible = False
        Me.Resultats_CasseThermique4.RowHeadersWidth = 50
        Me.Resultats_CasseThermique4.Size = New System.Drawing.Size(624, 255)
        Me.Resultats_CasseThermique4.TabIndex = 475
        Me.Resultats_CasseThermique4.Visible = False
        '
        'DataGridViewTextBoxColumn153
        '
        Me.DataGridViewTextBoxColumn153.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn153.Name = "DataGridViewTextBoxColumn153"
        Me.DataGridViewTextBoxColumn153.Width = 180
        '
        'DataGridViewTextBoxColumn154
        '
        Me.DataGridViewTextBoxColumn154.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn154.Name = "DataGridViewTextBoxColumn154"
        Me.DataGridViewTextBoxColumn154.Width = 110
        '
        'DataGridViewTextBoxColumn155
        '
        Me.DataGridViewTextBoxColumn155.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn155.Name = "DataGridViewTextBoxColumn155"
        Me.DataGridViewTextBoxColumn155.Width = 110
        '
        'DataGridViewTextBoxColumn156
        '
        Me.DataGridViewTextBoxColumn156.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn156.Name = "DataGridViewTextBoxColumn156"
        Me.DataGridViewTextBoxColumn156.Width = 110
        '
        'DataGridViewTextBoxColumn157
        '
        Me.DataGridViewTextBoxColumn157.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn157.Name = "DataGridViewTextBoxColumn157"
        Me.DataGridViewTextBoxColumn157.Width = 110
        '
        'Tab_Verre4
        '
        Me.Tab_Verre4.AttachedControl = Me.TabControlPanel5
        Me.Tab_Verre4.Name = "Tab_Verre4"
        Me.Tab_Verre4.Text = "Casse Thermique"
        '
        'TabControlPanel_CasseThermique
        '
        Me.TabControlPanel_CasseThermique.AutoScroll = True
        Me.TabControlPanel_CasseThermique.Controls.Add(Me.Label_CasseThermique3)
        Me.TabControlPanel_CasseThermique.Controls.Add(Me.Label_CasseThermique1)
        Me.TabControlPanel_CasseThermique.Controls.Add(Me.Label_CasseThermique2)
        Me.TabControlPanel_CasseThermique.Controls.Add(Me.Resultats_CasseThermique3)
        Me.TabControlPanel_CasseThermique.Controls.Add(Me.Resultats_CasseThermique1)
        Me.TabControlPanel_CasseThermique.Controls.Add(Me.Resultats_CasseThermique2)
        Me.TabControlPanel_CasseThermique.Controls.Add(Me.Label_CaseThermique)
        Me.TabControlPanel_CasseThermique.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_CasseThermique.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_CasseThermique.Name = "TabControlPanel_CasseThermique"
        Me.TabControlPanel_CasseThermique.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_CasseThermique.Size = New System.Drawing.Size(675, 481)
        Me.TabControlPanel_CasseThermique.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_CasseThermique.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_CasseThermique.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_CasseThermique.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_CasseThermique.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_CasseThermique.Style.GradientAngle = 90
        Me.TabControlPanel_CasseThermique.TabIndex = 32
        Me.TabControlPanel_CasseThermique.TabItem = Me.Tab_CasseThermique
        '
        'Label_CasseThermique3
        '
        Me.Label_CasseThermique3.BackColor = System.Drawing.Color.Transparent
        Me.Label_CasseThermique3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_CasseThermique3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CasseThermique3.ForeColor = System.Drawing.Color.Black
        Me.Label_CasseThermique3.Location = New System.Drawing.Point(13, 452)
        Me.Label_CasseThermique3.Name = "Label_CasseThermique3"
        Me.Label_CasseThermique3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_CasseThermique3.Size = New System.Drawing.Size(339, 16)
        Me.Label_CasseThermique3.TabIndex = 478
        Me.Label_CasseThermique3.Text = "Verre 3:"
        Me.Label_CasseThermique3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_CasseThermique3.Visible = False
        '
        'Label_CasseThermique1
        '
        Me.Label_CasseThermique1.BackColor = System.Drawing.Color.Transparent
        Me.Label_CasseThermique1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_CasseThermique1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CasseThermique1.ForeColor = System.Drawing.Color.Black
        Me.Label_CasseThermique1.Location = New System.Drawing.Point(16, -1)
        Me.Label_CasseThermique1.Name = "Label_CasseThermique1"
        Me.Label_CasseThermique1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_CasseThermique1.Size = New System.Drawing.Size(339, 25)
        Me.Label_CasseThermique1.TabIndex = 477
        Me.Label_CasseThermique1.Text = "Verre 1:"
        Me.Label_CasseThermique1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_CasseThermique1.Visible = False
        '
        'Label_CasseThermique2
        '
        Me.Label_CasseThermique2.BackColor = System.Drawing.Color.Transparent
        Me.Label_CasseThermique2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_CasseThermique2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CasseThermique2.ForeColor = System.Drawing.Color.Black
        Me.Label_CasseThermique2.Location = New System.Drawing.Point(13, 223)
        Me.Label_CasseThermique2.Name = "Label_CasseThermique2"
        Me.Label_CasseThermique2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_CasseThermique2.Size = New System.Drawing.Size(339, 25)
        Me.Label_CasseThermique2.TabIndex = 476
        Me.Label_CasseThermique2.Text = "Verre 2:"
        Me.Label_CasseThermique2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_CasseThermique2.Visible = False
        '
        'Resultats_CasseThermique3
        '
        Me.Resultats_CasseThermique3.AllowUserToAddRows = False
        Me.Resultats_CasseThermique3.AllowUserToDeleteRows = False
        Me.Resultats_CasseThermique3.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Resultats_CasseThermique3.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_CasseThermique3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.Resultats_CasseThermique3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Resultats_CasseThermique3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn165, Me.DataGridViewTextBoxColumn166, Me.DataGridViewTextBoxColumn167, Me.DataGridViewTextBoxColumn168, Me.DataGridViewTextBoxColumn169, Me.DataGridViewTextBoxColumn170})
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Resultats_CasseThermique3.DefaultCellStyle = DataGridViewCellStyle35
        Me.Resultats_CasseThermique3.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Resultats_CasseThermique3.Location = New System.Drawing.Point(12, 475)
        Me.Resultats_CasseThermique3.Name = "Resultats_CasseThermique3"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_CasseThermique3.RowHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.Resultats_CasseThermique3.RowHeadersVisible = False
        Me.Resultats_CasseThermique3.RowHeadersWidth = 50
        Me.Resultats_CasseThermique3.Size = New System.Drawing.Size(604, 198)
        Me.Resultats_CasseThermique3.TabIndex = 475
        Me.Resultats_CasseThermique3.Visible = False
        '
        'DataGridViewTextBoxColumn165
        '
        Me.DataGridViewTextBoxColumn165.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn165.Name = "DataGridViewTextBoxColumn165"
        Me.DataGridViewTextBoxColumn165.Width = 101
        '
        'DataGridViewTextBoxColumn166
        '
        Me.DataGridViewTextBoxColumn166.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn166.Name = "DataGridViewTextBoxColumn166"
        '
        'DataGridViewTextBoxColumn167
        '
        Me.DataGridViewTextBoxColumn167.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn167.Name = "DataGridViewTextBoxColumn167"
        Me.DataGridViewTextBoxColumn167.Width = 101
        '
        'DataGridViewTextBoxColumn168
        '
        Me.DataGridViewTextBoxColumn168.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn168.Name = "DataGridViewTextBoxColumn168"
        '
        'DataGridViewTextBoxColumn169
        '
        Me.DataGridViewTextBoxColumn169.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn169.Name = "DataGridViewTextBoxColumn169"
        Me.DataGridViewTextBoxColumn169.Width = 101
        '
        'DataGridViewTextBoxColumn170
        '
        Me.DataGridViewTextBoxColumn170.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn170.Name = "DataGridViewTextBoxColumn170"
        '
        'Resultats_CasseThermique1
        '
        Me.Resultats_CasseThermique1.AllowUserToAddRows = False
        Me.Resultats_CasseThermique1.AllowUserToDeleteRows = False
        Me.Resultats_CasseThermique1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Resultats_CasseThermique1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_CasseThermique1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.Resultats_CasseThermique1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Resultats_CasseThermique1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60})
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Resultats_CasseThermique1.DefaultCellStyle = DataGridViewCellStyle37
        Me.Resultats_CasseThermique1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Resultats_CasseThermique1.Location = New System.Drawing.Point(12, 25)
        Me.Resultats_CasseThermique1.Name = "Resultats_CasseThermique1"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_CasseThermique1.RowHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.Resultats_CasseThermique1.RowHeadersVisible = False
        Me.Resultats_CasseThermique1.RowHeadersWidth = 50
        Me.Resultats_CasseThermique1.Size = New System.Drawing.Size(604, 198)
        Me.Resultats_CasseThermique1.TabIndex = 474
        Me.Resultats_CasseThermique1.Visible = False
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.Width = 101
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.Width = 101
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.Width = 101
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        '
        'Resultats_CasseThermique2
        '
        Me.Resultats_CasseThermique2.AllowUserToAddRows = False
        Me.Resultats_CasseThermique2.AllowUserToDeleteRows = False
        Me.Resultats_CasseThermique2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Resultats_CasseThermique2.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_CasseThermique2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle39
        Me.Resultats_CasseThermique2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Resultats_CasseThermique2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn66})
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Resultats_CasseThermique2.DefaultCellStyle = DataGridViewCellStyle40
        Me.Resultats_CasseThermique2.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Resultats_CasseThermique2.Location = New System.Drawing.Point(14, 249)
        Me.Resultats_CasseThermique2.Name = "Resultats_CasseThermique2"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Resultats_CasseThermique2.RowHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.Resultats_CasseThermique2.RowHeadersVisible = False
        Me.Resultats_CasseThermique2.RowHeadersWidth = 50
        Me.Resultats_CasseThermique2.Size = New System.Drawing.Size(602, 197)
        Me.Resultats_CasseThermique2.TabIndex = 473
        Me.Resultats_CasseThermique2.Visible = False
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.Width = 101
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        '
        'Label_CaseThermique
        '
        Me.Label_CaseThermique.BackColor = System.Drawing.Color.Transparent
        Me.Label_CaseThermique.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class
