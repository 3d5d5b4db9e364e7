Imports Microsoft.Win32
Imports System.Drawing.Printing

Partial Public Class FormTestCreator
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Drug Test Creator "


#Region "Handles"

#End Region

#Region "Check Paths"

#End Region
#End Region

End Class
