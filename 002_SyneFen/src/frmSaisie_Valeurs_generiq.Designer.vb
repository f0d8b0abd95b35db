<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaisie_Valeurs_generiq
#Region "Fenêtre Windows Form Designer generated code "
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
	Public WithEvents txt_Saisie_Valeurs As System.Windows.Forms.TextBox
	Public WithEvents lbl_Saisie_Valeurs As System.Windows.Forms.Label
	Public WithEvents fraSaisie_valeur As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSaisie_Valeurs_generiq))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.fraSaisie_valeur = New System.Windows.Forms.GroupBox
		Me.txt_Saisie_Valeurs = New System.Windows.Forms.TextBox
		Me.lbl_Saisie_Valeurs = New System.Windows.Forms.Label
		Me.cmdAnnuller_Saisie_Valeurs01 = New DevComponents.DotNetBar.ButtonX
		Me.cmdAnnuller_Saisie_Valeurs00 = New DevComponents.DotNetBar.ButtonX
		Me.fraSaisie_valeur.SuspendLayout()
		Me.SuspendLayout()
		'
		'fraSaisie_valeur
		'
		Me.fraSaisie_valeur.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
		Me.fraSaisie_valeur.Controls.Add(Me.txt_Saisie_Valeurs)
		Me.fraSaisie_valeur.Controls.Add(Me.lbl_Saisie_Valeurs)
		Me.fraSaisie_valeur.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraSaisie_valeur.Location = New System.Drawing.Point(8, 8)
		Me.fraSaisie_valeur.Name = "fraSaisie_valeur"
		Me.fraSaisie_valeur.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraSaisie_valeur.Size = New System.Drawing.Size(225, 57)
		Me.fraSaisie_valeur.TabIndex = 0
		Me.fraSaisie_valeur.TabStop = False
		Me.fraSaisie_valeur.Text = " Saisie "
		'
		'txt_Saisie_Valeurs
		'
		Me.txt_Saisie_Valeurs.AcceptsReturn = True
		Me.txt_Saisie_Valeurs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_Saisie_Valeurs.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_Saisie_Valeurs.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_Saisie_Valeurs.Location = New System.Drawing.Point(144, 22)
		Me.txt_Saisie_Valeurs.MaxLength = 0
		Me.txt_Saisie_Valeurs.Name = "txt_Saisie_Valeurs"
		Me.txt_Saisie_Valeurs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_Saisie_Valeurs.Size = New System.Drawing.Size(65, 20)
		Me.txt_Saisie_Valeurs.TabIndex = 6
		'
		'lbl_Saisie_Valeurs
		'
		Me.lbl_Saisie_Valeurs.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
		Me.lbl_Saisie_Valeurs.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_Saisie_Valeurs.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_Saisie_Valeurs.Location = New System.Drawing.Point(16, 24)
		Me.lbl_Saisie_Valeurs.Name = "lbl_Saisie_Valeurs"
		Me.lbl_Saisie_Valeurs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_Saisie_Valeurs.Size = New System.Drawing.Size(105, 25)
		Me.lbl_Saisie_Valeurs.TabIndex = 5
		Me.lbl_Saisie_Valeurs.Text = "Entrez la valeur :"
		'
		'cmdAnnuller_Saisie_Valeurs01
		'
		Me.cmdAnnuller_Saisie_Valeurs01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdAnnuller_Saisie_Valeurs01.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
		Me.cmdAnnuller_Saisie_Valeurs01.Location = New System.Drawing.Point(48, 72)
		Me.cmdAnnuller_Saisie_Valeurs01.Name = "cmdAnnuller_Saisie_Valeurs01"
		Me.cmdAnnuller_Saisie_Valeurs01.Size = New System.Drawing.Size(81, 25)
		Me.cmdAnnuller_Saisie_Valeurs01.TabIndex = 128
		Me.cmdAnnuller_Saisie_Valeurs01.Text = "&Annuler"
		'
		'cmdAnnuller_Saisie_Valeurs00
		'
		Me.cmdAnnuller_Saisie_Valeurs00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
		Me.cmdAnnuller_Saisie_Valeurs00.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
		Me.cmdAnnuller_Saisie_Valeurs00.Location = New System.Drawing.Point(136, 71)
		Me.cmdAnnuller_Saisie_Valeurs00.Name = "cmdAnnuller_Saisie_Valeurs00"
		Me.cmdAnnuller_Saisie_Valeurs00.Size = New System.Drawing.Size(81, 25)
		Me.cmdAnnuller_Saisie_Valeurs00.TabIndex = 128
		Me.cmdAnnuller_Saisie_Valeurs00.Text = "&Ok"
		'
		'frmSaisie_Valeurs_generiq
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(241, 104)
		Me.Controls.Add(Me.cmdAnnuller_Saisie_Valeurs00)
		Me.Controls.Add(Me.fraSaisie_valeur)
		Me.Controls.Add(Me.cmdAnnuller_Saisie_Valeurs01)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(662, 459)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSaisie_Valeurs_generiq"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.fraSaisie_valeur.ResumeLayout(False)
		Me.fraSaisie_valeur.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents cmdAnnuller_Saisie_Valeurs01 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdAnnuller_Saisie_Valeurs00 As DevComponents.DotNetBar.ButtonX
#End Region 
End Class
