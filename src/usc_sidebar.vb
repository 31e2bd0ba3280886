''' <summary>
''' Seitenleiste des Hauptfensters: Vorschau, Histogramm, Ebenen, Farbe und Stiftbreite,
''' Aufhellen/Abdunkeln, Pinseltextur, Lupe und die fünf Ablageplätze
''' </summary>
Public Class usc_sidebar

    Dim eventhandler As New class_core.eventhandler

#Region "Vorschaubild"

    Private Sub vorschaubildbearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vorschaubildbearbeiten.Click
        'Das Vorschaubild (z.B. der Ausschnitt der Lupe) wird das Bild, das bearbeitet wird
        form_mainform.openimage(vorschaupic.Image, form_mainform.dateipfad, False)
    End Sub

    Private Sub vorschaubildspeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vorschaubildspeichern.Click
        form_mainform.bildspeichern(vorschaupic.Image)
    End Sub

    Private Sub vorschaubildzwischenablage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vorschaubildzwischenablage.Click
        Try
            Dim daten As New DataObject
            daten.SetImage(vorschaupic.Image)
            ' Mono gives a picture back to this program only under a format of its own.
            daten.SetData(GetType(Bitmap), vorschaupic.Image.Clone)
            Clipboard.SetDataObject(daten, True)
        Catch ex As Exception
            eventhandler.ShowError("Cannot save picture in Clipboard!", ex)
        End Try
    End Sub

#End Region

#Region "Werkzeuge"

    Private Sub colorpic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles colorpic1.Click
        'Zeichenfarbe wählen
        farbdialog1.Color = colorpic1.BackColor
        If farbdialog1.ShowDialog() = DialogResult.OK Then
            colorpic1.BackColor = farbdialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Gibt die Werte der Regler an das Hauptfenster: beim Laden die Startwerte, danach jede
    ''' Änderung durch den Benutzer (Scroll kommt nur vom Benutzer, nicht schon beim Aufbau).
    ''' </summary>
    Private Sub regler_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, lupefaktor1.Scroll, hellgroesse1.Scroll, hellfaktor1.Scroll
        form_mainform.lupefaktor = lupefaktor1.Value
        form_mainform.brightensize = hellgroesse1.Value
        form_mainform.brightenfactor = hellfaktor1.Value
    End Sub

    Private Sub textur1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textur1.Click
        form_mainform.pinseltextur = My.Resources.pinsel_normal
    End Sub

    Public Sub ToolMagnifier(ByVal anzeigen As Boolean)
        'Regler für die Größe der Lupe nur beim Werkzeug Lupe zeigen
        lupepanel1.Visible = anzeigen
    End Sub

#End Region

#Region "Ablageplätze"

    Public Sub bildhinzufuegen(ByVal slot As Integer, ByVal bild As Bitmap)
        'Eine Kopie des Bildes im Platz 1 bis 5 ablegen und anzeigen
        Select Case slot
            Case 1
                slot1.Image = New Bitmap(bild)
            Case 2
                slot2.Image = New Bitmap(bild)
            Case 3
                slot3.Image = New Bitmap(bild)
            Case 4
                slot4.Image = New Bitmap(bild)
            Case 5
                slot5.Image = New Bitmap(bild)
        End Select
    End Sub

    Private Sub slot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slot1.Click, slot2.Click, slot3.Click, slot4.Click, slot5.Click
        'Ein belegter Platz gibt sein Bild als das Bild zurück, das bearbeitet wird
        Dim platz As PictureBox = CType(sender, PictureBox)
        If platz.Image IsNot Nothing Then
            form_mainform.bildupdate(New Bitmap(platz.Image), True)
        End If
    End Sub

#End Region

End Class
