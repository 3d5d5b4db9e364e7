Option Strict On
Option Explicit On
Imports Microsoft.Win32

Partial Public Class FormTestCreator
    Inherits System.Windows.Forms.Form

End Class
