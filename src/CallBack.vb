''' <summary>
''' Takes a progress amount as a Double percentage and returns a Boolean.
''' </summary>
Public Delegate Function CallBack(ByVal PercentDone As Double) As Boolean
