Partial Public Class Select_drivers
    Inherits System.Windows.Forms.Form

End Class
