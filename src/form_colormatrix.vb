''' <summary>
''' Applies a user-entered 5x5 GDI+ color matrix to the main form's picture. The apply handler
''' copies the picture, redraws the displayed image through the matrix onto that copy, returns the
''' copy to the main form and logs the effect. The restore handler leaves the work to
''' core.RestorePicture, and errors are reported through eventhandler using core.errortext.
''' </summary>
Public Class form_colormatrix
    Dim eventhandler As New class_core.eventhandler
    Private core As New class_core
    Dim bitclone As Bitmap
    Dim bitclonegrafik As Graphics
    Private Sub restorebut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles restorebut1.Click
        Call core.RestorePicture()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' The copy is taken from the picture shown now, so its size always fits.
            bitclone = form_mainform.bild.Clone
            bitclonegrafik = Graphics.FromImage(bitclone)
            ' Control MatrixRC fills row R, column C. With identity values the colors stay
            ' unchanged, while row 4 adds offsets: Matrix40 = 0.2 raises red by a fifth of full
            ' scale.
            Dim colorm As New System.Drawing.Imaging.ColorMatrix(New Single()() {New Single() {Convert.ToSingle(Matrix00.Value), Convert.ToSingle(Matrix01.Value), Convert.ToSingle(Matrix02.Value), Convert.ToSingle(Matrix03.Value), Convert.ToSingle(Matrix04.Value)}, New Single() {Convert.ToSingle(Matrix10.Value), Convert.ToSingle(Matrix11.Value), Convert.ToSingle(Matrix12.Value), Convert.ToSingle(Matrix13.Value), Convert.ToSingle(Matrix14.Value)}, New Single() {Convert.ToSingle(Matrix20.Value), Convert.ToSingle(Matrix21.Value), Convert.ToSingle(Matrix22.Value), Convert.ToSingle(Matrix23.Value), Convert.ToSingle(Matrix24.Value)}, New Single() {Convert.ToSingle(Matrix30.Value), Convert.ToSingle(Matrix31.Value), Convert.ToSingle(Matrix32.Value), Convert.ToSingle(Matrix33.Value), Convert.ToSingle(Matrix34.Value)}, New Single() {Convert.ToSingle(Matrix40.Value), Convert.ToSingle(Matrix41.Value), Convert.ToSingle(Matrix42.Value), Convert.ToSingle(Matrix43.Value), Convert.ToSingle(Matrix44.Value)}})
            Dim iatt As New System.Drawing.Imaging.ImageAttributes
            iatt.SetColorMatrix(colorm)
            ' Source and destination rectangles match in pixels, so no scaling happens and only
            ' the colors change.
            bitclonegrafik.DrawImage(form_mainform.bildanzeige.Image, New Rectangle(0, 0, bitclone.Width, bitclone.Height), 0, 0, bitclone.Width, bitclone.Height, GraphicsUnit.Pixel, iatt)
            iatt.Dispose()
            bitclonegrafik.Dispose()
            ' The finished copy goes back to the main form.
            form_mainform.bildupdate(bitclone, True)
            Call core.AddLog("Effect: Color-Matrix")
        Catch ex As Exception
            Call eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
