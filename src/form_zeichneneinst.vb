Partial Public Class form_zeichneneinst

    ''' <summary>
    ''' Shows the SmoothingMode the main window draws with now.
    ''' </summary>
    Private Sub form_zeichneneinst_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.SelectedItem = form_mainform.grafikmodus.ToString
    End Sub

    ''' <summary>
    ''' The chosen mode is kept in grafikmodus for every new picture (bildupdate) and set on grafik
    ''' at once, so the next stroke on the open picture uses it.
    ''' </summary>
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        With form_mainform
            .grafikmodus = [Enum].Parse(GetType(Drawing2D.SmoothingMode), ComboBox1.Text)
            If .grafik IsNot Nothing Then
                .grafik.SmoothingMode = .grafikmodus
            End If
        End With
        Me.Close()
    End Sub

End Class
