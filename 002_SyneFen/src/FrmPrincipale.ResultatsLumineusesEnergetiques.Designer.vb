Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim DataGridViewCellStyle154 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle155 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle156 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'DataGridViewTextBoxColumn129
        '
        Me.DataGridViewTextBoxColumn129.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn129.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn129.Name = "DataGridViewTextBoxColumn129"
        '
        'DataGridViewTextBoxColumn130
        '
        Me.DataGridViewTextBoxColumn130.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn130.Name = "DataGridViewTextBoxColumn130"
        Me.DataGridViewTextBoxColumn130.Width = 96
        '
        'DataGridViewTextBoxColumn131
        '
        Me.DataGridViewTextBoxColumn131.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn131.Name = "DataGridViewTextBoxColumn131"
        Me.DataGridViewTextBoxColumn131.Width = 96
        '
        'DataGridViewTextBoxColumn132
        '
        Me.DataGridViewTextBoxColumn132.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn132.Name = "DataGridViewTextBoxColumn132"
        Me.DataGridViewTextBoxColumn132.Width = 96
        '
        'DataGridViewTextBoxColumn133
        '
        Me.DataGridViewTextBoxColumn133.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn133.Name = "DataGridViewTextBoxColumn133"
        Me.DataGridViewTextBoxColumn133.Width = 96
        '
        'Data_JointdescellementCollageVEC10
        '
        Me.Data_JointdescellementCollageVEC10.AllowUserToAddRows = False
        Me.Data_JointdescellementCollageVEC10.AllowUserToDeleteRows = False
        Me.Data_JointdescellementCollageVEC10.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Data_JointdescellementCollageVEC10.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle154.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle154.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle154.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle154.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle154.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle154.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle154.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC10.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle154
        Me.Data_JointdescellementCollageVEC10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_JointdescellementCollageVEC10.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn76, Me.DataGridViewTextBoxColumn77, Me.DataGridViewTextBoxColumn126, Me.DataGridViewTextBoxColumn127, Me.DataGridViewTextBoxColumn128})
        DataGridViewCellStyle155.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle155.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle155.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle155.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle155.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle155.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle155.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Data_JointdescellementCollageVEC10.DefaultCellStyle = DataGridViewCellStyle155
        Me.Data_JointdescellementCollageVEC10.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Data_JointdescellementCollageVEC10.Location = New System.Drawing.Point(4, 42)
        Me.Data_JointdescellementCollageVEC10.Name = "Data_JointdescellementCollageVEC10"
        DataGridViewCellStyle156.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle156.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle156.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle156.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle156.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle156.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC10.RowHeadersDefaultCellStyle = DataGridViewCellStyle156
        Me.Data_JointdescellementCollageVEC10.RowHeadersVisible = False
        Me.Data_JointdescellementCollageVEC10.RowHeadersWidth = 50
        Me.Data_JointdescellementCollageVEC10.Size = New System.Drawing.Size(612, 206)
        Me.Data_JointdescellementCollageVEC10.TabIndex = 423
        Me.Data_JointdescellementCollageVEC10.Visible = False
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn75.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.Width = 85
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.Width = 85
        '
        'DataGridViewTextBoxColumn126
        '
        Me.DataGridViewTextBoxColumn126.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn126.Name = "DataGridViewTextBoxColumn126"
        Me.DataGridViewTextBoxColumn126.Width = 85
        '
        'DataGridViewTextBoxColumn127
        '
        Me.DataGridViewTextBoxColumn127.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn127.Name = "DataGridViewTextBoxColumn127"
        Me.DataGridViewTextBoxColumn127.Width = 85
        '
        'DataGridViewTextBoxColumn128
        '
        Me.DataGridViewTextBoxColumn128.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn128.Name = "DataGridViewTextBoxColumn128"
        Me.DataGridViewTextBoxColumn128.Width = 85
        '
        'Tab_CollageVEC
        '
        Me.Tab_CollageVEC.AttachedControl = Me.TabControlPanel_CollageVEC
        Me.Tab_CollageVEC.Name = "Tab_CollageVEC"
        Me.Tab_CollageVEC.Text = "Joint de scellement - Collage VEC"
        '
        'TabControlPanel_Lumineuses
        '
        Me.TabControlPanel_Lumineuses.Controls.Add(Me.Label_ResultLumineuses_Store2)
        Me.TabControlPanel_Lumineuses.Controls.Add(Me.Label_Lumineuses_Store2)
        Me.TabControlPanel_Lumineuses.Controls.Add(Me.Label_Lumineuses_Store1)
        Me.TabControlPanel_Lumineuses.Controls.Add(Me.Label_Lumineuses_Store)
        Me.TabControlPanel_Lumineuses.Controls.Add(Me.Label_ResultLumineuses2)
        Me.TabControlPanel_Lumineuses.Controls.Add(Me.Label_Lumineuses2)
        Me.TabControlPanel_Lumineuses.Controls.Add(Me.Label_Lumineuses1)
        Me.TabControlPanel_Lumineuses.Controls.Add(Me.Label_Lumineuses)
        Me.TabControlPanel_Lumineuses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Lumineuses.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Lumineuses.Name = "TabControlPanel_Lumineuses"
        Me.TabControlPanel_Lumineuses.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Lumineuses.Size = New System.Drawing.Size(675, 481)
        Me.TabControlPanel_Lumineuses.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_Lumineuses.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Lumineuses.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Lumineuses.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_Lumineuses.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Lumineuses.Style.GradientAngle = 90
        Me.TabControlPanel_Lumineuses.TabIndex = 25
        Me.TabControlPanel_Lumineuses.TabItem = Me.Tab_Lumineuses
        '
        'Label_ResultLumineuses_Store2
        '
        Me.Label_ResultLumineuses_Store2.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultLumineuses_Store2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultLumineuses_Store2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultLumineuses_Store2.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultLumineuses_Store2.Location = New System.Drawing.Point(343, 256)
        Me.Label_ResultLumineuses_Store2.Name = "Label_ResultLumineuses_Store2"
        Me.Label_ResultLumineuses_Store2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultLumineuses_Store2.Size = New System.Drawing.Size(318, 101)
        Me.Label_ResultLumineuses_Store2.TabIndex = 432
        '
        'Label_Lumineuses_Store2
        '
        Me.Label_Lumineuses_Store2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Lumineuses_Store2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Lumineuses_Store2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Lumineuses_Store2.ForeColor = System.Drawing.Color.Black
        Me.Label_Lumineuses_Store2.Location = New System.Drawing.Point(148, 256)
        Me.Label_Lumineuses_Store2.Name = "Label_Lumineuses_Store2"
        Me.Label_Lumineuses_Store2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Lumineuses_Store2.Size = New System.Drawing.Size(195, 101)
        Me.Label_Lumineuses_Store2.TabIndex = 431
        '
        'Label_Lumineuses_Store1
        '
        Me.Label_Lumineuses_Store1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Lumineuses_Store1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Lumineuses_Store1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Lumineuses_Store1.ForeColor = System.Drawing.Color.Black
        Me.Label_Lumineuses_Store1.Location = New System.Drawing.Point(65, 228)
        Me.Label_Lumineuses_Store1.Name = "Label_Lumineuses_Store1"
        Me.Label_Lumineuses_Store1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Lumineuses_Store1.Size = New System.Drawing.Size(574, 26)
        Me.Label_Lumineuses_Store1.TabIndex = 430
        '
        'Label_Lumineuses_Store
        '
        Me.Label_Lumineuses_Store.BackColor = System.Drawing.Color.Transparent
        Me.Label_Lumineuses_Store.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Lumineuses_Store.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Lumineuses_Store.ForeColor = System.Drawing.Color.Black
        Me.Label_Lumineuses_Store.Location = New System.Drawing.Point(4, 203)
        Me.Label_Lumineuses_Store.Name = "Label_Lumineuses_Store"
        Me.Label_Lumineuses_Store.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Lumineuses_Store.Size = New System.Drawing.Size(635, 27)
        Me.Label_Lumineuses_Store.TabIndex = 429
        '
        'Label_ResultLumineuses2
        '
        Me.Label_ResultLumineuses2.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultLumineuses2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultLumineuses2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultLumineuses2.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultLumineuses2.Location = New System.Drawing.Point(343, 107)
        Me.Label_ResultLumineuses2.Name = "Label_ResultLumineuses2"
        Me.Label_ResultLumineuses2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultLumineuses2.Size = New System.Drawing.Size(295, 89)
        Me.Label_ResultLumineuses2.TabIndex = 428
        '
        'Label_Lumineuses2
        '
        Me.Label_Lumineuses2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Lumineuses2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Lumineuses2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Lumineuses2.ForeColor = System.Drawing.Color.Black
        Me.Label_Lumineuses2.Location = New System.Drawing.Point(147, 107)
        Me.Label_Lumineuses2.Name = "Label_Lumineuses2"
        Me.Label_Lumineuses2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Lumineuses2.Size = New System.Drawing.Size(196, 89)
        Me.Label_Lumineuses2.TabIndex = 426
        '
        'Label_Lumineuses1
        '
        Me.Label_Lumineuses1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Lumineuses1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Lumineuses1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Lumineuses1.ForeColor = System.Drawing.Color.Black
        Me.Label_Lumineuses1.Location = New System.Drawing.Point(64, 83)
        Me.Label_Lumineuses1.Name = "Label_Lumineuses1"
        Me.Label_Lumineuses1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Lumineuses1.Size = New System.Drawing.Size(574, 26)
        Me.Label_Lumineuses1.TabIndex = 425
        '
        'Label_Lumineuses
        '
        Me.Label_Lumineuses.BackColor = System.Drawing.Color.Transparent
        Me.Label_Lumineuses.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Lumineuses.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Lumineuses.ForeColor = System.Drawing.Color.Black
        Me.Label_Lumineuses.Location = New System.Drawing.Point(3, 10)
        Me.Label_Lumineuses.Name = "Label_Lumineuses"
        Me.Label_Lumineuses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Lumineuses.Size = New System.Drawing.Size(635, 68)
        Me.Label_Lumineuses.TabIndex = 424
        '
        'Tab_Lumineuses
        '
        Me.Tab_Lumineuses.AttachedControl = Me.TabControlPanel_Lumineuses
        Me.Tab_Lumineuses.Name = "Tab_Lumineuses"
        Me.Tab_Lumineuses.Text = "Lumineuses"
        '
        'TabControlPanel_Energetiques
        '
        Me.TabControlPanel_Energetiques.AutoScroll = True
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques_05)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_ResultEnergetiques3_05)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques1_05)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques_04)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_ResultEnergetiques2_05)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques3)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques2_05)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques3_05)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques2)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_ResultEnergetiques3_04)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_ResultEnergetiques2)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques1)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_ResultEnergetiques3)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques1_04)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques_03)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_ResultEnergetiques2_04)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques_01)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques2_04)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques3_01)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques3_04)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques2_01)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_ResultEnergetiques3_03)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_ResultEnergetiques2_01)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques1_01)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_ResultEnergetiques3_01)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques1_03)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques_02)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_ResultEnergetiques2_03)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques3_02)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques2_03)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques2_02)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques3_03)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_ResultEnergetiques3_02)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_ResultEnergetiques2_02)
        Me.TabControlPanel_Energetiques.Controls.Add(Me.Label_Energetiques1_02)
        Me.TabControlPanel_Energetiques.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Energetiques.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Energetiques.Name = "TabControlPanel_Energetiques"
        Me.TabControlPanel_Energetiques.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Energetiques.Size = New System.Drawing.Size(675, 481)
        Me.TabControlPanel_Energetiques.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_Energetiques.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Energetiques.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Energetiques.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_Energetiques.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Energetiques.Style.GradientAngle = 90
        Me.TabControlPanel_Energetiques.TabIndex = 24
        Me.TabControlPanel_Energetiques.TabItem = Me.Tab_Energetiques
        '
        'Label_Energetiques_05
        '
        Me.Label_Energetiques_05.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques_05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques_05.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label_Energetiques_05.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques_05.Location = New System.Drawing.Point(2, 974)
        Me.Label_Energetiques_05.Name = "Label_Energetiques_05"
        Me.Label_Energetiques_05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques_05.Size = New System.Drawing.Size(614, 29)
        Me.Label_Energetiques_05.TabIndex = 421
        '
        'Label_ResultEnergetiques3_05
        '
        Me.Label_ResultEnergetiques3_05.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultEnergetiques3_05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultEnergetiques3_05.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultEnergetiques3_05.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultEnergetiques3_05.Location = New System.Drawing.Point(512, 1085)
        Me.Label_ResultEnergetiques3_05.Name = "Label_ResultEnergetiques3_05"
        Me.Label_ResultEnergetiques3_05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultEnergetiques3_05.Size = New System.Drawing.Size(103, 75)
        Me.Label_ResultEnergetiques3_05.TabIndex = 430
        '
        'Label_Energetiques
        '
        Me.Label_Energetiques.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label_Energetiques.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques.Location = New System.Drawing.Point(4, 0)
        Me.Label_Energetiques.Name = "Label_Energetiques"
        Me.Label_Energetiques.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques.Size = New System.Drawing.Size(614, 40)
        Me.Label_Energetiques.TabIndex = 421
        '
        'Label_Energetiques1_05
        '
        Me.Label_Energetiques1_05.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques1_05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques1_05.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques1_05.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques1_05.Location = New System.Drawing.Point(64, 1004)
        Me.Label_Energetiques1_05.Name = "Label_Energetiques1_05"
        Me.Label_Energetiques1_05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques1_05.Size = New System.Drawing.Size(551, 24)
        Me.Label_Energetiques1_05.TabIndex = 422
        '
        'Label_Energetiques_04
        '
        Me.Label_Energetiques_04.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques_04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques_04.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label_Energetiques_04.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques_04.Location = New System.Drawing.Point(4, 783)
        Me.Label_Energetiques_04.Name = "Label_Energetiques_04"
        Me.Label_Energetiques_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques_04.Size = New System.Drawing.Size(614, 29)
        Me.Label_Energetiques_04.TabIndex = 421
        '
        'Label_ResultEnergetiques2_05
        '
        Me.Label_ResultEnergetiques2_05.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultEnergetiques2_05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultEnergetiques2_05.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultEnergetiques2_05.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultEnergetiques2_05.Location = New System.Drawing.Point(486, 1028)
        Me.Label_ResultEnergetiques2_05.Name = "Label_ResultEnergetiques2_05"
        Me.Label_ResultEnergetiques2_05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultEnergetiques2_05.Size = New System.Drawing.Size(129, 57)
        Me.Label_ResultEnergetiques2_05.TabIndex = 429
        '
        'Label_Energetiques3
        '
        Me.Label_Energetiques3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques3.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques3.Location = New System.Drawing.Point(70, 122)
        Me.Label_Energetiques3.Name = "Label_Energetiques3"
        Me.Label_Energetiques3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques3.Size = New System.Drawing.Size(448, 75)
        Me.Label_Energetiques3.TabIndex = 424
        '
        'Label_Energetiques2_05
        '
        Me.Label_Energetiques2_05.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques2_05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques2_05.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques2_05.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques2_05.Location = New System.Drawing.Point(146, 1029)
        Me.Label_Energetiques2_05.Name = "Label_Energetiques2_05"
        Me.Label_Energetiques2_05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques2_05.Size = New System.Drawing.Size(340, 56)
        Me.Label_Energetiques2_05.TabIndex = 423
        '
        'Label_Energetiques3_05
        '
        Me.Label_Energetiques3_05.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques3_05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques3_05.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques3_05.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques3_05.Location = New System.Drawing.Point(68, 1085)
        Me.Label_Energetiques3_05.Name = "Label_Energetiques3_05"
        Me.Label_Energetiques3_05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques3_05.Size = New System.Drawing.Size(446, 75)
        Me.Label_Energetiques3_05.TabIndex = 424
        '
        'Label_Energetiques2
        '
        Me.Label_Energetiques2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques2.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques2.Location = New System.Drawing.Point(148, 66)
        Me.Label_Energetiques2.Name = "Label_Energetiques2"
        Me.Label_Energetiques2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques2.Size = New System.Drawing.Size(342, 56)
        Me.Label_Energetiques2.TabIndex = 423
        '
        'Label_ResultEnergetiques3_04
        '
        Me.Label_ResultEnergetiques3_04.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultEnergetiques3_04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultEnergetiques3_04.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultEnergetiques3_04.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultEnergetiques3_04.Location = New System.Drawing.Point(513, 894)
        Me.Label_ResultEnergetiques3_04.Name = "Label_ResultEnergetiques3_04"
        Me.Label_ResultEnergetiques3_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultEnergetiques3_04.Size = New System.Drawing.Size(103, 75)
        Me.Label_ResultEnergetiques3_04.TabIndex = 430
        '
        'Label_ResultEnergetiques2
        '
        Me.Label_ResultEnergetiques2.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultEnergetiques2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultEnergetiques2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultEnergetiques2.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultEnergetiques2.Location = New System.Drawing.Point(489, 65)
        Me.Label_ResultEnergetiques2.Name = "Label_ResultEnergetiques2"
        Me.Label_ResultEnergetiques2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultEnergetiques2.Size = New System.Drawing.Size(129, 57)
        Me.Label_ResultEnergetiques2.TabIndex = 429
        '
        'Label_Energetiques1
        '
        Me.Label_Energetiques1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques1.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques1.Location = New System.Drawing.Point(67, 41)
        Me.Label_Energetiques1.Name = "Label_Energetiques1"
        Me.Label_Energetiques1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques1.Size = New System.Drawing.Size(551, 24)
        Me.Label_Energetiques1.TabIndex = 422
        '
        'Label_ResultEnergetiques3
        '
        Me.Label_ResultEnergetiques3.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultEnergetiques3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultEnergetiques3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultEnergetiques3.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultEnergetiques3.Location = New System.Drawing.Point(515, 122)
        Me.Label_ResultEnergetiques3.Name = "Label_ResultEnergetiques3"
        Me.Label_ResultEnergetiques3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultEnergetiques3.Size = New System.Drawing.Size(103, 75)
        Me.Label_ResultEnergetiques3.TabIndex = 430
        '
        'Label_Energetiques1_04
        '
        Me.Label_Energetiques1_04.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques1_04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques1_04.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques1_04.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques1_04.Location = New System.Drawing.Point(65, 813)
        Me.Label_Energetiques1_04.Name = "Label_Energetiques1_04"
        Me.Label_Energetiques1_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques1_04.Size = New System.Drawing.Size(551, 24)
        Me.Label_Energetiques1_04.TabIndex = 422
        '
        'Label_Energetiques_03
        '
        Me.Label_Energetiques_03.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques_03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label_Energetiques_03.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques_03.Location = New System.Drawing.Point(7, 590)
        Me.Label_Energetiques_03.Name = "Label_Energetiques_03"
        Me.Label_Energetiques_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques_03.Size = New System.Drawing.Size(614, 29)
        Me.Label_Energetiques_03.TabIndex = 421
        '
        'Label_ResultEnergetiques2_04
        '
        Me.Label_ResultEnergetiques2_04.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultEnergetiques2_04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultEnergetiques2_04.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultEnergetiques2_04.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultEnergetiques2_04.Location = New System.Drawing.Point(487, 837)
        Me.Label_ResultEnergetiques2_04.Name = "Label_ResultEnergetiques2_04"
        Me.Label_ResultEnergetiques2_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultEnergetiques2_04.Size = New System.Drawing.Size(129, 57)
        Me.Label_ResultEnergetiques2_04.TabIndex = 429
        '
        'Label_Energetiques_01
        '
        Me.Label_Energetiques_01.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques_01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label_Energetiques_01.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques_01.Location = New System.Drawing.Point(5, 204)
        Me.Label_Energetiques_01.Name = "Label_Energetiques_01"
        Me.Label_Energetiques_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques_01.Size = New System.Drawing.Size(614, 29)
        Me.Label_Energetiques_01.TabIndex = 421
        '
        'Label_Energetiques2_04
        '
        Me.Label_Energetiques2_04.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques2_04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques2_04.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques2_04.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques2_04.Location = New System.Drawing.Point(148, 838)
        Me.Label_Energetiques2_04.Name = "Label_Energetiques2_04"
        Me.Label_Energetiques2_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques2_04.Size = New System.Drawing.Size(341, 56)
        Me.Label_Energetiques2_04.TabIndex = 423
        '
        'Label_Energetiques3_01
        '
        Me.Label_Energetiques3_01.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques3_01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques3_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques3_01.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques3_01.Location = New System.Drawing.Point(70, 315)
        Me.Label_Energetiques3_01.Name = "Label_Energetiques3_01"
        Me.Label_Energetiques3_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques3_01.Size = New System.Drawing.Size(448, 75)
        Me.Label_Energetiques3_01.TabIndex = 424
        '
        'Label_Energetiques3_04
        '
        Me.Label_Energetiques3_04.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques3_04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques3_04.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques3_04.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques3_04.Location = New System.Drawing.Point(71, 894)
        Me.Label_Energetiques3_04.Name = "Label_Energetiques3_04"
        Me.Label_Energetiques3_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques3_04.Size = New System.Drawing.Size(442, 75)
        Me.Label_Energetiques3_04.TabIndex = 424
        '
        'Label_Energetiques2_01
        '
        Me.Label_Energetiques2_01.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques2_01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques2_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques2_01.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques2_01.Location = New System.Drawing.Point(148, 259)
        Me.Label_Energetiques2_01.Name = "Label_Energetiques2_01"
        Me.Label_Energetiques2_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques2_01.Size = New System.Drawing.Size(342, 56)
        Me.Label_Energetiques2_01.TabIndex = 423
        '
        'Label_ResultEnergetiques3_03
        '
        Me.Label_ResultEnergetiques3_03.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultEnergetiques3_03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultEnergetiques3_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultEnergetiques3_03.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultEnergetiques3_03.Location = New System.Drawing.Point(516, 702)
        Me.Label_ResultEnergetiques3_03.Name = "Label_ResultEnergetiques3_03"
        Me.Label_ResultEnergetiques3_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultEnergetiques3_03.Size = New System.Drawing.Size(103, 75)
        Me.Label_ResultEnergetiques3_03.TabIndex = 430
        '
        'Label_ResultEnergetiques2_01
        '
        Me.Label_ResultEnergetiques2_01.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultEnergetiques2_01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultEnergetiques2_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultEnergetiques2_01.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultEnergetiques2_01.Location = New System.Drawing.Point(490, 258)
        Me.Label_ResultEnergetiques2_01.Name = "Label_ResultEnergetiques2_01"
        Me.Label_ResultEnergetiques2_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultEnergetiques2_01.Size = New System.Drawing.Size(129, 57)
        Me.Label_ResultEnergetiques2_01.TabIndex = 429
        '
        'Label_Energetiques1_01
        '
        Me.Label_Energetiques1_01.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques1_01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques1_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques1_01.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques1_01.Location = New System.Drawing.Point(68, 234)
        Me.Label_Energetiques1_01.Name = "Label_Energetiques1_01"
        Me.Label_Energetiques1_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques1_01.Size = New System.Drawing.Size(551, 24)
        Me.Label_Energetiques1_01.TabIndex = 422
        '
        'Label_ResultEnergetiques3_01
        '
        Me.Label_ResultEnergetiques3_01.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultEnergetiques3_01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultEnergetiques3_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultEnergetiques3_01.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultEnergetiques3_01.Location = New System.Drawing.Point(516, 315)
        Me.Label_ResultEnergetiques3_01.Name = "Label_ResultEnergetiques3_01"
        Me.Label_ResultEnergetiques3_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultEnergetiques3_01.Size = New System.Drawing.Size(103, 75)
        Me.Label_ResultEnergetiques3_01.TabIndex = 430
        '
        'Label_Energetiques1_03
        '
        Me.Label_Energetiques1_03.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques1_03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques1_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques1_03.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques1_03.Location = New System.Drawing.Point(69, 621)
        Me.Label_Energetiques1_03.Name = "Label_Energetiques1_03"
        Me.Label_Energetiques1_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques1_03.Size = New System.Drawing.Size(551, 24)
        Me.Label_Energetiques1_03.TabIndex = 422
        '
        'Label_Energetiques_02
        '
        Me.Label_Energetiques_02.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques_02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label_Energetiques_02.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques_02.Location = New System.Drawing.Point(8, 398)
        Me.Label_Energetiques_02.Name = "Label_Energetiques_02"
        Me.Label_Energetiques_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques_02.Size = New System.Drawing.Size(614, 29)
        Me.Label_Energetiques_02.TabIndex = 421
        '
        'Label_ResultEnergetiques2_03
        '
        Me.Label_ResultEnergetiques2_03.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultEnergetiques2_03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultEnergetiques2_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultEnergetiques2_03.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultEnergetiques2_03.Location = New System.Drawing.Point(490, 646)
        Me.Label_ResultEnergetiques2_03.Name = "Label_ResultEnergetiques2_03"
        Me.Label_ResultEnergetiques2_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultEnergetiques2_03.Size = New System.Drawing.Size(129, 57)
        Me.Label_ResultEnergetiques2_03.TabIndex = 429
        '
        'Label_Energetiques3_02
        '
        Me.Label_Energetiques3_02.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques3_02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques3_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques3_02.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques3_02.Location = New System.Drawing.Point(75, 509)
        Me.Label_Energetiques3_02.Name = "Label_Energetiques3_02"
        Me.Label_Energetiques3_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques3_02.Size = New System.Drawing.Size(446, 75)
        Me.Label_Energetiques3_02.TabIndex = 424
        '
        'Label_Energetiques2_03
        '
        Me.Label_Energetiques2_03.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques2_03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques2_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques2_03.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques2_03.Location = New System.Drawing.Point(151, 646)
        Me.Label_Energetiques2_03.Name = "Label_Energetiques2_03"
        Me.Label_Energetiques2_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques2_03.Size = New System.Drawing.Size(339, 56)
        Me.Label_Energetiques2_03.TabIndex = 423
        '
        'Label_Energetiques2_02
        '
        Me.Label_Energetiques2_02.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques2_02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques2_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques2_02.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques2_02.Location = New System.Drawing.Point(153, 452)
        Me.Label_Energetiques2_02.Name = "Label_Energetiques2_02"
        Me.Label_Energetiques2_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques2_02.Size = New System.Drawing.Size(340, 56)
        Me.Label_Energetiques2_02.TabIndex = 423
        '
        'Label_Energetiques3_03
        '
        Me.Label_Energetiques3_03.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques3_03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques3_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques3_03.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques3_03.Location = New System.Drawing.Point(71, 702)
        Me.Label_Energetiques3_03.Name = "Label_Energetiques3_03"
        Me.Label_Energetiques3_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques3_03.Size = New System.Drawing.Size(447, 75)
        Me.Label_Energetiques3_03.TabIndex = 424
        '
        'Label_ResultEnergetiques3_02
        '
        Me.Label_ResultEnergetiques3_02.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultEnergetiques3_02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultEnergetiques3_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultEnergetiques3_02.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultEnergetiques3_02.Location = New System.Drawing.Point(518, 509)
        Me.Label_ResultEnergetiques3_02.Name = "Label_ResultEnergetiques3_02"
        Me.Label_ResultEnergetiques3_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultEnergetiques3_02.Size = New System.Drawing.Size(103, 75)
        Me.Label_ResultEnergetiques3_02.TabIndex = 430
        '
        'Label_ResultEnergetiques2_02
        '
        Me.Label_ResultEnergetiques2_02.BackColor = System.Drawing.Color.Transparent
        Me.Label_ResultEnergetiques2_02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ResultEnergetiques2_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ResultEnergetiques2_02.ForeColor = System.Drawing.Color.Black
        Me.Label_ResultEnergetiques2_02.Location = New System.Drawing.Point(492, 451)
        Me.Label_ResultEnergetiques2_02.Name = "Label_ResultEnergetiques2_02"
        Me.Label_ResultEnergetiques2_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ResultEnergetiques2_02.Size = New System.Drawing.Size(129, 57)
        Me.Label_ResultEnergetiques2_02.TabIndex = 429
        '
        'Label_Energetiques1_02
        '
        Me.Label_Energetiques1_02.BackColor = System.Drawing.Color.Transparent
        Me.Label_Energetiques1_02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Energetiques1_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Energetiques1_02.ForeColor = System.Drawing.Color.Black
        Me.Label_Energetiques1_02.Location = New System.Drawing.Point(70, 428)
        Me.Label_Energetiques1_02.Name = "Label_Energetiques1_02"
        Me.Label_Energetiques1_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Energetiques1_02.Size = New System.Drawing.Size(551, 24)
        Me.Label_Energetiques1_02.TabIndex = 422
        '
        'Tab_Energetiques
        '
        Me.Tab_Energetiques.AttachedControl = Me.TabControlPanel_Energetiques
        Me.Tab_Energetiques.Name = "Tab_Energetiques"
        Me.Tab_Energetiques.Text = "Energetiques"
        '
        'TabControlPanel_CoefficientUVitrage
        '
        Me.TabControlPanel_CoefficientUVitrage.Controls.Add(Me.Label_CoefficientUVitrage_Title)
        Me.TabControlPanel_CoefficientUVitrage.Controls.Add(Me.Label_CoefficientUVitrage)
        Me.TabControlPanel_CoefficientUVitrage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_CoefficientUVitrage.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_CoefficientUVitrage.Name = "TabControlPanel_CoefficientUVitrage"
        Me.TabControlPanel_CoefficientUVitrage.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_CoefficientUVitrage.Size = New System.Drawing.Size(675, 481)
        Me.TabControlPanel_CoefficientUVitrage.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_CoefficientUVitrage.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_CoefficientUVitrage.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_CoefficientUVitrage.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_CoefficientUVitrage.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_CoefficientUVitrage.Style.GradientAngle = 90
        Me.TabControlPanel_CoefficientUVitrage.TabIndex = 28
        Me.TabControlPanel_CoefficientUVitrage.TabItem = Me.Tab_CoefficientUVitrage
        '
        'Label_CoefficientUVitrage_Title
        '
        Me.Label_CoefficientUVitrage_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label_CoefficientUVitrage_Title.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_CoefficientUVitrage_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CoefficientUVitrage_Title.ForeColor = System.Drawing.Color.Black
    End Sub
End Class
