' Form that turns a required dose, a dose on hand and the volume holding that dose, each with a
' unit, into the answer computed by CalculateFluidDose. Any edit to an input clears the previous
' answer and help text. Button1 parses the inputs, shows the answer and stores up to two
' explanation texts. The form's height follows DCoptions.ConversionHelpShow and whether a second
' explanation exists.
Option Strict Off
Option Explicit On
Public Class FormCalculateFluidDose
    Inherits System.Windows.Forms.Form
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Explanation texts from the last calculation; ButtonShowAnotherMethod_Click switches between
    ''' them.
    ''' </summary>
    Dim help1, help As String
    ''' <summary>
    ''' When help is shown, the form is 448 high if the second-method button is visible and 408 if
    ''' not. When help is hidden, it collapses to 192 and the help button's image switches to match.
    ''' </summary>
    Private Sub showhelpdialog()
        If DCoptions.ConversionHelpShow = True Then
            If ButtonShowAnotherMethod.Visible = True Then
                Me.Height = 448
            Else
                Me.Height = 408
            End If

            ButtonHelp.ImageIndex = 1

        Else

            Me.Height = 192
            ButtonHelp.ImageIndex = 0

        End If

    End Sub
    ''' <summary>
    ''' The toggled setting lives on DCoptions, not on the form, so it carries over to later uses of
    ''' the form.
    ''' </summary>
    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        If DCoptions.ConversionHelpShow = True Then
            DCoptions.ConversionHelpShow = False
        Else
            DCoptions.ConversionHelpShow = True
        End If
        showhelpdialog()
    End Sub

    Private Sub FormCalculateFluidDose_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        showhelpdialog()
    End Sub

    Private Sub TextBoxDoseRequired_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDoseRequired.TextChanged
        keychange()
    End Sub
    ''' <summary>
    ''' Hiding the second-method button before calling showhelpdialog makes an open help panel
    ''' shrink from 448 to 408.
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

    Private Sub TextBoxVolumeOnHand_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxVolumeOnHand.TextChanged
        keychange()
    End Sub

    Private Sub DoseOnHandVolumeUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoseOnHandVolumeUnit.SelectedIndexChanged
        keychange()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        HelpFlag = 0
        help = ""
        help1 = ""


        Dim DrugDoseRequired As metricNo
        Dim drugdoseonhand As metricNo
        Dim drugvolumeonhand As metricNo
        Dim doseRequiredUnitText As String
        Dim doseOnHandUnitText As String
        Dim volumeOnHandUnit As String
        Dim DoseRequired As Double
        Dim DoseOnHand As Double
        Dim VolumeOnHand As Double
        Dim d As CalculateFluidDose

        ' If any of the three numbers fails CDbl (for example an empty box or "abc"), all three
        ' boxes are cleared and nothing is computed. Clearing them raises TextChanged, which also
        ' runs keychange.
        Try
            doseRequiredUnitText = DoseRequiredUnit.Text
            doseOnHandUnitText = DoseOnHandUnit.Text
            VolumeOnHand = CDbl(TextBoxVolumeOnHand.Text)
            DoseRequired = CDbl(TextBoxDoseRequired.Text)
            DoseOnHand = CDbl(TextBoxDoseOnHand.Text)
            volumeOnHandUnit = DoseOnHandVolumeUnit.Text

        Catch
            TextBoxDoseRequired.Text = ""
            TextBoxDoseOnHand.Text = ""
            TextBoxVolumeOnHand.Text = ""
            Exit Sub
        End Try
        ' Both doses are built with "g" and the volume with "l" as the second argument.
        DrugDoseRequired = New metricNo(DoseRequired, doseRequiredUnitText, "g", 1)

        drugdoseonhand = New metricNo(DoseOnHand, doseOnHandUnitText, "g", 1)

        drugvolumeonhand = New metricNo(VolumeOnHand, volumeOnHandUnit, "l", 1)

        d = New CalculateFluidDose(DrugDoseRequired, drugdoseonhand, drugvolumeonhand, "", "")

        txtAnswer.Text = d.Metricvalue.longValue

        help = d.help
        help1 = d.help1
        ' The second-method button is offered only when the calculation produced a second
        ' explanation.
        If help1 <> "" Then
            ButtonShowAnotherMethod.Visible = True
        Else
            ButtonShowAnotherMethod.Visible = False
        End If
        TextBoxHelp.Text = help
        ' Height changes only while help is shown. Otherwise it stays at the collapsed 192.
        If DCoptions.ConversionHelpShow = True Then
            If ButtonShowAnotherMethod.Visible = True Then
                Me.Height = 448
            Else
                Me.Height = 408
            End If
        End If
        HelpFlag = 1


    End Sub

    Private Sub ButtonShowAnotherMethod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonShowAnotherMethod.Click
        ' HelpFlag cycles 1, 2, 1. From 1 it becomes 2 and shows help1. From 2 it becomes 3, wraps
        ' to 1 and shows help.
        HelpFlag = HelpFlag + 1
        If HelpFlag > 2 Then HelpFlag = 1
        Select Case HelpFlag
            Case 2
                TextBoxHelp.Text = help1
            Case Else
                TextBoxHelp.Text = help
        End Select


    End Sub
End Class
