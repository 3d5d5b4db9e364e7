Imports System.IO
Imports System.Reflection

''' <summary>Drives the program's modal dialogs from inside their own message loop.</summary>
Friend Module Dialogs
    ' Once a form of type T is open, runs act on it, then closes it if act left it open. Asserts
    ' belong after the dialog returns: act only records what it sees.
    Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        Dim tick As New Timer With {.Interval = 50}
        AddHandler tick.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      If TypeOf f Is T AndAlso f.Visible Then
                                          tick.Stop()
                                          Try
                                              act(DirectCast(f, T))
                                          Catch
                                          End Try
                                          If f.Visible Then f.Close()
                                          Exit Sub
                                      End If
                                  Next
                              End Sub
        tick.Start()
    End Sub

    ' Answers the next file dialog with path, as a person types it and presses Open or Save (Mono's
    ' file dialog form: an empty file-name box and those buttons); Nothing presses Cancel.
    Sub ChooseFile(ByVal path As String)
        Dim tick As New Timer With {.Interval = 50}
        AddHandler tick.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      If f.GetType().Name = "DialogForm" Then
                                          tick.Stop()
                                          If path Is Nothing Then
                                              f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                                              Exit Sub
                                          End If
                                          f.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = path
                                          f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" Or b.Text = "Save").PerformClick()
                                          Exit Sub
                                      End If
                                  Next
                              End Sub
        tick.Start()
    End Sub

    ' Closes each message box the program shows, keeping its text in boxes, until the returned
    ' timer is disposed.
    Function CloseMessageBoxes(ByVal boxes As List(Of String)) As Timer
        Dim tick As New Timer With {.Interval = 50}
        AddHandler tick.Tick, Sub()
                                  For Each box As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                      If box.GetType().Name = "MessageBoxForm" Then
                                          boxes.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                          box.Close()
                                      End If
                                  Next
                              End Sub
        tick.Start()
        Return tick
    End Function

    ' Calls a member of the program that is not public.
    Function Run(ByVal o As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(o, args)
    End Function
End Module

' A class the program does not save; it notes when a formatter builds it.
<Serializable>
Public Class Stranger
    Public Shared Built As Boolean
    <Runtime.Serialization.OnDeserialized>
    Private Sub Done(ByVal c As Runtime.Serialization.StreamingContext)
        Built = True
    End Sub
End Class

Public Class SavedTestTests
    Private Function NewSplash() As SplashScreen
        Dim s As New SplashScreen
        s.HeadingText = "Ward test" : s.ButtonText = "Start"
        s.ButtonFont = FontFamily.GenericSansSerif.Name : s.HeadingFont = s.ButtonFont : s.InstructionsFont = s.ButtonFont : s.LoginFont = s.ButtonFont
        s.ButtonFontSize = 10 : s.HeadingFontSize = 14 : s.InstructionsFontSize = 10 : s.LoginFontSize = 10
        s(1) = "Name" : s(2) = "Number"
        Return s
    End Function

    ' Writes a three-question test with SaveTest, as the creator saves one.
    Private Sub MakeTest(ByVal path As String, ByVal splash As SplashScreen, Optional ByVal games As Boolean = True)
        Dim qt As New questtypeEx
        qt.AllowGames = games
        qt.ShortDescription = "Ward test " & IO.Path.GetFileNameWithoutExtension(path)
        Dim test(3) As question
        For i As Integer = 1 To 3
            test(i) = New question
            test(i).text = "Question " & i
            test(i).answer = i
        Next
        ' The test's own options: no celebration, prompt or results window between questions.
        Dim ops As New Options
        ops.LogFileName = ""
        ops.Effect_ShowAnimationOnCorrect = False
        ops.PromptForAnswerIfWrong = False
        ops.OnCompletionShowResults = False
        SaveTest(path, ops, splash, qt, test)
    End Sub

    ' Lists a test file the way the menu list does and returns what the menu's loader gives.
    Private Function LoadFromMenu(ByVal path As String) As Boolean
        Dim keptType As Integer = QType
        ReDim Preserve QD(10)
        QD(10) = New questtypeEx
        QD(10).FileName = path
        QType = 10
        Try
            Return CBool(Run(myMenu, "loadpredefinedtest"))
        Finally
            QType = keptType
            ReDim Preserve QD(9)
            File.Delete(path)
        End Try
    End Function

    ' Answers the question form's questions in turn, recording each question it shows.
    Private Sub AnswerQuestions(ByVal shown As List(Of String), ByVal ParamArray answers() As String)
        WhenShown(Of FormQuestionTemplate1)(Sub(f)
                                                For Each a As String In answers
                                                    shown.Add(f.lblQuestion.Text)
                                                    f.txtAnswer.Text = a
                                                    f.ButtonCheckAnswer.PerformClick()
                                                Next
                                            End Sub)
    End Sub

    Private Function Questions(ByVal s As scorepad) As String
        Return s.Question(1) & "|" & s.Question(2) & "|" & s.Question(3)
    End Function

    <Fact>
    Public Sub SavedTestRunsFromOpenTestWithItsLogin()
        Dim splash As SplashScreen = NewSplash()
        splash.LoginRequired = True
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "open9.dct")
        MakeTest(path, splash)
        Dim shown As New List(Of String)
        ChooseFile(path)
        WhenShown(Of FormLogin)(Sub(f)
                                    f.TextBoxLogin1.Text = "Ann"
                                    f.TextBoxLogin2.Text = "42"
                                    f.ButtonLogin.PerformClick()
                                End Sub)
        AnswerQuestions(shown, "1", "5", "3")
        If QD(1) Is Nothing Then InitialiseProgram()
        Dim before As Integer = UBound(CurrentLog)
        myMenu.Show()
        Try
            Run(myMenu, "MenuItem49_Click", Nothing, EventArgs.Empty)
        Finally
            File.Delete(path)
            myMenu.Hide()
        End Try
        Assert.Equal("Question 1|Question 2|Question 3", String.Join("|", shown))
        Assert.Equal(before + 1, UBound(CurrentLog))
        Dim s As scorepad = CurrentLog(UBound(CurrentLog))
        Assert.Equal("Question 1|Question 2|Question 3", Questions(s))
        Assert.Equal("Ward test open9|2|False", s.TestName & "|" & s.TotalScore & "|" & s.Correct(2))
        Assert.Equal("Name|Ann|Number|42", s.LoginField1 & "|" & s.LoginText1 & "|" & s.LoginField2 & "|" & s.LoginText2)
    End Sub

    <Fact>
    Public Sub SavedTestInProgramFolderRunsFromTheMenuList()
        If QD(1) Is Nothing Then InitialiseProgram()
        ' No splash or login: the test must still start with its own new score.
        Dim path As String = IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "listed9.dct")
        MakeTest(path, NewSplash())
        Dim previous As New scorepad
        previous.Question(1) = "An earlier test's question"
        Score = previous
        Dim shown As New List(Of String)
        Dim listed As Boolean
        myMenu.Show()
        Try
            Run(myMenu, "RefreshList")
            listed = myMenu.ListBox1.Items.Contains("Ward test listed9")
            If listed Then
                lastMenuItemSelected = -1
                myMenu.ListBox1.SelectedItem = "Ward test listed9"
                AnswerQuestions(shown, "1", "2", "3")
                myMenu.ButtonTakeTest.PerformClick()
            End If
        Finally
            File.Delete(path)
            Run(myMenu, "RefreshList")
            ' A built-in type again, so the menu's picture timer does not look for the deleted test.
            myMenu.ListBox1.SelectedIndex = 0
            myMenu.Hide()
        End Try
        Assert.True(listed)
        Assert.Equal("Question 1|Question 2|Question 3", String.Join("|", shown))
        Dim s As scorepad = CurrentLog(UBound(CurrentLog))
        Assert.NotSame(previous, s)
        Assert.Equal("Question 1|Question 2|Question 3|3|3", Questions(s) & "|" & s.TotalNumberofQuestions & "|" & s.TotalScore)
    End Sub

    ' Open test refuses a file holding an object of another class, without building it.
    <Fact>
    Public Sub TestFileHoldingAnotherClassIsRefused()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "stranger9.dct")
        Using fs As FileStream = File.Create(path)
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(fs, New Stranger)
        End Using
        Stranger.Built = False
        Dim boxes As New List(Of String)
        If QD(1) Is Nothing Then InitialiseProgram()
        ChooseFile(path)
        Dim tick As Timer = CloseMessageBoxes(boxes)
        Try
            Run(myMenu, "MenuItem49_Click", Nothing, EventArgs.Empty)
        Finally
            tick.Dispose()
            File.Delete(path)
        End Try
        Assert.False(Stranger.Built)
        Assert.Single(boxes)
        Assert.StartsWith("Main Compilation: I am sorry I could not load the test", boxes(0))
    End Sub

    <Fact>
    Public Sub TestWithoutGamesHidesAndClearsTheGameChoices()
        If QD(1) Is Nothing Then InitialiseProgram()
        DCoptions.Games = True
        Dim path As String = IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "nogames9.dct")
        MakeTest(path, NewSplash(), False)
        myMenu.Show()
        Try
            Run(myMenu, "RefreshList")
            lastMenuItemSelected = -1
            myMenu.ListBox1.SelectedIndex = 0
            myMenu.CheckBoxHang.Checked = True
            myMenu.ListBox1.SelectedItem = "Ward test nogames9"
            Assert.False(HangMan)
            Assert.False(myMenu.CheckBoxMakeAPicture.Visible)
            ' A type that allows games shows the choices again.
            myMenu.ListBox1.SelectedIndex = 0
            Assert.True(myMenu.CheckBoxHang.Visible)
        Finally
            File.Delete(path)
            Run(myMenu, "RefreshList")
            myMenu.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub RequiredLoginLeftEmptyIsRefused()
        ' The login is on the splash screen and required; with completion not enforced, the start
        ' button closes the splash, and the menu then refuses to run the test.
        Dim splash As SplashScreen = NewSplash()
        splash.ShowSplash = True : splash.LoginShowOnSplash = True : splash.LoginRequired = True
        Dim path As String = IO.Path.GetTempFileName()
        MakeTest(path, splash)
        WhenShown(Of FormSplash)(Sub(f)
                                     f.TextBoxLogin1.Text = "Ann"
                                     f.SplashButton.PerformClick()
                                 End Sub)
        Assert.False(LoadFromMenu(path))
        ' The entries made are still kept with the score.
        Assert.Equal("Name|Ann", Score.LoginField1 & "|" & Score.LoginText1)
    End Sub
End Class
