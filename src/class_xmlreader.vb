' Loads a bitmap that is stored as Base64 text inside a single Byte-Array element.
Imports System.IO
Imports System.Xml
Public Class class_xmlreader
    Public Function ReadXML(ByVal pfad As String) As Bitmap

        Dim Bytearray As String
        Dim xmlre As New XmlTextReader(pfad)
        ' External resources named in the file are not resolved.
        xmlre.XmlResolver = Nothing
        Try
            xmlre.ReadStartElement("Byte-Array")
            Bytearray = xmlre.ReadString()
        Finally
            xmlre.Close()
        End Try
        Dim data() As Byte = Convert.FromBase64String(Bytearray)
        Dim stream As New IO.MemoryStream(data)

        Return New Bitmap(stream)
    End Function
End Class
