' Declares the controls and shared state of a Windows form built from DotNetBar buttons, labels,
' panels and data grids, then handles its construction and teardown. The constructor's only step
' is InitializeComponent. The public arrays give other code indexed access to combo boxes, labels,
' buttons and per-slot values, each with indexes 0 through 9. Dispose releases the designer's
' component container before the base form cleans up.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar.Controls
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frmGlassAssembly
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and assigning a new control
    ''' to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents pnlSpectral As System.Windows.Forms.Panel
    Friend WithEvents btnViewSpectralGrid As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm02 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm03 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm04 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdVerreFilm05 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDrawSpectral2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents T_grdCarLum_Vitrages03 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlVerre_Film As System.Windows.Forms.Panel
    Friend WithEvents lblNumberVitrage As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblVitrage01 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblVitrage02 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblVitrage03 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblVitrage00 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlVerre As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cboNbVerre As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn

    Public cboVerreFilm As Short

    ''' <summary>
    ''' In Visual Basic, (9) is the upper bound, so each of these arrays has ten slots, indexes 0 to
    ''' 9, all Nothing until filled.
    ''' </summary>
    Public cboVerre(9) As ComboBox
    Public cboVerre_Film(9) As ComboBox


    Public lblDesignation(9) As Label
    Public lblEpaisseurDeVerre(9) As Label
    Public btnDrawSpectral(9) As Button
    Public arrGlassID_Module6(9) As Integer
    Public rootDirectoryVitrage As String
    ''' <summary>
    ''' These are declared As Object, so each slot can hold a value of any type, and every slot
    ''' starts as Nothing.
    ''' </summary>
    Public valueEmn1(9), valueEmn2(9), selectIndexCboVerre(9) As Object
    Private arrCboVerre(9), arrCboVerre_Directory(9) As Object
    ''' <summary>
    ''' These initializers run during construction, before InitializeComponent, so the flags start
    ''' as True and False.
    ''' </summary>
    Private flagDrawWithSql As Boolean = True
    Private flagReadFileText As Boolean = False
    Private preValue As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True. The Nothing check covers a
        ' form whose component container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own resources are released even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
