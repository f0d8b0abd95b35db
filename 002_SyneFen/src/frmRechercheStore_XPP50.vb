<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRechercheStore_XPP50
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the finalizer calls in, and then managed objects must not be
        ' touched. components stays Nothing if the designer never created a container.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes every component registered with it.
            components.Dispose()
        End If
        ' Must run on every path, even when components is Nothing, so the base form releases its
        ' window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Dim at class level declares Private fields. These hold 0 until assigned and keep their
    ''' values for the life of this form instance.
    ''' </summary>
    Dim IndexFabriquant As Short
    ''' <summary>
    ''' Short only holds -32768 to 32767. With default overflow checks, assigning a larger count
    ''' throws OverflowException rather than wrapping.
    ''' </summary>
    Dim NbVerre As Short
    Dim ID_store As Integer
    ''' <summary>
    ''' Also a Short, so the same 32767 limit applies if this is set from a row count.
    ''' </summary>
    Dim Index As Short

    ''' <summary>
    ''' InitializeComponent must come first, because every control field is Nothing before it. Any
    ''' setup that touches controls belongs after this call.
    ''' </summary>
    Public Sub New()
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
    End Sub
End Class
