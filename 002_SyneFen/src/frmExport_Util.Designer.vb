<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmExport_Util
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
	Public WithEvents FilImport2 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents DirImport3 As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
	Public WithEvents fraImport_Export_Util As System.Windows.Forms.GroupBox
	Public saveAsDialog_Imp_ExpOpen As System.Windows.Forms.OpenFileDialog
	Public saveAsDialog_Imp_ExpSave As System.Windows.Forms.SaveFileDialog
	Public saveAsDialog_Imp_ExpFont As System.Windows.Forms.FontDialog
	Public saveAsDialog_Imp_ExpColor As System.Windows.Forms.ColorDialog
	Public saveAsDialog_Imp_ExpPrint As System.Windows.Forms.PrintDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExport_Util))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraImport_Export_Util = New System.Windows.Forms.GroupBox
        Me.FilImport2 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.DirImport3 = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
        Me.saveAsDialog_Imp_ExpOpen = New System.Windows.Forms.OpenFileDialog
        Me.saveAsDialog_Imp_ExpSave = New System.Windows.Forms.SaveFileDialog
        Me.saveAsDialog_Imp_ExpFont = New System.Windows.Forms.FontDialog
        Me.saveAsDialog_Imp_ExpColor = New System.Windows.Forms.ColorDialog
        Me.saveAsDialog_Imp_ExpPrint = New System.Windows.Forms.PrintDialog
        Me.cmdImport_Export01 = New DevComponents.DotNetBar.ButtonX
        Me.cmdImport_Export00 = New DevComponents.DotNetBar.ButtonX
        Me.fraImport_Export_Util.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraImport_Export_Util
        '
        Me.fraImport_Export_Util.BackColor = System.Drawing.Color.Transparent
        Me.fraImport_Export_Util.Controls.Add(Me.FilImport2)
        Me.fraImport_Export_Util.Controls.Add(Me.DirImport3)
        Me.fraImport_Export_Util.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraImport_Export_Util.Location = New System.Drawing.Point(8, 16)
        Me.fraImport_Export_Util.Name = "fraImport_Export_Util"
        Me.fraImport_Export_Util.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraImport_Export_Util.Size = New System.Drawing.Size(321, 217)
        Me.fraImport_Export_Util.TabIndex = 3
        Me.fraImport_Export_Util.TabStop = False
        Me.fraImport_Export_Util.Text = "Fichier à Exporter"
        '
        'FilImport2
        '
        Me.FilImport2.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FilImport2.Cursor = System.Windows.Forms.Cursors.Default
        Me.FilImport2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FilImport2.FormattingEnabled = True
        Me.FilImport2.Location = New System.Drawing.Point(64, 152)
        Me.FilImport2.Name = "FilImport2"
        Me.FilImport2.Pattern = "*.*"
        Me.FilImport2.Size = New System.Drawing.Size(225, 43)
        Me.FilImport2.TabIndex = 5
        '
        'DirImport3
        '
        Me.DirImport3.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.DirImport3.Cursor = System.Windows.Forms.Cursors.Default
        Me.DirImport3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DirImport3.FormattingEnabled = True
        Me.DirImport3.IntegralHeight = False
        Me.DirImport3.Location = New System.Drawing.Point(64, 40)
        Me.DirImport3.Name = "DirImport3"
        Me.DirImport3.Size = New System.Drawing.Size(225, 96)
        Me.DirImport3.TabIndex = 4
        '
        'saveAsDialog_Imp_ExpFont
        '
        Me.saveAsDialog_Imp_ExpFont.Color = System.Drawing.SystemColors.ControlText
        '
        'cmdImport_Export01
        '
        Me.cmdImport_Export01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdImport_Export01.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdImport_Export01.Location = New System.Drawing.Point(129, 239)
        Me.cmdImport_Export01.Name = "cmdImport_Export01"
        Me.cmdImport_Export01.Size = New System.Drawing.Size(89, 25)
        Me.cmdImport_Export01.TabIndex = 103
        Me.cmdImport_Export01.Text = "&Annuler"
        '
        'cmdImport_Export00
        '
        Me.cmdImport_Export00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdImport_Export00.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdImport_Export00.Location = New System.Drawing.Point(224, 239)
        Me.cmdImport_Export00.Name = "cmdImport_Export00"
        Me.cmdImport_Export00.Size = New System.Drawing.Size(89, 25)
        Me.cmdImport_Export00.TabIndex = 104
        Me.cmdImport_Export00.Text = "&Suivant"
        '
        'frmExport_Util
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(342, 272)
        Me.Controls.Add(Me.cmdImport_Export01)
        Me.Controls.Add(Me.cmdImport_Export00)
        Me.Controls.Add(Me.fraImport_Export_Util)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExport_Util"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Tag = " "
        Me.Text = " Exporter la base Utilisateur"
        Me.fraImport_Export_Util.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdImport_Export01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdImport_Export00 As DevComponents.DotNetBar.ButtonX
#End Region 
End Class
