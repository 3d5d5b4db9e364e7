' Holds a quantity given as a number, a metric prefix and a base unit (gram, litre or metre),
' converts it to another prefix and writes text that explains the conversion. The constructor
' fills parallel tables indexed 1 to 12, from giga down to pico. It then turns the prefix and base
' strings into the table indexes cfactor and cbaseno, and every later member works from those
' indexes. A conversion multiplies by the source factor and divides by the target factor, and the
' help methods build their step-by-step text from the same tables. Unknown prefixes or bases fall
' back to no prefix or to gram and set a flag that nothing here clears.
Imports System.Windows.Forms

<Serializable()> _
Public Class metricNo
    ''' <summary>
    ''' Multipliers indexed like the prefix columns; index 0 is never filled and never reached by a
    ''' successful lookup.
    ''' </summary>
    Dim MetricMultiplicationFactor(12) As Double
    ''' <summary>
    ''' Row 1 holds full prefix names and rows 2 and 3 hold identical symbols; column 6 is the empty
    ''' prefix, so "" matches it.
    ''' </summary>
    Dim MetricPrefix(3, 12) As String
    ''' <summary>
    ''' Powers of ten parallel to MetricMultiplicationFactor, used only by the decimal-shift
    ''' explanation.
    ''' </summary>
    Dim MetricFactor(12) As Double
    ''' <summary>
    ''' Row 1 holds full unit names and row 2 holds symbols; columns 1 to 3 are gram, litre and
    ''' metre.
    ''' </summary>
    Dim MetricSuffix(2, 3) As String
    Dim MetricToThePowerOf(12) As Object
    Const wrap As String = vbCrLf
    Dim cvalue As Double
    ''' <summary>
    ''' Prefix index 1 to 12 of the stored value, set once by the constructor.
    ''' </summary>
    Dim cfactor As Integer
    ''' <summary>
    ''' Set by any failed prefix or base lookup, including later calls to the conversion methods,
    ''' and never reset.
    ''' </summary>
    Dim cerror As Boolean = False
    ''' <summary>
    ''' Base unit index 1 to 3 into MetricSuffix.
    ''' </summary>
    Dim cbaseno As Integer
    Dim cbase As String
    Dim cprefix As String
    Dim cprefixvalue As Integer
    ''' <summary>
    ''' Row selector for prefix, suffix and the help text; the constructor always overwrites this
    ''' default.
    ''' </summary>
    Dim ptype As Integer = 1

    ''' <summary>
    ''' btype becomes ptype, which selects rows 1 (names) or 2 (symbols). The suffix property reads
    ''' MetricSuffix row ptype, and that table has only rows 1 and 2.
    ''' </summary>
    Public Sub New(ByVal number As Double, ByVal prefix As String, ByVal ebase As String, ByVal btype As Integer)
        'class variables
        cvalue = number
        cprefix = prefix
        cbase = ebase
        ptype = btype
        'conversion factors
        MetricMultiplicationFactor(1) = 1000000000 '1000000000
        MetricMultiplicationFactor(2) = 1000000    '1000000
        MetricMultiplicationFactor(3) = 1000       '1000
        MetricMultiplicationFactor(4) = 100        '100
        MetricMultiplicationFactor(5) = 10         '10
        MetricMultiplicationFactor(6) = 1     '1
        MetricMultiplicationFactor(7) = 0.1   '0.1
        MetricMultiplicationFactor(8) = 0.01  '0.01
        MetricMultiplicationFactor(9) = 0.001 '0.001
        MetricMultiplicationFactor(10) = 0.000001 '0.000001
        MetricMultiplicationFactor(11) = 0.000000001 '0.000000001
        MetricMultiplicationFactor(12) = 0.000000000001 '0.000000000001

        'conversion factor powers
        MetricFactor(1) = 9 '1000000000
        MetricFactor(2) = 6    '1000000
        MetricFactor(3) = 3       '1000
        MetricFactor(4) = 2        '100
        MetricFactor(5) = 1         '10
        MetricFactor(6) = 0     '1
        MetricFactor(7) = -1   '0.1
        MetricFactor(8) = -2  '0.01
        MetricFactor(9) = -3 '0.001
        MetricFactor(10) = -6 '0.000001
        MetricFactor(11) = -9 '0.000000001
        MetricFactor(12) = -12 '0.000000000001
        'prefixes
        MetricPrefix(1, 1) = "giga"
        MetricPrefix(1, 2) = "mega"
        MetricPrefix(1, 3) = "kilo"
        MetricPrefix(1, 4) = "hecto"
        MetricPrefix(1, 5) = "deca"
        MetricPrefix(1, 6) = ""
        MetricPrefix(1, 7) = "deci"
        MetricPrefix(1, 8) = "centi"
        MetricPrefix(1, 9) = "milli"
        MetricPrefix(1, 10) = "micro"
        MetricPrefix(1, 11) = "nano"
        MetricPrefix(1, 12) = "pico"

        MetricPrefix(2, 1) = "G"
        MetricPrefix(2, 2) = "M"
        MetricPrefix(2, 3) = "k"
        MetricPrefix(2, 4) = "h"
        MetricPrefix(2, 5) = "da"
        MetricPrefix(2, 6) = ""
        MetricPrefix(2, 7) = "d"
        MetricPrefix(2, 8) = "c"
        MetricPrefix(2, 9) = "m"
        MetricPrefix(2, 10) = "mc"
        MetricPrefix(2, 11) = "n"
        MetricPrefix(2, 12) = "p"

        MetricPrefix(3, 1) = "G"
        MetricPrefix(3, 2) = "M"
        MetricPrefix(3, 3) = "k"
        MetricPrefix(3, 4) = "h"
        MetricPrefix(3, 5) = "da"
        MetricPrefix(3, 6) = ""
        MetricPrefix(3, 7) = "d"
        MetricPrefix(3, 8) = "c"
        MetricPrefix(3, 9) = "m"
        MetricPrefix(3, 10) = "mc"
        MetricPrefix(3, 11) = "n"
        MetricPrefix(3, 12) = "p"
        'base units

        MetricSuffix(1, 1) = "gram"
        MetricSuffix(1, 2) = "litre"
        MetricSuffix(1, 3) = "metre"

        MetricSuffix(2, 1) = "g"
        MetricSuffix(2, 2) = "l"
        MetricSuffix(2, 3) = "m"

        'set prefix
        Dim loopvar As Integer = 13
        Do
            loopvar -= 1
        Loop Until prefix = MetricPrefix(3, loopvar) Or prefix = MetricPrefix(2, loopvar) Or prefix = MetricPrefix(1, loopvar) Or loopvar = 0
        ' No match: the value is treated as unprefixed (factor 1) and flagged instead of throwing.
        If loopvar = 0 Then
            loopvar = 6
            cerror = True
        End If
        cfactor = loopvar
        'set base
        loopvar = 4
        Do
            loopvar -= 1
        Loop Until ebase = MetricSuffix(2, loopvar) Or ebase = MetricSuffix(1, loopvar) Or loopvar = 0
        ' An unknown base falls back to gram so later table reads stay in range.
        If loopvar = 0 Then
            loopvar = 1
            cerror = True
        End If
        cbaseno = loopvar

    End Sub

    ReadOnly Property value() As Double
        Get
            Return cvalue
        End Get
    End Property

    ReadOnly Property errorValue() As Boolean
        Get
            Return cerror
        End Get
    End Property

    ReadOnly Property shortValue() As String
        Get
            ' Always uses the symbol rows, whatever ptype is; for example, 2 with kilo and gram
            ' gives "2 kg".
            Return (cvalue & " " & (MetricPrefix(2, cfactor) & MetricSuffix(2, cbaseno)))
        End Get
    End Property

    ''' <summary>
    ''' Changing this switches prefix, suffix and the help text between names and symbols without
    ''' recomputing anything.
    ''' </summary>
    Property returntype() As Integer
        Get
            Return ptype
        End Get
        Set(ByVal Value As Integer)
            ptype = Value
        End Set
    End Property


    ReadOnly Property prefixno() As Integer
        Get
            Return cfactor
        End Get
    End Property

    ReadOnly Property prefix() As String
        Get
            ' Reads row ptype, so the result is a name for 1 and a symbol for 2 or 3.
            Return MetricPrefix(ptype, cfactor)
        End Get
    End Property

    ReadOnly Property prefixLong() As String
        Get
            Return MetricPrefix(1, cfactor)
        End Get
    End Property

    ReadOnly Property suffix() As String
        Get
            Return MetricSuffix(ptype, cbaseno)
        End Get
    End Property

    ReadOnly Property longValue() As String
        Get
            ' Full-name form of shortValue, for example "2 kilogram".
            Return (cvalue & " " & (MetricPrefix(1, cfactor) & MetricSuffix(1, cbaseno)))
        End Get
    End Property

    ''' <summary>
    ''' Returns the value expressed with prefix fprefix. Example: 2 kilo to "m" gives 2 * 1000 /
    ''' 0.001 = 2000000. An unknown fprefix converts to base units and sets the error flag, and ""
    ''' deliberately gives base units, which the help methods rely on.
    ''' </summary>
    Function MetricConvert(ByVal fprefix As String) As Double
        Dim loopvar As Integer = 13 'find required prefix no(converted to)
        Do
            loopvar -= 1
        Loop Until fprefix = MetricPrefix(3, loopvar) Or fprefix = MetricPrefix(2, loopvar) Or fprefix = MetricPrefix(1, loopvar) Or loopvar = 0
        If loopvar = 0 Then
            loopvar = 6
            cerror = True
        End If
        ' Both indexes are 1 to 12 here, so the divisor is never zero.
        Return cvalue * MetricMultiplicationFactor(cfactor) / MetricMultiplicationFactor(loopvar)
    End Function

    Function MetricConvertToString(ByVal fprefix As String) As String
        Dim loopvar As Integer = 13 'find required prefix no(converted to)
        Dim tempval As String
        Try
            Do
                loopvar -= 1
            Loop Until fprefix = MetricPrefix(3, loopvar) Or fprefix = MetricPrefix(2, loopvar) Or fprefix = MetricPrefix(1, loopvar) Or loopvar = 0
            If loopvar = 0 Then
                loopvar = 6
                cerror = True
            End If
            Dim metstr As String
            ' DCoptions.UnitLength is also used as a row index below, so 1 gives names and any
            ' other value gives symbols.
            If DCoptions.UnitLength = 1 Then metstr = longValue Else metstr = shortValue
            ' Produces text such as "2 kilogram = 2000000 milligram" when UnitLength is 1.
            tempval = metstr & " = " & cvalue * MetricMultiplicationFactor(cfactor) / MetricMultiplicationFactor(loopvar) & " " & (MetricPrefix(DCoptions.UnitLength, loopvar) & MetricSuffix(DCoptions.UnitLength, cbaseno))
        Catch
            ' The error is shown in a message box, and tempval is then returned still unassigned
            ' (Nothing).
            MsgBox(Err.Description)
        End Try
        Return tempval
    End Function


    Function MetricConvertToShortString(ByVal fprefix As String) As String
        Dim loopvar As Integer = 13 'find required prefix no(converted to)
        Dim tempval As String
        Try
            Do
                loopvar -= 1
            Loop Until fprefix = MetricPrefix(3, loopvar) Or fprefix = MetricPrefix(2, loopvar) Or fprefix = MetricPrefix(1, loopvar) Or loopvar = 0
            If loopvar = 0 Then
                loopvar = 6
                cerror = True
            End If

            Dim metstr As String
            If DCoptions.UnitLength = 1 Then metstr = longValue Else metstr = shortValue
            ' Only the converted half, for example "2000000 mg"; metstr plays no part in the
            ' result.
            tempval = cvalue * MetricMultiplicationFactor(cfactor) / MetricMultiplicationFactor(loopvar) & " " & (MetricPrefix(DCoptions.UnitLength, loopvar) & MetricSuffix(DCoptions.UnitLength, cbaseno))
        Catch
            MsgBox(Err.Description)
        End Try
        Return tempval
    End Function

    ''' <summary>
    ''' Returns text that explains the conversion to fprefix through the base unit, with one
    ''' multiplication per step.
    ''' </summary>
    Function MetricConvertHelp1(ByVal fprefix As String)

        '//////////////////////////////////////////////////////////////////////////////////
        'No decimal point movement
        '//////////////////////////////////////////////////////////////////////////////////
        Dim loopvar As Integer = 13
        Dim tempval 'determine tpo prefix no
        Do
            loopvar -= 1
        Loop Until fprefix = MetricPrefix(1, loopvar) Or fprefix = MetricPrefix(2, loopvar) Or fprefix = MetricPrefix(3, loopvar) Or loopvar = 0
        ' Unlike MetricConvert, an unknown target prefix returns "Error" and leaves the error flag
        ' alone.
        If loopvar = 0 Then Return "Error"
        ' The values are equal when both prefixes match, and also whenever the value is 0, since
        ' every product is then 0.
        If MetricConvert(fprefix) = cvalue Then
            tempval = "No conversion necessary"
            Return tempval
        End If
        ' The heading uses DCoptions.UnitLength rows, while the body below uses ptype rows.
        tempval = "To convert " & (cvalue & " ") & (MetricPrefix(DCoptions.UnitLength, cfactor) & MetricSuffix(DCoptions.UnitLength, cbaseno))
        ' The plural is added only above 1, so 1 and 0.5 stay singular.
        If cvalue > 1 Then tempval = (tempval & "s")
        tempval = tempval + " to " & MetricPrefix(DCoptions.UnitLength, loopvar) & (MetricSuffix(DCoptions.UnitLength, cbaseno) & "s :" & vbCrLf & vbCrLf)
        '//////////////////////////////////////////////////////////////////////////////////
        'Incremental conversion from units with different prefixes 
        '//////////////////////////////////////////////////////////////////////////////////
        If loopvar = 6 Then
            tempval = (tempval & "1 " & MetricPrefix(DCoptions.UnitLength, cfactor) & MetricSuffix(ptype, cbaseno) & " = " & MetricMultiplicationFactor(cfactor) & " " & MetricSuffix(1, cbaseno) & "s" & vbCrLf)

            tempval = tempval + ("Number of " & MetricSuffix(1, cbaseno) & ("s" & (" = " & cvalue))) + (" X " & (MetricMultiplicationFactor(cfactor) & " = ")) & MetricConvert(fprefix) & " " & (MetricSuffix(ptype, cbaseno) & "s")


            Return tempval
        End If

        ' Two stages when neither side is the base unit. Example: 2 kg to mg gives 2 X 1000 = 2000
        ' g, then 1 g = 1000 mg, then 2000 X 1000 = 2000000 mg.
        If cfactor <> 6 Then
            tempval = tempval + "First convert the number to base units (" & MetricSuffix(ptype, cbaseno) & "s)-" & vbCrLf
            tempval = tempval + (("1 " & MetricPrefix(ptype, cfactor) & MetricSuffix(ptype, cbaseno) & " = ") & MetricMultiplicationFactor(cfactor)) & (" " & MetricSuffix(1, cbaseno))
            If MetricMultiplicationFactor(cfactor) > 1 Then tempval = (tempval & "s")
            tempval = tempval + (wrap & cvalue & " ") & (MetricPrefix(ptype, cfactor) & MetricSuffix(ptype, cbaseno))
            If cvalue > 1 Then tempval = (tempval & "s")
            tempval = tempval + (" X " & MetricMultiplicationFactor(cfactor))
            ' MetricConvert("") gives the value in base units. Example: 2 kg gives 2 * 1000 / 1 = 2000.
            tempval = tempval + (" = " & MetricConvert("") & " ") & MetricSuffix(ptype, cbaseno)
            If MetricConvert("") > 1 Then tempval = (tempval & "s")
            tempval = tempval + ("" & vbCrLf & "Now convert from the base unit to the conversion unit (")
            tempval = (tempval & MetricPrefix(ptype, loopvar)) + (MetricSuffix(ptype, cbaseno) & "s)-") & vbCrLf

            tempval = tempval + (("1 " & MetricSuffix(ptype, cbaseno)))
            ' The reciprocal of the target multiplier is the number of target units per base unit;
            ' for milli, 1 / 0.001 = 1000.
            tempval = tempval + (" = " & (1 / MetricMultiplicationFactor(loopvar)) & " ") & MetricPrefix(ptype, loopvar) & MetricSuffix(ptype, cbaseno)
            If (1 / MetricMultiplicationFactor(loopvar)) > 1 Then tempval = (tempval & "s")
            tempval = (tempval & vbCrLf)
            tempval = tempval + (MetricConvert("") & " ")
            tempval = (tempval & MetricSuffix(ptype, cbaseno))
            If MetricConvert("") > 1 Then tempval = (tempval & "s")
            tempval = (tempval & (" X " & (1 / MetricMultiplicationFactor(loopvar)) & " = "))

            tempval = tempval + ((1 / MetricMultiplicationFactor(loopvar) * MetricConvert("")) & " ") & MetricPrefix(ptype, loopvar) & MetricSuffix(ptype, cbaseno)
            If (1 / MetricMultiplicationFactor(loopvar) * MetricConvert("")) > 1 Then tempval = (tempval & "s")
            ' Closing summary line that restates the original value against the final result.
            tempval = tempval + (wrap & cvalue & " ") & (MetricPrefix(ptype, cfactor) & MetricSuffix(ptype, cbaseno))
            If cvalue > 1 Then tempval = (tempval & "s")
            tempval = tempval + (" = " & (1 / MetricMultiplicationFactor(loopvar) * MetricConvert("")) & " ") & MetricPrefix(ptype, loopvar) & MetricSuffix(ptype, cbaseno)
            If (1 / MetricMultiplicationFactor(loopvar) * MetricConvert("")) > 1 Then tempval = (tempval & "s")

            'Outer else
        Else
            ' The source is already the base unit, so only the base-to-target step is shown.
            ' Example: 2 g to mg gives 2 X 1000 = 2000 mg.
            tempval = (tempval & ("1 " & MetricPrefix(ptype, 6) & MetricSuffix(ptype, cbaseno)) & (" = " & (1 / MetricMultiplicationFactor(loopvar)) & " ")) & MetricPrefix(ptype, loopvar) & MetricSuffix(ptype, cbaseno)
            If (1 / MetricMultiplicationFactor(loopvar)) > 1 Then tempval = (tempval & "s")
            tempval = (tempval & (wrap & cvalue & " ")) & MetricPrefix(ptype, cfactor) & MetricSuffix(ptype, cbaseno)
            If cvalue > 1 Then tempval = (tempval & "s")
            tempval = tempval + ((" = " & cvalue) + " ") & MetricPrefix(ptype, cfactor) & MetricSuffix(ptype, cbaseno)
            If cvalue > 1 Then tempval = (tempval & "s")
            tempval = tempval + (" X " & (1 / MetricMultiplicationFactor(loopvar)))
            tempval = tempval + (" = " & MetricConvert(fprefix) & " ") & (MetricPrefix(ptype, loopvar) & MetricSuffix(ptype, cbaseno))
            If MetricConvert(fprefix) > 1 Then tempval = (tempval & "s")
        End If


        Return tempval

    End Function

    ''' <summary>
    ''' Explains the conversion as a shift of the decimal point, using the exponent table instead of
    ''' multipliers.
    ''' </summary>
    Function MetricConvertHelp(ByVal fprefix As String) 'returns a string on how to convert from one prefix to another prefix

        Dim loopvar As Integer = 13
        Dim tempval 'determine tpo prefix no
        Try
            Do
                loopvar -= 1
            Loop Until fprefix = MetricPrefix(1, loopvar) Or fprefix = MetricPrefix(2, loopvar) Or fprefix = MetricPrefix(3, loopvar) Or loopvar = 0
            If loopvar = 0 Then
                Return "Error"
            End If
            ' As in MetricConvertHelp1, a zero value or an unchanged prefix short-circuits here.
            If MetricConvert(fprefix) = cvalue Then
                tempval = "No conversion necessary"
                Return tempval
            End If
            tempval = "To convert " & (cvalue & " ") & (MetricPrefix(DCoptions.UnitLength, cfactor) & MetricSuffix(DCoptions.UnitLength, cbaseno))
            If cvalue > 1 Then tempval = (tempval & "s")
            tempval = tempval + " to " & MetricPrefix(DCoptions.UnitLength, loopvar) & (MetricSuffix(DCoptions.UnitLength, cbaseno) & "s :" & vbCrLf & vbCrLf)
            tempval = tempval + "This conversion can be achieved by simply moving the decimal place. Work out how many decimal places to move by subtracting the conversion factor numerators e.g." & vbCrLf
            ' Prints both exponents. Example: kilo to milli prints "1 kg = 10^3 g", "1 mg = 10^-3
            ' g" and "3 - -3 = 6".
            tempval = tempval + (("1 " & MetricPrefix(ptype, cfactor) & MetricSuffix(ptype, cbaseno)) + " = 10^" & MetricFactor(cfactor) & " " & MetricSuffix(ptype, cbaseno) & wrap)
            tempval = tempval + (("1 " & MetricPrefix(ptype, loopvar)) + (MetricSuffix(ptype, cbaseno) & " = 10^" & MetricFactor(loopvar) & " ") & MetricSuffix(ptype, cbaseno) & wrap)
            tempval = tempval + (MetricFactor(cfactor) & " - " & MetricFactor(loopvar)) + (" = " & (MetricFactor(cfactor) - MetricFactor(loopvar)) & wrap)
            Dim places
            ' The shift size ignores direction, which is decided by the sign below.
            places = Math.Abs(MetricFactor(cfactor) - MetricFactor(loopvar))
            tempval = (tempval & "Move the decimal place " & places & " places to the ")
            ' A positive difference means the target unit is smaller, so the number grows and the
            ' point moves right. Milli to kilo gives -3 - 3 = -6, which moves it left 6 places.
            If MetricFactor(cfactor) - MetricFactor(loopvar) > 0 Then
                tempval = (tempval & "right" & vbCrLf)
            Else
                tempval = (tempval & "left" & vbCrLf)
            End If
            tempval = (tempval & (cvalue & " ")) & (MetricPrefix(ptype, cfactor) & MetricSuffix(ptype, cbaseno))
            If cvalue > 1 Then tempval = (tempval & "s")
            ' The value in base units is divided by the target factor. Example: 2 kg to mg gives
            ' 2000 / 0.001 = 2000000.
            tempval = tempval + (" = " & (1 / MetricMultiplicationFactor(loopvar) * MetricConvert("")) & " ")
            tempval = tempval + MetricPrefix(ptype, loopvar)
            tempval = tempval + MetricSuffix(ptype, cbaseno)
            If 1 / MetricMultiplicationFactor(loopvar) * MetricConvert("") > 1 Then tempval = (tempval & "s")
            ' Every successful path returns here; if anything throws, the empty Catch swallows it
            ' and the function falls through, returning Nothing.
            Return tempval
        Catch
        End Try
    End Function


End Class
