Imports System.IO
Imports System.Reflection
Imports System.Drawing.Printing

Public Class LogTests
    ' A scorepad as a finished test leaves it: question, mark, given and correct answer per question.
    Private Function Finished(ByVal name As String, ByVal correct As Integer, ByVal ParamArray questions() As String) As scorepad
        ' Questions are numbered from 1, and the first correct of them are marked right. For
        ' example, Finished("x", 1, "q1", "q2") gives Correct(1) True and Correct(2) False,
        ' answers a1 and a2, correct answers c1 and c2, and a total of 1.
        Dim s As New scorepad
        s.TestName = name
        ' A fixed time lets the results text be checked for its short time string.
        s.dateandtime = New Date(2024, 3, 5, 14, 35, 0)
        For i As Integer = 1 To questions.Length
            s.Question(i) = questions(i - 1)
            s.Correct(i) = (i <= correct)
            s(i) = "a" & i
            s.CorrectAnswer(i) = "c" & i
        Next
        s.TotalScore = correct
        Return s
    End Function

    <Fact>
    Public Sub ResultsShowEachFinishedTestInSummaryAndDetail()
        Dim tablets As scorepad = Finished("Tablet Dosages", 1, "Give 2 tablets?", "How many ml?")
        tablets.LoginField1 = "Name" : tablets.LoginText1 = "Ann"
        ' The session log is global, so it is kept here and put back in the Finally block.
        Dim kept() As scorepad = CurrentLog
        ' Logs are counted from index 1, so index 0 is left empty.
        CurrentLog = New scorepad() {Nothing, tablets, Finished("Drop Rates", 1, "Drops per minute?")}
        Dim sessions, totals, detail, text, oneDetail, oneLogin As String
        ' The menu's Results item opens the window on this session's log.
        WhenShown(Of FormLogResults)(Sub(f)
                                         Dim v As ListView = f.ListViewSession
                                         ' Row 0 holds the totals and rows 1 and 2 one session
                                         ' each, with name, right and wrong in subitems 2 to 4.
                                         ' The tablet test scored 1 of 2, giving "1|1", and the
                                         ' totals are 1 + 1 = 2 right and 1 wrong.
                                         sessions = v.Items(1).SubItems(2).Text & "|" & v.Items(1).SubItems(3).Text & "|" & v.Items(1).SubItems(4).Text & "|" & v.Items(2).SubItems(2).Text
                                         totals = v.Items(0).SubItems(3).Text & "|" & v.Items(0).SubItems(4).Text
                                         ' Before a session is picked, the detail list holds every
                                         ' question in the log, 2 + 1 = 3, with the drop-rate
                                         ' question last.
                                         detail = f.ListView1.Items.Count & "|" & f.ListView1.Items(2).SubItems(2).Text & "|" & f.ListView1.Items(2).SubItems(4).Text
                                         text = f.RichTextBoxTest.Text
                                         ' Selecting a session narrows the detail to its 2
                                         ' questions and the text to that session, so "Drops" no
                                         ' longer appears.
                                         v.Items(1).Selected = True
                                         oneDetail = f.ListView1.Items.Count & "|" & f.RichTextBoxTest.Text.Contains("Drops")
                                         oneLogin = f.LabelTextLog1.Text & "|" & f.PanelSummaryResults.Visible & "|" & f.Panel2.Width
                                     End Sub)
        Try
            ' The handler is invoked by name, as the menu would run it; the Finally restores the
            ' log even if it fails.
            Run(myMenu, "MenuItem28_Click", Nothing, EventArgs.Empty)
        Finally
            CurrentLog = kept
        End Try
        Assert.Equal("Tablet Dosages|1|1|Drop Rates", sessions)
        Assert.Equal("2|1", totals)
        Assert.Equal("3|Drops per minute?|a1", detail)
        Assert.Contains("1. Give 2 tablets? - a1 (c1)", text)
        Assert.Contains("1. Drops per minute? - a1 (c1)", text)
        ' Each session's header gives its own percentage.
        Assert.Contains("Total Correct: 1 / 2 (50%)", text)
        Assert.Contains(New Date(2024, 3, 5, 14, 35, 0).ToShortTimeString, text)
        ' Only the first test had a login, so its details are reported once.
        Assert.Equal(1, text.Split(New String() {"User details"}, StringSplitOptions.None).Length - 1)
        Assert.Equal("2|False", oneDetail)
        Assert.Equal("Ann|True|200", oneLogin)
    End Sub

    <Fact>
    Public Sub SavedLogOpensAgain()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "saved9.log")
        ' Deleted first so a file left by an earlier run cannot satisfy the assertions.
        File.Delete(path)
        Dim log() As scorepad = {Nothing, Finished("Tablet Dosages", 2, "Give 2 tablets?", "How many ml?"), Finished("Drop Rates", 0, "Drops per minute?")}
        log(2).LoginField1 = "Name" : log(2).LoginText1 = "Ann"
        Dim today As New FormLogResults
        today.log = log
        today.Show()
        ' The path is handed to ChooseFile before the save handler runs; the cancel test passes
        ' Nothing instead and expects no file.
        ChooseFile(path)
        Run(today, "MenuItem4_Click", Nothing, EventArgs.Empty)
        today.Close()
        ' A later session with no results of its own opens the saved log, then returns to today's.
        Dim f As New FormLogResults
        ' A log holding only index 0 has no sessions of its own.
        f.log = New scorepad(0) {}
        f.Show()
        Try
            ChooseFile(path)
            Run(f, "MenuItem2_Click", Nothing, EventArgs.Empty)
            ' Three rows: the totals row and the two saved sessions.
            Assert.Equal(3, f.ListViewSession.Items.Count)
            Assert.Equal("Tablet Dosages|2|0", f.ListViewSession.Items(1).SubItems(2).Text & "|" & f.ListViewSession.Items(1).SubItems(3).Text & "|" & f.ListViewSession.Items(1).SubItems(4).Text)
            Assert.Equal("Drop Rates", f.ListViewSession.Items(2).SubItems(2).Text)
            Assert.Contains("2. How many ml? - a2 (c2)", f.RichTextBoxTest.Text)
            Assert.Contains("User details: Name: Ann", f.RichTextBoxTest.Text)
            ' Going back to the window's own empty log leaves no rows at all, not even a totals
            ' row.
            Run(f, "MenuItem6_Click", Nothing, EventArgs.Empty)
            Assert.Equal(0, f.ListViewSession.Items.Count)
        Finally
            f.Close()
            File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub CancelledSaveAsSavesNothing()
        Dim kept As String = DCoptions.LogFileName
        ' The log name points into the temp folder so the check cannot touch the configured file,
        ' and the old name is restored afterwards.
        DCoptions.LogFileName = IO.Path.Combine(IO.Path.GetTempPath(), "cancel9.log")
        File.Delete(DCoptions.LogFileName)
        Dim f As New FormLogResults
        f.log = New scorepad() {Nothing, Finished("Drop Rates", 1, "Drops per minute?")}
        f.Show()
        Try
            ChooseFile(Nothing)
            Run(f, "MenuItem4_Click", Nothing, EventArgs.Empty)
            Assert.False(File.Exists(DCoptions.LogFileName))
        Finally
            f.Close()
            File.Delete(DCoptions.LogFileName)
            DCoptions.LogFileName = kept
        End Try
    End Sub

    ' Raises the document's print events as a print controller does, one page-sized bitmap per page,
    ' and returns the page count. (Mono's PreviewPrintController refuses to start without an
    ' installed printer, so the pages are drawn here the way it would draw them.)
    Private Function PrintPages(ByVal doc As PrintDocument) As Integer
        ' OnBeginPrint, OnPrintPage and OnEndPrint are protected, so they are called by
        ' reflection; each raises the event the form's handlers listen to.
        Dim raise = Sub(name As String, e As EventArgs) GetType(PrintDocument).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(doc, New Object() {e})
        raise("OnBeginPrint", New PrintEventArgs)
        Dim pages As Integer
        Dim more As Boolean = True
        ' The 50-page cap stops the loop if a handler keeps setting HasMorePages.
        Do While more And pages < 50
            Using page As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(page)
                ' The margin bounds sit 100 inside each edge of the page: 850 - 200 = 650 wide and
                ' 1100 - 200 = 900 high.
                Dim e As New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), New PageSettings)
                raise("OnPrintPage", e)
                more = e.HasMorePages
            End Using
            pages += 1
        Loop
        raise("OnEndPrint", New PrintEventArgs)
        Return pages
    End Function

    <Fact>
    Public Sub PrintingProducesThePages()
        ' 150 questions, 100 of them marked right, make text long enough to need more than one
        ' page.
        Dim questions(149) As String
        For i As Integer = 0 To 149
            questions(i) = "What is the dose for patient " & i & "?"
        Next
        Dim f As New FormLogResults
        f.log = New scorepad() {Nothing, Finished("Fluid Dosages", 100, questions)}
        f.Show()
        Try
            Dim first As Integer = PrintPages(f.PrintDocument1)
            Assert.InRange(first, 2, 10)
            ' Every job starts again from the first character.
            Assert.Equal(first, PrintPages(f.PrintDocument1))
        Finally
            f.Close()
        End Try
    End Sub
End Class
