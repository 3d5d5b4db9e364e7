Option Strict Off
Option Explicit On 
Imports RTBExVB.RTBExVB
'Output routines
Module Output_Routines
End Module
