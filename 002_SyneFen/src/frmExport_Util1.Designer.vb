<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmExport_Util1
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
	Public SaveAsDialog3Open As System.Windows.Forms.OpenFileDialog
	Public SaveAsDialog3Save As System.Windows.Forms.SaveFileDialog
	Public SaveAsDialog3Font As System.Windows.Forms.FontDialog
	Public SaveAsDialog3Color As System.Windows.Forms.ColorDialog
	Public SaveAsDialog3Print As System.Windows.Forms.PrintDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExport_Util1))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
Me.fraImport_Export_1 = New System.Windows.Forms.GroupBox
Me.drvImp_Export = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
Me.dirImp_Export = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
Me.SaveAsDialog3Open = New System.Windows.Forms.OpenFileDialog
Me.SaveAsDialog3Save = New System.Windows.Forms.SaveFileDialog
Me.SaveAsDialog3Font = New System.Windows.Forms.FontDialog
Me.SaveAsDialog3Color = New System.Windows.Forms.ColorDialog
Me.SaveAsDialog3Print = New System.Windows.Forms.PrintDialog
Me.cmdImp_Export_1 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
Me.cmdImp_Export_1_00 = New DevComponents.DotNetBar.ButtonX
Me.cmdImp_Export_1_01 = New DevComponents.DotNetBar.ButtonX
Me.fraImport_Export_1.SuspendLayout()
CType(Me.cmdImp_Export_1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'fraImport_Export_1
'
Me.fraImport_Export_1.BackColor = System.Drawing.Color.Transparent
Me.fraImport_Export_1.Controls.Add(Me.drvImp_Export)
Me.fraImport_Export_1.Controls.Add(Me.dirImp_Export)
Me.fraImport_Export_1.ForeColor = System.Drawing.SystemColors.ControlText
Me.fraImport_Export_1.Location = New System.Drawing.Point(16, 16)
Me.fraImport_Export_1.Name = "fraImport_Export_1"
Me.fraImport_Export_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.fraImport_Export_1.Size = New System.Drawing.Size(313, 201)
Me.fraImport_Export_1.TabIndex = 0
Me.fraImport_Export_1.TabStop = False
Me.fraImport_Export_1.Text = "Répertoire de destination"
'
'drvImp_Export
'
Me.drvImp_Export.BackColor = System.Drawing.SystemColors.Window
Me.drvImp_Export.Cursor = System.Windows.Forms.Cursors.Default
Me.drvImp_Export.ForeColor = System.Drawing.SystemColors.WindowText
Me.drvImp_Export.FormattingEnabled = True
Me.drvImp_Export.Location = New System.Drawing.Point(32, 32)
Me.drvImp_Export.Name = "drvImp_Export"
Me.drvImp_Export.Size = New System.Drawing.Size(265, 21)
Me.drvImp_Export.TabIndex = 2
'
'dirImp_Export
'
Me.dirImp_Export.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
Me.dirImp_Export.Cursor = System.Windows.Forms.Cursors.Default
Me.dirImp_Export.ForeColor = System.Drawing.SystemColors.WindowText
Me.dirImp_Export.FormattingEnabled = True
Me.dirImp_Export.IntegralHeight = False
Me.dirImp_Export.Location = New System.Drawing.Point(32, 64)
Me.dirImp_Export.Name = "dirImp_Export"
Me.dirImp_Export.Size = New System.Drawing.Size(265, 111)
Me.dirImp_Export.TabIndex = 1
'
'SaveAsDialog3Font
'
Me.SaveAsDialog3Font.Color = System.Drawing.SystemColors.ControlText
'
'cmdImp_Export_1_00
'
Me.cmdImp_Export_1_00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.cmdImp_Export_1_00.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
Me.cmdImp_Export_1_00.Location = New System.Drawing.Point(137, 224)
Me.cmdImp_Export_1_00.Name = "cmdImp_Export_1_00"
Me.cmdImp_Export_1_00.Size = New System.Drawing.Size(89, 25)
Me.cmdImp_Export_1_00.TabIndex = 102
Me.cmdImp_Export_1_00.Text = "&Précédent"
'
'cmdImp_Export_1_01
'
Me.cmdImp_Export_1_01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.cmdImp_Export_1_01.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
Me.cmdImp_Export_1_01.Location = New System.Drawing.Point(240, 223)
Me.cmdImp_Export_1_01.Name = "cmdImp_Export_1_01"
Me.cmdImp_Export_1_01.Size = New System.Drawing.Size(89, 25)
Me.cmdImp_Export_1_01.TabIndex = 102
Me.cmdImp_Export_1_01.Text = "&OK"
'
'frmExport_Util1
'
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
Me.ClientSize = New System.Drawing.Size(345, 258)
Me.Controls.Add(Me.cmdImp_Export_1_01)
Me.Controls.Add(Me.fraImport_Export_1)
Me.Controls.Add(Me.cmdImp_Export_1_00)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(3, 22)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmExport_Util1"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Text = "Exporter Vers"
Me.fraImport_Export_1.ResumeLayout(False)
CType(Me.cmdImp_Export_1, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
	Public WithEvents drvImp_Export As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
	Public WithEvents dirImp_Export As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
	Public WithEvents fraImport_Export_1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdImp_Export_1 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Friend WithEvents cmdImp_Export_1_01 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdImp_Export_1_00 As DevComponents.DotNetBar.ButtonX
#End Region
End Class
