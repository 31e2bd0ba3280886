' Shows a multi-frame GIF passed in by the constructor and lets the user pick one frame by number,
' preview it, and then either hand it to the main form or save it to a file. When the form is
' shown, the frame count is read and the combo box is filled with 1-based labels. Choosing an
' entry calls FrameUpdate with the 0-based index. FrameUpdate selects that frame on the shared
' gifbild and swaps in a new preview bitmap. Button1 and Button3 both act on whatever the preview
' holds at that moment.
Imports Graphics.Core
Imports System.Drawing.Imaging

Public Class form_gifhandler
    Dim core As New class_core
    Dim selectedframe As Integer = 0
    Dim gifpath As String = ""
    Dim gifbild As New Bitmap(10, 10)
    ''' <summary>
    ''' Set in the Shown handler and reused by FrameUpdate for every frame selection.
    ''' </summary>
    Private fdim As FrameDimension
    Private nAnzBilder As Int32

    Public Sub New(ByVal gifimage As Bitmap, ByVal picpath As String)

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Try
            ' Stored before InitializeComponent. The frames are only read later, in the Shown
            ' handler.
            gifbild = gifimage
            gifpath = picpath
        Catch
        End Try

        InitializeComponent()

    End Sub

    Private Sub form_gifhandler_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            ' Only the first frame dimension is used, and the frame count is taken along that
            ' dimension.
            fdim = New FrameDimension(gifbild.FrameDimensionsList(0))
            nAnzBilder = gifbild.GetFrameCount(fdim)

            ' Labels are 1-based, so a 4-frame GIF gives the entries "1" to "4".
            For i As Integer = 0 To nAnzBilder - 1
                framecombo1.Items.Add(Convert.ToString(i + 1))
            Next
            framelbl1.Text = "Frames: " & nAnzBilder.ToString
            pathlbl1.Text = gifpath

        Catch
        End Try
        ' This runs in its own Try, so a failure while reading frames does not stop this call from
        ' being attempted.
        Try
            FrameUpdate(framecombo1.SelectedItem)
        Catch
        End Try
    End Sub

    Private Sub framecombo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles framecombo1.SelectedIndexChanged
        ' The selected item is a label string, so entry "3" becomes frame index 2 here.
        FrameUpdate(framecombo1.SelectedItem - 1)
    End Sub

    Sub FrameUpdate(ByVal frame As Integer)
        selectedframe = frame
        gifbild.SelectActiveFrame(fdim, selectedframe)
        ' The copy holds only the active frame, so the preview stays fixed when gifbild later
        ' selects another frame.
        Dim b As New Bitmap(gifbild)
        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(b)
        g.DrawImage(b, 0, 0, gifbild.Width, gifbild.Height)
        g.Dispose()
        ' The previous preview is disposed before being replaced, so changing frames does not
        ' leave earlier bitmaps undisposed.
        If picbox1.BackgroundImage IsNot Nothing Then picbox1.BackgroundImage.Dispose()
        picbox1.BackgroundImage = b
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Passes the frame currently previewed, not the whole GIF, and then closes this form.
        form_mainform.openimage(picbox1.BackgroundImage, gifpath, True)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        With savedlg1
            ' A cancelled dialog saves nothing. A name ending in none of the four extensions also
            ' saves nothing.
            If .ShowDialog() = DialogResult.OK Then
                ' The format follows the extension, in upper or lower case.
                If .FileName.ToLower.EndsWith(".bmp") Then
                    picbox1.BackgroundImage.Save(.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                ElseIf .FileName.ToLower.EndsWith(".jpg") Then
                    picbox1.BackgroundImage.Save(.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                ElseIf .FileName.ToLower.EndsWith(".gif") Then
                    picbox1.BackgroundImage.Save(.FileName, System.Drawing.Imaging.ImageFormat.Gif)
                ElseIf .FileName.ToLower.EndsWith(".png") Then
                    picbox1.BackgroundImage.Save(.FileName, System.Drawing.Imaging.ImageFormat.Png)
                End If
            End If
        End With
    End Sub


End Class
