''' <summary>
''' The drug database's properties, shown by the form it inherits.
''' </summary>
Public Class FormDrugDatabaseProperties
    Inherits FormAbbreviationDatabaseProperties

    Public Sub New()
        MyBase.New()
        database = 2
        Text = "Drug Database Properties"
    End Sub
End Class
