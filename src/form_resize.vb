''' <summary>
''' Dialog that loads the main form's picture size and resolution into editable fields, then on
''' confirm hands the main form a resized copy at the chosen resolution, logs it and closes.
''' </summary>
Public Class form_resize
    Dim core As New class_core
    Dim eventhandler As New class_core.eventhandler

    Public Sub New()
        InitializeComponent()
        ' Button1_Click has no Handles clause, so this AddHandler is its only wiring.
        AddHandler Button1.Click, AddressOf Button1_Click
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub form_size_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' A picture larger than a field's maximum raises that maximum, so every field shows it.
        Try
            ' If this throws, for instance with no picture loaded, the empty Catch skips every
            ' remaining field.
            Dim b1 As Bitmap = form_mainform.bild
            breitelbl.Text = b1.Width.ToString
            widthvalue1.Maximum = Math.Max(widthvalue1.Maximum, b1.Width)
            ' The Maximum is raised first so this Value stays within the allowed range.
            widthvalue1.Value = b1.Width
            hoehelbl.Text = b1.Height.ToString
            heightvalue1.Maximum = Math.Max(heightvalue1.Maximum, b1.Height)
            heightvalue1.Value = b1.Height
            aufllbl.Text = b1.HorizontalResolution.ToString
            resolutionvalue.Maximum = Math.Max(resolutionvalue.Maximum, CDec(b1.HorizontalResolution))
            resolutionvalue.Value = CDec(b1.HorizontalResolution)
        Catch : End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' ComboBox1 offers only Pixel, so width and height are pixel counts.
            Dim b1 As New Bitmap(form_mainform.bild, CInt(widthvalue1.Value), CInt(heightvalue1.Value))
            ' One field sets both horizontal and vertical resolution.
            b1.SetResolution(resolutionvalue.Value, resolutionvalue.Value)
            form_mainform.bildupdate(b1, True)
            core.AddLog("Image: Resize")
            Me.Close()
        Catch ex As Exception
            ' On failure the Close is skipped, so the dialog stays open.
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
