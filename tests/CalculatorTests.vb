Public Class CalculatorTests
    <Fact>
    Public Sub ClassesGiveTheWorkedAnswers()
        Dim t As New CalculateTabletDose(New metricNo(450, "m", "g", 1), New metricNo(150, "m", "g", 1), "", "")
        Assert.Equal(3, t.value)
        Dim t2 As New CalculateTabletDose(New metricNo(1, "", "g", 1), New metricNo(500, "m", "g", 1), "", "")
        Assert.Equal(2, t2.value)
        Dim f As New CalculateFluidDose(New metricNo(1, "", "g", 1), New metricNo(500, "m", "g", 1), New metricNo(5, "m", "l", 1), "", "")
        Assert.Equal(10, f.value)
        Assert.Equal("10 millilitre", f.Metricvalue.longValue)
        Dim d As New CalculateDropRate(New metricNo(500, "m", "l", 1), 4, 0, 20, 0, "", "")
        Assert.Equal(42, d.value)
        Assert.Equal("42 drops per minute", d.answerLong)
        Dim d2 As New CalculateDropRate(New metricNo(1, "", "l", 1), 0, 500, 20, 0, "", "")
        Assert.Equal(40, d2.value)
        Dim tt As New CalculateDropRate(New metricNo(500, "m", "l", 1), 0, 0, 20, 20, "", "")
        Assert.Equal(500, tt.value)
        Assert.Equal("8 hours and 20 minutes", tt.answerLong)
        Dim b As New BMI(New metricNo(70000, "", "g", 1), New metricNo(175, "c", "m", 1), "person")
        Assert.Equal(22.9, b.value)
    End Sub
End Class
