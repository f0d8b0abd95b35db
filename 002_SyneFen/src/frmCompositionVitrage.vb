' Declares the controls and state of a DotNetBar Office 2007 style form: tab pages for graphic,
' PDF and data views, thickness and layout text boxes, a picture box, a four-column grid, and a
' toolbar with zoom, pan and colour menus. Alongside them sit the numeric arrays, flags and
' drawing extents the form's logic works on, plus Win32 cursor imports and window-position
' constants. Apart from Dispose, nothing here runs; every field starts at its default value.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Diagnostics

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCompositionVitrage
    Inherits DevComponents.DotNetBar.OFficE2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields moves any Handles-clause
    ''' event handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents DockSite8 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite1 As DevComponents.DotNetBar.DockSite
    Friend WithEvents TabControl_Graphic_PDF_DAT As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel_Dimension As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents Tabpage_Graphic As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel_ventDTU As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents fraMecanique04 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents Tabpage_PDF As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents Tabpage_DAT As DevComponents.DotNetBar.TabItem
    Friend WithEvents Tbar03_Deplacer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TBox_lblEpaisseurDeVerre02 As System.Windows.Forms.TextBox
    Friend WithEvents TBox_lblEpaisseurDeVerre00 As System.Windows.Forms.TextBox
    Friend WithEvents TBox_lblEpaisseurDeVerre01 As System.Windows.Forms.TextBox
    Friend WithEvents CBo_cboEpaisseurDeLame01 As System.Windows.Forms.TextBox
    Friend WithEvents CBo_cboEpaisseurDeLame02 As System.Windows.Forms.TextBox
    Friend WithEvents CBo_cboEpaisseurDeLame00 As System.Windows.Forms.TextBox
    Friend WithEvents TBox_txtDisposition11 As System.Windows.Forms.TextBox
    Friend WithEvents TBox_txtDisposition01 As System.Windows.Forms.TextBox
    Friend WithEvents TBox_txtDisposition00 As System.Windows.Forms.TextBox
    Friend WithEvents PictComp As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TBox_lblEpaisseurDeVerre03 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Zoomin_virtage As System.Windows.Forms.ToolStripButton
    Friend WithEvents Zoomout_vitage As System.Windows.Forms.ToolStripButton
    Friend WithEvents Translation As System.Windows.Forms.ToolStripButton
    Friend WithEvents Table_color As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents BorderstylecolorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SolarcolorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VitragecolorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StorecolorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackGroundcolorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DefaultColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CouchColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private retour As Short

    ''' <summary>
    ''' k and l are Byte, so they hold 0 to 255; a loop stepping either past 255 raises an overflow
    ''' error unless overflow checks are turned off.
    ''' </summary>
    Private i As Short
    Private j As Short
    Private k As Byte
    Private l As Byte

    ''' <summary>
    ''' These arrays start as Nothing and must be sized with ReDim before use; the noted bound (3)
    ''' gives indices 0 to 3, which is four elements.
    ''' </summary>
    Private Ep_Verre() As Double    '(3)                'epaisseur de verre
    Private Ep_Totale As Double
    ''' <summary>
    ''' The noted bounds (4, 10) give a 5 by 11 array, which is 55 elements.
    ''' </summary>
    Private Ep_Feuille(,) As Double     '(4, 10)                'epaisseur de la feuille pour la couche de solutra ou iplus
    Private LastX As Double     'keep track of the last Column Done in the X  of the image

    Private Ep_Air() As Double      '(3)
    Private Ep_Lame() As Double     '(3)                'epaisseurs de dispositions d'une lame
    Private Ep_Ver() As Double      '(3)                'epaisseurs de dispositions d'un verre

    Private Nbr As Byte
    Private Compos() As Byte
    ''' <summary>
    ''' The three gas flags start False and stay False until code sets them.
    ''' </summary>
    Private Argon_exist As Boolean
    Private Krypton_exist As Boolean
    Private xenon_exist As Boolean


    ''' <summary>
    ''' These match the Win32 SetWindowPos values; flags combine with Or, e.g. SWP_NOSIZE Or
    ''' SWP_NOMOVE gives &amp;H3, which keeps both size and position.
    ''' </summary>
    Private Const HWND_TOPMOST As Short = -1
    Private Const HWND_NOTOPMOST As Short = -2
    Private Const SWP_NOSIZE As Short = &H1S
    Private Const SWP_NOMOVE As Short = &H2S
    Private Const SWP_NOACTIVATE As Short = &H10S
    Private Const SWP_SHOWWINDOW As Short = &H40S

    ''' <summary>
    ''' 32512 is the Win32 identifier of the standard arrow cursor, the id that SetSystemCursor
    ''' replaces.
    ''' </summary>
    Public Const OCR_NORMAL As Integer = 32512

    ''' <summary>
    ''' Handles are declared as 32-bit Integer, and CopyCursor is bound to the Win32 CopyIcon entry
    ''' point.
    ''' </summary>
    Public Declare Function CopyCursor Lib "user32" Alias "CopyIcon" (ByVal hcur As Integer) As Integer
    Public Declare Function LoadCursorFromFile Lib "user32" Alias "LoadCursorFromFileA" (ByRef lpFileName As String) As Integer
    Public Declare Function GetCursor Lib "user32" () As Integer
    ''' <summary>
    ''' SetSystemCursor destroys the handle passed to it, so a copy made with CopyCursor should be
    ''' passed when the original handle must stay usable.
    ''' </summary>
    Public Declare Function SetSystemCursor Lib "user32" (ByVal hcur As Integer, ByVal id As Integer) As Integer

	'the cursor for the image - pan west
    Public new_cursor As IntPtr
    ''' <summary>
    ''' These are managed Cursor objects, separate from the raw new_cursor handle.
    ''' </summary>
    Private CursorNo As Cursor
    Private CursorPanwest As Cursor

	Private DrawHeight As Double        'height of the drawing
	Private DrawWidth As Double

    Private Fac_timer As Double
    Private LastX_timer As Double
    Private Scale_timer As Double
    Private Taille_timer As Double

    ''' <summary>
    ''' SRCCOPY is the BitBlt raster operation that copies source pixels straight to the
    ''' destination.
    ''' </summary>
    Private Const SRCCOPY As Integer = &HCC0020



    Private Pente As Double
	Private Larg As Double
    Private Haut As Double
    Private Xmin As Double
    Private Xmax As Double
	Private MargeY As Double
    Private VEC As Boolean
    ''' <summary>
    ''' Pi is a plain field, not a constant, so it reads 0 until code assigns it.
    ''' </summary>
    Private Pi As Double
    ''' <summary>
    ''' VEC and Reduit start False.
    ''' </summary>
    Private Reduit As Boolean

    'nRange sets the distance camera is from view
    Public nRange As Double
    'Flags used for rotating the object
    Public IsLeftMouseDown As Boolean
    ''' <summary>
    ''' These public mouse-button flags start False.
    ''' </summary>
    Public IsRightMouseDown As Boolean
	Public IsMiddleMouseDown As Boolean
    'Keep track of the rotation angle so that the Z axis is always in front

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; AndAlso skips the call when no container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base class releases the form's window handle and its own resources, so this call
            ' must run last.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
