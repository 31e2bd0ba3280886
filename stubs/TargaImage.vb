' Stand-in for the outside library ImageCodecTGA.
Namespace ImageCodecTGA
    Public Class TargaImage
        Public Shared Function LoadTargaImage(ByVal path As String) As Bitmap
            Throw New NotImplementedException()
        End Function
    End Class
End Namespace
