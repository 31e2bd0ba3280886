Public Class form_texteinf
    Inherits System.Windows.Forms.Form
End Class
