Imports System.Reflection

''' <summary>
''' Language changes through the menu items, form_selectlang and Main's Load event, which reads
''' My.Settings.language, where 1 is German and 0 English.
''' </summary>
Public Class LanguageTests
    ' Every test leaves the program in English, the designer's texts.
    Private Sub PruefeSprache(ByVal datei As String, ByVal oeffnen As String, ByVal maus As String, ByVal stift As String)
        ' Three menu items and penbut1 sample whether the whole window changed language.
        Assert.Equal(datei, Main.DateiToolStripMenuItem.Text)
        Assert.Equal(oeffnen, Main.ÖffnenToolStripMenuItem.Text)
        Assert.Equal(maus, Main.MausToolStripMenuItem.Text)
        Assert.Equal(stift, Main.penbut1.Text)
    End Sub

    <Fact>
    Public Sub LanguageMenu_SwitchesTheTextsAndKeepsTheChoice()
        UI.Run(Sub()
                   Main.DeutschToolStripMenuItem.PerformClick()
                   PruefeSprache("Datei", "Öffnen", "Maus", "Stift")
                   ' The choice is stored in My.Settings.language at once.
                   Assert.Equal(1, My.Settings.language)
                   Main.EnglishToolStripMenuItem.PerformClick()
                   PruefeSprache("File", "Open", "Cursor", "Pencil")
                   Assert.Equal(0, My.Settings.language)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectLang_SetsTheChosenLanguageAndCloses()
        UI.Run(Sub()
                   Dim wahl As New form_selectlang
                   wahl.Show()
                   ' The dialog is driven by ComboBox1's text, not by an index.
                   wahl.ComboBox1.Text = "Deutsch"
                   wahl.Button1.PerformClick()
                   PruefeSprache("Datei", "Öffnen", "Maus", "Stift")
                   ' On a known language the dialog disposes itself, so a new instance is needed
                   ' for English.
                   Assert.True(wahl.IsDisposed)
                   wahl = New form_selectlang
                   wahl.Show()
                   wahl.ComboBox1.Text = "English"
                   wahl.Button1.PerformClick()
                   PruefeSprache("File", "Open", "Cursor", "Pencil")
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectLang_OtherTextKeepsTheDialogOpenWithAMessage()
        ' Info dialogs already open are counted first, so only the one this test causes is
        ' measured.
        Dim vorher As Integer = UI.Offen(Of form_infodialog)().Count
        UI.Run(Sub()
                   Dim wahl As New form_selectlang
                   wahl.Show()
                   wahl.ComboBox1.Text = "Klingonisch"
                   wahl.Button1.PerformClick()
                   ' Text naming no language keeps the dialog visible and adds one info dialog.
                   Assert.True(wahl.Visible)
                   wahl.Close()
               End Sub)
        Dim meldungen As List(Of form_infodialog) = UI.Offen(Of form_infodialog)()
        Assert.Equal(vorher + 1, meldungen.Count)
        ' Every info dialog found is closed, including any opened before the test.
        UI.Run(Sub() meldungen.ForEach(Sub(f) f.Close()))
    End Sub

    <Fact>
    Public Sub Start_ReadsTheLanguageSetting()
        UI.Run(Sub()
                   My.Settings.language = 1
                   ' Raising Load again runs the start-up code without restarting, so it reads the
                   ' changed setting.
                   UI.Ausloesen(Main, "Load", EventArgs.Empty)
                   PruefeSprache("Datei", "Öffnen", "Maus", "Stift")
                   ' Set back to 0 so setting and texts end in English.
                   My.Settings.language = 0
                   UI.Ausloesen(Main, "Load", EventArgs.Empty)
                   PruefeSprache("File", "Open", "Cursor", "Pencil")
               End Sub)
    End Sub
End Class

''' <summary>
''' Drawing settings, console, About, Thanks and Help, each reached through Main's menu.
''' </summary>
Public Class ExtraDialogTests
    <Fact>
    Public Sub AntiAliasing_ChoiceReachesGrafikAtOnceAndStays()
        UI.Oeffnen(20, 20, Color.White)
        UI.Run(Sub()
                   Main.DrawingToolStripMenuItem.PerformClick()
                   Dim einst As form_zeichneneinst = Forms.form_zeichneneinst
                   Assert.Equal("AntiAlias", einst.ComboBox1.Text)
                   einst.ComboBox1.SelectedItem = "None"
                   einst.okbut.PerformClick()
                   ' The choice reaches Main.grafik as soon as OK is pressed, and the dialog is
                   ' disposed.
                   Assert.Equal(Drawing2D.SmoothingMode.None, Main.grafik.SmoothingMode)
                   Assert.True(einst.IsDisposed)
                   ' After bildupdate with the same picture, grafik still reports None, so the
                   ' mode survives that call.
                   Main.bildupdate(Main.bild, True)
                   Assert.Equal(Drawing2D.SmoothingMode.None, Main.grafik.SmoothingMode)
                   ' grafikmodus is reset to AntiAlias for later tests.
                   Main.grafikmodus = Drawing2D.SmoothingMode.AntiAlias
               End Sub)
    End Sub

    ''' <summary>
    ''' Types a command as a user would: the text goes into eingabebox and Enter is raised as
    ''' KeyDown on it.
    ''' </summary>
    Private Sub Eingeben(ByVal konsole As form_console, ByVal befehl As String)
        konsole.eingabebox.Text = befehl
        UI.Ausloesen(konsole.eingabebox, "KeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    <Fact>
    Public Sub Console_RunsTheMenuCommandOfTheTypedName()
        UI.Run(Sub()
                   Main.ConsoleToolStripMenuItem.PerformClick()
                   Dim konsole As form_console = Forms.form_console
                   Eingeben(konsole, "help")
                   ' help lists names one per line, so Statusbar is checked as a whole line
                   ' between newlines, and the input box is emptied afterwards.
                   Assert.Contains(vbNewLine & "Statusbar" & vbNewLine, konsole.ausgabebox.Text)
                   Assert.Equal("", konsole.eingabebox.Text)
                   ' Lower-case statusbar hides the strip and Statusbar shows it again, so names
                   ' match regardless of case and the command toggles.
                   Eingeben(konsole, "statusbar")
                   Assert.False(Main.StatusStrip1.Visible)
                   Eingeben(konsole, "Statusbar")
                   Assert.True(Main.StatusStrip1.Visible)
                   konsole.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Console_UnknownNameRunsNothingAndSaysSo()
        UI.Run(Sub()
                   Main.ConsoleToolStripMenuItem.PerformClick()
                   Dim konsole As form_console = Forms.form_console
                   ' An unknown name is echoed after Unknown command, and the status strip stays
                   ' as it was.
                   Eingeben(konsole, "Statusleiste")
                   Assert.Contains("Unknown command: Statusleiste", konsole.ausgabebox.Text)
                   Assert.True(Main.StatusStrip1.Visible)
                   konsole.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub About_ShowsNameAndVersion()
        UI.Run(Sub() Main.AboutToolStripMenuItem.PerformClick())
        Dim ueber As form_ueber = UI.Offen(Of form_ueber)().Single()
        UI.Run(Sub()
                   ' Name and version are taken from the assembly's own product attribute and
                   ' version, so the test holds whatever those values are.
                   Assert.Equal(GetType(form_mainform).Assembly.GetCustomAttribute(Of AssemblyProductAttribute)().Product, ueber.namelbl.Text)
                   Assert.Equal("Version " & GetType(form_mainform).Assembly.GetName().Version.ToString, ueber.versionlbl.Text)
                   ueber.okbut.PerformClick()
               End Sub)
        ' OK leaves no form_ueber open.
        Assert.Empty(UI.Offen(Of form_ueber)())
    End Sub

    <Fact>
    Public Sub Thanks_ShowsTheThanksText()
        UI.Run(Sub() Main.ThanksToolStripMenuItem.PerformClick())
        Dim danke As form_thanks = UI.Offen(Of form_thanks)().Single()
        UI.Run(Sub()
                   Assert.StartsWith("Thanks", danke.Label1.Text)
                   danke.okbut.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpWindow_ShowsTheTextOfTheChosenTopic()
        UI.Run(Sub()
                   Main.Help1ToolStripMenuItem1.PerformClick()
                   Dim hilfe As form_hilfefenster = Forms.form_hilfefenster
                   Assert.StartsWith("Foto Editor opens pictures", hilfe.hilfetextbox1.Text)
                   ' Children 0 and 1 of Nodes(1).Nodes(0) carry the New Image and Open texts, and
                   ' selecting a node updates hilfetextbox1 at once.
                   hilfe.TreeView1.SelectedNode = hilfe.TreeView1.Nodes(1).Nodes(0).Nodes(0)
                   Assert.StartsWith("File > New > Image", hilfe.hilfetextbox1.Text)
                   hilfe.TreeView1.SelectedNode = hilfe.TreeView1.Nodes(1).Nodes(0).Nodes(1)
                   Assert.StartsWith("File > Open", hilfe.hilfetextbox1.Text)
                   hilfe.Close()
               End Sub)
    End Sub
End Class

' The parts no menu reaches, run as a caller would.
Public Class UnreachedPartTests
    ' Also when the server sends no content length.
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub ClassUpdate_DownloadsTheLinkIntoTheFile(ByVal ohneLaenge As Boolean)
        ' The bytes include 0 and 250, so the file is compared byte for byte, not as text.
        Dim daten As Byte() = {1, 2, 3, 250, 0, 42}
        Dim ziel As String = IO.Path.GetTempFileName()
        ' The download runs on updatethread; Start then Join waits for it, so erfolgreich is read
        ' only once it has finished.
        UI.Webserver(daten, Sub(adresse)
                                Dim update As New class_core.class_update(adresse, ziel)
                                update.updatethread.Start()
                                update.updatethread.Join()
                                Assert.True(update.erfolgreich)
                            End Sub, ohneLaenge)
        Assert.Equal(daten, IO.File.ReadAllBytes(ziel))
    End Sub

    <Fact>
    Public Sub ClassUpdate_UnreachableLinkIsNoSuccess()
        Dim ziel As String = UI.Temppfad("")
        ' Port 1 on the local machine serves as an address that cannot be reached, so the download
        ' fails and the target path must not exist afterwards.
        Dim update As New class_core.class_update("http://127.0.0.1:1/neu.bin", ziel)
        update.updatethread.Start()
        update.updatethread.Join()
        Assert.False(update.erfolgreich)
        Assert.False(IO.File.Exists(ziel))
    End Sub

    <Fact>
    Public Sub Grey_WeighsRed77AndBlue28Of256()
        Dim bild As New Bitmap(2, 1)
        bild.SetPixel(0, 0, Color.Red)
        bild.SetPixel(1, 0, Color.Blue)
        ' Grey works on bild itself, so the asserts read the same bitmap: pure red becomes 77 and
        ' pure blue 28 in every channel.
        Call New class_core.effecthandler().Grey(bild)
        Assert.Equal(Color.FromArgb(77, 77, 77).ToArgb(), bild.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.FromArgb(28, 28, 28).ToArgb(), bild.GetPixel(1, 0).ToArgb())
    End Sub

    <Fact>
    Public Sub PixelFormatChange_GivesThePictureInTheNewFormat()
        Dim bild As New Bitmap(2, 1)
        bild.SetPixel(1, 0, Color.FromArgb(200, 100, 50))
        ' The result is a separate bitmap, and the pixel at 1,0 keeps its colour in the 24-bit
        ' format.
        Dim neu As Bitmap = New class_core.effecthandler().PixelFormatChange(bild, Imaging.PixelFormat.Format24bppRgb)
        Assert.Equal(Imaging.PixelFormat.Format24bppRgb, neu.PixelFormat)
        Assert.Equal(Color.FromArgb(200, 100, 50).ToArgb(), neu.GetPixel(1, 0).ToArgb())
    End Sub

    <Fact>
    Public Sub SelectiveGrayScale_KeepsTheChosenHueAndGreysTheRest()
        Dim bild As New Bitmap(2, 1)
        bild.SetPixel(0, 0, Color.Red)
        bild.SetPixel(1, 0, Color.Blue)
        ' With saturation and lightness tolerances at 1, only hue separates the two pixels: red
        ' stays and blue turns to 28 grey.
        Dim filter As IFilter = New SelectiveGrayScaleFilter With {.UnchangedColor = Color.Red, .HueTolerance = 0.1, .SaturationTolerance = 1, .LightnessTolerance = 1}
        Dim ergebnis As Bitmap = filter.ExecuteFilter(bild)
        Assert.Equal(Color.Red.ToArgb(), ergebnis.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.FromArgb(28, 28, 28).ToArgb(), ergebnis.GetPixel(1, 0).ToArgb())
        ' ExecuteFilter returns a new bitmap and leaves the source's blue pixel as it was.
        Assert.Equal(Color.Blue.ToArgb(), bild.GetPixel(1, 0).ToArgb())
    End Sub

    <Fact>
    Public Sub ShowHist_DraggingTheHighLevelLeftBrightensThePicture()
        Dim bild As New Bitmap(2, 1)
        bild.SetPixel(0, 0, Color.FromArgb(100, 100, 100))
        bild.SetPixel(1, 0, Color.FromArgb(200, 200, 200))
        UI.Run(Sub()
                   Dim hist As New form_showhistogram
                   ' ShowHist works on the bitmap it is given, so after the drag the asserts read
                   ' the changes in bild.
                   hist.ShowHist(bild)
                   ' The levels are dragged on the histogram control that fills the window.
                   Dim breite As Integer = hist.Usc_histogram1.ClientSize.Width
                   UI.Maus(hist.Usc_histogram1, "MouseDown", breite - 10, 5)
                   UI.Maus(hist.Usc_histogram1, "MouseUp", breite - 10 - breite * 100 \ 256, 5)
                   hist.Close()
               End Sub)
        ' With the high level near 155, grey 100 stretches to about 100 * 255 / 155 ≈ 164, and 200
        ' lies above it and becomes white.
        Assert.InRange(bild.GetPixel(0, 0).R, 150, 180)
        Assert.Equal(Color.White.ToArgb(), bild.GetPixel(1, 0).ToArgb())
    End Sub

    <Fact>
    Public Sub ShowHist_LevelsDraggedOnTheWindowStayApartAndStartFromThePicture()
        Dim bild As New Bitmap(1, 1)
        bild.SetPixel(0, 0, Color.FromArgb(100, 100, 100))
        UI.Run(Sub()
                   Dim hist As New form_showhistogram
                   hist.ShowHist(bild)
                   ' Past either end; the lower half drags the low level, the upper half the high level.
                   Dim weit As Integer = hist.ClientSize.Width * 2, unten As Integer = hist.ClientSize.Height - 1
                   Dim ziehen = Sub(y As Integer, bis As Integer)
                                    UI.Maus(hist, "MouseDown", 0, y)
                                    UI.Maus(hist, "MouseUp", bis, y)
                                End Sub
                   ' The low level to the right end, then the high level to the left end: they stay one apart.
                   ziehen(unten, weit)
                   ziehen(1, -weit)
                   ' The low level stops at 254 below the high 255, and the high level dragged
                   ' left is held at 255, so 100 falls below the low level and turns black.
                   Assert.Equal(Color.Black.ToArgb(), bild.GetPixel(0, 0).ToArgb())
                   ' The low level back to the left end gives the picture back as it was.
                   ziehen(unten, -weit)
                   ' Levels 0 and 255 map each value to itself, so 100 returns: the levels act on
                   ' the picture as given, not on the black result.
                   Assert.Equal(Color.FromArgb(100, 100, 100).ToArgb(), bild.GetPixel(0, 0).ToArgb())
                   ziehen(1, -weit)
                   ziehen(unten, weit)
                   ' The high level dragged left stops at 1, above the low 0, and the low level
                   ' cannot pass it, so 100 lies above the high level and turns white.
                   Assert.Equal(Color.White.ToArgb(), bild.GetPixel(0, 0).ToArgb())
                   hist.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PicPanel_DrawsRulersAndRedrawsThemAfterResize()
        UI.Run(Sub()
                   Dim fenster As New Form
                   Dim panel As New usc_picpanel1
                   fenster.Controls.Add(panel)
                   fenster.Show()
                   ' The horizontal ruler is a bitmap of PictureBox1's own size. The long tick at
                   ' x 25 reaches row 4, while x 5 is transparent there and black at row 10.
                   Dim lineal As Bitmap = panel.PictureBox1.Image
                   Assert.Equal(panel.PictureBox1.Size, lineal.Size)
                   Assert.Equal(Color.Black.ToArgb(), lineal.GetPixel(25, 4).ToArgb())
                   Assert.Equal(0, lineal.GetPixel(5, 4).A)
                   Assert.Equal(Color.Black.ToArgb(), lineal.GetPixel(5, 10).ToArgb())
                   ' The vertical ruler has its long ticks at 25, 50, 75 too, whatever the width.
                   Dim senkrecht As Bitmap = panel.PictureBox2.Image
                   Assert.Equal(Color.Black.ToArgb(), senkrecht.GetPixel(4, 25).ToArgb())
                   ' At the top of the vertical ruler, and at 10, there is no long tick.
                   Assert.Equal(0, senkrecht.GetPixel(4, 0).A)
                   Assert.Equal(0, senkrecht.GetPixel(4, 10).A)
                   Dim breite As Integer = lineal.Width
                   panel.Width += 100
                   ' Widening the panel must draw a new ruler at the new width, not keep the old
                   ' bitmap.
                   Assert.Equal(panel.PictureBox1.Width, panel.PictureBox1.Image.Width)
                   Assert.True(panel.PictureBox1.Image.Width > breite)
                   ' A MouseMove on Panel1 runs its handler once while the window is shown.
                   UI.Maus(panel.Panel1, "MouseMove", 30, 40)
                   fenster.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GetHistogram_CountsEachChannelAndLeavesThePicture()
        Dim bild As New Bitmap(2, 1)
        bild.SetPixel(0, 0, Color.Blue)
        ' Blue with alpha 100.
        bild.SetPixel(1, 0, Color.FromArgb(100, 0, 0, 255))
        ' Both pixels count in blue 255 and red 0 whatever their alpha, and the picture keeps its
        ' alpha of 100.
        Dim h As Histogram = clsGrafics.GetHistogram(bild)
        Assert.Equal(2L, h.HistBlue(255))
        Assert.Equal(2L, h.HistRed(0))
        ' Grey weighs blue 28 of 256.
        Assert.Equal(2L, h.HistGrey(28))
        Assert.Equal(100, bild.GetPixel(1, 0).A)
    End Sub

    <Fact>
    Public Sub BrightNessAndContrast_ShiftAndSpreadTheLevels()
        Dim bild As New Bitmap(3, 1)
        bild.SetPixel(0, 0, Color.FromArgb(10, 10, 10))
        bild.SetPixel(1, 0, Color.FromArgb(230, 230, 230))
        bild.SetPixel(2, 0, Color.FromArgb(60, 60, 60))
        ' Brightness 40 adds 40 to each channel: 10 becomes 50, and 230 + 40 would pass 255, so it
        ' is held at white.
        clsGrafics.BrightNess(bild, 40)
        Assert.Equal(Color.FromArgb(50, 50, 50).ToArgb(), bild.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.White.ToArgb(), bild.GetPixel(1, 0).ToArgb())
        ' Contrast works on the brightened values: 50 falls to black and 100 (60 + 40) to 72.
        clsGrafics.Contrast(bild, 30)
        Assert.Equal(Color.Black.ToArgb(), bild.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.FromArgb(72, 72, 72).ToArgb(), bild.GetPixel(2, 0).ToArgb())
    End Sub
End Class
