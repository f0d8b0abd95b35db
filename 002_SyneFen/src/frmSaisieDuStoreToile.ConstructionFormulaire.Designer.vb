Partial Class frmSaisieDuStoreToile
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSaisieDuStoreToile))
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.fraSaisieDuStore00 = New System.Windows.Forms.GroupBox
		Me.cboFilename = New System.Windows.Forms.ComboBox
		Me.lblFilename = New System.Windows.Forms.Label
		Me.cboDesignation = New System.Windows.Forms.ComboBox
		Me.CboStore05 = New System.Windows.Forms.ComboBox
		Me.ComboCertif = New System.Windows.Forms.ComboBox
		Me.Text1_03 = New System.Windows.Forms.TextBox
		Me.Text1_02 = New System.Windows.Forms.TextBox
		Me.Text1_01 = New System.Windows.Forms.TextBox
		Me.cboGamme = New System.Windows.Forms.ComboBox
		Me.cboFabricant = New System.Windows.Forms.ComboBox
		Me.txtStore02 = New System.Windows.Forms.TextBox
		Me.LabelStoreNew04 = New System.Windows.Forms.Label
		Me.LabelStoreNew03 = New System.Windows.Forms.Label
		Me.LabelStoreNew02 = New System.Windows.Forms.Label
		Me.LabelStoreNew01 = New System.Windows.Forms.Label
		Me.LabelStoreNew00 = New System.Windows.Forms.Label
		Me.lblStore04 = New System.Windows.Forms.Label
		Me.lblStore05 = New System.Windows.Forms.Label
		Me.lblStore02 = New System.Windows.Forms.Label
		Me.lblStore01 = New System.Windows.Forms.Label
		Me.lblStore00 = New System.Windows.Forms.Label
		Me.fraSaisieDuStore01 = New System.Windows.Forms.GroupBox
		Me.txtStore14 = New System.Windows.Forms.TextBox
		Me.txtStore13 = New System.Windows.Forms.TextBox
		Me.txtStore12 = New System.Windows.Forms.TextBox
		Me.txtStore11 = New System.Windows.Forms.TextBox
		Me.txtStore10 = New System.Windows.Forms.TextBox
		Me.txtStore09 = New System.Windows.Forms.TextBox
		Me.txtStore08 = New System.Windows.Forms.TextBox
		Me.txtStore07 = New System.Windows.Forms.TextBox
		Me.txtStore06 = New System.Windows.Forms.TextBox
		Me.txtStore05 = New System.Windows.Forms.TextBox
		Me.txtStore04 = New System.Windows.Forms.TextBox
		Me.txtStore03 = New System.Windows.Forms.TextBox
		Me.lblStore20 = New System.Windows.Forms.Label
		Me.lblStore19 = New System.Windows.Forms.Label
		Me.lblStore18 = New System.Windows.Forms.Label
		Me.lblStore17 = New System.Windows.Forms.Label
		Me.lblStore16 = New System.Windows.Forms.Label
		Me.lblStore15 = New System.Windows.Forms.Label
		Me.lblStore14 = New System.Windows.Forms.Label
		Me.lblStore07 = New System.Windows.Forms.Label
		Me.lblStore06 = New System.Windows.Forms.Label
		Me.lblStore08 = New System.Windows.Forms.Label
		Me.lblStore09 = New System.Windows.Forms.Label
		Me.lblStore10 = New System.Windows.Forms.Label
		Me.lblStore11 = New System.Windows.Forms.Label
		Me.lblStore12 = New System.Windows.Forms.Label
		Me.lblStore13 = New System.Windows.Forms.Label
		Me.lblStore27 = New System.Windows.Forms.Label
		Me.lblStore28 = New System.Windows.Forms.Label
		Me.lblStore29 = New System.Windows.Forms.Label
		Me.lblStore30 = New System.Windows.Forms.Label
		Me.lblStore31 = New System.Windows.Forms.Label
		Me.lblStore22 = New System.Windows.Forms.Label
		Me.lblStore23 = New System.Windows.Forms.Label
		Me.lblStore24 = New System.Windows.Forms.Label
		Me.lblStore25 = New System.Windows.Forms.Label
		Me.lblStore26 = New System.Windows.Forms.Label
		Me.lblStore21 = New System.Windows.Forms.Label
		Me.btnCalcul = New DevComponents.DotNetBar.ButtonX
		Me.cmdSaisieDuStore00 = New DevComponents.DotNetBar.ButtonX
		Me.cmdSaisieDuStore03 = New DevComponents.DotNetBar.ButtonX
		Me.cmdSaisieDuStore01 = New DevComponents.DotNetBar.ButtonX
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.rbnNanomet = New System.Windows.Forms.RadioButton
		Me.rbnMicromet = New System.Windows.Forms.RadioButton
		Me.dgvDesDataSpectral = New DevComponents.DotNetBar.Controls.DataGridViewX
		Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.mnuCopyPaste = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.mnuCopyGrid = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuPasteGrid = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuInsertGrid = New System.Windows.Forms.ToolStripMenuItem
		Me.cdmBrowseDB = New DevComponents.DotNetBar.ButtonX
		Me.cmdSaisieDuStore02 = New DevComponents.DotNetBar.ButtonX
		Me.fraSaisieDuStore00.SuspendLayout()
		Me.fraSaisieDuStore01.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		CType(Me.dgvDesDataSpectral, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.mnuCopyPaste.SuspendLayout()
		Me.SuspendLayout()
		'
		'fraSaisieDuStore00
		'
		Me.fraSaisieDuStore00.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraSaisieDuStore00.Controls.Add(Me.cboFilename)
		Me.fraSaisieDuStore00.Controls.Add(Me.lblFilename)
		Me.fraSaisieDuStore00.Controls.Add(Me.cboDesignation)
		Me.fraSaisieDuStore00.Controls.Add(Me.CboStore05)
		Me.fraSaisieDuStore00.Controls.Add(Me.ComboCertif)
		Me.fraSaisieDuStore00.Controls.Add(Me.Text1_03)
		Me.fraSaisieDuStore00.Controls.Add(Me.Text1_02)
		Me.fraSaisieDuStore00.Controls.Add(Me.Text1_01)
		Me.fraSaisieDuStore00.Controls.Add(Me.cboGamme)
		Me.fraSaisieDuStore00.Controls.Add(Me.cboFabricant)
		Me.fraSaisieDuStore00.Controls.Add(Me.txtStore02)
		Me.fraSaisieDuStore00.Controls.Add(Me.LabelStoreNew04)
		Me.fraSaisieDuStore00.Controls.Add(Me.LabelStoreNew03)
		Me.fraSaisieDuStore00.Controls.Add(Me.LabelStoreNew02)
		Me.fraSaisieDuStore00.Controls.Add(Me.LabelStoreNew01)
		Me.fraSaisieDuStore00.Controls.Add(Me.LabelStoreNew00)
		Me.fraSaisieDuStore00.Controls.Add(Me.lblStore04)
		Me.fraSaisieDuStore00.Controls.Add(Me.lblStore05)
		Me.fraSaisieDuStore00.Controls.Add(Me.lblStore02)
		Me.fraSaisieDuStore00.Controls.Add(Me.lblStore01)
		Me.fraSaisieDuStore00.Controls.Add(Me.lblStore00)
		Me.fraSaisieDuStore00.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraSaisieDuStore00.Location = New System.Drawing.Point(8, 8)
		Me.fraSaisieDuStore00.Name = "fraSaisieDuStore00"
		Me.fraSaisieDuStore00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraSaisieDuStore00.Size = New System.Drawing.Size(809, 165)
		Me.fraSaisieDuStore00.TabIndex = 52
		Me.fraSaisieDuStore00.TabStop = False
		Me.fraSaisieDuStore00.Text = " Saisie du store Toile"
		'
		'cboFilename
		'
		Me.cboFilename.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cboFilename.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboFilename.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboFilename.Location = New System.Drawing.Point(20, 45)
		Me.cboFilename.Name = "cboFilename"
		Me.cboFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboFilename.Size = New System.Drawing.Size(150, 21)
		Me.cboFilename.TabIndex = 69
		'
		'lblFilename
		'
		Me.lblFilename.BackColor = System.Drawing.Color.Transparent
		Me.lblFilename.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFilename.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFilename.Location = New System.Drawing.Point(20, 20)
		Me.lblFilename.Name = "lblFilename"
		Me.lblFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFilename.Size = New System.Drawing.Size(150, 21)
		Me.lblFilename.TabIndex = 70
		Me.lblFilename.Text = "Nom de la base"
		Me.lblFilename.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cboDesignation
		'
		Me.cboDesignation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cboDesignation.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDesignation.DropDownHeight = 300
		Me.cboDesignation.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDesignation.IntegralHeight = False
		Me.cboDesignation.Location = New System.Drawing.Point(570, 45)
		Me.cboDesignation.Name = "cboDesignation"
		Me.cboDesignation.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDesignation.Size = New System.Drawing.Size(200, 21)
		Me.cboDesignation.TabIndex = 68
		'
		'CboStore05
		'
		Me.CboStore05.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.CboStore05.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboStore05.DropDownHeight = 350
		Me.CboStore05.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboStore05.IntegralHeight = False
		Me.CboStore05.Location = New System.Drawing.Point(176, 73)
		Me.CboStore05.Name = "CboStore05"
		Me.CboStore05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboStore05.Size = New System.Drawing.Size(137, 21)
		Me.CboStore05.TabIndex = 66
		'
		'ComboCertif
		'
		Me.ComboCertif.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ComboCertif.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboCertif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboCertif.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboCertif.Items.AddRange(New Object() {"Non", "Oui"})
		Me.ComboCertif.Location = New System.Drawing.Point(584, 134)
		Me.ComboCertif.Name = "ComboCertif"
		Me.ComboCertif.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComboCertif.Size = New System.Drawing.Size(65, 21)
		Me.ComboCertif.Sorted = True
		Me.ComboCertif.TabIndex = 8
		'
		'Text1_03
		'
		Me.Text1_03.AcceptsReturn = True
		Me.Text1_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Text1_03.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1_03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1_03.Location = New System.Drawing.Point(584, 104)
		Me.Text1_03.MaxLength = 0
		Me.Text1_03.Name = "Text1_03"
		Me.Text1_03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1_03.Size = New System.Drawing.Size(137, 20)
		Me.Text1_03.TabIndex = 6
		'
		'Text1_02
		'
		Me.Text1_02.AcceptsReturn = True
		Me.Text1_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Text1_02.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1_02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1_02.Location = New System.Drawing.Point(176, 134)
		Me.Text1_02.MaxLength = 0
		Me.Text1_02.Name = "Text1_02"
		Me.Text1_02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1_02.Size = New System.Drawing.Size(137, 20)
		Me.Text1_02.TabIndex = 7
		'
		'Text1_01
		'
		Me.Text1_01.AcceptsReturn = True
		Me.Text1_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Text1_01.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1_01.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1_01.Location = New System.Drawing.Point(176, 104)
		Me.Text1_01.MaxLength = 0
		Me.Text1_01.Name = "Text1_01"
		Me.Text1_01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1_01.Size = New System.Drawing.Size(137, 20)
		Me.Text1_01.TabIndex = 5
		'
		'cboGamme
		'
		Me.cboGamme.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cboGamme.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboGamme.DropDownHeight = 300
		Me.cboGamme.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboGamme.IntegralHeight = False
		Me.cboGamme.Location = New System.Drawing.Point(370, 45)
		Me.cboGamme.Name = "cboGamme"
		Me.cboGamme.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboGamme.Size = New System.Drawing.Size(200, 21)
		Me.cboGamme.TabIndex = 1
		'
		'cboFabricant
		'
		Me.cboFabricant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cboFabricant.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboFabricant.DropDownHeight = 200
		Me.cboFabricant.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboFabricant.IntegralHeight = False
		Me.cboFabricant.Location = New System.Drawing.Point(170, 45)
		Me.cboFabricant.Name = "cboFabricant"
		Me.cboFabricant.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboFabricant.Size = New System.Drawing.Size(200, 21)
		Me.cboFabricant.TabIndex = 0
		'
		'txtStore02
		'
		Me.txtStore02.AcceptsReturn = True
		Me.txtStore02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtStore02.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStore02.Location = New System.Drawing.Point(584, 73)
		Me.txtStore02.MaxLength = 10
		Me.txtStore02.Name = "txtStore02"
		Me.txtStore02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore02.Size = New System.Drawing.Size(65, 20)
		Me.txtStore02.TabIndex = 4
		'
		'LabelStoreNew04
		'
		Me.LabelStoreNew04.AutoSize = True
		Me.LabelStoreNew04.BackColor = System.Drawing.Color.Transparent
		Me.LabelStoreNew04.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelStoreNew04.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelStoreNew04.Location = New System.Drawing.Point(432, 136)
		Me.LabelStoreNew04.Name = "LabelStoreNew04"
		Me.LabelStoreNew04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelStoreNew04.Size = New System.Drawing.Size(93, 13)
		Me.LabelStoreNew04.TabIndex = 64
		Me.LabelStoreNew04.Text = "Valeurs certifiées :"
		'
		'LabelStoreNew03
		'
		Me.LabelStoreNew03.BackColor = System.Drawing.Color.Transparent
		Me.LabelStoreNew03.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelStoreNew03.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelStoreNew03.Location = New System.Drawing.Point(432, 104)
		Me.LabelStoreNew03.Name = "LabelStoreNew03"
		Me.LabelStoreNew03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelStoreNew03.Size = New System.Drawing.Size(149, 25)
		Me.LabelStoreNew03.TabIndex = 63
		Me.LabelStoreNew03.Text = "Réaction au feu :"
		'
		'LabelStoreNew02
		'
		Me.LabelStoreNew02.AutoSize = True
		Me.LabelStoreNew02.BackColor = System.Drawing.Color.Transparent
		Me.LabelStoreNew02.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelStoreNew02.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelStoreNew02.Location = New System.Drawing.Point(24, 135)
		Me.LabelStoreNew02.Name = "LabelStoreNew02"
		Me.LabelStoreNew02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelStoreNew02.Size = New System.Drawing.Size(70, 13)
		Me.LabelStoreNew02.TabIndex = 62
		Me.LabelStoreNew02.Text = "Poids (g/m²) :"
		'
		'LabelStoreNew01
		'
		Me.LabelStoreNew01.BackColor = System.Drawing.Color.Transparent
		Me.LabelStoreNew01.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelStoreNew01.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelStoreNew01.Location = New System.Drawing.Point(24, 104)
		Me.LabelStoreNew01.Name = "LabelStoreNew01"
		Me.LabelStoreNew01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelStoreNew01.Size = New System.Drawing.Size(129, 25)
		Me.LabelStoreNew01.TabIndex = 61
		Me.LabelStoreNew01.Text = "Epaisseur (mm) :"
		'
		'LabelStoreNew00
		'
		Me.LabelStoreNew00.AutoSize = True
		Me.LabelStoreNew00.BackColor = System.Drawing.Color.Transparent
		Me.LabelStoreNew00.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelStoreNew00.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelStoreNew00.Location = New System.Drawing.Point(24, 74)
		Me.LabelStoreNew00.Name = "LabelStoreNew00"
		Me.LabelStoreNew00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelStoreNew00.Size = New System.Drawing.Size(43, 13)
		Me.LabelStoreNew00.TabIndex = 60
		Me.LabelStoreNew00.Text = "Teinte :"
		'
		'lblStore04
		'
		Me.lblStore04.AutoSize = True
		Me.lblStore04.BackColor = System.Drawing.Color.Transparent
		Me.lblStore04.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore04.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore04.Location = New System.Drawing.Point(432, 78)
		Me.lblStore04.Name = "lblStore04"
		Me.lblStore04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore04.Size = New System.Drawing.Size(51, 13)
		Me.lblStore04.TabIndex = 57
		Me.lblStore04.Text = "Porosité :"
		'
		'lblStore05
		'
		Me.lblStore05.BackColor = System.Drawing.Color.Transparent
		Me.lblStore05.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore05.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore05.Location = New System.Drawing.Point(656, 77)
		Me.lblStore05.Name = "lblStore05"
		Me.lblStore05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore05.Size = New System.Drawing.Size(25, 17)
		Me.lblStore05.TabIndex = 56
		Me.lblStore05.Text = "%"
		'
		'lblStore02
		'
		Me.lblStore02.BackColor = System.Drawing.Color.Transparent
		Me.lblStore02.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore02.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore02.Location = New System.Drawing.Point(570, 20)
		Me.lblStore02.Name = "lblStore02"
		Me.lblStore02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore02.Size = New System.Drawing.Size(200, 21)
		Me.lblStore02.TabIndex = 55
		Me.lblStore02.Text = "Désignation:"
		Me.lblStore02.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore01
		'
		Me.lblStore01.BackColor = System.Drawing.Color.Transparent
		Me.lblStore01.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore01.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore01.Location = New System.Drawing.Point(370, 20)
		Me.lblStore01.Name = "lblStore01"
		Me.lblStore01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore01.Size = New System.Drawing.Size(200, 21)
		Me.lblStore01.TabIndex = 54
		Me.lblStore01.Text = "Gamme :"
		Me.lblStore01.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore00
		'
		Me.lblStore00.BackColor = System.Drawing.Color.Transparent
		Me.lblStore00.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore00.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore00.Location = New System.Drawing.Point(170, 20)
		Me.lblStore00.Name = "lblStore00"
		Me.lblStore00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore00.Size = New System.Drawing.Size(200, 21)
		Me.lblStore00.TabIndex = 53
		Me.lblStore00.Text = "Fabricant :"
		Me.lblStore00.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'fraSaisieDuStore01
		'
		Me.fraSaisieDuStore01.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraSaisieDuStore01.Controls.Add(Me.txtStore14)
		Me.fraSaisieDuStore01.Controls.Add(Me.txtStore13)
		Me.fraSaisieDuStore01.Controls.Add(Me.txtStore12)
		Me.fraSaisieDuStore01.Controls.Add(Me.txtStore11)
		Me.fraSaisieDuStore01.Controls.Add(Me.txtStore10)
		Me.fraSaisieDuStore01.Controls.Add(Me.txtStore09)
		Me.fraSaisieDuStore01.Controls.Add(Me.txtStore08)
		Me.fraSaisieDuStore01.Controls.Add(Me.txtStore07)
		Me.fraSaisieDuStore01.Controls.Add(Me.txtStore06)
		Me.fraSaisieDuStore01.Controls.Add(Me.txtStore05)
		Me.fraSaisieDuStore01.Controls.Add(Me.txtStore04)
		Me.fraSaisieDuStore01.Controls.Add(Me.txtStore03)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore20)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore19)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore18)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore17)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore16)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore15)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore14)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore07)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore06)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore08)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore09)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore10)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore11)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore12)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore13)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore27)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore28)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore29)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore30)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore31)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore22)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore23)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore24)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore25)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore26)
		Me.fraSaisieDuStore01.Controls.Add(Me.lblStore21)
		Me.fraSaisieDuStore01.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraSaisieDuStore01.Location = New System.Drawing.Point(8, 179)
		Me.fraSaisieDuStore01.Name = "fraSaisieDuStore01"
		Me.fraSaisieDuStore01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraSaisieDuStore01.Size = New System.Drawing.Size(809, 145)
		Me.fraSaisieDuStore01.TabIndex = 25
		Me.fraSaisieDuStore01.TabStop = False
		Me.fraSaisieDuStore01.Text = "Caractéristiques du Store Toile"
		'
		'txtStore14
		'
		Me.txtStore14.AcceptsReturn = True
		Me.txtStore14.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.txtStore14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore14.Enabled = False
		Me.txtStore14.ForeColor = System.Drawing.SystemColors.GrayText
		Me.txtStore14.Location = New System.Drawing.Point(743, 85)
		Me.txtStore14.MaxLength = 0
		Me.txtStore14.Name = "txtStore14"
		Me.txtStore14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore14.Size = New System.Drawing.Size(57, 20)
		Me.txtStore14.TabIndex = 20
		Me.txtStore14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtStore13
		'
		Me.txtStore13.AcceptsReturn = True
		Me.txtStore13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtStore13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStore13.Location = New System.Drawing.Point(687, 85)
		Me.txtStore13.MaxLength = 10
		Me.txtStore13.Name = "txtStore13"
		Me.txtStore13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore13.Size = New System.Drawing.Size(57, 20)
		Me.txtStore13.TabIndex = 19
		Me.txtStore13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtStore12
		'
		Me.txtStore12.AcceptsReturn = True
		Me.txtStore12.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.txtStore12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore12.Enabled = False
		Me.txtStore12.ForeColor = System.Drawing.SystemColors.GrayText
		Me.txtStore12.Location = New System.Drawing.Point(631, 85)
		Me.txtStore12.MaxLength = 0
		Me.txtStore12.Name = "txtStore12"
		Me.txtStore12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore12.Size = New System.Drawing.Size(57, 20)
		Me.txtStore12.TabIndex = 18
		Me.txtStore12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtStore11
		'
		Me.txtStore11.AcceptsReturn = True
		Me.txtStore11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtStore11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStore11.Location = New System.Drawing.Point(575, 85)
		Me.txtStore11.MaxLength = 10
		Me.txtStore11.Name = "txtStore11"
		Me.txtStore11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore11.Size = New System.Drawing.Size(57, 20)
		Me.txtStore11.TabIndex = 17
		Me.txtStore11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtStore10
		'
		Me.txtStore10.AcceptsReturn = True
		Me.txtStore10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtStore10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStore10.Location = New System.Drawing.Point(519, 85)
		Me.txtStore10.MaxLength = 10
		Me.txtStore10.Name = "txtStore10"
		Me.txtStore10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore10.Size = New System.Drawing.Size(57, 20)
		Me.txtStore10.TabIndex = 16
		Me.txtStore10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtStore09
		'
		Me.txtStore09.AcceptsReturn = True
		Me.txtStore09.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtStore09.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore09.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStore09.Location = New System.Drawing.Point(368, 86)
		Me.txtStore09.MaxLength = 10
		Me.txtStore09.Name = "txtStore09"
		Me.txtStore09.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore09.Size = New System.Drawing.Size(57, 20)
		Me.txtStore09.TabIndex = 15
		Me.txtStore09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtStore08
		'
		Me.txtStore08.AcceptsReturn = True
		Me.txtStore08.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.txtStore08.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore08.Enabled = False
		Me.txtStore08.ForeColor = System.Drawing.SystemColors.GrayText
		Me.txtStore08.Location = New System.Drawing.Point(312, 86)
		Me.txtStore08.MaxLength = 0
		Me.txtStore08.Name = "txtStore08"
		Me.txtStore08.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore08.Size = New System.Drawing.Size(57, 20)
		Me.txtStore08.TabIndex = 14
		Me.txtStore08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtStore07
		'
		Me.txtStore07.AcceptsReturn = True
		Me.txtStore07.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtStore07.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore07.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStore07.Location = New System.Drawing.Point(256, 86)
		Me.txtStore07.MaxLength = 10
		Me.txtStore07.Name = "txtStore07"
		Me.txtStore07.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore07.Size = New System.Drawing.Size(57, 20)
		Me.txtStore07.TabIndex = 13
		Me.txtStore07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtStore06
		'
		Me.txtStore06.AcceptsReturn = True
		Me.txtStore06.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtStore06.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore06.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStore06.Location = New System.Drawing.Point(200, 86)
		Me.txtStore06.MaxLength = 10
		Me.txtStore06.Name = "txtStore06"
		Me.txtStore06.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore06.Size = New System.Drawing.Size(57, 20)
		Me.txtStore06.TabIndex = 12
		Me.txtStore06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtStore05
		'
		Me.txtStore05.AcceptsReturn = True
		Me.txtStore05.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.txtStore05.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore05.Enabled = False
		Me.txtStore05.ForeColor = System.Drawing.SystemColors.GrayText
		Me.txtStore05.Location = New System.Drawing.Point(144, 86)
		Me.txtStore05.MaxLength = 0
		Me.txtStore05.Name = "txtStore05"
		Me.txtStore05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore05.Size = New System.Drawing.Size(57, 20)
		Me.txtStore05.TabIndex = 11
		Me.txtStore05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtStore04
		'
		Me.txtStore04.AcceptsReturn = True
		Me.txtStore04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtStore04.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore04.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStore04.Location = New System.Drawing.Point(88, 86)
		Me.txtStore04.MaxLength = 10
		Me.txtStore04.Name = "txtStore04"
		Me.txtStore04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore04.Size = New System.Drawing.Size(57, 20)
		Me.txtStore04.TabIndex = 10
		Me.txtStore04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtStore03
		'
		Me.txtStore03.AcceptsReturn = True
		Me.txtStore03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtStore03.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStore03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStore03.Location = New System.Drawing.Point(32, 86)
		Me.txtStore03.MaxLength = 10
		Me.txtStore03.Name = "txtStore03"
		Me.txtStore03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStore03.Size = New System.Drawing.Size(57, 20)
		Me.txtStore03.TabIndex = 9
		Me.txtStore03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lblStore20
		'
		Me.lblStore20.BackColor = System.Drawing.Color.Transparent
		Me.lblStore20.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore20.Location = New System.Drawing.Point(368, 65)
		Me.lblStore20.Name = "lblStore20"
		Me.lblStore20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore20.Size = New System.Drawing.Size(57, 21)
		Me.lblStore20.TabIndex = 51
		Me.lblStore20.Text = "%"
		Me.lblStore20.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore19
		'
		Me.lblStore19.BackColor = System.Drawing.Color.Transparent
		Me.lblStore19.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore19.Location = New System.Drawing.Point(312, 65)
		Me.lblStore19.Name = "lblStore19"
		Me.lblStore19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore19.Size = New System.Drawing.Size(57, 21)
		Me.lblStore19.TabIndex = 50
		Me.lblStore19.Text = "%"
		Me.lblStore19.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore18
		'
		Me.lblStore18.BackColor = System.Drawing.Color.Transparent
		Me.lblStore18.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore18.Location = New System.Drawing.Point(256, 65)
		Me.lblStore18.Name = "lblStore18"
		Me.lblStore18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore18.Size = New System.Drawing.Size(57, 21)
		Me.lblStore18.TabIndex = 49
		Me.lblStore18.Text = "%"
		Me.lblStore18.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore17
		'
		Me.lblStore17.BackColor = System.Drawing.Color.Transparent
		Me.lblStore17.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore17.Location = New System.Drawing.Point(200, 65)
		Me.lblStore17.Name = "lblStore17"
		Me.lblStore17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore17.Size = New System.Drawing.Size(57, 21)
		Me.lblStore17.TabIndex = 48
		Me.lblStore17.Text = "%"
		Me.lblStore17.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore16
		'
		Me.lblStore16.BackColor = System.Drawing.Color.Transparent
		Me.lblStore16.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore16.Location = New System.Drawing.Point(144, 65)
		Me.lblStore16.Name = "lblStore16"
		Me.lblStore16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore16.Size = New System.Drawing.Size(57, 17)
		Me.lblStore16.TabIndex = 47
		Me.lblStore16.Text = "%"
		Me.lblStore16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore15
		'
		Me.lblStore15.BackColor = System.Drawing.Color.Transparent
		Me.lblStore15.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore15.Location = New System.Drawing.Point(88, 65)
		Me.lblStore15.Name = "lblStore15"
		Me.lblStore15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore15.Size = New System.Drawing.Size(57, 25)
		Me.lblStore15.TabIndex = 46
		Me.lblStore15.Text = "%"
		Me.lblStore15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore14
		'
		Me.lblStore14.BackColor = System.Drawing.Color.Transparent
		Me.lblStore14.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore14.Location = New System.Drawing.Point(32, 65)
		Me.lblStore14.Name = "lblStore14"
		Me.lblStore14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore14.Size = New System.Drawing.Size(65, 25)
		Me.lblStore14.TabIndex = 45
		Me.lblStore14.Text = "%"
		Me.lblStore14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore07
		'
		Me.lblStore07.BackColor = System.Drawing.Color.Transparent
		Me.lblStore07.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore07.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore07.Location = New System.Drawing.Point(32, 46)
		Me.lblStore07.Name = "lblStore07"
		Me.lblStore07.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore07.Size = New System.Drawing.Size(65, 25)
		Me.lblStore07.TabIndex = 44
		Me.lblStore07.Text = "Te"
		Me.lblStore07.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore06
		'
		Me.lblStore06.BackColor = System.Drawing.Color.Transparent
		Me.lblStore06.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore06.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore06.Location = New System.Drawing.Point(96, 22)
		Me.lblStore06.Name = "lblStore06"
		Me.lblStore06.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore06.Size = New System.Drawing.Size(249, 17)
		Me.lblStore06.TabIndex = 43
		Me.lblStore06.Text = "Caractéristiques Energétiques"
		Me.lblStore06.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore08
		'
		Me.lblStore08.BackColor = System.Drawing.Color.Transparent
		Me.lblStore08.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore08.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore08.Location = New System.Drawing.Point(96, 46)
		Me.lblStore08.Name = "lblStore08"
		Me.lblStore08.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore08.Size = New System.Drawing.Size(57, 25)
		Me.lblStore08.TabIndex = 42
		Me.lblStore08.Text = "Re1"
		Me.lblStore08.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore09
		'
		Me.lblStore09.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblStore09.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore09.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore09.Location = New System.Drawing.Point(152, 46)
		Me.lblStore09.Name = "lblStore09"
		Me.lblStore09.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore09.Size = New System.Drawing.Size(57, 17)
		Me.lblStore09.TabIndex = 41
		Me.lblStore09.Text = "Ab1"
		Me.lblStore09.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore10
		'
		Me.lblStore10.BackColor = System.Drawing.Color.Transparent
		Me.lblStore10.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore10.Location = New System.Drawing.Point(200, 46)
		Me.lblStore10.Name = "lblStore10"
		Me.lblStore10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore10.Size = New System.Drawing.Size(57, 21)
		Me.lblStore10.TabIndex = 40
		Me.lblStore10.Text = "Emn1"
		Me.lblStore10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore11
		'
		Me.lblStore11.BackColor = System.Drawing.Color.Transparent
		Me.lblStore11.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore11.Location = New System.Drawing.Point(248, 46)
		Me.lblStore11.Name = "lblStore11"
		Me.lblStore11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore11.Size = New System.Drawing.Size(65, 22)
		Me.lblStore11.TabIndex = 39
		Me.lblStore11.Text = "Re2"
		Me.lblStore11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore12
		'
		Me.lblStore12.BackColor = System.Drawing.Color.Transparent
		Me.lblStore12.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore12.Location = New System.Drawing.Point(312, 46)
		Me.lblStore12.Name = "lblStore12"
		Me.lblStore12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore12.Size = New System.Drawing.Size(65, 21)
		Me.lblStore12.TabIndex = 38
		Me.lblStore12.Text = "Ab2"
		Me.lblStore12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore13
		'
		Me.lblStore13.BackColor = System.Drawing.Color.Transparent
		Me.lblStore13.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore13.Location = New System.Drawing.Point(368, 46)
		Me.lblStore13.Name = "lblStore13"
		Me.lblStore13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore13.Size = New System.Drawing.Size(57, 21)
		Me.lblStore13.TabIndex = 37
		Me.lblStore13.Text = "Emn2"
		Me.lblStore13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore27
		'
		Me.lblStore27.BackColor = System.Drawing.Color.Transparent
		Me.lblStore27.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore27.Location = New System.Drawing.Point(527, 64)
		Me.lblStore27.Name = "lblStore27"
		Me.lblStore27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore27.Size = New System.Drawing.Size(41, 21)
		Me.lblStore27.TabIndex = 36
		Me.lblStore27.Text = "%"
		Me.lblStore27.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore28
		'
		Me.lblStore28.BackColor = System.Drawing.Color.Transparent
		Me.lblStore28.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore28.Location = New System.Drawing.Point(575, 64)
		Me.lblStore28.Name = "lblStore28"
		Me.lblStore28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore28.Size = New System.Drawing.Size(57, 21)
		Me.lblStore28.TabIndex = 35
		Me.lblStore28.Text = "%"
		Me.lblStore28.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore29
		'
		Me.lblStore29.BackColor = System.Drawing.Color.Transparent
		Me.lblStore29.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore29.Location = New System.Drawing.Point(631, 64)
		Me.lblStore29.Name = "lblStore29"
		Me.lblStore29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore29.Size = New System.Drawing.Size(57, 21)
		Me.lblStore29.TabIndex = 34
		Me.lblStore29.Text = "%"
		Me.lblStore29.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore30
		'
		Me.lblStore30.BackColor = System.Drawing.Color.Transparent
		Me.lblStore30.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore30.Location = New System.Drawing.Point(695, 64)
		Me.lblStore30.Name = "lblStore30"
		Me.lblStore30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore30.Size = New System.Drawing.Size(41, 21)
		Me.lblStore30.TabIndex = 33
		Me.lblStore30.Text = "%"
		Me.lblStore30.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore31
		'
		Me.lblStore31.BackColor = System.Drawing.Color.Transparent
		Me.lblStore31.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore31.Location = New System.Drawing.Point(759, 64)
		Me.lblStore31.Name = "lblStore31"
		Me.lblStore31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore31.Size = New System.Drawing.Size(25, 21)
		Me.lblStore31.TabIndex = 32
		Me.lblStore31.Text = "%"
		Me.lblStore31.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore22
		'
		Me.lblStore22.BackColor = System.Drawing.Color.Transparent
		Me.lblStore22.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore22.Location = New System.Drawing.Point(535, 45)
		Me.lblStore22.Name = "lblStore22"
		Me.lblStore22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore22.Size = New System.Drawing.Size(25, 21)
		Me.lblStore22.TabIndex = 31
		Me.lblStore22.Text = "Tl"
		Me.lblStore22.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore23
		'
		Me.lblStore23.BackColor = System.Drawing.Color.Transparent
		Me.lblStore23.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore23.Location = New System.Drawing.Point(583, 45)
		Me.lblStore23.Name = "lblStore23"
		Me.lblStore23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore23.Size = New System.Drawing.Size(41, 21)
		Me.lblStore23.TabIndex = 30
		Me.lblStore23.Text = "Rl1"
		Me.lblStore23.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore24
		'
		Me.lblStore24.BackColor = System.Drawing.Color.Transparent
		Me.lblStore24.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore24.Location = New System.Drawing.Point(631, 45)
		Me.lblStore24.Name = "lblStore24"
		Me.lblStore24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore24.Size = New System.Drawing.Size(65, 21)
		Me.lblStore24.TabIndex = 29
		Me.lblStore24.Text = "Abl1"
		Me.lblStore24.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore25
		'
		Me.lblStore25.BackColor = System.Drawing.Color.Transparent
		Me.lblStore25.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore25.Location = New System.Drawing.Point(695, 45)
		Me.lblStore25.Name = "lblStore25"
		Me.lblStore25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore25.Size = New System.Drawing.Size(41, 21)
		Me.lblStore25.TabIndex = 28
		Me.lblStore25.Text = "Rl2"
		Me.lblStore25.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore26
		'
		Me.lblStore26.BackColor = System.Drawing.Color.Transparent
		Me.lblStore26.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore26.Location = New System.Drawing.Point(751, 45)
		Me.lblStore26.Name = "lblStore26"
		Me.lblStore26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore26.Size = New System.Drawing.Size(41, 21)
		Me.lblStore26.TabIndex = 27
		Me.lblStore26.Text = "Abl2"
		Me.lblStore26.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblStore21
		'
		Me.lblStore21.BackColor = System.Drawing.Color.Transparent
		Me.lblStore21.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStore21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStore21.Location = New System.Drawing.Point(535, 21)
		Me.lblStore21.Name = "lblStore21"
		Me.lblStore21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStore21.Size = New System.Drawing.Size(233, 17)
		Me.lblStore21.TabIndex = 26
		Me.lblStore21.Text = "Caractéristiques Lumineuses"
		Me.lblStore21.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'btnCalcul
		'
		Me.btnCalcul.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.btnCalcul.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
		Me.btnCalcul.Enabled = False
		Me.btnCalcul.Location = New System.Drawing.Point(135, 565)
		Me.btnCalcul.Name = "btnCalcul"
		Me.btnCalcul.Size = New System.Drawing.Size(105, 25)
		Me.btnCalcul.TabIndex = 156
		Me.btnCalcul.Text = "Lancer calcul"
		'
		'cmdSaisieDuStore00
		'
		Me.cmdSaisieDuStore00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdSaisieDuStore00.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
		Me.cmdSaisieDuStore00.Location = New System.Drawing.Point(290, 565)
		Me.cmdSaisieDuStore00.Name = "cmdSaisieDuStore00"
		Me.cmdSaisieDuStore00.Size = New System.Drawing.Size(225, 25)
		Me.cmdSaisieDuStore00.TabIndex = 133
		Me.cmdSaisieDuStore00.Text = "Ajouter le store à la base utilisateur"
		'
		'cmdSaisieDuStore03
		'
		Me.cmdSaisieDuStore03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdSaisieDuStore03.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
		Me.cmdSaisieDuStore03.Location = New System.Drawing.Point(725, 565)
		Me.cmdSaisieDuStore03.Name = "cmdSaisieDuStore03"
		Me.cmdSaisieDuStore03.Size = New System.Drawing.Size(91, 25)
		Me.cmdSaisieDuStore03.TabIndex = 133
		Me.cmdSaisieDuStore03.Text = "Annuler"
		'
		'cmdSaisieDuStore01
		'
		Me.cmdSaisieDuStore01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdSaisieDuStore01.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
		Me.cmdSaisieDuStore01.Location = New System.Drawing.Point(630, 565)
		Me.cmdSaisieDuStore01.Name = "cmdSaisieDuStore01"
		Me.cmdSaisieDuStore01.Size = New System.Drawing.Size(89, 25)
		Me.cmdSaisieDuStore01.TabIndex = 133
		Me.cmdSaisieDuStore01.Text = "OK"
		'
		'GroupBox1
		'
		Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.GroupBox1.Controls.Add(Me.rbnNanomet)
		Me.GroupBox1.Controls.Add(Me.rbnMicromet)
		Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox1.Location = New System.Drawing.Point(8, 324)
		Me.GroupBox1.Margin = New System.Windows.Forms.Padding(0)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
		Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox1.Size = New System.Drawing.Size(809, 10)
		Me.GroupBox1.TabIndex = 158
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Visible = False
		'
		'rbnNanomet
		'
		Me.rbnNanomet.AutoSize = True
		Me.rbnNanomet.Checked = True
		Me.rbnNanomet.Location = New System.Drawing.Point(99, 16)
		Me.rbnNanomet.Name = "rbnNanomet"
		Me.rbnNanomet.Size = New System.Drawing.Size(39, 17)
		Me.rbnNanomet.TabIndex = 16
		Me.rbnNanomet.TabStop = True
		Me.rbnNanomet.Text = "nm"
		Me.rbnNanomet.UseVisualStyleBackColor = True
		'
		'rbnMicromet
		'
		Me.rbnMicromet.AutoSize = True
		Me.rbnMicromet.Location = New System.Drawing.Point(27, 16)
		Me.rbnMicromet.Name = "rbnMicromet"
		Me.rbnMicromet.Size = New System.Drawing.Size(39, 17)
		Me.rbnMicromet.TabIndex = 15
		Me.rbnMicromet.Text = "µm"
		Me.rbnMicromet.UseVisualStyleBackColor = True
		'
		'dgvDesDataSpectral
		'
		Me.dgvDesDataSpectral.AllowUserToAddRows = False
		Me.dgvDesDataSpectral.BackgroundColor = System.Drawing.Color.Gray
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.dgvDesDataSpectral.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.dgvDesDataSpectral.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgvDesDataSpectral.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvDesDataSpectral.DefaultCellStyle = DataGridViewCellStyle2
		Me.dgvDesDataSpectral.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
		Me.dgvDesDataSpectral.Location = New System.Drawing.Point(9, 330)
		Me.dgvDesDataSpectral.Name = "dgvDesDataSpectral"
		Me.dgvDesDataSpectral.RowHeadersVisible = False
		Me.dgvDesDataSpectral.RowHeadersWidth = 20
		Me.dgvDesDataSpectral.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvDesDataSpectral.Size = New System.Drawing.Size(808, 226)
		Me.dgvDesDataSpectral.TabIndex = 157
		Me.dgvDesDataSpectral.Visible = False
		'
		'DataGridViewTextBoxColumn1
		'
		Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.DataGridViewTextBoxColumn1.HeaderText = "Lambda (nm)"
		Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
		Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		'
		'DataGridViewTextBoxColumn2
		'
		Me.DataGridViewTextBoxColumn2.HeaderText = "Transmission "
		Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
		Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridViewTextBoxColumn2.Width = 203
		'
		'DataGridViewTextBoxColumn3
		'
		Me.DataGridViewTextBoxColumn3.HeaderText = "Reflection face 1"
		Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
		Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridViewTextBoxColumn3.Width = 203
		'
		'DataGridViewTextBoxColumn4
		'
		Me.DataGridViewTextBoxColumn4.HeaderText = "Reflection face 2"
		Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
		Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridViewTextBoxColumn4.Width = 203
		'
		'mnuCopyPaste
		'
		Me.mnuCopyPaste.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCopyGrid, Me.mnuPasteGrid, Me.mnuInsertGrid})
		Me.mnuCopyPaste.Name = "mnuCopyPaste"
		Me.mnuCopyPaste.Size = New System.Drawing.Size(145, 70)
		'
		'mnuCopyGrid
		'
		Me.mnuCopyGrid.Name = "mnuCopyGrid"
		Me.mnuCopyGrid.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
		Me.mnuCopyGrid.Size = New System.Drawing.Size(144, 22)
		Me.mnuCopyGrid.Text = "Copy"
		'
		'mnuPasteGrid
		'
		Me.mnuPasteGrid.Name = "mnuPasteGrid"
		Me.mnuPasteGrid.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
		Me.mnuPasteGrid.Size = New System.Drawing.Size(144, 22)
		Me.mnuPasteGrid.Text = "Paste"
		'
		'mnuInsertGrid
		'
		Me.mnuInsertGrid.Name = "mnuInsertGrid"
		Me.mnuInsertGrid.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
		Me.mnuInsertGrid.Size = New System.Drawing.Size(144, 22)
		Me.mnuInsertGrid.Text = "Insert"
		'
		'cdmBrowseDB
		'
		Me.cdmBrowseDB.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cdmBrowseDB.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
		Me.cdmBrowseDB.Location = New System.Drawing.Point(10, 565)
		Me.cdmBrowseDB.Name = "cdmBrowseDB"
		Me.cdmBrowseDB.Size = New System.Drawing.Size(122, 25)
		Me.cdmBrowseDB.TabIndex = 159
		Me.cdmBrowseDB.Text = "Select spectral data file"
		'
		'cmdSaisieDuStore02
		'
		Me.cmdSaisieDuStore02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdSaisieDuStore02.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
		Me.cmdSaisieDuStore02.Location = New System.Drawing.Point(520, 565)
		Me.cmdSaisieDuStore02.Name = "cmdSaisieDuStore02"
		Me.cmdSaisieDuStore02.Size = New System.Drawing.Size(86, 25)
		Me.cmdSaisieDuStore02.TabIndex = 161
		Me.cmdSaisieDuStore02.Text = "Edit"
		Me.cmdSaisieDuStore02.Visible = False
		'
		'frmSaisieDuStoreToile
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(832, 603)
		Me.Controls.Add(Me.cmdSaisieDuStore02)
		Me.Controls.Add(Me.btnCalcul)
		Me.Controls.Add(Me.cdmBrowseDB)
		Me.Controls.Add(Me.dgvDesDataSpectral)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.fraSaisieDuStore00)
		Me.Controls.Add(Me.cmdSaisieDuStore00)
		Me.Controls.Add(Me.fraSaisieDuStore01)
		Me.Controls.Add(Me.cmdSaisieDuStore03)
		Me.Controls.Add(Me.cmdSaisieDuStore01)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSaisieDuStoreToile"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Saisie du store Toile"
		Me.fraSaisieDuStore00.ResumeLayout(False)
		Me.fraSaisieDuStore00.PerformLayout()
		Me.fraSaisieDuStore01.ResumeLayout(False)
		Me.fraSaisieDuStore01.PerformLayout()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		CType(Me.dgvDesDataSpectral, System.ComponentModel.ISupportInitialize).EndInit()
		Me.mnuCopyPaste.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
