Partial Class FormLogResults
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

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxShowAnswer As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxShowQuestion As System.Windows.Forms.CheckBox
    Friend WithEvents FontDialog2 As System.Windows.Forms.FontDialog
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageListText As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents pageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents printDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RichTextBoxTest As RichTextBoxEx
    Friend WithEvents ToolBarButtonPaste As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonCopy As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonPrintPreview As System.Windows.Forms.ToolBarButton
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolBarButtonFile As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonClear As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBar2 As System.Windows.Forms.ToolBar
    Friend WithEvents LabelTextLog3 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelTextLog2 As System.Windows.Forms.Label
    Friend WithEvents LabelTextLog1 As System.Windows.Forms.Label
    Friend WithEvents labellog1 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents labellog3 As System.Windows.Forms.Label
    Friend WithEvents labellog2 As System.Windows.Forms.Label
    Friend WithEvents PanelSummaryResults As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelScore As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents PanelSession As System.Windows.Forms.Panel
    Friend WithEvents ListViewSession As System.Windows.Forms.ListView
    Friend WithEvents PanelSummary As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Summary As System.Windows.Forms.GroupBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormLogResults))
        Me.PanelSession = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ListViewSession = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.PanelSummary = New System.Windows.Forms.Panel()
        Me.Summary = New System.Windows.Forms.GroupBox()
        Me.PanelScore = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelSummaryResults = New System.Windows.Forms.Panel()
        Me.LabelTextLog3 = New System.Windows.Forms.Label()
        Me.LabelTextLog2 = New System.Windows.Forms.Label()
        Me.LabelTextLog1 = New System.Windows.Forms.Label()
        Me.labellog1 = New System.Windows.Forms.Label()
        Me.labellog3 = New System.Windows.Forms.Label()
        Me.labellog2 = New System.Windows.Forms.Label()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.RichTextBoxTest = New RichTextBoxEx()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckBoxShowAnswer = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShowQuestion = New System.Windows.Forms.CheckBox()
        Me.ToolBar1 = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton()
        Me.ImageListText = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ToolBar2 = New System.Windows.Forms.ToolBar()
        Me.ToolBarButtonClear = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonFile = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonPrintPreview = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonPrint = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonCopy = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonPaste = New System.Windows.Forms.ToolBarButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.printDialog1 = New System.Windows.Forms.PrintDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.pageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog2 = New System.Windows.Forms.FontDialog()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.PanelSession.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelSummary.SuspendLayout()
        Me.Summary.SuspendLayout()
        Me.PanelScore.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelSummaryResults.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelSession
        '
        Me.PanelSession.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1})
        Me.PanelSession.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSession.Name = "PanelSession"
        Me.PanelSession.Size = New System.Drawing.Size(720, 167)
        Me.PanelSession.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListViewSession})
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(720, 167)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Session"
        '
        'ListViewSession
        '
        Me.ListViewSession.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListViewSession.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewSession.FullRowSelect = True
        Me.ListViewSession.Location = New System.Drawing.Point(3, 16)
        Me.ListViewSession.MultiSelect = False
        Me.ListViewSession.Name = "ListViewSession"
        Me.ListViewSession.Size = New System.Drawing.Size(714, 148)
        Me.ListViewSession.TabIndex = 0
        Me.ListViewSession.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Date"
        Me.ColumnHeader5.Width = 70
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Time"
        Me.ColumnHeader6.Width = 70
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Test Name"
        Me.ColumnHeader7.Width = 350
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Correct"
        Me.ColumnHeader8.Width = 70
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Incorrect"
        Me.ColumnHeader9.Width = 70
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Passed"
        Me.ColumnHeader10.Width = 70
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 167)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(720, 2)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        Me.Splitter1.Visible = False
        '
        'PanelSummary
        '
        Me.PanelSummary.Controls.AddRange(New System.Windows.Forms.Control() {Me.Summary})
        Me.PanelSummary.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSummary.Location = New System.Drawing.Point(0, 169)
        Me.PanelSummary.Name = "PanelSummary"
        Me.PanelSummary.Size = New System.Drawing.Size(720, 66)
        Me.PanelSummary.TabIndex = 2
        Me.PanelSummary.Visible = False
        '
        'Summary
        '
        Me.Summary.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelScore, Me.PanelSummaryResults})
        Me.Summary.Dock = System.Windows.Forms.DockStyle.Top
        Me.Summary.Name = "Summary"
        Me.Summary.Size = New System.Drawing.Size(720, 65)
        Me.Summary.TabIndex = 0
        Me.Summary.TabStop = False
        Me.Summary.Text = "Summary"
        '
        'PanelScore
        '
        Me.PanelScore.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.PanelScore.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelScore.Location = New System.Drawing.Point(3, 37)
        Me.PanelScore.Name = "PanelScore"
        Me.PanelScore.Size = New System.Drawing.Size(714, 21)
        Me.PanelScore.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Firebrick
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.Panel2})
        Me.Panel1.Location = New System.Drawing.Point(22, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(365, 15)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(365, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Navy
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1})
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(80, 15)
        Me.Panel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(80, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 0
        '
        'PanelSummaryResults
        '
        Me.PanelSummaryResults.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelTextLog3, Me.LabelTextLog2, Me.LabelTextLog1, Me.labellog1, Me.labellog3, Me.labellog2})
        Me.PanelSummaryResults.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSummaryResults.Location = New System.Drawing.Point(3, 16)
        Me.PanelSummaryResults.Name = "PanelSummaryResults"
        Me.PanelSummaryResults.Size = New System.Drawing.Size(714, 21)
        Me.PanelSummaryResults.TabIndex = 0
        '
        'LabelTextLog3
        '
        Me.LabelTextLog3.AutoSize = True
        Me.LabelTextLog3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTextLog3.Location = New System.Drawing.Point(438, 0)
        Me.LabelTextLog3.Name = "LabelTextLog3"
        Me.LabelTextLog3.Size = New System.Drawing.Size(66, 16)
        Me.LabelTextLog3.TabIndex = 6
        Me.LabelTextLog3.Text = "Labellog1"
        Me.LabelTextLog3.Visible = False
        '
        'LabelTextLog2
        '
        Me.LabelTextLog2.AutoSize = True
        Me.LabelTextLog2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTextLog2.Location = New System.Drawing.Point(241, 1)
        Me.LabelTextLog2.Name = "LabelTextLog2"
        Me.LabelTextLog2.Size = New System.Drawing.Size(66, 16)
        Me.LabelTextLog2.TabIndex = 5
        Me.LabelTextLog2.Text = "Labellog1"
        Me.LabelTextLog2.Visible = False
        '
        'LabelTextLog1
        '
        Me.LabelTextLog1.AutoSize = True
        Me.LabelTextLog1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTextLog1.Location = New System.Drawing.Point(395, 1)
        Me.LabelTextLog1.Name = "LabelTextLog1"
        Me.LabelTextLog1.Size = New System.Drawing.Size(66, 16)
        Me.LabelTextLog1.TabIndex = 4
        Me.LabelTextLog1.Text = "Labellog1"
        Me.LabelTextLog1.Visible = False
        '
        'labellog1
        '
        Me.labellog1.AutoSize = True
        Me.labellog1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labellog1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labellog1.Location = New System.Drawing.Point(22, 1)
        Me.labellog1.Name = "labellog1"
        Me.labellog1.Size = New System.Drawing.Size(66, 16)
        Me.labellog1.TabIndex = 3
        Me.labellog1.Text = "Labellog1"
        Me.labellog1.Visible = False
        '
        'labellog3
        '
        Me.labellog3.AutoSize = True
        Me.labellog3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labellog3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labellog3.Location = New System.Drawing.Point(318, 1)
        Me.labellog3.Name = "labellog3"
        Me.labellog3.Size = New System.Drawing.Size(66, 16)
        Me.labellog3.TabIndex = 2
        Me.labellog3.Text = "Labellog1"
        Me.labellog3.Visible = False
        '
        'labellog2
        '
        Me.labellog2.AutoSize = True
        Me.labellog2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labellog2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labellog2.Location = New System.Drawing.Point(146, 1)
        Me.labellog2.Name = "labellog2"
        Me.labellog2.Size = New System.Drawing.Size(66, 16)
        Me.labellog2.TabIndex = 1
        Me.labellog2.Text = "Labellog1"
        Me.labellog2.Visible = False
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 235)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(720, 3)
        Me.Splitter2.TabIndex = 3
        Me.Splitter2.TabStop = False
        Me.Splitter2.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(720, 236)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListView1})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(712, 210)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Results - Table"
        '
        'ListView1
        '
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader3})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.GridLines = True
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(712, 210)
        Me.ListView1.TabIndex = 0
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "##"
        Me.ColumnHeader1.Width = 55
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Question"
        Me.ColumnHeader2.Width = 500
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Correct Answer"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Your Answer"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 150
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.RichTextBoxTest, Me.Splitter3, Me.Panel3})
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(712, 210)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Results - Text"
        '
        'RichTextBoxTest
        '
        Me.RichTextBoxTest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxTest.Location = New System.Drawing.Point(0, 41)
        Me.RichTextBoxTest.Name = "RichTextBoxTest"
        Me.RichTextBoxTest.Size = New System.Drawing.Size(712, 169)
        Me.RichTextBoxTest.TabIndex = 5
        Me.RichTextBoxTest.Text = ""
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Location = New System.Drawing.Point(0, 38)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(712, 3)
        Me.Splitter3.TabIndex = 1
        Me.Splitter3.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBoxShowAnswer, Me.CheckBoxShowQuestion, Me.ToolBar1, Me.Splitter4, Me.Panel4, Me.Label4, Me.Label3})
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(712, 38)
        Me.Panel3.TabIndex = 0
        '
        'CheckBoxShowAnswer
        '
        Me.CheckBoxShowAnswer.Checked = True
        Me.CheckBoxShowAnswer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxShowAnswer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxShowAnswer.Location = New System.Drawing.Point(576, 8)
        Me.CheckBoxShowAnswer.Name = "CheckBoxShowAnswer"
        Me.CheckBoxShowAnswer.Size = New System.Drawing.Size(146, 22)
        Me.CheckBoxShowAnswer.TabIndex = 24
        Me.CheckBoxShowAnswer.Text = "Show Answers"
        '
        'CheckBoxShowQuestion
        '
        Me.CheckBoxShowQuestion.Checked = True
        Me.CheckBoxShowQuestion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxShowQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxShowQuestion.Location = New System.Drawing.Point(432, 8)
        Me.CheckBoxShowQuestion.Name = "CheckBoxShowQuestion"
        Me.CheckBoxShowQuestion.Size = New System.Drawing.Size(146, 22)
        Me.CheckBoxShowQuestion.TabIndex = 23
        Me.CheckBoxShowQuestion.Text = "Show Questions"
        '
        'ToolBar1
        '
        Me.ToolBar1.AutoSize = False
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton6, Me.ToolBarButton7, Me.ToolBarButton8, Me.ToolBarButton5, Me.ToolBarButton9})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(16, 16)
        Me.ToolBar1.Divider = False
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageListText
        Me.ToolBar1.Location = New System.Drawing.Point(216, 6)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(212, 30)
        Me.ToolBar1.TabIndex = 22
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 0
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.ImageIndex = 1
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 2
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 3
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.ImageIndex = 5
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.ImageIndex = 6
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.ImageIndex = 7
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.ImageIndex = 4
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.ImageIndex = 8
        '
        'ImageListText
        '
        Me.ImageListText.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.ImageListText.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListText.ImageStream = CType(resources.GetObject("ImageListText.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListText.TransparentColor = System.Drawing.Color.Transparent
        '
        'Splitter4
        '
        Me.Splitter4.Location = New System.Drawing.Point(208, 0)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(2, 38)
        Me.Splitter4.TabIndex = 21
        Me.Splitter4.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToolBar2})
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(208, 38)
        Me.Panel4.TabIndex = 20
        '
        'ToolBar2
        '
        Me.ToolBar2.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonClear, Me.ToolBarButtonFile, Me.ToolBarButtonPrintPreview, Me.ToolBarButtonPrint, Me.ToolBarButtonCopy, Me.ToolBarButtonPaste})
        Me.ToolBar2.ButtonSize = New System.Drawing.Size(32, 32)
        Me.ToolBar2.Divider = False
        Me.ToolBar2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolBar2.DropDownArrows = True
        Me.ToolBar2.ImageList = Me.ImageList1
        Me.ToolBar2.Name = "ToolBar2"
        Me.ToolBar2.ShowToolTips = True
        Me.ToolBar2.Size = New System.Drawing.Size(208, 33)
        Me.ToolBar2.TabIndex = 17
        '
        'ToolBarButtonClear
        '
        Me.ToolBarButtonClear.ImageIndex = 6
        '
        'ToolBarButtonFile
        '
        Me.ToolBarButtonFile.ImageIndex = 1
        '
        'ToolBarButtonPrintPreview
        '
        Me.ToolBarButtonPrintPreview.ImageIndex = 7
        '
        'ToolBarButtonPrint
        '
        Me.ToolBarButtonPrint.ImageIndex = 2
        '
        'ToolBarButtonCopy
        '
        Me.ToolBarButtonCopy.ImageIndex = 3
        '
        'ToolBarButtonPaste
        '
        Me.ToolBarButtonPaste.ImageIndex = 4
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(351, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 21)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Label4"
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(270, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 21)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Label3"
        Me.Label3.Visible = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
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
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(309, 39)
        Me.PrintPreviewDialog1.MaximumSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Opacity = 1
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem6, Me.MenuItem7})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem4})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "&Open"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "Save &As"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.RadioCheck = True
        Me.MenuItem6.Text = "&Todays Results"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "Help"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 477)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(720, 22)
        Me.StatusBar1.TabIndex = 5
        Me.StatusBar1.Text = "Todays Results"
        '
        'Splitter5
        '
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter5.Location = New System.Drawing.Point(0, 474)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(720, 3)
        Me.Splitter5.TabIndex = 6
        Me.Splitter5.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1})
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 238)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(720, 236)
        Me.Panel5.TabIndex = 7
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DrugCalcs.chm"
        '
        'FormLogResults
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(720, 499)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel5, Me.Splitter5, Me.StatusBar1, Me.Splitter2, Me.PanelSummary, Me.Splitter1, Me.PanelSession})
        Me.HelpProvider1.SetHelpKeyword(Me, "Results")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "FormLogResults"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Results"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelSession.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelSummary.ResumeLayout(False)
        Me.Summary.ResumeLayout(False)
        Me.PanelScore.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.PanelSummaryResults.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
