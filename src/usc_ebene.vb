''' <summary>
''' Eine Ebene in der Ebenenliste der Seitenleiste: Vorschaubild und Name, ein Klick wählt sie aus
''' </summary>
Public Class usc_ebene
    Dim ebenenposition As Integer
    Dim markiert As Color = Color.LightSteelBlue

    Public Sub New(ByVal ebenenbild As Bitmap, ByVal name As String, ByVal position As Integer, ByVal aktiv As Boolean)
        InitializeComponent()
        ebenenpic.Image = ebenenbild
        ebenenlbl.Text = name
        ebenenposition = position
        'Die aktive Ebene ist farbig hinterlegt
        If aktiv Then
            Me.BackColor = markiert
        End If
    End Sub

    Private Sub usc_ebene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, ebenenpic.Click, ebenenlbl.Click
        form_mainform.selectedlayer = ebenenposition
        'Markierung auf diese Ebene verschieben
        For Each ebene As Control In Me.Parent.Controls
            ebene.BackColor = Color.Empty
        Next
        Me.BackColor = markiert
    End Sub

End Class
