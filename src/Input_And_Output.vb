Option Strict Off
Option Explicit On 
Imports RTBExVB.RTBExVB
Imports System.Math
Imports System.Drawing.Printing
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Threading
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Windows.Forms

Module Input_And_Output
    ''' <summary>
    ''' Reads the drug file into DBDrug, counting from 1, and rebuilds three lists of DBDrug
    ''' positions: DrugSolid and DrugFluid hold drugs with a dose range, split by IsSolid, and
    ''' DrugKg holds drugs that pass iskg. The file must hold an authorship record, then an Integer
    ''' count, then that many Drug records, which is the layout SaveDrug writes.
    ''' </summary>
    Sub loadDrug(ByVal filename As String)
        Dim pathroot As String
        Dim fluidcount As Integer
        Dim kgcount As Integer
        ' The index lists are cut back to a single unused slot 0 before reading, so entries from
        ' an earlier load never carry over.
        ReDim DrugSolid(0)
        ReDim DrugFluid(0)
        ReDim DrugKg(0)
        fluidcount = 0
        kgcount = 0
        ' The local pathroot hides the module's function of the same name, so the call is
        ' qualified with the module name.
        pathroot = Input_And_Output.pathroot(Application.ExecutablePath) & "/"
        Dim t
        Dim solidcount As Integer = 0
        ' Declared outside the Try so the Catch can still close the stream after a failed read.
        Dim fs As Stream

        Try
            'UNDERSTANDING A STREAM. A STREAM IS A DATA BITE This must be treated in a sequential way
            If filename = "" Then filename = DCoptions.FileName_Drugs
            fs = File.OpenRead(pathroot & filename)
            'Create New BinaryFOrmatter
            Dim formatter As New BinaryFormatter
            ' Deserialize may build only the types SavedTypesBinder lists; any other type throws
            ' and lands in the Catch below.
            formatter.Binder = New SavedTypesBinder
            DBDrugAuthor = formatter.Deserialize(fs)
            Dim drugcount As Object = CInt(formatter.Deserialize(fs))
            ' A count of 0 returns straight after the header, and DBDrug keeps whatever it held
            ' before the call.
            If drugcount = 0 Then
                fs.Close()
                Exit Sub
            End If
            t = 0
            Do
                t = t + 1
                ' DBDrug grows by one slot per record, so after the loop its upper bound equals
                ' drugcount and slot 0 stays empty.
                ReDim Preserve DBDrug(t)
                DBDrug(t) = formatter.Deserialize(fs)
                AddDrugClass(DBDrug(t).DrugClass)
                If isDrugRange(DBDrug(t)) Then
                    If DBDrug(t).IsSolid Then
                        ' The next free slot is UBound plus one, and with only slot 0 present that
                        ' gives 1. For example, solid drugs read as records 3 and 5 give
                        ' DrugSolid(1) = 3 and DrugSolid(2) = 5.
                        solidcount = UBound(DrugSolid)
                        If solidcount < 1 Then
                            solidcount = 1
                        Else
                            solidcount = solidcount + 1
                        End If
                        ReDim Preserve DrugSolid(solidcount)
                        DrugSolid(solidcount) = t
                    Else
                        fluidcount = UBound(DrugFluid)
                        If fluidcount < 1 Then
                            fluidcount = 1
                        Else
                            fluidcount = fluidcount + 1
                        End If
                        ReDim Preserve DrugFluid(fluidcount)
                        DrugFluid(fluidcount) = t
                    End If
                End If
                ' Checked apart from the dose range, so one drug can appear both in DrugKg and in
                ' DrugSolid or DrugFluid.
                If iskg(DBDrug(t)) Then
                    kgcount = UBound(DrugKg)
                    If kgcount < 1 Then
                        kgcount = 1
                    Else
                        kgcount = kgcount + 1
                    End If
                    ReDim Preserve DrugKg(kgcount)
                    DrugKg(kgcount) = t
                End If

            Loop Until t = drugcount
            fs.Close()
        Catch
            MsgBox("Error loading " & filename & Err.Description)
            If Not fs Is Nothing Then fs.Close()
            ReDim DBDrug(0)
            ReDim DrugSolid(0) : ReDim DrugFluid(0) : ReDim DrugKg(0)
        End Try
    End Sub
    ''' <summary>
    ''' Writes DBDrug in the layout loadDrug reads: the authorship record stamped with today's date,
    ''' the count from UBound(DBDrug), then records 1 to n. File.Create replaces any existing file
    ''' of that name, and the function returns no value.
    ''' </summary>
    Function SaveDrug(ByVal fileName As String)
        If fileName = "" Then fileName = DCoptions.FileName_Drugs
        Try

            Dim n As Integer = UBound(DBDrug)
            Dim fsd As Stream = System.IO.File.Create(pathroot(Application.ExecutablePath) & "/" & fileName)
            Dim formatter As New BinaryFormatter
            Dim f
            DBDrugAuthor.Author = "Drug Calcs User"
            DBDrugAuthor.LastSaved = System.DateTime.Today
            DBDrugAuthor.Source = "User Defined"
            formatter.Serialize(fsd, DBDrugAuthor)
            formatter.Serialize(fsd, n)

            f = 0
            ' With no drugs the file still gets the header and a zero count, which loadDrug reads
            ' as an empty database.
            If n = 0 Then fsd.Close() : Exit Function
            Do
                f = f + 1
                ' Picture is cut to its bare file name before writing, so "C:\Pics\tab.bmp"
                ' becomes "tab.bmp". The in-memory record keeps the shortened name as well.
                If DBDrug(f).Picture <> "" Then
                    DBDrug(f).Picture = shortname(DBDrug(f).Picture)
                End If
                formatter.Serialize(fsd, DBDrug(f))
            Loop Until f = n
            fsd.Close()

        Catch
            MsgBox("I couldn't save the drug database " & fileName & ". " & Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Reads an authorship record, an Integer count and then the records into DBAbbreviations from
    ''' slot 1, growing the array by one slot per record.
    ''' </summary>
    Sub loadAbbreviations(ByVal filename As String)
        Dim pathroot As String
        If filename = "" Then filename = DCoptions.FileName_Abbreviations
        pathroot = Input_And_Output.pathroot(Application.ExecutablePath) & "/"
        Dim f
        Try
            'UNDERSTANDING A STREAM. A STREAM IS A DATA BITE This must be treated in a sequential way
            Dim fs As Stream = File.OpenRead(pathroot & filename)
            'Create New BinaryFOrmatter
            Dim formatter As New BinaryFormatter
            formatter.Binder = New SavedTypesBinder
            DBAbbAuthor = formatter.Deserialize(fs)
            Dim count As Object = CInt(formatter.Deserialize(fs))
            If count = 0 Then fs.Close() : Exit Sub
            f = 0
            Do
                f = f + 1
                ReDim Preserve DBAbbreviations(f)
                DBAbbreviations(f) = formatter.Deserialize(fs)
            Loop Until f = count
            fs.Close()
        Catch
            MsgBox("I can't find or open the abbreviation database " & filename & " " & Err.Description)
            ' On failure the array shrinks to slot 0 alone, and Preserve keeps whatever slot 0
            ' already held.
            ReDim Preserve DBAbbreviations(0)
        End Try
    End Sub
    ''' <summary>
    ''' Does the reverse of loadAbbreviations: it stamps and writes the authorship record, then the
    ''' count from UBound, then records 1 to count, replacing any existing file.
    ''' </summary>
    Sub SaveAbbreviations(ByVal filename As String)
        If filename = "" Then filename = DCoptions.FileName_Abbreviations
        Try
            Dim count As Integer = UBound(DBAbbreviations)
            Dim fs As Stream = System.IO.File.Create(pathroot(Application.ExecutablePath) & "/" & filename)
            Dim formatter As New BinaryFormatter
            Dim f
            DBAbbAuthor.Author = "Drug Calcs User"
            DBAbbAuthor.LastSaved = System.DateTime.Today
            DBAbbAuthor.Source = "User Defined"
            formatter.Serialize(fs, DBAbbAuthor)
            formatter.Serialize(fs, count)
            f = 0
            If count = 0 Then fs.Close() : Exit Sub
            Do
                f = f + 1
                formatter.Serialize(fs, DBAbbreviations(f))
            Loop Until f = count
            fs.Close()
        Catch
            MsgBox("I couldn't save the abbreviations database " & filename)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same layout and loop as loadAbbreviations to fill DBIVFluids. On failure it shows
    ''' the message and leaves DBIVFluids as the read left it.
    ''' </summary>
    Sub loadIVFluids(ByVal filename As String)
        Dim pathroot As String
        If filename = "" Then filename = DCoptions.FileName_IVFluids

        pathroot = Input_And_Output.pathroot(Application.ExecutablePath) & "/"
        Dim f
        Try
            'UNDERSTANDING A STREAM. A STREAM IS A DATA BITE This must be treated in a sequential way
            Dim fs As Stream = File.OpenRead(pathroot & filename)
            'Create New BinaryFOrmatter
            Dim formatter As New BinaryFormatter
            formatter.Binder = New SavedTypesBinder
            DBFluidAuthor = formatter.Deserialize(fs)
            Dim count As Object = CInt(formatter.Deserialize(fs))
            If count = 0 Then fs.Close() : Exit Sub
            f = 0
            Do
                f = f + 1
                ReDim Preserve DBIVFluids(f)
                DBIVFluids(f) = formatter.Deserialize(fs)
            Loop Until f = count
            fs.Close()
        Catch
            MsgBox("I can't find or open the IV fluids database " & filename & " " & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Does the reverse of loadIVFluids: it writes the stamped header, the count from
    ''' UBound(DBIVFluids), then records 1 to count. Returns no value.
    ''' </summary>
    Function SaveIVFluids(ByVal fileName As String)
        If fileName = "" Then fileName = DCoptions.FileName_IVFluids
        Try
            Dim count As Integer = UBound(DBIVFluids)
            Dim fs As Stream = System.IO.File.Create(pathroot(Application.ExecutablePath) & "/" & fileName)
            Dim formatter As New BinaryFormatter
            Dim f

            DBFluidAuthor.Author = "Drug Calcs User"
            DBFluidAuthor.LastSaved = System.DateTime.Today
            DBFluidAuthor.Source = "User Defined"
            formatter.Serialize(fs, DBFluidAuthor)
            formatter.Serialize(fs, count)
            f = 0
            If count = 0 Then fs.Close() : Exit Function
            Do
                f = f + 1
                formatter.Serialize(fs, DBIVFluids(f))
            Loop Until f = count
            fs.Close()
        Catch
            MsgBox("I couldn't save the IV fluid database " & fileName)
        End Try
    End Function
    ''' <summary>
    ''' Any open database window is closed first, with errors ignored in case it was never created.
    ''' DatabaseTabPage is set before the new window is constructed and shown.
    ''' </summary>
    Sub OpenDatabase(ByVal page)
        Try : Formdatabase.Close() : Catch : End Try
        DatabaseTabPage = page
        Formdatabase = New FormDatabases
        Formdatabase.Show()
    End Sub

    ''' <summary>
    ''' Joins the name to the executable's folder with a backslash, so "C:\App\Calcs.exe" and
    ''' "a.dat" give "C:\App\a.dat".
    ''' </summary>
    Function addpath(ByVal filename) As String
        addpath = pathroot(System.Windows.Forms.Application.ExecutablePath) & "\" & filename
    End Function
    ''' <summary>
    ''' Returns the folder part of a path, so "C:\App\Calcs.exe" gives "C:\App". If
    ''' Path.GetDirectoryName throws, for example on illegal path characters, the input comes back
    ''' unchanged.
    ''' </summary>
    Function pathroot(ByVal filename) As String
        Try
            pathroot = System.IO.Path.GetDirectoryName(filename)
        Catch
            pathroot = filename
        End Try
    End Function
    ''' <summary>
    ''' Returns the last path segment, so "C:\Pics\tab.bmp" gives "tab.bmp". On an exception the
    ''' input comes back unchanged.
    ''' </summary>
    Function shortname(ByVal filename) As String
        Try
            shortname = System.IO.Path.GetFileName(filename)
        Catch
            shortname = filename
        End Try
    End Function
    ''' <summary>
    ''' The formatter gets no surrogate selector, only the File context. FileMode.Create empties any
    ''' existing file first, so afterwards the file holds just this one object.
    ''' </summary>
    Public Sub SaveSoapData(ByVal path As String, ByVal o As Object)
        ' Saves the objects data to the supplied path using
        ' Soap formatting.
        Try
            ' Create a new stream specifying 
            ' create and write access to the 
            ' file at path.
            Dim strm As New FileStream(path, FileMode.Create)
            ' Create a new StreamingContext using our
            ' enumerated mode.
            Dim strmContext As New _
            StreamingContext( _
            StreamingContextStates.File)
            ' Create a new Soap Formatter using our
            ' StreamingContext.
            Dim sf As New SoapFormatter( _
            Nothing, strmContext)
            ' Serialize our object to our stream.
            sf.Serialize(strm, o)
            ' Clean up resources by closing the stream.
            strm.Close()
        Catch x As Exception
            ' Provide the user with some feedback.
            MsgBox( _
            Err.Number.ToString() & _
            ":" & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns Nothing when opening or deserializing fails, because the function result is not
    ''' assigned on that path. Callers need to check for it.
    ''' </summary>
    Public Function LoadSoapData(ByVal path As String) As Object
        ' Loads the passed file path containg 
        ' previously serialized data using 
        ' Soap formatting.
        Dim strm As FileStream
        Try
            ' Create a new stream specifying read access 
            ' to the file at path.
            strm = New FileStream(path, FileMode.Open)
            ' Create a new StreamingContext using our
            ' enumerated mode.
            Dim strmContext As New _
            StreamingContext( _
            StreamingContextStates.File)
            ' Create a new soap formatter using the passed
            ' StreamingContext.
            Dim sf As New SoapFormatter( _
            Nothing, strmContext)
            ' Deserialize the object we are loading from 
            ' our stream.
            LoadSoapData = sf.Deserialize(strm)
            ' Clean up resources by closing the stream.
            strm.Close()
        Catch x As Exception
            ' strm stays Nothing if the FileStream constructor itself threw, so the close is
            ' guarded.
            If Not strm Is Nothing Then strm.Close()
            ' Provide the user with some feedback.
            MsgBox( _
            Err.Number.ToString() & _
            ":" & Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Reads a test in the order SaveTest writes it: question type, question count, test options,
    ''' splash settings, then that many questions into test(1..n). Results come back through the
    ''' ByRef parameters, and True means every part was read.
    ''' </summary>
    Function LoadTest(ByRef path As String, ByRef options As Options, ByRef splash As SplashScreen, ByRef qtype As questtypeEx, ByRef test() As question) As Boolean

        Dim f As Integer
        Dim formatter As New BinaryFormatter
        formatter.Binder = New SavedTypesBinder
        Dim part As String
        ' Opened before the Try, so a missing or locked file throws to the caller instead of
        ' returning False.
        Dim fs As Stream = File.OpenRead(path)
        Dim n As Integer
        Try
            ' part names the section being read, so the error message says where the file failed.
            part = "Question Type"
            qtype = formatter.Deserialize(fs)
            ' FileName is overwritten with the path actually opened, so it follows the file after
            ' a rename or move.
            qtype.FileName = path
            n = formatter.Deserialize(fs)
            part = "Test Options"
            options = formatter.Deserialize(fs)
            part = "Splash Screen Options"
            splash = formatter.Deserialize(fs)
            part = "Questions"
            ' Slot 0 is left empty, and the questions sit at 1 to n.
            ReDim test(n)
            For f = 1 To n
                test(f) = formatter.Deserialize(fs)
            Next
            fs.Close()
            Return True
        Catch
            fs.Close()
            MsgBox("Main Compilation: I am sorry I could not load the test (" & path & " " & part & "): " & Err.Description)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads only the question type and the count from the head of a test file. Returns True only
    ''' when the count is above zero and ShowOnMainMenu is set; otherwise it returns False, a read
    ''' error included.
    ''' </summary>
    Function LoadQType(ByRef path As String, ByRef qtype As questtypeEx) As Boolean

        Dim formatter As New BinaryFormatter
        formatter.Binder = New SavedTypesBinder

        Dim fs As Stream
        Dim n As Integer
        Try
            fs = File.OpenRead(path)
            qtype = formatter.Deserialize(fs)
            qtype.FileName = path
            n = formatter.Deserialize(fs)
            If n > 0 And qtype.ShowOnMainMenu Then
                LoadQType = True
            End If
        Catch
            LoadQType = False
        End Try
        ' Runs after both success and failure; fs is Nothing only if OpenRead itself threw.
        If Not fs Is Nothing Then fs.Close()
    End Function
    ''' <summary>
    ''' Saves the options beside the executable as DrugCalcsOptions.dat. OpenOrCreate writes from
    ''' the start of an existing file without truncating it, and loadoptions reads a single object
    ''' back.
    ''' </summary>
    Sub saveoptionstodisk(ByVal options As Options)
        Dim formatter As New BinaryFormatter
        Dim pathroot As String
        pathroot = Input_And_Output.pathroot(Application.ExecutablePath) & "/"

        Try
            Dim fs As FileStream = New FileStream(pathroot & "DrugCalcsOptions.dat", FileMode.OpenOrCreate)
            formatter.Serialize(fs, options)
            fs.Close()
        Catch
            MsgBox("Error saving options" & Err.Number & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the options that saveoptionstodisk stored. If the file is missing or cannot be read,
    ''' it returns a newly constructed Options instead.
    ''' </summary>
    Function loadoptions() As Options
        Dim options As New Options
        Dim pathroot As String
        Dim formatter As BinaryFormatter
        pathroot = Input_And_Output.pathroot(Application.ExecutablePath) & "/"
        formatter = New BinaryFormatter()
        Try
            Dim stream As FileStream = New FileStream(pathroot & "DrugCalcsOptions.dat", FileMode.Open)
            options = CType(formatter.Deserialize(stream), Options)
            stream.Close()
            Return options
        Catch
            Return options
        End Try
    End Function
    ''' <summary>
    ''' Append adds one scorepad record to the end of the log and creates the file if needed.
    ''' loadlog reads such records back one after another.
    ''' </summary>
    Sub savelog(ByVal FileName As String, ByVal Score As scorepad)
        Dim formatter As New BinaryFormatter
        Try
            Dim fs As FileStream = New FileStream(FileName, FileMode.Append)
            formatter.Serialize(fs, Score)
            fs.Close()
        Catch
            MsgBox("Error saving log file" & Err.Number & Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Writes the Registered global to DrugCalcsRegistration.dat beside the executable, with the
    ''' same OpenOrCreate behaviour as saveoptionstodisk.
    ''' </summary>
    Sub SaveRegistration()
        Dim pathroot As String
        pathroot = Input_And_Output.pathroot(Application.ExecutablePath) & "/"
        Dim formatter As New BinaryFormatter
        Try
            Dim fs As FileStream = New FileStream(pathroot & "DrugCalcsRegistration.dat", FileMode.OpenOrCreate)
            formatter.Serialize(fs, Registered)
            fs.Close()
        Catch
            MsgBox("Error saving registration information:" & Err.Number & Err.Description)
        End Try

    End Sub
    Sub LoadRegistration()
        Dim pathroot As String

        pathroot = Input_And_Output.pathroot(Application.ExecutablePath) & "/"
        ' Set before the read and again in the Catch, so a missing or unreadable file leaves a
        ' default Registration.
        Registered = New Registration
        Dim formatter As New BinaryFormatter
        Try
            Dim fs As FileStream = New FileStream(pathroot & "DrugCalcsRegistration.dat", FileMode.Open)
            Registered = CType(formatter.Deserialize(fs), Registration)
            fs.Close()
        Catch
            Registered = New Registration

        End Try
    End Sub
    ''' <summary>
    ''' Appends Score(1) through Score(UBound) in order. Slot 0 is not written, and an array with
    ''' only slot 0 writes nothing.
    ''' </summary>
    Sub saveallog(ByVal FileName As String, ByVal Score() As scorepad)

        Dim formatter As New BinaryFormatter
        Dim f As Integer
        Try
            Dim fs As FileStream = New FileStream(FileName, FileMode.Append)
            For f = 1 To UBound(Score)
                formatter.Serialize(fs, Score(f))
            Next
            fs.Close()
        Catch
            MsgBox("Error saving log file" & Err.Number & Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Reads back the records that savelog and saveallog append, one per Deserialize call, until
    ''' the stream position reaches its length. Three records give scores(1) to scores(3).
    ''' </summary>
    Function loadlog(ByVal FileName As String, ByRef scores() As scorepad) As Boolean
        Dim r As Integer
        Dim score As scorepad
        Dim formatter As New BinaryFormatter
        Dim fs As FileStream
        formatter.Binder = New SavedTypesBinder
        r = 1
        ' Preset so that an empty file still returns True, with one blank scorepad at index 1.
        ReDim scores(1)
        scores(1) = New scorepad
        Try
            fs = New FileStream(FileName, FileMode.Open)

            Do While fs.Position < fs.Length 'do while more data remains in stream
                score = formatter.Deserialize(fs)
                ReDim Preserve scores(r)
                scores(r) = New scorepad
                ' This replaces the fresh scorepad made on the line above with the record just
                ' read.
                scores(r) = score
                r = r + 1
            Loop
            fs.Close()
            Return True
        Catch
            ' Any failure, a missing file included, gets the same message and a False result.
            ' scores keeps the records read before the error.
            If Not fs Is Nothing Then fs.Close()
            MsgBox("That file is not a valid log file")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Writes a test in the order LoadTest reads it: question type, count from UBound(test),
    ''' options, splash settings, then test(1..n). File.Create replaces any existing file and runs
    ''' before the Try, so a failure to create the file throws to the caller.
    ''' </summary>
    Sub SaveTest(ByVal path As String, ByVal options As Options, ByVal splash As SplashScreen, ByVal qtype As questtypeEx, ByVal test() As question)
        Dim part As String
        Dim f As Integer
        Dim n As Integer
        Dim fsd As Stream
        Dim formatter As BinaryFormatter
        ' For a locked test the FormLock dialog runs modally first, and lockword is then copied
        ' into splash.password, so the password is stored with the splash settings.
        If splash.lock = True Then
            Dim x As New FormLock
            x.ShowDialog()
            splash.password = lockword
        End If
        n = UBound(test)
        formatter = New BinaryFormatter()
        fsd = System.IO.File.Create(path)
        ' The save time and path are set on qtype just before it is written, so the file records
        ' when and where it was saved.
        qtype.lastsaved = DateTime.Now
        qtype.FileName = path
        Try
            part = "Question Type"
            formatter.Serialize(fsd, qtype)
            formatter.Serialize(fsd, n)
            part = "Test Options"
            formatter.Serialize(fsd, options)
            part = "Splash Screen"
            formatter.Serialize(fsd, splash)
            part = "Questions"
            For f = 1 To n
                formatter.Serialize(fsd, test(f))
            Next
            fsd.Close()
        Catch
            fsd.Close()
            MsgBox("I am sorry I could not save the test (" & part & "): " & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Bubble sort by name on a 1-based array, with slot 0 ignored. Elements are swapped inside the
    ''' caller's array, so the caller sees the sorted order even though the array is passed ByVal.
    ''' With UBound 3, Length is 4: each of three passes compares pairs (1,2) and (2,3).
    ''' </summary>
    Sub SortIVFluids(ByVal array() As IVFluid)
        Dim holder As New IVFluid("", "", "", "", "", "", "", False, False, False, False)
        Dim t As Integer
        Dim f As Integer

        ' Fewer than two real entries need no sorting.
        If UBound(array) < 2 Then Exit Sub
        For f = 1 To array.Length - 1
            For t = 1 To array.Length - 2

                If array(t).name > array(t + 1).name Then
                    'start of the swap. use 'holder' as a temporary holder
                    holder = array(t)
                    array(t) = array(t + 1)
                    array(t + 1) = holder
                    'end of the swap.
                End If
            Next t
        Next f
    End Sub
    ''' <summary>
    ''' The same bubble sort as SortIVFluids, ordering Abbreviation entries 1 to UBound by name.
    ''' </summary>
    Sub SortAbbreviations(ByVal array() As Abbreviation)
        Dim holder As New Abbreviation
        Dim t As Integer
        Dim f As Integer

        If UBound(array) < 2 Then Exit Sub
        For f = 1 To array.Length - 1
            For t = 1 To array.Length - 2

                If array(t).name > array(t + 1).name Then
                    'start of the swap. use 'holder' as a temporary holder
                    holder = array(t)
                    array(t) = array(t + 1)
                    array(t + 1) = holder
                    'end of the swap.
                End If
            Next t
        Next f
    End Sub
    ''' <summary>
    ''' The same bubble sort, ordering Drug entries 1 to UBound by ExtendedName.
    ''' </summary>
    Sub SortDrugs(ByVal array() As Drug)
        Dim holder As New Drug
        Dim t As Integer
        Dim f As Integer
        If UBound(array) < 2 Then Exit Sub
        For f = 1 To array.Length - 1
            For t = 1 To array.Length - 2

                If array(t).ExtendedName > array(t + 1).ExtendedName Then
                    'start of the swap. use 'holder' as a temporary holder
                    holder = array(t)
                    array(t) = array(t + 1)
                    array(t + 1) = holder
                    'end of the swap.
                End If
            Next t
        Next f
    End Sub
    ''' <summary>
    ''' Appends one questtypeEx for each .dct file that LoadQType accepts. It looks in the shared
    ''' application data folder, then the executable's folder, then DCoptions.AlternativeDirectory
    ''' when that is set. Each folder has its own Try, so an unreadable folder is skipped and the
    ''' others are still searched. menuitems must already be an array: UBound on Nothing throws, and
    ''' the empty Catch then adds nothing. A test present in two folders is added twice.
    ''' </summary>
    Sub loadmenuitems(ByRef menuitems() As questtypeEx)
        Dim testname As String
        Dim item As questtypeEx
        Dim files() As String
        'this finds the menu items in the application data folder
        Try
            files = Directory.GetFiles(System.Windows.Forms.Application.CommonAppDataPath, "*.dct")
            For Each testname In files
                item = New questtypeEx
                If LoadQType(testname, item) Then
                    ' The array grows by one and the new item takes the last slot.
                    ReDim Preserve menuitems(UBound(menuitems) + 1)
                    menuitems(UBound(menuitems)) = item
                End If
            Next
        Catch
        End Try
        'this finds the menu items in the root folder
        Try
            files = Directory.GetFiles(pathroot(System.Windows.Forms.Application.ExecutablePath), "*.dct")
            For Each testname In files
                item = New questtypeEx
                If LoadQType(testname, item) Then
                    ReDim Preserve menuitems(UBound(menuitems) + 1)
                    menuitems(UBound(menuitems)) = item
                End If
            Next
        Catch
        End Try
        If DCoptions.AlternativeDirectory <> "" Then
            Try
                files = Directory.GetFiles(DCoptions.AlternativeDirectory, "*.dct")
                For Each testname In files
                    item = New questtypeEx
                    If LoadQType(testname, item) Then
                        ReDim Preserve menuitems(UBound(menuitems) + 1)
                        menuitems(UBound(menuitems)) = item
                    End If
                Next
            Catch
            End Try
        End If
    End Sub
    ''' <summary>
    ''' True only for the exact strings "Tablet" and "Capsule"; any other dose form, a blank
    ''' included, counts as not solid.
    ''' </summary>
    Function ISSOLID(ByVal doseform) As Boolean
        If doseform = "Tablet" Or doseform = "Capsule" Then
            ISSOLID = True
        Else
            ISSOLID = False
        End If
    End Function
    ''' <summary>
    ''' True when both paediatric bounds are above zero and Spare is not blank. For example, a range
    ''' of 0.5 to 2 with an empty Spare gives False.
    ''' </summary>
    Function iskg(ByVal drug As Drug) As Boolean
        iskg = False
        If drug.PaediatricRangeFrom > 0 And drug.PaediatricRangeTo > 0 And Not (drug.Spare = "") Then
            Return True
        End If
    End Function
    ''' <summary>
    ''' True when both dose range bounds are above zero. A drug with DoseRangeFrom 0 is therefore
    ''' kept out of DrugSolid and DrugFluid by loadDrug.
    ''' </summary>
    Function isDrugRange(ByVal drug As Drug) As Boolean
        isDrugRange = False
        If drug.DoseRangeFrom > 0 And drug.DoseRangeTo > 0 Then
            Return True
        End If
    End Function
End Module

''' <summary>
''' Lets a BinaryFormatter build only the classes the program saves and the System types they
''' hold, so a test, log or database from someone else can construct nothing else.
''' </summary>
Class SavedTypesBinder
    Inherits SerializationBinder
    ''' <summary>
    ''' During a load that uses this binder, a record holding any type missing from this list fails
    ''' to load.
    ''' </summary>
    Shared known() As Type = {GetType(questtypeEx), GetType(Options), GetType(SplashScreen), GetType(question), GetType(scorepad), GetType(Drug), GetType(IVFluid), GetType(Abbreviation), GetType(Authorship), GetType(Integer), GetType(Color), GetType(Bitmap)}
    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        Dim t As Type
        For Each t In known
            ' Matches the full type name and the assembly's simple name only, so version, culture
            ' and key are not compared.
            If t.FullName = typeName And New System.Reflection.AssemblyName(assemblyName).Name = t.Assembly.GetName().Name Then Return t
        Next
        ' The exception reaches the caller's Catch block, which shows that loader's usual error.
        Throw New SerializationException(typeName & " is not a type the program saves")
    End Function
End Class
