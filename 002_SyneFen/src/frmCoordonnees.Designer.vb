<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmCoordonnees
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
    Public WithEvents Coord10 As System.Windows.Forms.TextBox
    Public WithEvents Coord09 As System.Windows.Forms.TextBox
    Public WithEvents Coord08 As System.Windows.Forms.TextBox
    Public WithEvents Coord07 As System.Windows.Forms.TextBox
    Public WithEvents Coord06 As System.Windows.Forms.TextBox
    Public WithEvents Coord05 As System.Windows.Forms.TextBox
    Public WithEvents Coord04 As System.Windows.Forms.TextBox
    Public WithEvents Coord03 As System.Windows.Forms.TextBox
    Public WithEvents Coord02 As System.Windows.Forms.TextBox
    Public WithEvents Coord01 As System.Windows.Forms.TextBox
    Public WithEvents Coord00 As System.Windows.Forms.TextBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Label1_11 As System.Windows.Forms.Label
    Public WithEvents Label1_10 As System.Windows.Forms.Label
    Public WithEvents Label1_09 As System.Windows.Forms.Label
    Public WithEvents Label1_08 As System.Windows.Forms.Label
    Public WithEvents Label1_07 As System.Windows.Forms.Label
    Public WithEvents Label1_06 As System.Windows.Forms.Label
    Public WithEvents Label1_05 As System.Windows.Forms.Label
    Public WithEvents Label1_04 As System.Windows.Forms.Label
    Public WithEvents Label1_03 As System.Windows.Forms.Label
    Public WithEvents Label1_02 As System.Windows.Forms.Label
    Public WithEvents Label1_01 As System.Windows.Forms.Label
    Public WithEvents Label1_00 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoordonnees))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Coord10 = New System.Windows.Forms.TextBox
        Me.Coord09 = New System.Windows.Forms.TextBox
        Me.Coord08 = New System.Windows.Forms.TextBox
        Me.Coord07 = New System.Windows.Forms.TextBox
        Me.Coord06 = New System.Windows.Forms.TextBox
        Me.Coord05 = New System.Windows.Forms.TextBox
        Me.Coord04 = New System.Windows.Forms.TextBox
        Me.Coord03 = New System.Windows.Forms.TextBox
        Me.Coord02 = New System.Windows.Forms.TextBox
        Me.Coord01 = New System.Windows.Forms.TextBox
        Me.Coord00 = New System.Windows.Forms.TextBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Label1_11 = New System.Windows.Forms.Label
        Me.Label1_10 = New System.Windows.Forms.Label
        Me.Label1_09 = New System.Windows.Forms.Label
        Me.Label1_08 = New System.Windows.Forms.Label
        Me.Label1_07 = New System.Windows.Forms.Label
        Me.Label1_06 = New System.Windows.Forms.Label
        Me.Label1_05 = New System.Windows.Forms.Label
        Me.Label1_04 = New System.Windows.Forms.Label
        Me.Label1_03 = New System.Windows.Forms.Label
        Me.Label1_02 = New System.Windows.Forms.Label
        Me.Label1_01 = New System.Windows.Forms.Label
        Me.Label1_00 = New System.Windows.Forms.Label
        Me.CmdEnregistrer = New DevComponents.DotNetBar.ButtonX
        Me.CmdFermer = New DevComponents.DotNetBar.ButtonX
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Coord10
        '
        Me.Coord10.AcceptsReturn = True
        Me.Coord10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Coord10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coord10.Enabled = False
        Me.Coord10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coord10.Location = New System.Drawing.Point(192, 328)
        Me.Coord10.MaxLength = 0
        Me.Coord10.Name = "Coord10"
        Me.Coord10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coord10.Size = New System.Drawing.Size(284, 20)
        Me.Coord10.TabIndex = 10
        Me.Coord10.Text = "Text1"
        '
        'Coord09
        '
        Me.Coord09.AcceptsReturn = True
        Me.Coord09.BackColor = System.Drawing.SystemColors.Window
        Me.Coord09.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coord09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coord09.Location = New System.Drawing.Point(192, 296)
        Me.Coord09.MaxLength = 0
        Me.Coord09.Name = "Coord09"
        Me.Coord09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coord09.Size = New System.Drawing.Size(286, 20)
        Me.Coord09.TabIndex = 9
        Me.Coord09.Text = "Text1"
        '
        'Coord08
        '
        Me.Coord08.AcceptsReturn = True
        Me.Coord08.BackColor = System.Drawing.SystemColors.Window
        Me.Coord08.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coord08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coord08.Location = New System.Drawing.Point(192, 264)
        Me.Coord08.MaxLength = 0
        Me.Coord08.Name = "Coord08"
        Me.Coord08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coord08.Size = New System.Drawing.Size(285, 20)
        Me.Coord08.TabIndex = 8
        Me.Coord08.Text = "Text1"
        '
        'Coord07
        '
        Me.Coord07.AcceptsReturn = True
        Me.Coord07.BackColor = System.Drawing.SystemColors.Window
        Me.Coord07.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coord07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coord07.Location = New System.Drawing.Point(192, 232)
        Me.Coord07.MaxLength = 0
        Me.Coord07.Name = "Coord07"
        Me.Coord07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coord07.Size = New System.Drawing.Size(286, 20)
        Me.Coord07.TabIndex = 7
        Me.Coord07.Text = "Text1"
        '
        'Coord06
        '
        Me.Coord06.AcceptsReturn = True
        Me.Coord06.BackColor = System.Drawing.SystemColors.Window
        Me.Coord06.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coord06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coord06.Location = New System.Drawing.Point(192, 200)
        Me.Coord06.MaxLength = 0
        Me.Coord06.Name = "Coord06"
        Me.Coord06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coord06.Size = New System.Drawing.Size(529, 20)
        Me.Coord06.TabIndex = 6
        Me.Coord06.Text = "Text1"
        '
        'Coord05
        '
        Me.Coord05.AcceptsReturn = True
        Me.Coord05.BackColor = System.Drawing.SystemColors.Window
        Me.Coord05.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coord05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coord05.Location = New System.Drawing.Point(192, 168)
        Me.Coord05.MaxLength = 0
        Me.Coord05.Name = "Coord05"
        Me.Coord05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coord05.Size = New System.Drawing.Size(529, 20)
        Me.Coord05.TabIndex = 5
        Me.Coord05.Text = "Text1"
        '
        'Coord04
        '
        Me.Coord04.AcceptsReturn = True
        Me.Coord04.BackColor = System.Drawing.SystemColors.Window
        Me.Coord04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coord04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coord04.Location = New System.Drawing.Point(192, 136)
        Me.Coord04.MaxLength = 0
        Me.Coord04.Name = "Coord04"
        Me.Coord04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coord04.Size = New System.Drawing.Size(529, 20)
        Me.Coord04.TabIndex = 4
        Me.Coord04.Text = "Text1"
        '
        'Coord03
        '
        Me.Coord03.AcceptsReturn = True
        Me.Coord03.BackColor = System.Drawing.SystemColors.Window
        Me.Coord03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coord03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coord03.Location = New System.Drawing.Point(192, 104)
        Me.Coord03.MaxLength = 0
        Me.Coord03.Name = "Coord03"
        Me.Coord03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coord03.Size = New System.Drawing.Size(529, 20)
        Me.Coord03.TabIndex = 3
        Me.Coord03.Text = "Text1"
        '
        'Coord02
        '
        Me.Coord02.AcceptsReturn = True
        Me.Coord02.BackColor = System.Drawing.SystemColors.Window
        Me.Coord02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coord02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coord02.Location = New System.Drawing.Point(192, 72)
        Me.Coord02.MaxLength = 0
        Me.Coord02.Name = "Coord02"
        Me.Coord02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coord02.Size = New System.Drawing.Size(529, 20)
        Me.Coord02.TabIndex = 2
        Me.Coord02.Text = "Text1"
        '
        'Coord01
        '
        Me.Coord01.AcceptsReturn = True
        Me.Coord01.BackColor = System.Drawing.SystemColors.Window
        Me.Coord01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coord01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coord01.Location = New System.Drawing.Point(192, 41)
        Me.Coord01.MaxLength = 0
        Me.Coord01.Name = "Coord01"
        Me.Coord01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coord01.Size = New System.Drawing.Size(529, 20)
        Me.Coord01.TabIndex = 1
        Me.Coord01.Text = "Text1"
        '
        'Coord00
        '
        Me.Coord00.AcceptsReturn = True
        Me.Coord00.BackColor = System.Drawing.SystemColors.Window
        Me.Coord00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Coord00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Coord00.Location = New System.Drawing.Point(192, 8)
        Me.Coord00.MaxLength = 0
        Me.Coord00.Name = "Coord00"
        Me.Coord00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Coord00.Size = New System.Drawing.Size(529, 20)
        Me.Coord00.TabIndex = 0
        Me.Coord00.Text = "Text1"
        '
        'Image1
        '
        Me.Image1.BackColor = System.Drawing.Color.White
        Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.InitialImage = Nothing
        Me.Image1.Location = New System.Drawing.Point(551, 279)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(169, 137)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 13
        Me.Image1.TabStop = False
        '
        'Label1_11
        '
        Me.Label1_11.BackColor = System.Drawing.Color.Transparent
        Me.Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_11.Location = New System.Drawing.Point(512, 249)
        Me.Label1_11.Name = "Label1_11"
        Me.Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_11.Size = New System.Drawing.Size(169, 23)
        Me.Label1_11.TabIndex = 24
        Me.Label1_11.Text = "Logo Utilisateur :"
        '
        'Label1_10
        '
        Me.Label1_10.BackColor = System.Drawing.Color.Transparent
        Me.Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_10.Location = New System.Drawing.Point(8, 331)
        Me.Label1_10.Name = "Label1_10"
        Me.Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_10.Size = New System.Drawing.Size(169, 20)
        Me.Label1_10.TabIndex = 23
        Me.Label1_10.Text = "Num. de Licence:"
        '
        'Label1_09
        '
        Me.Label1_09.BackColor = System.Drawing.Color.Transparent
        Me.Label1_09.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_09.Location = New System.Drawing.Point(8, 299)
        Me.Label1_09.Name = "Label1_09"
        Me.Label1_09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_09.Size = New System.Drawing.Size(169, 20)
        Me.Label1_09.TabIndex = 22
        Me.Label1_09.Text = "e-mail:"
        '
        'Label1_08
        '
        Me.Label1_08.BackColor = System.Drawing.Color.Transparent
        Me.Label1_08.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_08.Location = New System.Drawing.Point(8, 267)
        Me.Label1_08.Name = "Label1_08"
        Me.Label1_08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_08.Size = New System.Drawing.Size(169, 20)
        Me.Label1_08.TabIndex = 21
        Me.Label1_08.Text = "Fax:"
        '
        'Label1_07
        '
        Me.Label1_07.BackColor = System.Drawing.Color.Transparent
        Me.Label1_07.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_07.Location = New System.Drawing.Point(8, 235)
        Me.Label1_07.Name = "Label1_07"
        Me.Label1_07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_07.Size = New System.Drawing.Size(169, 20)
        Me.Label1_07.TabIndex = 20
        Me.Label1_07.Text = "Téléphone:"
        '
        'Label1_06
        '
        Me.Label1_06.BackColor = System.Drawing.Color.Transparent
        Me.Label1_06.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_06.Location = New System.Drawing.Point(8, 203)
        Me.Label1_06.Name = "Label1_06"
        Me.Label1_06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_06.Size = New System.Drawing.Size(169, 20)
        Me.Label1_06.TabIndex = 19
        Me.Label1_06.Text = "Pays:"
        '
        'Label1_05
        '
        Me.Label1_05.BackColor = System.Drawing.Color.Transparent
        Me.Label1_05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_05.Location = New System.Drawing.Point(8, 171)
        Me.Label1_05.Name = "Label1_05"
        Me.Label1_05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_05.Size = New System.Drawing.Size(169, 20)
        Me.Label1_05.TabIndex = 18
        Me.Label1_05.Text = "Ville:"
        '
        'Label1_04
        '
        Me.Label1_04.BackColor = System.Drawing.Color.Transparent
        Me.Label1_04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_04.Location = New System.Drawing.Point(8, 139)
        Me.Label1_04.Name = "Label1_04"
        Me.Label1_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_04.Size = New System.Drawing.Size(169, 20)
        Me.Label1_04.TabIndex = 17
        Me.Label1_04.Text = "Code Postal:"
        '
        'Label1_03
        '
        Me.Label1_03.BackColor = System.Drawing.Color.Transparent
        Me.Label1_03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_03.Location = New System.Drawing.Point(8, 107)
        Me.Label1_03.Name = "Label1_03"
        Me.Label1_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_03.Size = New System.Drawing.Size(169, 20)
        Me.Label1_03.TabIndex = 16
        Me.Label1_03.Text = "Adresse2:"
        '
        'Label1_02
        '
        Me.Label1_02.BackColor = System.Drawing.Color.Transparent
        Me.Label1_02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_02.Location = New System.Drawing.Point(8, 75)
        Me.Label1_02.Name = "Label1_02"
        Me.Label1_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_02.Size = New System.Drawing.Size(169, 20)
        Me.Label1_02.TabIndex = 15
        Me.Label1_02.Text = "Adresse1:"
        '
        'Label1_01
        '
        Me.Label1_01.BackColor = System.Drawing.Color.Transparent
        Me.Label1_01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_01.Location = New System.Drawing.Point(8, 44)
        Me.Label1_01.Name = "Label1_01"
        Me.Label1_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_01.Size = New System.Drawing.Size(169, 20)
        Me.Label1_01.TabIndex = 14
        Me.Label1_01.Text = "Entreprise:"
        '
        'Label1_00
        '
        Me.Label1_00.BackColor = System.Drawing.Color.Transparent
        Me.Label1_00.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_00.Location = New System.Drawing.Point(8, 11)
        Me.Label1_00.Name = "Label1_00"
        Me.Label1_00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_00.Size = New System.Drawing.Size(169, 20)
        Me.Label1_00.TabIndex = 13
        Me.Label1_00.Text = "Nom de l'utilisateur:"
        '
        'CmdEnregistrer
        '
        Me.CmdEnregistrer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEnregistrer.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdEnregistrer.Location = New System.Drawing.Point(272, 391)
        Me.CmdEnregistrer.Name = "CmdEnregistrer"
        Me.CmdEnregistrer.Size = New System.Drawing.Size(89, 25)
        Me.CmdEnregistrer.TabIndex = 48
        Me.CmdEnregistrer.Text = "Enregistrer"
        '
        'CmdFermer
        '
        Me.CmdFermer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdFermer.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdFermer.Location = New System.Drawing.Point(389, 391)
        Me.CmdFermer.Name = "CmdFermer"
        Me.CmdFermer.Size = New System.Drawing.Size(89, 25)
        Me.CmdFermer.TabIndex = 49
        Me.CmdFermer.Text = "Sortir"
        '
        'frmCoordonnees
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(735, 433)
        Me.Controls.Add(Me.CmdFermer)
        Me.Controls.Add(Me.CmdEnregistrer)
        Me.Controls.Add(Me.Coord10)
        Me.Controls.Add(Me.Coord09)
        Me.Controls.Add(Me.Coord08)
        Me.Controls.Add(Me.Coord07)
        Me.Controls.Add(Me.Coord06)
        Me.Controls.Add(Me.Coord05)
        Me.Controls.Add(Me.Coord04)
        Me.Controls.Add(Me.Coord03)
        Me.Controls.Add(Me.Coord02)
        Me.Controls.Add(Me.Coord01)
        Me.Controls.Add(Me.Coord00)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Label1_11)
        Me.Controls.Add(Me.Label1_10)
        Me.Controls.Add(Me.Label1_09)
        Me.Controls.Add(Me.Label1_08)
        Me.Controls.Add(Me.Label1_07)
        Me.Controls.Add(Me.Label1_06)
        Me.Controls.Add(Me.Label1_05)
        Me.Controls.Add(Me.Label1_04)
        Me.Controls.Add(Me.Label1_03)
        Me.Controls.Add(Me.Label1_02)
        Me.Controls.Add(Me.Label1_01)
        Me.Controls.Add(Me.Label1_00)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "frmCoordonnees"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Coordonées de l'utilisateur"
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdEnregistrer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdFermer As DevComponents.DotNetBar.ButtonX
#End Region
End Class
