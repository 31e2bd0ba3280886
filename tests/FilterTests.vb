' Filters > Skew, Special and Edge-Detect: the dialogs and menu items on the main window's picture.
Public Class FilterTests
    ''' <summary>
    ''' Black and white are kept as ARGB integers, the form Pixel returns, so cells compare
    ''' directly.
    ''' </summary>
    Private Shared ReadOnly Schwarz As Integer = Color.Black.ToArgb()
    Private Shared ReadOnly Weiss As Integer = Color.White.ToArgb()

    ' Black left of column grenze, white from it on.
    Private Shared Sub Stufe(ByVal breite As Integer, ByVal hoehe As Integer, ByVal grenze As Integer)
        ' The colour of each pixel is computed from its x and y, with columns 0 to grenze - 1
        ' black.
        UI.Oeffnen(breite, hoehe, Function(x, y) If(x < grenze, Color.Black, Color.White))
    End Sub

    ' The main window's picture as ARGB values, row by row.
    Private Shared Function Pixel() As Integer(,)
        Return UI.Run(Function()
                          ' Indexed p(x, y), column first, though filled row by row. VB array
                          ' bounds are last indices, so Width - 1 gives Width columns.
                          Dim p(Main.bild.Width - 1, Main.bild.Height - 1) As Integer
                          For y As Integer = 0 To Main.bild.Height - 1
                              For x As Integer = 0 To Main.bild.Width - 1
                                  p(x, y) = Main.bild.GetPixel(x, y).ToArgb()
                              Next
                          Next
                          Return p
                      End Function)
    End Function

    ' A control of a dialog by its name.
    Private Shared Function Teil(ByVal dialog As Form, ByVal name As String) As Object
        ' Find with True also searches nested containers, and (0) throws when no control has that
        ' name, which fails the test.
        Return dialog.Controls.Find(name, True)(0)
    End Function

    ' Opens the dialog through its menu item, sets its value and presses Apply.
    Private Shared Function Anwenden(ByVal menu As Func(Of ToolStripMenuItem), ByVal name As String, Optional ByVal wert As Decimal = -1) As Form
        ' The dialog is looked up by form name and returned still open so the caller can press
        ' more buttons. Any wert other than -1 goes into numbar1 before okbut, while the default
        ' -1 leaves the dialog's own value.
        Return UI.Run(Function()
                          menu().PerformClick()
                          Dim dialog As Form = Application.OpenForms(name)
                          Assert.NotNull(dialog)
                          If wert <> -1 Then CType(Teil(dialog, "numbar1"), NumericUpDown).Value = wert
                          CType(Teil(dialog, "okbut"), Button).PerformClick()
                          Return dialog
                      End Function)
    End Function

    Private Shared Sub Schliessen(ByVal dialog As Form)
        UI.Run(Sub() CType(Teil(dialog, "closebut"), Button).PerformClick())
        ' Closing is confirmed by OpenForms holding no form under the dialog's name.
        Assert.Null(UI.Run(Function() Application.OpenForms(dialog.Name)))
    End Sub

    <Theory>
    <InlineData(0, "form_swirl")>
    <InlineData(1, "form_moire")>
    <InlineData(2, "form_waves")>
    <InlineData(3, "form_noise")>
    <InlineData(4, "form_timemachine")>
    <InlineData(5, "form_pixelate")>
    Public Sub Dialog_ApplyChangesThePicture_RestoreBringsItBack_CloseCloses(ByVal menu As Integer, ByVal name As String)
        ' A checkerboard of 5-pixel squares (black where x \ 5 + y \ 5 is even), whose many edges
        ' let each listed filter visibly change some pixel.
        UI.Oeffnen(41, 41, Function(x, y) If((x \ 5 + y \ 5) Mod 2 = 0, Color.Black, Color.White))
        Dim vorher As Integer(,) = Pixel()
        ' The menu items are read inside the lambda, so on the UI thread, and menu picks the one
        ' matching name in the same InlineData row.
        Dim dialog As Form = Anwenden(Function() {Main.SwirlToolStripMenuItem, Main.MoireToolStripMenuItem, Main.WavesToolStripMenuItem2, Main.NoiseToolStripMenuItem1, Main.TimeMachineToolStripMenuItem, Main.PixelateToolStripMenuItem}(menu), name)
        Assert.NotEqual(vorher, Pixel())
        ' After Button1 the picture must match, pixel for pixel, the copy taken before Apply.
        UI.Run(Sub() CType(Teil(dialog, "Button1"), Button).PerformClick())
        Assert.Equal(vorher, Pixel())
        Schliessen(dialog)
    End Sub

    <Fact>
    Public Sub Swirl_OfZeroChangesNothing_OfAnAngleTurnsPixelsNearTheCentre()
        ' Columns 0 to 20 are black and the rest white, so the centre 20,20 is black with the step
        ' just right of it.
        Stufe(41, 41, 21)
        Dim vorher As Integer(,) = Pixel()
        Dim dialog As Form = Anwenden(Function() Main.SwirlToolStripMenuItem, "form_swirl", 0)
        Assert.Equal(vorher, Pixel())
        UI.Run(Sub()
                   ' The same open dialog is used again with 90 degrees.
                   CType(Teil(dialog, "numbar1"), NumericUpDown).Value = 90
                   CType(Teil(dialog, "okbut"), Button).PerformClick()
               End Sub)
        Dim p As Integer(,) = Pixel()
        ' p(20, 30) below the centre stays black, so only the side above shows the white half
        ' turned in.
        Assert.Equal(Schwarz, p(20, 20))
        ' Above the centre the white right half turns in.
        Assert.Equal(Weiss, p(20, 10))
        Assert.Equal(Schwarz, p(20, 30))
        Schliessen(dialog)
    End Sub

    <Fact>
    Public Sub Pixelate_GivesBlocksOfTheirMeanColour_AlsoTheCutOnesAtTheBorder()
        ' Red is x * 20 and green y * 30, so each block's mean follows from its coordinates.
        UI.Oeffnen(10, 6, Function(x, y) Color.FromArgb(x * 20, y * 30, 0))
        Dim dialog As Form = Anwenden(Function() Main.PixelateToolStripMenuItem, "form_pixelate", 4)
        Dim p As Integer(,) = Pixel()
        For y As Integer = 0 To 5
            For x As Integer = 0 To 9
                ' Every pixel equals the top-left pixel of its 4 x 4 block. At 10 x 6, the blocks
                ' starting at x 8 and y 4 are cut to 2 wide and 2 high.
                Assert.Equal(p((x \ 4) * 4, (y \ 4) * 4), p(x, y))
            Next
        Next
        ' Block 0,0 covers x and y 0 to 3: mean red 20 * 1.5 = 30, mean green 30 * 1.5 = 45.
        Assert.Equal(Color.FromArgb(30, 45, 0).ToArgb(), p(0, 0))
        ' The corner block covers x 8-9 and y 4-5: red (160 + 180) / 2 = 170 and green (120 + 150)
        ' / 2 = 135, so the mean is taken over the cut block's own pixels.
        Assert.Equal(Color.FromArgb(170, 135, 0).ToArgb(), p(9, 5))
        Schliessen(dialog)
    End Sub

    <Fact>
    Public Sub Noise_MovesPixelsOnlyWithinTheAmount()
        Stufe(20, 10, 10)
        Dim dialog As Form = Anwenden(Function() Main.NoiseToolStripMenuItem1, "form_noise", 2)
        Dim p As Integer(,) = Pixel()
        Dim geaendert As Boolean = False
        For y As Integer = 0 To 9
            For x As Integer = 0 To 19
                ' With amount 2, columns 0 to 7 cannot reach the white side and 12 to 19 cannot
                ' reach the black, so only 8 to 11 may swap. Every pixel must still be pure black
                ' or white, so pixels are moved, not blended.
                If x < 8 Then Assert.Equal(Schwarz, p(x, y))
                If x > 11 Then Assert.Equal(Weiss, p(x, y))
                Assert.Contains(p(x, y), {Schwarz, Weiss})
                ' geaendert ensures at least one pixel left its place, so a filter that does
                ' nothing fails.
                If p(x, y) <> If(x < 10, Schwarz, Weiss) Then geaendert = True
            Next
        Next
        Assert.True(geaendert)
        Schliessen(dialog)
    End Sub

    <Fact>
    Public Sub TimeWarp_ShowsAtDistanceDThePointAtFactorTimesRootOfD()
        ' Red is x * 5, so a pixel's red tells the column it came from: red 120 means column 24.
        UI.Oeffnen(41, 41, Function(x, y) Color.FromArgb(x * 5, 0, 0))
        Dim dialog As Form = Anwenden(Function() Main.TimeMachineToolStripMenuItem, "form_timemachine", 2)
        Dim p As Integer(,) = Pixel()
        ' With factor 2, the centre keeps column 20 (red 100); at distance 4, 2 * √4 = 4 gives
        ' column 24 (120); at distance 16, 2 * √16 = 8 gives column 28 (140).
        Assert.Equal(Color.FromArgb(100, 0, 0).ToArgb(), p(20, 20))
        Assert.Equal(Color.FromArgb(120, 0, 0).ToArgb(), p(24, 20))
        Assert.Equal(Color.FromArgb(140, 0, 0).ToArgb(), p(36, 20))
        Schliessen(dialog)
    End Sub

    <Fact>
    Public Sub Sphere_BulgesTheMiddleOut_LeavesCentreAndCorners()
        ' Black for x below 30, white from 30 on.
        Stufe(41, 41, 30)
        UI.Run(Sub() Main.SphereToolStripMenuItem.PerformClick())
        Dim p As Integer(,) = Pixel()
        ' 31,20 was white; black there shows the middle pushed outward, while the centre and the
        ' corners 0,0 and 40,0 keep their colours.
        Assert.Equal(Schwarz, p(31, 20))
        Assert.Equal(Schwarz, p(20, 20))
        Assert.Equal(Schwarz, p(0, 0))
        Assert.Equal(Weiss, p(40, 0))
    End Sub

    <Fact>
    Public Sub EdgeQuick_FlatPictureHasNoEdges_StepHasItsLineWhereTheStepIs()
        ' On a flat picture no neighbour differs, so every pixel must end black.
        UI.Oeffnen(20, 10, Color.Orange)
        UI.Run(Sub() Main.EdgeQuickToolStripMenuItem.PerformClick())
        For Each v As Integer In Pixel()
            Assert.Equal(Schwarz, v)
        Next
        Stufe(20, 10, 10)
        UI.Run(Sub() Main.EdgeQuickToolStripMenuItem.PerformClick())
        Dim p As Integer(,) = Pixel()
        For y As Integer = 0 To 9
            For x As Integer = 0 To 19
                ' With the step at column 10, only column 9, the last black one, carries the line.
                Assert.Equal(If(x = 9, Weiss, Schwarz), p(x, y))
            Next
        Next
    End Sub

    ' Edge-Detect > Custom on a fresh picture: chooses the method by index, sets type and threshold.
    Private Shared Function Kante(ByVal methode As Integer, ByVal typ As Decimal, ByVal schwelle As Decimal, ByVal links As Color, ByVal rechts As Color) As Integer(,)
        ' The only edge lies between columns 9 and 10 of a fresh 20 x 10 picture.
        UI.Oeffnen(20, 10, Function(x, y) If(x < 10, links, rechts))
        UI.Run(Sub()
                   Main.EdgeCustomToolStripMenuItem.PerformClick()
                   With UI.Forms.form_edgedetect
                       .ComboBox1.SelectedIndex = methode
                       .numbar1.Value = typ
                       .numbar2.Value = schwelle
                       .applybut1.PerformClick()
                   End With
               End Sub)
        Return Pixel()
    End Function

    Private Shared Sub NurStufeIstKante(ByVal p As Integer(,))
        For y As Integer = 0 To 9
            For x As Integer = 0 To 19
                ' Both columns beside the step must be marked (any colour but black), and every
                ' other pixel must be black.
                If x = 9 Or x = 10 Then Assert.NotEqual(Schwarz, p(x, y)) Else Assert.Equal(Schwarz, p(x, y))
            Next
        Next
    End Sub

    <Fact>
    Public Sub EdgeCustom_EachMethodAndEveryTypeTheDialogAllows_MarksTheStep()
        ' Type range and threshold maximum come from the dialog's own NumericUpDown limits, so the
        ' loop covers every allowed type and even the highest threshold must keep a black-white
        ' step.
        Dim grenzen As Decimal() = UI.Run(Function() New Decimal() {UI.Forms.form_edgedetect.numbar1.Minimum, UI.Forms.form_edgedetect.numbar1.Maximum, UI.Forms.form_edgedetect.numbar2.Maximum})
        For typ As Integer = grenzen(0) To grenzen(1)
            NurStufeIstKante(Kante(1, typ, grenzen(2), Color.Black, Color.White))
        Next
        For Each methode As Integer In {2, 3, 4}
            NurStufeIstKante(Kante(methode, 1, grenzen(2), Color.Black, Color.White))
        Next
        ' Horizontal finds no edge in an upright step.
        For Each v As Integer In Kante(5, 1, 1, Color.Black, Color.White)
            Assert.Equal(Schwarz, v)
        Next
        UI.Run(Sub() UI.Forms.form_edgedetect.cancelbut1.PerformClick())
    End Sub

    <Fact>
    Public Sub EdgeCustom_Difference_DropsEdgesBelowTheThreshold()
        ' The two greys differ by 4 in each channel.
        Dim grau As Color = Color.FromArgb(100, 100, 100), heller As Color = Color.FromArgb(104, 104, 104)
        For Each v As Integer In Kante(2, 1, 5, grau, heller)
            Assert.Equal(Schwarz, v)
        Next
        ' At threshold 4 the step is kept, and the marked value in 471 is the difference itself, 4
        ' in each channel.
        Dim p As Integer(,) = Kante(2, 1, 4, grau, heller)
        NurStufeIstKante(p)
        Assert.Equal(Color.FromArgb(4, 4, 4).ToArgb(), p(9, 0))
        UI.Run(Sub() UI.Forms.form_edgedetect.cancelbut1.PerformClick())
    End Sub
End Class
