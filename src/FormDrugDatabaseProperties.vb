''' <summary>
''' Shows the drug database's file, authorship and number of entries. OK keeps an edited
''' description in DBDrugAuthor, which SaveDrug writes; the other fields are stamped by the save.
''' </summary>
Public Class FormDrugDatabaseProperties

    Private Sub FormDrugDatabaseProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelFile.Text = DCoptions.FileName_Drugs
        LabelCount.Text = UBound(DBDrug)
        LabelAuthor.Text = DBDrugAuthor.Author
        LabelLastSaved.Text = DBDrugAuthor.LastSaved.ToShortDateString
        LabelSource.Text = DBDrugAuthor.Source
        TextBoxTypeOfDB.Text = DBDrugAuthor.TypeOfDB
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' A changed description marks the database as changed, so closing the editor offers to save it.
        If TextBoxTypeOfDB.Text <> DBDrugAuthor.TypeOfDB Then
            DBDrugAuthor.TypeOfDB = TextBoxTypeOfDB.Text
            CType(Owner, FormDatabases).changedDrug = True
        End If
        Close()
    End Sub
End Class
