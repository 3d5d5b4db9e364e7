<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormIncorrect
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
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonYes As System.Windows.Forms.Button
    Friend WithEvents ButtonNo As System.Windows.Forms.Button
    Friend WithEvents PanelYesNo As System.Windows.Forms.Panel
    Friend WithEvents LabelPrompt As System.Windows.Forms.Label
    Friend WithEvents CheckBoxDontShowAgain As System.Windows.Forms.CheckBox

    Private Sub InitializeComponent()
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.ButtonYes = New System.Windows.Forms.Button
        Me.ButtonNo = New System.Windows.Forms.Button
        Me.PanelYesNo = New System.Windows.Forms.Panel
        Me.LabelPrompt = New System.Windows.Forms.Label
        Me.CheckBoxDontShowAgain = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(104, 144)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(72, 24)
        Me.ButtonOK.TabIndex = 43
        Me.ButtonOK.Text = "OK"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(16, 176)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(160, 24)
        Me.CheckBox1.TabIndex = 42
        Me.CheckBox1.Text = "Always show me the answer"
        '
        'ButtonYes
        '
        Me.ButtonYes.Location = New System.Drawing.Point(0, 0)
        Me.ButtonYes.Name = "ButtonYes"
        Me.ButtonYes.Size = New System.Drawing.Size(72, 24)
        Me.ButtonYes.TabIndex = 40
        Me.ButtonYes.Text = "Yes"
        '
        'ButtonNo
        '
        Me.ButtonNo.Location = New System.Drawing.Point(112, 0)
        Me.ButtonNo.Name = "ButtonNo"
        Me.ButtonNo.Size = New System.Drawing.Size(72, 24)
        Me.ButtonNo.TabIndex = 41
        Me.ButtonNo.Text = "No"
        '
        'PanelYesNo
        '
        Me.PanelYesNo.Controls.Add(Me.ButtonYes)
        Me.PanelYesNo.Controls.Add(Me.ButtonNo)
        Me.PanelYesNo.Location = New System.Drawing.Point(40, 112)
        Me.PanelYesNo.Name = "PanelYesNo"
        Me.PanelYesNo.Size = New System.Drawing.Size(192, 24)
        Me.PanelYesNo.TabIndex = 44
        '
        'LabelPrompt
        '
        Me.LabelPrompt.BackColor = System.Drawing.Color.Transparent
        Me.LabelPrompt.Location = New System.Drawing.Point(16, 16)
        Me.LabelPrompt.Name = "LabelPrompt"
        Me.LabelPrompt.Size = New System.Drawing.Size(256, 80)
        Me.LabelPrompt.TabIndex = 45
        Me.LabelPrompt.Text = "You answered:"
        Me.LabelPrompt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxDontShowAgain
        '
        Me.CheckBoxDontShowAgain.Location = New System.Drawing.Point(16, 200)
        Me.CheckBoxDontShowAgain.Name = "CheckBoxDontShowAgain"
        Me.CheckBoxDontShowAgain.Size = New System.Drawing.Size(176, 24)
        Me.CheckBoxDontShowAgain.TabIndex = 46
        Me.CheckBoxDontShowAgain.Text = "Don't show this message again"
        '
        'FormIncorrect
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(280, 232)
        Me.Controls.Add(Me.CheckBoxDontShowAgain)
        Me.Controls.Add(Me.LabelPrompt)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.PanelYesNo)
        Me.Name = "FormIncorrect"
        Me.Text = "Answer Summary"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
