' Handles the form's editing of a question test and its splash screen preview. Questions live in
' the shared array cqTest from index 1 upward, with slot 0 unused, so UBound(cqTest) is the
' question count. ListViewTest shows one "Q.n" item per slot, and selecting an item loads
' cqTest(n) into CreateQuestion and CQquestionnumber. Add, edit, delete and drag-and-drop change
' the array and then rebuild or reselect the list, and the flags dropping and CQUnsaved coordinate
' these steps. The splash handlers apply colour and font dialogs to the preview controls, and
' SplashRefresh copies a whole SplashScreen object into them.
Imports Drug_Calculations.Calculation_Functions
Imports System.Drawing
Imports System.Math

Partial Public Class FormTestCreator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unchecking disables the pad group and empties its four text boxes, so no old pad values stay
    ''' behind; both paths then call checkanswerstatus so the answer state reflects the change.
    ''' </summary>
    Private Sub CheckBoxShowPad_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxShowPad.CheckedChanged
        'Show Pad!
        If CheckBoxShowPad.Checked = True Then
            GroupBoxPad.Enabled = True
        Else
            GroupBoxPad.Enabled = False
            TextBoxPadDrug.Text = ""
            TextBoxPadDose.Text = ""
            TextBoxPadRoute.Text = ""
            TextBoxPadAdditional.Text = ""
        End If
        checkanswerstatus()
    End Sub

    Private Sub FormTestCreator_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        resizeform()
    End Sub

    ''' <summary>
    ''' Panel6 takes half of Panel5's width, and then three child panels are centred in their
    ''' parents with a 3 pixel shift to the left. Int floors, so a Panel5 width of 801 gives 400.
    ''' </summary>
    Private Sub resizeform()
        Panel6.Width = Int(Panel5.Width / 2)
        ' Example: Panel6 width 400 and Panelmulti width 300 give 200 - 150 - 3 = 47.
        Dim midpanel_left As Integer = Int((Panel6.Width / 2) - (Panelmulti.Width / 2)) - 3

        ' A child wider than its parent would get a negative offset, for example 200 - 210 - 3 =
        ' -13, so the left edge is pinned at 1 instead.
        If midpanel_left < 1 Then
            'Can't be less than 1
            midpanel_left = 1
        End If
        Panelmulti.Left = midpanel_left

        ' Answer Panel

        Dim my_answer_left As Integer = Int((Panel11.Width / 2) - (PanelAnswer.Width / 2)) - 3

        ' Same clamp as above, applied to the answer panel inside Panel11.
        If my_answer_left < 1 Then
            'Can't be less than 1
            my_answer_left = 1
        End If
        PanelAnswer.Left = my_answer_left

        ' Info

        Dim info_left As Integer = Int((Panel4.Width / 2) - (Panel30.Width / 2)) - 3

        ' Same clamp again, applied to the info panel inside Panel4.
        If info_left < 1 Then
            'Can't be less than 1
            info_left = 1
        End If
        Panel30.Left = info_left

    End Sub

    'picturebox select events
    Private Sub PictureSelectChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged, RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        selectPictureType()
    End Sub
    ''' <summary>
    ''' Radio button 1 shows the bottle group, 2 shows the picture group and 3 hides both. If none
    ''' is checked, selection stays 0, no Case matches and both groups keep their visibility, but
    ''' checkanswerstatus still runs.
    ''' </summary>
    Private Sub selectPictureType()
        Dim selection As Integer
        If RadioButton1.Checked = True Then selection = 1
        If RadioButton2.Checked = True Then selection = 2
        If RadioButton3.Checked = True Then selection = 3
        Select Case selection
            Case 1
                GroupBoxBottle.Visible = True
                GroupBoxPicture.Visible = False
            Case 2
                GroupBoxBottle.Visible = False
                GroupBoxPicture.Visible = True
            Case 3
                GroupBoxBottle.Visible = False
                GroupBoxPicture.Visible = False
        End Select
        checkanswerstatus()
    End Sub

    ''' <summary>
    ''' The preview is reset to PictureBoxNul's image, and Panel27 (the picker) is disabled while
    ''' the system picture option is checked.
    ''' </summary>
    Private Sub CheckBoxSystemPic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxSystemPic.CheckedChanged
        PictureBoxPreview.Image = PictureBoxNul.Image
        If CheckBoxSystemPic.Checked = True Then
            Panel27.Enabled = False
        Else
            Panel27.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' selectedpic is a form field shared with the back button. Forward wraps to 0 after the last
    ''' image: with 5 images, 4 becomes 5 and then 0. With no images, Images(0) throws and the empty
    ''' Catch leaves the preview as it was.
    ''' </summary>
    Private Sub SelectPicForward_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectPicForward.Click
        selectedpic += 1
        If selectedpic >= myMenu.ImageList.Images.Count Then
            selectedpic = 0
        End If
        Try
            PictureBoxPreview.Image = myMenu.ImageList.Images(selectedpic)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Back wraps from 0 to the last image, so with 5 images it goes to 4. With no images
    ''' selectedpic becomes -1, the lookup throws and is swallowed, and the next forward click
    ''' brings it back to 0.
    ''' </summary>
    Private Sub SelectPicBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectPicBack.Click
        selectedpic -= 1
        If selectedpic < 0 Then
            selectedpic = myMenu.ImageList.Images.Count - 1
        End If
        Try
            PictureBoxPreview.Image = myMenu.ImageList.Images(selectedpic)
        Catch
        End Try
    End Sub

#Region "Questions and Test"

    ''' <summary>
    ''' An unsaved question has no stored slot to overwrite, so Edit is disabled and only Add stays
    ''' enabled. A saved question reports its position instead.
    ''' </summary>
    Private Sub QuestionStatus()
        Dim status As String
        If CQUnsaved = True Then
            status = "Unsaved question"
            ButtonAddQuestion.Enabled = True
            ButtonEditQuestion.Enabled = False
        Else
            If CQquestionnumber > 0 Then
                ' Because slot 0 is unused, a cqTest sized 0 to 5 reads "number 2 of 5".
                status = "This Question is number " & CStr(CQquestionnumber) & " of " & CStr(UBound(cqTest))
            End If
            ButtonAddQuestion.Enabled = True
            ButtonEditQuestion.Enabled = True
        End If

        ' When the question is saved and CQquestionnumber is 0 or less, status is never assigned
        ' and the label is cleared.
        LabelQuestionStatus.Text = status
    End Sub

    ''' <summary>
    ''' Dragging the splitter changes the panel widths, so the inner panels are centred again.
    ''' </summary>
    Private Sub Splitter4_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitter4.DragLeave
        resizeform()
    End Sub

    ''' <summary>
    ''' Validation shows its message box here, and nothing is stored if it fails.
    ''' </summary>
    Private Sub ButtonAddQuestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddQuestion.Click
        ' all tests are validated before being added to the test
        If ValidateQuestion(True) = False Then Exit Sub
        ' Passes 0, while Edit passes CQquestionnumber. The next line expects the new question to
        ' be the last list item, and selecting it fires ListViewTest_SelectedIndexChanged, which
        ' loads it and sets CQquestionnumber and CQUnsaved.
        AddQuestionToTest(0)
        ' after insertion always select the new question
        ListViewTest.Items(ListViewTest.Items.Count - 1).Selected = True
        ' The label shows "No Questions" for an empty test and otherwise the count, for example "3
        ' Questions".
        If UBound(cqTest) < 1 Then
            LabelTestName.Text = "No Questions"
        Else
            LabelTestName.Text = CStr(UBound(cqTest)) & " Questions"
        End If
    End Sub

    ''' <summary>
    ''' All problems are collected in errmessage so one message box can list them all. showhelp only
    ''' decides whether that box appears; the return value is the same either way.
    ''' </summary>
    Private Function ValidateQuestion(ByVal showhelp As Boolean) As Boolean
        Dim valid As Boolean = True
        Dim errmessage As String
        Dim i As Integer
        'check for a question
        Dim cnt As Integer
        Dim answerselected As Boolean = False
        ' Only an empty string fails this check, so a question made of spaces passes.
        If TextBoxQuestion.Text = "" Then
            valid = False
            errmessage = "Please provide a question" & vbCrLf
        End If
        'check for an answer
        If ListViewAnswer.Items.Count < 1 Then
            valid = False
            errmessage = errmessage & "Please provide at least one answer" & vbCrLf
        Else
            ' check correct answer selected
            cnt = ListViewMulti.Items.Count
            ' The multiple-choice check runs only when distractors exist; with none, any answer
            ' passes. Only the first answer item is compared, and only by exact text, so an answer
            ' "5 mg" against distractors "5mg" and "10 mg" fails.
            If cnt > 0 Then
                For i = 0 To cnt - 1
                    'look for correct answer in other lists
                    If ListViewAnswer.Items(0).Text = ListViewMulti.Items(i).Text Then
                        answerselected = True
                        Exit For
                    End If
                Next
                If Not answerselected Then
                    valid = False
                    errmessage = errmessage & "Please select one of the multichoice distractors as an answer"
                End If
            End If
        End If
        ' The messages were gathered above, so one box lists every failed check.
        If showhelp = True And Not valid Then
            MsgBox(errmessage)
        End If

        Return valid
    End Function

    ''' <summary>
    ''' Labels are rebuilt from array positions, so after a refresh item "Q.n" always stands for
    ''' cqTest(n). reorderlistview depends on this mapping.
    ''' </summary>
    Private Sub Refreshtestlist()
        Dim count As Integer
        'Refresh the display of the test list
        Try
            ListViewTest.Clear()
            ListViewTest.BeginUpdate()
            ' With UBound 0 (only the unused slot) the loop adds nothing and the list stays empty.
            For count = 1 To UBound(cqTest)
                ListViewTest.Items.Add("Q." & CStr(count))
            Next count
            ListViewTest.EndUpdate()
            ' set deletequestion state
            If UBound(cqTest) > 0 Then
                ButtonTestDeleteQuestion.Enabled = True
            Else
                ButtonTestDeleteQuestion.Enabled = False
            End If
        Catch
            MsgBox("Error Refreshing Test List")
        End Try
    End Sub

    'Handle Lists in Tests
    'select question
    Private Sub ListViewTest_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewTest.SelectedIndexChanged
        'find the selected item
        Dim qn As Integer
        Dim i As Integer = -1
        Dim cnt As Integer


        'doesn't like it if it has already found this one
        If dropping = True Then
            Exit Sub
        End If

        ' Find Selected List
        cnt = ListViewTest.Items.Count
        ' Only the first selected item counts.
        For qn = 0 To cnt - 1
            If ListViewTest.Items(qn).Selected = True Then
                i = qn
                Exit For
            End If
        Next

        ' Didn't find a selected question
        If i = -1 Then Exit Sub

        Try
            ' Example: the third item has list index 2 and maps to cqTest(3).
            i += 1 'vb index starts at 0 array index starts at 1
            'Move question object to the createquestion object ready for cloning
            CreateQuestion = cqTest(i)
            ' change the current question list
            CQquestionnumber = i
            ' Marking the question saved with its slot number lets Edit overwrite that slot
            ' instead of appending.
            CQUnsaved = False
            ' Any exception while loading is swallowed by the empty Catch, and the previous
            ' display stays.
            displayquestion(CreateQuestion)
            ButtonTestDeleteQuestion.Enabled = True

        Catch
        End Try

    End Sub

    'Drag and Drop Stuff
    Private Sub ListViewItemDrag(ByVal sender As Object, ByVal e As ItemDragEventArgs) Handles ListViewTest.ItemDrag
        ' starts the drag drop operation and sets the data to be dragged
        DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub
    ''' <summary>
    ''' Any data is accepted as a move here; ListViewDragDrop checks that the data is a ListViewItem
    ''' before acting on it.
    ''' </summary>
    Private Sub ListViewDragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles ListViewTest.DragEnter
        ' sets the effect of the drag
        e.Effect = DragDropEffects.Move
    End Sub
    ''' <summary>
    ''' Moves a question's list item to just above the item it is dropped on, then rebuilds cqTest
    ''' from the new item order.
    ''' </summary>
    Private Sub ListViewDragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles ListViewTest.DragDrop
        Dim itemDestX As Integer
        Dim itemDestY As Integer
        Dim pointDropLocation As Point
        Dim lvDropTarget As ListView = DirectCast(sender, ListView)
        Dim itmDragged As ListViewItem
        Dim itmDropTarget As ListViewItem

        ' Setting dropping stops ListViewTest_SelectedIndexChanged from loading a question while the
        ' insert and remove below shift the selection; it is cleared just before reorderlistview
        ' so that the final selection does load the moved question.
        dropping = True

        ' find ListView that this is being dropped into
        ' and find the drop location
        pointDropLocation = lvDropTarget.PointToClient(New Point(e.X, e.Y))

        ' e.X and e.Y are screen coordinates, so they are converted to the list's client
        ' coordinates before GetItemAt is used.
        itemDestX = pointDropLocation.X
        pointDropLocation = lvDropTarget.PointToClient(New Point(e.X, e.Y))

        itemDestY = pointDropLocation.Y
        ' if the object is being dropped into the same ListView
        If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then
            ' Which item were we dragging?
            itmDragged = e.Data.GetData("System.Windows.Forms.ListViewItem")
            ' Which item are we going to insert it next to?
            itmDropTarget = DirectCast(sender, ListView).GetItemAt(itemDestX, itemDestY)
            ' A drop on empty space or on the dragged item itself moves nothing.
            If itmDropTarget Is Nothing OrElse itmDropTarget Is itmDragged Then dropping = False : Exit Sub
            ' The clone goes in at the target's index, pushing the target down, and the original
            ' is then removed. Example: Q.1 to Q.4 with Q.4 dropped on Q.2 gives Q.1, Q.4, Q.2,
            ' Q.4 and then Q.1, Q.4, Q.2, Q.3.
            lvDropTarget.Items.Insert(itmDropTarget.Index, itmDragged.Clone)
            itmDragged.Remove()
            dropping = False
            ' After the removal the moved item sits directly before the target, so the target's
            ' current index is passed. In the example Q.2 is now at index 2, and reorderlistview
            ' selects index 1, which is the moved Q.4; dragging downward works out the same way.
            reorderlistview(itmDropTarget.Index)
        End If
        ' Data that is no list item moves nothing.
        dropping = False
    End Sub

    ''' <summary>
    ''' Each item's "Q.n" label still names the array slot it came from, so reading the labels in
    ''' their new order gives the new sequence. Labels Q.1, Q.4, Q.2, Q.3 give reordered(1 to 4) =
    ''' cqTest(1), cqTest(4), cqTest(2), cqTest(3).
    ''' </summary>
    Private Sub reorderlistview(ByVal destIndex As Integer)
        ' A separate copy is needed because writing into cqTest in place would overwrite slots
        ' that are still to be read. It is sized to UBound(cqTest) so the two arrays match index
        ' for index.
        Dim reordered(UBound(cqTest)) As question  ' Extra work space
        Dim index As Integer
        Dim i As Integer
        Dim j As Integer
        Dim itemtext As String
        ' Reorder the array
        For i = 0 To UBound(cqTest) - 1
            itemtext = ListViewTest.Items(i).Text
            itemtext = itemtext.Replace("Q.", "")
            index = CInt(itemtext)
            reordered(i + 1) = cqTest(index)
        Next

        For j = 1 To UBound(reordered)
            cqTest(j) = reordered(j)
        Next

        ' The refresh relabels the items Q.1 to Q.n to match the new positions. Because dropping
        ' is already False, the selection below loads the moved question.
        Refreshtestlist()
        ' Select the Destination Question once it is moved
        ListViewTest.Items(destIndex - 1).Selected = True

    End Sub

    ' Delete Test Question
    Private Sub ButtonTestDeleteQuestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTestDeleteQuestion.Click
        Dim qn, i As Object
        Dim foundone As Integer = -1
        ' cope with no questions in test
        Try
            'Looks for selected question in the question list
            For qn = 0 To ListViewTest.Items.Count - 1
                ' The first selected item is the one deleted.
                If ListViewTest.Items(CInt(qn)).Selected = True Then
                    foundone = qn
                    Exit For
                End If
            Next

            ' didn't find a question, then just exit
            If foundone = -1 Then Exit Sub
            ' Converts the list index to the one-based array index.
            foundone += 1
            ' Moves all the questions down one
            If foundone < UBound(cqTest) Then
                For i = foundone To UBound(cqTest) - 1
                    cqTest(i) = cqTest(i + 1)
                Next
            End If
            ' Deleting the only question leaves UBound at 0, with just the unused slot left.
            ReDim Preserve cqTest(UBound(cqTest) - 1)

            'Display the next question in the list
            If UBound(cqTest) > 0 Then
                Refreshtestlist()
                CQquestionnumber = foundone
                ' When the deleted question was last, its old position is now past the end and the
                ' new last item is selected instead. For example, deleting 5 of 5 selects index 3,
                ' which is Q.4. Otherwise the same position now holds the following question.
                ' Either selection fires ListViewTest_SelectedIndexChanged, which loads it.
                If (foundone - 1) > ListViewTest.Items.Count - 1 Then
                    ListViewTest.Items(ListViewTest.Items.Count - 1).Selected = True
                Else
                    ListViewTest.Items(foundone - 1).Selected = True
                End If
                QuestionStatus()
            Else 'deleting the last question
                ' With no questions left, CQquestionnumber is -1 and CQUnsaved is True, so
                ' QuestionStatus disables Edit.
                CQquestionnumber = -1
                CQUnsaved = True
                'Refresh the display of the test list
                Refreshtestlist()
                QuestionStatus()

            End If
        Catch
            ' Shows the message of whatever error stopped the delete. The label update below still
            ' runs.
            MsgBox(Err.Description)
        End Try
        If UBound(cqTest) < 1 Then
            LabelTestName.Text = "No Questions"
        Else
            LabelTestName.Text = CStr(UBound(cqTest)) & " Questions"
        End If
    End Sub
    'Edit Question
    Private Sub ButtonEditQuestion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEditQuestion.Click
        'used for editing existing questions
        If ValidateQuestion(True) = False Then Exit Sub
        ' Overwrites the current slot. Reselecting its item at CQquestionnumber - 1 loads the
        ' stored version again.
        AddQuestionToTest(CQquestionnumber)
        ListViewTest.Items(CQquestionnumber - 1).Selected = True
    End Sub
#End Region

#Region "SplashScreen"
    ''' <summary>
    ''' The dialog opens on the current colour. The result of ShowDialog is not checked, but after
    ''' Cancel .Color still holds that starting colour, so the heading keeps its colour.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim colordialog As New ColorDialog
        With colordialog
            .Color = TextBoxSplashHeading.ForeColor
            .ShowDialog()
            TextBoxSplashHeading.ForeColor = .Color
        End With
    End Sub

    ''' <summary>
    ''' ShowEffects False hides the effects options (strikeout, underline and colour) in the dialog.
    ''' On Cancel .Font keeps the starting font.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim fontdialog As New FontDialog
        With fontdialog
            .Font = TextBoxSplashHeading.Font
            .ShowEffects = False
            .ShowDialog()
            TextBoxSplashHeading.Font = .Font
        End With
    End Sub

    ''' <summary>
    ''' The heading background goes on both the panel and the text box so the heading appears as one
    ''' block.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Dim colordialog As New ColorDialog
        With colordialog
            .Color = PanelSplashHeading.BackColor
            .ShowDialog()
            PanelSplashHeading.BackColor = .Color
        End With
        TextBoxSplashHeading.BackColor = colordialog.Color
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Dim colordialog As New ColorDialog
        With colordialog
            .Color = TextBoxSplashInstructions.ForeColor
            .ShowDialog()
            TextBoxSplashInstructions.ForeColor = .Color
        End With
    End Sub
    ''' <summary>
    ''' The instructions background is also applied to the picture panel and SplitterSplash3, the
    ''' same pairing SplashRefresh uses.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim colordialog As New ColorDialog
        With colordialog
            .Color = TextBoxSplashInstructions.BackColor
            .ShowDialog()
            TextBoxSplashInstructions.BackColor = .Color
        End With
        PanelSplashPicture.BackColor = colordialog.Color
        SplitterSplash3.BackColor = TextBoxSplashInstructions.BackColor
    End Sub
    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Dim fontdialog As New FontDialog
        With fontdialog
            .Font = TextBoxSplashInstructions.Font
            .ShowEffects = False
            .ShowDialog()
            TextBoxSplashInstructions.Font = .Font
        End With
    End Sub

    ''' <summary>
    ''' The splitters are recoloured to match their neighbours: SplitterSplash1 takes the splash
    ''' background and SplitterSplash2 takes the heading background again.
    ''' </summary>
    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Dim colordialog As New ColorDialog
        With colordialog
            .Color = PanelSplash.BackColor
            .ShowDialog()
            PanelSplash.BackColor = .Color
        End With
        SplitterSplash1.BackColor = PanelSplash.BackColor
        SplitterSplash2.BackColor = PanelSplashHeading.BackColor
    End Sub

    ''' <summary>
    ''' All four picture controls are shown or hidden together.
    ''' </summary>
    Private Sub CheckBoxSplashShowPicture_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxSplashShowPicture.CheckedChanged
        Try
            If CheckBoxSplashShowPicture.Checked = True Then
                TextBoxSplashPicture.Visible = True
                PictureBoxSplashPicture.Visible = True
                SplashPicture.Visible = True
                PanelSplashPicture.Visible = True
            Else
                TextBoxSplashPicture.Visible = False
                PictureBoxSplashPicture.Visible = False
                SplashPicture.Visible = False
                PanelSplashPicture.Visible = False
            End If
        Catch
            MsgBox("Error showing picture from Check Box change")
        End Try
    End Sub

    ' Subroutine Refresh SplashScreen for Submission
    Private Sub SplashRefresh(ByVal x As SplashScreen)

        ' SplashRefresh copies every setting of x into the editor controls. All steps share one
        ' Try, so an error at any step, such as a font family name that is not installed (New
        ' FontFamily throws), skips the rest and shows a message.
        Dim newfont As Font
        Dim myFont As FontFamily
        Dim myFontStyle As FontStyle
        Dim pointvalue As Integer

        Try
            ' Show Image
            CheckBoxSplashShowPicture.Checked = x.ShowImage
            If x.ShowImage = True Then
                SplashPicture.Image = x.Image
                PanelSplashPicture.Visible = True
            Else
                PanelSplashPicture.Visible = False
            End If

            ' Show Splash Screen
            TextBoxLoginAdditionalInstructions.Text = x.LoginAdditionalInstructions
            ' The splash settings are applied in this order: background, heading, instructions,
            ' button, login colours, splitters, link, fonts and then the login options.
            CheckBoxShowSplash.Checked = x.ShowSplash
            ' The Splash Screen 
            PanelSplash.BackColor = x.SplashBackground
            ' Heading
            TextBoxSplashHeading.Text = x.HeadingText
            TextBoxSplashHeading.ForeColor = x.HeadingForeground
            TextBoxSplashHeading.BackColor = x.HeadingBackground
            PanelSplashHeading.BackColor = x.HeadingBackground
            ' Instructions
            TextBoxSplashInstructions.Text = x.InstructionsText
            TextBoxSplashInstructions.ForeColor = x.InstructionsForeground
            TextBoxSplashInstructions.BackColor = x.InstructionsBackground
            PanelSplashPicture.BackColor = x.InstructionsBackground
            ' Button
            SplashButton.Text = x.ButtonText
            TextBoxSplashButton.Text = x.ButtonText
            SplashButton.ForeColor = x.ButtonForeground
            SplashButton.BackColor = x.ButtonBackground
            ' Login Instructions
            TextBoxLoginAdditionalInstructions.ForeColor = x.LoginForeground
            TextBoxLoginAdditionalInstructions.BackColor = x.LoginBackground

            ' The splitters copy colours already assigned above, so these lines must stay after
            ' the background assignments.
            SplitterSplash1.BackColor = PanelSplash.BackColor
            SplitterSplash2.BackColor = PanelSplashHeading.BackColor
            SplitterSplash3.BackColor = TextBoxSplashInstructions.BackColor

            'Splash Screen and Login Link
            TextBoxSplashLinkText.Text = x.LinkText
            TextBoxSplashLinkURL.Text = x.LinkURL
            LinkLabelSplash.ForeColor = x.ButtonForeground
            LinkLabelSplash.LinkColor = x.ButtonForeground
            ' With a link, the navigation panel is 64 tall and the button sits at 24, leaving room
            ' for the link above it. Without one the panel is 48 and the button sits at 8. In both
            ' layouts there are 40 pixels from the button's top to the panel bottom.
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

            ' Button Font
            myFont = New FontFamily(x.ButtonFont)
            myFontStyle = x.ButtonFontstyle
            pointvalue = x.ButtonFontSize
            newfont = New Font(myFont, pointvalue, myFontStyle)
            SplashButton.Font = newfont

            'Heading Font
            myFont = New FontFamily(x.HeadingFont)
            myFontStyle = x.HeadingFontstyle
            pointvalue = x.HeadingFontSize
            newfont = New Font(myFont, pointvalue, myFontStyle)
            TextBoxSplashHeading.Font = newfont

            'Instruction Font
            myFont = New FontFamily(x.InstructionsFont)
            myFontStyle = x.InstructionsFontstyle
            pointvalue = x.InstructionsFontSize
            newfont = New Font(myFont, pointvalue, myFontStyle)
            TextBoxSplashInstructions.Font = newfont

            'Login Font
            myFont = New FontFamily(x.LoginFont)
            myFontStyle = x.LoginFontstyle
            pointvalue = x.LoginFontSize
            newfont = New Font(myFont, pointvalue, myFontStyle)
            TextBoxLoginAdditionalInstructions.Font = newfont


            ' Login
            'Show Login Form
            CheckBoxRequireLogin.Checked = x.LoginRequired
            ' Show Login on Splash
            CheckBoxIncorporateLoginIntoSplash.Checked = x.LoginShowOnSplash
            ' Prompts
            ' Number of Prompts
            Dim i As Integer
            ' Prompts come from x's default indexed property, counted from 1 to
            ' LoginNumberOfPrompts. A count of 0 leaves the list empty.
            ListViewPrompt.Clear()
            For i = 1 To x.LoginNumberOfPrompts
                ListViewPrompt.Items.Add(x(i))
            Next
            ' Others
            CheckBoxRequireAllFieldsToBeCompleted.Checked = x.RequireAllFieldsToBeCompleted
            ' The last two options are copied straight from x.
            CheckBoxLock.Checked = x.lock

        Catch
            ' Err.Description names the step that failed.
            MsgBox("Error refreshing Splash Screen:" & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' The button foreground is shared with the link label's ForeColor and LinkColor, matching
    ''' SplashRefresh.
    ''' </summary>
    Private Sub LinkLabel9_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        Dim colordialog As New ColorDialog
        With colordialog
            .Color = SplashButton.ForeColor
            .ShowDialog()
            SplashButton.ForeColor = .Color
        End With
        LinkLabelSplash.ForeColor = colordialog.Color
        LinkLabelSplash.LinkColor = colordialog.Color
    End Sub

    ''' <summary>
    ''' Only the button background changes here; the link label does not follow it.
    ''' </summary>
    Private Sub LinkLabel8_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        Dim colordialog As New ColorDialog
        With colordialog
            .Color = SplashButton.BackColor
            .ShowDialog()
            SplashButton.BackColor = .Color
        End With
    End Sub
    ''' <summary>
    ''' On Cancel the button keeps its current font, because .Font still holds it.
    ''' </summary>
    Private Sub LinkLabel10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        Dim fontdialog As New FontDialog

        With fontdialog
            .Font = SplashButton.Font
            .ShowEffects = False
            .ShowDialog()
            SplashButton.Font = .Font
        End With
    End Sub
    ''' <summary>
    ''' Keeps the preview button's text in step with its text box. SplashRefresh sets both from the
    ''' same value.
    ''' </summary>
    Private Sub TextBoxSplashButton_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSplashButton.TextChanged
        SplashButton.Text = TextBoxSplashButton.Text()
    End Sub

    ''' <summary>
    ''' The dialog starts from the path in TextBoxSplashPicture, and an empty FileName ends the
    ''' handler without loading anything.
    ''' </summary>
    Private Sub PictureBoxSplashPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxSplashPicture.Click
        Dim file As String
        Dim fileloc As New OpenFileDialog
        fileloc.FileName = TextBoxSplashPicture.Text
        ' Offers four filter choices in order: GIF, JPEG, BMP and all files.
        fileloc.Filter = "GIF files (*.gif)|*.gif|JPEG files (*.jpg)|*.jpg|BMP files (*.bmp)|*.bmp|All files (*.*)|*.*"
        fileloc.Title = "Open Splash Screen Picture"
        fileloc.RestoreDirectory = True
        fileloc.ShowDialog()
        If fileloc.FileName = "" Then
            Exit Sub
        End If
        Try
            file = fileloc.FileName
            ' Read from a copy in memory, so the file is not kept open while the image is in use.
            SplashPicture.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(file)))
            ' The path is stored only after the image loads, so a file that fails to load keeps
            ' the previous path and image.
            TextBoxSplashPicture.Text = file
        Catch
            MsgBox("Can't load picture")
        End Try
    End Sub

#End Region

End Class
