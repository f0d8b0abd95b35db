<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaisieDeMasticDeCollage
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
	Public WithEvents txtMastic02 As System.Windows.Forms.TextBox
	Public WithEvents txtMastic03 As System.Windows.Forms.TextBox
	Public WithEvents txtMastic01 As System.Windows.Forms.TextBox
	Public WithEvents txtMastic00 As System.Windows.Forms.TextBox
	Public WithEvents lbMastic07 As System.Windows.Forms.Label
	Public WithEvents lbMastic04 As System.Windows.Forms.Label
	Public WithEvents lbMastic06 As System.Windows.Forms.Label
	Public WithEvents lbMastic03 As System.Windows.Forms.Label
	Public WithEvents lbMastic05 As System.Windows.Forms.Label
	Public WithEvents lbMastic02 As System.Windows.Forms.Label
	Public WithEvents lbMastic00 As System.Windows.Forms.Label
	Public WithEvents lbMastic01 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSaisieDeMasticDeCollage))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.txtMastic02 = New System.Windows.Forms.TextBox
		Me.txtMastic03 = New System.Windows.Forms.TextBox
		Me.txtMastic01 = New System.Windows.Forms.TextBox
		Me.txtMastic00 = New System.Windows.Forms.TextBox
		Me.lbMastic07 = New System.Windows.Forms.Label
		Me.lbMastic04 = New System.Windows.Forms.Label
		Me.lbMastic06 = New System.Windows.Forms.Label
		Me.lbMastic03 = New System.Windows.Forms.Label
		Me.lbMastic05 = New System.Windows.Forms.Label
		Me.lbMastic02 = New System.Windows.Forms.Label
		Me.lbMastic00 = New System.Windows.Forms.Label
		Me.lbMastic01 = New System.Windows.Forms.Label
		Me.cmdMastic01 = New DevComponents.DotNetBar.ButtonX
		Me.cmdMastic00 = New DevComponents.DotNetBar.ButtonX
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		Me.Frame1.BackColor = System.Drawing.Color.Transparent
		Me.Frame1.Controls.Add(txtMastic02)
		Me.Frame1.Controls.Add(txtMastic03)
		Me.Frame1.Controls.Add(txtMastic01)
		Me.Frame1.Controls.Add(txtMastic00)
		Me.Frame1.Controls.Add(lbMastic07)
		Me.Frame1.Controls.Add(lbMastic04)
		Me.Frame1.Controls.Add(lbMastic06)
		Me.Frame1.Controls.Add(lbMastic03)
		Me.Frame1.Controls.Add(lbMastic05)
		Me.Frame1.Controls.Add(lbMastic02)
		Me.Frame1.Controls.Add(lbMastic00)
		Me.Frame1.Controls.Add(lbMastic01)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 8)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(489, 185)
		Me.Frame1.TabIndex = 5
		Me.Frame1.TabStop = False
		Me.Frame1.Text = " Nouveau Mastic "
		Me.txtMastic02.AcceptsReturn = True
		Me.txtMastic02.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtMastic02.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMastic02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMastic02.Location = New System.Drawing.Point(283, 121)
		Me.txtMastic02.MaxLength = 0
		Me.txtMastic02.Name = "txtMastic02"
		Me.txtMastic02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMastic02.Size = New System.Drawing.Size(65, 20)
		Me.txtMastic02.TabIndex = 2
		Me.txtMastic02.Text = "0.84"
		Me.txtMastic03.AcceptsReturn = True
		Me.txtMastic03.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtMastic03.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMastic03.Enabled = False
		Me.txtMastic03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMastic03.Location = New System.Drawing.Point(282, 154)
		Me.txtMastic03.MaxLength = 0
		Me.txtMastic03.Name = "txtMastic03"
		Me.txtMastic03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMastic03.Size = New System.Drawing.Size(65, 20)
		Me.txtMastic03.TabIndex = 3
		Me.txtMastic03.Text = "0.5"
		Me.txtMastic01.AcceptsReturn = True
		Me.txtMastic01.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtMastic01.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMastic01.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMastic01.Location = New System.Drawing.Point(284, 85)
		Me.txtMastic01.MaxLength = 0
		Me.txtMastic01.Name = "txtMastic01"
		Me.txtMastic01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMastic01.Size = New System.Drawing.Size(65, 20)
		Me.txtMastic01.TabIndex = 1
		Me.txtMastic01.Text = "0.14"
		Me.txtMastic00.AcceptsReturn = True
		Me.txtMastic00.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtMastic00.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMastic00.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMastic00.Location = New System.Drawing.Point(232, 56)
		Me.txtMastic00.MaxLength = 0
		Me.txtMastic00.Name = "txtMastic00"
		Me.txtMastic00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMastic00.Size = New System.Drawing.Size(241, 20)
		Me.txtMastic00.TabIndex = 0
		Me.lbMastic07.BackColor = System.Drawing.Color.Transparent
		Me.lbMastic07.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbMastic07.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbMastic07.Location = New System.Drawing.Point(16, 124)
		Me.lbMastic07.Name = "lbMastic07"
		Me.lbMastic07.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbMastic07.Size = New System.Drawing.Size(257, 17)
		Me.lbMastic07.TabIndex = 13
		Me.lbMastic07.Text = "Module élastique du mastic"
		Me.lbMastic04.BackColor = System.Drawing.Color.Transparent
		Me.lbMastic04.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbMastic04.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbMastic04.Location = New System.Drawing.Point(353, 124)
		Me.lbMastic04.Name = "lbMastic04"
		Me.lbMastic04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbMastic04.Size = New System.Drawing.Size(72, 17)
		Me.lbMastic04.TabIndex = 12
		Me.lbMastic04.Text = "MPa"
		Me.lbMastic06.BackColor = System.Drawing.Color.Transparent
		Me.lbMastic06.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbMastic06.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbMastic06.Location = New System.Drawing.Point(353, 157)
		Me.lbMastic06.Name = "lbMastic06"
		Me.lbMastic06.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbMastic06.Size = New System.Drawing.Size(80, 17)
		Me.lbMastic06.TabIndex = 11
		Me.lbMastic06.Text = "Radian"
		Me.lbMastic03.BackColor = System.Drawing.Color.Transparent
		Me.lbMastic03.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbMastic03.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbMastic03.Location = New System.Drawing.Point(353, 88)
		Me.lbMastic03.Name = "lbMastic03"
		Me.lbMastic03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbMastic03.Size = New System.Drawing.Size(56, 17)
		Me.lbMastic03.TabIndex = 10
		Me.lbMastic03.Text = "MPa"
		Me.lbMastic05.BackColor = System.Drawing.Color.Transparent
		Me.lbMastic05.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbMastic05.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbMastic05.Location = New System.Drawing.Point(16, 157)
		Me.lbMastic05.Name = "lbMastic05"
		Me.lbMastic05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbMastic05.Size = New System.Drawing.Size(257, 17)
		Me.lbMastic05.TabIndex = 9
		Me.lbMastic05.Text = "Déformation angulaire admissible:"
		Me.lbMastic02.BackColor = System.Drawing.Color.Transparent
		Me.lbMastic02.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbMastic02.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbMastic02.Location = New System.Drawing.Point(16, 88)
		Me.lbMastic02.Name = "lbMastic02"
		Me.lbMastic02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbMastic02.Size = New System.Drawing.Size(257, 17)
		Me.lbMastic02.TabIndex = 8
		Me.lbMastic02.Text = "Contrainte de travail certifiée :"
		Me.lbMastic00.BackColor = System.Drawing.Color.Transparent
		Me.lbMastic00.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbMastic00.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbMastic00.Location = New System.Drawing.Point(16, 24)
		Me.lbMastic00.Name = "lbMastic00"
		Me.lbMastic00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbMastic00.Size = New System.Drawing.Size(441, 17)
		Me.lbMastic00.TabIndex = 7
		Me.lbMastic00.Text = "Saisir les caractériqtiques du mastic de collage :"
		Me.lbMastic01.BackColor = System.Drawing.Color.Transparent
		Me.lbMastic01.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbMastic01.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbMastic01.Location = New System.Drawing.Point(16, 60)
		Me.lbMastic01.Name = "lbMastic01"
		Me.lbMastic01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbMastic01.Size = New System.Drawing.Size(209, 17)
		Me.lbMastic01.TabIndex = 6
		Me.lbMastic01.Text = "Nom du mastic de collage"
		Me.cmdMastic01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdMastic01.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
		Me.cmdMastic01.Location = New System.Drawing.Point(260, 200)
		Me.cmdMastic01.Name = "cmdMastic01"
		Me.cmdMastic01.Size = New System.Drawing.Size(97, 25)
		Me.cmdMastic01.TabIndex = 129
		Me.cmdMastic01.Text = "Annuler"
		Me.cmdMastic00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdMastic00.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
		Me.cmdMastic00.Location = New System.Drawing.Point(384, 200)
		Me.cmdMastic00.Name = "cmdMastic00"
		Me.cmdMastic00.Size = New System.Drawing.Size(97, 25)
		Me.cmdMastic00.TabIndex = 130
		Me.cmdMastic00.Text = "Ok"
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
		Me.BackColor = System.Drawing.Color.FromARGB(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(505, 231)
		Me.Controls.Add(cmdMastic00)
		Me.Controls.Add(Frame1)
		Me.Controls.Add(cmdMastic01)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(76, 294)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSaisieDeMasticDeCollage"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Saisie de Mastic de collage"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)
	End Sub
	Friend WithEvents cmdMastic01 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdMastic00 As DevComponents.DotNetBar.ButtonX
#End Region 
End Class
