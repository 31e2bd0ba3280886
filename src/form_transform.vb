Public Class form_transform
    Inherits System.Windows.Forms.Form
End Class
