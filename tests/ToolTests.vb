' The drawing tools: each test chooses its tool by its menu item or tool-strip button, drives the
' picture box's mouse handlers and reads the pixels of Main.bild.
Public Class ToolTests
    ''' <summary>
    ''' Every picture here starts yellow, so a pixel still near yellow was left untouched by the
    ''' tool.
    ''' </summary>
    Private Shared ReadOnly Gelb As Color = Color.Yellow

    ' True when the pixel is within 70 of the colour in each channel (drawing may be antialiased).
    ' Call inside UI.Run.
    Private Shared Function Ist(ByVal x As Integer, ByVal y As Integer, ByVal farbe As Color) As Boolean
        Dim c As Color = Main.bild.GetPixel(x, y)
        ' Yellow (255, 255, 0) and blue (0, 0, 255) differ by 255 in each channel, so one pixel
        ' can never pass as both.
        Return Math.Abs(CInt(c.R) - farbe.R) < 70 And Math.Abs(CInt(c.G) - farbe.G) < 70 And Math.Abs(CInt(c.B) - farbe.B) < 70
    End Function

    ' Press, move and release through the picture box's own events; inside UI.Run.
    Private Shared Sub Ziehen(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        UI.Maus(Main.bildanzeige, "MouseDown", x1, y1)
        UI.Maus(Main.bildanzeige, "MouseMove", x2, y2)
        UI.Maus(Main.bildanzeige, "MouseUp", x2, y2)
    End Sub

    ' A drag with the real mouse of the X display (xdotool): the main form's MouseMove draws and
    ' measures only while Control.MouseButtons is Left.
    Private Shared Sub Echtziehen(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        ' xdotool moves the real pointer in screen pixels, so both ends are first converted from
        ' picture-box coordinates.
        Dim a As Point = UI.Run(Function() Main.bildanzeige.PointToScreen(New Point(x1, y1)))
        Dim b As Point = UI.Run(Function() Main.bildanzeige.PointToScreen(New Point(x2, y2)))
        ' The pointer presses at a, passes the midpoint, for example (35, 10) on the way from (10,
        ' 10) to (60, 10), then reaches b and releases, pausing 0.1 s between steps, and finally
        ' moves off to a fixed point away from the drag.
        Process.Start("xdotool", $"mousemove {a.X} {a.Y} sleep 0.1 mousedown 1 sleep 0.1 mousemove {(a.X + b.X) \ 2} {(a.Y + b.Y) \ 2} sleep 0.1 mousemove {b.X} {b.Y} sleep 0.1 mouseup 1 sleep 0.1 mousemove 1270 1010").WaitForExit()
        ' The sleep and DoEvents let the queued real mouse messages reach the form's handlers
        ' before any pixel is read.
        Threading.Thread.Sleep(300)
        UI.Run(Sub() Application.DoEvents())
    End Sub

    Private Shared Sub Farbe(ByVal farbe As Color, ByVal breite As Integer)
        UI.Run(Sub()
                   ' The tools take their colour from the swatch's back colour and their width
                   ' from we_gr1, so both are set before a drag.
                   Main.Usc_sidebar1.colorpic1.BackColor = farbe
                   Main.Usc_sidebar1.we_gr1.Value = breite
               End Sub)
    End Sub

    <Fact>
    Public Sub Cursor_ChangesNothing()
        UI.Oeffnen(100, 80, Gelb)
        UI.Run(Sub()
                   Main.LinieToolStripMenuItem.PerformClick()
                   ' The line tool is chosen and then the cursor tool, so the drag that follows
                   ' must not draw a line.
                   Main.MausToolStripMenuItem.PerformClick()
                   Ziehen(10, 40, 90, 40)
                   Assert.True(Ist(50, 40, Gelb))
               End Sub)
    End Sub

    <Fact>
    Public Sub Pen_DrawsEachStrokeFromItsOwnPress()
        UI.Oeffnen(100, 80, Gelb)
        Farbe(Color.Blue, 3)
        UI.Run(Sub() Main.penbut1.PerformClick())
        Echtziehen(10, 10, 60, 10)
        Echtziehen(10, 50, 60, 50)
        UI.Run(Sub()
                   Assert.True(Ist(35, 10, Color.Blue))
                   Assert.True(Ist(35, 50, Color.Blue))
                   ' Without the end of the first stroke the second would start at (60, 10).
                   For y = 20 To 40
                       For x = 0 To 99
                           ' The band from y 20 to 40 lies between the strokes, and a joining line
                           ' from (60, 10) to (10, 50) would cross it.
                           Assert.True(Ist(x, y, Gelb))
                       Next
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Measure_DrawsOnTheScreenOnly()
        UI.Oeffnen(100, 80, Gelb)
        UI.Run(Sub()
                   Main.ToolStripMenuItem3.PerformClick()
                   UI.Maus(Main.bildanzeige, "MouseDown", 10, 40)
                   UI.Maus(Main.bildanzeige, "MouseMove", 90, 40)
                   Using schirm As New Bitmap(100, 80)
                       Using g As Graphics = Graphics.FromImage(schirm)
                           ' CopyFromScreen reads what is on screen at the picture box's origin,
                           ' so the red measuring line must show there while the button is still
                           ' down.
                           g.CopyFromScreen(Main.bildanzeige.PointToScreen(Point.Empty), Point.Empty, schirm.Size)
                       End Using
                       Dim c As Color = schirm.GetPixel(50, 40)
                       Assert.True(c.R > 200 And c.G < 80 And c.B < 80, c.ToString)
                   End Using
                   UI.Maus(Main.bildanzeige, "MouseUp", 90, 40)
                   ' After the release, the picture itself must still be yellow in the middle of
                   ' the line.
                   Assert.True(Ist(50, 40, Gelb))
               End Sub)
    End Sub

    <Fact>
    Public Sub Line_DrawsWithTheSidebarColourAndWidth()
        UI.Oeffnen(100, 80, Gelb)
        Farbe(Color.Blue, 5)
        UI.Run(Sub()
                   Main.LinieToolStripMenuItem.PerformClick()
                   Ziehen(10, 40, 90, 40)
                   ' A width-5 pen centred on y 40 covers y 41 as well, while y 30 lies well
                   ' outside it.
                   Assert.True(Ist(50, 40, Color.Blue))
                   Assert.True(Ist(50, 41, Color.Blue))
                   Assert.True(Ist(50, 30, Gelb))
               End Sub)
    End Sub

    <Fact>
    Public Sub Rectangle_DrawsTheOutline()
        UI.Oeffnen(100, 80, Gelb)
        Farbe(Color.Blue, 3)
        UI.Run(Sub()
                   Main.rectbut1.PerformClick()
                   Ziehen(20, 20, 70, 60)
                   ' The drag spans x 20 to 70 and y 20 to 60, so (20, 40) lies on the left edge,
                   ' (45, 60) on the bottom edge and (45, 40) at the unfilled centre.
                   Assert.True(Ist(20, 40, Color.Blue))
                   Assert.True(Ist(45, 60, Color.Blue))
                   Assert.True(Ist(45, 40, Gelb))
               End Sub)
    End Sub

    <Fact>
    Public Sub GradientRectangle_DraggedUpAndLeft_FillsFromTheColourToWhite()
        UI.Oeffnen(100, 80, Gelb)
        Farbe(Color.Blue, 1)
        UI.Run(Sub()
                   Main.RechteckMitVerlaufToolStripMenuItem.PerformClick()
                   ' Dragged from (90, 70) to (10, 10), the rectangle still spans x 10 to 90: blue
                   ' at the left, white at the right, and halfway (128, 128, 255), the mix of (0,
                   ' 0, 255) and white.
                   Ziehen(90, 70, 10, 10)
                   Assert.True(Ist(12, 40, Color.Blue))
                   Assert.True(Ist(87, 40, Color.White))
                   Assert.True(Ist(50, 40, Color.FromArgb(128, 128, 255)))
                   Assert.True(Ist(5, 5, Gelb))
               End Sub)
    End Sub

    <Fact>
    Public Sub Circle_DrawsTheOutline()
        UI.Oeffnen(100, 80, Gelb)
        Farbe(Color.Blue, 3)
        UI.Run(Sub()
                   Main.circlebut1.PerformClick()
                   ' The box from (20, 10) to (80, 70) gives a circle of radius 30 around (50,
                   ' 40), so (50, 10) is its top, (20, 40) its left, and (23, 13), about 38 from
                   ' the centre, lies outside it in the corner.
                   Ziehen(20, 10, 80, 70)
                   Assert.True(Ist(50, 10, Color.Blue))
                   Assert.True(Ist(20, 40, Color.Blue))
                   Assert.True(Ist(50, 40, Gelb))
                   Assert.True(Ist(23, 13, Gelb))
               End Sub)
    End Sub

    <Fact>
    Public Sub GradientCircle_FillsTheEllipseOnly()
        UI.Oeffnen(100, 80, Gelb)
        Farbe(Color.Blue, 1)
        UI.Run(Sub()
                   Main.circlebut2.PerformClick()
                   ' With the centre at (50, 40), (15, 40) lies just inside the left end of the
                   ' ellipse and takes the colour, while the corner (12, 12) lies outside it.
                   Ziehen(10, 10, 90, 70)
                   Assert.True(Ist(15, 40, Color.Blue))
                   Assert.True(Ist(50, 40, Color.FromArgb(128, 128, 255)))
                   Assert.True(Ist(12, 12, Gelb))
               End Sub)
    End Sub

    <Fact>
    Public Sub GradientRectangle_ClickWithoutDrag_DrawsNothing()
        UI.Oeffnen(100, 80, Gelb)
        UI.Run(Sub()
                   Main.rectbut2.PerformClick()
                   ' Press and release at one point give a zero-size rectangle, and the pixel must
                   ' stay yellow.
                   Ziehen(30, 30, 30, 30)
                   Assert.True(Ist(30, 30, Gelb))
               End Sub)
    End Sub

    <Fact>
    Public Sub Mark_ShowsThePartAsOverlayAndLeavesThePicture()
        UI.Oeffnen(100, 80, Gelb)
        UI.Run(Sub()
                   Main.bild.SetPixel(25, 25, Color.Red)
                   Main.markbut1.PerformClick()
               End Sub)
        Echtziehen(20, 20, 50, 40)
        UI.Run(Sub()
                   ' The mark adds exactly one control, whose bounds 20, 20, 30×20 follow from the
                   ' drag, and whose image pixel (5, 5) is picture pixel (25, 25).
                   Assert.Equal(1, Main.bildanzeige.Controls.Count)
                   Dim teil As Control = Main.bildanzeige.Controls(0)
                   Assert.Equal(New Rectangle(20, 20, 30, 20), teil.Bounds)
                   Assert.Equal(Color.Red.ToArgb(), CType(teil.BackgroundImage, Bitmap).GetPixel(5, 5).ToArgb())
                   Assert.True(Ist(25, 25, Color.Red))
                   ' The overlay is removed so it does not carry into the next test.
                   Main.bildanzeige.Controls.Clear()
               End Sub)
    End Sub

    <Fact>
    Public Sub Cut_ClearsThePartAndTheNextPressDrawsItBackWhereItWasMoved()
        UI.Oeffnen(100, 80, Gelb)
        UI.Run(Sub()
                   Main.bild.SetPixel(25, 25, Color.Red)
                   Main.AusschneidenToolStripMenuItem.PerformClick()
               End Sub)
        ' Dragged up and to the left: the same part as from (20, 20) to (50, 40).
        Echtziehen(50, 40, 20, 20)
        UI.Run(Sub()
                   ' The cut area turns white in the picture: (25, 25) loses its red and (45, 35)
                   ' its yellow.
                   Assert.True(Ist(25, 25, Color.White))
                   Assert.True(Ist(45, 35, Color.White))
                   Dim teil As Control = Main.bildanzeige.Controls(0)
                   Assert.Equal(New Rectangle(20, 20, 30, 20), teil.Bounds)
                   ' After the overlay is moved to (60, 50), a press elsewhere draws the part back
                   ' there, so the red at offset (5, 5) lands at (65, 55) and the overlay is
                   ' removed.
                   teil.Location = New Point(60, 50)
                   UI.Maus(Main.bildanzeige, "MouseDown", 5, 5)
                   UI.Maus(Main.bildanzeige, "MouseUp", 5, 5)
                   Assert.Equal(0, Main.bildanzeige.Controls.Count)
                   Assert.True(Ist(65, 55, Color.Red))
                   ' The place the part was cut from stays white, so the part is not also drawn
                   ' back where it came from.
                   Assert.True(Ist(25, 25, Color.White))
               End Sub)
    End Sub

    <Fact>
    Public Sub Cut_DraggedPastTheEdge_TakesOnlyThePartInsideThePicture()
        UI.Oeffnen(100, 80, Gelb)
        UI.Run(Sub() Main.cutbut1.PerformClick())
        Echtziehen(30, 25, -15, -10)
        UI.Run(Sub()
                   ' The drag from (30, 25) to (-15, -10) is clipped to the picture, giving x 0 to
                   ' 30 and y 0 to 25, or 30×25 pixels.
                   Assert.Equal(New Rectangle(0, 0, 30, 25), Main.bildanzeige.Controls(0).Bounds)
                   Assert.True(Ist(0, 0, Color.White))
                   Assert.True(Ist(29, 24, Color.White))
                   ' (29, 24) is the last cut pixel and turns white, while (31, 26), just beyond
                   ' it, keeps yellow.
                   Assert.True(Ist(31, 26, Gelb))
                   Main.bildanzeige.Controls.Clear()
               End Sub)
    End Sub

    <Fact>
    Public Sub Paintbrush_DrawsTheTextureOnEachPress()
        UI.Oeffnen(100, 80, Gelb)
        UI.Run(Sub()
                   ' The texture panel's brush, a plain black square.
                   UI.Ausloesen(Main.Usc_sidebar1.textur1, "Click", EventArgs.Empty)
                   Main.PinselToolStripMenuItem.PerformClick()
                   UI.Maus(Main.bildanzeige, "MouseDown", 30, 30)
                   ' Each press paints the texture once at its point, and since the presses are
                   ' separate nothing may be painted between them at (50, 40).
                   UI.Maus(Main.bildanzeige, "MouseUp", 30, 30)
                   UI.Maus(Main.bildanzeige, "MouseDown", 70, 50)
                   UI.Maus(Main.bildanzeige, "MouseUp", 70, 50)
                   Assert.True(Ist(30, 30, Color.Black))
                   Assert.True(Ist(70, 50, Color.Black))
                   Assert.True(Ist(50, 40, Gelb))
               End Sub)
    End Sub

    <Fact>
    Public Sub Pipette_PicksTheColourAtTheEdgeAndKeepsItOutside()
        UI.Oeffnen(100, 80, Gelb)
        UI.Run(Sub()
                   ' (99, 79) is the last pixel of the 100×80 picture, and the press at (100, 80),
                   ' one past it, must keep red as the colour.
                   Main.bild.SetPixel(99, 79, Color.Red)
                   Main.pimpettebut1.PerformClick()
                   UI.Maus(Main.bildanzeige, "MouseDown", 99, 79)
                   UI.Maus(Main.bildanzeige, "MouseUp", 99, 79)
                   Assert.Equal(Color.Red.ToArgb(), Main.Usc_sidebar1.colorpic1.BackColor.ToArgb())
                   UI.Maus(Main.bildanzeige, "MouseDown", 100, 80)
                   UI.Maus(Main.bildanzeige, "MouseUp", 100, 80)
                   Assert.Equal(Color.Red.ToArgb(), Main.Usc_sidebar1.colorpic1.BackColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub Fill_FillsAgainOnTheNextPress()
        UI.Oeffnen(100, 80, Gelb)
        Farbe(Color.Blue, 1)
        UI.Run(Sub()
                   Main.fillbut1.PerformClick()
                   UI.Maus(Main.bildanzeige, "MouseDown", 50, 40)
                   UI.Maus(Main.bildanzeige, "MouseUp", 50, 40)
                   ' The first press fills the whole yellow area, reaching the far corner (99,
                   ' 79).
                   Assert.True(Ist(99, 79, Color.Blue))
                   Main.Usc_sidebar1.colorpic1.BackColor = Color.Green
                   UI.Maus(Main.bildanzeige, "MouseDown", 50, 40)
                   UI.Maus(Main.bildanzeige, "MouseUp", 50, 40)
                   ' The second press at the same point starts on blue and fills that area green,
                   ' reaching the opposite corner.
                   Assert.True(Ist(0, 0, Color.Green))
               End Sub)
    End Sub

    <Fact>
    Public Sub Magnifier_ShowsTheSquareAroundTheCursor()
        UI.Oeffnen(100, 80, Gelb)
        UI.Run(Sub()
                   Main.bild.SetPixel(50, 40, Color.Red)
                   Main.lupebut1.PerformClick()
                   ' A factor of 20 gives a 20×20 square around the cursor, whose pixel (10, 10)
                   ' is picture pixel (50, 40), so the square starts at (40, 30).
                   Main.lupefaktor = 20
                   UI.Maus(Main.bildanzeige, "MouseMove", 50, 40, MouseButtons.None)
                   Dim lupe As Bitmap = Main.Usc_sidebar1.vorschaupic.Image
                   Assert.Equal(New Size(20, 20), lupe.Size)
                   Assert.Equal(Color.Red.ToArgb(), lupe.GetPixel(10, 10).ToArgb())
                   Assert.Equal(Gelb.ToArgb(), lupe.GetPixel(3, 3).ToArgb())
                   ' The next move releases the square of this one.
                   UI.Maus(Main.bildanzeige, "MouseMove", 51, 40, MouseButtons.None)
                   ' Reading Width on a disposed System.Drawing Bitmap throws ArgumentException,
                   ' which is how the release shows.
                   Assert.Throws(Of ArgumentException)(Function() lupe.Width)
               End Sub)
    End Sub

    <Fact>
    Public Sub InsertText_TakesTheTextAndDrawsItAtTheNextClick()
        UI.Oeffnen(100, 80, Gelb)
        For Each y0 As Integer In {10, 45}
            UI.Run(Sub()
                       ' The first pass opens the text dialog through the menu item and the second
                       ' through the tool button.
                       If y0 = 10 Then Main.TextEinfügenToolStripMenuItem.PerformClick() Else Main.textbut1.PerformClick()
                   End Sub)
            Dim dialog As form_texteinf = UI.Offen(Of form_texteinf)().Single()
            UI.Run(Sub()
                       ' OK stores the text in Main.txt and sets Main.txteinf, and the next press
                       ' draws the text there and clears the flag.
                       dialog.TextBox1.Text = "WWW"
                       dialog.okbut.PerformClick()
                       Assert.Equal("WWW", Main.txt)
                       Assert.True(Main.txteinf)
                       UI.Maus(Main.bildanzeige, "MouseDown", 10, y0)
                       UI.Maus(Main.bildanzeige, "MouseUp", 10, y0)
                       Assert.False(Main.txteinf)
                       Dim schwarz As Integer = 0
                       For x = 10 To 40
                           For y = y0 To y0 + 15
                               ' Yellow has a green channel of 255, so a green value below 100
                               ' right of the press counts as drawn text, and more than 5 such
                               ' pixels are required.
                               If Main.bild.GetPixel(x, y).G < 100 Then schwarz += 1
                           Next
                       Next
                       Assert.True(schwarz > 5)
                       Assert.True(Ist(70, y0 + 5, Gelb))
                   End Sub)
            ' OK must also close the dialog, leaving no form_texteinf open before the next pass.
            Assert.Empty(UI.Offen(Of form_texteinf)())
        Next
    End Sub

    <Fact>
    Public Sub BrightenAndDarken_ChangeTheAreaAroundEachPress()
        Dim grau As Color = Color.FromArgb(100, 100, 100)
        UI.Oeffnen(100, 80, grau)
        UI.Run(Sub()
                   Main.brightensize = 10
                   Main.brightenfactor = 50
                   Main.brightenbut1.PerformClick()
                   Assert.True(Main.brightenbut1.DropDown.Visible)
                   Main.BrightenToolStripMenuItem.PerformClick()
                   For i = 1 To 2
                       UI.Maus(Main.bildanzeige, "MouseDown", 50, 40)
                       UI.Maus(Main.bildanzeige, "MouseUp", 50, 40)
                   Next
                   ' Size 10 covers x and y 45 to 55, and two presses of factor 50 lift 100 to
                   ' 200, while (56, 40), one past the edge, keeps 100.
                   Assert.Equal(Color.FromArgb(200, 200, 200).ToArgb(), Main.bild.GetPixel(55, 45).ToArgb())
                   Assert.Equal(grau.ToArgb(), Main.bild.GetPixel(56, 40).ToArgb())
                   Main.DarkenToolStripMenuItem.PerformClick()
                   UI.Maus(Main.bildanzeige, "MouseDown", 50, 40)
                   UI.Maus(Main.bildanzeige, "MouseUp", 50, 40)
                   ' One darken press lowers 200 by 50 to 150 inside the same area.
                   Assert.Equal(Color.FromArgb(150, 150, 150).ToArgb(), Main.bild.GetPixel(45, 35).ToArgb())
               End Sub)
    End Sub
End Class
