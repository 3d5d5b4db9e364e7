Public Class FormAbout
    Inherits System.Windows.Forms.Form

End Class
