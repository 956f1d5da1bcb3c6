''' <summary>
''' 任务标签
''' </summary>
''' <remarks></remarks>
Public Enum TaskLabel
    ''' <summary>
    ''' None comes first, so an unset TaskLabel defaults to None.
    ''' </summary>
    None
    Green
    Yellow
    Red
End Enum
