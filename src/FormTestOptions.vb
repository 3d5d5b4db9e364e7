Public Class FormTestOptions
    Inherits System.Windows.Forms.Form

End Class
