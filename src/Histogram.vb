''' <summary>
''' Groups Long arrays for the red, green, blue and grey channels with one shared maxValue.
''' </summary>
Public Structure Histogram

    Public HistRed As Long()
    Public HistGreen As Long()
    Public HistBlue As Long()
    Public HistGrey As Long()

    Public maxValue As Long

End Structure
