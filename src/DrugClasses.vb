' Defines serializable data classes for a drug reference, plus a folder picker. Drug holds names,
' a strength with unit prefixes, adult and paediatric dose ranges with step sizes, and a list of
' instruction strings that only grows. It derives a display name and a solid-or-liquid flag from
' the strength fields. Abbreviation, Authorship and IVFluid are plain property holders, and
' IVFluid can also be filled in one call through its constructor. The Serializable attribute lets
' a .NET formatter write whole instances of these classes, including every private field.
Imports System 
Imports System.ComponentModel 
Imports System.Windows.Forms 
Imports System.Windows.Forms.Design
Imports System.Drawing.Printing
Imports System.IO 
Imports Microsoft.Win32
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Web.Services
Imports System.xml

''' <summary>
''' Each prefix string is paired with the number before it and is used as a unit prefix.
''' ExtendedName appends "g" to the dose prefix and "l" to the DoseIn prefix, so a prefix of "m" is
''' shown as mg or ml.
''' </summary>
<Serializable()> Public Class Drug
    Private pTradeName As String
    Private pGenericName As String
    Private pDoseForm As String
    Private pDrugClass As String
    Private pDose As Double
    Private pDosePrefix As String
    Private pDoseRangex As Double
    Private pDoseRangexPrefix As String
    Private pDoseRangey As Double
    Private pDoseRangeyPrefix As String
    ''' <summary>
    ''' A value of 0 here marks the drug as a solid. Any positive volume makes it a liquid "dose in
    ''' volume", which both IsSolid and ExtendedName test.
    ''' </summary>
    Private pDoseIn As Double = 0
    Private pDoseInPrefix As String
    Private pDoseIncrement As Double
    Private pDoseIncrementPrefix As String
    Private pPaediatricRangeX As Double
    Private pPaediatricRangeXPrefix As String
    Private pPaediatricRangeY As Double
    Private pPaediatricRangeYPrefix As String
    Private pPaediatricIncrement As Double
    Private pPaediatricIncrementPrefix As String
    ''' <summary>
    ''' Starts with one slot, index 0. The indexer's setter only ever writes past the current upper
    ''' bound, so index 0 is never filled by it.
    ''' </summary>
    Private pFrequency_and_instructions(0) As String
    ''' <summary>
    ''' Holds the highest index the setter has written. Because entries start at 1, it is also the
    ''' number of instructions stored.
    ''' </summary>
    Private pNo_of_instructions As Integer
    ''' <summary>
    ''' Cached only; IsSolid overwrites it from pDoseIn on every read, so setting it elsewhere would
    ''' have no lasting effect.
    ''' </summary>
    Private pIsSolid As Boolean = False
    Private pPicture As String
    Private pSpare As String
    Private pSpare1 As String
    Private pSpare2 As String

    Public Property Picture() As String
        Get
            Return pPicture
        End Get
        Set(ByVal Value As String)
            pPicture = Value
        End Set
    End Property
    Public Property Spare() As String
        Get
            Return pSpare
        End Get
        Set(ByVal Value As String)
            pSpare = Value
        End Set
    End Property
    Public Property Spare1() As String
        Get
            Return pSpare1
        End Get
        Set(ByVal Value As String)
            pSpare1 = Value
        End Set
    End Property
    Public Property Spare2() As String
        Get
            Return pSpare2
        End Get
        Set(ByVal Value As String)
            pSpare2 = Value
        End Set
    End Property
    Public Property PaediatricRangeFrom() As Double
        Get
            Return pPaediatricRangeX
        End Get
        Set(ByVal Value As Double)
            pPaediatricRangeX = Value
        End Set
    End Property
    Public Property PaediatricRangeFromPrefix() As String
        Get
            Return pPaediatricRangeXPrefix
        End Get
        Set(ByVal Value As String)
            pPaediatricRangeXPrefix = Value
        End Set
    End Property
    Public Property PaediatricRangeTo() As Double
        Get
            Return pPaediatricRangeY
        End Get
        Set(ByVal Value As Double)
            pPaediatricRangeY = Value
        End Set
    End Property
    Public Property PaediatricRangeToPrefix() As String
        Get
            Return pPaediatricRangeYPrefix
        End Get
        Set(ByVal Value As String)
            pPaediatricRangeYPrefix = Value
        End Set
    End Property
    Public Property PaediatricIncrement() As Double
        Get
            Return pPaediatricIncrement
        End Get
        Set(ByVal Value As Double)
            pPaediatricIncrement = Value
        End Set
    End Property
    Public Property PaediatricIncrementPrefix() As String
        Get
            Return pPaediatricIncrementPrefix
        End Get
        Set(ByVal Value As String)
            pPaediatricIncrementPrefix = Value
        End Set
    End Property
    Public ReadOnly Property No_of_instructions() As Integer
        Get
            Return pNo_of_instructions
        End Get
    End Property
    Public ReadOnly Property IsSolid() As Boolean
        Get
            ' A DoseIn of 0 or any negative value counts as solid. Only a strictly positive volume
            ' gives False.
            If pDoseIn > 0 Then pIsSolid = False Else pIsSolid = True
            Return pIsSolid
        End Get
    End Property
    ''' <summary>
    ''' Default property, so a Drug can be indexed directly as drug(i). Reading returns the entry at
    ''' Val and throws IndexOutOfRangeException past the upper bound. Writing ignores Val and
    ''' appends the value as a new entry.
    ''' </summary>
    Default Public Property Frequency_and_instructions(ByVal Val As Integer) As String
        Get
            Return pFrequency_and_instructions(Val)
        End Get
        Set(ByVal Value As String)
            ' Grows the array by one on each set. From the fresh one-slot array, the first set
            ' gives UBound 0, so the count is 1 and the value lands at index 1. A second set
            ' stores at index 2 with a count of 2. Reading indexes 1 to No_of_instructions
            ' therefore returns every instruction in insertion order.
            pNo_of_instructions = UBound(pFrequency_and_instructions) + 1
            ReDim Preserve pFrequency_and_instructions(pNo_of_instructions)
            pFrequency_and_instructions(pNo_of_instructions) = Value
        End Set
    End Property
    Public ReadOnly Property ExtendedName() As String
        Get
            ' Builds the name from the generic name, the dose and the dose prefix plus "g". For
            ' example, GenericName "X", Dose 500 and prefix "m" give "X 500 mg".
            ExtendedName = pGenericName & " " & pDose & " " & pDosePrefix & "g"
            ' For a liquid, the volume is spliced in before the form. Continuing the example,
            ' DoseIn 5, DoseInPrefix "m" and DoseForm "syrup" give "X 500 mg in 5 ml syrup". A
            ' solid with form "tablet" gives "X 500 mg tablet".
            If pDoseIn > 0 Then
                ExtendedName = ExtendedName & " in " & pDoseIn & " " & pDoseInPrefix & "l " & pDoseForm
            Else
                ExtendedName = ExtendedName & " " & pDoseForm
            End If
        End Get
    End Property
    ''' <summary>
    ''' Setting this to a positive value switches IsSolid to False and changes the wording of
    ''' ExtendedName. Setting it back to 0 restores the solid form.
    ''' </summary>
    Public Property DoseIn() As Double
        Get
            Return pDoseIn
        End Get
        Set(ByVal Value As Double)
            pDoseIn = Value
        End Set
    End Property
    Public Property DoseInPrefix() As String
        Get
            Return pDoseInPrefix
        End Get
        Set(ByVal Value As String)
            pDoseInPrefix = Value
        End Set
    End Property
    Public Property DoseIncrement() As Double
        Get
            Return pDoseIncrement
        End Get
        Set(ByVal Value As Double)
            pDoseIncrement = Value
        End Set
    End Property
    Public Property DoseIncrementPrefix() As String
        Get
            Return pDoseIncrementPrefix
        End Get
        Set(ByVal Value As String)
            pDoseIncrementPrefix = Value
        End Set
    End Property
    Public Property DoseRangeFrom() As Double
        Get
            Return pDoseRangex
        End Get
        Set(ByVal Value As Double)
            pDoseRangex = Value
        End Set
    End Property
    Public Property DoseRangeFromPrefix() As String
        Get
            Return pDoseRangexPrefix
        End Get
        Set(ByVal Value As String)
            pDoseRangexPrefix = Value
        End Set
    End Property
    Public Property DoseRangeTo() As Double
        Get
            Return pDoseRangey
        End Get
        Set(ByVal Value As Double)
            pDoseRangey = Value
        End Set
    End Property
    Public Property DoseRangeToPrefix() As String
        Get
            Return pDoseRangeyPrefix
        End Get
        Set(ByVal Value As String)
            pDoseRangeyPrefix = Value
        End Set
    End Property
    Public Property Dose() As Double
        Get
            Return pDose
        End Get
        Set(ByVal Value As Double)
            pDose = Value
        End Set
    End Property
    Public Property DosePrefix() As String
        Get
            Return pDosePrefix
        End Get
        Set(ByVal Value As String)
            pDosePrefix = Value
        End Set
    End Property
    Public Property DoseForm() As String
        Get
            Return pDoseForm
        End Get
        Set(ByVal Value As String)
            pDoseForm = Value
        End Set
    End Property
    Public Property DrugClass() As String
        Get
            Return pDrugClass
        End Get
        Set(ByVal Value As String)
            pDrugClass = Value
        End Set
    End Property
    Public Property TradeName() As String
        Get
            Return pTradeName
        End Get
        Set(ByVal Value As String)
            pTradeName = Value
        End Set
    End Property
    Public Property GenericName() As String
        Get
            Return pGenericName
        End Get
        Set(ByVal Value As String)
            pGenericName = Value
        End Set
    End Property
End Class

''' <summary>
''' A short term and its meaning, tagged with an integer topic so entries can be grouped.
''' </summary>
<Serializable()> Public Class Abbreviation
    Private ptopic As Integer
    Private pName As String
    Private pDefinition As String

    Public Property name() As String
        Get
            Return pName
        End Get
        Set(ByVal Value As String)
            pName = Value
        End Set
    End Property
    ''' <summary>
    ''' Declared without a type, so it reads and writes Object. An assigned value is converted
    ''' implicitly to String when stored, and a value that cannot convert throws at that point.
    ''' </summary>
    Public Property Definition()
        Get
            Return pDefinition
        End Get
        Set(ByVal Value)
            pDefinition = Value
        End Set
    End Property
    Public Property topic() As Integer
        Get
            Return ptopic
        End Get
        Set(ByVal Value As Integer)
            ptopic = Value
        End Set
    End Property
End Class

''' <summary>
''' Describes who produced a saved data set, where it came from, what kind of database it is and
''' when it was last saved.
''' </summary>
<Serializable()> Public Class Authorship
    Private pAuthor As String
    ''' <summary>
    ''' Defaults to the date on which the instance was created, with no time part. It keeps that
    ''' value unless LastSaved is assigned.
    ''' </summary>
    Private pLastSaved As Date = Date.Today
    Private pSource As String
    Private pTypeOfDB As String
    Public Property TypeOfDB() As String
        Get
            Return pTypeOfDB
        End Get
        Set(ByVal Value As String)
            pTypeOfDB = Value
        End Set
    End Property
    Public Property LastSaved() As Date
        Get
            Return pLastSaved
        End Get
        Set(ByVal Value As Date)
            pLastSaved = Value
        End Set
    End Property
    Public Property Author() As String
        Get
            Return pAuthor
        End Get
        Set(ByVal Value As String)
            pAuthor = Value
        End Set
    End Property
    Public Property Source() As String
        Get
            Return pSource
        End Get
        Set(ByVal Value As String)
            pSource = Value
        End Set
    End Property
End Class

''' <summary>
''' Describes an intravenous fluid: a volume range and step, a usual infusion time range and step,
''' and a flag for each bag size of 1000, 500, 250 and 100.
''' </summary>
<Serializable()> Public Class IVFluid
    Private pName As String
    Private pVolumeRangeFrom As Decimal
    Private pVolumeRangeTo As Decimal
    Private pVolumeIncrement As Decimal
    Private pUsualTimeFrom As Decimal
    Private pUsualTimeTo As Decimal
    Private pTimeIncrement As Decimal
    Private pPrep1000 As Boolean
    Private pPrep500 As Boolean
    Private pPrep250 As Boolean
    Private pPrep100 As Boolean
    Public Property Prep100() As Boolean
        Get
            Return pPrep100
        End Get
        Set(ByVal Value As Boolean)
            pPrep100 = Value
        End Set
    End Property
    Public Property Prep250() As Boolean
        Get
            Return pPrep250
        End Get
        Set(ByVal Value As Boolean)
            pPrep250 = Value
        End Set
    End Property
    Public Property Prep500() As Boolean
        Get
            Return pPrep500
        End Get
        Set(ByVal Value As Boolean)
            pPrep500 = Value
        End Set
    End Property
    Public Property Prep1000() As Boolean
        Get
            Return pPrep1000
        End Get
        Set(ByVal Value As Boolean)
            pPrep1000 = Value
        End Set
    End Property
    Public Property TimeIncrement() As Decimal
        Get
            Return pTimeIncrement
        End Get
        Set(ByVal Value As Decimal)
            pTimeIncrement = Value
        End Set
    End Property
    Public Property UsualTimeTo() As Decimal
        Get
            Return pUsualTimeTo
        End Get
        Set(ByVal Value As Decimal)
            pUsualTimeTo = Value
        End Set
    End Property
    Public Property UsualTimeFrom() As Decimal
        Get
            Return pUsualTimeFrom
        End Get
        Set(ByVal Value As Decimal)
            pUsualTimeFrom = Value
        End Set
    End Property
    Public Property VolumeIncrement() As Decimal
        Get
            Return pVolumeIncrement
        End Get
        Set(ByVal Value As Decimal)
            pVolumeIncrement = Value
        End Set
    End Property
    Public Property VolumeRangeTo() As Decimal
        Get
            Return pVolumeRangeTo
        End Get
        Set(ByVal Value As Decimal)
            pVolumeRangeTo = Value
        End Set
    End Property
    Public Property VolumeRangeFrom() As Decimal
        Get
            Return pVolumeRangeFrom
        End Get
        Set(ByVal Value As Decimal)
            pVolumeRangeFrom = Value
        End Set
    End Property
    Public Property name() As String
        Get
            Return pName
        End Get
        Set(ByVal Value As String)
            pName = Value
        End Set
    End Property

    ''' <summary>
    ''' All parameters are untyped, so each value is converted implicitly to the field's type as it
    ''' is assigned. The assignments run in order inside the Try. If one conversion fails, that
    ''' field and all later ones keep their defaults, and no exception reaches the caller.
    ''' </summary>
    Public Sub New(ByVal name, ByVal volumerangefrom, ByVal volumerangeto, ByVal volumeincrement, ByVal usualtimefrom, ByVal usualtimeto, ByVal timeincrement, ByVal prep1000, ByVal prep500, ByVal prep250, ByVal prep100)
        ' Constructor with some initialisation
        Try
            pName = name
            pVolumeRangeFrom = volumerangefrom
            pVolumeRangeTo = volumerangeto
            pVolumeIncrement = volumeincrement
            pUsualTimeFrom = usualtimefrom
            pUsualTimeTo = usualtimeto
            pTimeIncrement = timeincrement
            ' Each flag is first converted to Decimal and then to Boolean, so a numeric string or
            ' number works: "0" or 0 gives False, and any nonzero value gives True.
            pPrep1000 = CBool(CDec(prep1000))
            pPrep500 = CBool(CDec(prep500))
            pPrep250 = CBool(CDec(prep250))
            pPrep100 = CBool(CDec(prep100))
        Catch
        End Try
    End Sub
End Class

''' <summary>
''' The browser is created once per instance and reused, so Description and SelectedPath carry
''' over between calls.
''' </summary>
Public Class FolderDialog
    Inherits System.Windows.Forms.Design.FolderNameEditor
    Private fDialog As FolderBrowserDialog = New FolderBrowserDialog()
    ''' <summary>
    ''' Returns the DialogResult, boxed as Object, rather than the chosen folder. The caller should
    ''' check for OK and then read Path. The description text passed to the browser is fixed.
    ''' </summary>
    Public Overloads Function editvalue() As Object
        Return DisplayDialog("select the dir")
    End Function
    ''' <summary>
    ''' Sets the prompt text on the shared browser before showing it modally. The result tells the
    ''' caller whether a folder was confirmed.
    ''' </summary>
    Public Function DisplayDialog(ByVal strDescription As String) As DialogResult
        fDialog.Description = strDescription
        Return fDialog.ShowDialog()
    End Function
    ''' <summary>
    ''' Returns the browser's current SelectedPath, so it reflects the most recent dialog shown by
    ''' this instance. It should be read only after DisplayDialog or editvalue has returned OK.
    ''' </summary>
    Public ReadOnly Property Path() As Object
        Get
            Path = fDialog.SelectedPath
        End Get
    End Property
End Class
