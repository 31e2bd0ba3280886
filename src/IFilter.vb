''' <summary>
''' Implementers turn an input Image into a returned Image through ExecuteFilter.
''' </summary>
Public Interface IFilter

    Function ExecuteFilter(ByVal inputImage As Image) As Image

End Interface
