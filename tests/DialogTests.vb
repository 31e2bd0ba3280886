Imports System.Drawing.Imaging

' The colour and image dialogs, each opened from its menu item on the main window's picture.
Public Class DialogTests

    ''' <summary>
    ''' Each channel may be off by one from the expected value, which allows for rounding in the
    ''' filters' arithmetic. For example, an expected 86 accepts 85, 86 or 87.
    ''' </summary>
    Private Shared Sub Gleich(ByVal r As Integer, ByVal g As Integer, ByVal b As Integer, ByVal farbe As Color)
        Assert.InRange(farbe.R, r - 1, r + 1)
        Assert.InRange(farbe.G, g - 1, g + 1)
        Assert.InRange(farbe.B, b - 1, b + 1)
    End Sub

    <Fact>
    Public Sub ColorFilter_ClampsTheChannelsInItsWorker()
        UI.Oeffnen(20, 10, Color.FromArgb(200, 150, 100))
        ' The form is returned from the lambda so the later steps can still reach it after the
        ' wait, which happens outside UI.Run.
        Dim f As form_colorfilter = UI.Run(Function()
                                               Main.colorfilterToolStripMenuItem.PerformClick()
                                               Forms.form_colorfilter.trackrot.Value = 120
                                               ' Setting TrackBar.Value in code does not raise
                                               ' Scroll, so the event is raised by hand for the
                                               ' form's handler to take up the new red limit.
                                               UI.Ausloesen(Forms.form_colorfilter.trackrot, "Scroll", EventArgs.Empty)
                                               Forms.form_colorfilter.Button1.PerformClick()
                                               Return Forms.form_colorfilter
                                           End Function)
        ' bg1 does its work in the background, so the pixels are read only after it reports that
        ' it is no longer busy.
        UI.Warten(Function() Not f.bg1.IsBusy)
        UI.Run(Sub()
                   ' A red limit of 120 caps the red 200. Green 150 and blue 100 lie below their
                   ' limits and come through unchanged.
                   Gleich(120, 150, 100, Main.bild.GetPixel(3, 3))
                   ' A Maximum below the channels caps them too.
                   f.TrackBar1.Value = 110
                   UI.Ausloesen(f.TrackBar1, "Scroll", EventArgs.Empty)
                   f.Button1.PerformClick()
               End Sub)
        UI.Warten(Function() Not f.bg1.IsBusy)
        UI.Run(Sub()
                   ' The Maximum of 110 now also caps the green 150, while the blue 100 stays
                   ' below every limit.
                   Gleich(110, 110, 100, Main.bild.GetPixel(3, 3))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Contrast_SpreadsTheLevelsAroundTheMiddle()
        UI.Oeffnen(20, 10, Color.FromArgb(100, 100, 100))
        UI.Run(Sub()
                   ' No worker is involved here, so the pixel is checked straight after Button1
                   ' inside the same UI.Run.
                   Main.ContrastToolStripMenuItem1.PerformClick()
                   Forms.form_kontrast.TrackBar1.Value = 50
                   Forms.form_kontrast.Button1.PerformClick()
                   ' (100 - 128) * 1.5 + 128 = 86
                   Gleich(86, 86, 86, Main.bild.GetPixel(3, 3))
                   Forms.form_kontrast.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HslFilter_TurnsTheHue()
        UI.Oeffnen(20, 10, Color.Red)
        UI.Run(Sub()
                   ' Red sits at hue 0, so a turn of 120 degrees lands on pure green, with
                   ' saturation and lightness kept.
                   Main.HSLFilterToolStripMenuItem.PerformClick()
                   Forms.form_hslfilter.TrackBar1.Value = 120
                   Forms.form_hslfilter.Button1.PerformClick()
                   Gleich(0, 255, 0, Main.bild.GetPixel(3, 3))
                   Forms.form_hslfilter.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ColorBalance_ShiftsEachChannelWithinTheByteRange()
        UI.Oeffnen(20, 10, Color.FromArgb(100, 100, 100))
        UI.Run(Sub()
                   ' Each track bar is added to its channel and the sum is clamped. Red gives 100
                   ' + 50 = 150, green gives 100 + 200 = 300 → 255, and blue gives 100 − 160 = −60
                   ' → 0. Clamping leaves no rounding, so the comparison is exact.
                   Main.ColorBalanceToolStripMenuItem.PerformClick()
                   Forms.form_colorbalance.TrackBar1.Value = 50
                   Forms.form_colorbalance.TrackBar2.Value = 200
                   Forms.form_colorbalance.TrackBar3.Value = -160
                   Forms.form_colorbalance.Button1.PerformClick()
                   Assert.Equal(Color.FromArgb(150, 255, 0).ToArgb(), Main.bild.GetPixel(3, 3).ToArgb())
                   Forms.form_colorbalance.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ExchangeColor_ReplacesOnlyTheTopLeftColour()
        UI.Oeffnen(20, 10, Color.Red)
        UI.Run(Sub()
                   Main.bild.SetPixel(5, 5, Color.Lime)
                   ' The colour found at 0,0 (red) is swapped for PictureBox2's BackColor. The
                   ' lime pixel differs from it and has to stay as it is.
                   Main.changecolorToolStripMenuItem.PerformClick()
                   Forms.form_farbetauschen.PictureBox2.BackColor = Color.Blue
                   Forms.form_farbetauschen.Button1.PerformClick()
                   Assert.Equal(Color.Blue.ToArgb(), Main.bild.GetPixel(0, 0).ToArgb())
                   Assert.Equal(Color.Lime.ToArgb(), Main.bild.GetPixel(5, 5).ToArgb())
                   Forms.form_farbetauschen.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Resize_SetsSizeAndResolutionAndCloses()
        UI.Oeffnen(40, 30, Color.Red)
        UI.Run(Sub()
                   Main.ResizeToolStripMenuItem.PerformClick()
                   Dim f As form_resize = Forms.form_resize
                   ' The width field starts at the picture's own width of 40.
                   Assert.Equal(40D, f.widthvalue1.Value)
                   f.widthvalue1.Value = 20
                   f.heightvalue1.Value = 10
                   f.resolutionvalue.Value = 72
                   f.Button1.PerformClick()
                   Assert.Equal(New Size(20, 10), Main.bild.Size)
                   Assert.Equal(72.0F, Main.bild.HorizontalResolution)
                   ' After applying, the form is expected to be disposed rather than left open.
                   Assert.True(f.IsDisposed)
                   ' A picture larger than the fields' first maximum shows its size in every field.
                   Main.openimage(UI.Bilddatei(2000, 1200, Color.Red), True)
                   Main.ResizeToolStripMenuItem.PerformClick()
                   ' A NumericUpDown throws when its Value is set above its Maximum. Reading 1200
                   ' here shows that the field accepted the picture's height.
                   Assert.Equal(1200D, Forms.form_resize.heightvalue1.Value)
                   Forms.form_resize.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Linear_SkewsHorizontallyThenVertically()
        UI.Oeffnen(40, 20, Color.Red)
        UI.Run(Sub()
                   ' A 45 degree angle has a tangent of 1. Skewing a 40×20 picture horizontally
                   ' therefore widens it by 20, to 60.
                   Main.LinearToolStripMenuItem.PerformClick()
                   Forms.form_linear.winkelvalue.Value = 45
                   Forms.form_linear.Button1.PerformClick()
                   ' The top edge moves 20 to the right; the corner it leaves is transparent.
                   Assert.Equal(New Size(60, 20), Main.bild.Size)
                   Assert.Equal(0, Main.bild.GetPixel(0, 0).A)
                   ' Row 2 is shifted by about 18, so its red pixels span roughly x = 18 to 58,
                   ' and x = 40 falls inside that range.
                   Assert.Equal(255, Main.bild.GetPixel(40, 2).R)
                   Forms.form_linear.RadioButton2.Checked = True
                   Forms.form_linear.Button1.PerformClick()
                   ' The vertical skew acts on the now 60-wide picture: its height grows by 60 ×
                   ' tan 45° = 60, so 20 becomes 80.
                   Assert.Equal(New Size(60, 80), Main.bild.Size)
                   Forms.form_linear.Close()
               End Sub)
    End Sub

    ' Starts 3D Transform with the given settings and waits for its worker.
    Private Shared Function Transformieren(ByVal einstellen As Action(Of form_transform)) As form_transform
        ' The settings are applied inside UI.Run together with opening the form. Only the wait for
        ' bg1 runs outside it, and the form is returned so the caller can check it and close it.
        Dim f As form_transform = UI.Run(Function()
                                             Main.DTransformToolStripMenuItem.PerformClick()
                                             einstellen(Forms.form_transform)
                                             Return Forms.form_transform
                                         End Function)
        UI.Warten(Function() Not f.bg1.IsBusy)
        Return f
    End Function

    <Fact>
    Public Sub Transform_RotatesThePicture()
        UI.Oeffnen(40, 20, Color.Red)
        Dim f As form_transform = Transformieren(Sub(t)
                                                     ' A turn of 90 degrees swaps the sides of the 40×20
                                                     ' picture.
                                                     t.winkelvalue.Value = 90
                                                     t.Button1.PerformClick()
                                                 End Sub)
        UI.Run(Sub()
                   ' cos 90° in doubles is not exactly 0, and the size is rounded up, so one extra
                   ' pixel is allowed on each side.
                   Assert.InRange(Main.bild.Width, 20, 21)
                   Assert.InRange(Main.bild.Height, 40, 41)
                   ' Button1 is expected to be enabled again once the worker is done.
                   Assert.True(f.Button1.Enabled)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Transform_StretchesAndMovesCorners()
        UI.Oeffnen(40, 20, Color.Red)
        Dim f As form_transform = Transformieren(Sub(t)
                                                     ' Ratios of 2 and 1.5 turn 40×20 into 80×30.
                                                     t.RadioButton2.Checked = True
                                                     t.xratiovalue.Value = 2
                                                     t.yratiovalue.Value = 1.5D
                                                     t.Button1.PerformClick()
                                                 End Sub)
        UI.Run(Sub()
                   Assert.Equal(New Size(80, 30), Main.bild.Size)
                   f.Close()
               End Sub)
        ' The corners start as the picture's; the bottom left one is moved down and left.
        f = Transformieren(Sub(t)
                           ' The corners run top left, top right, bottom right, bottom left. x1 is
                           ' the top right corner's x, which is the stretched width of 80.
                           Assert.Equal(80D, t.x1value.Value)
                           t.RadioButton3.Checked = True
                           ' The corners become (0,0), (80,0), (80,30) and (−10,50). Their x span
                           ' from −10 to 80 is 90 and their y span from 0 to 50 is 50, which gives
                           ' 90×50.
                           t.x3value.Value = -10
                           t.y3value.Value = 50
                           t.Button1.PerformClick()
                       End Sub)
        UI.Run(Sub()
                   Assert.Equal(New Size(90, 50), Main.bild.Size)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Transform_CancelKeepsThePicture()
        UI.Oeffnen(200, 200, Color.Red)
        Dim vorher As Bitmap = UI.Run(Function() Main.bild)
        Dim f As form_transform = Transformieren(Sub(t)
                                                     ' Button4 is clicked straight after Button1 while
                                                     ' the worker runs. The same Bitmap object must
                                                     ' remain in Main.bild, and Button1 must be usable
                                                     ' again.
                                                     t.Button1.PerformClick()
                                                     t.Button4.PerformClick()
                                                 End Sub)
        UI.Run(Sub()
                   Assert.Same(vorher, Main.bild)
                   Assert.True(f.Button1.Enabled)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ImageToAscii_ShowsAndSavesTheText()
        ' The first block black, the rest grey 100.
        UI.Oeffnen(30, 20, Function(x, y) If(x < 10, Color.Black, Color.FromArgb(100, 100, 100)))
        Dim datei As String = UI.Temppfad(".txt")
        UI.Run(Sub()
                   Main.ImageASCIIToolStripMenuItem.PerformClick()
                   Dim f As form_picascii = Forms.form_picascii
                   ' 3 columns and 2 rows over 30×20 give blocks of 10×10. The first column covers
                   ' the black stripe at x < 10.
                   f.columnsvalue.Value = 3
                   f.rowsvalue.Value = 2
                   f.Button1.PerformClick()
                   ' Blocks of 10 by 10 pixels; black is the last character, grey 100 character 15.
                   Assert.Equal("Mss" & vbCrLf & "Mss" & vbCrLf, f.TextBox1.Text)
                   ' Button2 is expected to be enabled once there is text to save.
                   Assert.True(f.Button2.Enabled)
                   ' What the save dialog does when the user confirms a file name.
                   f.SaveFileDialog1.FileName = datei
                   ' FileDialog's protected OnFileOk raises FileOk without showing the dialog, so
                   ' the form's handler writes the file to the name just set.
                   GetType(FileDialog).GetMethod("OnFileOk", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.SaveFileDialog1, {New ComponentModel.CancelEventArgs()})
                   f.Close()
               End Sub)
        ' The file is read after the form is closed, and its contents must match the text box
        ' exactly.
        Assert.Equal("Mss" & vbCrLf & "Mss" & vbCrLf, IO.File.ReadAllText(datei))
    End Sub
End Class

' The rules of the shared code the dialogs rest on.
Public Class DialogRuleTests

    ''' <summary>
    ''' Builds a 4×4 picture of one colour at 96 dpi. SetPixel throws on indexed formats, so only
    ''' direct-colour formats are passed in.
    ''' </summary>
    Private Shared Function Bild(ByVal farbe As Color, Optional ByVal format As PixelFormat = PixelFormat.Format32bppArgb) As Bitmap
        Dim b As New Bitmap(4, 4, format)
        b.SetResolution(96, 96)
        For y As Integer = 0 To 3
            For x As Integer = 0 To 3
                b.SetPixel(x, y, farbe)
            Next
        Next
        Return b
    End Function

    <Fact>
    Public Sub HslColor_ConvertsBothWays()
        Dim rot As HslColor = HslColor.FromRgb(Color.Red)
        ' H is a fraction of a full turn, so red lies at 0.
        Assert.Equal(0.0, rot.H)
        Assert.Equal(1.0, rot.S)
        Assert.Equal(0.5, rot.L)
        ' A red maximum with blue above green wraps below 0 to the end of the turn.
        Assert.Equal(11 / 12.0, HslColor.FromRgb(1, 0, 0.5).H, 6)
        Dim farbe As Color = Color.FromArgb(200, 100, 50)
        Assert.Equal(farbe.ToArgb(), HslColor.ToRgb(HslColor.FromRgb(farbe)).ToArgb())
    End Sub

    <Fact>
    Public Sub HslFilter_WrapsHueAndIgnoresOutOfRangeValues()
        Dim filter As New HSLFilter
        filter.Hue = -30
        ' The hue wraps modulo 360: −30 becomes 330, and 725 − 720 gives 5.
        Assert.Equal(330.0, filter.Hue)
        filter.Hue = 725
        Assert.Equal(5.0, filter.Hue)
        filter.Saturation = 40
        ' The value of 150 is out of range and is ignored, so the earlier 40 remains.
        filter.Saturation = 150
        Assert.Equal(40.0, filter.Saturation)
    End Sub

    <Fact>
    Public Sub HslFilter_ReturnsANewPictureOnlyForRgbFormats()
        Dim filter As New HSLFilter
        Dim rgb As Bitmap = Bild(Color.FromArgb(200, 100, 50), PixelFormat.Format24bppRgb)
        Dim neu As Bitmap = filter.ExecuteFilter(rgb)
        ' A 24-bit input yields a different Bitmap object.
        Assert.NotSame(rgb, neu)
        ' No shift gives every pixel back as it was.
        Assert.Equal(Color.FromArgb(200, 100, 50).ToArgb(), neu.GetPixel(1, 1).ToArgb())
        filter.Lightness = 100
        ' The default format of Bild is 32-bit ARGB. Full lightness added to black gives the
        ' middle grey 127.
        Assert.Equal(Color.FromArgb(127, 127, 127).ToArgb(), CType(filter.ExecuteFilter(Bild(Color.Black)), Bitmap).GetPixel(1, 1).ToArgb())
        Dim palette As New Bitmap(4, 4, PixelFormat.Format8bppIndexed)
        ' An indexed picture comes back as the very same object.
        Assert.Same(palette, filter.ExecuteFilter(palette))
    End Sub

    <Fact>
    Public Sub ColorLevel_ClampsEachChannelAndMakesItOpaque()
        Dim b As Bitmap = Bild(Color.FromArgb(128, 10, 250, 100))
        ' Each channel is clamped to 20..200: red 10 → 20, green 250 → 200, blue 100 stays. Alpha
        ' 128 becomes 255, and the work happens in place on b.
        Dim ergebnis As Bitmap = New class_colorlevel().ImageColorLevel(b, 20, 200, 20, 200, 20, 200)
        Assert.Same(b, ergebnis)
        Assert.Equal(Color.FromArgb(255, 20, 200, 100).ToArgb(), b.GetPixel(2, 3).ToArgb())
    End Sub

    <Fact>
    Public Sub FastPixel_UnlockWithoutWritingDropsTheChanges()
        Dim b As Bitmap = Bild(Color.Red)
        Dim pixel As New class_FastPixel(b)
        pixel.Lock()
        pixel.SetPixel(1, 2, Color.Blue)
        ' While the picture is locked, GetPixel reads the changed buffer.
        Assert.Equal(Color.Blue.ToArgb(), pixel.GetPixel(1, 2).ToArgb())
        ' Unlock(False) leaves the bitmap as it was before Lock.
        pixel.Unlock(False)
        Assert.Equal(Color.Red.ToArgb(), b.GetPixel(1, 2).ToArgb())
    End Sub

    <Fact>
    Public Sub CreateTransform_MovesTheCornersToZeroAndRoundsTheSizeUp()
        Dim x() As Double = {-3.5, 4.2, 4.2, -3.5}
        Dim y() As Double = {1, 1, 6, 6}
        ' The corners are shifted in place so their minimum is 0. x runs from −3.5 to 4.2, a span
        ' of 7.7, rounded up to 8; y runs from 1 to 6, a span of 5.
        Dim ergebnis As Bitmap = ModAaform.CreateTransform(Bild(Color.Red), x, y, Nothing, Color.Transparent)
        Assert.Equal(New Size(8, 5), ergebnis.Size)
        Assert.Equal(7.7, x(1), 6)
        Assert.Equal(0.0, y(0))
        ' Three corners instead of four give Nothing.
        Assert.Null(ModAaform.CreateTransform(Bild(Color.Red), {0.0, 1.0, 2.0}, {0.0, 1.0, 2.0}, Nothing, Color.Transparent))
    End Sub

    <Fact>
    Public Sub Transform_ReportsEachColumnAndStopsWhenTheCallBackSaysSo()
        Dim berichte As New List(Of Double)
        Dim ziel As Bitmap = Bild(Color.Blue)
        Dim x() As Double = {0, 4, 4, 0}
        Dim y() As Double = {0, 0, 4, 4}
        Assert.True(ModAaform.Transform(Bild(Color.Red), ziel, x, y, Function(p)
                                                                         berichte.Add(p)
                                                                         Return False
                                                                     End Function))
        ' Progress is reported once per destination column: 1/4, 2/4, 3/4 and 4/4 for the 4-wide
        ' picture. A callback that returns False lets the work go on.
        Assert.Equal({0.25, 0.5, 0.75, 1.0}, berichte.ToArray())
        Assert.Equal(Color.Red.ToArgb(), ziel.GetPixel(2, 2).ToArgb())
        ziel = Bild(Color.Blue)
        ' A callback that returns True stops the work and makes Transform return False. Pixel 2,2
        ' staying blue shows that column 2 was never drawn.
        Assert.False(ModAaform.Transform(Bild(Color.Red), ziel, x, y, Function(p) True))
        Assert.Equal(Color.Blue.ToArgb(), ziel.GetPixel(2, 2).ToArgb())
        ' Corners away from 0,0 cover the destination pixels there.
        Assert.True(ModAaform.Transform(Bild(Color.Red), ziel, {1.0, 3, 3, 1}, {1.0, 1, 3, 3}, Nothing))
        Assert.Equal(Color.Red.ToArgb(), ziel.GetPixel(1, 1).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), ziel.GetPixel(0, 0).ToArgb())
        ' Without SetAlpha a quarter covered pixel is blended over the opaque blue.
        ziel = Bild(Color.Blue)
        Assert.True(ModAaform.Transform(Bild(Color.Red), ziel, {0.0, 2.25, 2.25, 0}, {0.0, 0, 2, 2}, Nothing, False))
        ' Column 2 is a quarter covered (2.25 − 2). Red gives 255 × 0.25 = 63.75 → 64 and blue
        ' gives 255 × 0.75 = 191.25 → 191.
        Assert.Equal(Color.FromArgb(64, 0, 191).ToArgb(), ziel.GetPixel(2, 0).ToArgb())
    End Sub

    <Fact>
    Public Sub Picture2AscII_BlanksIndicesUpToTheThreshold()
        Dim ascii As New class_Picture2AscII
        ascii.Load(Bild(Color.FromArgb(100, 100, 100)))
        ' Grey 100 maps to character index 15, which is 's'. A threshold of 14 leaves it, while 15
        ' turns it into a blank.
        ascii.Convert2AscII(1, 1, 14)
        Assert.Equal("s", ascii.Lines(0))
        ascii.Convert2AscII(1, 1, 15)
        Assert.Equal(" ", ascii.Lines(0))
    End Sub
End Class
