Partial Class frmPanComplexe_XPP50
    Inherits System.Windows.Forms.Form
#Region "Code généré par le Concepteur Windows Form "
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée en utilisant le Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanComplexe_XPP50))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CboNatureObstacle04 = New System.Windows.Forms.ComboBox
        Me.CboNatureObstacle03 = New System.Windows.Forms.ComboBox
        Me.CboNatureObstacle02 = New System.Windows.Forms.ComboBox
        Me.CboNatureObstacle01 = New System.Windows.Forms.ComboBox
        Me.CboNatureObstacle00 = New System.Windows.Forms.ComboBox
        Me.txtEpTotale = New System.Windows.Forms.TextBox
        Me.txtRTotale = New System.Windows.Forms.TextBox
        Me.txtCouche00 = New System.Windows.Forms.TextBox
        Me.txtCouche01 = New System.Windows.Forms.TextBox
        Me.txtCouche02 = New System.Windows.Forms.TextBox
        Me.txtCouche03 = New System.Windows.Forms.TextBox
        Me.txtCouche04 = New System.Windows.Forms.TextBox
        Me.txtEpaisseur00 = New System.Windows.Forms.TextBox
        Me.txtEpaisseur01 = New System.Windows.Forms.TextBox
        Me.txtEpaisseur02 = New System.Windows.Forms.TextBox
        Me.txtEpaisseur03 = New System.Windows.Forms.TextBox
        Me.txtEpaisseur04 = New System.Windows.Forms.TextBox
        Me.txtLambda00 = New System.Windows.Forms.TextBox
        Me.txtLambda01 = New System.Windows.Forms.TextBox
        Me.txtLambda02 = New System.Windows.Forms.TextBox
        Me.txtLambda03 = New System.Windows.Forms.TextBox
        Me.txtLambda04 = New System.Windows.Forms.TextBox
        Me.txtResistObstacle00 = New System.Windows.Forms.TextBox
        Me.txtResistObstacle01 = New System.Windows.Forms.TextBox
        Me.txtResistObstacle02 = New System.Windows.Forms.TextBox
        Me.txtResistObstacle03 = New System.Windows.Forms.TextBox
        Me.txtResistObstacle04 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Line4 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.Shape1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UpDown1 = New System.Windows.Forms.NumericUpDown
        Me.txtNbCouches = New System.Windows.Forms.TextBox
        Me.cmdAnnuler = New DevComponents.DotNetBar.ButtonX
        Me.cmdOk = New DevComponents.DotNetBar.ButtonX
        Me.txtUpTotale = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        CType(Me.UpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CboNatureObstacle04
        '
        Me.CboNatureObstacle04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboNatureObstacle04.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboNatureObstacle04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboNatureObstacle04.Location = New System.Drawing.Point(80, 240)
        Me.CboNatureObstacle04.Name = "CboNatureObstacle04"
        Me.CboNatureObstacle04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboNatureObstacle04.Size = New System.Drawing.Size(201, 21)
        Me.CboNatureObstacle04.TabIndex = 22
        Me.CboNatureObstacle04.Visible = False
        '
        'CboNatureObstacle03
        '
        Me.CboNatureObstacle03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboNatureObstacle03.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboNatureObstacle03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboNatureObstacle03.Location = New System.Drawing.Point(80, 216)
        Me.CboNatureObstacle03.Name = "CboNatureObstacle03"
        Me.CboNatureObstacle03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboNatureObstacle03.Size = New System.Drawing.Size(201, 21)
        Me.CboNatureObstacle03.TabIndex = 17
        Me.CboNatureObstacle03.Visible = False
        '
        'CboNatureObstacle02
        '
        Me.CboNatureObstacle02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboNatureObstacle02.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboNatureObstacle02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboNatureObstacle02.Location = New System.Drawing.Point(80, 192)
        Me.CboNatureObstacle02.Name = "CboNatureObstacle02"
        Me.CboNatureObstacle02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboNatureObstacle02.Size = New System.Drawing.Size(201, 21)
        Me.CboNatureObstacle02.TabIndex = 12
        Me.CboNatureObstacle02.Visible = False
        '
        'CboNatureObstacle01
        '
        Me.CboNatureObstacle01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboNatureObstacle01.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboNatureObstacle01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboNatureObstacle01.Location = New System.Drawing.Point(80, 168)
        Me.CboNatureObstacle01.Name = "CboNatureObstacle01"
        Me.CboNatureObstacle01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboNatureObstacle01.Size = New System.Drawing.Size(201, 21)
        Me.CboNatureObstacle01.TabIndex = 7
        Me.CboNatureObstacle01.Visible = False
        '
        'CboNatureObstacle00
        '
        Me.CboNatureObstacle00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CboNatureObstacle00.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboNatureObstacle00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboNatureObstacle00.Location = New System.Drawing.Point(80, 144)
        Me.CboNatureObstacle00.Name = "CboNatureObstacle00"
        Me.CboNatureObstacle00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboNatureObstacle00.Size = New System.Drawing.Size(201, 21)
        Me.CboNatureObstacle00.TabIndex = 2
        '
        'txtEpTotale
        '
        Me.txtEpTotale.AcceptsReturn = True
        Me.txtEpTotale.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEpTotale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEpTotale.Enabled = False
        Me.txtEpTotale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEpTotale.Location = New System.Drawing.Point(360, 296)
        Me.txtEpTotale.MaxLength = 8
        Me.txtEpTotale.Name = "txtEpTotale"
        Me.txtEpTotale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEpTotale.Size = New System.Drawing.Size(120, 20)
        Me.txtEpTotale.TabIndex = 26
        Me.txtEpTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRTotale
        '
        Me.txtRTotale.AcceptsReturn = True
        Me.txtRTotale.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRTotale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRTotale.Enabled = False
        Me.txtRTotale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRTotale.Location = New System.Drawing.Point(480, 296)
        Me.txtRTotale.MaxLength = 8
        Me.txtRTotale.Name = "txtRTotale"
        Me.txtRTotale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRTotale.Size = New System.Drawing.Size(110, 20)
        Me.txtRTotale.TabIndex = 27
        Me.txtRTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCouche00
        '
        Me.txtCouche00.AcceptsReturn = True
        Me.txtCouche00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCouche00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCouche00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCouche00.Location = New System.Drawing.Point(16, 144)
        Me.txtCouche00.MaxLength = 0
        Me.txtCouche00.Name = "txtCouche00"
        Me.txtCouche00.ReadOnly = True
        Me.txtCouche00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCouche00.Size = New System.Drawing.Size(65, 20)
        Me.txtCouche00.TabIndex = 1
        Me.txtCouche00.Text = "1"
        Me.txtCouche00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCouche01
        '
        Me.txtCouche01.AcceptsReturn = True
        Me.txtCouche01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCouche01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCouche01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCouche01.Location = New System.Drawing.Point(16, 168)
        Me.txtCouche01.MaxLength = 0
        Me.txtCouche01.Name = "txtCouche01"
        Me.txtCouche01.ReadOnly = True
        Me.txtCouche01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCouche01.Size = New System.Drawing.Size(65, 20)
        Me.txtCouche01.TabIndex = 6
        Me.txtCouche01.Text = "2"
        Me.txtCouche01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCouche01.Visible = False
        '
        'txtCouche02
        '
        Me.txtCouche02.AcceptsReturn = True
        Me.txtCouche02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCouche02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCouche02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCouche02.Location = New System.Drawing.Point(16, 192)
        Me.txtCouche02.MaxLength = 0
        Me.txtCouche02.Name = "txtCouche02"
        Me.txtCouche02.ReadOnly = True
        Me.txtCouche02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCouche02.Size = New System.Drawing.Size(65, 20)
        Me.txtCouche02.TabIndex = 11
        Me.txtCouche02.Text = "3"
        Me.txtCouche02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCouche02.Visible = False
        '
        'txtCouche03
        '
        Me.txtCouche03.AcceptsReturn = True
        Me.txtCouche03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCouche03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCouche03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCouche03.Location = New System.Drawing.Point(16, 216)
        Me.txtCouche03.MaxLength = 0
        Me.txtCouche03.Name = "txtCouche03"
        Me.txtCouche03.ReadOnly = True
        Me.txtCouche03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCouche03.Size = New System.Drawing.Size(65, 20)
        Me.txtCouche03.TabIndex = 16
        Me.txtCouche03.Text = "4"
        Me.txtCouche03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCouche03.Visible = False
        '
        'txtCouche04
        '
        Me.txtCouche04.AcceptsReturn = True
        Me.txtCouche04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCouche04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCouche04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCouche04.Location = New System.Drawing.Point(16, 240)
        Me.txtCouche04.MaxLength = 0
        Me.txtCouche04.Name = "txtCouche04"
        Me.txtCouche04.ReadOnly = True
        Me.txtCouche04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCouche04.Size = New System.Drawing.Size(65, 20)
        Me.txtCouche04.TabIndex = 21
        Me.txtCouche04.Text = "5"
        Me.txtCouche04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCouche04.Visible = False
        '
        'txtEpaisseur00
        '
        Me.txtEpaisseur00.AcceptsReturn = True
        Me.txtEpaisseur00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEpaisseur00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEpaisseur00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEpaisseur00.Location = New System.Drawing.Point(384, 144)
        Me.txtEpaisseur00.MaxLength = 5
        Me.txtEpaisseur00.Name = "txtEpaisseur00"
        Me.txtEpaisseur00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEpaisseur00.Size = New System.Drawing.Size(104, 20)
        Me.txtEpaisseur00.TabIndex = 4
        Me.txtEpaisseur00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEpaisseur01
        '
        Me.txtEpaisseur01.AcceptsReturn = True
        Me.txtEpaisseur01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEpaisseur01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEpaisseur01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEpaisseur01.Location = New System.Drawing.Point(384, 168)
        Me.txtEpaisseur01.MaxLength = 5
        Me.txtEpaisseur01.Name = "txtEpaisseur01"
        Me.txtEpaisseur01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEpaisseur01.Size = New System.Drawing.Size(104, 20)
        Me.txtEpaisseur01.TabIndex = 9
        Me.txtEpaisseur01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEpaisseur01.Visible = False
        '
        'txtEpaisseur02
        '
        Me.txtEpaisseur02.AcceptsReturn = True
        Me.txtEpaisseur02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEpaisseur02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEpaisseur02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEpaisseur02.Location = New System.Drawing.Point(384, 192)
        Me.txtEpaisseur02.MaxLength = 5
        Me.txtEpaisseur02.Name = "txtEpaisseur02"
        Me.txtEpaisseur02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEpaisseur02.Size = New System.Drawing.Size(104, 20)
        Me.txtEpaisseur02.TabIndex = 14
        Me.txtEpaisseur02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEpaisseur02.Visible = False
        '
        'txtEpaisseur03
        '
        Me.txtEpaisseur03.AcceptsReturn = True
        Me.txtEpaisseur03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEpaisseur03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEpaisseur03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEpaisseur03.Location = New System.Drawing.Point(384, 216)
        Me.txtEpaisseur03.MaxLength = 5
        Me.txtEpaisseur03.Name = "txtEpaisseur03"
        Me.txtEpaisseur03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEpaisseur03.Size = New System.Drawing.Size(104, 20)
        Me.txtEpaisseur03.TabIndex = 19
        Me.txtEpaisseur03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEpaisseur03.Visible = False
        '
        'txtEpaisseur04
        '
        Me.txtEpaisseur04.AcceptsReturn = True
        Me.txtEpaisseur04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEpaisseur04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEpaisseur04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEpaisseur04.Location = New System.Drawing.Point(384, 240)
        Me.txtEpaisseur04.MaxLength = 5
        Me.txtEpaisseur04.Name = "txtEpaisseur04"
        Me.txtEpaisseur04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEpaisseur04.Size = New System.Drawing.Size(104, 20)
        Me.txtEpaisseur04.TabIndex = 24
        Me.txtEpaisseur04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEpaisseur04.Visible = False
        '
        'txtLambda00
        '
        Me.txtLambda00.AcceptsReturn = True
        Me.txtLambda00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLambda00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLambda00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLambda00.Location = New System.Drawing.Point(280, 144)
        Me.txtLambda00.MaxLength = 5
        Me.txtLambda00.Name = "txtLambda00"
        Me.txtLambda00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLambda00.Size = New System.Drawing.Size(104, 20)
        Me.txtLambda00.TabIndex = 3
        Me.txtLambda00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLambda01
        '
        Me.txtLambda01.AcceptsReturn = True
        Me.txtLambda01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLambda01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLambda01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLambda01.Location = New System.Drawing.Point(280, 168)
        Me.txtLambda01.MaxLength = 5
        Me.txtLambda01.Name = "txtLambda01"
        Me.txtLambda01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLambda01.Size = New System.Drawing.Size(104, 20)
        Me.txtLambda01.TabIndex = 8
        Me.txtLambda01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLambda01.Visible = False
        '
        'txtLambda02
        '
        Me.txtLambda02.AcceptsReturn = True
        Me.txtLambda02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLambda02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLambda02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLambda02.Location = New System.Drawing.Point(280, 192)
        Me.txtLambda02.MaxLength = 5
        Me.txtLambda02.Name = "txtLambda02"
        Me.txtLambda02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLambda02.Size = New System.Drawing.Size(104, 20)
        Me.txtLambda02.TabIndex = 13
        Me.txtLambda02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLambda02.Visible = False
        '
        'txtLambda03
        '
        Me.txtLambda03.AcceptsReturn = True
        Me.txtLambda03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLambda03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLambda03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLambda03.Location = New System.Drawing.Point(280, 216)
        Me.txtLambda03.MaxLength = 5
        Me.txtLambda03.Name = "txtLambda03"
        Me.txtLambda03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLambda03.Size = New System.Drawing.Size(104, 20)
        Me.txtLambda03.TabIndex = 18
        Me.txtLambda03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLambda03.Visible = False
        '
        'txtLambda04
        '
        Me.txtLambda04.AcceptsReturn = True
        Me.txtLambda04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLambda04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLambda04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLambda04.Location = New System.Drawing.Point(280, 240)
        Me.txtLambda04.MaxLength = 5
        Me.txtLambda04.Name = "txtLambda04"
        Me.txtLambda04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLambda04.Size = New System.Drawing.Size(104, 20)
        Me.txtLambda04.TabIndex = 23
        Me.txtLambda04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLambda04.Visible = False
        '
        'txtResistObstacle00
        '
        Me.txtResistObstacle00.AcceptsReturn = True
        Me.txtResistObstacle00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtResistObstacle00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtResistObstacle00.Enabled = False
        Me.txtResistObstacle00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtResistObstacle00.Location = New System.Drawing.Point(488, 144)
        Me.txtResistObstacle00.MaxLength = 5
        Me.txtResistObstacle00.Name = "txtResistObstacle00"
        Me.txtResistObstacle00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtResistObstacle00.Size = New System.Drawing.Size(104, 20)
        Me.txtResistObstacle00.TabIndex = 5
        Me.txtResistObstacle00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtResistObstacle01
        '
        Me.txtResistObstacle01.AcceptsReturn = True
        Me.txtResistObstacle01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtResistObstacle01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtResistObstacle01.Enabled = False
        Me.txtResistObstacle01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtResistObstacle01.Location = New System.Drawing.Point(488, 168)
        Me.txtResistObstacle01.MaxLength = 5
        Me.txtResistObstacle01.Name = "txtResistObstacle01"
        Me.txtResistObstacle01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtResistObstacle01.Size = New System.Drawing.Size(104, 20)
        Me.txtResistObstacle01.TabIndex = 10
        Me.txtResistObstacle01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtResistObstacle01.Visible = False
        '
        'txtResistObstacle02
        '
        Me.txtResistObstacle02.AcceptsReturn = True
        Me.txtResistObstacle02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtResistObstacle02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtResistObstacle02.Enabled = False
        Me.txtResistObstacle02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtResistObstacle02.Location = New System.Drawing.Point(488, 192)
        Me.txtResistObstacle02.MaxLength = 5
        Me.txtResistObstacle02.Name = "txtResistObstacle02"
        Me.txtResistObstacle02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtResistObstacle02.Size = New System.Drawing.Size(104, 20)
        Me.txtResistObstacle02.TabIndex = 15
        Me.txtResistObstacle02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtResistObstacle02.Visible = False
        '
        'txtResistObstacle03
        '
        Me.txtResistObstacle03.AcceptsReturn = True
        Me.txtResistObstacle03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtResistObstacle03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtResistObstacle03.Enabled = False
        Me.txtResistObstacle03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtResistObstacle03.Location = New System.Drawing.Point(488, 216)
        Me.txtResistObstacle03.MaxLength = 5
        Me.txtResistObstacle03.Name = "txtResistObstacle03"
        Me.txtResistObstacle03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtResistObstacle03.Size = New System.Drawing.Size(104, 20)
        Me.txtResistObstacle03.TabIndex = 20
        Me.txtResistObstacle03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtResistObstacle03.Visible = False
        '
        'txtResistObstacle04
        '
        Me.txtResistObstacle04.AcceptsReturn = True
        Me.txtResistObstacle04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtResistObstacle04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtResistObstacle04.Enabled = False
        Me.txtResistObstacle04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtResistObstacle04.Location = New System.Drawing.Point(488, 240)
        Me.txtResistObstacle04.MaxLength = 5
        Me.txtResistObstacle04.Name = "txtResistObstacle04"
        Me.txtResistObstacle04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtResistObstacle04.Size = New System.Drawing.Size(104, 20)
        Me.txtResistObstacle04.TabIndex = 25
        Me.txtResistObstacle04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtResistObstacle04.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(360, 272)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(120, 23)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Ep totale (mm)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(480, 272)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(110, 23)
        Me.Label13.TabIndex = 45
        Me.Label13.Text = "R totale (m²K/W)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(491, 95)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(101, 20)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Thermique (R)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(495, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(90, 20)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Résistance"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(499, 112)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(78, 23)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "(m²K/W)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(283, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(95, 20)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Conductivité "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(282, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(102, 20)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Thermique (λ)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(288, 112)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(81, 23)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "(W/mK)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(392, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(91, 20)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Epaisseur"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(408, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(57, 23)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "(mm)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(87, 91)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(187, 23)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "Nature de la paroi opaque"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(17, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(63, 23)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Couches"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Line4.Location = New System.Drawing.Point(488, 72)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(1, 64)
        Me.Line4.TabIndex = 49
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Line3.Location = New System.Drawing.Point(384, 72)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(1, 64)
        Me.Line3.TabIndex = 50
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Line2.Location = New System.Drawing.Point(280, 72)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(1, 64)
        Me.Line2.TabIndex = 51
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Line1.Location = New System.Drawing.Point(80, 72)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(1, 64)
        Me.Line1.TabIndex = 52
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.White
        Me.Shape1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.Location = New System.Drawing.Point(16, 72)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Size = New System.Drawing.Size(579, 65)
        Me.Shape1.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(108, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(277, 25)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Nombre de couches de la paroi opaque"
        '
        'UpDown1
        '
        Me.UpDown1.Location = New System.Drawing.Point(384, 31)
        Me.UpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.UpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDown1.Name = "UpDown1"
        Me.UpDown1.Size = New System.Drawing.Size(53, 20)
        Me.UpDown1.TabIndex = 55
        Me.UpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtNbCouches
        '
        Me.txtNbCouches.AcceptsReturn = True
        Me.txtNbCouches.BackColor = System.Drawing.SystemColors.Window
        Me.txtNbCouches.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNbCouches.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNbCouches.Location = New System.Drawing.Point(384, 31)
        Me.txtNbCouches.MaxLength = 1
        Me.txtNbCouches.Name = "txtNbCouches"
        Me.txtNbCouches.ReadOnly = True
        Me.txtNbCouches.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNbCouches.Size = New System.Drawing.Size(38, 20)
        Me.txtNbCouches.TabIndex = 56
        Me.txtNbCouches.Text = "1"
        Me.txtNbCouches.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdAnnuler
        '
        Me.cmdAnnuler.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAnnuler.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdAnnuler.Location = New System.Drawing.Point(500, 335)
        Me.cmdAnnuler.Name = "cmdAnnuler"
        Me.cmdAnnuler.Size = New System.Drawing.Size(90, 25)
        Me.cmdAnnuler.TabIndex = 117
        Me.cmdAnnuler.Text = "&Annuler"
        '
        'cmdOk
        '
        Me.cmdOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOk.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdOk.Location = New System.Drawing.Point(400, 335)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(90, 25)
        Me.cmdOk.TabIndex = 118
        Me.cmdOk.Text = " &Ok"
        '
        'txtUpTotale
        '
        Me.txtUpTotale.AcceptsReturn = True
        Me.txtUpTotale.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUpTotale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUpTotale.Enabled = False
        Me.txtUpTotale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUpTotale.Location = New System.Drawing.Point(240, 296)
        Me.txtUpTotale.MaxLength = 8
        Me.txtUpTotale.Name = "txtUpTotale"
        Me.txtUpTotale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUpTotale.Size = New System.Drawing.Size(120, 20)
        Me.txtUpTotale.TabIndex = 119
        Me.txtUpTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(240, 272)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(120, 23)
        Me.Label17.TabIndex = 120
        Me.Label17.Text = "Up totale (W/m²K)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmPanComplexe_XPP50
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(626, 380)
        Me.Controls.Add(Me.txtUpTotale)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdAnnuler)
        Me.Controls.Add(Me.txtNbCouches)
        Me.Controls.Add(Me.UpDown1)
        Me.Controls.Add(Me.CboNatureObstacle04)
        Me.Controls.Add(Me.CboNatureObstacle03)
        Me.Controls.Add(Me.CboNatureObstacle02)
        Me.Controls.Add(Me.CboNatureObstacle01)
        Me.Controls.Add(Me.CboNatureObstacle00)
        Me.Controls.Add(Me.txtEpTotale)
        Me.Controls.Add(Me.txtRTotale)
        Me.Controls.Add(Me.txtCouche00)
        Me.Controls.Add(Me.txtCouche01)
        Me.Controls.Add(Me.txtCouche02)
        Me.Controls.Add(Me.txtCouche03)
        Me.Controls.Add(Me.txtCouche04)
        Me.Controls.Add(Me.txtEpaisseur00)
        Me.Controls.Add(Me.txtEpaisseur01)
        Me.Controls.Add(Me.txtEpaisseur02)
        Me.Controls.Add(Me.txtEpaisseur03)
        Me.Controls.Add(Me.txtEpaisseur04)
        Me.Controls.Add(Me.txtLambda00)
        Me.Controls.Add(Me.txtLambda01)
        Me.Controls.Add(Me.txtLambda02)
        Me.Controls.Add(Me.txtLambda03)
        Me.Controls.Add(Me.txtLambda04)
        Me.Controls.Add(Me.txtResistObstacle00)
        Me.Controls.Add(Me.txtResistObstacle01)
        Me.Controls.Add(Me.txtResistObstacle02)
        Me.Controls.Add(Me.txtResistObstacle03)
        Me.Controls.Add(Me.txtResistObstacle04)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Shape1)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPanComplexe_XPP50"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Résistance thermique"
        CType(Me.UpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
