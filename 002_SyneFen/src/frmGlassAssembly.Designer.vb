Partial Class frmGlassAssembly
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlassAssembly))
        Me.pnlSpectral = New System.Windows.Forms.Panel
        Me.btnViewSpectralGrid = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm02 = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm01 = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm03 = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm04 = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm05 = New DevComponents.DotNetBar.ButtonX
        Me.FraVerreFilme01 = New System.Windows.Forms.GroupBox
        Me.T_grdCarEne_Vitrages03 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnDrawSpectral2 = New DevComponents.DotNetBar.ButtonX
        Me.TXTVerreFilm00 = New System.Windows.Forms.TextBox
        Me.T_grdCarLum_Vitrages03 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblVerreFilm01 = New System.Windows.Forms.Label
        Me.lblVerreFilm00 = New System.Windows.Forms.Label
        Me.lblDesignation01 = New System.Windows.Forms.Label
        Me.FraVerreFilme00 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboNbVerre = New System.Windows.Forms.NumericUpDown
        Me.pnlVerre = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblVitrage00 = New DevComponents.DotNetBar.LabelX
        Me.pnlVerre_Film = New System.Windows.Forms.Panel
        Me.lblNumberVitrage = New DevComponents.DotNetBar.LabelX
        Me.lblVitrage03 = New DevComponents.DotNetBar.LabelX
        Me.lblVitrage02 = New DevComponents.DotNetBar.LabelX
        Me.lblVitrage01 = New DevComponents.DotNetBar.LabelX
        Me.FraVerreFilme01.SuspendLayout()
        CType(Me.T_grdCarEne_Vitrages03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraVerreFilme00.SuspendLayout()
        CType(Me.cboNbVerre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlSpectral
        '
        Me.pnlSpectral.BackColor = System.Drawing.Color.White
        Me.pnlSpectral.Location = New System.Drawing.Point(541, 271)
        Me.pnlSpectral.Name = "pnlSpectral"
        Me.pnlSpectral.Size = New System.Drawing.Size(447, 308)
        Me.pnlSpectral.TabIndex = 126
        '
        'btnViewSpectralGrid
        '
        Me.btnViewSpectralGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectralGrid.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnViewSpectralGrid.Enabled = False
        Me.btnViewSpectralGrid.Location = New System.Drawing.Point(6, 585)
        Me.btnViewSpectralGrid.Name = "btnViewSpectralGrid"
        Me.btnViewSpectralGrid.Size = New System.Drawing.Size(192, 25)
        Me.btnViewSpectralGrid.TabIndex = 125
        Me.btnViewSpectralGrid.Text = "View spectral data"
        '
        'cmdVerreFilm02
        '
        Me.cmdVerreFilm02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm02.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdVerreFilm02.Location = New System.Drawing.Point(801, 585)
        Me.cmdVerreFilm02.Name = "cmdVerreFilm02"
        Me.cmdVerreFilm02.Size = New System.Drawing.Size(89, 25)
        Me.cmdVerreFilm02.TabIndex = 123
        Me.cmdVerreFilm02.Text = "&OK"
        '
        'cmdVerreFilm01
        '
        Me.cmdVerreFilm01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm01.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdVerreFilm01.Location = New System.Drawing.Point(896, 585)
        Me.cmdVerreFilm01.Name = "cmdVerreFilm01"
        Me.cmdVerreFilm01.Size = New System.Drawing.Size(89, 25)
        Me.cmdVerreFilm01.TabIndex = 124
        Me.cmdVerreFilm01.Text = "Annuler"
        '
        'cmdVerreFilm03
        '
        Me.cmdVerreFilm03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm03.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdVerreFilm03.Enabled = False
        Me.cmdVerreFilm03.Location = New System.Drawing.Point(618, 585)
        Me.cmdVerreFilm03.Name = "cmdVerreFilm03"
        Me.cmdVerreFilm03.Size = New System.Drawing.Size(177, 25)
        Me.cmdVerreFilm03.TabIndex = 122
        Me.cmdVerreFilm03.Text = "Impression note de calcul"
        '
        'cmdVerreFilm04
        '
        Me.cmdVerreFilm04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm04.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdVerreFilm04.Location = New System.Drawing.Point(435, 585)
        Me.cmdVerreFilm04.Name = "cmdVerreFilm04"
        Me.cmdVerreFilm04.Size = New System.Drawing.Size(177, 25)
        Me.cmdVerreFilm04.TabIndex = 120
        Me.cmdVerreFilm04.Text = "Lancer calcul"
        '
        'cmdVerreFilm05
        '
        Me.cmdVerreFilm05.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm05.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdVerreFilm05.Location = New System.Drawing.Point(204, 585)
        Me.cmdVerreFilm05.Name = "cmdVerreFilm05"
        Me.cmdVerreFilm05.Size = New System.Drawing.Size(225, 25)
        Me.cmdVerreFilm05.TabIndex = 121
        Me.cmdVerreFilm05.Text = "Enregistrement dans la base utilisateur"
        '
        'FraVerreFilme01
        '
        Me.FraVerreFilme01.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme01.Controls.Add(Me.T_grdCarEne_Vitrages03)
        Me.FraVerreFilme01.Controls.Add(Me.btnDrawSpectral2)
        Me.FraVerreFilme01.Controls.Add(Me.TXTVerreFilm00)
        Me.FraVerreFilme01.Controls.Add(Me.T_grdCarLum_Vitrages03)
        Me.FraVerreFilme01.Controls.Add(Me.lblVerreFilm01)
        Me.FraVerreFilme01.Controls.Add(Me.lblVerreFilm00)
        Me.FraVerreFilme01.Controls.Add(Me.lblDesignation01)
        Me.FraVerreFilme01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme01.Location = New System.Drawing.Point(9, 271)
        Me.FraVerreFilme01.Name = "FraVerreFilme01"
        Me.FraVerreFilme01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme01.Size = New System.Drawing.Size(526, 308)
        Me.FraVerreFilme01.TabIndex = 119
        Me.FraVerreFilme01.TabStop = False
        Me.FraVerreFilme01.Text = "Caractéristiques du nouveau verre"
        '
        'T_grdCarEne_Vitrages03
        '
        Me.T_grdCarEne_Vitrages03.AllowUserToAddRows = False
        Me.T_grdCarEne_Vitrages03.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.T_grdCarEne_Vitrages03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages03.DefaultCellStyle = DataGridViewCellStyle2
        Me.T_grdCarEne_Vitrages03.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages03.Location = New System.Drawing.Point(6, 112)
        Me.T_grdCarEne_Vitrages03.Name = "T_grdCarEne_Vitrages03"
        Me.T_grdCarEne_Vitrages03.ReadOnly = True
        Me.T_grdCarEne_Vitrages03.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages03.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages03.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages03.Size = New System.Drawing.Size(512, 48)
        Me.T_grdCarEne_Vitrages03.TabIndex = 119
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 90
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn17.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn18.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn19.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn20.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'btnDrawSpectral2
        '
        Me.btnDrawSpectral2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDrawSpectral2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDrawSpectral2.Location = New System.Drawing.Point(179, 55)
        Me.btnDrawSpectral2.Name = "btnDrawSpectral2"
        Me.btnDrawSpectral2.Size = New System.Drawing.Size(75, 23)
        Me.btnDrawSpectral2.TabIndex = 118
        Me.btnDrawSpectral2.Text = "View"
        '
        'TXTVerreFilm00
        '
        Me.TXTVerreFilm00.AcceptsReturn = True
        Me.TXTVerreFilm00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXTVerreFilm00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TXTVerreFilm00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TXTVerreFilm00.Location = New System.Drawing.Point(16, 55)
        Me.TXTVerreFilm00.MaxLength = 0
        Me.TXTVerreFilm00.Name = "TXTVerreFilm00"
        Me.TXTVerreFilm00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXTVerreFilm00.Size = New System.Drawing.Size(157, 20)
        Me.TXTVerreFilm00.TabIndex = 10
        '
        'T_grdCarLum_Vitrages03
        '
        Me.T_grdCarLum_Vitrages03.AllowUserToAddRows = False
        Me.T_grdCarLum_Vitrages03.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.T_grdCarLum_Vitrages03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages03.DefaultCellStyle = DataGridViewCellStyle3
        Me.T_grdCarLum_Vitrages03.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages03.Location = New System.Drawing.Point(58, 186)
        Me.T_grdCarLum_Vitrages03.Name = "T_grdCarLum_Vitrages03"
        Me.T_grdCarLum_Vitrages03.ReadOnly = True
        Me.T_grdCarLum_Vitrages03.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages03.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages03.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarLum_Vitrages03.Size = New System.Drawing.Size(254, 47)
        Me.T_grdCarLum_Vitrages03.TabIndex = 49
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn12.Width = 50
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn13.Width = 50
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn14.Width = 50
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn15.Width = 50
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn16.Width = 50
        '
        'lblVerreFilm01
        '
        Me.lblVerreFilm01.AutoSize = True
        Me.lblVerreFilm01.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm01.Location = New System.Drawing.Point(110, 170)
        Me.lblVerreFilm01.Name = "lblVerreFilm01"
        Me.lblVerreFilm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm01.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm01.TabIndex = 22
        Me.lblVerreFilm01.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm01.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm00
        '
        Me.lblVerreFilm00.AutoSize = True
        Me.lblVerreFilm00.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm00.Location = New System.Drawing.Point(104, 96)
        Me.lblVerreFilm00.Name = "lblVerreFilm00"
        Me.lblVerreFilm00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm00.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm00.TabIndex = 21
        Me.lblVerreFilm00.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm00.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDesignation01
        '
        Me.lblDesignation01.BackColor = System.Drawing.Color.Transparent
        Me.lblDesignation01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesignation01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesignation01.Location = New System.Drawing.Point(55, 31)
        Me.lblDesignation01.Name = "lblDesignation01"
        Me.lblDesignation01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesignation01.Size = New System.Drawing.Size(81, 17)
        Me.lblDesignation01.TabIndex = 18
        Me.lblDesignation01.Text = "Désignation"
        '
        'FraVerreFilme00
        '
        Me.FraVerreFilme00.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme00.Controls.Add(Me.Panel1)
        Me.FraVerreFilme00.Controls.Add(Me.cboNbVerre)
        Me.FraVerreFilme00.Controls.Add(Me.pnlVerre)
        Me.FraVerreFilme00.Controls.Add(Me.lblVitrage00)
        Me.FraVerreFilme00.Controls.Add(Me.pnlVerre_Film)
        Me.FraVerreFilme00.Controls.Add(Me.lblNumberVitrage)
        Me.FraVerreFilme00.Controls.Add(Me.lblVitrage03)
        Me.FraVerreFilme00.Controls.Add(Me.lblVitrage02)
        Me.FraVerreFilme00.Controls.Add(Me.lblVitrage01)
        Me.FraVerreFilme00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme00.Location = New System.Drawing.Point(6, 9)
        Me.FraVerreFilme00.Name = "FraVerreFilme00"
        Me.FraVerreFilme00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme00.Size = New System.Drawing.Size(980, 256)
        Me.FraVerreFilme00.TabIndex = 118
        Me.FraVerreFilme00.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Location = New System.Drawing.Point(666, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(308, 231)
        Me.Panel1.TabIndex = 605
        '
        'cboNbVerre
        '
        Me.cboNbVerre.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboNbVerre.Location = New System.Drawing.Point(195, 22)
        Me.cboNbVerre.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cboNbVerre.Name = "cboNbVerre"
        Me.cboNbVerre.Size = New System.Drawing.Size(120, 20)
        Me.cboNbVerre.TabIndex = 608
        '
        'pnlVerre
        '
        Me.pnlVerre.AntiAlias = False
        Me.pnlVerre.AutoScroll = True
        Me.pnlVerre.BackColor = System.Drawing.Color.Transparent
        Me.pnlVerre.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlVerre.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlVerre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.pnlVerre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pnlVerre.Location = New System.Drawing.Point(3, 67)
        Me.pnlVerre.Name = "pnlVerre"
        Me.pnlVerre.Size = New System.Drawing.Size(657, 183)
        Me.pnlVerre.Style.BackColor = System.Drawing.Color.Transparent
        Me.pnlVerre.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.pnlVerre.Style.BackColorGradientAngle = 90
        Me.pnlVerre.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.pnlVerre.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlVerre.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.pnlVerre.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.pnlVerre.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.pnlVerre.Style.CornerDiameter = 4
        Me.pnlVerre.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.pnlVerre.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.pnlVerre.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlVerre.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.pnlVerre.TabIndex = 495
        '
        'lblVitrage00
        '
        Me.lblVitrage00.AutoSize = True
        Me.lblVitrage00.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage00.BackgroundStyle.TextColor = System.Drawing.Color.Black
        Me.lblVitrage00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage00.Location = New System.Drawing.Point(22, 49)
        Me.lblVitrage00.Name = "lblVitrage00"
        Me.lblVitrage00.Size = New System.Drawing.Size(64, 16)
        Me.lblVitrage00.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage00.TabIndex = 606
        Me.lblVitrage00.Text = "Composant"
        '
        'pnlVerre_Film
        '
        Me.pnlVerre_Film.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.pnlVerre_Film.Location = New System.Drawing.Point(666, 19)
        Me.pnlVerre_Film.Name = "pnlVerre_Film"
        Me.pnlVerre_Film.Size = New System.Drawing.Size(308, 231)
        Me.pnlVerre_Film.TabIndex = 604
        '
        'lblNumberVitrage
        '
        Me.lblNumberVitrage.BackColor = System.Drawing.Color.Transparent
        Me.lblNumberVitrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberVitrage.Location = New System.Drawing.Point(37, 19)
        Me.lblNumberVitrage.Name = "lblNumberVitrage"
        Me.lblNumberVitrage.Size = New System.Drawing.Size(155, 23)
        Me.lblNumberVitrage.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblNumberVitrage.TabIndex = 602
        Me.lblNumberVitrage.Text = "Nombre de composants :"
        '
        'lblVitrage03
        '
        Me.lblVitrage03.AutoSize = True
        Me.lblVitrage03.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage03.Location = New System.Drawing.Point(504, 48)
        Me.lblVitrage03.Name = "lblVitrage03"
        Me.lblVitrage03.Size = New System.Drawing.Size(87, 16)
        Me.lblVitrage03.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage03.TabIndex = 601
        Me.lblVitrage03.Text = "Epaisseur (mm)"
        Me.lblVitrage03.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblVitrage03.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'lblVitrage02
        '
        Me.lblVitrage02.AutoSize = True
        Me.lblVitrage02.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage02.Location = New System.Drawing.Point(295, 48)
        Me.lblVitrage02.Name = "lblVitrage02"
        Me.lblVitrage02.Size = New System.Drawing.Size(76, 16)
        Me.lblVitrage02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage02.TabIndex = 600
        Me.lblVitrage02.Text = "   Désignation"
        '
        'lblVitrage01
        '
        Me.lblVitrage01.AutoSize = True
        Me.lblVitrage01.BackColor = System.Drawing.Color.Transparent
        Me.lblVitrage01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitrage01.Location = New System.Drawing.Point(140, 49)
        Me.lblVitrage01.Name = "lblVitrage01"
        Me.lblVitrage01.Size = New System.Drawing.Size(53, 16)
        Me.lblVitrage01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lblVitrage01.TabIndex = 599
        Me.lblVitrage01.Text = "Fabricant"
        '
        'frmGlassAssembly
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(996, 621)
        Me.Controls.Add(Me.pnlSpectral)
        Me.Controls.Add(Me.btnViewSpectralGrid)
        Me.Controls.Add(Me.cmdVerreFilm02)
        Me.Controls.Add(Me.cmdVerreFilm01)
        Me.Controls.Add(Me.cmdVerreFilm03)
        Me.Controls.Add(Me.cmdVerreFilm04)
        Me.Controls.Add(Me.cmdVerreFilm05)
        Me.Controls.Add(Me.FraVerreFilme01)
        Me.Controls.Add(Me.FraVerreFilme00)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmGlassAssembly"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Glass assembly"
        Me.FraVerreFilme01.ResumeLayout(False)
        Me.FraVerreFilme01.PerformLayout()
        CType(Me.T_grdCarEne_Vitrages03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraVerreFilme00.ResumeLayout(False)
        Me.FraVerreFilme00.PerformLayout()
        CType(Me.cboNbVerre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
