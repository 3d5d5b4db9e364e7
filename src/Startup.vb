''' <summary>
''' The program's start. It lives apart from Calculation_Functions because the first use of that
''' module builds the menu form, and visual styles must be set before any form is made.
''' </summary>
Module Startup
    Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        InitialiseProgram()
        ' An unregistered copy first shows the registration form with its countdown.
        If Registered.Registered = False Then
            Dim rf As New FormRegistration
            rf.ShowDialog()
        End If
        Application.Run(myMenu)
    End Sub

    ''' <summary>
    ''' Loads the registration, options and databases, and fills the tables the rest of the program
    ''' reads: the nine built-in question types, the metric names, drop factors and dose forms.
    ''' </summary>
    Sub InitialiseProgram()
        LoadRegistration()
        DCoptions = loadoptions()
        DCVersion = Application.ProductVersion
        homepage = "http://www.vendor-site.example/drugcalc/"

        Dim prefixes() As String = {"giga", "mega", "kilo", "hecto", "deca", "", "deci", "centi", "milli", "micro", "nano", "pico"}
        Dim shortprefixes() As String = {"G", "M", "k", "h", "da", "", "d", "c", "m", "mc", "n", "p"}
        Dim bases() As String = {"gram", "litre", "metre"}
        Dim shortbases() As String = {"g", "l", "m"}
        For i As Integer = 1 To 12
            MetricFactor(i) = prefixes(i - 1)
            MetricFactorShort(i) = shortprefixes(i - 1)
        Next
        For i As Integer = 1 To 3
            MetricBaseType(i) = bases(i - 1)
            MetricBaseTypeShort(i) = shortbases(i - 1)
        Next

        Dim factors() As Integer = {10, 15, 20, 60, 10, 15, 20, 60}
        factors.CopyTo(dropfactors, 0)

        Dim forms() As String = {"Tablet", "Capsule", "Mixture", "Syrup", "Suspension", "Elixir", "Injection", "Infusion", "Suppository", "Drops", "Cream"}
        Dim routes() As String = {"PO", "PO", "PO", "PO", "PO", "PO", "IM", "IV", "PR", "PO", "Top"}
        For i As Integer = 1 To 11
            DrugPreparationsString(i) = forms(i - 1)
            DrugPreparationsRoute(i) = routes(i - 1)
        Next

        QD(0) = New questtypeEx
        AddQuestionType(questiontype.Abbreviations, "Abbreviations", "Learn the abbreviations used on prescriptions and drug charts. Choose the meaning of each abbreviation.", 0, _
            "All abbreviation topics", "Frequency and timing", "Routes and preparations", "Units and measures")
        AddQuestionType(questiontype.Clock, "Twenty Four Hour Clock", "Convert between the 12 hour and the 24 hour clock, and work out the time after an interval.", 0, _
            "All clock questions", "12 hour to 24 hour", "24 hour to 12 hour", "Adding time")
        AddQuestionType(questiontype.Conversions, "Metric Conversions", "Convert doses, volumes and lengths between metric units, for example grams to milligrams.", 1)
        AddQuestionType(questiontype.BMI, "Body Mass Index", "Work out a person's body mass index from their weight and height.", 2)
        AddQuestionType(questiontype.Dose, "Tablet Dosages", "Work out how many tablets or capsules to give for a prescribed dose.", 3)
        AddQuestionType(questiontype.FluidDose, "Fluid Dosages", "Work out the volume of a liquid medicine or injection to give for a prescribed dose.", 4)
        AddQuestionType(questiontype.Droprate, "Drop Rates", "Work out the drip rate in drops per minute for an intravenous infusion.", 5, _
            "All drop rates", "Whole infusion", "Remaining volume")
        AddQuestionType(questiontype.IV, "IV - Time to finish", "Work out how long an intravenous infusion will take to finish at a given drip rate.", 6)
        AddQuestionType(questiontype.doseperkg, "Dose per kilogram", "Work out a dose from the patient's weight and the dose per kilogram, then the volume to give.", 4)

        loadDatabases()
        ' A database that could not be loaded starts empty, with authorship to save it under.
        If DBDrugAuthor Is Nothing Then DBDrugAuthor = New Authorship
        If DBFluidAuthor Is Nothing Then DBFluidAuthor = New Authorship
        If DBAbbAuthor Is Nothing Then DBAbbAuthor = New Authorship
    End Sub

    ''' <summary>
    ''' Fills QD(index) as a built-in type whose Qtype is its index. Level descriptions, when
    ''' given, start at level 0 (all levels mixed); a type without them has one level.
    ''' </summary>
    Private Sub AddQuestionType(ByVal index As Integer, ByVal title As String, ByVal description As String, ByVal calculator As Integer, ByVal ParamArray leveldescriptions() As String)
        QD(index) = New questtypeEx
        QD(index).Qtype = index
        QD(index).ShortDescription = title
        QD(index).LongDescription = description
        QD(index).Calculator = calculator
        QD(index)(0) = index
        ' Only the levels setter grows the level descriptions, so it goes first.
        QD(index).levels = Math.Max(1, leveldescriptions.Length - 1)
        If leveldescriptions.Length > 0 Then
            For i As Integer = 0 To leveldescriptions.Length - 1
                QD(index).LevelDescription(i) = leveldescriptions(i)
            Next
        Else
            QD(index).LevelDescription(1) = title
        End If
    End Sub
End Module
