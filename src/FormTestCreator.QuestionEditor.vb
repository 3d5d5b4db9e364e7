' Drives the question-editing side of the test creator form. On load it builds a two-level tree of
' the nine question categories from QD and their level descriptions, and selecting a node shows
' that category's long description. displayquestion fills the question, answer, multiple-choice,
' help, prescription pad and picture controls, and cleardisplay resets them. The button and
' text-change handlers edit the answer and multiple-choice lists, after which checkanswerstatus
' and checkhelp set tab icons (ImageIndex 0 shows the marker, -1 hides it) to show which sections
' hold content. The treeafterselect flag must be True before tree selections update the
' description label.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Resources
Imports System.ComponentModel

Partial Public Class FormTestCreator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' -1 means no question is being edited; ButtonClearAll_Click and Load both set it back to -1.
    ''' </summary>
    Dim CQquestionnumber As Integer = -1
    Dim CQUnsaved As Boolean = True
    Dim cqTest(0) As question
    Dim cqquestiontotal As Integer = -1
    Dim dropping As Boolean = False
    Dim cqTestFileName As String = ""
    Dim selectedtestpic As Integer = -1
    Dim selectedprompt As Integer = 1

    ''' <summary>
    ''' Sized (3), so indices 0 to 3 exist; Load fills only 1 to 3 and leaves element 0 at its
    ''' default.
    ''' </summary>
    Dim logmin(3) As Integer
    Dim logcheck(3) As Boolean

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

#End Region


#Region "FormLoad"

    Private Sub FormTestCreator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The window title shows whether the product is registered and adds a trial notice when it
        ' is not.
        If Registered.Registered = True Then
            Me.Text = "Drug Calculations Test Creator"
        Else
            Me.Text = "Drug Calculations Test Creator - Trial Version - Please Register"
        End If


        cqFileName = ""
        cqFileNameOnly = ""

        logmin(1) = 30
        logmin(2) = 30
        logmin(3) = 30
        logcheck(1) = False
        logcheck(2) = False
        logcheck(3) = False

        cqSplash = New SplashScreen

        cqOptions = New Options

        cqQuestionType = New questtypeEx


        ' The tree is built before treeafterselect is set True, so selections made while building
        ' do not touch the description label.
        UpdateTreeView()

        OptionsRefresh()

        CQquestionnumber = -1
        treeafterselect = True
        SplashDefault = SplashReview()
        
    End Sub


    ''' <summary>
    ''' Rebuilds the tree from scratch. Each category 1 to 9 gets one root labelled with its
    ''' ShortDescription, plus one child per level only when the category has more than one level,
    ''' so a single-level category appears as a bare root. whatparent and whatchild later map a node
    ''' back to these indices by matching its text.
    ''' </summary>
    Private Sub UpdateTreeView()
        treeafterselect = False

        TreeViewGenerate.BeginUpdate()
        TreeViewGenerate.Nodes.Clear()

        For i As Integer = 1 To 9
            Dim tn As New TreeNode(QD(i).ShortDescription)
            TreeViewGenerate.Select()
            TreeViewGenerate.Nodes.Add(tn)

            ' Example: a category with levels = 3 gets children for LevelDescription(1) to (3);
            ' with levels = 1 it gets none.
            If QD(i).levels > 1 Then
                For j As Integer = 1 To QD(i).levels
                    Dim tn2 As New TreeNode(QD(i).LevelDescription(j))
                    TreeViewGenerate.Nodes(tn.Index).Nodes.Add(tn2)
                Next
            End If
        Next

        TreeViewGenerate.EndUpdate()

        TreeViewGenerate.Select()

        ' Left False here, so callers must set treeafterselect True themselves, as Load does,
        ' before node selection updates the description.
        treeafterselect = False
    End Sub

    Private Sub TreeViewGenerate_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewGenerate.AfterSelect

        ' Suppressed while the tree is being rebuilt and until Load finishes.
        If treeafterselect = False Then Exit Sub

        ' A category root and any of its level children both show the parent category's long
        ' description, since whatparent matches either text.
        LabelQuestionDescription.Text = QD(whatparent()).LongDescription

    End Sub

    ''' <summary>
    ''' Returns the level number whose LevelDescription equals the selected node's text, searching
    ''' categories 1 to 9 in order, or 0 when nothing matches, as happens when a root is selected.
    ''' If two categories share a level description, the first category's match wins. It reads
    ''' SelectedNode, so a node must be selected.
    ''' </summary>
    Private Function whatchild() As Integer
        For loop1 As Integer = 1 To 9
            For loop2 As Integer = 1 To QD(loop1).levels
                If QD(loop1).LevelDescription(loop2) = TreeViewGenerate.SelectedNode.Text Then
                    Return loop2
                End If
            Next
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Returns the category number 1 to 9 whose ShortDescription, or any LevelDescription of a
    ''' multi-level category, equals the selected node's text, and 0 when nothing matches. Because
    ''' matching is by text, a duplicated description resolves to the lowest category.
    ''' </summary>
    Private Function whatparent() As Integer
        For loop1 As Integer = 1 To 9
            If QD(loop1).ShortDescription = TreeViewGenerate.SelectedNode.Text Then
                Return loop1
            ElseIf QD(loop1).levels > 1 Then
                For loop2 As Integer = 1 To QD(loop1).levels
                    If QD(loop1).LevelDescription(loop2) = TreeViewGenerate.SelectedNode.Text Then
                        Return loop1
                    End If
                Next
            End If

        Next
        Return 0
    End Function


    Private Sub ButtonClearQuestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearQuestion.Click
        TextBoxQuestion.Text = ""

    End Sub
#End Region

#Region "displayquestion"

    ''' <summary>
    ''' Clears the editor, then loads a question. Only the text comes from the parameter; answers,
    ''' help, multiple choice, pad and picture settings are read from CreateQuestion. It finishes by
    ''' refreshing the tab icons and QuestionStatus so the indicators match the loaded content.
    ''' </summary>
    Private Sub displayquestion(ByVal question As question)

        cleardisplay()

        TextBoxQuestion.Text = question.text

        ListViewAnswer.BeginUpdate()

        Dim loop1 As Integer
        Dim loop2 As Integer
        Dim found As Boolean = False

        ' A zero answer counts as no single answer and is not listed.
        If CreateQuestion.answer <> 0 Then
            ListViewAnswer.Items.Add(CreateQuestion.answer)
        End If

        ' Each extra answer is right-trimmed and added only if no listed item has the same trimmed
        ' text. Example: answer 2.5 lists "2.5"; answers(1) = "2.5   " trims to "2.5", matches it,
        ' and is skipped.
        For loop1 = 1 To CreateQuestion.NoOfAnswers
            found = False

            For loop2 = 0 To (ListViewAnswer.Items.Count - 1)
                If RTrim(CreateQuestion.answers(loop1)) = RTrim(ListViewAnswer.Items.Item(loop2).Text) Then
                    found = True
                End If

            Next

            If found = False Then ListViewAnswer.Items.Add(RTrim(CreateQuestion.answers(loop1)))

        Next


        ListViewAnswer.EndUpdate()

        ' fill our help screen
        If CreateQuestion.NoOfHelpMethods > 0 Then TextBoxHelp.Text = CreateQuestion.help(1)
        ' The second help box is filled only when at least two help methods exist.
        If CreateQuestion.NoOfHelpMethods > 1 Then TextBoxHelp2.Text = CreateQuestion.help(2)

        If CreateQuestion.NoofMultiChoiceAnswers > 0 Then
            ListViewMulti.BeginUpdate()
            For loop1 = 1 To CreateQuestion.NoofMultiChoiceAnswers
                ListViewMulti.Items.Add(CreateQuestion.MultiChoice(loop1))
            Next
            ListViewMulti.EndUpdate()
        End If

        ' fill our prescription pad

        If CreateQuestion.QuestionEffect_Prescription_Pad = True Then

            ' The pad group is enabled only for questions that use the prescription pad; otherwise
            ' it stays as cleardisplay left it.
            CheckBoxShowPad.Checked = True
            GroupBoxPad.Enabled = True

            TextBoxPadDrug.Text = CreateQuestion.DrugName
            TextBoxPadDose.Text = CreateQuestion.DrugDose
            TextBoxPadRoute.Text = CreateQuestion.DrugForm
            TextBoxPadAdditional.Text = CreateQuestion.PrescriptionInstructions

        End If

        ' identify how our picture is specified

        Dim picturetype As Integer = 3

        ' picturetype 1 means a dose-on-bottle label, 2 an image and 3 no picture; it stays 3 when
        ' neither test below applies.
        Dim noimage As Boolean = False

        ' The reference comparison against PictureBoxNul.Image detects the placeholder image that
        ' cleardisplay also uses for an empty preview.
        If CreateQuestion.Image Is PictureBoxNul.Image Then noimage = True

        ' A SystemPicture other than -99 selects a built-in picture even when no image object is
        ' set.
        If noimage = False Or CreateQuestion.SystemPicture <> -99 Then
            picturetype = 2
        End If

        ' Checked last, so dose-on-bottle takes precedence over any image. Example: a question
        ' with both a system picture and DoseOnBottle ends as type 1.
        If CreateQuestion.QuestionEffect_DoseOnBottle = True Then
            picturetype = 1
        End If

        Select Case picturetype

            Case 1

                RadioButton1.Checked = True

                TextBoxBottleName.Text = CreateQuestion.DrugLabelName
                TextBoxBottleDose.Text = CreateQuestion.DrugLabelDose

            Case 2

                RadioButton2.Checked = True


                ' identify if the question has an image or not

                If CreateQuestion.SystemPicture <> -99 Then

                    ' If SystemPicture is not a valid index into the menu image list, the preview
                    ' falls back to ImageListTick image 1, but selectedpic still records the
                    ' stored value.
                    Try
                        CheckBoxSystemPic.Checked = True
                        PictureBoxPreview.Image = myMenu.ImageList.Images.Item(CreateQuestion.SystemPicture)
                    Catch
                        PictureBoxPreview.Image = ImageListTick.Images.Item(1)
                    End Try

                    selectedpic = CreateQuestion.SystemPicture

                Else

                    CheckBoxSystemPic.Checked = False
                    PictureBoxPreview.Image = CreateQuestion.Image

                End If

            Case 3

                RadioButton3.Checked = True

        End Select

        checkanswerstatus()

        QuestionStatus()

    End Sub


    ''' <summary>
    ''' Resets every editor control to an empty question. The later radio assignment wins, so
    ''' RadioButton3 (no picture) ends up checked, and CheckBoxSystemPic is left checked.
    ''' </summary>
    Private Sub cleardisplay()

        selectedpic = -1


        PictureBoxPreview.Image = PictureBoxNul.Image

        ButtonEditQuestion.Enabled = False

        TextBoxQuestion.Text = ""
        TextBoxHelp.Text = ""
        TextBoxHelp2.Text = ""
        TextBoxAnswer.Text = ""
        ListViewAnswer.Clear()
        ListViewMulti.Clear()
        TextBoxMulti.Text = ""
        LinkLabelMakeMultiAnswer.Visible = False
        ' Runs after both lists are emptied, so it removes the answer and multiple-choice tab
        ' icons.
        checkanswerstatus()
        CheckBoxShowPad.Checked = False
        GroupBoxPad.Enabled = False
        TextBoxPadDrug.Text = ""
        TextBoxPadDose.Text = ""
        TextBoxPadRoute.Text = ""
        TextBoxPadAdditional.Text = ""
        ButtonDeleteMulti.Enabled = False
        ButtonDeleteAnswer.Enabled = False

        RadioButton1.Checked = True
        TextBoxBottleName.Text = ""
        TextBoxBottleDose.Text = ""

        RadioButton3.Checked = True
        TextBoxPicture.Text = ""

        CheckBoxSystemPic.Checked = True


        clearsplash()

    End Sub

    Private Sub clearsplash()
    End Sub
#End Region

#Region "Answers"

    Private Sub ListViewAnswer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnswer.SelectedIndexChanged
        checkanswerlist()
    End Sub

    ''' <summary>
    ''' Returns the index of the first selected answer item, or -1, and copies that item's text into
    ''' TextBoxAnswer. Delete is enabled only while an item is selected. loop1 still holds the found
    ''' index afterwards because Exit For leaves the loop variable unchanged.
    ''' </summary>
    Private Function checkanswerlist() As Integer

        Dim loop1 As Integer
        Dim itemfound As Integer = -1

        For loop1 = 0 To (ListViewAnswer.Items.Count - 1)
            If ListViewAnswer.Items.Item(loop1).Selected = True Then
                itemfound = loop1
                Exit For
            End If
        Next

        If itemfound > -1 Then

            TextBoxAnswer.Text = ListViewAnswer.Items.Item(loop1).Text
            ButtonDeleteAnswer.Enabled = True

        Else

            ButtonDeleteAnswer.Enabled = False

        End If

        Return itemfound

    End Function

    ''' <summary>
    ''' Applies the same pattern to the multiple-choice list and also shows the link label. The
    ''' label says the item is already the answer when some answer item has exactly the same text
    ''' (no trimming); otherwise it offers to make the item the answer.
    ''' </summary>
    Private Function checkmultilist() As Integer

        Dim loop1 As Integer
        Dim itemfound As Integer = -1
        Dim linktext As String = "Make this item the answer"

        For loop1 = 0 To (ListViewMulti.Items.Count - 1)
            If ListViewMulti.Items.Item(loop1).Selected = True Then
                itemfound = loop1
                Exit For
            End If
        Next

        If itemfound > -1 Then

            TextBoxMulti.Text = ListViewMulti.Items.Item(loop1).Text
            ButtonDeleteMulti.Enabled = True
            LinkLabelMakeMultiAnswer.Visible = True

            If ListViewAnswer.Items.Count > 0 Then
                For loop2 As Integer = 0 To (ListViewAnswer.Items.Count - 1)
                    If ListViewAnswer.Items.Item(loop2).Text = TextBoxMulti.Text Then
                        linktext = "This is the answer to the question"
                        Exit For
                    End If
                Next
            Else
                linktext = "Make this item the answer"
            End If

            LinkLabelMakeMultiAnswer.Text = linktext

        Else

            ButtonDeleteMulti.Enabled = False
            LinkLabelMakeMultiAnswer.Visible = False

        End If

        Return itemfound

    End Function


    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        TextBoxAnswer.Text = ""
    End Sub

    Private Sub TextBoxAnswer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxAnswer.TextChanged

        ' Clear and Add are both enabled only while the answer box holds text, so an empty answer
        ' cannot be added.
        If TextBoxAnswer.Text = "" Then ButtonClear.Enabled = False Else ButtonClear.Enabled = True
        If TextBoxAnswer.Text <> "" Then ButtonAddAnswer.Enabled = True Else ButtonAddAnswer.Enabled = False

    End Sub


    ''' <summary>
    ''' Unlike displayquestion, this adds the text without checking for an equal entry already in
    ''' the list.
    ''' </summary>
    Private Sub ButtonAddAnswer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddAnswer.Click
        ListViewAnswer.Items.Add(TextBoxAnswer.Text)
        TextBoxAnswer.Text = ""
        checkanswerstatus()
    End Sub

    Private Sub ButtonDeleteAnswer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDeleteAnswer.Click

        ' Recomputes the selection instead of relying on the button's enabled state; nothing
        ' happens when no answer is selected.
        Dim itemfound As Integer = checkanswerlist()
        If itemfound < 0 Then Exit Sub

        Try
            ListViewAnswer.Items.RemoveAt(itemfound)
        Catch
        End Try
        ButtonDeleteAnswer.Enabled = False

        TextBoxAnswer.Text = ""
        checkanswerstatus()
        ' Refreshes the link label, since the removed answer may have been the one matching the
        ' selected option.
        checkmultilist()
    End Sub


    Private Sub Panel15_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel15.Paint

    End Sub

    Private Sub TextBoxHelp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxHelp.TextChanged

        ' Each help page's tab icon follows whether its box has text, and checkhelp then rolls
        ' both pages into the Solution tab.
        If TextBoxHelp.Text <> "" Then

            ButtonClearHelp1.Enabled = True
            TabControlHelp.TabPages(0).ImageIndex = 0

        Else

            ButtonClearHelp1.Enabled = False
            TabControlHelp.TabPages(0).ImageIndex = -1

        End If

        checkhelp()
    End Sub

    Private Sub TextBoxHelp2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxHelp2.TextChanged

        If TextBoxHelp2.Text <> "" Then

            ButtonClearHelp2.Enabled = True
            TabControlHelp.TabPages(1).ImageIndex = 0

        Else

            ButtonClearHelp2.Enabled = False
            TabControlHelp.TabPages(1).ImageIndex = -1

        End If

        checkhelp()

    End Sub

#End Region

#Region "Question"

    Private Sub TextBoxQuestion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxQuestion.TextChanged
        If TextBoxQuestion.Text <> "" Then

            ButtonClearQuestion.Enabled = True
            TabControlQuestion.TabPages(0).ImageIndex = 0

        Else

            ButtonClearQuestion.Enabled = False
            TabControlQuestion.TabPages(0).ImageIndex = -1

        End If

    End Sub


    ''' <summary>
    ''' The Solution help tab shows the marker when either help box holds text.
    ''' </summary>
    Private Sub checkhelp()
        If TextBoxHelp.Text <> "" Or TextBoxHelp2.Text <> "" Then
            TabControlSolution.TabPages(1).ImageIndex = 0
        Else
            TabControlSolution.TabPages(1).ImageIndex = -1
        End If
    End Sub

#End Region

    Private Sub TabControlHelp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlHelp.SelectedIndexChanged

    End Sub

    Private Sub ButtonClearHelp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearHelp1.Click
        TextBoxHelp.Text = ""
    End Sub

    Private Sub ButtonClearHelp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearHelp2.Click
        TextBoxHelp2.Text = ""
    End Sub

    Private Sub ListViewAnswer_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnswer.Validated
        checkanswerstatus()

    End Sub

    ''' <summary>
    ''' Recomputes every section indicator from the current control state. Each block has its own
    ''' Try, so a failure in one, such as a missing tab page, does not stop the rest.
    ''' </summary>
    Private Sub checkanswerstatus()

        Try
            If ListViewAnswer.Items.Count > 0 Then
                TabControlSolution.TabPages(0).ImageIndex = 0
            Else
                TabControlSolution.TabPages(0).ImageIndex = -1
            End If
        Catch
        End Try

        Try
            ' remove prescription pad
            If ListViewMulti.Items.Count > 0 Then
                ' A non-empty multiple-choice list forces the pad off, so a question cannot show
                ' both.
                CheckBoxShowPad.Checked = False
                TabControlQuestion.TabPages(1).ImageIndex = 0
            Else
                TabControlQuestion.TabPages(1).ImageIndex = -1
                LinkLabelMakeMultiAnswer.Visible = False
            End If
        Catch
        End Try

        Try
            If CheckBoxShowPad.Checked = True Then
                TabControlSolution.TabPages(2).ImageIndex = 0
            Else
                TabControlSolution.TabPages(2).ImageIndex = -1
            End If
        Catch
        End Try

        Try
            If CheckBoxShowPad.Checked = True Then
                TabControlFeatures.TabPages(0).ImageIndex = 0
            Else
                TabControlFeatures.TabPages(0).ImageIndex = -1
            End If
        Catch
        End Try

        Try
            If RadioButton1.Checked = True Or RadioButton2.Checked = True Then
                TabControlFeatures.TabPages(1).ImageIndex = 0
            Else
                TabControlFeatures.TabPages(1).ImageIndex = -1
            End If
        Catch
        End Try

        ' Overrides the Solution tab 2 icon set above, so a picture choice alone also marks it.
        ' Example: with RadioButton2 checked and the pad off, the earlier block sets -1 and this
        ' one sets 0.
        If RadioButton1.Checked = True Or RadioButton2.Checked = True Or CheckBoxShowPad.Checked = True Then
            TabControlSolution.TabPages(2).ImageIndex = 0
        Else
            TabControlSolution.TabPages(2).ImageIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' Starts a fresh, unsaved question with no question number.
    ''' </summary>
    Private Sub ButtonClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearAll.Click
        cleardisplay()

        CQUnsaved = True
        CQquestionnumber = -1
        QuestionStatus()

    End Sub

    Private Sub TextBoxMulti_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMulti.TextChanged

        If TextBoxMulti.Text <> "" Then

            ButtonClearMulti.Enabled = True
            ' Adding is allowed only while the list has four items or fewer, which caps it at five
            ' entries. The check runs on text change, and adding clears the text, so it is
            ' re-evaluated before each add.
            If ListViewMulti.Items.Count > 4 Then
                ButtonAddMulti.Enabled = False
            Else
                ButtonAddMulti.Enabled = True
            End If
        Else
            ButtonClearMulti.Enabled = False
            ButtonAddMulti.Enabled = False

        End If

    End Sub

    Private Sub ButtonClearMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearMulti.Click
        TextBoxMulti.Text = ""
    End Sub

    Private Sub ButtonAddMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddMulti.Click
        ListViewMulti.Items.Add(TextBoxMulti.Text)
        TextBoxMulti.Text = ""

        checkanswerstatus()

    End Sub

    Private Sub ButtonDeleteMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDeleteMulti.Click
        Dim itemfound As Integer
        itemfound = checkmultilist()

        If itemfound < 0 Then Exit Sub

        ' If the removed option equals the first answer, the answers are cleared as well. The
        ' Catch covers an empty answer list, where Item(0) throws.
        Try
            If ListViewMulti.Items.Item(itemfound).Text = ListViewAnswer.Items.Item(0).Text Then
                ListViewAnswer.Items.Clear()
            End If
        Catch
        End Try

        Try
            ListViewMulti.Items.RemoveAt(itemfound)
        Catch
        End Try
        ButtonDeleteMulti.Enabled = False

        TextBoxMulti.Text = ""
        checkanswerstatus()
        LinkLabelMakeMultiAnswer.Visible = False

    End Sub

    Private Sub ListViewMulti_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewMulti.Validated
        checkanswerstatus()

    End Sub

    Private Sub ListViewMulti_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewMulti.SelectedIndexChanged
        checkmultilist()
    End Sub

    Private Sub LinkLabelMakeMultiAnswer_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelMakeMultiAnswer.LinkClicked
        ' Declared as Object, so the comparison and indexing below use late binding on the Integer
        ' that checkmultilist returns.
        Dim itemnumber As Object

        itemnumber = checkmultilist()

        If itemnumber > -1 Then
            ' Replaces the whole answer list with the chosen option, so that option becomes the
            ' single answer. It then switches to the first Solution tab, whose icon tracks the
            ' answer list.
            ListViewAnswer.Clear()
            ListViewAnswer.Items.Add(ListViewMulti.Items.Item((itemnumber)).Text)
            checkanswerstatus()
            checkmultilist()
            TabControlSolution.SelectedIndex = 0
        Else
            LinkLabelMakeMultiAnswer.Visible = False
        End If

    End Sub


End Class
