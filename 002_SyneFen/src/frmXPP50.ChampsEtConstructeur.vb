' Holds this form's state (default text for saving a file, three combo-box indexes, three sets of
' argon, krypton and xenon values, a save path, a timer counter and a finish marker), builds its
' controls in the constructor and releases its components on disposal.
Option Strict Off
Option Explicit On

Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

#Region "d&#233;claration des variables"
    Dim isLoadedXPP50 As Boolean = False
    Private TradText_SaveFileDefaultName As String = "Document Factor Solar XPP50"
    Private Tradtext_SaveFileDialog_Title As String = "Save File Dialog"
    Private Index_cboGaz00 As Integer = 1
    Private Index_cboGaz01 As Integer = 1
    Private Index_cboGaz02 As Integer = 1
    ''' <summary>
    ''' Each of the three sets (00, 01, 02) starts with argon at 90 and krypton and xenon at 0.
    ''' </summary>
    Public val00_Argon As Short = 90S
    Public val00_Krypton As Short = 0S
    Public val00_Xenon As Short = 0S

    Public val01_Argon As Short = 90S
    Public val01_Krypton As Short = 0S
    Public val01_Xenon As Short = 0S

    Public val02_Argon As Short = 90S
    Public val02_Krypton As Short = 0S
    Public val02_Xenon As Short = 0S

    Private flag_LoadAllName As Boolean = False
    Private str_PathSave As String = ""

    Private count_timer1 As Integer = 0
    Private calculate_finish As Integer = 0

#End Region

    ''' <summary>
    ''' InitializeComponent must run here before any control on the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose and only if they exist; the base
        ' form is disposed in every case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
