' Form that computes a BMI value from a typed weight and height, each with a unit taken from a
' list. Button1 reads the inputs, wraps each in a metricNo labelled "g" or "m", passes both to
' BMI, and shows its value and help text. Any edit to an input or a unit clears those outputs. The
' help area is toggled through the shared DCoptions.ConversionHelpShow setting by resizing the
' form.
Partial Public Class FormConvertBMI

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

	Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

	End Sub

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		' BMI: weight height to give value...
		HelpFlag = 0
		Dim myHeight, myWeight As Double
		Dim myHeightUnit, myWeightUnit As String

		' Assigning Text to a Double converts implicitly, so non-numeric input throws; clearing
		' both boxes then fires their TextChanged handlers, which also blank the answer.
		Try
			myWeightUnit = WeightUnit.Text
			myHeightUnit = HeightUnit.Text
			myWeight = TextBoxWeight.Text
			myHeight = TextBoxHeight.Text
		Catch
			TextBoxWeight.Text = ""
			TextBoxHeight.Text = ""
			Exit Sub
		End Try

		Dim mass As New metricNo(myWeight, myWeightUnit, "g", 1)
		Dim length As metricNo
		Dim calc As BMI
		length = New metricNo(myHeight, myHeightUnit, "m", 1)

		calc = New BMI(mass, length, "person")
		txtAnswer.Text = calc.value
		TextBoxHelp.Text = calc.help
	End Sub

	Private Sub WeightUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeightUnit.SelectedIndexChanged
		keychange()
	End Sub


	Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
		If DCoptions.ConversionHelpShow = True Then
			DCoptions.ConversionHelpShow = False
		Else
			DCoptions.ConversionHelpShow = True
		End If
		showhelpdialog()
	End Sub
	''' <summary>
	''' Switches between the two fixed form heights and button images to match the shared setting;
	''' load and the help button both call this.
	''' </summary>
	Private Sub showhelpdialog()
		If DCoptions.ConversionHelpShow = True Then
			Me.Height = 376
			ButtonHelp.ImageIndex = 1
		Else
			Me.Height = 168
			ButtonHelp.ImageIndex = 0
		End If
	End Sub

	Private Sub FormConvertBMI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		showhelpdialog()
	End Sub

	Private Sub TextBoxWeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxWeight.TextChanged
		keychange()
	End Sub
	Private Sub keychange()
		txtAnswer.Text = ""
		TextBoxHelp.Text = ""
	End Sub

	Private Sub TextBoxHeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxHeight.TextChanged
		keychange()
	End Sub

	Private Sub HeightUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeightUnit.SelectedIndexChanged
		keychange()
	End Sub
End Class
