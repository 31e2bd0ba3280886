Imports System.IO
Imports System.Drawing.Imaging

Public Class class_core

    Private eventhandler1 As New eventhandler  'Eventhandler für die Sub
    ''' <summary>
    ''' Single undo slot: it holds one bitmap reference at a time, replaced by every SetUndo call
    ''' and handed back unchanged by GetUndo.
    ''' </summary>
    Private undobit As Bitmap

    ''' <summary>
    ''' The numeric values matter only through sprachhandler.SetLanguage, which compares against
    ''' these two members; any other value leaves the language untouched.
    ''' </summary>
    Public Enum language
        english = 0
        german = 1
    End Enum

#Region "Class_Globals"

    ''' <summary>
    ''' Fixed English failure message; the effect methods below pass the same text literally to
    ''' ShowError instead of calling this function.
    ''' </summary>
    Public Function errortext() As String

        Return "Operation not successful!"
    End Function
   
    ''' <summary>
    ''' Returns the top-left point that centres bmp in panel's client area, using integer division;
    ''' for example, a 400x300 image in an 800x600 client area at the origin gives (200,150). An
    ''' image larger than the panel in both dimensions gets (1,1) without any calculation.
    ''' </summary>
    Public Function CenterImage(ByVal bmp As Bitmap, _
                                ByVal panel As Panel) As Point

        ' If anything throws, the empty Catch lets the function end without a Return, so the
        ' caller receives the default Point (0,0).
        Try

            Dim X, Y As Integer  'neue Koordinaten für den Ursprung des Bildes
            '           --  ImageXY-P  --
            ' xp = X + color.width/2 - PictureBox1X/2
            ' yp = Y + color.heigth/2 - PictureBox1Y/2
            '           --  End  --

            If bmp.Width <= panel.Width Or _
                    bmp.Height <= panel.Height Then

                ' This branch is reached when at least one dimension fits, because Or is used: a
                ' 1000x300 image in an 800x600 area gives X = -100 here, and the next check then
                ' sets both coordinates to 1 together.
                X = panel.ClientRectangle.X + (panel.ClientRectangle.Width - bmp.Width) \ 2
                Y = panel.ClientRectangle.Y + (panel.ClientRectangle.Height - bmp.Height) \ 2

                If X < 1 Or Y < 1 Then
                    X = 1
                    Y = 1
                End If

                Return New Point(X, Y)
            Else
                Return New Point(1, 1)
            End If

        Catch

        End Try

    End Function

    ''' <summary>
    ''' Reloads the picture from form_mainform.dateipfad through the form's openimage; True means
    ''' openimage returned without throwing, and any exception becomes False instead of propagating.
    ''' </summary>
    Public Function RestorePicture() As Boolean

        Try
            form_mainform.openimage(form_mainform.dateipfad, False)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The log lives in form_mainform.logtext, so GetLog and both AddLog overloads of every
    ''' instance read and write the same text.
    ''' </summary>
    Public Function GetLog() As String

        Return form_mainform.logtext

    End Function

    ''' <summary>
    ''' Appends one entry: abstandvorne extra line breaks first (zero or negative adds none), then a
    ''' header (time, date): built from VB's TimeString and DateString, a line break, the text and
    ''' two line breaks. With abstandvorne = 2, two more line breaks sit in front of the header, on
    ''' top of the blank line the previous entry already left.
    ''' </summary>
    Public Sub AddLog(ByVal text As String, ByVal abstandvorne As Integer)

        'Abstand vorne für Trennung der einzelnen Log-Einträge zu vorigen Einträgen
        If abstandvorne > 0 Then
            For x As Integer = 0 To abstandvorne - 1
                form_mainform.logtext += vbNewLine
            Next
        End If

        'Log entsprechendes Programm + Zeit
        form_mainform.logtext = form_mainform.logtext + "(" + TimeString + ", " + DateString + "):"
        form_mainform.logtext += vbNewLine
        form_mainform.logtext += text
        form_mainform.logtext += vbNewLine
        form_mainform.logtext += vbNewLine 'Abstand für nächsten Eintrag

    End Sub

    ''' <summary>
    ''' Same entry layout as the overload above but with no leading line breaks, so consecutive
    ''' entries are separated only by the blank line that each entry leaves at its end.
    ''' </summary>
    Public Sub AddLog(ByVal text As String)

        'Log entsprechendes Programm + Zeit
        form_mainform.logtext = form_mainform.logtext + "(" + TimeString + ", " + DateString + "):"
        form_mainform.logtext += vbNewLine
        form_mainform.logtext += text
        form_mainform.logtext += vbNewLine
        form_mainform.logtext += vbNewLine 'Abstand für nächsten Eintrag

    End Sub

#End Region

#Region "undo+redo"

    ''' <summary>
    ''' Only the reference is stored and no copy is made here, so later changes to the same Bitmap
    ''' object also show up in what GetUndo returns.
    ''' </summary>
    Public Sub SetUndo(ByVal bit As Drawing.Bitmap)
        undobit = bit
    End Sub

    Public Function GetUndo() As Drawing.Bitmap
        Return undobit
    End Function

#End Region

#Region "Timecount"

    ''' <summary>
    ''' Tick counts in milliseconds, held as Double; after StopTimeCount, bis holds the elapsed
    ''' seconds instead of a tick count.
    ''' </summary>
    Private von, bis As Double

    ''' <summary>
    ''' Call this before StopTimeCount; otherwise von is still 0 and the result is the tick count
    ''' since system start, in seconds.
    ''' </summary>
    Public Sub StartTimeCount()

        von = Environment.TickCount

    End Sub

    ''' <summary>
    ''' Elapsed seconds since the last StartTimeCount or ResetTimeCount: with von = 5000 and a
    ''' current tick count of 7500, (7500 - 5000) / 1000 gives 2.5. When msgbool is True, the value
    ''' is also shown in a message box before it is returned.
    ''' </summary>
    Public Function StopTimeCount(ByVal msgbool As Boolean) As Double

        bis = Environment.TickCount
        bis = (bis - von) / 1000

        If msgbool = True Then
            MsgBox("Dauer:  " & bis.ToString & " s")
        End If

        Return bis

    End Function

    ''' <summary>
    ''' Restarts the measurement like StartTimeCount and returns the raw start tick count in
    ''' milliseconds, not a duration.
    ''' </summary>
    Public Function ResetTimeCount() As Double

        von = Environment.TickCount

        Return von

    End Function

#End Region

#Region "handlerclasses"

    ''' <summary>
    ''' Image operations that change the passed Bitmap in place: the ColorMatrix ones draw the
    ''' bitmap onto itself through GDI+, the LockBits ones edit the raw 32-bit pixel bytes, and the
    ''' filter ones pass a 3x3 weight matrix to class_effectfunctions.
    ''' </summary>
    Public Class effecthandler

        ''' <summary>
        ''' Used to show an error dialog when a ColorMatrix operation throws.
        ''' </summary>
        Dim eventhandler As New eventhandler

#Region "grayscale color"

        ''' <summary>
        ''' Each output channel becomes 0.33 times the sum of red, green and blue, so a pure red 255
        ''' pixel turns into a grey of about 84; alpha passes through unchanged via the identity
        ''' fourth row.
        ''' </summary>
        Public Function Graustufe1(ByVal bmp As Drawing.Bitmap, ByVal clientrectangle As Rectangle) As Drawing.Bitmap
            Try
                ' The bitmap is drawn onto its own Graphics, so the result replaces the pixels
                ' inside clientrectangle; the source rectangle is the whole image, scaled to the
                ' size of clientrectangle.
                Dim tmp As Graphics = Graphics.FromImage(bmp)
                Dim cm As New System.Drawing.Imaging.ColorMatrix(New Single()() {
                        New Single() {0.33F, 0.33F, 0.33F, 0, 0},
                        New Single() {0.33F, 0.33F, 0.33F, 0, 0},
                        New Single() {0.33F, 0.33F, 0.33F, 0, 0},
                        New Single() {0, 0, 0, 1, 0},
                        New Single() {0, 0, 0, 0, 1}})
                Dim ia As New System.Drawing.Imaging.ImageAttributes()
                ia.SetColorMatrix(cm)
                tmp.DrawImage(bmp, clientrectangle, 0, 0, bmp.Width, bmp.Height,
                  GraphicsUnit.Pixel, ia)
                tmp.Dispose()
                ia.Dispose()
            Catch ex As Exception
                eventhandler.ShowError("Operation not successful!", ex)
            End Try
            ' Returns the same instance that was passed in, whether or not it changed; on failure,
            ' the error dialog has already been shown.
            Return bmp
        End Function


        ''' <summary>
        ''' Weighted grey: the rows are the red, green and blue inputs, so every output channel is
        ''' 0.3R + 0.59G + 0.11B. The weights sum to 1, so white stays white, and pure red 255
        ''' becomes about 76.
        ''' </summary>
        Public Function Graustufe2(ByVal bmp As Drawing.Bitmap, ByVal clientrectangle As Rectangle) As Drawing.Bitmap
            Try
                Dim tmp As Graphics = Graphics.FromImage(bmp)
                Dim cm As New System.Drawing.Imaging.ColorMatrix(New Single()() {
                        New Single() {0.3F, 0.3F, 0.3F, 0, 0},
                        New Single() {0.59F, 0.59F, 0.59F, 0, 0},
                        New Single() {0.11F, 0.11F, 0.11F, 0, 0},
                        New Single() {0, 0, 0, 1, 0},
                        New Single() {0, 0, 0, 0, 1}})
                Dim ia As New System.Drawing.Imaging.ImageAttributes()
                ia.SetColorMatrix(cm)
                tmp.DrawImage(bmp, clientrectangle, 0, 0, bmp.Width, bmp.Height,
                  GraphicsUnit.Pixel, ia)
                tmp.Dispose()
                ia.Dispose()
            Catch ex As Exception
                eventhandler.ShowError("Operation not successful!", ex)
            End Try
            Return bmp

        End Function


        ''' <summary>
        ''' Sepia toning: output red is 0.393R + 0.769G + 0.189B, green is 0.349R + 0.686G + 0.168B,
        ''' and blue is 0.272R + 0.534G + 0.131B. White (255,255,255) gives red and green above 255,
        ''' which GDI+ clamps to 255, and blue about 239, which produces the warm tint.
        ''' </summary>
        Public Function Sepia(ByVal bmp As Drawing.Bitmap, ByVal clientrectangle As Rectangle) As Drawing.Bitmap
            Try
                Dim tmp As Graphics = Graphics.FromImage(bmp)
                Dim cm As New System.Drawing.Imaging.ColorMatrix(New Single()() {
                        New Single() {0.393F, 0.349F, 0.272F, 0, 0},
                        New Single() {0.769F, 0.686F, 0.534F, 0, 0},
                        New Single() {0.189F, 0.168F, 0.131F, 0, 0},
                        New Single() {0, 0, 0, 1, 0},
                        New Single() {0, 0, 0, 0, 1}})
                Dim ia As New System.Drawing.Imaging.ImageAttributes()
                ia.SetColorMatrix(cm)
                tmp.DrawImage(bmp, clientrectangle, 0, 0, bmp.Width, bmp.Height,
                  GraphicsUnit.Pixel, ia)
                tmp.Dispose()
                ia.Dispose()
            Catch ex As Exception
                eventhandler.ShowError("Operation not successful!", ex)
            End Try
            Return bmp
        End Function

#End Region

#Region "set color"

        ''' <summary>
        ''' Adds half of full intensity to one channel through the translation row of the
        ''' ColorMatrix: typ "red" turns a red value of 100 into about 228 and clamps higher results
        ''' at 255. Any typ other than the three compared strings draws nothing, and the bitmap
        ''' comes back unchanged.
        ''' </summary>
        Public Function SetColor(ByVal typ As String, ByVal bmp As Drawing.Bitmap, ByVal clientrectangle As Rectangle) As Drawing.Bitmap
            ' Created before the branch, so the single Dispose after the If covers all three
            ' colours.
            Dim tmp As Graphics = Graphics.FromImage(bmp)
            If typ = "red" Then
                Try
                    Dim cm As New System.Drawing.Imaging.ColorMatrix(New Single()() {
                        New Single() {1, 0, 0, 0, 0},
                        New Single() {0, 1, 0, 0, 0},
                        New Single() {0, 0, 1, 0, 0},
                        New Single() {0, 0, 0, 1, 0},
                        New Single() {0.5F, 0, 0, 0, 1}})
                    Dim ia As New System.Drawing.Imaging.ImageAttributes()
                    ia.SetColorMatrix(cm)
                    tmp.DrawImage(bmp, clientrectangle, 0, 0, bmp.Width, bmp.Height,
                  GraphicsUnit.Pixel, ia)
                Catch ex As Exception
                    eventhandler.ShowError("Operation not successful!", ex)
                End Try
            ElseIf typ = "green" Then
                Try
                    Dim cm As New System.Drawing.Imaging.ColorMatrix(New Single()() {
                        New Single() {1, 0, 0, 0, 0},
                        New Single() {0, 1, 0, 0, 0},
                        New Single() {0, 0, 1, 0, 0},
                        New Single() {0, 0, 0, 1, 0},
                        New Single() {0, 0.5F, 0, 0, 1}})
                    Dim ia As New System.Drawing.Imaging.ImageAttributes()
                    ia.SetColorMatrix(cm)
                    tmp.DrawImage(bmp, clientrectangle, 0, 0, bmp.Width, bmp.Height,
                  GraphicsUnit.Pixel, ia)
                Catch ex As Exception
                    eventhandler.ShowError("Operation not successful!", ex)
                End Try
            ElseIf typ = "blue" Then
                Try
                    Dim cm As New System.Drawing.Imaging.ColorMatrix(New Single()() {
                        New Single() {1, 0, 0, 0, 0},
                        New Single() {0, 1, 0, 0, 0},
                        New Single() {0, 0, 1, 0, 0},
                        New Single() {0, 0, 0, 1, 0},
                        New Single() {0, 0, 0.5F, 0, 1}})
                    Dim ia As New System.Drawing.Imaging.ImageAttributes()
                    ia.SetColorMatrix(cm)
                    tmp.DrawImage(bmp, clientrectangle, 0, 0, bmp.Width, bmp.Height,
                  GraphicsUnit.Pixel, ia)
                Catch ex As Exception
                    eventhandler.ShowError("Operation not successful!", ex)
                End Try
            End If
            tmp.Dispose()
            Return bmp
        End Function

#End Region

#Region "pixelformat.change"

        ''' <summary>
        ''' Returns a new Bitmap in pixelformat1 and does not modify bmp. Locking bmp with the
        ''' target format makes GDI+ hand out its pixels already converted, and those bytes are
        ''' copied unchanged into the new bitmap.
        ''' </summary>
        Public Function PixelFormatChange(ByVal bmp As Bitmap, ByVal pixelformat1 As Imaging.PixelFormat) As Bitmap
            Dim ergebnis As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadOnly, pixelformat1)
            'die gesperrten Daten liegen im neuen Format vor: in ein neues Bitmap dieses Formats kopieren
            Dim neu As New Bitmap(bmp.Width, bmp.Height, pixelformat1)
            Dim neuDat As BitmapData = neu.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.WriteOnly, pixelformat1)
            ' Sized from the source lock's stride, which includes any row padding; both locks use
            ' the same width and format, so the destination rows have the same stride and one
            ' block copy fits.
            Dim buffer(ergebnis.Stride * bmp.Height - 1) As Byte
            Runtime.InteropServices.Marshal.Copy(ergebnis.Scan0, buffer, 0, buffer.Length)
            Runtime.InteropServices.Marshal.Copy(buffer, 0, neuDat.Scan0, buffer.Length)
            ' Both locks must be released before either bitmap is used again; the new bitmap is
            ' released first, then the source.
            neu.UnlockBits(neuDat)
            bmp.UnlockBits(ergebnis)
            Return neu
        End Function

#End Region

        ''' <summary>
        ''' Inverts colours in place: the bitmap is locked as 32 bits per pixel, four bytes per
        ''' pixel with no row padding, so width*height*4 bytes cover the whole image. XOR with 255
        ''' equals 255 minus the value, so 200 becomes 55.
        ''' </summary>
        Public Sub Invert(ByVal bmp As Bitmap)
            Dim bmDat As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadWrite, Imaging.PixelFormat.Format32bppRgb)
            Dim length As Integer = bmp.Width * bmp.Height * 4
            ' VB sizes the array by its upper bound, so it holds length + 1 bytes and index
            ' length, which the loop reaches, exists; only the first length bytes are copied back.
            Dim buffer(length) As Byte
            Runtime.InteropServices.Marshal.Copy(bmDat.Scan0, buffer, 0, length)

            ' The fourth byte of each pixel is alpha: it stays, so the picture keeps its opacity.
            For i As Integer = 0 To length Step 1
                buffer(i) = buffer(i) Xor If(i Mod 4 = 3, 0, 255)
            Next

            Runtime.InteropServices.Marshal.Copy(buffer, 0, bmDat.Scan0, length)
            bmp.UnlockBits(bmDat)
        End Sub

#Region "klassen"

        'normiert auf den Bereich 0...255
        Private Function normiere(ByVal Value As Integer) As Byte
            ' Clamps any Integer to a Byte so lookup tables can be built from arithmetic that
            ' over- or undershoots: -34 gives 0, 289 gives 255, and 100 stays 100.
            If Value < 0 Then
                Return 0
            ElseIf Value > 255 Then
                Return 255
            Else
                Return CByte(Value)
            End If
        End Function


        ''' <summary>
        ''' Converts to grey with integer weights of 28 for blue, 151 for green and 77 for red,
        ''' which sum to 256, so the division maps white to white; GDI+ stores blue first, then
        ''' green, then red. A pure green 255 pixel gives 151*255/256 = 150.4, which CByte rounds to
        ''' 150. The fourth byte of each pixel keeps its value.
        ''' </summary>
        Public Sub Grey(ByVal bmp As Bitmap)
            Dim bmDat As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadWrite, Imaging.PixelFormat.Format32bppRgb)
            Dim length As Integer = bmp.Width * bmp.Height * 4
            Dim buffer(length) As Byte
            Dim B, G, R, GR As Byte
            Runtime.InteropServices.Marshal.Copy(bmDat.Scan0, buffer, 0, length)
            ' Step 4 visits the first byte of each pixel; the last pixel starts at length - 4, so
            ' i + 2 stays inside the buffer.
            For i As Integer = 0 To length - 1 Step 4
                B = buffer(i)
                G = buffer(i + 1)
                R = buffer(i + 2)
                GR = CByte((28 * B + 151 * G + 77 * R) / 256)
                buffer(i) = GR
                buffer(i + 1) = GR
                buffer(i + 2) = GR
            Next
            Runtime.InteropServices.Marshal.Copy(buffer, 0, bmDat.Scan0, length)
            bmp.UnlockBits(bmDat)
        End Sub

        ''' <summary>
        ''' Shifts every byte by Value through a 256-entry table computed once, so per-pixel work is
        ''' one lookup: Value = 40 maps 10 to 50 and 230 to 255, and Value = -40 maps 30 to 0. The
        ''' table is applied to each byte of the buffer, including the fourth byte of each pixel.
        ''' </summary>
        Public Sub Brightness(ByVal bmp As Bitmap, ByVal Value As Short)
            'Erstellen des Verbindungsvektors der -- vorher berechnet einmalig
            Dim helligkeitsvektor(256) As Byte
            For i As Integer = 0 To 255
                helligkeitsvektor(i) = normiere(i + Value)
            Next
            Dim bmDat As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadWrite, Imaging.PixelFormat.Format32bppRgb)
            Dim length As Integer = bmp.Width * bmp.Height * 4
            Dim buffer(length) As Byte
            Runtime.InteropServices.Marshal.Copy(bmDat.Scan0, buffer, 0, length)
            ' Lookups stay in range because buffer bytes are 0..255 and the table has 257 entries.
            For i As Integer = 0 To length
                buffer(i) = helligkeitsvektor(buffer(i))
            Next
            Runtime.InteropServices.Marshal.Copy(buffer, 0, bmDat.Scan0, length)
            bmp.UnlockBits(bmDat)
        End Sub

        ''' <summary>
        ''' Value is a percentage from -100 to 100, turned into a factor from 0 to 2 around the
        ''' midpoint 128: Value = 50 gives factor 1.5, so 200 maps to (72*1.5)+128 = 236 and 20 maps
        ''' to -34, which is clamped to 0. Value = -100 gives factor 0, and every byte becomes 128.
        ''' </summary>
        Public Sub Contrast(ByVal bmp As Bitmap, ByVal Value As Single)
            'ceil + round
            'Kontrastfaktor bestimmen -100...100 -> 0...2
            Dim kontrastvektor(256) As Byte
            Value = 1.0! + Value / 100.0!
            For i As Integer = 0 To 255
                kontrastvektor(i) = normiere(Convert.ToInt32((i - 128) * Value) + 128)
            Next


            Dim bmDat As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadWrite, Imaging.PixelFormat.Format32bppRgb)
            Dim length As Integer = bmp.Width * bmp.Height * 4
            Dim buffer(length) As Byte
            Runtime.InteropServices.Marshal.Copy(bmDat.Scan0, buffer, 0, length)
            For i As Integer = 0 To length
                buffer(i) = kontrastvektor(buffer(i))
            Next
            Runtime.InteropServices.Marshal.Copy(buffer, 0, bmDat.Scan0, length)
            bmp.UnlockBits(bmDat)
        End Sub

        ''' <summary>
        ''' Gamma table: out = 255*(in/255)^(1/Value), rounded. With Value = 2, input 64 gives
        ''' 255*0.501 + 0.5, about 128.2, stored as 128; Value above 1 brightens mid tones, Value
        ''' below 1 darkens them, and Math.Min keeps the result within a Byte.
        ''' </summary>
        Public Sub Gamma(ByVal bmp As Bitmap, ByVal Value As Double)
            Dim gammavektor(256) As Byte
            For i As Integer = 0 To 255
                gammavektor(i) = CByte(Math.Min(255, Convert.ToInt32(255.0 * Math.Pow(i / 255.0, 1.0 / Value) + 0.5)))
            Next
            Dim bmDat As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadWrite, Imaging.PixelFormat.Format32bppRgb)
            Dim length As Integer = bmp.Width * bmp.Height * 4
            Dim buffer(length) As Byte
            Runtime.InteropServices.Marshal.Copy(bmDat.Scan0, buffer, 0, length)
            For i As Integer = 0 To length
                buffer(i) = gammavektor(buffer(i))
            Next
            Runtime.InteropServices.Marshal.Copy(buffer, 0, bmDat.Scan0, length)
            bmp.UnlockBits(bmDat)
        End Sub

        ''' <summary>
        ''' Contrast stretch per channel: it counts each of the first three bytes of every pixel
        ''' into its own histogram column, finds the lowest and highest occupied values inside
        ''' 20..230, and maps that range linearly onto 0..255. Exceptions are swallowed, so a
        ''' failure shows no message.
        ''' </summary>
        Public Sub AutoAdjust(ByVal bmp As Bitmap)
            Try
                'Erstellen der Histogramme und Berechnen der Vektoren
                Dim histogramm_vektor(256, 3) As Integer
                Dim bmDat As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadWrite, Imaging.PixelFormat.Format32bppRgb)
                Dim length As Integer = bmp.Width * bmp.Height * 4
                Dim buffer(length) As Byte
                Runtime.InteropServices.Marshal.Copy(bmDat.Scan0, buffer, 0, length)
                For n As Integer = 0 To length - 1 Step 4
                    histogramm_vektor(buffer(n), 0) += 1
                    histogramm_vektor(buffer(n + 1), 1) += 1
                    histogramm_vektor(buffer(n + 2), 2) += 1
                Next
                'Erstellen der Korrekturvektoren
                Dim runner, i, min, max As Integer
                Dim Faktor As Single
                'Schleife läuft dreimal: einmal für Rot, einmal für Grün, einmal für Blau
                For runner = 0 To 2
                    'Suche Minimum: alle Werte unter 20 werden als Rauschen ignoriert
                    i = 20
                    ' If no value between 20 and 229 occurs, i stops at 230, the maximum search
                    ' below cannot move, and min = max triggers the identity mapping.
                    Do While i < 230 AndAlso histogramm_vektor(i, runner) = 0
                        i += 1
                    Loop
                    'Minimum gefunden
                    min = i
                    'Suche Maximum alle Werte über 230 werden als Rauschen ingoriert
                    i = 230
                    ' Searching down only while i is above min guarantees max >= min.
                    Do While i > min AndAlso histogramm_vektor(i, runner) = 0
                        i -= 1
                    Loop
                    'Maximum gefunden
                    max = i
                    'nur ein Wert im Bereich (oder keiner): Kanal bleibt, wie er ist
                    If max = min Then min = 0 : max = 255
                    ' Example: min = 50 and max = 200 give Faktor 1.7, so 100 maps to 85, 40 is
                    ' clamped to 0, and 220 to 255; when min and max were equal, the reset to 0
                    ' and 255 gives Faktor 1 and an unchanged channel.
                    Faktor = 255 / Convert.ToSingle(max - min)
                    For i = 0 To 255
                        histogramm_vektor(i, runner) = normiere(Convert.ToInt32((i - min) * Faktor))
                    Next
                Next
                'Bild anpassen
                For i = 0 To length - 1 Step 4
                    buffer(i) = histogramm_vektor(buffer(i), 0)
                    buffer(i + 1) = histogramm_vektor(buffer(i + 1), 1)
                    buffer(i + 2) = histogramm_vektor(buffer(i + 2), 2)
                Next
                Runtime.InteropServices.Marshal.Copy(buffer, 0, bmDat.Scan0, length)
                bmp.UnlockBits(bmDat)
            Catch
            End Try
        End Sub

#End Region

#Region "filtereffects"
        ''' <summary>
        ''' Sharpen kernel: the nine weights sum to 3, equal to Teiler, and the centre weight of 11
        ''' outweighs the four -2 neighbours. Each source line sets one row of Matrix, with the
        ''' first index running 0 to 2 across the row.
        ''' </summary>
        Public Sub Sharpen(ByVal bmp As Bitmap)
            Dim effect As New class_effectfunctions
            With effect
                .Teiler = 3
                .Matrix(0, 0) = 0 : .Matrix(1, 0) = -2 : .Matrix(2, 0) = 0
                .Matrix(0, 1) = -2 : .Matrix(1, 1) = 11 : .Matrix(2, 1) = -2
                .Matrix(0, 2) = 0 : .Matrix(1, 2) = -2 : .Matrix(2, 2) = 0
                .Execute(bmp)
            End With
        End Sub
        ''' <summary>
        ''' All nine weights are 1, and Teiler is 9, the sum of the weights.
        ''' </summary>
        Public Sub Smoothing(ByVal bmp As Bitmap)
            Dim effect As New class_effectfunctions
            With effect
                .Teiler = 9
                .Matrix(0, 0) = 1 : .Matrix(1, 0) = 1 : .Matrix(2, 0) = 1
                .Matrix(0, 1) = 1 : .Matrix(1, 1) = 1 : .Matrix(2, 1) = 1
                .Matrix(0, 2) = 1 : .Matrix(1, 2) = 1 : .Matrix(2, 2) = 1
                .Execute(bmp)
            End With
        End Sub
        ''' <summary>
        ''' The weights sum to 0 (four corners at -1, centre at 4, edges at 0), and Offset 127 is
        ''' set alongside Teiler 3.
        ''' </summary>
        Public Sub Emboss(ByVal bmp As Bitmap)
            Dim effect As New class_effectfunctions
            With effect
                .Teiler = 3
                .Offset = 127
                .Matrix(0, 0) = -1 : .Matrix(1, 0) = 0 : .Matrix(2, 0) = -1
                .Matrix(0, 1) = 0 : .Matrix(1, 1) = 4 : .Matrix(2, 1) = 0
                .Matrix(0, 2) = -1 : .Matrix(1, 2) = 0 : .Matrix(2, 2) = -1
                .Execute(bmp)
            End With
        End Sub
        ''' <summary>
        ''' Weights 1 to 9 sum to 45 while Teiler is 8; the kernel is not symmetric and grows from
        ''' top-left to bottom-right.
        ''' </summary>
        Public Sub BlendenStark(ByVal bmp As Bitmap)
            Dim effect As New class_effectfunctions
            With effect
                .Teiler = 8
                .Matrix(0, 0) = 1 : .Matrix(1, 0) = 2 : .Matrix(2, 0) = 3
                .Matrix(0, 1) = 4 : .Matrix(1, 1) = 5 : .Matrix(2, 1) = 6
                .Matrix(0, 2) = 7 : .Matrix(1, 2) = 8 : .Matrix(2, 2) = 9
                .Execute(bmp)
            End With
        End Sub
        ''' <summary>
        ''' The weights sum to 25 against a Teiler of 8 and are point-symmetric about the centre
        ''' weight, 5.
        ''' </summary>
        Public Sub BlendenLeicht(ByVal bmp As Bitmap)
            Dim effect As New class_effectfunctions
            With effect
                .Teiler = 8
                .Matrix(0, 0) = 1 : .Matrix(1, 0) = 2 : .Matrix(2, 0) = 3
                .Matrix(0, 1) = 4 : .Matrix(1, 1) = 5 : .Matrix(2, 1) = 4
                .Matrix(0, 2) = 3 : .Matrix(1, 2) = 2 : .Matrix(2, 2) = 1
                .Execute(bmp)
            End With
        End Sub
        ''' <summary>
        ''' Binomial 1-2-1 kernel in both directions: the weights sum to 16, equal to Teiler.
        ''' </summary>
        Public Sub Gauss(ByVal bmp As Bitmap)
            Dim effect As New class_effectfunctions
            With effect
                .Teiler = 16
                .Matrix(0, 0) = 1 : .Matrix(1, 0) = 2 : .Matrix(2, 0) = 1
                .Matrix(0, 1) = 2 : .Matrix(1, 1) = 4 : .Matrix(2, 1) = 2
                .Matrix(0, 2) = 1 : .Matrix(1, 2) = 2 : .Matrix(2, 2) = 1
                .Execute(bmp)
            End With
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Routes the language enum to class_deutsch or class_englisch; both instances are created with
    ''' the handler and reused for every call.
    ''' </summary>
    Public Class sprachhandler

        Dim deutsch As New class_deutsch
        Dim englisch As New class_englisch

        Public Sub SetLanguage(ByVal sprache As language)

            If sprache = language.english Then

                englisch.SetLanguage()

            ElseIf sprache = language.german Then

                deutsch.SetLanguage()

            End If

        End Sub

    End Class

    ''' <summary>
    ''' Tool switching for the main form: each public method first calls handlerdeaktivieren, then
    ''' rewrites the form's mode flags, sets the sidebar's texture panel and magnifier, and sets the
    ''' cursor of form_mainform.bildanzeige through cursorhandler.
    ''' </summary>
    Public Class toolhandler

        'Globals:
        Dim eventhandler As New eventhandler
        Dim cursorhandler As New cursorhandler

#Region "toolmain"

        ''' <summary>
        ''' Sets Aktiviert = False on the three handler fields of form_mainform, each in its own
        ''' Try, so a handler that was never created, and is therefore Nothing, does not stop the
        ''' other two from being disabled.
        ''' </summary>
        Private Sub handlerdeaktivieren()
            Try
                form_mainform._handler.Aktiviert = False
            Catch ex As Exception
            End Try
            Try
                form_mainform._handlerRect.Aktiviert = False
            Catch ex As Exception
            End Try
            Try
                form_mainform._handlerMark.Aktiviert = False
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Plain pointer mode: no mode flag is left True, the magnifier and texture panel are
        ''' hidden, and the cursor goes back to the arrow.
        ''' </summary>
        Public Sub ToolMaus()
            handlerdeaktivieren()
            With form_mainform
                .zeichn = False
                .mark = False
                .rechteckakt = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(False)
            End With
        End Sub

        ''' <summary>
        ''' Selection mode: after the old handlers are disabled, a new class_MouseRulerMark is
        ''' created on bildanzeige and enabled; a failure there is swallowed, leaving the mode flags
        ''' already set.
        ''' </summary>
        Public Sub ToolMarkieren()
            handlerdeaktivieren()
            With form_mainform
                .zeichn = False
                .mark = True
                .rechteckakt = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(False)
                Try
                    ._handlerMark = New class_MouseRulerMark(.bildanzeige)
                    ._handlerMark.Aktiviert = True
                Catch ex As Exception

                End Try

            End With
        End Sub

        ''' <summary>
        ''' Same handler setup as ToolMarkieren, but with ausschn instead of mark as the True flag,
        ''' so both tools share class_MouseRulerMark and differ only in that flag.
        ''' </summary>
        Public Sub ToolAusschneiden()
            handlerdeaktivieren()
            With form_mainform
                .zeichn = False
                .mark = False
                .rechteckakt = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .ausschn = True
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(False)
                Try
                    ._handlerMark = New class_MouseRulerMark(.bildanzeige)
                    ._handlerMark.Aktiviert = True
                Catch ex As Exception

                End Try
            End With
        End Sub

        ''' <summary>
        ''' Measuring mode uses class_MouseRuler stored in _handler, the same type and field that
        ''' ToolLine uses.
        ''' </summary>
        Public Sub ToolMessen()
            handlerdeaktivieren()
            With form_mainform
                .fuellen = False
                .zeichn = False
                .mark = False
                .rechteckakt = False
                .messen = True
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(False)
                Try
                    ._handler = New class_MouseRuler(.bildanzeige)
                    ._handler.Aktiviert = True
                Catch ex As Exception

                End Try
            End With
        End Sub

#End Region

#Region "tool.pencil+tool.paintbrush"

        ''' <summary>
        ''' Pencil mode: zeichn is True, and the cursor is built from the pencil bitmap resource
        ''' through the Bitmap overload of SetDrawCursor.
        ''' </summary>
        Public Sub ToolStift()
            handlerdeaktivieren()
            With form_mainform
                .zeichn = True
                .mark = False
                .rechteckakt = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(My.Resources.stock_tool_pencil_16)
            End With
        End Sub

        ''' <summary>
        ''' Brush mode is the only tool that shows texturpanel1 in the sidebar; it sets pinselakt,
        ''' not zeichn.
        ''' </summary>
        Public Sub ToolPinsel()
            handlerdeaktivieren()
            With form_mainform
                .zeichn = False
                .mark = False
                .rechteckakt = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .ausschn = False
                .pinselakt = True
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = True
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(My.Resources.stock_tool_paintbrush_22)
            End With
        End Sub

#End Region

#Region "tool pimpette"

        ''' <summary>
        ''' Colour picking: pimpetteakt is True, and the standard arrow is set through the Cursor
        ''' overload.
        ''' </summary>
        Public Sub ToolPimpette()
            handlerdeaktivieren()
            With form_mainform
                .rechteckakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .zeichn = False
                .mark = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = True
                .linieakt = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(Cursors.Arrow)
            End With
        End Sub
#End Region

#Region "tool fill"

        ''' <summary>
        ''' Fill mode uses the bucket bitmap as its cursor; no mouse handler is created.
        ''' </summary>
        Public Sub ToolFuellen()
            handlerdeaktivieren()
            With form_mainform
                .fuellen = True
                .zeichn = False
                .mark = False
                .rechteckakt = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(My.Resources.stock_tool_bucket_fill_16)
            End With
        End Sub

#End Region

#Region "tool line"

        ''' <summary>
        ''' Line mode sets linieakt and reuses class_MouseRuler in _handler like ToolMessen, with a
        ''' cross cursor.
        ''' </summary>
        Public Sub ToolLine()
            handlerdeaktivieren()
            With form_mainform
                .fuellen = False
                .zeichn = False
                .mark = False
                .rechteckakt = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = True
                .rechteckgradient = False
                .kreisgradient = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(Cursors.Cross)
                Try
                    ._handler = New class_MouseRuler(.bildanzeige)
                    ._handler.Aktiviert = True
                Catch ex As Exception

                End Try
            End With
        End Sub

#End Region

#Region "tool rectangle"

        ''' <summary>
        ''' Both rectangle modes set rechteckakt = True and use class_MouseRulerRect in
        ''' _handlerRect; the gradient variant below differs only by also setting rechteckgradient.
        ''' </summary>
        Public Sub ToolRectangleNormal()
            handlerdeaktivieren()
            With form_mainform
                .rechteckakt = True
                .rechteckgradient = False
                .kreisgradient = False
                .zeichn = False
                .mark = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(Cursors.Cross)
                Try
                    ._handlerRect = New class_MouseRulerRect(.bildanzeige)
                    ._handlerRect.Aktiviert = True
                Catch ex As Exception

                End Try
            End With
        End Sub

        Public Sub ToolRectangleGradient()
            handlerdeaktivieren()
            With form_mainform
                .rechteckakt = True
                .rechteckgradient = True
                .kreisgradient = False
                .zeichn = False
                .mark = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(Cursors.Cross)
                Try
                    ._handlerRect = New class_MouseRulerRect(.bildanzeige)
                    ._handlerRect.Aktiviert = True
                Catch ex As Exception

                End Try
            End With
        End Sub

#End Region

#Region "tool circle"

        ''' <summary>
        ''' Circle modes also use class_MouseRulerRect in _handlerRect, with kreisakt True.
        ''' </summary>
        Public Sub ToolCircleNormal()
            handlerdeaktivieren()
            With form_mainform
                .rechteckakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .zeichn = False
                .mark = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = True
                .pimpetteakt = False
                .linieakt = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(Cursors.Cross)
                Try
                    ._handlerRect = New class_MouseRulerRect(.bildanzeige)
                    ._handlerRect.Aktiviert = True
                Catch

                End Try
            End With
        End Sub

        ''' <summary>
        ''' kreisakt and kreisgradient are both True, while rechteckgradient stays False, so only
        ''' the circle gradient is selected.
        ''' </summary>
        Public Sub ToolCircleGradient()
            handlerdeaktivieren()
            With form_mainform
                .rechteckakt = False
                .rechteckgradient = False
                .kreisgradient = True
                .zeichn = False
                .mark = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = True
                .pimpetteakt = False
                .linieakt = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(Cursors.Cross)
                Try
                    ._handlerRect = New class_MouseRulerRect(.bildanzeige)
                    ._handlerRect.Aktiviert = True
                Catch ex As Exception

                End Try
            End With
        End Sub

#End Region

#Region "tool magnifier"

        ''' <summary>
        ''' Only the magnifier passes True to ToolMagnifier; every other tool method passes False.
        ''' </summary>
        Public Sub ToolLupe()
            handlerdeaktivieren()
            With form_mainform
                .zeichn = False
                .mark = False
                .rechteckakt = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = True
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(True)
                cursorhandler.SetDrawCursor(False)
            End With
        End Sub

#End Region

#Region "tool inserttext"

        ''' <summary>
        ''' Clears every mode flag except txteinf, which keeps its previous value, then opens
        ''' form_texteinf; no flag is set to True here.
        ''' </summary>
        Public Sub ToolInsertText()
            handlerdeaktivieren()
            With form_mainform
                .fuellen = False
                .zeichn = False
                .mark = False
                .rechteckakt = False
                .messen = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(False)
            End With
            form_texteinf.Show()
        End Sub

#End Region

#Region "tool.brightenup + tool.darkenup"

        ''' <summary>
        ''' Brighten and darken modes set brightenakt or darkenakt, with a cross cursor and no mouse
        ''' handler.
        ''' </summary>
        Public Sub ToolBrighten()
            handlerdeaktivieren()
            With form_mainform
                .zeichn = False
                .mark = False
                .rechteckakt = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = True
                .darkenakt = False
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(Cursors.Cross)
            End With
        End Sub

        Public Sub ToolDarken()
            handlerdeaktivieren()
            With form_mainform
                .zeichn = False
                .mark = False
                .rechteckakt = False
                .fuellen = False
                .messen = False
                .txteinf = False
                .kreisakt = False
                .pimpetteakt = False
                .linieakt = False
                .rechteckgradient = False
                .kreisgradient = False
                .ausschn = False
                .pinselakt = False
                .lupeakt = False
                .brightenakt = False
                .darkenakt = True
                .Usc_sidebar1.texturpanel1.Visible = False
                .Usc_sidebar1.ToolMagnifier(False)
                cursorhandler.SetDrawCursor(Cursors.Cross)
            End With
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Sets the cursor of form_mainform.bildanzeige from a bitmap, from a ready Cursor, or from a
    ''' Boolean that means reset.
    ''' </summary>
    Public Class cursorhandler

#Region "class.setcursor"

        ''' <summary>
        ''' Wraps a bitmap and converts it to an Icon on each read of NewIcon; a failed conversion
        ''' gives Nothing instead of an exception.
        ''' </summary>
        Public Class GetIcon
            Private _hbitmap As Bitmap = Nothing
            Public Sub New(ByVal hBitmap As Bitmap)
                _hbitmap = hBitmap
            End Sub
            Public ReadOnly Property NewIcon() As Icon
                Get
                    Return ConvertToIcon()
                End Get
            End Property
            Private Function ConvertToIcon() As Icon
                Try
                    Dim handle As IntPtr = _hbitmap.GetHicon()
                    Return Icon.FromHandle(handle)
                Catch ex As Exception
                    Return Nothing
                End Try
            End Function
        End Class
        ''' <summary>
        ''' A Nothing bitmap leaves the cursor unchanged. The icon conversion acts as a test: only
        ''' when it succeeds is the cursor built, from a fresh GetHicon handle of the same bitmap,
        ''' and any exception falls back to the arrow.
        ''' </summary>
        Public Sub SetDrawCursor(ByVal CursorBitmap As Bitmap)
            Try
                If Not (CursorBitmap Is Nothing) Then
                    Dim cursoricon As Icon = New GetIcon(CursorBitmap).NewIcon
                    If cursoricon IsNot Nothing Then
                        form_mainform.bildanzeige.Cursor = New Cursor(CursorBitmap.GetHicon())
                    End If
                End If
            Catch
                form_mainform.bildanzeige.Cursor = Cursors.Arrow
            End Try
        End Sub

        ''' <summary>
        ''' The given Cursor is assigned directly; the Catch falls back to the arrow if the
        ''' assignment throws.
        ''' </summary>
        Public Sub SetDrawCursor(ByVal cursortype As Cursor)
            Try
                form_mainform.bildanzeige.Cursor = cursortype
            Catch
                form_mainform.bildanzeige.Cursor = Cursors.Arrow
            End Try
        End Sub
        ''' <summary>
        ''' False resets the cursor to the arrow; True does nothing and keeps the current cursor.
        ''' </summary>
        Public Sub SetDrawCursor(ByVal Bool As Boolean)
            If Bool = False Then
                form_mainform.bildanzeige.Cursor = Cursors.Arrow
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Keeps the layer controls in form_mainform.Usc_sidebar1.ebenenpanel1 in step with the counter
    ''' form_mainform.ebenenanzahl; the indexing assumes the panel holds only layer controls, so the
    ''' layer counted as n sits at Controls index n - 1.
    ''' </summary>
    Public Class ebenenhandler

        ''' <summary>
        ''' The first layer is added with True and keeps its default location; each later one gets
        ''' False and is stacked 55 pixels below the previous one, so the third layer goes to
        ''' Controls(2) at (0, 110). A negative counter matches neither branch, and nothing is
        ''' added.
        ''' </summary>
        Public Sub layeradd(ByVal ebenenbild As Bitmap, ByVal ebenenname As String)
            With form_mainform
                If (.ebenenanzahl = 0) Then
                    .ebenenanzahl += 1

                    'mit .ebenenanzahl als position anhängen ab 1
                    .Usc_sidebar1.ebenenpanel1.Controls.Add(New usc_ebene(ebenenbild, ebenenname, .ebenenanzahl, True))
                ElseIf (.ebenenanzahl >= 1) Then
                    .ebenenanzahl += 1

                    .Usc_sidebar1.ebenenpanel1.Controls.Add(New usc_ebene(ebenenbild, ebenenname, .ebenenanzahl, False))
                    .Usc_sidebar1.ebenenpanel1.Controls(.ebenenanzahl - 1).Location = New Point(0, 55 * (.ebenenanzahl - 1))
                End If

                .Usc_sidebar1.ebenenpanel1.Refresh()
            End With
        End Sub

        'loesche Schicht position
        Public Sub layerdelete(ByVal position As Integer)
            ' Disposing the control removes it from the panel, so later controls move down one
            ' index, but their screen positions are not recalculated. If position is out of range,
            ' the exception is swallowed before the counter is decremented, so the count stays
            ' unchanged.
            Try
                With form_mainform

                    'loesche schicht im panel
                    .Usc_sidebar1.ebenenpanel1.Controls(position).Dispose()

                    'anzahl schichten -1
                    .ebenenanzahl -= 1
                End With
            Catch
            End Try

        End Sub

        ''' <summary>
        ''' The upper bound is read once, so with three layers the loop runs four times: three calls
        ''' each remove a layer and bring the counter to 0, and the fourth finds an empty panel,
        ''' whose exception layerdelete swallows without touching the counter.
        ''' </summary>
        Public Sub deletealllayers()
            For i As Integer = 0 To form_mainform.ebenenanzahl
                'immer die erste: die Liste rückt beim Löschen nach
                layerdelete(0)
            Next
        End Sub

    End Class

#End Region

#Region "classeventhandler"
    ''' <summary>
    ''' The dialogs are opened non-modally with Show, so callers continue immediately and several
    ''' dialogs can be open at once.
    ''' </summary>
    Public Class eventhandler

        ''' <summary>
        ''' Passes the numeric method handle of the exception's TargetSite as the code string shown
        ''' in the error dialog.
        ''' </summary>
        Public Sub ShowError(ByVal text As String, ByVal errorcode As Exception)
            Dim fehler As New form_errordialog(text, errorcode.TargetSite.MethodHandle.Value.ToString)
            fehler.Show()
        End Sub

        ''' <summary>
        ''' Without an exception, the dialog shows - as the code.
        ''' </summary>
        Public Sub ShowError(ByVal text As String)
            Dim fehler As New form_errordialog(text, "-")
            fehler.Show()
        End Sub

        Public Sub ShowHelp(ByVal text As String)

            Dim hilfe As New form_helpdialog(text)
            hilfe.Show()

        End Sub

        ''' <summary>
        ''' titel defaults to Information when omitted.
        ''' </summary>
        Public Sub ShowInfo(ByVal text As String, Optional ByVal titel As String = "Information")

            Dim info As New form_infodialog(text, titel)
            info.Show()
        End Sub

    End Class
#End Region

#Region "update connection"

    ''' <summary>
    ''' Downloads one resource from link into the file ziel on a background thread; the caller
    ''' constructs the object, calls updatethread.Start, and reads erfolgreich once the thread has
    ''' finished, for example after updatethread.Join.
    ''' </summary>
    Public Class class_update
        Private link As String
        Private ziel As String
        ''' <summary>
        ''' Written by the worker thread; it becomes True only after the whole response has been
        ''' copied and flushed, and any failure leaves it False.
        ''' </summary>
        Public erfolgreich As Boolean = False

        ''' <summary>
        ''' Created with the instance and bound to its StartUpdate, but not started; a Thread can be
        ''' started only once, so each download needs a new class_update.
        ''' </summary>
        Public updatethread As New System.Threading.Thread(AddressOf StartUpdate)

        Public Sub New(ByVal link As String, ByVal ziel As String)
            Me.link = link
            Me.ziel = ziel
        End Sub

        Public Sub StartUpdate()
            Try
                Dim requestvorgang As System.Net.WebRequest = System.Net.WebRequest.Create(link)
                Using streamrequest As System.Net.WebResponse = requestvorgang.GetResponse()
                    Dim datenstream As System.IO.Stream = streamrequest.GetResponseStream()
                    ' FileMode.Create replaces an existing file at ziel or creates a new one.
                    Using fileausgabe As New FileStream(ziel, FileMode.Create)
                        ' CopyTo moves the response in chunks, so the download is not held in
                        ' memory as a whole.
                        datenstream.CopyTo(fileausgabe)
                        fileausgabe.Flush()
                    End Using
                End Using

                erfolgreich = True
            Catch
            End Try
        End Sub


    End Class

#End Region

End Class
