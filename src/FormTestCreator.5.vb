Option Strict Off
Option Explicit On

Partial Public Class FormTestCreator
    Inherits System.Windows.Forms.Form
End Class
