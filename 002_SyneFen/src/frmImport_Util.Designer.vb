Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmImport_Util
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
	Public WithEvents FilImport As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents dirImport As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
	Public WithEvents drvImport As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
	Public WithEvents fraImport As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImport_Util))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraImport = New System.Windows.Forms.GroupBox
        Me.FilImport = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.dirImport = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
        Me.drvImport = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.cmdImport01 = New DevComponents.DotNetBar.ButtonX
        Me.cmdImport00 = New DevComponents.DotNetBar.ButtonX
        Me.fraImport.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraImport
        '
        Me.fraImport.BackColor = System.Drawing.Color.Transparent
        Me.fraImport.Controls.Add(Me.FilImport)
        Me.fraImport.Controls.Add(Me.dirImport)
        Me.fraImport.Controls.Add(Me.drvImport)
        Me.fraImport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraImport.Location = New System.Drawing.Point(8, 8)
        Me.fraImport.Name = "fraImport"
        Me.fraImport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraImport.Size = New System.Drawing.Size(321, 273)
        Me.fraImport.TabIndex = 0
        Me.fraImport.TabStop = False
        Me.fraImport.Text = "Localisation du fichier à importer"
        '
        'FilImport
        '
        Me.FilImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FilImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.FilImport.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FilImport.FormattingEnabled = True
        Me.FilImport.Location = New System.Drawing.Point(16, 160)
        Me.FilImport.Name = "FilImport"
        Me.FilImport.Pattern = "*.*"
        Me.FilImport.Size = New System.Drawing.Size(289, 95)
        Me.FilImport.TabIndex = 3
        '
        'dirImport
        '
        Me.dirImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.dirImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.dirImport.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dirImport.FormattingEnabled = True
        Me.dirImport.IntegralHeight = False
        Me.dirImport.Location = New System.Drawing.Point(16, 56)
        Me.dirImport.Name = "dirImport"
        Me.dirImport.Size = New System.Drawing.Size(289, 96)
        Me.dirImport.TabIndex = 2
        '
        'drvImport
        '
        Me.drvImport.BackColor = System.Drawing.SystemColors.Window
        Me.drvImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.drvImport.ForeColor = System.Drawing.SystemColors.WindowText
        Me.drvImport.FormattingEnabled = True
        Me.drvImport.Location = New System.Drawing.Point(16, 24)
        Me.drvImport.Name = "drvImport"
        Me.drvImport.Size = New System.Drawing.Size(289, 21)
        Me.drvImport.TabIndex = 1
        '
        'cmdImport01
        '
        Me.cmdImport01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdImport01.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdImport01.Location = New System.Drawing.Point(136, 287)
        Me.cmdImport01.Name = "cmdImport01"
        Me.cmdImport01.Size = New System.Drawing.Size(89, 25)
        Me.cmdImport01.TabIndex = 105
        Me.cmdImport01.Text = "&Annuler"
        '
        'cmdImport00
        '
        Me.cmdImport00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdImport00.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdImport00.Location = New System.Drawing.Point(231, 287)
        Me.cmdImport00.Name = "cmdImport00"
        Me.cmdImport00.Size = New System.Drawing.Size(89, 25)
        Me.cmdImport00.TabIndex = 106
        Me.cmdImport00.Text = "&Suivant"
        '
        'frmImport_Util
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(334, 318)
        Me.Controls.Add(Me.cmdImport00)
        Me.Controls.Add(Me.cmdImport01)
        Me.Controls.Add(Me.fraImport)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImport_Util"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Importer vers la base Utilisateur"
        Me.fraImport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdImport01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdImport00 As DevComponents.DotNetBar.ButtonX
#End Region 
End Class
