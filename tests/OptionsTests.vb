Imports System.IO
Imports System.Reflection

Public Class OptionsTests
    ''' <summary>
    ''' Saving options writes this file beside the exe; each test that may save deletes it in
    ''' Finally, so later tests start from defaults.
    ''' </summary>
    Private ReadOnly OptionsFile As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "DrugCalcsOptions.dat")

    <Fact>
    Public Sub OkKeepsChangesThatSurviveSaveAndLoad()
        DCoptions = New Options
        ' optiontab picks the tab shown on opening: 4 opens TabPage4, and the browse test uses 7
        ' for the Files tab. It is reset to 1 afterwards.
        optiontab = 4
        Dim f As New FormTestOptions
        Try
            f.Show()
            Assert.Same(f.TabPage4, f.TabControl1.SelectedTab)
            f.CheckBoxGames.Checked = False
            f.CheckBoxHideOptions.Checked = True
            f.RadioButtonExit.Checked = True
            f.NumericUpDownStepsNo.Value = 4
            ' The trade-name choice is stored as ShowDrugName 2, and short units below as
            ' UnitLength 2.
            f.RadioButtonTrade.Checked = True
            ' List rows count from 0 and the option arrays from 1, so checking row 0 sets
            ' ConversionUnits(1) and unchecking row 2 clears ConversionBase(3).
            f.CheckedListBoxUnits.SetItemChecked(0, True)
            f.CheckedListBoxBases.SetItemChecked(2, False)
            f.RadioButtonShortUnits.Checked = True
            ' A gutter of 7 is stored as seven spaces.
            f.NumericUpDownGutter.Value = 7
            f.TextBoxLogFile.Text = "results.log"
            f.TextBoxAlternativeDirectory.Text = "/tmp/tests"
            f.ButtonOK.PerformClick()
            ' OK saves the options, then closes and disposes the form.
            Assert.True(f.IsDisposed)

            ' Loading from the file, rather than reading DCoptions, shows the changes survived the
            ' save.
            DCoptions = loadoptions()
            Assert.False(DCoptions.Games)
            Assert.True(DCoptions.HideOptions)
            Assert.True(DCoptions.OnCompletionExit)
            Assert.Equal(4, DCoptions.StepsNo)
            Assert.Equal(2, DCoptions.ShowDrugName)
            Assert.True(DCoptions.ConversionUnits(1))
            ' ConversionUnits(3) and AllowPass are not touched here, yet both are expected true
            ' after the round trip.
            Assert.True(DCoptions.ConversionUnits(3))
            Assert.False(DCoptions.ConversionBase(3))
            Assert.Equal(2, DCoptions.UnitLength)
            Assert.Equal("       ", DCoptions.FHelpCalculationGutter)
            Assert.Equal("results.log", DCoptions.LogFileName)
            Assert.Equal("/tmp/tests", DCoptions.AlternativeDirectory)
            Assert.True(DCoptions.AllowPass)
        Finally
            File.Delete(OptionsFile)
            DCoptions = New Options
            optiontab = 1
        End Try
    End Sub

    ' A menu item opens when it and every menu above it are visible.
    Private Shared Function Reachable(ByVal item As MenuItem) As Boolean
        ' Climbs the Parent chain. At the top the parent is the main menu, not a MenuItem, so
        ' TryCast gives Nothing and the loop ends; an item that is visible under a hidden parent
        ' is unreachable.
        Do While item IsNot Nothing
            If Not item.Visible Then Return False
            item = TryCast(item.Parent, MenuItem)
        Loop
        Return True
    End Function

    <Fact>
    Public Sub GamesAndHideOptionsShowOnTheMenuAfterRefreshList()
        InitialiseProgram()
        DCoptions = New Options
        ' RefreshList is private, so it is found and invoked by reflection; the menu's visibility
        ' is asserted only after each call.
        Dim refresh = GetType(FormMenu).GetMethod("RefreshList", BindingFlags.NonPublic Or BindingFlags.Instance)
        myMenu.Show()
        Try
            ' With default options the games check box and the options link are shown.
            refresh.Invoke(myMenu, Nothing)
            Assert.True(myMenu.CheckBoxHang.Visible)
            Assert.True(myMenu.LinkLabelOption.Visible)
            Dim f As New FormTestOptions
            f.Show()
            f.CheckBoxGames.Checked = False
            f.CheckBoxHideOptions.Checked = True
            ' OK saves the options, but the menu is checked only after RefreshList runs again.
            f.ButtonOK.PerformClick()
            refresh.Invoke(myMenu, Nothing)
            Assert.False(myMenu.CheckBoxHang.Visible)
            Assert.False(myMenu.CheckBoxMakeAPicture.Visible)
            Assert.False(myMenu.LinkLabelOption.Visible)
            ' Options, the test creator and the results leave the menu; the databases stay.
            For Each item As MenuItem In New MenuItem() {myMenu.MenuItem22, myMenu.MenuItem27, myMenu.MenuItem28}
                Assert.False(Reachable(item), item.Text)
            Next
            ' Hiding options leaves the databases item, MenuItem15, reachable.
            Assert.True(Reachable(myMenu.MenuItem15))
            DCoptions = New Options
            refresh.Invoke(myMenu, Nothing)
            For Each item As MenuItem In New MenuItem() {myMenu.MenuItem22, myMenu.MenuItem27, myMenu.MenuItem28}
                Assert.True(Reachable(item), item.Text)
            Next
        Finally
            File.Delete(OptionsFile)
            ' Defaults are restored and the menu refreshed, so later tests see the full menu.
            DCoptions = New Options
            refresh.Invoke(myMenu, Nothing)
            myMenu.Hide()
        End Try
    End Sub

    ' Browse... on the Files tab opens a folder dialog; the folder chosen fills the box and OK saves it.
    <Fact>
    Public Sub BrowseFillsTheFolderThatOkSaves()
        DCoptions = New Options
        optiontab = 7
        ' The folder dialog is modal, so ButtonBrowse.PerformClick does not return until it
        ' closes. The timer ticks inside the dialog's message loop, finds the form holding a
        ' TreeView, selects the first child of its first node and clicks OK; stopping the timer
        ' first makes this happen once.
        Dim tick As New Timer With {.Interval = 50}
        AddHandler tick.Tick, Sub()
                                  For Each d As Form In Application.OpenForms
                                      Dim tree As TreeView = d.Controls.OfType(Of TreeView)().FirstOrDefault()
                                      If tree IsNot Nothing Then
                                          tick.Stop()
                                          tree.SelectedNode = tree.Nodes(0).Nodes(0)
                                          d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                          Exit Sub
                                      End If
                                  Next
                              End Sub
        Dim f As New FormTestOptions
        Try
            f.Show()
            tick.Start()
            f.ButtonBrowse.PerformClick()
            ' The node chosen by the timer is expected to be the personal folder.
            Dim home As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Assert.Equal(home, f.TextBoxAlternativeDirectory.Text)
            f.ButtonOK.PerformClick()
            ' Reading the saved file back shows that OK wrote the browsed folder.
            Assert.Equal(home, loadoptions().AlternativeDirectory)
        Finally
            tick.Dispose()
            File.Delete(OptionsFile)
            DCoptions = New Options
            optiontab = 1
        End Try
    End Sub

    <Fact>
    Public Sub CancelDropsChanges()
        DCoptions = New Options
        Dim f As New FormTestOptions
        f.Show()
        f.CheckBoxGames.Checked = False
        f.TextBoxLogFile.Text = "results.log"
        ' Cancel disposes the form and writes nothing: DCoptions keeps its defaults and no options
        ' file appears.
        f.ButtonCancel.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.True(DCoptions.Games)
        Assert.Equal("", DCoptions.LogFileName)
        Assert.False(File.Exists(OptionsFile))
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndTrialText()
        DCVersion = "1.2.3"
        ' A new Registration gives the unregistered trial text.
        Registered = New Registration
        Dim f As New FormAbout
        f.Show()
        Assert.Equal("Version 1.2.3", f.LabelVersion.Text)
        Assert.Equal("This is an unregistered trial copy.", f.LabelRegistration.Text)
        f.ButtonOK.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub TestPropertiesShowsTheSelectedType()
        ' QType and QD(0) are shared, so both are kept here and put back in Finally.
        Dim oldtype As Integer = QType
        Dim old As questtypeEx = QD(0)
        QD(0) = New questtypeEx
        QD(0).ShortDescription = "Ward test"
        QD(0).FileName = "/tests/ward.dct"
        QD(0).levels = 2
        QD(0).LevelDescription(1) = "Easy"
        QD(0).LevelDescription(2) = "Hard"
        QD(0).Author = "A. Nurse"
        QD(0).AuthorEmail = "a@example.org"
        QType = 0
        Try
            Dim f As New FormTestProperties
            f.Show()
            Assert.Equal("Ward test", f.TextBoxName.Text)
            Assert.Equal("/tests/ward.dct", f.TextBoxFile.Text)
            Assert.Equal("2", f.TextBoxLevels.Text)
            ' Levels are listed as "number: description", numbered from 1.
            Assert.Equal(New Object() {"1: Easy", "2: Hard"}, f.ListBoxLevels.Items.Cast(Of Object).ToArray())
            Assert.Equal("A. Nurse", f.TextBoxAuthor.Text)
            Assert.Equal("a@example.org", f.TextBoxAuthorEmail.Text)
            f.Close()
        Finally
            QD(0) = old
            QType = oldtype
        End Try
    End Sub
End Class
