' Stand-in for DevExpress.Data (DevExpress WinForms suite, not served): the summary kinds of the grid's group summaries and the sort orders of its columns.
Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
End Namespace
