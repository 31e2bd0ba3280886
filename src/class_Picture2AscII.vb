' Turns a bitmap into lines of text characters, one character per block of pixels, chosen by the
' block's average brightness. The bitmap is loaded from a file or cloned from a Bitmap, and the
' object owns and disposes it. Convert2AscII fills the line collection and reports progress
' through Busy. ToString, Save and Lines read that collection, so they need a conversion first.
' PicturePreview gives a small scaled copy of the loaded picture.
Imports System.Drawing
Imports System.IO
Imports System.Collections.Specialized

''' <summary>
''' Klasse, die ein Bild in ein Textdokument im ASCII-Format umwandelt
''' </summary>
''' <remarks>Ablauf: Foto laden, in ascii umwandeln und als txt speichern!</remarks>
Public Class class_Picture2AscII
    Implements IDisposable

    Private eventhandler As New class_core.eventhandler()

    ''' <summary>
    ''' Die Tabelle für die Umrechnung vom Grauwert in das Symbol
    ''' </summary>
    Const ASCIITABLE As String = " .,-~*:!=+;iotxsO&8%#$XH@M"
    Private myPicture As System.Drawing.Bitmap
    Private myLines As System.Collections.Specialized.StringCollection

    ''' <summary>
    ''' Löst ein Fortschrittsereignis während des Vorgangs aus.
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="maxValue"></param>
    Public Event Busy(ByVal value As Integer, ByVal maxValue As Integer)

#Region "Construction and Destruction"

    Sub Dispose() Implements IDisposable.Dispose
        If Me.myPicture IsNot Nothing Then
            myPicture.Dispose()
        End If
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' GDI+ keeps the file locked for as long as the loaded bitmap lives, until Dispose or the
    ''' next Load.
    ''' </summary>
    Sub Load(ByVal pictureFile As String)
        ' A missing file raises FileNotFoundException carrying its full path before the current
        ' picture is touched.
        Dim myTextFile As New FileInfo(pictureFile)
        If Not myTextFile.Exists Then
            Throw New FileNotFoundException("Picture not Found!", myTextFile.FullName)
        End If
        If myPicture IsNot Nothing Then myPicture.Dispose()
        myPicture = New System.Drawing.Bitmap(pictureFile)
    End Sub

    Sub Load(ByVal picture As System.Drawing.Bitmap)
        If myPicture IsNot Nothing Then myPicture.Dispose()
        ' Clone gives this object its own bitmap, so the caller can dispose theirs independently.
        ' Any previously loaded picture is disposed first.
        myPicture = DirectCast(picture.Clone, System.Drawing.Bitmap)
    End Sub

    ''' <summary>
    ''' Columns and rows must be positive. Block sizes are rounded up, so the output can be smaller
    ''' than requested: a 1000x500 picture at 80x40 uses 13x13 blocks and yields 77 characters by 39
    ''' lines.
    ''' </summary>
    Sub Convert2AscII(ByVal columns As Integer, ByVal rows As Integer, ByVal threshold As Integer)
        Try


            RaiseEvent Busy(0, 1)
            Dim pWidth As Integer = myPicture.Width
            Dim pHeight As Integer = myPicture.Height
            Dim aspectratio As Double = pWidth / pHeight
            Dim pixelX As Integer = CInt(Math.Ceiling(pWidth / CDbl(columns)))
            Dim pixelY As Integer = CInt(Math.Ceiling(pHeight / CDbl(rows)))
            myLines = New System.Collections.Specialized.StringCollection
            Dim table As Char() = ASCIITABLE.ToCharArray
            For yScan As Integer = 0 To pHeight - 1 Step pixelY
                Dim sLine As String = ""
                ' Progress is the current pixel row against the height, after an initial report of
                ' 0 of 1.
                RaiseEvent Busy(yScan, pHeight)
                For xScan As Integer = 0 To pWidth - 1 Step pixelX
                    Dim grey As Integer = 0
                    Dim count As Integer = 0
                    For yVal As Integer = 0 To pixelY - 1
                        For xVal As Integer = 0 To pixelX - 1
                            ' Edge blocks are clipped to the picture. A block's top-left pixel
                            ' always lies inside, so count is at least 1 for the division below.
                            If (xScan + xVal < pWidth) AndAlso (yScan + yVal < pHeight) Then
                                Dim rgb As System.Drawing.Color = myPicture.GetPixel(xScan + xVal, yScan + yVal)
                                Dim r As Integer = rgb.R
                                Dim g As Integer = rgb.G
                                Dim b As Integer = rgb.B
                                grey += (r + g + b) \ 3
                                count += 1
                            End If
                        Next xVal
                    Next yVal
                    ' The average is inverted and divided by 255\26+1 = 10, giving an index of
                    ' 0..25 into the 26-character table. White (255) maps to index 0 and black (0)
                    ' to index 25.
                    grey = (255 - (grey \ count)) \ (255 \ ASCIITABLE.Length + 1)

                    ' Every index up to threshold collapses to index 0, so MaximumThreshHold (25)
                    ' turns every block into the first character.
                    If grey <= threshold Then
                        grey = 0
                    End If
                    sLine &= table(grey)
                Next xScan
                myLines.Add(sLine)
            Next yScan
        Catch ex As Exception
            ' Exceptions, including those from an unloaded picture, go to ShowError with a
            ' message. myLines then keeps whatever rows were finished.
            eventhandler.ShowError("Es ist ein Fehler aufgetreten!", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each line ends with CR LF; Convert2AscII must have run so that myLines exists.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder
        Dim myline As String
        For Each myline In Me.myLines
            sb.Append(myline)
            sb.Append(ControlChars.CrLf)
        Next myline
        Return sb.ToString
    End Function

    Sub Save(ByVal fileName As String)
        ' StreamWriter creates the file or overwrites an existing one.
        Using sw As New System.IO.StreamWriter(fileName)
            sw.Write(ToString)
        End Using
    End Sub

#Region "Properties"
    ReadOnly Property PicturePreview() As System.Drawing.Image
        Get
            If myPicture Is Nothing Then
                Return Nothing
            Else
                Dim verh_aspect As Double
                Dim maxHeight As Integer
                Dim maxWidth As Integer

                'neue Höhe bzw. Breite aus dem Seitenverhältnis
                If myPicture.Width > myPicture.Height Then
                    verh_aspect = myPicture.Height / myPicture.Width
                    maxWidth = 200
                    maxHeight = CInt(maxWidth * verh_aspect)
                Else
                    verh_aspect = myPicture.Width / myPicture.Height
                    maxHeight = 200
                    maxWidth = CInt(maxHeight * verh_aspect)
                End If

                ''In Preview umrechnen
                Return New Bitmap(myPicture, maxWidth, maxHeight)
            End If
        End Get

    End Property

    ''' <summary>
    ''' Returns the live collection, not a copy; it is Nothing until Convert2AscII has run.
    ''' </summary>
    ReadOnly Property Lines() As System.Collections.Specialized.StringCollection
        Get
            Return Me.myLines
        End Get
    End Property

    ReadOnly Property MaximumThreshHold() As Integer
        Get
            Return ASCIITABLE.Length - 1
        End Get
    End Property
#End Region

End Class
