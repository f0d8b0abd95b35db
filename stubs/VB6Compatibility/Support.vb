' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.Support (VB6 compatibility library): the helper functions the code calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        ' Same pattern rules as the VB Format function, e.g. Format(1234, "# ##0") gives "1 234".
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            Return Strings.Format(Expression, Style)
        End Function

        ' Replaces the text of the item at Index; the item must already exist.
        ' An index one past the last item adds the item, as the callers expect after Items.Clear().
        Public Sub SetItemString(ByVal list As ComboBox, ByVal Index As Integer, ByVal Item As String)
            If Index = list.Items.Count Then list.Items.Add(Item) Else list.Items(Index) = Item
        End Sub

        Public Sub SetItemString(ByVal list As ListBox, ByVal Index As Integer, ByVal Item As String)
            If Index = list.Items.Count Then list.Items.Add(Item) Else list.Items(Index) = Item
        End Sub

        ' Modal = 1 shows the form as a dialog and returns when it closes; 0 shows it and returns at once.
        Public Sub ShowForm(ByVal Form As Form, Optional ByVal Modal As Integer = 0, Optional ByVal OwnerForm As Form = Nothing)
            If Modal = 1 Then
                Form.ShowDialog(OwnerForm)
            Else
                Form.Show(OwnerForm)
            End If
        End Sub

        Public Function FontChangeBold(ByVal CurrentFont As Font, ByVal Bold As Boolean) As Font
            If Bold Then
                Return New Font(CurrentFont, CurrentFont.Style Or FontStyle.Bold)
            End If
            Return New Font(CurrentFont, CurrentFont.Style And Not FontStyle.Bold)
        End Function

        Public Function FontChangeSize(ByVal CurrentFont As Font, ByVal Size As Single) As Font
            Return New Font(CurrentFont.FontFamily, Size, CurrentFont.Style, CurrentFont.Unit)
        End Function

    End Module

End Namespace
