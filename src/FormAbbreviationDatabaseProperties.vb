''' <summary>
''' Shows a database's file, authorship and number of entries: the abbreviations here, the drugs
''' and IV fluids in the two forms that inherit it. OK keeps an edited description in the
''' database's Authorship, which its Save routine writes; the other fields are stamped by the save.
''' </summary>
Public Class FormAbbreviationDatabaseProperties
    ' 1 abbreviations, 2 drugs, 3 IV fluids: the numbering OpenDatabase uses.
    Protected database As Integer = 1

    Private Function author() As Authorship
        Select Case database
            Case 2 : Return DBDrugAuthor
            Case 3 : Return DBFluidAuthor
            Case Else : Return DBAbbAuthor
        End Select
    End Function

    Private Sub FormAbbreviationDatabaseProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case database
            Case 2
                LabelFile.Text = DCoptions.FileName_Drugs
                LabelCount.Text = UBound(DBDrug)
            Case 3
                LabelFile.Text = DCoptions.FileName_IVFluids
                LabelCount.Text = UBound(DBIVFluids)
            Case Else
                LabelFile.Text = DCoptions.FileName_Abbreviations
                LabelCount.Text = UBound(DBAbbreviations)
        End Select
        LabelAuthor.Text = author.Author
        LabelLastSaved.Text = author.LastSaved.ToShortDateString
        LabelSource.Text = author.Source
        TextBoxTypeOfDB.Text = author.TypeOfDB
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' A changed description marks the database as changed, so closing the editor offers to save it.
        If TextBoxTypeOfDB.Text <> author.TypeOfDB Then
            author.TypeOfDB = TextBoxTypeOfDB.Text
            Dim editor As FormDatabases = CType(Owner, FormDatabases)
            Select Case database
                Case 2 : editor.changedDrug = True
                Case 3 : editor.changedFluid = True
                Case Else : editor.changedAbb = True
            End Select
        End If
        Close()
    End Sub
End Class
