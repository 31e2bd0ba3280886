' Supplies the common base for image filters and a colour type that converts between RGB and HSL.
' Filters derive from BasicFilter, which leaves IFilter's ExecuteFilter abstract and holds a
' background colour and an interpolation mode for subclasses. HslColor works on a unit scale:
' FromRgb takes red, green and blue in 0..1, or a Color scaled down by 255, and yields H, S and L
' in 0..1, with H as a fraction of a full turn. ToRgb reverses this and returns an opaque Color.
Imports System.Drawing.Drawing2D

#Region "Eigene Klasse um Filter implementieren"

''' <summary>
''' Subclasses supply ExecuteFilter; the two properties only store values, which matter only where a
''' subclass reads them.
''' </summary>
Public MustInherit Class BasicFilter
    Implements IFilter

    ' Farbe des Hintergrundes (transparent)
    Private _bgColor As System.Drawing.Color = System.Drawing.Color.FromArgb(0, 0, 0, 0)
    ' Interpolationsart
    Private _interpolation As System.Drawing.Drawing2D.InterpolationMode = InterpolationMode.HighQualityBicubic

    Public MustOverride Function ExecuteFilter(ByVal img As System.Drawing.Image) As System.Drawing.Image Implements IFilter.ExecuteFilter

    Public Property BackgroundColor() As System.Drawing.Color
        Get
            Return Me._bgColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._bgColor = Value
        End Set
    End Property

    Public Property Interpolation() As System.Drawing.Drawing2D.InterpolationMode
        Get
            Return Me._interpolation
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.InterpolationMode)
            Me._interpolation = Value
        End Set
    End Property
End Class

''' <summary>
''' The fields are public and unchecked, so callers must keep H, S and L within 0..1 before calling
''' ToRgb.
''' </summary>
Public Structure HslColor
    Public H As Double
    Public S As Double
    Public L As Double

    Public Overloads Shared Function FromRgb(ByVal R As Double, ByVal G As Double, ByVal B As Double) As HslColor
        Dim ret As New HslColor()

        ' Hilfswerte
        Dim M2 As Double
        Dim M1 As Double
        Dim chroma As Double
        Dim hue As Double
        Dim difference As Double

        ' M2 ends as the minimum and M1 as the maximum. hue gets the sector base (0 red, 1/3
        ' green, 2/3 blue) and difference gets the other two components in order; on ties the
        ' earlier channel stays.
        M2 = R
        If G < M2 Then
            M2 = G
        End If
        If B < M2 Then
            M2 = B
        End If

        M1 = R
        hue = 0
        difference = G - B
        If G > M1 Then
            M1 = G
            hue = (1 / 3.0)
            difference = B - R
        End If
        If B > M1 Then
            M1 = B
            hue = (2 / 3.0)
            difference = R - G
        End If

        ' M1 is reused to hold max plus min, which both the lightness and the saturation formulas
        ' need.
        chroma = M1 - M2
        M1 = M1 + M2

        ' Helligkeit
        ret.L = 0.5 * M1

        ' Sättigung
        If chroma = 0 Then
            ret.H = 0
            ret.S = 0
        Else
            ' Because chroma is above 0, max+min is above 0 in the dark branch and below 2 in the
            ' light branch, so neither divisor is zero.
            If ret.L < 0.5 Then
                ret.S = chroma / M1
            Else
                ret.S = chroma / (2 - M1)
            End If

            ' Farbton
            ret.H = hue + difference / (6 * chroma)
        End If
        ' For example (1, 0, 0.5) lies in the red sector with difference -0.5 and chroma 1, so H =
        ' -0.5/6 ≈ -0.083, which wraps to ≈ 0.917.
        If ret.H < 0 Then
            ret.H = ret.H + 1
        End If
        If ret.H > 1 Then
            ret.H = ret.H - 1
        End If

        Return ret
    End Function

    Public Overloads Shared Function FromRgb(ByVal C As Color) As HslColor
        Return HslColor.FromRgb(C.R / 255.0, C.G / 255.0, C.B / 255.0)
    End Function

    ''' <summary>
    ''' CInt rounds each scaled component, so H, S and L must stay within 0..1 to keep the results
    ''' in the 0..255 that FromArgb accepts.
    ''' </summary>
    Public Overloads Shared Function ToRgb(ByVal H As Double, ByVal S As Double, ByVal L As Double) As Color
        Dim RGB(2) As Double

        Dim t1 As Double
        Dim t2 As Double
        Dim t3 As Double

        If S = 0 Then
            ' Achromatische Farben -> Grauwert
            RGB(0) = L * 255.0
            RGB(1) = RGB(0)
            RGB(2) = RGB(0)
        Else
            ' Hilfswerte (Helligkeit, Sättigung)
            If L < 0.5 Then
                ' t2 is the upper and t1 the lower channel level; each channel ramps between them.
                t2 = L * (1 + S)
            Else
                t2 = L + S - S * L
            End If

            t1 = 2 * L - t2

            ' Farbkomponenten
            ' -----------------------------------------------------------------------------------------
            ' Farbton: Rot
            t3 = H + (1 / 3)
            If t3 > 1 Then
                t3 -= 1
            End If

            ' The channel rises over the first sixth, holds t2 until one half, falls until two
            ' thirds, then holds t1. H 0, S 1, L 0.5 gives t2 = 1 and t1 = 0. Red at 1/3 yields
            ' 255, green at 0 yields 0 and blue at 2/3 yields 0.
            If 6 * t3 < 1 Then
                RGB(0) = 255 * (t1 + (t2 - t1) * 6 * t3)
            Else
                If 2 * t3 < 1 Then
                    RGB(0) = 255 * t2
                Else
                    If 3 * t3 < 2 Then
                        RGB(0) = 255 * (t1 + (t2 - t1) * (4 - 6 * t3))
                    Else
                        RGB(0) = 255 * t1
                    End If
                End If
            End If

            ' -----------------------------------------------------------------------------------------
            ' Farbton: Grün
            t3 = H
            If 6 * t3 < 1 Then
                RGB(1) = 255 * (t1 + (t2 - t1) * 6 * t3)
            Else
                If 2 * t3 < 1 Then
                    RGB(1) = 255 * t2
                Else
                    If 3 * t3 < 2 Then
                        RGB(1) = 255 * (t1 + (t2 - t1) * (4 - 6 * t3))
                    Else
                        RGB(1) = 255 * t1
                    End If
                End If
            End If

            ' -----------------------------------------------------------------------------------------
            ' Farbton: Blau
            t3 = H - (1 / 3)
            If t3 < 0 Then
                t3 += 1
            End If

            If 6 * t3 < 1 Then
                RGB(2) = 255 * (t1 + (t2 - t1) * 6 * t3)
            Else
                If 2 * t3 < 1 Then
                    RGB(2) = 255 * t2
                Else
                    If 3 * t3 < 2 Then
                        RGB(2) = 255 * (t1 + (t2 - t1) * (4 - 6 * t3))
                    Else
                        RGB(2) = 255 * t1
                    End If
                End If
            End If
        End If

        Return System.Drawing.Color.FromArgb(CInt(RGB(0)), CInt(RGB(1)), CInt(RGB(2)))
    End Function

    Public Overloads Shared Function ToRgb(ByVal C As HslColor) As Color
        Return HslColor.ToRgb(C.H, C.S, C.L)
    End Function

End Structure
#End Region
