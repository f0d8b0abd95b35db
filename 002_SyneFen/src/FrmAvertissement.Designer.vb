<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAvertissement
    Inherits System.Windows.Forms.Form
#Region "Code généré par le Concepteur Windows Form "

	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAvertissement))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.Label1_02 = New System.Windows.Forms.Label
        Me.Label1_01 = New System.Windows.Forms.Label
        Me.Label1_03 = New System.Windows.Forms.Label
        Me.Label1_00 = New System.Windows.Forms.Label
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Command1 = New DevComponents.DotNetBar.ButtonX
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(24, 248)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(353, 17)
        Me.Check1.TabIndex = 1
        Me.Check1.Text = "Ne plus afficher ce message"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Label1_02
        '
        Me.Label1_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label1_02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me.Label1_02, CType(2, Short))
        Me.Label1_02.Location = New System.Drawing.Point(24, 112)
        Me.Label1_02.Name = "Label1_02"
        Me.Label1_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_02.Size = New System.Drawing.Size(561, 55)
        Me.Label1_02.TabIndex = 5
        Me.Label1_02.Text = "Certaines bases vitrages et stores ont été remises à jour. Cependant la base de ma" & _
            "stics est incomplète et vous sera envoyée dès que nous l' aurons reçue."
        '
        'Label1_01
        '
        Me.Label1_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label1_01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me.Label1_01, CType(1, Short))
        Me.Label1_01.Location = New System.Drawing.Point(24, 48)
        Me.Label1_01.Name = "Label1_01"
        Me.Label1_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_01.Size = New System.Drawing.Size(561, 55)
        Me.Label1_01.TabIndex = 4
        Me.Label1_01.Text = "La présente version est la version 4.03 intégrant la possibilité d'exploiter la v" & _
            "ersion anglaise pour les utilisateurs ayant acquis le module multilingue."
        '
        'Label1_03
        '
        Me.Label1_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label1_03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me.Label1_03, CType(3, Short))
        Me.Label1_03.Location = New System.Drawing.Point(24, 176)
        Me.Label1_03.Name = "Label1_03"
        Me.Label1_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_03.Size = New System.Drawing.Size(561, 57)
        Me.Label1_03.TabIndex = 3
        Me.Label1_03.Text = "Assurez vous également que Acrobat Reader 9.0 est installé sur votre poste avant " & _
            "toute consultation de résultats. Acrobat Reader 9.0 est accessible depuis le men" & _
            "u Option de la fenêtre principale."
        '
        'Label1_00
        '
        Me.Label1_00.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label1_00.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me.Label1_00, CType(0, Short))
        Me.Label1_00.Location = New System.Drawing.Point(24, 16)
        Me.Label1_00.Name = "Label1_00"
        Me.Label1_00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_00.Size = New System.Drawing.Size(561, 23)
        Me.Label1_00.TabIndex = 0
        Me.Label1_00.Text = "Merci d'avoir choisi Vitrages Décision 5.2."
        '
        'Command1
        '
        Me.Command1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Command1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.Command1.Location = New System.Drawing.Point(259, 284)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(78, 25)
        Me.Command1.TabIndex = 28
        Me.Command1.Text = "OK"
        '
        'FrmAvertissement
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(607, 321)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.Label1_02)
        Me.Controls.Add(Me.Label1_01)
        Me.Controls.Add(Me.Label1_03)
        Me.Controls.Add(Me.Label1_00)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.Name = "FrmAvertissement"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Avertissement"
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
	
	Friend WithEvents Command1 As DevComponents.DotNetBar.ButtonX
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Label1_02 As System.Windows.Forms.Label
    Public WithEvents Label1_01 As System.Windows.Forms.Label
    Public WithEvents Label1_03 As System.Windows.Forms.Label
    Public WithEvents Label1_00 As System.Windows.Forms.Label
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public ToolTip1 As System.Windows.Forms.ToolTip
End Class
