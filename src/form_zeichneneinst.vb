Public Class form_zeichneneinst
    Inherits System.Windows.Forms.Form
End Class
