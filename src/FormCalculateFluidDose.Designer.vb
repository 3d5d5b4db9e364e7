<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCalculateFluidDose
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents TextBoxVolumeOnHand As System.Windows.Forms.TextBox
    Friend WithEvents DoseOnHandVolumeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxDoseOnHand As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents DoseOnHandUnit As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonHelp As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxDoseRequired As System.Windows.Forms.TextBox
    Friend WithEvents txtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents DoseRequiredUnit As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonShowAnotherMethod As System.Windows.Forms.Button
    Friend WithEvents TextBoxHelp As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormCalculateFluidDose))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAnswer = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ButtonHelp = New System.Windows.Forms.Button
        Me.TextBoxHelp = New System.Windows.Forms.RichTextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TextBoxDoseOnHand = New System.Windows.Forms.TextBox
        Me.DoseOnHandUnit = New System.Windows.Forms.ComboBox
        Me.DoseOnHandVolumeUnit = New System.Windows.Forms.ComboBox
        Me.TextBoxVolumeOnHand = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBoxDoseRequired = New System.Windows.Forms.TextBox
        Me.DoseRequiredUnit = New System.Windows.Forms.ComboBox
        Me.ButtonShowAnotherMethod = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Salmon
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtAnswer)
        Me.GroupBox2.Controls.Add(Me.ButtonShowAnotherMethod)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 412)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(504, 36)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Bisque
        Me.Button1.Location = New System.Drawing.Point(8, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(136, 24)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Calculate Fluid Dose"
        '
        'GroupBox1
        '
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 96)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(108, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 18)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "grams"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = ""
        Me.Label4.AllowDrop = True
        Me.Label4.Location = New System.Drawing.Point(152, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Give"
        '
        'txtAnswer
        '
        Me.txtAnswer.Location = New System.Drawing.Point(188, 9)
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.Size = New System.Drawing.Size(160, 20)
        Me.txtAnswer.TabIndex = 20
        Me.txtAnswer.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(264, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 26)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = ""
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = ""
        Me.Label2.AllowDrop = True
        Me.Label2.Location = New System.Drawing.Point(172, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 22)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = ""
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = ""
        Me.Label3.AllowDrop = True
        Me.Label3.Location = New System.Drawing.Point(240, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 18)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "litres"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = ""
        Me.Label5.AllowDrop = True
        Me.Label5.Location = New System.Drawing.Point(8, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 18)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "in"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = ""
        Me.Label6.AllowDrop = True
        Me.Label6.Location = New System.Drawing.Point(172, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 22)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = ""
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = ""
        Me.Label7.AllowDrop = True
        Me.Label7.Location = New System.Drawing.Point(240, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 18)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "grams"
        '
        'ButtonHelp
        '
        Me.ButtonHelp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonHelp.ImageIndex = 0
        Me.ButtonHelp.ImageList = Me.ImageList1
        Me.ButtonHelp.Location = New System.Drawing.Point(0, 392)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(504, 20)
        Me.ButtonHelp.TabIndex = 17
        '
        'TextBoxHelp
        '
        Me.TextBoxHelp.AcceptsTab = True
        Me.TextBoxHelp.CausesValidation = False
        Me.TextBoxHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxHelp.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHelp.Location = New System.Drawing.Point(0, 96)
        Me.TextBoxHelp.Name = "TextBoxHelp"
        Me.TextBoxHelp.ReadOnly = True
        Me.TextBoxHelp.Size = New System.Drawing.Size(504, 110)
        Me.TextBoxHelp.TabIndex = 18
        Me.TextBoxHelp.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBoxDoseOnHand)
        Me.GroupBox4.Controls.Add(Me.DoseOnHandUnit)
        Me.GroupBox4.Controls.Add(Me.DoseOnHandVolumeUnit)
        Me.GroupBox4.Controls.Add(Me.TextBoxVolumeOnHand)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Location = New System.Drawing.Point(184, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(312, 88)
        Me.GroupBox4.TabIndex = 36
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Dose on Hand"
        '
        'TextBoxDoseOnHand
        '
        Me.TextBoxDoseOnHand.Location = New System.Drawing.Point(36, 24)
        Me.TextBoxDoseOnHand.Name = "TextBoxDoseOnHand"
        Me.TextBoxDoseOnHand.TabIndex = 26
        Me.TextBoxDoseOnHand.Text = ""
        '
        'DoseOnHandUnit
        '
        Me.DoseOnHandUnit.ItemHeight = 13
        Me.DoseOnHandUnit.Items.AddRange(New Object() {"kilo", "", "milli", "micro"})
        Me.DoseOnHandUnit.Location = New System.Drawing.Point(140, 24)
        Me.DoseOnHandUnit.Name = "DoseOnHandUnit"
        Me.DoseOnHandUnit.Size = New System.Drawing.Size(96, 21)
        Me.DoseOnHandUnit.TabIndex = 27
        '
        'DoseOnHandVolumeUnit
        '
        Me.DoseOnHandVolumeUnit.ItemHeight = 13
        Me.DoseOnHandVolumeUnit.Items.AddRange(New Object() {"", "milli"})
        Me.DoseOnHandVolumeUnit.Location = New System.Drawing.Point(140, 52)
        Me.DoseOnHandVolumeUnit.Name = "DoseOnHandVolumeUnit"
        Me.DoseOnHandVolumeUnit.Size = New System.Drawing.Size(96, 21)
        Me.DoseOnHandVolumeUnit.TabIndex = 29
        '
        'TextBoxVolumeOnHand
        '
        Me.TextBoxVolumeOnHand.Location = New System.Drawing.Point(36, 52)
        Me.TextBoxVolumeOnHand.Name = "TextBoxVolumeOnHand"
        Me.TextBoxVolumeOnHand.TabIndex = 28
        Me.TextBoxVolumeOnHand.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxDoseRequired)
        Me.GroupBox3.Controls.Add(Me.DoseRequiredUnit)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(168, 88)
        Me.GroupBox3.TabIndex = 36
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dose Required"
        '
        'TextBoxDoseRequired
        '
        Me.TextBoxDoseRequired.Location = New System.Drawing.Point(8, 24)
        Me.TextBoxDoseRequired.Name = "TextBoxDoseRequired"
        Me.TextBoxDoseRequired.TabIndex = 26
        Me.TextBoxDoseRequired.Text = ""
        '
        'DoseRequiredUnit
        '
        Me.DoseRequiredUnit.ItemHeight = 13
        Me.DoseRequiredUnit.Items.AddRange(New Object() {"kilo", "", "milli", "micro"})
        Me.DoseRequiredUnit.Location = New System.Drawing.Point(8, 52)
        Me.DoseRequiredUnit.Name = "DoseRequiredUnit"
        Me.DoseRequiredUnit.Size = New System.Drawing.Size(96, 21)
        Me.DoseRequiredUnit.TabIndex = 27
        '
        'ButtonShowAnotherMethod
        '
        Me.ButtonShowAnotherMethod.BackColor = System.Drawing.Color.Bisque
        Me.ButtonShowAnotherMethod.Location = New System.Drawing.Point(360, 8)
        Me.ButtonShowAnotherMethod.Name = "ButtonShowAnotherMethod"
        Me.ButtonShowAnotherMethod.Size = New System.Drawing.Size(136, 24)
        Me.ButtonShowAnotherMethod.TabIndex = 37
        Me.ButtonShowAnotherMethod.Text = "Show Another Method"
        Me.ButtonShowAnotherMethod.Visible = False
        '
        'FormCalculateFluidDose
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(504, 448)
        Me.Controls.Add(Me.TextBoxHelp)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.ButtonHelp)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FormCalculateFluidDose"
        Me.Text = "Calculate Fluid Dose Required from Concentration"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
