Partial Public Class FormCalculateTimeToFinish

    Private help As String
    Private help1 As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        ' Flips the shared help setting, so the choice carries over to other forms that read
        ' DCoptions.
        If DCoptions.ConversionHelpShow = True Then
            DCoptions.ConversionHelpShow = False
        Else
            DCoptions.ConversionHelpShow = True
        End If
        showhelpdialog()
    End Sub

    ''' <summary>
    ''' Sizes the form to the help setting: 176 hides the help box, 384 shows it, and 424 also
    ''' leaves room for the second-method button.
    ''' </summary>
    Private Sub showhelpdialog()
        If DCoptions.ConversionHelpShow = True Then
            'help is on so show the help dialog 
            If ButtonShowAnotherMethod.Visible = True Then
                Me.Height = 424
            Else
                Me.Height = 384
            End If
            ButtonHelp.ImageIndex = 1   ' numeric that corresponds to an image in the imagelist
            ' else change the buttons image back to show help is off 
        Else
            Me.Height = 176
            ButtonHelp.ImageIndex = 0
        End If

    End Sub

    Private Sub FormCalculateTimeToFinish_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applies the saved help setting so the form opens at the matching size.
        showhelpdialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' this is the main calculation being done 
        ' data collection
        ' Clears the last result's explanations; HelpFlag 0 means no result is shown yet.
        HelpFlag = 0
        help = ""
        help1 = ""

        Dim calc As CalculateDropRate
        Dim Dose As Double
        Dim DoseReady As Double
        Dim totalVolume As Double
        Dim rate As Double
        Dim dropFactorValue As Double
        Dim volume, volumeMlsValue As Double
        Dim supplied As metricNo

        ' initialisations 
        volume = 0
        volumeMlsValue = 0
        rate = 0
        dropFactorValue = 0

        Try
            ' Empty boxes count as 0; CDbl throws on text it cannot read, and the Catch handles
            ' that.
            If Not DripRate.Text = "" Then
                rate = CDbl(DripRate.Text)
            End If
            If Not Volumelitres.Text = "" Then
                volume = CDbl(Volumelitres.Text)
            End If
            If Not VolumeMls.Text = "" Then
                volumeMlsValue = CDbl(VolumeMls.Text)
            End If
            If Not DropFactor.Text = "" Then
                dropFactorValue = CDbl(DropFactor.Text)
            End If

            ' initialisations and crude error checking 
            txtAnswer.Text = ""

            ' calculations of the time 
            If volume > 0 Then
                ' a volume has been entered in volume
                totalVolume = volume + (volumeMlsValue / 1000)
                ' Millilitres are folded into litres, e.g. 1 l and 500 ml gives 1.5 l.
                supplied = New metricNo(totalVolume, "", "l", 1)
            Else
                ' just volumeMls was entered 
                totalVolume = (volume * 1000) + volumeMlsValue
                ' With no litres entered, the total stays in millilitres, e.g. 250 ml.
                supplied = New metricNo(totalVolume, "m", "l", 1)
            End If

        Catch
            ' Any conversion failure stops here, before supplied is used.
            txtAnswer.Text = "Error"
            resetform()
            Exit Sub
        End Try

        ' now that I have this data call the main calculations                
        calc = New CalculateDropRate(supplied, Dose, DoseReady, dropFactorValue, rate, "", "")
        txtAnswer.Text = calc.answerLong
        help = calc.help
        help1 = calc.help1
        ' The second-method button steps this between 1 and 2.
        HelpFlag = 1
        TextBoxHelp.Text = calc.help

        If help1 <> "" Then
            ButtonShowAnotherMethod.Visible = True
        Else
            ButtonShowAnotherMethod.Visible = False
        End If
        ' This only enlarges the form; the help button's image is left unchanged.
        If DCoptions.ConversionHelpShow = True Then
            'help is on so show the help dialog 
            If ButtonShowAnotherMethod.Visible = True Then
                Me.Height = 424
            Else
                Me.Height = 384
            End If
        End If

    End Sub
    ''' <summary>
    ''' The drip rate is kept, and the drop factor returns to 10.
    ''' </summary>
    Private Sub resetform()
        DropFactor.Text = ""
        Volumelitres.Text = ""
        VolumeMls.Text = ""
        ' reset these values here
        DropFactor.Text = "10"
    End Sub

    Private Sub ButtonShowAnotherMethod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowAnotherMethod.Click

        ' Alternates the two explanations: 1 shows help, 2 shows help1.
        HelpFlag = HelpFlag + 1
        If HelpFlag > 2 Then
            HelpFlag = 1
        End If
        Select Case (HelpFlag)
            Case 2
                TextBoxHelp.Text = help1
            Case Else
                TextBoxHelp.Text = help
        End Select
    End Sub
End Class
