Partial Class frmRechercheStore
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRechercheStore))
        Me.lblRechercheStore00 = New System.Windows.Forms.Label
        Me.btnViewSpectralGrid = New DevComponents.DotNetBar.ButtonX
        Me.btnDeleteStore = New DevComponents.DotNetBar.ButtonX
        Me.cmdViewSpectraStore = New DevComponents.DotNetBar.ButtonX
        Me.T_grdBaseStore = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.listRechercheStore = New System.Windows.Forms.ListBox
        Me.T_grdSelectionStore = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdRechercheStoreAnnuler = New DevComponents.DotNetBar.ButtonX
        Me.cmdOkRecherche = New DevComponents.DotNetBar.ButtonX
        Me.cmdInverserlesfaces = New DevComponents.DotNetBar.ButtonX
        Me.listRechercheFournisseur = New System.Windows.Forms.ListBox
        Me.lblRechercheStore = New System.Windows.Forms.Label
        Me.ListRechercheDesignation = New System.Windows.Forms.ListBox
        Me.ListRechercheBase = New System.Windows.Forms.ListBox
        Me.lblRechercheStoreBase = New System.Windows.Forms.Label
        Me.lblRechercheStoreDesignation = New System.Windows.Forms.Label
        CType(Me.T_grdBaseStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdSelectionStore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblRechercheStore00
        '
        Me.lblRechercheStore00.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheStore00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRechercheStore00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRechercheStore00.Location = New System.Drawing.Point(527, 5)
        Me.lblRechercheStore00.Name = "lblRechercheStore00"
        Me.lblRechercheStore00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRechercheStore00.Size = New System.Drawing.Size(273, 17)
        Me.lblRechercheStore00.TabIndex = 182
        Me.lblRechercheStore00.Text = "Gammes Commerciales"
        '
        'btnViewSpectralGrid
        '
        Me.btnViewSpectralGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectralGrid.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnViewSpectralGrid.Enabled = False
        Me.btnViewSpectralGrid.Location = New System.Drawing.Point(432, 574)
        Me.btnViewSpectralGrid.Name = "btnViewSpectralGrid"
        Me.btnViewSpectralGrid.Size = New System.Drawing.Size(146, 25)
        Me.btnViewSpectralGrid.TabIndex = 191
        Me.btnViewSpectralGrid.Text = "View spectral data"
        '
        'btnDeleteStore
        '
        Me.btnDeleteStore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDeleteStore.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnDeleteStore.Enabled = False
        Me.btnDeleteStore.Location = New System.Drawing.Point(704, 574)
        Me.btnDeleteStore.Name = "btnDeleteStore"
        Me.btnDeleteStore.Size = New System.Drawing.Size(102, 25)
        Me.btnDeleteStore.TabIndex = 189
        Me.btnDeleteStore.Text = "Delete"
        '
        'cmdViewSpectraStore
        '
        Me.cmdViewSpectraStore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdViewSpectraStore.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdViewSpectraStore.Enabled = False
        Me.cmdViewSpectraStore.Location = New System.Drawing.Point(584, 574)
        Me.cmdViewSpectraStore.Name = "cmdViewSpectraStore"
        Me.cmdViewSpectraStore.Size = New System.Drawing.Size(114, 25)
        Me.cmdViewSpectraStore.TabIndex = 188
        Me.cmdViewSpectraStore.Text = "Vue spectrale"
        '
        'T_grdBaseStore
        '
        Me.T_grdBaseStore.AllowUserToAddRows = False
        Me.T_grdBaseStore.AllowUserToDeleteRows = False
        Me.T_grdBaseStore.AllowUserToResizeRows = False
        Me.T_grdBaseStore.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdBaseStore.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdBaseStore.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.T_grdBaseStore.ColumnHeadersHeight = 21
        Me.T_grdBaseStore.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.T_grdBaseStore.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68, Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn70, Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn76, Me.DataGridViewTextBoxColumn77})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdBaseStore.DefaultCellStyle = DataGridViewCellStyle12
        Me.T_grdBaseStore.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdBaseStore.Location = New System.Drawing.Point(7, 169)
        Me.T_grdBaseStore.MultiSelect = False
        Me.T_grdBaseStore.Name = "T_grdBaseStore"
        Me.T_grdBaseStore.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdBaseStore.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.T_grdBaseStore.RowHeadersVisible = False
        Me.T_grdBaseStore.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdBaseStore.Size = New System.Drawing.Size(1002, 348)
        Me.T_grdBaseStore.TabIndex = 183
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.FillWeight = 57.05706!
        Me.DataGridViewTextBoxColumn51.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.FillWeight = 190.9289!
        Me.DataGridViewTextBoxColumn52.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.FillWeight = 176.7571!
        Me.DataGridViewTextBoxColumn53.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.FillWeight = 169.7776!
        Me.DataGridViewTextBoxColumn54.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.FillWeight = 163.4619!
        Me.DataGridViewTextBoxColumn55.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn56.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn57.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn58.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn59.HeaderText = "Column9"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn60.HeaderText = "Column10"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn61.HeaderText = "Column11"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn62.HeaderText = "Column12"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn63.HeaderText = "Column13"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn64.HeaderText = "Column14"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn65.HeaderText = "Column15"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn66.HeaderText = "Column16"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.FillWeight = 72.79938!
        Me.DataGridViewTextBoxColumn67.HeaderText = "Column17"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.FillWeight = 180.0!
        Me.DataGridViewTextBoxColumn68.HeaderText = "Column18"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.FillWeight = 98.026!
        Me.DataGridViewTextBoxColumn69.HeaderText = "Column19"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.HeaderText = "Column20"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        Me.DataGridViewTextBoxColumn70.Visible = False
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.HeaderText = "Column21"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Visible = False
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.HeaderText = "Column22"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        Me.DataGridViewTextBoxColumn72.Visible = False
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.HeaderText = "Column23"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        Me.DataGridViewTextBoxColumn73.Visible = False
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.HeaderText = "Column24"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        Me.DataGridViewTextBoxColumn74.Visible = False
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.HeaderText = "Column25"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.ReadOnly = True
        Me.DataGridViewTextBoxColumn75.Visible = False
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.HeaderText = "Column26"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.ReadOnly = True
        Me.DataGridViewTextBoxColumn76.Visible = False
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.HeaderText = "Column30"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.ReadOnly = True
        Me.DataGridViewTextBoxColumn77.Visible = False
        '
        'listRechercheStore
        '
        Me.listRechercheStore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listRechercheStore.Cursor = System.Windows.Forms.Cursors.Default
        Me.listRechercheStore.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listRechercheStore.Location = New System.Drawing.Point(527, 25)
        Me.listRechercheStore.Name = "listRechercheStore"
        Me.listRechercheStore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.listRechercheStore.Size = New System.Drawing.Size(228, 134)
        Me.listRechercheStore.TabIndex = 181
        '
        'T_grdSelectionStore
        '
        Me.T_grdSelectionStore.AllowUserToAddRows = False
        Me.T_grdSelectionStore.AllowUserToDeleteRows = False
        Me.T_grdSelectionStore.AllowUserToResizeRows = False
        Me.T_grdSelectionStore.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdSelectionStore.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdSelectionStore.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.T_grdSelectionStore.ColumnHeadersHeight = 21
        Me.T_grdSelectionStore.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.T_grdSelectionStore.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdSelectionStore.DefaultCellStyle = DataGridViewCellStyle15
        Me.T_grdSelectionStore.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdSelectionStore.Location = New System.Drawing.Point(7, 524)
        Me.T_grdSelectionStore.MultiSelect = False
        Me.T_grdSelectionStore.Name = "T_grdSelectionStore"
        Me.T_grdSelectionStore.ReadOnly = True
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdSelectionStore.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.T_grdSelectionStore.RowHeadersVisible = False
        Me.T_grdSelectionStore.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdSelectionStore.Size = New System.Drawing.Size(1002, 42)
        Me.T_grdSelectionStore.TabIndex = 184
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.FillWeight = 57.05706!
        Me.DataGridViewTextBoxColumn24.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.FillWeight = 190.9289!
        Me.DataGridViewTextBoxColumn25.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.FillWeight = 176.7571!
        Me.DataGridViewTextBoxColumn26.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.FillWeight = 169.7776!
        Me.DataGridViewTextBoxColumn27.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.FillWeight = 163.4619!
        Me.DataGridViewTextBoxColumn28.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn29.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn30.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn31.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn32.HeaderText = "Column9"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn33.HeaderText = "Column10"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn34.HeaderText = "Column11"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn35.HeaderText = "Column12"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn36.HeaderText = "Column13"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn37.HeaderText = "Column14"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn38.HeaderText = "Column15"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn39.HeaderText = "Column16"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn40.HeaderText = "Column17"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.FillWeight = 180.0!
        Me.DataGridViewTextBoxColumn41.HeaderText = "Column18"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.FillWeight = 98.026!
        Me.DataGridViewTextBoxColumn42.HeaderText = "Column19"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Column20"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Column21"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "Column22"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "Column23"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "Column27"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Visible = False
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "Column28"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Visible = False
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "Column29"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Visible = False
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "Column31"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Visible = False
        '
        'cmdRechercheStoreAnnuler
        '
        Me.cmdRechercheStoreAnnuler.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdRechercheStoreAnnuler.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdRechercheStoreAnnuler.Location = New System.Drawing.Point(919, 574)
        Me.cmdRechercheStoreAnnuler.Name = "cmdRechercheStoreAnnuler"
        Me.cmdRechercheStoreAnnuler.Size = New System.Drawing.Size(89, 25)
        Me.cmdRechercheStoreAnnuler.TabIndex = 187
        Me.cmdRechercheStoreAnnuler.Text = "&Annuler"
        '
        'cmdOkRecherche
        '
        Me.cmdOkRecherche.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOkRecherche.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdOkRecherche.Location = New System.Drawing.Point(827, 574)
        Me.cmdOkRecherche.Name = "cmdOkRecherche"
        Me.cmdOkRecherche.Size = New System.Drawing.Size(89, 25)
        Me.cmdOkRecherche.TabIndex = 186
        Me.cmdOkRecherche.Text = " &OK"
        '
        'cmdInverserlesfaces
        '
        Me.cmdInverserlesfaces.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdInverserlesfaces.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdInverserlesfaces.Location = New System.Drawing.Point(7, 574)
        Me.cmdInverserlesfaces.Name = "cmdInverserlesfaces"
        Me.cmdInverserlesfaces.Size = New System.Drawing.Size(188, 25)
        Me.cmdInverserlesfaces.TabIndex = 185
        Me.cmdInverserlesfaces.Text = "Inverser les faces du produit"
        '
        'listRechercheFournisseur
        '
        Me.listRechercheFournisseur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listRechercheFournisseur.Cursor = System.Windows.Forms.Cursors.Default
        Me.listRechercheFournisseur.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listRechercheFournisseur.Location = New System.Drawing.Point(276, 25)
        Me.listRechercheFournisseur.Name = "listRechercheFournisseur"
        Me.listRechercheFournisseur.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.listRechercheFournisseur.Size = New System.Drawing.Size(229, 134)
        Me.listRechercheFournisseur.TabIndex = 193
        '
        'lblRechercheStore
        '
        Me.lblRechercheStore.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheStore.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRechercheStore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRechercheStore.Location = New System.Drawing.Point(276, 5)
        Me.lblRechercheStore.Name = "lblRechercheStore"
        Me.lblRechercheStore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRechercheStore.Size = New System.Drawing.Size(217, 17)
        Me.lblRechercheStore.TabIndex = 192
        Me.lblRechercheStore.Text = "Fournisseur"
        '
        'ListRechercheDesignation
        '
        Me.ListRechercheDesignation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListRechercheDesignation.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListRechercheDesignation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListRechercheDesignation.Location = New System.Drawing.Point(779, 25)
        Me.ListRechercheDesignation.Name = "ListRechercheDesignation"
        Me.ListRechercheDesignation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListRechercheDesignation.Size = New System.Drawing.Size(225, 134)
        Me.ListRechercheDesignation.TabIndex = 196
        '
        'ListRechercheBase
        '
        Me.ListRechercheBase.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListRechercheBase.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListRechercheBase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListRechercheBase.Location = New System.Drawing.Point(27, 25)
        Me.ListRechercheBase.Name = "ListRechercheBase"
        Me.ListRechercheBase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListRechercheBase.Size = New System.Drawing.Size(227, 134)
        Me.ListRechercheBase.TabIndex = 197
        '
        'lblRechercheStoreBase
        '
        Me.lblRechercheStoreBase.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheStoreBase.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRechercheStoreBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRechercheStoreBase.Location = New System.Drawing.Point(24, 5)
        Me.lblRechercheStoreBase.Name = "lblRechercheStoreBase"
        Me.lblRechercheStoreBase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRechercheStoreBase.Size = New System.Drawing.Size(217, 22)
        Me.lblRechercheStoreBase.TabIndex = 195
        Me.lblRechercheStoreBase.Text = "Nom de la base"
        '
        'lblRechercheStoreDesignation
        '
        Me.lblRechercheStoreDesignation.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheStoreDesignation.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRechercheStoreDesignation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRechercheStoreDesignation.Location = New System.Drawing.Point(776, 5)
        Me.lblRechercheStoreDesignation.Name = "lblRechercheStoreDesignation"
        Me.lblRechercheStoreDesignation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRechercheStoreDesignation.Size = New System.Drawing.Size(217, 22)
        Me.lblRechercheStoreDesignation.TabIndex = 194
        Me.lblRechercheStoreDesignation.Text = "Désignation commerciales"
        '
        'frmRechercheStore
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1016, 612)
        Me.Controls.Add(Me.ListRechercheDesignation)
        Me.Controls.Add(Me.ListRechercheBase)
        Me.Controls.Add(Me.lblRechercheStoreBase)
        Me.Controls.Add(Me.lblRechercheStoreDesignation)
        Me.Controls.Add(Me.listRechercheFournisseur)
        Me.Controls.Add(Me.lblRechercheStore)
        Me.Controls.Add(Me.lblRechercheStore00)
        Me.Controls.Add(Me.btnViewSpectralGrid)
        Me.Controls.Add(Me.btnDeleteStore)
        Me.Controls.Add(Me.cmdViewSpectraStore)
        Me.Controls.Add(Me.T_grdBaseStore)
        Me.Controls.Add(Me.listRechercheStore)
        Me.Controls.Add(Me.T_grdSelectionStore)
        Me.Controls.Add(Me.cmdRechercheStoreAnnuler)
        Me.Controls.Add(Me.cmdOkRecherche)
        Me.Controls.Add(Me.cmdInverserlesfaces)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRechercheStore"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recherche d'un store dans la base"
        CType(Me.T_grdBaseStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdSelectionStore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
