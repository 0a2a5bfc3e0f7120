' Shared colours and the golden-ratio constant used by Form1.
Option Strict Off
Option Explicit On

Module Module1
    Public Colours(18) As Color
    Public LineColours(2) As Color
    ''' <summary>
    ''' About 0.618; scaling by 1/GR enlarges about 1.618 times.
    ''' </summary>
    Public GR As Double = (Math.Sqrt(5) - 1) / 2
    Public Flipped As Boolean = False

End Module
