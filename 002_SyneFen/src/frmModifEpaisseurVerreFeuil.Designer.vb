Partial Class frmModifEpaisseurVerreFeuil
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle104 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle107 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModifEpaisseurVerreFeuil))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FraVerreFilme05 = New System.Windows.Forms.GroupBox()
        Me.btnViewSpectral4 = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewSpectral3 = New DevComponents.DotNetBar.ButtonX()
        Me.T_grdCarEne_Vitrages01 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarLum_Vitrages00 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarLum_Vitrages01 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarEne_Vitrages00 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TXTVerreFilm02 = New System.Windows.Forms.TextBox()
        Me.TXTVerreFilm00 = New System.Windows.Forms.TextBox()
        Me.TXTVerreFilm01 = New System.Windows.Forms.TextBox()
        Me.lblVerreFilm11 = New System.Windows.Forms.Label()
        Me.lblVerreFilm10 = New System.Windows.Forms.Label()
        Me.lblVerreFilm07 = New System.Windows.Forms.Label()
        Me.lblVerreFilm00 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblVerreFilm06 = New System.Windows.Forms.Label()
        Me.lblVerreFilm05 = New System.Windows.Forms.Label()
        Me.FraVerreFilme00 = New System.Windows.Forms.GroupBox()
        Me.btnViewSpectral2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewSpectral1 = New DevComponents.DotNetBar.ButtonX()
        Me.T_grdCarLum_Vitrages02 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarLum_Vitrages03 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarEne_Vitrages02 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_grdCarEne_Vitrages03 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboFabricant03 = New System.Windows.Forms.ComboBox()
        Me.cboFabricant02 = New System.Windows.Forms.ComboBox()
        Me.lblVerreFilm04 = New System.Windows.Forms.Label()
        Me.lblVerreFilm03 = New System.Windows.Forms.Label()
        Me.lblVerreFilm02 = New System.Windows.Forms.Label()
        Me.lblVerreFilm01 = New System.Windows.Forms.Label()
        Me.lblVerreFilm08 = New System.Windows.Forms.Label()
        Me.lblVerreFilm09 = New System.Windows.Forms.Label()
        Me.cmdVerreFilm05 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdVerreFilm04 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdVerreFilm03 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdVerreFilm01 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdVerreFilm02 = New DevComponents.DotNetBar.ButtonX()
        Me.pnlSpectral = New System.Windows.Forms.Panel()
        Me.btnViewSpectralGrid = New DevComponents.DotNetBar.ButtonX()
        Me.FraVerreFilme05.SuspendLayout()
        CType(Me.T_grdCarEne_Vitrages01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraVerreFilme00.SuspendLayout()
        CType(Me.T_grdCarLum_Vitrages02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraVerreFilme05
        '
        Me.FraVerreFilme05.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme05.Controls.Add(Me.btnViewSpectral4)
        Me.FraVerreFilme05.Controls.Add(Me.btnViewSpectral3)
        Me.FraVerreFilme05.Controls.Add(Me.T_grdCarEne_Vitrages01)
        Me.FraVerreFilme05.Controls.Add(Me.T_grdCarLum_Vitrages00)
        Me.FraVerreFilme05.Controls.Add(Me.T_grdCarLum_Vitrages01)
        Me.FraVerreFilme05.Controls.Add(Me.T_grdCarEne_Vitrages00)
        Me.FraVerreFilme05.Controls.Add(Me.TXTVerreFilm02)
        Me.FraVerreFilme05.Controls.Add(Me.TXTVerreFilm00)
        Me.FraVerreFilme05.Controls.Add(Me.TXTVerreFilm01)
        Me.FraVerreFilme05.Controls.Add(Me.lblVerreFilm11)
        Me.FraVerreFilme05.Controls.Add(Me.lblVerreFilm10)
        Me.FraVerreFilme05.Controls.Add(Me.lblVerreFilm07)
        Me.FraVerreFilme05.Controls.Add(Me.lblVerreFilm00)
        Me.FraVerreFilme05.Controls.Add(Me.Label3)
        Me.FraVerreFilme05.Controls.Add(Me.Label1)
        Me.FraVerreFilme05.Controls.Add(Me.Label2)
        Me.FraVerreFilme05.Controls.Add(Me.lblVerreFilm06)
        Me.FraVerreFilme05.Controls.Add(Me.lblVerreFilm05)
        Me.FraVerreFilme05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FraVerreFilme05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme05.Location = New System.Drawing.Point(8, 284)
        Me.FraVerreFilme05.Name = "FraVerreFilme05"
        Me.FraVerreFilme05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme05.Size = New System.Drawing.Size(966, 221)
        Me.FraVerreFilme05.TabIndex = 11
        Me.FraVerreFilme05.TabStop = False
        Me.FraVerreFilme05.Text = "Caractéristiques du nouveau verre feuilleté et des verres qui le composent"
        '
        'btnViewSpectral4
        '
        Me.btnViewSpectral4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewSpectral4.Location = New System.Drawing.Point(118, 174)
        Me.btnViewSpectral4.Name = "btnViewSpectral4"
        Me.btnViewSpectral4.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral4.TabIndex = 89
        Me.btnViewSpectral4.Text = "View"
        '
        'btnViewSpectral3
        '
        Me.btnViewSpectral3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewSpectral3.Location = New System.Drawing.Point(278, 86)
        Me.btnViewSpectral3.Name = "btnViewSpectral3"
        Me.btnViewSpectral3.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral3.TabIndex = 88
        Me.btnViewSpectral3.Text = "View"
        '
        'T_grdCarEne_Vitrages01
        '
        Me.T_grdCarEne_Vitrages01.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages01.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.T_grdCarEne_Vitrages01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages01.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40})
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle50.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages01.DefaultCellStyle = DataGridViewCellStyle50
        Me.T_grdCarEne_Vitrages01.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages01.Location = New System.Drawing.Point(355, 65)
        Me.T_grdCarEne_Vitrages01.Name = "T_grdCarEne_Vitrages01"
        Me.T_grdCarEne_Vitrages01.ReadOnly = True
        Me.T_grdCarEne_Vitrages01.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages01.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages01.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages01.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarEne_Vitrages01.Size = New System.Drawing.Size(346, 44)
        Me.T_grdCarEne_Vitrages01.TabIndex = 50
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Width = 49
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Width = 49
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Width = 49
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Width = 49
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Width = 49
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Width = 49
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Width = 49
        '
        'T_grdCarLum_Vitrages00
        '
        Me.T_grdCarLum_Vitrages00.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages00.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle53.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle53.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle53.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle53.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle53.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle53
        Me.T_grdCarLum_Vitrages00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages00.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages00.DefaultCellStyle = DataGridViewCellStyle1
        Me.T_grdCarLum_Vitrages00.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages00.Location = New System.Drawing.Point(706, 155)
        Me.T_grdCarLum_Vitrages00.Name = "T_grdCarLum_Vitrages00"
        Me.T_grdCarLum_Vitrages00.ReadOnly = True
        Me.T_grdCarLum_Vitrages00.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages00.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages00.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages00.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarLum_Vitrages00.Size = New System.Drawing.Size(253, 49)
        Me.T_grdCarLum_Vitrages00.TabIndex = 52
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Width = 50
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Width = 50
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Width = 50
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Width = 50
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Width = 50
        '
        'T_grdCarLum_Vitrages01
        '
        Me.T_grdCarLum_Vitrages01.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages01.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.T_grdCarLum_Vitrages01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages01.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages01.DefaultCellStyle = DataGridViewCellStyle17
        Me.T_grdCarLum_Vitrages01.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages01.Location = New System.Drawing.Point(706, 65)
        Me.T_grdCarLum_Vitrages01.Name = "T_grdCarLum_Vitrages01"
        Me.T_grdCarLum_Vitrages01.ReadOnly = True
        Me.T_grdCarLum_Vitrages01.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages01.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages01.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages01.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarLum_Vitrages01.Size = New System.Drawing.Size(253, 44)
        Me.T_grdCarLum_Vitrages01.TabIndex = 51
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 50
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 50
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 50
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Width = 50
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 50
        '
        'T_grdCarEne_Vitrages00
        '
        Me.T_grdCarEne_Vitrages00.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages00.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.T_grdCarEne_Vitrages00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages00.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages00.DefaultCellStyle = DataGridViewCellStyle6
        Me.T_grdCarEne_Vitrages00.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages00.Location = New System.Drawing.Point(195, 155)
        Me.T_grdCarEne_Vitrages00.Name = "T_grdCarEne_Vitrages00"
        Me.T_grdCarEne_Vitrages00.ReadOnly = True
        Me.T_grdCarEne_Vitrages00.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages00.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages00.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages00.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarEne_Vitrages00.Size = New System.Drawing.Size(506, 49)
        Me.T_grdCarEne_Vitrages00.TabIndex = 48
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 77
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 90
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 48
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 48
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 48
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 48
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 48
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 48
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Column9"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 48
        '
        'TXTVerreFilm02
        '
        Me.TXTVerreFilm02.AcceptsReturn = True
        Me.TXTVerreFilm02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXTVerreFilm02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TXTVerreFilm02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TXTVerreFilm02.Location = New System.Drawing.Point(8, 176)
        Me.TXTVerreFilm02.MaxLength = 0
        Me.TXTVerreFilm02.Name = "TXTVerreFilm02"
        Me.TXTVerreFilm02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXTVerreFilm02.Size = New System.Drawing.Size(108, 20)
        Me.TXTVerreFilm02.TabIndex = 29
        '
        'TXTVerreFilm00
        '
        Me.TXTVerreFilm00.AcceptsReturn = True
        Me.TXTVerreFilm00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXTVerreFilm00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TXTVerreFilm00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TXTVerreFilm00.Location = New System.Drawing.Point(7, 87)
        Me.TXTVerreFilm00.MaxLength = 0
        Me.TXTVerreFilm00.Name = "TXTVerreFilm00"
        Me.TXTVerreFilm00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXTVerreFilm00.Size = New System.Drawing.Size(159, 20)
        Me.TXTVerreFilm00.TabIndex = 27
        '
        'TXTVerreFilm01
        '
        Me.TXTVerreFilm01.AcceptsReturn = True
        Me.TXTVerreFilm01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXTVerreFilm01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TXTVerreFilm01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TXTVerreFilm01.Location = New System.Drawing.Point(170, 87)
        Me.TXTVerreFilm01.MaxLength = 0
        Me.TXTVerreFilm01.Name = "TXTVerreFilm01"
        Me.TXTVerreFilm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXTVerreFilm01.Size = New System.Drawing.Size(106, 20)
        Me.TXTVerreFilm01.TabIndex = 28
        '
        'lblVerreFilm11
        '
        Me.lblVerreFilm11.AutoSize = True
        Me.lblVerreFilm11.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm11.Location = New System.Drawing.Point(764, 134)
        Me.lblVerreFilm11.Name = "lblVerreFilm11"
        Me.lblVerreFilm11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm11.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm11.TabIndex = 37
        Me.lblVerreFilm11.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm10
        '
        Me.lblVerreFilm10.AutoSize = True
        Me.lblVerreFilm10.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm10.Location = New System.Drawing.Point(764, 38)
        Me.lblVerreFilm10.Name = "lblVerreFilm10"
        Me.lblVerreFilm10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm10.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm10.TabIndex = 36
        Me.lblVerreFilm10.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm07
        '
        Me.lblVerreFilm07.AutoSize = True
        Me.lblVerreFilm07.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm07.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm07.Location = New System.Drawing.Point(432, 134)
        Me.lblVerreFilm07.Name = "lblVerreFilm07"
        Me.lblVerreFilm07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm07.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm07.TabIndex = 35
        Me.lblVerreFilm07.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm07.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm00
        '
        Me.lblVerreFilm00.AutoSize = True
        Me.lblVerreFilm00.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm00.Location = New System.Drawing.Point(432, 38)
        Me.lblVerreFilm00.Name = "lblVerreFilm00"
        Me.lblVerreFilm00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm00.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm00.TabIndex = 34
        Me.lblVerreFilm00.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm00.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(70, 155)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Désignation"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(72, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Désignation"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(181, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(100, 17)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Epaisseur (mm)"
        '
        'lblVerreFilm06
        '
        Me.lblVerreFilm06.AutoSize = True
        Me.lblVerreFilm06.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm06.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm06.Location = New System.Drawing.Point(8, 129)
        Me.lblVerreFilm06.Name = "lblVerreFilm06"
        Me.lblVerreFilm06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm06.Size = New System.Drawing.Size(181, 13)
        Me.lblVerreFilm06.TabIndex = 23
        Me.lblVerreFilm06.Text = "Caractéristiques du nouveau feuilleté"
        '
        'lblVerreFilm05
        '
        Me.lblVerreFilm05.AutoSize = True
        Me.lblVerreFilm05.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm05.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm05.Location = New System.Drawing.Point(10, 32)
        Me.lblVerreFilm05.Name = "lblVerreFilm05"
        Me.lblVerreFilm05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm05.Size = New System.Drawing.Size(284, 13)
        Me.lblVerreFilm05.TabIndex = 22
        Me.lblVerreFilm05.Text = "Caractéristiques des verres composant le nouveau feuilleté"
        '
        'FraVerreFilme00
        '
        Me.FraVerreFilme00.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme00.Controls.Add(Me.btnViewSpectral2)
        Me.FraVerreFilme00.Controls.Add(Me.btnViewSpectral1)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarLum_Vitrages02)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarLum_Vitrages03)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarEne_Vitrages02)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarEne_Vitrages03)
        Me.FraVerreFilme00.Controls.Add(Me.cboFabricant03)
        Me.FraVerreFilme00.Controls.Add(Me.cboFabricant02)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm04)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm03)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm02)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm01)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm08)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm09)
        Me.FraVerreFilme00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme00.Location = New System.Drawing.Point(8, 8)
        Me.FraVerreFilme00.Name = "FraVerreFilme00"
        Me.FraVerreFilme00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme00.Size = New System.Drawing.Size(967, 263)
        Me.FraVerreFilme00.TabIndex = 0
        Me.FraVerreFilme00.TabStop = False
        Me.FraVerreFilme00.Text = "Description du verre feuilleté connu"
        '
        'btnViewSpectral2
        '
        Me.btnViewSpectral2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewSpectral2.Location = New System.Drawing.Point(184, 167)
        Me.btnViewSpectral2.Name = "btnViewSpectral2"
        Me.btnViewSpectral2.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral2.TabIndex = 88
        Me.btnViewSpectral2.Text = "View"
        '
        'btnViewSpectral1
        '
        Me.btnViewSpectral1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectral1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewSpectral1.Location = New System.Drawing.Point(184, 53)
        Me.btnViewSpectral1.Name = "btnViewSpectral1"
        Me.btnViewSpectral1.Size = New System.Drawing.Size(75, 23)
        Me.btnViewSpectral1.TabIndex = 87
        Me.btnViewSpectral1.Text = "View"
        '
        'T_grdCarLum_Vitrages02
        '
        Me.T_grdCarLum_Vitrages02.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages02.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle98.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle98.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle98.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle98.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle98.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle98.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle98
        Me.T_grdCarLum_Vitrages02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages02.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28})
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle101.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle101.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle101.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle101.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle101.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle101.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages02.DefaultCellStyle = DataGridViewCellStyle101
        Me.T_grdCarLum_Vitrages02.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages02.Location = New System.Drawing.Point(706, 196)
        Me.T_grdCarLum_Vitrages02.Name = "T_grdCarLum_Vitrages02"
        Me.T_grdCarLum_Vitrages02.ReadOnly = True
        Me.T_grdCarLum_Vitrages02.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages02.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages02.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages02.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarLum_Vitrages02.Size = New System.Drawing.Size(254, 49)
        Me.T_grdCarLum_Vitrages02.TabIndex = 49
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 50
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 50
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 50
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 50
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 50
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
        Me.T_grdCarLum_Vitrages03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23})
        DataGridViewCellStyle104.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle104.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle104.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle104.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle104.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle104.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle104.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages03.DefaultCellStyle = DataGridViewCellStyle104
        Me.T_grdCarLum_Vitrages03.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages03.Location = New System.Drawing.Point(706, 81)
        Me.T_grdCarLum_Vitrages03.Name = "T_grdCarLum_Vitrages03"
        Me.T_grdCarLum_Vitrages03.ReadOnly = True
        Me.T_grdCarLum_Vitrages03.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages03.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages03.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarLum_Vitrages03.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarLum_Vitrages03.Size = New System.Drawing.Size(253, 49)
        Me.T_grdCarLum_Vitrages03.TabIndex = 50
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 50
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 50
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 50
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 50
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 50
        '
        'T_grdCarEne_Vitrages02
        '
        Me.T_grdCarEne_Vitrages02.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages02.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.T_grdCarEne_Vitrages02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages02.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages02.DefaultCellStyle = DataGridViewCellStyle7
        Me.T_grdCarEne_Vitrages02.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages02.Location = New System.Drawing.Point(12, 196)
        Me.T_grdCarEne_Vitrages02.Name = "T_grdCarEne_Vitrages02"
        Me.T_grdCarEne_Vitrages02.ReadOnly = True
        Me.T_grdCarEne_Vitrages02.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages02.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages02.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages02.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarEne_Vitrages02.Size = New System.Drawing.Size(689, 49)
        Me.T_grdCarEne_Vitrages02.TabIndex = 48
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 220
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 115
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Column8"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column9"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'T_grdCarEne_Vitrages03
        '
        Me.T_grdCarEne_Vitrages03.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages03.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle107.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle107.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle107.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle107.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle107.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle107.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle107.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle107
        Me.T_grdCarEne_Vitrages03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages03.DefaultCellStyle = DataGridViewCellStyle9
        Me.T_grdCarEne_Vitrages03.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages03.Location = New System.Drawing.Point(12, 81)
        Me.T_grdCarEne_Vitrages03.Name = "T_grdCarEne_Vitrages03"
        Me.T_grdCarEne_Vitrages03.ReadOnly = True
        Me.T_grdCarEne_Vitrages03.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages03.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages03.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages03.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarEne_Vitrages03.Size = New System.Drawing.Size(688, 49)
        Me.T_grdCarEne_Vitrages03.TabIndex = 47
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 220
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 115
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 50
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 50
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 50
        '
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 50
        '
        'Column7
        '
        Me.Column7.HeaderText = "Column7"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 50
        '
        'Column8
        '
        Me.Column8.HeaderText = "Column8"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 50
        '
        'Column9
        '
        Me.Column9.HeaderText = "Column9"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 50
        '
        'cboFabricant03
        '
        Me.cboFabricant03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant03.DropDownHeight = 300
        Me.cboFabricant03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant03.IntegralHeight = False
        Me.cboFabricant03.Location = New System.Drawing.Point(17, 54)
        Me.cboFabricant03.Name = "cboFabricant03"
        Me.cboFabricant03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant03.Size = New System.Drawing.Size(161, 21)
        Me.cboFabricant03.TabIndex = 17
        Me.cboFabricant03.Text = "GLASTRÖESCH"
        '
        'cboFabricant02
        '
        Me.cboFabricant02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant02.DropDownHeight = 300
        Me.cboFabricant02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant02.IntegralHeight = False
        Me.cboFabricant02.Location = New System.Drawing.Point(16, 168)
        Me.cboFabricant02.Name = "cboFabricant02"
        Me.cboFabricant02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant02.Size = New System.Drawing.Size(161, 21)
        Me.cboFabricant02.TabIndex = 1
        Me.cboFabricant02.Text = "GLASTRÖESCH"
        '
        'lblVerreFilm04
        '
        Me.lblVerreFilm04.AutoSize = True
        Me.lblVerreFilm04.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm04.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm04.Location = New System.Drawing.Point(764, 57)
        Me.lblVerreFilm04.Name = "lblVerreFilm04"
        Me.lblVerreFilm04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm04.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm04.TabIndex = 21
        Me.lblVerreFilm04.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm04.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm03
        '
        Me.lblVerreFilm03.AutoSize = True
        Me.lblVerreFilm03.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm03.Location = New System.Drawing.Point(432, 57)
        Me.lblVerreFilm03.Name = "lblVerreFilm03"
        Me.lblVerreFilm03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm03.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm03.TabIndex = 20
        Me.lblVerreFilm03.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm03.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm02
        '
        Me.lblVerreFilm02.AutoSize = True
        Me.lblVerreFilm02.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm02.Location = New System.Drawing.Point(17, 30)
        Me.lblVerreFilm02.Name = "lblVerreFilm02"
        Me.lblVerreFilm02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm02.Size = New System.Drawing.Size(114, 13)
        Me.lblVerreFilm02.TabIndex = 16
        Me.lblVerreFilm02.Text = "Choix du verre feuilleté"
        '
        'lblVerreFilm01
        '
        Me.lblVerreFilm01.AutoSize = True
        Me.lblVerreFilm01.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm01.Location = New System.Drawing.Point(16, 144)
        Me.lblVerreFilm01.Name = "lblVerreFilm01"
        Me.lblVerreFilm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm01.Size = New System.Drawing.Size(190, 13)
        Me.lblVerreFilm01.TabIndex = 15
        Me.lblVerreFilm01.Text = "Choix des verres composant le feuilleté"
        '
        'lblVerreFilm08
        '
        Me.lblVerreFilm08.AutoSize = True
        Me.lblVerreFilm08.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm08.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm08.Location = New System.Drawing.Point(432, 171)
        Me.lblVerreFilm08.Name = "lblVerreFilm08"
        Me.lblVerreFilm08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm08.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm08.TabIndex = 4
        Me.lblVerreFilm08.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm08.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm09
        '
        Me.lblVerreFilm09.AutoSize = True
        Me.lblVerreFilm09.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm09.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm09.Location = New System.Drawing.Point(764, 171)
        Me.lblVerreFilm09.Name = "lblVerreFilm09"
        Me.lblVerreFilm09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm09.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm09.TabIndex = 5
        Me.lblVerreFilm09.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm09.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdVerreFilm05
        '
        Me.cmdVerreFilm05.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm05.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm05.Location = New System.Drawing.Point(201, 518)
        Me.cmdVerreFilm05.Name = "cmdVerreFilm05"
        Me.cmdVerreFilm05.Size = New System.Drawing.Size(217, 25)
        Me.cmdVerreFilm05.TabIndex = 111
        Me.cmdVerreFilm05.Text = "Enregistrement dans la base utilisateur"
        '
        'cmdVerreFilm04
        '
        Me.cmdVerreFilm04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm04.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm04.Location = New System.Drawing.Point(424, 518)
        Me.cmdVerreFilm04.Name = "cmdVerreFilm04"
        Me.cmdVerreFilm04.Size = New System.Drawing.Size(177, 25)
        Me.cmdVerreFilm04.TabIndex = 112
        Me.cmdVerreFilm04.Text = "Lancer calcul"
        '
        'cmdVerreFilm03
        '
        Me.cmdVerreFilm03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm03.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm03.Enabled = False
        Me.cmdVerreFilm03.Location = New System.Drawing.Point(607, 518)
        Me.cmdVerreFilm03.Name = "cmdVerreFilm03"
        Me.cmdVerreFilm03.Size = New System.Drawing.Size(177, 25)
        Me.cmdVerreFilm03.TabIndex = 113
        Me.cmdVerreFilm03.Text = "Impression note de calcul"
        '
        'cmdVerreFilm01
        '
        Me.cmdVerreFilm01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm01.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm01.Location = New System.Drawing.Point(790, 518)
        Me.cmdVerreFilm01.Name = "cmdVerreFilm01"
        Me.cmdVerreFilm01.Size = New System.Drawing.Size(89, 25)
        Me.cmdVerreFilm01.TabIndex = 111
        Me.cmdVerreFilm01.Text = "Annuler"
        '
        'cmdVerreFilm02
        '
        Me.cmdVerreFilm02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm02.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm02.Location = New System.Drawing.Point(885, 518)
        Me.cmdVerreFilm02.Name = "cmdVerreFilm02"
        Me.cmdVerreFilm02.Size = New System.Drawing.Size(89, 25)
        Me.cmdVerreFilm02.TabIndex = 114
        Me.cmdVerreFilm02.Text = "Ok"
        '
        'pnlSpectral
        '
        Me.pnlSpectral.BackColor = System.Drawing.Color.White
        Me.pnlSpectral.Location = New System.Drawing.Point(45, 518)
        Me.pnlSpectral.Name = "pnlSpectral"
        Me.pnlSpectral.Size = New System.Drawing.Size(32, 36)
        Me.pnlSpectral.TabIndex = 116
        '
        'btnViewSpectralGrid
        '
        Me.btnViewSpectralGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectralGrid.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewSpectralGrid.Enabled = False
        Me.btnViewSpectralGrid.Location = New System.Drawing.Point(8, 518)
        Me.btnViewSpectralGrid.Name = "btnViewSpectralGrid"
        Me.btnViewSpectralGrid.Size = New System.Drawing.Size(189, 25)
        Me.btnViewSpectralGrid.TabIndex = 117
        Me.btnViewSpectralGrid.Text = "View spectral data"
        '
        'frmModifEpaisseurVerreFeuil
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(982, 559)
        Me.Controls.Add(Me.btnViewSpectralGrid)
        Me.Controls.Add(Me.pnlSpectral)
        Me.Controls.Add(Me.cmdVerreFilm02)
        Me.Controls.Add(Me.cmdVerreFilm01)
        Me.Controls.Add(Me.FraVerreFilme05)
        Me.Controls.Add(Me.cmdVerreFilm03)
        Me.Controls.Add(Me.cmdVerreFilm04)
        Me.Controls.Add(Me.cmdVerreFilm05)
        Me.Controls.Add(Me.FraVerreFilme00)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModifEpaisseurVerreFeuil"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifier l'épaisseur des verres d'un feuilleté symétrique"
        Me.FraVerreFilme05.ResumeLayout(False)
        Me.FraVerreFilme05.PerformLayout()
        CType(Me.T_grdCarEne_Vitrages01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraVerreFilme00.ResumeLayout(False)
        Me.FraVerreFilme00.PerformLayout()
        CType(Me.T_grdCarLum_Vitrages02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
