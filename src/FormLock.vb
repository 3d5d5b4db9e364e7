Public Class FormLock
    Inherits System.Windows.Forms.Form

End Class
