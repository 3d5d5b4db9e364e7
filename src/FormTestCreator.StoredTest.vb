Option Strict Off
Option Explicit On

Partial Public Class FormTestCreator
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a new SplashScreen from the splash and login controls; the reverse of SplashRefresh.
    ''' It must be a new object each time, because the LoginPrompts setter only appends.
    ''' </summary>
    Private Function SplashReview() As SplashScreen
        Dim x As New SplashScreen
        x.ShowImage = CheckBoxSplashShowPicture.Checked
        x.Image = SplashPicture.Image
        x.ShowSplash = CheckBoxShowSplash.Checked
        x.SplashBackground = PanelSplash.BackColor
        ' Heading
        x.HeadingText = TextBoxSplashHeading.Text
        x.HeadingForeground = TextBoxSplashHeading.ForeColor
        x.HeadingBackground = PanelSplashHeading.BackColor
        ' Instructions
        x.InstructionsText = TextBoxSplashInstructions.Text
        x.InstructionsForeground = TextBoxSplashInstructions.ForeColor
        x.InstructionsBackground = TextBoxSplashInstructions.BackColor
        ' Button and link
        x.ButtonText = TextBoxSplashButton.Text
        x.ButtonForeground = SplashButton.ForeColor
        x.ButtonBackground = SplashButton.BackColor
        x.LinkText = TextBoxSplashLinkText.Text
        x.LinkURL = TextBoxSplashLinkURL.Text
        ' Login instructions
        x.LoginAdditionalInstructions = TextBoxLoginAdditionalInstructions.Text
        x.LoginForeground = TextBoxLoginAdditionalInstructions.ForeColor
        x.LoginBackground = TextBoxLoginAdditionalInstructions.BackColor
        ' Fonts are stored as family name, style and whole point size. The names are never
        ' Nothing, because SplashRefresh and FormSplash build a FontFamily from each.
        x.ButtonFont = SplashButton.Font.FontFamily.Name
        x.ButtonFontstyle = SplashButton.Font.Style
        x.ButtonFontSize = SplashButton.Font.SizeInPoints
        x.HeadingFont = TextBoxSplashHeading.Font.FontFamily.Name
        x.HeadingFontstyle = TextBoxSplashHeading.Font.Style
        x.HeadingFontSize = TextBoxSplashHeading.Font.SizeInPoints
        x.InstructionsFont = TextBoxSplashInstructions.Font.FontFamily.Name
        x.InstructionsFontstyle = TextBoxSplashInstructions.Font.Style
        x.InstructionsFontSize = TextBoxSplashInstructions.Font.SizeInPoints
        x.LoginFont = TextBoxLoginAdditionalInstructions.Font.FontFamily.Name
        x.LoginFontstyle = TextBoxLoginAdditionalInstructions.Font.Style
        x.LoginFontSize = TextBoxLoginAdditionalInstructions.Font.SizeInPoints
        ' Login
        x.LoginRequired = CheckBoxRequireLogin.Checked
        x.LoginShowOnSplash = CheckBoxIncorporateLoginIntoSplash.Checked
        ' Each assignment appends, so the prompts land at 1 to 3 in list order.
        For i As Integer = 0 To ListViewPrompt.Items.Count - 1
            x(i + 1) = ListViewPrompt.Items(i).Text
        Next
        x.RequireAllFieldsToBeCompleted = CheckBoxRequireAllFieldsToBeCompleted.Checked
        ' The password is not on screen: SaveTest asks for it when the test is locked.
        x.lock = CheckBoxLock.Checked
        Return x
    End Function

    ''' <summary>
    ''' Fills the option and test property controls from cqOptions and cqQuestionType.
    ''' </summary>
    Private Sub OptionsRefresh()
        CheckBoxShowPrescriptionPad.Checked = cqOptions.Effect_ShowPrescriptionPad
        CheckBoxShowDoseOnBottle.Checked = cqOptions.Effect_ShowTabletInBottle
        CheckBoxShowScores.Checked = cqOptions.Effect_ShowScorePad
        CheckBoxShowAnimationOnCorrect.Checked = cqOptions.Effect_ShowAnimationOnCorrect
        CheckBoxAllowPass.Checked = cqOptions.AllowPass
        CheckBoxShowMe.Checked = cqOptions.AllowShowMe
        CheckBoxCalculator.Checked = cqOptions.AllowCalculator
        CheckBoxGames.Checked = cqOptions.Games
        CheckBoxHideOptions.Checked = cqOptions.HideOptions
        CheckBoxTestShowResults.Checked = cqOptions.OnCompletionShowResults
        RadioButtonTestGoToExit.Checked = cqOptions.OnCompletionExit
        RadioButtonTestGoToMainMenu.Checked = cqOptions.OnCompletionReturnToMenu
        ' A wrong answer either asks whether to show the solution, shows it straight away, or
        ' moves on (the three states FormIncorrect sets).
        If cqOptions.PromptForAnswerIfWrong = True Then
            RadioButtonOptionDisplayCorrect.Checked = True
        ElseIf cqOptions.TestShowHelpOnIncorrect = True Then
            RadioButtonGoStraight.Checked = True
        Else
            RadioButtonOptionMoveOn.Checked = True
        End If
        ' An empty log name checks CheckBoxLog through the text handler.
        TextBoxLogName.Text = cqOptions.LogFileName
        CheckBoxLog.Checked = (TextBoxLogName.Text = "")

        ' Test properties
        TextBoxTypeTestName.Text = cqQuestionType.ShortDescription
        TextBoxTestDescription.Text = cqQuestionType.LongDescription
        TextBoxHelpLink.Text = cqQuestionType.Help
        OptionCheckBoxStandAlone.Checked = cqQuestionType.StandAloneOnly
        OptionCheckBoxShowInMenu.Checked = cqQuestionType.ShowOnMainMenu
        TextBox1.Text = cqQuestionType.Author
        TextBox2.Text = cqQuestionType.AuthorEmail
        TextBox3.Text = cqQuestionType.AuthorURL
        TextBoxAuthorInfo.Text = cqQuestionType.AuthorInfo
        ' Checking the box clears the preview, so the picture is set afterwards.
        If cqQuestionType.NumberOfImages > 0 Then
            CheckBoxTestUseSystemPicture.Checked = True
            selectedtestpic = cqQuestionType.ImageIndex(1)
            Try
                PictureBoxTestPreview.Image = myMenu.ImageList.Images(selectedtestpic)
            Catch
            End Try
        Else
            CheckBoxTestUseSystemPicture.Checked = False
            selectedtestpic = -1
            PictureBoxTestPreview.Image = cqQuestionType.Image
        End If

        If UBound(cqTest) < 1 Then
            LabelTestName.Text = "No Questions"
        Else
            LabelTestName.Text = CStr(UBound(cqTest)) & " Questions"
        End If
    End Sub

    ''' <summary>
    ''' The reverse of OptionsRefresh: stores the controls in cqOptions and a new cqQuestionType.
    ''' The questtypeEx is new each time because its ImageIndex setter only appends.
    ''' </summary>
    Private Sub optionsReview()
        cqOptions.Effect_ShowPrescriptionPad = CheckBoxShowPrescriptionPad.Checked
        cqOptions.Effect_ShowTabletInBottle = CheckBoxShowDoseOnBottle.Checked
        cqOptions.Effect_ShowScorePad = CheckBoxShowScores.Checked
        cqOptions.Effect_ShowAnimationOnCorrect = CheckBoxShowAnimationOnCorrect.Checked
        cqOptions.AllowPass = CheckBoxAllowPass.Checked
        cqOptions.AllowShowMe = CheckBoxShowMe.Checked
        cqOptions.AllowCalculator = CheckBoxCalculator.Checked
        cqOptions.Games = CheckBoxGames.Checked
        cqOptions.HideOptions = CheckBoxHideOptions.Checked
        cqOptions.OnCompletionShowResults = CheckBoxTestShowResults.Checked
        cqOptions.OnCompletionExit = RadioButtonTestGoToExit.Checked
        cqOptions.OnCompletionReturnToMenu = RadioButtonTestGoToMainMenu.Checked
        cqOptions.PromptForAnswerIfWrong = RadioButtonOptionDisplayCorrect.Checked
        cqOptions.TestShowHelpOnIncorrect = RadioButtonGoStraight.Checked
        cqOptions.LogFileName = TextBoxLogName.Text

        Dim qt As New questtypeEx
        qt.created = cqQuestionType.created
        qt.ShortDescription = TextBoxTypeTestName.Text
        qt.LongDescription = TextBoxTestDescription.Text
        qt.Help = TextBoxHelpLink.Text
        ' StandAloneOnly = True clears ShowOnMainMenu, so it is set first.
        qt.StandAloneOnly = OptionCheckBoxStandAlone.Checked
        qt.ShowOnMainMenu = OptionCheckBoxShowInMenu.Checked
        qt.AllowGames = CheckBoxGames.Checked
        qt.Author = TextBox1.Text
        qt.AuthorEmail = TextBox2.Text
        qt.AuthorURL = TextBox3.Text
        qt.AuthorInfo = TextBoxAuthorInfo.Text
        If CheckBoxTestUseSystemPicture.Checked = True Then
            If selectedtestpic > -1 Then qt.ImageIndex(1) = selectedtestpic
        Else
            qt.Image = PictureBoxTestPreview.Image
        End If
        cqQuestionType = qt
    End Sub

    ''' <summary>
    ''' Stores the question on screen in the test: n below 1 appends it, otherwise it replaces
    ''' question n. The question is new, because its answer, help and multiple-choice setters only
    ''' append, and CreateQuestion may be the very object held in cqTest.
    ''' </summary>
    Private Sub AddQuestionToTest(ByVal n As Integer)
        Dim i As Integer
        Dim q As New question
        q.text = TextBoxQuestion.Text
        ' The first answer is the correct one; a numeric one is also the question's answer.
        If ListViewAnswer.Items.Count > 0 Then
            If IsNumeric(ListViewAnswer.Items(0).Text) Then q.answer = CDbl(ListViewAnswer.Items(0).Text)
        End If
        For i = 0 To ListViewAnswer.Items.Count - 1
            q.answers(i + 1) = ListViewAnswer.Items(i).Text
        Next
        ' Solutions go to help(1) and help(2), the slots displayquestion reads back.
        If TextBoxHelp.Text <> "" Or TextBoxHelp2.Text <> "" Then q.help(1) = TextBoxHelp.Text
        If TextBoxHelp2.Text <> "" Then q.help(2) = TextBoxHelp2.Text
        For i = 0 To ListViewMulti.Items.Count - 1
            q.MultiChoice(i + 1) = ListViewMulti.Items(i).Text
        Next
        q.MultiChoiceOnly = ListViewMulti.Items.Count > 0
        ' Prescription pad
        q.QuestionEffect_Prescription_Pad = CheckBoxShowPad.Checked
        If CheckBoxShowPad.Checked = True Then
            q.DrugName = TextBoxPadDrug.Text
            q.DrugDose = TextBoxPadDose.Text
            q.DrugForm = TextBoxPadRoute.Text
            q.Route = TextBoxPadRoute.Text
            q.PrescriptionInstructions = TextBoxPadAdditional.Text
        End If
        ' Bottle, picture or neither
        If RadioButton1.Checked = True Then
            q.QuestionEffect_DoseOnBottle = True
            q.DrugLabelName = TextBoxBottleName.Text
            q.DrugLabelDose = TextBoxBottleDose.Text
        ElseIf RadioButton2.Checked = True Then
            If CheckBoxSystemPic.Checked = True Then
                q.SystemPicture = selectedpic
            Else
                q.Image = PictureBoxPreview.Image
                q.Picture = TextBoxPicture.Text
            End If
        End If

        If n < 1 Then
            ReDim Preserve cqTest(UBound(cqTest) + 1)
            n = UBound(cqTest)
        End If
        cqTest(n) = q
        CreateQuestion = q
        ' The callers select the new list item straight after this.
        Refreshtestlist()
        CQquestionnumber = n
        CQUnsaved = False
        QuestionStatus()
    End Sub
End Class
