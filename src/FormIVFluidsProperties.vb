''' <summary>
''' The IV fluid database's properties, shown by the form it inherits.
''' </summary>
Public Class FormIVFluidsProperties
    Inherits FormAbbreviationDatabaseProperties

    Public Sub New()
        MyBase.New()
        database = 3
        Text = "IV Fluids Database Properties"
    End Sub
End Class
