' Designer half of a Windows Forms dialog: it frees its components, declares five DotNetBar
' buttons and a few shared fields, and builds its controls when constructed.
Imports VB = Microsoft.VisualBasic
Imports System.IO


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSaisieDuStoreToile_XPP50
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose; from a finalizer, disposing is
        ' False and they are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdSaisieDuStore00 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuStore03 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuStore01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalcul As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSaisieDuStore02 As DevComponents.DotNetBar.ButtonX

#Region " Variables Generales "

    Public SV_hexColor As String
    Private Save_Local As String
    Private file_Name As String
    Private NumFic_util As Short

    ''' <summary>
    ''' An upper bound of 20 gives 21 slots, indices 0 to 20, each Nothing until assigned.
    ''' </summary>
    Dim array_ColorVene() As String = New String(20) {}


    'Read and write in file variables:
    Private id_Glass_Store, spec_Store As String
#End Region

    ''' <summary>
    ''' InitializeComponent must run here so the WithEvents buttons exist before any other code uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
