<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConvertMetric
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

    Friend WithEvents ComboBoxConvertBase As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonHelp As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxConvertUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxConvertNumber As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ComboBoxConvertTo As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxHelp As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblConvertBase As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConvertMetric))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBoxConvertNumber = New System.Windows.Forms.TextBox
        Me.ComboBoxConvertUnit = New System.Windows.Forms.ComboBox
        Me.ComboBoxConvertBase = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ComboBoxConvertTo = New System.Windows.Forms.ComboBox
        Me.LblConvertBase = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtAnswer = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.TextBoxHelp = New System.Windows.Forms.RichTextBox
        Me.ButtonHelp = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxConvertNumber)
        Me.GroupBox3.Controls.Add(Me.ComboBoxConvertUnit)
        Me.GroupBox3.Controls.Add(Me.ComboBoxConvertBase)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 64)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Convert"
        '
        'TextBoxConvertNumber
        '
        Me.TextBoxConvertNumber.Location = New System.Drawing.Point(8, 18)
        Me.TextBoxConvertNumber.Name = "TextBoxConvertNumber"
        Me.TextBoxConvertNumber.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxConvertNumber.TabIndex = 2
        '
        'ComboBoxConvertUnit
        '
        Me.ComboBoxConvertUnit.Items.AddRange(New Object() {"giga", "mega", "kilo", "hecto", "deca", "-", "deci", "centi", "milli", "micro", "nano", "pico"})
        Me.ComboBoxConvertUnit.Location = New System.Drawing.Point(96, 17)
        Me.ComboBoxConvertUnit.Name = "ComboBoxConvertUnit"
        Me.ComboBoxConvertUnit.Size = New System.Drawing.Size(88, 21)
        Me.ComboBoxConvertUnit.TabIndex = 3
        Me.ComboBoxConvertUnit.Text = "kilo"
        '
        'ComboBoxConvertBase
        '
        Me.ComboBoxConvertBase.Items.AddRange(New Object() {"gram", "litre", "metre"})
        Me.ComboBoxConvertBase.Location = New System.Drawing.Point(192, 17)
        Me.ComboBoxConvertBase.Name = "ComboBoxConvertBase"
        Me.ComboBoxConvertBase.Size = New System.Drawing.Size(96, 21)
        Me.ComboBoxConvertBase.TabIndex = 4
        Me.ComboBoxConvertBase.Text = "gram"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "number"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(96, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "prefix"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(192, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "unit"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ComboBoxConvertTo)
        Me.GroupBox4.Controls.Add(Me.LblConvertBase)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(316, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(156, 64)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "To"
        '
        'ComboBoxConvertTo
        '
        Me.ComboBoxConvertTo.Items.AddRange(New Object() {"giga", "mega", "kilo", "hecto", "deca", "-", "deci", "centi", "milli", "micro", "nano", "pico"})
        Me.ComboBoxConvertTo.Location = New System.Drawing.Point(8, 17)
        Me.ComboBoxConvertTo.Name = "ComboBoxConvertTo"
        Me.ComboBoxConvertTo.Size = New System.Drawing.Size(72, 21)
        Me.ComboBoxConvertTo.TabIndex = 9
        Me.ComboBoxConvertTo.Text = "milli"
        '
        'LblConvertBase
        '
        Me.LblConvertBase.Location = New System.Drawing.Point(84, 21)
        Me.LblConvertBase.Name = "LblConvertBase"
        Me.LblConvertBase.Size = New System.Drawing.Size(64, 16)
        Me.LblConvertBase.TabIndex = 10
        Me.LblConvertBase.Text = "gram"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "prefix (""-"" for none)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.txtAnswer)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 72)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(480, 40)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Bisque
        Me.Button1.Location = New System.Drawing.Point(8, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 24)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Convert"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtAnswer
        '
        Me.txtAnswer.Location = New System.Drawing.Point(128, 12)
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.ReadOnly = True
        Me.txtAnswer.Size = New System.Drawing.Size(200, 20)
        Me.txtAnswer.TabIndex = 14
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Bisque
        Me.Button2.Location = New System.Drawing.Point(336, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(136, 24)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "Show Another Method"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'TextBoxHelp
        '
        Me.TextBoxHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxHelp.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHelp.Location = New System.Drawing.Point(0, 112)
        Me.TextBoxHelp.Name = "TextBoxHelp"
        Me.TextBoxHelp.ReadOnly = True
        Me.TextBoxHelp.Size = New System.Drawing.Size(480, 60)
        Me.TextBoxHelp.TabIndex = 16
        Me.TextBoxHelp.Text = ""
        '
        'ButtonHelp
        '
        Me.ButtonHelp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonHelp.ImageIndex = 0
        Me.ButtonHelp.ImageList = Me.ImageList1
        Me.ButtonHelp.Location = New System.Drawing.Point(0, 204)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(480, 24)
        Me.ButtonHelp.TabIndex = 17
        Me.ButtonHelp.Text = "Show or hide the working"
        '
        'FormConvertMetric
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 228)
        Me.Controls.Add(Me.TextBoxHelp)
        Me.Controls.Add(Me.ButtonHelp)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormConvertMetric"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Metric Conversions"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
End Class
