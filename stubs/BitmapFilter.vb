' Stand-in for the outside filter library AACustomFilters.
Namespace AACustomFilters
    Public Class BitmapFilter
        Public Shared Function Sphere(ByVal b As Bitmap, ByVal bSmoothing As Boolean) As Boolean
            Throw New NotImplementedException()
        End Function
        Public Shared Function EdgeDetectQuick(ByVal b As Bitmap) As Boolean
            Throw New NotImplementedException()
        End Function
        Public Shared Function EdgeDetectConvolution(ByVal b As Bitmap, ByVal nType As Short, ByVal threshold As Byte) As Boolean
            Throw New NotImplementedException()
        End Function
        Public Shared Function EdgeDetectDifference(ByVal b As Bitmap, ByVal threshold As Byte) As Boolean
            Throw New NotImplementedException()
        End Function
        Public Shared Function EdgeDetectHomogenity(ByVal b As Bitmap, ByVal threshold As Byte) As Boolean
            Throw New NotImplementedException()
        End Function
        Public Shared Function EdgeDetectVertical(ByVal b As Bitmap) As Boolean
            Throw New NotImplementedException()
        End Function
        Public Shared Function EdgeDetectHorizontal(ByVal b As Bitmap) As Boolean
            Throw New NotImplementedException()
        End Function
    End Class
End Namespace
