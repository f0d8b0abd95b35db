' Stand-in for DevComponents DotNetBar (commercial control suite): the enumerations the forms set.
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    Public Enum eBarType
        Toolbar
        MenuBar
    End Enum

    <Flags> Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eButtonColor
        Flat
        BlueWithBackground
        OrangeWithBackground
        Office2007WithBackground
        MagentaWithBackground
        BlueOrb
    End Enum

    Public Enum eCheckBoxPosition
        Left
        Right
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        ExplorerBarBackground
        ExplorerBarBackground2
        ItemText
        MenuBarText
        PanelBorder
        PanelText
    End Enum

    Public Enum eCornerType
        Square
        Rounded
    End Enum

    Public Enum eDockSide
        None
        Left
        Right
        Top
        Bottom
    End Enum

    ''' <summary>
    ''' Only three styles are defined here, while the suite's enumeration has more, such as
    ''' StyleManagerControlled.
    ''' </summary>
    Public Enum eDotNetBarStyle
        Office2003
        Office2007
        VS2005
    End Enum

    Public Enum eExplorerBarStockStyle
        SystemColors
    End Enum

    Public Enum eGrabHandleStyle
        NoHandle
        Caption
        Office2003
        Office2003SingleDot
        ResizeHandle
    End Enum

    Public Enum eLayoutType
        Toolbar
        DockContainer
    End Enum

    Public Enum eMenuVisibility
        VisibleAlways
    End Enum

    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum ePopupSide
        [Default]
        Left
    End Enum

    Public Enum ePredefinedColorScheme
        Blue2003
    End Enum

    ' Values are the WinForms key combinations, so a shortcut can be handed to a menu item as is.
    Public Enum eShortcut
        CtrlA = Keys.Control Or Keys.A
        CtrlC = Keys.Control Or Keys.C
        CtrlD = Keys.Control Or Keys.D
        CtrlE = Keys.Control Or Keys.E
        CtrlF8 = Keys.Control Or Keys.F8
        CtrlI = Keys.Control Or Keys.I
        CtrlN = Keys.Control Or Keys.N
        CtrlO = Keys.Control Or Keys.O
        CtrlP = Keys.Control Or Keys.P
        CtrlQ = Keys.Control Or Keys.Q
        CtrlR = Keys.Control Or Keys.R
        CtrlS = Keys.Control Or Keys.S
        CtrlV = Keys.Control Or Keys.V
        CtrlX = Keys.Control Or Keys.X
        CtrlY = Keys.Control Or Keys.Y
        CtrlZ = Keys.Control Or Keys.Z
        Del = Keys.Delete
        F1 = Keys.F1
        F2 = Keys.F2
        F3 = Keys.F3
        Ins = Keys.Insert
        ShiftF1 = Keys.Shift Or Keys.F1
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        Dash
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eTabCloseButtonPosition
        Right
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox
    End Enum

End Namespace
