' Stand-in for DevComponents DotNetBar, DotNetBar.Controls and Editors (commercial control suite):
' labels, buttons, forms, check boxes, combo boxes, text boxes, grids, group panels and sliders on their WinForms counterparts.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    Public Class LabelX
        Inherits Label
        Private m_Align As StringAlignment = StringAlignment.Near
        Private m_LineAlign As StringAlignment = StringAlignment.Center
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property WordWrap As Boolean

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = Plain(value)
            End Set
        End Property

        Public Property TextAlignment As StringAlignment
            Get
                Return m_Align
            End Get
            Set(value As StringAlignment)
                m_Align = value
                TextAlign = ToContent(m_Align, m_LineAlign)
            End Set
        End Property

        Public Property TextLineAlignment As StringAlignment
            Get
                Return m_LineAlign
            End Get
            Set(value As StringAlignment)
                m_LineAlign = value
                TextAlign = ToContent(m_Align, m_LineAlign)
            End Set
        End Property

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Friend Shared Function ToContent(h As StringAlignment, v As StringAlignment) As ContentAlignment
            Dim a() As ContentAlignment = {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight,
                ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight,
                ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}
            Return a(CInt(v) * 3 + CInt(h))
        End Function
    End Class

    Public Class ButtonX
        Inherits Button
        ''' <summary>
        ''' Kept but never read by this stub, which paints with the system button renderer, whereas
        ''' the suite's ButtonX colours its face from this colour table.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property FocusCuesEnabled As Boolean = True
        ''' <summary>
        ''' Only stored: OnPaint draws a plain face with no drop-down part, unlike the suite's
        ''' ButtonX, which draws a split button when this is set.
        ''' </summary>
        Public Property SplitButton As Boolean

        ' Draws its face and its text itself, as the real ButtonX does (the WinForms button of Mono draws
        ' no text when the text is about as tall as the button, e.g. 9 pt on 22 px).
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim over = ClientRectangle.Contains(PointToClient(MousePosition))
            Dim state = If(Not Enabled, VisualStyles.PushButtonState.Disabled, If(over AndAlso MouseButtons = MouseButtons.Left, VisualStyles.PushButtonState.Pressed, If(over, VisualStyles.PushButtonState.Hot, VisualStyles.PushButtonState.Normal)))
            ButtonRenderer.DrawButton(e.Graphics, ClientRectangle, Focused AndAlso FocusCuesEnabled, state)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub
    End Class

    Public Class Office2007Form
        Inherits Form

        ' Dispatches the shortcut keys of the items of the form's bars.
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Dim it = If([Enum].IsDefined(GetType(eShortcut), CInt(keyData)), Bar.FindShortcut(Me, keyData), Nothing)
            If it Is Nothing Then Return MyBase.ProcessCmdKey(msg, keyData)
            it.OnClick()
            Return True
        End Function
    End Class

    ' A balloon window: a small tool window.
    Public Class Balloon
        Inherits Form
        ''' <summary>
        ''' Stored but never painted: this stub is a plain tool window, while the suite's balloon
        ''' draws a gradient background and a pointer tail.
        ''' </summary>
        Public Property BackColor2 As Color
        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ShowInTaskbar = False
            TopMost = True
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class CheckBoxX
        Inherits CheckBox
        Private m_Style As eCheckBoxStyle
        Private m_Position As eCheckBoxPosition
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property FocusCuesEnabled As Boolean = True
        Public Property Style As eDotNetBarStyle
        Public Event CheckValueChanged As EventHandler

        Public Property CheckBoxPosition As eCheckBoxPosition
            Get
                Return m_Position
            End Get
            Set(value As eCheckBoxPosition)
                m_Position = value
                CheckAlign = If(value = eCheckBoxPosition.Right, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft)
            End Set
        End Property

        ' RadioButton style: a click checks it and unchecks the other radio-style boxes of the same container.
        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return m_Style
            End Get
            Set(value As eCheckBoxStyle)
                m_Style = value
                AutoCheck = (value <> eCheckBoxStyle.RadioButton)
            End Set
        End Property

        ' "Y" when checked, "N" when not.
        Public Property CheckValue As Object
            Get
                Return If(Checked, "Y", "N")
            End Get
            Set(value As Object)
                ' The suite compares with its configurable CheckValueChecked and
                ' CheckValueUnchecked values, but this stub fixes them at "Y" and "N", so any
                ' other value, Nothing included, unchecks the box.
                Checked = (CStr(value) = "Y")
            End Set
        End Property

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If m_Style = eCheckBoxStyle.RadioButton Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If m_Style = eCheckBoxStyle.RadioButton AndAlso Checked AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim o = TryCast(c, CheckBoxX)
                    If o IsNot Nothing AndAlso o IsNot Me AndAlso o.m_Style = eCheckBoxStyle.RadioButton Then o.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
            RaiseEvent CheckValueChanged(Me, e)
        End Sub
    End Class

    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property FocusCuesEnabled As Boolean = True
        Public Property FocusHighlightColor As Color

        ' Owner-drawn lists show their item texts even when the form draws nothing itself.
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New ElementStyle
        Public Property FocusHighlightColor As Color
    End Class

    Public Class DataGridViewX
        Inherits DataGridView
    End Class

    ' A panel with a border and its title written at the top.
    Public Class GroupPanel
        Inherits Panel
        Public ReadOnly Property Style As New ElementStyle
        Public Property AntiAlias As Boolean
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        ''' <summary>
        ''' Only stored: OnPaint writes the title as plain text whether this is True or False,
        ''' unlike the suite's GroupPanel, which draws a shaded title box.
        ''' </summary>
        Public Property DrawTitleBox As Boolean = True

        Public Sub New()
            ResizeRedraw = True
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim c = If(Style.BorderColor.IsEmpty, SystemColors.ControlDark, Style.BorderColor)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, c, ButtonBorderStyle.Solid)
            If Text <> "" Then TextRenderer.DrawText(e.Graphics, Text, Font, New Point(6, 2), ForeColor)
        End Sub
    End Class

    Public Class Slider
        Inherits TrackBar
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Sub New()
            AutoSize = False
            Maximum = 100
            TickStyle = TickStyle.None
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors

    ' An entry of a ComboBoxEx list.
    Public Class ComboItem
        Public Property Text As String
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace
