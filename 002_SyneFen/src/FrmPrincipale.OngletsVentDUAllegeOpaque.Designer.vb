Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Me.chkMecanique14.TabIndex = 416
        Me.chkMecanique14.Text = "Partie courante "
        Me.chkMecanique14.UseVisualStyleBackColor = False
        '
        'cboMecanique03
        '
        Me.cboMecanique03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMecanique03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMecanique03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMecanique03.Location = New System.Drawing.Point(175, 63)
        Me.cboMecanique03.Name = "cboMecanique03"
        Me.cboMecanique03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMecanique03.Size = New System.Drawing.Size(161, 23)
        Me.cboMecanique03.TabIndex = 415
        Me.cboMecanique03.Text = "3 m < h < 6 m et b < 30°"
        '
        'lblMecanique23
        '
        Me.lblMecanique23.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique23.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique23.Location = New System.Drawing.Point(5, 2)
        Me.lblMecanique23.Name = "lblMecanique23"
        Me.lblMecanique23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique23.Size = New System.Drawing.Size(153, 17)
        Me.lblMecanique23.TabIndex = 420
        Me.lblMecanique23.Text = "Situation du vitrage :"
        '
        'fraMecanique02
        '
        Me.fraMecanique02.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique02.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraMecanique02.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraMecanique02.Controls.Add(Me.lblMecanique21)
        Me.fraMecanique02.Controls.Add(Me.txtMecanique09)
        Me.fraMecanique02.Controls.Add(Me.lblMecanique30)
        Me.fraMecanique02.Controls.Add(Me.lblMecanique29)
        Me.fraMecanique02.Controls.Add(Me.chkMecanique12)
        Me.fraMecanique02.Controls.Add(Me.chkMecanique13)
        Me.fraMecanique02.Controls.Add(Me.chkMecanique11)
        Me.fraMecanique02.Controls.Add(Me.cboMecanique02)
        Me.fraMecanique02.Controls.Add(Me.lblMecanique22)
        Me.fraMecanique02.Controls.Add(Me.lblMecanique20)
        Me.fraMecanique02.Controls.Add(Me.lblMecanique19)
        Me.fraMecanique02.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraMecanique02.DrawTitleBox = False
        Me.fraMecanique02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMecanique02.Location = New System.Drawing.Point(1, 1)
        Me.fraMecanique02.Name = "fraMecanique02"
        Me.fraMecanique02.Size = New System.Drawing.Size(689, 163)
        Me.fraMecanique02.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique02.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraMecanique02.Style.BackColorGradientAngle = 90
        Me.fraMecanique02.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique02.Style.BorderBottomWidth = 3
        Me.fraMecanique02.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.fraMecanique02.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique02.Style.BorderLeftWidth = 3
        Me.fraMecanique02.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique02.Style.BorderRightWidth = 3
        Me.fraMecanique02.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique02.Style.BorderTopWidth = 3
        Me.fraMecanique02.Style.CornerDiameter = 4
        Me.fraMecanique02.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraMecanique02.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraMecanique02.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraMecanique02.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraMecanique02.TabIndex = 0
        '
        'lblMecanique21
        '
        Me.lblMecanique21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lblMecanique21.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMecanique21.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lblMecanique21.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMecanique21.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMecanique21.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMecanique21.Border.Class = "TextBoxBorder"
        Me.lblMecanique21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique21.Location = New System.Drawing.Point(125, 35)
        Me.lblMecanique21.Name = "lblMecanique21"
        Me.lblMecanique21.Size = New System.Drawing.Size(62, 21)
        Me.lblMecanique21.TabIndex = 479
        Me.lblMecanique21.Text = "900"
        Me.lblMecanique21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMecanique09
        '
        Me.txtMecanique09.AcceptsReturn = True
        Me.txtMecanique09.BackColor = System.Drawing.SystemColors.Window
        Me.txtMecanique09.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMecanique09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMecanique09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMecanique09.Location = New System.Drawing.Point(190, 190)
        Me.txtMecanique09.MaxLength = 0
        Me.txtMecanique09.Name = "txtMecanique09"
        Me.txtMecanique09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMecanique09.Size = New System.Drawing.Size(63, 21)
        Me.txtMecanique09.TabIndex = 478
        '
        'lblMecanique30
        '
        Me.lblMecanique30.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique30.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique30.Location = New System.Drawing.Point(271, 190)
        Me.lblMecanique30.Name = "lblMecanique30"
        Me.lblMecanique30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique30.Size = New System.Drawing.Size(49, 23)
        Me.lblMecanique30.TabIndex = 477
        Me.lblMecanique30.Text = "N/m²"
        '
        'lblMecanique29
        '
        Me.lblMecanique29.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique29.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique29.Location = New System.Drawing.Point(43, 189)
        Me.lblMecanique29.Name = "lblMecanique29"
        Me.lblMecanique29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique29.Size = New System.Drawing.Size(165, 17)
        Me.lblMecanique29.TabIndex = 475
        Me.lblMecanique29.Text = "Poids propre du vitrage:"
        '
        'chkMecanique12
        '
        Me.chkMecanique12.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique12.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMecanique12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMecanique12.Location = New System.Drawing.Point(5, 79)
        Me.chkMecanique12.Name = "chkMecanique12"
        Me.chkMecanique12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMecanique12.Size = New System.Drawing.Size(233, 19)
        Me.chkMecanique12.TabIndex = 398
        Me.chkMecanique12.Text = "Elancement du bâtiment > 2"
        Me.chkMecanique12.UseVisualStyleBackColor = False
        '
        'chkMecanique13
        '
        Me.chkMecanique13.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique13.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMecanique13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMecanique13.Location = New System.Drawing.Point(5, 98)
        Me.chkMecanique13.Name = "chkMecanique13"
        Me.chkMecanique13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMecanique13.Size = New System.Drawing.Size(193, 19)
        Me.chkMecanique13.TabIndex = 397
        Me.chkMecanique13.Text = "Pression de vent spécifique"
        Me.chkMecanique13.UseVisualStyleBackColor = False
        '
        'chkMecanique11
        '
        Me.chkMecanique11.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique11.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMecanique11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMecanique11.Location = New System.Drawing.Point(5, 61)
        Me.chkMecanique11.Name = "chkMecanique11"
        Me.chkMecanique11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMecanique11.Size = New System.Drawing.Size(145, 19)
        Me.chkMecanique11.TabIndex = 396
        Me.chkMecanique11.Text = "Vitrage Intérieur"
        Me.chkMecanique11.UseVisualStyleBackColor = False
        '
        'cboMecanique02
        '
        Me.cboMecanique02.BackColor = System.Drawing.Color.White
        Me.cboMecanique02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMecanique02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMecanique02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMecanique02.Location = New System.Drawing.Point(126, 7)
        Me.cboMecanique02.Name = "cboMecanique02"
        Me.cboMecanique02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMecanique02.Size = New System.Drawing.Size(156, 23)
        Me.cboMecanique02.TabIndex = 392
        Me.cboMecanique02.Text = "a - Grand Centre Urbain"
        '
        'lblMecanique22
        '
        Me.lblMecanique22.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique22.Location = New System.Drawing.Point(198, 37)
        Me.lblMecanique22.Name = "lblMecanique22"
        Me.lblMecanique22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique22.Size = New System.Drawing.Size(25, 17)
        Me.lblMecanique22.TabIndex = 399
        Me.lblMecanique22.Text = "Pa"
        '
        'lblMecanique20
        '
        Me.lblMecanique20.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique20.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique20.Location = New System.Drawing.Point(6, 33)
        Me.lblMecanique20.Name = "lblMecanique20"
        Me.lblMecanique20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique20.Size = New System.Drawing.Size(113, 17)
        Me.lblMecanique20.TabIndex = 394
        Me.lblMecanique20.Text = "Pression de vent :"
        '
        'lblMecanique19
        '
        Me.lblMecanique19.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique19.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique19.Location = New System.Drawing.Point(5, 10)
        Me.lblMecanique19.Name = "lblMecanique19"
        Me.lblMecanique19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique19.Size = New System.Drawing.Size(153, 17)
        Me.lblMecanique19.TabIndex = 393
        Me.lblMecanique19.Text = "Situation du projet :"
        '
        'Tab_ventDU
        '
        Me.Tab_ventDU.AttachedControl = Me.TabControlPanel_ventDU
        Me.Tab_ventDU.Name = "Tab_ventDU"
        Me.Tab_ventDU.Text = " Vent DTU"
        Me.Tab_ventDU.Visible = False
        '
        'TabControlPanel_opaque
        '
        Me.TabControlPanel_opaque.AutoScroll = True
        Me.TabControlPanel_opaque.Controls.Add(Me.ChkPresence_Obst)
        Me.TabControlPanel_opaque.Controls.Add(Me.fraObstacle00)
        Me.TabControlPanel_opaque.Controls.Add(Me.fraObstacle01)
        Me.TabControlPanel_opaque.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_opaque.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_opaque.Name = "TabControlPanel_opaque"
        Me.TabControlPanel_opaque.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_opaque.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_opaque.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_opaque.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_opaque.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_opaque.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_opaque.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_opaque.Style.GradientAngle = 90
        Me.TabControlPanel_opaque.TabIndex = 20
        Me.TabControlPanel_opaque.TabItem = Me.fraObstacle01and03
        '
        'ChkPresence_Obst
        '
        Me.ChkPresence_Obst.BackColor = System.Drawing.Color.Transparent
        Me.ChkPresence_Obst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPresence_Obst.Location = New System.Drawing.Point(9, 4)
        Me.ChkPresence_Obst.Name = "ChkPresence_Obst"
        Me.ChkPresence_Obst.Size = New System.Drawing.Size(400, 23)
        Me.ChkPresence_Obst.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ChkPresence_Obst.TabIndex = 1
        Me.ChkPresence_Obst.Text = "Présence d'une allège, d'un obstacle intérieur ou d'un radiateur"
        '
        'fraObstacle00
        '
        Me.fraObstacle00.BackColor = System.Drawing.Color.Transparent
        Me.fraObstacle00.Controls.Add(Me.OptObstacle01)
        Me.fraObstacle00.Controls.Add(Me.OptObstacle00)
        Me.fraObstacle00.Location = New System.Drawing.Point(4, 37)
        Me.fraObstacle00.Name = "fraObstacle00"
        Me.fraObstacle00.Size = New System.Drawing.Size(634, 73)
        Me.fraObstacle00.TabIndex = 2
        Me.fraObstacle00.TabStop = False
        '
        'OptObstacle01
        '
        Me.OptObstacle01.BackColor = System.Drawing.Color.Transparent
        Me.OptObstacle01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptObstacle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptObstacle01.Location = New System.Drawing.Point(375, 30)
        Me.OptObstacle01.Name = "OptObstacle01"
        Me.OptObstacle01.Size = New System.Drawing.Size(202, 24)
        Me.OptObstacle01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.OptObstacle01.TabIndex = 4
        Me.OptObstacle01.Text = "Obstacles intérieurs"
        '
        'OptObstacle00
        '
        Me.OptObstacle00.BackColor = System.Drawing.Color.Transparent
        Me.OptObstacle00.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OptObstacle00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptObstacle00.Location = New System.Drawing.Point(76, 30)
        Me.OptObstacle00.Name = "OptObstacle00"
        Me.OptObstacle00.Size = New System.Drawing.Size(162, 23)
        Me.OptObstacle00.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.OptObstacle00.TabIndex = 3
        Me.OptObstacle00.Text = "Allège opaque"
        '
        'fraObstacle01
        '
        Me.fraObstacle01.BackColor = System.Drawing.Color.Transparent
        Me.fraObstacle01.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraObstacle01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraObstacle01.Controls.Add(Me.LblObstacles26)
        Me.fraObstacle01.Controls.Add(Me.LblObstacles23)
        Me.fraObstacle01.Controls.Add(Me.LblObstacles24)
        Me.fraObstacle01.Controls.Add(Me.LblObstacles25)
        Me.fraObstacle01.Controls.Add(Me.LblObstacles27)
        Me.fraObstacle01.Controls.Add(Me.cmdModifier_Resis_Term_Obstacle00)
        Me.fraObstacle01.Controls.Add(Me.LblObstacles28)
        Me.fraObstacle01.Controls.Add(Me.txtEm_Allege)
        Me.fraObstacle01.Controls.Add(Me.LblObstacles29)
        Me.fraObstacle01.Controls.Add(Me.txtRe_Allege)
        Me.fraObstacle01.Controls.Add(Me.LblObstacles30)
        Me.fraObstacle01.Controls.Add(Me.txtTe_Allege)
        Me.fraObstacle01.Controls.Add(Me.LblObstacles31)
        Me.fraObstacle01.Controls.Add(Me.CboTeinte)
        Me.fraObstacle01.Controls.Add(Me.LblObstacles32)
        Me.fraObstacle01.Controls.Add(Me.txtResist_ThermObstacle00)
        Me.fraObstacle01.Controls.Add(Me.LblObstacles33)
        Me.fraObstacle01.Controls.Add(Me.txtEspace_LatAllege)
        Me.fraObstacle01.Controls.Add(Me.LblObstacles35)
        Me.fraObstacle01.Controls.Add(Me.txtEspace_BasAllege)
        Me.fraObstacle01.Controls.Add(Me.LblObstacles36)
        Me.fraObstacle01.Controls.Add(Me.txtEspace_HautAllege)
        Me.fraObstacle01.Controls.Add(Me.TxtHauteurAllege)
        Me.fraObstacle01.Controls.Add(Me.txtDistanceAllege)
        Me.fraObstacle01.Controls.Add(Me.txtLargeurAllege)
        Me.fraObstacle01.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraObstacle01.Location = New System.Drawing.Point(4, 113)
        Me.fraObstacle01.Name = "fraObstacle01"
        Me.fraObstacle01.Size = New System.Drawing.Size(634, 110)
        Me.fraObstacle01.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraObstacle01.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraObstacle01.Style.BackColorGradientAngle = 90
        Me.fraObstacle01.Style.BorderBottomWidth = 1
        Me.fraObstacle01.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.fraObstacle01.Style.BorderLeftWidth = 1
        Me.fraObstacle01.Style.BorderRightWidth = 1
        Me.fraObstacle01.Style.BorderTopWidth = 1
        Me.fraObstacle01.Style.CornerDiameter = 4
        Me.fraObstacle01.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraObstacle01.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraObstacle01.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraObstacle01.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraObstacle01.TabIndex = 5
        Me.fraObstacle01.Text = "Allège opaque "
        '
        'LblObstacles26
        '
        Me.LblObstacles26.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles26.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles26.Location = New System.Drawing.Point(102, 30)
        Me.LblObstacles26.Name = "LblObstacles26"
        Me.LblObstacles26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles26.Size = New System.Drawing.Size(56, 24)
        Me.LblObstacles26.TabIndex = 371
        Me.LblObstacles26.Text = "Distance"
        Me.LblObstacles26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObstacles23
        '
        Me.LblObstacles23.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles23.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles23.Location = New System.Drawing.Point(0, 5)
        Me.LblObstacles23.Name = "LblObstacles23"
        Me.LblObstacles23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles23.Size = New System.Drawing.Size(158, 25)
        Me.LblObstacles23.TabIndex = 357
        Me.LblObstacles23.Text = "Dimensions (mm)"
        Me.LblObstacles23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObstacles24
        '
        Me.LblObstacles24.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles24.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles24.Location = New System.Drawing.Point(0, 29)
        Me.LblObstacles24.Name = "LblObstacles24"
        Me.LblObstacles24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles24.Size = New System.Drawing.Size(55, 25)
        Me.LblObstacles24.TabIndex = 358
        Me.LblObstacles24.Text = "Hauteur"
        Me.LblObstacles24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObstacles25
        '
        Me.LblObstacles25.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles25.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles25.Location = New System.Drawing.Point(54, 29)
        Me.LblObstacles25.Name = "LblObstacles25"
        Me.LblObstacles25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles25.Size = New System.Drawing.Size(51, 25)
        Me.LblObstacles25.TabIndex = 359
        Me.LblObstacles25.Text = "Largeur"
        Me.LblObstacles25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObstacles27
        '
        Me.LblObstacles27.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles27.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles27.Location = New System.Drawing.Point(156, 5)
        Me.LblObstacles27.Name = "LblObstacles27"
        Me.LblObstacles27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles27.Size = New System.Drawing.Size(168, 25)
        Me.LblObstacles27.TabIndex = 361
        Me.LblObstacles27.Text = "Espaces périphériques (mm)"
        Me.LblObstacles27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdModifier_Resis_Term_Obstacle00
        '
        Me.cmdModifier_Resis_Term_Obstacle00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdModifier_Resis_Term_Obstacle00.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdModifier_Resis_Term_Obstacle00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdModifier_Resis_Term_Obstacle00.Location = New System.Drawing.Point(376, 53)
        Me.cmdModifier_Resis_Term_Obstacle00.Name = "cmdModifier_Resis_Term_Obstacle00"
        Me.cmdModifier_Resis_Term_Obstacle00.Size = New System.Drawing.Size(69, 21)
        Me.cmdModifier_Resis_Term_Obstacle00.TabIndex = 13
        Me.cmdModifier_Resis_Term_Obstacle00.Text = "Calculer"
        '
        'LblObstacles28
        '
        Me.LblObstacles28.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles28.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles28.Location = New System.Drawing.Point(158, 29)
        Me.LblObstacles28.Name = "LblObstacles28"
        Me.LblObstacles28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles28.Size = New System.Drawing.Size(57, 25)
        Me.LblObstacles28.TabIndex = 362
        Me.LblObstacles28.Text = "Haut"
        Me.LblObstacles28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtEm_Allege
        '
        Me.txtEm_Allege.AcceptsReturn = True
        Me.txtEm_Allege.BackColor = System.Drawing.Color.LightGray
        Me.txtEm_Allege.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEm_Allege.Enabled = False
        Me.txtEm_Allege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEm_Allege.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEm_Allege.Location = New System.Drawing.Point(606, 54)
        Me.txtEm_Allege.MaxLength = 0
        Me.txtEm_Allege.Name = "txtEm_Allege"
        Me.txtEm_Allege.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEm_Allege.Size = New System.Drawing.Size(26, 20)
        Me.txtEm_Allege.TabIndex = 356
        Me.txtEm_Allege.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObstacles29
        '
        Me.LblObstacles29.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles29.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles29.Location = New System.Drawing.Point(213, 29)
        Me.LblObstacles29.Name = "LblObstacles29"
        Me.LblObstacles29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles29.Size = New System.Drawing.Size(58, 25)
        Me.LblObstacles29.TabIndex = 363
        Me.LblObstacles29.Text = "Bas"
        Me.LblObstacles29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtRe_Allege
        '
        Me.txtRe_Allege.AcceptsReturn = True
        Me.txtRe_Allege.BackColor = System.Drawing.Color.LightGray
        Me.txtRe_Allege.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRe_Allege.Enabled = False
        Me.txtRe_Allege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRe_Allege.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRe_Allege.Location = New System.Drawing.Point(576, 54)
        Me.txtRe_Allege.MaxLength = 0
        Me.txtRe_Allege.Name = "txtRe_Allege"
        Me.txtRe_Allege.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRe_Allege.Size = New System.Drawing.Size(31, 20)
        Me.txtRe_Allege.TabIndex = 355
        Me.txtRe_Allege.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObstacles30
        '
        Me.LblObstacles30.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles30.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles30.Location = New System.Drawing.Point(267, 29)
        Me.LblObstacles30.Name = "LblObstacles30"
        Me.LblObstacles30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles30.Size = New System.Drawing.Size(57, 25)
        Me.LblObstacles30.TabIndex = 364
        Me.LblObstacles30.Text = "Lat"
        Me.LblObstacles30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtTe_Allege
        '
        Me.txtTe_Allege.AcceptsReturn = True
        Me.txtTe_Allege.BackColor = System.Drawing.Color.LightGray
        Me.txtTe_Allege.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTe_Allege.Enabled = False
        Me.txtTe_Allege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTe_Allege.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTe_Allege.Location = New System.Drawing.Point(550, 54)
        Me.txtTe_Allege.MaxLength = 0
        Me.txtTe_Allege.Name = "txtTe_Allege"
        Me.txtTe_Allege.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTe_Allege.Size = New System.Drawing.Size(27, 20)
        Me.txtTe_Allege.TabIndex = 354
        Me.txtTe_Allege.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObstacles31
        '
        Me.LblObstacles31.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles31.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles31.Location = New System.Drawing.Point(324, 5)
        Me.LblObstacles31.Name = "LblObstacles31"
        Me.LblObstacles31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles31.Size = New System.Drawing.Size(121, 49)
        Me.LblObstacles31.TabIndex = 365
        Me.LblObstacles31.Text = "Résistance thermique (m2.K/W)"
        Me.LblObstacles31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CboTeinte
        '
        Me.CboTeinte.BackColor = System.Drawing.Color.White
        Me.CboTeinte.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboTeinte.DropDownHeight = 350
        Me.CboTeinte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTeinte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboTeinte.IntegralHeight = False
        Me.CboTeinte.Location = New System.Drawing.Point(445, 53)
        Me.CboTeinte.Name = "CboTeinte"
        Me.CboTeinte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboTeinte.Size = New System.Drawing.Size(106, 21)
        Me.CboTeinte.TabIndex = 14
        '
        'LblObstacles32
        '
        Me.LblObstacles32.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles32.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles32.Location = New System.Drawing.Point(445, 5)
        Me.LblObstacles32.Name = "LblObstacles32"
        Me.LblObstacles32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles32.Size = New System.Drawing.Size(106, 49)
        Me.LblObstacles32.TabIndex = 366
        Me.LblObstacles32.Text = "Teinte"
        Me.LblObstacles32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtResist_ThermObstacle00
        '
        Me.txtResist_ThermObstacle00.AcceptsReturn = True
        Me.txtResist_ThermObstacle00.BackColor = System.Drawing.Color.White
        Me.txtResist_ThermObstacle00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtResist_ThermObstacle00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResist_ThermObstacle00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtResist_ThermObstacle00.Location = New System.Drawing.Point(324, 53)
        Me.txtResist_ThermObstacle00.MaxLength = 0
        Me.txtResist_ThermObstacle00.Name = "txtResist_ThermObstacle00"
        Me.txtResist_ThermObstacle00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtResist_ThermObstacle00.Size = New System.Drawing.Size(54, 20)
        Me.txtResist_ThermObstacle00.TabIndex = 12
        Me.txtResist_ThermObstacle00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObstacles33
        '
        Me.LblObstacles33.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles33.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles33.Location = New System.Drawing.Point(550, 5)
        Me.LblObstacles33.Name = "LblObstacles33"
        Me.LblObstacles33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles33.Size = New System.Drawing.Size(26, 49)
        Me.LblObstacles33.TabIndex = 367
        Me.LblObstacles33.Text = "Te %"
        Me.LblObstacles33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtEspace_LatAllege
        '
        Me.txtEspace_LatAllege.AcceptsReturn = True
        Me.txtEspace_LatAllege.BackColor = System.Drawing.Color.White
        Me.txtEspace_LatAllege.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEspace_LatAllege.Enabled = False
        Me.txtEspace_LatAllege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspace_LatAllege.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEspace_LatAllege.Location = New System.Drawing.Point(269, 53)
        Me.txtEspace_LatAllege.MaxLength = 0
        Me.txtEspace_LatAllege.Name = "txtEspace_LatAllege"
        Me.txtEspace_LatAllege.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEspace_LatAllege.Size = New System.Drawing.Size(57, 20)
        Me.txtEspace_LatAllege.TabIndex = 11
        Me.txtEspace_LatAllege.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObstacles35
        '
        Me.LblObstacles35.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles35.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles35.Location = New System.Drawing.Point(576, 5)
        Me.LblObstacles35.Name = "LblObstacles35"
        Me.LblObstacles35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles35.Size = New System.Drawing.Size(30, 49)
        Me.LblObstacles35.TabIndex = 368
        Me.LblObstacles35.Text = "Re %"
        Me.LblObstacles35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtEspace_BasAllege
        '
        Me.txtEspace_BasAllege.AcceptsReturn = True
        Me.txtEspace_BasAllege.BackColor = System.Drawing.Color.White
        Me.txtEspace_BasAllege.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEspace_BasAllege.Enabled = False
        Me.txtEspace_BasAllege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspace_BasAllege.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEspace_BasAllege.Location = New System.Drawing.Point(214, 53)
        Me.txtEspace_BasAllege.MaxLength = 0
        Me.txtEspace_BasAllege.Name = "txtEspace_BasAllege"
        Me.txtEspace_BasAllege.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEspace_BasAllege.Size = New System.Drawing.Size(57, 20)
        Me.txtEspace_BasAllege.TabIndex = 10
        Me.txtEspace_BasAllege.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObstacles36
        '
        Me.LblObstacles36.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles36.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles36.Location = New System.Drawing.Point(605, 5)
        Me.LblObstacles36.Name = "LblObstacles36"
        Me.LblObstacles36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles36.Size = New System.Drawing.Size(26, 49)
        Me.LblObstacles36.TabIndex = 369
        Me.LblObstacles36.Text = "Em %"
        Me.LblObstacles36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtEspace_HautAllege
        '
        Me.txtEspace_HautAllege.AcceptsReturn = True
        Me.txtEspace_HautAllege.BackColor = System.Drawing.Color.White
        Me.txtEspace_HautAllege.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEspace_HautAllege.Enabled = False
        Me.txtEspace_HautAllege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspace_HautAllege.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEspace_HautAllege.Location = New System.Drawing.Point(158, 53)
        Me.txtEspace_HautAllege.MaxLength = 0
        Me.txtEspace_HautAllege.Name = "txtEspace_HautAllege"
        Me.txtEspace_HautAllege.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEspace_HautAllege.Size = New System.Drawing.Size(57, 20)
        Me.txtEspace_HautAllege.TabIndex = 9
        Me.txtEspace_HautAllege.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtHauteurAllege
        '
        Me.TxtHauteurAllege.AcceptsReturn = True
        Me.TxtHauteurAllege.BackColor = System.Drawing.Color.LightGray
        Me.TxtHauteurAllege.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtHauteurAllege.Enabled = False
        Me.TxtHauteurAllege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHauteurAllege.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtHauteurAllege.Location = New System.Drawing.Point(0, 53)
        Me.TxtHauteurAllege.MaxLength = 0
        Me.TxtHauteurAllege.Name = "TxtHauteurAllege"
        Me.TxtHauteurAllege.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtHauteurAllege.Size = New System.Drawing.Size(55, 20)
        Me.TxtHauteurAllege.TabIndex = 6
        Me.TxtHauteurAllege.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDistanceAllege
        '
        Me.txtDistanceAllege.AcceptsReturn = True
        Me.txtDistanceAllege.BackColor = System.Drawing.Color.White
        Me.txtDistanceAllege.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDistanceAllege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistanceAllege.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDistanceAllege.HideSelection = False
        Me.txtDistanceAllege.Location = New System.Drawing.Point(102, 53)
        Me.txtDistanceAllege.MaxLength = 0
        Me.txtDistanceAllege.Name = "txtDistanceAllege"
        Me.txtDistanceAllege.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDistanceAllege.Size = New System.Drawing.Size(57, 20)
        Me.txtDistanceAllege.TabIndex = 8
        Me.txtDistanceAllege.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLargeurAllege
        '
        Me.txtLargeurAllege.AcceptsReturn = True
        Me.txtLargeurAllege.BackColor = System.Drawing.Color.LightGray
        Me.txtLargeurAllege.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLargeurAllege.Enabled = False
        Me.txtLargeurAllege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLargeurAllege.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLargeurAllege.Location = New System.Drawing.Point(54, 53)
        Me.txtLargeurAllege.MaxLength = 0
        Me.txtLargeurAllege.Name = "txtLargeurAllege"
        Me.txtLargeurAllege.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLargeurAllege.Size = New System.Drawing.Size(53, 20)
        Me.txtLargeurAllege.TabIndex = 7
        Me.txtLargeurAllege.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fraObstacle01and03
        '
        Me.fraObstacle01and03.AttachedControl = Me.TabControlPanel_opaque
        Me.fraObstacle01and03.Name = "fraObstacle01and03"
        Me.fraObstacle01and03.Text = "opaque  and  Verticaux"
        Me.fraObstacle01and03.Visible = False
        '
        'TabControlPanel_resultats
        '
        Me.TabControlPanel_resultats.Controls.Add(Me.prgLongProcess)
        Me.TabControlPanel_resultats.Controls.Add(Me.GroupPanel_resultat)
        Me.TabControlPanel_resultats.Controls.Add(Me.GroupPanel1)
        Me.TabControlPanel_resultats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_resultats.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_resultats.Name = "TabControlPanel_resultats"
        Me.TabControlPanel_resultats.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_resultats.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_resultats.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_resultats.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_resultats.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_resultats.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_resultats.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_resultats.Style.GradientAngle = 90
        Me.TabControlPanel_resultats.TabIndex = 32
        Me.TabControlPanel_resultats.TabItem = Me.Tab_resultats
        '
        'prgLongProcess
        '
        Me.prgLongProcess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prgLongProcess.Location = New System.Drawing.Point(7, 96)
        Me.prgLongProcess.Name = "prgLongProcess"
        Me.prgLongProcess.Size = New System.Drawing.Size(677, 23)
        Me.prgLongProcess.TabIndex = 387
        Me.prgLongProcess.Visible = False
        '
        'GroupPanel_resultat
        '
        Me.GroupPanel_resultat.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_resultat.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_resultat.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_resultat.Controls.Add(Me.Check_SpectralGlobal)
        Me.GroupPanel_resultat.Controls.Add(Me.Check_Table)
        Me.GroupPanel_resultat.Controls.Add(Me.Check_PDF)
        Me.GroupPanel_resultat.Controls.Add(Me.Check_Graphic3D)
        Me.GroupPanel_resultat.Controls.Add(Me.Button_Run)
        Me.GroupPanel_resultat.Controls.Add(Me.Check_Graphic)
    End Sub
End Class
