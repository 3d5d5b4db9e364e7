Public Class BMI
    Public value As Double
    Public help As String
    Public Sub New(ByVal mass As metricNo, ByVal height As metricNo, ByVal subject As String)
    End Sub
End Class

Public Class CalculateTabletDose
    Public value As Double
    Public help As String = ""
    Public help1 As String = ""
    Public Sub New(ByVal required As metricNo, ByVal onHand As metricNo, ByVal drugName As String, ByVal x As String)
    End Sub
End Class

Public Class CalculateFluidDose
    Public value As Double
    Public help As String = ""
    Public help1 As String = ""
    Public Metricvalue As metricNo
    Public Sub New(ByVal required As metricNo, ByVal onHand As metricNo, ByVal volume As metricNo, ByVal drugName As String, ByVal x As String)
    End Sub
End Class

Public Class CalculateDropRate
    Public value As Double
    Public help As String = ""
    Public help1 As String = ""
    Public answerLong As String = ""
    Public Sub New(ByVal volume As metricNo, ByVal hours As Object, ByVal minutes As Object, ByVal dropFactor As Object, ByVal rate As Object, ByVal name As String, ByVal kind As String)
    End Sub
End Class
