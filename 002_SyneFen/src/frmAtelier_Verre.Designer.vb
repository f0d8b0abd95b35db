<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAtelier_Verre
#Region "Partie Designer"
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
	Friend WithEvents cmdAtelier_Verre00 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdAtelier_Verre01 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdAtelier_Verre02 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdAtelier_Verre03 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdAtelier_Verre04 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdAtelier_Verre06 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdAtelier_Verre07 As DevComponents.DotNetBar.ButtonX
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAtelier_Verre))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdAtelier_Verre00 = New DevComponents.DotNetBar.ButtonX
		Me.cmdAtelier_Verre01 = New DevComponents.DotNetBar.ButtonX
		Me.cmdAtelier_Verre02 = New DevComponents.DotNetBar.ButtonX
		Me.cmdAtelier_Verre03 = New DevComponents.DotNetBar.ButtonX
		Me.cmdAtelier_Verre04 = New DevComponents.DotNetBar.ButtonX
		Me.cmdAtelier_Verre06 = New DevComponents.DotNetBar.ButtonX
		Me.cmdAtelier_Verre07 = New DevComponents.DotNetBar.ButtonX
		Me.SuspendLayout()
		Me.cmdAtelier_Verre00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdAtelier_Verre00.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
		Me.cmdAtelier_Verre00.Location = New System.Drawing.Point(80, 36)
		Me.cmdAtelier_Verre00.Name = "cmdAtelier_Verre00"
		Me.cmdAtelier_Verre00.Size = New System.Drawing.Size(385, 41)
		Me.cmdAtelier_Verre00.TabIndex = 21
		Me.cmdAtelier_Verre00.Text = "Modifier l'épaisseur d'un verre connu"
		Me.cmdAtelier_Verre01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdAtelier_Verre01.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
		Me.cmdAtelier_Verre01.Location = New System.Drawing.Point(80, 94)
		Me.cmdAtelier_Verre01.Name = "cmdAtelier_Verre01"
		Me.cmdAtelier_Verre01.Size = New System.Drawing.Size(385, 41)
		Me.cmdAtelier_Verre01.TabIndex = 22
		Me.cmdAtelier_Verre01.Text = "Modifier l'épaisseur des verres d'un feuilleté symétrique connu"
		Me.cmdAtelier_Verre02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdAtelier_Verre02.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
		Me.cmdAtelier_Verre02.Location = New System.Drawing.Point(80, 152)
		Me.cmdAtelier_Verre02.Name = "cmdAtelier_Verre02"
		Me.cmdAtelier_Verre02.Size = New System.Drawing.Size(385, 41)
		Me.cmdAtelier_Verre02.TabIndex = 23
		Me.cmdAtelier_Verre02.Text = "Utiliser un film collé"
		Me.cmdAtelier_Verre03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdAtelier_Verre03.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
		Me.cmdAtelier_Verre03.Location = New System.Drawing.Point(80, 210)
		Me.cmdAtelier_Verre03.Name = "cmdAtelier_Verre03"
		Me.cmdAtelier_Verre03.Size = New System.Drawing.Size(385, 41)
		Me.cmdAtelier_Verre03.TabIndex = 24
		Me.cmdAtelier_Verre03.Text = "Coller une couche connue sur un nouveau verre"
		Me.cmdAtelier_Verre04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdAtelier_Verre04.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
		Me.cmdAtelier_Verre04.Location = New System.Drawing.Point(80, 268)
		Me.cmdAtelier_Verre04.Name = "cmdAtelier_Verre04"
		Me.cmdAtelier_Verre04.Size = New System.Drawing.Size(385, 41)
		Me.cmdAtelier_Verre04.TabIndex = 25
		Me.cmdAtelier_Verre04.Text = "Remplacer un verre dans un feuilleté connu"
		Me.cmdAtelier_Verre06.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdAtelier_Verre06.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
		Me.cmdAtelier_Verre06.Location = New System.Drawing.Point(151, 345)
		Me.cmdAtelier_Verre06.Name = "cmdAtelier_Verre06"
		Me.cmdAtelier_Verre06.Size = New System.Drawing.Size(100, 34)
		Me.cmdAtelier_Verre06.TabIndex = 26
		Me.cmdAtelier_Verre06.Text = "Annuler"
		Me.cmdAtelier_Verre07.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdAtelier_Verre07.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
		Me.cmdAtelier_Verre07.Location = New System.Drawing.Point(296, 345)
		Me.cmdAtelier_Verre07.Name = "cmdAtelier_Verre07"
		Me.cmdAtelier_Verre07.Size = New System.Drawing.Size(100, 34)
		Me.cmdAtelier_Verre07.TabIndex = 27
		Me.cmdAtelier_Verre07.Text = "OK"
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(555, 391)
		Me.Controls.Add(Me.cmdAtelier_Verre07)
		Me.Controls.Add(Me.cmdAtelier_Verre06)
		Me.Controls.Add(Me.cmdAtelier_Verre04)
		Me.Controls.Add(Me.cmdAtelier_Verre03)
		Me.Controls.Add(Me.cmdAtelier_Verre02)
		Me.Controls.Add(Me.cmdAtelier_Verre01)
		Me.Controls.Add(Me.cmdAtelier_Verre00)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.Name = "frmAtelier_Verre"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Atelier Verre"
		Me.ResumeLayout(False)

	End Sub
#End Region
#End Region
End Class
