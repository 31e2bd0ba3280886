Partial Class form_mainform
    Inherits System.Windows.Forms.Form

    Friend WithEvents SphereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BildToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GIFAnimationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportEffectToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoireToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SwirlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpecialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeMachineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmbossGrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents reslbl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SupportProjToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TransferImagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PixelateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EdgeDectectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EdgeQuickToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EdgeCustomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Usc_sidebar1 As usc_sidebar
    Friend WithEvents bildanzeigemenu1 As System.Windows.Forms.ContextMenuStrip

    Friend WithEvents WerkzeugToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MausToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MarkierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AusschneidenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StiftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PinselToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PimpetteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FüllenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechteckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechteckMitVerlaufToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KreisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KreisMitVerlaufToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LupeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextEinfügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZwischenablageToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot1ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
