Public Class form_moire
    Inherits System.Windows.Forms.Form
End Class
