' Lets the main window open, show and track the picture being worked on. Menu handlers pass a path
' or a downloaded bitmap to openimage, which copies the picture and hands it to bildupdate;
' bildupdate makes it the shared bild with its Graphics grafik, shows it in the box and the
' sidebar, and redraws the histogram and rulers. openimage then sets the labels, enables the menus
' and marks the picture as open and unsaved. The fields bild, dateipfad, speicherpfad and
' bildoffen carry that state to the closing handler, which offers saving before exit and stores
' the window layout.
Imports ImageCodecTGA, ImageCodecPSD, Graphics.Core, System.Drawing.Drawing2D
Imports System.IO, System.Xml
Partial Public Class form_mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mouse tools raising events to this form; HandlerDispose can dispose this one and
    ''' _handlerRect, but it has no keyword for _handlerMark.
    ''' </summary>
    Public WithEvents _handler As class_MouseRuler 'Klasse class_MouseRuler erstellen
    Public WithEvents _handlerRect As class_MouseRulerRect 'Klasse class_MouseRulerRect erstellen
    Public WithEvents _handlerMark As class_MouseRulerMark 'Klasse class_MouseRulerMark erstellen

    ''' <summary>
    ''' Adds one usc_objecthandler at (posx, posy) over the picture box, but only while the box has
    ''' no child controls, so a second call does nothing until the existing one is removed. Any
    ''' error is swallowed and leaves the box unchanged.
    ''' </summary>
    Sub object_create(ByVal image As Bitmap, ByVal posx As Integer, ByVal posy As Integer)
        If (bildanzeige.Controls.Count = 0) Then 'If man das Image nicht schon in PictureBox hat
            Try
                bildanzeige.Controls.Clear()
                objectcontrol = New usc_objecthandler(image)
                ' The control is added hidden, then moved, and only then shown and focused, so it
                ' first appears at its final place.
                objectcontrol.Visible = False
                bildanzeige.Controls.Add(objectcontrol) 'Umrandung zu PictureBox hinzufügen
                objectcontrol.Location = New System.Drawing.Point(posx, posy) 'Balken Location setzen
                objectcontrol.Visible = True
                objectcontrol.Focus()
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Draws both rulers into new bitmaps the size of their boxes: a tick every 5 pixels, with
    ''' every fifth tick after the first drawn longer. Any error is swallowed and the old ruler
    ''' images stay.
    ''' </summary>
    Sub lineal_redraw()
        Try
            Dim line1 As Bitmap, line2 As Bitmap

            line1 = New Bitmap(linealbox1.Width, linealbox1.Height)
            line2 = New Bitmap(linealbox2.Width, linealbox2.Height)

            Dim i, j As Integer
            Dim grafik1, grafik2 As Graphics

            Dim p As Integer = 0

            grafik1 = Graphics.FromImage(line1)
            grafik2 = Graphics.FromImage(line2)

            For i = 0 To linealbox1.Size.Width Step 5 'Abstand der Striche
                ' p counts ticks: at 0, 5, 10, 15 and 20 it is not 5, so short ticks start at 8;
                ' at 25 it is 5, giving a long tick from 2 and a reset, and after that the long
                ' ticks fall at 50, 75 and so on.
                If (p <> 5) Then
                    grafik1.DrawLine(Pens.Black, i, 8, i, linealbox1.Height)
                Else
                    grafik1.DrawLine(Pens.Black, i, 2, i, linealbox1.Height) 'Strich an der Medianen
                    p = 0
                End If
                p += 1
            Next

            ' The old ruler image is disposed before the new one replaces it, so repeated redraws
            ' on every resize do not pile up bitmaps.
            If linealbox1.Image IsNot Nothing Then linealbox1.Image.Dispose()
            linealbox1.Image = line1

            p = 0

            For j = 0 To linealbox2.Size.Height Step 5 'Abstand der Striche
                If (p <> 5) Then
                    grafik2.DrawLine(Pens.Black, 8, j, linealbox2.Height, j)
                Else
                    grafik2.DrawLine(Pens.Black, 2, j, linealbox2.Height, j) 'Strich an der Medianen
                    p = 0
                End If
                p += 1
            Next
            ' Same swap for the second ruler, whose ticks are horizontal lines at each j.
            If linealbox2.Image IsNot Nothing Then linealbox2.Image.Dispose()
            linealbox2.Image = line2
            ' The Graphics objects are disposed only after both bitmaps are drawn and assigned.
            grafik1.Dispose()
            grafik2.Dispose()
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Keeps the numeric zoom and the button caption in step; the Integer goes into Text by
    ''' implicit conversion, so 100 shows as "100".
    ''' </summary>
    Public Sub RefreshZoom(ByVal value As Integer)
        zoomvalue = value
        zoombut1.Text = value
    End Sub

    ''' <summary>
    ''' wert selects what to dispose: "beide" disposes both handlers in one Try, so if _handler
    ''' fails, _handlerRect is not reached; any other string does nothing.
    ''' </summary>
    Public Sub HandlerDispose(ByVal wert As String)
        If (wert = "beide") Then
            Try
                _handler.Dispose()
                _handlerRect.Dispose()
            Catch

            End Try
        ElseIf (wert = "handler") Then
            Try
                _handler.Dispose()
            Catch

            End Try
        ElseIf (wert = "handlerRect") Then
            Try
                _handlerRect.Dispose()
            Catch

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The inner Try swallows any histogram error, so once the call is reached the function returns
    ''' True.
    ''' </summary>
    Public Function loadhistogram() As Boolean
        Try
            Try
                Usc_sidebar1.Usc_histogram1.ShowHist(bild)
            Catch

            End Try
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills the size, path and resolution fields for dateipfad and returns False on any error.
    ''' Fields set before the failing step keep their new values.
    ''' </summary>
    Public Function loadPictureInfos(ByVal dateipfad As String) As Boolean
        Try
            ' Bytes divided by 1000 and rounded by Convert.ToUInt32: 153600 bytes gives 153.6,
            ' shown as "154 kB".
            bildgroesse = Convert.ToUInt32(My.Computer.FileSystem.GetFileInfo(dateipfad).Length() / 1000).ToString & " kB"
            bildpfad = dateipfad
            ' Reads bild, so bildupdate must already have set the new picture.
            reslbl1.Text = bild.Width.ToString & " x " & bild.Height.ToString
            pfadlbl.Text = dateipfad
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Makes bildauswahl the shared bild. The same bitmap object goes to the main box and the
    ''' sidebar preview, and grafik draws on it.
    ''' </summary>
    Public Sub bildupdate(ByVal bildauswahl As Bitmap, Optional ByVal histo As Boolean = True) 'Das bild anzeige updaten mit einer Auswahl um das Bild zu hotswapen
        bild = bildauswahl 'Die globale Variable setzen
        ' The previous Graphics belongs to the old picture, so it is disposed before a new one is
        ' made on bild.
        If grafik IsNot Nothing Then grafik.Dispose()
        grafik = Graphics.FromImage(bild)
        bildanzeige.Image = bildauswahl 'Die Box updaten

        Usc_sidebar1.vorschaupic.Image = bildauswahl 'Sidebar updaten
        ' Drawing on the picture uses the smoothing chosen in grafikmodus, which the Load handler
        ' sets to anti-aliasing.
        grafik.SmoothingMode = grafikmodus

        ' Callers pass histo False to skip the histogram pass.
        If (histo = True) Then
            loadhistogram() 'Histogramm ebenfalls updaten mit neuem bild
        End If
        lineal_redraw()
    End Sub

    ''' <summary>
    ''' Turns every picture-dependent menu item, sidebar preview button, the zoom button and the
    ''' toolbar on or off together. Both branches must list the same controls, or some would keep a
    ''' stale state.
    ''' </summary>
    Public Sub ButtonsAktivieren(ByVal aktivieren As Boolean)
        If (aktivieren) Then 'Wenn man aktivieren auswählt
            ExportierenToolStripMenuItem.Enabled = True
            SpeichernToolStripMenuItem.Enabled = True
            SpeichernAlsToolStripMenuItem.Enabled = True
            DruckenToolStripMenuItem.Enabled = True
            DruckvorschauToolStripMenuItem.Enabled = True
            SchließenToolStripMenuItem.Enabled = True
            PropertiesToolStripMenuItem.Enabled = True
            OriginalWiederherstellenToolStripMenuItem.Enabled = True
            KopierenToolStripMenuItem.Enabled = True
            EinfügenToolStripMenuItem.Enabled = True
            DeleteToolStripMenuItem.Enabled = True
            ImageASCIIToolStripMenuItem.Enabled = True
            DTransformToolStripMenuItem.Enabled = True
            autoadjustcolorsToolStripMenuItem.Enabled = True

            ColorsToolStripMenuItem.Enabled = True 'Menü Colors
            SharpenToolStripMenuItem.Enabled = True
            BlurToolStripMenuItem.Enabled = True
            BrightenLichtToolStripMenuItem.Enabled = True
            EmbossToolStripMenuItem.Enabled = True
            ColorMatrixToolStripMenuItem.Enabled = True
            skewVerToolStripMenuItem.Enabled = True
            GammaToolStripMenuItem.Enabled = True
            SpecialToolStripMenuItem.Enabled = True
            EdgeDectectToolStripMenuItem.Enabled = True
            HSLFilterToolStripMenuItem.Enabled = True
            ImportEffectToolStripMenuItem1.Enabled = True
            BrightnessToolStripMenuItem.Enabled = True
            ContrastToolStripMenuItem1.Enabled = True
            ColorBalanceToolStripMenuItem.Enabled = True
            TurnToolStripMenuItem1.Enabled = True
            FlipToolStripMenuItem1.Enabled = True
            ResizeToolStripMenuItem.Enabled = True

            Usc_sidebar1.vorschaubildbearbeiten.Enabled = True
            Usc_sidebar1.vorschaubildspeichern.Enabled = True
            Usc_sidebar1.vorschaubildzwischenablage.Enabled = True 'Menü Vorschaubild
            zoombut1.Enabled = True
            ToolStrip1.Enabled = True
        Else 'Deaktivieren 
            ExportierenToolStripMenuItem.Enabled = False
            SpeichernToolStripMenuItem.Enabled = False
            SpeichernAlsToolStripMenuItem.Enabled = False
            DruckenToolStripMenuItem.Enabled = False
            DruckvorschauToolStripMenuItem.Enabled = False
            SchließenToolStripMenuItem.Enabled = False
            PropertiesToolStripMenuItem.Enabled = False
            OriginalWiederherstellenToolStripMenuItem.Enabled = False
            KopierenToolStripMenuItem.Enabled = False
            EinfügenToolStripMenuItem.Enabled = False
            DeleteToolStripMenuItem.Enabled = False
            ImageASCIIToolStripMenuItem.Enabled = False
            DTransformToolStripMenuItem.Enabled = False
            autoadjustcolorsToolStripMenuItem.Enabled = False

            ColorsToolStripMenuItem.Enabled = False 'Menü Colors
            SchließenToolStripMenuItem.Enabled = False
            SharpenToolStripMenuItem.Enabled = False
            BlurToolStripMenuItem.Enabled = False
            BrightenLichtToolStripMenuItem.Enabled = False
            EmbossToolStripMenuItem.Enabled = False
            ColorMatrixToolStripMenuItem.Enabled = False
            skewVerToolStripMenuItem.Enabled = False
            GammaToolStripMenuItem.Enabled = False
            SpecialToolStripMenuItem.Enabled = False
            EdgeDectectToolStripMenuItem.Enabled = False
            HSLFilterToolStripMenuItem.Enabled = False
            ImportEffectToolStripMenuItem1.Enabled = False
            BrightnessToolStripMenuItem.Enabled = False
            ContrastToolStripMenuItem1.Enabled = False
            ColorBalanceToolStripMenuItem.Enabled = False
            TurnToolStripMenuItem1.Enabled = False
            FlipToolStripMenuItem1.Enabled = False
            ResizeToolStripMenuItem.Enabled = False

            Usc_sidebar1.vorschaubildbearbeiten.Enabled = False
            Usc_sidebar1.vorschaubildspeichern.Enabled = False
            Usc_sidebar1.vorschaubildzwischenablage.Enabled = False 'Menü Vorschaubild
            zoombut1.Enabled = False
            ToolStrip1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The ruler bitmaps match their boxes' size, so they are rebuilt whenever the form is resized
    ''' or first shown.
    ''' </summary>
    Private Sub form_mainform_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            lineal_redraw()
        Catch
        End Try
    End Sub
    Private Sub form_mainform_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            lineal_redraw()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' If a picture is open and has no save path, the close is cancelled and a save window is shown
    ''' without waiting for it, suggesting the opened file's name or "Picture1".
    ''' </summary>
    Private Sub hauptfenster_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If (speicherpfad = "" And bildoffen = True) Then
            e.Cancel = True
            Dim bildspeichern As form_speichern
            Try
                If (dateipfad <> "") Then
                    bildspeichern = New form_speichern(My.Computer.FileSystem.GetFileInfo(dateipfad).Name.Replace("Name: ", ""), bild)
                    bildspeichern.Show()
                Else
                    bildspeichern = New form_speichern("Picture1", bild)
                    bildspeichern.Show()
                End If

            Catch
                ' If the save window cannot be made, the user decides: No keeps the form open, Yes
                ' lets it close.
                If MessageBox.Show("Not able to save Image!" & vbNewLine & "Close the Application?", "Error", MessageBoxButtons.YesNo) = DialogResult.No Then
                    e.Cancel = True
                Else
                    e.Cancel = False
                End If
            End Try
        End If
        ' The window layout is stored even when the close was cancelled above. Mono does not save
        ' the settings on exit, so they are saved here.
        Try
            My.Settings.formstate = Me.WindowState
            My.Settings.formsize = Me.Size
            My.Settings.formpos = Me.Location
            My.Settings.Save()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Each step has its own Try, so one failing setting or resource does not stop the later ones.
    ''' </summary>
    Private Sub hauptfenster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            MenuLeiste1.Renderer = renderer
        Catch

        End Try

        Try
            p = New Pen(Color.Black, 1) 'Pen erzeugen
        Catch

        End Try

        Try
            pinseltextur = My.Resources.pinsel_normal 'Textur laden
        Catch

        End Try

        Try
            grafikmodus = SmoothingMode.AntiAlias
        Catch

        End Try

        ' "(none)" marks that no file was opened before; otherwise the stored path becomes the
        ' enabled recent-file item.
        If My.Settings.zuletztgeopend <> "(none)" Then
            zpfadmenuitem.Enabled = True
            Try
                zpfadmenuitem.Text = My.Settings.zuletztgeopend
            Catch

            End Try
        End If
        Try
            languagehandler.SetLanguage(My.Settings.language)
        Catch

        End Try
        ' The window state, size and place saved when closing are restored last.
        Try
            Me.WindowState = My.Settings.formstate
            Me.Size = My.Settings.formsize
            Me.Location = My.Settings.formpos
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' The status bar's visibility follows the item's Checked state after the click.
    ''' </summary>
    Private Sub StatusleisteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusleisteToolStripMenuItem.Click
        If (StatusleisteToolStripMenuItem.Checked = True) Then
            StatusStrip1.Visible = True 'Status sichtbar
        Else
            StatusStrip1.Visible = False 'Status nicht sichtbar
        End If
    End Sub
    ''' <summary>
    ''' The sidebar's visibility follows the item's Checked state after the click.
    ''' </summary>
    Private Sub SidebarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SidebarToolStripMenuItem.Click
        If (SidebarToolStripMenuItem.Checked = True) Then 'Sidebar aktualisieren
            Usc_sidebar1.Visible = True
        Else
            Usc_sidebar1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Resets the path label and zoom to 100 before the new-picture window opens.
    ''' </summary>
    Private Sub BildToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BildToolStripMenuItem1.Click
        pfadlbl.Text = "-"
        zoomvalue = 100
        zoombut1.Text = "100"
        Dim bildneu As New form_neuesbild(True)
        bildneu.Show()
    End Sub
    Private Sub GIFAnimationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GIFAnimationToolStripMenuItem.Click
        form_gifanimator.Show()
    End Sub

    ''' <summary>
    ''' Loads a picture by extension, ignoring case: TGA, PSD and XML each have a loader, any other
    ''' path goes to Bitmap.FromFile. A failure is reported and a 1x1 bitmap is returned instead of
    ''' Nothing.
    ''' </summary>
    Function returnimage(ByVal Dateipfad1 As String) As Bitmap
        Dim image1 As New Bitmap(1, 1)

        ' The extension check ignores case, so "x.TGA", "x.PSD" and "x.XML" go to their own loaders.
        If Not Dateipfad1.ToLower.EndsWith(".tga") And Not Dateipfad1.ToLower.EndsWith(".psd") And Not Dateipfad1.ToLower.EndsWith(".xml") Then
            'Eine normale Pic (png etc.)
            Try
                image1 = System.Drawing.Bitmap.FromFile(Dateipfad1) '*<<<<< Bitmap in dem Pfad öffnen
            Catch ex As Exception
                eventhandler.ShowError("Could not open File!", ex)
            End Try
        ElseIf Dateipfad1.ToLower.EndsWith(".tga") Then
            'TGA
            Try
                image1 = ImageCodecTGA.TargaImage.LoadTargaImage(Dateipfad1) 'TGA laden
            Catch ex As Exception
                eventhandler.ShowError("Could not open File!", ex)
            End Try
        ElseIf Dateipfad1.ToLower.EndsWith(".psd") Then
            Try
                'PSD
                Dim psd_image As ImageCodecPSD.CPSD = New ImageCodecPSD.CPSD

                psd_image.Load(Dateipfad1)
                ' The PSD loader gives a GDI bitmap handle, from which a Bitmap is made.
                image1 = System.Drawing.Bitmap.FromHbitmap(psd_image.GetHBitmap())
            Catch ex As Exception
                eventhandler.ShowError("Could not open File!", ex)
            End Try
        ElseIf Dateipfad1.ToLower.EndsWith(".xml") Then
            Try
                'XML
                Dim xmlreader As New class_xmlreader
                image1 = xmlreader.ReadXML(Dateipfad1)
            Catch ex As Exception
                eventhandler.ShowError("Could not open File!", ex)
            End Try
        End If
        Return image1
    End Function

    ''' <summary>
    ''' Opens the file at pfad: a program file offers its icons (form_iconselect), a GIF of more than
    ''' one frame offers its frames (form_gifhandler), any other picture is shown at once.
    ''' </summary>
    Public Sub openimage(ByVal pfad As String, ByVal neu As Boolean)
        ' A path ending in exe, dll or ocx (any case) is treated as a program file: its small and
        ' large icons go to the icon chooser and nothing is opened here.
        If pfad.ToLower.EndsWith(".exe") Or pfad.ToLower.EndsWith(".dll") Or pfad.ToLower.EndsWith(".ocx") Then
            Try
                Dim entpacker As New class_IconEntpacker
                Dim iconwahl As New form_iconselect(entpacker.Extract(pfad, IconSize.Small), entpacker.Extract(pfad, IconSize.Large), pfad)
                iconwahl.Show()
            Catch
                ' Under Mono shell32 is missing, and its exception has no TargetSite to report.
                eventhandler.ShowError("Could not open File!")
            End Try
            Exit Sub
        End If
        Dim geladen As Bitmap = New class_getimage().GetImage(pfad)
        ' AndAlso means the frame count is read only for GIF files; it counts frames along the
        ' first frame dimension, so a single-frame GIF opens directly.
        If pfad.ToLower.EndsWith(".gif") AndAlso geladen.GetFrameCount(New Imaging.FrameDimension(geladen.FrameDimensionsList(0))) > 1 Then
            Dim gifwahl As New form_gifhandler(geladen, pfad)
            gifwahl.Show()
        Else
            openimage(geladen, pfad, neu)
        End If
    End Sub

    ''' <summary>
    ''' Shows a copy of image as the picture to work on. neu marks a newly opened picture: it becomes the
    ''' recently opened file, a layer and a log entry; a restore only reloads.
    ''' </summary>
    Public Sub openimage(ByVal image As Bitmap, ByVal pfad As String, ByVal neu As Boolean)
        ' The picture shown is a copy, so changes to it do not reach the loaded or downloaded
        ' source bitmap.
        Dim kopie As New Bitmap(image)
        ' The copy keeps the file's resolution; a picture made under Mono has none (0), which SetResolution refuses.
        If image.HorizontalResolution > 0 Then kopie.SetResolution(image.HorizontalResolution, image.VerticalResolution)
        ' bildupdate comes first because the centering, the size and loadPictureInfos all read the
        ' new bild.
        bildupdate(kopie, True)
        picpanel1.Visible = True
        ' Mono does not anchor a hidden panel, so the shown one takes the span of the two rulers.
        picpanel1.SetBounds(linealbox1.Left, linealbox1.Bottom, linealbox1.Width, linealbox2.Bottom - linealbox1.Bottom)
        ' Centering uses the panel's new bounds, so it must follow SetBounds.
        bildanzeige.Location = core.CenterImage(bild, picpanel1)
        bildsize = bild.Size
        loadPictureInfos(pfad)
        ButtonsAktivieren(True)
        bildoffen = True
        ' An empty save path marks the picture as unsaved, which makes the closing handler offer
        ' to save it.
        speicherpfad = ""
        RefreshZoom(100)
        ' Only a newly opened file updates the recent file, which is saved at once, and adds a
        ' layer named after the file plus a log entry.
        If neu Then
            My.Settings.zuletztgeopend = pfad
            My.Settings.Save()
            zpfadmenuitem.Text = pfad
            zpfadmenuitem.Enabled = True
            ebenenhandler.layeradd(bild, Path.GetFileName(pfad))
            core.AddLog("Picture opened: " & pfad)
        End If
    End Sub

    ''' <summary>
    ''' dateipfad is set before opening because the closing handler takes the suggested save name
    ''' from it; any error while opening is swallowed.
    ''' </summary>
    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripMenuItem.Click
        With bildoeffnen1
            If .ShowDialog() = DialogResult.OK And .FileName <> "" Then
                Try
                    dateipfad = .FileName
                    openimage(dateipfad, True)
                Catch

                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Reopens the recent file as a new picture; dateipfad changes only after openimage returns
    ''' without an exception.
    ''' </summary>
    Private Sub zpfadmenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zpfadmenuitem.Click
        openimage(zpfadmenuitem.Text, True)
        dateipfad = zpfadmenuitem.Text
    End Sub

    ''' <summary>
    ''' neu is False, so a web picture adds no recent file, layer or log entry; the URL stands in
    ''' the path field.
    ''' </summary>
    Private Sub AusWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusWebsiteToolStripMenuItem.Click
        Dim url As String = InputBox("Please insert the URL of the Picture.", "Import Image from Website...", "http://")
        Try
            openimage(class_webpic.WebPic(url), url, False)
        Catch ex As Exception
            eventhandler.ShowError("No connection to the internet or wrong path!", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stores bild through class_xmlwriter under a .xml name, an extension that returnimage passes
    ''' to class_xmlreader.
    ''' </summary>
    Private Sub ByteArrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByteArrayToolStripMenuItem.Click
        ' A cancelled dialog writes nothing; an error from the writer is shown.
        Try
            Dim savedialog1 As New SaveFileDialog
            With savedialog1
                .Filter = "Byte-Array (*.xml)|*.xml"
                If .ShowDialog() <> DialogResult.OK Then Exit Sub

                Dim xmlwriter As New class_xmlwriter
                xmlwriter.WriteXML(.FileName, bild)
            End With
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub

    Private Sub MobileGeräteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MobileGeräteToolStripMenuItem.Click
        form_mobiledevice.Show()
    End Sub
End Class
