Public Class FormTestProperties
    Inherits System.Windows.Forms.Form

End Class
