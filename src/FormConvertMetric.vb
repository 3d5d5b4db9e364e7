''' <summary>
''' Converts a typed amount between units through metricNo and shows the answer with two alternate
''' help texts, sizing the form to show or hide the help area. Button1 computes the answer, stores
''' both help texts and sets HelpFlag to 1, after which Button2 flips between them. Any edit to the
''' amount or the unit and base combo boxes runs keychange, which clears the output and hides
''' Button2. ButtonHelp flips DCoptions.ConversionHelpShow and calls showhelpdialog to resize.
''' </summary>
Public Class FormConvertMetric
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public help1 As String
    Public help2 As String
    ''' <summary>
    ''' Picks the form height from the help setting: 424 when help is on and Button2 is visible, 384
    ''' when help is on without it, and 168 with the help area collapsed.
    ''' </summary>
    Private Sub showhelpdialog()
        'used to show help dialog and change into toggle button
        If DCoptions.ConversionHelpShow = True Then
            If Button2.Visible = True Then
                Me.Height = 424
            Else : Me.Height = 384
            End If
            Me.ButtonHelp.ImageIndex = 1
        Else
            Me.Height = 168
            Me.ButtonHelp.ImageIndex = 0
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        HelpFlag = 0
        Button2.Visible = True
        Dim Fromunit As String
        Dim tounit As String
        Dim amount As Double
        Fromunit = ComboBoxConvertUnit.Text
        tounit = ComboBoxConvertTo.Text

        ' A "-" choice in either unit combo box is passed on as an empty string.
        If Fromunit = "-" Then
            Fromunit = ""
        End If
        If tounit = "-" Then
            tounit = ""
        End If
        Try
            ' If the text will not convert to a Double, such as empty text, the help box shows
            ' "Error", Button2 is hidden and the sub exits before metricNo is built.
            amount = CDbl(TextBoxConvertNumber.Text)
        Catch
            TextBoxHelp.Text = "Error"
            Button2.Visible = False
            If DCoptions.ConversionHelpShow = True Then
                Me.Height = 480
            End If
            Exit Sub
        End Try
        Dim mynumber As New metricNo(amount, Fromunit, ComboBoxConvertBase.Text, DCoptions.UnitLength)
        txtAnswer.Text = mynumber.MetricConvertToString(tounit)

        ' Both help texts are built here so that Button2 can switch between them without
        ' converting again.
        help1 = mynumber.MetricConvertHelp(tounit)
        help2 = mynumber.MetricConvertHelp1(tounit)
        TextBoxHelp.Text = help1
        HelpFlag = 1
        If DCoptions.ConversionHelpShow = True Then
            Me.Height = 520
        End If

    End Sub

    Private Sub ComboBoxConvertBase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxConvertBase.SelectedIndexChanged
        LblConvertBase.Text = ComboBoxConvertBase.Text
        keychange()
    End Sub

    Private Sub FormConvertMetric_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        showhelpdialog()

    End Sub

    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        If DCoptions.ConversionHelpShow = True Then
            DCoptions.ConversionHelpShow = False
        Else : DCoptions.ConversionHelpShow = True
        End If
        showhelpdialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' HelpFlag cycles 1 to 2 to 1: from 1 it becomes 2 and shows help2, and from 2 it becomes
        ' 3, wraps to 1 and shows help1.
        HelpFlag = HelpFlag + 1
        If HelpFlag > 2 Then
            HelpFlag = 1
        End If
        Select Case HelpFlag
            Case Is = 2
                TextBoxHelp.Text = help2
            Case Else
                TextBoxHelp.Text = help1
        End Select
    End Sub

    Private Sub ComboBoxConvertUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxConvertUnit.SelectedIndexChanged
        keychange()
    End Sub

    Private Sub TextBoxHelp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TextBoxConvertNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxConvertNumber.TextChanged
        keychange()
    End Sub

    Private Sub keychange()
        TextBoxHelp.Text = ""
        txtAnswer.Text = ""
        Button2.Visible = False
        ' Only the 520 height set after a result is reduced, so the collapsed 168 height stays as
        ' it is.
        If Me.Height = 520 Then
            Me.Height = 480
        End If
    End Sub

    Private Sub ComboBoxConvertTo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxConvertTo.SelectedIndexChanged
        keychange()
    End Sub
End Class
