''' <summary>
''' Shows the drug's picture and lets the user choose another or remove it. OK leaves the choice
''' in the global drugpicture, which the database form reads afterwards; Cancel keeps the old one.
''' </summary>
Public Class FormDrugPicture
    Private picture As String

    Private Sub FormDrugPicture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picture = drugpicture
        showPicture()
    End Sub

    Private Sub showPicture()
        LabelFile.Text = picture
        PictureBox1.Image = Nothing
        If picture = "" Then Exit Sub
        ' As the question screen does: the path as given, then the bare name in the working folder.
        Try
            PictureBox1.Image = Image.FromFile(picture)
        Catch
            Try
                PictureBox1.Image = Image.FromFile(shortname(picture))
            Catch
            End Try
        End Try
    End Sub

    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
        If OpenFileDialog1.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        ' SaveDrug keeps only the file name, so the picture is copied into the working folder, where
        ' the questions look for it.
        picture = shortname(OpenFileDialog1.FileName)
        If System.IO.Path.GetFullPath(picture) <> System.IO.Path.GetFullPath(OpenFileDialog1.FileName) Then
            System.IO.File.Copy(OpenFileDialog1.FileName, picture, True)
        End If
        showPicture()
    End Sub

    Private Sub ButtonRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemove.Click
        picture = ""
        showPicture()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        drugpicture = picture
        Close()
    End Sub
End Class
