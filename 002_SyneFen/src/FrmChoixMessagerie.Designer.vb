<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChoixMessagerie
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Cet appel est requis par le Concepteur Windows Form.
		InitializeComponent()
	End Sub

	'Form remplace la méthode Dispose pour nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents CheckChoixMessagerie2 As System.Windows.Forms.CheckBox
	Public WithEvents CheckChoixMessagerie1 As System.Windows.Forms.CheckBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Command2 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents Command1 As DevComponents.DotNetBar.ButtonX
	'REMARQUE: la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmChoixMessagerie))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CheckChoixMessagerie2 = New System.Windows.Forms.CheckBox
		Me.CheckChoixMessagerie1 = New System.Windows.Forms.CheckBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Command2 = New DevComponents.DotNetBar.ButtonX()
		Me.Command1 = New DevComponents.DotNetBar.ButtonX()
		Me.SuspendLayout()
		'
		'CheckChoixMessagerie2
		'
		Me.CheckChoixMessagerie2.BackColor = System.Drawing.Color.Transparent
		Me.CheckChoixMessagerie2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckChoixMessagerie2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckChoixMessagerie2.Location = New System.Drawing.Point(16, 73)
		Me.CheckChoixMessagerie2.Name = "CheckChoixMessagerie2"
		Me.CheckChoixMessagerie2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CheckChoixMessagerie2.Size = New System.Drawing.Size(361, 28)
		Me.CheckChoixMessagerie2.TabIndex = 1
		Me.CheckChoixMessagerie2.Text = "Autres"
		Me.CheckChoixMessagerie2.UseVisualStyleBackColor = False
		'
		'CheckChoixMessagerie1
		'
		Me.CheckChoixMessagerie1.BackColor = System.Drawing.Color.Transparent
		Me.CheckChoixMessagerie1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckChoixMessagerie1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckChoixMessagerie1.Location = New System.Drawing.Point(16, 49)
		Me.CheckChoixMessagerie1.Name = "CheckChoixMessagerie1"
		Me.CheckChoixMessagerie1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CheckChoixMessagerie1.Size = New System.Drawing.Size(353, 23)
		Me.CheckChoixMessagerie1.TabIndex = 0
		Me.CheckChoixMessagerie1.Text = "Outlook, Outlook Express"
		Me.CheckChoixMessagerie1.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(369, 26)
		Me.Label1.TabIndex = 2
		Me.Label1.Text = "Veuillez indiquer le type de messagerie que vous utilisez :"
		'
		'Command2
		'
		Me.Command2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.Command2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
		Me.Command2.Location = New System.Drawing.Point(130, 128)
		Me.Command2.Name = "Command2"
		Me.Command2.Size = New System.Drawing.Size(89, 32)
		Me.Command2.TabIndex = 29
		Me.Command2.Text = "Annuler"
		'
		'Command1
		'
		Me.Command1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.Command1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
		Me.Command1.Location = New System.Drawing.Point(256, 128)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(89, 32)
		Me.Command1.TabIndex = 30
		Me.Command1.Text = "OK"
		'
		'FrmChoixMessagerie
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(408, 175)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.CheckChoixMessagerie2)
		Me.Controls.Add(Me.CheckChoixMessagerie1)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.Name = "FrmChoixMessagerie"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Choix de la messagerie"
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
