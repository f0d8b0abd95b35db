Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        'T_grdCarLumiVenitVert
        '
        Me.T_grdCarLumiVenitVert.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21})
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle75.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle75.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle75.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle75.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle75.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLumiVenitVert.DefaultCellStyle = DataGridViewCellStyle75
        Me.T_grdCarLumiVenitVert.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLumiVenitVert.Location = New System.Drawing.Point(82, 114)
        Me.T_grdCarLumiVenitVert.Name = "T_grdCarLumiVenitVert"
        Me.T_grdCarLumiVenitVert.ReadOnly = True
        Me.T_grdCarLumiVenitVert.RowHeadersVisible = False
        Me.T_grdCarLumiVenitVert.RowHeadersWidth = 20
        Me.T_grdCarLumiVenitVert.Size = New System.Drawing.Size(354, 48)
        Me.T_grdCarLumiVenitVert.TabIndex = 57
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 70
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 70
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 70
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 70
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 70
        '
        'T_grdCarEnergVenitVert
        '
        Me.T_grdCarEnergVenitVert.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle76.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle76.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle76.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle76.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle76.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEnergVenitVert.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle76
        Me.T_grdCarEnergVenitVert.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEnergVenitVert.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle77.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle77.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle77.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle77.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle77.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEnergVenitVert.DefaultCellStyle = DataGridViewCellStyle77
        Me.T_grdCarEnergVenitVert.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEnergVenitVert.Location = New System.Drawing.Point(13, 31)
        Me.T_grdCarEnergVenitVert.Name = "T_grdCarEnergVenitVert"
        Me.T_grdCarEnergVenitVert.ReadOnly = True
        Me.T_grdCarEnergVenitVert.RowHeadersVisible = False
        Me.T_grdCarEnergVenitVert.RowHeadersWidth = 20
        Me.T_grdCarEnergVenitVert.Size = New System.Drawing.Size(495, 48)
        Me.T_grdCarEnergVenitVert.TabIndex = 46
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 70
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 70
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 70
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 70
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 70
        '
        'lblStore16
        '
        Me.lblStore16.BackColor = System.Drawing.Color.Transparent
        Me.lblStore16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore16.Location = New System.Drawing.Point(159, 91)
        Me.lblStore16.Name = "lblStore16"
        Me.lblStore16.Size = New System.Drawing.Size(203, 23)
        Me.lblStore16.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore16.TabIndex = 52
        Me.lblStore16.Text = "Caractéristiques Lumineuses"
        Me.lblStore16.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblStore15
        '
        Me.lblStore15.BackColor = System.Drawing.Color.Transparent
        Me.lblStore15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore15.Location = New System.Drawing.Point(163, 8)
        Me.lblStore15.Name = "lblStore15"
        Me.lblStore15.Size = New System.Drawing.Size(196, 23)
        Me.lblStore15.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore15.TabIndex = 51
        Me.lblStore15.Text = "Caractéristiques Energétiques"
        Me.lblStore15.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblStore21
        '
        Me.lblStore21.BackColor = System.Drawing.Color.Transparent
        Me.lblStore21.CanvasColor = System.Drawing.SystemColors.Control
        Me.lblStore21.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblStore21.Controls.Add(Me.T_grdCarLum_Store)
        Me.lblStore21.Controls.Add(Me.T_grdCarEnerg_Store)
        Me.lblStore21.Controls.Add(Me.lblStore23)
        Me.lblStore21.Controls.Add(Me.lblStore22)
        Me.lblStore21.DrawTitleBox = False
        Me.lblStore21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore21.Location = New System.Drawing.Point(7, 169)
        Me.lblStore21.Name = "lblStore21"
        Me.lblStore21.Size = New System.Drawing.Size(541, 197)
        '
        '
        '
        Me.lblStore21.Style.BackColor = System.Drawing.Color.Transparent
        Me.lblStore21.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.lblStore21.Style.BackColorGradientAngle = 90
        Me.lblStore21.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblStore21.Style.BorderBottomWidth = 3
        Me.lblStore21.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblStore21.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblStore21.Style.BorderLeftWidth = 3
        Me.lblStore21.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblStore21.Style.BorderRightWidth = 3
        Me.lblStore21.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblStore21.Style.BorderTopWidth = 3
        Me.lblStore21.Style.CornerDiameter = 4
        Me.lblStore21.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblStore21.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.lblStore21.Style.TextColor = System.Drawing.SystemColors.ControlText
        Me.lblStore21.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.lblStore21.TabIndex = 62
        Me.lblStore21.Text = "Caractéristiques du store"
        '
        'T_grdCarLum_Store
        '
        Me.T_grdCarLum_Store.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle78.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle78.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle78.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle78.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle78.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Store.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle78
        Me.T_grdCarLum_Store.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Store.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33})
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle79.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle79.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle79.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle79.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle79.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Store.DefaultCellStyle = DataGridViewCellStyle79
        Me.T_grdCarLum_Store.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Store.Location = New System.Drawing.Point(73, 113)
        Me.T_grdCarLum_Store.Name = "T_grdCarLum_Store"
        Me.T_grdCarLum_Store.ReadOnly = True
        Me.T_grdCarLum_Store.RowHeadersVisible = False
        Me.T_grdCarLum_Store.RowHeadersWidth = 20
        Me.T_grdCarLum_Store.Size = New System.Drawing.Size(379, 48)
        Me.T_grdCarLum_Store.TabIndex = 58
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 75
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 75
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 75
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Width = 75
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 75
        '
        'T_grdCarEnerg_Store
        '
        Me.T_grdCarEnerg_Store.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle80.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle80.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle80.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle80.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle80.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEnerg_Store.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle80
        Me.T_grdCarEnerg_Store.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEnerg_Store.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28})
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle81.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle81.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle81.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle81.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle81.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEnerg_Store.DefaultCellStyle = DataGridViewCellStyle81
        Me.T_grdCarEnerg_Store.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEnerg_Store.Location = New System.Drawing.Point(5, 36)
        Me.T_grdCarEnerg_Store.Name = "T_grdCarEnerg_Store"
        Me.T_grdCarEnerg_Store.ReadOnly = True
        Me.T_grdCarEnerg_Store.RowHeadersVisible = False
        Me.T_grdCarEnerg_Store.RowHeadersWidth = 20
        Me.T_grdCarEnerg_Store.Size = New System.Drawing.Size(523, 48)
        Me.T_grdCarEnerg_Store.TabIndex = 58
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 70
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 75
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 75
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 75
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 75
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 75
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 75
        '
        'lblStore23
        '
        Me.lblStore23.BackColor = System.Drawing.Color.Transparent
        Me.lblStore23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore23.Location = New System.Drawing.Point(152, 90)
        Me.lblStore23.Name = "lblStore23"
        Me.lblStore23.Size = New System.Drawing.Size(225, 23)
        Me.lblStore23.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore23.TabIndex = 54
        Me.lblStore23.Text = "Caractéristiques Lumineuses"
        Me.lblStore23.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblStore22
        '
        Me.lblStore22.BackColor = System.Drawing.Color.Transparent
        Me.lblStore22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore22.Location = New System.Drawing.Point(152, 8)
        Me.lblStore22.Name = "lblStore22"
        Me.lblStore22.Size = New System.Drawing.Size(225, 23)
        Me.lblStore22.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore22.TabIndex = 53
        Me.lblStore22.Text = "Caractéristiques Energétiques"
        Me.lblStore22.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtStore04
        '
        Me.txtStore04.Border.Class = "TextBoxBorder"
        Me.txtStore04.FocusHighlightColor = System.Drawing.Color.White
        Me.txtStore04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStore04.Location = New System.Drawing.Point(370, 35)
        Me.txtStore04.Name = "txtStore04"
        Me.txtStore04.Size = New System.Drawing.Size(176, 21)
        Me.txtStore04.TabIndex = 4
        Me.txtStore04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStore10
        '
        Me.txtStore10.Border.Class = "TextBoxBorder"
        Me.txtStore10.FocusHighlightColor = System.Drawing.Color.White
        Me.txtStore10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStore10.Location = New System.Drawing.Point(250, 35)
        Me.txtStore10.Name = "txtStore10"
        Me.txtStore10.Size = New System.Drawing.Size(121, 21)
        Me.txtStore10.TabIndex = 3
        Me.txtStore10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStore12
        '
        Me.txtStore12.Border.Class = "TextBoxBorder"
        Me.txtStore12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStore12.Location = New System.Drawing.Point(116, 38)
        Me.txtStore12.Name = "txtStore12"
        Me.txtStore12.Size = New System.Drawing.Size(149, 21)
        Me.txtStore12.TabIndex = 2
        Me.txtStore12.Text = "Nom du fabricant"
        Me.txtStore12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboStore03
        '
        Me.cboStore03.DisplayMember = "Text"
        Me.cboStore03.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboStore03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStore03.FormattingEnabled = True
        Me.cboStore03.ItemHeight = 15
        Me.cboStore03.Location = New System.Drawing.Point(102, 35)
        Me.cboStore03.Name = "cboStore03"
        Me.cboStore03.Size = New System.Drawing.Size(149, 21)
        Me.cboStore03.TabIndex = 51
        '
        'lblStore17
        '
        Me.lblStore17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore17.Location = New System.Drawing.Point(339, 139)
        Me.lblStore17.Name = "lblStore17"
        Me.lblStore17.Size = New System.Drawing.Size(29, 23)
        Me.lblStore17.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore17.TabIndex = 50
        Me.lblStore17.Text = "%"
        '
        'txtStore05
        '
        Me.txtStore05.Border.Class = "TextBoxBorder"
        Me.txtStore05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStore05.Location = New System.Drawing.Point(212, 140)
        Me.txtStore05.Name = "txtStore05"
        Me.txtStore05.Size = New System.Drawing.Size(121, 21)
        Me.txtStore05.TabIndex = 7
        Me.txtStore05.Text = "4"
        Me.txtStore05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboStore06
        '
        Me.cboStore06.DisplayMember = "Text"
        Me.cboStore06.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboStore06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStore06.FormattingEnabled = True
        Me.cboStore06.ItemHeight = 15
        Me.cboStore06.Location = New System.Drawing.Point(212, 106)
        Me.cboStore06.Name = "cboStore06"
        Me.cboStore06.Size = New System.Drawing.Size(121, 21)
        Me.cboStore06.TabIndex = 6
        '
        'cboStore05
        '
        Me.cboStore05.DisplayMember = "Text"
        Me.cboStore05.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboStore05.DropDownHeight = 350
        Me.cboStore05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStore05.FormattingEnabled = True
        Me.cboStore05.IntegralHeight = False
        Me.cboStore05.ItemHeight = 15
        Me.cboStore05.Location = New System.Drawing.Point(212, 72)
        Me.cboStore05.Name = "cboStore05"
        Me.cboStore05.Size = New System.Drawing.Size(121, 21)
        Me.cboStore05.TabIndex = 5
        Me.cboStore05.Text = "Blanc"
        '
        'cboStore02
        '
        Me.cboStore02.DisplayMember = "Text"
        Me.cboStore02.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboStore02.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cboStore02.FormattingEnabled = True
        Me.cboStore02.ItemHeight = 15
        Me.cboStore02.Location = New System.Drawing.Point(3, 35)
        Me.cboStore02.Name = "cboStore02"
        Me.cboStore02.Size = New System.Drawing.Size(99, 21)
        Me.cboStore02.TabIndex = 1
        '
        'lblStore20
        '
        Me.lblStore20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore20.Location = New System.Drawing.Point(341, 70)
        Me.lblStore20.Name = "lblStore20"
        Me.lblStore20.Size = New System.Drawing.Size(197, 23)
        Me.lblStore20.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore20.TabIndex = 42
        Me.lblStore20.Text = "Face 1 et Face 2"
        '
        'lblStore14
        '
        Me.lblStore14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore14.Location = New System.Drawing.Point(5, 136)
        Me.lblStore14.Name = "lblStore14"
        Me.lblStore14.Size = New System.Drawing.Size(199, 23)
        Me.lblStore14.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore14.TabIndex = 41
        Me.lblStore14.Text = "Coefficient d'ouverture (Porosité) :"
        '
        'lblStore19
        '
        Me.lblStore19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore19.Location = New System.Drawing.Point(5, 70)
        Me.lblStore19.Name = "lblStore19"
        Me.lblStore19.Size = New System.Drawing.Size(202, 23)
        Me.lblStore19.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore19.TabIndex = 40
        Me.lblStore19.Text = "Teinte des lames :"
        '
        'lblStore24
        '
        Me.lblStore24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore24.Location = New System.Drawing.Point(5, 103)
        Me.lblStore24.Name = "lblStore24"
        Me.lblStore24.Size = New System.Drawing.Size(202, 23)
        Me.lblStore24.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore24.TabIndex = 39
        Me.lblStore24.Text = "Position des lames :"
        '
        'lblStore13
        '
        Me.lblStore13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore13.Location = New System.Drawing.Point(370, 8)
        Me.lblStore13.Name = "lblStore13"
        Me.lblStore13.Size = New System.Drawing.Size(174, 23)
        Me.lblStore13.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore13.TabIndex = 38
        Me.lblStore13.Text = "Désignation:"
        Me.lblStore13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblStore11
        '
        Me.lblStore11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore11.Location = New System.Drawing.Point(102, 4)
        Me.lblStore11.Name = "lblStore11"
        Me.lblStore11.Size = New System.Drawing.Size(105, 30)
        Me.lblStore11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore11.TabIndex = 37
        Me.lblStore11.Text = "Fabricant :"
        Me.lblStore11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblStore12
        '
        Me.lblStore12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore12.Location = New System.Drawing.Point(250, 11)
        Me.lblStore12.Name = "lblStore12"
        Me.lblStore12.Size = New System.Drawing.Size(121, 23)
        Me.lblStore12.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore12.TabIndex = 36
        Me.lblStore12.Text = "Gamme :"
        Me.lblStore12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblStore10
        '
        Me.lblStore10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore10.Location = New System.Drawing.Point(5, 5)
        Me.lblStore10.Name = "lblStore10"
        Me.lblStore10.Size = New System.Drawing.Size(99, 26)
        Me.lblStore10.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblStore10.TabIndex = 35
        Me.lblStore10.Text = "Type de store :"
        Me.lblStore10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Tap_CaracteristiquesduStore
        '
        Me.Tap_CaracteristiquesduStore.AttachedControl = Me.TabControlPanel_CaractéristiquesduStore
        Me.Tap_CaracteristiquesduStore.Name = "Tap_CaracteristiquesduStore"
        Me.Tap_CaracteristiquesduStore.Text = "Caractéristiques du Store"
        Me.Tap_CaracteristiquesduStore.Visible = False
        '
        'TabControlPanel_ventDU
        '
        Me.TabControlPanel_ventDU.AutoScroll = True
        Me.TabControlPanel_ventDU.Controls.Add(Me.fraMecanique03)
        Me.TabControlPanel_ventDU.Controls.Add(Me.fraMecanique02)
        Me.TabControlPanel_ventDU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_ventDU.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_ventDU.Name = "TabControlPanel_ventDU"
        Me.TabControlPanel_ventDU.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_ventDU.Size = New System.Drawing.Size(691, 634)
        Me.TabControlPanel_ventDU.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_ventDU.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_ventDU.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_ventDU.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_ventDU.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_ventDU.Style.GradientAngle = 90
        Me.TabControlPanel_ventDU.TabIndex = 25
        Me.TabControlPanel_ventDU.TabItem = Me.Tab_ventDU
        '
        'fraMecanique03
        '
        Me.fraMecanique03.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique03.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraMecanique03.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraMecanique03.Controls.Add(Me.T_grdMecanique05)
        Me.fraMecanique03.Controls.Add(Me.txtMecanique08)
        Me.fraMecanique03.Controls.Add(Me.lblMecanique25)
        Me.fraMecanique03.Controls.Add(Me.lblMecanique24)
        Me.fraMecanique03.Controls.Add(Me.chkMecanique17)
        Me.fraMecanique03.Controls.Add(Me.chkMecanique15)
        Me.fraMecanique03.Controls.Add(Me.chkMecanique16)
        Me.fraMecanique03.Controls.Add(Me.chkMecanique14)
        Me.fraMecanique03.Controls.Add(Me.cboMecanique03)
        Me.fraMecanique03.Controls.Add(Me.lblMecanique23)
        Me.fraMecanique03.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraMecanique03.DrawTitleBox = False
        Me.fraMecanique03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.fraMecanique03.Location = New System.Drawing.Point(1, 164)
        Me.fraMecanique03.Name = "fraMecanique03"
        Me.fraMecanique03.Size = New System.Drawing.Size(689, 202)
        '
        '
        '
        Me.fraMecanique03.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique03.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraMecanique03.Style.BackColorGradientAngle = 90
        Me.fraMecanique03.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique03.Style.BorderBottomWidth = 3
        Me.fraMecanique03.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.fraMecanique03.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique03.Style.BorderLeftWidth = 3
        Me.fraMecanique03.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique03.Style.BorderRightWidth = 3
        Me.fraMecanique03.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique03.Style.BorderTopWidth = 3
        Me.fraMecanique03.Style.CornerDiameter = 4
        Me.fraMecanique03.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraMecanique03.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraMecanique03.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraMecanique03.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraMecanique03.TabIndex = 1
        Me.fraMecanique03.Text = " Neige DTU 39"
        '
        'T_grdMecanique05
        '
        Me.T_grdMecanique05.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle82.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle82.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle82.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle82.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle82.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdMecanique05.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle82
        Me.T_grdMecanique05.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdMecanique05.ColumnHeadersVisible = False
        Me.T_grdMecanique05.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.Column14})
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle83.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle83.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle83.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle83.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle83.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdMecanique05.DefaultCellStyle = DataGridViewCellStyle83
        Me.T_grdMecanique05.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdMecanique05.Location = New System.Drawing.Point(363, 45)
        Me.T_grdMecanique05.Name = "T_grdMecanique05"
        Me.T_grdMecanique05.RowHeadersVisible = False
        Me.T_grdMecanique05.RowHeadersWidth = 20
        Me.T_grdMecanique05.Size = New System.Drawing.Size(271, 78)
        Me.T_grdMecanique05.TabIndex = 101
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "Facteur d'accumulation"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.Width = 88
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "  Neige   normale  (Pa)  "
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.Width = 89
        '
        'Column14
        '
        Me.Column14.HeaderText = "Column14"
        Me.Column14.Name = "Column14"
        Me.Column14.Width = 90
        '
        'txtMecanique08
        '
        Me.txtMecanique08.AcceptsReturn = True
        Me.txtMecanique08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMecanique08.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMecanique08.Enabled = False
        Me.txtMecanique08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMecanique08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMecanique08.Location = New System.Drawing.Point(555, 136)
        Me.txtMecanique08.MaxLength = 0
        Me.txtMecanique08.Name = "txtMecanique08"
        Me.txtMecanique08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMecanique08.Size = New System.Drawing.Size(79, 21)
        Me.txtMecanique08.TabIndex = 425
        Me.txtMecanique08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMecanique08.Visible = False
        '
        'lblMecanique25
        '
        Me.lblMecanique25.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique25.Location = New System.Drawing.Point(454, 19)
        Me.lblMecanique25.Name = "lblMecanique25"
        Me.lblMecanique25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique25.Size = New System.Drawing.Size(177, 24)
        Me.lblMecanique25.TabIndex = 424
        Me.lblMecanique25.Text = " Neige  normale  (Pa) "
        Me.lblMecanique25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblMecanique24
        '
        Me.lblMecanique24.BackColor = System.Drawing.Color.Transparent
        Me.lblMecanique24.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMecanique24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMecanique24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMecanique24.Location = New System.Drawing.Point(363, 16)
        Me.lblMecanique24.Name = "lblMecanique24"
        Me.lblMecanique24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMecanique24.Size = New System.Drawing.Size(91, 26)
        Me.lblMecanique24.TabIndex = 423
        Me.lblMecanique24.Text = " Coef (Pa)"
        Me.lblMecanique24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkMecanique17
        '
        Me.chkMecanique17.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique17.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMecanique17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMecanique17.Location = New System.Drawing.Point(5, 83)
        Me.chkMecanique17.Name = "chkMecanique17"
        Me.chkMecanique17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMecanique17.Size = New System.Drawing.Size(145, 19)
        Me.chkMecanique17.TabIndex = 419
        Me.chkMecanique17.Text = "Spécifique"
        Me.chkMecanique17.UseVisualStyleBackColor = False
        '
        'chkMecanique15
        '
        Me.chkMecanique15.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique15.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMecanique15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMecanique15.Location = New System.Drawing.Point(5, 43)
        Me.chkMecanique15.Name = "chkMecanique15"
        Me.chkMecanique15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMecanique15.Size = New System.Drawing.Size(209, 19)
        Me.chkMecanique15.TabIndex = 418
        Me.chkMecanique15.Text = "Bords de toiture et Noues"
        Me.chkMecanique15.UseVisualStyleBackColor = False
        '
        'chkMecanique16
        '
        Me.chkMecanique16.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique16.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMecanique16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMecanique16.Location = New System.Drawing.Point(5, 63)
        Me.chkMecanique16.Name = "chkMecanique16"
        Me.chkMecanique16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMecanique16.Size = New System.Drawing.Size(145, 19)
        Me.chkMecanique16.TabIndex = 417
        Me.chkMecanique16.Text = "Toîture supérieure"
        Me.chkMecanique16.UseVisualStyleBackColor = False
        '
        'chkMecanique14
        '
        Me.chkMecanique14.BackColor = System.Drawing.Color.Transparent
        Me.chkMecanique14.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMecanique14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMecanique14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMecanique14.Location = New System.Drawing.Point(5, 21)
        Me.chkMecanique14.Name = "chkMecanique14"
        Me.chkMecanique14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMecanique14.Size = New System.Drawing.Size(145, 19)
        Me.chkMecanique14.TabIndex = 416
        Me.chkMecanique14.Text = "Murs de façade"
        Me.chkMecanique14.UseVisualStyleBackColor = False
        '
        'cboMecanique03
        '
        Me.cboMecanique03.DisplayMember = "Text"
        Me.cboMecanique03.FormattingEnabled = True
        Me.cboMecanique03.ItemHeight = 15
        Me.cboMecanique03.Location = New System.Drawing.Point(455, 181)
        Me.cboMecanique03.Name = "cboMecanique03"
        Me.cboMecanique03.Size = New System.Drawing.Size(193, 21)
        Me.cboMecanique03.TabIndex = 6
    End Sub
End Class
