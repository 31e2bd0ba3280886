Partial Public Class form_transform

    Dim eventhandler As New class_core.eventhandler
    Dim core As New class_core

    ''' <summary>
    ''' The worker reads these copies instead of the controls and the main form, because neither
    ''' may be touched from the background thread.
    ''' </summary>
    Dim quelle As Bitmap
    Dim drehen, strecken As Boolean
    Dim winkel, xratio, yratio As Double
    Dim xCorner(), yCorner() As Double

    Private Sub form_transform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The corners start as the picture's own: top left, top right, bottom right, bottom left.
        x1value.Value = form_mainform.bild.Width
        x2value.Value = form_mainform.bild.Width
        y2value.Value = form_mainform.bild.Height
        y3value.Value = form_mainform.bild.Height
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        core.RestorePicture()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        bg1.CancelAsync()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        quelle = form_mainform.bild.Clone
        drehen = RadioButton1.Checked
        strecken = RadioButton2.Checked
        winkel = winkelvalue.Value
        xratio = xratiovalue.Value
        yratio = yratiovalue.Value
        xCorner = New Double() {x0value.Value, x1value.Value, x2value.Value, x3value.Value}
        yCorner = New Double() {y0value.Value, y1value.Value, y2value.Value, y3value.Value}
        Button1.Enabled = False
        ProgressBar1.Value = 0
        bg1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Called by ModAaform after each column of the picture. Returning True stops the transform.
    ''' </summary>
    Private Function Fortschritt(ByVal PercentDone As Double) As Boolean
        bg1.ReportProgress(CInt(PercentDone * 100))
        Return bg1.CancellationPending
    End Function

    Private Sub bg1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg1.DoWork
        If drehen Then
            e.Result = ModAaform.Rotate(quelle, winkel, AddressOf Fortschritt, Color.Transparent)
        ElseIf strecken Then
            e.Result = ModAaform.Stretch(quelle, xratio, yratio, AddressOf Fortschritt, Color.Transparent)
        Else
            e.Result = ModAaform.CreateTransform(quelle, xCorner, yCorner, AddressOf Fortschritt, Color.Transparent)
        End If
        ' A cancelled transform still returns a picture, an empty one, which must not be shown.
        e.Cancel = bg1.CancellationPending
    End Sub

    Private Sub bg1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bg1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub bg1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg1.RunWorkerCompleted
        Button1.Enabled = True
        ProgressBar1.Value = 0
        If e.Error IsNot Nothing Then
            eventhandler.ShowError(core.errortext, e.Error)
        ElseIf Not e.Cancelled Then
            form_mainform.bildupdate(e.Result, True)
            core.AddLog("Tools: 3D Transform")
        End If
    End Sub
End Class
