<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaisieDuStoreToile
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents ComboCertif As System.Windows.Forms.ComboBox
    Public WithEvents Text1_03 As System.Windows.Forms.TextBox
    Public WithEvents Text1_02 As System.Windows.Forms.TextBox
    Public WithEvents Text1_01 As System.Windows.Forms.TextBox
    Public WithEvents cboGamme As System.Windows.Forms.ComboBox
    Public WithEvents cboFabricant As System.Windows.Forms.ComboBox
    Public WithEvents txtStore02 As System.Windows.Forms.TextBox
    Public WithEvents LabelStoreNew04 As System.Windows.Forms.Label
    Public WithEvents LabelStoreNew03 As System.Windows.Forms.Label
    Public WithEvents LabelStoreNew02 As System.Windows.Forms.Label
    Public WithEvents LabelStoreNew01 As System.Windows.Forms.Label
    Public WithEvents LabelStoreNew00 As System.Windows.Forms.Label
    Public WithEvents lblStore04 As System.Windows.Forms.Label
    Public WithEvents lblStore05 As System.Windows.Forms.Label
    Public WithEvents lblStore02 As System.Windows.Forms.Label
    Public WithEvents lblStore01 As System.Windows.Forms.Label
    Public WithEvents lblStore00 As System.Windows.Forms.Label
    Public WithEvents fraSaisieDuStore00 As System.Windows.Forms.GroupBox
    Public WithEvents txtStore14 As System.Windows.Forms.TextBox
    Public WithEvents txtStore13 As System.Windows.Forms.TextBox
    Public WithEvents txtStore12 As System.Windows.Forms.TextBox
    Public WithEvents txtStore11 As System.Windows.Forms.TextBox
    Public WithEvents txtStore10 As System.Windows.Forms.TextBox
    Public WithEvents txtStore09 As System.Windows.Forms.TextBox
    Public WithEvents txtStore08 As System.Windows.Forms.TextBox
    Public WithEvents txtStore07 As System.Windows.Forms.TextBox
    Public WithEvents txtStore06 As System.Windows.Forms.TextBox
    Public WithEvents txtStore05 As System.Windows.Forms.TextBox
    Public WithEvents txtStore04 As System.Windows.Forms.TextBox
    Public WithEvents txtStore03 As System.Windows.Forms.TextBox
    Public WithEvents lblStore20 As System.Windows.Forms.Label
    Public WithEvents lblStore19 As System.Windows.Forms.Label
    Public WithEvents lblStore18 As System.Windows.Forms.Label
    Public WithEvents lblStore17 As System.Windows.Forms.Label
    Public WithEvents lblStore16 As System.Windows.Forms.Label
    Public WithEvents lblStore15 As System.Windows.Forms.Label
    Public WithEvents lblStore14 As System.Windows.Forms.Label
    Friend WithEvents cmdSaisieDuStore00 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuStore03 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuStore01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbnNanomet As System.Windows.Forms.RadioButton
    Friend WithEvents rbnMicromet As System.Windows.Forms.RadioButton
    Friend WithEvents dgvDesDataSpectral As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents mnuCopyPaste As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuCopyGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasteGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInsertGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCalcul As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cdmBrowseDB As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdSaisieDuStore02 As DevComponents.DotNetBar.ButtonX
End Class
