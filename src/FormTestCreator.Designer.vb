Option Strict Off
Option Explicit On
Imports RTBExVB

Partial Public Class FormTestCreator
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTestCreator))
        Me.ImageListTick = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListText = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.printDialog1 = New System.Windows.Forms.PrintDialog
        Me.pageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.MainMenu = New System.Windows.Forms.MainMenu
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.StatusBar = New System.Windows.Forms.StatusBar
        Me.SplitterStatus = New System.Windows.Forms.Splitter
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TabControlGenerateQuestion = New System.Windows.Forms.TabControl
        Me.TabPageGenerate = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonGenerateQuestion = New System.Windows.Forms.Button
        Me.LabelQuestionDescription = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.TreeViewGenerate = New System.Windows.Forms.TreeView
        Me.TabPageTestQuestions = New System.Windows.Forms.TabPage
        Me.LabelTestName = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.ButtonTestDeleteQuestion = New System.Windows.Forms.Button
        Me.ListViewTest = New System.Windows.Forms.ListView
        Me.Splitter4 = New System.Windows.Forms.Splitter
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.PanelQuestionNav = New System.Windows.Forms.Panel
        Me.LabelQuestionStatus = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.ButtonAddQuestion = New System.Windows.Forms.Button
        Me.ButtonEditQuestion = New System.Windows.Forms.Button
        Me.ButtonClearAll = New System.Windows.Forms.Button
        Me.TabControlQuestion = New System.Windows.Forms.TabControl
        Me.TabStandard = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ButtonClearQuestion = New System.Windows.Forms.Button
        Me.TextBoxQuestion = New System.Windows.Forms.TextBox
        Me.TabPageMultiChoice = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panelmulti = New System.Windows.Forms.Panel
        Me.TextBoxMulti = New System.Windows.Forms.TextBox
        Me.ButtonAddMulti = New System.Windows.Forms.Button
        Me.ButtonDeleteMulti = New System.Windows.Forms.Button
        Me.ButtonClearMulti = New System.Windows.Forms.Button
        Me.LinkLabelMakeMultiAnswer = New System.Windows.Forms.LinkLabel
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.ListViewMulti = New System.Windows.Forms.ListView
        Me.Splitter3 = New System.Windows.Forms.Splitter
        Me.TabControlSolution = New System.Windows.Forms.TabControl
        Me.TabPageAnswer = New System.Windows.Forms.TabPage
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.PanelAnswer = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxAnswer = New System.Windows.Forms.TextBox
        Me.ListViewAnswer = New System.Windows.Forms.ListView
        Me.ButtonAddAnswer = New System.Windows.Forms.Button
        Me.ButtonDeleteAnswer = New System.Windows.Forms.Button
        Me.ButtonClear = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabControlHelp = New System.Windows.Forms.TabControl
        Me.TabPageHelp1 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ButtonClearHelp1 = New System.Windows.Forms.Button
        Me.TextBoxHelp = New System.Windows.Forms.TextBox
        Me.TabPageHelp2 = New System.Windows.Forms.TabPage
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.ButtonClearHelp2 = New System.Windows.Forms.Button
        Me.TextBoxHelp2 = New System.Windows.Forms.TextBox
        Me.TabPagefeatures = New System.Windows.Forms.TabPage
        Me.TabControlFeatures = New System.Windows.Forms.TabControl
        Me.TabPagePad = New System.Windows.Forms.TabPage
        Me.CheckBoxShowPad = New System.Windows.Forms.CheckBox
        Me.GroupBoxPad = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxPadDrug = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxPadDose = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxPadRoute = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxPadAdditional = New System.Windows.Forms.TextBox
        Me.TabPageBottle = New System.Windows.Forms.TabPage
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.GroupBoxBottle = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxBottleName = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxBottleDose = New System.Windows.Forms.TextBox
        Me.GroupBoxPicture = New System.Windows.Forms.GroupBox
        Me.CheckBoxSystemPic = New System.Windows.Forms.CheckBox
        Me.SelectPicBack = New System.Windows.Forms.PictureBox
        Me.PictureBoxPreview = New System.Windows.Forms.PictureBox
        Me.SelectPicForward = New System.Windows.Forms.PictureBox
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.TextBoxPicture = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.PanelPROPbASETop = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBoxTypeTestName = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextBoxTestDescription = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBoxHelpLink = New System.Windows.Forms.TextBox
        Me.OptionCheckBoxShowInMenu = New System.Windows.Forms.CheckBox
        Me.OptionCheckBoxStandAlone = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TextBoxAuthorInfo = New System.Windows.Forms.TextBox
        Me.Splitter5 = New System.Windows.Forms.Splitter
        Me.PanelPropBaseBottom = New System.Windows.Forms.Panel
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CheckBoxTestUseSystemPicture = New System.Windows.Forms.CheckBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTestPreview = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PanelTestPictureFile = New System.Windows.Forms.Panel
        Me.TextBoxTestPicture = New System.Windows.Forms.TextBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.CheckBoxShowPrescriptionPad = New System.Windows.Forms.CheckBox
        Me.CheckBoxShowDoseOnBottle = New System.Windows.Forms.CheckBox
        Me.CheckBoxShowScores = New System.Windows.Forms.CheckBox
        Me.CheckBoxShowAnimationOnCorrect = New System.Windows.Forms.CheckBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.CheckBoxAllowPass = New System.Windows.Forms.CheckBox
        Me.CheckBoxShowMe = New System.Windows.Forms.CheckBox
        Me.CheckBoxCalculator = New System.Windows.Forms.CheckBox
        Me.CheckBoxGames = New System.Windows.Forms.CheckBox
        Me.CheckBoxHideOptions = New System.Windows.Forms.CheckBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.RadioButtonOptionMoveOn = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionDisplayCorrect = New System.Windows.Forms.RadioButton
        Me.RadioButtonGoStraight = New System.Windows.Forms.RadioButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBoxLoginOptionspletion = New System.Windows.Forms.GroupBox
        Me.CheckBoxTestShowResults = New System.Windows.Forms.CheckBox
        Me.RadioButtonTestGoToMainMenu = New System.Windows.Forms.RadioButton
        Me.RadioButtonTestGoToExit = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.CheckBoxLog = New System.Windows.Forms.CheckBox
        Me.TextBoxLogName = New System.Windows.Forms.TextBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.CheckBoxLock = New System.Windows.Forms.CheckBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.PanelSplashBase = New System.Windows.Forms.Panel
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.CheckBoxShowSplash = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBoxSplashButton = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxSplashLinkText = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBoxSplashLinkURL = New System.Windows.Forms.TextBox
        Me.CheckBoxSplashShowPicture = New System.Windows.Forms.CheckBox
        Me.TextBoxSplashPicture = New System.Windows.Forms.TextBox
        Me.PictureBoxSplashPicture = New System.Windows.Forms.PictureBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel
        Me.LinkLabelPreviewSplash = New System.Windows.Forms.LinkLabel
        Me.SplitterSplash1 = New System.Windows.Forms.Splitter
        Me.PanelSplash = New System.Windows.Forms.Panel
        Me.PanelSplashHeading = New System.Windows.Forms.Panel
        Me.TextBoxSplashHeading = New System.Windows.Forms.TextBox
        Me.SplitterSplash2 = New System.Windows.Forms.Splitter
        Me.PanelSplashNavigate = New System.Windows.Forms.Panel
        Me.LinkLabelSplash = New System.Windows.Forms.LinkLabel
        Me.SplashButton = New System.Windows.Forms.Button
        Me.PanelSplashInstructions = New System.Windows.Forms.Panel
        Me.PanelSplashPicture = New System.Windows.Forms.Panel
        Me.SplashPicture = New System.Windows.Forms.PictureBox
        Me.SplitterSplash3 = New System.Windows.Forms.Splitter
        Me.TextBoxSplashInstructions = New System.Windows.Forms.TextBox
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.PanelLogin = New System.Windows.Forms.Panel
        Me.GroupBoxLogIn = New System.Windows.Forms.GroupBox
        Me.CheckBoxRequireLogin = New System.Windows.Forms.CheckBox
        Me.CheckBoxIncorporateLoginIntoSplash = New System.Windows.Forms.CheckBox
        Me.CheckBoxRequireAllFieldsToBeCompleted = New System.Windows.Forms.CheckBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.TextBoxPrompt = New System.Windows.Forms.TextBox
        Me.ButtonAddPrompt = New System.Windows.Forms.Button
        Me.ButtonDeletePrompt = New System.Windows.Forms.Button
        Me.ListViewPrompt = New System.Windows.Forms.ListView
        Me.LinkLabelPreviewLogin = New System.Windows.Forms.LinkLabel
        Me.Splitter6 = New System.Windows.Forms.Splitter
        Me.PanelFurtherInstructionsBase = New System.Windows.Forms.Panel
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.LinkLabel12 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel
        Me.PanelSplashFurtherInstructions = New System.Windows.Forms.Panel
        Me.TextBoxLoginAdditionalInstructions = New System.Windows.Forms.TextBox
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.PanelPrintOptions = New System.Windows.Forms.Panel
        Me.CheckBoxTitle = New System.Windows.Forms.CheckBox
        Me.CheckBoxDescription = New System.Windows.Forms.CheckBox
        Me.CheckBoxQuestions = New System.Windows.Forms.CheckBox
        Me.CheckBoxShowAnswerKey = New System.Windows.Forms.CheckBox
        Me.CheckBoxQHelp = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBoxQuestionPrefix = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBoxSuffix = New System.Windows.Forms.TextBox
        Me.CheckBoxCarriage = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ListBoxMultichoiceLabel = New System.Windows.Forms.ComboBox
        Me.PanelQFont = New System.Windows.Forms.Panel
        Me.LabelQHeading = New System.Windows.Forms.Label
        Me.LabelQDescription = New System.Windows.Forms.Label
        Me.LabelQQuestionHeading = New System.Windows.Forms.Label
        Me.LabelQQuestionText = New System.Windows.Forms.Label
        Me.LabelQAnswer = New System.Windows.Forms.Label
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonGeneratePrintReady = New System.Windows.Forms.Button
        Me.Splitter7 = New System.Windows.Forms.Splitter
        Me.ToolBar2 = New System.Windows.Forms.ToolBar
        Me.ToolBarButtonFile = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonPrint = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonPrintPreview = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonCopy = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonPaste = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonClear = New System.Windows.Forms.ToolBarButton
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.RichTextBoxTest = New RichTextBoxEx
        Me.PictureBoxNul = New System.Windows.Forms.PictureBox
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItemNew = New System.Windows.Forms.MenuItem
        Me.MenuItemOpen = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItemSave = New System.Windows.Forms.MenuItem
        Me.MenuItemSaveAs = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItemClose = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.Panel51 = New System.Windows.Forms.Panel
        Me.Splitter59 = New System.Windows.Forms.Splitter
        Me.Splitter58 = New System.Windows.Forms.Splitter
        Me.Splitter57 = New System.Windows.Forms.Splitter
        Me.Panel50 = New System.Windows.Forms.Panel
        Me.Splitter56 = New System.Windows.Forms.Splitter
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.Splitter55 = New System.Windows.Forms.Splitter
        Me.Splitter54 = New System.Windows.Forms.Splitter
        Me.Splitter53 = New System.Windows.Forms.Splitter
        Me.Splitter49 = New System.Windows.Forms.Splitter
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Splitter61 = New System.Windows.Forms.Splitter
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.Splitter40 = New System.Windows.Forms.Splitter
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.Splitter42 = New System.Windows.Forms.Splitter
        Me.Splitter62 = New System.Windows.Forms.Splitter
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.Splitter52 = New System.Windows.Forms.Splitter
        Me.Panel47 = New System.Windows.Forms.Panel
        Me.Panel43 = New System.Windows.Forms.Panel
        Me.Splitter63 = New System.Windows.Forms.Splitter
        Me.Splitter46 = New System.Windows.Forms.Splitter
        Me.Panel44 = New System.Windows.Forms.Panel
        Me.Splitter64 = New System.Windows.Forms.Splitter
        Me.Splitter65 = New System.Windows.Forms.Splitter
        Me.Splitter66 = New System.Windows.Forms.Splitter
        Me.Splitter67 = New System.Windows.Forms.Splitter
        Me.Splitter47 = New System.Windows.Forms.Splitter
        Me.Splitter68 = New System.Windows.Forms.Splitter
        Me.Panel45 = New System.Windows.Forms.Panel
        Me.Splitter48 = New System.Windows.Forms.Splitter
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.Splitter43 = New System.Windows.Forms.Splitter
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.Splitter41 = New System.Windows.Forms.Splitter
        Me.Splitter50 = New System.Windows.Forms.Splitter
        Me.Splitter45 = New System.Windows.Forms.Splitter
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.Splitter44 = New System.Windows.Forms.Splitter
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.Splitter37 = New System.Windows.Forms.Splitter
        Me.Splitter8 = New System.Windows.Forms.Splitter
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.Splitter36 = New System.Windows.Forms.Splitter
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Splitter35 = New System.Windows.Forms.Splitter
        Me.Splitter34 = New System.Windows.Forms.Splitter
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Splitter33 = New System.Windows.Forms.Splitter
        Me.Splitter28 = New System.Windows.Forms.Splitter
        Me.Splitter32 = New System.Windows.Forms.Splitter
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Splitter27 = New System.Windows.Forms.Splitter
        Me.Splitter26 = New System.Windows.Forms.Splitter
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Splitter18 = New System.Windows.Forms.Splitter
        Me.Splitter31 = New System.Windows.Forms.Splitter
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Splitter30 = New System.Windows.Forms.Splitter
        Me.Splitter29 = New System.Windows.Forms.Splitter
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Splitter16 = New System.Windows.Forms.Splitter
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Splitter25 = New System.Windows.Forms.Splitter
        Me.Splitter24 = New System.Windows.Forms.Splitter
        Me.Splitter23 = New System.Windows.Forms.Splitter
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Splitter22 = New System.Windows.Forms.Splitter
        Me.Splitter21 = New System.Windows.Forms.Splitter
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Splitter20 = New System.Windows.Forms.Splitter
        Me.Splitter19 = New System.Windows.Forms.Splitter
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Splitter15 = New System.Windows.Forms.Splitter
        Me.Splitter17 = New System.Windows.Forms.Splitter
        Me.Splitter14 = New System.Windows.Forms.Splitter
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Splitter13 = New System.Windows.Forms.Splitter
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Splitter12 = New System.Windows.Forms.Splitter
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Splitter11 = New System.Windows.Forms.Splitter
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Splitter10 = New System.Windows.Forms.Splitter
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Splitter9 = New System.Windows.Forms.Splitter
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Splitter38 = New System.Windows.Forms.Splitter
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.Panel48 = New System.Windows.Forms.Panel
        Me.Splitter39 = New System.Windows.Forms.Splitter
        Me.Panel52 = New System.Windows.Forms.Panel
        Me.Splitter51 = New System.Windows.Forms.Splitter
        Me.Panel53 = New System.Windows.Forms.Panel
        Me.Panel54 = New System.Windows.Forms.Panel
        Me.Splitter60 = New System.Windows.Forms.Splitter
        Me.Panel55 = New System.Windows.Forms.Panel
        Me.Panel57 = New System.Windows.Forms.Panel
        Me.Splitter71 = New System.Windows.Forms.Splitter
        Me.Panel59 = New System.Windows.Forms.Panel
        Me.Splitter72 = New System.Windows.Forms.Splitter
        Me.Panel60 = New System.Windows.Forms.Panel
        Me.Panel61 = New System.Windows.Forms.Panel
        Me.Splitter70 = New System.Windows.Forms.Splitter
        Me.Panel58 = New System.Windows.Forms.Panel
        Me.Splitter69 = New System.Windows.Forms.Splitter
        Me.Panel56 = New System.Windows.Forms.Panel
        Me.Panel46 = New System.Windows.Forms.Panel
        Me.Splitter73 = New System.Windows.Forms.Splitter
        Me.Splitter74 = New System.Windows.Forms.Splitter
        Me.Panel62 = New System.Windows.Forms.Panel
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Panel63 = New System.Windows.Forms.Panel
        Me.Splitter75 = New System.Windows.Forms.Splitter
        Me.Panel64 = New System.Windows.Forms.Panel
        Me.Panel65 = New System.Windows.Forms.Panel
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.Splitter76 = New System.Windows.Forms.Splitter
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabControlGenerateQuestion.SuspendLayout()
        Me.TabPageGenerate.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPageTestQuestions.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.PanelQuestionNav.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.TabControlQuestion.SuspendLayout()
        Me.TabStandard.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPageMultiChoice.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panelmulti.SuspendLayout()
        Me.TabControlSolution.SuspendLayout()
        Me.TabPageAnswer.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.PanelAnswer.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabControlHelp.SuspendLayout()
        Me.TabPageHelp1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPageHelp2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabPagefeatures.SuspendLayout()
        Me.TabControlFeatures.SuspendLayout()
        Me.TabPagePad.SuspendLayout()
        Me.GroupBoxPad.SuspendLayout()
        Me.TabPageBottle.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBoxBottle.SuspendLayout()
        Me.GroupBoxPicture.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.PanelPROPbASETop.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.PanelPropBaseBottom.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.PanelTestPictureFile.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxLoginOptionspletion.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.PanelSplashBase.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.PanelSplash.SuspendLayout()
        Me.PanelSplashHeading.SuspendLayout()
        Me.PanelSplashNavigate.SuspendLayout()
        Me.PanelSplashInstructions.SuspendLayout()
        Me.PanelSplashPicture.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.PanelLogin.SuspendLayout()
        Me.GroupBoxLogIn.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.PanelFurtherInstructionsBase.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.PanelSplashFurtherInstructions.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.PanelPrintOptions.SuspendLayout()
        Me.PanelQFont.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageListTick
        '
        Me.ImageListTick.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListTick.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListTick.ImageStream = CType(resources.GetObject("ImageListTick.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListTick.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageListText
        '
        Me.ImageListText.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListText.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListText.ImageStream = CType(resources.GetObject("ImageListText.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListText.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem5, Me.MenuItem6})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemNew, Me.MenuItemOpen, Me.MenuItem2, Me.MenuItemSave, Me.MenuItemSaveAs, Me.MenuItem3, Me.MenuItemClose})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItemNew
        '
        Me.MenuItemNew.Index = 0
        Me.MenuItemNew.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.MenuItemNew.Text = "&New Test"
        '
        'MenuItemOpen
        '
        Me.MenuItemOpen.Index = 1
        Me.MenuItemOpen.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.MenuItemOpen.Text = "&Open..."
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'MenuItemSave
        '
        Me.MenuItemSave.Index = 3
        Me.MenuItemSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.MenuItemSave.Text = "&Save"
        '
        'MenuItemSaveAs
        '
        Me.MenuItemSaveAs.Index = 4
        Me.MenuItemSaveAs.Text = "Save &As..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 5
        Me.MenuItem3.Text = "-"
        '
        'MenuItemClose
        '
        Me.MenuItemClose.Index = 6
        Me.MenuItemClose.Text = "&Close"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem7, Me.MenuItem8})
        Me.MenuItem5.Text = "&Databases"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "&Abbreviations"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.Text = "&Drugs"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 2
        Me.MenuItem8.Text = "&IV Fluids"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem9})
        Me.MenuItem6.Text = "&Help"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 0
        Me.MenuItem9.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.MenuItem9.Text = "&Creating a Test"
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Drug Calculations Test"
        '
        'printDialog1
        '
        Me.printDialog1.Document = Me.PrintDocument1
        '
        'pageSetupDialog1
        '
        Me.pageSetupDialog1.Document = Me.PrintDocument1
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(600, 500)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DrugCalcs.chm"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Drug Calculation File|*.dct"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Drug Calculation File|*.dct"
        '
        'StatusBar
        '
        Me.StatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(820, 22)
        Me.StatusBar.TabIndex = 0
        Me.StatusBar.Text = "Build a test: generate or write questions, add them to the test, then save."
        '
        'SplitterStatus
        '
        Me.SplitterStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitterStatus.Enabled = False
        Me.SplitterStatus.Name = "SplitterStatus"
        Me.SplitterStatus.Size = New System.Drawing.Size(2, 2)
        Me.SplitterStatus.TabIndex = 1
        Me.SplitterStatus.TabStop = False
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Controls.Add(Me.TabPage11)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.TabIndex = 2
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Panel9)
        Me.TabPage6.Controls.Add(Me.Splitter4)
        Me.TabPage6.Controls.Add(Me.TabControlGenerateQuestion)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Questions"
        '
        'TabControlGenerateQuestion
        '
        Me.TabControlGenerateQuestion.Controls.Add(Me.TabPageGenerate)
        Me.TabControlGenerateQuestion.Controls.Add(Me.TabPageTestQuestions)
        Me.TabControlGenerateQuestion.Dock = System.Windows.Forms.DockStyle.Left
        Me.TabControlGenerateQuestion.Name = "TabControlGenerateQuestion"
        Me.TabControlGenerateQuestion.Size = New System.Drawing.Size(244, 0)
        Me.TabControlGenerateQuestion.TabIndex = 0
        '
        'TabPageGenerate
        '
        Me.TabPageGenerate.Controls.Add(Me.TreeViewGenerate)
        Me.TabPageGenerate.Controls.Add(Me.Splitter1)
        Me.TabPageGenerate.Controls.Add(Me.LabelQuestionDescription)
        Me.TabPageGenerate.Controls.Add(Me.Panel1)
        Me.TabPageGenerate.Name = "TabPageGenerate"
        Me.TabPageGenerate.TabIndex = 0
        Me.TabPageGenerate.Text = "Generate"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonGenerateQuestion)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(232, 44)
        Me.Panel1.TabIndex = 0
        '
        'ButtonGenerateQuestion
        '
        Me.ButtonGenerateQuestion.Location = New System.Drawing.Point(8, 8)
        Me.ButtonGenerateQuestion.Name = "ButtonGenerateQuestion"
        Me.ButtonGenerateQuestion.Size = New System.Drawing.Size(200, 28)
        Me.ButtonGenerateQuestion.TabIndex = 0
        Me.ButtonGenerateQuestion.Text = "Generate Question"
        '
        'LabelQuestionDescription
        '
        Me.LabelQuestionDescription.BackColor = System.Drawing.Color.White
        Me.LabelQuestionDescription.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelQuestionDescription.Name = "LabelQuestionDescription"
        Me.LabelQuestionDescription.Padding = New System.Windows.Forms.Padding(4)
        Me.LabelQuestionDescription.Size = New System.Drawing.Size(232, 96)
        Me.LabelQuestionDescription.TabIndex = 1
        Me.LabelQuestionDescription.Text = "Choose a question type, then press Generate Question."
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(4, 4)
        Me.Splitter1.TabIndex = 2
        Me.Splitter1.TabStop = False
        '
        'TreeViewGenerate
        '
        Me.TreeViewGenerate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewGenerate.HideSelection = False
        Me.TreeViewGenerate.Name = "TreeViewGenerate"
        Me.TreeViewGenerate.TabIndex = 3
        '
        'TabPageTestQuestions
        '
        Me.TabPageTestQuestions.Controls.Add(Me.ListViewTest)
        Me.TabPageTestQuestions.Controls.Add(Me.Panel15)
        Me.TabPageTestQuestions.Controls.Add(Me.LabelTestName)
        Me.TabPageTestQuestions.Name = "TabPageTestQuestions"
        Me.TabPageTestQuestions.TabIndex = 1
        Me.TabPageTestQuestions.Text = "Test"
        '
        'LabelTestName
        '
        Me.LabelTestName.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelTestName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTestName.Name = "LabelTestName"
        Me.LabelTestName.Size = New System.Drawing.Size(232, 24)
        Me.LabelTestName.TabIndex = 0
        Me.LabelTestName.Text = "No Questions"
        Me.LabelTestName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.ButtonTestDeleteQuestion)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(232, 44)
        Me.Panel15.TabIndex = 1
        '
        'ButtonTestDeleteQuestion
        '
        Me.ButtonTestDeleteQuestion.Enabled = False
        Me.ButtonTestDeleteQuestion.Location = New System.Drawing.Point(8, 8)
        Me.ButtonTestDeleteQuestion.Name = "ButtonTestDeleteQuestion"
        Me.ButtonTestDeleteQuestion.Size = New System.Drawing.Size(200, 28)
        Me.ButtonTestDeleteQuestion.TabIndex = 0
        Me.ButtonTestDeleteQuestion.Text = "Delete Question"
        '
        'ListViewTest
        '
        Me.ListViewTest.AllowDrop = True
        Me.ListViewTest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewTest.HideSelection = False
        Me.ListViewTest.MultiSelect = False
        Me.ListViewTest.Name = "ListViewTest"
        Me.ListViewTest.TabIndex = 2
        Me.ListViewTest.View = System.Windows.Forms.View.List
        '
        'Splitter4
        '
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(4, 4)
        Me.Splitter4.TabIndex = 1
        Me.Splitter4.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.TabControlSolution)
        Me.Panel9.Controls.Add(Me.Splitter3)
        Me.Panel9.Controls.Add(Me.TabControlQuestion)
        Me.Panel9.Controls.Add(Me.Panel4)
        Me.Panel9.Controls.Add(Me.PanelQuestionNav)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Name = "Panel9"
        Me.Panel9.TabIndex = 2
        '
        'PanelQuestionNav
        '
        Me.PanelQuestionNav.Controls.Add(Me.LabelQuestionStatus)
        Me.PanelQuestionNav.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelQuestionNav.Name = "PanelQuestionNav"
        Me.PanelQuestionNav.Size = New System.Drawing.Size(540, 26)
        Me.PanelQuestionNav.TabIndex = 0
        '
        'LabelQuestionStatus
        '
        Me.LabelQuestionStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelQuestionStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQuestionStatus.ForeColor = System.Drawing.Color.Navy
        Me.LabelQuestionStatus.Name = "LabelQuestionStatus"
        Me.LabelQuestionStatus.TabIndex = 0
        Me.LabelQuestionStatus.Text = "Unsaved question"
        Me.LabelQuestionStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel30)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(572, 42)
        Me.Panel4.TabIndex = 1
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.ButtonClearAll)
        Me.Panel30.Controls.Add(Me.ButtonEditQuestion)
        Me.Panel30.Controls.Add(Me.ButtonAddQuestion)
        Me.Panel30.Location = New System.Drawing.Point(100, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(342, 40)
        Me.Panel30.TabIndex = 0
        '
        'ButtonAddQuestion
        '
        Me.ButtonAddQuestion.Location = New System.Drawing.Point(0, 6)
        Me.ButtonAddQuestion.Name = "ButtonAddQuestion"
        Me.ButtonAddQuestion.Size = New System.Drawing.Size(110, 28)
        Me.ButtonAddQuestion.TabIndex = 0
        Me.ButtonAddQuestion.Text = "Add to Test"
        '
        'ButtonEditQuestion
        '
        Me.ButtonEditQuestion.Enabled = False
        Me.ButtonEditQuestion.Location = New System.Drawing.Point(116, 6)
        Me.ButtonEditQuestion.Name = "ButtonEditQuestion"
        Me.ButtonEditQuestion.Size = New System.Drawing.Size(110, 28)
        Me.ButtonEditQuestion.TabIndex = 1
        Me.ButtonEditQuestion.Text = "Save Changes"
        '
        'ButtonClearAll
        '
        Me.ButtonClearAll.Location = New System.Drawing.Point(232, 6)
        Me.ButtonClearAll.Name = "ButtonClearAll"
        Me.ButtonClearAll.Size = New System.Drawing.Size(110, 28)
        Me.ButtonClearAll.TabIndex = 2
        Me.ButtonClearAll.Text = "New Question"
        '
        'TabControlQuestion
        '
        Me.TabControlQuestion.Controls.Add(Me.TabStandard)
        Me.TabControlQuestion.Controls.Add(Me.TabPageMultiChoice)
        Me.TabControlQuestion.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControlQuestion.ImageList = Me.ImageListTick
        Me.TabControlQuestion.Name = "TabControlQuestion"
        Me.TabControlQuestion.Size = New System.Drawing.Size(540, 170)
        Me.TabControlQuestion.TabIndex = 2
        '
        'TabStandard
        '
        Me.TabStandard.Controls.Add(Me.TextBoxQuestion)
        Me.TabStandard.Controls.Add(Me.Panel2)
        Me.TabStandard.Name = "TabStandard"
        Me.TabStandard.TabIndex = 0
        Me.TabStandard.Text = "Question"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ButtonClearQuestion)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(530, 34)
        Me.Panel2.TabIndex = 0
        '
        'ButtonClearQuestion
        '
        Me.ButtonClearQuestion.Enabled = False
        Me.ButtonClearQuestion.Location = New System.Drawing.Point(8, 4)
        Me.ButtonClearQuestion.Name = "ButtonClearQuestion"
        Me.ButtonClearQuestion.Size = New System.Drawing.Size(80, 26)
        Me.ButtonClearQuestion.TabIndex = 0
        Me.ButtonClearQuestion.Text = "Clear"
        '
        'TextBoxQuestion
        '
        Me.TextBoxQuestion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxQuestion.Multiline = True
        Me.TextBoxQuestion.Name = "TextBoxQuestion"
        Me.TextBoxQuestion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxQuestion.TabIndex = 1
        '
        'TabPageMultiChoice
        '
        Me.TabPageMultiChoice.Controls.Add(Me.Panel5)
        Me.TabPageMultiChoice.Name = "TabPageMultiChoice"
        Me.TabPageMultiChoice.TabIndex = 1
        Me.TabPageMultiChoice.Text = "Multiple Choice (up to 5)"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ListViewMulti)
        Me.Panel5.Controls.Add(Me.Splitter2)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(552, 140)
        Me.Panel5.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panelmulti)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(265, 0)
        Me.Panel6.TabIndex = 0
        '
        'Panelmulti
        '
        Me.Panelmulti.Controls.Add(Me.LinkLabelMakeMultiAnswer)
        Me.Panelmulti.Controls.Add(Me.ButtonClearMulti)
        Me.Panelmulti.Controls.Add(Me.ButtonDeleteMulti)
        Me.Panelmulti.Controls.Add(Me.ButtonAddMulti)
        Me.Panelmulti.Controls.Add(Me.TextBoxMulti)
        Me.Panelmulti.Location = New System.Drawing.Point(10, 4)
        Me.Panelmulti.Name = "Panelmulti"
        Me.Panelmulti.Size = New System.Drawing.Size(250, 124)
        Me.Panelmulti.TabIndex = 0
        '
        'TextBoxMulti
        '
        Me.TextBoxMulti.Location = New System.Drawing.Point(0, 24)
        Me.TextBoxMulti.Name = "TextBoxMulti"
        Me.TextBoxMulti.Size = New System.Drawing.Size(246, 22)
        Me.TextBoxMulti.TabIndex = 0
        '
        'ButtonAddMulti
        '
        Me.ButtonAddMulti.Enabled = False
        Me.ButtonAddMulti.Location = New System.Drawing.Point(0, 52)
        Me.ButtonAddMulti.Name = "ButtonAddMulti"
        Me.ButtonAddMulti.Size = New System.Drawing.Size(78, 26)
        Me.ButtonAddMulti.TabIndex = 1
        Me.ButtonAddMulti.Text = "Add"
        '
        'ButtonDeleteMulti
        '
        Me.ButtonDeleteMulti.Enabled = False
        Me.ButtonDeleteMulti.Location = New System.Drawing.Point(84, 52)
        Me.ButtonDeleteMulti.Name = "ButtonDeleteMulti"
        Me.ButtonDeleteMulti.Size = New System.Drawing.Size(78, 26)
        Me.ButtonDeleteMulti.TabIndex = 2
        Me.ButtonDeleteMulti.Text = "Delete"
        '
        'ButtonClearMulti
        '
        Me.ButtonClearMulti.Enabled = False
        Me.ButtonClearMulti.Location = New System.Drawing.Point(168, 52)
        Me.ButtonClearMulti.Name = "ButtonClearMulti"
        Me.ButtonClearMulti.Size = New System.Drawing.Size(78, 26)
        Me.ButtonClearMulti.TabIndex = 3
        Me.ButtonClearMulti.Text = "Clear"
        '
        'LinkLabelMakeMultiAnswer
        '
        Me.LinkLabelMakeMultiAnswer.Location = New System.Drawing.Point(0, 84)
        Me.LinkLabelMakeMultiAnswer.Name = "LinkLabelMakeMultiAnswer"
        Me.LinkLabelMakeMultiAnswer.Size = New System.Drawing.Size(246, 36)
        Me.LinkLabelMakeMultiAnswer.TabIndex = 4
        Me.LinkLabelMakeMultiAnswer.TabStop = True
        Me.LinkLabelMakeMultiAnswer.Text = "Make this item the answer"
        Me.LinkLabelMakeMultiAnswer.Visible = False
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(4, 4)
        Me.Splitter2.TabIndex = 1
        Me.Splitter2.TabStop = False
        '
        'ListViewMulti
        '
        Me.ListViewMulti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewMulti.HideSelection = False
        Me.ListViewMulti.MultiSelect = False
        Me.ListViewMulti.Name = "ListViewMulti"
        Me.ListViewMulti.TabIndex = 2
        Me.ListViewMulti.View = System.Windows.Forms.View.List
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(4, 4)
        Me.Splitter3.TabIndex = 3
        Me.Splitter3.TabStop = False
        '
        'TabControlSolution
        '
        Me.TabControlSolution.Controls.Add(Me.TabPageAnswer)
        Me.TabControlSolution.Controls.Add(Me.TabPage4)
        Me.TabControlSolution.Controls.Add(Me.TabPagefeatures)
        Me.TabControlSolution.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlSolution.ImageList = Me.ImageListTick
        Me.TabControlSolution.Name = "TabControlSolution"
        Me.TabControlSolution.TabIndex = 4
        '
        'TabPageAnswer
        '
        Me.TabPageAnswer.Controls.Add(Me.Panel11)
        Me.TabPageAnswer.Name = "TabPageAnswer"
        Me.TabPageAnswer.TabIndex = 0
        Me.TabPageAnswer.Text = "Answers"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.PanelAnswer)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(564, 250)
        Me.Panel11.TabIndex = 0
        '
        'PanelAnswer
        '
        Me.PanelAnswer.Controls.Add(Me.ButtonClear)
        Me.PanelAnswer.Controls.Add(Me.ButtonDeleteAnswer)
        Me.PanelAnswer.Controls.Add(Me.ButtonAddAnswer)
        Me.PanelAnswer.Controls.Add(Me.ListViewAnswer)
        Me.PanelAnswer.Controls.Add(Me.TextBoxAnswer)
        Me.PanelAnswer.Controls.Add(Me.Label2)
        Me.PanelAnswer.Location = New System.Drawing.Point(80, 4)
        Me.PanelAnswer.Name = "PanelAnswer"
        Me.PanelAnswer.Size = New System.Drawing.Size(374, 166)
        Me.PanelAnswer.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(370, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Answer (the first one listed is the correct answer)"
        '
        'TextBoxAnswer
        '
        Me.TextBoxAnswer.Location = New System.Drawing.Point(0, 24)
        Me.TextBoxAnswer.Name = "TextBoxAnswer"
        Me.TextBoxAnswer.Size = New System.Drawing.Size(250, 22)
        Me.TextBoxAnswer.TabIndex = 1
        '
        'ListViewAnswer
        '
        Me.ListViewAnswer.HideSelection = False
        Me.ListViewAnswer.Location = New System.Drawing.Point(0, 52)
        Me.ListViewAnswer.MultiSelect = False
        Me.ListViewAnswer.Name = "ListViewAnswer"
        Me.ListViewAnswer.Size = New System.Drawing.Size(250, 110)
        Me.ListViewAnswer.TabIndex = 2
        Me.ListViewAnswer.View = System.Windows.Forms.View.List
        '
        'ButtonAddAnswer
        '
        Me.ButtonAddAnswer.Enabled = False
        Me.ButtonAddAnswer.Location = New System.Drawing.Point(260, 22)
        Me.ButtonAddAnswer.Name = "ButtonAddAnswer"
        Me.ButtonAddAnswer.Size = New System.Drawing.Size(110, 26)
        Me.ButtonAddAnswer.TabIndex = 3
        Me.ButtonAddAnswer.Text = "Add Answer"
        '
        'ButtonDeleteAnswer
        '
        Me.ButtonDeleteAnswer.Enabled = False
        Me.ButtonDeleteAnswer.Location = New System.Drawing.Point(260, 52)
        Me.ButtonDeleteAnswer.Name = "ButtonDeleteAnswer"
        Me.ButtonDeleteAnswer.Size = New System.Drawing.Size(110, 26)
        Me.ButtonDeleteAnswer.TabIndex = 4
        Me.ButtonDeleteAnswer.Text = "Delete Answer"
        '
        'ButtonClear
        '
        Me.ButtonClear.Enabled = False
        Me.ButtonClear.Location = New System.Drawing.Point(260, 82)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(110, 26)
        Me.ButtonClear.TabIndex = 5
        Me.ButtonClear.Text = "Clear"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TabControlHelp)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Solution"
        '
        'TabControlHelp
        '
        Me.TabControlHelp.Controls.Add(Me.TabPageHelp1)
        Me.TabControlHelp.Controls.Add(Me.TabPageHelp2)
        Me.TabControlHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlHelp.ImageList = Me.ImageListTick
        Me.TabControlHelp.Name = "TabControlHelp"
        Me.TabControlHelp.TabIndex = 0
        '
        'TabPageHelp1
        '
        Me.TabPageHelp1.Controls.Add(Me.TextBoxHelp)
        Me.TabPageHelp1.Controls.Add(Me.Panel3)
        Me.TabPageHelp1.Name = "TabPageHelp1"
        Me.TabPageHelp1.TabIndex = 0
        Me.TabPageHelp1.Text = "Method 1"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ButtonClearHelp1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(500, 34)
        Me.Panel3.TabIndex = 0
        '
        'ButtonClearHelp1
        '
        Me.ButtonClearHelp1.Enabled = False
        Me.ButtonClearHelp1.Location = New System.Drawing.Point(8, 4)
        Me.ButtonClearHelp1.Name = "ButtonClearHelp1"
        Me.ButtonClearHelp1.Size = New System.Drawing.Size(80, 26)
        Me.ButtonClearHelp1.TabIndex = 0
        Me.ButtonClearHelp1.Text = "Clear"
        '
        'TextBoxHelp
        '
        Me.TextBoxHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxHelp.Multiline = True
        Me.TextBoxHelp.Name = "TextBoxHelp"
        Me.TextBoxHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxHelp.TabIndex = 1
        '
        'TabPageHelp2
        '
        Me.TabPageHelp2.Controls.Add(Me.TextBoxHelp2)
        Me.TabPageHelp2.Controls.Add(Me.Panel7)
        Me.TabPageHelp2.Name = "TabPageHelp2"
        Me.TabPageHelp2.TabIndex = 1
        Me.TabPageHelp2.Text = "Method 2"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.ButtonClearHelp2)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(500, 34)
        Me.Panel7.TabIndex = 0
        '
        'ButtonClearHelp2
        '
        Me.ButtonClearHelp2.Enabled = False
        Me.ButtonClearHelp2.Location = New System.Drawing.Point(8, 4)
        Me.ButtonClearHelp2.Name = "ButtonClearHelp2"
        Me.ButtonClearHelp2.Size = New System.Drawing.Size(80, 26)
        Me.ButtonClearHelp2.TabIndex = 0
        Me.ButtonClearHelp2.Text = "Clear"
        '
        'TextBoxHelp2
        '
        Me.TextBoxHelp2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxHelp2.Multiline = True
        Me.TextBoxHelp2.Name = "TextBoxHelp2"
        Me.TextBoxHelp2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxHelp2.TabIndex = 1
        '
        'TabPagefeatures
        '
        Me.TabPagefeatures.Controls.Add(Me.TabControlFeatures)
        Me.TabPagefeatures.Name = "TabPagefeatures"
        Me.TabPagefeatures.TabIndex = 2
        Me.TabPagefeatures.Text = "Features"
        '
        'TabControlFeatures
        '
        Me.TabControlFeatures.Controls.Add(Me.TabPagePad)
        Me.TabControlFeatures.Controls.Add(Me.TabPageBottle)
        Me.TabControlFeatures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlFeatures.ImageList = Me.ImageListTick
        Me.TabControlFeatures.Name = "TabControlFeatures"
        Me.TabControlFeatures.TabIndex = 0
        '
        'TabPagePad
        '
        Me.TabPagePad.Controls.Add(Me.GroupBoxPad)
        Me.TabPagePad.Controls.Add(Me.CheckBoxShowPad)
        Me.TabPagePad.Name = "TabPagePad"
        Me.TabPagePad.TabIndex = 0
        Me.TabPagePad.Text = "Prescription Pad"
        '
        'CheckBoxShowPad
        '
        Me.CheckBoxShowPad.Location = New System.Drawing.Point(8, 6)
        Me.CheckBoxShowPad.Name = "CheckBoxShowPad"
        Me.CheckBoxShowPad.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxShowPad.TabIndex = 0
        Me.CheckBoxShowPad.Text = "Show a prescription pad"
        '
        'GroupBoxPad
        '
        Me.GroupBoxPad.Controls.Add(Me.TextBoxPadAdditional)
        Me.GroupBoxPad.Controls.Add(Me.Label6)
        Me.GroupBoxPad.Controls.Add(Me.TextBoxPadRoute)
        Me.GroupBoxPad.Controls.Add(Me.Label5)
        Me.GroupBoxPad.Controls.Add(Me.TextBoxPadDose)
        Me.GroupBoxPad.Controls.Add(Me.Label4)
        Me.GroupBoxPad.Controls.Add(Me.TextBoxPadDrug)
        Me.GroupBoxPad.Controls.Add(Me.Label3)
        Me.GroupBoxPad.Enabled = False
        Me.GroupBoxPad.Location = New System.Drawing.Point(8, 30)
        Me.GroupBoxPad.Name = "GroupBoxPad"
        Me.GroupBoxPad.Size = New System.Drawing.Size(412, 130)
        Me.GroupBoxPad.TabIndex = 1
        Me.GroupBoxPad.TabStop = False
        Me.GroupBoxPad.Text = "Prescription"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Drug"
        '
        'TextBoxPadDrug
        '
        Me.TextBoxPadDrug.Location = New System.Drawing.Point(100, 20)
        Me.TextBoxPadDrug.Name = "TextBoxPadDrug"
        Me.TextBoxPadDrug.Size = New System.Drawing.Size(300, 22)
        Me.TextBoxPadDrug.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Dose"
        '
        'TextBoxPadDose
        '
        Me.TextBoxPadDose.Location = New System.Drawing.Point(100, 46)
        Me.TextBoxPadDose.Name = "TextBoxPadDose"
        Me.TextBoxPadDose.Size = New System.Drawing.Size(300, 22)
        Me.TextBoxPadDose.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Route / form"
        '
        'TextBoxPadRoute
        '
        Me.TextBoxPadRoute.Location = New System.Drawing.Point(100, 72)
        Me.TextBoxPadRoute.Name = "TextBoxPadRoute"
        Me.TextBoxPadRoute.Size = New System.Drawing.Size(300, 22)
        Me.TextBoxPadRoute.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 20)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Instructions"
        '
        'TextBoxPadAdditional
        '
        Me.TextBoxPadAdditional.Location = New System.Drawing.Point(100, 98)
        Me.TextBoxPadAdditional.Name = "TextBoxPadAdditional"
        Me.TextBoxPadAdditional.Size = New System.Drawing.Size(300, 22)
        Me.TextBoxPadAdditional.TabIndex = 7
        '
        'TabPageBottle
        '
        Me.TabPageBottle.Controls.Add(Me.GroupBoxPicture)
        Me.TabPageBottle.Controls.Add(Me.GroupBoxBottle)
        Me.TabPageBottle.Controls.Add(Me.Panel8)
        Me.TabPageBottle.Name = "TabPageBottle"
        Me.TabPageBottle.TabIndex = 1
        Me.TabPageBottle.Text = "Bottle / Picture"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.RadioButton3)
        Me.Panel8.Controls.Add(Me.RadioButton2)
        Me.Panel8.Controls.Add(Me.RadioButton1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(144, 0)
        Me.Panel8.TabIndex = 0
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 8)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(130, 22)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "Dose on a bottle"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(8, 32)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(130, 22)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Picture"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(8, 56)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(130, 22)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "None"
        Me.RadioButton3.Checked = True
        '
        'GroupBoxBottle
        '
        Me.GroupBoxBottle.Controls.Add(Me.TextBoxBottleDose)
        Me.GroupBoxBottle.Controls.Add(Me.Label8)
        Me.GroupBoxBottle.Controls.Add(Me.TextBoxBottleName)
        Me.GroupBoxBottle.Controls.Add(Me.Label7)
        Me.GroupBoxBottle.Location = New System.Drawing.Point(150, 4)
        Me.GroupBoxBottle.Name = "GroupBoxBottle"
        Me.GroupBoxBottle.Size = New System.Drawing.Size(322, 84)
        Me.GroupBoxBottle.TabIndex = 1
        Me.GroupBoxBottle.TabStop = False
        Me.GroupBoxBottle.Text = "Bottle label"
        Me.GroupBoxBottle.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Label name"
        '
        'TextBoxBottleName
        '
        Me.TextBoxBottleName.Location = New System.Drawing.Point(90, 22)
        Me.TextBoxBottleName.Name = "TextBoxBottleName"
        Me.TextBoxBottleName.Size = New System.Drawing.Size(220, 22)
        Me.TextBoxBottleName.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 20)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Label dose"
        '
        'TextBoxBottleDose
        '
        Me.TextBoxBottleDose.Location = New System.Drawing.Point(90, 50)
        Me.TextBoxBottleDose.Name = "TextBoxBottleDose"
        Me.TextBoxBottleDose.Size = New System.Drawing.Size(220, 22)
        Me.TextBoxBottleDose.TabIndex = 3
        '
        'GroupBoxPicture
        '
        Me.GroupBoxPicture.Controls.Add(Me.Panel27)
        Me.GroupBoxPicture.Controls.Add(Me.SelectPicForward)
        Me.GroupBoxPicture.Controls.Add(Me.PictureBoxPreview)
        Me.GroupBoxPicture.Controls.Add(Me.SelectPicBack)
        Me.GroupBoxPicture.Controls.Add(Me.CheckBoxSystemPic)
        Me.GroupBoxPicture.Location = New System.Drawing.Point(150, 4)
        Me.GroupBoxPicture.Name = "GroupBoxPicture"
        Me.GroupBoxPicture.Size = New System.Drawing.Size(384, 140)
        Me.GroupBoxPicture.TabIndex = 2
        Me.GroupBoxPicture.TabStop = False
        Me.GroupBoxPicture.Text = "Picture"
        Me.GroupBoxPicture.Visible = False
        '
        'CheckBoxSystemPic
        '
        Me.CheckBoxSystemPic.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSystemPic.Location = New System.Drawing.Point(8, 18)
        Me.CheckBoxSystemPic.Name = "CheckBoxSystemPic"
        Me.CheckBoxSystemPic.Size = New System.Drawing.Size(200, 22)
        Me.CheckBoxSystemPic.TabIndex = 0
        Me.CheckBoxSystemPic.Text = "Use a system picture"
        Me.CheckBoxSystemPic.Checked = True
        '
        'SelectPicBack
        '
        Me.SelectPicBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SelectPicBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelectPicBack.Image = CType(resources.GetObject("SelectPicBack.Image"), System.Drawing.Image)
        Me.SelectPicBack.Location = New System.Drawing.Point(8, 70)
        Me.SelectPicBack.Name = "SelectPicBack"
        Me.SelectPicBack.Size = New System.Drawing.Size(24, 24)
        Me.SelectPicBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SelectPicBack.TabIndex = 1
        Me.SelectPicBack.TabStop = False
        '
        'PictureBoxPreview
        '
        Me.PictureBoxPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxPreview.Location = New System.Drawing.Point(36, 42)
        Me.PictureBoxPreview.Name = "PictureBoxPreview"
        Me.PictureBoxPreview.Size = New System.Drawing.Size(90, 90)
        Me.PictureBoxPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPreview.TabIndex = 2
        Me.PictureBoxPreview.TabStop = False
        '
        'SelectPicForward
        '
        Me.SelectPicForward.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SelectPicForward.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelectPicForward.Image = CType(resources.GetObject("SelectPicForward.Image"), System.Drawing.Image)
        Me.SelectPicForward.Location = New System.Drawing.Point(130, 70)
        Me.SelectPicForward.Name = "SelectPicForward"
        Me.SelectPicForward.Size = New System.Drawing.Size(24, 24)
        Me.SelectPicForward.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SelectPicForward.TabIndex = 3
        Me.SelectPicForward.TabStop = False
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.PictureBox1)
        Me.Panel27.Controls.Add(Me.PictureBox2)
        Me.Panel27.Controls.Add(Me.TextBoxPicture)
        Me.Panel27.Enabled = False
        Me.Panel27.Location = New System.Drawing.Point(164, 42)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(210, 32)
        Me.Panel27.TabIndex = 4
        '
        'TextBoxPicture
        '
        Me.TextBoxPicture.Location = New System.Drawing.Point(0, 4)
        Me.TextBoxPicture.Name = "TextBoxPicture"
        Me.TextBoxPicture.Size = New System.Drawing.Size(150, 22)
        Me.TextBoxPicture.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(154, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(182, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.PanelPropBaseBottom)
        Me.TabPage7.Controls.Add(Me.Splitter5)
        Me.TabPage7.Controls.Add(Me.PanelPROPbASETop)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Test Properties"
        '
        'PanelPROPbASETop
        '
        Me.PanelPROPbASETop.Controls.Add(Me.GroupBox7)
        Me.PanelPROPbASETop.Controls.Add(Me.GroupBox6)
        Me.PanelPROPbASETop.Controls.Add(Me.GroupBox5)
        Me.PanelPROPbASETop.Controls.Add(Me.GroupBox4)
        Me.PanelPROPbASETop.Controls.Add(Me.OptionCheckBoxStandAlone)
        Me.PanelPROPbASETop.Controls.Add(Me.OptionCheckBoxShowInMenu)
        Me.PanelPROPbASETop.Controls.Add(Me.GroupBox3)
        Me.PanelPROPbASETop.Controls.Add(Me.GroupBox2)
        Me.PanelPROPbASETop.Controls.Add(Me.GroupBox1)
        Me.PanelPROPbASETop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPROPbASETop.Name = "PanelPROPbASETop"
        Me.PanelPROPbASETop.Size = New System.Drawing.Size(800, 236)
        Me.PanelPROPbASETop.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxTypeTestName)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(470, 48)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Name on the main menu"
        '
        'TextBoxTypeTestName
        '
        Me.TextBoxTypeTestName.Location = New System.Drawing.Point(10, 18)
        Me.TextBoxTypeTestName.Name = "TextBoxTypeTestName"
        Me.TextBoxTypeTestName.Size = New System.Drawing.Size(450, 22)
        Me.TextBoxTypeTestName.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxTestDescription)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 54)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(470, 96)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Description"
        '
        'TextBoxTestDescription
        '
        Me.TextBoxTestDescription.Location = New System.Drawing.Point(10, 18)
        Me.TextBoxTestDescription.Multiline = True
        Me.TextBoxTestDescription.Name = "TextBoxTestDescription"
        Me.TextBoxTestDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxTestDescription.Size = New System.Drawing.Size(450, 70)
        Me.TextBoxTestDescription.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxHelpLink)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 152)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(470, 48)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Help link (web address or file)"
        '
        'TextBoxHelpLink
        '
        Me.TextBoxHelpLink.Location = New System.Drawing.Point(10, 18)
        Me.TextBoxHelpLink.Name = "TextBoxHelpLink"
        Me.TextBoxHelpLink.Size = New System.Drawing.Size(450, 22)
        Me.TextBoxHelpLink.TabIndex = 0
        '
        'OptionCheckBoxShowInMenu
        '
        Me.OptionCheckBoxShowInMenu.Location = New System.Drawing.Point(16, 206)
        Me.OptionCheckBoxShowInMenu.Name = "OptionCheckBoxShowInMenu"
        Me.OptionCheckBoxShowInMenu.Size = New System.Drawing.Size(220, 22)
        Me.OptionCheckBoxShowInMenu.TabIndex = 3
        Me.OptionCheckBoxShowInMenu.Text = "Show on the main menu"
        '
        'OptionCheckBoxStandAlone
        '
        Me.OptionCheckBoxStandAlone.Location = New System.Drawing.Point(240, 206)
        Me.OptionCheckBoxStandAlone.Name = "OptionCheckBoxStandAlone"
        Me.OptionCheckBoxStandAlone.Size = New System.Drawing.Size(220, 22)
        Me.OptionCheckBoxStandAlone.TabIndex = 4
        Me.OptionCheckBoxStandAlone.Text = "Stand-alone test only"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(486, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(300, 48)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Author"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(10, 18)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(280, 22)
        Me.TextBox1.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Location = New System.Drawing.Point(486, 54)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(300, 48)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "E-mail"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(10, 18)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(280, 22)
        Me.TextBox2.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox3)
        Me.GroupBox6.Location = New System.Drawing.Point(486, 104)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(300, 48)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Web site"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(10, 18)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(280, 22)
        Me.TextBox3.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBoxAuthorInfo)
        Me.GroupBox7.Location = New System.Drawing.Point(486, 154)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(300, 76)
        Me.GroupBox7.TabIndex = 8
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "About the author"
        '
        'TextBoxAuthorInfo
        '
        Me.TextBoxAuthorInfo.Location = New System.Drawing.Point(10, 18)
        Me.TextBoxAuthorInfo.Multiline = True
        Me.TextBoxAuthorInfo.Name = "TextBoxAuthorInfo"
        Me.TextBoxAuthorInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxAuthorInfo.Size = New System.Drawing.Size(280, 50)
        Me.TextBoxAuthorInfo.TabIndex = 0
        '
        'Splitter5
        '
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(4, 4)
        Me.Splitter5.TabIndex = 1
        Me.Splitter5.TabStop = False
        '
        'PanelPropBaseBottom
        '
        Me.PanelPropBaseBottom.Controls.Add(Me.GroupBox8)
        Me.PanelPropBaseBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPropBaseBottom.Name = "PanelPropBaseBottom"
        Me.PanelPropBaseBottom.TabIndex = 2
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.PanelTestPictureFile)
        Me.GroupBox8.Controls.Add(Me.PictureBox4)
        Me.GroupBox8.Controls.Add(Me.PictureBoxTestPreview)
        Me.GroupBox8.Controls.Add(Me.PictureBox5)
        Me.GroupBox8.Controls.Add(Me.CheckBoxTestUseSystemPicture)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(470, 150)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Picture on the main menu"
        '
        'CheckBoxTestUseSystemPicture
        '
        Me.CheckBoxTestUseSystemPicture.Location = New System.Drawing.Point(8, 20)
        Me.CheckBoxTestUseSystemPicture.Name = "CheckBoxTestUseSystemPicture"
        Me.CheckBoxTestUseSystemPicture.Size = New System.Drawing.Size(200, 22)
        Me.CheckBoxTestUseSystemPicture.TabIndex = 0
        Me.CheckBoxTestUseSystemPicture.Text = "Use a system picture"
        '
        'PictureBox5
        '
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(8, 80)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 1
        Me.PictureBox5.TabStop = False
        '
        'PictureBoxTestPreview
        '
        Me.PictureBoxTestPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxTestPreview.Location = New System.Drawing.Point(36, 46)
        Me.PictureBoxTestPreview.Name = "PictureBoxTestPreview"
        Me.PictureBoxTestPreview.Size = New System.Drawing.Size(96, 96)
        Me.PictureBoxTestPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxTestPreview.TabIndex = 2
        Me.PictureBoxTestPreview.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(136, 80)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'PanelTestPictureFile
        '
        Me.PanelTestPictureFile.Controls.Add(Me.PictureBox7)
        Me.PanelTestPictureFile.Controls.Add(Me.PictureBox6)
        Me.PanelTestPictureFile.Controls.Add(Me.TextBoxTestPicture)
        Me.PanelTestPictureFile.Location = New System.Drawing.Point(170, 46)
        Me.PanelTestPictureFile.Name = "PanelTestPictureFile"
        Me.PanelTestPictureFile.Size = New System.Drawing.Size(262, 32)
        Me.PanelTestPictureFile.TabIndex = 4
        '
        'TextBoxTestPicture
        '
        Me.TextBoxTestPicture.Location = New System.Drawing.Point(0, 4)
        Me.TextBoxTestPicture.Name = "TextBoxTestPicture"
        Me.TextBoxTestPicture.Size = New System.Drawing.Size(200, 22)
        Me.TextBoxTestPicture.TabIndex = 0
        '
        'PictureBox6
        '
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 1
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(234, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 2
        Me.PictureBox7.TabStop = False
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.TabControl1)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "Options"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox11)
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "During the Test"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CheckBoxShowAnimationOnCorrect)
        Me.GroupBox9.Controls.Add(Me.CheckBoxShowScores)
        Me.GroupBox9.Controls.Add(Me.CheckBoxShowDoseOnBottle)
        Me.GroupBox9.Controls.Add(Me.CheckBoxShowPrescriptionPad)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(300, 132)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Show"
        '
        'CheckBoxShowPrescriptionPad
        '
        Me.CheckBoxShowPrescriptionPad.Location = New System.Drawing.Point(12, 20)
        Me.CheckBoxShowPrescriptionPad.Name = "CheckBoxShowPrescriptionPad"
        Me.CheckBoxShowPrescriptionPad.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxShowPrescriptionPad.TabIndex = 0
        Me.CheckBoxShowPrescriptionPad.Text = "Prescription pad"
        '
        'CheckBoxShowDoseOnBottle
        '
        Me.CheckBoxShowDoseOnBottle.Location = New System.Drawing.Point(12, 46)
        Me.CheckBoxShowDoseOnBottle.Name = "CheckBoxShowDoseOnBottle"
        Me.CheckBoxShowDoseOnBottle.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxShowDoseOnBottle.TabIndex = 1
        Me.CheckBoxShowDoseOnBottle.Text = "Dose on the bottle"
        '
        'CheckBoxShowScores
        '
        Me.CheckBoxShowScores.Location = New System.Drawing.Point(12, 72)
        Me.CheckBoxShowScores.Name = "CheckBoxShowScores"
        Me.CheckBoxShowScores.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxShowScores.TabIndex = 2
        Me.CheckBoxShowScores.Text = "Scores"
        '
        'CheckBoxShowAnimationOnCorrect
        '
        Me.CheckBoxShowAnimationOnCorrect.Location = New System.Drawing.Point(12, 98)
        Me.CheckBoxShowAnimationOnCorrect.Name = "CheckBoxShowAnimationOnCorrect"
        Me.CheckBoxShowAnimationOnCorrect.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxShowAnimationOnCorrect.TabIndex = 3
        Me.CheckBoxShowAnimationOnCorrect.Text = "Animation on a correct answer"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBoxHideOptions)
        Me.GroupBox10.Controls.Add(Me.CheckBoxGames)
        Me.GroupBox10.Controls.Add(Me.CheckBoxCalculator)
        Me.GroupBox10.Controls.Add(Me.CheckBoxShowMe)
        Me.GroupBox10.Controls.Add(Me.CheckBoxAllowPass)
        Me.GroupBox10.Location = New System.Drawing.Point(316, 8)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(300, 158)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Allow"
        '
        'CheckBoxAllowPass
        '
        Me.CheckBoxAllowPass.Location = New System.Drawing.Point(12, 20)
        Me.CheckBoxAllowPass.Name = "CheckBoxAllowPass"
        Me.CheckBoxAllowPass.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxAllowPass.TabIndex = 0
        Me.CheckBoxAllowPass.Text = "Pass"
        '
        'CheckBoxShowMe
        '
        Me.CheckBoxShowMe.Location = New System.Drawing.Point(12, 46)
        Me.CheckBoxShowMe.Name = "CheckBoxShowMe"
        Me.CheckBoxShowMe.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxShowMe.TabIndex = 1
        Me.CheckBoxShowMe.Text = "Show me"
        '
        'CheckBoxCalculator
        '
        Me.CheckBoxCalculator.Location = New System.Drawing.Point(12, 72)
        Me.CheckBoxCalculator.Name = "CheckBoxCalculator"
        Me.CheckBoxCalculator.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxCalculator.TabIndex = 2
        Me.CheckBoxCalculator.Text = "Calculator"
        '
        'CheckBoxGames
        '
        Me.CheckBoxGames.Location = New System.Drawing.Point(12, 98)
        Me.CheckBoxGames.Name = "CheckBoxGames"
        Me.CheckBoxGames.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxGames.TabIndex = 3
        Me.CheckBoxGames.Text = "Games"
        '
        'CheckBoxHideOptions
        '
        Me.CheckBoxHideOptions.Location = New System.Drawing.Point(12, 124)
        Me.CheckBoxHideOptions.Name = "CheckBoxHideOptions"
        Me.CheckBoxHideOptions.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxHideOptions.TabIndex = 4
        Me.CheckBoxHideOptions.Text = "Hide the options"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RadioButtonGoStraight)
        Me.GroupBox11.Controls.Add(Me.RadioButtonOptionDisplayCorrect)
        Me.GroupBox11.Controls.Add(Me.RadioButtonOptionMoveOn)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 172)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(608, 104)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "When an answer is wrong"
        '
        'RadioButtonOptionMoveOn
        '
        Me.RadioButtonOptionMoveOn.Location = New System.Drawing.Point(12, 20)
        Me.RadioButtonOptionMoveOn.Name = "RadioButtonOptionMoveOn"
        Me.RadioButtonOptionMoveOn.Size = New System.Drawing.Size(400, 22)
        Me.RadioButtonOptionMoveOn.TabIndex = 0
        Me.RadioButtonOptionMoveOn.Text = "Move on to the next question"
        '
        'RadioButtonOptionDisplayCorrect
        '
        Me.RadioButtonOptionDisplayCorrect.Location = New System.Drawing.Point(12, 46)
        Me.RadioButtonOptionDisplayCorrect.Name = "RadioButtonOptionDisplayCorrect"
        Me.RadioButtonOptionDisplayCorrect.Size = New System.Drawing.Size(400, 22)
        Me.RadioButtonOptionDisplayCorrect.TabIndex = 1
        Me.RadioButtonOptionDisplayCorrect.Text = "Ask whether to show the solution"
        '
        'RadioButtonGoStraight
        '
        Me.RadioButtonGoStraight.Location = New System.Drawing.Point(12, 72)
        Me.RadioButtonGoStraight.Name = "RadioButtonGoStraight"
        Me.RadioButtonGoStraight.Size = New System.Drawing.Size(400, 22)
        Me.RadioButtonGoStraight.TabIndex = 2
        Me.RadioButtonGoStraight.Text = "Go straight to the solution"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBoxLoginOptionspletion)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "On Completion"
        '
        'GroupBoxLoginOptionspletion
        '
        Me.GroupBoxLoginOptionspletion.Controls.Add(Me.RadioButtonTestGoToExit)
        Me.GroupBoxLoginOptionspletion.Controls.Add(Me.RadioButtonTestGoToMainMenu)
        Me.GroupBoxLoginOptionspletion.Controls.Add(Me.CheckBoxTestShowResults)
        Me.GroupBoxLoginOptionspletion.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxLoginOptionspletion.Name = "GroupBoxLoginOptionspletion"
        Me.GroupBoxLoginOptionspletion.Size = New System.Drawing.Size(320, 112)
        Me.GroupBoxLoginOptionspletion.TabIndex = 0
        Me.GroupBoxLoginOptionspletion.TabStop = False
        Me.GroupBoxLoginOptionspletion.Text = "On completion"
        '
        'CheckBoxTestShowResults
        '
        Me.CheckBoxTestShowResults.Location = New System.Drawing.Point(12, 20)
        Me.CheckBoxTestShowResults.Name = "CheckBoxTestShowResults"
        Me.CheckBoxTestShowResults.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxTestShowResults.TabIndex = 0
        Me.CheckBoxTestShowResults.Text = "Show the results"
        '
        'RadioButtonTestGoToMainMenu
        '
        Me.RadioButtonTestGoToMainMenu.Location = New System.Drawing.Point(12, 52)
        Me.RadioButtonTestGoToMainMenu.Name = "RadioButtonTestGoToMainMenu"
        Me.RadioButtonTestGoToMainMenu.Size = New System.Drawing.Size(260, 22)
        Me.RadioButtonTestGoToMainMenu.TabIndex = 1
        Me.RadioButtonTestGoToMainMenu.Text = "Return to the main menu"
        '
        'RadioButtonTestGoToExit
        '
        Me.RadioButtonTestGoToExit.Location = New System.Drawing.Point(12, 78)
        Me.RadioButtonTestGoToExit.Name = "RadioButtonTestGoToExit"
        Me.RadioButtonTestGoToExit.Size = New System.Drawing.Size(260, 22)
        Me.RadioButtonTestGoToExit.TabIndex = 2
        Me.RadioButtonTestGoToExit.Text = "Exit the program"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Result Log"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.PictureBox9)
        Me.GroupBox12.Controls.Add(Me.TextBoxLogName)
        Me.GroupBox12.Controls.Add(Me.CheckBoxLog)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(520, 90)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Log file for the results"
        '
        'CheckBoxLog
        '
        Me.CheckBoxLog.Location = New System.Drawing.Point(12, 20)
        Me.CheckBoxLog.Name = "CheckBoxLog"
        Me.CheckBoxLog.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxLog.TabIndex = 0
        Me.CheckBoxLog.Text = "Keep no log file"
        '
        'TextBoxLogName
        '
        Me.TextBoxLogName.Location = New System.Drawing.Point(12, 50)
        Me.TextBoxLogName.Name = "TextBoxLogName"
        Me.TextBoxLogName.Size = New System.Drawing.Size(460, 22)
        Me.TextBoxLogName.TabIndex = 1
        '
        'PictureBox9
        '
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(480, 49)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 2
        Me.PictureBox9.TabStop = False
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.GroupBox13)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.TabIndex = 3
        Me.TabPage12.Text = "Lock"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.CheckBoxLock)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(520, 60)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Lock"
        '
        'CheckBoxLock
        '
        Me.CheckBoxLock.Location = New System.Drawing.Point(12, 24)
        Me.CheckBoxLock.Name = "CheckBoxLock"
        Me.CheckBoxLock.Size = New System.Drawing.Size(480, 22)
        Me.CheckBoxLock.TabIndex = 0
        Me.CheckBoxLock.Text = "Lock this test with a password (asked for when saving)"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.PanelSplash)
        Me.TabPage9.Controls.Add(Me.SplitterSplash1)
        Me.TabPage9.Controls.Add(Me.PanelSplashBase)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.TabIndex = 3
        Me.TabPage9.Text = "Splash Screen"
        '
        'PanelSplashBase
        '
        Me.PanelSplashBase.Controls.Add(Me.LinkLabelPreviewSplash)
        Me.PanelSplashBase.Controls.Add(Me.GroupBox17)
        Me.PanelSplashBase.Controls.Add(Me.GroupBox15)
        Me.PanelSplashBase.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelSplashBase.Name = "PanelSplashBase"
        Me.PanelSplashBase.Size = New System.Drawing.Size(346, 0)
        Me.PanelSplashBase.TabIndex = 0
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.PictureBoxSplashPicture)
        Me.GroupBox15.Controls.Add(Me.TextBoxSplashPicture)
        Me.GroupBox15.Controls.Add(Me.CheckBoxSplashShowPicture)
        Me.GroupBox15.Controls.Add(Me.TextBoxSplashLinkURL)
        Me.GroupBox15.Controls.Add(Me.Label11)
        Me.GroupBox15.Controls.Add(Me.TextBoxSplashLinkText)
        Me.GroupBox15.Controls.Add(Me.Label10)
        Me.GroupBox15.Controls.Add(Me.TextBoxSplashButton)
        Me.GroupBox15.Controls.Add(Me.Label9)
        Me.GroupBox15.Controls.Add(Me.CheckBoxShowSplash)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(330, 192)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Splash screen"
        '
        'CheckBoxShowSplash
        '
        Me.CheckBoxShowSplash.Location = New System.Drawing.Point(12, 20)
        Me.CheckBoxShowSplash.Name = "CheckBoxShowSplash"
        Me.CheckBoxShowSplash.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxShowSplash.TabIndex = 0
        Me.CheckBoxShowSplash.Text = "Show a splash screen"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 20)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Button text"
        '
        'TextBoxSplashButton
        '
        Me.TextBoxSplashButton.Location = New System.Drawing.Point(96, 48)
        Me.TextBoxSplashButton.Name = "TextBoxSplashButton"
        Me.TextBoxSplashButton.Size = New System.Drawing.Size(220, 22)
        Me.TextBoxSplashButton.TabIndex = 2
        Me.TextBoxSplashButton.Text = "Commence Test"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 20)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Link text"
        '
        'TextBoxSplashLinkText
        '
        Me.TextBoxSplashLinkText.Location = New System.Drawing.Point(96, 76)
        Me.TextBoxSplashLinkText.Name = "TextBoxSplashLinkText"
        Me.TextBoxSplashLinkText.Size = New System.Drawing.Size(220, 22)
        Me.TextBoxSplashLinkText.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 106)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 20)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Link address"
        '
        'TextBoxSplashLinkURL
        '
        Me.TextBoxSplashLinkURL.Location = New System.Drawing.Point(96, 104)
        Me.TextBoxSplashLinkURL.Name = "TextBoxSplashLinkURL"
        Me.TextBoxSplashLinkURL.Size = New System.Drawing.Size(220, 22)
        Me.TextBoxSplashLinkURL.TabIndex = 6
        '
        'CheckBoxSplashShowPicture
        '
        Me.CheckBoxSplashShowPicture.Location = New System.Drawing.Point(12, 134)
        Me.CheckBoxSplashShowPicture.Name = "CheckBoxSplashShowPicture"
        Me.CheckBoxSplashShowPicture.Size = New System.Drawing.Size(260, 22)
        Me.CheckBoxSplashShowPicture.TabIndex = 7
        Me.CheckBoxSplashShowPicture.Text = "Show a picture"
        '
        'TextBoxSplashPicture
        '
        Me.TextBoxSplashPicture.Location = New System.Drawing.Point(12, 160)
        Me.TextBoxSplashPicture.Name = "TextBoxSplashPicture"
        Me.TextBoxSplashPicture.Size = New System.Drawing.Size(276, 22)
        Me.TextBoxSplashPicture.TabIndex = 8
        Me.TextBoxSplashPicture.Visible = False
        '
        'PictureBoxSplashPicture
        '
        Me.PictureBoxSplashPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxSplashPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSplashPicture.Image = CType(resources.GetObject("PictureBoxSplashPicture.Image"), System.Drawing.Image)
        Me.PictureBoxSplashPicture.Location = New System.Drawing.Point(294, 159)
        Me.PictureBoxSplashPicture.Name = "PictureBoxSplashPicture"
        Me.PictureBoxSplashPicture.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxSplashPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxSplashPicture.TabIndex = 9
        Me.PictureBoxSplashPicture.TabStop = False
        Me.PictureBoxSplashPicture.Visible = False
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.LinkLabel7)
        Me.GroupBox17.Controls.Add(Me.LinkLabel10)
        Me.GroupBox17.Controls.Add(Me.LinkLabel8)
        Me.GroupBox17.Controls.Add(Me.LinkLabel9)
        Me.GroupBox17.Controls.Add(Me.LinkLabel6)
        Me.GroupBox17.Controls.Add(Me.LinkLabel3)
        Me.GroupBox17.Controls.Add(Me.LinkLabel4)
        Me.GroupBox17.Controls.Add(Me.LinkLabel2)
        Me.GroupBox17.Controls.Add(Me.LinkLabel5)
        Me.GroupBox17.Controls.Add(Me.LinkLabel1)
        Me.GroupBox17.Location = New System.Drawing.Point(8, 200)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(330, 128)
        Me.GroupBox17.TabIndex = 1
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Style"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 22)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(100, 20)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Heading colour"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.Location = New System.Drawing.Point(116, 22)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(100, 20)
        Me.LinkLabel5.TabIndex = 1
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Heading back"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Location = New System.Drawing.Point(220, 22)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(100, 20)
        Me.LinkLabel2.TabIndex = 2
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Heading font"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.Location = New System.Drawing.Point(12, 48)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(100, 20)
        Me.LinkLabel4.TabIndex = 3
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Instructions colour"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.Location = New System.Drawing.Point(116, 48)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(100, 20)
        Me.LinkLabel3.TabIndex = 4
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Instructions back"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.Location = New System.Drawing.Point(220, 48)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(100, 20)
        Me.LinkLabel6.TabIndex = 5
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Instructions font"
        '
        'LinkLabel9
        '
        Me.LinkLabel9.Location = New System.Drawing.Point(12, 74)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(100, 20)
        Me.LinkLabel9.TabIndex = 6
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "Button colour"
        '
        'LinkLabel8
        '
        Me.LinkLabel8.Location = New System.Drawing.Point(116, 74)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(100, 20)
        Me.LinkLabel8.TabIndex = 7
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Button back"
        '
        'LinkLabel10
        '
        Me.LinkLabel10.Location = New System.Drawing.Point(220, 74)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(100, 20)
        Me.LinkLabel10.TabIndex = 8
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Button font"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.Location = New System.Drawing.Point(12, 100)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel7.TabIndex = 9
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Screen background"
        '
        'LinkLabelPreviewSplash
        '
        Me.LinkLabelPreviewSplash.Location = New System.Drawing.Point(16, 338)
        Me.LinkLabelPreviewSplash.Name = "LinkLabelPreviewSplash"
        Me.LinkLabelPreviewSplash.Size = New System.Drawing.Size(250, 20)
        Me.LinkLabelPreviewSplash.TabIndex = 2
        Me.LinkLabelPreviewSplash.TabStop = True
        Me.LinkLabelPreviewSplash.Text = "Preview the splash screen"
        '
        'SplitterSplash1
        '
        Me.SplitterSplash1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SplitterSplash1.Name = "SplitterSplash1"
        Me.SplitterSplash1.Size = New System.Drawing.Size(4, 4)
        Me.SplitterSplash1.TabIndex = 1
        Me.SplitterSplash1.TabStop = False
        '
        'PanelSplash
        '
        Me.PanelSplash.BackColor = System.Drawing.Color.White
        Me.PanelSplash.Controls.Add(Me.PanelSplashInstructions)
        Me.PanelSplash.Controls.Add(Me.PanelSplashNavigate)
        Me.PanelSplash.Controls.Add(Me.SplitterSplash2)
        Me.PanelSplash.Controls.Add(Me.PanelSplashHeading)
        Me.PanelSplash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSplash.Name = "PanelSplash"
        Me.PanelSplash.TabIndex = 2
        '
        'PanelSplashHeading
        '
        Me.PanelSplashHeading.BackColor = System.Drawing.Color.White
        Me.PanelSplashHeading.Controls.Add(Me.TextBoxSplashHeading)
        Me.PanelSplashHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSplashHeading.Name = "PanelSplashHeading"
        Me.PanelSplashHeading.Padding = New System.Windows.Forms.Padding(0, 8, 0, 0)
        Me.PanelSplashHeading.Size = New System.Drawing.Size(440, 48)
        Me.PanelSplashHeading.TabIndex = 0
        '
        'TextBoxSplashHeading
        '
        Me.TextBoxSplashHeading.BackColor = System.Drawing.Color.White
        Me.TextBoxSplashHeading.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSplashHeading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxSplashHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSplashHeading.ForeColor = System.Drawing.Color.Blue
        Me.TextBoxSplashHeading.Multiline = True
        Me.TextBoxSplashHeading.Name = "TextBoxSplashHeading"
        Me.TextBoxSplashHeading.TabIndex = 0
        Me.TextBoxSplashHeading.Text = "Drug Calculations Test"
        Me.TextBoxSplashHeading.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SplitterSplash2
        '
        Me.SplitterSplash2.BackColor = System.Drawing.Color.White
        Me.SplitterSplash2.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterSplash2.Enabled = False
        Me.SplitterSplash2.Name = "SplitterSplash2"
        Me.SplitterSplash2.Size = New System.Drawing.Size(1, 1)
        Me.SplitterSplash2.TabIndex = 1
        Me.SplitterSplash2.TabStop = False
        '
        'PanelSplashNavigate
        '
        Me.PanelSplashNavigate.Controls.Add(Me.SplashButton)
        Me.PanelSplashNavigate.Controls.Add(Me.LinkLabelSplash)
        Me.PanelSplashNavigate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSplashNavigate.Name = "PanelSplashNavigate"
        Me.PanelSplashNavigate.Size = New System.Drawing.Size(440, 48)
        Me.PanelSplashNavigate.TabIndex = 2
        '
        'LinkLabelSplash
        '
        Me.LinkLabelSplash.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabelSplash.Name = "LinkLabelSplash"
        Me.LinkLabelSplash.Size = New System.Drawing.Size(440, 24)
        Me.LinkLabelSplash.TabIndex = 0
        Me.LinkLabelSplash.TabStop = True
        Me.LinkLabelSplash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LinkLabelSplash.Visible = False
        '
        'SplashButton
        '
        Me.SplashButton.BackColor = System.Drawing.Color.White
        Me.SplashButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplashButton.ForeColor = System.Drawing.Color.Blue
        Me.SplashButton.Location = New System.Drawing.Point(132, 8)
        Me.SplashButton.Name = "SplashButton"
        Me.SplashButton.Size = New System.Drawing.Size(176, 32)
        Me.SplashButton.TabIndex = 1
        Me.SplashButton.Text = "Commence Test"
        '
        'PanelSplashInstructions
        '
        Me.PanelSplashInstructions.Controls.Add(Me.TextBoxSplashInstructions)
        Me.PanelSplashInstructions.Controls.Add(Me.SplitterSplash3)
        Me.PanelSplashInstructions.Controls.Add(Me.PanelSplashPicture)
        Me.PanelSplashInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSplashInstructions.Name = "PanelSplashInstructions"
        Me.PanelSplashInstructions.TabIndex = 3
        '
        'PanelSplashPicture
        '
        Me.PanelSplashPicture.BackColor = System.Drawing.Color.White
        Me.PanelSplashPicture.Controls.Add(Me.SplashPicture)
        Me.PanelSplashPicture.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelSplashPicture.Name = "PanelSplashPicture"
        Me.PanelSplashPicture.Size = New System.Drawing.Size(160, 0)
        Me.PanelSplashPicture.TabIndex = 0
        Me.PanelSplashPicture.Visible = False
        '
        'SplashPicture
        '
        Me.SplashPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplashPicture.Name = "SplashPicture"
        Me.SplashPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SplashPicture.TabIndex = 0
        Me.SplashPicture.TabStop = False
        '
        'SplitterSplash3
        '
        Me.SplitterSplash3.BackColor = System.Drawing.Color.White
        Me.SplitterSplash3.Dock = System.Windows.Forms.DockStyle.Right
        Me.SplitterSplash3.Enabled = False
        Me.SplitterSplash3.Name = "SplitterSplash3"
        Me.SplitterSplash3.Size = New System.Drawing.Size(1, 1)
        Me.SplitterSplash3.TabIndex = 1
        Me.SplitterSplash3.TabStop = False
        '
        'TextBoxSplashInstructions
        '
        Me.TextBoxSplashInstructions.BackColor = System.Drawing.Color.White
        Me.TextBoxSplashInstructions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSplashInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxSplashInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSplashInstructions.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxSplashInstructions.Multiline = True
        Me.TextBoxSplashInstructions.Name = "TextBoxSplashInstructions"
        Me.TextBoxSplashInstructions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxSplashInstructions.TabIndex = 2
        Me.TextBoxSplashInstructions.Text = "Answer each question, then press Enter or click the button to check your answer."
        Me.TextBoxSplashInstructions.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.PanelFurtherInstructionsBase)
        Me.TabPage10.Controls.Add(Me.Splitter6)
        Me.TabPage10.Controls.Add(Me.PanelLogin)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.TabIndex = 4
        Me.TabPage10.Text = "Login"
        '
        'PanelLogin
        '
        Me.PanelLogin.Controls.Add(Me.LinkLabelPreviewLogin)
        Me.PanelLogin.Controls.Add(Me.GroupBox14)
        Me.PanelLogin.Controls.Add(Me.GroupBoxLogIn)
        Me.PanelLogin.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelLogin.Name = "PanelLogin"
        Me.PanelLogin.Size = New System.Drawing.Size(356, 0)
        Me.PanelLogin.TabIndex = 0
        '
        'GroupBoxLogIn
        '
        Me.GroupBoxLogIn.Controls.Add(Me.CheckBoxRequireAllFieldsToBeCompleted)
        Me.GroupBoxLogIn.Controls.Add(Me.CheckBoxIncorporateLoginIntoSplash)
        Me.GroupBoxLogIn.Controls.Add(Me.CheckBoxRequireLogin)
        Me.GroupBoxLogIn.Location = New System.Drawing.Point(8, 4)
        Me.GroupBoxLogIn.Name = "GroupBoxLogIn"
        Me.GroupBoxLogIn.Size = New System.Drawing.Size(340, 102)
        Me.GroupBoxLogIn.TabIndex = 0
        Me.GroupBoxLogIn.TabStop = False
        Me.GroupBoxLogIn.Text = "Login"
        '
        'CheckBoxRequireLogin
        '
        Me.CheckBoxRequireLogin.Location = New System.Drawing.Point(12, 20)
        Me.CheckBoxRequireLogin.Name = "CheckBoxRequireLogin"
        Me.CheckBoxRequireLogin.Size = New System.Drawing.Size(310, 22)
        Me.CheckBoxRequireLogin.TabIndex = 0
        Me.CheckBoxRequireLogin.Text = "Ask the user to log in"
        '
        'CheckBoxIncorporateLoginIntoSplash
        '
        Me.CheckBoxIncorporateLoginIntoSplash.Location = New System.Drawing.Point(12, 46)
        Me.CheckBoxIncorporateLoginIntoSplash.Name = "CheckBoxIncorporateLoginIntoSplash"
        Me.CheckBoxIncorporateLoginIntoSplash.Size = New System.Drawing.Size(310, 22)
        Me.CheckBoxIncorporateLoginIntoSplash.TabIndex = 1
        Me.CheckBoxIncorporateLoginIntoSplash.Text = "Show the login on the splash screen"
        '
        'CheckBoxRequireAllFieldsToBeCompleted
        '
        Me.CheckBoxRequireAllFieldsToBeCompleted.Location = New System.Drawing.Point(12, 72)
        Me.CheckBoxRequireAllFieldsToBeCompleted.Name = "CheckBoxRequireAllFieldsToBeCompleted"
        Me.CheckBoxRequireAllFieldsToBeCompleted.Size = New System.Drawing.Size(310, 22)
        Me.CheckBoxRequireAllFieldsToBeCompleted.TabIndex = 2
        Me.CheckBoxRequireAllFieldsToBeCompleted.Text = "Every field must be filled in"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.ListViewPrompt)
        Me.GroupBox14.Controls.Add(Me.ButtonDeletePrompt)
        Me.GroupBox14.Controls.Add(Me.ButtonAddPrompt)
        Me.GroupBox14.Controls.Add(Me.TextBoxPrompt)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 110)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(340, 190)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Prompts (up to three)"
        '
        'TextBoxPrompt
        '
        Me.TextBoxPrompt.Location = New System.Drawing.Point(12, 22)
        Me.TextBoxPrompt.Name = "TextBoxPrompt"
        Me.TextBoxPrompt.Size = New System.Drawing.Size(210, 22)
        Me.TextBoxPrompt.TabIndex = 0
        '
        'ButtonAddPrompt
        '
        Me.ButtonAddPrompt.Enabled = False
        Me.ButtonAddPrompt.Location = New System.Drawing.Point(232, 20)
        Me.ButtonAddPrompt.Name = "ButtonAddPrompt"
        Me.ButtonAddPrompt.Size = New System.Drawing.Size(96, 26)
        Me.ButtonAddPrompt.TabIndex = 1
        Me.ButtonAddPrompt.Text = "Add"
        '
        'ButtonDeletePrompt
        '
        Me.ButtonDeletePrompt.Enabled = False
        Me.ButtonDeletePrompt.Location = New System.Drawing.Point(232, 52)
        Me.ButtonDeletePrompt.Name = "ButtonDeletePrompt"
        Me.ButtonDeletePrompt.Size = New System.Drawing.Size(96, 26)
        Me.ButtonDeletePrompt.TabIndex = 2
        Me.ButtonDeletePrompt.Text = "Delete"
        '
        'ListViewPrompt
        '
        Me.ListViewPrompt.HideSelection = False
        Me.ListViewPrompt.Location = New System.Drawing.Point(12, 52)
        Me.ListViewPrompt.MultiSelect = False
        Me.ListViewPrompt.Name = "ListViewPrompt"
        Me.ListViewPrompt.Size = New System.Drawing.Size(210, 126)
        Me.ListViewPrompt.TabIndex = 3
        Me.ListViewPrompt.View = System.Windows.Forms.View.List
        '
        'LinkLabelPreviewLogin
        '
        Me.LinkLabelPreviewLogin.Location = New System.Drawing.Point(16, 310)
        Me.LinkLabelPreviewLogin.Name = "LinkLabelPreviewLogin"
        Me.LinkLabelPreviewLogin.Size = New System.Drawing.Size(200, 20)
        Me.LinkLabelPreviewLogin.TabIndex = 2
        Me.LinkLabelPreviewLogin.TabStop = True
        Me.LinkLabelPreviewLogin.Text = "Preview the login"
        '
        'Splitter6
        '
        Me.Splitter6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(4, 4)
        Me.Splitter6.TabIndex = 1
        Me.Splitter6.TabStop = False
        '
        'PanelFurtherInstructionsBase
        '
        Me.PanelFurtherInstructionsBase.Controls.Add(Me.PanelSplashFurtherInstructions)
        Me.PanelFurtherInstructionsBase.Controls.Add(Me.GroupBox19)
        Me.PanelFurtherInstructionsBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFurtherInstructionsBase.Name = "PanelFurtherInstructionsBase"
        Me.PanelFurtherInstructionsBase.TabIndex = 2
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.LinkLabel13)
        Me.GroupBox19.Controls.Add(Me.LinkLabel11)
        Me.GroupBox19.Controls.Add(Me.LinkLabel12)
        Me.GroupBox19.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(400, 44)
        Me.GroupBox19.TabIndex = 0
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Additional login instructions"
        '
        'LinkLabel12
        '
        Me.LinkLabel12.Location = New System.Drawing.Point(12, 18)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(60, 20)
        Me.LinkLabel12.TabIndex = 0
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "Colour"
        '
        'LinkLabel11
        '
        Me.LinkLabel11.Location = New System.Drawing.Point(80, 18)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(80, 20)
        Me.LinkLabel11.TabIndex = 1
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Background"
        '
        'LinkLabel13
        '
        Me.LinkLabel13.Location = New System.Drawing.Point(168, 18)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(60, 20)
        Me.LinkLabel13.TabIndex = 2
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "Font"
        '
        'PanelSplashFurtherInstructions
        '
        Me.PanelSplashFurtherInstructions.Controls.Add(Me.TextBoxLoginAdditionalInstructions)
        Me.PanelSplashFurtherInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSplashFurtherInstructions.Name = "PanelSplashFurtherInstructions"
        Me.PanelSplashFurtherInstructions.TabIndex = 1
        '
        'TextBoxLoginAdditionalInstructions
        '
        Me.TextBoxLoginAdditionalInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxLoginAdditionalInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLoginAdditionalInstructions.Multiline = True
        Me.TextBoxLoginAdditionalInstructions.Name = "TextBoxLoginAdditionalInstructions"
        Me.TextBoxLoginAdditionalInstructions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxLoginAdditionalInstructions.TabIndex = 0
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.RichTextBoxTest)
        Me.TabPage11.Controls.Add(Me.ToolBar1)
        Me.TabPage11.Controls.Add(Me.ToolBar2)
        Me.TabPage11.Controls.Add(Me.Splitter7)
        Me.TabPage11.Controls.Add(Me.PanelPrintOptions)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.TabIndex = 5
        Me.TabPage11.Text = "Print"
        '
        'PanelPrintOptions
        '
        Me.PanelPrintOptions.AutoScroll = True
        Me.PanelPrintOptions.Controls.Add(Me.ButtonGeneratePrintReady)
        Me.PanelPrintOptions.Controls.Add(Me.Label1)
        Me.PanelPrintOptions.Controls.Add(Me.PictureBox8)
        Me.PanelPrintOptions.Controls.Add(Me.PanelQFont)
        Me.PanelPrintOptions.Controls.Add(Me.ListBoxMultichoiceLabel)
        Me.PanelPrintOptions.Controls.Add(Me.Label14)
        Me.PanelPrintOptions.Controls.Add(Me.CheckBoxCarriage)
        Me.PanelPrintOptions.Controls.Add(Me.TextBoxSuffix)
        Me.PanelPrintOptions.Controls.Add(Me.Label13)
        Me.PanelPrintOptions.Controls.Add(Me.TextBoxQuestionPrefix)
        Me.PanelPrintOptions.Controls.Add(Me.Label12)
        Me.PanelPrintOptions.Controls.Add(Me.CheckBoxQHelp)
        Me.PanelPrintOptions.Controls.Add(Me.CheckBoxShowAnswerKey)
        Me.PanelPrintOptions.Controls.Add(Me.CheckBoxQuestions)
        Me.PanelPrintOptions.Controls.Add(Me.CheckBoxDescription)
        Me.PanelPrintOptions.Controls.Add(Me.CheckBoxTitle)
        Me.PanelPrintOptions.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelPrintOptions.Name = "PanelPrintOptions"
        Me.PanelPrintOptions.Size = New System.Drawing.Size(236, 0)
        Me.PanelPrintOptions.TabIndex = 0
        '
        'CheckBoxTitle
        '
        Me.CheckBoxTitle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxTitle.Location = New System.Drawing.Point(8, 6)
        Me.CheckBoxTitle.Name = "CheckBoxTitle"
        Me.CheckBoxTitle.Size = New System.Drawing.Size(110, 22)
        Me.CheckBoxTitle.TabIndex = 0
        Me.CheckBoxTitle.Text = "Title"
        Me.CheckBoxTitle.Checked = True
        '
        'CheckBoxDescription
        '
        Me.CheckBoxDescription.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDescription.Location = New System.Drawing.Point(120, 6)
        Me.CheckBoxDescription.Name = "CheckBoxDescription"
        Me.CheckBoxDescription.Size = New System.Drawing.Size(110, 22)
        Me.CheckBoxDescription.TabIndex = 1
        Me.CheckBoxDescription.Text = "Description"
        Me.CheckBoxDescription.Checked = True
        '
        'CheckBoxQuestions
        '
        Me.CheckBoxQuestions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxQuestions.Location = New System.Drawing.Point(8, 30)
        Me.CheckBoxQuestions.Name = "CheckBoxQuestions"
        Me.CheckBoxQuestions.Size = New System.Drawing.Size(110, 22)
        Me.CheckBoxQuestions.TabIndex = 2
        Me.CheckBoxQuestions.Text = "Questions"
        Me.CheckBoxQuestions.Checked = True
        '
        'CheckBoxShowAnswerKey
        '
        Me.CheckBoxShowAnswerKey.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxShowAnswerKey.Location = New System.Drawing.Point(120, 30)
        Me.CheckBoxShowAnswerKey.Name = "CheckBoxShowAnswerKey"
        Me.CheckBoxShowAnswerKey.Size = New System.Drawing.Size(110, 22)
        Me.CheckBoxShowAnswerKey.TabIndex = 3
        Me.CheckBoxShowAnswerKey.Text = "Answer key"
        Me.CheckBoxShowAnswerKey.Checked = True
        '
        'CheckBoxQHelp
        '
        Me.CheckBoxQHelp.Location = New System.Drawing.Point(8, 54)
        Me.CheckBoxQHelp.Name = "CheckBoxQHelp"
        Me.CheckBoxQHelp.Size = New System.Drawing.Size(110, 22)
        Me.CheckBoxQHelp.TabIndex = 4
        Me.CheckBoxQHelp.Text = "Solutions"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 20)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Number prefix"
        '
        'TextBoxQuestionPrefix
        '
        Me.TextBoxQuestionPrefix.Location = New System.Drawing.Point(100, 82)
        Me.TextBoxQuestionPrefix.Name = "TextBoxQuestionPrefix"
        Me.TextBoxQuestionPrefix.Size = New System.Drawing.Size(120, 22)
        Me.TextBoxQuestionPrefix.TabIndex = 6
        Me.TextBoxQuestionPrefix.Text = "Question "
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 110)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 20)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Number suffix"
        '
        'TextBoxSuffix
        '
        Me.TextBoxSuffix.Location = New System.Drawing.Point(100, 108)
        Me.TextBoxSuffix.Name = "TextBoxSuffix"
        Me.TextBoxSuffix.Size = New System.Drawing.Size(120, 22)
        Me.TextBoxSuffix.TabIndex = 8
        Me.TextBoxSuffix.Text = ":"
        '
        'CheckBoxCarriage
        '
        Me.CheckBoxCarriage.Location = New System.Drawing.Point(8, 134)
        Me.CheckBoxCarriage.Name = "CheckBoxCarriage"
        Me.CheckBoxCarriage.Size = New System.Drawing.Size(220, 22)
        Me.CheckBoxCarriage.TabIndex = 9
        Me.CheckBoxCarriage.Text = "New line after the number"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 162)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 20)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Choice labels"
        '
        'ListBoxMultichoiceLabel
        '
        Me.ListBoxMultichoiceLabel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListBoxMultichoiceLabel.Items.AddRange(New Object() {"A.", "A)", "a.", "a)", "1.", "(A)", "(a)", "(1)"})
        Me.ListBoxMultichoiceLabel.Location = New System.Drawing.Point(100, 160)
        Me.ListBoxMultichoiceLabel.Name = "ListBoxMultichoiceLabel"
        Me.ListBoxMultichoiceLabel.Size = New System.Drawing.Size(120, 22)
        Me.ListBoxMultichoiceLabel.TabIndex = 11
        Me.ListBoxMultichoiceLabel.SelectedIndex = 0
        '
        'PanelQFont
        '
        Me.PanelQFont.BackColor = System.Drawing.Color.White
        Me.PanelQFont.Controls.Add(Me.LabelQAnswer)
        Me.PanelQFont.Controls.Add(Me.LabelQQuestionText)
        Me.PanelQFont.Controls.Add(Me.LabelQQuestionHeading)
        Me.PanelQFont.Controls.Add(Me.LabelQDescription)
        Me.PanelQFont.Controls.Add(Me.LabelQHeading)
        Me.PanelQFont.Location = New System.Drawing.Point(8, 192)
        Me.PanelQFont.Name = "PanelQFont"
        Me.PanelQFont.Size = New System.Drawing.Size(212, 156)
        Me.PanelQFont.TabIndex = 12
        '
        'LabelQHeading
        '
        Me.LabelQHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelQHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQHeading.ForeColor = System.Drawing.Color.Blue
        Me.LabelQHeading.Name = "LabelQHeading"
        Me.LabelQHeading.Size = New System.Drawing.Size(208, 30)
        Me.LabelQHeading.TabIndex = 0
        Me.LabelQHeading.Text = "Heading"
        Me.LabelQHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQDescription
        '
        Me.LabelQDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelQDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQDescription.ForeColor = System.Drawing.Color.Navy
        Me.LabelQDescription.Name = "LabelQDescription"
        Me.LabelQDescription.Size = New System.Drawing.Size(208, 30)
        Me.LabelQDescription.TabIndex = 1
        Me.LabelQDescription.Text = "Description"
        Me.LabelQDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQQuestionHeading
        '
        Me.LabelQQuestionHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelQQuestionHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQQuestionHeading.ForeColor = System.Drawing.Color.Black
        Me.LabelQQuestionHeading.Name = "LabelQQuestionHeading"
        Me.LabelQQuestionHeading.Size = New System.Drawing.Size(208, 30)
        Me.LabelQQuestionHeading.TabIndex = 2
        Me.LabelQQuestionHeading.Text = "Question Heading"
        Me.LabelQQuestionHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQQuestionText
        '
        Me.LabelQQuestionText.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelQQuestionText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQQuestionText.ForeColor = System.Drawing.Color.Black
        Me.LabelQQuestionText.Name = "LabelQQuestionText"
        Me.LabelQQuestionText.Size = New System.Drawing.Size(208, 30)
        Me.LabelQQuestionText.TabIndex = 3
        Me.LabelQQuestionText.Text = "Question Text"
        Me.LabelQQuestionText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQAnswer
        '
        Me.LabelQAnswer.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelQAnswer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQAnswer.ForeColor = System.Drawing.Color.Black
        Me.LabelQAnswer.Name = "LabelQAnswer"
        Me.LabelQAnswer.Size = New System.Drawing.Size(208, 30)
        Me.LabelQAnswer.TabIndex = 4
        Me.LabelQAnswer.Text = "Answer"
        Me.LabelQAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox8
        '
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(8, 356)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 13
        Me.PictureBox8.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(38, 360)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Fonts and colours"
        '
        'ButtonGeneratePrintReady
        '
        Me.ButtonGeneratePrintReady.Location = New System.Drawing.Point(8, 390)
        Me.ButtonGeneratePrintReady.Name = "ButtonGeneratePrintReady"
        Me.ButtonGeneratePrintReady.Size = New System.Drawing.Size(212, 30)
        Me.ButtonGeneratePrintReady.TabIndex = 15
        Me.ButtonGeneratePrintReady.Text = "Make Print-Ready Text"
        '
        'Splitter7
        '
        Me.Splitter7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter7.Name = "Splitter7"
        Me.Splitter7.Size = New System.Drawing.Size(4, 4)
        Me.Splitter7.TabIndex = 1
        Me.Splitter7.TabStop = False
        '
        'ToolBar2
        '
        Me.ToolBar2.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar2.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonFile, Me.ToolBarButtonPrint, Me.ToolBarButtonPrintPreview, Me.ToolBarButtonCopy, Me.ToolBarButtonPaste, Me.ToolBarButtonClear})
        Me.ToolBar2.Divider = False
        Me.ToolBar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolBar2.DropDownArrows = True
        Me.ToolBar2.ImageList = Me.ImageList1
        Me.ToolBar2.Name = "ToolBar2"
        Me.ToolBar2.ShowToolTips = True
        Me.ToolBar2.Size = New System.Drawing.Size(560, 28)
        Me.ToolBar2.TabIndex = 2
        Me.ToolBar2.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButtonFile
        '
        Me.ToolBarButtonFile.ImageIndex = 1
        Me.ToolBarButtonFile.Text = "Save RTF"
        Me.ToolBarButtonFile.ToolTipText = "Save as a Rich Text file"
        '
        'ToolBarButtonPrint
        '
        Me.ToolBarButtonPrint.ImageIndex = 2
        Me.ToolBarButtonPrint.Text = "Print"
        Me.ToolBarButtonPrint.ToolTipText = "Print"
        '
        'ToolBarButtonPrintPreview
        '
        Me.ToolBarButtonPrintPreview.ImageIndex = 7
        Me.ToolBarButtonPrintPreview.Text = "Preview"
        Me.ToolBarButtonPrintPreview.ToolTipText = "Print preview"
        '
        'ToolBarButtonCopy
        '
        Me.ToolBarButtonCopy.ImageIndex = 3
        Me.ToolBarButtonCopy.Text = "Copy"
        Me.ToolBarButtonCopy.ToolTipText = "Copy"
        '
        'ToolBarButtonPaste
        '
        Me.ToolBarButtonPaste.ImageIndex = 4
        Me.ToolBarButtonPaste.Text = "Paste"
        Me.ToolBarButtonPaste.ToolTipText = "Paste"
        '
        'ToolBarButtonClear
        '
        Me.ToolBarButtonClear.ImageIndex = 6
        Me.ToolBarButtonClear.Text = "Clear"
        Me.ToolBarButtonClear.ToolTipText = "Clear the text"
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton7, Me.ToolBarButton8, Me.ToolBarButton9})
        Me.ToolBar1.Divider = False
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageListText
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(560, 28)
        Me.ToolBar1.TabIndex = 3
        Me.ToolBar1.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 0
        Me.ToolBarButton1.Text = "B"
        Me.ToolBarButton1.ToolTipText = "Bold"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.ImageIndex = 1
        Me.ToolBarButton2.Text = "I"
        Me.ToolBarButton2.ToolTipText = "Italic"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 2
        Me.ToolBarButton3.Text = "U"
        Me.ToolBarButton3.ToolTipText = "Underline"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 3
        Me.ToolBarButton4.Text = "Plain"
        Me.ToolBarButton4.ToolTipText = "Regular"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.ImageIndex = 4
        Me.ToolBarButton5.Text = "Colour"
        Me.ToolBarButton5.ToolTipText = "Colour"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.ImageIndex = 5
        Me.ToolBarButton6.Text = "Left"
        Me.ToolBarButton6.ToolTipText = "Align left"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.ImageIndex = 6
        Me.ToolBarButton7.Text = "Centre"
        Me.ToolBarButton7.ToolTipText = "Centre"
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.ImageIndex = 7
        Me.ToolBarButton8.Text = "Right"
        Me.ToolBarButton8.ToolTipText = "Align right"
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.ImageIndex = 8
        Me.ToolBarButton9.Text = "Font"
        Me.ToolBarButton9.ToolTipText = "Font"
        '
        'RichTextBoxTest
        '
        Me.RichTextBoxTest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxTest.Name = "RichTextBoxTest"
        Me.RichTextBoxTest.TabIndex = 4
        Me.RichTextBoxTest.Text = ""
        '
        'PictureBoxNul
        '
        Me.PictureBoxNul.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxNul.Name = "PictureBoxNul"
        Me.PictureBoxNul.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxNul.TabIndex = 3
        Me.PictureBoxNul.TabStop = False
        Me.PictureBoxNul.Visible = False
        '
        'Panel51
        '
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Visible = False
        '
        'Splitter59
        '
        Me.Splitter59.Name = "Splitter59"
        Me.Splitter59.Visible = False
        '
        'Splitter58
        '
        Me.Splitter58.Name = "Splitter58"
        Me.Splitter58.Visible = False
        '
        'Splitter57
        '
        Me.Splitter57.Name = "Splitter57"
        Me.Splitter57.Visible = False
        '
        'Panel50
        '
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Visible = False
        '
        'Splitter56
        '
        Me.Splitter56.Name = "Splitter56"
        Me.Splitter56.Visible = False
        '
        'Panel49
        '
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Visible = False
        '
        'Splitter55
        '
        Me.Splitter55.Name = "Splitter55"
        Me.Splitter55.Visible = False
        '
        'Splitter54
        '
        Me.Splitter54.Name = "Splitter54"
        Me.Splitter54.Visible = False
        '
        'Splitter53
        '
        Me.Splitter53.Name = "Splitter53"
        Me.Splitter53.Visible = False
        '
        'Splitter49
        '
        Me.Splitter49.Name = "Splitter49"
        Me.Splitter49.Visible = False
        '
        'Panel31
        '
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Visible = False
        '
        'Splitter61
        '
        Me.Splitter61.Name = "Splitter61"
        Me.Splitter61.Visible = False
        '
        'Panel33
        '
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Visible = False
        '
        'Panel36
        '
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Visible = False
        '
        'Splitter40
        '
        Me.Splitter40.Name = "Splitter40"
        Me.Splitter40.Visible = False
        '
        'Panel37
        '
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Visible = False
        '
        'Splitter42
        '
        Me.Splitter42.Name = "Splitter42"
        Me.Splitter42.Visible = False
        '
        'Splitter62
        '
        Me.Splitter62.Name = "Splitter62"
        Me.Splitter62.Visible = False
        '
        'Panel38
        '
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Visible = False
        '
        'Panel35
        '
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Visible = False
        '
        'Splitter52
        '
        Me.Splitter52.Name = "Splitter52"
        Me.Splitter52.Visible = False
        '
        'Panel47
        '
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Visible = False
        '
        'Panel43
        '
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Visible = False
        '
        'Splitter63
        '
        Me.Splitter63.Name = "Splitter63"
        Me.Splitter63.Visible = False
        '
        'Splitter46
        '
        Me.Splitter46.Name = "Splitter46"
        Me.Splitter46.Visible = False
        '
        'Panel44
        '
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Visible = False
        '
        'Splitter64
        '
        Me.Splitter64.Name = "Splitter64"
        Me.Splitter64.Visible = False
        '
        'Splitter65
        '
        Me.Splitter65.Name = "Splitter65"
        Me.Splitter65.Visible = False
        '
        'Splitter66
        '
        Me.Splitter66.Name = "Splitter66"
        Me.Splitter66.Visible = False
        '
        'Splitter67
        '
        Me.Splitter67.Name = "Splitter67"
        Me.Splitter67.Visible = False
        '
        'Splitter47
        '
        Me.Splitter47.Name = "Splitter47"
        Me.Splitter47.Visible = False
        '
        'Splitter68
        '
        Me.Splitter68.Name = "Splitter68"
        Me.Splitter68.Visible = False
        '
        'Panel45
        '
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Visible = False
        '
        'Splitter48
        '
        Me.Splitter48.Name = "Splitter48"
        Me.Splitter48.Visible = False
        '
        'Panel39
        '
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Visible = False
        '
        'Splitter43
        '
        Me.Splitter43.Name = "Splitter43"
        Me.Splitter43.Visible = False
        '
        'Panel40
        '
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Visible = False
        '
        'Panel34
        '
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Visible = False
        '
        'Splitter41
        '
        Me.Splitter41.Name = "Splitter41"
        Me.Splitter41.Visible = False
        '
        'Splitter50
        '
        Me.Splitter50.Name = "Splitter50"
        Me.Splitter50.Visible = False
        '
        'Splitter45
        '
        Me.Splitter45.Name = "Splitter45"
        Me.Splitter45.Visible = False
        '
        'Panel42
        '
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Visible = False
        '
        'Splitter44
        '
        Me.Splitter44.Name = "Splitter44"
        Me.Splitter44.Visible = False
        '
        'Panel41
        '
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Visible = False
        '
        'Splitter37
        '
        Me.Splitter37.Name = "Splitter37"
        Me.Splitter37.Visible = False
        '
        'Splitter8
        '
        Me.Splitter8.Name = "Splitter8"
        Me.Splitter8.Visible = False
        '
        'Panel29
        '
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Visible = False
        '
        'Splitter36
        '
        Me.Splitter36.Name = "Splitter36"
        Me.Splitter36.Visible = False
        '
        'Panel10
        '
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Visible = False
        '
        'Splitter35
        '
        Me.Splitter35.Name = "Splitter35"
        Me.Splitter35.Visible = False
        '
        'Splitter34
        '
        Me.Splitter34.Name = "Splitter34"
        Me.Splitter34.Visible = False
        '
        'Panel28
        '
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Visible = False
        '
        'Splitter33
        '
        Me.Splitter33.Name = "Splitter33"
        Me.Splitter33.Visible = False
        '
        'Splitter28
        '
        Me.Splitter28.Name = "Splitter28"
        Me.Splitter28.Visible = False
        '
        'Splitter32
        '
        Me.Splitter32.Name = "Splitter32"
        Me.Splitter32.Visible = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Visible = False
        '
        'Splitter27
        '
        Me.Splitter27.Name = "Splitter27"
        Me.Splitter27.Visible = False
        '
        'Splitter26
        '
        Me.Splitter26.Name = "Splitter26"
        Me.Splitter26.Visible = False
        '
        'Panel24
        '
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Visible = False
        '
        'Splitter18
        '
        Me.Splitter18.Name = "Splitter18"
        Me.Splitter18.Visible = False
        '
        'Splitter31
        '
        Me.Splitter31.Name = "Splitter31"
        Me.Splitter31.Visible = False
        '
        'Panel26
        '
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Visible = False
        '
        'Splitter30
        '
        Me.Splitter30.Name = "Splitter30"
        Me.Splitter30.Visible = False
        '
        'Splitter29
        '
        Me.Splitter29.Name = "Splitter29"
        Me.Splitter29.Visible = False
        '
        'Panel25
        '
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Visible = False
        '
        'Splitter16
        '
        Me.Splitter16.Name = "Splitter16"
        Me.Splitter16.Visible = False
        '
        'Panel23
        '
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Visible = False
        '
        'Splitter25
        '
        Me.Splitter25.Name = "Splitter25"
        Me.Splitter25.Visible = False
        '
        'Splitter24
        '
        Me.Splitter24.Name = "Splitter24"
        Me.Splitter24.Visible = False
        '
        'Splitter23
        '
        Me.Splitter23.Name = "Splitter23"
        Me.Splitter23.Visible = False
        '
        'Panel20
        '
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Visible = False
        '
        'Splitter22
        '
        Me.Splitter22.Name = "Splitter22"
        Me.Splitter22.Visible = False
        '
        'Splitter21
        '
        Me.Splitter21.Name = "Splitter21"
        Me.Splitter21.Visible = False
        '
        'Panel21
        '
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Visible = False
        '
        'Splitter20
        '
        Me.Splitter20.Name = "Splitter20"
        Me.Splitter20.Visible = False
        '
        'Splitter19
        '
        Me.Splitter19.Name = "Splitter19"
        Me.Splitter19.Visible = False
        '
        'Panel22
        '
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Visible = False
        '
        'Panel19
        '
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Visible = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Visible = False
        '
        'Splitter15
        '
        Me.Splitter15.Name = "Splitter15"
        Me.Splitter15.Visible = False
        '
        'Splitter17
        '
        Me.Splitter17.Name = "Splitter17"
        Me.Splitter17.Visible = False
        '
        'Splitter14
        '
        Me.Splitter14.Name = "Splitter14"
        Me.Splitter14.Visible = False
        '
        'Panel18
        '
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Visible = False
        '
        'Splitter13
        '
        Me.Splitter13.Name = "Splitter13"
        Me.Splitter13.Visible = False
        '
        'Panel17
        '
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Visible = False
        '
        'Splitter12
        '
        Me.Splitter12.Name = "Splitter12"
        Me.Splitter12.Visible = False
        '
        'Panel16
        '
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Visible = False
        '
        'Splitter11
        '
        Me.Splitter11.Name = "Splitter11"
        Me.Splitter11.Visible = False
        '
        'Panel14
        '
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Visible = False
        '
        'Splitter10
        '
        Me.Splitter10.Name = "Splitter10"
        Me.Splitter10.Visible = False
        '
        'Panel13
        '
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Visible = False
        '
        'Splitter9
        '
        Me.Splitter9.Name = "Splitter9"
        Me.Splitter9.Visible = False
        '
        'Panel12
        '
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Visible = False
        '
        'Label15
        '
        Me.Label15.Name = "Label15"
        Me.Label15.Visible = False
        '
        'Splitter38
        '
        Me.Splitter38.Name = "Splitter38"
        Me.Splitter38.Visible = False
        '
        'Panel32
        '
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Visible = False
        '
        'Panel48
        '
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Visible = False
        '
        'Splitter39
        '
        Me.Splitter39.Name = "Splitter39"
        Me.Splitter39.Visible = False
        '
        'Panel52
        '
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Visible = False
        '
        'Splitter51
        '
        Me.Splitter51.Name = "Splitter51"
        Me.Splitter51.Visible = False
        '
        'Panel53
        '
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Visible = False
        '
        'Panel54
        '
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Visible = False
        '
        'Splitter60
        '
        Me.Splitter60.Name = "Splitter60"
        Me.Splitter60.Visible = False
        '
        'Panel55
        '
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Visible = False
        '
        'Panel57
        '
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Visible = False
        '
        'Splitter71
        '
        Me.Splitter71.Name = "Splitter71"
        Me.Splitter71.Visible = False
        '
        'Panel59
        '
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Visible = False
        '
        'Splitter72
        '
        Me.Splitter72.Name = "Splitter72"
        Me.Splitter72.Visible = False
        '
        'Panel60
        '
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Visible = False
        '
        'Panel61
        '
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Visible = False
        '
        'Splitter70
        '
        Me.Splitter70.Name = "Splitter70"
        Me.Splitter70.Visible = False
        '
        'Panel58
        '
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Visible = False
        '
        'Splitter69
        '
        Me.Splitter69.Name = "Splitter69"
        Me.Splitter69.Visible = False
        '
        'Panel56
        '
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Visible = False
        '
        'Panel46
        '
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Visible = False
        '
        'Splitter73
        '
        Me.Splitter73.Name = "Splitter73"
        Me.Splitter73.Visible = False
        '
        'Splitter74
        '
        Me.Splitter74.Name = "Splitter74"
        Me.Splitter74.Visible = False
        '
        'Panel62
        '
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Visible = False
        '
        'GroupBox20
        '
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Visible = False
        '
        'Panel63
        '
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Visible = False
        '
        'Splitter75
        '
        Me.Splitter75.Name = "Splitter75"
        Me.Splitter75.Visible = False
        '
        'Panel64
        '
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Visible = False
        '
        'Panel65
        '
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Visible = False
        '
        'GroupBox21
        '
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Visible = False
        '
        'Splitter76
        '
        Me.Splitter76.Name = "Splitter76"
        Me.Splitter76.Visible = False
        '
        'TabPage5
        '
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "TabPage5"
        '
        'FormTestCreator
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(820, 600)
        Me.Controls.Add(Me.PictureBoxNul)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.SplitterStatus)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel51, Me.Splitter59, Me.Splitter58, Me.Splitter57, Me.Panel50, Me.Splitter56, Me.Panel49, Me.Splitter55, Me.Splitter54, Me.Splitter53, Me.Splitter49, Me.Panel31, Me.PictureBox3, Me.Splitter61, Me.Panel33, Me.Panel36, Me.Splitter40, Me.Panel37, Me.Splitter42, Me.Splitter62, Me.Panel38, Me.Panel35, Me.Splitter52, Me.Panel47, Me.Panel43, Me.Splitter63, Me.Splitter46, Me.Panel44, Me.Splitter64, Me.Splitter65, Me.Splitter66, Me.Splitter67, Me.Splitter47, Me.Splitter68, Me.Panel45, Me.Splitter48, Me.Panel39, Me.Splitter43, Me.Panel40, Me.Panel34, Me.Splitter41, Me.Splitter50, Me.Splitter45, Me.Panel42, Me.Splitter44, Me.Panel41, Me.Splitter37, Me.Splitter8, Me.Panel29, Me.Splitter36, Me.Panel10, Me.Splitter35, Me.Splitter34, Me.Panel28, Me.Splitter33, Me.Splitter28, Me.Splitter32, Me.GroupBox18, Me.Splitter27, Me.Splitter26, Me.Panel24, Me.Splitter18, Me.Splitter31, Me.Panel26, Me.Splitter30, Me.Splitter29, Me.Panel25, Me.Splitter16, Me.Panel23, Me.Splitter25, Me.Splitter24, Me.Splitter23, Me.Panel20, Me.Splitter22, Me.Splitter21, Me.Panel21, Me.Splitter20, Me.Splitter19, Me.Panel22, Me.Panel19, Me.GroupBox16, Me.Splitter15, Me.Splitter17, Me.Splitter14, Me.Panel18, Me.Splitter13, Me.Panel17, Me.Splitter12, Me.Panel16, Me.Splitter11, Me.Panel14, Me.Splitter10, Me.Panel13, Me.Splitter9, Me.Panel12, Me.Label15, Me.Splitter38, Me.Panel32, Me.Panel48, Me.Splitter39, Me.Panel52, Me.Splitter51, Me.Panel53, Me.Panel54, Me.Splitter60, Me.Panel55, Me.Panel57, Me.Splitter71, Me.Panel59, Me.Splitter72, Me.Panel60, Me.Panel61, Me.Splitter70, Me.Panel58, Me.Splitter69, Me.Panel56, Me.Panel46, Me.Splitter73, Me.Splitter74, Me.Panel62, Me.GroupBox20, Me.Panel63, Me.Splitter75, Me.Panel64, Me.Panel65, Me.GroupBox21, Me.Splitter76})
        Me.HelpProvider1.SetHelpKeyword(Me, "Creating a test")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu
        Me.MinimumSize = New System.Drawing.Size(760, 560)
        Me.Name = "FormTestCreator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Drug Calculations Test Creator"
        Me.ToolTip1.SetToolTip(Me.SelectPicBack, "Previous system picture")
        Me.ToolTip1.SetToolTip(Me.SelectPicForward, "Next system picture")
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Choose a picture file")
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Clear the picture")
        Me.ToolTip1.SetToolTip(Me.PictureBox5, "Previous system picture")
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Next system picture")
        Me.ToolTip1.SetToolTip(Me.PictureBox6, "Choose a picture file")
        Me.ToolTip1.SetToolTip(Me.PictureBox7, "Clear the picture")
        Me.ToolTip1.SetToolTip(Me.PictureBox9, "Choose the log file")
        Me.ToolTip1.SetToolTip(Me.PictureBoxSplashPicture, "Choose the splash picture")
        Me.ToolTip1.SetToolTip(Me.PictureBox8, "Choose the fonts and colours")
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabControlGenerateQuestion.ResumeLayout(False)
        Me.TabPageGenerate.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPageTestQuestions.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.PanelQuestionNav.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.TabControlQuestion.ResumeLayout(False)
        Me.TabStandard.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabPageMultiChoice.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panelmulti.ResumeLayout(False)
        Me.TabControlSolution.ResumeLayout(False)
        Me.TabPageAnswer.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.PanelAnswer.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabControlHelp.ResumeLayout(False)
        Me.TabPageHelp1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TabPageHelp2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.TabPagefeatures.ResumeLayout(False)
        Me.TabControlFeatures.ResumeLayout(False)
        Me.TabPagePad.ResumeLayout(False)
        Me.GroupBoxPad.ResumeLayout(False)
        Me.TabPageBottle.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.GroupBoxBottle.ResumeLayout(False)
        Me.GroupBoxPicture.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.PanelPROPbASETop.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.PanelPropBaseBottom.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.PanelTestPictureFile.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBoxLoginOptionspletion.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.PanelSplashBase.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.PanelSplash.ResumeLayout(False)
        Me.PanelSplashHeading.ResumeLayout(False)
        Me.PanelSplashNavigate.ResumeLayout(False)
        Me.PanelSplashInstructions.ResumeLayout(False)
        Me.PanelSplashPicture.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.PanelLogin.ResumeLayout(False)
        Me.GroupBoxLogIn.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.PanelFurtherInstructionsBase.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.PanelSplashFurtherInstructions.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.PanelPrintOptions.ResumeLayout(False)
        Me.PanelQFont.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
