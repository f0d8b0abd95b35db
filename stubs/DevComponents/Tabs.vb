' Stand-in for DevComponents DotNetBar (commercial control suite): TabControl, TabItem and TabControlPanel.
' The tabs are buttons of a ToolStrip along the top; the selected tab's panel fills the rest.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldTab As TabItem
        Public ReadOnly Property NewTab As TabItem
        Public Sub New(oldTab As TabItem, newTab As TabItem)
            Me.OldTab = oldTab
            Me.NewTab = newTab
        End Sub
    End Class

    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Friend ReadOnly Header As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private m_Index As Integer = -1
        Public ReadOnly Property Tabs As TabsCollection
        ''' <summary>
        ''' ColorScheme is created but never read in this stub, whereas DotNetBar colours the tab
        ''' strip from it.
        ''' </summary>
        Public ReadOnly Property ColorScheme As New ColorScheme
        ''' <summary>
        ''' CanReorderTabs is only stored in this stub, whereas in DotNetBar setting it lets the
        ''' user drag tabs to new positions.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property CloseButtonPosition As eTabCloseButtonPosition
        Public Property SelectedTabFont As Font
        Public Property TabLayoutType As eTabLayoutType
        Public Event SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs)

        Public Sub New()
            Tabs = New TabsCollection(Me)
            Controls.Add(Header)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property SelectedTabIndex As Integer
            Get
                Return m_Index
            End Get
            Set(value As Integer)
                Dim old = SelectedTab
                m_Index = value
                ShowSelected()
                If SelectedTab IsNot Nothing AndAlso SelectedTab IsNot old Then RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(old, SelectedTab))
            End Set
        End Property

        Public Property SelectedTab As TabItem
            Get
                Return If(m_Index >= 0 AndAlso m_Index < Tabs.Count, Tabs(m_Index), Nothing)
            End Get
            Set(value As TabItem)
                SelectedTabIndex = Tabs.IndexOf(value)
            End Set
        End Property

        Friend Sub ShowSelected()
            For i = 0 To Tabs.Count - 1
                Dim t = Tabs(i)
                t.Button.Checked = (i = m_Index)
                t.Button.Font = If(i = m_Index AndAlso SelectedTabFont IsNot Nothing, SelectedTabFont, Font)
                If t.AttachedControl IsNot Nothing Then t.AttachedControl.Visible = (i = m_Index)
            Next
        End Sub

        ' The header is docked first so that the panels fill what is left below it.
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control Is Header Then Return
            If TypeOf e.Control Is TabControlPanel Then e.Control.Dock = DockStyle.Fill
            Header.SendToBack()
            ShowSelected()
        End Sub
    End Class

    Public Class TabsCollection
        Inherits Collection(Of TabItem)
        Private ReadOnly Owner As TabControl

        Friend Sub New(owner As TabControl)
            Me.Owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TabItem)
            MyBase.InsertItem(index, item)
            item.Owner = Owner
            Owner.Header.Items.Insert(index, item.Button)
            Owner.ShowSelected()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Owner.Header.Items.Remove(Me(index).Button)
            MyBase.RemoveItem(index)
        End Sub
    End Class

    Public Class TabItem
        Inherits Component
        Friend ReadOnly Button As New ToolStripButton
        Friend Owner As TabControl
        Private m_Visible As Boolean = True
        Private m_Control As Control
        Public Property Name As String
        ''' <summary>
        ''' BackColor, BackColor2 and BorderColor are stored but never used to paint the tab button
        ''' in this stub, whereas DotNetBar draws the tab with these colours, using BackColor2 as
        ''' the gradient end.
        ''' </summary>
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Event Click As EventHandler

        Public Sub New()
            AddHandler Button.Click, Sub(s, e)
                                         If Owner IsNot Nothing Then Owner.SelectedTab = Me
                                         RaiseEvent Click(Me, e)
                                     End Sub
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public Property Text As String
            Get
                Return Button.Text
            End Get
            Set(value As String)
                Button.Text = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                Button.Visible = value
                ' Hiding the selected tab selects the first visible tab.
                If value OrElse Owner Is Nothing OrElse Owner.SelectedTab IsNot Me Then Return
                For Each t In Owner.Tabs
                    If t.m_Visible Then Owner.SelectedTab = t : Return
                Next
            End Set
        End Property

        Public Property AttachedControl As Control
            Get
                Return m_Control
            End Get
            Set(value As Control)
                m_Control = value
                If Owner IsNot Nothing Then Owner.ShowSelected()
            End Set
        End Property
    End Class

    Public Class TabControlPanel
        Inherits Panel
        Private m_Tab As TabItem
        Public ReadOnly Property Style As New ItemStyle

        Public Sub New()
            ResizeRedraw = True
        End Sub

        Public Property TabItem As TabItem
            Get
                Return m_Tab
            End Get
            Set(value As TabItem)
                m_Tab = value
                If value IsNot Nothing Then value.AttachedControl = Me
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If Not Style.Paint(e.Graphics, ClientRectangle) Then MyBase.OnPaintBackground(e)
        End Sub
    End Class

End Namespace
