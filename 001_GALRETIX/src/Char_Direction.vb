''' <summary>
''' 方向
''' </summary>
''' <remarks></remarks>
Public Enum Char_Direction
    ''' <summary>
    ''' Center comes first, so an unset Char_Direction defaults to Center.
    ''' </summary>
    Center
    OutSide
    ClockWise
    AntiClockWise
End Enum
