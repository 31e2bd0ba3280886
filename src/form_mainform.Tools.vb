' Handles mouse and tool input on the main picture box. Mouse moves draw brush, pen, brighten or
' darken strokes through grafik or into bild, track the selection size, and paint short-lived
' overlays for the magnifier, eyedropper and rulers straight onto the controls. MouseUp and the
' two CaptureFinished handlers commit selections, lines and shapes and then call bildupdate. Which
' branch runs depends on flags such as zeichnakt, pinselakt, mark and lupeakt. The menu items and
' toolbar buttons only forward to toolhandler, and the last handlers store the picture in sidebar
' slots or print it.
Partial Public Class form_mainform
    Inherits System.Windows.Forms.Form

    Private Sub bildanzeige_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles bildanzeige.MouseMove

        ' Drawing happens only while the left button is held and a stroke is active; zeichnakt is
        ' cleared again in MouseUp.
        If MouseButtons = Windows.Forms.MouseButtons.Left And zeichnakt = True Then
            'Zeichnen wenn Linker-Mouse-Button Click

            If pinselakt = True Then

                ' The brush texture is centred on the cursor: with a 32-pixel texture at (100, 60)
                ' it is drawn at (84, 44). Exit Sub ends the handler here, so the rulers and the
                ' coordinate label are not updated while the brush paints.
                grafik.DrawIcon(pinseltextur, e.X - (pinseltextur.Width / 2), e.Y - (pinseltextur.Height / 2))
                bildanzeige.Image = bild
                Exit Sub
            ElseIf zeichn = True Then
                ' A new pen is made on every move so that changes to the sidebar colour or width
                ' take effect mid-stroke; the old pen is disposed first.
                If p IsNot Nothing Then p.Dispose()
                p = New Pen(Usc_sidebar1.colorpic1.BackColor, Usc_sidebar1.we_gr1.Value)
                grafik.DrawLine(p, startpunkt.X, startpunkt.Y, e.X, e.Y)
                ' Each segment starts where the previous move ended, so a drag builds one
                ' connected line from short segments.
                startpunkt = e.Location
                bildanzeige.Image = bild
            End If

            ' Both functions change the passed bitmap pixel by pixel and return that same object,
            ' so bild keeps referring to the edited picture.
            If brightenakt = True Or darkenakt = True Then
                If brightenakt = True Then
                    bild = BrightenArea(e, bild, brightensize, brightenfactor)
                    bildanzeige.Image = bild
                ElseIf darkenakt = True Then
                    bild = DarkenArea(e, bild, brightensize, brightenfactor)
                    bildanzeige.Image = bild
                End If
            End If

            ' The size is only tracked here and can be negative after a drag to the left or
            ' upwards; MouseUp turns it into a proper rectangle.
            If mark = True Or ausschn = True Then
                ausschnWidth = e.X - ausschnX
                ausschnHeight = e.Y - ausschnY
            End If

        End If

        'Lupe, Messen und Pimpette
        If lupeakt = True Or pimpetteakt = True Then
            ' Refresh repaints the control and wipes the last frame's magnifier square, RGB text
            ' and swatch. Those are drawn with CreateGraphics and are not part of the image.
            bildanzeige.Refresh()

            If lupeakt = True Then

                'Farbwerte des Bildes in eine Lupe übertragen
                Dim w, h As Integer
                w = lupefaktor
                h = lupefaktor
                ' A square of side lupefaktor centred on the cursor: with lupefaktor 40 at (100,
                ' 80) it covers (80, 60) to (120, 100).
                Dim quadrat1 As New Rectangle((e.X - (w / 2)), (e.Y - (h / 2)), w, h)

                Dim temp_bit As Bitmap = New Bitmap(bild, bild.Width, bild.Height) 'Größe des Bildes zu temp speichern 
                Dim vor_bit As Bitmap = New Bitmap(w, h) 'Vorschaubox 
                Dim lupegrafik As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(vor_bit)
                ' Copies only the source square onto the small bitmap at 0,0. Where the square
                ' reaches past the picture, that part of the small bitmap stays empty.
                lupegrafik.DrawImage(temp_bit, 0, 0, quadrat1, GraphicsUnit.Pixel)
                lupegrafik.Dispose()
                temp_bit.Dispose()

                ' The square of the previous move is released.
                Static lupenbild As Bitmap
                ' The static variable keeps the previous preview bitmap between moves, so each
                ' move releases the last one before the new one replaces it.
                If lupenbild IsNot Nothing Then lupenbild.Dispose()
                lupenbild = vor_bit
                Usc_sidebar1.vorschaupic.Image = vor_bit
                Usc_sidebar1.vorschaupic.Refresh()

                Dim lupenkreis As System.Drawing.Graphics = bildanzeige.CreateGraphics()
                lupenkreis.DrawRectangle(Pens.White, quadrat1)
                lupenkreis.Dispose()

            End If

            If pimpetteakt = True Then
                Try
                    ' The colour swatch sits 20 pixels right of and below the cursor, so the
                    ' cursor does not cover it; the text goes on the same column at the cursor's
                    ' height.
                    Dim quadrat As New Rectangle(e.X + 20, e.Y + 20, 24, 24)
                    Dim quadrat2 As New RectangleF(e.X + 20, e.Y + 20, 24, 24)

                    ' GetPixel throws when the cursor is over the control but outside the picture,
                    ' and the empty Catch then skips the whole readout for that move.
                    mauscolor = bild.GetPixel(e.X, e.Y)
                    ro = mauscolor.R
                    gr = mauscolor.G
                    bl = mauscolor.B
                    Dim g As System.Drawing.Graphics = bildanzeige.CreateGraphics()
                    g.DrawString("RGB: " & ro & ", " & gr & ", " & bl, Me.Font, Brushes.White, e.X + 20, e.Y)

                    Dim stift As New Pen(mauscolor), pinsel As New SolidBrush(mauscolor)
                    g.DrawRectangle(stift, quadrat)
                    g.FillRectangle(pinsel, quadrat2)
                    stift.Dispose()
                    pinsel.Dispose()
                    g.Dispose()

                Catch
                End Try
            End If

        End If

        ' Refreshing first removes the marker line of the previous move from both rulers.
        linealbox1.Refresh()
        linealbox2.Refresh()
        'Mauskoordinaten übertragen
        glineal1 = linealbox1.CreateGraphics
        glineal2 = linealbox2.CreateGraphics

        Try
            Dim p As New Pen(Color.Black, 1)
            ' The first ruler gets a vertical mark at the cursor's X, the second a horizontal mark
            ' at its Y.
            glineal1.DrawLine(p, e.X, 0, e.X, linealbox1.Height)
            glineal2.DrawLine(p, 0, e.Y, linealbox2.Width, e.Y)
            p.Dispose()
        Catch
            'Lineal Fehler
        End Try
        glineal1.Dispose()
        glineal2.Dispose()

        'BarpenteilKoordinaten
        mauskoolbl.Text = "X: " & e.X.ToString & " | Y:" & e.Y.ToString

    End Sub
    Private Sub bildanzeige_MouseLeave(sender As Object, e As System.EventArgs) Handles bildanzeige.MouseLeave
        ' Leaving the picture resets the coordinate label, and the refresh clears any overlay
        ' still drawn on the control.
        mauskoolbl.Text = "X: 0 | Y: 0"
        bildanzeige.Refresh()
    End Sub

    Private Sub bildanzeige_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles bildanzeige.MouseUp
        ' Ends the stroke MouseDown started, so the next press starts a new one.
        If Not zeichnakt Then Exit Sub
        zeichnakt = False
        If mark = True Or ausschn = True Then
            ' A drag to the left or upwards has a negative width or height. The part is taken from
            ' the smaller corner, and only as far as it lies inside the picture.
            Dim teil As Rectangle = Rectangle.Intersect(New Rectangle(Math.Min(ausschnX, ausschnX + ausschnWidth), Math.Min(ausschnY, ausschnY + ausschnHeight), Math.Abs(ausschnWidth), Math.Abs(ausschnHeight)), New Rectangle(Point.Empty, bild.Size))
            ' Clearing the size means a later move cannot reuse a stale selection.
            ausschnWidth = 0
            ausschnHeight = 0
            ' Intersect returns an empty rectangle when the drag lies wholly outside the picture,
            ' and a click without a drag has zero size; in both cases nothing is copied.
            If teil.Width > 0 And teil.Height > 0 Then
                markbit = bild.Clone(teil, bild.PixelFormat)
                ' Cutting blanks the source area white after the copy is taken, so the overlay
                ' still holds the original pixels.
                If ausschn = True Then grafik.FillRectangle(Brushes.White, teil)
                ' The part is shown as the movable overlay; the next press draws it back.
                object_create(markbit, teil.X, teil.Y)
            End If
        End If
        bildupdate(bild, True)
    End Sub

    Private Sub _handler_CaptureFinished(ByVal sender As Object, ByVal e As CaptureEventArgs) Handles _handler.CaptureFinished
        ' The measuring tool only shows its line; the line tool draws it into the picture.
        If linieakt = True Then
            ' Pen colour and width come from the sidebar at the moment the capture ends.
            grafik.DrawLine(New Pen(Usc_sidebar1.colorpic1.BackColor, Usc_sidebar1.we_gr1.Value), e.Startpunkt, e.Endpunkt)
            bildupdate(bild, True)
        End If
    End Sub

    Private Sub _handlerRect_CaptureFinished(ByVal sender As Object, ByVal e As CaptureEventArgs) Handles _handlerRect.CaptureFinished
        ' Start and end are ordered so that any drag direction works: start (50, 40) and end (20,
        ' 90) give position (20, 40) and size 30 by 50.
        rechteckpos = New Point(Math.Min(e.Startpunkt.X, e.Endpunkt.X), Math.Min(e.Startpunkt.Y, e.Endpunkt.Y))
        rechteckgr = New Size(Math.Abs(e.Endpunkt.X - e.Startpunkt.X), Math.Abs(e.Endpunkt.Y - e.Startpunkt.Y))
        rechteck = New Rectangle(rechteckpos, rechteckgr)
        ' The ellipse uses the same bounds, so it is inscribed in the dragged rectangle.
        kreis = rechteck
        pr = New Pen(Usc_sidebar1.colorpic1.BackColor, Usc_sidebar1.we_gr1.Value)
        ' The gradient flags are checked before the plain rectangle and circle flags, so they win
        ' if more than one is set.
        If rechteckgradient = True Or kreisgradient = True Then
            ' A gradient needs an area; a click without a drag draws nothing.
            If rechteckgr.Width = 0 Or rechteckgr.Height = 0 Then Exit Sub
            ' The fill runs left to right from the sidebar colour to white.
            Dim verlauf As New Drawing2D.LinearGradientBrush(rechteck, pr.Color, Color.White, Drawing2D.LinearGradientMode.Horizontal)
            If rechteckgradient = True Then
                grafik.FillRectangle(verlauf, rechteck)
            Else
                grafik.FillEllipse(verlauf, kreis)
            End If
        ElseIf rechteckakt = True Then
            grafik.DrawRectangle(pr, rechteck)
        ElseIf kreisakt = True Then
            grafik.DrawEllipse(pr, kreis)
        End If
        bildupdate(bild, True)
    End Sub

    'Pinsel aufhellen
    Public Function BrightenArea(e As MouseEventArgs, ByVal bit As Bitmap, areasize As Integer, factor As Integer) As Bitmap
        Dim startx As Integer = e.Location.X - (areasize / 2)
        Dim starty As Integer = e.Location.Y - (areasize / 2)
        Dim colr As Color
        Dim rotr, grr, blr As Integer
        For y = starty To starty + areasize
            For x = startx To startx + areasize
                Try
                    colr = bit.GetPixel(x, y)
                    If colr.R + factor > 255 Then
                        rotr = 255
                    Else
                        rotr = colr.R + factor
                    End If
                    If colr.G + factor > 255 Then
                        grr = 255
                    Else
                        grr = colr.G + factor
                    End If
                    If colr.B + factor > 255 Then
                        blr = 255
                    Else
                        blr = colr.B + factor
                    End If

                    colr = Color.FromArgb(rotr, grr, blr)
                    bit.SetPixel(x, y, colr)
                Catch
                End Try
            Next

        Next
        Return bit
    End Function

    'Pinsel abdunkeln
    Public Function DarkenArea(e As MouseEventArgs, ByVal bit As Bitmap, areasize As Integer, factor As Integer) As Bitmap
        Dim startx As Integer = e.Location.X - (areasize / 2)
        Dim starty As Integer = e.Location.Y - (areasize / 2)
        Dim colr As Color
        Dim rotr, grr, blr As Integer
        For y = starty To starty + areasize
            For x = startx To startx + areasize
                Try
                    colr = bit.GetPixel(x, y)
                    If colr.R - factor < 0 Then
                        rotr = 0
                    Else
                        rotr = colr.R - factor
                    End If
                    If colr.G - factor < 0 Then
                        grr = 0
                    Else
                        grr = colr.G - factor
                    End If
                    If colr.B - factor < 0 Then
                        blr = 0
                    Else
                        blr = colr.B - factor
                    End If

                    colr = Color.FromArgb(rotr, grr, blr)
                    bit.SetPixel(x, y, colr)
                Catch
                End Try
            Next

        Next
        Return bit
    End Function

    ''' <summary>
    ''' Each Tools menu item hands straight to toolhandler; the toolbar buttons further down call
    ''' the same methods, so both routes select a tool the same way.
    ''' </summary>
    Private Sub MausToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MausToolStripMenuItem.Click
        toolhandler.ToolMaus()
    End Sub

    Private Sub MarkierenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MarkierenToolStripMenuItem.Click
        toolhandler.ToolMarkieren()
    End Sub

    Private Sub AusschneidenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AusschneidenToolStripMenuItem.Click
        toolhandler.ToolAusschneiden()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        toolhandler.ToolMessen()
    End Sub

    Private Sub StiftToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StiftToolStripMenuItem.Click
        toolhandler.ToolStift()
    End Sub

    Private Sub PinselToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PinselToolStripMenuItem.Click
        toolhandler.ToolPinsel()
    End Sub

    Private Sub PimpetteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PimpetteToolStripMenuItem.Click
        toolhandler.ToolPimpette()
    End Sub

    Private Sub FüllenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FüllenToolStripMenuItem.Click
        toolhandler.ToolFuellen()
    End Sub

    Private Sub LinieToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LinieToolStripMenuItem.Click
        toolhandler.ToolLine()
    End Sub

    Private Sub RechteckToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RechteckToolStripMenuItem.Click
        toolhandler.ToolRectangleNormal()
    End Sub

    Private Sub RechteckMitVerlaufToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RechteckMitVerlaufToolStripMenuItem.Click
        toolhandler.ToolRectangleGradient()
    End Sub

    Private Sub KreisToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles KreisToolStripMenuItem.Click
        toolhandler.ToolCircleNormal()
    End Sub

    Private Sub KreisMitVerlaufToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles KreisMitVerlaufToolStripMenuItem.Click
        toolhandler.ToolCircleGradient()
    End Sub

    Private Sub LupeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LupeToolStripMenuItem.Click
        toolhandler.ToolLupe()
    End Sub

    Private Sub TextEinfügenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TextEinfügenToolStripMenuItem.Click
        toolhandler.ToolInsertText()
    End Sub

    Private Sub Slot2ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles Slot2ToolStripMenuItem1.Click
        ' The number picks the sidebar slot that receives the current picture; slots 1 to 5 each
        ' have their own menu item.
        Usc_sidebar1.bildhinzufuegen(2, bild)
    End Sub

    Private Sub Slot1ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles Slot1ToolStripMenuItem1.Click
        Usc_sidebar1.bildhinzufuegen(1, bild)
    End Sub

    Private Sub Slot3ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles Slot3ToolStripMenuItem1.Click
        Usc_sidebar1.bildhinzufuegen(3, bild)
    End Sub

    Private Sub Slot4ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles Slot4ToolStripMenuItem1.Click
        Usc_sidebar1.bildhinzufuegen(4, bild)
    End Sub

    Private Sub Slot5ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Slot5ToolStripMenuItem.Click
        Usc_sidebar1.bildhinzufuegen(5, bild)
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Draws the picture once at the page's top-left corner at its own size; HasMorePages is
        ' never set, so each print job has one page.
        e.Graphics.DrawImage(bild, 0, 0)
    End Sub

    Private Sub DruckenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DruckenToolStripMenuItem.Click
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The settings chosen in the dialog are copied onto the document before printing, so
            ' the print goes to the chosen printer.
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            ' Mono's preview leaves its own print controller on the document, which prints nothing.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub DruckvorschauToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DruckvorschauToolStripMenuItem.Click
        Try
            ' Any exception from opening the preview is reported as a missing printer instead of
            ' stopping the program.
            PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            eventhandler.ShowError("No Printer installed!", ex)
        End Try
    End Sub

    Private Sub updatebut1_Click(sender As System.Object, e As System.EventArgs) Handles updatebut1.Click
        ' Redraws the display from bild without changing any tool state.
        bildupdate(bild, True)
    End Sub

    Private Sub cursorbut1_Click(sender As System.Object, e As System.EventArgs) Handles cursorbut1.Click
        toolhandler.ToolMaus()
    End Sub

    Private Sub markbut1_Click(sender As System.Object, e As System.EventArgs) Handles markbut1.Click
        toolhandler.ToolMarkieren()
    End Sub

    Private Sub cutbut1_Click(sender As System.Object, e As System.EventArgs) Handles cutbut1.Click
        toolhandler.ToolAusschneiden()
    End Sub

    Private Sub linealbut1_Click(sender As System.Object, e As System.EventArgs) Handles linealbut1.Click
        toolhandler.ToolMessen()
    End Sub

    Private Sub penbut1_Click(sender As System.Object, e As System.EventArgs) Handles penbut1.Click
        toolhandler.ToolStift()
    End Sub

    Private Sub brushbut1_Click(sender As System.Object, e As System.EventArgs) Handles brushbut1.Click
        toolhandler.ToolPinsel()
    End Sub

    Private Sub pimpettebut1_Click(sender As System.Object, e As System.EventArgs) Handles pimpettebut1.Click
        toolhandler.ToolPimpette()
    End Sub

    Private Sub fillbut1_Click(sender As System.Object, e As System.EventArgs) Handles fillbut1.Click
        toolhandler.ToolFuellen()
    End Sub

    Private Sub linebut1_Click(sender As System.Object, e As System.EventArgs) Handles linebut1.Click
        toolhandler.ToolLine()
    End Sub

    Private Sub rectbut1_Click(sender As System.Object, e As System.EventArgs) Handles rectbut1.Click
        toolhandler.ToolRectangleNormal()
    End Sub

    Private Sub rectbut2_Click(sender As System.Object, e As System.EventArgs) Handles rectbut2.Click
        toolhandler.ToolRectangleGradient()
    End Sub

    Private Sub circlebut1_Click(sender As System.Object, e As System.EventArgs) Handles circlebut1.Click
        toolhandler.ToolCircleNormal()
    End Sub

    Private Sub circlebut2_Click(sender As System.Object, e As System.EventArgs) Handles circlebut2.Click
        toolhandler.ToolCircleGradient()
    End Sub

    Private Sub lupebut1_Click(sender As System.Object, e As System.EventArgs) Handles lupebut1.Click
        toolhandler.ToolLupe()
    End Sub

    Private Sub textbut1_Click(sender As System.Object, e As System.EventArgs) Handles textbut1.Click
        toolhandler.ToolInsertText()
    End Sub

    Private Sub BrightenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BrightenToolStripMenuItem.Click
        ' Selects the brightening tool; Darken below works the same way through ToolDarken.
        toolhandler.ToolBrighten()
    End Sub

    Private Sub DarkenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DarkenToolStripMenuItem.Click
        toolhandler.ToolDarken()
    End Sub

    Private Sub brightenbut1_Click(sender As System.Object, e As System.EventArgs) Handles brightenbut1.Click
        ' A click on either part of the split button opens Brighten and Darken; under Mono its arrow opens nothing.
        brightenbut1.ShowDropDown()
    End Sub
End Class
