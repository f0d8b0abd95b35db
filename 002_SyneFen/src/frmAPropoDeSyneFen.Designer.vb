Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAPropoDeSyneFen
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents utili As System.Windows.Forms.Label
	Public WithEvents No As System.Windows.Forms.Label
	Public WithEvents Lab_Noserie As System.Windows.Forms.Label
	Public WithEvents Lab_code As System.Windows.Forms.Label
	Public WithEvents cad_licence As System.Windows.Forms.GroupBox
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Adresse05 As System.Windows.Forms.Label
	Public WithEvents Adresse00 As System.Windows.Forms.Label
	Public WithEvents lblTitle As System.Windows.Forms.Label
	Public WithEvents Line1_01 As System.Windows.Forms.Label
	Public WithEvents email As System.Windows.Forms.Label
	Public WithEvents Adresse01 As System.Windows.Forms.Label
	Public WithEvents Adresse02 As System.Windows.Forms.Label
	Public WithEvents Adresse03 As System.Windows.Forms.Label
	Public WithEvents Adresse04 As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAPropoDeSyneFen))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cad_licence = New System.Windows.Forms.GroupBox()
        Me.utili = New System.Windows.Forms.Label()
        Me.No = New System.Windows.Forms.Label()
        Me.Lab_Noserie = New System.Windows.Forms.Label()
        Me.Lab_code = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Adresse05 = New System.Windows.Forms.Label()
        Me.Adresse00 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Line1_01 = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.Label()
        Me.Adresse01 = New System.Windows.Forms.Label()
        Me.Adresse02 = New System.Windows.Forms.Label()
        Me.Adresse03 = New System.Windows.Forms.Label()
        Me.Adresse04 = New System.Windows.Forms.Label()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.cmdInfosVersion = New DevComponents.DotNetBar.ButtonX()
        Me.cmdOK = New DevComponents.DotNetBar.ButtonX()
        Me.cad_licence.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cad_licence
        '
        Me.cad_licence.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.cad_licence.Controls.Add(Me.utili)
        Me.cad_licence.Controls.Add(Me.No)
        Me.cad_licence.Controls.Add(Me.Lab_Noserie)
        Me.cad_licence.Controls.Add(Me.Lab_code)
        Me.cad_licence.ForeColor = System.Drawing.Color.Black
        Me.cad_licence.Location = New System.Drawing.Point(13, 214)
        Me.cad_licence.Name = "cad_licence"
        Me.cad_licence.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cad_licence.Size = New System.Drawing.Size(333, 96)
        Me.cad_licence.TabIndex = 2
        Me.cad_licence.TabStop = False
        Me.cad_licence.Text = "Licence d'utilisation accordée à"
        '
        'utili
        '
        Me.utili.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.utili.Cursor = System.Windows.Forms.Cursors.Default
        Me.utili.ForeColor = System.Drawing.Color.Black
        Me.utili.Location = New System.Drawing.Point(8, 16)
        Me.utili.Name = "utili"
        Me.utili.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.utili.Size = New System.Drawing.Size(319, 18)
        Me.utili.TabIndex = 6
        Me.utili.Text = "Version: "
        '
        'No
        '
        Me.No.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.No.Cursor = System.Windows.Forms.Cursors.Default
        Me.No.ForeColor = System.Drawing.Color.Black
        Me.No.Location = New System.Drawing.Point(8, 34)
        Me.No.Name = "No"
        Me.No.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.No.Size = New System.Drawing.Size(319, 19)
        Me.No.TabIndex = 5
        Me.No.Text = "N° Société: "
        '
        'Lab_Noserie
        '
        Me.Lab_Noserie.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Lab_Noserie.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Noserie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Noserie.Location = New System.Drawing.Point(8, 51)
        Me.Lab_Noserie.Name = "Lab_Noserie"
        Me.Lab_Noserie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Noserie.Size = New System.Drawing.Size(319, 17)
        Me.Lab_Noserie.TabIndex = 4
        Me.Lab_Noserie.Text = "N° Site: "
        '
        'Lab_code
        '
        Me.Lab_code.BackColor = System.Drawing.Color.Transparent
        Me.Lab_code.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_code.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_code.Location = New System.Drawing.Point(8, 72)
        Me.Lab_code.Name = "Lab_code"
        Me.Lab_code.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_code.Size = New System.Drawing.Size(319, 17)
        Me.Lab_code.TabIndex = 3
        Me.Lab_code.Text = "N° de clef: "
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.Blue
        Me.Line2.Location = New System.Drawing.Point(144, 31)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(333, 1)
        Me.Line2.TabIndex = 8
        '
        'Adresse05
        '
        Me.Adresse05.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Adresse05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Adresse05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adresse05.Location = New System.Drawing.Point(144, 151)
        Me.Adresse05.Name = "Adresse05"
        Me.Adresse05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Adresse05.Size = New System.Drawing.Size(267, 23)
        Me.Adresse05.TabIndex = 15
        Me.Adresse05.Text = "Email :  contact@societe-exemple.example"
        '
        'Adresse00
        '
        Me.Adresse00.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Adresse00.Cursor = System.Windows.Forms.Cursors.Default
        Me.Adresse00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adresse00.Location = New System.Drawing.Point(144, 48)
        Me.Adresse00.Name = "Adresse00"
        Me.Adresse00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Adresse00.Size = New System.Drawing.Size(171, 23)
        Me.Adresse00.TabIndex = 14
        Me.Adresse00.Text = "SOCIETE EXEMPLE"
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.lblTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(145, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTitle.Size = New System.Drawing.Size(336, 24)
        Me.lblTitle.TabIndex = 13
        Me.lblTitle.Text = "Vitrages Décision version VD 5.2"
        '
        'Line1_01
        '
        Me.Line1_01.BackColor = System.Drawing.Color.Blue
        Me.Line1_01.Location = New System.Drawing.Point(11, 201)
        Me.Line1_01.Name = "Line1_01"
        Me.Line1_01.Size = New System.Drawing.Size(468, 1)
        Me.Line1_01.TabIndex = 16
        '
        'email
        '
        Me.email.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.email.Cursor = System.Windows.Forms.Cursors.Default
        Me.email.ForeColor = System.Drawing.SystemColors.ControlText
        Me.email.Location = New System.Drawing.Point(144, 175)
        Me.email.Name = "email"
        Me.email.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.email.Size = New System.Drawing.Size(257, 17)
        Me.email.TabIndex = 12
        Me.email.Text = "http://www.societe-exemple.example"
        '
        'Adresse01
        '
        Me.Adresse01.AutoSize = True
        Me.Adresse01.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Adresse01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Adresse01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adresse01.Location = New System.Drawing.Point(144, 74)
        Me.Adresse01.Name = "Adresse01"
        Me.Adresse01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Adresse01.Size = New System.Drawing.Size(243, 13)
        Me.Adresse01.TabIndex = 11
        Me.Adresse01.Text = "1, rue de l'Exemple - Zone d'activités"
        '
        'Adresse02
        '
        Me.Adresse02.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Adresse02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Adresse02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adresse02.Location = New System.Drawing.Point(144, 93)
        Me.Adresse02.Name = "Adresse02"
        Me.Adresse02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Adresse02.Size = New System.Drawing.Size(243, 15)
        Me.Adresse02.TabIndex = 10
        Me.Adresse02.Text = "00000 VILLE - France"
        '
        'Adresse03
        '
        Me.Adresse03.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Adresse03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Adresse03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adresse03.Location = New System.Drawing.Point(144, 112)
        Me.Adresse03.Name = "Adresse03"
        Me.Adresse03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Adresse03.Size = New System.Drawing.Size(171, 13)
        Me.Adresse03.TabIndex = 9
        Me.Adresse03.Text = "Tél. : + 33 (0)1 00 00 00 00"
        '
        'Adresse04
        '
        Me.Adresse04.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Adresse04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Adresse04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Adresse04.Location = New System.Drawing.Point(144, 131)
        Me.Adresse04.Name = "Adresse04"
        Me.Adresse04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Adresse04.Size = New System.Drawing.Size(171, 15)
        Me.Adresse04.TabIndex = 8
        Me.Adresse04.Text = "Fax : + 33 (0)1 00 00 00 01"
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(8, 8)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(120, 114)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 18
        Me.Image1.TabStop = False
        '
        'cmdInfosVersion
        '
        Me.cmdInfosVersion.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdInfosVersion.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdInfosVersion.Location = New System.Drawing.Point(371, 222)
        Me.cmdInfosVersion.Name = "cmdInfosVersion"
        Me.cmdInfosVersion.Size = New System.Drawing.Size(108, 23)
        Me.cmdInfosVersion.TabIndex = 19
        Me.cmdInfosVersion.Text = "Infos des Versions"
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOK.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdOK.Location = New System.Drawing.Point(370, 272)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(108, 23)
        Me.cmdOK.TabIndex = 20
        Me.cmdOK.Text = "OK"
        '
        'frmAPropoDeSyneFen
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(486, 322)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdInfosVersion)
        Me.Controls.Add(Me.cad_licence)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Adresse05)
        Me.Controls.Add(Me.Adresse00)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Line1_01)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.Adresse01)
        Me.Controls.Add(Me.Adresse02)
        Me.Controls.Add(Me.Adresse03)
        Me.Controls.Add(Me.Adresse04)
        Me.Controls.Add(Me.Image1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "frmAPropoDeSyneFen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "A Propos de Vitrages décision"
        Me.cad_licence.ResumeLayout(False)
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdInfosVersion As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdOK As DevComponents.DotNetBar.ButtonX
#End Region 
End Class
