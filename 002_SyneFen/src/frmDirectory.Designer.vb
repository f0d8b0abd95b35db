<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmDirectory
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
	Public WithEvents TextCond As System.Windows.Forms.TextBox
    Public WithEvents FileCond As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents DirCond As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
    Public WithEvents DriveCond As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Public WithEvents Command1 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDirectory))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextCond = New System.Windows.Forms.TextBox
        Me.FileCond = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.DirCond = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
        Me.DriveCond = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.Command1 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Command1_01 = New DevComponents.DotNetBar.ButtonX
        Me.Command1_00 = New DevComponents.DotNetBar.ButtonX
        CType(Me.Command1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextCond
        '
        Me.TextCond.AcceptsReturn = True
        Me.TextCond.BackColor = System.Drawing.SystemColors.Window
        Me.TextCond.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextCond.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextCond.Location = New System.Drawing.Point(16, 160)
        Me.TextCond.MaxLength = 0
        Me.TextCond.Name = "TextCond"
        Me.TextCond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextCond.Size = New System.Drawing.Size(401, 20)
        Me.TextCond.TabIndex = 3
        '
        'FileCond
        '
        Me.FileCond.BackColor = System.Drawing.SystemColors.Window
        Me.FileCond.Cursor = System.Windows.Forms.Cursors.Default
        Me.FileCond.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FileCond.FormattingEnabled = True
        Me.FileCond.Location = New System.Drawing.Point(192, 8)
        Me.FileCond.Name = "FileCond"
        Me.FileCond.Pattern = "*.*"
        Me.FileCond.Size = New System.Drawing.Size(225, 147)
        Me.FileCond.TabIndex = 2
        '
        'DirCond
        '
        Me.DirCond.BackColor = System.Drawing.SystemColors.Window
        Me.DirCond.Cursor = System.Windows.Forms.Cursors.Default
        Me.DirCond.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DirCond.FormattingEnabled = True
        Me.DirCond.IntegralHeight = False
        Me.DirCond.Location = New System.Drawing.Point(16, 32)
        Me.DirCond.Name = "DirCond"
        Me.DirCond.Size = New System.Drawing.Size(161, 126)
        Me.DirCond.TabIndex = 1
        '
        'DriveCond
        '
        Me.DriveCond.BackColor = System.Drawing.SystemColors.Window
        Me.DriveCond.Cursor = System.Windows.Forms.Cursors.Default
        Me.DriveCond.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DriveCond.FormattingEnabled = True
        Me.DriveCond.Location = New System.Drawing.Point(16, 8)
        Me.DriveCond.Name = "DriveCond"
        Me.DriveCond.Size = New System.Drawing.Size(161, 21)
        Me.DriveCond.TabIndex = 0
        '
        'Command1_01
        '
        Me.Command1_01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Command1_01.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.Command1_01.Location = New System.Drawing.Point(192, 184)
        Me.Command1_01.Name = "Command1_01"
        Me.Command1_01.Size = New System.Drawing.Size(97, 25)
        Me.Command1_01.TabIndex = 99
        Me.Command1_01.Text = "Annuler"
        '
        'Command1_00
        '
        Me.Command1_00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Command1_00.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.Command1_00.Location = New System.Drawing.Point(320, 184)
        Me.Command1_00.Name = "Command1_00"
        Me.Command1_00.Size = New System.Drawing.Size(97, 25)
        Me.Command1_00.TabIndex = 100
        Me.Command1_00.Text = "Enregistrer"
        '
        'frmDirectory
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(434, 221)
        Me.Controls.Add(Me.Command1_00)
        Me.Controls.Add(Me.Command1_01)
        Me.Controls.Add(Me.TextCond)
        Me.Controls.Add(Me.FileCond)
        Me.Controls.Add(Me.DirCond)
        Me.Controls.Add(Me.DriveCond)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "frmDirectory"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "  "
        CType(Me.Command1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Command1_01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Command1_00 As DevComponents.DotNetBar.ButtonX
#End Region
End Class
