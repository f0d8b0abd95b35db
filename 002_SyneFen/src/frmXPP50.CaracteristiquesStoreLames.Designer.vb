Partial Class frmXPP50
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'lbl_ProtectionMobile_Classe
        '
        Me.lbl_ProtectionMobile_Classe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_ProtectionMobile_Classe.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_Classe.Location = New System.Drawing.Point(325, 4)
        Me.lbl_ProtectionMobile_Classe.Name = "lbl_ProtectionMobile_Classe"
        Me.lbl_ProtectionMobile_Classe.Size = New System.Drawing.Size(138, 20)
        Me.lbl_ProtectionMobile_Classe.TabIndex = 77
        Me.lbl_ProtectionMobile_Classe.Text = "Classe de perméabilité"
        '
        'txt_ProtectionMobile_LaResistance
        '
        Me.txt_ProtectionMobile_LaResistance.Border.Class = "TextBoxBorder"
        Me.txt_ProtectionMobile_LaResistance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ProtectionMobile_LaResistance.Location = New System.Drawing.Point(143, 27)
        Me.txt_ProtectionMobile_LaResistance.MaxLength = 10
        Me.txt_ProtectionMobile_LaResistance.Name = "txt_ProtectionMobile_LaResistance"
        Me.txt_ProtectionMobile_LaResistance.Size = New System.Drawing.Size(62, 20)
        Me.txt_ProtectionMobile_LaResistance.TabIndex = 76
        Me.txt_ProtectionMobile_LaResistance.Text = "1"
        Me.txt_ProtectionMobile_LaResistance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CaracteristiquesDuStore_Closed
        '
        Me.CaracteristiquesDuStore_Closed.BackColor = System.Drawing.Color.Transparent
        Me.CaracteristiquesDuStore_Closed.CanvasColor = System.Drawing.SystemColors.Control
        Me.CaracteristiquesDuStore_Closed.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CaracteristiquesDuStore_Closed.Controls.Add(Me.T_grdCarEnergVenitVert)
        Me.CaracteristiquesDuStore_Closed.Controls.Add(Me.T_grdCarLumiVenitVert)
        Me.CaracteristiquesDuStore_Closed.Controls.Add(Me.lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed)
        Me.CaracteristiquesDuStore_Closed.Controls.Add(Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed)
        Me.CaracteristiquesDuStore_Closed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaracteristiquesDuStore_Closed.Location = New System.Drawing.Point(13, 420)
        Me.CaracteristiquesDuStore_Closed.Name = "CaracteristiquesDuStore_Closed"
        Me.CaracteristiquesDuStore_Closed.Size = New System.Drawing.Size(806, 96)
        '
        '
        '
        Me.CaracteristiquesDuStore_Closed.Style.BackColor = System.Drawing.Color.Transparent
        Me.CaracteristiquesDuStore_Closed.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.CaracteristiquesDuStore_Closed.Style.BackColorGradientAngle = 90
        Me.CaracteristiquesDuStore_Closed.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore_Closed.Style.BorderBottomWidth = 1
        Me.CaracteristiquesDuStore_Closed.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.CaracteristiquesDuStore_Closed.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore_Closed.Style.BorderLeftWidth = 1
        Me.CaracteristiquesDuStore_Closed.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore_Closed.Style.BorderRightWidth = 1
        Me.CaracteristiquesDuStore_Closed.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore_Closed.Style.BorderTopWidth = 1
        Me.CaracteristiquesDuStore_Closed.Style.CornerDiameter = 4
        Me.CaracteristiquesDuStore_Closed.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CaracteristiquesDuStore_Closed.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.CaracteristiquesDuStore_Closed.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.CaracteristiquesDuStore_Closed.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.CaracteristiquesDuStore_Closed.TabIndex = 9
        Me.CaracteristiquesDuStore_Closed.Text = "Caractéristiques des lames du store vénitien (position fermée) "
        '
        'T_grdCarEnergVenitVert
        '
        Me.T_grdCarEnergVenitVert.AllowUserToAddRows = False
        Me.T_grdCarEnergVenitVert.AllowUserToDeleteRows = False
        Me.T_grdCarEnergVenitVert.AllowUserToResizeColumns = False
        Me.T_grdCarEnergVenitVert.AllowUserToResizeRows = False
        Me.T_grdCarEnergVenitVert.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdCarEnergVenitVert.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEnergVenitVert.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.T_grdCarEnergVenitVert.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEnergVenitVert.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEnergVenitVert.DefaultCellStyle = DataGridViewCellStyle13
        Me.T_grdCarEnergVenitVert.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEnergVenitVert.Location = New System.Drawing.Point(6, 30)
        Me.T_grdCarEnergVenitVert.Name = "T_grdCarEnergVenitVert"
        Me.T_grdCarEnergVenitVert.ReadOnly = True
        Me.T_grdCarEnergVenitVert.RowHeadersVisible = False
        Me.T_grdCarEnergVenitVert.RowHeadersWidth = 20
        Me.T_grdCarEnergVenitVert.RowTemplate.Height = 20
        Me.T_grdCarEnergVenitVert.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.T_grdCarEnergVenitVert.Size = New System.Drawing.Size(451, 42)
        Me.T_grdCarEnergVenitVert.TabIndex = 63
        Me.T_grdCarEnergVenitVert.TabStop = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'T_grdCarLumiVenitVert
        '
        Me.T_grdCarLumiVenitVert.AllowUserToAddRows = False
        Me.T_grdCarLumiVenitVert.AllowUserToDeleteRows = False
        Me.T_grdCarLumiVenitVert.AllowUserToResizeColumns = False
        Me.T_grdCarLumiVenitVert.AllowUserToResizeRows = False
        Me.T_grdCarLumiVenitVert.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdCarLumiVenitVert.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLumiVenitVert.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.T_grdCarLumiVenitVert.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLumiVenitVert.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLumiVenitVert.DefaultCellStyle = DataGridViewCellStyle15
        Me.T_grdCarLumiVenitVert.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLumiVenitVert.Location = New System.Drawing.Point(469, 30)
        Me.T_grdCarLumiVenitVert.Name = "T_grdCarLumiVenitVert"
        Me.T_grdCarLumiVenitVert.ReadOnly = True
        Me.T_grdCarLumiVenitVert.RowHeadersVisible = False
        Me.T_grdCarLumiVenitVert.RowHeadersWidth = 20
        Me.T_grdCarLumiVenitVert.RowTemplate.Height = 20
        Me.T_grdCarLumiVenitVert.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.T_grdCarLumiVenitVert.Size = New System.Drawing.Size(321, 42)
        Me.T_grdCarLumiVenitVert.TabIndex = 62
        Me.T_grdCarLumiVenitVert.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed
        '
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed.Location = New System.Drawing.Point(469, -1)
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed.Name = "lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed"
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed.Size = New System.Drawing.Size(321, 23)
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed.TabIndex = 60
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed.Text = "Caractéristiques lumineuses"
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses_Closed.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed
        '
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed.Location = New System.Drawing.Point(5, -1)
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed.Name = "lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed"
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed.Size = New System.Drawing.Size(452, 23)
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed.TabIndex = 59
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed.Text = "Caractéristiques énergétiques"
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques_Closed.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'CaracteristiquesDuStore
        '
        Me.CaracteristiquesDuStore.BackColor = System.Drawing.Color.Transparent
        Me.CaracteristiquesDuStore.CanvasColor = System.Drawing.SystemColors.Control
        Me.CaracteristiquesDuStore.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CaracteristiquesDuStore.Controls.Add(Me.T_grdCarLum_Store)
        Me.CaracteristiquesDuStore.Controls.Add(Me.btn_ProtectionMobile_StoreDetail)
        Me.CaracteristiquesDuStore.Controls.Add(Me.T_grdCarEnerg_Store)
        Me.CaracteristiquesDuStore.Controls.Add(Me.lbl_ProtectionMobile_CaracteristiquesLumineuses)
        Me.CaracteristiquesDuStore.Controls.Add(Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques)
        Me.CaracteristiquesDuStore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaracteristiquesDuStore.Location = New System.Drawing.Point(13, 293)
        Me.CaracteristiquesDuStore.Name = "CaracteristiquesDuStore"
        Me.CaracteristiquesDuStore.Size = New System.Drawing.Size(806, 124)
        '
        '
        '
        Me.CaracteristiquesDuStore.Style.BackColor = System.Drawing.Color.Transparent
        Me.CaracteristiquesDuStore.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.CaracteristiquesDuStore.Style.BackColorGradientAngle = 90
        Me.CaracteristiquesDuStore.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore.Style.BorderBottomWidth = 1
        Me.CaracteristiquesDuStore.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.CaracteristiquesDuStore.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore.Style.BorderLeftWidth = 1
        Me.CaracteristiquesDuStore.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore.Style.BorderRightWidth = 1
        Me.CaracteristiquesDuStore.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore.Style.BorderTopWidth = 1
        Me.CaracteristiquesDuStore.Style.CornerDiameter = 4
        Me.CaracteristiquesDuStore.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CaracteristiquesDuStore.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.CaracteristiquesDuStore.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.CaracteristiquesDuStore.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.CaracteristiquesDuStore.TabIndex = 9
        Me.CaracteristiquesDuStore.Text = "Caractérisation de la protection"
        '
        'T_grdCarLum_Store
        '
        Me.T_grdCarLum_Store.AllowUserToAddRows = False
        Me.T_grdCarLum_Store.AllowUserToDeleteRows = False
        Me.T_grdCarLum_Store.AllowUserToResizeColumns = False
        Me.T_grdCarLum_Store.AllowUserToResizeRows = False
        Me.T_grdCarLum_Store.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdCarLum_Store.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Store.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.T_grdCarLum_Store.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Store.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33})
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Store.DefaultCellStyle = DataGridViewCellStyle19
        Me.T_grdCarLum_Store.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Store.Location = New System.Drawing.Point(469, 31)
        Me.T_grdCarLum_Store.Name = "T_grdCarLum_Store"
        Me.T_grdCarLum_Store.ReadOnly = True
        Me.T_grdCarLum_Store.RowHeadersVisible = False
        Me.T_grdCarLum_Store.RowHeadersWidth = 20
        Me.T_grdCarLum_Store.RowTemplate.Height = 20
        Me.T_grdCarLum_Store.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.T_grdCarLum_Store.Size = New System.Drawing.Size(321, 42)
        Me.T_grdCarLum_Store.TabIndex = 61
        Me.T_grdCarLum_Store.TabStop = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btn_ProtectionMobile_StoreDetail
        '
        Me.btn_ProtectionMobile_StoreDetail.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_ProtectionMobile_StoreDetail.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ProtectionMobile_StoreDetail.FocusCuesEnabled = False
        Me.btn_ProtectionMobile_StoreDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btn_ProtectionMobile_StoreDetail.Location = New System.Drawing.Point(720, 77)
        Me.btn_ProtectionMobile_StoreDetail.Name = "btn_ProtectionMobile_StoreDetail"
        Me.btn_ProtectionMobile_StoreDetail.Size = New System.Drawing.Size(70, 22)
        Me.btn_ProtectionMobile_StoreDetail.TabIndex = 3
        Me.btn_ProtectionMobile_StoreDetail.TabStop = False
        Me.btn_ProtectionMobile_StoreDetail.Text = "Détail"
        '
        'T_grdCarEnerg_Store
        '
        Me.T_grdCarEnerg_Store.AllowUserToAddRows = False
        Me.T_grdCarEnerg_Store.AllowUserToDeleteRows = False
        Me.T_grdCarEnerg_Store.AllowUserToResizeColumns = False
        Me.T_grdCarEnerg_Store.AllowUserToResizeRows = False
        Me.T_grdCarEnerg_Store.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdCarEnerg_Store.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEnerg_Store.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.T_grdCarEnerg_Store.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEnerg_Store.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEnerg_Store.DefaultCellStyle = DataGridViewCellStyle17
        Me.T_grdCarEnerg_Store.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEnerg_Store.Location = New System.Drawing.Point(5, 31)
        Me.T_grdCarEnerg_Store.Name = "T_grdCarEnerg_Store"
        Me.T_grdCarEnerg_Store.ReadOnly = True
        Me.T_grdCarEnerg_Store.RowHeadersVisible = False
        Me.T_grdCarEnerg_Store.RowHeadersWidth = 20
        Me.T_grdCarEnerg_Store.RowTemplate.Height = 20
        Me.T_grdCarEnerg_Store.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.T_grdCarEnerg_Store.Size = New System.Drawing.Size(452, 42)
        Me.T_grdCarEnerg_Store.TabIndex = 62
        Me.T_grdCarEnerg_Store.TabStop = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lbl_ProtectionMobile_CaracteristiquesLumineuses
        '
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses.Location = New System.Drawing.Point(469, 2)
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses.Name = "lbl_ProtectionMobile_CaracteristiquesLumineuses"
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses.Size = New System.Drawing.Size(321, 23)
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses.TabIndex = 60
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses.Text = "Caractéristiques lumineuses"
        Me.lbl_ProtectionMobile_CaracteristiquesLumineuses.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbl_ProtectionMobile_CaracteristiquesEnergetiques
        '
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques.Location = New System.Drawing.Point(5, 2)
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques.Name = "lbl_ProtectionMobile_CaracteristiquesEnergetiques"
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques.Size = New System.Drawing.Size(452, 23)
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques.TabIndex = 59
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques.Text = "Caractéristiques énergétiques"
        Me.lbl_ProtectionMobile_CaracteristiquesEnergetiques.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX5.Location = New System.Drawing.Point(806, 29)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(18, 20)
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "%"
        '
        'txtStore05
        '
        Me.txtStore05.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtStore05.Border.Class = "TextBoxBorder"
        Me.txtStore05.Enabled = False
        Me.txtStore05.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txtStore05.Location = New System.Drawing.Point(759, 29)
        Me.txtStore05.Name = "txtStore05"
        Me.txtStore05.Size = New System.Drawing.Size(41, 21)
        Me.txtStore05.TabIndex = 0
        Me.txtStore05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX12
        '
        Me.LabelX12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LabelX12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX12.Location = New System.Drawing.Point(250, 59)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(31, 20)
        Me.LabelX12.TabIndex = 0
        Me.LabelX12.Text = "mm"
        Me.LabelX12.WordWrap = True
        '
        'txt_ProtectionMobile_DistanceStoreVitrage
        '
        Me.txt_ProtectionMobile_DistanceStoreVitrage.Border.Class = "TextBoxBorder"
        Me.txt_ProtectionMobile_DistanceStoreVitrage.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ProtectionMobile_DistanceStoreVitrage.Location = New System.Drawing.Point(198, 59)
        Me.txt_ProtectionMobile_DistanceStoreVitrage.MaxLength = 10
        Me.txt_ProtectionMobile_DistanceStoreVitrage.Name = "txt_ProtectionMobile_DistanceStoreVitrage"
        Me.txt_ProtectionMobile_DistanceStoreVitrage.Size = New System.Drawing.Size(45, 20)
        Me.txt_ProtectionMobile_DistanceStoreVitrage.TabIndex = 3
        Me.txt_ProtectionMobile_DistanceStoreVitrage.Text = "50"
        Me.txt_ProtectionMobile_DistanceStoreVitrage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbr_ProtectionMobile_Lame
        '
        Me.gbr_ProtectionMobile_Lame.BackColor = System.Drawing.Color.Transparent
        Me.gbr_ProtectionMobile_Lame.CanvasColor = System.Drawing.SystemColors.Control
        Me.gbr_ProtectionMobile_Lame.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.cbo_ProtectionMobile_TeinteDesLames)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.lbl_ProtectionMobile_TeinteDesLames)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.chk_ProtectionMobile_CaracteristiquesMatrices)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.chk_ProtectionMobile_CaracteristiquesDonne)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.txt_ProtectionMobile_LargeurLame)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.txt_ProtectionMobile_DistanceAxes)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.lbl_ProtectionMobile_LargeurLame)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.lbl_ProtectionMobile_DistanceAxes)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.LabelX23)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.LabelX22)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.cbo_ProtectionMobile_InclinaisonDesLames)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.lbl_ProtectionMobile_AngleDeProfilreel)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.cbo_ProtectionMobile_AngleDeProfilreel)
        Me.gbr_ProtectionMobile_Lame.Controls.Add(Me.lbl_ProtectionMobile_InclinaisonDesLames)
        Me.gbr_ProtectionMobile_Lame.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbr_ProtectionMobile_Lame.Location = New System.Drawing.Point(13, 85)
        Me.gbr_ProtectionMobile_Lame.Name = "gbr_ProtectionMobile_Lame"
        Me.gbr_ProtectionMobile_Lame.Size = New System.Drawing.Size(613, 130)
        '
        '
        '
        Me.gbr_ProtectionMobile_Lame.Style.BackColor = System.Drawing.Color.Transparent
        Me.gbr_ProtectionMobile_Lame.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.gbr_ProtectionMobile_Lame.Style.BackColorGradientAngle = 90
        Me.gbr_ProtectionMobile_Lame.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_ProtectionMobile_Lame.Style.BorderBottomWidth = 1
        Me.gbr_ProtectionMobile_Lame.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.gbr_ProtectionMobile_Lame.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_ProtectionMobile_Lame.Style.BorderLeftWidth = 1
        Me.gbr_ProtectionMobile_Lame.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_ProtectionMobile_Lame.Style.BorderRightWidth = 1
        Me.gbr_ProtectionMobile_Lame.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gbr_ProtectionMobile_Lame.Style.BorderTopWidth = 1
        Me.gbr_ProtectionMobile_Lame.Style.CornerDiameter = 4
        Me.gbr_ProtectionMobile_Lame.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.gbr_ProtectionMobile_Lame.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.gbr_ProtectionMobile_Lame.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.gbr_ProtectionMobile_Lame.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.gbr_ProtectionMobile_Lame.TabIndex = 4
        Me.gbr_ProtectionMobile_Lame.Text = "Lame"
        '
        'cbo_ProtectionMobile_TeinteDesLames
        '
        Me.cbo_ProtectionMobile_TeinteDesLames.DisplayMember = "Text"
        Me.cbo_ProtectionMobile_TeinteDesLames.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_ProtectionMobile_TeinteDesLames.DropDownHeight = 350
        Me.cbo_ProtectionMobile_TeinteDesLames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ProtectionMobile_TeinteDesLames.FocusCuesEnabled = False
        Me.cbo_ProtectionMobile_TeinteDesLames.FocusHighlightColor = System.Drawing.Color.White
        Me.cbo_ProtectionMobile_TeinteDesLames.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_ProtectionMobile_TeinteDesLames.FormattingEnabled = True
        Me.cbo_ProtectionMobile_TeinteDesLames.IntegralHeight = False
        Me.cbo_ProtectionMobile_TeinteDesLames.ItemHeight = 15
        Me.cbo_ProtectionMobile_TeinteDesLames.Location = New System.Drawing.Point(488, 1)
        Me.cbo_ProtectionMobile_TeinteDesLames.Name = "cbo_ProtectionMobile_TeinteDesLames"
        Me.cbo_ProtectionMobile_TeinteDesLames.Size = New System.Drawing.Size(84, 21)
        Me.cbo_ProtectionMobile_TeinteDesLames.TabIndex = 5
        '
        'lbl_ProtectionMobile_TeinteDesLames
        '
        Me.lbl_ProtectionMobile_TeinteDesLames.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProtectionMobile_TeinteDesLames.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_ProtectionMobile_TeinteDesLames.Location = New System.Drawing.Point(323, 2)
        Me.lbl_ProtectionMobile_TeinteDesLames.Name = "lbl_ProtectionMobile_TeinteDesLames"
        Me.lbl_ProtectionMobile_TeinteDesLames.Size = New System.Drawing.Size(165, 23)
        Me.lbl_ProtectionMobile_TeinteDesLames.TabIndex = 71
        Me.lbl_ProtectionMobile_TeinteDesLames.Text = "Teinte des lames"
        '
        'chk_ProtectionMobile_CaracteristiquesMatrices
        '
        Me.chk_ProtectionMobile_CaracteristiquesMatrices.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_ProtectionMobile_CaracteristiquesMatrices.FocusCuesEnabled = False
        Me.chk_ProtectionMobile_CaracteristiquesMatrices.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_ProtectionMobile_CaracteristiquesMatrices.Location = New System.Drawing.Point(6, 26)
        Me.chk_ProtectionMobile_CaracteristiquesMatrices.Name = "chk_ProtectionMobile_CaracteristiquesMatrices"
        Me.chk_ProtectionMobile_CaracteristiquesMatrices.Size = New System.Drawing.Size(367, 23)
        Me.chk_ProtectionMobile_CaracteristiquesMatrices.TabIndex = 0
        Me.chk_ProtectionMobile_CaracteristiquesMatrices.TabStop = False
        Me.chk_ProtectionMobile_CaracteristiquesMatrices.Text = "Caractéristiques équivalentes sous forme de matrices"
        Me.chk_ProtectionMobile_CaracteristiquesMatrices.TextColor = System.Drawing.Color.Black
        '
        'chk_ProtectionMobile_CaracteristiquesDonne
        '
        Me.chk_ProtectionMobile_CaracteristiquesDonne.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk_ProtectionMobile_CaracteristiquesDonne.FocusCuesEnabled = False
        Me.chk_ProtectionMobile_CaracteristiquesDonne.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.chk_ProtectionMobile_CaracteristiquesDonne.Location = New System.Drawing.Point(6, 2)
        Me.chk_ProtectionMobile_CaracteristiquesDonne.Name = "chk_ProtectionMobile_CaracteristiquesDonne"
        Me.chk_ProtectionMobile_CaracteristiquesDonne.Size = New System.Drawing.Size(315, 23)
        Me.chk_ProtectionMobile_CaracteristiquesDonne.TabIndex = 1
        Me.chk_ProtectionMobile_CaracteristiquesDonne.Text = "Caractéristiques équivalentes pour un angle donné"
        Me.chk_ProtectionMobile_CaracteristiquesDonne.TextColor = System.Drawing.Color.Black
        '
        'txt_ProtectionMobile_LargeurLame
        '
        Me.txt_ProtectionMobile_LargeurLame.Border.Class = "TextBoxBorder"
        Me.txt_ProtectionMobile_LargeurLame.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ProtectionMobile_LargeurLame.Location = New System.Drawing.Point(170, 80)
        Me.txt_ProtectionMobile_LargeurLame.MaxLength = 10
        Me.txt_ProtectionMobile_LargeurLame.Name = "txt_ProtectionMobile_LargeurLame"
        Me.txt_ProtectionMobile_LargeurLame.Size = New System.Drawing.Size(62, 20)
        Me.txt_ProtectionMobile_LargeurLame.TabIndex = 4
        Me.txt_ProtectionMobile_LargeurLame.Text = "20"
        Me.txt_ProtectionMobile_LargeurLame.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ProtectionMobile_DistanceAxes
        '
        Me.txt_ProtectionMobile_DistanceAxes.Border.Class = "TextBoxBorder"
        Me.txt_ProtectionMobile_DistanceAxes.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_ProtectionMobile_DistanceAxes.Location = New System.Drawing.Point(488, 80)
        Me.txt_ProtectionMobile_DistanceAxes.MaxLength = 10
    End Sub
#End Region
End Class
