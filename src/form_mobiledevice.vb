Public Class form_mobiledevice
    Inherits System.Windows.Forms.Form
End Class
