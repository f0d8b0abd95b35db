<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmCondRemplissage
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
	Public WithEvents TextTeMin03 As System.Windows.Forms.TextBox
	Public WithEvents TextTi03 As System.Windows.Forms.TextBox
	Public WithEvents TextTeMax03 As System.Windows.Forms.TextBox
	Public WithEvents TextHi03 As System.Windows.Forms.TextBox
	Public WithEvents TextHe03 As System.Windows.Forms.TextBox
	Public WithEvents TextFlux03 As System.Windows.Forms.TextBox
	Public WithEvents TextTeMin02 As System.Windows.Forms.TextBox
	Public WithEvents TextTi02 As System.Windows.Forms.TextBox
	Public WithEvents TextTeMax02 As System.Windows.Forms.TextBox
	Public WithEvents TextHi02 As System.Windows.Forms.TextBox
	Public WithEvents TextHe02 As System.Windows.Forms.TextBox
	Public WithEvents TextFlux02 As System.Windows.Forms.TextBox
	Public WithEvents TextTeMin01 As System.Windows.Forms.TextBox
	Public WithEvents TextTi01 As System.Windows.Forms.TextBox
	Public WithEvents TextTeMax01 As System.Windows.Forms.TextBox
	Public WithEvents TextHi01 As System.Windows.Forms.TextBox
	Public WithEvents TextHe01 As System.Windows.Forms.TextBox
	Public WithEvents TextFlux01 As System.Windows.Forms.TextBox
	Public WithEvents TextTeMin00 As System.Windows.Forms.TextBox
	Public WithEvents TextTi00 As System.Windows.Forms.TextBox
	Public WithEvents TextTeMax00 As System.Windows.Forms.TextBox
	Public WithEvents TextHi00 As System.Windows.Forms.TextBox
	Public WithEvents TextHe00 As System.Windows.Forms.TextBox
	Public WithEvents TextFlux00 As System.Windows.Forms.TextBox
	Public WithEvents LblAttention As System.Windows.Forms.Label
	Public WithEvents LabelNumLigne As System.Windows.Forms.Label
	Public WithEvents LabelSaison03 As System.Windows.Forms.Label
	Public WithEvents LabelOrientation03 As System.Windows.Forms.Label
	Public WithEvents LabelTypeCalcul03 As System.Windows.Forms.Label
	Public WithEvents LabelSaison02 As System.Windows.Forms.Label
	Public WithEvents LabelOrientation02 As System.Windows.Forms.Label
	Public WithEvents LabelTypeCalcul02 As System.Windows.Forms.Label
	Public WithEvents LabelSaison01 As System.Windows.Forms.Label
	Public WithEvents LabelOrientation01 As System.Windows.Forms.Label
	Public WithEvents LabelTypeCalcul01 As System.Windows.Forms.Label
	Public WithEvents LabelEntete05 As System.Windows.Forms.Label
	Public WithEvents LabelEntete04 As System.Windows.Forms.Label
	Public WithEvents LabelEntete03 As System.Windows.Forms.Label
	Public WithEvents LabelEntete02 As System.Windows.Forms.Label
	Public WithEvents LabelEntete01 As System.Windows.Forms.Label
	Public WithEvents LabelEntete00 As System.Windows.Forms.Label
	Public WithEvents LabelSaison00 As System.Windows.Forms.Label
	Public WithEvents LabelOrientation00 As System.Windows.Forms.Label
	Public WithEvents LabelTypeCalcul00 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCondRemplissage))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.TextTeMin03 = New System.Windows.Forms.TextBox
Me.TextTi03 = New System.Windows.Forms.TextBox
Me.TextTeMax03 = New System.Windows.Forms.TextBox
Me.TextHi03 = New System.Windows.Forms.TextBox
Me.TextHe03 = New System.Windows.Forms.TextBox
Me.TextFlux03 = New System.Windows.Forms.TextBox
Me.TextTeMin02 = New System.Windows.Forms.TextBox
Me.TextTi02 = New System.Windows.Forms.TextBox
Me.TextTeMax02 = New System.Windows.Forms.TextBox
Me.TextHi02 = New System.Windows.Forms.TextBox
Me.TextHe02 = New System.Windows.Forms.TextBox
Me.TextFlux02 = New System.Windows.Forms.TextBox
Me.TextTeMin01 = New System.Windows.Forms.TextBox
Me.TextTi01 = New System.Windows.Forms.TextBox
Me.TextTeMax01 = New System.Windows.Forms.TextBox
Me.TextHi01 = New System.Windows.Forms.TextBox
Me.TextHe01 = New System.Windows.Forms.TextBox
Me.TextFlux01 = New System.Windows.Forms.TextBox
Me.TextTeMin00 = New System.Windows.Forms.TextBox
Me.TextTi00 = New System.Windows.Forms.TextBox
Me.TextTeMax00 = New System.Windows.Forms.TextBox
Me.TextHi00 = New System.Windows.Forms.TextBox
Me.TextHe00 = New System.Windows.Forms.TextBox
Me.TextFlux00 = New System.Windows.Forms.TextBox
Me.LblAttention = New System.Windows.Forms.Label
Me.LabelNumLigne = New System.Windows.Forms.Label
Me.LabelSaison03 = New System.Windows.Forms.Label
Me.LabelOrientation03 = New System.Windows.Forms.Label
Me.LabelTypeCalcul03 = New System.Windows.Forms.Label
Me.LabelSaison02 = New System.Windows.Forms.Label
Me.LabelOrientation02 = New System.Windows.Forms.Label
Me.LabelTypeCalcul02 = New System.Windows.Forms.Label
Me.LabelSaison01 = New System.Windows.Forms.Label
Me.LabelOrientation01 = New System.Windows.Forms.Label
Me.LabelTypeCalcul01 = New System.Windows.Forms.Label
Me.LabelEntete05 = New System.Windows.Forms.Label
Me.LabelEntete04 = New System.Windows.Forms.Label
Me.LabelEntete03 = New System.Windows.Forms.Label
Me.LabelEntete02 = New System.Windows.Forms.Label
Me.LabelEntete01 = New System.Windows.Forms.Label
Me.LabelEntete00 = New System.Windows.Forms.Label
Me.LabelSaison00 = New System.Windows.Forms.Label
Me.LabelOrientation00 = New System.Windows.Forms.Label
Me.LabelTypeCalcul00 = New System.Windows.Forms.Label
Me.CommandCond01 = New DevComponents.DotNetBar.ButtonX
Me.CommandCond00 = New DevComponents.DotNetBar.ButtonX
Me.SuspendLayout()
'
'TextTeMin03
'
Me.TextTeMin03.AcceptsReturn = True
Me.TextTeMin03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextTeMin03.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextTeMin03.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextTeMin03.Location = New System.Drawing.Point(688, 136)
Me.TextTeMin03.MaxLength = 0
Me.TextTeMin03.Name = "TextTeMin03"
Me.TextTeMin03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextTeMin03.Size = New System.Drawing.Size(49, 20)
Me.TextTeMin03.TabIndex = 41
Me.TextTeMin03.Visible = False
'
'TextTi03
'
Me.TextTi03.AcceptsReturn = True
Me.TextTi03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextTi03.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextTi03.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextTi03.Location = New System.Drawing.Point(640, 136)
Me.TextTi03.MaxLength = 0
Me.TextTi03.Name = "TextTi03"
Me.TextTi03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextTi03.Size = New System.Drawing.Size(49, 20)
Me.TextTi03.TabIndex = 40
Me.TextTi03.Visible = False
'
'TextTeMax03
'
Me.TextTeMax03.AcceptsReturn = True
Me.TextTeMax03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextTeMax03.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextTeMax03.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextTeMax03.Location = New System.Drawing.Point(592, 136)
Me.TextTeMax03.MaxLength = 0
Me.TextTeMax03.Name = "TextTeMax03"
Me.TextTeMax03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextTeMax03.Size = New System.Drawing.Size(49, 20)
Me.TextTeMax03.TabIndex = 39
Me.TextTeMax03.Visible = False
'
'TextHi03
'
Me.TextHi03.AcceptsReturn = True
Me.TextHi03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextHi03.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextHi03.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextHi03.Location = New System.Drawing.Point(544, 136)
Me.TextHi03.MaxLength = 0
Me.TextHi03.Name = "TextHi03"
Me.TextHi03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextHi03.Size = New System.Drawing.Size(49, 20)
Me.TextHi03.TabIndex = 38
Me.TextHi03.Visible = False
'
'TextHe03
'
Me.TextHe03.AcceptsReturn = True
Me.TextHe03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextHe03.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextHe03.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextHe03.Location = New System.Drawing.Point(496, 136)
Me.TextHe03.MaxLength = 0
Me.TextHe03.Name = "TextHe03"
Me.TextHe03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextHe03.Size = New System.Drawing.Size(49, 20)
Me.TextHe03.TabIndex = 37
Me.TextHe03.Visible = False
'
'TextFlux03
'
Me.TextFlux03.AcceptsReturn = True
Me.TextFlux03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextFlux03.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextFlux03.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextFlux03.Location = New System.Drawing.Point(448, 136)
Me.TextFlux03.MaxLength = 0
Me.TextFlux03.Name = "TextFlux03"
Me.TextFlux03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextFlux03.Size = New System.Drawing.Size(49, 20)
Me.TextFlux03.TabIndex = 36
Me.TextFlux03.Visible = False
'
'TextTeMin02
'
Me.TextTeMin02.AcceptsReturn = True
Me.TextTeMin02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextTeMin02.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextTeMin02.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextTeMin02.Location = New System.Drawing.Point(688, 104)
Me.TextTeMin02.MaxLength = 0
Me.TextTeMin02.Name = "TextTeMin02"
Me.TextTeMin02.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextTeMin02.Size = New System.Drawing.Size(49, 20)
Me.TextTeMin02.TabIndex = 32
Me.TextTeMin02.Visible = False
'
'TextTi02
'
Me.TextTi02.AcceptsReturn = True
Me.TextTi02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextTi02.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextTi02.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextTi02.Location = New System.Drawing.Point(640, 104)
Me.TextTi02.MaxLength = 0
Me.TextTi02.Name = "TextTi02"
Me.TextTi02.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextTi02.Size = New System.Drawing.Size(49, 20)
Me.TextTi02.TabIndex = 31
Me.TextTi02.Visible = False
'
'TextTeMax02
'
Me.TextTeMax02.AcceptsReturn = True
Me.TextTeMax02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextTeMax02.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextTeMax02.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextTeMax02.Location = New System.Drawing.Point(592, 104)
Me.TextTeMax02.MaxLength = 0
Me.TextTeMax02.Name = "TextTeMax02"
Me.TextTeMax02.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextTeMax02.Size = New System.Drawing.Size(49, 20)
Me.TextTeMax02.TabIndex = 30
Me.TextTeMax02.Visible = False
'
'TextHi02
'
Me.TextHi02.AcceptsReturn = True
Me.TextHi02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextHi02.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextHi02.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextHi02.Location = New System.Drawing.Point(544, 104)
Me.TextHi02.MaxLength = 0
Me.TextHi02.Name = "TextHi02"
Me.TextHi02.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextHi02.Size = New System.Drawing.Size(49, 20)
Me.TextHi02.TabIndex = 29
Me.TextHi02.Visible = False
'
'TextHe02
'
Me.TextHe02.AcceptsReturn = True
Me.TextHe02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextHe02.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextHe02.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextHe02.Location = New System.Drawing.Point(496, 104)
Me.TextHe02.MaxLength = 0
Me.TextHe02.Name = "TextHe02"
Me.TextHe02.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextHe02.Size = New System.Drawing.Size(49, 20)
Me.TextHe02.TabIndex = 28
Me.TextHe02.Visible = False
'
'TextFlux02
'
Me.TextFlux02.AcceptsReturn = True
Me.TextFlux02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextFlux02.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextFlux02.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextFlux02.Location = New System.Drawing.Point(448, 104)
Me.TextFlux02.MaxLength = 0
Me.TextFlux02.Name = "TextFlux02"
Me.TextFlux02.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextFlux02.Size = New System.Drawing.Size(49, 20)
Me.TextFlux02.TabIndex = 27
Me.TextFlux02.Visible = False
'
'TextTeMin01
'
Me.TextTeMin01.AcceptsReturn = True
Me.TextTeMin01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextTeMin01.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextTeMin01.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextTeMin01.Location = New System.Drawing.Point(688, 72)
Me.TextTeMin01.MaxLength = 0
Me.TextTeMin01.Name = "TextTeMin01"
Me.TextTeMin01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextTeMin01.Size = New System.Drawing.Size(49, 20)
Me.TextTeMin01.TabIndex = 23
Me.TextTeMin01.Visible = False
'
'TextTi01
'
Me.TextTi01.AcceptsReturn = True
Me.TextTi01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextTi01.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextTi01.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextTi01.Location = New System.Drawing.Point(640, 72)
Me.TextTi01.MaxLength = 0
Me.TextTi01.Name = "TextTi01"
Me.TextTi01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextTi01.Size = New System.Drawing.Size(49, 20)
Me.TextTi01.TabIndex = 22
Me.TextTi01.Visible = False
'
'TextTeMax01
'
Me.TextTeMax01.AcceptsReturn = True
Me.TextTeMax01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextTeMax01.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextTeMax01.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextTeMax01.Location = New System.Drawing.Point(592, 72)
Me.TextTeMax01.MaxLength = 0
Me.TextTeMax01.Name = "TextTeMax01"
Me.TextTeMax01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextTeMax01.Size = New System.Drawing.Size(49, 20)
Me.TextTeMax01.TabIndex = 21
Me.TextTeMax01.Visible = False
'
'TextHi01
'
Me.TextHi01.AcceptsReturn = True
Me.TextHi01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextHi01.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextHi01.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextHi01.Location = New System.Drawing.Point(544, 72)
Me.TextHi01.MaxLength = 0
Me.TextHi01.Name = "TextHi01"
Me.TextHi01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextHi01.Size = New System.Drawing.Size(49, 20)
Me.TextHi01.TabIndex = 20
Me.TextHi01.Visible = False
'
'TextHe01
'
Me.TextHe01.AcceptsReturn = True
Me.TextHe01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextHe01.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextHe01.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextHe01.Location = New System.Drawing.Point(496, 72)
Me.TextHe01.MaxLength = 0
Me.TextHe01.Name = "TextHe01"
Me.TextHe01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextHe01.Size = New System.Drawing.Size(49, 20)
Me.TextHe01.TabIndex = 19
Me.TextHe01.Visible = False
'
'TextFlux01
'
Me.TextFlux01.AcceptsReturn = True
Me.TextFlux01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextFlux01.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextFlux01.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextFlux01.Location = New System.Drawing.Point(448, 72)
Me.TextFlux01.MaxLength = 0
Me.TextFlux01.Name = "TextFlux01"
Me.TextFlux01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextFlux01.Size = New System.Drawing.Size(49, 20)
Me.TextFlux01.TabIndex = 18
Me.TextFlux01.Visible = False
'
'TextTeMin00
'
Me.TextTeMin00.AcceptsReturn = True
Me.TextTeMin00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextTeMin00.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextTeMin00.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextTeMin00.Location = New System.Drawing.Point(688, 40)
Me.TextTeMin00.MaxLength = 0
Me.TextTeMin00.Name = "TextTeMin00"
Me.TextTeMin00.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextTeMin00.Size = New System.Drawing.Size(49, 20)
Me.TextTeMin00.TabIndex = 8
Me.TextTeMin00.Visible = False
'
'TextTi00
'
Me.TextTi00.AcceptsReturn = True
Me.TextTi00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextTi00.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextTi00.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextTi00.Location = New System.Drawing.Point(640, 40)
Me.TextTi00.MaxLength = 0
Me.TextTi00.Name = "TextTi00"
Me.TextTi00.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextTi00.Size = New System.Drawing.Size(49, 20)
Me.TextTi00.TabIndex = 7
Me.TextTi00.Visible = False
'
'TextTeMax00
'
Me.TextTeMax00.AcceptsReturn = True
Me.TextTeMax00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextTeMax00.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextTeMax00.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextTeMax00.Location = New System.Drawing.Point(592, 40)
Me.TextTeMax00.MaxLength = 0
Me.TextTeMax00.Name = "TextTeMax00"
Me.TextTeMax00.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextTeMax00.Size = New System.Drawing.Size(49, 20)
Me.TextTeMax00.TabIndex = 6
Me.TextTeMax00.Visible = False
'
'TextHi00
'
Me.TextHi00.AcceptsReturn = True
Me.TextHi00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextHi00.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextHi00.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextHi00.Location = New System.Drawing.Point(544, 40)
Me.TextHi00.MaxLength = 0
Me.TextHi00.Name = "TextHi00"
Me.TextHi00.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextHi00.Size = New System.Drawing.Size(49, 20)
Me.TextHi00.TabIndex = 5
Me.TextHi00.Visible = False
'
'TextHe00
'
Me.TextHe00.AcceptsReturn = True
Me.TextHe00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextHe00.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextHe00.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextHe00.Location = New System.Drawing.Point(496, 40)
Me.TextHe00.MaxLength = 0
Me.TextHe00.Name = "TextHe00"
Me.TextHe00.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextHe00.Size = New System.Drawing.Size(49, 20)
Me.TextHe00.TabIndex = 4
Me.TextHe00.Visible = False
'
'TextFlux00
'
Me.TextFlux00.AcceptsReturn = True
Me.TextFlux00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TextFlux00.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TextFlux00.ForeColor = System.Drawing.SystemColors.WindowText
Me.TextFlux00.Location = New System.Drawing.Point(448, 40)
Me.TextFlux00.MaxLength = 0
Me.TextFlux00.Name = "TextFlux00"
Me.TextFlux00.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TextFlux00.Size = New System.Drawing.Size(49, 20)
Me.TextFlux00.TabIndex = 3
Me.TextFlux00.Visible = False
'
'LblAttention
'
Me.LblAttention.BackColor = System.Drawing.Color.Transparent
Me.LblAttention.Cursor = System.Windows.Forms.Cursors.Default
Me.LblAttention.ForeColor = System.Drawing.SystemColors.ControlText
Me.LblAttention.Location = New System.Drawing.Point(0, 176)
Me.LblAttention.Name = "LblAttention"
Me.LblAttention.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LblAttention.Size = New System.Drawing.Size(585, 25)
Me.LblAttention.TabIndex = 45
Me.LblAttention.Text = "Attention le flux ne doit pas être supèrieur à 1200 W/m²K lorsqu'on parle  d'un f" & _
"lux reçu du soleil vers la terre."
'
'LabelNumLigne
'
Me.LabelNumLigne.BackColor = System.Drawing.Color.Transparent
Me.LabelNumLigne.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelNumLigne.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelNumLigne.Location = New System.Drawing.Point(8, 0)
Me.LabelNumLigne.Name = "LabelNumLigne"
Me.LabelNumLigne.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelNumLigne.Size = New System.Drawing.Size(49, 25)
Me.LabelNumLigne.TabIndex = 44
Me.LabelNumLigne.Visible = False
'
'LabelSaison03
'
Me.LabelSaison03.BackColor = System.Drawing.Color.Transparent
Me.LabelSaison03.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelSaison03.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelSaison03.Location = New System.Drawing.Point(376, 136)
Me.LabelSaison03.Name = "LabelSaison03"
Me.LabelSaison03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelSaison03.Size = New System.Drawing.Size(65, 17)
Me.LabelSaison03.TabIndex = 35
Me.LabelSaison03.Visible = False
'
'LabelOrientation03
'
Me.LabelOrientation03.BackColor = System.Drawing.Color.Transparent
Me.LabelOrientation03.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelOrientation03.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelOrientation03.Location = New System.Drawing.Point(280, 136)
Me.LabelOrientation03.Name = "LabelOrientation03"
Me.LabelOrientation03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelOrientation03.Size = New System.Drawing.Size(81, 17)
Me.LabelOrientation03.TabIndex = 34
Me.LabelOrientation03.Visible = False
'
'LabelTypeCalcul03
'
Me.LabelTypeCalcul03.BackColor = System.Drawing.Color.Transparent
Me.LabelTypeCalcul03.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelTypeCalcul03.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelTypeCalcul03.Location = New System.Drawing.Point(8, 136)
Me.LabelTypeCalcul03.Name = "LabelTypeCalcul03"
Me.LabelTypeCalcul03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelTypeCalcul03.Size = New System.Drawing.Size(257, 17)
Me.LabelTypeCalcul03.TabIndex = 33
Me.LabelTypeCalcul03.Visible = False
'
'LabelSaison02
'
Me.LabelSaison02.BackColor = System.Drawing.Color.Transparent
Me.LabelSaison02.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelSaison02.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelSaison02.Location = New System.Drawing.Point(376, 104)
Me.LabelSaison02.Name = "LabelSaison02"
Me.LabelSaison02.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelSaison02.Size = New System.Drawing.Size(65, 17)
Me.LabelSaison02.TabIndex = 26
Me.LabelSaison02.Visible = False
'
'LabelOrientation02
'
Me.LabelOrientation02.BackColor = System.Drawing.Color.Transparent
Me.LabelOrientation02.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelOrientation02.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelOrientation02.Location = New System.Drawing.Point(280, 104)
Me.LabelOrientation02.Name = "LabelOrientation02"
Me.LabelOrientation02.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelOrientation02.Size = New System.Drawing.Size(81, 17)
Me.LabelOrientation02.TabIndex = 25
Me.LabelOrientation02.Visible = False
'
'LabelTypeCalcul02
'
Me.LabelTypeCalcul02.BackColor = System.Drawing.Color.Transparent
Me.LabelTypeCalcul02.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelTypeCalcul02.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelTypeCalcul02.Location = New System.Drawing.Point(8, 104)
Me.LabelTypeCalcul02.Name = "LabelTypeCalcul02"
Me.LabelTypeCalcul02.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelTypeCalcul02.Size = New System.Drawing.Size(257, 17)
Me.LabelTypeCalcul02.TabIndex = 24
Me.LabelTypeCalcul02.Visible = False
'
'LabelSaison01
'
Me.LabelSaison01.BackColor = System.Drawing.Color.Transparent
Me.LabelSaison01.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelSaison01.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelSaison01.Location = New System.Drawing.Point(376, 72)
Me.LabelSaison01.Name = "LabelSaison01"
Me.LabelSaison01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelSaison01.Size = New System.Drawing.Size(65, 17)
Me.LabelSaison01.TabIndex = 17
Me.LabelSaison01.Visible = False
'
'LabelOrientation01
'
Me.LabelOrientation01.BackColor = System.Drawing.Color.Transparent
Me.LabelOrientation01.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelOrientation01.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelOrientation01.Location = New System.Drawing.Point(280, 72)
Me.LabelOrientation01.Name = "LabelOrientation01"
Me.LabelOrientation01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelOrientation01.Size = New System.Drawing.Size(81, 17)
Me.LabelOrientation01.TabIndex = 16
Me.LabelOrientation01.Visible = False
'
'LabelTypeCalcul01
'
Me.LabelTypeCalcul01.BackColor = System.Drawing.Color.Transparent
Me.LabelTypeCalcul01.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelTypeCalcul01.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelTypeCalcul01.Location = New System.Drawing.Point(8, 72)
Me.LabelTypeCalcul01.Name = "LabelTypeCalcul01"
Me.LabelTypeCalcul01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelTypeCalcul01.Size = New System.Drawing.Size(257, 17)
Me.LabelTypeCalcul01.TabIndex = 15
Me.LabelTypeCalcul01.Visible = False
'
'LabelEntete05
'
Me.LabelEntete05.BackColor = System.Drawing.Color.Transparent
Me.LabelEntete05.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelEntete05.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelEntete05.Location = New System.Drawing.Point(688, 12)
Me.LabelEntete05.Name = "LabelEntete05"
Me.LabelEntete05.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelEntete05.Size = New System.Drawing.Size(49, 33)
Me.LabelEntete05.TabIndex = 14
Me.LabelEntete05.Text = "TeMin (°C)"
Me.LabelEntete05.TextAlign = System.Drawing.ContentAlignment.TopCenter
Me.LabelEntete05.Visible = False
'
'LabelEntete04
'
Me.LabelEntete04.BackColor = System.Drawing.Color.Transparent
Me.LabelEntete04.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelEntete04.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelEntete04.Location = New System.Drawing.Point(654, 12)
Me.LabelEntete04.Name = "LabelEntete04"
Me.LabelEntete04.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelEntete04.Size = New System.Drawing.Size(24, 33)
Me.LabelEntete04.TabIndex = 13
Me.LabelEntete04.Text = "Ti (°C)"
Me.LabelEntete04.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'LabelEntete03
'
Me.LabelEntete03.BackColor = System.Drawing.Color.Transparent
Me.LabelEntete03.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelEntete03.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelEntete03.Location = New System.Drawing.Point(592, 12)
Me.LabelEntete03.Name = "LabelEntete03"
Me.LabelEntete03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelEntete03.Size = New System.Drawing.Size(47, 33)
Me.LabelEntete03.TabIndex = 12
Me.LabelEntete03.Text = "TeMax (°C)"
Me.LabelEntete03.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'LabelEntete02
'
Me.LabelEntete02.BackColor = System.Drawing.Color.Transparent
Me.LabelEntete02.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelEntete02.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelEntete02.Location = New System.Drawing.Point(545, 12)
Me.LabelEntete02.Name = "LabelEntete02"
Me.LabelEntete02.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelEntete02.Size = New System.Drawing.Size(45, 33)
Me.LabelEntete02.TabIndex = 11
Me.LabelEntete02.Text = "hi   W/m².K"
Me.LabelEntete02.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'LabelEntete01
'
Me.LabelEntete01.BackColor = System.Drawing.Color.Transparent
Me.LabelEntete01.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelEntete01.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelEntete01.Location = New System.Drawing.Point(496, 12)
Me.LabelEntete01.Name = "LabelEntete01"
Me.LabelEntete01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelEntete01.Size = New System.Drawing.Size(45, 33)
Me.LabelEntete01.TabIndex = 10
Me.LabelEntete01.Text = "he  W/m².K"
Me.LabelEntete01.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'LabelEntete00
'
Me.LabelEntete00.BackColor = System.Drawing.Color.Transparent
Me.LabelEntete00.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelEntete00.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelEntete00.Location = New System.Drawing.Point(452, 12)
Me.LabelEntete00.Name = "LabelEntete00"
Me.LabelEntete00.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelEntete00.Size = New System.Drawing.Size(41, 33)
Me.LabelEntete00.TabIndex = 9
Me.LabelEntete00.Text = "Flux  W/m²"
Me.LabelEntete00.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'LabelSaison00
'
Me.LabelSaison00.BackColor = System.Drawing.Color.Transparent
Me.LabelSaison00.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelSaison00.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelSaison00.Location = New System.Drawing.Point(376, 40)
Me.LabelSaison00.Name = "LabelSaison00"
Me.LabelSaison00.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelSaison00.Size = New System.Drawing.Size(65, 17)
Me.LabelSaison00.TabIndex = 2
Me.LabelSaison00.Visible = False
'
'LabelOrientation00
'
Me.LabelOrientation00.BackColor = System.Drawing.Color.Transparent
Me.LabelOrientation00.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelOrientation00.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelOrientation00.Location = New System.Drawing.Point(280, 40)
Me.LabelOrientation00.Name = "LabelOrientation00"
Me.LabelOrientation00.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelOrientation00.Size = New System.Drawing.Size(81, 17)
Me.LabelOrientation00.TabIndex = 1
Me.LabelOrientation00.Visible = False
'
'LabelTypeCalcul00
'
Me.LabelTypeCalcul00.BackColor = System.Drawing.Color.Transparent
Me.LabelTypeCalcul00.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelTypeCalcul00.ForeColor = System.Drawing.SystemColors.ControlText
Me.LabelTypeCalcul00.Location = New System.Drawing.Point(8, 40)
Me.LabelTypeCalcul00.Name = "LabelTypeCalcul00"
Me.LabelTypeCalcul00.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LabelTypeCalcul00.Size = New System.Drawing.Size(257, 17)
Me.LabelTypeCalcul00.TabIndex = 0
Me.LabelTypeCalcul00.Visible = False
'
'CommandCond01
'
Me.CommandCond01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.CommandCond01.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.CommandCond01.Location = New System.Drawing.Point(544, 176)
Me.CommandCond01.Name = "CommandCond01"
Me.CommandCond01.Size = New System.Drawing.Size(89, 25)
Me.CommandCond01.TabIndex = 46
Me.CommandCond01.Text = "Annuler"
'
'CommandCond00
'
Me.CommandCond00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.CommandCond00.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.CommandCond00.Location = New System.Drawing.Point(648, 176)
Me.CommandCond00.Name = "CommandCond00"
Me.CommandCond00.Size = New System.Drawing.Size(89, 25)
Me.CommandCond00.TabIndex = 47
Me.CommandCond00.Text = "OK"
'
'frmCondRemplissage
'
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
Me.ClientSize = New System.Drawing.Size(785, 210)
Me.Controls.Add(Me.CommandCond00)
Me.Controls.Add(Me.CommandCond01)
Me.Controls.Add(Me.TextTeMin03)
Me.Controls.Add(Me.TextTi03)
Me.Controls.Add(Me.TextTeMax03)
Me.Controls.Add(Me.TextHi03)
Me.Controls.Add(Me.TextHe03)
Me.Controls.Add(Me.TextFlux03)
Me.Controls.Add(Me.TextTeMin02)
Me.Controls.Add(Me.TextTi02)
Me.Controls.Add(Me.TextTeMax02)
Me.Controls.Add(Me.TextHi02)
Me.Controls.Add(Me.TextHe02)
Me.Controls.Add(Me.TextFlux02)
Me.Controls.Add(Me.TextTeMin01)
Me.Controls.Add(Me.TextTi01)
Me.Controls.Add(Me.TextTeMax01)
Me.Controls.Add(Me.TextHi01)
Me.Controls.Add(Me.TextHe01)
Me.Controls.Add(Me.TextFlux01)
Me.Controls.Add(Me.TextTeMin00)
Me.Controls.Add(Me.TextTi00)
Me.Controls.Add(Me.TextTeMax00)
Me.Controls.Add(Me.TextHi00)
Me.Controls.Add(Me.TextHe00)
Me.Controls.Add(Me.TextFlux00)
Me.Controls.Add(Me.LblAttention)
Me.Controls.Add(Me.LabelNumLigne)
Me.Controls.Add(Me.LabelSaison03)
Me.Controls.Add(Me.LabelOrientation03)
Me.Controls.Add(Me.LabelTypeCalcul03)
Me.Controls.Add(Me.LabelSaison02)
Me.Controls.Add(Me.LabelOrientation02)
Me.Controls.Add(Me.LabelTypeCalcul02)
Me.Controls.Add(Me.LabelSaison01)
Me.Controls.Add(Me.LabelOrientation01)
Me.Controls.Add(Me.LabelTypeCalcul01)
Me.Controls.Add(Me.LabelEntete05)
Me.Controls.Add(Me.LabelEntete04)
Me.Controls.Add(Me.LabelEntete03)
Me.Controls.Add(Me.LabelEntete02)
Me.Controls.Add(Me.LabelEntete01)
Me.Controls.Add(Me.LabelEntete00)
Me.Controls.Add(Me.LabelSaison00)
Me.Controls.Add(Me.LabelOrientation00)
Me.Controls.Add(Me.LabelTypeCalcul00)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(4, 23)
Me.MaximizeBox = False
Me.Name = "frmCondRemplissage"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Text = "Remplissage des conditions climatiques"
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
	Friend WithEvents CommandCond01 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents CommandCond00 As DevComponents.DotNetBar.ButtonX
#End Region 
End Class
