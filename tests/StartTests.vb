''' <summary>
''' Each test calls InitialiseProgram itself, then checks the global state it fills: the question
''' types in QD, the metric tables, the loaded databases, the menu's type list and a generated
''' conversion question.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartFillsNineTypesAndMetricTables()
        InitialiseProgram()
        For i As Integer = 1 To 9
            Assert.Equal(i, QD(i).Qtype)
        Next
        Assert.Equal(2, QD(7).levels)
        Assert.Equal("milli", MetricFactor(9))
        Assert.Equal("mc", MetricFactorShort(10))
        Assert.Equal("litre", MetricBaseType(2))
        Dim n As New metricNo(1.5, "", "g", 1)
        ' 1.5 g converted to milli gives 1500, compared to six decimal places.
        Assert.Equal(1500, n.MetricConvert(MetricFactor(9)), 6)
        Assert.False(Registered.Registered)
    End Sub

    <Fact>
    Public Sub MenuListsTheTypesAndShowsTheSelectedDescription()
        InitialiseProgram()
        myMenu.Show()
        Try
            Assert.Equal(9, myMenu.ListBox1.Items.Count)
            ' The list is zero-based while types start at 1, so index 4 selects type 5.
            myMenu.ListBox1.SelectedIndex = 4
            Assert.Equal(5, QType)
            Assert.Equal(QD(5).LongDescription, myMenu.TextBox1.Text)
            Assert.True(myMenu.ButtonTakeTest.Visible)
        Finally
            ' Hidden rather than closed, so the shared menu form stays usable by later tests.
            myMenu.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub ShippedDatabasesLoad()
        InitialiseProgram()
        Assert.True(UBound(DrugSolid) >= 2)
        Assert.True(UBound(DrugFluid) >= 1)
        Assert.True(UBound(DrugKg) >= 1)
        Assert.True(UBound(DBIVFluids) >= 3)
        For topic As Integer = 1 To 3
            ' Entries may be Nothing, so each is checked before its topic is read.
            Assert.Contains(DBAbbreviations, Function(a) a IsNot Nothing AndAlso a.topic = topic)
        Next
    End Sub

    <Fact>
    Public Sub ConversionQuestionCarriesBothWorkedMethods()
        InitialiseProgram()
        Dim q As question = GenerateConversion()
        Assert.Equal(2, q.NoOfHelpMethods)
        Assert.NotEqual("", q.help(1))
        Assert.NotEqual("", q.help(2))
    End Sub
End Class
