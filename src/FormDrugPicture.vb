Public Class FormDrugPicture
    Inherits System.Windows.Forms.Form

End Class
