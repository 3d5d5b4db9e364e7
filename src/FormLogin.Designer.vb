Partial Class FormLogin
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormLogin))
        Me.PanelLogin = New System.Windows.Forms.Panel
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.PanelLoginEntry = New System.Windows.Forms.Panel
        Me.TextBoxLogin3 = New System.Windows.Forms.TextBox
        Me.LabelLogin3 = New System.Windows.Forms.Label
        Me.TextBoxLogin2 = New System.Windows.Forms.TextBox
        Me.LabelLogin2 = New System.Windows.Forms.Label
        Me.TextBoxLogin1 = New System.Windows.Forms.TextBox
        Me.LabelLogin1 = New System.Windows.Forms.Label
        Me.LabelLoginInstructions = New System.Windows.Forms.Label
        Me.ButtonLogin = New System.Windows.Forms.Button
        Me.PanelLogin.SuspendLayout()
        Me.PanelLoginEntry.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelLogin
        '
        Me.PanelLogin.BackColor = System.Drawing.Color.White
        Me.PanelLogin.Controls.AddRange(New System.Windows.Forms.Control() {Me.Splitter2, Me.Splitter1, Me.PanelLoginEntry, Me.LabelLoginInstructions, Me.ButtonLogin})
        Me.PanelLogin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLogin.Name = "PanelLogin"
        Me.PanelLogin.Size = New System.Drawing.Size(416, 248)
        Me.PanelLogin.TabIndex = 0
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter2.Location = New System.Drawing.Point(0, 247)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(416, 1)
        Me.Splitter2.TabIndex = 5
        Me.Splitter2.TabStop = False
        Me.Splitter2.Visible = False
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 200)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(416, 1)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.TabStop = False
        '
        'PanelLoginEntry
        '
        Me.PanelLoginEntry.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBoxLogin3, Me.LabelLogin3, Me.TextBoxLogin2, Me.LabelLogin2, Me.TextBoxLogin1, Me.LabelLogin1})
        Me.PanelLoginEntry.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLoginEntry.Location = New System.Drawing.Point(0, 80)
        Me.PanelLoginEntry.Name = "PanelLoginEntry"
        Me.PanelLoginEntry.Size = New System.Drawing.Size(416, 120)
        Me.PanelLoginEntry.TabIndex = 2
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
        'LabelLoginInstructions
        '
        Me.LabelLoginInstructions.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelLoginInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLoginInstructions.Name = "LabelLoginInstructions"
        Me.LabelLoginInstructions.Size = New System.Drawing.Size(416, 80)
        Me.LabelLoginInstructions.TabIndex = 0
        Me.LabelLoginInstructions.Text = "none"
        Me.LabelLoginInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonLogin
        '
        Me.ButtonLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLogin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonLogin.Location = New System.Drawing.Point(160, 208)
        Me.ButtonLogin.Name = "ButtonLogin"
        Me.ButtonLogin.Size = New System.Drawing.Size(96, 32)
        Me.ButtonLogin.TabIndex = 1
        Me.ButtonLogin.Text = "Login"
        '
        'FormLogin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(416, 248)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelLogin})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLogin"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login to Drug Calculations"
        Me.PanelLogin.ResumeLayout(False)
        Me.PanelLoginEntry.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ButtonLogin As System.Windows.Forms.Button
    Friend WithEvents LabelLogin3 As System.Windows.Forms.Label
    Friend WithEvents PanelLogin As System.Windows.Forms.Panel
    Friend WithEvents LabelLoginInstructions As System.Windows.Forms.Label
    Friend WithEvents TextBoxLogin3 As System.Windows.Forms.TextBox
    Friend WithEvents PanelLoginEntry As System.Windows.Forms.Panel
    Friend WithEvents LabelLogin1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLogin1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLogin2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelLogin2 As System.Windows.Forms.Label

End Class
