' Holds the application's shared state and builds randomised drug-calculation questions from it.
' The globals carry the loaded IV fluid, drug and abbreviation arrays (slot 0 unused), lists of
' drug indices for each kind of question, the current options, the metric prefix tables, the drop
' factors and short histories of recent answers. The generators that read these index straight
' into them, so the arrays must be filled before those generators run. Each Generate function
' fills a question with text, a numeric answer and help text. Most of them compute through
' metricNo, the BMI class or a Calculate class, and redraw until the answer lies in an accepted
' range; the tablet and fluid generators also check lastAnswer and the ten-entry ring kept by
' IsQuestionRepeat. The remaining routines open one calculator form at a time, show the splash and
' login dialogs, split file paths and launch the home page.
Imports Drug_Calculations.scorepad
Imports RTBExVB.RTBExVB

Module Calculation_Functions
    Public CalcProcID As Integer = 0

    Public myMenu As FormMenu = New FormMenu
    'This is a global form variable.
    'The variable is declared in a module
    'Drug_Calculations.Calculation_Functions is the module containing an instance of the form

    Public mytest As FormQuestionTemplate1 = New FormQuestionTemplate1
    Public CreateQuestion As question = New question
    'contains new question and statistics for score on the current test.
    Public Score As scorepad = New scorepad

    Public HelpFlag As Integer = 0

    Public RandomQuestion As Boolean
    Public CurrentQuestion As question
    ''' <summary>
    ''' Settings for question types; loadpredefinedtest extends this array to index 10, stores the
    ''' test type loaded from file there and sets QType to 10, pointing at that slot.
    ''' </summary>
    Public QD(9) As questtypeEx
    Public QType As Integer

    Public selectedpic As Integer = 0
    Public treeafterselect As Boolean = False

    Public selectStatus As Integer
    Public optiontab As Integer = 1
    ''' <summary>
    ''' Eight drop factors in slots 0 to 7. GenerateTimeToFinish and the database branch of
    ''' GenerateDropRate draw any of the eight, while the branch of GenerateDropRate with no IV
    ''' fluids loaded draws only slots 0 to 6. A slot never filled gives a drop factor of 0.
    ''' </summary>
    Public dropfactors(7) As Integer

    Public lastquest As QuestionHx = New QuestionHx

    Public CalculatorOn As Boolean
    ''' <summary>
    ''' Late-bound Object holding whichever calculator form OpenCalculator last opened; calls on it
    ''' such as close and show are resolved at run time, so a call made before any form exists
    ''' raises an error, which OpenCalculator swallows.
    ''' </summary>
    Public FormCalculator

    Public IncorrectQ As incorrect = New incorrect

    ''' <summary>
    ''' Drug class names kept in slots 1 upward, with slot 0 unused. AddDrugClass appends a name
    ''' only if no stored entry matches it when case and trailing spaces are ignored.
    ''' </summary>
    Public drugclass(0) As String

    ''' <summary>
    ''' Lists of DBDrug indices with slot 0 unused: DrugSolid feeds GenerateTabletDose, DrugFluid
    ''' feeds GenerateFluidDose and DrugKg feeds GenerateDosePerKg. The tablet and fluid generators
    ''' fall back to generic questions when their list has no entries past slot 0; GenerateDosePerKg
    ''' has no such fallback.
    ''' </summary>
    Public DrugSolid(0) As Integer
    Public DrugFluid(0) As Integer
    Public DrugKg(0) As Integer
    ''' <summary>
    ''' Parallel tables read by route over slots 1 to 11: a dose form matched in
    ''' DrugPreparationsString gives the route stored at the same index in DrugPreparationsRoute.
    ''' </summary>
    Public DrugPreparationsRoute(11) As String
    Public DrugPreparationsString(11) As String

    ''' <summary>
    ''' Loaded database records with slot 0 unused; generators draw indices from 1 to UBound, so a
    ''' UBound below 1 means nothing is loaded.
    ''' </summary>
    Public DBIVFluids(0) As IVFluid
    Public DBDrug(0) As Drug
    Public DBAbbreviations(0) As Abbreviation

    Public Formdatabase
    Public DatabaseTabPage As Integer

    ''' <summary>
    ''' Answer of the last tablet or fluid candidate to pass the first check; both generators share
    ''' it. It is updated as soon as a candidate passes that check, even when a later check then
    ''' rejects the candidate.
    ''' </summary>
    Public lastAnswer As Double
    ''' <summary>
    ''' Ring of the last ten abbreviations asked, with name and definition in matching slots 1 to
    ''' 10. lastAnsAbbreviationIndex is advanced by Mod 10 + 1 before each write, so starting from 1
    ''' the first write lands in slot 2 and slot 10 is followed by slot 1.
    ''' </summary>
    Public lastAnsAbbreviation(10) As String
    Public lastAnsAbbreviationDescription(10) As String
    Public lastAnsAbbreviationIndex = 1
    ''' <summary>
    ''' Ring of the last ten answers and drug names accepted through IsQuestionRepeat, in slots 1 to
    ''' 10. lastanswerindex is the slot last written, and 0 marks the ring as empty after a reset.
    ''' </summary>
    Public lastanswerstring(10)
    Public lastanswerdrug(10)
    Public lastanswerindex As Integer

    Public DBDrugAuthor As Authorship
    Public DBFluidAuthor As Authorship
    Public DBAbbAuthor As Authorship

    Public specificlevel As Integer = -1

    Public DCoptions As Options = New Options

    ''' <summary>
    ''' Prefix and base-unit tables in slots 1 to 12 and 1 to 3, with the short forms at the same
    ''' indices. returnshort and returnshortbase map a long name to its short form by position, and
    ''' GenerateConversion draws prefix and base indices in those ranges.
    ''' </summary>
    Public MetricFactor(12) As String
    Public MetricBaseType(3) As String
    Public MetricFactorShort(12) As String
    Public MetricBaseTypeShort(3) As String
    Public MetricMultiplicationFactor(12) As Double
    Public Const wrap As String = vbCrLf
    Public drugpicture As String
    Public CurrentLog(0) As scorepad
    Public killme As Boolean = False
    Public lockword As String
    Public Registered As Registration
    Public LoginAllFieldsCompleted As Boolean
    Public lastMenuItemSelected As Integer
    Public helpprefix As String
    Public HangMan As Boolean = False
    Public Mosaic As Boolean = False
    Public homepage As String
    Public DCVersion As String

    Public testfilename As String



    ''' <summary>
    ''' Loads a test from s through LoadTest, makes its options current, then shows the splash and,
    ''' when required, the login dialog. Each step that runs overwrites the return value, so the
    ''' result is that of the last one run, and any exception returns False. When no exception
    ''' occurs, the loaded test type ends up in QD(10).
    ''' </summary>
    Private Function loadpredefinedtest(ByVal s As String, ByVal splash As SplashScreen) As Boolean

        Dim ok As Boolean = True

        Dim mynewtest As questtypeEx
        Dim myoptions As Options = New Options
        Dim mycustomquestions(1) As question

        Try
            loadpredefinedtest = LoadTest(s, myoptions, splash, mynewtest, mycustomquestions)
            ' DCoptions takes the loaded options whatever LoadTest returned, before either dialog
            ' is shown.
            DCoptions = myoptions
            If splash.ShowSplash = True Then
                loadpredefinedtest = showsplash(splash)
            End If
            If splash.LoginRequired = True And splash.LoginShowOnSplash = False Then
                loadpredefinedtest = showlogin(splash)
            End If
            ' ReDim Preserve keeps QD(0) to QD(9) and adds slot 10 for the loaded test.
            ReDim Preserve QD(10)
            QD(10) = mynewtest
            QType = 10
        Catch
            loadpredefinedtest = False
        End Try


    End Function


    ''' <summary>
    ''' Linear search of MetricFactor slots 1 to 12 that returns the short form at the matching
    ''' index, so the first match wins if a name appears twice. With no match the function falls off
    ''' its end and returns Nothing, which joins into text as an empty string.
    ''' </summary>
    Public Function returnshort(ByVal x As String)
        Dim y As Integer
        For y = 1 To 12
            If x = MetricFactor(y) Then
                Return MetricFactorShort(y)
            End If
        Next
    End Function

    ''' <summary>
    ''' Same search over MetricBaseType slots 1 to 3, returning the short base name or Nothing.
    ''' </summary>
    Public Function returnshortbase(ByVal x As String)
        Dim y As Integer
        For y = 1 To 3
            If x = MetricBaseType(y) Then
                Return MetricBaseTypeShort(y)
            End If
        Next
    End Function


    Sub loadDatabases()

        loadIVFluids("")
        loadDrug("")
        loadAbbreviations("")


    End Sub


    ''' <summary>
    ''' Builds a body mass index question from a randomly chosen sex, weight and height, each stated
    ''' in one of two units. The chosen units travel into the metricNo values handed to BMI, so the
    ''' answer is computed from exactly the figures and prefixes printed in the text. There is no
    ''' redraw: whatever combination is drawn is used.
    ''' </summary>
    Public Function GenerateBMI() As question

        Dim sText As String
        Dim qTemp As question = New question
        Dim sHeightPrefix As String
        Dim nWeight As Double
        Dim sWeightPrefix As String
        Dim nHeight As Double
        Dim mHeight As metricNo
        Dim mWeight As metricNo
        Dim BMIAnswer As BMI
        Dim Isman As Boolean
        Dim nPick As Single

        Randomize()
        ' Int(Rnd() * 2 + 1) is 1 or 2 with equal chance, and 1 picks a man.
        nPick = Int(Rnd() * 2 + 1)
        If nPick = 1 Then
            Isman = True
            sText = "A man weighs "
        Else
            Isman = False
            sText = "A woman weighs "
        End If

        Randomize()
        Select Case Isman
            Case True
                ' Weights are drawn in grams: 45000 to 109999 for a man and 35000 to 99999 for a
                ' woman.
                nWeight = Int(Rnd() * 65000 + 45000)
            Case Else
                nWeight = Int(Rnd() * 65000 + 35000)
        End Select

        Randomize()
        ' Only a draw of 1 out of 1 to 3 keeps grams, so weights are given in kilograms two times
        ' in three.
        nPick = Int(Rnd() * 3 + 1)
        If nPick = 1 Then
            sWeightPrefix = ""
            sText = sText & nWeight & " grams and "
        Else
            sWeightPrefix = "k"
            ' Kilograms are rounded to one decimal, so 72345 g becomes 72.3 kg, and the rounded
            ' figure is both printed and used for the answer.
            nWeight = System.Math.Round(nWeight / 1000, 1)
            sText = sText & nWeight & " kilograms and "
        End If

        Randomize()
        Select Case Isman
            Case True
                ' Heights in centimetres: 150 to 219 for a man and 120 to 184 for a woman.
                nHeight = Int(Rnd() * 70 + 150)
            Case Else
                nHeight = Int(Rnd() * 65 + 120)
        End Select

        Randomize()
        nPick = Int(Rnd() * 2 + 1)
        If nPick = 1 Then
            ' Half the time the height is restated in metres to two decimals, so 172 cm becomes
            ' 1.72 m; the empty prefix marks plain metres.
            nHeight = System.Math.Round(nHeight / 100, 2)
            sHeightPrefix = ""

            sText = sText & " is " & nHeight & " metres tall."
        Else
            sHeightPrefix = "c"
            sText = sText & " is " & nHeight & " centimetres tall."
        End If
        If Isman = True Then
            qTemp.text = sText & vbCrLf & "What is his body mass index?"
        Else
            qTemp.text = sText & vbCrLf & "What is her body mass index?"
        End If

        ' The prefix strings set above (empty or k for grams, empty or c for metres) pair here
        ' with the printed numbers.
        mWeight = New metricNo(nWeight, sWeightPrefix, "g", 1)
        mHeight = New metricNo(nHeight, sHeightPrefix, "m", 1)
        BMIAnswer = New BMI(mWeight, mHeight, "person")
        qTemp.help(1) = BMIAnswer.help
        qTemp.answer = BMIAnswer.value
        Return qTemp

    End Function

    ''' <summary>
    ''' Builds a metric conversion question from the bases and prefixes enabled in DCoptions. A
    ''' whole value is drawn in the target prefix and converted into the source prefix; the student
    ''' sees that converted value, and the answer converts it back, so the expected answer is the
    ''' same quantity in the target prefix. Any exception is swallowed, and d is returned with
    ''' whatever text, help and answer were already set.
    ''' </summary>
    Public Function GenerateConversion() As question

        Dim sBase As String
        Dim nFactorFrom As Integer
        Dim sPrefixTo As String
        Dim nValue As Double
        Dim nFactorTo As Integer
        Dim sPrefixFrom As String
        Dim i, ii As Integer
        Dim b As metricNo
        Dim c As metricNo
        Dim d As question = New question

        Try
            ' i counts outer passes. The pass repeats while the shown value is above 1,000,000 or
            ' below 0.0001, and after 20 passes the last values are kept whatever they are.
            i = 0
            Do
                i = i + 1
                ii = 0
                Do
                    Randomize()
                    ' nFactorTo first serves as the base index, 1 to 3, redrawn until DCoptions
                    ' enables that base or 100 draws have been made.
                    nFactorTo = Int(Rnd() * 3 + 1)
                    ii = ii + 1
                Loop Until DCoptions.ConversionBase(nFactorTo) = True Or ii = 100
                ' If the loop stopped at the hundredth draw, base 1 is used whatever the options
                ' say.
                If ii = 100 Then
                    nFactorTo = 1
                End If
                sBase = MetricBaseType(nFactorTo)
                ii = 0
                Do
                    Randomize()
                    ' Source prefix 1 to 12, redrawn until it is enabled; after 50 draws the last
                    ' one is kept even if it is disabled.
                    nFactorFrom = Int(Rnd() * 12 + 1)
                    ii = ii + 1
                Loop Until DCoptions.ConversionUnits(nFactorFrom) = True Or ii = 50
                sPrefixFrom = MetricFactor(nFactorFrom)
                ii = 0
                Do
                    Randomize()
                    ' Target prefix 1 to 12, which must be enabled and differ from the source. And
                    ' binds tighter than Or, so the loop test reads (enabled And different) Or ii
                    ' >= 50, and after 50 draws the target may be disabled or equal to the source.
                    nFactorTo = Int(Rnd() * 12 + 1)
                    ii = ii + 1
                Loop Until DCoptions.ConversionUnits(nFactorTo) = True And Not nFactorTo = nFactorFrom Or ii >= 50
                sPrefixTo = MetricFactor(nFactorTo)
                Randomize()
                ' Value 1 to 10000, a whole number in the target prefix.
                nValue = Int(Rnd() * 10000) + 1

                b = New metricNo(nValue, sPrefixTo, sBase, DCoptions.UnitLength)
                ' nValue becomes the same quantity expressed in the source prefix, which is the
                ' figure the question shows.
                nValue = b.MetricConvert(sPrefixFrom)
            Loop While (nValue > 1000000 Or nValue < 0.0001) And i < 20
            ' c holds the value shown to the student, in the sPrefixFrom prefix. sPrefixTo is the
            ' prefix the answer is asked in.
            c = New metricNo(nValue, sPrefixFrom, sBase, DCoptions.UnitLength)
            ' A UnitLength of 1 writes prefixes and bases in full; any other value uses the short
            ' forms from returnshort and returnshortbase.
            If DCoptions.UnitLength = 1 Then
                d.text = "Convert " & c.longValue & "s to " & sPrefixTo & sBase & "s."
            Else
                d.text = "Convert " & c.shortValue & "s" & " to " & returnshort(sPrefixTo) & returnshortbase(sBase) & "s."
            End If

            ' Both help texts and the answer come from c converted into the target prefix.
            d.help(1) = c.MetricConvertHelp(sPrefixTo)
            d.help(2) = c.MetricConvertHelp1(sPrefixTo)
            d.answer = c.MetricConvert(sPrefixTo)
        Catch
        End Try

        Return d

    End Function

    ''' <summary>
    ''' Builds an IV drip rate question. a = 1 asks for the drops per minute that run a volume over
    ''' a time; a = 2 says part of the volume has run and asks for the rate that finishes the rest
    ''' on schedule. Volume, time and drop factor come from a random IV fluid in DBIVFluids, or from
    ''' 1 litre over whole hours when no fluid is loaded. Everything is redrawn until the answer
    ''' lies strictly between 10 and 120.
    ''' </summary>
    Public Function GenerateDropRate(ByRef a As Object) As question

        Dim n As Double
        Dim nCheck As Double
        Dim y As Double


        Dim nUsualTime As Integer
        Dim nFluid As Double

        Dim nDropFactor As Integer
        Dim cu As Double
        Dim b As timeinterval
        Dim c As timeinterval
        Dim d As metricNo
        Dim e As timeinterval
        Dim f As metricNo
        Dim g As metricNo
        Dim pr As Object
        Dim diff As Object
        Dim factr As Double
        Dim sDrugName As String
        Dim sText As String
        Dim DropRate As CalculateDropRate
        Dim myquest As question = New question
        Dim g2 As metricNo
        Dim factordiv
        Dim s As Object
        Dim g1 As Single

        Dim passthrough As Boolean = False
        Do
            myquest = New question
            ' A UBound below 1 means only the unused slot 0 exists, so no fluid is loaded.
            If UBound(DBIVFluids) < 1 Then
                sDrugName = "IV Fluids"
                d = New metricNo(1, "", "l", 1)
                g = New metricNo(1, "", "l", 1)

                Randomize()
                ' Int(Rnd * 11) * 60 + 60 gives whole hours from 60 to 660 minutes.
                nUsualTime = Int(Int(Rnd(1) * 11) * 60 + 60)
                b = New timeinterval(0, nUsualTime)
                Randomize()
                ' Int(Rnd * 7) picks slots 0 to 6 of dropfactors.
                nDropFactor = dropfactors(Int(Rnd(1) * 7)) 'random drop factor
            Else
                Do
                    ' Only indices from 1 to UBound(DBIVFluids) are accepted.
                    nFluid = Int(Rnd(1) * UBound(DBIVFluids) + 1)
                    If nFluid > 0 And nFluid <= UBound(DBIVFluids) Then
                        passthrough = True
                    End If
                Loop Until passthrough = True
                ' Reset because the same flag also ends the outer loop.
                passthrough = False
                sDrugName = DBIVFluids(nFluid).name
                ' VolumesAv gathers, from slot 1 up, the bag sizes (100, 250, 500, 1000 ml) the
                ' fluid is flagged as available in, and inde counts them.
                Dim VolumesAv(4)
                Dim inde = 0

                If DBIVFluids(nFluid).Prep100 = True Then
                    inde = inde + 1
                    VolumesAv(inde) = 100
                End If
                If DBIVFluids(nFluid).Prep250 = True Then
                    inde = inde + 1
                    VolumesAv(inde) = 250
                End If
                If DBIVFluids(nFluid).Prep500 = True Then
                    inde = inde + 1
                    VolumesAv(inde) = 500
                End If
                If DBIVFluids(nFluid).Prep1000 = True Then
                    inde = inde + 1
                    VolumesAv(inde) = 1000
                End If
                If inde > 0 Then
                    ' Trimmed to the sizes found, so slots 1 to inde hold them.
                    ReDim Preserve VolumesAv(inde)
                End If
                ' g holds a bag size: 1000 with no prefix when no size or only 1000 is flagged,
                ' otherwise a flagged size in millilitres, picked at random when several are
                ' flagged.
                Select Case inde
                    Case Is < 1
                        g = New metricNo(1000, "", "l", 1)
                    Case 1
                        If VolumesAv(inde) = 1000 Then
                            g = New metricNo(1000, "", "l", 1)
                        Else
                            g = New metricNo(VolumesAv(inde), "m", "l", 1)
                        End If
                    Case Else
                        Randomize()
                        pr = Int(Rnd(1) * inde) + 1
                        If VolumesAv(pr) = 1000 Then
                            g = New metricNo(1000, "", "l", 1)
                        Else
                            g = New metricNo(VolumesAv(pr), "m", "l", 1)
                        End If
                End Select


                ' The volume range is in litres. A width under 1 litre, or fewer than two
                ' increments within it, uses the lower bound as it is.
                diff = DBIVFluids(nFluid).VolumeRangeTo - DBIVFluids(nFluid).VolumeRangeFrom

                If diff < 1 Then
                    d = New metricNo(DBIVFluids(nFluid).VolumeRangeFrom, "", "l", 1)
                Else
                    ' For example, 1 to 3 litres in 250 ml steps gives n = Int(2000 / 250) = 8, so
                    ' y below runs from 1000 to 2750 ml in 250 ml steps; all of these are 1000 or
                    ' more and are restated as 1 to 2.75 litres.
                    n = Int(diff * 1000 / DBIVFluids(nFluid).VolumeIncrement)
                    If n < 2 Then
                        d = New metricNo(DBIVFluids(nFluid).VolumeRangeFrom, "", "l", 1)
                    Else
                        ' The range is in litres and the increment in millilitres, so
                        ' VolumeRangeFrom is scaled by 1000. Results under 1000 are stated in
                        ' millilitres, and larger ones are divided back into litres.
                        y = Int(Rnd(1) * n) * DBIVFluids(nFluid).VolumeIncrement + DBIVFluids(nFluid).VolumeRangeFrom * 1000
                        If y < 1000 Then
                            d = New metricNo(y, "m", "l", 1)
                        Else
                            d = New metricNo(y / 1000, "", "l", 1)
                        End If
                    End If
                End If

                Randomize()
                ' The time range is in hours and the increment in minutes, handled the same way: a
                ' width under one hour, or fewer than two increments, uses the lower bound
                ' converted to minutes.
                diff = DBIVFluids(nFluid).UsualTimeTo - DBIVFluids(nFluid).UsualTimeFrom


                If diff < 1 Then
                    nUsualTime = DBIVFluids(nFluid).UsualTimeFrom
                    b = New timeinterval(0, nUsualTime * 60)
                Else
                    ' For example, 4 to 8 hours in 30 minute steps gives n = Int(240 / 30) = 8, so
                    ' y runs from 240 to 450 minutes.
                    n = Int(diff * 60 / DBIVFluids(nFluid).TimeIncrement)
                    If n < 2 Then
                        nUsualTime = DBIVFluids(nFluid).UsualTimeFrom
                        b = New timeinterval(0, nUsualTime * 60)
                    Else
                        y = Int(Int(Rnd(1) * n) * DBIVFluids(nFluid).TimeIncrement + DBIVFluids(nFluid).UsualTimeFrom * 60)
                        b = New timeinterval(0, CInt(y))
                    End If
                End If

                Randomize()
                ' Int(Rnd * 8) is 0 to 7, and the clamps keep the index in that range.
                y = Int(Rnd(1) * 8)
                If y > 7 Then
                    y = 7
                ElseIf y < 1 Then
                    y = 0
                End If
                nDropFactor = dropfactors(y) 'random drop factor
            End If
            ' A volume under 1 with no prefix is restated in millilitres, so 0.5 l becomes 500 ml,
            ' and both the text and the calculation then use millilitres.
            If d.value < 1 And d.prefix = "" Then
                nCheck = d.value * 1000
                d = New metricNo(nCheck, "m", "l", 1)
            End If
            Select Case a
                Case 1
                    DropRate = New CalculateDropRate(d, b.hours, b.minutes, nDropFactor, 0, sDrugName, "IV Fluid")
                    If DropRate.value < 5 Or DropRate.value > 100 Then
                        passthrough = False
                    Else
                        passthrough = True
                    End If

                    ' longValue writes the unit in full, and an s is added for values above 1.
                    sText = d.longValue
                    If d.value > 1 Then sText = sText & "s"
                    sText = sText & " of " & sDrugName & " is prescribed over "
                    sText = sText & b.longstring & ". The drop factor is " & nDropFactor & "." & vbCrLf & vbCrLf & "What is the drip rate (drops / minute) required?"

                    myquest.text = sText
                    myquest.answer = DropRate.value
                    myquest.help(1) = sText & vbCrLf & vbCrLf & DropRate.help
                    If DropRate.help1 <> "" Then
                        myquest.help(2) = sText & vbCrLf & vbCrLf & DropRate.help1
                    End If

                Case 2
                    sText = d.longValue
                    If d.value > 1 Then sText = sText & "s"
                    sText = sText & " of " & sDrugName & " is prescribed over "
                    sText = sText & b.longstring & ". The drop factor is " & nDropFactor & "." _
                    & vbCrLf & vbCrLf

                    ' Elapsed fraction of 0.2, 0.3, 0.4, 0.5 or 0.6.
                    factr = (Int(Rnd(1) * 5) * 10 + 20) / 100
                    ' Elapsed minutes are truncated, so 480 * 0.4 gives 192.
                    cu = Int(b.minutesTotal * factr)
                    c = New timeinterval(0, CInt(cu))

                    sText = sText & "The infusion has been going for " & c.longstring & ". "
                    Randomize()
                    ' The infused-volume fraction is the elapsed fraction moved up or down by 0
                    ' to 0.04, so the volume infused does not line up exactly with the elapsed
                    ' time.
                    factordiv = Int(Rnd(1) * 5) / 100
                    ' g1 is 1 or 2: 1 takes the shift off the fraction and 2 adds it.
                    g1 = Int(Rnd(1) * 2 + 1)
                    Select Case g1
                        Case 1
                            factr = factr - factordiv
                        Case Else
                            factr = factr + factordiv
                    End Select
                    ' For example, with 1 l over 480 minutes, an elapsed fraction of 0.4 (192
                    ' minutes) and an adjusted fraction of 0.37, Int gives 0. The rounded value
                    ' 0.37 is then used and becomes 370 ml infused. That leaves 630 ml to run
                    ' over 288 minutes.
                    y = Int(d.value * factr)
                    If y < 1 Then
                        y = System.Math.Round(d.value * factr, 3)
                    End If
                    ' A result under 1 is read as part of a litre and restated in millilitres, so
                    ' 0.37 becomes 370 ml. Otherwise f keeps d's prefix, so a 500 ml bag at 0.3
                    ' gives 150 ml.
                    If y < 1 Then
                        f = New metricNo(y * 1000, "m", d.suffix, 1)
                    Else
                        f = New metricNo(y, d.prefix, d.suffix, 1)
                    End If
                    ' The volume left is worked in millilitres: 1000 ml less 370 ml is 630 ml.
                    g2 = New metricNo(d.MetricConvert("m") - f.MetricConvert("m"), "m", "l", 1)

                    sText = sText & f.longValue & " has been infused. "

                    sText = sText & "What is the drip rate (drops / minute) required to ensure the infusion finishes on time?"
                    ' The time left is total minus elapsed, which is 480 - 192 = 288 minutes in
                    ' the running example.
                    e = New timeinterval(0, b.minutesTotal - c.minutesTotal)


                    ' Passed as 0 hours plus the remaining minutes, so CalculateDropRate works
                    ' from total minutes.
                    DropRate = New CalculateDropRate(g2, 0, e.minutesTotal, nDropFactor, 0, sDrugName, "IV Fluid")


                    ' s carries the two subtraction steps, and both help texts place them between
                    ' the question and CalculateDropRate's working.
                    s = vbCrLf & vbCrLf & "Volume to infuse = " & d.longValue & " - " & f.longValue & " = " & g2.longValue
                    s = s & vbCrLf
                    s = s + "Time for infusion = " & b.longstring & " - " & c.longstring & " = " & e.longstring & vbCrLf & vbCrLf

                    myquest.text = sText

                    myquest.answer = DropRate.value
                    myquest.help(1) = sText & s & DropRate.help
                    If DropRate.help1 <> "" Then
                        myquest.help(2) = sText & s & DropRate.help1
                    End If
            End Select
            ' Only this range decides acceptance: the answer must be above 10 and below 120 drops
            ' per minute, or else the whole question, fluid included, is drawn again.
            passthrough = False
            If myquest.answer > 10 And myquest.answer < 120 Then passthrough = True
        Loop Until passthrough = True

        Return myquest

    End Function

    ''' <summary>
    ''' Closes any calculator form already open, then opens the one numbered x, from 1 for
    ''' FormConvertMetric to 6 for FormCalculateTimeToFinish in the order listed; any other value
    ''' leaves no calculator open. The Try swallows the error raised by closing when no form has
    ''' been created yet.
    ''' </summary>
    Sub OpenCalculator(ByVal x As Object)
        Try
            FormCalculator.close()
        Catch
        End Try
        Select Case x
            Case 1
                FormCalculator = New FormConvertMetric
                FormCalculator.show()
            Case 2
                FormCalculator = New FormConvertBMI
                FormCalculator.show()
            Case 3
                FormCalculator = New FormCalculateTabletDose
                FormCalculator.show()
            Case 4
                FormCalculator = New FormCalculateFluidDose
                FormCalculator.show()
            Case 5
                FormCalculator = New FormCalculateDropRate
                FormCalculator.show()
            Case 6
                FormCalculator = New FormCalculateTimeToFinish
                FormCalculator.show()
        End Select
    End Sub

    ''' <summary>
    ''' Builds a tablet question: a = 0 uses a generic drug with stock of 50 to 400 mg, and any
    ''' other value uses a random drug from DrugSolid with a dose inside its dose range. A candidate
    ''' is kept only if its answer differs from lastAnswer, is not 1, lies between 0.25 and 6
    ''' tablets and is not flagged by IsQuestionRepeat. After 200 candidates the generator switches
    ''' to generic questions. An exception anywhere restarts the candidate loop through the outer
    ''' Do.
    ''' </summary>
    Function GenerateTabletDose(ByVal a As Object) As question

        Dim PrescriptionInstructions As String
        Dim h As Double
        Dim nValuedose As Double
        Dim nValue As Double


        Dim sPrefix As String
        Dim nIncrementprefix
        Dim mto
        Dim mhave As metricNo
        Dim mfrom
        Dim sDrugName As String
        Dim iPT As Integer
        Dim dQdose As Double
        Dim md1 As metricNo
        Dim ii As Integer
        Dim stext As String
        Dim sText1 As String
        Dim TabletDose As CalculateTabletDose
        Dim myquest As question = New question

        Dim passthrough As Boolean = False

        iPT = 0

        ii = UBound(DrugSolid)

        ' No solid drugs are loaded, so only generic questions can be made.
        If ii < 1 Then
            a = 0
        End If

        Do

            Try

                Do
                    myquest = New question

                    Select Case a
                        Case 0
                            myquest.QuestionEffect_Prescription_Pad = False
                            ' Stock strength of 50 to 400 mg in steps of 50.
                            h = (Int(Rnd(1) * 8) + 1) * 50


                            ' Int(Rnd * 8) - 1 is -1 to 6. Values -1, 0 and 1 give half a tablet,
                            ' and 2 to 6 give that many tablets; for example, a 150 mg stock with
                            ' 4 gives 600 mg prescribed.
                            nValue = Int(Rnd(1) * 8) - 1
                            If nValue < 2 Then
                                nValue = h / 2
                            Else
                                nValue = h * nValue
                            End If
                            'Now make nValue is not bigger than the doses

                            md1 = New metricNo(nValue, "m", "g", 1)
                            ' Doses above 1000 mg are restated in grams, so 6 * 400 = 2400 mg
                            ' becomes 2.4 g, while exactly 1000 stays in milligrams.
                            If nValue > 1000 Then
                                md1 = New metricNo(nValue / 1000, "", "g", 1)
                            End If
                            mhave = New metricNo(h, "m", "g", 1)
                            If DCoptions.UnitLength = 1 Then
                                myquest.text = md1.longValue & "s of a drug is prescribed. On hand you have " & mhave.longValue & " tablets." _
                                & vbCrLf & vbCrLf & "How many tablets will you give?"
                            Else
                                myquest.text = md1.shortValue & "s of a drug is prescribed. On hand you have " & mhave.shortValue & " tablets." _
                                & vbCrLf & vbCrLf & "How many tablets will you give?"
                            End If
                            TabletDose = New CalculateTabletDose(md1, mhave, "", "")
                            myquest.help(1) = myquest.text & vbCrLf & vbCrLf & TabletDose.help
                            If TabletDose.help1 <> "" Then
                                myquest.help(2) = myquest.text & vbCrLf & vbCrLf & TabletDose.help1
                            End If
                            myquest.answer = TabletDose.value
                        Case Else

                            ' Picks DrugSolid entries 1 to ii.
                            h = DrugSolid(Int(Rnd(1) * ii) + 1)
                            'now generate the options

                            sPrefix = DBDrug(CInt(h)).DoseRangeToPrefix


                            mhave = New metricNo(DBDrug(h).Dose, DBDrug(h).DosePrefix, "g", 1)


                            mto = New metricNo(DBDrug(h).DoseRangeTo, DBDrug(h).DoseRangeToPrefix, "g", 1)
                            mfrom = New metricNo(DBDrug(h).DoseRangeFrom, DBDrug(h).DoseRangeFromPrefix, "g", 1)
                            nIncrementprefix = New metricNo(DBDrug(h).DoseIncrement, DBDrug(h).DoseIncrementPrefix, "g", 1)

                            ' Width of the dose range in that prefix: the raw upper figure minus
                            ' the lower bound after conversion.
                            nValue = DBDrug(h).DoseRangeTo - mfrom.MetricConvert(sPrefix)
                            If nValue > 0 Then

                                ' The width divided by the increment gives the number of steps.
                                ' For example, 100 to 500 mg in 50 mg steps gives 8, and the dose
                                ' below is then 1 to 7 steps above 100 mg, that is 150 to 450 mg.
                                nValue = nValue / nIncrementprefix.MetricConvert(sPrefix)

                                'find a random number of increments from the minor dose
                                nValuedose = Int(Rnd(1) * (nValue - 1)) + 1
                                nValuedose = nValuedose * nIncrementprefix.MetricConvert(sPrefix)
                                nValuedose = nValuedose + mfrom.MetricConvert(sPrefix)

                                md1 = New metricNo(nValuedose, sPrefix, "g", 1)
                            Else
                                ' A zero or negative width uses the lower bound itself.
                                md1 = mfrom
                            End If

                            ' A ShowDrugName of 1 gives the generic name, 2 the trade name, and
                            ' anything else one of the two at random; an empty name falls back to
                            ' the generic one.
                            Select Case DCoptions.ShowDrugName

                                Case 1
                                    sDrugName = DBDrug(CInt(h)).GenericName
                                Case 2
                                    sDrugName = DBDrug(CInt(h)).TradeName
                                Case Else
                                    dQdose = Int(Rnd(1) * 2 + 1)
                                    If dQdose = 1 Then
                                        sDrugName = DBDrug(CInt(h)).TradeName
                                    Else
                                        sDrugName = DBDrug(CInt(h)).GenericName
                                    End If
                                    If sDrugName = "" Then
                                        sDrugName = DBDrug(CInt(h)).GenericName
                                    End If
                            End Select
                            If sDrugName = "" Then
                                sDrugName = DBDrug(CInt(h)).GenericName
                            End If
                            myquest.Picture = DBDrug(CInt(h)).Picture
                            'Now create the question text

                            TabletDose = New CalculateTabletDose(md1, mhave, sDrugName, "")

                            ' Instruction number from 1 to No_of_instructions, read from the drug
                            ' only when it has any instructions.
                            dQdose = Int(Rnd(1) * DBDrug(CInt(h)).No_of_instructions) + 1

                            If DBDrug(CInt(h)).No_of_instructions > 0 Then
                                PrescriptionInstructions = DBDrug(h)(dQdose)
                            Else
                                PrescriptionInstructions = ""
                            End If

                            If DCoptions.UnitLength = 1 Then
                                stext = md1.longValue
                                sText1 = mhave.longValue
                            Else
                                stext = md1.shortValue
                                sText1 = mhave.shortValue
                            End If
                            myquest.text = stext & "s of " & sDrugName & " is prescribed"

                            If PrescriptionInstructions <> "" Then
                                myquest.text = myquest.text & " " & PrescriptionInstructions
                            End If

                            ' The dose form is lowercased and made plural with s, both for the
                            ' stock and in the question.
                            myquest.text = myquest.text & ". On hand you have " & sText1 & " " & LCase(DBDrug(CInt(h)).DoseForm) & "s." & vbCrLf & vbCrLf & "How many " & LCase(DBDrug(CInt(h)).DoseForm) & "s will you give?"
                            myquest.answer = TabletDose.value
                            myquest.help(1) = myquest.text & vbCrLf & vbCrLf & TabletDose.help
                            If TabletDose.help1 <> "" Then
                                myquest.help(2) = myquest.text & vbCrLf & vbCrLf & TabletDose.help1
                            End If

                            ' These fields feed the drug label and prescription pad shown with the
                            ' question, and empty instructions are recorded as stat.
                            myquest.DrugLabelName = sDrugName
                            myquest.DrugLabelDose = mhave.shortValue
                            myquest.Route = "PO"
                            myquest.DrugForm = DBDrug(CInt(h)).DoseForm
                            If PrescriptionInstructions = "" Then PrescriptionInstructions = "stat"
                            myquest.PrescriptionInstructions = PrescriptionInstructions
                            myquest.QuestionEffect_DoseOnBottle = True
                            myquest.QuestionEffect_Prescription_Pad = True


                            myquest.QuestionEffect_Prescription_Pad = True
                            myquest.DrugName = sDrugName
                            myquest.DrugDose = md1.shortValue
                            myquest.Route = "PO"
                            If PrescriptionInstructions = "" Then
                                myquest.PrescriptionInstructions = "stat"
                            Else
                                myquest.PrescriptionInstructions = PrescriptionInstructions
                            End If
                    End Select
                    passthrough = False
                    ' iPT counts candidates since the start or since the last switch to generic
                    ' questions.
                    iPT = iPT + 1

                    ' After 200 rejected attempts the generator switches to generic questions and
                    ' clears the repeat history, whose ten answers can hold every generic answer. a
                    ' is ByVal, so the caller's value is unchanged.
                    If iPT > 200 Then
                        a = 0
                        iPT = 0
                        IsQuestionRepeat("", "")
                    End If
                    ' A candidate of exactly one tablet is never kept, and lastAnswer is updated
                    ' here even if a later check rejects the candidate.
                    If Not myquest.answer = lastAnswer And Not myquest.answer = 1 Then
                        passthrough = True
                        lastAnswer = myquest.answer
                    End If

                    ' Any answer outside 0.25 to 6 tablets is rejected.
                    If myquest.answer > 6 Or myquest.answer < 0.25 Then passthrough = False


                    If passthrough = True Then
                        ' Only candidates that pass every earlier check reach IsQuestionRepeat,
                        ' which records the answer and drug name when it returns False.
                        If IsQuestionRepeat(myquest.answer, myquest.DrugName) = True Then
                            passthrough = False
                        End If
                    End If

                    Try
                        If myquest(1) = 1 Then passthrough = False
                    Catch
                    End Try

                    Try
                        If myquest.answer = 1 Then passthrough = False
                    Catch
                    End Try

                Loop Until passthrough = True
                ' Leaves the retry loop once a candidate is accepted.
                Exit Do
            Catch

            End Try

        Loop

        Return myquest

    End Function

    ''' <summary>
    ''' Adds newclass to drugclass unless it is already present. The first class goes straight into
    ''' slot 1 with no comparison; later ones are compared with case and trailing spaces ignored, so
    ''' Antibiotic and ANTIBIOTIC count as the same, and a new class is appended after the last
    ''' slot.
    ''' </summary>
    Public Sub AddDrugClass(ByVal newclass)

        Dim i As Integer
        Dim remaxindex As Integer

        remaxindex = UBound(drugclass)

        If remaxindex < 1 Then
            remaxindex = 1
            ReDim Preserve drugclass(remaxindex)
            drugclass(1) = newclass
            Exit Sub
        End If

        Dim b As Boolean = False

        remaxindex = UBound(drugclass)

        For i = 1 To remaxindex

            If UCase(RTrim(newclass)) = UCase(RTrim(drugclass(i))) Then
                Exit Sub
            End If

        Next

        b = True
        remaxindex = remaxindex + 1
        ReDim Preserve drugclass(remaxindex)
        drugclass(remaxindex) = newclass

    End Sub

    ''' <summary>
    ''' Builds a liquid dose question answered in millilitres, along the lines of
    ''' GenerateTabletDose: a = 0 uses a generic drug with stock of 50 to 400 mg in 1 to 3 ml, and
    ''' other values use a random drug from DrugFluid. A candidate is kept if its answer differs
    ''' from lastAnswer, lies between 0.1 and 20, does not equal the drug's stock strength or volume
    ''' figure, and passes IsQuestionRepeat. After 40 candidates the generator switches to generic
    ''' questions without clearing the repeat history.
    ''' </summary>
    Public Function GenerateFluidDose(ByVal a As Object) As question

        Dim PrescriptionInstructions As String


        Dim ansnum As Double
        Dim h As Double
        Dim nValue As Double
        Dim nIncrementPrefix
        Dim nValuedose As Double
        Dim mto
        Dim mfrom
        Dim mhave As metricNo
        Dim mDoseIn As metricNo
        Dim iPT As Integer
        Dim dQdose As Double
        Dim sDrugName As String
        Dim sText1 As String
        Dim sText2 As String
        Dim stext3 As String

        Dim FluidDose As CalculateFluidDose
        Dim myquest As question = New question
        Dim TemporaryValue As Integer
        Dim ndosedrug As metricNo
        Dim vo1 As Double
        Dim sPrefix As String
        Dim ii As Integer
        Dim sbac As String

        Dim passthrough As Boolean = False

        iPT = 0

        ii = UBound(DrugFluid)

        If ii < 1 Then
            a = 0
        End If

        Do

            Try

                Do
                    myquest = New question

                    Select Case a
                        Case 0
                            myquest.QuestionEffect_Prescription_Pad = False
                            Randomize()
                            h = (Int(Rnd(1) * 8) + 1) * 50

                            Randomize()
                            ' As in the tablet generator, -1, 0 or 1 gives half the stock, and 2
                            ' to 6 give that multiple of it.
                            nValue = Int(Rnd(1) * 8) - 1
                            If nValue < 2 Then
                                nValue = h / 2
                            Else
                                nValue = h * nValue
                            End If
                            'Now make nValue is not bigger than the doses
                            ndosedrug = New metricNo(nValue, "m", "g", 1)
                            If nValue > 1000 Then
                                ndosedrug = New metricNo(nValue / 1000, "", "g", 1)
                            End If
                            mhave = New metricNo(h, "m", "g", 1)
                            Randomize()
                            ' Stock volume of 1, 2 or 3 ml.
                            vo1 = Int(Rnd(1) * 3) + 1
                            mDoseIn = New metricNo(vo1, "m", "l", 1)
                            If DCoptions.UnitLength = 1 Then
                                myquest.text = ndosedrug.longValue & "s of a drug is prescribed. On hand you have " & mhave.longValue
                                If mhave.value > 1 Then myquest.text = myquest.text & "s"
                                myquest.text = myquest.text & " in " & mDoseIn.longValue
                                If mDoseIn.value > 1 Then myquest.text = myquest.text & "s"
                                myquest.text = myquest.text & "." & vbCrLf & vbCrLf & "How many millilitres will you administer?"

                            Else
                                myquest.text = ndosedrug.shortValue & "s of a drug is prescribed. On hand you have " & mhave.shortValue
                                If mhave.value > 1 Then myquest.text = myquest.text & "s"
                                myquest.text = myquest.text & " in " & mDoseIn.shortValue
                                If mDoseIn.value > 1 Then myquest.text = myquest.text & "s"
                                myquest.text = myquest.text & "." & vbCrLf & vbCrLf & "How many mls will you administer?"
                            End If
                            FluidDose = New CalculateFluidDose(ndosedrug, mhave, mDoseIn, "", "")
                            ' Help texts here hold only FluidDose's working, without the question
                            ' text that the tablet generator puts in front.
                            myquest.help(1) = FluidDose.help
                            If FluidDose.help1 <> "" Then
                                myquest.help(2) = FluidDose.help1
                            End If
                            myquest.answer = FluidDose.value
                        Case Else
                            TemporaryValue = 0

                            Randomize()
                            'This line randomly selects the line of the array to be used
                            h = (Int(Rnd(1) * ii) + 1)
                            ' Caps the slot at ii; h then becomes the DBDrug index stored in that
                            ' slot.
                            If h > ii Then h = ii
                            h = DrugFluid(h)


                            sPrefix = DBDrug(CInt(h)).DoseRangeToPrefix


                            mhave = New metricNo(DBDrug(h).Dose, DBDrug(h).DosePrefix, "g", 1)


                            mto = New metricNo(DBDrug(h).DoseRangeTo, DBDrug(h).DoseRangeToPrefix, "g", 1)
                            mfrom = New metricNo(DBDrug(h).DoseRangeFrom, DBDrug(h).DoseRangeFromPrefix, "g", 1)
                            nIncrementPrefix = New metricNo(DBDrug(h).DoseIncrement, DBDrug(h).DoseIncrementPrefix, "g", 1)

                            sPrefix = mto.prefix

                            ' Range width in the upper bound's prefix; the steps and the dose
                            ' within the range are then chosen as in GenerateTabletDose.
                            nValue = mto.value - mfrom.MetricConvert(sPrefix)


                            'Check if the difference between the two is possible
                            If nValue > 0 Then

                                nValue = nValue / nIncrementPrefix.MetricConvert(sPrefix)

                                Randomize()
                                'find a random number of increments from the minor dose
                                nValuedose = Int(Rnd(1) * (nValue - 1)) + 1
                                nValuedose = nValuedose * nIncrementPrefix.MetricConvert(sPrefix)
                                nValuedose = nValuedose + mfrom.MetricConvert(sPrefix)
                                ndosedrug = New metricNo(nValuedose, sPrefix, "g", 1)
                            Else
                                ' A zero or negative width gives a copy of the lower bound.
                                ndosedrug = New metricNo(mfrom.value, mfrom.prefix, "g", 1)
                            End If

                            '****************************
                            'Get the drug name to print
                            Select Case DCoptions.ShowDrugName
                                Case 1
                                    sDrugName = DBDrug(CInt(h)).GenericName
                                Case 2
                                    sDrugName = DBDrug(CInt(h)).TradeName
                                Case Else
                                    Randomize()
                                    dQdose = Int(Rnd(1) * 2 + 1)
                                    If dQdose = 1 Then
                                        sDrugName = DBDrug(CInt(h)).TradeName
                                    Else
                                        sDrugName = DBDrug(CInt(h)).GenericName
                                    End If
                            End Select
                            If sDrugName = "" Then
                                sDrugName = DBDrug(CInt(h)).GenericName
                            End If

                            ' Stock volume built from the drug's DoseIn figure and prefix, in
                            ' litres.
                            mDoseIn = New metricNo(DBDrug(CInt(h)).DoseIn, DBDrug(CInt(h)).DoseInPrefix, "l", 1)
                            FluidDose = New CalculateFluidDose(ndosedrug, mhave, mDoseIn, sDrugName, "")
                            Randomize()
                            dQdose = Int(Rnd(1) * DBDrug(CInt(h)).No_of_instructions) + 1
                            If DBDrug(CInt(h)).No_of_instructions > 0 Then
                                PrescriptionInstructions = DBDrug(h)(dQdose)
                            Else
                                PrescriptionInstructions = ""
                            End If

                            ' sbac is the unit word in the closing question, built from the
                            ' volume's prefix.
                            If DCoptions.UnitLength = 1 Then
                                sText1 = ndosedrug.longValue
                                sText2 = mhave.longValue
                                stext3 = mDoseIn.longValue
                                sbac = mDoseIn.prefix & "litres"
                            Else
                                sText1 = ndosedrug.shortValue
                                sText2 = mhave.shortValue
                                stext3 = mDoseIn.shortValue
                                sbac = returnshort(mDoseIn.prefix) & "ls"
                            End If

                            myquest.text = sText1 & "s of " & sDrugName & " " & DBDrug(CInt(h)).DoseForm

                            If PrescriptionInstructions <> "" Then
                                myquest.text = myquest.text & " " & PrescriptionInstructions
                            End If

                            myquest.text = myquest.text & " is prescribed. On hand you have " & sText2
                            If mhave.value > 1 Then myquest.text = myquest.text & "s"
                            myquest.text = myquest.text & " in " & stext3
                            If mDoseIn.value > 1 Then myquest.text = myquest.text & "s"
                            myquest.text = myquest.text & "." & vbCrLf & vbCrLf & "How many " & sbac & " will you administer?"

                            myquest.answer = FluidDose.value


                            ansnum = System.Math.Round(FluidDose.value, 1)

                            myquest.help(1) = FluidDose.help

                            If FluidDose.help1 <> "" Then
                                myquest.help(2) = FluidDose.help1
                            End If

                            myquest.DrugLabelName = sDrugName & " " & DBDrug(CInt(h)).DoseForm
                            myquest.DrugLabelDose = mhave.shortValue & " in " & mDoseIn.shortValue
                            ' Route taken from the dose form through route, which gives PO when
                            ' the form is not in the table.
                            myquest.Route = route(DBDrug(CInt(h)).DoseForm)
                            myquest.QuestionEffect_Prescription_Pad = True

                            myquest.DrugName = sDrugName
                            myquest.DrugDose = ndosedrug.shortValue
                            myquest.DrugForm = DBDrug(CInt(h)).DoseForm
                            If PrescriptionInstructions = "" Then
                                myquest.PrescriptionInstructions = "stat"
                            Else
                                myquest.PrescriptionInstructions = PrescriptionInstructions
                            End If


                    End Select


                    passthrough = False
                    iPT = iPT + 1

                    ' After 40 candidates, switch to generic questions.
                    If iPT > 40 Then
                        a = 0
                        iPT = 0
                    End If
                    ' A candidate must differ from lastAnswer and be above 0.
                    If Not myquest.answer = lastAnswer And myquest.answer > 0 Then
                        passthrough = True
                        lastAnswer = myquest.answer
                    End If

                    ' Any answer outside 0.1 to 20 ml is rejected.
                    If myquest.answer > 20 Or myquest.answer < 0.1 Then passthrough = False

                    ' Only a drug question (the one with a prescription pad) holds a drug index in h;
                    ' in a generic one h is the stock strength.
                    If myquest.QuestionEffect_Prescription_Pad = True And h <= UBound(DBDrug) Then
                        ' An answer equal to the stock strength or stock volume figure, both
                        ' printed in the question, is rejected.
                        If myquest.answer = DBDrug(CInt(h)).Dose Then passthrough = False
                        If myquest.answer = DBDrug(CInt(h)).DoseIn Then passthrough = False
                        myquest.Picture = DBDrug(CInt(h)).Picture
                    End If

                    If passthrough = True Then
                        If IsQuestionRepeat(myquest.answer, myquest.DrugName) = True Then
                            passthrough = False
                        End If
                    End If

                Loop Until passthrough = True

                Exit Do
            Catch

            End Try

        Loop

        Return myquest

    End Function

    ''' <summary>
    ''' Looks up doseform in DrugPreparationsString slots 1 to 11 and returns the route in the same
    ''' slot of DrugPreparationsRoute, taking the first match. routename starts as Nothing, which VB
    ''' compares as equal to an empty string, so no match, or a match with an empty route, gives PO.
    ''' </summary>
    Function route(ByVal doseform As String) As String


        Dim c As Integer
        Dim routename As String

        For c = 1 To 11
            If doseform = DrugPreparationsString(c) Then
                routename = DrugPreparationsRoute(c)
                Exit For
            End If
        Next
        If routename = "" Then routename = "PO"
        route = routename

    End Function

    ''' <summary>
    ''' Tracks the last ten accepted answers and drug names. It returns True if the answer matches
    ''' any stored answer or the drug name matches any stored name; otherwise it stores both in the
    ''' next slot and returns False. For example, after an answer of 2 for one drug, any later
    ''' answer of 2, or any question on that drug, is refused until ten more stores have overwritten
    ''' those entries.
    ''' </summary>
    Function IsQuestionRepeat(ByVal answer, ByVal drugname) As Boolean
        Dim count As Integer
        'This function checks against the last questions asked and compares them with 
        'the latest so that one does not repeat an answer more than a certain time in the test
        Try
            ' Both values are compared as strings, and a failed conversion is treated as a repeat.
            answer = CStr(answer)
            drugname = CStr(drugname)
            ' Two empty values clear the ring, and that call also returns True.
            If answer = "" And drugname = "" Then
                ReDim lastanswerstring(10)
                ReDim lastanswerdrug(10)
                lastanswerindex = 0
                Return True
            End If
        Catch
            Return True
        End Try

        ' After a reset, the first pair goes straight into slot 1 with no comparison.
        If lastanswerindex < 1 Then
            lastanswerindex = 1
            lastanswerstring(1) = answer
            lastanswerdrug(1) = drugname
            Return False
        End If

        ' An empty answer or empty drug name skips its own check.
        If Not answer = "" Then
            For count = 1 To 10
                If answer = lastanswerstring(count) Then
                    Return True
                End If
            Next
        End If

        If Not drugname = "" Then
            For count = 1 To 10
                If drugname = lastanswerdrug(count) Then
                    Return True
                End If
            Next
        End If


        ' Advance the index, wrapping 10 to 1, so the oldest entry is overwritten.
        lastanswerindex = lastanswerindex + 1
        If lastanswerindex > 10 Then
            lastanswerindex = 1
        End If
        lastanswerstring(lastanswerindex) = answer
        lastanswerdrug(lastanswerindex) = drugname
        Return False
    End Function


    ''' <summary>
    ''' Builds a question on a dose per weight or per body surface area. i = 0 uses a generic drug
    ''' prescribed at 1 to 49 mg per kg, and values other than 0 and -1 use a random drug from
    ''' DrugKg with its paediatric range. k = 1 asks for the single dose in the dose's own units,
    ''' rounded to a whole number; k = 2 asks for tablets or millilitres per dose; other k values
    ''' leave at once with no answer set. Only the liquid case of k = 2 redraws, until the rounded
    ''' volume lies between 0.2 and 150 ml.
    ''' </summary>
    Public Function GenerateDosePerKg(ByVal i, ByVal j, ByVal k) As question

        Dim metricB As metricNo
        Dim metricD As metricNo
        Dim currentdrugname

        Dim dkg As metricNo
        Dim bkg As metricNo
        Dim mkg As metricNo
        Dim mpatient As metricNo

        Dim extr As Boolean


        Dim du As Double
        Dim IsSolid As Boolean
        Dim nDose As metricNo
        Dim nDoseIn As metricNo
        Dim sDoseForm As String
        Dim spicture As String

        Dim sContainer As String
        Dim CalcFluid As CalculateFluidDose
        Dim CalcTablet As CalculateTabletDose
        Dim sweight As String
        Dim macrounit As String
        Dim svalue As String
        Dim suf As Object
        Dim rangewidth As Double
        Dim mass As Double
        Dim doseperunit As Double
        Dim quest As question = New question
        Dim newhelp1 As String
        Dim newhelp2 As String
        Dim newhelp As String
        Dim sps As String
        Dim ansn As String
        ' Unit text used in place of kg when the drug is dosed per body surface area.
        Dim msu As String = "m" & Chr(178)
        sweight = "kg"
        extr = False
        IsSolid = False
        Do
            svalue = sweight
            extr = False
            macrounit = "weight"
            suf = ""
            Select Case i
                Case 0
                    bkg = New metricNo(1, "m", "g", 1)
                    mkg = New metricNo(50, "m", "g", 1)
                    dkg = New metricNo(1, "m", "g", 1)
                    ' Generic number of doses is 0 to 2, and 0 and 1 both become a single dose
                    ' further on.
                    du = Int(Rnd() * 3)
                    currentdrugname = "A drug"
                    ' On hand as in the generic fluid questions: 50 to 400 mg in 1 to 3 ml.
                    nDose = New metricNo((Int(Rnd(1) * 8) + 1) * 50, "m", "g", 1)
                    nDoseIn = New metricNo(Int(Rnd(1) * 3) + 1, "m", "l", 1)
                Case -1
                Case Else
                    Dim w As Integer
                    Dim f As Integer
                    w = UBound(DrugKg)
                    ' f is a slot from 1 to UBound of DrugKg, and w becomes the DBDrug index
                    ' stored in it.
                    f = Int(Rnd(1) * w + 1)
                    w = DrugKg(f)
                    currentdrugname = DBDrug(w).GenericName
                    bkg = New metricNo(DBDrug(w).PaediatricRangeFrom, DBDrug(w).PaediatricRangeFromPrefix, "g", 1)
                    mkg = New metricNo(DBDrug(w).PaediatricRangeTo, DBDrug(w).PaediatricRangeToPrefix, "g", 1)
                    dkg = New metricNo(DBDrug(w).PaediatricIncrement, DBDrug(w).PaediatricIncrementPrefix, "g", 1)
                    ' A non-empty Spare2 switches the dose to body surface area, Spare holds the
                    ' number of divided doses, and a non-empty Spare1 sets extr, which draws a
                    ' smaller patient below.
                    If Not DBDrug(w).Spare2 = "" Then
                        svalue = msu
                        macrounit = "body surface area"
                    End If
                    du = CInt(DBDrug(w).Spare)

                    IsSolid = DBDrug(w).IsSolid
                    nDose = New metricNo(DBDrug(w).Dose, DBDrug(w).DosePrefix, "g", 1)
                    nDoseIn = New metricNo(DBDrug(w).DoseIn, DBDrug(w).DoseInPrefix, "l", 1)

                    sDoseForm = DBDrug(w).DoseForm
                    spicture = DBDrug(w).Picture

                    If DBDrug(w).Spare1 <> "" Then
                        extr = True
                    End If
            End Select

            ' Areas are drawn in steps of 0.05, from 0.10 to 0.80 with extr and from 0.86 to 2.71
            ' without. Weights are whole kilograms, from 5 to 34 with extr and from 40 to 94
            ' without.
            If svalue = msu Then
                If extr = True Then
                    Randomize()

                    mass = Int(Rnd() * 15)
                    mass = mass * 0.05
                    mass = mass + 0.1
                Else
                    Randomize()
                    mass = Int(Rnd() * 38)
                    mass = mass * 0.05
                    mass = mass + 0.86
                End If
            Else
                Randomize()
                If extr = True Then
                    mass = Int(Rnd() * 30) + 5
                Else
                    mass = Int(Rnd() * 55) + 40
                End If
            End If

            ' The weight or area is held as a kilogram metricNo; the question text prints its bare
            ' value followed by svalue as the unit.
            mpatient = New metricNo(mass, "k", "g", 1)

            ' Range width in the increment's prefix. For the generic drug it is 50 - 1 = 49 mg,
            ' giving 49 steps of 1 mg, so the dose per unit below is 1 to 49 mg.
            rangewidth = mkg.MetricConvert(dkg.prefix) - bkg.MetricConvert(dkg.prefix)


            Dim rangesteps As Object
            rangesteps = rangewidth / dkg.value

            ' A width under one unit uses the lower bound.
            If rangewidth < 1 Then
                metricB = bkg
            Else
                doseperunit = Int(Rnd() * rangesteps) * dkg.value + bkg.MetricConvert(dkg.prefix)
                metricB = New metricNo(doseperunit, dkg.prefix, "g", 1)
            End If


            sps = currentdrugname & " is prescribed at " & metricB.shortValue & " per " & svalue
            ' The Mid statement overwrites the first character with its upper-case form.
            Mid(sps, 1) = UCase(Mid(sps, 1, 1))
            ' Fewer than two doses is treated as a single dose.
            If du < 2 Then
                du = 1
                sps = sps & " in a single."
            Else
                sps = sps & " / 24 hrs in " & du & " divided doses. "
            End If


            sps = sps & "The patient's " & macrounit & " is " & mpatient.value & " " & svalue & ". "

            ansn = sps

            Select Case k
                Case 1
                    newhelp1 = "How many " & metricB.prefixLong & "grams should the patient receive in a single dose? (round to the nearest whole number)"
                    ansn = sps & newhelp1 & vbCrLf & vbCrLf & "Dose required in 24 hours:"
                    ansn = ansn & vbCrLf
                    ansn = ansn & " = " & metricB.shortValue & " X " & mpatient.shortValue & vbCrLf
                    sps = sps & vbCrLf & vbCrLf & newhelp1

                    ansn = ansn & " = " & metricB.value * mpatient.value
                    If du = 1 Then
                        ' A single daily dose is the rate times the patient's size, rounded half
                        ' away from zero; for example, 15 mg per kg for 23 kg gives 345 mg.
                        quest.answer = System.Math.Round(metricB.value * mpatient.value, 0, MidpointRounding.AwayFromZero)
                        Exit Do
                    End If

                    newhelp = vbCrLf & vbCrLf & "Single dose:"
                    newhelp = newhelp & vbCrLf
                    newhelp = newhelp & " = " & metricB.value * mpatient.value & " / " & du & vbCrLf

                    ansn = ansn & newhelp
                    ansn = ansn & " = " & (metricB.value * mpatient.value) / du & vbCrLf
                    ' Divided doses split the daily total: for example, 10 mg per kg for 37 kg is
                    ' 370 mg, which over 3 doses is 123.33 and is answered as 123.
                    quest.answer = System.Math.Round((metricB.value * mpatient.value) / du, 0, MidpointRounding.AwayFromZero)
                    ' The rounded line is added only when the single dose is not a whole number,
                    ' since a whole number equals its own rounding whatever the midpoint rule.
                    If (metricB.value * mpatient.value) / du <> System.Math.Round((metricB.value * mpatient.value) / du, 0) Then
                        ansn = ansn & " = " & System.Math.Round((metricB.value * mpatient.value) / du, 0, MidpointRounding.AwayFromZero) & " (rounded)"
                    End If
                    Exit Do
                Case 2
                    ' Solids ask for tablets of the stock strength, and liquids for the volume of
                    ' the stock solution.
                    If IsSolid = True Then

                        sContainer = "On hand you have " & nDose.shortValue & " " & sDoseForm & "s. "
                        ansn = ansn & sContainer
                        sps = sps & sContainer & vbCrLf & vbCrLf
                        newhelp1 = "How many " & LCase(sDoseForm) & "s will you give in a single dose?"
                        ansn = ansn & newhelp1 & vbCrLf & vbCrLf
                        sps = sps & newhelp1
                    Else
                        sContainer = "On hand you have " & nDose.shortValue & " in " & nDoseIn.shortValue & " " & sDoseForm & ". "
                        ansn = ansn & sContainer
                        sps = sps & sContainer & vbCrLf & vbCrLf
                        newhelp1 = "How many " & nDoseIn.prefixLong & "litres will you administer in a single dose? (Round to 1 decimal point)"
                        ansn = ansn & newhelp1 & vbCrLf & vbCrLf
                        sps = sps & newhelp1
                    End If

                    ansn = ansn & "First determine the dose required in 24 hours:"
                    ansn = ansn & vbCrLf
                    ansn = ansn & " = " & metricB.shortValue & " X " & mpatient.shortValue & vbCrLf
                    ansn = ansn & " = " & metricB.value * mpatient.value
                    ' With one dose, the daily total is the dose, kept in the per-unit dose's
                    ' prefix. With several doses, the single dose is first rounded to a whole
                    ' number, so the tablet count or volume is worked from the rounded figure.
                    If du = 1 Then
                        metricD = New metricNo(metricB.value * mpatient.value, metricB.prefix, "g", 1)
                    Else
                        newhelp = vbCrLf & vbCrLf & "Now determine the amount required in a single dose:"
                        newhelp = newhelp & vbCrLf
                        newhelp = newhelp & " = " & metricB.value * mpatient.value & " / " & du & vbCrLf
                        ansn = ansn & newhelp
                        ansn = ansn & " = " & (metricB.value * mpatient.value) / du & vbCrLf
                        If (metricB.value * mpatient.value) / du <> System.Math.Round((metricB.value * mpatient.value) / du, 0) Then
                            ansn = ansn & " = " & System.Math.Round((metricB.value * mpatient.value) / du, 0, MidpointRounding.AwayFromZero) & " (rounded)"
                        End If
                        metricD = New metricNo(System.Math.Round((metricB.value * mpatient.value) / du, 0, MidpointRounding.AwayFromZero), metricB.prefix, "g", 1)

                    End If
                    Select Case IsSolid
                        Case True
                            ansn = ansn & vbCrLf & vbCrLf
                            ' Tablet answers are taken as computed, with no range check or redraw.
                            CalcTablet = New CalculateTabletDose(metricD, nDose, currentdrugname, "")
                            newhelp2 = ansn & CalcTablet.help1
                            ansn = ansn & CalcTablet.help
                            quest.answer = CalcTablet.value
                            Exit Do
                        Case Else
                            ansn = ansn & vbCrLf & vbCrLf
                            ansn = ansn & "Now use the result in the formula to calculate fluid dosages" & vbCrLf & vbCrLf

                            CalcFluid = New CalculateFluidDose(metricD, nDose, nDoseIn, currentdrugname, "")

                            If Not CalcFluid.help1 = "" Then
                                newhelp2 = ansn & CalcFluid.help1
                            End If
                            ansn = ansn & CalcFluid.help

                            ' The volume is rounded to one decimal, half away from zero. A result
                            ' of 0, under 0.2 or over 150 redraws everything through Continue Do,
                            ' including the stock or drug, the patient and the dose.
                            quest.answer = System.Math.Round(CalcFluid.value, 1, MidpointRounding.AwayFromZero)
                            Try
                                If CStr(quest.answer) = "" Then
                                    Continue Do
                                End If
                            Catch
                            End Try
                            Try
                                If quest.answer = 0 Then Continue Do
                            Catch
                            End Try
                            Try
                                If quest.answer < 0.2 Then Continue Do
                            Catch
                            End Try
                            Try
                                If quest.answer > 150 Then Continue Do
                            Catch
                            End Try
                            Exit Do


                    End Select
                    Exit Select
                Case Else
                    ' Any k other than 1 or 2 leaves with the text built so far and no answer.
                    Exit Do

            End Select

        Loop

        ' The question shows sps; help(1) holds the full working in ansn, and help(2) holds the
        ' alternative working from help1 when the calculation gave one.
        quest.text = sps
        quest.help(1) = ansn
        If newhelp2 <> "" Then
            quest.help(2) = newhelp2
        End If

        quest.Picture = spicture
        Return quest

    End Function

    ''' <summary>
    ''' Returns the folder part of a path, up to and including the last backslash, so
    ''' dir\sub\file.txt gives dir\sub\. A path ending in a backslash is returned whole, and one
    ''' without any backslash gives an empty string because InStrRev returns 0.
    ''' </summary>
    Public Function FindPath(ByVal strFile As String) As String
        If Right$(strFile, 1) = "\" Then
            FindPath = strFile
        Else
            FindPath = Left$(strFile, InStrRev(strFile, "\"))
        End If
    End Function

    ''' <summary>
    ''' Returns the part after the last backslash, so dir\sub\file.txt gives file.txt. With no
    ''' backslash InStrRev gives 0 and the whole string comes back, while a path ending in a
    ''' backslash gives an empty string.
    ''' </summary>
    Public Function FindFile(ByVal strFile As String) As String
        If Right$(strFile, 1) = "\" Then
            FindFile = ""
        Else
            FindFile = Mid$(strFile, InStrRev(strFile, "\") + 1)
        End If
    End Function
    ''' <summary>
    ''' Shows the login form modally with the splash settings and returns the global
    ''' LoginAllFieldsCompleted as it stands once the dialog closes. An error opening the form is
    ''' reported in a message box, and the flag is still returned.
    ''' </summary>
    Public Function showlogin(ByVal splash As SplashScreen) As Boolean

        Try
            Dim frm As FormLogin = New FormLogin
            frm.splash = splash
            frm.ShowDialog()

        Catch
            MsgBox("Problem Loading Login Screen :" & Err.Description)
        End Try

        showlogin = LoginAllFieldsCompleted

    End Function

    ''' <summary>
    ''' Same pattern for the splash form, which returns the same LoginAllFieldsCompleted flag.
    ''' </summary>
    Public Function showsplash(ByVal splash As SplashScreen) As Boolean
        Try
            Dim frm As FormSplash = New FormSplash
            frm.splash = splash
            frm.ShowDialog()
        Catch
            MsgBox("Problem Loading Splash :" & Err.Description)
        End Try
        showsplash = LoginAllFieldsCompleted
    End Function

    ''' <summary>
    ''' Asks the shell to open homepage, and shows a message if that fails.
    ''' </summary>
    Public Sub gohome()
        Try
            Process.Start(homepage)
        Catch
            MsgBox("I could not open the link to the Drug Calculations Home Page. Please check your internet connection.")
        End Try
    End Sub


    ''' <summary>
    ''' Values count up from Abbreviations = 1, so Clock is 2, Conversions 3, BMI 4, Dose 5,
    ''' FluidDose 6, Droprate 7, IV 8 and doseperkg 9, while Info is -1.
    ''' </summary>
    Public Enum questiontype
        Info = -1
        Abbreviations = 1
        Clock
        Conversions
        BMI
        Dose
        FluidDose
        Droprate
        IV
        doseperkg
    End Enum

    ''' <summary>
    ''' Asks the meaning of an abbreviation from DBAbbreviations, of topic level (0 = any topic), as a
    ''' multiple choice of its definition and up to four others. The last ten abbreviations asked are
    ''' kept in a ring and not asked again while others remain. The numeric answer is the
    ''' abbreviation's index plus 1, so it is never 0 or 1 and differs from one abbreviation to the
    ''' next.
    ''' </summary>
    Public Function GenerateAbbreviation(ByVal level As Integer) As question
        Dim q As question = New question
        Dim i, j, k, n As Integer
        Dim ok As Boolean
        Dim choices(0) As String
        ' Indices are drawn from 1 to UBound, which leaves slot 0 out.
        Dim count As Integer = UBound(DBAbbreviations)
        Do
            i = Int(Rnd() * count) + 1
            ' n counts draws; after 1000 draws the last abbreviation drawn is used even if its
            ' topic does not match.
            n += 1
            ' A level of 0 accepts any topic.
            ok = level = 0 Or DBAbbreviations(i).topic = level
            ' After 200 tries a topic with ten or fewer abbreviations may repeat one.
            For j = 1 To 10
                If n < 200 And DBAbbreviations(i).name = lastAnsAbbreviation(j) And DBAbbreviations(i).Definition = lastAnsAbbreviationDescription(j) Then ok = False
            Next
        Loop Until ok Or n > 1000
        ' Advance the ring, wrapping 10 to 1, and record this abbreviation.
        lastAnsAbbreviationIndex = lastAnsAbbreviationIndex Mod 10 + 1
        lastAnsAbbreviation(lastAnsAbbreviationIndex) = DBAbbreviations(i).name
        lastAnsAbbreviationDescription(lastAnsAbbreviationIndex) = DBAbbreviations(i).Definition

        ' The right definition first, then up to four other definitions that differ from it and
        ' from each other, shuffled into place.
        choices(0) = DBAbbreviations(i).Definition
        ' Up to 200 draws gather other definitions. A definition already present, including the
        ' right one, is skipped, so fewer than four distractors remain when the database holds few
        ' distinct definitions.
        For n = 1 To 200
            If UBound(choices) = 4 Then Exit For
            k = Int(Rnd() * count) + 1
            If Array.IndexOf(choices, CStr(DBAbbreviations(k).Definition)) < 0 Then
                ReDim Preserve choices(UBound(choices) + 1)
                choices(UBound(choices)) = DBAbbreviations(k).Definition
            End If
        Next
        ' The right definition is also appended after the distractors, so slots 1 upward hold
        ' every choice once and slot 0 keeps a copy.
        ReDim Preserve choices(UBound(choices) + 1)
        choices(UBound(choices)) = choices(0)
        RandomiseMultiChoice(choices)
        ' Slots 1 upward are copied into MultiChoice at the same indices.
        For j = 1 To UBound(choices)
            q.MultiChoice(j) = choices(j)
        Next
        q.MultiChoiceOnly = True
        q.text = "What does the abbreviation '" & DBAbbreviations(i).name & "' mean?"
        q.answers(1) = DBAbbreviations(i).Definition
        q.help(1) = DBAbbreviations(i).name & " means " & DBAbbreviations(i).Definition & "."
        q.answer = i + 1
        Return q
    End Function

    ''' <summary>
    ''' Level 1 asks a 12 hour time in the 24 hour clock, level 2 a 24 hour time in the 12 hour clock,
    ''' and level 3 the 24 hour time after an interval; level 0 picks one of them. Every accepted
    ''' spelling goes into answers, and the numeric answer is the time as HHmm (for example 1430).
    ''' </summary>
    Public Function GenerateTwentyFourHourConversion(ByVal level As Integer) As question
        Dim q As question
        Dim tc As TimeClock
        Dim spellings() As String
        Dim dur As DateTime
        Dim i As Integer
        ' An out-of-range level is replaced once by a random level from 1 to 3, so every redraw
        ' keeps the same level.
        If level < 1 Or level > 3 Then level = Int(Rnd() * 3) + 1
        Do
            q = New question
            ' A random time of day on a five-minute mark, with hours 0 to 23 and minutes 0 to 55,
            ' on a fixed date.
            tc = New TimeClock(New DateTime(2000, 1, 1, Int(Rnd() * 24), Int(Rnd() * 12) * 5, 0))
            Select Case level
                Case 1
                    q.text = "Write " & tc.twelvehour(1) & " in 24 hour time."
                    spellings = tc.addtimeAnswer(DateTime.MinValue)
                    q.help(1) = "From 1 pm add 12 to the hours, and from 12 midnight to 12:59 am write 00 for the hours. Use four figures." _
                        & vbCrLf & vbCrLf & tc.twelvehour(1) & " = " & tc.twentyfourhour & " (" & tc.twentyfourhour1 & " hours)"
                    q.answer = CDbl(tc.twentyfourhour1)
                Case 2
                    q.text = "Write " & tc.twentyfourhour1 & " hours in 12 hour time (am or pm)."
                    ' Eleven twelve-hour spellings from TimeClock fill slots 1 to 11.
                    ReDim spellings(11)
                    For i = 1 To 11
                        spellings(i) = tc.twelvehour(i)
                    Next
                    q.help(1) = "From 13:00 take 12 from the hours and write pm; 12:00 to 12:59 is pm, and 00:00 to 00:59 is 12 am." _
                        & vbCrLf & vbCrLf & tc.twentyfourhour & " = " & tc.twelvehour(1)
                    q.answer = CDbl(tc.twentyfourhour1)
                Case Else
                    ' An interval of 0 to 11 hours and 0 to 55 minutes in fives; a zero interval
                    ' becomes 45 minutes.
                    dur = New DateTime(2000, 1, 1, Int(Rnd() * 12), Int(Rnd() * 12) * 5, 0)
                    If dur.Hour = 0 And dur.Minute = 0 Then dur = dur.AddMinutes(45)
                    q.text = "It is " & tc.twentyfourhour1 & " hours. What time will it be (24 hour clock) in " & _
                        Trim(New timeinterval(dur.Hour, dur.Minute).longstring) & "?"
                    spellings = tc.addtimeAnswer(dur)
                    q.help(1) = q.text & vbCrLf & vbCrLf & tc.addtimehelp(dur)
                    ' The new time as HHmm digits, so 09:05 gives 0905 and an answer of 905.
                    q.answer = CDbl(Format(tc.newtime, "HHmm"))
            End Select
            ' Non-empty spellings go into answers at the same index, and slot 0 is not copied.
            For i = 1 To UBound(spellings)
                If spellings(i) <> "" Then q.answers(i) = spellings(i)
            Next
        Loop Until q.answer > 1
        Return q
    End Function

    ''' <summary>
    ''' Asks how long a bag of IV fluid takes to finish at a given drop rate and drop factor. The answer
    ''' is in whole minutes, from CalculateDropRate in its rate mode; a is not used.
    ''' </summary>
    Public Function GenerateTimeToFinish(ByVal a As Integer) As question
        Dim q As question
        Dim d As metricNo
        Dim x, rate As Integer
        Dim sName As String = "IV Fluids"
        Dim TimeToFinish As CalculateDropRate
        ' Redraws until the answer is above 1 and at most 1440 minutes, one day.
        Do
            q = New question
            ' A bag volume of 100, 250, 500 or 1000 ml, chosen by Choose over a draw of 1 to 4.
            d = New metricNo(Choose(Int(Rnd() * 4) + 1, 100, 250, 500, 1000), "m", "l", 1)
            ' The name of a random loaded fluid when any exist, otherwise IV Fluids.
            If UBound(DBIVFluids) > 0 Then sName = DBIVFluids(Int(Rnd() * UBound(DBIVFluids)) + 1).name
            ' Any of the eight dropfactors slots, 0 to 7.
            x = dropfactors(Int(Rnd() * 8))
            ' A rate of 10 to 60 drops per minute.
            rate = Int(Rnd() * 51) + 10
            TimeToFinish = New CalculateDropRate(d, 0, 0, x, rate, sName, "IV Fluid")
            q.text = d.longValue & "s of " & sName & " is running at " & rate & " drops / minute. The drop factor is " & x & "." _
                & vbCrLf & vbCrLf & "How many minutes will the infusion take to finish (to the nearest minute)?"
            q.help(1) = q.text & vbCrLf & vbCrLf & TimeToFinish.help
            If TimeToFinish.help1 <> "" Then q.help(2) = q.text & vbCrLf & vbCrLf & TimeToFinish.help1
            q.answer = TimeToFinish.value
        Loop Until q.answer > 1 And q.answer <= 1440
        Return q
    End Function

End Module
