''' <summary>
''' Body mass index = weight in kilograms / (height in metres)², rounded to 1 decimal place.
''' </summary>
Public Class BMI
    Public value As Double
    Public help As String
    Public Sub New(ByVal mass As metricNo, ByVal height As metricNo, ByVal subject As String)
        Dim kg As Double = mass.MetricConvert("k")
        Dim m As Double = height.MetricConvert("")
        value = System.Math.Round(kg / (m * m), 1, MidpointRounding.AwayFromZero)

        help = "Body mass index = weight (kg) / (height (m) X height (m))" & vbCrLf & vbCrLf
        ' Weights in grams and heights in centimetres are first put into kilograms and metres.
        help = help & "Weight = " & mass.shortValue
        If mass.prefixno <> 3 Then help = help & " = " & kg & " kg"
        help = help & vbCrLf & "Height = " & height.shortValue
        If height.prefixno <> 6 Then help = help & " = " & m & " m"
        help = help & vbCrLf & vbCrLf
        last = 0
        help = help & leadspace(CStr(kg), m & " X " & m, CStr(value), True, False)
    End Sub
End Class

''' <summary>
''' Tablets = dose required (in the on-hand unit) / dose on hand, rounded to 2 decimal places.
''' </summary>
Public Class CalculateTabletDose
    Public value As Double
    Public help As String = ""
    Public help1 As String = ""
    Public Sub New(ByVal required As metricNo, ByVal onHand As metricNo, ByVal drugName As String, ByVal x As String)
        Dim req As New metricNo(required.MetricConvert(onHand.prefix), onHand.prefix, onHand.suffix, 1)
        value = System.Math.Round(req.value / onHand.value, 2, MidpointRounding.AwayFromZero)

        If required.prefixno <> onHand.prefixno Then
            help = "First convert the dose required to the unit of the dose on hand:" & vbCrLf & required.shortValue & " = " & req.shortValue & vbCrLf & vbCrLf
        End If
        last = 0
        help = help & "Number to give =" & vbCrLf & leadspace("Dose required", "Dose on hand", "", False, False) & vbCrLf
        help = help & leadspace(req.shortValue, onHand.shortValue, CStr(value), True, False)

        ' The second method works by proportion from one tablet.
        help1 = "1 tablet contains " & onHand.shortValue & vbCrLf
        help1 = help1 & "So " & req.shortValue & " is contained in " & req.value & " / " & onHand.value & " = " & value & " tablets"
    End Sub
End Class

''' <summary>
''' Volume = dose required (in the on-hand unit) / dose on hand X volume on hand, in the volume's
''' unit, rounded to 2 decimal places.
''' </summary>
Public Class CalculateFluidDose
    Public value As Double
    Public help As String = ""
    Public help1 As String = ""
    Public Metricvalue As metricNo
    Public Sub New(ByVal required As metricNo, ByVal onHand As metricNo, ByVal volume As metricNo, ByVal drugName As String, ByVal x As String)
        Dim req As New metricNo(required.MetricConvert(onHand.prefix), onHand.prefix, onHand.suffix, 1)
        value = System.Math.Round(req.value / onHand.value * volume.value, 2, MidpointRounding.AwayFromZero)
        Metricvalue = New metricNo(value, volume.prefix, "l", 1)

        If required.prefixno <> onHand.prefixno Then
            help = "First convert the dose required to the unit of the dose on hand:" & vbCrLf & required.shortValue & " = " & req.shortValue & vbCrLf & vbCrLf
        End If
        last = 0
        help = help & "Volume =" & vbCrLf & leadspace2("Dose required", "Dose on hand", "Volume", "1", "X", "", False, False) & vbCrLf
        help = help & leadspace2(req.shortValue, onHand.shortValue, volume.shortValue, "1", "X", Metricvalue.shortValue, True, False)

        ' The second method finds the volume holding one unit of the drug first.
        help1 = onHand.shortValue & " is contained in " & volume.shortValue & vbCrLf
        help1 = help1 & New metricNo(1, onHand.prefix, onHand.suffix, 1).shortValue & " is contained in " & volume.value & " / " & onHand.value & " = " & New metricNo(System.Math.Round(volume.value / onHand.value, 4), volume.prefix, "l", 1).shortValue & vbCrLf
        help1 = help1 & req.shortValue & " is contained in " & req.value & " X " & volume.value & " / " & onHand.value & " = " & Metricvalue.shortValue
    End Sub
End Class

''' <summary>
''' With rate = 0: drops per minute = volume (ml) X drop factor / time (minutes), rounded to whole
''' drops. With rate > 0: time to finish = volume (ml) X drop factor / rate, in whole minutes.
''' </summary>
Public Class CalculateDropRate
    Public value As Double
    Public help As String = ""
    Public help1 As String = ""
    Public answerLong As String = ""
    Public Sub New(ByVal volume As metricNo, ByVal hours As Object, ByVal minutes As Object, ByVal dropFactor As Object, ByVal rate As Object, ByVal name As String, ByVal kind As String)
        Dim ml As Double = volume.MetricConvert("m")
        Dim drops As Double = ml * dropFactor
        Dim total As Double
        last = 0
        If rate > 0 Then
            value = System.Math.Round(drops / rate, MidpointRounding.AwayFromZero)
            answerLong = New timeinterval(0, value).longstring
            help = "Time (minutes) =" & vbCrLf & leadspace("Volume (ml) X Drop factor", "Drops per minute", "", False, False) & vbCrLf
            help = help & leadspace(ml & " X " & dropFactor, CStr(rate), System.Math.Round(drops / rate, 2) & " minutes = " & answerLong, True, False)
            help1 = "Total drops = " & ml & " X " & dropFactor & " = " & drops & vbCrLf
            help1 = help1 & "Minutes = " & drops & " / " & rate & " = " & System.Math.Round(drops / rate, 2) & " minutes = " & answerLong
        Else
            total = hours * 60 + minutes
            ' Blank time fields reach here as 0: there is no rate to give.
            If total = 0 Then
                answerLong = "Error"
                Exit Sub
            End If
            value = System.Math.Round(drops / total, MidpointRounding.AwayFromZero)
            answerLong = value & " drops per minute"
            help = "Drops per minute =" & vbCrLf & leadspace("Volume (ml) X Drop factor", "Time (minutes)", "", False, False) & vbCrLf
            help = help & leadspace(ml & " X " & dropFactor, CStr(total), System.Math.Round(drops / total, 2) & " = " & answerLong, True, False)
            help1 = "Millilitres per hour = " & ml & " / " & System.Math.Round(total / 60, 2) & " = " & System.Math.Round(ml * 60 / total, 2) & vbCrLf & vbCrLf
            help1 = help1 & "Drops per minute =" & vbCrLf & leadspace("Millilitres per hour X Drop factor", "60", "", False, False) & vbCrLf
            help1 = help1 & leadspace(System.Math.Round(ml * 60 / total, 2) & " X " & dropFactor, "60", System.Math.Round(drops / total, 2) & " = " & answerLong, True, False)
        End If
    End Sub
End Class
