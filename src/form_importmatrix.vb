' Reads a text file whose first 25 characters are taken as digits, stores them as a 5×5 grid of
' integers, and applies that grid as a GDI+ color matrix to the image shown on form_mainform.
' Button1 picks the file, fills matrixarray and shows the digits as a preview string. Button2
' builds the ColorMatrix row by row from matrixarray. It then draws the displayed image through
' that matrix onto the main form's graphics object and calls bildupdate before and after the
' drawing.
Imports System.Drawing.Imaging
Public Class form_importmatrix
   
    Dim eventhandler As New class_core.eventhandler
    ''' <summary>
    ''' Holds the 25 digits row by row. It is all zeros until a file is read, and each load clears it
    ''' first.
    ''' </summary>
    Dim matrixarray(24) As Integer
   

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With importdlg1
            .ShowDialog()
            ' If the dialog returns an empty FileName, the text box keeps its earlier path, and
            ' the existence check below still runs on that path.
            If .FileName <> "" Then
                pfadtxt1.Text = .FileName
            End If
        End With


        Dim zeichencode As Integer = 0
        Dim dateivorhanden As Boolean = False
        Dim o As Integer

        ' Loading happens only when the text box names an existing file; otherwise the method ends
        ' without any message.
        dateivorhanden = My.Computer.FileSystem.FileExists(pfadtxt1.Text)
        If dateivorhanden = True Then
            Try
                o = 0
                Array.Clear(matrixarray, 0, matrixarray.Length)
                Do
                    ' The whole file is read again for every character. A file shorter than 25
                    ' characters throws here and leaves the remaining entries at 0. Characters
                    ' after the 25th are ignored.
                    zeichencode = Convert.ToInt32(My.Computer.FileSystem.ReadAllText(pfadtxt1.Text)(o))
                    ' Code 49 is '1' and 48 is '0'. Any other character, such as a space or line
                    ' break, becomes 0 but still takes a position. So "10\r\n1…" puts the second
                    ' '1' at index 4, not index 2.
                    If zeichencode = 49 Then
                        matrixarray(o) = 1
                    ElseIf zeichencode = 48 Then
                        matrixarray(o) = 0
                    Else
                        matrixarray(o) = 0
                    End If
                    o = o + 1
                Loop While o <= 24


                ' The preview is built from the array, not the file, so non-digit characters show
                ' as 0. It is updated only when all 25 reads succeed, because an exception jumps
                ' straight to the Catch.
                vorschautxt1.Text = ""
                o = 0
                Do
                   
                    vorschautxt1.Text += matrixarray(o).ToString
                    o = o + 1
                Loop While o <= 24

            Catch ex As Exception
                eventhandler.ShowError("Fehler beim auslesen der Datei aufgetreten!", ex)
            End Try

        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        'update grafik, sonst funzt nur 1 x
        Try


            With form_mainform
                .bildupdate(.bild, True) ' Bild Update
                Dim farbmatrix As ColorMatrix
                Dim attr As ImageAttributes
                Dim vektor5(4) As Single
                Dim vektor1(4) As Single
                Dim vektor2(4) As Single
                Dim vektor3(4) As Single
                Dim vektor4(4) As Single
                Dim farbmatrix1(4)() As Single

                ' Index r*5+c of matrixarray becomes row r, column c of the matrix. For example,
                ' index 13 goes to row 2, column 3. Each row needs its own array because the
                ' ColorMatrix constructor takes a jagged Single()().
                vektor1(0) = matrixarray(0)
                vektor1(1) = matrixarray(1)
                vektor1(2) = matrixarray(2)
                vektor1(3) = matrixarray(3)
                vektor1(4) = matrixarray(4)
                farbmatrix1(0) = vektor1
                vektor2(0) = matrixarray(5)
                vektor2(1) = matrixarray(6)
                vektor2(2) = matrixarray(7)
                vektor2(3) = matrixarray(8)
                vektor2(4) = matrixarray(9)
                farbmatrix1(1) = vektor2
                vektor3(0) = matrixarray(10)
                vektor3(1) = matrixarray(11)
                vektor3(2) = matrixarray(12)
                vektor3(3) = matrixarray(13)
                vektor3(4) = matrixarray(14)
                farbmatrix1(2) = vektor3
                vektor4(0) = matrixarray(15)
                vektor4(1) = matrixarray(16)
                vektor4(2) = matrixarray(17)
                vektor4(3) = matrixarray(18)
                vektor4(4) = matrixarray(19)
                farbmatrix1(3) = vektor4
                vektor5(0) = matrixarray(20)
                vektor5(1) = matrixarray(21)
                vektor5(2) = matrixarray(22)
                vektor5(3) = matrixarray(23)
                vektor5(4) = matrixarray(24)
                farbmatrix1(4) = vektor5
                farbmatrix = New ColorMatrix(farbmatrix1)
                attr = New ImageAttributes()
                attr.SetColorMatrix(farbmatrix)
                ' The source rectangle covers the full size of .bild, while the destination is the
                ' picture box's client area, so the output is scaled to the box. The pixels drawn
                ' come from bildanzeige.Image.
                .grafik.DrawImage(.bildanzeige.Image, .bildanzeige.ClientRectangle, 0, 0, .bild.Width, .bild.Height, GraphicsUnit.Pixel, attr)
                attr.Dispose()
                .grafik.Dispose()
                .bildupdate(.bild, True)

            End With

        Catch ex As Exception
            eventhandler.ShowError("Effekt konnte nicht übernommen werden!", ex)
        End Try

        ' The form closes whether the matrix was applied or an error was shown.
        Me.Close()



    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The help text is passed to the core event handler, which displays it.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        eventhandler.ShowHelp("Funktion zum Importieren 24-stelliger Binärwerte für benutzerdefinierte Effekte.")
    End Sub
End Class
