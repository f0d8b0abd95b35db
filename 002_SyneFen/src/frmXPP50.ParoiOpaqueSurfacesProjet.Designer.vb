Partial Class frmXPP50
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.chk_ParoiOpaque_AbsorptionOpaque.FocusCuesEnabled = False
        Me.chk_ParoiOpaque_AbsorptionOpaque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_ParoiOpaque_AbsorptionOpaque.Location = New System.Drawing.Point(435, 31)
        Me.chk_ParoiOpaque_AbsorptionOpaque.Name = "chk_ParoiOpaque_AbsorptionOpaque"
        Me.chk_ParoiOpaque_AbsorptionOpaque.Size = New System.Drawing.Size(210, 23)
        Me.chk_ParoiOpaque_AbsorptionOpaque.TabIndex = 3
        Me.chk_ParoiOpaque_AbsorptionOpaque.TabStop = False
        Me.chk_ParoiOpaque_AbsorptionOpaque.Text = "Absorption de la paroi opaque"
        Me.chk_ParoiOpaque_AbsorptionOpaque.TextColor = System.Drawing.Color.Black
        'GroupPanel_ParoiOpaque_CoefficientUp
        Me.GroupPanel_ParoiOpaque_CoefficientUp.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_ParoiOpaque_CoefficientUp.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_ParoiOpaque_CoefficientUp.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Controls.Add(Me.LabelX20)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Controls.Add(Me.txt_ParoiOpaque_SaisisUpUtile)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Controls.Add(Me.cbo_ParoiOpaque_Lamda)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Controls.Add(Me.cbo_ParoiOpaque_TypePanneau)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Controls.Add(Me.LabelX25)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Controls.Add(Me.LabelX8)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Controls.Add(Me.txt_ParoiOpaque_Psi)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Controls.Add(Me.lbl_ParoiOpaque_Psi)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Controls.Add(Me.lbl_ParoiOpaque_Lamda)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Controls.Add(Me.lbl_ParoiOpaque_TypePanneau)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Controls.Add(Me.chk_ParoiOpaque_UpSaisir)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Controls.Add(Me.chk_ParoiOpaque_UpCalculer)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Location = New System.Drawing.Point(9, 48)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Name = "GroupPanel_ParoiOpaque_CoefficientUp"
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Size = New System.Drawing.Size(794, 123)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.BackColorGradientAngle = 90
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.BorderBottomWidth = 1
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.BorderLeftWidth = 1
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.BorderRightWidth = 1
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.BorderTopWidth = 1
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.CornerDiameter = 4
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_ParoiOpaque_CoefficientUp.TabIndex = 1
        Me.GroupPanel_ParoiOpaque_CoefficientUp.Text = "Coefficient Up"
        'LabelX20
        Me.LabelX20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX20.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX20.Location = New System.Drawing.Point(715, 8)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(55, 20)
        Me.LabelX20.TabIndex = 43
        Me.LabelX20.Text = "W/m².K"
        'txt_ParoiOpaque_SaisisUpUtile
        Me.txt_ParoiOpaque_SaisisUpUtile.Border.Class = "TextBoxBorder"
        Me.txt_ParoiOpaque_SaisisUpUtile.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ParoiOpaque_SaisisUpUtile.Location = New System.Drawing.Point(645, 7)
        Me.txt_ParoiOpaque_SaisisUpUtile.MaxLength = 10
        Me.txt_ParoiOpaque_SaisisUpUtile.Name = "txt_ParoiOpaque_SaisisUpUtile"
        Me.txt_ParoiOpaque_SaisisUpUtile.Size = New System.Drawing.Size(62, 20)
        Me.txt_ParoiOpaque_SaisisUpUtile.TabIndex = 42
        Me.txt_ParoiOpaque_SaisisUpUtile.Text = "1"
        Me.txt_ParoiOpaque_SaisisUpUtile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'cbo_ParoiOpaque_Lamda
        Me.cbo_ParoiOpaque_Lamda.DisplayMember = "Text"
        Me.cbo_ParoiOpaque_Lamda.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_ParoiOpaque_Lamda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ParoiOpaque_Lamda.FocusCuesEnabled = False
        Me.cbo_ParoiOpaque_Lamda.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_ParoiOpaque_Lamda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.cbo_ParoiOpaque_Lamda.FormatString = "N1"
        Me.cbo_ParoiOpaque_Lamda.FormattingEnabled = True
        Me.cbo_ParoiOpaque_Lamda.ItemHeight = 15
        Me.cbo_ParoiOpaque_Lamda.Location = New System.Drawing.Point(645, 34)
        Me.cbo_ParoiOpaque_Lamda.Name = "cbo_ParoiOpaque_Lamda"
        Me.cbo_ParoiOpaque_Lamda.Size = New System.Drawing.Size(62, 21)
        Me.cbo_ParoiOpaque_Lamda.TabIndex = 41
        'cbo_ParoiOpaque_TypePanneau
        Me.cbo_ParoiOpaque_TypePanneau.DisplayMember = "Text"
        Me.cbo_ParoiOpaque_TypePanneau.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_ParoiOpaque_TypePanneau.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ParoiOpaque_TypePanneau.FocusCuesEnabled = False
        Me.cbo_ParoiOpaque_TypePanneau.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_ParoiOpaque_TypePanneau.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.cbo_ParoiOpaque_TypePanneau.FormattingEnabled = True
        Me.cbo_ParoiOpaque_TypePanneau.ItemHeight = 15
        Me.cbo_ParoiOpaque_TypePanneau.Location = New System.Drawing.Point(220, 34)
        Me.cbo_ParoiOpaque_TypePanneau.Name = "cbo_ParoiOpaque_TypePanneau"
        Me.cbo_ParoiOpaque_TypePanneau.Size = New System.Drawing.Size(157, 21)
        Me.cbo_ParoiOpaque_TypePanneau.TabIndex = 40
        'LabelX25
        Me.LabelX25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX25.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX25.Location = New System.Drawing.Point(715, 36)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(55, 20)
        Me.LabelX25.TabIndex = 39
        Me.LabelX25.Text = "W/m.K"
        'LabelX8
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX8.Location = New System.Drawing.Point(285, 68)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(69, 20)
        Me.LabelX8.TabIndex = 38
        Me.LabelX8.Text = "W/m.K"
        'txt_ParoiOpaque_Psi
        Me.txt_ParoiOpaque_Psi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_ParoiOpaque_Psi.Border.Class = "TextBoxBorder"
        Me.txt_ParoiOpaque_Psi.Enabled = False
        Me.txt_ParoiOpaque_Psi.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ParoiOpaque_Psi.Location = New System.Drawing.Point(220, 68)
        Me.txt_ParoiOpaque_Psi.MaxLength = 10
        Me.txt_ParoiOpaque_Psi.Name = "txt_ParoiOpaque_Psi"
        Me.txt_ParoiOpaque_Psi.Size = New System.Drawing.Size(62, 20)
        Me.txt_ParoiOpaque_Psi.TabIndex = 37
        Me.txt_ParoiOpaque_Psi.Text = "0"
        Me.txt_ParoiOpaque_Psi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'lbl_ParoiOpaque_Psi
        Me.lbl_ParoiOpaque_Psi.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ParoiOpaque_Psi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiOpaque_Psi.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiOpaque_Psi.Location = New System.Drawing.Point(50, 68)
        Me.lbl_ParoiOpaque_Psi.Name = "lbl_ParoiOpaque_Psi"
        Me.lbl_ParoiOpaque_Psi.Size = New System.Drawing.Size(161, 20)
        Me.lbl_ParoiOpaque_Psi.TabIndex = 36
        Me.lbl_ParoiOpaque_Psi.Text = "Ψp de liaison"
        'lbl_ParoiOpaque_Lamda
        Me.lbl_ParoiOpaque_Lamda.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ParoiOpaque_Lamda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiOpaque_Lamda.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiOpaque_Lamda.Location = New System.Drawing.Point(460, 36)
        Me.lbl_ParoiOpaque_Lamda.Name = "lbl_ParoiOpaque_Lamda"
        Me.lbl_ParoiOpaque_Lamda.Size = New System.Drawing.Size(175, 20)
        Me.lbl_ParoiOpaque_Lamda.TabIndex = 35
        Me.lbl_ParoiOpaque_Lamda.Text = "Conductivité thermique λ"
        'lbl_ParoiOpaque_TypePanneau
        Me.lbl_ParoiOpaque_TypePanneau.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ParoiOpaque_TypePanneau.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiOpaque_TypePanneau.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiOpaque_TypePanneau.Location = New System.Drawing.Point(50, 36)
        Me.lbl_ParoiOpaque_TypePanneau.Name = "lbl_ParoiOpaque_TypePanneau"
        Me.lbl_ParoiOpaque_TypePanneau.Size = New System.Drawing.Size(161, 20)
        Me.lbl_ParoiOpaque_TypePanneau.TabIndex = 34
        Me.lbl_ParoiOpaque_TypePanneau.Text = "Type de panneau"
        'chk_ParoiOpaque_UpSaisir
        Me.chk_ParoiOpaque_UpSaisir.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_ParoiOpaque_UpSaisir.Checked = True
        Me.chk_ParoiOpaque_UpSaisir.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ParoiOpaque_UpSaisir.CheckValue = "Y"
        Me.chk_ParoiOpaque_UpSaisir.FocusCuesEnabled = False
        Me.chk_ParoiOpaque_UpSaisir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_ParoiOpaque_UpSaisir.Location = New System.Drawing.Point(47, 2)
        Me.chk_ParoiOpaque_UpSaisir.Name = "chk_ParoiOpaque_UpSaisir"
        Me.chk_ParoiOpaque_UpSaisir.Size = New System.Drawing.Size(164, 23)
        Me.chk_ParoiOpaque_UpSaisir.TabIndex = 16
        Me.chk_ParoiOpaque_UpSaisir.Text = "Up connu"
        Me.chk_ParoiOpaque_UpSaisir.TextColor = System.Drawing.Color.Black
        'chk_ParoiOpaque_UpCalculer
        Me.chk_ParoiOpaque_UpCalculer.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_ParoiOpaque_UpCalculer.FocusCuesEnabled = False
        Me.chk_ParoiOpaque_UpCalculer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_ParoiOpaque_UpCalculer.Location = New System.Drawing.Point(457, 4)
        Me.chk_ParoiOpaque_UpCalculer.Name = "chk_ParoiOpaque_UpCalculer"
        Me.chk_ParoiOpaque_UpCalculer.Size = New System.Drawing.Size(175, 23)
        Me.chk_ParoiOpaque_UpCalculer.TabIndex = 17
        Me.chk_ParoiOpaque_UpCalculer.TabStop = False
        Me.chk_ParoiOpaque_UpCalculer.Text = "Up à calculer"
        Me.chk_ParoiOpaque_UpCalculer.TextColor = System.Drawing.Color.Black
        'txt_ParoiOpaque_SurfaceOpaque
        Me.txt_ParoiOpaque_SurfaceOpaque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_ParoiOpaque_SurfaceOpaque.Border.Class = "TextBoxBorder"
        Me.txt_ParoiOpaque_SurfaceOpaque.Enabled = False
        Me.txt_ParoiOpaque_SurfaceOpaque.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txt_ParoiOpaque_SurfaceOpaque.Location = New System.Drawing.Point(234, 9)
        Me.txt_ParoiOpaque_SurfaceOpaque.MaxLength = 10
        Me.txt_ParoiOpaque_SurfaceOpaque.Name = "txt_ParoiOpaque_SurfaceOpaque"
        Me.txt_ParoiOpaque_SurfaceOpaque.Size = New System.Drawing.Size(62, 20)
        Me.txt_ParoiOpaque_SurfaceOpaque.TabIndex = 0
        Me.txt_ParoiOpaque_SurfaceOpaque.Text = "0"
        Me.txt_ParoiOpaque_SurfaceOpaque.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'LabelX30
        Me.LabelX30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX30.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX30.Location = New System.Drawing.Point(302, 10)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(33, 20)
        Me.LabelX30.TabIndex = 0
        Me.LabelX30.Text = "m²"
        'lbl_ParoiOpaque_SurfaceOpaque
        Me.lbl_ParoiOpaque_SurfaceOpaque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiOpaque_SurfaceOpaque.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiOpaque_SurfaceOpaque.Location = New System.Drawing.Point(32, 7)
        Me.lbl_ParoiOpaque_SurfaceOpaque.Name = "lbl_ParoiOpaque_SurfaceOpaque"
        Me.lbl_ParoiOpaque_SurfaceOpaque.Size = New System.Drawing.Size(197, 39)
        Me.lbl_ParoiOpaque_SurfaceOpaque.TabIndex = 0
        Me.lbl_ParoiOpaque_SurfaceOpaque.Text = "Surface Ap de la paroi opaque"
        Me.lbl_ParoiOpaque_SurfaceOpaque.TextLineAlignment = System.Drawing.StringAlignment.Near
        'btn_ParoiOpaque_Suite
        Me.btn_ParoiOpaque_Suite.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_ParoiOpaque_Suite.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ParoiOpaque_Suite.FocusCuesEnabled = False
        Me.btn_ParoiOpaque_Suite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btn_ParoiOpaque_Suite.Location = New System.Drawing.Point(326, 357)
        Me.btn_ParoiOpaque_Suite.Name = "btn_ParoiOpaque_Suite"
        Me.btn_ParoiOpaque_Suite.Size = New System.Drawing.Size(207, 30)
        Me.btn_ParoiOpaque_Suite.TabIndex = 1
        Me.btn_ParoiOpaque_Suite.Text = "Suite"
        'Tab_ParoiOpaque
        Me.Tab_ParoiOpaque.AttachedControl = Me.TabControlPanel4
        Me.Tab_ParoiOpaque.Name = "Tab_ParoiOpaque"
        Me.Tab_ParoiOpaque.Text = "Paroi Opaque"
        'TabControlPanel1
        Me.TabControlPanel1.Controls.Add(Me.cbo_ParoiVitree_TypeDeParoiVitree)
        Me.TabControlPanel1.Controls.Add(Me.lbl_ParoiVitree_TypeDeParoiVitree)
        Me.TabControlPanel1.Controls.Add(Me.fraProjet00)
        Me.TabControlPanel1.Controls.Add(Me.btn_ParoiVitree_DescriptionDuVitrage)
        Me.TabControlPanel1.Controls.Add(Me.GroupPanel_SurfaceParoiVitrage)
        Me.TabControlPanel1.Controls.Add(Me.GroupPanel_Inclination)
        Me.TabControlPanel1.Controls.Add(Me.chk_ParoiVitree_AvecCoffreVoletRoulant)
        Me.TabControlPanel1.Controls.Add(Me.chk_ParoiVitree_ExistenceDunStore)
        Me.TabControlPanel1.Controls.Add(Me.chk_ParoiVitree_AvecPartieOpaque)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(859, 676)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 0
        Me.TabControlPanel1.TabItem = Me.Tab_ParoiVitree
        'cbo_ParoiVitree_TypeDeParoiVitree
        Me.cbo_ParoiVitree_TypeDeParoiVitree.DisplayMember = "Text"
        Me.cbo_ParoiVitree_TypeDeParoiVitree.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_ParoiVitree_TypeDeParoiVitree.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ParoiVitree_TypeDeParoiVitree.FocusCuesEnabled = False
        Me.cbo_ParoiVitree_TypeDeParoiVitree.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_ParoiVitree_TypeDeParoiVitree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_ParoiVitree_TypeDeParoiVitree.FormattingEnabled = True
        Me.cbo_ParoiVitree_TypeDeParoiVitree.ItemHeight = 15
        Me.cbo_ParoiVitree_TypeDeParoiVitree.Location = New System.Drawing.Point(153, 138)
        Me.cbo_ParoiVitree_TypeDeParoiVitree.Name = "cbo_ParoiVitree_TypeDeParoiVitree"
        Me.cbo_ParoiVitree_TypeDeParoiVitree.Size = New System.Drawing.Size(140, 21)
        Me.cbo_ParoiVitree_TypeDeParoiVitree.TabIndex = 1
        'lbl_ParoiVitree_TypeDeParoiVitree
        Me.lbl_ParoiVitree_TypeDeParoiVitree.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ParoiVitree_TypeDeParoiVitree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiVitree_TypeDeParoiVitree.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiVitree_TypeDeParoiVitree.Location = New System.Drawing.Point(23, 138)
        Me.lbl_ParoiVitree_TypeDeParoiVitree.Name = "lbl_ParoiVitree_TypeDeParoiVitree"
        Me.lbl_ParoiVitree_TypeDeParoiVitree.Size = New System.Drawing.Size(133, 20)
        Me.lbl_ParoiVitree_TypeDeParoiVitree.TabIndex = 8
        Me.lbl_ParoiVitree_TypeDeParoiVitree.Text = "Type de paroi vitrée"
        'fraProjet00
        Me.fraProjet00.BackColor = System.Drawing.Color.Transparent
        Me.fraProjet00.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fraProjet00.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraProjet00.Controls.Add(Me.txtInformations00)
        Me.fraProjet00.Controls.Add(Me.txtInformations02)
        Me.fraProjet00.Controls.Add(Me.txtInformations01)
        Me.fraProjet00.Controls.Add(Me.lblProjet00)
        Me.fraProjet00.Controls.Add(Me.lblProjet02)
        Me.fraProjet00.Controls.Add(Me.lblProjet01)
        Me.fraProjet00.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraProjet00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraProjet00.Location = New System.Drawing.Point(1, 1)
        Me.fraProjet00.Name = "fraProjet00"
        Me.fraProjet00.Size = New System.Drawing.Size(857, 130)
        Me.fraProjet00.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraProjet00.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraProjet00.Style.BackColorGradientAngle = 90
        Me.fraProjet00.Style.BorderBottomWidth = 1
        Me.fraProjet00.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.fraProjet00.Style.BorderLeftWidth = 1
        Me.fraProjet00.Style.BorderRightWidth = 1
        Me.fraProjet00.Style.BorderTopWidth = 1
        Me.fraProjet00.Style.CornerDiameter = 4
        Me.fraProjet00.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraProjet00.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraProjet00.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraProjet00.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraProjet00.TabIndex = 0
        'txtInformations00
        Me.txtInformations00.Border.Class = "TextBoxBorder"
        Me.txtInformations00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInformations00.Location = New System.Drawing.Point(141, 11)
        Me.txtInformations00.Name = "txtInformations00"
        Me.txtInformations00.Size = New System.Drawing.Size(706, 21)
        Me.txtInformations00.TabIndex = 1
        'txtInformations02
        Me.txtInformations02.Border.Class = "TextBoxBorder"
        Me.txtInformations02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInformations02.Location = New System.Drawing.Point(141, 84)
        Me.txtInformations02.Multiline = True
        Me.txtInformations02.Name = "txtInformations02"
        Me.txtInformations02.Size = New System.Drawing.Size(706, 42)
        Me.txtInformations02.TabIndex = 3
        'txtInformations01
        Me.txtInformations01.Border.Class = "TextBoxBorder"
        Me.txtInformations01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInformations01.Location = New System.Drawing.Point(141, 36)
        Me.txtInformations01.Multiline = True
        Me.txtInformations01.Name = "txtInformations01"
        Me.txtInformations01.Size = New System.Drawing.Size(706, 42)
        Me.txtInformations01.TabIndex = 2
        'lblProjet00
        Me.lblProjet00.BackColor = System.Drawing.Color.Transparent
        Me.lblProjet00.BackgroundStyle.TextColor = System.Drawing.Color.Black
        Me.lblProjet00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjet00.Location = New System.Drawing.Point(21, 9)
        Me.lblProjet00.Name = "lblProjet00"
        Me.lblProjet00.Size = New System.Drawing.Size(114, 23)
        Me.lblProjet00.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblProjet00.TabIndex = 557
        Me.lblProjet00.Text = "Projet / Référence :"
        'lblProjet02
        Me.lblProjet02.BackColor = System.Drawing.Color.Transparent
        Me.lblProjet02.BackgroundStyle.TextColor = System.Drawing.Color.Black
        Me.lblProjet02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjet02.Location = New System.Drawing.Point(22, 84)
        Me.lblProjet02.Name = "lblProjet02"
        Me.lblProjet02.Size = New System.Drawing.Size(113, 23)
        Me.lblProjet02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblProjet02.TabIndex = 555
        Me.lblProjet02.Text = "Description :"
        'lblProjet01
        Me.lblProjet01.BackColor = System.Drawing.Color.Transparent
        Me.lblProjet01.BackgroundStyle.TextColor = System.Drawing.Color.Black
        Me.lblProjet01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjet01.Location = New System.Drawing.Point(22, 44)
        Me.lblProjet01.Name = "lblProjet01"
        Me.lblProjet01.Size = New System.Drawing.Size(113, 23)
        Me.lblProjet01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblProjet01.TabIndex = 556
        Me.lblProjet01.Text = "Vitrage : "
        'btn_ParoiVitree_DescriptionDuVitrage
        Me.btn_ParoiVitree_DescriptionDuVitrage.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_ParoiVitree_DescriptionDuVitrage.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ParoiVitree_DescriptionDuVitrage.FocusCuesEnabled = False
        Me.btn_ParoiVitree_DescriptionDuVitrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btn_ParoiVitree_DescriptionDuVitrage.Location = New System.Drawing.Point(326, 435)
        Me.btn_ParoiVitree_DescriptionDuVitrage.Name = "btn_ParoiVitree_DescriptionDuVitrage"
        Me.btn_ParoiVitree_DescriptionDuVitrage.Size = New System.Drawing.Size(207, 30)
        Me.btn_ParoiVitree_DescriptionDuVitrage.TabIndex = 7
        Me.btn_ParoiVitree_DescriptionDuVitrage.Text = "Suite"
        'GroupPanel_SurfaceParoiVitrage
        Me.GroupPanel_SurfaceParoiVitrage.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_SurfaceParoiVitrage.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_SurfaceParoiVitrage.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.lbl_ParoiVitree_SurfaceCoffre_Unit)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.lbl_ParoiVitree_SurfaceOpaque_Unit)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.txt_ParoiVitree_SurfaceCoffre)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.txt_ParoiVitree_SurfaceOpaque)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.lbl_ParoiVitree_SurfaceCoffre)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.lbl_ParoiVitree_SurfaceOpaque)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.btn_ParoiVitree_Assistant)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.LabelX2)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.LabelX54)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.LabelX55)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.LabelX50)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.txt_ParoiVitree_Largeur)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.txt_ParoiVitree_SurfaceDeVitrage)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.txt_ParoiVitree_SurfaceMenuiserie)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.txt_ParoiVitree_Hauteur)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.lbl_ParoiVitree_SurfaceMenuiserie)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.lbl_ParoiVitree_Largeur)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.lbl_ParoiVitree_SurfaceDeVitrage)
        Me.GroupPanel_SurfaceParoiVitrage.Controls.Add(Me.lbl_ParoiVitree_Hauteur)
        Me.GroupPanel_SurfaceParoiVitrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupPanel_SurfaceParoiVitrage.Location = New System.Drawing.Point(14, 250)
        Me.GroupPanel_SurfaceParoiVitrage.Name = "GroupPanel_SurfaceParoiVitrage"
        Me.GroupPanel_SurfaceParoiVitrage.Size = New System.Drawing.Size(834, 175)
        Me.GroupPanel_SurfaceParoiVitrage.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_SurfaceParoiVitrage.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel_SurfaceParoiVitrage.Style.BackColorGradientAngle = 90
        Me.GroupPanel_SurfaceParoiVitrage.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_SurfaceParoiVitrage.Style.BorderBottomWidth = 1
        Me.GroupPanel_SurfaceParoiVitrage.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_SurfaceParoiVitrage.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_SurfaceParoiVitrage.Style.BorderLeftWidth = 1
        Me.GroupPanel_SurfaceParoiVitrage.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_SurfaceParoiVitrage.Style.BorderRightWidth = 1
        Me.GroupPanel_SurfaceParoiVitrage.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_SurfaceParoiVitrage.Style.BorderTopWidth = 1
        Me.GroupPanel_SurfaceParoiVitrage.Style.CornerDiameter = 4
        Me.GroupPanel_SurfaceParoiVitrage.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_SurfaceParoiVitrage.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_SurfaceParoiVitrage.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_SurfaceParoiVitrage.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_SurfaceParoiVitrage.TabIndex = 6
        Me.GroupPanel_SurfaceParoiVitrage.Text = "Dimensions de la paroi vitrée"
        'lbl_ParoiVitree_SurfaceCoffre_Unit
        Me.lbl_ParoiVitree_SurfaceCoffre_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiVitree_SurfaceCoffre_Unit.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiVitree_SurfaceCoffre_Unit.Location = New System.Drawing.Point(755, 87)
        Me.lbl_ParoiVitree_SurfaceCoffre_Unit.Name = "lbl_ParoiVitree_SurfaceCoffre_Unit"
        Me.lbl_ParoiVitree_SurfaceCoffre_Unit.Size = New System.Drawing.Size(26, 20)
        Me.lbl_ParoiVitree_SurfaceCoffre_Unit.TabIndex = 29
        Me.lbl_ParoiVitree_SurfaceCoffre_Unit.Text = "m²"
        Me.lbl_ParoiVitree_SurfaceCoffre_Unit.Visible = False
        'lbl_ParoiVitree_SurfaceOpaque_Unit
        Me.lbl_ParoiVitree_SurfaceOpaque_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiVitree_SurfaceOpaque_Unit.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiVitree_SurfaceOpaque_Unit.Location = New System.Drawing.Point(342, 87)
        Me.lbl_ParoiVitree_SurfaceOpaque_Unit.Name = "lbl_ParoiVitree_SurfaceOpaque_Unit"
        Me.lbl_ParoiVitree_SurfaceOpaque_Unit.Size = New System.Drawing.Size(26, 20)
        Me.lbl_ParoiVitree_SurfaceOpaque_Unit.TabIndex = 30
        Me.lbl_ParoiVitree_SurfaceOpaque_Unit.Text = "m²"
        'txt_ParoiVitree_SurfaceCoffre
        Me.txt_ParoiVitree_SurfaceCoffre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_ParoiVitree_SurfaceCoffre.Border.Class = "TextBoxBorder"
        Me.txt_ParoiVitree_SurfaceCoffre.Enabled = False
        Me.txt_ParoiVitree_SurfaceCoffre.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ParoiVitree_SurfaceCoffre.Location = New System.Drawing.Point(667, 87)
        Me.txt_ParoiVitree_SurfaceCoffre.MaxLength = 10
        Me.txt_ParoiVitree_SurfaceCoffre.Name = "txt_ParoiVitree_SurfaceCoffre"
        Me.txt_ParoiVitree_SurfaceCoffre.Size = New System.Drawing.Size(82, 20)
        Me.txt_ParoiVitree_SurfaceCoffre.TabIndex = 28
        Me.txt_ParoiVitree_SurfaceCoffre.Text = "0"
        Me.txt_ParoiVitree_SurfaceCoffre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_ParoiVitree_SurfaceCoffre.Visible = False
        'txt_ParoiVitree_SurfaceOpaque
        Me.txt_ParoiVitree_SurfaceOpaque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_ParoiVitree_SurfaceOpaque.Border.Class = "TextBoxBorder"
        Me.txt_ParoiVitree_SurfaceOpaque.Enabled = False
        Me.txt_ParoiVitree_SurfaceOpaque.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ParoiVitree_SurfaceOpaque.Location = New System.Drawing.Point(254, 87)
        Me.txt_ParoiVitree_SurfaceOpaque.MaxLength = 10
        Me.txt_ParoiVitree_SurfaceOpaque.Name = "txt_ParoiVitree_SurfaceOpaque"
        Me.txt_ParoiVitree_SurfaceOpaque.Size = New System.Drawing.Size(82, 20)
        Me.txt_ParoiVitree_SurfaceOpaque.TabIndex = 27
        Me.txt_ParoiVitree_SurfaceOpaque.Text = "0"
        Me.txt_ParoiVitree_SurfaceOpaque.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'lbl_ParoiVitree_SurfaceCoffre
        Me.lbl_ParoiVitree_SurfaceCoffre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiVitree_SurfaceCoffre.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiVitree_SurfaceCoffre.Location = New System.Drawing.Point(488, 88)
        Me.lbl_ParoiVitree_SurfaceCoffre.Name = "lbl_ParoiVitree_SurfaceCoffre"
        Me.lbl_ParoiVitree_SurfaceCoffre.Size = New System.Drawing.Size(163, 37)
        Me.lbl_ParoiVitree_SurfaceCoffre.TabIndex = 25
        Me.lbl_ParoiVitree_SurfaceCoffre.Text = "Surface du coffre de volet roulant Ac"
        Me.lbl_ParoiVitree_SurfaceCoffre.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.lbl_ParoiVitree_SurfaceCoffre.Visible = False
        Me.lbl_ParoiVitree_SurfaceCoffre.WordWrap = True
        'lbl_ParoiVitree_SurfaceOpaque
        Me.lbl_ParoiVitree_SurfaceOpaque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ParoiVitree_SurfaceOpaque.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ParoiVitree_SurfaceOpaque.Location = New System.Drawing.Point(48, 87)
        Me.lbl_ParoiVitree_SurfaceOpaque.Name = "lbl_ParoiVitree_SurfaceOpaque"
        Me.lbl_ParoiVitree_SurfaceOpaque.Size = New System.Drawing.Size(196, 39)
        Me.lbl_ParoiVitree_SurfaceOpaque.TabIndex = 26
        Me.lbl_ParoiVitree_SurfaceOpaque.Text = "Surface de la paroi opaque Ap"
        Me.lbl_ParoiVitree_SurfaceOpaque.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.lbl_ParoiVitree_SurfaceOpaque.WordWrap = True
        'btn_ParoiVitree_Assistant
        Me.btn_ParoiVitree_Assistant.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_ParoiVitree_Assistant.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ParoiVitree_Assistant.FocusCuesEnabled = False
        Me.btn_ParoiVitree_Assistant.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btn_ParoiVitree_Assistant.Location = New System.Drawing.Point(663, 119)
        Me.btn_ParoiVitree_Assistant.Name = "btn_ParoiVitree_Assistant"
        Me.btn_ParoiVitree_Assistant.Size = New System.Drawing.Size(153, 25)
        Me.btn_ParoiVitree_Assistant.TabIndex = 18
        Me.btn_ParoiVitree_Assistant.Text = "Lancer l'assistant"
        'LabelX2
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX2.Location = New System.Drawing.Point(342, 53)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(26, 20)
        Me.LabelX2.TabIndex = 7
        Me.LabelX2.Text = "m²"
        'LabelX54
        Me.LabelX54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX54.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX54.Location = New System.Drawing.Point(755, 53)
        Me.LabelX54.Name = "LabelX54"
        Me.LabelX54.Size = New System.Drawing.Size(26, 20)
        Me.LabelX54.TabIndex = 7
        Me.LabelX54.Text = "m²"
        'LabelX55
        Me.LabelX55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX55.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX55.Location = New System.Drawing.Point(755, 19)
        Me.LabelX55.Name = "LabelX55"
        Me.LabelX55.Size = New System.Drawing.Size(26, 20)
        Me.LabelX55.TabIndex = 7
        Me.LabelX55.Text = "m"
        'LabelX50
        Me.LabelX50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX50.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX50.Location = New System.Drawing.Point(342, 19)
        Me.LabelX50.Name = "LabelX50"
        Me.LabelX50.Size = New System.Drawing.Size(19, 20)
        Me.LabelX50.TabIndex = 2
        Me.LabelX50.Text = "m"
        Me.LabelX50.WordWrap = True
        'txt_ParoiVitree_Largeur
        Me.txt_ParoiVitree_Largeur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_ParoiVitree_Largeur.Border.Class = "TextBoxBorder"
        Me.txt_ParoiVitree_Largeur.Enabled = False
        Me.txt_ParoiVitree_Largeur.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ParoiVitree_Largeur.Location = New System.Drawing.Point(667, 19)
        Me.txt_ParoiVitree_Largeur.MaxLength = 10
        Me.txt_ParoiVitree_Largeur.Name = "txt_ParoiVitree_Largeur"
        Me.txt_ParoiVitree_Largeur.Size = New System.Drawing.Size(82, 20)
        Me.txt_ParoiVitree_Largeur.TabIndex = 2
    End Sub

End Class
