Partial Class frmCoupleVerreFilmRemplacerVerre
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoupleVerreFilmRemplacerVerre))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FraVerreFilme03 = New System.Windows.Forms.GroupBox()
        Me.OptVerreFilm10 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm11 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm09 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm08 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm07 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm06 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm05 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm04 = New System.Windows.Forms.RadioButton()
        Me.lblVerreFilm36 = New System.Windows.Forms.Label()
        Me.Line12 = New System.Windows.Forms.Label()
        Me.lblVerreFilm35 = New System.Windows.Forms.Label()
        Me.Shape1_36 = New System.Windows.Forms.Label()
        Me.Shape1_35 = New System.Windows.Forms.Label()
        Me.Shape1_34 = New System.Windows.Forms.Label()
        Me.Line11 = New System.Windows.Forms.Label()
        Me.lblVerreFilm33 = New System.Windows.Forms.Label()
        Me.lblVerreFilm16 = New System.Windows.Forms.Label()
        Me.Shape1_17 = New System.Windows.Forms.Label()
        Me.Shape1_15 = New System.Windows.Forms.Label()
        Me.Shape1_12 = New System.Windows.Forms.Label()
        Me.Shape1_30 = New System.Windows.Forms.Label()
        Me.Line10 = New System.Windows.Forms.Label()
        Me.lblVerreFilm34 = New System.Windows.Forms.Label()
        Me.Shape1_29 = New System.Windows.Forms.Label()
        Me.Line9 = New System.Windows.Forms.Label()
        Me.lblVerreFilm32 = New System.Windows.Forms.Label()
        Me.lblVerreFilm31 = New System.Windows.Forms.Label()
        Me.Shape1_28 = New System.Windows.Forms.Label()
        Me.lblVerreFilm30 = New System.Windows.Forms.Label()
        Me.lblVerreFilm29 = New System.Windows.Forms.Label()
        Me.Line8 = New System.Windows.Forms.Label()
        Me.Line7 = New System.Windows.Forms.Label()
        Me.lblVerreFilm28 = New System.Windows.Forms.Label()
        Me.Shape1_27 = New System.Windows.Forms.Label()
        Me.lblVerreFilm27 = New System.Windows.Forms.Label()
        Me.Shape1_26 = New System.Windows.Forms.Label()
        Me.Shape1_25 = New System.Windows.Forms.Label()
        Me.Shape1_24 = New System.Windows.Forms.Label()
        Me.lblVerreFilm26 = New System.Windows.Forms.Label()
        Me.lblVerreFilm25 = New System.Windows.Forms.Label()
        Me.Shape1_23 = New System.Windows.Forms.Label()
        Me.Shape1_22 = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.Line5 = New System.Windows.Forms.Label()
        Me.lblVerreFilm24 = New System.Windows.Forms.Label()
        Me.Shape1_21 = New System.Windows.Forms.Label()
        Me.lblVerreFilm22 = New System.Windows.Forms.Label()
        Me.Shape1_20 = New System.Windows.Forms.Label()
        Me.Shape1_16 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Shape1_14 = New System.Windows.Forms.Label()
        Me.lblVerreFilm17 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Shape1_11 = New System.Windows.Forms.Label()
        Me.Shape1_05 = New System.Windows.Forms.Label()
        Me.lblVerreFilm15 = New System.Windows.Forms.Label()
        Me.lblVerreFilm14 = New System.Windows.Forms.Label()
        Me.Shape1_06 = New System.Windows.Forms.Label()
        Me.Shape1_04 = New System.Windows.Forms.Label()
        Me.Shape1_13 = New System.Windows.Forms.Label()
        Me.Shape1_31 = New System.Windows.Forms.Label()
        Me.Shape1_32 = New System.Windows.Forms.Label()
        Me.Shape1_33 = New System.Windows.Forms.Label()
        Me.Shape1_37 = New System.Windows.Forms.Label()
        Me.FraVerreFilme05 = New System.Windows.Forms.GroupBox()
        Me.btnViewSpectral5 = New DevComponents.DotNetBar.ButtonX()
        Me.T_grdVitrageInitEnrg05 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdVitrageInitLum05 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblVerreFilm43 = New System.Windows.Forms.Label()
        Me.lblVerreFilm42 = New System.Windows.Forms.Label()
        Me.T_grdCarEne_Vitrages00 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarLum_Vitrages00 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FraVerreFilme04 = New System.Windows.Forms.GroupBox()
        Me.btnViewSpectral4 = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewSpectral3 = New DevComponents.DotNetBar.ButtonX()
        Me.T_grdCarEne_Vitrages01 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarLum_Vitrages01 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboFabricant01 = New System.Windows.Forms.ComboBox()
        Me.cboFabricant00 = New System.Windows.Forms.ComboBox()
        Me.lblVerreFilm41 = New System.Windows.Forms.Label()
        Me.lblVerreFilm40 = New System.Windows.Forms.Label()
        Me.lblVerreFilm39 = New System.Windows.Forms.Label()
        Me.lblVerreFilm38 = New System.Windows.Forms.Label()
        Me.lblVerreFilm03 = New System.Windows.Forms.Label()
        Me.lblVerreFilm20 = New System.Windows.Forms.Label()
        Me.T_grdCarEne_Vitrages02 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FraVerreFilme02 = New System.Windows.Forms.GroupBox()
        Me.CbExistCouche = New System.Windows.Forms.ComboBox()
        Me.OptVerreFilm03 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm02 = New System.Windows.Forms.RadioButton()
        Me.lblVerreFilm07 = New System.Windows.Forms.Label()
        Me.lblVerreFilm06 = New System.Windows.Forms.Label()
        Me.lblVerreFilm05 = New System.Windows.Forms.Label()
        Me.lblVerreFilm04 = New System.Windows.Forms.Label()
        Me.Shape1_10 = New System.Windows.Forms.Label()
        Me.Shape1_09 = New System.Windows.Forms.Label()
        Me.Shape1_08 = New System.Windows.Forms.Label()
        Me.Shape1_07 = New System.Windows.Forms.Label()
        Me.FraVerreFilme01 = New System.Windows.Forms.GroupBox()
        Me.OptVerreFilm00 = New System.Windows.Forms.RadioButton()
        Me.OptVerreFilm01 = New System.Windows.Forms.RadioButton()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.lblVerreFilm23 = New System.Windows.Forms.Label()
        Me.lblVerreFilm21 = New System.Windows.Forms.Label()
        Me.Shape1_18 = New System.Windows.Forms.Label()
        Me.lblVerreFilm01 = New System.Windows.Forms.Label()
        Me.lblVerreFilm00 = New System.Windows.Forms.Label()
        Me.Shape1_00 = New System.Windows.Forms.Label()
        Me.Shape1_01 = New System.Windows.Forms.Label()
        Me.Shape1_02 = New System.Windows.Forms.Label()
        Me.Shape1_3 = New System.Windows.Forms.Label()
        Me.Shape1_19 = New System.Windows.Forms.Label()
        Me.FraVerreFilme00 = New System.Windows.Forms.GroupBox()
        Me.btnViewSpectral2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewSpectral1 = New DevComponents.DotNetBar.ButtonX()
        Me.T_grdCarLum_Vitrages03 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarEne_Vitrages03 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Txt_Pressage_Feuill = New System.Windows.Forms.TextBox()
        Me.cboFabricant02 = New System.Windows.Forms.ComboBox()
        Me.T_grdCarLum_Vitrages02 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboFabricant03 = New System.Windows.Forms.ComboBox()
        Me.lblVerreFilm37 = New System.Windows.Forms.Label()
        Me.lblVerreFilm10 = New System.Windows.Forms.Label()
        Me.lblVerreFilm19 = New System.Windows.Forms.Label()
        Me.lblVerreFilm18 = New System.Windows.Forms.Label()
        Me.lblVerreFilm02 = New System.Windows.Forms.Label()
        Me.lblVerreFilm08 = New System.Windows.Forms.Label()
        Me.lblVerreFilm09 = New System.Windows.Forms.Label()
        Me.cmdVerreFilm05 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdVerreFilm04 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdVerreFilm03 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdVerreFilm01 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdVerreFilm02 = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewSpectralGrid = New DevComponents.DotNetBar.ButtonX()
        Me.pnlSpectral = New System.Windows.Forms.Panel()
        Me.lblVerreFilm44 = New System.Windows.Forms.Label()
        Me.lblVerreFilm45 = New System.Windows.Forms.Label()
        Me.lblVerreFilm46 = New System.Windows.Forms.Label()
        Me.FraVerreFilme03.SuspendLayout()
        Me.FraVerreFilme05.SuspendLayout()
        CType(Me.T_grdVitrageInitEnrg05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdVitrageInitLum05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraVerreFilme04.SuspendLayout()
        CType(Me.T_grdCarEne_Vitrages01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraVerreFilme02.SuspendLayout()
        Me.FraVerreFilme01.SuspendLayout()
        Me.FraVerreFilme00.SuspendLayout()
        CType(Me.T_grdCarLum_Vitrages03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraVerreFilme03
        '
        Me.FraVerreFilme03.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm10)
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm11)
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm09)
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm08)
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm07)
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm06)
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm05)
        Me.FraVerreFilme03.Controls.Add(Me.OptVerreFilm04)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm36)
        Me.FraVerreFilme03.Controls.Add(Me.Line12)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm35)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_36)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_35)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_34)
        Me.FraVerreFilme03.Controls.Add(Me.Line11)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm33)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm16)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_17)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_15)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_12)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_30)
        Me.FraVerreFilme03.Controls.Add(Me.Line10)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm34)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_29)
        Me.FraVerreFilme03.Controls.Add(Me.Line9)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm32)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm31)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_28)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm30)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm29)
        Me.FraVerreFilme03.Controls.Add(Me.Line8)
        Me.FraVerreFilme03.Controls.Add(Me.Line7)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm28)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_27)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm27)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_26)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_25)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_24)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm26)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm25)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_23)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_22)
        Me.FraVerreFilme03.Controls.Add(Me.Line6)
        Me.FraVerreFilme03.Controls.Add(Me.Line5)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm24)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_21)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm22)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_20)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_16)
        Me.FraVerreFilme03.Controls.Add(Me.Line2)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_14)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm17)
        Me.FraVerreFilme03.Controls.Add(Me.Line1)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_11)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_05)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm15)
        Me.FraVerreFilme03.Controls.Add(Me.lblVerreFilm14)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_06)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_04)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_13)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_31)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_32)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_33)
        Me.FraVerreFilme03.Controls.Add(Me.Shape1_37)
        Me.FraVerreFilme03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme03.Location = New System.Drawing.Point(545, 8)
        Me.FraVerreFilme03.Name = "FraVerreFilme03"
        Me.FraVerreFilme03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme03.Size = New System.Drawing.Size(440, 244)
        Me.FraVerreFilme03.TabIndex = 39
        Me.FraVerreFilme03.TabStop = False
        Me.FraVerreFilme03.Text = "Position du verre conservé"
        '
        'OptVerreFilm10
        '
        Me.OptVerreFilm10.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm10.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm10.Location = New System.Drawing.Point(354, 32)
        Me.OptVerreFilm10.Name = "OptVerreFilm10"
        Me.OptVerreFilm10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm10.Size = New System.Drawing.Size(65, 17)
        Me.OptVerreFilm10.TabIndex = 72
        Me.OptVerreFilm10.TabStop = True
        Me.OptVerreFilm10.Text = "Face 2"
        Me.OptVerreFilm10.UseVisualStyleBackColor = False
        '
        'OptVerreFilm11
        '
        Me.OptVerreFilm11.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm11.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm11.Location = New System.Drawing.Point(354, 142)
        Me.OptVerreFilm11.Name = "OptVerreFilm11"
        Me.OptVerreFilm11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm11.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm11.TabIndex = 71
        Me.OptVerreFilm11.TabStop = True
        Me.OptVerreFilm11.Text = "Face 2"
        Me.OptVerreFilm11.UseVisualStyleBackColor = False
        '
        'OptVerreFilm09
        '
        Me.OptVerreFilm09.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm09.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm09.Location = New System.Drawing.Point(218, 140)
        Me.OptVerreFilm09.Name = "OptVerreFilm09"
        Me.OptVerreFilm09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm09.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm09.TabIndex = 66
        Me.OptVerreFilm09.TabStop = True
        Me.OptVerreFilm09.Text = "Face1"
        Me.OptVerreFilm09.UseVisualStyleBackColor = False
        '
        'OptVerreFilm08
        '
        Me.OptVerreFilm08.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm08.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm08.Location = New System.Drawing.Point(217, 33)
        Me.OptVerreFilm08.Name = "OptVerreFilm08"
        Me.OptVerreFilm08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm08.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm08.TabIndex = 65
        Me.OptVerreFilm08.TabStop = True
        Me.OptVerreFilm08.Text = "Face1"
        Me.OptVerreFilm08.UseVisualStyleBackColor = False
        '
        'OptVerreFilm07
        '
        Me.OptVerreFilm07.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm07.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm07.Location = New System.Drawing.Point(105, 141)
        Me.OptVerreFilm07.Name = "OptVerreFilm07"
        Me.OptVerreFilm07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm07.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm07.TabIndex = 45
        Me.OptVerreFilm07.TabStop = True
        Me.OptVerreFilm07.Text = "Face 2"
        Me.OptVerreFilm07.UseVisualStyleBackColor = False
        '
        'OptVerreFilm06
        '
        Me.OptVerreFilm06.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm06.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm06.Location = New System.Drawing.Point(23, 140)
        Me.OptVerreFilm06.Name = "OptVerreFilm06"
        Me.OptVerreFilm06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm06.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm06.TabIndex = 44
        Me.OptVerreFilm06.TabStop = True
        Me.OptVerreFilm06.Text = "Face 1"
        Me.OptVerreFilm06.UseVisualStyleBackColor = False
        '
        'OptVerreFilm05
        '
        Me.OptVerreFilm05.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm05.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm05.Location = New System.Drawing.Point(105, 31)
        Me.OptVerreFilm05.Name = "OptVerreFilm05"
        Me.OptVerreFilm05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm05.Size = New System.Drawing.Size(65, 17)
        Me.OptVerreFilm05.TabIndex = 41
        Me.OptVerreFilm05.TabStop = True
        Me.OptVerreFilm05.Text = "Face 2"
        Me.OptVerreFilm05.UseVisualStyleBackColor = False
        '
        'OptVerreFilm04
        '
        Me.OptVerreFilm04.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm04.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm04.Location = New System.Drawing.Point(24, 30)
        Me.OptVerreFilm04.Name = "OptVerreFilm04"
        Me.OptVerreFilm04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm04.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm04.TabIndex = 40
        Me.OptVerreFilm04.TabStop = True
        Me.OptVerreFilm04.Text = "Face 1"
        Me.OptVerreFilm04.UseVisualStyleBackColor = False
        '
        'lblVerreFilm36
        '
        Me.lblVerreFilm36.AutoSize = True
        Me.lblVerreFilm36.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm36.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm36.Location = New System.Drawing.Point(396, 206)
        Me.lblVerreFilm36.Name = "lblVerreFilm36"
        Me.lblVerreFilm36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm36.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm36.TabIndex = 70
        Me.lblVerreFilm36.Text = "2"
        '
        'Line12
        '
        Me.Line12.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line12.Location = New System.Drawing.Point(386, 153)
        Me.Line12.Name = "Line12"
        Me.Line12.Size = New System.Drawing.Size(1, 89)
        Me.Line12.TabIndex = 73
        '
        'lblVerreFilm35
        '
        Me.lblVerreFilm35.AutoSize = True
        Me.lblVerreFilm35.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm35.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm35.Location = New System.Drawing.Point(374, 206)
        Me.lblVerreFilm35.Name = "lblVerreFilm35"
        Me.lblVerreFilm35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm35.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm35.TabIndex = 69
        Me.lblVerreFilm35.Text = "3"
        '
        'Shape1_36
        '
        Me.Shape1_36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_36.Location = New System.Drawing.Point(392, 171)
        Me.Shape1_36.Name = "Shape1_36"
        Me.Shape1_36.Size = New System.Drawing.Size(18, 60)
        Me.Shape1_36.TabIndex = 74
        '
        'Shape1_35
        '
        Me.Shape1_35.BackColor = System.Drawing.Color.Blue
        Me.Shape1_35.Location = New System.Drawing.Point(387, 171)
        Me.Shape1_35.Name = "Shape1_35"
        Me.Shape1_35.Size = New System.Drawing.Size(6, 61)
        Me.Shape1_35.TabIndex = 75
        '
        'Shape1_34
        '
        Me.Shape1_34.BackColor = System.Drawing.Color.Red
        Me.Shape1_34.Location = New System.Drawing.Point(365, 171)
        Me.Shape1_34.Name = "Shape1_34"
        Me.Shape1_34.Size = New System.Drawing.Size(6, 62)
        Me.Shape1_34.TabIndex = 76
        '
        'Line11
        '
        Me.Line11.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line11.Location = New System.Drawing.Point(385, 44)
        Me.Line11.Name = "Line11"
        Me.Line11.Size = New System.Drawing.Size(1, 89)
        Me.Line11.TabIndex = 77
        '
        'lblVerreFilm33
        '
        Me.lblVerreFilm33.AutoSize = True
        Me.lblVerreFilm33.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm33.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm33.Location = New System.Drawing.Point(394, 99)
        Me.lblVerreFilm33.Name = "lblVerreFilm33"
        Me.lblVerreFilm33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm33.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm33.TabIndex = 68
        Me.lblVerreFilm33.Text = "1"
        '
        'lblVerreFilm16
        '
        Me.lblVerreFilm16.AutoSize = True
        Me.lblVerreFilm16.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm16.Location = New System.Drawing.Point(373, 98)
        Me.lblVerreFilm16.Name = "lblVerreFilm16"
        Me.lblVerreFilm16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm16.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm16.TabIndex = 67
        Me.lblVerreFilm16.Text = "3"
        '
        'Shape1_17
        '
        Me.Shape1_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_17.Location = New System.Drawing.Point(390, 59)
        Me.Shape1_17.Name = "Shape1_17"
        Me.Shape1_17.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_17.TabIndex = 78
        '
        'Shape1_15
        '
        Me.Shape1_15.BackColor = System.Drawing.Color.Blue
        Me.Shape1_15.Location = New System.Drawing.Point(386, 59)
        Me.Shape1_15.Name = "Shape1_15"
        Me.Shape1_15.Size = New System.Drawing.Size(6, 61)
        Me.Shape1_15.TabIndex = 79
        '
        'Shape1_12
        '
        Me.Shape1_12.BackColor = System.Drawing.Color.Red
        Me.Shape1_12.Location = New System.Drawing.Point(364, 59)
        Me.Shape1_12.Name = "Shape1_12"
        Me.Shape1_12.Size = New System.Drawing.Size(6, 61)
        Me.Shape1_12.TabIndex = 80
        '
        'Shape1_30
        '
        Me.Shape1_30.BackColor = System.Drawing.Color.Blue
        Me.Shape1_30.Location = New System.Drawing.Point(249, 169)
        Me.Shape1_30.Name = "Shape1_30"
        Me.Shape1_30.Size = New System.Drawing.Size(6, 61)
        Me.Shape1_30.TabIndex = 81
        '
        'Line10
        '
        Me.Line10.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line10.Location = New System.Drawing.Point(253, 151)
        Me.Line10.Name = "Line10"
        Me.Line10.Size = New System.Drawing.Size(1, 89)
        Me.Line10.TabIndex = 82
        '
        'lblVerreFilm34
        '
        Me.lblVerreFilm34.AutoSize = True
        Me.lblVerreFilm34.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm34.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm34.Location = New System.Drawing.Point(257, 205)
        Me.lblVerreFilm34.Name = "lblVerreFilm34"
        Me.lblVerreFilm34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm34.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm34.TabIndex = 64
        Me.lblVerreFilm34.Text = "3"
        '
        'Shape1_29
        '
        Me.Shape1_29.BackColor = System.Drawing.Color.Red
        Me.Shape1_29.Location = New System.Drawing.Point(268, 169)
        Me.Shape1_29.Name = "Shape1_29"
        Me.Shape1_29.Size = New System.Drawing.Size(6, 61)
        Me.Shape1_29.TabIndex = 83
        '
        'Line9
        '
        Me.Line9.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line9.Location = New System.Drawing.Point(252, 42)
        Me.Line9.Name = "Line9"
        Me.Line9.Size = New System.Drawing.Size(1, 89)
        Me.Line9.TabIndex = 84
        '
        'lblVerreFilm32
        '
        Me.lblVerreFilm32.AutoSize = True
        Me.lblVerreFilm32.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm32.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm32.Location = New System.Drawing.Point(235, 95)
        Me.lblVerreFilm32.Name = "lblVerreFilm32"
        Me.lblVerreFilm32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm32.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm32.TabIndex = 63
        Me.lblVerreFilm32.Text = "1"
        '
        'lblVerreFilm31
        '
        Me.lblVerreFilm31.AutoSize = True
        Me.lblVerreFilm31.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm31.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm31.Location = New System.Drawing.Point(255, 95)
        Me.lblVerreFilm31.Name = "lblVerreFilm31"
        Me.lblVerreFilm31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm31.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm31.TabIndex = 62
        Me.lblVerreFilm31.Text = "3"
        '
        'Shape1_28
        '
        Me.Shape1_28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_28.Location = New System.Drawing.Point(231, 57)
        Me.Shape1_28.Name = "Shape1_28"
        Me.Shape1_28.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_28.TabIndex = 85
        '
        'lblVerreFilm30
        '
        Me.lblVerreFilm30.AutoSize = True
        Me.lblVerreFilm30.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm30.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm30.Location = New System.Drawing.Point(123, 207)
        Me.lblVerreFilm30.Name = "lblVerreFilm30"
        Me.lblVerreFilm30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm30.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm30.TabIndex = 61
        Me.lblVerreFilm30.Text = "3"
        '
        'lblVerreFilm29
        '
        Me.lblVerreFilm29.AutoSize = True
        Me.lblVerreFilm29.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm29.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm29.Location = New System.Drawing.Point(62, 209)
        Me.lblVerreFilm29.Name = "lblVerreFilm29"
        Me.lblVerreFilm29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm29.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm29.TabIndex = 60
        Me.lblVerreFilm29.Text = "3"
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line8.Location = New System.Drawing.Point(135, 157)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(1, 82)
        Me.Line8.TabIndex = 86
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line7.Location = New System.Drawing.Point(58, 157)
        Me.Line7.Name = "Line7"
        Me.Line7.Size = New System.Drawing.Size(1, 84)
        Me.Line7.TabIndex = 87
        '
        'lblVerreFilm28
        '
        Me.lblVerreFilm28.AutoSize = True
        Me.lblVerreFilm28.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm28.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm28.Location = New System.Drawing.Point(145, 207)
        Me.lblVerreFilm28.Name = "lblVerreFilm28"
        Me.lblVerreFilm28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm28.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm28.TabIndex = 59
        Me.lblVerreFilm28.Text = "2"
        '
        'Shape1_27
        '
        Me.Shape1_27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_27.Location = New System.Drawing.Point(141, 168)
        Me.Shape1_27.Name = "Shape1_27"
        Me.Shape1_27.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_27.TabIndex = 88
        '
        'lblVerreFilm27
        '
        Me.lblVerreFilm27.AutoSize = True
        Me.lblVerreFilm27.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm27.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm27.Location = New System.Drawing.Point(40, 209)
        Me.lblVerreFilm27.Name = "lblVerreFilm27"
        Me.lblVerreFilm27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm27.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm27.TabIndex = 58
        Me.lblVerreFilm27.Text = "2"
        '
        'Shape1_26
        '
        Me.Shape1_26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_26.Location = New System.Drawing.Point(36, 168)
        Me.Shape1_26.Name = "Shape1_26"
        Me.Shape1_26.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_26.TabIndex = 89
        '
        'Shape1_25
        '
        Me.Shape1_25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_25.Location = New System.Drawing.Point(119, 168)
        Me.Shape1_25.Name = "Shape1_25"
        Me.Shape1_25.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_25.TabIndex = 90
        '
        'Shape1_24
        '
        Me.Shape1_24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_24.Location = New System.Drawing.Point(58, 168)
        Me.Shape1_24.Name = "Shape1_24"
        Me.Shape1_24.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_24.TabIndex = 91
        '
        'lblVerreFilm26
        '
        Me.lblVerreFilm26.AutoSize = True
        Me.lblVerreFilm26.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm26.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm26.Location = New System.Drawing.Point(123, 178)
        Me.lblVerreFilm26.Name = "lblVerreFilm26"
        Me.lblVerreFilm26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm26.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm26.TabIndex = 57
        Me.lblVerreFilm26.Text = "3"
        '
        'lblVerreFilm25
        '
        Me.lblVerreFilm25.AutoSize = True
        Me.lblVerreFilm25.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm25.Location = New System.Drawing.Point(62, 179)
        Me.lblVerreFilm25.Name = "lblVerreFilm25"
        Me.lblVerreFilm25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm25.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm25.TabIndex = 56
        Me.lblVerreFilm25.Text = "3"
        '
        'Shape1_23
        '
        Me.Shape1_23.BackColor = System.Drawing.Color.Blue
        Me.Shape1_23.Location = New System.Drawing.Point(53, 168)
        Me.Shape1_23.Name = "Shape1_23"
        Me.Shape1_23.Size = New System.Drawing.Size(6, 61)
        Me.Shape1_23.TabIndex = 92
        '
        'Shape1_22
        '
        Me.Shape1_22.BackColor = System.Drawing.Color.Blue
        Me.Shape1_22.Location = New System.Drawing.Point(135, 168)
        Me.Shape1_22.Name = "Shape1_22"
        Me.Shape1_22.Size = New System.Drawing.Size(7, 61)
        Me.Shape1_22.TabIndex = 93
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Location = New System.Drawing.Point(134, 48)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(1, 82)
        Me.Line6.TabIndex = 94
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(57, 48)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(1, 84)
        Me.Line5.TabIndex = 95
        '
        'lblVerreFilm24
        '
        Me.lblVerreFilm24.AutoSize = True
        Me.lblVerreFilm24.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm24.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm24.Location = New System.Drawing.Point(144, 98)
        Me.lblVerreFilm24.Name = "lblVerreFilm24"
        Me.lblVerreFilm24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm24.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm24.TabIndex = 55
        Me.lblVerreFilm24.Text = "1"
        '
        'Shape1_21
        '
        Me.Shape1_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_21.Location = New System.Drawing.Point(140, 59)
        Me.Shape1_21.Name = "Shape1_21"
        Me.Shape1_21.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_21.TabIndex = 96
        '
        'lblVerreFilm22
        '
        Me.lblVerreFilm22.AutoSize = True
        Me.lblVerreFilm22.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm22.Location = New System.Drawing.Point(39, 99)
        Me.lblVerreFilm22.Name = "lblVerreFilm22"
        Me.lblVerreFilm22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm22.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm22.TabIndex = 54
        Me.lblVerreFilm22.Text = "1"
        '
        'Shape1_20
        '
        Me.Shape1_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_20.Location = New System.Drawing.Point(35, 59)
        Me.Shape1_20.Name = "Shape1_20"
        Me.Shape1_20.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_20.TabIndex = 97
        '
        'Shape1_16
        '
        Me.Shape1_16.BackColor = System.Drawing.Color.Red
        Me.Shape1_16.Location = New System.Drawing.Point(267, 57)
        Me.Shape1_16.Name = "Shape1_16"
        Me.Shape1_16.Size = New System.Drawing.Size(6, 61)
        Me.Shape1_16.TabIndex = 98
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(309, 26)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(1, 206)
        Me.Line2.TabIndex = 99
        '
        'Shape1_14
        '
        Me.Shape1_14.BackColor = System.Drawing.Color.Blue
        Me.Shape1_14.Location = New System.Drawing.Point(248, 57)
        Me.Shape1_14.Name = "Shape1_14"
        Me.Shape1_14.Size = New System.Drawing.Size(6, 61)
        Me.Shape1_14.TabIndex = 100
        '
        'lblVerreFilm17
        '
        Me.lblVerreFilm17.AutoSize = True
        Me.lblVerreFilm17.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm17.Location = New System.Drawing.Point(236, 205)
        Me.lblVerreFilm17.Name = "lblVerreFilm17"
        Me.lblVerreFilm17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm17.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm17.TabIndex = 46
        Me.lblVerreFilm17.Text = "2"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(188, 30)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(1, 203)
        Me.Line1.TabIndex = 101
        '
        'Shape1_11
        '
        Me.Shape1_11.BackColor = System.Drawing.Color.Blue
        Me.Shape1_11.Location = New System.Drawing.Point(134, 59)
        Me.Shape1_11.Name = "Shape1_11"
        Me.Shape1_11.Size = New System.Drawing.Size(7, 61)
        Me.Shape1_11.TabIndex = 102
        '
        'Shape1_05
        '
        Me.Shape1_05.BackColor = System.Drawing.Color.Blue
        Me.Shape1_05.Location = New System.Drawing.Point(52, 59)
        Me.Shape1_05.Name = "Shape1_05"
        Me.Shape1_05.Size = New System.Drawing.Size(6, 61)
        Me.Shape1_05.TabIndex = 103
        '
        'lblVerreFilm15
        '
        Me.lblVerreFilm15.AutoSize = True
        Me.lblVerreFilm15.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm15.Location = New System.Drawing.Point(61, 99)
        Me.lblVerreFilm15.Name = "lblVerreFilm15"
        Me.lblVerreFilm15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm15.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm15.TabIndex = 43
        Me.lblVerreFilm15.Text = "3"
        '
        'lblVerreFilm14
        '
        Me.lblVerreFilm14.AutoSize = True
        Me.lblVerreFilm14.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm14.Location = New System.Drawing.Point(122, 98)
        Me.lblVerreFilm14.Name = "lblVerreFilm14"
        Me.lblVerreFilm14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm14.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm14.TabIndex = 42
        Me.lblVerreFilm14.Text = "3"
        '
        'Shape1_06
        '
        Me.Shape1_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_06.Location = New System.Drawing.Point(57, 59)
        Me.Shape1_06.Name = "Shape1_06"
        Me.Shape1_06.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_06.TabIndex = 104
        '
        'Shape1_04
        '
        Me.Shape1_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_04.Location = New System.Drawing.Point(118, 59)
        Me.Shape1_04.Name = "Shape1_04"
        Me.Shape1_04.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_04.TabIndex = 105
        '
        'Shape1_13
        '
        Me.Shape1_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_13.Location = New System.Drawing.Point(250, 57)
        Me.Shape1_13.Name = "Shape1_13"
        Me.Shape1_13.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_13.TabIndex = 106
        '
        'Shape1_31
        '
        Me.Shape1_31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_31.Location = New System.Drawing.Point(253, 169)
        Me.Shape1_31.Name = "Shape1_31"
        Me.Shape1_31.Size = New System.Drawing.Size(16, 60)
        Me.Shape1_31.TabIndex = 107
        '
        'Shape1_32
        '
        Me.Shape1_32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_32.Location = New System.Drawing.Point(232, 169)
        Me.Shape1_32.Name = "Shape1_32"
        Me.Shape1_32.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_32.TabIndex = 108
        '
        'Shape1_33
        '
        Me.Shape1_33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_33.Location = New System.Drawing.Point(369, 59)
        Me.Shape1_33.Name = "Shape1_33"
        Me.Shape1_33.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_33.TabIndex = 109
        '
        'Shape1_37
        '
        Me.Shape1_37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_37.Location = New System.Drawing.Point(370, 171)
        Me.Shape1_37.Name = "Shape1_37"
        Me.Shape1_37.Size = New System.Drawing.Size(17, 60)
        Me.Shape1_37.TabIndex = 110
        '
        'FraVerreFilme05
        '
        Me.FraVerreFilme05.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme05.Controls.Add(Me.btnViewSpectral5)
        Me.FraVerreFilme05.Controls.Add(Me.T_grdVitrageInitEnrg05)
        Me.FraVerreFilme05.Controls.Add(Me.T_grdVitrageInitLum05)
        Me.FraVerreFilme05.Controls.Add(Me.lblVerreFilm43)
        Me.FraVerreFilme05.Controls.Add(Me.lblVerreFilm42)
        Me.FraVerreFilme05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme05.Location = New System.Drawing.Point(6, 578)
        Me.FraVerreFilme05.Name = "FraVerreFilme05"
        Me.FraVerreFilme05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme05.Size = New System.Drawing.Size(982, 78)
        Me.FraVerreFilme05.TabIndex = 25
        Me.FraVerreFilme05.TabStop = False
        Me.FraVerreFilme05.Text = "Résultats : Caractéristiques du nouvel assemblage"
        '
        'btnViewSpectral5
        '
        Me.btnViewSpectral5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnViewSpectral5.Location = New System.Drawing.Point(139, 40)
        Me.btnViewSpectral5.Name = "btnViewSpectral5"
        Me.btnViewSpectral5.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral5.TabIndex = 101
        Me.btnViewSpectral5.Text = "View"
        '
        'T_grdVitrageInitEnrg05
        '
        Me.T_grdVitrageInitEnrg05.AllowUserToResizeRows = False
        Me.T_grdVitrageInitEnrg05.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdVitrageInitEnrg05.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.T_grdVitrageInitEnrg05.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdVitrageInitEnrg05.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn55, Me.Column7, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62})
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdVitrageInitEnrg05.DefaultCellStyle = DataGridViewCellStyle31
        Me.T_grdVitrageInitEnrg05.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdVitrageInitEnrg05.Location = New System.Drawing.Point(229, 26)
        Me.T_grdVitrageInitEnrg05.Name = "T_grdVitrageInitEnrg05"
        Me.T_grdVitrageInitEnrg05.ReadOnly = True
        Me.T_grdVitrageInitEnrg05.RowHeadersVisible = False
        Me.T_grdVitrageInitEnrg05.RowHeadersWidth = 20
        Me.T_grdVitrageInitEnrg05.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdVitrageInitEnrg05.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdVitrageInitEnrg05.Size = New System.Drawing.Size(517, 48)
        Me.T_grdVitrageInitEnrg05.TabIndex = 86
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Width = 150
        '
        'Column7
        '
        Me.Column7.HeaderText = "Column7"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 90
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn56.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn57.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn58.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn59.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn60.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn61.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn62.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        '
        'T_grdVitrageInitLum05
        '
        Me.T_grdVitrageInitLum05.AllowUserToResizeRows = False
        Me.T_grdVitrageInitLum05.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdVitrageInitLum05.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.T_grdVitrageInitLum05.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdVitrageInitLum05.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54})
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdVitrageInitLum05.DefaultCellStyle = DataGridViewCellStyle34
        Me.T_grdVitrageInitLum05.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdVitrageInitLum05.Location = New System.Drawing.Point(752, 26)
        Me.T_grdVitrageInitLum05.Name = "T_grdVitrageInitLum05"
        Me.T_grdVitrageInitLum05.ReadOnly = True
        Me.T_grdVitrageInitLum05.RowHeadersVisible = False
        Me.T_grdVitrageInitLum05.RowHeadersWidth = 20
        Me.T_grdVitrageInitLum05.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdVitrageInitLum05.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdVitrageInitLum05.Size = New System.Drawing.Size(222, 48)
        Me.T_grdVitrageInitLum05.TabIndex = 86
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn50.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn51.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn52.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn53.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn54.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        '
        'lblVerreFilm43
        '
        Me.lblVerreFilm43.AutoSize = True
        Me.lblVerreFilm43.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm43.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm43.Location = New System.Drawing.Point(447, 13)
        Me.lblVerreFilm43.Name = "lblVerreFilm43"
        Me.lblVerreFilm43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm43.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm43.TabIndex = 81
        Me.lblVerreFilm43.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm42
        '
        Me.lblVerreFilm42.AutoSize = True
        Me.lblVerreFilm42.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm42.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm42.Location = New System.Drawing.Point(775, 11)
        Me.lblVerreFilm42.Name = "lblVerreFilm42"
        Me.lblVerreFilm42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm42.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm42.TabIndex = 80
        Me.lblVerreFilm42.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'T_grdCarEne_Vitrages00
        '
        Me.T_grdCarEne_Vitrages00.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages00.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.T_grdCarEne_Vitrages00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages00.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn37, Me.Column5, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages00.DefaultCellStyle = DataGridViewCellStyle4
        Me.T_grdCarEne_Vitrages00.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages00.Location = New System.Drawing.Point(230, 111)
        Me.T_grdCarEne_Vitrages00.Name = "T_grdCarEne_Vitrages00"
        Me.T_grdCarEne_Vitrages00.ReadOnly = True
        Me.T_grdCarEne_Vitrages00.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages00.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages00.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages00.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarEne_Vitrages00.Size = New System.Drawing.Size(517, 48)
        Me.T_grdCarEne_Vitrages00.TabIndex = 85
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Width = 150
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 90
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn38.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn39.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn40.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn46.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn47.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn48.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn49.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        '
        'T_grdCarLum_Vitrages00
        '
        Me.T_grdCarLum_Vitrages00.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages00.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.T_grdCarLum_Vitrages00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages00.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages00.DefaultCellStyle = DataGridViewCellStyle2
        Me.T_grdCarLum_Vitrages00.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages00.Location = New System.Drawing.Point(753, 111)
        Me.T_grdCarLum_Vitrages00.Name = "T_grdCarLum_Vitrages00"
        Me.T_grdCarLum_Vitrages00.ReadOnly = True
        Me.T_grdCarLum_Vitrages00.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages00.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages00.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages00.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarLum_Vitrages00.Size = New System.Drawing.Size(222, 48)
        Me.T_grdCarLum_Vitrages00.TabIndex = 84
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn32.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn33.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn34.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn35.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn36.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'FraVerreFilme04
        '
        Me.FraVerreFilme04.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme04.Controls.Add(Me.btnViewSpectral4)
        Me.FraVerreFilme04.Controls.Add(Me.btnViewSpectral3)
        Me.FraVerreFilme04.Controls.Add(Me.lblVerreFilm46)
        Me.FraVerreFilme04.Controls.Add(Me.lblVerreFilm45)
        Me.FraVerreFilme04.Controls.Add(Me.T_grdCarEne_Vitrages00)
        Me.FraVerreFilme04.Controls.Add(Me.T_grdCarLum_Vitrages00)
        Me.FraVerreFilme04.Controls.Add(Me.T_grdCarEne_Vitrages01)
        Me.FraVerreFilme04.Controls.Add(Me.T_grdCarLum_Vitrages01)
        Me.FraVerreFilme04.Controls.Add(Me.cboFabricant01)
        Me.FraVerreFilme04.Controls.Add(Me.cboFabricant00)
        Me.FraVerreFilme04.Controls.Add(Me.lblVerreFilm41)
        Me.FraVerreFilme04.Controls.Add(Me.lblVerreFilm40)
        Me.FraVerreFilme04.Controls.Add(Me.lblVerreFilm39)
        Me.FraVerreFilme04.Controls.Add(Me.lblVerreFilm38)
        Me.FraVerreFilme04.Controls.Add(Me.lblVerreFilm03)
        Me.FraVerreFilme04.Controls.Add(Me.lblVerreFilm20)
        Me.FraVerreFilme04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme04.Location = New System.Drawing.Point(5, 408)
        Me.FraVerreFilme04.Name = "FraVerreFilme04"
        Me.FraVerreFilme04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme04.Size = New System.Drawing.Size(983, 166)
        Me.FraVerreFilme04.TabIndex = 16
        Me.FraVerreFilme04.TabStop = False
        Me.FraVerreFilme04.Text = "Collage sur un nouveau verre support"
        '
        'btnViewSpectral4
        '
        Me.btnViewSpectral4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnViewSpectral4.Location = New System.Drawing.Point(140, 129)
        Me.btnViewSpectral4.Name = "btnViewSpectral4"
        Me.btnViewSpectral4.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral4.TabIndex = 100
        Me.btnViewSpectral4.Text = "View"
        '
        'btnViewSpectral3
        '
        Me.btnViewSpectral3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnViewSpectral3.Location = New System.Drawing.Point(140, 56)
        Me.btnViewSpectral3.Name = "btnViewSpectral3"
        Me.btnViewSpectral3.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral3.TabIndex = 99
        Me.btnViewSpectral3.Text = "View"
        '
        'T_grdCarEne_Vitrages01
        '
        Me.T_grdCarEne_Vitrages01.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages01.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle35
        Me.T_grdCarEne_Vitrages01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages01.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn24, Me.Column4, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages01.DefaultCellStyle = DataGridViewCellStyle3
        Me.T_grdCarEne_Vitrages01.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages01.Location = New System.Drawing.Point(229, 35)
        Me.T_grdCarEne_Vitrages01.Name = "T_grdCarEne_Vitrages01"
        Me.T_grdCarEne_Vitrages01.ReadOnly = True
        Me.T_grdCarEne_Vitrages01.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages01.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages01.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages01.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarEne_Vitrages01.Size = New System.Drawing.Size(518, 48)
        Me.T_grdCarEne_Vitrages01.TabIndex = 80
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 150
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 90
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn25.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn26.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn27.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn28.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn29.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn30.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn31.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'T_grdCarLum_Vitrages01
        '
        Me.T_grdCarLum_Vitrages01.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages01.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.T_grdCarLum_Vitrages01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages01.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages01.DefaultCellStyle = DataGridViewCellStyle6
        Me.T_grdCarLum_Vitrages01.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages01.Location = New System.Drawing.Point(753, 35)
        Me.T_grdCarLum_Vitrages01.Name = "T_grdCarLum_Vitrages01"
        Me.T_grdCarLum_Vitrages01.ReadOnly = True
        Me.T_grdCarLum_Vitrages01.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages01.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages01.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages01.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarLum_Vitrages01.Size = New System.Drawing.Size(222, 48)
        Me.T_grdCarLum_Vitrages01.TabIndex = 83
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn19.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn20.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn21.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn22.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn23.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'cboFabricant01
        '
        Me.cboFabricant01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant01.DropDownHeight = 300
        Me.cboFabricant01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant01.IntegralHeight = False
        Me.cboFabricant01.Location = New System.Drawing.Point(8, 58)
        Me.cboFabricant01.Name = "cboFabricant01"
        Me.cboFabricant01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant01.Size = New System.Drawing.Size(125, 21)
        Me.cboFabricant01.TabIndex = 31
        Me.cboFabricant01.Text = "GLASTRÖESCH"
        '
        'cboFabricant00
        '
        Me.cboFabricant00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant00.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant00.DropDownHeight = 300
        Me.cboFabricant00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant00.IntegralHeight = False
        Me.cboFabricant00.Location = New System.Drawing.Point(10, 131)
        Me.cboFabricant00.Name = "cboFabricant00"
        Me.cboFabricant00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant00.Size = New System.Drawing.Size(125, 21)
        Me.cboFabricant00.TabIndex = 17
        Me.cboFabricant00.Text = "GLASTRÖESCH"
        '
        'lblVerreFilm41
        '
        Me.lblVerreFilm41.AutoSize = True
        Me.lblVerreFilm41.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm41.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm41.Location = New System.Drawing.Point(447, 93)
        Me.lblVerreFilm41.Name = "lblVerreFilm41"
        Me.lblVerreFilm41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm41.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm41.TabIndex = 79
        Me.lblVerreFilm41.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm40
        '
        Me.lblVerreFilm40.AutoSize = True
        Me.lblVerreFilm40.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm40.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm40.Location = New System.Drawing.Point(447, 20)
        Me.lblVerreFilm40.Name = "lblVerreFilm40"
        Me.lblVerreFilm40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm40.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm40.TabIndex = 78
        Me.lblVerreFilm40.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm39
        '
        Me.lblVerreFilm39.AutoSize = True
        Me.lblVerreFilm39.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm39.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm39.Location = New System.Drawing.Point(776, 96)
        Me.lblVerreFilm39.Name = "lblVerreFilm39"
        Me.lblVerreFilm39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm39.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm39.TabIndex = 77
        Me.lblVerreFilm39.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm38
        '
        Me.lblVerreFilm38.AutoSize = True
        Me.lblVerreFilm38.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm38.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm38.Location = New System.Drawing.Point(776, 20)
        Me.lblVerreFilm38.Name = "lblVerreFilm38"
        Me.lblVerreFilm38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm38.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm38.TabIndex = 76
        Me.lblVerreFilm38.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm03
        '
        Me.lblVerreFilm03.AutoSize = True
        Me.lblVerreFilm03.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm03.Location = New System.Drawing.Point(8, 24)
        Me.lblVerreFilm03.Name = "lblVerreFilm03"
        Me.lblVerreFilm03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm03.Size = New System.Drawing.Size(119, 13)
        Me.lblVerreFilm03.TabIndex = 35
        Me.lblVerreFilm03.Text = "Nouveau verre support "
        '
        'lblVerreFilm20
        '
        Me.lblVerreFilm20.AutoSize = True
        Me.lblVerreFilm20.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm20.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm20.Location = New System.Drawing.Point(6, 90)
        Me.lblVerreFilm20.Name = "lblVerreFilm20"
        Me.lblVerreFilm20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm20.Size = New System.Drawing.Size(364, 13)
        Me.lblVerreFilm20.TabIndex = 49
        Me.lblVerreFilm20.Text = "Nom du verre de base constituant le nouveau verre support (sans couche) :"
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
        Me.T_grdCarEne_Vitrages02.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.Column3, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.Column6, Me.Column, Me.Column1})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages02.DefaultCellStyle = DataGridViewCellStyle12
        Me.T_grdCarEne_Vitrages02.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages02.Location = New System.Drawing.Point(229, 146)
        Me.T_grdCarEne_Vitrages02.Name = "T_grdCarEne_Vitrages02"
        Me.T_grdCarEne_Vitrages02.ReadOnly = True
        Me.T_grdCarEne_Vitrages02.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages02.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages02.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages02.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarEne_Vitrages02.Size = New System.Drawing.Size(517, 48)
        Me.T_grdCarEne_Vitrages02.TabIndex = 79
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 150
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 90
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
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column
        '
        Me.Column.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column.HeaderText = "Column7"
        Me.Column.Name = "Column"
        Me.Column.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1.HeaderText = "Column8"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'FraVerreFilme02
        '
        Me.FraVerreFilme02.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme02.Controls.Add(Me.CbExistCouche)
        Me.FraVerreFilme02.Controls.Add(Me.OptVerreFilm03)
        Me.FraVerreFilme02.Controls.Add(Me.OptVerreFilm02)
        Me.FraVerreFilme02.Controls.Add(Me.lblVerreFilm07)
        Me.FraVerreFilme02.Controls.Add(Me.lblVerreFilm06)
        Me.FraVerreFilme02.Controls.Add(Me.lblVerreFilm05)
        Me.FraVerreFilme02.Controls.Add(Me.lblVerreFilm04)
        Me.FraVerreFilme02.Controls.Add(Me.Shape1_10)
        Me.FraVerreFilme02.Controls.Add(Me.Shape1_09)
        Me.FraVerreFilme02.Controls.Add(Me.Shape1_08)
        Me.FraVerreFilme02.Controls.Add(Me.Shape1_07)
        Me.FraVerreFilme02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme02.Location = New System.Drawing.Point(268, 9)
        Me.FraVerreFilme02.Name = "FraVerreFilme02"
        Me.FraVerreFilme02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme02.Size = New System.Drawing.Size(271, 186)
        Me.FraVerreFilme02.TabIndex = 9
        Me.FraVerreFilme02.TabStop = False
        Me.FraVerreFilme02.Text = "Description du verre support"
        '
        'CbExistCouche
        '
        Me.CbExistCouche.BackColor = System.Drawing.SystemColors.Window
        Me.CbExistCouche.Cursor = System.Windows.Forms.Cursors.Default
        Me.CbExistCouche.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CbExistCouche.Location = New System.Drawing.Point(193, 33)
        Me.CbExistCouche.Name = "CbExistCouche"
        Me.CbExistCouche.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CbExistCouche.Size = New System.Drawing.Size(68, 21)
        Me.CbExistCouche.TabIndex = 38
        '
        'OptVerreFilm03
        '
        Me.OptVerreFilm03.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm03.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm03.Location = New System.Drawing.Point(156, 65)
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
        Me.OptVerreFilm02.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm02.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm02.Location = New System.Drawing.Point(36, 65)
        Me.OptVerreFilm02.Name = "OptVerreFilm02"
        Me.OptVerreFilm02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm02.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm02.TabIndex = 10
        Me.OptVerreFilm02.TabStop = True
        Me.OptVerreFilm02.Text = "Face 1"
        Me.OptVerreFilm02.UseVisualStyleBackColor = False
        '
        'lblVerreFilm07
        '
        Me.lblVerreFilm07.AutoSize = True
        Me.lblVerreFilm07.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm07.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm07.Location = New System.Drawing.Point(23, 42)
        Me.lblVerreFilm07.Name = "lblVerreFilm07"
        Me.lblVerreFilm07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm07.Size = New System.Drawing.Size(131, 13)
        Me.lblVerreFilm07.TabIndex = 37
        Me.lblVerreFilm07.Text = "le nouveau verre support :"
        Me.lblVerreFilm07.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm06
        '
        Me.lblVerreFilm06.AutoSize = True
        Me.lblVerreFilm06.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm06.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm06.Location = New System.Drawing.Point(23, 26)
        Me.lblVerreFilm06.Name = "lblVerreFilm06"
        Me.lblVerreFilm06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm06.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm06.TabIndex = 36
        Me.lblVerreFilm06.Text = "Existence d'une couche sur "
        Me.lblVerreFilm06.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm05
        '
        Me.lblVerreFilm05.AutoSize = True
        Me.lblVerreFilm05.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm05.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm05.Location = New System.Drawing.Point(183, 151)
        Me.lblVerreFilm05.Name = "lblVerreFilm05"
        Me.lblVerreFilm05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm05.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm05.TabIndex = 15
        Me.lblVerreFilm05.Text = "3"
        '
        'lblVerreFilm04
        '
        Me.lblVerreFilm04.AutoSize = True
        Me.lblVerreFilm04.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm04.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm04.Location = New System.Drawing.Point(63, 152)
        Me.lblVerreFilm04.Name = "lblVerreFilm04"
        Me.lblVerreFilm04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm04.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm04.TabIndex = 14
        Me.lblVerreFilm04.Text = "3"
        '
        'Shape1_10
        '
        Me.Shape1_10.BackColor = System.Drawing.Color.Red
        Me.Shape1_10.Location = New System.Drawing.Point(195, 88)
        Me.Shape1_10.Name = "Shape1_10"
        Me.Shape1_10.Size = New System.Drawing.Size(6, 90)
        Me.Shape1_10.TabIndex = 39
        '
        'Shape1_09
        '
        Me.Shape1_09.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_09.Location = New System.Drawing.Point(58, 88)
        Me.Shape1_09.Name = "Shape1_09"
        Me.Shape1_09.Size = New System.Drawing.Size(17, 89)
        Me.Shape1_09.TabIndex = 40
        '
        'Shape1_08
        '
        Me.Shape1_08.BackColor = System.Drawing.Color.Red
        Me.Shape1_08.Location = New System.Drawing.Point(53, 88)
        Me.Shape1_08.Name = "Shape1_08"
        Me.Shape1_08.Size = New System.Drawing.Size(6, 90)
        Me.Shape1_08.TabIndex = 41
        '
        'Shape1_07
        '
        Me.Shape1_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_07.Location = New System.Drawing.Point(178, 88)
        Me.Shape1_07.Name = "Shape1_07"
        Me.Shape1_07.Size = New System.Drawing.Size(17, 89)
        Me.Shape1_07.TabIndex = 42
        '
        'FraVerreFilme01
        '
        Me.FraVerreFilme01.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme01.Controls.Add(Me.OptVerreFilm00)
        Me.FraVerreFilme01.Controls.Add(Me.OptVerreFilm01)
        Me.FraVerreFilme01.Controls.Add(Me.Line4)
        Me.FraVerreFilme01.Controls.Add(Me.Line3)
        Me.FraVerreFilme01.Controls.Add(Me.lblVerreFilm23)
        Me.FraVerreFilme01.Controls.Add(Me.lblVerreFilm21)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_18)
        Me.FraVerreFilme01.Controls.Add(Me.lblVerreFilm01)
        Me.FraVerreFilme01.Controls.Add(Me.lblVerreFilm00)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_00)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_01)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_02)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_3)
        Me.FraVerreFilme01.Controls.Add(Me.Shape1_19)
        Me.FraVerreFilme01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme01.Location = New System.Drawing.Point(9, 8)
        Me.FraVerreFilme01.Name = "FraVerreFilme01"
        Me.FraVerreFilme01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme01.Size = New System.Drawing.Size(248, 188)
        Me.FraVerreFilme01.TabIndex = 3
        Me.FraVerreFilme01.TabStop = False
        Me.FraVerreFilme01.Text = "Position du verre à conserver"
        '
        'OptVerreFilm00
        '
        Me.OptVerreFilm00.BackColor = System.Drawing.Color.Transparent
        Me.OptVerreFilm00.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptVerreFilm00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptVerreFilm00.Location = New System.Drawing.Point(24, 27)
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
        Me.OptVerreFilm01.Location = New System.Drawing.Point(135, 27)
        Me.OptVerreFilm01.Name = "OptVerreFilm01"
        Me.OptVerreFilm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptVerreFilm01.Size = New System.Drawing.Size(73, 17)
        Me.OptVerreFilm01.TabIndex = 4
        Me.OptVerreFilm01.TabStop = True
        Me.OptVerreFilm01.Text = "Face 2"
        Me.OptVerreFilm01.UseVisualStyleBackColor = False
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(164, 45)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(1, 123)
        Me.Line4.TabIndex = 6
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(55, 44)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(1, 123)
        Me.Line3.TabIndex = 7
        '
        'lblVerreFilm23
        '
        Me.lblVerreFilm23.AutoSize = True
        Me.lblVerreFilm23.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm23.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm23.Location = New System.Drawing.Point(174, 128)
        Me.lblVerreFilm23.Name = "lblVerreFilm23"
        Me.lblVerreFilm23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm23.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm23.TabIndex = 53
        Me.lblVerreFilm23.Text = "2"
        '
        'lblVerreFilm21
        '
        Me.lblVerreFilm21.AutoSize = True
        Me.lblVerreFilm21.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm21.Location = New System.Drawing.Point(38, 129)
        Me.lblVerreFilm21.Name = "lblVerreFilm21"
        Me.lblVerreFilm21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm21.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm21.TabIndex = 52
        Me.lblVerreFilm21.Text = "1"
        '
        'Shape1_18
        '
        Me.Shape1_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_18.Location = New System.Drawing.Point(33, 64)
        Me.Shape1_18.Name = "Shape1_18"
        Me.Shape1_18.Size = New System.Drawing.Size(17, 89)
        Me.Shape1_18.TabIndex = 54
        '
        'lblVerreFilm01
        '
        Me.lblVerreFilm01.AutoSize = True
        Me.lblVerreFilm01.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm01.Location = New System.Drawing.Point(153, 128)
        Me.lblVerreFilm01.Name = "lblVerreFilm01"
        Me.lblVerreFilm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm01.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm01.TabIndex = 13
        Me.lblVerreFilm01.Text = "1"
        '
        'lblVerreFilm00
        '
        Me.lblVerreFilm00.AutoSize = True
        Me.lblVerreFilm00.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm00.Location = New System.Drawing.Point(58, 129)
        Me.lblVerreFilm00.Name = "lblVerreFilm00"
        Me.lblVerreFilm00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm00.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm00.TabIndex = 12
        Me.lblVerreFilm00.Text = "2"
        '
        'Shape1_00
        '
        Me.Shape1_00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_00.Location = New System.Drawing.Point(148, 65)
        Me.Shape1_00.Name = "Shape1_00"
        Me.Shape1_00.Size = New System.Drawing.Size(17, 89)
        Me.Shape1_00.TabIndex = 55
        '
        'Shape1_01
        '
        Me.Shape1_01.BackColor = System.Drawing.Color.Blue
        Me.Shape1_01.Location = New System.Drawing.Point(50, 64)
        Me.Shape1_01.Name = "Shape1_01"
        Me.Shape1_01.Size = New System.Drawing.Size(6, 90)
        Me.Shape1_01.TabIndex = 56
        '
        'Shape1_02
        '
        Me.Shape1_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_02.Location = New System.Drawing.Point(55, 64)
        Me.Shape1_02.Name = "Shape1_02"
        Me.Shape1_02.Size = New System.Drawing.Size(17, 89)
        Me.Shape1_02.TabIndex = 57
        '
        'Shape1_3
        '
        Me.Shape1_3.BackColor = System.Drawing.Color.Blue
        Me.Shape1_3.Location = New System.Drawing.Point(165, 65)
        Me.Shape1_3.Name = "Shape1_3"
        Me.Shape1_3.Size = New System.Drawing.Size(6, 90)
        Me.Shape1_3.TabIndex = 58
        '
        'Shape1_19
        '
        Me.Shape1_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1_19.Location = New System.Drawing.Point(170, 65)
        Me.Shape1_19.Name = "Shape1_19"
        Me.Shape1_19.Size = New System.Drawing.Size(17, 89)
        Me.Shape1_19.TabIndex = 59
        '
        'FraVerreFilme00
        '
        Me.FraVerreFilme00.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme00.Controls.Add(Me.btnViewSpectral2)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm44)
        Me.FraVerreFilme00.Controls.Add(Me.btnViewSpectral1)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarEne_Vitrages02)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarLum_Vitrages03)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarEne_Vitrages03)
        Me.FraVerreFilme00.Controls.Add(Me.Txt_Pressage_Feuill)
        Me.FraVerreFilme00.Controls.Add(Me.cboFabricant02)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarLum_Vitrages02)
        Me.FraVerreFilme00.Controls.Add(Me.cboFabricant03)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm37)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm10)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm19)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm18)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm02)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm08)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm09)
        Me.FraVerreFilme00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme00.Location = New System.Drawing.Point(6, 200)
        Me.FraVerreFilme00.Name = "FraVerreFilme00"
        Me.FraVerreFilme00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme00.Size = New System.Drawing.Size(980, 199)
        Me.FraVerreFilme00.TabIndex = 0
        Me.FraVerreFilme00.TabStop = False
        Me.FraVerreFilme00.Text = "Caractéristiques du feuilleté connu"
        '
        'btnViewSpectral2
        '
        Me.btnViewSpectral2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnViewSpectral2.Location = New System.Drawing.Point(138, 163)
        Me.btnViewSpectral2.Name = "btnViewSpectral2"
        Me.btnViewSpectral2.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral2.TabIndex = 100
        Me.btnViewSpectral2.Text = "View"
        '
        'btnViewSpectral1
        '
        Me.btnViewSpectral1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnViewSpectral1.Location = New System.Drawing.Point(139, 97)
        Me.btnViewSpectral1.Name = "btnViewSpectral1"
        Me.btnViewSpectral1.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral1.TabIndex = 99
        Me.btnViewSpectral1.Text = "View"
        '
        'T_grdCarLum_Vitrages03
        '
        Me.T_grdCarLum_Vitrages03.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages03.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.T_grdCarLum_Vitrages03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages03.DefaultCellStyle = DataGridViewCellStyle9
        Me.T_grdCarLum_Vitrages03.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages03.Location = New System.Drawing.Point(752, 77)
        Me.T_grdCarLum_Vitrages03.Name = "T_grdCarLum_Vitrages03"
        Me.T_grdCarLum_Vitrages03.ReadOnly = True
        Me.T_grdCarLum_Vitrages03.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages03.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages03.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages03.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarLum_Vitrages03.Size = New System.Drawing.Size(222, 48)
        Me.T_grdCarLum_Vitrages03.TabIndex = 78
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
        'T_grdCarEne_Vitrages03
        '
        Me.T_grdCarEne_Vitrages03.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages03.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.T_grdCarEne_Vitrages03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column2, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages03.DefaultCellStyle = DataGridViewCellStyle11
        Me.T_grdCarEne_Vitrages03.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages03.Location = New System.Drawing.Point(228, 77)
        Me.T_grdCarEne_Vitrages03.Name = "T_grdCarEne_Vitrages03"
        Me.T_grdCarEne_Vitrages03.ReadOnly = True
        Me.T_grdCarEne_Vitrages03.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages03.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages03.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages03.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarEne_Vitrages03.Size = New System.Drawing.Size(518, 48)
        Me.T_grdCarEne_Vitrages03.TabIndex = 76
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 90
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
        'Txt_Pressage_Feuill
        '
        Me.Txt_Pressage_Feuill.AcceptsReturn = True
        Me.Txt_Pressage_Feuill.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Pressage_Feuill.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Pressage_Feuill.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Pressage_Feuill.Location = New System.Drawing.Point(229, 30)
        Me.Txt_Pressage_Feuill.MaxLength = 0
        Me.Txt_Pressage_Feuill.Name = "Txt_Pressage_Feuill"
        Me.Txt_Pressage_Feuill.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Pressage_Feuill.Size = New System.Drawing.Size(201, 20)
        Me.Txt_Pressage_Feuill.TabIndex = 73
        '
        'cboFabricant02
        '
        Me.cboFabricant02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant02.DropDownHeight = 300
        Me.cboFabricant02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant02.IntegralHeight = False
        Me.cboFabricant02.Location = New System.Drawing.Point(8, 165)
        Me.cboFabricant02.Name = "cboFabricant02"
        Me.cboFabricant02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant02.Size = New System.Drawing.Size(125, 21)
        Me.cboFabricant02.TabIndex = 28
        Me.cboFabricant02.Text = "GLASTRÖESCH"
        '
        'T_grdCarLum_Vitrages02
        '
        Me.T_grdCarLum_Vitrages02.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages02.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.T_grdCarLum_Vitrages02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages02.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages02.DefaultCellStyle = DataGridViewCellStyle14
        Me.T_grdCarLum_Vitrages02.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages02.Location = New System.Drawing.Point(752, 146)
        Me.T_grdCarLum_Vitrages02.Name = "T_grdCarLum_Vitrages02"
        Me.T_grdCarLum_Vitrages02.ReadOnly = True
        Me.T_grdCarLum_Vitrages02.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages02.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages02.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages02.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarLum_Vitrages02.Size = New System.Drawing.Size(222, 48)
        Me.T_grdCarLum_Vitrages02.TabIndex = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn14.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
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
        'cboFabricant03
        '
        Me.cboFabricant03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant03.DropDownHeight = 300
        Me.cboFabricant03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant03.IntegralHeight = False
        Me.cboFabricant03.Location = New System.Drawing.Point(8, 99)
        Me.cboFabricant03.Name = "cboFabricant03"
        Me.cboFabricant03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant03.Size = New System.Drawing.Size(125, 21)
        Me.cboFabricant03.TabIndex = 1
        Me.cboFabricant03.Text = "GLASTRÖESCH"
        '
        'lblVerreFilm37
        '
        Me.lblVerreFilm37.AutoSize = True
        Me.lblVerreFilm37.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm37.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm37.Location = New System.Drawing.Point(447, 127)
        Me.lblVerreFilm37.Name = "lblVerreFilm37"
        Me.lblVerreFilm37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm37.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm37.TabIndex = 75
        Me.lblVerreFilm37.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm10
        '
        Me.lblVerreFilm10.AutoSize = True
        Me.lblVerreFilm10.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm10.Location = New System.Drawing.Point(775, 129)
        Me.lblVerreFilm10.Name = "lblVerreFilm10"
        Me.lblVerreFilm10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm10.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm10.TabIndex = 74
        Me.lblVerreFilm10.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm19
        '
        Me.lblVerreFilm19.AutoSize = True
        Me.lblVerreFilm19.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm19.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm19.Location = New System.Drawing.Point(8, 132)
        Me.lblVerreFilm19.Name = "lblVerreFilm19"
        Me.lblVerreFilm19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm19.Size = New System.Drawing.Size(90, 13)
        Me.lblVerreFilm19.TabIndex = 48
        Me.lblVerreFilm19.Text = "Verre à remplacer"
        '
        'lblVerreFilm18
        '
        Me.lblVerreFilm18.AutoSize = True
        Me.lblVerreFilm18.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm18.Location = New System.Drawing.Point(8, 70)
        Me.lblVerreFilm18.Name = "lblVerreFilm18"
        Me.lblVerreFilm18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm18.Size = New System.Drawing.Size(72, 13)
        Me.lblVerreFilm18.TabIndex = 47
        Me.lblVerreFilm18.Text = "Feuilleté initial"
        '
        'lblVerreFilm02
        '
        Me.lblVerreFilm02.AutoSize = True
        Me.lblVerreFilm02.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm02.Location = New System.Drawing.Point(11, 33)
        Me.lblVerreFilm02.Name = "lblVerreFilm02"
        Me.lblVerreFilm02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm02.Size = New System.Drawing.Size(136, 13)
        Me.lblVerreFilm02.TabIndex = 34
        Me.lblVerreFilm02.Text = "Nom du verre à conserver :"
        Me.lblVerreFilm02.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm08
        '
        Me.lblVerreFilm08.AutoSize = True
        Me.lblVerreFilm08.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm08.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm08.Location = New System.Drawing.Point(447, 60)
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
        Me.lblVerreFilm09.Location = New System.Drawing.Point(775, 60)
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
        Me.cmdVerreFilm05.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdVerreFilm05.Location = New System.Drawing.Point(218, 665)
        Me.cmdVerreFilm05.Name = "cmdVerreFilm05"
        Me.cmdVerreFilm05.Size = New System.Drawing.Size(215, 25)
        Me.cmdVerreFilm05.TabIndex = 91
        Me.cmdVerreFilm05.Text = "Enregistrement dans la base utilisateur"
        '
        'cmdVerreFilm04
        '
        Me.cmdVerreFilm04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm04.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdVerreFilm04.Location = New System.Drawing.Point(439, 665)
        Me.cmdVerreFilm04.Name = "cmdVerreFilm04"
        Me.cmdVerreFilm04.Size = New System.Drawing.Size(177, 25)
        Me.cmdVerreFilm04.TabIndex = 92
        Me.cmdVerreFilm04.Text = "Lancer calcul"
        '
        'cmdVerreFilm03
        '
        Me.cmdVerreFilm03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm03.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdVerreFilm03.Enabled = False
        Me.cmdVerreFilm03.Location = New System.Drawing.Point(622, 665)
        Me.cmdVerreFilm03.Name = "cmdVerreFilm03"
        Me.cmdVerreFilm03.Size = New System.Drawing.Size(177, 25)
        Me.cmdVerreFilm03.TabIndex = 93
        Me.cmdVerreFilm03.Text = "Impression note de calcul"
        '
        'cmdVerreFilm01
        '
        Me.cmdVerreFilm01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm01.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdVerreFilm01.Location = New System.Drawing.Point(805, 665)
        Me.cmdVerreFilm01.Name = "cmdVerreFilm01"
        Me.cmdVerreFilm01.Size = New System.Drawing.Size(89, 25)
        Me.cmdVerreFilm01.TabIndex = 94
        Me.cmdVerreFilm01.Text = "Annuler"
        '
        'cmdVerreFilm02
        '
        Me.cmdVerreFilm02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm02.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdVerreFilm02.Location = New System.Drawing.Point(899, 665)
        Me.cmdVerreFilm02.Name = "cmdVerreFilm02"
        Me.cmdVerreFilm02.Size = New System.Drawing.Size(89, 25)
        Me.cmdVerreFilm02.TabIndex = 95
        Me.cmdVerreFilm02.Text = "OK"
        '
        'btnViewSpectralGrid
        '
        Me.btnViewSpectralGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectralGrid.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnViewSpectralGrid.Enabled = False
        Me.btnViewSpectralGrid.Location = New System.Drawing.Point(6, 665)
        Me.btnViewSpectralGrid.Name = "btnViewSpectralGrid"
        Me.btnViewSpectralGrid.Size = New System.Drawing.Size(206, 25)
        Me.btnViewSpectralGrid.TabIndex = 117
        Me.btnViewSpectralGrid.Text = "View spectral data"
        '
        'pnlSpectral
        '
        Me.pnlSpectral.BackColor = System.Drawing.Color.White
        Me.pnlSpectral.Location = New System.Drawing.Point(5, 667)
        Me.pnlSpectral.Name = "pnlSpectral"
        Me.pnlSpectral.Size = New System.Drawing.Size(35, 23)
        Me.pnlSpectral.TabIndex = 97
        '
        'lblVerreFilm44
        '
        Me.lblVerreFilm44.AutoSize = True
        Me.lblVerreFilm44.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm44.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm44.Location = New System.Drawing.Point(170, 168)
        Me.lblVerreFilm44.Name = "lblVerreFilm44"
        Me.lblVerreFilm44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm44.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm44.TabIndex = 62
        Me.lblVerreFilm44.Text = "1"
        '
        'lblVerreFilm45
        '
        Me.lblVerreFilm45.AutoSize = True
        Me.lblVerreFilm45.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm45.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm45.Location = New System.Drawing.Point(171, 61)
        Me.lblVerreFilm45.Name = "lblVerreFilm45"
        Me.lblVerreFilm45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm45.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm45.TabIndex = 60
        Me.lblVerreFilm45.Text = "2"
        '
        'lblVerreFilm46
        '
        Me.lblVerreFilm46.AutoSize = True
        Me.lblVerreFilm46.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm46.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm46.Location = New System.Drawing.Point(171, 134)
        Me.lblVerreFilm46.Name = "lblVerreFilm46"
        Me.lblVerreFilm46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm46.Size = New System.Drawing.Size(13, 13)
        Me.lblVerreFilm46.TabIndex = 61
        Me.lblVerreFilm46.Text = "3"
        '
        'frmCoupleVerreFilmRemplacerVerre
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1004, 696)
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
        Me.Name = "frmCoupleVerreFilmRemplacerVerre"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Remplacer un verre dans un feuilleté connu"
        Me.FraVerreFilme03.ResumeLayout(False)
        Me.FraVerreFilme03.PerformLayout()
        Me.FraVerreFilme05.ResumeLayout(False)
        Me.FraVerreFilme05.PerformLayout()
        CType(Me.T_grdVitrageInitEnrg05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdVitrageInitLum05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraVerreFilme04.ResumeLayout(False)
        Me.FraVerreFilme04.PerformLayout()
        CType(Me.T_grdCarEne_Vitrages01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraVerreFilme02.ResumeLayout(False)
        Me.FraVerreFilme02.PerformLayout()
        Me.FraVerreFilme01.ResumeLayout(False)
        Me.FraVerreFilme01.PerformLayout()
        Me.FraVerreFilme00.ResumeLayout(False)
        Me.FraVerreFilme00.PerformLayout()
        CType(Me.T_grdCarLum_Vitrages03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
