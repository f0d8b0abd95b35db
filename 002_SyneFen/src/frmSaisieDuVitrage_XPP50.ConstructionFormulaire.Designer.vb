Partial Class frmSaisieDuVitrage_XPP50
	Inherits System.Windows.Forms.Form
#Region "Code généré par le Concepteur Windows Form "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSaisieDuVitrage_XPP50))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.fraSaisieDuVitrage00 = New System.Windows.Forms.GroupBox()
		Me.cboFilename = New System.Windows.Forms.ComboBox()
		Me.lblFilename = New System.Windows.Forms.Label()
		Me.cboDesignation = New System.Windows.Forms.ComboBox()
		Me.cboFabricant = New System.Windows.Forms.ComboBox()
		Me.lblFabricant = New System.Windows.Forms.Label()
		Me.cboEpaisseur = New System.Windows.Forms.ComboBox()
		Me.txtComposition = New System.Windows.Forms.TextBox()
		Me.cboGamme = New System.Windows.Forms.ComboBox()
		Me.lblSaisieDuVitrage03 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage02 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage01 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage00 = New System.Windows.Forms.Label()
		Me.fraSaisieDuVitrage01 = New System.Windows.Forms.GroupBox()
		Me.txtSaisie_Vitrage00 = New System.Windows.Forms.TextBox()
		Me.txtSaisie_Vitrage01 = New System.Windows.Forms.TextBox()
		Me.txtSaisie_Vitrage02 = New System.Windows.Forms.TextBox()
		Me.txtSaisie_Vitrage03 = New System.Windows.Forms.TextBox()
		Me.txtSaisie_Vitrage04 = New System.Windows.Forms.TextBox()
		Me.txtSaisie_Vitrage05 = New System.Windows.Forms.TextBox()
		Me.txtSaisie_Vitrage06 = New System.Windows.Forms.TextBox()
		Me.txtSaisie_Vitrage07 = New System.Windows.Forms.TextBox()
		Me.txtSaisie_Vitrage08 = New System.Windows.Forms.TextBox()
		Me.txtSaisie_Vitrage09 = New System.Windows.Forms.TextBox()
		Me.txtSaisie_Vitrage10 = New System.Windows.Forms.TextBox()
		Me.txtSaisie_Vitrage11 = New System.Windows.Forms.TextBox()
		Me.lblSaisieDuVitrage05 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage17 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage16 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage15 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage14 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage13 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage28 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage27 = New System.Windows.Forms.Label()
		Me.Lab_Car14 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage26 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage25 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage12 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage11 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage10 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage09 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage08 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage07 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage04 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage06 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage18 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage19 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage20 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage21 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage22 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage23 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage24 = New System.Windows.Forms.Label()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.lblSaisieDuVitrage29 = New System.Windows.Forms.Label()
		Me.cmdSaisieDuVitrage01 = New DevComponents.DotNetBar.ButtonX()
		Me.cmdSaisieDuVitrage03 = New DevComponents.DotNetBar.ButtonX()
		Me.cmdSaisieDuVitrage04 = New DevComponents.DotNetBar.ButtonX()
		Me.cmdSaisieDuVitrage06 = New DevComponents.DotNetBar.ButtonX()
		Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
		Me.fraSaisieDuVitrage00.SuspendLayout()
		Me.fraSaisieDuVitrage01.SuspendLayout()
		Me.SuspendLayout()
		'
		'ToolTip1
		'
		'
		'fraSaisieDuVitrage00
		'
		Me.fraSaisieDuVitrage00.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraSaisieDuVitrage00.Controls.Add(Me.cboFilename)
		Me.fraSaisieDuVitrage00.Controls.Add(Me.lblFilename)
		Me.fraSaisieDuVitrage00.Controls.Add(Me.cboDesignation)
		Me.fraSaisieDuVitrage00.Controls.Add(Me.cboFabricant)
		Me.fraSaisieDuVitrage00.Controls.Add(Me.lblFabricant)
		Me.fraSaisieDuVitrage00.Controls.Add(Me.cboEpaisseur)
		Me.fraSaisieDuVitrage00.Controls.Add(Me.txtComposition)
		Me.fraSaisieDuVitrage00.Controls.Add(Me.cboGamme)
		Me.fraSaisieDuVitrage00.Controls.Add(Me.lblSaisieDuVitrage03)
		Me.fraSaisieDuVitrage00.Controls.Add(Me.lblSaisieDuVitrage02)
		Me.fraSaisieDuVitrage00.Controls.Add(Me.lblSaisieDuVitrage01)
		Me.fraSaisieDuVitrage00.Controls.Add(Me.lblSaisieDuVitrage00)
		Me.fraSaisieDuVitrage00.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraSaisieDuVitrage00.Location = New System.Drawing.Point(16, 24)
		Me.fraSaisieDuVitrage00.Name = "fraSaisieDuVitrage00"
		Me.fraSaisieDuVitrage00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraSaisieDuVitrage00.Size = New System.Drawing.Size(849, 105)
		Me.fraSaisieDuVitrage00.TabIndex = 50
		Me.fraSaisieDuVitrage00.TabStop = False
		Me.fraSaisieDuVitrage00.Text = "Définition du verre"
		'
		'cboFilename
		'
		Me.cboFilename.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cboFilename.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboFilename.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboFilename.Location = New System.Drawing.Point(5, 55)
		Me.cboFilename.Name = "cboFilename"
		Me.cboFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboFilename.Size = New System.Drawing.Size(150, 21)
		Me.cboFilename.TabIndex = 60
		'
		'lblFilename
		'
		Me.lblFilename.BackColor = System.Drawing.Color.Transparent
		Me.lblFilename.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFilename.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFilename.Location = New System.Drawing.Point(5, 30)
		Me.lblFilename.Name = "lblFilename"
		Me.lblFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFilename.Size = New System.Drawing.Size(150, 21)
		Me.lblFilename.TabIndex = 61
		Me.lblFilename.Text = "Nom de la base"
		Me.lblFilename.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cboDesignation
		'
		Me.cboDesignation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cboDesignation.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDesignation.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDesignation.Location = New System.Drawing.Point(465, 55)
		Me.cboDesignation.Name = "cboDesignation"
		Me.cboDesignation.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDesignation.Size = New System.Drawing.Size(160, 21)
		Me.cboDesignation.TabIndex = 57
		'
		'cboFabricant
		'
		Me.cboFabricant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cboFabricant.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboFabricant.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboFabricant.Location = New System.Drawing.Point(155, 55)
		Me.cboFabricant.Name = "cboFabricant"
		Me.cboFabricant.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboFabricant.Size = New System.Drawing.Size(150, 21)
		Me.cboFabricant.TabIndex = 55
		'
		'lblFabricant
		'
		Me.lblFabricant.BackColor = System.Drawing.Color.Transparent
		Me.lblFabricant.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFabricant.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFabricant.Location = New System.Drawing.Point(155, 30)
		Me.lblFabricant.Name = "lblFabricant"
		Me.lblFabricant.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFabricant.Size = New System.Drawing.Size(150, 21)
		Me.lblFabricant.TabIndex = 56
		Me.lblFabricant.Text = "Fabricant"
		Me.lblFabricant.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cboEpaisseur
		'
		Me.cboEpaisseur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cboEpaisseur.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboEpaisseur.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboEpaisseur.Location = New System.Drawing.Point(625, 55)
		Me.cboEpaisseur.Name = "cboEpaisseur"
		Me.cboEpaisseur.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboEpaisseur.Size = New System.Drawing.Size(110, 21)
		Me.cboEpaisseur.TabIndex = 2
		'
		'txtComposition
		'
		Me.txtComposition.AcceptsReturn = True
		Me.txtComposition.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtComposition.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtComposition.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtComposition.Location = New System.Drawing.Point(735, 55)
		Me.txtComposition.MaxLength = 0
		Me.txtComposition.Name = "txtComposition"
		Me.txtComposition.ReadOnly = True
		Me.txtComposition.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtComposition.Size = New System.Drawing.Size(110, 20)
		Me.txtComposition.TabIndex = 3
		Me.txtComposition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'cboGamme
		'
		Me.cboGamme.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.cboGamme.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboGamme.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboGamme.Location = New System.Drawing.Point(305, 55)
		Me.cboGamme.Name = "cboGamme"
		Me.cboGamme.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboGamme.Size = New System.Drawing.Size(160, 21)
		Me.cboGamme.TabIndex = 0
		'
		'lblSaisieDuVitrage03
		'
		Me.lblSaisieDuVitrage03.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage03.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage03.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage03.Location = New System.Drawing.Point(735, 30)
		Me.lblSaisieDuVitrage03.Name = "lblSaisieDuVitrage03"
		Me.lblSaisieDuVitrage03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage03.Size = New System.Drawing.Size(110, 21)
		Me.lblSaisieDuVitrage03.TabIndex = 54
		Me.lblSaisieDuVitrage03.Text = "Composition"
		Me.lblSaisieDuVitrage03.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage02
		'
		Me.lblSaisieDuVitrage02.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage02.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage02.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage02.Location = New System.Drawing.Point(625, 30)
		Me.lblSaisieDuVitrage02.Name = "lblSaisieDuVitrage02"
		Me.lblSaisieDuVitrage02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage02.Size = New System.Drawing.Size(110, 21)
		Me.lblSaisieDuVitrage02.TabIndex = 53
		Me.lblSaisieDuVitrage02.Text = "Epaisseur (mm)"
		Me.lblSaisieDuVitrage02.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage01
		'
		Me.lblSaisieDuVitrage01.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage01.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage01.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage01.Location = New System.Drawing.Point(465, 30)
		Me.lblSaisieDuVitrage01.Name = "lblSaisieDuVitrage01"
		Me.lblSaisieDuVitrage01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage01.Size = New System.Drawing.Size(160, 21)
		Me.lblSaisieDuVitrage01.TabIndex = 52
		Me.lblSaisieDuVitrage01.Text = "Désignation"
		Me.lblSaisieDuVitrage01.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage00
		'
		Me.lblSaisieDuVitrage00.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage00.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage00.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage00.Location = New System.Drawing.Point(305, 30)
		Me.lblSaisieDuVitrage00.Name = "lblSaisieDuVitrage00"
		Me.lblSaisieDuVitrage00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage00.Size = New System.Drawing.Size(150, 21)
		Me.lblSaisieDuVitrage00.TabIndex = 51
		Me.lblSaisieDuVitrage00.Text = "Gamme"
		Me.lblSaisieDuVitrage00.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'fraSaisieDuVitrage01
		'
		Me.fraSaisieDuVitrage01.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraSaisieDuVitrage01.Controls.Add(Me.txtSaisie_Vitrage00)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.txtSaisie_Vitrage01)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.txtSaisie_Vitrage02)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.txtSaisie_Vitrage03)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.txtSaisie_Vitrage04)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.txtSaisie_Vitrage05)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.txtSaisie_Vitrage06)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.txtSaisie_Vitrage07)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.txtSaisie_Vitrage08)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.txtSaisie_Vitrage09)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.txtSaisie_Vitrage10)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.txtSaisie_Vitrage11)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage05)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage17)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage16)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage15)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage14)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage13)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage28)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage27)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.Lab_Car14)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage26)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage25)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage12)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage11)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage10)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage09)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage08)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage07)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage04)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage06)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage18)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage19)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage20)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage21)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage22)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage23)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage24)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.Label21)
		Me.fraSaisieDuVitrage01.Controls.Add(Me.lblSaisieDuVitrage29)
		Me.fraSaisieDuVitrage01.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraSaisieDuVitrage01.Location = New System.Drawing.Point(16, 144)
		Me.fraSaisieDuVitrage01.Name = "fraSaisieDuVitrage01"
		Me.fraSaisieDuVitrage01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraSaisieDuVitrage01.Size = New System.Drawing.Size(849, 161)
		Me.fraSaisieDuVitrage01.TabIndex = 21
		Me.fraSaisieDuVitrage01.TabStop = False
		Me.fraSaisieDuVitrage01.Text = "Caractéristiques du verre"
		'
		'txtSaisie_Vitrage00
		'
		Me.txtSaisie_Vitrage00.AcceptsReturn = True
		Me.txtSaisie_Vitrage00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtSaisie_Vitrage00.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSaisie_Vitrage00.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSaisie_Vitrage00.Location = New System.Drawing.Point(24, 112)
		Me.txtSaisie_Vitrage00.MaxLength = 10
		Me.txtSaisie_Vitrage00.Name = "txtSaisie_Vitrage00"
		Me.txtSaisie_Vitrage00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSaisie_Vitrage00.Size = New System.Drawing.Size(65, 20)
		Me.txtSaisie_Vitrage00.TabIndex = 4
		Me.txtSaisie_Vitrage00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSaisie_Vitrage01
		'
		Me.txtSaisie_Vitrage01.AcceptsReturn = True
		Me.txtSaisie_Vitrage01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtSaisie_Vitrage01.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSaisie_Vitrage01.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSaisie_Vitrage01.Location = New System.Drawing.Point(88, 112)
		Me.txtSaisie_Vitrage01.MaxLength = 10
		Me.txtSaisie_Vitrage01.Name = "txtSaisie_Vitrage01"
		Me.txtSaisie_Vitrage01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSaisie_Vitrage01.Size = New System.Drawing.Size(65, 20)
		Me.txtSaisie_Vitrage01.TabIndex = 5
		Me.txtSaisie_Vitrage01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSaisie_Vitrage02
		'
		Me.txtSaisie_Vitrage02.AcceptsReturn = True
		Me.txtSaisie_Vitrage02.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.txtSaisie_Vitrage02.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSaisie_Vitrage02.Enabled = False
		Me.txtSaisie_Vitrage02.ForeColor = System.Drawing.SystemColors.GrayText
		Me.txtSaisie_Vitrage02.Location = New System.Drawing.Point(152, 112)
		Me.txtSaisie_Vitrage02.MaxLength = 0
		Me.txtSaisie_Vitrage02.Name = "txtSaisie_Vitrage02"
		Me.txtSaisie_Vitrage02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSaisie_Vitrage02.Size = New System.Drawing.Size(65, 20)
		Me.txtSaisie_Vitrage02.TabIndex = 6
		Me.txtSaisie_Vitrage02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSaisie_Vitrage03
		'
		Me.txtSaisie_Vitrage03.AcceptsReturn = True
		Me.txtSaisie_Vitrage03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtSaisie_Vitrage03.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSaisie_Vitrage03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSaisie_Vitrage03.Location = New System.Drawing.Point(216, 112)
		Me.txtSaisie_Vitrage03.MaxLength = 10
		Me.txtSaisie_Vitrage03.Name = "txtSaisie_Vitrage03"
		Me.txtSaisie_Vitrage03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSaisie_Vitrage03.Size = New System.Drawing.Size(65, 20)
		Me.txtSaisie_Vitrage03.TabIndex = 7
		Me.txtSaisie_Vitrage03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSaisie_Vitrage04
		'
		Me.txtSaisie_Vitrage04.AcceptsReturn = True
		Me.txtSaisie_Vitrage04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtSaisie_Vitrage04.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSaisie_Vitrage04.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSaisie_Vitrage04.Location = New System.Drawing.Point(280, 112)
		Me.txtSaisie_Vitrage04.MaxLength = 10
		Me.txtSaisie_Vitrage04.Name = "txtSaisie_Vitrage04"
		Me.txtSaisie_Vitrage04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSaisie_Vitrage04.Size = New System.Drawing.Size(65, 20)
		Me.txtSaisie_Vitrage04.TabIndex = 8
		Me.txtSaisie_Vitrage04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSaisie_Vitrage05
		'
		Me.txtSaisie_Vitrage05.AcceptsReturn = True
		Me.txtSaisie_Vitrage05.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.txtSaisie_Vitrage05.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSaisie_Vitrage05.Enabled = False
		Me.txtSaisie_Vitrage05.ForeColor = System.Drawing.SystemColors.GrayText
		Me.txtSaisie_Vitrage05.Location = New System.Drawing.Point(344, 112)
		Me.txtSaisie_Vitrage05.MaxLength = 0
		Me.txtSaisie_Vitrage05.Name = "txtSaisie_Vitrage05"
		Me.txtSaisie_Vitrage05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSaisie_Vitrage05.Size = New System.Drawing.Size(65, 20)
		Me.txtSaisie_Vitrage05.TabIndex = 9
		Me.txtSaisie_Vitrage05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSaisie_Vitrage06
		'
		Me.txtSaisie_Vitrage06.AcceptsReturn = True
		Me.txtSaisie_Vitrage06.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtSaisie_Vitrage06.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSaisie_Vitrage06.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSaisie_Vitrage06.Location = New System.Drawing.Point(408, 112)
		Me.txtSaisie_Vitrage06.MaxLength = 10
		Me.txtSaisie_Vitrage06.Name = "txtSaisie_Vitrage06"
		Me.txtSaisie_Vitrage06.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSaisie_Vitrage06.Size = New System.Drawing.Size(57, 20)
		Me.txtSaisie_Vitrage06.TabIndex = 10
		Me.txtSaisie_Vitrage06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSaisie_Vitrage07
		'
		Me.txtSaisie_Vitrage07.AcceptsReturn = True
		Me.txtSaisie_Vitrage07.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtSaisie_Vitrage07.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSaisie_Vitrage07.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSaisie_Vitrage07.Location = New System.Drawing.Point(512, 112)
		Me.txtSaisie_Vitrage07.MaxLength = 10
		Me.txtSaisie_Vitrage07.Name = "txtSaisie_Vitrage07"
		Me.txtSaisie_Vitrage07.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSaisie_Vitrage07.Size = New System.Drawing.Size(65, 20)
		Me.txtSaisie_Vitrage07.TabIndex = 11
		Me.txtSaisie_Vitrage07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSaisie_Vitrage08
		'
		Me.txtSaisie_Vitrage08.AcceptsReturn = True
		Me.txtSaisie_Vitrage08.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtSaisie_Vitrage08.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSaisie_Vitrage08.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSaisie_Vitrage08.Location = New System.Drawing.Point(576, 112)
		Me.txtSaisie_Vitrage08.MaxLength = 10
		Me.txtSaisie_Vitrage08.Name = "txtSaisie_Vitrage08"
		Me.txtSaisie_Vitrage08.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSaisie_Vitrage08.Size = New System.Drawing.Size(65, 20)
		Me.txtSaisie_Vitrage08.TabIndex = 12
		Me.txtSaisie_Vitrage08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSaisie_Vitrage09
		'
		Me.txtSaisie_Vitrage09.AcceptsReturn = True
		Me.txtSaisie_Vitrage09.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.txtSaisie_Vitrage09.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSaisie_Vitrage09.Enabled = False
		Me.txtSaisie_Vitrage09.ForeColor = System.Drawing.SystemColors.GrayText
		Me.txtSaisie_Vitrage09.Location = New System.Drawing.Point(640, 112)
		Me.txtSaisie_Vitrage09.MaxLength = 0
		Me.txtSaisie_Vitrage09.Name = "txtSaisie_Vitrage09"
		Me.txtSaisie_Vitrage09.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSaisie_Vitrage09.Size = New System.Drawing.Size(65, 20)
		Me.txtSaisie_Vitrage09.TabIndex = 13
		Me.txtSaisie_Vitrage09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSaisie_Vitrage10
		'
		Me.txtSaisie_Vitrage10.AcceptsReturn = True
		Me.txtSaisie_Vitrage10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtSaisie_Vitrage10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSaisie_Vitrage10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSaisie_Vitrage10.Location = New System.Drawing.Point(704, 112)
		Me.txtSaisie_Vitrage10.MaxLength = 10
		Me.txtSaisie_Vitrage10.Name = "txtSaisie_Vitrage10"
		Me.txtSaisie_Vitrage10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSaisie_Vitrage10.Size = New System.Drawing.Size(65, 20)
		Me.txtSaisie_Vitrage10.TabIndex = 14
		Me.txtSaisie_Vitrage10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSaisie_Vitrage11
		'
		Me.txtSaisie_Vitrage11.AcceptsReturn = True
		Me.txtSaisie_Vitrage11.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.txtSaisie_Vitrage11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSaisie_Vitrage11.Enabled = False
		Me.txtSaisie_Vitrage11.ForeColor = System.Drawing.SystemColors.GrayText
		Me.txtSaisie_Vitrage11.Location = New System.Drawing.Point(768, 112)
		Me.txtSaisie_Vitrage11.MaxLength = 0
		Me.txtSaisie_Vitrage11.Name = "txtSaisie_Vitrage11"
		Me.txtSaisie_Vitrage11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSaisie_Vitrage11.Size = New System.Drawing.Size(65, 20)
		Me.txtSaisie_Vitrage11.TabIndex = 15
		Me.txtSaisie_Vitrage11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lblSaisieDuVitrage05
		'
		Me.lblSaisieDuVitrage05.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage05.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage05.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage05.Location = New System.Drawing.Point(512, 40)
		Me.lblSaisieDuVitrage05.Name = "lblSaisieDuVitrage05"
		Me.lblSaisieDuVitrage05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage05.Size = New System.Drawing.Size(321, 25)
		Me.lblSaisieDuVitrage05.TabIndex = 49
		Me.lblSaisieDuVitrage05.Text = "Caractéristiques Lumineuses"
		Me.lblSaisieDuVitrage05.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage17
		'
		Me.lblSaisieDuVitrage17.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage17.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage17.Location = New System.Drawing.Point(768, 73)
		Me.lblSaisieDuVitrage17.Name = "lblSaisieDuVitrage17"
		Me.lblSaisieDuVitrage17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage17.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage17.TabIndex = 48
		Me.lblSaisieDuVitrage17.Text = "Abl2"
		Me.lblSaisieDuVitrage17.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage16
		'
		Me.lblSaisieDuVitrage16.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage16.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage16.Location = New System.Drawing.Point(704, 73)
		Me.lblSaisieDuVitrage16.Name = "lblSaisieDuVitrage16"
		Me.lblSaisieDuVitrage16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage16.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage16.TabIndex = 47
		Me.lblSaisieDuVitrage16.Text = "Rl2"
		Me.lblSaisieDuVitrage16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage15
		'
		Me.lblSaisieDuVitrage15.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage15.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage15.Location = New System.Drawing.Point(640, 73)
		Me.lblSaisieDuVitrage15.Name = "lblSaisieDuVitrage15"
		Me.lblSaisieDuVitrage15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage15.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage15.TabIndex = 46
		Me.lblSaisieDuVitrage15.Text = "Abl1"
		Me.lblSaisieDuVitrage15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage14
		'
		Me.lblSaisieDuVitrage14.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage14.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage14.Location = New System.Drawing.Point(576, 73)
		Me.lblSaisieDuVitrage14.Name = "lblSaisieDuVitrage14"
		Me.lblSaisieDuVitrage14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage14.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage14.TabIndex = 45
		Me.lblSaisieDuVitrage14.Text = "Rl1"
		Me.lblSaisieDuVitrage14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage13
		'
		Me.lblSaisieDuVitrage13.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage13.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage13.Location = New System.Drawing.Point(512, 73)
		Me.lblSaisieDuVitrage13.Name = "lblSaisieDuVitrage13"
		Me.lblSaisieDuVitrage13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage13.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage13.TabIndex = 44
		Me.lblSaisieDuVitrage13.Text = "Tl"
		Me.lblSaisieDuVitrage13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage28
		'
		Me.lblSaisieDuVitrage28.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage28.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage28.Location = New System.Drawing.Point(704, 92)
		Me.lblSaisieDuVitrage28.Name = "lblSaisieDuVitrage28"
		Me.lblSaisieDuVitrage28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage28.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage28.TabIndex = 43
		Me.lblSaisieDuVitrage28.Text = "%"
		Me.lblSaisieDuVitrage28.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage27
		'
		Me.lblSaisieDuVitrage27.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage27.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage27.Location = New System.Drawing.Point(640, 92)
		Me.lblSaisieDuVitrage27.Name = "lblSaisieDuVitrage27"
		Me.lblSaisieDuVitrage27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage27.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage27.TabIndex = 42
		Me.lblSaisieDuVitrage27.Text = "%"
		Me.lblSaisieDuVitrage27.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Lab_Car14
		'
		Me.Lab_Car14.BackColor = System.Drawing.SystemColors.Control
		Me.Lab_Car14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lab_Car14.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Lab_Car14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Lab_Car14.Location = New System.Drawing.Point(640, 112)
		Me.Lab_Car14.Name = "Lab_Car14"
		Me.Lab_Car14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lab_Car14.Size = New System.Drawing.Size(65, 16)
		Me.Lab_Car14.TabIndex = 41
		Me.Lab_Car14.Text = "%"
		Me.Lab_Car14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage26
		'
		Me.lblSaisieDuVitrage26.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage26.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage26.Location = New System.Drawing.Point(576, 92)
		Me.lblSaisieDuVitrage26.Name = "lblSaisieDuVitrage26"
		Me.lblSaisieDuVitrage26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage26.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage26.TabIndex = 40
		Me.lblSaisieDuVitrage26.Text = "%"
		Me.lblSaisieDuVitrage26.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage25
		'
		Me.lblSaisieDuVitrage25.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage25.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage25.Location = New System.Drawing.Point(512, 92)
		Me.lblSaisieDuVitrage25.Name = "lblSaisieDuVitrage25"
		Me.lblSaisieDuVitrage25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage25.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage25.TabIndex = 39
		Me.lblSaisieDuVitrage25.Text = "%"
		Me.lblSaisieDuVitrage25.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage12
		'
		Me.lblSaisieDuVitrage12.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage12.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage12.Location = New System.Drawing.Point(408, 73)
		Me.lblSaisieDuVitrage12.Name = "lblSaisieDuVitrage12"
		Me.lblSaisieDuVitrage12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage12.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage12.TabIndex = 38
		Me.lblSaisieDuVitrage12.Text = "Emn2"
		Me.lblSaisieDuVitrage12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage11
		'
		Me.lblSaisieDuVitrage11.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage11.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage11.Location = New System.Drawing.Point(344, 73)
		Me.lblSaisieDuVitrage11.Name = "lblSaisieDuVitrage11"
		Me.lblSaisieDuVitrage11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage11.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage11.TabIndex = 37
		Me.lblSaisieDuVitrage11.Text = "Ab2"
		Me.lblSaisieDuVitrage11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage10
		'
		Me.lblSaisieDuVitrage10.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage10.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage10.Location = New System.Drawing.Point(280, 73)
		Me.lblSaisieDuVitrage10.Name = "lblSaisieDuVitrage10"
		Me.lblSaisieDuVitrage10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage10.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage10.TabIndex = 36
		Me.lblSaisieDuVitrage10.Text = "Re2"
		Me.lblSaisieDuVitrage10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage09
		'
		Me.lblSaisieDuVitrage09.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage09.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage09.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage09.Location = New System.Drawing.Point(224, 73)
		Me.lblSaisieDuVitrage09.Name = "lblSaisieDuVitrage09"
		Me.lblSaisieDuVitrage09.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage09.Size = New System.Drawing.Size(57, 16)
		Me.lblSaisieDuVitrage09.TabIndex = 35
		Me.lblSaisieDuVitrage09.Text = "Emn1"
		Me.lblSaisieDuVitrage09.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage08
		'
		Me.lblSaisieDuVitrage08.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage08.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage08.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage08.Location = New System.Drawing.Point(160, 73)
		Me.lblSaisieDuVitrage08.Name = "lblSaisieDuVitrage08"
		Me.lblSaisieDuVitrage08.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage08.Size = New System.Drawing.Size(57, 16)
		Me.lblSaisieDuVitrage08.TabIndex = 34
		Me.lblSaisieDuVitrage08.Text = "Ab1"
		Me.lblSaisieDuVitrage08.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage07
		'
		Me.lblSaisieDuVitrage07.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage07.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage07.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage07.Location = New System.Drawing.Point(96, 73)
		Me.lblSaisieDuVitrage07.Name = "lblSaisieDuVitrage07"
		Me.lblSaisieDuVitrage07.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage07.Size = New System.Drawing.Size(57, 16)
		Me.lblSaisieDuVitrage07.TabIndex = 33
		Me.lblSaisieDuVitrage07.Text = "Re1"
		Me.lblSaisieDuVitrage07.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage04
		'
		Me.lblSaisieDuVitrage04.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage04.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage04.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage04.Location = New System.Drawing.Point(24, 40)
		Me.lblSaisieDuVitrage04.Name = "lblSaisieDuVitrage04"
		Me.lblSaisieDuVitrage04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage04.Size = New System.Drawing.Size(449, 25)
		Me.lblSaisieDuVitrage04.TabIndex = 32
		Me.lblSaisieDuVitrage04.Text = "Caractéristiques Energétiques"
		Me.lblSaisieDuVitrage04.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage06
		'
		Me.lblSaisieDuVitrage06.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage06.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage06.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage06.Location = New System.Drawing.Point(24, 73)
		Me.lblSaisieDuVitrage06.Name = "lblSaisieDuVitrage06"
		Me.lblSaisieDuVitrage06.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage06.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage06.TabIndex = 31
		Me.lblSaisieDuVitrage06.Text = "Te"
		Me.lblSaisieDuVitrage06.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage18
		'
		Me.lblSaisieDuVitrage18.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage18.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage18.Location = New System.Drawing.Point(24, 92)
		Me.lblSaisieDuVitrage18.Name = "lblSaisieDuVitrage18"
		Me.lblSaisieDuVitrage18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage18.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage18.TabIndex = 30
		Me.lblSaisieDuVitrage18.Text = "%"
		Me.lblSaisieDuVitrage18.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage19
		'
		Me.lblSaisieDuVitrage19.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage19.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage19.Location = New System.Drawing.Point(88, 92)
		Me.lblSaisieDuVitrage19.Name = "lblSaisieDuVitrage19"
		Me.lblSaisieDuVitrage19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage19.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage19.TabIndex = 29
		Me.lblSaisieDuVitrage19.Text = "%"
		Me.lblSaisieDuVitrage19.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage20
		'
		Me.lblSaisieDuVitrage20.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage20.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage20.Location = New System.Drawing.Point(152, 92)
		Me.lblSaisieDuVitrage20.Name = "lblSaisieDuVitrage20"
		Me.lblSaisieDuVitrage20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage20.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage20.TabIndex = 28
		Me.lblSaisieDuVitrage20.Text = "%"
		Me.lblSaisieDuVitrage20.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage21
		'
		Me.lblSaisieDuVitrage21.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage21.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage21.Location = New System.Drawing.Point(224, 92)
		Me.lblSaisieDuVitrage21.Name = "lblSaisieDuVitrage21"
		Me.lblSaisieDuVitrage21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage21.Size = New System.Drawing.Size(57, 16)
		Me.lblSaisieDuVitrage21.TabIndex = 27
		Me.lblSaisieDuVitrage21.Text = "%"
		Me.lblSaisieDuVitrage21.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage22
		'
		Me.lblSaisieDuVitrage22.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage22.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage22.Location = New System.Drawing.Point(280, 92)
		Me.lblSaisieDuVitrage22.Name = "lblSaisieDuVitrage22"
		Me.lblSaisieDuVitrage22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage22.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage22.TabIndex = 26
		Me.lblSaisieDuVitrage22.Text = "%"
		Me.lblSaisieDuVitrage22.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage23
		'
		Me.lblSaisieDuVitrage23.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage23.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage23.Location = New System.Drawing.Point(344, 92)
		Me.lblSaisieDuVitrage23.Name = "lblSaisieDuVitrage23"
		Me.lblSaisieDuVitrage23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage23.Size = New System.Drawing.Size(65, 16)
		Me.lblSaisieDuVitrage23.TabIndex = 25
		Me.lblSaisieDuVitrage23.Text = "%"
		Me.lblSaisieDuVitrage23.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSaisieDuVitrage24
		'
		Me.lblSaisieDuVitrage24.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage24.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage24.Location = New System.Drawing.Point(408, 92)
		Me.lblSaisieDuVitrage24.Name = "lblSaisieDuVitrage24"
		Me.lblSaisieDuVitrage24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage24.Size = New System.Drawing.Size(57, 16)
		Me.lblSaisieDuVitrage24.TabIndex = 24
		Me.lblSaisieDuVitrage24.Text = "%"
		Me.lblSaisieDuVitrage24.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(216, 80)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(1, 25)
		Me.Label21.TabIndex = 23
		Me.Label21.Text = "Label21"
		'
		'lblSaisieDuVitrage29
		'
		Me.lblSaisieDuVitrage29.BackColor = System.Drawing.Color.Transparent
		Me.lblSaisieDuVitrage29.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSaisieDuVitrage29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSaisieDuVitrage29.Location = New System.Drawing.Point(768, 92)
		Me.lblSaisieDuVitrage29.Name = "lblSaisieDuVitrage29"
		Me.lblSaisieDuVitrage29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSaisieDuVitrage29.Size = New System.Drawing.Size(65, 24)
		Me.lblSaisieDuVitrage29.TabIndex = 22
		Me.lblSaisieDuVitrage29.Text = "%"
		Me.lblSaisieDuVitrage29.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cmdSaisieDuVitrage01
		'
		Me.cmdSaisieDuVitrage01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdSaisieDuVitrage01.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
		Me.cmdSaisieDuVitrage01.Location = New System.Drawing.Point(16, 318)
		Me.cmdSaisieDuVitrage01.Name = "cmdSaisieDuVitrage01"
		Me.cmdSaisieDuVitrage01.Size = New System.Drawing.Size(209, 25)
		Me.cmdSaisieDuVitrage01.TabIndex = 134
		Me.cmdSaisieDuVitrage01.Text = "Ajouter le vitrage à la base utilisateur"
		'
		'cmdSaisieDuVitrage03
		'
		Me.cmdSaisieDuVitrage03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdSaisieDuVitrage03.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
		Me.cmdSaisieDuVitrage03.Location = New System.Drawing.Point(584, 318)
		Me.cmdSaisieDuVitrage03.Name = "cmdSaisieDuVitrage03"
		Me.cmdSaisieDuVitrage03.Size = New System.Drawing.Size(89, 25)
		Me.cmdSaisieDuVitrage03.TabIndex = 136
		Me.cmdSaisieDuVitrage03.Text = "Delete"
		Me.cmdSaisieDuVitrage03.Visible = False
		'
		'cmdSaisieDuVitrage04
		'
		Me.cmdSaisieDuVitrage04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdSaisieDuVitrage04.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
		Me.cmdSaisieDuVitrage04.Location = New System.Drawing.Point(679, 318)
		Me.cmdSaisieDuVitrage04.Name = "cmdSaisieDuVitrage04"
		Me.cmdSaisieDuVitrage04.Size = New System.Drawing.Size(89, 25)
		Me.cmdSaisieDuVitrage04.SplitButton = True
		Me.cmdSaisieDuVitrage04.TabIndex = 137
		Me.cmdSaisieDuVitrage04.Text = "OK"
		'
		'cmdSaisieDuVitrage06
		'
		Me.cmdSaisieDuVitrage06.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdSaisieDuVitrage06.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
		Me.cmdSaisieDuVitrage06.Location = New System.Drawing.Point(470, 318)
		Me.cmdSaisieDuVitrage06.Name = "cmdSaisieDuVitrage06"
		Me.cmdSaisieDuVitrage06.Size = New System.Drawing.Size(89, 25)
		Me.cmdSaisieDuVitrage06.TabIndex = 140
		Me.cmdSaisieDuVitrage06.Text = "Edit"
		Me.cmdSaisieDuVitrage06.Visible = False
		'
		'btnCancel
		'
		Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.btnCancel.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
		Me.btnCancel.Location = New System.Drawing.Point(774, 318)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(91, 25)
		Me.btnCancel.TabIndex = 153
		Me.btnCancel.Text = "Cancel"
		'
		'frmSaisieDuVitrage_XPP50
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(881, 356)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.cmdSaisieDuVitrage06)
		Me.Controls.Add(Me.cmdSaisieDuVitrage04)
		Me.Controls.Add(Me.cmdSaisieDuVitrage03)
		Me.Controls.Add(Me.cmdSaisieDuVitrage01)
		Me.Controls.Add(Me.fraSaisieDuVitrage00)
		Me.Controls.Add(Me.fraSaisieDuVitrage01)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(100, 300)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSaisieDuVitrage_XPP50"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Saisie du Vitrage"
		Me.fraSaisieDuVitrage00.ResumeLayout(False)
		Me.fraSaisieDuVitrage00.PerformLayout()
		Me.fraSaisieDuVitrage01.ResumeLayout(False)
		Me.fraSaisieDuVitrage01.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
