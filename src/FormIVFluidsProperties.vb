''' <summary>
''' Shows the IV fluid database's file, authorship and number of entries. OK keeps an edited
''' description in DBFluidAuthor, which SaveIVFluids writes; the other fields are stamped by the save.
''' </summary>
Public Class FormIVFluidsProperties

    Private Sub FormIVFluidsProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelFile.Text = DCoptions.FileName_IVFluids
        LabelCount.Text = UBound(DBIVFluids)
        LabelAuthor.Text = DBFluidAuthor.Author
        LabelLastSaved.Text = DBFluidAuthor.LastSaved.ToShortDateString
        LabelSource.Text = DBFluidAuthor.Source
        TextBoxTypeOfDB.Text = DBFluidAuthor.TypeOfDB
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' A changed description marks the database as changed, so closing the editor offers to save it.
        If TextBoxTypeOfDB.Text <> DBFluidAuthor.TypeOfDB Then
            DBFluidAuthor.TypeOfDB = TextBoxTypeOfDB.Text
            CType(Owner, FormDatabases).changedFluid = True
        End If
        Close()
    End Sub
End Class
