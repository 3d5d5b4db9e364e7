Option Explicit On 
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Math


Module Formatting_module
    Public last As Integer
    Public last1 As Integer


    ''' <summary>
    ''' Builds one stacked fraction: the numerator centred, a dash line with RtHandEquals after it,
    ''' then the denominator centred. Shared width is kept in the module-level last, so consecutive
    ''' calls can line up.
    ''' </summary>
    Public Function leadspace(ByVal string1, ByVal string2, ByVal RtHandEquals, ByVal equals, ByVal lasttrue) As String
        'Invalid Ovalues must be both strings
        '3 will give the screen output 
        'last must be set outside the function so if will equal 4 okay.
        Dim length As Integer, startc As Integer
        Dim numerator As String
        Dim leftline As String, denominator As String = ""


        'now set rths class
        numerator = string1
        denominator = string2
        'set if necessary

        'set the length
        'always make the rth = " = as"
        If RtHandEquals = "" Then
            ' With no result, the dash line just ends; otherwise the result sits on the middle row
            ' after " = ".
            RtHandEquals = vbCrLf
        Else
            RtHandEquals = " = " & RtHandEquals & vbCrLf
        End If
        ' This compares strings, not numbers, so an empty string2 (or "0") takes the single-line
        ' text branch below.
        If denominator > "0" Then  '
            'rths are numbers just use per RtsClass amount.

            If Len(numerator) > Len(denominator) Then
                ' Two extra characters give one space each side, e.g. "500" over "8" gives a width
                ' of 5, with the "500" indented 1 and the "8" indented 2.
                length = Len(numerator) + 2
            Else
                length = Len(denominator) + 2
            End If

            'use the longest option of last of new length ie last line length.
            'but only for last if lasttrue is not true. If it is used always make the last line length.
            If last > length And lasttrue = True Then
                length = last
            End If

            ' Stored even when not widened, so the next call compares against this line.
            last = length
            'now if denominator is too long it will just be beyond the reset line.
            startc = Int((length - Len(numerator)) / 2)

            leftline &= DCoptions.FHelpCalculationGutter & StrDup(startc, " ") & numerator & ControlChars.NewLine
            ' " =" takes the place of the first two gutter characters, so the dash line stays
            ' aligned with the rows above and below; padding is added only when the gutter is
            ' longer than two.
            If equals = True Then
                leftline &= " ="
                If Len(DCoptions.FHelpCalculationGutter) - 2 > 0 Then
                    leftline &= StrDup(Len(DCoptions.FHelpCalculationGutter) - 2, " ")
                End If
            Else
                leftline &= DCoptions.FHelpCalculationGutter
            End If
            'rths are done by fomr class.
            leftline += StrDup(length, "-") & RtHandEquals

            'do the rth line centring the string within the length by fiding its length etc.
            startc = Int((length - Len(denominator)) / 2)
            leftline &= DCoptions.FHelpCalculationGutter & StrDup(startc, " ") & denominator & ControlChars.NewLine

        Else 'just add a new line ending as text item added.
            '28/12/07

            If equals = True Then
                leftline &= " ="
                If Len(DCoptions.FHelpCalculationGutter) - 2 > 0 Then
                    leftline &= StrDup(Len(DCoptions.FHelpCalculationGutter) - 2, " ")
                End If
            Else
                leftline &= DCoptions.FHelpCalculationGutter
            End If
            leftline = leftline & numerator & ControlChars.NewLine  'don't need an = sign or a paragraph marker for text.
        End If

        Return leftline

    End Function

    ''' <summary>
    ''' Lays out two fractions side by side with string5 between them on the dash line; the widths
    ''' are saved in last and last1.
    ''' </summary>
    Public Function leadspace2(ByVal string1, ByVal string2, ByVal string3, ByVal string4, ByVal string5, ByVal RtHandEquals, ByVal equals, ByVal lasttrue) As String
        'Invalid Ovalues must be both strings
        '3 will give the screen output 
        'last must be set outside the function so if will equal 4 okay.
        Dim length1 As Integer, length2 As Integer, length4 As Integer, startc As Integer
        Dim numerator1 As String, denominator1 As String, operatorlength As Integer
        Dim leftline1 As String, numerator2 As String, denominator2 As String


        'now set rths class
        numerator1 = string1
        denominator1 = string2
        numerator2 = string3
        denominator2 = string4

        'get the length
        operatorlength = Len(string5)

        'always make the rth = " = as"
        If RtHandEquals = "" Then
            RtHandEquals = vbCrLf
        Else
            RtHandEquals = " = " & RtHandEquals & vbCrLf
        End If
        'set if necessary

        'set the length

        If Len(numerator1) > Len(denominator1) Then
            length1 = Len(numerator1) + 2
        Else
            length1 = Len(denominator1) + 2
        End If
        If Len(numerator2) > Len(denominator2) Then
            length2 = Len(numerator2) + 2
        Else
            length2 = Len(denominator2) + 2
        End If

        'use the longest option of last of new length ie last line length.
        'but only for last if lasttrue is not true. If it is used always make the last line length.
        If last > length1 And lasttrue = True Then
            length1 = last
        End If
        If last1 > length2 And lasttrue = True Then
            length2 = last1

        End If

        last = length1
        last1 = length2

        'now if numerator2 is too long it will just be beyond the reset line.


        'length goes only to the length +startline space + length of string5
        'this centralises everything properly.
        length4 = Len(DCoptions.FHelpCalculationGutter) + length1 + operatorlength + 2

        'the string will start with the leftline and 5 spaces.
        'then pad out the top half line with spaces.
        'space the 1st part.
        startc = Int((length1 - Len(numerator1)) / 2)
        leftline1 = DCoptions.FHelpCalculationGutter & StrDup(startc, " ") & numerator1
        ' Pads the top row out to the column where the second fraction starts: gutter + length1 +
        ' Len(string5) + 2 for the spaces around string5. The count is never negative, because the
        ' centred text fits within length1.
        leftline1 &= StrDup(length4 - Len(leftline1), " ")
        'then space the 2nd part and end it.
        startc = Int((length2 - Len(numerator2)) / 2)

        leftline1 &= StrDup(startc, " ") & numerator2 & ControlChars.NewLine

        If equals = True Then
            leftline1 &= " ="
            If Len(DCoptions.FHelpCalculationGutter) - 2 > 0 Then
                leftline1 &= StrDup(Len(DCoptions.FHelpCalculationGutter) - 2, " ")
            End If
        Else
            leftline1 &= DCoptions.FHelpCalculationGutter
        End If


        'rths are done by form class.
        leftline1 += StrDup(length1, "-") & " " & string5 & " " & StrDup(length2, "-") & RtHandEquals


        'do the rth line centring the string within the length by fiding its length etc.
        startc = Int((length1 - Len(denominator1)) / 2)
        leftline1 &= DCoptions.FHelpCalculationGutter & StrDup(startc, " ") & denominator1

        ' The bottom row is padded to the same column so the second denominator sits under its
        ' dash line.
        leftline1 &= StrDup(length4 - Len(DCoptions.FHelpCalculationGutter & StrDup(startc, " ") & denominator1), " ")

        'then space the 2nd part and end it.
        startc = Int((length2 - Len(denominator2)) / 2)

        leftline1 &= StrDup(startc, " ") & denominator2 & ControlChars.NewLine


        Return leftline1

    End Function


    ''' <summary>
    ''' The array is treated as 1-based and element 0 is left alone. It is shuffled in place by
    ''' drawing without replacement.
    ''' </summary>
    Public Sub RandomiseMultiChoice(ByVal a As Array)
        Dim size As Object
        size = UBound(a) ' number of lines in array

        Randomize()
        Dim n As Integer = size ' number of numbers remaining
        Dim i As Integer, j As Integer, k As Integer, xj As Integer
        Dim remaining(UBound(a)) As String, answers(UBound(a)) As String


        For i = 1 To size
            remaining(i) = i
        Next i

        For i = 1 To size
            'New seed is result of most recent random command
            Randomize()
            'Generate a uniformly distributed random number
            '(New) between (inclusive) 1 and N, where N is number remaining!!!
            j = Int(Rnd() * n) + 1
            ' For example, with 4 entries and j = 2, a(2) goes first and remaining becomes 1, 3,
            ' 4.
            answers(i) = a(remaining(j))
            For k = j To n - 1
                remaining(k) = remaining(k + 1)
            Next k
            ' because n is decreaseing
            n = n - 1
            ' Shrinking keeps the next draw within the n indices still unused.
            ReDim Preserve remaining(n)
        Next i

        ' Copied back only at the end, because a is read through remaining during the draw.
        For i = 1 To size
            a(i) = answers(i)
        Next
    End Sub
End Module

Public Class FormCalculateDropRate
    Inherits System.Windows.Forms.Form

    Private help As String
    Private help1 As String

    Public Sub New()
        MyBase.New()


        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The setting is toggled in DCoptions, not on the form.
    ''' </summary>
    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        If DCoptions.ConversionHelpShow = True Then
            DCoptions.ConversionHelpShow = False
        Else
            DCoptions.ConversionHelpShow = True
        End If
        Call showhelpdialog()
    End Sub

    Private Sub showhelpdialog()
        If DCoptions.ConversionHelpShow = True Then
            If ButtonShowAnotherMethod.Visible = True Then
                ' 424 fits the help box and the second-method button, 384 fits the help box only,
                ' and 176 hides the help.
                Me.Height = 424
            Else
                Me.Height = 384
            End If
            ButtonHelp.ImageIndex = 1
        Else
            Me.Height = 176
            ButtonHelp.ImageIndex = 0
        End If
    End Sub

    Private Sub FormCalculateDropRate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call showhelpdialog()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim minutes As Double = 0
        Dim hours As Double = 0
        Dim inVol As Double = 0
        Dim inVolMls As Double = 0
        Dim dropFactorValue As Double = 0
        Dim AllCalcMin As Double, inVolLitres As Double, InVolMetric As metricNo
        Dim volResult As CalculateDropRate
        ' Reset first, so a failed parse leaves no method selected.
        HelpFlag = 0

        help = ""
        help1 = ""

        Try
            ' Empty fields stay 0. Non-numeric text makes CDbl throw into the Catch.
            If TimeMinutes.Text <> "" Then minutes = CDbl(TimeMinutes.Text)
            If TimeHours.Text <> "" Then hours = CDbl(TimeHours.Text)
            If Volumelitres.Text <> "" Then inVol = CDbl(Volumelitres.Text)
            If VolumeMls.Text <> "" Then inVolMls = CDbl(VolumeMls.Text)
            If DropFactor.Text <> "" Then dropFactorValue = CDbl(DropFactor.Text)

            txtAnswer.Text = ""
            'drop factor fetails the number of drops a miniun ml

            AllCalcMin = (hours * 60) + minutes

            If inVol > 0 Then
                ' With litres entered, everything is in litres, e.g. 1 l and 500 ml gives 1.5 l.
                inVolLitres = inVol + (inVolMls / 1000)
                InVolMetric = New metricNo(inVolLitres, "", "l", 1)
            Else ' litres presented here. metricConversions makes them metres and back again on ly real complication

                ' With no litres, the value holds millilitres, and the metric prefix is "m".
                inVolLitres = (inVol * 1000) + inVolMls
                InVolMetric = New metricNo(inVolLitres, "m", "l", 1)
            End If
        Catch
            txtAnswer.Text = "Error"
            ' Clears all inputs and puts the drop factor back to 10.
            resetform()
            Exit Sub
        End Try

        'convserions dealt with


        volResult = New CalculateDropRate(InVolMetric, hours, minutes, dropFactorValue, 0, "", "")

        'and create a calculateVolume from it so answer is answerlong
        txtAnswer.Text = volResult.answerLong

        help = volResult.help
        help1 = volResult.help1
        HelpFlag = 1
        TextBoxHelp.Text = volResult.help

        ' Only shown when a second method was produced.
        If help1 <> "" Then
            ButtonShowAnotherMethod.Visible = True
        Else
            ButtonShowAnotherMethod.Visible = False
        End If

        ' Recalculated because the button's visibility may have changed.
        If DCoptions.ConversionHelpShow = True Then
            If ButtonShowAnotherMethod.Visible = True Then
                Me.Height = 424
            Else
                Me.Height = 384
            End If
        End If

    End Sub
    Private Sub resetform()

        TimeMinutes.Text = ""
        TimeHours.Text = ""
        Volumelitres.Text = ""
        VolumeMls.Text = ""
        DropFactor.Text = "10"
    End Sub

    Private Sub ButtonShowAnotherMethod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowAnotherMethod.Click
        HelpFlag += 1

        ' Cycles 1, 2, 1: 2 shows help1, and anything else shows help.
        If HelpFlag > 2 Then HelpFlag = 1

        Select Case HelpFlag
            Case 2

                TextBoxHelp.Text = help1

            Case Else
                TextBoxHelp.Text = help

        End Select
    End Sub

End Class
