''' <summary>
''' Dialog that gathers picture files in a list, lets entries be removed, and saves them as an
''' animated GIF with a set delay and an optional endless loop. The files are loaded only when
''' saving. A failure while loading or writing shows the error dialog and leaves no log entry.
''' </summary>
Public Class form_gifanimator
    Dim core As New class_core
    Dim eventhandler As New class_core.eventhandler

    Private Sub addbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbut.Click
        ' All chosen files are appended, and the same file may be added twice.
        If opendlg1.ShowDialog() = DialogResult.OK Then bilderlist1.Items.AddRange(opendlg1.FileNames)
    End Sub

    Private Sub removebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removebut.Click
        ' With nothing selected, the click does nothing.
        If bilderlist1.SelectedIndex >= 0 Then bilderlist1.Items.RemoveAt(bilderlist1.SelectedIndex)
    End Sub

    Private Sub savebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebut.Click
        If savedlg1.ShowDialog() = DialogResult.OK Then AnimationSpeichern(savedlg1.FileName)
    End Sub

    ''' <summary>
    ''' Writes the listed pictures, in list order, as one animated GIF.
    ''' </summary>
    Public Sub AnimationSpeichern(ByVal pfad As String)
        Try
            Dim bilder As New List(Of Bitmap)
            For Each datei As String In bilderlist1.Items
                bilder.Add(New class_getimage().GetImage(datei))
            Next
            ' The delay is set in milliseconds; GIF counts 1/100 s.
            Dim gifwriter As New class_gifwriter
            ' Integer division drops the remainder, so 125 ms gives 12 (120 ms) and anything below
            ' 10 ms gives 0. An empty list throws inside WriteGIF and ends in the Catch.
            gifwriter.WriteGIF(pfad, bilder, CInt(delaynum1.Value) \ 10, loopcheck1.Checked)
            core.AddLog("GIF Animation saved: " & pfad)
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub

    Private Sub closebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebut.Click
        Me.Close()
    End Sub
End Class
