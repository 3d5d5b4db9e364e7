''' <summary>
''' Each calculator form through its own Calculate button: the worked values, then the empty or
''' unreadable field each form checks (none of these paths shows a MsgBox).
''' </summary>
Public Class CalculatorTests
    <Fact>
    Public Sub TabletDoseGivesTabletsAndClearsOnEmptyField()
        ' The form is shown first because PerformClick raises Click only on a button that can be
        ' selected, and that needs a visible form.
        Dim f As New FormCalculateTabletDose : f.Show()
        ' Both doses are in milligrams, so the answer is 450 / 150 = 3 tablets, and the help text
        ' repeats the required dose as "450 mg".
        f.TextBoxDoseRequired.Text = "450" : f.DoseRequiredUnit.Text = "milli"
        f.TextBoxDoseOnHand.Text = "150" : f.DoseOnHandUnit.Text = "milli"
        f.Button1.PerformClick()
        Assert.Equal("3", f.txtAnswer.Text)
        Assert.Contains("450 mg", f.TextBoxHelp.Text)
        Assert.True(f.ButtonShowAnotherMethod.Visible)
        f.TextBoxDoseOnHand.Text = ""
        ' An edit drops the old calculation's second method along with its answer.
        Assert.False(f.ButtonShowAnotherMethod.Visible)
        ' With an input empty, the click shows no message box. It empties the inputs, even the
        ' untouched dose required, and the answer.
        f.Button1.PerformClick()
        Assert.Equal("", f.TextBoxDoseRequired.Text)
        Assert.Equal("", f.txtAnswer.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub FluidDoseConvertsMixedUnitsAndClearsOnEmptyField()
        Dim f As New FormCalculateFluidDose : f.Show()
        ' An empty unit box stands for the bare gram, so 1 g becomes 1000 mg before the division:
        ' 1000 / 500 × 5 ml = 10 millilitre.
        f.TextBoxDoseRequired.Text = "1" : f.DoseRequiredUnit.Text = ""
        f.TextBoxDoseOnHand.Text = "500" : f.DoseOnHandUnit.Text = "milli"
        f.TextBoxVolumeOnHand.Text = "5" : f.DoseOnHandVolumeUnit.Text = "milli"
        f.Button1.PerformClick()
        Assert.Equal("10 millilitre", f.txtAnswer.Text)
        Assert.Contains("1 g = 1000 mg", f.TextBoxHelp.Text)
        ' Every prefix offered by the three unit lists must be one that metricNo takes with the
        ' base "g". The unit text is the failure message, so a bad entry names itself.
        For Each c As ComboBox In New ComboBox() {f.DoseRequiredUnit, f.DoseOnHandUnit, f.DoseOnHandVolumeUnit}
            For Each unit As String In c.Items
                Assert.False(New metricNo(1, unit, "g", 1).errorValue, unit)
            Next
        Next
        f.TextBoxVolumeOnHand.Text = ""
        f.Button1.PerformClick()
        Assert.Equal("", f.TextBoxDoseRequired.Text)
        Assert.Equal("", f.txtAnswer.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub DropRateRoundsHalfADropUpAndErrorWithoutTime()
        Dim f As New FormCalculateDropRate : f.Show()
        ' 3 hours 20 minutes is 200 minutes, so 425 ml × 20 drops per ml / 200 = 42.5. The help
        ' shows 42.5 and the answer rounds it up to 43.
        f.VolumeMls.Text = "425" : f.TimeHours.Text = "3" : f.TimeMinutes.Text = "20" : f.DropFactor.Text = "20"
        f.Button1.PerformClick()
        Assert.Equal("43 drops per minute", f.txtAnswer.Text)
        Assert.Contains("42.5", f.TextBoxHelp.Text)
        ' Unlike the dose forms, a missing time shows "Error" in the answer instead of clearing
        ' the inputs. An unreadable hour does the same.
        f.TimeHours.Text = "" : f.TimeMinutes.Text = ""
        f.Button1.PerformClick()
        Assert.Equal("Error", f.txtAnswer.Text)
        f.TimeHours.Text = "x"
        f.Button1.PerformClick()
        Assert.Equal("Error", f.txtAnswer.Text)
        ' After these error clicks the drop factor reads 10, not the 20 typed earlier.
        Assert.Equal("10", f.DropFactor.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub TimeToFinishGivesDurationAndErrorWithoutRate()
        Dim f As New FormCalculateTimeToFinish : f.Show()
        ' 500 ml × 20 drops per ml = 10000 drops. At 20 drops a minute that is 500 minutes, shown
        ' as 8 hours and 20 minutes.
        f.VolumeMls.Text = "500" : f.DripRate.Text = "20" : f.DropFactor.Text = "20"
        f.Button1.PerformClick()
        Assert.Equal("8 hours and 20 minutes", f.txtAnswer.Text)
        Assert.Contains("500 X 20", f.TextBoxHelp.Text)
        Assert.True(f.ButtonShowAnotherMethod.Visible)
        f.DripRate.Text = ""
        f.Button1.PerformClick()
        Assert.Equal("Error", f.txtAnswer.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub BMIGivesOneDecimalAndClearsOnEmptyField()
        Dim f As New FormConvertBMI : f.Show()
        ' 175 cm becomes 1.75 m first, then 70 / (1.75 × 1.75) = 70 / 3.0625 ≈ 22.857, shown to
        ' one decimal as 22.9.
        f.TextBoxWeight.Text = "70" : f.WeightUnit.Text = "kilo"
        f.TextBoxHeight.Text = "175" : f.HeightUnit.Text = "centi"
        f.Button1.PerformClick()
        Assert.Equal("22.9", f.txtAnswer.Text)
        Assert.Contains("175 cm = 1.75 m", f.TextBoxHelp.Text)
        f.TextBoxHeight.Text = ""
        f.Button1.PerformClick()
        Assert.Equal("", f.TextBoxWeight.Text)
        Assert.Equal("", f.txtAnswer.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub MetricConvertsAndShowsErrorOnEmptyNumber()
        ' The option is set before the form is built, and with it the answer spells units out in
        ' full, such as milligram.
        DCoptions.UnitLength = 1
        Dim f As New FormConvertMetric : f.Show()
        ' The unit "-" leaves the number in plain grams, so 1.5 g × 1000 = 1500 milligram.
        f.TextBoxConvertNumber.Text = "1.5" : f.ComboBoxConvertUnit.Text = "-"
        f.ComboBoxConvertBase.Text = "gram" : f.ComboBoxConvertTo.Text = "milli"
        f.Button1.PerformClick()
        Assert.Equal("1.5 gram = 1500 milligram", f.txtAnswer.Text)
        Assert.True(f.Button2.Visible)
        ' The step-by-step page multiplies by the milligrams in a gram.
        f.Button2.PerformClick()
        Assert.Contains("1 gram = 1000 milligrams", f.TextBoxHelp.Text)
        Assert.Contains(" X 1000 = 1500 milligrams", f.TextBoxHelp.Text)
        ' An empty number puts "Error" in the help box, not in the answer, and hides the
        ' step-by-step button.
        f.TextBoxConvertNumber.Text = ""
        f.Button1.PerformClick()
        Assert.Equal("Error", f.TextBoxHelp.Text)
        Assert.False(f.Button2.Visible)
        f.Close()
    End Sub
End Class
