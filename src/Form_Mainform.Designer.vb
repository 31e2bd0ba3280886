Partial Class form_mainform
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_mainform))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.reslbl1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.mauskoolbl = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.zoombut1 = New System.Windows.Forms.ToolStripSplitButton
        Me.zoommenubut1 = New System.Windows.Forms.ToolStripMenuItem
        Me.zoommenubut2 = New System.Windows.Forms.ToolStripMenuItem
        Me.zoommenubut3 = New System.Windows.Forms.ToolStripMenuItem
        Me.zoommenubut4 = New System.Windows.Forms.ToolStripMenuItem
        Me.zoommenubut5 = New System.Windows.Forms.ToolStripMenuItem
        Me.zoommenubut6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.customzoombox1 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.pfadlbl = New System.Windows.Forms.ToolStripStatusLabel
        Me.bildoeffnen1 = New System.Windows.Forms.OpenFileDialog
        Me.bildinfobg1 = New System.ComponentModel.BackgroundWorker
        Me.bildspeichern1 = New System.Windows.Forms.SaveFileDialog
        Me.bildanzeigemenu1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.WerkzeugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MausToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.MarkierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AusschneidenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.StiftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PinselToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PimpetteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FüllenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LinieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RechteckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RechteckMitVerlaufToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KreisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KreisMitVerlaufToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LupeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextEinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.ZwischenablageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Slot1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Slot2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Slot3ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Slot4ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Slot5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuLeiste1 = New System.Windows.Forms.MenuStrip
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BildToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GIFAnimationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.ZuletztGeöffnetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.zpfadmenuitem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.ImportierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AusWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ByteArrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MobileGeräteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeichernAlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DruckvorschauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.SchließenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RückgängigMachenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.KopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FromClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.OriginalWiederherstellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnsichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusleisteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SidebarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EffekteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.autoadjustcolorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ColorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.colorfilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.NegativeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GrayscaleToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Grayscale1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Grayscale2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SepiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.RedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.changecolorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GammaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.More1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Less1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.Custom1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SharpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Sharpen1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SharpenMoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BlurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Blur1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.BlureMoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.GaussBlurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BrightenLichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Brighten11ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Brighten2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.skewVerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SwirlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MoireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SphereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WavesToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.LinearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NoiseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SpecialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimeMachineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PixelateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmbossToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmbossGrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EdgeDectectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EdgeQuickToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.EdgeCustomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorMatrixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ImportEffectToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BrightnessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContrastToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HSLFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorBalanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TurnToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.turn90 = New System.Windows.Forms.ToolStripMenuItem
        Me.turn180 = New System.Windows.Forms.ToolStripMenuItem
        Me.turn270 = New System.Windows.Forms.ToolStripMenuItem
        Me.FlipToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ResizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.PropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DTransformToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageASCIIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.TransferImagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompareBitmapsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DrawingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.LanguagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeutschToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExtraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConsoleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Help1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.SupportProjToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThanksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.picpanel1 = New System.Windows.Forms.Panel
        Me.bildanzeige = New System.Windows.Forms.PictureBox
        Me.linealbox2 = New System.Windows.Forms.PictureBox
        Me.linealbox1 = New System.Windows.Forms.PictureBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cursorbut1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.markbut1 = New System.Windows.Forms.ToolStripButton
        Me.cutbut1 = New System.Windows.Forms.ToolStripButton
        Me.linealbut1 = New System.Windows.Forms.ToolStripButton
        Me.penbut1 = New System.Windows.Forms.ToolStripButton
        Me.brushbut1 = New System.Windows.Forms.ToolStripButton
        Me.pimpettebut1 = New System.Windows.Forms.ToolStripButton
        Me.fillbut1 = New System.Windows.Forms.ToolStripButton
        Me.linebut1 = New System.Windows.Forms.ToolStripButton
        Me.rectbut1 = New System.Windows.Forms.ToolStripButton
        Me.rectbut2 = New System.Windows.Forms.ToolStripButton
        Me.circlebut1 = New System.Windows.Forms.ToolStripButton
        Me.circlebut2 = New System.Windows.Forms.ToolStripButton
        Me.lupebut1 = New System.Windows.Forms.ToolStripButton
        Me.textbut1 = New System.Windows.Forms.ToolStripButton
        Me.brightenbut1 = New System.Windows.Forms.ToolStripSplitButton
        Me.BrightenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DarkenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.updatebut1 = New System.Windows.Forms.PictureBox
        Me.Usc_sidebar1 = New usc_sidebar
        Me.StatusStrip1.SuspendLayout()
        Me.bildanzeigemenu1.SuspendLayout()
        Me.MenuLeiste1.SuspendLayout()
        Me.picpanel1.SuspendLayout()
        CType(Me.bildanzeige, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.linealbox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.linealbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.updatebut1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusStrip1.BackgroundImage = My.Resources.Resources.valvaza_blue
        Me.StatusStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator13, Me.ToolStripSeparator18, Me.reslbl1, Me.ToolStripSeparator24, Me.ToolStripSeparator9, Me.mauskoolbl, Me.ToolStripSeparator25, Me.ToolStripSeparator27, Me.zoombut1, Me.ToolStripStatusLabel1, Me.ToolStripSeparator10, Me.pfadlbl})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 749)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(1097, 23)
        Me.StatusStrip1.TabIndex = 1
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 23)
        '
        'reslbl1
        '
        Me.reslbl1.Name = "reslbl1"
        Me.reslbl1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.reslbl1.Size = New System.Drawing.Size(41, 18)
        Me.reslbl1.Text = "0 x 0"
        Me.reslbl1.ToolTipText = "Größe des Bildes"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 23)
        '
        'mauskoolbl
        '
        Me.mauskoolbl.AutoSize = False
        Me.mauskoolbl.BackColor = System.Drawing.SystemColors.Control
        Me.mauskoolbl.Name = "mauskoolbl"
        Me.mauskoolbl.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mauskoolbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mauskoolbl.Size = New System.Drawing.Size(85, 18)
        Me.mauskoolbl.Text = "X: 0 | Y: 0"
        Me.mauskoolbl.ToolTipText = "Maus Koordinaten"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 23)
        '
        'zoombut1
        '
        Me.zoombut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.zoombut1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.zoommenubut1, Me.zoommenubut2, Me.zoommenubut3, Me.zoommenubut4, Me.zoommenubut5, Me.zoommenubut6, Me.ToolStripSeparator17, Me.customzoombox1})
        Me.zoombut1.Enabled = False
        Me.zoombut1.Image = CType(resources.GetObject("zoombut1.Image"), System.Drawing.Image)
        Me.zoombut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.zoombut1.Name = "zoombut1"
        Me.zoombut1.Size = New System.Drawing.Size(41, 21)
        Me.zoombut1.Text = "100"
        '
        'zoommenubut1
        '
        Me.zoommenubut1.Name = "zoommenubut1"
        Me.zoommenubut1.Size = New System.Drawing.Size(160, 22)
        Me.zoommenubut1.Text = "200 %"
        '
        'zoommenubut2
        '
        Me.zoommenubut2.Name = "zoommenubut2"
        Me.zoommenubut2.Size = New System.Drawing.Size(160, 22)
        Me.zoommenubut2.Text = "150 %"
        '
        'zoommenubut3
        '
        Me.zoommenubut3.Name = "zoommenubut3"
        Me.zoommenubut3.Size = New System.Drawing.Size(160, 22)
        Me.zoommenubut3.Text = "125 %"
        '
        'zoommenubut4
        '
        Me.zoommenubut4.Name = "zoommenubut4"
        Me.zoommenubut4.Size = New System.Drawing.Size(160, 22)
        Me.zoommenubut4.Text = "100 %"
        '
        'zoommenubut5
        '
        Me.zoommenubut5.Name = "zoommenubut5"
        Me.zoommenubut5.Size = New System.Drawing.Size(160, 22)
        Me.zoommenubut5.Text = "75 %"
        '
        'zoommenubut6
        '
        Me.zoommenubut6.Name = "zoommenubut6"
        Me.zoommenubut6.Size = New System.Drawing.Size(160, 22)
        Me.zoommenubut6.Text = "50 %"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(157, 6)
        '
        'customzoombox1
        '
        Me.customzoombox1.Name = "customzoombox1"
        Me.customzoombox1.Size = New System.Drawing.Size(100, 21)
        Me.customzoombox1.Text = "100"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(18, 18)
        Me.ToolStripStatusLabel1.Text = "%"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 23)
        '
        'pfadlbl
        '
        Me.pfadlbl.BackColor = System.Drawing.SystemColors.Control
        Me.pfadlbl.Name = "pfadlbl"
        Me.pfadlbl.Size = New System.Drawing.Size(11, 18)
        Me.pfadlbl.Text = "-"
        '
        'bildoeffnen1
        '
        Me.bildoeffnen1.Filter = resources.GetString("bildoeffnen1.Filter")
        '
        'bildinfobg1
        '
        Me.bildinfobg1.WorkerReportsProgress = True
        Me.bildinfobg1.WorkerSupportsCancellation = True
        '
        'bildspeichern1
        '
        Me.bildspeichern1.FileName = "Bild001"
        Me.bildspeichern1.Filter = resources.GetString("bildspeichern1.Filter")
        '
        'bildanzeigemenu1
        '
        Me.bildanzeigemenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WerkzeugToolStripMenuItem, Me.ToolStripSeparator30, Me.ZwischenablageToolStripMenuItem1})
        Me.bildanzeigemenu1.Name = "bildanzeigemenu1"
        Me.bildanzeigemenu1.Size = New System.Drawing.Size(120, 54)
        '
        'WerkzeugToolStripMenuItem
        '
        Me.WerkzeugToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MausToolStripMenuItem, Me.ToolStripSeparator29, Me.MarkierenToolStripMenuItem, Me.AusschneidenToolStripMenuItem, Me.ToolStripMenuItem3, Me.StiftToolStripMenuItem, Me.PinselToolStripMenuItem, Me.PimpetteToolStripMenuItem, Me.FüllenToolStripMenuItem, Me.LinieToolStripMenuItem, Me.RechteckToolStripMenuItem, Me.RechteckMitVerlaufToolStripMenuItem, Me.KreisToolStripMenuItem, Me.KreisMitVerlaufToolStripMenuItem, Me.LupeToolStripMenuItem, Me.TextEinfügenToolStripMenuItem})
        Me.WerkzeugToolStripMenuItem.Name = "WerkzeugToolStripMenuItem"
        Me.WerkzeugToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.WerkzeugToolStripMenuItem.Text = "Tools"
        '
        'MausToolStripMenuItem
        '
        Me.MausToolStripMenuItem.Name = "MausToolStripMenuItem"
        Me.MausToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.MausToolStripMenuItem.Text = "Cursor"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(163, 6)
        '
        'MarkierenToolStripMenuItem
        '
        Me.MarkierenToolStripMenuItem.Name = "MarkierenToolStripMenuItem"
        Me.MarkierenToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.MarkierenToolStripMenuItem.Text = "Mark"
        '
        'AusschneidenToolStripMenuItem
        '
        Me.AusschneidenToolStripMenuItem.Name = "AusschneidenToolStripMenuItem"
        Me.AusschneidenToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.AusschneidenToolStripMenuItem.Text = "Cut"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(166, 22)
        Me.ToolStripMenuItem3.Text = "Measuring Tool"
        '
        'StiftToolStripMenuItem
        '
        Me.StiftToolStripMenuItem.Name = "StiftToolStripMenuItem"
        Me.StiftToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.StiftToolStripMenuItem.Text = "Pen"
        '
        'PinselToolStripMenuItem
        '
        Me.PinselToolStripMenuItem.Name = "PinselToolStripMenuItem"
        Me.PinselToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PinselToolStripMenuItem.Text = "Paintbrush"
        '
        'PimpetteToolStripMenuItem
        '
        Me.PimpetteToolStripMenuItem.Name = "PimpetteToolStripMenuItem"
        Me.PimpetteToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PimpetteToolStripMenuItem.Text = "Color Chooser"
        '
        'FüllenToolStripMenuItem
        '
        Me.FüllenToolStripMenuItem.Name = "FüllenToolStripMenuItem"
        Me.FüllenToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.FüllenToolStripMenuItem.Text = "Fill"
        '
        'LinieToolStripMenuItem
        '
        Me.LinieToolStripMenuItem.Name = "LinieToolStripMenuItem"
        Me.LinieToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.LinieToolStripMenuItem.Text = "Line"
        '
        'RechteckToolStripMenuItem
        '
        Me.RechteckToolStripMenuItem.Name = "RechteckToolStripMenuItem"
        Me.RechteckToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RechteckToolStripMenuItem.Text = "Rectangle"
        '
        'RechteckMitVerlaufToolStripMenuItem
        '
        Me.RechteckMitVerlaufToolStripMenuItem.Name = "RechteckMitVerlaufToolStripMenuItem"
        Me.RechteckMitVerlaufToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RechteckMitVerlaufToolStripMenuItem.Text = "Gradient Rectangle"
        '
        'KreisToolStripMenuItem
        '
        Me.KreisToolStripMenuItem.Name = "KreisToolStripMenuItem"
        Me.KreisToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.KreisToolStripMenuItem.Text = "Circle"
        '
        'KreisMitVerlaufToolStripMenuItem
        '
        Me.KreisMitVerlaufToolStripMenuItem.Name = "KreisMitVerlaufToolStripMenuItem"
        Me.KreisMitVerlaufToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.KreisMitVerlaufToolStripMenuItem.Text = "Gradient Circle"
        '
        'LupeToolStripMenuItem
        '
        Me.LupeToolStripMenuItem.Name = "LupeToolStripMenuItem"
        Me.LupeToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.LupeToolStripMenuItem.Text = "Zoom"
        '
        'TextEinfügenToolStripMenuItem
        '
        Me.TextEinfügenToolStripMenuItem.Name = "TextEinfügenToolStripMenuItem"
        Me.TextEinfügenToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.TextEinfügenToolStripMenuItem.Text = "Insert Text"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(116, 6)
        '
        'ZwischenablageToolStripMenuItem1
        '
        Me.ZwischenablageToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Slot1ToolStripMenuItem1, Me.Slot2ToolStripMenuItem1, Me.Slot3ToolStripMenuItem1, Me.Slot4ToolStripMenuItem1, Me.Slot5ToolStripMenuItem})
        Me.ZwischenablageToolStripMenuItem1.Name = "ZwischenablageToolStripMenuItem1"
        Me.ZwischenablageToolStripMenuItem1.Size = New System.Drawing.Size(119, 22)
        Me.ZwischenablageToolStripMenuItem1.Text = "Clipboard"
        '
        'Slot1ToolStripMenuItem1
        '
        Me.Slot1ToolStripMenuItem1.Name = "Slot1ToolStripMenuItem1"
        Me.Slot1ToolStripMenuItem1.Size = New System.Drawing.Size(101, 22)
        Me.Slot1ToolStripMenuItem1.Text = "Slot 1"
        '
        'Slot2ToolStripMenuItem1
        '
        Me.Slot2ToolStripMenuItem1.Name = "Slot2ToolStripMenuItem1"
        Me.Slot2ToolStripMenuItem1.Size = New System.Drawing.Size(101, 22)
        Me.Slot2ToolStripMenuItem1.Text = "Slot 2"
        '
        'Slot3ToolStripMenuItem1
        '
        Me.Slot3ToolStripMenuItem1.Name = "Slot3ToolStripMenuItem1"
        Me.Slot3ToolStripMenuItem1.Size = New System.Drawing.Size(101, 22)
        Me.Slot3ToolStripMenuItem1.Text = "Slot 3"
        '
        'Slot4ToolStripMenuItem1
        '
        Me.Slot4ToolStripMenuItem1.Name = "Slot4ToolStripMenuItem1"
        Me.Slot4ToolStripMenuItem1.Size = New System.Drawing.Size(101, 22)
        Me.Slot4ToolStripMenuItem1.Text = "Slot 4"
        '
        'Slot5ToolStripMenuItem
        '
        Me.Slot5ToolStripMenuItem.Name = "Slot5ToolStripMenuItem"
        Me.Slot5ToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.Slot5ToolStripMenuItem.Text = "Slot 5"
        '
        'MenuLeiste1
        '
        Me.MenuLeiste1.BackgroundImage = My.Resources.Resources.valvaza_blue
        Me.MenuLeiste1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuLeiste1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuLeiste1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.BearbeitenToolStripMenuItem, Me.AnsichtToolStripMenuItem, Me.EffekteToolStripMenuItem, Me.ColorToolStripMenuItem, Me.ImageToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.ExtraToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuLeiste1.Location = New System.Drawing.Point(0, 0)
        Me.MenuLeiste1.Name = "MenuLeiste1"
        Me.MenuLeiste1.Size = New System.Drawing.Size(1097, 24)
        Me.MenuLeiste1.TabIndex = 0
        Me.MenuLeiste1.Text = "Menü"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.ÖffnenToolStripMenuItem, Me.ToolStripSeparator28, Me.ZuletztGeöffnetToolStripMenuItem, Me.ToolStripSeparator33, Me.ImportierenToolStripMenuItem, Me.ExportierenToolStripMenuItem, Me.ToolStripSeparator1, Me.SpeichernToolStripMenuItem, Me.SpeichernAlsToolStripMenuItem, Me.ToolStripSeparator2, Me.DruckenToolStripMenuItem, Me.DruckvorschauToolStripMenuItem, Me.ToolStripSeparator7, Me.SchließenToolStripMenuItem, Me.ToolStripSeparator4, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateiToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.DateiToolStripMenuItem.Text = "File"
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.NeuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BildToolStripMenuItem1, Me.GIFAnimationToolStripMenuItem})
        Me.NeuToolStripMenuItem.Image = CType(resources.GetObject("NeuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.ShowShortcutKeys = False
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.NeuToolStripMenuItem.Text = "New..."
        '
        'BildToolStripMenuItem1
        '
        Me.BildToolStripMenuItem1.Image = My.Resources.Resources.image
        Me.BildToolStripMenuItem1.Name = "BildToolStripMenuItem1"
        Me.BildToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.BildToolStripMenuItem1.Size = New System.Drawing.Size(146, 22)
        Me.BildToolStripMenuItem1.Text = "Image"
        '
        'GIFAnimationToolStripMenuItem
        '
        Me.GIFAnimationToolStripMenuItem.Image = My.Resources.Resources.images
        Me.GIFAnimationToolStripMenuItem.Name = "GIFAnimationToolStripMenuItem"
        Me.GIFAnimationToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.GIFAnimationToolStripMenuItem.Text = "GIF Animation"
        '
        'ÖffnenToolStripMenuItem
        '
        Me.ÖffnenToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.ÖffnenToolStripMenuItem.Name = "ÖffnenToolStripMenuItem"
        Me.ÖffnenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ÖffnenToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ÖffnenToolStripMenuItem.Text = "Open"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(178, 6)
        '
        'ZuletztGeöffnetToolStripMenuItem
        '
        Me.ZuletztGeöffnetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.zpfadmenuitem})
        Me.ZuletztGeöffnetToolStripMenuItem.Image = My.Resources.Resources.book_go
        Me.ZuletztGeöffnetToolStripMenuItem.Name = "ZuletztGeöffnetToolStripMenuItem"
        Me.ZuletztGeöffnetToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ZuletztGeöffnetToolStripMenuItem.Text = "Recently Opened Files"
        '
        'zpfadmenuitem
        '
        Me.zpfadmenuitem.Enabled = False
        Me.zpfadmenuitem.Name = "zpfadmenuitem"
        Me.zpfadmenuitem.Size = New System.Drawing.Size(106, 22)
        Me.zpfadmenuitem.Text = "(none)"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(178, 6)
        '
        'ImportierenToolStripMenuItem
        '
        Me.ImportierenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AusWebsiteToolStripMenuItem})
        Me.ImportierenToolStripMenuItem.Image = My.Resources.Resources.import
        Me.ImportierenToolStripMenuItem.Name = "ImportierenToolStripMenuItem"
        Me.ImportierenToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ImportierenToolStripMenuItem.Text = "Import"
        '
        'AusWebsiteToolStripMenuItem
        '
        Me.AusWebsiteToolStripMenuItem.Name = "AusWebsiteToolStripMenuItem"
        Me.AusWebsiteToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AusWebsiteToolStripMenuItem.Text = "From Website..."
        '
        'ExportierenToolStripMenuItem
        '
        Me.ExportierenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ByteArrayToolStripMenuItem, Me.MobileGeräteToolStripMenuItem})
        Me.ExportierenToolStripMenuItem.Enabled = False
        Me.ExportierenToolStripMenuItem.Image = My.Resources.Resources.page_go
        Me.ExportierenToolStripMenuItem.Name = "ExportierenToolStripMenuItem"
        Me.ExportierenToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ExportierenToolStripMenuItem.Text = "Export"
        '
        'ByteArrayToolStripMenuItem
        '
        Me.ByteArrayToolStripMenuItem.Name = "ByteArrayToolStripMenuItem"
        Me.ByteArrayToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ByteArrayToolStripMenuItem.Text = "Byte-Array (*.xml)"
        '
        'MobileGeräteToolStripMenuItem
        '
        Me.MobileGeräteToolStripMenuItem.Name = "MobileGeräteToolStripMenuItem"
        Me.MobileGeräteToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.MobileGeräteToolStripMenuItem.Text = "Mobile Devices"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(178, 6)
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Enabled = False
        Me.SpeichernToolStripMenuItem.Image = CType(resources.GetObject("SpeichernToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.SpeichernToolStripMenuItem.Text = "Save"
        '
        'SpeichernAlsToolStripMenuItem
        '
        Me.SpeichernAlsToolStripMenuItem.Enabled = False
        Me.SpeichernAlsToolStripMenuItem.Image = CType(resources.GetObject("SpeichernAlsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpeichernAlsToolStripMenuItem.Name = "SpeichernAlsToolStripMenuItem"
        Me.SpeichernAlsToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.SpeichernAlsToolStripMenuItem.Text = "Save As..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(178, 6)
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.Enabled = False
        Me.DruckenToolStripMenuItem.Image = CType(resources.GetObject("DruckenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.DruckenToolStripMenuItem.Text = "Print"
        '
        'DruckvorschauToolStripMenuItem
        '
        Me.DruckvorschauToolStripMenuItem.Enabled = False
        Me.DruckvorschauToolStripMenuItem.Name = "DruckvorschauToolStripMenuItem"
        Me.DruckvorschauToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.DruckvorschauToolStripMenuItem.Text = "Print Preview"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(178, 6)
        '
        'SchließenToolStripMenuItem
        '
        Me.SchließenToolStripMenuItem.Enabled = False
        Me.SchließenToolStripMenuItem.Image = My.Resources.Resources.cross
        Me.SchließenToolStripMenuItem.Name = "SchließenToolStripMenuItem"
        Me.SchließenToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.SchließenToolStripMenuItem.Text = "Close"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(178, 6)
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.BeendenToolStripMenuItem.Text = "Exit"
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RückgängigMachenToolStripMenuItem, Me.ToolStripSeparator11, Me.KopierenToolStripMenuItem, Me.EinfügenToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.ToolStripSeparator6, Me.OriginalWiederherstellenToolStripMenuItem})
        Me.BearbeitenToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BearbeitenToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.BearbeitenToolStripMenuItem.Text = "Edit"
        '
        'RückgängigMachenToolStripMenuItem
        '
        Me.RückgängigMachenToolStripMenuItem.Enabled = False
        Me.RückgängigMachenToolStripMenuItem.Image = My.Resources.Resources.arrow_undo
        Me.RückgängigMachenToolStripMenuItem.Name = "RückgängigMachenToolStripMenuItem"
        Me.RückgängigMachenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.RückgängigMachenToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.RückgängigMachenToolStripMenuItem.Text = "Undo"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(151, 6)
        '
        'KopierenToolStripMenuItem
        '
        Me.KopierenToolStripMenuItem.Enabled = False
        Me.KopierenToolStripMenuItem.Image = My.Resources.Resources.copy
        Me.KopierenToolStripMenuItem.Name = "KopierenToolStripMenuItem"
        Me.KopierenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.KopierenToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.KopierenToolStripMenuItem.Text = "Copy"
        '
        'EinfügenToolStripMenuItem
        '
        Me.EinfügenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FromClipboardToolStripMenuItem, Me.PasteToolStripMenuItem})
        Me.EinfügenToolStripMenuItem.Enabled = False
        Me.EinfügenToolStripMenuItem.Image = My.Resources.Resources.paste
        Me.EinfügenToolStripMenuItem.Name = "EinfügenToolStripMenuItem"
        Me.EinfügenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.EinfügenToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.EinfügenToolStripMenuItem.Text = "Paste"
        '
        'FromClipboardToolStripMenuItem
        '
        Me.FromClipboardToolStripMenuItem.Name = "FromClipboardToolStripMenuItem"
        Me.FromClipboardToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.FromClipboardToolStripMenuItem.Text = "From Clipboard"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.PasteToolStripMenuItem.Text = "Paste From..."
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Enabled = False
        Me.DeleteToolStripMenuItem.Image = My.Resources.Resources.cross
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(151, 6)
        '
        'OriginalWiederherstellenToolStripMenuItem
        '
        Me.OriginalWiederherstellenToolStripMenuItem.Enabled = False
        Me.OriginalWiederherstellenToolStripMenuItem.Image = My.Resources.Resources.arrow_refresh
        Me.OriginalWiederherstellenToolStripMenuItem.Name = "OriginalWiederherstellenToolStripMenuItem"
        Me.OriginalWiederherstellenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.OriginalWiederherstellenToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.OriginalWiederherstellenToolStripMenuItem.Text = "Restore"
        '
        'AnsichtToolStripMenuItem
        '
        Me.AnsichtToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusleisteToolStripMenuItem, Me.SidebarToolStripMenuItem})
        Me.AnsichtToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AnsichtToolStripMenuItem.Name = "AnsichtToolStripMenuItem"
        Me.AnsichtToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.AnsichtToolStripMenuItem.Text = "View"
        '
        'StatusleisteToolStripMenuItem
        '
        Me.StatusleisteToolStripMenuItem.Checked = True
        Me.StatusleisteToolStripMenuItem.CheckOnClick = True
        Me.StatusleisteToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusleisteToolStripMenuItem.Name = "StatusleisteToolStripMenuItem"
        Me.StatusleisteToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.StatusleisteToolStripMenuItem.Text = "Statusbar"
        '
        'SidebarToolStripMenuItem
        '
        Me.SidebarToolStripMenuItem.Checked = True
        Me.SidebarToolStripMenuItem.CheckOnClick = True
        Me.SidebarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SidebarToolStripMenuItem.Name = "SidebarToolStripMenuItem"
        Me.SidebarToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.SidebarToolStripMenuItem.Text = "Sidebar"
        '
        'EffekteToolStripMenuItem
        '
        Me.EffekteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.autoadjustcolorsToolStripMenuItem, Me.ToolStripSeparator5, Me.ColorsToolStripMenuItem, Me.GammaToolStripMenuItem, Me.SharpenToolStripMenuItem, Me.BlurToolStripMenuItem, Me.BrightenLichtToolStripMenuItem, Me.skewVerToolStripMenuItem, Me.SpecialToolStripMenuItem, Me.EmbossToolStripMenuItem, Me.EdgeDectectToolStripMenuItem, Me.ColorMatrixToolStripMenuItem, Me.ToolStripSeparator8, Me.ImportEffectToolStripMenuItem1})
        Me.EffekteToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EffekteToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.EffekteToolStripMenuItem.Name = "EffekteToolStripMenuItem"
        Me.EffekteToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.EffekteToolStripMenuItem.Text = "Filters"
        '
        'autoadjustcolorsToolStripMenuItem
        '
        Me.autoadjustcolorsToolStripMenuItem.Enabled = False
        Me.autoadjustcolorsToolStripMenuItem.Name = "autoadjustcolorsToolStripMenuItem"
        Me.autoadjustcolorsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.autoadjustcolorsToolStripMenuItem.Text = "Auto adjust colors"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(158, 6)
        '
        'ColorsToolStripMenuItem
        '
        Me.ColorsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.colorfilterToolStripMenuItem, Me.ToolStripSeparator19, Me.NegativeToolStripMenuItem, Me.GrayscaleToolStripMenuItem1, Me.SepiaToolStripMenuItem, Me.ToolStripSeparator14, Me.RedToolStripMenuItem, Me.GreenToolStripMenuItem, Me.BlueToolStripMenuItem, Me.ToolStripSeparator15, Me.changecolorToolStripMenuItem})
        Me.ColorsToolStripMenuItem.Enabled = False
        Me.ColorsToolStripMenuItem.Name = "ColorsToolStripMenuItem"
        Me.ColorsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ColorsToolStripMenuItem.Text = "Colors"
        '
        'colorfilterToolStripMenuItem
        '
        Me.colorfilterToolStripMenuItem.Name = "colorfilterToolStripMenuItem"
        Me.colorfilterToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.colorfilterToolStripMenuItem.Text = "Color Filter"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(140, 6)
        '
        'NegativeToolStripMenuItem
        '
        Me.NegativeToolStripMenuItem.Name = "NegativeToolStripMenuItem"
        Me.NegativeToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.NegativeToolStripMenuItem.Text = "Negative"
        '
        'GrayscaleToolStripMenuItem1
        '
        Me.GrayscaleToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Grayscale1ToolStripMenuItem1, Me.Grayscale2ToolStripMenuItem1})
        Me.GrayscaleToolStripMenuItem1.Name = "GrayscaleToolStripMenuItem1"
        Me.GrayscaleToolStripMenuItem1.Size = New System.Drawing.Size(143, 22)
        Me.GrayscaleToolStripMenuItem1.Text = "Grayscale"
        '
        'Grayscale1ToolStripMenuItem1
        '
        Me.Grayscale1ToolStripMenuItem1.Name = "Grayscale1ToolStripMenuItem1"
        Me.Grayscale1ToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.Grayscale1ToolStripMenuItem1.Text = "Grayscale 1"
        '
        'Grayscale2ToolStripMenuItem1
        '
        Me.Grayscale2ToolStripMenuItem1.Name = "Grayscale2ToolStripMenuItem1"
        Me.Grayscale2ToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.Grayscale2ToolStripMenuItem1.Text = "Grayscale 2"
        '
        'SepiaToolStripMenuItem
        '
        Me.SepiaToolStripMenuItem.Name = "SepiaToolStripMenuItem"
        Me.SepiaToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SepiaToolStripMenuItem.Text = "Sepia"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(140, 6)
        '
        'RedToolStripMenuItem
        '
        Me.RedToolStripMenuItem.Name = "RedToolStripMenuItem"
        Me.RedToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.RedToolStripMenuItem.Text = "Red"
        '
        'GreenToolStripMenuItem
        '
        Me.GreenToolStripMenuItem.Name = "GreenToolStripMenuItem"
        Me.GreenToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.GreenToolStripMenuItem.Text = "Green"
        '
        'BlueToolStripMenuItem
        '
        Me.BlueToolStripMenuItem.Name = "BlueToolStripMenuItem"
        Me.BlueToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.BlueToolStripMenuItem.Text = "Blue"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(140, 6)
        '
        'changecolorToolStripMenuItem
        '
        Me.changecolorToolStripMenuItem.Name = "changecolorToolStripMenuItem"
        Me.changecolorToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.changecolorToolStripMenuItem.Text = "Excange Color"
        '
        'GammaToolStripMenuItem
        '
        Me.GammaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.More1ToolStripMenuItem, Me.Less1ToolStripMenuItem, Me.ToolStripSeparator21, Me.Custom1ToolStripMenuItem})
        Me.GammaToolStripMenuItem.Enabled = False
        Me.GammaToolStripMenuItem.Name = "GammaToolStripMenuItem"
        Me.GammaToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.GammaToolStripMenuItem.Text = "Gamma"
        '
        'More1ToolStripMenuItem
        '
        Me.More1ToolStripMenuItem.Name = "More1ToolStripMenuItem"
        Me.More1ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.More1ToolStripMenuItem.Text = "More"
        '
        'Less1ToolStripMenuItem
        '
        Me.Less1ToolStripMenuItem.Name = "Less1ToolStripMenuItem"
        Me.Less1ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.Less1ToolStripMenuItem.Text = "Less"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(107, 6)
        '
        'Custom1ToolStripMenuItem
        '
        Me.Custom1ToolStripMenuItem.Name = "Custom1ToolStripMenuItem"
        Me.Custom1ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.Custom1ToolStripMenuItem.Text = "Custom"
        '
        'SharpenToolStripMenuItem
        '
        Me.SharpenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sharpen1ToolStripMenuItem1, Me.SharpenMoreToolStripMenuItem})
        Me.SharpenToolStripMenuItem.Enabled = False
        Me.SharpenToolStripMenuItem.Name = "SharpenToolStripMenuItem"
        Me.SharpenToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SharpenToolStripMenuItem.Text = "Sharpen"
        '
        'Sharpen1ToolStripMenuItem1
        '
        Me.Sharpen1ToolStripMenuItem1.Name = "Sharpen1ToolStripMenuItem1"
        Me.Sharpen1ToolStripMenuItem1.Size = New System.Drawing.Size(141, 22)
        Me.Sharpen1ToolStripMenuItem1.Text = "Sharpen"
        '
        'SharpenMoreToolStripMenuItem
        '
        Me.SharpenMoreToolStripMenuItem.Name = "SharpenMoreToolStripMenuItem"
        Me.SharpenMoreToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.SharpenMoreToolStripMenuItem.Text = "Sharpen More"
        '
        'BlurToolStripMenuItem
        '
        Me.BlurToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Blur1ToolStripMenuItem1, Me.BlureMoreToolStripMenuItem, Me.ToolStripSeparator23, Me.GaussBlurToolStripMenuItem})
        Me.BlurToolStripMenuItem.Enabled = False
        Me.BlurToolStripMenuItem.Name = "BlurToolStripMenuItem"
        Me.BlurToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.BlurToolStripMenuItem.Text = "Blur"
        '
        'Blur1ToolStripMenuItem1
        '
        Me.Blur1ToolStripMenuItem1.Name = "Blur1ToolStripMenuItem1"
        Me.Blur1ToolStripMenuItem1.Size = New System.Drawing.Size(125, 22)
        Me.Blur1ToolStripMenuItem1.Text = "Blur"
        '
        'BlureMoreToolStripMenuItem
        '
        Me.BlureMoreToolStripMenuItem.Name = "BlureMoreToolStripMenuItem"
        Me.BlureMoreToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.BlureMoreToolStripMenuItem.Text = "Blur More"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(122, 6)
        '
        'GaussBlurToolStripMenuItem
        '
        Me.GaussBlurToolStripMenuItem.Name = "GaussBlurToolStripMenuItem"
        Me.GaussBlurToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.GaussBlurToolStripMenuItem.Text = "Gauss-Blur"
        '
        'BrightenLichtToolStripMenuItem
        '
        Me.BrightenLichtToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Brighten11ToolStripMenuItem, Me.Brighten2ToolStripMenuItem})
        Me.BrightenLichtToolStripMenuItem.Enabled = False
        Me.BrightenLichtToolStripMenuItem.Name = "BrightenLichtToolStripMenuItem"
        Me.BrightenLichtToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.BrightenLichtToolStripMenuItem.Text = "Brighten"
        '
        'Brighten11ToolStripMenuItem
        '
        Me.Brighten11ToolStripMenuItem.Name = "Brighten11ToolStripMenuItem"
        Me.Brighten11ToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.Brighten11ToolStripMenuItem.Text = "Brighten 1"
        '
        'Brighten2ToolStripMenuItem
        '
        Me.Brighten2ToolStripMenuItem.Name = "Brighten2ToolStripMenuItem"
        Me.Brighten2ToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.Brighten2ToolStripMenuItem.Text = "Brighten 2"
        '
        'skewVerToolStripMenuItem
        '
        Me.skewVerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SwirlToolStripMenuItem, Me.MoireToolStripMenuItem, Me.SphereToolStripMenuItem, Me.WavesToolStripMenuItem2, Me.LinearToolStripMenuItem, Me.NoiseToolStripMenuItem1})
        Me.skewVerToolStripMenuItem.Enabled = False
        Me.skewVerToolStripMenuItem.Name = "skewVerToolStripMenuItem"
        Me.skewVerToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.skewVerToolStripMenuItem.Text = "Skew"
        '
        'SwirlToolStripMenuItem
        '
        Me.SwirlToolStripMenuItem.Name = "SwirlToolStripMenuItem"
        Me.SwirlToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.SwirlToolStripMenuItem.Text = "Swirl"
        '
        'MoireToolStripMenuItem
        '
        Me.MoireToolStripMenuItem.Name = "MoireToolStripMenuItem"
        Me.MoireToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.MoireToolStripMenuItem.Text = "Moire"
        '
        'SphereToolStripMenuItem
        '
        Me.SphereToolStripMenuItem.Name = "SphereToolStripMenuItem"
        Me.SphereToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.SphereToolStripMenuItem.Text = "Sphere"
        '
        'WavesToolStripMenuItem2
        '
        Me.WavesToolStripMenuItem2.Name = "WavesToolStripMenuItem2"
        Me.WavesToolStripMenuItem2.Size = New System.Drawing.Size(108, 22)
        Me.WavesToolStripMenuItem2.Text = "Waves"
        '
        'LinearToolStripMenuItem
        '
        Me.LinearToolStripMenuItem.Name = "LinearToolStripMenuItem"
        Me.LinearToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.LinearToolStripMenuItem.Text = "Linear"
        '
        'NoiseToolStripMenuItem1
        '
        Me.NoiseToolStripMenuItem1.Name = "NoiseToolStripMenuItem1"
        Me.NoiseToolStripMenuItem1.Size = New System.Drawing.Size(108, 22)
        Me.NoiseToolStripMenuItem1.Text = "Noise"
        '
        'SpecialToolStripMenuItem
        '
        Me.SpecialToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TimeMachineToolStripMenuItem, Me.PixelateToolStripMenuItem})
        Me.SpecialToolStripMenuItem.Enabled = False
        Me.SpecialToolStripMenuItem.Name = "SpecialToolStripMenuItem"
        Me.SpecialToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SpecialToolStripMenuItem.Text = "Special"
        '
        'TimeMachineToolStripMenuItem
        '
        Me.TimeMachineToolStripMenuItem.Name = "TimeMachineToolStripMenuItem"
        Me.TimeMachineToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.TimeMachineToolStripMenuItem.Text = "Time Warp"
        '
        'PixelateToolStripMenuItem
        '
        Me.PixelateToolStripMenuItem.Name = "PixelateToolStripMenuItem"
        Me.PixelateToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.PixelateToolStripMenuItem.Text = "Pixelate"
        '
        'EmbossToolStripMenuItem
        '
        Me.EmbossToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmbossGrayToolStripMenuItem})
        Me.EmbossToolStripMenuItem.Enabled = False
        Me.EmbossToolStripMenuItem.Name = "EmbossToolStripMenuItem"
        Me.EmbossToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.EmbossToolStripMenuItem.Text = "Emboss"
        '
        'EmbossGrayToolStripMenuItem
        '
        Me.EmbossGrayToolStripMenuItem.Name = "EmbossGrayToolStripMenuItem"
        Me.EmbossGrayToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.EmbossGrayToolStripMenuItem.Text = "Emboss Gray"
        '
        'EdgeDectectToolStripMenuItem
        '
        Me.EdgeDectectToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EdgeQuickToolStripMenuItem, Me.ToolStripSeparator32, Me.EdgeCustomToolStripMenuItem})
        Me.EdgeDectectToolStripMenuItem.Enabled = False
        Me.EdgeDectectToolStripMenuItem.Name = "EdgeDectectToolStripMenuItem"
        Me.EdgeDectectToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.EdgeDectectToolStripMenuItem.Text = "Edge-Dectect"
        '
        'EdgeQuickToolStripMenuItem
        '
        Me.EdgeQuickToolStripMenuItem.Name = "EdgeQuickToolStripMenuItem"
        Me.EdgeQuickToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.EdgeQuickToolStripMenuItem.Text = "Quick"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(107, 6)
        '
        'EdgeCustomToolStripMenuItem
        '
        Me.EdgeCustomToolStripMenuItem.Name = "EdgeCustomToolStripMenuItem"
        Me.EdgeCustomToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.EdgeCustomToolStripMenuItem.Text = "Custom"
        '
        'ColorMatrixToolStripMenuItem
        '
        Me.ColorMatrixToolStripMenuItem.Enabled = False
        Me.ColorMatrixToolStripMenuItem.Name = "ColorMatrixToolStripMenuItem"
        Me.ColorMatrixToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ColorMatrixToolStripMenuItem.Text = "Color-Matrix"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(158, 6)
        '
        'ImportEffectToolStripMenuItem1
        '
        Me.ImportEffectToolStripMenuItem1.Enabled = False
        Me.ImportEffectToolStripMenuItem1.Name = "ImportEffectToolStripMenuItem1"
        Me.ImportEffectToolStripMenuItem1.Size = New System.Drawing.Size(161, 22)
        Me.ImportEffectToolStripMenuItem1.Text = "Import Effect..."
        '
        'ColorToolStripMenuItem
        '
        Me.ColorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BrightnessToolStripMenuItem, Me.ContrastToolStripMenuItem1, Me.HSLFilterToolStripMenuItem, Me.ColorBalanceToolStripMenuItem})
        Me.ColorToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ColorToolStripMenuItem.Name = "ColorToolStripMenuItem"
        Me.ColorToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.ColorToolStripMenuItem.Text = "Colors"
        '
        'BrightnessToolStripMenuItem
        '
        Me.BrightnessToolStripMenuItem.Enabled = False
        Me.BrightnessToolStripMenuItem.Image = My.Resources.Resources.helligkeit
        Me.BrightnessToolStripMenuItem.Name = "BrightnessToolStripMenuItem"
        Me.BrightnessToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.BrightnessToolStripMenuItem.Text = "Brightness"
        '
        'ContrastToolStripMenuItem1
        '
        Me.ContrastToolStripMenuItem1.Enabled = False
        Me.ContrastToolStripMenuItem1.Image = My.Resources.Resources.kontrast
        Me.ContrastToolStripMenuItem1.Name = "ContrastToolStripMenuItem1"
        Me.ContrastToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.ContrastToolStripMenuItem1.Text = "Contrast"
        '
        'HSLFilterToolStripMenuItem
        '
        Me.HSLFilterToolStripMenuItem.Enabled = False
        Me.HSLFilterToolStripMenuItem.Name = "HSLFilterToolStripMenuItem"
        Me.HSLFilterToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HSLFilterToolStripMenuItem.Text = "Hue-Saturation-Lightness"
        '
        'ColorBalanceToolStripMenuItem
        '
        Me.ColorBalanceToolStripMenuItem.Enabled = False
        Me.ColorBalanceToolStripMenuItem.Image = My.Resources.Resources.chart_bar
        Me.ColorBalanceToolStripMenuItem.Name = "ColorBalanceToolStripMenuItem"
        Me.ColorBalanceToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ColorBalanceToolStripMenuItem.Text = "Color Balance"
        '
        'ImageToolStripMenuItem
        '
        Me.ImageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TurnToolStripMenuItem1, Me.FlipToolStripMenuItem1, Me.ResizeToolStripMenuItem, Me.ToolStripSeparator3, Me.PropertiesToolStripMenuItem})
        Me.ImageToolStripMenuItem.Name = "ImageToolStripMenuItem"
        Me.ImageToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.ImageToolStripMenuItem.Text = "Image"
        '
        'TurnToolStripMenuItem1
        '
        Me.TurnToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.turn90, Me.turn180, Me.turn270})
        Me.TurnToolStripMenuItem1.Enabled = False
        Me.TurnToolStripMenuItem1.Image = My.Resources.Resources.rotate
        Me.TurnToolStripMenuItem1.Name = "TurnToolStripMenuItem1"
        Me.TurnToolStripMenuItem1.Size = New System.Drawing.Size(123, 22)
        Me.TurnToolStripMenuItem1.Text = "Turn"
        '
        'turn90
        '
        Me.turn90.Name = "turn90"
        Me.turn90.Size = New System.Drawing.Size(97, 22)
        Me.turn90.Text = "90°"
        '
        'turn180
        '
        Me.turn180.Name = "turn180"
        Me.turn180.Size = New System.Drawing.Size(97, 22)
        Me.turn180.Text = "180°"
        '
        'turn270
        '
        Me.turn270.Name = "turn270"
        Me.turn270.Size = New System.Drawing.Size(97, 22)
        Me.turn270.Text = "270°"
        '
        'FlipToolStripMenuItem1
        '
        Me.FlipToolStripMenuItem1.Enabled = False
        Me.FlipToolStripMenuItem1.Name = "FlipToolStripMenuItem1"
        Me.FlipToolStripMenuItem1.Size = New System.Drawing.Size(123, 22)
        Me.FlipToolStripMenuItem1.Text = "Flip"
        '
        'ResizeToolStripMenuItem
        '
        Me.ResizeToolStripMenuItem.Enabled = False
        Me.ResizeToolStripMenuItem.Name = "ResizeToolStripMenuItem"
        Me.ResizeToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.ResizeToolStripMenuItem.Text = "Resize"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(120, 6)
        '
        'PropertiesToolStripMenuItem
        '
        Me.PropertiesToolStripMenuItem.Enabled = False
        Me.PropertiesToolStripMenuItem.Name = "PropertiesToolStripMenuItem"
        Me.PropertiesToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.PropertiesToolStripMenuItem.Text = "Properties"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DTransformToolStripMenuItem, Me.ImageASCIIToolStripMenuItem, Me.ToolStripSeparator35, Me.TransferImagesToolStripMenuItem, Me.CompareBitmapsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'DTransformToolStripMenuItem
        '
        Me.DTransformToolStripMenuItem.Enabled = False
        Me.DTransformToolStripMenuItem.Name = "DTransformToolStripMenuItem"
        Me.DTransformToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.DTransformToolStripMenuItem.Text = "3D Transform"
        '
        'ImageASCIIToolStripMenuItem
        '
        Me.ImageASCIIToolStripMenuItem.Enabled = False
        Me.ImageASCIIToolStripMenuItem.Name = "ImageASCIIToolStripMenuItem"
        Me.ImageASCIIToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ImageASCIIToolStripMenuItem.Text = "Image to ASCII"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(156, 6)
        '
        'TransferImagesToolStripMenuItem
        '
        Me.TransferImagesToolStripMenuItem.Name = "TransferImagesToolStripMenuItem"
        Me.TransferImagesToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.TransferImagesToolStripMenuItem.Text = "Transfer Images"
        '
        'CompareBitmapsToolStripMenuItem
        '
        Me.CompareBitmapsToolStripMenuItem.Name = "CompareBitmapsToolStripMenuItem"
        Me.CompareBitmapsToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.CompareBitmapsToolStripMenuItem.Text = "Bitmap Difference"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.ToolStripSeparator12, Me.LanguagesToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DrawingToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'DrawingToolStripMenuItem
        '
        Me.DrawingToolStripMenuItem.Name = "DrawingToolStripMenuItem"
        Me.DrawingToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.DrawingToolStripMenuItem.Text = "Anti-Aliasing"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(123, 6)
        '
        'LanguagesToolStripMenuItem
        '
        Me.LanguagesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeutschToolStripMenuItem, Me.EnglishToolStripMenuItem})
        Me.LanguagesToolStripMenuItem.Name = "LanguagesToolStripMenuItem"
        Me.LanguagesToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.LanguagesToolStripMenuItem.Text = "Languages"
        '
        'DeutschToolStripMenuItem
        '
        Me.DeutschToolStripMenuItem.Name = "DeutschToolStripMenuItem"
        Me.DeutschToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.DeutschToolStripMenuItem.Text = "Deutsch"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'ExtraToolStripMenuItem
        '
        Me.ExtraToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.ExtraToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConsoleToolStripMenuItem, Me.LogToolStripMenuItem})
        Me.ExtraToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ExtraToolStripMenuItem.Name = "ExtraToolStripMenuItem"
        Me.ExtraToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.ExtraToolStripMenuItem.Text = "Extra"
        '
        'ConsoleToolStripMenuItem
        '
        Me.ConsoleToolStripMenuItem.Name = "ConsoleToolStripMenuItem"
        Me.ConsoleToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.ConsoleToolStripMenuItem.Text = "Console"
        '
        'LogToolStripMenuItem
        '
        Me.LogToolStripMenuItem.Name = "LogToolStripMenuItem"
        Me.LogToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.LogToolStripMenuItem.Text = "Log"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Help1ToolStripMenuItem1, Me.ToolStripSeparator26, Me.SupportProjToolStripMenuItem, Me.ThanksToolStripMenuItem, Me.ToolStripSeparator16, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'Help1ToolStripMenuItem1
        '
        Me.Help1ToolStripMenuItem1.Image = CType(resources.GetObject("Help1ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.Help1ToolStripMenuItem1.Name = "Help1ToolStripMenuItem1"
        Me.Help1ToolStripMenuItem1.Size = New System.Drawing.Size(149, 22)
        Me.Help1ToolStripMenuItem1.Text = "Help"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(146, 6)
        '
        'SupportProjToolStripMenuItem
        '
        Me.SupportProjToolStripMenuItem.Name = "SupportProjToolStripMenuItem"
        Me.SupportProjToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.SupportProjToolStripMenuItem.Text = "Support Project"
        '
        'ThanksToolStripMenuItem
        '
        Me.ThanksToolStripMenuItem.Name = "ThanksToolStripMenuItem"
        Me.ThanksToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ThanksToolStripMenuItem.Text = "Thanks"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(146, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.ShowIcon = False
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'picpanel1
        '
        Me.picpanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picpanel1.AutoScroll = True
        Me.picpanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.picpanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picpanel1.Controls.Add(Me.bildanzeige)
        Me.picpanel1.Location = New System.Drawing.Point(68, 42)
        Me.picpanel1.Name = "picpanel1"
        Me.picpanel1.Size = New System.Drawing.Size(750, 705)
        Me.picpanel1.TabIndex = 24
        Me.picpanel1.Visible = False
        '
        'bildanzeige
        '
        Me.bildanzeige.BackColor = System.Drawing.Color.White
        Me.bildanzeige.BackgroundImage = CType(resources.GetObject("bildanzeige.BackgroundImage"), System.Drawing.Image)
        Me.bildanzeige.ContextMenuStrip = Me.bildanzeigemenu1
        Me.bildanzeige.Location = New System.Drawing.Point(0, 0)
        Me.bildanzeige.Name = "bildanzeige"
        Me.bildanzeige.Size = New System.Drawing.Size(100, 50)
        Me.bildanzeige.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.bildanzeige.TabIndex = 3
        Me.bildanzeige.TabStop = False
        '
        'linealbox2
        '
        Me.linealbox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linealbox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.linealbox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linealbox2.Location = New System.Drawing.Point(50, 41)
        Me.linealbox2.Name = "linealbox2"
        Me.linealbox2.Size = New System.Drawing.Size(18, 706)
        Me.linealbox2.TabIndex = 23
        Me.linealbox2.TabStop = False
        '
        'linealbox1
        '
        Me.linealbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linealbox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.linealbox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linealbox1.Location = New System.Drawing.Point(68, 24)
        Me.linealbox1.Name = "linealbox1"
        Me.linealbox1.Size = New System.Drawing.Size(750, 18)
        Me.linealbox1.TabIndex = 22
        Me.linealbox1.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.Enabled = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cursorbut1, Me.ToolStripSeparator31, Me.markbut1, Me.cutbut1, Me.linealbut1, Me.penbut1, Me.brushbut1, Me.pimpettebut1, Me.fillbut1, Me.linebut1, Me.rectbut1, Me.rectbut2, Me.circlebut1, Me.circlebut2, Me.lupebut1, Me.textbut1, Me.brightenbut1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(51, 725)
        Me.ToolStrip1.TabIndex = 25
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cursorbut1
        '
        Me.cursorbut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cursorbut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cursorbut1.Image = My.Resources.Resources.stock_cursor_16
        Me.cursorbut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cursorbut1.Margin = New System.Windows.Forms.Padding(0, 20, 0, 2)
        Me.cursorbut1.Name = "cursorbut1"
        Me.cursorbut1.Size = New System.Drawing.Size(49, 20)
        Me.cursorbut1.Text = "Cursor"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(49, 6)
        '
        'markbut1
        '
        Me.markbut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.markbut1.Image = My.Resources.Resources.stock_tool_rect_select_22
        Me.markbut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.markbut1.Name = "markbut1"
        Me.markbut1.Size = New System.Drawing.Size(49, 20)
        Me.markbut1.Text = "Mark"
        '
        'cutbut1
        '
        Me.cutbut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cutbut1.Image = My.Resources.Resources.stock_tool_crop_22
        Me.cutbut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cutbut1.Name = "cutbut1"
        Me.cutbut1.Size = New System.Drawing.Size(49, 20)
        Me.cutbut1.Text = "Crop"
        '
        'linealbut1
        '
        Me.linealbut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.linealbut1.Image = My.Resources.Resources.lineal_pic
        Me.linealbut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.linealbut1.Name = "linealbut1"
        Me.linealbut1.Size = New System.Drawing.Size(49, 20)
        Me.linealbut1.Text = "Measure"
        '
        'penbut1
        '
        Me.penbut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.penbut1.Image = My.Resources.Resources.stock_tool_pencil_16
        Me.penbut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.penbut1.Name = "penbut1"
        Me.penbut1.Size = New System.Drawing.Size(49, 20)
        Me.penbut1.Text = "Pencil"
        '
        'brushbut1
        '
        Me.brushbut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.brushbut1.Image = My.Resources.Resources.stock_tool_paintbrush_22
        Me.brushbut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.brushbut1.Name = "brushbut1"
        Me.brushbut1.Size = New System.Drawing.Size(49, 20)
        Me.brushbut1.Text = "Paintbrush"
        '
        'pimpettebut1
        '
        Me.pimpettebut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.pimpettebut1.Image = My.Resources.Resources.stock_tool_color_picker_16
        Me.pimpettebut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.pimpettebut1.Name = "pimpettebut1"
        Me.pimpettebut1.Size = New System.Drawing.Size(49, 20)
        Me.pimpettebut1.Text = "Color Picker"
        '
        'fillbut1
        '
        Me.fillbut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.fillbut1.Image = My.Resources.Resources.stock_tool_bucket_fill_16
        Me.fillbut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.fillbut1.Name = "fillbut1"
        Me.fillbut1.Size = New System.Drawing.Size(49, 20)
        Me.fillbut1.Text = "Fill"
        '
        'linebut1
        '
        Me.linebut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.linebut1.Image = My.Resources.Resources.linie_pic
        Me.linebut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.linebut1.Name = "linebut1"
        Me.linebut1.Size = New System.Drawing.Size(49, 20)
        Me.linebut1.Text = "Line"
        '
        'rectbut1
        '
        Me.rectbut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rectbut1.Image = My.Resources.Resources.grad_eckig1
        Me.rectbut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rectbut1.Name = "rectbut1"
        Me.rectbut1.Size = New System.Drawing.Size(49, 20)
        Me.rectbut1.Text = "Rectangle"
        '
        'rectbut2
        '
        Me.rectbut2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rectbut2.Image = My.Resources.Resources.grad_eckig
        Me.rectbut2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rectbut2.Name = "rectbut2"
        Me.rectbut2.Size = New System.Drawing.Size(49, 20)
        Me.rectbut2.Text = "Gradient Rectangle"
        '
        'circlebut1
        '
        Me.circlebut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.circlebut1.Image = My.Resources.Resources.grad_rund1
        Me.circlebut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.circlebut1.Name = "circlebut1"
        Me.circlebut1.Size = New System.Drawing.Size(49, 20)
        Me.circlebut1.Text = "Circle"
        '
        'circlebut2
        '
        Me.circlebut2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.circlebut2.Image = My.Resources.Resources.grad_rund
        Me.circlebut2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.circlebut2.Name = "circlebut2"
        Me.circlebut2.Size = New System.Drawing.Size(49, 20)
        Me.circlebut2.Text = "Gradient Circle"
        '
        'lupebut1
        '
        Me.lupebut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.lupebut1.Image = My.Resources.Resources.zoom_in
        Me.lupebut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.lupebut1.Name = "lupebut1"
        Me.lupebut1.Size = New System.Drawing.Size(49, 20)
        Me.lupebut1.Text = "Magnifier"
        '
        'textbut1
        '
        Me.textbut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.textbut1.Image = My.Resources.Resources.stock_tool_text_16
        Me.textbut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.textbut1.Name = "textbut1"
        Me.textbut1.Size = New System.Drawing.Size(49, 20)
        Me.textbut1.Text = "Text"
        '
        'brightenbut1
        '
        Me.brightenbut1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.brightenbut1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BrightenToolStripMenuItem, Me.DarkenToolStripMenuItem})
        Me.brightenbut1.Image = My.Resources.Resources.brighten_darken
        Me.brightenbut1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.brightenbut1.Name = "brightenbut1"
        Me.brightenbut1.Size = New System.Drawing.Size(49, 20)
        Me.brightenbut1.Text = "Brighten/Darken"
        '
        'BrightenToolStripMenuItem
        '
        Me.BrightenToolStripMenuItem.Name = "BrightenToolStripMenuItem"
        Me.BrightenToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.BrightenToolStripMenuItem.Text = "Brighten"
        '
        'DarkenToolStripMenuItem
        '
        Me.DarkenToolStripMenuItem.Name = "DarkenToolStripMenuItem"
        Me.DarkenToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.DarkenToolStripMenuItem.Text = "Darken"
        '
        'updatebut1
        '
        Me.updatebut1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.updatebut1.BackgroundImage = My.Resources.Resources.aktualisieren
        Me.updatebut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.updatebut1.Location = New System.Drawing.Point(50, 24)
        Me.updatebut1.Name = "updatebut1"
        Me.updatebut1.Size = New System.Drawing.Size(18, 18)
        Me.updatebut1.TabIndex = 4
        Me.updatebut1.TabStop = False
        '
        'Usc_sidebar1
        '
        Me.Usc_sidebar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Usc_sidebar1.BackgroundImage = CType(resources.GetObject("Usc_sidebar1.BackgroundImage"), System.Drawing.Image)
        Me.Usc_sidebar1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Usc_sidebar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Usc_sidebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Usc_sidebar1.Location = New System.Drawing.Point(824, 24)
        Me.Usc_sidebar1.Name = "Usc_sidebar1"
        Me.Usc_sidebar1.Size = New System.Drawing.Size(273, 725)
        Me.Usc_sidebar1.TabIndex = 17
        '
        'form_mainform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1097, 772)
        Me.Controls.Add(Me.updatebut1)
        Me.Controls.Add(Me.linealbox1)
        Me.Controls.Add(Me.linealbox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.picpanel1)
        Me.Controls.Add(Me.Usc_sidebar1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuLeiste1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuLeiste1
        Me.MinimumSize = New System.Drawing.Size(576, 421)
        Me.Name = "form_mainform"
        Me.Text = "APE v1.5 Portable"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.bildanzeigemenu1.ResumeLayout(False)
        Me.MenuLeiste1.ResumeLayout(False)
        Me.MenuLeiste1.PerformLayout()
        Me.picpanel1.ResumeLayout(False)
        Me.picpanel1.PerformLayout()
        CType(Me.bildanzeige, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.linealbox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.linealbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.updatebut1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
