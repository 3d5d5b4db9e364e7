' Windows Forms handlers for the test-creator form's login, logging, rich-text and
' question-generation controls. Login prompts are removed from ListViewPrompt while the logmin and
' logcheck arrays are kept lined up with the list. The login preview builds a SplashScreen from
' SplashReview and opens either FormSplash or FormLogin with it. Closing offers to save through
' saveall and SaveTest, and a failed save cancels the close. Generating a question picks a child
' level and a picture at random from QD, stores the result in CreateQuestion and passes it to
' displayquestion.
Imports system.Data.OleDb
Imports System.IO
Partial Public Class FormTestCreator
    Inherits System.Windows.Forms.Form

    'When generating a new question this integer keeps the index on what question is next.
    Private Sub ButtonDeletePrompt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDeletePrompt.Click
        'This deletes the highlighted prompt from the listview
        Dim counter As Integer
        ' Exit For leaves counter on the first selected item's index, and both the removal and the
        ' slot shift below use that index.
        For counter = 0 To ListViewPrompt.Items.Count - 1
            If ListViewPrompt.Items(counter).Selected = True Then
                selectedprompt = counter
                Exit For
            End If
        Next counter
        ' Traced: removing list item 1 makes the shift loop run only for slot 2, which copies slot
        ' 3; slot 3 then gets 30 and False.
        If ListViewPrompt.Items.Count > 0 Then
            ListViewPrompt.Items(counter).Remove()
            ' logmin and logcheck are indexed one above the list position. Each slot from the
            ' removed one on takes the next slot's values, and slot 3 has no next slot, so it is
            ' reset to 30 and False.
            Dim slot As Integer
            For slot = counter + 1 To 2
                logmin(slot) = logmin(slot + 1)
                logcheck(slot) = logcheck(slot + 1)
            Next slot
            logmin(3) = 30
            logcheck(3) = False
        Else
            ButtonDeletePrompt.Enabled = False
        End If
        ' The button is disabled and the prompt box cleared on every path, so another item must be
        ' selected before the next delete.
        ButtonDeletePrompt.Enabled = False
        TextBoxPrompt.Text = ""
    End Sub
    Private Sub LinkLabelPreviewLogin_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelPreviewLogin.LinkClicked
        Dim csplash As SplashScreen
        csplash = SplashReview()
        ' When the login shows on the splash, LoginRequired is forced on and FormSplash gets the
        ' settings. Otherwise FormLogin previews them directly.
        If csplash.LoginShowOnSplash = True Then
            csplash.LoginRequired = True
            Dim formsp As New FormSplash
            formsp.splash = csplash
            formsp.whatnext = 1
            formsp.ShowDialog()
        Else
            Dim formlogs As New FormLogin
            formlogs.splash = csplash
            formlogs.ShowDialog()
        End If
    End Sub
    Private Sub LinkLabel12_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel12.LinkClicked
        ' The dialog is seeded with the current colour and its result is not checked. Cancelling
        ' writes that same colour back, leaving the text box unchanged.
        Dim cdialog As New ColorDialog
        cdialog.Color = TextBoxLoginAdditionalInstructions.ForeColor
        cdialog.ShowDialog()
        TextBoxLoginAdditionalInstructions.ForeColor = cdialog.Color
    End Sub

    Private Sub LinkLabel11_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked
        Dim cdialog As New ColorDialog
        cdialog.Color = TextBoxLoginAdditionalInstructions.BackColor
        cdialog.ShowDialog()
        TextBoxLoginAdditionalInstructions.BackColor = cdialog.Color

    End Sub

    ''' <summary>
    ''' As with the colour links, seeding the dialog with the current font makes a cancelled dialog
    ''' a no-op. ShowEffects is off, so only face, style and size can change.
    ''' </summary>
    Private Sub LinkLabel13_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel13.LinkClicked
        Dim fdialog As New FontDialog
        fdialog.Font = TextBoxLoginAdditionalInstructions.Font
        fdialog.ShowEffects = False
        fdialog.ShowDialog()
        TextBoxLoginAdditionalInstructions.Font = fdialog.Font
    End Sub
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Dim Ffonts As New Font(Label1.Font, FontStyle.Bold)
        ' A selection spanning several fonts has no SelectionFont; the box's own font stands in.
        Dim selFont As Font = If(RichTextBoxTest.SelectionFont, RichTextBoxTest.Font)
        Ffonts = New Font(selFont, FontStyle.Bold)
        ' The toolbar button's ImageIndex picks the action. Each style case builds a font with a
        ' single style flag, so applying Italic to bold text drops the bold, and case 3 drops all
        ' styles.
        Select Case e.Button.ImageIndex
            Case 0 ' " "Bold"
                Ffonts = New Font(selFont, FontStyle.Bold)
                RichTextBoxTest.SelectionFont = Ffonts
            Case 1 ' " Italics
                Ffonts = New Font(selFont, FontStyle.Italic)
                RichTextBoxTest.SelectionFont = Ffonts
            Case 2 ' " Underline "
                Ffonts = New Font(selFont, FontStyle.Underline)
                RichTextBoxTest.SelectionFont = Ffonts
            Case 3 ' " clear formatting "
                Ffonts = New Font(selFont, FontStyle.Regular)
                RichTextBoxTest.SelectionFont = Ffonts
            Case 4 ' " Color "
                Dim mycolor As New ColorDialog
                mycolor.Color = RichTextBoxTest.SelectionColor
                mycolor.ShowDialog()
                RichTextBoxTest.SelectionColor = mycolor.Color
            Case 5 ' " left "
                RichTextBoxTest.SelectionAlignment = HorizontalAlignment.Left
            Case 6 ' " centre "
                RichTextBoxTest.SelectionAlignment = HorizontalAlignment.Center
            Case 7 ' " right "
                RichTextBoxTest.SelectionAlignment = HorizontalAlignment.Right
            ' Here ShowEffects is on, but only the dialog's Font is copied back to the selection.
            Case 8 ' " font dialog box "
                Dim Myfs As New FontDialog
                Myfs.Font = selFont
                Myfs.ShowEffects = True
                Myfs.ShowDialog()
                RichTextBoxTest.SelectionFont = Myfs.Font
        End Select
    End Sub
    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        Dim mSaveFileDialog As New SaveFileDialog
        mSaveFileDialog.InitialDirectory = Application.StartupPath
        mSaveFileDialog.FileName = TextBoxLogName.Text
        mSaveFileDialog.Title = "Log File"
        mSaveFileDialog.Filter = "Log files (*.log)|*.log|All files (*.*)|*.*"
        mSaveFileDialog.DefaultExt = "log"
        mSaveFileDialog.ShowDialog()
        ' The log box is unchecked before the chosen path is put into TextBoxLogName.
        If mSaveFileDialog.FileName <> "" Then
            CheckBoxLog.Checked = False
            TextBoxLogName.Text = mSaveFileDialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' This handler and TextBoxLogName_TextChanged keep the box checked exactly when the log name
    ''' is empty. Checking clears the name, emptying the name checks the box, and typing a name
    ''' unchecks it.
    ''' </summary>
    Private Sub CheckBoxLog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxLog.CheckedChanged

        If CheckBoxLog.Checked = True Then
            TextBoxLogName.Text = ""
        End If
    End Sub
    Private Sub TextBoxLogName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxLogName.TextChanged
        If TextBoxLogName.Text = "" Then
            If CheckBoxLog.Checked = False Then
                ' The guard stops a redundant set when the clear came from checking the box
                ' itself.
                CheckBoxLog.Checked = True
            End If
        Else
            CheckBoxLog.Checked = False
        End If
    End Sub
    Private Sub FormTestCreator_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Unregistered copies show the notice and close without any save prompt; there e.Cancel is
        ' not set, so closing goes ahead.
        If Registered.Registered = False Then
            Dim nag As New FormNag
            nag.pp = "Saving is only available in the registered version!"
            nag.ShowDialog()
            Exit Sub
        End If
        ' An empty cqFileName means the test has no file yet, so the else branch asks for one.
        If cqFileName <> "" Then
            If MsgBox("Shall I save this test?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Try
                    ' saveall runs before SaveTest in both branches. An exception from either is
                    ' reported and the close is cancelled, so the test is not lost.
                    saveall()
                    SaveTest(cqFileName, cqOptions, cqSplash, cqQuestionType, cqTest)
                Catch
                    MsgBox("Error saving file :" & Err.Description)
                    e.Cancel = True
                End Try
            End If
        Else
            ' This is a new question so we should ask if they want to save it still
            If MsgBox("This test has not been saved. Shall I save this test?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim msavedialog As New SaveFileDialog
                Try
                    msavedialog.Filter = "Drug Calculation File|*.dct"
                    msavedialog.Title = "Save As Drug Calculation Test"
                    msavedialog.ShowDialog()
                    ' A cancelled dialog gives an empty name. The handler then returns without
                    ' setting e.Cancel, so the form closes unsaved.
                    If msavedialog.FileName = "" Then Exit Sub
                    saveall()
                    ' cqFileName takes the new path before SaveTest, so later saves in this
                    ' session go to the same file.
                    cqFileName = msavedialog.FileName
                    SaveTest(msavedialog.FileName, cqOptions, cqSplash, cqQuestionType, cqTest)
                    refreshall()
                Catch
                    MsgBox("Error saving file :" & Err.Description)
                    e.Cancel = True
                End Try
            End If
        End If

    End Sub

    Private Sub MenuItemClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemClose.Click
        Me.Close()
    End Sub
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        'Help
        Help.ShowHelp(Me, "DrugCalcs.chm", HelpNavigator.KeywordIndex, "Creating a test")
    End Sub

    Private Sub ButtonGenerateQuestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGenerateQuestion.Click
        Try
            Dim icounter As Integer
            Dim qparent, qchild As Integer
            qparent = whatparent()
            qchild = whatchild()
            ' whatparent below 1 means no question type is chosen, so nothing is generated.
            If qparent < 1 Then Exit Sub
            ' All test-list selections are cleared, CQquestionnumber is set to -1 and CQUnsaved is
            ' flagged before the new question is built.
            For icounter = 0 To ListViewTest.Items.Count - 1
                ListViewTest.Items(icounter).Selected = False
            Next
            CQquestionnumber = -1
            CQUnsaved = True
            GenerateQuestion(qparent, qchild)
        Catch
            MsgBox("Error on Generate Question: " & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the parent/child choice from whatparent and whatchild, then produces CreateQuestion
    ''' and hands it to displayquestion along with a picture number.
    ''' </summary>
    Private Sub GenerateQuestion(ByVal qparent As Integer, ByVal qchild As Integer)
        Dim loadimage, selimage, counter As Object
        Dim iqChild As Integer
        ' A positive qchild is used as is. Otherwise a multi-level type gets a random child: with
        ' levels = 3, Rnd()*3 lies in [0,3), Int gives 0 to 2, and +1 gives 1 to 3. With one
        ' level, iqChild stays 0.
        If qchild > 0 Then
            iqChild = qchild
        Else
            'This is a multi level question so we should pick a child
            If QD(qparent).levels > 1 Then iqChild = CInt(Int(Rnd() * QD(qparent).levels)) + 1
        End If
        ' This section gets the question data from the QD array and calls the right function
        ' to create a question.
        CreateQuestion = New question
        ' Only the Abbreviations, Clock and Droprate generators take iqChild; the rest get fixed
        ' arguments. A qparent matching no case leaves the blank question created above.
        Select Case qparent
            Case questiontype.Abbreviations
                CreateQuestion = GenerateAbbreviation(iqChild)
            Case questiontype.Clock
                CreateQuestion = GenerateTwentyFourHourConversion(iqChild)
            Case questiontype.Conversions
                CreateQuestion = GenerateConversion()
            Case questiontype.BMI
                CreateQuestion = GenerateBMI()
            Case questiontype.Dose
                CreateQuestion = GenerateTabletDose(1)
            Case questiontype.FluidDose
                CreateQuestion = GenerateFluidDose(1)
            Case questiontype.Droprate
                CreateQuestion = GenerateDropRate(iqChild)
            Case questiontype.IV
                CreateQuestion = GenerateTimeToFinish(1)
            Case questiontype.doseperkg
                CreateQuestion = GenerateDosePerKg(1, 0, 2)
        End Select
        ' This section chooses the right image at random and stores its number in
        ' CreateQuestion's SystemPicture property.
        Dim maxImages As Integer
        maxImages = QD(qparent).NumberOfImages
        ' A type with no images gets -1 and skips the random draw.
        If maxImages < 1 Then
            CreateQuestion.SystemPicture = -1
            GoTo endd
        End If
        ' Up to ten draws pick an index from 1 to numberOfImages and read QD(qparent) at it. A
        ' read that throws counts as -1. counter starts as Nothing, which VB adds to as 0, so the
        ' loop ends on a positive image number or on the tenth try.
        Do

            Try
                ' compare random number with the picture id field 1 to QD(qparent).numberOfImages
                counter = counter + 1
                selimage = CInt(Int((Rnd() * QD(qparent).numberOfImages)) + 1)
                loadimage = QD(qparent)(selimage)
            Catch
                loadimage = -1
            End Try

        Loop Until loadimage > 0 Or counter = 10
            ' Ten draws without a positive image leave -1.
            If Not loadimage > 0 Then loadimage = -1

            ' Store the picture number for use when calculating dose when the picture
            ' changes.
            CreateQuestion.SystemPicture = loadimage
endd:
            ' selectedpic mirrors the chosen picture number, which is -1 when there is no picture.
            selectedpic = CreateQuestion.SystemPicture
            displayquestion(CreateQuestion)
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' Each database menu item calls OpenDatabase with its own number, 1, 2 or 3.
        OpenDatabase(1)
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        OpenDatabase(2)
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        OpenDatabase(3)
    End Sub
End Class
