' Declares the controls and a little state for a Windows Forms form built on DevComponents
' DotNetBar grids and buttons. The grids, buttons, text columns, labels, panel and tooltip are all
' kept as fields, and most are declared WithEvents, so any method of the class with a Handles
' clause naming one of them receives its events. The closing fields hold a byte index and two
' Boolean flags that the class's methods can read and set between events.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmCoupleVerreFilmRemplacerVerre
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Public rather than Friend, so code outside the assembly holding a reference to the form can
	''' reach this tooltip too.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' The eight grids declared from here to the Vitrages00 pair come in CarEne/CarLum pairs, one
	''' pair per suffix 00 to 03, each pair sharing a suffix.
	''' </summary>
	Friend WithEvents T_grdCarEne_Vitrages03 As DevComponents.DotNetBar.Controls.DataGridViewX
	Friend WithEvents T_grdCarLum_Vitrages03 As DevComponents.DotNetBar.Controls.DataGridViewX
	Friend WithEvents T_grdCarEne_Vitrages02 As DevComponents.DotNetBar.Controls.DataGridViewX
	Friend WithEvents T_grdCarLum_Vitrages02 As DevComponents.DotNetBar.Controls.DataGridViewX
	Friend WithEvents T_grdCarLum_Vitrages01 As DevComponents.DotNetBar.Controls.DataGridViewX
	Friend WithEvents T_grdCarEne_Vitrages01 As DevComponents.DotNetBar.Controls.DataGridViewX
	Friend WithEvents T_grdCarLum_Vitrages00 As DevComponents.DotNetBar.Controls.DataGridViewX
	Friend WithEvents T_grdCarEne_Vitrages00 As DevComponents.DotNetBar.Controls.DataGridViewX
	''' <summary>
	''' A second family of grids, VitrageInitLum/VitrageInitEnrg, uses the suffix 05 and follows the
	''' same two-grid pattern as the pairs above.
	''' </summary>
	Friend WithEvents T_grdVitrageInitLum05 As DevComponents.DotNetBar.Controls.DataGridViewX
	Friend WithEvents T_grdVitrageInitEnrg05 As DevComponents.DotNetBar.Controls.DataGridViewX
	''' <summary>
	''' Five buttons share the cmdVerreFilm prefix, numbered 01 to 05, though their declarations are
	''' not in numeric order.
	''' </summary>
	Friend WithEvents cmdVerreFilm04 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdVerreFilm05 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdVerreFilm03 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdVerreFilm01 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents cmdVerreFilm02 As DevComponents.DotNetBar.ButtonX
	''' <summary>
	''' Five numbered btnViewSpectral buttons plus btnViewSpectralGrid make six buttons in this
	''' group.
	''' </summary>
	Friend WithEvents btnViewSpectral2 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents btnViewSpectral1 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents btnViewSpectral5 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents btnViewSpectral4 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents btnViewSpectral3 As DevComponents.DotNetBar.ButtonX
	Friend WithEvents btnViewSpectralGrid As DevComponents.DotNetBar.ButtonX
	''' <summary>
	''' A plain WinForms Panel, declared WithEvents like the DotNetBar controls so its events can
	''' also be bound by Handles clauses.
	''' </summary>
	Friend WithEvents pnlSpectral As System.Windows.Forms.Panel
	''' <summary>
	''' Because these fields are WithEvents, assigning a new column object to one moves any
	''' Handles-clause handlers onto the new object automatically; nothing in these declarations
	''' ties a column field to a particular grid.
	''' </summary>
	Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn56 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn57 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn60 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn62 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
	''' <summary>
	''' Three labels share the lblVerreFilm prefix, numbered 44 to 46.
	''' </summary>
	Friend WithEvents lblVerreFilm46 As System.Windows.Forms.Label
	Friend WithEvents lblVerreFilm45 As System.Windows.Forms.Label
	Friend WithEvents lblVerreFilm44 As System.Windows.Forms.Label

	''' <summary>
	''' Byte holds only 0 to 255; since integer overflow checks are on by default in Visual Basic,
	''' assigning 256 or -1, even through the implicit conversion Option Strict Off allows, raises
	''' an OverflowException instead of wrapping.
	''' </summary>
	Public IndexFabVerre_Filme As Byte

	''' <summary>
	''' Dim at class level makes this field private to the form; as a Boolean it starts as False
	''' until a method of the class sets it.
	''' </summary>
	Dim flagDrawWithSql As Boolean
	''' <summary>
	''' Also private and False at construction, so any logic that reads it before it is first
	''' assigned sees False.
	''' </summary>
	Dim flagEnableButton As Boolean

End Class
