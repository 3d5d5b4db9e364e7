''' <summary>
''' Drives the question window and the question generators through the program's shared globals.
''' StartTest resets the program, switches off the prompts, results window, animation and games that
''' would interrupt answering, then sets QType and shows FormQuestionTemplate1. After that, Answer
''' types into txtAnswer and clicks Check, while Choice ticks a multiple-choice button. Each answer
''' is judged against CurrentQuestion and recorded in Score, whose totals and per-question rows the
''' tests read, and closing or ending a test leaves its Score in CurrentLog. Because
''' CurrentQuestion, Score, DCoptions and the game flags are shared, each test sets what it relies
''' on before acting, and several put them back in Finally.
''' </summary>
Public Class QuestionTests
    ' Starts a built-in test of type qt as the menu does, with every dialog of the answer path off.
    Private Function StartTest(ByVal qt As Integer) As FormQuestionTemplate1
        InitialiseProgram()
        IsQuestionRepeat("", "")
        ' With these three off, a wrong answer opens no prompt, a finished test shows no results
        ' window, and a right answer moves on at once instead of waiting on the animation timer.
        DCoptions.PromptForAnswerIfWrong = False
        DCoptions.OnCompletionShowResults = False
        DCoptions.Effect_ShowAnimationOnCorrect = False
        QType = qt
        ' RandomQuestion, specificlevel, HangMan and Mosaic are reset because earlier tests or
        ' menu runs may leave them set.
        RandomQuestion = False
        specificlevel = -1
        HangMan = False
        Mosaic = False
        Dim f As New FormQuestionTemplate1
        f.Show()
        Return f
    End Function

    Private Sub Answer(ByVal f As FormQuestionTemplate1, ByVal text As String)
        f.txtAnswer.Text = text
        f.ButtonCheckAnswer.PerformClick()
    End Sub

    ' Picks the visible multiple-choice button whose text is (or is not) the right answer.
    Private Function Choice(ByVal f As FormQuestionTemplate1, ByVal right As Boolean) As RadioButton
        ' Only visible buttons count, since fewer than five choices may be shown; Nothing is
        ' returned when none matches.
        For Each r As RadioButton In New RadioButton() {f.RadioButton1, f.RadioButton2, f.RadioButton3, f.RadioButton4, f.RadioButton5}
            ' answers(1) holds the right answer's text, and right chooses between the matching
            ' button and any other.
            If r.Visible AndAlso (r.Text = CurrentQuestion.answers(1)) = right Then Return r
        Next
        Return Nothing
    End Function

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    <InlineData(5)>
    <InlineData(6)>
    <InlineData(7)>
    <InlineData(8)>
    <InlineData(9)>
    Public Sub EachTypeAcceptsItsOwnAnswerAndRefusesAnother(ByVal qt As Integer)
        Dim f As FormQuestionTemplate1 = StartTest(qt)
        Try
            Dim q As question = CurrentQuestion
            ' With an answer above 1, the "0" typed later as the wrong answer can never be right.
            Assert.True(q.answer > 1)
            Assert.NotEqual("", f.lblQuestion.Text)
            ' Multiple-choice-only questions are answered by ticking a button, those with text
            ' answers take answers(1), and the rest take the number itself.
            If q.MultiChoiceOnly Then
                Assert.True(f.PanelMulti.Visible)
                Choice(f, True).Checked = True
            ElseIf q.NoOfAnswers > 0 Then
                Answer(f, q.answers(1))
            Else
                Answer(f, CStr(q.answer))
            End If
            ' The right answer scores, and a new question replaces the old one straight away.
            Assert.Equal(1, Score.TotalScore)
            Assert.Equal("True", Score.Correct(1))
            Assert.Equal(q.text, Score.Question(1))
            Assert.NotSame(q, CurrentQuestion)

            ' The second answer is wrong, so the total stays at 1 and one wrong is counted.
            If CurrentQuestion.MultiChoiceOnly Then Choice(f, False).Checked = True Else Answer(f, "0")
            Assert.Equal(1, Score.TotalScore)
            Assert.Equal("False", Score.Correct(2))
            Assert.Equal(1, Score.NumberWrong)
            Assert.Equal(1, lastquest.LastQuestionNoCorrect)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NumbersMustEqualTheAnswerAndTextIgnoresCase()
        Dim f As FormQuestionTemplate1 = StartTest(4)
        Try
            ' Each answer is judged against a question built by hand and is recorded in Score rows
            ' 1 to 4 in turn.
            CurrentQuestion = New question
            CurrentQuestion.answer = 2.35
            ' 2.35 against "2.350": numbers are compared as values, so the trailing 0 is accepted.
            Answer(f, CStr(2.35) & "0")
            CurrentQuestion = New question
            CurrentQuestion.answer = 15
            ' 15 against "15.4" is wrong: the typed number is not rounded to the answer.
            Answer(f, CStr(15.4))
            CurrentQuestion = New question
            CurrentQuestion.answer = 1430
            CurrentQuestion.answers(1) = "2:30 PM"
            ' Spaces and letter case are ignored when matching a text answer.
            Answer(f, " 2:30 pm ")
            CurrentQuestion = New question
            CurrentQuestion.answer = 1430
            CurrentQuestion.answers(1) = "2:30 PM"
            ' With answers(1) set, the bare number 1430 is refused and the text form is recorded
            ' as the correct answer.
            Answer(f, "1430")
            Assert.Equal("True", Score.Correct(1))
            Assert.Equal("False", Score.Correct(2))
            Assert.Equal("True", Score.Correct(3))
            Assert.Equal("False", Score.Correct(4))
            Assert.Equal("2:30 PM", Score.CorrectAnswer(4))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClockLevelsAskEachWayAndAcceptTheirSpellings()
        InitialiseProgram()
        ' Level 1's second accepted answer is the numeric answer written out.
        Dim q1 As question = GenerateTwentyFourHourConversion(1)
        Assert.Equal(q1.answer, CDbl(q1.answers(2)))
        Dim q2 As question = GenerateTwentyFourHourConversion(2)
        ' Levels 2 and 3 accept 11 and 12 spellings; level 3's second spelling again matches the
        ' number.
        Assert.Equal(11, q2.NoOfAnswers)
        Dim q3 As question = GenerateTwentyFourHourConversion(3)
        Assert.Equal(12, q3.NoOfAnswers)
        Assert.Equal(q3.answer, CDbl(q3.answers(2)))
        For Each q As question In New question() {q1, q2, q3}
            Assert.True(q.answer > 1)
            Assert.NotEqual("", q.help(1))
        Next
    End Sub

    ' 24 hour answers may end in h or hours, as the accepted spellings list them.
    <Fact>
    Public Sub TwentyFourHourAnswerMayEndInHours()
        Dim f As FormQuestionTemplate1 = StartTest(2)
        Try
            ' Each unit is appended to level 3's numeric spelling, and the answers are scored in
            ' rows 1 and 2.
            For Each unit As String In New String() {" hours", " h"}
                CurrentQuestion = GenerateTwentyFourHourConversion(3)
                Answer(f, CurrentQuestion.answers(2) & unit)
            Next
            Assert.Equal("True", Score.Correct(1))
            Assert.Equal("True", Score.Correct(2))
        Finally
            f.Close()
        End Try
    End Sub

    ' A level chosen on the Tests menu is the level asked.
    <Fact>
    Public Sub MenuLevelIsAskedForTheClockAndDropRates()
        InitialiseProgram()
        DCoptions.OnCompletionShowResults = False
        Dim asked As New List(Of String)
        myMenu.Show()
        Try
            ' MenuItem37 and MenuItem46 start the clock and drop-rate tests at level 2, as the
            ' window titles show.
            For Each item As MenuItem In New MenuItem() {myMenu.MenuItem37, myMenu.MenuItem46}
                ' Registered before each click, so each form's title and first question are read
                ' as it appears.
                WhenShown(Of FormQuestionTemplate1)(Sub(f) asked.Add(f.Text & "|" & f.lblQuestion.Text))
                item.PerformClick()
            Next
        Finally
            myMenu.Hide()
        End Try
        Assert.StartsWith("24hr Clock - " & QD(2).LevelDescription(2) & "|Write ", asked(0))
        Assert.Contains(" hours in 12 hour time", asked(0))
        Assert.StartsWith("Drop Rates - " & QD(7).LevelDescription(2) & "|", asked(1))
        Assert.Contains("The infusion has been going for", asked(1))
        ' The chosen level is not left behind: specificlevel is back to -1.
        Assert.Equal(-1, specificlevel)
    End Sub

    ' With one fluid in the database, which sorts last, drop rates ask that fluid.
    <Fact>
    Public Sub DropRatesAskTheLastFluidWhenItIsTheOnlyOne()
        InitialiseProgram()
        ' The last fluid is kept, and the array is cut to index 0 plus that fluid.
        Dim last As IVFluid = DBIVFluids(UBound(DBIVFluids))
        ReDim Preserve DBIVFluids(1)
        DBIVFluids(1) = last
        Try
            ' The ten-second wait makes a call that never returns fail instead of hanging the run.
            Dim asking = Threading.Tasks.Task.Run(Function() GenerateDropRate(1))
            Assert.True(asking.Wait(10000))
            Assert.Contains(last.name, asking.Result.text)
        Finally
            ' InitialiseProgram runs again so that later tests do not see the one-fluid database.
            InitialiseProgram()
        End Try
    End Sub

    ' The amount named in a remaining-volume question is what has been infused: the solution
    ' subtracts it from the prescribed volume.
    <Fact>
    Public Sub RemainingVolumeQuestionSaysWhatHasBeenInfused()
        InitialiseProgram()
        Dim q As question = GenerateDropRate(2)
        ' The pattern captures the two terms of the subtraction in the solution; the second must
        ' be the amount the question text says has been infused.
        Dim working = Text.RegularExpressions.Regex.Match(q.help(1), "Volume to infuse = (.+) - (.+) = ")
        Assert.True(working.Success)
        Assert.Contains(" " & working.Groups(2).Value & " has been infused. ", q.text)
    End Sub

    ' A generic fluid question's stock strength (50 to 400) is no drug number: no drug's picture.
    <Fact>
    Public Sub GenericFluidQuestionShowsNoDrugsPicture()
        InitialiseProgram()
        ' Entries 11 to 400 all carry a picture, so if a stock strength in that range picked a
        ' drug, its picture would show.
        ReDim Preserve DBDrug(400)
        For i As Integer = 11 To 400
            DBDrug(i) = New Drug
            DBDrug(i).Picture = "bottle.png"
        Next
        Try
            ' Appending "" turns Nothing into "", so both no picture and an empty name pass.
            Assert.Equal("", GenerateFluidDose(0).Picture & "")
        Finally
            InitialiseProgram()
        End Try
    End Sub

    ' The generic drug's dose per kg question has a stock on hand to work from.
    <Fact>
    Public Sub GenericDosePerKgQuestionHasAStockOnHand()
        Dim q As question = GenerateDosePerKg(0, 0, 2)
        Assert.Contains("On hand you have ", q.text)
        Assert.True(q.answer > 0)
    End Sub

    <Fact>
    Public Sub AbbreviationLevelKeepsToItsTopicAndOffersFiveChoices()
        InitialiseProgram()
        For i As Integer = 1 To 12
            Dim q As question = GenerateAbbreviation(2)
            ' The answer is the entry's index plus one: an answer of 5 points at
            ' DBAbbreviations(4).
            Assert.Equal(2, DBAbbreviations(CInt(q.answer) - 1).topic)
            Assert.Equal(5, q.NoofMultiChoiceAnswers)
            Assert.Contains(q.answers(1), New String() {q.MultiChoice(1), q.MultiChoice(2), q.MultiChoice(3), q.MultiChoice(4), q.MultiChoice(5)})
        Next
    End Sub

    <Fact>
    Public Sub EmptyAnswerIsAPassOnlyWhenPassingIsAllowed()
        Dim f As FormQuestionTemplate1 = StartTest(4)
        Try
            DCoptions.AllowPass = True
            Answer(f, "")
            ' With passing allowed, an empty answer counts as a pass and not as wrong.
            Assert.Equal(1, Score.Passed)
            Assert.Equal(0, Score.NumberWrong)
            DCoptions.AllowPass = False
            Answer(f, "")
            ' After passing is turned off, a second empty answer leaves no passes and two wrong,
            ' the earlier pass included.
            Assert.Equal(0, Score.Passed)
            Assert.Equal(2, Score.NumberWrong)
        Finally
            f.Close()
        End Try
    End Sub

    ' Under Mono a radio button is checked as the mouse goes down on it, before its click: only the click counts.
    <Fact>
    Public Sub ChoiceCountsOnTheClickNotWhileTheMouseIsDown()
        Dim f As FormQuestionTemplate1 = StartTest(1)
        ' Mono's X11 backend keeps the held mouse buttons in a private static field, which is set
        ' here so the left button seems held down.
        Dim state As Reflection.FieldInfo = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("MouseState", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Try
            state.SetValue(Nothing, MouseButtons.Left)
            Choice(f, False).Checked = True
            ' No question is recorded while the button is down.
            Assert.Equal(0, Score.TotalNumberofQuestions)
        Finally
            ' Reset in Finally so later tests do not run with the button held.
            state.SetValue(Nothing, MouseButtons.None)
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WrongAnswerPromptOffersTheSolutionOnlyWhenItMay()
        IncorrectQ.yourAnswer = "1"
        IncorrectQ.actualAnswer = "2"
        For Each offer As Boolean In New Boolean() {False, True}
            IncorrectQ.ShowHelp = offer
            Dim fi As New FormIncorrect
            fi.Show()
            ' Yes and No show only when the solution may be offered; otherwise OK shows alone.
            Assert.Equal(offer, fi.ButtonYes.Visible)
            Assert.Equal(offer, fi.ButtonNo.Visible)
            Assert.Equal(Not offer, fi.ButtonOK.Visible)
            fi.Close()
        Next
        ' Closing the offer with the window's close button is not a Yes.
        Dim f As FormQuestionTemplate1 = StartTest(3)
        Try
            ' Because the solution is not shown automatically on a wrong answer, the help panel
            ' could only open through a Yes.
            DCoptions.PromptForAnswerIfWrong = True : DCoptions.AllowShowMe = True : DCoptions.TestShowHelpOnIncorrect = False
            ' The prompt is closed as soon as it appears, as the window's close button would do.
            WhenShown(Of FormIncorrect)(Sub(x) x.Close())
            Answer(f, "0")
            Assert.False(f.PanelHelp.Visible)
        Finally
            DCoptions.PromptForAnswerIfWrong = False
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ShowMeAndAnotherMethodShowTheWorkedSolutions()
        Dim f As FormQuestionTemplate1 = StartTest(3)
        Try
            Dim q As question = CurrentQuestion
            ' Show Me swaps the answer panel for help(1), Another Method shows help(2), and Close
            ' asks a new question without scoring the old one.
            f.ButtonShowMe.PerformClick()
            Assert.True(f.PanelHelp.Visible)
            Assert.False(f.PanelAnswer.Visible)
            Assert.Equal(q.help(1), f.RichTextBoxHelp.Text)
            f.ButtonAnotherMethod.PerformClick()
            Assert.Equal(q.help(2), f.RichTextBoxHelp.Text)
            f.ButtonClose.PerformClick()
            Assert.False(f.PanelHelp.Visible)
            Assert.NotSame(q, CurrentQuestion)
            Assert.Equal(0, Score.TotalNumberofQuestions)

            ' A wrong answer opens the solution when the options ask for it.
            DCoptions.TestShowHelpOnIncorrect = True
            q = CurrentQuestion
            Answer(f, "0")
            Assert.True(f.PanelHelp.Visible)
            Assert.Equal(q.help(1), f.RichTextBoxHelp.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub HangmanEndsTheTestAtTheFifthWrongAnswer()
        Dim f As FormQuestionTemplate1 = StartTest(4)
        HangMan = True
        ' Four wrong answers keep the game going; the fifth ends it and disposes the form.
        For i As Integer = 1 To 4
            Answer(f, "0")
        Next
        Assert.True(f.Visible)
        Answer(f, "0")
        Assert.True(f.IsDisposed)
        ' The finished test is the last log entry, with its five wrong answers.
        Assert.Equal(5, CurrentLog(UBound(CurrentLog)).NumberWrong)
    End Sub

    <Fact>
    Public Sub MakeAPictureEndsWhenThePictureIsComplete()
        Dim f As FormQuestionTemplate1 = StartTest(4)
        Mosaic = True
        Try
            ' Four right answers leave the picture unfinished; the fifth completes it and closes
            ' the form.
            For i As Integer = 1 To 4
                Answer(f, CStr(CurrentQuestion.answer))
            Next
            Assert.True(f.Visible)
            Answer(f, CStr(CurrentQuestion.answer))
            Assert.True(f.IsDisposed)
        Finally
            ' Mosaic is cleared here, while StartTest clears HangMan for later tests.
            Mosaic = False
        End Try
    End Sub

    <Fact>
    Public Sub RightAnswerCelebratesThenAsksTheNextQuestion()
        Dim f As FormQuestionTemplate1 = StartTest(4)
        Try
            DCoptions.Effect_ShowAnimationOnCorrect = True
            Dim q As question = CurrentQuestion
            Answer(f, CStr(q.answer))
            ' With the animation on, a right answer starts Timer1 instead of moving on at once.
            Assert.True(f.Timer1.Enabled)
            ' A second click while the timer runs scores nothing more.
            Answer(f, CStr(q.answer))
            Assert.Equal(1, Score.TotalNumberofQuestions)
            Dim t As Date = Date.Now.AddSeconds(10)
            ' Messages are pumped for up to ten seconds so the timer can tick, stop and bring up
            ' the next question.
            Do While f.Timer1.Enabled And Date.Now < t
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
            Assert.False(f.Timer1.Enabled)
            Assert.NotSame(q, CurrentQuestion)
            Assert.Equal(CurrentQuestion.text, f.lblQuestion.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingAnAnsweredTestAddsItToTheLog()
        Dim f As FormQuestionTemplate1 = StartTest(4)
        Dim n As Integer = UBound(CurrentLog)
        ' Closing before any answer adds nothing to the log.
        f.Close()
        Assert.Equal(n, UBound(CurrentLog))

        f = StartTest(4)
        Answer(f, CStr(CurrentQuestion.answer))
        f.Close()
        Assert.Equal(n + 1, UBound(CurrentLog))
        ' The log holds the same Score object, not a copy, named after the test type.
        Assert.Same(Score, CurrentLog(n + 1))
        Assert.Equal(1, CurrentLog(n + 1).TotalScore)
        Assert.Equal(QD(4).ShortDescription, CurrentLog(n + 1).TestName)
    End Sub
End Class
