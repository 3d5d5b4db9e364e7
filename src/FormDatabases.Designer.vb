Partial Class FormDatabases
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBoxIVFluids As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxIVFluidName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxIVVolumeFrom As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxIVVolumeTo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxIVTimeTo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxIVTimeFrom As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxIVVolumeIncrement As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxIVTimeIncrement As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Preparation As System.Windows.Forms.GroupBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxIVPrep1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxIVPrep2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIVPrep3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxIVPrep4 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonIVAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonIVDelete As System.Windows.Forms.Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonIVSave As System.Windows.Forms.Button
    Friend WithEvents ButtonIVEdit As System.Windows.Forms.Button
    Friend WithEvents ButtonIVFluidClear As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxDrugGenericName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDrugTradeName As System.Windows.Forms.TextBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxDrugTypeOfPreparation As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxDrugClass As System.Windows.Forms.ComboBox
    Friend WithEvents ListBoxDrugDoseUnit As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxDrugDose As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonDrugClear As System.Windows.Forms.Button
    Friend WithEvents ButtonDrugEdit As System.Windows.Forms.Button
    Friend WithEvents ButtonDrugSave As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonDrugDelete As System.Windows.Forms.Button
    Friend WithEvents ButtonDrugAdd As System.Windows.Forms.Button
    Friend WithEvents ListBoxDrug As System.Windows.Forms.ListBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PanelDrugIn As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxDrugDoseInUnits As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxDrugDoseIn As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonPaediatric1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDrugUsualDoseFromUnit As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxDrugUsualDoseFrom As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonPaediatric As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBoxDrugUsualDoseToUnit As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxDrugUsualDoseTo As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxDrugIncrementUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDrugDoseIncrement As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents groupbox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxDividedDoses As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxDrugInstructions As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDrugInstructionsAdd As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ListBoxDrugInstructions As System.Windows.Forms.ListBox
    Friend WithEvents ButtonDrugInstructionsClear As System.Windows.Forms.Button
    Friend WithEvents ButtonDrugInstructionsEdit As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ButtonDrugInstructionsDelete As System.Windows.Forms.Button
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBoxAbbreviation As System.Windows.Forms.ListBox
    Friend WithEvents TextBoxKgDoseIncrement As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDeleteAbbreviation As System.Windows.Forms.Button
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxAbbreviationDefinition As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAbbreviation As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxKgDoseFromUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents ButtonAbbreviationSave As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbreviationAdd As System.Windows.Forms.Button
    Friend WithEvents ComboBoxKgDoseIncrementUnit As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonAbbreviationClear As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbreviationEdit As System.Windows.Forms.Button
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxKgDoseTo As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonAbbreviation1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAbbreviation2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAbbreviation3 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonDrugPicture As System.Windows.Forms.Button
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents ComboBoxKgDoseToUnit As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxKgDoseFrom As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub
End Class
