Partial Friend Class frmCoupleVerreFilmColle
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoupleVerreFilmColle))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FraVerreFilme03 = New System.Windows.Forms.GroupBox()
        Me.OptVerreFilm07 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm06 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm05 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm04 = New System.Windows.Forms.RadioButton()
        Me.Shape1_13 = New System.Windows.Forms.Label()
        Me.LblVerreFilm17 = New System.Windows.Forms.Label()
        Me.Shape1_14 = New System.Windows.Forms.Label()
        Me.Shape1_17 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Shape1_12 = New System.Windows.Forms.Label()
        Me.LblVerreFilm16 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Shape1_11 = New System.Windows.Forms.Label()
        Me.Shape1_05 = New System.Windows.Forms.Label()
        Me.LblVerreFilm15 = New System.Windows.Forms.Label()
        Me.LblVerreFilm14 = New System.Windows.Forms.Label()
        Me.Shape1_06 = New System.Windows.Forms.Label()
        Me.Shape1_04 = New System.Windows.Forms.Label()
        Me.Shape1_15 = New System.Windows.Forms.Label()
        Me.Shape1_16 = New System.Windows.Forms.Label()
        Me.FraVerreFilme04 = New System.Windows.Forms.GroupBox()
        Me.btnViewSpectral4 = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewSpectral3 = New DevComponents.DotNetBar.ButtonX()
        Me.T_grdCarLum_Vitrages00 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarEne_Vitrages00 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarLum_Vitrages01 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarEne_Vitrages01 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboFabricant01 = New System.Windows.Forms.ComboBox()
        Me.cboFabricant00 = New System.Windows.Forms.ComboBox()
        Me.LblVerreFilm24 = New System.Windows.Forms.Label()
        Me.LblVerreFilm23 = New System.Windows.Forms.Label()
        Me.LblVerreFilm22 = New System.Windows.Forms.Label()
        Me.LblVerreFilm21 = New System.Windows.Forms.Label()
        Me.LblVerreFilm20 = New System.Windows.Forms.Label()
        Me.LblVerreFilm03 = New System.Windows.Forms.Label()
        Me.LblVerreFilm12 = New System.Windows.Forms.Label()
        Me.FraVerreFilme02 = New System.Windows.Forms.GroupBox()
        Me.CbExistCouche = New System.Windows.Forms.ComboBox()
        Me.OptVerreFilm03 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm02 = New System.Windows.Forms.RadioButton()
        Me.LblVerreFilm07 = New System.Windows.Forms.Label()
        Me.LblVerreFilm06 = New System.Windows.Forms.Label()
        Me.LblVerreFilm05 = New System.Windows.Forms.Label()
        Me.LblVerreFilm04 = New System.Windows.Forms.Label()
        Me.Shape1_10 = New System.Windows.Forms.Label()
        Me.Shape1_09 = New System.Windows.Forms.Label()
        Me.Shape1_08 = New System.Windows.Forms.Label()
        Me.Shape1_07 = New System.Windows.Forms.Label()
        Me.FraVerreFilme01 = New System.Windows.Forms.GroupBox()
        Me.OptVerreFilm00 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm01 = New System.Windows.Forms.RadioButton()
        Me.LblVerreFilm01 = New System.Windows.Forms.Label()
        Me.LblVerreFilm00 = New System.Windows.Forms.Label()
        Me.Shape1_00 = New System.Windows.Forms.Label()
        Me.Shape1_01 = New System.Windows.Forms.Label()
        Me.Shape1_02 = New System.Windows.Forms.Label()
        Me.Shape1_03 = New System.Windows.Forms.Label()
        Me.FraVerreFilme00 = New System.Windows.Forms.GroupBox()
        Me.btnViewSpectral2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewSpectral1 = New DevComponents.DotNetBar.ButtonX()
        Me.T_grdCarEne_Vitrages03 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarLum_Vitrages02 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarLum_Vitrages03 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarEne_Vitrages02 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtNomFilm = New System.Windows.Forms.TextBox()
        Me.cboFabricant02 = New System.Windows.Forms.ComboBox()
        Me.cboFabricant03 = New System.Windows.Forms.ComboBox()
        Me.LblVerreFilm27 = New System.Windows.Forms.Label()
        Me.LblVerreFilm19 = New System.Windows.Forms.Label()
        Me.LblVerreFilm18 = New System.Windows.Forms.Label()
        Me.LblVerreFilm26 = New System.Windows.Forms.Label()
        Me.LblVerreFilm02 = New System.Windows.Forms.Label()
        Me.LblVerreFilm11 = New System.Windows.Forms.Label()
        Me.LblVerreFilm08 = New System.Windows.Forms.Label()
        Me.LblVerreFilm09 = New System.Windows.Forms.Label()
        Me.LblVerreFilm13 = New System.Windows.Forms.Label()
        Me.LblVerreFilm10 = New System.Windows.Forms.Label()
        Me.LblVerreFilm25 = New System.Windows.Forms.Label()
        Me.FraVerreFilme05 = New System.Windows.Forms.GroupBox()
        Me.btnViewSpectral5 = New DevComponents.DotNetBar.ButtonX()
        Me.grdVitrageInitLum05 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdVitrageInitEnrg05 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdVerreFilm05 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdVerreFilm04 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdVerreFilm03 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdVerreFilm01 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdVerreFilm02 = New DevComponents.DotNetBar.ButtonX()
        Me.pnlSpectral = New System.Windows.Forms.Panel()
        Me.btnViewSpectralGrid = New DevComponents.DotNetBar.ButtonX()
        Me.FraVerreFilme03.SuspendLayout()
        Me.FraVerreFilme04.SuspendLayout()
        CType(Me.T_grdCarLum_Vitrages00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraVerreFilme02.SuspendLayout()
        Me.FraVerreFilme01.SuspendLayout()
        Me.FraVerreFilme00.SuspendLayout()
        CType(Me.T_grdCarEne_Vitrages03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraVerreFilme05.SuspendLayout()
        CType(Me.grdVitrageInitLum05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVitrageInitEnrg05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraVerreFilme03
        '
        Me.FraVerreFilme03.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm07)
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm06)
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm05)
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm04)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_13)
        Me.FraVerreFilme03.Controls.Add(Me.LblVerreFilm17)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_14)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_17)
        Me.FraVerreFilme03.Controls.Add(Me.Line2)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_12)
        Me.FraVerreFilme03.Controls.Add(Me.LblVerreFilm16)
        Me.FraVerreFilme03.Controls.Add(Me.Line1)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_11)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_05)
        Me.FraVerreFilme03.Controls.Add(Me.LblVerreFilm15)
        Me.FraVerreFilme03.Controls.Add(Me.LblVerreFilm14)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_06)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_04)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_15)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_16)
        Me.FraVerreFilme03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme03.Location = New System.Drawing.Point(592, 7)
        Me.FraVerreFilme03.Name = "FraVerreFilme03"
        Me.FraVerreFilme03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme03.Size = New System.Drawing.Size(406, 153)
        Me.FraVerreFilme03.TabIndex = 41
        Me.FraVerreFilme03.TabStop = False
        Me.FraVerreFilme03.Text = "Position du film sur le nouveau support"
        '
        'OptVerreFilm07
        '
        Me.OptVerreFilm07.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.OptVerreFilm07.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm07.Location = New System.Drawing.Point(198, 59)
        Me.OptVerreFilm07.Name = "OptVerreFilm07"
        Me.OptVerreFilm07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm07.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm07.TabIndex = 47
        Me.OptVerreFilm07.TabStop = True
        Me.OptVerreFilm07.Text = "Face 1"
        Me.OptVerreFilm07.UseVisualStyleBackColor = False
        '
        'OptVerreFilm06
        '
        Me.OptVerreFilm06.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.OptVerreFilm06.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm06.Location = New System.Drawing.Point(310, 59)
        Me.OptVerreFilm06.Name = "OptVerreFilm06"
        Me.OptVerreFilm06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm06.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm06.TabIndex = 46
        Me.OptVerreFilm06.TabStop = True
        Me.OptVerreFilm06.Text = "Face 2"
        Me.OptVerreFilm06.UseVisualStyleBackColor = False
        '
        'OptVerreFilm05
        '
        Me.OptVerreFilm05.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.OptVerreFilm05.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm05.Location = New System.Drawing.Point(102, 59)
        Me.OptVerreFilm05.Name = "OptVerreFilm05"
        Me.OptVerreFilm05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm05.Size = New System.Drawing.Size(65, 17)
        Me.OptVerreFilm05.TabIndex = 43
        Me.OptVerreFilm05.TabStop = True
        Me.OptVerreFilm05.Text = "Face 2"
        Me.OptVerreFilm05.UseVisualStyleBackColor = False
        '
        'OptVerreFilm04
        '
        Me.OptVerreFilm04.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.OptVerreFilm04.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm04.Location = New System.Drawing.Point(22, 59)
        Me.OptVerreFilm04.Name = "OptVerreFilm04"
        Me.OptVerreFilm04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm04.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm04.TabIndex = 42
        Me.OptVerreFilm04.TabStop = True
        Me.OptVerreFilm04.Text = "Face 1"
        Me.OptVerreFilm04.UseVisualStyleBackColor = False
        '
        'Shape1_13
        '
        Me.Shape1_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Shape1_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_13.Location = New System.Drawing.Point(215, 80)
        Me.Shape1_13.Name = "Shape1_13"
        Me.Shape1_13.Size = New System.Drawing.Size(7, 67)
        Me.Shape1_13.TabIndex = 48
        '
        'LblVerreFilm17
        '
        Me.LblVerreFilm17.AutoSize = True
        Me.LblVerreFilm17.BackColor = System.Drawing.Color.Transparent
        Me.LblVerreFilm17.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm17.Location = New System.Drawing.Point(223, 123)
        Me.LblVerreFilm17.Name = "LblVerreFilm17"
        Me.LblVerreFilm17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm17.Size = New System.Drawing.Size(13, 13)
        Me.LblVerreFilm17.TabIndex = 61
        Me.LblVerreFilm17.Text = "2"
        '
        'Shape1_14
        '
        Me.Shape1_14.BackColor = System.Drawing.Color.Red
        Me.Shape1_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_14.Location = New System.Drawing.Point(235, 80)
        Me.Shape1_14.Name = "Shape1_14"
        Me.Shape1_14.Size = New System.Drawing.Size(6, 67)
        Me.Shape1_14.TabIndex = 62
        '
        'Shape1_17
        '
        Me.Shape1_17.BackColor = System.Drawing.Color.Red
        Me.Shape1_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_17.Location = New System.Drawing.Point(333, 78)
        Me.Shape1_17.Name = "Shape1_17"
        Me.Shape1_17.Size = New System.Drawing.Size(7, 67)
        Me.Shape1_17.TabIndex = 63
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(286, 38)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(1, 107)
        Me.Line2.TabIndex = 64
        '
        'Shape1_12
        '
        Me.Shape1_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Shape1_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_12.Location = New System.Drawing.Point(353, 78)
        Me.Shape1_12.Name = "Shape1_12"
        Me.Shape1_12.Size = New System.Drawing.Size(6, 67)
        Me.Shape1_12.TabIndex = 65
        '
        'LblVerreFilm16
        '
        Me.LblVerreFilm16.AutoSize = True
        Me.LblVerreFilm16.BackColor = System.Drawing.Color.Transparent
        Me.LblVerreFilm16.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm16.Location = New System.Drawing.Point(341, 123)
        Me.LblVerreFilm16.Name = "LblVerreFilm16"
        Me.LblVerreFilm16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm16.Size = New System.Drawing.Size(13, 13)
        Me.LblVerreFilm16.TabIndex = 48
        Me.LblVerreFilm16.Text = "2"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(174, 38)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(1, 109)
        Me.Line1.TabIndex = 66
        '
        'Shape1_11
        '
        Me.Shape1_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Shape1_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_11.Location = New System.Drawing.Point(142, 78)
        Me.Shape1_11.Name = "Shape1_11"
        Me.Shape1_11.Size = New System.Drawing.Size(7, 67)
        Me.Shape1_11.TabIndex = 67
        '
        'Shape1_05
        '
        Me.Shape1_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Shape1_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_05.Location = New System.Drawing.Point(41, 78)
        Me.Shape1_05.Name = "Shape1_05"
        Me.Shape1_05.Size = New System.Drawing.Size(6, 67)
        Me.Shape1_05.TabIndex = 68
        '
        'LblVerreFilm15
        '
        Me.LblVerreFilm15.AutoSize = True
        Me.LblVerreFilm15.BackColor = System.Drawing.Color.Transparent
        Me.LblVerreFilm15.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm15.Location = New System.Drawing.Point(49, 123)
        Me.LblVerreFilm15.Name = "LblVerreFilm15"
        Me.LblVerreFilm15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm15.Size = New System.Drawing.Size(13, 13)
        Me.LblVerreFilm15.TabIndex = 45
        Me.LblVerreFilm15.Text = "2"
        '
        'LblVerreFilm14
        '
        Me.LblVerreFilm14.AutoSize = True
        Me.LblVerreFilm14.BackColor = System.Drawing.Color.Transparent
        Me.LblVerreFilm14.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm14.Location = New System.Drawing.Point(130, 123)
        Me.LblVerreFilm14.Name = "LblVerreFilm14"
        Me.LblVerreFilm14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm14.Size = New System.Drawing.Size(13, 13)
        Me.LblVerreFilm14.TabIndex = 44
        Me.LblVerreFilm14.Text = "2"
        '
        'Shape1_06
        '
        Me.Shape1_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_06.Location = New System.Drawing.Point(46, 78)
        Me.Shape1_06.Name = "Shape1_06"
        Me.Shape1_06.Size = New System.Drawing.Size(17, 67)
        Me.Shape1_06.TabIndex = 69
        '
        'Shape1_04
        '
        Me.Shape1_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_04.Location = New System.Drawing.Point(126, 78)
        Me.Shape1_04.Name = "Shape1_04"
        Me.Shape1_04.Size = New System.Drawing.Size(17, 67)
        Me.Shape1_04.TabIndex = 70
        '
        'Shape1_15
        '
        Me.Shape1_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_15.Location = New System.Drawing.Point(336, 78)
        Me.Shape1_15.Name = "Shape1_15"
        Me.Shape1_15.Size = New System.Drawing.Size(17, 67)
        Me.Shape1_15.TabIndex = 71
        '
        'Shape1_16
        '
        Me.Shape1_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_16.Location = New System.Drawing.Point(218, 80)
        Me.Shape1_16.Name = "Shape1_16"
        Me.Shape1_16.Size = New System.Drawing.Size(17, 67)
        Me.Shape1_16.TabIndex = 72
        '
        'FraVerreFilme04
        '
        Me.FraVerreFilme04.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme04.Controls.Add(Me.btnViewSpectral4)
        Me.FraVerreFilme04.Controls.Add(Me.btnViewSpectral3)
        Me.FraVerreFilme04.Controls.Add(Me.T_grdCarLum_Vitrages00)
        Me.FraVerreFilme04.Controls.Add(Me.T_grdCarEne_Vitrages00)
        Me.FraVerreFilme04.Controls.Add(Me.T_grdCarLum_Vitrages01)
        Me.FraVerreFilme04.Controls.Add(Me.T_grdCarEne_Vitrages01)
        Me.FraVerreFilme04.Controls.Add(Me.cboFabricant01)
        Me.FraVerreFilme04.Controls.Add(Me.cboFabricant00)
        Me.FraVerreFilme04.Controls.Add(Me.LblVerreFilm24)
        Me.FraVerreFilme04.Controls.Add(Me.LblVerreFilm23)
        Me.FraVerreFilme04.Controls.Add(Me.LblVerreFilm22)
        Me.FraVerreFilme04.Controls.Add(Me.LblVerreFilm21)
        Me.FraVerreFilme04.Controls.Add(Me.LblVerreFilm20)
        Me.FraVerreFilme04.Controls.Add(Me.LblVerreFilm03)
        Me.FraVerreFilme04.Controls.Add(Me.LblVerreFilm12)
        Me.FraVerreFilme04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme04.Location = New System.Drawing.Point(4, 379)
        Me.FraVerreFilme04.Name = "FraVerreFilme04"
        Me.FraVerreFilme04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme04.Size = New System.Drawing.Size(994, 185)
        Me.FraVerreFilme04.TabIndex = 16
        Me.FraVerreFilme04.TabStop = False
        Me.FraVerreFilme04.Text = "Collage sur un nouveau verre support"
        '
        'btnViewSpectral4
        '
        Me.btnViewSpectral4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral4.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnViewSpectral4.Location = New System.Drawing.Point(138, 154)
        Me.btnViewSpectral4.Name = "btnViewSpectral4"
        Me.btnViewSpectral4.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral4.TabIndex = 90
        Me.btnViewSpectral4.Text = "View"
        '
        'btnViewSpectral3
        '
        Me.btnViewSpectral3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral3.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnViewSpectral3.Location = New System.Drawing.Point(138, 59)
        Me.btnViewSpectral3.Name = "btnViewSpectral3"
        Me.btnViewSpectral3.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral3.TabIndex = 89
        Me.btnViewSpectral3.Text = "View"
        '
        'T_grdCarLum_Vitrages00
        '
        Me.T_grdCarLum_Vitrages00.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages00.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.T_grdCarLum_Vitrages00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages00.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages00.DefaultCellStyle = DataGridViewCellStyle29
        Me.T_grdCarLum_Vitrages00.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages00.Location = New System.Drawing.Point(765, 129)
        Me.T_grdCarLum_Vitrages00.Name = "T_grdCarLum_Vitrages00"
        Me.T_grdCarLum_Vitrages00.ReadOnly = True
        Me.T_grdCarLum_Vitrages00.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages00.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages00.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages00.Size = New System.Drawing.Size(223, 48)
        Me.T_grdCarLum_Vitrages00.TabIndex = 87
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn48.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn49.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn50.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn51.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn52.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        '
        'T_grdCarEne_Vitrages00
        '
        Me.T_grdCarEne_Vitrages00.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages00.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.T_grdCarEne_Vitrages00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages00.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn35, Me.Column4, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47})
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages00.DefaultCellStyle = DataGridViewCellStyle31
        Me.T_grdCarEne_Vitrages00.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages00.Location = New System.Drawing.Point(219, 129)
        Me.T_grdCarEne_Vitrages00.Name = "T_grdCarEne_Vitrages00"
        Me.T_grdCarEne_Vitrages00.ReadOnly = True
        Me.T_grdCarEne_Vitrages00.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages00.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages00.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages00.Size = New System.Drawing.Size(544, 48)
        Me.T_grdCarEne_Vitrages00.TabIndex = 86
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Width = 180
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 90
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
        Me.DataGridViewTextBoxColumn40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn40.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn46.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn47.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        '
        'T_grdCarLum_Vitrages01
        '
        Me.T_grdCarLum_Vitrages01.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages01.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.T_grdCarLum_Vitrages01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages01.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26})
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages01.DefaultCellStyle = DataGridViewCellStyle33
        Me.T_grdCarLum_Vitrages01.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages01.Location = New System.Drawing.Point(765, 45)
        Me.T_grdCarLum_Vitrages01.Name = "T_grdCarLum_Vitrages01"
        Me.T_grdCarLum_Vitrages01.ReadOnly = True
        Me.T_grdCarLum_Vitrages01.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages01.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages01.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages01.Size = New System.Drawing.Size(223, 48)
        Me.T_grdCarLum_Vitrages01.TabIndex = 85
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
        'T_grdCarEne_Vitrages01
        '
        Me.T_grdCarEne_Vitrages01.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages01.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.T_grdCarEne_Vitrages01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages01.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn27, Me.Column3, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34})
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages01.DefaultCellStyle = DataGridViewCellStyle35
        Me.T_grdCarEne_Vitrages01.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages01.Location = New System.Drawing.Point(219, 45)
        Me.T_grdCarEne_Vitrages01.Name = "T_grdCarEne_Vitrages01"
        Me.T_grdCarEne_Vitrages01.ReadOnly = True
        Me.T_grdCarEne_Vitrages01.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages01.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages01.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages01.Size = New System.Drawing.Size(544, 48)
        Me.T_grdCarEne_Vitrages01.TabIndex = 84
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
        'cboFabricant01
        '
        Me.cboFabricant01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant01.DropDownHeight = 300
        Me.cboFabricant01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant01.IntegralHeight = False
        Me.cboFabricant01.Location = New System.Drawing.Point(8, 61)
        Me.cboFabricant01.Name = "cboFabricant01"
        Me.cboFabricant01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant01.Size = New System.Drawing.Size(125, 21)
        Me.cboFabricant01.TabIndex = 32
        Me.cboFabricant01.Text = "GLASTRÖESCH"
        '
        'cboFabricant00
        '
        Me.cboFabricant00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant00.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant00.DropDownHeight = 300
        Me.cboFabricant00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant00.IntegralHeight = False
        Me.cboFabricant00.Location = New System.Drawing.Point(8, 154)
        Me.cboFabricant00.Name = "cboFabricant00"
        Me.cboFabricant00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant00.Size = New System.Drawing.Size(125, 21)
        Me.cboFabricant00.TabIndex = 17
        Me.cboFabricant00.Text = "GLASTRÖESCH"
        '
        'LblVerreFilm24
        '
        Me.LblVerreFilm24.AutoSize = True
        Me.LblVerreFilm24.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm24.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm24.Location = New System.Drawing.Point(8, 96)
        Me.LblVerreFilm24.Name = "LblVerreFilm24"
        Me.LblVerreFilm24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm24.Size = New System.Drawing.Size(408, 13)
        Me.LblVerreFilm24.TabIndex = 59
        Me.LblVerreFilm24.Text = "Caractéristiques du  verre de base constituant le nouveau verre support sans couch" &
    "e"
        '
        'LblVerreFilm23
        '
        Me.LblVerreFilm23.AutoSize = True
        Me.LblVerreFilm23.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm23.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm23.Location = New System.Drawing.Point(800, 105)
        Me.LblVerreFilm23.Name = "LblVerreFilm23"
        Me.LblVerreFilm23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm23.Size = New System.Drawing.Size(141, 13)
        Me.LblVerreFilm23.TabIndex = 58
        Me.LblVerreFilm23.Text = "Caractéristiques Lumineuses"
        Me.LblVerreFilm23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVerreFilm22
        '
        Me.LblVerreFilm22.AutoSize = True
        Me.LblVerreFilm22.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm22.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm22.Location = New System.Drawing.Point(440, 105)
        Me.LblVerreFilm22.Name = "LblVerreFilm22"
        Me.LblVerreFilm22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm22.Size = New System.Drawing.Size(147, 13)
        Me.LblVerreFilm22.TabIndex = 57
        Me.LblVerreFilm22.Text = "Caractéristiques Energétiques"
        Me.LblVerreFilm22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVerreFilm21
        '
        Me.LblVerreFilm21.AutoSize = True
        Me.LblVerreFilm21.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm21.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm21.Location = New System.Drawing.Point(800, 21)
        Me.LblVerreFilm21.Name = "LblVerreFilm21"
        Me.LblVerreFilm21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm21.Size = New System.Drawing.Size(141, 13)
        Me.LblVerreFilm21.TabIndex = 56
        Me.LblVerreFilm21.Text = "Caractéristiques Lumineuses"
        Me.LblVerreFilm21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVerreFilm20
        '
        Me.LblVerreFilm20.AutoSize = True
        Me.LblVerreFilm20.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm20.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm20.Location = New System.Drawing.Point(447, 21)
        Me.LblVerreFilm20.Name = "LblVerreFilm20"
        Me.LblVerreFilm20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm20.Size = New System.Drawing.Size(147, 13)
        Me.LblVerreFilm20.TabIndex = 55
        Me.LblVerreFilm20.Text = "Caractéristiques Energétiques"
        Me.LblVerreFilm20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVerreFilm03
        '
        Me.LblVerreFilm03.AutoSize = True
        Me.LblVerreFilm03.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm03.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm03.Location = New System.Drawing.Point(6, 24)
        Me.LblVerreFilm03.Name = "LblVerreFilm03"
        Me.LblVerreFilm03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm03.Size = New System.Drawing.Size(207, 13)
        Me.LblVerreFilm03.TabIndex = 37
        Me.LblVerreFilm03.Text = "Caractéristiques du nouveau verre support"
        '
        'LblVerreFilm12
        '
        Me.LblVerreFilm12.AutoSize = True
        Me.LblVerreFilm12.BackColor = System.Drawing.Color.Transparent
        Me.LblVerreFilm12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm12.Location = New System.Drawing.Point(176, 64)
        Me.LblVerreFilm12.Name = "LblVerreFilm12"
        Me.LblVerreFilm12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm12.Size = New System.Drawing.Size(13, 13)
        Me.LblVerreFilm12.TabIndex = 35
        Me.LblVerreFilm12.Text = "2"
        '
        'FraVerreFilme02
        '
        Me.FraVerreFilme02.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme02.Controls.Add(Me.CbExistCouche)
        Me.FraVerreFilme02.Controls.Add(Me.OptVerreFilm03)
        Me.FraVerreFilme02.Controls.Add(Me.OptVerreFilm02)
        Me.FraVerreFilme02.Controls.Add(Me.LblVerreFilm07)
        Me.FraVerreFilme02.Controls.Add(Me.LblVerreFilm06)
        Me.FraVerreFilme02.Controls.Add(Me.LblVerreFilm05)
        Me.FraVerreFilme02.Controls.Add(Me.LblVerreFilm04)
        Me.FraVerreFilme02.Controls.Add(Me.Shape1_10)
        Me.FraVerreFilme02.Controls.Add(Me.Shape1_09)
        Me.FraVerreFilme02.Controls.Add(Me.Shape1_08)
        Me.FraVerreFilme02.Controls.Add(Me.Shape1_07)
        Me.FraVerreFilme02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme02.Location = New System.Drawing.Point(288, 8)
        Me.FraVerreFilme02.Name = "FraVerreFilme02"
        Me.FraVerreFilme02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme02.Size = New System.Drawing.Size(299, 151)
        Me.FraVerreFilme02.TabIndex = 9
        Me.FraVerreFilme02.TabStop = False
        Me.FraVerreFilme02.Text = "Description du verre support"
        '
        'CbExistCouche
        '
        Me.CbExistCouche.BackColor = System.Drawing.SystemColors.Window
        Me.CbExistCouche.Cursor = System.Windows.Forms.Cursors.Default
        Me.CbExistCouche.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CbExistCouche.Location = New System.Drawing.Point(192, 30)
        Me.CbExistCouche.Name = "CbExistCouche"
        Me.CbExistCouche.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CbExistCouche.Size = New System.Drawing.Size(73, 21)
        Me.CbExistCouche.TabIndex = 40
        '
        'OptVerreFilm03
        '
        Me.OptVerreFilm03.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.OptVerreFilm03.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm03.Location = New System.Drawing.Point(173, 59)
        Me.OptVerreFilm03.Name = "OptVerreFilm03"
        Me.OptVerreFilm03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm03.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm03.TabIndex = 11
        Me.OptVerreFilm03.TabStop = True
        Me.OptVerreFilm03.Text = "Face 2"
        Me.OptVerreFilm03.UseVisualStyleBackColor = False
        '
        'OptVerreFilm02
        '
        Me.OptVerreFilm02.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.OptVerreFilm02.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm02.Location = New System.Drawing.Point(53, 59)
        Me.OptVerreFilm02.Name = "OptVerreFilm02"
        Me.OptVerreFilm02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm02.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm02.TabIndex = 10
        Me.OptVerreFilm02.TabStop = True
        Me.OptVerreFilm02.Text = "Face 1"
        Me.OptVerreFilm02.UseVisualStyleBackColor = False
        '
        'LblVerreFilm07
        '
        Me.LblVerreFilm07.AutoSize = True
        Me.LblVerreFilm07.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm07.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm07.Location = New System.Drawing.Point(16, 38)
        Me.LblVerreFilm07.Name = "LblVerreFilm07"
        Me.LblVerreFilm07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm07.Size = New System.Drawing.Size(131, 13)
        Me.LblVerreFilm07.TabIndex = 39
        Me.LblVerreFilm07.Text = "le nouveau verre support :"
        Me.LblVerreFilm07.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVerreFilm06
        '
        Me.LblVerreFilm06.AutoSize = True
        Me.LblVerreFilm06.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm06.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm06.Location = New System.Drawing.Point(16, 22)
        Me.LblVerreFilm06.Name = "LblVerreFilm06"
        Me.LblVerreFilm06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm06.Size = New System.Drawing.Size(141, 13)
        Me.LblVerreFilm06.TabIndex = 38
        Me.LblVerreFilm06.Text = "Existence d'une couche sur "
        Me.LblVerreFilm06.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVerreFilm05
        '
        Me.LblVerreFilm05.AutoSize = True
        Me.LblVerreFilm05.BackColor = System.Drawing.Color.Transparent
        Me.LblVerreFilm05.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm05.Location = New System.Drawing.Point(201, 123)
        Me.LblVerreFilm05.Name = "LblVerreFilm05"
        Me.LblVerreFilm05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm05.Size = New System.Drawing.Size(13, 13)
        Me.LblVerreFilm05.TabIndex = 15
        Me.LblVerreFilm05.Text = "2"
        '
        'LblVerreFilm04
        '
        Me.LblVerreFilm04.AutoSize = True
        Me.LblVerreFilm04.BackColor = System.Drawing.Color.Transparent
        Me.LblVerreFilm04.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm04.Location = New System.Drawing.Point(82, 123)
        Me.LblVerreFilm04.Name = "LblVerreFilm04"
        Me.LblVerreFilm04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm04.Size = New System.Drawing.Size(13, 13)
        Me.LblVerreFilm04.TabIndex = 14
        Me.LblVerreFilm04.Text = "2"
        '
        'Shape1_10
        '
        Me.Shape1_10.BackColor = System.Drawing.Color.Red
        Me.Shape1_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_10.Location = New System.Drawing.Point(213, 78)
        Me.Shape1_10.Name = "Shape1_10"
        Me.Shape1_10.Size = New System.Drawing.Size(7, 67)
        Me.Shape1_10.TabIndex = 41
        '
        'Shape1_09
        '
        Me.Shape1_09.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_09.Location = New System.Drawing.Point(77, 78)
        Me.Shape1_09.Name = "Shape1_09"
        Me.Shape1_09.Size = New System.Drawing.Size(17, 67)
        Me.Shape1_09.TabIndex = 42
        '
        'Shape1_08
        '
        Me.Shape1_08.BackColor = System.Drawing.Color.Red
        Me.Shape1_08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_08.Location = New System.Drawing.Point(72, 78)
        Me.Shape1_08.Name = "Shape1_08"
        Me.Shape1_08.Size = New System.Drawing.Size(6, 67)
        Me.Shape1_08.TabIndex = 43
        '
        'Shape1_07
        '
        Me.Shape1_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_07.Location = New System.Drawing.Point(197, 78)
        Me.Shape1_07.Name = "Shape1_07"
        Me.Shape1_07.Size = New System.Drawing.Size(17, 67)
        Me.Shape1_07.TabIndex = 44
        '
        'FraVerreFilme01
        '
        Me.FraVerreFilme01.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme01.Controls.Add(Me.OptVerreFilm00)
        Me.FraVerreFilme01.Controls.Add(Me.OptVerreFilm01)
        Me.FraVerreFilme01.Controls.Add(Me.LblVerreFilm01)
        Me.FraVerreFilme01.Controls.Add(Me.LblVerreFilm00)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_00)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_01)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_02)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_03)
        Me.FraVerreFilme01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme01.Location = New System.Drawing.Point(4, 7)
        Me.FraVerreFilme01.Name = "FraVerreFilme01"
        Me.FraVerreFilme01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme01.Size = New System.Drawing.Size(273, 152)
        Me.FraVerreFilme01.TabIndex = 3
        Me.FraVerreFilme01.TabStop = False
        Me.FraVerreFilme01.Text = "Position du film à extraire"
        '
        'OptVerreFilm00
        '
        Me.OptVerreFilm00.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.OptVerreFilm00.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm00.Location = New System.Drawing.Point(39, 59)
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
        Me.OptVerreFilm01.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.OptVerreFilm01.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm01.Location = New System.Drawing.Point(159, 59)
        Me.OptVerreFilm01.Name = "OptVerreFilm01"
        Me.OptVerreFilm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm01.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm01.TabIndex = 4
        Me.OptVerreFilm01.TabStop = True
        Me.OptVerreFilm01.Text = "Face 2"
        Me.OptVerreFilm01.UseVisualStyleBackColor = False
        '
        'LblVerreFilm01
        '
        Me.LblVerreFilm01.AutoSize = True
        Me.LblVerreFilm01.BackColor = System.Drawing.Color.Transparent
        Me.LblVerreFilm01.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm01.Location = New System.Drawing.Point(187, 122)
        Me.LblVerreFilm01.Name = "LblVerreFilm01"
        Me.LblVerreFilm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm01.Size = New System.Drawing.Size(13, 13)
        Me.LblVerreFilm01.TabIndex = 13
        Me.LblVerreFilm01.Text = "1"
        '
        'LblVerreFilm00
        '
        Me.LblVerreFilm00.AutoSize = True
        Me.LblVerreFilm00.BackColor = System.Drawing.Color.Transparent
        Me.LblVerreFilm00.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm00.Location = New System.Drawing.Point(68, 124)
        Me.LblVerreFilm00.Name = "LblVerreFilm00"
        Me.LblVerreFilm00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm00.Size = New System.Drawing.Size(13, 13)
        Me.LblVerreFilm00.TabIndex = 12
        Me.LblVerreFilm00.Text = "1"
        '
        'Shape1_00
        '
        Me.Shape1_00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_00.Location = New System.Drawing.Point(183, 78)
        Me.Shape1_00.Name = "Shape1_00"
        Me.Shape1_00.Size = New System.Drawing.Size(17, 67)
        Me.Shape1_00.TabIndex = 14
        '
        'Shape1_01
        '
        Me.Shape1_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Shape1_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_01.Location = New System.Drawing.Point(58, 78)
        Me.Shape1_01.Name = "Shape1_01"
        Me.Shape1_01.Size = New System.Drawing.Size(6, 67)
        Me.Shape1_01.TabIndex = 15
        '
        'Shape1_02
        '
        Me.Shape1_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_02.Location = New System.Drawing.Point(63, 78)
        Me.Shape1_02.Name = "Shape1_02"
        Me.Shape1_02.Size = New System.Drawing.Size(17, 67)
        Me.Shape1_02.TabIndex = 16
        '
        'Shape1_03
        '
        Me.Shape1_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Shape1_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_03.Location = New System.Drawing.Point(199, 78)
        Me.Shape1_03.Name = "Shape1_03"
        Me.Shape1_03.Size = New System.Drawing.Size(7, 67)
        Me.Shape1_03.TabIndex = 17
        '
        'FraVerreFilme00
        '
        Me.FraVerreFilme00.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme00.Controls.Add(Me.btnViewSpectral2)
        Me.FraVerreFilme00.Controls.Add(Me.btnViewSpectral1)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarEne_Vitrages03)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarLum_Vitrages02)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarLum_Vitrages03)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarEne_Vitrages02)
        Me.FraVerreFilme00.Controls.Add(Me.TxtNomFilm)
        Me.FraVerreFilme00.Controls.Add(Me.cboFabricant02)
        Me.FraVerreFilme00.Controls.Add(Me.cboFabricant03)
        Me.FraVerreFilme00.Controls.Add(Me.LblVerreFilm27)
        Me.FraVerreFilme00.Controls.Add(Me.LblVerreFilm19)
        Me.FraVerreFilme00.Controls.Add(Me.LblVerreFilm18)
        Me.FraVerreFilme00.Controls.Add(Me.LblVerreFilm26)
        Me.FraVerreFilme00.Controls.Add(Me.LblVerreFilm02)
        Me.FraVerreFilme00.Controls.Add(Me.LblVerreFilm11)
        Me.FraVerreFilme00.Controls.Add(Me.LblVerreFilm08)
        Me.FraVerreFilme00.Controls.Add(Me.LblVerreFilm09)
        Me.FraVerreFilme00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme00.Location = New System.Drawing.Point(4, 166)
        Me.FraVerreFilme00.Name = "FraVerreFilme00"
        Me.FraVerreFilme00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme00.Size = New System.Drawing.Size(994, 206)
        Me.FraVerreFilme00.TabIndex = 0
        Me.FraVerreFilme00.TabStop = False
        Me.FraVerreFilme00.Text = "Caractéristique du couple Verre / Film connu"
        '
        'btnViewSpectral2
        '
        Me.btnViewSpectral2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral2.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnViewSpectral2.Location = New System.Drawing.Point(138, 173)
        Me.btnViewSpectral2.Name = "btnViewSpectral2"
        Me.btnViewSpectral2.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral2.TabIndex = 87
        Me.btnViewSpectral2.Text = "View"
        '
        'btnViewSpectral1
        '
        Me.btnViewSpectral1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral1.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnViewSpectral1.Location = New System.Drawing.Point(138, 84)
        Me.btnViewSpectral1.Name = "btnViewSpectral1"
        Me.btnViewSpectral1.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral1.TabIndex = 86
        Me.btnViewSpectral1.Text = "View"
        '
        'T_grdCarEne_Vitrages03
        '
        Me.T_grdCarEne_Vitrages03.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages03.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.T_grdCarEne_Vitrages03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages03.DefaultCellStyle = DataGridViewCellStyle2
        Me.T_grdCarEne_Vitrages03.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages03.Location = New System.Drawing.Point(219, 73)
        Me.T_grdCarEne_Vitrages03.Name = "T_grdCarEne_Vitrages03"
        Me.T_grdCarEne_Vitrages03.ReadOnly = True
        Me.T_grdCarEne_Vitrages03.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages03.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages03.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages03.Size = New System.Drawing.Size(544, 48)
        Me.T_grdCarEne_Vitrages03.TabIndex = 84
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
        'T_grdCarLum_Vitrages02
        '
        Me.T_grdCarLum_Vitrages02.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages02.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.T_grdCarLum_Vitrages02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages02.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages02.DefaultCellStyle = DataGridViewCellStyle4
        Me.T_grdCarLum_Vitrages02.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages02.Location = New System.Drawing.Point(765, 151)
        Me.T_grdCarLum_Vitrages02.Name = "T_grdCarLum_Vitrages02"
        Me.T_grdCarLum_Vitrages02.ReadOnly = True
        Me.T_grdCarLum_Vitrages02.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages02.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages02.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages02.Size = New System.Drawing.Size(222, 48)
        Me.T_grdCarLum_Vitrages02.TabIndex = 83
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn17.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn18.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn19.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn20.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn21.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'T_grdCarLum_Vitrages03
        '
        Me.T_grdCarLum_Vitrages03.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages03.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.T_grdCarLum_Vitrages03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages03.DefaultCellStyle = DataGridViewCellStyle6
        Me.T_grdCarLum_Vitrages03.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages03.Location = New System.Drawing.Point(765, 73)
        Me.T_grdCarLum_Vitrages03.Name = "T_grdCarLum_Vitrages03"
        Me.T_grdCarLum_Vitrages03.ReadOnly = True
        Me.T_grdCarLum_Vitrages03.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages03.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages03.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages03.Size = New System.Drawing.Size(222, 48)
        Me.T_grdCarLum_Vitrages03.TabIndex = 82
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
        'T_grdCarEne_Vitrages02
        '
        Me.T_grdCarEne_Vitrages02.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages02.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.T_grdCarEne_Vitrages02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages02.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.Column2, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages02.DefaultCellStyle = DataGridViewCellStyle8
        Me.T_grdCarEne_Vitrages02.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages02.Location = New System.Drawing.Point(219, 151)
        Me.T_grdCarEne_Vitrages02.Name = "T_grdCarEne_Vitrages02"
        Me.T_grdCarEne_Vitrages02.ReadOnly = True
        Me.T_grdCarEne_Vitrages02.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages02.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages02.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages02.Size = New System.Drawing.Size(544, 48)
        Me.T_grdCarEne_Vitrages02.TabIndex = 81
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 180
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 90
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
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn14.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn15.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn16.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'TxtNomFilm
        '
        Me.TxtNomFilm.AcceptsReturn = True
        Me.TxtNomFilm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNomFilm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNomFilm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNomFilm.Location = New System.Drawing.Point(128, 22)
        Me.TxtNomFilm.MaxLength = 0
        Me.TxtNomFilm.Name = "TxtNomFilm"
        Me.TxtNomFilm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNomFilm.Size = New System.Drawing.Size(226, 20)
        Me.TxtNomFilm.TabIndex = 62
        '
        'cboFabricant02
        '
        Me.cboFabricant02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant02.DropDownHeight = 300
        Me.cboFabricant02.Enabled = False
        Me.cboFabricant02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant02.IntegralHeight = False
        Me.cboFabricant02.Location = New System.Drawing.Point(7, 173)
        Me.cboFabricant02.Name = "cboFabricant02"
        Me.cboFabricant02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant02.Size = New System.Drawing.Size(125, 21)
        Me.cboFabricant02.TabIndex = 28
        Me.cboFabricant02.Text = "Verre générique"
        '
        'cboFabricant03
        '
        Me.cboFabricant03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant03.DropDownHeight = 300
        Me.cboFabricant03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant03.IntegralHeight = False
        Me.cboFabricant03.Location = New System.Drawing.Point(8, 86)
        Me.cboFabricant03.Name = "cboFabricant03"
        Me.cboFabricant03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant03.Size = New System.Drawing.Size(125, 21)
        Me.cboFabricant03.TabIndex = 1
        Me.cboFabricant03.Text = "GLASTRÖESCH"
        '
        'LblVerreFilm27
        '
        Me.LblVerreFilm27.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm27.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm27.Location = New System.Drawing.Point(8, 136)
        Me.LblVerreFilm27.Name = "LblVerreFilm27"
        Me.LblVerreFilm27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm27.Size = New System.Drawing.Size(273, 17)
        Me.LblVerreFilm27.TabIndex = 54
        Me.LblVerreFilm27.Text = "Caractéristiques du verre support"
        '
        'LblVerreFilm19
        '
        Me.LblVerreFilm19.AutoSize = True
        Me.LblVerreFilm19.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm19.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm19.Location = New System.Drawing.Point(447, 131)
        Me.LblVerreFilm19.Name = "LblVerreFilm19"
        Me.LblVerreFilm19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm19.Size = New System.Drawing.Size(147, 13)
        Me.LblVerreFilm19.TabIndex = 53
        Me.LblVerreFilm19.Text = "Caractéristiques Energétiques"
        Me.LblVerreFilm19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVerreFilm18
        '
        Me.LblVerreFilm18.AutoSize = True
        Me.LblVerreFilm18.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm18.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm18.Location = New System.Drawing.Point(800, 131)
        Me.LblVerreFilm18.Name = "LblVerreFilm18"
        Me.LblVerreFilm18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm18.Size = New System.Drawing.Size(141, 13)
        Me.LblVerreFilm18.TabIndex = 52
        Me.LblVerreFilm18.Text = "Caractéristiques Lumineuses"
        Me.LblVerreFilm18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVerreFilm26
        '
        Me.LblVerreFilm26.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm26.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm26.Location = New System.Drawing.Point(10, 52)
        Me.LblVerreFilm26.Name = "LblVerreFilm26"
        Me.LblVerreFilm26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm26.Size = New System.Drawing.Size(273, 17)
        Me.LblVerreFilm26.TabIndex = 51
        Me.LblVerreFilm26.Text = "Caractéristiques du Couple Verre/Film"
        '
        'LblVerreFilm02
        '
        Me.LblVerreFilm02.AutoSize = True
        Me.LblVerreFilm02.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm02.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm02.Location = New System.Drawing.Point(32, 27)
        Me.LblVerreFilm02.Name = "LblVerreFilm02"
        Me.LblVerreFilm02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm02.Size = New System.Drawing.Size(68, 13)
        Me.LblVerreFilm02.TabIndex = 36
        Me.LblVerreFilm02.Text = "Nom du film :"
        Me.LblVerreFilm02.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVerreFilm11
        '
        Me.LblVerreFilm11.AutoSize = True
        Me.LblVerreFilm11.BackColor = System.Drawing.Color.Transparent
        Me.LblVerreFilm11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm11.Location = New System.Drawing.Point(175, 176)
        Me.LblVerreFilm11.Name = "LblVerreFilm11"
        Me.LblVerreFilm11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm11.Size = New System.Drawing.Size(13, 13)
        Me.LblVerreFilm11.TabIndex = 31
        Me.LblVerreFilm11.Text = "1"
        '
        'LblVerreFilm08
        '
        Me.LblVerreFilm08.AutoSize = True
        Me.LblVerreFilm08.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm08.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm08.Location = New System.Drawing.Point(447, 53)
        Me.LblVerreFilm08.Name = "LblVerreFilm08"
        Me.LblVerreFilm08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm08.Size = New System.Drawing.Size(147, 13)
        Me.LblVerreFilm08.TabIndex = 7
        Me.LblVerreFilm08.Text = "Caractéristiques Energétiques"
        Me.LblVerreFilm08.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVerreFilm09
        '
        Me.LblVerreFilm09.AutoSize = True
        Me.LblVerreFilm09.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm09.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm09.Location = New System.Drawing.Point(800, 52)
        Me.LblVerreFilm09.Name = "LblVerreFilm09"
        Me.LblVerreFilm09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm09.Size = New System.Drawing.Size(141, 13)
        Me.LblVerreFilm09.TabIndex = 8
        Me.LblVerreFilm09.Text = "Caractéristiques Lumineuses"
        Me.LblVerreFilm09.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVerreFilm13
        '
        Me.LblVerreFilm13.AutoSize = True
        Me.LblVerreFilm13.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm13.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm13.Location = New System.Drawing.Point(8, 21)
        Me.LblVerreFilm13.Name = "LblVerreFilm13"
        Me.LblVerreFilm13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm13.Size = New System.Drawing.Size(229, 13)
        Me.LblVerreFilm13.TabIndex = 60
        Me.LblVerreFilm13.Text = "Caractéristiques du nouveau Couple Verre/Film"
        '
        'LblVerreFilm10
        '
        Me.LblVerreFilm10.AutoSize = True
        Me.LblVerreFilm10.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm10.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm10.Location = New System.Drawing.Point(447, 16)
        Me.LblVerreFilm10.Name = "LblVerreFilm10"
        Me.LblVerreFilm10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm10.Size = New System.Drawing.Size(147, 13)
        Me.LblVerreFilm10.TabIndex = 64
        Me.LblVerreFilm10.Text = "Caractéristiques Energétiques"
        Me.LblVerreFilm10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVerreFilm25
        '
        Me.LblVerreFilm25.AutoSize = True
        Me.LblVerreFilm25.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.LblVerreFilm25.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVerreFilm25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVerreFilm25.Location = New System.Drawing.Point(800, 16)
        Me.LblVerreFilm25.Name = "LblVerreFilm25"
        Me.LblVerreFilm25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVerreFilm25.Size = New System.Drawing.Size(141, 13)
        Me.LblVerreFilm25.TabIndex = 65
        Me.LblVerreFilm25.Text = "Caractéristiques Lumineuses"
        Me.LblVerreFilm25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraVerreFilme05
        '
        Me.FraVerreFilme05.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme05.Controls.Add(Me.btnViewSpectral5)
        Me.FraVerreFilme05.Controls.Add(Me.grdVitrageInitLum05)
        Me.FraVerreFilme05.Controls.Add(Me.grdVitrageInitEnrg05)
        Me.FraVerreFilme05.Controls.Add(Me.LblVerreFilm25)
        Me.FraVerreFilme05.Controls.Add(Me.LblVerreFilm10)
        Me.FraVerreFilme05.Controls.Add(Me.LblVerreFilm13)
        Me.FraVerreFilme05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FraVerreFilme05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme05.Location = New System.Drawing.Point(4, 568)
        Me.FraVerreFilme05.Name = "FraVerreFilme05"
        Me.FraVerreFilme05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme05.Size = New System.Drawing.Size(994, 98)
        Me.FraVerreFilme05.TabIndex = 25
        Me.FraVerreFilme05.TabStop = False
        Me.FraVerreFilme05.Text = "Résultats: Caractéristique du nouvel assemblage "
        '
        'btnViewSpectral5
        '
        Me.btnViewSpectral5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral5.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnViewSpectral5.Location = New System.Drawing.Point(138, 65)
        Me.btnViewSpectral5.Name = "btnViewSpectral5"
        Me.btnViewSpectral5.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral5.TabIndex = 91
        Me.btnViewSpectral5.Text = "View"
        '
        'grdVitrageInitLum05
        '
        Me.grdVitrageInitLum05.AllowUserToResizeRows = False
        Me.grdVitrageInitLum05.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdVitrageInitLum05.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.grdVitrageInitLum05.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdVitrageInitLum05.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdVitrageInitLum05.DefaultCellStyle = DataGridViewCellStyle10
        Me.grdVitrageInitLum05.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.grdVitrageInitLum05.Location = New System.Drawing.Point(765, 42)
        Me.grdVitrageInitLum05.Name = "grdVitrageInitLum05"
        Me.grdVitrageInitLum05.ReadOnly = True
        Me.grdVitrageInitLum05.RowHeadersVisible = False
        Me.grdVitrageInitLum05.RowHeadersWidth = 20
        Me.grdVitrageInitLum05.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grdVitrageInitLum05.Size = New System.Drawing.Size(222, 48)
        Me.grdVitrageInitLum05.TabIndex = 87
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn61.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn62.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn63.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn64.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn65.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        '
        'grdVitrageInitEnrg05
        '
        Me.grdVitrageInitEnrg05.AllowUserToResizeRows = False
        Me.grdVitrageInitEnrg05.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdVitrageInitEnrg05.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.grdVitrageInitEnrg05.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdVitrageInitEnrg05.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn53, Me.Column5, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdVitrageInitEnrg05.DefaultCellStyle = DataGridViewCellStyle13
        Me.grdVitrageInitEnrg05.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.grdVitrageInitEnrg05.Location = New System.Drawing.Point(219, 43)
        Me.grdVitrageInitEnrg05.Name = "grdVitrageInitEnrg05"
        Me.grdVitrageInitEnrg05.ReadOnly = True
        Me.grdVitrageInitEnrg05.RowHeadersVisible = False
        Me.grdVitrageInitEnrg05.RowHeadersWidth = 20
        Me.grdVitrageInitEnrg05.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grdVitrageInitEnrg05.Size = New System.Drawing.Size(544, 48)
        Me.grdVitrageInitEnrg05.TabIndex = 86
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Width = 180
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 90
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn54.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn55.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn56.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn57.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn58.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn59.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn60.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        '
        'cmdVerreFilm05
        '
        Me.cmdVerreFilm05.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm05.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.cmdVerreFilm05.Location = New System.Drawing.Point(217, 672)
        Me.cmdVerreFilm05.Name = "cmdVerreFilm05"
        Me.cmdVerreFilm05.Size = New System.Drawing.Size(225, 25)
        Me.cmdVerreFilm05.TabIndex = 64
        Me.cmdVerreFilm05.Text = "Enregistrement dans la base utilisateur"
        '
        'cmdVerreFilm04
        '
        Me.cmdVerreFilm04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm04.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.cmdVerreFilm04.Location = New System.Drawing.Point(448, 672)
        Me.cmdVerreFilm04.Name = "cmdVerreFilm04"
        Me.cmdVerreFilm04.Size = New System.Drawing.Size(177, 25)
        Me.cmdVerreFilm04.TabIndex = 65
        Me.cmdVerreFilm04.Text = "Lancer calcul"
        '
        'cmdVerreFilm03
        '
        Me.cmdVerreFilm03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm03.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.cmdVerreFilm03.Enabled = False
        Me.cmdVerreFilm03.Location = New System.Drawing.Point(631, 672)
        Me.cmdVerreFilm03.Name = "cmdVerreFilm03"
        Me.cmdVerreFilm03.Size = New System.Drawing.Size(177, 25)
        Me.cmdVerreFilm03.TabIndex = 66
        Me.cmdVerreFilm03.Text = "Impression note de calcul"
        '
        'cmdVerreFilm01
        '
        Me.cmdVerreFilm01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm01.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.cmdVerreFilm01.Location = New System.Drawing.Point(814, 672)
        Me.cmdVerreFilm01.Name = "cmdVerreFilm01"
        Me.cmdVerreFilm01.Size = New System.Drawing.Size(89, 25)
        Me.cmdVerreFilm01.TabIndex = 88
        Me.cmdVerreFilm01.Text = "Annuler"
        '
        'cmdVerreFilm02
        '
        Me.cmdVerreFilm02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm02.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.cmdVerreFilm02.Location = New System.Drawing.Point(909, 672)
        Me.cmdVerreFilm02.Name = "cmdVerreFilm02"
        Me.cmdVerreFilm02.Size = New System.Drawing.Size(89, 25)
        Me.cmdVerreFilm02.TabIndex = 89
        Me.cmdVerreFilm02.Text = "OK"
        '
        'pnlSpectral
        '
        Me.pnlSpectral.BackColor = System.Drawing.Color.White
        Me.pnlSpectral.Location = New System.Drawing.Point(17, 674)
        Me.pnlSpectral.Name = "pnlSpectral"
        Me.pnlSpectral.Size = New System.Drawing.Size(33, 24)
        Me.pnlSpectral.TabIndex = 91
        '
        'btnViewSpectralGrid
        '
        Me.btnViewSpectralGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectralGrid.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnViewSpectralGrid.Enabled = False
        Me.btnViewSpectralGrid.Location = New System.Drawing.Point(19, 672)
        Me.btnViewSpectralGrid.Name = "btnViewSpectralGrid"
        Me.btnViewSpectralGrid.Size = New System.Drawing.Size(192, 25)
        Me.btnViewSpectralGrid.TabIndex = 118
        Me.btnViewSpectralGrid.Text = "View spectral data"
        '
        'frmCoupleVerreFilmColle
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1004, 709)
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
        Me.Controls.Add(Me.FraVerreFilme02)
        Me.Controls.Add(Me.FraVerreFilme01)
        Me.Controls.Add(Me.FraVerreFilme00)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCoupleVerreFilmColle"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utiliser un film collé (Couple Verre / Film)"
        Me.FraVerreFilme03.ResumeLayout(False)
        Me.FraVerreFilme03.PerformLayout()
        Me.FraVerreFilme04.ResumeLayout(False)
        Me.FraVerreFilme04.PerformLayout()
        CType(Me.T_grdCarLum_Vitrages00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraVerreFilme02.ResumeLayout(False)
        Me.FraVerreFilme02.PerformLayout()
        Me.FraVerreFilme01.ResumeLayout(False)
        Me.FraVerreFilme01.PerformLayout()
        Me.FraVerreFilme00.ResumeLayout(False)
        Me.FraVerreFilme00.PerformLayout()
        CType(Me.T_grdCarEne_Vitrages03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraVerreFilme05.ResumeLayout(False)
        Me.FraVerreFilme05.PerformLayout()
        CType(Me.grdVitrageInitLum05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVitrageInitEnrg05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
