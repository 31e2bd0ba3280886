Imports System.IO

' File > New, GIF animation, mobile export, Transfer Images, and opening TGA and PSD.
Public Class FileJobTests
    ' Error dialogs left open before a test are closed first.
    Public Sub New()
        UI.Fehlerdialoge()
    End Sub

    <Fact>
    Public Sub NewImage_ShowsAPictureOfTheSizeAndColourWithoutARecentFile()
        UI.Oeffnen(30, 30, Color.Red)
        UI.Run(Sub()
                   Dim zuletzt As String = Main.zpfadmenuitem.Text
                   Dim ebenen As Integer = Main.ebenenanzahl
                   Main.BildToolStripMenuItem1.PerformClick()
                   Dim dialog As form_neuesbild = Application.OpenForms.OfType(Of form_neuesbild)().Single()
                   dialog.breitenum1.Value = 120
                   dialog.hoehenum1.Value = 80
                   dialog.farbpic1.BackColor = Color.Green
                   dialog.okbut.PerformClick()
                   Assert.Empty(Application.OpenForms.OfType(Of form_neuesbild)())
                   Assert.Equal(New Size(120, 80), Main.bild.Size)
                   Assert.Equal(Color.Green.ToArgb(), Main.bild.GetPixel(60, 40).ToArgb())
                   Assert.True(Main.bildoffen)
                   Assert.Equal("", Main.dateipfad)
                   Assert.Equal("-", Main.pfadlbl.Text)
                   Assert.Equal("120 x 80", Main.reslbl1.Text)
                   Assert.Equal(zuletzt, Main.zpfadmenuitem.Text)
                   Assert.Equal(ebenen + 1, Main.ebenenanzahl)
               End Sub)
        Assert.Equal(0, UI.Fehlerdialoge())
    End Sub

    <Fact>
    Public Sub GifAnimation_SavesAllFramesThatOpenAgainAsAnimation()
        Dim rot As String = UI.Bilddatei(20, 10, Color.Red)
        Dim gruen As String = UI.Bilddatei(40, 40, Color.Lime)
        Dim blau As String = UI.Bilddatei(20, 10, Color.Blue)
        Dim gif As String = UI.Temppfad(".gif")
        UI.Run(Sub()
                   Main.GIFAnimationToolStripMenuItem.PerformClick()
                   ' The test reaches the animator through its menu item, then clears the list so
                   ' that only these three paths become frames.
                   With Forms.form_gifanimator
                       .bilderlist1.Items.Clear()
                       .bilderlist1.Items.AddRange({rot, gruen, blau})
                       .delaynum1.Value = 250
                       .loopcheck1.Checked = True
                       ' AnimationSpeichern is called directly with the target path, so no save
                       ' dialog is involved.
                       .AnimationSpeichern(gif)
                       .Close()
                   End With
               End Sub)
        Assert.Equal(0, UI.Fehlerdialoge())
        Using animation As New Bitmap(gif)
            ' For an animated GIF, GDI+ reports the time dimension first, and GetFrameCount on it
            ' gives the number of frames.
            Dim frames As New Imaging.FrameDimension(animation.FrameDimensionsList(0))
            Assert.Equal(3, animation.GetFrameCount(frames))
            ' Every frame takes the first picture's size.
            Assert.Equal(New Size(20, 10), animation.Size)
            Dim farben() As Color = {Color.Red, Color.Lime, Color.Blue}
            ' Frames are selected in order 0 to 2. Each is sampled at 10,5, the centre of the 20 x
            ' 10 frame, and compared with the colour of the source file at the same index.
            For i As Integer = 0 To 2
                animation.SelectActiveFrame(frames, i)
                UI.Aehnlich(farben(i), animation.GetPixel(10, 5))
            Next
        End Using
        Dim bytes() As Byte = File.ReadAllBytes(gif)
        ' The first six bytes are the GIF signature and version, and 89a is the version that
        ' carries graphic control and application extensions.
        Assert.Equal("GIF89a", Text.Encoding.ASCII.GetString(bytes, 0, 6))
        ' Delay 250 ms is 25/100 s in every graphic control extension.
        Dim inhalt As String = Text.Encoding.GetEncoding(28591).GetString(bytes)
        ' Code page 28591 (Latin-1) maps each byte to one char, so the byte pattern can be
        ' searched as text. The bytes 21 F9 introduce a graphic control extension, 04 is its block
        ' size, 00 the packed flags, and 25 00 the little-endian delay. Split gives one more piece
        ' than there are matches, hence the minus one, and three matches means one per frame.
        Assert.Equal(3, inhalt.Split({ChrW(&H21) & ChrW(&HF9) & ChrW(4) & ChrW(0) & ChrW(25) & ChrW(0)}, StringSplitOptions.None).Length - 1)
        ' Open hands a GIF of several frames to the frame chooser.
        UI.Run(Sub()
                   Main.openimage(gif, True)
                   ' All open frame choosers are collected so the test can require exactly one and
                   ' close it again.
                   Dim wahl = Application.OpenForms.OfType(Of form_gifhandler)().ToList()
                   Assert.Single(wahl)
                   wahl(0).Close()
               End Sub)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub GifAnimation_WritesTheLoopBlockOnlyWhenLooping(ByVal schleife As Boolean)
        ' The same two 5 x 5 frames are written once with looping on and once with it off.
        Dim gif As String = UI.Temppfad(".gif")
        UI.Run(Sub()
                   Forms.form_gifanimator.bilderlist1.Items.Clear()
                   Forms.form_gifanimator.bilderlist1.Items.AddRange({UI.Bilddatei(5, 5, Color.Red), UI.Bilddatei(5, 5, Color.Blue)})
                   Forms.form_gifanimator.loopcheck1.Checked = schleife
                   Forms.form_gifanimator.AnimationSpeichern(gif)
                   Forms.form_gifanimator.Close()
               End Sub)
        ' NETSCAPE2.0 is the identifier of the GIF application extension that holds the loop
        ' count, so its presence alone shows whether a loop block was written.
        Assert.Equal(schleife, Text.Encoding.ASCII.GetString(File.ReadAllBytes(gif)).Contains("NETSCAPE2.0"))
    End Sub

    <Fact>
    Public Sub GifAnimation_WithoutPicturesShowsAnErrorAndWritesNothing()
        Dim gif As String = UI.Temppfad(".gif")
        UI.Run(Sub()
                   Forms.form_gifanimator.bilderlist1.Items.Clear()
                   Forms.form_gifanimator.AnimationSpeichern(gif)
                   Forms.form_gifanimator.Close()
               End Sub)
        Assert.Equal(1, UI.Fehlerdialoge())
        ' File.Exists shows whether AnimationSpeichern wrote anything for an empty frame list.
        Assert.False(File.Exists(gif))
    End Sub

    <Fact>
    Public Sub MobileExport_SavesThePictureScaledAsJpeg()
        ' A 100 x 50 picture exported to 176 x 220 scales width by 1.76 and height by 4.4, so the
        ' result is checked to take the chosen size rather than keep the picture's aspect.
        UI.Oeffnen(100, 50, Color.Red)
        Dim jpg As String = UI.Temppfad(".jpg")
        UI.Run(Sub()
                   Main.MobileGeräteToolStripMenuItem.PerformClick()
                   Forms.form_mobiledevice.sizecombo1.SelectedItem = "176 x 220"
                   Forms.form_mobiledevice.Exportieren(jpg)
                   Forms.form_mobiledevice.Close()
               End Sub)
        Assert.Equal(0, UI.Fehlerdialoge())
        Using bild As Image = Image.FromFile(jpg)
            ' RawFormat.Guid names the format actually decoded, so a file that only has a .jpg
            ' ending but holds another format fails here.
            Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, bild.RawFormat.Guid)
            Assert.Equal(New Size(176, 220), bild.Size)
            ' 88,110 is the centre of 176 x 220.
            UI.Aehnlich(Color.Red, CType(bild, Bitmap).GetPixel(88, 110))
        End Using
    End Sub

    ''' <summary>
    ''' Creates a fresh folder and fills it with copies of one 4 x 4 red picture under each given
    ''' name, whatever the ending. With no names it gives an empty folder to use as a target. Since
    ''' every file holds the same picture, Transfer Images can only tell them apart by their
    ''' endings.
    ''' </summary>
    Private Shared Function Ordner(ParamArray dateien() As String) As String
        Dim pfad As String = UI.Temppfad("")
        Directory.CreateDirectory(pfad)
        For Each datei As String In dateien
            File.Copy(UI.Bilddatei(4, 4, Color.Red), Path.Combine(pfad, datei))
        Next
        Return pfad
    End Function

    Private Shared Function Uebertragen(ByVal quelle As String, ByVal ziel As String) As String
        ' Runs Transfer Images on the UI thread: it fills source and target, presses copy, and
        ' reads the status label before the dialog is closed, so the text outlives the dialog.
        Return UI.Run(Function()
                          Main.TransferImagesToolStripMenuItem.PerformClick()
                          With Forms.form_bildcopy
                              .quelltxt1.Text = quelle
                              .zieltxt1.Text = ziel
                              .copybut.PerformClick()
                              Dim ergebnis As String = .statuslbl1.Text
                              .Close()
                              Return ergebnis
                          End With
                      End Function)
    End Function

    <Fact>
    Public Sub TransferImages_CopiesThePictureFilesAndSaysHowMany()
        ' notiz.txt holds picture data too, so its being skipped shows that the choice goes by
        ' ending, and b.JPG shows that an ending in capitals still counts.
        Dim quelle As String = Ordner("a.png", "b.JPG", "c.tga", "notiz.txt")
        Dim ziel As String = Ordner()
        Assert.Equal("3 picture(s) copied.", Uebertragen(quelle, ziel))
        ' Names are sorted so the comparison does not depend on the order GetFiles returns them.
        Assert.Equal({"a.png", "b.JPG", "c.tga"}, Directory.GetFiles(ziel).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
    End Sub

    <Fact>
    Public Sub TransferImages_FolderWithoutPicturesOrMissingFolder()
        Dim ziel As String = Ordner()
        ' A source with only a text file yields a status message but no error dialog.
        Assert.Equal("No pictures found in the source folder.", Uebertragen(Ordner("notiz.txt"), ziel))
        Assert.Equal(0, UI.Fehlerdialoge())
        ' A source folder that does not exist leaves the status at "-", raises one error dialog
        ' and copies nothing.
        Assert.Equal("-", Uebertragen(Path.Combine(ziel, "fehlt"), ziel))
        Assert.Equal(1, UI.Fehlerdialoge())
        Assert.Empty(Directory.GetFiles(ziel))
    End Sub

    ' Opens a file as File > Open does.
    Private Shared Function Oeffnen(ByVal pfad As String) As Bitmap
        ' A new Bitmap is made from Main.bild on the UI thread, so the caller holds its own pixels
        ' after Main's picture changes again.
        Return UI.Run(Function()
                          Main.openimage(pfad, True)
                          Return New Bitmap(Main.bild)
                      End Function)
    End Function

    <Fact>
    Public Sub OpenTga_ShowsThePictureTheRightWayUp()
        ' 3 x 2, 24 bit, rows stored bottom up: the bottom row red, the top row blue.
        Dim tga As New List(Of Byte) From {0, 0, 2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 3, 0, 2, 0, 24, 0}
        ' In the 18-byte header, byte 2 = 2 is uncompressed true colour, bytes 12-13 and 14-15 are
        ' the little-endian width 3 and height 2, byte 16 is 24 bits and byte 17 = 0 a bottom-left
        ' origin. Pixels are stored blue, green, red, so 0,0,255 is red.
        For i As Integer = 1 To 3 : tga.AddRange({0, 0, 255}) : Next
        For i As Integer = 1 To 3 : tga.AddRange({255, 0, 0}) : Next
        Dim pfad As String = UI.Temppfad(".tga")
        File.WriteAllBytes(pfad, tga.ToArray())
        Dim bild As Bitmap = Oeffnen(pfad)
        Assert.Equal(New Size(3, 2), bild.Size)
        ' Column 2 is checked in both rows: row 0 on screen must come from the last stored row, so
        ' a reader that kept stored order would show red at the top.
        Assert.Equal(Color.Blue.ToArgb(), bild.GetPixel(2, 0).ToArgb())
        Assert.Equal(Color.Red.ToArgb(), bild.GetPixel(2, 1).ToArgb())
        ' Open and Paste From read the file with its ending in capitals too.
        Dim gross As String = Path.ChangeExtension(pfad, ".TGA")
        ' The upper-case copy is a second file, so both endings can be opened independently.
        File.Copy(pfad, gross)
        Assert.Equal(Color.Blue.ToArgb(), Oeffnen(gross).GetPixel(2, 0).ToArgb())
        UI.Run(Sub()
                   ' The path is handed to UI.Dateidialog before Paste is clicked, and the pasted
                   ' overlay then has that file's 3 x 2 size.
                   UI.Dateidialog(gross)
                   Main.PasteToolStripMenuItem.PerformClick()
                   Dim overlay As usc_objecthandler = Main.bildanzeige.Controls.OfType(Of usc_objecthandler)().Single()
                   Assert.Equal(New Size(3, 2), overlay.BackgroundImage.Size)
                   ' Escape is raised as KeyDown on the overlay after the size check, so the
                   ' pasted object is dismissed rather than kept.
                   UI.Ausloesen(overlay, "KeyDown", New KeyEventArgs(Keys.Escape))
               End Sub)
        Assert.Equal(0, UI.Fehlerdialoge())
    End Sub

    <Fact>
    Public Sub OpenTga_ReadsGrayscale()
        ' 4 x 1, 8 bit grey.
        Dim pfad As String = UI.Temppfad(".tga")
        ' Byte 2 = 3 is uncompressed greyscale in TGA. Width 4 and height 1 are little-endian at
        ' offsets 12 and 14 and the depth 8 at 16, followed by one byte per pixel: 50, 200, 1, 2.
        File.WriteAllBytes(pfad, {0, 0, 3, 0, 0, 0, 0, 0, 0, 0, 0, 0, 4, 0, 1, 0, 8, 0, 50, 200, 1, 2})
        Dim bild As Bitmap = Oeffnen(pfad)
        ' Each grey byte becomes equal red, green and blue.
        Assert.Equal(Color.FromArgb(50, 50, 50).ToArgb(), bild.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.FromArgb(200, 200, 200).ToArgb(), bild.GetPixel(1, 0).ToArgb())
        Assert.Equal(0, UI.Fehlerdialoge())
    End Sub

    ' A PSD file of the given planes (each breite x hoehe bytes), raw or with every row PackBits-packed.
    Private Shared Function Psd(ByVal modus As Integer, ByVal breite As Integer, ByVal hoehe As Integer, ByVal rle As Boolean, ParamArray ebenen()() As Byte) As String
        ' Builds the file big-endian in PSD order: signature, version 1, six reserved bytes,
        ' channel count, height, width, 8 bits per channel and the colour mode. Three zero lengths
        ' follow for colour mode data, image resources and layer information, then the compression
        ' word (0 raw, 1 RLE) and the merged image data.
        Dim b As New List(Of Byte)(Text.Encoding.ASCII.GetBytes("8BPS"))
        ' be appends the low n bytes of wert high byte first. BitConverter yields little-endian
        ' bytes on little-endian machines, Take keeps the low ones and Reverse flips them, so
        ' be(3, 2) adds 0, 3.
        Dim be = Sub(wert As Integer, n As Integer) b.AddRange(BitConverter.GetBytes(wert).Take(n).Reverse())
        be(1, 2) : b.AddRange(New Byte(5) {})
        be(ebenen.Length, 2) : be(hoehe, 4) : be(breite, 4) : be(8, 2) : be(modus, 2)
        be(0, 4) : be(0, 4) : be(0, 4)
        be(If(rle, 1, 0), 2)
        ' Row byte counts are appended to b straight after the compression word while packed rows
        ' collect in daten, which is added only at the end. This gives PSD's order: the counts for
        ' every row of every channel first, then all data.
        Dim daten As New List(Of Byte)
        For Each ebene As Byte() In ebenen
            For y As Integer = 0 To hoehe - 1
                ' Planes are row-major, so row y is the breite bytes starting at y * breite.
                Dim zeile() As Byte = ebene.Skip(y * breite).Take(breite).ToArray()
                If Not rle Then
                    daten.AddRange(zeile)
                Else
                    ' The row's first byte repeated to fill all but the last, then the last as a literal.
                    Dim gepackt() As Byte = {CByte(256 - (breite - 2)), zeile(0), 0, zeile(breite - 1)}
                    be(gepackt.Length, 2)
                    daten.AddRange(gepackt)
                End If
            Next
        Next
        b.AddRange(daten)
        Dim pfad As String = UI.Temppfad(".psd")
        File.WriteAllBytes(pfad, b.ToArray())
        Return pfad
    End Function

    <Fact>
    Public Sub OpenPsd_ReadsTheMergedRgbPictureWithRle()
        ' 3 x 2: the first two pixels of a row one colour, the last another; a fourth (alpha) plane.
        Dim bild As Bitmap = Oeffnen(Psd(3, 3, 2, True,
                                          {10, 10, 200, 20, 20, 0},
                                          {30, 30, 0, 40, 40, 0},
                                          {50, 50, 100, 60, 60, 0},
                                          {255, 255, 255, 255, 255, 255}))
        ' Mode 3 is RGB: the first three planes are red, green and blue, and the fourth, all 255,
        ' must not change the colours read.
        Assert.Equal(New Size(3, 2), bild.Size)
        ' 1,0 lies inside the repeated run, giving (10, 30, 50), 2,0 is the literal, and 0,1
        ' starts the second row, so runs, literals and row counts are all exercised.
        Assert.Equal(Color.FromArgb(10, 30, 50).ToArgb(), bild.GetPixel(1, 0).ToArgb())
        Assert.Equal(Color.FromArgb(200, 0, 100).ToArgb(), bild.GetPixel(2, 0).ToArgb())
        Assert.Equal(Color.FromArgb(20, 40, 60).ToArgb(), bild.GetPixel(0, 1).ToArgb())
        Assert.Equal(0, UI.Fehlerdialoge())
    End Sub

    <Fact>
    Public Sub OpenPsd_ReadsRawGrayscale()
        ' Mode 1 is greyscale with one raw 2 x 2 plane: 1,0 reads index 1 (80) and 0,1 reads index
        ' 2 (160).
        Dim bild As Bitmap = Oeffnen(Psd(1, 2, 2, False, {0, 80, 160, 240}))
        Assert.Equal(Color.FromArgb(80, 80, 80).ToArgb(), bild.GetPixel(1, 0).ToArgb())
        Assert.Equal(Color.FromArgb(160, 160, 160).ToArgb(), bild.GetPixel(0, 1).ToArgb())
        Assert.Equal(0, UI.Fehlerdialoge())
    End Sub

    <Theory>
    <InlineData(".psd")>
    <InlineData(".tga")>
    Public Sub OpenBrokenTgaOrPsd_ShowsAnError(ByVal endung As String)
        Dim pfad As String = UI.Temppfad(endung)
        ' Five bytes are shorter than either format's header, so each open must end in one error
        ' dialog.
        File.WriteAllBytes(pfad, {1, 2, 3, 4, 5})
        Oeffnen(pfad)
        Assert.Equal(1, UI.Fehlerdialoge())
    End Sub
End Class
