<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmEpLame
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
	Public WithEvents txtLame As System.Windows.Forms.TextBox
	Public WithEvents lblLame As System.Windows.Forms.Label
	Public WithEvents fraSaisieEpaisseur As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEpLame))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraSaisieEpaisseur = New System.Windows.Forms.GroupBox
        Me.txtLame = New System.Windows.Forms.TextBox
        Me.lblLame = New System.Windows.Forms.Label
        Me.cmdOk = New DevComponents.DotNetBar.ButtonX
        Me.fraSaisieEpaisseur.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraSaisieEpaisseur
        '
        Me.fraSaisieEpaisseur.BackColor = System.Drawing.Color.Transparent
        Me.fraSaisieEpaisseur.Controls.Add(Me.txtLame)
        Me.fraSaisieEpaisseur.Controls.Add(Me.lblLame)
        Me.fraSaisieEpaisseur.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraSaisieEpaisseur.Location = New System.Drawing.Point(8, 8)
        Me.fraSaisieEpaisseur.Name = "fraSaisieEpaisseur"
        Me.fraSaisieEpaisseur.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraSaisieEpaisseur.Size = New System.Drawing.Size(273, 73)
        Me.fraSaisieEpaisseur.TabIndex = 0
        Me.fraSaisieEpaisseur.TabStop = False
        Me.fraSaisieEpaisseur.Text = "Saisie "
        '
        'txtLame
        '
        Me.txtLame.AcceptsReturn = True
        Me.txtLame.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLame.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLame.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLame.Location = New System.Drawing.Point(176, 28)
        Me.txtLame.MaxLength = 0
        Me.txtLame.Name = "txtLame"
        Me.txtLame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLame.Size = New System.Drawing.Size(73, 20)
        Me.txtLame.TabIndex = 1
        '
        'lblLame
        '
        Me.lblLame.BackColor = System.Drawing.Color.Transparent
        Me.lblLame.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLame.Location = New System.Drawing.Point(8, 32)
        Me.lblLame.Name = "lblLame"
        Me.lblLame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLame.Size = New System.Drawing.Size(169, 17)
        Me.lblLame.TabIndex = 2
        Me.lblLame.Text = " L'épaisseur de la lame ="
        '
        'cmdOk
        '
        Me.cmdOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOk.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdOk.Location = New System.Drawing.Point(191, 87)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(89, 25)
        Me.cmdOk.TabIndex = 101
        Me.cmdOk.Text = "OK"
        '
        'frmEpLame
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(291, 119)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.fraSaisieEpaisseur)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(315, 227)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEpLame"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Saisie de l'épaisseur de la lame de gaz"
        Me.fraSaisieEpaisseur.ResumeLayout(False)
        Me.fraSaisieEpaisseur.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOk As DevComponents.DotNetBar.ButtonX
#End Region
End Class
