' Holds this form's per-instance fields for colours, file names and store identifiers, and gives
' it a constructor that builds its designer controls.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SQLite
Imports System.Security.Cryptography

Partial Class frmSaisieDuStoreToile

    Public SV_hexColor As String
    Private Save_Local As String
    Private file_Name As String
    Private NumFic_util As Short
    ''' <summary>
    ''' Visual Basic treats 20 as the upper index, so this array holds 21 strings, indices 0 through
    ''' 20.
    ''' </summary>
    Private array_ColorVene(20) As String
    Private id_Glass_Store As String
    Private spec_Store As String

    ''' <summary>
    ''' The debugger steps over this constructor, which must call InitializeComponent before any
    ''' control on the form can be used.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
