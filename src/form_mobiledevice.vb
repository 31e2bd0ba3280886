''' <summary>
''' Saves the main window's picture, scaled to the size in sizecombo1, as a JPEG at a path from
''' savedlg1 or from any caller of Exportieren, logging only a successful save and showing any
''' exception.
''' </summary>
Public Class form_mobiledevice
    Dim core As New class_core
    Dim eventhandler As New class_core.eventhandler

    Private Sub exportbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exportbut.Click
        If savedlg1.ShowDialog() = DialogResult.OK Then Exportieren(savedlg1.FileName)
    End Sub

    ''' <summary>
    ''' Saves the main window's picture, scaled to the chosen screen size ("width x height"), as a JPEG
    ''' file.
    ''' </summary>
    Public Sub Exportieren(ByVal pfad As String)
        Try
            ' For "480x320" the parts are 480 and 320; a text without an x leaves one part, so
            ' masse(1) throws and nothing is saved.
            Dim masse() As String = sizecombo1.Text.Split("x"c)
            Using klein As New Bitmap(form_mainform.bild, CInt(masse(0)), CInt(masse(1)))
                klein.Save(pfad, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using
            core.AddLog("Export for mobile devices (" & sizecombo1.Text & "): " & pfad)
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub

    Private Sub closebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebut.Click
        Me.Close()
    End Sub
End Class
