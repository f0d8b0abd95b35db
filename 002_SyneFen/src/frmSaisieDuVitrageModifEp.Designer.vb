<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSaisieDuVitrageModifEp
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
	Public WithEvents txtDesignation As System.Windows.Forms.TextBox
	Public WithEvents cboEpaisseur As System.Windows.Forms.ComboBox
	Public WithEvents txtComposition As System.Windows.Forms.TextBox
	Public WithEvents lblSaisieDuVitrage03 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage02 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage01 As System.Windows.Forms.Label
	Public WithEvents fraSaisieDuVitrage00 As System.Windows.Forms.GroupBox
	Public WithEvents txtSaisie_Vitrage00 As System.Windows.Forms.TextBox
	Public WithEvents txtSaisie_Vitrage01 As System.Windows.Forms.TextBox
	Public WithEvents txtSaisie_Vitrage02 As System.Windows.Forms.TextBox
	Public WithEvents txtSaisie_Vitrage03 As System.Windows.Forms.TextBox
	Public WithEvents txtSaisie_Vitrage04 As System.Windows.Forms.TextBox
	Public WithEvents txtSaisie_Vitrage05 As System.Windows.Forms.TextBox
	Public WithEvents txtSaisie_Vitrage06 As System.Windows.Forms.TextBox
	Public WithEvents txtSaisie_Vitrage07 As System.Windows.Forms.TextBox
	Public WithEvents txtSaisie_Vitrage08 As System.Windows.Forms.TextBox
	Public WithEvents txtSaisie_Vitrage09 As System.Windows.Forms.TextBox
	Public WithEvents txtSaisie_Vitrage10 As System.Windows.Forms.TextBox
	Public WithEvents txtSaisie_Vitrage11 As System.Windows.Forms.TextBox
	Public WithEvents lblSaisieDuVitrage05 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage17 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage16 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage15 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage14 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage13 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage28 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage27 As System.Windows.Forms.Label
	Public WithEvents Lab_Car14 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage26 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage25 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage12 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage11 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage10 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage09 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage08 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage07 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage04 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage06 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage18 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage19 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage20 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage21 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage22 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage23 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage24 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage29 As System.Windows.Forms.Label
	Public WithEvents fraSaisieDuVitrage01 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSaisieDuVitrage01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuVitrage03 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuVitrage04 As DevComponents.DotNetBar.ButtonX
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSaisieDuVitrageModifEp))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraSaisieDuVitrage00 = New System.Windows.Forms.GroupBox
        Me.txtDesignation = New System.Windows.Forms.TextBox
        Me.cboEpaisseur = New System.Windows.Forms.ComboBox
        Me.txtComposition = New System.Windows.Forms.TextBox
        Me.lblSaisieDuVitrage03 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage02 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage01 = New System.Windows.Forms.Label
        Me.fraSaisieDuVitrage01 = New System.Windows.Forms.GroupBox
        Me.txtSaisie_Vitrage00 = New System.Windows.Forms.TextBox
        Me.txtSaisie_Vitrage01 = New System.Windows.Forms.TextBox
        Me.txtSaisie_Vitrage02 = New System.Windows.Forms.TextBox
        Me.txtSaisie_Vitrage03 = New System.Windows.Forms.TextBox
        Me.txtSaisie_Vitrage04 = New System.Windows.Forms.TextBox
        Me.txtSaisie_Vitrage05 = New System.Windows.Forms.TextBox
        Me.txtSaisie_Vitrage06 = New System.Windows.Forms.TextBox
        Me.txtSaisie_Vitrage07 = New System.Windows.Forms.TextBox
        Me.txtSaisie_Vitrage08 = New System.Windows.Forms.TextBox
        Me.txtSaisie_Vitrage09 = New System.Windows.Forms.TextBox
        Me.txtSaisie_Vitrage10 = New System.Windows.Forms.TextBox
        Me.txtSaisie_Vitrage11 = New System.Windows.Forms.TextBox
        Me.lblSaisieDuVitrage05 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage17 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage16 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage15 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage14 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage13 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage28 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage27 = New System.Windows.Forms.Label
        Me.Lab_Car14 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage26 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage25 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage12 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage11 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage10 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage09 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage08 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage07 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage04 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage06 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage18 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage19 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage20 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage21 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage22 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage23 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage24 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblSaisieDuVitrage29 = New System.Windows.Forms.Label
        Me.cmdSaisieDuVitrage01 = New DevComponents.DotNetBar.ButtonX
        Me.cmdSaisieDuVitrage03 = New DevComponents.DotNetBar.ButtonX
        Me.cmdSaisieDuVitrage04 = New DevComponents.DotNetBar.ButtonX
        Me.fraSaisieDuVitrage00.SuspendLayout()
        Me.fraSaisieDuVitrage01.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraSaisieDuVitrage00
        '
        Me.fraSaisieDuVitrage00.BackColor = System.Drawing.Color.Transparent
        Me.fraSaisieDuVitrage00.Controls.Add(Me.txtDesignation)
        Me.fraSaisieDuVitrage00.Controls.Add(Me.cboEpaisseur)
        Me.fraSaisieDuVitrage00.Controls.Add(Me.txtComposition)
        Me.fraSaisieDuVitrage00.Controls.Add(Me.lblSaisieDuVitrage03)
        Me.fraSaisieDuVitrage00.Controls.Add(Me.lblSaisieDuVitrage02)
        Me.fraSaisieDuVitrage00.Controls.Add(Me.lblSaisieDuVitrage01)
        Me.fraSaisieDuVitrage00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraSaisieDuVitrage00.Location = New System.Drawing.Point(16, 24)
        Me.fraSaisieDuVitrage00.Name = "fraSaisieDuVitrage00"
        Me.fraSaisieDuVitrage00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraSaisieDuVitrage00.Size = New System.Drawing.Size(849, 105)
        Me.fraSaisieDuVitrage00.TabIndex = 48
        Me.fraSaisieDuVitrage00.TabStop = False
        Me.fraSaisieDuVitrage00.Text = "Définition du verre"
        '
        'txtDesignation
        '
        Me.txtDesignation.AcceptsReturn = True
        Me.txtDesignation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDesignation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDesignation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDesignation.Location = New System.Drawing.Point(128, 56)
        Me.txtDesignation.MaxLength = 0
        Me.txtDesignation.Name = "txtDesignation"
        Me.txtDesignation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDesignation.Size = New System.Drawing.Size(297, 20)
        Me.txtDesignation.TabIndex = 0
        '
        'cboEpaisseur
        '
        Me.cboEpaisseur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEpaisseur.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboEpaisseur.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEpaisseur.Location = New System.Drawing.Point(432, 56)
        Me.cboEpaisseur.Name = "cboEpaisseur"
        Me.cboEpaisseur.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEpaisseur.Size = New System.Drawing.Size(89, 21)
        Me.cboEpaisseur.TabIndex = 1
        '
        'txtComposition
        '
        Me.txtComposition.AcceptsReturn = True
        Me.txtComposition.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtComposition.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComposition.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComposition.Location = New System.Drawing.Point(528, 56)
        Me.txtComposition.MaxLength = 0
        Me.txtComposition.Name = "txtComposition"
        Me.txtComposition.ReadOnly = True
        Me.txtComposition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComposition.Size = New System.Drawing.Size(129, 20)
        Me.txtComposition.TabIndex = 2
        Me.txtComposition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSaisieDuVitrage03
        '
        Me.lblSaisieDuVitrage03.BackColor = System.Drawing.Color.Transparent
        Me.lblSaisieDuVitrage03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSaisieDuVitrage03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSaisieDuVitrage03.Location = New System.Drawing.Point(528, 32)
        Me.lblSaisieDuVitrage03.Name = "lblSaisieDuVitrage03"
        Me.lblSaisieDuVitrage03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSaisieDuVitrage03.Size = New System.Drawing.Size(121, 17)
        Me.lblSaisieDuVitrage03.TabIndex = 51
        Me.lblSaisieDuVitrage03.Text = "Composition"
        Me.lblSaisieDuVitrage03.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSaisieDuVitrage02
        '
        Me.lblSaisieDuVitrage02.BackColor = System.Drawing.Color.Transparent
        Me.lblSaisieDuVitrage02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSaisieDuVitrage02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSaisieDuVitrage02.Location = New System.Drawing.Point(424, 17)
        Me.lblSaisieDuVitrage02.Name = "lblSaisieDuVitrage02"
        Me.lblSaisieDuVitrage02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSaisieDuVitrage02.Size = New System.Drawing.Size(105, 33)
        Me.lblSaisieDuVitrage02.TabIndex = 50
        Me.lblSaisieDuVitrage02.Text = "Epaisseur (mm)"
        Me.lblSaisieDuVitrage02.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSaisieDuVitrage01
        '
        Me.lblSaisieDuVitrage01.BackColor = System.Drawing.Color.Transparent
        Me.lblSaisieDuVitrage01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSaisieDuVitrage01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSaisieDuVitrage01.Location = New System.Drawing.Point(128, 32)
        Me.lblSaisieDuVitrage01.Name = "lblSaisieDuVitrage01"
        Me.lblSaisieDuVitrage01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSaisieDuVitrage01.Size = New System.Drawing.Size(297, 22)
        Me.lblSaisieDuVitrage01.TabIndex = 49
        Me.lblSaisieDuVitrage01.Text = "   Désignation"
        Me.lblSaisieDuVitrage01.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraSaisieDuVitrage01
        '
        Me.fraSaisieDuVitrage01.BackColor = System.Drawing.Color.Transparent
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
        Me.fraSaisieDuVitrage01.TabIndex = 19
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
        Me.txtSaisie_Vitrage00.TabIndex = 3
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
        Me.txtSaisie_Vitrage01.TabIndex = 4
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
        Me.txtSaisie_Vitrage02.TabIndex = 5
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
        Me.txtSaisie_Vitrage03.TabIndex = 6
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
        Me.txtSaisie_Vitrage04.TabIndex = 7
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
        Me.txtSaisie_Vitrage05.TabIndex = 8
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
        Me.txtSaisie_Vitrage06.TabIndex = 9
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
        Me.txtSaisie_Vitrage07.TabIndex = 10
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
        Me.txtSaisie_Vitrage08.TabIndex = 11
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
        Me.txtSaisie_Vitrage09.TabIndex = 12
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
        Me.txtSaisie_Vitrage10.TabIndex = 13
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
        Me.txtSaisie_Vitrage11.TabIndex = 14
        Me.txtSaisie_Vitrage11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSaisieDuVitrage05
        '
        Me.lblSaisieDuVitrage05.BackColor = System.Drawing.Color.Transparent
        Me.lblSaisieDuVitrage05.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSaisieDuVitrage05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSaisieDuVitrage05.Location = New System.Drawing.Point(511, 40)
        Me.lblSaisieDuVitrage05.Name = "lblSaisieDuVitrage05"
        Me.lblSaisieDuVitrage05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSaisieDuVitrage05.Size = New System.Drawing.Size(322, 23)
        Me.lblSaisieDuVitrage05.TabIndex = 47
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
        Me.lblSaisieDuVitrage17.TabIndex = 46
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
        Me.lblSaisieDuVitrage16.TabIndex = 45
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
        Me.lblSaisieDuVitrage15.TabIndex = 44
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
        Me.lblSaisieDuVitrage14.TabIndex = 43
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
        Me.lblSaisieDuVitrage13.TabIndex = 42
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
        Me.lblSaisieDuVitrage28.TabIndex = 41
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
        Me.lblSaisieDuVitrage27.TabIndex = 40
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
        Me.Lab_Car14.TabIndex = 39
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
        Me.lblSaisieDuVitrage26.TabIndex = 38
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
        Me.lblSaisieDuVitrage25.TabIndex = 37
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
        Me.lblSaisieDuVitrage12.TabIndex = 36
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
        Me.lblSaisieDuVitrage11.TabIndex = 35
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
        Me.lblSaisieDuVitrage10.TabIndex = 34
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
        Me.lblSaisieDuVitrage09.TabIndex = 33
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
        Me.lblSaisieDuVitrage08.TabIndex = 32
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
        Me.lblSaisieDuVitrage07.TabIndex = 31
        Me.lblSaisieDuVitrage07.Text = "Re1"
        Me.lblSaisieDuVitrage07.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSaisieDuVitrage04
        '
        Me.lblSaisieDuVitrage04.BackColor = System.Drawing.Color.Transparent
        Me.lblSaisieDuVitrage04.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSaisieDuVitrage04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSaisieDuVitrage04.Location = New System.Drawing.Point(22, 40)
        Me.lblSaisieDuVitrage04.Name = "lblSaisieDuVitrage04"
        Me.lblSaisieDuVitrage04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSaisieDuVitrage04.Size = New System.Drawing.Size(447, 25)
        Me.lblSaisieDuVitrage04.TabIndex = 30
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
        Me.lblSaisieDuVitrage06.TabIndex = 29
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
        Me.lblSaisieDuVitrage18.TabIndex = 28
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
        Me.lblSaisieDuVitrage19.TabIndex = 27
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
        Me.lblSaisieDuVitrage20.TabIndex = 26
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
        Me.lblSaisieDuVitrage21.TabIndex = 25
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
        Me.lblSaisieDuVitrage22.TabIndex = 24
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
        Me.lblSaisieDuVitrage23.TabIndex = 23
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
        Me.lblSaisieDuVitrage24.TabIndex = 22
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
        Me.Label21.TabIndex = 21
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
        Me.lblSaisieDuVitrage29.TabIndex = 20
        Me.lblSaisieDuVitrage29.Text = "%"
        Me.lblSaisieDuVitrage29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdSaisieDuVitrage01
        '
        Me.cmdSaisieDuVitrage01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSaisieDuVitrage01.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSaisieDuVitrage01.Location = New System.Drawing.Point(40, 342)
        Me.cmdSaisieDuVitrage01.Name = "cmdSaisieDuVitrage01"
        Me.cmdSaisieDuVitrage01.Size = New System.Drawing.Size(209, 25)
        Me.cmdSaisieDuVitrage01.TabIndex = 135
        Me.cmdSaisieDuVitrage01.Text = "Ajouter le vitrage à la base utilisateur"
        Me.cmdSaisieDuVitrage01.Visible = False
        '
        'cmdSaisieDuVitrage03
        '
        Me.cmdSaisieDuVitrage03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSaisieDuVitrage03.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSaisieDuVitrage03.Location = New System.Drawing.Point(632, 342)
        Me.cmdSaisieDuVitrage03.Name = "cmdSaisieDuVitrage03"
        Me.cmdSaisieDuVitrage03.Size = New System.Drawing.Size(89, 25)
        Me.cmdSaisieDuVitrage03.TabIndex = 136
        Me.cmdSaisieDuVitrage03.Text = " Annuler"
        '
        'cmdSaisieDuVitrage04
        '
        Me.cmdSaisieDuVitrage04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSaisieDuVitrage04.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSaisieDuVitrage04.Location = New System.Drawing.Point(739, 342)
        Me.cmdSaisieDuVitrage04.Name = "cmdSaisieDuVitrage04"
        Me.cmdSaisieDuVitrage04.Size = New System.Drawing.Size(89, 25)
        Me.cmdSaisieDuVitrage04.TabIndex = 137
        Me.cmdSaisieDuVitrage04.Text = "OK"
        '
        'frmSaisieDuVitrageModifEp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(880, 387)
        Me.Controls.Add(Me.cmdSaisieDuVitrage04)
        Me.Controls.Add(Me.cmdSaisieDuVitrage03)
        Me.Controls.Add(Me.cmdSaisieDuVitrage01)
        Me.Controls.Add(Me.fraSaisieDuVitrage00)
        Me.Controls.Add(Me.fraSaisieDuVitrage01)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSaisieDuVitrageModifEp"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Saisie d'un verre"
        Me.fraSaisieDuVitrage00.ResumeLayout(False)
        Me.fraSaisieDuVitrage00.PerformLayout()
        Me.fraSaisieDuVitrage01.ResumeLayout(False)
        Me.fraSaisieDuVitrage01.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
