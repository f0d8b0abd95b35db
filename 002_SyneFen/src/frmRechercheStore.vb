<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmRechercheStore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control field is Nothing until InitializeComponent runs, so nothing may touch them
    ''' before this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False when the finalizer calls in, and other managed objects must not be
        ' touched then. The container stays Nothing when the form holds no components that need
        ' one.
        If Disposing AndAlso components IsNot Nothing Then
            ' This releases only the components held in the container. The controls placed on the
            ' form are released by the base call below.
            components.Dispose()
        End If
        ' The base call must run on both paths, because it destroys the window handle and disposes
        ' every child control.
        MyBase.Dispose(Disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fields declared with Dim in a class are Private, so only parts of this class can read or
    ''' write them. A Short holds -32768 to 32767.
    ''' </summary>
    Dim IndexFabriquant As Short

    ''' <summary>
    ''' This starts at 0 until code assigns it. As a Short, any value above 32767 overflows.
    ''' </summary>
    Dim NbVerre As Short

    ''' <summary>
    ''' This is Integer, not Short, so it accepts values beyond 32767 that the Short fields here
    ''' cannot hold.
    ''' </summary>
    Dim ID_store As Integer

    ''' <summary>
    ''' This field is shared by every method in the class, so a value one method sets is still there
    ''' when another method reads it.
    ''' </summary>
    Dim Index As Short

End Class
