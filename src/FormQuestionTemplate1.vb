''' <summary>
''' Runs one quiz session: on load it either loads a saved test into the test array or starts a new
''' score pad. GenerateQuestion builds or picks the next question into the shared CurrentQuestion,
''' and DisplayQuestion lays out its picture, prescription pad or multiple-choice buttons. The
''' answer reaches checkanswer from the text box, Enter or a radio button; it records the result in
''' the shared Score and then moves on, runs the Timer1 celebration or opens the help panel. The
''' module-level QType, DCoptions, Score, lastquest, Mosaic and HangMan are read and written here as
''' well as elsewhere in the program. Closing shows results, appends Score to CurrentLog, saves the
''' log and assigns DCoptions back from the value kept at load.
''' </summary>
Public Class FormQuestionTemplate1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Counts Timer1 ticks during the correct-answer celebration; it is back at 0 once the
    ''' celebration ends, so the next one starts at tick 1.
    ''' </summary>
    Public timerinterval = 0

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' ButtonShowMe_Click has no Handles clause, so the constructor wires it with AddHandler after
    ''' InitializeComponent has created the button.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler ButtonShowMe.Click, AddressOf ButtonShowMe_Click
    End Sub

#End Region
    ''' <summary>
    ''' One-based index of the help method shown in RichTextBoxHelp; ShowHelpWindow resets it to 1
    ''' because its callers have just loaded help(1).
    ''' </summary>
    Dim helpflag As Integer = 1
    ''' <summary>
    ''' Answer of the last scored question, as text; GenerateQuestion regenerates a built-in
    ''' question whose answer equals it, so the same answer is not asked twice running.
    ''' </summary>
    Dim lastanswer As String
    ''' <summary>
    ''' Value of DCoptions taken at load; Closing takes the log file name from it and assigns it
    ''' back to DCoptions.
    ''' </summary>
    Dim lastoptions As Options
    Dim splash As SplashScreen
    ''' <summary>
    ''' Questions of a saved test, read from index 1 as Score.TotalNumberofQuestions + 1; UBound of
    ''' the array is taken as the number of questions.
    ''' </summary>
    Dim test() As question
    ''' <summary>
    ''' Chooses one of six mosaic pictures, 0 to 5; each uses six consecutive images in
    ''' ImageListArt, so base 2 with a score of 3 shows image 15.
    ''' </summary>
    Dim MosaicBase As Integer = 0
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fTD As Object = New FormTestOptions
        fTD.showdialog()
        Return

    End Sub

    ''' <summary>
    ''' Load must set up Score, lastquest and MosaicBase before GenerateQuestion and DisplayQuestion
    ''' read them, and the date stamp is taken only after the first question is shown.
    ''' </summary>
    Private Sub FormQuestionTemplate1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoginAllFieldsCompleted = True
        lastoptions = DCoptions
        lastquest = New QuestionHx
        Randomize()

        ' A QType above 9 or equal to 0 means a saved test, while 1 to 9 are the generated
        ' question kinds.
        If QType > 9 Or QType = 0 Then loadpredefinedtest() Else Score = New scorepad
        ' With games turned off, both picture games are forced off even when the menu selected
        ' one.
        If Not DCoptions.Games Then
            Mosaic = False
            HangMan = False
        End If
        If DCoptions.HideOptions = True Then hideoptions()
        MosaicBase = Int(Rnd(1) * 6)
        GenerateQuestion()
        Me.PictureBox1.Visible = True


        Me.Visible = True
        Score.dateandtime = Date.Now

    End Sub
    ''' <summary>
    ''' Hides the options and help menus and takes 30 pixels off the form height.
    ''' </summary>
    Private Sub hideoptions()

        MenuItem1.Visible = False
        MenuItem6.Visible = False
        Me.Height = Me.Height - 30
    End Sub
    Private Sub showoptions()
        MenuItem1.Visible = True
        MenuItem6.Visible = True

    End Sub
    ''' <summary>
    ''' Hands test to LoadTest together with the file name for the current QType; GenerateQuestion
    ''' and ButtonClose_Click then index test by question number.
    ''' </summary>
    Private Sub loadpredefinedtest()
        Dim qex As questtypeEx
        Dim junk1 = LoadTest(QD(QType).FileName, DCoptions, splash, qex, test)

    End Sub
    Private Sub ButtonCheckAnswer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCheckAnswer.Click
        checkanswer()
    End Sub

    ''' <summary>
    ''' CDbl uses the current culture and throws on text such as "abc" or an empty string, so any
    ''' exception means not a number.
    ''' </summary>
    Private Function IsAnswerANumber(ByVal answer As String) As Boolean
        Try
            Dim junk1 = CDbl(answer)
            Return True

        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Undoes ShowHelpWindow by bringing back the three main panels, then goes on to the next
    ''' question unless a saved test has run out.
    ''' </summary>
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.PanelHelp.Visible = False
        Me.PanelQuestionMain.Visible = True
        Me.PanelScore.Visible = True
        Me.PanelAnswer.Visible = True
        If QType > 9 Or QType = 0 Then
            ' Example: a saved test with UBound 10 closes once ten questions have been counted.
            If Score.TotalNumberofQuestions >= UBound(test, 1) Then
                Me.Close()
                Return
            End If
        End If
        GenerateQuestion()
    End Sub

    ''' <summary>
    ''' The help panel fills the form while the question, score and answer panels are hidden; only
    ''' ButtonClose_Click shows them again.
    ''' </summary>
    Private Sub ShowHelpWindow()
        If CurrentQuestion.NoOfHelpMethods > 1 Then
            Me.ButtonAnotherMethod.Visible = True
        Else
            Me.ButtonAnotherMethod.Visible = False
        End If
        Me.PanelHelp.Dock = DockStyle.Fill
        helpflag = 1
        Me.PanelHelp.Visible = True
        Me.PanelQuestionMain.Visible = False
        Me.PanelScore.Visible = False
        Me.PanelAnswer.Visible = False
    End Sub

    ''' <summary>
    ''' Cycles through the help methods and wraps around, so with three methods the order is 1, 2,
    ''' 3, 1.
    ''' </summary>
    Private Sub ButtonAnotherMethod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAnotherMethod.Click
        helpflag += 1
        If helpflag > CurrentQuestion.NoOfHelpMethods Then helpflag = 1
        RichTextBoxHelp.Text = CurrentQuestion.help(helpflag)
    End Sub

    ''' <summary>
    ''' Picks the next question kind and level, builds CurrentQuestion, retries until the question
    ''' is acceptable, and hands the result to DisplayQuestion; it can instead close the form when a
    ''' game or a saved test has ended.
    ''' </summary>
    Private Sub GenerateQuestion()
        Dim qaflag As Boolean = False
        Dim picture As Double
        Dim i As Integer
        Dim name As String = ""

        If HangMan = True Then
            Try
                ' NumberWrong - 1 >= 4 is true from five wrong answers on; the sixth hangman frame
                ' (index 5) is shown before closing, and any error such as a missing image is
                ' swallowed so the question flow goes on.
                If Score.NumberWrong - 1 >= 4 Then
                    Me.PictureBox1.Image = Me.ImageListHang.Images(5)
                    Me.Close()
                    Return
                End If
            Catch
            End Try
        End If
        If QType > 9 Or QType = 0 Then
            If Score.TotalNumberofQuestions >= UBound(test, 1) Then
                Me.Close()
                Return
            End If
        End If

        Randomize()

        ' In random mode each question draws a new QType from 1 to 9, so only the generated kinds
        ' are mixed, never a saved test.
        If RandomQuestion = True Then
            QType = CInt(Int(Rnd(1) * 9 + 1))
            name = "Random Question :"

        End If
        Dim exloop As Integer

        Randomize()
        ' The loop repeats until qaflag is set; exloop is reset on each pass because it also
        ' limits the picture draws below.
        Do
            exloop = 0
            CurrentQuestion = New question
            ' Info questions have no answer, so the answer group and the prescription pad are
            ' hidden for them.
            Select Case QD(QType).Qtype
                Case questiontype.Info
                    GroupBoxAnswer.Visible = False
                    PanelPrescriptionPad.Visible = False
                Case Else
                    GroupBoxAnswer.Visible = True
            End Select
            Select Case QD(QType).Qtype
                Case questiontype.Abbreviations
                    ' For abbreviations a specificlevel of 0 already counts as chosen, while the
                    ' clock and drop-rate kinds need it above 0.
                    If specificlevel > -1 Then
                        CurrentQuestion = GenerateAbbreviation(specificlevel)
                        lblQuestion.Text = CurrentQuestion.text
                        name &= "Abbreviations - " & QD(QType).LevelDescription(specificlevel)
                    Else
                        ' Stepped mode lets steptest choose the level from the run of correct
                        ' answers; random mode always skips stepping.
                        If DCoptions.Steps = True And RandomQuestion = False Then
                            i = steptest()
                            CurrentQuestion = GenerateAbbreviation(i)
                            lblQuestion.Text = CurrentQuestion.text
                            name &= "Abbreviations - " & QD(QType).LevelDescription(i)

                        Else
                            CurrentQuestion = GenerateAbbreviation(0)
                            name &= "Abbreviations - All"
                        End If
                    End If
                    lblQuestion.Text = CurrentQuestion.text

                Case questiontype.Clock
                    If specificlevel > 0 Then
                        CurrentQuestion = GenerateTwentyFourHourConversion(specificlevel)
                        lblQuestion.Text = CurrentQuestion.text
                        name &= "24hr Clock - " & QD(QType).LevelDescription(specificlevel)
                    ElseIf DCoptions.Steps = True And RandomQuestion = False Then
                        i = steptest()

                        CurrentQuestion = GenerateTwentyFourHourConversion(i)
                        lblQuestion.Text = CurrentQuestion.text

                        name &= "24hr Clock - " & QD(QType).LevelDescription(i)
                    Else
                        CurrentQuestion = GenerateTwentyFourHourConversion(0)
                        lblQuestion.Text = CurrentQuestion.text

                        name &= "Twenty Four Hour Clock"
                    End If

                Case questiontype.Conversions
                    CurrentQuestion = GenerateConversion()
                    lblQuestion.Text = CurrentQuestion.text
                    name &= "Metric Conversions"
                Case questiontype.BMI
                    CurrentQuestion = GenerateBMI()
                    lblQuestion.Text = CurrentQuestion.text
                    name &= "Body Mass Index"
                Case questiontype.Dose
                    CurrentQuestion = GenerateTabletDose(1)

                    lblQuestion.Text = CurrentQuestion.text
                    name &= "Tablet Dosages"
                Case questiontype.FluidDose
                    CurrentQuestion = GenerateFluidDose(1)

                    lblQuestion.Text = CurrentQuestion.text
                    name &= "Fluid Dosages"

                Case questiontype.Droprate
                    If specificlevel > 0 Then
                        CurrentQuestion = GenerateDropRate(specificlevel)
                        lblQuestion.Text = CurrentQuestion.text
                        name &= "Drop Rates - " & QD(QType).LevelDescription(specificlevel)
                    ElseIf DCoptions.Steps = True And RandomQuestion = False Then
                        i = steptest()
                        CurrentQuestion = GenerateDropRate(i)
                        lblQuestion.Text = CurrentQuestion.text
                        name &= "Drop Rates - " & QD(QType).LevelDescription(i)
                    Else
                        CurrentQuestion = GenerateDropRate(1)
                        lblQuestion.Text = CurrentQuestion.text
                        name &= "Drop Rates"
                    End If
                Case questiontype.IV
                    CurrentQuestion = GenerateTimeToFinish(1)
                    lblQuestion.Text = CurrentQuestion.text
                    name &= "IV - Time to finish"

                Case questiontype.doseperkg
                    CurrentQuestion = GenerateDosePerKg(1, 0, 2)
                    lblQuestion.Text = CurrentQuestion.text

                    name &= "Dose per kilogram"
                Case Else
                    name = QD(QType).ShortDescription
                    ' A saved-test question is taken as stored and sets qaflag, so it is accepted
                    ' on the first pass without the repeat check.
                    CurrentQuestion = test(Score.TotalNumberofQuestions + 1)
                    lblQuestion.Text = test(Score.TotalNumberofQuestions + 1).text
                    qaflag = True

            End Select

            'Photos
            If QType > 0 And QType < 10 Then
                ' A generated question is accepted only when its answer differs from the previous
                ' one, and one whose answer is "1" is always rejected and drawn again.
                If CurrentQuestion.answer <> lastanswer Then qaflag = True
                If CurrentQuestion.answer = "1" Then qaflag = False
                Select Case QD(QType).Qtype
                    Case questiontype.Info
                    Case Else
                        Dim nopic = QD(QType).NumberOfImages
                        If nopic < 1 Then
                            CurrentQuestion.SystemPicture = -1
                        Else
                            Do
                                ' Draws an image slot from 1 to NumberOfImages through the QD
                                ' indexer and retries on values of 0 or below.
                                picture = QD(QType)(CInt(Int(Rnd(1) * QD(QType).NumberOfImages + 1)))
                                exloop += 1
                            Loop Until picture > 0 Or exloop = 10
                            ' Once the loop reaches ten draws the picture is set to -1, which
                            ' DisplayQuestion shows as the default menu picture.
                            If exloop = 10 Then picture = -1
                            CurrentQuestion.SystemPicture = picture
                        End If

                End Select
            End If
        Loop Until qaflag = True
        Me.Text = name
        txtAnswer.Text = ""
        ' TestName labels the logged score, so random mode logs one shared name instead of each
        ' kind's description.
        If RandomQuestion = True Then Score.TestName = "Random Selection" Else Score.TestName = QD(QType).ShortDescription
        DisplayQuestion()
    End Sub

    ''' <summary>
    ''' Returns the level for stepped mode, using lastquest as the memory between questions;
    ''' checkanswer raises LastQuestionNoCorrect on each correct answer.
    ''' </summary>
    Private Function steptest() As Integer

        ' A level below 1 means stepping has not started, so it starts at level 1 with no correct
        ' answers counted.
        If lastquest.LastQuestionLevel < 1 Then
            'first time through (or just reset)
            lastquest.LastQuestionNoCorrect = 0
            lastquest.LastQuestionType = QType
            lastquest.LastQuestionLevel = 1
            Return 1
        End If


        Dim level As Integer
        If lastquest.LastQuestionType = QD(QType).Qtype Then
            ' Example: with StepsNo 3, three correct answers at level 2 move to level 3 and reset
            ' the count to 0.
            If lastquest.LastQuestionNoCorrect >= DCoptions.StepsNo Then 'Move to next level
                level = lastquest.LastQuestionLevel + 1
                If level > QD(QType).levels Then
                    ' Beyond the top level a random level from 1 to levels is returned without
                    ' storing it, so the stored level and count stay as they are and later calls
                    ' keep drawing at random.
                    level = Int(Rnd(1) * QD(QType).levels) + 1
                    Return level

                Else
                    lastquest.LastQuestionNoCorrect = 0
                    lastquest.LastQuestionType = QType
                    lastquest.LastQuestionLevel = level
                    Return level

                End If
            Else
                ' Until StepsNo correct answers are reached, the same level is repeated.
                Return lastquest.LastQuestionLevel

            End If
        Else
            ' When the stored type differs, stepping restarts at level 1 and the count is cleared.
            level = 1
            lastquest.LastQuestionNoCorrect = 0
            lastquest.LastQuestionType = QType
            Return level
        End If


    End Function

    ''' <summary>
    ''' Centres up to five radio buttons on PanelMulti, estimating 12 pixels per character of the
    ''' longest option.
    ''' </summary>
    Sub populatemultichoice()
        Dim i, namelen

        For i = 1 To CurrentQuestion.NoofMultiChoiceAnswers
            If Len(CurrentQuestion.multichoice(i)) > namelen Then namelen = Len(CurrentQuestion.multichoice(i))
        Next
        ' Example: a 300-pixel panel and a longest option of 10 characters gives (300 - 120) / 2 =
        ' 90; a negative result is replaced by 10.
        Dim CellLeft = Int((Me.PanelMulti.Width - (namelen * 12)) / 2)
        If CellLeft < 1 Then CellLeft = 10

        ' All five buttons are hidden first, so buttons left over from a question with more
        ' options do not stay visible.
        Me.RadioButton5.Visible = False
        Me.RadioButton4.Visible = False
        Me.RadioButton3.Visible = False
        Me.RadioButton2.Visible = False
        Me.RadioButton1.Visible = False

        ' Buttons are stacked 30 pixels apart from the top; options past the fifth have no button
        ' and are not shown.
        For i = 1 To CurrentQuestion.NoofMultiChoiceAnswers
            Select Case i
                Case 1
                    Me.RadioButton1.Text = CurrentQuestion.multichoice(i)
                    Me.RadioButton1.Top = (i - 1) * 30
                    Me.RadioButton1.Left = CellLeft
                    Me.RadioButton1.Height = 30
                    Me.RadioButton1.Visible = True

                Case 2
                    Me.RadioButton2.Text = CurrentQuestion.multichoice(i)
                    Me.RadioButton2.Top = (i - 1) * 30
                    Me.RadioButton2.Left = CellLeft
                    Me.RadioButton2.Height = 30
                    Me.RadioButton2.Visible = True

                Case 3
                    Me.RadioButton3.Text = CurrentQuestion.multichoice(i)
                    Me.RadioButton3.Top = (i - 1) * 30
                    Me.RadioButton3.Left = CellLeft
                    Me.RadioButton3.Height = 30
                    Me.RadioButton3.Visible = True

                Case 4
                    Me.RadioButton4.Text = CurrentQuestion.multichoice(i)
                    Me.RadioButton4.Top = (i - 1) * 30
                    Me.RadioButton4.Left = CellLeft
                    Me.RadioButton4.Height = 30
                    Me.RadioButton4.Visible = True

                Case 5
                    Me.RadioButton5.Text = CurrentQuestion.multichoice(i)
                    Me.RadioButton5.Top = (i - 1) * 30
                    Me.RadioButton5.Left = CellLeft
                    Me.RadioButton5.Height = 30
                    Me.RadioButton5.Visible = True
            End Select
        Next
        Me.lblQuestion.Text = CurrentQuestion.text
    End Sub

    ''' <summary>
    ''' Lays out the current question (picture, prescription pad or multiple choice), then refreshes
    ''' the calculator button, question counter, score line and help button from DCoptions.
    ''' </summary>
    Sub DisplayQuestion()

#If DEBUG Then
#Else
        ' A Static local in an instance method keeps one value per form instance, so in release
        ' builds the nag dialog opens once for each quiz form, before the first question.
        Static st As Boolean = True
        If st = True Then
            Dim fNag As New FormNag
            fNag.ShowDialog()
            st = False
        End If
#End If
        Me.PanelMulti.Visible = False
        Me.LabelTabletDose.Visible = False
        Me.LabelTabletDrugName.Visible = False
        ' In mosaic mode the picture shows progress: frame MosaicBase * 6 + TotalScore, with a
        ' negative score treated as 0 and an index error keeping the previous image.
        If Mosaic = True Then
            Me.PictureBox1.Height = 224
            Me.LabelTabletDose.Visible = False
            Me.LabelTabletDrugName.Visible = False
            Dim s As Integer = Score.TotalScore
            If s < 0 Then s = 0
            Try
                Me.PictureBox1.Image = Me.ImageListArt.Images(MosaicBase * 6 + s)
            Catch
            End Try
        ElseIf HangMan = True Then
            Me.LabelTabletDose.Visible = False
            Me.LabelTabletDrugName.Visible = False
            Dim s As Integer = Score.NumberWrong
            If s < 0 Then s = 0

            Me.PictureBox1.Image = Me.ImageListHang.Images(s)

        Else
            ' A question picture path is tried as given, then through shortname; the file is
            ' copied into a new Bitmap so the file is released when the Using block disposes it.
            If CurrentQuestion.Picture <> "" Then
                Dim loc As String
                Try
                    loc = CurrentQuestion.Picture
                    Using pic As Image = Image.FromFile(loc)
                        Me.PictureBox1.Image = New Bitmap(pic)
                    End Using
                    ' On success the jump skips the bottle and system-picture choices below, and
                    ' the picture height is left as it was.
                    GoTo picdone
                Catch
                End Try
                Try
                    loc = CurrentQuestion.Picture
                    Using pic As Image = Image.FromFile(shortname(loc))
                        Me.PictureBox1.Image = New Bitmap(pic)
                    End Using
                    GoTo picdone
                Catch
                End Try
            End If

            ' The tablet-bottle view needs both the option and the question flag; its height of
            ' 240 leaves room for the dose and name labels.
            If DCoptions.Effect_ShowTabletInBottle = True And CurrentQuestion.QuestionEffect_DoseOnBottle = True Then
                Me.LabelTabletDose.Text = CurrentQuestion.DrugLabelDose
                Me.LabelTabletDrugName.Text = CurrentQuestion.DrugLabelName
                Me.PictureBox1.Image = myMenu.PictureBoxTabletBottle.Image
                Me.LabelTabletDose.Visible = True
                Me.LabelTabletDrugName.Visible = True
                Me.PictureBox1.Height = 240
            Else
                Me.PictureBox1.Height = 224
                Me.LabelTabletDose.Visible = False
                Me.LabelTabletDrugName.Visible = False
                Select Case CurrentQuestion.SystemPicture
                    Case Is < 1
                        ' A SystemPicture of -99 means the question carries its own Image; if that
                        ' fails, and for any other value below 1, the default menu picture is
                        ' used.
                        If CurrentQuestion.SystemPicture = -99 Then
                            Try
                                Me.PictureBox1.Image = CurrentQuestion.Image

                            Catch
                                Me.PictureBox1.Image = myMenu.PictureBox.Image
                            End Try

                        Else
                            Me.PictureBox1.Image = myMenu.PictureBox.Image
                        End If
                    Case Else
                        Me.PictureBox1.Image = myMenu.ImageList.Images(CurrentQuestion.SystemPicture)

                End Select

            End If
        End If
picdone:

        ' Multiple-choice questions jump past the prescription pad and the text-box focus, since
        ' the answer comes from a radio button.
        If CurrentQuestion.MultiChoiceOnly = True Then
            Me.PanelQuestion.Visible = True
            Me.PanelQuestion.Dock = DockStyle.Top
            Me.PanelMulti.Visible = True
            Me.PanelMulti.Dock = DockStyle.Fill
            Me.PanelMultichoice.Visible = True
            Me.PanelPrescriptionPad.Visible = False
            populatemultichoice()
            GoTo endit
        End If
        ' The pad needs the question flag and the option; its date is today as two-digit day,
        ' month and year separated by dots.
        If CurrentQuestion.QuestionEffect_Prescription_Pad = True And DCoptions.Effect_ShowPrescriptionPad = True And CurrentQuestion.MultiChoiceOnly = False Then
            Dim tdate = Now
            Me.LabelPadDate.Text = Format(tdate, "dd.MM.yy")
            Me.LabelPadDrugName.Text = CurrentQuestion.DrugName & " (" & CurrentQuestion.DrugForm & ")"
            Me.LabelPadDosage.Text = CurrentQuestion.DrugDose
            Me.LabelPadFrequency.Text = CurrentQuestion.PrescriptionInstructions
            Me.LabelPadRoute.Text = CurrentQuestion.Route
            Me.PanelPrescriptionPad.Visible = True
            Me.PanelPrescriptionPad.Dock = DockStyle.Top
            Me.PanelQuestion.Visible = True
            Me.PanelQuestion.Dock = DockStyle.Fill
            Me.PanelMulti.Visible = False
        Else
            Me.PanelQuestion.Dock = DockStyle.Fill
            Me.PanelPrescriptionPad.Visible = False
        End If
        Me.txtAnswer.Focus()
endit:
        If DCoptions.AllowCalculator = True Then
            Me.ButtonCalculator.Visible = True
        Else
            Me.ButtonCalculator.Visible = False
        End If
        ' Passed is cleared whenever passing is off, so the incorrect count below cannot be
        ' reduced by passes.
        If DCoptions.AllowPass = False Then Score.Passed = 0 'Make sure the passed value is zero if not allowed

        Try
            ' UBound throws when test was never filled, as with generated questions, so the catch
            ' falls back to a counter without a total.
            If UBound(test, 1) > 0 Then
                Me.GroupBox1.Text = "Question " & CStr(Score.TotalNumberofQuestions + 1) & " of " & CStr(UBound(test, 1))
            Else
                Me.GroupBox1.Text = "Question " & CStr(Score.TotalNumberofQuestions + 1)
            End If
        Catch
            Me.GroupBox1.Text = "Question " & CStr(Score.TotalNumberofQuestions + 1)
        End Try

        If DCoptions.Effect_ShowScorePad = True Then
            ' Incorrect is derived rather than stored: 10 questions with 2 passed and 6 correct
            ' show 2 incorrect.
            Dim Scoretext As String = "Correct: " & Score.TotalScore & _
             "  Incorrect: " & Score.TotalNumberofQuestions - Score.Passed - Score.TotalScore
            If DCoptions.AllowPass = True Then
                Scoretext &= "   Passed: " & Score.Passed
            Else
                Score.Passed = 0
            End If
            Me.LblScore.Text = Scoretext
        Else
            Me.LblScore.Text = ""
        End If
        ' The Show Me button appears only when the option allows it and the question has a help
        ' method; the help box is preloaded with method 1 for ShowHelpWindow.
        If DCoptions.AllowShowMe = True Then
            If CurrentQuestion.NoOfHelpMethods > 0 Then
                Me.ButtonShowMe.Visible = True
                Me.RichTextBoxHelp.Text = CurrentQuestion.Help(1)
            Else
                Me.RichTextBoxHelp.Text = ""
                Me.ButtonShowMe.Visible = False
            End If
        Else
            Me.RichTextBoxHelp.Text = ""
            Me.ButtonShowMe.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close, whether the test ended, a game ended or the user pressed Menu; the
    ''' order is results dialog, then log, then optional exit, then options restore.
    ''' </summary>
    Private Sub FormQuestionTemplate1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If DCoptions.OnCompletionShowResults = True Then
            Dim fr As New FormResults
            If HangMan = True Then
                ' Five or more wrong answers lose hangman, matching the check in GenerateQuestion;
                ' both outcomes show the same frame.
                If Score.NumberWrong < 5 Then
                    fr.message = "You beat the hang man... this time!"
                    fr.pic = Me.ImageListHang.Images(6)
                Else
                    fr.message = "The hang man got you this time!"
                    fr.pic = Me.ImageListHang.Images(6)
                End If
            Else
                fr.pic = Me.PictureBox1.Image
            End If

            ' The mosaic message comes after the hangman one and so replaces it if both games are
            ' on.
            If Mosaic = True Then
                If Score.TotalScore >= 5 Then
                    fr.message = "Congratulations! You completed the picture!"
                Else
                    fr.message = "You did not quite complete the picture"
                End If
            End If
            fr.ShowDialog()

        End If
        ' When the options form cleared the log file name, the one from load is used again before
        ' saving.
        If DCoptions.LogFileName = "" Then DCoptions.LogFileName = lastoptions.LogFileName 'carry over any changes made in option form
        ' Only sessions with at least one counted question are logged; ReDim Preserve grows
        ' CurrentLog by one slot and keeps earlier entries.
        If Score.TotalNumberofQuestions > 0 Then
            ReDim Preserve CurrentLog(UBound(CurrentLog, 1) + 1)
            CurrentLog(UBound(CurrentLog, 1)) = Score
            If DCoptions.LogFileName <> "" Then savelog(DCoptions.LogFileName, Score)

        End If

        ' Application.Exit ends the whole program here, so the options restore below is reached
        ' only when exit is not configured.
        If DCoptions.OnCompletionExit = True Then
            MsgBox("Goodbye!" & vbCrLf & "Drug Calculations is Closing", vbExclamation)
            Application.Exit()
        End If
        Try
            DCoptions = lastoptions ' not so watertight method of restoring options!
        Catch

        End Try
    End Sub

    Private Sub ButtonMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMenu.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Brings back a calculator started earlier by its process ID; AppActivate throws once that
    ''' process is gone, which leaves notfound set and starts a new calculator whose ID is kept.
    ''' </summary>
    Private Sub ButtonCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalculator.Click
        Dim notfound As Boolean = True
        Try
            If CalcProcID > 0 Then
                AppActivate(CalcProcID)
                notfound = False
            End If
        Catch
        End Try
        Try
            If notfound = True Then CalcProcID = Shell("CALC.EXE", 1)
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Each tick replaces the question with a congratulation; on the first tick one picture is
    ''' shown, and on the sixteenth everything is hidden, the timer stops and the next question is
    ''' generated.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.LabelTabletDose.Visible = False
        Me.LabelTabletDrugName.Visible = False
        Me.PanelMulti.Visible = False
        Me.PanelPrescriptionPad.Visible = False
        Me.lblQuestion.Text = "Congratulations!" & vbCrLf & "You answered correctly!"


        timerinterval += 1
        If timerinterval = 1 Then
            ' The roll gives 1 to 6, and a roll of 2 falls to Case Else.
            Select Case CInt(Int(Rnd(1) * 6) + 1)
                Case 1
                    Me.PictureBox2.Visible = True
                Case 3
                    Me.PictureBox4.Visible = True
                Case 4
                    Me.PictureBox5.Visible = True
                Case 5
                    Me.PictureBox7.Visible = True
                Case 6
                    Me.PictureBox6.Visible = True
                Case 7
                    Me.PictureBox8.Visible = True
                Case 8
                    Me.PictureBox9.Visible = True
                Case 10
                    Me.PictureBox10.Visible = True
                Case Else
                    Me.PictureBox11.Visible = True

            End Select
        End If
        If timerinterval > 15 Then

            Me.PictureBox7.Visible = False
            Me.PictureBox2.Visible = False
            Me.PictureBox3.Visible = False
            Me.PictureBox4.Visible = False
            Me.PictureBox5.Visible = False
            Me.PictureBox6.Visible = False
            Me.PictureBox8.Visible = False
            Me.PictureBox9.Visible = False
            Me.PictureBox10.Visible = False
            Me.PictureBox11.Visible = False
            timerinterval = 0
            Timer1.Enabled = False
            GenerateQuestion()
        End If
    End Sub
    ''' <summary>
    ''' Feeds the chosen option text into txtAnswer so checkanswer scores it exactly like typed
    ''' text.
    ''' </summary>
    Private Sub SelectMultichoice(ByVal a)
        ' Under Mono a radio button is checked when the mouse goes down on it (it takes the focus) and
        ' again by the click; only the click counts, or a wrong answer's prompt opens mid-click.
        If Control.MouseButtons <> MouseButtons.None Then Return
        txtAnswer.Text = a
        checkanswer()
    End Sub

    ''' <summary>
    ''' Each button is unchecked at once so it can be chosen again on a later question; the
    ''' resulting CheckedChanged event sees Checked False and does nothing.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            Me.RadioButton3.Checked = False
            SelectMultichoice(RadioButton3.Text)
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            Me.RadioButton4.Checked = False
            SelectMultichoice(RadioButton4.Text)
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then
            Me.RadioButton5.Checked = False
            SelectMultichoice(RadioButton5.Text)
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            Me.RadioButton2.Checked = False
            SelectMultichoice(RadioButton2.Text)
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            Me.RadioButton1.Checked = False
            SelectMultichoice(RadioButton1.Text)
        End If
    End Sub

    Private Sub PanelMultichoice_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelMultichoice.Paint

    End Sub

    ''' <summary>
    ''' After the options dialog the menus may need hiding again, and the current question is
    ''' redrawn so changed options such as calculator or score pad take effect.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim fTD As Object = New FormTestOptions
        fTD.showdialog()
        If DCoptions.HideOptions = True Then hideoptions()
        DisplayQuestion()
    End Sub

    Private Sub txtAnswer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnswer.TextChanged

    End Sub

    Private Sub txtAnswer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnswer.KeyPress
        ' Character code 13 is Enter, which submits the answer like the Check button.
        If Asc(e.KeyChar) = 13 Then checkanswer()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        showoptions(4)
    End Sub
    ''' <summary>
    ''' Sets the shared optiontab before the dialog opens; this overload with a tab number shares
    ''' its name with the parameterless showoptions.
    ''' </summary>
    Private Sub showoptions(ByVal x)

        optiontab = x
        Dim fTD As Object = New FormTestOptions
        fTD.showdialog()

    End Sub

    Private Sub MenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        showoptions(1)

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        showoptions(2)
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        showoptions(5)
    End Sub
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Call Windows.Forms.Help.ShowHelp(Me, "DrugCalcs.chm", HelpNavigator.KeywordIndex, "Taking a Test")
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        showoptions(3)
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        showoptions(7)
    End Sub



    ''' <summary>
    ''' Scores the answer in txtAnswer. A question with text answers (abbreviations, clock times,
    ''' saved tests) is right when the answer matches one of them, ignoring case and outer spaces.
    ''' Otherwise a number is right when it equals the numeric answer, so for 2.35 the answers
    ''' 2.35 and 2.350 are right and 2.349 and 2.4 are wrong.
    ''' An empty answer counts as passed when passing is allowed; it then goes the same way as a
    ''' wrong answer, which shows the correct one.
    ''' </summary>
    Private Sub checkanswer()
        ' While the celebration runs the question has been scored already.
        If Timer1.Enabled = True Then Return
        ' Outer spaces are removed before both text and numeric comparison, and the trimmed text
        ' is what gets recorded.
        Dim given As String = Trim(txtAnswer.Text)
        Dim correct As String = CStr(CurrentQuestion.answer)
        Dim ok As Boolean = False
        Dim i As Integer
        ' With text answers, the first listed answer is the one reported as correct.
        If CurrentQuestion.NoOfAnswers > 0 Then
            correct = CurrentQuestion.answers(1)
            For i = 1 To CurrentQuestion.NoOfAnswers
                If UCase(given) = UCase(Trim(CurrentQuestion.answers(i))) Then ok = True
            Next
        ElseIf IsAnswerANumber(given) Then
            ' The tolerance absorbs binary noise such as 0.30000000000000004.
            Dim tol As Double = 0.000000001 * System.Math.Max(1, System.Math.Abs(CurrentQuestion.answer))
            ok = System.Math.Abs(CDbl(given) - CurrentQuestion.answer) <= tol
        End If

        ' The four score lists each keep their own count, so they are always filled together.
        Score.Question(0) = CurrentQuestion.text
        Score.Answer(0) = given
        Score.CorrectAnswer(0) = correct
        Score.Correct(0) = CStr(ok)
        ' lastanswer lets GenerateQuestion avoid repeating this answer in the next question.
        lastanswer = CStr(CurrentQuestion.answer)

        If ok = True Then
            Score.TotalScore += 1
            ' The correct count feeds steptest's advance to the next level.
            lastquest.LastQuestionNoCorrect += 1
            ' The sixth frame of a mosaic is the finished picture, which ends the game.
            If Mosaic = True And Score.TotalScore >= 5 Then
                Me.PictureBox1.Image = Me.ImageListArt.Images(MosaicBase * 6 + 5)
                Me.Close()
                Return
            End If
            ' With the animation, the next question comes from Timer1_Tick; the Timer1.Enabled
            ' guard at the top stops a second scoring meanwhile.
            If DCoptions.Effect_ShowAnimationOnCorrect = True Then Timer1.Enabled = True Else GenerateQuestion()
            Return
        End If

        ' Text that is neither a listed answer nor a number, including an empty answer, arrives
        ' here as wrong.
        If given = "" And DCoptions.AllowPass = True Then Score.Passed += 1
        ' IncorrectQ is shared with FormIncorrect, which reads the two answers and may change
        ' ShowHelp.
        IncorrectQ.yourAnswer = given
        IncorrectQ.actualAnswer = correct
        IncorrectQ.ShowHelp = False
        If DCoptions.PromptForAnswerIfWrong = True Then
            ' FormIncorrect offers the solution when there is one to show; its Yes sets ShowHelp.
            IncorrectQ.ShowHelp = DCoptions.AllowShowMe And CurrentQuestion.NoOfHelpMethods > 0
            Dim fi As New FormIncorrect
            fi.ShowDialog()
        End If
        ' Help opens when the user asked for it or the option forces it, but only if the question
        ' has a method; ButtonClose_Click then generates the next question.
        If (IncorrectQ.ShowHelp = True Or DCoptions.TestShowHelpOnIncorrect = True) And CurrentQuestion.NoOfHelpMethods > 0 Then
            Me.RichTextBoxHelp.Text = CurrentQuestion.help(1)
            ShowHelpWindow()
        Else
            GenerateQuestion()
        End If
    End Sub

    ''' <summary>
    ''' Shows the worked solution; the question is not scored, and Close moves on.
    ''' </summary>
    Private Sub ButtonShowMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Help text was already loaded with method 1 by DisplayQuestion, so only the panels need
        ' switching.
        ShowHelpWindow()
    End Sub
End Class
