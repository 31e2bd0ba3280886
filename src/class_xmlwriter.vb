' Writes a bitmap as JPEG bytes in Base64, wrapped into 68-character lines inside one Byte-Array
' element, which is the layout ReadXML reads back.
Imports System.IO
Imports System.Xml
Public Class class_xmlwriter
    Public Sub WriteXML(ByVal pfad As String, ByVal bit As Bitmap)

        Dim Bytearray As String
        Dim xmlwri As New XmlTextWriter(pfad, System.Text.Encoding.Default)

        xmlwri.Formatting = Formatting.Indented
        xmlwri.WriteStartDocument()
        xmlwri.WriteStartElement("Byte-Array")
        Dim zwischenbit As New Bitmap(bit)
        Dim ms As IO.MemoryStream = New IO.MemoryStream()

        zwischenbit.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
        zwischenbit.Dispose()

        Bytearray = Convert.ToBase64String(ms.ToArray())

        Dim bytes2 As String = ""

        ' A 150-character string gives two lines of 68 inside the loop, then the last 14
        ' characters after it; each line starts with a newline.
        Do
            bytes2 += Environment.NewLine + Bytearray.Substring(0, 68)
            Bytearray = Bytearray.Substring(68)
        Loop Until Bytearray.Length <= 68
        bytes2 += Environment.NewLine + Bytearray + Environment.NewLine

        xmlwri.WriteString(bytes2)

        xmlwri.WriteEndElement()
        xmlwri.WriteEndDocument()
        xmlwri.Close()

    End Sub
End Class
