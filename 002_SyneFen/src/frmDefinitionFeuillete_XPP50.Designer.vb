<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmDefinitionFeuillete_XPP50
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
	Public WithEvents txt_EPTotale_Verre As System.Windows.Forms.TextBox
	Public WithEvents cboEpaisseurVitrageFeuillete03 As System.Windows.Forms.ComboBox
	Public WithEvents txtNb_Epaisseur02 As System.Windows.Forms.TextBox
	Public WithEvents cboEpaisseurVitrageFeuillete02 As System.Windows.Forms.ComboBox
	Public WithEvents txtNb_Epaisseur01 As System.Windows.Forms.TextBox
	Public WithEvents cboEpaisseurVitrageFeuillete01 As System.Windows.Forms.ComboBox
	Public WithEvents txtNb_Epaisseur00 As System.Windows.Forms.TextBox
	Public WithEvents cboEpaisseurVitrageFeuillete00 As System.Windows.Forms.ComboBox
	Public WithEvents cboNb_Glaces As System.Windows.Forms.ComboBox
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents lblDefinitionFeuillete05 As System.Windows.Forms.Label
	Public WithEvents lblDefinitionFeuillete02 As System.Windows.Forms.Label
	Public WithEvents lblDefinitionFeuillete01 As System.Windows.Forms.Label
	Public WithEvents lblDefinitionFeuillete00 As System.Windows.Forms.Label
	Public WithEvents fraDefinitionFeuillete As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDefinitionFeuillete_XPP50))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraDefinitionFeuillete = New System.Windows.Forms.GroupBox
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.Command1 = New DevComponents.DotNetBar.ButtonX
        Me.txt_EPTotale_Verre = New System.Windows.Forms.TextBox
        Me.cboEpaisseurVitrageFeuillete03 = New System.Windows.Forms.ComboBox
        Me.txtNb_Epaisseur02 = New System.Windows.Forms.TextBox
        Me.cboEpaisseurVitrageFeuillete02 = New System.Windows.Forms.ComboBox
        Me.txtNb_Epaisseur01 = New System.Windows.Forms.TextBox
        Me.cboEpaisseurVitrageFeuillete01 = New System.Windows.Forms.ComboBox
        Me.txtNb_Epaisseur00 = New System.Windows.Forms.TextBox
        Me.cboEpaisseurVitrageFeuillete00 = New System.Windows.Forms.ComboBox
        Me.cboNb_Glaces = New System.Windows.Forms.ComboBox
        Me.Line1 = New System.Windows.Forms.Label
        Me.lblDefinitionFeuillete05 = New System.Windows.Forms.Label
        Me.lblDefinitionFeuillete02 = New System.Windows.Forms.Label
        Me.lblDefinitionFeuillete01 = New System.Windows.Forms.Label
        Me.lblDefinitionFeuillete00 = New System.Windows.Forms.Label
        Me.cmdDefinitionFeuilleteAnnuler = New DevComponents.DotNetBar.ButtonX
        Me.cmdDefinitionFeuilleteOk = New DevComponents.DotNetBar.ButtonX
        Me.fraDefinitionFeuillete.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraDefinitionFeuillete
        '
        Me.fraDefinitionFeuillete.BackColor = System.Drawing.Color.Transparent
        Me.fraDefinitionFeuillete.Controls.Add(Me.ButtonX2)
        Me.fraDefinitionFeuillete.Controls.Add(Me.Command1)
        Me.fraDefinitionFeuillete.Controls.Add(Me.txt_EPTotale_Verre)
        Me.fraDefinitionFeuillete.Controls.Add(Me.cboEpaisseurVitrageFeuillete03)
        Me.fraDefinitionFeuillete.Controls.Add(Me.txtNb_Epaisseur02)
        Me.fraDefinitionFeuillete.Controls.Add(Me.cboEpaisseurVitrageFeuillete02)
        Me.fraDefinitionFeuillete.Controls.Add(Me.txtNb_Epaisseur01)
        Me.fraDefinitionFeuillete.Controls.Add(Me.cboEpaisseurVitrageFeuillete01)
        Me.fraDefinitionFeuillete.Controls.Add(Me.txtNb_Epaisseur00)
        Me.fraDefinitionFeuillete.Controls.Add(Me.cboEpaisseurVitrageFeuillete00)
        Me.fraDefinitionFeuillete.Controls.Add(Me.cboNb_Glaces)
        Me.fraDefinitionFeuillete.Controls.Add(Me.Line1)
        Me.fraDefinitionFeuillete.Controls.Add(Me.lblDefinitionFeuillete05)
        Me.fraDefinitionFeuillete.Controls.Add(Me.lblDefinitionFeuillete02)
        Me.fraDefinitionFeuillete.Controls.Add(Me.lblDefinitionFeuillete01)
        Me.fraDefinitionFeuillete.Controls.Add(Me.lblDefinitionFeuillete00)
        Me.fraDefinitionFeuillete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDefinitionFeuillete.Location = New System.Drawing.Point(8, 8)
        Me.fraDefinitionFeuillete.Name = "fraDefinitionFeuillete"
        Me.fraDefinitionFeuillete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDefinitionFeuillete.Size = New System.Drawing.Size(361, 446)
        Me.fraDefinitionFeuillete.TabIndex = 0
        Me.fraDefinitionFeuillete.TabStop = False
        Me.fraDefinitionFeuillete.Text = "Définition Feuilleté"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Enabled = False
        Me.ButtonX2.Location = New System.Drawing.Point(264, 449)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(89, 25)
        Me.ButtonX2.TabIndex = 98
        Me.ButtonX2.Text = "Calcul"
        '
        'Command1
        '
        Me.Command1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Command1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Command1.Location = New System.Drawing.Point(232, 324)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(89, 25)
        Me.Command1.TabIndex = 96
        Me.Command1.Text = "Calcul"
        '
        'txt_EPTotale_Verre
        '
        Me.txt_EPTotale_Verre.AcceptsReturn = True
        Me.txt_EPTotale_Verre.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_EPTotale_Verre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_EPTotale_Verre.Enabled = False
        Me.txt_EPTotale_Verre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_EPTotale_Verre.Location = New System.Drawing.Point(197, 390)
        Me.txt_EPTotale_Verre.MaxLength = 0
        Me.txt_EPTotale_Verre.Name = "txt_EPTotale_Verre"
        Me.txt_EPTotale_Verre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_EPTotale_Verre.Size = New System.Drawing.Size(41, 20)
        Me.txt_EPTotale_Verre.TabIndex = 17
        '
        'cboEpaisseurVitrageFeuillete03
        '
        Me.cboEpaisseurVitrageFeuillete03.BackColor = System.Drawing.SystemColors.Window
        Me.cboEpaisseurVitrageFeuillete03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboEpaisseurVitrageFeuillete03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEpaisseurVitrageFeuillete03.Location = New System.Drawing.Point(140, 283)
        Me.cboEpaisseurVitrageFeuillete03.Name = "cboEpaisseurVitrageFeuillete03"
        Me.cboEpaisseurVitrageFeuillete03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEpaisseurVitrageFeuillete03.Size = New System.Drawing.Size(41, 21)
        Me.cboEpaisseurVitrageFeuillete03.TabIndex = 5
        Me.cboEpaisseurVitrageFeuillete03.Text = "4"
        '
        'txtNb_Epaisseur02
        '
        Me.txtNb_Epaisseur02.AcceptsReturn = True
        Me.txtNb_Epaisseur02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNb_Epaisseur02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNb_Epaisseur02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNb_Epaisseur02.Location = New System.Drawing.Point(232, 251)
        Me.txtNb_Epaisseur02.MaxLength = 0
        Me.txtNb_Epaisseur02.Name = "txtNb_Epaisseur02"
        Me.txtNb_Epaisseur02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNb_Epaisseur02.Size = New System.Drawing.Size(41, 20)
        Me.txtNb_Epaisseur02.TabIndex = 14
        '
        'cboEpaisseurVitrageFeuillete02
        '
        Me.cboEpaisseurVitrageFeuillete02.BackColor = System.Drawing.SystemColors.Window
        Me.cboEpaisseurVitrageFeuillete02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboEpaisseurVitrageFeuillete02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEpaisseurVitrageFeuillete02.Location = New System.Drawing.Point(140, 230)
        Me.cboEpaisseurVitrageFeuillete02.Name = "cboEpaisseurVitrageFeuillete02"
        Me.cboEpaisseurVitrageFeuillete02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEpaisseurVitrageFeuillete02.Size = New System.Drawing.Size(41, 21)
        Me.cboEpaisseurVitrageFeuillete02.TabIndex = 4
        Me.cboEpaisseurVitrageFeuillete02.Text = "4"
        '
        'txtNb_Epaisseur01
        '
        Me.txtNb_Epaisseur01.AcceptsReturn = True
        Me.txtNb_Epaisseur01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNb_Epaisseur01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNb_Epaisseur01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNb_Epaisseur01.Location = New System.Drawing.Point(232, 195)
        Me.txtNb_Epaisseur01.MaxLength = 0
        Me.txtNb_Epaisseur01.Name = "txtNb_Epaisseur01"
        Me.txtNb_Epaisseur01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNb_Epaisseur01.Size = New System.Drawing.Size(41, 20)
        Me.txtNb_Epaisseur01.TabIndex = 13
        '
        'cboEpaisseurVitrageFeuillete01
        '
        Me.cboEpaisseurVitrageFeuillete01.BackColor = System.Drawing.SystemColors.Window
        Me.cboEpaisseurVitrageFeuillete01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboEpaisseurVitrageFeuillete01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEpaisseurVitrageFeuillete01.Location = New System.Drawing.Point(140, 171)
        Me.cboEpaisseurVitrageFeuillete01.Name = "cboEpaisseurVitrageFeuillete01"
        Me.cboEpaisseurVitrageFeuillete01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEpaisseurVitrageFeuillete01.Size = New System.Drawing.Size(41, 21)
        Me.cboEpaisseurVitrageFeuillete01.TabIndex = 3
        Me.cboEpaisseurVitrageFeuillete01.Text = "4"
        '
        'txtNb_Epaisseur00
        '
        Me.txtNb_Epaisseur00.AcceptsReturn = True
        Me.txtNb_Epaisseur00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNb_Epaisseur00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNb_Epaisseur00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNb_Epaisseur00.Location = New System.Drawing.Point(232, 139)
        Me.txtNb_Epaisseur00.MaxLength = 0
        Me.txtNb_Epaisseur00.Name = "txtNb_Epaisseur00"
        Me.txtNb_Epaisseur00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNb_Epaisseur00.Size = New System.Drawing.Size(41, 20)
        Me.txtNb_Epaisseur00.TabIndex = 12
        '
        'cboEpaisseurVitrageFeuillete00
        '
        Me.cboEpaisseurVitrageFeuillete00.BackColor = System.Drawing.SystemColors.Window
        Me.cboEpaisseurVitrageFeuillete00.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboEpaisseurVitrageFeuillete00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEpaisseurVitrageFeuillete00.Location = New System.Drawing.Point(140, 115)
        Me.cboEpaisseurVitrageFeuillete00.Name = "cboEpaisseurVitrageFeuillete00"
        Me.cboEpaisseurVitrageFeuillete00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEpaisseurVitrageFeuillete00.Size = New System.Drawing.Size(41, 21)
        Me.cboEpaisseurVitrageFeuillete00.TabIndex = 2
        Me.cboEpaisseurVitrageFeuillete00.Text = "4"
        '
        'cboNb_Glaces
        '
        Me.cboNb_Glaces.BackColor = System.Drawing.SystemColors.Window
        Me.cboNb_Glaces.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboNb_Glaces.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboNb_Glaces.Location = New System.Drawing.Point(143, 38)
        Me.cboNb_Glaces.Name = "cboNb_Glaces"
        Me.cboNb_Glaces.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboNb_Glaces.Size = New System.Drawing.Size(41, 21)
        Me.cboNb_Glaces.TabIndex = 1
        Me.cboNb_Glaces.Text = "2"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(16, 352)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(328, 1)
        Me.Line1.TabIndex = 20
        '
        'lblDefinitionFeuillete05
        '
        Me.lblDefinitionFeuillete05.BackColor = System.Drawing.Color.Transparent
        Me.lblDefinitionFeuillete05.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDefinitionFeuillete05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefinitionFeuillete05.Location = New System.Drawing.Point(14, 391)
        Me.lblDefinitionFeuillete05.Name = "lblDefinitionFeuillete05"
        Me.lblDefinitionFeuillete05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDefinitionFeuillete05.Size = New System.Drawing.Size(179, 25)
        Me.lblDefinitionFeuillete05.TabIndex = 18
        Me.lblDefinitionFeuillete05.Text = "Epaisseur totale du verre:"
        Me.lblDefinitionFeuillete05.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDefinitionFeuillete02
        '
        Me.lblDefinitionFeuillete02.BackColor = System.Drawing.Color.Transparent
        Me.lblDefinitionFeuillete02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDefinitionFeuillete02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefinitionFeuillete02.Location = New System.Drawing.Point(212, 75)
        Me.lblDefinitionFeuillete02.Name = "lblDefinitionFeuillete02"
        Me.lblDefinitionFeuillete02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDefinitionFeuillete02.Size = New System.Drawing.Size(89, 41)
        Me.lblDefinitionFeuillete02.TabIndex = 11
        Me.lblDefinitionFeuillete02.Text = "Nombre d'intercalaires"
        Me.lblDefinitionFeuillete02.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDefinitionFeuillete01
        '
        Me.lblDefinitionFeuillete01.BackColor = System.Drawing.Color.Transparent
        Me.lblDefinitionFeuillete01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDefinitionFeuillete01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefinitionFeuillete01.Location = New System.Drawing.Point(116, 75)
        Me.lblDefinitionFeuillete01.Name = "lblDefinitionFeuillete01"
        Me.lblDefinitionFeuillete01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDefinitionFeuillete01.Size = New System.Drawing.Size(97, 33)
        Me.lblDefinitionFeuillete01.TabIndex = 10
        Me.lblDefinitionFeuillete01.Text = "Epaisseur Vitrage"
        Me.lblDefinitionFeuillete01.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDefinitionFeuillete00
        '
        Me.lblDefinitionFeuillete00.BackColor = System.Drawing.Color.Transparent
        Me.lblDefinitionFeuillete00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDefinitionFeuillete00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefinitionFeuillete00.Location = New System.Drawing.Point(8, 38)
        Me.lblDefinitionFeuillete00.Name = "lblDefinitionFeuillete00"
        Me.lblDefinitionFeuillete00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDefinitionFeuillete00.Size = New System.Drawing.Size(113, 17)
        Me.lblDefinitionFeuillete00.TabIndex = 9
        Me.lblDefinitionFeuillete00.Text = "Nombre de glaces"
        '
        'cmdDefinitionFeuilleteAnnuler
        '
        Me.cmdDefinitionFeuilleteAnnuler.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDefinitionFeuilleteAnnuler.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDefinitionFeuilleteAnnuler.Location = New System.Drawing.Point(280, 465)
        Me.cmdDefinitionFeuilleteAnnuler.Name = "cmdDefinitionFeuilleteAnnuler"
        Me.cmdDefinitionFeuilleteAnnuler.Size = New System.Drawing.Size(89, 25)
        Me.cmdDefinitionFeuilleteAnnuler.TabIndex = 97
        Me.cmdDefinitionFeuilleteAnnuler.Text = "Annuler"
        '
        'cmdDefinitionFeuilleteOk
        '
        Me.cmdDefinitionFeuilleteOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDefinitionFeuilleteOk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDefinitionFeuilleteOk.Location = New System.Drawing.Point(177, 465)
        Me.cmdDefinitionFeuilleteOk.Name = "cmdDefinitionFeuilleteOk"
        Me.cmdDefinitionFeuilleteOk.Size = New System.Drawing.Size(89, 25)
        Me.cmdDefinitionFeuilleteOk.TabIndex = 98
        Me.cmdDefinitionFeuilleteOk.Text = "OK"
        '
        'frmDefinitionFeuillete_XPP50
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(380, 497)
        Me.Controls.Add(Me.cmdDefinitionFeuilleteOk)
        Me.Controls.Add(Me.cmdDefinitionFeuilleteAnnuler)
        Me.Controls.Add(Me.fraDefinitionFeuillete)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.Name = "frmDefinitionFeuillete_XPP50"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Définition feuilleté"
        Me.fraDefinitionFeuillete.ResumeLayout(False)
        Me.fraDefinitionFeuillete.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Command1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDefinitionFeuilleteAnnuler As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDefinitionFeuilleteOk As DevComponents.DotNetBar.ButtonX
#End Region 
End Class
