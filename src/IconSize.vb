''' <summary>
''' Offers two sizes, Small and Large, with default underlying values 0 and 1.
''' </summary>
Public Enum IconSize
    Small
    Large
End Enum
