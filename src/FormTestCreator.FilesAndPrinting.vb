' Runs the file, picture and printing commands of the test editor form. It picks and clears images
' for the splash and test pictures, starts a new test, saves and loads .dct tests through SaveTest
' and LoadTest, builds a print-ready rich text copy of the test, and prints it page by page. The
' form-level cq* fields (cqFileName, cqOptions, cqSplash, cqQuestionType, cqTest,
' CQquestionnumber) hold the state these handlers share. newtest resets them, saveall copies
' splash and options edits from the controls into them, and refreshall pushes them back out to the
' controls. Saving, RTF export and printing show formNag and stop unless Registered.Registered is
' True.
Imports Drug_Calculations.Input_And_Output
Imports Drug_Calculations.Calculation_Functions
Imports System
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Data
Imports System.IO
Imports System.Threading
Imports System.XML
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters.Binary
Partial Public Class FormTestCreator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user pick the splash picture. A cancelled dialog leaves FileName empty, so nothing
    ''' changes. A file that cannot be decoded shows a message and keeps the previous image and
    ''' path.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Dim myOpenFileDialog As New System.Windows.Forms.OpenFileDialog()
        myOpenFileDialog.Filter = _
           "GIF files (*.gif)|*.gif|JPEG files (*.jpg)|*.jpg|BMP files (*.bmp)|*.bmp|All files (*.*)|*.*"
        ' FilterIndex is 1-based, so 2 preselects the JPEG entry of the filter list.
        myOpenFileDialog.FilterIndex = 2
        myOpenFileDialog.RestoreDirectory = True
        myOpenFileDialog.Title = "Open Picture"
        myOpenFileDialog.ShowDialog()
        ' Check user did not press Cancel button
        If myOpenFileDialog.FileName = "" Then Exit Sub
        Try
            Dim strFileName As String = myOpenFileDialog.FileName
            ' Read from a copy in memory, so the file is not kept locked while the image is in use.
            PictureBoxPreview.Image = System.Drawing.Bitmap.FromStream(New MemoryStream(File.ReadAllBytes(strFileName)))
            ' The path is stored only after the image has loaded, so TextBoxPicture never holds a
            ' path whose image failed to load.
            TextBoxPicture.Text = strFileName
        Catch
            MsgBox("Can't load picture")
        End Try
    End Sub
    ''' <summary>
    ''' Removes the splash picture: the path is emptied and the preview shows the blank image held
    ''' by PictureBoxNul.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        TextBoxPicture.Text = ""

        PictureBoxPreview.Image = PictureBoxNul.Image
    End Sub

    Private Sub MenuItemNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemNew.Click
        newtest()
    End Sub
    ''' <summary>
    ''' Resets the form to an empty, unnamed test. Fresh objects replace the current question,
    ''' splash, options and question type. The refresh calls then redraw options, the test list, the
    ''' question status and the default splash from that empty state.
    ''' </summary>
    Private Sub newtest()
        cqFileName = ""
        cleardisplay()

        CurrentQuestion = New question
        cqSplash = New SplashScreen
        cqOptions = New Options
        cqQuestionType = New questtypeEx
        ' Questions live at indexes 1 to UBound(cqTest), so an array with only slot 0 is an empty
        ' test. The print-ready builder tests for this with UBound(cqTest) < 1.
        ReDim cqTest(0)
        ' -1 means no question is selected.
        CQquestionnumber = -1
        treeafterselect = True
        CQUnsaved = True
        OptionsRefresh()
        Refreshtestlist()
        QuestionStatus()
        SplashRefresh(SplashDefault)
    End Sub

    ''' <summary>
    ''' Saves to the current cqFileName without asking for a name. Any exception from saveall,
    ''' SaveTest or refreshall is caught and reported with Err.Description.
    ''' </summary>
    Private Sub MenuItemSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSave.Click
        If Registered.Registered = False Then
            Dim mynag As New formNag
            mynag.pp = "Saving is only available in the registered version"
            mynag.ShowDialog()
            Exit Sub
        End If
        Try
            ' saveall must run first so that edits still sitting in the splash and options
            ' controls are copied into cqSplash and cqOptions before they are written.
            saveall()
            SaveTest(cqFileName, cqOptions, cqSplash, cqQuestionType, cqTest)
            refreshall()
        Catch
            MsgBox("Error saving file :" & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a .dct file name and then saves as Save does. cqFileName takes the new name before
    ''' SaveTest runs, so later Save commands write to this path.
    ''' </summary>
    Private Sub MenuItemSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSaveAs.Click
        If Registered.Registered = False Then
            Dim mynag As New formNag
            mynag.pp = "Saving is only available in the registered version!"
            mynag.ShowDialog()
            Exit Sub
        End If
        Dim mySaveFileDialog As New System.Windows.Forms.SaveFileDialog
        Try
            mySaveFileDialog.Filter = "Drug Calculation File|*.dct"
            mySaveFileDialog.Title = "Save As Drug Calculation Test"
            mySaveFileDialog.ShowDialog()

            'Check user did not press Cancel button

            If mySaveFileDialog.FileName = "" Then Exit Sub
            saveall()
            cqFileName = mySaveFileDialog.FileName
            SaveTest(mySaveFileDialog.FileName, cqOptions, cqSplash, cqQuestionType, cqTest)
            refreshall()
        Catch
            MsgBox("Error saving file :" & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the editor controls into the test state: SplashReview builds a splash object from the
    ''' splash controls, and optionsReview handles the options.
    ''' </summary>
    Private Function saveall() As Boolean
        cqSplash = SplashReview()
        optionsReview()

    End Function

    ''' <summary>
    ''' Works in the opposite direction to saveall, redrawing the splash, options, test list and
    ''' question status from the cq* fields.
    ''' </summary>
    Private Sub refreshall()
        SplashRefresh(cqSplash)
        OptionsRefresh()
        Refreshtestlist()
        QuestionStatus()
    End Sub

    ''' <summary>
    ''' Loads a .dct test into the cq* fields through LoadTest. Only a True result goes on to the
    ''' lock check and the refresh.
    ''' </summary>
    Private Sub MenuItemOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOpen.Click
        Dim myOpenFileDialog As New System.Windows.Forms.OpenFileDialog
        myOpenFileDialog.Filter = "Drug Calculation File|*.dct"
        myOpenFileDialog.Title = "Load A Drug Calculation Test"
        myOpenFileDialog.ShowDialog()

        'Check user did not press Cancel button
        If myOpenFileDialog.FileName = "" Then Exit Sub

        ' clear out old test

        Select Case LoadTest(myOpenFileDialog.FileName, cqOptions, cqSplash, cqQuestionType, cqTest)
            Case True
                ' For a locked test, FormLock is shown and the stored password is compared with
                ' lockword. A mismatch discards the loaded test through newtest, and Exit Select
                ' skips the file name and refresh steps.
                If cqSplash.lock = True Then
                    Dim mylockform As New FormLock
                    mylockform.ShowDialog()
                    If cqSplash.password <> lockword Then
                        MsgBox("The password given was incorrect", MsgBoxStyle.Exclamation)
                        newtest()
                        Exit Select
                    End If
                End If
                ' These steps run only for an unlocked test or a correct password. The new file
                ' name is kept, the controls are redrawn, and no question is left selected.
                cqFileName = myOpenFileDialog.FileName
                refreshall()
                CurrentQuestion = New question
                CQquestionnumber = -1
        End Select
    End Sub

    ''' <summary>
    ''' A non-empty link text shows the link label and makes room for it. The panel grows from 48 to
    ''' 64 pixels and the button moves from 8 to 24, giving 16 extra pixels above the button. Empty
    ''' text reverses both changes.
    ''' </summary>
    Private Sub TextBoxSplashLinkText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSplashLinkText.TextChanged
        If TextBoxSplashLinkText.Text <> "" Then
            LinkLabelSplash.Visible = True
            PanelSplashNavigate.Height = 64
            SplashButton.Top = 24
            LinkLabelSplash.Text = TextBoxSplashLinkText.Text
        Else
            LinkLabelSplash.Visible = False
            PanelSplashNavigate.Height = 48
            SplashButton.Top = 8
        End If
    End Sub


    ''' <summary>
    ''' Previews the splash exactly as it is currently edited. SplashReview builds it straight from
    ''' the controls, and the result is not stored in cqSplash.
    ''' </summary>
    Private Sub LinkLabelPreviewSplash_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelPreviewSplash.LinkClicked
        Dim mysplash As SplashScreen
        mysplash = SplashReview()
        Dim splashform As New FormSplash
        splashform.splash = mysplash
        splashform.whatnext = 1
        splashform.ShowDialog()
    End Sub

    ''' <summary>
    ''' Stand-alone and show-in-menu exclude each other: checking one unchecks the other, while
    ''' unchecking one leaves the other unchanged.
    ''' </summary>
    Private Sub OptionCheckBoxStandAlone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If OptionCheckBoxStandAlone.Checked = True Then OptionCheckBoxShowInMenu.Checked = False
    End Sub

    Private Sub OptionCheckBoxShowInMenu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If OptionCheckBoxShowInMenu.Checked = True Then OptionCheckBoxStandAlone.Checked = False
    End Sub

    ''' <summary>
    ''' Toggling between system and file pictures blanks the preview. The file picker panel is
    ''' disabled while system pictures are in use.
    ''' </summary>
    Private Sub CheckBoxTestUseSystemPicture_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxTestUseSystemPicture.CheckedChanged
        PictureBoxTestPreview.Image = PictureBoxNul.Image
        If CheckBoxTestUseSystemPicture.Checked = True Then
            PanelTestPictureFile.Enabled = False
        Else
            PanelTestPictureFile.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same picker as the splash picture, but for the test picture. Bitmap.FromFile reads straight
    ''' from the file, unlike the memory copy used for the splash image.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Dim myOpenFileDialog As New System.Windows.Forms.OpenFileDialog()
        myOpenFileDialog.Filter = _
           "GIF files (*.gif)|*.gif|JPEG files (*.jpg)|*.jpg|BMP files (*.bmp)|*.bmp|All files (*.*)|*.*"
        myOpenFileDialog.FilterIndex = 2
        myOpenFileDialog.RestoreDirectory = True
        myOpenFileDialog.Title = "Open Picture"
        myOpenFileDialog.ShowDialog()
        ' Check user did not press Cancel button
        If myOpenFileDialog.FileName = "" Then Exit Sub
        Try
            Dim strFileName As String = myOpenFileDialog.FileName
            PictureBoxTestPreview.Image = System.Drawing.Bitmap.FromFile(strFileName)
            TextBoxTestPicture.Text = strFileName
        Catch
            MsgBox("Can't load picture")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the test picture path and blanks its preview.
    ''' </summary>
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        TextBoxTestPicture.Text = ""

        PictureBoxTestPreview.Image = PictureBoxNul.Image
    End Sub

    ''' <summary>
    ''' Steps forward through the menu image list and switches to system pictures first. That switch
    ''' fires CheckedChanged, which blanks the preview before the new image is set. Going past the
    ''' last index wraps to 1, not 0. With 5 images, index 4 becomes 5, which is greater than 4, so
    ''' it becomes 1.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        If CheckBoxTestUseSystemPicture.Checked = False Then
            CheckBoxTestUseSystemPicture.Checked = True
        End If
        selectedtestpic = selectedtestpic + 1
        If selectedtestpic > myMenu.ImageList.Images.Count - 1 Then selectedtestpic = 1
        Try
            PictureBoxTestPreview.Image = myMenu.ImageList.Images(selectedtestpic)
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Steps backward through the same list. Index 0 is reachable here, and going below 0 wraps to
    ''' the last index (Count - 1). Errors while setting the image are ignored.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        If CheckBoxTestUseSystemPicture.Checked = False Then
            CheckBoxTestUseSystemPicture.Checked = True
        End If
        selectedtestpic = selectedtestpic - 1
        If selectedtestpic < 0 Then selectedtestpic = myMenu.ImageList.Images.Count - 1
        Try
            PictureBoxTestPreview.Image = myMenu.ImageList.Images(selectedtestpic)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by their ImageIndex: 1 exports RTF, 2 prints, 3 copies, 4 pastes,
    ''' 6 clears and 7 shows a preview before printing. Any other index does nothing.
    ''' </summary>
    Private Sub ToolBar2_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
        Select Case e.Button.ImageIndex
            Case 1
                If Registered.Registered = False Then
                    Dim mynag As New formNag
                    mynag.pp = "Saving is only available in the registered version!"
                    mynag.ShowDialog()
                    Exit Sub
                End If
                Dim mySaveFileDialog As New System.Windows.Forms.SaveFileDialog
                Try
                    mySaveFileDialog.Filter = "Rich Text Format|*.rtf"
                    mySaveFileDialog.Title = "Save Print Ready Test"
                    mySaveFileDialog.ShowDialog()

                    'Check user did not press Cancel button

                    If mySaveFileDialog.FileName = "" Then Exit Select
                    ' SaveFile with only a path writes rich text format.
                    RichTextBoxTest.SaveFile(mySaveFileDialog.FileName)
                Catch
                    MsgBox("Error saving file :" & Err.Description)
                End Try
                'check to see if rtf association notepad is present
                Try
                    ' Opens the saved file with whatever program the shell associates with .rtf.
                    ' This runs even if SaveFile raised, and any failure here is ignored. A
                    ' cancelled dialog skips it through Exit Select.
                    Process.Start(mySaveFileDialog.FileName)
                Catch
                End Try
            Case 2
                If Registered.Registered = False Then
                    Dim mynag As New formNag
                    mynag.pp = "Printing is only available in the registered version!"
                    mynag.ShowDialog()
                    Exit Sub
                End If
                ' Prints straight to the default printer settings, with no dialog.
                PrintReport()
            Case 3
                'copy
                Try
                    ' An RTF selection of 5 characters or fewer is treated as nothing selected,
                    ' and the whole document is selected instead. Both RTF and plain text are put
                    ' on the clipboard. The True argument keeps the data there after the
                    ' application closes.
                    Dim dat As New DataObject
                    Dim strtmp As String = RichTextBoxTest.SelectedRtf
                    If strtmp.Length <= 5 Then
                        'copy all 
                        RichTextBoxTest.SelectAll()
                    End If
                    strtmp = RichTextBoxTest.SelectedRtf
                    dat.SetData(DataFormats.Rtf, strtmp)

                    strtmp = RichTextBoxTest.SelectedText
                    ' Plain text falls back to the whole text when the selection is empty. Empty
                    ' text is left out of the clipboard data.
                    If strtmp.Length = 0 Then strtmp = RichTextBoxTest.Text
                    If strtmp.Length > 0 Then dat.SetData(DataFormats.Text, strtmp)
                    Clipboard.SetDataObject(dat, True)
                Catch
                End Try

            Case 4
                'paste
                PasteIntoRichTextBox(RichTextBoxTest)
            Case 6
                'clear
                RichTextBoxTest.Clear()
            Case 7
                ' The document is printed only when the preview dialog closes with OK.
                If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
                    ' Send the document to the printer.
                    PrintDocument1.Print()
                End If
        End Select

    End Sub
    Private Sub PrintReport()
        PrintDocument1.Print()
    End Sub
    ''' <summary>
    ''' Pastes into rtb, replacing its selection. RTF is preferred so formatting is kept; otherwise
    ''' text, with conversion allowed, is inserted as plain text. Any other clipboard content is
    ''' ignored.
    ''' </summary>
    Public Sub PasteIntoRichTextBox(ByVal rtb As System.Windows.Forms.RichTextBox)
        'Get data from the clipboard
        Dim data As IDataObject = Clipboard.GetDataObject
        'Determine if the data is in a format you can use
        If data.GetDataPresent(DataFormats.Rtf, False) = True Then
            'Place the data in the text box
            rtb.SelectedRtf = data.GetData(DataFormats.Rtf).ToString
            'Determine if the data is text
        ElseIf data.GetDataPresent(DataFormats.Text, True) = True Then
            'Place the text
            rtb.SelectedText = data.GetData(DataFormats.Text, True).ToString
        End If
    End Sub

    ''' <summary>
    ''' Resetting here lets the same PrintDocument be printed again, for instance after a preview
    ''' has already advanced the position to the end.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Start at the beginning of the text
        m_nFirstCharOnPage = 0
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' make the RichTextBoxEx calculate and render as much text as will
        ' fit on the page and remember the last character printed for the
        ' beginning of the next page
        m_nFirstCharOnPage = RichTextBoxTest.FormatRange( _
            False, _
            e, _
            m_nFirstCharOnPage, _
            RichTextBoxTest.TextLength _
            )

        ' check if there are more pages to print
        If (m_nFirstCharOnPage < RichTextBoxTest.TextLength) Then
            ' FormatRange returns the index of the first character it could not fit. For example,
            ' with 5000 characters and about 1800 fitting per page, pages start at 0, 1800 and
            ' 3600, and printing stops once the returned index reaches 5000.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub
    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        ' Clean up the cache of information used 
        ' during the FormatRange operation
        RichTextBoxTest.FormatRangeDone()

    End Sub

    ''' <summary>
    ''' Appends a print-ready copy of the test to RichTextBoxTest without clearing it first, so each
    ''' click adds another copy; toolbar button 6 clears it. Each section takes its font and colour
    ''' from a sample label, such as LabelQHeading or LabelQAnswer, so restyling those labels
    ''' restyles the output. SelectionFont, SelectionColor and SelectionIndent are set just before
    ''' each AppendText so they apply to the text being appended.
    ''' </summary>
    Private Sub ButtonGeneratePrintReady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGeneratePrintReady.Click
        saveall()
        If Registered.Registered = False Then
            RichTextBoxTest.AppendText("These results were generated on an unregistered copy of Quick Test. Please register by visiting www.vendor.example." & vbCrLf & vbCrLf)
        End If
        Dim s As String
        Dim i, j, k As Integer
        ' get mulichoice string labels
        Dim letters(6), capitals(6) As String
        letters(1) = "a"
        letters(2) = "b"
        letters(3) = "c"
        letters(4) = "d"
        letters(5) = "e"
        letters(6) = "f"

        capitals(1) = "A"
        capitals(2) = "B"
        capitals(3) = "C"
        capitals(4) = "D"
        capitals(5) = "E"
        capitals(6) = "F"

        If CheckBoxTitle.Checked = True Then
            ' draw the title here
            RichTextBoxTest.SelectionFont = LabelQHeading.Font
            RichTextBoxTest.SelectionColor = LabelQHeading.ForeColor
            RichTextBoxTest.AppendText(cqQuestionType.ShortDescription & vbCrLf & vbCrLf)
        End If
        If CheckBoxDescription.Checked = True Then
            ' draw the description here
            RichTextBoxTest.SelectionFont = LabelQDescription.Font
            RichTextBoxTest.SelectionColor = LabelQDescription.ForeColor
            RichTextBoxTest.AppendText(cqQuestionType.LongDescription & vbCrLf & vbCrLf)
        End If
        If CheckBoxQuestions.Checked = True Then
            ' This check applies only when questions are requested, and it stops after any title
            ' and description have already been appended. With no questions, the later answer key
            ' and solution loops run zero times.
            If UBound(cqTest) < 1 Then
                MsgBox("There are no questions to show!")
                Exit Sub
            End If
            For i = 1 To UBound(cqTest)
                ' The heading is prefix, number and suffix. With prefix "Q" and suffix ":",
                ' question 3 gives "Q3:". CheckBoxCarriage puts the question text on its own line.
                s = TextBoxQuestionPrefix.Text & CStr(i) & TextBoxSuffix.Text
                If CheckBoxCarriage.Checked = True Then s = s & vbCrLf
                RichTextBoxTest.SelectionFont = LabelQQuestionHeading.Font
                RichTextBoxTest.SelectionColor = LabelQQuestionHeading.ForeColor
                RichTextBoxTest.SelectionIndent = 0
                RichTextBoxTest.AppendText(s)
                s = cqTest(i).text & vbCrLf
                RichTextBoxTest.SelectionFont = LabelQQuestionText.Font
                RichTextBoxTest.SelectionColor = LabelQQuestionText.ForeColor
                RichTextBoxTest.SelectionIndent = 0
                RichTextBoxTest.AppendText(s)
                s = ""
                ' Each choice line starts with a label in the style picked in
                ' ListBoxMultichoiceLabel. With style "(a)", choice 2 gives "(b) " followed by its
                ' text. A style matching none of the eight cases produces the choice text with no
                ' label. Choices are indented by 30.
                If cqTest(i).MultiChoiceOnly = True Then
                    For j = 1 To cqTest(i).NoofMultiChoiceAnswers
                        Dim labelstyle As String = ListBoxMultichoiceLabel.Text.Trim
                        If labelstyle = "A." Then s = s & capitals(j) & ". "
                        If labelstyle = "A)" Then s = s & capitals(j) & ") "
                        If labelstyle = "a." Then s = s & letters(j) & ". "
                        If labelstyle = "a)" Then s = s & letters(j) & ") "
                        If labelstyle = "1." Then s = s & CStr(j) & ". "
                        If labelstyle = "(A)" Then s = s & "(" & capitals(j) & ") "
                        If labelstyle = "(a)" Then s = s & "(" & letters(j) & ") "
                        If labelstyle = "(1)" Then s = s & "(" & CStr(j) & ") "
                        s = s & cqTest(i).MultiChoice(j) & vbCrLf
                    Next

                    s = s & vbCrLf

                    RichTextBoxTest.SelectionFont = LabelQQuestionText.Font
                    RichTextBoxTest.SelectionColor = LabelQQuestionText.ForeColor
                    RichTextBoxTest.SelectionIndent = 30
                    RichTextBoxTest.AppendText(s)
                Else
                    ' Questions that are not multiple choice get only a blank line after their
                    ' text.
                    s = s & vbCrLf
                    RichTextBoxTest.SelectionFont = LabelQQuestionText.Font
                    RichTextBoxTest.SelectionColor = LabelQQuestionText.ForeColor
                    RichTextBoxTest.SelectionIndent = 0
                    RichTextBoxTest.AppendText(s)
                End If
            Next
        End If
        ' Resets the indent so the sections that follow start at the margin.
        RichTextBoxTest.SelectionIndent = 0
        If CheckBoxShowAnswerKey.Checked = True Then
            RichTextBoxTest.SelectionFont = LabelQHeading.Font
            RichTextBoxTest.SelectionColor = LabelQHeading.ForeColor
            RichTextBoxTest.AppendText(vbCrLf & "Answer Key" & vbCrLf & vbCrLf)

            'now write out the answer key
            s = ""
            ' Builds the whole key in one string and appends it once in the answer style. With
            ' style "A.", question 2 whose second choice matches gives "2. B. " followed by the
            ' choice text. Other questions show CStr of answer.
            For i = 1 To UBound(cqTest)

                s = s & CStr(i) & ". "
                If cqTest(i).MultiChoiceOnly = True Then
                    For j = 1 To cqTest(i).NoofMultiChoiceAnswers

                        ' The correct choice is found by comparing its text with the first accepted
                        ' answer, so every choice whose text equals that answer is listed.
                        If cqTest(i).MultiChoice(j) = cqTest(i).answers(1) Then
                            Dim labelstyle As String = ListBoxMultichoiceLabel.Text.Trim
                            If labelstyle = "A." Then s = s & capitals(j) & ". "
                            If labelstyle = "A)" Then s = s & capitals(j) & ") "
                            If labelstyle = "a." Then s = s & letters(j) & ". "
                            If labelstyle = "a)" Then s = s & letters(j) & ") "
                            If labelstyle = "1." Then s = s & CStr(j) & ". "
                            If labelstyle = "(A)" Then s = s & "(" & capitals(j) & ") "
                            If labelstyle = "(a)" Then s = s & "(" & letters(j) & ") "
                            If labelstyle = "(1)" Then s = s & "(" & CStr(j) & ") "
                            s = s & cqTest(i).MultiChoice(j) & vbCrLf
                        End If
                    Next
                Else
                    s = s & CStr(cqTest(i).answer) & vbCrLf
                End If
            Next
            RichTextBoxTest.SelectionFont = LabelQAnswer.Font
            RichTextBoxTest.SelectionColor = LabelQAnswer.ForeColor
            RichTextBoxTest.AppendText(s)
        End If
        ' k counts questions that have help. The "Question Solutions" heading is written only for
        ' the first of them, so no heading appears when no question has help. Only the first help
        ' method, help(1), is printed, indented by 30.
        k = 0
        If CheckBoxQHelp.Checked = True Then
            s = ""
            For i = 1 To UBound(cqTest)
                If cqTest(i).NoOfHelpMethods > 0 Then
                    k = k + 1
                    If k = 1 Then
                        RichTextBoxTest.SelectionFont = LabelQHeading.Font
                        RichTextBoxTest.SelectionColor = LabelQHeading.ForeColor
                        RichTextBoxTest.AppendText(vbCrLf & vbCrLf & "Question Solutions" & vbCrLf & vbCrLf)
                    End If
                    s = TextBoxQuestionPrefix.Text & CStr(i) & TextBoxSuffix.Text
                    If CheckBoxCarriage.Checked = True Then s = s & vbCrLf
                    RichTextBoxTest.SelectionIndent = 0
                    RichTextBoxTest.SelectionFont = LabelQQuestionHeading.Font
                    RichTextBoxTest.SelectionColor = LabelQQuestionHeading.ForeColor
                    RichTextBoxTest.AppendText(s & vbCrLf)
                    RichTextBoxTest.SelectionFont = LabelQAnswer.Font
                    RichTextBoxTest.SelectionColor = LabelQAnswer.ForeColor
                    RichTextBoxTest.SelectionIndent = 30
                    RichTextBoxTest.AppendText(cqTest(i).help(1) & vbCrLf & vbCrLf)
                    RichTextBoxTest.SelectionIndent = 0
                End If
            Next
        End If
        ' Unregistered copies get a registration footer, in addition to the header line added at
        ' the start.
        If Registered.Registered = False Then
            RichTextBoxTest.AppendText(vbCrLf & vbCrLf & "Please register your copy of" & _
                         " Quick Test at www.vendor.example" & vbCrLf)
        End If
    End Sub
    ''' <summary>
    ''' Opens the font chooser with a reference to this form in myCaller.
    ''' </summary>
    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        Dim fontform As New FormChooseFont
        fontform.myCaller = Me
        fontform.ShowDialog()

    End Sub


    Private Sub GroupBox15_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox15.Enter

    End Sub

    Private Sub GroupBox17_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox17.Enter

    End Sub

    ''' <summary>
    ''' Add is enabled only while the prompt text is non-empty and the list does not already hold
    ''' three prompts. Add also disables itself at three, which caps the list there.
    ''' </summary>
    Private Sub TextBoxPrompt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPrompt.TextChanged
        If TextBoxPrompt.Text <> "" Then
            If ListViewPrompt.Items.Count = 3 Then
                ButtonAddPrompt.Enabled = False
            Else
                ButtonAddPrompt.Enabled = True
            End If

        Else
            ButtonAddPrompt.Enabled = False
        End If
    End Sub

    Private Sub ButtonAddPrompt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddPrompt.Click
        ' Clearing the text box fires TextChanged, which disables Add until new text is typed.
        ListViewPrompt.Items.Add(TextBoxPrompt.Text)
        TextBoxPrompt.Text = ""
        If ListViewPrompt.Items.Count = 3 Then
            ButtonAddPrompt.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Finds the first selected prompt, enables Delete and copies its text into TextBoxPrompt. That
    ''' copy fires TextChanged, so Add becomes enabled again when fewer than three prompts exist.
    ''' </summary>
    Private Sub ListViewPrompt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewPrompt.SelectedIndexChanged
        Dim i As Integer
        ' -1 until the loop finds a selected prompt, so a removed prompt's index is not read.
        selectedprompt = -1
        For i = 0 To ListViewPrompt.Items.Count - 1
            If ListViewPrompt.Items(i).Selected = True Then
                selectedprompt = i
                Exit For
            End If
        Next
        If selectedprompt > -1 Then
            ButtonDeletePrompt.Enabled = True
            TextBoxPrompt.Text = ListViewPrompt.Items(selectedprompt).Text
        Else
            ButtonDeletePrompt.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking toggles the Checked state of the first selected prompt. Nothing changes while
    ''' selectedprompt is -1.
    ''' </summary>
    Private Sub ListViewPrompt_Clicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewPrompt.Click
        Dim i As Integer
        For i = 0 To ListViewPrompt.Items.Count - 1
            If ListViewPrompt.Items(i).Selected = True Then
                selectedprompt = i
                Exit For
            End If
        Next
        If selectedprompt > -1 Then
            If ListViewPrompt.Items(selectedprompt).Checked = True Then
                ListViewPrompt.Items(selectedprompt).Checked = False
            Else
                ListViewPrompt.Items(selectedprompt).Checked = True
            End If
        End If
    End Sub

End Class
