Partial Public Class form_farbetauschen

    Dim eventhandler As New class_core.eventhandler
    Dim core As New class_core

    Private Sub form_farbetauschen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The colour to replace starts as the picture's top left pixel, the new colour as white.
        PictureBox1.BackColor = form_mainform.bild.GetPixel(0, 0)
    End Sub

    ''' <summary>
    ''' One handler serves both colour boxes. sender is the box that was clicked, reached
    ''' late-bound, and the dialog opens on its current colour. Cancel leaves that colour unchanged.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, PictureBox2.Click
        ColorDialog1.Color = sender.BackColor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            sender.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        core.RestorePicture()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            With form_mainform
                ' Only pixels of exactly that colour, alpha included, take the new one.
                Dim alt As Integer = PictureBox1.BackColor.ToArgb
                Dim pixel As New class_FastPixel(.bild)
                ' Lock fills the array that GetPixel and SetPixel work on, so it must come before
                ' the loops.
                pixel.Lock()
                For y As Integer = 0 To .bild.Height - 1
                    For x As Integer = 0 To .bild.Width - 1
                        ' ToArgb packs all four channels into one Integer, so a single number
                        ' comparison tests the whole colour. An opaque red (alpha 255) does not
                        ' match a red with alpha 128.
                        If pixel.GetPixel(x, y).ToArgb = alt Then
                            ' The pixel takes the new colour's own alpha, not the alpha it had
                            ' before.
                            pixel.SetPixel(x, y, PictureBox2.BackColor)
                        End If
                    Next
                Next
                ' Unlock(True) writes the array back into .bild. Without it, no replaced pixel
                ' would show.
                pixel.Unlock(True)

                ' bildupdate then shows the changed picture.
                .bildupdate(.bild, True)
            End With

            core.AddLog("Effect: Exchange Color")

        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
