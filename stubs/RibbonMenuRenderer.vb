' Stand-in for the outside library MenuRenderer: a plain ToolStripProfessionalRenderer for the
' main window's menu bar.
Namespace MenuRenderer
    Public Class RibbonMenuRenderer
        Inherits ToolStripProfessionalRenderer
    End Class
End Namespace
