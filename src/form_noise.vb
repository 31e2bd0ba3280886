Public Class form_noise
    Inherits System.Windows.Forms.Form
End Class
