' Stand-in for the enumerations of C1.Win.C1FlexGrid: only the values Dranotra names (and the defaults they need).
Namespace C1.Win.C1FlexGrid

    Public Enum SelectionModeEnum
        Cell
        Row
        ColumnRange
    End Enum

    Public Enum AllowDraggingEnum
        None
    End Enum

    Public Enum AllowSortingEnum
        None
        Free
    End Enum

    Public Enum AllowResizingEnum
        None
        Both
    End Enum

    Public Enum AutoSearchEnum
        None
        FromCursor
        FromTop
        Fast
    End Enum

    Public Enum ShowThemedHeadersEnum
        None
        All
    End Enum

    Public Enum TextAlignEnum
        LeftCenter
        CenterCenter
        RightCenter
    End Enum

    ''' <summary>
    ''' The numbers behind these values differ from C1FlexGrid's, which has more members before
    ''' Subtotal0.
    ''' </summary>
    Public Enum CellStyleEnum
        Normal
        Subtotal0
        FirstCustomStyle
    End Enum

    Public Enum SortFlags
        None
        Ascending
        Descending
    End Enum

    <Flags>
    Public Enum PrintGridFlags
        None = 0
        ShowPreviewDialog = 1
    End Enum

End Namespace
