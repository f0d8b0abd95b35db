<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmRemplissageLameDAir_XPP50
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
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Slider02 As AxComctlLib.AxSlider
	Public WithEvents TxtPourcentage03 As System.Windows.Forms.TextBox
	Public WithEvents TxtPourcentage02 As System.Windows.Forms.TextBox
	Public WithEvents Slider00 As AxComctlLib.AxSlider
	Public WithEvents TxtPourcentage00 As System.Windows.Forms.TextBox
	Public WithEvents TxtPourcentage01 As System.Windows.Forms.TextBox
	Public WithEvents Slider01 As AxComctlLib.AxSlider
	Public WithEvents lblRemplissageLameDAir00 As System.Windows.Forms.Label
	Friend WithEvents cmdRemplissageLameDAirAnnuler As DevComponents.DotNetBar.ButtonX
	Public WithEvents lblRemplissageLameDAir01 As System.Windows.Forms.Label
	Public WithEvents fraRemplissageLameDair As System.Windows.Forms.GroupBox
	Public WithEvents lblRemplissageLameDAir03 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents lblRemplissageLameDAir05 As System.Windows.Forms.Label
	Public WithEvents lblRemplissageLameDAir07 As System.Windows.Forms.Label
	Public WithEvents lblRemplissageLameDAir06 As System.Windows.Forms.Label
	Public WithEvents lblRemplissageLameDAir09 As System.Windows.Forms.Label
	Public WithEvents lblRemplissageLameDAir04 As System.Windows.Forms.Label
	Public WithEvents ToolTip2 As System.Windows.Forms.ToolTip
	Friend WithEvents cmdRemplissageLameDAirOk As DevComponents.DotNetBar.ButtonX
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRemplissageLameDAir_XPP50))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
Me.Slider02 = New AxComctlLib.AxSlider
Me.TxtPourcentage03 = New System.Windows.Forms.TextBox
Me.TxtPourcentage02 = New System.Windows.Forms.TextBox
Me.Slider00 = New AxComctlLib.AxSlider
Me.TxtPourcentage00 = New System.Windows.Forms.TextBox
Me.TxtPourcentage01 = New System.Windows.Forms.TextBox
Me.Slider01 = New AxComctlLib.AxSlider
Me.lblRemplissageLameDAir00 = New System.Windows.Forms.Label
Me.cmdRemplissageLameDAirAnnuler = New DevComponents.DotNetBar.ButtonX
Me.lblRemplissageLameDAir01 = New System.Windows.Forms.Label
Me.fraRemplissageLameDair = New System.Windows.Forms.GroupBox
Me.lblRemplissageLameDAir03 = New System.Windows.Forms.Label
Me.Line1 = New System.Windows.Forms.Label
Me.lblRemplissageLameDAir05 = New System.Windows.Forms.Label
Me.lblRemplissageLameDAir07 = New System.Windows.Forms.Label
Me.lblRemplissageLameDAir06 = New System.Windows.Forms.Label
Me.lblRemplissageLameDAir09 = New System.Windows.Forms.Label
Me.lblRemplissageLameDAir04 = New System.Windows.Forms.Label
Me.ToolTip2 = New System.Windows.Forms.ToolTip(components)
Me.cmdRemplissageLameDAirOk = New DevComponents.DotNetBar.ButtonX
CType(Me.Slider02, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Slider00, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Slider01, System.ComponentModel.ISupportInitialize).BeginInit()
Me.fraRemplissageLameDair.SuspendLayout()
Me.SuspendLayout()
'
'Slider02
'
Me.Slider02.Location = New System.Drawing.Point(184, 112)
Me.Slider02.Name = "Slider02"
Me.Slider02.OcxState = CType(resources.GetObject("Slider02.OcxState"), System.Windows.Forms.AxHost.State)
Me.Slider02.Size = New System.Drawing.Size(105, 33)
Me.Slider02.TabIndex = 5
'
'TxtPourcentage03
'
Me.TxtPourcentage03.AcceptsReturn = True
Me.TxtPourcentage03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TxtPourcentage03.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.TxtPourcentage03.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TxtPourcentage03.Enabled = False
Me.TxtPourcentage03.ForeColor = System.Drawing.Color.Black
Me.TxtPourcentage03.Location = New System.Drawing.Point(104, 160)
Me.TxtPourcentage03.MaxLength = 0
Me.TxtPourcentage03.Name = "TxtPourcentage03"
Me.TxtPourcentage03.ReadOnly = True
Me.TxtPourcentage03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TxtPourcentage03.Size = New System.Drawing.Size(41, 13)
Me.TxtPourcentage03.TabIndex = 17
Me.TxtPourcentage03.Text = "10"
Me.TxtPourcentage03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'TxtPourcentage02
'
Me.TxtPourcentage02.AcceptsReturn = True
Me.TxtPourcentage02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TxtPourcentage02.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.TxtPourcentage02.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TxtPourcentage02.ForeColor = System.Drawing.SystemColors.WindowText
Me.TxtPourcentage02.Location = New System.Drawing.Point(104, 112)
Me.TxtPourcentage02.MaxLength = 0
Me.TxtPourcentage02.Name = "TxtPourcentage02"
Me.TxtPourcentage02.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TxtPourcentage02.Size = New System.Drawing.Size(41, 13)
Me.TxtPourcentage02.TabIndex = 2
Me.TxtPourcentage02.Text = "0"
Me.TxtPourcentage02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'Slider00
'
Me.Slider00.Location = New System.Drawing.Point(194, 51)
Me.Slider00.Name = "Slider00"
Me.Slider00.OcxState = CType(resources.GetObject("Slider00.OcxState"), System.Windows.Forms.AxHost.State)
Me.Slider00.Size = New System.Drawing.Size(105, 33)
Me.Slider00.TabIndex = 128
'
'TxtPourcentage00
'
Me.TxtPourcentage00.AcceptsReturn = True
Me.TxtPourcentage00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TxtPourcentage00.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.TxtPourcentage00.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TxtPourcentage00.ForeColor = System.Drawing.SystemColors.WindowText
Me.TxtPourcentage00.Location = New System.Drawing.Point(104, 32)
Me.TxtPourcentage00.MaxLength = 0
Me.TxtPourcentage00.Name = "TxtPourcentage00"
Me.TxtPourcentage00.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TxtPourcentage00.Size = New System.Drawing.Size(41, 13)
Me.TxtPourcentage00.TabIndex = 0
Me.TxtPourcentage00.Text = "90"
Me.TxtPourcentage00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'TxtPourcentage01
'
Me.TxtPourcentage01.AcceptsReturn = True
Me.TxtPourcentage01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.TxtPourcentage01.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.TxtPourcentage01.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TxtPourcentage01.ForeColor = System.Drawing.SystemColors.WindowText
Me.TxtPourcentage01.Location = New System.Drawing.Point(104, 72)
Me.TxtPourcentage01.MaxLength = 0
Me.TxtPourcentage01.Name = "TxtPourcentage01"
Me.TxtPourcentage01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TxtPourcentage01.Size = New System.Drawing.Size(41, 13)
Me.TxtPourcentage01.TabIndex = 1
Me.TxtPourcentage01.Text = "0"
Me.TxtPourcentage01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'Slider01
'
Me.Slider01.Location = New System.Drawing.Point(184, 72)
Me.Slider01.Name = "Slider01"
Me.Slider01.OcxState = CType(resources.GetObject("Slider01.OcxState"), System.Windows.Forms.AxHost.State)
Me.Slider01.Size = New System.Drawing.Size(105, 33)
Me.Slider01.TabIndex = 4
'
'lblRemplissageLameDAir00
'
Me.lblRemplissageLameDAir00.BackColor = System.Drawing.Color.Transparent
Me.lblRemplissageLameDAir00.Cursor = System.Windows.Forms.Cursors.Default
Me.lblRemplissageLameDAir00.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRemplissageLameDAir00.Location = New System.Drawing.Point(32, 32)
Me.lblRemplissageLameDAir00.Name = "lblRemplissageLameDAir00"
Me.lblRemplissageLameDAir00.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblRemplissageLameDAir00.Size = New System.Drawing.Size(49, 17)
Me.lblRemplissageLameDAir00.TabIndex = 16
Me.lblRemplissageLameDAir00.Text = "Argon"
'
'cmdRemplissageLameDAirAnnuler
'
Me.cmdRemplissageLameDAirAnnuler.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.cmdRemplissageLameDAirAnnuler.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
Me.cmdRemplissageLameDAirAnnuler.Location = New System.Drawing.Point(114, 227)
Me.cmdRemplissageLameDAirAnnuler.Name = "cmdRemplissageLameDAirAnnuler"
Me.cmdRemplissageLameDAirAnnuler.Size = New System.Drawing.Size(89, 25)
Me.cmdRemplissageLameDAirAnnuler.TabIndex = 131
Me.cmdRemplissageLameDAirAnnuler.Text = "&Annuler"
'
'lblRemplissageLameDAir01
'
Me.lblRemplissageLameDAir01.BackColor = System.Drawing.Color.Transparent
Me.lblRemplissageLameDAir01.Cursor = System.Windows.Forms.Cursors.Default
Me.lblRemplissageLameDAir01.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRemplissageLameDAir01.Location = New System.Drawing.Point(32, 72)
Me.lblRemplissageLameDAir01.Name = "lblRemplissageLameDAir01"
Me.lblRemplissageLameDAir01.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblRemplissageLameDAir01.Size = New System.Drawing.Size(57, 17)
Me.lblRemplissageLameDAir01.TabIndex = 15
Me.lblRemplissageLameDAir01.Text = "Krypton"
'
'fraRemplissageLameDair
'
Me.fraRemplissageLameDair.BackColor = System.Drawing.Color.Transparent
Me.fraRemplissageLameDair.Controls.Add(Me.Slider02)
Me.fraRemplissageLameDair.Controls.Add(Me.TxtPourcentage03)
Me.fraRemplissageLameDair.Controls.Add(Me.TxtPourcentage02)
Me.fraRemplissageLameDair.Controls.Add(Me.TxtPourcentage00)
Me.fraRemplissageLameDair.Controls.Add(Me.TxtPourcentage01)
Me.fraRemplissageLameDair.Controls.Add(Me.Slider01)
Me.fraRemplissageLameDair.Controls.Add(Me.lblRemplissageLameDAir00)
Me.fraRemplissageLameDair.Controls.Add(Me.lblRemplissageLameDAir01)
Me.fraRemplissageLameDair.Controls.Add(Me.lblRemplissageLameDAir03)
Me.fraRemplissageLameDair.Controls.Add(Me.Line1)
Me.fraRemplissageLameDair.Controls.Add(Me.lblRemplissageLameDAir05)
Me.fraRemplissageLameDair.Controls.Add(Me.lblRemplissageLameDAir07)
Me.fraRemplissageLameDair.Controls.Add(Me.lblRemplissageLameDAir06)
Me.fraRemplissageLameDair.Controls.Add(Me.lblRemplissageLameDAir09)
Me.fraRemplissageLameDair.Controls.Add(Me.lblRemplissageLameDAir04)
Me.fraRemplissageLameDair.ForeColor = System.Drawing.SystemColors.ControlText
Me.fraRemplissageLameDair.Location = New System.Drawing.Point(10, 19)
Me.fraRemplissageLameDair.Name = "fraRemplissageLameDair"
Me.fraRemplissageLameDair.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.fraRemplissageLameDair.Size = New System.Drawing.Size(305, 193)
Me.fraRemplissageLameDair.TabIndex = 129
Me.fraRemplissageLameDair.TabStop = False
Me.fraRemplissageLameDair.Text = "Composition en gaz"
'
'lblRemplissageLameDAir03
'
Me.lblRemplissageLameDAir03.BackColor = System.Drawing.Color.Transparent
Me.lblRemplissageLameDAir03.Cursor = System.Windows.Forms.Cursors.Default
Me.lblRemplissageLameDAir03.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRemplissageLameDAir03.Location = New System.Drawing.Point(32, 112)
Me.lblRemplissageLameDAir03.Name = "lblRemplissageLameDAir03"
Me.lblRemplissageLameDAir03.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblRemplissageLameDAir03.Size = New System.Drawing.Size(49, 17)
Me.lblRemplissageLameDAir03.TabIndex = 14
Me.lblRemplissageLameDAir03.Text = "Xénon"
'
'Line1
'
Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
Me.Line1.Location = New System.Drawing.Point(32, 152)
Me.Line1.Name = "Line1"
Me.Line1.Size = New System.Drawing.Size(248, 1)
Me.Line1.TabIndex = 18
'
'lblRemplissageLameDAir05
'
Me.lblRemplissageLameDAir05.BackColor = System.Drawing.Color.Transparent
Me.lblRemplissageLameDAir05.Cursor = System.Windows.Forms.Cursors.Default
Me.lblRemplissageLameDAir05.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblRemplissageLameDAir05.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRemplissageLameDAir05.Location = New System.Drawing.Point(152, 32)
Me.lblRemplissageLameDAir05.Name = "lblRemplissageLameDAir05"
Me.lblRemplissageLameDAir05.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblRemplissageLameDAir05.Size = New System.Drawing.Size(25, 21)
Me.lblRemplissageLameDAir05.TabIndex = 13
Me.lblRemplissageLameDAir05.Text = "%"
Me.lblRemplissageLameDAir05.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'lblRemplissageLameDAir07
'
Me.lblRemplissageLameDAir07.BackColor = System.Drawing.Color.Transparent
Me.lblRemplissageLameDAir07.Cursor = System.Windows.Forms.Cursors.Default
Me.lblRemplissageLameDAir07.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblRemplissageLameDAir07.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRemplissageLameDAir07.Location = New System.Drawing.Point(152, 112)
Me.lblRemplissageLameDAir07.Name = "lblRemplissageLameDAir07"
Me.lblRemplissageLameDAir07.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblRemplissageLameDAir07.Size = New System.Drawing.Size(25, 21)
Me.lblRemplissageLameDAir07.TabIndex = 12
Me.lblRemplissageLameDAir07.Text = "%"
Me.lblRemplissageLameDAir07.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'lblRemplissageLameDAir06
'
Me.lblRemplissageLameDAir06.BackColor = System.Drawing.Color.Transparent
Me.lblRemplissageLameDAir06.Cursor = System.Windows.Forms.Cursors.Default
Me.lblRemplissageLameDAir06.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblRemplissageLameDAir06.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRemplissageLameDAir06.Location = New System.Drawing.Point(152, 72)
Me.lblRemplissageLameDAir06.Name = "lblRemplissageLameDAir06"
Me.lblRemplissageLameDAir06.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblRemplissageLameDAir06.Size = New System.Drawing.Size(25, 21)
Me.lblRemplissageLameDAir06.TabIndex = 11
Me.lblRemplissageLameDAir06.Text = "%"
Me.lblRemplissageLameDAir06.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'lblRemplissageLameDAir09
'
Me.lblRemplissageLameDAir09.BackColor = System.Drawing.Color.Transparent
Me.lblRemplissageLameDAir09.Cursor = System.Windows.Forms.Cursors.Default
Me.lblRemplissageLameDAir09.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblRemplissageLameDAir09.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRemplissageLameDAir09.Location = New System.Drawing.Point(152, 160)
Me.lblRemplissageLameDAir09.Name = "lblRemplissageLameDAir09"
Me.lblRemplissageLameDAir09.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblRemplissageLameDAir09.Size = New System.Drawing.Size(25, 21)
Me.lblRemplissageLameDAir09.TabIndex = 10
Me.lblRemplissageLameDAir09.Text = "%"
Me.lblRemplissageLameDAir09.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'lblRemplissageLameDAir04
'
Me.lblRemplissageLameDAir04.BackColor = System.Drawing.Color.Transparent
Me.lblRemplissageLameDAir04.Cursor = System.Windows.Forms.Cursors.Default
Me.lblRemplissageLameDAir04.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRemplissageLameDAir04.Location = New System.Drawing.Point(32, 160)
Me.lblRemplissageLameDAir04.Name = "lblRemplissageLameDAir04"
Me.lblRemplissageLameDAir04.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblRemplissageLameDAir04.Size = New System.Drawing.Size(41, 17)
Me.lblRemplissageLameDAir04.TabIndex = 9
Me.lblRemplissageLameDAir04.Text = "Air"
'
'cmdRemplissageLameDAirOk
'
Me.cmdRemplissageLameDAirOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.cmdRemplissageLameDAirOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
Me.cmdRemplissageLameDAirOk.Location = New System.Drawing.Point(225, 227)
Me.cmdRemplissageLameDAirOk.Name = "cmdRemplissageLameDAirOk"
Me.cmdRemplissageLameDAirOk.Size = New System.Drawing.Size(89, 25)
Me.cmdRemplissageLameDAirOk.TabIndex = 130
Me.cmdRemplissageLameDAirOk.Text = "&Ok"
'
'frmRemplissageLameDAir_XPP50
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
Me.ClientSize = New System.Drawing.Size(324, 270)
Me.Controls.Add(Me.Slider00)
Me.Controls.Add(Me.cmdRemplissageLameDAirAnnuler)
Me.Controls.Add(Me.fraRemplissageLameDair)
Me.Controls.Add(Me.cmdRemplissageLameDAirOk)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(3, 22)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmRemplissageLameDAir_XPP50"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Remplissage Lame D'air"
CType(Me.Slider02, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Slider00, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Slider01, System.ComponentModel.ISupportInitialize).EndInit()
Me.fraRemplissageLameDair.ResumeLayout(False)
Me.fraRemplissageLameDair.PerformLayout()
Me.ResumeLayout(False)

End Sub
#End Region 
End Class
