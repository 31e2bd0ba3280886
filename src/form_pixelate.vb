Public Class form_pixelate
    Inherits System.Windows.Forms.Form
End Class
