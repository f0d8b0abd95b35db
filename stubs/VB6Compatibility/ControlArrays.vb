' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.LabelArray and ButtonArray (VB6 control arrays): the designer-side members used.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ' Holds the labels of a VB6 control array by their index.
    Public Class LabelArray
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly labels As New Dictionary(Of Short, Label)

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal o As Label, ByVal Index As Short)
            labels(Index) = o
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' The designers create it and bracket it with BeginInit/EndInit; its buttons are used by name.
    Public Class ButtonArray
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
