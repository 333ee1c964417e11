' Stands in for the Infragistics control suite: the enums the program uses.
' Members are only held; numbers given by cast in the program pass through unchanged.

Namespace Infragistics.Win
    Public Enum Alpha
        [Default] = 0
        UseAlphaLevel = 1
        Opaque = 2
        Transparent = 3
    End Enum
    Public Enum AlphaBlendMode
        [Default] = 0
        Disabled = 1
    End Enum
    Public Enum AutoCompleteMode
        [Default] = 0
        None = 1
        Append = 2
        Suggest = 3
    End Enum
    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum
    Public Enum EmbeddableElementDisplayStyle
        [Default] = 0
        Standard = 1
    End Enum
    Public Enum GradientAlignment
        [Default] = 0
        Element = 1
        Client = 2
        Control = 3
    End Enum
    Public Enum GradientStyle
        [Default] = 0
        None = 1
        Vertical = 2
        Horizontal = 3
        ForwardDiagonal = 4
        Elliptical = 5
    End Enum
    Public Enum HAlign
        [Default] = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum
    Public Enum HeaderStyle
        [Default] = 0
        XPThemed = 1
        WindowsXPCommand = 2
    End Enum
    Public Enum ShowInkButton
        [Default] = 0
    End Enum
    <Flags()> Public Enum SpecialKeys
        None = 0
    End Enum
    Public Enum TextFlowDirection
        Horizontal = 0
    End Enum
    Public Enum TextTrimming
        [Default] = 0
        EllipsisCharacter = 1
    End Enum
    Public Enum UIElementBorderStyle
        [Default] = 0
        Dotted = 1
        Solid = 2
        Raised = 3
        InsetSoft = 4
        RaisedSoft = 5
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinEditors
    Public Enum NumericType
        [Integer] = 0
        [Double] = 1
        [Decimal] = 2
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinMaskedEdit
    Public Enum MaskMode
        Raw = 0
        IncludePromptChars = 1
        IncludeBoth = 2
    End Enum
    Public Enum MaskedEditTabNavigation
        NextSection = 0
        NextControl = 1
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinGrid
    Public Enum Activation
        AllowEdit = 0
        ActivateOnly = 1
        NoEdit = 2
        Disabled = 3
    End Enum
    Public Enum AllowAddNew
        [Default] = 0
        No = 1
        Yes = 2
        TemplateOnBottom = 3
        TemplateOnTop = 4
        TemplateOnTopWithTabRepeat = 5
        FixedAddRowOnTop = 6
        FixedAddRowOnBottom = 7
    End Enum
    Public Enum AllowColSizing
        [Default] = 0
        Free = 1
    End Enum
    Public Enum AllowRowSummaries
        [Default] = 0
        [False] = 1
        [True] = 2
    End Enum
    Public Enum AutoFitStyle
        None = 0
        ResizeAllColumns = 1
        ExtendLastColumn = 2
    End Enum
    Public Enum CellClickAction
        [Default] = 0
        Edit = 1
        RowSelect = 2
        EditAndSelectText = 3
    End Enum
    Public Enum ClippingOverride
        [Default] = 0
        Yes = 1
    End Enum
    Public Enum ColumnStyle
        [Default] = 0
        DropDown = 1
        DropDownList = 2
        DropDownValidate = 3
        DropDownCalendar = 4
        CheckBox = 5
        [Integer] = 6
        IntegerPositive = 7
        IntegerNonNegative = 8
        [Double] = 9
        DoubleNonNegative = 10
        Currency = 11
        [Date] = 12
        RightAlignedIntegerEditor = 13
    End Enum
    Public Enum FilterComparisionOperator
        [Equals] = 0
        LessThan = 1
    End Enum
    Public Enum FixedHeaderIndicator
        [Default] = 0
        Button = 1
    End Enum
    Public Enum HeaderClickAction
        [Default] = 0
        [Select] = 1
        SortSingle = 2
        SortMulti = 3
    End Enum
    Public Enum InvalidValueBehavior
        [Default] = 0
        RetainValueAndFocus = 1
    End Enum
    Public Enum LoadStyle
        PreloadRows = 0
        LoadOnDemand = 1
    End Enum
    Public Enum RowLayoutColumnInfoContext
        Column = 0
    End Enum
    Public Enum RowLayoutStyle
        None = 0
        ColumnLayout = 1
    End Enum
    Public Enum RowSelectorNumberStyle
        None = 0
        RowIndex = 1
    End Enum
    Public Enum RowSizing
        [Default] = 0
        Fixed = 1
        Free = 2
    End Enum
    Public Enum ScrollBounds
        ScrollToLastItem = 0
        ScrollToFill = 1
    End Enum
    Public Enum ScrollStyle
        [Default] = 0
        Immediate = 1
    End Enum
    Public Enum SelectType
        [Default] = 0
        None = 1
        [Single] = 2
        Extended = 3
    End Enum
    Public Enum ShowExpansionIndicator
        [Default] = 0
        CheckOnExpand = 1
        CheckOnDisplay = 2
    End Enum
    Public Enum SiblingRow
        Previous = 0
    End Enum
    Public Enum SortIndicator
        None = 0
        Ascending = 1
        Descending = 2
    End Enum
    <Flags()> Public Enum SummaryDisplayAreas
        None = 0
    End Enum
    Public Enum UltraComboAction
        CloseDropdown = 0
        FirstRow = 1
    End Enum
    Public Enum UltraComboStyle
        DropDown = 0
        DropDownList = 1
    End Enum
    Public Enum UltraGridAction
        ActivateCell = 0
        ActivateRow = 1
        AboveCell = 2
        BelowCell = 3
        EnterEditMode = 4
        ExitEditMode = 5
        FirstRowInGroup = 6
        ToggleCellSel = 7
        UndoCell = 8
    End Enum
    <Flags()> Public Enum UltraGridState
        None = 0
    End Enum
    Public Enum UpdateMode
        OnRowChangeOrLostFocus = 0
        OnUpdate = 1
        OnCellChangeOrLostFocus = 2
    End Enum
    Public Enum ViewStyle
        MultiBand = 0
        SingleBand = 1
    End Enum
    Public Enum ViewStyleBand
        Vertical = 0
        OutlookGroupBy = 1
    End Enum
End Namespace
