' Designer-side half of a form that declares four numbered buttons, a context menu with copy,
' paste and insert items, and several state fields. The constructor builds the controls, and
' Dispose releases them.
Imports DevComponents.DotNetBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSaisieDuStore_XPP50
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in the rest of this partial class attach to these controls through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents cmdSaisieDuStore01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuStore03 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents mnuCopyGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdSaisieDuStore00 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents mnuCopyPaste As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuPasteGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInsertGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdSaisieDuStore04 As DevComponents.DotNetBar.ButtonX

    '##########################################################################
    '# Variables Globales pour le Calcul et la saisie manuel du Code HTML
    '##########################################################################
    Public SV_hexColor As String

    '##########################################################################
    '# variables pour le dll
    '##########################################################################
    Private Save_Local As String
    Private file_Name As String

    Private NumFic_util As Short
    ''' <summary>
    ''' New String(20) sets an upper bound of 20, so the array has 21 slots (indices 0 through 20),
    ''' each Nothing until assigned.
    ''' </summary>
    Private array_ColorVene() As String = New String(20) {}

    ''' <summary>
    ''' These controls exist only after InitializeComponent returns, so any code that uses them must
    ''' run after it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose, and only if it was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last, so the form's own resources are released after the container's
        ' components.
        MyBase.Dispose(disposing)
    End Sub

End Class
