' Stand-in for the outside library ImageCodecPSD.
Namespace ImageCodecPSD
    Public Class CPSD
        Public Function Load(ByVal path As String) As Integer
            Throw New NotImplementedException()
        End Function
        Public Function GetHBitmap() As IntPtr
            Throw New NotImplementedException()
        End Function
    End Class
End Namespace
