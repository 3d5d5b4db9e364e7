Option Strict Off
Option Explicit On 
Imports RTBExVB.RTBExVB
Imports System.Math
Imports System.Drawing.Printing
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms

''' <summary>
''' Declares no members, so nothing can be reached through this module.
''' </summary>
Module OtherLoadingSavingBit
End Module
