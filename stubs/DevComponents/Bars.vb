' Stand-in for DevComponents DotNetBar (commercial control suite): bar manager, dock sites, bars, items and explorer bar,
' built on WinForms ToolStrip so that menu bars, toolbars and their drop-down menus show and can be clicked.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    Public Class DotNetBarManager
        Inherits Component
        Public ReadOnly Property AutoDispatchShortcuts As New List(Of eShortcut)
        Public Property TopDockSite As DockSite
        Public Property BottomDockSite As DockSite
        Public Property LeftDockSite As DockSite
        Public Property RightDockSite As DockSite
        Public Property ToolbarTopDockSite As DockSite
        Public Property ToolbarBottomDockSite As DockSite
        Public Property ToolbarLeftDockSite As DockSite
        Public Property ToolbarRightDockSite As DockSite
        Public Property EnableFullSizeDock As Boolean
        Public Property ParentForm As Form
        Public Property Style As eDotNetBarStyle

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    ' Holds docked bars. With a DocumentDockContainer the bars share the site side by side (or stacked);
    ' the last one takes what the others leave.
    Public Class DockSite
        Inherits Control
        Private m_Doc As DocumentDockContainer

        Public Property DocumentDockContainer As DocumentDockContainer
            Get
                Return m_Doc
            End Get
            Set(value As DocumentDockContainer)
                m_Doc = value
                PerformLayout()
            End Set
        End Property

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If m_Doc Is Nothing Then
                ' Toolbars: each as wide as its items, at its offset on its dock line, after the bar before it on that line.
                Dim ends As New Dictionary(Of Integer, Integer)
                For Each b In Controls.OfType(Of Bar)().Where(Function(x) x.Visible AndAlso Not x.Stretch).OrderBy(Function(x) x.DockOffset)
                    b.SetBounds(Math.Max(b.DockOffset, If(ends.ContainsKey(b.DockLine), ends(b.DockLine), 0)), b.Top, b.ItemsWidth(), b.Height)
                    ends(b.DockLine) = b.Right + 2
                Next
                Return
            End If
            Dim bars = m_Doc.Bars.FindAll(Function(b) b.Visible OrElse Not b.Created)
            Dim pos = 0
            For i = 0 To bars.Count - 1
                Dim b = bars(i)
                b.Dock = DockStyle.None
                If m_Doc.Orientation = eOrientation.Horizontal Then
                    ' Bars share the site only by this fixed split with 3 px gaps. There is no
                    ' splitter to resize them, unlike DotNetBar's document docking, where the user
                    ' can drag the border between docked bars.
                    Dim w = If(i = bars.Count - 1, Math.Max(0, Width - pos), b.Width)
                    b.SetBounds(pos, 0, w, Height)
                    pos += w + 3
                Else
                    Dim h = If(i = bars.Count - 1, Math.Max(0, Height - pos), b.Height)
                    b.SetBounds(0, pos, Width, h)
                    pos += h + 3
                End If
            Next
        End Sub
    End Class

    Public Class DocumentBaseContainer
    End Class

    Public Class DocumentBarContainer
        Inherits DocumentBaseContainer
        Friend ReadOnly Bar As Bar
        Public Sub New(bar As Bar, width As Integer, height As Integer)
            Me.Bar = bar
            bar.Size = New Size(width, height)
        End Sub
    End Class

    Public Class DocumentDockContainer
        Friend ReadOnly Bars As New List(Of Bar)
        Friend ReadOnly Orientation As eOrientation

        Public Sub New()
        End Sub

        Public Sub New(documents As DocumentBaseContainer(), orientation As eOrientation)
            For Each d In documents
                Dim b = TryCast(d, DocumentBarContainer)
                If b IsNot Nothing Then Bars.Add(b.Bar)
            Next
            Me.Orientation = orientation
        End Sub
    End Class

    ' A menu bar or toolbar showing its items in a ToolStrip; with LayoutType DockContainer it shows the
    ' control of its DockContainerItem instead.
    Public Class Bar
        Inherits Control
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly Strip As New MenuStrip With {.Dock = DockStyle.Fill}
        Public ReadOnly Property Items As SubItemsCollection
        ''' <summary>
        ''' ColorScheme, like Style, is only stored here, so the bar keeps the look of a plain
        ''' WinForms MenuStrip, unlike DotNetBar, where these set the bar's colours and drawing.
        ''' </summary>
        Public ReadOnly Property ColorScheme As New ColorScheme
        Public Property AutoSyncBarCaption As Boolean
        Public Property BarType As eBarType
        Public Property CanAutoHide As Boolean
        Public Property CanHide As Boolean
        Public Property CloseSingleTab As Boolean
        Public Property DockLine As Integer
        Public Property DockOffset As Integer
        Public Property DockOrientation As eOrientation
        Public Property DockSide As eDockSide
        Public Property FadeEffect As Boolean
        Public Property GrabHandleStyle As eGrabHandleStyle
        Public Property LayoutType As eLayoutType
        Public Property MenuBar As Boolean
        Public Property PaddingLeft As Integer
        Public Property SingleLineColor As Color
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            Items = New SubItemsCollection(Strip.Items)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If LayoutType = eLayoutType.DockContainer Then
                For Each it In Items
                    AddHandler it.Item.TextChanged, Sub(s, ev) Invalidate()
                Next
                Return
            End If
            Dim menu = MenuBar OrElse BarType = eBarType.MenuBar
            If DockOrientation = eOrientation.Vertical Then Strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
            Strip.Font = Font
            If Not menu Then Strip.Padding = Padding.Empty
            For Each it In Items
                Dim t = it.Item
                t.DisplayStyle = If(t.Image IsNot Nothing AndAlso (Not menu OrElse t.Text = ""), ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.Text)
                ' A new text (another language) gives the bar another width in its dock site.
                AddHandler t.TextChanged, Sub(s, ev) If TypeOf Parent Is DockSite Then Parent.PerformLayout()
            Next
            If Stretch AndAlso Dock = DockStyle.None AndAlso Parent IsNot Nothing AndAlso DockOrientation = eOrientation.Horizontal Then
                Width = Parent.ClientSize.Width - Left
                Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            End If
            Controls.Add(Strip)
            If TypeOf Parent Is DockSite Then Parent.PerformLayout()
        End Sub

        ' The width its items need; a toolbar in a dock site takes it.
        Friend Function ItemsWidth() As Integer
            Return Strip.GetPreferredSize(Size.Empty).Width
        End Function

        ' The enabled ButtonItem of the bars under c that has the shortcut key k.
        Friend Shared Function FindShortcut(c As Control, k As Keys) As ButtonItem
            Dim b = TryCast(c, Bar)
            If b IsNot Nothing Then
                Dim it = FindShortcut(b.Items, k)
                If it IsNot Nothing Then Return it
            End If
            For Each child As Control In c.Controls
                Dim it = FindShortcut(child, k)
                If it IsNot Nothing Then Return it
            Next
            Return Nothing
        End Function

        Private Shared Function FindShortcut(items As SubItemsCollection, k As Keys) As ButtonItem
            For Each it In items
                Dim bi = TryCast(it, ButtonItem)
                If bi IsNot Nothing AndAlso bi.Enabled AndAlso bi.Shortcuts.Contains(CType(k, eShortcut)) Then Return bi
                Dim found = FindShortcut(it.SubItems, k)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If LayoutType <> eLayoutType.DockContainer Then Return
            ' Every DockContainerItem's control gets the same bounds, so several items overlap,
            ' and OnPaint writes only the first item's text. DotNetBar shows such items as tabs,
            ' one control at a time.
            For Each it In Items
                Dim d = TryCast(it, DockContainerItem)
                If d IsNot Nothing AndAlso d.Control IsNot Nothing Then
                    If d.Control.Parent IsNot Me Then Controls.Add(d.Control)
                    d.Control.SetBounds(3, 23, Math.Max(0, Width - 6), Math.Max(0, Height - 26))
                End If
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If LayoutType = eLayoutType.DockContainer AndAlso Items.Count > 0 Then
                TextRenderer.DrawText(e.Graphics, Items(0).Text, Font, New Point(4, 4), ForeColor)
            End If
        End Sub
    End Class

    ' Items of a bar, of a drop-down menu or of an explorer bar group: each item goes into the ToolStrip
    ' (after a separator when it begins a group).
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)
        Private ReadOnly Target As ToolStripItemCollection

        Friend Sub New(target As ToolStripItemCollection)
            Me.Target = target
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each it In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            item.Owner = Me
            ' Items are always appended to the ToolStrip, whatever the index. An Insert before
            ' other items therefore still shows at the end, unlike DotNetBar, which shows the item
            ' at its index.
            Target.Add(item.Separator)
            Target.Add(item.Item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Target.Remove(Me(index).Separator)
            Target.Remove(Me(index).Item)
            MyBase.RemoveItem(index)
        End Sub

        Protected Overrides Sub ClearItems()
            Target.Clear()
            MyBase.ClearItems()
        End Sub
    End Class

    ' An item shown by a ToolStripItem: a menu item unless the kind of item says otherwise.
    Public Class BaseItem
        Friend ReadOnly Item As ToolStripItem
        Friend ReadOnly Separator As New ToolStripSeparator With {.Visible = False}
        Friend Owner As SubItemsCollection
        Private m_Visible As Boolean = True
        Private m_BeginGroup As Boolean
        Private m_Icon As Icon
        Private ReadOnly m_SubItems As SubItemsCollection
        Public Property Name As String
        Public Property Tag As Object
        Public Event Click As EventHandler

        Public Sub New()
            Item = CreateItem()
            Dim m = TryCast(Item, ToolStripMenuItem)
            m_SubItems = New SubItemsCollection(If(m IsNot Nothing, m.DropDownItems, New ToolStrip().Items))
            AddHandler Item.Click, Sub(s, e) OnClick()
        End Sub

        Public Overridable ReadOnly Property SubItems As SubItemsCollection
            Get
                Return m_SubItems
            End Get
        End Property

        Friend Overridable Function CreateItem() As ToolStripItem
            Return New ToolStripMenuItem()
        End Function

        Friend Overridable Sub OnClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Public Overridable Property Text As String
            Get
                Return Item.Text
            End Get
            Set(value As String)
                Item.Text = value
            End Set
        End Property

        Public Overridable Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                Item.Visible = value
                Separator.Visible = value AndAlso m_BeginGroup
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return Item.Enabled
            End Get
            Set(value As Boolean)
                Item.Enabled = value
            End Set
        End Property

        Public Property BeginGroup As Boolean
            Get
                Return m_BeginGroup
            End Get
            Set(value As Boolean)
                m_BeginGroup = value
                Separator.Visible = value AndAlso m_Visible
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return Item.ToolTipText
            End Get
            Set(value As String)
                Item.ToolTipText = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return Item.Image
            End Get
            Set(value As Image)
                Item.Image = value
            End Set
        End Property

        Public Property Icon As Icon
            Get
                Return m_Icon
            End Get
            Set(value As Icon)
                m_Icon = value
                Item.Image = If(value Is Nothing, Nothing, value.ToBitmap())
            End Set
        End Property
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Public ReadOnly Property Shortcuts As New ShortcutsCollection(Me)
        Public Property HotFontBold As Boolean
        Public Property ImagePaddingHorizontal As Integer
        Public Property PopupSide As ePopupSide
        Public Property RibbonWordWrap As Boolean
        Public Property Shape As RoundRectangleShapeDescriptor
        ''' <summary>
        ''' PopupSide and SplitButton are only stored, so a split button here is a plain menu item,
        ''' where DotNetBar draws a separate drop-down arrow part.
        ''' </summary>
        Public Property SplitButton As Boolean
    End Class

    ' Shortcuts of a ButtonItem; the first valid one becomes the menu item's shortcut key.
    Public Class ShortcutsCollection
        Inherits Collection(Of eShortcut)
        Private ReadOnly Owner As ButtonItem

        Friend Sub New(owner As ButtonItem)
            Me.Owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As eShortcut)
            MyBase.InsertItem(index, item)
            Dim m = CType(Owner.Item, ToolStripMenuItem)
            If m.ShortcutKeys = Keys.None AndAlso ToolStripManager.IsValidShortcut(CType(item, Keys)) Then m.ShortcutKeys = CType(item, Keys)
        End Sub
    End Class

    ' A check box (or radio button) item.
    Public Class CheckBoxItem
        Inherits BaseItem
        Private m_Style As eCheckBoxStyle
        Public Property ThemeAware As Boolean
        Public Event CheckedChanged As EventHandler

        Public Sub New()
            AddHandler Box.CheckedChanged, Sub(s, e) RaiseEvent CheckedChanged(Me, e)
            AddHandler Box.Click, Sub(s, e) OnClick()
            ' The box keeps the size of its text (the strip does not auto-size hosted controls).
            Dim fit As EventHandler = Sub(s, e) Box.Size = Box.PreferredSize
            AddHandler Box.TextChanged, fit
            AddHandler Box.FontChanged, fit
        End Sub

        Private ReadOnly Property Box As CheckBox
            Get
                Return CType(CType(Item, ToolStripControlHost).Control, CheckBox)
            End Get
        End Property

        Friend Overrides Function CreateItem() As ToolStripItem
            Return New ToolStripControlHost(New CheckBox With {.AutoSize = True, .BackColor = Color.Transparent})
        End Function

        Friend Overrides Sub OnClick()
            If m_Style = eCheckBoxStyle.RadioButton Then Checked = True
            MyBase.OnClick()
        End Sub

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return m_Style
            End Get
            Set(value As eCheckBoxStyle)
                m_Style = value
                Box.AutoCheck = (value <> eCheckBoxStyle.RadioButton)
            End Set
        End Property

        ' A checked radio item unchecks the other radio items of its bar or group.
        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(value As Boolean)
                Box.Checked = value
                If value AndAlso m_Style = eCheckBoxStyle.RadioButton AndAlso Owner IsNot Nothing Then
                    For Each it In Owner
                        Dim o = TryCast(it, CheckBoxItem)
                        If o IsNot Nothing AndAlso o IsNot Me AndAlso o.m_Style = eCheckBoxStyle.RadioButton Then o.Checked = False
                    Next
                End If
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return Box.CheckState
            End Get
            Set(value As CheckState)
                Box.CheckState = value
            End Set
        End Property
    End Class

    Public Class LabelItem
        Inherits BaseItem
        Friend Overrides Function CreateItem() As ToolStripItem
            Return New ToolStripLabel()
        End Function
    End Class

    Public Class ControlContainerItem
        Inherits BaseItem
        Public Property AllowItemResize As Boolean
        Public Property MenuVisibility As eMenuVisibility
        ''' <summary>
        ''' The item shows only a label and has no control to host, unlike DotNetBar's
        ''' ControlContainerItem, which places a control inside the bar.
        ''' </summary>
        Friend Overrides Function CreateItem() As ToolStripItem
            Return New ToolStripLabel()
        End Function
    End Class

    ' The item of a dock container bar; its control is what the bar shows.
    Public Class DockContainerItem
        Inherits BaseItem
        Public Property Control As Control
        Friend Overrides Function CreateItem() As ToolStripItem
            Return New ToolStripLabel()
        End Function
    End Class

    Public Class PanelDockContainer
        Inherits Panel
        Public ReadOnly Property Style As New ItemStyle

        Public Sub New()
            ResizeRedraw = True
        End Sub
        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If Not Style.Paint(e.Graphics, ClientRectangle) Then MyBase.OnPaintBackground(e)
        End Sub
    End Class

    ' A scrolling column of groups; each group has a title that folds or unfolds its items.
    Public Class ExplorerBar
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Groups As New GroupsCollection(Me)
        Public ReadOnly Property BackStyle As New ElementStyle
        Public ReadOnly Property ColorScheme As New ColorScheme
        ''' <summary>
        ''' GroupImages, Images and StockStyle are only stored, and the group colours are fixed in
        ''' ExplorerBarGroupItem, unlike DotNetBar, where these set the group images and the stock
        ''' look.
        ''' </summary>
        Public Property GroupImages As ImageList
        Public Property Images As ImageList
        Public Property StockStyle As eExplorerBarStockStyle
        Public Property ThemeAware As Boolean

        Public Sub New()
            AutoScroll = True
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim y = AutoScrollPosition.Y + 4
            Dim w = Math.Max(0, ClientSize.Width - 8)
            For Each g In Groups
                If Not g.Visible Then Continue For
                g.Header.SetBounds(4, y, w, 24)
                y += 24
                If g.Expanded Then
                    ' A group with no item shown keeps a strip 1 px high (Mono's ToolStrip fails to paint a zero height).
                    g.Strip.SetBounds(4, y, w, Math.Max(1, g.Strip.GetPreferredSize(Size.Empty).Height))
                    y += g.Strip.Height
                End If
                y += 8
            Next
        End Sub
    End Class

    Public Class GroupsCollection
        Inherits Collection(Of ExplorerBarGroupItem)
        Private ReadOnly Bar As ExplorerBar

        Friend Sub New(bar As ExplorerBar)
            Me.Bar = bar
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each it In items
                Add(CType(it, ExplorerBarGroupItem))
            Next
        End Sub

        ''' <summary>
        ''' Only adding is handled here: with no RemoveItem or ClearItems override, a removed
        ''' group's title and strip stay on the bar at their last place, unlike DotNetBar, where
        ''' removing a group takes it off the bar.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As ExplorerBarGroupItem)
            MyBase.InsertItem(index, item)
            item.Bar = Bar
            Bar.Controls.Add(item.Header)
            Bar.Controls.Add(item.Strip)
            Bar.PerformLayout()
        End Sub
    End Class

    Public Class ExplorerBarGroupItem
        Inherits BaseItem
        Friend ReadOnly Header As New Label With {.Font = New Font(Control.DefaultFont, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleLeft,
            .BackColor = Color.FromArgb(199, 211, 247), .ForeColor = Color.FromArgb(33, 93, 198), .Cursor = Cursors.Hand}
        Friend ReadOnly Strip As New ToolStrip With {.Dock = DockStyle.None, .AutoSize = False, .GripStyle = ToolStripGripStyle.Hidden,
            .LayoutStyle = ToolStripLayoutStyle.Flow, .CanOverflow = False, .BackColor = Color.FromArgb(214, 223, 247)}
        Friend Bar As ExplorerBar
        Private m_Expanded As Boolean = True
        Public ReadOnly Property BackStyle As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle
        Public ReadOnly Property TitleHotStyle As New ElementStyle
        Private ReadOnly m_Items As SubItemsCollection
        Public Property Cursor As Cursor
        Public Property ExpandBackColor As Color
        Public Property ExpandBorderColor As Color
        Public Property ExpandForeColor As Color
        Public Property ExpandHotBackColor As Color
        Public Property ExpandHotBorderColor As Color
        Public Property ExpandHotForeColor As Color
        Public Property StockStyle As eExplorerBarStockStyle

        Public Sub New()
            CType(Strip.LayoutSettings, FlowLayoutSettings).FlowDirection = FlowDirection.TopDown
            m_Items = New SubItemsCollection(Strip.Items)
            AddHandler Header.Click, Sub(s, e) Expanded = Not Expanded
            ' Items shown, hidden or resized in the group move the groups below it.
            AddHandler Strip.Layout, Sub(s, e) If Bar IsNot Nothing Then Bar.PerformLayout()
        End Sub

        Public Overrides ReadOnly Property SubItems As SubItemsCollection
            Get
                Return m_Items
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return Header.Text
            End Get
            Set(value As String)
                Header.Text = value
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return m_Expanded
            End Get
            Set(value As Boolean)
                m_Expanded = value
                Strip.Visible = value AndAlso Visible
                If Bar IsNot Nothing Then Bar.PerformLayout()
            End Set
        End Property

        Public Overrides Property Visible As Boolean
            Get
                Return MyBase.Visible
            End Get
            Set(value As Boolean)
                MyBase.Visible = value
                Header.Visible = value
                Strip.Visible = value AndAlso m_Expanded
                If Bar IsNot Nothing Then Bar.PerformLayout()
            End Set
        End Property
    End Class

End Namespace
