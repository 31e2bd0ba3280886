Public Class class_englisch
    Public Sub SetLanguage()
    End Sub
End Class
Public Class class_deutsch
    Public Sub SetLanguage()
    End Sub
End Class
