Imports System.IO
Imports System.Reflection

Public Class CreatorTests
    ''' <summary>
    ''' The helpers look up only private instance members, because the handlers and the cq fields
    ''' they reach are not public.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' The start fills the nine built-in types the creator lists; trials run unregistered.
    Private Shared Function NewCreator() As FormTestCreator
        ' The start fills QD and the options the creator reads. A fresh Registration then replaces
        ' whatever was loaded, and the tests below rely on it reading as unregistered.
        InitialiseProgram()
        Registered = New Registration
        Dim f As New FormTestCreator
        f.Show()
        ' Lets the form finish the messages its showing queued before a test starts driving it.
        Application.DoEvents()
        Return f
    End Function

    ' Calls one of the form's private handlers or routines.
    Private Shared Sub Run(ByVal f As Object, ByVal name As String, Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing)
        ' A routine with no parameters is invoked bare; a handler gets sender and e.
        Dim m As MethodInfo = f.GetType().GetMethod(name, Hidden)
        If m.GetParameters().Length = 0 Then m.Invoke(f, Nothing) : Return
        ' EventArgs.Empty is filled in only when the second parameter is exactly EventArgs.
        ' Handlers taking a derived type get Nothing unless the caller passes one.
        If e Is Nothing AndAlso m.GetParameters()(1).ParameterType Is GetType(EventArgs) Then e = EventArgs.Empty
        m.Invoke(f, New Object() {sender, e})
    End Sub

    Private Shared Function Field(ByVal f As Object, ByVal name As String) As Object
        Return f.GetType().GetField(name, Hidden).GetValue(f)
    End Function

    ' Runs act while a timer answers the first modal form of type T it opens; returns how many were answered.
    Private Shared Function Answering(Of T As Form)(ByVal act As Action, ByVal answer As Action(Of T)) As Integer
        ' At most one form is answered per call: seen stops the tick from answering a second one,
        ' or the same one again while it closes.
        Dim seen As Integer = 0
        ' A Windows Forms timer ticks on the UI thread, so its ticks keep arriving through the
        ' modal loop of a dialog that act opened and is blocked on.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                ' The open forms are copied first because answer may close a form
                                ' and change the collection mid loop.
                                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                    ' Only a visible form counts, so a dialog still being built is
                                    ' left for a later tick.
                                    If seen = 0 AndAlso TypeOf frm Is T AndAlso frm.Visible Then
                                        seen += 1
                                        answer(DirectCast(frm, T))
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            act()
        Finally
            ' The timer is disposed even when act throws, so it cannot answer a dialog in a later
            ' test. A returned 0 means no dialog appeared.
            tm.Dispose()
        End Try
        Return seen
    End Function

    Private Shared Sub WriteQuestion(ByVal f As FormTestCreator, ByVal text As String, ParamArray options() As String)
        ' Clearing first keeps the previous question's text, options and answers out of the new
        ' one.
        Run(f, "ButtonClearAll_Click")
        f.TextBoxQuestion.Text = text
        ' Options are added in the order given, so the first lands at index 0 of the list and,
        ' once loaded, at answers(1).
        For Each o As String In options
            f.TextBoxMulti.Text = o
            Run(f, "ButtonAddMulti_Click")
        Next
    End Sub

    Private Shared Sub Answer(ByVal f As FormTestCreator, ByVal a As String)
        f.TextBoxAnswer.Text = a
        Run(f, "ButtonAddAnswer_Click")
    End Sub

    ' A multiple-choice question whose first option becomes the answer through the link.
    Private Shared Sub AddChoiceQuestion(ByVal f As FormTestCreator)
        WriteQuestion(f, "What does bd mean?", "twice a day", "three times a day", "once a day")
        ' Selecting the first option before the link makes "twice a day" the answer, as the loaded
        ' test checks.
        f.ListViewMulti.Items(0).Selected = True
        Run(f, "LinkLabelMakeMultiAnswer_LinkClicked")
        f.TextBoxHelp.Text = "bd stands for bis die."
        Run(f, "ButtonAddQuestion_Click")
    End Sub

    Private Shared Sub AddPadQuestion(ByVal f As FormTestCreator)
        WriteQuestion(f, "Give 500 mg from 250 mg capsules. How many capsules?")
        Answer(f, "2")
        ' These pad and bottle fields come back after loading as DrugName,
        ' QuestionEffect_DoseOnBottle and a checked RadioButton1.
        f.CheckBoxShowPad.Checked = True
        f.TextBoxPadDrug.Text = "Amoxicillin"
        f.TextBoxPadDose.Text = "500 mg"
        f.RadioButton1.Checked = True
        f.TextBoxBottleName.Text = "Amoxicillin 250 mg"
        Run(f, "ButtonAddQuestion_Click")
    End Sub

    Private Shared Sub Drop(ByVal f As FormTestCreator, ByVal dragged As Integer, ByVal onto As Integer)
        ' The drop point sits 5 pixels into the target row at half its height. It is turned into
        ' screen coordinates, which is what DragEventArgs carries.
        Dim target As Rectangle = f.ListViewTest.Items(onto).Bounds
        Dim p As Point = f.ListViewTest.PointToScreen(New Point(target.X + 5, target.Y + target.Height \ 2))
        ' The dragged item travels under the ListViewItem type name, and the drop handler is
        ' called directly, with no real drag.
        Dim data As New DataObject("System.Windows.Forms.ListViewItem", f.ListViewTest.Items(dragged))
        Run(f, "ListViewDragDrop", f.ListViewTest, New DragEventArgs(data, 0, p.X, p.Y, DragDropEffects.Move, DragDropEffects.Move))
    End Sub

    <Fact>
    Public Sub BuiltTestSavesAndOpensWithTheSameQuestionsOptionsAndSplash()
        Dim f As FormTestCreator = NewCreator()
        ' generate, then give it an answer of our own
        f.TreeViewGenerate.SelectedNode = f.TreeViewGenerate.Nodes(3)
        Run(f, "ButtonGenerateQuestion_Click")
        Assert.Contains("body mass index", f.TextBoxQuestion.Text)
        f.ListViewAnswer.Items.Clear()
        Answer(f, "22.9")
        Run(f, "ButtonAddQuestion_Click")
        f.TabControlGenerateQuestion.SelectedTab = f.TabPageTestQuestions
        Application.DoEvents()
        WriteQuestion(f, "Delete me")
        Answer(f, "1")
        Run(f, "ButtonAddQuestion_Click")
        AddChoiceQuestion(f)
        AddPadQuestion(f)
        ' The four are BMI, "Delete me", the choice question and the pad question.
        Assert.Equal("4 Questions", f.LabelTestName.Text)
        ' edit the first, delete the second
        f.ListViewTest.Items(0).Selected = True
        Assert.Equal("22.9", f.ListViewAnswer.Items(0).Text)
        f.TextBoxQuestion.Text = "Edited BMI question"
        Run(f, "ButtonEditQuestion_Click")
        ' Row 1 is "Delete me", so BMI, choice and pad remain.
        f.ListViewTest.Items(1).Selected = True
        Run(f, "ButtonTestDeleteQuestion_Click")
        Assert.Equal("3 Questions", f.LabelTestName.Text)
        ' a drop on itself moves nothing; the last question dropped on the first moves in front of it
        Drop(f, 1, 1)
        Assert.Equal("Q.2", f.ListViewTest.Items(1).Text)
        Drop(f, 2, 0)

        ' splash, login, options and test properties
        f.CheckBoxShowSplash.Checked = True
        f.TextBoxSplashHeading.Text = "Ward 7 test"
        f.TextBoxSplashButton.Text = "Begin"
        For Each prompt As String In New String() {"Name", "Ward"}
            f.TextBoxPrompt.Text = prompt
            Run(f, "ButtonAddPrompt_Click")
        Next
        f.CheckBoxCalculator.Checked = False
        f.RadioButtonGoStraight.Checked = True
        f.TextBoxTypeTestName.Text = "Ward 7 drug test"
        f.TextBox1.Text = "A. Tutor"

        ' Saving is gated behind registration, so the test saves as the menu does after the gate.
        Dim path As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "creator-test.dct")
        ' saveall gathers the controls into the cq fields that SaveTest then writes out.
        Run(f, "saveall")
        SaveTest(path, Field(f, "cqOptions"), Field(f, "cqSplash"), Field(f, "cqQuestionType"), Field(f, "cqTest"))
        f.Dispose()

        Dim o As Options = Nothing, s As SplashScreen = Nothing, qt As questtypeEx = Nothing, t() As question = Nothing
        Assert.True(LoadTest(path, o, s, qt, t))
        File.Delete(path)
        ' Questions are read from index 1, so three questions give an upper bound of 3.
        Assert.Equal(3, UBound(t))
        Assert.Equal("Amoxicillin", t(1).DrugName)
        Assert.True(t(1).QuestionEffect_DoseOnBottle)
        Assert.Equal("Edited BMI question", t(2).text)
        Assert.Equal(22.9, t(2).answer)
        Assert.Equal(3, t(3).NoofMultiChoiceAnswers)
        Assert.Equal("twice a day", t(3).answers(1))
        Assert.Equal("bd stands for bis die.", t(3).help(1))
        ' The unchecked calculator box and the go-straight button come back as these two option
        ' flags.
        Assert.False(o.AllowCalculator)
        Assert.True(o.TestShowHelpOnIncorrect)
        Assert.Equal("Ward 7 drug test", qt.ShortDescription)
        Assert.Equal("A. Tutor", qt.Author)
        Assert.Equal("Ward 7 test", s.HeadingText)
        Assert.Equal("Begin", s.ButtonText)
        ' Two prompts were added and the default property counts from 1, so s(2) is the second
        ' prompt, "Ward".
        Assert.Equal(2, s.LoginNumberOfPrompts)
        Assert.Equal("Ward", s(2))
        ' No heading font was set in the controls, yet the saved splash carries one.
        Assert.False(String.IsNullOrEmpty(s.HeadingFont))

        ' opened in a creator, the controls show it again
        Dim g As FormTestCreator = NewCreator()
        ' Reopening runs the other way: the loaded values go into the cq fields, and refreshall
        ' pushes them to the controls.
        For Each pair As Object() In New Object()() {New Object() {"cqOptions", o}, New Object() {"cqSplash", s}, New Object() {"cqQuestionType", qt}, New Object() {"cqTest", t}}
            g.GetType().GetField(CStr(pair(0)), Hidden).SetValue(g, pair(1))
        Next
        Run(g, "refreshall")
        Assert.Equal(3, g.ListViewTest.Items.Count)
        Assert.Equal("Ward 7 test", g.TextBoxSplashHeading.Text)
        Assert.Equal(2, g.ListViewPrompt.Items.Count)
        Assert.False(g.CheckBoxCalculator.Checked)
        Assert.True(g.RadioButtonGoStraight.Checked)
        Assert.Equal("Ward 7 drug test", g.TextBoxTypeTestName.Text)
        g.TabControlGenerateQuestion.SelectedTab = g.TabPageTestQuestions
        Application.DoEvents()
        ' Selecting the first row shows the pad question's fields, so the drop order survived the
        ' round trip.
        g.ListViewTest.Items(0).Selected = True
        Assert.Equal("Amoxicillin", g.TextBoxPadDrug.Text)
        Assert.True(g.RadioButton1.Checked)
        g.Dispose()
    End Sub

    <Fact>
    Public Sub DeletingTheLastLoginPromptKeepsTheOthers()
        Dim f As FormTestCreator = NewCreator()
        f.TabControl2.SelectedTab = f.TabPage10
        Application.DoEvents()
        For Each prompt As String In New String() {"Name", "Student number", "Ward"}
            f.TextBoxPrompt.Text = prompt
            Run(f, "ButtonAddPrompt_Click")
        Next
        ' Selecting the last of three prompts loads it into the text box before it is deleted.
        f.ListViewPrompt.Items(2).Selected = True
        Assert.Equal("Ward", f.TextBoxPrompt.Text)
        Run(f, "ButtonDeletePrompt_Click")
        ' The list and the button state are read before Dispose, since they go with the form.
        ' After the delete the button ends disabled.
        Dim left As String() = f.ListViewPrompt.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
        Dim canDelete As Boolean = f.ButtonDeletePrompt.Enabled
        f.Dispose()
        Assert.Equal(New String() {"Name", "Student number"}, left)
        Assert.False(canDelete)
    End Sub

    <Fact>
    Public Sub PrintReadyTextHoldsTheQuestionsAndTheAnswerKey()
        ' The pad question goes in first, so it prints as Question 1 and its answer 2 heads the
        ' key.
        Dim f As FormTestCreator = NewCreator()
        AddPadQuestion(f)
        AddChoiceQuestion(f)
        f.TextBoxTypeTestName.Text = "Ward 7 drug test"
        Run(f, "ButtonGeneratePrintReady_Click")
        Dim text As String = f.RichTextBoxTest.Text
        f.Dispose()
        Assert.Contains("Ward 7 drug test", text)
        Assert.Contains("Question 1:Give 500 mg", text)
        ' Carriage returns are stripped so the lines compare the same whatever endings the box
        ' gives back. Choice options are lettered A, B and so on.
        Assert.Contains("A. twice a day" & vbLf & "B. three times a day", text.Replace(vbCr, ""))
        ' The key is taken from "Answer Key" on, and there a choice question's answer is its
        ' letter followed by its text.
        Dim key As String = text.Substring(text.IndexOf("Answer Key")).Replace(vbCr, "")
        Assert.Contains("1. 2" & vbLf & "2. A. twice a day", key)
        ' The unregistered copy marks its printout.
        Assert.Contains("unregistered copy", text)
    End Sub

    <Fact>
    Public Sub LockedTestKeepsItsPasswordAndADifferentWordIsRefused()
        ' Saving a locked splash asks for a password through FormLock. q holds one empty question.
        Dim splash As New SplashScreen
        splash.lock = True
        Dim q(0) As question
        Dim path As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "creator-lock.dct")
        Dim typeIn = Function(word As String) New Action(Of FormLock)(Sub(l)
                                                                          l.TextBoxPassword.Text = word
                                                                          l.ButtonOK.PerformClick()
                                                                      End Sub)
        ' Exactly one FormLock is answered during the save, with "secret", and that word is stored
        ' as the test's password.
        Assert.Equal(1, Answering(Of FormLock)(Sub() SaveTest(path, New Options, splash, New questtypeEx, q), typeIn("secret")))
        Dim o As Options = Nothing, s As SplashScreen = Nothing, qt As questtypeEx = Nothing, t() As question = Nothing
        Assert.True(LoadTest(path, o, s, qt, t))
        File.Delete(path)
        Assert.True(s.lock)
        Assert.Equal("secret", s.password)
        ' Opening compares the saved password with lockword once FormLock closes.
        Answering(Of FormLock)(Sub() Call (New FormLock).ShowDialog(), typeIn("guess"))
        Assert.NotEqual(s.password, lockword)
        Answering(Of FormLock)(Sub() Call (New FormLock).ShowDialog(), typeIn("secret"))
        Assert.Equal(s.password, lockword)
        ' Cancel leaves no earlier word behind to match.
        Answering(Of FormLock)(Sub() Call (New FormLock).ShowDialog(), Sub(l) l.ButtonCancel.PerformClick())
        Assert.Equal("", lockword)
    End Sub

    <Fact>
    Public Sub UnregisteredSaveRtfPrintAndCloseShowTheNagInstead()
        Dim f As FormTestCreator = NewCreator()
        ' With a fresh Registration the creator's caption ends in a request to register.
        Assert.False(Registered.Registered)
        Assert.EndsWith("Please Register", f.Text)
        Dim shown As New List(Of String)
        ' Each nag's message is recorded and the nag closed, so the action that opened it can
        ' carry on.
        Dim nag As New Action(Of FormNag)(Sub(n)
                                              shown.Add(n.pp)
                                              n.Close()
                                          End Sub)
        ' Save, Save As, the toolbar's file button and its print button each open one nag. The
        ' toolbar handler gets made-up click arguments naming the button.
        Answering(Of FormNag)(Sub() Run(f, "MenuItemSave_Click"), nag)
        Answering(Of FormNag)(Sub() Run(f, "MenuItemSaveAs_Click"), nag)
        Answering(Of FormNag)(Sub() Run(f, "ToolBar2_ButtonClick", f.ToolBar2, New ToolBarButtonClickEventArgs(f.ToolBarButtonFile)), nag)
        Answering(Of FormNag)(Sub() Run(f, "ToolBar2_ButtonClick", f.ToolBar2, New ToolBarButtonClickEventArgs(f.ToolBarButtonPrint)), nag)
        ' Closing offers no save either.
        Answering(Of FormNag)(Sub() f.Close(), nag)
        ' In this order, the menu Save lacks the closing "!" that the other three saving paths
        ' have, and printing has its own message.
        Assert.Equal(New String() {"Saving is only available in the registered version", "Saving is only available in the registered version!",
                                   "Saving is only available in the registered version!", "Printing is only available in the registered version!",
                                   "Saving is only available in the registered version!"}, shown.ToArray())
        ' No path above set a file name, so nothing was saved.
        Assert.Equal("", Field(f, "cqFileName"))
    End Sub
End Class
