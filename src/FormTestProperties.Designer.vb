<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTestProperties
#Region " Windows Form Designer generated code "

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
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents LabelFile As System.Windows.Forms.Label
    Friend WithEvents TextBoxFile As System.Windows.Forms.TextBox
    Friend WithEvents LabelLevels As System.Windows.Forms.Label
    Friend WithEvents TextBoxLevels As System.Windows.Forms.TextBox
    Friend WithEvents ListBoxLevels As System.Windows.Forms.ListBox
    Friend WithEvents LabelAuthor As System.Windows.Forms.Label
    Friend WithEvents TextBoxAuthor As System.Windows.Forms.TextBox
    Friend WithEvents LabelAuthorEmail As System.Windows.Forms.Label
    Friend WithEvents TextBoxAuthorEmail As System.Windows.Forms.TextBox
    Friend WithEvents LabelAuthorURL As System.Windows.Forms.Label
    Friend WithEvents TextBoxAuthorURL As System.Windows.Forms.TextBox
    Friend WithEvents LabelAuthorInfo As System.Windows.Forms.Label
    Friend WithEvents TextBoxAuthorInfo As System.Windows.Forms.TextBox
    Friend WithEvents LabelCreated As System.Windows.Forms.Label
    Friend WithEvents TextBoxCreated As System.Windows.Forms.TextBox
    Friend WithEvents LabelLastSaved As System.Windows.Forms.Label
    Friend WithEvents TextBoxLastSaved As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LabelName = New System.Windows.Forms.Label
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.LabelDescription = New System.Windows.Forms.Label
        Me.TextBoxDescription = New System.Windows.Forms.TextBox
        Me.LabelFile = New System.Windows.Forms.Label
        Me.TextBoxFile = New System.Windows.Forms.TextBox
        Me.LabelLevels = New System.Windows.Forms.Label
        Me.TextBoxLevels = New System.Windows.Forms.TextBox
        Me.ListBoxLevels = New System.Windows.Forms.ListBox
        Me.LabelAuthor = New System.Windows.Forms.Label
        Me.TextBoxAuthor = New System.Windows.Forms.TextBox
        Me.LabelAuthorEmail = New System.Windows.Forms.Label
        Me.TextBoxAuthorEmail = New System.Windows.Forms.TextBox
        Me.LabelAuthorURL = New System.Windows.Forms.Label
        Me.TextBoxAuthorURL = New System.Windows.Forms.TextBox
        Me.LabelAuthorInfo = New System.Windows.Forms.Label
        Me.TextBoxAuthorInfo = New System.Windows.Forms.TextBox
        Me.LabelCreated = New System.Windows.Forms.Label
        Me.TextBoxCreated = New System.Windows.Forms.TextBox
        Me.LabelLastSaved = New System.Windows.Forms.Label
        Me.TextBoxLastSaved = New System.Windows.Forms.TextBox
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelName
        '
        Me.LabelName.Location = New System.Drawing.Point(16, 18)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(96, 20)
        Me.LabelName.TabIndex = 0
        Me.LabelName.Text = "Name:"
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(120, 16)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.ReadOnly = True
        Me.TextBoxName.Size = New System.Drawing.Size(288, 20)
        Me.TextBoxName.TabIndex = 1
        Me.TextBoxName.Text = ""
        '
        'LabelDescription
        '
        Me.LabelDescription.Location = New System.Drawing.Point(16, 46)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(96, 20)
        Me.LabelDescription.TabIndex = 2
        Me.LabelDescription.Text = "Description:"
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Location = New System.Drawing.Point(120, 44)
        Me.TextBoxDescription.Multiline = True
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.ReadOnly = True
        Me.TextBoxDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxDescription.Size = New System.Drawing.Size(288, 60)
        Me.TextBoxDescription.TabIndex = 3
        Me.TextBoxDescription.Text = ""
        '
        'LabelFile
        '
        Me.LabelFile.Location = New System.Drawing.Point(16, 114)
        Me.LabelFile.Name = "LabelFile"
        Me.LabelFile.Size = New System.Drawing.Size(96, 20)
        Me.LabelFile.TabIndex = 4
        Me.LabelFile.Text = "File:"
        '
        'TextBoxFile
        '
        Me.TextBoxFile.Location = New System.Drawing.Point(120, 112)
        Me.TextBoxFile.Name = "TextBoxFile"
        Me.TextBoxFile.ReadOnly = True
        Me.TextBoxFile.Size = New System.Drawing.Size(288, 20)
        Me.TextBoxFile.TabIndex = 5
        Me.TextBoxFile.Text = ""
        '
        'LabelLevels
        '
        Me.LabelLevels.Location = New System.Drawing.Point(16, 142)
        Me.LabelLevels.Name = "LabelLevels"
        Me.LabelLevels.Size = New System.Drawing.Size(96, 20)
        Me.LabelLevels.TabIndex = 6
        Me.LabelLevels.Text = "Levels:"
        '
        'TextBoxLevels
        '
        Me.TextBoxLevels.Location = New System.Drawing.Point(120, 140)
        Me.TextBoxLevels.Name = "TextBoxLevels"
        Me.TextBoxLevels.ReadOnly = True
        Me.TextBoxLevels.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxLevels.TabIndex = 7
        Me.TextBoxLevels.Text = ""
        '
        'ListBoxLevels
        '
        Me.ListBoxLevels.Location = New System.Drawing.Point(168, 140)
        Me.ListBoxLevels.Name = "ListBoxLevels"
        Me.ListBoxLevels.Size = New System.Drawing.Size(240, 56)
        Me.ListBoxLevels.TabIndex = 8
        '
        'LabelAuthor
        '
        Me.LabelAuthor.Location = New System.Drawing.Point(16, 206)
        Me.LabelAuthor.Name = "LabelAuthor"
        Me.LabelAuthor.Size = New System.Drawing.Size(96, 20)
        Me.LabelAuthor.TabIndex = 9
        Me.LabelAuthor.Text = "Author:"
        '
        'TextBoxAuthor
        '
        Me.TextBoxAuthor.Location = New System.Drawing.Point(120, 204)
        Me.TextBoxAuthor.Name = "TextBoxAuthor"
        Me.TextBoxAuthor.ReadOnly = True
        Me.TextBoxAuthor.Size = New System.Drawing.Size(288, 20)
        Me.TextBoxAuthor.TabIndex = 10
        Me.TextBoxAuthor.Text = ""
        '
        'LabelAuthorEmail
        '
        Me.LabelAuthorEmail.Location = New System.Drawing.Point(16, 234)
        Me.LabelAuthorEmail.Name = "LabelAuthorEmail"
        Me.LabelAuthorEmail.Size = New System.Drawing.Size(96, 20)
        Me.LabelAuthorEmail.TabIndex = 11
        Me.LabelAuthorEmail.Text = "E-mail:"
        '
        'TextBoxAuthorEmail
        '
        Me.TextBoxAuthorEmail.Location = New System.Drawing.Point(120, 232)
        Me.TextBoxAuthorEmail.Name = "TextBoxAuthorEmail"
        Me.TextBoxAuthorEmail.ReadOnly = True
        Me.TextBoxAuthorEmail.Size = New System.Drawing.Size(288, 20)
        Me.TextBoxAuthorEmail.TabIndex = 12
        Me.TextBoxAuthorEmail.Text = ""
        '
        'LabelAuthorURL
        '
        Me.LabelAuthorURL.Location = New System.Drawing.Point(16, 262)
        Me.LabelAuthorURL.Name = "LabelAuthorURL"
        Me.LabelAuthorURL.Size = New System.Drawing.Size(96, 20)
        Me.LabelAuthorURL.TabIndex = 13
        Me.LabelAuthorURL.Text = "Web site:"
        '
        'TextBoxAuthorURL
        '
        Me.TextBoxAuthorURL.Location = New System.Drawing.Point(120, 260)
        Me.TextBoxAuthorURL.Name = "TextBoxAuthorURL"
        Me.TextBoxAuthorURL.ReadOnly = True
        Me.TextBoxAuthorURL.Size = New System.Drawing.Size(288, 20)
        Me.TextBoxAuthorURL.TabIndex = 14
        Me.TextBoxAuthorURL.Text = ""
        '
        'LabelAuthorInfo
        '
        Me.LabelAuthorInfo.Location = New System.Drawing.Point(16, 290)
        Me.LabelAuthorInfo.Name = "LabelAuthorInfo"
        Me.LabelAuthorInfo.Size = New System.Drawing.Size(96, 20)
        Me.LabelAuthorInfo.TabIndex = 15
        Me.LabelAuthorInfo.Text = "About the author:"
        '
        'TextBoxAuthorInfo
        '
        Me.TextBoxAuthorInfo.Location = New System.Drawing.Point(120, 288)
        Me.TextBoxAuthorInfo.Multiline = True
        Me.TextBoxAuthorInfo.Name = "TextBoxAuthorInfo"
        Me.TextBoxAuthorInfo.ReadOnly = True
        Me.TextBoxAuthorInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxAuthorInfo.Size = New System.Drawing.Size(288, 40)
        Me.TextBoxAuthorInfo.TabIndex = 16
        Me.TextBoxAuthorInfo.Text = ""
        '
        'LabelCreated
        '
        Me.LabelCreated.Location = New System.Drawing.Point(16, 340)
        Me.LabelCreated.Name = "LabelCreated"
        Me.LabelCreated.Size = New System.Drawing.Size(96, 20)
        Me.LabelCreated.TabIndex = 17
        Me.LabelCreated.Text = "Created:"
        '
        'TextBoxCreated
        '
        Me.TextBoxCreated.Location = New System.Drawing.Point(120, 338)
        Me.TextBoxCreated.Name = "TextBoxCreated"
        Me.TextBoxCreated.ReadOnly = True
        Me.TextBoxCreated.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxCreated.TabIndex = 18
        Me.TextBoxCreated.Text = ""
        '
        'LabelLastSaved
        '
        Me.LabelLastSaved.Location = New System.Drawing.Point(240, 340)
        Me.LabelLastSaved.Name = "LabelLastSaved"
        Me.LabelLastSaved.Size = New System.Drawing.Size(64, 20)
        Me.LabelLastSaved.TabIndex = 19
        Me.LabelLastSaved.Text = "Last saved:"
        '
        'TextBoxLastSaved
        '
        Me.TextBoxLastSaved.Location = New System.Drawing.Point(304, 338)
        Me.TextBoxLastSaved.Name = "TextBoxLastSaved"
        Me.TextBoxLastSaved.ReadOnly = True
        Me.TextBoxLastSaved.Size = New System.Drawing.Size(104, 20)
        Me.TextBoxLastSaved.TabIndex = 20
        Me.TextBoxLastSaved.Text = ""
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(336, 372)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(72, 24)
        Me.ButtonOK.TabIndex = 21
        Me.ButtonOK.Text = "OK"
        '
        'FormTestProperties
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 408)
        Me.Controls.Add(Me.LabelName)
        Me.Controls.Add(Me.TextBoxName)
        Me.Controls.Add(Me.LabelDescription)
        Me.Controls.Add(Me.TextBoxDescription)
        Me.Controls.Add(Me.LabelFile)
        Me.Controls.Add(Me.TextBoxFile)
        Me.Controls.Add(Me.LabelLevels)
        Me.Controls.Add(Me.TextBoxLevels)
        Me.Controls.Add(Me.ListBoxLevels)
        Me.Controls.Add(Me.LabelAuthor)
        Me.Controls.Add(Me.TextBoxAuthor)
        Me.Controls.Add(Me.LabelAuthorEmail)
        Me.Controls.Add(Me.TextBoxAuthorEmail)
        Me.Controls.Add(Me.LabelAuthorURL)
        Me.Controls.Add(Me.TextBoxAuthorURL)
        Me.Controls.Add(Me.LabelAuthorInfo)
        Me.Controls.Add(Me.TextBoxAuthorInfo)
        Me.Controls.Add(Me.LabelCreated)
        Me.Controls.Add(Me.TextBoxCreated)
        Me.Controls.Add(Me.LabelLastSaved)
        Me.Controls.Add(Me.TextBoxLastSaved)
        Me.Controls.Add(Me.ButtonOK)
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonOK
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTestProperties"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Test Properties"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
