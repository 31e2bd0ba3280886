Public Class form_neuesbild
    Dim core As New class_core
    Dim eventhandler As New class_core.eventhandler
    Dim neu As Boolean

    ''' <summary>
    ''' neu: the picture is a new one of its own and, like a newly opened file, gets a layer and a
    ''' log entry.
    ''' </summary>
    Public Sub New(ByVal neu As Boolean)
        InitializeComponent()
        Me.neu = neu
    End Sub

    Private Sub farbbut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles farbbut1.Click
        colordlg1.Color = farbpic1.BackColor
        If colordlg1.ShowDialog() = DialogResult.OK Then farbpic1.BackColor = colordlg1.Color
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Try
            Dim neubild As New Bitmap(CInt(breitenum1.Value), CInt(hoehenum1.Value))
            Using g As Graphics = Graphics.FromImage(neubild)
                g.Clear(farbpic1.BackColor)
            End Using
            With form_mainform
                ' The picture has no file: no recently opened entry, and saving asks for a name.
                .dateipfad = ""
                .openimage(neubild, "", False)
                .reslbl1.Text = neubild.Width.ToString & " x " & neubild.Height.ToString
            End With
            If neu Then
                Dim ebenenhandler As New class_core.ebenenhandler
                ebenenhandler.layeradd(form_mainform.bild, "New Image")
                core.AddLog("New picture: " & neubild.Width.ToString & " x " & neubild.Height.ToString)
            End If
            Me.Close()
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub

    Private Sub abbrechenbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abbrechenbut.Click
        Me.Close()
    End Sub
End Class
