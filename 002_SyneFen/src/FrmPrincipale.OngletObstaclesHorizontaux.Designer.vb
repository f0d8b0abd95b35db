Partial Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart18()
		Me.txtEspace_HautObstacle04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEspace_HautObstacle04.Size = New System.Drawing.Size(51, 20)
		Me.txtEspace_HautObstacle04.TabIndex = 466
		Me.txtEspace_HautObstacle04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtEm_obstacle03.AcceptsReturn = True
		Me.txtEm_obstacle03.BackColor = System.Drawing.Color.LightGray
		Me.txtEm_obstacle03.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEm_obstacle03.Enabled = False
		Me.txtEm_obstacle03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEm_obstacle03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEm_obstacle03.Location = New System.Drawing.Point(647, 35)
		Me.txtEm_obstacle03.MaxLength = 0
		Me.txtEm_obstacle03.Name = "txtEm_obstacle03"
		Me.txtEm_obstacle03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEm_obstacle03.Size = New System.Drawing.Size(30, 20)
		Me.txtEm_obstacle03.TabIndex = 462
		Me.txtEm_obstacle03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtEspace_HautObstacle03.AcceptsReturn = True
		Me.txtEspace_HautObstacle03.BackColor = System.Drawing.Color.LightGray
		Me.txtEspace_HautObstacle03.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEspace_HautObstacle03.Enabled = False
		Me.txtEspace_HautObstacle03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEspace_HautObstacle03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEspace_HautObstacle03.Location = New System.Drawing.Point(254, 35)
		Me.txtEspace_HautObstacle03.MaxLength = 0
		Me.txtEspace_HautObstacle03.Name = "txtEspace_HautObstacle03"
		Me.txtEspace_HautObstacle03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEspace_HautObstacle03.Size = New System.Drawing.Size(51, 20)
		Me.txtEspace_HautObstacle03.TabIndex = 455
		Me.txtEspace_HautObstacle03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtRe_obstacle04.AcceptsReturn = True
		Me.txtRe_obstacle04.BackColor = System.Drawing.Color.LightGray
		Me.txtRe_obstacle04.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRe_obstacle04.Enabled = False
		Me.txtRe_obstacle04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRe_obstacle04.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRe_obstacle04.Location = New System.Drawing.Point(618, 55)
		Me.txtRe_obstacle04.MaxLength = 0
		Me.txtRe_obstacle04.Name = "txtRe_obstacle04"
		Me.txtRe_obstacle04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRe_obstacle04.Size = New System.Drawing.Size(30, 20)
		Me.txtRe_obstacle04.TabIndex = 472
		Me.txtRe_obstacle04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtEspace_BasObstacle04.AcceptsReturn = True
		Me.txtEspace_BasObstacle04.BackColor = System.Drawing.Color.LightGray
		Me.txtEspace_BasObstacle04.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEspace_BasObstacle04.Enabled = False
		Me.txtEspace_BasObstacle04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEspace_BasObstacle04.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEspace_BasObstacle04.Location = New System.Drawing.Point(304, 55)
		Me.txtEspace_BasObstacle04.MaxLength = 0
		Me.txtEspace_BasObstacle04.Name = "txtEspace_BasObstacle04"
		Me.txtEspace_BasObstacle04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEspace_BasObstacle04.Size = New System.Drawing.Size(51, 20)
		Me.txtEspace_BasObstacle04.TabIndex = 467
		Me.txtEspace_BasObstacle04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtEm_obstacle04.AcceptsReturn = True
		Me.txtEm_obstacle04.BackColor = System.Drawing.Color.LightGray
		Me.txtEm_obstacle04.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEm_obstacle04.Enabled = False
		Me.txtEm_obstacle04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEm_obstacle04.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEm_obstacle04.Location = New System.Drawing.Point(647, 55)
		Me.txtEm_obstacle04.MaxLength = 0
		Me.txtEm_obstacle04.Name = "txtEm_obstacle04"
		Me.txtEm_obstacle04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEm_obstacle04.Size = New System.Drawing.Size(30, 20)
		Me.txtEm_obstacle04.TabIndex = 473
		Me.txtEm_obstacle04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtEspace_BasObstacle03.AcceptsReturn = True
		Me.txtEspace_BasObstacle03.BackColor = System.Drawing.Color.LightGray
		Me.txtEspace_BasObstacle03.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEspace_BasObstacle03.Enabled = False
		Me.txtEspace_BasObstacle03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEspace_BasObstacle03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEspace_BasObstacle03.Location = New System.Drawing.Point(304, 35)
		Me.txtEspace_BasObstacle03.MaxLength = 0
		Me.txtEspace_BasObstacle03.Name = "txtEspace_BasObstacle03"
		Me.txtEspace_BasObstacle03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEspace_BasObstacle03.Size = New System.Drawing.Size(51, 20)
		Me.txtEspace_BasObstacle03.TabIndex = 456
		Me.txtEspace_BasObstacle03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.CboMateriau03.BackColor = System.Drawing.Color.White
		Me.CboMateriau03.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboMateriau03.DropDownHeight = 350
		Me.CboMateriau03.Enabled = False
		Me.CboMateriau03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CboMateriau03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboMateriau03.IntegralHeight = False
		Me.CboMateriau03.Location = New System.Drawing.Point(508, 35)
		Me.CboMateriau03.Name = "CboMateriau03"
		Me.CboMateriau03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboMateriau03.Size = New System.Drawing.Size(82, 21)
		Me.CboMateriau03.TabIndex = 460
		Me.txtEspace_LatObstacle04.AcceptsReturn = True
		Me.txtEspace_LatObstacle04.BackColor = System.Drawing.Color.LightGray
		Me.txtEspace_LatObstacle04.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEspace_LatObstacle04.Enabled = False
		Me.txtEspace_LatObstacle04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEspace_LatObstacle04.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEspace_LatObstacle04.Location = New System.Drawing.Point(354, 55)
		Me.txtEspace_LatObstacle04.MaxLength = 0
		Me.txtEspace_LatObstacle04.Name = "txtEspace_LatObstacle04"
		Me.txtEspace_LatObstacle04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEspace_LatObstacle04.Size = New System.Drawing.Size(51, 20)
		Me.txtEspace_LatObstacle04.TabIndex = 468
		Me.txtEspace_LatObstacle04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.CboMateriau04.BackColor = System.Drawing.Color.White
		Me.CboMateriau04.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboMateriau04.DropDownHeight = 350
		Me.CboMateriau04.Enabled = False
		Me.CboMateriau04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CboMateriau04.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboMateriau04.IntegralHeight = False
		Me.CboMateriau04.Location = New System.Drawing.Point(508, 55)
		Me.CboMateriau04.Name = "CboMateriau04"
		Me.CboMateriau04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboMateriau04.Size = New System.Drawing.Size(82, 21)
		Me.CboMateriau04.TabIndex = 471
		Me.txtEspace_LatObstacle03.AcceptsReturn = True
		Me.txtEspace_LatObstacle03.BackColor = System.Drawing.Color.LightGray
		Me.txtEspace_LatObstacle03.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEspace_LatObstacle03.Enabled = False
		Me.txtEspace_LatObstacle03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEspace_LatObstacle03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEspace_LatObstacle03.Location = New System.Drawing.Point(354, 35)
		Me.txtEspace_LatObstacle03.MaxLength = 0
		Me.txtEspace_LatObstacle03.Name = "txtEspace_LatObstacle03"
		Me.txtEspace_LatObstacle03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEspace_LatObstacle03.Size = New System.Drawing.Size(51, 20)
		Me.txtEspace_LatObstacle03.TabIndex = 457
		Me.txtEspace_LatObstacle03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtResist_ThermObstacle04.AcceptsReturn = True
		Me.txtResist_ThermObstacle04.BackColor = System.Drawing.Color.White
		Me.txtResist_ThermObstacle04.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtResist_ThermObstacle04.Enabled = False
		Me.txtResist_ThermObstacle04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtResist_ThermObstacle04.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtResist_ThermObstacle04.Location = New System.Drawing.Point(404, 35)
		Me.txtResist_ThermObstacle04.MaxLength = 0
		Me.txtResist_ThermObstacle04.Name = "txtResist_ThermObstacle04"
		Me.txtResist_ThermObstacle04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtResist_ThermObstacle04.Size = New System.Drawing.Size(48, 20)
		Me.txtResist_ThermObstacle04.TabIndex = 458
		Me.txtResist_ThermObstacle04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtResist_ThermObstacle05.AcceptsReturn = True
		Me.txtResist_ThermObstacle05.BackColor = System.Drawing.Color.White
		Me.txtResist_ThermObstacle05.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtResist_ThermObstacle05.Enabled = False
		Me.txtResist_ThermObstacle05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtResist_ThermObstacle05.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtResist_ThermObstacle05.Location = New System.Drawing.Point(404, 55)
		Me.txtResist_ThermObstacle05.MaxLength = 0
		Me.txtResist_ThermObstacle05.Name = "txtResist_ThermObstacle05"
		Me.txtResist_ThermObstacle05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtResist_ThermObstacle05.Size = New System.Drawing.Size(48, 20)
		Me.txtResist_ThermObstacle05.TabIndex = 469
		Me.txtResist_ThermObstacle05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.fraObstacle02.BackColor = System.Drawing.Color.Transparent
		Me.fraObstacle02.CanvasColor = System.Drawing.SystemColors.Control
		Me.fraObstacle02.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
		Me.fraObstacle02.Controls.Add(Me.LblObstacles08)
		Me.fraObstacle02.Controls.Add(Me.LblObstacles07)
		Me.fraObstacle02.Controls.Add(Me.LblObstacles06)
		Me.fraObstacle02.Controls.Add(Me.LblObstacles03)
		Me.fraObstacle02.Controls.Add(Me.LblObstacles04)
		Me.fraObstacle02.Controls.Add(Me.LblObstacles02)
		Me.fraObstacle02.Controls.Add(Me.cmdModifier_Resis_Term_Obstacle03)
		Me.fraObstacle02.Controls.Add(Me.cmdModifier_Resis_Term_Obstacle02)
		Me.fraObstacle02.Controls.Add(Me.cmdModifier_Resis_Term_Obstacle01)
		Me.fraObstacle02.Controls.Add(Me.chkObstacles02)
		Me.fraObstacle02.Controls.Add(Me.chkObstacles01)
		Me.fraObstacle02.Controls.Add(Me.chkObstacles00)
		Me.fraObstacle02.Controls.Add(Me.txtEm_obstacle02)
		Me.fraObstacle02.Controls.Add(Me.txtRe_obstacle02)
		Me.fraObstacle02.Controls.Add(Me.txtTe_obstacle02)
		Me.fraObstacle02.Controls.Add(Me.CboMateriau02)
		Me.fraObstacle02.Controls.Add(Me.CboObstacles02)
		Me.fraObstacle02.Controls.Add(Me.txtRe_obstacle01)
		Me.fraObstacle02.Controls.Add(Me.txtEm_obstacle01)
		Me.fraObstacle02.Controls.Add(Me.txtTe_obstacle01)
		Me.fraObstacle02.Controls.Add(Me.CboMateriau01)
		Me.fraObstacle02.Controls.Add(Me.CboObstacles01)
		Me.fraObstacle02.Controls.Add(Me.txtEm_obstacle00)
		Me.fraObstacle02.Controls.Add(Me.txtRe_obstacle00)
		Me.fraObstacle02.Controls.Add(Me.txtTe_obstacle00)
		Me.fraObstacle02.Controls.Add(Me.CboMateriau00)
		Me.fraObstacle02.Controls.Add(Me.CboObstacles00)
		Me.fraObstacle02.Controls.Add(Me.txtResist_ThermObstacle03)
		Me.fraObstacle02.Controls.Add(Me.txtResist_ThermObstacle02)
		Me.fraObstacle02.Controls.Add(Me.txtResist_ThermObstacle01)
		Me.fraObstacle02.Controls.Add(Me.txtEspace_LatObstacle02)
		Me.fraObstacle02.Controls.Add(Me.txtEspace_LatObstacle01)
		Me.fraObstacle02.Controls.Add(Me.txtEspace_LatObstacle00)
		Me.fraObstacle02.Controls.Add(Me.txtEspace_BasObstacle02)
		Me.fraObstacle02.Controls.Add(Me.txtEspace_BasObstacle01)
		Me.fraObstacle02.Controls.Add(Me.txtEspace_BasObstacle00)
		Me.fraObstacle02.Controls.Add(Me.txtEspace_HautObstacle02)
		Me.fraObstacle02.Controls.Add(Me.txtEspace_HautObstacle01)
		Me.fraObstacle02.Controls.Add(Me.txtEspace_HautObstacle00)
		Me.fraObstacle02.Controls.Add(Me.txtDistanceObstacle02)
		Me.fraObstacle02.Controls.Add(Me.txtDistanceObstacle01)
		Me.fraObstacle02.Controls.Add(Me.txtDistanceObstacle00)
		Me.fraObstacle02.Controls.Add(Me.txtLargeurObstacle01)
		Me.fraObstacle02.Controls.Add(Me.txtLargeurObstacle02)
		Me.fraObstacle02.Controls.Add(Me.txtLargeurObstacle00)
		Me.fraObstacle02.Controls.Add(Me.TxtHauteurObstacle01)
		Me.fraObstacle02.Controls.Add(Me.TxtHauteurObstacle02)
		Me.fraObstacle02.Controls.Add(Me.TxtHauteurObstacle00)
		Me.fraObstacle02.Controls.Add(Me.LblObstacles16)
		Me.fraObstacle02.Controls.Add(Me.LblObstacles20)
		Me.fraObstacle02.Controls.Add(Me.LblObstacles19)
		Me.fraObstacle02.Controls.Add(Me.LblObstacles18)
		Me.fraObstacle02.Controls.Add(Me.LblObstacles00)
		Me.fraObstacle02.Controls.Add(Me.LblObstacles05)
		Me.fraObstacle02.Controls.Add(Me.LblObstacles09)
		Me.fraObstacle02.Dock = System.Windows.Forms.DockStyle.Top
		Me.fraObstacle02.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
		Me.fraObstacle02.Location = New System.Drawing.Point(1, 1)
		Me.fraObstacle02.Name = "fraObstacle02"
		Me.fraObstacle02.Size = New System.Drawing.Size(689, 185)
		Me.fraObstacle02.Style.BackColor = System.Drawing.Color.Transparent
		Me.fraObstacle02.Style.BackColor2 = System.Drawing.Color.Transparent
		Me.fraObstacle02.Style.BackColorGradientAngle = 90
		Me.fraObstacle02.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
		Me.fraObstacle02.Style.BorderBottomWidth = 1
		Me.fraObstacle02.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
		Me.fraObstacle02.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
		Me.fraObstacle02.Style.BorderLeftWidth = 1
		Me.fraObstacle02.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
		Me.fraObstacle02.Style.BorderRightWidth = 1
		Me.fraObstacle02.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
		Me.fraObstacle02.Style.BorderTopWidth = 1
		Me.fraObstacle02.Style.CornerDiameter = 4
		Me.fraObstacle02.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
		Me.fraObstacle02.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
		Me.fraObstacle02.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
		Me.fraObstacle02.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
		Me.fraObstacle02.TabIndex = 0
		Me.fraObstacle02.Text = "Obstacles Horizontaux"
		Me.LblObstacles08.BackColor = System.Drawing.Color.LightBlue
		Me.LblObstacles08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LblObstacles08.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblObstacles08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblObstacles08.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblObstacles08.Location = New System.Drawing.Point(355, 59)
		Me.LblObstacles08.Name = "LblObstacles08"
		Me.LblObstacles08.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblObstacles08.Size = New System.Drawing.Size(51, 25)
		Me.LblObstacles08.TabIndex = 357
		Me.LblObstacles08.Text = "Lat"
		Me.LblObstacles08.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblObstacles07.BackColor = System.Drawing.Color.LightBlue
		Me.LblObstacles07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LblObstacles07.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblObstacles07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblObstacles07.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblObstacles07.Location = New System.Drawing.Point(305, 59)
		Me.LblObstacles07.Name = "LblObstacles07"
		Me.LblObstacles07.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblObstacles07.Size = New System.Drawing.Size(51, 25)
		Me.LblObstacles07.TabIndex = 358
		Me.LblObstacles07.Text = "Bas"
		Me.LblObstacles07.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblObstacles06.BackColor = System.Drawing.Color.LightBlue
		Me.LblObstacles06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LblObstacles06.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblObstacles06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblObstacles06.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblObstacles06.Location = New System.Drawing.Point(255, 59)
		Me.LblObstacles06.Name = "LblObstacles06"
		Me.LblObstacles06.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblObstacles06.Size = New System.Drawing.Size(51, 25)
		Me.LblObstacles06.TabIndex = 359
		Me.LblObstacles06.Text = "Haut"
		Me.LblObstacles06.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblObstacles03.BackColor = System.Drawing.Color.LightBlue
		Me.LblObstacles03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LblObstacles03.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblObstacles03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblObstacles03.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblObstacles03.Location = New System.Drawing.Point(199, 59)
		Me.LblObstacles03.Name = "LblObstacles03"
		Me.LblObstacles03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblObstacles03.Size = New System.Drawing.Size(56, 25)
		Me.LblObstacles03.TabIndex = 362
		Me.LblObstacles03.Text = "Distance"
		Me.LblObstacles03.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblObstacles04.BackColor = System.Drawing.Color.LightBlue
		Me.LblObstacles04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LblObstacles04.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblObstacles04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblObstacles04.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblObstacles04.Location = New System.Drawing.Point(144, 59)
		Me.LblObstacles04.Name = "LblObstacles04"
		Me.LblObstacles04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblObstacles04.Size = New System.Drawing.Size(56, 25)
		Me.LblObstacles04.TabIndex = 361
		Me.LblObstacles04.Text = "Largeur"
		Me.LblObstacles04.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblObstacles02.BackColor = System.Drawing.Color.LightBlue
		Me.LblObstacles02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LblObstacles02.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblObstacles02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblObstacles02.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblObstacles02.Location = New System.Drawing.Point(89, 59)
		Me.LblObstacles02.Name = "LblObstacles02"
		Me.LblObstacles02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblObstacles02.Size = New System.Drawing.Size(56, 25)
		Me.LblObstacles02.TabIndex = 363
		Me.LblObstacles02.Text = "Hauteur"
		Me.LblObstacles02.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmdModifier_Resis_Term_Obstacle03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdModifier_Resis_Term_Obstacle03.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
		Me.cmdModifier_Resis_Term_Obstacle03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdModifier_Resis_Term_Obstacle03.Location = New System.Drawing.Point(451, 123)
		Me.cmdModifier_Resis_Term_Obstacle03.Name = "cmdModifier_Resis_Term_Obstacle03"
		Me.cmdModifier_Resis_Term_Obstacle03.Size = New System.Drawing.Size(57, 20)
		Me.cmdModifier_Resis_Term_Obstacle03.TabIndex = 352
		Me.cmdModifier_Resis_Term_Obstacle03.Text = "Calculer"
		Me.cmdModifier_Resis_Term_Obstacle02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdModifier_Resis_Term_Obstacle02.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
		Me.cmdModifier_Resis_Term_Obstacle02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdModifier_Resis_Term_Obstacle02.Location = New System.Drawing.Point(451, 104)
		Me.cmdModifier_Resis_Term_Obstacle02.Name = "cmdModifier_Resis_Term_Obstacle02"
		Me.cmdModifier_Resis_Term_Obstacle02.Size = New System.Drawing.Size(57, 20)
		Me.cmdModifier_Resis_Term_Obstacle02.TabIndex = 340
		Me.cmdModifier_Resis_Term_Obstacle02.Text = "Calculer"
		Me.cmdModifier_Resis_Term_Obstacle01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdModifier_Resis_Term_Obstacle01.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
		Me.cmdModifier_Resis_Term_Obstacle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdModifier_Resis_Term_Obstacle01.Location = New System.Drawing.Point(451, 84)
		Me.cmdModifier_Resis_Term_Obstacle01.Name = "cmdModifier_Resis_Term_Obstacle01"
		Me.cmdModifier_Resis_Term_Obstacle01.Size = New System.Drawing.Size(57, 20)
		Me.cmdModifier_Resis_Term_Obstacle01.TabIndex = 328
		Me.cmdModifier_Resis_Term_Obstacle01.Text = "Calculer"
		Me.chkObstacles02.BackColor = System.Drawing.Color.Transparent
		Me.chkObstacles02.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkObstacles02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkObstacles02.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkObstacles02.Location = New System.Drawing.Point(505, 2)
		Me.chkObstacles02.Name = "chkObstacles02"
		Me.chkObstacles02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkObstacles02.Size = New System.Drawing.Size(85, 17)
		Me.chkObstacles02.TabIndex = 371
		Me.chkObstacles02.Text = "Inférieur"
		Me.chkObstacles02.UseVisualStyleBackColor = False
		Me.chkObstacles01.BackColor = System.Drawing.Color.Transparent
		Me.chkObstacles01.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkObstacles01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkObstacles01.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkObstacles01.Location = New System.Drawing.Point(268, 2)
		Me.chkObstacles01.Name = "chkObstacles01"
		Me.chkObstacles01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkObstacles01.Size = New System.Drawing.Size(109, 17)
		Me.chkObstacles01.TabIndex = 370
		Me.chkObstacles01.Text = "Intermédiaire"
		Me.chkObstacles01.UseVisualStyleBackColor = False
		Me.chkObstacles00.BackColor = System.Drawing.Color.Transparent
		Me.chkObstacles00.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkObstacles00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkObstacles00.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkObstacles00.Location = New System.Drawing.Point(88, 1)
		Me.chkObstacles00.Name = "chkObstacles00"
		Me.chkObstacles00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkObstacles00.Size = New System.Drawing.Size(85, 17)
		Me.chkObstacles00.TabIndex = 369
		Me.chkObstacles00.Text = "Supérieur"
		Me.chkObstacles00.UseVisualStyleBackColor = False
		Me.txtEm_obstacle02.AcceptsReturn = True
		Me.txtEm_obstacle02.BackColor = System.Drawing.Color.LightGray
		Me.txtEm_obstacle02.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEm_obstacle02.Enabled = False
		Me.txtEm_obstacle02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEm_obstacle02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEm_obstacle02.Location = New System.Drawing.Point(647, 122)
		Me.txtEm_obstacle02.MaxLength = 0
		Me.txtEm_obstacle02.Name = "txtEm_obstacle02"
		Me.txtEm_obstacle02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEm_obstacle02.Size = New System.Drawing.Size(30, 20)
		Me.txtEm_obstacle02.TabIndex = 355
		Me.txtEm_obstacle02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtRe_obstacle02.AcceptsReturn = True
		Me.txtRe_obstacle02.BackColor = System.Drawing.Color.LightGray
		Me.txtRe_obstacle02.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRe_obstacle02.Enabled = False
		Me.txtRe_obstacle02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRe_obstacle02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRe_obstacle02.Location = New System.Drawing.Point(618, 122)
		Me.txtRe_obstacle02.MaxLength = 0
		Me.txtRe_obstacle02.Name = "txtRe_obstacle02"
		Me.txtRe_obstacle02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRe_obstacle02.Size = New System.Drawing.Size(30, 20)
		Me.txtRe_obstacle02.TabIndex = 354
		Me.txtRe_obstacle02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtTe_obstacle02.AcceptsReturn = True
		Me.txtTe_obstacle02.BackColor = System.Drawing.Color.LightGray
		Me.txtTe_obstacle02.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTe_obstacle02.Enabled = False
		Me.txtTe_obstacle02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtTe_obstacle02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTe_obstacle02.Location = New System.Drawing.Point(589, 122)
		Me.txtTe_obstacle02.MaxLength = 0
		Me.txtTe_obstacle02.Name = "txtTe_obstacle02"
		Me.txtTe_obstacle02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTe_obstacle02.Size = New System.Drawing.Size(30, 20)
		Me.txtTe_obstacle02.TabIndex = 353
		Me.txtTe_obstacle02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.CboMateriau02.BackColor = System.Drawing.Color.White
		Me.CboMateriau02.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboMateriau02.DropDownHeight = 350
		Me.CboMateriau02.Enabled = False
		Me.CboMateriau02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CboMateriau02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboMateriau02.IntegralHeight = False
		Me.CboMateriau02.Location = New System.Drawing.Point(508, 122)
		Me.CboMateriau02.Name = "CboMateriau02"
		Me.CboMateriau02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboMateriau02.Size = New System.Drawing.Size(82, 21)
		Me.CboMateriau02.TabIndex = 353
		Me.CboObstacles02.BackColor = System.Drawing.Color.White
		Me.CboObstacles02.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboObstacles02.Enabled = False
		Me.CboObstacles02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CboObstacles02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboObstacles02.Location = New System.Drawing.Point(-1, 123)
		Me.CboObstacles02.Name = "CboObstacles02"
		Me.CboObstacles02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboObstacles02.Size = New System.Drawing.Size(91, 21)
		Me.CboObstacles02.TabIndex = 344
		Me.txtRe_obstacle01.AcceptsReturn = True
		Me.txtRe_obstacle01.BackColor = System.Drawing.Color.LightGray
		Me.txtRe_obstacle01.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRe_obstacle01.Enabled = False
		Me.txtRe_obstacle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRe_obstacle01.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRe_obstacle01.Location = New System.Drawing.Point(618, 103)
		Me.txtRe_obstacle01.MaxLength = 0
		Me.txtRe_obstacle01.Name = "txtRe_obstacle01"
		Me.txtRe_obstacle01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRe_obstacle01.Size = New System.Drawing.Size(30, 20)
		Me.txtRe_obstacle01.TabIndex = 342
		Me.txtRe_obstacle01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtEm_obstacle01.AcceptsReturn = True
		Me.txtEm_obstacle01.BackColor = System.Drawing.Color.LightGray
		Me.txtEm_obstacle01.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEm_obstacle01.Enabled = False
		Me.txtEm_obstacle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEm_obstacle01.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEm_obstacle01.Location = New System.Drawing.Point(647, 103)
		Me.txtEm_obstacle01.MaxLength = 0
		Me.txtEm_obstacle01.Name = "txtEm_obstacle01"
		Me.txtEm_obstacle01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEm_obstacle01.Size = New System.Drawing.Size(30, 20)
		Me.txtEm_obstacle01.TabIndex = 343
		Me.txtEm_obstacle01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtTe_obstacle01.AcceptsReturn = True
		Me.txtTe_obstacle01.BackColor = System.Drawing.Color.LightGray
		Me.txtTe_obstacle01.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTe_obstacle01.Enabled = False
		Me.txtTe_obstacle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtTe_obstacle01.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTe_obstacle01.Location = New System.Drawing.Point(589, 103)
		Me.txtTe_obstacle01.MaxLength = 0
		Me.txtTe_obstacle01.Name = "txtTe_obstacle01"
		Me.txtTe_obstacle01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTe_obstacle01.Size = New System.Drawing.Size(30, 20)
		Me.txtTe_obstacle01.TabIndex = 341
		Me.txtTe_obstacle01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.CboMateriau01.BackColor = System.Drawing.Color.White
		Me.CboMateriau01.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboMateriau01.DropDownHeight = 350
		Me.CboMateriau01.Enabled = False
		Me.CboMateriau01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CboMateriau01.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboMateriau01.IntegralHeight = False
		Me.CboMateriau01.Location = New System.Drawing.Point(508, 104)
		Me.CboMateriau01.Name = "CboMateriau01"
		Me.CboMateriau01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboMateriau01.Size = New System.Drawing.Size(82, 21)
		Me.CboMateriau01.TabIndex = 341
		Me.CboObstacles01.BackColor = System.Drawing.Color.White
		Me.CboObstacles01.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboObstacles01.Enabled = False
		Me.CboObstacles01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CboObstacles01.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboObstacles01.Location = New System.Drawing.Point(-1, 103)
		Me.CboObstacles01.Name = "CboObstacles01"
		Me.CboObstacles01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboObstacles01.Size = New System.Drawing.Size(91, 21)
		Me.CboObstacles01.TabIndex = 332
		Me.txtEm_obstacle00.AcceptsReturn = True
		Me.txtEm_obstacle00.BackColor = System.Drawing.Color.LightGray
		Me.txtEm_obstacle00.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEm_obstacle00.Enabled = False
		Me.txtEm_obstacle00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEm_obstacle00.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEm_obstacle00.Location = New System.Drawing.Point(647, 84)
		Me.txtEm_obstacle00.MaxLength = 0
		Me.txtEm_obstacle00.Name = "txtEm_obstacle00"
		Me.txtEm_obstacle00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEm_obstacle00.Size = New System.Drawing.Size(30, 20)
		Me.txtEm_obstacle00.TabIndex = 331
		Me.txtEm_obstacle00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtRe_obstacle00.AcceptsReturn = True
		Me.txtRe_obstacle00.BackColor = System.Drawing.Color.LightGray
		Me.txtRe_obstacle00.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRe_obstacle00.Enabled = False
		Me.txtRe_obstacle00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRe_obstacle00.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRe_obstacle00.Location = New System.Drawing.Point(618, 84)
		Me.txtRe_obstacle00.MaxLength = 0
		Me.txtRe_obstacle00.Name = "txtRe_obstacle00"
		Me.txtRe_obstacle00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRe_obstacle00.Size = New System.Drawing.Size(30, 20)
		Me.txtRe_obstacle00.TabIndex = 330
		Me.txtRe_obstacle00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtTe_obstacle00.AcceptsReturn = True
		Me.txtTe_obstacle00.BackColor = System.Drawing.Color.LightGray
		Me.txtTe_obstacle00.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTe_obstacle00.Enabled = False
		Me.txtTe_obstacle00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtTe_obstacle00.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTe_obstacle00.Location = New System.Drawing.Point(589, 84)
		Me.txtTe_obstacle00.MaxLength = 0
		Me.txtTe_obstacle00.Name = "txtTe_obstacle00"
		Me.txtTe_obstacle00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTe_obstacle00.Size = New System.Drawing.Size(30, 20)
		Me.txtTe_obstacle00.TabIndex = 329
		Me.txtTe_obstacle00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.CboMateriau00.BackColor = System.Drawing.Color.White
		Me.CboMateriau00.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboMateriau00.DropDownHeight = 350
		Me.CboMateriau00.Enabled = False
		Me.CboMateriau00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CboMateriau00.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboMateriau00.IntegralHeight = False
		Me.CboMateriau00.Location = New System.Drawing.Point(508, 84)
		Me.CboMateriau00.Name = "CboMateriau00"
		Me.CboMateriau00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboMateriau00.Size = New System.Drawing.Size(82, 21)
		Me.CboMateriau00.TabIndex = 329
		Me.CboObstacles00.BackColor = System.Drawing.Color.White
		Me.CboObstacles00.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboObstacles00.Enabled = False
		Me.CboObstacles00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CboObstacles00.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboObstacles00.Location = New System.Drawing.Point(-1, 83)
		Me.CboObstacles00.Name = "CboObstacles00"
		Me.CboObstacles00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboObstacles00.Size = New System.Drawing.Size(91, 21)
		Me.CboObstacles00.TabIndex = 320
		Me.txtResist_ThermObstacle03.AcceptsReturn = True
		Me.txtResist_ThermObstacle03.BackColor = System.Drawing.Color.White
		Me.txtResist_ThermObstacle03.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtResist_ThermObstacle03.Enabled = False
		Me.txtResist_ThermObstacle03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtResist_ThermObstacle03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtResist_ThermObstacle03.Location = New System.Drawing.Point(404, 124)
		Me.txtResist_ThermObstacle03.MaxLength = 0
		Me.txtResist_ThermObstacle03.Name = "txtResist_ThermObstacle03"
		Me.txtResist_ThermObstacle03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtResist_ThermObstacle03.Size = New System.Drawing.Size(48, 20)
		Me.txtResist_ThermObstacle03.TabIndex = 351
		Me.txtResist_ThermObstacle03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtResist_ThermObstacle02.AcceptsReturn = True
		Me.txtResist_ThermObstacle02.BackColor = System.Drawing.Color.White
		Me.txtResist_ThermObstacle02.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtResist_ThermObstacle02.Enabled = False
		Me.txtResist_ThermObstacle02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtResist_ThermObstacle02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtResist_ThermObstacle02.Location = New System.Drawing.Point(404, 104)
		Me.txtResist_ThermObstacle02.MaxLength = 0
		Me.txtResist_ThermObstacle02.Name = "txtResist_ThermObstacle02"
		Me.txtResist_ThermObstacle02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtResist_ThermObstacle02.Size = New System.Drawing.Size(48, 20)
		Me.txtResist_ThermObstacle02.TabIndex = 339
		Me.txtResist_ThermObstacle02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtResist_ThermObstacle01.AcceptsReturn = True
		Me.txtResist_ThermObstacle01.BackColor = System.Drawing.Color.White
		Me.txtResist_ThermObstacle01.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtResist_ThermObstacle01.Enabled = False
		Me.txtResist_ThermObstacle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtResist_ThermObstacle01.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtResist_ThermObstacle01.Location = New System.Drawing.Point(404, 84)
		Me.txtResist_ThermObstacle01.MaxLength = 0
		Me.txtResist_ThermObstacle01.Name = "txtResist_ThermObstacle01"
		Me.txtResist_ThermObstacle01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtResist_ThermObstacle01.Size = New System.Drawing.Size(48, 20)
		Me.txtResist_ThermObstacle01.TabIndex = 327
		Me.txtResist_ThermObstacle01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtEspace_LatObstacle02.AcceptsReturn = True
		Me.txtEspace_LatObstacle02.BackColor = System.Drawing.Color.LightGray
		Me.txtEspace_LatObstacle02.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEspace_LatObstacle02.Enabled = False
		Me.txtEspace_LatObstacle02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEspace_LatObstacle02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEspace_LatObstacle02.Location = New System.Drawing.Point(354, 124)
		Me.txtEspace_LatObstacle02.MaxLength = 0
		Me.txtEspace_LatObstacle02.Name = "txtEspace_LatObstacle02"
		Me.txtEspace_LatObstacle02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEspace_LatObstacle02.Size = New System.Drawing.Size(51, 20)
		Me.txtEspace_LatObstacle02.TabIndex = 350
		Me.txtEspace_LatObstacle02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtEspace_LatObstacle01.AcceptsReturn = True
		Me.txtEspace_LatObstacle01.BackColor = System.Drawing.Color.LightGray
		Me.txtEspace_LatObstacle01.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEspace_LatObstacle01.Enabled = False
		Me.txtEspace_LatObstacle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEspace_LatObstacle01.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEspace_LatObstacle01.Location = New System.Drawing.Point(354, 104)
		Me.txtEspace_LatObstacle01.MaxLength = 0
		Me.txtEspace_LatObstacle01.Name = "txtEspace_LatObstacle01"
		Me.txtEspace_LatObstacle01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEspace_LatObstacle01.Size = New System.Drawing.Size(51, 20)
		Me.txtEspace_LatObstacle01.TabIndex = 338
		Me.txtEspace_LatObstacle01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtEspace_LatObstacle00.AcceptsReturn = True
		Me.txtEspace_LatObstacle00.BackColor = System.Drawing.Color.LightGray
		Me.txtEspace_LatObstacle00.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEspace_LatObstacle00.Enabled = False
		Me.txtEspace_LatObstacle00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEspace_LatObstacle00.ForeColor = System.Drawing.SystemColors.WindowText
	End Sub

#End Region
End Class
