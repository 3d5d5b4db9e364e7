Partial Public Class FormChooseFont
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

    Friend WithEvents PanelQFont As System.Windows.Forms.Panel
    Friend WithEvents LabelQHeading As System.Windows.Forms.Label
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents LabelQDescription As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents LabelQQuestionHeading As System.Windows.Forms.Label
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents LabelQQuestionText As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents LabelQAnswer As System.Windows.Forms.Label
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormChooseFont))
        Me.PanelQFont = New System.Windows.Forms.Panel()
        Me.LabelQAnswer = New System.Windows.Forms.Label()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.LabelQQuestionText = New System.Windows.Forms.Label()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.LabelQQuestionHeading = New System.Windows.Forms.Label()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.LabelQDescription = New System.Windows.Forms.Label()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.LabelQHeading = New System.Windows.Forms.Label()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PanelQFont.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelQFont
        '
        Me.PanelQFont.BackColor = System.Drawing.Color.White
        Me.PanelQFont.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelQAnswer, Me.Splitter4, Me.LabelQQuestionText, Me.Splitter3, Me.LabelQQuestionHeading, Me.Splitter2, Me.LabelQDescription, Me.Splitter1, Me.LabelQHeading})
        Me.PanelQFont.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelQFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelQFont.Name = "PanelQFont"
        Me.PanelQFont.Size = New System.Drawing.Size(208, 272)
        Me.PanelQFont.TabIndex = 0
        '
        'LabelQAnswer
        '
        Me.LabelQAnswer.BackColor = System.Drawing.Color.Transparent
        Me.LabelQAnswer.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelQAnswer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQAnswer.ForeColor = System.Drawing.Color.Black
        Me.LabelQAnswer.Location = New System.Drawing.Point(0, 224)
        Me.LabelQAnswer.Name = "LabelQAnswer"
        Me.LabelQAnswer.Size = New System.Drawing.Size(208, 48)
        Me.LabelQAnswer.TabIndex = 9
        Me.LabelQAnswer.Text = "Answer"
        Me.LabelQAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splitter4
        '
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter4.Location = New System.Drawing.Point(0, 216)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(208, 8)
        Me.Splitter4.TabIndex = 8
        Me.Splitter4.TabStop = False
        '
        'LabelQQuestionText
        '
        Me.LabelQQuestionText.BackColor = System.Drawing.Color.Transparent
        Me.LabelQQuestionText.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelQQuestionText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQQuestionText.ForeColor = System.Drawing.Color.Black
        Me.LabelQQuestionText.Location = New System.Drawing.Point(0, 168)
        Me.LabelQQuestionText.Name = "LabelQQuestionText"
        Me.LabelQQuestionText.Size = New System.Drawing.Size(208, 48)
        Me.LabelQQuestionText.TabIndex = 7
        Me.LabelQQuestionText.Text = "Question Text"
        Me.LabelQQuestionText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Location = New System.Drawing.Point(0, 160)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(208, 8)
        Me.Splitter3.TabIndex = 6
        Me.Splitter3.TabStop = False
        '
        'LabelQQuestionHeading
        '
        Me.LabelQQuestionHeading.BackColor = System.Drawing.Color.Transparent
        Me.LabelQQuestionHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelQQuestionHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQQuestionHeading.ForeColor = System.Drawing.Color.Black
        Me.LabelQQuestionHeading.Location = New System.Drawing.Point(0, 112)
        Me.LabelQQuestionHeading.Name = "LabelQQuestionHeading"
        Me.LabelQQuestionHeading.Size = New System.Drawing.Size(208, 48)
        Me.LabelQQuestionHeading.TabIndex = 5
        Me.LabelQQuestionHeading.Text = "Question Heading"
        Me.LabelQQuestionHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 104)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(208, 8)
        Me.Splitter2.TabIndex = 3
        Me.Splitter2.TabStop = False
        '
        'LabelQDescription
        '
        Me.LabelQDescription.BackColor = System.Drawing.Color.Transparent
        Me.LabelQDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelQDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQDescription.ForeColor = System.Drawing.Color.Navy
        Me.LabelQDescription.Location = New System.Drawing.Point(0, 56)
        Me.LabelQDescription.Name = "LabelQDescription"
        Me.LabelQDescription.Size = New System.Drawing.Size(208, 48)
        Me.LabelQDescription.TabIndex = 2
        Me.LabelQDescription.Text = "Description"
        Me.LabelQDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 48)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(208, 8)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'LabelQHeading
        '
        Me.LabelQHeading.BackColor = System.Drawing.Color.Transparent
        Me.LabelQHeading.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelQHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelQHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQHeading.ForeColor = System.Drawing.Color.Blue
        Me.LabelQHeading.Name = "LabelQHeading"
        Me.LabelQHeading.Size = New System.Drawing.Size(208, 48)
        Me.LabelQHeading.TabIndex = 0
        Me.LabelQHeading.Text = "Heading"
        Me.LabelQHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Navy
        Me.Button1.Location = New System.Drawing.Point(224, 224)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 40)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&OK"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.Color.White
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(224, 24)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(80, 40)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Choose Font"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.ForeColor = System.Drawing.Color.White
        Me.LinkLabel2.LinkColor = System.Drawing.Color.White
        Me.LinkLabel2.Location = New System.Drawing.Point(224, 80)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(80, 40)
        Me.LinkLabel2.TabIndex = 3
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Choose Colour"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Location = New System.Drawing.Point(224, 168)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 40)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "&Cancel"
        '
        'FormChooseFont
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(314, 272)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.LinkLabel2, Me.LinkLabel1, Me.Button1, Me.PanelQFont})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormChooseFont"
        Me.ShowInTaskbar = False
        Me.Text = "Select Font and Colour"
        Me.PanelQFont.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
