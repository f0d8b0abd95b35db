' Holds the designer half of a Windows Forms dialog built from radio buttons, DevComponents
' DataGridViewX grids, ButtonX buttons, labels, a group box and a panel, plus three fields for the
' form's own state. The constructor calls MyBase.New and then InitializeComponent, and the Dispose
' override releases the component container before handing off to the base Form. Option Strict Off
' permits late binding and implicit narrowing conversions throughout the class. The aliases VB and
' VB6 let code name the Visual Basic runtime and compatibility namespaces without colliding with
' Form members, and System.Data.SQLite is imported for database access.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math

Imports VB6 = Microsoft.VisualBasic.Compatibility
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmCoupleVerreFilmColle
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' DebuggerNonUserCode makes the debugger step over this constructor and Dispose by default, so
	''' breakpoints inside them need Just My Code turned off.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		' The base Form must be constructed before InitializeComponent runs, because assigning
		' controls and properties touches state that Form owns.
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only for an explicit Dispose call and False on the finalizer path;
		' managed objects such as the component container may be touched only in the True case.
		If Disposing Then
			' The components container can stay Nothing when no designer component asked for one,
			' so the check avoids a NullReferenceException during disposal.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base call runs whether Disposing is True or False, so the Form still releases its
		' window handle and child controls on both paths.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Public rather than Friend, so code outside this assembly that holds the form can also set
	''' tooltip text.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' The Public WithEvents option buttons hold Nothing until assigned; under WithEvents, any
    ''' Handles clauses bind to a button only when the field is assigned, and they unbind if the
    ''' field is replaced.
    ''' </summary>
    Public WithEvents OptVerreFilm07 As System.Windows.Forms.RadioButton
    Public WithEvents OptVerreFilm06 As System.Windows.Forms.RadioButton
    Public WithEvents OptVerreFilm05 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The T_grdCarLum_Vitrages and T_grdCarEne_Vitrages grids come in matching pairs with suffixes
    ''' 00 through 03, so code that fills one grid by index usually has a twin of the other kind at
    ''' the same suffix.
    ''' </summary>
    Friend WithEvents T_grdCarLum_Vitrages02 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarLum_Vitrages03 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarEne_Vitrages01 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarLum_Vitrages01 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarEne_Vitrages00 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarLum_Vitrages00 As DevComponents.DotNetBar.Controls.DataGridViewX
    ''' <summary>
    ''' Suffix numbers on these labels are not contiguous, so code cannot build their names by
    ''' looping over a range of numbers.
    ''' </summary>
    Friend WithEvents LblVerreFilm13 As System.Windows.Forms.Label
    Friend WithEvents LblVerreFilm10 As System.Windows.Forms.Label
    Friend WithEvents LblVerreFilm25 As System.Windows.Forms.Label
    ''' <summary>
    ''' The group box carries suffix 05, like grdVitrageInitEnrg05 and grdVitrageInitLum05 below it.
    ''' </summary>
    Friend WithEvents FraVerreFilme05 As System.Windows.Forms.GroupBox
    Friend WithEvents grdVitrageInitEnrg05 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents grdVitrageInitLum05 As DevComponents.DotNetBar.Controls.DataGridViewX
    ''' <summary>
    ''' Five ButtonX commands with suffixes 01 to 05 are declared out of order; declaration order
    ''' has no effect on tab order or layout.
    ''' </summary>
    Friend WithEvents cmdVerreFilm05 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm04 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm03 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm02 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' Five spectral view buttons, suffixes 1 to 5, are declared here; btnViewSpectralGrid and
    ''' pnlSpectral are separate fields and are not part of this numbered set.
    ''' </summary>
    Friend WithEvents btnViewSpectral1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectral4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectral3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectral2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectral5 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' A plain WinForms Panel, unlike the DevComponents controls around it.
    ''' </summary>
    Friend WithEvents pnlSpectral As System.Windows.Forms.Panel
    Friend WithEvents btnViewSpectralGrid As DevComponents.DotNetBar.ButtonX
    Friend WithEvents T_grdCarEne_Vitrages03 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarEne_Vitrages02 As DevComponents.DotNetBar.Controls.DataGridViewX
    ''' <summary>
    ''' The column fields use default designer names, so their numbers say nothing about which grid
    ''' owns them or their position. Display order comes from the order columns are added to each
    ''' grid's Columns collection and from DisplayIndex, not from declaration order here.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn62 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn63 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column1 through Column5 are declared among the numbered columns, in an order unrelated to
    ''' their numbers.
    ''' </summary>
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn60 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

    ''' <summary>
    ''' As a Byte this index ranges from 0 to 255. With Option Strict Off, assigning an Integer such
    ''' as 300 converts implicitly at run time and throws OverflowException instead of failing to
    ''' compile. The field is Public, so a caller can set it on the form instance before showing it.
    ''' </summary>
    Public IndexFabVerre_Filme As Byte    ' Récupère l'indice du fabricant du Verre ou du Film Colle

    ''' <summary>
    ''' Dim at class level makes this field Private. VB runs field initializers after MyBase.New and
    ''' before the rest of the constructor, so the flag is already True when InitializeComponent
    ''' runs.
    ''' </summary>
    Dim flagDrawWithSql As Boolean = True


    ''' <summary>
    ''' Also Private and initialized before InitializeComponent, so any handler raised while the
    ''' controls are set up sees False until other code changes it.
    ''' </summary>
    Dim flagEnableButton As Boolean = False

End Class
