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
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormDatabases))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.ListBoxAbbreviation = New System.Windows.Forms.ListBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxAbbreviation = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxAbbreviationDefinition = New System.Windows.Forms.TextBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.RadioButtonAbbreviation1 = New System.Windows.Forms.RadioButton
        Me.RadioButtonAbbreviation2 = New System.Windows.Forms.RadioButton
        Me.RadioButtonAbbreviation3 = New System.Windows.Forms.RadioButton
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.ButtonAbbreviationAdd = New System.Windows.Forms.Button
        Me.ButtonAbbreviationEdit = New System.Windows.Forms.Button
        Me.ButtonDeleteAbbreviation = New System.Windows.Forms.Button
        Me.ButtonAbbreviationClear = New System.Windows.Forms.Button
        Me.ButtonAbbreviationSave = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.ListBoxDrug = New System.Windows.Forms.ListBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBoxDrugGenericName = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBoxDrugTradeName = New System.Windows.Forms.TextBox
        Me.ButtonDrugPicture = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ComboBoxDrugTypeOfPreparation = New System.Windows.Forms.ComboBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.ComboBoxDrugClass = New System.Windows.Forms.ComboBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.TextBoxDrugDose = New System.Windows.Forms.TextBox
        Me.ListBoxDrugDoseUnit = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PanelDrugIn = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBoxDrugDoseIn = New System.Windows.Forms.TextBox
        Me.ComboBoxDrugDoseInUnits = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBoxDrugUsualDoseFrom = New System.Windows.Forms.TextBox
        Me.ComboBoxDrugUsualDoseFromUnit = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label22 = New System.Windows.Forms.Label
        Me.TextBoxDrugUsualDoseTo = New System.Windows.Forms.TextBox
        Me.ComboBoxDrugUsualDoseToUnit = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBoxDrugDoseIncrement = New System.Windows.Forms.TextBox
        Me.ComboBoxDrugIncrementUnit = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.TextBoxKgDoseFrom = New System.Windows.Forms.TextBox
        Me.ComboBoxKgDoseFromUnit = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label27 = New System.Windows.Forms.Label
        Me.TextBoxKgDoseTo = New System.Windows.Forms.TextBox
        Me.ComboBoxKgDoseToUnit = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.TextBoxKgDoseIncrement = New System.Windows.Forms.TextBox
        Me.ComboBoxKgDoseIncrementUnit = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.RadioButtonPaediatric = New System.Windows.Forms.RadioButton
        Me.RadioButtonPaediatric1 = New System.Windows.Forms.RadioButton
        Me.groupbox12 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label32 = New System.Windows.Forms.Label
        Me.TextBoxDividedDoses = New System.Windows.Forms.TextBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.TextBoxDrugInstructions = New System.Windows.Forms.TextBox
        Me.ListBoxDrugInstructions = New System.Windows.Forms.ListBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.ButtonDrugInstructionsAdd = New System.Windows.Forms.Button
        Me.ButtonDrugInstructionsEdit = New System.Windows.Forms.Button
        Me.ButtonDrugInstructionsDelete = New System.Windows.Forms.Button
        Me.ButtonDrugInstructionsClear = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.ButtonDrugAdd = New System.Windows.Forms.Button
        Me.ButtonDrugEdit = New System.Windows.Forms.Button
        Me.ButtonDrugDelete = New System.Windows.Forms.Button
        Me.ButtonDrugClear = New System.Windows.Forms.Button
        Me.ButtonDrugSave = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ListBoxIVFluids = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxIVFluidName = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxIVVolumeFrom = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxIVVolumeTo = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBoxIVVolumeIncrement = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxIVTimeFrom = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBoxIVTimeTo = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TextBoxIVTimeIncrement = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Preparation = New System.Windows.Forms.GroupBox
        Me.CheckBoxIVPrep1 = New System.Windows.Forms.CheckBox
        Me.CheckBoxIVPrep2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxIVPrep3 = New System.Windows.Forms.CheckBox
        Me.CheckBoxIVPrep4 = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ButtonIVAdd = New System.Windows.Forms.Button
        Me.ButtonIVEdit = New System.Windows.Forms.Button
        Me.ButtonIVDelete = New System.Windows.Forms.Button
        Me.ButtonIVFluidClear = New System.Windows.Forms.Button
        Me.ButtonIVSave = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.PanelDrugIn.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.groupbox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Preparation.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "&Help"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "&Properties"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DrugCalcs.chm"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(712, 3)
        Me.Splitter1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(712, 545)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox14)
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        Me.TabPage3.Controls.Add(Me.GroupBox16)
        Me.TabPage3.Controls.Add(Me.GroupBox17)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(704, 519)
        Me.TabPage3.Text = "Abbreviations"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.Panel11)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(704, 519)
        Me.TabPage2.Text = "Drugs"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TextBoxIVFluidName)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.Preparation)
        Me.TabPage1.Controls.Add(Me.ButtonIVAdd)
        Me.TabPage1.Controls.Add(Me.ButtonIVEdit)
        Me.TabPage1.Controls.Add(Me.ButtonIVDelete)
        Me.TabPage1.Controls.Add(Me.ButtonIVFluidClear)
        Me.TabPage1.Controls.Add(Me.ButtonIVSave)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(704, 519)
        Me.TabPage1.Text = "IV Fluids"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.ListBoxAbbreviation)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(320, 500)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Abbreviations"
        '
        'ListBoxAbbreviation
        '
        Me.ListBoxAbbreviation.Location = New System.Drawing.Point(8, 20)
        Me.ListBoxAbbreviation.Name = "ListBoxAbbreviation"
        Me.ListBoxAbbreviation.Size = New System.Drawing.Size(304, 472)
        Me.ListBoxAbbreviation.TabIndex = 0
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label6)
        Me.GroupBox15.Controls.Add(Me.TextBoxAbbreviation)
        Me.GroupBox15.Controls.Add(Me.Label7)
        Me.GroupBox15.Controls.Add(Me.TextBoxAbbreviationDefinition)
        Me.GroupBox15.Location = New System.Drawing.Point(336, 8)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(360, 88)
        Me.GroupBox15.TabIndex = 1
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Abbreviation"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Abbreviation"
        '
        'TextBoxAbbreviation
        '
        Me.TextBoxAbbreviation.Location = New System.Drawing.Point(96, 22)
        Me.TextBoxAbbreviation.Name = "TextBoxAbbreviation"
        Me.TextBoxAbbreviation.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxAbbreviation.TabIndex = 1
        Me.TextBoxAbbreviation.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Definition"
        '
        'TextBoxAbbreviationDefinition
        '
        Me.TextBoxAbbreviationDefinition.Location = New System.Drawing.Point(96, 54)
        Me.TextBoxAbbreviationDefinition.Name = "TextBoxAbbreviationDefinition"
        Me.TextBoxAbbreviationDefinition.Size = New System.Drawing.Size(256, 20)
        Me.TextBoxAbbreviationDefinition.TabIndex = 3
        Me.TextBoxAbbreviationDefinition.Text = ""
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadioButtonAbbreviation1)
        Me.GroupBox16.Controls.Add(Me.RadioButtonAbbreviation2)
        Me.GroupBox16.Controls.Add(Me.RadioButtonAbbreviation3)
        Me.GroupBox16.Location = New System.Drawing.Point(336, 104)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(360, 104)
        Me.GroupBox16.TabIndex = 2
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Topic"
        '
        'RadioButtonAbbreviation1
        '
        Me.RadioButtonAbbreviation1.Location = New System.Drawing.Point(16, 20)
        Me.RadioButtonAbbreviation1.Name = "RadioButtonAbbreviation1"
        Me.RadioButtonAbbreviation1.Size = New System.Drawing.Size(300, 20)
        Me.RadioButtonAbbreviation1.TabIndex = 0
        Me.RadioButtonAbbreviation1.Text = "Frequency and timing"
        '
        'RadioButtonAbbreviation2
        '
        Me.RadioButtonAbbreviation2.Location = New System.Drawing.Point(16, 46)
        Me.RadioButtonAbbreviation2.Name = "RadioButtonAbbreviation2"
        Me.RadioButtonAbbreviation2.Size = New System.Drawing.Size(300, 20)
        Me.RadioButtonAbbreviation2.TabIndex = 1
        Me.RadioButtonAbbreviation2.Text = "Routes and preparations"
        '
        'RadioButtonAbbreviation3
        '
        Me.RadioButtonAbbreviation3.Location = New System.Drawing.Point(16, 72)
        Me.RadioButtonAbbreviation3.Name = "RadioButtonAbbreviation3"
        Me.RadioButtonAbbreviation3.Size = New System.Drawing.Size(300, 20)
        Me.RadioButtonAbbreviation3.TabIndex = 2
        Me.RadioButtonAbbreviation3.Text = "Units and measures"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Panel9)
        Me.GroupBox17.Location = New System.Drawing.Point(336, 216)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(360, 56)
        Me.GroupBox17.TabIndex = 3
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = ""
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.ButtonAbbreviationAdd)
        Me.Panel9.Controls.Add(Me.ButtonAbbreviationEdit)
        Me.Panel9.Controls.Add(Me.ButtonDeleteAbbreviation)
        Me.Panel9.Controls.Add(Me.ButtonAbbreviationClear)
        Me.Panel9.Controls.Add(Me.ButtonAbbreviationSave)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(3, 16)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(354, 37)
        Me.Panel9.TabIndex = 0
        '
        'ButtonAbbreviationAdd
        '
        Me.ButtonAbbreviationAdd.Location = New System.Drawing.Point(5, 6)
        Me.ButtonAbbreviationAdd.Name = "ButtonAbbreviationAdd"
        Me.ButtonAbbreviationAdd.Size = New System.Drawing.Size(64, 24)
        Me.ButtonAbbreviationAdd.TabIndex = 0
        Me.ButtonAbbreviationAdd.Text = "Add"
        '
        'ButtonAbbreviationEdit
        '
        Me.ButtonAbbreviationEdit.Enabled = False
        Me.ButtonAbbreviationEdit.Location = New System.Drawing.Point(73, 6)
        Me.ButtonAbbreviationEdit.Name = "ButtonAbbreviationEdit"
        Me.ButtonAbbreviationEdit.Size = New System.Drawing.Size(64, 24)
        Me.ButtonAbbreviationEdit.TabIndex = 1
        Me.ButtonAbbreviationEdit.Text = "Edit"
        '
        'ButtonDeleteAbbreviation
        '
        Me.ButtonDeleteAbbreviation.Enabled = False
        Me.ButtonDeleteAbbreviation.Location = New System.Drawing.Point(141, 6)
        Me.ButtonDeleteAbbreviation.Name = "ButtonDeleteAbbreviation"
        Me.ButtonDeleteAbbreviation.Size = New System.Drawing.Size(64, 24)
        Me.ButtonDeleteAbbreviation.TabIndex = 2
        Me.ButtonDeleteAbbreviation.Text = "Delete"
        '
        'ButtonAbbreviationClear
        '
        Me.ButtonAbbreviationClear.Location = New System.Drawing.Point(209, 6)
        Me.ButtonAbbreviationClear.Name = "ButtonAbbreviationClear"
        Me.ButtonAbbreviationClear.Size = New System.Drawing.Size(64, 24)
        Me.ButtonAbbreviationClear.TabIndex = 3
        Me.ButtonAbbreviationClear.Text = "Clear"
        '
        'ButtonAbbreviationSave
        '
        Me.ButtonAbbreviationSave.Enabled = False
        Me.ButtonAbbreviationSave.Location = New System.Drawing.Point(277, 6)
        Me.ButtonAbbreviationSave.Name = "ButtonAbbreviationSave"
        Me.ButtonAbbreviationSave.Size = New System.Drawing.Size(64, 24)
        Me.ButtonAbbreviationSave.TabIndex = 4
        Me.ButtonAbbreviationSave.Text = "Save"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ListBoxDrug)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(240, 456)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Drugs"
        '
        'ListBoxDrug
        '
        Me.ListBoxDrug.Location = New System.Drawing.Point(8, 20)
        Me.ListBoxDrug.Name = "ListBoxDrug"
        Me.ListBoxDrug.Size = New System.Drawing.Size(224, 420)
        Me.ListBoxDrug.TabIndex = 0
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.GroupBox10)
        Me.Panel11.Controls.Add(Me.ButtonDrugPicture)
        Me.Panel11.Controls.Add(Me.GroupBox6)
        Me.Panel11.Controls.Add(Me.GroupBox7)
        Me.Panel11.Controls.Add(Me.GroupBox18)
        Me.Panel11.Controls.Add(Me.TabControl2)
        Me.Panel11.Controls.Add(Me.GroupBox13)
        Me.Panel11.Location = New System.Drawing.Point(252, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(452, 464)
        Me.Panel11.TabIndex = 1
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label13)
        Me.GroupBox10.Controls.Add(Me.TextBoxDrugGenericName)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.TextBoxDrugTradeName)
        Me.GroupBox10.Location = New System.Drawing.Point(4, 8)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(312, 76)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Names"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Generic name"
        '
        'TextBoxDrugGenericName
        '
        Me.TextBoxDrugGenericName.Location = New System.Drawing.Point(96, 20)
        Me.TextBoxDrugGenericName.Name = "TextBoxDrugGenericName"
        Me.TextBoxDrugGenericName.Size = New System.Drawing.Size(208, 20)
        Me.TextBoxDrugGenericName.TabIndex = 1
        Me.TextBoxDrugGenericName.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 16)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Trade name"
        '
        'TextBoxDrugTradeName
        '
        Me.TextBoxDrugTradeName.Location = New System.Drawing.Point(96, 46)
        Me.TextBoxDrugTradeName.Name = "TextBoxDrugTradeName"
        Me.TextBoxDrugTradeName.Size = New System.Drawing.Size(208, 20)
        Me.TextBoxDrugTradeName.TabIndex = 3
        Me.TextBoxDrugTradeName.Text = ""
        '
        'ButtonDrugPicture
        '
        Me.ButtonDrugPicture.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonDrugPicture.Location = New System.Drawing.Point(324, 14)
        Me.ButtonDrugPicture.Name = "ButtonDrugPicture"
        Me.ButtonDrugPicture.Size = New System.Drawing.Size(120, 70)
        Me.ButtonDrugPicture.TabIndex = 1
        Me.ButtonDrugPicture.Text = "Picture"
        Me.ButtonDrugPicture.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ComboBoxDrugTypeOfPreparation)
        Me.GroupBox6.Location = New System.Drawing.Point(4, 88)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(150, 48)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Preparation"
        '
        'ComboBoxDrugTypeOfPreparation
        '
        Me.ComboBoxDrugTypeOfPreparation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDrugTypeOfPreparation.Items.AddRange(New Object() {"Tablet", "Capsule", "Mixture", "Syrup", "Suspension", "Elixir", "Injection", "Infusion", "Suppository", "Drops", "Cream"})
        Me.ComboBoxDrugTypeOfPreparation.Location = New System.Drawing.Point(8, 18)
        Me.ComboBoxDrugTypeOfPreparation.Name = "ComboBoxDrugTypeOfPreparation"
        Me.ComboBoxDrugTypeOfPreparation.Size = New System.Drawing.Size(134, 21)
        Me.ComboBoxDrugTypeOfPreparation.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ComboBoxDrugClass)
        Me.GroupBox7.Location = New System.Drawing.Point(160, 88)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(284, 48)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Class"
        '
        'ComboBoxDrugClass
        '
        Me.ComboBoxDrugClass.Location = New System.Drawing.Point(8, 18)
        Me.ComboBoxDrugClass.Name = "ComboBoxDrugClass"
        Me.ComboBoxDrugClass.Size = New System.Drawing.Size(268, 21)
        Me.ComboBoxDrugClass.TabIndex = 0
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.TextBoxDrugDose)
        Me.GroupBox18.Controls.Add(Me.ListBoxDrugDoseUnit)
        Me.GroupBox18.Controls.Add(Me.Label17)
        Me.GroupBox18.Controls.Add(Me.PanelDrugIn)
        Me.GroupBox18.Location = New System.Drawing.Point(4, 140)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(440, 48)
        Me.GroupBox18.TabIndex = 4
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Strength"
        '
        'TextBoxDrugDose
        '
        Me.TextBoxDrugDose.Location = New System.Drawing.Point(8, 18)
        Me.TextBoxDrugDose.Name = "TextBoxDrugDose"
        Me.TextBoxDrugDose.Size = New System.Drawing.Size(64, 20)
        Me.TextBoxDrugDose.TabIndex = 0
        Me.TextBoxDrugDose.Text = ""
        '
        'ListBoxDrugDoseUnit
        '
        Me.ListBoxDrugDoseUnit.Items.AddRange(New Object() {"kilo", "", "milli", "micro", "nano"})
        Me.ListBoxDrugDoseUnit.Location = New System.Drawing.Point(76, 18)
        Me.ListBoxDrugDoseUnit.Name = "ListBoxDrugDoseUnit"
        Me.ListBoxDrugDoseUnit.Size = New System.Drawing.Size(64, 21)
        Me.ListBoxDrugDoseUnit.TabIndex = 1
        Me.ListBoxDrugDoseUnit.Text = "milli"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(144, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 16)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "g"
        '
        'PanelDrugIn
        '
        Me.PanelDrugIn.Controls.Add(Me.Label21)
        Me.PanelDrugIn.Controls.Add(Me.TextBoxDrugDoseIn)
        Me.PanelDrugIn.Controls.Add(Me.ComboBoxDrugDoseInUnits)
        Me.PanelDrugIn.Controls.Add(Me.Label18)
        Me.PanelDrugIn.Location = New System.Drawing.Point(168, 12)
        Me.PanelDrugIn.Name = "PanelDrugIn"
        Me.PanelDrugIn.Size = New System.Drawing.Size(200, 30)
        Me.PanelDrugIn.TabIndex = 3
        Me.PanelDrugIn.Visible = False
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(0, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "in"
        '
        'TextBoxDrugDoseIn
        '
        Me.TextBoxDrugDoseIn.Location = New System.Drawing.Point(22, 6)
        Me.TextBoxDrugDoseIn.Name = "TextBoxDrugDoseIn"
        Me.TextBoxDrugDoseIn.Size = New System.Drawing.Size(64, 20)
        Me.TextBoxDrugDoseIn.TabIndex = 1
        Me.TextBoxDrugDoseIn.Text = ""
        '
        'ComboBoxDrugDoseInUnits
        '
        Me.ComboBoxDrugDoseInUnits.Items.AddRange(New Object() {"", "milli"})
        Me.ComboBoxDrugDoseInUnits.Location = New System.Drawing.Point(90, 6)
        Me.ComboBoxDrugDoseInUnits.Name = "ComboBoxDrugDoseInUnits"
        Me.ComboBoxDrugDoseInUnits.Size = New System.Drawing.Size(64, 21)
        Me.ComboBoxDrugDoseInUnits.TabIndex = 2
        Me.ComboBoxDrugDoseInUnits.Text = "milli"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(158, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 16)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "L"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.ImageList = Me.ImageList1
        Me.TabControl2.Location = New System.Drawing.Point(4, 192)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(440, 140)
        Me.TabControl2.TabIndex = 5
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel1)
        Me.TabPage4.Controls.Add(Me.Panel2)
        Me.TabPage4.Controls.Add(Me.Panel3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(432, 113)
        Me.TabPage4.Text = "Usual dose"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel4)
        Me.TabPage5.Controls.Add(Me.Panel6)
        Me.TabPage5.Controls.Add(Me.Panel7)
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Controls.Add(Me.groupbox12)
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Controls.Add(Me.TextBoxDividedDoses)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(432, 113)
        Me.TabPage5.Text = "Dose by weight or area"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.TextBoxDrugUsualDoseFrom)
        Me.Panel1.Controls.Add(Me.ComboBoxDrugUsualDoseFromUnit)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Location = New System.Drawing.Point(4, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(236, 28)
        Me.Panel1.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(4, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "From"
        '
        'TextBoxDrugUsualDoseFrom
        '
        Me.TextBoxDrugUsualDoseFrom.Location = New System.Drawing.Point(70, 4)
        Me.TextBoxDrugUsualDoseFrom.Name = "TextBoxDrugUsualDoseFrom"
        Me.TextBoxDrugUsualDoseFrom.Size = New System.Drawing.Size(64, 20)
        Me.TextBoxDrugUsualDoseFrom.TabIndex = 1
        Me.TextBoxDrugUsualDoseFrom.Text = ""
        '
        'ComboBoxDrugUsualDoseFromUnit
        '
        Me.ComboBoxDrugUsualDoseFromUnit.Items.AddRange(New Object() {"kilo", "", "milli", "micro", "nano"})
        Me.ComboBoxDrugUsualDoseFromUnit.Location = New System.Drawing.Point(138, 4)
        Me.ComboBoxDrugUsualDoseFromUnit.Name = "ComboBoxDrugUsualDoseFromUnit"
        Me.ComboBoxDrugUsualDoseFromUnit.Size = New System.Drawing.Size(64, 21)
        Me.ComboBoxDrugUsualDoseFromUnit.TabIndex = 2
        Me.ComboBoxDrugUsualDoseFromUnit.Text = "milli"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(206, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 16)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "g"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.TextBoxDrugUsualDoseTo)
        Me.Panel2.Controls.Add(Me.ComboBoxDrugUsualDoseToUnit)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Location = New System.Drawing.Point(4, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(236, 28)
        Me.Panel2.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(4, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 16)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "To"
        '
        'TextBoxDrugUsualDoseTo
        '
        Me.TextBoxDrugUsualDoseTo.Location = New System.Drawing.Point(70, 4)
        Me.TextBoxDrugUsualDoseTo.Name = "TextBoxDrugUsualDoseTo"
        Me.TextBoxDrugUsualDoseTo.Size = New System.Drawing.Size(64, 20)
        Me.TextBoxDrugUsualDoseTo.TabIndex = 1
        Me.TextBoxDrugUsualDoseTo.Text = ""
        '
        'ComboBoxDrugUsualDoseToUnit
        '
        Me.ComboBoxDrugUsualDoseToUnit.Items.AddRange(New Object() {"kilo", "", "milli", "micro", "nano"})
        Me.ComboBoxDrugUsualDoseToUnit.Location = New System.Drawing.Point(138, 4)
        Me.ComboBoxDrugUsualDoseToUnit.Name = "ComboBoxDrugUsualDoseToUnit"
        Me.ComboBoxDrugUsualDoseToUnit.Size = New System.Drawing.Size(64, 21)
        Me.ComboBoxDrugUsualDoseToUnit.TabIndex = 2
        Me.ComboBoxDrugUsualDoseToUnit.Text = "milli"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(206, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 16)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "g"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.TextBoxDrugDoseIncrement)
        Me.Panel3.Controls.Add(Me.ComboBoxDrugIncrementUnit)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Location = New System.Drawing.Point(4, 74)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(236, 28)
        Me.Panel3.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(4, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Increment"
        '
        'TextBoxDrugDoseIncrement
        '
        Me.TextBoxDrugDoseIncrement.Location = New System.Drawing.Point(70, 4)
        Me.TextBoxDrugDoseIncrement.Name = "TextBoxDrugDoseIncrement"
        Me.TextBoxDrugDoseIncrement.Size = New System.Drawing.Size(64, 20)
        Me.TextBoxDrugDoseIncrement.TabIndex = 1
        Me.TextBoxDrugDoseIncrement.Text = ""
        '
        'ComboBoxDrugIncrementUnit
        '
        Me.ComboBoxDrugIncrementUnit.Items.AddRange(New Object() {"kilo", "", "milli", "micro", "nano"})
        Me.ComboBoxDrugIncrementUnit.Location = New System.Drawing.Point(138, 4)
        Me.ComboBoxDrugIncrementUnit.Name = "ComboBoxDrugIncrementUnit"
        Me.ComboBoxDrugIncrementUnit.Size = New System.Drawing.Size(64, 21)
        Me.ComboBoxDrugIncrementUnit.TabIndex = 2
        Me.ComboBoxDrugIncrementUnit.Text = "milli"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(206, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(20, 16)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "g"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.TextBoxKgDoseFrom)
        Me.Panel4.Controls.Add(Me.ComboBoxKgDoseFromUnit)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Location = New System.Drawing.Point(4, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(236, 28)
        Me.Panel4.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(4, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 16)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "From"
        '
        'TextBoxKgDoseFrom
        '
        Me.TextBoxKgDoseFrom.Location = New System.Drawing.Point(70, 4)
        Me.TextBoxKgDoseFrom.Name = "TextBoxKgDoseFrom"
        Me.TextBoxKgDoseFrom.Size = New System.Drawing.Size(64, 20)
        Me.TextBoxKgDoseFrom.TabIndex = 1
        Me.TextBoxKgDoseFrom.Text = ""
        '
        'ComboBoxKgDoseFromUnit
        '
        Me.ComboBoxKgDoseFromUnit.Items.AddRange(New Object() {"kilo", "", "milli", "micro", "nano"})
        Me.ComboBoxKgDoseFromUnit.Location = New System.Drawing.Point(138, 4)
        Me.ComboBoxKgDoseFromUnit.Name = "ComboBoxKgDoseFromUnit"
        Me.ComboBoxKgDoseFromUnit.Size = New System.Drawing.Size(64, 21)
        Me.ComboBoxKgDoseFromUnit.TabIndex = 2
        Me.ComboBoxKgDoseFromUnit.Text = "milli"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(206, 6)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(20, 16)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "g"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.TextBoxKgDoseTo)
        Me.Panel6.Controls.Add(Me.ComboBoxKgDoseToUnit)
        Me.Panel6.Controls.Add(Me.Label30)
        Me.Panel6.Location = New System.Drawing.Point(4, 40)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(236, 28)
        Me.Panel6.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(4, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(64, 16)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "To"
        '
        'TextBoxKgDoseTo
        '
        Me.TextBoxKgDoseTo.Location = New System.Drawing.Point(70, 4)
        Me.TextBoxKgDoseTo.Name = "TextBoxKgDoseTo"
        Me.TextBoxKgDoseTo.Size = New System.Drawing.Size(64, 20)
        Me.TextBoxKgDoseTo.TabIndex = 1
        Me.TextBoxKgDoseTo.Text = ""
        '
        'ComboBoxKgDoseToUnit
        '
        Me.ComboBoxKgDoseToUnit.Items.AddRange(New Object() {"kilo", "", "milli", "micro", "nano"})
        Me.ComboBoxKgDoseToUnit.Location = New System.Drawing.Point(138, 4)
        Me.ComboBoxKgDoseToUnit.Name = "ComboBoxKgDoseToUnit"
        Me.ComboBoxKgDoseToUnit.Size = New System.Drawing.Size(64, 21)
        Me.ComboBoxKgDoseToUnit.TabIndex = 2
        Me.ComboBoxKgDoseToUnit.Text = "milli"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(206, 6)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(20, 16)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "g"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label28)
        Me.Panel7.Controls.Add(Me.TextBoxKgDoseIncrement)
        Me.Panel7.Controls.Add(Me.ComboBoxKgDoseIncrementUnit)
        Me.Panel7.Controls.Add(Me.Label31)
        Me.Panel7.Location = New System.Drawing.Point(4, 74)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(236, 28)
        Me.Panel7.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(4, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(64, 16)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Increment"
        '
        'TextBoxKgDoseIncrement
        '
        Me.TextBoxKgDoseIncrement.Location = New System.Drawing.Point(70, 4)
        Me.TextBoxKgDoseIncrement.Name = "TextBoxKgDoseIncrement"
        Me.TextBoxKgDoseIncrement.Size = New System.Drawing.Size(64, 20)
        Me.TextBoxKgDoseIncrement.TabIndex = 1
        Me.TextBoxKgDoseIncrement.Text = ""
        '
        'ComboBoxKgDoseIncrementUnit
        '
        Me.ComboBoxKgDoseIncrementUnit.Items.AddRange(New Object() {"kilo", "", "milli", "micro", "nano"})
        Me.ComboBoxKgDoseIncrementUnit.Location = New System.Drawing.Point(138, 4)
        Me.ComboBoxKgDoseIncrementUnit.Name = "ComboBoxKgDoseIncrementUnit"
        Me.ComboBoxKgDoseIncrementUnit.Size = New System.Drawing.Size(64, 21)
        Me.ComboBoxKgDoseIncrementUnit.TabIndex = 2
        Me.ComboBoxKgDoseIncrementUnit.Text = "milli"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(206, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(20, 16)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "g"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RadioButtonPaediatric)
        Me.GroupBox11.Controls.Add(Me.RadioButtonPaediatric1)
        Me.GroupBox11.Location = New System.Drawing.Point(244, 0)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(184, 42)
        Me.GroupBox11.TabIndex = 3
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Patient"
        '
        'RadioButtonPaediatric
        '
        Me.RadioButtonPaediatric.Checked = True
        Me.RadioButtonPaediatric.Location = New System.Drawing.Point(8, 16)
        Me.RadioButtonPaediatric.Name = "RadioButtonPaediatric"
        Me.RadioButtonPaediatric.Size = New System.Drawing.Size(76, 20)
        Me.RadioButtonPaediatric.TabIndex = 0
        Me.RadioButtonPaediatric.Text = "Adult"
        '
        'RadioButtonPaediatric1
        '
        Me.RadioButtonPaediatric1.Location = New System.Drawing.Point(88, 16)
        Me.RadioButtonPaediatric1.Name = "RadioButtonPaediatric1"
        Me.RadioButtonPaediatric1.Size = New System.Drawing.Size(88, 20)
        Me.RadioButtonPaediatric1.TabIndex = 1
        Me.RadioButtonPaediatric1.Text = "Paediatric"
        '
        'groupbox12
        '
        Me.groupbox12.Controls.Add(Me.RadioButton1)
        Me.groupbox12.Controls.Add(Me.RadioButton2)
        Me.groupbox12.Location = New System.Drawing.Point(244, 44)
        Me.groupbox12.Name = "groupbox12"
        Me.groupbox12.Size = New System.Drawing.Size(184, 40)
        Me.groupbox12.TabIndex = 4
        Me.groupbox12.TabStop = False
        Me.groupbox12.Text = "Dose per"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 14)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(76, 20)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "kg"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(88, 14)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(88, 20)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "m2"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(248, 90)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(120, 16)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "Doses in 24 hours"
        '
        'TextBoxDividedDoses
        '
        Me.TextBoxDividedDoses.Location = New System.Drawing.Point(372, 88)
        Me.TextBoxDividedDoses.Name = "TextBoxDividedDoses"
        Me.TextBoxDividedDoses.Size = New System.Drawing.Size(48, 20)
        Me.TextBoxDividedDoses.TabIndex = 6
        Me.TextBoxDividedDoses.Text = ""
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.TextBoxDrugInstructions)
        Me.GroupBox13.Controls.Add(Me.ListBoxDrugInstructions)
        Me.GroupBox13.Controls.Add(Me.Panel8)
        Me.GroupBox13.Location = New System.Drawing.Point(4, 336)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(440, 124)
        Me.GroupBox13.TabIndex = 6
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Instructions"
        '
        'TextBoxDrugInstructions
        '
        Me.TextBoxDrugInstructions.Location = New System.Drawing.Point(8, 18)
        Me.TextBoxDrugInstructions.Name = "TextBoxDrugInstructions"
        Me.TextBoxDrugInstructions.Size = New System.Drawing.Size(340, 20)
        Me.TextBoxDrugInstructions.TabIndex = 0
        Me.TextBoxDrugInstructions.Text = ""
        '
        'ListBoxDrugInstructions
        '
        Me.ListBoxDrugInstructions.Location = New System.Drawing.Point(8, 42)
        Me.ListBoxDrugInstructions.Name = "ListBoxDrugInstructions"
        Me.ListBoxDrugInstructions.Size = New System.Drawing.Size(340, 69)
        Me.ListBoxDrugInstructions.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.ButtonDrugInstructionsAdd)
        Me.Panel8.Controls.Add(Me.ButtonDrugInstructionsEdit)
        Me.Panel8.Controls.Add(Me.ButtonDrugInstructionsDelete)
        Me.Panel8.Controls.Add(Me.ButtonDrugInstructionsClear)
        Me.Panel8.Location = New System.Drawing.Point(352, 12)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(84, 108)
        Me.Panel8.TabIndex = 2
        '
        'ButtonDrugInstructionsAdd
        '
        Me.ButtonDrugInstructionsAdd.Enabled = False
        Me.ButtonDrugInstructionsAdd.Location = New System.Drawing.Point(4, 4)
        Me.ButtonDrugInstructionsAdd.Name = "ButtonDrugInstructionsAdd"
        Me.ButtonDrugInstructionsAdd.Size = New System.Drawing.Size(76, 24)
        Me.ButtonDrugInstructionsAdd.TabIndex = 0
        Me.ButtonDrugInstructionsAdd.Text = "Add"
        '
        'ButtonDrugInstructionsEdit
        '
        Me.ButtonDrugInstructionsEdit.Enabled = False
        Me.ButtonDrugInstructionsEdit.Location = New System.Drawing.Point(4, 30)
        Me.ButtonDrugInstructionsEdit.Name = "ButtonDrugInstructionsEdit"
        Me.ButtonDrugInstructionsEdit.Size = New System.Drawing.Size(76, 24)
        Me.ButtonDrugInstructionsEdit.TabIndex = 1
        Me.ButtonDrugInstructionsEdit.Text = "Edit"
        '
        'ButtonDrugInstructionsDelete
        '
        Me.ButtonDrugInstructionsDelete.Enabled = False
        Me.ButtonDrugInstructionsDelete.Location = New System.Drawing.Point(4, 56)
        Me.ButtonDrugInstructionsDelete.Name = "ButtonDrugInstructionsDelete"
        Me.ButtonDrugInstructionsDelete.Size = New System.Drawing.Size(76, 24)
        Me.ButtonDrugInstructionsDelete.TabIndex = 2
        Me.ButtonDrugInstructionsDelete.Text = "Delete"
        '
        'ButtonDrugInstructionsClear
        '
        Me.ButtonDrugInstructionsClear.Location = New System.Drawing.Point(4, 82)
        Me.ButtonDrugInstructionsClear.Name = "ButtonDrugInstructionsClear"
        Me.ButtonDrugInstructionsClear.Size = New System.Drawing.Size(76, 24)
        Me.ButtonDrugInstructionsClear.TabIndex = 3
        Me.ButtonDrugInstructionsClear.Text = "Clear"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel5)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 466)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(688, 46)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = ""
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ButtonDrugAdd)
        Me.Panel5.Controls.Add(Me.ButtonDrugEdit)
        Me.Panel5.Controls.Add(Me.ButtonDrugDelete)
        Me.Panel5.Controls.Add(Me.ButtonDrugClear)
        Me.Panel5.Controls.Add(Me.ButtonDrugSave)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 16)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(682, 27)
        Me.Panel5.TabIndex = 0
        '
        'ButtonDrugAdd
        '
        Me.ButtonDrugAdd.Location = New System.Drawing.Point(5, 0)
        Me.ButtonDrugAdd.Name = "ButtonDrugAdd"
        Me.ButtonDrugAdd.Size = New System.Drawing.Size(76, 24)
        Me.ButtonDrugAdd.TabIndex = 0
        Me.ButtonDrugAdd.Text = "Add"
        '
        'ButtonDrugEdit
        '
        Me.ButtonDrugEdit.Enabled = False
        Me.ButtonDrugEdit.Location = New System.Drawing.Point(85, 0)
        Me.ButtonDrugEdit.Name = "ButtonDrugEdit"
        Me.ButtonDrugEdit.Size = New System.Drawing.Size(76, 24)
        Me.ButtonDrugEdit.TabIndex = 1
        Me.ButtonDrugEdit.Text = "Edit"
        '
        'ButtonDrugDelete
        '
        Me.ButtonDrugDelete.Enabled = False
        Me.ButtonDrugDelete.Location = New System.Drawing.Point(165, 0)
        Me.ButtonDrugDelete.Name = "ButtonDrugDelete"
        Me.ButtonDrugDelete.Size = New System.Drawing.Size(76, 24)
        Me.ButtonDrugDelete.TabIndex = 2
        Me.ButtonDrugDelete.Text = "Delete"
        '
        'ButtonDrugClear
        '
        Me.ButtonDrugClear.Location = New System.Drawing.Point(245, 0)
        Me.ButtonDrugClear.Name = "ButtonDrugClear"
        Me.ButtonDrugClear.Size = New System.Drawing.Size(76, 24)
        Me.ButtonDrugClear.TabIndex = 3
        Me.ButtonDrugClear.Text = "Clear"
        '
        'ButtonDrugSave
        '
        Me.ButtonDrugSave.Enabled = False
        Me.ButtonDrugSave.Location = New System.Drawing.Point(325, 0)
        Me.ButtonDrugSave.Name = "ButtonDrugSave"
        Me.ButtonDrugSave.Size = New System.Drawing.Size(76, 24)
        Me.ButtonDrugSave.TabIndex = 4
        Me.ButtonDrugSave.Text = "Save"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListBoxIVFluids)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 500)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "IV fluids"
        '
        'ListBoxIVFluids
        '
        Me.ListBoxIVFluids.Location = New System.Drawing.Point(8, 20)
        Me.ListBoxIVFluids.Name = "ListBoxIVFluids"
        Me.ListBoxIVFluids.Size = New System.Drawing.Size(224, 472)
        Me.ListBoxIVFluids.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(256, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(440, 32)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Volumes are in litres and times in hours. Questions pick a volume and a time from these ranges, in the steps given."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(256, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Name"
        '
        'TextBoxIVFluidName
        '
        Me.TextBoxIVFluidName.Location = New System.Drawing.Point(320, 48)
        Me.TextBoxIVFluidName.Name = "TextBoxIVFluidName"
        Me.TextBoxIVFluidName.Size = New System.Drawing.Size(376, 20)
        Me.TextBoxIVFluidName.TabIndex = 3
        Me.TextBoxIVFluidName.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.TextBoxIVVolumeFrom)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.TextBoxIVVolumeTo)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Location = New System.Drawing.Point(256, 80)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(216, 52)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Volume range"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "From"
        '
        'TextBoxIVVolumeFrom
        '
        Me.TextBoxIVVolumeFrom.Location = New System.Drawing.Point(44, 20)
        Me.TextBoxIVVolumeFrom.Name = "TextBoxIVVolumeFrom"
        Me.TextBoxIVVolumeFrom.Size = New System.Drawing.Size(48, 20)
        Me.TextBoxIVVolumeFrom.TabIndex = 1
        Me.TextBoxIVVolumeFrom.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(96, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "to"
        '
        'TextBoxIVVolumeTo
        '
        Me.TextBoxIVVolumeTo.Location = New System.Drawing.Point(118, 20)
        Me.TextBoxIVVolumeTo.Name = "TextBoxIVVolumeTo"
        Me.TextBoxIVVolumeTo.Size = New System.Drawing.Size(48, 20)
        Me.TextBoxIVVolumeTo.TabIndex = 3
        Me.TextBoxIVVolumeTo.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(170, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "litres"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxIVVolumeIncrement)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Location = New System.Drawing.Point(480, 80)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(216, 52)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Volume increment"
        '
        'TextBoxIVVolumeIncrement
        '
        Me.TextBoxIVVolumeIncrement.Location = New System.Drawing.Point(8, 20)
        Me.TextBoxIVVolumeIncrement.Name = "TextBoxIVVolumeIncrement"
        Me.TextBoxIVVolumeIncrement.Size = New System.Drawing.Size(48, 20)
        Me.TextBoxIVVolumeIncrement.TabIndex = 0
        Me.TextBoxIVVolumeIncrement.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(60, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 16)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "mL"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TextBoxIVTimeFrom)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.TextBoxIVTimeTo)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Location = New System.Drawing.Point(256, 140)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(216, 52)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Time range"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "From"
        '
        'TextBoxIVTimeFrom
        '
        Me.TextBoxIVTimeFrom.Location = New System.Drawing.Point(44, 20)
        Me.TextBoxIVTimeFrom.Name = "TextBoxIVTimeFrom"
        Me.TextBoxIVTimeFrom.Size = New System.Drawing.Size(48, 20)
        Me.TextBoxIVTimeFrom.TabIndex = 1
        Me.TextBoxIVTimeFrom.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(96, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 16)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "to"
        '
        'TextBoxIVTimeTo
        '
        Me.TextBoxIVTimeTo.Location = New System.Drawing.Point(118, 20)
        Me.TextBoxIVTimeTo.Name = "TextBoxIVTimeTo"
        Me.TextBoxIVTimeTo.Size = New System.Drawing.Size(48, 20)
        Me.TextBoxIVTimeTo.TabIndex = 3
        Me.TextBoxIVTimeTo.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(170, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 16)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "hours"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBoxIVTimeIncrement)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Location = New System.Drawing.Point(480, 140)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(216, 52)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Time increment"
        '
        'TextBoxIVTimeIncrement
        '
        Me.TextBoxIVTimeIncrement.Location = New System.Drawing.Point(8, 20)
        Me.TextBoxIVTimeIncrement.Name = "TextBoxIVTimeIncrement"
        Me.TextBoxIVTimeIncrement.Size = New System.Drawing.Size(48, 20)
        Me.TextBoxIVTimeIncrement.TabIndex = 0
        Me.TextBoxIVTimeIncrement.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(60, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "minutes"
        '
        'Preparation
        '
        Me.Preparation.Controls.Add(Me.CheckBoxIVPrep1)
        Me.Preparation.Controls.Add(Me.CheckBoxIVPrep2)
        Me.Preparation.Controls.Add(Me.CheckBoxIVPrep3)
        Me.Preparation.Controls.Add(Me.CheckBoxIVPrep4)
        Me.Preparation.Controls.Add(Me.Label16)
        Me.Preparation.Location = New System.Drawing.Point(256, 200)
        Me.Preparation.Name = "Preparation"
        Me.Preparation.Size = New System.Drawing.Size(440, 76)
        Me.Preparation.TabIndex = 8
        Me.Preparation.TabStop = False
        Me.Preparation.Text = "Bag sizes"
        '
        'CheckBoxIVPrep1
        '
        Me.CheckBoxIVPrep1.Location = New System.Drawing.Point(8, 18)
        Me.CheckBoxIVPrep1.Name = "CheckBoxIVPrep1"
        Me.CheckBoxIVPrep1.Size = New System.Drawing.Size(96, 24)
        Me.CheckBoxIVPrep1.TabIndex = 0
        Me.CheckBoxIVPrep1.Text = "1000 mL"
        '
        'CheckBoxIVPrep2
        '
        Me.CheckBoxIVPrep2.Location = New System.Drawing.Point(112, 18)
        Me.CheckBoxIVPrep2.Name = "CheckBoxIVPrep2"
        Me.CheckBoxIVPrep2.Size = New System.Drawing.Size(96, 24)
        Me.CheckBoxIVPrep2.TabIndex = 1
        Me.CheckBoxIVPrep2.Text = "500 mL"
        '
        'CheckBoxIVPrep3
        '
        Me.CheckBoxIVPrep3.Location = New System.Drawing.Point(216, 18)
        Me.CheckBoxIVPrep3.Name = "CheckBoxIVPrep3"
        Me.CheckBoxIVPrep3.Size = New System.Drawing.Size(96, 24)
        Me.CheckBoxIVPrep3.TabIndex = 2
        Me.CheckBoxIVPrep3.Text = "250 mL"
        '
        'CheckBoxIVPrep4
        '
        Me.CheckBoxIVPrep4.Location = New System.Drawing.Point(320, 18)
        Me.CheckBoxIVPrep4.Name = "CheckBoxIVPrep4"
        Me.CheckBoxIVPrep4.Size = New System.Drawing.Size(96, 24)
        Me.CheckBoxIVPrep4.TabIndex = 3
        Me.CheckBoxIVPrep4.Text = "100 mL"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(424, 16)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Questions use the bags ticked, or 1000 mL when none is ticked."
        '
        'ButtonIVAdd
        '
        Me.ButtonIVAdd.Location = New System.Drawing.Point(256, 288)
        Me.ButtonIVAdd.Name = "ButtonIVAdd"
        Me.ButtonIVAdd.Size = New System.Drawing.Size(76, 24)
        Me.ButtonIVAdd.TabIndex = 9
        Me.ButtonIVAdd.Text = "Add"
        '
        'ButtonIVEdit
        '
        Me.ButtonIVEdit.Enabled = False
        Me.ButtonIVEdit.Location = New System.Drawing.Point(336, 288)
        Me.ButtonIVEdit.Name = "ButtonIVEdit"
        Me.ButtonIVEdit.Size = New System.Drawing.Size(76, 24)
        Me.ButtonIVEdit.TabIndex = 10
        Me.ButtonIVEdit.Text = "Edit"
        '
        'ButtonIVDelete
        '
        Me.ButtonIVDelete.Enabled = False
        Me.ButtonIVDelete.Location = New System.Drawing.Point(416, 288)
        Me.ButtonIVDelete.Name = "ButtonIVDelete"
        Me.ButtonIVDelete.Size = New System.Drawing.Size(76, 24)
        Me.ButtonIVDelete.TabIndex = 11
        Me.ButtonIVDelete.Text = "Delete"
        '
        'ButtonIVFluidClear
        '
        Me.ButtonIVFluidClear.Location = New System.Drawing.Point(496, 288)
        Me.ButtonIVFluidClear.Name = "ButtonIVFluidClear"
        Me.ButtonIVFluidClear.Size = New System.Drawing.Size(76, 24)
        Me.ButtonIVFluidClear.TabIndex = 12
        Me.ButtonIVFluidClear.Text = "Clear"
        '
        'ButtonIVSave
        '
        Me.ButtonIVSave.Enabled = False
        Me.ButtonIVSave.Location = New System.Drawing.Point(576, 288)
        Me.ButtonIVSave.Name = "ButtonIVSave"
        Me.ButtonIVSave.Size = New System.Drawing.Size(76, 24)
        Me.ButtonIVSave.TabIndex = 13
        Me.ButtonIVSave.Text = "Save"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(256, 320)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(440, 32)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Add makes a new fluid from the fields; Edit changes the fluid chosen in the list. Save writes the database."
        '
        'FormDatabases
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(712, 548)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Splitter1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "FormDatabases"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Databases"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.PanelDrugIn.ResumeLayout(False)
        Me.PanelDrugIn.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.groupbox12.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Preparation.ResumeLayout(False)
        Me.Preparation.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
