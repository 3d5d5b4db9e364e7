' Three independent classes live here. SplashScreen is a serializable bag of settings for a splash
' or login screen: colours, texts, fonts, an image, a link, a lock flag with password, and a
' growing list of login prompts. TimeClock takes one DateTime and renders it in several 24-hour
' and 12-hour text forms. It then adds a duration, taken from the hour and minute of a second
' DateTime, producing either worked steps or a set of answer strings. addtimehelp leaves its sum
' in a field that newtime reads back, so that property is only meaningful after addtimehelp has
' run. timeinterval normalises an hours-and-minutes pair and writes it out as an English phrase.
Imports System.Array
''' <summary>
''' Every setting is a plain field behind a property, except the prompt list, whose setter appends
''' rather than assigns.
''' </summary>
<serializable()> Public Class SplashScreen
Private pShowSplash As Boolean
    Private pSplashBackground As Color
    Private pHeadingText As String
    Private pHeadingBackground As Color
    Private pHeadingForeground As Color
    Private pInstructionsText As String
    Private pInstructionsBackground As Color
    Private pInstructionsForeground As Color
    Private pButtonText As String
    Private pButtonBackground As Color
    Private pButtonForeground As Color
    Private pLoginBackground As Color
    Private pLoginForeground As Color
    Private pShowImage As Boolean
    Private pImage As Image
    Private pLinkText As String
    Private pLinkURL As String
    Private pHeadingFont As String
    ''' <summary>
    ''' Font styles are stored as Integer while their properties expose Double. Font sizes are the
    ''' reverse: stored as Double, exposed as Integer.
    ''' </summary>
    Private pHeadingFontStyle As Integer
    Private pHeadingFontSize As Double
    Private pInstructionsFont As String
    Private pInstructionsFontStyle As Integer
    Private pInstructionsFontSize As Double
    Private pButtonFont As String
    Private pButtonFontStyle As Integer
    Private pButtonFontSize As Double
    Private pLoginRequired As Boolean
    Private pLoginShowOnSplash As Boolean
    ''' <summary>
    ''' Starts with a single slot at index 0, which the LoginPrompts setter never fills, so prompts
    ''' occupy indexes 1 to LoginNumberOfPrompts.
    ''' </summary>
    Private pLoginPrompts(0) As String
    ''' <summary>
    ''' Only the LoginPrompts setter changes this count, and it only ever increases; nothing removes
    ''' a prompt.
    ''' </summary>
    Private pLoginNumberOfPrompts As Integer
    Private pLoginAdditionalInstructions As String
    Private pLoginFont As String
    Private pLoginFontStyle As Integer
    Private pLoginFontSize As Double
    Private pRequireAllFieldsToBeCompleted As Boolean
    Private pLock As Boolean
    Private pPassword As String
    ''' <summary>
    ''' Font names, font styles, font sizes and Image get no value here, so they start as Nothing or
    ''' 0 until set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ReDim pLoginPrompts(0)
        pLock = False
        pPassword = ""
        pLoginAdditionalInstructions = ""
        pLoginNumberOfPrompts = 0
        pLoginRequired = False
        pLoginShowOnSplash = False
        pShowSplash = False
        pSplashBackground = Color.White
        pHeadingText = ""
        pHeadingBackground = Color.White
        pHeadingForeground = Color.Blue
        pInstructionsText = ""
        pInstructionsBackground = Color.White
        pInstructionsForeground = Color.Blue
        pButtonText = ""
        pButtonBackground = Color.White
        pButtonForeground = Color.Blue
        pShowImage = False
        pLoginBackground = Color.White
        pLoginForeground = Color.Black
        pLinkText = ""
        pLinkURL = ""
        pRequireAllFieldsToBeCompleted = False
    End Sub
    Public Property password() As String
        Get
            Return pPassword
        End Get
        Set(ByVal Value As String)
            pPassword = Value
        End Set
    End Property

    Public Property lock() As Boolean
        Get
            Return pLock
        End Get
        Set(ByVal Value As Boolean)
            pLock = Value
        End Set
    End Property
    Public Property RequireAllFieldsToBeCompleted() As Boolean
        Get
            Return pRequireAllFieldsToBeCompleted
        End Get
        Set(ByVal Value As Boolean)
            pRequireAllFieldsToBeCompleted = Value
        End Set
    End Property
    Public Property LoginAdditionalInstructions() As String
        Get
            Return pLoginAdditionalInstructions
        End Get
        Set(ByVal Value As String)
            pLoginAdditionalInstructions = Value
        End Set
    End Property
    Public Property LinkText() As String
        Get
            Return pLinkText
        End Get
        Set(ByVal Value As String)
            pLinkText = Value
        End Set
    End Property
    Public Property LinkURL() As String
        Get
            Return pLinkURL
        End Get
        Set(ByVal Value As String)
            pLinkURL = Value
        End Set
    End Property
    Public Property Image() As Image
        Get
            Return pImage
        End Get
        Set(ByVal Value As Image)
            pImage = Value
        End Set
    End Property
    Public Property ShowImage() As Boolean
        Get
            Return pShowImage
        End Get
        Set(ByVal Value As Boolean)
            pShowImage = Value
        End Set
    End Property
    Public Property LoginShowOnSplash() As Boolean
        Get
            Return pLoginShowOnSplash
        End Get
        Set(ByVal Value As Boolean)
            pLoginShowOnSplash = Value
        End Set
    End Property
    Public Property LoginRequired() As Boolean
        Get
            Return pLoginRequired
        End Get
        Set(ByVal Value As Boolean)
            pLoginRequired = Value
        End Set
    End Property
    ''' <summary>
    ''' Default indexer, so an instance can be indexed directly. Get returns the slot at Val and
    ''' throws IndexOutOfRangeException outside 0 to the upper bound; slot 0 is always Nothing. Set
    ''' ignores Val completely and appends. On a fresh instance the upper bound is 0, so the count
    ''' becomes 1, the array grows to indexes 0 to 1, and the text lands at 1. A second set makes
    ''' the count 2 and stores at 2, even if written as s(1) = "x".
    ''' </summary>
    Default Public Property LoginPrompts(ByVal Val As Integer) As String
        Get
            Return pLoginPrompts(Val)
        End Get
        Set(ByVal Value As String)
            ' The count is taken from the array's upper bound, not from the stored count, so the
            ' two stay equal as long as only this setter resizes the array.
            pLoginNumberOfPrompts = UBound(pLoginPrompts) + 1
            ReDim Preserve pLoginPrompts(pLoginNumberOfPrompts)
            pLoginPrompts(pLoginNumberOfPrompts) = Value
        End Set
    End Property
    ''' <summary>
    ''' Declared with no As clause, so callers receive the count as Object.
    ''' </summary>
    Public ReadOnly Property LoginNumberOfPrompts()
        Get
            Return pLoginNumberOfPrompts
        End Get
    End Property
    Public Property SplashBackground() As Color
        Get
            Return pSplashBackground
        End Get
        Set(ByVal Value As Color)
            pSplashBackground = Value
        End Set
    End Property
    Public Property ShowSplash() As Boolean
        Get
            Return pShowSplash
        End Get
        Set(ByVal Value As Boolean)
            pShowSplash = Value
        End Set
    End Property
    Public Property HeadingText() As String
        Get
            Return pHeadingText
        End Get
        Set(ByVal Value As String)
            pHeadingText = Value
        End Set
    End Property
    Public Property HeadingBackground() As Color
        Get
            Return pHeadingBackground
        End Get
        Set(ByVal Value As Color)
            pHeadingBackground = Value
        End Set
    End Property
    Public Property HeadingForeground() As Color
        Get
            Return pHeadingForeground
        End Get
        Set(ByVal Value As Color)
            pHeadingForeground = Value
        End Set
    End Property
    Public Property InstructionsText() As String
        Get
            Return pInstructionsText
        End Get
        Set(ByVal Value As String)
            pInstructionsText = Value
        End Set
    End Property
    Public Property InstructionsBackground() As Color
        Get
            Return pInstructionsBackground
        End Get
        Set(ByVal Value As Color)
            pInstructionsBackground = Value
        End Set
    End Property
    Public Property InstructionsForeground() As Color
        Get
            Return pInstructionsForeground
        End Get
        Set(ByVal Value As Color)
            pInstructionsForeground = Value
        End Set
    End Property
    Public Property ButtonText() As String
        Get
            Return pButtonText
        End Get
        Set(ByVal Value As String)
            pButtonText = Value
        End Set
    End Property
    Public Property ButtonBackground() As Color
        Get
            Return pButtonBackground
        End Get
        Set(ByVal Value As Color)
            pButtonBackground = Value
        End Set
    End Property
    Public Property ButtonForeground() As Color
        Get
            Return pButtonForeground
        End Get
        Set(ByVal Value As Color)
            pButtonForeground = Value
        End Set
    End Property
    Public Property LoginBackground() As Color
        Get
            Return pLoginBackground
        End Get
        Set(ByVal Value As Color)
            pLoginBackground = Value
        End Set
    End Property
    Public Property LoginForeground() As Color
        Get
            Return pLoginForeground
        End Get
        Set(ByVal Value As Color)
            pLoginForeground = Value
        End Set
    End Property
    Public Property HeadingFont() As String
        Get
            Return pHeadingFont
        End Get
        Set(ByVal Value As String)
            pHeadingFont = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter rounds the Double with CInt, which rounds halves to even: 1.5 becomes 2 and 2.5
    ''' becomes 2. The getter returns the stored whole number widened back to Double.
    ''' </summary>
    Public Property HeadingFontstyle() As Double
        Get
            Return pHeadingFontStyle
        End Get
        Set(ByVal Value As Double)
            pHeadingFontStyle = CInt(Value)
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts only an Integer, so the Double field always holds a whole number and the
    ''' CInt in the getter returns it unchanged.
    ''' </summary>
    Public Property HeadingFontSize() As Integer
        Get
            Return CInt(pHeadingFontSize)
        End Get
        Set(ByVal Value As Integer)
            pHeadingFontSize = Value
        End Set
    End Property
    Public Property InstructionsFont() As String
        Get
            Return pInstructionsFont
        End Get
        Set(ByVal Value As String)
            pInstructionsFont = Value
        End Set
    End Property
    Public Property InstructionsFontstyle() As Double
        Get
            Return pInstructionsFontStyle
        End Get
        Set(ByVal Value As Double)
            pInstructionsFontStyle = CInt(Value)
        End Set
    End Property
    Public Property InstructionsFontSize() As Integer
        Get
            Return CInt(pInstructionsFontSize)
        End Get
        Set(ByVal Value As Integer)
            pInstructionsFontSize = Value
        End Set
    End Property
    Public Property ButtonFont() As String
        Get
            Return pButtonFont
        End Get
        Set(ByVal Value As String)
            pButtonFont = Value
        End Set
    End Property
    Public Property ButtonFontstyle() As Double
        Get
            Return pButtonFontStyle
        End Get
        Set(ByVal Value As Double)
            pButtonFontStyle = CInt(Value)
        End Set
    End Property
    Public Property ButtonFontSize() As Integer
        Get
            Return CInt(pButtonFontSize)
        End Get
        Set(ByVal Value As Integer)
            pButtonFontSize = Value
        End Set
    End Property
    Public Property LoginFont() As String
        Get
            Return pLoginFont
        End Get
        Set(ByVal Value As String)
            pLoginFont = Value
        End Set
    End Property
    Public Property LoginFontstyle() As Double
        Get
            Return pLoginFontStyle
        End Get
        Set(ByVal Value As Double)
            pLoginFontStyle = CInt(Value)
        End Set
    End Property
    Public Property LoginFontSize() As Integer
        Get
            Return CInt(pLoginFontSize)
        End Get
        Set(ByVal Value As Integer)
            pLoginFontSize = Value
        End Set
    End Property
End Class

Public Class TimeClock
    Private ptwentyfourhour As String
    Private ptwentyfourhour1 As String
    Private pvalue As DateTime
    ''' <summary>
    ''' Eleven 12-hour renderings fill indexes 1 to 11; index 0 is left Nothing.
    ''' </summary>
    Private ptwelvehour(11) As String
    Private pnewtime As DateTime
    ''' <summary>
    ''' Line break appended after each step that addtimehelp writes.
    ''' </summary>
    Const wrap As String = vbCrLf
    ''' <summary>
    ''' Each form uses .NET custom date format codes: HH is the 24-hour hour, h is the 12-hour hour
    ''' without padding, tt is the full AM/PM designator of the current culture and t is its first
    ''' character. For 14:05 in an English culture, slot 1 is "2:05 PM", slot 3 is "2:05P", slot 7
    ''' is "205PM" and slot 11 is "2.05PM". The fields twentyfourhour and twentyfourhour1 hold
    ''' "14:05" and "1405".
    ''' </summary>
    Sub New(ByVal Mytime As DateTime)
        MyBase.New()
        ptwentyfourhour = Format(Mytime, "HH:mm")
        ptwentyfourhour1 = Format(Mytime, "HHmm")
        ptwelvehour(1) = Format(Mytime, "h:mm tt")
        ptwelvehour(2) = Format(Mytime, "h:mmtt")
        ptwelvehour(3) = Format(Mytime, "h:mmt")
        ptwelvehour(4) = Format(Mytime, "h:mm t")
        ptwelvehour(5) = Format(Mytime, "hmm tt")
        ptwelvehour(6) = Format(Mytime, "hmm t")
        ptwelvehour(7) = Format(Mytime, "hmmtt")
        ptwelvehour(8) = Format(Mytime, "h.mm t")
        ptwelvehour(9) = Format(Mytime, "h.mm tt")
        ptwelvehour(10) = Format(Mytime, "h.mmt")
        ptwelvehour(11) = Format(Mytime, "h.mmtt")
        pvalue = Mytime

    End Sub
    ''' <summary>
    ''' Indexes 1 to 11 select a format; index 0 returns Nothing. A set overwrites that slot only
    ''' and does not change value.
    ''' </summary>
    Public Property twelvehour(ByVal Val As Integer) As String
        Get
            Return ptwelvehour(Val)
        End Get
        Set(ByVal Value As String)
            ptwelvehour(Val) = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds the sum from the last addtimehelp call. Before any call it is the default DateTime.
    ''' </summary>
    Public Property newtime() As DateTime
        Get
            Return pnewtime
        End Get
        Set(ByVal Value As DateTime)
            pnewtime = Value
        End Set
    End Property
    ''' <summary>
    ''' Only the hour and minute of mytime are used, as a duration added to value; value itself
    ''' never changes. hrs and mins are the two-digit strings from Format, converted to numbers
    ''' where used, so the text shows them padded. Example: with value 14:05 and mytime 03:40, the
    ''' result is "14:05 + 03 hours = 17:05", a line break, "17:05 + 40 minutes = 17:45", and a
    ''' final break. The sum is also stored for the newtime property.
    ''' </summary>
    Function addtimehelp(ByVal mytime As DateTime) As String
        Dim hrs, mins, newtime
        Dim tempstring, timestring As String
        timestring = Format(mytime, "HH:mm")
        hrs = Format(mytime, "HH")
        mins = Format(mytime, "mm")
        newtime = DateAdd(DateInterval.Hour, hrs, pvalue)
        ' The hour step is written only for a non-zero hour. With 00:40 the text starts directly
        ' at the minute step. With 00:00 both steps are skipped, the function returns Nothing, and
        ' newtime equals value.
        If hrs > 0 Then
            tempstring = Format(pvalue, "HH:mm") & " + " & hrs & " hours = " & Format(newtime, "HH:mm") & wrap
        End If
        If mins > 0 Then
            tempstring = tempstring & Format(newtime, "HH:mm") & " + " & mins & " minutes = "
            ' Adding happens on the full DateTime, so a sum past midnight rolls the date: 22:30
            ' plus 02:00 gives 00:30 on the next day.
            newtime = DateAdd(DateInterval.Minute, mins, newtime)
            tempstring = tempstring & Format(newtime, "HH:mm") & wrap
        End If
        pnewtime = newtime
        Return tempstring
    End Function
    ''' <summary>
    ''' Computes the same sum as addtimehelp but does not store it in newtime. It returns a 13-slot
    ''' string array with slot 0 Nothing. Slots 1 to 12 combine three separators (colon, none, dot)
    ''' with four suffixes (none, h, hours, HOURS). For 17:45, slot 2 is "1745", slot 6 is "17.45 h"
    ''' and slot 10 is "17:45 HOURS". The declared return type is Array, so callers must index it
    ''' late-bound or cast it.
    ''' </summary>
    Function addtimeAnswer(ByVal mytime As DateTime) As Array
        Dim tempstring(12) As String
        Dim hrs, mins, newtime
        hrs = Format(mytime, "HH")
        mins = Format(mytime, "mm")
        newtime = DateAdd(DateInterval.Hour, hrs, pvalue)
        newtime = DateAdd(DateInterval.Minute, mins, newtime)
        tempstring(1) = Format(newtime, "HH:mm")
        tempstring(2) = Format(newtime, "HHmm")
        tempstring(3) = Format(newtime, "HH.mm")
        ' Quoted text inside a format string is copied literally, so the 'h' here is not read as
        ' an hour code.
        tempstring(4) = Format(newtime, "HH:mm 'h'")
        tempstring(5) = Format(newtime, "HHmm 'h'")
        tempstring(6) = Format(newtime, "HH.mm 'h'")
        tempstring(7) = Format(newtime, "HH:mm 'hours'")
        tempstring(8) = Format(newtime, "HHmm 'hours'")
        tempstring(9) = Format(newtime, "HH.mm 'hours'")
        tempstring(10) = Format(newtime, "HH:mm 'HOURS'")
        tempstring(11) = Format(newtime, "HHmm 'HOURS'")
        tempstring(12) = Format(newtime, "HH.mm 'HOURS'")
        Return tempstring
    End Function

    ''' <summary>
    ''' The time given to the constructor; it is fixed for the life of the object.
    ''' </summary>
    Public ReadOnly Property value() As DateTime
        Get
            Return pvalue
        End Get
    End Property
    ''' <summary>
    ''' Computed once in the constructor. Setting it does not change value or any other rendering.
    ''' </summary>
    Public Property twentyfourhour() As String
        Get
            Return ptwentyfourhour
        End Get
        Set(ByVal Value As String)
            ptwentyfourhour = Value
        End Set
    End Property
    Public Property twentyfourhour1() As String
        Get
            Return ptwentyfourhour1
        End Get
        Set(ByVal Value As String)
            ptwentyfourhour1 = Value
        End Set
    End Property

End Class
Public Class timeinterval
    Private pminutes, pminutesTotal, phours As Integer

    ''' <summary>
    ''' Minutes beyond 59 are moved into hours. Int rounds toward negative infinity, which keeps the
    ''' remaining minutes between 0 and 59 even for negative input. Example: (1, 135) gives 1 +
    ''' Int(2.25) = 3 hours and 135 - 2 * 60 = 15 minutes. Example: (2, -30) gives Int(-0.5) = -1,
    ''' so 1 hour and -30 + 60 = 30 minutes.
    ''' </summary>
    Sub New(ByVal hours As Integer, ByVal minutes As Integer)
        Dim totalhours As Integer
        totalhours = hours + Int(minutes / 60)
        Dim b As Integer
        b = totalhours * 60 + minutes
        pminutes = minutes - ((totalhours - hours) * 60)
        phours = totalhours
    End Sub
    Public ReadOnly Property hours()
        Get
            Return phours
        End Get
    End Property
    Public ReadOnly Property minutes()
        Get
            Return pminutes
        End Get
    End Property
    ''' <summary>
    ''' Rebuilt from the normalised parts, so it equals hours * 60 + minutes as passed to the
    ''' constructor: (1, 135) gives 3 * 60 + 15 = 195.
    ''' </summary>
    Public ReadOnly Property minutesTotal()
        Get
            Return pminutes + phours * 60
        End Get
    End Property

    ''' <summary>
    ''' Plural "s" is added only for counts above one, and "and" appears only when both parts are
    ''' positive. (1, 15) gives "1 hour and 15 minutes" and (2, 1) gives "2 hours and 1 minute".
    ''' With zero hours the minute part keeps its leading space, as in " 5 minutes". With zero or
    ''' negative hours and zero minutes it returns Nothing.
    ''' </summary>
    Public ReadOnly Property longstring() As String
        Get
            Dim tempstring As String
            If phours > 0 Then
                tempstring = CStr(phours) & " hour"
            End If
            If phours > 1 Then
                tempstring = tempstring & "s"
            End If
            If phours > 0 And pminutes > 0 Then
                tempstring = tempstring & " and"
            End If
            If pminutes > 0 Then
                tempstring = tempstring & " " & CStr(pminutes) & " minute"
            End If
            If pminutes > 1 Then
                tempstring = tempstring & "s"
            End If
            Return tempstring
        End Get
    End Property


End Class
