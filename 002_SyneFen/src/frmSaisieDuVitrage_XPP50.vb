' Designer-generated part of the glazing entry form: it declares the Windows Forms controls the
' form shows and the form-level fields that keep its working state between events. The constructor
' only calls InitializeComponent, so any code that touches a control must run after that call
' returns. Dispose frees the components container and then hands off to the base Form. Because the
' controls are declared WithEvents, handlers anywhere in the class can attach to them with Handles
' clauses. Option Strict Off permits late binding and implicit narrowing, which the Object-typed
' grid below depends on.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmSaisieDuVitrage_XPP50
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any code added to this constructor must come after InitializeComponent, or it will find the
    ''' control fields still Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only when Disposing is True. On a finalizer call (False)
        ' they are skipped because they may already have been collected.
        If Disposing Then
            ' components stays Nothing when the designer created no component that needs the
            ' container, so this check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both paths, so the base Form always releases its own handle and child controls.
        MyBase.Dispose(Disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Not declared WithEvents, so no Handles clause can bind to this tooltip's events.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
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
    Public WithEvents lblSaisieDuVitrage22 As System.Windows.Forms.Label
    ''' <summary>
    ''' These buttons use the DotNetBar ButtonX type instead of the standard Button. Their Click
    ''' events still attach through WithEvents.
    ''' </summary>
    Public WithEvents cmdSaisieDuVitrage01 As DevComponents.DotNetBar.ButtonX
    Public WithEvents cmdSaisieDuVitrage03 As DevComponents.DotNetBar.ButtonX
    Public WithEvents cmdSaisieDuVitrage04 As DevComponents.DotNetBar.ButtonX
    Public WithEvents cboFabricant As System.Windows.Forms.ComboBox
    Public WithEvents lblFabricant As System.Windows.Forms.Label
    Public WithEvents cboDesignation As System.Windows.Forms.ComboBox
    Public WithEvents cmdSaisieDuVitrage06 As DevComponents.DotNetBar.ButtonX
    Public WithEvents cboFilename As System.Windows.Forms.ComboBox
    Public WithEvents lblFilename As System.Windows.Forms.Label
    Public WithEvents btnCancel As DevComponents.DotNetBar.ButtonX

	''' <summary>
	''' A Byte only holds 0 to 255. Under default overflow checking, assigning 256 or a negative
	''' value throws OverflowException.
	''' </summary>
	Dim IndexFabriquant As Byte
	
	''' <summary>
	''' A Short only holds -32768 to 32767.
	''' </summary>
	Dim Index As Short
	
	''' <summary>
	''' Declared without bounds, so the array is Nothing until a ReDim. Its Object elements are
	''' late-bound under Option Strict Off.
	''' </summary>
	Dim TabVerre_FicUtil(,) As Object 'oubligé de passer par un tableau à 2 dimensions car risque de dépassement de stack au niveau de la sauvegarde du champs type blob (Image) avec le addnew
	
	''' <summary>
	''' In VB.NET the As Short applies to all three names, so l and m are Short as well, not Object.
	''' </summary>
	Dim l, m, NumFic_util As Short
	
	Dim Filename As String
	''' <summary>
	''' Both arrays are unsized and stay Nothing until ReDim or assignment. Calling UBound or Length
	''' before that throws.
	''' </summary>
	Dim arrNumLine() As Integer
    Dim arrSelectNumLine() As Integer
    Dim id_Glass_Edit As String
    Dim spec_Glass_Edit As String
    Dim Enr As Vitrages

End Class
