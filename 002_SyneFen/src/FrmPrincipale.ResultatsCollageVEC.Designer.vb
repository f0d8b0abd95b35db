Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupPanel_resultat.Controls.Add(Me.Check_DAT)
        Me.GroupPanel_resultat.Controls.Add(Me.Check_Disposition)
        Me.GroupPanel_resultat.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel_resultat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel_resultat.Location = New System.Drawing.Point(1, 1)
        Me.GroupPanel_resultat.Name = "GroupPanel_resultat"
        Me.GroupPanel_resultat.Size = New System.Drawing.Size(689, 89)
        '
        '
        '
        Me.GroupPanel_resultat.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_resultat.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel_resultat.Style.BackColorGradientAngle = 90
        Me.GroupPanel_resultat.Style.BorderBottomWidth = 1
        Me.GroupPanel_resultat.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_resultat.Style.BorderLeftWidth = 1
        Me.GroupPanel_resultat.Style.BorderRightWidth = 1
        Me.GroupPanel_resultat.Style.BorderTopWidth = 1
        Me.GroupPanel_resultat.Style.CornerDiameter = 4
        Me.GroupPanel_resultat.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_resultat.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far
        Me.GroupPanel_resultat.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_resultat.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_resultat.TabIndex = 386
        '
        'Check_SpectralGlobal
        '
        Me.Check_SpectralGlobal.AutoSize = True
        Me.Check_SpectralGlobal.Location = New System.Drawing.Point(359, 55)
        Me.Check_SpectralGlobal.Name = "Check_SpectralGlobal"
        Me.Check_SpectralGlobal.Size = New System.Drawing.Size(258, 19)
        Me.Check_SpectralGlobal.TabIndex = 393
        Me.Check_SpectralGlobal.Text = "Caractéristiques spectrales globales"
        Me.Check_SpectralGlobal.UseVisualStyleBackColor = True
        Me.Check_SpectralGlobal.Visible = False
        '
        'Check_Table
        '
        Me.Check_Table.AutoSize = True
        Me.Check_Table.Location = New System.Drawing.Point(359, 30)
        Me.Check_Table.Name = "Check_Table"
        Me.Check_Table.Size = New System.Drawing.Size(116, 19)
        Me.Check_Table.TabIndex = 392
        Me.Check_Table.Text = "Table resutats"
        Me.Check_Table.UseVisualStyleBackColor = True
        '
        'Check_PDF
        '
        Me.Check_PDF.AutoSize = True
        Me.Check_PDF.Location = New System.Drawing.Point(359, 8)
        Me.Check_PDF.Name = "Check_PDF"
        Me.Check_PDF.Size = New System.Drawing.Size(116, 19)
        Me.Check_PDF.TabIndex = 391
        Me.Check_PDF.Text = "PDF Resultats"
        Me.Check_PDF.UseVisualStyleBackColor = True
        '
        'Check_Graphic3D
        '
        Me.Check_Graphic3D.BackColor = System.Drawing.Color.Transparent
        Me.Check_Graphic3D.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Graphic3D.Location = New System.Drawing.Point(3, 3)
        Me.Check_Graphic3D.Name = "Check_Graphic3D"
        Me.Check_Graphic3D.Size = New System.Drawing.Size(115, 23)
        Me.Check_Graphic3D.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Check_Graphic3D.TabIndex = 387
        Me.Check_Graphic3D.Text = "Composition 3D"
        Me.Check_Graphic3D.Visible = False
        '
        'Button_Run
        '
        Me.Button_Run.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Run.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.Button_Run.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Run.Location = New System.Drawing.Point(124, 10)
        Me.Button_Run.Name = "Button_Run"
        Me.Button_Run.Size = New System.Drawing.Size(117, 41)
        Me.Button_Run.TabIndex = 375
        Me.Button_Run.Text = "Run"
        '
        'Check_Graphic
        '
        Me.Check_Graphic.BackColor = System.Drawing.Color.Transparent
        Me.Check_Graphic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Graphic.Location = New System.Drawing.Point(2, 22)
        Me.Check_Graphic.Name = "Check_Graphic"
        Me.Check_Graphic.Size = New System.Drawing.Size(116, 23)
        Me.Check_Graphic.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Check_Graphic.TabIndex = 377
        Me.Check_Graphic.Text = "Composition "
        Me.Check_Graphic.Visible = False
        '
        'Check_DAT
        '
        Me.Check_DAT.BackColor = System.Drawing.Color.Transparent
        Me.Check_DAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_DAT.Location = New System.Drawing.Point(3, 65)
        Me.Check_DAT.Name = "Check_DAT"
        Me.Check_DAT.Size = New System.Drawing.Size(131, 23)
        Me.Check_DAT.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Check_DAT.TabIndex = 378
        Me.Check_DAT.Text = "DAT Resultats"
        Me.Check_DAT.Visible = False
        '
        'Check_Disposition
        '
        Me.Check_Disposition.BackColor = System.Drawing.Color.Transparent
        Me.Check_Disposition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Disposition.Location = New System.Drawing.Point(3, 43)
        Me.Check_Disposition.Name = "Check_Disposition"
        Me.Check_Disposition.Size = New System.Drawing.Size(131, 23)
        Me.Check_Disposition.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Check_Disposition.TabIndex = 379
        Me.Check_Disposition.Text = "Disposition "
        Me.Check_Disposition.Visible = False
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.TabControl_Resultats)
        Me.GroupPanel1.DrawTitleBox = False
        Me.GroupPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel1.Location = New System.Drawing.Point(1, 112)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(689, 521)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 7
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 7
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 7
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 7
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far
        Me.GroupPanel1.Style.TextColor = System.Drawing.SystemColors.ControlText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.TabIndex = 383
        '
        'TabControl_Resultats
        '
        Me.TabControl_Resultats.BackColor = System.Drawing.Color.Gray
        Me.TabControl_Resultats.CanReorderTabs = True
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel_resultats1)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel_CollageVEC)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel_Lumineuses)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel_Energetiques)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel_CoefficientUVitrage)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel_Jointdescellement)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel5)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel_CasseThermique)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel_ContraintesetFlechesNV65)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel_FacteurSolairedeBaie)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel_FacteurSolaireVitrage)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel_DTU39P3)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel8)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel_PDF)
        Me.TabControl_Resultats.Controls.Add(Me.TabControlPanel7)
        Me.TabControl_Resultats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Resultats.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Resultats.Name = "TabControl_Resultats"
        Me.TabControl_Resultats.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl_Resultats.SelectedTabIndex = 1
        Me.TabControl_Resultats.Size = New System.Drawing.Size(675, 507)
        Me.TabControl_Resultats.TabIndex = 25
        Me.TabControl_Resultats.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_resultats1)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_PDF)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_TemperaturesMaximales)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_DTU39P3)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_Energetiques)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_Lumineuses)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_FacteurSolaireVitrage)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_FacteurSolairedeBaie)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_CoefficientUVitrage)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_ContraintesetFlechesNV65)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_CollageVEC)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_CasseThermique)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_Verre4)
        Me.TabControl_Resultats.Tabs.Add(Me.Tab_Jointdescellement)
        '
        'TabControlPanel_resultats1
        '
        Me.TabControlPanel_resultats1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_resultats1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_resultats1.Name = "TabControlPanel_resultats1"
        Me.TabControlPanel_resultats1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_resultats1.Size = New System.Drawing.Size(675, 481)
        '
        '
        '
        Me.TabControlPanel_resultats1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_resultats1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_resultats1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_resultats1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_resultats1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_resultats1.Style.GradientAngle = 90
        Me.TabControlPanel_resultats1.TabIndex = 20
        Me.TabControlPanel_resultats1.TabItem = Me.Tab_resultats1
        '
        'Tab_resultats1
        '
        Me.Tab_resultats1.AttachedControl = Me.TabControlPanel_resultats1
        Me.Tab_resultats1.Name = "Tab_resultats1"
        Me.Tab_resultats1.Text = "résultats "
        '
        'TabControlPanel_CollageVEC
        '
        Me.TabControlPanel_CollageVEC.AutoScroll = True
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Label9)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Label10)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Label8)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Label7)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Label_JointdescellementCollageVEC3)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Data_JointdescellementCollageVEC32)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Data_JointdescellementCollageVEC31)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Label_JointdescellementCollageVEC2)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Data_JointdescellementCollageVEC22)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Data_JointdescellementCollageVEC21)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Label_JointdescellementCollageVEC1)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Data_JointdescellementCollageVEC12)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Data_JointdescellementCollageVEC11)
        Me.TabControlPanel_CollageVEC.Controls.Add(Me.Data_JointdescellementCollageVEC10)
        Me.TabControlPanel_CollageVEC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_CollageVEC.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_CollageVEC.Name = "TabControlPanel_CollageVEC"
        Me.TabControlPanel_CollageVEC.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_CollageVEC.Size = New System.Drawing.Size(675, 481)
        '
        '
        '
        Me.TabControlPanel_CollageVEC.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_CollageVEC.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_CollageVEC.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_CollageVEC.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_CollageVEC.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_CollageVEC.Style.GradientAngle = 90
        Me.TabControlPanel_CollageVEC.TabIndex = 31
        Me.TabControlPanel_CollageVEC.TabItem = Me.Tab_CollageVEC
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(6, 806)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(323, 25)
        Me.Label9.TabIndex = 440
        Me.Label9.Text = "Arête Batiment (2)"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(2, 1339)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(323, 25)
        Me.Label10.TabIndex = 439
        Me.Label10.Text = "Arête Batiment (3)"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(0, 259)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(323, 25)
        Me.Label8.TabIndex = 437
        Me.Label8.Text = "Partie courante (1)"
        Me.Label8.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(339, 25)
        Me.Label7.TabIndex = 436
        Me.Label7.Text = "Températures Maximales"
        Me.Label7.Visible = False
        '
        'Label_JointdescellementCollageVEC3
        '
        Me.Label_JointdescellementCollageVEC3.BackColor = System.Drawing.Color.Transparent
        Me.Label_JointdescellementCollageVEC3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_JointdescellementCollageVEC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_JointdescellementCollageVEC3.ForeColor = System.Drawing.Color.Black
        Me.Label_JointdescellementCollageVEC3.Location = New System.Drawing.Point(3, 1733)
        Me.Label_JointdescellementCollageVEC3.Name = "Label_JointdescellementCollageVEC3"
        Me.Label_JointdescellementCollageVEC3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_JointdescellementCollageVEC3.Size = New System.Drawing.Size(613, 86)
        Me.Label_JointdescellementCollageVEC3.TabIndex = 435
        Me.Label_JointdescellementCollageVEC3.Text = "VI DU"
        '
        'Data_JointdescellementCollageVEC32
        '
        Me.Data_JointdescellementCollageVEC32.AllowUserToAddRows = False
        Me.Data_JointdescellementCollageVEC32.AllowUserToDeleteRows = False
        Me.Data_JointdescellementCollageVEC32.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Data_JointdescellementCollageVEC32.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC32.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Data_JointdescellementCollageVEC32.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_JointdescellementCollageVEC32.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn145, Me.DataGridViewTextBoxColumn146, Me.DataGridViewTextBoxColumn147})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Data_JointdescellementCollageVEC32.DefaultCellStyle = DataGridViewCellStyle2
        Me.Data_JointdescellementCollageVEC32.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Data_JointdescellementCollageVEC32.Location = New System.Drawing.Point(3, 1543)
        Me.Data_JointdescellementCollageVEC32.Name = "Data_JointdescellementCollageVEC32"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC32.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Data_JointdescellementCollageVEC32.RowHeadersVisible = False
        Me.Data_JointdescellementCollageVEC32.RowHeadersWidth = 50
        Me.Data_JointdescellementCollageVEC32.Size = New System.Drawing.Size(613, 183)
        Me.Data_JointdescellementCollageVEC32.TabIndex = 434
        '
        'DataGridViewTextBoxColumn145
        '
        Me.DataGridViewTextBoxColumn145.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn145.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn145.Name = "DataGridViewTextBoxColumn145"
        '
        'DataGridViewTextBoxColumn146
        '
        Me.DataGridViewTextBoxColumn146.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn146.Name = "DataGridViewTextBoxColumn146"
        Me.DataGridViewTextBoxColumn146.Width = 203
        '
        'DataGridViewTextBoxColumn147
        '
        Me.DataGridViewTextBoxColumn147.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn147.Name = "DataGridViewTextBoxColumn147"
        Me.DataGridViewTextBoxColumn147.Width = 203
        '
        'Data_JointdescellementCollageVEC31
        '
        Me.Data_JointdescellementCollageVEC31.AllowUserToAddRows = False
        Me.Data_JointdescellementCollageVEC31.AllowUserToDeleteRows = False
        Me.Data_JointdescellementCollageVEC31.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Data_JointdescellementCollageVEC31.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC31.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.Data_JointdescellementCollageVEC31.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_JointdescellementCollageVEC31.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn148, Me.DataGridViewTextBoxColumn149, Me.DataGridViewTextBoxColumn150, Me.DataGridViewTextBoxColumn151, Me.DataGridViewTextBoxColumn152})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Data_JointdescellementCollageVEC31.DefaultCellStyle = DataGridViewCellStyle5
        Me.Data_JointdescellementCollageVEC31.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Data_JointdescellementCollageVEC31.Location = New System.Drawing.Point(3, 1367)
        Me.Data_JointdescellementCollageVEC31.Name = "Data_JointdescellementCollageVEC31"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC31.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Data_JointdescellementCollageVEC31.RowHeadersVisible = False
        Me.Data_JointdescellementCollageVEC31.RowHeadersWidth = 50
        Me.Data_JointdescellementCollageVEC31.Size = New System.Drawing.Size(613, 171)
        Me.Data_JointdescellementCollageVEC31.TabIndex = 433
        '
        'DataGridViewTextBoxColumn148
        '
        Me.DataGridViewTextBoxColumn148.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn148.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn148.Name = "DataGridViewTextBoxColumn148"
        '
        'DataGridViewTextBoxColumn149
        '
        Me.DataGridViewTextBoxColumn149.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn149.Name = "DataGridViewTextBoxColumn149"
        Me.DataGridViewTextBoxColumn149.Width = 102
        '
        'DataGridViewTextBoxColumn150
        '
        Me.DataGridViewTextBoxColumn150.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn150.Name = "DataGridViewTextBoxColumn150"
        Me.DataGridViewTextBoxColumn150.Width = 102
        '
        'DataGridViewTextBoxColumn151
        '
        Me.DataGridViewTextBoxColumn151.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn151.Name = "DataGridViewTextBoxColumn151"
        Me.DataGridViewTextBoxColumn151.Width = 102
        '
        'DataGridViewTextBoxColumn152
        '
        Me.DataGridViewTextBoxColumn152.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn152.Name = "DataGridViewTextBoxColumn152"
        Me.DataGridViewTextBoxColumn152.Width = 102
        '
        'Label_JointdescellementCollageVEC2
        '
        Me.Label_JointdescellementCollageVEC2.BackColor = System.Drawing.Color.Transparent
        Me.Label_JointdescellementCollageVEC2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_JointdescellementCollageVEC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_JointdescellementCollageVEC2.ForeColor = System.Drawing.Color.Black
        Me.Label_JointdescellementCollageVEC2.Location = New System.Drawing.Point(4, 1196)
        Me.Label_JointdescellementCollageVEC2.Name = "Label_JointdescellementCollageVEC2"
        Me.Label_JointdescellementCollageVEC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_JointdescellementCollageVEC2.Size = New System.Drawing.Size(612, 127)
        Me.Label_JointdescellementCollageVEC2.TabIndex = 432
        Me.Label_JointdescellementCollageVEC2.Text = "VI DU"
        '
        'Data_JointdescellementCollageVEC22
        '
        Me.Data_JointdescellementCollageVEC22.AllowUserToAddRows = False
        Me.Data_JointdescellementCollageVEC22.AllowUserToDeleteRows = False
        Me.Data_JointdescellementCollageVEC22.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Data_JointdescellementCollageVEC22.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC22.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.Data_JointdescellementCollageVEC22.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_JointdescellementCollageVEC22.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn137, Me.DataGridViewTextBoxColumn138, Me.DataGridViewTextBoxColumn139})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Data_JointdescellementCollageVEC22.DefaultCellStyle = DataGridViewCellStyle8
        Me.Data_JointdescellementCollageVEC22.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Data_JointdescellementCollageVEC22.Location = New System.Drawing.Point(3, 1016)
        Me.Data_JointdescellementCollageVEC22.Name = "Data_JointdescellementCollageVEC22"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC22.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.Data_JointdescellementCollageVEC22.RowHeadersVisible = False
        Me.Data_JointdescellementCollageVEC22.RowHeadersWidth = 50
        Me.Data_JointdescellementCollageVEC22.Size = New System.Drawing.Size(613, 177)
        Me.Data_JointdescellementCollageVEC22.TabIndex = 431
        '
        'DataGridViewTextBoxColumn137
        '
        Me.DataGridViewTextBoxColumn137.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn137.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn137.Name = "DataGridViewTextBoxColumn137"
        '
        'DataGridViewTextBoxColumn138
        '
        Me.DataGridViewTextBoxColumn138.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn138.Name = "DataGridViewTextBoxColumn138"
        Me.DataGridViewTextBoxColumn138.Width = 203
        '
        'DataGridViewTextBoxColumn139
        '
        Me.DataGridViewTextBoxColumn139.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn139.Name = "DataGridViewTextBoxColumn139"
        Me.DataGridViewTextBoxColumn139.Width = 203
        '
        'Data_JointdescellementCollageVEC21
        '
        Me.Data_JointdescellementCollageVEC21.AllowUserToAddRows = False
        Me.Data_JointdescellementCollageVEC21.AllowUserToDeleteRows = False
        Me.Data_JointdescellementCollageVEC21.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Data_JointdescellementCollageVEC21.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC21.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.Data_JointdescellementCollageVEC21.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_JointdescellementCollageVEC21.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn140, Me.DataGridViewTextBoxColumn141, Me.DataGridViewTextBoxColumn142, Me.DataGridViewTextBoxColumn143, Me.DataGridViewTextBoxColumn144})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Data_JointdescellementCollageVEC21.DefaultCellStyle = DataGridViewCellStyle11
        Me.Data_JointdescellementCollageVEC21.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Data_JointdescellementCollageVEC21.Location = New System.Drawing.Point(4, 841)
        Me.Data_JointdescellementCollageVEC21.Name = "Data_JointdescellementCollageVEC21"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC21.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.Data_JointdescellementCollageVEC21.RowHeadersVisible = False
        Me.Data_JointdescellementCollageVEC21.RowHeadersWidth = 50
        Me.Data_JointdescellementCollageVEC21.Size = New System.Drawing.Size(612, 169)
        Me.Data_JointdescellementCollageVEC21.TabIndex = 430
        '
        'DataGridViewTextBoxColumn140
        '
        Me.DataGridViewTextBoxColumn140.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn140.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn140.Name = "DataGridViewTextBoxColumn140"
        '
        'DataGridViewTextBoxColumn141
        '
        Me.DataGridViewTextBoxColumn141.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn141.Name = "DataGridViewTextBoxColumn141"
        Me.DataGridViewTextBoxColumn141.Width = 99
        '
        'DataGridViewTextBoxColumn142
        '
        Me.DataGridViewTextBoxColumn142.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn142.Name = "DataGridViewTextBoxColumn142"
        Me.DataGridViewTextBoxColumn142.Width = 99
        '
        'DataGridViewTextBoxColumn143
        '
        Me.DataGridViewTextBoxColumn143.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn143.Name = "DataGridViewTextBoxColumn143"
        Me.DataGridViewTextBoxColumn143.Width = 99
        '
        'DataGridViewTextBoxColumn144
        '
        Me.DataGridViewTextBoxColumn144.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn144.Name = "DataGridViewTextBoxColumn144"
        Me.DataGridViewTextBoxColumn144.Width = 99
        '
        'Label_JointdescellementCollageVEC1
        '
        Me.Label_JointdescellementCollageVEC1.BackColor = System.Drawing.Color.Transparent
        Me.Label_JointdescellementCollageVEC1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_JointdescellementCollageVEC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_JointdescellementCollageVEC1.ForeColor = System.Drawing.Color.Black
        Me.Label_JointdescellementCollageVEC1.Location = New System.Drawing.Point(7, 686)
        Me.Label_JointdescellementCollageVEC1.Name = "Label_JointdescellementCollageVEC1"
        Me.Label_JointdescellementCollageVEC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_JointdescellementCollageVEC1.Size = New System.Drawing.Size(609, 121)
        Me.Label_JointdescellementCollageVEC1.TabIndex = 429
        Me.Label_JointdescellementCollageVEC1.Text = "VI DU"
        '
        'Data_JointdescellementCollageVEC12
        '
        Me.Data_JointdescellementCollageVEC12.AllowUserToAddRows = False
        Me.Data_JointdescellementCollageVEC12.AllowUserToDeleteRows = False
        Me.Data_JointdescellementCollageVEC12.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Data_JointdescellementCollageVEC12.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC12.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.Data_JointdescellementCollageVEC12.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_JointdescellementCollageVEC12.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn134, Me.DataGridViewTextBoxColumn135, Me.DataGridViewTextBoxColumn136})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Data_JointdescellementCollageVEC12.DefaultCellStyle = DataGridViewCellStyle14
        Me.Data_JointdescellementCollageVEC12.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Data_JointdescellementCollageVEC12.Location = New System.Drawing.Point(4, 484)
        Me.Data_JointdescellementCollageVEC12.Name = "Data_JointdescellementCollageVEC12"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC12.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.Data_JointdescellementCollageVEC12.RowHeadersVisible = False
        Me.Data_JointdescellementCollageVEC12.RowHeadersWidth = 50
        Me.Data_JointdescellementCollageVEC12.Size = New System.Drawing.Size(612, 189)
        Me.Data_JointdescellementCollageVEC12.TabIndex = 428
        '
        'DataGridViewTextBoxColumn134
        '
        Me.DataGridViewTextBoxColumn134.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn134.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn134.Name = "DataGridViewTextBoxColumn134"
        '
        'DataGridViewTextBoxColumn135
        '
        Me.DataGridViewTextBoxColumn135.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn135.Name = "DataGridViewTextBoxColumn135"
        Me.DataGridViewTextBoxColumn135.Width = 203
        '
        'DataGridViewTextBoxColumn136
        '
        Me.DataGridViewTextBoxColumn136.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn136.Name = "DataGridViewTextBoxColumn136"
        Me.DataGridViewTextBoxColumn136.Width = 203
        '
        'Data_JointdescellementCollageVEC11
        '
        Me.Data_JointdescellementCollageVEC11.AllowUserToAddRows = False
        Me.Data_JointdescellementCollageVEC11.AllowUserToDeleteRows = False
        Me.Data_JointdescellementCollageVEC11.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Data_JointdescellementCollageVEC11.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC11.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.Data_JointdescellementCollageVEC11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Data_JointdescellementCollageVEC11.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn129, Me.DataGridViewTextBoxColumn130, Me.DataGridViewTextBoxColumn131, Me.DataGridViewTextBoxColumn132, Me.DataGridViewTextBoxColumn133})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Data_JointdescellementCollageVEC11.DefaultCellStyle = DataGridViewCellStyle17
        Me.Data_JointdescellementCollageVEC11.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Data_JointdescellementCollageVEC11.Location = New System.Drawing.Point(4, 284)
        Me.Data_JointdescellementCollageVEC11.Name = "Data_JointdescellementCollageVEC11"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Data_JointdescellementCollageVEC11.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.Data_JointdescellementCollageVEC11.RowHeadersVisible = False
        Me.Data_JointdescellementCollageVEC11.RowHeadersWidth = 50
        Me.Data_JointdescellementCollageVEC11.Size = New System.Drawing.Size(612, 196)
        Me.Data_JointdescellementCollageVEC11.TabIndex = 427
    End Sub

End Class
