Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.chkAtelierVerre.Location = New System.Drawing.Point(49, 70)
        Me.chkAtelierVerre.Name = "chkAtelierVerre"
        Me.chkAtelierVerre.Size = New System.Drawing.Size(334, 23)
        Me.chkAtelierVerre.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkAtelierVerre.TabIndex = 89
        Me.chkAtelierVerre.Text = "Atelier Verre"
        Me.chkEpaisseurDTU39.BackColor = System.Drawing.Color.Transparent
        Me.chkEpaisseurDTU39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEpaisseurDTU39.Location = New System.Drawing.Point(49, 100)
        Me.chkEpaisseurDTU39.Name = "chkEpaisseurDTU39"
        Me.chkEpaisseurDTU39.Size = New System.Drawing.Size(329, 23)
        Me.chkEpaisseurDTU39.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkEpaisseurDTU39.TabIndex = 90
        Me.chkEpaisseurDTU39.Text = "Epaisseur DTU 39"
        '
        'Tab_Outlis
        '
        Me.Tab_Outlis.AttachedControl = Me.TabControlPanel_Outlis
        Me.Tab_Outlis.Name = "Tab_Outlis"
        Me.Tab_Outlis.Text = "Outlis"
        Me.Tab_Outlis.Visible = False
        '
        'TabControlPanel_Atelierverre
        '
        Me.TabControlPanel_Atelierverre.Controls.Add(Me.Check_GlassAssembly)
        Me.TabControlPanel_Atelierverre.Controls.Add(Me.Check_Remplacer)
        Me.TabControlPanel_Atelierverre.Controls.Add(Me.Check_Modifierlepaisseurdesverres_dunfeuillete)
        Me.TabControlPanel_Atelierverre.Controls.Add(Me.Check_collerunecouche)
        Me.TabControlPanel_Atelierverre.Controls.Add(Me.Check_Utiliser)
        Me.TabControlPanel_Atelierverre.Controls.Add(Me.Check_Modifierlepaisseur_dunverreconnu)
        Me.TabControlPanel_Atelierverre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Atelierverre.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Atelierverre.Name = "TabControlPanel_Atelierverre"
        Me.TabControlPanel_Atelierverre.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Atelierverre.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_Atelierverre.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_Atelierverre.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Atelierverre.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Atelierverre.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_Atelierverre.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Atelierverre.Style.GradientAngle = 90
        Me.TabControlPanel_Atelierverre.TabIndex = 31
        Me.TabControlPanel_Atelierverre.TabItem = Me.Tab_Atelierverre
        '
        'Check_GlassAssembly
        '
        Me.Check_GlassAssembly.BackColor = System.Drawing.Color.Transparent
        Me.Check_GlassAssembly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_GlassAssembly.Location = New System.Drawing.Point(82, 235)
        Me.Check_GlassAssembly.Name = "Check_GlassAssembly"
        Me.Check_GlassAssembly.Size = New System.Drawing.Size(523, 23)
        Me.Check_GlassAssembly.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Check_GlassAssembly.TabIndex = 90
        Me.Check_GlassAssembly.Text = "Création de feuilletés"
        '
        'Check_Remplacer
        '
        Me.Check_Remplacer.BackColor = System.Drawing.Color.Transparent
        Me.Check_Remplacer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Remplacer.Location = New System.Drawing.Point(82, 200)
        Me.Check_Remplacer.Name = "Check_Remplacer"
        Me.Check_Remplacer.Size = New System.Drawing.Size(523, 23)
        Me.Check_Remplacer.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Check_Remplacer.TabIndex = 89
        Me.Check_Remplacer.Text = "Remplacer un verre dans un feuilleté connu"
        '
        'Check_Modifierlepaisseurdesverres_dunfeuillete
        '
        Me.Check_Modifierlepaisseurdesverres_dunfeuillete.BackColor = System.Drawing.Color.Transparent
        Me.Check_Modifierlepaisseurdesverres_dunfeuillete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Modifierlepaisseurdesverres_dunfeuillete.Location = New System.Drawing.Point(82, 95)
        Me.Check_Modifierlepaisseurdesverres_dunfeuillete.Name = "Check_Modifierlepaisseurdesverres_dunfeuillete"
        Me.Check_Modifierlepaisseurdesverres_dunfeuillete.Size = New System.Drawing.Size(515, 23)
        Me.Check_Modifierlepaisseurdesverres_dunfeuillete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Check_Modifierlepaisseurdesverres_dunfeuillete.TabIndex = 85
        Me.Check_Modifierlepaisseurdesverres_dunfeuillete.Text = "Modifier l'épaisseur des verres d'un feuilleté symétrique connu"
        '
        'Check_collerunecouche
        '
        Me.Check_collerunecouche.BackColor = System.Drawing.Color.Transparent
        Me.Check_collerunecouche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_collerunecouche.Location = New System.Drawing.Point(82, 165)
        Me.Check_collerunecouche.Name = "Check_collerunecouche"
        Me.Check_collerunecouche.Size = New System.Drawing.Size(523, 23)
        Me.Check_collerunecouche.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Check_collerunecouche.TabIndex = 87
        Me.Check_collerunecouche.Text = "Coller une couche connue sur un nouveau verre"
        '
        'Check_Utiliser
        '
        Me.Check_Utiliser.BackColor = System.Drawing.Color.Transparent
        Me.Check_Utiliser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Utiliser.Location = New System.Drawing.Point(82, 130)
        Me.Check_Utiliser.Name = "Check_Utiliser"
        Me.Check_Utiliser.Size = New System.Drawing.Size(515, 23)
        Me.Check_Utiliser.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Check_Utiliser.TabIndex = 86
        Me.Check_Utiliser.Text = "Utiliser un film collé"
        '
        'Check_Modifierlepaisseur_dunverreconnu
        '
        Me.Check_Modifierlepaisseur_dunverreconnu.BackColor = System.Drawing.Color.Transparent
        Me.Check_Modifierlepaisseur_dunverreconnu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Modifierlepaisseur_dunverreconnu.Location = New System.Drawing.Point(82, 60)
        Me.Check_Modifierlepaisseur_dunverreconnu.Name = "Check_Modifierlepaisseur_dunverreconnu"
        Me.Check_Modifierlepaisseur_dunverreconnu.Size = New System.Drawing.Size(486, 23)
        Me.Check_Modifierlepaisseur_dunverreconnu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Check_Modifierlepaisseur_dunverreconnu.TabIndex = 84
        Me.Check_Modifierlepaisseur_dunverreconnu.Text = "Modifier l'épaisseur d'un verre connu"
        '
        'Tab_Atelierverre
        '
        Me.Tab_Atelierverre.AttachedControl = Me.TabControlPanel_Atelierverre
        Me.Tab_Atelierverre.Name = "Tab_Atelierverre"
        Me.Tab_Atelierverre.Text = "Atelier verre"
        '
        'TabControlPanel_Caractéristiquesrelativesàlabaie
        '
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.Controls.Add(Me.fraDisposition03)
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.Name = "TabControlPanel_Caractéristiquesrelativesàlabaie"
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.Style.GradientAngle = 90
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.TabIndex = 28
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.TabItem = Me.Tab_Caracteristiquesrelativesalabaie
        '
        'fraDisposition03
        '
        Me.fraDisposition03.AntiAlias = False
        Me.fraDisposition03.BackColor = System.Drawing.Color.Transparent
        Me.fraDisposition03.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraDisposition03.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraDisposition03.Controls.Add(Me.lblDisposition33)
        Me.fraDisposition03.Controls.Add(Me.txtDisposition03)
        Me.fraDisposition03.Controls.Add(Me.chkDisposition11)
        Me.fraDisposition03.Controls.Add(Me.lblDisposition32)
        Me.fraDisposition03.Controls.Add(Me.lblDisposition36)
        Me.fraDisposition03.Controls.Add(Me.txtDisposition12)
        Me.fraDisposition03.Controls.Add(Me.txtDisposition02)
        Me.fraDisposition03.Controls.Add(Me.lblDisposition34)
        Me.fraDisposition03.Controls.Add(Me.lblDisposition35)
        Me.fraDisposition03.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraDisposition03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.fraDisposition03.Location = New System.Drawing.Point(1, 1)
        Me.fraDisposition03.Name = "fraDisposition03"
        Me.fraDisposition03.Size = New System.Drawing.Size(689, 141)
        Me.fraDisposition03.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraDisposition03.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraDisposition03.Style.BackColorGradientAngle = 90
        Me.fraDisposition03.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraDisposition03.Style.BorderBottomWidth = 1
        Me.fraDisposition03.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.fraDisposition03.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraDisposition03.Style.BorderLeftWidth = 1
        Me.fraDisposition03.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraDisposition03.Style.BorderRightWidth = 1
        Me.fraDisposition03.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraDisposition03.Style.BorderTopWidth = 1
        Me.fraDisposition03.Style.CornerDiameter = 4
        Me.fraDisposition03.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraDisposition03.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraDisposition03.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraDisposition03.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraDisposition03.TabIndex = 494
        '
        'lblDisposition33
        '
        Me.lblDisposition33.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition33.Location = New System.Drawing.Point(30, 42)
        Me.lblDisposition33.Name = "lblDisposition33"
        Me.lblDisposition33.Size = New System.Drawing.Size(221, 23)
        Me.lblDisposition33.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition33.TabIndex = 485
        Me.lblDisposition33.Text = "Transmission thermique Uf menuiserie :"
        '
        'txtDisposition03
        '
        Me.txtDisposition03.Border.Class = "TextBoxBorder"
        Me.txtDisposition03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisposition03.Location = New System.Drawing.Point(261, 19)
        Me.txtDisposition03.Name = "txtDisposition03"
        Me.txtDisposition03.Size = New System.Drawing.Size(55, 21)
        Me.txtDisposition03.TabIndex = 483
        Me.txtDisposition03.Text = "0.75"
        Me.txtDisposition03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkDisposition11
        '
        Me.chkDisposition11.BackColor = System.Drawing.Color.Transparent
        Me.chkDisposition11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisposition11.Location = New System.Drawing.Point(370, 69)
        Me.chkDisposition11.Name = "chkDisposition11"
        Me.chkDisposition11.Size = New System.Drawing.Size(260, 23)
        Me.chkDisposition11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkDisposition11.TabIndex = 491
        Me.chkDisposition11.Text = " Vitrage au nu intérieur"
        '
        'lblDisposition32
        '
        Me.lblDisposition32.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition32.Location = New System.Drawing.Point(30, 17)
        Me.lblDisposition32.Name = "lblDisposition32"
        Me.lblDisposition32.Size = New System.Drawing.Size(225, 23)
        Me.lblDisposition32.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition32.TabIndex = 484
        Me.lblDisposition32.Text = "Sigma (proportion de clair de vitrage):"
        '
        'lblDisposition36
        '
        Me.lblDisposition36.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition36.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDisposition36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDisposition36.Location = New System.Drawing.Point(321, 73)
        Me.lblDisposition36.Name = "lblDisposition36"
        Me.lblDisposition36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDisposition36.Size = New System.Drawing.Size(35, 17)
        Me.lblDisposition36.TabIndex = 490
        Me.lblDisposition36.Text = "(%)"
        '
        'txtDisposition12
        '
        Me.txtDisposition12.Border.Class = "TextBoxBorder"
        Me.txtDisposition12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisposition12.Location = New System.Drawing.Point(261, 44)
        Me.txtDisposition12.Name = "txtDisposition12"
        Me.txtDisposition12.Size = New System.Drawing.Size(55, 21)
        Me.txtDisposition12.TabIndex = 486
        Me.txtDisposition12.Text = "5.5"
        Me.txtDisposition12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDisposition02
        '
        Me.txtDisposition02.Border.Class = "TextBoxBorder"
        Me.txtDisposition02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisposition02.Location = New System.Drawing.Point(261, 69)
        Me.txtDisposition02.Name = "txtDisposition02"
        Me.txtDisposition02.Size = New System.Drawing.Size(55, 21)
        Me.txtDisposition02.TabIndex = 489
        Me.txtDisposition02.Text = "60"
        Me.txtDisposition02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDisposition34
        '
        Me.lblDisposition34.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition34.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDisposition34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDisposition34.Location = New System.Drawing.Point(320, 45)
        Me.lblDisposition34.Name = "lblDisposition34"
        Me.lblDisposition34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDisposition34.Size = New System.Drawing.Size(82, 20)
        Me.lblDisposition34.TabIndex = 487
        Me.lblDisposition34.Text = "(W / m².K)"
        '
        'lblDisposition35
        '
        Me.lblDisposition35.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition35.Location = New System.Drawing.Point(30, 67)
        Me.lblDisposition35.Name = "lblDisposition35"
        Me.lblDisposition35.Size = New System.Drawing.Size(225, 23)
        Me.lblDisposition35.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition35.TabIndex = 488
        Me.lblDisposition35.Text = "Facteur d'absorption de la menuiserie :"
        '
        'Tab_Caracteristiquesrelativesalabaie
        '
        Me.Tab_Caracteristiquesrelativesalabaie.AttachedControl = Me.TabControlPanel_Caractéristiquesrelativesàlabaie
        Me.Tab_Caracteristiquesrelativesalabaie.Name = "Tab_Caracteristiquesrelativesalabaie"
        Me.Tab_Caracteristiquesrelativesalabaie.Text = "Caractéristiques relatives à la baie"
        Me.Tab_Caracteristiquesrelativesalabaie.Visible = False
        '
        'TabControlPanel_Dimension
        '
        Me.TabControlPanel_Dimension.Controls.Add(Me.lblDisposition06)
        Me.TabControlPanel_Dimension.Controls.Add(Me.cboDisposition07)
        Me.TabControlPanel_Dimension.Controls.Add(Me.txtDisposition01)
        Me.TabControlPanel_Dimension.Controls.Add(Me.txtDisposition00)
        Me.TabControlPanel_Dimension.Controls.Add(Me.lblDisposition05)
        Me.TabControlPanel_Dimension.Controls.Add(Me.lblDisposition01)
        Me.TabControlPanel_Dimension.Controls.Add(Me.lblDisposition00)
        Me.TabControlPanel_Dimension.Controls.Add(Me.lblDisposition25)
        Me.TabControlPanel_Dimension.Controls.Add(Me.cboDisposition10)
        Me.TabControlPanel_Dimension.Controls.Add(Me.cboDisposition02)
        Me.TabControlPanel_Dimension.Controls.Add(Me.lblDisposition29)
        Me.TabControlPanel_Dimension.Controls.Add(Me.lblDisposition04)
        Me.TabControlPanel_Dimension.Controls.Add(Me.chkDisposition05)
        Me.TabControlPanel_Dimension.Controls.Add(Me.cboDisposition12)
        Me.TabControlPanel_Dimension.Controls.Add(Me.lblDisposition09)
        Me.TabControlPanel_Dimension.Controls.Add(Me.cboDisposition09)
        Me.TabControlPanel_Dimension.Controls.Add(Me.cboDisposition06)
        Me.TabControlPanel_Dimension.Controls.Add(Me.cboDisposition01)
        Me.TabControlPanel_Dimension.Controls.Add(Me.cboDisposition00)
        Me.TabControlPanel_Dimension.Controls.Add(Me.txtDisposition11)
        Me.TabControlPanel_Dimension.Controls.Add(Me.lblDisposition07)
        Me.TabControlPanel_Dimension.Controls.Add(Me.lblDisposition28)
        Me.TabControlPanel_Dimension.Controls.Add(Me.lblDisposition03)
        Me.TabControlPanel_Dimension.Controls.Add(Me.lblDisposition02)
        Me.TabControlPanel_Dimension.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Dimension.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Dimension.Name = "TabControlPanel_Dimension"
        Me.TabControlPanel_Dimension.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Dimension.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_Dimension.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_Dimension.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Dimension.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Dimension.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_Dimension.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Dimension.Style.GradientAngle = 90
        Me.TabControlPanel_Dimension.TabIndex = 5
        Me.TabControlPanel_Dimension.TabItem = Me.Tap_dimensions
        Me.TabControlPanel_Dimension.Visible = False
        '
        'lblDisposition06
        '
        Me.lblDisposition06.AutoSize = True
        Me.lblDisposition06.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition06.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDisposition06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDisposition06.Location = New System.Drawing.Point(149, 295)
        Me.lblDisposition06.Name = "lblDisposition06"
        Me.lblDisposition06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDisposition06.Size = New System.Drawing.Size(29, 15)
        Me.lblDisposition06.TabIndex = 412
        Me.lblDisposition06.Text = "mm"
        '
        'cboDisposition07
        '
        Me.cboDisposition07.DisplayMember = "Text"
        Me.cboDisposition07.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition07.FormattingEnabled = True
        Me.cboDisposition07.ItemHeight = 17
        Me.cboDisposition07.Location = New System.Drawing.Point(360, 133)
        Me.cboDisposition07.Name = "cboDisposition07"
        Me.cboDisposition07.Size = New System.Drawing.Size(180, 23)
        Me.cboDisposition07.TabIndex = 31
        Me.cboDisposition07.Text = "  "
        '
        'txtDisposition01
        '
        Me.txtDisposition01.AcceptsReturn = True
        Me.txtDisposition01.BackColor = System.Drawing.Color.White
        Me.txtDisposition01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDisposition01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDisposition01.Location = New System.Drawing.Point(84, 291)
        Me.txtDisposition01.MaxLength = 0
        Me.txtDisposition01.Name = "txtDisposition01"
        Me.txtDisposition01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDisposition01.Size = New System.Drawing.Size(57, 23)
        Me.txtDisposition01.TabIndex = 36
        Me.txtDisposition01.Text = "1400"
        Me.txtDisposition01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDisposition00
        '
        Me.txtDisposition00.AcceptsReturn = True
        Me.txtDisposition00.BackColor = System.Drawing.Color.White
        Me.txtDisposition00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDisposition00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDisposition00.Location = New System.Drawing.Point(84, 317)
        Me.txtDisposition00.MaxLength = 0
        Me.txtDisposition00.Name = "txtDisposition00"
        Me.txtDisposition00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDisposition00.Size = New System.Drawing.Size(57, 23)
        Me.txtDisposition00.TabIndex = 37
        Me.txtDisposition00.Text = "1400"
        Me.txtDisposition00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDisposition05
        '
        Me.lblDisposition05.AutoSize = True
        Me.lblDisposition05.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition05.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDisposition05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDisposition05.Location = New System.Drawing.Point(149, 319)
        Me.lblDisposition05.Name = "lblDisposition05"
        Me.lblDisposition05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDisposition05.Size = New System.Drawing.Size(29, 15)
        Me.lblDisposition05.TabIndex = 411
        Me.lblDisposition05.Text = "mm"
        '
        'lblDisposition01
        '
        Me.lblDisposition01.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDisposition01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDisposition01.Location = New System.Drawing.Point(23, 293)
        Me.lblDisposition01.Name = "lblDisposition01"
        Me.lblDisposition01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDisposition01.Size = New System.Drawing.Size(55, 17)
        Me.lblDisposition01.TabIndex = 410
        Me.lblDisposition01.Text = "Hauteur"
        '
        'lblDisposition00
        '
        Me.lblDisposition00.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDisposition00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDisposition00.Location = New System.Drawing.Point(23, 319)
        Me.lblDisposition00.Name = "lblDisposition00"
        Me.lblDisposition00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDisposition00.Size = New System.Drawing.Size(55, 17)
        Me.lblDisposition00.TabIndex = 409
        Me.lblDisposition00.Text = "Largeur"
        '
        'lblDisposition25
        '
        Me.lblDisposition25.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition25.Location = New System.Drawing.Point(29, 356)
        Me.lblDisposition25.Name = "lblDisposition25"
        Me.lblDisposition25.Size = New System.Drawing.Size(617, 23)
        Me.lblDisposition25.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition25.TabIndex = 41
        '
        'cboDisposition10
        '
        Me.cboDisposition10.DisplayMember = "Text"
        Me.cboDisposition10.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition10.FormattingEnabled = True
        Me.cboDisposition10.ItemHeight = 17
        Me.cboDisposition10.Location = New System.Drawing.Point(361, 252)
        Me.cboDisposition10.Name = "cboDisposition10"
        Me.cboDisposition10.Size = New System.Drawing.Size(180, 23)
        Me.cboDisposition10.TabIndex = 35
        Me.cboDisposition10.Text = "  "
        '
        'cboDisposition02
        '
        Me.cboDisposition02.DisplayMember = "Text"
        Me.cboDisposition02.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition02.FormattingEnabled = True
        Me.cboDisposition02.ItemHeight = 17
        Me.cboDisposition02.Location = New System.Drawing.Point(361, 99)
        Me.cboDisposition02.Name = "cboDisposition02"
        Me.cboDisposition02.Size = New System.Drawing.Size(180, 23)
        Me.cboDisposition02.TabIndex = 30
        Me.cboDisposition02.Text = "  "
        '
        'lblDisposition29
        '
        Me.lblDisposition29.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition29.Location = New System.Drawing.Point(24, 125)
        Me.lblDisposition29.Name = "lblDisposition29"
        Me.lblDisposition29.Size = New System.Drawing.Size(324, 23)
        Me.lblDisposition29.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition29.TabIndex = 36
        Me.lblDisposition29.Text = "Menuiserie à inertie thermique (Verre Extérieur): "
        '
        'lblDisposition04
        '
        Me.lblDisposition04.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition04.Location = New System.Drawing.Point(24, 96)
        Me.lblDisposition04.Name = "lblDisposition04"
        Me.lblDisposition04.Size = New System.Drawing.Size(321, 23)
        Me.lblDisposition04.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition04.TabIndex = 35
        Me.lblDisposition04.Text = "Menuiserie à inertie thermique (Verre Extérieur): "
        '
        'chkDisposition05
        '
        Me.chkDisposition05.BackColor = System.Drawing.Color.Transparent
        Me.chkDisposition05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisposition05.Location = New System.Drawing.Point(22, 193)
        Me.chkDisposition05.Name = "chkDisposition05"
        Me.chkDisposition05.Size = New System.Drawing.Size(250, 23)
        Me.chkDisposition05.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkDisposition05.TabIndex = 33
        Me.chkDisposition05.Text = "Chassis fixe"
        '
        'cboDisposition12
        '
        Me.cboDisposition12.DisplayMember = "Text"
        Me.cboDisposition12.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition12.FormattingEnabled = True
        Me.cboDisposition12.ItemHeight = 17
        Me.cboDisposition12.Location = New System.Drawing.Point(362, 251)
        Me.cboDisposition12.Name = "cboDisposition12"
        Me.cboDisposition12.Size = New System.Drawing.Size(180, 23)
        Me.cboDisposition12.TabIndex = 32
        Me.cboDisposition12.Text = "  "
        '
        'lblDisposition09
        '
        Me.lblDisposition09.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition09.Location = New System.Drawing.Point(23, 253)
        Me.lblDisposition09.Name = "lblDisposition09"
        Me.lblDisposition09.Size = New System.Drawing.Size(148, 23)
        Me.lblDisposition09.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition09.TabIndex = 31
        Me.lblDisposition09.Text = "Largeur libre : "
        '
        'cboDisposition09
        '
        Me.cboDisposition09.DisplayMember = "Text"
        Me.cboDisposition09.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition09.FormattingEnabled = True
        Me.cboDisposition09.ItemHeight = 17
        Me.cboDisposition09.Location = New System.Drawing.Point(362, 221)
        Me.cboDisposition09.Name = "cboDisposition09"
        Me.cboDisposition09.Size = New System.Drawing.Size(180, 23)
        Me.cboDisposition09.TabIndex = 34
        Me.cboDisposition09.Text = "  "
        '
        'cboDisposition06
        '
        Me.cboDisposition06.DisplayMember = "Text"
        Me.cboDisposition06.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition06.FormattingEnabled = True
        Me.cboDisposition06.ItemHeight = 17
        Me.cboDisposition06.Location = New System.Drawing.Point(361, 67)
        Me.cboDisposition06.Name = "cboDisposition06"
        Me.cboDisposition06.Size = New System.Drawing.Size(179, 23)
        Me.cboDisposition06.TabIndex = 29
        Me.cboDisposition06.Text = "  "
        '
        'cboDisposition01
        '
        Me.cboDisposition01.DisplayMember = "Text"
        Me.cboDisposition01.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition01.FormattingEnabled = True
        Me.cboDisposition01.ItemHeight = 17
        Me.cboDisposition01.Location = New System.Drawing.Point(361, 39)
        Me.cboDisposition01.Name = "cboDisposition01"
        Me.cboDisposition01.Size = New System.Drawing.Size(179, 23)
        Me.cboDisposition01.TabIndex = 28
        Me.cboDisposition01.Text = "  "
        '
        'cboDisposition00
        '
        Me.cboDisposition00.DisplayMember = "Text"
        Me.cboDisposition00.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDisposition00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDisposition00.FormattingEnabled = True
        Me.cboDisposition00.ItemHeight = 15
        Me.cboDisposition00.Location = New System.Drawing.Point(458, 11)
        Me.cboDisposition00.Name = "cboDisposition00"
        Me.cboDisposition00.Size = New System.Drawing.Size(81, 21)
        Me.cboDisposition00.TabIndex = 27
        Me.cboDisposition00.Text = "  "
        '
        'txtDisposition11
        '
        Me.txtDisposition11.Border.Class = "TextBoxBorder"
        Me.txtDisposition11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisposition11.Location = New System.Drawing.Point(361, 11)
        Me.txtDisposition11.Name = "txtDisposition11"
        Me.txtDisposition11.Size = New System.Drawing.Size(99, 21)
        Me.txtDisposition11.TabIndex = 26
        Me.txtDisposition11.Text = "  "
        Me.txtDisposition11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDisposition07
        '
        Me.lblDisposition07.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition07.Location = New System.Drawing.Point(23, 221)
        Me.lblDisposition07.Name = "lblDisposition07"
        Me.lblDisposition07.Size = New System.Drawing.Size(232, 23)
        Me.lblDisposition07.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition07.TabIndex = 25
        Me.lblDisposition07.Text = "Nombre d'appuis :"
        '
        'lblDisposition28
        '
        Me.lblDisposition28.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition28.Location = New System.Drawing.Point(24, 67)
        Me.lblDisposition28.Name = "lblDisposition28"
        Me.lblDisposition28.Size = New System.Drawing.Size(324, 23)
        Me.lblDisposition28.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition28.TabIndex = 24
        Me.lblDisposition28.Text = "Conditions d'appuis (Côté intérieur):"
        '
        'lblDisposition03
        '
        Me.lblDisposition03.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition03.Location = New System.Drawing.Point(24, 38)
        Me.lblDisposition03.Name = "lblDisposition03"
        Me.lblDisposition03.Size = New System.Drawing.Size(324, 23)
        Me.lblDisposition03.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition03.TabIndex = 23
        Me.lblDisposition03.Text = "Conditions d'appuis (Côté extérieur):"
        '
        'lblDisposition02
        '
        Me.lblDisposition02.BackColor = System.Drawing.Color.Transparent
        Me.lblDisposition02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposition02.Location = New System.Drawing.Point(24, 8)
        Me.lblDisposition02.Name = "lblDisposition02"
        Me.lblDisposition02.Size = New System.Drawing.Size(324, 24)
        Me.lblDisposition02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblDisposition02.TabIndex = 22
        Me.lblDisposition02.Text = "Inclinaison par rapport à l'horizontale :"
        '
        'Tap_dimensions
        '
        Me.Tap_dimensions.AttachedControl = Me.TabControlPanel_Dimension
        Me.Tap_dimensions.Name = "Tap_dimensions"
        Me.Tap_dimensions.Text = "Disposition "
        Me.Tap_dimensions.Visible = False
        '
        'TabControlPanel_definitiondesvitrages
        '
        Me.TabControlPanel_definitiondesvitrages.AutoScroll = True
        Me.TabControlPanel_definitiondesvitrages.Controls.Add(Me.T_grdCarEne_Vitrages)
        Me.TabControlPanel_definitiondesvitrages.Controls.Add(Me.T_grdCarLum_Vitrages)
        Me.TabControlPanel_definitiondesvitrages.Controls.Add(Me.CaracteristiquesDesVitrages01)
        Me.TabControlPanel_definitiondesvitrages.Controls.Add(Me.CaracteristiquesDesVitrages00)
        Me.TabControlPanel_definitiondesvitrages.Controls.Add(Me.fraVitrage00)
        Me.TabControlPanel_definitiondesvitrages.Controls.Add(Me.fraDisposition01)
        Me.TabControlPanel_definitiondesvitrages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_definitiondesvitrages.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlPanel_definitiondesvitrages.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_definitiondesvitrages.Name = "TabControlPanel_definitiondesvitrages"
        Me.TabControlPanel_definitiondesvitrages.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_definitiondesvitrages.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_definitiondesvitrages.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_definitiondesvitrages.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_definitiondesvitrages.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_definitiondesvitrages.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_definitiondesvitrages.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_definitiondesvitrages.Style.GradientAngle = 90
        Me.TabControlPanel_definitiondesvitrages.TabIndex = 20
        Me.TabControlPanel_definitiondesvitrages.TabItem = Me.Tap_Definitiondesvitrages
        '
        'T_grdCarEne_Vitrages
        '
        Me.T_grdCarEne_Vitrages.AllowUserToAddRows = False
        Me.T_grdCarEne_Vitrages.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.T_grdCarEne_Vitrages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    End Sub

End Class
