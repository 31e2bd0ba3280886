Public Class form_picascii
    Inherits System.Windows.Forms.Form
End Class
