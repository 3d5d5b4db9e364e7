Option Strict Off
Option Explicit On
Imports RTBExVB

Partial Public Class FormTestCreator
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
