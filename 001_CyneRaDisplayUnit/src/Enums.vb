''' <summary>
''' Members are numbered implicitly from zero, so SteadyAndAverage is 0 and Custom is 8.
''' </summary>
Public Enum MotionTypes
    SteadyAndAverage
    SteadyAndSlow
    SteadyAndFast
    BellCurve
    SlowlyIncreasing
    SlowlyDecreasing
    Increasing
    Decreasing
    Custom
End Enum

Public Enum GuageFaceType
    WhiteFace
    BlackFace
End Enum

''' <summary>
''' None is 0, so an unassigned RedLineStyles variable holds None.
''' </summary>
Public Enum RedLineStyles
    None
    ThickRedLine
    ThinRedLine
    ThickVerticalLine
    ThinVerticalLine
End Enum
