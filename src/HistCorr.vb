''' <summary>
''' Holds a pair of byte values, a low and a high bound.
''' </summary>
Public Structure HistCorr

    Public LowValue As Byte
    Public HighValue As Byte

End Structure
