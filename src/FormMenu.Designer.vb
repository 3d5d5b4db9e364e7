Partial Class FormMenu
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

    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonHelp As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents MenuItem50 As System.Windows.Forms.MenuItem
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents MenuItem49 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem48 As System.Windows.Forms.MenuItem
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents MenuItem47 As System.Windows.Forms.MenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents MenuItem45 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem46 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem44 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem43 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem42 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem41 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem40 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem38 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem39 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem37 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem36 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem35 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem34 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem33 As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents TextBox1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem31 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem30 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents LinkLabelResults As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBoxResults As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelCreate As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBoxCreate As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelOption As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBoxOptions As System.Windows.Forms.PictureBox
    Friend WithEvents PanelMenu As System.Windows.Forms.Panel
    Friend WithEvents PanelInstructions As System.Windows.Forms.Panel
    Friend WithEvents PanelToolBox As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents CheckBoxMakeAPicture As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHang As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonRandom As System.Windows.Forms.Button
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBoxTabletBottle As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonCalculate As System.Windows.Forms.Button
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonTakeTest As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents AnimationTimer As System.Windows.Forms.Timer
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ImageList As System.Windows.Forms.ImageList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMenu))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.MenuItem29 = New System.Windows.Forms.MenuItem
        Me.MenuItem30 = New System.Windows.Forms.MenuItem
        Me.MenuItem31 = New System.Windows.Forms.MenuItem
        Me.MenuItem32 = New System.Windows.Forms.MenuItem
        Me.MenuItem33 = New System.Windows.Forms.MenuItem
        Me.MenuItem34 = New System.Windows.Forms.MenuItem
        Me.MenuItem35 = New System.Windows.Forms.MenuItem
        Me.MenuItem36 = New System.Windows.Forms.MenuItem
        Me.MenuItem37 = New System.Windows.Forms.MenuItem
        Me.MenuItem38 = New System.Windows.Forms.MenuItem
        Me.MenuItem39 = New System.Windows.Forms.MenuItem
        Me.MenuItem40 = New System.Windows.Forms.MenuItem
        Me.MenuItem41 = New System.Windows.Forms.MenuItem
        Me.MenuItem42 = New System.Windows.Forms.MenuItem
        Me.MenuItem43 = New System.Windows.Forms.MenuItem
        Me.MenuItem44 = New System.Windows.Forms.MenuItem
        Me.MenuItem45 = New System.Windows.Forms.MenuItem
        Me.MenuItem46 = New System.Windows.Forms.MenuItem
        Me.MenuItem47 = New System.Windows.Forms.MenuItem
        Me.MenuItem48 = New System.Windows.Forms.MenuItem
        Me.MenuItem49 = New System.Windows.Forms.MenuItem
        Me.MenuItem50 = New System.Windows.Forms.MenuItem
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.AnimationTimer = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.PanelToolBox = New System.Windows.Forms.Panel
        Me.PanelMenu = New System.Windows.Forms.Panel
        Me.PanelInstructions = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Splitter3 = New System.Windows.Forms.Splitter
        Me.Splitter4 = New System.Windows.Forms.Splitter
        Me.Splitter5 = New System.Windows.Forms.Splitter
        Me.PictureBoxOptions = New System.Windows.Forms.PictureBox
        Me.PictureBoxCreate = New System.Windows.Forms.PictureBox
        Me.PictureBoxResults = New System.Windows.Forms.PictureBox
        Me.PictureBox = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTabletBottle = New System.Windows.Forms.PictureBox
        Me.LinkLabelOption = New System.Windows.Forms.LinkLabel
        Me.LinkLabelCreate = New System.Windows.Forms.LinkLabel
        Me.LinkLabelResults = New System.Windows.Forms.LinkLabel
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.TextBox1 = New System.Windows.Forms.Label
        Me.ButtonTakeTest = New System.Windows.Forms.Button
        Me.ButtonCalculate = New System.Windows.Forms.Button
        Me.ButtonHelp = New System.Windows.Forms.Button
        Me.ButtonRandom = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.CheckBoxHang = New System.Windows.Forms.CheckBox
        Me.CheckBoxMakeAPicture = New System.Windows.Forms.CheckBox
        Me.PanelToolBox.SuspendLayout()
        Me.PanelMenu.SuspendLayout()
        Me.PanelInstructions.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem3, Me.MenuItem11, Me.MenuItem12, Me.MenuItem13, Me.MenuItem14})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem49, Me.MenuItem48, Me.MenuItem33})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem49
        '
        Me.MenuItem49.Index = 0
        Me.MenuItem49.Text = "&Open test..."
        '
        'MenuItem48
        '
        Me.MenuItem48.Index = 1
        Me.MenuItem48.Text = "-"
        '
        'MenuItem33
        '
        Me.MenuItem33.Index = 2
        Me.MenuItem33.Text = "Test &properties..."
        Me.MenuItem33.Visible = False
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem8, Me.MenuItem34, Me.MenuItem38, Me.MenuItem40, Me.MenuItem41, Me.MenuItem42, Me.MenuItem45, Me.MenuItem47})
        Me.MenuItem3.Text = "&Tests"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 0
        Me.MenuItem8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem17, Me.MenuItem19, Me.MenuItem20, Me.MenuItem21})
        Me.MenuItem8.Text = "&Abbreviations"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 0
        Me.MenuItem17.Text = "All topics (random)"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 1
        Me.MenuItem19.Text = "Frequency and timing"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 2
        Me.MenuItem20.Text = "Routes and preparations"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 3
        Me.MenuItem21.Text = "Units and measures"
        '
        'MenuItem34
        '
        Me.MenuItem34.Index = 1
        Me.MenuItem34.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem35, Me.MenuItem36, Me.MenuItem37, Me.MenuItem39})
        Me.MenuItem34.Text = "Twenty Four &Hour Clock"
        '
        'MenuItem35
        '
        Me.MenuItem35.Index = 0
        Me.MenuItem35.Text = "All clock questions"
        '
        'MenuItem36
        '
        Me.MenuItem36.Index = 1
        Me.MenuItem36.Text = "12 hour to 24 hour"
        '
        'MenuItem37
        '
        Me.MenuItem37.Index = 2
        Me.MenuItem37.Text = "24 hour to 12 hour"
        '
        'MenuItem39
        '
        Me.MenuItem39.Index = 3
        Me.MenuItem39.Text = "Adding time"
        '
        'MenuItem38
        '
        Me.MenuItem38.Index = 2
        Me.MenuItem38.Text = "&Metric Conversions"
        '
        'MenuItem40
        '
        Me.MenuItem40.Index = 3
        Me.MenuItem40.Text = "&Tablet Dosages"
        '
        'MenuItem41
        '
        Me.MenuItem41.Index = 4
        Me.MenuItem41.Text = "&Fluid Dosages"
        '
        'MenuItem42
        '
        Me.MenuItem42.Index = 5
        Me.MenuItem42.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem43, Me.MenuItem44, Me.MenuItem46})
        Me.MenuItem42.Text = "&Drop Rates"
        '
        'MenuItem43
        '
        Me.MenuItem43.Index = 0
        Me.MenuItem43.Text = "All drop rates"
        '
        'MenuItem44
        '
        Me.MenuItem44.Index = 1
        Me.MenuItem44.Text = "Whole infusion"
        '
        'MenuItem46
        '
        Me.MenuItem46.Index = 2
        Me.MenuItem46.Text = "Remaining volume"
        '
        'MenuItem45
        '
        Me.MenuItem45.Index = 6
        Me.MenuItem45.Text = "&IV - Time to finish"
        '
        'MenuItem47
        '
        Me.MenuItem47.Index = 7
        Me.MenuItem47.Text = "Dose per &kilogram"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 2
        Me.MenuItem11.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem4, Me.MenuItem6, Me.MenuItem7, Me.MenuItem9, Me.MenuItem10})
        Me.MenuItem11.Text = "&Calculators"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Text = "&Metric conversion"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "&Body mass index"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "&Tablet dose"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        Me.MenuItem7.Text = "&Fluid dose"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 4
        Me.MenuItem9.Text = "&Drop rate"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 5
        Me.MenuItem10.Text = "&IV time to finish"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 3
        Me.MenuItem12.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem15, Me.MenuItem16, Me.MenuItem18})
        Me.MenuItem12.Text = "&Databases"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 0
        Me.MenuItem15.Text = "&Abbreviations"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 1
        Me.MenuItem16.Text = "&Drugs"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 2
        Me.MenuItem18.Text = "&IV fluids"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 4
        Me.MenuItem13.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem27, Me.MenuItem28, Me.MenuItem2, Me.MenuItem22})
        Me.MenuItem13.Text = "T&ools"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 0
        Me.MenuItem27.Text = "Test &creator..."
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 1
        Me.MenuItem28.Text = "&Results..."
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 3
        Me.MenuItem22.Text = "&Options..."
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 5
        Me.MenuItem14.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem30, Me.MenuItem31, Me.MenuItem50, Me.MenuItem29, Me.MenuItem32})
        Me.MenuItem14.Text = "&Help"
        '
        'MenuItem30
        '
        Me.MenuItem30.Index = 0
        Me.MenuItem30.Text = "&Contents"
        '
        'MenuItem31
        '
        Me.MenuItem31.Index = 1
        Me.MenuItem31.Text = "&Home page"
        '
        'MenuItem50
        '
        Me.MenuItem50.Index = 2
        Me.MenuItem50.Text = "Check for &updates"
        '
        'MenuItem29
        '
        Me.MenuItem29.Index = 3
        Me.MenuItem29.Text = "&Register..."
        '
        'MenuItem32
        '
        Me.MenuItem32.Index = 4
        Me.MenuItem32.Text = "&About..."
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'AnimationTimer
        '
        Me.AnimationTimer.Interval = 2000
        '
        'PanelToolBox
        '
        Me.PanelToolBox.BackColor = System.Drawing.Color.White
        Me.PanelToolBox.Controls.Add(Me.PictureBox4)
        Me.PanelToolBox.Controls.Add(Me.LinkLabelResults)
        Me.PanelToolBox.Controls.Add(Me.PictureBoxResults)
        Me.PanelToolBox.Controls.Add(Me.LinkLabelCreate)
        Me.PanelToolBox.Controls.Add(Me.PictureBoxCreate)
        Me.PanelToolBox.Controls.Add(Me.LinkLabelOption)
        Me.PanelToolBox.Controls.Add(Me.PictureBoxOptions)
        Me.PanelToolBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelToolBox.Location = New System.Drawing.Point(0, 0)
        Me.PanelToolBox.Name = "PanelToolBox"
        Me.PanelToolBox.Size = New System.Drawing.Size(150, 480)
        Me.PanelToolBox.TabIndex = 0
        '
        'PictureBoxOptions
        '
        Me.PictureBoxOptions.Image = CType(resources.GetObject("PictureBoxOptions.Image"), System.Drawing.Image)
        Me.PictureBoxOptions.Location = New System.Drawing.Point(12, 16)
        Me.PictureBoxOptions.Name = "PictureBoxOptions"
        Me.PictureBoxOptions.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxOptions.TabStop = False
        '
        'LinkLabelOption
        '
        Me.LinkLabelOption.Location = New System.Drawing.Point(50, 24)
        Me.LinkLabelOption.Name = "LinkLabelOption"
        Me.LinkLabelOption.Size = New System.Drawing.Size(95, 18)
        Me.LinkLabelOption.TabIndex = 1
        Me.LinkLabelOption.TabStop = True
        Me.LinkLabelOption.Text = "Options"
        '
        'PictureBoxCreate
        '
        Me.PictureBoxCreate.Image = CType(resources.GetObject("PictureBoxCreate.Image"), System.Drawing.Image)
        Me.PictureBoxCreate.Location = New System.Drawing.Point(12, 64)
        Me.PictureBoxCreate.Name = "PictureBoxCreate"
        Me.PictureBoxCreate.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxCreate.TabStop = False
        '
        'LinkLabelCreate
        '
        Me.LinkLabelCreate.Location = New System.Drawing.Point(50, 72)
        Me.LinkLabelCreate.Name = "LinkLabelCreate"
        Me.LinkLabelCreate.Size = New System.Drawing.Size(95, 18)
        Me.LinkLabelCreate.TabIndex = 2
        Me.LinkLabelCreate.TabStop = True
        Me.LinkLabelCreate.Text = "Test creator"
        '
        'PictureBoxResults
        '
        Me.PictureBoxResults.Image = CType(resources.GetObject("PictureBoxResults.Image"), System.Drawing.Image)
        Me.PictureBoxResults.Location = New System.Drawing.Point(12, 112)
        Me.PictureBoxResults.Name = "PictureBoxResults"
        Me.PictureBoxResults.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxResults.TabStop = False
        '
        'LinkLabelResults
        '
        Me.LinkLabelResults.Location = New System.Drawing.Point(50, 120)
        Me.LinkLabelResults.Name = "LinkLabelResults"
        Me.LinkLabelResults.Size = New System.Drawing.Size(95, 18)
        Me.LinkLabelResults.TabIndex = 3
        Me.LinkLabelResults.TabStop = True
        Me.LinkLabelResults.Text = "Results"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(27, 300)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(96, 96)
        Me.PictureBox4.TabStop = False
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(150, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 480)
        Me.Splitter1.TabStop = False
        '
        'PanelMenu
        '
        Me.PanelMenu.Controls.Add(Me.ListBox1)
        Me.PanelMenu.Controls.Add(Me.Splitter5)
        Me.PanelMenu.Controls.Add(Me.Panel1)
        Me.PanelMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelMenu.Location = New System.Drawing.Point(153, 0)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(260, 480)
        Me.PanelMenu.TabIndex = 1
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.ListBox1.IntegralHeight = False
        Me.ListBox1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(260, 317)
        Me.ListBox1.TabIndex = 0
        '
        'Splitter5
        '
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(260, 3)
        Me.Splitter5.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonTakeTest)
        Me.Panel1.Controls.Add(Me.ButtonRandom)
        Me.Panel1.Controls.Add(Me.ButtonCalculate)
        Me.Panel1.Controls.Add(Me.ButtonHelp)
        Me.Panel1.Controls.Add(Me.CheckBoxHang)
        Me.Panel1.Controls.Add(Me.CheckBoxMakeAPicture)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(260, 160)
        Me.Panel1.TabIndex = 1
        '
        'ButtonTakeTest
        '
        Me.ButtonTakeTest.Location = New System.Drawing.Point(8, 8)
        Me.ButtonTakeTest.Name = "ButtonTakeTest"
        Me.ButtonTakeTest.Size = New System.Drawing.Size(120, 28)
        Me.ButtonTakeTest.TabIndex = 0
        Me.ButtonTakeTest.Text = "Take Test"
        Me.ButtonTakeTest.Visible = False
        '
        'ButtonRandom
        '
        Me.ButtonRandom.Location = New System.Drawing.Point(134, 8)
        Me.ButtonRandom.Name = "ButtonRandom"
        Me.ButtonRandom.Size = New System.Drawing.Size(120, 28)
        Me.ButtonRandom.TabIndex = 1
        Me.ButtonRandom.Text = "Random Test"
        '
        'ButtonCalculate
        '
        Me.ButtonCalculate.Location = New System.Drawing.Point(8, 42)
        Me.ButtonCalculate.Name = "ButtonCalculate"
        Me.ButtonCalculate.Size = New System.Drawing.Size(120, 28)
        Me.ButtonCalculate.TabIndex = 2
        Me.ButtonCalculate.Text = "Calculator"
        Me.ButtonCalculate.Visible = False
        '
        'ButtonHelp
        '
        Me.ButtonHelp.Location = New System.Drawing.Point(134, 42)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(120, 28)
        Me.ButtonHelp.TabIndex = 3
        Me.ButtonHelp.Text = "Help"
        Me.ButtonHelp.Visible = False
        '
        'CheckBoxHang
        '
        Me.CheckBoxHang.Location = New System.Drawing.Point(8, 78)
        Me.CheckBoxHang.Name = "CheckBoxHang"
        Me.CheckBoxHang.Size = New System.Drawing.Size(120, 24)
        Me.CheckBoxHang.TabIndex = 4
        Me.CheckBoxHang.Text = "Hangman"
        '
        'CheckBoxMakeAPicture
        '
        Me.CheckBoxMakeAPicture.Location = New System.Drawing.Point(134, 78)
        Me.CheckBoxMakeAPicture.Name = "CheckBoxMakeAPicture"
        Me.CheckBoxMakeAPicture.Size = New System.Drawing.Size(120, 24)
        Me.CheckBoxMakeAPicture.TabIndex = 5
        Me.CheckBoxMakeAPicture.Text = "Make a picture"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(134, 118)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 28)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Exit"
        '
        'Splitter2
        '
        Me.Splitter2.Location = New System.Drawing.Point(413, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 480)
        Me.Splitter2.TabStop = False
        '
        'PanelInstructions
        '
        Me.PanelInstructions.BackColor = System.Drawing.Color.White
        Me.PanelInstructions.Controls.Add(Me.TextBox1)
        Me.PanelInstructions.Controls.Add(Me.Splitter3)
        Me.PanelInstructions.Controls.Add(Me.PictureBox)
        Me.PanelInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInstructions.Name = "PanelInstructions"
        Me.PanelInstructions.TabIndex = 2
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Padding = New System.Windows.Forms.Padding(8)
        Me.TextBox1.Text = "Choose a test from the list."
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(384, 3)
        Me.Splitter3.TabStop = False
        '
        'PictureBox
        '
        Me.PictureBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox.Image = CType(resources.GetObject("PictureBox.Image"), System.Drawing.Image)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(384, 240)
        Me.PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Visible = False
        '
        'PictureBoxTabletBottle
        '
        Me.PictureBoxTabletBottle.Image = CType(resources.GetObject("PictureBoxTabletBottle.Image"), System.Drawing.Image)
        Me.PictureBoxTabletBottle.Name = "PictureBoxTabletBottle"
        Me.PictureBoxTabletBottle.Visible = False
        '
        'FormMenu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(800, 480)
        Me.Controls.Add(Me.PanelInstructions)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.PanelMenu)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.PanelToolBox)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBoxTabletBottle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "FormMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Drug Calculations"
        Me.PanelToolBox.ResumeLayout(False)
        Me.PanelMenu.ResumeLayout(False)
        Me.PanelInstructions.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
