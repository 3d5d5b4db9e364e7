Public Class FormNag
    Inherits System.Windows.Forms.Form
    Public pp As String
End Class
