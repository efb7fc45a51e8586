' Stand-in for DevComponents DotNetBar: the enumerations the project names, with the members it uses.
Namespace DevComponents.DotNetBar
    Public Enum eAlertAnimation : None = 0 : BottomToTop = 1 : TopToBottom = 2 : End Enum
    Public Enum eBackgroundImagePosition : Stretch = 0 : TopLeft = 1 : Tile = 6 : End Enum
    Public Enum eBallonStyle : Balloon = 0 : Office2007Alert = 1 : End Enum
    <Flags> Public Enum eBorderSide : None = 0 : Left = 1 : Right = 2 : Top = 4 : Bottom = 8 : End Enum
    Public Enum eBorderType : None = 0 : Etched = 1 : RaisedInner = 2 : SingleLine = 3 : End Enum
    Public Enum eButtonColor : BlueOrb = 0 : Blue = 1 : BlueWithBackground = 2 : Flat = 3 : Magenta = 4 : MagentaWithBackground = 5 : Office2007WithBackground = 6 : Orange = 7 : OrangeWithBackground = 8 : End Enum
    Public Enum eButtonStyle : [Default] = 0 : TextOnlyAlways = 1 : ImageAndText = 2 : End Enum
    Public Enum eButtonTextAlignment : Center = 0 : Left = 1 : Right = 2 : End Enum
    Public Enum eCheckBoxPosition : Left = 0 : Top = 1 : Right = 2 : Bottom = 3 : End Enum
    Public Enum eCheckBoxStyle : CheckBox = 0 : RadioButton = 1 : End Enum
    Public Enum eCircularProgressType : Line = 0 : Dot = 1 : Donut = 2 : Spoke = 3 : Pie = 4 : DonutFull = 5 : End Enum
    Public Enum eCollapseDirection : TopToBottom = 0 : BottomToTop = 1 : LeftToRight = 2 : RightToLeft = 3 : End Enum
    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBackground
        BarDockedBackground2
        BarDockedBorder
        CategoryGroupBackground
        CategoryGroupBackground2
        CategoryGroupBorder
        CategoryGroupText
        ControlTextHot
        ItemBackground
        ItemBorder
        ItemDisabledBorder
        ItemPressedBackground
        ItemPressedBackground2
        ItemPressedBorder
        ItemPressedText
        ItemSeparator
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum
    Public Enum eCornerType : Inherit = 0 : Square = 1 : Rounded = 2 : Diagonal = 3 : Rectangular = 4 : End Enum
    Public Enum eDockSide : None = 0 : Left = 1 : Right = 2 : Top = 3 : Bottom = 4 : Document = 5 : End Enum
    Public Enum eDotNetBarStyle : OfficeXP = 0 : Office2000 = 1 : VS2005 = 2 : Office2003 = 3 : Office2007 = 4 : Windows7 = 5 : Office2010 = 6 : StyleManagerControlled = 7 : Metro = 8 : End Enum
    Public Enum eHorizontalItemsAlignment : Left = 0 : Center = 1 : Right = 2 : End Enum
    Public Enum eHotTrackingStyle : [Default] = 0 : None = 1 : Color = 2 : Image = 3 : Glow = 4 : Skin = 5 : Underline = 6 : End Enum
    Public Enum eImagePosition : Left = 0 : Right = 1 : Top = 2 : Bottom = 3 : End Enum
    Public Enum eOrientation : Horizontal = 0 : Vertical = 1 : End Enum
    Public Enum ePersonalizedMenus : Disabled = 0 : DisplayOnHover = 1 : DisplayOnClick = 2 : Both = 3 : End Enum
    Public Enum ePopupAnimation : ManagerControlled = 0 : SystemDefault = 1 : None = 2 : End Enum
    Public Enum ePopupSide : [Default] = 0 : Left = 1 : Right = 2 : Top = 3 : Bottom = 4 : End Enum
    Public Enum eProgressItemType : Standard = 0 : Marquee = 1 : End Enum
    Public Enum eRadialMenuType : Segment = 0 : Circular = 1 : End Enum
    ' Values are the Windows Forms key combinations, so a shortcut compares directly with a key press.
    Public Enum eShortcut
        None = 0
        F1 = Keys.F1 : F2 = Keys.F2 : F3 = Keys.F3 : F4 = Keys.F4 : F5 = Keys.F5 : F6 = Keys.F6 : F8 = Keys.F8
        Del = Keys.Delete
        AltDown = Keys.Alt Or Keys.Down : AltDownArrow = Keys.Alt Or Keys.Down
        CtrlA = Keys.Control Or Keys.A : CtrlB = Keys.Control Or Keys.B : CtrlD = Keys.Control Or Keys.D
        CtrlE = Keys.Control Or Keys.E : CtrlF = Keys.Control Or Keys.F : CtrlL = Keys.Control Or Keys.L
        CtrlM = Keys.Control Or Keys.M : CtrlN = Keys.Control Or Keys.N : CtrlO = Keys.Control Or Keys.O
        CtrlI = Keys.Control Or Keys.I : CtrlP = Keys.Control Or Keys.P : CtrlR = Keys.Control Or Keys.R : CtrlS = Keys.Control Or Keys.S : CtrlT = Keys.Control Or Keys.T
        CtrlW = Keys.Control Or Keys.W : CtrlShiftC = Keys.Control Or Keys.Shift Or Keys.C
    End Enum
    Public Enum eStyle : Office2007Blue = 0 : Metro = 1 : End Enum
    Public Enum eStyleBackgroundImage : Stretch = 0 : Center = 1 : Tile = 2 : TopLeft = 3 : TopRight = 4 : BottomLeft = 5 : BottomRight = 6 : TopCenter = 7 : End Enum
    Public Enum eStyleBorderType : None = 0 : Solid = 1 : Dash = 2 : Dot = 3 : Etched = 4 : [Double] = 5 : End Enum
    Public Enum eStyleTextAlignment : Near = 0 : Center = 1 : Far = 2 : End Enum
    Public Enum eTabItemColor : [Default] = 0 : Blue = 1 : Yellow = 2 : Green = 3 : End Enum
    Public Enum eTabLayoutType : FitContainer = 0 : FixedWithNavigationBox = 1 : MultilineWithNavigationBox = 2 : End Enum
    Public Enum eTitleButtonAlignment : Left = 0 : Right = 1 : End Enum
    Public Enum eTooltipColor : [Default] = 0 : Blue = 1 : Yellow = 2 : Green = 3 : Red = 4 : Magenta = 5 : BlackMist = 6 : Silver = 7 : Tan = 8 : Teal = 9 : Orange = 10 : Gray = 11 : Lemon = 12 : Lime = 13 : Office2003 = 14 : Office2007 = 15 : System = 16 : XP = 17 : Information = 18 : End Enum
    Public Enum eWizardButtonState : Auto = 0 : [True] = 1 : [False] = 2 : End Enum
    Public Enum eWizardFormAcceptButton : FinishAndNext = 0 : Finish = 1 : [Next] = 2 : None = 3 : End Enum
End Namespace

Namespace DevComponents.DotNetBar.Controls
    Public Enum eLineEndType : None = 0 : Arrow = 1 : Circle = 2 : Rectangle = 3 : BarBaseAnchor = 4 : End Enum
End Namespace

Namespace DevComponents.DotNetBar.Validator
    Public Enum eHighlightColor : None = 0 : Blue = 1 : Orange = 2 : Red = 3 : Green = 4 : Gray = 5 : Custom = 6 : End Enum
End Namespace

Namespace DevComponents.DotNetBar.Layout
    Public Enum eLayoutSizeType : Absolute = 0 : Percent = 1 : End Enum
End Namespace

Namespace DevComponents.Editors
    Public Enum eTextAlignment : Left = 0 : Right = 1 : Center = 2 : End Enum
End Namespace

Namespace DevComponents.AdvTree
    Public Enum eColorSchemeStyle : Office2007 = 0 : VS2005 = 1 : Metro = 2 : End Enum
End Namespace

' Namespaces the project imports without naming a member: one type each makes them exist.
Namespace DevComponents.DotNetBar.Rendering
    ''' <summary>
    ''' Office2007Renderer is an empty class here, whereas the library's Office2007Renderer draws
    ''' the Office 2007 look of bars and items.
    ''' </summary>
    Public Class Office2007Renderer
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Charting
    ''' <summary>
    ''' ChartControl is an empty class here, not even a Control, whereas the library's ChartControl
    ''' is a control that draws charts.
    ''' </summary>
    Public Class ChartControl
    End Class
End Namespace
