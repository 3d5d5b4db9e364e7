Public Class FormAbbreviationDatabaseProperties
    Inherits System.Windows.Forms.Form

End Class
