' Stand-in for 10Tec iGrid (TenTec.Windows.iGridLib): the enumerations the program uses.
' Written from the program's calls only. Where the program casts an integer to iGActions
' (CType(12, iGActions) ...), the value is the one its callers imply: 12 selects every row, 13 clears
' the selection, 6 and 10 follow a selection of the first row, 0 comes before one.

Namespace TenTec.Windows.iGridLib

    Public Enum iGActions
        ScrollFirst = 0
        GoFirstRow = 6
        ScrollFirstRow = 10
        SelectAllRows = 12
        ClearSelection = 13
        ActivateCurrentRow = 20
        CancelEdit
        CellBeginEdit
        CellEnterCurrent
        ClearSelectionRegion
        Collapse
        CollapseAll
        CollapseAllGroupsInGrid
        CollapseAllRows
        CollapseAllRowsInTree
        CollapseAllTreeNodes
        CollapseRows
        CurRowToChecked
        Down
        DownSingleCell
        EditBeginKeyPress
        EndEdit
        Expand
        ExpandAll
        ExpandAllGroupsInGrid
        ExpandAllRows
        ExpandAllRowsInTree
        ExpandAllTreeNodes
        ExpandRows
        FocusCurrentCell
        GoLastRow
        GoToFirstRow
        GoToLastRow
        GroupCollapseAll
        GroupExpandAll
        KeyRight
        KeyUp
        MoveCellRight
        MoveToFirstRow
        MoveToLastRow
        MoveTopLeftCell
        ScrollBarDown
        ScrollLast
        ScrollLastRow
        SelectCurrentRow
        SelectRows
        SetCurCellSelected
        Tab
        UpSingleCell
    End Enum

    ' False = 0 and True = -1, so that a Boolean assigned to an iGBool property keeps its meaning.
    Public Enum iGBool
        [False] = 0
        [True] = -1
        NotSet = 1
    End Enum

    Public Enum iGBorderStyle
        None
        [Single]
        FixedSingle
        FixedSingleFlat
        Flat
        Etched
        Etched1
        Raised
        Raised3D
        Standard
        XP
        Office2003
        Office2007
        Office2007Client
    End Enum

    <Flags>
    Public Enum iGCellFlags
        None = 0
        DisplayText = 1
    End Enum

    Public Enum iGCellType
        Text
        Check
        CheckBox
    End Enum

    Public Enum iGContentAlignment
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum

    Public Enum iGControlPaintAppearance
        [Default]
        Flat
        Raised
        Standard
        StyleFlat
        StyleXP
        Office2003
        Office2007
        Office2007Blue
        Office12Black
        Office2010
        Office2010Blue
        RenderManager
    End Enum

    <Flags>
    Public Enum iGLayoutFlags
        None = 0
        ShowText = 1
        ShowImages = 2
        ShowSelection = 4
        ShowFocusRectangle = 8
        ShowDownList = 16
        ShowSorting = 32
        UseGridScheme = 64
        UseContrastColors = 128
        ShowProgress = 256
    End Enum

    Public Enum iGRowSelectionInCellModeTypes
        AllCells
        Cell
        Change
        ColSpan
        DifferentBackColor
        DisplayingCell
        EnhancedFullRowSelect
        FocusCell
        FullCurrentCell
        FullRowCellFocusIndicator
        InRow
        LeftCellClick
        Multiple
        NoneAtAll
        SelectCell
        SelectCells
        SelectCurCellRowIsReached
        SelectFirstVisibleCell
        SelectionBorder
        SingleCell
        SingleRow
        Standard
    End Enum

    Public Enum iGRowType
        Normal
        AutoGroupRow
        ManualGroupRow
    End Enum

    Public Enum iGScrollBarCustBtnAlign
        Left
        Right
        Top
        Up
        Far
        BeforeThumb
        Right_TopLeft
        Right_BottomRight
    End Enum

    Public Enum iGScrollBarVisibility
        Auto
        Always
        Never
        Visible
    End Enum

    Public Enum iGSearchAsTypeMode
        FirstCharacter
        Contains
        NormalSubstring
        Highlight
    End Enum

    Public Enum iGSelectionMode
        One
        MultiExtended
        MultiRangeSelection
    End Enum

    <Flags>
    Public Enum iGStringFormatFlags
        None = 0
        WordWrap = 1
    End Enum

    Public Enum iGTextPosToImage
        BehindText
    End Enum

End Namespace
