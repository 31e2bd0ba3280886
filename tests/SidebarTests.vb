' The sidebar (usc_sidebar) of the main window: preview and its menu, histogram, layer list (usc_ebene),
' colour swatch, brighten/darken, brush texture, magnifier and the five clipboard slots.
Public Class SidebarTests

    ''' <summary>
    ''' Opaque grey with all three channels equal to wert, so one number gives both the starting
    ''' picture and the expected levels in the histogram and brighten tests.
    ''' </summary>
    Private Shared Function Grau(ByVal wert As Integer) As Color
        Return Color.FromArgb(wert, wert, wert)
    End Function

#Region "Preview"

    <Fact>
    Public Sub Preview_ShowsThePictureAndEditTakesThePreviewAsThePicture()
        ' The preview must first hold the very same Bitmap object as Main.bild, which Assert.Same
        ' checks by reference.
        UI.Oeffnen(40, 30, Color.Red)
        UI.Run(Sub()
                   With Main.Usc_sidebar1
                       Assert.Same(Main.bild, .vorschaupic.Image)
                       Assert.True(.vorschaubildbearbeiten.Enabled)
                       ' As the magnifier does, the preview shows a section of its own.
                       Dim ausschnitt As New Bitmap(12, 8)
                       Graphics.FromImage(ausschnitt).Clear(Color.Blue)
                       .vorschaupic.Image = ausschnitt
                       ' Editing the preview makes it the picture, so Main.bild takes the
                       ' section's 12×8 size and its blue pixels instead of the 40×30 red
                       ' original.
                       .vorschaubildbearbeiten.PerformClick()
                   End With
                   Assert.Equal(New Size(12, 8), Main.bild.Size)
                   Assert.Equal(Color.Blue.ToArgb(), Main.bild.GetPixel(3, 3).ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewSave_SavesThePreviewThroughTheSaveDialog()
        UI.Oeffnen(40, 30, Color.Green)
        Dim ziel As String = UI.Temppfad(".png")
        UI.Run(Sub()
                   UI.Dateidialog(ziel)
                   Main.Usc_sidebar1.vorschaubildspeichern.PerformClick()
               End Sub)
        ' The file is read back from disk and must keep the full 40×30 size and the green of the
        ' opened picture.
        Using gespeichert As New Bitmap(ziel)
            Assert.Equal(New Size(40, 30), gespeichert.Size)
            Assert.Equal(Color.Green.ToArgb(), gespeichert.GetPixel(5, 5).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub PreviewCopy_PutsThePreviewOnTheClipboardForPaste()
        UI.Oeffnen(40, 30, Color.Red)
        UI.Run(Sub()
                   ' The clipboard is cleared first so ContainsImage can only be true because of
                   ' the copy click.
                   Clipboard.Clear()
                   Main.Usc_sidebar1.vorschaubildzwischenablage.PerformClick()
                   Assert.True(Clipboard.ContainsImage())
                   ' Earlier overlays are removed so Single finds just the one usc_objecthandler
                   ' the paste adds, whose background image must carry the copied red.
                   Main.bildanzeige.Controls.Clear()
                   Main.FromClipboardToolStripMenuItem.PerformClick()
                   Dim overlay As usc_objecthandler = Main.bildanzeige.Controls.OfType(Of usc_objecthandler)().Single()
                   Assert.Equal(Color.Red.ToArgb(), CType(overlay.BackgroundImage, Bitmap).GetPixel(2, 2).ToArgb())
                   ' The overlay is removed again so later tests on the shared main form start
                   ' without it.
                   Main.bildanzeige.Controls.Clear()
               End Sub)
    End Sub

#End Region

    <Fact>
    Public Sub Histogram_DragInTheUpperHalfRaisesTheLevels()
        UI.Oeffnen(60, 40, Grau(100))
        UI.Run(Sub()
                   Dim histogramm As usc_histogram = Main.Usc_sidebar1.Usc_histogram1
                   ' Positions come from the client width so each drag spans a fixed fraction of
                   ' the histogram whatever its size, and y 10 keeps every press and release in
                   ' the upper half.
                   Dim breite As Integer = histogramm.ClientSize.Width
                   ' From the right end to the middle moves the high value from 255 to about 128.
                   UI.Maus(histogramm, "MouseDown", breite - 1, 10)
                   UI.Maus(histogramm, "MouseUp", breite \ 2, 10)
                   ' With the high value near 128, grey 100 stretched by 255 / 128 is about 199,
                   ' and the range 190 to 210 allows for where the middle lands.
                   Assert.InRange(CInt(Main.bild.GetPixel(5, 5).R), 190, 210)
                   ' A second drag, back past the right end, starts again from the picture as it was.
                   UI.Maus(histogramm, "MouseDown", breite \ 2, 10)
                   UI.Maus(histogramm, "MouseUp", breite * 2, 10)
                   ' Past the right end the high value stays at 255, so with the low value at 0
                   ' the levels change nothing and grey 100 comes back exactly.
                   Assert.Equal(Grau(100).ToArgb(), Main.bild.GetPixel(5, 5).ToArgb())
                   ' Past the left end the high value stays one above the low value of 0.
                   UI.Maus(histogramm, "MouseDown", breite \ 2, 10)
                   UI.Maus(histogramm, "MouseUp", -breite, 10)
                   ' With a high value of 1, every grey above it goes to the top, so grey 100
                   ' turns white.
                   Assert.Equal(Color.White.ToArgb(), Main.bild.GetPixel(5, 5).ToArgb())
                   ' A release on a histogram that shows no picture yet does nothing.
                   Using fenster As New Form
                       Dim leer As New usc_histogram
                       fenster.Controls.Add(leer)
                       fenster.Show()
                       ' The new usc_histogram has no picture, and the test passes as long as this
                       ' release does not throw.
                       UI.Maus(leer, "MouseUp", 5, 5)
                   End Using
               End Sub)
        ' Both levels at once: the low one still goes to 0 and the high one to 255.
        Dim bild As New Bitmap(2, 1)
        bild.SetPixel(0, 0, Grau(55))
        bild.SetPixel(1, 0, Grau(200))
        ' EditHist is called directly on a two-pixel bitmap, and the pixels lying exactly on the
        ' low and high values must reach the ends 0 and 255.
        clsGrafics.EditHist(bild, New HistCorr With {.LowValue = 55, .HighValue = 200})
        Assert.Equal(Grau(0).ToArgb(), bild.GetPixel(0, 0).ToArgb())
        Assert.Equal(Grau(255).ToArgb(), bild.GetPixel(1, 0).ToArgb())
    End Sub

#Region "Layers"

    <Fact>
    Public Sub Layers_ListEachOpenedPictureAndAClickSelectsOne()
        ' The picture is closed first so the layer list holds only the three pictures opened next,
        ' in opening order.
        UI.Run(Sub() Main.CloseImage())
        Dim pfade As String() = {UI.Oeffnen(20, 20, Color.Red), UI.Oeffnen(20, 20, Color.Green), UI.Oeffnen(20, 20, Color.Blue)}
        UI.Run(Sub()
                   Dim ebenen As List(Of usc_ebene) = Main.Usc_sidebar1.ebenenpanel1.Controls.OfType(Of usc_ebene)().ToList()
                   ' Each layer's label shows the file name of its path, in the order the pictures
                   ' were opened.
                   Assert.Equal(pfade.Select(Function(p) IO.Path.GetFileName(p)), ebenen.Select(Function(e) e.ebenenlbl.Text))
                   Assert.Equal(New Point(0, 110), ebenen(2).Location)
                   Assert.NotEqual(ebenen(1).BackColor, ebenen(0).BackColor)
                   ' The second layer, clicked on its name, becomes the selected one and takes the mark.
                   UI.Ausloesen(ebenen(1).ebenenlbl, "Click", EventArgs.Empty)
                   ' Main.selectedlayer counts from one, so the second layer in the list gives 2.
                   Assert.Equal(2, Main.selectedlayer)
                   ' After the click, the two unselected layers share one back colour and only the
                   ' selected one differs.
                   Assert.Equal(ebenen(0).BackColor, ebenen(2).BackColor)
                   Assert.NotEqual(ebenen(0).BackColor, ebenen(1).BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub Close_AfterSeveralOpens_LeavesTheLayerListEmpty()
        UI.Oeffnen(20, 20, Color.Red)
        UI.Oeffnen(20, 20, Color.Green)
        UI.Oeffnen(20, 20, Color.Blue)
        UI.Run(Sub()
                   ' After three opens, closing must remove every usc_ebene from the panel and set
                   ' the layer count back to 0, not just drop the last picture.
                   Main.SchließenToolStripMenuItem.PerformClick()
                   Assert.Empty(Main.Usc_sidebar1.ebenenpanel1.Controls)
                   Assert.Equal(0, Main.ebenenanzahl)
               End Sub)
    End Sub

#End Region

#Region "Colour, brighten, texture, magnifier"

    <Fact>
    Public Sub ColorSwatch_ClickPicksTheDrawingColour()
        UI.Oeffnen(20, 20, Color.White)
        UI.Run(Sub()
                   ImDialog(Sub(dialog)
                                ' The dialog's colour is set before OK is pressed, and the swatch
                                ' must then show it as its back colour.
                                Main.Usc_sidebar1.farbdialog1.Color = Color.Blue
                                Knopf(dialog, "OK")
                            End Sub)
                   UI.Ausloesen(Main.Usc_sidebar1.colorpic1, "Click", EventArgs.Empty)
                   Assert.Equal(Color.Blue.ToArgb(), Main.Usc_sidebar1.colorpic1.BackColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub ColorSwatch_CancelKeepsTheColour()
        UI.Oeffnen(20, 20, Color.White)
        UI.Run(Sub()
                   Main.Usc_sidebar1.colorpic1.BackColor = Color.Red
                   ImDialog(Sub(dialog)
                                Main.Usc_sidebar1.farbdialog1.Color = Color.Blue
                                ' Cancel must leave the swatch on the red set just before, even
                                ' though the dialog holds blue.
                                Knopf(dialog, "Cancel")
                            End Sub)
                   UI.Ausloesen(Main.Usc_sidebar1.colorpic1, "Click", EventArgs.Empty)
                   Assert.Equal(Color.Red.ToArgb(), Main.Usc_sidebar1.colorpic1.BackColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub Brighten_UsesTheSidebarSizeAndFactor()
        UI.Oeffnen(60, 60, Grau(100))
        UI.Run(Sub()
                   With Main.Usc_sidebar1
                       Main.BrightenToolStripMenuItem.PerformClick()
                       .hellgroesse1.Value = 4
                       ' Setting TrackBar.Value in code raises ValueChanged but not Scroll, so
                       ' Scroll is raised by hand to pass the size and the factor on.
                       UI.Ausloesen(.hellgroesse1, "Scroll", EventArgs.Empty)
                       .hellfaktor1.Value = 40
                       UI.Ausloesen(.hellfaktor1, "Scroll", EventArgs.Empty)
                   End With
                   ' Main.zeichnakt is cleared before and after the single press, so this shared
                   ' flag is off both when the brighten starts and for later tests.
                   Main.zeichnakt = False
                   UI.Maus(Main.bildanzeige, "MouseDown", 30, 30)
                   Main.zeichnakt = False
                   ' Size 4 at x 30 covers x 28 to 32.
                   Assert.Equal(Grau(140).ToArgb(), Main.bild.GetPixel(32, 30).ToArgb())
                   ' Factor 40 raises grey 100 to 140 inside the area, while x 33, one pixel past
                   ' it, must keep 100.
                   Assert.Equal(Grau(100).ToArgb(), Main.bild.GetPixel(33, 30).ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub Texture_ShownForThePaintbrushAndAClickSetsIt()
        UI.Oeffnen(20, 20, Color.White)
        UI.Run(Sub()
                   With Main.Usc_sidebar1
                       Main.PinselToolStripMenuItem.PerformClick()
                       Assert.True(.texturpanel1.Visible)
                       ' pinseltextur is cleared first so the NotNull check can only pass through
                       ' the click on textur1.
                       Main.pinseltextur = Nothing
                       UI.Ausloesen(.textur1, "Click", EventArgs.Empty)
                       Assert.NotNull(Main.pinseltextur)
                       Main.MausToolStripMenuItem.PerformClick()
                       Assert.False(.texturpanel1.Visible)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub Magnifier_ShowsItsFactorControlAndThePreviewTakesThatSize()
        UI.Oeffnen(60, 60, Color.Red)
        UI.Run(Sub()
                   With Main.Usc_sidebar1
                       Main.LupeToolStripMenuItem.PerformClick()
                       Assert.True(.lupepanel1.Visible)
                       .lupefaktor1.Value = 20
                       ' The factor reaches the magnifier only through this Scroll event, and the
                       ' move that follows, with no button held, fills the preview with a 20×20
                       ' square.
                       UI.Ausloesen(.lupefaktor1, "Scroll", EventArgs.Empty)
                       UI.Maus(Main.bildanzeige, "MouseMove", 30, 30, MouseButtons.None)
                       Assert.Equal(New Size(20, 20), .vorschaupic.Image.Size)
                       Main.MausToolStripMenuItem.PerformClick()
                       Assert.False(.lupepanel1.Visible)
                   End With
               End Sub)
    End Sub

#End Region

#Region "Slots"

    <Fact>
    Public Sub Slot_KeepsACopyAndAClickGivesItBack()
        ' Each pixel gets its own colour, and at the far corner x 29 and y 19 give 232 and 228,
        ' still inside 0 to 255.
        Dim farbe = Function(x As Integer, y As Integer) Color.FromArgb(x * 8, y * 12, 200)
        UI.Oeffnen(30, 20, farbe)
        UI.Run(Sub()
                   ' The slot keeps a copy taken before the negative, so the click on slot1 must
                   ' bring back every original pixel and leave no overlay on the picture box.
                   Main.Slot1ToolStripMenuItem1.PerformClick()
                   Main.NegativeToolStripMenuItem.PerformClick()
                   UI.Ausloesen(Main.Usc_sidebar1.slot1, "Click", EventArgs.Empty)
                   Assert.Empty(Main.bildanzeige.Controls)
                   For y As Integer = 0 To 19
                       For x As Integer = 0 To 29
                           Assert.Equal(farbe(x, y).ToArgb(), Main.bild.GetPixel(x, y).ToArgb())
                       Next
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Slot_OnlyNumbersOneToFiveAreSlots()
        UI.Oeffnen(20, 20, Color.Red)
        UI.Run(Sub()
                   With Main.Usc_sidebar1
                       ' All five slots are emptied first, so any image found afterwards comes
                       ' from bildhinzufuegen.
                       Dim plaetze As PictureBox() = {.slot1, .slot2, .slot3, .slot4, .slot5}
                       For Each platz As PictureBox In plaetze
                           platz.Image = Nothing
                       Next
                       .bildhinzufuegen(0, Main.bild)
                       .bildhinzufuegen(6, Main.bild)
                       ' Numbers 0 and 6, just outside 1 to 5, must fill no slot, and 5 must fill
                       ' only slot5.
                       Assert.All(plaetze, Sub(platz) Assert.Null(platz.Image))
                       .bildhinzufuegen(5, Main.bild)
                       Assert.NotNull(.slot5.Image)
                       Assert.Null(.slot4.Image)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub Slot_ClickOnAnEmptySlotKeepsThePicture()
        UI.Oeffnen(20, 20, Color.Red)
        UI.Run(Sub()
                   ' With slot4 empty, the click must keep the very same Bitmap object in
                   ' Main.bild.
                   Main.Usc_sidebar1.slot4.Image = Nothing
                   Dim vorher As Bitmap = Main.bild
                   UI.Ausloesen(Main.Usc_sidebar1.slot4, "Click", EventArgs.Empty)
                   Assert.Same(vorher, Main.bild)
               End Sub)
    End Sub

#End Region

End Class
