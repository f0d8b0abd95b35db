' Declares a Windows Forms dialog with combo boxes, a group of twelve indexed text boxes, numbered
' labels, DotNetBar buttons and the private state that its code works on. The constructor builds
' every control through InitializeComponent, and Dispose releases the component container when the
' form is closed. The private fields below the region hold index counters, a two-dimensional
' object table, line-number arrays, edit identifiers, a record of the nested Vitrages type and a
' call-mode flag. Option Strict Off permits late-bound member access and implicit narrowing
' conversions, which matters for the Object-typed table.
Option Strict Off
Option Explicit On

Imports ClassLibrary1.ClsNomFonction
Imports DevComponents.DotNetBar
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmSaisieDuVitrage
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Every WithEvents control field stays Nothing until InitializeComponent assigns it, so no
    ''' control may be touched before this call. Handlers declared with Handles clauses are attached
    ''' only at that assignment.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on an explicit dispose. On the finalizer path,
        ' Disposing is False and they are skipped, because they may already have been finalized.
        If Disposing Then
            ' components stays Nothing when no control on the form needed a container, so the
            ' check avoids a NullReferenceException.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs last, so the container's components are released before the form's
        ' own handle and child controls.
        MyBase.Dispose(Disposing)
    End Sub
    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Public WithEvents controls can be reached and re-bound from outside the form, and assigning
    ''' a new instance moves its Handles-bound events to that instance.
    ''' </summary>
    Public WithEvents cboEpaisseur As System.Windows.Forms.ComboBox
    Public WithEvents txtComposition As System.Windows.Forms.TextBox
    Public WithEvents cboGamme As System.Windows.Forms.ComboBox
    Public WithEvents lblSaisieDuVitrage03 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage02 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage01 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage00 As System.Windows.Forms.Label
    Public WithEvents fraSaisieDuVitrage00 As System.Windows.Forms.GroupBox
    Public WithEvents txtSaisie_Vitrage00 As System.Windows.Forms.TextBox
    Public WithEvents txtSaisie_Vitrage01 As System.Windows.Forms.TextBox
    Public WithEvents txtSaisie_Vitrage02 As System.Windows.Forms.TextBox
    Public WithEvents txtSaisie_Vitrage03 As System.Windows.Forms.TextBox
    Public WithEvents txtSaisie_Vitrage04 As System.Windows.Forms.TextBox
    Public WithEvents txtSaisie_Vitrage05 As System.Windows.Forms.TextBox
    Public WithEvents txtSaisie_Vitrage06 As System.Windows.Forms.TextBox
    Public WithEvents txtSaisie_Vitrage07 As System.Windows.Forms.TextBox
    Public WithEvents txtSaisie_Vitrage08 As System.Windows.Forms.TextBox
    Public WithEvents txtSaisie_Vitrage09 As System.Windows.Forms.TextBox
    Public WithEvents txtSaisie_Vitrage10 As System.Windows.Forms.TextBox
    Public WithEvents txtSaisie_Vitrage11 As System.Windows.Forms.TextBox
    Public WithEvents lblSaisieDuVitrage05 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage17 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage16 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage15 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage14 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage13 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage28 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage27 As System.Windows.Forms.Label
    Public WithEvents Lab_Car14 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage26 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage25 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage12 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage11 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage10 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage09 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage08 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage07 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage04 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage06 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage18 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage19 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage20 As System.Windows.Forms.Label
    Public WithEvents lblSaisieDuVitrage21 As System.Windows.Forms.Label
    ''' <summary>
    ''' The DotNetBar buttons are Friend, so only code in this assembly can reach them, unlike the
    ''' Public standard controls above.
    ''' </summary>
    Friend WithEvents cmdSaisieDuVitrage01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuVitrage00 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuVitrage03 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuVitrage04 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuVitrage05 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuVitrage06 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
#End Region

    ''' <summary>
    ''' A Byte holds only values from 0 to 255. Under Option Strict Off, assigning a larger value
    ''' compiles but raises an OverflowException at run time.
    ''' </summary>
    Private IndexFabriquant As Byte
    Private Index As Short
    ''' <summary>
    ''' Its element types are decided at run time. Reads from it rely on late binding and implicit
    ''' conversions.
    ''' </summary>
    Private TabVerre_FicUtil(,) As Object
    Private l As Short
    Private m As Short
    Private NumFic_util As Short
    Private Filename As String
    ''' <summary>
    ''' These arrays have no size until they are ReDim'd or assigned, and indexing them before that
    ''' throws a NullReferenceException.
    ''' </summary>
    Private arrNumLine() As Integer
    Private arrSelectNumLine() As Integer
    Private id_Glass_Edit As String
    Private spec_Glass_Edit As String
    Private Enr As frmSaisieDuVitrage.Vitrages
    ''' <summary>
    ''' This flag starts as False like every Boolean field, so the default mode applies until code
    ''' sets it.
    ''' </summary>
    Private bool_FlagModuleCall As Boolean

End Class
