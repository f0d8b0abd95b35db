<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSaisieStoVeniVert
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
	Public WithEvents Abl2_Sto_Veni_Vert As System.Windows.Forms.TextBox
	Public WithEvents Rl2_Sto_Veni_Vert As System.Windows.Forms.TextBox
	Public WithEvents Abl1_Sto_Veni_Vert As System.Windows.Forms.TextBox
	Public WithEvents Rl1_Sto_Veni_Vert As System.Windows.Forms.TextBox
	Public WithEvents Tl_Sto_Veni_Vert As System.Windows.Forms.TextBox
	Public WithEvents Emn2_Sto_Veni_Vert As System.Windows.Forms.TextBox
	Public WithEvents Abe2_Sto_Veni_Vert As System.Windows.Forms.TextBox
	Public WithEvents Emn1_Sto_Veni_Vert As System.Windows.Forms.TextBox
	Public WithEvents Re2_Sto_Veni_Vert As System.Windows.Forms.TextBox
	Public WithEvents Abe1_Sto_Veni_Vert As System.Windows.Forms.TextBox
	Public WithEvents Re1_Sto_Veni_Vert As System.Windows.Forms.TextBox
	Public WithEvents Te_Sto_Veni_Vert As System.Windows.Forms.TextBox
	Public WithEvents Label_Carac_Energ11 As System.Windows.Forms.Label
	Public WithEvents Label_Carac_Energ10 As System.Windows.Forms.Label
	Public WithEvents Label_Carac_Energ09 As System.Windows.Forms.Label
	Public WithEvents Label_Carac_Energ08 As System.Windows.Forms.Label
	Public WithEvents Label_Carac_Energ07 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label_Carac_Energ06 As System.Windows.Forms.Label
	Public WithEvents Label_Carac_Energ05 As System.Windows.Forms.Label
	Public WithEvents Label_Carac_Energ04 As System.Windows.Forms.Label
	Public WithEvents Label_Carac_Energ03 As System.Windows.Forms.Label
	Public WithEvents Label_Carac_Energ02 As System.Windows.Forms.Label
	Public WithEvents Label_Carac_Energ01 As System.Windows.Forms.Label
	Public WithEvents Label_Carac_Energ00 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label_Carac_Energ As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSaisieStoVeniVert))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Abl2_Sto_Veni_Vert = New System.Windows.Forms.TextBox
        Me.Rl2_Sto_Veni_Vert = New System.Windows.Forms.TextBox
        Me.Abl1_Sto_Veni_Vert = New System.Windows.Forms.TextBox
        Me.Rl1_Sto_Veni_Vert = New System.Windows.Forms.TextBox
        Me.Tl_Sto_Veni_Vert = New System.Windows.Forms.TextBox
        Me.Emn2_Sto_Veni_Vert = New System.Windows.Forms.TextBox
        Me.Abe2_Sto_Veni_Vert = New System.Windows.Forms.TextBox
        Me.Emn1_Sto_Veni_Vert = New System.Windows.Forms.TextBox
        Me.Re2_Sto_Veni_Vert = New System.Windows.Forms.TextBox
        Me.Abe1_Sto_Veni_Vert = New System.Windows.Forms.TextBox
        Me.Re1_Sto_Veni_Vert = New System.Windows.Forms.TextBox
        Me.Te_Sto_Veni_Vert = New System.Windows.Forms.TextBox
        Me.Label_Carac_Energ11 = New System.Windows.Forms.Label
        Me.Label_Carac_Energ10 = New System.Windows.Forms.Label
        Me.Label_Carac_Energ09 = New System.Windows.Forms.Label
        Me.Label_Carac_Energ08 = New System.Windows.Forms.Label
        Me.Label_Carac_Energ07 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label_Carac_Energ06 = New System.Windows.Forms.Label
        Me.Label_Carac_Energ05 = New System.Windows.Forms.Label
        Me.Label_Carac_Energ04 = New System.Windows.Forms.Label
        Me.Label_Carac_Energ03 = New System.Windows.Forms.Label
        Me.Label_Carac_Energ02 = New System.Windows.Forms.Label
        Me.Label_Carac_Energ01 = New System.Windows.Forms.Label
        Me.Label_Carac_Energ00 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label_Carac_Energ = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Command1 = New DevComponents.DotNetBar.ButtonX
        CType(Me.Label_Carac_Energ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Abl2_Sto_Veni_Vert
        '
        Me.Abl2_Sto_Veni_Vert.AcceptsReturn = True
        Me.Abl2_Sto_Veni_Vert.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Abl2_Sto_Veni_Vert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Abl2_Sto_Veni_Vert.Enabled = False
        Me.Abl2_Sto_Veni_Vert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Abl2_Sto_Veni_Vert.Location = New System.Drawing.Point(552, 192)
        Me.Abl2_Sto_Veni_Vert.MaxLength = 0
        Me.Abl2_Sto_Veni_Vert.Name = "Abl2_Sto_Veni_Vert"
        Me.Abl2_Sto_Veni_Vert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Abl2_Sto_Veni_Vert.Size = New System.Drawing.Size(65, 20)
        Me.Abl2_Sto_Veni_Vert.TabIndex = 27
        Me.Abl2_Sto_Veni_Vert.Text = "67"
        Me.Abl2_Sto_Veni_Vert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rl2_Sto_Veni_Vert
        '
        Me.Rl2_Sto_Veni_Vert.AcceptsReturn = True
        Me.Rl2_Sto_Veni_Vert.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rl2_Sto_Veni_Vert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Rl2_Sto_Veni_Vert.Enabled = False
        Me.Rl2_Sto_Veni_Vert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Rl2_Sto_Veni_Vert.Location = New System.Drawing.Point(480, 192)
        Me.Rl2_Sto_Veni_Vert.MaxLength = 0
        Me.Rl2_Sto_Veni_Vert.Name = "Rl2_Sto_Veni_Vert"
        Me.Rl2_Sto_Veni_Vert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Rl2_Sto_Veni_Vert.Size = New System.Drawing.Size(65, 20)
        Me.Rl2_Sto_Veni_Vert.TabIndex = 26
        Me.Rl2_Sto_Veni_Vert.Text = "30"
        Me.Rl2_Sto_Veni_Vert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Abl1_Sto_Veni_Vert
        '
        Me.Abl1_Sto_Veni_Vert.AcceptsReturn = True
        Me.Abl1_Sto_Veni_Vert.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Abl1_Sto_Veni_Vert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Abl1_Sto_Veni_Vert.Enabled = False
        Me.Abl1_Sto_Veni_Vert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Abl1_Sto_Veni_Vert.Location = New System.Drawing.Point(408, 192)
        Me.Abl1_Sto_Veni_Vert.MaxLength = 0
        Me.Abl1_Sto_Veni_Vert.Name = "Abl1_Sto_Veni_Vert"
        Me.Abl1_Sto_Veni_Vert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Abl1_Sto_Veni_Vert.Size = New System.Drawing.Size(65, 20)
        Me.Abl1_Sto_Veni_Vert.TabIndex = 25
        Me.Abl1_Sto_Veni_Vert.Text = "67"
        Me.Abl1_Sto_Veni_Vert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rl1_Sto_Veni_Vert
        '
        Me.Rl1_Sto_Veni_Vert.AcceptsReturn = True
        Me.Rl1_Sto_Veni_Vert.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rl1_Sto_Veni_Vert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Rl1_Sto_Veni_Vert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Rl1_Sto_Veni_Vert.Location = New System.Drawing.Point(336, 192)
        Me.Rl1_Sto_Veni_Vert.MaxLength = 0
        Me.Rl1_Sto_Veni_Vert.Name = "Rl1_Sto_Veni_Vert"
        Me.Rl1_Sto_Veni_Vert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Rl1_Sto_Veni_Vert.Size = New System.Drawing.Size(65, 20)
        Me.Rl1_Sto_Veni_Vert.TabIndex = 24
        Me.Rl1_Sto_Veni_Vert.Text = "30"
        Me.Rl1_Sto_Veni_Vert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tl_Sto_Veni_Vert
        '
        Me.Tl_Sto_Veni_Vert.AcceptsReturn = True
        Me.Tl_Sto_Veni_Vert.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tl_Sto_Veni_Vert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Tl_Sto_Veni_Vert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Tl_Sto_Veni_Vert.Location = New System.Drawing.Point(264, 192)
        Me.Tl_Sto_Veni_Vert.MaxLength = 0
        Me.Tl_Sto_Veni_Vert.Name = "Tl_Sto_Veni_Vert"
        Me.Tl_Sto_Veni_Vert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Tl_Sto_Veni_Vert.Size = New System.Drawing.Size(65, 20)
        Me.Tl_Sto_Veni_Vert.TabIndex = 23
        Me.Tl_Sto_Veni_Vert.Text = "3"
        Me.Tl_Sto_Veni_Vert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Emn2_Sto_Veni_Vert
        '
        Me.Emn2_Sto_Veni_Vert.AcceptsReturn = True
        Me.Emn2_Sto_Veni_Vert.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Emn2_Sto_Veni_Vert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Emn2_Sto_Veni_Vert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Emn2_Sto_Veni_Vert.Location = New System.Drawing.Point(548, 78)
        Me.Emn2_Sto_Veni_Vert.MaxLength = 0
        Me.Emn2_Sto_Veni_Vert.Name = "Emn2_Sto_Veni_Vert"
        Me.Emn2_Sto_Veni_Vert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Emn2_Sto_Veni_Vert.Size = New System.Drawing.Size(65, 20)
        Me.Emn2_Sto_Veni_Vert.TabIndex = 9
        Me.Emn2_Sto_Veni_Vert.Text = "90"
        Me.Emn2_Sto_Veni_Vert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Abe2_Sto_Veni_Vert
        '
        Me.Abe2_Sto_Veni_Vert.AcceptsReturn = True
        Me.Abe2_Sto_Veni_Vert.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Abe2_Sto_Veni_Vert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Abe2_Sto_Veni_Vert.Enabled = False
        Me.Abe2_Sto_Veni_Vert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Abe2_Sto_Veni_Vert.Location = New System.Drawing.Point(476, 78)
        Me.Abe2_Sto_Veni_Vert.MaxLength = 0
        Me.Abe2_Sto_Veni_Vert.Name = "Abe2_Sto_Veni_Vert"
        Me.Abe2_Sto_Veni_Vert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Abe2_Sto_Veni_Vert.Size = New System.Drawing.Size(65, 20)
        Me.Abe2_Sto_Veni_Vert.TabIndex = 8
        Me.Abe2_Sto_Veni_Vert.Text = "59"
        Me.Abe2_Sto_Veni_Vert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Emn1_Sto_Veni_Vert
        '
        Me.Emn1_Sto_Veni_Vert.AcceptsReturn = True
        Me.Emn1_Sto_Veni_Vert.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Emn1_Sto_Veni_Vert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Emn1_Sto_Veni_Vert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Emn1_Sto_Veni_Vert.Location = New System.Drawing.Point(332, 78)
        Me.Emn1_Sto_Veni_Vert.MaxLength = 0
        Me.Emn1_Sto_Veni_Vert.Name = "Emn1_Sto_Veni_Vert"
        Me.Emn1_Sto_Veni_Vert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Emn1_Sto_Veni_Vert.Size = New System.Drawing.Size(65, 20)
        Me.Emn1_Sto_Veni_Vert.TabIndex = 7
        Me.Emn1_Sto_Veni_Vert.Text = "90"
        Me.Emn1_Sto_Veni_Vert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Re2_Sto_Veni_Vert
        '
        Me.Re2_Sto_Veni_Vert.AcceptsReturn = True
        Me.Re2_Sto_Veni_Vert.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Re2_Sto_Veni_Vert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Re2_Sto_Veni_Vert.Enabled = False
        Me.Re2_Sto_Veni_Vert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Re2_Sto_Veni_Vert.Location = New System.Drawing.Point(404, 78)
        Me.Re2_Sto_Veni_Vert.MaxLength = 0
        Me.Re2_Sto_Veni_Vert.Name = "Re2_Sto_Veni_Vert"
        Me.Re2_Sto_Veni_Vert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Re2_Sto_Veni_Vert.Size = New System.Drawing.Size(65, 20)
        Me.Re2_Sto_Veni_Vert.TabIndex = 6
        Me.Re2_Sto_Veni_Vert.Text = "40"
        Me.Re2_Sto_Veni_Vert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Abe1_Sto_Veni_Vert
        '
        Me.Abe1_Sto_Veni_Vert.AcceptsReturn = True
        Me.Abe1_Sto_Veni_Vert.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Abe1_Sto_Veni_Vert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Abe1_Sto_Veni_Vert.Enabled = False
        Me.Abe1_Sto_Veni_Vert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Abe1_Sto_Veni_Vert.Location = New System.Drawing.Point(260, 78)
        Me.Abe1_Sto_Veni_Vert.MaxLength = 0
        Me.Abe1_Sto_Veni_Vert.Name = "Abe1_Sto_Veni_Vert"
        Me.Abe1_Sto_Veni_Vert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Abe1_Sto_Veni_Vert.Size = New System.Drawing.Size(65, 20)
        Me.Abe1_Sto_Veni_Vert.TabIndex = 5
        Me.Abe1_Sto_Veni_Vert.Text = "59"
        Me.Abe1_Sto_Veni_Vert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Re1_Sto_Veni_Vert
        '
        Me.Re1_Sto_Veni_Vert.AcceptsReturn = True
        Me.Re1_Sto_Veni_Vert.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Re1_Sto_Veni_Vert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Re1_Sto_Veni_Vert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Re1_Sto_Veni_Vert.Location = New System.Drawing.Point(188, 78)
        Me.Re1_Sto_Veni_Vert.MaxLength = 0
        Me.Re1_Sto_Veni_Vert.Name = "Re1_Sto_Veni_Vert"
        Me.Re1_Sto_Veni_Vert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Re1_Sto_Veni_Vert.Size = New System.Drawing.Size(65, 20)
        Me.Re1_Sto_Veni_Vert.TabIndex = 4
        Me.Re1_Sto_Veni_Vert.Text = "40"
        Me.Re1_Sto_Veni_Vert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Te_Sto_Veni_Vert
        '
        Me.Te_Sto_Veni_Vert.AcceptsReturn = True
        Me.Te_Sto_Veni_Vert.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Te_Sto_Veni_Vert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Te_Sto_Veni_Vert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Te_Sto_Veni_Vert.Location = New System.Drawing.Point(116, 78)
        Me.Te_Sto_Veni_Vert.MaxLength = 0
        Me.Te_Sto_Veni_Vert.Name = "Te_Sto_Veni_Vert"
        Me.Te_Sto_Veni_Vert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Te_Sto_Veni_Vert.Size = New System.Drawing.Size(65, 20)
        Me.Te_Sto_Veni_Vert.TabIndex = 3
        Me.Te_Sto_Veni_Vert.Text = "1"
        Me.Te_Sto_Veni_Vert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_Carac_Energ11
        '
        Me.Label_Carac_Energ11.BackColor = System.Drawing.Color.Transparent
        Me.Label_Carac_Energ11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Carac_Energ11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Carac_Energ.SetIndex(Me.Label_Carac_Energ11, CType(11, Short))
        Me.Label_Carac_Energ11.Location = New System.Drawing.Point(560, 168)
        Me.Label_Carac_Energ11.Name = "Label_Carac_Energ11"
        Me.Label_Carac_Energ11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Carac_Energ11.Size = New System.Drawing.Size(54, 17)
        Me.Label_Carac_Energ11.TabIndex = 22
        Me.Label_Carac_Energ11.Text = "Abl2 (%)"
        '
        'Label_Carac_Energ10
        '
        Me.Label_Carac_Energ10.BackColor = System.Drawing.Color.Transparent
        Me.Label_Carac_Energ10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Carac_Energ10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Carac_Energ.SetIndex(Me.Label_Carac_Energ10, CType(10, Short))
        Me.Label_Carac_Energ10.Location = New System.Drawing.Point(488, 168)
        Me.Label_Carac_Energ10.Name = "Label_Carac_Energ10"
        Me.Label_Carac_Energ10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Carac_Energ10.Size = New System.Drawing.Size(56, 17)
        Me.Label_Carac_Energ10.TabIndex = 21
        Me.Label_Carac_Energ10.Text = "Rl2 (%)"
        '
        'Label_Carac_Energ09
        '
        Me.Label_Carac_Energ09.BackColor = System.Drawing.Color.Transparent
        Me.Label_Carac_Energ09.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Carac_Energ09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Carac_Energ.SetIndex(Me.Label_Carac_Energ09, CType(9, Short))
        Me.Label_Carac_Energ09.Location = New System.Drawing.Point(416, 168)
        Me.Label_Carac_Energ09.Name = "Label_Carac_Energ09"
        Me.Label_Carac_Energ09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Carac_Energ09.Size = New System.Drawing.Size(58, 17)
        Me.Label_Carac_Energ09.TabIndex = 20
        Me.Label_Carac_Energ09.Text = "Abl1 (%)"
        '
        'Label_Carac_Energ08
        '
        Me.Label_Carac_Energ08.BackColor = System.Drawing.Color.Transparent
        Me.Label_Carac_Energ08.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Carac_Energ08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Carac_Energ.SetIndex(Me.Label_Carac_Energ08, CType(8, Short))
        Me.Label_Carac_Energ08.Location = New System.Drawing.Point(344, 168)
        Me.Label_Carac_Energ08.Name = "Label_Carac_Energ08"
        Me.Label_Carac_Energ08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Carac_Energ08.Size = New System.Drawing.Size(59, 17)
        Me.Label_Carac_Energ08.TabIndex = 19
        Me.Label_Carac_Energ08.Text = "Rl1 (%)"
        '
        'Label_Carac_Energ07
        '
        Me.Label_Carac_Energ07.BackColor = System.Drawing.Color.Transparent
        Me.Label_Carac_Energ07.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Carac_Energ07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Carac_Energ.SetIndex(Me.Label_Carac_Energ07, CType(7, Short))
        Me.Label_Carac_Energ07.Location = New System.Drawing.Point(277, 168)
        Me.Label_Carac_Energ07.Name = "Label_Carac_Energ07"
        Me.Label_Carac_Energ07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Carac_Energ07.Size = New System.Drawing.Size(51, 17)
        Me.Label_Carac_Energ07.TabIndex = 18
        Me.Label_Carac_Energ07.Text = "Tl (%)"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(24, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(569, 22)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Caractéristiques lumineuses des lames du store vénitien en position fermée :"
        '
        'Label_Carac_Energ06
        '
        Me.Label_Carac_Energ06.BackColor = System.Drawing.Color.Transparent
        Me.Label_Carac_Energ06.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Carac_Energ06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Carac_Energ.SetIndex(Me.Label_Carac_Energ06, CType(6, Short))
        Me.Label_Carac_Energ06.Location = New System.Drawing.Point(556, 57)
        Me.Label_Carac_Energ06.Name = "Label_Carac_Energ06"
        Me.Label_Carac_Energ06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Carac_Energ06.Size = New System.Drawing.Size(61, 17)
        Me.Label_Carac_Energ06.TabIndex = 16
        Me.Label_Carac_Energ06.Text = "Emn2  (%)"
        '
        'Label_Carac_Energ05
        '
        Me.Label_Carac_Energ05.BackColor = System.Drawing.Color.Transparent
        Me.Label_Carac_Energ05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Carac_Energ05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Carac_Energ.SetIndex(Me.Label_Carac_Energ05, CType(5, Short))
        Me.Label_Carac_Energ05.Location = New System.Drawing.Point(264, 54)
        Me.Label_Carac_Energ05.Name = "Label_Carac_Energ05"
        Me.Label_Carac_Energ05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Carac_Energ05.Size = New System.Drawing.Size(58, 17)
        Me.Label_Carac_Energ05.TabIndex = 15
        Me.Label_Carac_Energ05.Text = "Abe1 (%)"
        '
        'Label_Carac_Energ04
        '
        Me.Label_Carac_Energ04.BackColor = System.Drawing.Color.Transparent
        Me.Label_Carac_Energ04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Carac_Energ04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Carac_Energ.SetIndex(Me.Label_Carac_Energ04, CType(4, Short))
        Me.Label_Carac_Energ04.Location = New System.Drawing.Point(482, 56)
        Me.Label_Carac_Energ04.Name = "Label_Carac_Energ04"
        Me.Label_Carac_Energ04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Carac_Energ04.Size = New System.Drawing.Size(54, 17)
        Me.Label_Carac_Energ04.TabIndex = 14
        Me.Label_Carac_Energ04.Text = "Abe2 (%)"
        '
        'Label_Carac_Energ03
        '
        Me.Label_Carac_Energ03.BackColor = System.Drawing.Color.Transparent
        Me.Label_Carac_Energ03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Carac_Energ03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Carac_Energ.SetIndex(Me.Label_Carac_Energ03, CType(3, Short))
        Me.Label_Carac_Energ03.Location = New System.Drawing.Point(411, 54)
        Me.Label_Carac_Energ03.Name = "Label_Carac_Energ03"
        Me.Label_Carac_Energ03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Carac_Energ03.Size = New System.Drawing.Size(56, 17)
        Me.Label_Carac_Energ03.TabIndex = 13
        Me.Label_Carac_Energ03.Text = "Re2 (%)"
        '
        'Label_Carac_Energ02
        '
        Me.Label_Carac_Energ02.BackColor = System.Drawing.Color.Transparent
        Me.Label_Carac_Energ02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Carac_Energ02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Carac_Energ.SetIndex(Me.Label_Carac_Energ02, CType(2, Short))
        Me.Label_Carac_Energ02.Location = New System.Drawing.Point(337, 54)
        Me.Label_Carac_Energ02.Name = "Label_Carac_Energ02"
        Me.Label_Carac_Energ02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Carac_Energ02.Size = New System.Drawing.Size(61, 17)
        Me.Label_Carac_Energ02.TabIndex = 12
        Me.Label_Carac_Energ02.Text = "Emn1 (%)"
        '
        'Label_Carac_Energ01
        '
        Me.Label_Carac_Energ01.BackColor = System.Drawing.Color.Transparent
        Me.Label_Carac_Energ01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Carac_Energ01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Carac_Energ.SetIndex(Me.Label_Carac_Energ01, CType(1, Short))
        Me.Label_Carac_Energ01.Location = New System.Drawing.Point(193, 55)
        Me.Label_Carac_Energ01.Name = "Label_Carac_Energ01"
        Me.Label_Carac_Energ01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Carac_Energ01.Size = New System.Drawing.Size(59, 17)
        Me.Label_Carac_Energ01.TabIndex = 11
        Me.Label_Carac_Energ01.Text = "Re1 (%)"
        '
        'Label_Carac_Energ00
        '
        Me.Label_Carac_Energ00.BackColor = System.Drawing.Color.Transparent
        Me.Label_Carac_Energ00.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Carac_Energ00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Carac_Energ.SetIndex(Me.Label_Carac_Energ00, CType(0, Short))
        Me.Label_Carac_Energ00.Location = New System.Drawing.Point(124, 54)
        Me.Label_Carac_Energ00.Name = "Label_Carac_Energ00"
        Me.Label_Carac_Energ00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Carac_Energ00.Size = New System.Drawing.Size(51, 17)
        Me.Label_Carac_Energ00.TabIndex = 10
        Me.Label_Carac_Energ00.Text = "Te (%)"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(569, 22)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Caractéristiques énergétiques des lames du store vénitien en position fermée :"
        '
        'Command1
        '
        Me.Command1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Command1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Command1.Location = New System.Drawing.Point(528, 237)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(89, 25)
        Me.Command1.TabIndex = 138
        Me.Command1.Text = "OK"
        '
        'frmSaisieStoVeniVert
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(650, 268)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Abl2_Sto_Veni_Vert)
        Me.Controls.Add(Me.Rl2_Sto_Veni_Vert)
        Me.Controls.Add(Me.Abl1_Sto_Veni_Vert)
        Me.Controls.Add(Me.Rl1_Sto_Veni_Vert)
        Me.Controls.Add(Me.Tl_Sto_Veni_Vert)
        Me.Controls.Add(Me.Emn2_Sto_Veni_Vert)
        Me.Controls.Add(Me.Abe2_Sto_Veni_Vert)
        Me.Controls.Add(Me.Emn1_Sto_Veni_Vert)
        Me.Controls.Add(Me.Re2_Sto_Veni_Vert)
        Me.Controls.Add(Me.Abe1_Sto_Veni_Vert)
        Me.Controls.Add(Me.Re1_Sto_Veni_Vert)
        Me.Controls.Add(Me.Te_Sto_Veni_Vert)
        Me.Controls.Add(Me.Label_Carac_Energ11)
        Me.Controls.Add(Me.Label_Carac_Energ10)
        Me.Controls.Add(Me.Label_Carac_Energ09)
        Me.Controls.Add(Me.Label_Carac_Energ08)
        Me.Controls.Add(Me.Label_Carac_Energ07)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label_Carac_Energ06)
        Me.Controls.Add(Me.Label_Carac_Energ05)
        Me.Controls.Add(Me.Label_Carac_Energ04)
        Me.Controls.Add(Me.Label_Carac_Energ03)
        Me.Controls.Add(Me.Label_Carac_Energ02)
        Me.Controls.Add(Me.Label_Carac_Energ01)
        Me.Controls.Add(Me.Label_Carac_Energ00)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSaisieStoVeniVert"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Saisie des caracterisitiques du store vénitien"
        CType(Me.Label_Carac_Energ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Command1 As DevComponents.DotNetBar.ButtonX
#End Region 
End Class
