<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmModifEpaisseurVerre
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents TXTVerreFilm01 As System.Windows.Forms.TextBox
	Public WithEvents TXTVerreFilm00 As System.Windows.Forms.TextBox
	Public WithEvents lblVerreFilm01 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm00 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents FraVerreFilme05 As System.Windows.Forms.GroupBox
	Public WithEvents cboFabricant03 As System.Windows.Forms.ComboBox
	Public WithEvents lblVerreFilm08 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm09 As System.Windows.Forms.Label
	Public WithEvents FraVerreFilme00 As System.Windows.Forms.GroupBox
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModifEpaisseurVerre))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FraVerreFilme05 = New System.Windows.Forms.GroupBox
        Me.T_grdCarEne_Vitrages02 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnDrawSpectral2 = New DevComponents.DotNetBar.ButtonX
        Me.TXTVerreFilm01 = New System.Windows.Forms.TextBox
        Me.TXTVerreFilm00 = New System.Windows.Forms.TextBox
        Me.T_grdCarLum_Vitrages02 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblVerreFilm01 = New System.Windows.Forms.Label
        Me.lblVerreFilm00 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.FraVerreFilme00 = New System.Windows.Forms.GroupBox
        Me.btnDrawSpectral1 = New DevComponents.DotNetBar.ButtonX
        Me.T_grdCarLum_Vitrages03 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cboFabricant03 = New System.Windows.Forms.ComboBox
        Me.lblVerreFilm08 = New System.Windows.Forms.Label
        Me.lblVerreFilm09 = New System.Windows.Forms.Label
        Me.T_grdCarEne_Vitrages03 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdVerreFilm05 = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm04 = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm03 = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm01 = New DevComponents.DotNetBar.ButtonX
        Me.cmdVerreFilm02 = New DevComponents.DotNetBar.ButtonX
        Me.btnViewSpectralGrid = New DevComponents.DotNetBar.ButtonX
        Me.pnlSpectral = New System.Windows.Forms.Panel
        Me.FraVerreFilme05.SuspendLayout()
        CType(Me.T_grdCarEne_Vitrages02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarLum_Vitrages02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraVerreFilme00.SuspendLayout()
        CType(Me.T_grdCarLum_Vitrages03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdCarEne_Vitrages03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraVerreFilme05
        '
        Me.FraVerreFilme05.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme05.Controls.Add(Me.T_grdCarEne_Vitrages02)
        Me.FraVerreFilme05.Controls.Add(Me.btnDrawSpectral2)
        Me.FraVerreFilme05.Controls.Add(Me.TXTVerreFilm01)
        Me.FraVerreFilme05.Controls.Add(Me.TXTVerreFilm00)
        Me.FraVerreFilme05.Controls.Add(Me.T_grdCarLum_Vitrages02)
        Me.FraVerreFilme05.Controls.Add(Me.lblVerreFilm01)
        Me.FraVerreFilme05.Controls.Add(Me.lblVerreFilm00)
        Me.FraVerreFilme05.Controls.Add(Me.Label2)
        Me.FraVerreFilme05.Controls.Add(Me.Label1)
        Me.FraVerreFilme05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme05.Location = New System.Drawing.Point(8, 176)
        Me.FraVerreFilme05.Name = "FraVerreFilme05"
        Me.FraVerreFilme05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme05.Size = New System.Drawing.Size(977, 97)
        Me.FraVerreFilme05.TabIndex = 13
        Me.FraVerreFilme05.TabStop = False
        Me.FraVerreFilme05.Text = "Caractéristiques du nouveau verre"
        '
        'T_grdCarEne_Vitrages02
        '
        Me.T_grdCarEne_Vitrages02.AllowUserToAddRows = False
        Me.T_grdCarEne_Vitrages02.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages02.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.T_grdCarEne_Vitrages02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages02.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages02.DefaultCellStyle = DataGridViewCellStyle10
        Me.T_grdCarEne_Vitrages02.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages02.Location = New System.Drawing.Point(363, 32)
        Me.T_grdCarEne_Vitrages02.Name = "T_grdCarEne_Vitrages02"
        Me.T_grdCarEne_Vitrages02.ReadOnly = True
        Me.T_grdCarEne_Vitrages02.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages02.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages02.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarEne_Vitrages02.Size = New System.Drawing.Size(354, 47)
        Me.T_grdCarEne_Vitrages02.TabIndex = 48
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn11.Width = 50
        '
        'btnDrawSpectral2
        '
        Me.btnDrawSpectral2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDrawSpectral2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnDrawSpectral2.Location = New System.Drawing.Point(283, 54)
        Me.btnDrawSpectral2.Name = "btnDrawSpectral2"
        Me.btnDrawSpectral2.Size = New System.Drawing.Size(75, 23)
        Me.btnDrawSpectral2.TabIndex = 118
        Me.btnDrawSpectral2.Text = "View"
        '
        'TXTVerreFilm01
        '
        Me.TXTVerreFilm01.AcceptsReturn = True
        Me.TXTVerreFilm01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXTVerreFilm01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TXTVerreFilm01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TXTVerreFilm01.Location = New System.Drawing.Point(175, 55)
        Me.TXTVerreFilm01.MaxLength = 0
        Me.TXTVerreFilm01.Name = "TXTVerreFilm01"
        Me.TXTVerreFilm01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXTVerreFilm01.Size = New System.Drawing.Size(105, 20)
        Me.TXTVerreFilm01.TabIndex = 11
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
        'T_grdCarLum_Vitrages02
        '
        Me.T_grdCarLum_Vitrages02.AllowUserToAddRows = False
        Me.T_grdCarLum_Vitrages02.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages02.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.T_grdCarLum_Vitrages02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages02.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages02.DefaultCellStyle = DataGridViewCellStyle12
        Me.T_grdCarLum_Vitrages02.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages02.Location = New System.Drawing.Point(726, 31)
        Me.T_grdCarLum_Vitrages02.Name = "T_grdCarLum_Vitrages02"
        Me.T_grdCarLum_Vitrages02.ReadOnly = True
        Me.T_grdCarLum_Vitrages02.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages02.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages02.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarLum_Vitrages02.Size = New System.Drawing.Size(254, 47)
        Me.T_grdCarLum_Vitrages02.TabIndex = 49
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
        Me.lblVerreFilm01.Location = New System.Drawing.Point(778, 15)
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
        Me.lblVerreFilm00.Location = New System.Drawing.Point(456, 16)
        Me.lblVerreFilm00.Name = "lblVerreFilm00"
        Me.lblVerreFilm00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm00.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm00.TabIndex = 21
        Me.lblVerreFilm00.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm00.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(175, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(105, 17)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Epaisseur (mm)"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(55, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Désignation"
        '
        'FraVerreFilme00
        '
        Me.FraVerreFilme00.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraVerreFilme00.Controls.Add(Me.btnDrawSpectral1)
        Me.FraVerreFilme00.Controls.Add(Me.T_grdCarLum_Vitrages03)
        Me.FraVerreFilme00.Controls.Add(Me.cboFabricant03)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm08)
        Me.FraVerreFilme00.Controls.Add(Me.lblVerreFilm09)
        Me.FraVerreFilme00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraVerreFilme00.Location = New System.Drawing.Point(8, 8)
        Me.FraVerreFilme00.Name = "FraVerreFilme00"
        Me.FraVerreFilme00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraVerreFilme00.Size = New System.Drawing.Size(977, 153)
        Me.FraVerreFilme00.TabIndex = 1
        Me.FraVerreFilme00.TabStop = False
        Me.FraVerreFilme00.Text = "Description du verre à modifier"
        '
        'btnDrawSpectral1
        '
        Me.btnDrawSpectral1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDrawSpectral1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnDrawSpectral1.Location = New System.Drawing.Point(177, 47)
        Me.btnDrawSpectral1.Name = "btnDrawSpectral1"
        Me.btnDrawSpectral1.Size = New System.Drawing.Size(75, 23)
        Me.btnDrawSpectral1.TabIndex = 117
        Me.btnDrawSpectral1.Text = "View"
        '
        'T_grdCarLum_Vitrages03
        '
        Me.T_grdCarLum_Vitrages03.AllowUserToAddRows = False
        Me.T_grdCarLum_Vitrages03.AllowUserToResizeRows = False
        Me.T_grdCarLum_Vitrages03.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarLum_Vitrages03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.T_grdCarLum_Vitrages03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarLum_Vitrages03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.Column10})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarLum_Vitrages03.DefaultCellStyle = DataGridViewCellStyle14
        Me.T_grdCarLum_Vitrages03.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarLum_Vitrages03.Location = New System.Drawing.Point(723, 88)
        Me.T_grdCarLum_Vitrages03.Name = "T_grdCarLum_Vitrages03"
        Me.T_grdCarLum_Vitrages03.ReadOnly = True
        Me.T_grdCarLum_Vitrages03.RowHeadersVisible = False
        Me.T_grdCarLum_Vitrages03.RowHeadersWidth = 20
        Me.T_grdCarLum_Vitrages03.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarLum_Vitrages03.Size = New System.Drawing.Size(254, 47)
        Me.T_grdCarLum_Vitrages03.TabIndex = 47
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'Column10
        '
        Me.Column10.HeaderText = "Column10"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column10.Width = 50
        '
        'cboFabricant03
        '
        Me.cboFabricant03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboFabricant03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFabricant03.DropDownHeight = 300
        Me.cboFabricant03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFabricant03.IntegralHeight = False
        Me.cboFabricant03.Location = New System.Drawing.Point(10, 48)
        Me.cboFabricant03.Name = "cboFabricant03"
        Me.cboFabricant03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFabricant03.Size = New System.Drawing.Size(161, 21)
        Me.cboFabricant03.TabIndex = 2
        Me.cboFabricant03.Text = "GLASTRÖESCH"
        '
        'lblVerreFilm08
        '
        Me.lblVerreFilm08.AutoSize = True
        Me.lblVerreFilm08.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm08.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm08.Location = New System.Drawing.Point(456, 64)
        Me.lblVerreFilm08.Name = "lblVerreFilm08"
        Me.lblVerreFilm08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm08.Size = New System.Drawing.Size(147, 13)
        Me.lblVerreFilm08.TabIndex = 5
        Me.lblVerreFilm08.Text = "Caractéristiques Energétiques"
        Me.lblVerreFilm08.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVerreFilm09
        '
        Me.lblVerreFilm09.AutoSize = True
        Me.lblVerreFilm09.BackColor = System.Drawing.Color.Transparent
        Me.lblVerreFilm09.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerreFilm09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerreFilm09.Location = New System.Drawing.Point(778, 64)
        Me.lblVerreFilm09.Name = "lblVerreFilm09"
        Me.lblVerreFilm09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerreFilm09.Size = New System.Drawing.Size(141, 13)
        Me.lblVerreFilm09.TabIndex = 6
        Me.lblVerreFilm09.Text = "Caractéristiques Lumineuses"
        Me.lblVerreFilm09.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'T_grdCarEne_Vitrages03
        '
        Me.T_grdCarEne_Vitrages03.AllowUserToAddRows = False
        Me.T_grdCarEne_Vitrages03.AllowUserToResizeRows = False
        Me.T_grdCarEne_Vitrages03.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdCarEne_Vitrages03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.T_grdCarEne_Vitrages03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdCarEne_Vitrages03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdCarEne_Vitrages03.DefaultCellStyle = DataGridViewCellStyle16
        Me.T_grdCarEne_Vitrages03.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdCarEne_Vitrages03.Location = New System.Drawing.Point(16, 95)
        Me.T_grdCarEne_Vitrages03.Name = "T_grdCarEne_Vitrages03"
        Me.T_grdCarEne_Vitrages03.ReadOnly = True
        Me.T_grdCarEne_Vitrages03.RowHeadersVisible = False
        Me.T_grdCarEne_Vitrages03.RowHeadersWidth = 20
        Me.T_grdCarEne_Vitrages03.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.T_grdCarEne_Vitrages03.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdCarEne_Vitrages03.Size = New System.Drawing.Size(709, 48)
        Me.T_grdCarEne_Vitrages03.TabIndex = 46
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.Width = 240
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.Width = 110
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.Width = 50
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.Width = 50
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.Width = 50
        '
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column6.Width = 50
        '
        'Column7
        '
        Me.Column7.HeaderText = "Column7"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column7.Width = 50
        '
        'Column8
        '
        Me.Column8.HeaderText = "Column8"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column8.Width = 50
        '
        'Column9
        '
        Me.Column9.HeaderText = "Column9"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column9.Width = 50
        '
        'cmdVerreFilm05
        '
        Me.cmdVerreFilm05.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm05.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm05.Location = New System.Drawing.Point(206, 290)
        Me.cmdVerreFilm05.Name = "cmdVerreFilm05"
        Me.cmdVerreFilm05.Size = New System.Drawing.Size(225, 25)
        Me.cmdVerreFilm05.TabIndex = 110
        Me.cmdVerreFilm05.Text = "Enregistrement dans la base utilisateur"
        '
        'cmdVerreFilm04
        '
        Me.cmdVerreFilm04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm04.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm04.Location = New System.Drawing.Point(437, 290)
        Me.cmdVerreFilm04.Name = "cmdVerreFilm04"
        Me.cmdVerreFilm04.Size = New System.Drawing.Size(177, 25)
        Me.cmdVerreFilm04.TabIndex = 110
        Me.cmdVerreFilm04.Text = "Lancer calcul"
        '
        'cmdVerreFilm03
        '
        Me.cmdVerreFilm03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm03.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm03.Enabled = False
        Me.cmdVerreFilm03.Location = New System.Drawing.Point(620, 290)
        Me.cmdVerreFilm03.Name = "cmdVerreFilm03"
        Me.cmdVerreFilm03.Size = New System.Drawing.Size(177, 25)
        Me.cmdVerreFilm03.TabIndex = 110
        Me.cmdVerreFilm03.Text = "Impression note de calcul"
        '
        'cmdVerreFilm01
        '
        Me.cmdVerreFilm01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm01.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm01.Location = New System.Drawing.Point(803, 290)
        Me.cmdVerreFilm01.Name = "cmdVerreFilm01"
        Me.cmdVerreFilm01.Size = New System.Drawing.Size(89, 25)
        Me.cmdVerreFilm01.TabIndex = 111
        Me.cmdVerreFilm01.Text = "Annuler"
        '
        'cmdVerreFilm02
        '
        Me.cmdVerreFilm02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdVerreFilm02.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdVerreFilm02.Location = New System.Drawing.Point(898, 290)
        Me.cmdVerreFilm02.Name = "cmdVerreFilm02"
        Me.cmdVerreFilm02.Size = New System.Drawing.Size(89, 25)
        Me.cmdVerreFilm02.TabIndex = 110
        Me.cmdVerreFilm02.Text = "&Ok"
        '
        'btnViewSpectralGrid
        '
        Me.btnViewSpectralGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewSpectralGrid.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewSpectralGrid.Enabled = False
        Me.btnViewSpectralGrid.Location = New System.Drawing.Point(8, 290)
        Me.btnViewSpectralGrid.Name = "btnViewSpectralGrid"
        Me.btnViewSpectralGrid.Size = New System.Drawing.Size(192, 25)
        Me.btnViewSpectralGrid.TabIndex = 116
        Me.btnViewSpectralGrid.Text = "View spectral data"
        '
        'pnlSpectral
        '
        Me.pnlSpectral.BackColor = System.Drawing.Color.White
        Me.pnlSpectral.Location = New System.Drawing.Point(24, 295)
        Me.pnlSpectral.Name = "pnlSpectral"
        Me.pnlSpectral.Size = New System.Drawing.Size(33, 20)
        Me.pnlSpectral.TabIndex = 117
        '
        'frmModifEpaisseurVerre
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(998, 332)
        Me.Controls.Add(Me.pnlSpectral)
        Me.Controls.Add(Me.btnViewSpectralGrid)
        Me.Controls.Add(Me.cmdVerreFilm02)
        Me.Controls.Add(Me.cmdVerreFilm01)
        Me.Controls.Add(Me.cmdVerreFilm03)
        Me.Controls.Add(Me.T_grdCarEne_Vitrages03)
        Me.Controls.Add(Me.cmdVerreFilm04)
        Me.Controls.Add(Me.cmdVerreFilm05)
        Me.Controls.Add(Me.FraVerreFilme05)
        Me.Controls.Add(Me.FraVerreFilme00)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModifEpaisseurVerre"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifier l'épaisseur d'un verre monolithique sans couche"
        Me.FraVerreFilme05.ResumeLayout(False)
        Me.FraVerreFilme05.PerformLayout()
        CType(Me.T_grdCarEne_Vitrages02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraVerreFilme00.ResumeLayout(False)
        Me.FraVerreFilme00.PerformLayout()
        CType(Me.T_grdCarLum_Vitrages03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEne_Vitrages03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents T_grdCarEne_Vitrages03 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarLum_Vitrages03 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarEne_Vitrages02 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarLum_Vitrages02 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdVerreFilm05 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm04 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm03 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm02 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectralGrid As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDrawSpectral1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDrawSpectral2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlSpectral As System.Windows.Forms.Panel
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
