''' <summary>
''' Lets the user set red, green and blue levels, each capped by a master slider, previews them as a
''' 256×256 graph, and applies them on a background worker. Scrolls redraw the preview and copy the
''' slider values into public integer fields, and only those fields are read by the worker. The
''' completion handler hands the result to the main form and logs it.
''' </summary>
Public Class form_colorfilter
    Dim eventhandler As New class_core.eventhandler
    Dim core As New class_core

    Dim filterbitmap As Bitmap
    Dim filtergrafik As Graphics
    Private setcolor As Color


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        core.RestorePicture()
    End Sub

    Private Sub form_farbfilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs the scroll handler first, so the sliders are capped and the preview is drawn before
        ' the form shows.
        TrackBar1_Scroll(sender, e)
        ' Cloned so the worker edits a copy, and the main form's image changes only when a run
        ' completes.
        filterbitmap = form_mainform.bild.Clone
        setcolor = Color.White
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Public trackr As Integer = 0
    Public trackg As Integer = 0
    Public trackb As Integer = 0

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, trackblau.Scroll, trackgruen.Scroll, trackrot.Scroll
        Aktualisieren()
        ' Read after Aktualisieren so the fields hold the capped values; the worker uses these
        ' fields because the controls belong to the UI thread.
        trackr = trackrot.Value
        trackg = trackgruen.Value
        trackb = trackblau.Value

    End Sub
    Dim filterbit As Bitmap
    Dim filtergraph As Graphics
    Public Sub Aktualisieren()
        ' Lowering Maximum below a slider's Value pulls that Value down to the new cap (set here
        ' too, as Mono leaves the Value above it).
        trackrot.Maximum = (TrackBar1.Value)
        trackgruen.Maximum = (TrackBar1.Value)
        trackblau.Maximum = (TrackBar1.Value)
        trackrot.Value = Math.Min(trackrot.Value, TrackBar1.Value)
        trackgruen.Value = Math.Min(trackgruen.Value, TrackBar1.Value)
        trackblau.Value = Math.Min(trackblau.Value, TrackBar1.Value)

        Label5.Text = "R = " & trackrot.Value
        Label6.Text = "G = " & trackgruen.Value
        Label7.Text = "B = " & trackblau.Value

        filterbit = New Bitmap(256, 256)
        filtergraph = Graphics.FromImage(filterbit)
        ' GDI+ draws with y growing downward, so the graph is drawn flipped vertically to put level
        ' 0 at the bottom, with red on the left.
        filtergraph.Transform = New Drawing2D.Matrix(1, 0, 0, -1, 0, 255)

        filtergraph.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' With the flip, level 0 lands on pixel row 255 and level 255 on row 0.
        filtergraph.DrawLine(Pens.Black, 0, TrackBar1.Value, 255, TrackBar1.Value)

        filtergraph.DrawLine(Pens.Red, 0, trackrot.Value, 85, trackrot.Value)

        ' Slopes from the red level to the green level, e.g. red 100 and green 200 runs from
        ' (86,100) to (170,200).
        filtergraph.DrawLine(Pens.Green, 86, trackrot.Value, 170, trackgruen.Value)


        filtergraph.DrawLine(Pens.Blue, 171, trackgruen.Value, 255, trackblau.Value)


        filtergraph.Dispose()
        ' The old preview is disposed only after the new one is assigned, so the PictureBox never
        ' holds a disposed image.
        Dim altbild As Image = PictureBox1.Image
        PictureBox1.Image = filterbit
        If altbild IsNot Nothing Then altbild.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' RunWorkerAsync throws while the worker is busy, so a click during a run is ignored.
        If bg1.IsBusy Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        bg1.RunWorkerAsync()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim help As New form_helpdialog("You can replace one color with a custom color.")
        help.Show()
    End Sub

    Private Sub bg1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg1.DoWork

        Dim colorlevel As New class_colorlevel
        ' The previous result is the input here, so repeated runs filter the already filtered
        ' image.
        filterbitmap = colorlevel.ImageColorLevel(filterbitmap, 0, trackr, 0, trackg, 0, trackb)


    End Sub

    Private Sub bg1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bg1.ProgressChanged
    End Sub

    'Background worker hat die Bearbeitung des Bildes beendet

    Private Sub bg1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg1.RunWorkerCompleted

        Try
            ' Rethrowing sends worker errors to the same Catch, so on failure the main image is
            ' left unchanged and the cursor is still reset.
            If e.Error IsNot Nothing Then Throw e.Error
            form_mainform.bild = filterbitmap
            form_mainform.bildupdate(form_mainform.bild, True)
            Me.Cursor = Cursors.Arrow
            core.AddLog("Effect: Color Filter")
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
