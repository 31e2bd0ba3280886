' Brightens or darkens the main form's picture by drawing it through a color matrix that adds
' TrackBar1.Value / 10 to red, green and blue, while another button restores the picture through
' core. The apply handler works on form_mainform's bild, grafik and bildanzeige, and calls
' bildupdate both before and after drawing.
Imports System.Drawing.Imaging


Partial Public Class form_helligkeit





    Dim eventhandler As New class_core.eventhandler
    Dim core As New class_core
    Dim value As Integer = 0
    Dim vorschau As Boolean = False
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        core.RestorePicture()

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim helligkeitswert As Integer
        Try

            With form_mainform

                helligkeitswert = TrackBar1.Value

                .bildupdate(.bild, True)


                ' The fourth row holds per-channel offsets; VB's "/" gives a fractional result, so
                ' a track bar value of 3 adds 0.3 on the 0–1 color scale.
                Dim farbmatrix As ColorMatrix = New ColorMatrix(New Single()() _
            {New Single() {1, 0, 0, 0, 0}, _
            New Single() {0, 1, 0, 0, 0}, _
            New Single() {0, 0, 1, 0, 0}, _
            New Single() {helligkeitswert / 10, helligkeitswert / 10, helligkeitswert / 10, 1, 0}, _
            New Single() {0, 0, 0, 0, 1}})

                ' Create an ImageAttributes object and set its color matrix.
                Dim imgAtt As ImageAttributes = _
                    New ImageAttributes()
                imgAtt.SetColorMatrix(farbmatrix)

                ' Draw the original image, applying the  
                ' color matrix.
                .grafik.DrawImage(.bild, .bildanzeige.ClientRectangle, 0, 0, .bild.Width, .bild.Height, GraphicsUnit.Pixel, imgAtt)
                imgAtt.Dispose()


                ' The Graphics object is disposed here, so it must not be drawn on again unless it
                ' is replaced.
                .grafik.Dispose()


                .bildupdate(.bild, True)
            End With

            core.AddLog("Effect: Brightness")

        Catch ex As Exception
            ' Any failure while drawing is reported with core.errortext, and no log entry is
            ' written.
            eventhandler.ShowError(core.errortext, ex)
        End Try

    End Sub
End Class
