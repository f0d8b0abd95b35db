' Declares the controls of a Windows Forms dialog (option buttons, labels, group boxes, a combo
' box, DevComponents data grids and buttons, a panel and grid text columns) plus three form-level
' state fields, and handles construction and disposal. The constructor hands control setup to
' InitializeComponent, so every control field holds Nothing until that call has run and must not
' be touched earlier. Most control fields are WithEvents, so Handles clauses written against them
' bind each time the field is assigned. Disposal releases the components container first and then
' lets the base Form free its window and child controls.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmCoupleVerreFilmCoucheConnue
    Inherits System.Windows.Forms.Form

#Region "Form Variable Declaration"
    ''' <summary>
    ''' Dim at class level makes this container Private; it stays Nothing unless something assigns
    ''' it, which is why Dispose checks it before use.
    ''' </summary>
    Dim components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can attach to it; any tooltip text has to
    ''' be set through its own methods.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents option buttons: Windows Forms lets only one RadioButton per parent container be
    ''' checked at a time, so which of these exclude each other depends on the parent each one is
    ''' placed in.
    ''' </summary>
    Public WithEvents OptVerreFilm03 As System.Windows.Forms.RadioButton
    Public WithEvents OptVerreFilm02 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The Shape1_ fields are typed as plain Labels, so all they can show is what a Label offers,
    ''' such as text, back color and border.
    ''' </summary>
    Public WithEvents Shape1_11 As System.Windows.Forms.Label
    Public WithEvents Shape1_05 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm15 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm14 As System.Windows.Forms.Label
    Public WithEvents Shape1_06 As System.Windows.Forms.Label
    Public WithEvents Shape1_04 As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox fields act as parent containers, so moving a control into or out of one changes
    ''' which option buttons exclude each other and where child coordinates are measured from.
    ''' </summary>
    Public WithEvents FraVerreFilme03 As System.Windows.Forms.GroupBox
    Public WithEvents lblVerreFilm17 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm10 As System.Windows.Forms.Label
    Public WithEvents FraVerreFilme05 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The only combo box on the form; being Public and WithEvents, code outside the form can both
    ''' read its selection and handle its events.
    ''' </summary>
    Public WithEvents cboFabricant01 As System.Windows.Forms.ComboBox
    Public WithEvents lblVerreFilm16 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm07 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm03 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm12 As System.Windows.Forms.Label
    Public WithEvents FraVerreFilme04 As System.Windows.Forms.GroupBox
    Public WithEvents OptVerreFilm00 As System.Windows.Forms.RadioButton
    Public WithEvents OptVerreFilm01 As System.Windows.Forms.RadioButton
    Public WithEvents lblVerreFilm01 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm00 As System.Windows.Forms.Label
    Public WithEvents Shape1_00 As System.Windows.Forms.Label
    Public WithEvents Shape1_01 As System.Windows.Forms.Label
    Public WithEvents Shape1_02 As System.Windows.Forms.Label
    Public WithEvents Shape1_03 As System.Windows.Forms.Label
    ''' <summary>
    ''' These DataGridViewX grids are Friend rather than Public, so they are reachable only from
    ''' inside this assembly; the numeric suffixes pair a Lum grid with an Ene grid for each index.
    ''' </summary>
    Friend WithEvents T_grdCarLum_Vitrages03 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarEne_Vitrages03 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarLum_Vitrages02 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarEne_Vitrages02 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarLum_Vitrages01 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdCarEne_Vitrages01 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdVitrageInitLum05 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdVitrageInitEnrg05 As DevComponents.DotNetBar.Controls.DataGridViewX
    ''' <summary>
    ''' ButtonX fields are WithEvents, so Click handlers declared with Handles on them fire only
    ''' once the field holds an instance.
    ''' </summary>
    Friend WithEvents cmdVerreFilm03 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm05 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm04 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm02 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The spectral view buttons are numbered 1 to 4, with btnViewSpectralGrid declared separately
    ''' below pnlSpectral.
    ''' </summary>
    Friend WithEvents btnViewSpectral4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectral3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectral2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectral1 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' A plain Panel host, declared without the DevComponents types used by the grids and buttons.
    ''' </summary>
    Friend WithEvents pnlSpectral As System.Windows.Forms.Panel
    Friend WithEvents btnViewSpectralGrid As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' Grid column fields are declared individually with WithEvents; their numbering is not in
    ''' order across the list, so rely on each field's name rather than its position here.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

#Region "Déclaration des variables spécifique au formulaire"
    ''' <summary>
    ''' A Byte, so it holds only 0 to 255; converting a larger value such as 256 into it raises an
    ''' overflow error unless integer overflow checks are turned off. Being Public, other code can
    ''' set it before or after the form is shown.
    ''' </summary>
    Public IndexFabVerre_Filme As Byte
    ''' <summary>
    ''' Field initializers run inside the constructor before its body, so this is already True when
    ''' InitializeComponent is called.
    ''' </summary>
    Private flagDrawWithSql As Boolean = True
    ''' <summary>
    ''' Likewise already False by the time InitializeComponent runs, so any code reached during
    ''' control setup sees the initial value.
    ''' </summary>
    Private flagEnableButton As Boolean = False
#End Region

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor; breakpoints inside it
    ''' still work but stepping skips it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call; on the finalizer path it is False
        ' and managed objects such as the container must not be touched, so only the base call
        ' runs.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base Form always releases its window handle and child
        ' controls, even when the container was Nothing.
        MyBase.Dispose(Disposing)
    End Sub
End Class
