Partial Class frmCoupleVerreFilmCoucheConnue
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle21 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle18 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle32 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle19 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle34 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoupleVerreFilmCoucheConnue))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FraVerreFilme03 = New System.Windows.Forms.GroupBox
        Me.OptVerreFilm03 = New System.Windows.Forms.RadioButton
        Me.OptVerreFilm02 = New System.Windows.Forms.RadioButton
        Me.Shape1_11 = New System.Windows.Forms.Label
        Me.Shape1_05 = New System.Windows.Forms.Label
        Me.lblVerreFilm15 = New System.Windows.Forms.Label
        Me.lblVerreFilm14 = New System.Windows.Forms.Label
        Me.Shape1_06 = New System.Windows.Forms.Label
        Me.Shape1_04 = New System.Windows.Forms.Label
        Me.FraVerreFilme05 = New System.Windows.Forms.GroupBox
        Me.btnViewSpectral4 = New DevComponents.DotNetBar.ButtonX
        Me.T_grdVitrageInitEnrg05 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.T_grdVitrageInitLum05 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.lblVerreFilm17 = New System.Windows.Forms.Label
        Me.lblVerreFilm10 = New System.Windows.Forms.Label
        Me.FraVerreFilme04 = New System.Windows.Forms.GroupBox
        Me.btnViewSpectral3 = New DevComponents.DotNetBar.ButtonX
        Me.T_grdCarLum_Vitrages01 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.cboFabricant01 = New System.Windows.Forms.ComboBox
        Me.T_grdCarEne_Vitrages01 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.lblVerreFilm16 = New System.Windows.Forms.Label
        Me.lblVerreFilm07 = New System.Windows.Forms.Label
        Me.lblVerreFilm03 = New System.Windows.Forms.Label
        Me.lblVerreFilm12 = New System.Windows.Forms.Label
        Me.T_grdCarLum_Vitrages02 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.T_grdCarEne_Vitrages02 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.FraVerreFilme01 = New System.Windows.Forms.GroupBox
        Me.OptVerreFilm00 = New System.Windows.Forms.RadioButton
        Me.OptVerreFilm01 = New System.Windows.Forms.RadioButton
        Me.lblVerreFilm01 = New System.Windows.Forms.Label
        Me.lblVerreFilm00 = New System.Windows.Forms.Label
        Me.Shape1_00 = New System.Windows.Forms.Label
        Me.Shape1_01 = New System.Windows.Forms.Label
        Me.Shape1_02 = New System.Windows.Forms.Label
        Me.Shape1_03 = New System.Windows.Forms.Label
        Me.FraVerreFilme00 = New System.Windows.Forms.GroupBox
        Me.btnViewSpectral2 = New DevComponents.DotNetBar.ButtonX
        Me.btnViewSpectral1 = New DevComponents.DotNetBar.ButtonX
        Me.T_grdCarLum_Vitrages03 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.T_grdCarEne_Vitrages03 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.TxtCouche = New System.Windows.Forms.TextBox
        Me.cboFabricant02 = New System.Windows.Forms.ComboBox
        Me.cboFabricant03 = New System.Windows.Forms.ComboBox
        Me.lblVerreFilm13 = New System.Windows.Forms.Label
        Me.lblVerreFilm06 = New System.Windows.Forms.Label
        Me.lblVerreFilm05 = New System.Windows.Forms.Label
        Me.lblVerreFilm04 = New System.Windows.Forms.Label
        Me.lblVerreFilm02 = New System.Windows.Forms.Label
        Me.lblVerreFilm11 = New System.Windows.Forms.Label
        Me.lblVerreFilm08 = New System.Windows.Forms.Label
        Me.lblVerreFilm09 = New System.Windows.Forms.Label
        Me.cmdVerreFilm05 = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm04 = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm03 = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm01 = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm02 = New DevComponents.DotNetBar.ButtonX
        Me.pnlSpectral = New System.Windows.Forms.Panel
        Me.btnViewSpectralGrid = New DevComponents.DotNetBar.ButtonX
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FraVerreFilme03.SuspendLayout()
        Me.FraVerreFilme05.SuspendLayout()
        CType(Me.T_grdVitrageInitEnrg05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdVitrageInitLum05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraVerreFilme04.SuspendLayout()
        CType(Me.T_grdCarLum_Vitrages01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraVerreFilme01.SuspendLayout()
        Me.FraVerreFilme00.SuspendLayout()
        CType(Me.T_grdCarLum_Vitrages03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraVerreFilme03
        '
        Me.FraVerreFilme03.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm03)
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm02)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_11)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_05)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm15)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm14)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_06)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_04)
        Me.FraVerreFilme03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme03.Location = New System.Drawing.Point(504, 8)
        Me.FraVerreFilme03.Name = "FraVerreFilme03"
        Me.FraVerreFilme03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme03.Size = New System.Drawing.Size(257, 167)
        Me.FraVerreFilme03.TabIndex = 30
        Me.FraVerreFilme03.TabStop = False
        Me.FraVerreFilme03.Text = "Position finale de la couche"
        '
        'OptVerreFilm03
        '
        Me.OptVerreFilm03.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm03.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm03.Location = New System.Drawing.Point(149, 33)
        Me.OptVerreFilm03.Name = "OptVerreFilm03"
        Me.OptVerreFilm03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm03.Size = New System.Drawing.Size(65, 17)
        Me.OptVerreFilm03.TabIndex = 32
        Me.OptVerreFilm03.TabStop = True
        Me.OptVerreFilm03.Text = "Face 2"
        Me.OptVerreFilm03.UseVisualStyleBackColor = False
        '
        'OptVerreFilm02
        '
        Me.OptVerreFilm02.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm02.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm02.Location = New System.Drawing.Point(37, 33)
        Me.OptVerreFilm02.Name = "OptVerreFilm02"
        Me.OptVerreFilm02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm02.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm02.TabIndex = 31
        Me.OptVerreFilm02.TabStop = True
        Me.OptVerreFilm02.Text = "Face 1"
        Me.OptVerreFilm02.UseVisualStyleBackColor = False
        '
        'Shape1_11
        '
        Me.Shape1_11.BackColor = System.Drawing.Color.Red
        Me.Shape1_11.Location = New System.Drawing.Point(197, 57)
        Me.Shape1_11.Name = "Shape1_11"
        Me.Shape1_11.Size = New System.Drawing.Size(6, 90)
        Me.Shape1_11.TabIndex = 33
        '
        'Shape1_05
        '
        Me.Shape1_05.BackColor = System.Drawing.Color.Red
        Me.Shape1_05.Location = New System.Drawing.Point(56, 57)
        Me.Shape1_05.Name = "Shape1_05"
        Me.Shape1_05.Size = New System.Drawing.Size(6, 90)
        Me.Shape1_05.TabIndex = 34
        '
        'lblVerreFilm15
        '
        Me.lblVerreFilm15.AutoSize = True
        Me.lblVerreFilm15.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm15.Location = New System.Drawing.Point(65, 121)
        Me.lblVerreFilm15.Name = "lblVerreFilm15"
        Me.lblVerreFilm15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm15.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm15.TabIndex = 34
        Me.lblVerreFilm15.Text = "2"
        '
        'lblVerreFilm14
        '
        Me.lblVerreFilm14.AutoSize = True
        Me.lblVerreFilm14.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm14.Location = New System.Drawing.Point(185, 120)
        Me.lblVerreFilm14.Name = "lblVerreFilm14"
        Me.lblVerreFilm14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm14.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm14.TabIndex = 33
        Me.lblVerreFilm14.Text = "2"
        '
        'Shape1_06
        '
        Me.Shape1_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_06.Location = New System.Drawing.Point(61, 57)
        Me.Shape1_06.Name = "Shape1_06"
        Me.Shape1_06.Size = New System.Drawing.Size(17, 89)
        Me.Shape1_06.TabIndex = 35
        '
        'Shape1_04
        '
        Me.Shape1_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_04.Location = New System.Drawing.Point(181, 57)
        Me.Shape1_04.Name = "Shape1_04"
        Me.Shape1_04.Size = New System.Drawing.Size(17, 89)
        Me.Shape1_04.TabIndex = 36
        '
        'FraVerreFilme05
        '
        Me.FraVerreFilme05.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme05.Controls.Add(Me.btnViewSpectral4)
        Me.FraVerreFilme05.Controls.Add(Me.T_grdVitrageInitEnrg05)
        Me.FraVerreFilme05.Controls.Add(Me.T_grdVitrageInitLum05)
        Me.FraVerreFilme05.Controls.Add(Me.lblVerreFilm17)
        Me.FraVerreFilme05.Controls.Add(Me.lblVerreFilm10)
        Me.FraVerreFilme05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme05.Location = New System.Drawing.Point(8, 543)
        Me.FraVerreFilme05.Name = "FraVerreFilme05"
        Me.FraVerreFilme05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme05.Size = New System.Drawing.Size(994, 87)
        Me.FraVerreFilme05.TabIndex = 17
        Me.FraVerreFilme05.TabStop = False
        Me.FraVerreFilme05.Text = "Résultats"
        '
        'btnViewSpectral4
        '
        Me.btnViewSpectral4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewSpectral4.Location = New System.Drawing.Point(137, 40)
        Me.btnViewSpectral4.Name = "btnViewSpectral4"
        Me.btnViewSpectral4.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral4.TabIndex = 89
        Me.btnViewSpectral4.Text = "View"
        '
        'T_grdVitrageInitEnrg05
        '
        Me.T_grdVitrageInitEnrg05.AllowUserToResizeRows = False
        Me.T_grdVitrageInitEnrg05.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdVitrageInitEnrg05.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.T_grdVitrageInitEnrg05.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdVitrageInitEnrg05.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn40, Me.Column4, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdVitrageInitEnrg05.DefaultCellStyle = DataGridViewCellStyle22
        Me.T_grdVitrageInitEnrg05.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdVitrageInitEnrg05.Location = New System.Drawing.Point(218, 29)
        Me.T_grdVitrageInitEnrg05.Name = "T_grdVitrageInitEnrg05"
        Me.T_grdVitrageInitEnrg05.ReadOnly = True
        Me.T_grdVitrageInitEnrg05.RowHeadersVisible = False
        Me.T_grdVitrageInitEnrg05.RowHeadersWidth = 20
        Me.T_grdVitrageInitEnrg05.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdVitrageInitEnrg05.Size = New System.Drawing.Size(542, 48)
        Me.T_grdVitrageInitEnrg05.TabIndex = 85
        '
        'T_grdVitrageInitLum05
        '
        Me.T_grdVitrageInitLum05.AllowUserToResizeRows = False
        Me.T_grdVitrageInitLum05.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdVitrageInitLum05.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.T_grdVitrageInitLum05.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdVitrageInitLum05.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdVitrageInitLum05.DefaultCellStyle = DataGridViewCellStyle6
        Me.T_grdVitrageInitLum05.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdVitrageInitLum05.Location = New System.Drawing.Point(766, 29)
        Me.T_grdVitrageInitLum05.Name = "T_grdVitrageInitLum05"
        Me.T_grdVitrageInitLum05.ReadOnly = True
        Me.T_grdVitrageInitLum05.RowHeadersVisible = False
        Me.T_grdVitrageInitLum05.RowHeadersWidth = 20
        Me.T_grdVitrageInitLum05.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdVitrageInitLum05.Size = New System.Drawing.Size(222, 48)
        Me.T_grdVitrageInitLum05.TabIndex = 86
        '
        'lblVerreFilm17
        '
        Me.lblVerreFilm17.AutoSize = True
        Me.lblVerreFilm17.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm17.Location = New System.Drawing.Point(789, 13)
        Me.lblVerreFilm17.Name = "lblVerreFilm17"
        Me.lblVerreFilm17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm17.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm17.TabIndex = 44
        Me.lblVerreFilm17.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm10
        '
        Me.lblVerreFilm10.AutoSize = True
        Me.lblVerreFilm10.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm10.Location = New System.Drawing.Point(447, 13)
        Me.lblVerreFilm10.Name = "lblVerreFilm10"
        Me.lblVerreFilm10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm10.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm10.TabIndex = 41
        Me.lblVerreFilm10.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraVerreFilme04
        '
        Me.FraVerreFilme04.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme04.Controls.Add(Me.btnViewSpectral3)
        Me.FraVerreFilme04.Controls.Add(Me.T_grdCarLum_Vitrages01)
        Me.FraVerreFilme04.Controls.Add(Me.cboFabricant01)
        Me.FraVerreFilme04.Controls.Add(Me.T_grdCarEne_Vitrages01)
        Me.FraVerreFilme04.Controls.Add(Me.lblVerreFilm16)
        Me.FraVerreFilme04.Controls.Add(Me.lblVerreFilm07)
        Me.FraVerreFilme04.Controls.Add(Me.lblVerreFilm03)
        Me.FraVerreFilme04.Controls.Add(Me.lblVerreFilm12)
        Me.FraVerreFilme04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme04.Location = New System.Drawing.Point(6, 413)
        Me.FraVerreFilme04.Name = "FraVerreFilme04"
        Me.FraVerreFilme04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme04.Size = New System.Drawing.Size(996, 121)
        Me.FraVerreFilme04.TabIndex = 11
        Me.FraVerreFilme04.TabStop = False
        Me.FraVerreFilme04.Text = "Collage de la couche sur un nouveau verre support"
        '
        'btnViewSpectral3
        '
        Me.btnViewSpectral3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewSpectral3.Location = New System.Drawing.Point(139, 80)
        Me.btnViewSpectral3.Name = "btnViewSpectral3"
        Me.btnViewSpectral3.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral3.TabIndex = 89
        Me.btnViewSpectral3.Text = "View"
        '
        'T_grdCarLum_Vitrages01
        '
        Me.T_grdCarLum_Vitrages01.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages01.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.T_grdCarLum_Vitrages01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages01.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages01.DefaultCellStyle = DataGridViewCellStyle1
        Me.T_grdCarLum_Vitrages01.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages01.Location = New System.Drawing.Point(768, 67)
        Me.T_grdCarLum_Vitrages01.Name = "T_grdCarLum_Vitrages01"
        Me.T_grdCarLum_Vitrages01.ReadOnly = True
        Me.T_grdCarLum_Vitrages01.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages01.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages01.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages01.Size = New System.Drawing.Size(222, 48)
        Me.T_grdCarLum_Vitrages01.TabIndex = 84
        '
        'cboFabricant01
        '
        Me.cboFabricant01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant01.DropDownHeight = 300
        Me.cboFabricant01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant01.IntegralHeight = False
        Me.cboFabricant01.Location = New System.Drawing.Point(8, 80)
        Me.cboFabricant01.Name = "cboFabricant01"
        Me.cboFabricant01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant01.Size = New System.Drawing.Size(125, 21)
        Me.cboFabricant01.TabIndex = 24
        Me.cboFabricant01.Text = "GLASTRÖESCH"
        '
        'T_grdCarEne_Vitrages01
        '
        Me.T_grdCarEne_Vitrages01.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages01.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.T_grdCarEne_Vitrages01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages01.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn27, Me.Column3, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages01.DefaultCellStyle = DataGridViewCellStyle16
        Me.T_grdCarEne_Vitrages01.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages01.Location = New System.Drawing.Point(220, 67)
        Me.T_grdCarEne_Vitrages01.Name = "T_grdCarEne_Vitrages01"
        Me.T_grdCarEne_Vitrages01.ReadOnly = True
        Me.T_grdCarEne_Vitrages01.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages01.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages01.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages01.Size = New System.Drawing.Size(542, 48)
        Me.T_grdCarEne_Vitrages01.TabIndex = 83
        '
        'lblVerreFilm16
        '
        Me.lblVerreFilm16.AutoSize = True
        Me.lblVerreFilm16.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm16.Location = New System.Drawing.Point(791, 42)
        Me.lblVerreFilm16.Name = "lblVerreFilm16"
        Me.lblVerreFilm16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm16.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm16.TabIndex = 43
        Me.lblVerreFilm16.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm07
        '
        Me.lblVerreFilm07.AutoSize = True
        Me.lblVerreFilm07.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm07.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm07.Location = New System.Drawing.Point(447, 42)
        Me.lblVerreFilm07.Name = "lblVerreFilm07"
        Me.lblVerreFilm07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm07.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm07.TabIndex = 40
        Me.lblVerreFilm07.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm07.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm03
        '
        Me.lblVerreFilm03.AutoSize = True
        Me.lblVerreFilm03.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm03.Location = New System.Drawing.Point(8, 53)
        Me.lblVerreFilm03.Name = "lblVerreFilm03"
        Me.lblVerreFilm03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm03.Size = New System.Drawing.Size(116, 13)
        Me.lblVerreFilm03.TabIndex = 29
        Me.lblVerreFilm03.Text = "Nouveau verre support"
        '
        'lblVerreFilm12
        '
        Me.lblVerreFilm12.AutoSize = True
        Me.lblVerreFilm12.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm12.Location = New System.Drawing.Point(176, 83)
        Me.lblVerreFilm12.Name = "lblVerreFilm12"
        Me.lblVerreFilm12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm12.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm12.TabIndex = 27
        Me.lblVerreFilm12.Text = "2"
        '
        'T_grdCarLum_Vitrages02
        '
        Me.T_grdCarLum_Vitrages02.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages02.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.T_grdCarLum_Vitrages02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages02.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages02.DefaultCellStyle = DataGridViewCellStyle21
        Me.T_grdCarLum_Vitrages02.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages02.Location = New System.Drawing.Point(768, 165)
        Me.T_grdCarLum_Vitrages02.Name = "T_grdCarLum_Vitrages02"
        Me.T_grdCarLum_Vitrages02.ReadOnly = True
        Me.T_grdCarLum_Vitrages02.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages02.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages02.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages02.Size = New System.Drawing.Size(222, 48)
        Me.T_grdCarLum_Vitrages02.TabIndex = 82
        '
        'T_grdCarEne_Vitrages02
        '
        Me.T_grdCarEne_Vitrages02.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages02.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.T_grdCarEne_Vitrages02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages02.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn14, Me.Column2, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21})
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages02.DefaultCellStyle = DataGridViewCellStyle32
        Me.T_grdCarEne_Vitrages02.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages02.Location = New System.Drawing.Point(220, 165)
        Me.T_grdCarEne_Vitrages02.Name = "T_grdCarEne_Vitrages02"
        Me.T_grdCarEne_Vitrages02.ReadOnly = True
        Me.T_grdCarEne_Vitrages02.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages02.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages02.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages02.Size = New System.Drawing.Size(542, 48)
        Me.T_grdCarEne_Vitrages02.TabIndex = 81
        '
        'FraVerreFilme01
        '
        Me.FraVerreFilme01.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme01.Controls.Add(Me.OptVerreFilm00)
        Me.FraVerreFilme01.Controls.Add(Me.OptVerreFilm01)
        Me.FraVerreFilme01.Controls.Add(Me.lblVerreFilm01)
        Me.FraVerreFilme01.Controls.Add(Me.lblVerreFilm00)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_00)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_01)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_02)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_03)
        Me.FraVerreFilme01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme01.Location = New System.Drawing.Point(232, 8)
        Me.FraVerreFilme01.Name = "FraVerreFilme01"
        Me.FraVerreFilme01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme01.Size = New System.Drawing.Size(265, 168)
        Me.FraVerreFilme01.TabIndex = 3
        Me.FraVerreFilme01.TabStop = False
        Me.FraVerreFilme01.Text = "Position de la couche à extraire"
        '
        'OptVerreFilm00
        '
        Me.OptVerreFilm00.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm00.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm00.Location = New System.Drawing.Point(40, 33)
        Me.OptVerreFilm00.Name = "OptVerreFilm00"
        Me.OptVerreFilm00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm00.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm00.TabIndex = 5
        Me.OptVerreFilm00.TabStop = True
        Me.OptVerreFilm00.Text = "Face 1"
        Me.OptVerreFilm00.UseVisualStyleBackColor = False
        '
        'OptVerreFilm01
        '
        Me.OptVerreFilm01.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm01.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm01.Location = New System.Drawing.Point(160, 33)
        Me.OptVerreFilm01.Name = "OptVerreFilm01"
        Me.OptVerreFilm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm01.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm01.TabIndex = 4
        Me.OptVerreFilm01.TabStop = True
        Me.OptVerreFilm01.Text = "Face 2"
        Me.OptVerreFilm01.UseVisualStyleBackColor = False
        '
        'lblVerreFilm01
        '
        Me.lblVerreFilm01.AutoSize = True
        Me.lblVerreFilm01.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm01.Location = New System.Drawing.Point(189, 121)
        Me.lblVerreFilm01.Name = "lblVerreFilm01"
        Me.lblVerreFilm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm01.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm01.TabIndex = 10
        Me.lblVerreFilm01.Text = "1"
        '
        'lblVerreFilm00
        '
        Me.lblVerreFilm00.AutoSize = True
        Me.lblVerreFilm00.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm00.Location = New System.Drawing.Point(68, 121)
        Me.lblVerreFilm00.Name = "lblVerreFilm00"
        Me.lblVerreFilm00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm00.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm00.TabIndex = 9
        Me.lblVerreFilm00.Text = "1"
        '
        'Shape1_00
        '
        Me.Shape1_00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_00.Location = New System.Drawing.Point(184, 57)
        Me.Shape1_00.Name = "Shape1_00"
        Me.Shape1_00.Size = New System.Drawing.Size(17, 89)
        Me.Shape1_00.TabIndex = 11
        '
        'Shape1_01
        '
        Me.Shape1_01.BackColor = System.Drawing.Color.Red
        Me.Shape1_01.Location = New System.Drawing.Point(59, 57)
        Me.Shape1_01.Name = "Shape1_01"
        Me.Shape1_01.Size = New System.Drawing.Size(6, 90)
        Me.Shape1_01.TabIndex = 12
        '
        'Shape1_02
        '
        Me.Shape1_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_02.Location = New System.Drawing.Point(64, 57)
        Me.Shape1_02.Name = "Shape1_02"
        Me.Shape1_02.Size = New System.Drawing.Size(17, 89)
        Me.Shape1_02.TabIndex = 13
        '
        'Shape1_03
        '
        Me.Shape1_03.BackColor = System.Drawing.Color.Red
        Me.Shape1_03.Location = New System.Drawing.Point(200, 57)
        Me.Shape1_03.Name = "Shape1_03"
        Me.Shape1_03.Size = New System.Drawing.Size(7, 90)
        Me.Shape1_03.TabIndex = 14
        '
        'FraVerreFilme00
        '
        Me.FraVerreFilme00.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme00.Controls.Add(Me.btnViewSpectral2)
        Me.FraVerreFilme00.Controls.Add(Me.btnViewSpectral1)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarLum_Vitrages02)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarLum_Vitrages03)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarEne_Vitrages03)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarEne_Vitrages02)
        Me.FraVerreFilme00.Controls.Add(Me.TxtCouche)
        Me.FraVerreFilme00.Controls.Add(Me.cboFabricant02)
        Me.FraVerreFilme00.Controls.Add(Me.cboFabricant03)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm13)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm06)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm05)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm04)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm02)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm11)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm08)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm09)
        Me.FraVerreFilme00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme00.Location = New System.Drawing.Point(6, 183)
        Me.FraVerreFilme00.Name = "FraVerreFilme00"
        Me.FraVerreFilme00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme00.Size = New System.Drawing.Size(996, 225)
        Me.FraVerreFilme00.TabIndex = 0
        Me.FraVerreFilme00.TabStop = False
        Me.FraVerreFilme00.Text = "Caractéristique du verre à couche connu"
        '
        'btnViewSpectral2
        '
        Me.btnViewSpectral2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewSpectral2.Location = New System.Drawing.Point(140, 186)
        Me.btnViewSpectral2.Name = "btnViewSpectral2"
        Me.btnViewSpectral2.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral2.TabIndex = 88
        Me.btnViewSpectral2.Text = "View"
        '
        'btnViewSpectral1
        '
        Me.btnViewSpectral1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewSpectral1.Location = New System.Drawing.Point(139, 106)
        Me.btnViewSpectral1.Name = "btnViewSpectral1"
        Me.btnViewSpectral1.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral1.TabIndex = 87
        Me.btnViewSpectral1.Text = "View"
        '
        'T_grdCarLum_Vitrages03
        '
        Me.T_grdCarLum_Vitrages03.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages03.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.T_grdCarLum_Vitrages03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45})
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages03.DefaultCellStyle = DataGridViewCellStyle34
        Me.T_grdCarLum_Vitrages03.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages03.Location = New System.Drawing.Point(768, 93)
        Me.T_grdCarLum_Vitrages03.Name = "T_grdCarLum_Vitrages03"
        Me.T_grdCarLum_Vitrages03.ReadOnly = True
        Me.T_grdCarLum_Vitrages03.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages03.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages03.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages03.Size = New System.Drawing.Size(222, 48)
        Me.T_grdCarLum_Vitrages03.TabIndex = 80
        '
        'T_grdCarEne_Vitrages03
        '
        Me.T_grdCarEne_Vitrages03.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages03.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.T_grdCarEne_Vitrages03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages03.DefaultCellStyle = DataGridViewCellStyle5
        Me.T_grdCarEne_Vitrages03.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages03.Location = New System.Drawing.Point(220, 93)
        Me.T_grdCarEne_Vitrages03.Name = "T_grdCarEne_Vitrages03"
        Me.T_grdCarEne_Vitrages03.ReadOnly = True
        Me.T_grdCarEne_Vitrages03.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages03.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages03.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages03.Size = New System.Drawing.Size(542, 48)
        Me.T_grdCarEne_Vitrages03.TabIndex = 79
        '
        'TxtCouche
        '
        Me.TxtCouche.AcceptsReturn = True
        Me.TxtCouche.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCouche.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCouche.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCouche.Location = New System.Drawing.Point(232, 28)
        Me.TxtCouche.MaxLength = 0
        Me.TxtCouche.Name = "TxtCouche"
        Me.TxtCouche.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCouche.Size = New System.Drawing.Size(225, 20)
        Me.TxtCouche.TabIndex = 45
        '
        'cboFabricant02
        '
        Me.cboFabricant02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant02.DropDownHeight = 300
        Me.cboFabricant02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant02.IntegralHeight = False
        Me.cboFabricant02.Location = New System.Drawing.Point(8, 186)
        Me.cboFabricant02.Name = "cboFabricant02"
        Me.cboFabricant02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant02.Size = New System.Drawing.Size(125, 21)
        Me.cboFabricant02.TabIndex = 20
        Me.cboFabricant02.Text = "GLASTRÖESCH"
        '
        'cboFabricant03
        '
        Me.cboFabricant03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant03.DropDownHeight = 300
        Me.cboFabricant03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant03.IntegralHeight = False
        Me.cboFabricant03.Location = New System.Drawing.Point(8, 106)
        Me.cboFabricant03.Name = "cboFabricant03"
        Me.cboFabricant03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant03.Size = New System.Drawing.Size(125, 21)
        Me.cboFabricant03.TabIndex = 1
        Me.cboFabricant03.Text = "GLASTRÖESCH"
        '
        'lblVerreFilm13
        '
        Me.lblVerreFilm13.AutoSize = True
        Me.lblVerreFilm13.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm13.Location = New System.Drawing.Point(791, 146)
        Me.lblVerreFilm13.Name = "lblVerreFilm13"
        Me.lblVerreFilm13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm13.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm13.TabIndex = 42
        Me.lblVerreFilm13.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm06
        '
        Me.lblVerreFilm06.AutoSize = True
        Me.lblVerreFilm06.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm06.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm06.Location = New System.Drawing.Point(447, 146)
        Me.lblVerreFilm06.Name = "lblVerreFilm06"
        Me.lblVerreFilm06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm06.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm06.TabIndex = 39
        Me.lblVerreFilm06.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm06.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm05
        '
        Me.lblVerreFilm05.AutoSize = True
        Me.lblVerreFilm05.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm05.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm05.Location = New System.Drawing.Point(8, 150)
        Me.lblVerreFilm05.Name = "lblVerreFilm05"
        Me.lblVerreFilm05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm05.Size = New System.Drawing.Size(135, 13)
        Me.lblVerreFilm05.TabIndex = 36
        Me.lblVerreFilm05.Text = "Verre support de la couche"
        '
        'lblVerreFilm04
        '
        Me.lblVerreFilm04.AutoSize = True
        Me.lblVerreFilm04.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm04.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm04.Location = New System.Drawing.Point(8, 65)
        Me.lblVerreFilm04.Name = "lblVerreFilm04"
        Me.lblVerreFilm04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm04.Size = New System.Drawing.Size(116, 13)
        Me.lblVerreFilm04.TabIndex = 35
        Me.lblVerreFilm04.Text = "Verre à couche connu "
        Me.lblVerreFilm04.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm02
        '
        Me.lblVerreFilm02.AutoSize = True
        Me.lblVerreFilm02.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm02.Location = New System.Drawing.Point(16, 32)
        Me.lblVerreFilm02.Name = "lblVerreFilm02"
        Me.lblVerreFilm02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm02.Size = New System.Drawing.Size(146, 13)
        Me.lblVerreFilm02.TabIndex = 28
        Me.lblVerreFilm02.Text = "Nom de la couche à extraire :"
        '
        'lblVerreFilm11
        '
        Me.lblVerreFilm11.AutoSize = True
        Me.lblVerreFilm11.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm11.Location = New System.Drawing.Point(176, 189)
        Me.lblVerreFilm11.Name = "lblVerreFilm11"
        Me.lblVerreFilm11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm11.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm11.TabIndex = 23
        Me.lblVerreFilm11.Text = "1"
        '
        'lblVerreFilm08
        '
        Me.lblVerreFilm08.AutoSize = True
        Me.lblVerreFilm08.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm08.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm08.Location = New System.Drawing.Point(447, 64)
        Me.lblVerreFilm08.Name = "lblVerreFilm08"
        Me.lblVerreFilm08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm08.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm08.TabIndex = 7
        Me.lblVerreFilm08.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm08.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm09
        '
        Me.lblVerreFilm09.AutoSize = True
        Me.lblVerreFilm09.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm09.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm09.Location = New System.Drawing.Point(791, 65)
        Me.lblVerreFilm09.Name = "lblVerreFilm09"
        Me.lblVerreFilm09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm09.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm09.TabIndex = 8
        Me.lblVerreFilm09.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm09.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdVerreFilm05
        '
        Me.cmdVerreFilm05.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm05.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm05.Location = New System.Drawing.Point(213, 637)
        Me.cmdVerreFilm05.Name = "cmdVerreFilm05"
        Me.cmdVerreFilm05.Size = New System.Drawing.Size(233, 25)
        Me.cmdVerreFilm05.TabIndex = 90
        Me.cmdVerreFilm05.Text = "Enregistrement dans la base utilisateur"
        '
        'cmdVerreFilm04
        '
        Me.cmdVerreFilm04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm04.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm04.Location = New System.Drawing.Point(452, 637)
        Me.cmdVerreFilm04.Name = "cmdVerreFilm04"
        Me.cmdVerreFilm04.Size = New System.Drawing.Size(177, 25)
        Me.cmdVerreFilm04.TabIndex = 91
        Me.cmdVerreFilm04.Text = "Lancer calcul"
        '
        'cmdVerreFilm03
        '
        Me.cmdVerreFilm03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm03.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm03.Enabled = False
        Me.cmdVerreFilm03.Location = New System.Drawing.Point(635, 637)
        Me.cmdVerreFilm03.Name = "cmdVerreFilm03"
        Me.cmdVerreFilm03.Size = New System.Drawing.Size(177, 25)
        Me.cmdVerreFilm03.TabIndex = 92
        Me.cmdVerreFilm03.Text = "Impression note de calcul"
        '
        'cmdVerreFilm01
        '
        Me.cmdVerreFilm01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm01.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm01.Location = New System.Drawing.Point(818, 637)
        Me.cmdVerreFilm01.Name = "cmdVerreFilm01"
        Me.cmdVerreFilm01.Size = New System.Drawing.Size(89, 25)
        Me.cmdVerreFilm01.TabIndex = 93
        Me.cmdVerreFilm01.Text = "Annuler"
        '
        'cmdVerreFilm02
        '
        Me.cmdVerreFilm02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm02.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm02.Location = New System.Drawing.Point(913, 637)
        Me.cmdVerreFilm02.Name = "cmdVerreFilm02"
        Me.cmdVerreFilm02.Size = New System.Drawing.Size(89, 25)
        Me.cmdVerreFilm02.TabIndex = 94
        Me.cmdVerreFilm02.Text = "OK"
        '
        'pnlSpectral
        '
        Me.pnlSpectral.BackColor = System.Drawing.Color.White
        Me.pnlSpectral.Location = New System.Drawing.Point(70, 636)
        Me.pnlSpectral.Name = "pnlSpectral"
        Me.pnlSpectral.Size = New System.Drawing.Size(32, 36)
        Me.pnlSpectral.TabIndex = 96
        '
        'btnViewSpectralGrid
        '
        Me.btnViewSpectralGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectralGrid.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewSpectralGrid.Enabled = False
        Me.btnViewSpectralGrid.Location = New System.Drawing.Point(8, 637)
        Me.btnViewSpectralGrid.Name = "btnViewSpectralGrid"
        Me.btnViewSpectralGrid.Size = New System.Drawing.Size(199, 25)
        Me.btnViewSpectralGrid.TabIndex = 118
        Me.btnViewSpectralGrid.Text = "View spectral data"
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn41.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn42.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn43.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn44.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn45.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn10.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn11.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn12.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn13.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 180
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
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 180
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 90
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn15.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn16.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn17.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn18.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn19.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn20.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn21.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn22.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn23.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn24.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn25.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn26.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 180
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 90
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn28.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn29.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn30.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn31.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn32.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn33.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn34.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn35.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn36.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn37.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn38.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn39.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Width = 180
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 90
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn46.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn47.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn48.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn49.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn50.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn51.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn52.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        '
        'frmCoupleVerreFilmCoucheConnue
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1010, 674)
        Me.Controls.Add(Me.btnViewSpectralGrid)
        Me.Controls.Add(Me.pnlSpectral)
        Me.Controls.Add(Me.cmdVerreFilm02)
        Me.Controls.Add(Me.cmdVerreFilm01)
        Me.Controls.Add(Me.cmdVerreFilm03)
        Me.Controls.Add(Me.cmdVerreFilm04)
        Me.Controls.Add(Me.cmdVerreFilm05)
        Me.Controls.Add(Me.FraVerreFilme03)
        Me.Controls.Add(Me.FraVerreFilme05)
        Me.Controls.Add(Me.FraVerreFilme04)
        Me.Controls.Add(Me.FraVerreFilme01)
        Me.Controls.Add(Me.FraVerreFilme00)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCoupleVerreFilmCoucheConnue"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Coller une couche connue sur un nouveau verre"
        Me.FraVerreFilme03.ResumeLayout(False)
        Me.FraVerreFilme03.PerformLayout()
        Me.FraVerreFilme05.ResumeLayout(False)
        Me.FraVerreFilme05.PerformLayout()
        CType(Me.T_grdVitrageInitEnrg05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdVitrageInitLum05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraVerreFilme04.ResumeLayout(False)
        Me.FraVerreFilme04.PerformLayout()
        CType(Me.T_grdCarLum_Vitrages01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraVerreFilme01.ResumeLayout(False)
        Me.FraVerreFilme01.PerformLayout()
        Me.FraVerreFilme00.ResumeLayout(False)
        Me.FraVerreFilme00.PerformLayout()
        CType(Me.T_grdCarLum_Vitrages03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
