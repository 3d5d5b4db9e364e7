<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSplash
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents SplashButton As System.Windows.Forms.Button
    Friend WithEvents PanelLogin As System.Windows.Forms.Panel
    Friend WithEvents PanelSplashInstructions As System.Windows.Forms.Panel
    Friend WithEvents TextBoxSplashHeading As System.Windows.Forms.Label
    Friend WithEvents LabelLoginInstructions As System.Windows.Forms.Label
    Friend WithEvents SplitterSplash2 As System.Windows.Forms.Splitter
    Friend WithEvents TextBoxSplashInstructions As System.Windows.Forms.Label
    Friend WithEvents PanelLoginEntry As System.Windows.Forms.Panel
    Friend WithEvents SplashPicture As System.Windows.Forms.PictureBox
    Friend WithEvents LabelLogin1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLogin1 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabelSplash As System.Windows.Forms.LinkLabel
    Friend WithEvents TextBoxLogin2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelLogin2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLogin3 As System.Windows.Forms.TextBox
    Friend WithEvents PanelSplashNavigate As System.Windows.Forms.Panel
    Friend WithEvents LabelLogin3 As System.Windows.Forms.Label
    Friend WithEvents PanelSplashPicture As System.Windows.Forms.Panel
    Friend WithEvents PanelSplash As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelSplashHeading As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormSplash))
        Me.PanelSplash = New System.Windows.Forms.Panel
        Me.PanelLogin = New System.Windows.Forms.Panel
        Me.PanelLoginEntry = New System.Windows.Forms.Panel
        Me.TextBoxLogin3 = New System.Windows.Forms.TextBox
        Me.LabelLogin3 = New System.Windows.Forms.Label
        Me.LabelLogin2 = New System.Windows.Forms.Label
        Me.LabelLogin1 = New System.Windows.Forms.Label
        Me.TextBoxLogin2 = New System.Windows.Forms.TextBox
        Me.TextBoxLogin1 = New System.Windows.Forms.TextBox
        Me.Splitter4 = New System.Windows.Forms.Splitter
        Me.LabelLoginInstructions = New System.Windows.Forms.Label
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PanelSplashInstructions = New System.Windows.Forms.Panel
        Me.TextBoxSplashInstructions = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.PanelSplashPicture = New System.Windows.Forms.Panel
        Me.SplashPicture = New System.Windows.Forms.PictureBox
        Me.SplitterSplash2 = New System.Windows.Forms.Splitter
        Me.PanelSplashHeading = New System.Windows.Forms.Panel
        Me.TextBoxSplashHeading = New System.Windows.Forms.Label
        Me.PanelSplashNavigate = New System.Windows.Forms.Panel
        Me.LinkLabelSplash = New System.Windows.Forms.LinkLabel
        Me.SplashButton = New System.Windows.Forms.Button
        Me.PanelSplash.SuspendLayout()
        Me.PanelLogin.SuspendLayout()
        Me.PanelLoginEntry.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelSplashInstructions.SuspendLayout()
        Me.PanelSplashPicture.SuspendLayout()
        Me.PanelSplashHeading.SuspendLayout()
        Me.PanelSplashNavigate.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelSplash
        '
        Me.PanelSplash.BackColor = System.Drawing.Color.White
        Me.PanelSplash.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelLogin, Me.Splitter2, Me.Panel1, Me.SplitterSplash2, Me.PanelSplashHeading, Me.PanelSplashNavigate})
        Me.PanelSplash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSplash.Name = "PanelSplash"
        Me.PanelSplash.Size = New System.Drawing.Size(494, 494)
        Me.PanelSplash.TabIndex = 5
        '
        'PanelLogin
        '
        Me.PanelLogin.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelLoginEntry, Me.Splitter4, Me.LabelLoginInstructions})
        Me.PanelLogin.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLogin.Location = New System.Drawing.Point(0, 250)
        Me.PanelLogin.Name = "PanelLogin"
        Me.PanelLogin.Size = New System.Drawing.Size(494, 167)
        Me.PanelLogin.TabIndex = 16
        Me.PanelLogin.Visible = False
        '
        'PanelLoginEntry
        '
        Me.PanelLoginEntry.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBoxLogin3, Me.LabelLogin3, Me.LabelLogin2, Me.LabelLogin1, Me.TextBoxLogin2, Me.TextBoxLogin1})
        Me.PanelLoginEntry.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLoginEntry.Location = New System.Drawing.Point(0, 41)
        Me.PanelLoginEntry.Name = "PanelLoginEntry"
        Me.PanelLoginEntry.Size = New System.Drawing.Size(494, 120)
        Me.PanelLoginEntry.TabIndex = 3
        '
        'TextBoxLogin3
        '
        Me.TextBoxLogin3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLogin3.Location = New System.Drawing.Point(80, 80)
        Me.TextBoxLogin3.Name = "TextBoxLogin3"
        Me.TextBoxLogin3.Size = New System.Drawing.Size(264, 28)
        Me.TextBoxLogin3.TabIndex = 5
        Me.TextBoxLogin3.Text = ""
        Me.TextBoxLogin3.Visible = False
        '
        'LabelLogin3
        '
        Me.LabelLogin3.AutoSize = True
        Me.LabelLogin3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLogin3.Location = New System.Drawing.Point(8, 88)
        Me.LabelLogin3.Name = "LabelLogin3"
        Me.LabelLogin3.Size = New System.Drawing.Size(62, 21)
        Me.LabelLogin3.TabIndex = 4
        Me.LabelLogin3.Text = "Label1"
        Me.LabelLogin3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelLogin3.Visible = False
        '
        'LabelLogin2
        '
        Me.LabelLogin2.AutoSize = True
        Me.LabelLogin2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLogin2.Location = New System.Drawing.Point(8, 48)
        Me.LabelLogin2.Name = "LabelLogin2"
        Me.LabelLogin2.Size = New System.Drawing.Size(62, 21)
        Me.LabelLogin2.TabIndex = 2
        Me.LabelLogin2.Text = "Label1"
        Me.LabelLogin2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelLogin2.Visible = False
        '
        'LabelLogin1
        '
        Me.LabelLogin1.AutoSize = True
        Me.LabelLogin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLogin1.Location = New System.Drawing.Point(8, 8)
        Me.LabelLogin1.Name = "LabelLogin1"
        Me.LabelLogin1.Size = New System.Drawing.Size(62, 21)
        Me.LabelLogin1.TabIndex = 0
        Me.LabelLogin1.Text = "Label1"
        Me.LabelLogin1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelLogin1.Visible = False
        '
        'TextBoxLogin2
        '
        Me.TextBoxLogin2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLogin2.Location = New System.Drawing.Point(80, 40)
        Me.TextBoxLogin2.Name = "TextBoxLogin2"
        Me.TextBoxLogin2.Size = New System.Drawing.Size(264, 28)
        Me.TextBoxLogin2.TabIndex = 3
        Me.TextBoxLogin2.Text = ""
        Me.TextBoxLogin2.Visible = False
        '
        'TextBoxLogin1
        '
        Me.TextBoxLogin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLogin1.Location = New System.Drawing.Point(80, 4)
        Me.TextBoxLogin1.Name = "TextBoxLogin1"
        Me.TextBoxLogin1.Size = New System.Drawing.Size(264, 28)
        Me.TextBoxLogin1.TabIndex = 1
        Me.TextBoxLogin1.Text = ""
        Me.TextBoxLogin1.Visible = False
        '
        'Splitter4
        '
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter4.Location = New System.Drawing.Point(0, 40)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(494, 1)
        Me.Splitter4.TabIndex = 2
        Me.Splitter4.TabStop = False
        Me.Splitter4.Visible = False
        '
        'LabelLoginInstructions
        '
        Me.LabelLoginInstructions.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelLoginInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLoginInstructions.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelLoginInstructions.Name = "LabelLoginInstructions"
        Me.LabelLoginInstructions.Size = New System.Drawing.Size(494, 40)
        Me.LabelLoginInstructions.TabIndex = 1
        Me.LabelLoginInstructions.Text = "none"
        Me.LabelLoginInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 249)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(494, 1)
        Me.Splitter2.TabIndex = 15
        Me.Splitter2.TabStop = False
        Me.Splitter2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelSplashInstructions, Me.Splitter1, Me.PanelSplashPicture})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(494, 200)
        Me.Panel1.TabIndex = 14
        '
        'PanelSplashInstructions
        '
        Me.PanelSplashInstructions.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBoxSplashInstructions})
        Me.PanelSplashInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSplashInstructions.Name = "PanelSplashInstructions"
        Me.PanelSplashInstructions.Size = New System.Drawing.Size(309, 200)
        Me.PanelSplashInstructions.TabIndex = 13
        '
        'TextBoxSplashInstructions
        '
        Me.TextBoxSplashInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxSplashInstructions.Name = "TextBoxSplashInstructions"
        Me.TextBoxSplashInstructions.Size = New System.Drawing.Size(309, 200)
        Me.TextBoxSplashInstructions.TabIndex = 0
        Me.TextBoxSplashInstructions.Text = "Label1"
        Me.TextBoxSplashInstructions.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(309, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1, 200)
        Me.Splitter1.TabIndex = 12
        Me.Splitter1.TabStop = False
        Me.Splitter1.Visible = False
        '
        'PanelSplashPicture
        '
        Me.PanelSplashPicture.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplashPicture})
        Me.PanelSplashPicture.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelSplashPicture.Location = New System.Drawing.Point(310, 0)
        Me.PanelSplashPicture.Name = "PanelSplashPicture"
        Me.PanelSplashPicture.Size = New System.Drawing.Size(184, 200)
        Me.PanelSplashPicture.TabIndex = 11
        '
        'SplashPicture
        '
        Me.SplashPicture.BackColor = System.Drawing.Color.Transparent
        Me.SplashPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplashPicture.Name = "SplashPicture"
        Me.SplashPicture.Size = New System.Drawing.Size(184, 200)
        Me.SplashPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SplashPicture.TabIndex = 0
        Me.SplashPicture.TabStop = False
        '
        'SplitterSplash2
        '
        Me.SplitterSplash2.BackColor = System.Drawing.Color.White
        Me.SplitterSplash2.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterSplash2.Enabled = False
        Me.SplitterSplash2.Location = New System.Drawing.Point(0, 48)
        Me.SplitterSplash2.Name = "SplitterSplash2"
        Me.SplitterSplash2.Size = New System.Drawing.Size(494, 1)
        Me.SplitterSplash2.TabIndex = 5
        Me.SplitterSplash2.TabStop = False
        Me.SplitterSplash2.Visible = False
        '
        'PanelSplashHeading
        '
        Me.PanelSplashHeading.BackColor = System.Drawing.Color.White
        Me.PanelSplashHeading.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBoxSplashHeading})
        Me.PanelSplashHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSplashHeading.Name = "PanelSplashHeading"
        Me.PanelSplashHeading.Size = New System.Drawing.Size(494, 48)
        Me.PanelSplashHeading.TabIndex = 4
        '
        'TextBoxSplashHeading
        '
        Me.TextBoxSplashHeading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxSplashHeading.Name = "TextBoxSplashHeading"
        Me.TextBoxSplashHeading.Size = New System.Drawing.Size(494, 48)
        Me.TextBoxSplashHeading.TabIndex = 0
        Me.TextBoxSplashHeading.Text = "Label1"
        Me.TextBoxSplashHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelSplashNavigate
        '
        Me.PanelSplashNavigate.BackColor = System.Drawing.Color.Transparent
        Me.PanelSplashNavigate.Controls.AddRange(New System.Windows.Forms.Control() {Me.LinkLabelSplash, Me.SplashButton})
        Me.PanelSplashNavigate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSplashNavigate.Location = New System.Drawing.Point(0, 438)
        Me.PanelSplashNavigate.Name = "PanelSplashNavigate"
        Me.PanelSplashNavigate.Size = New System.Drawing.Size(494, 56)
        Me.PanelSplashNavigate.TabIndex = 2
        '
        'LinkLabelSplash
        '
        Me.LinkLabelSplash.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabelSplash.Name = "LinkLabelSplash"
        Me.LinkLabelSplash.Size = New System.Drawing.Size(494, 24)
        Me.LinkLabelSplash.TabIndex = 1
        Me.LinkLabelSplash.TabStop = True
        Me.LinkLabelSplash.Text = "LinkLabel11"
        Me.LinkLabelSplash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LinkLabelSplash.Visible = False
        '
        'SplashButton
        '
        Me.SplashButton.Location = New System.Drawing.Point(159, 8)
        Me.SplashButton.Name = "SplashButton"
        Me.SplashButton.Size = New System.Drawing.Size(176, 32)
        Me.SplashButton.TabIndex = 0
        Me.SplashButton.Text = "Commence Test"
        '
        'FormSplash
        '
        Me.AcceptButton = Me.SplashButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(494, 494)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelSplash})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormSplash"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Drug Calculations"
        Me.PanelSplash.ResumeLayout(False)
        Me.PanelLogin.ResumeLayout(False)
        Me.PanelLoginEntry.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelSplashInstructions.ResumeLayout(False)
        Me.PanelSplashPicture.ResumeLayout(False)
        Me.PanelSplashHeading.ResumeLayout(False)
        Me.PanelSplashNavigate.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
