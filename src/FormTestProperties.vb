Public Class FormTestProperties
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Shows the selected type, QD(QType). Nothing here is saved: no routine saves a single type.
    ''' </summary>
    Private Sub FormTestProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        With QD(QType)
            TextBoxName.Text = .ShortDescription
            TextBoxDescription.Text = .LongDescription
            TextBoxFile.Text = .FileName
            TextBoxLevels.Text = CStr(.levels)
            ' Only the levels setter sizes the descriptions, so a single level may have none.
            If .levels > 1 Then
                For i = 0 To .levels
                    If .LevelDescription(i) <> "" Then ListBoxLevels.Items.Add(CStr(i) & ": " & .LevelDescription(i))
                Next
            End If
            TextBoxAuthor.Text = .Author
            TextBoxAuthorEmail.Text = .AuthorEmail
            TextBoxAuthorURL.Text = .AuthorURL
            TextBoxAuthorInfo.Text = .AuthorInfo
            TextBoxCreated.Text = .created.ToShortDateString
            TextBoxLastSaved.Text = .lastsaved.ToShortDateString
        End With
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub
End Class
