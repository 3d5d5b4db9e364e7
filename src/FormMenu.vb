''' <summary>
''' Runs the main menu and starts every kind of test from it. RefreshList fills ListBox1 from QD
''' entries 1 to 9 and then appends the entries returned by LoadMenuItems. A selection sets the
''' shared QType by matching the item's text. Selecting the same item again, or pressing Enter,
''' calls Generatetest; otherwise showselected and animatetitle show the item, and AnimationTimer
''' keeps cycling its pictures. Menu shortcuts set QType, specificlevel and RandomQuestion before
''' calling Generatetest, which shows FormQuestionTemplate1 modally while myMenu is hidden. Other
''' handlers open calculators, databases, options, results, registration, the test creator and a
''' test loaded from a file into QD(0).
''' </summary>
Public Class FormMenu
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Position in the selected item's picture sequence, counted from 1. It has no declared type,
    ''' so it is an Object. Selection resets it to 0, so the first animatetitle call moves it to 1
    ''' and shows the first picture.
    ''' </summary>
    Private animatecounter
#Region "Form Load"
    Private Sub FormMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Builds the list before the form first appears, so QType has no match until the user
        ' selects an item.
        RefreshList()
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds the list from scratch. It runs on load and again after the options, test creator,
    ''' registration and file-test dialogs, so changed settings and new tests are picked up.
    ''' </summary>
    Private Sub RefreshList()

        If Registered.Registered = True Then MenuItem29.Visible = False
        ListBox1.Items.Clear()
        ' Trims QD back to index 9 and drops anything appended by an earlier call, so repeated
        ' refreshes do not duplicate items. For example, if a previous call left the upper bound
        ' at 12, entries 10 to 12 are removed here and added again below.
        ReDim Preserve QD(9)

        ' Starts at 1, so QD(0) never appears in the list, and entries with a blank
        ' ShortDescription are skipped. List positions therefore need not match QD indexes, which
        ' is why selection matches by text.
        For i = 1 To UBound(QD)
            If QD(i).ShortDescription <> "" Then ListBox1.Items.Add(QD(i).ShortDescription)
        Next
        ' Only entries from index 1 up are copied, so an array still holding just index 0 after
        ' LoadMenuItems adds nothing.
        Dim newq(0) As questtypeEx

        Call LoadMenuItems(newq)
        If UBound(newq) > 0 Then

            For i = 1 To UBound(newq)
                ' Grows QD by one for each loaded entry, so the first lands at index 10. That is
                ' why Generatetest treats a QType above 9 as a test to load from its FileName. Two
                ' loaded entries, for example, become QD(10) and QD(11).
                ReDim Preserve QD(UBound(QD) + 1)
                QD(UBound(QD)) = newq(i)
                ListBox1.Items.Add(newq(i).ShortDescription)
            Next
        End If
        ' The game check boxes follow the global Games setting here; showselected can hide them
        ' again for a type that does not allow games.
        If DCoptions.Games = True Then
            CheckBoxMakeAPicture.Visible = True
            CheckBoxHang.Visible = True
        Else
            CheckBoxMakeAPicture.Visible = False
            CheckBoxHang.Visible = False
        End If


        ' Hides or shows, as one group, the option, create and results links, their pictures and
        ' the related menu items.
        If DCoptions.HideOptions = True Then
            MenuItem48.Visible = False
            MenuItem49.Visible = False
            MenuItem13.Visible = False
            PictureBoxOptions.Visible = False
            LinkLabelOption.Visible = False
            LinkLabelCreate.Visible = False
            PictureBoxCreate.Visible = False
            LinkLabelResults.Visible = False
            PictureBoxResults.Visible = False
        Else
            MenuItem48.Visible = True
            MenuItem49.Visible = True
            MenuItem13.Visible = True
            PictureBoxOptions.Visible = True
            LinkLabelOption.Visible = True
            LinkLabelCreate.Visible = True
            PictureBoxCreate.Visible = True
            LinkLabelResults.Visible = True
            PictureBoxResults.Visible = True
        End If
        ' Clears any game choice made before the refresh, so no game carries over into the next
        ' test.
        CheckBoxMakeAPicture.Checked = False
        CheckBoxHang.Checked = False
        Mosaic = False
        HangMan = False
    End Sub


    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Each new selection resets the randomise override to -1 and restarts the picture
        ' sequence.
        DCoptions.TestOverRideRandomise = -1
        animatecounter = 0
        selectStatus = ListBox1.SelectedIndex
        QType = -1
        ' The loop runs to the end, so if two entries share a description, the one with the higher
        ' index wins.
        For i = 1 To UBound(QD)
            If QD(i).ShortDescription = CStr(ListBox1.Items(ListBox1.SelectedIndex)) Then QType = i
        Next
        ' When no entry matches, QType stays -1, and test properties cannot be opened from the
        ' menu.
        If QType = -1 Then
            MenuItem33.Visible = False
            Exit Sub
        End If
        MenuItem33.Visible = True

        ' A first selection only shows the item's details and remembers it; selecting the same
        ' item again starts its test, with non-random questions.
        If QType = lastMenuItemSelected Then
            RandomQuestion = False
            Generatetest()
        Else
            Call showselected()
            lastMenuItemSelected = QType
        End If
    End Sub

    Private Sub ListBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListBox1.KeyPress
        ' Character code 13 is Enter, and it only starts a test when a type is selected (QType
        ' above -1).
        If Asc(e.KeyChar) = 13 Then
            If QType > -1 Then
                RandomQuestion = False
                Generatetest()
            End If
        End If
    End Sub


#Region "LoadPic"
    ''' <summary>
    ''' Shows the calculator button only when the type's Calculator value is above 0, and the help
    ''' button only when it has a Help value.
    ''' </summary>
    Public Sub showselected()
        animatetitle()

        If QD(QType).Calculator > 0 Then ButtonCalculate.Visible = True Else ButtonCalculate.Visible = False
        If QD(QType).Help <> "" Then ButtonHelp.Visible = True Else ButtonHelp.Visible = False

        If QD(QType).AllowGames = False Then
            ' Unchecking here also runs the CheckedChanged handlers, which clear the HangMan and
            ' Mosaic flags for types that do not allow games.
            CheckBoxMakeAPicture.Checked = False
            CheckBoxHang.Checked = False
            CheckBoxMakeAPicture.Visible = False
            CheckBoxHang.Visible = False
        Else
            CheckBoxMakeAPicture.Visible = DCoptions.Games
            CheckBoxHang.Visible = DCoptions.Games
        End If

        ButtonTakeTest.Visible = True

    End Sub

    ''' <summary>
    ''' Runs on selection and on every AnimationTimer tick. Each call moves one step through the
    ''' selected type's pictures and wraps after NumberOfImages. For example, with 3 images the
    ''' counter goes 1, 2, 3, then back to 1.
    ''' </summary>
    Public Sub animatetitle()
        ' 8/3/05 changed to add support for new multiple images
        ' on form

        Try
            ' The timer is turned back on only after the picture is set. If anything fails, the
            ' message appears once and the animation stays stopped.
            AnimationTimer.Enabled = False
            TextBox1.Text = QD(QType).LongDescription

            animatecounter = animatecounter + 1
            If QD(QType).NumberOfImages > 0 Then
                If animatecounter > QD(QType).NumberOfImages Then animatecounter = 1
            End If

            If QD(QType).NumberOfImages > 0 Then
                ' Values -1 to -3 pick the picture held by one of the three picture boxes on the
                ' form; any other value is used as an index into ImageList.
                Select Case QD(QType)(animatecounter)
                    Case -1
                        PictureBox.Image = PictureBox1.Image
                    Case -2
                        PictureBox.Image = PictureBox2.Image
                    Case -3
                        PictureBox.Image = PictureBox3.Image
                    Case Else
                        If QD(QType).NumberOfImages > 0 Then
                            PictureBox.Image = ImageList.Images(QD(QType)(animatecounter))
                        End If
                End Select

            Else
                ' Types with no picture list show their single Image. If that assignment throws,
                ' the first ImageList picture is shown instead.
                Try
                    PictureBox.Image = QD(QType).Image
                Catch
                    PictureBox.Image = ImageList.Images(0)
                End Try
            End If
            AnimationTimer.Enabled = True
        Catch
            MsgBox("Show Picture: " & Err.Description)
        End Try

    End Sub
#End Region

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub

    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        If QD(QType).Help <> "" Then
            Try
                ' The Help value is handed to the shell, so it opens in whatever program handles
                ' that file or link. A failure only shows a message.
                Process.Start(QD(QType).Help)
            Catch
                MsgBox("I could not open the link")
            End Try
        End If
    End Sub

    Private Sub ButtonCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalculate.Click
        ' Opens the calculator whose number is stored on the selected type; only types with a
        ' Calculator value above 0 show this button.
        OpenCalculator(QD(QType).Calculator)
    End Sub

    Private Sub ButtonTakeTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTakeTest.Click
        ' A level of -1 asks questions from every level.
        specificlevel = -1
        RandomQuestion = False

        Generatetest()
    End Sub

    ''' <summary>
    ''' Shared entry point for every test started from the list, a shortcut or the random button.
    ''' Callers set QType, specificlevel and RandomQuestion first.
    ''' </summary>
    Private Sub Generatetest()
        IsQuestionRepeat("", "")
        ' QType values above 9 are entries appended from LoadMenuItems; when their file fails to
        ' load, no test starts. For -1 and the built-in types, the question form opens directly.
        If QType > 9 Then
            If loadpredefinedtest() = False Then
                Exit Sub
            End If
        End If


        ' Late bound through Object. showdialog blocks until the test finishes, so everything
        ' after it runs once the test has closed.
        Dim f As Object = New FormQuestionTemplate1
        myMenu.Visible = False
        f.showdialog()
        myMenu.Visible = True
        RandomQuestion = False
        ' Puts back the selected list type after a shortcut or random test has changed QType, and
        ' unsets the shortcut's level so that a test started from the list asks every level.
        QType = lastMenuItemSelected
        specificlevel = -1

        ' Unchecking the boxes and clearing both flags makes every test start with no game unless
        ' one is chosen again.
        CheckBoxMakeAPicture.Checked = False
        CheckBoxHang.Checked = False
        Mosaic = False
        HangMan = False
        ' With exit on completion set, the menu closes as soon as one test ends.
        If DCoptions.OnCompletionExit = True Then Me.Close()
    End Sub
    ''' <summary>
    ''' Loads the file named by the selected entry's FileName, then runs its splash and login
    ''' screens. Nothing is passed for the question-type argument, unlike the file-open handler,
    ''' which passes QD(0).
    ''' </summary>
    Private Function loadpredefinedtest() As Boolean
        'load a predefined test
        Dim splash As New splashscreen
        Dim qx(1) As question

        Dim ops As New options
        Dim filename = QD(QType).FileName
        loadpredefinedtest = LoadTest(filename, ops, splash, Nothing, qx)
        ' A new score for this test; a splash or login screen replaces it with one holding its entries.
        Score = New scorepad



        '==========================
        If splash.ShowSplash = True Then
            loadpredefinedtest = showsplash(splash)
            If splash.LoginRequired = False Then
                loadpredefinedtest = True
            End If
        End If
        'show login if required and NOT CASE
        '   lougin is optional and not on splash
        If splash.LoginRequired = True And splash.LoginShowOnSplash = False Then
            loadpredefinedtest = showlogin(splash)
        End If
        '==============================

    End Function

    Private Sub AnimationTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnimationTimer.Tick
        ' Paused so a slow image change cannot overlap the next tick; animatetitle restarts it
        ' only when the image was shown.
        AnimationTimer.Enabled = False
        animatetitle()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' Each calculator and database menu item passes its own fixed number; the calculate button
        ' passes the selected type's Calculator value instead.
        OpenCalculator(2)
    End Sub


    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        OpenDatabase(3)
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        OpenDatabase(1)
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        OpenDatabase(2)
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        OpenCalculator(1)
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click

        OpenCalculator(3)
    End Sub



    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click

        OpenCalculator(4)
    End Sub



    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click

        OpenCalculator(5)
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        OpenCalculator(6)
    End Sub



    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        ' Among these shortcuts, this is the only one that turns on random questions, and it uses
        ' level 0.
        QType = questiontype.Abbreviations
        specificlevel = 0
        RandomQuestion = True
        Generatetest()
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        QType = questiontype.Abbreviations
        specificlevel = 1
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        QType = questiontype.Abbreviations
        specificlevel = 2
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        QType = questiontype.Abbreviations
        specificlevel = 3
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        showoptions(1)
    End Sub

    Private Sub ButtonRandom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRandom.Click
        ' A QType of -1 is never above 9, so a random test never loads a file. It uses every
        ' level.
        QType = -1
        specificlevel = -1
        RandomQuestion = True
        Generatetest()
    End Sub
    Public Sub ClearForm()
        ' With QType at -1, pressing Enter in the list does not start a test until an item is
        ' selected again.
        QType = -1
    End Sub

    ''' <summary>
    ''' Stores the tab number in the shared optiontab before showing FormTestOptions, then refreshes
    ''' the list so changed Games or HideOptions settings take effect.
    ''' </summary>
    Private Sub showoptions(ByVal tabnumber)
        optiontab = tabnumber
        Dim myop As Object = New FormTestOptions
        myop.showdialog()
        RefreshList()

    End Sub

    Private Sub LinkLabelOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabelOption.Click, PictureBoxOptions.Click
        showoptions(1)
    End Sub

    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        showoptions(2)
    End Sub

    Private Sub MenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        showoptions(4)
    End Sub

    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        showoptions(5)
    End Sub

    Private Sub MenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem27.Click, LinkLabelCreate.Click, PictureBoxCreate.Click
        ' The menu stays hidden while the creator is open. The refresh afterwards reloads the
        ' entries from LoadMenuItems, so new tests appear in the list.
        Me.Visible = False
        Dim myop As Object = New FormTestCreator
        myop.showdialog()
        RefreshList()
        Me.Visible = True
    End Sub

    Private Sub CheckBoxHang_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxHang.CheckedChanged
        ' The two game check boxes exclude each other. Checking one unchecks the other, and that
        ' box's handler then clears its own flag, so at most one of HangMan and Mosaic stays True.
        If CheckBoxHang.Checked = True Then
            HangMan = True
            Mosaic = False
            CheckBoxMakeAPicture.Checked = False
        Else
            HangMan = False
        End If
    End Sub

    Private Sub CheckBoxMakeAPicture_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMakeAPicture.CheckedChanged
        If CheckBoxMakeAPicture.Checked = True Then
            HangMan = False
            Mosaic = True
            CheckBoxHang.Checked = False
        Else
            Mosaic = False
        End If
    End Sub

    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem28.Click, LinkLabelResults.Click, PictureBoxResults.Click
        ' The results form gets CurrentLog before it opens. The results link's Click event is
        ' handled here, so its LinkClicked handler does nothing.
        Dim flr As New FormLogResults
        flr.log = CurrentLog
        flr.showdialog()
    End Sub

    Private Sub LinkLabelResults_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelResults.LinkClicked

    End Sub

    Private Sub MenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem30.Click
        ' Opens the help file's keyword index at the keyword "Contents".
        Help.ShowHelp(Me, "DrugCalcs.chm", HelpNavigator.KeywordIndex, "Contents")
    End Sub

    Private Sub MenuItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem31.Click
        gohome()
    End Sub

    Private Sub MenuItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem32.Click
        Dim f As Object = New FormAbout
        f.showdialog()
    End Sub

    Private Sub MenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem33.Click
        ' This menu item is shown only while a list entry is selected, as set in the selection
        ' handler.
        Dim f As Object = New FormTestProperties
        f.showdialog()
    End Sub


    Private Sub MenuItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem35.Click
        QType = questiontype.Clock
        specificlevel = 0
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem36.Click
        QType = questiontype.Clock
        specificlevel = 1
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem37.Click
        QType = questiontype.Clock
        specificlevel = 2
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem39.Click
        QType = questiontype.Clock
        specificlevel = 3
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem38.Click
        QType = questiontype.Conversions
        specificlevel = 0
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem40.Click
        QType = questiontype.Dose
        specificlevel = 0
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem41.Click
        QType = questiontype.FluidDose
        specificlevel = 0
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem43.Click
        QType = questiontype.Droprate
        specificlevel = 0
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem44.Click
        QType = questiontype.Droprate
        specificlevel = 1
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem46.Click
        QType = questiontype.Droprate
        specificlevel = 2
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem45.Click
        QType = questiontype.IV
        specificlevel = 0
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem47.Click
        QType = questiontype.doseperkg
        specificlevel = 0
        RandomQuestion = False
        Generatetest()
    End Sub

    Private Sub MenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
        Dim rf As Object = New FormRegistration

        ' After the dialog closes, the registration item is hidden once the program is registered,
        ' and the list is rebuilt.
        rf.timeroff = True
        rf.showdialog()

        If Registered.Registered = True Then MenuItem29.Visible = False
        RefreshList()

    End Sub

    Private Sub MenuItem49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem49.Click
        ' Runs a test from a .dct file chosen by the user, through the same load, splash and login
        ' steps as loadpredefinedtest. A cancelled dialog leaves FileName empty and nothing
        ' happens.
        Dim opendialog As New OpenFileDialog
        opendialog.Filter = "Drug Calculation File|*.dct"
        opendialog.Title = "Load A Drug Calculation Test"
        opendialog.ShowDialog()
        If opendialog.FileName = "" Then Exit Sub
        '=======================begin
        Dim splash As New splashscreen
        Dim qx(1) As question

        Dim ops As New options
        ' QD(0) is replaced each time and filled by LoadTest. The list never shows index 0, so
        ' this entry is used only for this run.
        QD(0) = New questtypeEx
        Dim proceed = LoadTest(opendialog.FileName, ops, splash, QD(0), qx)

        QD(0).FileName = opendialog.FileName
        ' Starts a new score before any splash or login screen, as in loadpredefinedtest.
        Score = New scorepad
        '==========================
        If splash.ShowSplash = True Then
            proceed = showsplash(splash)
            If splash.LoginRequired = False Then
                proceed = True
            End If
        End If
        'show login if required and NOT CASE
        '   lougin is optional and not on splash
        If splash.LoginRequired = True And splash.LoginShowOnSplash = False Then
            proceed = showlogin(splash)
        End If

        ' proceed holds the last result of load, splash and login, in that order.
        If proceed = False Then Exit Sub ' login failed so do not run the test

        '======================end

        QType = 0
        testfilename = opendialog.FileName
        Dim f As Object = New FormQuestionTemplate1
        myMenu.Visible = False
        f.showdialog()
        myMenu.Visible = True
        RandomQuestion = False
        ' Closes the menu, and skips the clean-up below, when exit on completion is set.
        If DCoptions.OnCompletionExit = True Then
            Me.Close()
            Exit Sub
        End If

        CheckBoxMakeAPicture.Checked = False
        CheckBoxHang.Checked = False
        myMenu.Visible = True
        RandomQuestion = False
        CheckBoxMakeAPicture.Checked = False
        CheckBoxHang.Checked = False
        Mosaic = False
        HangMan = False
        ' The refresh rebuilds the list after the test. QType is left at 0 rather than being
        ' restored from lastMenuItemSelected.
        RefreshList()
    End Sub

    Private Sub MenuItem50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem50.Click
        Try
            ' Builds a query with DCVersion and the registration state as "true" or "false", then
            ' opens it with the system's default handler. Any failure only shows a message.
            Dim reg = "false"
            If Registered.Registered = True Then reg = "true"
            Dim url = "http://www.vendor-site.example/drugcalc/updatecheck.asp?ver=" & DCVersion & "&reg=" & reg

            System.Diagnostics.Process.Start(url)
        Catch
            MsgBox("I could not open the link to the Drug Calculations Update Page. Please check your internet connection.")

        End Try
    End Sub

    Private Sub MenuItem51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        showoptions(3)
    End Sub

    Private Sub MenuItem52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        showoptions(7)
    End Sub


End Class
