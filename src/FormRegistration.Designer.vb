Partial Public Class FormRegistration
    Friend WithEvents TextBoxReg1 As System.Windows.Forms.TextBox
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents ComboBoxTypeOfLicense As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxNumberOfUsers As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxReg2 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBoxNumberOfUsers As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxRegName As System.Windows.Forms.TextBox
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents PanelRegister As System.Windows.Forms.Panel
    Friend WithEvents PanelIntro As System.Windows.Forms.Panel
    Friend WithEvents TextBoxReg3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxExpires As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonRegisterNow As System.Windows.Forms.Button
    Friend WithEvents ComboBoxExpires As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormRegistration))
        Me.PanelIntro = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelRegister = New System.Windows.Forms.Panel
        Me.Splitter3 = New System.Windows.Forms.Splitter
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBoxReg3 = New System.Windows.Forms.TextBox
        Me.TextBoxReg2 = New System.Windows.Forms.TextBox
        Me.TextBoxReg1 = New System.Windows.Forms.TextBox
        Me.GroupBoxExpires = New System.Windows.Forms.GroupBox
        Me.ComboBoxExpires = New System.Windows.Forms.ComboBox
        Me.GroupBoxNumberOfUsers = New System.Windows.Forms.GroupBox
        Me.TextBoxNumberOfUsers = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComboBoxTypeOfLicense = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBoxRegName = New System.Windows.Forms.TextBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.ButtonRegisterNow = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelIntro.SuspendLayout()
        Me.PanelRegister.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBoxExpires.SuspendLayout()
        Me.GroupBoxNumberOfUsers.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelIntro
        '
        Me.PanelIntro.BackColor = System.Drawing.Color.White
        Me.PanelIntro.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.Label3, Me.Label2, Me.Label1, Me.Splitter2, Me.PictureBox1})
        Me.PanelIntro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelIntro.Name = "PanelIntro"
        Me.PanelIntro.Size = New System.Drawing.Size(472, 263)
        Me.PanelIntro.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(112, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(344, 40)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "To find out how to obtain a registration key, visit the Drug Calculations home page."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(112, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(344, 56)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "To register, press Register now, enter your registration name, the type of licence, the number of users, the expiry and the key you were given, then press the same button again."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(112, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(344, 72)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Thank you for trying Drug Calculations. You may go on using this copy as a trial and take tests, but the test creator will not save, export or print tests until the copy is registered."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(112, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(344, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "This copy of Drug Calculations is not registered"
        '
        'Splitter2
        '
        Me.Splitter2.Location = New System.Drawing.Point(96, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(1, 263)
        Me.Splitter2.TabIndex = 5
        Me.Splitter2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 263)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PanelRegister
        '
        Me.PanelRegister.Controls.AddRange(New System.Windows.Forms.Control() {Me.Splitter3, Me.GroupBox3, Me.GroupBoxExpires, Me.GroupBoxNumberOfUsers, Me.GroupBox2, Me.GroupBox1})
        Me.PanelRegister.Name = "PanelRegister"
        Me.PanelRegister.Size = New System.Drawing.Size(472, 263)
        Me.PanelRegister.TabIndex = 1
        Me.PanelRegister.Visible = False
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter3.Location = New System.Drawing.Point(0, 262)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(472, 1)
        Me.Splitter3.TabIndex = 5
        Me.Splitter3.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBoxReg3, Me.TextBoxReg2, Me.TextBoxReg1})
        Me.GroupBox3.Location = New System.Drawing.Point(8, 184)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(456, 56)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Registration key"
        '
        'TextBoxReg3
        '
        Me.TextBoxReg3.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReg3.Location = New System.Drawing.Point(168, 22)
        Me.TextBoxReg3.MaxLength = 4
        Me.TextBoxReg3.Name = "TextBoxReg3"
        Me.TextBoxReg3.Size = New System.Drawing.Size(64, 22)
        Me.TextBoxReg3.TabIndex = 2
        Me.TextBoxReg3.Text = ""
        '
        'TextBoxReg2
        '
        Me.TextBoxReg2.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReg2.Location = New System.Drawing.Point(88, 22)
        Me.TextBoxReg2.MaxLength = 4
        Me.TextBoxReg2.Name = "TextBoxReg2"
        Me.TextBoxReg2.Size = New System.Drawing.Size(64, 22)
        Me.TextBoxReg2.TabIndex = 1
        Me.TextBoxReg2.Text = ""
        '
        'TextBoxReg1
        '
        Me.TextBoxReg1.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReg1.Location = New System.Drawing.Point(8, 22)
        Me.TextBoxReg1.MaxLength = 4
        Me.TextBoxReg1.Name = "TextBoxReg1"
        Me.TextBoxReg1.Size = New System.Drawing.Size(64, 22)
        Me.TextBoxReg1.TabIndex = 0
        Me.TextBoxReg1.Text = ""
        '
        'GroupBoxExpires
        '
        Me.GroupBoxExpires.Controls.AddRange(New System.Windows.Forms.Control() {Me.ComboBoxExpires})
        Me.GroupBoxExpires.Location = New System.Drawing.Point(8, 128)
        Me.GroupBoxExpires.Name = "GroupBoxExpires"
        Me.GroupBoxExpires.Size = New System.Drawing.Size(224, 48)
        Me.GroupBoxExpires.TabIndex = 3
        Me.GroupBoxExpires.TabStop = False
        Me.GroupBoxExpires.Text = "Registration expires"
        '
        'ComboBoxExpires
        '
        Me.ComboBoxExpires.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxExpires.Location = New System.Drawing.Point(8, 18)
        Me.ComboBoxExpires.Name = "ComboBoxExpires"
        Me.ComboBoxExpires.Size = New System.Drawing.Size(208, 21)
        Me.ComboBoxExpires.TabIndex = 0
        '
        'GroupBoxNumberOfUsers
        '
        Me.GroupBoxNumberOfUsers.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBoxNumberOfUsers})
        Me.GroupBoxNumberOfUsers.Location = New System.Drawing.Point(240, 72)
        Me.GroupBoxNumberOfUsers.Name = "GroupBoxNumberOfUsers"
        Me.GroupBoxNumberOfUsers.Size = New System.Drawing.Size(224, 48)
        Me.GroupBoxNumberOfUsers.TabIndex = 2
        Me.GroupBoxNumberOfUsers.TabStop = False
        Me.GroupBoxNumberOfUsers.Text = "Number of users"
        '
        'TextBoxNumberOfUsers
        '
        Me.TextBoxNumberOfUsers.Location = New System.Drawing.Point(8, 18)
        Me.TextBoxNumberOfUsers.Name = "TextBoxNumberOfUsers"
        Me.TextBoxNumberOfUsers.Size = New System.Drawing.Size(208, 20)
        Me.TextBoxNumberOfUsers.TabIndex = 0
        Me.TextBoxNumberOfUsers.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.ComboBoxTypeOfLicense})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(224, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Type of licence"
        '
        'ComboBoxTypeOfLicense
        '
        Me.ComboBoxTypeOfLicense.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTypeOfLicense.Items.AddRange(New Object() {"Personal use", "Multi-user licence", "Distribution licence"})
        Me.ComboBoxTypeOfLicense.Location = New System.Drawing.Point(8, 18)
        Me.ComboBoxTypeOfLicense.Name = "ComboBoxTypeOfLicense"
        Me.ComboBoxTypeOfLicense.Size = New System.Drawing.Size(208, 21)
        Me.ComboBoxTypeOfLicense.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBoxRegName})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 56)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Registration name (exactly as given with your key)"
        '
        'TextBoxRegName
        '
        Me.TextBoxRegName.Location = New System.Drawing.Point(8, 22)
        Me.TextBoxRegName.Name = "TextBoxRegName"
        Me.TextBoxRegName.Size = New System.Drawing.Size(440, 20)
        Me.TextBoxRegName.TabIndex = 0
        Me.TextBoxRegName.Text = ""
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 263)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(472, 1)
        Me.Splitter1.TabIndex = 2
        Me.Splitter1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.Button2, Me.ButtonRegisterNow})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 264)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(472, 48)
        Me.Panel1.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(360, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 32)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Home page"
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(136, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(216, 32)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Continue trialing this software"
        '
        'ButtonRegisterNow
        '
        Me.ButtonRegisterNow.Location = New System.Drawing.Point(8, 8)
        Me.ButtonRegisterNow.Name = "ButtonRegisterNow"
        Me.ButtonRegisterNow.Size = New System.Drawing.Size(120, 32)
        Me.ButtonRegisterNow.TabIndex = 0
        Me.ButtonRegisterNow.Text = "Register now"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'FormRegistration
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(472, 312)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelRegister, Me.PanelIntro, Me.Splitter1, Me.Panel1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRegistration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register Drug Calculations"
        Me.PanelIntro.ResumeLayout(False)
        Me.PanelRegister.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBoxExpires.ResumeLayout(False)
        Me.GroupBoxNumberOfUsers.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
