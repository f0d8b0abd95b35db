' Stand-in for DevComponents DotNetBar (commercial control suite): style objects that only keep the values the forms set.
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar

    Public Class ElementStyle
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorGradientAngle As Integer
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property [Class] As String
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property CornerTypeTopLeft As eCornerType
        Public Property CornerTypeTopRight As eCornerType
        Public Property Description As String
        Public Property Name As String
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property TextColor As Color
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property TextShadowColor As Color
        Public Property WordWrap As Boolean
    End Class

    Public Class ColorScheme
        Public Property PredefinedColorScheme As ePredefinedColorScheme
        Public Property TabBackground As Color
        Public Property TabBackground2 As Color
        Public Property TabItemBackground As Color
        Public Property TabItemBackground2 As Color
        Public Property TabItemBorder As Color
        Public Property TabItemBorderDark As Color
        Public Property TabItemBorderLight As Color
        Public Property TabItemHotBackground As Color
        Public Property TabItemHotBackground2 As Color
        Public Property TabItemHotBorder As Color
        Public Property TabItemHotBorderDark As Color
        Public Property TabItemHotBorderLight As Color
        Public Property TabItemSelectedBackground As Color
        Public Property TabItemSelectedBackground2 As Color
        Public Property TabItemSelectedBorder As Color
        Public Property TabItemSelectedBorderDark As Color
        Public Property TabItemSelectedBorderLight As Color
        Public Property TabPanelBackground As Color
        Public Property TabPanelBackground2 As Color
        Public Property TabPanelBorder As Color
    End Class

    ' Style of a dock or tab panel (PanelDockContainer.Style, TabControlPanel.Style).
    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New ItemStyleColor
        Public ReadOnly Property BackColor2 As New ItemStyleColor
        Public ReadOnly Property BorderColor As New ItemStyleColor
        Public ReadOnly Property ForeColor As New ItemStyleColor
        Public Property GradientAngle As Integer
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide

        ' Fills the panel with BackColor1 (to BackColor2) and draws the border when the form set them.
        Friend Function Paint(g As Graphics, r As Rectangle) As Boolean
            If BackColor1.Color.IsEmpty OrElse r.Width <= 0 OrElse r.Height <= 0 Then Return False
            Dim c2 = If(BackColor2.Color.IsEmpty, BackColor1.Color, BackColor2.Color)
            Using b As New LinearGradientBrush(r, BackColor1.Color, c2, GradientAngle)
                g.FillRectangle(b, r)
            End Using
            If Border = eBorderType.SingleLine AndAlso Not BorderColor.Color.IsEmpty Then
                Using p As New Pen(BorderColor.Color)
                    g.DrawRectangle(p, 0, 0, r.Width - 1, r.Height - 1)
                End Using
            End If
            Return True
        End Function
    End Class

    Public Class ItemStyleColor
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    Public Class RoundRectangleShapeDescriptor
        ''' <summary>
        ''' The four corner values are discarded, while the suite's descriptor keeps them as the
        ''' corner sizes of the rounded shape.
        ''' </summary>
        Public Sub New(topLeft As Integer, topRight As Integer, bottomLeft As Integer, bottomRight As Integer)
        End Sub
    End Class

    ' Texts may hold the suite's markup (<b>, <u>); WinForms shows them without it.
    Friend Module Markup
        Function Plain(s As String) As String
            If s Is Nothing Then Return Nothing
            Return System.Text.RegularExpressions.Regex.Replace(s, "<[^>]+>", "")
        End Function
    End Module

End Namespace
