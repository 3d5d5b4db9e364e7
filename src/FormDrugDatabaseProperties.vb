Public Class FormDrugDatabaseProperties
    Inherits System.Windows.Forms.Form

End Class
