Imports System.Drawing.Imaging.ImageAttributes
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net

Public Class class_webpic
    Public Shared Function WebPic(ByVal ImageURL As String) As System.Drawing.Bitmap
        'Clean provided URL
        Dim strURL As String = Trim(ImageURL)
        If Not strURL.ToLower().StartsWith("http://") AndAlso Not strURL.ToLower().StartsWith("https://") Then strURL = "http://" & strURL

        'Download data into memory stream
        Dim objWC As New WebClient
        ' The whole response is held in memory. Download errors reach the caller unhandled.
        Dim objStream As New MemoryStream(objWC.DownloadData(strURL))

        'Read stream into a bitmap object
        Return Bitmap.FromStream(objStream)

    End Function
End Class
