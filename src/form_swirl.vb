Public Class form_swirl
    Inherits System.Windows.Forms.Form
End Class
