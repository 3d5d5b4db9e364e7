''' <summary>
''' A dialog for editing the shared DCoptions settings. On load it copies each option into its
''' control and opens on the tab given by optiontab. OK copies every control back into DCoptions,
''' converts the radio groups into numbers and calls saveoptionstodisk. Cancel only closes the form.
''' The browse button fills the alternative directory text box from a folder picker.
''' </summary>
Public Class FormTestOptions
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Opens on the tab optiontab names (1 is the first) and shows the current options. Nothing
    ''' changes DCoptions until OK is pressed, so Cancel or closing the window drops the changes.
    ''' </summary>
    Private Sub FormTestOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' A one-based optiontab maps to the zero-based tab index, so optiontab 3 gives
        ' SelectedIndex 2.
        TabControl1.SelectedIndex = optiontab - 1

        CheckBoxGames.Checked = DCoptions.Games
        CheckBoxHideOptions.Checked = DCoptions.HideOptions
        CheckBoxShowResults.Checked = DCoptions.OnCompletionShowResults
        ' Both completion buttons come from OnCompletionExit alone, so exactly one is checked, and
        ' OnCompletionReturnToMenu is never read here.
        RadioButtonExit.Checked = DCoptions.OnCompletionExit
        RadioButtonReturnToMenu.Checked = Not DCoptions.OnCompletionExit

        CheckBoxAllowPass.Checked = DCoptions.AllowPass
        CheckBoxAllowShowMe.Checked = DCoptions.AllowShowMe
        CheckBoxAllowCalculator.Checked = DCoptions.AllowCalculator
        CheckBoxSteps.Checked = DCoptions.Steps
        ' NumericUpDown throws when Value is set outside its Minimum to Maximum range, so a stored
        ' StepsNo outside that range ends the load at this line.
        NumericUpDownStepsNo.Value = DCoptions.StepsNo
        CheckBoxPromptIfWrong.Checked = DCoptions.PromptForAnswerIfWrong
        CheckBoxHelpOnIncorrect.Checked = DCoptions.TestShowHelpOnIncorrect

        CheckBoxPrescriptionPad.Checked = DCoptions.Effect_ShowPrescriptionPad
        CheckBoxTabletInBottle.Checked = DCoptions.Effect_ShowTabletInBottle
        CheckBoxScorePad.Checked = DCoptions.Effect_ShowScorePad
        CheckBoxAnimation.Checked = DCoptions.Effect_ShowAnimationOnCorrect
        ' 1 generic, 2 trade, anything else either name.
        RadioButtonGeneric.Checked = DCoptions.ShowDrugName = 1
        RadioButtonTrade.Checked = DCoptions.ShowDrugName = 2
        RadioButtonEither.Checked = DCoptions.ShowDrugName <> 1 And DCoptions.ShowDrugName <> 2

        ' The lists hold prefixes 1 to 12 and bases 1 to 3, in the order of MetricFactor and
        ' MetricBaseType.
        For i = 1 To 12
            ' The list index is i - 1 because the lists start at 0 while ConversionUnits and
            ' ConversionBase are read from 1. The units list must hold at least 12 items and the
            ' bases list at least 3.
            CheckedListBoxUnits.SetItemChecked(i - 1, DCoptions.ConversionUnits(i))
        Next
        For i = 1 To 3
            CheckedListBoxBases.SetItemChecked(i - 1, DCoptions.ConversionBase(i))
        Next
        ' A UnitLength of 1 means long units, and any other value shows short units.
        RadioButtonLongUnits.Checked = DCoptions.UnitLength = 1
        RadioButtonShortUnits.Checked = DCoptions.UnitLength <> 1

        CheckBoxConversionHelp.Checked = DCoptions.ConversionHelpShow
        NumericUpDownGutter.Value = DCoptions.FormatHelpCalculationGutter

        TextBoxDrugs.Text = DCoptions.FileName_Drugs
        TextBoxIVFluids.Text = DCoptions.FileName_IVFluids
        TextBoxAbbreviations.Text = DCoptions.FileName_Abbreviations

        TextBoxLogFile.Text = DCoptions.LogFileName
        TextBoxAlternativeDirectory.Text = DCoptions.AlternativeDirectory
    End Sub

    ''' <summary>
    ''' Writes the dialog back into DCoptions and saves them, so the next start reads them again.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Dim i As Integer

        DCoptions.Games = CheckBoxGames.Checked
        DCoptions.HideOptions = CheckBoxHideOptions.Checked
        DCoptions.OnCompletionShowResults = CheckBoxShowResults.Checked
        DCoptions.OnCompletionExit = RadioButtonExit.Checked
        ' Both completion flags are written from their own buttons, although loading checks them
        ' only from OnCompletionExit.
        DCoptions.OnCompletionReturnToMenu = RadioButtonReturnToMenu.Checked

        DCoptions.AllowPass = CheckBoxAllowPass.Checked
        DCoptions.AllowShowMe = CheckBoxAllowShowMe.Checked
        DCoptions.AllowCalculator = CheckBoxAllowCalculator.Checked
        DCoptions.Steps = CheckBoxSteps.Checked
        DCoptions.StepsNo = NumericUpDownStepsNo.Value
        DCoptions.PromptForAnswerIfWrong = CheckBoxPromptIfWrong.Checked
        DCoptions.TestShowHelpOnIncorrect = CheckBoxHelpOnIncorrect.Checked

        DCoptions.Effect_ShowPrescriptionPad = CheckBoxPrescriptionPad.Checked
        DCoptions.Effect_ShowTabletInBottle = CheckBoxTabletInBottle.Checked
        DCoptions.Effect_ShowScorePad = CheckBoxScorePad.Checked
        DCoptions.Effect_ShowAnimationOnCorrect = CheckBoxAnimation.Checked
        If RadioButtonGeneric.Checked Then
            DCoptions.ShowDrugName = 1
        ElseIf RadioButtonTrade.Checked Then
            DCoptions.ShowDrugName = 2
        Else
            ' Any ShowDrugName other than 1 or 2 loads as Either and is saved as 3. For example, a
            ' stored 0 becomes 3 after OK.
            DCoptions.ShowDrugName = 3
        End If

        For i = 1 To 12
            DCoptions.ConversionUnits(i) = CheckedListBoxUnits.GetItemChecked(i - 1)
        Next
        For i = 1 To 3
            DCoptions.ConversionBase(i) = CheckedListBoxBases.GetItemChecked(i - 1)
        Next
        ' UnitLength is saved only as 1 or 2. A stored 5 loads as short and is saved as 2.
        If RadioButtonLongUnits.Checked Then DCoptions.UnitLength = 1 Else DCoptions.UnitLength = 2

        DCoptions.ConversionHelpShow = CheckBoxConversionHelp.Checked
        DCoptions.FormatHelpCalculationGutter = NumericUpDownGutter.Value

        DCoptions.FileName_Drugs = TextBoxDrugs.Text
        DCoptions.FileName_IVFluids = TextBoxIVFluids.Text
        DCoptions.FileName_Abbreviations = TextBoxAbbreviations.Text

        DCoptions.LogFileName = TextBoxLogFile.Text
        DCoptions.AlternativeDirectory = TextBoxAlternativeDirectory.Text

        ' DCoptions has already been changed in memory before this save, and the form closes only
        ' after the save returns.
        saveoptionstodisk(DCoptions)
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
        Dim fd As New FolderDialog
        ' The chosen folder only fills the text box, and it reaches DCoptions only when OK is
        ' pressed.
        If fd.DisplayDialog("Choose a folder that holds more tests") = DialogResult.OK Then
            TextBoxAlternativeDirectory.Text = fd.Path
        End If
    End Sub
End Class
