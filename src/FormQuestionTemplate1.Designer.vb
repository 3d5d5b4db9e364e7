Partial Class FormQuestionTemplate1
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents txtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageListArt As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelQuestionMain As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Splitter8 As System.Windows.Forms.Splitter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelMulti As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Splitter7 As System.Windows.Forms.Splitter
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Splitter6 As System.Windows.Forms.Splitter
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents PanelQuestion As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents PanelAnswer As System.Windows.Forms.Panel
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents ImageListHang As System.Windows.Forms.ImageList
    Friend WithEvents PanelScore As System.Windows.Forms.Panel
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents lblQuestion As System.Windows.Forms.Label
    Friend WithEvents ButtonCheckAnswer As System.Windows.Forms.Button
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents ButtonShowMe As System.Windows.Forms.Button
    Friend WithEvents PanelHelp As System.Windows.Forms.Panel
    Friend WithEvents RichTextBoxHelp As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonAnotherMethod As System.Windows.Forms.Button
    Friend WithEvents LblScore As System.Windows.Forms.Label
    Friend WithEvents ButtonCalculator As System.Windows.Forms.Button
    Friend WithEvents ButtonMenu As System.Windows.Forms.Button
    Friend WithEvents LabelTabletDrugName As System.Windows.Forms.Label
    Friend WithEvents LabelTabletDose As System.Windows.Forms.Label
    Friend WithEvents PanelShowMe As System.Windows.Forms.Panel
    Friend WithEvents PanelPrescriptionPad As System.Windows.Forms.Panel
    Friend WithEvents LabelPadFrequency As System.Windows.Forms.Label
    Friend WithEvents LabelPadRoute As System.Windows.Forms.Label
    Friend WithEvents LabelPadDosage As System.Windows.Forms.Label
    Friend WithEvents GroupBoxAnswer As System.Windows.Forms.GroupBox
    Friend WithEvents LabelPadDrugName As System.Windows.Forms.Label
    Friend WithEvents LabelPadDate As System.Windows.Forms.Label
    Friend WithEvents PanelMultichoice As System.Windows.Forms.Panel
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormQuestionTemplate1))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListHang = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListArt = New System.Windows.Forms.ImageList(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.PanelQuestionMain = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PanelMulti = New System.Windows.Forms.Panel
        Me.PanelMultichoice = New System.Windows.Forms.Panel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.Splitter5 = New System.Windows.Forms.Splitter
        Me.PanelQuestion = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.lblQuestion = New System.Windows.Forms.Label
        Me.Splitter4 = New System.Windows.Forms.Splitter
        Me.PanelPrescriptionPad = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelPadDate = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LabelPadDrugName = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LabelPadDosage = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.LabelPadFrequency = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.LabelPadRoute = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Splitter6 = New System.Windows.Forms.Splitter
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabelTabletDrugName = New System.Windows.Forms.Label
        Me.LabelTabletDose = New System.Windows.Forms.Label
        Me.Splitter7 = New System.Windows.Forms.Splitter
        Me.PanelAnswer = New System.Windows.Forms.Panel
        Me.GroupBoxAnswer = New System.Windows.Forms.GroupBox
        Me.txtAnswer = New System.Windows.Forms.TextBox
        Me.ButtonCheckAnswer = New System.Windows.Forms.Button
        Me.Splitter3 = New System.Windows.Forms.Splitter
        Me.PanelShowMe = New System.Windows.Forms.Panel
        Me.ButtonShowMe = New System.Windows.Forms.Button
        Me.ButtonCalculator = New System.Windows.Forms.Button
        Me.ButtonMenu = New System.Windows.Forms.Button
        Me.Splitter8 = New System.Windows.Forms.Splitter
        Me.PanelScore = New System.Windows.Forms.Panel
        Me.LblScore = New System.Windows.Forms.Label
        Me.PanelHelp = New System.Windows.Forms.Panel
        Me.RichTextBoxHelp = New System.Windows.Forms.RichTextBox
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ButtonAnotherMethod = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.PanelQuestionMain.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelMulti.SuspendLayout()
        Me.PanelMultichoice.SuspendLayout()
        Me.PanelQuestion.SuspendLayout()
        Me.PanelPrescriptionPad.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PictureBox1.SuspendLayout()
        Me.PanelAnswer.SuspendLayout()
        Me.GroupBoxAnswer.SuspendLayout()
        Me.PanelShowMe.SuspendLayout()
        Me.PanelScore.SuspendLayout()
        Me.PanelHelp.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem6})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "&Options..."
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "&Help"
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageListHang
        '
        Me.ImageListHang.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListHang.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageListHang.ImageStream = CType(resources.GetObject("ImageListHang.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListHang.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageListArt
        '
        Me.ImageListArt.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListArt.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageListArt.ImageStream = CType(resources.GetObject("ImageListArt.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListArt.TransparentColor = System.Drawing.Color.Transparent
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DrugCalcs.chm"
        '
        'PanelQuestionMain
        '
        Me.PanelQuestionMain.Controls.Add(Me.GroupBox1)
        Me.PanelQuestionMain.Controls.Add(Me.Splitter1)
        Me.PanelQuestionMain.Controls.Add(Me.Panel1)
        Me.PanelQuestionMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelQuestionMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelQuestionMain.Name = "PanelQuestionMain"
        Me.PanelQuestionMain.Size = New System.Drawing.Size(640, 380)
        Me.PanelQuestionMain.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PanelMulti)
        Me.GroupBox1.Controls.Add(Me.Splitter5)
        Me.GroupBox1.Controls.Add(Me.PanelQuestion)
        Me.GroupBox1.Controls.Add(Me.Splitter4)
        Me.GroupBox1.Controls.Add(Me.PanelPrescriptionPad)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(243, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(397, 380)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Question"
        '
        'PanelMulti
        '
        Me.PanelMulti.Controls.Add(Me.PanelMultichoice)
        Me.PanelMulti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMulti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelMulti.Location = New System.Drawing.Point(3, 267)
        Me.PanelMulti.Name = "PanelMulti"
        Me.PanelMulti.Size = New System.Drawing.Size(391, 110)
        Me.PanelMulti.TabIndex = 3
        Me.PanelMulti.Visible = False
        '
        'PanelMultichoice
        '
        Me.PanelMultichoice.Controls.Add(Me.RadioButton1)
        Me.PanelMultichoice.Controls.Add(Me.RadioButton2)
        Me.PanelMultichoice.Controls.Add(Me.RadioButton3)
        Me.PanelMultichoice.Controls.Add(Me.RadioButton4)
        Me.PanelMultichoice.Controls.Add(Me.RadioButton5)
        Me.PanelMultichoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMultichoice.Location = New System.Drawing.Point(0, 0)
        Me.PanelMultichoice.Name = "PanelMultichoice"
        Me.PanelMultichoice.Size = New System.Drawing.Size(391, 110)
        Me.PanelMultichoice.TabIndex = 0
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(10, 0)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(360, 30)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(10, 30)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(360, 30)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Visible = False
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(10, 60)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(360, 30)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Visible = False
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(10, 90)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(360, 30)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.Visible = False
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(10, 120)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(360, 30)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.Visible = False
        '
        'Splitter5
        '
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter5.Location = New System.Drawing.Point(3, 264)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(391, 3)
        Me.Splitter5.TabIndex = 4
        Me.Splitter5.TabStop = False
        '
        'PanelQuestion
        '
        Me.PanelQuestion.Controls.Add(Me.PictureBox2)
        Me.PanelQuestion.Controls.Add(Me.PictureBox3)
        Me.PanelQuestion.Controls.Add(Me.PictureBox4)
        Me.PanelQuestion.Controls.Add(Me.PictureBox5)
        Me.PanelQuestion.Controls.Add(Me.PictureBox6)
        Me.PanelQuestion.Controls.Add(Me.PictureBox7)
        Me.PanelQuestion.Controls.Add(Me.PictureBox8)
        Me.PanelQuestion.Controls.Add(Me.PictureBox9)
        Me.PanelQuestion.Controls.Add(Me.PictureBox10)
        Me.PanelQuestion.Controls.Add(Me.PictureBox11)
        Me.PanelQuestion.Controls.Add(Me.lblQuestion)
        Me.PanelQuestion.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelQuestion.Location = New System.Drawing.Point(3, 134)
        Me.PanelQuestion.Name = "PanelQuestion"
        Me.PanelQuestion.Size = New System.Drawing.Size(391, 130)
        Me.PanelQuestion.TabIndex = 5
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(267, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 12
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(267, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 13
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(267, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 14
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(267, 4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 15
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(267, 4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 16
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(267, 4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 17
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(267, 4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 18
        Me.PictureBox8.TabStop = False
        Me.PictureBox8.Visible = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(267, 4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 19
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.Visible = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(267, 4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 20
        Me.PictureBox10.TabStop = False
        Me.PictureBox10.Visible = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(267, 4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 21
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Visible = False
        '
        'lblQuestion
        '
        Me.lblQuestion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuestion.Location = New System.Drawing.Point(0, 0)
        Me.lblQuestion.Name = "lblQuestion"
        Me.lblQuestion.Padding = New System.Windows.Forms.Padding(6)
        Me.lblQuestion.Size = New System.Drawing.Size(391, 130)
        Me.lblQuestion.TabIndex = 0
        '
        'Splitter4
        '
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter4.Location = New System.Drawing.Point(3, 131)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(391, 3)
        Me.Splitter4.TabIndex = 6
        Me.Splitter4.TabStop = False
        '
        'PanelPrescriptionPad
        '
        Me.PanelPrescriptionPad.BackColor = System.Drawing.Color.Ivory
        Me.PanelPrescriptionPad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPrescriptionPad.Controls.Add(Me.Label11)
        Me.PanelPrescriptionPad.Controls.Add(Me.Label1)
        Me.PanelPrescriptionPad.Controls.Add(Me.LabelPadDate)
        Me.PanelPrescriptionPad.Controls.Add(Me.Label3)
        Me.PanelPrescriptionPad.Controls.Add(Me.LabelPadDrugName)
        Me.PanelPrescriptionPad.Controls.Add(Me.Label5)
        Me.PanelPrescriptionPad.Controls.Add(Me.LabelPadDosage)
        Me.PanelPrescriptionPad.Controls.Add(Me.Label7)
        Me.PanelPrescriptionPad.Controls.Add(Me.LabelPadFrequency)
        Me.PanelPrescriptionPad.Controls.Add(Me.Label9)
        Me.PanelPrescriptionPad.Controls.Add(Me.LabelPadRoute)
        Me.PanelPrescriptionPad.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPrescriptionPad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelPrescriptionPad.Location = New System.Drawing.Point(3, 18)
        Me.PanelPrescriptionPad.Name = "PanelPrescriptionPad"
        Me.PanelPrescriptionPad.Size = New System.Drawing.Size(391, 113)
        Me.PanelPrescriptionPad.TabIndex = 7
        Me.PanelPrescriptionPad.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 20)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Prescription"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Date:"
        '
        'LabelPadDate
        '
        Me.LabelPadDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPadDate.Location = New System.Drawing.Point(84, 24)
        Me.LabelPadDate.Name = "LabelPadDate"
        Me.LabelPadDate.Size = New System.Drawing.Size(300, 17)
        Me.LabelPadDate.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Drug:"
        '
        'LabelPadDrugName
        '
        Me.LabelPadDrugName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPadDrugName.Location = New System.Drawing.Point(84, 41)
        Me.LabelPadDrugName.Name = "LabelPadDrugName"
        Me.LabelPadDrugName.Size = New System.Drawing.Size(300, 17)
        Me.LabelPadDrugName.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 17)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Dose:"
        '
        'LabelPadDosage
        '
        Me.LabelPadDosage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPadDosage.Location = New System.Drawing.Point(84, 58)
        Me.LabelPadDosage.Name = "LabelPadDosage"
        Me.LabelPadDosage.Size = New System.Drawing.Size(300, 17)
        Me.LabelPadDosage.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 17)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Frequency:"
        '
        'LabelPadFrequency
        '
        Me.LabelPadFrequency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPadFrequency.Location = New System.Drawing.Point(84, 75)
        Me.LabelPadFrequency.Name = "LabelPadFrequency"
        Me.LabelPadFrequency.Size = New System.Drawing.Size(300, 17)
        Me.LabelPadFrequency.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 92)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 17)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Route:"
        '
        'LabelPadRoute
        '
        Me.LabelPadRoute.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPadRoute.Location = New System.Drawing.Point(84, 92)
        Me.LabelPadRoute.Name = "LabelPadRoute"
        Me.LabelPadRoute.Size = New System.Drawing.Size(300, 17)
        Me.LabelPadRoute.TabIndex = 10
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(240, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 380)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Splitter6)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(240, 380)
        Me.Panel1.TabIndex = 4
        '
        'Splitter6
        '
        Me.Splitter6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter6.Location = New System.Drawing.Point(8, 248)
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(224, 3)
        Me.Splitter6.TabIndex = 1
        Me.Splitter6.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Controls.Add(Me.LabelTabletDrugName)
        Me.PictureBox1.Controls.Add(Me.LabelTabletDose)
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(224, 240)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'LabelTabletDrugName
        '
        Me.LabelTabletDrugName.BackColor = System.Drawing.Color.Transparent
        Me.LabelTabletDrugName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTabletDrugName.Location = New System.Drawing.Point(52, 120)
        Me.LabelTabletDrugName.Name = "LabelTabletDrugName"
        Me.LabelTabletDrugName.Size = New System.Drawing.Size(120, 20)
        Me.LabelTabletDrugName.TabIndex = 0
        Me.LabelTabletDrugName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTabletDrugName.Visible = False
        '
        'LabelTabletDose
        '
        Me.LabelTabletDose.BackColor = System.Drawing.Color.Transparent
        Me.LabelTabletDose.Location = New System.Drawing.Point(52, 142)
        Me.LabelTabletDose.Name = "LabelTabletDose"
        Me.LabelTabletDose.Size = New System.Drawing.Size(120, 20)
        Me.LabelTabletDose.TabIndex = 1
        Me.LabelTabletDose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTabletDose.Visible = False
        '
        'Splitter7
        '
        Me.Splitter7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter7.Location = New System.Drawing.Point(0, 380)
        Me.Splitter7.Name = "Splitter7"
        Me.Splitter7.Size = New System.Drawing.Size(640, 3)
        Me.Splitter7.TabIndex = 2
        Me.Splitter7.TabStop = False
        '
        'PanelAnswer
        '
        Me.PanelAnswer.Controls.Add(Me.GroupBoxAnswer)
        Me.PanelAnswer.Controls.Add(Me.Splitter3)
        Me.PanelAnswer.Controls.Add(Me.PanelShowMe)
        Me.PanelAnswer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelAnswer.Location = New System.Drawing.Point(0, 383)
        Me.PanelAnswer.Name = "PanelAnswer"
        Me.PanelAnswer.Size = New System.Drawing.Size(640, 64)
        Me.PanelAnswer.TabIndex = 0
        '
        'GroupBoxAnswer
        '
        Me.GroupBoxAnswer.Controls.Add(Me.txtAnswer)
        Me.GroupBoxAnswer.Controls.Add(Me.ButtonCheckAnswer)
        Me.GroupBoxAnswer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxAnswer.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxAnswer.Name = "GroupBoxAnswer"
        Me.GroupBoxAnswer.Size = New System.Drawing.Size(365, 64)
        Me.GroupBoxAnswer.TabIndex = 0
        Me.GroupBoxAnswer.TabStop = False
        Me.GroupBoxAnswer.Text = "Your answer"
        '
        'txtAnswer
        '
        Me.txtAnswer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnswer.Location = New System.Drawing.Point(12, 24)
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.Size = New System.Drawing.Size(210, 26)
        Me.txtAnswer.TabIndex = 0
        Me.txtAnswer.Text = ""
        '
        'ButtonCheckAnswer
        '
        Me.ButtonCheckAnswer.Location = New System.Drawing.Point(232, 24)
        Me.ButtonCheckAnswer.Name = "ButtonCheckAnswer"
        Me.ButtonCheckAnswer.Size = New System.Drawing.Size(112, 26)
        Me.ButtonCheckAnswer.TabIndex = 1
        Me.ButtonCheckAnswer.Text = "Check Answer"
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter3.Location = New System.Drawing.Point(365, 0)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(3, 64)
        Me.Splitter3.TabIndex = 1
        Me.Splitter3.TabStop = False
        '
        'PanelShowMe
        '
        Me.PanelShowMe.Controls.Add(Me.ButtonShowMe)
        Me.PanelShowMe.Controls.Add(Me.ButtonCalculator)
        Me.PanelShowMe.Controls.Add(Me.ButtonMenu)
        Me.PanelShowMe.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelShowMe.Location = New System.Drawing.Point(368, 0)
        Me.PanelShowMe.Name = "PanelShowMe"
        Me.PanelShowMe.Size = New System.Drawing.Size(272, 64)
        Me.PanelShowMe.TabIndex = 2
        '
        'ButtonShowMe
        '
        Me.ButtonShowMe.Location = New System.Drawing.Point(8, 24)
        Me.ButtonShowMe.Name = "ButtonShowMe"
        Me.ButtonShowMe.Size = New System.Drawing.Size(80, 26)
        Me.ButtonShowMe.TabIndex = 0
        Me.ButtonShowMe.Text = "Show Me"
        '
        'ButtonCalculator
        '
        Me.ButtonCalculator.Location = New System.Drawing.Point(96, 24)
        Me.ButtonCalculator.Name = "ButtonCalculator"
        Me.ButtonCalculator.Size = New System.Drawing.Size(80, 26)
        Me.ButtonCalculator.TabIndex = 1
        Me.ButtonCalculator.Text = "Calculator"
        '
        'ButtonMenu
        '
        Me.ButtonMenu.Location = New System.Drawing.Point(184, 24)
        Me.ButtonMenu.Name = "ButtonMenu"
        Me.ButtonMenu.Size = New System.Drawing.Size(80, 26)
        Me.ButtonMenu.TabIndex = 2
        Me.ButtonMenu.Text = "Menu"
        '
        'Splitter8
        '
        Me.Splitter8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter8.Location = New System.Drawing.Point(0, 447)
        Me.Splitter8.Name = "Splitter8"
        Me.Splitter8.Size = New System.Drawing.Size(640, 3)
        Me.Splitter8.TabIndex = 3
        Me.Splitter8.TabStop = False
        '
        'PanelScore
        '
        Me.PanelScore.Controls.Add(Me.LblScore)
        Me.PanelScore.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelScore.Location = New System.Drawing.Point(0, 450)
        Me.PanelScore.Name = "PanelScore"
        Me.PanelScore.Size = New System.Drawing.Size(640, 26)
        Me.PanelScore.TabIndex = 4
        '
        'LblScore
        '
        Me.LblScore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScore.Location = New System.Drawing.Point(0, 0)
        Me.LblScore.Name = "LblScore"
        Me.LblScore.Size = New System.Drawing.Size(640, 26)
        Me.LblScore.TabIndex = 0
        Me.LblScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelHelp
        '
        Me.PanelHelp.Controls.Add(Me.RichTextBoxHelp)
        Me.PanelHelp.Controls.Add(Me.Splitter2)
        Me.PanelHelp.Controls.Add(Me.Panel2)
        Me.PanelHelp.Location = New System.Drawing.Point(0, 0)
        Me.PanelHelp.Name = "PanelHelp"
        Me.PanelHelp.Size = New System.Drawing.Size(640, 476)
        Me.PanelHelp.TabIndex = 5
        Me.PanelHelp.Visible = False
        '
        'RichTextBoxHelp
        '
        Me.RichTextBoxHelp.BackColor = System.Drawing.Color.White
        Me.RichTextBoxHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxHelp.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxHelp.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBoxHelp.Name = "RichTextBoxHelp"
        Me.RichTextBoxHelp.ReadOnly = True
        Me.RichTextBoxHelp.Size = New System.Drawing.Size(640, 433)
        Me.RichTextBoxHelp.TabIndex = 0
        Me.RichTextBoxHelp.Text = ""
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter2.Location = New System.Drawing.Point(0, 433)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(640, 3)
        Me.Splitter2.TabIndex = 1
        Me.Splitter2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ButtonAnotherMethod)
        Me.Panel2.Controls.Add(Me.ButtonClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 436)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(640, 40)
        Me.Panel2.TabIndex = 2
        '
        'ButtonAnotherMethod
        '
        Me.ButtonAnotherMethod.Location = New System.Drawing.Point(8, 8)
        Me.ButtonAnotherMethod.Name = "ButtonAnotherMethod"
        Me.ButtonAnotherMethod.Size = New System.Drawing.Size(120, 26)
        Me.ButtonAnotherMethod.TabIndex = 0
        Me.ButtonAnotherMethod.Text = "Another Method"
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.Location = New System.Drawing.Point(552, 8)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(80, 26)
        Me.ButtonClose.TabIndex = 1
        Me.ButtonClose.Text = "Close"
        '
        'FormQuestionTemplate1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(640, 476)
        Me.Controls.Add(Me.PanelHelp)
        Me.Controls.Add(Me.PanelQuestionMain)
        Me.Controls.Add(Me.Splitter7)
        Me.Controls.Add(Me.PanelAnswer)
        Me.Controls.Add(Me.Splitter8)
        Me.Controls.Add(Me.PanelScore)
        Me.HelpProvider1.SetHelpKeyword(Me, "Taking a Test")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(560, 440)
        Me.Name = "FormQuestionTemplate1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Drug Calculations"
        Me.PanelQuestionMain.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelMulti.ResumeLayout(False)
        Me.PanelMultichoice.ResumeLayout(False)
        Me.PanelQuestion.ResumeLayout(False)
        Me.PanelPrescriptionPad.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PictureBox1.ResumeLayout(False)
        Me.PanelAnswer.ResumeLayout(False)
        Me.GroupBoxAnswer.ResumeLayout(False)
        Me.PanelShowMe.ResumeLayout(False)
        Me.PanelScore.ResumeLayout(False)
        Me.PanelHelp.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
