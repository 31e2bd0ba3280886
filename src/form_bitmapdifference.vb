''' <summary>
''' Shows the per-pixel colour difference of two images loaded into two preview boxes. The load
''' buttons replace each box's background image. The generate button passes both images to BmpDiff,
''' which scales the second image to the first one's size and builds a new bitmap row by row while
''' advancing the progress bar. The result opens in a preview form, and any exception goes to the
''' event handler.
''' </summary>
Public Class form_bitmapdifference
    Dim core As New class_core
    Dim eventhandler As New class_core.eventhandler
    Public Function BmpDiff(ByRef Image1 As Bitmap, ByVal Image2 As Bitmap) As Bitmap
        Dim C1, C2 As Color
        Dim R3, G3, B3 As Integer
        Dim Result As New Bitmap(Image1.Width, Image1.Height)
        ' Scaling gives both images the same coordinates, so GetPixel on the second stays in
        ' range.
        Image2 = New Bitmap(Image2, Image1.Width, Image1.Height)
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Image1.Height
        For V = 0 To Image1.Height - 1
            For H = 0 To Image1.Width - 1
                ' If a read throws, the colour left from the previous pixel (black at the start)
                ' is used instead.
                Try
                    C1 = Image1.GetPixel(H, V)
                Catch
                End Try
                Try
                    C2 = Image2.GetPixel(H, V)
                Catch
                End Try
                ' Each channel is the absolute difference, except that equal channels keep their
                ' value rather than becoming zero: R 200 vs 50 gives 150, R 80 vs 80 gives 80.
                If C1.R < C2.R Then R3 = C2.R - C1.R
                If C1.R > C2.R Then R3 = C1.R - C2.R
                If C1.R = C2.R Then R3 = C1.R
                If C1.G < C2.G Then G3 = C2.G - C1.G
                If C1.G > C2.G Then G3 = C1.G - C2.G
                If C1.G = C2.G Then G3 = C1.G
                If C1.B < C2.B Then B3 = C2.B - C1.B
                If C1.B > C2.B Then B3 = C1.B - C2.B
                If C1.B = C2.B Then B3 = C1.B
                ' The three-argument FromArgb makes every result pixel opaque.
                Result.SetPixel(H, V, Color.FromArgb(R3, G3, B3))
            Next
            ' One step per row matches the Maximum of Image1.Height.
            ProgressBar1.Value += 1
        Next
        Return Result
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With opendlg1
            ' Both buttons share opendlg1, so FileName may hold the other button's file; Cancel
            ' loads nothing.
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
            If .FileName <> "" Then
                If previewbox1.BackgroundImage IsNot Nothing Then previewbox1.BackgroundImage.Dispose()
                previewbox1.BackgroundImage = Image.FromFile(.FileName)
            End If
        End With
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        With opendlg1
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
            If .FileName <> "" Then
                If previewbox2.BackgroundImage IsNot Nothing Then previewbox2.BackgroundImage.Dispose()
                previewbox2.BackgroundImage = Image.FromFile(.FileName)
            End If
        End With
    End Sub

    Private Sub generatebut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles generatebut1.Click
        Try
            ' An empty preview box makes BmpDiff throw, which is caught below.
            Dim form As New form_preview(BmpDiff(previewbox1.BackgroundImage, previewbox2.BackgroundImage))
            form.Show()
        Catch ex As Exception
            eventhandler.ShowError(core.errortext(), ex)
        End Try
    End Sub

    Private Sub closebut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebut1.Click
        Me.Close()
    End Sub
End Class
