' Declares the controls of a Windows Forms form as public WithEvents fields, so Handles clauses in
' this class can attach to their events: two group boxes, combo boxes, text boxes and many labels.
' The controls are only declared here, not created. The file also holds a private helper that
' checks whether a string matches the text of any item in a given combo box. Option Strict Off
' permits late binding and implicit narrowing conversions throughout this file.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports SyneFen.clsFunctions
Partial Public Class frmSaisieDuStoreToile_XPP50
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field is Nothing until it is assigned. Until then, any access to it throws a
    ''' NullReferenceException.
    ''' </summary>
    Public WithEvents fraSaisieDuStore00 As System.Windows.Forms.GroupBox
    Public WithEvents CboStore05 As System.Windows.Forms.ComboBox
    Public WithEvents ComboCertif As System.Windows.Forms.ComboBox
    Public WithEvents Text1_03 As System.Windows.Forms.TextBox
    Public WithEvents Text1_02 As System.Windows.Forms.TextBox
    Public WithEvents Text1_01 As System.Windows.Forms.TextBox
    Public WithEvents cboGamme As System.Windows.Forms.ComboBox
    Public WithEvents cboFabricant As System.Windows.Forms.ComboBox
    Public WithEvents txtStore02 As System.Windows.Forms.TextBox
    Public WithEvents LabelStoreNew04 As System.Windows.Forms.Label
    Public WithEvents LabelStoreNew03 As System.Windows.Forms.Label
    Public WithEvents LabelStoreNew02 As System.Windows.Forms.Label
    Public WithEvents LabelStoreNew01 As System.Windows.Forms.Label
    Public WithEvents LabelStoreNew00 As System.Windows.Forms.Label
    Public WithEvents lblStore04 As System.Windows.Forms.Label
    Public WithEvents lblStore05 As System.Windows.Forms.Label
    Public WithEvents lblStore02 As System.Windows.Forms.Label
    Public WithEvents lblStore01 As System.Windows.Forms.Label
    Public WithEvents lblStore00 As System.Windows.Forms.Label
    Public WithEvents fraSaisieDuStore01 As System.Windows.Forms.GroupBox
    Public WithEvents txtStore14 As System.Windows.Forms.TextBox
    Public WithEvents txtStore13 As System.Windows.Forms.TextBox
    Public WithEvents txtStore12 As System.Windows.Forms.TextBox
    Public WithEvents txtStore11 As System.Windows.Forms.TextBox
    Public WithEvents txtStore10 As System.Windows.Forms.TextBox
    Public WithEvents txtStore09 As System.Windows.Forms.TextBox
    Public WithEvents txtStore08 As System.Windows.Forms.TextBox
    Public WithEvents txtStore07 As System.Windows.Forms.TextBox
    Public WithEvents txtStore06 As System.Windows.Forms.TextBox
    Public WithEvents txtStore05 As System.Windows.Forms.TextBox
    Public WithEvents txtStore04 As System.Windows.Forms.TextBox
    Public WithEvents txtStore03 As System.Windows.Forms.TextBox
    Public WithEvents lblStore20 As System.Windows.Forms.Label
    Public WithEvents lblStore19 As System.Windows.Forms.Label
    Public WithEvents lblStore18 As System.Windows.Forms.Label
    Public WithEvents lblStore17 As System.Windows.Forms.Label
    Public WithEvents lblStore16 As System.Windows.Forms.Label
    Public WithEvents lblStore15 As System.Windows.Forms.Label
    Public WithEvents lblStore14 As System.Windows.Forms.Label
    Public WithEvents lblStore07 As System.Windows.Forms.Label
    Public WithEvents lblStore06 As System.Windows.Forms.Label
    Public WithEvents lblStore08 As System.Windows.Forms.Label
    Public WithEvents lblStore09 As System.Windows.Forms.Label
    Public WithEvents lblStore10 As System.Windows.Forms.Label
    Public WithEvents lblStore11 As System.Windows.Forms.Label
    Public WithEvents lblStore12 As System.Windows.Forms.Label
    Public WithEvents lblStore13 As System.Windows.Forms.Label
    Public WithEvents lblStore27 As System.Windows.Forms.Label
    Public WithEvents lblStore28 As System.Windows.Forms.Label
    Public WithEvents lblStore29 As System.Windows.Forms.Label
    Public WithEvents lblStore30 As System.Windows.Forms.Label
    Public WithEvents lblStore31 As System.Windows.Forms.Label
    Public WithEvents lblStore22 As System.Windows.Forms.Label
    Public WithEvents lblStore23 As System.Windows.Forms.Label
    Public WithEvents lblStore24 As System.Windows.Forms.Label
    Public WithEvents lblStore25 As System.Windows.Forms.Label
    Public WithEvents lblStore26 As System.Windows.Forms.Label
    Public WithEvents lblStore21 As System.Windows.Forms.Label
    Public WithEvents cboDesignation As System.Windows.Forms.ComboBox
    Public WithEvents cboFilename As System.Windows.Forms.ComboBox
    Public WithEvents lblFilename As System.Windows.Forms.Label

    ''' <summary>
    ''' Returns True when chaine is empty or equals the ToString text of at least one item in cbo.
    ''' The comparison is exact string equality, so "Abc" does not match "abc " or "ABC". cbo is
    ''' passed ByRef but never reassigned, so the caller's reference is unchanged.
    ''' </summary>
    Private Function Trouver(ByRef cbo As System.Windows.Forms.ComboBox, ByVal chaine As String) As Boolean
        ' Because the counter is a Short, index values are limited to at most 32767.
        Dim i As Short

        ' An empty string counts as found without scanning, so a blank value passes even when the
        ' combo box has no items.
        If chaine = "" Then Return True
        ' With zero items, the upper bound is -1, so the loop body never runs and the result is
        ' False for any non-empty chaine.
        For i = 0 To cbo.Items.Count - 1
            ' The scan returns at the first match, so duplicate items don't change the result.
            ' Items are compared through ToString, so non-string items match by that text.
            If cbo.Items.Item(i).ToString = chaine Then Return True
        Next
        Return False
    End Function

End Class
