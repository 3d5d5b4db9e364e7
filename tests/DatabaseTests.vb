Imports System.IO

''' <summary>
''' The database editor: entries added, edited and deleted through FormDatabases' own handlers,
''' saved by its Save buttons and loaded back by the reload its closing runs. Each test starts from
''' empty databases of its own in the exe folder (where the loaders read and the savers write, from
''' another working folder) and deletes them afterwards.
''' </summary>
Public Class DatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' The three test file names, in the order abbreviations, drugs, IV fluids. oldNames and the
    ''' properties-window loop rely on the same order, so files(i) is compared with the file label
    ''' of forms(i).
    ''' </summary>
    Private ReadOnly files() As String = {"TestAbbreviations7.dat", "TestDrugs7.dat", "TestIVFluids7.dat"}
    ''' <summary>
    ''' Field initialisers run before the constructor body, so these hold the names in force before
    ''' the constructor swaps in the test files, and Dispose puts them back.
    ''' </summary>
    Private ReadOnly oldNames() As String = {DCoptions.FileName_Abbreviations, DCoptions.FileName_Drugs, DCoptions.FileName_IVFluids}
    Private ReadOnly oldFolder As String = Directory.GetCurrentDirectory()

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards, so every test starts
    ''' from its own freshly written empty databases.
    ''' </summary>
    Public Sub New()
        ' The empty files are written with the exe folder current, the same folder Dispose deletes
        ' them from.
        Directory.SetCurrentDirectory(pathroot(Application.ExecutablePath))
        DCoptions.FileName_Abbreviations = files(0)
        DCoptions.FileName_Drugs = files(1)
        DCoptions.FileName_IVFluids = files(2)
        ' Fresh Authorship values keep an earlier test's author details out of the saved headers.
        DBAbbAuthor = New Authorship : DBDrugAuthor = New Authorship : DBFluidAuthor = New Authorship
        ' Entries are counted from index 1, so an array holding only index 0 (UBound 0) is an
        ' empty database; the assertions read UBound the same way.
        ReDim DBAbbreviations(0) : ReDim DBDrug(0) : ReDim DBIVFluids(0)
        SaveAbbreviations("") : SaveDrug("") : SaveIVFluids("")
        ' With the temp folder current, a load or save that resolved these names against the
        ' working folder would miss the test files.
        Directory.SetCurrentDirectory(Path.GetTempPath())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As String In files
            ' The full exe path is needed because the temp folder is still current; File.Delete
            ' raises no error when a file is absent.
            File.Delete(Path.Combine(pathroot(Application.ExecutablePath), f))
        Next
        DCoptions.FileName_Abbreviations = oldNames(0)
        DCoptions.FileName_Drugs = oldNames(1)
        DCoptions.FileName_IVFluids = oldNames(2)
        Directory.SetCurrentDirectory(oldFolder)
    End Sub

    ' As the menu's Databases items do.
    Private Function OpenOnTab(ByVal page As Integer) As FormDatabases
        ' The page number is one-based: page 1 opens on tab index 0 and page 3 on tab index 2, as
        ' the tests assert.
        OpenDatabase(page)
        Return Formdatabase
    End Function

    <Fact>
    Public Sub AbbreviationAddEditDeleteSaveAndReload()
        Dim f = OpenOnTab(1)
        Assert.Equal(0, f.TabControl1.SelectedIndex)
        Assert.False(f.ButtonDeleteAbbreviation.Enabled)
        For Each a In {"tds", "bd"}
            f.TextBoxAbbreviation.Text = a
            f.TextBoxAbbreviationDefinition.Text = "dose " & a
            f.RadioButtonAbbreviation1.Checked = True
            f.ButtonAbbreviationAdd.PerformClick()
        Next
        ' The list is sorted, so after adding "tds" then "bd" row 0 is "bd"; editing it and
        ' deleting row 1 leaves only "bd", defined "twice a day", under topic 3.
        f.ListBoxAbbreviation.SelectedIndex = 0
        f.TextBoxAbbreviationDefinition.Text = "twice a day"
        f.RadioButtonAbbreviation3.Checked = True
        f.ButtonAbbreviationEdit.PerformClick()
        f.ListBoxAbbreviation.SelectedIndex = 1
        f.ButtonDeleteAbbreviation.PerformClick()
        ' Only Save writes the file the reload below reads.
        f.ButtonAbbreviationSave.PerformClick()
        f.Close()
        ' As the next start reads it.
        ReDim DBAbbreviations(0) : loadAbbreviations("")

        Assert.Equal(1, UBound(DBAbbreviations))
        Assert.Equal("bd", DBAbbreviations(1).name)
        Assert.Equal("twice a day", DBAbbreviations(1).Definition)
        Assert.Equal(3, DBAbbreviations(1).topic)
    End Sub

    Private Sub FillDrug(ByVal f As FormDatabases, ByVal name As String, ByVal form As String, ByVal dose As String, ByVal range() As String)
        ' Clearing first keeps fields such as the previous drug's per-kg range or volume out of
        ' the next one.
        f.ButtonDrugClear.PerformClick()
        f.TextBoxDrugGenericName.Text = name
        f.ComboBoxDrugTypeOfPreparation.Text = form
        ' Each preparation gets its own class, such as "Test Tablet" or "Test Mixture", which the
        ' drug-class assertion later looks for.
        f.ComboBoxDrugClass.Text = "Test " & form
        f.TextBoxDrugDose.Text = dose
        f.TextBoxDrugUsualDoseFrom.Text = range(0)
        f.TextBoxDrugUsualDoseTo.Text = range(1)
        f.TextBoxDrugDoseIncrement.Text = range(2)
    End Sub

    <Fact>
    Public Sub DrugAddEditDeleteSaveAndReloadForQuestions()
        Dim f = OpenOnTab(2)
        Assert.False(f.ButtonDrugDelete.Enabled)
        ' A tablet with an instruction and a paediatric per-kg range.
        FillDrug(f, "Testamol", "Tablet", "500", {"500", "2000", "500"})
        ' The per-kg range of 125 to 250 in steps of 125, in 4 divided doses, is what files the
        ' tablet under DrugKg after the reload.
        f.TextBoxKgDoseFrom.Text = "125"
        f.TextBoxKgDoseTo.Text = "250"
        f.TextBoxKgDoseIncrement.Text = "125"
        f.TextBoxDividedDoses.Text = "4"
        f.RadioButtonPaediatric1.Checked = True
        f.TextBoxDrugInstructions.Text = "four times a day"
        ' The instruction is added before the drug itself, so it is stored with this tablet.
        f.ButtonDrugInstructionsAdd.PerformClick()
        f.ButtonDrugAdd.PerformClick()
        ' A mixture with its volume and no per-kg range; then a capsule that is deleted again.
        FillDrug(f, "Testocillin", "Mixture", "250", {"250", "500", "125"})
        ' Only the mixture gets a volume. The tablet's DoseIn stays 0, and although no prefix is
        ' entered, "milli" is read back.
        f.TextBoxDrugDoseIn.Text = "5"
        f.ButtonDrugAdd.PerformClick()
        FillDrug(f, "Zzdeleted", "Capsule", "250", {"250", "500", "250"})
        f.ButtonDrugAdd.PerformClick()
        ' No row is picked before Delete, so it removes the capsule just added; the count of two
        ' drugs after the reload shows the other two were kept.
        f.ButtonDrugDelete.PerformClick()
        ' FindString finds Testamol's row wherever the sorted list has placed it.
        f.ListBoxDrug.SelectedIndex = f.ListBoxDrug.FindString("Testamol")
        f.TextBoxDrugTradeName.Text = "Tamol"
        f.ButtonDrugEdit.PerformClick()
        f.ButtonDrugSave.PerformClick()
        ' No explicit load follows: the counts below come from the reload run on closing.
        f.Close()

        ' The reload on closing files the tablet for tablet and per-kg questions, the mixture for fluid ones.
        Assert.Equal(2, UBound(DBDrug))
        ' DrugSolid, DrugFluid and DrugKg hold indexes into DBDrug counted from 1, so UBound 1
        ' means one drug filed in each.
        Assert.Equal(1, UBound(DrugSolid))
        Assert.Equal(1, UBound(DrugFluid))
        Assert.Equal(1, UBound(DrugKg))
        Dim tablet = DBDrug(DrugSolid(1))
        Assert.Equal("Testamol", tablet.GenericName)
        Assert.Equal("Tamol", tablet.TradeName)
        Assert.Equal(0, tablet.DoseIn)
        Assert.Equal(1, tablet.No_of_instructions)
        Assert.Equal("four times a day", tablet(1))
        ' The tablet is the same DBDrug entry in both the solid and the per-kg lists.
        Assert.Equal(DrugSolid(1), DrugKg(1))
        Assert.NotEqual("", tablet.Spare1)
        Dim mixture = DBDrug(DrugFluid(1))
        Assert.Equal("Testocillin", mixture.GenericName)
        Assert.Equal(5, mixture.DoseIn)
        Assert.Equal("milli", mixture.DoseInPrefix)
        Assert.Equal(0, mixture.PaediatricRangeFrom)
        Assert.Contains("Test Mixture", drugclass)
        ' The tablet is the only per-kg drug, so the menu's dose per kg question asks it in tablets.
        Dim asking = Threading.Tasks.Task.Run(Function() GenerateDosePerKg(1, 0, 2))
        ' Running the call on a task with a ten-second wait turns a call that never returns into a
        ' failed assertion instead of a hung run.
        Assert.True(asking.Wait(10000))
        Assert.Contains("How many tablets will you give in a single dose?", asking.Result.text)
        Assert.True(asking.Result.answer > 0)
    End Sub

    <Fact>
    Public Sub EditedDrugStaysShownWhereItsNewNameSortsIt()
        Dim f = OpenOnTab(2)
        FillDrug(f, "Testamol", "Tablet", "500", {"500", "2000", "500"})
        f.ButtonDrugAdd.PerformClick()
        FillDrug(f, "Testolol", "Tablet", "50", {"50", "200", "50"})
        f.ButtonDrugAdd.PerformClick()
        ' Before the edit the rows are Testamol (0) and Testolol (1); renaming row 0 to Zzamol
        ' sorts it after Testolol, so the selection must follow it to row 1.
        f.ListBoxDrug.SelectedIndex = 0
        f.TextBoxDrugGenericName.Text = "Zzamol"
        f.ButtonDrugEdit.PerformClick()
        ' Read before saving and closing, while the controls still show the edited entry.
        Dim shown As String = f.TextBoxDrugGenericName.Text
        Dim row As Integer = f.ListBoxDrug.SelectedIndex
        f.ButtonDrugSave.PerformClick()
        f.Close()
        Assert.Equal("Zzamol", shown)
        Assert.Equal(1, row)
    End Sub

    ' Deleting the only entry is a change to save like any other deletion.
    <Fact>
    Public Sub TheOnlyDrugAndFluidDeletedStayDeleted()
        Dim f = OpenOnTab(2)
        FillDrug(f, "Testamol", "Tablet", "500", {"500", "2000", "500"})
        f.ButtonDrugAdd.PerformClick()
        ' The entry is saved first so the file holds it when it is deleted; the second save must
        ' then write an empty list.
        f.ButtonDrugSave.PerformClick()
        f.ListBoxDrug.SelectedIndex = 0
        f.ButtonDrugDelete.PerformClick()
        f.ButtonDrugSave.PerformClick()
        f.TabControl1.SelectedIndex = 2
        f.TextBoxIVFluidName.Text = "Test saline"
        f.TextBoxIVVolumeFrom.Text = "1" : f.TextBoxIVVolumeTo.Text = "3" : f.TextBoxIVVolumeIncrement.Text = "500"
        f.TextBoxIVTimeFrom.Text = "4" : f.TextBoxIVTimeTo.Text = "8" : f.TextBoxIVTimeIncrement.Text = "60"
        f.ButtonIVAdd.PerformClick()
        f.ListBoxIVFluids.SelectedIndex = 0
        f.ButtonIVSave.PerformClick()
        f.ListBoxIVFluids.SelectedIndex = 0
        f.ButtonIVDelete.PerformClick()
        f.ButtonIVSave.PerformClick()
        f.Close()
        ' Both counts come from the reload on closing, so each file was written with no entries.
        Assert.Equal(0, UBound(DBDrug))
        Assert.Equal(0, UBound(DBIVFluids))
    End Sub

    <Fact>
    Public Sub EveryTabletAddedCanBeAsked()
        Dim f = OpenOnTab(2)
        FillDrug(f, "Testamol", "Tablet", "500", {"500", "2000", "500"})
        f.ButtonDrugAdd.PerformClick()
        FillDrug(f, "Testolol", "Tablet", "50", {"50", "200", "50"})
        f.ButtonDrugAdd.PerformClick()
        f.ButtonDrugSave.PerformClick()
        f.Close()
        Dim asked As String = ""
        ' Forty questions give each of the two tablets many chances to be asked, and the text of
        ' all of them is searched for both names.
        For i As Integer = 1 To 40
            asked &= GenerateTabletDose(1).text
        Next
        ' The last tablet in the database too.
        Assert.Contains("Testamol", asked)
        Assert.Contains("Testolol", asked)
    End Sub

    <Fact>
    Public Sub IVFluidAddEditDeleteSaveAndReload()
        Dim f = OpenOnTab(3)
        Assert.Equal(2, f.TabControl1.SelectedIndex)
        Assert.False(f.ButtonIVDelete.Enabled)
        For Each n In {"Test saline", "Test dextrose"}
            f.TextBoxIVFluidName.Text = n
            f.TextBoxIVVolumeFrom.Text = "1" : f.TextBoxIVVolumeTo.Text = "3" : f.TextBoxIVVolumeIncrement.Text = "500"
            f.TextBoxIVTimeFrom.Text = "4" : f.TextBoxIVTimeTo.Text = "8" : f.TextBoxIVTimeIncrement.Text = "60"
            f.CheckBoxIVPrep1.Checked = True
            f.ButtonIVAdd.PerformClick()
        Next
        ' Sorted, "Test dextrose" is row 0, so it is the one deleted; "Test saline" moves up to
        ' row 0, where its time-to is edited from 8 to 12.
        f.ListBoxIVFluids.SelectedIndex = 0
        f.ButtonIVDelete.PerformClick()
        f.ListBoxIVFluids.SelectedIndex = 0
        f.TextBoxIVTimeTo.Text = "12"
        f.ButtonIVEdit.PerformClick()
        f.ListBoxIVFluids.SelectedIndex = 0
        f.ButtonIVSave.PerformClick()
        f.Close()
        ReDim DBIVFluids(0) : loadIVFluids("")

        Assert.Equal(1, UBound(DBIVFluids))
        Assert.Equal("Test saline", DBIVFluids(1).name)
        Assert.Equal(12, DBIVFluids(1).UsualTimeTo)
        ' CheckBoxIVPrep1 is read back as Prep1000.
        Assert.True(DBIVFluids(1).Prep1000)
    End Sub

    <Fact>
    Public Sub PropertiesShowTheirDatabaseAndSaveAnEditedDescription()
        Dim f = OpenOnTab(2)
        Dim forms() As Form = {New FormAbbreviationDatabaseProperties, New FormDrugDatabaseProperties, New FormIVFluidsProperties}
        For i As Integer = 0 To 2
            forms(i).Show(f)
            Assert.Equal(files(i), forms(i).Controls("LabelFile").Text)
            ' The count is "0" because the constructor left every database empty.
            Assert.Equal("0", forms(i).Controls("LabelCount").Text)
            forms(i).Close()
        Next
        Dim p As New FormDrugDatabaseProperties
        p.Show(f)
        p.TextBoxTypeOfDB.Text = "Ward drugs"
        p.ButtonOK.PerformClick()
        ' OK in the properties window marks the drug database as changed on its owner form.
        Assert.True(f.changedDrug)
        ' The file is written here, then changedDrug and the in-memory author are cleared, so the
        ' TypeOfDB asserted after closing can only have come back from the file through the
        ' reload.
        SaveDrug("")
        f.changedDrug = False
        DBDrugAuthor = New Authorship
        f.Close()
        Assert.Equal("Ward drugs", DBDrugAuthor.TypeOfDB)
    End Sub

    <Fact>
    Public Sub DrugPictureRemovedOnlyOnOK()
        drugpicture = "bottle.png"
        Dim p As New FormDrugPicture
        p.Show()
        ' Remove alone leaves drugpicture as it was; only OK clears it.
        p.ButtonRemove.PerformClick()
        Assert.Equal("bottle.png", drugpicture)
        p.ButtonOK.PerformClick()
        Assert.Equal("", drugpicture)
    End Sub
End Class
