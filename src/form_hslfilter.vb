Public Class form_hslfilter
    Inherits System.Windows.Forms.Form
End Class
