<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCalculateTimeToFinish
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
    Friend WithEvents ButtonShowAnotherMethod As System.Windows.Forms.Button
    Friend WithEvents Volumelitres As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents VolumeMls As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DripRate As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonHelp As System.Windows.Forms.Button
    Friend WithEvents DropFactor As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHelp As System.Windows.Forms.RichTextBox
    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCalculateTimeToFinish))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Volumelitres = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.VolumeMls = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.DripRate = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.DropFactor = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtAnswer = New System.Windows.Forms.TextBox
        Me.ButtonShowAnotherMethod = New System.Windows.Forms.Button
        Me.TextBoxHelp = New System.Windows.Forms.RichTextBox
        Me.ButtonHelp = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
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
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Volumelitres)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.VolumeMls)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(156, 64)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Volume"
        '
        'Volumelitres
        '
        Me.Volumelitres.Location = New System.Drawing.Point(8, 18)
        Me.Volumelitres.Name = "Volumelitres"
        Me.Volumelitres.Size = New System.Drawing.Size(36, 20)
        Me.Volumelitres.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(46, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "litres"
        '
        'VolumeMls
        '
        Me.VolumeMls.Location = New System.Drawing.Point(84, 18)
        Me.VolumeMls.Name = "VolumeMls"
        Me.VolumeMls.Size = New System.Drawing.Size(40, 20)
        Me.VolumeMls.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(126, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "ml"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DripRate)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Location = New System.Drawing.Point(164, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(156, 64)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Drip Rate"
        '
        'DripRate
        '
        Me.DripRate.Location = New System.Drawing.Point(8, 18)
        Me.DripRate.Name = "DripRate"
        Me.DripRate.Size = New System.Drawing.Size(48, 20)
        Me.DripRate.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(60, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "drops per minute"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.DropFactor)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Location = New System.Drawing.Point(324, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(152, 64)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Drop Factor"
        '
        'DropFactor
        '
        Me.DropFactor.Items.AddRange(New Object() {"10", "15", "20", "60"})
        Me.DropFactor.Location = New System.Drawing.Point(8, 17)
        Me.DropFactor.Name = "DropFactor"
        Me.DropFactor.Size = New System.Drawing.Size(56, 21)
        Me.DropFactor.TabIndex = 10
        Me.DropFactor.Text = "10"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(68, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "drops per ml"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.txtAnswer)
        Me.GroupBox2.Controls.Add(Me.ButtonShowAnotherMethod)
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
        Me.Button1.Text = "Calculate Time"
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
        'ButtonShowAnotherMethod
        '
        Me.ButtonShowAnotherMethod.BackColor = System.Drawing.Color.Bisque
        Me.ButtonShowAnotherMethod.Location = New System.Drawing.Point(336, 11)
        Me.ButtonShowAnotherMethod.Name = "ButtonShowAnotherMethod"
        Me.ButtonShowAnotherMethod.Size = New System.Drawing.Size(136, 24)
        Me.ButtonShowAnotherMethod.TabIndex = 15
        Me.ButtonShowAnotherMethod.Text = "Show Another Method"
        Me.ButtonShowAnotherMethod.UseVisualStyleBackColor = False
        Me.ButtonShowAnotherMethod.Visible = False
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
        'FormCalculateTimeToFinish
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
        Me.Name = "FormCalculateTimeToFinish"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculate IV Time to Finish"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
End Class
