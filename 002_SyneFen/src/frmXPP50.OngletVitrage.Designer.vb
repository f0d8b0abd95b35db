Partial Class frmXPP50
    Inherits System.Windows.Forms.Form

    'NOTE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'btn_Vitrage_Suite
        '
        Me.btn_Vitrage_Suite.TabIndex = 7
        Me.btn_Vitrage_Suite.Text = "Suite"
        '
        'lbl_Vitrage_CoefficientUgMoyen
        '
        Me.lbl_Vitrage_CoefficientUgMoyen.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Vitrage_CoefficientUgMoyen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Vitrage_CoefficientUgMoyen.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Vitrage_CoefficientUgMoyen.Location = New System.Drawing.Point(473, 435)
        Me.lbl_Vitrage_CoefficientUgMoyen.Name = "lbl_Vitrage_CoefficientUgMoyen"
        Me.lbl_Vitrage_CoefficientUgMoyen.Size = New System.Drawing.Size(213, 40)
        Me.lbl_Vitrage_CoefficientUgMoyen.TabIndex = 589
        Me.lbl_Vitrage_CoefficientUgMoyen.Text = "Coefficient Ug moyen du vitrage"
        Me.lbl_Vitrage_CoefficientUgMoyen.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.lbl_Vitrage_CoefficientUgMoyen.WordWrap = True
        '
        'lbl_Vitrage_GrandeLgSomme
        '
        Me.lbl_Vitrage_GrandeLgSomme.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Vitrage_GrandeLgSomme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Vitrage_GrandeLgSomme.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Vitrage_GrandeLgSomme.Location = New System.Drawing.Point(24, 435)
        Me.lbl_Vitrage_GrandeLgSomme.Name = "lbl_Vitrage_GrandeLgSomme"
        Me.lbl_Vitrage_GrandeLgSomme.Size = New System.Drawing.Size(199, 40)
        Me.lbl_Vitrage_GrandeLgSomme.TabIndex = 591
        Me.lbl_Vitrage_GrandeLgSomme.Text = "Lg somme périmètres du vitrage"
        Me.lbl_Vitrage_GrandeLgSomme.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.lbl_Vitrage_GrandeLgSomme.WordWrap = True
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX6.Location = New System.Drawing.Point(292, 435)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(49, 20)
        Me.LabelX6.TabIndex = 593
        Me.LabelX6.Text = "m"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX1.Location = New System.Drawing.Point(754, 435)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(49, 20)
        Me.LabelX1.TabIndex = 590
        Me.LabelX1.Text = "W/m².K"
        '
        'lbl_Vitrage_NombreDeVerres
        '
        Me.lbl_Vitrage_NombreDeVerres.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Vitrage_NombreDeVerres.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Vitrage_NombreDeVerres.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Vitrage_NombreDeVerres.Location = New System.Drawing.Point(20, 24)
        Me.lbl_Vitrage_NombreDeVerres.Name = "lbl_Vitrage_NombreDeVerres"
        Me.lbl_Vitrage_NombreDeVerres.Size = New System.Drawing.Size(133, 18)
        Me.lbl_Vitrage_NombreDeVerres.TabIndex = 2
        Me.lbl_Vitrage_NombreDeVerres.Text = "Nombre de verres"
        '
        'cbo_Vitrage_NombreDeVerres
        '
        Me.cbo_Vitrage_NombreDeVerres.DisplayMember = "Text"
        Me.cbo_Vitrage_NombreDeVerres.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Vitrage_NombreDeVerres.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Vitrage_NombreDeVerres.FocusCuesEnabled = False
        Me.cbo_Vitrage_NombreDeVerres.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_Vitrage_NombreDeVerres.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Vitrage_NombreDeVerres.FormattingEnabled = True
        Me.cbo_Vitrage_NombreDeVerres.ItemHeight = 15
        Me.cbo_Vitrage_NombreDeVerres.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4})
        Me.cbo_Vitrage_NombreDeVerres.Location = New System.Drawing.Point(155, 23)
        Me.cbo_Vitrage_NombreDeVerres.Name = "cbo_Vitrage_NombreDeVerres"
        Me.cbo_Vitrage_NombreDeVerres.Size = New System.Drawing.Size(60, 21)
        Me.cbo_Vitrage_NombreDeVerres.TabIndex = 1
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "1"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "2"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "3"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "4"
        '
        'GroupPanel_Vitrage
        '
        Me.GroupPanel_Vitrage.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_Vitrage.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_Vitrage.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblEpaisseurTotal)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lbl_Vitrage_Epaisseur)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblVitrage01)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblVitrage02)
        Me.GroupPanel_Vitrage.Controls.Add(Me.txtComposition03)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblVitrage03)
        Me.GroupPanel_Vitrage.Controls.Add(Me.cboFabricant02)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblVitrage04)
        Me.GroupPanel_Vitrage.Controls.Add(Me.txtComposition00)
        Me.GroupPanel_Vitrage.Controls.Add(Me.cboFabricant00)
        Me.GroupPanel_Vitrage.Controls.Add(Me.cboEpaisseurDeLame00)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblVerre03)
        Me.GroupPanel_Vitrage.Controls.Add(Me.cboGaz00)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblLameDAir02)
        Me.GroupPanel_Vitrage.Controls.Add(Me.txtComposition01)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblLameDAir01)
        Me.GroupPanel_Vitrage.Controls.Add(Me.cboFabricant01)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblVerre01)
        Me.GroupPanel_Vitrage.Controls.Add(Me.cboEpaisseurDeLame01)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblLameDAir00)
        Me.GroupPanel_Vitrage.Controls.Add(Me.cboGaz01)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblVerre00)
        Me.GroupPanel_Vitrage.Controls.Add(Me.txtComposition02)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblVerre02)
        Me.GroupPanel_Vitrage.Controls.Add(Me.cboEpaisseurDeLame02)
        Me.GroupPanel_Vitrage.Controls.Add(Me.cboGaz02)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblDesignation00)
        Me.GroupPanel_Vitrage.Controls.Add(Me.cboFabricant03)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblDesignation01)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblTypeRech03)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblDesignation02)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblTypeRech02)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblDesignation03)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblTypeRech01)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblEpaisseurDeVerre00)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblTypeRech00)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblEpaisseurDeVerre01)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblEpaisseurDeVerre02)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblPourcentageDAire02)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblEpaisseurDeVerre03)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblPourcentageDAire01)
        Me.GroupPanel_Vitrage.Controls.Add(Me.lblPourcentageDAire00)
        Me.GroupPanel_Vitrage.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.GroupPanel_Vitrage.Location = New System.Drawing.Point(20, 57)
        Me.GroupPanel_Vitrage.Name = "GroupPanel_Vitrage"
        Me.GroupPanel_Vitrage.Size = New System.Drawing.Size(820, 231)
        '
        '
        '
        Me.GroupPanel_Vitrage.Style.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_Vitrage.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.GroupPanel_Vitrage.Style.BackColorGradientAngle = 90
        Me.GroupPanel_Vitrage.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Vitrage.Style.BorderBottomWidth = 1
        Me.GroupPanel_Vitrage.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_Vitrage.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Vitrage.Style.BorderLeftWidth = 1
        Me.GroupPanel_Vitrage.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Vitrage.Style.BorderRightWidth = 1
        Me.GroupPanel_Vitrage.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Vitrage.Style.BorderTopWidth = 1
        Me.GroupPanel_Vitrage.Style.CornerDiameter = 4
        Me.GroupPanel_Vitrage.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_Vitrage.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_Vitrage.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_Vitrage.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_Vitrage.TabIndex = 3
        '
        'lblEpaisseurTotal
        '
        Me.lblEpaisseurTotal.BackColor = System.Drawing.Color.LightBlue
        Me.lblEpaisseurTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEpaisseurTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEpaisseurTotal.Enabled = False
        Me.lblEpaisseurTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEpaisseurTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEpaisseurTotal.Location = New System.Drawing.Point(535, 200)
        Me.lblEpaisseurTotal.Name = "lblEpaisseurTotal"
        Me.lblEpaisseurTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEpaisseurTotal.Size = New System.Drawing.Size(53, 23)
        Me.lblEpaisseurTotal.TabIndex = 648
        Me.lblEpaisseurTotal.Text = "16"
        Me.lblEpaisseurTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Vitrage_Epaisseur
        '
        Me.lbl_Vitrage_Epaisseur.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Vitrage_Epaisseur.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Vitrage_Epaisseur.Enabled = False
        Me.lbl_Vitrage_Epaisseur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vitrage_Epaisseur.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Vitrage_Epaisseur.Location = New System.Drawing.Point(391, 204)
        Me.lbl_Vitrage_Epaisseur.Name = "lbl_Vitrage_Epaisseur"
        Me.lbl_Vitrage_Epaisseur.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Vitrage_Epaisseur.Size = New System.Drawing.Size(138, 17)
        Me.lbl_Vitrage_Epaisseur.TabIndex = 649
        Me.lbl_Vitrage_Epaisseur.Text = "Epaisseur Totale"
        '
        'lblVitrage01
        '
        Me.lblVitrage01.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage01.Location = New System.Drawing.Point(118, 2)
        Me.lblVitrage01.Name = "lblVitrage01"
        Me.lblVitrage01.Size = New System.Drawing.Size(115, 19)
        Me.lblVitrage01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage01.TabIndex = 621
        Me.lblVitrage01.Text = "Fabricant"
        Me.lblVitrage01.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblVitrage02
        '
        Me.lblVitrage02.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage02.Location = New System.Drawing.Point(330, 2)
        Me.lblVitrage02.Name = "lblVitrage02"
        Me.lblVitrage02.Size = New System.Drawing.Size(152, 19)
        Me.lblVitrage02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage02.TabIndex = 622
        Me.lblVitrage02.Text = "   Désignation"
        Me.lblVitrage02.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtComposition03
        '
        Me.txtComposition03.AcceptsReturn = True
        Me.txtComposition03.BackColor = System.Drawing.Color.LightBlue
        Me.txtComposition03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComposition03.Enabled = False
        Me.txtComposition03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComposition03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComposition03.Location = New System.Drawing.Point(588, 25)
        Me.txtComposition03.MaxLength = 0
        Me.txtComposition03.Multiline = True
        Me.txtComposition03.Name = "txtComposition03"
        Me.txtComposition03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComposition03.Size = New System.Drawing.Size(108, 23)
        Me.txtComposition03.TabIndex = 643
        Me.txtComposition03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVitrage03
        '
        Me.lblVitrage03.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage03.Location = New System.Drawing.Point(517, 2)
        Me.lblVitrage03.Name = "lblVitrage03"
        Me.lblVitrage03.Size = New System.Drawing.Size(84, 19)
        Me.lblVitrage03.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage03.TabIndex = 623
        Me.lblVitrage03.Text = "Epaisseur"
        Me.lblVitrage03.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cboFabricant02
        '
        Me.cboFabricant02.BackColor = System.Drawing.Color.LightBlue
        Me.cboFabricant02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant02.DropDownHeight = 300
        Me.cboFabricant02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFabricant02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant02.IntegralHeight = False
        Me.cboFabricant02.Location = New System.Drawing.Point(118, 73)
        Me.cboFabricant02.Name = "cboFabricant02"
        Me.cboFabricant02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant02.Size = New System.Drawing.Size(149, 23)
        Me.cboFabricant02.TabIndex = 4
        '
        'lblVitrage04
        '
        Me.lblVitrage04.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage04.Location = New System.Drawing.Point(597, 2)
        Me.lblVitrage04.Name = "lblVitrage04"
        Me.lblVitrage04.Size = New System.Drawing.Size(116, 19)
        Me.lblVitrage04.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage04.TabIndex = 624
        Me.lblVitrage04.Text = "Composition"
        Me.lblVitrage04.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtComposition00
        '
        Me.txtComposition00.AcceptsReturn = True
        Me.txtComposition00.BackColor = System.Drawing.Color.LightBlue
        Me.txtComposition00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComposition00.Enabled = False
        Me.txtComposition00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComposition00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComposition00.Location = New System.Drawing.Point(588, 169)
        Me.txtComposition00.MaxLength = 0
        Me.txtComposition00.Multiline = True
        Me.txtComposition00.Name = "txtComposition00"
        Me.txtComposition00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComposition00.Size = New System.Drawing.Size(108, 23)
        Me.txtComposition00.TabIndex = 642
        Me.txtComposition00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboFabricant00
        '
        Me.cboFabricant00.BackColor = System.Drawing.Color.LightBlue
        Me.cboFabricant00.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant00.DropDownHeight = 300
        Me.cboFabricant00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFabricant00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant00.IntegralHeight = False
        Me.cboFabricant00.Location = New System.Drawing.Point(118, 169)
        Me.cboFabricant00.Name = "cboFabricant00"
        Me.cboFabricant00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant00.Size = New System.Drawing.Size(149, 23)
        Me.cboFabricant00.TabIndex = 12
        '
        'cboEpaisseurDeLame00
        '
        Me.cboEpaisseurDeLame00.BackColor = System.Drawing.Color.White
        Me.cboEpaisseurDeLame00.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboEpaisseurDeLame00.DropDownHeight = 200
        Me.cboEpaisseurDeLame00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEpaisseurDeLame00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEpaisseurDeLame00.IntegralHeight = False
        Me.cboEpaisseurDeLame00.Items.AddRange(New Object() {"6", "8", "10", "12", "14", "15", "16", "18", "20", "22", "24", "27"})
        Me.cboEpaisseurDeLame00.Location = New System.Drawing.Point(535, 145)
        Me.cboEpaisseurDeLame00.MaxDropDownItems = 12
        Me.cboEpaisseurDeLame00.Name = "cboEpaisseurDeLame00"
        Me.cboEpaisseurDeLame00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEpaisseurDeLame00.Size = New System.Drawing.Size(53, 23)
        Me.cboEpaisseurDeLame00.TabIndex = 11
        Me.cboEpaisseurDeLame00.Text = "16"
        '
        'lblVerre03
        '
        Me.lblVerre03.BackColor = System.Drawing.Color.LightBlue
        Me.lblVerre03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVerre03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerre03.Enabled = False
        Me.lblVerre03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerre03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerre03.Location = New System.Drawing.Point(7, 25)
        Me.lblVerre03.Name = "lblVerre03"
        Me.lblVerre03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerre03.Size = New System.Drawing.Size(110, 23)
        Me.lblVerre03.TabIndex = 618
        Me.lblVerre03.Text = "Verre 1"
        Me.lblVerre03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboGaz00
        '
        Me.cboGaz00.BackColor = System.Drawing.Color.White
        Me.cboGaz00.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGaz00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGaz00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboGaz00.Location = New System.Drawing.Point(118, 145)
        Me.cboGaz00.Name = "cboGaz00"
        Me.cboGaz00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGaz00.Size = New System.Drawing.Size(149, 23)
        Me.cboGaz00.TabIndex = 10
        Me.cboGaz00.Text = "Mixte"
        '
        'lblLameDAir02
        '
        Me.lblLameDAir02.BackColor = System.Drawing.Color.White
        Me.lblLameDAir02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLameDAir02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDAir02.Enabled = False
        Me.lblLameDAir02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLameDAir02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDAir02.Location = New System.Drawing.Point(7, 49)
        Me.lblLameDAir02.Name = "lblLameDAir02"
        Me.lblLameDAir02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDAir02.Size = New System.Drawing.Size(110, 23)
        Me.lblLameDAir02.TabIndex = 625
        Me.lblLameDAir02.Text = "Lame de gaz"
        Me.lblLameDAir02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtComposition01
        '
        Me.txtComposition01.AcceptsReturn = True
        Me.txtComposition01.BackColor = System.Drawing.Color.LightBlue
        Me.txtComposition01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComposition01.Enabled = False
        Me.txtComposition01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComposition01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComposition01.Location = New System.Drawing.Point(588, 121)
        Me.txtComposition01.MaxLength = 0
        Me.txtComposition01.Multiline = True
        Me.txtComposition01.Name = "txtComposition01"
        Me.txtComposition01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComposition01.Size = New System.Drawing.Size(108, 23)
        Me.txtComposition01.TabIndex = 636
        Me.txtComposition01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLameDAir01
        '
        Me.lblLameDAir01.BackColor = System.Drawing.Color.White
        Me.lblLameDAir01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLameDAir01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDAir01.Enabled = False
        Me.lblLameDAir01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLameDAir01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDAir01.Location = New System.Drawing.Point(7, 97)
        Me.lblLameDAir01.Name = "lblLameDAir01"
        Me.lblLameDAir01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDAir01.Size = New System.Drawing.Size(110, 23)
        Me.lblLameDAir01.TabIndex = 0
        Me.lblLameDAir01.Text = "Lame de gaz"
        Me.lblLameDAir01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboFabricant01
        '
        Me.cboFabricant01.BackColor = System.Drawing.Color.LightBlue
        Me.cboFabricant01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant01.DropDownHeight = 300
        Me.cboFabricant01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFabricant01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant01.IntegralHeight = False
        Me.cboFabricant01.Location = New System.Drawing.Point(118, 121)
        Me.cboFabricant01.Name = "cboFabricant01"
        Me.cboFabricant01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant01.Size = New System.Drawing.Size(149, 23)
        Me.cboFabricant01.TabIndex = 8
        '
        'lblVerre01
        '
        Me.lblVerre01.BackColor = System.Drawing.Color.LightBlue
        Me.lblVerre01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVerre01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerre01.Enabled = False
        Me.lblVerre01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerre01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerre01.Location = New System.Drawing.Point(7, 121)
        Me.lblVerre01.Name = "lblVerre01"
        Me.lblVerre01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerre01.Size = New System.Drawing.Size(110, 23)
        Me.lblVerre01.TabIndex = 633
        Me.lblVerre01.Text = "Verre 3"
        Me.lblVerre01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboEpaisseurDeLame01
        '
        Me.cboEpaisseurDeLame01.BackColor = System.Drawing.Color.White
        Me.cboEpaisseurDeLame01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboEpaisseurDeLame01.DropDownHeight = 200
        Me.cboEpaisseurDeLame01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEpaisseurDeLame01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEpaisseurDeLame01.IntegralHeight = False
        Me.cboEpaisseurDeLame01.Items.AddRange(New Object() {"6", "8", "10", "12", "14", "15", "16", "18", "20", "22", "24", "27"})
        Me.cboEpaisseurDeLame01.Location = New System.Drawing.Point(535, 97)
        Me.cboEpaisseurDeLame01.MaxDropDownItems = 12
        Me.cboEpaisseurDeLame01.Name = "cboEpaisseurDeLame01"
        Me.cboEpaisseurDeLame01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEpaisseurDeLame01.Size = New System.Drawing.Size(53, 23)
        Me.cboEpaisseurDeLame01.TabIndex = 7
        Me.cboEpaisseurDeLame01.Text = "16"
        '
        'lblLameDAir00
        '
        Me.lblLameDAir00.BackColor = System.Drawing.Color.White
        Me.lblLameDAir00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLameDAir00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDAir00.Enabled = False
        Me.lblLameDAir00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLameDAir00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDAir00.Location = New System.Drawing.Point(7, 145)
        Me.lblLameDAir00.Name = "lblLameDAir00"
        Me.lblLameDAir00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDAir00.Size = New System.Drawing.Size(110, 23)
        Me.lblLameDAir00.TabIndex = 637
        Me.lblLameDAir00.Text = "Lame de gaz"
        Me.lblLameDAir00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboGaz01
        '
        Me.cboGaz01.BackColor = System.Drawing.Color.White
        Me.cboGaz01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGaz01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGaz01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboGaz01.Location = New System.Drawing.Point(118, 97)
        Me.cboGaz01.Name = "cboGaz01"
        Me.cboGaz01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGaz01.Size = New System.Drawing.Size(149, 23)
        Me.cboGaz01.TabIndex = 6
        Me.cboGaz01.Text = "Mixte"
        '
        'lblVerre00
        '
        Me.lblVerre00.BackColor = System.Drawing.Color.LightBlue
        Me.lblVerre00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVerre00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerre00.Enabled = False
        Me.lblVerre00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerre00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerre00.Location = New System.Drawing.Point(7, 169)
        Me.lblVerre00.Name = "lblVerre00"
        Me.lblVerre00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerre00.Size = New System.Drawing.Size(110, 23)
        Me.lblVerre00.TabIndex = 639
        Me.lblVerre00.Text = "Verre 4"
        Me.lblVerre00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtComposition02
        '
        Me.txtComposition02.AcceptsReturn = True
        Me.txtComposition02.BackColor = System.Drawing.Color.LightBlue
        Me.txtComposition02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComposition02.Enabled = False
        Me.txtComposition02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComposition02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComposition02.Location = New System.Drawing.Point(588, 73)
        Me.txtComposition02.MaxLength = 0
        Me.txtComposition02.Multiline = True
        Me.txtComposition02.Name = "txtComposition02"
        Me.txtComposition02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComposition02.Size = New System.Drawing.Size(108, 23)
        Me.txtComposition02.TabIndex = 630
        Me.txtComposition02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVerre02
        '
        Me.lblVerre02.BackColor = System.Drawing.Color.LightBlue
        Me.lblVerre02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVerre02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerre02.Enabled = False
        Me.lblVerre02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerre02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerre02.Location = New System.Drawing.Point(7, 73)
        Me.lblVerre02.Name = "lblVerre02"
        Me.lblVerre02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerre02.Size = New System.Drawing.Size(110, 23)
        Me.lblVerre02.TabIndex = 627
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
        Me.cboEpaisseurDeLame02.Items.AddRange(New Object() {"6", "8", "10", "12", "14", "15", "16", "18", "20", "22", "24", "27"})
        Me.cboEpaisseurDeLame02.Location = New System.Drawing.Point(535, 49)
        Me.cboEpaisseurDeLame02.MaxDropDownItems = 12
        Me.cboEpaisseurDeLame02.Name = "cboEpaisseurDeLame02"
        Me.cboEpaisseurDeLame02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEpaisseurDeLame02.Size = New System.Drawing.Size(53, 23)
        Me.cboEpaisseurDeLame02.TabIndex = 3
        Me.cboEpaisseurDeLame02.Text = "16"
        '
        'cboGaz02
        '
        Me.cboGaz02.BackColor = System.Drawing.Color.White
        Me.cboGaz02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGaz02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGaz02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboGaz02.Location = New System.Drawing.Point(118, 49)
        Me.cboGaz02.Name = "cboGaz02"
        Me.cboGaz02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGaz02.Size = New System.Drawing.Size(149, 23)
        Me.cboGaz02.TabIndex = 2
        Me.cboGaz02.Text = "Mixte"
        '
        'lblDesignation00
        '
        Me.lblDesignation00.BackColor = System.Drawing.Color.LightBlue
        Me.lblDesignation00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesignation00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesignation00.Enabled = False
        Me.lblDesignation00.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignation00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesignation00.Location = New System.Drawing.Point(268, 169)
        Me.lblDesignation00.Name = "lblDesignation00"
        Me.lblDesignation00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesignation00.Size = New System.Drawing.Size(266, 23)
        Me.lblDesignation00.TabIndex = 640
        Me.lblDesignation00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboFabricant03
        '
        Me.cboFabricant03.BackColor = System.Drawing.Color.LightBlue
        Me.cboFabricant03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant03.DropDownHeight = 300
        Me.cboFabricant03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFabricant03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant03.IntegralHeight = False
        Me.cboFabricant03.Location = New System.Drawing.Point(118, 25)
        Me.cboFabricant03.Name = "cboFabricant03"
        Me.cboFabricant03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant03.Size = New System.Drawing.Size(149, 23)
        Me.cboFabricant03.TabIndex = 0
        '
        'lblDesignation01
        '
        Me.lblDesignation01.BackColor = System.Drawing.Color.LightBlue
        Me.lblDesignation01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesignation01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesignation01.Enabled = False
        Me.lblDesignation01.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignation01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesignation01.Location = New System.Drawing.Point(268, 121)
        Me.lblDesignation01.Name = "lblDesignation01"
        Me.lblDesignation01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesignation01.Size = New System.Drawing.Size(266, 23)
        Me.lblDesignation01.TabIndex = 634
        Me.lblDesignation01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTypeRech03
        '
        Me.lblTypeRech03.BackColor = System.Drawing.Color.LightBlue
        Me.lblTypeRech03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTypeRech03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTypeRech03.Enabled = False
        Me.lblTypeRech03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeRech03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypeRech03.Location = New System.Drawing.Point(697, 25)
        Me.lblTypeRech03.Name = "lblTypeRech03"
        Me.lblTypeRech03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTypeRech03.Size = New System.Drawing.Size(38, 23)
        Me.lblTypeRech03.TabIndex = 647
        Me.lblTypeRech03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesignation02
        '
        Me.lblDesignation02.BackColor = System.Drawing.Color.LightBlue
        Me.lblDesignation02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesignation02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesignation02.Enabled = False
        Me.lblDesignation02.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignation02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesignation02.Location = New System.Drawing.Point(268, 73)
        Me.lblDesignation02.Name = "lblDesignation02"
        Me.lblDesignation02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesignation02.Size = New System.Drawing.Size(266, 23)
        Me.lblDesignation02.TabIndex = 628
        Me.lblDesignation02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTypeRech02
        '
        Me.lblTypeRech02.BackColor = System.Drawing.Color.LightBlue
        Me.lblTypeRech02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTypeRech02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTypeRech02.Enabled = False
        Me.lblTypeRech02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeRech02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypeRech02.Location = New System.Drawing.Point(697, 73)
        Me.lblTypeRech02.Name = "lblTypeRech02"
        Me.lblTypeRech02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTypeRech02.Size = New System.Drawing.Size(38, 23)
        Me.lblTypeRech02.TabIndex = 646
        Me.lblTypeRech02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesignation03
        '
        Me.lblDesignation03.BackColor = System.Drawing.Color.LightBlue
        Me.lblDesignation03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesignation03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesignation03.Enabled = False
        Me.lblDesignation03.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignation03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesignation03.Location = New System.Drawing.Point(268, 25)
        Me.lblDesignation03.Name = "lblDesignation03"
        Me.lblDesignation03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesignation03.Size = New System.Drawing.Size(266, 23)
        Me.lblDesignation03.TabIndex = 620
        Me.lblDesignation03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTypeRech01
        '
        Me.lblTypeRech01.BackColor = System.Drawing.Color.LightBlue
        Me.lblTypeRech01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTypeRech01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTypeRech01.Enabled = False
        Me.lblTypeRech01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeRech01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypeRech01.Location = New System.Drawing.Point(697, 121)
        Me.lblTypeRech01.Name = "lblTypeRech01"
        Me.lblTypeRech01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTypeRech01.Size = New System.Drawing.Size(38, 23)
        Me.lblTypeRech01.TabIndex = 645
        Me.lblTypeRech01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEpaisseurDeVerre00
        '
        Me.lblEpaisseurDeVerre00.BackColor = System.Drawing.Color.LightBlue
        Me.lblEpaisseurDeVerre00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEpaisseurDeVerre00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEpaisseurDeVerre00.Enabled = False
        Me.lblEpaisseurDeVerre00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEpaisseurDeVerre00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEpaisseurDeVerre00.Location = New System.Drawing.Point(535, 169)
        Me.lblEpaisseurDeVerre00.Name = "lblEpaisseurDeVerre00"
        Me.lblEpaisseurDeVerre00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEpaisseurDeVerre00.Size = New System.Drawing.Size(53, 23)
        Me.lblEpaisseurDeVerre00.TabIndex = 13
        Me.lblEpaisseurDeVerre00.Text = "0"
        Me.lblEpaisseurDeVerre00.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTypeRech00
        '
        Me.lblTypeRech00.BackColor = System.Drawing.Color.LightBlue
        Me.lblTypeRech00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTypeRech00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTypeRech00.Enabled = False
        Me.lblTypeRech00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeRech00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTypeRech00.Location = New System.Drawing.Point(697, 169)
        Me.lblTypeRech00.Name = "lblTypeRech00"
        Me.lblTypeRech00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTypeRech00.Size = New System.Drawing.Size(38, 23)
        Me.lblTypeRech00.TabIndex = 644
        Me.lblTypeRech00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEpaisseurDeVerre01
        '
        Me.lblEpaisseurDeVerre01.BackColor = System.Drawing.Color.LightBlue
        Me.lblEpaisseurDeVerre01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEpaisseurDeVerre01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEpaisseurDeVerre01.Enabled = False
        Me.lblEpaisseurDeVerre01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEpaisseurDeVerre01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEpaisseurDeVerre01.Location = New System.Drawing.Point(535, 121)
        Me.lblEpaisseurDeVerre01.Name = "lblEpaisseurDeVerre01"
        Me.lblEpaisseurDeVerre01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEpaisseurDeVerre01.Size = New System.Drawing.Size(53, 23)
        Me.lblEpaisseurDeVerre01.TabIndex = 9
        Me.lblEpaisseurDeVerre01.Text = "0"
        Me.lblEpaisseurDeVerre01.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblEpaisseurDeVerre02
        '
        Me.lblEpaisseurDeVerre02.BackColor = System.Drawing.Color.LightBlue
        Me.lblEpaisseurDeVerre02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEpaisseurDeVerre02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEpaisseurDeVerre02.Enabled = False
        Me.lblEpaisseurDeVerre02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEpaisseurDeVerre02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEpaisseurDeVerre02.Location = New System.Drawing.Point(535, 73)
        Me.lblEpaisseurDeVerre02.Name = "lblEpaisseurDeVerre02"
        Me.lblEpaisseurDeVerre02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEpaisseurDeVerre02.Size = New System.Drawing.Size(52, 23)
        Me.lblEpaisseurDeVerre02.TabIndex = 5
        Me.lblEpaisseurDeVerre02.Text = "0"
        Me.lblEpaisseurDeVerre02.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPourcentageDAire02
        '
        Me.lblPourcentageDAire02.BackColor = System.Drawing.Color.White
        Me.lblPourcentageDAire02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPourcentageDAire02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPourcentageDAire02.Enabled = False
        Me.lblPourcentageDAire02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPourcentageDAire02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPourcentageDAire02.Location = New System.Drawing.Point(268, 49)
        Me.lblPourcentageDAire02.Name = "lblPourcentageDAire02"
        Me.lblPourcentageDAire02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPourcentageDAire02.Size = New System.Drawing.Size(266, 23)
        Me.lblPourcentageDAire02.TabIndex = 626
        Me.lblPourcentageDAire02.Text = "Argon 90% - Air 10%"
        Me.lblPourcentageDAire02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEpaisseurDeVerre03
        '
        Me.lblEpaisseurDeVerre03.BackColor = System.Drawing.Color.LightBlue
        Me.lblEpaisseurDeVerre03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    End Sub

End Class
