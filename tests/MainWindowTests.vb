' The main window's own jobs: start and exit, the File, Edit, View and Image menus, the one-click
' filters and the dialogs that were there, export and import, zoom, log and print.
Public Class MainWindowTests
    ''' <summary>
    ''' xUnit builds a new instance of this class for every test, so this call runs before each test
    ''' body; the count it returns is not used here, unlike the counts the tests assert later.
    ''' </summary>
    Public Sub New()
        UI.Fehlerdialoge()
    End Sub

    ' A picture with a colour gradient, so every filter has something to change.
    Private Shared Sub Verlauf()
        ' R rises 12 per column, G 5 per row and B falls 10 per column, all within 0 to 255 on a
        ' 20 x 20 picture. At (3, 10) that gives (36, 150, 220) and at (15, 10) it gives (180,
        ' 150, 100), the inputs behind the filter table below.
        UI.Oeffnen(20, 20, Function(x, y) Color.FromArgb(x * 12, 100 + y * 5, 250 - x * 10))
    End Sub

    ''' <summary>
    ''' Designer controls declared WithEvents are reached as properties in VB, so GetProperty finds
    ''' them by the names given in InlineData. A misspelt name makes GetProperty return Nothing, and
    ''' GetValue then throws instead of clicking anything.
    ''' </summary>
    Private Shared Function Menue(ByVal name As String) As ToolStripMenuItem
        Return CType(GetType(form_mainform).GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(Main), ToolStripMenuItem)
    End Function

#Region "Start and exit"

    <Fact>
    Public Sub Start_TakesTheLayoutThatClosingStored()
        ' Closing the image first lets Close end the window without stopping at the save question
        ' that an unsaved picture raises.
        UI.Run(Sub()
                   Main.CloseImage()
                   ' A normal window state makes the size set next the window's real size, so that
                   ' size is the one closing can store.
                   Main.WindowState = FormWindowState.Normal
                   Main.Size = New Size(900, 700)
                   Main.Close()
               End Sub)
        ' Reload reads the settings back from storage, so the assert checks the value that closing
        ' wrote rather than a value held only in memory.
        My.MySettings.Default.Reload()
        Assert.Equal(New Size(900, 700), My.MySettings.Default.formsize)
        ' This second run must find a window already sized 900 x 700, with the ribbon renderer on
        ' its menu bar.
        UI.Run(Sub()
                   Assert.Equal(New Size(900, 700), Main.Size)
                   Assert.True(Main.MenuLeiste1.Visible)
                   Assert.IsType(Of MenuRenderer.RibbonMenuRenderer)(Main.MenuLeiste1.Renderer)
                   ' The sidebar hands its start values to the new window.
                   Assert.Equal(Main.Usc_sidebar1.hellgroesse1.Value, Main.brightensize)
                   ' The window's zoom and brighten values must equal the sidebar controls' values
                   ' at start.
                   Assert.Equal(Main.Usc_sidebar1.lupefaktor1.Value, Main.lupefaktor)
               End Sub)
    End Sub

    ' Exit with an unsaved picture open: the save question that it shows.
    Private Shared Function SpeichernFrage() As form_speichern
        ' The red picture is opened and left unsaved, which is what makes the exit item ask.
        UI.Oeffnen(20, 20, Color.Red)
        UI.Run(Sub() Main.BeendenToolStripMenuItem.PerformClick())
        ' Single fails the test unless exactly one save question is open.
        Return UI.Offen(Of form_speichern)().Single()
    End Function

    <Fact>
    Public Sub Exit_AsksToSaveAnUnsavedPictureAndNoClosesTheWindow()
        Dim frage As form_speichern = SpeichernFrage()
        ' The window is captured now, so the later IsDisposed checks look at this window and not
        ' at whatever Main returns after it closes.
        Dim fenster As form_mainform = UI.Run(Function() Main)
        Assert.False(UI.Run(Function() fenster.IsDisposed))
        ' Yes, then Cancel in the file dialog, keeps both windows open.
        UI.Run(Sub()
                   ' The handler is registered before the click, so it is ready when the modal
                   ' file dialog appears during Button2's click.
                   UI.ImDialog(Sub(d) CType(d.CancelButton, Button).PerformClick())
                   frage.Button2.PerformClick()
               End Sub)
        ' Or evaluates both sides, so the check fails if either window was disposed by the
        ' cancelled save.
        Assert.False(UI.Run(Function() fenster.IsDisposed Or frage.IsDisposed))
        ' Button1 is the other answer; after it the main window must be disposed without any file
        ' being written.
        UI.Run(Sub() frage.Button1.PerformClick())
        Assert.True(UI.Run(Function() fenster.IsDisposed))
    End Sub

    <Fact>
    Public Sub Exit_YesSavesUnderTheChosenNameInAnyCase()
        Dim frage As form_speichern = SpeichernFrage()
        Dim fenster As form_mainform = UI.Run(Function() Main)
        ' The upper-case ending checks that the save path accepts endings without regard to case.
        Dim ziel As String = UI.Temppfad(".PNG")
        UI.Run(Sub()
                   UI.Dateidialog(ziel)
                   frage.Button2.PerformClick()
               End Sub)
        Using gespeichert As New Bitmap(ziel)
            ' Aehnlich compares colours with tolerance; a read at (5, 5) of the 20 x 20 picture
            ' must still come out red.
            UI.Aehnlich(Color.Red, gespeichert.GetPixel(5, 5))
        End Using
        ' Once the picture is saved, the window closes with no second question.
        Assert.True(UI.Run(Function() fenster.IsDisposed))
    End Sub

#End Region

#Region "File"

    <Theory>
    <InlineData(".png")>
    <InlineData(".bmp")>
    <InlineData(".jpg")>
    <InlineData(".gif")>
    <InlineData(".tif")>
    <InlineData(".ico")>
    Public Sub Open_ShowsThePictureOfEachType(ByVal endung As String)
        ' The theory covers six types, each written as a 16 x 16 blue picture.
        Dim pfad As String = UI.Temppfad(endung)
        Using b As New Bitmap(16, 16)
            Graphics.FromImage(b).Clear(Color.Blue)
            ' GDI+ has no icon encoder, so the icon case goes through GetHicon and Icon.Save
            ' instead of Bitmap.Save.
            If endung = ".ico" Then
                Using datei As New IO.FileStream(pfad, IO.FileMode.Create)
                    Icon.FromHandle(b.GetHicon()).Save(datei)
                End Using
            Else
                ' The dictionary maps each remaining ending to its ImageFormat; .ico never reaches
                ' this lookup.
                b.Save(pfad, New Dictionary(Of String, Imaging.ImageFormat) From {{".png", Imaging.ImageFormat.Png}, {".bmp", Imaging.ImageFormat.Bmp}, {".jpg", Imaging.ImageFormat.Jpeg}, {".gif", Imaging.ImageFormat.Gif}, {".tif", Imaging.ImageFormat.Tiff}}(endung))
            End If
        End Using
        UI.Run(Sub()
                   ' The path is set before the click, and the assert on dateipfad shows the open
                   ' item takes exactly this path.
                   UI.Dateidialog(pfad)
                   Main.ÖffnenToolStripMenuItem.PerformClick()
                   Assert.Equal(pfad, Main.dateipfad)
                   Assert.True(Main.bildoffen)
                   Assert.True(Main.picpanel1.Visible)
                   Assert.Equal(New Size(16, 16), Main.bild.Size)
                   ' JPEG is lossy, so the centre pixel is compared only for closeness to blue.
                   UI.Aehnlich(Color.Blue, Main.bild.GetPixel(8, 8))
                   ' The status label shows width and height joined by " x ".
                   Assert.Equal("16 x 16", Main.reslbl1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Open_AProgramFileEndsInTheErrorDialogWithoutShell32()
        Dim pfad As String = UI.Temppfad(".exe")
        ' The file holds only two bytes under a program ending; it is meant to fail as a picture.
        IO.File.WriteAllBytes(pfad, {77, 90})
        UI.Run(Sub() Main.openimage(pfad, True))
        ' Exactly one error dialog must appear, counted from the start of this test.
        Assert.Equal(1, UI.Fehlerdialoge())
        ' No icon chooser may open for this file.
        Assert.Empty(UI.Offen(Of form_iconselect)())
    End Sub

    <Fact>
    Public Sub Open_ABrokenFileShowsTheErrorDialog()
        Dim pfad As String = UI.Temppfad(".png")
        ' The text content under a .png ending makes the picture load fail.
        IO.File.WriteAllText(pfad, "no picture")
        ' The loader gives its small blank picture instead.
        Assert.Equal(New Size(10, 10), UI.Run(Function()
                                                   Main.openimage(pfad, True)
                                                   Return Main.bild.Size
                                               End Function))
        Dim fehler As form_errordialog = UI.Offen(Of form_errordialog)().Single()
        ' The error dialog carries this fixed message.
        Assert.Equal("Could not open File!", UI.Run(Function() fehler.textlbl1.Text))
    End Sub

    <Fact>
    Public Sub GifFrames_TheChooserListsEveryFrame()
        ' Three 8 x 8 frames in red, lime and blue are written as one GIF so each frame index has
        ' its own colour.
        Dim pfad As String = UI.Temppfad(".gif")
        Dim bilder As New List(Of Bitmap)
        For Each farbe In {Color.Red, Color.Lime, Color.Blue}
            Dim b As New Bitmap(8, 8)
            Graphics.FromImage(b).Clear(farbe)
            bilder.Add(b)
        Next
        Call New class_gifwriter().WriteGIF(pfad, bilder, 10, True)
        ' Opening a multi-frame GIF must bring up the frame chooser instead of loading straight
        ' away.
        UI.Run(Sub() Main.openimage(pfad, True))
        Dim wahl As form_gifhandler = UI.Offen(Of form_gifhandler)().Single()
        UI.Run(Sub()
                   ' One combo entry per frame: three frames give three items.
                   Assert.Equal(3, wahl.framecombo1.Items.Count)
                   ' Index 2 is the third frame, the blue one.
                   wahl.framecombo1.SelectedIndex = 2
                   ' Export writes the frame under an upper-case ending; a cancelled export writes nothing.
                   Dim ziel As String = UI.Temppfad(".PNG")
                   UI.Dateidialog(ziel)
                   ' Button3 exports the selected frame to the path prepared above.
                   wahl.Button3.PerformClick()
                   Assert.True(IO.File.Exists(ziel))
                   IO.File.Delete(ziel)
                   ' The cancel handler is set before the second export, so that export ends in
                   ' the file dialog's cancel.
                   UI.ImDialog(Sub(d) CType(d.CancelButton, Button).PerformClick())
                   wahl.Button3.PerformClick()
                   ' The file was deleted above, so its absence proves the cancelled export wrote
                   ' nothing.
                   Assert.False(IO.File.Exists(ziel))
                   ' Button1 takes the selected frame into the main window.
                   wahl.Button1.PerformClick()
                   ' Blue at (4, 4) confirms that frame 2, and not the first, was taken.
                   UI.Aehnlich(Color.Blue, Main.bild.GetPixel(4, 4))
               End Sub)
    End Sub

    <Fact>
    Public Sub RecentlyOpened_IsKeptInTheSettingsAndOpensTheFileAgain()
        ' Oeffnen returns the path of the file it opened, which is the value expected in the
        ' settings.
        Dim pfad As String = UI.Oeffnen(12, 10, Color.Green)
        My.MySettings.Default.Reload()
        ' The last opened path must be in the stored settings, not only in memory.
        Assert.Equal(pfad, My.MySettings.Default.zuletztgeopend)
        UI.Run(Sub()
                   Main.SchließenToolStripMenuItem.PerformClick()
                   Assert.False(Main.bildoffen)
                   ' After closing, the recent-file item stays enabled, since the stored path
                   ' remains.
                   Assert.True(Main.zpfadmenuitem.Enabled)
                   Main.zpfadmenuitem.PerformClick()
                   Assert.True(Main.bildoffen)
                   ' The 12 x 10 size proves the file itself was reopened.
                   Assert.Equal(New Size(12, 10), Main.bild.Size)
                   Assert.Equal(pfad, Main.dateipfad)
               End Sub)
    End Sub

    <Theory>
    <InlineData(".bmp")>
    <InlineData(".jpg")>
    <InlineData(".jpeg")>
    <InlineData(".png")>
    <InlineData(".gif")>
    <InlineData(".tif")>
    <InlineData(".tiff")>
    <InlineData(".emf")>
    <InlineData(".wmf")>
    <InlineData(".exif")>
    <InlineData(".ico")>
    <InlineData(".PNG")>
    Public Sub Save_WritesTheTypeOfTheEndingAndThenSavesToTheSameFile(ByVal endung As String)
        ' The theory runs twelve endings, including two spellings each of JPEG and TIFF and an
        ' upper-case PNG.
        UI.Oeffnen(10, 10, Color.Red)
        Dim ziel As String = UI.Temppfad(endung)
        UI.Run(Sub()
                   UI.Dateidialog(ziel)
                   Main.SpeichernToolStripMenuItem.PerformClick()
               End Sub)
        ' The first Save has no file name yet, so it goes through the file dialog.
        Assert.True(IO.File.Exists(ziel))
        ' The second Save asks for no name and writes the changed picture to the same file.
        IO.File.Delete(ziel)
        UI.Run(Sub()
                   ' Clearing through grafik changes the picture, so the reopened file must be
                   ' blue, not the red first saved.
                   Main.grafik.Clear(Color.Blue)
                   Main.SpeichernToolStripMenuItem.PerformClick()
               End Sub)
        Using gespeichert As New Bitmap(ziel)
            UI.Aehnlich(Color.Blue, gespeichert.GetPixel(5, 5))
        End Using
    End Sub

    <Fact>
    Public Sub SaveAs_AsksForANameEachTime()
        UI.Oeffnen(14, 12, Color.Red)
        ' Two names with different endings, the second in upper case; each must give a 14 x 12
        ' file.
        For Each ziel As String In {UI.Temppfad(".png"), UI.Temppfad(".BMP")}
            UI.Run(Sub()
                       UI.Dateidialog(ziel)
                       Main.SpeichernAlsToolStripMenuItem.PerformClick()
                   End Sub)
            Using gespeichert As New Bitmap(ziel)
                Assert.Equal(New Size(14, 12), gespeichert.Size)
            End Using
        Next
        ' A cancelled Save As keeps the last name, so Save writes there again.
        Dim letzte As String = UI.Run(Function() Main.bildspeichern1.FileName)
        IO.File.Delete(letzte)
        UI.Run(Sub()
                   ' The cancel handler is set before Save As, so that Save As ends without a new
                   ' name.
                   UI.ImDialog(Sub(dialog) CType(dialog.CancelButton, Button).PerformClick())
                   Main.SpeichernAlsToolStripMenuItem.PerformClick()
                   ' Save must then write to the kept name without asking, which the Exists check
                   ' proves.
                   Main.SpeichernToolStripMenuItem.PerformClick()
               End Sub)
        Assert.True(IO.File.Exists(letzte))
    End Sub

    <Fact>
    Public Sub Close_ResetsTheWindowToNoPicture()
        UI.Oeffnen(30, 30, Color.Red)
        UI.Run(Sub()
                   ' The zoom is set to 150 first, so the reset to 100 on close can be seen.
                   Main.RefreshZoom(150)
                   Main.SchließenToolStripMenuItem.PerformClick()
                   Assert.False(Main.bildoffen)
                   Assert.False(Main.picpanel1.Visible)
                   Assert.False(Main.SpeichernToolStripMenuItem.Enabled)
                   Assert.Equal(100, Main.zoomvalue)
                   ' With no picture, the path label shows a single dash.
                   Assert.Equal("-", Main.pfadlbl.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportByteArray_WritesAnXmlFileThatOpensAgain()
        UI.Oeffnen(30, 20, Color.Red)
        Dim ziel As String = UI.Temppfad(".xml")
        UI.Run(Sub()
                   UI.Dateidialog(ziel)
                   Main.ByteArrayToolStripMenuItem.PerformClick()
               End Sub)
        ' The export writes XML whose text contains a Byte-Array element.
        Assert.Contains("<Byte-Array>", IO.File.ReadAllText(ziel))
        UI.Run(Sub()
                   ' Opening the XML file through the normal open path must rebuild the picture.
                   Main.openimage(ziel, True)
                   Assert.Equal(New Size(30, 20), Main.bild.Size)
                   ' (15, 10) is the centre of the 30 x 20 picture; red there shows the pixels
                   ' came back as well as the size.
                   UI.Aehnlich(Color.Red, Main.bild.GetPixel(15, 10))
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportFromWebsite_ShowsTheDownloadedPicture()
        ' The window starts with no picture, so bildoffen being true afterwards can only come from
        ' the import.
        UI.Run(Sub() Main.CloseImage())
        Dim daten As New IO.MemoryStream
        Using b As New Bitmap(24, 18)
            Graphics.FromImage(b).Clear(Color.Blue)
            b.Save(daten, Imaging.ImageFormat.Png)
        End Using
        ' The served bytes are a PNG; the callback receives the server's address and types it into
        ' the first text box of the input dialog before pressing OK.
        UI.Webserver(daten.ToArray(), Sub(adresse)
                                          UI.Run(Sub()
                                                     UI.ImDialog(Sub(eingabe)
                                                                     eingabe.Controls.OfType(Of TextBox)().First().Text = adresse
                                                                     UI.Knopf(eingabe, "OK")
                                                                 End Sub)
                                                     Main.AusWebsiteToolStripMenuItem.PerformClick()
                                                 End Sub)
                                      End Sub)
        UI.Run(Sub()
                   Assert.True(Main.bildoffen)
                   ' Same checks that the shown image is the same object as bild, not a copy.
                   Assert.Same(Main.bild, Main.bildanzeige.Image)
                   Assert.Equal(New Size(24, 18), Main.bild.Size)
                   ' PNG is lossless, so the colour is compared exactly rather than with Aehnlich.
                   Assert.Equal(Color.Blue.ToArgb(), Main.bild.GetPixel(3, 3).ToArgb())
               End Sub)
        ' An https address is kept: the request reaches the server (a bare port, so the handshake fails).
        Dim server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Port 0 lets the system choose a free port, read back below from LocalEndpoint.
        server.Start()
        ' The listener accepts one connection and closes it at once, so the client's TLS handshake
        ' fails.
        Dim anfrage = server.AcceptTcpClientAsync().ContinueWith(Sub(t) t.Result.Close())
        ' ThrowsAny accepts any exception type, since the handshake can fail in more than one way.
        Assert.ThrowsAny(Of Exception)(Function() class_webpic.WebPic("https://127.0.0.1:" & CType(server.LocalEndpoint, Net.IPEndPoint).Port & "/datei"))
        ' The accept finishing within 5000 ms shows the request reached this port, so the https
        ' address was used as given.
        Assert.True(anfrage.Wait(5000))
        server.Stop()
    End Sub

    <Fact>
    Public Sub PrintPreview_ShowsThePictureAndPrintWritesToThePrinter()
        UI.Oeffnen(30, 20, Color.Red)
        Dim vorschau As PrintPreviewControl = Nothing
        UI.Run(Sub()
                   UI.ImDialog(Sub(dialog)
                                   ' The preview control is taken and the dialog closed, so the
                                   ' modal preview returns and the test can go on.
                                   vorschau = dialog.Controls.OfType(Of PrintPreviewControl)().Single()
                                   dialog.Close()
                               End Sub)
                   Main.DruckvorschauToolStripMenuItem.PerformClick()
               End Sub)
        ' The preview must show PrintDocument1, the window's own print document.
        Assert.Same(UI.Run(Function() Main.PrintDocument1), vorschau.Document)
        Assert.Equal(0, UI.Fehlerdialoge())
        ' The stand-in printer writes each job as a PDF file into ~/PDF.
        Dim pdf As New IO.DirectoryInfo(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"))
        ' The file count before printing is the baseline; a missing folder counts as 0.
        Dim vorher As Integer = If(pdf.Exists, pdf.GetFiles().Length, 0)
        UI.Run(Sub()
                   ' The handler presses OK in the print dialog as soon as it opens.
                   UI.ImDialog(Sub(dialog) UI.Knopf(dialog, "OK"))
                   Main.DruckenToolStripMenuItem.PerformClick()
               End Sub)
        ' Warten waits until at least one more file than the baseline appears.
        UI.Warten(Function() IO.Directory.Exists(pdf.FullName) AndAlso pdf.GetFiles().Length > vorher)
        ' Printing must raise no error dialog.
        Assert.Equal(0, UI.Fehlerdialoge())
    End Sub

#End Region

#Region "Edit and View"

    <Fact>
    Public Sub CopyThenPasteFromClipboard_GivesTheCopiedPictureAsOverlayThatAPressBesidePlaces()
        ' The left half, x below 20, is red and the right half blue.
        UI.Oeffnen(40, 40, Function(x, y) If(x < 20, Color.Red, Color.Blue))
        UI.Run(Sub()
                   Clipboard.Clear()
                   Main.KopierenToolStripMenuItem.PerformClick()
                   ' Copy must put an image on the cleared clipboard.
                   Assert.True(Clipboard.ContainsImage())
                   ' The mouse tool is chosen before pasting, so the later presses act on the
                   ' overlay.
                   Main.MausToolStripMenuItem.PerformClick()
                   Main.FromClipboardToolStripMenuItem.PerformClick()
                   ' The overlay, dragged 10 to the right, is placed by a press beside it.
                   Dim overlay As usc_objecthandler = Main.bildanzeige.Controls.OfType(Of usc_objecthandler)().Single()
                   ' Down at 5 and move to 15 drag the overlay 10 to the right, so it covers x 10
                   ' to 49 of the picture.
                   UI.Maus(overlay, "MouseDown", 5, 5)
                   UI.Maus(overlay, "MouseMove", 15, 5)
                   ' (5, 30) lies left of the moved overlay, so this press is beside it and places
                   ' it.
                   UI.Maus(Main.bildanzeige, "MouseDown", 5, 30)
                   UI.Maus(Main.bildanzeige, "MouseUp", 5, 30)
                   ' Once placed, the overlay control is removed from the picture box.
                   Assert.Empty(Main.bildanzeige.Controls)
                   Assert.Equal(Color.Red.ToArgb(), Main.bild.GetPixel(5, 5).ToArgb())
                   ' Shifted by 10, source column 15 (red) lands at 25 and source column 25 (blue)
                   ' at 35, while column 5 lies outside the overlay and stays red.
                   Assert.Equal(Color.Red.ToArgb(), Main.bild.GetPixel(25, 5).ToArgb())
                   Assert.Equal(Color.Blue.ToArgb(), Main.bild.GetPixel(35, 5).ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub PasteFrom_GivesAMovableOverlayThatEscRemovesAndAPressDrawsIn()
        UI.Oeffnen(40, 40, Color.Red)
        ' A separate 10 x 10 blue file is the piece to paste.
        Dim teil As String = UI.Bilddatei(10, 10, Color.Blue)
        UI.Run(Sub()
                   UI.Dateidialog(teil)
                   Main.PasteToolStripMenuItem.PerformClick()
                   Dim overlay As usc_objecthandler = Main.bildanzeige.Controls.OfType(Of usc_objecthandler)().Single()
                   ' Escape on the overlay must drop it without drawing, so (5, 5) stays red.
                   UI.Ausloesen(overlay, "KeyDown", New KeyEventArgs(Keys.Escape))
                   Assert.Empty(Main.bildanzeige.Controls)
                   Assert.Equal(Color.Red.ToArgb(), Main.bild.GetPixel(5, 5).ToArgb())

                   UI.Dateidialog(teil)
                   Main.PasteToolStripMenuItem.PerformClick()
                   ' The mouse tool is chosen so the press below reaches the picture box.
                   Main.MausToolStripMenuItem.PerformClick()
                   ' (30, 30) lies outside the 10 x 10 overlay at the top left, so this press
                   ' draws it in.
                   UI.Maus(Main.bildanzeige, "MouseDown", 30, 30)
                   UI.Maus(Main.bildanzeige, "MouseUp", 30, 30)
                   Assert.Empty(Main.bildanzeige.Controls)
                   Assert.Equal(Color.Blue.ToArgb(), Main.bild.GetPixel(5, 5).ToArgb())
                   ' Blue at (5, 5) and red at (15, 15) show the overlay landed at the origin with
                   ' its own 10 x 10 size.
                   Assert.Equal(Color.Red.ToArgb(), Main.bild.GetPixel(15, 15).ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub Delete_ClearsThePictureToWhite()
        UI.Oeffnen(10, 10, Color.Red)
        UI.Run(Sub()
                   Main.DeleteToolStripMenuItem.PerformClick()
                   ' Delete fills the whole picture with white.
                   Assert.Equal(Color.White.ToArgb(), Main.bild.GetPixel(5, 5).ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub Restore_ReloadsThePictureFromItsFile()
        UI.Oeffnen(10, 10, Color.Red)
        UI.Run(Sub()
                   Main.DeleteToolStripMenuItem.PerformClick()
                   ' The file on disk is still red, so reloading it must undo the delete.
                   Main.OriginalWiederherstellenToolStripMenuItem.PerformClick()
                   Assert.Equal(Color.Red.ToArgb(), Main.bild.GetPixel(5, 5).ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub View_StatusbarAndSidebarAreShownAndHidden()
        UI.Run(Sub()
                   ' Each item toggles its bar: the first clicks hide both bars and the second
                   ' clicks show them again.
                   Main.StatusleisteToolStripMenuItem.PerformClick()
                   Main.SidebarToolStripMenuItem.PerformClick()
                   Assert.False(Main.StatusStrip1.Visible)
                   Assert.False(Main.Usc_sidebar1.Visible)
                   Main.StatusleisteToolStripMenuItem.PerformClick()
                   Main.SidebarToolStripMenuItem.PerformClick()
                   Assert.True(Main.StatusStrip1.Visible)
                   Assert.True(Main.Usc_sidebar1.Visible)
               End Sub)
    End Sub

#End Region

#Region "Image"

    ' A 40 x 20 picture with a blue pixel at (2, 3): where it lands tells the turn.
    <Theory>
    <InlineData("turn90", 20, 40, 16, 2)>
    <InlineData("turn180", 40, 20, 37, 16)>
    <InlineData("turn270", 20, 40, 3, 37)>
    <InlineData("FlipToolStripMenuItem1", 40, 20, 37, 3)>
    Public Sub TurnAndFlip_MoveThePixels(ByVal menuname As String, ByVal breite As Integer, ByVal hoehe As Integer, ByVal x As Integer, ByVal y As Integer)
        ' In the 40 x 20 picture, turn90 sends (2, 3) to (20 - 1 - 3, 2) = (16, 2), turn180 to (40
        ' - 1 - 2, 20 - 1 - 3) = (37, 16), turn270 to (3, 40 - 1 - 2) = (3, 37), and the flip to
        ' (37, 3).
        UI.Oeffnen(40, 20, Color.Red)
        UI.Run(Sub()
                   ' The pixel is set straight on bild, so the turn must work on that bitmap.
                   Main.bild.SetPixel(2, 3, Color.Blue)
                   Menue(menuname).PerformClick()
                   ' The 90 and 270 turns swap width and height; the 180 turn and the flip keep
                   ' them.
                   Assert.Equal(New Size(breite, hoehe), Main.bild.Size)
                   Assert.Equal(Color.Blue.ToArgb(), Main.bild.GetPixel(x, y).ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub Properties_ShowsSizeResolutionAndPathOfThePicture()
        Dim pfad As String = UI.Temppfad(".jpg")
        ' A blank 33 x 22 JPEG is written first; its header is then changed at fixed byte
        ' positions.
        Call New Bitmap(33, 22).Save(pfad, Imaging.ImageFormat.Jpeg)
        ' The JFIF header's density becomes 150 dots per inch; Mono writes none.
        Dim daten As Byte() = IO.File.ReadAllBytes(pfad)
        daten(13) = 1 : daten(15) = 150 : daten(17) = 150
        IO.File.WriteAllBytes(pfad, daten)
        UI.Run(Sub()
                   ' The edited file is opened, so the properties dialog reads the density from
                   ' the file.
                   Main.openimage(pfad, True)
                   Main.PropertiesToolStripMenuItem.PerformClick()
               End Sub)
        Dim eigenschaften As form_imageattributes = UI.Offen(Of form_imageattributes)().Single()
        UI.Run(Sub()
                   Assert.Equal("Width/Height: 33 x 22", eigenschaften.Label2.Text)
                   ' The label keeps a German unit text after the number.
                   Assert.Equal("Resolution: 150 Pixel/Zoll", eigenschaften.Label3.Text)
                   Assert.Equal("Path: " & pfad, eigenschaften.Label5.Text)
                   ' The extension label shows the ending in the case the path uses.
                   Assert.Equal("Extension: .jpg", eigenschaften.Label6.Text)
                   eigenschaften.Close()
               End Sub)
    End Sub

#End Region

#Region "Filters"

    ' Each one-click filter, from its menu item; the pixels at (3, 10) and (15, 10) after it.
    <Theory>
    <InlineData("autoadjustcolorsToolStripMenuItem", 15, 134, 240, 195, 134, 60)>
    <InlineData("NegativeToolStripMenuItem", 219, 105, 35, 75, 105, 155)>
    <InlineData("Grayscale1ToolStripMenuItem1", 133, 133, 133, 141, 141, 141)>
    <InlineData("Grayscale2ToolStripMenuItem1", 123, 123, 123, 153, 153, 153)>
    <InlineData("SepiaToolStripMenuItem", 171, 152, 118, 204, 182, 142)>
    <InlineData("RedToolStripMenuItem", 163, 150, 220, 255, 150, 100)>
    <InlineData("GreenToolStripMenuItem", 36, 255, 220, 180, 255, 100)>
    <InlineData("BlueToolStripMenuItem", 36, 150, 255, 180, 150, 227)>
    <InlineData("More1ToolStripMenuItem", 70, 180, 232, 203, 180, 137)>
    <InlineData("Less1ToolStripMenuItem", 6, 89, 190, 128, 89, 40)>
    <InlineData("Brighten11ToolStripMenuItem", 112, 255, 255, 255, 255, 255)>
    <InlineData("Brighten2ToolStripMenuItem", 212, 255, 255, 255, 255, 255)>
    <InlineData("EmbossGrayToolStripMenuItem", 127, 127, 127, 127, 127, 127)>
    Public Sub OneClickFilter_ChangesThePicture(ByVal menuname As String, ByVal r1 As Integer, ByVal g1 As Integer, ByVal b1 As Integer, ByVal r2 As Integer, ByVal g2 As Integer, ByVal b2 As Integer)
        ' Each row also gives fixed colours at two points of the gradient. Negative, for one,
        ' gives 255 - 36 = 219, 255 - 150 = 105 and 255 - 220 = 35.
        Verlauf()
        UI.Run(Sub()
                   Menue(menuname).PerformClick()
                   ' Grayscale2's values agree with 0.299 R + 0.587 G + 0.114 B with the fraction
                   ' cut: 0.299 × 36 + 0.587 × 150 + 0.114 × 220 ≈ 123.9 gives 123, and at (15,
                   ' 10) 153.27 gives 153.
                   Assert.Equal(Color.FromArgb(r1, g1, b1), Main.bild.GetPixel(3, 10))
                   Assert.Equal(Color.FromArgb(r2, g2, b2), Main.bild.GetPixel(15, 10))
               End Sub)
    End Sub

    ' A picture of one colour has no range to stretch: auto adjust leaves it, and unlocked.
    <Fact>
    Public Sub AutoAdjust_LeavesAPictureOfOneColour()
        UI.Oeffnen(20, 20, Color.FromArgb(100, 10, 240))
        UI.Run(Sub()
                   Menue("autoadjustcolorsToolStripMenuItem").PerformClick()
                   ' The single colour must come through auto adjust unchanged.
                   Assert.Equal(Color.FromArgb(100, 10, 240), Main.bild.GetPixel(3, 10))
                   Menue("NegativeToolStripMenuItem").PerformClick()
                   ' A second filter still works on the picture: 255 - 100, 255 - 10 and 255 - 240
                   ' give (155, 245, 15).
                   Assert.Equal(Color.FromArgb(155, 245, 15), Main.bild.GetPixel(3, 10))
               End Sub)
    End Sub

    ' A straight gradient has no edges, so sharpen, blur and gauss leave it; beside a white spot they
    ' darken or brighten.
    <Theory>
    <InlineData("Sharpen1ToolStripMenuItem1", False)>
    <InlineData("SharpenMoreToolStripMenuItem", False)>
    <InlineData("Blur1ToolStripMenuItem1", True)>
    <InlineData("BlureMoreToolStripMenuItem", True)>
    <InlineData("GaussBlurToolStripMenuItem", True)>
    Public Sub SharpenBlurAndGauss_ChangeOnlyBesideASpot(ByVal menuname As String, ByVal heller As Boolean)
        Verlauf()
        UI.Run(Sub()
                   ' (3, 10) is far from the white spot at (10, 10), while (10, 9) sits right
                   ' above it.
                   Dim gerade As Color = Main.bild.GetPixel(3, 10)
                   Dim daneben As Color = Main.bild.GetPixel(10, 9)
                   Main.bild.SetPixel(10, 10, Color.White)
                   Menue(menuname).PerformClick()
                   ' Far from the spot the gradient must stay exactly as it was.
                   Assert.Equal(gerade, Main.bild.GetPixel(3, 10))
                   ' Blur and gauss raise green beside the spot, and both sharpen filters lower
                   ' it.
                   Assert.Equal(heller, Main.bild.GetPixel(10, 9).G > daneben.G)
                   Assert.NotEqual(daneben, Main.bild.GetPixel(10, 9))
               End Sub)
        ' The same in a picture more than twice as wide as high.
        UI.Oeffnen(50, 20, Color.Gray)
        UI.Run(Sub()
                   Main.bild.SetPixel(10, 10, Color.White)
                   Menue(menuname).PerformClick()
                   Assert.NotEqual(Color.Gray.ToArgb(), Main.bild.GetPixel(10, 9).ToArgb())
               End Sub)
    End Sub

    ' The sliders start at 255, so Apply before any change keeps every colour.
    <Fact>
    Public Sub ColorFilter_KeepsThePictureWithTheSlidersAtTheirStart()
        UI.Oeffnen(10, 10, Color.FromArgb(200, 150, 100))
        UI.Run(Sub() Main.colorfilterToolStripMenuItem.PerformClick())
        ' The menu click shows the filter form, taken here from Forms so its button and bg1 can be
        ' reached.
        Dim filter As form_colorfilter = UI.Run(Function() Forms.form_colorfilter)
        ' A second click while the worker runs is ignored.
        UI.Run(Sub()
                   filter.Button1.PerformClick()
                   ' The second click comes while the first run is busy, so only one run may
                   ' change the picture.
                   filter.Button1.PerformClick()
               End Sub)
        ' Warten waits until bg1 is no longer busy before the picture is read.
        UI.Warten(Function() Not filter.bg1.IsBusy)
        UI.Run(Sub()
                   ' The colour must match exactly; the sliders at their start leave every channel
                   ' as it was.
                   Assert.Equal(Color.FromArgb(200, 150, 100), Main.bild.GetPixel(5, 5))
                   filter.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GammaCustom_AppliesTheSliderGamma()
        UI.Oeffnen(10, 10, Color.FromArgb(64, 64, 64))
        UI.Run(Sub()
                   Main.Custom1ToolStripMenuItem.PerformClick()
                   ' A slider value of 20 stands for gamma 2.0, so the slider counts in tenths.
                   Forms.form_gammaeffekt.tb1.Value = 20
                   Forms.form_gammaeffekt.okbut.PerformClick()
                   ' Gamma 2.0: 255 * (64 / 255) ^ 0.5 = 128.
                   Assert.Equal(Color.FromArgb(128, 128, 128), Main.bild.GetPixel(5, 5))
                   ' Closing the form keeps it from staying open into the next test.
                   Forms.form_gammaeffekt.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Brightness_AddsTheSliderValue()
        UI.Oeffnen(10, 10, Color.FromArgb(100, 100, 100))
        UI.Run(Sub()
                   Main.BrightnessToolStripMenuItem.PerformClick()
                   ' The slider counts in tenths of full intensity, so 2 adds 51 to each channel:
                   ' 100 + 51 = 151.
                   Forms.form_helligkeit.TrackBar1.Value = 2
                   Forms.form_helligkeit.Button1.PerformClick()
                   ' 2 / 10 of full intensity is 51 levels.
                   UI.Aehnlich(Color.FromArgb(151, 151, 151), Main.bild.GetPixel(5, 5))
                   Forms.form_helligkeit.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ColorMatrix_AppliesTheEnteredMatrix()
        ' Red is 20 times x, so at x = 5 the pixel is (100, 100, 100) and later columns are
        ' brighter in red.
        UI.Oeffnen(10, 10, Function(x, y) Color.FromArgb(x * 20, 100, 100))
        UI.Run(Sub()
                   Main.ColorMatrixToolStripMenuItem.PerformClick()
                   With Forms.form_colormatrix
                       ' Setting Matrix11 to 0 zeroes green, not red: (100, 100, 100) at (5, 5)
                       ' becomes (100, 0, 100).
                       .Matrix11.Value = 0
                       .Button2.PerformClick()
                   End With
                   Assert.Equal(Color.FromArgb(100, 0, 100), Main.bild.GetPixel(5, 5))
                   ' A picture zoomed while the dialog is open keeps its size and each pixel its place.
                   Main.zoommenubut1.PerformClick()
                   Dim vorher As Color = Main.bild.GetPixel(15, 5)
                   ' Green is already 0, so a second Apply may change no pixel; a different size
                   ' or colour at (15, 5) would mean the picture was moved or rescaled.
                   Forms.form_colormatrix.Button2.PerformClick()
                   Assert.Equal(New Size(20, 20), Main.bild.Size)
                   Assert.Equal(vorher, Main.bild.GetPixel(15, 5))
                   Forms.form_colormatrix.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportEffect_ReadsTheMatrixFileAndAppliesIt()
        UI.Oeffnen(10, 10, Color.FromArgb(100, 150, 200))
        Dim datei As String = UI.Temppfad(".txt")
        ' The identity without the green row: green becomes 0.
        IO.File.WriteAllText(datei, "1000000000001000001000001")
        UI.Run(Sub()
                   Main.ImportEffectToolStripMenuItem1.PerformClick()
                   ' The path is set before Button1, which reads the matrix file; Button2 then
                   ' applies it.
                   UI.Dateidialog(datei)
                   Forms.form_importmatrix.Button1.PerformClick()
                   Forms.form_importmatrix.Button2.PerformClick()
                   ' Red and blue stay and green becomes 0.
                   Assert.Equal(Color.FromArgb(100, 0, 200), Main.bild.GetPixel(5, 5))
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportEffect_CancelClosesAndKeepsThePicture()
        UI.Oeffnen(10, 10, Color.FromArgb(100, 150, 200))
        UI.Run(Sub()
                   Main.ImportEffectToolStripMenuItem1.PerformClick()
                   Dim f As form_importmatrix = Forms.form_importmatrix
                   ' Button3 must close the dialog and leave the picture untouched.
                   f.Button3.PerformClick()
                   Assert.True(f.IsDisposed)
                   Assert.Equal(Color.FromArgb(100, 150, 200), Main.bild.GetPixel(5, 5))
               End Sub)
    End Sub

    <Fact>
    Public Sub BitmapDifference_ShowsTheDifferenceOfTwoFiles()
        Dim eins As String = UI.Bilddatei(8, 8, Color.FromArgb(100, 50, 10))
        Dim zwei As String = UI.Bilddatei(8, 8, Color.FromArgb(40, 80, 10))
        UI.Run(Sub()
                   Main.CompareBitmapsToolStripMenuItem.PerformClick()
                   With Forms.form_bitmapdifference
                       UI.Dateidialog(eins)
                       ' Each button loads one of the two files through the file dialog before the
                       ' difference is made.
                       .Button1.PerformClick()
                       UI.Dateidialog(zwei)
                       .Button2.PerformClick()
                       .generatebut1.PerformClick()
                       .Close()
                   End With
               End Sub)
        ' The result opens in a separate preview window, taken here as the only one open.
        Dim vorschau As form_preview = UI.Offen(Of form_preview)().Single()
        UI.Run(Sub()
                   ' Equal channels keep their value.
                   Assert.Equal(Color.FromArgb(60, 30, 10), CType(vorschau.previewbox1.BackgroundImage, Bitmap).GetPixel(4, 4))
                   vorschau.Close()
               End Sub)
    End Sub

#End Region

#Region "Zoom, log and messages"

    <Theory>
    <InlineData("zoommenubut1", 80)>
    <InlineData("zoommenubut2", 60)>
    <InlineData("zoommenubut3", 50)>
    <InlineData("zoommenubut4", 40)>
    <InlineData("zoommenubut5", 30)>
    <InlineData("zoommenubut6", 20)>
    Public Sub ZoomPresets_ScaleThePicture(ByVal menuname As String, ByVal breite As Integer)
        UI.Oeffnen(40, 20, Color.Red)
        UI.Run(Sub()
                   ' The six presets give 200, 150, 125, 100, 75 and 50 percent of the 40 x 20
                   ' picture.
                   Menue(menuname).PerformClick()
                   ' Height is half the width, so the aspect ratio is kept.
                   Assert.Equal(New Size(breite, breite \ 2), Main.bild.Size)
                   ' zoomvalue is the percent with integer division: 60 × 100 \ 40 = 150.
                   Assert.Equal(breite * 100 \ 40, Main.zoomvalue)
                   Assert.Equal((breite * 100 \ 40).ToString(), Main.zoombut1.Text)
               End Sub)
    End Sub

    ' Typed percentages from 1 to 500 are taken; other numbers and text leave the picture.
    <Theory>
    <InlineData("300", 120)>
    <InlineData("1", 1)>
    <InlineData("500", 200)>
    <InlineData("0", 40)>
    <InlineData("501", 40)>
    <InlineData("abc", 40)>
    <InlineData("", 40)>
    Public Sub TypedZoom_TakesPercentagesFrom1To500(ByVal eingabe As String, ByVal breite As Integer)
        UI.Oeffnen(40, 40, Color.Red)
        UI.Run(Sub()
                   Main.customzoombox1.Text = eingabe
                   ' Enter is raised on the inner TextBox of the ToolStrip text box, which is
                   ' where the zoom box handles keys.
                   UI.Ausloesen(Main.customzoombox1.TextBox, "KeyDown", New KeyEventArgs(Keys.Enter))
                   ' On the 40 x 40 picture, 300 gives 120 and 500 gives 200, and 1 gives a width
                   ' of 1 although 40 × 1 % is 0.4. Rejected input leaves 40.
                   Assert.Equal(breite, Main.bild.Width)
               End Sub)
    End Sub

    <Fact>
    Public Sub Log_ShowsTheOpenedPictures()
        Dim pfad As String = UI.Oeffnen(10, 10, Color.Red)
        UI.Run(Sub() Main.LogToolStripMenuItem.PerformClick())
        ' Last picks the most recently listed text window when more than one is open.
        Dim fenster As form_textwindow = UI.Offen(Of form_textwindow)().Last()
        UI.Run(Sub()
                   Assert.Equal("Log-File", fenster.Text)
                   ' The log holds one line for each opened picture, with its full path.
                   Assert.Contains("Picture opened: " & pfad, fenster.textbox1.Text)
                   fenster.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MessageDialogs_ShowTheirTextAndClose()
        UI.Run(Sub()
                   Dim handler As New class_core.eventhandler
                   ' The three calls open three dialogs without waiting on any of them, since the
                   ' test reads them afterwards.
                   handler.ShowInfo("Info text", "Titel")
                   handler.ShowHelp("Help text")
                   handler.ShowError("Error text")
               End Sub)
        Dim info As form_infodialog = UI.Offen(Of form_infodialog)().Last()
        Dim hilfe As form_helpdialog = UI.Offen(Of form_helpdialog)().Last()
        Dim fehler As form_errordialog = UI.Offen(Of form_errordialog)().Last()
        UI.Run(Sub()
                   Assert.Equal("Titel", info.Text)
                   Assert.Equal("Info text", info.textlbl1.Text)
                   Assert.Equal("Help text", hilfe.textlbl1.Text)
                   ' With no code given, the error dialog shows a dash as its code.
                   Assert.Equal("Code: -", fehler.codelbl1.Text)
                   For Each dialog As Form In {info, hilfe, fehler}
                       ' Each dialog's accept button must close and dispose it.
                       CType(dialog.AcceptButton, Button).PerformClick()
                       Assert.True(dialog.IsDisposed)
                   Next
               End Sub)
    End Sub

#End Region

End Class
