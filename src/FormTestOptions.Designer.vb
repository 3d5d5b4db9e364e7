<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTestOptions
#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBoxGames As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHideOptions As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxCompletion As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxShowResults As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonReturnToMenu As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonExit As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAllowPass As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAllowShowMe As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAllowCalculator As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSteps As System.Windows.Forms.CheckBox
    Friend WithEvents LabelStepsNo As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownStepsNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxPromptIfWrong As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHelpOnIncorrect As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPrescriptionPad As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTabletInBottle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxScorePad As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAnimation As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxDrugNames As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonGeneric As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTrade As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonEither As System.Windows.Forms.RadioButton
    Friend WithEvents LabelUnits As System.Windows.Forms.Label
    Friend WithEvents CheckedListBoxUnits As System.Windows.Forms.CheckedListBox
    Friend WithEvents LabelBases As System.Windows.Forms.Label
    Friend WithEvents CheckedListBoxBases As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBoxUnitLength As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonLongUnits As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonShortUnits As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxConversionHelp As System.Windows.Forms.CheckBox
    Friend WithEvents LabelGutter As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownGutter As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelDrugs As System.Windows.Forms.Label
    Friend WithEvents TextBoxDrugs As System.Windows.Forms.TextBox
    Friend WithEvents LabelIVFluids As System.Windows.Forms.Label
    Friend WithEvents TextBoxIVFluids As System.Windows.Forms.TextBox
    Friend WithEvents LabelAbbreviations As System.Windows.Forms.Label
    Friend WithEvents TextBoxAbbreviations As System.Windows.Forms.TextBox
    Friend WithEvents LabelDatabases As System.Windows.Forms.Label
    Friend WithEvents LabelLogFile As System.Windows.Forms.Label
    Friend WithEvents TextBoxLogFile As System.Windows.Forms.TextBox
    Friend WithEvents LabelAlternativeDirectory As System.Windows.Forms.Label
    Friend WithEvents TextBoxAlternativeDirectory As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.CheckBoxGames = New System.Windows.Forms.CheckBox
        Me.CheckBoxHideOptions = New System.Windows.Forms.CheckBox
        Me.GroupBoxCompletion = New System.Windows.Forms.GroupBox
        Me.CheckBoxShowResults = New System.Windows.Forms.CheckBox
        Me.RadioButtonReturnToMenu = New System.Windows.Forms.RadioButton
        Me.RadioButtonExit = New System.Windows.Forms.RadioButton
        Me.CheckBoxAllowPass = New System.Windows.Forms.CheckBox
        Me.CheckBoxAllowShowMe = New System.Windows.Forms.CheckBox
        Me.CheckBoxAllowCalculator = New System.Windows.Forms.CheckBox
        Me.CheckBoxSteps = New System.Windows.Forms.CheckBox
        Me.LabelStepsNo = New System.Windows.Forms.Label
        Me.NumericUpDownStepsNo = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxPromptIfWrong = New System.Windows.Forms.CheckBox
        Me.CheckBoxHelpOnIncorrect = New System.Windows.Forms.CheckBox
        Me.CheckBoxPrescriptionPad = New System.Windows.Forms.CheckBox
        Me.CheckBoxTabletInBottle = New System.Windows.Forms.CheckBox
        Me.CheckBoxScorePad = New System.Windows.Forms.CheckBox
        Me.CheckBoxAnimation = New System.Windows.Forms.CheckBox
        Me.GroupBoxDrugNames = New System.Windows.Forms.GroupBox
        Me.RadioButtonGeneric = New System.Windows.Forms.RadioButton
        Me.RadioButtonTrade = New System.Windows.Forms.RadioButton
        Me.RadioButtonEither = New System.Windows.Forms.RadioButton
        Me.LabelUnits = New System.Windows.Forms.Label
        Me.CheckedListBoxUnits = New System.Windows.Forms.CheckedListBox
        Me.LabelBases = New System.Windows.Forms.Label
        Me.CheckedListBoxBases = New System.Windows.Forms.CheckedListBox
        Me.GroupBoxUnitLength = New System.Windows.Forms.GroupBox
        Me.RadioButtonLongUnits = New System.Windows.Forms.RadioButton
        Me.RadioButtonShortUnits = New System.Windows.Forms.RadioButton
        Me.CheckBoxConversionHelp = New System.Windows.Forms.CheckBox
        Me.LabelGutter = New System.Windows.Forms.Label
        Me.NumericUpDownGutter = New System.Windows.Forms.NumericUpDown
        Me.LabelDrugs = New System.Windows.Forms.Label
        Me.TextBoxDrugs = New System.Windows.Forms.TextBox
        Me.LabelIVFluids = New System.Windows.Forms.Label
        Me.TextBoxIVFluids = New System.Windows.Forms.TextBox
        Me.LabelAbbreviations = New System.Windows.Forms.Label
        Me.TextBoxAbbreviations = New System.Windows.Forms.TextBox
        Me.LabelDatabases = New System.Windows.Forms.Label
        Me.LabelLogFile = New System.Windows.Forms.Label
        Me.TextBoxLogFile = New System.Windows.Forms.TextBox
        Me.LabelAlternativeDirectory = New System.Windows.Forms.Label
        Me.TextBoxAlternativeDirectory = New System.Windows.Forms.TextBox
        Me.ButtonBrowse = New System.Windows.Forms.Button
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBoxCompletion.SuspendLayout()
        Me.GroupBoxDrugNames.SuspendLayout()
        Me.GroupBoxUnitLength.SuspendLayout()
        CType(Me.NumericUpDownStepsNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownGutter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(432, 304)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBoxGames)
        Me.TabPage1.Controls.Add(Me.CheckBoxHideOptions)
        Me.TabPage1.Controls.Add(Me.GroupBoxCompletion)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(424, 278)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CheckBoxAllowPass)
        Me.TabPage2.Controls.Add(Me.CheckBoxAllowShowMe)
        Me.TabPage2.Controls.Add(Me.CheckBoxAllowCalculator)
        Me.TabPage2.Controls.Add(Me.CheckBoxSteps)
        Me.TabPage2.Controls.Add(Me.LabelStepsNo)
        Me.TabPage2.Controls.Add(Me.NumericUpDownStepsNo)
        Me.TabPage2.Controls.Add(Me.CheckBoxPromptIfWrong)
        Me.TabPage2.Controls.Add(Me.CheckBoxHelpOnIncorrect)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(424, 278)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Questions"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.CheckBoxPrescriptionPad)
        Me.TabPage3.Controls.Add(Me.CheckBoxTabletInBottle)
        Me.TabPage3.Controls.Add(Me.CheckBoxScorePad)
        Me.TabPage3.Controls.Add(Me.CheckBoxAnimation)
        Me.TabPage3.Controls.Add(Me.GroupBoxDrugNames)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(424, 278)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Effects"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.LabelUnits)
        Me.TabPage4.Controls.Add(Me.CheckedListBoxUnits)
        Me.TabPage4.Controls.Add(Me.LabelBases)
        Me.TabPage4.Controls.Add(Me.CheckedListBoxBases)
        Me.TabPage4.Controls.Add(Me.GroupBoxUnitLength)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(424, 278)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Conversions"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.CheckBoxConversionHelp)
        Me.TabPage5.Controls.Add(Me.LabelGutter)
        Me.TabPage5.Controls.Add(Me.NumericUpDownGutter)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(424, 278)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Calculators"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.LabelDrugs)
        Me.TabPage6.Controls.Add(Me.TextBoxDrugs)
        Me.TabPage6.Controls.Add(Me.LabelIVFluids)
        Me.TabPage6.Controls.Add(Me.TextBoxIVFluids)
        Me.TabPage6.Controls.Add(Me.LabelAbbreviations)
        Me.TabPage6.Controls.Add(Me.TextBoxAbbreviations)
        Me.TabPage6.Controls.Add(Me.LabelDatabases)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(424, 278)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Databases"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.LabelLogFile)
        Me.TabPage7.Controls.Add(Me.TextBoxLogFile)
        Me.TabPage7.Controls.Add(Me.LabelAlternativeDirectory)
        Me.TabPage7.Controls.Add(Me.TextBoxAlternativeDirectory)
        Me.TabPage7.Controls.Add(Me.ButtonBrowse)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(424, 278)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Files"
        '
        'CheckBoxGames
        '
        Me.CheckBoxGames.Location = New System.Drawing.Point(16, 16)
        Me.CheckBoxGames.Name = "CheckBoxGames"
        Me.CheckBoxGames.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxGames.TabIndex = 0
        Me.CheckBoxGames.Text = "Show the games (hangman and make a picture) on the menu"
        '
        'CheckBoxHideOptions
        '
        Me.CheckBoxHideOptions.Location = New System.Drawing.Point(16, 44)
        Me.CheckBoxHideOptions.Name = "CheckBoxHideOptions"
        Me.CheckBoxHideOptions.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxHideOptions.TabIndex = 1
        Me.CheckBoxHideOptions.Text = "Hide the options, the test creator and the results from students"
        '
        'GroupBoxCompletion
        '
        Me.GroupBoxCompletion.Controls.Add(Me.CheckBoxShowResults)
        Me.GroupBoxCompletion.Controls.Add(Me.RadioButtonReturnToMenu)
        Me.GroupBoxCompletion.Controls.Add(Me.RadioButtonExit)
        Me.GroupBoxCompletion.Location = New System.Drawing.Point(16, 80)
        Me.GroupBoxCompletion.Name = "GroupBoxCompletion"
        Me.GroupBoxCompletion.Size = New System.Drawing.Size(392, 112)
        Me.GroupBoxCompletion.TabIndex = 2
        Me.GroupBoxCompletion.TabStop = False
        Me.GroupBoxCompletion.Text = "When a test is finished"
        '
        'CheckBoxShowResults
        '
        Me.CheckBoxShowResults.Location = New System.Drawing.Point(16, 24)
        Me.CheckBoxShowResults.Name = "CheckBoxShowResults"
        Me.CheckBoxShowResults.Size = New System.Drawing.Size(360, 24)
        Me.CheckBoxShowResults.TabIndex = 3
        Me.CheckBoxShowResults.Text = "Show the results"
        '
        'RadioButtonReturnToMenu
        '
        Me.RadioButtonReturnToMenu.Location = New System.Drawing.Point(16, 52)
        Me.RadioButtonReturnToMenu.Name = "RadioButtonReturnToMenu"
        Me.RadioButtonReturnToMenu.Size = New System.Drawing.Size(360, 24)
        Me.RadioButtonReturnToMenu.TabIndex = 4
        Me.RadioButtonReturnToMenu.Text = "Return to the menu"
        '
        'RadioButtonExit
        '
        Me.RadioButtonExit.Location = New System.Drawing.Point(16, 80)
        Me.RadioButtonExit.Name = "RadioButtonExit"
        Me.RadioButtonExit.Size = New System.Drawing.Size(360, 24)
        Me.RadioButtonExit.TabIndex = 5
        Me.RadioButtonExit.Text = "Close Drug Calculations"
        '
        'CheckBoxAllowPass
        '
        Me.CheckBoxAllowPass.Location = New System.Drawing.Point(16, 16)
        Me.CheckBoxAllowPass.Name = "CheckBoxAllowPass"
        Me.CheckBoxAllowPass.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxAllowPass.TabIndex = 6
        Me.CheckBoxAllowPass.Text = "Allow a question to be passed"
        '
        'CheckBoxAllowShowMe
        '
        Me.CheckBoxAllowShowMe.Location = New System.Drawing.Point(16, 44)
        Me.CheckBoxAllowShowMe.Name = "CheckBoxAllowShowMe"
        Me.CheckBoxAllowShowMe.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxAllowShowMe.TabIndex = 7
        Me.CheckBoxAllowShowMe.Text = "Allow ""Show me"" (the worked solution)"
        '
        'CheckBoxAllowCalculator
        '
        Me.CheckBoxAllowCalculator.Location = New System.Drawing.Point(16, 72)
        Me.CheckBoxAllowCalculator.Name = "CheckBoxAllowCalculator"
        Me.CheckBoxAllowCalculator.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxAllowCalculator.TabIndex = 8
        Me.CheckBoxAllowCalculator.Text = "Allow the calculator"
        '
        'CheckBoxSteps
        '
        Me.CheckBoxSteps.Location = New System.Drawing.Point(16, 100)
        Me.CheckBoxSteps.Name = "CheckBoxSteps"
        Me.CheckBoxSteps.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxSteps.TabIndex = 9
        Me.CheckBoxSteps.Text = "Make the questions harder step by step"
        '
        'LabelStepsNo
        '
        Me.LabelStepsNo.Location = New System.Drawing.Point(32, 132)
        Me.LabelStepsNo.Name = "LabelStepsNo"
        Me.LabelStepsNo.Size = New System.Drawing.Size(232, 20)
        Me.LabelStepsNo.TabIndex = 10
        Me.LabelStepsNo.Text = "Correct answers before the next step:"
        '
        'NumericUpDownStepsNo
        '
        Me.NumericUpDownStepsNo.Location = New System.Drawing.Point(272, 130)
        Me.NumericUpDownStepsNo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownStepsNo.Name = "NumericUpDownStepsNo"
        Me.NumericUpDownStepsNo.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownStepsNo.TabIndex = 11
        Me.NumericUpDownStepsNo.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'CheckBoxPromptIfWrong
        '
        Me.CheckBoxPromptIfWrong.Location = New System.Drawing.Point(16, 164)
        Me.CheckBoxPromptIfWrong.Name = "CheckBoxPromptIfWrong"
        Me.CheckBoxPromptIfWrong.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxPromptIfWrong.TabIndex = 12
        Me.CheckBoxPromptIfWrong.Text = "Show the correct answer after a wrong answer"
        '
        'CheckBoxHelpOnIncorrect
        '
        Me.CheckBoxHelpOnIncorrect.Location = New System.Drawing.Point(16, 192)
        Me.CheckBoxHelpOnIncorrect.Name = "CheckBoxHelpOnIncorrect"
        Me.CheckBoxHelpOnIncorrect.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxHelpOnIncorrect.TabIndex = 13
        Me.CheckBoxHelpOnIncorrect.Text = "Always show the solution after a wrong answer"
        '
        'CheckBoxPrescriptionPad
        '
        Me.CheckBoxPrescriptionPad.Location = New System.Drawing.Point(16, 16)
        Me.CheckBoxPrescriptionPad.Name = "CheckBoxPrescriptionPad"
        Me.CheckBoxPrescriptionPad.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxPrescriptionPad.TabIndex = 14
        Me.CheckBoxPrescriptionPad.Text = "Show questions on a prescription pad"
        '
        'CheckBoxTabletInBottle
        '
        Me.CheckBoxTabletInBottle.Location = New System.Drawing.Point(16, 44)
        Me.CheckBoxTabletInBottle.Name = "CheckBoxTabletInBottle"
        Me.CheckBoxTabletInBottle.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxTabletInBottle.TabIndex = 15
        Me.CheckBoxTabletInBottle.Text = "Show tablets in a bottle"
        '
        'CheckBoxScorePad
        '
        Me.CheckBoxScorePad.Location = New System.Drawing.Point(16, 72)
        Me.CheckBoxScorePad.Name = "CheckBoxScorePad"
        Me.CheckBoxScorePad.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxScorePad.TabIndex = 16
        Me.CheckBoxScorePad.Text = "Show the score pad"
        '
        'CheckBoxAnimation
        '
        Me.CheckBoxAnimation.Location = New System.Drawing.Point(16, 100)
        Me.CheckBoxAnimation.Name = "CheckBoxAnimation"
        Me.CheckBoxAnimation.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxAnimation.TabIndex = 17
        Me.CheckBoxAnimation.Text = "Show an animation after a correct answer"
        '
        'GroupBoxDrugNames
        '
        Me.GroupBoxDrugNames.Controls.Add(Me.RadioButtonGeneric)
        Me.GroupBoxDrugNames.Controls.Add(Me.RadioButtonTrade)
        Me.GroupBoxDrugNames.Controls.Add(Me.RadioButtonEither)
        Me.GroupBoxDrugNames.Location = New System.Drawing.Point(16, 136)
        Me.GroupBoxDrugNames.Name = "GroupBoxDrugNames"
        Me.GroupBoxDrugNames.Size = New System.Drawing.Size(392, 112)
        Me.GroupBoxDrugNames.TabIndex = 18
        Me.GroupBoxDrugNames.TabStop = False
        Me.GroupBoxDrugNames.Text = "Drug names in questions"
        '
        'RadioButtonGeneric
        '
        Me.RadioButtonGeneric.Location = New System.Drawing.Point(16, 24)
        Me.RadioButtonGeneric.Name = "RadioButtonGeneric"
        Me.RadioButtonGeneric.Size = New System.Drawing.Size(360, 24)
        Me.RadioButtonGeneric.TabIndex = 19
        Me.RadioButtonGeneric.Text = "Generic names"
        '
        'RadioButtonTrade
        '
        Me.RadioButtonTrade.Location = New System.Drawing.Point(16, 52)
        Me.RadioButtonTrade.Name = "RadioButtonTrade"
        Me.RadioButtonTrade.Size = New System.Drawing.Size(360, 24)
        Me.RadioButtonTrade.TabIndex = 20
        Me.RadioButtonTrade.Text = "Trade names"
        '
        'RadioButtonEither
        '
        Me.RadioButtonEither.Location = New System.Drawing.Point(16, 80)
        Me.RadioButtonEither.Name = "RadioButtonEither"
        Me.RadioButtonEither.Size = New System.Drawing.Size(360, 24)
        Me.RadioButtonEither.TabIndex = 21
        Me.RadioButtonEither.Text = "Either"
        '
        'LabelUnits
        '
        Me.LabelUnits.Location = New System.Drawing.Point(16, 12)
        Me.LabelUnits.Name = "LabelUnits"
        Me.LabelUnits.Size = New System.Drawing.Size(180, 20)
        Me.LabelUnits.TabIndex = 22
        Me.LabelUnits.Text = "Prefixes in metric conversions:"
        '
        'CheckedListBoxUnits
        '
        Me.CheckedListBoxUnits.CheckOnClick = True
        Me.CheckedListBoxUnits.Items.AddRange(New Object() {"giga (G)", "mega (M)", "kilo (k)", "hecto (h)", "deca (da)", "no prefix", "deci (d)", "centi (c)", "milli (m)", "micro (mc)", "nano (n)", "pico (p)"})
        Me.CheckedListBoxUnits.Location = New System.Drawing.Point(16, 36)
        Me.CheckedListBoxUnits.Name = "CheckedListBoxUnits"
        Me.CheckedListBoxUnits.Size = New System.Drawing.Size(180, 228)
        Me.CheckedListBoxUnits.TabIndex = 23
        '
        'LabelBases
        '
        Me.LabelBases.Location = New System.Drawing.Point(216, 12)
        Me.LabelBases.Name = "LabelBases"
        Me.LabelBases.Size = New System.Drawing.Size(192, 20)
        Me.LabelBases.TabIndex = 24
        Me.LabelBases.Text = "Units in metric conversions:"
        '
        'CheckedListBoxBases
        '
        Me.CheckedListBoxBases.CheckOnClick = True
        Me.CheckedListBoxBases.Items.AddRange(New Object() {"gram", "litre", "metre"})
        Me.CheckedListBoxBases.Location = New System.Drawing.Point(216, 36)
        Me.CheckedListBoxBases.Name = "CheckedListBoxBases"
        Me.CheckedListBoxBases.Size = New System.Drawing.Size(192, 64)
        Me.CheckedListBoxBases.TabIndex = 25
        '
        'GroupBoxUnitLength
        '
        Me.GroupBoxUnitLength.Controls.Add(Me.RadioButtonLongUnits)
        Me.GroupBoxUnitLength.Controls.Add(Me.RadioButtonShortUnits)
        Me.GroupBoxUnitLength.Location = New System.Drawing.Point(216, 116)
        Me.GroupBoxUnitLength.Name = "GroupBoxUnitLength"
        Me.GroupBoxUnitLength.Size = New System.Drawing.Size(192, 84)
        Me.GroupBoxUnitLength.TabIndex = 26
        Me.GroupBoxUnitLength.TabStop = False
        Me.GroupBoxUnitLength.Text = "Unit names"
        '
        'RadioButtonLongUnits
        '
        Me.RadioButtonLongUnits.Location = New System.Drawing.Point(16, 24)
        Me.RadioButtonLongUnits.Name = "RadioButtonLongUnits"
        Me.RadioButtonLongUnits.Size = New System.Drawing.Size(168, 24)
        Me.RadioButtonLongUnits.TabIndex = 27
        Me.RadioButtonLongUnits.Text = "Long (milligram)"
        '
        'RadioButtonShortUnits
        '
        Me.RadioButtonShortUnits.Location = New System.Drawing.Point(16, 52)
        Me.RadioButtonShortUnits.Name = "RadioButtonShortUnits"
        Me.RadioButtonShortUnits.Size = New System.Drawing.Size(168, 24)
        Me.RadioButtonShortUnits.TabIndex = 28
        Me.RadioButtonShortUnits.Text = "Short (mg)"
        '
        'CheckBoxConversionHelp
        '
        Me.CheckBoxConversionHelp.Location = New System.Drawing.Point(16, 16)
        Me.CheckBoxConversionHelp.Name = "CheckBoxConversionHelp"
        Me.CheckBoxConversionHelp.Size = New System.Drawing.Size(392, 24)
        Me.CheckBoxConversionHelp.TabIndex = 29
        Me.CheckBoxConversionHelp.Text = "Show the working in the calculators"
        '
        'LabelGutter
        '
        Me.LabelGutter.Location = New System.Drawing.Point(16, 52)
        Me.LabelGutter.Name = "LabelGutter"
        Me.LabelGutter.Size = New System.Drawing.Size(232, 20)
        Me.LabelGutter.TabIndex = 30
        Me.LabelGutter.Text = "Indent of the working (spaces):"
        '
        'NumericUpDownGutter
        '
        Me.NumericUpDownGutter.Location = New System.Drawing.Point(256, 50)
        Me.NumericUpDownGutter.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumericUpDownGutter.Name = "NumericUpDownGutter"
        Me.NumericUpDownGutter.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownGutter.TabIndex = 31
        Me.NumericUpDownGutter.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'LabelDrugs
        '
        Me.LabelDrugs.Location = New System.Drawing.Point(16, 20)
        Me.LabelDrugs.Name = "LabelDrugs"
        Me.LabelDrugs.Size = New System.Drawing.Size(120, 20)
        Me.LabelDrugs.TabIndex = 32
        Me.LabelDrugs.Text = "Drugs:"
        '
        'TextBoxDrugs
        '
        Me.TextBoxDrugs.Location = New System.Drawing.Point(144, 16)
        Me.TextBoxDrugs.Name = "TextBoxDrugs"
        Me.TextBoxDrugs.Size = New System.Drawing.Size(264, 20)
        Me.TextBoxDrugs.TabIndex = 33
        Me.TextBoxDrugs.Text = ""
        '
        'LabelIVFluids
        '
        Me.LabelIVFluids.Location = New System.Drawing.Point(16, 52)
        Me.LabelIVFluids.Name = "LabelIVFluids"
        Me.LabelIVFluids.Size = New System.Drawing.Size(120, 20)
        Me.LabelIVFluids.TabIndex = 34
        Me.LabelIVFluids.Text = "IV fluids:"
        '
        'TextBoxIVFluids
        '
        Me.TextBoxIVFluids.Location = New System.Drawing.Point(144, 48)
        Me.TextBoxIVFluids.Name = "TextBoxIVFluids"
        Me.TextBoxIVFluids.Size = New System.Drawing.Size(264, 20)
        Me.TextBoxIVFluids.TabIndex = 35
        Me.TextBoxIVFluids.Text = ""
        '
        'LabelAbbreviations
        '
        Me.LabelAbbreviations.Location = New System.Drawing.Point(16, 84)
        Me.LabelAbbreviations.Name = "LabelAbbreviations"
        Me.LabelAbbreviations.Size = New System.Drawing.Size(120, 20)
        Me.LabelAbbreviations.TabIndex = 36
        Me.LabelAbbreviations.Text = "Abbreviations:"
        '
        'TextBoxAbbreviations
        '
        Me.TextBoxAbbreviations.Location = New System.Drawing.Point(144, 80)
        Me.TextBoxAbbreviations.Name = "TextBoxAbbreviations"
        Me.TextBoxAbbreviations.Size = New System.Drawing.Size(264, 20)
        Me.TextBoxAbbreviations.TabIndex = 37
        Me.TextBoxAbbreviations.Text = ""
        '
        'LabelDatabases
        '
        Me.LabelDatabases.Location = New System.Drawing.Point(16, 120)
        Me.LabelDatabases.Name = "LabelDatabases"
        Me.LabelDatabases.Size = New System.Drawing.Size(392, 48)
        Me.LabelDatabases.TabIndex = 38
        Me.LabelDatabases.Text = "The database files are read from the program's folder when Drug Calculations starts."
        '
        'LabelLogFile
        '
        Me.LabelLogFile.Location = New System.Drawing.Point(16, 16)
        Me.LabelLogFile.Name = "LabelLogFile"
        Me.LabelLogFile.Size = New System.Drawing.Size(392, 20)
        Me.LabelLogFile.TabIndex = 39
        Me.LabelLogFile.Text = "Save the results of each test in this log file:"
        '
        'TextBoxLogFile
        '
        Me.TextBoxLogFile.Location = New System.Drawing.Point(16, 40)
        Me.TextBoxLogFile.Name = "TextBoxLogFile"
        Me.TextBoxLogFile.Size = New System.Drawing.Size(392, 20)
        Me.TextBoxLogFile.TabIndex = 40
        Me.TextBoxLogFile.Text = ""
        '
        'LabelAlternativeDirectory
        '
        Me.LabelAlternativeDirectory.Location = New System.Drawing.Point(16, 80)
        Me.LabelAlternativeDirectory.Name = "LabelAlternativeDirectory"
        Me.LabelAlternativeDirectory.Size = New System.Drawing.Size(392, 20)
        Me.LabelAlternativeDirectory.TabIndex = 41
        Me.LabelAlternativeDirectory.Text = "Look for more tests in this folder:"
        '
        'TextBoxAlternativeDirectory
        '
        Me.TextBoxAlternativeDirectory.Location = New System.Drawing.Point(16, 104)
        Me.TextBoxAlternativeDirectory.Name = "TextBoxAlternativeDirectory"
        Me.TextBoxAlternativeDirectory.Size = New System.Drawing.Size(304, 20)
        Me.TextBoxAlternativeDirectory.TabIndex = 42
        Me.TextBoxAlternativeDirectory.Text = ""
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Location = New System.Drawing.Point(328, 102)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(80, 24)
        Me.ButtonBrowse.TabIndex = 43
        Me.ButtonBrowse.Text = "Browse..."
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(288, 320)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(72, 24)
        Me.ButtonOK.TabIndex = 1
        Me.ButtonOK.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(368, 320)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(72, 24)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "Cancel"
        '
        'FormTestOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 352)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonCancel)
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonCancel
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTestOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBoxCompletion.ResumeLayout(False)
        Me.GroupBoxDrugNames.ResumeLayout(False)
        Me.GroupBoxUnitLength.ResumeLayout(False)
        CType(Me.NumericUpDownStepsNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownGutter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
