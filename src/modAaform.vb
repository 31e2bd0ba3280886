' Renders a source bitmap into an arbitrary quadrilateral of a destination bitmap with
' area-weighted anti-aliasing. CreateGrid maps each corner of the source pixel grid to destination
' coordinates. Transform then takes each source pixel's mapped quad and, for each destination
' pixel under its bounding box, uses PixOverlap to measure the covered area: it gathers the
' overlap polygon, SortPoints orders it and Area measures it. Colour and coverage build up in a
' double-precision array before being written out. CreateTransform sizes a new bitmap for given
' corners, and Rotate, Stretch, SkewHorizontal and SkewVertical only build corner lists for it.
' The helpers share the module-level arrays that Transform sets up, so calls must not overlap.
Imports System.Math

Module ModAaform

#Region "Private Structures and Fields"
    ''' <summary>
    ''' Running sums for one destination pixel: R, G and B hold colour weighted by covered area, and
    ''' A holds the total covered area, so R / A is the averaged red.
    ''' </summary>
    Private Structure DblRGBQuad
        Public R, G, B, A As Double
    End Structure
    Private Structure Pnt
        Public X, Y As Double
    End Structure
    '
    Private PolyOverlapSize As Integer
    '
    Private Corners(3) As Pnt
    ''' <summary>
    ''' DJ(i) is the index of the next corner around a quad, wrapping from 3 to 0, so the pair (i,
    ''' DJ(i)) walks the four edges.
    ''' </summary>
    Private DJ(3) As Integer
    ''' <summary>
    ''' Vertices of the overlap between a source-pixel quad and the unit destination pixel;
    ''' PolyOverlapSize counts the valid entries.
    ''' </summary>
    Private PolyOverlap() As Pnt
    ''' <summary>
    ''' Destination positions of the current source pixel's corners, in the order top-left,
    ''' top-right, bottom-right, bottom-left.
    ''' </summary>
    Private PolyPixel() As Pnt
    ''' <summary>
    ''' PolyPixel shifted so the destination pixel under test spans 0 to 1 on both axes.
    ''' </summary>
    Private PolyOffSetPixel() As Pnt
    ''' <summary>
    ''' Destination position of each source grid corner, indexed x + y * (Width + 1); a 3 by 2
    ''' source has 4 * 3 = 12 entries.
    ''' </summary>
    Private PixelGrid() As Pnt
#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Clamps to 0..255 and rounds: -3 gives 0, 300 gives 255 and 127.6 gives 128.
    ''' </summary>
    Private Function ByteRange(ByVal A As Double) As Byte
        If A < 0 Then
            Return 0
        ElseIf A > 255 Then
            Return 255
        Else
            Return CByte(Round(A))
        End If
    End Function
    '
    Private Function Area() As Double
        ' Uses the shoelace formula as a fan from point 0. SortPoints has made points 1 onward
        ' relative to point 0, so each term is twice the signed area of one fan triangle. For the
        ' unit square, the relative points (1,0), (1,1) and (0,1) give 1 + 1 = 2, so the area is
        ' 1. With fewer than three points the loop does not run and the result is 0.
        Dim ResultArea As Double

        Dim x As Integer
        For x = 1 To PolyOverlapSize - 2
            ResultArea += (PolyOverlap(x).X * PolyOverlap(x + 1).Y - PolyOverlap(x + 1).X * PolyOverlap(x).Y)
        Next
        '
        Return Abs(ResultArea) / 2
    End Function
    '
    Private Sub SortPoints()

        ' Makes points 1 onward relative to point 0, which Area relies on.
        Dim x As Integer
        For x = 1 To PolyOverlapSize - 1
            PolyOverlap(x).X -= PolyOverlap(0).X
            PolyOverlap(x).Y -= PolyOverlap(0).Y
        Next
        '
        If PolyOverlapSize <= 3 Then Exit Sub
        '
        Dim i, j As Integer
        Dim temppnt As Pnt
        '
        For i = 2 To PolyOverlapSize - 1
            ' Insertion sort of points 2 onward by their direction as seen from point 0. The cross
            ' product with the earlier point compares the two angles, and the scan stops at the
            ' first point that is not on the wrong side. The overlap of two convex shapes is
            ' convex and point 0 lies on its boundary, so the other points lie within a half-turn
            ' and this comparison is consistent. With three points or fewer the order cannot
            ' change a triangle's area, hence the early exit above.
            j = i
            Do Until j = 1
                If PolyOverlap(j - 1).X * PolyOverlap(i).Y - PolyOverlap(j - 1).Y * PolyOverlap(i).X >= 0 Then Exit Do
                j -= 1
            Loop
            ' Shifts points j to i-1 up one slot and drops point i into slot j.
            If i <> j Then
                temppnt = PolyOverlap(i)
                For x = i To j + 1 Step -1
                    PolyOverlap(x) = PolyOverlap(x - 1)
                Next x
                PolyOverlap(j) = temppnt
            End If
        Next i
    End Sub
    '
    Private Function PtInConvexQuad(ByRef Pt As Pnt) As Boolean
        ' A point is inside a convex quad when it lies on the same side of every edge. d is the
        ' cross product of the vectors from Pt to the two ends of an edge, and its sign gives the
        ' side for either winding. A zero d means Pt is on that edge's line and is ignored, so
        ' boundary points count as inside. With the unit square as the quad, (0.5,0.5) gives d =
        ' 0.5 on every edge, while (2,0.5) gives 0.5 on the top edge and -1 on the right edge, so
        ' the result is False.
        Dim d As Double
        Dim sign As Integer
        Dim i, index As Integer
        '
        For i = 0 To 3
            index = DJ(i)
            d = (PolyOffSetPixel(i).X - Pt.X) * (PolyOffSetPixel(index).Y - Pt.Y) - (PolyOffSetPixel(index).X - Pt.X) * (PolyOffSetPixel(i).Y - Pt.Y)
            If d > 0 Then
                If sign = -1 Then Return False
                sign = 1
            ElseIf d < 0 Then
                If sign = 1 Then Return False
                sign = -1
            End If
        Next i
        Return True
    End Function
    '
    Private Function PixOverlap() As Double
        ' Returns the area of the unit destination pixel that is covered by the quad in
        ' PolyOffSetPixel. The overlap polygon's vertices are quad corners inside the square,
        ' square corners inside the quad, and the points where quad edges cross the square's four
        ' sides. A quad equal to the square moved 0.5 to the right yields (0.5,0), (1,0), (1,1)
        ' and (0.5,1), plus repeats of (1,0) and (1,1), and an area of 0.5.
        Dim maxX, minX, maxY, minY, newY As Double
        Dim i, index As Integer

        ' find any overlapping edges
        PolyOverlapSize = 0
        For i = 0 To 3

            ' check for offset pixel corners inside poly
            If (PolyOffSetPixel(i).X >= 0) And (PolyOffSetPixel(i).X <= 1) And (PolyOffSetPixel(i).Y >= 0) And _
                (PolyOffSetPixel(i).Y <= 1) Then
                ' Quad corners are tested against the closed range 0..1, so a corner lying on a
                ' side still counts.
                PolyOverlap(PolyOverlapSize).X = PolyOffSetPixel(i).X
                PolyOverlap(PolyOverlapSize).Y = PolyOffSetPixel(i).Y
                PolyOverlapSize += 1
            End If

            ' check for poly corners inside offset pixel
            If PtInConvexQuad(Corners(i)) Then
                ' Corners holds the unit square's own corners, here tested against the quad.
                PolyOverlap(PolyOverlapSize) = Corners(i)
                PolyOverlapSize += 1
            End If

            ' find any overlapping on pixel edges
            index = DJ(i)
            ' find mins and maxs
            minX = Min(PolyOffSetPixel(i).X, PolyOffSetPixel(index).X)
            minY = Min(PolyOffSetPixel(i).Y, PolyOffSetPixel(index).Y)
            maxX = Max(PolyOffSetPixel(i).X, PolyOffSetPixel(index).X)
            maxY = Max(PolyOffSetPixel(i).Y, PolyOffSetPixel(index).Y)
            ' find line/grid intercepts
            ' find points of intersection with 4 pixel grid lines (0,0,1,1)
            ' with exception of horizontal and verticle lines
            ' vert line at x = 0
            If (minX < 0) And (0 < maxX) Then
                ' Where edge i crosses x = 0: start at its first end and step along the edge by
                ' the fraction that brings x to 0. The strict tests above skip edges parallel to
                ' the line, whose divisor would be 0, and edges whose ends lie on it, which the
                ' corner checks already handle.
                newY = PolyOffSetPixel(i).Y + (-PolyOffSetPixel(i).X * (PolyOffSetPixel(i).Y - PolyOffSetPixel(index).Y) / (PolyOffSetPixel(i).X - PolyOffSetPixel(index).X))
                If (newY >= 0) And (newY <= 1) Then
                    PolyOverlap(PolyOverlapSize).X = 0
                    PolyOverlap(PolyOverlapSize).Y = newY
                    PolyOverlapSize += 1
                End If
            End If
            ' vert line at x = 1
            If (minX < 1) And (1 < maxX) Then
                newY = PolyOffSetPixel(i).Y + ((1 - PolyOffSetPixel(i).X) * (PolyOffSetPixel(i).Y - PolyOffSetPixel(index).Y) / (PolyOffSetPixel(i).X - PolyOffSetPixel(index).X))
                If (newY >= 0) And (newY <= 1) Then
                    PolyOverlap(PolyOverlapSize).X = 1
                    PolyOverlap(PolyOverlapSize).Y = newY
                    PolyOverlapSize += 1
                End If
            End If
            ' horz line at y = 0
            If (minY < 0) And (0 < maxY) Then
                ' For the horizontal sides newY holds the x coordinate of the crossing, found the
                ' same way with the axes swapped.
                newY = PolyOffSetPixel(i).X + (-PolyOffSetPixel(i).Y * (PolyOffSetPixel(i).X - PolyOffSetPixel(index).X) / (PolyOffSetPixel(i).Y - PolyOffSetPixel(index).Y))
                If (newY >= 0) And (newY <= 1) Then
                    PolyOverlap(PolyOverlapSize).X = newY
                    PolyOverlap(PolyOverlapSize).Y = 0
                    PolyOverlapSize += 1
                End If
            End If
            ' horz line at y = 1
            If (minY < 1) And (1 < maxY) Then
                newY = PolyOffSetPixel(i).X + ((1 - PolyOffSetPixel(i).Y) * (PolyOffSetPixel(i).X - PolyOffSetPixel(index).X) / (PolyOffSetPixel(i).Y - PolyOffSetPixel(index).Y))
                If (newY >= 0) And (newY <= 1) Then
                    PolyOverlap(PolyOverlapSize).X = newY
                    PolyOverlap(PolyOverlapSize).Y = 1
                    PolyOverlapSize += 1
                End If
            End If
        Next i

        ' sort overlapping points to counter-clock-wise
        SortPoints()

        ' The destination pixel has area 1, so this area is the fraction of it that is covered.
        Return Area()
    End Function
    '
    Private Function CreateGrid(ByRef SrcPic As Bitmap, ByRef xCorner() As Double, ByRef yCorner() As Double) As Boolean
        ' Corners 0 to 3 are where the source's top-left, top-right, bottom-right and bottom-left
        ' land, and each edge is stored as its length and its unit direction towards the next
        ' corner. Grid column x sits at fraction x / Width along the top and bottom edges, and row
        ' y at y / Height down the left and right edges. The grid point is where the column line
        ' crosses the row line. Returns False when that crossing cannot be found.
        Dim i, index As Long
        Dim x, y As Integer
        ' Calculate in this ordering:
        ' Distances
        Dim dist() As Double
        ReDim dist(3)
        ' Normalized directions
        Dim nx() As Double
        ReDim nx(3)
        Dim ny() As Double
        ReDim ny(3)
        ' Left
        Dim cL1 As Double
        Dim cL2 As Double
        ' Right
        Dim cR1 As Double
        Dim cR2 As Double
        ' Top
        Dim ct1 As Double
        Dim ct2 As Double
        ' Bottom
        Dim cb1 As Double
        Dim cb2 As Double
        ' Indexing
        Dim xpos As Integer
        ' Determinant
        Dim ratio As Double
        '
        Dim d1, d2 As Double
        Dim a1, b1, c1, a2, b2, c2 As Double
        '
        ' Get directions and distances for edges
        For i = 0 To 3
            index = DJ(i)
            dist(i) = Math.Sqrt(Math.Pow(xCorner(i) - xCorner(index), 2) + Math.Pow(yCorner(i) - yCorner(index), 2))
            nx(i) = (xCorner(index) - xCorner(i)) / dist(i)
            ny(i) = (yCorner(index) - yCorner(i)) / dist(i)
        Next i

        ' fill PixelGrid with source image grid locations
        For x = 0 To SrcPic.Width
            ' calculate relative x point on top and bottom edges
            d1 = x / SrcPic.Width * dist(0)
            ct1 = xCorner(0) + d1 * nx(0)
            ct2 = yCorner(0) + d1 * ny(0)
            '
            d2 = (1 - x / SrcPic.Width) * dist(2)
            ' The bottom edge runs from corner 2 back to corner 3, so using 1 - x / Width puts
            ' this point under the matching top point.
            cb1 = xCorner(2) + d2 * nx(2)
            cb2 = yCorner(2) + d2 * ny(2)
            ' determinant parts
            a1 = cb2 - ct2
            ' The column line is written as a1 * X + b1 * Y = c1, with (a1, b1) perpendicular to
            ' it; the row line below uses the same form.
            b1 = ct1 - cb1
            ' constant parts
            c1 = a1 * ct1 + b1 * ct2
            For y = 0 To SrcPic.Height
                ' calculate relative y point on left and right edges
                d1 = (1 - y / SrcPic.Height) * dist(3)
                ' The left edge runs from corner 3 up to corner 0, hence 1 - y / Height.
                cL1 = xCorner(3) + d1 * nx(3)
                cL2 = yCorner(3) + d1 * ny(3)
                d2 = y / SrcPic.Height * dist(1)
                cR1 = xCorner(1) + d2 * nx(1)
                cR2 = yCorner(1) + d2 * ny(1)
                ' determinant parts
                a2 = cR2 - cL2
                b2 = cL1 - cR1
                ' constant parts
                c2 = a2 * cL1 + b2 * cL2
                ' index of grid point
                xpos = x + y * (SrcPic.Width + 1)
                ' Cramer's rule for the two line equations, with ratio as the determinant. For a
                ' 10 by 5 rectangle target and a 2 by 1 source, grid point x = 1, y = 1 gives the
                ' lines X = 5 and Y = 5, a ratio of -50, and the point (5, 5) at index 4.
                ratio = a1 * b2 - a2 * b1
                Try
                    ' Solve...
                    PixelGrid(xpos).X = (b2 * c1 - b1 * c2) / ratio
                    PixelGrid(xpos).Y = (a1 * c2 - a2 * c1) / ratio
                    ' Double division does not throw, so a zero determinant over zero numerators
                    ' yields NaN; raising an error sends that case into the fallback.
                    If Double.IsNaN(PixelGrid(xpos).X) Or Double.IsNaN(PixelGrid(xpos).Y) Then
                        Err.Raise(1)
                    End If
                Catch
                    ' attempt to find point based on returned error
                    If (ct1 = cL1) And (ct2 = cL2) Then
                        PixelGrid(xpos).X = ct1
                        PixelGrid(xpos).Y = ct2
                    ElseIf (ct1 = cR1) And (ct2 = cR2) Then
                        PixelGrid(xpos).X = ct1
                        PixelGrid(xpos).Y = ct2
                    ElseIf (cb1 = cL1) And (cb2 = cL2) Then
                        PixelGrid(xpos).X = cb1
                        PixelGrid(xpos).Y = cb2
                    ElseIf (cb1 = cR1) And (cb2 = cR2) Then
                        PixelGrid(xpos).X = cb1
                        PixelGrid(xpos).Y = cb2
                    Else
                        Return False
                    End If
                End Try
            Next y
        Next x
        '
        Return True
    End Function
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Draws SrcPic into DstPic within the quad given by the four corners, which are in destination
    ''' pixel coordinates and follow the order top-left, top-right, bottom-right, bottom-left of the
    ''' source. Returns False when the corner arrays do not hold exactly four entries, when the grid
    ''' cannot be built, or when the callback cancels. Destination pixels that the quad does not
    ''' reach keep their old values.
    ''' </summary>
    Public Function Transform(ByRef SrcPic As Bitmap, ByRef DstPic As Bitmap, ByRef xCorner() As Double, ByRef yCorner() As Double, ByVal CallBackFunc As CallBack, Optional ByVal SetAlpha As Boolean = True) As Boolean
        Dim i As Long
        Dim x, y As Integer
        '
        Dim minX, maxX, minY, maxY As Integer
        '
        ' active array
        Dim array(,) As DblRGBQuad
        ' temp var
        Dim fraction As Double
        '
        If (UBound(xCorner) <> 3) Or (UBound(yCorner) <> 3) Then Return False
        ' Resize the overlap array
        ReDim PolyOverlap(15)
        ReDim PolyPixel(3)
        ReDim PolyOffSetPixel(3)
        ReDim PixelGrid((((SrcPic.Width + 1) * (SrcPic.Height + 1)) - 1))
        '
        ' Define Source Corners
        Corners(0).X = 0
        Corners(0).Y = 0
        Corners(1).X = 1
        Corners(1).Y = 0
        Corners(2).X = 1
        Corners(2).Y = 1
        Corners(3).X = 0
        Corners(3).Y = 1
        '
        ' Define the index of each corner's neighbour
        DJ(0) = 1
        DJ(1) = 2
        DJ(2) = 3
        DJ(3) = 0
        '
        If Not CreateGrid(SrcPic, xCorner, yCorner) Then Return False
        '
        minX = Math.Floor(xCorner(0))
        minY = Math.Floor(yCorner(0))
        maxX = 0
        maxY = 0
        For i = 1 To 3
            'change the min and max if needed
            If Math.Floor(xCorner(i)) < minX Then minX = Math.Floor(xCorner(i))
            If Math.Floor(yCorner(i)) < minY Then minY = Math.Floor(yCorner(i))
        Next i
        For i = 0 To 3
            'change the min and max if needed
            If Math.Ceiling(xCorner(i) - minX) > maxX Then maxX = Math.Ceiling(xCorner(i) - minX)
            If Math.Ceiling(yCorner(i) - minY) > maxY Then maxY = Math.Ceiling(yCorner(i) - minY)
        Next i
        ' Initialize the array
        ReDim array(maxX - 1, maxY - 1)
        ' Loop through source pixels
        For x = 0 To SrcPic.Width - 1
            ' The four grid points around source pixel (x, y) are taken top-left, top-right,
            ' bottom-right, bottom-left, so that DJ follows the quad's edges.
            For y = 0 To SrcPic.Height - 1

                ' Left  and right bounds destination space
                PolyPixel(0) = PixelGrid(x + y * (SrcPic.Width + 1))
                ' Bottom and top bounds destination space
                PolyPixel(1) = PixelGrid(x + 1 + y * (SrcPic.Width + 1))
                ' Left and right bounds destination space
                PolyPixel(2) = PixelGrid(x + 1 + (y + 1) * (SrcPic.Width + 1))
                ' Bottom and top bounds destination space
                PolyPixel(3) = PixelGrid(x + (y + 1) * (SrcPic.Width + 1))

                ' Destination pixels that can touch this quad range from the floor of its smallest
                ' corner coordinate to the ceiling of its largest, with the upper end exclusive.
                Dim dminX, dminY, dmaxX, dmaxY As Integer
                dminX = Math.Floor(PolyPixel(0).X)
                dmaxX = Math.Ceiling(PolyPixel(0).X)
                dminY = Math.Floor(PolyPixel(0).Y)
                dmaxY = Math.Ceiling(PolyPixel(0).Y)
                '
                For i = 1 To 3
                    If PolyPixel(i).X < dminX Then dminX = Math.Floor(PolyPixel(i).X)
                    If PolyPixel(i).X > dmaxX Then dmaxX = Math.Ceiling(PolyPixel(i).X)
                    If PolyPixel(i).Y < dminY Then dminY = Math.Floor(PolyPixel(i).Y)
                    If PolyPixel(i).Y > dmaxY Then dmaxY = Math.Ceiling(PolyPixel(i).Y)
                Next i

                ' Loop in bounds
                Dim dx, dy As Integer
                For dx = dminX To dmaxX - 1
                    For dy = dminY To dmaxY - 1
                        ' ignore pixels that don't lie within the destination array (from minX, minY)
                        If (dx >= minX) And (dx < minX + maxX) And (dy >= minY) And (dy < minY + maxY) Then
                            ' get the offset pixel locations from the destination pixel grid
                            For i = 0 To 3
                                ' Shifts the quad so that destination pixel (dx, dy) becomes the
                                ' unit square PixOverlap expects.
                                PolyOffSetPixel(i).X = PolyPixel(i).X - dx
                                PolyOffSetPixel(i).Y = PolyPixel(i).Y - dy
                            Next i

                            ' Get % overlap for source and destination poly
                            fraction = PixOverlap()
                            ' Add % overlap for source and destination red, green, blue
                            If fraction > 0.000000001 Then
                                ' Colour is weighted by coverage, and A totals coverage, so a
                                ' destination pixel fully tiled by source pixels ends near 1. The
                                ' 1e-9 floor skips slivers caused by rounding.
                                array(dx - minX, dy - minY).R += fraction * SrcPic.GetPixel(x, y).R
                                array(dx - minX, dy - minY).G += fraction * SrcPic.GetPixel(x, y).G
                                array(dx - minX, dy - minY).B += fraction * SrcPic.GetPixel(x, y).B
                                array(dx - minX, dy - minY).A += fraction
                            End If
                        End If
                    Next dy
                Next dx
            Next y
            ' Cancel
            If CallBackFunc IsNot Nothing Then
                ' Progress after each source column, given as a fraction: 50 of 100 columns gives
                ' 0.5. A True result aborts before anything has been written to DstPic.
                If CallBackFunc(CDbl(x + 1) / SrcPic.Width) Then Return False
            End If
        Next x
        '
        For x = 0 To maxX - 1
            ' Array columns left of the destination bitmap are skipped by jumping x to the first
            ' column at destination x 0, and the loop stops at the bitmap's right edge. Rows are
            ' clipped the same way.
            If minX + x < 0 Then
                x = -minX
                If x >= maxX Then Exit For
            End If
            If (minX + x) >= DstPic.Width Then Exit For
            For y = 0 To maxY - 1
                If minY + y < 0 Then
                    y = -minY
                    If y >= maxY Then Exit For
                End If
                If (minY + y) >= DstPic.Height Then Exit For
                ' Pixels with A = 0 are left untouched. At full coverage the colour is the
                ' coverage-weighted average; for example, a red sum of 150 over A = 1.5 gives red
                ' 100.
                If array(x, y).A >= 1 Then
                    ' Fully opaque
                    DstPic.SetPixel(minX + x, minY + y, Color.FromArgb(255, ByteRange(array(x, y).R / array(x, y).A), ByteRange(array(x, y).G / array(x, y).A), ByteRange(array(x, y).B / array(x, y).A)))
                ElseIf array(x, y).A > 0 Then
                    ' With SetAlpha, partial coverage becomes the pixel's alpha: A = 0.4 gives
                    ' alpha 102, and the colour is still averaged by A.
                    If SetAlpha Then
                        ' don't blend alpha value (transparency)
                        DstPic.SetPixel(minX + x, minY + y, Color.FromArgb(255 * array(x, y).A, ByteRange(array(x, y).R / array(x, y).A), ByteRange(array(x, y).G / array(x, y).A), ByteRange(array(x, y).B / array(x, y).A)))
                    Else
                        ' blend alpha value (transparency): the uncovered part shows the destination
                        ' pixel, its alpha taken as 0 to 1. Over opaque black, A = 0.4 of red 200
                        ' gives alpha 255 and red 80; over a transparent pixel, alpha 102 and red 200.
                        Dim dstCol As Color = DstPic.GetPixel(minX + x, minY + y)
                        Dim alpha As Double = array(x, y).A + (1 - array(x, y).A) * dstCol.A / 255
                        DstPic.SetPixel(minX + x, minY + y, Color.FromArgb(ByteRange(alpha * 255), ByteRange((array(x, y).R + (1 - array(x, y).A) * dstCol.A / 255 * dstCol.R) / alpha), ByteRange((array(x, y).G + (1 - array(x, y).A) * dstCol.A / 255 * dstCol.G) / alpha), ByteRange((array(x, y).B + (1 - array(x, y).A) * dstCol.A / 255 * dstCol.B) / alpha)))
                    End If
                End If
            Next y
        Next x
        Return True
    End Function
    '
    Public Function CreateTransform(ByRef SrcPic As Bitmap, ByRef xCorner() As Double, _
                                    ByRef yCorner() As Double, ByVal CallBackFunc As CallBack, ByVal BgColor As Color) As Bitmap
        ' Builds a destination bitmap just large enough for the corners and transforms SrcPic into
        ' it with SetAlpha on. The corners are shifted in place so the smallest x and y become 0,
        ' which changes the caller's arrays; corners spanning x -3.2 to 4.5 become 0 to 7.7, and
        ' the bitmap is 8 wide. Returns Nothing when the arrays do not hold four entries.
        Dim maxX, maxY As Integer
        Dim minxCorner, minyCorner As Double
        '
        Dim i As Long
        '
        If (UBound(xCorner) <> 3) Or (UBound(yCorner) <> 3) Then Return Nothing
        Dim DstPic As Bitmap

        ' set all corners to zero offset
        minxCorner = xCorner(0)
        minyCorner = yCorner(0)
        For i = 1 To 3
            If xCorner(i) < minxCorner Then minxCorner = xCorner(i)
            If yCorner(i) < minyCorner Then minyCorner = yCorner(i)
        Next i
        ' calculate dst pic size and update corner deltas
        maxX = 0
        maxY = 0
        For i = 0 To 3
            xCorner(i) -= minxCorner
            yCorner(i) -= minyCorner
            If Math.Ceiling(xCorner(i)) > maxX Then maxX = Math.Ceiling(xCorner(i))
            If Math.Ceiling(yCorner(i)) > maxY Then maxY = Math.Ceiling(yCorner(i))
        Next i
        '
        DstPic = New Bitmap(maxX, maxY)
        ' Process image
        Transform(SrcPic, DstPic, xCorner, yCorner, CallBackFunc)
        '
        Return DstPic
    End Function
    '
    Public Function Rotate(ByRef SrcPic As Bitmap, ByRef Rotation As Double, _
                        ByVal CallBackFunc As CallBack, ByRef BgColor As Color) As Bitmap
        ' Turns the source's corners by Rotation degrees about its centre with the rotation
        ' matrix, then lets CreateTransform shift them to start at 0. A 4 by 2 image turned 90
        ' degrees gets corners (1,-2), (1,2), (-1,2) and (-1,-2), up to rounding, so the result is
        ' about 2 wide and 4 high.
        Dim COSV, SINV, X, Y As Double
        Dim xCorner(3), yCorner(3) As Double
        '
        COSV = Math.Cos(Rotation / 180 * Math.PI)
        SINV = Math.Sin(Rotation / 180 * Math.PI)
        X = SrcPic.Width / 2
        Y = SrcPic.Height / 2
        ' calc corners with respect to center
        xCorner(0) = COSV * (-X) - SINV * (-Y)
        yCorner(0) = SINV * (-X) + COSV * (-Y)
        xCorner(1) = COSV * (X) - SINV * (-Y)
        yCorner(1) = SINV * (X) + COSV * (-Y)
        xCorner(2) = COSV * (X) - SINV * (Y)
        yCorner(2) = SINV * (X) + COSV * (Y)
        xCorner(3) = COSV * (-X) - SINV * (Y)
        yCorner(3) = SINV * (-X) + COSV * (Y)
        ' perform transform
        Return CreateTransform(SrcPic, xCorner, yCorner, CallBackFunc, BgColor)
    End Function
    '
    Public Function Stretch(ByRef SrcPic As Bitmap, ByRef xRatio As Double, ByRef yRatio As Double, _
                            ByVal CallBackFunc As CallBack, ByRef BgColor As Color) As Bitmap
        ' Scales the width by xRatio and the height by yRatio; a 100 by 50 image with ratios 2 and
        ' 0.5 yields 200 by 25.
        Dim xCorner(3), yCorner(3) As Double
        xCorner(0) = 0
        yCorner(0) = 0
        xCorner(1) = SrcPic.Width * xRatio
        yCorner(1) = 0
        xCorner(2) = SrcPic.Width * xRatio
        yCorner(2) = SrcPic.Height * yRatio
        xCorner(3) = 0
        yCorner(3) = SrcPic.Height * yRatio
        ' perform transform
        Return CreateTransform(SrcPic, xCorner, yCorner, CallBackFunc, BgColor)
    End Function
    '
    Public Function SkewHorizontal(ByRef SrcPic As Bitmap, ByRef Angle As Double, _
                ByVal CallBackFunc As CallBack, ByRef BgColor As Color) As Bitmap
        ' Slides the top edge sideways by tan(Angle) times the height while the bottom edge stays
        ' put. At 45 degrees a 20 by 10 image has its top at about x 10 to 30 and its bottom at 0
        ' to 20, giving a result 30 wide. A negative angle puts the top left of 0, and
        ' CreateTransform shifts everything back.
        Dim TanVal As Double
        Dim xCorner(3), yCorner(3) As Double
        TanVal = Math.Tan(Angle / 180 * Math.PI)
        xCorner(0) = TanVal * (SrcPic.Height)
        yCorner(0) = 0
        xCorner(1) = TanVal * (SrcPic.Height) + SrcPic.Width
        yCorner(1) = 0
        xCorner(2) = SrcPic.Width
        yCorner(2) = SrcPic.Height
        xCorner(3) = 0
        yCorner(3) = SrcPic.Height
        ' perform transform
        Return CreateTransform(SrcPic, xCorner, yCorner, CallBackFunc, BgColor)
    End Function
    '
    Public Function SkewVertical(ByRef SrcPic As Bitmap, ByRef Angle As Double, _
        ByVal CallBackFunc As CallBack, ByRef BgColor As Color) As Bitmap
        ' Slides the left edge down by tan(Angle) times the width while the right edge stays put.
        ' At 45 degrees a 20 by 10 image has its left side at about y 20 to 30 and its right side
        ' at 0 to 10, giving a result 30 high.
        Dim TanVal As Double
        Dim xCorner(3), yCorner(3) As Double
        TanVal = Math.Tan(Angle / 180 * Math.PI)
        xCorner(0) = 0
        yCorner(0) = TanVal * (SrcPic.Width)
        xCorner(1) = SrcPic.Width
        yCorner(1) = 0
        xCorner(2) = SrcPic.Width
        yCorner(2) = SrcPic.Height
        xCorner(3) = 0
        yCorner(3) = TanVal * (SrcPic.Width) + SrcPic.Height
        ' perform transform
        Return CreateTransform(SrcPic, xCorner, yCorner, CallBackFunc, BgColor)
    End Function
#End Region

End Module
