' Declares a Windows Forms form's controls (three labels, a group box, four DevComponents ButtonX
' buttons, a tooltip, and a context menu with copy, paste and insert items) plus a few private
' fields. The constructor builds the controls through InitializeComponent, and Dispose releases
' the designer's component container before the base form.
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.PresentationColor
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmSaisieDuStore
    Inherits System.Windows.Forms.Form
#Region "Code généré par le Concepteur Windows Form "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
    End Sub
    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, not when Disposing is
        ' False during finalization.
        If Disposing Then
            ' The components container may be Nothing, so this check avoids calling Dispose on a
            ' null reference.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed in both cases, always after the components.
        MyBase.Dispose(Disposing)
    End Sub
    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents lblStore02 As System.Windows.Forms.Label
    Public WithEvents lblStore01 As System.Windows.Forms.Label
    Public WithEvents lblStore00 As System.Windows.Forms.Label
    Public WithEvents fraSaisieDuStore00 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSaisieDuStore00 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuStore03 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuStore01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents mnuCopyPaste As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuCopyGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasteGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInsertGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdSaisieDuStore04 As DevComponents.DotNetBar.ButtonX
#End Region
    #Region "Déclaration"
    Public SV_hexColor As String
    Dim Save_Local As String
    Dim file_Name As String
    Dim NumFic_util As Short
    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so this holds 21 strings, indices 0 through 20.
    ''' </summary>
    Dim array_ColorVene(20) As String
    #End Region
End Class
