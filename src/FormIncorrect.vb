''' <summary>
''' Shows the user's answer, or says none was given, and the correct answer, both read from
''' IncorrectQ. If IncorrectQ.ShowHelp is true on load, it also asks whether to show the solution.
''' Load clears ShowHelp, then Yes sets it true and No sets it false before closing, so the caller
''' reads the choice from ShowHelp after the form closes. The two check boxes write their state into
''' DCoptions and keep each other in step.
''' </summary>
Public Class FormIncorrect
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FormIncorrect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim yes As Boolean = True

        ' An empty yourAnswer is treated as no answer given.
        If IncorrectQ.yourAnswer = "" Then
            LabelPrompt.Text = "You did not answer this question."
        Else
            LabelPrompt.Text = "You answered: " & IncorrectQ.yourAnswer
        End If

        ' The correct answer is appended in both branches.
        LabelPrompt.Text &= vbCrLf & "The correct answer was " & IncorrectQ.actualAnswer

        ' On entry ShowHelp says whether the solution may be offered; it is then cleared, so only
        ' the Yes button sets it for the caller to read after closing.
        If IncorrectQ.ShowHelp = yes Then
            IncorrectQ.ShowHelp = False
            Me.PanelYesNo.Visible = True
            Me.CheckBox1.Visible = True
            Me.ButtonOK.Visible = False
            LabelPrompt.Text &= vbCrLf & "Would you like to see the solution?"
        Else
            Me.CheckBox1.Visible = False
            Me.PanelYesNo.Visible = False
            Me.ButtonOK.Visible = True
        End If


    End Sub

    Private Sub CheckBoxDontShowAgain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDontShowAgain.CheckedChanged
        Dim Yes As Boolean = True

        If Me.CheckBoxDontShowAgain.Checked = Yes Then
            DCoptions.PromptForAnswerIfWrong = False
        Else
            DCoptions.PromptForAnswerIfWrong = True
            ' Unchecking this also unchecks CheckBox1, whose handler then sets
            ' TestShowHelpOnIncorrect to False, so help-on-incorrect is never left on while
            ' prompting is on.
            Me.CheckBox1.Checked = False
        End If
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub

    Private Sub ButtonYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonYes.Click
        IncorrectQ.ShowHelp = True
        Me.Close()
    End Sub

    Private Sub ButtonNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNo.Click
        IncorrectQ.ShowHelp = False
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Dim Yes As Boolean = True

        If Me.CheckBox1.Checked = Yes Then
            DCoptions.TestShowHelpOnIncorrect = True
            ' Checking CheckBox1 checks this box, which runs its handler and sets
            ' PromptForAnswerIfWrong to False.
            Me.CheckBoxDontShowAgain.Checked = True
        Else
            DCoptions.TestShowHelpOnIncorrect = False
        End If
    End Sub

    Private Sub LabelPromt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelPrompt.Click

    End Sub
End Class
