' Handles the main window's menu commands and the left mouse press on the picture display, all
' working on shared form fields: bild (the current Bitmap), grafik (a Graphics drawn onto a
' bitmap), speicherpfad (the last save path) and the tool flags. Saving chooses an image format
' from the file suffix and records the path, so a later plain save writes there again without a
' dialog. Most one-click effects call bildupdate(bild, True), hand bild to an effect routine whose
' return value is not kept, then call bildupdate again; an empty Catch makes any failure silent.
' Commands with settings only open another form, and zoom items replace bild with the bitmap
' ScaleByPercent returns. Closing swaps in a 10 by 10 white bitmap, rebuilds grafik over it and
' resets zoom, layers and the open flag.
Imports System.IO
Imports Graphics.Core.class_exporthandler

Partial Public Class form_mainform
    Inherits System.Windows.Forms.Form

    ' ZUGRIFFSFUNKTIONEN _________________________________________________________________________________________________________

    ' DATEI --> SPEICHERN ________________________________________________________________________________________________________
    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        'Zugriffsfunktion: Datei --> Speichern
        If speicherpfad = "" Then 'Falls die Datei noch nicht gespeichert wurde
            ' The image format is chosen from the file name's ending, in upper or lower case. A
            ' name whose ending matches none of the listed suffixes writes no file.
            Try
                ' The same dialog object is used by bildspeichern, which presets the name to
                ' Picture1; this branch does not reset FileName, so the dialog opens with whatever
                ' name it held from its last use.
                With bildspeichern1 'Speichern-Dialog erscheinen lassen:
                    ' A cancelled dialog or an empty FileName means no file name was chosen, and
                    ' then nothing is written.
                    If .ShowDialog() = DialogResult.OK And .FileName <> "" Then
                        ' The suffix tests run in order and the first match wins; .jpg and .jpeg
                        ' both give Jpeg.
                        If .FileName.ToLower.EndsWith(".bmp") Then 'Speichern als Bitmap
                            bild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                        ElseIf .FileName.ToLower.EndsWith(".jpg") Or .FileName.ToLower.EndsWith(".jpeg") Then 'Speichern als JPG-Bild
                            bild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                        ElseIf .FileName.ToLower.EndsWith(".png") Then 'Speichern als Png-Grafik
                            bild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Png)
                        ElseIf .FileName.ToLower.EndsWith(".gif") Then 'Speichern als Gif
                            bild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Gif)
                        ElseIf .FileName.ToLower.EndsWith(".emf") Then 'Speichern als Emf
                            bild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Emf)
                        ElseIf .FileName.ToLower.EndsWith(".wmf") Then 'Speichern als Wmf
                            bild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Wmf)
                        ' A name such as scan.tiff fails the .tif test but passes the .tiff test,
                        ' so both spellings are written as Tiff.
                        ElseIf .FileName.ToLower.EndsWith(".tif") Or .FileName.ToLower.EndsWith(".tiff") Then 'Speichern als Tiff
                            bild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Tiff)
                        ElseIf .FileName.ToLower.EndsWith(".exif") Then 'Speichern als Exif
                            bild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Exif)
                        ElseIf .FileName.ToLower.EndsWith(".ico") Then 'Speichern als Ico(Icon)
                            bild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Icon)
                        End If
                        ' The path is recorded after any confirmed name, even one whose suffix
                        ' matched no branch, so the next Speichern goes to the Else branch with
                        ' that same path.
                        speicherpfad = .FileName
                    End If
                End With
            Catch ex As Exception
                ' Save runs before the path is recorded, so if it throws, speicherpfad keeps its
                ' earlier value and the next Speichern opens the dialog again.
                eventhandler.ShowError(core.errortext, ex)
            End Try
        Else
            ' Once a path is known, no dialog appears and the current bild overwrites the file at
            ' speicherpfad.
            Try 'Wird angewendet wenn die Datei bereits gespeichert wurde
                ' This suffix chain must stay in step with the other two in this file; a suffix
                ' added to only one of them gives that command different results.
                If speicherpfad.ToLower.EndsWith(".bmp") Then 'Speichern als Bitmap
                    bild.Save(speicherpfad, System.Drawing.Imaging.ImageFormat.Bmp)
                ElseIf speicherpfad.ToLower.EndsWith(".jpg") Or speicherpfad.ToLower.EndsWith(".jpeg") Then 'Speichern als JPG-Bild
                    bild.Save(speicherpfad, System.Drawing.Imaging.ImageFormat.Jpeg)
                ElseIf speicherpfad.ToLower.EndsWith(".png") Then 'Speichern als Png-Grafik
                    bild.Save(speicherpfad, System.Drawing.Imaging.ImageFormat.Png)
                ElseIf speicherpfad.ToLower.EndsWith(".gif") Then 'Speichern als Gif
                    bild.Save(speicherpfad, System.Drawing.Imaging.ImageFormat.Gif)
                ElseIf speicherpfad.ToLower.EndsWith(".emf") Then 'Speichern als Emf
                    bild.Save(speicherpfad, System.Drawing.Imaging.ImageFormat.Emf)
                ElseIf speicherpfad.ToLower.EndsWith(".wmf") Then 'Speichern als Wmf
                    bild.Save(speicherpfad, System.Drawing.Imaging.ImageFormat.Wmf)
                ElseIf speicherpfad.ToLower.EndsWith(".tif") Or speicherpfad.ToLower.EndsWith(".tiff") Then 'Speichern als Tiff
                    bild.Save(speicherpfad, System.Drawing.Imaging.ImageFormat.Tiff)
                ElseIf speicherpfad.ToLower.EndsWith(".exif") Then 'Speichern als Exif
                    bild.Save(speicherpfad, System.Drawing.Imaging.ImageFormat.Exif)
                ElseIf speicherpfad.ToLower.EndsWith(".ico") Then 'Speichern als Ico(Icon)
                    bild.Save(speicherpfad, System.Drawing.Imaging.ImageFormat.Icon)
                End If
            Catch ex As Exception
                ' Errors here are reported the same way as in the dialog branch, and speicherpfad
                ' is left as it was.
                eventhandler.ShowError(core.errortext, ex)
            End Try
        End If
    End Sub


    ' DATEI --> SPEICHERN ALS ____________________________________________________________________________________________________

    Private Sub SpeichernAlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernAlsToolStripMenuItem.Click
        'Zugriffsfunktion: Datei --> Bild speichern als
        bildspeichern(bild)
    End Sub
    ''' <summary>
    ''' Saves any bitmap given to it, not only bild; Speichern Als passes bild. Whatever the
    ''' outcome, the function returns Nothing, so callers learn nothing about success from its
    ''' result.
    ''' </summary>
    Public Function bildspeichern(ByVal speicherbild As Bitmap) As Object
        Try
            With bildspeichern1 'Speichern-Dialog erscheinen lassen:
                ' Presetting the name on every call means Save As never proposes the last used
                ' path, unlike the dialog branch in Speichern.
                .FileName = "Picture1"
                If .ShowDialog() = DialogResult.OK And .FileName <> "" Then
                    If .FileName.ToLower.EndsWith(".bmp") Then 'Speichern als Bitmap
                        speicherbild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                    ElseIf .FileName.ToLower.EndsWith(".jpg") Or .FileName.ToLower.EndsWith(".jpeg") Then 'Speichern als JPG-Bild
                        speicherbild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                    ElseIf .FileName.ToLower.EndsWith(".png") Then 'Speichern als Png-Grafik
                        speicherbild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Png)
                    ElseIf .FileName.ToLower.EndsWith(".gif") Then 'Speichern als Gif
                        speicherbild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Gif)
                    ElseIf .FileName.ToLower.EndsWith(".emf") Then 'Speichern als Emf
                        speicherbild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Emf)
                    ElseIf .FileName.ToLower.EndsWith(".wmf") Then 'Speichern als Wmf
                        speicherbild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Wmf)
                    ElseIf .FileName.ToLower.EndsWith(".tif") Or .FileName.ToLower.EndsWith(".tiff") Then 'Speichern als Tiff
                        speicherbild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Tiff)
                    ElseIf .FileName.ToLower.EndsWith(".exif") Then 'Speichern als Exif
                        speicherbild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Exif)
                    ElseIf .FileName.ToLower.EndsWith(".ico") Then 'Speichern als Ico(Icon)
                        speicherbild.Save(.FileName, System.Drawing.Imaging.ImageFormat.Icon)
                    End If
                    ' Because the path is stored here, a later Speichern writes bild to this file
                    ' without asking, even when speicherbild was a different bitmap.
                    speicherpfad = .FileName 'Speicherpfad festhalten
                End If
            End With
        Catch ex As Exception
            ' Save is called before the path is stored, so a failed write leaves speicherpfad
            ' unchanged.
            eventhandler.ShowError(core.errortext, ex)
        End Try
        ' Nothing is returned on success, on cancel and after an error alike.
        Return Nothing
    End Function

    ' DATEI --> SCHLIEßEN ________________________________________________________________________________________________________
    Private Sub SchließenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchließenToolStripMenuItem.Click
        ' The menu item and any other caller share CloseImage, so the reset steps live in one
        ' place.
        CloseImage()
    End Sub
    ''' <summary>
    ''' Order matters: the buttons are disabled first, the new bitmap is created before grafik is
    ''' rebuilt over it, and bildsize is read only after bild is replaced.
    ''' </summary>
    Public Sub CloseImage()
        ButtonsAktivieren(False)
        ' A 10 by 10 bitmap stands in for "no picture", so code that draws on bild or grafik still
        ' has a valid surface.
        bild = New Bitmap(10, 10)
        ' The old Graphics belongs to the previous bitmap and is disposed before the new one is
        ' made; the Nothing check covers a call made before any grafik exists.
        If grafik IsNot Nothing Then grafik.Dispose()
        grafik = System.Drawing.Graphics.FromImage(bild) 'Grafik-Feld mit Bild verbinden
        grafik.Clear(Color.White) 'Gesamtes Bild füllen
        ' bildsize becomes 10 by 10 here, matching the placeholder bitmap.
        bildsize = bild.Size 'Bildsize feststellen
        picpanel1.Visible = False
        bildupdate(bild, False) 'Bild anzeigen lassen
        Me.Cursor = Cursors.Arrow
        pfadlbl.Text = "-" 'Speicherpfad-Anzeige zurücksetzen
        ' The zoom box text and zoomvalue are both reset to 100, so the box and the stored value
        ' agree.
        zoombut1.Text = "100" 'Zoom-Box zurücksetzen
        zoomvalue = 100 'Zoom-Wert auf 100% zurücksetzen
        ' Layers are deleted and the counter zeroed together, so ebenenanzahl matches the now
        ' empty layer list.
        ebenenhandler.deletealllayers()
        ebenenanzahl = 0
        bildoffen = False 'Es ist aib jetzt kein Bild mehr geöffnet
    End Sub
    ' DATEI --> BEENDEN __________________________________________________________________________________________________________
    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        'Zugriffsfunktion: Datei --> Beenden
        Close() 'Programm soll sich beenden
    End Sub

    '---------------------------- BEARBEITEN -> KOPIEREN in die ZWISCHENABLAGE
    Private Sub KopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopierenToolStripMenuItem.Click
        ' The picture is placed on the clipboard in two formats: the standard image format for
        ' other programs, and a clone stored under the Bitmap type for FromClipboard to read.
        Try
            ' SetDataObject throws when the clipboard cannot be written to, and the message
            ' is shown to the user.
            Dim daten As New DataObject
            ' SetImage stores bild itself, while the Bitmap entry below gets a clone, so later
            ' edits to bild while the data object is held do not change that second copy.
            daten.SetImage(bild)
            ' Mono gives a picture back to this program only under a format of its own.
            daten.SetData(GetType(Bitmap), bild.Clone)
            ' Passing True asks the clipboard to keep the data after this program exits.
            Clipboard.SetDataObject(daten, True)
        Catch ex As Exception
            ' Any failure while filling or writing the clipboard ends up here, and the user sees
            ' this fixed message with the exception.
            eventhandler.ShowError("Cannot save picture in Clipboard!", ex)
        End Try
    End Sub
    ''' <summary>
    ''' The If operator tries the standard image first and falls back to the data stored under the
    ''' Bitmap type's full name, which is the format Kopieren writes with SetData(GetType(Bitmap),
    ''' ...). The result goes to object_create at position 0, 0.
    ''' </summary>
    Private Sub FromClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromClipboardToolStripMenuItem.Click
        If Clipboard.ContainsImage Then
            ' Nothing is read unless ContainsImage reports an image, so an empty clipboard or one
            ' with only text does nothing.
            object_create(If(Clipboard.GetImage, Clipboard.GetData(GetType(Bitmap).FullName)), 0, 0)
        End If
    End Sub
    ''' <summary>
    ''' Opens a picture file and hands the image returnimage loads from it to object_create at
    ''' position 0, 0.
    ''' </summary>
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        'Datei öffnen, um eine Ebene hinzuzufügen
        Dim pastedialog As New OpenFileDialog
        With pastedialog
            ' The filter lists six extensions; other files are not offered in the dialog.
            .Filter = "Supported File Types (*.bmp, *.jpg, *.gif, *.png, *.psd, *.tga)|*.bmp;*.jpg;*.gif;*.png;*.psd;*.tga" 'Dateitypfilter
            ' The dialog result is ignored; a new OpenFileDialog starts with an empty FileName,
            ' and cancelling leaves it empty, so the check below stops a cancelled paste.
            .ShowDialog()
            If Not .FileName = "" Then
                object_create(returnimage(.FileName), 0, 0)
            End If
        End With
    End Sub

    '-------------------------------------- BILD --------------------------------
    '-------------------------------------- AUSSCHNEIDEN
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        'Restlichen Teil des Bilds löschen:
        grafik.Clear(Color.White)
        ' After grafik.Clear fills its whole surface with white, bildupdate shows bild with the
        ' change.
        bildupdate(bild, True)
    End Sub

    Private Sub OriginalWiederherstellenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OriginalWiederherstellenToolStripMenuItem.Click
        ' Handing the work to core leaves this form with no part in the restore itself.
        core.RestorePicture()
    End Sub

    '**************** FENSTER -------------------------------------------------------------
    Private Sub ConsoleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConsoleToolStripMenuItem.Click
        ' form_console is the form's default instance, so repeated clicks show the same window
        ' instead of opening new ones.
        form_console.Show() 'Consolenfenster Anzeigen
    End Sub
    Private Sub LogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogToolStripMenuItem.Click
        ' Unlike the default-instance windows, each click creates a new text window holding the
        ' text core.GetLog returns at that moment, titled Log-File.
        Dim note1 As New form_textwindow(core.GetLog, "Log-File")
        note1.Show()
    End Sub

    '**************** HILFE -------------------------------------------------------------
    Private Sub HilfeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help1ToolStripMenuItem1.Click
        ' Like the other help windows below, this shows the default instance, so clicking again
        ' brings up the same window.
        form_hilfefenster.Show()
    End Sub
    Private Sub SpendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportProjToolStripMenuItem.Click
        ' Opens without waiting; this handler does nothing after Show returns.
        form_spenden.Show()
    End Sub
    Private Sub ÜberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        'Zugriffsfunktion: Hilfe --> Über
        form_ueber.Show()
    End Sub

    Private Sub ThanksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThanksToolStripMenuItem.Click
        ' Shows the default instance of form_thanks.
        form_thanks.Show()
    End Sub

    '**************** COLOR ADJUSTMENT ----------------------------------------------------
    Private Sub AutomOptimierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autoadjustcolorsToolStripMenuItem.Click
        ' If AutoAdjust throws, bildupdate is skipped and the empty Catch swallows the error, so
        ' the display keeps its last state and no message appears.
        Try
            effekthandler.AutoAdjust(bild)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    Private Sub FarbfilterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles colorfilterToolStripMenuItem.Click
        ' Filter settings are chosen in form_colorfilter; this handler only opens it.
        form_colorfilter.Show()
    End Sub
    Private Sub InvertierenToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NegativeToolStripMenuItem.Click
        ' Same pattern as the other one-click effects: the effect, then one bildupdate, both
        ' inside a silent Try.
        Try
            effekthandler.Invert(bild)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    Private Sub Graustufe1ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grayscale1ToolStripMenuItem1.Click
        Try
            ' The rectangle passed is the display control's client area, not the bitmap's bounds,
            ' so the two differ whenever bild and bildanzeige are not the same size.
            effekthandler.Graustufe1(bild, bildanzeige.ClientRectangle)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' The Graustufe2 variant gets the same arguments as Graustufe1 above.
    ''' </summary>
    Private Sub Graustufe2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grayscale2ToolStripMenuItem1.Click
        Try
            effekthandler.Graustufe2(bild, bildanzeige.ClientRectangle)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    Private Sub SepiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SepiaToolStripMenuItem.Click
        Try
            ' Sepia also gets the display's client rectangle rather than bild's size.
            effekthandler.Sepia(bild, bildanzeige.ClientRectangle)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    Private Sub RotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedToolStripMenuItem.Click
        Try
            ' The channel is named by a lower-case string, here red; the green and blue items
            ' below differ only in that string.
            effekthandler.SetColor("red", bild, bildanzeige.ClientRectangle)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    Private Sub GrünToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GreenToolStripMenuItem.Click
        Try
            ' Same call as the red item, with green.
            effekthandler.SetColor("green", bild, bildanzeige.ClientRectangle)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    Private Sub BlauToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlueToolStripMenuItem.Click
        Try
            ' Same call as the red item, with blue.
            effekthandler.SetColor("blue", bild, bildanzeige.ClientRectangle)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    Private Sub FarbeTauschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changecolorToolStripMenuItem.Click
        ' Colour exchange needs user input, so it is done in form_farbetauschen.
        form_farbetauschen.Show()
    End Sub

    '********************** FILTER ***************************************
    '****************************** UNSCHÄRFEN ----------------------------
    Private Sub SchärfeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sharpen1ToolStripMenuItem1.Click
        ' From here on most effects call bildupdate both before and after the change, so whatever
        ' bildupdate does with bild happens once on the unchanged picture and once on the result.
        Try
            bildupdate(bild, True)
            effekthandler.Sharpen(bild)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Sharpen is applied twice in a row, the second call working on the output of the first, which
    ''' gives a stronger effect than the single-step item above.
    ''' </summary>
    Private Sub SharpenMoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SharpenMoreToolStripMenuItem.Click
        Try
            bildupdate(bild, True)
            effekthandler.Sharpen(bild)
            effekthandler.Sharpen(bild)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' A single Smoothing pass, framed by the usual two bildupdate calls.
    ''' </summary>
    Private Sub UnschärfeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Blur1ToolStripMenuItem1.Click
        Try
            bildupdate(bild, True)
            effekthandler.Smoothing(bild)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Smoothing runs twice, each pass working on the previous result.
    ''' </summary>
    Private Sub MehrUnschärfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlureMoreToolStripMenuItem.Click
        Try
            bildupdate(bild, True)
            effekthandler.Smoothing(bild)
            effekthandler.Smoothing(bild)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Gauss takes no strength argument here; it is called once with bild alone.
    ''' </summary>
    Private Sub GaussToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GaussBlurToolStripMenuItem.Click
        Try
            bildupdate(bild, True)
            effekthandler.Gauss(bild)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' BlendenLeicht and BlendenStark below are the two fixed brightening strengths; neither takes
    ''' a parameter.
    ''' </summary>
    Private Sub Blendeffekt1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Brighten11ToolStripMenuItem.Click
        Try
            bildupdate(bild, True)
            effekthandler.BlendenLeicht(bild)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' The stronger of the two fixed brightening steps.
    ''' </summary>
    Private Sub Blendeffekt2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Brighten2ToolStripMenuItem.Click
        Try
            bildupdate(bild, True)
            effekthandler.BlendenStark(bild)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    Private Sub SwirlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwirlToolStripMenuItem.Click
        ' form_swirl opens without waiting, via Show, so this handler returns at once and does no
        ' bildupdate of its own.
        form_swirl.Show()
    End Sub
    Private Sub MoireToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoireToolStripMenuItem.Click
        form_moire.Show()
    End Sub
    Private Sub SphereToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SphereToolStripMenuItem.Click
        ' Unlike most effects here, Sphere comes from AACustomFilters.BitmapFilter rather than
        ' effekthandler.
        Try
            bildupdate(bild, True)
            AACustomFilters.BitmapFilter.Sphere(bild, True)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    Private Sub WavesToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WavesToolStripMenuItem2.Click
        ' Wave settings are chosen in form_waves.
        form_waves.Show()
    End Sub
    Private Sub VerzerrenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinearToolStripMenuItem.Click
        ' The linear distortion is set up in form_linear.
        form_linear.Show()
    End Sub
    Private Sub NoiseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoiseToolStripMenuItem1.Click
        ' Noise settings are chosen in form_noise.
        form_noise.Show()
    End Sub
    Private Sub TimeMachineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeMachineToolStripMenuItem.Click
        ' Shows the default instance of form_timemachine.
        form_timemachine.Show()
    End Sub
    Private Sub PixelateToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PixelateToolStripMenuItem.Click
        ' The pixel size for pixelation is chosen in form_pixelate.
        form_pixelate.Show()
    End Sub

    '**************** GAMMA ---------------------------------------------------------------
    Private Sub MehrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles More1ToolStripMenuItem.Click
        ' The fixed gamma values are 1.5 here and 0.5 for Less; other values are entered in
        ' form_gammaeffekt.
        Try
            bildupdate(bild, True)
            effekthandler.Gamma(bild, 1.5)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Gamma 0.5, the counterpart of the 1.5 used by More.
    ''' </summary>
    Private Sub WenigerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Less1ToolStripMenuItem.Click
        Try
            bildupdate(bild, True)
            effekthandler.Gamma(bild, 0.5)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    Private Sub BenutzerdefiniertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Custom1ToolStripMenuItem.Click
        ' Gamma values other than 1.5 and 0.5 are entered in form_gammaeffekt.
        form_gammaeffekt.Show()
    End Sub

    '**************** EMBOSS --------------------------------------------------------------
    Private Sub GrauToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmbossGrayToolStripMenuItem.Click
        ' Same silent pattern as the other effects; the caught exception is not used.
        Try
            bildupdate(bild, True)
            effekthandler.Emboss(bild)
            bildupdate(bild, True)
        Catch ex As Exception

        End Try
    End Sub

    '***************** EDGE DETECTION
    Private Sub EdgeQuickToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EdgeQuickToolStripMenuItem.Click
        ' Quick edge detection comes from AACustomFilters.BitmapFilter and takes bild alone.
        Try
            bildupdate(bild, True)
            AACustomFilters.BitmapFilter.EdgeDetectQuick(bild)
            bildupdate(bild, True)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Only the first bildupdate runs here; the edge detection itself is done later from
    ''' form_edgedetect.
    ''' </summary>
    Private Sub EdgeCustomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EdgeCustomToolStripMenuItem.Click
        bildupdate(bild, True)
        form_edgedetect.Show()
    End Sub

    '#########################################################################################################################################
    'ERWEITERTE OPTIONEN
    Private Sub ColorMatrixToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorMatrixToolStripMenuItem.Click
        ' The colour matrix is entered in form_colormatrix; nothing changes until that form acts.
        form_colormatrix.Show()
    End Sub
    Private Sub ImportEffectToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportEffectToolStripMenuItem1.Click
        ' A saved effect is loaded through form_importmatrix.
        form_importmatrix.Show()
    End Sub
    Private Sub HelligkeitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrightnessToolStripMenuItem.Click
        ' Brightness is set in form_helligkeit.
        form_helligkeit.Show()
    End Sub
    Private Sub KontrastToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContrastToolStripMenuItem1.Click
        ' Contrast is set in form_kontrast.
        form_kontrast.Show()
    End Sub
    Private Sub HSLFilterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HSLFilterToolStripMenuItem.Click
        ' HSL values are entered in form_hslfilter.
        form_hslfilter.Show()
    End Sub
    Private Sub ColorBalanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorBalanceToolStripMenuItem.Click
        ' Colour balance is set in form_colorbalance.
        form_colorbalance.Show()
    End Sub
    ''' <summary>
    ''' RotateFlip changes bild itself; for 90 and 270 degrees width and height swap, so an 800 by
    ''' 600 picture becomes 600 by 800.
    ''' </summary>
    Private Sub turn90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles turn90.Click
        'Bild drehen: 90°
        Try
            bildupdate(bild, True)
            bild.RotateFlip(RotateFlipType.Rotate90FlipNone)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' A 180 degree turn keeps width and height, so an 800 by 600 picture stays 800 by 600.
    ''' </summary>
    Private Sub turn180_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles turn180.Click
        Try
            bildupdate(bild, True)
            bild.RotateFlip(RotateFlipType.Rotate180FlipNone)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Like the 90 degree turn, this swaps width and height.
    ''' </summary>
    Private Sub turn270_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles turn270.Click
        Try
            bildupdate(bild, True)
            bild.RotateFlip(RotateFlipType.Rotate270FlipNone)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Unlike the rotations, this item replaces bild with a new object before changing it.
    ''' </summary>
    Private Sub FlipToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlipToolStripMenuItem1.Click
        Try
            bildupdate(bild, True)
            ' FlipX mirrors the image left to right. The vertical order of rows stays the same.
            ' Mono flips no bitmap that a Graphics was made for, so a clone is flipped.
            bild = bild.Clone
            ' After the clone, bild refers to the new bitmap, and only that bitmap is flipped.
            bild.RotateFlip(RotateFlipType.RotateNoneFlipX)
            bildupdate(bild, True)
        Catch

        End Try
    End Sub
    Private Sub GrößeÄndernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResizeToolStripMenuItem.Click
        ' New dimensions are entered in form_resize.
        form_resize.Show()
    End Sub
    Private Sub PropertiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertiesToolStripMenuItem.Click
        ' Image attributes are shown in form_imageattributes.
        form_imageattributes.Show()
    End Sub
    Private Sub BildASCIIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageASCIIToolStripMenuItem.Click
        ' The ASCII conversion is done in form_picascii.
        form_picascii.Show()
    End Sub
    Private Sub DTransformToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTransformToolStripMenuItem.Click
        ' The transform is set up in form_transform.
        form_transform.Show()
    End Sub
    Private Sub BilderÜbertragenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferImagesToolStripMenuItem.Click
        ' Copying between pictures is done in form_bildcopy.
        form_bildcopy.Show()
    End Sub
    Private Sub CompareBitmapsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompareBitmapsToolStripMenuItem.Click
        ' Two bitmaps are compared in form_bitmapdifference.
        form_bitmapdifference.Show()
    End Sub

    '**************** DRAWING --------------------------------------------------------------
    Private Sub DrawingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawingToolStripMenuItem.Click
        ' Drawing settings are chosen in form_zeichneneinst.
        form_zeichneneinst.Show()
    End Sub

    '**************** LANGUAGE PACKS -----------------------------------------------------
    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        ' The setting is assigned before SetLanguage, so it is changed even when SetLanguage
        ' throws, because the empty Catch hides that failure.
        My.Settings.language = class_core.language.english
        Try
            languagehandler.SetLanguage(class_core.language.english)
        Catch

        End Try
        ' Refresh repaints the form whether or not the language switch succeeded.
        Refresh()
    End Sub
    Private Sub DeutschToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeutschToolStripMenuItem.Click
        ' Same order as the English item: setting first, then the switch inside a silent Try.
        My.Settings.language = class_core.language.german
        Try
            languagehandler.SetLanguage(class_core.language.german)
        Catch

        End Try
        ' Repaints after the German switch, as the English item does.
        Refresh()
    End Sub

    ' ZOOM ME!!! _________________________________________________________________________________________________________________
    Private Sub zoommenubut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoommenubut1.Click
        ' Every zoom item passes the current bild, which earlier zooms have already replaced;
        ' nothing here keeps the unzoomed bitmap. No Try surrounds these preset zooms, unlike the
        ' custom zoom box.
        bild = zoomclass.ScaleByPercent(bild, 200)
        RefreshZoom(200)
        bildupdate(bild, True)
    End Sub
    Private Sub zoommenubut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoommenubut2.Click
        ' Same three steps as the 200 item, with 150.
        bild = zoomclass.ScaleByPercent(bild, 150)
        RefreshZoom(150)
        bildupdate(bild, True)
    End Sub
    Private Sub zoommenubut3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoommenubut3.Click
        ' Same three steps, with 125.
        bild = zoomclass.ScaleByPercent(bild, 125)
        RefreshZoom(125)
        bildupdate(bild, True)
    End Sub
    Private Sub zoommenubut4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoommenubut4.Click
        ' Even 100 is applied to the current, possibly already zoomed, bild rather than to a kept
        ' original.
        bild = zoomclass.ScaleByPercent(bild, 100)
        RefreshZoom(100)
        bildupdate(bild, True)
    End Sub
    Private Sub zoommenubut5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoommenubut5.Click
        ' Same three steps, with 75.
        bild = zoomclass.ScaleByPercent(bild, 75)
        RefreshZoom(75)
        bildupdate(bild, True)
    End Sub
    Private Sub zoommenubut6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoommenubut6.Click
        ' Same three steps, with 50.
        bild = zoomclass.ScaleByPercent(bild, 50)
        RefreshZoom(50)
        bildupdate(bild, True)
    End Sub

    ''' <summary>
    ''' Only the Enter key applies the value; typing into the box alone changes nothing.
    ''' </summary>
    Private Sub customzoombox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles customzoombox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim zoomanzahl As Integer = 0
            ' Integer.TryParse accepts whole numbers only and leaves 0 for other text. Values from
            ' 1 to 500 percent are applied, and anything else is ignored without a message.
            Integer.TryParse(customzoombox1.Text, zoomanzahl)
            ' For example, 150 is applied, while 0, 501 or text that does not parse, which leaves
            ' 0, is skipped.
            If zoomanzahl <= 500 And zoomanzahl > 0 Then
                Try
                    ' bild is replaced only after ScaleByPercent returns, so if it throws, bild,
                    ' the zoom display and the picture stay as they were.
                    bild = zoomclass.ScaleByPercent(bild, zoomanzahl)
                    RefreshZoom(zoomanzahl)
                    bildupdate(bild, True)
                Catch ex As Exception
                    ' Errors are reported with core.errortext, unlike the silent preset zoom
                    ' items.
                    eventhandler.ShowError(core.errortext, ex) 'Fehler ausgeben
                End Try
            End If
        End If
    End Sub

    ' BILDANZEIGE _______________________________________________________________________________________________________________

    Private Sub bildanzeige_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bildanzeige.MouseDown
        ' Only the left button does anything; other buttons leave every tool untouched.
        If e.Button = MouseButtons.Left Then
            'Ausschneide-Rechteck löschen:
            If bildanzeige.Controls.Count = 1 Then 'Falls das Ausschneide-Rechteck zu sehen sein sollte
                ' A single child control on bildanzeige is taken to be the cut rectangle: its
                ' BackgroundImage is drawn back into grafik at the control's location before the
                ' control is removed.
                grafik.DrawImage(objectcontrol.BackgroundImage, objectcontrol.Location)
                ' Removing the control after drawing means its image is kept in the picture, not
                ' discarded.
                bildanzeige.Controls.Clear()
            End If
            'Zeichnen-Modus
            If e.Button = Windows.Forms.MouseButtons.Left Then 'Wenn linke Maus-Taste gedrückt
                ' zeichnakt is set on the left press and cleared by MouseUp at the end of the
                ' stroke. While it is True, no other press starts a tool. The pipette below still runs.
                If Not zeichnakt Then
                    ' startpunkt keeps the press point for the rest of the stroke.
                    zeichnakt = True
                    startpunkt = e.Location
                    ' The tool flags are tested in a fixed order: brush, then mark or cut, fill,
                    ' text, brighten or darken. If several are set, only the first one in this
                    ' order acts.
                    If pinselakt Then 'Falls Pinsel ausgewählt wurde
                        ' The brush icon is centred on the cursor: with a width of 15 and e.X of
                        ' 10, 10 - 7.5 = 2.5, and CInt rounds half to even, giving 2.
                        grafik.DrawIcon(pinseltextur, CInt(e.X - pinseltextur.Width / 2), CInt(e.Y - pinseltextur.Height / 2))
                        ' Assigning bild to the display's Image shows the brush mark without going
                        ' through bildupdate.
                        bildanzeige.Image = bild
                    ElseIf mark Or ausschn Then 'Falls Bildausschnitt markiert oder ausgeschnitten werden soll
                        ' The press point is stored as the first corner of the area to mark or
                        ' cut.
                        ausschnX = e.X
                        ausschnY = e.Y
                    ElseIf fuellen Then
                        ' The fill class is built around the current bild, and FillRegion's result
                        ' replaces bild, starting at the clicked pixel with the colour shown in
                        ' the sidebar's colorpic1.
                        Dim fillhandler As New class_fillhandler(Me.bild)
                        bild = fillhandler.FillRegion(e.X, e.Y, Me.Usc_sidebar1.colorpic1.BackColor)
                    ElseIf txteinf Then
                        ' Text is drawn in black at the click point; clearing txteinf afterwards
                        ' means each text selection places the text once.
                        grafik.DrawString(txt, txtfont, Brushes.Black, e.X, e.Y)
                        txteinf = False
                    ElseIf brightenakt Or darkenakt Then
                        If brightenakt Then
                            ' Brightening and darkening share brightensize and brightenfactor, and
                            ' each replaces bild with the returned bitmap before it is shown.
                            bild = BrightenArea(e, Me.bild, brightensize, brightenfactor)
                            bildupdate(bild, True)
                        ElseIf darkenakt Then
                            bild = DarkenArea(e, Me.bild, brightensize, brightenfactor)
                            bildupdate(bild, True)
                        End If
                    End If
                End If
            End If
            ' The pipette is checked apart from zeichnakt, so it reads a colour even during a
            ' stroke.
            If pimpetteakt Then
                If e.Button = MouseButtons.Left Then
                    Try
                        ' Mouse coordinates are used directly as pixel coordinates; a click
                        ' outside the bitmap, such as x = 120 on a 100 pixel wide bild, makes
                        ' GetPixel throw, and the empty Catch leaves the colour unchanged.
                        Usc_sidebar1.colorpic1.BackColor = bild.GetPixel(e.X, e.Y)
                    Catch
                    End Try
                End If
            End If
        End If
    End Sub

End Class
