<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSaisieDuVitrageSpectral
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdSaisieDuVitrage06 As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' A Byte holds only 0 to 255. Assigning a larger or negative value throws OverflowException
    ''' instead of wrapping.
    ''' </summary>
    Private IndexFabriquant As Byte ' nouvelle variable
    ''' <summary>
    ''' A Short holds only -32768 to 32767. A value past that range throws OverflowException.
    ''' </summary>
    Private Index As Short
    Private TabVerre_FicUtil(,) As Object ' nouvelle variable
    Private l As Short ' nouvelle variable
    Private m As Short ' nouvelle variable
    Private NumFic_util As Short ' nouvelle variable
    ''' <summary>
    ''' The field starts as Nothing, so calling a String method on it before assignment throws.
    ''' </summary>
    Private Filename As String ' nouvelle variable
    ''' <summary>
    ''' Dim at class level makes this private. It stays Nothing until assigned, so reading Length or
    ''' indexing it first throws.
    ''' </summary>
    Dim arrNumLine() As Integer ' Array of Integer to store the "NumLine" of the data selected 
    Dim selectNumLine As Integer ' to store the row number of the data to be copied or deleted 
    ''' <summary>
    ''' The value is 0 until one is assigned.
    ''' </summary>
    Dim currentGlassID As Integer
    ''' <summary>
    ''' The flag starts as False.
    ''' </summary>
    Dim bool_FlagModuleCall As Boolean ' True if the module is called when the treeview autofill function is beeing executed

    ''' <summary>
    ''' InitializeComponent must run before any control field is used. Assigning each WithEvents
    ''' field there is what attaches its Handles methods.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is only created when the designer adds a component that needs disposing, so
        ' it can be Nothing here. It is disposed only when disposing is True, which means the call
        ' came from Dispose() and not from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must always run, even when components is Nothing, so the form and its
        ' child controls are released.
        MyBase.Dispose(disposing)
    End Sub
End Class
