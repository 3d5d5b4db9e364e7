''' <summary>
''' Windows form that takes a required dose and an on-hand dose, each with a unit, wraps them as
''' metricNo values and passes them to CalculateTabletDose, then shows the result and its
''' explanation text. The help panel's visibility comes from the shared DCoptions.ConversionHelpShow
''' flag, and the form height is set to show or hide it. Editing any input clears the previous
''' answer and help. HelpFlag lets the user switch between up to two explanations.
''' </summary>
Public Class FormCalculateTabletDose

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region
    ''' <summary>
    ''' Holds the two explanations from the last calculation. Button1_Click empties both before
    ''' parsing.
    ''' </summary>
    Dim help As String
    Dim help1 As String
    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click

        If DCoptions.ConversionHelpShow = True Then
            DCoptions.ConversionHelpShow = False
        Else
            DCoptions.ConversionHelpShow = True
        End If
        showhelpdialog()

    End Sub
    ''' <summary>
    ''' Sets the height to 424 when the second-method button is shown and 384 when it is not,
    ''' leaving room for it. Height 176 collapses the help panel. ImageIndex shows the current state
    ''' on the button.
    ''' </summary>
    Private Sub showhelpdialog()
        If DCoptions.ConversionHelpShow = True Then
            If ButtonShowAnotherMethod.Visible = True Then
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
    Private Sub FormCalculateTabletDose_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        showhelpdialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' HelpFlag stays 0 while calculating and becomes 1 at the end, so the first toggle shows
        ' help1.
        HelpFlag = 0
        help = ""
        help1 = ""

        Dim requiredUnit As String
        Dim onHandUnit As String

        Dim onHandAmount As Double
        Dim requiredAmount As Double
        Try
            requiredUnit = DoseRequiredUnit.Text
            onHandUnit = DoseOnHandUnit.Text
            requiredAmount = CDbl(TextBoxDoseRequired.Text)
            onHandAmount = CDbl(TextBoxDoseOnHand.Text)
        Catch
            TextBoxDoseRequired.Text = ""
            TextBoxDoseOnHand.Text = ""
            Return
        End Try


        Dim dose_required As metricNo
        dose_required = New metricNo(requiredAmount, requiredUnit, "g", 1)
        Dim dose_on_hand As New metricNo(onHandAmount, onHandUnit, "g", 1)

        Dim c As CalculateTabletDose
        c = New CalculateTabletDose(dose_required, dose_on_hand, "", "")
        txtAnswer.Text = CStr(c.value)


        help = c.help
        help1 = c.help1
        If help1 <> "" Then
            ButtonShowAnotherMethod.Visible = True
        Else
            ButtonShowAnotherMethod.Visible = False
        End If
        TextBoxHelp.Text = help

        ' Grows the form only while help is shown. Otherwise the collapsed height is kept.
        If DCoptions.ConversionHelpShow = True Then
            If ButtonShowAnotherMethod.Visible = True Then
                Me.Height = 424
            Else
                Me.Height = 384
            End If
        End If


        HelpFlag = 1
    End Sub

    Private Sub ButtonShowAnotherMethod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowAnotherMethod.Click

        ' Cycles 1→2→1. At 1 it moves to 2 and shows help1. At 2 it moves to 3, wraps to 1 and
        ' shows help.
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


    Private Sub TextBoxDoseRequired_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDoseRequired.TextChanged
        keychange()
    End Sub
    ''' <summary>
    ''' Shared by all four input handlers, so an old answer never sits beside edited inputs. It
    ''' hides the second-method button first, so showhelpdialog picks 384 rather than 424.
    ''' </summary>
    Private Sub keychange()
        ButtonShowAnotherMethod.Visible = False
        TextBoxHelp.Text = ""
        txtAnswer.Text = ""
        showhelpdialog()
    End Sub


    Private Sub DoseRequiredUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoseRequiredUnit.SelectedIndexChanged
        keychange()
    End Sub

    Private Sub TextBoxDoseOnHand_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDoseOnHand.TextChanged
        keychange()
    End Sub

    Private Sub DoseOnHandUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoseOnHandUnit.SelectedIndexChanged
        keychange()
    End Sub
End Class
