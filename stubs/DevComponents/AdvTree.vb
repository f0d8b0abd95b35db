' Stand-in for DevComponents AdvTree (commercial control suite): the tree on a WinForms TreeView, its nodes on TreeNode.
' A node raises NodeClick when clicked and NodeMouseDown when pressed; hidden nodes leave the view and come back in place.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevComponents.DotNetBar

Namespace DevComponents.AdvTree

    Public Class AdvTree
        Inherits TreeView
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Shadows ReadOnly Property Nodes As NodeCollection
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property Styles As New List(Of ElementStyle)
        Public Property ColumnsVisible As Boolean
        Public Property DragDropEnabled As Boolean
        Public Property ExpandWidth As Integer
        Public Property GridColumnLines As Boolean
        Public Property GridRowLines As Boolean
        Public Property NodesConnector As NodeConnector
        Public Property NodeSpacing As Integer
        Public Property NodeStyle As ElementStyle
        Public Property SuspendPaint As Boolean

        Public Sub New()
            Nodes = New NodeCollection(MyBase.Nodes)
        End Sub

        Public Shadows Property SelectedNode As Node
            Get
                Return TryCast(MyBase.SelectedNode, Node)
            End Get
            Set(value As Node)
                MyBase.SelectedNode = value
            End Set
        End Property

        ' Gives the nodes their images and the tree's font, and opens the nodes marked expanded. (Mono keeps the
        ' text widths measured before the form set its font, so the texts wrapped; with their own font they are measured again.)
        ' Rows are as high as the text, images too (Mono's rows are 3 px higher): the designer's layout keeps the rows
        ' above the pictures it puts in the tree (FrmPrincipale's PictureBox3 at 485 px under the 33 rows of Projet and résultats).
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ItemHeight = Font.Height
            Dim il As New ImageList With {.ColorDepth = ColorDepth.Depth32Bit, .ImageSize = New Size(ItemHeight, ItemHeight)}
            il.Images.Add(New Bitmap(16, 16))
            Prepare(Nodes, il, Font)
            If il.Images.Count > 1 Then ImageList = il
        End Sub

        Private Shared Sub Prepare(nodes As NodeCollection, il As ImageList, font As Font)
            For Each n In nodes
                If n.Image IsNot Nothing Then il.Images.Add(n.Image)
                n.ImageIndex = If(n.Image Is Nothing, 0, il.Images.Count - 1)
                n.SelectedImageIndex = n.ImageIndex
                n.NodeFont = font
                Prepare(n.Nodes, il, font)
                If n.Expanded Then n.Expand()
            Next
        End Sub

        Protected Overrides Sub OnNodeMouseClick(e As TreeNodeMouseClickEventArgs)
            MyBase.OnNodeMouseClick(e)
            Dim n = TryCast(e.Node, Node)
            If n IsNot Nothing AndAlso n.Enabled Then n.RaiseNodeClick()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim n = TryCast(GetNodeAt(e.Location), Node)
            If n IsNot Nothing AndAlso n.Enabled Then n.RaiseNodeMouseDown(e)
        End Sub
    End Class

    Public Class Node
        Inherits TreeNode
        Friend Owner As NodeCollection
        Private m_Text As String = ""
        Private m_Visible As Boolean = True
        Private m_Enabled As Boolean = True
        Private m_Expanded As Boolean
        Public Shadows ReadOnly Property Nodes As NodeCollection
        Public Property Image As Image
        Public Event NodeClick As EventHandler
        Public Event NodeMouseDown As MouseEventHandler

        Public Sub New()
            Nodes = New NodeCollection(MyBase.Nodes)
        End Sub

        Friend Sub RaiseNodeClick()
            RaiseEvent NodeClick(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseNodeMouseDown(e As MouseEventArgs)
            RaiseEvent NodeMouseDown(Me, e)
        End Sub

        Public Shadows Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
                MyBase.Text = Plain(value)
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return If(TreeView Is Nothing, m_Expanded, IsExpanded)
            End Get
            Set(value As Boolean)
                m_Expanded = value
                If TreeView Is Nothing Then Return
                If value Then Expand() Else Collapse()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                m_Enabled = value
                ForeColor = If(value, Color.Empty, SystemColors.GrayText)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                If Owner IsNot Nothing Then Owner.Sync(Me)
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return If(Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = (value <> CheckState.Unchecked)
            End Set
        End Property
    End Class

    ' The nodes of a tree or node, visible or not; the visible ones are in the TreeView, in the same order.
    Public Class NodeCollection
        Inherits Collection(Of Node)
        Private ReadOnly Inner As TreeNodeCollection

        Friend Sub New(inner As TreeNodeCollection)
            Me.Inner = inner
        End Sub

        Public Sub AddRange(nodes As Node())
            For Each n In nodes
                Add(n)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Node)
            MyBase.InsertItem(index, item)
            item.Owner = Me
            Sync(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            If Inner.Contains(Me(index)) Then Inner.Remove(Me(index))
            MyBase.RemoveItem(index)
        End Sub

        Protected Overrides Sub ClearItems()
            Inner.Clear()
            MyBase.ClearItems()
        End Sub

        Friend Sub Sync(n As Node)
            Dim shown = Inner.Contains(n)
            If n.Visible AndAlso Not shown Then
                Dim at = 0
                For Each o In Me
                    If o Is n Then Exit For
                    If Inner.Contains(o) Then at += 1
                Next
                Inner.Insert(at, n)
            ElseIf Not n.Visible AndAlso shown Then
                Inner.Remove(n)
            End If
        End Sub
    End Class

    Public Class NodeConnector
    End Class

End Namespace
