' Displays logged drug-calculation test sessions, held as scorepad records in plog from index 1
' upward, and lets the user review, format, print, copy, save and reload them. RefreshLog fills
' the session list with one row per session beneath an "All" totals row. RefreshSummary then fills
' the question grid, the score bar and a rich-text report, either for the selected row or for
' every session in turn. The log property must be set before the form loads, because Load copies
' it into mlog so the today's-results menu can restore it after another file is opened. Printing
' pages through the rich-text report using a character offset kept between print events.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports Drug_Calculations.Calculation_Functions
Public Class FormLogResults

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Exposed as a plain Array but stored into a scorepad array, so the value must be a scorepad
    ''' array; slot 0 is never read by the display code.
    ''' </summary>
    Public Property log() As Array
        Get
            Return plog
        End Get
        Set(ByVal Value As Array)
            plog = Value
        End Set
    End Property
    ''' <summary>
    ''' The log currently displayed; opening a file from the menu replaces it.
    ''' </summary>
    Dim plog() As scorepad
    ''' <summary>
    ''' Holds the log given before load, so MenuItem6 can put it back after a file has replaced
    ''' plog.
    ''' </summary>
    Dim mlog() As scorepad
    ''' <summary>
    ''' A row index in ListViewSession: 0 is the "All" row and n is plog(n). It keeps its old value
    ''' when the selection event fires with nothing selected.
    ''' </summary>
    Dim selectedSession As Integer

    Private Sub FormLogResults_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This copy is taken once, here; later file opens change only plog.
        mlog = plog


        ' At least one session, at index 1, is needed; with none, the form stays empty.
        If UBound(plog) > 0 Then
            RefreshLog()
        End If



    End Sub

    ''' <summary>
    ''' Rebuilds every view from plog. The panels are hidden and the lists cleared first, so an
    ''' empty or missing log leaves a blank form; then the sessions are listed and the combined
    ''' summary is shown.
    ''' </summary>
    Private Sub RefreshLog()
        PanelSummaryResults.Visible = False
        PanelScore.Visible = False
        PanelSummary.Visible = False
        ListViewSession.Items.Clear()
        ListView1.Items.Clear()
        RichTextBoxTest.Clear()
        ListView1.Columns.Clear()
        MenuItem4.Visible = False
        ' UBound throws when plog is Nothing, so the Catch treats a missing log like an empty one.
        Try

            If UBound(plog) < 1 Then
                Exit Sub
            End If
        Catch
            Exit Sub

        End Try


        'Session List
        '---------------------------

        ListViewSession.Items.Clear()


        ' Row 0 is the totals row, and its subitems 3, 4 and 5 are filled with sums after the
        ' loop. Keeping it first means list row i matches plog(i).
        ListViewSession.Items.Add("")
        ListViewSession.Items(0).SubItems.Add("")

        ListViewSession.Items(0).SubItems.Add("All")

        ListViewSession.Items(0).SubItems.Add("")

        ListViewSession.Items(0).SubItems.Add("")
        ListViewSession.Items(0).SubItems.Add("")
        ListViewSession.Items(0).SubItems.Add("")


        Dim i As Integer



        ' Running sums for the All row; Integer locals start at zero.
        Dim totalcorrect As Integer
        Dim totalinCorrect As Integer
        Dim totalrepeated As Integer
        '----
        For i = 1 To UBound(plog)
            ListViewSession.Items.Add(plog(i).dateandtime.ToShortDateString)
            ListViewSession.Items(i).SubItems.Add(plog(i).dateandtime.ToShortTimeString)
            ListViewSession.Items(i).SubItems.Add(plog(i).TestName)
            ListViewSession.Items(i).SubItems.Add(plog(i).TotalScore)
            totalcorrect = totalcorrect + plog(i).TotalScore
            ' Incorrect is what remains after correct and passed answers: 10 questions with 7
            ' correct and 1 passed gives 10 - (7 + 1) = 2.
            ListViewSession.Items(i).SubItems.Add(plog(i).TotalNumberofQuestions - (plog(i).TotalScore + plog(i).Passed))
            totalinCorrect = totalinCorrect + (plog(i).TotalNumberofQuestions - (plog(i).TotalScore + plog(i).Passed))

            ListViewSession.Items(i).SubItems.Add(plog(i).Passed)
            totalrepeated = totalrepeated + plog(i).Passed
        Next

        ' The totals are stored as text in row 0, and RefreshSummary(0) reads them back from there
        ' rather than from plog.
        ListViewSession.Items(0).SubItems(3).Text = totalcorrect
        ListViewSession.Items(0).SubItems(4).Text = totalinCorrect
        ListViewSession.Items(0).SubItems(5).Text = totalrepeated

        ' Starts with the All view, so the first display covers every session.
        RefreshSummary(0)
        ' plog holds at least one session at this point, because the method returned earlier
        ' otherwise, so the panel and the save menu are shown.
        If UBound(plog) < 1 Then
            PanelSummary.Visible = False
            MenuItem4.Visible = False
        Else
            PanelSummary.Visible = True
            MenuItem4.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Finds the first selected row and redraws for it; any error during the redraw is swallowed by
    ''' the empty Catch.
    ''' </summary>
    Private Sub ListViewSession_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSession.SelectedIndexChanged

        Dim i As Integer
        Try


            For i = 0 To ListViewSession.Items.Count - 1
                If ListViewSession.Items(i).Selected = True Then
                    selectedSession = i
                    Exit For
                End If
            Next
            RefreshSummary(selectedSession)

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' With x &gt; 0 only plog(x) is shown. With 0, combined marks come from the All row, x is set
    ''' to 1, and control jumps back to RefreshCont once per session up to UBound(plog), appending
    ''' each session to the same grid and report.
    ''' </summary>
    Private Sub RefreshSummary(ByVal x As Integer)
        'x=selectedsession
        Dim gap As Integer
        Dim i As Integer
        Dim questiontext As String
        Dim message As String
        ' Counts grid rows across all sessions. It is declared before RefreshCont, so it keeps
        ' growing between passes instead of restarting.
        Dim row As Integer = -1
        Dim multiplesessions As Boolean
        Dim tScore As Integer
        Dim tMark As Integer
        If x > 0 Then
            ' The bar is 400 pixels wide at 100%: 7 of 10 correct gives Int(0.7 * 400) = 280 px
            ' and a mark of 70%.
            tScore = Int((plog(x).TotalScore / plog(x).TotalNumberofQuestions) * 400)
            tMark = Int((plog(x).TotalScore / plog(x).TotalNumberofQuestions) * 100)
            Panel2.Width = tScore
            ' When the bar is 30 px or narrower, the percentage goes in Label2 instead of Label1.
            If tScore > 30 Then
                Label1.Text = tMark & "%"
                Label1.Visible = True
                Label2.Visible = False
            Else
                Label1.Visible = False
                Label2.Text = tMark & "%"
                Label2.Visible = True
            End If
        Else
            ' Correct + incorrect + passed equals the summed question counts: sessions 7/10 (1
            ' passed) and 5/10 give 12 / (7 + 12 + 1) = 0.6, so 240 px and 60%.
            tScore = Int((CInt(ListViewSession.Items(0).SubItems(3).Text) / (CInt(ListViewSession.Items(0).SubItems(4).Text) + CInt(ListViewSession.Items(0).SubItems(3).Text) + CInt(ListViewSession.Items(0).SubItems(5).Text))) * 400)
            tMark = Int((CInt(ListViewSession.Items(0).SubItems(3).Text) / (CInt(ListViewSession.Items(0).SubItems(4).Text) + CInt(ListViewSession.Items(0).SubItems(3).Text) + CInt(ListViewSession.Items(0).SubItems(5).Text))) * 100)
            If tScore > 30 Then
                Label1.Text = tMark & "%"
                Label1.Visible = True
                Label2.Visible = False
            Else
                Label1.Visible = False
                Label2.Text = tMark & "%"
                Label2.Visible = True
            End If

            Panel2.Width = tScore
            multiplesessions = True
            ' Starts the per-session loop at the first session.
            x = 1
        End If
        Dim finished As Boolean = False

        'reset list view
        '---------------
        ListView1.Items.Clear()
        RichTextBoxTest.Clear()
        ListView1.Columns.Clear()

        'Multiple sessions
        '------------------
        If multiplesessions = False Then

            ListView1.Columns.Add("##", 55, HorizontalAlignment.Left)
            ListView1.Columns.Add("Question", 500, HorizontalAlignment.Left)
            ListView1.Columns.Add("Correct Answer", 150, HorizontalAlignment.Left)
            ListView1.Columns.Add("Your Answer", 150, HorizontalAlignment.Left)
        Else
            ' The extra Test column holds the session number, because rows from several sessions
            ' share the grid.
            ListView1.Columns.Add("Test", 55, HorizontalAlignment.Left)
            ListView1.Columns.Add("##", 55, HorizontalAlignment.Left)
            ListView1.Columns.Add("Question", 500, HorizontalAlignment.Left)
            ListView1.Columns.Add("Correct Answer", 150, HorizontalAlignment.Left)
            ListView1.Columns.Add("Your Answer", 150, HorizontalAlignment.Left)
        End If


' Loop target: everything from here to the end runs once per session shown.
RefreshCont:
        Dim userinfo As Boolean = False
        message = ""
        RichTextBoxTest.SelectionFont = Label3.Font
        RichTextBoxTest.AppendText("Drug Calculations Test Results" + vbCrLf)
        ' Each session gets its own header block in the report.
        RichTextBoxTest.AppendText("Test Name:" + plog(x).TestName + vbCrLf)
        RichTextBoxTest.AppendText("Test completed: " + plog(x).dateandtime.Date.ToLongDateString + " " + plog(x).dateandtime.ToShortTimeString + vbCrLf)
        gap = 0
        ' In a multi-session pass these labels are overwritten on each pass, so they end up
        ' showing the last session's values.
        labellog1.Text = plog(x).LoginField1
        labellog2.Text = plog(x).LoginField2
        labellog3.Text = plog(x).LoginField3
        LabelTextLog1.Text = plog(x).LoginText1
        LabelTextLog2.Text = plog(x).LoginText2
        LabelTextLog3.Text = plog(x).LoginText3
        gap = 10
        ' Lays the pairs out left to right: each value sits 10 px after its field label, and each
        ' following field label sits 20 px after the previous value. With labellog1 at 0 and 50 px
        ' wide, LabelTextLog1 goes to 60.
        LabelTextLog1.Left = labellog1.Width + labellog1.Left + gap
        labellog2.Left = LabelTextLog1.Width + LabelTextLog1.Left + gap + gap
        LabelTextLog2.Left = labellog2.Width + labellog2.Left + gap
        labellog3.Left = LabelTextLog2.Width + LabelTextLog2.Left + gap + gap
        LabelTextLog3.Left = labellog3.Width + labellog3.Left + gap


        userinfo = False

        ' A pair is shown only when its field name is non-empty, and each shown pair is also added
        ' to the report's user-details line.
        If labellog1.Text <> "" Then
            labellog1.Visible = True
            LabelTextLog1.Visible = True
            userinfo = True
            message = message & labellog1.Text & ": " & LabelTextLog1.Text & "    "

        Else
            labellog1.Visible = False
            LabelTextLog1.Visible = False
        End If
        If labellog2.Text <> "" Then
            userinfo = True
            labellog2.Visible = True
            LabelTextLog2.Visible = True
            message = message & labellog2.Text & ": " & LabelTextLog2.Text & "    "
        Else
            labellog2.Visible = False
            LabelTextLog2.Visible = False
        End If
        If labellog3.Text <> "" Then
            userinfo = True
            labellog3.Visible = True
            LabelTextLog3.Visible = True
            message = message & labellog3.Text & ": " & LabelTextLog3.Text & "    "
        Else
            labellog3.Visible = False
            LabelTextLog3.Visible = False
        End If
        ' The prefix is added only when at least one field was set, so sessions without login data
        ' get no user line.
        If message <> "" Then
            message = "User details: " & message & vbCrLf + vbCrLf
        End If
        gap = 15

        ' userinfo = True means at least one login field is set. The user row is only shown for
        ' a single session.
        If multiplesessions = False And userinfo = True Then
            ' The taller 69 px panel leaves room for the user row; otherwise the panel is 55 px.
            PanelSummary.Height = 69
            Summary.Height = 69
            PanelSummaryResults.Visible = True
            PanelScore.Visible = True
            PanelSummary.Visible = True

        Else
            PanelSummaryResults.Visible = False
            PanelScore.Visible = True
            PanelSummary.Visible = True
            PanelSummary.Height = 55
            Summary.Height = 55


        End If

        ' Each session header shows that session's own percentage, truncated as tMark is.
        RichTextBoxTest.AppendText("Total Correct: " & plog(x).TotalScore & " / " & plog(x).TotalNumberofQuestions & " (" & Int((plog(x).TotalScore / plog(x).TotalNumberofQuestions) * 100) & "%)")
        ' The passed count goes on the header line only when it is nonzero; either branch ends the
        ' line.
        If plog(x).Passed > 0 Then
            RichTextBoxTest.AppendText("    Passed: " & plog(x).Passed & vbCrLf)
        Else
            RichTextBoxTest.AppendText(vbCrLf)
        End If

        ' A font or colour set on the selection before AppendText applies to the text appended
        ' after it; the colour switches below rely on the same behaviour.
        RichTextBoxTest.SelectionFont = Label4.Font
        RichTextBoxTest.AppendText(message & vbCrLf)

        ' Questions are numbered from 1, matching how Question, CorrectAnswer and Correct are
        ' indexed.
        For i = 1 To plog(x).TotalNumberofQuestions
            'grid
            '-----
            row = row + 1
            If multiplesessions = True Then
                ' The item text is the session number and the first subitem is the question
                ' number; the check box marks a correct answer.
                ListView1.Items.Add(x)
                If plog(x).Correct(i) = True Then
                    ListView1.Items(row).Checked = True
                End If
                ListView1.Items(row).SubItems.Add(i)
            Else
                ListView1.Items.Add(i)
                If plog(x).Correct(i) = True Then
                    ' In single-session mode row equals i - 1, so this is the row just added.
                    ListView1.Items(i - 1).Checked = True
                End If

            End If

            questiontext = plog(x).Question(i)
            ' Line breaks become spaces so each question fits on one grid row.
            questiontext = questiontext.Replace(vbCrLf, " ")
            ListView1.Items(row).SubItems.Add(questiontext)
            ListView1.Items(row).SubItems.Add(plog(x).CorrectAnswer(i))
            ' The scorepad's default indexed property gives the user's answer, shown next to the
            ' correct answer.
            ListView1.Items(row).SubItems.Add(plog(x)(i))

            'text results
            RichTextBoxTest.SelectionHangingIndent = 30


            questiontext = plog(x).Question(i)
            questiontext = questiontext.Replace(vbCrLf, " ")

            ' When Show Question is unchecked, the report line keeps only the question number.
            If CheckBoxShowQuestion.Checked = False Then
                questiontext = ""
            End If


            message = Format(i, "##") & ". " & questiontext


            ' Correct answers print in black and wrong ones in red; any answer text appended after
            ' them switches to blue.
            If plog(x).Correct(i) = True Then
                RichTextBoxTest.SelectionColor = Color.Black
            Else
                RichTextBoxTest.SelectionColor = Color.Red
            End If


            ' With both boxes unchecked, the question lines are left out and only the session
            ' headers remain.
            If CheckBoxShowQuestion.Checked = True Or CheckBoxShowAnswer.Checked = True Then
                RichTextBoxTest.AppendText(message)
                If CheckBoxShowAnswer.Checked = True Then
                    RichTextBoxTest.SelectionColor = Color.Blue
                    ' Written as " - given answer (correct answer)".
                    RichTextBoxTest.AppendText(" - " & plog(x)(i) & " (" & plog(x).CorrectAnswer(i) & ")")
                End If
                RichTextBoxTest.AppendText(vbCrLf)
            End If
        Next
        RichTextBoxTest.AppendText(vbCrLf)
        ' Multi-session mode advances x until the last session; single-session mode stops after
        ' one pass.
        If multiplesessions = True Then
            If x = UBound(plog) Then
                finished = True
            Else
                x = x + 1

            End If
        Else
            finished = True
        End If
        If finished <> True Then 'loop here
            GoTo RefreshCont
        End If
    End Sub


    ''' <summary>
    ''' Actions are chosen by the button's image index, so reordering the toolbar images changes
    ''' which action runs.
    ''' </summary>
    Private Sub ToolBar2_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick

        Select Case e.Button.ImageIndex

            Case 1
                'filesave

                Dim newfile As New System.Windows.Forms.SaveFileDialog
                Try
                    newfile.Filter = "Rich Text Format|*.rtf"
                    newfile.Title = "Save Print Ready Test"
                    newfile.ShowDialog()

                    ' Cancelling leaves FileName empty; Exit Select then also skips opening the
                    ' file.
                    If newfile.FileName = "" Then
                        Exit Select
                    End If
                    ' SaveFile given only a path writes RTF, which matches the dialog filter.
                    RichTextBoxTest.SaveFile(newfile.FileName)

                Catch
                    MsgBox("Error saving file :" + Err.Description)

                End Try
                Try
                    ' Opens the saved file in its associated program; any failure is ignored.
                    Process.Start(newfile.FileName)
                Catch
                End Try
            Case 2
                'print
                PrintReport()
            Case 3
                'copy
                Try
                    Dim SelRtf As String
                    Dim d As DataObject
                    d = New DataObject()
                    SelRtf = RichTextBoxTest.SelectedRtf()

                    ' When the selection's RTF is five characters or fewer, the whole text is
                    ' selected instead.
                    If SelRtf.Length <= 5 Then
                        RichTextBoxTest.SelectAll()
                    End If

                    SelRtf = RichTextBoxTest.SelectedRtf
                    ' Both RTF and plain text go on the clipboard, so targets that accept only
                    ' text can still paste.
                    d.SetData(DataFormats.Rtf, SelRtf)

                    SelRtf = RichTextBoxTest.SelectedText

                    ' Falls back to the whole text when no text is selected.
                    If SelRtf.Length = 0 Then SelRtf = RichTextBoxTest.Text

                    If SelRtf.Length > 0 Then d.SetData(DataFormats.Text, SelRtf)

                    ' Passing True keeps the data on the clipboard after the application exits.
                    Clipboard.SetDataObject(d, True)

                Catch
                End Try
            Case 4
                ' Pastes at the caret, replacing the current selection.
                PasteIntoRichTextBox(RichTextBoxTest)
            Case 6
                RichTextBoxTest.Clear()
            Case 7
                'print
                'open dialog 

                If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
                    ' Prints only when the preview dialog returns OK.
                    PrintDocument1.Print()
                End If

        End Select

    End Sub


    ''' <summary>
    ''' Sends the report straight to the printer with no dialog; the PrintPage handler supplies the
    ''' pages.
    ''' </summary>
    Private Sub PrintReport()
        ' Print report
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Prefers RTF so that formatting survives, falls back to plain text, and does nothing when the
    ''' clipboard holds neither; the pasted content replaces the current selection.
    ''' </summary>
    Public Sub PasteIntoRichTextBox(ByVal rtb As RichTextBox)
        ' Retrieve the IDataObject for the windows system clipboard.
        Dim iData As IDataObject = Clipboard.GetDataObject()

        ' If the data is Rtf text, reformat it, set the font and paste.
        If (iData.GetDataPresent(DataFormats.Rtf, False)) Then
            rtb.SelectedRtf = iData.GetData(DataFormats.Rtf).ToString
        Else
            ' if the data object is text
            If (iData.GetDataPresent(DataFormats.Text, True)) Then
                ' Passing True also accepts data that can be converted to plain text.
                rtb.SelectedText = iData.GetData(DataFormats.Text, True).ToString
            End If
        End If
    End Sub

#Region "Printing"

#Region " Printing Methods "

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Reset at the start of each print job so printing begins at the first character.
        m_nFirstCharOnPage = 0
    End Sub
    ''' <summary>
    ''' The offset where the next page starts, carried from one PrintPage call to the next.
    ''' </summary>
    Private m_nFirstCharOnPage As Integer ' used in multiple page printing functionality
    ''' <summary>
    ''' Each call prints from m_nFirstCharOnPage and stores the returned index as the start of the
    ''' next page; more pages are requested while that index is below TextLength.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Print the content of RichTextBox. Store the last character printed.
        m_nFirstCharOnPage = RichTextBoxTest.FormatRange(False, e, m_nFirstCharOnPage, RichTextBoxTest.TextLength)
        ' Check for more pages
        If m_nFirstCharOnPage < RichTextBoxTest.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub 'PrintDocument1_PrintPage

    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        ' Runs once after the last page to close the formatting that FormatRange began.
        RichTextBoxTest.FormatRangeDone()
    End Sub

#End Region

#End Region
    ''' <summary>
    ''' Applies formatting to the report's selection, chosen by the button's image index.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Dim f As New Font(Label1.Font, FontStyle.Bold)
        ' Evaluate ImageIndex property.     

        f = New Font(RichTextBoxTest.SelectionFont, FontStyle.Bold)
        ' Evaluate ImageIndex property.     
        Select Case e.Button.ImageIndex
            ' Main window -> Bold command (ToolBar)     
            Case 0
                ' New Font(prototype, style) sets exactly the given style, so Bold, Italic and
                ' Underline replace each other rather than combine, and Regular clears them all.
                f = New Font(RichTextBoxTest.SelectionFont, FontStyle.Bold)
                RichTextBoxTest.SelectionFont = f
                ' Nothing follows the Select, so leaving here has the same effect as falling out
                ' of it.
                Exit Sub


                ' Main window -> Italic command (ToolBar)     
            Case 1
                f = New Font(RichTextBoxTest.SelectionFont, FontStyle.Italic)
                RichTextBoxTest.SelectionFont = f

                ' Main window -> Underline command (ToolBar)     
            Case 2
                f = New Font(RichTextBoxTest.SelectionFont, FontStyle.Underline)
                RichTextBoxTest.SelectionFont = f

                ' Main window -> Normal command (ToolBar)     
            Case 3
                f = New Font(RichTextBoxTest.SelectionFont, FontStyle.Regular)
                RichTextBoxTest.SelectionFont = f


                ' Main window -> text color command (ToolBar)     
            Case 4

                Dim d As New ColorDialog()
                ' The dialog starts at the current colour, so cancelling reapplies that same
                ' colour.
                d.Color = RichTextBoxTest.SelectionColor
                d.ShowDialog()
                RichTextBoxTest.SelectionColor = d.Color

                ' Main window -> left align command (ToolBar)     
            Case 5
                RichTextBoxTest.SelectionAlignment = _
                        HorizontalAlignment.Left
                ' Main window -> center align command (ToolBar)     
            Case 6
                RichTextBoxTest.SelectionAlignment = _
                        HorizontalAlignment.Center
                ' Main window -> right align command (ToolBar)     
            Case 7
                RichTextBoxTest.SelectionAlignment = _
                        HorizontalAlignment.Right
                ' Main window -> font command (ToolBar)     
            Case 8

                Dim d As New FontDialog()
                ' The dialog starts from the current font, so cancelling leaves the font in effect
                ' unchanged.
                d.Font = RichTextBoxTest.SelectionFont
                d.ShowEffects = True
                d.ShowDialog()
                RichTextBoxTest.SelectionFont = d.Font

        End Select

    End Sub

    ''' <summary>
    ''' Opens a log file; on success it replaces plog but not mlog.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Display open dialog 

        Dim oFile As New System.Windows.Forms.OpenFileDialog()
        oFile.Title = "Open Log File"
        oFile.InitialDirectory = Application.ExecutablePath
        oFile.Filter = "Log files (*.log)|*.log|All files (*.*)|*.*"
        oFile.DefaultExt = "*.*"
        oFile.ShowDialog()


        ' If file name is not empty, open it 
        If oFile.FileName <> "" Then
            Dim templog() As scorepad


            ' loadlog fills templog; plog is replaced only when it returns True, and otherwise the
            ' current display stays as it is.
            If loadlog(oFile.FileName, templog) = True Then
                plog = templog
                If UBound(plog) > 0 Then
                    RefreshLog()
                    StatusBar1.Text = oFile.FileName
                    MenuItem4.Visible = True
                Else
                    ' For an empty loaded log, the save menu is hidden and RefreshLog clears the
                    ' views and returns early.
                    MenuItem4.Visible = False
                    RefreshLog()
                End If
            End If
        End If
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        ' Restores the log that was given before load.
        plog = mlog
        StatusBar1.Text = "Todays Results"
        RefreshLog()
    End Sub

    ''' <summary>
    ''' Opens the help file at its keyword index entry for "Results".
    ''' </summary>
    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        'help
        Help.ShowHelp(Me, "DrugCalcs.chm", HelpNavigator.KeywordIndex, "Results")
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        'Save file
        Dim Savefile As New System.Windows.Forms.SaveFileDialog
        Savefile.FileName = DCoptions.LogFileName
        Savefile.Title = "Save Log File"
        Savefile.InitialDirectory = Application.ExecutablePath
        Savefile.Filter = "Log files (*.log)|*.log|All files (*.*)|*.*"
        Savefile.DefaultExt = "*.log"

        ' The file name starts filled in, so only OK saves
        If Savefile.ShowDialog() = DialogResult.OK Then
            ' Writes out plog as it currently is, which may be a log opened from a file rather
            ' than the one given at load.
            saveallog(Savefile.FileName, plog)
        End If

    End Sub
End Class
