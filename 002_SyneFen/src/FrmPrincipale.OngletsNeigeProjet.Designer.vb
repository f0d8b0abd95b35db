Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.txtLocalisation03.TabIndex = 30
        Me.txtLocalisation03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblLocalisation00.BackColor = System.Drawing.Color.Transparent
        Me.lblLocalisation00.Location = New System.Drawing.Point(360, 43)
        Me.lblLocalisation00.Name = "lblLocalisation00"
        Me.lblLocalisation00.Size = New System.Drawing.Size(147, 23)
        Me.lblLocalisation00.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblLocalisation00.TabIndex = 32
        Me.lblLocalisation00.Text = "Altitude du  projet :"
        '
        'txtLocalisation02
        '
        Me.txtLocalisation02.Border.Class = "TextBoxBorder"
        Me.txtLocalisation02.Location = New System.Drawing.Point(163, 72)
        Me.txtLocalisation02.Name = "txtLocalisation02"
        Me.txtLocalisation02.Size = New System.Drawing.Size(96, 23)
        Me.txtLocalisation02.TabIndex = 31
        Me.txtLocalisation02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkLocalisation
        '
        Me.chkLocalisation.BackColor = System.Drawing.Color.Transparent
        Me.chkLocalisation.Location = New System.Drawing.Point(360, 12)
        Me.chkLocalisation.Name = "chkLocalisation"
        Me.chkLocalisation.Size = New System.Drawing.Size(206, 23)
        Me.chkLocalisation.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkLocalisation.TabIndex = 29
        Me.chkLocalisation.Text = "Projet hors France"
        '
        'Tap_Localisation
        '
        Me.Tap_Localisation.AttachedControl = Me.TabControlPanel_Localisation
        Me.Tap_Localisation.Name = "Tap_Localisation"
        Me.Tap_Localisation.Text = "Localisation"
        Me.Tap_Localisation.Visible = False
        '
        'TabControlPanel_NeigeN65
        '
        Me.TabControlPanel_NeigeN65.AutoScroll = True
        Me.TabControlPanel_NeigeN65.Controls.Add(Me.fraMecanique01)
        Me.TabControlPanel_NeigeN65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_NeigeN65.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_NeigeN65.Name = "TabControlPanel_NeigeN65"
        Me.TabControlPanel_NeigeN65.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_NeigeN65.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_NeigeN65.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_NeigeN65.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_NeigeN65.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_NeigeN65.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_NeigeN65.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_NeigeN65.Style.GradientAngle = 90
        Me.TabControlPanel_NeigeN65.TabIndex = 14
        Me.TabControlPanel_NeigeN65.TabItem = Me.Tab_NeigeN65N84
        '
        'fraMecanique01
        '
        Me.fraMecanique01.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique01.Controls.Add(Me.lblMecanique44)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique48)
        Me.fraMecanique01.Controls.Add(Me.chkMecanique20)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique47)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique39)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique46)
        Me.fraMecanique01.Controls.Add(Me.Charge_neige_base03)
        Me.fraMecanique01.Controls.Add(Me.txtMecanique12)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique40)
        Me.fraMecanique01.Controls.Add(Me.txtMecanique11)
        Me.fraMecanique01.Controls.Add(Me.Charge_neige_base04)
        Me.fraMecanique01.Controls.Add(Me.txtMecanique10)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique41)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique36)
        Me.fraMecanique01.Controls.Add(Me.Charge_neige_base05)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique34)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique42)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique32)
        Me.fraMecanique01.Controls.Add(Me.cboMecanique06)
        Me.fraMecanique01.Controls.Add(Me.Charge_neige_base01)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique43)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique35)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique31)
        Me.fraMecanique01.Controls.Add(Me.Charge_neige_base02)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique33)
        Me.fraMecanique01.Controls.Add(Me.lblMecanique37)
        Me.fraMecanique01.Controls.Add(Me.Charge_neige_base00)
        Me.fraMecanique01.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraMecanique01.Location = New System.Drawing.Point(1, 1)
        Me.fraMecanique01.Name = "fraMecanique01"
        Me.fraMecanique01.Size = New System.Drawing.Size(689, 330)
        Me.fraMecanique01.TabIndex = 94
        Me.fraMecanique01.TabStop = False
        '
        'lblMecanique44
        '
        Me.lblMecanique44.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique44.Location = New System.Drawing.Point(14, 20)
        Me.lblMecanique44.Name = "lblMecanique44"
        Me.lblMecanique44.Size = New System.Drawing.Size(38, 23)
        Me.lblMecanique44.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique44.TabIndex = 67
        Me.lblMecanique44.Text = "<u>N84 :</u>"
        '
        'lblMecanique48
        '
        Me.lblMecanique48.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique48.Location = New System.Drawing.Point(14, 201)
        Me.lblMecanique48.Name = "lblMecanique48"
        Me.lblMecanique48.Size = New System.Drawing.Size(159, 21)
        Me.lblMecanique48.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique48.TabIndex = 93
        Me.lblMecanique48.Text = "Neige accidentelle Pa"
        '
        'chkMecanique20
        '
        Me.chkMecanique20.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique20.Location = New System.Drawing.Point(14, 48)
        Me.chkMecanique20.Name = "chkMecanique20"
        Me.chkMecanique20.Size = New System.Drawing.Size(54, 23)
        Me.chkMecanique20.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkMecanique20.TabIndex = 68
        Me.chkMecanique20.Text = "N84"
        '
        'lblMecanique47
        '
        Me.lblMecanique47.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique47.Location = New System.Drawing.Point(11, 231)
        Me.lblMecanique47.Name = "lblMecanique47"
        Me.lblMecanique47.Size = New System.Drawing.Size(162, 21)
        Me.lblMecanique47.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique47.TabIndex = 92
        Me.lblMecanique47.Text = "Neige à l'ELU  (Pa)  "
        '
        'lblMecanique39
        '
        Me.lblMecanique39.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique39.Location = New System.Drawing.Point(14, 86)
        Me.lblMecanique39.Name = "lblMecanique39"
        Me.lblMecanique39.Size = New System.Drawing.Size(131, 18)
        Me.lblMecanique39.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique39.TabIndex = 69
        Me.lblMecanique39.Text = "S0 (N/m² ) :"
        '
        'lblMecanique46
        '
        Me.lblMecanique46.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique46.Location = New System.Drawing.Point(14, 262)
        Me.lblMecanique46.Name = "lblMecanique46"
        Me.lblMecanique46.Size = New System.Drawing.Size(160, 21)
        Me.lblMecanique46.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique46.TabIndex = 91
        Me.lblMecanique46.Text = "Neige à  l'ELS  (Pa)  "
        '
        'Charge_neige_base03
        '
        Me.Charge_neige_base03.Border.Class = "TextBoxBorder"
        Me.Charge_neige_base03.Location = New System.Drawing.Point(179, 87)
        Me.Charge_neige_base03.Name = "Charge_neige_base03"
        Me.Charge_neige_base03.Size = New System.Drawing.Size(114, 23)
        Me.Charge_neige_base03.TabIndex = 70
        Me.Charge_neige_base03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMecanique12
        '
        Me.txtMecanique12.Border.Class = "TextBoxBorder"
        Me.txtMecanique12.Location = New System.Drawing.Point(179, 201)
        Me.txtMecanique12.Name = "txtMecanique12"
        Me.txtMecanique12.Size = New System.Drawing.Size(114, 23)
        Me.txtMecanique12.TabIndex = 77
        Me.txtMecanique12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMecanique40
        '
        Me.lblMecanique40.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique40.Location = New System.Drawing.Point(14, 118)
        Me.lblMecanique40.Name = "lblMecanique40"
        Me.lblMecanique40.Size = New System.Drawing.Size(160, 18)
        Me.lblMecanique40.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique40.TabIndex = 71
        Me.lblMecanique40.Text = "S0 accidentelle (N/m² ) :"
        '
        'txtMecanique11
        '
        Me.txtMecanique11.Border.Class = "TextBoxBorder"
        Me.txtMecanique11.Location = New System.Drawing.Point(179, 230)
        Me.txtMecanique11.Name = "txtMecanique11"
        Me.txtMecanique11.Size = New System.Drawing.Size(114, 23)
        Me.txtMecanique11.TabIndex = 78
        Me.txtMecanique11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Charge_neige_base04
        '
        Me.Charge_neige_base04.Border.Class = "TextBoxBorder"
        Me.Charge_neige_base04.Location = New System.Drawing.Point(179, 116)
        Me.Charge_neige_base04.Name = "Charge_neige_base04"
        Me.Charge_neige_base04.Size = New System.Drawing.Size(114, 23)
        Me.Charge_neige_base04.TabIndex = 72
        Me.Charge_neige_base04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMecanique10
        '
        Me.txtMecanique10.Border.Class = "TextBoxBorder"
        Me.txtMecanique10.Location = New System.Drawing.Point(179, 259)
        Me.txtMecanique10.Name = "txtMecanique10"
        Me.txtMecanique10.Size = New System.Drawing.Size(114, 23)
        Me.txtMecanique10.TabIndex = 79
        Me.txtMecanique10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMecanique41
        '
        Me.lblMecanique41.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique41.Location = New System.Drawing.Point(14, 145)
        Me.lblMecanique41.Name = "lblMecanique41"
        Me.lblMecanique41.Size = New System.Drawing.Size(131, 18)
        Me.lblMecanique41.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique41.TabIndex = 73
        Me.lblMecanique41.Text = "Mu :"
        '
        'lblMecanique36
        '
        Me.lblMecanique36.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique36.Location = New System.Drawing.Point(531, 171)
        Me.lblMecanique36.Name = "lblMecanique36"
        Me.lblMecanique36.Size = New System.Drawing.Size(34, 21)
        Me.lblMecanique36.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique36.TabIndex = 87
        Me.lblMecanique36.Text = "N/m²"
        '
        'Charge_neige_base05
        '
        Me.Charge_neige_base05.Border.Class = "TextBoxBorder"
        Me.Charge_neige_base05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Charge_neige_base05.Location = New System.Drawing.Point(179, 145)
        Me.Charge_neige_base05.Name = "Charge_neige_base05"
        Me.Charge_neige_base05.Size = New System.Drawing.Size(114, 21)
        Me.Charge_neige_base05.TabIndex = 74
        Me.Charge_neige_base05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMecanique34
        '
        Me.lblMecanique34.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique34.Location = New System.Drawing.Point(531, 143)
        Me.lblMecanique34.Name = "lblMecanique34"
        Me.lblMecanique34.Size = New System.Drawing.Size(34, 21)
        Me.lblMecanique34.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique34.TabIndex = 86
        Me.lblMecanique34.Text = "N/m²"
        '
        'lblMecanique42
        '
        Me.lblMecanique42.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique42.Location = New System.Drawing.Point(14, 172)
        Me.lblMecanique42.Name = "lblMecanique42"
        Me.lblMecanique42.Size = New System.Drawing.Size(131, 18)
        Me.lblMecanique42.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique42.TabIndex = 75
        Me.lblMecanique42.Text = "S0 (N/m² ) "
        '
        'lblMecanique32
        '
        Me.lblMecanique32.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique32.Location = New System.Drawing.Point(531, 115)
        Me.lblMecanique32.Name = "lblMecanique32"
        Me.lblMecanique32.Size = New System.Drawing.Size(34, 21)
        Me.lblMecanique32.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique32.TabIndex = 85
        Me.lblMecanique32.Text = "N/m²"
        '
        'cboMecanique06
        '
        Me.cboMecanique06.DisplayMember = "Text"
        Me.cboMecanique06.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboMecanique06.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMecanique06.FormattingEnabled = True
        Me.cboMecanique06.ItemHeight = 17
        Me.cboMecanique06.Location = New System.Drawing.Point(179, 172)
        Me.cboMecanique06.Name = "cboMecanique06"
        Me.cboMecanique06.Size = New System.Drawing.Size(114, 23)
        Me.cboMecanique06.TabIndex = 76
        '
        'Charge_neige_base01
        '
        Me.Charge_neige_base01.Border.Class = "TextBoxBorder"
        Me.Charge_neige_base01.Location = New System.Drawing.Point(440, 145)
        Me.Charge_neige_base01.Name = "Charge_neige_base01"
        Me.Charge_neige_base01.Size = New System.Drawing.Size(84, 23)
        Me.Charge_neige_base01.TabIndex = 82
        Me.Charge_neige_base01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMecanique43
        '
        Me.lblMecanique43.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique43.Location = New System.Drawing.Point(314, 24)
        Me.lblMecanique43.Name = "lblMecanique43"
        Me.lblMecanique43.Size = New System.Drawing.Size(38, 23)
        Me.lblMecanique43.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique43.TabIndex = 77
        Me.lblMecanique43.Text = "<u>N65 :</u>"
        '
        'lblMecanique35
        '
        Me.lblMecanique35.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique35.Location = New System.Drawing.Point(328, 146)
        Me.lblMecanique35.Name = "lblMecanique35"
        Me.lblMecanique35.Size = New System.Drawing.Size(105, 18)
        Me.lblMecanique35.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique35.TabIndex = 83
        Me.lblMecanique35.Text = "extrême :"
        '
        'lblMecanique31
        '
        Me.lblMecanique31.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique31.Location = New System.Drawing.Point(330, 79)
        Me.lblMecanique31.Name = "lblMecanique31"
        Me.lblMecanique31.Size = New System.Drawing.Size(234, 23)
        Me.lblMecanique31.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique31.TabIndex = 78
        Me.lblMecanique31.Text = "Pression de neige de base :"
        '
        'Charge_neige_base02
        '
        Me.Charge_neige_base02.Border.Class = "TextBoxBorder"
        Me.Charge_neige_base02.Location = New System.Drawing.Point(440, 172)
        Me.Charge_neige_base02.Name = "Charge_neige_base02"
        Me.Charge_neige_base02.Size = New System.Drawing.Size(84, 23)
        Me.Charge_neige_base02.TabIndex = 84
        Me.Charge_neige_base02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMecanique33
        '
        Me.lblMecanique33.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique33.Location = New System.Drawing.Point(330, 118)
        Me.lblMecanique33.Name = "lblMecanique33"
        Me.lblMecanique33.Size = New System.Drawing.Size(105, 18)
        Me.lblMecanique33.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique33.TabIndex = 79
        Me.lblMecanique33.Text = "normale :"
        '
        'lblMecanique37
        '
        Me.lblMecanique37.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique37.Location = New System.Drawing.Point(329, 173)
        Me.lblMecanique37.Name = "lblMecanique37"
        Me.lblMecanique37.Size = New System.Drawing.Size(105, 18)
        Me.lblMecanique37.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblMecanique37.TabIndex = 81
        Me.lblMecanique37.Text = "accidentelle :"
        '
        'Charge_neige_base00
        '
        Me.Charge_neige_base00.Border.Class = "TextBoxBorder"
        Me.Charge_neige_base00.Location = New System.Drawing.Point(440, 116)
        Me.Charge_neige_base00.Name = "Charge_neige_base00"
        Me.Charge_neige_base00.Size = New System.Drawing.Size(84, 23)
        Me.Charge_neige_base00.TabIndex = 80
        Me.Charge_neige_base00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tab_NeigeN65N84
        '
        Me.Tab_NeigeN65N84.AttachedControl = Me.TabControlPanel_NeigeN65
        Me.Tab_NeigeN65N84.Name = "Tab_NeigeN65N84"
        Me.Tab_NeigeN65N84.Text = " Neige N65 / N84"
        Me.Tab_NeigeN65N84.Visible = False
        '
        'TabControlPanel_imformations
        '
        Me.TabControlPanel_imformations.Controls.Add(Me.ExplorerBar_projet)
        Me.TabControlPanel_imformations.Controls.Add(Me.fraProjet01)
        Me.TabControlPanel_imformations.Controls.Add(Me.fraProjet00)
        Me.TabControlPanel_imformations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_imformations.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_imformations.Name = "TabControlPanel_imformations"
        Me.TabControlPanel_imformations.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_imformations.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_imformations.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_imformations.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_imformations.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_imformations.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.TabControlPanel_imformations.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_imformations.Style.GradientAngle = -90
        Me.TabControlPanel_imformations.TabIndex = 1
        Me.TabControlPanel_imformations.TabItem = Me.Tap_imformation
        '
        'ExplorerBar_projet
        '
        Me.ExplorerBar_projet.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.ExplorerBar_projet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExplorerBar_projet.BackColor = System.Drawing.SystemColors.Control
        Me.ExplorerBar_projet.BackStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExplorerBar_projet.BackStyle.BackColorGradientAngle = 90
        Me.ExplorerBar_projet.BackStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExplorerBar_projet.ColorScheme.PredefinedColorScheme = DevComponents.DotNetBar.ePredefinedColorScheme.Blue2003
        Me.ExplorerBar_projet.GroupImages = Nothing
        Me.ExplorerBar_projet.Groups.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lblProjet03, Me.lblProjet04, Me.lblProjet05, Me.lblProjet06})
        Me.ExplorerBar_projet.Images = Nothing
        Me.ExplorerBar_projet.Location = New System.Drawing.Point(1, 205)
        Me.ExplorerBar_projet.Name = "ExplorerBar_projet"
        Me.ExplorerBar_projet.Size = New System.Drawing.Size(689, 428)
        Me.ExplorerBar_projet.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.SystemColors
        Me.ExplorerBar_projet.TabIndex = 560
        Me.ExplorerBar_projet.Text = "ExplorerBar_projet"
        Me.ExplorerBar_projet.ThemeAware = True
        '
        'lblProjet03
        '
        Me.lblProjet03.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet03.BackStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet03.BackStyle.BorderBottomWidth = 1
        Me.lblProjet03.BackStyle.BorderColor = System.Drawing.Color.White
        Me.lblProjet03.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjet03.BackStyle.BorderLeftWidth = 1
        Me.lblProjet03.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjet03.BackStyle.BorderRightWidth = 1
        Me.lblProjet03.BackStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.lblProjet03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProjet03.ExpandBackColor = System.Drawing.Color.Transparent
        Me.lblProjet03.ExpandBorderColor = System.Drawing.Color.Transparent
        Me.lblProjet03.Expanded = True
        Me.lblProjet03.ExpandForeColor = System.Drawing.Color.Transparent
        Me.lblProjet03.ExpandHotBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet03.ExpandHotBorderColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet03.ExpandHotForeColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet03.Name = "lblProjet03"
        Me.lblProjet03.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chkTypesDeCalculs00, Me.chkTypesDeCalculs01, Me.chkTypesDeCalculs05, Me.chkTypesDeCalculs07, Me.chkTypesDeCalculs02})
        Me.lblProjet03.Text = "Caractéristiques Vitrage / Baie"
        Me.lblProjet03.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.lblProjet03.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet03.TitleHotStyle.CornerDiameter = 3
        Me.lblProjet03.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet03.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet03.TitleHotStyle.TextColor = System.Drawing.Color.Black
        Me.lblProjet03.TitleHotStyle.TextShadowColor = System.Drawing.Color.AliceBlue
        Me.lblProjet03.TitleStyle.BackColor = System.Drawing.Color.White
        Me.lblProjet03.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet03.TitleStyle.CornerDiameter = 3
        Me.lblProjet03.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet03.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet03.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'chkTypesDeCalculs00
        '
        Me.chkTypesDeCalculs00.Name = "chkTypesDeCalculs00"
        Me.chkTypesDeCalculs00.Text = "Caractéristiques Energétiques"
        Me.chkTypesDeCalculs00.ThemeAware = True
        '
        'chkTypesDeCalculs01
        '
        Me.chkTypesDeCalculs01.Name = "chkTypesDeCalculs01"
        Me.chkTypesDeCalculs01.Text = "Coefficient U Vitrage"
        Me.chkTypesDeCalculs01.ThemeAware = True
        '
        'chkTypesDeCalculs05
        '
        Me.chkTypesDeCalculs05.BeginGroup = True
        Me.chkTypesDeCalculs05.Name = "chkTypesDeCalculs05"
        Me.chkTypesDeCalculs05.Text = "Caractéristiques Lumineuses"
        Me.chkTypesDeCalculs05.ThemeAware = True
        '
        'chkTypesDeCalculs07
        '
        Me.chkTypesDeCalculs07.Name = "chkTypesDeCalculs07"
        Me.chkTypesDeCalculs07.Text = "Facteur Solaire de Baie"
        Me.chkTypesDeCalculs07.ThemeAware = True
        '
        'chkTypesDeCalculs02
        '
        Me.chkTypesDeCalculs02.Name = "chkTypesDeCalculs02"
        Me.chkTypesDeCalculs02.Text = "Facteur Solaire Vitrage"
        Me.chkTypesDeCalculs02.ThemeAware = True
        '
        'lblProjet04
        '
        Me.lblProjet04.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet04.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjet04.BackStyle.BorderBottomWidth = 1
        Me.lblProjet04.BackStyle.BorderColor = System.Drawing.Color.White
        Me.lblProjet04.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjet04.BackStyle.BorderLeftWidth = 1
        Me.lblProjet04.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjet04.BackStyle.BorderRightWidth = 1
        Me.lblProjet04.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProjet04.ExpandBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.lblProjet04.Expanded = True
        Me.lblProjet04.ExpandForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.lblProjet04.ExpandHotBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.lblProjet04.ExpandHotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblProjet04.Name = "lblProjet04"
        Me.lblProjet04.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chkTypesDeCalculs03, Me.chkTypesDeCalculs08, Me.chkDisposition04})
        Me.lblProjet04.Text = "Vérifications thermiques"
        Me.lblProjet04.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.lblProjet04.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet04.TitleHotStyle.CornerDiameter = 3
        Me.lblProjet04.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet04.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet04.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblProjet04.TitleStyle.BackColor = System.Drawing.Color.White
        Me.lblProjet04.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet04.TitleStyle.CornerDiameter = 3
        Me.lblProjet04.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet04.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet04.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'chkTypesDeCalculs03
        '
        Me.chkTypesDeCalculs03.Name = "chkTypesDeCalculs03"
        Me.chkTypesDeCalculs03.Text = "Températures maximales"
        Me.chkTypesDeCalculs03.ThemeAware = True
        '
        'chkTypesDeCalculs08
        '
        Me.chkTypesDeCalculs08.Name = "chkTypesDeCalculs08"
        Me.chkTypesDeCalculs08.Text = "Casse Thermique"
        Me.chkTypesDeCalculs08.ThemeAware = True
        '
        'chkDisposition04
        '
        Me.chkDisposition04.Name = "chkDisposition04"
        Me.chkDisposition04.Text = "Chassis coulissant"
        Me.chkDisposition04.ThemeAware = True
        '
        'lblProjet05
        '
        Me.lblProjet05.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet05.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjet05.BackStyle.BorderBottomWidth = 1
        Me.lblProjet05.BackStyle.BorderColor = System.Drawing.Color.White
        Me.lblProjet05.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjet05.BackStyle.BorderLeftWidth = 1
        Me.lblProjet05.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjet05.BackStyle.BorderRightWidth = 1
        Me.lblProjet05.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProjet05.ExpandBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.lblProjet05.Expanded = True
        Me.lblProjet05.ExpandForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.lblProjet05.ExpandHotBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.lblProjet05.ExpandHotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblProjet05.Name = "lblProjet05"
        Me.lblProjet05.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chkTypesDeCalculs04, Me.chkTypesDeCalculs10, Me.chkTypesDeCalculs09, Me.chkTypesDeCalculs11})
        Me.lblProjet05.Text = "Vérifications mécaniques"
        Me.lblProjet05.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.lblProjet05.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet05.TitleHotStyle.CornerDiameter = 3
        Me.lblProjet05.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet05.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet05.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblProjet05.TitleStyle.BackColor = System.Drawing.Color.White
        Me.lblProjet05.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet05.TitleStyle.CornerDiameter = 3
        Me.lblProjet05.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet05.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet05.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'chkTypesDeCalculs04
        '
        Me.chkTypesDeCalculs04.Name = "chkTypesDeCalculs04"
        Me.chkTypesDeCalculs04.Text = "DTU 39"
        Me.chkTypesDeCalculs04.ThemeAware = True
        '
        'chkTypesDeCalculs10
        '
        Me.chkTypesDeCalculs10.Name = "chkTypesDeCalculs10"
        Me.chkTypesDeCalculs10.Text = "Joint de scellement "
        Me.chkTypesDeCalculs10.ThemeAware = True
        '
        'chkTypesDeCalculs09
        '
        Me.chkTypesDeCalculs09.Name = "chkTypesDeCalculs09"
        Me.chkTypesDeCalculs09.Text = "Contraintes et Flêches NV 65/N84"
        Me.chkTypesDeCalculs09.ThemeAware = True
        '
        'chkTypesDeCalculs11
        '
        Me.chkTypesDeCalculs11.Name = "chkTypesDeCalculs11"
        Me.chkTypesDeCalculs11.Text = "Joint de scellement - Collage VEC"
        Me.chkTypesDeCalculs11.ThemeAware = True
        '
        'lblProjet06
        '
        Me.lblProjet06.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet06.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjet06.BackStyle.BorderBottomWidth = 1
        Me.lblProjet06.BackStyle.BorderColor = System.Drawing.Color.White
        Me.lblProjet06.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjet06.BackStyle.BorderLeftWidth = 1
        Me.lblProjet06.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjet06.BackStyle.BorderRightWidth = 1
        Me.lblProjet06.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProjet06.ExpandBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.lblProjet06.Expanded = True
        Me.lblProjet06.ExpandForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.lblProjet06.ExpandHotBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.lblProjet06.ExpandHotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblProjet06.Name = "lblProjet06"
        Me.lblProjet06.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chkTypesDeCalculs12})
        Me.lblProjet06.Text = "Diagnostic"
        Me.lblProjet06.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.lblProjet06.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet06.TitleHotStyle.CornerDiameter = 3
        Me.lblProjet06.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet06.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet06.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblProjet06.TitleStyle.BackColor = System.Drawing.Color.White
        Me.lblProjet06.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblProjet06.TitleStyle.CornerDiameter = 3
        Me.lblProjet06.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet06.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblProjet06.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'chkTypesDeCalculs12
        '
        Me.chkTypesDeCalculs12.Name = "chkTypesDeCalculs12"
        Me.chkTypesDeCalculs12.Text = "Interprétation par rapport aux normes Françaises"
        Me.chkTypesDeCalculs12.ThemeAware = True
        '
        'fraProjet01
        '
        Me.fraProjet01.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.fraProjet01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraProjet01.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fraProjet01.CanvasColor = System.Drawing.Color.Transparent
        Me.fraProjet01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraProjet01.Controls.Add(Me.btnShowObstacle)
        Me.fraProjet01.Controls.Add(Me.cmdProjet02)
        Me.fraProjet01.Controls.Add(Me.chkTypesDeCalculs13)
        Me.fraProjet01.Controls.Add(Me.cmdProjet01)
        Me.fraProjet01.Controls.Add(Me.cmdProjet00)
        Me.fraProjet01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.fraProjet01.Location = New System.Drawing.Point(1, 136)
        Me.fraProjet01.Name = "fraProjet01"
        Me.fraProjet01.Size = New System.Drawing.Size(689, 69)
        Me.fraProjet01.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fraProjet01.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fraProjet01.Style.BackColorGradientAngle = 90
        Me.fraProjet01.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraProjet01.Style.BorderBottomWidth = 1
        Me.fraProjet01.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.fraProjet01.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraProjet01.Style.BorderLeftWidth = 1
        Me.fraProjet01.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraProjet01.Style.BorderRightWidth = 1
        Me.fraProjet01.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraProjet01.Style.BorderTopWidth = 1
        Me.fraProjet01.Style.CornerDiameter = 4
        Me.fraProjet01.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraProjet01.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraProjet01.Style.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraProjet01.TabIndex = 5
        Me.fraProjet01.Text = "Types de calculs"
        '
        'btnShowObstacle
        '
        Me.btnShowObstacle.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnShowObstacle.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnShowObstacle.Location = New System.Drawing.Point(427, 20)
        Me.btnShowObstacle.Name = "btnShowObstacle"
        Me.btnShowObstacle.Size = New System.Drawing.Size(89, 23)
        Me.btnShowObstacle.TabIndex = 5
        Me.btnShowObstacle.Text = "Obstacle"
        '
        'cmdProjet02
        '
        Me.cmdProjet02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdProjet02.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdProjet02.Location = New System.Drawing.Point(532, 20)
        Me.cmdProjet02.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdProjet02.Name = "cmdProjet02"
        Me.cmdProjet02.Size = New System.Drawing.Size(168, 23)
        Me.cmdProjet02.TabIndex = 4
        Me.cmdProjet02.Text = "Option de compatibilité"
        '
        'chkTypesDeCalculs13
        '
        Me.chkTypesDeCalculs13.AutoSize = True
        Me.chkTypesDeCalculs13.Location = New System.Drawing.Point(268, 22)
        Me.chkTypesDeCalculs13.Name = "chkTypesDeCalculs13"
        Me.chkTypesDeCalculs13.Size = New System.Drawing.Size(121, 19)
        Me.chkTypesDeCalculs13.TabIndex = 3
        Me.chkTypesDeCalculs13.Text = "Calcul spectral"
        Me.chkTypesDeCalculs13.UseVisualStyleBackColor = True
        '
        'cmdProjet01
        '
        Me.cmdProjet01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdProjet01.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdProjet01.Location = New System.Drawing.Point(135, 19)
        Me.cmdProjet01.Name = "cmdProjet01"
        Me.cmdProjet01.Size = New System.Drawing.Size(75, 23)
        Me.cmdProjet01.TabIndex = 1
        Me.cmdProjet01.Text = "Aucun"
        '
        'cmdProjet00
        '
        Me.cmdProjet00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdProjet00.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdProjet00.Location = New System.Drawing.Point(31, 20)
        Me.cmdProjet00.Name = "cmdProjet00"
        Me.cmdProjet00.Size = New System.Drawing.Size(75, 23)
        Me.cmdProjet00.TabIndex = 0
        Me.cmdProjet00.Text = "Tous"
        '
        'fraProjet00
        '
        Me.fraProjet00.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fraProjet00.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fraProjet00.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraProjet00.Controls.Add(Me.txtInformations02)
        Me.fraProjet00.Controls.Add(Me.txtInformations00)
        Me.fraProjet00.Controls.Add(Me.txtInformations01)
        Me.fraProjet00.Controls.Add(Me.lblProjet00)
        Me.fraProjet00.Controls.Add(Me.lblProjet02)
        Me.fraProjet00.Controls.Add(Me.lblProjet01)
        Me.fraProjet00.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraProjet00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraProjet00.Location = New System.Drawing.Point(1, 1)
        Me.fraProjet00.Name = "fraProjet00"
        Me.fraProjet00.Size = New System.Drawing.Size(689, 130)
        Me.fraProjet00.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraProjet00.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraProjet00.Style.BackColorGradientAngle = 90
        Me.fraProjet00.Style.BorderBottomWidth = 1
        Me.fraProjet00.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.fraProjet00.Style.BorderLeftWidth = 1
    End Sub

End Class
