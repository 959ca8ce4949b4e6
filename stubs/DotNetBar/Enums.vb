' Stands in for the outside DevComponents DotNetBar library (enumerations the program uses).
' A value of 0 that has no name here means the control's default look/behaviour.
Namespace DevComponents.DotNetBar

    Public Enum eBarType
        MenuBar = 1
    End Enum

    <Flags()> Public Enum eBorderSide
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
    End Enum

    Public Enum eBorderType
        None = 0
        SingleLine = 1
    End Enum

    Public Enum eButtonColor
        BlueWithBackground = 1
        OrangeWithBackground = 2
        Office2007WithBackground = 3
        Magenta = 4
    End Enum

    Public Enum eButtonStyle
        ImageAndText = 1
    End Enum

    Public Enum eCheckBoxStyle
        RadioButton = 1
    End Enum

    Public Enum eColorSchemePart
        BarBackground = 1
        BarBackground2 = 2
        BarDockedBorder = 3
        PanelBackground = 4
        PanelBackground2 = 5
        PanelBorder = 6
        PanelText = 7
        ItemText = 8
        ItemPressedBackground = 9
        ItemPressedBackground2 = 10
        CommandBarBackground = 11
    End Enum

    Public Enum eDockSide
        Top = 1
    End Enum

    Public Enum eDotNetBarStyle
        Office2000 = 0
        OfficeXP = 1
        Office2003 = 2
        VS2005 = 3
        Office2007 = 4
    End Enum

    Public Enum eGrabHandleStyle
        Office2003 = 1
    End Enum

    Public Enum eOrientation
        Vertical = 1
    End Enum

    Public Enum eProgressBarItemColor
        [Error] = 1
        Paused = 2
    End Enum

    ' Values are the matching System.Windows.Forms.Keys combination.
    Public Enum eShortcut
        F1 = Keys.F1
        F2 = Keys.F2
        F3 = Keys.F3
        F4 = Keys.F4
        F5 = Keys.F5
        F6 = Keys.F6
        F7 = Keys.F7
        F8 = Keys.F8
        F9 = Keys.F9
        Del = Keys.Delete
        Ins = Keys.Insert
        CtrlA = Keys.Control Or Keys.A
        CtrlC = Keys.Control Or Keys.C
        CtrlF = Keys.Control Or Keys.F
        CtrlS = Keys.Control Or Keys.S
        CtrlV = Keys.Control Or Keys.V
        CtrlX = Keys.Control Or Keys.X
        CtrlY = Keys.Control Or Keys.Y
        CtrlZ = Keys.Control Or Keys.Z
        CtrlF1 = Keys.Control Or Keys.F1
        CtrlF2 = Keys.Control Or Keys.F2
        CtrlShiftF1 = Keys.Control Or Keys.Shift Or Keys.F1
        CtrlShiftF2 = Keys.Control Or Keys.Shift Or Keys.F2
        CtrlShiftP = Keys.Control Or Keys.Shift Or Keys.P
        CtrlShiftS = Keys.Control Or Keys.Shift Or Keys.S
        CtrlShiftX = Keys.Control Or Keys.Shift Or Keys.X
        ShiftF1 = Keys.Shift Or Keys.F1
        ShiftF2 = Keys.Shift Or Keys.F2
        ShiftF3 = Keys.Shift Or Keys.F3
        ShiftF4 = Keys.Shift Or Keys.F4
        ShiftF5 = Keys.Shift Or Keys.F5
    End Enum

    Public Enum eSideBarAppearance
        Flat = 1
    End Enum

    Public Enum eStyleBorderType
        Solid = 1
    End Enum

    Public Enum eStyleTextAlignment
        Center = 1
    End Enum

    Public Enum eTabLayoutType
        FitContainer = 1
        FixedWithNavigationBox = 2
    End Enum

    Public Enum eTabStripAlignment
        Bottom = 1
    End Enum

    Public Enum eTabStripStyle
        OneNote = 1
        Office2007Document = 2
    End Enum

End Namespace

Namespace DevComponents.Editors

    Public Enum eHorizontalAlignment
        Left = 0
    End Enum

End Namespace
