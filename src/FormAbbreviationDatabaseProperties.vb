''' <summary>
''' Shows the abbreviation database's file, authorship and number of entries. OK keeps an edited
''' description in DBAbbAuthor, which SaveAbbreviations writes; the other fields are stamped by the save.
''' </summary>
Public Class FormAbbreviationDatabaseProperties

    Private Sub FormAbbreviationDatabaseProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelFile.Text = DCoptions.FileName_Abbreviations
        LabelCount.Text = UBound(DBAbbreviations)
        LabelAuthor.Text = DBAbbAuthor.Author
        LabelLastSaved.Text = DBAbbAuthor.LastSaved.ToShortDateString
        LabelSource.Text = DBAbbAuthor.Source
        TextBoxTypeOfDB.Text = DBAbbAuthor.TypeOfDB
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' A changed description marks the database as changed, so closing the editor offers to save it.
        If TextBoxTypeOfDB.Text <> DBAbbAuthor.TypeOfDB Then
            DBAbbAuthor.TypeOfDB = TextBoxTypeOfDB.Text
            CType(Owner, FormDatabases).changedAbb = True
        End If
        Close()
    End Sub
End Class
