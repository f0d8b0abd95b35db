Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImport_Util1
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.  Ne pas la modifier à l'aide de l'éditeur de code.
	Friend WithEvents cmdImport1_01 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdImport1_00 As DevComponents.DotNetBar.ButtonX
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public SaveAsDialog2Open As System.Windows.Forms.OpenFileDialog
    Public SaveAsDialog2Save As System.Windows.Forms.SaveFileDialog
    Public SaveAsDialog2Font As System.Windows.Forms.FontDialog
    Public SaveAsDialog2Color As System.Windows.Forms.ColorDialog
    Public SaveAsDialog2Print As System.Windows.Forms.PrintDialog
    Public WithEvents TxtImport As System.Windows.Forms.TextBox
    Public WithEvents dirImport2 As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
    Public WithEvents cboImport_Util01 As System.Windows.Forms.ComboBox
    Public WithEvents cboImport_Util00 As System.Windows.Forms.ComboBox
    Public WithEvents LblImport As System.Windows.Forms.Label
    Public WithEvents Label1_01 As System.Windows.Forms.Label
    Public WithEvents Label1_00 As System.Windows.Forms.Label
    Public WithEvents fraImport_Util As System.Windows.Forms.GroupBox
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImport_Util1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraImport_Util = New System.Windows.Forms.GroupBox()
        Me.TxtImport = New System.Windows.Forms.TextBox()
        Me.dirImport2 = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox()
        Me.cboImport_Util01 = New System.Windows.Forms.ComboBox()
        Me.cboImport_Util00 = New System.Windows.Forms.ComboBox()
        Me.LblImport = New System.Windows.Forms.Label()
        Me.Label1_01 = New System.Windows.Forms.Label()
        Me.Label1_00 = New System.Windows.Forms.Label()
        Me.SaveAsDialog2Open = New System.Windows.Forms.OpenFileDialog()
        Me.SaveAsDialog2Save = New System.Windows.Forms.SaveFileDialog()
        Me.SaveAsDialog2Font = New System.Windows.Forms.FontDialog()
        Me.SaveAsDialog2Color = New System.Windows.Forms.ColorDialog()
        Me.SaveAsDialog2Print = New System.Windows.Forms.PrintDialog()
        Me.cmdImport1_01 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdImport1_00 = New DevComponents.DotNetBar.ButtonX()
        Me.fraImport_Util.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraImport_Util
        '
        Me.fraImport_Util.BackColor = System.Drawing.Color.Transparent
        Me.fraImport_Util.Controls.Add(Me.TxtImport)
        Me.fraImport_Util.Controls.Add(Me.dirImport2)
        Me.fraImport_Util.Controls.Add(Me.cboImport_Util01)
        Me.fraImport_Util.Controls.Add(Me.cboImport_Util00)
        Me.fraImport_Util.Controls.Add(Me.LblImport)
        Me.fraImport_Util.Controls.Add(Me.Label1_01)
        Me.fraImport_Util.Controls.Add(Me.Label1_00)
        Me.fraImport_Util.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraImport_Util.Location = New System.Drawing.Point(8, 8)
        Me.fraImport_Util.Name = "fraImport_Util"
        Me.fraImport_Util.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraImport_Util.Size = New System.Drawing.Size(361, 313)
        Me.fraImport_Util.TabIndex = 0
        Me.fraImport_Util.TabStop = False
        Me.fraImport_Util.Text = " Action sur la base utilisateur principale :"
        '
        'TxtImport
        '
        Me.TxtImport.AcceptsReturn = True
        Me.TxtImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtImport.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtImport.Enabled = False
        Me.TxtImport.ForeColor = System.Drawing.Color.Black
        Me.TxtImport.Location = New System.Drawing.Point(48, 264)
        Me.TxtImport.MaxLength = 0
        Me.TxtImport.Name = "TxtImport"
        Me.TxtImport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtImport.Size = New System.Drawing.Size(265, 20)
        Me.TxtImport.TabIndex = 10
        '
        'dirImport2
        '
        Me.dirImport2.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.dirImport2.Cursor = System.Windows.Forms.Cursors.Default
        Me.dirImport2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dirImport2.FormattingEnabled = True
        Me.dirImport2.IntegralHeight = False
        Me.dirImport2.Location = New System.Drawing.Point(48, 192)
        Me.dirImport2.Name = "dirImport2"
        Me.dirImport2.Size = New System.Drawing.Size(265, 51)
        Me.dirImport2.TabIndex = 8
        '
        'cboImport_Util01
        '
        Me.cboImport_Util01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboImport_Util01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboImport_Util01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboImport_Util01.Location = New System.Drawing.Point(48, 120)
        Me.cboImport_Util01.Name = "cboImport_Util01"
        Me.cboImport_Util01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboImport_Util01.Size = New System.Drawing.Size(265, 21)
        Me.cboImport_Util01.TabIndex = 6
        '
        'cboImport_Util00
        '
        Me.cboImport_Util00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboImport_Util00.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboImport_Util00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboImport_Util00.Location = New System.Drawing.Point(48, 56)
        Me.cboImport_Util00.Name = "cboImport_Util00"
        Me.cboImport_Util00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboImport_Util00.Size = New System.Drawing.Size(265, 21)
        Me.cboImport_Util00.TabIndex = 4
        '
        'LblImport
        '
        Me.LblImport.BackColor = System.Drawing.Color.Transparent
        Me.LblImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblImport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImport.Location = New System.Drawing.Point(16, 168)
        Me.LblImport.Name = "LblImport"
        Me.LblImport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblImport.Size = New System.Drawing.Size(297, 25)
        Me.LblImport.TabIndex = 9
        Me.LblImport.Text = "Sélectionner le répertoire de destination :"
        '
        'Label1_01
        '
        Me.Label1_01.BackColor = System.Drawing.Color.Transparent
        Me.Label1_01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_01.Location = New System.Drawing.Point(16, 96)
        Me.Label1_01.Name = "Label1_01"
        Me.Label1_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_01.Size = New System.Drawing.Size(265, 25)
        Me.Label1_01.TabIndex = 7
        Me.Label1_01.Text = "Action sur la base:"
        '
        'Label1_00
        '
        Me.Label1_00.BackColor = System.Drawing.Color.Transparent
        Me.Label1_00.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_00.Location = New System.Drawing.Point(16, 32)
        Me.Label1_00.Name = "Label1_00"
        Me.Label1_00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_00.Size = New System.Drawing.Size(265, 25)
        Me.Label1_00.TabIndex = 5
        Me.Label1_00.Text = "Base concernée par l'import :"
        '
        'SaveAsDialog2Font
        '
        Me.SaveAsDialog2Font.Color = System.Drawing.SystemColors.ControlText
        '
        'cmdImport1_01
        '
        Me.cmdImport1_01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdImport1_01.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdImport1_01.Location = New System.Drawing.Point(250, 327)
        Me.cmdImport1_01.Name = "cmdImport1_01"
        Me.cmdImport1_01.Size = New System.Drawing.Size(89, 25)
        Me.cmdImport1_01.TabIndex = 107
        Me.cmdImport1_01.Text = "&Ok"
        '
        'cmdImport1_00
        '
        Me.cmdImport1_00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdImport1_00.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdImport1_00.Location = New System.Drawing.Point(145, 327)
        Me.cmdImport1_00.Name = "cmdImport1_00"
        Me.cmdImport1_00.Size = New System.Drawing.Size(89, 25)
        Me.cmdImport1_00.TabIndex = 107
        Me.cmdImport1_00.Text = "&Précédent"
        '
        'frmImport_Util1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(378, 364)
        Me.Controls.Add(Me.cmdImport1_00)
        Me.Controls.Add(Me.cmdImport1_01)
        Me.Controls.Add(Me.fraImport_Util)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImport_Util1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Importer Vers"
        Me.fraImport_Util.ResumeLayout(False)
        Me.fraImport_Util.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
