''' <summary>
''' Holds the program's settings, registration details, questions, test scores and question-type
''' descriptions as property-backed classes with little logic of their own. Options fills in all its
''' defaults in the constructor, and two pairs of flags keep each other consistent in their setters:
''' TestRandomise with TestSteps here, and StandAloneOnly with ShowOnMainMenu in questtypeEx.
''' Registration derives a dash-separated key from its name, year, user count and type, and can
''' build a readable registration notice. The indexed setters of question and scorepad, and
''' ImageIndex in questtypeEx, ignore the index they are given and append instead, so entries start
''' at index 1 and each matching counter equals the last filled index. Classes marked Serializable
''' can be persisted by the .NET serializers, so their private field names are part of the saved
''' form.
''' </summary>
<Serializable()> Public Class Options


''' <summary>
''' Fourteen flags, indices 0 to 13; the constructor sets only 1 to 13, so index 0 keeps the Boolean
''' default of False.
''' </summary>
Private QConvertUnits(13) As Boolean
''' <summary>
''' Four flags, indices 0 to 3; the constructor sets 1 to 3 to True and leaves index 0 False.
''' </summary>
Private QConvertBase(3) As Boolean
Private QUnitLength As Integer
Private ConversionShowHelp As Boolean
Private pFormatHelpCalculationGutter As Integer
Private pFileName_IVFluids As String
Private pFileName_Drugs As String
Private pShowDrugName As Integer
Private pEffect_ShowTabletInBottle As Boolean
Private pEffect_ShowPrescriptionPad As Boolean
Private pEffect_ShowScorePad As Boolean
Private pEffect_ShowAnimationOnCorrect As Boolean
Private pFileName_Abbreviations As String
Private pTestRandomise As Boolean
Private pTestSteps As Boolean
Private ptestNoOfSteps As Integer
Private pTestOverRideRandomise As Integer
Private pTestShowHelpOnIncorrect As Boolean
Private pAllowShowMe As Boolean
Private pAllowCalculator As Boolean
Private pShowDrugPicture As Boolean
Private pPromptForAnswerIfWrong As Boolean
Private pAllowPass As Boolean
Private pSteps As Boolean
Private pStepsNo As Integer

Private pGames As Boolean
Private pOnCompletionShowResults As Boolean
Private pOnCompletionExit As Boolean
Private pOnCompletionReturnToMenu As Boolean

Private pHideOptions As Boolean
Private pLogFileName As String
Private pLogFileSize As Integer
Private pShowToolBar As Boolean
''' <summary>
''' Initialised here rather than in the constructor, so a new Options starts with an empty directory
''' string instead of Nothing.
''' </summary>
Private pAlternativeDirectory As String = ""

Private MetPrefix(1, 12) As String

''' <summary>
''' Every default lives here, so a freshly created Options is fully usable without any property
''' being set first.
''' </summary>
Public Sub New()
pLogFileName = ""
pLogFileSize = 100
pShowToolBar = True
pHideOptions = False
pOnCompletionExit = False
pOnCompletionReturnToMenu = True
pOnCompletionShowResults = True
pGames = True
pEffect_ShowAnimationOnCorrect = True
pEffect_ShowScorePad = True
pSteps = True
pStepsNo = 2
pAllowPass = True
pShowDrugPicture = True
pTestShowHelpOnIncorrect = False
pTestRandomise = True
pAllowCalculator = True
pTestSteps = False
ptestNoOfSteps = 1
pEffect_ShowTabletInBottle = True
pAllowShowMe = True
QUnitLength = 1
ConversionShowHelp = False

Dim i As Integer
' Unit flags 1 and 2 start off, 3 to 10 start on and 11 to 13 start off; a caller reading
' ConversionUnits sees this pattern until it is changed.
For i = 1 To 2
QConvertUnits(i) = False
Next

For i = 3 To 10
QConvertUnits(i) = True
Next

For i = 11 To 13
QConvertUnits(i) = False
Next


QConvertBase(1) = True
QConvertBase(2) = True
QConvertBase(3) = True


' Five spaces of indent by default, as returned by FHelpCalculationGutter.
pFormatHelpCalculationGutter = 5
pFileName_IVFluids = "DBIVFluids.dat"
pFileName_Drugs = "DBDrugs.dat"
pFileName_Abbreviations = "DBAbbreviations.dat"
pShowDrugName = 1
pEffect_ShowPrescriptionPad = True
pTestOverRideRandomise = -1
pPromptForAnswerIfWrong = True
End Sub


Public Property AlternativeDirectory() As String
Get
    AlternativeDirectory = pAlternativeDirectory
End Get
Set(ByVal value As String)
    pAlternativeDirectory = value
End Set
End Property

Public Property ShowToolBar() As Boolean
Get
    ShowToolBar = pShowToolBar
End Get
Set(value As Boolean)
    pShowToolBar = value
End Set
End Property




Public Property LogFileSize() As Integer
Get
    LogFileSize = pLogFileSize
End Get
Set(value As Integer)
    pLogFileSize = value
End Set
End Property

Public Property LogFileName() As String
Get
    LogFileName = pLogFileName
End Get
Set(value As String)
    pLogFileName = value
End Set
End Property

Public Property HideOptions() As Boolean
Get
    HideOptions = pHideOptions
End Get
Set(value As Boolean)
    pHideOptions = value
End Set
End Property

Public Property OnCompletionShowResults() As Boolean
Get
    OnCompletionShowResults = pOnCompletionShowResults
End Get
Set(value As Boolean)
    pOnCompletionShowResults = value
End Set
End Property

Public Property OnCompletionExit() As Boolean
Get
    OnCompletionExit = pOnCompletionExit
End Get
Set(value As Boolean)
    pOnCompletionExit = value
End Set
End Property

Public Property OnCompletionReturnToMenu() As Boolean
Get
    OnCompletionReturnToMenu = pOnCompletionReturnToMenu
End Get
Set(value As Boolean)
    pOnCompletionReturnToMenu = value
End Set
End Property

Public Property AllowPass() As Boolean
Get
    AllowPass = pAllowPass
End Get
Set(value As Boolean)
    pAllowPass = value
End Set
End Property

Public Property Games() As Boolean
Get
    Games = pGames
End Get
Set(value As Boolean)
    pGames = value
End Set
End Property


Public Property PromptForAnswerIfWrong() As Boolean
Get
    PromptForAnswerIfWrong = pPromptForAnswerIfWrong
End Get
Set(value As Boolean)
    pPromptForAnswerIfWrong = value
End Set
End Property

Public Property AllowShowMe() As Boolean
Get
    AllowShowMe = pAllowShowMe
End Get
Set(value As Boolean)
    pAllowShowMe = value
End Set
End Property

Public Property AllowCalculator() As Boolean
Get
    AllowCalculator = pAllowCalculator
End Get
Set(value As Boolean)
    pAllowCalculator = value
End Set
End Property

Public Property StepsNo() As Integer
Get
    StepsNo = pStepsNo
End Get
Set(value As Integer)
    pStepsNo = value
End Set
End Property

Public Property Steps() As Boolean
Get
    Steps = pSteps
End Get
Set(value As Boolean)
    pSteps = value
End Set
End Property

Public Property ShowDrugPicture() As Boolean
Get
    ShowDrugPicture = pShowDrugPicture
End Get
Set(value As Boolean)
    pShowDrugPicture = value
End Set
End Property


Public Property TestShowHelpOnIncorrect() As Boolean
Get
    TestShowHelpOnIncorrect = pTestShowHelpOnIncorrect
End Get
Set(value As Boolean)
    pTestShowHelpOnIncorrect = value
End Set
End Property

Public Property testNoOfSteps() As Integer
Get
    testNoOfSteps = ptestNoOfSteps
End Get
Set(value As Integer)
    ptestNoOfSteps = value
End Set
End Property

Public Property TestOverRideRandomise() As Integer
Get
    TestOverRideRandomise = pTestOverRideRandomise
End Get
Set(value As Integer)
    pTestOverRideRandomise = value
End Set
End Property

Public Property TestRandomise() As Boolean
Get
    TestRandomise = pTestRandomise
End Get
Set(value As Boolean)
    pTestRandomise = value
    ' Turning randomising on switches step mode off. Turning it off leaves TestSteps alone, so
    ' both flags can be False but never both True through these setters.
    If value Then pTestSteps = False
End Set
End Property

Public Property TestSteps() As Boolean
Get
    TestSteps = pTestSteps
End Get
Set(value As Boolean)
    pTestSteps = value
    ' Mirror of TestRandomise: switching step mode on turns randomising off.
    If value Then pTestRandomise = False
End Set
End Property


Public Property FileName_Abbreviations() As String
Get
    FileName_Abbreviations = pFileName_Abbreviations
End Get
Set(value As String)
    pFileName_Abbreviations = value
End Set
End Property


Public Property Effect_ShowPrescriptionPad() As Boolean
Get
    Effect_ShowPrescriptionPad = pEffect_ShowPrescriptionPad
End Get
Set(value As Boolean)
    pEffect_ShowPrescriptionPad = value
End Set
End Property

Public Property Effect_ShowTabletInBottle() As Boolean
Get
    Effect_ShowTabletInBottle = pEffect_ShowTabletInBottle
End Get
Set(value As Boolean)
    pEffect_ShowTabletInBottle = value
End Set
End Property

Public Property Effect_ShowScorePad() As Boolean
Get
    Effect_ShowScorePad = pEffect_ShowScorePad
End Get
Set(value As Boolean)
    pEffect_ShowScorePad = value
End Set
End Property

Public Property Effect_ShowAnimationOnCorrect() As Boolean
Get
    Effect_ShowAnimationOnCorrect = pEffect_ShowAnimationOnCorrect
End Get
Set(value As Boolean)
    pEffect_ShowAnimationOnCorrect = value
End Set
End Property

Public Property ShowDrugName() As Integer
Get
    ShowDrugName = pShowDrugName
End Get
Set(value As Integer)
    pShowDrugName = value
End Set
End Property

Public Property FileName_IVFluids() As String
Get
    FileName_IVFluids = pFileName_IVFluids
End Get
Set(value As String)
    pFileName_IVFluids = value
End Set
End Property

Public Property FileName_Drugs() As String
Get
    FileName_Drugs = pFileName_Drugs
End Get
Set(value As String)
    pFileName_Drugs = value
End Set
End Property


Public ReadOnly Property FHelpCalculationGutter() As String
Get
    ' Builds the indent as a run of spaces whose length is the stored gutter width, for example
    ' width 5 gives five spaces; a negative width makes StrDup throw.
    FHelpCalculationGutter = StrDup(pFormatHelpCalculationGutter, " ")
End Get

End Property

''' <summary>
''' Typed as Object, yet the value is stored as an Integer, so the getter always hands back a boxed
''' Integer.
''' </summary>
Public Property FormatHelpCalculationGutter() As Object
Get
    FormatHelpCalculationGutter = pFormatHelpCalculationGutter
End Get
Set(ByVal Value As Object)
    ' CInt accepts numbers and numeric strings; any other value throws before the field changes.
    pFormatHelpCalculationGutter = CInt(Value)
End Set
End Property

Public Property ConversionUnits() As Array
Get
    ' Returns the array itself, not a copy, so a caller that writes into it changes these options
    ' directly.
    ConversionUnits = QConvertUnits
End Get
Set(ByVal Value As Array)
    ' The Array must really be a Boolean array, otherwise the implicit cast to the Boolean field
    ' throws.
    QConvertUnits = Value
End Set
End Property

Public Property ConversionBase() As Array
Get
    ConversionBase = QConvertBase
End Get
Set(ByVal value As Array)
    QConvertBase = value
End Set
End Property

Public Property UnitLength() As Integer
Get
    UnitLength = QUnitLength
End Get
Set(ByVal value As Integer)
    QUnitLength = value
End Set
End Property

Public Property ConversionHelpShow() As Boolean
Get
    ConversionHelpShow = ConversionShowHelp
End Get
Set(ByVal Value As Boolean)
    ConversionShowHelp = Value
End Set
End Property

End Class
''' <summary>
''' Keeps the licence details and turns them into a key string and a notice; all inputs are read
''' from the fields, so set them before calling either function.
''' </summary>
<Serializable()> Public Class Registration

Private pRegistrationName As String
Private pNumberOfUsers As Integer
Private pRegistered As Boolean
Private pRegistrationType As Integer
Private pRegistrationYear As Integer


Public Property RegistrationYear() As Integer
Get
    RegistrationYear = pRegistrationYear
End Get
Set(ByVal Value As Integer)
    pRegistrationYear = Value
End Set
End Property

Public Property Registered() As Boolean
Get
    Registered = pRegistered
End Get
Set(ByVal Value As Boolean)
    pRegistered = Value
End Set
End Property

Public Property RegistrationType() As Integer
Get
    RegistrationType = pRegistrationType
End Get
Set(ByVal Value As Integer)
    pRegistrationType = Value
End Set
End Property

Public Property RegistrationName() As String
Get
    RegistrationName = pRegistrationName
End Get
Set(ByVal Value As String)
    pRegistrationName = Value
End Set
End Property


Public Property NumberOfUsers() As Integer
Get
    NumberOfUsers = pNumberOfUsers
End Get
Set(ByVal Value As Integer)
    pNumberOfUsers = Value
End Set
End Property




''' <summary>
''' pRegistrationType is left at 0, which ShowRegistrationString treats as personal use.
''' </summary>
Public Sub New()
pRegistrationYear = 0
pNumberOfUsers = 0
pRegistrationName = ""
pRegistered = False
End Sub


''' <summary>
''' Builds a key of the form dddd-dddd-n from the name, year, user count and type. Worked example
''' for name "AB", year 0, 0 users, type 0: A = 65+66 = 131, raised to 1310; B = Int(1310/2.3) =
''' 569, times 1 = 569, raised to 5690; "13105690" times 3 = 39317070; digits 2, 4 and 1 give "913",
''' raised to 9130; result "3931-7070-9130". Returns "error" for an empty name or a B below 1, and
''' "" if any step throws.
''' </summary>
Public Function GetRegistrationString() As String
Dim RL, X, CNT, A, B As Integer
Dim OS, MS As String

Try
' An empty name has no characters to sum, so it is rejected before any arithmetic.
RL = Len(pRegistrationName)
If RL < 1 Then
    GetRegistrationString = "error"
    Exit Function
    End If
For X = 1 To RL
      ' Sums the character codes of the name, so the same letters in a different order give the
      ' same total.
      A += Asc(Mid(pRegistrationName, X, 1))
Next
A = A + pRegistrationYear
' Scales a small total up once so it tends to give a four-digit part; a total under 100 still
' stays short.
If A < 1000 Then A = A * 10
' Int truncates the quotient before it is stored back as an Integer.
B = Int(A / 2.3)

' NumberOfUsers + 1 keeps a count of zero from zeroing the key; a count of -1 or lower drives B to
' 1 or below and is caught by the next check.
B = B * (pNumberOfUsers + 1)
If B < 1 Then
    GetRegistrationString = "error"
    Exit Function
    End If
    
' One scale-up only, like A above; a B under 100 stays under 1000.
If B < 1000 Then B = B * 10

' Halves B until it drops below 9999, for example 25000 becomes 12500 and then 6250.
Do Until B < 9999
B = Int(B / 2)
Loop
' Concatenates the two numbers as digit strings, not as a sum; a long name can make this too big
' for CInt, which throws into the Catch.
OS = CStr(A) & CStr(B)
' The type picks the multiplier: type 0 gives 3, type 1 gives 4 and type 2 gives 5.
CNT = CInt(OS) * (pRegistrationType + 3)

' Halves until below 99999999, so the value kept has at most eight digits.
Do Until CNT < 99999999
CNT = Int(CNT / 2)
Loop

' OS now holds the final number; the first and last four characters of this string become the
' first two key groups.
OS = CStr(CNT)
' Takes the 2nd, 4th and 1st digits in that order; a number shorter than four digits makes CInt
' fail here and drop into the Catch.
MS = Mid(OS, 2, 1) & Mid(OS, 4, 1) & Mid(OS, 1, 1)
A = CInt(MS)

If A < 1000 Then A = A * 10

' Same halving as for B, keeping the last group below 9999.
Do Until A < 9999
A = Int(A / 2)
Loop

Catch
    ' Any exception in the steps above makes the result an empty string, which callers can tell
    ' apart from "error".
    GetRegistrationString = ""
    Exit Function
    End Try
    
    
' Left and Right overlap when OS has fewer than eight digits, and the third group is the scaled A,
' not part of OS.
GetRegistrationString = Left(OS, 4) + "-" + Right(OS, 4) + "-" & CStr(A)

End Function

''' <summary>
''' Builds the notice only for a registered copy; otherwise it exits without setting a result and
''' returns Nothing.
''' </summary>
Public Function ShowRegistrationString() As String
Dim s As String

If Not pRegistered Then Exit Function


s = "This software is registered to " & pRegistrationName
' Only types 0, 1 and 2 add a usage clause; any other value leaves the bare "registered to"
' sentence.
Select Case pRegistrationType
        Case 0
s += " for personal use."
        Case 1
s = s & " for use by up to " & CStr(pNumberOfUsers) & " users."
        Case 2
s = s & " for distribution to up to " & CStr(pNumberOfUsers) & " users. "
    End Select
    ' A year of 0 means no expiry sentence is added.
    If pRegistrationYear <> 0 Then s = s & "The registration expires in " & CStr(pRegistrationYear) & "."
ShowRegistrationString = s
End Function

End Class
''' <summary>
''' Holds one wrong attempt, the given and the expected answer plus two help flags; unlike its
''' neighbours it is not marked Serializable.
''' </summary>
Public Class incorrect

Private pyourAnswer As String
Private pactualAnswer As String
Private phelpOptions As Boolean
Private pShowHelp As Boolean

Public Property ShowHelp() As Boolean
Get
    ShowHelp = pShowHelp
End Get
Set(ByVal Value As Boolean)
    pShowHelp = Value
End Set
End Property

Public Property helpOptions() As Boolean
Get
    helpOptions = phelpOptions
End Get
Set(ByVal Value As Boolean)
    phelpOptions = Value
End Set
End Property


Public Property yourAnswer() As String
Get
    yourAnswer = pyourAnswer
End Get
Set(ByVal Value As String)
    pyourAnswer = Value
End Set
End Property

Public Property actualAnswer() As String
Get
    actualAnswer = pactualAnswer
End Get
Set(ByVal Value As String)
    pactualAnswer = Value
End Set
End Property


End Class
''' <summary>
''' One quiz question with its text, numeric answer, drug label and prescription details, and three
''' growing lists (text answers, help texts and multiple-choice options) that all share the
''' append-on-set pattern.
''' </summary>
<Serializable()> Public Class question

Private ptext As String
Private panswer As Double = 0
''' <summary>
''' Starts with a single unused slot 0; help texts are stored from index 1 onward.
''' </summary>
Private phelp1(0) As String
Private pNoofHelpOptions As Integer
Private pStringAnswer As String
Private pRoute As String
Private pNoofAnswers As Integer = 0
Private pSAnswer(0) As String
Private pMultiChoice(0) As String
Private pDrugLabelName As String
Private pDrugLabelDose As String
Private pPrescriptionInstructions As String
Private pDrugName As String
Private pDrugDose As String
Private pDrugForm As String
Private pQuestionEffect_DoseOnBottle As Boolean
Private pQuestionEffect_Prescription_Pad As Boolean
Private pNoofMultiChoiceAnswers As Integer
Private pMultiChoiceOnly As Boolean
Private pPicture As String
Private pImage As Image
Private pSystemPicture As Integer

Public Property Image() As Image
Get
    Image = pImage
End Get
Set(ByVal value As Image)
    pImage = value
End Set
End Property

Public Property SystemPicture() As Integer
Get
    SystemPicture = pSystemPicture
End Get
Set(value As Integer)
    pSystemPicture = value
End Set
End Property

Public Property Picture() As String
Get
    Picture = pPicture
End Get
Set(ByVal Value As String)
    pPicture = Value
End Set
End Property

Public Property DrugForm() As String
Get
    DrugForm = pDrugForm
End Get
Set(ByVal value As String)
    pDrugForm = value
End Set
End Property


Public Property MultiChoiceOnly() As Boolean
Get
    MultiChoiceOnly = pMultiChoiceOnly
End Get
Set(ByVal Value As Boolean)
    pMultiChoiceOnly = Value
End Set
End Property


''' <summary>
''' The index passed to Set is ignored: each assignment adds a new option at the end.
''' </summary>
Public Property MultiChoice(ByVal Val As Integer) As String
Set(ByVal Value As String)
' The new count is the current upper bound plus one, so with only slot 0 present the first option
' lands at index 1 and the count becomes 1.
pNoofMultiChoiceAnswers = UBound(pMultiChoice) + 1
ReDim Preserve pMultiChoice(pNoofMultiChoiceAnswers)
pMultiChoice(pNoofMultiChoiceAnswers) = Value
End Set
Get
    ' Reads by position with no range check, so an index above NoofMultiChoiceAnswers throws;
    ' index 0 is always the empty starting slot.
    Return pMultiChoice(Val)
End Get

End Property

Public ReadOnly Property NoofMultiChoiceAnswers() As Integer
Get
    NoofMultiChoiceAnswers = pNoofMultiChoiceAnswers
End Get
End Property

''' <summary>
''' Resets each list to its single empty slot and every count to 0; route, drug name, dose, form and
''' picture text are left as Nothing.
''' </summary>
Public Sub New()
panswer = 0
ptext = ""
pDrugLabelName = ""
pNoofHelpOptions = 0
ReDim phelp1(0)
pNoofAnswers = 0
ReDim pSAnswer(0)
pDrugLabelDose = ""
pQuestionEffect_DoseOnBottle = False
pQuestionEffect_Prescription_Pad = False
ReDim pMultiChoice(0)
pNoofMultiChoiceAnswers = 0
pMultiChoiceOnly = False
' -99 is the starting value for SystemPicture, distinct from any index 0 or above.
pSystemPicture = -99
End Sub

Public Property DrugName() As Object
Get
    DrugName = pDrugName
End Get
Set(ByVal Value As Object)
    ' Any value is turned into a string before storing, so numbers come back as their text form.
    pDrugName = CStr(Value)
End Set
End Property

Public Property DrugDose() As Object
Get
    DrugDose = pDrugDose
End Get
Set(ByVal Value As Object)
    pDrugDose = CStr(Value)
End Set
End Property

Public Property PrescriptionInstructions() As String
Get
    PrescriptionInstructions = pPrescriptionInstructions
End Get
Set(ByVal Value As String)
    pPrescriptionInstructions = Value
End Set
End Property

Public Property Route() As String
Get
    Route = pRoute
End Get
Set(ByVal Value As String)
    pRoute = Value
End Set
End Property

Public Property QuestionEffect_Prescription_Pad() As Boolean
Get
    QuestionEffect_Prescription_Pad = pQuestionEffect_Prescription_Pad
End Get
Set(ByVal Value As Boolean)
    pQuestionEffect_Prescription_Pad = Value
End Set
End Property

Public Property QuestionEffect_DoseOnBottle() As Boolean
Get
    QuestionEffect_DoseOnBottle = pQuestionEffect_DoseOnBottle
End Get
Set(ByVal Value As Boolean)
    pQuestionEffect_DoseOnBottle = Value
End Set
End Property

Public Property DrugLabelDose() As String
Get
    DrugLabelDose = pDrugLabelDose
End Get
Set(ByVal Value As String)
    pDrugLabelDose = Value
End Set
End Property

Public Property DrugLabelName() As String
Get
    DrugLabelName = pDrugLabelName
End Get
Set(ByVal Value As String)
    pDrugLabelName = Value
End Set
End Property

''' <summary>
''' Default property, so q(i) reads the i-th text answer and q(anything) = "x" appends; answers
''' start at index 1 and NoOfAnswers equals the last filled index.
''' </summary>
Default Public Property answers(ByVal Val As Integer) As String
Get
    Return pSAnswer(Val)
End Get

Set(ByVal Value As String)
' For example, after two assignments the array has three slots, 1 and 2 hold the answers and
' NoOfAnswers is 2.
pNoofAnswers = UBound(pSAnswer) + 1
ReDim Preserve pSAnswer(pNoofAnswers)
pSAnswer(pNoofAnswers) = Value
End Set
End Property


Public ReadOnly Property NoOfAnswers() As Integer
Get
    NoOfAnswers = pNoofAnswers

End Get

End Property

Public Property text() As String
Get
    text = ptext
End Get
Set(ByVal Value As String)
    ptext = Value
End Set
End Property


''' <summary>
''' Same append-on-set rule as answers: the index given to Set is ignored and help entries run from
''' 1 to NoOfHelpMethods.
''' </summary>
Public Property help(ByVal Val As Integer) As String
Get
    Return phelp1(Val)
End Get
Set(ByVal Value As String)
pNoofHelpOptions = UBound(phelp1) + 1
ReDim Preserve phelp1(pNoofHelpOptions)
phelp1(pNoofHelpOptions) = Value
End Set

End Property

Public ReadOnly Property NoOfHelpMethods() As Integer
Get
    NoOfHelpMethods = pNoofHelpOptions

End Get

End Property


Public Property answer() As Double
Get
    answer = panswer
End Get
Set(ByVal Value As Double)
    panswer = Value
End Set
End Property

End Class
''' <summary>
''' Records one test run: parallel lists of questions, given answers, correct answers and
''' right/wrong flags, plus login fields and score totals.
''' </summary>
<Serializable()> Public Class scorepad

Private pTotalScore As Integer

Private pPassed As Integer
Private pTotalNumberofQuestions As Integer
Private pTotalNumberofCorrect As Integer
Private pTotalNumberofCorrect1 As Integer
Private pTotalNumberofCorrect3 As Integer
Private pNumberWrong As Object
Private pTestName As String
Private pLoginField1 As String
Private pLoginField2 As String
Private pLoginField3 As String
Private pLoginText1 As String
Private pLoginText2 As String
Private pLoginText3 As String
Private pCorrect(0) As Boolean
Private pQuestion(0) As String
Private pAnswer(0) As String
Private pCorrectAnswer(0) As String
''' <summary>
''' Set to the moment the object is created, so a new scorepad carries its own start time unless
''' dateandtime is assigned.
''' </summary>
Private pTimeStart As Date = Date.Now

Public Property dateandtime() As Date
Get
    dateandtime = pTimeStart
End Get
Set(ByVal Value As Date)
    pTimeStart = Value
End Set
End Property


Public Sub New()
pTestName = ""
pLoginField1 = ""
pLoginField2 = ""
pLoginField3 = ""

pLoginText1 = ""
pLoginText2 = ""
pLoginText3 = ""

pTotalNumberofQuestions = 0
pTotalNumberofCorrect = 0
pTotalNumberofCorrect1 = 0
pTestName = ""
End Sub


''' <summary>
''' Each list below has its own counter and ignores the index given to Set, so the four lists stay
''' lined up only if a caller adds to each one once per question.
''' </summary>
Public Property Correct(ByVal Val As Integer) As String
Set(ByVal Value As String)
pTotalNumberofCorrect3 = pTotalNumberofCorrect3 + 1
ReDim Preserve pCorrect(pTotalNumberofCorrect3)
' CBool accepts "True", "False" or a numeric string; any other text throws and nothing is added.
pCorrect(pTotalNumberofCorrect3) = CBool(Value)
End Set
Get
    ' Returns "True" or "False" as text; index 0 is the unused starting slot and reads as "False".
    Return CStr(pCorrect(Val))
End Get
End Property

Public Property TestName() As String
Get
    TestName = pTestName
End Get
Set(ByVal Value As String)
    pTestName = Value
End Set
End Property


Public Property Question(ByVal Val As Integer) As String
Set(ByVal Value As String)
' This counter is the total question count, so NumberWrong depends on this setter being called
' once per question.
pTotalNumberofQuestions = pTotalNumberofQuestions + 1
ReDim Preserve pQuestion(pTotalNumberofQuestions)
pQuestion(pTotalNumberofQuestions) = Value
End Set
Get
    Return pQuestion(Val)
End Get

End Property

''' <summary>
''' Default property, so sp(i) reads the i-th given answer; despite its name, pTotalNumberofCorrect
''' counts answers appended here, not correct ones.
''' </summary>
Default Public Property Answer(ByVal Val As Integer) As String
Get
    Return pAnswer(Val)
End Get

Set(ByVal Value As String)
pTotalNumberofCorrect = pTotalNumberofCorrect + 1
ReDim Preserve pAnswer(pTotalNumberofCorrect)
pAnswer(pTotalNumberofCorrect) = Value
End Set

End Property


Public Property CorrectAnswer(ByVal Val As Integer) As String
Set(ByVal Value As String)
' Has its own counter, separate from the given-answer and question counters.
pTotalNumberofCorrect1 = pTotalNumberofCorrect1 + 1
ReDim Preserve pCorrectAnswer(pTotalNumberofCorrect1)
pCorrectAnswer(pTotalNumberofCorrect1) = Value
End Set
Get
    Return pCorrectAnswer(Val)
End Get

End Property



Public Property LoginField1() As String
Get
    LoginField1 = pLoginField1
End Get
Set(ByVal Value As String)
    pLoginField1 = Value
End Set
End Property

Public Property LoginField2() As String
Get
    LoginField2 = pLoginField2
End Get
Set(ByVal Value As String)
    pLoginField2 = Value
End Set
End Property

Public Property LoginField3() As String
Get
    LoginField3 = pLoginField3
End Get
Set(ByVal Value As String)
    pLoginField3 = Value
End Set
End Property

Public Property LoginText1() As String
Get
    LoginText1 = pLoginText1
End Get
Set(ByVal Value As String)
    pLoginText1 = Value
End Set
End Property

Public Property LoginText2() As String
Get
    LoginText2 = pLoginText2
End Get
Set(ByVal Value As String)
    pLoginText2 = Value
End Set
End Property

Public Property LoginText3() As String
Get
    LoginText3 = pLoginText3
End Get
Set(ByVal Value As String)
    pLoginText3 = Value
End Set
End Property


Public ReadOnly Property NumberWrong() As Integer
Get
    ' Whatever is neither scored nor passed counts as wrong, for example 10 questions, score 7 and
    ' 1 passed give 2; TotalScore and Passed are set directly, so a score larger than the question
    ' count gives a negative result.
    NumberWrong = pTotalNumberofQuestions - pTotalScore - pPassed
End Get
End Property

Public ReadOnly Property TotalNumberofQuestions() As Integer
Get
    TotalNumberofQuestions = pTotalNumberofQuestions
End Get
End Property

Public Property TotalScore() As Integer
Get
    TotalScore = pTotalScore
End Get
Set(ByVal Value As Integer)
    pTotalScore = Value
End Set
End Property



Public Property Passed() As Integer
Get
    Passed = pPassed
End Get
Set(ByVal Value As Integer)

    pPassed = Value
End Set
End Property


End Class
''' <summary>
''' Remembers the type, level and correct count of the last question asked; each starts at 0 and
''' none is serialized.
''' </summary>
Public Class QuestionHx

Private pLastQuestionType As Integer = 0
Private pLastQuestionLevel As Integer = 0
Private pLastQuestionNoCorrect As Integer = 0

Public Property LastQuestionType() As Integer
Get
    LastQuestionType = pLastQuestionType
End Get
Set(ByVal Value As Integer)
    pLastQuestionType = Value
End Set
End Property

Public Property LastQuestionLevel() As Integer
Get
    LastQuestionLevel = pLastQuestionLevel
End Get
Set(ByVal Value As Integer)
    pLastQuestionLevel = Value
End Set
End Property

Public Property LastQuestionNoCorrect() As Integer
Get
    LastQuestionNoCorrect = pLastQuestionNoCorrect
End Get
Set(ByVal Value As Integer)
    pLastQuestionNoCorrect = Value
End Set
End Property

End Class
''' <summary>
''' Describes one question type: its text, file, images, per-level descriptions, calculator settings
''' and author details.
''' </summary>
<Serializable()> Public Class questtypeEx

Private pShortDescription As String
Private pLongDescription As String
Private pFileName As String
Private pImageIndex(0) As Integer
Private pQtype As Int32
Private pNumberOfImages As Integer
Private pHelp As String
Private pcalculate As Boolean
Private plevels As Integer
Private pCalculator As Integer
Private pLevelDescription(0) As String
Private pShowOnMainMenu As Boolean
Private pStandAloneOnly As Boolean
Private pImage As Image
Private pAllowGames As Boolean
Private pAuthor As String = ""
Private pAuthorURL As String = ""
Private pAuthorEmail As String = ""
Private pAuthorInfo As String = ""
''' <summary>
''' Both times start at the moment of creation until created or lastsaved is assigned.
''' </summary>
Private pCreated As DateTime = DateTime.Now
Private pLastSaved As DateTime = DateTime.Now

Public Sub New()
pAllowGames = True
pStandAloneOnly = False
pShowOnMainMenu = True
pNumberOfImages = 0
pShortDescription = ""
pLongDescription = ""
' Slot 0 is the unused starting entry; image indexes are appended from 1 onward and NumberOfImages
' equals the last filled index.
pImageIndex(0) = 0
pCalculator = 0
' Set straight into the field, so the description array is not resized here and still has only
' slot 0.
plevels = 1
pHelp = ""
pcalculate = False
pQtype = 0
End Sub

Public Property lastsaved() As DateTime
Get
    lastsaved = pLastSaved
End Get
Set(ByVal Value As DateTime)
    pLastSaved = Value
End Set
End Property

Public Property created() As DateTime
Get
    created = pCreated
End Get
Set(ByVal Value As DateTime)
    pCreated = Value
End Set
End Property


Public Property Author() As String
Get
    Author = pAuthor
End Get
Set(ByVal value As String)
    pAuthor = value
End Set
End Property

Public Property AuthorEmail() As String
Get
    AuthorEmail = pAuthorEmail
End Get
Set(ByVal value As String)
    pAuthorEmail = value
End Set
End Property
Public Property AuthorURL() As String
Get
    AuthorURL = pAuthorURL
End Get
Set(ByVal value As String)
    pAuthorURL = value
End Set
End Property
Public Property AuthorInfo() As String
Get
    AuthorInfo = pAuthorInfo
End Get
Set(ByVal value As String)
    pAuthorInfo = value
End Set
End Property


Public Property AllowGames() As Boolean
Get
    AllowGames = pAllowGames
End Get
Set(ByVal Value As Boolean)
    pAllowGames = Value
End Set
End Property

Public Property Image() As Image
Get
    Image = pImage
End Get
Set(ByVal value As Image)
    pImage = value
End Set
End Property


Public Property ShowOnMainMenu() As Boolean
Get
    ShowOnMainMenu = pShowOnMainMenu
End Get
Set(ByVal Value As Boolean)
    pShowOnMainMenu = Value
End Set
End Property

Public Property StandAloneOnly() As Boolean
Get
    StandAloneOnly = pStandAloneOnly
End Get
Set(ByVal Value As Boolean)
    pStandAloneOnly = Value
    ' Stand-alone types are also removed from the main menu; clearing the flag does not turn
    ' ShowOnMainMenu back on.
    If Value Then pShowOnMainMenu = False
End Set
End Property




''' <summary>
''' Unlike the other indexed properties, this writes at the given index and never grows the array,
''' so Val must lie between 0 and the value last assigned through levels.
''' </summary>
Public Property LevelDescription(ByVal Val As Integer) As String

Set(ByVal Value As String)
pLevelDescription(Val) = Value
End Set
Get
    Return pLevelDescription(Val)
End Get

End Property


Public Property Qtype() As Int32
Get
    Qtype = pQtype
End Get
Set(ByVal Value As Int32)
    pQtype = Value
End Set
End Property

Public Property ShortDescription() As String
Get
    ShortDescription = pShortDescription
End Get
Set(ByVal Value As String)
    pShortDescription = Value
End Set
End Property

Public Property LongDescription() As String
Get
    LongDescription = pLongDescription
End Get
Set(ByVal Value As String)
    pLongDescription = Value
End Set
End Property

Public Property FileName() As String
Get
    FileName = pFileName
End Get
Set(ByVal Value As String)
    pFileName = Value
End Set
End Property


Public Property Help() As String
Get
    Help = pHelp
End Get
Set(ByVal Value As String)
    pHelp = Value
End Set
End Property

Default Public Property ImageIndex(ByVal Val As Integer) As Integer
Get
    Return pImageIndex(Val)
End Get

Set(ByVal Value As Integer)
' Same append-on-set rule as in question: the index passed in is ignored and each value goes to
' the next slot.
pNumberOfImages = UBound(pImageIndex) + 1
ReDim Preserve pImageIndex(pNumberOfImages)
pImageIndex(pNumberOfImages) = Value
End Set
End Property


Public ReadOnly Property NumberOfImages() As Integer
Get
    NumberOfImages = pNumberOfImages
End Get

End Property

Public Property levels() As Integer
Get
    levels = plevels
End Get
Set(ByVal Value As Integer)
    plevels = Value
    ' Resizes the description array to levels + 1 slots, keeping existing texts; lowering the
    ' count drops descriptions above the new upper bound.
    ReDim Preserve pLevelDescription(plevels)
End Set
End Property


Public Property Calculator() As Integer
Get
    Calculator = pCalculator
End Get
Set(ByVal Value As Integer)
    pCalculator = Value
End Set
End Property


Public Property Calculate() As Boolean
Get
    Calculate = pcalculate
End Get
Set(ByVal Value As Boolean)
    pcalculate = Value
End Set
End Property


End Class
