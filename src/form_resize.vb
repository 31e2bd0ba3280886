Public Class form_resize
    Dim core As New class_core
    Dim eventhandler As New class_core.eventhandler

    Public Sub New()
        InitializeComponent()
        AddHandler Button1.Click, AddressOf Button1_Click
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub form_size_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Width over 1920, height over 1080 or resolution over 600 dpi makes a Value assignment
        ' throw; the empty Catch then skips all later fields.
        Try
            Dim b1 As Bitmap = CType(form_mainform.bild.Clone, Bitmap)
            breitelbl.Text = b1.Width.ToString
            widthvalue1.Value = b1.Width
            hoehelbl.Text = b1.Height.ToString
            heightvalue1.Value = b1.Height
            aufllbl.Text = b1.HorizontalResolution.ToString
            resolutionvalue.Value = CDec(b1.HorizontalResolution)
        Catch : End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' ComboBox1 offers only Pixel, so width and height are pixel counts.
            Dim b1 As New Bitmap(form_mainform.bild, CInt(widthvalue1.Value), CInt(heightvalue1.Value))
            b1.SetResolution(resolutionvalue.Value, resolutionvalue.Value)
            form_mainform.bildupdate(b1, True)
            core.AddLog("Image: Resize")
            Me.Close()
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
