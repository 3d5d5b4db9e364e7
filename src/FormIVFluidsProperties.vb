Public Class FormIVFluidsProperties
    Inherits System.Windows.Forms.Form

End Class
