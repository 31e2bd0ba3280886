' Declares the fields of a Windows Forms window that edits a bitmap. The fields include the image
' with its Graphics, sizes and paths, a set of helper objects created alongside the form, pens and
' shapes for drawing, Boolean flags that sit beside matching toolbar buttons, and the menu and
' toolbar controls. The DesignerGenerated attribute marks the class as one maintained by the
' Windows Forms designer. Most state fields are Public, so any code holding the form can read or
' change them directly.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class form_mainform
    Inherits System.Windows.Forms.Form

    ' <summary>
    ' Required by the Windows Form Designer
    ' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fields declared with Dim at class level are Private in Visual Basic, so only code inside
    ''' form_mainform reaches these handlers. Each one is created with the form.
    ''' </summary>
    Dim core As New class_core
    ''' <summary>
    ''' Each nested-type instance is built with its parameterless constructor, so none of these
    ''' declarations passes the core object above to it.
    ''' </summary>
    Dim eventhandler As New class_core.eventhandler
    Dim effekthandler As New class_core.effecthandler
    Dim ebenenhandler As New class_core.ebenenhandler
    Dim languagehandler As New class_core.sprachhandler
    Dim cursorhandler As New class_core.cursorhandler
    Dim toolhandler As New class_core.toolhandler

    ''' <summary>
    ''' Reference fields such as bild, grafik, dateipfad and icon1 stay Nothing until something
    ''' assigns them, so they cannot be used before an image is loaded or created.
    ''' </summary>
    Public bild As Bitmap
    Public grafik As Graphics
    Public bildsize As Size
    Public dateipfad As String
    ''' <summary>
    ''' Boolean fields start as False, so the form begins with bildoffen False until it is set.
    ''' </summary>
    Public bildoffen As Boolean
    Public icon1 As Icon
    ''' <summary>
    ''' An Integer field starts at 0, so zoomvalue is 0 until it is set.
    ''' </summary>
    Public zoomvalue As Integer
    ''' <summary>
    ''' An enum field starts at its zero value, which for SmoothingMode is SmoothingMode.Default.
    ''' </summary>
    Public grafikmodus As System.Drawing.Drawing2D.SmoothingMode
    Private bildbreite As Integer
    Private bildhoehe As Integer
    ''' <summary>
    ''' The renderer instance is created together with the form, apart from any control it is later
    ''' attached to.
    ''' </summary>
    Dim renderer As New MenuRenderer.RibbonMenuRenderer
    Public bildpfad As String
    Public bildgroesse As String
    Private speicherpfad As String
    ''' <summary>
    ''' Both counters start at 0, so selectedlayer already points at index 0 even while ebenenanzahl
    ''' is 0.
    ''' </summary>
    Public ebenenanzahl As Integer
    Public selectedlayer As Integer
    Public zeichn As Boolean
    Public zeichnakt As Boolean
    ''' <summary>
    ''' As a structure, startpunkt starts as Point (0, 0), not Nothing.
    ''' </summary>
    Private startpunkt As Point
    ''' <summary>
    ''' A Color field that is never assigned holds Color.Empty, which is not the same value as
    ''' black.
    ''' </summary>
    Private mauscolor As Color
    Private glineal1 As Graphics
    Private glineal2 As Graphics
    ''' <summary>
    ''' These three Integer fields start at 0 until assigned.
    ''' </summary>
    Private ro As Integer
    Private bl As Integer
    Private gr As Integer
    Private markgrafik As Graphics
    Public mark As Boolean
    Public ausschn As Boolean
    Private objectcontrol As Control
    Private markbit As Bitmap
    Private ausschnX As Integer
    Private ausschnY As Integer
    Private ausschnWidth As Integer
    Private ausschnHeight As Integer
    ''' <summary>
    ''' The Pen stays Nothing until one is created, so code that draws with p needs an assignment
    ''' first.
    ''' </summary>
    Public p As Pen
    ''' <summary>
    ''' The GraphicsPath also starts as Nothing.
    ''' </summary>
    Private mousePath As System.Drawing.Drawing2D.GraphicsPath
    Public pinseltextur As Icon
    Public pinselakt As Boolean
    Private pr As Pen
    Private rechteckpos As Point
    Private rechteckgr As Size
    ''' <summary>
    ''' Rectangle and RectangleF are structures, so rechteck and kreis start as empty rectangles at
    ''' (0, 0) with zero size.
    ''' </summary>
    Private rechteck As Rectangle
    Public rechteckakt As Boolean
    Public rechteckgradient As Boolean
    Private kreis As RectangleF
    Public kreisakt As Boolean
    Public kreisgradient As Boolean
    Public fuellen As Boolean
    Public messen As Boolean
    Public txteinf As Boolean
    ''' <summary>
    ''' The String starts as Nothing, not as an empty string, and txtfont also starts as Nothing.
    ''' </summary>
    Public txt As String
    Public txtfont As Font
    Public pimpetteakt As Boolean
    Public linieakt As Boolean
    Public lupeakt As Boolean
    ''' <summary>
    ''' lupefaktor, brightenfactor and brightensize are Integers that start at 0 until a value is
    ''' set.
    ''' </summary>
    Public lupefaktor As Integer
    Public brightenakt As Boolean
    Public darkenakt As Boolean
    Public brightenfactor As Integer
    Public brightensize As Integer
    Public logtext As String
    ''' <summary>
    ''' The zoom helper is created with the form, like the handlers above.
    ''' </summary>
    Private zoomclass As New class_imagezoom
    ''' <summary>
    ''' WithEvents lets this class bind methods to each control's events through Handles clauses,
    ''' and Friend makes the controls reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents Slot2ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot3ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot4ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompareBitmapsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' zoombut1 is a split button, so its button face and its drop-down items each raise their own
    ''' events.
    ''' </summary>
    Friend WithEvents zoombut1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents zoommenubut1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents zoommenubut2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents zoommenubut3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents zoommenubut4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents zoommenubut5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents zoommenubut6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents customzoombox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents DrawingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' bildanzeige and the two ruler picture boxes are separate controls with their own drawing
    ''' surfaces.
    ''' </summary>
    Friend WithEvents picpanel1 As System.Windows.Forms.Panel
    Friend WithEvents bildanzeige As System.Windows.Forms.PictureBox
    Friend WithEvents linealbox2 As System.Windows.Forms.PictureBox
    Friend WithEvents linealbox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cursorbut1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents markbut1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cutbut1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents linealbut1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents penbut1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents brushbut1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents pimpettebut1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents fillbut1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents linebut1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents rectbut1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents rectbut2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents circlebut1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents circlebut2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents lupebut1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents textbut1 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' brightenbut1 is a split button, like zoombut1.
    ''' </summary>
    Friend WithEvents brightenbut1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BrightenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DarkenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents updatebut1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ThanksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DTransformToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FromClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TurnToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' turn90, turn180 and turn270 are three separate menu items, so each raises its own Click
    ''' event.
    ''' </summary>
    Friend WithEvents turn90 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents turn180 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents turn270 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlipToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HSLFilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
