' Partial Windows Forms form class that declares the form's child controls and a few state fields.
' The controls are text boxes, labels, two combo boxes, two group boxes, eight DataGridViewX grids
' with their text columns, ButtonX buttons and a panel. Every control field stays Nothing until
' InitializeComponent, called from the constructor, assigns it. Dispose releases the components
' container before the base Form cleans up. Four private or public fields at the end hold an index
' and two flags. Field initializers run before InitializeComponent, so those flags already have
' their starting values when the controls are built.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmModifEpaisseurVerreFeuil
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		' In VB a base constructor call must be the first statement. Field initializers such as
		' flagDrawWithSql = True therefore run right after it and before InitializeComponent.
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True when called through Dispose() and False when called from a finalizer.
		' Other managed objects are touched only in the True case, because during finalization
		' they may already have been collected.
		If Disposing Then
			' components stays Nothing when the designer added nothing that needs a container. The
			' check avoids a NullReferenceException in that case.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs whether Disposing is True or False, so the Form's own window handle and child
		' controls are always released. It comes last so the container is disposed while the form
		' is still intact.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Declared without WithEvents, so no Handles clause can bind to it. Any ToolTip events would
	''' need AddHandler.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents fields rewire their Handles-clause handlers each time they are assigned.
    ''' Replacing one of these controls at run time moves the handlers to the new instance, and
    ''' setting it to Nothing detaches them. Public here means other code in the assembly can read
    ''' or replace the control directly. The class itself is Friend, so no outside assembly can
    ''' reach it.
    ''' </summary>
    Public WithEvents TXTVerreFilm02 As System.Windows.Forms.TextBox
    Public WithEvents TXTVerreFilm00 As System.Windows.Forms.TextBox
    Public WithEvents TXTVerreFilm01 As System.Windows.Forms.TextBox
    Public WithEvents lblVerreFilm11 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm10 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm07 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm00 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm06 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm05 As System.Windows.Forms.Label
    Public WithEvents FraVerreFilme05 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The two combo boxes are numbered 02 and 03. Code that builds control names from an index
    ''' must use those exact suffixes.
    ''' </summary>
    Public WithEvents cboFabricant03 As System.Windows.Forms.ComboBox
    Public WithEvents cboFabricant02 As System.Windows.Forms.ComboBox
    Public WithEvents lblVerreFilm04 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm03 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm02 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm01 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm08 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm09 As System.Windows.Forms.Label
    Public WithEvents FraVerreFilme00 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Friend grids use the DataGridViewX type rather than the standard DataGridView. They sit
    ''' in two groups, Ene and Lum, each numbered 00 to 03.
    ''' </summary>
    Friend WithEvents T_grdCarEne_Vitrages00 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarEne_Vitrages02 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarEne_Vitrages03 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarEne_Vitrages01 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarLum_Vitrages01 As DevComponents.DotNetBar.Controls.DataGridViewX
    ''' <summary>
    ''' Each grid column has its own field, so code can reach it directly instead of indexing the
    ''' grid's Columns collection. The numeric suffixes do not follow the order in which the grids
    ''' are declared.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T_grdCarLum_Vitrages02 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T_grdCarLum_Vitrages03 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T_grdCarLum_Vitrages00 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The cmdVerreFilm buttons are numbered 01 to 05. btnViewSpectral runs 1 to 4 with no
    ''' zero-padding, so code that builds their names must not mix the two schemes.
    ''' </summary>
    Friend WithEvents cmdVerreFilm02 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm03 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm04 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm05 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectral3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectral2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectral1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectral4 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The panel holds no events in this declaration. It is still declared WithEvents, so handlers
    ''' for it can use Handles clauses.
    ''' </summary>
    Friend WithEvents pnlSpectral As System.Windows.Forms.Panel
    Friend WithEvents btnViewSpectralGrid As DevComponents.DotNetBar.ButtonX
#End Region 

    ''' <summary>
    ''' A Byte holds only 0 to 255. Assigning a negative value or one above 255 from a wider type
    ''' raises an OverflowException when integer overflow checks are on.
    ''' </summary>
    Public IndexFabVerre_Filme As Byte
	''' <summary>
	''' Starts as True before any control exists. Code that runs during InitializeComponent, such as
	''' event handlers fired while properties are set, sees True.
	''' </summary>
	Private flagDrawWithSql As Boolean = True
    ''' <summary>
    ''' A String field with no initializer is Nothing, not an empty string. Code using it before
    ''' assignment must handle Nothing.
    ''' </summary>
    Private sFileName As String
    ''' <summary>
    ''' Starts as False. Like flagDrawWithSql, it is set before the controls are created.
    ''' </summary>
    Private flagEnableButton As Boolean = False
	
End Class
